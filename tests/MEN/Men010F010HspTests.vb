' 入退院歴選択 (MEN010F010) の入退院の仕事: 追加、修正 (MEN020F010 入退院と、その病棟・医療費・医療費明細)、削除、入番変更 (MEN010F020)。
' DPC 選択 (MEN020F070) はライセンスの確認が生きていてボタンが出ないので試さない。
Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' Exercises the stay jobs of the stay history selection screen against a freshly reset database:
''' adding a stay, editing one through the stay screen and its ward, cost and cost detail child
''' screens, deleting a stay from every dependent table, and renumbering stays. Each test seeds data
''' with ResetData and opens the program for patient P with Screens.OpenPatient. It then presses
''' buttons and function keys, and waits either for the next child form or for the calling form to
''' be enabled again before it checks rows with TestDb. The nested screens close in reverse order of
''' opening. Every test ends the program in Finally so that its UI thread does not outlive the test.
''' </summary>
Public Class Men010F010HspTests

    Private Const P As String = "0000002002"

    ''' <summary>テストのデータ: 患者1人、退院済みの入退院2件 (1: 4月 内科、2: 6月 外科) と各々の科歴1件</summary>
    Private Shared Sub ResetData(ParamArray more() As String)
        ' The statements in more are appended after the seed rows. Tests use them to add rows, to
        ' change environment settings, or to update seeded rows, as the renumbering test does.
        TestDb.Reset({
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　花子', 'シケン　ハナコ', '2', '1960-05-01')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS, CHANGE_DEPT_CHK) VALUES ('" & P & "', 1, 'B0001', '001', 1, '2024-04-01', '2024-04-10', 10, '0'), ('" & P & "', 2, 'B0002', '002', 2, '2024-06-01', '2024-06-20', 20, '1')",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_DT, END_DT, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 1, 1, 'B0001', '001', 1, '2024-04-01', '2024-04-10', 10, -1, -1, -1, 9), ('" & P & "', 2, 1, 'B0002', '002', 2, '2024-06-01', '2024-06-20', 20, -1, -1, -1, 9)"}.Concat(more).ToArray())
    End Sub

    ''' <summary>入退院の修正 (MEN020F010) を開く</summary>
    Private Shared Function OpenHsp(ByVal men As MEN.MEN010F010) As MEN.MEN020F010
        ' With this seed the button opens the later stay, number 2, as the label values asserted
        ' in the edit test show.
        Screens.Click(men, "btn009MEN000F010")
        Return Screens.WaitForm(Of MEN.MEN020F010)()
    End Function

    ''' <summary>
    ''' Counts the rows in a table for patient P and one stay number. The delete test uses it to
    ''' prove that the stay 2 rows are gone and that the stay 1 rows remain.
    ''' </summary>
    Private Shared Function Count(ByVal table As String, ByVal hsp As Integer) As Integer
        Return Convert.ToInt32(TestDb.Scalar("SELECT COUNT(*) FROM " & table & " WHERE PATIENT_NO = '" & P & "' AND HSP_HISTORY_NO = " & hsp))
    End Function

    <Fact>
    Public Sub 入退院の追加は最大の入退院歴番号の次で科歴の画面を開き_入院中の入退院があれば断る()
        ResetData()
        Dim th As Thread = Nothing
        Dim men = Screens.OpenPatient(P, th)
        Try
            ' Click returns the text of any message that was shown, or Nothing when none appeared.
            ' Here no message is expected, because both seeded stays are discharged.
            Assert.Null(Screens.Click(men, "btn008MEN000F010"))
            Dim ch = Screens.WaitForm(Of MEN.MEN030F010)()
            ' A new stay takes the highest stay number plus one (2 + 1 = 3) and starts with chart
            ' number 1.
            Assert.Equal({3, 1}, Screens.OnUi(ch, Function() New Integer() {ch.HspHistoryNo, ch.ChNo}))
        Finally
            Screens.EndProgram(men, th)
        End Try

        ' Clearing the discharge date of stay 1 makes it an in-hospital stay. The program is
        ' started again on the changed data, and adding must then be refused with E0033 without
        ' opening the chart history screen.
        TestDb.Exec("UPDATE MTI_HSP SET OUT_HSP_DT = NULL WHERE PATIENT_NO = '" & P & "' AND HSP_HISTORY_NO = 1")
        men = Screens.OpenPatient(P, th)
        Try
            Assert.Contains("[E0033]", Screens.Click(men, "btn008MEN000F010"))
            Assert.False(Application.OpenForms.OfType(Of MEN.MEN030F010)().Any())
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 入退院の修正は選んだ入退院を表示し_F7で備考とDPC番号を保存し_閉じると一覧を読み直す()
        ResetData()
        Dim th As Thread = Nothing
        Dim men = Screens.OpenPatient(P, th)
        Try
            Dim hsp = OpenHsp(men)
            ' The listed labels are, in order, stay number, record number, department, ward,
            ' admission date, discharge date and stay days, all read for stay 2.
            Assert.Equal({"2", "B0002", "外科", "西病棟", "2024/06/01", "2024/06/20", "20"},
                         {"lbl003", "lbl005", "lbl008", "lbl014", "lbl022", "lbl047", "lbl064"}.Select(Function(c) Screens.TextOf(hsp, c & "MEN020F010")).ToArray())
            ' The grid holds the chart histories of the stay, and stay 2 has exactly one.
            Assert.Equal(1, Screens.OnUi(hsp, Function() DirectCast(hsp.Controls.Find("dgv126MEN020F010", True)(0), DataGridView).RowCount))

            ' OnUi runs a function on the UI thread and returns its value, so these lambdas return
            ' True only to fit that form.
            Screens.OnUi(hsp, Function()
                                  hsp.Controls.Find("txt090MEN020F010", True)(0).Text = "D123"
                                  hsp.Controls.Find("txt092MEN020F010", True)(0).Text = "備考です"
                                  Return True
                              End Function)
            Screens.Press(hsp, Keys.F7)
            Dim row = TestDb.Query("SELECT DPC_NO, REMARKS, CHANGE_DEPT_CHK, LASTUPDUSER_CD FROM MTI_HSP WHERE PATIENT_NO = '" & P & "' AND HSP_HISTORY_NO = 2").Rows(0)
            ' CHANGE_DEPT_CHK is still the seeded '1', which shows that F7 writes the edited
            ' fields without clearing the others; the last updater is the logged-in user admin.
            Assert.Equal({"D123", "備考です", "1", "admin"}, row.ItemArray.Select(Function(v) Convert.ToString(v)).ToArray())

            '保存した後は変更が無いので、確かめずに閉じて呼出元が読み直す
            Screens.Press(hsp, Keys.F12)
            ' Closing is finished only once no stay form remains and the selection screen is
            ' enabled again.
            Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN020F010)().Any())
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 入退院の病棟ボタンで病棟歴を表示する()
        ' Stay 2 gets two ward rows: serial 1 is the main ward with code 2, and serial 2 has code
        ' 1. The period label spans the whole stay, and the grid lists the short names in serial
        ' order.
        ResetData("INSERT INTO MTI_WARD (PATIENT_NO, HSP_HISTORY_NO, CH_NO, WARD_SERIAL_NO, MAIN_WARD_FLG, WARD_CD, WARD_DAYS, WARD_START_DT, WARD_END_DT) VALUES " &
                  "('" & P & "', 2, 1, 1, -1, 2, 9, '2024-06-01', '2024-06-10'), ('" & P & "', 2, 1, 2, 0, 1, 10, '2024-06-10', '2024-06-20')")
        Dim th As Thread = Nothing
        Dim men = Screens.OpenPatient(P, th)
        Try
            Dim hsp = OpenHsp(men)
            Screens.Click(hsp, "btn012MEN020F010")
            Dim ward = Screens.WaitForm(Of MEN.MEN020F020)()
            Assert.Equal("2024/06/01 ～ 2024/06/20", Screens.TextOf(ward, "lbl002MEN020F020"))
            Assert.Equal({"西", "東"}, LookupOwner.Column(ward, "dgv005MEN020F020", "WARD_RNM"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 医療費合計で入れた医療費を入退院のF7で入院単位の医療費として保存する()
        ' 医療費の入力 1 (合計)、入退院画面で医療費合計を直接入力
        ResetData("UPDATE XTM_ENV SET ENV_VALUE = '1' WHERE ENV_KEY IN ('ENV15', 'MEN_EDIT_HOSP_FLAG')")
        Dim th As Thread = Nothing
        Dim men = Screens.OpenPatient(P, th)
        Try
            Dim hsp = OpenHsp(men)
            Screens.Click(hsp, "btn016MEN020F010")
            Dim cost = Screens.WaitForm(Of MEN.MEN020F030)()
            Screens.OnUi(cost, Function()
                                   ' Three cost fields are filled: 1000, 2000 and 500.
                                   cost.Controls.Find("num010MEN020F030", True)(0).Text = "1000"
                                   cost.Controls.Find("num013MEN020F030", True)(0).Text = "2000"
                                   cost.Controls.Find("num016MEN020F030", True)(0).Text = "500"
                                   Return True
                               End Function)
            ' F7 saves the entries on the cost screen before F12 closes it and hands the total
            ' back to the stay screen.
            Screens.Press(cost, Keys.F7)
            Screens.Press(cost, Keys.F12)
            '合計の対象 (入院料、投薬・注射) だけの合計
            Screens.WaitForm(Of MEN.MEN020F010)(Function(f) f.Enabled AndAlso f.Controls.Find("num017MEN020F010", True)(0).Text = "3000")
            ' Once a cost has been entered, the label shows the has-costs marker.
            Assert.Equal("有", Screens.TextOf(hsp, "lbl019MEN020F010"))

            ' Nothing reaches the database until F7 on the stay screen. That save stores the
            ' stay-level cost row under CH_NO 0 with all three values, and it stores the total
            ' 3000 and a cost count of 1 on MTI_HSP.
            Screens.Press(hsp, Keys.F7)
            Assert.Equal("1000|2000|500", String.Join("|", TestDb.Query("SELECT MED_COST01, MED_COST02, MED_COST03 FROM MTI_MED_COST WHERE PATIENT_NO = '" & P & "' AND HSP_HISTORY_NO = 2 AND CH_NO = 0").Rows(0).ItemArray))
            Assert.Equal("3000|1", String.Join("|", TestDb.Query("SELECT TOTAL_MED_COST, MED_COST_COUNT FROM MTI_HSP WHERE PATIENT_NO = '" & P & "' AND HSP_HISTORY_NO = 2").Rows(0).ItemArray))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>医療費の入力 2 (明細)、入退院画面で明細から入力: 入退院 → 医療費合計 → 明細登録 (医療費明細一覧) を開く</summary>
    Private Shared Function OpenCostDetails(ByVal men As MEN.MEN010F010, ByRef hsp As MEN.MEN020F010, ByRef cost As MEN.MEN020F030) As MEN.MEN020F050
        ' The stay and cost forms are handed back ByRef because the test must later press F7 and
        ' F12 on each of them as the nested screens close.
        hsp = OpenHsp(men)
        Screens.Click(hsp, "btn016MEN020F010")
        cost = Screens.WaitForm(Of MEN.MEN020F030)()
        Screens.Click(cost, "btn001MEN020F030")
        Return Screens.WaitForm(Of MEN.MEN020F050)()
    End Function

    Private Shared Function GridRows(ByVal f As Form, ByVal grid As String) As Integer
        ' RowCount is read through OnUi so that the grid is touched only on its UI thread.
        Return Screens.OnUi(f, Function() DirectCast(f.Controls.Find(grid, True)(0), DataGridView).RowCount)
    End Function

    <Fact>
    Public Sub 医療費明細の一覧で追加した一日分の明細が合計に入り_入退院のF7で明細として保存する()
        ' Value '2' switches cost entry to the detail mode used by the nested list and day
        ' screens.
        ResetData("UPDATE XTM_ENV SET ENV_VALUE = '2' WHERE ENV_KEY IN ('ENV15', 'MEN_EDIT_HOSP_FLAG')")
        Dim th As Thread = Nothing
        Dim men = Screens.OpenPatient(P, th)
        Try
            Dim hsp As MEN.MEN020F010 = Nothing, cost As MEN.MEN020F030 = Nothing
            Dim list = OpenCostDetails(men, hsp, cost)
            Screens.OnUi(list, Function()
                                   ' The date picked here becomes the day of the new detail; F3
                                   ' then opens the one-day entry screen for that date.
                                   DirectCast(list.Controls.Find("dte003MEN020F050", True)(0), XCM.BT_Date).DateValue = #6/5/2024#
                                   Return True
                               End Function)
            Screens.Press(list, Keys.F3)
            Dim day = Screens.WaitForm(Of MEN.MEN020F060)()
            Screens.OnUi(day, Function()
                                  day.Controls.Find("num009MEN020F060", True)(0).Text = "100"
                                  day.Controls.Find("num011MEN020F060", True)(0).Text = "200"
                                  Return True
                              End Function)
            Screens.Press(day, Keys.F7)
            Screens.Press(day, Keys.F12)
            ' The list is reloaded after the day screen closes, so waiting for one grid row
            ' confirms that the new detail is listed.
            Screens.WaitForm(Of MEN.MEN020F050)(Function(f) f.Enabled AndAlso GridRows(f, "dgv008MEN020F050") = 1)

            Screens.Press(list, Keys.F12)
            ' Closing the list carries the detail sums into the cost screen, so the second cost
            ' field shows 200.
            Screens.WaitForm(Of MEN.MEN020F030)(Function(f) f.Enabled AndAlso f.Controls.Find("num013MEN020F030", True)(0).Text = "200")
            Screens.Press(cost, Keys.F7)
            Screens.Press(cost, Keys.F12)
            ' The stay total counts both detail amounts: 100 + 200 = 300.
            Screens.WaitForm(Of MEN.MEN020F010)(Function(f) f.Enabled AndAlso f.Controls.Find("num017MEN020F010", True)(0).Text = "300")

            Screens.Press(hsp, Keys.F7)
            ' Style 111 of CONVERT formats the date as yyyy/mm/dd. The detail row keeps its date,
            ' serial 1 and both amounts, and the stay-level cost row under CH_NO 0 holds the same
            ' sums.
            Assert.Equal("2024/06/05|1|100|200", String.Join("|", TestDb.Query("SELECT CONVERT(varchar, MED_COST_DATE, 111), SERIAL_NO, MED_COST01, MED_COST02 FROM MTI_MED_COST_DETAILS WHERE PATIENT_NO = '" & P & "'").Rows(0).ItemArray))
            Assert.Equal("100|200", String.Join("|", TestDb.Query("SELECT MED_COST01, MED_COST02 FROM MTI_MED_COST WHERE PATIENT_NO = '" & P & "' AND HSP_HISTORY_NO = 2 AND CH_NO = 0").Rows(0).ItemArray))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 医療費明細の一覧は入院期間の明細を出し_印刷は明細を帳票のワークに入れて帳票を開く()
        ' Two detail rows are seeded, one inside the June stay and one in April. The list for stay
        ' 2 shows only the one within its period, so it has one row.
        ResetData("UPDATE XTM_ENV SET ENV_VALUE = '2' WHERE ENV_KEY IN ('ENV15', 'MEN_EDIT_HOSP_FLAG')",
                  "INSERT INTO MTI_MED_COST_DETAILS (PATIENT_NO, MED_COST_DATE, SERIAL_NO, MED_COST01) VALUES ('" & P & "', '2024-06-05', 1, 100), ('" & P & "', '2024-04-05', 1, 70)")
        Dim logPath = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "AccessStandIn.log")
        ' The log is deleted first so that ReadAllLines later sees only the lines written during
        ' this test.
        IO.File.Delete(logPath)
        Dim th As Thread = Nothing
        Dim men = Screens.OpenPatient(P, th)
        Try
            Dim hsp As MEN.MEN020F010 = Nothing, cost As MEN.MEN020F030 = Nothing
            Dim list = OpenCostDetails(men, hsp, cost)
            Assert.Equal(1, GridRows(list, "dgv008MEN020F050"))
            ' The print button on the list copies the listed detail into the work table keyed by
            ' this host's name, then records an OpenReport call for rptMEN020R010. The April row
            ' is absent from the work table because it was never listed.
            Assert.Null(Screens.Click(list, "btn006MEN000F010"))
            Assert.Equal({"0000002002,1,100"}, TestDb.Query("SELECT PATIENT_NO, SERIAL_NO, MED_COST01 FROM MTW_MED_COST_DETAILS WHERE HOST_NM = @p0", XCM.clsConst.CST_HOST_NM).
                         Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray)).ToArray())
            Assert.Contains(IO.File.ReadAllLines(logPath), Function(l) l.Contains("OpenReport") AndAlso l.Contains("rptMEN020R010"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 入退院の削除はその入退院の行をすべての表から消し_他の入退院は残し_死亡退院なら死亡情報も消す()
        Dim rows As New List(Of String)
        ' Each entry is either a table name or a table name followed by its serial columns after a
        ' bar. For each entry the loop inserts one row under stay 1 and one under stay 2, both
        ' with chart 1.
        For Each t In {"MTI_DOCTOR|DOCTOR_SERIAL_NO", "MTI_OTHER_DEPT", "MTI_ASST1", "MTI_ASST2", "MTI_CB", "MTI_INSPECT", "MTI_WARD|WARD_SERIAL_NO", "MTI_DISEASE|DISEASE_SERIAL_NO",
                       "MTI_OPE|OPE_SERIAL_NO", "MTI_OPE_DOCTOR|OPE_SERIAL_NO, OPE_DOCTOR_SERIAL_NO", "MTI_CARE|CARE_SERIAL_NO", "MTI_TEST|TEST_SERIAL_NO",
                       "MTI_CB_CHILD|CB_SERIAL_NO", "MTI_CB_SB|CB_SERIAL_NO", "MTI_EMERGENCY|EMERGENCY_SERIAL_NO", "MTI_PATH|PATH_SERIAL_NO"}
            Dim tc = t.Split("|"c)
            Dim serial = If(tc.Length > 1, ", " & tc(1), "")
            ' Builds a 1 for each serial column. For OPE_SERIAL_NO, OPE_DOCTOR_SERIAL_NO the split
            ' gives 2 parts, New String gives two commas, and Replace turns them into ", 1, 1". An
            ' entry with no serial columns gets "".
            Dim ones = If(tc.Length > 1, New String(","c, tc(1).Split(","c).Length).Replace(",", ", 1"), "")
            rows.Add("INSERT INTO " & tc(0) & " (PATIENT_NO, HSP_HISTORY_NO, CH_NO" & serial & ") VALUES ('" & P & "', 1, 1" & ones & "), ('" & P & "', 2, 1" & ones & ")")
        Next
        ' Stay 2 has one stay-level cost row (CH_NO 0) and one chart-level row, so both kinds must
        ' be deleted.
        rows.Add("INSERT INTO MTI_MED_COST (PATIENT_NO, HSP_HISTORY_NO, CH_NO) VALUES ('" & P & "', 1, 0), ('" & P & "', 2, 0), ('" & P & "', 2, 1)")
        rows.Add("INSERT INTO MTI_LENDITM (PATIENT_NO, HSP_HISTORY_NO, CH_NO) VALUES ('" & P & "', 0, 0), ('" & P & "', 1, 0), ('" & P & "', 2, 0)")
        rows.Add("INSERT INTO MTI_LEND (PATIENT_NO, HSP_HISTORY_NO, CH_NO, LENDSERIAL_NO) VALUES ('" & P & "', 1, 0, 1), ('" & P & "', 2, 0, 1)")
        ' MTI_DPC rows carry the stay number as well as the admission date and department, so they
        ' can be matched to each stay.
        rows.Add("INSERT INTO MTI_DPC (PATIENT_NO, HSP_DT, DEPT_CD, MODEL_YEAR, HSP_HISTORY_NO) VALUES ('" & P & "', '2024-04-01', '001', '2014000', 1), ('" & P & "', '2024-06-01', '002', '2014000', 2)")
        '入退院2 は死亡退院 (主科の終了転帰が死亡)
        rows.Add("UPDATE MTI_CH SET END_OUTCOME_CD = '03' WHERE PATIENT_NO = '" & P & "' AND HSP_HISTORY_NO = 2")
        rows.Add("INSERT INTO MTI_DEATH (PATIENT_NO, DEATH_DT, DEATH_LCT_CD) VALUES ('" & P & "', '2024-06-20', '1')")
        ResetData(rows.ToArray())
        ' The tables checked after the delete: none may keep a stay 2 row, and every one must keep
        ' its stay 1 row.
        Dim tables = {"MTI_HSP", "MTI_CH", "MTI_DOCTOR", "MTI_WARD", "MTI_MED_COST", "MTI_OTHER_DEPT", "MTI_DISEASE", "MTI_OPE", "MTI_OPE_DOCTOR", "MTI_CARE", "MTI_TEST",
                      "MTI_ASST1", "MTI_ASST2", "MTI_CB", "MTI_CB_CHILD", "MTI_CB_SB", "MTI_EMERGENCY", "MTI_PATH", "MTI_LENDITM", "MTI_LEND", "MTI_INSPECT", "MTI_DPC"}
        Dim th As Thread = Nothing
        Dim men = Screens.OpenPatient(P, th)
        Try
            ' Delete asks for confirmation with Q0005 and gets Yes. Afterwards the reloaded list
            ' holds only the remaining stay.
            Assert.Contains("[Q0005]", Screens.Click(men, "btn010MEN000F010", DialogResult.Yes))
            Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso DirectCast(f.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow).RowCount = 1)
            Assert.Empty(tables.Where(Function(t) Count(t, 2) > 0))
            Assert.Empty(tables.Where(Function(t) Count(t, 1) = 0))
            '死亡退院の入退院が無くなったので死亡情報を消し、最終退院日は残った入退院の退院日
            Assert.Equal(0, Convert.ToInt32(TestDb.Scalar("SELECT COUNT(*) FROM MTI_DEATH WHERE PATIENT_NO = '" & P & "'")))
            ' The last discharge date on the basic info now comes from stay 1, the only stay left.
            Assert.Equal(#4/10/2024#, TestDb.Scalar("SELECT LASTLEFTHSP_DT FROM XTI_BASICINFO WHERE PATIENT_NO = '" & P & "'"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 入番変更はすべてを入院日の順に開始番号から振り直し_一つを空いた番号に変える()
        ' Stay 1 is moved to number 7 in MTI_HSP, MTI_CH and MTI_DISEASE, and only stay 2 has a
        ' DPC row. The April stay therefore carries the higher number, the opposite of admission
        ' order.
        ResetData("INSERT INTO MTI_DISEASE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO) VALUES ('" & P & "', 1, 1, 1), ('" & P & "', 2, 1, 1)",
                  "INSERT INTO MTI_DPC (PATIENT_NO, HSP_DT, DEPT_CD, MODEL_YEAR, HSP_HISTORY_NO) VALUES ('" & P & "', '2024-06-01', '002', '2014000', 2)",
                  "UPDATE MTI_HSP SET HSP_HISTORY_NO = 7 WHERE PATIENT_NO = '" & P & "' AND HSP_HISTORY_NO = 1",
                  "UPDATE MTI_CH SET HSP_HISTORY_NO = 7 WHERE PATIENT_NO = '" & P & "' AND HSP_HISTORY_NO = 1",
                  "UPDATE MTI_DISEASE SET HSP_HISTORY_NO = 7 WHERE PATIENT_NO = '" & P & "' AND HSP_HISTORY_NO = 1")
        ' Returns the stay numbers of patient P in one table as a sorted, comma-joined string,
        ' such as "5,6".
        Dim numbers = Function(t As String) String.Join(",", TestDb.Query("SELECT HSP_HISTORY_NO FROM " & t & " WHERE PATIENT_NO = '" & P & "' ORDER BY HSP_HISTORY_NO").Rows.Cast(Of DataRow).Select(Function(r) r(0)))
        Dim th As Thread = Nothing
        Dim men = Screens.OpenPatient(P, th)
        Try
            '入院日の順 (4月の 7 → 5、6月の 2 → 6)
            Screens.Click(men, "btn016MEN010F010")
            Dim renum = Screens.WaitForm(Of MEN.MEN010F020)()
            Screens.OnUi(renum, Function()
                                    ' With start number 5 every stay is numbered by admission
                                    ' date; the DPC row follows its stay from 2 to 6.
                                    renum.Controls.Find("num004MEN010F020", True)(0).Text = "5"
                                    Return True
                                End Function)
            Assert.Contains("[Q0005]", Screens.Click(renum, "btn015MEN000F010", DialogResult.Yes))
            Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN010F020)().Any())
            Assert.Equal({"5,6", "5,6", "5,6", "6"}, {"MTI_HSP", "MTI_CH", "MTI_DISEASE", "MTI_DPC"}.Select(numbers).ToArray())

            '一つ (選んだ 6) を使っている番号 5 には変えられず、空いた番号 1 に変える
            Screens.Click(men, "btn016MEN010F010")
            renum = Screens.WaitForm(Of MEN.MEN010F020)()
            Screens.OnUi(renum, Function()
                                    ' This option changes a single stay. The label shows that the
                                    ' one being changed is the later stay, now numbered 6.
                                    DirectCast(renum.Controls.Find("rdo006MEN010F020", True)(0), RadioButton).Checked = True
                                    renum.Controls.Find("num010MEN010F020", True)(0).Text = "5"
                                    Return True
                                End Function)
            Assert.Equal("6", Screens.TextOf(renum, "lbl008MEN010F020"))
            ' Number 5 is still used by the other stay, so the change is refused with E0020 and
            ' nothing is written.
            Assert.Contains("[E0020]", Screens.Click(renum, "btn015MEN000F010"))
            Screens.OnUi(renum, Function()
                                    renum.Controls.Find("num010MEN010F020", True)(0).Text = "1"
                                    Return True
                                End Function)
            Assert.Contains("[Q0005]", Screens.Click(renum, "btn015MEN000F010", DialogResult.Yes))
            Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN010F020)().Any())
            ' The stay numbered 6 becomes 1 in every table, while the other stay keeps 5, so each
            ' list reads "1,5" and the DPC row now holds 1.
            Assert.Equal({"1,5", "1,5", "1,5", "1"}, {"MTI_HSP", "MTI_CH", "MTI_DISEASE", "MTI_DPC"}.Select(numbers).ToArray())
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

End Class
