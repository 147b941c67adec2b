' 入退院歴選択 (MEN010F010) の道具の仕事: 帳票・バーコード・EXCEL、がん登録の起動、監査、管理状況 (F9)、患者基本情報、
' 入力チェック (MEN010F060: 実行・自動修正・エラー一覧) と管理状況すべて (MEN010F070)。
' プログラムの入口から患者番号で起動し (他システムから)、画面のボタンとキーを押す。帳票と外部プログラムは代役の記録で確かめる。
Imports System.IO
Imports System.Windows.Forms

''' <summary>
''' Covers the tool jobs of the stay history selection screen: report and barcode printing, the
''' spreadsheet export, launching cancer registration, audit, management status, patient basic info,
''' the input check with its auto-fixes and error list, and the all-status view. Each test resets
''' the database and runs its actions inside WithMen, which starts the program for patient P, waits
''' for the list to fill and always ends the program. Report and external-program calls are checked
''' through log files read by StandIn. Because StandIn deletes a file after reading it, tests call
''' it once before starting to drop earlier lines. RunCheck and AutoFix hold the check screen steps
''' shared by several tests.
''' </summary>
Public Class Men010F010ToolsTests

    Private Const P As String = "0000001234"

    ''' <summary>テストのデータ: 患者1人、入退院1件 (在院日数の誤り 5)、科歴1件 (がん登録の予定 1)、入院の診療記録・サマリーの管理状況、診療記録の貸出</summary>
    Private Shared Sub ResetData(ParamArray more() As String)
        ' The stay records 5 days against the 10 of its chart history, which the check reports as
        ' a stay-days error. The lend item row holds statuses that the F9 and all-status tests
        ' read or change.
        TestDb.Reset(New String() {
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　太郎', 'シケン　タロウ', '1', '1950-04-01')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS) VALUES ('" & P & "', 1, 'B0001', '001', 1, '2024-04-01', '2024-04-10', 5)",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_DT, END_DT, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD, CNR_REG_EXPECTED_COUNT) VALUES ('" & P & "', 1, 1, 'B0001', '001', 1, '2024-04-01', '2024-04-10', 10, -1, -1, -1, 9, 1)",
            "INSERT INTO MTI_LENDITM (PATIENT_NO, HSP_HISTORY_NO, CH_NO, RECORD_MNGSTATUS_CD, RECORD_KEEPLCT_CD, RECORD_RECEIPT_DT, SUMMARY_MNGSTATUS_CD) VALUES ('" & P & "', 1, 0, '03', '01', '2024-04-12', '02')",
            "INSERT INTO MTI_LEND (PATIENT_NO, HSP_HISTORY_NO, CH_NO, LENDSERIAL_NO, LENDITEM_CD, SLIP_CD, LENDAIM_CD, LCT_CD, ISSUE_DT, BORROWER_DIV, BORROWER_NM) VALUES ('" & P & "', 1, 0, 1, '1', 'S001', '01', '02', '2024-05-01', '01', '山田')"
        }.Concat(more).ToArray())
    End Sub

#Region "確かめる手段"

    ''' <summary>MEN を患者 P で起動し、科歴一覧が出たら操作して、プログラムを終える</summary>
    Private Shared Sub WithMen(ByVal act As Action(Of MEN.MEN010F010))
        ' Screens.Start runs the program on its own thread for the given screen and patient.
        ' Waiting for the first list row ensures that the screen has loaded its data before any
        ' button is pressed.
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = Screens.WaitForm(Of MEN.MEN010F010)(Function(f) DirectCast(f.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow).RowCount > 0)
        Try
            act(men)
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>代役の記録 (日時を除いてタブ区切りの項目)。読んだら消す</summary>
    Private Shared Function StandIn(ByVal logName As String) As String()()
        Dim logPath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, logName)
        ' No file means nothing was recorded, so an empty array is returned.
        If Not File.Exists(logPath) Then Return New String()() {}
        Dim lines = File.ReadAllLines(logPath)
        File.Delete(logPath)
        ' Each line is split on tabs, and the first field, the timestamp, is dropped. A line such
        ' as time, OpenReport, x, rptA, 2 becomes OpenReport, x, rptA, 2, so r(0) is the call and
        ' r(2) and r(3) are its first arguments.
        Return lines.Select(Function(l) l.Split(CChar(vbTab)).Skip(1).ToArray()).ToArray()
    End Function

    Private Const ACCESS_LOG As String = "AccessStandIn.log"

    ''' <summary>チェック処理を開き、全選択で実行する</summary>
    Private Shared Function RunCheck(ByVal men As MEN.MEN010F010) As MEN.MEN010F060
        ' The same button name opens the check on the selection screen and selects all items on
        ' the check screen.
        Screens.Click(men, "btn006MEN000F010")
        Dim chk = Screens.WaitForm(Of MEN.MEN010F060)()
        Screens.Click(chk, "btn006MEN000F010")     '全選択
        ' F7 runs the check, and its completion message I0006 is answered OK.
        Assert.Contains("[I0006]", Screens.PressAnswer(chk, Keys.F7, DialogResult.OK))
        Return chk
    End Function

    ''' <summary>自動修正のボタンをそのタブで押し、確認に「はい」と答えて、出たメッセージを返す</summary>
    Private Shared Function AutoFix(ByVal chk As Form, ByVal button As String) As String
        Return Screens.OnUi(chk, Function()
                                     Dim btn = chk.Controls.Find(button, True)(0)
                                     ' The fix buttons sit on tab pages, so the page of the button
                                     ' is selected first. PerformClick has no effect on a button
                                     ' that cannot be selected, and a button on a hidden page
                                     ' cannot be.
                                     DirectCast(btn.Parent.Parent, TabControl).SelectedTab = DirectCast(btn.Parent, TabPage)
                                     ' Answer is armed before the click so that the confirmation
                                     ' gets Yes and the result gets OK; got() returns the text
                                     ' shown.
                                     Dim got = Dialogs.Answer(DialogResult.Yes, DialogResult.OK)
                                     DirectCast(btn, Button).PerformClick()
                                     Return got()
                                 End Function)
    End Function

#End Region

    <Fact>
    Public Sub 入退院と科歴の一覧表と歴の帳票を_プレビュー_印刷し_個人情報無しは氏名を伏せる()
        ResetData()
        StandIn(ACCESS_LOG)
        WithMen(Sub(men)
                    ' This option prints the reports with the name masked, which is why the header
                    ' work row holds asterisks instead of the name.
                    men.Invoke(Sub() DirectCast(men.Controls.Find("rdo010MEN010F010", True)(0), RadioButton).Checked = True)
                    For Each btn In {"btn002", "btn003", "btn005", "btn006", "btn013", "btn019"}
                        Assert.Null(Screens.Click(men, btn & "MEN010F010"))
                    Next
                End Sub)
        '一覧表 (入退院・科歴) のプレビューと印刷、選んだ入退院歴・科歴のプレビュー
        Assert.Equal({"rptMRP040R020 2", "rptMRP040R020 0", "rptMRP050R020 2", "rptMRP050R020 0", "rptMRP040R110 2", "rptMRP050R110 2"},
                     StandIn(ACCESS_LOG).Where(Function(r) r(0) = "OpenReport").Select(Function(r) r(2) & " " & r(3)).ToArray())
        ' The header work row left by the last report holds the report ID, the patient number, the
        ' masked name and the stay and chart numbers.
        Assert.Equal("MRP050R110|0000001234|＊＊　＊＊＊|1|1", String.Join("|", TestDb.Query("SELECT PRT_ID, STR1, STR2, STR3, STR4 FROM XTW_HEADER_WORK").Rows(0).ItemArray))
        Assert.Equal("B0001|内科", String.Join("|", TestDb.Query("SELECT BYOREKI_NO, DEPT_NM FROM MTW_CH_LIST WHERE PATIENT_NO = @p0 AND CH_NO = 1", P).Rows(0).ItemArray))
    End Sub

    <Fact>
    Public Sub 入退院と科歴のバーコードを印刷する()
        ResetData()
        StandIn(ACCESS_LOG)
        Dim barcodes As New List(Of String)
        WithMen(Sub(men)
                    For Each btn In {"btn014MEN010F010", "btn022MEN010F010"}
                        Assert.Null(Screens.Click(men, btn))
                        ' The barcode work row is read right after each button, since the next
                        ' print may replace it.
                        barcodes.Add(CStr(TestDb.Scalar("SELECT BARCODE FROM MTW_BARCODE WHERE HOST_NM = @p0", XCM.clsConst.CST_HOST_NM)))
                    Next
                End Sub)
        Assert.Equal({"000000123400100", "000000123400101"}, barcodes)
        Assert.Equal(4, StandIn(ACCESS_LOG).Count(Function(r) r(0) = "OpenReport" AndAlso r(2) = "rptBCP010R010" AndAlso r(3) = "0"))   '印刷設定の 2 部ずつ
    End Sub

    <Fact>
    Public Sub 科歴をEXCELに出す()
        ResetData()
        StandIn("ExcelStandIn.log")
        WithMen(Sub(men) Assert.Null(Screens.Click(men, "btn020MEN010F010")))
        ' The first line of the log is skipped; the second remaining line must hold the patient
        ' header and the fifth the first chart history row.
        Dim sheet = File.ReadAllLines(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ExcelStandIn.log")).Skip(1).ToArray()
        Assert.Equal("患者番号" & vbTab & P & vbTab & "氏名" & vbTab & "試験　太郎", sheet(1))
        Assert.StartsWith(P & vbTab & "1" & vbTab & "1" & vbTab & "B0001" & vbTab & "内科", sheet(4))
    End Sub

    <Fact>
    Public Sub がん登録は_がん登録システムの起動中は断り_そうでなければ科歴を渡して登録画面を開く()
        ' A lock row for this host marks the registration program as running. The first click is
        ' therefore refused with E0012 and launches nothing, and deleting the row lets the second
        ' click through.
        ResetData("INSERT INTO btgdb.TH_排他情報 (コンピュータ名, 起動日時, 起動ＰＧ, ログインユーザ, 患者番号) VALUES ('" & XCM.clsConst.CST_HOST_NM & "', NOW(), 'BTGTOUROK.MDE', 'admin', '" & P & "')")
        StandIn(ACCESS_LOG)
        Dim btgDir = XCM.clsSysMst.ctlConfigData.BtgDir
        ' The registration directory is created so that the launch path exists, and it is removed
        ' in Finally even if the test fails.
        Directory.CreateDirectory(btgDir)
        Try
            WithMen(Sub(men)
                        Assert.True(Screens.OnUi(men, Function() men.Controls.Find("btn021MEN010F010", True)(0).Visible AndAlso men.Controls.Find("btn021MEN010F010", True)(0).Enabled))
                        Assert.Contains("[E0012]", Screens.Click(men, "btn021MEN010F010"))
                        Assert.Empty(StandIn(ACCESS_LOG))
                        TestDb.Exec("DELETE FROM btgdb.TH_排他情報")
                        Assert.Null(Screens.Click(men, "btn021MEN010F010"))
                    End Sub)
        Finally
            Directory.Delete(btgDir)
        End Try
        Dim form = StandIn(ACCESS_LOG).Single(Function(r) r(0) = "OpenForm")
        ' The single OpenForm record carries the program path, the form name and an argument
        ' string with user, user name, patient, stay and chart numbers.
        Assert.Equal({Path.Combine(btgDir, "BTGTOUROK.MDE"), "F_TOUROKU", "admin;管理者;" & P & ";1;1;4"}, {form(1), form(2), form(4)})
    End Sub

    <Fact>
    Public Sub 監査で選んだ科歴の監査を登録する()
        ResetData()
        WithMen(Sub(men)
                    Screens.Click(men, "btn023MEN010F010")
                    Dim insp = Screens.WaitForm(Of XSP.XSP160F010)()
                    insp.Invoke(Sub()
                                    insp.Controls.Find("txt006XSP160F010", True)(0).Text = "C001"
                                    ' An auditor code is entered and the check cell of the first
                                    ' item is ticked. The saved row stores True as -1 and the
                                    ' unticked item as 0.
                                    DirectCast(insp.Controls.Find("dgv013XSP160F010", True)(0), DataGridView).Rows(0).Cells(1).Value = True
                                End Sub)
                    Screens.Press(insp, Keys.F7)
                End Sub)
        Assert.Equal("C001|-1|0", String.Join("|", TestDb.Query("SELECT AUDITOR_CD, INSPECT001_1, INSPECT001_2 FROM MTI_INSPECT WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 1 AND CH_NO = 1", P).Rows(0).ItemArray))
    End Sub

    <Fact>
    Public Sub F9の管理状況で選んだ名称のコードを登録し_一覧に出す()
        ResetData()
        WithMen(Sub(men)
                    Screens.Press(men, Keys.F9)
                    Dim mng = Screens.WaitForm(Of XSP.XSP080F010)()
                    ' The second grid row is the summary status; choosing a name by its text makes
                    ' F7 store the matching code, which changes the seeded '02' to '03'.
                    mng.Invoke(Sub() DirectCast(mng.Controls.Find("dgv005XSP080F010", True)(0), DataGridView).Rows(1).Cells(1).Value = "受領済")
                    Screens.Press(mng, Keys.F7)
                    ' WaitUntil polls until the list cell shows the new name, failing with the
                    ' given message otherwise.
                    Screens.WaitUntil(Function() Screens.ListText(men, "mlr025MEN010F010", 0, "lbl034MEN010C013") = "受領済", "サマリーの管理状況が一覧に出ない")
                End Sub)
        Assert.Equal("03", TestDb.Scalar("SELECT SUMMARY_MNGSTATUS_CD FROM MTI_LENDITM WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 1 AND CH_NO = 0", P))
    End Sub

    <Fact>
    Public Sub 患者番号のボタンで患者基本情報を直すと見出しに出る()
        ResetData()
        WithMen(Sub(men)
                    Screens.Click(men, "btn002MEN000F020")
                    Dim bas = Screens.WaitForm(Of XSP.XSP180F010)()
                    bas.Invoke(Sub() bas.Controls.Find("txt006XSP180F010", True)(0).Text = "試験　次郎")
                    Screens.Press(bas, Keys.F7)
                    ' The header label is refreshed once the basic info screen saves, so the test
                    ' waits for it before reading the database.
                    Screens.WaitUntil(Function() Screens.TextOf(men, "lbl004MEN000F020") = "試験　次郎", "見出しの氏名が変わらない")
                End Sub)
        Assert.Equal("試験　次郎", TestDb.Scalar("SELECT PATIENT_NM FROM XTI_BASICINFO WHERE PATIENT_NO = @p0", P))
    End Sub

    <Fact>
    Public Sub チェックを全選択で実行すると件数と終了を示し_エラー一覧を患者単位のエラーも含めてプレビューする()
        ResetData()
        StandIn(ACCESS_LOG)
        WithMen(Sub(men)
                    Dim chk = RunCheck(men)
                    ' The seed has exactly one stay-days error.
                    Assert.Equal("1", Screens.TextOf(chk, "lbl056MEN010F060"))     '在院日数の誤り
                    Dim total = CInt(Screens.TextOf(chk, "lbl002MEN010F060"))
                    ' Range(5, 12) yields 5 through 16, and the total label must equal the sum of
                    ' those twelve counter labels.
                    Assert.Equal(total, Enumerable.Range(5, 12).Sum(Function(i) CInt(Screens.TextOf(chk, "lbl" & i.ToString("000") & "MEN010F060"))))
                    ' Previewing the error list fills the work table for this host with one row
                    ' per counted error.
                    Assert.Null(Screens.Click(chk, "btn003MEN010F060"))
                    Assert.Equal(total, CInt(TestDb.Scalar("SELECT COUNT(*) FROM MTW_INPUT_CHK WHERE HOST_NM = @p0", XCM.clsConst.CST_HOST_NM)))
                    '基本情報のエラー (最終退院日) は入退院歴・科歴の無い行、在院日数のエラーはその入退院歴の行
                    Assert.Equal("基本情報", TestDb.Scalar("SELECT INFO_NM FROM MTW_INPUT_CHK WHERE HSP_HISTORY_NO IS NULL AND ERROR_KBN = 'E0032'"))
                    Assert.Equal(1, CInt(TestDb.Scalar("SELECT HSP_HISTORY_NO FROM MTW_INPUT_CHK WHERE ERROR_MESSAGE LIKE '在院日数%'")))
                End Sub)
        Assert.Contains(StandIn(ACCESS_LOG), Function(r) r(0) = "OpenReport" AndAlso r(2) = "rptMEN010R060" AndAlso r(3) = "2")
    End Sub

    <Fact>
    Public Sub チェックの自動修正で入退院の在院日数を直す()
        ResetData()
        WithMen(Sub(men)
                    Dim chk = RunCheck(men)
                    Assert.Contains("[I0006]", AutoFix(chk, "btn057MEN010F060"))
                    ' After the fix the counter reads 0, and the stay days become the 10 of its
                    ' chart history.
                    Assert.Equal("0", Screens.TextOf(chk, "lbl056MEN010F060"))
                End Sub)
        Assert.Equal(10, CInt(TestDb.Scalar("SELECT HSP_DAYS FROM MTI_HSP WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 1", P)))
    End Sub

    <Fact>
    Public Sub 科歴の空の開始時年齢_終了時年齢はチェックにかかり_自動修正で計算値が入る()
        ResetData()
        WithMen(Sub(men)
                    Dim chk = RunCheck(men)
                    ' The seed chart row leaves all six age columns empty, and the counter reads
                    ' 6.
                    Assert.Equal("6", Screens.TextOf(chk, "lbl085MEN010F060"))
                    Assert.Contains("[I0006]", AutoFix(chk, "btn086MEN010F060"))
                End Sub)
        Dim ch = TestDb.Query("SELECT START_AGE, START_MONTH_AGE, START_DAY_AGE, END_AGE, END_MONTH_AGE, END_DAY_AGE FROM MTI_CH WHERE PATIENT_NO = @p0", P).Rows(0)
        ' The fix computes the ages from the birth date: 74 years, 0 months and 0 days at the
        ' start, and 74 years, 0 months and 9 days at the end, nine days later.
        Assert.Equal({74, 0, 0, 74, 0, 9}, ch.ItemArray.Select(Function(v) CInt(v)).ToArray())
    End Sub

    <Fact>
    Public Sub チェックの自動修正で手術の術前日数を直し_空の手術時年齢は空のまま残す()
        ' A pre-operation day count of 99 is wrong for this stay. The fix replaces it but leaves
        ' the empty age columns untouched.
        ResetData("INSERT INTO MTI_OPE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO, OPE_DT, PRE_OPE_DAYS) VALUES ('" & P & "', 1, 1, 1, '2024-04-03', 99)")
        WithMen(Sub(men) Assert.Contains("[I0006]", AutoFix(RunCheck(men), "btn120MEN010F060")))
        Dim ope = TestDb.Query("SELECT OPE_AGE, OPE_MONTH_AGE, OPE_DAY_AGE, PRE_OPE_DAYS FROM MTI_OPE WHERE PATIENT_NO = @p0", P).Rows(0)
        Assert.Equal({DBNull.Value, DBNull.Value, DBNull.Value}, {ope(0), ope(1), ope(2)})
        Assert.NotEqual(99, CInt(ope(3)))
    End Sub

    <Fact>
    Public Sub 適用日の無いパスにバリアンス日があってもチェックは最後まで動く()
        ' A path row with a variance day but no apply date must still let the whole check finish,
        ' and it counts no error.
        ResetData("INSERT INTO MTI_PATH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, PATH_SERIAL_NO, PATH_CD, VARIANCE_DAY) VALUES ('" & P & "', 1, 1, 1, 'P01', '2024-04-05')")
        WithMen(Sub(men) Assert.Equal("0", Screens.TextOf(RunCheck(men), "lbl197MEN010F060")))
    End Sub

    ''' <summary>
    ''' Unlike the ResetData seed, this row sets the last discharge date, so the basic-info error
    ''' for that date does not appear.
    ''' </summary>
    Private Const BASIC As String = "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT, LASTLEFTHSP_DT) VALUES ('" & P & "', '試験　花子', 'シケン　ハナコ', '2', '1980-04-01', '2024-04-10')"

    <Fact>
    Public Sub 治癒で退院し転科の無い入退院はチェックのどれにもかからない()
        ' Every field agrees with every other, with ages filled, one ward row and no change of
        ' department, so the total count is 0.
        TestDb.Reset(BASIC,
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_CNL_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS, OUT_HSP_CNL_CD, OUT_HSP_OUTCOME_CD, CHANGE_DEPT_CHK, HOLD_DEPT_CHK) VALUES ('" & P & "', 1, 'B0001', '001', 1, '01', '2024-04-01', '2024-04-10', 10, '01', '01', '0', '0')",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_DT, END_DT, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD," &
            " START_AGE, START_MONTH_AGE, START_DAY_AGE, END_AGE, END_MONTH_AGE, END_DAY_AGE, START_CNL_CD, END_CNL_CD, END_OUTCOME_CD)" &
            " VALUES ('" & P & "', 1, 1, 'B0001', '001', 1, '2024-04-01', '2024-04-10', 10, -1, -1, -1, '2', 44, 0, 0, 44, 0, 9, '01', '01', '01')",
            "INSERT INTO MTI_WARD (PATIENT_NO, HSP_HISTORY_NO, CH_NO, WARD_SERIAL_NO, MAIN_WARD_FLG, WARD_CD, WARD_DAYS, WARD_START_DT, WARD_END_DT) VALUES ('" & P & "', 1, 1, 1, -1, 1, 10, '2024-04-01', '2024-04-10')")
        WithMen(Sub(men) Assert.Equal("0", Screens.TextOf(RunCheck(men), "lbl002MEN010F060")))
    End Sub

    ''' <summary>主科の科歴に病棟が無い (NULL) 入退院も自動修正で直り、入退院の病棟は NULL のまま</summary>
    <Theory>
    <InlineData("1")>
    <InlineData("NULL")>
    Public Sub 転帰が転科で転科有無の無い入退院はE0032になり_自動修正で次のチェックから消える(ByVal ward As String)
        ' ward is pasted into the SQL as the literal 1 or NULL. The stay ends with outcome '04'
        ' while its CHANGE_DEPT_CHK is '0', and both chart rows disagree with that flag.
        TestDb.Reset(BASIC,
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, DEPT_CD, WARD_CD, HSP_CNL_CD, HSP_DT, OUT_HSP_DT, OUT_HSP_OUTCOME_CD, CHANGE_DEPT_CHK) VALUES ('" & P & "', 1, '001', " & ward & ", '01', '2024-04-01', '2024-04-20', '04', '0')",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DEPT_CD, WARD_CD, START_DT, END_DT, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, START_CNL_CD, END_OUTCOME_CD) VALUES" &
            " ('" & P & "', 1, 1, '001', " & ward & ", '2024-04-01', '2024-04-10', -1, -1, 0, '01', '04'), ('" & P & "', 1, 2, '002', 1, '2024-04-10', '2024-04-20', 0, 0, -1, '03', '04')")
        WithMen(Sub(men)
                    Dim chk = RunCheck(men)
                    Assert.Equal("2", Screens.TextOf(chk, "lbl049MEN010F060"))     '科歴ごとに転科有無の不一致
                    Assert.Null(Screens.Click(chk, "btn003MEN010F060"))
                    Assert.Equal(2, CInt(TestDb.Scalar("SELECT COUNT(*) FROM MTW_INPUT_CHK WHERE ERROR_KBN = 'E0032' AND ERROR_MESSAGE LIKE '転科有無フラグが一致しません%'")))
                    Assert.Contains("[I0006]", AutoFix(chk, "btn050MEN010F060"))
                    ' F7 runs the check again after the fix so that the counter reflects the
                    ' corrected data.
                    Screens.PressAnswer(chk, Keys.F7, DialogResult.OK)
                    Assert.Equal("0", Screens.TextOf(chk, "lbl049MEN010F060"))
                End Sub)
        Assert.Equal("1", TestDb.Scalar("SELECT CHANGE_DEPT_CHK FROM MTI_HSP WHERE PATIENT_NO = @p0", P))
        ' Convert.ToString of DBNull gives "", so replacing NULL with "" lets both cases compare
        ' against the ward that was seeded.
        Assert.Equal(ward.Replace("NULL", ""), Convert.ToString(TestDb.Scalar("SELECT WARD_CD FROM MTI_HSP WHERE PATIENT_NO = @p0", P)))
    End Sub

    <Fact>
    Public Sub 管理状況すべてで貸出物の管理状況と貸出中の貸出を一覧にする()
        ResetData()
        WithMen(Sub(men)
                    Screens.Click(men, "btn007MEN000F010")
                    Dim all = Screens.WaitForm(Of MEN.MEN010F070)()
                    ' Zip joins three columns of the same grid row by row, so each string holds
                    ' one lend item's name, status and keep location.
                    Assert.Equal({"カルテ|受領済|病歴室", "サマリ|未作成|"},
                                 Screens.OnUi(all, Function() LookupOwner.Column(all, "dgv001MEN010F070", "LENDITEM_RNM").Zip(LookupOwner.Column(all, "dgv001MEN010F070", "MNGSTATUS1_RNM"), Function(a, b) a & "|" & b).
                                                              Zip(LookupOwner.Column(all, "dgv001MEN010F070", "KEEPLCT_RNM"), Function(a, b) a & "|" & b).ToArray()))
                    ' Only the lend that has not been returned is listed, with its item, purpose
                    ' and borrower.
                    Assert.Equal({"カルテ|診療|山田"}, Screens.OnUi(all, Function() LookupOwner.Column(all, "dgv002MEN010F070", "LENDITEM_RNM").Zip(LookupOwner.Column(all, "dgv002MEN010F070", "LENDAIM_RNM"), Function(a, b) a & "|" & b).
                                                              Zip(LookupOwner.Column(all, "dgv002MEN010F070", "BORROWER_NM"), Function(a, b) a & "|" & b).ToArray()))
                End Sub)
    End Sub

End Class
