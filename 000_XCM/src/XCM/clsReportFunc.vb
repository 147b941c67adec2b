Imports System.Reflection.MethodBase

Namespace XCM

    ''' <summary>
    ''' （説明）帳票共通処理 (Access レポートによる印刷・プレビュー)
    ''' </summary>
    ''' <remarks>
    ''' 帳票は Access のレポートで、端末名(HOST_NM)をキーにしたワークテーブルと
    ''' ヘッダーワーク(XTW_HEADER_WORK)を読む。呼出元はワークを書いてから AcPrint を呼ぶ。
    ''' </remarks>
    Public Class clsReportFunc
        Implements IDisposable

#Region "定数"
        ''' <summary>Access の ProgId</summary>
        Private Const CST_ACCESS_PROGID As String = "Access.Application"
        ''' <summary>OpenReport の表示形式: 印刷</summary>
        Private Const acViewNormal As Integer = 0
        ''' <summary>OpenReport の表示形式: プレビュー</summary>
        Private Const acViewPreview As Integer = 2
#End Region

#Region "メンバー変数"
        ''' <summary>
        ''' Caller screen used for logging and error display in every method here; Dispose clears
        ''' it, so these methods need a live instance.
        ''' </summary>
        Private _frm As frmBase = Nothing
        ''' <summary>
        ''' Report file and report name are handed to Access only when AcPrint runs.
        ''' </summary>
        Private _reportPath As String = Nothing
        Private _reportNm As String = Nothing
        ''' <summary>
        ''' Print or preview is fixed for the instance when it is constructed.
        ''' </summary>
        Private _print As Boolean = False
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="pFrm">呼出元画面</param>
        ''' <param name="pReportPath">レポートファイルのフルパス</param>
        ''' <param name="pReportNm">レポート名</param>
        ''' <param name="pPrint">True: 印刷、False: プレビュー</param>
        Public Sub New(ByVal pFrm As frmBase, ByVal pReportPath As String, ByVal pReportNm As String, ByVal pPrint As Boolean)
            ' The constructor only stores values; Access is not started until AcPrint.
            _frm = pFrm
            _reportPath = pReportPath
            _reportNm = pReportNm
            _print = pPrint
        End Sub
#End Region

#Region "ヘッダーワーク"
        ''' <summary>
        ''' この端末のヘッダーワークを削除する
        ''' </summary>
        ''' <param name="db">DB</param>
        ''' <param name="pReportId">帳票 (ログ用)</param>
        ''' <param name="pTran">True: この処理でトランザクションを開始・確定する</param>
        Public Function exeHeaderDel(ByVal db As clsDB, ByVal pReportId As String, ByVal pTran As Boolean) As Boolean
            ' The report id only labels the log line; the delete removes every header row for this
            ' terminal, whatever report wrote it.
            _frm.log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "ヘッダーワーク削除 " & pReportId)
            ' Reuses exeWorkDel so the header table gets the same host-keyed delete and
            ' transaction handling as each report's own work table.
            Return exeWorkDel(db, "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM", "@HOST_NM", pTran)
        End Function

        ''' <summary>
        ''' ヘッダーワークに 1 行追加する
        ''' </summary>
        ''' <param name="db">DB</param>
        ''' <param name="pHeader">ヘッダー情報</param>
        ''' <param name="pTran">True: この処理でトランザクションを開始・確定する</param>
        Public Function exeHeaderIns(ByVal db As clsDB, ByVal pHeader As datHeader, ByVal pTran As Boolean) As Boolean
            _frm.log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "ヘッダーワーク追加 " & pHeader.PRT_ID)
            ' The nine generic column names serve as parameter names (with "@") and as datHeader
            ' field names read by reflection below, so a new column here needs a matching public
            ' field.
            Dim sItems() As String = {"STR1", "STR2", "STR3", "STR4", "STR5", "STR6", "STR7", "STR8", "STR9"}
            Try
                ' With pTran False nothing here opens or commits a transaction; that is left to
                ' the caller.
                If pTran Then db.ctlTran(0, False)
                db.setSQL("INSERT INTO XTW_HEADER_WORK (HOST_NM, PRT_ID, TITLE_NM, STR1, STR2, STR3, STR4, STR5, STR6, STR7, STR8, STR9, LASTUPDUSER_CD, LASTUPD_DT)" &
                          " VALUES (@HOST_NM, @PRT_ID, @TITLE_NM, @STR1, @STR2, @STR3, @STR4, @STR5, @STR6, @STR7, @STR8, @STR9, @LASTUPDUSER_CD, @LASTUPD_DT)", False)
                ' All parameters are declared before any value is set; code 5 is used for every
                ' string value and 2 for the timestamp.
                db.setParam("@HOST_NM", 5)
                db.setParam("@PRT_ID", 5)
                db.setParam("@TITLE_NM", 5)
                For Each sItem As String In sItems
                    db.setParam("@" & sItem, 5)
                Next
                db.setParam("@LASTUPDUSER_CD", 5)
                db.setParam("@LASTUPD_DT", 2)
                ' Rows are keyed by this terminal's host name, the same key exeHeaderDel deletes
                ' by.
                db.setVal("@HOST_NM", clsConst.CST_HOST_NM, False)
                db.setVal("@PRT_ID", pHeader.PRT_ID, False)
                db.setVal("@TITLE_NM", pHeader.TITLE_NM, False)
                For Each sItem As String In sItems
                    ' GetField finds the public field with the same name, e.g. "STR3" reads
                    ' pHeader.STR3; a name with no such field gives Nothing, the call throws, and
                    ' the Catch handles it.
                    db.setVal("@" & sItem, GetType(datHeader).GetField(sItem).GetValue(pHeader), False)
                Next
                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId(), False)
                ' The update time is taken from this machine's clock, not the database server's.
                db.setVal("@LASTUPD_DT", DateTime.Now, False)
                db.execNonQuery(False)
                If pTran Then db.ctlTran(1, False)
                Return True
            Catch ex As Exception
                ' Rolls back only when this call opened the transaction and it is still active,
                ' then rethrows the original error; a caller-owned transaction is left for the
                ' caller to handle.
                If pTran AndAlso db.statTran() Then db.ctlTran(2, False)
                Throw
            End Try
        End Function
#End Region

#Region "帳票ワーク"
        ''' <summary>
        ''' この端末の帳票ワークを削除する
        ''' </summary>
        ''' <param name="db">DB</param>
        ''' <param name="pSql">削除SQL (端末名のパラメータを 1 つ持つ)</param>
        ''' <param name="pHostParam">端末名のパラメータ名</param>
        ''' <param name="pTran">True: この処理でトランザクションを開始・確定する</param>
        Public Function exeWorkDel(ByVal db As clsDB, ByVal pSql As String, ByVal pHostParam As String, ByVal pTran As Boolean) As Boolean
            Try
                If pTran Then db.ctlTran(0, False)
                ' pSql must contain the parameter named by pHostParam, as exeHeaderDel passes "…
                ' WHERE HOST_NM = @HOST_NM" with "@HOST_NM".
                db.setSQL(pSql, False)
                db.setParam(pHostParam, 5)
                ' Deletion is always limited to this terminal's rows, so other terminals' work
                ' data is left alone.
                db.setVal(pHostParam, clsConst.CST_HOST_NM, False)
                db.execNonQuery(False)
                If pTran Then db.ctlTran(1, False)
                Return True
            Catch ex As Exception
                If pTran AndAlso db.statTran() Then db.ctlTran(2, False)
                Throw
            End Try
        End Function
#End Region

#Region "印刷"
        ''' <summary>
        ''' Access のレポートを印刷またはプレビューする
        ''' </summary>
        ''' <param name="pNumberPrinted">印刷部数 (プレビュー時は使わない)</param>
        ''' <returns>成功時 True</returns>
        Public Function AcPrint(ByVal pNumberPrinted As Integer) As Boolean
            _frm.log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "レポート " & _reportNm & " (" & _reportPath & ")")
            Dim app As Object = Nothing
            Try
                ' Access is found by ProgId at run time through late binding, so it must be
                ' installed; if creation fails, control goes to the Catch.
                app = CreateObject(CST_ACCESS_PROGID)
                app.OpenCurrentDatabase(_reportPath)
                If _print Then
                    '印刷: 部数分出力して閉じる
                    For i As Integer = 1 To Math.Max(pNumberPrinted, 1)
                        app.DoCmd.OpenReport(_reportNm, acViewNormal)
                    Next
                    ' After printing, the database is closed and Access quits, so no hidden
                    ' instance stays behind.
                    app.CloseCurrentDatabase()
                    app.Quit()
                Else
                    'プレビュー: 表示したまま利用者に任せる
                    app.Visible = True
                    ' UserControl hands the instance to the user, so Access stays open with the
                    ' preview after this method drops its reference.
                    app.UserControl = True
                    app.DoCmd.OpenReport(_reportNm, acViewPreview)
                End If
                Return True
            Catch ex As Exception
                ' Errors are shown through the screen and returned as False, unlike the work-table
                ' methods, which rethrow to the caller.
                _frm.ErrorProc(ex, True)
                Return False
            Finally
                ' Only the reference is dropped; in preview mode Access keeps running until the
                ' user closes it.
                app = Nothing
            End Try
        End Function
#End Region

#Region "Dispose"
        Public Sub Dispose() Implements IDisposable.Dispose
            ' Releases the screen reference; any later call that logs through _frm would fail.
            _frm = Nothing
            GC.SuppressFinalize(Me)
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' （説明）帳票ヘッダー情報 (XTW_HEADER_WORK の 1 行)
    ''' </summary>
    Public Class datHeader
        ''' <summary>帳票ID</summary>
        Public PRT_ID As String
        ''' <summary>帳票タイトル</summary>
        Public TITLE_NM As String
        ''' <summary>ヘッダー項目 1～9 (帳票ごとに意味を決める)</summary>
        Public STR1 As String
        Public STR2 As String
        Public STR3 As String
        Public STR4 As String
        Public STR5 As String
        Public STR6 As String
        Public STR7 As String
        Public STR8 As String
        Public STR9 As String
    End Class

End Namespace
