' MSR の起動 (Sub Main) と検索結果一覧 (MSR100F010 補足項目１、MSR110F010 補足項目２) の仕事。
' 検索結果 (MTT_SEARCH_RESULT) は検索プログラムが入れるのと同じ形でテストが入れる。
Imports System.Threading
Imports System.Windows.Forms

Public Class MsrTests

    ''' <summary>
    ''' P1 and P2 are the patients with basic info rows. The third number, 0000000203, appears only
    ''' as a literal, in the other user's search and in one MTI_ASST1 row, and it has no basic info
    ''' row.
    ''' </summary>
    Private Const P1 As String = "0000000201"
    Private Const P2 As String = "0000000202"

    ''' <summary>
    ''' 患者 2 人の科歴 3 件 (P1 は入院 2 回で死亡、P2 は入院 1 回) と、利用者 admin の検索 1 (3 件、検索の順は逆) と検索 2 (1 件)、
    ''' 利用者 other の検索 1 (別の患者の 1 件)。補足項目１は 4 件とも、補足項目２は P1 の 1 回目と P2 だけ
    ''' </summary>
    Private Shared Sub ResetData()
        ' Admin's search 1 is inserted as P2, then P1 stay 2, then P1 stay 1. The expected list
        ' comes out as P1/1, P1/2, P2/1, which shows the screen sorts the rows rather than keeping
        ' insert order. The MTI_ASST1 row for 0000000203 is in no admin search, so the search
        ' result must filter it out. MTI_ASST2 has only two rows, which is why the second list has
        ' two rows while search 1 has three.
        TestDb.Reset(
            "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & P1 & "', '試験　一郎', 'シケン　イチロウ', '1', '1950-01-02'), ('" & P2 & "', '見本　花子', 'ミホン　ハナコ', '2', '1960-03-04')",
            "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT) VALUES ('" & P1 & "', 1, '001', 1, '2024-04-01', '2024-04-10'), ('" & P1 & "', 2, '002', 2, '2024-06-01', '2024-06-20'), ('" & P2 & "', 1, '001', 2, '2024-05-01', '2024-05-15')",
            "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DEPT_CD, WARD_CD, DOCTOR_CD, AREA_CD, START_DT, END_DT, START_CNL_CD, END_CNL_CD, END_OUTCOME_CD) VALUES " &
            "('" & P1 & "', 1, 1, '001', 1, 'D001', '11', '2024-04-01', '2024-04-10', '01', '01', '01'), ('" & P1 & "', 2, 1, '002', 2, 'D002', '12', '2024-06-01', '2024-06-20', '02', '04', '03'), ('" & P2 & "', 1, 1, '001', 2, 'D001', '13', '2024-05-01', '2024-05-15', '01', '02', '02')",
            "INSERT INTO MTI_DEATH (PATIENT_NO, DEATH_DT, DEATH_LCT_CD, AUTOPSY_CHK) VALUES ('" & P1 & "', '2024-06-20', '1', '1')",
            "INSERT INTO MTI_ASST1 (PATIENT_NO, HSP_HISTORY_NO, CH_NO, ASST_ITM001, ASST_ITM002) VALUES ('" & P1 & "', 1, 1, '-1', '0'), ('" & P1 & "', 2, 1, '0', '-1'), ('" & P2 & "', 1, 1, '-1', NULL), ('0000000203', 1, 1, '-1', '-1')",
            "INSERT INTO MTI_ASST2 (PATIENT_NO, HSP_HISTORY_NO, CH_NO, TEXT1, NUMBER1, DATE1, COMBO1, COMBO2) VALUES ('" & P1 & "', 1, 1, '所見', '12', '2024-04-05', '1', '2'), ('" & P2 & "', 1, 1, NULL, '3.5', NULL, '2', NULL)",
            "INSERT INTO MTT_SEARCH_RESULT (USER_CD, SEARCH_NO, PATIENT_NO, HSP_HISTORY_NO, CH_NO) VALUES ('admin', 1, '" & P2 & "', 1, 1), ('admin', 1, '" & P1 & "', 2, 1), ('admin', 1, '" & P1 & "', 1, 1), " &
            "('admin', 2, '" & P1 & "', 1, 1), ('other', 1, '0000000203', 1, 1)")
    End Sub

    ''' <summary>MSR を起動し、一覧が出るのを待つ</summary>
    Private Shared Function StartList(Of T As MSR.MSR000F020)(ByRef th As Thread, ParamArray args() As String) As T
        ' The program's entry point runs on its own thread, handed back through th. Its command
        ' line is an optional /user: switch, then the screen id, then the search number. th must
        ' later go to Screens.EndProgram.
        th = Screens.StartOf(GetType(MSR.MSR000F020).Assembly, args)
        ' The list counts as shown once the grid has a DataSource. T picks which screen class to
        ' wait for, so both list screens share this helper.
        Return Screens.WaitForm(Of T)(Function(f) Grid(f).DataSource IsNot Nothing)
    End Function

    Private Shared Function Grid(ByVal f As Form) As DataGridView
        ' Searches nested controls by name, since both list screens carry the grid named after
        ' MSR000F020. Index 0 throws if no such grid exists.
        Return DirectCast(f.Controls.Find("dgv004MSR000F020", True)(0), DataGridView)
    End Function

    ''' <summary>一覧の行の列の値 (| 区切り、NULL は空)</summary>
    Private Shared Function Rows(ByVal f As Form, ParamArray cols() As String) As String()
        ' The form lives on the program's thread, so the bound DataTable is read through
        ' Screens.OnUi. Each row becomes the asked columns joined with |, with DBNull as empty and
        ' other values through CStr, so a checked SELECTED reads as True, e.g.
        ' True|0000000201|1|1|...
        Return Screens.OnUi(f, Function() DirectCast(Grid(f).DataSource, DataTable).Rows.Cast(Of DataRow)() _
            .Select(Function(r) String.Join("|", cols.Select(Function(c) If(IsDBNull(r(c)), "", CStr(r(c)))))).ToArray())
    End Function

    <Fact>
    Public Sub 補足項目１の一覧は利用者の検索の科歴を患者_入院_科歴の順に出し_死亡と項目のフラグを名称で出し_F12で終わる()
        ResetData()
        Dim th As Thread = Nothing
        Dim frm = StartList(Of MSR.MSR100F010)(th, "MSR100F010", "1")
        ' P1's death date and autopsy name appear on both of P1's stays, and P2 shows blanks.
        ' SORT_SEQ numbers the sorted rows 1 to 3. An ASST flag of -1 shows as ○, while 0 and NULL
        ' show as empty.
        Try
            '他の利用者の同じ番号の検索 (0000000203) は出ない
            Assert.Equal({
                "True|" & P1 & "|1|1|試験　一郎|男|2024/04/01|県内|2024/06/20|有|内科|東|山田　太郎|外来|自宅|治癒|1|○|",
                "True|" & P1 & "|2|1|試験　一郎|男|2024/06/01|県内|2024/06/20|有|外科|西|佐藤　花子|救急|死亡|死亡|2||○",
                "True|" & P2 & "|1|1|見本　花子|女|2024/05/01|県外|||内科|西|山田　太郎|外来|転院|軽快|3|○|"},
                Rows(frm, "SELECTED", "PATIENT_NO", "HSP_HISTORY_NO", "CH_NO", "PATIENT_NM", "GENDER_NM", "HSP_DT", "NEW_AREA_RNM", "DEATH_DT", "AUTOPSY_CHK_NM",
                     "DEPT_RNM", "WARD_RNM", "C_STAFF_NM", "HSP_CNL_RNM", "OUT_HSP_CNL_RNM", "OUT_HSP_OUTCOME_RNM", "SORT_SEQ", "ASST_ITM001_NM", "ASST_ITM002_NM"))
            '選択はチェックボックス、他の列は列名の見出しで入力できない
            Assert.True(Screens.OnUi(frm, Function() TypeOf Grid(frm).Columns("SELECTED") Is DataGridViewCheckBoxColumn AndAlso Not Grid(frm).Columns("SELECTED").ReadOnly))
            ' Only items 001 and 002 are seeded, yet a column for item 132 exists, with its column
            ' name as the header text.
            Assert.Equal("ASST_ITM132_NM", Screens.OnUi(frm, Function() Grid(frm).Columns("ASST_ITM132_NM").HeaderText))
            Assert.True(Screens.OnUi(frm, Function() Grid(frm).Columns("PATIENT_NM").ReadOnly))
            Screens.Press(frm, Keys.F12)
            ' F12 ends the program, so its thread must finish; Join waits at most 30000 ms.
            Assert.True(th.Join(30000), "F12 でプログラムが終わらない")
        Finally
            ' Runs even after a failed assertion, and also after F12 has already ended the
            ' program.
            Screens.EndProgram(frm, th)
        End Try
    End Sub

    <Fact>
    Public Sub 補足項目２の一覧は補足項目２のある科歴の文字_数値_日付と選択の名称を出す()
        ResetData()
        Dim th As Thread = Nothing
        Dim frm = StartList(Of MSR.MSR110F010)(th, "MSR110F010", "1")
        Try
            ' P1's second stay is in search 1 but has no MTI_ASST2 row, so it is absent. COMBO1 of
            ' 1 shows あり and 2 shows なし, and COMBO2 of 2 shows なし. NULL columns are empty, and
            ' CNT_RNM3 is empty for both rows since no third combo is seeded.
            Assert.Equal({
                P1 & "|1|1|試験　一郎|2024/06/20|有|所見|12|2024/04/05|あり|なし|",
                P2 & "|1|1|見本　花子||||3.5||なし||"},
                Rows(frm, "PATIENT_NO", "HSP_HISTORY_NO", "CH_NO", "PATIENT_NM", "DEATH_DT", "AUTOPSY_CHK_NM", "TEXT1", "NUMBER1", "DATE1", "CNT_RNM1", "CNT_RNM2", "CNT_RNM3"))
        Finally
            Screens.EndProgram(frm, th)
        End Try
    End Sub

    <Fact>
    Public Sub 起動の利用者の指定ではその利用者の検索を出し_他の利用者の同じ番号の検索は出さない()
        ResetData()
        Dim th As Thread = Nothing
        ' Declared before Try so the Finally ends whichever of the two runs is current.
        Dim frm As MSR.MSR100F010 = Nothing
        Try
            ' The /user: switch comes before the screen id and makes the list use other's
            ' searches.
            frm = StartList(Of MSR.MSR100F010)(th, "/user:other", "MSR100F010", "1")
            ' Only the other user's single row is listed; both of its ASST1 flags are -1, giving
            ' ○|○.
            Assert.Equal({"0000000203|○|○"}, Rows(frm, "PATIENT_NO", "ASST_ITM001_NM", "ASST_ITM002_NM"))
            ' The first run is ended before th and frm are reused for the second start.
            Screens.EndProgram(frm, th)
            'admin だけが持つ検索番号は空の一覧
            frm = StartList(Of MSR.MSR100F010)(th, "/user:other", "MSR100F010", "2")
            Assert.Empty(Rows(frm, "PATIENT_NO"))
            ' Even with no rows, the item columns are built.
            Assert.True(Screens.OnUi(frm, Function() Grid(frm).Columns.Contains("ASST_ITM001_NM")))
        Finally
            Screens.EndProgram(frm, th)
            ' Clears the login id so the user picked by /user: does not carry into later tests.
            XCM.clsSysMst.setLoginId(Nothing)
        End Try
    End Sub

End Class
