' 基底画面 (MEN000F010) の職員コンボでの F1 (職員検索)。
' プログラムの入口から患者番号で起動し、科歴 (MEN030F010) の登録者のコンボで F1 を押す。
Imports System.Windows.Forms

''' <summary>
''' Drives the chart history screen, opened for a patient number, to check that F1 on the registrant
''' staff combo fills and saves a staff member. The test focuses the combo and posts the F1 press
''' with BeginInvoke, because the staff search opens modally and a synchronous Invoke would block
''' until it closed. It then waits for the search form from the test thread, selects the row with
''' code D002 and confirms with F7. Afterwards it checks the combo and name label, saves with F12,
''' and reads REG_PERSON_CD back from MTI_CH.
''' </summary>
Public Class Men000F010StaffSearchTests

    Private Const P As String = "0000001234"

    <Fact>
    Public Sub 職員コンボでF1を押すと職員検索が開き_選んだ職員のコードと名前が入り保存される()
        ' The seed holds one patient, one stay and one main chart history with no registrant, so a
        ' REG_PERSON_CD of D002 after saving can only have come from the search.
        TestDb.Reset(
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　太郎', 'シケン　タロウ', '1', '1950-04-01')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_CNL_CD, HSP_DT, HSP_AGE) VALUES ('" & P & "', 1, 'B0001', '001', 1, '01', '2024-04-01', 74)",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_CNL_CD, START_DT, START_AGE, START_MONTH_AGE, START_DAY_AGE, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 1, 1, 'B0001', '001', 1, '01', '2024-04-01', 74, 0, 0, 1, -1, -1, 0, 1)")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim ch = Screens.OpenCh(P, th, men)
        Try
            '登録者 (職員コンボ) に入って F1。職員検索はモーダルで開く
            ch.Invoke(Sub() ch.Controls.Find("cmb245MEN030F010", True)(0).Focus())
            ch.BeginInvoke(Sub() Screens.Press(ch, Keys.F1))
            Dim stf = Screens.WaitForm(Of XSP.XSP050F010)()
            stf.Invoke(Sub()
                           Dim dgv = DirectCast(stf.Controls.Find("dgv007XSP050F010", True)(0), DataGridView)
                           ' The row is found by its code in the first cell rather than by its
                           ' position, so the order of the staff list does not matter.
                           dgv.CurrentCell = dgv.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "D002").Cells(0)
                       End Sub)
            Screens.Press(stf, Keys.F7)
            '職員検索の ShowDialog が戻り、選んだ職員を入れ終えるまで待つ (名前は最後に入る)
            Screens.WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of XSP.XSP050F010)().Any() AndAlso f.Controls.Find("lbl246MEN030F010", True)(0).Text <> "")
            Assert.Equal({"D002", "佐藤　花子"}, {Screens.TextOf(ch, "cmb245MEN030F010"), Screens.TextOf(ch, "lbl246MEN030F010")})
            ' Dialogs.Answer is armed before F12 so that the save confirmation gets Yes and the
            ' following message gets OK; shown() returns the text that was shown, which must
            ' contain the save prompt.
            Assert.Contains("変更を保存", Screens.OnUi(ch, Function()
                                                          Dim shown = Dialogs.Answer(DialogResult.Yes, DialogResult.OK)
                                                          Screens.Press(ch, Keys.F12)
                                                          Return shown()
                                                      End Function))
            ' The selection screen becomes enabled again only after the chart history screen has
            ' closed, so the save has finished before the database is read.
            Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled)
            Assert.Equal("D002", TestDb.Scalar("SELECT REG_PERSON_CD FROM MTI_CH WHERE PATIENT_NO = @p0", P))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

End Class
