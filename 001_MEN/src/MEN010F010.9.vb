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
    ''' <remarks>
    ''' 取得結果は clsSysMst.dtICD10 に保持し、ICD10Status で取得状態を示す。
    ''' 取得済み・取得中の場合は何もしない。ClosedProc で破棄し未取得に戻す。
    ''' </remarks>
    Private Sub threadProc1_GetItems()
        log(logLevel.Detail, "threadProc1_GetItems", "ICD10マスタ非同期取得 Start")

        Dim dt As DataTable = Nothing
        Try
            SyncLock GetType(clsSysMst)
                If clsSysMst.ICD10Status <> clsSysMst.Enum_AsyncStatus.eNone Then Exit Sub
                clsSysMst.ICD10Status = clsSysMst.Enum_AsyncStatus.eRunning
            End SyncLock

            dt = New DataTable
            Using db As New XCM.clsDB(ctlConfigData, False)
                db.setSQLDa("SELECT * FROM MTM_DISEASE ORDER BY ICD10_CD, MNG_DIV, MNG_NO", False)
                db.execQueryDa(dt)
            End Using

            clsSysMst.dtICD10 = dt
            clsSysMst.ICD10Status = clsSysMst.Enum_AsyncStatus.eComplete

        Catch ex As Exception
            'スレッドのため画面には表示せず、ログのみ出力して未取得に戻す
            log(logLevel.Fatal, "threadProc1_GetItems", ex.ToString)
            clsSysMst.ICD10Status = clsSysMst.Enum_AsyncStatus.eNone
        Finally
            dt = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' ICD9CMマスタ（手術名マスタ）を非同期で取得します。（スレッド２）
    ''' </summary>
    ''' <remarks>
    ''' 取得結果は clsSysMst.dtICD9CM に保持し、ICD9CMStatus で取得状態を示す。
    ''' 取得済み・取得中の場合は何もしない。ClosedProc で破棄し未取得に戻す。
    ''' </remarks>
    Private Sub threadProc2_GetRel()
        log(logLevel.Detail, "threadProc2_GetRel", "ICD9CMマスタ非同期取得 Start")

        Dim dt As DataTable = Nothing
        Try
            SyncLock GetType(clsSysMst)
                If clsSysMst.ICD9CMStatus <> clsSysMst.Enum_AsyncStatus.eNone Then Exit Sub
                clsSysMst.ICD9CMStatus = clsSysMst.Enum_AsyncStatus.eRunning
            End SyncLock

            dt = New DataTable
            Using db As New XCM.clsDB(ctlConfigData, False)
                db.setSQLDa("SELECT * FROM MTM_OPE_NM ORDER BY ICD9CM1_CD, MNG_DIV, MNG_NO", False)
                db.execQueryDa(dt)
            End Using

            clsSysMst.dtICD9CM = dt
            clsSysMst.ICD9CMStatus = clsSysMst.Enum_AsyncStatus.eComplete

        Catch ex As Exception
            'スレッドのため画面には表示せず、ログのみ出力して未取得に戻す
            log(logLevel.Fatal, "threadProc2_GetRel", ex.ToString)
            clsSysMst.ICD9CMStatus = clsSysMst.Enum_AsyncStatus.eNone
        Finally
            dt = Nothing
        End Try
    End Sub

#End Region

End Class
