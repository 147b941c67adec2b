' 保存した行の最終更新者・最終更新日時 (フレームワークの execIns…OneRec が付ける) と、次に開いた画面の最終更新日。
' プログラムの入口から MEN010F010 を患者番号で開き、科歴 (F3/F4) とその子画面をキーとボタンで操作する。
Imports System.Windows.Forms

Public Class LastUpdateTests

    ''' <summary>
    ''' Patient number that every seed insert, every Stamp query and each program start use, so all
    ''' rows the assertions read are keyed by it.
    ''' </summary>
    Private Const P As String = "0000001234"

    ''' <summary>テストのデータ: 利用者 u77、患者1人、入院1件、4/5 に転科で終えた科歴1件 (2020 年に old が更新)、その貸出品目</summary>
    Private Shared Sub ResetData(ParamArray more() As String)
        ' TestDb.Reset loads the fixed seed, then each statement in more runs afterwards, so a
        ' test can change seeded rows before any screen opens (the death test clears the history's
        ' end this way).
        TestDb.Reset(
            "INSERT INTO XTM_USER (USER_ID, USER_NM, STAFF_CD) VALUES ('u77', '記録　花子', 'C001')",
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　太郎', 'シケン　タロウ', '1', '1950-04-01')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_CNL_CD, HSP_DT, HSP_AGE, CHANGE_DEPT_CHK) VALUES ('" & P & "', 1, 'B0001', '001', 1, '01', '2024-04-01', 74, '1')",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_CNL_CD, START_DT, START_AGE, START_MONTH_AGE, START_DAY_AGE, END_DT, END_AGE, END_DAY_AGE, END_CNL_CD, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD, LASTUPDUSER_CD, LASTUPD_DT)" &
            " VALUES ('" & P & "', 1, 1, 'B0001', '001', 1, '01', '2024-04-01', 74, 0, 0, '2024-04-05', 74, 4, '03', 5, -1, -1, 0, 1, 'old', '2020-01-01')",
            "INSERT INTO MTI_LENDITM (PATIENT_NO, HSP_HISTORY_NO, CH_NO, LASTUPDUSER_CD, LASTUPD_DT) VALUES ('" & P & "', 1, 1, 'lend', '2020-01-01')")
        For Each s In more
            TestDb.Exec(s)
        Next
    End Sub

    ''' <summary>行の最終更新者と、最終更新日時が t0 以後か (例 "u77|1")</summary>
    Private Shared Function Stamp(ByVal table As String, ByVal ch As Integer, ByVal t0 As Date) As String
        ' The comparison LASTUPD_DT >= @p2 becomes 1 or 0 inside the concatenation, so a row saved
        ' by u77 after t0 reads "u77|1" and the untouched seed row would read "old|0".
        ' GROUP_CONCAT joins every matching row with commas, so a second row with the same CH_NO
        ' would make the equality assertions fail. P, ch and t0 bind to @p0, @p1 and @p2 in that
        ' order.
        Return CStr(TestDb.Scalar("SELECT GROUP_CONCAT(CONCAT(LASTUPDUSER_CD, '|', LASTUPD_DT >= @p2)) FROM " & table & " WHERE PATIENT_NO = @p0 AND CH_NO = @p1", P, ch, t0))
    End Function

    ''' <summary>MEN010F010 の科歴一覧が rows 行になるのを待つ</summary>
    Private Shared Function WaitList(ByVal rows As Integer) As MEN.MEN010F010
        ' Requiring Enabled as well as the row count keeps the wait from ending while the list
        ' screen is not yet accepting input, even if the count already matches.
        Return Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso Screens.ListRows(f, "mlr025MEN010F010") = rows)
    End Function

    ''' <summary>一覧で科歴を選び F4 で開く</summary>
    Private Shared Function OpenCh(ByVal men As MEN.MEN010F010, ByVal ch As Integer) As MEN.MEN030F010
        ' The program runs on the thread that Screens.Start returns, so the grid is touched only
        ' through Invoke on the form's own thread.
        men.Invoke(Sub()
                       Dim mlr = DirectCast(men.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow)
                       Dim dt = DirectCast(mlr.DataSource, DataTable)
                       ' The row is found by CH_NO in the bound DataTable and turned into an
                       ' index, so this relies on the list showing rows in DataTable order;
                       ' Select(...)(0) throws when no row has that number.
                       mlr.SelectedIndex = dt.Rows.IndexOf(dt.Select("CH_NO = " & ch)(0))
                   End Sub)
        ' F4 opens whatever row is selected, so the selection above must come first.
        Screens.Press(men, Keys.F4)
        Return Screens.WaitForm(Of MEN.MEN030F010)()
    End Function

    ''' <summary>一覧 (BT_MultiRow) の見出しのボタンで子画面を開き、最初の行に値を入れて F7・F12 で科歴へ返す</summary>
    Private Shared Sub AddRow(Of T As Form)(ByVal ch As Form, ByVal list As String, ByVal button As String, ByVal grid As String, ByVal fill As Action(Of XCM.BT_MultiRow))
        ' Clicking the header button of the named list is what opens the child dialog of type T,
        ' which the next line waits for.
        ch.Invoke(Sub() DirectCast(DirectCast(ch.Controls.Find(list, True)(0), XCM.BT_MultiRow).HeaderControls(button), Button).PerformClick())
        Dim dlg = Screens.WaitForm(Of T)()
        ' fill writes into the dialog grid on the dialog's UI thread; the callers set only row 0.
        dlg.Invoke(Sub() fill(DirectCast(dlg.Controls.Find(grid, True)(0), XCM.BT_MultiRow)))
        Screens.Press(dlg, Keys.F7)
        Screens.Press(dlg, Keys.F12)
        ' Waiting until the history screen is enabled again stops the next AddRow or the save from
        ' pressing keys into a screen that is still blocked.
        Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled)
    End Sub

    ''' <summary>入力欄に入って値を入れ、次の欄へ移る (入るときと離れるときの値を比べる処理が動く)</summary>
    Private Shared Sub Enter(ByVal f As Form, ByVal name As String, ByVal setValue As Action(Of Control), ByVal nextName As String)
        f.Invoke(Sub()
                     ' Activating the form and selecting the field makes the field's enter
                     ' handling run, so the value seen on entry is the old one.
                     f.Activate()
                     Dim c = f.Controls.Find(name, True)(0)
                     c.Select()
                     setValue(c)
                     ' DoEvents lets the events raised by setValue run before focus moves on;
                     ' selecting nextName then makes the field's leave handling compare the entry
                     ' and exit values.
                     Application.DoEvents()
                     f.Controls.Find(nextName, True)(0).Select()
                 End Sub)
    End Sub

    <Fact>
    Public Sub 科歴の追加と修正で科歴_医師_病棟にサインインしている利用者と保存の時刻が付き_次に開くと最終更新日に出る()
        ResetData()
        ' One second before the start, so a stamp stored with whole-second precision within the
        ' same second still compares as >= t0.
        Dim t0 = Now.AddSeconds(-1)
        ' /user:u77 signs u77 in; that id is what the stamps below must carry.
        Dim th = Screens.Start("/user:u77", "MEN010F010", P)
        Dim men = WaitList(1)
        Try
            '新しい科歴 (外科) に医師と病棟をそれぞれの画面で足す
            Screens.Press(men, Keys.F3)
            ' F3 on the list opens an empty history screen.
            Dim ch = Screens.WaitForm(Of MEN.MEN030F010)()
            ch.Invoke(Sub() DirectCast(ch.Controls.Find("cmb021MEN030F010", True)(0), ComboBox).SelectedValue = "002")
            AddRow(Of MEN.MEN030F050)(ch, "mlr125MEN030F010", "btn004MEN030C010", "mlr001MEN030F050",
                                      Sub(g)
                                          DirectCast(g.Rows(0).Control("cmb003MEN030C011"), ComboBox).SelectedValue = "1"
                                          DirectCast(g.Rows(0).Control("cmb005MEN030C011"), ComboBox).SelectedValue = "D001"
                                      End Sub)
            AddRow(Of MEN.MEN030F060)(ch, "mlr126MEN030F010", "btn006MEN030C012", "mlr001MEN030F060",
                                      Sub(g)
                                          DirectCast(g.Rows(0).Control("cmb003MEN030C013"), ComboBox).SelectedValue = 2
                                          DirectCast(g.Rows(0).Control("dte005MEN030C013"), XCM.BT_Date).DateValue = #4/5/2024#
                                      End Sub)
            ' PressAnswerThenOk answers Yes to the save question; the returned text is the
            ' question shown.
            Assert.Contains("変更を保存", Screens.PressAnswerThenOk(ch, Keys.F12, DialogResult.Yes))
            ' The list reaching two rows is the sign the save has finished, so the stamps are read
            ' only after it.
            WaitList(2)
            ' The new history is CH_NO 2 because the seed already holds CH_NO 1; the history row
            ' and its doctor and ward rows must all carry u77 and a fresh time.
            Assert.Equal({"u77|1", "u77|1", "u77|1"}, {Stamp("MTI_CH", 2, t0), Stamp("MTI_DOCTOR", 2, t0), Stamp("MTI_WARD", 2, t0)})
            '修正した科歴も付け直す。貸出品目は付けずに書き戻す (状態が変わった品目は更新者を消したまま)
            ch = OpenCh(men, 1)
            ' Before the edit the label shows the seed's LASTUPD_DT as yyyy/MM/dd.
            Assert.Equal("2020/01/01", Screens.TextOf(ch, "lbl248MEN030F010"))
            ch.Invoke(Sub() ch.Controls.Find("txt231MEN030F010", True)(0).Text = "転科予定")
            Assert.Contains("変更を保存", Screens.PressAnswerThenOk(ch, Keys.F12, DialogResult.Yes))
            WaitList(2)
            Assert.Equal("u77|1", Stamp("MTI_CH", 1, t0))
            ' No lending item row may be stamped with u77; the seed row keeps its own user id.
            Assert.Equal(0L, Convert.ToInt64(TestDb.Scalar("SELECT COUNT(*) FROM MTI_LENDITM WHERE LASTUPDUSER_CD = 'u77'")))
            ch = OpenCh(men, 1)
            ' After reopening, the label shows today, read back from the stamp just saved.
            Assert.Equal(Today.ToString("yyyy/MM/dd"), Screens.TextOf(ch, "lbl248MEN030F010"))
        Finally
            Screens.EndProgram(men, th)
            ' Clears the login id that /user:u77 set, so later tests in the same process do not
            ' start signed in as u77.
            XCM.clsSysMst.setLoginId(Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub 補足項目1と2を離れて保存すると次に開いたときに最終更新日が出る()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        ' Opened without a /user argument, which is why the stamp asserted below is admin.
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            ' Shift+F5 on the history screen opens the first supplement screen.
            Screens.Press(ch, Keys.Shift Or Keys.F5)
            Dim a1 = Screens.WaitForm(Of MEN.MEN080F010)(Function(f) f.Enabled)
            a1.Invoke(Sub() DirectCast(a1.Controls.Find("chk163MEN080F010", True)(0), CheckBox).Checked = True)
            '補足2へ移ると補足1を保存する
            Screens.Press(a1, Keys.Shift Or Keys.F6)
            Dim a2 = Screens.WaitForm(Of MEN.MEN090F010)(Function(f) f.Enabled)
            ' This overload of Screens.Enter takes the field text directly.
            Screens.Enter(a2, "ctl054MEN090F010", "2024/04/03")
            Screens.BackToCh(a2)
            ' Both subqueries have no WHERE, so each table must hold exactly one row here; two
            ' rows would make the query fail.
            Assert.Equal("admin|admin", CStr(TestDb.Scalar("SELECT CONCAT((SELECT LASTUPDUSER_CD FROM MTI_ASST1), '|', (SELECT LASTUPDUSER_CD FROM MTI_ASST2))")))
            Dim today = Date.Today.ToString("yyyy/MM/dd")
            Screens.Press(ch, Keys.Shift Or Keys.F5)
            a1 = Screens.WaitForm(Of MEN.MEN080F010)(Function(f) f.Enabled)
            ' Reopening both screens checks that each shows today's date from the saved stamps.
            Assert.Equal(today, Screens.TextOf(a1, "lbl283MEN080F010"))
            Screens.Press(a1, Keys.Shift Or Keys.F6)
            a2 = Screens.WaitForm(Of MEN.MEN090F010)(Function(f) f.Enabled)
            Assert.Equal(today, Screens.TextOf(a2, "lbl228MEN090F010"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 終了転帰を死亡にして死亡情報を保存すると死亡情報にサインインしている利用者が付く()
        '科歴1を入院中にする
        ResetData("UPDATE MTI_CH SET END_DT = NULL, END_CNL_CD = NULL, HSP_DAYS = 0")
        Dim th = Screens.Start("/user:u77", "MEN010F010", P)
        Dim men = WaitList(1)
        Try
            Dim ch = OpenCh(men, 1)
            ' Each Enter leaves its field for the next one, so every change is compared on leave;
            ' the date, then both combo boxes are set in this order.
            Enter(ch, "dte052MEN030F010", Sub(c) DirectCast(c, XCM.BT_Date).DateValue = #4/10/2024#, "cmb064MEN030F010")
            Enter(ch, "cmb064MEN030F010", Sub(c) DirectCast(c, ComboBox).SelectedValue = "04", "cmb068MEN030F010")
            Enter(ch, "cmb068MEN030F010", Sub(c) DirectCast(c, ComboBox).SelectedValue = "03", "txt231MEN030F010")
            ' The death information screen opens after the combo changes above; F7 then F12 return
            ' to the history screen.
            Dim death = Screens.WaitForm(Of MEN.MEN030F020)()
            Screens.Press(death, Keys.F7)
            Screens.Press(death, Keys.F12)
            Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled)
            '退院フラグを付けるかに Yes、保存に Yes
            Assert.Contains("変更を保存", Screens.PressAnswerThenOk(ch, Keys.F12, DialogResult.Yes, DialogResult.Yes))
            WaitList(1)
            ' The death information row must carry the signed-in user u77.
            Assert.Equal("u77", CStr(TestDb.Scalar("SELECT LASTUPDUSER_CD FROM MTI_DEATH WHERE PATIENT_NO = @p0", P)))
        Finally
            Screens.EndProgram(men, th)
            XCM.clsSysMst.setLoginId(Nothing)
        End Try
    End Sub

End Class
