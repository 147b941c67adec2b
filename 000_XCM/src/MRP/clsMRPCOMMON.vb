Imports System.Reflection.MethodBase

Namespace MRP

    ''' <summary>
    ''' （説明）入退院・科歴帳票の共通処理
    ''' </summary>
    ''' <remarks>
    ''' 派生クラスは帳票ワーク(端末名 HOST_NM がキー)に行を書き (setWork)、
    ''' exeReport がヘッダーワークを書いて Access レポートを印刷・プレビューする。
    ''' 印刷設定は呼出元画面ID と帳票クラス名で XTM_PRINTSETTING_ACCESS から読む。
    ''' Access のレポートの定義はここに無いので、帳票ワークの列・既定のタイトル・ヘッダーの STR1～4 は
    ''' 呼出元 (MEN010F010) の渡す値と帳票の名前から決めたもの。
    ''' </remarks>
    Public MustInherit Class clsMRPCOMMON
        Implements IDisposable

#Region "定数"
        ''' <summary>個人情報なしのときの氏名</summary>
        Protected Const CST_MASK_NM As String = "＊＊　＊＊＊"

        ''' <summary>入退院情報の抽出項目 (MTW_HSP_LIST の列と同じ名前)</summary>
        Protected Const sqlHspItems As String =
            " A.PATIENT_NO, A.HSP_HISTORY_NO, A.BYOREKI_NO, B.DEPT_NM, C.WARD_NM" &
            ", A.HSP_DT, D.HSP_CNL_NM, A.OUT_HSP_DT, E.OUT_HSP_CNL_NM, F.OUT_HSP_OUTCOME_NM" &
            ", A.HSP_DAYS, G.STAFF_NM AS DOCTOR_NM, A.TOTAL_MED_COST"
        ''' <summary>入退院情報の抽出元 (@HSP_HISTORY_NO = 0 は全入退院)</summary>
        Protected Const sqlHspFrom As String =
            " FROM MTI_HSP AS A" &
            " LEFT JOIN MTM_DEPT AS B ON A.DEPT_CD = B.DEPT_CD" &
            " LEFT JOIN MTM_WARD AS C ON A.WARD_CD = C.WARD_CD" &
            " LEFT JOIN MTM_HSP_CNL AS D ON A.HSP_CNL_CD = D.HSP_CNL_CD" &
            " LEFT JOIN MTM_OUT_HSP_CNL AS E ON A.OUT_HSP_CNL_CD = E.OUT_HSP_CNL_CD" &
            " LEFT JOIN MTM_OUT_HSP_OUTCOME AS F ON A.OUT_HSP_OUTCOME_CD = F.OUT_HSP_OUTCOME_CD" &
            " LEFT JOIN XTM_STAFF AS G ON A.DOCTOR_CD = G.STAFF_CD" &
            " WHERE A.PATIENT_NO = @PATIENT_NO" &
            " AND (@HSP_HISTORY_NO = 0 OR A.HSP_HISTORY_NO = @HSP_HISTORY_NO)"

        ''' <summary>科歴情報の抽出項目 (MTW_CH_LIST の列と同じ名前)</summary>
        Protected Const sqlChItems As String =
            " A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.BYOREKI_NO, B.DEPT_NM, C.WARD_NM" &
            ", A.START_DT, D.HSP_CNL_NM AS START_CNL_NM, A.END_DT, E.OUT_HSP_CNL_NM AS END_CNL_NM" &
            ", F.OUT_HSP_OUTCOME_NM AS END_OUTCOME_NM, A.HSP_DAYS, G.STAFF_NM AS DOCTOR_NM"
        ''' <summary>科歴情報の抽出元 (@HSP_HISTORY_NO = 0, @CH_NO = 0 はそれぞれ全件)</summary>
        Protected Const sqlChFrom As String =
            " FROM MTI_CH AS A" &
            " LEFT JOIN MTM_DEPT AS B ON A.DEPT_CD = B.DEPT_CD" &
            " LEFT JOIN MTM_WARD AS C ON A.WARD_CD = C.WARD_CD" &
            " LEFT JOIN MTM_HSP_CNL AS D ON A.START_CNL_CD = D.HSP_CNL_CD" &
            " LEFT JOIN MTM_OUT_HSP_CNL AS E ON A.END_CNL_CD = E.OUT_HSP_CNL_CD" &
            " LEFT JOIN MTM_OUT_HSP_OUTCOME AS F ON A.END_OUTCOME_CD = F.OUT_HSP_OUTCOME_CD" &
            " LEFT JOIN XTM_STAFF AS G ON A.DOCTOR_CD = G.STAFF_CD" &
            " WHERE A.PATIENT_NO = @PATIENT_NO" &
            " AND (@HSP_HISTORY_NO = 0 OR A.HSP_HISTORY_NO = @HSP_HISTORY_NO)" &
            " AND (@CH_NO = 0 OR A.CH_NO = @CH_NO)"
#End Region

#Region "メンバー変数"
        ''' <summary>
        ''' The caller form is used for logging and message display. Its Name is also half of the
        ''' print-setting key. Dispose sets it to Nothing.
        ''' </summary>
        Protected _frm As XCM.frmBase = Nothing
        Protected _print As Boolean = False
        Protected _title As String = Nothing
        Protected _privacy As Boolean = False
        ''' <summary>
        ''' Patient number exactly as the caller gave it. It is sent untrimmed to every query and to
        ''' the header.
        ''' </summary>
        Protected _patientNo As String = Nothing
        ''' <summary>
        ''' A value of 0 means all rows in the SQL filters, and it leaves the matching header field
        ''' (STR3 or STR4) unset.
        ''' </summary>
        Protected _hspHistoryNo As Integer = 0
        Protected _chNo As Integer = 0
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="pForm">呼出元画面</param>
        ''' <param name="pPrint">True: 印刷、False: プレビュー</param>
        ''' <param name="pTitle">帳票タイトル (Nothing は帳票の既定)</param>
        ''' <param name="pPrivacy">True: 個人情報(氏名)を出力する</param>
        ''' <param name="pPatientNo">患者番号</param>
        ''' <param name="pHspHistoryNo">入退院歴番号 (0 は全件)</param>
        ''' <param name="pChNo">科歴番号 (0 は全件)</param>
        Protected Sub New(ByVal pForm As Form, ByVal pPrint As Boolean, ByVal pTitle As String, ByVal pPrivacy As Boolean,
                          ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)
            ' DirectCast throws InvalidCastException when the caller form does not derive from
            ' frmBase.
            _frm = DirectCast(pForm, XCM.frmBase)
            _print = pPrint
            ' A Nothing or empty title falls back to the derived DefaultTitle. All overrides shown
            ' return literals, so calling them before the derived constructor body runs reads no
            ' uninitialised field.
            _title = If(String.IsNullOrEmpty(pTitle), DefaultTitle, pTitle)
            _privacy = pPrivacy
            _patientNo = pPatientNo
            _hspHistoryNo = pHspHistoryNo
            _chNo = pChNo
        End Sub
#End Region

#Region "派生クラスが決める内容"
        ''' <summary>既定の帳票タイトル</summary>
        Protected MustOverride ReadOnly Property DefaultTitle As String

        ''' <summary>この帳票の帳票ワーク (先頭が明細)</summary>
        Protected MustOverride ReadOnly Property WorkTables As String()

        ''' <summary>帳票ワークに行を書く (件数は WorkTables の先頭で数える)</summary>
        Protected Overridable Sub setWork(ByVal db As XCM.clsDB)
        End Sub
#End Region

#Region "印刷・プレビュー"
        ''' <summary>
        ''' 帳票ワークとヘッダーワークを書いて、帳票を印刷・プレビューする
        ''' </summary>
        ''' <returns>印刷・プレビューした場合 True (印刷設定なし・対象 0 件・印刷失敗は False)</returns>
        Public Function exeReport() As Boolean
            ' Logs the concrete class name, so each report type can be told apart in the log.
            _frm.log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, Me.GetType.Name & " 印刷・プレビュー処理 Start")

            Dim recSetting As XSP.datXTM_PRINTSETTING_ACCESS_OneRec
            Using setting As New XSP.clsXTM_PRINTSETTING_ACCESS
                ' Settings are keyed by the caller form's Name and the concrete class name, for
                ' example MRP050R110.
                recSetting = setting.getAccessSettingOneRec(_frm.Name, Me.GetType.Name)
            End Using
            ' Without a settings row the method returns False and shows no message.
            If recSetting Is Nothing Then Return False

            ' FILE_NM goes through setReportPath before being handed to clsReportFunc.
            Dim strReportPath As String = (New XSP.clsCom).setReportPath(recSetting.FILE_NM)

            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Using frp As New XCM.clsReportFunc(_frm, strReportPath, recSetting.REPORT_NM, _print)
                    ' The header row and this host's work rows are deleted before the transaction.
                    ' The later count then sees only rows written by this run.
                    frp.exeHeaderDel(db, recSetting.LEDGERSHEET_CD, True)
                    For Each strTable As String In WorkTables
                        ' Deletes only rows tagged with this host name, so other terminals' rows
                        ' stay untouched.
                        frp.exeWorkDel(db, "DELETE FROM " & strTable & " WHERE HOST_NM = @HOST_NM", "@HOST_NM", True)
                    Next

                    Try
                        ' setWork's inserts are bracketed by ctlTran calls. On an exception, the
                        ' catch calls ctlTran again only while statTran reports an open
                        ' transaction, then rethrows with the original stack.
                        db.ctlTran(0, False)
                        setWork(db)
                        db.ctlTran(1, False)
                    Catch ex As Exception
                        If db.statTran() Then db.ctlTran(2, False)
                        Throw
                    End Try
                    ' Only WorkTables(0) is counted. When it is empty, I0001 is shown, False is
                    ' returned, and no header is written.
                    If getWorkCount(db, WorkTables(0)) = 0 Then
                        _frm.showMsg("I0001")
                        Return False
                    End If

                    ' The header is written only after the work rows exist, so an empty run leaves
                    ' no header for this ledger sheet.
                    frp.exeHeaderIns(db, getHeaderData(), True)
                    ' The copy count comes from the print setting. The result of AcPrint is
                    ' returned, and the Using blocks then dispose frp and db.
                    Return frp.AcPrint(recSetting.NUMBERPRINTED)
                End Using
            End Using
        End Function

        ''' <summary>
        ''' ヘッダー情報: STR1 患者番号、STR2 氏名(個人情報なしは伏字)、STR3 入退院歴番号、STR4 科歴番号
        ''' </summary>
        Protected Function getHeaderData() As XCM.datHeader
            Dim hdat As New XCM.datHeader
            ' PRT_ID uses the same class name as the print-setting lookup.
            hdat.PRT_ID = Me.GetType.Name
            hdat.TITLE_NM = _title
            hdat.STR1 = _patientNo
            hdat.STR2 = getPatientNm()
            ' Numbers of 0 leave STR3 and STR4 unset, so a listing of all rows shows them blank.
            If _hspHistoryNo > 0 Then hdat.STR3 = _hspHistoryNo.ToString
            If _chNo > 0 Then hdat.STR4 = _chNo.ToString
            Return hdat
        End Function

        ''' <summary>出力する氏名 (個人情報なしは伏字)</summary>
        Protected Function getPatientNm() As String
            ' With privacy off, the mask is returned without any database lookup.
            If Not _privacy Then Return CST_MASK_NM
            Using bas As New XCM.clsXTI_BASICINFO
                Dim rec As XCM.datXTI_BASICINFO_PLUS_OneRec = bas.getPatientPlusOneRec(_patientNo)
                ' An unknown patient number yields Nothing, which ends up in the header's STR2 or
                ' in the Excel heading value.
                If rec Is Nothing Then Return Nothing
                Return rec.PATIENT_NM
            End Using
        End Function
#End Region

#Region "帳票ワーク"
        ''' <summary>入退院情報を MTW_HSP_LIST に書く</summary>
        Protected Sub insHspWork(ByVal db As XCM.clsDB, ByVal pHspHistoryNo As Integer)
            ' The insert column list must stay in the same order as sqlHspItems. Adding a column
            ' means changing both. @HOST_NM tags each row with this terminal.
            db.setSQL("INSERT INTO MTW_HSP_LIST (HOST_NM, PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_NM, WARD_NM" &
                      ", HSP_DT, HSP_CNL_NM, OUT_HSP_DT, OUT_HSP_CNL_NM, OUT_HSP_OUTCOME_NM, HSP_DAYS, DOCTOR_NM, TOTAL_MED_COST)" &
                      " SELECT @HOST_NM," & sqlHspItems & sqlHspFrom, False)
            ' Passes 0 for the department history because sqlHspFrom never references @CH_NO.
            setKeyParam(db, pHspHistoryNo, 0)
            db.execNonQuery(False)
        End Sub

        ''' <summary>科歴情報を MTW_CH_LIST に書く</summary>
        Protected Sub insChWork(ByVal db As XCM.clsDB, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)
            ' The column list follows sqlChItems' order, including its aliases START_CNL_NM,
            ' END_CNL_NM and END_OUTCOME_NM.
            db.setSQL("INSERT INTO MTW_CH_LIST (HOST_NM, PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_NM, WARD_NM" &
                      ", START_DT, START_CNL_NM, END_DT, END_CNL_NM, END_OUTCOME_NM, HSP_DAYS, DOCTOR_NM)" &
                      " SELECT @HOST_NM," & sqlChItems & sqlChFrom, False)
            ' Both keys pass through, so 0 in either widens that key to all rows.
            setKeyParam(db, pHspHistoryNo, pChNo)
            db.execNonQuery(False)
        End Sub

        ''' <summary>この端末の帳票ワークの行数</summary>
        Protected Function getWorkCount(ByVal db As XCM.clsDB, ByVal pTable As String) As Integer
            ' COUNT(*) without GROUP BY always returns exactly one row, so Rows(0) exists even for
            ' an empty table.
            Dim dt As DataTable = XSP.clsCom.getTable(db, "SELECT COUNT(*) AS CNT FROM " & pTable & " WHERE HOST_NM = @HOST_NM", _
                                                      "@HOST_NM", XCM.clsConst.CST_HOST_NM)
            Return CInt(dt.Rows(0)("CNT"))
        End Function

        ''' <summary>端末名・患者・入退院歴・科歴のパラメータを設定する</summary>
        Protected Sub setKeyParam(ByVal db As XCM.clsDB, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)
            ' All four parameters are declared on every call, even when the statement does not use
            ' some of them. This lets one helper serve every query in this file and in the derived
            ' classes.
            db.setParam("@HOST_NM", 5)
            db.setParam("@PATIENT_NO", 5)
            db.setParam("@HSP_HISTORY_NO", 0)
            db.setParam("@CH_NO", 0)
            db.setVal("@HOST_NM", XCM.clsConst.CST_HOST_NM, False)
            ' The patient always comes from the field. Callers can vary only the history and
            ' department-history numbers.
            db.setVal("@PATIENT_NO", _patientNo, False)
            db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            db.setVal("@CH_NO", pChNo, False)
        End Sub
#End Region

#Region "Dispose"
        ''' <summary>
        ''' Dispose only drops the form reference. Database and settings objects are disposed inside
        ''' each method by their Using blocks.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            _frm = Nothing
            GC.SuppressFinalize(Me)
        End Sub
#End Region

    End Class

End Namespace
