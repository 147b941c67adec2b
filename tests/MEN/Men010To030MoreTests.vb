' 入退院歴選択 (MEN010F010)・科歴 (MEN030F010)・医療費明細 (MEN020F050/F060)・チェック処理 (MEN010F060) の、ほかのテストで通らない仕事:
' 患者終了のチェック、貸出情報の表示と前回値、一覧の行からの入退院・科歴、患者番号の入力からの科歴、
' 科歴の画面の入力 (直近の科歴から写す、郵便番号からの住所、在院日数、退院・開始経路・登録状況の判定、再入院の日付) とボタン
' (救命救急へ、医療費合計、紹介元より複写、医師の日付表示)、医療費合計の参照、医療費明細の修正・削除、チェックの全解除と前回値。
' プログラムの入口から起動し (多くは他システムから患者番号で)、画面のボタンとキーを押す。
Imports System.Threading
Imports System.Windows.Forms

Public Class Men010To030MoreTests

    ''' <summary>
    ''' Patient number shared by every seed row, every launch and every ChValue query, so all the
    ''' tests read and write only this patient's rows.
    ''' </summary>
    Private Const P As String = "0000003003"

    ''' <summary>テストのデータ: 患者1人、退院済みの入退院1件 (4/1～4/10 内科) とその科歴1件</summary>
    Private Shared Sub ResetData(ParamArray more() As String)
        ' The base rows go first and the extra statements follow in the order given, so an extra
        ' UPDATE or DELETE acts on the base rows. An UPDATE of MTI_CH without WHERE placed before
        ' a later INSERT changes only the rows inserted so far; for example, only history 1's
        ' record 1 gets the address or referral values.
        TestDb.Reset(New String() {
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　次郎', 'シケン　ジロウ', '1', '1950-04-01')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS) VALUES ('" & P & "', 1, 'B0001', '001', 1, '2024-04-01', '2024-04-10', 10)",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_CNL_CD, START_DT, START_AGE, START_MONTH_AGE, START_DAY_AGE, END_DT, END_CNL_CD, END_AGE, END_MONTH_AGE, END_DAY_AGE, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 1, 1, 'B0001', '001', 1, '01', '2024-04-01', 74, 0, 0, '2024-04-10', '01', 74, 0, 9, 10, -1, -1, -1, 9)"
        }.Concat(more).ToArray())
    End Sub

#Region "操作の手段"

    ''' <summary>他システムからの起動でこの患者の入退院歴選択を開き、科歴一覧が rows 行になるのを待つ</summary>
    Private Shared Function OpenPatient(ByRef th As Thread, ByVal rows As Integer) As MEN.MEN010F010
        ' Passing the program id and the patient number launches as the other-system start; the
        ' returned thread runs the program and later shows whether it has ended.
        th = Screens.Start("MEN010F010", P)
        ' Waiting on both Enabled and the record list's row count keeps the test from reading the
        ' list before the patient is loaded. If rows never matches, the wait is never satisfied.
        Return Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso DirectCast(f.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow).RowCount = rows)
    End Function

    ''' <summary>
    ''' キーを押し、その後で (子画面の戻りなど、後から画面のスレッドで) 出るメッセージボックスに順に答える。
    ''' 答え終わるのを待ち、出たメッセージ (タイトル|本文、改行区切り) を返す
    ''' </summary>
    Private Shared Function PressAnswerLater(ByVal f As Form, ByVal key As Keys, ParamArray answers() As DialogResult) As String
        ' The answers are queued before the key is pressed so that a message box opening inside
        ' the key handler is answered at once. Dialogs.Answer returns a function that later yields
        ' the titles and texts it answered.
        Dim shown = Screens.OnUi(f, Function()
                                        Dim s = Dialogs.Answer(answers)
                                        Screens.Press(f, key)
                                        Return s
                                    End Function)
        '後から出るメッセージボックスが開き、答えられて閉じるまで
        Screens.OnUi(f, Function() True)
        ' Message boxes opened after the key handler returns are caught here by scanning the open
        ' forms on the UI thread for a type name containing "MessageBox". The method returns only
        ' when none is left.
        Screens.WaitUntil(Function() Screens.OnUi(f, Function() Not Application.OpenForms.Cast(Of Form)().Any(Function(m) m.GetType().Name.Contains("MessageBox"))), "メッセージボックスが閉じない")
        ' The recorder is read only after every box has closed, so the result also holds the late
        ' messages, not just those shown during the key press.
        Return Screens.OnUi(f, Function() shown())
    End Function

    ''' <summary>画面のコントロール (コンボは選んだ値、それ以外は表示文字)</summary>
    Private Shared Function ValueOf(ByVal f As Form, ByVal name As String) As String
        ' Convert.ToString turns a combo with no selection (Nothing) into "", which is what the
        ' tests compare against when a choice was refused or left blank.
        Return Screens.OnUi(f, Function()
                                   Dim c = f.Controls.Find(name, True)(0)
                                   Return If(TypeOf c Is ComboBox, Convert.ToString(DirectCast(c, ComboBox).SelectedValue), c.Text)
                               End Function)
    End Function

    ''' <summary>科歴一覧で科歴を選び F4 で科歴の画面を開く</summary>
    Private Shared Function OpenCh(ByVal men As MEN.MEN010F010, ByVal hsp As Integer, ByVal ch As Integer) As MEN.MEN030F010
        ' Picks the row whose DataTable index matches the wanted history and record numbers. This
        ' relies on the list rows being in the same order as the DataTable rows. Select(...)(0)
        ' throws if the pair is not in the list.
        men.Invoke(Sub()
                       Dim mlr = DirectCast(men.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow)
                       Dim dt = DirectCast(mlr.DataSource, DataTable)
                       mlr.SelectedIndex = dt.Rows.IndexOf(dt.Select("HSP_HISTORY_NO = " & hsp & " AND CH_NO = " & ch)(0))
                   End Sub)
        ' F4 with that row selected opens the record screen for it. The caller gets the new form
        ' only once WaitForm finds it.
        Screens.Press(men, Keys.F4)
        Return Screens.WaitForm(Of MEN.MEN030F010)()
    End Function

    ''' <summary>科歴の画面を F12 で離れ、保存の確認に Yes で答えて保存し、一覧に戻るのを待つ。出たメッセージを返す</summary>
    Private Shared Function LeaveAndSave(ByVal men As MEN.MEN010F010, ByVal ch As MEN.MEN030F010, ByVal rows As Integer) As String
        ' Yes answers the save question and OK answers the box shown after saving. Both answers
        ' are queued before F12, and the recorder is read in the same UI call.
        Dim shown = Screens.OnUi(ch, Function()
                                         Dim s = Dialogs.Answer(DialogResult.Yes, DialogResult.OK)
                                         Screens.Press(ch, Keys.F12)
                                         Return s()
                                     End Function)
        ' After saving, the list must show rows records again. This confirms the screen closed and
        ' the list was reloaded.
        Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso DirectCast(f.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow).RowCount = rows)
        Return shown
    End Function

    ''' <summary>ボタンのあるタブを開き、ボタンを押して確認に Yes で答える。出たメッセージを返す</summary>
    Private Shared Function ClickYes(ByVal f As Form, ByVal button As String) As String
        ' Walks up from the button to the nearest TabPage and selects it so the button is on the
        ' shown page before the click. A button outside any tab leaves p as Nothing and changes no
        ' tab.
        f.Invoke(Sub()
                     Dim p = f.Controls.Find(button, True)(0).Parent
                     Do Until p Is Nothing OrElse TypeOf p Is TabPage
                         p = p.Parent
                     Loop
                     If p IsNot Nothing Then DirectCast(p.Parent, TabControl).SelectedTab = DirectCast(p, TabPage)
                 End Sub)
        Return Screens.Click(f, button, DialogResult.Yes)
    End Function

    ''' <summary>入力欄に入って値を入れ、次の欄へ移る (離れるときの Validated が動く)</summary>
    Private Shared Sub Enter(ByVal f As Form, ByVal name As String, ByVal value As String, ByVal nextName As String)
        ' Activating the form and selecting the field first means that selecting nextName
        ' afterwards is a real focus move. That move is what fires the field's Validating and
        ' Validated handlers.
        f.Invoke(Sub()
                     f.Activate()
                     Dim c = f.Controls.Find(name, True)(0)
                     c.Select()
                     ' Sets the value according to the control type: a date field gets a parsed
                     ' date, a combo gets the row whose code equals value, and anything else gets
                     ' its text.
                     Select Case True
                         Case TypeOf c Is XCM.BT_Date : DirectCast(c, XCM.BT_Date).DateValue = CDate(value)
                         Case TypeOf c Is ComboBox    'コードの行を選ぶ (コードの列が数値でも)
                             Dim cb = DirectCast(c, ComboBox)
                             Dim dt = DirectCast(cb.DataSource, DataTable)
                             ' The code column is compared as a string so "9" also matches a
                             ' numeric code 9. First throws if the code is not in the combo's
                             ' list.
                             cb.SelectedIndex = dt.Rows.IndexOf(dt.Rows.Cast(Of DataRow)().First(Function(r) Convert.ToString(r(cb.ValueMember)) = value))
                         Case Else : c.Text = value
                     End Select
                     ' Lets the change events queued by the assignment run before focus leaves, so
                     ' validation sees the new value.
                     Application.DoEvents()
                     f.Controls.Find(nextName, True)(0).Select()
                 End Sub)
    End Sub

    ''' <summary>
    ''' Reads one column of the patient's MTI_CH row. The column name is inserted into the SQL text
    ''' and the keys are passed as parameters. A DBNull or missing value comes back as "" through
    ''' Convert.ToString.
    ''' </summary>
    Private Shared Function ChValue(ByVal col As String, ByVal hsp As Integer, ByVal ch As Integer) As String
        Return Convert.ToString(TestDb.Scalar("SELECT " & col & " FROM MTI_CH WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = @p1 AND CH_NO = @p2", P, hsp, ch))
    End Function

#End Region

#Region "入退院歴選択 (MEN010F010)"

    ''' <summary>
    ''' Seed: history 2 starts on 4/8, before history 1 ends on 4/10, so ending the patient finds a
    ''' date-order error.
    ''' </summary>
    <Fact>
    Public Sub 患者終了は入退院の日付の順が誤っていればエラー一覧を出して終えるかを聞き_いいえなら患者を残す()
        '入退院2 の入院日 (4/8) が入退院1 の退院日 (4/10) より前
        ResetData("INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT) VALUES ('" & P & "', 2, '002', 2, '2024-04-08', '2024-04-20')",
                  "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DEPT_CD, WARD_CD, START_DT, END_DT, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 2, 1, '002', 2, '2024-04-08', '2024-04-20', -1, -1, -1, 9)")
        ' Two rows means one record for each of the two histories.
        Dim th As Thread = Nothing
        Dim men = OpenPatient(th, 2)
        Try
            ' No is queued for the end-with-errors question asked after F12. The error list opens
            ' anyway.
            Assert.Contains("エラーがあります。終了", PressAnswerLater(men, Keys.F12, DialogResult.No))
            Dim err = Screens.WaitForm(Of XCM.XCM020F010)()
            ' The error list must hold exactly one message code, E0021, for this data.
            Assert.Equal({"E0021"}, LookupOwner.Column(err, "dgv004XCM020F010", "MSG_CD"))
            ' After No the program is still running and the patient number is still shown.
            Assert.True(th.IsAlive)
            Assert.Equal(P, Screens.TextOf(men, "btn002MEN000F020"))
            'はい: 他システムからの起動なので、患者を終えるとプログラムが終わる
            Screens.OnUi(men, Function()
                                  Dialogs.Answer(DialogResult.Yes)
                                  Screens.Press(men, Keys.Shift Or Keys.F12)
                                  Return True
                              End Function)
            Assert.True(th.Join(30000), "はいでもプログラムが終わらない")
        Finally
            ' Ends the program in every outcome, so a failed assert does not leave a UI thread
            ' running into the next test.
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 貸出情報を表示するで科歴一覧に貸出の列を出し_個人情報の選択と共に次の起動で戻る()
        ResetData()
        Dim th As Thread = Nothing
        Dim men = OpenPatient(th, 1)
        ' Checks only the first record row: the lend label lbl031 must be visible and lbl037
        ' hidden. Both together mean the lend column is shown.
        Dim lendShown = Function(m As Form) Screens.OnUi(m, Function()
                                                                 Dim row = DirectCast(m.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow).Rows(0)
                                                                 Return row.Control("lbl031MEN010C013").Visible AndAlso Not row.Control("lbl037MEN010C013").Visible
                                                             End Function)
        Try
            ' By default the lend column is hidden.
            Assert.False(lendShown(men))
            ' Ticks the lend display check and the radio button that the second launch checks
            ' again.
            men.Invoke(Sub()
                           DirectCast(men.Controls.Find("chk015MEN010F010", True)(0), CheckBox).Checked = True
                           DirectCast(men.Controls.Find("rdo010MEN010F010", True)(0), RadioButton).Checked = True
                       End Sub)
            Assert.True(lendShown(men))
            ' F12 must end the program by itself (no errors in this data), so the settings are
            ' kept when the thread has ended.
            Screens.Press(men, Keys.F12)
            Assert.True(th.Join(30000))
        Finally
            Screens.EndProgram(men, th)
        End Try
        ' A second launch reuses th. The lend column and the radio choice must come back without
        ' being set again.
        men = OpenPatient(th, 1)
        Try
            Assert.True(lendShown(men))
            Assert.True(Screens.OnUi(men, Function() DirectCast(men.Controls.Find("rdo010MEN010F010", True)(0), RadioButton).Checked))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub


    <Fact>
    Public Sub 入退院一覧の行のダブルクリックで入退院を開き_科歴一覧でEnterを押すとその科歴を開く()
        ResetData("INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS) VALUES ('" & P & "', 2, 'B0002', '002', 2, '2024-06-01', '2024-06-20', 20)",
                  "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_DT, END_DT, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 2, 1, 'B0002', '002', 2, '2024-06-01', '2024-06-20', 20, -1, -1, -1, 9)")
        ' Started with no arguments, the program opens the selection screen and then asks for a
        ' patient number in XSP170F010.
        Dim th = Screens.Start()
        Dim men = Screens.WaitForm(Of MEN.MEN010F010)()
        Try
            '患者番号の入力で入退院一覧と科歴一覧を選ぶ
            Screens.EnterPatientNo(Screens.WaitForm(Of XSP.XSP170F010)(), P, bothLists:=True)
            ' Two rows in the history list, one per history, means both lists were loaded for the
            ' patient.
            Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso DirectCast(f.Controls.Find("mlr017MEN010F010", True)(0), XCM.BT_MultiRow).RowCount = 2)
            ' Row index 1 shows B0001, so history 1 is the second row and history 2 (B0002) is
            ' listed first.
            Dim row = Screens.OnUi(men, Function() DirectCast(men.Controls.Find("mlr017MEN010F010", True)(0), XCM.BT_MultiRow).Rows(1).Control("lbl003MEN010C011"))
            Assert.Equal("B0001", Screens.OnUi(men, Function() row.Text))
            ' A real double click cannot be sent here, so the row's parent gets focus and the
            ' protected OnDoubleClick is called through reflection on the label.
            men.Invoke(Sub()
                           DirectCast(row.Parent, Control).Focus()
                           GetType(Control).GetMethod("OnDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(row, {EventArgs.Empty})
                       End Sub)
            Dim hsp = Screens.WaitForm(Of MEN.MEN020F010)()
            ' The history screen shows number 1, the row that was double-clicked.
            Assert.Equal("1", Screens.TextOf(hsp, "lbl003MEN020F010"))
            Screens.Press(hsp, Keys.F12)
            ' Waits until the history screen has closed and the selection screen is enabled again
            ' before touching its lists.
            Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN020F010)().Any())
            '科歴一覧 (選んだ入退院1 の科歴) で Enter
            Assert.Equal(1, Screens.ListRows(men, "mlr025MEN010F010"))
            '一覧にフォーカスがあるときの Enter (Xvfb ではフォーカスが移らないので、一覧がキーを受けたときの処理を呼ぶ)
            men.Invoke(Sub() GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(men.Controls.Find("mlr025MEN010F010", True)(0), {New KeyEventArgs(Keys.Enter)}))
            ' Enter on the record list must open record 1 of history 1, the one history selected
            ' above.
            Dim ch = Screens.WaitForm(Of MEN.MEN030F010)()
            Assert.Equal({1, 1}, Screens.OnUi(ch, Function() New Integer() {ch.HspHistoryNo, ch.ChNo}))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub


    <Fact>
    Public Sub メニューからの患者番号の入力で入退院歴番号と科歴番号も入れるとその科歴の画面を開く()
        ' The Hsp2 constants are declared further down; that is allowed for Const fields.
        ResetData(Hsp2, Hsp2Ch1)
        Dim th = Screens.Start()
        Dim men = Screens.WaitForm(Of MEN.MEN010F010)()
        Try
            Dim xsp = Screens.WaitForm(Of XSP.XSP170F010)()
            ' The history number and record number are filled in before the patient number, so
            ' entering the patient number goes straight to record 1 of history 1.
            xsp.Invoke(Sub()
                           xsp.Controls.Find("num006XSP170F010", True)(0).Text = "1"
                           xsp.Controls.Find("num008XSP170F010", True)(0).Text = "1"
                       End Sub)
            ' Nothing means no message box was shown while entering the patient number.
            Assert.Null(Screens.EnterPatientNo(xsp, P))
            '(科歴の画面は患者番号の入力が閉じた後で開き、表示の後で科歴を読む)
            Dim ch = Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.ChRec IsNot Nothing)
            ch.Invoke(Sub() Dialogs.Pump())
            Assert.Equal({1, 1}, Screens.OnUi(ch, Function() New Integer() {ch.HspHistoryNo, ch.ChNo}))
            ' Department 001 belongs to record 1 of history 1 (history 2's record has 002), which
            ' confirms that the right record was loaded.
            Assert.Equal("001", Screens.OnUi(ch, Function() ch.ChRec.DEPT_CD))
            '科歴の画面を離れる (保存の確認があれば保存しない) と患者の一覧 (科歴 2 件) に戻る
            Screens.OnUi(ch, Function()
                                 Dim s = Dialogs.Answer(DialogResult.No, DialogResult.OK)
                                 Screens.Press(ch, Keys.F12)
                                 Return s()
                             End Function)
            Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso DirectCast(f.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow).RowCount = 2)
            Assert.Equal(P, Screens.TextOf(men, "btn002MEN000F020"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 管理状況すべては名前も単位も無い空きの貸出物があっても開き_患者単位の貸出物と貸出は入退院が無くても出す()
        ' Removes all histories and records, so only patient-level lend rows remain, stored with
        ' history 0 and record 0. Lend item 5 gets no unit and item 3 gets unit 2.
        ResetData("DELETE FROM MTI_CH WHERE PATIENT_NO = '" & P & "'", "DELETE FROM MTI_HSP WHERE PATIENT_NO = '" & P & "'",
                  "UPDATE MTM_LENDITEM SET UNIT_CD = NULL WHERE LENDITEM_CD = '5'",
                  "UPDATE MTM_LENDITEM SET UNIT_CD = '2' WHERE LENDITEM_CD = '3'",
                  "INSERT INTO MTI_LENDITM (PATIENT_NO, HSP_HISTORY_NO, CH_NO, OTHER1_MNGSTATUS_CD) VALUES ('" & P & "', 0, 0, '01')",
                  "INSERT INTO MTI_LEND (PATIENT_NO, HSP_HISTORY_NO, CH_NO, LENDSERIAL_NO, LENDITEM_CD, SLIP_CD, LENDAIM_CD, LCT_CD, ISSUE_DT, BORROWER_DIV, BORROWER_NM) VALUES ('" & P & "', 0, 0, 1, '3', 'S001', '01', '02', '2024-05-01', '01', '山田')")
        Dim th As Thread = Nothing
        ' Zero record rows is expected because the patient now has no history.
        Dim men = OpenPatient(th, 0)
        Try
            ' Nothing means the management-status button opened its screen without any message.
            Assert.Null(Screens.Click(men, "btn007MEN000F010"))
            Dim all = Screens.WaitForm(Of MEN.MEN010F070)()
            ' The item list has a single row, and the lend list has a single row pairing that item
            ' with the borrower 山田 from the seed.
            Assert.Equal({"科独自"}, Screens.OnUi(all, Function() LookupOwner.Column(all, "dgv001MEN010F070", "LENDITEM_RNM").ToArray()))
            Assert.Equal({"科独自|山田"}, Screens.OnUi(all, Function() LookupOwner.Column(all, "dgv002MEN010F070", "LENDITEM_RNM").Zip(LookupOwner.Column(all, "dgv002MEN010F070", "BORROWER_NM"), Function(a, b) a & "|" & b).ToArray()))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

#End Region


#Region "科歴 (MEN030F010)"

    ''' <summary>入退院2 (5/1 から入院中) とその科歴1 (直近の科歴は入退院1 の科歴1)</summary>
    Private Const Hsp2 As String = "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, DEPT_CD, WARD_CD, HSP_DT) VALUES ('" & P & "', 2, '002', 2, '2024-05-01')"
    ''' <summary>
    ''' Record 1 of history 2: not discharged (flag 0), registration status 1, no end date. Several
    ''' tests use it as the open stay whose previous record is history 1's record 1.
    ''' </summary>
    Private Const Hsp2Ch1 As String = "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DEPT_CD, WARD_CD, START_CNL_CD, START_DT, START_AGE, START_MONTH_AGE, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 2, 1, '002', 2, '01', '2024-05-01', 74, 1, 0, -1, -1, 0, 1)"

    <Fact>
    Public Sub 直近の科歴から住所_身長体重_感染症_アレルギー_職業_保険を写して保存する()
        ' The UPDATE has no WHERE and comes before Hsp2Ch1, so only history 1's record gets the
        ' address, body, infection, allergy, job and insurance values to copy from.
        ResetData("INSERT INTO MTM_AREA (AREA_CD, AREA_NM) VALUES ('01', '都心')",
                  "INSERT INTO MTM_JOB (JOB_CD, JOB_NM, JOB_RNM) VALUES ('01', '会社員', '会社員'), ('02', '農業', '農業')",
                  "UPDATE MTI_CH SET ZIP_CD = '100-0005', AREA_CD = '01', ADDRESS_NM = '東京都千代田区丸の内', TELNUMBER = '03-1111-2222', STATURE = 170.5, WEIGHT = 61.2, " &
                  "INFECTION1 = '2', OTHER_INFECTION = '結核', ALLERGY1 = '01', OTHER_ALLERGY = 'そば', CURRENT_JOB_CD = '01', PAST_JOB_CD = '02', INSURANCE_CD1 = '02', INSURANCE_CD2 = '99'",
                  Hsp2, Hsp2Ch1)
        Dim th As Thread = Nothing
        Dim men = OpenPatient(th, 2)
        Try
            Dim ch = OpenCh(men, 2, 1)
            ' Each of the seven copy buttons asks to take data from the latest record. ClickYes
            ' selects the button's tab and answers Yes.
            For Each btn In {"btn001", "btn085", "btn155", "btn178", "btn200", "btn204", "btn208"}
                Assert.Contains("直近の科歴から情報を取得", ClickYes(ch, btn & "MEN030F010"))
            Next
            ' Spot-checks one copied value from several groups on screen before saving.
            Assert.Equal({"100-0005", "東京都千代田区丸の内", "170.5", "2", "02"}, {ValueOf(ch, "msk003MEN030F010"), ValueOf(ch, "txt008MEN030F010"), ValueOf(ch, "num087MEN030F010"), ValueOf(ch, "cmb157MEN030F010"), ValueOf(ch, "cmb206MEN030F010")})
            Assert.Contains("変更を保存", LeaveAndSave(men, ch, 2))
            ' After saving, all 14 columns of history 2's record must equal the source values
            ' seeded on history 1's record.
            Assert.Equal({"100-0005", "01", "東京都千代田区丸の内", "03-1111-2222", "170.5", "61.2", "2", "結核", "01", "そば", "01", "02", "02", "99"},
                         {"ZIP_CD", "AREA_CD", "ADDRESS_NM", "TELNUMBER", "STATURE", "WEIGHT", "INFECTION1", "OTHER_INFECTION", "ALLERGY1", "OTHER_ALLERGY", "CURRENT_JOB_CD", "PAST_JOB_CD", "INSURANCE_CD1", "INSURANCE_CD2"}.Select(Function(c) ChValue(c, 2, 1)).ToArray())
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 郵便番号を入れると地区と住所が入り保存される()
        ' Address master row for 100-0001 in area 01; the screen builds the address from its three
        ' name parts.
        ResetData("INSERT INTO MTM_AREA (AREA_CD, AREA_NM) VALUES ('01', '都心')",
                  "INSERT INTO MTM_ADDRESS (ZIP_CD, AREA_CD, PREFECTURE_NM, MUNICIPALITY_NM, DISTRICT_NM) VALUES ('100-0001', '01', '東京都', '千代田区', '千代田')")
        Dim th As Thread = Nothing
        Dim men = OpenPatient(th, 1)
        Try
            Dim ch = OpenCh(men, 1, 1)
            ' Leaving the zip field for txt010 runs its Validated, which looks the zip code up.
            Enter(ch, "msk003MEN030F010", "100-0001", "txt010MEN030F010")
            ' The address is prefecture + municipality + district joined with no separator: 東京都 +
            ' 千代田区 + 千代田 gives 東京都千代田区千代田.
            Assert.Equal({"01", "東京都千代田区千代田"}, {ValueOf(ch, "cmb005MEN030F010"), ValueOf(ch, "txt008MEN030F010")})
            Assert.Contains("変更を保存", LeaveAndSave(men, ch, 1))
            Assert.Equal({"100-0001", "01", "東京都千代田区千代田"}, {ChValue("ZIP_CD", 1, 1), ChValue("AREA_CD", 1, 1), ChValue("ADDRESS_NM", 1, 1)})
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub


    <Fact>
    Public Sub 救命救急へは重症度のある病棟の期間を救命救急として登録し_登録済みの期間は重ねない()
        ' Ward 2 is marked with a severity division. The record has ward 1 for 4/1 to 4/3 (3 days)
        ' and ward 2 for 4/3 to 4/10 (8 days), so only the second span qualifies.
        ResetData("UPDATE MTM_WARD SET SEVERE_DIV = '1' WHERE WARD_CD = 2",
                  "INSERT INTO MTI_WARD (PATIENT_NO, HSP_HISTORY_NO, CH_NO, WARD_SERIAL_NO, MAIN_WARD_FLG, WARD_CD, WARD_DAYS, WARD_START_DT, WARD_END_DT) VALUES " &
                  "('" & P & "', 1, 1, 1, -1, 1, 3, '2024-04-01', '2024-04-03'), ('" & P & "', 1, 1, 2, 0, 2, 8, '2024-04-03', '2024-04-10')")
        Dim th As Thread = Nothing
        Dim men = OpenPatient(th, 1)
        Try
            Dim ch = OpenCh(men, 1, 1)
            ' The first press registers the span and reports I0014.
            Assert.Contains("[I0014]", Screens.Click(ch, "btn127MEN030F010"))
            ' The function-key caption now shows the emergency count in angle brackets, here 1.
            Assert.Equal("救命<1>(SF8)", Screens.TextOf(ch, "btn017MEN000F040"))
            ' The emergency row copies ward 2's span: serial 1, enter 4/3, leave 4/10, severity 1,
            ' 8 days in the room.
            Assert.Equal("1|2024-04-03|2024-04-10|1|8", CStr(TestDb.Scalar("SELECT CONCAT(EMERGENCY_SERIAL_NO, '|', DATE(ENTERING_DT), '|', DATE(LEAVING_DT), '|', SEVERE_CD, '|', IN_ROOM_DAYS) FROM MTI_EMERGENCY WHERE PATIENT_NO = @p0", P)))
            Assert.Equal("1", ChValue("EMERGENCY_COUNT", 1, 1))
            ' A second press finds the span already registered, reports I0001 and adds no row, so
            ' the table still has 1 row.
            Assert.Contains("[I0001]", Screens.Click(ch, "btn127MEN030F010"))
            Assert.Equal(1L, Convert.ToInt64(TestDb.Scalar("SELECT COUNT(*) FROM MTI_EMERGENCY")))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 医療費合計で入れた医療費を科歴を離れるとき科歴の医療費として保存する()
        '医療費の編集 3 (科歴：医療費合計を直接入力)、科歴の医療費の入力方法 1 (合計)
        ResetData("UPDATE XTM_ENV SET ENV_VALUE = CASE ENV_NO WHEN 14 THEN '1' ELSE '3' END WHERE ENV_NO IN (14, 69)")
        Dim th As Thread = Nothing
        Dim men = OpenPatient(th, 1)
        Try
            Dim ch = OpenCh(men, 1, 1)
            Screens.Click(ch, "btn072MEN030F010")
            Dim cost = Screens.WaitForm(Of MEN.MEN020F030)()
            ' With these settings the total-cost screen allows input and shows btn015. The
            ' reference-only test further down expects the opposite.
            Assert.True(Screens.OnUi(cost, Function() DirectCast(cost.Controls.Find("num010MEN020F030", True)(0), XCM.BT_Number).CanInput AndAlso cost.Controls.Find("btn015MEN000F010", True)(0).Visible))
            cost.Invoke(Sub()
                            cost.Controls.Find("num010MEN020F030", True)(0).Text = "1000"
                            cost.Controls.Find("num013MEN020F030", True)(0).Text = "2000"
                        End Sub)
            ' F7 keeps the entries and F12 returns to the record screen.
            Screens.Press(cost, Keys.F7)
            Screens.Press(cost, Keys.F12)
            Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled)
            ' The record screen shows the sum of the two entries, 1000 + 2000 = 3000.
            Assert.Equal("3000", ValueOf(ch, "num073MEN030F010"))
            Assert.Contains("変更を保存", LeaveAndSave(men, ch, 1))
            ' The amounts reach MTI_MED_COST for record 1 of history 1 only once the record screen
            ' is saved.
            Assert.Equal("1000|2000", CStr(TestDb.Scalar("SELECT CONCAT(MED_COST01, '|', MED_COST02) FROM MTI_MED_COST WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 1 AND CH_NO = 1", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 終了日を変えると在院日数を再計算するか聞き_在院日数のボタンは聞かずに計算する()
        ResetData()
        Dim th As Thread = Nothing
        Dim men = OpenPatient(th, 1)
        Try
            Dim ch = OpenCh(men, 1, 1)
            ' The recalculation question comes up during the end date's validation, so Yes is
            ' queued before Enter inside the same UI call.
            Dim shown = Screens.OnUi(ch, Function()
                                             Dim s = Dialogs.Answer(DialogResult.Yes)
                                             Enter(ch, "dte052MEN030F010", "2024/04/12", "txt231MEN030F010")
                                             Return s()
                                         End Function)
            Assert.Contains("在院日数が変更されています。再計算", shown)
            ' A start of 4/1 and an end of 4/12 give 12 days, counting both ends, just as the
            ' seed's 4/1 to 4/10 is stored as 10.
            Assert.Equal("12", ValueOf(ch, "num079MEN030F010"))
            ' A hand-entered 5 is overwritten by the days button without any question (Nothing)
            ' and goes back to 12.
            ch.Invoke(Sub() ch.Controls.Find("num079MEN030F010", True)(0).Text = "5")
            Assert.Null(Screens.Click(ch, "btn078MEN030F010"))
            Assert.Equal("12", ValueOf(ch, "num079MEN030F010"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub


    <Fact>
    Public Sub 紹介元より複写は入院の科歴の紹介元を紹介先に写して保存する()
        '入退院1 を科歴1 (4/1～4/5 内科、紹介元 中央病院) から科歴2 (4/5～4/10 外科、退院) へ転科
        ResetData("INSERT INTO MTM_MED_AGENCY (MED_AGENCY_CD, MED_AGENCY_NM) VALUES ('0001', '中央病院'), ('0002', '北クリニック')",
                  "UPDATE MTI_CH SET END_DT = '2024-04-05', END_DAY_AGE = 4, END_CNL_CD = '03', HSP_DAYS = 5, OUT_HSP_FLG = 0, INTRODUCED_CD = '0001', INTRODUCED_NM = '中央病院', INTRODUCED_DOCTOR_NM = '田中', INTRODUCED_REMARKS = '精査'",
                  "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DEPT_CD, WARD_CD, START_CNL_CD, START_DT, START_AGE, START_MONTH_AGE, START_DAY_AGE, END_DT, END_CNL_CD, END_AGE, END_MONTH_AGE, END_DAY_AGE, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) " &
                  "VALUES ('" & P & "', 1, 2, '002', 1, '03', '2024-04-05', 74, 0, 4, '2024-04-10', '01', 74, 0, 9, 6, 0, 0, -1, 1)",
                  "UPDATE MTI_HSP SET CHANGE_DEPT_CHK = '1'")
        Dim th As Thread = Nothing
        Dim men = OpenPatient(th, 2)
        Try
            Dim ch = OpenCh(men, 1, 2)
            ' The copy button sits on a tab and asks for confirmation, so ClickYes selects the tab
            ' and answers Yes.
            Assert.Contains("紹介元より複写", ClickYes(ch, "btn142MEN030F010"))
            ' The destination fields on screen now hold record 1's referral-source code, name and
            ' doctor.
            Assert.Equal({"0001", "中央病院", "田中"}, {ValueOf(ch, "cmb145MEN030F010"), ValueOf(ch, "txt146MEN030F010"), ValueOf(ch, "txt149MEN030F010")})
            Assert.Contains("変更を保存", LeaveAndSave(men, ch, 2))
            ' The remarks are not checked on screen but must also be saved to the destination
            ' remarks column.
            Assert.Equal({"0001", "中央病院", "田中", "精査"}, {"REFERENCE_CD", "REFERENCE_NM", "REFERENCE_DOCTOR_NM", "REFERENCE_REMARKS"}.Select(Function(c) ChValue(c, 1, 2)).ToArray())
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub


    <Fact>
    Public Sub 医師の日付表示に切り替えると病棟を隠して医師の診療開始日を入れられ_保存される()
        ' One doctor row for record 1 of history 1 with no start date, to be set through the date
        ' view.
        ResetData("INSERT INTO MTI_DOCTOR (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DOCTOR_SERIAL_NO, DOCTOR_DIV, DOCTOR_CD, MAIN_DOCTOR_FLG) VALUES ('" & P & "', 1, 1, 1, '1', 'D001', -1)")
        Dim th As Thread = Nothing
        Dim men = OpenPatient(th, 1)
        Try
            Dim ch = OpenCh(men, 1, 1)
            ' Names starting with "mlr" are looked up on the form. Other names are looked up in
            ' the first row of the doctor list mlr125.
            Dim shown = Function(name As String) Screens.OnUi(ch, Function() If(name.StartsWith("mlr"), ch.Controls.Find(name, True)(0).Visible,
                                                                                    DirectCast(ch.Controls.Find("mlr125MEN030F010", True)(0), XCM.BT_MultiRow).Rows(0).Control(name).Visible))
            ' In the default view the doctor date column is hidden and the list mlr126 is shown.
            Assert.Equal({False, True}, {shown("dte009MEN030C011"), shown("mlr126MEN030F010")})
            ' The toggle is a CheckBox. Checking it changes its caption to "<<" and swaps which of
            ' the two is shown.
            ch.Invoke(Sub() DirectCast(ch.Controls.Find("btn025MEN000F040", True)(0), CheckBox).Checked = True)
            Assert.Equal("<<", Screens.TextOf(ch, "btn025MEN000F040"))
            Assert.Equal({True, False}, {shown("dte009MEN030C011"), shown("mlr126MEN030F010")})
            ' The date is set directly on the first doctor row's date control, so it must be saved
            ' as the doctor's start date.
            ch.Invoke(Sub() DirectCast(DirectCast(ch.Controls.Find("mlr125MEN030F010", True)(0), XCM.BT_MultiRow).Rows(0).Control("dte009MEN030C011"), XCM.BT_Date).DateValue = #4/2/2024#)
            Assert.Contains("変更を保存", LeaveAndSave(men, ch, 1))
            Assert.Equal("2024/04/02", CDate(TestDb.Scalar("SELECT ATTEND_START_DT FROM MTI_DOCTOR WHERE PATIENT_NO = @p0", P)).ToString("yyyy/MM/dd"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub


    <Fact>
    Public Sub 退院のチェックは終了日と転科でない終了経路を求め_主科が無ければこの科歴を主科にして保存する()
        '入院中の入退院2 の科歴1 (主科でない)
        ResetData(Hsp2, Hsp2Ch1, "UPDATE MTI_CH SET MAIN_DPM_FLG = 0 WHERE HSP_HISTORY_NO = 2")
        Dim th As Thread = Nothing
        Dim men = OpenPatient(th, 2)
        Try
            Dim ch = OpenCh(men, 2, 1)
            ' Queues OK for any error, ticks the discharge check, then returns the message (or "")
            ' and "|" followed by whether the tick stayed. For example, "|True" means no message
            ' and the tick was kept.
            Dim checkOut = Function() Screens.OnUi(ch, Function()
                                                           Dim s = Dialogs.Answer(DialogResult.OK)
                                                           DirectCast(ch.Controls.Find("chk019MEN030F010", True)(0), CheckBox).Checked = True
                                                           Dim msg = s()
                                                           Return If(msg, "") & "|" & DirectCast(ch.Controls.Find("chk019MEN030F010", True)(0), CheckBox).Checked
                                                       End Function)
            ' With no end date the tick is refused with E0016 and undone.
            Assert.Matches("\[E0016\].*\|False$", checkOut())
            Enter(ch, "dte052MEN030F010", "2024/05/10", "txt231MEN030F010")
            ch.Invoke(Sub() DirectCast(ch.Controls.Find("cmb064MEN030F010", True)(0), ComboBox).SelectedValue = "03")
            ' With an end date but end route 03, E0003 is shown and the tick is undone again.
            Assert.Matches("\[E0003\].*\|False$", checkOut())
            ch.Invoke(Sub() DirectCast(ch.Controls.Find("cmb064MEN030F010", True)(0), ComboBox).SelectedValue = "01")
            ' With end route 01 there is no message and the tick stays.
            Assert.Equal("|True", checkOut())
            ' Because the stay had no main-department record, ticking discharge also ticks the
            ' main-department check.
            Assert.True(Screens.OnUi(ch, Function() DirectCast(ch.Controls.Find("chk018MEN030F010", True)(0), CheckBox).Checked))
            Assert.Contains("変更を保存", LeaveAndSave(men, ch, 2))
            Assert.Equal({"-1", "-1", "01"}, {ChValue("OUT_HSP_FLG", 2, 1), ChValue("MAIN_DPM_FLG", 2, 1), ChValue("END_CNL_CD", 2, 1)})
            ' Saving the discharge also sets the history's discharge date to the record's 5/10 end
            ' date.
            Assert.Equal("2024/05/10", CDate(TestDb.Scalar("SELECT OUT_HSP_DT FROM MTI_HSP WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2", P)).ToString("yyyy/MM/dd"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub


    <Fact>
    Public Sub 開始経路を兼科にすると入院の科歴では断り_他の科歴では主科と退院と医療費と終了経路の転科を入れられなくして保存する()
        '入退院1 を科歴1 (4/1～4/5 内科、入院・主科) から科歴2 (4/5 から外科) へ転科 (入院経路の兼科は 09)
        ResetData("UPDATE MTI_HSP SET OUT_HSP_DT = NULL, CHANGE_DEPT_CHK = '1'",
                  "UPDATE MTI_CH SET END_DT = '2024-04-05', END_DAY_AGE = 4, END_CNL_CD = '03', HSP_DAYS = 5, OUT_HSP_FLG = 0",
                  "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DEPT_CD, WARD_CD, START_CNL_CD, START_DT, START_AGE, START_MONTH_AGE, START_DAY_AGE, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) " &
                  "VALUES ('" & P & "', 1, 2, '002', 1, '03', '2024-04-05', 74, 0, 4, 0, 0, 0, 0, 1)")
        Dim th As Thread = Nothing
        Dim men = OpenPatient(th, 2)
        ' Queues OK, then chooses start route 09 and leaves the field, so its validation runs.
        ' Returns the message shown, or Nothing.
        Dim choose = Function(ch As Form) Screens.OnUi(ch, Function()
                                                               Dim s = Dialogs.Answer(DialogResult.OK)
                                                               Enter(ch, "cmb037MEN030F010", "09", "txt231MEN030F010")
                                                               Return s()
                                                           End Function)
        Try
            Dim ch = OpenCh(men, 1, 1)
            ' On the admission record (record 1) route 09 is refused and the combo goes back to
            ' 01.
            Assert.Contains("[E0003]", choose(ch))
            Assert.Equal("01", ValueOf(ch, "cmb037MEN030F010"))
            ' No leaves record 1 without saving the refused change. The wait makes sure the record
            ' screen has closed before the next one opens.
            Screens.OnUi(ch, Function()
                                 Dim s = Dialogs.Answer(DialogResult.No, DialogResult.OK)
                                 Screens.Press(ch, Keys.F12)
                                 Return s()
                             End Function)
            Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN030F010)().Any())
            ch = OpenCh(men, 1, 2)
            ' On record 2 the same choice gives no message.
            Assert.Null(choose(ch))
            ' After the choice, the main-department and discharge checks cannot be entered and the
            ' medical-cost group is hidden.
            Assert.Equal({False, False, False}, Screens.OnUi(ch, Function() New Boolean() {DirectCast(ch.Controls.Find("chk018MEN030F010", True)(0), XCM.BT_CheckBox).CanInput,
                                                                                          DirectCast(ch.Controls.Find("chk019MEN030F010", True)(0), XCM.BT_CheckBox).CanInput,
                                                                                          ch.Controls.Find("grp071MEN030F010", True)(0).Visible}))
            '兼科の科歴の終了経路は転科にできない
            Assert.Contains("[E0003]", Screens.OnUi(ch, Function()
                                                           Dim s = Dialogs.Answer(DialogResult.OK)
                                                           Enter(ch, "cmb064MEN030F010", "03", "txt231MEN030F010")
                                                           Return s()
                                                       End Function))
            ' The refused end route leaves the combo with no selection, read as "".
            Assert.Equal("", ValueOf(ch, "cmb064MEN030F010"))
            Assert.Contains("変更を保存", LeaveAndSave(men, ch, 2))
            ' The end route is saved as NULL, which ChValue returns as "".
            Assert.Equal({"09", ""}, {ChValue("START_CNL_CD", 1, 2), ChValue("END_CNL_CD", 1, 2)})
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub


    <Fact>
    Public Sub 登録状況を完了にすると完了日と登録者にサインインしている職員が入り保存される()
        '職員コードでサインインする利用者 (C001)
        ResetData(Hsp2, Hsp2Ch1, "INSERT INTO XTM_USER (USER_ID, USER_NM, STAFF_CD) VALUES ('C001', '鈴木　一郎', 'C001')",
                  "INSERT INTO XTM_USER_AUTHORITY (USER_ID, AUTHORITY_CD) SELECT 'C001', AUTHORITY_CD FROM XTM_USER_AUTHORITY WHERE USER_ID = 'admin'")
        ' The /user:C001 argument signs in as that user before opening the selection screen for
        ' the patient.
        Dim th = Screens.Start("/user:C001", "MEN010F010", P)
        Dim men = Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso DirectCast(f.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow).RowCount = 2)
        Try
            Dim ch = OpenCh(men, 2, 1)
            Enter(ch, "cmb240MEN030F010", "9", "txt231MEN030F010")
            ' Choosing status 9 fills the completion date with today and the registrant with the
            ' signed-in staff code.
            Assert.Equal({Today.ToString("yyyy/MM/dd"), "C001"}, {ValueOf(ch, "dte243MEN030F010"), ValueOf(ch, "cmb245MEN030F010")})
            Assert.Contains("変更を保存", LeaveAndSave(men, ch, 2))
            Assert.Equal({"9", "C001", Today.ToString("yyyy/MM/dd")}, {ChValue("REG_STATUS_CD", 2, 1), ChValue("REG_PERSON_CD", 2, 1), CDate(ChValue("REG_FINISHED_DT", 2, 1)).ToString("yyyy/MM/dd")})
        Finally
            Screens.EndProgram(men, th)
            ' Clears the login id set by the /user start, so later tests do not run as C001.
            XCM.clsSysMst.setLoginId(Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub 登録者の設定方式が1なら_登録状況を変えて保存すると空の登録者にサインインしている職員が入る()
        ' Registrant setting 1 for this test.
        ResetData(Hsp2, Hsp2Ch1, "UPDATE XTM_ENV SET ENV_VALUE = '1' WHERE ENV_KEY = 'eREGIST_PERSON_SET'",
                  "INSERT INTO XTM_USER (USER_ID, USER_NM, STAFF_CD) VALUES ('C001', '鈴木　一郎', 'C001')",
                  "INSERT INTO XTM_USER_AUTHORITY (USER_ID, AUTHORITY_CD) SELECT 'C001', AUTHORITY_CD FROM XTM_USER_AUTHORITY WHERE USER_ID = 'admin'")
        Dim th = Screens.Start("/user:C001", "MEN010F010", P)
        Dim men = Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso DirectCast(f.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow).RowCount = 2)
        Try
            Dim ch = OpenCh(men, 2, 1)
            Enter(ch, "cmb240MEN030F010", "9", "txt231MEN030F010")
            ' Under setting 1 the registrant combo stays blank on screen after the status change.
            Assert.Equal("", ValueOf(ch, "cmb245MEN030F010"))
            Assert.Contains("変更を保存", LeaveAndSave(men, ch, 2))
            ' The blank registrant is still saved as the signed-in staff code.
            Assert.Equal({"9", "C001"}, {ChValue("REG_STATUS_CD", 2, 1), ChValue("REG_PERSON_CD", 2, 1)})
        Finally
            Screens.EndProgram(men, th)
            XCM.clsSysMst.setLoginId(Nothing)
        End Try
    End Sub


    <Fact>
    Public Sub 同一疾病の再入院の前回退院日を前回退院日選択で選んだ科歴の終了日にして保存する()
        '入退院1 は科歴1 (4/1～4/5) から科歴2 (4/5～4/10 退院) へ転科、入退院2 (5/1 から入院中)
        ResetData(Hsp2, Hsp2Ch1,
                  "UPDATE MTI_CH SET END_DT = '2024-04-05', END_DAY_AGE = 4, END_CNL_CD = '03', HSP_DAYS = 5, OUT_HSP_FLG = 0 WHERE HSP_HISTORY_NO = 1",
                  "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DEPT_CD, WARD_CD, START_CNL_CD, START_DT, START_AGE, START_MONTH_AGE, START_DAY_AGE, END_DT, END_CNL_CD, END_AGE, END_MONTH_AGE, END_DAY_AGE, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) " &
                  "VALUES ('" & P & "', 1, 2, '002', 1, '03', '2024-04-05', 74, 0, 4, '2024-04-10', '01', 74, 0, 9, 6, 0, 0, -1, 9)")
        Dim th As Thread = Nothing
        ' Three rows: two records for history 1 and one for history 2.
        Dim men = OpenPatient(th, 3)
        Try
            Dim ch = OpenCh(men, 2, 1)
            ' Ticking same-disease readmission fills in the last discharge date, 4/10, from
            ' history 1.
            ch.Invoke(Sub() DirectCast(ch.Controls.Find("chk100MEN030F010", True)(0), CheckBox).Checked = True)
            Assert.Equal("2024/04/10", ValueOf(ch, "dte102MEN030F010"))   '直前の退院日
            Screens.Click(ch, "btn101MEN030F010")
            Dim last = Screens.WaitForm(Of MEN.MEN030F040)()
            '入退院1 を選び、その科歴1 (4/5 に終了) を選んで科歴で確定 (Func2)
            last.Invoke(Sub()
                            ' Selects history 1, then the record row whose end date shows
                            ' 2024/04/05. Both CurrentCell and Selected are set on that row.
                            DirectCast(last.Controls.Find("dgv009MEN030F040", True)(0), DataGridView).Rows(0).Selected = True
                            Dim dgv = DirectCast(last.Controls.Find("dgv016MEN030F040", True)(0), DataGridView)
                            Dim row = dgv.Rows.Cast(Of DataGridViewRow)().First(Function(r) Convert.ToString(r.Cells("c05016MEN030F040").FormattedValue) = "2024/04/05")
                            dgv.CurrentCell = row.Cells(0)
                            row.Selected = True
                        End Sub)
            ' Confirming with btn007 returns that record's end date to the readmission field in
            ' place of 4/10.
            Screens.Click(last, "btn007MEN000F010")
            Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled)
            Assert.Equal("2024/04/05", ValueOf(ch, "dte102MEN030F010"))
            Assert.Contains("変更を保存", LeaveAndSave(men, ch, 3))
            Assert.Equal({"-1", "2024/04/05"}, {ChValue("DISEASE_READMISSION_FLG", 2, 1), CDate(ChValue("SAME_DISEASE_LAST_HSP_DT", 2, 1)).ToString("yyyy/MM/dd")})
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

#End Region


#Region "医療費 (MEN020F030・MEN020F050・MEN020F060)"

    <Fact>
    Public Sub 医療費明細の一覧でF4で直した明細とF5で消した明細が入退院のF7で保存される()
        '医療費の入力 2 (明細): 入院期間 (4/1～4/10) の明細 2 日分
        ResetData("UPDATE XTM_ENV SET ENV_VALUE = '2' WHERE ENV_KEY IN ('ENV15', 'MEN_EDIT_HOSP_FLAG')",
                  "INSERT INTO MTI_MED_COST_DETAILS (PATIENT_NO, MED_COST_DATE, SERIAL_NO, MED_COST01) VALUES ('" & P & "', '2024-04-02', 1, 100), ('" & P & "', '2024-04-03', 1, 70)")
        Dim th As Thread = Nothing
        Dim men = OpenPatient(th, 1)
        Try
            ' Opens the history screen, then its cost total screen, then the detail list. Each
            ' step waits for the new form.
            Screens.Click(men, "btn009MEN000F010")
            Dim hsp = Screens.WaitForm(Of MEN.MEN020F010)()
            Screens.Click(hsp, "btn016MEN020F010")
            Dim cost = Screens.WaitForm(Of MEN.MEN020F030)()
            Screens.Click(cost, "btn001MEN020F030")
            Dim list = Screens.WaitForm(Of MEN.MEN020F050)()
            ' Sets CurrentCell, which is what moves the grid's current row for F4 and F5.
            Dim selectRow = Sub(i As Integer) list.Invoke(Sub()
                                                               Dim dgv = DirectCast(list.Controls.Find("dgv008MEN020F050", True)(0), DataGridView)
                                                               dgv.CurrentCell = dgv.Rows(i).Cells(0)
                                                           End Sub)
            Dim rows = Function() Screens.OnUi(list, Function() DirectCast(list.Controls.Find("dgv008MEN020F050", True)(0), DataGridView).RowCount)
            Assert.Equal(2, rows())
            '4/2 の明細を直す
            selectRow(0)
            Screens.Press(list, Keys.F4)
            Dim day = Screens.WaitForm(Of MEN.MEN020F060)()
            Assert.Equal("100", ValueOf(day, "num009MEN020F060"))
            ' The 4/2 detail goes from 100 to 150. F7 keeps it and F12 goes back to the list.
            day.Invoke(Sub() day.Controls.Find("num009MEN020F060", True)(0).Text = "150")
            Screens.Press(day, Keys.F7)
            Screens.Press(day, Keys.F12)
            Screens.WaitForm(Of MEN.MEN020F050)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN020F060)().Any())
            '4/3 の明細を消す
            selectRow(1)
            ' F5 removes the current row at once with no question, so the list drops to 1 row.
            Screens.Press(list, Keys.F5)
            Assert.Equal(1, rows())
            Screens.Press(list, Keys.F12)
            ' The total screen must recompute to 150 (the edited 4/2 only, the 70 is gone), not
            ' 100 + 70.
            Screens.WaitForm(Of MEN.MEN020F030)(Function(f) f.Enabled AndAlso f.Controls.Find("num010MEN020F030", True)(0).Text = "150")
            Screens.Press(cost, Keys.F7)
            Screens.Press(cost, Keys.F12)
            Screens.WaitForm(Of MEN.MEN020F010)(Function(f) f.Enabled AndAlso f.Controls.Find("num017MEN020F010", True)(0).Text = "150")
            ' The details are written by the history screen's F7. The table then holds only the
            ' 4/2 row with serial 1 and 150.
            Screens.Press(hsp, Keys.F7)
            Assert.Equal({"2024/04/02,1,150"}, TestDb.Query("SELECT CONVERT(varchar, MED_COST_DATE, 111), SERIAL_NO, MED_COST01 FROM MTI_MED_COST_DETAILS WHERE PATIENT_NO = @p0", P).
                         Rows.Cast(Of DataRow).Select(Function(r) String.Join(",", r.ItemArray)).ToArray())
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub


    <Fact>
    Public Sub 医療費の入力が３なら入退院の医療費合計は登録済みの医療費を参照で開く()
        ' ENV15 3, and a stay-level total stored with record number 0.
        ResetData("UPDATE XTM_ENV SET ENV_VALUE = '3' WHERE ENV_KEY = 'ENV15'",
                  "INSERT INTO MTI_MED_COST (PATIENT_NO, HSP_HISTORY_NO, CH_NO, MED_COST01, MED_COST02) VALUES ('" & P & "', 1, 0, 1000, 2000)")
        Dim th As Thread = Nothing
        Dim men = OpenPatient(th, 1)
        Try
            Screens.Click(men, "btn009MEN000F010")
            Dim hsp = Screens.WaitForm(Of MEN.MEN020F010)()
            Screens.Click(hsp, "btn016MEN020F010")
            Dim cost = Screens.WaitForm(Of MEN.MEN020F030)()
            Assert.Equal({"1000", "2000"}, {ValueOf(cost, "num010MEN020F030"), ValueOf(cost, "num013MEN020F030")})
            ' The stored amounts are shown, but input is off and btn015 is hidden, unlike the
            ' direct-input setting.
            Assert.False(Screens.OnUi(cost, Function() DirectCast(cost.Controls.Find("num010MEN020F030", True)(0), XCM.BT_Number).CanInput OrElse cost.Controls.Find("btn015MEN000F010", True)(0).Visible))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

#End Region


#Region "チェック処理 (MEN010F060)"

    <Fact>
    Public Sub チェック処理は全解除で選択を外し_閉じると選んだチェックを覚えて次に開いたとき戻す()
        ResetData()
        Dim th As Thread = Nothing
        Dim men = OpenPatient(th, 1)
        Try
            ' On the selection screen btn006 opens the check screen. On the check screen the same
            ' button name means select all and btn007 means clear all.
            Screens.Click(men, "btn006MEN000F010")
            Dim chk = Screens.WaitForm(Of MEN.MEN010F060)()
            ' Reads the two checkboxes that are compared before and after reopening.
            Dim boxes = Function(f As Form) Screens.OnUi(f, Function() New Boolean() {DirectCast(f.Controls.Find("chk019MEN010F060", True)(0), CheckBox).Checked,
                                                                                     DirectCast(f.Controls.Find("chk020MEN010F060", True)(0), CheckBox).Checked})
            Screens.Click(chk, "btn006MEN000F010")     '全選択
            Assert.Equal({True, True}, boxes(chk))
            Screens.Click(chk, "btn007MEN000F010")     '全解除
            Assert.Equal({False, False}, boxes(chk))
            ' Leaves only chk020 ticked before closing with F12, so that choice is the one to be
            ' remembered.
            chk.Invoke(Sub() DirectCast(chk.Controls.Find("chk020MEN010F060", True)(0), CheckBox).Checked = True)
            Screens.Press(chk, Keys.F12)
            Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN010F060)().Any())
            Screens.Click(men, "btn006MEN000F010")
            ' The Not IsDisposed condition keeps the wait from returning the check screen that was
            ' just closed.
            chk = Screens.WaitForm(Of MEN.MEN010F060)(Function(f) Not f.IsDisposed)
            Assert.Equal({False, True}, boxes(chk))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

#End Region

End Class
