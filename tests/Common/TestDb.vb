' テスト共通: データベースを db/ の状態に戻す、テストの行を入れる、文を実行する。
' 文はプログラムと同じ経路 (XCM.clsDB: 設定ファイルの接続文字列、SQL Server の代役) で実行する。
Imports System.IO
Imports System.Text.RegularExpressions
Imports MySqlConnector

' データベースと画面を共有するので、テストは一つずつ動かす
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public NotInheritable Class TestDb

    Private Shared mResetSql As String

    ''' <summary>リポジトリの最上位 (db/ のあるフォルダ)</summary>
    Public Shared ReadOnly Property RepoRoot As String
        Get
            Dim d = New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
            ' Walks up from the output folder to the folder holding HospitalRecords.sln. If none
            ' is found, d becomes Nothing and d.FullName throws.
            While d IsNot Nothing AndAlso Not File.Exists(Path.Combine(d.FullName, "HospitalRecords.sln"))
                d = d.Parent
            End While
            Return d.FullName
        End Get
    End Property

    ''' <summary>接続文字列 (プログラムと同じ設定ファイルから)</summary>
    Private Shared ReadOnly Property ConnectionString As String
        Get
            Return XCM.clsSysMst.ctlConfigData.ConnectionString
        End Get
    End Property

    ''' <summary>
    ''' 全データベースの行を消して db/*.sql の行 (INSERT など) を入れ直し、続けてテストの文を実行する。
    ''' テーブルの定義は scripts/db.sh が読み込んだものを使う。
    ''' </summary>
    Public Shared Sub Reset(ParamArray testSql() As String)
        If mResetSql Is Nothing Then
            ' Foreign key checks are off while deleting and inserting, so tables can be emptied
            ' and filled in any order. They are turned back on at the end of the script.
            Dim sb As New Text.StringBuilder("SET FOREIGN_KEY_CHECKS=0;")
            ' Only base tables in the three schemas are emptied; views are left alone.
            For Each r As DataRow In RawQuery("SELECT TABLE_SCHEMA, TABLE_NAME FROM information_schema.TABLES WHERE TABLE_SCHEMA IN ('mrdb','bg2db','btgdb') AND TABLE_TYPE = 'BASE TABLE'").Rows
                sb.AppendFormat("DELETE FROM `{0}`.`{1}`;", r(0), r(1))
            Next
            ' Ordinal ordering applies the files in a fixed name order regardless of culture.
            For Each f In Directory.GetFiles(Path.Combine(RepoRoot, "db"), "*.sql").OrderBy(Function(x) x, StringComparer.Ordinal)
                Dim text = Regex.Replace(File.ReadAllText(f), "^\s*--.*$", "", RegexOptions.Multiline)
                ' Full-line "--" comments are removed first. Statements are split at a semicolon
                ' that ends a line or the text. Only data statements are kept; definitions come
                ' from the loaded schema.
                For Each stmt In Regex.Split(text, ";\s*(?:\r?\n|$)")
                    If Regex.IsMatch(stmt, "^\s*(INSERT|REPLACE|UPDATE|DELETE)\b", RegexOptions.IgnoreCase) Then sb.Append(stmt.Trim()).Append(";")
                Next
            Next
            sb.Append("SET FOREIGN_KEY_CHECKS=1;")
            mResetSql = sb.ToString()
        End If
        ' The whole script runs as one command on a direct MySqlConnection, without clsDB's
        ' rewriting.
        Using cn As New MySqlConnection(ConnectionString)
            cn.Open()
            Using cmd As New MySqlCommand(mResetSql, cn)
                cmd.ExecuteNonQuery()
            End Using
        End Using
        ' Test statements go through Exec, so they take the same clsDB path as the program.
        For Each s In testSql
            Exec(s)
        Next
        ' 環境マスタはプログラムが一度だけ読むので、テストの行を入れた後で読み直す
        XCM.clsSysMst.ctlEnvData.Load()
    End Sub

    ''' <summary>文をプログラムと同じ clsDB (SQL Server の代役) で実行する。値は @p0, @p1 … に順に入る</summary>
    Public Shared Function Exec(sql As String, ParamArray values() As Object) As Integer
        Using db = Command(sql, values)
            Return db.execNonQuery()
        End Using
    End Function

    ''' <summary>問合せを clsDB で実行し、結果を返す。値は @p0, @p1 … に順に入る</summary>
    Public Shared Function Query(sql As String, ParamArray values() As Object) As DataTable
        Using db = Command(sql, values)
            Dim dt As New DataTable()
            db.execQueryDa(dt)
            Return dt
        End Using
    End Function

    ''' <summary>問合せの最初の値</summary>
    Public Shared Function Scalar(sql As String, ParamArray values() As Object) As Object
        Dim dt = Query(sql, values)
        ' Returns Nothing when there are no rows and DBNull.Value when the first cell is null.
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0))
    End Function

    ''' <summary>書き換えずに MariaDB で直接実行する問合せ</summary>
    Private Shared Function RawQuery(sql As String) As DataTable
        Using cn As New MySqlConnection(ConnectionString)
            cn.Open()
            Using cmd As New MySqlCommand(sql, cn), rd = cmd.ExecuteReader()
                Dim dt As New DataTable()
                dt.Load(rd)
                Return dt
            End Using
        End Using
    End Function

    Private Shared Function Command(sql As String, values() As Object) As XCM.clsDB
        Dim db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData)
        db.setSQL(sql)
        For i = 0 To values.Length - 1
            ' Parameters are named by position: Exec("... @p0 ... @p1", a, b) binds a to @p0 and b
            ' to @p1.
            db.setVal("@p" & i, values(i), False)
        Next
        Return db
    End Function

End Class
