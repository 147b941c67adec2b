' T-SQL の書き換えの各規則: SQL Server が返す値を MariaDB でも返すこと。
Public Class TSqlRuleTests

    ''' <summary>式の規則 (一つの SELECT ずつ): 期待値, SQL, パラメータ値 @p0, @p1 …</summary>
    <Fact>
    Public Sub ExpressionsGiveSqlServerValues()
        TestDb.Reset()
        Dim cases As Object()() = {
            New Object() {"x", "SELECT ISNULL(NULL, 'x')"},
            New Object() {"2024/04/01", "SELECT ISNULL(CONVERT(varchar, @p0, 111), '')", #4/1/2024 10:30:00 AM#},
            New Object() {"", "SELECT CONVERT(varchar, '', 111)"},
            New Object() {"12 - 3", "SELECT CONVERT(NVARCHAR(10), 12) + ' - ' + CONVERT(varchar, 3)"},
            New Object() {"AC", "SELECT CASE WHEN 1 = 1 THEN 'A' END + ISNULL(NULL, '') + 'C'"},
            New Object() {DBNull.Value, "SELECT 'A' + NULL"},
            New Object() {"Ax", "SELECT @p0 + 'x'", "A"},
            New Object() {"AB", "SELECT (@p0) + @p1", "A", "B"},
            New Object() {3, "SELECT @p0 + 1", 2},
            New Object() {11, "SELECT DATEDIFF(day, '2024-04-01', @p0) + @p1", #4/11/2024#, 1},
            New Object() {2, "SELECT (SELECT TOP 1 x FROM (SELECT 1 AS x UNION ALL SELECT 2) AS t ORDER BY x DESC)"},
            New Object() {1, "SELECT TOP 1 x FROM (SELECT 1 AS x UNION ALL SELECT 2) AS t ORDER BY x"},
            New Object() {2, "SELECT @p0", DayOfWeek.Tuesday},
            New Object() {0, "SELECT COUNT(*) FROM BTGDB.dbo.TH_排他情報"}}
        For Each c In cases
            Dim v = TestDb.Scalar(CStr(c(1)), c.Skip(2).ToArray())
            If TypeOf c(0) Is Integer Then v = CInt(v)
            Assert.True(Object.Equals(c(0), v), c(1) & " -> " & If(v, "Nothing").ToString())
        Next
    End Sub

    ''' <summary>UPDATE … FROM は結合した行を更新し、WITH(UPDLOCK,ROWLOCK,NOWAIT) は他の接続の同じ行をすぐに拒む</summary>
    <Fact>
    Public Sub UpdateFromAndNoWaitLock()
        TestDb.Reset("INSERT INTO MTI_HSP (PATIENT_NO, HSP_HISTORY_NO, HSP_DAYS) VALUES ('P1', 1, 0), ('P1', 2, 0), ('P2', 1, 0)",
                     "INSERT INTO MTI_CH (PATIENT_NO, HSP_HISTORY_NO, CH_NO) VALUES ('P1', 1, 1), ('P1', 1, 2), ('P1', 2, 1), ('P2', 1, 1)")
        TestDb.Exec("UPDATE MTI_HSP SET HSP_DAYS = r.CNT FROM (SELECT PATIENT_NO, HSP_HISTORY_NO, COUNT(*) AS CNT FROM MTI_CH GROUP BY PATIENT_NO, HSP_HISTORY_NO) AS r" &
                    " INNER JOIN MTI_HSP ON r.PATIENT_NO = MTI_HSP.PATIENT_NO AND r.HSP_HISTORY_NO = MTI_HSP.HSP_HISTORY_NO WHERE MTI_HSP.PATIENT_NO = @p0", "P1")
        Assert.Equal("2,1,0", String.Join(",", TestDb.Query("SELECT HSP_DAYS FROM MTI_HSP ORDER BY PATIENT_NO, HSP_HISTORY_NO").Rows.Cast(Of DataRow)().Select(Function(r) r(0))))

        Const lockSql = "SELECT A.PATIENT_NO FROM MTI_HSP AS A WITH(UPDLOCK,ROWLOCK,NOWAIT) WHERE A.PATIENT_NO = 'P1' ORDER BY A.HSP_HISTORY_NO"
        Using cn1 = TestDb.Open(), tr1 = cn1.BeginTransaction(), cmd1 = cn1.CreateCommand(),
              cn2 = TestDb.Open(), tr2 = cn2.BeginTransaction(), cmd2 = cn2.CreateCommand()
            cmd1.Transaction = tr1
            cmd1.CommandText = lockSql
            cmd1.ExecuteNonQuery()
            cmd2.Transaction = tr2
            cmd2.CommandText = lockSql
            Dim sw = Diagnostics.Stopwatch.StartNew()
            Assert.ThrowsAny(Of Exception)(Sub() cmd2.ExecuteNonQuery())
            Assert.True(sw.ElapsedMilliseconds < 3000)
        End Using
    End Sub

End Class
