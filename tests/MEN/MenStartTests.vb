' MEN の起動 (Sub Main) と入退院歴選択 (MEN010F010 / MEN140F010) の仕事。
' プログラムの入口を自分の STA スレッドで動かし (Application.Run まで本物)、画面はその UI スレッドで操作する。
Imports System.Threading
Imports System.Windows.Forms

''' <summary>
''' Drives the MEN program end to end against a freshly reset database. Each test seeds one patient
''' through ResetData and starts the program on its own thread with Screens.Start. It starts either
''' with no arguments, as from the menu, or with a screen id and the patient number, as from another
''' system. It then waits for the expected form and reads every control through Screens helpers on
''' that form's UI thread. Every test calls Screens.EndProgram in Finally, so the program thread is
''' shut down even when an assertion fails.
''' </summary>
Public Class MenStartTests

    ''' <summary>
    ''' Patient number used in every seeded row and expected as the header button's text; the prompt
    ''' test relies on 9999999999 not being seeded.
    ''' </summary>
    Private Const P As String = "0000001234"

    ''' <summary>テストのデータ: 患者1人、入退院1件、科歴1件、その入院の診療記録・サマリーの管理状況</summary>
    Private Shared Sub ResetData()
        ' Replaces all table contents with exactly these rows, so each test starts from one
        ' admission (history 1, 2024-04-01 to 04-10) with one department history; the MTI_LENDITM
        ' row has CH_NO 0 and is expected on both the admission row and the department row.
        TestDb.Reset(
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　太郎', 'シケン　タロウ', '1', '1950-04-01')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS) VALUES ('" & P & "', 1, 'B0001', '001', 1, '2024-04-01', '2024-04-10', 10)",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_DT, END_DT, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD) VALUES ('" & P & "', 1, 1, 'B0001', '001', 1, '2024-04-01', '2024-04-10', 10, -1, -1, -1, 9)",
            "INSERT INTO MTI_LENDITM (PATIENT_NO, HSP_HISTORY_NO, CH_NO, RECORD_MNGSTATUS_CD, RECORD_KEEPLCT_CD, RECORD_RECEIPT_DT, SUMMARY_MNGSTATUS_CD) VALUES ('" & P & "', 1, 0, '03', '01', '2024-04-12', '02')")
    End Sub

#Region "確かめる手段"







    ''' <summary>患者の見出しと科歴一覧 (貸出物の管理状況の列を含む) が表示されたことを確かめる</summary>
    Private Shared Sub AssertPatientShown(ByVal men As MEN.MEN010F010)
        Assert.Equal(P, Screens.TextOf(men, "btn002MEN000F020"))
        Assert.Equal("シケン　タロウ", Screens.TextOf(men, "lbl003MEN000F020"))
        Assert.Equal("試験　太郎", Screens.TextOf(men, "lbl004MEN000F020"))
        ' GENDER_CD '1' is expected to render as 男, and only the year of BIRTH_DT is checked, so
        ' the date format is not fixed by this test.
        Assert.Equal("男", Screens.TextOf(men, "lbl005MEN000F020"))
        Assert.Contains("1950", Screens.TextOf(men, "lbl006MEN000F020"))
        ' The death panel must stay hidden because ResetData inserts no MTI_DEATH row.
        Assert.False(Screens.OnUi(men, Function() men.Controls.Find("pnl008MEN000F020", True)(0).Visible))   '死亡していない
        '科歴一覧 (診療記録・サマリーの管理状況は入院単位で科歴の行にも出る)
        Assert.Equal(1, Screens.ListRows(men, "mlr025MEN010F010"))
        ' Record status '03' and summary status '02' from the CH_NO 0 lending row are expected as
        ' 受領済 and 未作成 on department row 0.
        Assert.Equal("受領済", Screens.ListText(men, "mlr025MEN010F010", 0, "lbl028MEN010C013"))
        Assert.Equal("未作成", Screens.ListText(men, "mlr025MEN010F010", 0, "lbl034MEN010C013"))
    End Sub


#End Region

    <Fact>
    Public Sub メニューから起動すると患者番号を聞き_空や無い番号は断り_有る番号で患者と一覧を表示する()
        ResetData()
        ' With no arguments the MEN010F010 form opens first and the XSP170F010 patient-number
        ' prompt follows.
        Dim th = Screens.Start()
        Dim men = Screens.WaitForm(Of MEN.MEN010F010)()
        Try
            Dim xsp = Screens.WaitForm(Of XSP.XSP170F010)()
            ' Empty input must give E0001 and an unseeded number E0004, and the prompt must stay
            ' open after both so the next entry goes into the same dialog.
            Assert.Contains("[E0001]", Screens.EnterPatientNo(xsp, ""))
            Assert.Contains("[E0004]", Screens.EnterPatientNo(xsp, "9999999999"))
            Assert.False(xsp.IsDisposed)
            ' Nothing returned means no message was shown for the seeded number.
            Assert.Null(Screens.EnterPatientNo(xsp, P, bothLists:=True))
            ' Waiting for Enabled and a loaded BasicInfoRec keeps the list asserts from running
            ' before loading finishes.
            Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso f.BasicInfoRec IsNot Nothing)
            AssertPatientShown(men)
            '入退院一覧 (診療記録・サマリーの管理状況の列)
            Assert.Equal(1, Screens.ListRows(men, "mlr017MEN010F010"))
            Assert.Equal("B0001", Screens.ListText(men, "mlr017MEN010F010", 0, "lbl003MEN010C011"))
            Assert.Equal("受領済", Screens.ListText(men, "mlr017MEN010F010", 0, "lbl018MEN010C011"))
            Assert.Equal("未作成", Screens.ListText(men, "mlr017MEN010F010", 0, "lbl024MEN010C011"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 他システムから患者番号で起動するとその患者を開き_患者を終えるとプログラムが終わる()
        ResetData()
        ' Passing a screen id and the patient number skips the prompt, so the wait is on the
        ' department list having rows instead.
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = Screens.WaitForm(Of MEN.MEN010F010)(Function(f) DirectCast(f.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow).RowCount > 0)
        Try
            AssertPatientShown(men)
            Assert.False(Application.OpenForms.OfType(Of XSP.XSP170F010)().Any())
            ' F12 ends the patient, and in this launch mode it must end the whole program thread;
            ' Join with a 30-second limit fails the test instead of hanging it.
            Screens.Press(men, Keys.F12)
            Assert.True(th.Join(30000), "患者を終えてもプログラムが終わらない")
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 参照のみで起動すると参照の題名で一覧と死亡日を表示し登録のキーが無い()
        ResetData()
        ' The death row, added only here, uses location code '1', which the last assert expects to
        ' colour the death date with CST_DEATH_INSIDE_BACKCOLOR.
        TestDb.Exec("INSERT INTO MTI_DEATH (PATIENT_NO, DEATH_DT, DEATH_LCT_CD) VALUES ('" & P & "', '2024-04-10', '1')")
        ' MEN140F010 still contains the list control named mlr025MEN010F010, so the same row-count
        ' wait works.
        Dim th = Screens.Start("MEN140F010", P)
        Dim men = Screens.WaitForm(Of MEN.MEN140F010)(Function(f) DirectCast(f.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow).RowCount > 0)
        Try
            Assert.StartsWith("【参照】", Screens.OnUi(men, Function() men.Text))
            For Each btn In {"btn008MEN000F010", "btn010MEN000F010", "btn011MEN000F010", "btn013MEN000F010", "btn014MEN000F010", "btn016MEN010F010", "btn024MEN010F010"}
                ' The button id is passed as the assert message, so a failure names the button
                ' that was still visible.
                Assert.False(Screens.OnUi(men, Function() men.Controls.Find(btn, True)(0).Visible), btn)
            Next
            Assert.Equal("参照(F4)", Screens.TextOf(men, "btn012MEN000F010"))
            '死亡日 (院内の死亡の色)
            Assert.True(Screens.OnUi(men, Function() men.Controls.Find("pnl008MEN000F020", True)(0).Visible))
            Assert.Contains("2024", Screens.TextOf(men, "lbl009MEN000F020"))
            Assert.Equal(XCM.clsConst.CST_DEATH_INSIDE_BACKCOLOR, Screens.OnUi(men, Function() men.Controls.Find("lbl009MEN000F020", True)(0).BackColor))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub メニューからの患者はF12で終えると消えて次の患者番号を聞く()
        ResetData()
        Dim th = Screens.Start()
        Dim men = Screens.WaitForm(Of MEN.MEN010F010)()
        Try
            Dim xsp = Screens.WaitForm(Of XSP.XSP170F010)()
            Screens.EnterPatientNo(xsp, P)
            Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso f.BasicInfoRec IsNot Nothing)
            Screens.Press(men, Keys.F12)
            ' The wait must skip the prompt already used for the first patient, so it only accepts
            ' a different instance.
            Dim xsp2 = Screens.WaitForm(Of XSP.XSP170F010)(Function(f) Not f Is xsp)
            ' The form is kept but emptied: no patient record, no list rows, hidden header, and
            ' the program thread stays alive.
            Assert.Null(Screens.OnUi(men, Function() men.BasicInfoRec))
            Assert.Equal(0, Screens.ListRows(men, "mlr025MEN010F010"))
            Assert.False(Screens.OnUi(men, Function() men.Controls.Find("btn002MEN000F020", True)(0).Visible))
            Assert.True(th.IsAlive)
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 科歴をF4で開くと科歴の画面がその科歴と一つ前の科歴を読む()
        ResetData()
        ' A second admission (history 2, not discharged) with one department history gives two
        ' list rows; the assert shows F4 opens history 2.
        TestDb.Exec("INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, DEPT_CD, WARD_CD, HSP_DT) VALUES ('" & P & "', 2, '002', 2, '2024-06-01')")
        TestDb.Exec("INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DEPT_CD, WARD_CD, START_DT, HSP_FLG, MAIN_DPM_FLG, REG_STATUS_CD) VALUES ('" & P & "', 2, 1, '002', 2, '2024-06-01', -1, -1, 1)")
        Dim th = Screens.Start("MEN010F010", P)
        Dim men = Screens.WaitForm(Of MEN.MEN010F010)(Function(f) DirectCast(f.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow).RowCount = 2)
        Try
            Screens.Press(men, Keys.F4)
            Dim ch = Screens.WaitForm(Of MEN.MEN030F010)()
            Assert.Equal({2, 1, "002"}, Screens.OnUi(ch, Function() New Object() {ch.ChRec.HSP_HISTORY_NO, ch.ChRec.CH_NO, ch.ChRec.DEPT_CD}))
            '一つ前の科歴 (DataRow から写したレコード)
            Dim prev = Screens.OnUi(ch, Function() DirectCast(GetType(MEN.MEN030F010).GetProperty("ChRecPrevious", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(ch), XSP.datMTI_CH_PLUS_OneRec))
            Assert.Equal({"1", "1", "001", "1", "内科"}, {CStr(prev.HSP_HISTORY_NO), CStr(prev.CH_NO), prev.DEPT_CD, prev.WARD_CD, prev.DEPT_NM})
            Assert.Equal(#4/10/2024#, prev.END_DT)
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

End Class
