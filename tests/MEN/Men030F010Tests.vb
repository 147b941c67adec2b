' 科歴 (MEN030F010) の追加・修正、科歴の削除・複写・番号変更 (MEN010F010 から) の仕事。
' プログラムの入口から MEN010F010 を患者番号で開き、キーで科歴の画面を開いて離れる (離れると保存する)。
Imports System.Windows.Forms

Public Class Men030F010Tests

    Private Const P As String = "0000001234"

    ''' <summary>テストのデータ: 患者1人、入院1件 (入院中)、その入院の科歴1件 (内科、外来から入院)</summary>
    Private Shared Sub ResetData(ParamArray more() As String)
        TestDb.Reset(
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　太郎', 'シケン　タロウ', '1', '1950-04-01')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_CNL_CD, HSP_DT, HSP_AGE) VALUES ('" & P & "', 1, 'B0001', '001', 1, '01', '2024-04-01', 74)",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_CNL_CD, START_DT, START_AGE, START_MONTH_AGE, START_DAY_AGE, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 1, 1, 'B0001', '001', 1, '01', '2024-04-01', 74, 0, 0, 1, -1, -1, 0, 1)")
        For Each s In more
            TestDb.Exec(s)
        Next
    End Sub

    ''' <summary>科歴1を 4/5 に転科で終える</summary>
    Private Const EndCh1ByTransfer As String = "UPDATE MTI_CH SET END_DT = '2024-04-05', END_AGE = 74, END_DAY_AGE = 4, END_CNL_CD = '03', HSP_DAYS = 5 WHERE CH_NO = 1"

    ''' <summary>MEN010F010 を他システムからの起動で開き、科歴一覧が n 行になるのを待つ</summary>
    Private Shared Function OpenPatient(ByVal th As Threading.Thread, ByVal rows As Integer) As MEN.MEN010F010
        Return Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso DirectCast(f.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow).RowCount = rows)
    End Function

    ''' <summary>画面でキーを押し、出たメッセージボックスに答える。出たメッセージ (タイトル|本文) を返す (画面が閉じても読めるよう、開いたままの men のスレッドで)</summary>
    Private Shared Function PressAnswer(ByVal men As Form, ByVal f As Form, ByVal key As Keys, ByVal answer As DialogResult) As String
        Dim shown = Screens.OnUi(men, Function() Dialogs.Answer(answer))
        Screens.Press(f, key)
        Return Screens.OnUi(men, Function() shown())
    End Function

    ''' <summary>入力欄に値を入れる (コンボはコードを選ぶ)</summary>
    Private Shared Sub SetValue(ByVal f As Form, ByVal name As String, ByVal value As String)
        f.Invoke(Sub()
                     Dim c = f.Controls.Find(name, True)(0)
                     If TypeOf c Is ComboBox Then DirectCast(c, ComboBox).SelectedValue = value Else c.Text = value
                 End Sub)
    End Sub

    <Fact>
    Public Sub 科歴をF3で追加し診療科を選んでF12で離れると科歴と入院が登録される()
        ResetData(EndCh1ByTransfer)
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = OpenPatient(th, 1)
        Try
            Screens.Press(men, Keys.F3)
            Dim ch = Screens.WaitForm(Of MEN.MEN030F010)()
            '新しい科歴は前の科歴の終了日から転科で始まる
            Assert.Equal({1, 2}, Screens.OnUi(ch, Function() New Integer() {ch.HspHistoryNo, ch.ChNo}))
            Assert.Equal("2024/04/05", Screens.TextOf(ch, "dte025MEN030F010"))
            Assert.Equal("03", Screens.TextOf(ch, "cmb037MEN030F010"))
            SetValue(ch, "cmb021MEN030F010", "002")
            Assert.Contains("変更を保存", PressAnswer(men, ch, Keys.F12, DialogResult.Yes))
            OpenPatient(th, 2)
            Dim r = TestDb.Query("SELECT DEPT_CD, START_DT, START_CNL_CD, HSP_FLG, MAIN_DPM_FLG FROM MTI_CH WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 1 AND CH_NO = 2", P).Rows(0)
            Assert.Equal({"002", "2024/04/05", "03", "0", "0"}, {CStr(r(0)), CDate(r(1)).ToString("yyyy/MM/dd"), CStr(r(2)), CStr(r(3)), CStr(r(4))})
            '入院は科歴から作り直される (転科の科歴があれば転科あり)
            Assert.Equal("1", CStr(TestDb.Scalar("SELECT CHANGE_DEPT_CHK FROM MTI_HSP WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 1", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 科歴をF4で開きコメントを変えてF12で離れると保存される()
        ResetData()
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = OpenPatient(th, 1)
        Try
            Screens.Press(men, Keys.F4)
            Dim ch = Screens.WaitForm(Of MEN.MEN030F010)()
            Assert.Equal({"2024/04/01", "01"}, {Screens.TextOf(ch, "dte025MEN030F010"), Screens.TextOf(ch, "cmb037MEN030F010")})
            SetValue(ch, "txt231MEN030F010", "転科予定")
            Assert.Contains("変更を保存", PressAnswer(men, ch, Keys.F12, DialogResult.Yes))
            OpenPatient(th, 1)
            Assert.Equal("転科予定", CStr(TestDb.Scalar("SELECT COMMENT FROM MTI_CH WHERE PATIENT_NO = @p0 AND CH_NO = 1", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

End Class
