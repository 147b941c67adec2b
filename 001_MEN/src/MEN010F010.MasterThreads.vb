Imports XCM
Imports XCM.clsSysMst

Partial Public Class MEN010F010
    Inherits MEN000F020

#Region "貸出物単位情報"

    ''' <summary>
    ''' 貸出物の単位情報（貸出物マスタ１件：UNIT_CD 等）を取得します。
    ''' </summary>
    ''' <param name="key">貸出物</param>
    ''' <returns>貸出物マスタ（マスタに無い場合はNothing）</returns>
    ''' <remarks>Load で貸出物マスタを読み込んだ後（LendItemMst 設定後）に使用する。</remarks>
    Private ReadOnly Property lenditemUnitinf(ByVal key As XCM.clsConst.Enum_Lenditem) As XSP.datMTM_LENDITEM
        Get
            Return Me(key)
        End Get
    End Property

#End Region

#Region "スレッド処理"

    ''' <summary>
    ''' ICD10マスタ（病名マスタ）を非同期で取得します。（スレッド１）
    ''' </summary>
    ''' <remarks>取得結果は clsSysMst.dtICD10 に保持する。ClosedProc で破棄し未取得に戻す。</remarks>
    Private Sub threadProc1_GetItems()
        ' On success the table is stored and ICD10Status becomes eComplete; on failure dtICD10 is
        ' set to Nothing and the status keeps its earlier value.
        clsSysMst.dtICD10 = getMasterTable("threadProc1_GetItems", "SELECT * FROM MTM_DISEASE ORDER BY ICD10_CD, MNG_DIV, MNG_NO", _
                                           clsSysMst.ICD10Status)
    End Sub

    ''' <summary>
    ''' ICD9CMマスタ（手術名マスタ）を非同期で取得します。（スレッド２）
    ''' </summary>
    ''' <remarks>取得結果は clsSysMst.dtICD9CM に保持する。ClosedProc で破棄し未取得に戻す。</remarks>
    Private Sub threadProc2_GetRel()
        ' Works the same way as the ICD10 load, but fills dtICD9CM and ICD9CMStatus from the
        ' operation name table.
        clsSysMst.dtICD9CM = getMasterTable("threadProc2_GetRel", "SELECT * FROM MTM_OPE_NM ORDER BY ICD9CM1_CD, MNG_DIV, MNG_NO", _
                                            clsSysMst.ICD9CMStatus)
    End Sub

    ''' <summary>
    ''' マスタを取得し、取得状態を完了にします。
    ''' </summary>
    ''' <param name="pMethodName">呼出元（ログ用）</param>
    ''' <param name="pSQL">取得SQL</param>
    ''' <param name="pStatus">取得状態</param>
    ''' <returns>マスタ（取得できない場合はNothing）</returns>
    ''' <remarks>スレッドのため画面には表示せず、エラーはログのみ出力する。</remarks>
    Private Function getMasterTable(ByVal pMethodName As String, ByVal pSQL As String, _
                                    ByRef pStatus As clsSysMst.Enum_AsyncStatus) As DataTable
        log(logLevel.Detail, pMethodName, "マスタ非同期取得 Start")

        Try
            ' A fresh table is made on each call, so a repeated load replaces the cached table
            ' rather than adding rows to it.
            Dim dt As New DataTable
            Using db As New XCM.clsDB(ctlConfigData, False)
                db.setSQLDa(pSQL, False)
                db.execQueryDa(dt)
            End Using
            ' The status is set only after the query has run and the connection has been disposed,
            ' so eComplete means the returned table is fully filled.
            pStatus = clsSysMst.Enum_AsyncStatus.eComplete
            Return dt

        Catch ex As Exception
            ' The exception is logged and swallowed, so the thread ends normally and the status is
            ' left unchanged.
            log(logLevel.Fatal, pMethodName, ex.ToString)
            Return Nothing
        End Try
    End Function

#End Region

End Class
