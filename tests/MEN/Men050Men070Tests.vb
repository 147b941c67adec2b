' 手術 (MEN050F010) と検査 (MEN070F010) の画面の仕事: 過去情報の複写、手術医師、名称検索、行の操作、マスタ追加。
' 画面は MEN010F010 の科歴一覧から F4 で開いた科歴 (2回目の入院) を経て、Shift+F2 / Shift+F4 で開く。
' 1回目の入院の科歴には手術 (医師の行つき) と検査が入っている (過去情報)。
Imports System.Windows.Forms

Public Class Men050Men070Tests

    ''' <summary>
    ''' This patient number differs from the one in the other test class, so the two classes' rows
    ''' don't mix.
    ''' </summary>
    Private Const P As String = "0000005070"

    ''' <summary>テストのデータ: 患者1人、入退院2件 (各科歴1件、整合の取れた科歴と病棟の行)。1回目の科歴に手術・手術医師・検査。辞書の行</summary>
    Private Shared Sub ResetData(ParamArray more() As String)
        ' The base rows seed the patient and both admissions. Rows passed in more are appended
        ' after them (see below), so a test can add rows for the second admission or extra master
        ' entries in the same reset.
        Dim rows As New List(Of String) From {
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P & "', '試験　次郎', 'シケン　ジロウ', '1', '1970-04-01')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, BYOREKI_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS) VALUES ('" & P & "', 1, 'B0001', '001', 1, '2023-04-01', '2023-04-10', 10), ('" & P & "', 2, 'B0002', '001', 1, '2024-04-01', '2024-04-10', 10)"}
        ' Each anonymous item yields one chart row and one ward row. No fills HSP_HISTORY_NO and
        ' the end of BYOREKI_NO ('B000' & 1 gives B0001, matching the admission row), Y is the
        ' year part of the dates, and Age fills the ages.
        For Each h In {New With {.No = 1, .Y = "2023", .Age = 53}, New With {.No = 2, .Y = "2024", .Age = 54}}
            rows.Add("INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, BYOREKI_NO, DEPT_CD, WARD_CD, START_DT, END_DT, HSP_DAYS, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, REG_STATUS_CD," &
                     " START_AGE, START_MONTH_AGE, START_DAY_AGE, END_AGE, END_MONTH_AGE, END_DAY_AGE, START_CNL_CD, END_CNL_CD, END_OUTCOME_CD)" &
                     " VALUES ('" & P & "', " & h.No & ", 1, 'B000" & h.No & "', '001', 1, '" & h.Y & "-04-01', '" & h.Y & "-04-10', 10, -1, -1, -1, '2', " & h.Age & ", 0, 0, " & h.Age & ", 0, 9, '02', '02', '01')")
            rows.Add("INSERT INTO MTI_WARD (PATIENT_NO, HSP_HISTORY_NO, CH_NO, WARD_SERIAL_NO, MAIN_WARD_FLG, WARD_CD, WARD_DAYS, WARD_START_DT, WARD_END_DT) VALUES ('" & P & "', " & h.No & ", 1, 1, -1, 1, 10, '" & h.Y & "-04-01', '" & h.Y & "-04-10')")
        Next
        ' The first admission gets one operation with two doctors (D001 in division 1, D002 in
        ' division 2) and one test with code 8703. The name master holds 'S'/1 to 'S'/3, and the
        ' tests look up test names in this same table.
        rows.AddRange({
            "INSERT INTO MTI_OPE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO, OPE_DIV, ICD9CM_CD, MNG_DIV, MNG_NO, OPE_NM, OPE_DT) VALUES ('" & P & "', 1, 1, 1, '1', '4701', 'S', 1, '腹腔鏡下虫垂切除術', '2023-04-02')",
            "INSERT INTO MTI_OPE_DOCTOR (PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO, OPE_DOCTOR_SERIAL_NO, OPE_DOCTOR_DIV, DOCTOR_CD) VALUES ('" & P & "', 1, 1, 1, 1, '1', 'D001'), ('" & P & "', 1, 1, 1, 2, '2', 'D002')",
            "INSERT INTO MTI_TEST (PATIENT_NO, HSP_HISTORY_NO, CH_NO, TEST_SERIAL_NO, TEST_DIV, ICD9CM_CD, MNG_DIV, MNG_NO, TEST_NM, TEST_DT) VALUES ('" & P & "', 1, 1, 1, '2', '8703', 'S', 3, 'ＣＴ検査', '2023-04-03')",
            "INSERT INTO MTM_OPE_NM (MNG_DIV, MNG_NO, ICD9CM1_CD, OPE_KANJI, OPE_KNM, NONDSP_FLG) VALUES ('S', 1, '4701', '腹腔鏡下虫垂切除術', 'フククウキョウカチュウスイセツジョジュツ', 0)," &
            " ('S', 2, '5123', '腹腔鏡下胆嚢摘出術', 'フククウキョウカタンノウテキシュツジュツ', 0), ('S', 3, '8703', 'ＣＴ検査', 'シーティーケンサ', 0)"})
        ' Extra rows come last, so they can refer to rows inserted above.
        rows.AddRange(more)
        TestDb.Reset(rows.ToArray())
    End Sub

    ''' <summary>子の画面が閉じて親の画面に戻るのを待つ</summary>
    Private Shared Function Back(Of T As Form, C As Form)() As T
        ' Both conditions are needed. The test goes on only when the parent T is usable again and
        ' no child form of type C is still open.
        Return Screens.WaitForm(Of T)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of C)().Any())
    End Function

    ''' <summary>F12 で科歴へ戻り (保存)、表の行を返す</summary>
    Private Shared Function SaveAndQuery(Of T As Form)(ByVal frm As T, ByVal sql As String) As String()
        ' F12 leaves the screen for the chart screen MEN030F010, and this is where the rows are
        ' saved. The query below runs only after that screen is back and T is closed.
        Screens.Press(frm, Keys.F12)
        Back(Of MEN.MEN030F010, T)()
        ' Each row becomes one '|'-joined string. Date values are formatted as yyyy/MM/dd, so the
        ' expected strings don't depend on culture or time of day. Convert.ToString turns DBNull
        ' into an empty string.
        Return TestDb.Query(sql, P).Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray.Select(Function(x) If(TypeOf x Is Date, CDate(x).ToString("yyyy/MM/dd"), Convert.ToString(x))))).ToArray()
    End Function

    <Fact>
    Public Sub 手術_過去よりで前の入院の手術を選ぶと医師の行とともに複写され保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            ' The button opens the past-information screen MEN050F020, which the next line waits
            ' for.
            Screens.Click(frm, "btn009MEN000F010")
            Dim past = Screens.WaitForm(Of MEN.MEN050F020)(Function(f) f.Enabled)
            ' F3 then F12 in the past screen copy its current row, the first admission's only
            ' operation, and return to the operation screen.
            Screens.Press(past, Keys.F3)
            Screens.Press(past, Keys.F12)
            Back(Of MEN.MEN050F010, MEN.MEN050F020)()
            '複写するのは手術 (区分・コード・名称) と医師で、実施日は入れる
            Screens.Enter(frm, "dte017MEN050F010", "2024/04/02")
            ' The copy becomes serial 1 of the second admission, with the source's division, code
            ' and name, and the date entered above.
            Assert.Equal({"2|1|1|4701|腹腔鏡下虫垂切除術|2024/04/02"},
                         SaveAndQuery(frm, "SELECT HSP_HISTORY_NO, OPE_SERIAL_NO, OPE_DIV, ICD9CM_CD, OPE_NM, OPE_DT FROM MTI_OPE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
            ' The doctor rows are copied with their own serials and divisions (D001 as 1, D002 as
            ' 2) under the new operation serial 1. No date column is read, so no formatting is
            ' needed.
            Assert.Equal({"1|1|1|D001", "1|2|2|D002"}, TestDb.Query("SELECT OPE_SERIAL_NO, OPE_DOCTOR_SERIAL_NO, OPE_DOCTOR_DIV, DOCTOR_CD FROM MTI_OPE_DOCTOR WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2 ORDER BY OPE_DOCTOR_SERIAL_NO", P).Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)).ToArray())
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 検査_過去よりで前の入院の検査を選ぶと複写され保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN070F010)(P, Keys.F4, th, men)
        Try
            Screens.Click(frm, "btn009MEN000F010")
            Dim past = Screens.WaitForm(Of MEN.MEN050F020)(Function(f) f.Enabled)
            ' The shared MEN050F020 screen shows the test title when it is opened from the test
            ' screen.
            Assert.Equal("検査情報複写", Screens.OnUi(past, Function() past.Text))
            Screens.Press(past, Keys.F3)
            Screens.Press(past, Keys.F12)
            Back(Of MEN.MEN070F010, MEN.MEN050F020)()
            Screens.Enter(frm, "dte012MEN070F010", "2024/04/04")
            ' The copied test keeps division 2 from the source row and code 8703.
            Assert.Equal({"2|1|2|8703|ＣＴ検査|2024/04/04"},
                         SaveAndQuery(frm, "SELECT HSP_HISTORY_NO, TEST_SERIAL_NO, TEST_DIV, ICD9CM_CD, TEST_NM, TEST_DT FROM MTI_TEST WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 検査_マスタよりで手術名マスタから選んだ検査が行になり保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN070F010)(P, Keys.F4, th, men)
        Try
            Screens.Click(frm, "btn008MEN000F010")
            Dim xsp = Screens.WaitForm(Of XSP.XSP140F010)(Function(f) f.Enabled)
            ' Rows are changed through Invoke because the grid belongs to the form's UI thread.
            ' Every row's Selected is assigned, so only the row with code 8703 ends up selected.
            xsp.Invoke(Sub()
                           For Each r As DataGridViewRow In DirectCast(xsp.Controls.Find("dgv008XSP140F010", True)(0), DataGridView).Rows
                               r.Selected = CStr(r.Cells("c01008XSP140F010").Value) = "8703"
                           Next
                       End Sub)
            Screens.Press(xsp, Keys.F7)
            Back(Of MEN.MEN070F010, XSP.XSP140F010)()
            Screens.Enter(frm, "dte012MEN070F010", "2024/04/04")
            ' The test picked from the master becomes serial 1 with division 1, the code 8703 and
            ' the master name.
            Assert.Equal({"1|1|8703|ＣＴ検査|2024/04/04"},
                         SaveAndQuery(frm, "SELECT TEST_SERIAL_NO, TEST_DIV, ICD9CM_CD, TEST_NM, TEST_DT FROM MTI_TEST WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 手術_マスタよりで選んだ手術が行になり_区分は略称で表示される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            Screens.Click(frm, "btn008MEN000F010")
            Dim xsp = Screens.WaitForm(Of XSP.XSP140F010)(Function(f) f.Enabled)
            xsp.Invoke(Sub()
                           For Each r As DataGridViewRow In DirectCast(xsp.Controls.Find("dgv008XSP140F010", True)(0), DataGridView).Rows
                               ' All three seeded master entries are selected, so three operation
                               ' rows are added in one step.
                               r.Selected = True
                           Next
                       End Sub)
            Screens.Press(xsp, Keys.F7)
            Back(Of MEN.MEN050F010, XSP.XSP140F010)()
            '1行目は主手術、2行目からは副手術 (一覧の区分の列は略称)
            Assert.Equal({"主", "副", "副"}, Screens.OnUi(frm, Function() DirectCast(frm.Controls.Find("dgv001MEN050F010", True)(0), DataGridView).Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("c02001MEN050F010").Value)).ToArray()))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>手術の行を入れる (区分・ICD9CM・実施日)</summary>
    Private Shared Sub EnterOpe(ByVal frm As Form, ByVal icd9 As String, ByVal dt As String)
        ' The division is set first, then the code (which fills the name from the master), then
        ' the date. Each Enter leaves its field before the next one starts.
        Screens.Enter(frm, "cmb003MEN050F010", "1")
        Screens.Enter(frm, "cmb010MEN050F010", icd9)
        Screens.Enter(frm, "dte017MEN050F010", dt)
    End Sub

    <Fact>
    Public Sub 手術医師_行の職員検索で選んだ医師が既定の区分で保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            EnterOpe(frm, "5123", "2024/04/02")
            '職員検索はモーダルで開く
            frm.BeginInvoke(Sub() DirectCast(DirectCast(frm.Controls.Find("mlr072MEN050F010", True)(0), XCM.BT_MultiRow).Rows(0).Control("btn006MEN050C011"), Button).PerformClick())
            Dim staff = Screens.WaitForm(Of XSP.XSP050F010)(Function(f) f.Enabled)
            staff.Invoke(Sub()
                             Dim dgv = DirectCast(staff.Controls.Find("dgv007XSP050F010", True)(0), DataGridView)
                             ' The current cell is set to the row whose first cell is D002. First
                             ' throws if no such staff row is listed.
                             dgv.CurrentCell = dgv.Rows.Cast(Of DataGridViewRow)().First(Function(r) CStr(r.Cells(0).Value) = "D002").Cells(0)
                         End Sub)
            Screens.Press(staff, Keys.F7)
            '選んだ医師はモーダルの職員検索が閉じた後で行に入る
            Screens.WaitForm(Of MEN.MEN050F010)(Function(f) f.Enabled AndAlso Screens.ListText(f, "mlr072MEN050F010", 0, "lbl005MEN050C011") <> "")
            Assert.Equal("佐藤　花子", Screens.ListText(frm, "mlr072MEN050F010", 0, "lbl005MEN050C011"))
            ' A doctor picked this way is saved with division 1 under operation serial 1.
            Assert.Equal({"1|1|1|D002"}, SaveAndQuery(frm, "SELECT OPE_SERIAL_NO, OPE_DOCTOR_SERIAL_NO, OPE_DOCTOR_DIV, DOCTOR_CD FROM MTI_OPE_DOCTOR WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>2回目の入院の科歴に保存した手術2件 (胆嚢摘出: 医師 D001、虫垂切除: 医師 D002)</summary>
    Private Shared ReadOnly TwoOpes As String() = {
        "INSERT INTO MTI_OPE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO, OPE_DIV, ICD9CM_CD, MNG_DIV, MNG_NO, OPE_NM, OPE_DT, PRE_OPE_DAYS, AFTER_OPE_DAYS) VALUES" &
        " ('" & P & "', 2, 1, 1, '1', '5123', 'S', 2, '腹腔鏡下胆嚢摘出術', '2024/04/02', 1, 8), ('" & P & "', 2, 1, 2, '2', '4701', 'S', 1, '腹腔鏡下虫垂切除術', '2024/04/03', 2, 7)",
        "INSERT INTO MTI_OPE_DOCTOR (PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO, OPE_DOCTOR_SERIAL_NO, OPE_DOCTOR_DIV, DOCTOR_CD) VALUES ('" & P & "', 2, 1, 1, 1, '1', 'D001'), ('" & P & "', 2, 1, 2, 1, '1', 'D002')"}

    ''' <summary>F12 で保存した手術 (通番順の ICD9CM) と手術医師 (手術通番:医師)</summary>
    Private Shared Function SavedOpes(ByVal frm As MEN.MEN050F010) As String()
        ' Saving happens once, through the first query. The doctor query then reads the same saved
        ' state. Unchanged TwoOpes gives {"5123", "4701", "1:D001", "2:D002"}.
        Dim opes = SaveAndQuery(frm, "SELECT ICD9CM_CD FROM MTI_OPE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2 ORDER BY OPE_SERIAL_NO")
        Dim docs = TestDb.Query("SELECT OPE_SERIAL_NO, DOCTOR_CD FROM MTI_OPE_DOCTOR WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2 ORDER BY OPE_SERIAL_NO, OPE_DOCTOR_SERIAL_NO", P)
        ' Codes come first, then "operation serial:doctor" strings, so one array checks both
        ' tables.
        Return opes.Concat(docs.Rows.Cast(Of DataRow)().Select(Function(r) CStr(r(0)) & ":" & CStr(r(1)))).ToArray()
    End Function

    <Fact>
    Public Sub 手術医師情報複写_同じ科歴の別の手術の医師を全件追加すると閉じて今の手術の医師として保存される()
        ResetData(TwoOpes)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            ' The screen opens on the first operation, 5123.
            Assert.Equal("腹腔鏡下胆嚢摘出術", Screens.TextOf(frm, "txt011MEN050F010"))
            Screens.Click(frm, "btn073MEN050F010")
            Dim copy = Screens.WaitForm(Of MEN.MEN050F050)(Function(f) f.Enabled)
            ' Yes answers the confirmation that follows the add-all button.
            Screens.Click(copy, "btn006MEN000F010", DialogResult.Yes)
            Back(Of MEN.MEN050F010, MEN.MEN050F050)()
            ' Operation 1 now has D001 and the copied D002, while operation 2 keeps its own D002.
            ' Copying adds doctors without taking them from the source operation.
            Assert.Equal({"5123", "4701", "1:D001", "1:D002", "2:D002"}, SavedOpes(frm))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 手術_名称検索で名前から探した手術が行になり保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            Screens.Click(frm, "btn012MEN050F010")
            Dim xsp = Screens.WaitForm(Of XSP.XSP140F010)(Function(f) f.Enabled)
            ' The search text is set inside Invoke because the text box belongs to the search
            ' form's thread.
            xsp.Invoke(Sub() xsp.Controls.Find("txt006XSP140F010", True)(0).Text = "胆嚢")
            Screens.Click(xsp, "btn007XSP140F010")
            ' Of the seeded master names, only the gallbladder removal contains 胆嚢, so exactly one
            ' row is found.
            Assert.Equal(1, Screens.OnUi(xsp, Function() DirectCast(xsp.Controls.Find("dgv008XSP140F010", True)(0), DataGridView).Rows.Count))
            Screens.Press(xsp, Keys.F7)
            Back(Of MEN.MEN050F010, XSP.XSP140F010)()
            Assert.Equal("腹腔鏡下胆嚢摘出術", Screens.TextOf(frm, "txt011MEN050F010"))
            Screens.Enter(frm, "dte017MEN050F010", "2024/04/02")
            ' The saved row takes the master's management division and number, 'S' and 2, together
            ' with its code and name.
            Assert.Equal({"1|1|5123|腹腔鏡下胆嚢摘出術|S|2"},
                         SaveAndQuery(frm, "SELECT OPE_SERIAL_NO, OPE_DIV, ICD9CM_CD, OPE_NM, MNG_DIV, MNG_NO FROM MTI_OPE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 手術_削除で選んだ手術とその医師が消え_残りが通番を詰めて保存される()
        ResetData(TwoOpes)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            ' The current operation is the first one, so the delete removes 5123 and its doctor.
            Assert.Equal("5123", Screens.TextOf(frm, "cmb010MEN050F010"))
            Screens.Click(frm, "btn013MEN000F010", DialogResult.Yes)
            ' The remaining 4701 is renumbered from serial 2 to 1, and its doctor follows as
            ' "1:D002".
            Assert.Equal({"4701", "1:D002"}, SavedOpes(frm))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 手術_複写で選んだ手術が医師とともに新しい行になり保存される()
        ResetData(TwoOpes)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            ' The copy is appended as serial 3. It repeats code 5123 and brings its doctor D001
            ' along.
            Screens.Click(frm, "btn014MEN000F010", DialogResult.Yes)
            Assert.Equal({"5123", "4701", "5123", "1:D001", "2:D002", "3:D001"}, SavedOpes(frm))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 手術_下へで表示順が入れ替わり医師とともに保存される()
        ResetData(TwoOpes)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            ' Moving the first operation down swaps the serials. 4701 becomes 1 with D002, and
            ' 5123 becomes 2 with D001.
            Screens.Click(frm, "btn005MEN000F010")
            Assert.Equal({"4701", "5123", "1:D002", "2:D001"}, SavedOpes(frm))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 手術名マスタ追加_辞書Fの手術をマスタにUで追加すると行がマスタの手術になり保存される()
        ' The dictionary entry 'F'/9 has no kana, and the operation row points to it. The master
        ' screen starts from this entry.
        ResetData("INSERT INTO MTM_OPE_NM (MNG_DIV, MNG_NO, ICD9CM1_CD, OPE_KANJI, NONDSP_FLG) VALUES ('F', 9, '5123', '胆摘（院内）', 0)",
                  "INSERT INTO MTI_OPE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO, OPE_DIV, ICD9CM_CD, MNG_DIV, MNG_NO, OPE_NM, OPE_DT, PRE_OPE_DAYS, AFTER_OPE_DAYS) VALUES" &
                  " ('" & P & "', 2, 1, 1, '1', '5123', 'F', 9, '胆摘（院内）', '2024/04/02', 1, 8)")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            Screens.Click(frm, "btn010MEN000F010")
            Dim mst = Screens.WaitForm(Of MEN.MEN050F030)(Function(f) f.Enabled)
            ' The master screen opens with the current operation's name filled in.
            Assert.Equal("胆摘（院内）", Screens.TextOf(mst, "txt039MEN050F030"))
            mst.Invoke(Sub() mst.Controls.Find("txt041MEN050F030", True)(0).Text = "タンテキ")
            ' F3 registers the entry with the kana set above, and the screen closes back to the
            ' operation screen.
            Screens.Press(mst, Keys.F3)
            Back(Of MEN.MEN050F010, MEN.MEN050F030)()
            ' The new entry is the only 'U' row, with number 1, and it keeps the dictionary's code
            ' and name plus the entered kana.
            Assert.Equal({"5123|U|1|胆摘（院内）|タンテキ"}, TestDb.Query("SELECT ICD9CM1_CD, MNG_DIV, MNG_NO, OPE_KANJI, OPE_KNM FROM MTM_OPE_NM WHERE MNG_DIV = 'U'").Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)).ToArray())
            ' The operation row now points to 'U'/1 instead of 'F'/9, and its name is unchanged.
            Assert.Equal({"5123|U|1|胆摘（院内）"}, SaveAndQuery(frm, "SELECT ICD9CM_CD, MNG_DIV, MNG_NO, OPE_NM FROM MTI_OPE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    ''' <summary>2回目の入院の科歴に保存した検査2件 (ＣＴ検査、胸部Ｘ線)</summary>
    Private Shared ReadOnly TwoTests As String() = {
        "INSERT INTO MTM_OPE_NM (MNG_DIV, MNG_NO, ICD9CM1_CD, OPE_KANJI, OPE_KNM, NONDSP_FLG) VALUES ('S', 4, '8744', '胸部Ｘ線検査', 'キョウブエックスセンケンサ', 0)",
        "INSERT INTO MTI_TEST (PATIENT_NO, HSP_HISTORY_NO, CH_NO, TEST_SERIAL_NO, TEST_DIV, ICD9CM_CD, MNG_DIV, MNG_NO, TEST_NM, TEST_DT) VALUES" &
        " ('" & P & "', 2, 1, 1, '1', '8703', 'S', 3, 'ＣＴ検査', '2024/04/02'), ('" & P & "', 2, 1, 2, '2', '8744', 'S', 4, '胸部Ｘ線検査', '2024/04/03')"}

    ''' <summary>F12 で保存した検査 (通番順の ICD9CM)</summary>
    Private Shared Function SavedTests(ByVal frm As MEN.MEN070F010) As String()
        ' Codes are ordered by serial, so a reorder, delete or copy shows up as a change in array
        ' order.
        Return SaveAndQuery(frm, "SELECT ICD9CM_CD FROM MTI_TEST WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2 ORDER BY TEST_SERIAL_NO")
    End Function

    <Fact>
    Public Sub 検査_名称検索で名前から探した検査が行になり保存される()
        ResetData(TwoTests)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN070F010)(P, Keys.F4, th, men)
        Try
            ' F3 adds an empty row first. The search result then fills that new third row, not one
            ' of the saved tests.
            Screens.Press(frm, Keys.F3)
            Screens.Click(frm, "btn008MEN070F010")
            Dim xsp = Screens.WaitForm(Of XSP.XSP140F010)(Function(f) f.Enabled)
            xsp.Invoke(Sub() xsp.Controls.Find("txt006XSP140F010", True)(0).Text = "胸部")
            Screens.Click(xsp, "btn007XSP140F010")
            Screens.Press(xsp, Keys.F7)
            Back(Of MEN.MEN070F010, XSP.XSP140F010)()
            Assert.Equal("胸部Ｘ線検査", Screens.TextOf(frm, "txt007MEN070F010"))
            Screens.Enter(frm, "dte012MEN070F010", "2024/04/05")
            ' The new row is saved as serial 3 after the two existing tests.
            Assert.Equal({"8703", "8744", "8744"}, SavedTests(frm))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 検査_削除で選んだ検査が消えて保存される()
        ResetData(TwoTests)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN070F010)(P, Keys.F4, th, men)
        Try
            ' The screen opens on the first test, 8703, which the delete then removes.
            Assert.Equal("8703", Screens.TextOf(frm, "cmb006MEN070F010"))
            Screens.Click(frm, "btn013MEN000F010", DialogResult.Yes)
            Assert.Equal({"8744"}, SavedTests(frm))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 検査_複写で選んだ検査が新しい行になり保存される()
        ResetData(TwoTests)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN070F010)(P, Keys.F4, th, men)
        Try
            Screens.Click(frm, "btn014MEN000F010", DialogResult.Yes)
            ' The copy of the current test 8703 is appended as serial 3.
            Assert.Equal({"8703", "8744", "8703"}, SavedTests(frm))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 検査_下へで表示順が入れ替わり保存される()
        ResetData(TwoTests)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN070F010)(P, Keys.F4, th, men)
        Try
            Screens.Click(frm, "btn005MEN000F010")
            ' Moving the first test down swaps the serials of 8703 and 8744.
            Assert.Equal({"8744", "8703"}, SavedTests(frm))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 検査_マスタ追加で辞書Fの検査をマスタにUで追加すると行がマスタの検査になり保存される()
        ' The test row points to dictionary entry 'F'/7. Registering it must move the row to a 'U'
        ' entry.
        ResetData("INSERT INTO MTM_OPE_NM (MNG_DIV, MNG_NO, ICD9CM1_CD, OPE_KANJI, NONDSP_FLG) VALUES ('F', 7, '8703', '造影ＣＴ（院内）', 0)",
                  "INSERT INTO MTI_TEST (PATIENT_NO, HSP_HISTORY_NO, CH_NO, TEST_SERIAL_NO, TEST_DIV, ICD9CM_CD, MNG_DIV, MNG_NO, TEST_NM, TEST_DT) VALUES" &
                  " ('" & P & "', 2, 1, 1, '1', '8703', 'F', 7, '造影ＣＴ（院内）', '2024/04/02')")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN070F010)(P, Keys.F4, th, men)
        Try
            Screens.Click(frm, "btn010MEN000F010")
            Dim mst = Screens.WaitForm(Of MEN.MEN050F030)(Function(f) f.Enabled)
            mst.Invoke(Sub() mst.Controls.Find("txt041MEN050F030", True)(0).Text = "ゾウエイシーティー")
            Screens.Press(mst, Keys.F3)
            Back(Of MEN.MEN070F010, MEN.MEN050F030)()
            ' The test row now points to 'U'/1 and keeps its name.
            Assert.Equal({"8703|U|1|造影ＣＴ（院内）"}, SaveAndQuery(frm, "SELECT ICD9CM_CD, MNG_DIV, MNG_NO, TEST_NM FROM MTI_TEST WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 手術_所要時間のボタンで実施の開始から終了までの時間が入り保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            EnterOpe(frm, "5123", "2024/04/02")
            ' A start of 09:00 and an end of 11:30 on the same day give 2 hours 30 minutes. The
            ' button therefore writes 02:30.
            Screens.Enter(frm, "msk018MEN050F010", "09:00")
            Screens.Enter(frm, "dte020MEN050F010", "2024/04/02")
            Screens.Enter(frm, "msk021MEN050F010", "11:30")
            Screens.Click(frm, "btn022MEN050F010")
            Assert.Equal("02:30", Screens.TextOf(frm, "msk023MEN050F010"))
            ' The pre- and post-operation day counts 1 and 8 are saved with the times. They match
            ' the seeded TwoOpes pair, where an operation one day later has 2 and 7.
            Assert.Equal({"09:00|11:30|02:30|1|8"}, SaveAndQuery(frm, "SELECT OPE_TIME, END_TIME, OPE_REQUIRED_TIME, PRE_OPE_DAYS, AFTER_OPE_DAYS FROM MTI_OPE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 手術医師_登録医から選択で科歴の医師だけが選択肢になる()
        ' D002 is registered as a doctor of the second admission's chart, and D001 is not.
        ResetData("INSERT INTO MTI_DOCTOR (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DOCTOR_SERIAL_NO, DOCTOR_CD, DOCTOR_DIV) VALUES ('" & P & "', 2, 1, 1, 'D002', '1')")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            ' The lambda reads the items of the doctor combo in row 0 each time it is called, so
            ' the two assertions see the list before and after the checkbox changes.
            Dim doctors = Function() Screens.OnUi(frm, Function()
                                                            Dim m = DirectCast(frm.Controls.Find("mlr072MEN050F010", True)(0), XCM.BT_MultiRow)
                                                            Return DirectCast(m.Rows(0).Control("cmb004MEN050C011"), ComboBox).Items.Cast(Of DataRowView)().Select(Function(r) CStr(r("STAFF_CD"))).ToArray()
                                                        End Function)
            EnterOpe(frm, "5123", "2024/04/02")
            ' Before the filter, both staff codes are offered.
            Assert.Equal({"D001", "D002"}, doctors())
            ' Checking the header box limits the choices to the chart's registered doctors.
            frm.Invoke(Sub() DirectCast(DirectCast(frm.Controls.Find("mlr072MEN050F010", True)(0), XCM.BT_MultiRow).HeaderControls("chk003MEN050C010"), CheckBox).Checked = True)
            Assert.Equal({"D002"}, doctors())
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 手術医師_行の削除ボタンで医師の行が消えて保存される()
        ResetData(TwoOpes)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            Assert.Equal("D001", Screens.ListText(frm, "mlr072MEN050F010", 0, "cmb004MEN050C011"))
            Screens.OnUi(frm, Function()
                                  ' The Yes answer is set up before the click because the row's
                                  ' delete button asks for confirmation inside the same call.
                                  Dim shown = Dialogs.Answer(DialogResult.Yes)
                                  DirectCast(DirectCast(frm.Controls.Find("mlr072MEN050F010", True)(0), XCM.BT_MultiRow).Rows(0).Control("btn007MEN050C011"), Button).PerformClick()
                                  Return shown()
                              End Function)
            ' Operation 1 has no doctor rows left, and operation 2 keeps D002.
            Assert.Equal({"5123", "4701", "2:D002"}, SavedOpes(frm))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 手術_過去よりの全件追加で前の入院の手術がすべて複写され_閉じて保存される()
        ' A second operation, 5123 with no doctor rows, is added to the first admission. The
        ' add-all therefore copies two operations.
        ResetData("INSERT INTO MTI_OPE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO, OPE_DIV, ICD9CM_CD, MNG_DIV, MNG_NO, OPE_NM, OPE_DT) VALUES ('" & P & "', 1, 1, 2, '2', '5123', 'S', 2, '腹腔鏡下胆嚢摘出術', '2023-04-03')")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            Screens.Click(frm, "btn009MEN000F010")
            Dim past = Screens.WaitForm(Of MEN.MEN050F020)(Function(f) f.Enabled)
            ' Yes confirms the add-all, which copies every listed operation and closes the past
            ' screen.
            Screens.Click(past, "btn007MEN000F010", DialogResult.Yes)
            Back(Of MEN.MEN050F010, MEN.MEN050F020)()
            Assert.Equal(2, Screens.OnUi(frm, Function() DirectCast(frm.Controls.Find("dgv001MEN050F010", True)(0), DataGridView).Rows.Count))
            '複写した最後の手術から実施日を入れ、カーソル上で前の手術へ
            Screens.Enter(frm, "dte017MEN050F010", "2024/04/03")
            Screens.Click(frm, "btn006MEN000F010")
            Screens.Enter(frm, "dte017MEN050F010", "2024/04/02")
            ' The copies keep the source order 4701 then 5123. Only serial 1 has doctors, because
            ' the added source operation had none.
            Assert.Equal({"4701", "5123", "1:D001", "1:D002"}, SavedOpes(frm))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 手術_ICD9CMのボタンで入れかけたコードから探した手術が行になり保存される()
        ResetData()
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            ' The partial code is written straight into Text, so no leave or validation runs
            ' before the button reads it.
            frm.Invoke(Sub() frm.Controls.Find("cmb010MEN050F010", True)(0).Text = "512")
            Screens.Click(frm, "btn009MEN050F010")
            Dim xsp = Screens.WaitForm(Of XSP.XSP140F010)(Function(f) f.Enabled)
            ' Of the seeded codes, only 5123 starts with 512, so the search lists that one row.
            Assert.Equal({"5123"}, Screens.OnUi(xsp, Function() DirectCast(xsp.Controls.Find("dgv008XSP140F010", True)(0), DataGridView).Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray()))
            Screens.Press(xsp, Keys.F7)
            Back(Of MEN.MEN050F010, XSP.XSP140F010)()
            Assert.Equal("腹腔鏡下胆嚢摘出術", Screens.TextOf(frm, "txt011MEN050F010"))
            Screens.Enter(frm, "dte017MEN050F010", "2024/04/02")
            Assert.Equal({"1|5123|腹腔鏡下胆嚢摘出術|S|2"}, SaveAndQuery(frm, "SELECT OPE_DIV, ICD9CM_CD, OPE_NM, MNG_DIV, MNG_NO FROM MTI_OPE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 手術_対応病名に科歴の病名を選ぶと病名が手術とともに保存される()
        ' The disease row belongs to the second admission's chart, so it can be chosen as the
        ' operation's corresponding disease.
        ResetData("INSERT INTO MTI_DISEASE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_DIV, ICD10_CD, DISEASE_MNG_DIV, DISEASE_MNG_NO, DISEASE, DISEASE_OUTCOME_CD) VALUES ('" & P & "', 2, 1, 1, '1', 'K801', 'S', 5, '胆嚢結石症', '1')")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            EnterOpe(frm, "5123", "2024/04/02")
            Screens.Enter(frm, "cmb057MEN050F010", "K801")
            Assert.Equal("胆嚢結石症", Screens.TextOf(frm, "lbl058MEN050F010"))
            ' The operation row stores the disease's serial, code, name, outcome and management
            ' division and number, here 1, K801, the name, 1, 'S' and 5.
            Assert.Equal({"1|K801|胆嚢結石症|1|S|5"}, SaveAndQuery(frm, "SELECT SPT_DISEASE_SERIAL_NO, SPT_DISEASE_ICD10_CD, SPT_DISEASE_NM, SPT_DISEASE_OUTCOME_CD, SPT_DISEASE_MNG_DIV1, SPT_DISEASE_MNG_NO FROM MTI_OPE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 手術_取消で入れかけた修正が元に戻り_元のまま保存される()
        ResetData(TwoOpes)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            ' The division is changed but not yet committed before the cancel button is clicked.
            Screens.Enter(frm, "cmb003MEN050F010", "2")
            Screens.Click(frm, "btn016MEN000F010", DialogResult.Yes)
            ' After cancel with Yes, the field shows the saved division 1 again.
            Assert.Equal("1", Screens.TextOf(frm, "cmb003MEN050F010"))
            ' Both operations are saved with their original divisions, 1 and 2.
            Assert.Equal({"1|1", "2|2"}, SaveAndQuery(frm, "SELECT OPE_SERIAL_NO, OPE_DIV FROM MTI_OPE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2 ORDER BY OPE_SERIAL_NO"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 検査_取消で入れかけた修正が元に戻り_元のまま保存される()
        ResetData(TwoTests)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN070F010)(P, Keys.F4, th, men)
        Try
            Screens.Enter(frm, "cmb003MEN070F010", "2")
            Screens.Click(frm, "btn016MEN000F010", DialogResult.Yes)
            ' The cancel reverts the field to division 1, and the saved divisions stay 1 and 2.
            Assert.Equal("1", Screens.TextOf(frm, "cmb003MEN070F010"))
            Assert.Equal({"1|1", "2|2"}, SaveAndQuery(frm, "SELECT TEST_SERIAL_NO, TEST_DIV FROM MTI_TEST WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2 ORDER BY TEST_SERIAL_NO"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 検査_ICD9CMのボタンで入れかけたコードから探した検査が行になり保存される()
        ResetData(TwoTests)
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN070F010)(P, Keys.F4, th, men)
        Try
            Screens.Press(frm, Keys.F3)
            ' A new row is added first, and the partial code 874 is typed into it without leaving
            ' the field. Of the seeded codes, only 8744 starts with it.
            frm.Invoke(Sub() frm.Controls.Find("cmb006MEN070F010", True)(0).Text = "874")
            Screens.Click(frm, "btn005MEN070F010")
            Dim xsp = Screens.WaitForm(Of XSP.XSP140F010)(Function(f) f.Enabled)
            Assert.Equal({"8744"}, Screens.OnUi(xsp, Function() DirectCast(xsp.Controls.Find("dgv008XSP140F010", True)(0), DataGridView).Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(0).Value)).ToArray()))
            Screens.Press(xsp, Keys.F7)
            Back(Of MEN.MEN070F010, XSP.XSP140F010)()
            Assert.Equal("胸部Ｘ線検査", Screens.TextOf(frm, "txt007MEN070F010"))
            Screens.Enter(frm, "dte012MEN070F010", "2024/04/05")
            ' The found test is saved as serial 3 after the two existing tests.
            Assert.Equal({"8703", "8744", "8744"}, SavedTests(frm))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 手術_過去よりの全情報表示で今の科歴と前の入院の手術が並び_選んだ手術が複写される()
        ' Only the operation rows of TwoOpes are seeded, so the second admission's operations have
        ' no doctor rows.
        ResetData(TwoOpes(0))
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            Screens.Click(frm, "btn009MEN000F010")
            Dim past = Screens.WaitForm(Of MEN.MEN050F020)(Function(f) f.Enabled)
            ' The show-all button lists the current chart's operations, 5123 and 4701, before the
            ' first admission's 4701.
            Screens.Click(past, "btn006MEN000F010")
            Dim grid = Function() DirectCast(past.Controls.Find("dgv007MEN050F020", True)(0), DataGridView)
            Assert.Equal({"5123", "4701", "4701"}, Screens.OnUi(past, Function() grid().Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells("c03007MEN050F020").Value)).ToArray()))
            ' Row index 2 is the first admission's operation, which brings its two doctors with
            ' it.
            past.Invoke(Sub() grid().CurrentCell = grid().Rows(2).Cells("c03007MEN050F020"))
            Screens.Press(past, Keys.F3)
            Screens.Press(past, Keys.F12)
            Back(Of MEN.MEN050F010, MEN.MEN050F020)()
            Screens.Enter(frm, "dte017MEN050F010", "2024/04/04")
            ' The copy becomes serial 3 with D001 and D002. The existing operations still have no
            ' doctor rows.
            Assert.Equal({"5123", "4701", "4701", "3:D001", "3:D002"}, SavedOpes(frm))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

    <Fact>
    Public Sub 手術_マスタに無いコードで保存した手術は次に開くとコードが出て_F3で空の行を足せ_そのまま保存される()
        ' The operation is saved with code 9999, which has no master entry, and without MNG_DIV or
        ' MNG_NO.
        ResetData("INSERT INTO MTI_OPE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO, OPE_DIV, ICD9CM_CD, OPE_NM, OPE_DT, PRE_OPE_DAYS, AFTER_OPE_DAYS) VALUES ('" & P & "', 2, 1, 1, '1', '9999', '独自の手術', '2024-04-02', 1, 8)")
        Dim th As Threading.Thread = Nothing, men As MEN.MEN010F010 = Nothing
        Dim frm = Screens.OpenFromCh(Of MEN.MEN050F010)(P, Keys.F2, th, men)
        Try
            ' The code outside the master is still shown when the screen opens.
            Assert.Equal("9999", Screens.TextOf(frm, "cmb010MEN050F010"))
            ' Nothing is returned, so adding the empty row raised no message, and the code field
            ' is then empty for the new row.
            Assert.Null(Screens.Click(frm, "btn011MEN000F010"))
            Assert.Equal("", Screens.TextOf(frm, "cmb010MEN050F010"))
            ' Only the original row is saved. The empty row adds nothing, and the unknown code and
            ' its name are kept as they were.
            Assert.Equal({"1|9999|独自の手術"}, SaveAndQuery(frm, "SELECT OPE_SERIAL_NO, ICD9CM_CD, OPE_NM FROM MTI_OPE WHERE PATIENT_NO = @p0 AND HSP_HISTORY_NO = 2"))
        Finally
            Screens.EndProgram(men, th)
        End Try
    End Sub

End Class
