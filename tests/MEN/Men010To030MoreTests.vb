' 入退院歴選択 (MEN010F010) と科歴 (MEN030F010) の、ほかのテストで通らない仕事: 患者終了のチェック、貸出情報の表示と前回値、
' 科歴の画面で直近の科歴から写すボタン、郵便番号からの住所、在院日数、救命救急へ、医療費合計。
' プログラムの入口から患者番号で起動し (他システムから)、画面のボタンとキーを押す。
Imports System.Threading
Imports System.Windows.Forms

Public Class Men010To030MoreTests

    Private Const P As String = "0000003003"

    ''' <summary>テストのデータ: 患者1人、退院済みの入退院1件 (4/1～4/10 内科) とその科歴1件</summary>
    Private Shared Sub ResetData(ParamArray more() As String)
        TestDb.Reset(New String() {
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　次郎', 'シケン　ジロウ', '1', '1950-04-01')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS) VALUES ('" & P & "', 1, 'B0001', '001', 1, '2024-04-01', '2024-04-10', 10)",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_CNL_CD, START_DT, START_AGE, END_DT, END_CNL_CD, END_AGE, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 1, 1, 'B0001', '001', 1, '01', '2024-04-01', 74, '2024-04-10', '01', 74, 10, -1, -1, -1, 9)"
        }.Concat(more).ToArray())
    End Sub

#Region "操作の手段"

    ''' <summary>他システムからの起動でこの患者の入退院歴選択を開き、科歴一覧が rows 行になるのを待つ</summary>
    Private Shared Function OpenPatient(ByRef th As Thread, ByVal rows As Integer) As MEN.MEN010F010
        th = Screens.Start("MEN010F010", P)
        Return Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso DirectCast(f.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow).RowCount = rows)
    End Function

    ''' <summary>条件が成り立つまで待つ</summary>
    Private Shared Sub WaitUntil(ByVal cond As Func(Of Boolean), ByVal what As String)
        Dim sw = Diagnostics.Stopwatch.StartNew()
        While Not cond()
            If sw.ElapsedMilliseconds > 30000 Then Throw New TimeoutException(what)
            Thread.Sleep(100)
        End While
    End Sub

    ''' <summary>
    ''' キーを押し、その後で (子画面の戻りなど、後から画面のスレッドで) 出るメッセージボックスに順に答える。
    ''' 答え終わるのを待ち、出たメッセージ (タイトル|本文、改行区切り) を返す
    ''' </summary>
    Private Shared Function PressAnswerLater(ByVal f As Form, ByVal key As Keys, ParamArray answers() As DialogResult) As String
        Dim shown = Screens.OnUi(f, Function()
                                        Dim s = Dialogs.Answer(answers)
                                        Screens.Press(f, key)
                                        Return s
                                    End Function)
        '後から出るメッセージボックスが開き、答えられて閉じるまで
        Screens.OnUi(f, Function() True)
        WaitUntil(Function() Screens.OnUi(f, Function() Not Application.OpenForms.Cast(Of Form)().Any(Function(m) m.GetType().Name.Contains("MessageBox"))), "メッセージボックスが閉じない")
        Return Screens.OnUi(f, Function() shown())
    End Function

    ''' <summary>画面のコントロール (コンボは選んだ値、それ以外は表示文字)</summary>
    Private Shared Function ValueOf(ByVal f As Form, ByVal name As String) As String
        Return Screens.OnUi(f, Function()
                                   Dim c = f.Controls.Find(name, True)(0)
                                   Return If(TypeOf c Is ComboBox, Convert.ToString(DirectCast(c, ComboBox).SelectedValue), c.Text)
                               End Function)
    End Function

#End Region

#Region "入退院歴選択 (MEN010F010)"

    <Fact>
    Public Sub 患者終了は入退院の日付の順が誤っていればエラー一覧を出して終えるかを聞き_いいえなら患者を残す()
        '入退院2 の入院日 (4/8) が入退院1 の退院日 (4/10) より前
        ResetData("INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT) VALUES ('" & P & "', 2, '002', 2, '2024-04-08', '2024-04-20')",
                  "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DEPT_CD, WARD_CD, START_DT, END_DT, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 2, 1, '002', 2, '2024-04-08', '2024-04-20', -1, -1, -1, 9)")
        Dim th As Thread = Nothing
        Dim men = OpenPatient(th, 2)
        Try
            Assert.Contains("エラーがあります。終了", PressAnswerLater(men, Keys.F12, DialogResult.No))
            Dim err = Screens.WaitForm(Of XCM.XCM020F010)()
            Assert.Equal({"E0021"}, LookupOwner.Column(err, "dgv004XCM020F010", "MSG_CD"))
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
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 貸出情報を表示するで科歴一覧に貸出の列を出し_個人情報の選択と共に次の起動で戻る()
        ResetData()
        Dim th As Thread = Nothing
        Dim men = OpenPatient(th, 1)
        Dim lendShown = Function(m As Form) Screens.OnUi(m, Function()
                                                                 Dim row = DirectCast(m.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow).Rows(0)
                                                                 Return row.Control("lbl031MEN010C013").Visible AndAlso Not row.Control("lbl037MEN010C013").Visible
                                                             End Function)
        Try
            Assert.False(lendShown(men))
            men.Invoke(Sub()
                           DirectCast(men.Controls.Find("chk015MEN010F010", True)(0), CheckBox).Checked = True
                           DirectCast(men.Controls.Find("rdo010MEN010F010", True)(0), RadioButton).Checked = True
                       End Sub)
            Assert.True(lendShown(men))
            Screens.Press(men, Keys.F12)
            Assert.True(th.Join(30000))
        Finally
            Screens.EndProgram(men, th)
        End Try
        men = OpenPatient(th, 1)
        Try
            Assert.True(lendShown(men))
            Assert.True(Screens.OnUi(men, Function() DirectCast(men.Controls.Find("rdo010MEN010F010", True)(0), RadioButton).Checked))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

#End Region

End Class
