' MEN080～MEN140 の一巡で直したこと。DPC の画面はライセンスの確認の後の処理から開く: 入退院 (MEN020F010) の DPC 登録の処理
' (Func1～3Proc) で ＤＰＣ選択 (MEN020F070) を開き、F3 新規で入院の様式年の登録画面を開く。
Imports System.Threading
Imports System.Windows.Forms

Public Class SweepMen080To140Tests

    Private Const P As String = "0000006101"

    ''' <summary>女性の患者1人、退院日 outDt の10日の入退院 (内科) と科歴</summary>
    Private Shared Sub ResetData(ByVal outDt As String, ParamArray more() As String)
        TestDb.Reset({
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　花子', 'シケン　ハナコ', '2', '1960-05-01')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS) VALUES ('" & P & "', 1, 'B0001', '001', 1, DATE_SUB('" & outDt & "', INTERVAL 9 DAY), '" & outDt & "', 10)",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_DT, END_DT, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 1, 1, 'B0001', '001', 1, DATE_SUB('" & outDt & "', INTERVAL 9 DAY), '" & outDt & "', 10, -1, -1, -1, 9)"}.Concat(more).ToArray())
    End Sub

    ''' <summary>キーを押し、その後のメッセージボックスに順に答えて、画面 T が条件になるまで待つ。出たメッセージを msgs に返す</summary>
    Private Shared Function PressWait(Of T As Form)(ByVal f As Form, ByVal key As Keys, ByVal cond As Func(Of T, Boolean), ByRef msgs As String, ParamArray answers() As DialogResult) As T
        Dim shown = Screens.OnUi(f, Function()
                                        Dim a = Dialogs.Answer(answers)
                                        Screens.Press(f, key)
                                        Return a
                                    End Function)
        Try
            Return Screens.WaitForm(Of T)(cond)
        Finally
            msgs = shown()
        End Try
    End Function

    ''' <summary>MEN をこの患者で起動して入退院を開き、DPC 登録の処理 n を呼んで ＤＰＣ選択の F3 新規で登録画面を開く</summary>
    Private Shared Function OpenNew(Of T As Form)(ByVal n As Integer, ByRef th As Thread, ByRef men As MEN.MEN010F010) As T
        men = Screens.OpenPatient(P, th)
        Screens.Click(men, "btn009MEN000F010")
        Dim hsp = Screens.WaitForm(Of MEN.MEN020F010)()
        Screens.OnUi(hsp, Function() CallByName(hsp, "Func" & n & "Proc", CallType.Method))
        Dim sel = Screens.WaitForm(Of MEN.MEN020F070)(Function(f) f.Enabled)
        Return PressWait(Of T)(sel, Keys.F3, Function(f) f.Enabled, Nothing, DialogResult.Yes)
    End Function

    ''' <summary>コンボの選択肢の名称 (/ 区切り)</summary>
    Private Shared Function Items(ByVal f As Form, ByVal cmb As String) As String
        Return Screens.OnUi(f, Function() String.Join("/", DirectCast(DirectCast(f.Controls.Find(cmb, True)(0), ComboBox).DataSource, DataTable).Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(1)))))
    End Function

    <Fact>
    Public Sub DPC2014_親の再入院調査は再入院の事由_登録Bの子の再転棟調査は再転棟の種別と事由を選び_閉じると枝番002に登録して入退院へ戻る()
        ' 2014 年度、同一疾患の前回退院から4日の再入院
        ResetData("2015-06-10", "UPDATE MTI_HSP SET SAME_DISEASE_LAST_HSP_DT = '2015-05-28'")
        For Each n In {1, 3}
            Dim th As Thread = Nothing, men As MEN.MEN010F010 = Nothing
            Try
                Dim ent = OpenNew(Of MEN.MEN130F050)(n, th, men)
                '調査のタブは最後のタブ (F10 で移る)
                Screens.OnUi(ent, Function()
                                      Dim tab = DirectCast(ent.Controls.Find("tab001MEN130F040", True)(0), TabControl)
                                      tab.SelectedIndex = tab.TabCount - 1
                                      Return True
                                  End Function)
                If n = 1 Then
                    Screens.Enter(ent, "cmb127MEN130F050", "2")
                    Assert.Contains("患者のQOL向上のため一時帰宅したため", Items(ent, "cmb130MEN130F050"))
                Else
                    Assert.Equal("計画的再転棟/予期された再転棟/予期せぬ再転棟", Items(ent, "cmb133MEN130F050"))
                    Screens.Enter(ent, "cmb133MEN130F050", "2")
                    Assert.Contains("患者のQOL向上のため一時転棟したため", Items(ent, "cmb136MEN130F050"))
                    Screens.Enter(ent, "cmb136MEN130F050", "4")
                    '閉じる: 必須の欠けはエラー一覧へ → このまま登録する
                    Dim msgs As String = Nothing
                    PressWait(Of MEN.MEN020F010)(ent, Keys.F12, Function(h) h.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN020F070)().Any(), msgs, DialogResult.Yes)
                    Assert.Contains("このまま登録", msgs)
                    Assert.Equal("2014002,2,4", String.Join(",", TestDb.Query("SELECT MODEL_YEAR, DPC_043, DPC_044 FROM MTI_DPC WHERE PATIENT_NO = @p0", P).Rows(0).ItemArray))
                End If
            Finally
                Screens.EndProgram(men, th)
            End Try
        Next
    End Sub

End Class
