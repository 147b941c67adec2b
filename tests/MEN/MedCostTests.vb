' 医療費: 出荷の設定 (db/) での入退院の医療費合計 (MEN020F030)・明細一覧 (MEN020F050)・一日分 (MEN020F060) の入力と保存、
' 一覧のどの位置の日の追加・修正・削除、科歴の保存での入退院の医療費合計、入退院の DPC 番号。他システムからの起動で患者を開く。
Imports System.Threading
Imports System.Windows.Forms

Public Class MedCostTests

    Private Const P As String = "0000008008"

    ''' <summary>テストのデータ: 患者1人、退院済みの入退院1件 (9/1～9/30 内科) とその科歴1件。環境マスタは db/ のまま</summary>
    Private Shared Sub ResetData(ParamArray more() As String)
        ' more is appended after the fixed seed, so updates in it act on the seeded rows.
        TestDb.Reset(New String() {
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　八郎', 'シケン　ハチロウ', '1', '1955-01-01')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS) VALUES ('" & P & "', 1, 'B0008', '001', 1, '2024-09-01', '2024-09-30', 30)",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_CNL_CD, START_DT, START_AGE, START_MONTH_AGE, START_DAY_AGE, END_DT, END_CNL_CD, END_AGE, END_MONTH_AGE, END_DAY_AGE, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 1, 1, 'B0008', '001', 1, '01', '2024-09-01', 69, 8, 0, '2024-09-30', '01', 69, 8, 29, 30, -1, -1, -1, 9)"
        }.Concat(more).ToArray())
    End Sub

    Private Shared Function Row(ByVal sql As String) As String
        ' Columns of a row are joined by commas and rows by "|", so one row of 560 and 1 reads
        ' "560,1"; P binds to @p0.
        Return String.Join("|", TestDb.Query(sql, P).Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray)))
    End Function

    ''' <summary>入退院の修正 → 医療費合計 → 明細登録 (医療費明細一覧) を開く</summary>
    Private Shared Function OpenList(ByVal men As MEN.MEN010F010, ByRef hsp As MEN.MEN020F010, ByRef cost As MEN.MEN020F030) As MEN.MEN020F050
        ' Chain of buttons from the patient screen to the admission screen, its cost total and the
        ' detail list; hsp and cost are returned by reference because callers press keys on them
        ' later.
        Screens.Click(men, "btn009MEN000F010")
        hsp = Screens.WaitForm(Of MEN.MEN020F010)()
        Screens.Click(hsp, "btn016MEN020F010")
        cost = Screens.WaitForm(Of MEN.MEN020F030)()
        Screens.Click(cost, "btn001MEN020F030")
        Return Screens.WaitForm(Of MEN.MEN020F050)()
    End Function

    Private Shared Function Grid(ByVal list As Form) As DataGridView
        Return DirectCast(list.Controls.Find("dgv008MEN020F050", True)(0), DataGridView)
    End Function

    ''' <summary>一日分の画面 (key で開く) に入院料・投薬を入れて F7・F12 で一覧へ戻り、一覧が rows 行になるのを待つ。一覧の現在の行を返す</summary>
    Private Shared Function EnterDay(ByVal list As Form, ByVal key As Keys, ByVal cost01 As String, ByVal cost02 As String, ByVal rows As Integer) As Integer
        ' F3 adds a day and F4 edits the selected one.
        Screens.Press(list, key)
        Dim day = Screens.WaitForm(Of MEN.MEN020F060)()
        day.Invoke(Sub()
                       day.Controls.Find("num009MEN020F060", True)(0).Text = cost01
                       day.Controls.Find("num011MEN020F060", True)(0).Text = cost02
                   End Sub)
        Screens.Press(day, Keys.F7)
        Screens.Press(day, Keys.F12)
        ' Add grows the grid by one row and edit keeps its size, so the caller passes the count it
        ' expects; the check that no day form is left open avoids reading the grid too early.
        Screens.WaitForm(Of MEN.MEN020F050)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN020F060)().Any() AndAlso Grid(f).RowCount = rows)
        ' The current row index after returning shows where the saved day was placed in the list.
        Return Screens.OnUi(list, Function() Grid(list).CurrentCellAddress.Y)
    End Function

    ''' <summary>明細一覧を F12 で閉じ、医療費合計が入院料・投薬の合計になるのを待って F7・F12、戻った画面 (入退院、科歴) の医療費合計 (totalCtl) が total になるのを待つ</summary>
    Private Shared Sub CloseCosts(ByVal list As Form, ByVal cost As Form, ByVal back As Form, ByVal cost01 As String, ByVal cost02 As String, ByVal total As String, Optional ByVal totalCtl As String = "num017MEN020F010")
        Screens.Press(list, Keys.F12)
        ' F7 is pressed on the total screen only after both fields show the values entered, so the
        ' saved total is the recomputed one.
        Screens.WaitForm(Of MEN.MEN020F030)(Function(f) f.Enabled AndAlso f.Controls.Find("num010MEN020F030", True)(0).Text = cost01 AndAlso f.Controls.Find("num013MEN020F030", True)(0).Text = cost02)
        Screens.Press(cost, Keys.F7)
        Screens.Press(cost, Keys.F12)
        ' totalCtl defaults to the admission screen's total; the history screen passes its own
        ' field.
        Screens.WaitUntil(Function() Screens.OnUi(back, Function() back.Enabled AndAlso back.Controls.Find(totalCtl, True)(0).Text = total), "医療費合計が戻らない")
    End Sub

    <Fact>
    Public Sub 出荷の設定で医療費合計から明細登録で入れた医療費を入退院のF7で医療費と合計に保存する()
        ResetData()
        Dim th As Thread = Nothing
        Dim men = Screens.OpenPatient(P, th)
        Try
            Dim hsp As MEN.MEN020F010 = Nothing, cost As MEN.MEN020F030 = Nothing
            Dim list = OpenList(men, hsp, cost)
            '日付を yyyyMMdd で打ち、欄を離れずに F3
            list.Invoke(Sub() list.Controls.Find("dte003MEN020F050", True)(0).Text = "20240910")
            ' One day is entered, so the list grows to one row.
            EnterDay(list, Keys.F3, "500", "60", 1)
            ' 500 + 60 gives the total 560.
            CloseCosts(list, cost, hsp, "500", "60", "560")
            Screens.Press(hsp, Keys.F7)
            ' F7 on the admission screen saves the costs into the CH_NO 0 row.
            Assert.Equal("500,60", Row("SELECT MED_COST01, MED_COST02 FROM MTI_MED_COST WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 1 AND CH_NO = 0"))
            ' The admission keeps total 560 and a count of 1.
            Assert.Equal("560,1", Row("SELECT TOTAL_MED_COST, MED_COST_COUNT FROM MTI_HSP WHERE PATIENT_NO = @p0"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 医療費明細の一覧は先頭でない日も追加_修正_削除でき_合計と入退院のF7の明細に入る()
        ' Three seeded days, so the list starts with three rows.
        ResetData("INSERT INTO MTI_MED_COST_DETAILS (PATIENT_NO, MED_COST_DATE, SERIAL_NO, MED_COST01, MED_COST02) VALUES ('" & P & "', '2024-09-03', 1, 100, 0), ('" & P & "', '2024-09-05', 1, 70, 0), ('" & P & "', '2024-09-20', 1, 30, 5)")
        Dim th As Thread = Nothing
        Dim men = Screens.OpenPatient(P, th)
        Try
            Dim hsp As MEN.MEN020F010 = Nothing, cost As MEN.MEN020F030 = Nothing
            Dim list = OpenList(men, hsp, cost)
            ' Selecting the first cell of row i makes that row current for F4 and F5.
            Dim selectRow = Sub(i As Integer) list.Invoke(Sub() Grid(list).CurrentCell = Grid(list).Rows(i).Cells(0))
            '9/10 を追加すると 3 行目に入り、その行を選ぶ
            Screens.Enter(list, "dte003MEN020F050", "2024/09/10")
            ' The new day sorts between the second and third seeded days, so it lands at index 2
            ' and the list grows to 4 rows.
            Assert.Equal(2, EnterDay(list, Keys.F3, "500", "0", 4))
            '2 行目 (9/5) を直す
            selectRow(1)
            ' Editing index 1 keeps 4 rows and leaves that row current.
            Assert.Equal(1, EnterDay(list, Keys.F4, "80", "7", 4))
            '最後の行 (9/20) を消す
            selectRow(3)
            ' F5 deletes the current last row, leaving 3.
            Screens.Press(list, Keys.F5)
            Assert.Equal(3, Screens.OnUi(list, Function() Grid(list).RowCount))
            ' Remaining values: 100 + 80 + 500 = 680 and 0 + 7 + 0 = 7, so the total is 687.
            CloseCosts(list, cost, hsp, "680", "7", "687")
            Screens.Press(hsp, Keys.F7)
            ' The deleted day is gone and the edited day holds 80 and 7.
            Assert.Equal("2024/09/03,100,0|2024/09/05,80,7|2024/09/10,500,0",
                         Row("SELECT CONVERT(varchar, MED_COST_DATE, 111), MED_COST01, MED_COST02 FROM MTI_MED_COST_DETAILS WHERE PATIENT_NO = @p0 ORDER BY MED_COST_DATE"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>scripts/test.sh が動かす文化 (LANG=ja_JP.UTF-8) では、一覧の最終更新日は yyyy/MM/dd で出る</summary>
    <Fact>
    Public Sub 医療費明細の一覧の最終更新日は年月日の順に出る()
        ' The seeded update time includes a time of day; the list shows only the date part.
        ResetData("INSERT INTO MTI_MED_COST_DETAILS (PATIENT_NO, MED_COST_DATE, SERIAL_NO, MED_COST01, LASTUPD_DT) VALUES ('" & P & "', '2024-09-03', 1, 100, '2024-10-05 12:34:00')")
        Dim th As Thread = Nothing
        Dim men = Screens.OpenPatient(P, th)
        Try
            Dim hsp As MEN.MEN020F010 = Nothing, cost As MEN.MEN020F030 = Nothing
            Dim list = OpenList(men, hsp, cost)
            Assert.Equal("2024/10/05", Screens.OnUi(list, Function() Grid(list).Rows(0).Cells("c05008MEN020F050").FormattedValue))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>医療費の方式 2 (入院で明細、56 = 69 = 2、14 = 0) は入退院の医療費合計を残し、3 (科歴で合計、56 = 69 = 3、14 = 1) は科歴の医療費 (合計の対象は入院料・投薬) から作り直す</summary>
    <Theory>
    <InlineData("2", "0", "1160,1", "1000,160,0")>
    <InlineData("3", "1", "500,1", "300,200,50")>
    Public Sub 科歴の保存は医療費の方式に従って入退院の医療費合計を残すか科歴から作り直す(ByVal mode As String, ByVal chInput As String, ByVal total As String, ByVal hspCost As String)
        ' ENV_NO 14 gets chInput and 56 and 69 get mode in one statement.
        ResetData("UPDATE XTM_ENV SET ENV_VALUE = CASE ENV_NO WHEN 14 THEN '" & chInput & "' ELSE '" & mode & "' END WHERE ENV_NO IN (14, 56, 69)",
                  "UPDATE MTI_HSP SET TOTAL_MED_COST = 1160, MED_COST_COUNT = 1",
                  "INSERT INTO MTI_MED_COST (PATIENT_NO, HSP_HISTORY_NO, CH_NO, MED_COST01, MED_COST02, MED_COST03) VALUES ('" & P & "', 1, 0, 1000, 160, 0), ('" & P & "', 1, 1, 300, 200, 50)")
        Dim th As Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            Screens.Enter(ch, "txt231MEN030F010", "コメント")
            Dim shown = Screens.OnUi(ch, Function()
                                             ' The answer is registered before F12 is pressed, and
                                             ' s() then returns the question text that was shown.
                                             Dim s = Dialogs.Answer(DialogResult.Yes)
                                             Screens.Press(ch, Keys.F12)
                                             Return s()
                                         End Function)
            Assert.Contains("変更を保存", shown)
            ' The history screen closing is the sign the save has finished.
            Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN030F010)().Any())
            ' Mode 2 keeps 1160; mode 3 rebuilds it from the history's costs, 300 + 200 = 500,
            ' leaving out the third cost of 50.
            Assert.Equal(total, Row("SELECT TOTAL_MED_COST, MED_COST_COUNT FROM MTI_HSP WHERE PATIENT_NO = @p0"))
            ' In mode 3 the admission's cost row is replaced with the history's three values.
            Assert.Equal(hspCost, Row("SELECT MED_COST01, MED_COST02, MED_COST03 FROM MTI_MED_COST WHERE PATIENT_NO = @p0 AND CH_NO = 0"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>科歴で明細 (56 = 69 = 4、14 = 2)。入退院1 を科歴1 (9/1～9/15) と転科の科歴2 (9/15～9/30) に分け、入退院2 (10/1～10/10) を足す。医療費の日は科歴1 の 9/10、科歴2 の 9/20、入退院2 の 10/5</summary>
    <Fact>
    Public Sub 科歴で明細の方式では科歴の明細登録に科歴の日が出て_科歴の保存は他の科歴と入退院の日を残す()
        ResetData("UPDATE XTM_ENV SET ENV_VALUE = CASE ENV_NO WHEN 14 THEN '2' ELSE '4' END WHERE ENV_NO IN (14, 56, 69)",
                  "UPDATE MTI_CH SET END_DT = '2024-09-15', END_CNL_CD = '03', END_DAY_AGE = 14, HSP_DAYS = 15, OUT_HSP_FLG = 0",
                  "UPDATE MTI_HSP SET CHANGE_DEPT_CHK = '1'",
                  "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_CNL_CD, START_DT, START_AGE, START_MONTH_AGE, START_DAY_AGE, END_DT, END_CNL_CD, END_AGE, END_MONTH_AGE, END_DAY_AGE, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 1, 2, 'B0008', '002', 1, '03', '2024-09-15', 69, 8, 14, '2024-09-30', '01', 69, 8, 29, 16, 0, 0, -1, 9)",
                  "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS) VALUES ('" & P & "', 2, 'B0009', '001', 1, '2024-10-01', '2024-10-10', 10)",
                  "INSERT INTO MTI_MED_COST_DETAILS (PATIENT_NO, MED_COST_DATE, SERIAL_NO, MED_COST01, MED_COST02) VALUES ('" & P & "', '2024-09-10', 1, 100, 0), ('" & P & "', '2024-09-20', 1, 200, 0), ('" & P & "', '2024-10-05', 1, 300, 0)")
        Dim th As Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            Screens.Click(ch, "btn072MEN030F010")
            Dim cost = Screens.WaitForm(Of MEN.MEN020F030)()
            Screens.Click(cost, "btn001MEN020F030")
            Dim list = Screens.WaitForm(Of MEN.MEN020F050)()
            ' The detail list holds only the one day that falls inside the opened history; the
            ' other history's day and the second admission's day are not listed.
            Assert.Equal("2024/09/20", Screens.OnUi(list, Function() String.Join("|", Grid(list).Rows.Cast(Of DataGridViewRow).Select(Function(r) CDate(r.Cells("c01008MEN020F050").Value).ToString("yyyy/MM/dd")))))
            ' The day is typed as yyyyMMdd straight into the field.
            list.Invoke(Sub() list.Controls.Find("dte003MEN020F050", True)(0).Text = "20240925")
            EnterDay(list, Keys.F3, "50", "6", 2)
            ' 200 + 50 = 250 and 0 + 6 = 6, total 256, shown in the history screen's own total
            ' field.
            CloseCosts(list, cost, ch, "250", "6", "256", "num073MEN030F010")
            Assert.Contains("変更を保存", Screens.PressAnswer(ch, Keys.F12, DialogResult.Yes))
            Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN030F010)().Any())
            ' All four days remain, so saving one history neither deletes the other history's day
            ' nor the second admission's day.
            Assert.Equal("2024/09/10|2024/09/20|2024/09/25|2024/10/05", Row("SELECT CONVERT(varchar, MED_COST_DATE, 111) FROM MTI_MED_COST_DETAILS WHERE PATIENT_NO = @p0 ORDER BY MED_COST_DATE"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 入退院はDPC番号を入力欄に入るだけの長さで保存する()
        ResetData()
        Dim th As Thread = Nothing
        Dim men = Screens.OpenPatient(P, th)
        Try
            Screens.Click(men, "btn009MEN000F010")
            Dim hsp = Screens.WaitForm(Of MEN.MEN020F010)()
            Dim dpc = Screens.OnUi(hsp, Function()
                                            Dim box = DirectCast(hsp.Controls.Find("txt090MEN020F010", True)(0), TextBox)
                                            ' The box is filled with as many characters as its
                                            ' MaxLength allows.
                                            box.Text = New String("D"c, box.MaxLength)
                                            Return box.Text
                                        End Function)
            ' A null result means no message appeared while F7 saved.
            Assert.Null(Screens.OnUi(hsp, Function()
                                              Dim s = Dialogs.Answer(DialogResult.OK)
                                              Screens.Press(hsp, Keys.F7)
                                              Return s()
                                          End Function))
            ' The stored DPC number equals the full text typed into the box.
            Assert.Equal(dpc, Row("SELECT DPC_NO FROM MTI_HSP WHERE PATIENT_NO = @p0"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

End Class
