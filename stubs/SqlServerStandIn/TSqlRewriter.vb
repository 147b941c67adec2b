' SQL Server の代役 (T-SQL の書き換え)。
' SQL Server が解釈する T-SQL の書き方のうち、このプログラムの SQL が使うものを MariaDB の書き方に直す。
' 実行の直前に最終の SQL 文へ掛ける。文字列リテラルの中は変えない。
'   ISNULL(a,b)                      → IFNULL(a,b)
'   CONVERT(varchar, e, 111)         → DATE_FORMAT(e, '%Y/%m/%d') (e が日付でない文字列なら e のまま)
'   CONVERT(varchar, e)              → CAST(e AS CHAR)
'   DATEDIFF(day, a, b)              → DATEDIFF(b, a)
'   x.dbo.表                          → x.表
'   WITH(UPDLOCK,ROWLOCK,NOWAIT)     → 文末に FOR UPDATE NOWAIT
'   (SELECT TOP n … )                → 囲む副問合せの末尾に LIMIT n
'   UPDATE T SET … FROM X JOIN T …   → UPDATE X JOIN T … SET T.… (複数表の UPDATE)
'   文字列の +                        → || (接続時に PIPES_AS_CONCAT)。隣の項が文字列リテラル、文字列への変換、
'                                      文字列の引数を持つ ISNULL、文字列の分岐を持つ CASE のとき
Imports System.Linq
Imports System.Text
Imports System.Text.RegularExpressions

''' <summary>SQL Server の代役: T-SQL → MariaDB の書き換え</summary>
Public NotInheritable Class TSqlRewriter

    ''' <summary>関数名にならない語</summary>
    Private Shared ReadOnly Keywords As New HashSet(Of String)(StringComparer.OrdinalIgnoreCase) From {
        "SELECT", "FROM", "WHERE", "AND", "OR", "NOT", "IN", "ON", "AS", "JOIN", "WHEN", "THEN", "ELSE",
        "CASE", "END", "EXISTS", "IS", "LIKE", "BY", "SET", "VALUES", "UNION", "ALL", "DISTINCT", "INTO",
        "BETWEEN", "INNER", "OUTER", "CROSS", "FULL", "WITH", "UPDATE", "DELETE", "INSERT"}

    Private Sub New()
    End Sub

    ''' <summary>T-SQL の文を MariaDB の文に書き換える</summary>
    ''' <param name="sql">最終の SQL 文</param>
    Public Shared Function Rewrite(sql As String) As String
        If String.IsNullOrEmpty(sql) Then Return sql
        ' .dbo. is dropped only inside a dotted name; the default-schema form x..T stays as it is,
        ' which MariaDB does not accept while SQL Server does.
        sql = String.Concat(Tokenize(sql).Select(Function(s) If(IsWord(s), Regex.Replace(s, "\.dbo\.", ".", RegexOptions.IgnoreCase), s)))
        sql = FuncPass(sql)
        sql = HintAndTopPass(sql)
        sql = UpdateFromPass(sql)
        Return ConcatPass(sql)
    End Function

#Region "字句"
    Private Shared Function Tokenize(sql As String) As List(Of String)
        Dim t As New List(Of String)
        Dim i = 0
        While i < sql.Length
            Dim c = sql(i)
            Dim j = i + 1
            ' Only '…' literals are kept whole; [name] brackets pass through as they are, which
            ' MariaDB rejects while SQL Server reads them as quoted names.
            If c = "'"c Then
                While j < sql.Length
                    If sql(j) = "'"c Then
                        If j + 1 < sql.Length AndAlso sql(j + 1) = "'"c Then
                            j += 2
                            Continue While
                        End If
                        j += 1
                        Exit While
                    End If
                    j += 1
                End While
            ElseIf Char.IsWhiteSpace(c) Then
                While j < sql.Length AndAlso Char.IsWhiteSpace(sql(j))
                    j += 1
                End While
            ElseIf IsWordChar(c) Then
                While j < sql.Length AndAlso IsWordChar(sql(j))
                    j += 1
                End While
            End If
            t.Add(sql.Substring(i, j - i))
            i = j
        End While
        Return t
    End Function

    Private Shared Function IsWordChar(c As Char) As Boolean
        Return Char.IsLetterOrDigit(c) OrElse "_.@#$".IndexOf(c) >= 0
    End Function

    Private Shared Function IsWord(s As String) As Boolean
        Return s.Length > 0 AndAlso IsWordChar(s(0))
    End Function

    Private Shared Function IsSpace(s As String) As Boolean
        Return s.Length = 0 OrElse Char.IsWhiteSpace(s(0))
    End Function

    Private Shared Function Kw(s As String, word As String) As Boolean
        Return String.Equals(s, word, StringComparison.OrdinalIgnoreCase)
    End Function

    Private Shared Function NextTok(t As List(Of String), i As Integer) As Integer
        Dim k = i + 1
        While k < t.Count AndAlso IsSpace(t(k))
            k += 1
        End While
        Return k
    End Function

    Private Shared Function PrevTok(t As List(Of String), i As Integer) As Integer
        Dim k = i - 1
        While k >= 0 AndAlso IsSpace(t(k))
            k -= 1
        End While
        Return k
    End Function

    ''' <summary>( に対応する )、CASE に対応する END (dir=1)。) から (、END から CASE (dir=-1)</summary>
    Private Shared Function Match(t As List(Of String), i As Integer, dir As Integer) As Integer
        Dim isParen = (t(i) = "(" OrElse t(i) = ")")
        Dim depth = 0
        Dim k = i
        While k >= 0 AndAlso k < t.Count
            Dim up = If(isParen, t(k) = "(", Kw(t(k), "CASE"))
            Dim down = If(isParen, t(k) = ")", Kw(t(k), "END"))
            If up Then depth += dir
            If down Then depth -= dir
            If depth = 0 Then Return k
            k += dir
        End While
        Return If(dir > 0, t.Count - 1, 0)
    End Function

    Private Shared Function IsFunc(t As List(Of String), i As Integer) As Boolean
        If Not IsWord(t(i)) OrElse Keywords.Contains(t(i)) OrElse "@#0123456789".IndexOf(t(i)(0)) >= 0 Then Return False
        Dim n = NextTok(t, i)
        Return n < t.Count AndAlso t(n) = "("
    End Function

    Private Shared Function Join(t As List(Of String), s As Integer, e As Integer) As String
        Dim sb As New StringBuilder()
        For k = s To e
            sb.Append(t(k))
        Next
        Return sb.ToString()
    End Function

    ''' <summary>( と ) の間を深さ 0 の区切り語で分ける</summary>
    Private Shared Function Split(t As List(Of String), s As Integer, e As Integer, sep As String) As List(Of String)
        Dim ret As New List(Of String)
        Dim depth = 0
        Dim start = s
        For k = s To e
            If t(k) = "(" Then depth += 1
            If t(k) = ")" Then depth -= 1
            If depth = 0 AndAlso t(k) = sep Then
                ret.Add(Join(t, start, k - 1))
                start = k + 1
            End If
        Next
        ret.Add(Join(t, start, e))
        Return ret
    End Function
#End Region

#Region "項"
    ''' <summary>i から始まる項の終わり</summary>
    Private Shared Function TermEnd(t As List(Of String), i As Integer) As Integer
        If i >= t.Count Then Return t.Count - 1
        If t(i) = "(" OrElse Kw(t(i), "CASE") Then Return Match(t, i, 1)
        If IsFunc(t, i) Then Return Match(t, NextTok(t, i), 1)
        Return i
    End Function

    ''' <summary>i で終わる項の始まり</summary>
    Private Shared Function TermStart(t As List(Of String), i As Integer) As Integer
        If t(i) = ")" Then
            Dim o = Match(t, i, -1)
            Dim k = PrevTok(t, o)
            Return If(k >= 0 AndAlso IsFunc(t, k), k, o)
        End If
        If Kw(t(i), "END") Then Return Match(t, i, -1)
        Return i
    End Function

    ''' <summary>項が文字列か (分からないものは文字列としない)</summary>
    Private Shared Function TermIsString(t As List(Of String), s As Integer, e As Integer) As Boolean
        If s < 0 OrElse s >= t.Count Then Return False
        Dim first = t(s)
        If s = e Then Return first.StartsWith("'")
        If Kw(first, "CASE") Then
            ' THEN / ELSE の後の項のどれかが文字列なら文字列
            Dim k = s + 1
            While k <= e
                If t(k) = "(" OrElse (Kw(t(k), "CASE") AndAlso k < e) Then
                    k = Match(t, k, 1) + 1
                    Continue While
                End If
                If Kw(t(k), "THEN") OrElse Kw(t(k), "ELSE") Then
                    Dim b = NextTok(t, k)
                    If TermIsString(t, b, TermEnd(t, b)) Then Return True
                End If
                k += 1
            End While
            Return False
        End If
        ' CAST は CONVERT(varchar, e) を書き換えたもの (CAST(e AS CHAR))
        If Kw(first, "CAST") Then Return True
        If Kw(first, "IFNULL") Then
            Return Split(t, NextTok(t, s) + 1, e - 1, ",").Any(
                Function(a)
                    Dim at = Tokenize(a)
                    Dim k = NextTok(at, -1)
                    Return k < at.Count AndAlso TermIsString(at, k, TermEnd(at, k))
                End Function)
        End If
        Return False
    End Function
#End Region

#Region "書き換え"
    ''' <summary>ISNULL、CONVERT、DATEDIFF</summary>
    Private Shared Function FuncPass(sql As String) As String
        Dim t = Tokenize(sql)
        Dim sb As New StringBuilder()
        Dim k = 0
        While k < t.Count
            Dim name = t(k).ToUpperInvariant()
            If (name = "ISNULL" OrElse name = "CONVERT" OrElse name = "DATEDIFF") AndAlso IsFunc(t, k) Then
                Dim o = NextTok(t, k)
                Dim c = Match(t, o, 1)
                Dim args = Split(t, o + 1, c - 1, ",").Select(Function(a) FuncPass(a).Trim()).ToList()
                Dim rep As String = Nothing
                If name = "ISNULL" Then
                    rep = "IFNULL(" & String.Join(", ", args) & ")"
                ElseIf name = "CONVERT" AndAlso Regex.IsMatch(args(0), "^N?VARCHAR$", RegexOptions.IgnoreCase) Then
                    ' CAST AS CHAR keeps the whole value, whereas SQL Server's CONVERT(varchar, e)
                    ' without a length cuts it to 30 characters.
                    If args.Count = 2 Then rep = "CAST(" & args(1) & " AS CHAR)"
                    If args.Count = 3 AndAlso args(2) = "111" Then rep = "IFNULL(DATE_FORMAT(" & args(1) & ", '%Y/%m/%d'), " & args(1) & ")"
                ElseIf name = "DATEDIFF" AndAlso args.Count = 3 AndAlso Kw(args(0), "day") Then
                    rep = "DATEDIFF(" & args(2) & ", " & args(1) & ")"
                End If
                If rep IsNot Nothing Then
                    sb.Append(rep)
                    k = c + 1
                    Continue While
                End If
            End If
            sb.Append(t(k))
            k += 1
        End While
        Return sb.ToString()
    End Function

    ''' <summary>テーブルヒント WITH(UPDLOCK,…) と副問合せの TOP n</summary>
    Private Shared Function HintAndTopPass(sql As String) As String
        Dim t = Tokenize(sql)
        Dim suffix = ""
        For k = 0 To t.Count - 1
            If Kw(t(k), "WITH") AndAlso NextTok(t, k) < t.Count AndAlso t(NextTok(t, k)) = "(" Then
                Dim c = Match(t, NextTok(t, k), 1)
                Dim hints = Join(t, k, c).ToUpperInvariant()
                ' A hint without UPDLOCK, such as NOLOCK, stays in the text, which MariaDB does
                ' not accept; FOR UPDATE covers rows of every table the statement reads, while
                ' UPDLOCK in SQL Server locks only its own table.
                If hints.Contains("UPDLOCK") Then
                    suffix = " FOR UPDATE" & If(hints.Contains("NOWAIT"), " NOWAIT", "")
                    For j = k To c
                        t(j) = ""
                    Next
                End If
            ElseIf Kw(t(k), "TOP") AndAlso PrevTok(t, k) >= 0 AndAlso Kw(t(PrevTok(t, k)), "SELECT") Then
                Dim n = NextTok(t, k)
                Dim count = t(n)
                For j = k To n
                    t(j) = ""
                Next
                ' 囲む ( を探し、その ) の前に LIMIT を置く
                Dim depth = 0
                Dim o = k - 1
                ' SQL Server also takes TOP in a top-level SELECT, but with no enclosing ( this
                ' walk passes the first token and throws.
                While t(o) <> "(" OrElse depth > 0
                    If t(o) = ")" Then depth += 1
                    If t(o) = "(" Then depth -= 1
                    o -= 1
                End While
                Dim c = Match(t, o, 1)
                t(c) = " LIMIT " & count & ")"
            End If
        Next
        Dim ret = String.Concat(t)
        If suffix = "" Then Return ret
        Return ret.TrimEnd() & suffix
    End Function

    ''' <summary>UPDATE T SET … FROM … WHERE … を MariaDB の複数表 UPDATE に</summary>
    Private Shared Function UpdateFromPass(sql As String) As String
        Dim t = Tokenize(sql)
        Dim u = NextTok(t, -1)
        If u >= t.Count OrElse Not Kw(t(u), "UPDATE") Then Return sql
        Dim tg = NextTok(t, u)
        Dim st = NextTok(t, tg)
        If st >= t.Count OrElse Not Kw(t(st), "SET") Then Return sql
        Dim fr = -1
        Dim wh = t.Count
        Dim depth = 0
        For k = st + 1 To t.Count - 1
            If t(k) = "(" Then depth += 1
            If t(k) = ")" Then depth -= 1
            If depth = 0 AndAlso fr < 0 AndAlso Kw(t(k), "FROM") Then fr = k
            If depth = 0 AndAlso fr >= 0 AndAlso Kw(t(k), "WHERE") Then
                wh = k
                Exit For
            End If
        Next
        If fr < 0 Then Return sql
        ' 更新対象の表に別名があれば、列をその別名で修飾する
        Dim qual = t(tg)
        For k = fr + 1 To wh - 1
            If Kw(t(k), t(tg)) Then
                Dim a = NextTok(t, k)
                If a < wh AndAlso Kw(t(a), "AS") Then a = NextTok(t, a)
                If a < wh AndAlso IsWord(t(a)) AndAlso Not Keywords.Contains(t(a)) Then qual = t(a)
            End If
        Next
        Dim sets = Split(t, st + 1, fr - 1, ",").Select(
            Function(a)
                a = a.Trim()
                Dim lhs = a.Substring(0, a.IndexOf("="c)).Trim()
                Return If(lhs.Contains("."), a, qual & "." & a)
            End Function)
        Return "UPDATE " & Join(t, fr + 1, wh - 1).Trim() & " SET " & String.Join(", ", sets) & " " & Join(t, wh, t.Count - 1)
    End Function

    ''' <summary>文字列の + を || に。+ でつながる項の一つでも文字列なら、その連なりの + をすべて || にする</summary>
    Private Shared Function ConcatPass(sql As String) As String
        Dim t = Tokenize(sql)
        Dim chainOfEnd As New Dictionary(Of Integer, List(Of Integer))
        Dim chainIsString As New Dictionary(Of List(Of Integer), Boolean)
        For k = 0 To t.Count - 1
            If t(k) <> "+" Then Continue For
            Dim le = PrevTok(t, k)
            Dim rs = NextTok(t, k)
            If le < 0 OrElse rs >= t.Count Then Continue For
            Dim ls = TermStart(t, le)
            Dim re = TermEnd(t, rs)
            Dim chain As List(Of Integer) = Nothing
            If Not chainOfEnd.TryGetValue(le, chain) Then
                chain = New List(Of Integer)
                chainIsString(chain) = False
            End If
            chain.Add(k)
            chainOfEnd(re) = chain
            If Not chainIsString(chain) Then
                ' For example a.Name + b.Name between two columns stays +, which MariaDB adds as
                ' numbers, while SQL Server concatenates them.
                chainIsString(chain) = TermIsString(t, ls, le) OrElse TermIsString(t, rs, re)
            End If
        Next
        For Each kv In chainIsString
            If kv.Value Then
                For Each k In kv.Key
                    t(k) = "||"
                Next
            End If
        Next
        Return String.Concat(t)
    End Function
#End Region

End Class
