' ＤＰＣ登録: 入退院 (MEN020F010) の DPC 登録ボタンの処理、ＤＰＣ選択 (MEN020F070)、登録画面 MEN130F010～F050。
' ライセンスの確認 (XSP.clsXTM_PRODUCT.chkDPCLicense) は生きていてボタンが出ないので、確認の後で動く処理 (Func1Proc など) を呼ぶ。
Imports System.Threading
Imports System.Windows.Forms

Public Class DpcTests

    ''' <summary>
    ''' This patient number differs from the ones used by the other test classes in this document.
    ''' </summary>
    Private Const P As String = "0000006001"

    ''' <summary>テストのデータ: 女性の患者1人、退院日 outDt の10日の入退院1件 (内科) と科歴1件</summary>
    Private Shared Sub ResetData(ByVal outDt As String, ParamArray more() As String)
        ' The admission starts 9 days before outDt, giving a 10-day stay. For example, outDt
        ' "2009-06-10" gives 2009-06-01 to 2009-06-10 for both the admission and the department
        ' history.
        TestDb.Reset({
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　花子', 'シケン　ハナコ', '2', '1960-05-01')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS) VALUES ('" & P & "', 1, 'B0001', '001', 1, DATE_SUB('" & outDt & "', INTERVAL 9 DAY), '" & outDt & "', 10)",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_DT, END_DT, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 1, 1, 'B0001', '001', 1, DATE_SUB('" & outDt & "', INTERVAL 9 DAY), '" & outDt & "', 10, -1, -1, -1, 9)"}.Concat(more).ToArray())
    End Sub

    ''' <summary>DPC情報の行 (入院日、診療科、様式年、DPC_nnn の値)</summary>
    Private Shared Function Ins(ByVal hspDt As String, ByVal dept As String, ByVal model As String, ByVal col As String, ByVal value As String) As String
        ' Every row is for admission 1. col and value are spliced into the SQL, with value inside
        ' one pair of quotes. Passing col "DPC_002, DPC_005" with value "1000', '2" therefore
        ' fills two columns, 1000 and 2.
        Return "INSERT INTO MTI_DPC (PATIENT_NO, HSP_HISTORY_NO, HSP_DT, DEPT_CD, MODEL_YEAR, " & col & ") VALUES ('" & P & "', 1, '" & hspDt & "', '" & dept & "', '" & model & "', '" & value & "')"
    End Function

    ''' <summary>DPC情報の行 (入院日,診療科,様式年,DPC_nnn の値) を入院日順に</summary>
    Private Shared Function Dpc(ByVal col As String, Optional ByVal where As String = "") As String()
        ' Each row becomes "date,dept,model,value", for example "2009/06/01,001,2008000,R1". where
        ' is appended as raw SQL, so it must start with " AND".
        Return TestDb.Query("SELECT DATE_FORMAT(HSP_DT, '%Y/%m/%d'), DEPT_CD, MODEL_YEAR, " & col & " FROM MTI_DPC WHERE PATIENT_NO = '" & P & "'" & where & " ORDER BY HSP_DT, MODEL_YEAR").Rows.Cast(Of DataRow)().Select(Function(r) String.Join(",", r.ItemArray)).ToArray()
    End Function

    ''' <summary>MEN をこの患者で起動し、入退院 (MEN020F010) を開く</summary>
    Private Shared Function OpenHsp(ByRef th As Thread, ByRef men As MEN.MEN010F010) As MEN.MEN020F010
        men = Screens.OpenPatient(P, th)
        ' btn009MEN000F010 on the patient screen opens the admission screen MEN020F010.
        Screens.Click(men, "btn009MEN000F010")
        Return Screens.WaitForm(Of MEN.MEN020F010)()
    End Function

    ''' <summary>入退院の DPC 登録ボタンの処理 (Func1～3Proc) を呼び、ＤＰＣ選択を待つ</summary>
    Private Shared Function OpenSel(ByVal hsp As MEN.MEN020F010, ByVal n As Integer) As MEN.MEN020F070
        ' CallByName calls Func1Proc, Func2Proc or Func3Proc by name on the UI thread. For
        ' example, n = 2 calls Func2Proc.
        Screens.OnUi(hsp, Function() CallByName(hsp, "Func" & n & "Proc", CallType.Method))
        Return Screens.WaitForm(Of MEN.MEN020F070)(Function(f) f.Enabled)
    End Function

    ''' <summary>ＤＰＣ選択の一覧 (入院日,診療科,連番)</summary>
    Private Shared Function SelRows(ByVal sel As MEN.MEN020F070) As String()
        ' Cells are read in the order 2, 1, 4, giving date, department and serial, and Date values
        ' are formatted as yyyy/MM/dd. The department appears as a name, for example
        ' "2008/10/01,外科,0".
        Return Screens.OnUi(sel, Function() DirectCast(sel.Controls.Find("dgv001MEN020F070", True)(0), DataGridView).Rows.Cast(Of DataGridViewRow)() _
            .Select(Function(r) String.Join(",", {2, 1, 4}.Select(Function(i) If(TypeOf r.Cells(i).Value Is Date, CDate(r.Cells(i).Value).ToString("yyyy/MM/dd"), r.Cells(i).Value)))).ToArray())
    End Function

    ''' <summary>ＤＰＣ選択の一覧の行を選ぶ</summary>
    Private Shared Sub SelectRow(ByVal sel As MEN.MEN020F070, ByVal row As Integer)
        Screens.OnUi(sel, Function()
                              Dim dgv = DirectCast(sel.Controls.Find("dgv001MEN020F070", True)(0), DataGridView)
                              ' Setting CurrentCell on cell 1 of the zero-based row makes that row
                              ' the current one, and the F4/F5/F6 keys act on the current row.
                              dgv.CurrentCell = dgv.Rows(row).Cells(1)
                              Return True
                          End Function)
    End Sub

    ''' <summary>最後の PressWait で出たメッセージ (タイトル|本文、改行区切り)</summary>
    Private Shared lastShown As String

    ''' <summary>キーを押し、その後に出るメッセージボックス (子画面が閉じた後のものも) に順に答えて、画面 T が条件になるまで待つ。出たメッセージは lastShown に残す</summary>
    Private Shared Function PressWait(Of T As Form)(ByVal f As Form, ByVal key As Keys, ByVal cond As Func(Of T, Boolean), ParamArray answers() As DialogResult) As T
        Dim shown = Screens.OnUi(f, Function()
                                        ' The answers are set up on the UI thread before the key
                                        ' is pressed, and a is kept so the shown messages can be
                                        ' read after the wait.
                                        Dim a = Dialogs.Answer(answers)
                                        Screens.Press(f, key)
                                        Return a
                                    End Function)
        Try
            Return Screens.WaitForm(Of T)(cond)
        Finally
            ' shown() is called in Finally after the wait, so lastShown also covers dialogs raised
            ' after a child form closed, and it is set even when the wait throws.
            lastShown = shown()
        End Try
    End Function

    ''' <summary>登録画面が閉じ、選択も閉じて入退院へ戻るのを待つ</summary>
    Private Shared Function BackToHsp(ByVal f As Form, ByVal key As Keys, ParamArray answers() As DialogResult) As MEN.MEN020F010
        ' The wait ends only when the admission screen is enabled and MEN020F070 has closed,
        ' because closing the entry screen also closes the selection.
        Return PressWait(Of MEN.MEN020F010)(f, key, Function(h) h.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN020F070)().Any(), answers)
    End Function

    ''' <summary>コンボの選択肢の名称 (/ 区切り)</summary>
    Private Shared Function Items(ByVal f As Form, ByVal cmb As String) As String
        ' DataSource must be a DataTable, otherwise DirectCast throws. Column 1 of each row gives
        ' the names, joined with "/".
        Return Screens.OnUi(f, Function() String.Join("/", DirectCast(DirectCast(f.Controls.Find(cmb, True)(0), ComboBox).DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(1)))))
    End Function

    <Fact>
    Public Sub ライセンスの確認は出荷のデータで断り_入退院はDPC登録のボタンを隠す()
        ' 2014 年度、同一疾患の前回退院から4日の再入院 (確認が通れば三つとも出る入退院)
        ResetData("2015-06-10", "UPDATE MTI_HSP SET SAME_DISEASE_LAST_HSP_DT = '2015-05-28'")
        Assert.False(New XSP.clsXTM_PRODUCT().chkDPCLicense())
        Dim th As Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim hsp = OpenHsp(th, men)
        Try
            ' In the order btn015, btn006, btn007, btn008, only the first is expected to be
            ' visible. The other three are the DPC buttons that the failed check hides.
            Assert.Equal({True, False, False, False}, Screens.OnUi(hsp, Function() {"btn015", "btn006", "btn007", "btn008"}.Select(Function(b) hsp.Controls.Find(b & "MEN000F010", True)(0).Visible).ToArray()))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub ＤＰＣ選択は患者の様式年のDPC情報を並べ_F4上書F5削除F6複写F3新規は確認の後で書いて登録画面を開く()
        ' 2008 年度の入退院 (2009/06/01～06/10 内科) と、前の入退院 (外科) の2008年度のDPC情報2件と2006年度の1件
        ResetData("2009-06-10", Ins("2008-10-01", "002", "2008000", "DPC_005", "R2"), Ins("2008-12-01", "002", "2008000", "DPC_005", "R1"), Ins("2007-12-01", "002", "2006", "DPC_005", "X"))
        Dim th As Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim hsp = OpenHsp(th, men)
        Try
            Dim sel = OpenSel(hsp, 1)
            ' Only the two 2008000 rows are listed, so the 2006 row is left out of the selection.
            Assert.Equal({"2008/10/01,外科,0", "2008/12/01,外科,0"}, SelRows(sel))
            'F4: 選んだ行を入退院のキーへ移し、その値で登録画面を開く。閉じると選択も閉じて入退院へ戻る
            SelectRow(sel, 1)
            Dim ent = PressWait(Of MEN.MEN130F020)(sel, Keys.F4, Function(f) f.Enabled, DialogResult.Yes)
            Assert.Equal("R1", Screens.TextOf(ent, "txt030MEN130F020"))
            ' After F4 the R1 row has moved to the admission's key (2009/06/01, 001), while the R2
            ' row and the 2006 row are untouched.
            Assert.Equal({"2007/12/01,002,2006,X", "2008/10/01,002,2008000,R2", "2009/06/01,001,2008000,R1"}, Dpc("DPC_005"))
            ' The returned admission screen is kept in hsp, because the next step opens the
            ' selection from it.
            hsp = BackToHsp(ent, Keys.F12, DialogResult.Yes)
            'F5: 選んだ行を削除して一覧を読み直す
            sel = OpenSel(hsp, 1)
            ' In the reloaded list, row 1 is now the 2009/06/01 row holding R1, which F5 deletes.
            SelectRow(sel, 1)
            ' The wait ends when the list has 1 row left.
            PressWait(Of MEN.MEN020F070)(sel, Keys.F5, Function(f) SelRows(f).Length = 1, DialogResult.Yes)
            Assert.Equal({"2007/12/01,002,2006,X", "2008/10/01,002,2008000,R2"}, Dpc("DPC_005"))
            'F6: 選んだ行を入退院のキーへ複写して登録画面を開く
            ent = PressWait(Of MEN.MEN130F020)(sel, Keys.F6, Function(f) f.Enabled, DialogResult.Yes)
            Assert.Equal("R2", Screens.TextOf(ent, "txt030MEN130F020"))
            ' The original R2 row stays at 2008/10/01 and the copy appears at 2009/06/01.
            Assert.Equal({"2008/10/01,002,2008000,R2", "2009/06/01,001,2008000,R2"}, Dpc("DPC_005", " AND MODEL_YEAR = '2008000'"))
            hsp = BackToHsp(ent, Keys.F12, DialogResult.Yes)
            'F3: 入退院のキーの登録画面を開く
            sel = OpenSel(hsp, 1)
            ' F3 opens the screen for the admission's key, and R2 is shown because the row copied
            ' by F6 exists there.
            ent = PressWait(Of MEN.MEN130F020)(sel, Keys.F3, Function(f) f.Enabled, DialogResult.Yes)
            Assert.Equal("R2", Screens.TextOf(ent, "txt030MEN130F020"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub ＤＰＣ選択は行が無いと上書と削除と複写をメッセージで断る()
        ' No DPC rows are inserted, so the selection list is empty.
        ResetData("2009-06-10")
        Dim th As Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim hsp = OpenHsp(th, men)
        Try
            Dim sel = OpenSel(hsp, 1)
            For Each key In {Keys.F4, Keys.F5, Keys.F6}
                ' Each key is refused with E0014, which is answered with OK.
                Assert.Contains("[E0014]", Screens.PressAnswer(sel, key, DialogResult.OK))
            Next
            ' No entry screen was opened by any of the three keys.
            Assert.False(Application.OpenForms.OfType(Of MEN.MEN130F020)().Any())
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub DPC登録AとBは同一疾患の前回の入院と今回の入院の期間で枝番001と002のDPC情報を選ぶ()
        ' 2014 年度、同一疾患の前回の入院 (05/20～05/28) から4日の再入院 (06/01～06/10)
        ResetData("2015-06-10", "UPDATE MTI_HSP SET HSP_HISTORY_NO = 2, SAME_DISEASE_LAST_HSP_DT = '2015-05-28'", "UPDATE MTI_CH SET HSP_HISTORY_NO = 2",
                  "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS) VALUES ('" & P & "', 1, 'B0001', '001', 1, '2015-05-20', '2015-05-28', 9)",
                  "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_DT, END_DT, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 1, 1, 'B0001', '001', 1, '2015-05-20', '2015-05-28', 9, -1, -1, -1, 9)",
                  Ins("2015-06-01", "001", "2014000", "DPC_005", "P"), Ins("2015-06-01", "001", "2014001", "DPC_005", "A"), Ins("2015-06-01", "001", "2014002", "DPC_005", "B"))
        '枝番の行を選び、その期間 (病棟開始日～終了日) で 2014 年度の子の登録画面を開く
        For Each n In {2, 3}
            ' Each pass starts and ends its own program, so the state left after n = 2 cannot
            ' affect n = 3.
            Dim th As Thread = Nothing, men As MEN.MEN010F010 = Nothing
            Dim hsp = OpenHsp(th, men)
            Try
                Dim sel = OpenSel(hsp, n)
                ' n = 2 lists only the branch-001 row (serial 1) and n = 3 only the branch-002 row
                ' (serial 2).
                Assert.Equal({"2015/06/01,内科," & (n - 1)}, SelRows(sel))
                Dim ent = PressWait(Of MEN.MEN130F050)(sel, Keys.F3, Function(f) f.Enabled, DialogResult.Yes)
                ' n = 2 shows the previous admission's period and n = 3 shows the current
                ' admission's period.
                Assert.Equal(If(n = 2, "2015/05/20～2015/05/28", "2015/06/01～2015/06/10"), Screens.TextOf(ent, "lbl009MEN000F030") & "～" & Screens.TextOf(ent, "lbl012MEN000F030"))
            Finally
                Screens.EndProgram(men, th)
            End Try
        Next
    End Sub

    <Fact>
    Public Sub DPC2006登録はDPC情報とマスタの項目名を表示し_F7で行を入れ直して保存し_誤りはエラー一覧に出して保存しない()
        ' The value "1000', '2" fills DPC_002 with 1000 and DPC_005 with 2 in one row.
        ResetData("2007-06-10", Ins("2007-06-01", "001", "2006", "DPC_002, DPC_005", "1000', '2"))
        Dim th As Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim hsp = OpenHsp(th, men)
        Try
            Dim ent = PressWait(Of MEN.MEN130F010)(OpenSel(hsp, 1), Keys.F4, Function(f) f.Enabled, DialogResult.Yes)
            ' Each pair is a master label followed by the value from the DPC row.
            Assert.Equal({"年齢", "1000", "入院状態", "2"}, {"lbl008", "num009", "lbl015", "txt016"}.Select(Function(c) Screens.TextOf(ent, c & "MEN130F010")).ToArray())
            ' After "3" is entered, F7 saves it together with the unchanged 1000.
            Screens.Enter(ent, "txt016MEN130F010", "3")
            Screens.Press(ent, Keys.F7)
            Assert.Equal({"2007/06/01,001,2006,1000,3,admin"}, Dpc("DPC_002, DPC_005, LASTUPDUSER_CD"))
            '入院状態は 0～3、A、I、R
            Screens.Enter(ent, "txt016MEN130F010", "9")
            ' "9" is outside the allowed admission-state values, so F7 lists E0021.
            Screens.Press(ent, Keys.F7)
            Assert.Equal({"E0021"}, LookupOwner.Column(Screens.WaitForm(Of XCM.XCM020F010)(), "dgv004XCM020F010", "MSG_CD"))
            ' DPC_005 is still 3, so the rejected value was not written.
            Assert.Equal({"2007/06/01,001,2006,3"}, Dpc("DPC_005"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub DPC2006登録は現在の妊娠の有無が有で妊娠週数が無いとエラー一覧に出す()
        ' DPC_035 is 1 while the week count is left empty.
        ResetData("2007-06-10", Ins("2007-06-01", "001", "2006", "DPC_035", "1"))
        Dim th As Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim hsp = OpenHsp(th, men)
        Try
            Dim ent = PressWait(Of MEN.MEN130F010)(OpenSel(hsp, 1), Keys.F4, Function(f) f.Enabled, DialogResult.Yes)
            Screens.Press(ent, Keys.F7)
            ' The error points to num094MEN130F010.
            Assert.Equal({"num094MEN130F010"}, LookupOwner.Column(Screens.WaitForm(Of XCM.XCM020F010)(), "dgv004XCM020F010", "CONTROL_NM"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub DPC2006登録は項目を全部消してF7で保存するとDPC情報の行を消す()
        ResetData("2007-06-10", Ins("2007-06-01", "001", "2006", "DPC_005", "2"))
        Dim th As Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim hsp = OpenHsp(th, men)
        Try
            Dim ent = PressWait(Of MEN.MEN130F010)(OpenSel(hsp, 1), Keys.F4, Function(f) f.Enabled, DialogResult.Yes)
            ' This row's only value is emptied before F7.
            Screens.Enter(ent, "txt016MEN130F010", "")
            Screens.Press(ent, Keys.F7)
            ' With every item empty, F7 removes the row, so Dpc returns an empty array.
            Assert.Empty(Dpc("DPC_005"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Theory>
    <InlineData("MEN130F020", "2009-06-10", "2008000", "DPC_005", "txt030", "lbl029", "既往歴")>
    <InlineData("MEN130F030", "2011-06-10", "2010000", "DPC_007", "txt038", "lbl037", "入院時意識障害ある場合のＪＣＳ")>
    <InlineData("MEN130F040", "2013-06-10", "2012000", "DPC_007", "txt038", "lbl037", "入院時意識障害ある場合のＪＣＳ")>
    Public Sub DPC2008から2012の登録はDPC情報とマスタの項目名を表示し_F7は必須の欠けをエラー一覧に出し_閉じるときこのまま登録で保存する(id As String, outDt As String, model As String, col As String, txt As String, lbl As String, name As String)
        ' outDt.Substring(0, 8) & "01" gives the first of the month. For example, "2009-06-10"
        ' gives "2009-06-01", which equals the admission date ResetData derives (outDt minus 9
        ' days).
        ResetData(outDt, Ins(outDt.Substring(0, 8) & "01", "001", model, col, "2"))
        Dim th As Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim hsp = OpenHsp(th, men)
        Try
            ' The three model years open different form types, so the wait matches by Name.
            Dim ent = PressWait(Of Form)(OpenSel(hsp, 1), Keys.F4, Function(f) f.Name = id AndAlso f.Enabled, DialogResult.Yes)
            Assert.Equal({name, "2"}, {lbl, txt}.Select(Function(c) Screens.TextOf(ent, c & id)).ToArray())
            Screens.Enter(ent, txt & id, "3")
            ' F7 reports E0001 for the required items that are missing.
            Screens.Press(ent, Keys.F7)
            Assert.Contains("E0001", LookupOwner.Column(Screens.WaitForm(Of XCM.XCM020F010)(), "dgv004XCM020F010", "MSG_CD"))
            ' Field 3 of the first row is still "2", so the 3 was not saved by F7.
            Assert.Equal("2", Dpc(col)(0).Split(","c)(3))
            '閉じる: 変更を登録する → エラー一覧 → エラーがあるがこのまま登録する
            BackToHsp(ent, Keys.F12, DialogResult.Yes, DialogResult.Yes)
            ' After closing with two Yes answers, the 3 is saved. The date is rebuilt the same
            ' way, for example "2009-06-" becomes "2009/06/" followed by "01".
            Assert.Equal({outDt.Substring(0, 8).Replace("-", "/") & "01,001," & model & ",3"}, Dpc(col))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub DPC2012登録の親の画面は再入院調査の再入院種別を選べる()
        ' No DPC rows exist, so F3 opens a new 2012 entry.
        ResetData("2013-06-10")
        Dim th As Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim hsp = OpenHsp(th, men)
        Try
            Dim ent = PressWait(Of MEN.MEN130F040)(OpenSel(hsp, 1), Keys.F3, Function(f) f.Enabled, DialogResult.Yes)
            ' The options are read from the "value" column of the combo's DataTable.
            Assert.Equal({"計画的再入院", "予期された再入院", "予期せぬ再入院"}, Screens.OnUi(ent, Function() DirectCast(DirectCast(ent.Controls.Find("cmb123MEN130F040", True)(0), ComboBox).DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r("value"))).ToArray()))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub DPC2014_病名手術を保存した後もＤＰＣ選択は調査の行だけを並べ_F6複写とF4上書はそのまま動く()
        ' 2014 年度の入退院 (2015/06/01～06/10 内科、入院契機病名あり) と、前の入退院 (外科) の DPC2014 の行
        ResetData("2015-06-10", Ins("2015-03-01", "002", "2014000", "DPC_004", "160"),
                  "INSERT INTO MTI_DISEASE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_DIV, ICD10_CD, DISEASE, HSP_CHANCE_DISEASE_FLG) VALUES ('" & P & "', 1, 1, 1, '1', 'I10', '本態性高血圧症', -1)")
        Dim th As Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim hsp = OpenHsp(th, men)
        Try
            'F6 で前の行を複写し、病名・手術 (MEN130F051) を閉じて保存する (様式年の後に X)
            Dim ent = PressWait(Of MEN.MEN130F050)(OpenSel(hsp, 1), Keys.F6, Function(f) f.Enabled, DialogResult.Yes)
            ' btn166MEN130F050 opens MEN130F051, which is closed right away with Yes so that it
            ' saves.
            Screens.Click(ent, "btn166MEN130F050")
            Screens.PressAnswer(Screens.WaitForm(Of MEN.MEN130F051)(Function(f) f.Enabled), Keys.F12, DialogResult.Yes)
            ' The entry screen is closed only after MEN130F051 has gone. Two Yes answers cover
            ' both questions on the way back.
            hsp = BackToHsp(Screens.WaitForm(Of MEN.MEN130F050)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN130F051)().Any()), Keys.F12, DialogResult.Yes, DialogResult.Yes)
            ' The 2015/06/01 rows are the copy with 160.0 under 2014000 and the disease name under
            ' 2014000X.
            Assert.Equal({"2015/03/01,002,2014000,160", "2015/06/01,001,2014000,160.0", "2015/06/01,001,2014000X,本態性高血圧症"}, Dpc("DPC_004"))
            '選択は前の入退院と今回の調査の行だけ。今回の行の F4 は上書して登録画面を開く
            Dim sel = OpenSel(hsp, 1)
            ' The 2014000X row is not listed, so only the earlier row and the copy appear.
            Assert.Equal({"2015/03/01,外科,0", "2015/06/01,内科,0"}, SelRows(sel))
            SelectRow(sel, 1)
            ent = PressWait(Of MEN.MEN130F050)(sel, Keys.F4, Function(f) f.Enabled, DialogResult.Yes)
            ' F4 on the copy shows DPC_004 as saved, "160.0".
            Assert.Equal("160.0", Screens.TextOf(ent, "num011MEN130F050"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub DPC2014_親の再入院調査は再入院の事由_登録Bの子の再転棟調査は再転棟の種別と事由を選び_閉じると枝番002に登録して入退院へ戻る()
        ' 2014 年度、同一疾患の前回退院から4日の再入院
        ResetData("2015-06-10", "UPDATE MTI_HSP SET SAME_DISEASE_LAST_HSP_DT = '2015-05-28'")
        ' n = 1 goes through Func1Proc and n = 3 through Func3Proc, each in its own program.
        For Each n In {1, 3}
            Dim th As Thread = Nothing, men As MEN.MEN010F010 = Nothing
            Try
                ' OpenHsp sets th and men before OpenSel runs, so Finally can end the program if
                ' any later step fails.
                Dim ent = PressWait(Of MEN.MEN130F050)(OpenSel(OpenHsp(th, men), n), Keys.F3, Function(f) f.Enabled, DialogResult.Yes)
                '調査のタブは最後のタブ (F10 で移る)
                Screens.OnUi(ent, Function()
                                      ' The tab control is found under the name tab001MEN130F040
                                      ' on this form, and TabCount - 1 selects the last tab.
                                      Dim tab = DirectCast(ent.Controls.Find("tab001MEN130F040", True)(0), TabControl)
                                      tab.SelectedIndex = tab.TabCount - 1
                                      Return True
                                  End Function)
                If n = 1 Then
                    ' Choosing "2" in cmb127MEN130F050 fills the reason combo cmb130MEN130F050.
                    Screens.Enter(ent, "cmb127MEN130F050", "2")
                    Assert.Contains("患者のQOL向上のため一時帰宅したため", Items(ent, "cmb130MEN130F050"))
                Else
                    ' The type combo lists three kinds.
                    Assert.Equal("計画的再転棟/予期された再転棟/予期せぬ再転棟", Items(ent, "cmb133MEN130F050"))
                    Screens.Enter(ent, "cmb133MEN130F050", "2")
                    Assert.Contains("患者のQOL向上のため一時転棟したため", Items(ent, "cmb136MEN130F050"))
                    ' Reason "4" is chosen after the type "2", once the reason combo has filled.
                    Screens.Enter(ent, "cmb136MEN130F050", "4")
                    '閉じる: 必須の欠けはエラー一覧へ → このまま登録する
                    BackToHsp(ent, Keys.F12, DialogResult.Yes)
                    ' lastShown includes the save-anyway question from closing.
                    Assert.Contains("このまま登録", lastShown)
                    ' The row is saved under branch 2014002 with DPC_043 = 2 and DPC_044 = 4.
                    Assert.Equal("2014002,2,4", String.Join(",", TestDb.Query("SELECT MODEL_YEAR, DPC_043, DPC_044 FROM MTI_DPC WHERE PATIENT_NO = @p0", P).Rows(0).ItemArray))
                End If
            Finally
                Screens.EndProgram(men, th)
            End Try
        Next
    End Sub

End Class
