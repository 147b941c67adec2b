' SQL の一式を SQL Server の代役経由で MariaDB のスキーマに対して実行する。
' sql* 定数クラスの文 (実行時の差し込みはコードと同じように埋める) と、画面内の代表的な文。
' 書き換えの漏れ (文字列の + が残ると MariaDB は黙って 0 を返す) は値と書き換え後の文で確かめる。
Imports System.IO
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports SqlServerStandIn

Public Class SqlCorpusTests

    Private Const PNO As String = "0000000001"

    ''' <summary>パラメータ名から、コードが渡す種類の値を作る</summary>
    Private Shared Function ParamValue(name As String) As Object
        ' Names are compared in upper case, and the first matching rule wins: @HSP_DT gives a
        ' date, @DEPT_NM gives "名", @CheckOnDisp ends in DISP and gives "名", and any other name
        ' gives 1.
        Dim n = name.ToUpperInvariant()
        If n = "@PATIENT_NO" Then Return PNO
        If n = "@HOST_NM" OrElse n = "@COMPUTERNAME" Then Return Environment.MachineName
        If n.EndsWith("USER_CD") Then Return "admin"
        If n.EndsWith("_DT") OrElse n.Contains("DATE") Then Return New Date(2024, 4, 1)
        If n.Contains("NM") OrElse n.EndsWith("DISP") Then Return "名"
        Return 1
    End Function

    ''' <summary>sql* 定数クラスの完全な文を、差し込みを埋めて集める (名前, 文)</summary>
    Private Shared Function Corpus() As List(Of KeyValuePair(Of String, String))
        Dim ret As New List(Of KeyValuePair(Of String, String))
        For Each asm In {GetType(MEN.sqlMEN010F010).Assembly, GetType(MSR.sqlMSR030F010).Assembly}
            For Each t In asm.GetTypes().Where(Function(x) x.Name.StartsWith("sql", StringComparison.OrdinalIgnoreCase))
                ' Only literal String constants are taken, read through GetRawConstantValue; other
                ' fields are ignored.
                Dim consts = t.GetFields(BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Static) _
                    .Where(Function(f) f.IsLiteral AndAlso f.FieldType Is GetType(String)) _
                    .ToDictionary(Function(f) f.Name, Function(f) CStr(f.GetRawConstantValue()))
                If consts.ContainsKey("sqlSelEnd") Then
                    ' MEN010F070: 貸出物ごとの SELECT を単位ごとの結合 (科歴・入院・患者) とつなぎ、UNION ALL で囲む
                    Dim inner = String.Join(consts("sqlSelUnion_All"), {1, 2, 3, 4, 5}.Select(Function(i) consts("sqlSelLendItm" & i) & consts({"sqlSel_CH", "sqlSel_HSP", "sqlSel_PATIENT"}(i Mod 3))))
                    ret.Add(New KeyValuePair(Of String, String)(t.Name & ".sqlSelLendItm", consts("sqlSelLendItm") & inner & consts("sqlSelEnd") & consts("sqlSel_Join")))
                    ret.Add(New KeyValuePair(Of String, String)(t.Name & ".sqlSelLend", consts("sqlSelLend") & inner & consts("sqlSelEnd") & consts("sqlSelLend_Join")))
                    ' Continue For skips the per-constant loop, so the fragments of this class are
                    ' not run alone.
                    Continue For
                End If
                ' Only constants that start with a statement keyword are complete statements; the
                ' other constants serve only as pieces.
                For Each kv In consts.Where(Function(c) Regex.IsMatch(c.Value, "^\s*(SELECT|UPDATE|INSERT|DELETE)\b", RegexOptions.IgnoreCase))
                    Dim name = t.Name & "." & kv.Key
                    ' {0}～{3}: 追加の条件・列。空で埋める
                    Dim sql = Regex.Replace(kv.Value, "\{[0-3]\}", "")
                    ' @@SQL_REPSET@@: 追加の更新列
                    If consts.ContainsKey("sqlUpdKANRI") Then sql = sql.Replace("@@SQL_REPSET@@", consts("sqlUpdNM") & consts("sqlUpdSCORE") & consts("sqlUpdKANRI"))
                    ' Each substitution becomes its own entry named "name/variant", so a failure
                    ' shows which variant broke.
                    If sql.Contains("#JOUKEN#") Then
                        ' #JOUKEN#: 同じクラスの sqlTblMe_* のどれか
                        For Each j In consts.Where(Function(c) c.Key.StartsWith("sqlTblMe_"))
                            ret.Add(New KeyValuePair(Of String, String)(name & "/" & j.Key, sql.Replace("#JOUKEN#", j.Value)))
                        Next
                    ElseIf sql.Contains("テーブル名") Then
                        ' テーブル名: 画面の UPD_TBL の各テーブル (sqlMEN010F020 なら MEN010F020.vb)
                        Dim src = File.ReadAllText(Path.Combine(TestDb.RepoRoot, "001_MEN", "src", t.Name.Substring(3) & ".vb"))
                        ' Group 2 holds the text inside the braces of the UPD_TBL initializer. The
                        ' lazy match stops at the first closing brace.
                        Dim m = Regex.Match(src, "UPD_TBL As String\(\) = (New String\(\) )?\{(.*?)\}", RegexOptions.Singleline).Groups(2).Value
                        ' UPD_TBL_MAIN is replaced by its quoted literal, so the next match also
                        ' finds the main table.
                        m = m.Replace("UPD_TBL_MAIN", Regex.Match(src, "UPD_TBL_MAIN As String = (""\w+"")").Groups(1).Value)
                        For Each tb In Regex.Matches(m, """(\w+)""").Cast(Of Match)().Select(Function(x) x.Groups(1).Value)
                            ret.Add(New KeyValuePair(Of String, String)(name & "/" & tb, sql.Replace("テーブル名", tb)))
                        Next
                    Else
                        ret.Add(New KeyValuePair(Of String, String)(name, sql))
                    End If
                Next
            Next
        Next
        Return ret
    End Function

    ''' <summary>文を一つ実行して結果を返す (取消して何も残さない)</summary>
    Private Shared Function RunRolledBack(db As XCM.clsDB, sql As String) As DataTable
        db.ctlTran(0)
        Try
            db.setSQLDa(sql)
            ' String literals are blanked first, so an @ inside quotes is not taken as a
            ' parameter. The lookbehind skips @@ names such as @@ROWCOUNT.
            For Each m As Match In Regex.Matches(Regex.Replace(sql, "'([^']|'')*'", "''"), "(?<!@)@\w+")
                db.setValDa(m.Value, ParamValue(m.Value), False)
            Next
            Dim dt As New DataTable()
            db.execQueryDa(dt)
            Return dt
        Finally
            ' Finally makes ctlTran(2) run even when the statement throws, closing what ctlTran(0)
            ' opened.
            db.ctlTran(2)
        End Try
    End Function

    ''' <summary>
    ''' 定数クラスの全文がスキーマに対して動き、書き換え後に文字列の + が残らない
    ''' (残ってよい + は DATEDIFF の日数に足すものだけ)
    ''' </summary>
    <Fact>
    Public Sub AllConstantStatementsRunOnTheSchema()
        TestDb.Reset(PatientRows)
        Dim stmts = Corpus()
        ' Requiring at least 250 statements catches a corpus that silently collected too few.
        Assert.True(stmts.Count >= 250, "statements: " & stmts.Count)
        Dim failures As New List(Of String)
        Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData)
            For Each kv In stmts
                Try
                    ' Failures are collected instead of thrown, so one run lists every statement
                    ' that failed.
                    RunRolledBack(db, kv.Value)
                    ' The check runs on the rewritten text with string literals blanked, so a +
                    ' inside quotes is not counted. Then "DATEDIFF(...) +" is removed, but only
                    ' where the DATEDIFF call has no nested parentheses.
                    Dim bare = Regex.Replace(TSqlRewriter.Rewrite(kv.Value), "'([^']|'')*'", "''")
                    bare = Regex.Replace(bare, "DATEDIFF\([^()]*\)\s*\+", "")
                    If bare.Contains("+") Then failures.Add(kv.Key & ": + left after rewrite")
                Catch ex As Exception
                    failures.Add(kv.Key & ": " & ex.Message)
                End Try
            Next
        End Using
        Assert.True(failures.Count = 0, String.Join(Environment.NewLine, failures))
    End Sub

    ''' <summary>文の値: 入退院歴・科歴一覧、画面内で文字列をつなぐ文、最新の科歴を取る副問合せ</summary>
    <Fact>
    Public Sub StatementsGiveTheValuesSqlServerGives()
        TestDb.Reset(PatientRows)
        Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData)
            ' MEN010F010 の入退院歴一覧: 日付は yyyy/mm/dd、空の日付は ''、名称はマスタから
            Dim hsp = RunRolledBack(db, MEN.sqlMEN010F010.sqlSelHsp_Patient)
            Assert.Equal(2, hsp.Rows.Count)
            ' The assertions rely on the newest stay coming first: row 0 is stay 2, whose
            ' discharge date is NULL, and row 1 is stay 1, admitted on 2024-04-01.
            Assert.Equal("2024/04/01", hsp.Rows(1)("HSP_DT"))
            Assert.Equal("", hsp.Rows(0)("OUT_HSP_DT"))
            Assert.Equal("内科", hsp.Rows(1)("DEPT_RNM"))
            ' 科歴一覧: 主科フラグの表示は @CheckOnDisp
            Dim ch = RunRolledBack(db, MEN.sqlMEN010F010.sqlSelCh_Patient)
            ' Row 2 is stay 1, department history 1, the only one with an end date (2024-04-10).
            ' @CheckOnDisp receives "名" from ParamValue.
            Assert.Equal("2024/04/10", ch.Rows(2)("END_DT"))
            Assert.Equal("名", ch.Rows(2)("MAIN_DPM_FLG_DSP"))
            ' MEN010F070 / MEN040F010 / MEN050F010 の画面内の文
            Assert.Equal("1 - 1", RunRolledBack(db, "SELECT CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO FROM MTI_CH AS LI WHERE LI.PATIENT_NO = @PATIENT_NO ORDER BY LI.HSP_HISTORY_NO").Rows(0)(0))
            ' 'C16' + '000000' gives 'C16000000', and LEFT(..., 6) leaves "C16000".
            Assert.Equal("C16000", RunRolledBack(db, "SELECT LEFT(START_ICD10_CD+'000000', 6) AS START_ICD10_CD FROM MTM_IMP_DISEASE WHERE ISNULL(START_ICD10_CD, '') <> ''").Rows(0)(0))
            Assert.Equal(PNO & ":1:1:1", RunRolledBack(db, "SELECT PATIENT_NO+':'+CONVERT(NVARCHAR, HSP_HISTORY_NO)+':'+CONVERT(NVARCHAR, CH_NO)+':'+CONVERT(NVARCHAR, DISEASE_SERIAL_NO) AS KEY_ICD10 FROM MTI_DISEASE").Rows(0)(0))
            ' MSR の一覧: TOP 1 の副問合せは最新の科歴の地域
            Assert.Equal("13", RunRolledBack(db, "SELECT (SELECT TOP 1 AREA_CD FROM MTI_CH WHERE PATIENT_NO = s.PATIENT_NO ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC) AS A FROM XTI_BASICINFO AS s").Rows(0)(0))
            ' 外部システムの排他情報
            Assert.Equal(0, RunRolledBack(db, "SELECT コンピュータ名,起動日時,起動ＰＧ,ログインユーザ,患者番号 FROM BG2DB.dbo.TH_排他情報 WHERE 起動ＰＧ = 'BTGTOUROK.MDE' AND コンピュータ名 = @ComputerName").Rows.Count)
        End Using
    End Sub

    ''' <summary>試験用の患者: 入院 2 回 (1 回目は退院済み)、科歴 3 件</summary>
    Private Shared ReadOnly PatientRows As String() = {
        "INSERT INTO XTI_BASICINFO (PATIENT_NO, PATIENT_NM, PATIENT_KNM, GENDER_CD, BIRTH_DT) VALUES ('" & PNO & "', '試験　一郎', 'シケン　イチロウ', '1', '1950-01-02')",
        "INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, DEPT_CD, WARD_CD, HSP_DT, OUT_HSP_DT, HSP_DAYS) VALUES ('" & PNO & "', 1, '001', 1, '2024-04-01', '2024-04-10', 10), ('" & PNO & "', 2, '002', 2, '2024-05-01', NULL, NULL)",
        "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DEPT_CD, AREA_CD, START_DT, END_DT, MAIN_DPM_FLG) VALUES ('" & PNO & "', 1, 1, '001', '11', '2024-04-01', '2024-04-10', 1), ('" & PNO & "', 2, 1, '002', '12', '2024-05-01', NULL, 1), ('" & PNO & "', 2, 2, '002', '13', '2024-05-03', NULL, 0)",
        "INSERT INTO MTI_DISEASE (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO) VALUES ('" & PNO & "', 1, 1, 1)",
        "INSERT INTO MTM_IMP_DISEASE (IMP_DISEASE_DIV_CD, START_ICD10_CD, END_ICD10_CD) VALUES ('1', 'C16', 'C16')",
        "INSERT INTO MTT_SEARCH_RESULT (USER_CD, SEARCH_NO, PATIENT_NO, HSP_HISTORY_NO, CH_NO) VALUES ('admin', 1, '" & PNO & "', 1, 1)"}

End Class
