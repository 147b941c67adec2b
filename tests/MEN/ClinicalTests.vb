' 科歴 (MEN030F010) から Shift+F1..F8 で開く診療情報の画面 (病名・手術・処置・検査・補足項目・分娩・救命救急) とクリニカルパス。
' 画面は MEN010F010 の科歴一覧から F4 で開いた科歴を経て、プログラムがつなぐとおりに開く。
' 行を入れて画面を離れる (F12 で科歴へ、Shift+Fn で次の画面へ) と保存され、科歴の件数が変わる。
Imports System.Windows.Forms

Public Class ClinicalTests

    ''' <summary>
    ''' P is the patient number shared by every row ResetData inserts, every query and every screen
    ''' the tests open, so all of them refer to the same patient.
    ''' </summary>
    Private Const P As String = "0000001234"

    ''' <summary>テストのデータ: 女性の患者1人、入退院1件、科歴1件 (整合の取れた科歴と病棟の行)、辞書の行</summary>
    Private Shared Sub ResetData(ParamArray more() As String)
        ' Reset gets the base rows: the patient, admission 1, department history 1 and its ward
        ' row, and one disease and one operation dictionary row. The three stay rows share the
        ' span 2024-04-01 to 2024-04-10 (10 days). The ages follow from birth 1980-04-01: 44 years
        ' 0 months 0 days at the start and 44 years 0 months 9 days at the end.
        TestDb.Reset(
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　花子', 'シケン　ハナコ', '2', '1980-04-01')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS) VALUES ('" & P & "', 1, 'B0001', '001', 1, '2024-04-01', '2024-04-10', 10)",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_DT, END_DT, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD," &
            " START_AGE, START_MONTH_AGE, START_DAY_AGE, END_AGE, END_MONTH_AGE, END_DAY_AGE, START_CNL_CD, END_CNL_CD, END_OUTCOME_CD)" &
            " VALUES ('" & P & "', 1, 1, 'B0001', '001', 1, '2024-04-01', '2024-04-10', 10, -1, -1, -1, '2', 44, 0, 0, 44, 0, 9, '02', '02', '01')",
            "INSERT INTO MTI_WARD (PATIENT_NO, HSP_HISTORY_NO, CH_NO, WARD_SERIAL_NO, MAIN_WARD_FLG, WARD_CD, WARD_DAYS, WARD_START_DT, WARD_END_DT) VALUES ('" & P & "', 1, 1, 1, -1, 1, 10, '2024-04-01', '2024-04-10')",
            "INSERT INTO MTM_DISEASE (ICD10_CD, MNG_DIV, MNG_NO, DISEASE_NM, DISEASE_KNM, NONDSP_FLG) VALUES ('I10', 'S', 1, '本態性高血圧症', 'ホンタイセイコウケツアツショウ', 0)",
            "INSERT INTO MTM_OPE_NM (MNG_DIV, MNG_NO, ICD9CM1_CD, OPE_KANJI, OPE_KNM, NONDSP_FLG) VALUES ('S', 1, '4701', '腹腔鏡下虫垂切除術', 'フククウキョウカチュウスイセツジョジュツ', 0)")
        ' The extra statements run after Reset, in the order given, so a test can add dictionary
        ' rows on top of the base set, such as a second disease for the master search.
        For Each s In more
            TestDb.Exec(s)
        Next
    End Sub

    ''' <summary>検索の画面 (XSP) で一覧の行をすべて選び F7 で返す</summary>
    Private Shared Sub SelectAll(ByVal f As Form, ByVal grid As String)
        ' The rows are selected inside Invoke because the grid belongs to the form's UI thread.
        ' Find with True searches nested containers and (0) takes the first match, so a wrong grid
        ' name throws IndexOutOfRangeException.
        f.Invoke(Sub()
                     For Each r As DataGridViewRow In DirectCast(f.Controls.Find(grid, True)(0), DataGridView).Rows
                         r.Selected = True
                     Next
                 End Sub)
        ' F7 is pressed only after Invoke has returned, so every row is already selected when the
        ' search screen hands its selection back.
        Screens.Press(f, Keys.F7)
    End Sub

    Private Shared Function Count(ByVal col As String) As Integer
        ' Count reads one count column of the single department-history row (admission 1, history
        ' 1). col is spliced into the SQL text, so it must be a column name, while the patient
        ' number is passed as @p0.
        Return CInt(TestDb.Scalar("SELECT " & col & " FROM MTI_CH WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 1 AND CH_NO = 1", P))
    End Function

    <Fact>
    Public Sub 科歴からSF1で病名を開き_各画面のSF2からSF8で次の画面へ移り_SF12で患者を終える()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        ' th and men are passed to OpenCh and then to EndProgram in Finally, so the program is
        ' shut down even when an assertion fails.
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            '女性の患者で分娩 (SF7)、環境で救命 (SF8) のボタンが出る
            Assert.True(Screens.OnUi(ch, Function() ch.Controls.Find("btn016MEN000F040", True)(0).Visible AndAlso ch.Controls.Find("btn017MEN000F040", True)(0).Visible))
            ' frm always holds the screen that the next key is pressed on. It starts at the
            ' department history and is replaced after each step.
            Dim frm As Form = ch
            ' The pairs are walked in order, and each Shift+Fn is pressed on the screen the
            ' previous key opened. The chain runs from the department history through MEN040F010
            ' (Shift+F1) to MEN110F010 (Shift+F8), so it also covers every screen's own
            ' Shift+F2..F8 keys.
            For Each s In {New With {.Key = Keys.F1, .Form = GetType(MEN.MEN040F010)}, New With {.Key = Keys.F2, .Form = GetType(MEN.MEN050F010)},
                           New With {.Key = Keys.F3, .Form = GetType(MEN.MEN060F010)}, New With {.Key = Keys.F4, .Form = GetType(MEN.MEN070F010)},
                           New With {.Key = Keys.F5, .Form = GetType(MEN.MEN080F010)}, New With {.Key = Keys.F6, .Form = GetType(MEN.MEN090F010)},
                           New With {.Key = Keys.F7, .Form = GetType(MEN.MEN100F010)}, New With {.Key = Keys.F8, .Form = GetType(MEN.MEN110F010)}}
                Dim before = frm
                ' Keys.Shift Or s.Key combines the modifier flag and the function key into one
                ' Keys value.
                Screens.Press(before, Keys.Shift Or s.Key)
                ' The wait also requires Enabled, so the loop does not press the next key on a
                ' screen that is still loading.
                frm = Screens.WaitForm(Of Form)(Function(f) f.GetType() Is s.Form AndAlso f.Enabled)
                ' OrElse checks IsDisposed first, so OnUi is never called on a disposed form. The
                ' expected form's name is the failure message, which shows which step left the
                ' previous screen usable.
                Assert.True(before.IsDisposed OrElse Not Screens.OnUi(before, Function() before.Visible AndAlso before.Enabled), s.Form.Name)
            Next
            Screens.Press(frm, Keys.Shift Or Keys.F12)
            ' Join returns False if the program thread is still alive after 30000 ms (30 seconds),
            ' which fails the test with the given message.
            Assert.True(th.Join(30000), "患者を終えてもプログラムが終わらない")
        Finally
            ' EndProgram runs in Finally, so a failed assertion does not leave the program thread
            ' and its forms running into the next test.
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 病名_SF1で開き行を入れてF12で科歴へ戻ると保存され件数が出る()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            Screens.Press(ch, Keys.Shift Or Keys.F1)
            Dim frm = Screens.WaitForm(Of MEN.MEN040F010)()
            ' cmb003 is set to "1", and that value comes back as DISEASE_DIV in the saved row.
            Screens.Enter(frm, "cmb003MEN040F010", "1")
            ' I10 matches the dictionary row from ResetData, which is why the name box is expected
            ' to fill with 本態性高血圧症.
            Screens.Enter(frm, "cmb013MEN040F010", "I10")
            Assert.Equal("本態性高血圧症", Screens.TextOf(frm, "txt016MEN040F010"))
            ' Nothing is written to MTI_DISEASE until the screen is left, so the query must come
            ' after BackToCh.
            Screens.BackToCh(frm)
            Dim dt = TestDb.Query("SELECT DISEASE_SERIAL_NO, DISEASE_DIV, ICD10_CD, DISEASE FROM MTI_DISEASE WHERE PATIENT_NO = @p0", P)
            Assert.Equal(1, dt.Rows.Count)
            ' Each column is passed through CStr so that the numeric serial and division compare
            ' as strings. The serial is 1 because this is the patient's first disease row.
            Assert.Equal({"1", "1", "I10", "本態性高血圧症"}, dt.Rows(0).ItemArray.Select(Function(x) CStr(x)).ToArray())
            Assert.Equal(1, Count("DISEASE_COUNT"))
            ' The department-history button caption carries the new count in angle brackets, so it
            ' has to be read from ch after the return.
            Assert.Equal("病名<1>(SF1)", Screens.TextOf(ch, "btn010MEN000F040"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 病名_マスタよりで病名マスタ検索から選んだ病名が行になり保存される()
        ' A second disease dictionary row (MNG_NO 2) gives the master search two rows, so
        ' selecting all of them should produce two diseases.
        ResetData("INSERT INTO MTM_DISEASE (ICD10_CD, MNG_DIV, MNG_NO, DISEASE_NM, DISEASE_KNM, NONDSP_FLG) VALUES ('E119', 'S', 2, '２型糖尿病', 'ニガタトウニョウビョウ', 0)")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            Screens.Press(ch, Keys.Shift Or Keys.F1)
            Dim frm = Screens.WaitForm(Of MEN.MEN040F010)()
            ' btn008MEN000F010 opens the disease master search (XSP110F010) from the disease
            ' screen.
            Screens.Click(frm, "btn008MEN000F010")
            Dim xsp = Screens.WaitForm(Of XSP.XSP110F010)()
            SelectAll(xsp, "dgv012XSP110F010")
            ' The wait ends once the disease screen is enabled again and its grid holds 2 rows,
            ' meaning the returned selection has been applied.
            Screens.WaitForm(Of MEN.MEN040F010)(Function(f) f.Enabled AndAlso DirectCast(f.Controls.Find("dgv001MEN040F010", True)(0), DataGridView).Rows.Count = 2)
            ' BackToCh is called on frm, the disease screen found earlier, not on the form
            ' returned by the wait.
            Screens.BackToCh(frm)
            ' Sorting by DISEASE_SERIAL_NO fixes the expected order: E119 gets the first serial
            ' and I10 the second.
            Assert.Equal({"E119", "I10"}, TestDb.Query("SELECT ICD10_CD FROM MTI_DISEASE WHERE PATIENT_NO = @p0 ORDER BY DISEASE_SERIAL_NO", P).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
            ' The count becomes 2, one per disease chosen in the search.
            Assert.Equal(2, Count("DISEASE_COUNT"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 手術_SF2で開き行を入れてF12で科歴へ戻ると保存され件数が出る()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            Screens.Press(ch, Keys.Shift Or Keys.F2)
            Dim frm = Screens.WaitForm(Of MEN.MEN050F010)()
            ' Operation division "1" comes back as OPE_DIV, just as the disease division did.
            Screens.Enter(frm, "cmb003MEN050F010", "1")
            ' 4701 matches the base operation dictionary row, so the operation name box fills from
            ' it.
            Screens.Enter(frm, "cmb010MEN050F010", "4701")
            ' The operation date 2024/04/02 lies inside the 2024-04-01 to 2024-04-10 stay.
            Screens.Enter(frm, "dte017MEN050F010", "2024/04/02")
            Assert.Equal("腹腔鏡下虫垂切除術", Screens.TextOf(frm, "txt011MEN050F010"))
            Screens.BackToCh(frm)
            Dim dt = TestDb.Query("SELECT OPE_SERIAL_NO, OPE_DIV, ICD9CM_CD, OPE_NM, OPE_DT FROM MTI_OPE WHERE PATIENT_NO = @p0", P)
            Assert.Equal(1, dt.Rows.Count)
            ' Date columns are formatted as yyyy/MM/dd and all other columns go through CStr, so
            ' the whole row can be compared as one string array.
            Assert.Equal({"1", "1", "4701", "腹腔鏡下虫垂切除術", "2024/04/02"}, dt.Rows(0).ItemArray.Select(Function(x) If(TypeOf x Is Date, CDate(x).ToString("yyyy/MM/dd"), CStr(x))).ToArray())
            Assert.Equal(1, Count("OPE_COUNT"))
            ' The count appears in angle brackets on btn011MEN000F040, the button for Shift+F2.
            Assert.Equal("手術<1>(SF2)", Screens.TextOf(ch, "btn011MEN000F040"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 治療処置_SF3で開き行を入れてF12で科歴へ戻ると保存され件数が出る()
        ' The extra dictionary row uses MNG_NO 2, which differs from the base row's 1, and adds
        ' code 9904 for the care screen.
        ResetData("INSERT INTO MTM_OPE_NM (MNG_DIV, MNG_NO, ICD9CM1_CD, OPE_KANJI, OPE_KNM, NONDSP_FLG) VALUES ('S', 2, '9904', '輸血', 'ユケツ', 0)")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            Screens.Press(ch, Keys.Shift Or Keys.F3)
            Dim frm = Screens.WaitForm(Of MEN.MEN060F010)()
            Screens.Enter(frm, "cmb003MEN060F010", "1")
            Screens.Enter(frm, "cmb006MEN060F010", "9904")
            ' 2024/04/03 lies within the stay and is saved as CARE_DT.
            Screens.Enter(frm, "dte012MEN060F010", "2024/04/03")
            Assert.Equal("輸血", Screens.TextOf(frm, "txt007MEN060F010"))
            Screens.BackToCh(frm)
            Dim dt = TestDb.Query("SELECT CARE_SERIAL_NO, CARE_DIV, ICD9CM_CD, CARE_NM, CARE_DT FROM MTI_CARE WHERE PATIENT_NO = @p0", P)
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal({"1", "1", "9904", "輸血", "2024/04/03"}, dt.Rows(0).ItemArray.Select(Function(x) If(TypeOf x Is Date, CDate(x).ToString("yyyy/MM/dd"), CStr(x))).ToArray())
            Assert.Equal(1, Count("CARE_COUNT"))
            ' The care count is shown on btn012MEN000F040, the button for Shift+F3.
            Assert.Equal("処置<1>(SF3)", Screens.TextOf(ch, "btn012MEN000F040"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 検査_SF4で開き行を入れてF12で科歴へ戻ると保存され件数が出る()
        ' This test's dictionary row uses MNG_NO 3, leaving the base row (1) in place, and adds
        ' code 8703.
        ResetData("INSERT INTO MTM_OPE_NM (MNG_DIV, MNG_NO, ICD9CM1_CD, OPE_KANJI, OPE_KNM, NONDSP_FLG) VALUES ('S', 3, '8703', 'ＣＴ検査', 'シーティーケンサ', 0)")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            Screens.Press(ch, Keys.Shift Or Keys.F4)
            Dim frm = Screens.WaitForm(Of MEN.MEN070F010)()
            Screens.Enter(frm, "cmb003MEN070F010", "1")
            Screens.Enter(frm, "cmb006MEN070F010", "8703")
            ' 2024/04/04 lies within the stay and is saved as TEST_DT.
            Screens.Enter(frm, "dte012MEN070F010", "2024/04/04")
            Assert.Equal("ＣＴ検査", Screens.TextOf(frm, "txt007MEN070F010"))
            Screens.BackToCh(frm)
            Dim dt = TestDb.Query("SELECT TEST_SERIAL_NO, TEST_DIV, ICD9CM_CD, TEST_NM, TEST_DT FROM MTI_TEST WHERE PATIENT_NO = @p0", P)
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal({"1", "1", "8703", "ＣＴ検査", "2024/04/04"}, dt.Rows(0).ItemArray.Select(Function(x) If(TypeOf x Is Date, CDate(x).ToString("yyyy/MM/dd"), CStr(x))).ToArray())
            Assert.Equal(1, Count("TEST_COUNT"))
            ' The test count is shown on btn013MEN000F040, the button for Shift+F4.
            Assert.Equal("検査<1>(SF4)", Screens.TextOf(ch, "btn013MEN000F040"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 補足項目1_SF5で開き項目にチェックしてF12で科歴へ戻ると保存され有になる()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            Screens.Press(ch, Keys.Shift Or Keys.F5)
            Dim frm = Screens.WaitForm(Of MEN.MEN080F010)()
            ' The check box caption is read before it is ticked, which confirms that the first
            ' supplementary item is on chk012MEN080F010.
            Assert.Equal("補足１項目001", Screens.TextOf(frm, "chk012MEN080F010"))
            ' Checked is set on the UI thread because the check box belongs to the form's thread.
            frm.Invoke(Sub() DirectCast(frm.Controls.Find("chk012MEN080F010", True)(0), CheckBox).Checked = True)
            Screens.BackToCh(frm)
            ' A ticked item is stored as -1 and an untouched one as 0, so ASST_ITM001 and
            ' ASST_ITM002 read "-1" and "0".
            Assert.Equal({"-1", "0"}, TestDb.Query("SELECT ASST_ITM001, ASST_ITM002 FROM MTI_ASST1 WHERE PATIENT_NO = @p0", P).Rows(0).ItemArray.Select(Function(x) CStr(x)).ToArray())
            Assert.Equal(1, Count("ASST_ITM1_COUNT"))
            ' For supplementary items the caption shows 有 instead of a number in angle brackets.
            Assert.Equal("補１/有(SF5)", Screens.TextOf(ch, "btn014MEN000F040"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 補足項目2_SF6で開き項目を入れてF12で科歴へ戻ると保存され有になる()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            Screens.Press(ch, Keys.Shift Or Keys.F6)
            Dim frm = Screens.WaitForm(Of MEN.MEN090F010)()
            ' The label's text comes from the screen and places the first text item beside
            ' ctl006MEN090F010.
            Assert.Equal("補足２テキスト001", Screens.TextOf(frm, "lbl005MEN090F010"))
            ' The text and the number entered here come back as TEXT1 and NUMBER1 in MTI_ASST2.
            Screens.Enter(frm, "ctl006MEN090F010", "経過良好")
            Screens.Enter(frm, "ctl030MEN090F010", "3")
            Screens.BackToCh(frm)
            Assert.Equal({"経過良好", "3"}, TestDb.Query("SELECT TEXT1, NUMBER1 FROM MTI_ASST2 WHERE PATIENT_NO = @p0", P).Rows(0).ItemArray.Select(Function(x) CStr(x)).ToArray())
            ' ASST_ITM2_COUNT is 1 once any supplementary 2 item has a value.
            Assert.Equal(1, Count("ASST_ITM2_COUNT"))
            Assert.Equal("補２/有(SF6)", Screens.TextOf(ch, "btn015MEN000F040"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 分娩_女性の患者でSF7で開き分娩日と児を入れてF12で科歴へ戻ると保存され件数が出る()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            Screens.Press(ch, Keys.Shift Or Keys.F7)
            Dim frm = Screens.WaitForm(Of MEN.MEN100F010)()
            ' 2024/04/05 becomes CB_DT. The date literal #4/5/2024# in the assertion below is
            ' month/day/year in VB, so it is April 5.
            Screens.Enter(frm, "dte014MEN100F010", "2024/04/05")
            ' "2" in cmb052MEN100F010 is saved as the child's GENDER_CD.
            Screens.Enter(frm, "cmb052MEN100F010", "2")
            Screens.BackToCh(frm)
            Assert.Equal(#4/5/2024#, CDate(TestDb.Scalar("SELECT CB_DT FROM MTI_CB WHERE PATIENT_NO = @p0", P)))
            ' The child row is tied to the delivery by CB_SERIAL_NO 1.
            Assert.Equal({"1", "2"}, TestDb.Query("SELECT CB_SERIAL_NO, GENDER_CD FROM MTI_CB_CHILD WHERE PATIENT_NO = @p0", P).Rows(0).ItemArray.Select(Function(x) CStr(x)).ToArray())
            Assert.Equal(1, Count("CB_COUNT"))
            Assert.Equal("分娩/有(SF7)", Screens.TextOf(ch, "btn016MEN000F040"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 分娩_死産のボタンで死産情報を入れると児の死産として保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            Screens.Press(ch, Keys.Shift Or Keys.F7)
            Dim frm = Screens.WaitForm(Of MEN.MEN100F010)()
            Screens.Enter(frm, "dte014MEN100F010", "2024/04/05")
            ' "1" in cmb052MEN100F010 is the child value used in this case. The check box below is
            ' ticked before the button, so the button works on the ticked state.
            Screens.Enter(frm, "cmb052MEN100F010", "1")
            frm.Invoke(Sub() DirectCast(frm.Controls.Find("chk081MEN100F010", True)(0), CheckBox).Checked = True)
            ' btn082MEN100F010 opens the sub-screen MEN100F020, where the details of the ticked
            ' case are entered.
            Screens.Click(frm, "btn082MEN100F010")
            Dim sb = Screens.WaitForm(Of MEN.MEN100F020)()
            Screens.Enter(sb, "txt034MEN100F020", "S001")
            Screens.Enter(sb, "dte036MEN100F020", "2024/04/05")
            Screens.Enter(sb, "cmb042MEN100F020", "1")
            ' F12 closes the sub-screen. Its values only reach the database when the delivery
            ' screen is later left through BackToCh.
            Screens.Press(sb, Keys.F12)
            ' The wait ends once the delivery screen is enabled again and no MEN100F020 is open,
            ' so the check below reads the state after the sub-screen closed.
            Screens.WaitForm(Of MEN.MEN100F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN100F020)().Any())
            ' The box must still be ticked after the sub-screen closes, or the child would not be
            ' saved with the stillbirth flag checked below.
            Assert.True(Screens.OnUi(frm, Function() DirectCast(frm.Controls.Find("chk081MEN100F010", True)(0), CheckBox).Checked))
            Screens.BackToCh(frm)
            ' SB_NO and SB_LCT hold the values typed into the sub-screen, tied to delivery serial
            ' 1.
            Assert.Equal({"1", "S001", "1"}, TestDb.Query("SELECT CB_SERIAL_NO, SB_NO, SB_LCT FROM MTI_CB_SB WHERE PATIENT_NO = @p0", P).Rows(0).ItemArray.Select(Function(x) CStr(x)).ToArray())
            ' STILLBIRTH is stored as -1, the same value a ticked box gives elsewhere.
            Assert.Equal("-1", CStr(TestDb.Scalar("SELECT STILLBIRTH FROM MTI_CB_CHILD WHERE PATIENT_NO = @p0", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 救命救急_SF8で開き入室を入れてF12で科歴へ戻ると保存され件数が出る()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            Screens.Press(ch, Keys.Shift Or Keys.F8)
            Dim frm = Screens.WaitForm(Of MEN.MEN110F010)()
            ' The entry date 2024/04/02 and, below, the leaving date 2024/04/04 both lie within
            ' the stay.
            Screens.Enter(frm, "dte008MEN110F010", "2024/04/02")
            Screens.Enter(frm, "cmb035MEN110F010", "1")
            Screens.Enter(frm, "dte024MEN110F010", "2024/04/04")
            Screens.BackToCh(frm)
            Dim dt = TestDb.Query("SELECT EMERGENCY_SERIAL_NO, ENTERING_DT, SEVERE_CD, LEAVING_DT FROM MTI_EMERGENCY WHERE PATIENT_NO = @p0", P)
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal({"1", "2024/04/02", "1", "2024/04/04"}, dt.Rows(0).ItemArray.Select(Function(x) If(TypeOf x Is Date, CDate(x).ToString("yyyy/MM/dd"), CStr(x))).ToArray())
            Assert.Equal(1, Count("EMERGENCY_COUNT"))
            ' The emergency count is shown on btn017MEN000F040, the button for Shift+F8.
            Assert.Equal("救命<1>(SF8)", Screens.TextOf(ch, "btn017MEN000F040"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub クリニカルパス_科歴のボタンで開きパスを入れてF12で科歴へ戻ると保存され件数が出る()
        ' MTM_PATH gets one path P01 so that the combo on the path screen can take it.
        ResetData("INSERT INTO MTM_PATH (PATH_CD, PATH_NM) VALUES ('P01', '虫垂切除パス')")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            ' The path screen has no Shift key on the department history, so its button is clicked
            ' with PerformClick on the UI thread.
            ch.Invoke(Sub() DirectCast(ch.Controls.Find("btn076MEN030F010", True)(0), Button).PerformClick())
            Dim frm = Screens.WaitForm(Of MEN.MEN120F010)()
            Screens.Enter(frm, "cmb003MEN120F010", "P01")
            Screens.Enter(frm, "dte006MEN120F010", "2024/04/02")
            ' The path runs from 2024/04/02 to 2024/04/08, saved as START_DT and END_DT.
            Screens.Enter(frm, "dte008MEN120F010", "2024/04/08")
            Screens.BackToCh(frm)
            Dim dt = TestDb.Query("SELECT PATH_SERIAL_NO, PATH_CD, START_DT, END_DT FROM MTI_PATH WHERE PATIENT_NO = @p0", P)
            Assert.Equal(1, dt.Rows.Count)
            Assert.Equal({"1", "P01", "2024/04/02", "2024/04/08"}, dt.Rows(0).ItemArray.Select(Function(x) If(TypeOf x Is Date, CDate(x).ToString("yyyy/MM/dd"), CStr(x))).ToArray())
            Assert.Equal(1, Count("PATH_COUNT"))
            ' The path button caption uses half-width katakana with the count in angle brackets
            ' and no key suffix.
            Assert.Equal("ｸﾘﾆｶﾙﾊﾟｽ<1>", Screens.TextOf(ch, "btn076MEN030F010"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 手術_マスタよりで手術名マスタ検索から選んだ手術が行になり保存される()
        ' No extra row is inserted, so the operation search lists only the base 4701 row and
        ' selecting all of it gives exactly one operation.
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            Screens.Press(ch, Keys.Shift Or Keys.F2)
            Dim frm = Screens.WaitForm(Of MEN.MEN050F010)()
            Screens.Click(frm, "btn008MEN000F010")
            ' XSP140F010 is the search this button opens from the operation screen, and its grid
            ' is dgv008XSP140F010.
            SelectAll(Screens.WaitForm(Of XSP.XSP140F010)(), "dgv008XSP140F010")
            ' The wait ends when the operation screen is enabled and the search form is no longer
            ' open.
            Screens.WaitForm(Of MEN.MEN050F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of XSP.XSP140F010)().Any())
            ' The operation date is entered on the row the search added, since the search supplies
            ' only the code and name.
            Screens.Enter(frm, "dte017MEN050F010", "2024/04/02")
            Screens.BackToCh(frm)
            Assert.Equal({"1", "4701", "腹腔鏡下虫垂切除術"}, TestDb.Query("SELECT OPE_DIV, ICD9CM_CD, OPE_NM FROM MTI_OPE WHERE PATIENT_NO = @p0", P).Rows(0).ItemArray.Select(Function(x) CStr(x)).ToArray())
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub クリニカルパス_マスタよりでパスマスタから選んだパスが行になり保存される()
        ' The two paths are inserted in one multi-row VALUES statement, so the search lists P01
        ' and P02.
        ResetData("INSERT INTO MTM_PATH (PATH_CD, PATH_NM) VALUES ('P01', '虫垂切除パス'), ('P02', '胆摘パス')")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            ch.Invoke(Sub() DirectCast(ch.Controls.Find("btn076MEN030F010", True)(0), Button).PerformClick())
            Dim frm = Screens.WaitForm(Of MEN.MEN120F010)()
            Screens.Click(frm, "btn008MEN000F010")
            SelectAll(Screens.WaitForm(Of XSP.XSP200F010)(), "dgv008XSP200F010")
            Screens.WaitForm(Of MEN.MEN120F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of XSP.XSP200F010)().Any())
            ' No dates are entered, yet both selected paths are saved.
            Screens.BackToCh(frm)
            ' Sorting by PATH_SERIAL_NO gives P01 then P02.
            Assert.Equal({"P01", "P02"}, TestDb.Query("SELECT PATH_CD FROM MTI_PATH WHERE PATIENT_NO = @p0 ORDER BY PATH_SERIAL_NO", P).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0))).ToArray())
            ' The caption count is 2, one per selected path.
            Assert.Equal("ｸﾘﾆｶﾙﾊﾟｽ<2>", Screens.TextOf(ch, "btn076MEN030F010"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

End Class
