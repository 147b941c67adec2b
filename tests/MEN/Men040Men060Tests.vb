' 病名 (MEN040F010) と治療処置 (MEN060F010) の画面の仕事: 過去よりの複写、行の操作、名称検索、修飾語、マスタ登録。
' 画面は MEN010F010 の科歴一覧から F4 で開いた科歴 (MEN030F010) を経て、Shift+F1 / Shift+F3 で開く。
' 患者は入退院が2件: 1件目 (過去) の科歴に病名と処置があり、2件目 (今回) の科歴を開く。
Imports System.Windows.Forms

Public Class Men040Men060Tests

    Private Const P As String = "0000001234"

    ''' <summary>テストのデータ: 女性の患者1人、過去の入退院 (病名・処置あり) と今回の入退院、それぞれ科歴1件、辞書の行</summary>
    Private Shared Sub ResetData(ParamArray more() As String)
        ' Base seed: one patient, two disease master rows (I10, E119) and two operation master
        ' rows (9904, 9925). Only history 1 (the past admission) gets a disease row and a care
        ' row, so the current admission starts with empty lists unless a test adds rows through
        ' more.
        Dim sql As New List(Of String) From {
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　花子', 'シケン　ハナコ', '2', '1980-04-01')",
            "INSERT INTO MTM_DISEASE (ICD10_CD, MNG_DIV, MNG_NO, DISEASE_NM, DISEASE_KNM, NONDSP_FLG) VALUES ('I10', 'S', 1, '本態性高血圧症', 'ホンタイセイコウケツアツショウ', 0), ('E119', 'S', 2, '２型糖尿病', 'ニガタトウニョウビョウ', 0)",
            "INSERT INTO MTM_OPE_NM (MNG_DIV, MNG_NO, ICD9CM1_CD, OPE_KANJI, OPE_KNM, NONDSP_FLG) VALUES ('S', 2, '9904', '輸血', 'ユケツ', 0), ('S', 3, '9925', '化学療法', 'カガクリョウホウ', 0)",
            "INSERT INTO MTI_DISEASE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_DIV, ICD10_CD, DISEASE, DISEASE_MNG_DIV, DISEASE_MNG_NO) VALUES ('" & P & "', 1, 1, 1, '1', 'E119', '２型糖尿病', 'S', 2)",
            "INSERT INTO MTI_CARE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, CARE_SERIAL_NO, CARE_DIV, ICD9CM_CD, CARE_NM, CARE_DT, MNG_DIV, MNG_NO) VALUES ('" & P & "', 1, 1, 1, '1', '9925', '化学療法', '2023-05-03', 'S', 3)"}
        ' Two anonymous records describe the admissions: No 1 is the past stay and No 2 is the
        ' current stay. Each gets its own admission, 科歴 and ward rows with the same dates.
        For Each h In {New With {.No = 1, .B = "B0001", .S = "2023-05-01", .E = "2023-05-10"}, New With {.No = 2, .B = "B0002", .S = "2024-04-01", .E = "2024-04-10"}}
            sql.Add("INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS) VALUES ('" & P & "', " & h.No & ", '" & h.B & "', '001', 1, '" & h.S & "', '" & h.E & "', 10)")
            ' DISEASE_COUNT and CARE_COUNT are written as 2 - h.No. History 1 gets 1, matching its
            ' one seeded disease and care row. History 2 gets 0, matching its empty lists.
            sql.Add("INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_DT, END_DT, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD," &
                    " START_AGE, START_MONTH_AGE, START_DAY_AGE, END_AGE, END_MONTH_AGE, END_DAY_AGE, START_CNL_CD, END_CNL_CD, END_OUTCOME_CD, DISEASE_COUNT, CARE_COUNT)" &
                    " VALUES ('" & P & "', " & h.No & ", 1, '" & h.B & "', '001', 1, '" & h.S & "', '" & h.E & "', 10, -1, -1, -1, '2', 43, 0, 0, 43, 0, 9, '02', '02', '01', " & (2 - h.No) & ", " & (2 - h.No) & ")")
            sql.Add("INSERT INTO MTI_WARD (PATIENT_NO, HSP_HISTORY_NO, CH_NO, WARD_SERIAL_NO, MAIN_WARD_FLG, WARD_CD, WARD_DAYS, WARD_START_DT, WARD_END_DT) VALUES ('" & P & "', " & h.No & ", 1, 1, -1, 1, 10, '" & h.S & "', '" & h.E & "')")
        Next
        ' The extra statements come after the base ones, so a test's UPDATE MTI_CH can rely on the
        ' 科歴 rows created in the loop above.
        TestDb.Reset(sql.Concat(more).ToArray())
    End Sub

    ''' <summary>MEN をこの患者で起動し、今回の入退院の科歴を F4 で開き、Shift+key で病名・処置などの画面を開く</summary>
    Private Shared Function Open(Of T As Form)(ByVal key As Keys, ByRef th As Threading.Thread, ByRef men As MEN.MEN010F010) As T
        Dim ch = Screens.OpenCh(P, th, men)
        ' Every assertion in the tests reads HSP_HISTORY_NO = 2, so this check stops the run early
        ' if a different admission's 科歴 was opened.
        Assert.Equal(2, ch.HspHistoryNo)
        ' Keys.Shift Or key combines the modifier flag with the function key, so F1 gives Shift+F1
        ' (病名) and F3 gives Shift+F3 (治療処置).
        Screens.Press(ch, Keys.Shift Or key)
        Return Screens.WaitForm(Of T)(Function(f) f.Enabled)
    End Function

    ''' <summary>
    ''' Flattens each result row into one string with columns joined by "|". Convert.ToString turns
    ''' DBNull into an empty string, so a null column still keeps its place. For example, a null
    ''' REMARKS2 yields "1|E119|２型糖尿病|".
    ''' </summary>
    Private Shared Function Rows(ByVal sql As String) As String()
        Return TestDb.Query(sql, P).Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray.Select(Function(x) Convert.ToString(x)))).ToArray()
    End Function

    ''' <summary>
    ''' Copies the single past disease into the current 科歴 through the 過去より screen and checks the
    ''' saved row and its empty 備考2.
    ''' </summary>
    <Fact>
    Public Sub 病名_過去よりで過去の科歴の病名をF3で追加しF12で戻ると行になり保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN040F010)(Keys.F1, th, men)
        Try
            Screens.Click(frm, "btn009MEN000F010")
            ' The wait condition is a row count of 1, because the past 科歴 holds only the seeded
            ' E119 row. A wait on Enabled alone could read the grid before it is filled.
            Dim past = Screens.WaitForm(Of MEN.MEN040F020)(Function(f) DirectCast(f.Controls.Find("dgv007MEN040F020", True)(0), DataGridView).Rows.Count = 1)
            ' F3 adds the selected past row to the calling screen, and F12 then closes the past
            ' screen.
            Screens.Press(past, Keys.F3)
            Screens.Press(past, Keys.F12)
            ' The wait needs both conditions: the list screen enabled again and no MEN040F020
            ' still open. Only then has the copied row reached the list.
            Screens.WaitForm(Of MEN.MEN040F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN040F020)().Any())
            ' The database is read only after returning to the 科歴 screen, because the assertions
            ' expect the rows to be there only at that point.
            Screens.BackToCh(frm)
            '過去の病名に備考2 が無ければ空のまま
            Assert.Equal({"1|E119|２型糖尿病|"}, Rows("SELECT DISEASE_SERIAL_NO, ICD10_CD, DISEASE, REMARKS2 FROM MTI_DISEASE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            ' Runs in Finally so the program thread started by Open is shut down even when an
            ' assertion throws.
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' Does the same copy as the disease test, but for care. The care screen opens MEN050F020 as
    ''' its past screen.
    ''' </summary>
    <Fact>
    Public Sub 治療処置_過去よりで過去の科歴の処置をF3で追加しF12で戻ると行になり保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN060F010)(Keys.F3, th, men)
        Try
            Screens.Click(frm, "btn009MEN000F010")
            ' Unlike the disease case, this wait only checks Enabled and does not count grid rows.
            Dim past = Screens.WaitForm(Of MEN.MEN050F020)(Function(f) f.Enabled)
            Screens.Press(past, Keys.F3)
            Screens.Press(past, Keys.F12)
            Screens.WaitForm(Of MEN.MEN060F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN050F020)().Any())
            '実施日は複写されない (今回の科歴の日を入れる)
            Screens.Enter(frm, "dte012MEN060F010", "2024/04/03")
            Screens.BackToCh(frm)
            ' CARE_DT is left out of the query because the date typed above, not a copied one, is
            ' what ends up in the row.
            Assert.Equal({"1|9925|化学療法"}, Rows("SELECT CARE_SERIAL_NO, ICD9CM_CD, CARE_NM FROM MTI_CARE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' Starts with two current disease rows and an explicit DISEASE_COUNT of 2, so a drop to 1
    ''' after the delete can be checked.
    ''' </summary>
    <Fact>
    Public Sub 病名_下の行へ移りF5で削除しF12で戻ると残りの行が保存され件数が変わる()
        ResetData("INSERT INTO MTI_DISEASE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_DIV, ICD10_CD, DISEASE, DISEASE_MNG_DIV, DISEASE_MNG_NO) VALUES " &
                  "('" & P & "', 2, 1, 1, '1', 'I10', '本態性高血圧症', 'S', 1), ('" & P & "', 2, 1, 2, '2', 'E119', '２型糖尿病', 'S', 2)",
                  "UPDATE MTI_CH SET DISEASE_COUNT = 2 WHERE HSP_HISTORY_NO = 2")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN040F010)(Keys.F1, th, men)
        Try
            ' The first row, I10, is current when the screen opens. After btn007 the second row,
            ' E119, becomes current, so the delete removes E119.
            Assert.Equal("I10", Screens.TextOf(frm, "cmb013MEN040F010"))
            Screens.Click(frm, "btn007MEN000F010")
            Assert.Equal("E119", Screens.TextOf(frm, "cmb013MEN040F010"))
            ' Clicking with DialogResult.Yes answers the confirmation, and the returned message
            ' text is checked for 削除.
            Assert.Contains("削除", Screens.Click(frm, "btn013MEN000F010", DialogResult.Yes))
            Screens.BackToCh(frm)
            Assert.Equal({"I10"}, Rows("SELECT ICD10_CD FROM MTI_DISEASE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
            ' DISEASE_COUNT on the 科歴 row follows the list: it goes from 2 to 1.
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT DISEASE_COUNT FROM MTI_CH WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' Sets L_GRP_CD on the masters (I10 gets 09, E119 gets 04) and stores 09 on the current row.
    ''' Switching codes shows whether the label is read from the master each time.
    ''' </summary>
    <Fact>
    Public Sub 病名_ICD10を別の病名へ替えて元の病名へ戻すと分類コードも元の病名のものになる()
        ResetData("UPDATE MTM_DISEASE SET L_GRP_CD = CASE ICD10_CD WHEN 'I10' THEN '09' ELSE '04' END",
                  "INSERT INTO MTI_DISEASE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_DIV, ICD10_CD, DISEASE, DISEASE_MNG_DIV, DISEASE_MNG_NO, L_GRP_CD) VALUES ('" & P & "', 2, 1, 1, '1', 'I10', '本態性高血圧症', 'S', 1, '09')",
                  "UPDATE MTI_CH SET DISEASE_COUNT = 1 WHERE HSP_HISTORY_NO = 2")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN040F010)(Keys.F1, th, men)
        Try
            ' Moving to E119 must show 04 and moving back must show 09 again, so the label never
            ' keeps the previous code's value.
            Screens.Enter(frm, "cmb013MEN040F010", "E119")
            Assert.Equal("04", Screens.TextOf(frm, "lbl057MEN040F010"))
            Screens.Enter(frm, "cmb013MEN040F010", "I10")
            Assert.Equal("09", Screens.TextOf(frm, "lbl057MEN040F010"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' Seeds two modifiers and picks 疑い from the modifier list. The test expects it after the
    ''' disease name, both on screen and in the saved DISEASE column.
    ''' </summary>
    <Fact>
    Public Sub 病名_修飾語で修飾語マスタから選んだ修飾語が病名に付き保存される()
        ResetData("INSERT INTO MTM_DISEASE_MDFR (CONNECT_POSITION_DIV, MDFR_NM) VALUES ('0', '左'), ('1', '疑い')")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN040F010)(Keys.F1, th, men)
        Try
            Screens.Enter(frm, "cmb013MEN040F010", "I10")
            Screens.Click(frm, "btn029MEN040F010")
            ' Waits until both seeded modifiers are in the grid before selecting rows.
            Dim xsp = Screens.WaitForm(Of XSP.XSP190F010)(Function(f) DirectCast(f.Controls.Find("dgv008XSP190F010", True)(0), DataGridView).Rows.Count = 2)
            ' Selection is changed inside Invoke because the grid belongs to the program's UI
            ' thread. Each row's Selected is set from a comparison, so 疑い ends up as the only
            ' selected row.
            xsp.Invoke(Sub()
                           For Each r As DataGridViewRow In DirectCast(xsp.Controls.Find("dgv008XSP190F010", True)(0), DataGridView).Rows
                               r.Selected = CStr(DirectCast(r.DataBoundItem, DataRowView)("MDFR_NM")) = "疑い"
                           Next
                       End Sub)
            ' F7 accepts the selected modifier and closes the list, which the next wait confirms.
            Screens.Press(xsp, Keys.F7)
            Screens.WaitForm(Of MEN.MEN040F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of XSP.XSP190F010)().Any())
            Assert.Equal("本態性高血圧症疑い", Screens.TextOf(frm, "txt016MEN040F010"))
            Screens.BackToCh(frm)
            Assert.Equal({"I10|本態性高血圧症疑い"}, Rows("SELECT ICD10_CD, DISEASE FROM MTI_DISEASE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 病名_前回の修飾語のボタンで修飾語が病名の前に付く()
        ' Seeds the last-used modifier for user admin on the modifier list screen. The button on
        ' the disease screen then shows 左, and clicking it puts 左 before the name without opening
        ' the list.
        ResetData("INSERT INTO XTI_LASTVALUE (USER_ID, FORM_ID, OBJECT_NM, LASTVALUE) VALUES ('admin', 'XSP190F010', 'MDFR1_BTN', '左'), ('admin', 'XSP190F010', 'MDFR1_CONPOSIDIV', '0')")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN040F010)(Keys.F1, th, men)
        Try
            Screens.Enter(frm, "cmb013MEN040F010", "I10")
            Assert.Equal("左", Screens.TextOf(frm, "btn030MEN040F010"))
            Screens.Click(frm, "btn030MEN040F010")
            Assert.Equal("左本態性高血圧症", Screens.TextOf(frm, "txt016MEN040F010"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' Picks 輸血 from the operation-name search opened by btn008 and checks the saved code and name.
    ''' </summary>
    <Fact>
    Public Sub 治療処置_マスタよりで手術名マスタ検索から選んだ処置が行になり保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN060F010)(Keys.F3, th, men)
        Try
            Screens.Click(frm, "btn008MEN000F010")
            ' Waits with no predicate, so any open XSP140F010 will do. The row selection below
            ' runs against whatever rows the grid holds at that moment.
            Dim xsp = Screens.WaitForm(Of XSP.XSP140F010)()
            xsp.Invoke(Sub()
                           For Each r As DataGridViewRow In DirectCast(xsp.Controls.Find("dgv008XSP140F010", True)(0), DataGridView).Rows
                               ' A row is selected when any of its cells equals 輸血. DBNull is
                               ' mapped to "" first, because CStr on DBNull throws
                               ' InvalidCastException.
                               r.Selected = r.Cells.Cast(Of DataGridViewCell)().Any(Function(c) CStr(If(TypeOf c.Value Is DBNull, "", c.Value)) = "輸血")
                           Next
                       End Sub)
            Screens.Press(xsp, Keys.F7)
            Screens.WaitForm(Of MEN.MEN060F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of XSP.XSP140F010)().Any())
            ' A care date is entered before saving. The test gives it the same 2024/04/03 used in
            ' the other care tests.
            Screens.Enter(frm, "dte012MEN060F010", "2024/04/03")
            Screens.BackToCh(frm)
            Assert.Equal({"9904|輸血"}, Rows("SELECT ICD9CM_CD, CARE_NM FROM MTI_CARE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' Seeds a dictionary F master entry and a current row that points to it. The registration
    ''' screen then adds a U master entry with the new names, and the row is expected to point to U.
    ''' </summary>
    <Fact>
    Public Sub 病名_マスタ登録で辞書Fの病名を病名マスタにUで登録し_行がその病名になり保存される()
        ResetData("INSERT INTO MTM_DISEASE (ICD10_CD, MNG_DIV, MNG_NO, DISEASE_NM, DISEASE_KNM, NONDSP_FLG) VALUES ('I10', 'F', 5, '高血圧の疑い', 'コウケツアツノウタガイ', 0)",
                  "INSERT INTO MTI_DISEASE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_DIV, ICD10_CD, DISEASE, DISEASE_MNG_DIV, DISEASE_MNG_NO) VALUES ('" & P & "', 2, 1, 1, '1', 'I10', '高血圧の疑い', 'F', 5)")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN040F010)(Keys.F1, th, men)
        Try
            Screens.Click(frm, "btn010MEN000F010")
            Dim mst = Screens.WaitForm(Of MEN.MEN040F030)(Function(f) f.Enabled)
            Screens.Enter(mst, "txt056MEN040F030", "高血圧疑い")
            Screens.Enter(mst, "txt058MEN040F030", "コウケツアツウタガイ")
            ' F3 on MEN040F030 registers the entry and closes the screen, which the next wait
            ' confirms.
            Screens.Press(mst, Keys.F3)
            Screens.WaitForm(Of MEN.MEN040F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN040F030)().Any())
            Screens.BackToCh(frm)
            ' The master table has no patient column. "@p0 IS NOT NULL" uses the parameter Rows
            ' always passes without filtering anything, so all U rows come back, and exactly one
            ' is expected.
            Assert.Equal({"I10|高血圧疑い|コウケツアツウタガイ"}, Rows("SELECT ICD10_CD, DISEASE_NM, DISEASE_KNM FROM MTM_DISEASE WHERE MNG_DIV = 'U' AND @p0 IS NOT NULL"))
            Assert.Equal({"I10|U"}, Rows("SELECT ICD10_CD, DISEASE_MNG_DIV FROM MTI_DISEASE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the first row with I10, adds a row with btn011, fills it with E119, and expects both
    ''' rows saved in order.
    ''' </summary>
    <Fact>
    Public Sub 病名_F3で行を足し二つ目の病名を入れるとF12で二行が保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN040F010)(Keys.F1, th, men)
        Try
            Screens.Enter(frm, "cmb013MEN040F010", "I10")
            Screens.Click(frm, "btn011MEN000F010")
            ' OnUi reads the row count on the UI thread. A count of 2 shows that btn011 added a
            ' row beneath the filled one.
            Assert.Equal(2, Screens.OnUi(frm, Function() DirectCast(frm.Controls.Find("dgv001MEN040F010", True)(0), DataGridView).Rows.Count))
            Screens.Enter(frm, "cmb013MEN040F010", "E119")
            Screens.BackToCh(frm)
            ' The expected DISEASE_DIV values are 1 for the first row and 2 for the second, so the
            ' test checks the division as well as the serial numbers.
            Assert.Equal({"1|1|I10", "2|2|E119"}, Rows("SELECT DISEASE_SERIAL_NO, DISEASE_DIV, ICD10_CD FROM MTI_DISEASE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2 ORDER BY DISEASE_SERIAL_NO"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' Types part of a name, opens the disease name search, and takes its only hit. Both the ICD10
    ''' box and the saved row should then hold E119.
    ''' </summary>
    <Fact>
    Public Sub 病名_名称検索で病名の名前から探した病名が行に入る()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN040F010)(Keys.F1, th, men)
        Try
            '病名の欄に打つ (ICD10 が空のまま検証すると、上書きの設定では病名が消える)
            frm.Invoke(Sub() frm.Controls.Find("txt016MEN040F010", True)(0).Text = "糖尿")
            Screens.Click(frm, "btn017MEN040F010")
            Dim xsp = Screens.WaitForm(Of XSP.XSP110F010)()
            ' Of the two seeded disease masters, only ２型糖尿病 contains 糖尿, so the search must return
            ' exactly one row.
            Assert.Equal(1, Screens.OnUi(xsp, Function() DirectCast(xsp.Controls.Find("dgv012XSP110F010", True)(0), DataGridView).Rows.Count))
            xsp.Invoke(Sub() DirectCast(xsp.Controls.Find("dgv012XSP110F010", True)(0), DataGridView).Rows(0).Selected = True)
            Screens.Press(xsp, Keys.F7)
            Screens.WaitForm(Of MEN.MEN040F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of XSP.XSP110F010)().Any())
            Assert.Equal("E119", Screens.TextOf(frm, "cmb013MEN040F010"))
            Screens.BackToCh(frm)
            Assert.Equal({"E119|２型糖尿病"}, Rows("SELECT ICD10_CD, DISEASE FROM MTI_DISEASE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' One current care row is copied with btn014 after a confirmation containing 複写. The copy
    ''' keeps code and date and gets serial 2.
    ''' </summary>
    <Fact>
    Public Sub 治療処置_F6で行を複写しF12で戻ると二行が保存される()
        ResetData("INSERT INTO MTI_CARE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, CARE_SERIAL_NO, CARE_DIV, ICD9CM_CD, CARE_NM, CARE_DT, MNG_DIV, MNG_NO) VALUES ('" & P & "', 2, 1, 1, '1', '9904', '輸血', '2024-04-03', 'S', 2)")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN060F010)(Keys.F3, th, men)
        Try
            Assert.Contains("複写", Screens.Click(frm, "btn014MEN000F010", DialogResult.Yes))
            Screens.BackToCh(frm)
            ' DATE_FORMAT with '%Y/%m/%d' renders CARE_DT in the same form the screen uses, so the
            ' expected strings read like the typed dates.
            Assert.Equal({"1|9904|2024/04/03", "2|9904|2024/04/03"}, Rows("SELECT CARE_SERIAL_NO, ICD9CM_CD, DATE_FORMAT(CARE_DT, '%Y/%m/%d') FROM MTI_CARE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2 ORDER BY CARE_SERIAL_NO"))
            ' ResetData seeded CARE_COUNT 0 for history 2 and this test does not update it.
            ' Reaching 2 shows the count matches the two saved rows.
            Assert.Equal(2, CInt(TestDb.Scalar("SELECT CARE_COUNT FROM MTI_CH WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' Moves to the second care row with btn007, then moves it up with btn004. The saved serials
    ''' must follow the new order, with 9925 first.
    ''' </summary>
    <Fact>
    Public Sub 治療処置_下の行を上へで入れ替えF12で戻ると入れ替えた順に保存される()
        ResetData("INSERT INTO MTI_CARE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, CARE_SERIAL_NO, CARE_DIV, ICD9CM_CD, CARE_NM, CARE_DT, MNG_DIV, MNG_NO) VALUES " &
                  "('" & P & "', 2, 1, 1, '1', '9904', '輸血', '2024-04-03', 'S', 2), ('" & P & "', 2, 1, 2, '1', '9925', '化学療法', '2024-04-03', 'S', 3)")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN060F010)(Keys.F3, th, men)
        Try
            Screens.Click(frm, "btn007MEN000F010")
            Assert.Equal("9925", Screens.TextOf(frm, "cmb006MEN060F010"))
            Screens.Click(frm, "btn004MEN000F010")
            Screens.BackToCh(frm)
            Assert.Equal({"1|9925", "2|9904"}, Rows("SELECT CARE_SERIAL_NO, ICD9CM_CD FROM MTI_CARE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2 ORDER BY CARE_SERIAL_NO"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' Types 輸血 into the care name box and searches with btn008MEN060F010. This is a different
    ''' button from btn008MEN000F010, which opens the search without a name.
    ''' </summary>
    <Fact>
    Public Sub 治療処置_名称検索で処置の名前から探した処置が行に入り保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN060F010)(Keys.F3, th, men)
        Try
            frm.Invoke(Sub() frm.Controls.Find("txt007MEN060F010", True)(0).Text = "輸血")
            Screens.Click(frm, "btn008MEN060F010")
            Dim xsp = Screens.WaitForm(Of XSP.XSP140F010)()
            ' Only one seeded operation name equals or contains 輸血 (9904), so one row is expected.
            Assert.Equal(1, Screens.OnUi(xsp, Function() DirectCast(xsp.Controls.Find("dgv008XSP140F010", True)(0), DataGridView).Rows.Count))
            xsp.Invoke(Sub() DirectCast(xsp.Controls.Find("dgv008XSP140F010", True)(0), DataGridView).Rows(0).Selected = True)
            Screens.Press(xsp, Keys.F7)
            Screens.WaitForm(Of MEN.MEN060F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of XSP.XSP140F010)().Any())
            Screens.Enter(frm, "dte012MEN060F010", "2024/04/03")
            Screens.BackToCh(frm)
            Assert.Equal({"9904|輸血"}, Rows("SELECT ICD9CM_CD, CARE_NM FROM MTI_CARE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' Does for care what the disease registration test does, using MEN050F030 and its own name and
    ''' kana boxes. The care row's MNG_DIV must become U.
    ''' </summary>
    <Fact>
    Public Sub 治療処置_マスタ登録で辞書Fの処置を手術名マスタにUで登録し_行がその処置になり保存される()
        ResetData("INSERT INTO MTM_OPE_NM (MNG_DIV, MNG_NO, ICD9CM1_CD, OPE_KANJI, OPE_KNM, NONDSP_FLG) VALUES ('F', 7, '9904', '輸血（自己）', 'ユケツジコ', 0)",
                  "INSERT INTO MTI_CARE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, CARE_SERIAL_NO, CARE_DIV, ICD9CM_CD, CARE_NM, CARE_DT, MNG_DIV, MNG_NO) VALUES ('" & P & "', 2, 1, 1, '1', '9904', '輸血（自己）', '2024-04-03', 'F', 7)")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN060F010)(Keys.F3, th, men)
        Try
            Screens.Click(frm, "btn010MEN000F010")
            Dim mst = Screens.WaitForm(Of MEN.MEN050F030)(Function(f) f.Enabled)
            Screens.Enter(mst, "txt039MEN050F030", "自己血輸血")
            Screens.Enter(mst, "txt041MEN050F030", "ジコケツユケツ")
            Screens.Press(mst, Keys.F3)
            Screens.WaitForm(Of MEN.MEN060F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN050F030)().Any())
            Screens.BackToCh(frm)
            ' Uses the same "@p0 IS NOT NULL" pattern as the disease master query, so the patient
            ' parameter is passed but not used as a filter.
            Assert.Equal({"9904|自己血輸血|ジコケツユケツ"}, Rows("SELECT ICD9CM1_CD, OPE_KANJI, OPE_KNM FROM MTM_OPE_NM WHERE MNG_DIV = 'U' AND @p0 IS NOT NULL"))
            Assert.Equal({"9904|U"}, Rows("SELECT ICD9CM_CD, MNG_DIV FROM MTI_CARE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 病名_ICD9のボタンでICD9病名マスタから選んだコードと病名が入り保存される()
        'ICD10 か ICD9 のどちらかがあればよい設定
        ResetData("INSERT INTO MTM_DISEASE9 (DISEASE_CD, DISEASE_NM, GRP_CD1, GRP_CD2) VALUES ('4019', '本態性高血圧症', '7', '40')",
                  "UPDATE XTM_ENV SET ENV_VALUE = '1' WHERE ENV_KEY = 'Flow_Reg_Date'")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN040F010)(Keys.F1, th, men)
        Try
            'ICD9 で探せるのは ICD10 が空の行
            Screens.Click(frm, "btn014MEN040F010")
            ' Waits for the single seeded ICD9 row before F7 accepts it, so no row is picked
            ' explicitly.
            Dim xsp = Screens.WaitForm(Of XSP.XSP230F010)(Function(f) DirectCast(f.Controls.Find("dgv009XSP230F010", True)(0), DataGridView).Rows.Count = 1)
            Screens.Press(xsp, Keys.F7)
            Screens.WaitForm(Of MEN.MEN040F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of XSP.XSP230F010)().Any())
            Assert.Equal("4019", Screens.TextOf(frm, "cmb015MEN040F010"))
            Assert.Equal("本態性高血圧症", Screens.TextOf(frm, "txt016MEN040F010"))
            Screens.BackToCh(frm)
            ' ICD10_CD comes back empty, which gives the leading "|". The row is saved with only
            ' the ICD9 code and name.
            Assert.Equal({"|4019|本態性高血圧症"}, Rows("SELECT ICD10_CD, ICD9_CD, DISEASE FROM MTI_DISEASE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' Adds a second past disease (I10, serial 2), so the past list shows two rows. The all-add
    ''' button must copy both into the current 科歴.
    ''' </summary>
    <Fact>
    Public Sub 病名_過去よりの全件追加で表示した病名をすべて行にして閉じ保存される()
        ResetData("INSERT INTO MTI_DISEASE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_DIV, ICD10_CD, DISEASE, DISEASE_MNG_DIV, DISEASE_MNG_NO) VALUES ('" & P & "', 1, 1, 2, '2', 'I10', '本態性高血圧症', 'S', 1)")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN040F010)(Keys.F1, th, men)
        Try
            Screens.Click(frm, "btn009MEN000F010")
            Dim past = Screens.WaitForm(Of MEN.MEN040F020)(Function(f) DirectCast(f.Controls.Find("dgv007MEN040F020", True)(0), DataGridView).Rows.Count = 2)
            ' On MEN040F020, btn007MEN000F010 is the all-add button and asks for confirmation. On
            ' MEN040F010 the same control name moves to the next row.
            Assert.Contains("全件追加", Screens.Click(past, "btn007MEN000F010", DialogResult.Yes))
            Screens.WaitForm(Of MEN.MEN040F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN040F020)().Any())
            Screens.BackToCh(frm)
            ' ORDER BY ICD10_CD makes the result independent of the order in which the rows were
            ' added.
            Assert.Equal({"E119", "I10"}, Rows("SELECT ICD10_CD FROM MTI_DISEASE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2 ORDER BY ICD10_CD"))
            ' The count starts at 0 for history 2 and must end at 2, matching the two copied rows.
            Assert.Equal(2, CInt(TestDb.Scalar("SELECT DISEASE_COUNT FROM MTI_CH WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' F3 adds one past row first, and all-add then offers both. The saved result must still list
    ''' each code once, so all-add does not duplicate a row already added.
    ''' </summary>
    <Fact>
    Public Sub 病名_過去よりでF3で追加した後に全件追加しても同じ病名は一行だけ保存される()
        ResetData("INSERT INTO MTI_DISEASE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_DIV, ICD10_CD, DISEASE, DISEASE_MNG_DIV, DISEASE_MNG_NO) VALUES ('" & P & "', 1, 1, 2, '2', 'I10', '本態性高血圧症', 'S', 1)")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN040F010)(Keys.F1, th, men)
        Try
            Screens.Click(frm, "btn009MEN000F010")
            Dim past = Screens.WaitForm(Of MEN.MEN040F020)(Function(f) DirectCast(f.Controls.Find("dgv007MEN040F020", True)(0), DataGridView).Rows.Count = 2)
            Screens.Press(past, Keys.F3)
            Assert.Contains("全件追加", Screens.Click(past, "btn007MEN000F010", DialogResult.Yes))
            Screens.WaitForm(Of MEN.MEN040F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of MEN.MEN040F020)().Any())
            Screens.BackToCh(frm)
            Assert.Equal({"E119", "I10"}, Rows("SELECT ICD10_CD FROM MTI_DISEASE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2 ORDER BY ICD10_CD"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' Picks the single cause group W01 from XSP130F010. The saved row must carry both CAUSE_GRP_CD
    ''' and the large group W taken from that master row.
    ''' </summary>
    <Fact>
    Public Sub 病名_外因分類のボタンで外因分類マスタから選んだ外因が入り保存される()
        ResetData("INSERT INTO MTM_CAUSE_GRP (CAUSE_GRP_CD, CAUSE_4GRP_PTN, CAUSE_GRP_NM, CAUSE_L_GRP_CD) VALUES ('W01', '1', '滑って転倒', 'W')")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN040F010)(Keys.F1, th, men)
        Try
            Screens.Enter(frm, "cmb013MEN040F010", "I10")
            Screens.Click(frm, "btn048MEN040F010")
            Dim xsp = Screens.WaitForm(Of XSP.XSP130F010)(Function(f) DirectCast(f.Controls.Find("dgv008XSP130F010", True)(0), DataGridView).Rows.Count = 1)
            Screens.Press(xsp, Keys.F7)
            Screens.WaitForm(Of MEN.MEN040F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of XSP.XSP130F010)().Any())
            Assert.Equal("滑って転倒", Screens.TextOf(frm, "txt050MEN040F010"))
            Screens.BackToCh(frm)
            Assert.Equal({"I10|W01|W"}, Rows("SELECT ICD10_CD, CAUSE_GRP_CD, CAUSE_L_GRP_CD FROM MTI_DISEASE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' Uses a C169 master row and one morphology master row. After F7, the saved row must hold the
    ''' form code, its 6-digit code and that master row's MNG_DIV and MNG_NO.
    ''' </summary>
    <Fact>
    Public Sub 病名_ICDOMのボタンで形態コードのマスタから選んだ形態が入り保存される()
        ResetData("INSERT INTO MTM_DISEASE (ICD10_CD, MNG_DIV, MNG_NO, DISEASE_NM, DISEASE_KNM, NONDSP_FLG) VALUES ('C169', 'S', 3, '胃癌', 'イガン', 0)",
                  "INSERT INTO MTM_DISEASE_FORM (MNG_DIV, MNG_NO, FORM6_CD, FORM_CD, FORM_ENGLISHNM, FORM_NM) VALUES ('S', 1, '814032', '8140/3', 'Adenocarcinoma', '腺癌')")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN040F010)(Keys.F1, th, men)
        Try
            Screens.Enter(frm, "cmb013MEN040F010", "C169")
            Screens.Click(frm, "btn041MEN040F010")
            Dim xsp = Screens.WaitForm(Of XSP.XSP120F010)(Function(f) DirectCast(f.Controls.Find("dgv008XSP120F010", True)(0), DataGridView).Rows.Count = 1)
            Screens.Press(xsp, Keys.F7)
            Screens.WaitForm(Of MEN.MEN040F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of XSP.XSP120F010)().Any())
            Assert.Equal("8140/3", Screens.TextOf(frm, "cmb042MEN040F010"))
            Screens.BackToCh(frm)
            Assert.Equal({"C169|8140/3|814032|S|1"}, Rows("SELECT ICD10_CD, ICDO_FORM_CD, ICDO_FORM_6DIGS_CD, ICDO_MNG_DIV, ICDO_MNG_NO FROM MTI_DISEASE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same down-then-up sequence as the care reorder test, on two disease rows. Serial 1
    ''' must end up holding E119.
    ''' </summary>
    <Fact>
    Public Sub 病名_下の行を上へで入れ替えF12で戻ると入れ替えた順に保存される()
        ResetData("INSERT INTO MTI_DISEASE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_DIV, ICD10_CD, DISEASE, DISEASE_MNG_DIV, DISEASE_MNG_NO) VALUES " &
                  "('" & P & "', 2, 1, 1, '1', 'I10', '本態性高血圧症', 'S', 1), ('" & P & "', 2, 1, 2, '2', 'E119', '２型糖尿病', 'S', 2)")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN040F010)(Keys.F1, th, men)
        Try
            Screens.Click(frm, "btn007MEN000F010")
            Screens.Click(frm, "btn004MEN000F010")
            Screens.BackToCh(frm)
            Assert.Equal({"1|E119", "2|I10"}, Rows("SELECT DISEASE_SERIAL_NO, ICD10_CD FROM MTI_DISEASE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2 ORDER BY DISEASE_SERIAL_NO"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the first care row, which is current on opening, and expects 9925 left with
    ''' CARE_COUNT going from 2 to 1.
    ''' </summary>
    <Fact>
    Public Sub 治療処置_F5で行を削除しF12で戻ると残りの行が保存され件数が変わる()
        ResetData("INSERT INTO MTI_CARE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, CARE_SERIAL_NO, CARE_DIV, ICD9CM_CD, CARE_NM, CARE_DT, MNG_DIV, MNG_NO) VALUES " &
                  "('" & P & "', 2, 1, 1, '1', '9904', '輸血', '2024-04-03', 'S', 2), ('" & P & "', 2, 1, 2, '1', '9925', '化学療法', '2024-04-03', 'S', 3)", "UPDATE MTI_CH SET CARE_COUNT = 2 WHERE HSP_HISTORY_NO = 2")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN060F010)(Keys.F3, th, men)
        Try
            Assert.Equal("9904", Screens.TextOf(frm, "cmb006MEN060F010"))
            Assert.Contains("削除", Screens.Click(frm, "btn013MEN000F010", DialogResult.Yes))
            Screens.BackToCh(frm)
            Assert.Equal({"9925"}, Rows("SELECT ICD9CM_CD FROM MTI_CARE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
            Assert.Equal(1, CInt(TestDb.Scalar("SELECT CARE_COUNT FROM MTI_CH WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2", P)))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' Changes code and date on the first row, then cancels with btn016. The screen must show the
    ''' loaded values again, and the saved rows must be unchanged.
    ''' </summary>
    <Fact>
    Public Sub 治療処置_F8で入力を取り消すと元の値に戻り_元の値で保存される()
        ResetData("INSERT INTO MTI_CARE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, CARE_SERIAL_NO, CARE_DIV, ICD9CM_CD, CARE_NM, CARE_DT, MNG_DIV, MNG_NO) VALUES " &
                  "('" & P & "', 2, 1, 1, '1', '9904', '輸血', '2024-04-03', 'S', 2), ('" & P & "', 2, 1, 2, '1', '9925', '化学療法', '2024-04-03', 'S', 3)")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN060F010)(Keys.F3, th, men)
        Try
            Screens.Enter(frm, "cmb006MEN060F010", "9925")
            Screens.Enter(frm, "dte012MEN060F010", "2024/04/05")
            ' The cancel confirmation is answered Yes, and the returned message is checked for 取消.
            Assert.Contains("取消", Screens.Click(frm, "btn016MEN000F010", DialogResult.Yes))
            Assert.Equal("9904", Screens.TextOf(frm, "cmb006MEN060F010"))
            Assert.Equal("2024/04/03", Screens.TextOf(frm, "dte012MEN060F010"))
            Screens.BackToCh(frm)
            Assert.Equal({"1|9904|2024/04/03", "2|9925|2024/04/03"}, Rows("SELECT CARE_SERIAL_NO, ICD9CM_CD, DATE_FORMAT(CARE_DT, '%Y/%m/%d') FROM MTI_CARE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2 ORDER BY CARE_SERIAL_NO"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' A date is entered for each row before moving on, so both rows are complete when saved.
    ''' </summary>
    <Fact>
    Public Sub 治療処置_F3で行を足し二つ目の処置を入れるとF12で二行が保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN060F010)(Keys.F3, th, men)
        Try
            Screens.Enter(frm, "cmb006MEN060F010", "9904")
            Screens.Enter(frm, "dte012MEN060F010", "2024/04/03")
            Screens.Click(frm, "btn011MEN000F010")
            ' The grid holds 2 rows after btn011, so the first, filled row stayed in the list.
            Assert.Equal(2, Screens.OnUi(frm, Function() DirectCast(frm.Controls.Find("dgv001MEN060F010", True)(0), DataGridView).Rows.Count))
            Screens.Enter(frm, "cmb006MEN060F010", "9925")
            Screens.Enter(frm, "dte012MEN060F010", "2024/04/04")
            Screens.BackToCh(frm)
            Assert.Equal({"1|9904|輸血", "2|9925|化学療法"}, Rows("SELECT CARE_SERIAL_NO, ICD9CM_CD, CARE_NM FROM MTI_CARE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2 ORDER BY CARE_SERIAL_NO"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' A row typed in the edit area shows up in the grid only after btn015 confirms it. A later
    ''' cancel goes back to the confirmed I10, not to the empty row.
    ''' </summary>
    <Fact>
    Public Sub 病名_F7で行を確定すると一覧に出て_F8の取消は確定した値に戻す()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN040F010)(Keys.F1, th, men)
        Try
            ' Builds row 0 as text from its visible cells only, using FormattedValue, so codes in
            ' hidden columns cannot make the Contains checks pass.
            Dim grid = Function() Screens.OnUi(frm, Function() String.Join("|", DirectCast(frm.Controls.Find("dgv001MEN040F010", True)(0), DataGridView).Rows(0).Cells.Cast(Of DataGridViewCell)().Where(Function(c) c.Visible).Select(Function(c) Convert.ToString(c.FormattedValue))))
            Screens.Enter(frm, "cmb013MEN040F010", "I10")
            ' Before confirmation the grid must not show I10 yet, even though the edit box already
            ' holds it.
            Assert.DoesNotContain("I10", grid())
            Screens.Click(frm, "btn015MEN000F010")
            Assert.Contains("I10", grid())
            Screens.Enter(frm, "cmb013MEN040F010", "E119")
            Assert.Contains("取消", Screens.Click(frm, "btn016MEN000F010", DialogResult.Yes))
            Assert.Equal("I10", Screens.TextOf(frm, "cmb013MEN040F010"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' The current 科歴 holds I10 and the past one holds E119. The past screen starts with past rows
    ''' only, and btn006 adds the current rows in front.
    ''' </summary>
    <Fact>
    Public Sub 病名_過去よりの全情報表示で今回の科歴の病名と過去の病名を並べる()
        ResetData("INSERT INTO MTI_DISEASE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_DIV, ICD10_CD, DISEASE, DISEASE_MNG_DIV, DISEASE_MNG_NO) VALUES ('" & P & "', 2, 1, 1, '1', 'I10', '本態性高血圧症', 'S', 1)")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN040F010)(Keys.F1, th, men)
        Try
            Screens.Click(frm, "btn009MEN000F010")
            Dim past = Screens.WaitForm(Of MEN.MEN040F020)(Function(f) f.Enabled)
            ' Re-reads column c03007 on the UI thread at each call, so the same lambda shows the
            ' grid before and after the button.
            Dim codes = Function() Screens.OnUi(past, Function() DirectCast(past.Controls.Find("dgv007MEN040F020", True)(0), DataGridView).Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells("c03007MEN040F020").Value)).ToArray())
            Assert.Equal({"E119"}, codes())
            Screens.Click(past, "btn006MEN000F010")
            Assert.Equal({"I10", "E119"}, codes())
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' The current row points to an S master entry. btn010 must answer with a message containing
    ''' マスタに追加 and leave MEN040F030 closed.
    ''' </summary>
    <Fact>
    Public Sub 病名_マスタ登録は辞書Fでない病名ではメッセージを出し開かない()
        ResetData("INSERT INTO MTI_DISEASE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_DIV, ICD10_CD, DISEASE, DISEASE_MNG_DIV, DISEASE_MNG_NO) VALUES ('" & P & "', 2, 1, 1, '1', 'I10', '本態性高血圧症', 'S', 1)")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN040F010)(Keys.F1, th, men)
        Try
            ' No DialogResult is passed here; the returned message text is the only thing checked.
            Assert.Contains("マスタに追加", Screens.Click(frm, "btn010MEN000F010"))
            Assert.False(Screens.OnUi(frm, Function() Application.OpenForms.OfType(Of MEN.MEN040F030)().Any()))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>
    ''' The current row has code I159, which has no master entry and no management fields. The test
    ''' expects the code to be shown, an empty row to be addable, and only the original row to be
    ''' saved.
    ''' </summary>
    <Fact>
    Public Sub 病名_マスタに無いコードで保存した病名は次に開くとコードが出て_F3で空の行を足せ_そのまま保存される()
        ResetData("INSERT INTO MTI_DISEASE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_DIV, ICD10_CD, DISEASE) VALUES ('" & P & "', 2, 1, 1, '1', 'I159', '二次性高血圧症')")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Open(Of MEN.MEN040F010)(Keys.F1, th, men)
        Try
            '保存したときの日本語名は空欄のみ (上書きするでは、マスタに無いコードで病名が消える)
            Screens.OnUi(frm, Function()
                                  ' OnUi takes a Function, so the lambda returns True only to
                                  ' satisfy that signature. The setting is chosen through the
                                  ' combo's SelectedValue as the enum's integer value.
                                  DirectCast(frm.Controls.Find("cmb022MEN000F040", True)(0), ComboBox).SelectedValue = CInt(XCM.clsConst.Enum_OverWrite.Complementary)
                                  Return True
                              End Function)
            Assert.Equal("I159", Screens.TextOf(frm, "cmb013MEN040F010"))
            ' Nothing back from Click means btn011 showed no message. The new row's empty ICD10
            ' box confirms a blank row was added.
            Assert.Null(Screens.Click(frm, "btn011MEN000F010"))
            Assert.Equal("", Screens.TextOf(frm, "cmb013MEN040F010"))
            Screens.BackToCh(frm)
            ' Only the original I159 row comes back, so the blank row added above is not written
            ' as a second row.
            Assert.Equal({"1|I159|二次性高血圧症"}, Rows("SELECT DISEASE_SERIAL_NO, ICD10_CD, DISEASE FROM MTI_DISEASE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

End Class
