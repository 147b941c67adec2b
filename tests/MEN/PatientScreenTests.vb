' 患者の画面の仕事: 入退院の削除と死亡情報、既存の入退院への科歴複写と貸出、保存前に選んだ病棟の救命救急へ、
' 画面のエラーのメッセージの後の患者終了 (エラーがあって「はい」でプログラムが終わる)。他システムからの起動で患者を開く。
Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' Exercises the patient screen opened from another system through Screens.OpenPatient or
''' Screens.OpenCh. Each test seeds two discharged admissions and adds its own rows. It then drives
''' buttons and keys with dialog answers set in advance and checks the database directly with SQL.
''' Rows flattens a query into one string so a whole result can be compared at once. Tests that
''' remove the last admission or answer the end-of-patient error check that the program thread
''' itself exits.
''' </summary>
Public Class PatientScreenTests

    Private Const P As String = "0000004004"

    ''' <summary>テストのデータ: 患者1人、退院済みの入退院2件 (1: 4月 内科、2: 6月 外科) と各々の科歴1件</summary>
    Private Shared Sub ResetData(ParamArray more() As String)
        ' The statements in more run after the base rows, so a test can UPDATE seeded rows as well
        ' as add new ones.
        TestDb.Reset({
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　四郎', 'シケン　シロウ', '1', '1950-04-01')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS) VALUES ('" & P & "', 1, 'B0001', '001', 1, '2024-04-01', '2024-04-10', 10), ('" & P & "', 2, 'B0002', '002', 2, '2024-06-01', '2024-06-20', 20)",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_DT, END_DT, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 1, 1, 'B0001', '001', 1, '2024-04-01', '2024-04-10', 10, -1, -1, -1, 9), ('" & P & "', 2, 1, 'B0002', '002', 2, '2024-06-01', '2024-06-20', 20, -1, -1, -1, 9)"
        }.Concat(more).ToArray())
    End Sub

    Private Shared Function Rows(ByVal sql As String) As String
        ' Items are joined with commas and rows with semicolons, e.g. rows (1,1,001) and (1,2,002)
        ' give "1,1,001;1,2,002"; P is the only parameter, bound to @p0.
        Return String.Join(";", TestDb.Query(sql, P).Rows.Cast(Of DataRow)().Select(Function(r) String.Join(",", r.ItemArray)))
    End Function

    <Fact>
    Public Sub 入退院の削除は死亡退院でなければ死亡情報を残し_残る唯一の死亡退院を消すと死亡情報を消す()
        '入退院1 が死亡退院 (主科の終了転帰が死亡)
        ResetData("UPDATE MTI_CH SET END_OUTCOME_CD = '03' WHERE PATIENT_NO = '" & P & "' AND HSP_HISTORY_NO = 1",
                  "INSERT INTO MTI_DEATH (PATIENT_NO, DEATH_DT, DEATH_LCT_CD) VALUES ('" & P & "', '2024-04-10', '1')")
        ' A lambda, so every call re-counts the death rows at that moment.
        Dim death = Function() Convert.ToInt32(TestDb.Scalar("SELECT COUNT(*) FROM MTI_DEATH WHERE PATIENT_NO = @p0", P))
        Dim th As Thread = Nothing
        Dim men = Screens.OpenPatient(P, th)
        Try
            '選ばれている入退院2 (死亡退院でない) を削除
            Assert.Contains("[Q0005]", Screens.Click(men, "btn010MEN000F010", DialogResult.Yes))
            Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso Screens.ListRows(f, "mlr025MEN010F010") = 1)
            Assert.Equal("1", Rows("SELECT HSP_HISTORY_NO FROM MTI_HSP WHERE PATIENT_NO = @p0"))
            ' The death row must survive because admission 2 is not the death discharge.
            Assert.Equal(1, death())
            '死亡退院の入退院1 を削除: 入退院が無くなり、他システムからの起動なのでプログラムが終わる
            Assert.Contains("[Q0005]", Screens.Click(men, "btn010MEN000F010", DialogResult.Yes))
            ' Removing admission 1 leaves no admissions, and in this launch mode the program
            ' thread must then end, taking the death row with it.
            Assert.True(th.Join(30000))
            Assert.Equal(0, death())
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 科歴複写は複写先の入退院にも入院単位の貸出があれば複写元の入院単位の貸出を写さずに科歴と科歴の貸出を写す()
        ' Both admissions have an admission-level lending item (CH_NO 0), so the target's own row
        ' 一 must stay and only the department lending 科 is copied, under the new CH_NO 2.
        ResetData("INSERT INTO MTI_LENDITM (PATIENT_NO, HSP_HISTORY_NO, CH_NO) VALUES ('" & P & "', 1, 0), ('" & P & "', 2, 0)",
                  "INSERT INTO MTI_LEND (PATIENT_NO, HSP_HISTORY_NO, CH_NO, LENDSERIAL_NO, BORROWER_NM) VALUES ('" & P & "', 1, 0, 1, '一'), ('" & P & "', 2, 0, 1, '二'), ('" & P & "', 2, 1, 1, '科')")
        Dim th As Thread = Nothing
        Dim men = Screens.OpenPatient(P, th)
        Try
            '選ばれている入退院2 の科歴1 を、複写先の既定 (一覧の最初の入退院1) へ
            Screens.Press(men, Keys.F6)
            Dim copy = Screens.WaitForm(Of MEN.MEN010F030)()
            ' The copy target defaults to admission 1, the first in the list.
            Assert.Equal("1", Screens.TextOf(copy, "num009MEN010F030"))
            Assert.Equal("科歴複写 - 確認 [Q0005]|科歴を複写しますか？", Screens.PressAnswerThenOk(copy, Keys.F7, DialogResult.Yes))
            ' Three rows are expected: the two seeded department histories plus the copy.
            Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso Screens.ListRows(f, "mlr025MEN010F010") = 3)
            Assert.Equal("1,1,001;1,2,002", Rows("SELECT HSP_HISTORY_NO, CH_NO, DEPT_CD FROM MTI_CH WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 1 ORDER BY CH_NO"))
            Assert.Equal("1,0,1,一;1,2,1,科", Rows("SELECT HSP_HISTORY_NO, CH_NO, LENDSERIAL_NO, BORROWER_NM FROM MTI_LEND WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 1 ORDER BY CH_NO"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 救命救急へは保存前に病棟の一覧で選んだ重症度のある病棟を救命救急として登録する()
        ' Ward 3 has SEVERE_DIV '1', and admission 2 has one ward stay ending 2024-06-05.
        ResetData("INSERT INTO MTM_WARD (WARD_CD, DSPORDER, SEVERE_DIV, WARD_NM, WARD_RNM) VALUES (3, 3, '1', 'ICU', 'ICU')",
                  "INSERT INTO MTI_WARD (PATIENT_NO, HSP_HISTORY_NO, CH_NO, WARD_SERIAL_NO, MAIN_WARD_FLG, WARD_CD, WARD_DAYS, WARD_START_DT, WARD_END_DT) VALUES ('" & P & "', 2, 1, 1, -1, 2, 5, '2024-06-01', '2024-06-05')")
        Dim th As Thread = Nothing
        Dim men As MEN.MEN010F010 = Nothing
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            '病棟の一覧の空の行で ICU を選ぶ (開始日は前の病棟の終了日、終了日は退院日が入る)
            ch.Invoke(Sub() DirectCast(ch.Controls.Find("mlr126MEN030F010", True)(0), XCM.BT_MultiRow).Rows(1).Control("cmb003MEN030C013").Text = "3")
            Assert.Contains("[I0014]", Screens.Click(ch, "btn127MEN030F010"))
            ' Style 111 gives yyyy/mm/dd: entering is the previous ward's 06/05 end, leaving is
            ' the 06/20 discharge, and the severity is 1.
            Assert.Equal("1,2024/06/05,2024/06/20,1", Rows("SELECT EMERGENCY_SERIAL_NO, CONVERT(varchar, ENTERING_DT, 111), CONVERT(varchar, LEAVING_DT, 111), SEVERE_CD FROM MTI_EMERGENCY WHERE PATIENT_NO = @p0"))
            Assert.Equal("1", Rows("SELECT EMERGENCY_COUNT FROM MTI_CH WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 画面のエラーのメッセージの後でも患者終了のチェックのエラーに_はい_で他システムからの起動のプログラムが終わる()
        '入退院2 の入院日 (4/8) が入退院1 の退院日 (4/10) より前
        ResetData("UPDATE MTI_HSP SET HSP_DT = '2024-04-08' WHERE PATIENT_NO = '" & P & "' AND HSP_HISTORY_NO = 2",
                  "UPDATE MTI_CH SET START_DT = '2024-04-08' WHERE PATIENT_NO = '" & P & "' AND HSP_HISTORY_NO = 2")
        Dim th As Thread = Nothing
        Dim men = Screens.OpenPatient(P, th)
        Try
            '画面の処理の例外 (ErrorProc がメッセージを出す)
            Assert.Equal("入退院歴選択|例外", Screens.OnUi(men, Function()
                                                            ' The answer is queued before ErrorProc so its modal
                                                            ' message is closed with OK; the returned function
                                                            ' gives the title and text that were shown.
                                                            Dim shown = Dialogs.Answer(DialogResult.OK)
                                                            men.ErrorProc(New Exception("例外"), True)
                                                            Return shown()
                                                        End Function))
            Screens.OnUi(men, Function()
                                  ' Yes and then OK are queued before Shift+F12, so the dialogs it
                                  ' raises are answered in that order.
                                  Dialogs.Answer(DialogResult.Yes, DialogResult.OK)
                                  Screens.Press(men, Keys.Shift Or Keys.F12)
                                  Return True
                              End Function)
            Assert.True(th.Join(30000), "はいでもプログラムが終わらない")
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

End Class
