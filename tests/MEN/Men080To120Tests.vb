' 科歴の子画面 (補足項目・分娩・救命救急・クリニカルパス) の行の操作・計算・検索のボタン。
' プログラムの入口から MEN010F010 を患者番号で開き、科歴 (F4) から Shift+Fn・ボタンで画面を開いて、利用者と同じくキーとボタンで操作する。
' 画面は離れると (F12 で科歴へ) 保存する。
Imports System.Windows.Forms

''' <summary>
''' Each test seeds the database, opens the program for one patient on its own thread, opens a child
''' screen of the department history, and drives it with keys and buttons. It then leaves with F12
''' so the screen saves, and checks the tables. The Finally block ends the program even when an
''' assert fails, so the next test starts with no screens left open.
''' </summary>
Public Class Men080To120Tests

    Private Const P As String = "0000001234"

    ''' <summary>テストのデータ: 女性の患者1人、入退院1件、科歴1件</summary>
    Private Shared Sub ResetData(ParamArray more() As String)
        ' One admission (history 1) holds one department history (CH_NO 1) and one ward, all from
        ' 2024-04-01 to 2024-04-10. Test dates are chosen against this span: 2024/04/05 falls
        ' inside it, and 2024/03/31 is the day before admission.
        TestDb.Reset(
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　花子', 'シケン　ハナコ', '2', '1980-04-01')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS) VALUES ('" & P & "', 1, 'B0001', '001', 1, '2024-04-01', '2024-04-10', 10)",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_DT, END_DT, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD," &
            " START_AGE, START_MONTH_AGE, START_DAY_AGE, END_AGE, END_MONTH_AGE, END_DAY_AGE, START_CNL_CD, END_CNL_CD, END_OUTCOME_CD)" &
            " VALUES ('" & P & "', 1, 1, 'B0001', '001', 1, '2024-04-01', '2024-04-10', 10, -1, -1, -1, '2', 44, 0, 0, 44, 0, 9, '02', '02', '01')",
            "INSERT INTO MTI_WARD (PATIENT_NO, HSP_HISTORY_NO, CH_NO, WARD_SERIAL_NO, MAIN_WARD_FLG, WARD_CD, WARD_DAYS, WARD_START_DT, WARD_END_DT) VALUES ('" & P & "', 1, 1, 1, -1, 1, 10, '2024-04-01', '2024-04-10')")
        ' The extra statements run after the base rows and in the order given. This lets them
        ' update or delete rows already present, as "UPDATE MTI_CH SET CB_COUNT = 1" does in the
        ' delivery seed.
        For Each s In more
            TestDb.Exec(s)
        Next
    End Sub

#Region "操作の手段"

    ''' <summary>MEN をこの患者で起動し、科歴を F4 で開き、そこから Shift+key の画面 (key が None ならクリニカルパスのボタン) を開く</summary>
    Private Shared Function Open(Of T As Form)(ByVal key As Keys, ByRef th As Threading.Thread, ByRef men As MEN.MEN010F010) As T
        ' th and men are ByRef so the caller receives the program thread and the main form, which
        ' it needs for EndProgram in its Finally block.
        Dim ch = Screens.OpenCh(P, th, men)
        ' Keys.None cannot be pressed with Shift in any useful way, so it is reused here to mean
        ' "open the clinical path screen with its button on the history screen".
        If key = Keys.None Then
            ' Invoke runs the click on the thread that owns the history form. The name lookup
            ' searches child controls recursively, and indexing (0) throws if no such button
            ' exists.
            ch.Invoke(Sub() DirectCast(ch.Controls.Find("btn076MEN030F010", True)(0), Button).PerformClick())
        Else
            ' Shift is combined with the given key. These tests use Shift+F7 for delivery,
            ' Shift+F8 for emergency, Shift+F5 for supplement 1 and Shift+F6 for supplement 2.
            Screens.Press(ch, Keys.Shift Or key)
        End If
        ' Waiting for Enabled, not just for the form to exist, means the screen has finished
        ' loading and will accept the keys and entries that follow.
        Return Screens.WaitForm(Of T)(Function(f) f.Enabled)
    End Function

    Private Shared Function Rows(ByVal sql As String) As String()
        ' Each row is joined into one comma-separated string so a whole result compares as a
        ' string array. Dates are formatted as yyyy/MM/dd, so a stored '2024-04-02' compares as
        ' "2024/04/02", and checkbox flags appear as "-1" or "0". CStr raises an error on a DBNull
        ' value, so each query selects only columns the test fills.
        Return TestDb.Query(sql, P).Rows.Cast(Of DataRow)().Select(Function(r) String.Join(",", r.ItemArray.Select(Function(x) If(TypeOf x Is Date, CDate(x).ToString("yyyy/MM/dd"), CStr(x))))).ToArray()
    End Function

#End Region

#Region "分娩 (MEN100F010)"

    <Fact>
    Public Sub 分娩_F3で児を追加しF7で確定して児数ボタンで数えると二人とも保存される()
        ' No delivery rows are seeded, so the screen starts with an empty delivery and no
        ' children.
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN100F010)(Keys.F7, th, men)
        Try
            Screens.Enter(frm, "dte014MEN100F010", "2024/04/05")
            Screens.Enter(frm, "cmb052MEN100F010", "2")
            ' F3 adds a new child row, so the next gender entry goes to the second child and does
            ' not overwrite the first.
            Screens.Press(frm, Keys.F3)
            Screens.Enter(frm, "cmb052MEN100F010", "1")
            Screens.Press(frm, Keys.F7)
            ' F7 confirms the rows on screen; the grid count of 2 shows that both children were
            ' taken in before anything is saved.
            Assert.Equal(2, Screens.OnUi(frm, Function() DirectCast(frm.Controls.Find("dgv050MEN100F010", True)(0), DataGridView).Rows.Count))
            ' The child-count button counts the grid rows into num041; its "2" is what becomes
            ' CHD_COUNT.
            Screens.Click(frm, "btn040MEN100F010")
            Assert.Equal("2", Screens.TextOf(frm, "num041MEN100F010"))
            Screens.BackToCh(frm)
            ' Serial numbers follow entry order: the first child entered (gender "2") gets serial
            ' 1.
            Assert.Equal({"1,2", "2,1"}, Rows("SELECT CB_SERIAL_NO, GENDER_CD FROM MTI_CB_CHILD WHERE PATIENT_NO = @p0 ORDER BY CB_SERIAL_NO"))
            Assert.Equal("2", CStr(TestDb.Scalar("SELECT CHD_COUNT FROM MTI_CB WHERE PATIENT_NO = @p0", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>分娩 1件と児 2人 (男・女)</summary>
    Private Shared ReadOnly Cb() As String = {
        "INSERT INTO MTI_CB (PATIENT_NO, HSP_HISTORY_NO, CH_NO, CB_DT, CB_AGE, CB_MONTH_AGE, CHD_COUNT) VALUES ('" & P & "', 1, 1, '2024-04-05', 44, 0, 2)",
        "INSERT INTO MTI_CB_CHILD (PATIENT_NO, HSP_HISTORY_NO, CH_NO, CB_SERIAL_NO, GENDER_CD, STILLBIRTH) VALUES ('" & P & "', 1, 1, 1, '1', 0), ('" & P & "', 1, 1, 2, '2', 0)",
        "UPDATE MTI_CH SET CB_COUNT = 1"}

    Private Shared Function Gender(ByVal frm As Form) As String
        ' Reads SelectedValue, the code behind the combo, not its display text. This is how the
        ' tests tell which child row is current.
        Return Screens.OnUi(frm, Function() CStr(DirectCast(frm.Controls.Find("cmb052MEN100F010", True)(0), ComboBox).SelectedValue))
    End Function

    <Fact>
    Public Sub 分娩_F5で児の行を削除すると残りの児が保存される()
        ' Cb seeds serial 1 with gender "1" and serial 2 with gender "2". The gender codes let the
        ' tests tell the two rows apart.
        ResetData(Cb)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN100F010)(Keys.F7, th, men)
        Try
            ' F5 acts on the current row, which is the first child when the screen opens. Yes
            ' confirms the delete, and the text of the message shown is returned for the check.
            Assert.Contains("削除", Screens.PressAnswerThenOk(frm, Keys.F5, DialogResult.Yes))
            ' After the delete, the remaining child (gender "2") becomes the shown row.
            Assert.Equal("2", Gender(frm))
            Screens.BackToCh(frm)
            ' The remaining child is renumbered from serial 2 to serial 1 when saved.
            Assert.Equal({"1,2"}, Rows("SELECT CB_SERIAL_NO, GENDER_CD FROM MTI_CB_CHILD WHERE PATIENT_NO = @p0 ORDER BY CB_SERIAL_NO"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 分娩_下ボタンで児の順を入れ替え_Func1Func2で行を移ると順のとおり保存される()
        ResetData(Cb)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN100F010)(Keys.F7, th, men)
        Try
            ' The down button moves the current first child (gender "1") below the second, and
            ' that child stays the current row.
            Screens.Click(frm, "btn005MEN000F010")
            Assert.Equal("1", Gender(frm))
            ' btn006 steps to the previous row, now the gender "2" child at the top; btn007 steps
            ' back to the next row.
            Screens.Click(frm, "btn006MEN000F010")
            Assert.Equal("2", Gender(frm))
            Screens.Click(frm, "btn007MEN000F010")
            Assert.Equal("1", Gender(frm))
            Screens.BackToCh(frm)
            ' The saved serials follow the new order, the reverse of the seed: 1 is gender "2" and
            ' 2 is gender "1".
            Assert.Equal({"1,2", "2,1"}, Rows("SELECT CB_SERIAL_NO, GENDER_CD FROM MTI_CB_CHILD WHERE PATIENT_NO = @p0 ORDER BY CB_SERIAL_NO"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 分娩_F8で取り消すと児の入力が元に戻る()
        ResetData(Cb)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN100F010)(Keys.F7, th, men)
        Try
            ' The seed child has no weight, so any value typed here is a change that F8 can undo.
            Screens.Enter(frm, "num071MEN100F010", "3000")
            Assert.Contains("取消", Screens.PressAnswerThenOk(frm, Keys.F8, DialogResult.Yes))
            ' Cancel restores the stored value, which is empty for the seed child.
            Assert.Equal("", Screens.TextOf(frm, "num071MEN100F010"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 分娩_削除ボタンで分娩情報を削除すると科歴へ戻り件数が0になる()
        ResetData(Cb)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN100F010)(Keys.F7, th, men)
        Try
            ' Yes answers the delete question. Deleting the whole delivery closes the screen
            ' itself, so BackToCh is not used.
            Assert.Contains("分娩情報の削除", Screens.Click(frm, "btn043MEN100F010", DialogResult.Yes))
            ' The history screen counts as back only when it is enabled and no delivery form
            ' remains open.
            Dim ch = Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN100F010)().Any())
            ' Adding the two counts checks in one assert that both the children and the delivery
            ' rows are gone.
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT COUNT(*) FROM MTI_CB_CHILD WHERE PATIENT_NO = @p0", P)) + CInt(TestDb.Scalar("SELECT COUNT(*) FROM MTI_CB WHERE PATIENT_NO = @p0", P)))
            ' The seed set CB_COUNT to 1; deleting the delivery resets the history's count to 0.
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT CB_COUNT FROM MTI_CH WHERE PATIENT_NO = @p0", P)))
            Assert.Equal("分娩/無(SF7)", Screens.TextOf(ch, "btn016MEN000F040"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 分娩_分娩日が入院日の前日なら離れるときに問い_いいえで画面に残り保存されない()
        ResetData(Cb)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN100F010)(Keys.F7, th, men)
        Try
            ' 2024/03/31 is one day before the 2024-04-01 admission date, which triggers the
            ' question on leaving.
            Screens.Enter(frm, "dte014MEN100F010", "2024/03/31")
            Assert.Contains("分娩日が入院日より１日前です", Screens.PressAnswerThenOk(frm, Keys.F12, DialogResult.No))
            ' Answering No keeps the delivery screen open instead of returning to the history
            ' screen.
            Assert.True(Screens.OnUi(frm, Function() frm.Visible))
            ' The stored date is still the seed's 2024-04-05, so nothing was saved.
            Assert.Equal(#4/5/2024#, CDate(TestDb.Scalar("SELECT CB_DT FROM MTI_CB WHERE PATIENT_NO = @p0", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 分娩_死産のチェックを外すと死産情報の削除を問い_はいで死産情報が消えて保存される()
        ResetData(Cb)
        ' Marks the first child as stillborn and gives it stillbirth details, so unchecking the
        ' box has data to delete.
        TestDb.Exec("UPDATE MTI_CB_CHILD SET STILLBIRTH = -1 WHERE CB_SERIAL_NO = 1")
        TestDb.Exec("INSERT INTO MTI_CB_SB (PATIENT_NO, HSP_HISTORY_NO, CH_NO, CB_SERIAL_NO, SB_NO, SB_LCT) VALUES ('" & P & "', 1, 1, 1, 'S001', '1')")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN100F010)(Keys.F7, th, men)
        Try
            'マウスでのクリック (チェックが外れてから MouseClick が来る)
            Dim shown = Screens.OnUi(frm, Function()
                                              ' The answer is registered before the click so the
                                              ' question raised during OnMouseClick is answered
                                              ' Yes. The returned function yields the text that
                                              ' was shown.
                                              Dim answer = Dialogs.Answer(DialogResult.Yes)
                                              Dim chk = DirectCast(frm.Controls.Find("chk081MEN100F010", True)(0), CheckBox)
                                              Assert.True(chk.Checked)
                                              chk.Focus()
                                              ' The check is cleared first and the protected
                                              ' OnMouseClick is then called through reflection.
                                              ' This is the order of a real mouse click, where the
                                              ' box is already unchecked when MouseClick arrives.
                                              chk.Checked = False
                                              GetType(Control).GetMethod("OnMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(chk, {New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)})
                                              Return answer()
                                          End Function)
            Assert.Contains("死産情報を削除", shown)
            Screens.BackToCh(frm)
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT COUNT(*) FROM MTI_CB_SB WHERE PATIENT_NO = @p0", P)))
            ' Both children are saved as not stillborn, and the details were deleted above.
            Assert.Equal({"1,0", "2,0"}, Rows("SELECT CB_SERIAL_NO, STILLBIRTH FROM MTI_CB_CHILD WHERE PATIENT_NO = @p0 ORDER BY CB_SERIAL_NO"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 分娩_死産情報を空にしてF7で保存した後に入れ直すと入れ直した死産情報が保存される()
        ResetData(Cb)
        TestDb.Exec("UPDATE MTI_CB_CHILD SET STILLBIRTH = -1 WHERE CB_SERIAL_NO = 1")
        ' WEEK_COUNT is set so that num040 has a value to clear.
        TestDb.Exec("INSERT INTO MTI_CB_SB (PATIENT_NO, HSP_HISTORY_NO, CH_NO, CB_SERIAL_NO, SB_NO, SB_LCT, WEEK_COUNT) VALUES ('" & P & "', 1, 1, 1, 'S001', '1', 30)")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN100F010)(Keys.F7, th, men)
        Try
            ' This button opens the stillbirth details of the current child in MEN100F020.
            Screens.Click(frm, "btn082MEN100F010")
            Dim sb = Screens.WaitForm(Of MEN.MEN100F020)()
            Screens.Enter(sb, "txt034MEN100F020", "")
            Screens.Enter(sb, "num040MEN100F020", "")
            Screens.Enter(sb, "cmb042MEN100F020", "")
            ' F7 confirms the emptied details first. The re-entry that follows then has to replace
            ' an empty record, not edit the seeded one.
            Screens.Press(sb, Keys.F7)
            Screens.Enter(sb, "txt034MEN100F020", "S002")
            Screens.Enter(sb, "cmb042MEN100F020", "1")
            ' Yes answers the question raised on leaving the details screen with F12.
            Screens.PressAnswer(sb, Keys.F12, DialogResult.Yes)
            ' Waits until the details form has closed and the delivery screen is usable again
            ' before leaving it.
            Screens.WaitForm(Of MEN.MEN100F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN100F020)().Any())
            Screens.BackToCh(frm)
            ' A single row with S002 shows the re-entered details replaced the seed instead of
            ' being added beside it.
            Assert.Equal({"1,S002,1"}, Rows("SELECT CB_SERIAL_NO, SB_NO, SB_LCT FROM MTI_CB_SB WHERE PATIENT_NO = @p0"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 分娩_一覧で行を選びEnterで移ると前の行の入力が確定しその行が出る()
        ResetData(Cb)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN100F010)(Keys.F7, th, men)
        Try
            ' The weight goes on the first child, the current row, before moving to the second.
            Screens.Enter(frm, "num071MEN100F010", "3000")
            frm.Invoke(Sub()
                           Dim dgv = DirectCast(frm.Controls.Find("dgv050MEN100F010", True)(0), DataGridView)
                           dgv.Focus()
                           ' Rows(1) is zero-based, so this selects the second child. Setting
                           ' CurrentCell alone does not switch the shown row; Enter does.
                           dgv.CurrentCell = dgv.Rows(1).Cells(1)
                       End Sub)
            Screens.Press(frm, Keys.Enter)
            Assert.Equal("2", Gender(frm))
            Screens.BackToCh(frm)
            ' The first child's weight was committed by the move, even though F7 was never
            ' pressed.
            Assert.Equal({"1,3000"}, Rows("SELECT CB_SERIAL_NO, NEWBORN_WEIGHT FROM MTI_CB_CHILD WHERE PATIENT_NO = @p0 AND CB_SERIAL_NO = 1"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 分娩_児の身長と体重を入れると小数の身長のまま保存される()
        ResetData(Cb)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN100F010)(Keys.F7, th, men)
        Try
            ' A decimal stature checks that 49.5 is kept and not rounded to a whole number.
            Screens.Enter(frm, "num068MEN100F010", "49.5")
            Screens.Enter(frm, "num071MEN100F010", "3000")
            ' Null means F12 showed no message, so the screen closed without a question.
            Assert.Null(Screens.PressAnswerThenOk(frm, Keys.F12))
            Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN100F010)().Any())
            Assert.Equal({"1,49.5,3000"}, Rows("SELECT CB_SERIAL_NO, NEWBORN_STATURE, NEWBORN_WEIGHT FROM MTI_CB_CHILD WHERE PATIENT_NO = @p0 AND CB_SERIAL_NO = 1"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 分娩_性別の無い児をF7で確定するとエラー一覧が出て入力が残り_性別を入れると保存される()
        ' The screen starts empty, so the only child has no gender.
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN100F010)(Keys.F7, th, men)
        Try
            Screens.Enter(frm, "dte014MEN100F010", "2024/04/05")
            Screens.Enter(frm, "num071MEN100F010", "3000")
            Screens.Press(frm, Keys.F7)
            ' The validation errors appear in a separate list form, and the delivery screen stays
            ' open beneath it.
            Dim err = Screens.WaitForm(Of XCM.XCM020F010)()
            Assert.Equal("性別", Screens.OnUi(err, Function() CStr(DirectCast(err.dgv004XCM020F010.DataSource, DataTable).Rows(0)("ITEM_NM"))))
            ' The commas are removed because the numeric box may show 3000 with grouping, as
            ' "3,000".
            Assert.Equal("3000", Screens.TextOf(frm, "num071MEN100F010").Replace(",", ""))
            Screens.Enter(frm, "cmb052MEN100F010", "2")
            Screens.BackToCh(frm)
            Assert.Equal({"1,2,3000"}, Rows("SELECT CB_SERIAL_NO, GENDER_CD, NEWBORN_WEIGHT FROM MTI_CB_CHILD WHERE PATIENT_NO = @p0"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

#End Region

#Region "救命救急 (MEN110F010)"

    <Fact>
    Public Sub 救命救急_在室日数と所要時間のボタンで入室から退室までを計算し保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        ' Shift+F8 opens the emergency screen.
        Dim frm = Open(Of MEN.MEN110F010)(Keys.F8, th, men)
        Try
            Screens.Enter(frm, "dte008MEN110F010", "2024/04/02")
            Screens.Enter(frm, "msk009MEN110F010", "10:00")
            Screens.Enter(frm, "dte024MEN110F010", "2024/04/04")
            Screens.Enter(frm, "msk025MEN110F010", "12:30")
            Screens.Enter(frm, "cmb035MEN110F010", "1")
            ' Deliberately wrong: the button below must replace 9 with the computed value.
            Screens.Enter(frm, "num038MEN110F010", "9")
            ' From 2024/04/02 to 2024/04/04 the days count both ends inclusive: 2 days apart plus
            ' 1 gives 3.
            Screens.Click(frm, "btn037MEN110F010")
            ' From 04/02 10:00 to 04/04 12:30 is 48 hours plus 2:30, so 50:30. Hours are
            ' zero-padded to four digits, giving "0050:30".
            Screens.Click(frm, "btn040MEN110F010")
            Assert.Equal("3", Screens.TextOf(frm, "num038MEN110F010"))
            Assert.Equal("0050:30", Screens.TextOf(frm, "msk041MEN110F010"))
            Screens.BackToCh(frm)
            Assert.Equal({"1,3,0050:30"}, Rows("SELECT EMERGENCY_SERIAL_NO, IN_ROOM_DAYS, MED_REQUIRED_TIME FROM MTI_EMERGENCY WHERE PATIENT_NO = @p0"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 救命救急_F3で入室を追加しF7で確定すると二件とも保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN110F010)(Keys.F8, th, men)
        Try
            Screens.Enter(frm, "dte008MEN110F010", "2024/04/02")
            Screens.Enter(frm, "cmb035MEN110F010", "1")
            Screens.Press(frm, Keys.F3)
            Screens.Enter(frm, "dte008MEN110F010", "2024/04/06")
            Screens.Enter(frm, "cmb035MEN110F010", "2")
            ' F7 confirms the second row. Without it, the second entry would be committed only by
            ' leaving the screen.
            Screens.Press(frm, Keys.F7)
            Screens.BackToCh(frm)
            Assert.Equal({"1,2024/04/02,1", "2,2024/04/06,2"}, Rows("SELECT EMERGENCY_SERIAL_NO, ENTERING_DT, SEVERE_CD FROM MTI_EMERGENCY WHERE PATIENT_NO = @p0 ORDER BY EMERGENCY_SERIAL_NO"))
            ' EMERGENCY_COUNT on the history becomes the number of saved rows.
            Assert.Equal(2, CInt(TestDb.Scalar("SELECT EMERGENCY_COUNT FROM MTI_CH WHERE PATIENT_NO = @p0", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 救命救急_F5で行を削除し_下ボタンで順を入れ替えると順のとおり保存される()
        ' Three rows on 04/02, 04/04 and 04/06, with the count set to match.
        ResetData("INSERT INTO MTI_EMERGENCY (PATIENT_NO, HSP_HISTORY_NO, CH_NO, EMERGENCY_SERIAL_NO, ENTERING_DT, SEVERE_CD) VALUES ('" & P & "', 1, 1, 1, '2024-04-02', '1'), ('" & P & "', 1, 1, 2, '2024-04-04', '2'), ('" & P & "', 1, 1, 3, '2024-04-06', '1')",
                  "UPDATE MTI_CH SET EMERGENCY_COUNT = 3")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN110F010)(Keys.F8, th, men)
        Try
            ' F5 deletes the current first row (04/02). The 04/04 row becomes current.
            Assert.Contains("削除", Screens.PressAnswerThenOk(frm, Keys.F5, DialogResult.Yes))
            ' Down moves the current 04/04 row below 04/06, so the saved order becomes 04/06 then
            ' 04/04.
            Screens.Click(frm, "btn005MEN000F010")
            Screens.BackToCh(frm)
            Assert.Equal({"1,2024/04/06", "2,2024/04/04"}, Rows("SELECT EMERGENCY_SERIAL_NO, ENTERING_DT FROM MTI_EMERGENCY WHERE PATIENT_NO = @p0 ORDER BY EMERGENCY_SERIAL_NO"))
            ' The count drops from the seeded 3 to 2.
            Assert.Equal(2, CInt(TestDb.Scalar("SELECT EMERGENCY_COUNT FROM MTI_CH WHERE PATIENT_NO = @p0", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 救命救急_在室日数を計算と違う値にして離れると再計算を問い_はいで計算した日数が保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN110F010)(Keys.F8, th, men)
        Try
            Screens.Enter(frm, "dte008MEN110F010", "2024/04/02")
            Screens.Enter(frm, "dte024MEN110F010", "2024/04/04")
            Screens.Enter(frm, "cmb035MEN110F010", "1")
            ' The computed value for 04/02 to 04/04 is 3, so 5 makes the two differ and triggers
            ' the question on leaving.
            Screens.Enter(frm, "num038MEN110F010", "5")
            Assert.Contains("在室日数が変更されています", Screens.PressAnswerThenOk(frm, Keys.F12, DialogResult.Yes))
            Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN110F010)().Any())
            ' Yes replaces the typed 5 with the computed 3 before saving.
            Assert.Equal({"1,3"}, Rows("SELECT EMERGENCY_SERIAL_NO, IN_ROOM_DAYS FROM MTI_EMERGENCY WHERE PATIENT_NO = @p0"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 救命救急_退室が入室より前ならエラー一覧が出て保存されない()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN110F010)(Keys.F8, th, men)
        Try
            Screens.Enter(frm, "dte008MEN110F010", "2024/04/04")
            ' The exit date is two days before the entry date.
            Screens.Enter(frm, "dte024MEN110F010", "2024/04/02")
            Screens.Enter(frm, "cmb035MEN110F010", "1")
            Screens.Press(frm, Keys.F12)
            Dim err = Screens.WaitForm(Of XCM.XCM020F010)()
            Assert.Contains("入室日と退出日", Screens.OnUi(err, Function() CStr(DirectCast(err.dgv004XCM020F010.DataSource, DataTable).Rows(0)("MSG_TEXT"))))
            Assert.True(Screens.OnUi(frm, Function() frm.Visible))
            ' No emergency row exists, so the failed validation blocked the save.
            Assert.Equal(0, CInt(TestDb.Scalar("SELECT COUNT(*) FROM MTI_EMERGENCY WHERE PATIENT_NO = @p0", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 救命救急_Func2Func1で行を移り_F8で取り消すと行の入力が元に戻る()
        ResetData("INSERT INTO MTI_EMERGENCY (PATIENT_NO, HSP_HISTORY_NO, CH_NO, EMERGENCY_SERIAL_NO, ENTERING_DT, SEVERE_CD) VALUES ('" & P & "', 1, 1, 1, '2024-04-02', '1'), ('" & P & "', 1, 1, 2, '2024-04-04', '2')",
                  "UPDATE MTI_CH SET EMERGENCY_COUNT = 2")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN110F010)(Keys.F8, th, men)
        Try
            ' btn007 moves to the next row, the seeded 04/04 entry.
            Screens.Click(frm, "btn007MEN000F010")
            Assert.Equal("2024/04/04", Screens.TextOf(frm, "dte008MEN110F010"))
            Screens.Enter(frm, "dte008MEN110F010", "2024/04/05")
            Assert.Equal("2024/04/05", Screens.TextOf(frm, "dte008MEN110F010"))
            ' Cancel restores only this row's stored 04/04, and the following step checks that the
            ' first row still holds its 04/02.
            Assert.Contains("取消", Screens.PressAnswerThenOk(frm, Keys.F8, DialogResult.Yes))
            Assert.Equal("2024/04/04", Screens.TextOf(frm, "dte008MEN110F010"))
            Screens.Click(frm, "btn006MEN000F010")
            Assert.Equal("2024/04/02", Screens.TextOf(frm, "dte008MEN110F010"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

#End Region

#Region "クリニカルパス (MEN120F010)"

    ''' <summary>検索の画面 (XSP) で一覧の row 行目を選び F7 で返す</summary>
    Private Shared Sub Pick(ByVal f As Form, ByVal grid As String, ByVal row As Integer)
        ' CurrentCell is set on the UI thread of the search form. row is zero-based, and an index
        ' past the last row throws.
        f.Invoke(Sub()
                     Dim dgv = DirectCast(f.Controls.Find(grid, True)(0), DataGridView)
                     dgv.CurrentCell = dgv.Rows(row).Cells(0)
                 End Sub)
        Screens.Press(f, Keys.F7)
    End Sub

    ''' <summary>
    ''' Tests that pick row 1 from the path search expect P02.
    ''' </summary>
    Private Const Paths As String = "INSERT INTO MTM_PATH (PATH_CD, PATH_NM) VALUES ('P01', '虫垂切除パス'), ('P02', '胆摘パス')"
    ''' <summary>
    ''' Picking row 0 from the reason search gives R1; picking row 1 gives R2.
    ''' </summary>
    Private Const Reasons As String = "INSERT INTO MTM_VARIANCE_REASON (REASON_CD, REASON_NM) VALUES ('R1', '入院延長'), ('R2', '合併症')"

    <Fact>
    Public Sub クリニカルパス_パスの検索ボタンで選んだパスが行に入り保存される()
        ResetData(Paths)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        ' Keys.None makes Open use the clinical path button on the history screen.
        Dim frm = Open(Of MEN.MEN120F010)(Keys.None, th, men)
        Try
            Screens.Click(frm, "btn002MEN120F010")
            Pick(Screens.WaitForm(Of XSP.XSP200F010)(), "dgv008XSP200F010", 1)
            ' Waits until the search form has closed and the path screen is enabled before reading
            ' the label filled from the pick.
            Screens.WaitForm(Of MEN.MEN120F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of XSP.XSP200F010)().Any())
            ' The label shows the chosen path's name from MTM_PATH, not its code.
            Assert.Equal("胆摘パス", Screens.TextOf(frm, "lbl004MEN120F010"))
            ' A start date is entered so the new row has the date it needs before it is saved.
            Screens.Enter(frm, "dte006MEN120F010", "2024/04/02")
            Screens.BackToCh(frm)
            Assert.Equal({"1,P02"}, Rows("SELECT PATH_SERIAL_NO, PATH_CD FROM MTI_PATH WHERE PATIENT_NO = @p0"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub クリニカルパス_バリアンス理由の検索ボタンで選んだ理由が入り保存される()
        ResetData(Paths, Reasons)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN120F010)(Keys.None, th, men)
        Try
            Screens.Enter(frm, "cmb003MEN120F010", "P01")
            Screens.Enter(frm, "dte006MEN120F010", "2024/04/02")
            ' btn020 opens the reason search for the first variance reason, so the pick lands in
            ' REASON1_CD.
            Screens.Click(frm, "btn020MEN120F010")
            Pick(Screens.WaitForm(Of XSP.XSP220F010)(), "dgv008XSP220F010", 1)
            Screens.WaitForm(Of MEN.MEN120F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of XSP.XSP220F010)().Any())
            Screens.BackToCh(frm)
            Assert.Equal({"P01,R2"}, Rows("SELECT PATH_CD, REASON1_CD FROM MTI_PATH WHERE PATIENT_NO = @p0"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub クリニカルパス_バリアンス理由でF1を押すと理由の検索が開き選んだ理由が入る()
        ResetData(Paths, Reasons)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN120F010)(Keys.None, th, men)
        Try
            Screens.Enter(frm, "cmb003MEN120F010", "P01")
            Screens.Enter(frm, "dte006MEN120F010", "2024/04/02")
            ' Entering an empty value leaves focus on the fourth reason combo, so the F1 that
            ' follows opens the search for that field.
            Screens.Enter(frm, "cmb030MEN120F010", "")
            Screens.Press(frm, Keys.F1)
            Pick(Screens.WaitForm(Of XSP.XSP220F010)(), "dgv008XSP220F010", 0)
            Screens.WaitForm(Of MEN.MEN120F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of XSP.XSP220F010)().Any())
            Screens.BackToCh(frm)
            ' The pick went to REASON4_CD, the field that had focus when F1 was pressed.
            Assert.Equal({"P01,R1"}, Rows("SELECT PATH_CD, REASON4_CD FROM MTI_PATH WHERE PATIENT_NO = @p0"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub クリニカルパス_指示医の検索ボタンで職員検索から選んだ医師が入り保存される()
        ResetData(Paths)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN120F010)(Keys.None, th, men)
        Try
            Screens.Enter(frm, "cmb003MEN120F010", "P01")
            Screens.Enter(frm, "dte006MEN120F010", "2024/04/02")
            ' BeginInvoke does not wait for the click handler to return. Invoke would block the
            ' test thread for as long as the handler stays inside, for example while it shows the
            ' staff search modally.
            frm.BeginInvoke(Sub() DirectCast(frm.Controls.Find("btn009MEN120F010", True)(0), Button).PerformClick())
            Dim stf = Screens.WaitForm(Of XSP.XSP050F010)()
            ' The staff search lists two rows before the pick, and row 1 picks the second.
            Assert.Equal(2, Screens.OnUi(stf, Function() DirectCast(stf.Controls.Find("dgv007XSP050F010", True)(0), DataGridView).Rows.Count))
            Pick(stf, "dgv007XSP050F010", 1)
            '選んだ医師は閉じた後の rcvData で入る
            Screens.WaitForm(Of MEN.MEN120F010)(Function(f) f.Enabled AndAlso f.Controls.Find("lbl011MEN120F010", True)(0).Text <> "")
            ' The label shows the chosen doctor's name, and the saved row below holds that
            ' doctor's code D002.
            Assert.Equal("佐藤　花子", Screens.TextOf(frm, "lbl011MEN120F010"))
            Screens.BackToCh(frm)
            Assert.Equal({"P01,D002"}, Rows("SELECT PATH_CD, DOCTOR_CD FROM MTI_PATH WHERE PATIENT_NO = @p0"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub クリニカルパス_F3で行を足し_上ボタンで順を入れ替え_F5で行を消すと残りが保存される()
        ' A third path P03 is added beside the two in Paths, so three rows can be entered.
        ResetData(Paths, "INSERT INTO MTM_PATH (PATH_CD, PATH_NM) VALUES ('P03', '白内障パス')")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN120F010)(Keys.None, th, men)
        Try
            Screens.Enter(frm, "cmb003MEN120F010", "P01")
            Screens.Enter(frm, "dte006MEN120F010", "2024/04/02")
            Screens.Press(frm, Keys.F3)
            Screens.Enter(frm, "cmb003MEN120F010", "P02")
            Screens.Enter(frm, "dte006MEN120F010", "2024/04/03")
            Screens.Press(frm, Keys.F3)
            Screens.Enter(frm, "cmb003MEN120F010", "P03")
            Screens.Enter(frm, "dte006MEN120F010", "2024/04/04")
            Screens.Press(frm, Keys.F7)
            ' After F7 the third row (P03) is current. The up button moves it to the second
            ' position, and it stays shown.
            Screens.Click(frm, "btn004MEN000F010")
            Assert.Equal("P03", Screens.TextOf(frm, "cmb003MEN120F010"))
            ' btn006 steps to the previous row, now the top row P01, which F5 then deletes.
            Screens.Click(frm, "btn006MEN000F010")
            Assert.Equal("P01", Screens.TextOf(frm, "cmb003MEN120F010"))
            Assert.Contains("削除", Screens.PressAnswerThenOk(frm, Keys.F5, DialogResult.Yes))
            Screens.BackToCh(frm)
            ' P03 and P02 remain, renumbered 1 and 2 in their new order.
            Assert.Equal({"1,P03", "2,P02"}, Rows("SELECT PATH_SERIAL_NO, PATH_CD FROM MTI_PATH WHERE PATIENT_NO = @p0 ORDER BY PATH_SERIAL_NO"))
            Assert.Equal(2, CInt(TestDb.Scalar("SELECT PATH_COUNT FROM MTI_CH WHERE PATIENT_NO = @p0", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

#End Region

#Region "補足項目 (MEN080F010, MEN090F010)"

    Private Shared Function SelectedTab(ByVal frm As Form, ByVal tab As String) As String
        ' Returns the Text of the tab page now selected, read on the UI thread.
        Return Screens.OnUi(frm, Function() DirectCast(frm.Controls.Find(tab, True)(0), TabControl).SelectedTab.Text)
    End Function

    <Fact>
    Public Sub 補足項目1_F10で次のタブへ移り項目にチェックすると保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        ' Shift+F5 opens supplement 1.
        Dim frm = Open(Of MEN.MEN080F010)(Keys.F5, th, men)
        Try
            Screens.Press(frm, Keys.F10)
            Assert.Equal("補助項目１－２", SelectedTab(frm, "tab001MEN080F010"))
            ' The caption confirms that item 073's checkbox is on the second tab, the one F10
            ' moved to.
            Assert.Equal("補足１項目073", Screens.TextOf(frm, "chk163MEN080F010"))
            ' Sets Checked directly on the UI thread, without click events, so only the value
            ' change is tested.
            frm.Invoke(Sub() DirectCast(frm.Controls.Find("chk163MEN080F010", True)(0), CheckBox).Checked = True)
            Screens.BackToCh(frm)
            ' Item 001 stays 0, and the checked item 073 is saved as -1.
            Assert.Equal({"0,-1"}, Rows("SELECT ASST_ITM001, ASST_ITM073 FROM MTI_ASST1 WHERE PATIENT_NO = @p0"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 補足項目2_日付の項目と次のタブの選択の項目を入れると保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        ' Shift+F6 opens supplement 2.
        Dim frm = Open(Of MEN.MEN090F010)(Keys.F6, th, men)
        Try
            ' The date control is on the first tab, so it is filled before F10 changes tabs.
            Screens.Enter(frm, "ctl054MEN090F010", "2024/04/03")
            Screens.Press(frm, Keys.F10)
            Assert.Equal("補助項目２－２", SelectedTab(frm, "tab001MEN090F010"))
            Screens.Enter(frm, "ctl081MEN090F010", "2")
            Screens.BackToCh(frm)
            Assert.Equal({"2024/04/03,2"}, Rows("SELECT DATE1, COMBO1 FROM MTI_ASST2 WHERE PATIENT_NO = @p0"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 補足項目1_項目マスタに無い位置があっても項目にチェックすると保存される()
        ' Removes the master row for item 132 before the screen opens, so one item position has no
        ' master row.
        ResetData("DELETE FROM MTM_ASST1_ITM WHERE ITEM_CD = '132'")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN080F010)(Keys.F5, th, men)
        Try
            Screens.Press(frm, Keys.F10)
            frm.Invoke(Sub() DirectCast(frm.Controls.Find("chk163MEN080F010", True)(0), CheckBox).Checked = True)
            '保存でエラーのメッセージが出ない
            Assert.Null(Screens.PressAnswer(frm, Keys.F12, DialogResult.OK))
            Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN080F010)().Any())
            Assert.Equal({"0,-1"}, Rows("SELECT ASST_ITM001, ASST_ITM073 FROM MTI_ASST1 WHERE PATIENT_NO = @p0"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 補足項目2_小数の数値の項目に小数を入れると小数のまま保存される()
        ' Runs before Open, so the screen sees item 013 with its changed type from the moment it
        ' loads.
        ResetData("UPDATE MTM_ASST2_ITM SET ITEM_TYPE = '3' WHERE ITEM_CD = '013'")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN090F010)(Keys.F6, th, men)
        Try
            Screens.Enter(frm, "ctl030MEN090F010", "2.5")
            Screens.BackToCh(frm)
            ' The value is read back as "2.5", not rounded to a whole number.
            Assert.Equal({"2.5"}, Rows("SELECT NUMBER1 FROM MTI_ASST2 WHERE PATIENT_NO = @p0"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

#End Region

End Class
