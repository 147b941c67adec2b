' DPC2014 の入力 (MEN130F050)、病名・手術 (MEN130F051)、ＡＤＬスコア (MEN130F021) の仕事。
' DPC の画面はライセンスの確認の外から開く: MEN をその患者で起動し、DPC 選択 (MEN020F070) と同じ引数で入力画面を開く。
' 患者は女性で入退院が2件: 1件目 (過去) の病名と手術を複写に使い、2件目 (今回) の DPC 情報を入れる。
Imports System.Windows.Forms

Public Class Dpc2014Tests

    ''' <summary>
    ''' This patient number differs from the ones used in the other test classes in this document.
    ''' </summary>
    Private Const P As String = "0000006014"

    ''' <summary>今回の入退院の DPC2014 の行 (様式年 2014、枝番 000): 必須の項目 (妊娠・身長・体重・喫煙・JCS・化学療法・褥瘡) と在宅医療 (1 当院が提供)</summary>
    Private Const DPC_ROW As String = "INSERT INTO MTI_DPC (PATIENT_NO, HSP_HISTORY_NO, HSP_DT, OUT_HSP_DT, DEPT_CD, MODEL_YEAR, DPC_001, DPC_004, DPC_005, DPC_006, DPC_007, DPC_035, DPC_046, DPC_048, DPC_049)" &
        " VALUES ('" & P & "', 2, '2024-06-01', '2024-06-20', '001', '2014000', '0', '160', '50', '0', '10', '0', '1', '0', '0')"

    Private Shared Sub ResetData(ParamArray more() As String)
        ' The list starts with the patient row. Each admission then adds its rows in the loop, and
        ' the caller's rows come last.
        Dim sql As New List(Of String) From {
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　花子', 'シケン　ハナコ', '2', '1980-04-01')"}
        ' Admission 1 (2023, B0001) is the past stay used for copying, and admission 2 (2024,
        ' B0002) is the stay the entry screen is opened for.
        For Each h In {New With {.No = 1, .B = "B0001", .S = "2023-05-01", .E = "2023-05-10"}, New With {.No = 2, .B = "B0002", .S = "2024-06-01", .E = "2024-06-20"}}
            ' Both admissions store STATURE 158 and WEIGHT 52.
            sql.Add("INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS, STATURE, WEIGHT) VALUES ('" & P & "', " & h.No & ", '" & h.B & "', '001', 1, '" & h.S & "', '" & h.E & "', 10, 158, 52)")
            sql.Add("INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_DT, END_DT, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD," &
                    " START_AGE, START_MONTH_AGE, START_DAY_AGE, END_AGE, END_MONTH_AGE, END_DAY_AGE, START_CNL_CD, END_CNL_CD, END_OUTCOME_CD)" &
                    " VALUES ('" & P & "', " & h.No & ", 1, '" & h.B & "', '001', 1, '" & h.S & "', '" & h.E & "', 10, -1, -1, -1, '2', 43, 0, 0, 43, 0, 9, '02', '02', '01')")
            sql.Add("INSERT INTO MTI_WARD (PATIENT_NO, HSP_HISTORY_NO, CH_NO, WARD_SERIAL_NO, MAIN_WARD_FLG, WARD_CD, WARD_DAYS, WARD_START_DT, WARD_END_DT) VALUES ('" & P & "', " & h.No & ", 1, 1, -1, 1, 10, '" & h.S & "', '" & h.E & "')")
        Next
        ' Concat puts the caller's statements after the base rows, and all of them go to Reset in
        ' one call, so extra rows can refer to the admissions.
        TestDb.Reset(sql.Concat(more).ToArray())
    End Sub

    ''' <summary>MEN をこの患者で起動し、DPC 選択と同じ引数 (今回の入退院、様式年 2014) で DPC2014 の入力画面を開く</summary>
    Private Shared Function OpenDpc(ByRef th As Threading.Thread, ByRef top As MEN.MEN010F010) As MEN.MEN130F050
        ' top is ByRef, so the caller's Finally can end the program even when a later wait fails.
        top = Screens.OpenPatient(P, th)
        ' m copies top because VB does not allow a ByRef parameter inside a lambda.
        Dim m = top
        ' The arguments match admission 2 (2024/06/01 to 2024/06/20, dept 001) with model year
        ' "2014", and the screen is opened through nextForm on the UI thread.
        Screens.OnUi(m, Function() m.nextForm(New MEN.MEN130F050(MEN.MEN000F010.Enum_ExeMode.eEntry, P, 2, "2024/06/01", "2024/06/20", "001", "2014")))
        Return Screens.WaitForm(Of MEN.MEN130F050)(Function(f) f.Enabled)
    End Function

    Private Shared Function Dpc(ByVal cols As String) As String
        ' Each row becomes its fields joined with "|", MODEL_YEAR first, and rows are joined with
        ' a space, for example "2014000|10". cols is spliced into the SQL, so aggregates such as
        ' COUNT(*) work, and Convert.ToString turns DBNull into "".
        Return String.Join(" ", TestDb.Query("SELECT MODEL_YEAR, " & cols & " FROM MTI_DPC WHERE PATIENT_NO = @p0 ORDER BY MODEL_YEAR", P).Rows.Cast(Of DataRow)().
                           Select(Function(r) String.Join("|", r.ItemArray.Select(Function(x) Convert.ToString(x)))))
    End Function

    <Fact>
    Public Sub 入力画面はマスタの項目名とDPC情報の値を出し_F7で行を消して入れ直す()
        ' The UPDATE gives the master item a label that the assertion can match, so the label is
        ' shown to come from MTM_DPC_ITM and not from the form's design.
        ResetData(DPC_ROW, "UPDATE MTM_DPC_ITM SET CONTENT = '身長（cm）' WHERE SQL_NO = 5 AND S_ITM_CD = 4")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Try
            Dim frm = OpenDpc(th, men)
            '項目名はマスタ、値は DPC 情報 (選択の名称も出す)。ロードでタブを外しても最初のタブの項目が見える
            Assert.Equal("身長（cm）|160.0|1|当院が提供|True", Screens.OnUi(frm, Function() String.Join("|", Screens.TextOf(frm, "lbl010MEN130F050"), Screens.TextOf(frm, "num011MEN130F050"),
                Screens.TextOf(frm, "cmb005MEN130F050"), Screens.TextOf(frm, "lbl006MEN130F050"), frm.Controls.Find("num011MEN130F050", True)(0).Visible)))
            ' num015MEN130F050 is set to 55, and that value is saved as DPC_005.
            Screens.Enter(frm, "num015MEN130F050", "55")
            Screens.Press(frm, Keys.F7)
            ' The expected value is one row (COUNT(*) is 1). DPC_004 reads "160.0" where "160" was
            ' inserted, showing the row was rewritten from the screen; DPC_046 keeps 1 and
            ' LASTUPDUSER_CD is "admin".
            Assert.Equal("2014000|1|160.0|55|1|admin", Dpc("COUNT(*), DPC_004, DPC_005, DPC_046, LASTUPDUSER_CD"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 閉じるとき変更を登録するか聞き_はいで保存して閉じる()
        ResetData(DPC_ROW)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Try
            Dim frm = OpenDpc(th, men)
            ' A change to cmb005MEN130F050 makes the form hold unsaved changes, so closing asks a
            ' question.
            Screens.Enter(frm, "cmb005MEN130F050", "2")
            ' PressAnswer answers Yes and returns the text shown, which must contain Q0005.
            Assert.Contains("[Q0005]", Screens.PressAnswer(frm, Keys.F12, DialogResult.Yes))
            Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN130F050)().Any())
            ' DPC_046 is now 2, and DPC_007 keeps the 10 from DPC_ROW, which shows that closing
            ' saved the change without losing other columns.
            Assert.Equal("2014000|2|10", Dpc("DPC_046, DPC_007"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 入力の誤りはF7でエラー一覧に出して保存せず_閉じるときはこのまま登録するか聞く()
        ResetData(DPC_ROW)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Try
            Dim frm = OpenDpc(th, men)
            'JCS は 0～3・A・I・R の文字
            Screens.Enter(frm, "txt066MEN130F050", "X9")
            ' Because of X9, F7 opens the error list XCM020F010 instead of saving.
            Screens.Press(frm, Keys.F7)
            Dim err = Screens.WaitForm(Of XCM.XCM020F010)()
            ' The CONTROL_NM column names only txt066MEN130F050, so X9 is the only error found.
            Assert.Equal({"txt066MEN130F050"}, LookupOwner.Column(err, "dgv004XCM020F010", "CONTROL_NM"))
            ' DPC_007 is still 10, so nothing was written.
            Assert.Equal("2014000|10", Dpc("DPC_007"))
            '閉じる: 変更を登録するか、続けてエラーがあるがこのまま登録するか
            Dim shown = Screens.OnUi(frm, Function()
                                              ' Two Yes answers are set up before F12 is pressed,
                                              ' one for each question shown while closing.
                                              Dim ans = Dialogs.Answer(DialogResult.Yes, DialogResult.Yes)
                                              Screens.Press(frm, Keys.F12)
                                              ' Pump lets the pending dialogs be answered before
                                              ' ans() collects what was shown.
                                              Dialogs.Pump()
                                              Return ans()
                                          End Function)
            Assert.Contains("このまま登録", shown)
            Screens.WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN130F050)().Any())
            ' Answering Yes to save anyway stores X9 as typed, even though F7 reported it as an
            ' error.
            Assert.Equal("2014000|X9", Dpc("DPC_007"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 入院時ADLスコアは10項目を選んで閉じると入力画面へ10桁で戻る()
        ResetData(DPC_ROW)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Try
            Dim frm = OpenDpc(th, men)
            ' btn044MEN130F050 opens the ADL score screen MEN130F021.
            Screens.Click(frm, "btn044MEN130F050")
            Dim adl = Screens.WaitForm(Of MEN.MEN130F021)(Function(f) f.Enabled)
            ' codes holds one digit per item, and the ten digits together are the value expected
            ' back on the entry screen.
            Dim codes = "2312132210"
            ' The combo numbers step by 3 from 002 to 029, one for each of the ten items.
            Dim combos = {"002", "005", "008", "011", "014", "017", "020", "023", "026", "029"}
            For i = 0 To 9
                ' Each name is built as "cmb" & number & "MEN020F021". For example, i = 0 gives
                ' cmb002MEN020F021 = "2" and i = 9 gives cmb029MEN020F021 = "0".
                Screens.Enter(adl, "cmb" & combos(i) & "MEN020F021", codes(i))
            Next
            Screens.Press(adl, Keys.F12)
            ' The wait ends once txt045MEN130F050 is non-empty, so the text is read only after the
            ' ADL screen has written its result back.
            Screens.WaitForm(Of MEN.MEN130F050)(Function(f) f.Enabled AndAlso f.Controls.Find("txt045MEN130F050", True)(0).Text <> "")
            Assert.Equal(codes, Screens.TextOf(frm, "txt045MEN130F050"))
            Screens.Press(frm, Keys.F7)
            ' F7 saves the ten digits as DPC_009 of the 2014000 row.
            Assert.Equal("2014000|" & codes, Dpc("DPC_009"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 病名手術は今回の病名を集め_過去の病名と手術を複写して_閉じると様式年の後にXを付けて保存する()
        ' Admission 1 has E119 with HSP_CHANCE_DISEASE_FLG 0 and admission 2 has I10 with the flag
        ' -1. No DPC_ROW is inserted, so no MTI_DPC row exists beforehand.
        ResetData("INSERT INTO MTI_DISEASE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_DIV, ICD10_CD, DISEASE, HSP_CHANCE_DISEASE_FLG) VALUES " &
                  "('" & P & "', 1, 1, 1, '1', 'E119', '２型糖尿病', 0), ('" & P & "', 2, 1, 1, '1', 'I10', '本態性高血圧症', -1)",
                  "INSERT INTO MTI_OPE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO, OPE_DIV, ICD9CM_CD, OPE_NM, OPE_DT, SCORE_CD) VALUES ('" & P & "', 1, 1, 1, '1', '4701', '虫垂切除術', '2023-05-03', 'K718')")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Try
            Dim frm = OpenDpc(th, men)
            ' btn166MEN130F051 opens the disease and operation screen MEN130F051.
            Screens.Click(frm, "btn166MEN130F050")
            Dim slots = Screens.WaitForm(Of MEN.MEN130F051)(Function(f) f.Enabled)
            '入院契機病名は今回の入退院の病名から集める
            Assert.Equal("I10|本態性高血圧症", Screens.TextOf(slots, "lbl006MEN130F051") & "|" & Screens.TextOf(slots, "lbl007MEN130F051"))
            '医療資源を最も投入した傷病名へ、過去の入退院の病名を選んで複写する
            Screens.Click(slots, "btn013MEN130F051")
            ' MEN040F020 is the disease list opened from the copy button.
            Dim dis = Screens.WaitForm(Of MEN.MEN040F020)(Function(f) f.Enabled)
            Screens.OnUi(dis, Function()
                                  Dim h = DirectCast(dis.Controls.Find("dgv003MEN040F020", True)(0), DataGridView)
                                  ' CurrentCell is moved to the first row whose c01003MEN040F020
                                  ' cell is 1, which is admission 1's row holding E119. First
                                  ' throws if no row has that value.
                                  h.CurrentCell = h.Rows.Cast(Of DataGridViewRow)().First(Function(r) CInt(r.Cells("c01003MEN040F020").Value) = 1).Cells("c01003MEN040F020")
                                  Return True
                              End Function)
            ' F3 copies the current row into the slot on MEN130F051.
            Screens.Press(dis, Keys.F3)
            Screens.WaitForm(Of MEN.MEN130F051)(Function(f) f.Enabled AndAlso f.Controls.Find("lbl011MEN130F051", True)(0).Text <> "")
            Assert.Equal("E119|２型糖尿病", Screens.TextOf(slots, "lbl011MEN130F051") & "|" & Screens.TextOf(slots, "lbl012MEN130F051"))
            '手術のタブ (F10) で、手術1へ過去の手術を複写する
            Screens.Press(slots, Keys.F10)
            ' btn063MEN130F051 opens the operation list MEN050F020 for operation 1 on the tab that
            ' F10 selected.
            Screens.Click(slots, "btn063MEN130F051")
            Dim ope = Screens.WaitForm(Of MEN.MEN050F020)(Function(f) f.Enabled)
            ' Admission 1 has only one operation, so F3 copies that row without a row having to be
            ' chosen.
            Screens.Press(ope, Keys.F3)
            Screens.WaitForm(Of MEN.MEN130F051)(Function(f) f.Enabled AndAlso f.Controls.Find("lbl062MEN130F051", True)(0).Text <> "")
            Assert.Equal("虫垂切除術|K718", Screens.TextOf(slots, "lbl062MEN130F051") & "|" & Screens.TextOf(slots, "lbl065MEN130F051"))
            Assert.Contains("[Q0005]", Screens.PressAnswer(slots, Keys.F12, DialogResult.Yes))
            Screens.WaitForm(Of MEN.MEN130F050)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN130F051)().Any())
            ' A single row with MODEL_YEAR 2014000X holds everything: the trigger disease I10
            ' (DPC_003), E119 and its name (DPC_005, DPC_006), and K718 with the operation name
            ' (DPC_026, DPC_030).
            Assert.Equal("2014000X|I10|E119|２型糖尿病|K718|虫垂切除術", Dpc("DPC_003, DPC_005, DPC_006, DPC_026, DPC_030"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

End Class
