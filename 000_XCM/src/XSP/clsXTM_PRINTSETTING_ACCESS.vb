Namespace XSP

    ''' <summary>
    ''' （説明）Access 帳票の印刷設定 (XTM_PRINTSETTING_ACCESS)
    ''' </summary>
    ''' <remarks>画面ID と帳票コードごとに、レポートファイル・レポート名・印刷部数を持つ。</remarks>
    Public Class clsXTM_PRINTSETTING_ACCESS
        Implements IDisposable

        ''' <summary>
        ''' 印刷設定を 1 件取得する
        ''' </summary>
        ''' <param name="pPgId">呼出元の画面ID</param>
        ''' <param name="pLedgerSheetCd">帳票コード (帳票クラス名)</param>
        ''' <returns>印刷設定 (無い場合 Nothing)</returns>
        Public Function getAccessSettingOneRec(ByVal pPgId As String, ByVal pLedgerSheetCd As String) As datXTM_PRINTSETTING_ACCESS_OneRec
            ' Opens its own connection. Only the four columns matching the four fields of the
            ' record class are selected, keyed by screen ID and ledger sheet code, and Nothing is
            ' returned when no setting exists.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return DirectCast(clsCom.getOneRec(db, GetType(datXTM_PRINTSETTING_ACCESS_OneRec), _
                    "SELECT LEDGERSHEET_CD, REPORT_NM, FILE_NM, NUMBERPRINTED FROM XTM_PRINTSETTING_ACCESS" & _
                    " WHERE PG_ID = @PG_ID AND LEDGERSHEET_CD = @LEDGERSHEET_CD", _
                    "@PG_ID", pPgId, "@LEDGERSHEET_CD", pLedgerSheetCd), datXTM_PRINTSETTING_ACCESS_OneRec)
            End Using
        End Function

        ''' <summary>
        ''' No resources are held; the call only tells the garbage collector to skip finalization
        ''' for this instance.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            GC.SuppressFinalize(Me)
        End Sub

    End Class

    ''' <summary>
    ''' （説明）Access 帳票の印刷設定 1 件
    ''' </summary>
    Public Class datXTM_PRINTSETTING_ACCESS_OneRec
        ''' <summary>帳票コード</summary>
        Public LEDGERSHEET_CD As String
        ''' <summary>レポート名</summary>
        Public REPORT_NM As String
        ''' <summary>レポートファイル名 (帳票フォルダからの相対)</summary>
        Public FILE_NM As String
        ''' <summary>印刷部数</summary>
        Public NUMBERPRINTED As Integer
    End Class

End Namespace
