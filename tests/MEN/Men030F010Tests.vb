' 科歴 (MEN030F010) の追加・修正とその子画面、科歴の削除・複写・番号変更 (MEN010F010 から) の仕事。
' プログラムの入口から MEN010F010 を患者番号で開き、キーとボタンで画面を開く。科歴の画面は離れると (F12) 保存する。
Imports System.Windows.Forms

Public Class Men030F010Tests

    ''' <summary>
    ''' P is the patient number shared by the seeded patient, admission and department-history rows;
    ''' each test also passes it to Screens.Start so the list screen opens on that patient.
    ''' </summary>
    Private Const P As String = "0000001234"

    ''' <summary>テストのデータ: 患者1人、入院1件 (入院中)、その入院の科歴1件 (内科、外来から入院)</summary>
    Private Shared Sub ResetData(ParamArray more() As String)
        ' TestDb.Reset rebuilds the baseline of one open admission with one open history row;
        ' statements in more run afterwards, so they may UPDATE baseline rows, which is why Ch2
        ' starts with EndCh1ByTransfer before it inserts history 2.
        TestDb.Reset(
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　太郎', 'シケン　タロウ', '1', '1950-04-01')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_CNL_CD, HSP_DT, HSP_AGE) VALUES ('" & P & "', 1, 'B0001', '001', 1, '01', '2024-04-01', 74)",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_CNL_CD, START_DT, START_AGE, START_MONTH_AGE, START_DAY_AGE, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 1, 1, 'B0001', '001', 1, '01', '2024-04-01', 74, 0, 0, 1, -1, -1, 0, 1)")
        ' Extra statements run one by one in the order given; with no arguments only the baseline
        ' is left.
        For Each s In more
            TestDb.Exec(s)
        Next
    End Sub

    ''' <summary>科歴1を 4/5 に転科で終える</summary>
    Private Const EndCh1ByTransfer As String = "UPDATE MTI_CH SET END_DT = '2024-04-05', END_AGE = 74, END_DAY_AGE = 4, END_CNL_CD = '03', HSP_DAYS = 5 WHERE CH_NO = 1"

    ''' <summary>転科先の科歴2 (外科、4/5 から入院中) と、その医師・病名</summary>
    Private Shared ReadOnly Ch2() As String = {
        EndCh1ByTransfer,
        "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DEPT_CD, WARD_CD, START_CNL_CD, START_DT, START_AGE, START_MONTH_AGE, START_DAY_AGE, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 1, 2, '002', 1, '03', '2024-04-05', 74, 0, 4, 0, 0, 0, 0, 1)",
        "UPDATE MTI_HSP SET CHANGE_DEPT_CHK = '1'",
        "INSERT INTO MTI_DOCTOR (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DOCTOR_SERIAL_NO, DOCTOR_DIV, DOCTOR_CD, MAIN_DOCTOR_FLG) VALUES ('" & P & "', 1, 2, 1, '1', 'D001', -1)",
        "INSERT INTO MTI_DISEASE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, ICD10_CD) VALUES ('" & P & "', 1, 2, 1, 'C16')"}

#Region "操作の手段"

    ''' <summary>MEN010F010 を他システムからの起動で開き、科歴一覧が rows 行になるのを待つ</summary>
    Private Shared Function OpenPatient(ByVal rows As Integer) As MEN.MEN010F010
        ' Opens nothing itself; Screens.Start has already launched the program, and this only
        ' waits until the list screen is enabled and its list holds exactly rows rows. Callers
        ' must pass the count expected after their last action, e.g. 3 after a copy into the same
        ' admission adds a row.
        Return Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso DirectCast(f.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow).RowCount = rows)
    End Function

    ''' <summary>科歴一覧で科歴を選ぶ</summary>
    Private Shared Sub SelectCh(ByVal men As MEN.MEN010F010, ByVal hsp As Integer, ByVal ch As Integer)
        ' Control access goes through Invoke so that it runs on the thread that owns the form, not
        ' on the test thread.
        men.Invoke(Sub()
                       Dim mlr = DirectCast(men.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow)
                       Dim dt = DirectCast(mlr.DataSource, DataTable)
                       ' The row is found by both keys in the list's DataTable, and its table
                       ' position is used as the list index; if no row matches, Select returns an
                       ' empty array and indexing it throws.
                       mlr.SelectedIndex = dt.Rows.IndexOf(dt.Select("HSP_HISTORY_NO = " & hsp & " AND CH_NO = " & ch)(0))
                   End Sub)
    End Sub

    ''' <summary>入力欄に値を入れる (コンボはコードを選ぶ、日付は日付、チェックボックス・ラジオボタンは "1" で入れる)</summary>
    Private Shared Sub SetValue(ByVal f As Form, ByVal name As String, ByVal value As String)
        f.Invoke(Sub()
                     Dim c = f.Controls.Find(name, True)(0)
                     ' Select Case True takes the first TypeOf that matches, so a ComboBox gets a
                     ' code through SelectedValue rather than display text; any value other than
                     ' "1" clears a check box or radio button.
                     Select Case True
                         Case TypeOf c Is ComboBox : DirectCast(c, ComboBox).SelectedValue = value
                         ' CDate parses the string in the current culture; the tests pass dates
                         ' written as year/month/day.
                         Case TypeOf c Is XCM.BT_Date : DirectCast(c, XCM.BT_Date).DateValue = CDate(value)
                         Case TypeOf c Is CheckBox : DirectCast(c, CheckBox).Checked = (value = "1")
                         Case TypeOf c Is RadioButton : DirectCast(c, RadioButton).Checked = (value = "1")
                         Case Else : c.Text = value
                     End Select
                 End Sub)
    End Sub

    ''' <summary>入力欄に入って値を入れ、次の欄へ移る (入るときの値と離れるときの値を比べる Enter・Validated が動く)</summary>
    Private Shared Sub Enter(ByVal f As Form, ByVal name As String, ByVal value As String, ByVal nextName As String)
        ' Focus goes onto the field before the value changes and then moves to nextName, so the
        ' control's enter-time and leave-time handlers both see the change; SetValue alone would
        ' change the value without focus ever leaving. DoEvents lets queued messages from the
        ' change run before focus moves.
        f.Invoke(Sub()
                     f.Activate()
                     f.Controls.Find(name, True)(0).Select()
                     SetValue(f, name, value)
                     Application.DoEvents()
                     f.Controls.Find(nextName, True)(0).Select()
                 End Sub)
    End Sub

    ''' <summary>コントロールのあるタブを開く</summary>
    Private Shared Sub ShowTab(ByVal f As Form, ByVal name As String)
        f.Invoke(Sub()
                     Dim c = f.Controls.Find(name, True)(0)
                     ' The named control must sit inside a TabPage; the loop climbs Parent until
                     ' it reaches one.
                     Do Until TypeOf c Is TabPage
                         c = c.Parent
                     Loop
                     ' Used before clicking a control on a page that may not be showing.
                     DirectCast(c.Parent, TabControl).SelectedTab = DirectCast(c, TabPage)
                 End Sub)
    End Sub

    ''' <summary>科歴を F4 で開く</summary>
    Private Shared Function OpenCh(ByVal men As MEN.MEN010F010, ByVal hsp As Integer, ByVal ch As Integer) As MEN.MEN030F010
        ' F4 acts on the list's selected row, so the row is selected first.
        SelectCh(men, hsp, ch)
        Screens.Press(men, Keys.F4)
        Return Screens.WaitForm(Of MEN.MEN030F010)()
    End Function

    ''' <summary>科歴の画面を F12 で離れて保存し (保存の確認だけに Yes)、一覧に戻るのを待つ</summary>
    Private Shared Sub LeaveAndSave(ByVal men As MEN.MEN010F010, ByVal ch As MEN.MEN030F010, ByVal rows As Integer, ParamArray answers() As DialogResult)
        ' With no answers given, a single Yes is used for the save confirmation; tests that expect
        ' an extra prompt before the save pass one answer per dialog, in order. The returned
        ' dialog text must include the save message, and the wait that follows gives control back
        ' only once the list screen has the expected row count.
        Dim shown = Screens.PressAnswerThenOk(ch, Keys.F12, If(answers.Length = 0, {DialogResult.Yes}, answers))
        Assert.Contains("変更を保存", shown)
        OpenPatient(rows)
    End Sub

    Private Shared Function ChValue(ByVal col As String, Optional ByVal hsp As Integer = 1, Optional ByVal ch As Integer = 1) As String
        Return Convert.ToString(TestDb.Scalar("SELECT " & col & " FROM MTI_CH WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = @p1 AND CH_NO = @p2", P, hsp, ch))
    End Function

#End Region

#Region "科歴の追加・修正 (M15)"

    <Fact>
    Public Sub 科歴をF3で追加し診療科を選んでF12で離れると科歴と入院が登録される()
        ' Only EndCh1ByTransfer is applied, so history 1 has an end date and no history 2 exists
        ' yet; the new row therefore gets number 2.
        ResetData(EndCh1ByTransfer)
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = OpenPatient(1)
        Try
            Screens.Press(men, Keys.F3)
            Dim ch = Screens.WaitForm(Of MEN.MEN030F010)()
            '新しい科歴は前の科歴の終了日から転科で始まる
            Assert.Equal({1, 2}, Screens.OnUi(ch, Function() New Integer() {ch.HspHistoryNo, ch.ChNo}))
            ' The start date and start code are filled from history 1's end date and end code.
            Assert.Equal({"2024/04/05", "03"}, {Screens.TextOf(ch, "dte025MEN030F010"), Screens.TextOf(ch, "cmb037MEN030F010")})
            ' Only the department is chosen; the other fields keep the defaults checked above.
            SetValue(ch, "cmb021MEN030F010", "002")
            ' Two rows are expected afterwards because the added history shows in the list.
            LeaveAndSave(men, ch, 2)
            ' Both flags on the added row read "0", while the seeded history 1 holds -1 in each.
            Assert.Equal({"002", "2024/04/05", "03", "0", "0"}, {ChValue("DEPT_CD", 1, 2), CDate(ChValue("START_DT", 1, 2)).ToString("yyyy/MM/dd"), ChValue("START_CNL_CD", 1, 2), ChValue("HSP_FLG", 1, 2), ChValue("MAIN_DPM_FLG", 1, 2)})
            '入院は科歴から作り直される (転科で始まる科歴があれば転科あり)
            Assert.Equal("1", CStr(TestDb.Scalar("SELECT CHANGE_DEPT_CHK FROM MTI_HSP WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 1", P)))
        Finally
            ' In Finally, so the program and its thread are ended even when an assertion fails.
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 科歴をF4で開きコメントを変えてF12で離れると保存される()
        ResetData()
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = OpenPatient(1)
        Try
            Dim ch = OpenCh(men, 1, 1)
            ' Both values come from the seeded history 1 row.
            Assert.Equal({"2024/04/01", "01"}, {Screens.TextOf(ch, "dte025MEN030F010"), Screens.TextOf(ch, "cmb037MEN030F010")})
            SetValue(ch, "txt231MEN030F010", "転科予定")
            LeaveAndSave(men, ch, 1)
            Assert.Equal("転科予定", ChValue("COMMENT"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

#End Region

#Region "科歴の画面の子画面"

    <Fact>
    Public Sub 終了転帰を死亡にすると死亡情報が開き_保存すると死亡と退院が登録される()
        ' With Ch2, history 2 is the open row, so the end date and outcome are entered on it.
        ResetData(Ch2)
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = OpenPatient(2)
        Try
            Dim ch = OpenCh(men, 1, 2)
            ' Entered through Enter so that the leave-time handler fills the end age from the
            ' date.
            Enter(ch, "dte052MEN030F010", "2024/04/10", "cmb064MEN030F010")   '終了時の年齢が入る
            SetValue(ch, "cmb064MEN030F010", "04")
            ' The test expects MEN030F020 to appear once focus leaves the outcome combo set to
            ' "03", so Enter is used rather than SetValue.
            Enter(ch, "cmb068MEN030F010", "03", "txt231MEN030F010")
            Dim death = Screens.WaitForm(Of MEN.MEN030F020)()
            ' The death screen opens with the end date already entered on the history screen.
            Assert.Equal("2024/04/10", Screens.TextOf(death, "dte006MEN030F020"))
            ' F7 executes the child screen, then F12 closes it.
            Screens.Press(death, Keys.F7)
            Screens.Press(death, Keys.F12)
            ' Waiting for Enabled makes the test drive the history screen only once it accepts
            ' input again.
            Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled)
            '退院フラグを付けるかに Yes、保存に Yes
            LeaveAndSave(men, ch, 2, DialogResult.Yes, DialogResult.Yes)
            ' The death row, the history's discharge flag and end codes, and the admission's
            ' discharge date are all expected to carry values from the one history screen.
            Assert.Equal("2024/04/10", CDate(TestDb.Scalar("SELECT DEATH_DT FROM MTI_DEATH WHERE PATIENT_NO = @p0", P)).ToString("yyyy/MM/dd"))
            Assert.Equal({"-1", "04", "03"}, {ChValue("OUT_HSP_FLG", 1, 2), ChValue("END_CNL_CD", 1, 2), ChValue("END_OUTCOME_CD", 1, 2)})
            Assert.Equal("2024/04/10", CDate(TestDb.Scalar("SELECT OUT_HSP_DT FROM MTI_HSP WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 1", P)).ToString("yyyy/MM/dd"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 死亡情報を空にして実行した後に死亡日を入れ直すと死亡が登録される()
        ResetData(Ch2)
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = OpenPatient(2)
        Try
            Dim ch = OpenCh(men, 1, 2)
            Enter(ch, "dte052MEN030F010", "2024/04/10", "cmb064MEN030F010")
            SetValue(ch, "cmb064MEN030F010", "04")
            Enter(ch, "cmb068MEN030F010", "03", "txt231MEN030F010")
            Dim death = Screens.WaitForm(Of MEN.MEN030F020)()
            ' Text is cleared directly because SetValue would send an empty string through CDate,
            ' which cannot parse it.
            death.Invoke(Sub() death.Controls.Find("dte006MEN030F020", True)(0).Text = "")
            ' Executes once with no date; the later F7 with the date refilled must still store the
            ' death row.
            Screens.Press(death, Keys.F7)
            SetValue(death, "dte006MEN030F020", "2024/04/10")
            Screens.Press(death, Keys.F7)
            Screens.Press(death, Keys.F12)
            Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled)
            LeaveAndSave(men, ch, 2, DialogResult.Yes, DialogResult.Yes)
            Assert.Equal("2024/04/10", CDate(TestDb.Scalar("SELECT DEATH_DT FROM MTI_DEATH WHERE PATIENT_NO = @p0", P)).ToString("yyyy/MM/dd"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 対診の画面で科を選ぶと科歴に対診ありと出て保存される()
        ResetData()
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = OpenPatient(1)
        Try
            Dim ch = OpenCh(men, 1, 1)
            ' This button opens the other-department screen MEN030F030.
            Screens.Click(ch, "btn116MEN030F010")
            Dim other = Screens.WaitForm(Of MEN.MEN030F030)()
            Assert.Equal("外科", Screens.TextOf(other, "chk006MEN030F030"))
            ' Checking the department box and executing with F7 is what the history screen later
            ' shows as "1" in cmb117.
            SetValue(other, "chk006MEN030F030", "1")
            Screens.Press(other, Keys.F7)
            Screens.Press(other, Keys.F12)
            Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled)
            Assert.Equal("1", Screens.TextOf(ch, "cmb117MEN030F010"))
            LeaveAndSave(men, ch, 1)
            Assert.Equal("1", ChValue("OTHER_DEPT_CHK"))
            ' The checked department is stored as -1 in MTI_OTHER_DEPT.
            Assert.Equal("-1", Convert.ToString(TestDb.Scalar("SELECT OTHER_DEPT02 FROM MTI_OTHER_DEPT WHERE PATIENT_NO = @p0", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 対診の科を外して保存した後に科を選び直して保存すると対診ありで保存される()
        ResetData()
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = OpenPatient(1)
        Try
            Dim ch = OpenCh(men, 1, 1)
            Screens.Click(ch, "btn116MEN030F010")
            Dim other = Screens.WaitForm(Of MEN.MEN030F030)()
            ' Checked, cleared, then checked again, with F7 executed after each, so three saves
            ' run in turn and the last one must decide what the history screen shows.
            For Each v In {"1", "0", "1"}
                SetValue(other, "chk006MEN030F030", v)
                Screens.Press(other, Keys.F7)
            Next
            Screens.Press(other, Keys.F12)
            Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled)
            Assert.Equal("1", Screens.TextOf(ch, "cmb117MEN030F010"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 医師と病棟の画面で行を足すと科歴に出て保存される()
        ResetData(Ch2)
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = OpenPatient(2)
        Try
            Dim ch = OpenCh(men, 1, 2)
            ' The list shows each seeded doctor plus one empty row kept for input.
            Assert.Equal(2, Screens.ListRows(ch, "mlr125MEN030F010"))    '医師1人と入力用の空の行
            '病棟
            ch.Invoke(Sub() DirectCast(DirectCast(ch.Controls.Find("mlr126MEN030F010", True)(0), XCM.BT_MultiRow).HeaderControls("btn006MEN030C012"), Button).PerformClick())
            Dim ward = Screens.WaitForm(Of MEN.MEN030F060)()
            ward.Invoke(Sub()
                            Dim row = DirectCast(ward.Controls.Find("mlr001MEN030F060", True)(0), XCM.BT_MultiRow).Rows(0)
                            ' The ward code is set as an Integer, matching the numeric WARD_CD,
                            ' while the doctor combos below take strings; SelectedValue must match
                            ' the type the combo's data holds.
                            DirectCast(row.Control("cmb003MEN030C013"), ComboBox).SelectedValue = 2
                            ' This check box becomes MAIN_WARD_FLG, which the test later reads
                            ' back as -1.
                            DirectCast(row.Control("chk002MEN030C013"), CheckBox).Checked = True
                            DirectCast(row.Control("dte005MEN030C013"), XCM.BT_Date).DateValue = #4/5/2024#
                        End Sub)
            Screens.Press(ward, Keys.F7)
            Screens.Press(ward, Keys.F12)
            Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled)
            ' The history list shows the ward name looked up from the chosen code.
            Assert.Equal("西病棟", Screens.ListText(ch, "mlr126MEN030F010", 0, "lbl004MEN030C013"))
            '医師
            ch.Invoke(Sub() DirectCast(DirectCast(ch.Controls.Find("mlr125MEN030F010", True)(0), XCM.BT_MultiRow).HeaderControls("btn004MEN030C010"), Button).PerformClick())
            Dim doc = Screens.WaitForm(Of MEN.MEN030F050)()
            doc.Invoke(Sub()
                           ' Row 0 already holds the seeded doctor D001, so the new doctor goes
                           ' into row 1.
                           Dim row = DirectCast(doc.Controls.Find("mlr001MEN030F050", True)(0), XCM.BT_MultiRow).Rows(1)
                           DirectCast(row.Control("cmb003MEN030C011"), ComboBox).SelectedValue = "2"
                           DirectCast(row.Control("cmb005MEN030C011"), ComboBox).SelectedValue = "D002"
                       End Sub)
            Screens.Press(doc, Keys.F7)
            Screens.Press(doc, Keys.F12)
            Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled)
            Assert.Equal("D002", Screens.ListText(ch, "mlr125MEN030F010", 1, "cmb005MEN030C011"))
            LeaveAndSave(men, ch, 2)
            Assert.Equal("2|-1", CStr(TestDb.Scalar("SELECT CONCAT(WARD_CD, '|', MAIN_WARD_FLG) FROM MTI_WARD WHERE PATIENT_NO = @p0 AND CH_NO = 2", P)))
            ' Ordered by serial number, so the seeded doctor comes first and the added one second.
            Assert.Equal("D001,D002", CStr(TestDb.Scalar("SELECT GROUP_CONCAT(DOCTOR_CD ORDER BY DOCTOR_SERIAL_NO) FROM MTI_DOCTOR WHERE PATIENT_NO = @p0 AND CH_NO = 2", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 医師の画面で読んだ行を消した後も_主治医と上への入れ替えは選んだ行に効く()
        ' Ch2 is extended with a third staff member and two more doctor rows, serials 2 and 3;
        ' Concat gives an IEnumerable, so ToArray turns it back into the array ParamArray expects.
        ResetData(Ch2.Concat({"INSERT INTO XTM_STAFF (STAFF_CD, STAFF_NM, STAFF_KNM, STAFFDIV_CD, DSPORDER, NONDSP_FLG, NONPRINT_FLG) VALUES ('D003', '高橋　次郎', 'タカハシ　ジロウ', '01', 4, 0, 0)",
                              "INSERT INTO MTI_DOCTOR (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DOCTOR_SERIAL_NO, DOCTOR_DIV, DOCTOR_CD, MAIN_DOCTOR_FLG) VALUES ('" & P & "', 1, 2, 2, '1', 'D002', 0), ('" & P & "', 1, 2, 3, '1', 'D003', 0)"}).ToArray())
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = OpenPatient(2)
        Try
            Dim ch = OpenCh(men, 1, 2)
            ch.Invoke(Sub() DirectCast(DirectCast(ch.Controls.Find("mlr125MEN030F010", True)(0), XCM.BT_MultiRow).HeaderControls("btn004MEN030C010"), Button).PerformClick())
            Dim doc = Screens.WaitForm(Of MEN.MEN030F050)()
            ' The list control is fetched once on the UI thread and reused by the lambdas below.
            Dim mlr = Screens.OnUi(doc, Function() DirectCast(doc.Controls.Find("mlr001MEN030F050", True)(0), XCM.BT_MultiRow))
            'D001 を消す (読んだ行なので削除の印を付けて表に残る)
            doc.Invoke(Sub()
                           ' The Yes answer is set up before the click so that the confirmation
                           ' raised inside PerformClick is answered; shown() is called after the
                           ' click.
                           Dim shown = Dialogs.Answer(DialogResult.Yes)
                           DirectCast(mlr.Rows(0).Control("btn008MEN030C011"), Button).PerformClick()
                           shown()
                       End Sub)
            ' D002 is now the first visible row even though the deleted D001 row stays in the
            ' table, so a visible row's position no longer matches its table position; the
            ' following steps check that the main flag and the move-up still reach the row that
            ' was picked.
            Assert.Equal("D002", Screens.ListText(doc, "mlr001MEN030F050", 0, "cmb005MEN030C011"))
            'D003 を主治医にし、上へで D002 の前にする
            doc.Invoke(Sub() DirectCast(mlr.Rows(1).Control("chk002MEN030C011"), CheckBox).Checked = True)
            ' The list is selected by the row's own Index.
            doc.Invoke(Sub() mlr.SelectedIndex = mlr.Rows(1).Index)
            ' This button moves the selected row up one place.
            Screens.Click(doc, "btn004MEN000F010")
            Assert.Equal("D003", Screens.ListText(doc, "mlr001MEN030F050", 0, "cmb005MEN030C011"))
            Screens.Press(doc, Keys.F7)
            Screens.Press(doc, Keys.F12)
            Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled)
            LeaveAndSave(men, ch, 2)
            ' D001 is gone, D003 is first with the main flag -1, and D002 follows with 0, in
            ' serial-number order.
            Assert.Equal("D003:-1,D002:0", CStr(TestDb.Scalar("SELECT GROUP_CONCAT(CONCAT(DOCTOR_CD, ':', MAIN_DOCTOR_FLG) ORDER BY DOCTOR_SERIAL_NO) FROM MTI_DOCTOR WHERE PATIENT_NO = @p0 AND CH_NO = 2", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 救命救急へは病棟の一覧で選んだ終了日の無い病棟を飛ばし_終了日を入れると登録する()
        ' Adds ward 3 with SEVERE_DIV '1', which later shows up as SEVERE_CD in MTI_EMERGENCY.
        ResetData("INSERT INTO MTM_WARD (WARD_CD, DSPORDER, SEVERE_DIV, WARD_NM, WARD_RNM) VALUES (3, 3, '1', 'ICU', 'ICU')")
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = OpenPatient(1)
        Try
            Dim ch = OpenCh(men, 1, 1)
            '入院中の科歴: 病棟の一覧の空の行で ICU を選ぶ (終了日は空の退院日)
            Dim row = Screens.OnUi(ch, Function() DirectCast(ch.Controls.Find("mlr126MEN030F010", True)(0), XCM.BT_MultiRow).Rows(0))
            ' Works on the empty input row of the open history's ward list.
            ch.Invoke(Sub() row.Control("cmb003MEN030C013").Text = "3")
            ' The row has no end date, so the click returns message I0001 and stores nothing:
            ' MTI_EMERGENCY stays empty and EMERGENCY_COUNT reads as NULL.
            Assert.Contains("[I0001]", Screens.Click(ch, "btn127MEN030F010"))
            Assert.Equal({"0", ""}, {CStr(TestDb.Scalar("SELECT COUNT(*) FROM MTI_EMERGENCY")), ChValue("EMERGENCY_COUNT")})
            '終了日を入れると登録される
            ch.Invoke(Sub() DirectCast(row.Control("dte007MEN030C013"), XCM.BT_Date).DateValue = #4/3/2024#)
            Assert.Contains("[I0014]", Screens.Click(ch, "btn127MEN030F010"))
            ' The entering date is expected to equal the history's start date, the leaving date
            ' the end date just entered, and the severe code the ward's SEVERE_DIV.
            Assert.Equal("2024-04-01|2024-04-03|1", CStr(TestDb.Scalar("SELECT CONCAT(DATE(ENTERING_DT), '|', DATE(LEAVING_DT), '|', SEVERE_CD) FROM MTI_EMERGENCY WHERE PATIENT_NO = @p0", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 再入院の前回退院日を前回退院日選択で選んだ入院の退院日にする()
        '入院1 (4/10 退院)、入院2 (4/20 退院)、入院3 (5/1 入院中)
        ResetData("UPDATE MTI_HSP SET OUT_HSP_DT = '2024-04-10'", "UPDATE MTI_CH SET END_DT = '2024-04-10', END_CNL_CD = '01', OUT_HSP_FLG = -1",
                  "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, DEPT_CD, HSP_DT, OUT_HSP_DT) VALUES ('" & P & "', 2, '001', '2024-04-15', '2024-04-20')",
                  "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DEPT_CD, START_CNL_CD, START_DT, END_DT, END_CNL_CD, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 2, 1, '001', '01', '2024-04-15', '2024-04-20', '01', -1, -1, -1, 1)",
                  "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, DEPT_CD, HSP_DT) VALUES ('" & P & "', 3, '002', '2024-05-01')",
                  "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DEPT_CD, START_CNL_CD, START_DT, START_AGE, START_MONTH_AGE, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 3, 1, '002', '01', '2024-05-01', 74, 1, -1, -1, 0, 1)")
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = OpenPatient(3)
        Try
            Dim ch = OpenCh(men, 3, 1)
            ' Checking this box fills dte098 with the discharge date of the most recent earlier
            ' admission, admission 2.
            SetValue(ch, "chk093MEN030F010", "1")
            Assert.Equal("2024/04/20", Screens.TextOf(ch, "dte098MEN030F010"))   '直前の退院日
            Screens.Click(ch, "btn097MEN030F010")
            Dim last = Screens.WaitForm(Of MEN.MEN030F040)()
            last.Invoke(Sub()
                            Dim dgv = DirectCast(last.Controls.Find("dgv009MEN030F040", True)(0), DataGridView)
                            ' Picks the second row of the admission grid; the test expects it to
                            ' be admission 1, whose discharge date replaces the default.
                            dgv.CurrentCell = dgv.Rows(1).Cells(0)
                        End Sub)
            ' The lower grid holds one row for the chosen admission.
            Assert.Equal("1", Screens.OnUi(last, Function() CStr(DirectCast(last.Controls.Find("dgv016MEN030F040", True)(0), DataGridView).RowCount)))
            ' This button confirms the choice and closes the screen.
            Screens.Click(last, "btn006MEN000F010")
            Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled)
            Assert.Equal("2024/04/10", Screens.TextOf(ch, "dte098MEN030F010"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 住所検索で選んだ住所と郵便番号が科歴に入り保存される()
        ResetData("INSERT INTO MTM_AREA (AREA_CD, AREA_NM) VALUES ('01', '都心')",
                  "INSERT INTO MTM_ADDRESS (ZIP_CD, AREA_CD, PREFECTURE_NM, MUNICIPALITY_NM, DISTRICT_NM) VALUES ('100-0001', '01', '東京都', '千代田区', '千代田'), ('100-0005', '01', '東京都', '千代田区', '丸の内')")
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = OpenPatient(1)
        Try
            Dim ch = OpenCh(men, 1, 1)
            Screens.Click(ch, "btn002MEN030F010")
            ' The address search screen lists both seeded addresses; the second grid row is
            ' chosen.
            Dim addr = Screens.WaitForm(Of XSP.XSP090F010)()
            addr.Invoke(Sub()
                            Dim dgv = DirectCast(addr.Controls.Find("dgv008XSP090F010", True)(0), DataGridView)
                            dgv.CurrentCell = dgv.Rows(1).Cells(0)
                        End Sub)
            Screens.Press(addr, Keys.F7)
            Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled)
            ' The address text is the prefecture, municipality and district names joined without
            ' separators.
            Assert.Equal("東京都千代田区丸の内", Screens.TextOf(ch, "txt008MEN030F010"))
            LeaveAndSave(men, ch, 1)
            ' Along with the address text, the zip code and area code of the chosen row are saved.
            Assert.Equal({"100-0005", "01", "東京都千代田区丸の内"}, {ChValue("ZIP_CD"), ChValue("AREA_CD"), ChValue("ADDRESS_NM")})
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 紹介元を医療機関検索で選び_マスタ登録した医療機関も選べるようになり_保存される()
        ResetData("INSERT INTO MTM_MED_AGENCY (MED_AGENCY_CD, MED_AGENCY_NM) VALUES ('0001', '中央病院'), ('0002', '北クリニック')")
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = OpenPatient(1)
        Try
            Dim ch = OpenCh(men, 1, 1)
            ' The button lies on a tab page, so that page is shown before the click.
            ShowTab(ch, "btn134MEN030F010")
            Screens.Click(ch, "btn134MEN030F010")
            Dim agency = Screens.WaitForm(Of XSP.XSP100F010)()
            agency.Invoke(Sub()
                              Dim dgv = DirectCast(agency.Controls.Find("dgv008XSP100F010", True)(0), DataGridView)
                              dgv.CurrentCell = dgv.Rows(1).Cells(0)
                          End Sub)
            Screens.Press(agency, Keys.F7)
            Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled)
            ' The combo shows the code of the agency picked in the search grid.
            Assert.Equal("0002", Screens.TextOf(ch, "cmb135MEN030F010"))
            'マスタ登録 (選んだ医療機関で開く): 新しい医療機関を登録すると科歴のコンボを読み直す (選んだ紹介元はそのまま)
            Screens.Click(ch, "btn137MEN030F010")
            ' The master screen opens on the agency currently selected in the combo.
            Dim mst = Screens.WaitForm(Of XMS.XMS130F010)()
            Assert.Equal({"0002", "北クリニック"}, {Screens.TextOf(mst, "txt005XMS130F010"), Screens.TextOf(mst, "txt006XMS130F010")})
            SetValue(mst, "txt005XMS130F010", "0003")
            SetValue(mst, "txt006XMS130F010", "南病院")
            ' F7 registers a new agency, after which the history screen reloads its agency lists.
            Screens.Press(mst, Keys.F7)
            Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled)
            ' cmb145 now holds three rows, the two seeded agencies plus the new one.
            Assert.Equal(3, Screens.OnUi(ch, Function() DirectCast(DirectCast(ch.Controls.Find("cmb145MEN030F010", True)(0), ComboBox).DataSource, DataTable).Rows.Count))
            LeaveAndSave(men, ch, 1)
            ' The saved introducer is still the one chosen before the master screen opened.
            Assert.Equal({"0002", "北クリニック"}, {ChValue("INTRODUCED_CD"), ChValue("INTRODUCED_NM")})
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

#End Region

#Region "科歴の削除・複写・番号変更 (M16, M17, M19)"

    <Fact>
    Public Sub 科歴をF5で削除すると入院の科歴は断り_他の科歴は関連とともに消えて入院を作り直す()
        ResetData(Ch2)
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = OpenPatient(2)
        Try
            SelectCh(men, 1, 1)
            ' History 1 is the admission's row, so F5 is refused with E0003, which is answered OK.
            Assert.Contains("[E0003]", Screens.PressAnswerThenOk(men, Keys.F5, DialogResult.OK))
            SelectCh(men, 1, 2)
            ' After Yes, history 2 and its related rows are removed.
            Assert.Contains("この科歴のすべてを削除", Screens.PressAnswerThenOk(men, Keys.F5, DialogResult.Yes))
            Assert.Equal("1", CStr(TestDb.Scalar("SELECT GROUP_CONCAT(CH_NO) FROM MTI_CH WHERE PATIENT_NO = @p0", P)))
            ' The doctor and disease rows seeded by Ch2 all belonged to history 2, so both tables
            ' are empty.
            Assert.Equal(0L, Convert.ToInt64(TestDb.Scalar("SELECT (SELECT COUNT(*) FROM MTI_DOCTOR) + (SELECT COUNT(*) FROM MTI_DISEASE)")))
            '転科の科歴が無くなり、入院の転科ありが消える
            Assert.Equal("0", CStr(TestDb.Scalar("SELECT CHANGE_DEPT_CHK FROM MTI_HSP WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 1", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 科歴をF6で今の入院と新しい入院へ複写する()
        ResetData(Ch2)
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = OpenPatient(2)
        Try
            '今の入院 (入退院歴番号 1) へ
            SelectCh(men, 1, 2)
            ' F6 opens the copy screen; executing it unchanged copies into the current admission.
            Screens.Press(men, Keys.F6)
            Dim copy = Screens.WaitForm(Of MEN.MEN010F030)()
            Assert.Contains("科歴を複写", Screens.PressAnswerThenOk(copy, Keys.F7, DialogResult.Yes))
            ' The copy gets the next number, 3, so the list grows to three rows.
            OpenPatient(3)
            ' Department, doctor and disease are all copied from history 2.
            Assert.Equal({"002", "D001", "C16"}, {ChValue("DEPT_CD", 1, 3),
                                                 CStr(TestDb.Scalar("SELECT DOCTOR_CD FROM MTI_DOCTOR WHERE CH_NO = 3")),
                                                 CStr(TestDb.Scalar("SELECT ICD10_CD FROM MTI_DISEASE WHERE CH_NO = 3"))})
            '新しい入院 (入退院歴番号 2) へ: 入院の科歴になる
            SelectCh(men, 1, 2)
            Screens.Press(men, Keys.F6)
            copy = Screens.WaitForm(Of MEN.MEN010F030)()
            ' This radio button targets a new admission; the number field then proposes 2, one
            ' past the patient's only admission.
            SetValue(copy, "rdo011MEN010F030", "1")
            Assert.Equal("2", Screens.TextOf(copy, "num013MEN010F030"))
            Assert.Contains("科歴を追加", Screens.PressAnswerThenOk(copy, Keys.F7, DialogResult.Yes))
            ' One new admission with one history row, so four rows in all.
            OpenPatient(4)
            ' The copy becomes the new admission's own row, with both flags set to -1.
            Assert.Equal({"002", "-1", "-1"}, {ChValue("DEPT_CD", 2, 1), ChValue("HSP_FLG", 2, 1), ChValue("MAIN_DPM_FLG", 2, 1)})
            ' The new admission's date is the source history's start date.
            Assert.Equal("2024/04/05", CDate(TestDb.Scalar("SELECT HSP_DT FROM MTI_HSP WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2", P)).ToString("yyyy/MM/dd"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 科番変更は入院の科歴では断り_他の科歴は番号を変えると関連の行も新しい番号になる()
        ResetData(Ch2)
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = OpenPatient(2)
        Try
            SelectCh(men, 1, 1)
            ' History 1 is the admission's row, so this button returns E0039 without opening a
            ' screen.
            Assert.Contains("[E0039]", Screens.Click(men, "btn024MEN010F010"))
            SelectCh(men, 1, 2)
            Screens.Click(men, "btn024MEN010F010")
            Dim renum = Screens.WaitForm(Of MEN.MEN010F040)()
            ' History 2 is renumbered to 5.
            SetValue(renum, "num006MEN010F040", "5")
            Assert.Contains("科歴番号を変更", Screens.PressAnswerThenOk(renum, Keys.F7, DialogResult.Yes))
            ' Renumbering keeps the row count at two.
            OpenPatient(2)
            Assert.Equal("1,5", CStr(TestDb.Scalar("SELECT GROUP_CONCAT(CH_NO ORDER BY CH_NO) FROM MTI_CH WHERE PATIENT_NO = @p0", P)))
            ' The doctor and disease rows now refer to history 5 as well.
            Assert.Equal("5|5", CStr(TestDb.Scalar("SELECT CONCAT((SELECT CH_NO FROM MTI_DOCTOR), '|', (SELECT CH_NO FROM MTI_DISEASE))")))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

#End Region

End Class
