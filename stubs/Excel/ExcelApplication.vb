' MS Excel (Excel.Application) の代役。
' ここには COM が無いので、CreateObject("Excel.Application") は ProgId 属性の合うこのクラスを作る。
' ブックとシートのセルに書かれた値を保持し、表示 (Visible=True) を頼まれたとき、
' シートの内容をプログラムの横の ExcelStandIn.log に書き出す (1 行 = シートの 1 行、セルはタブ区切り)。
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text

Namespace ExcelStandIn

    ''' <summary>
    ''' （説明）Excel.Application の代役
    ''' </summary>
    <ProgId("Excel.Application")>
    Public Class ExcelApplication

        ''' <summary>記録ファイル名 (プログラムの横)</summary>
        Public Const CST_LOG_NM As String = "ExcelStandIn.log"

        Private _visible As Boolean = False

        Public Sub New()
            Workbooks = New Workbooks()
        End Sub

        Public ReadOnly Property Workbooks As Workbooks

        ''' <summary>表示: True にされたとき、開いているブックの内容を記録する</summary>
        Public Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(ByVal value As Boolean)
                _visible = value
                ' No window appears; each time Visible becomes True every workbook is written to
                ' the log again, unlike Excel, which just shows its window.
                If value Then
                    For Each wb As Workbook In Workbooks.Items
                        Record("Visible", wb)
                    Next
                End If
            End Set
        End Property

        ''' <summary>ブックの全シートを記録する</summary>
        Friend Sub Record(ByVal action As String, ByVal wb As Workbook)
            Dim sb As New StringBuilder
            sb.AppendLine(DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss") & vbTab & action)
            For Each ws As Worksheet In wb.Worksheets.Items
                For Each line As String In ws.ToLines()
                    sb.AppendLine(line)
                Next
            Next
            Try
                File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, CST_LOG_NM), sb.ToString())
            Catch ex As IOException
                ' 記録ファイルに書けなくても表示は済んだものとする
            End Try
        End Sub

    End Class

    ''' <summary>（説明）ブックの集まり</summary>
    Public Class Workbooks
        Friend ReadOnly Items As New List(Of Workbook)

        Public Function Add() As Workbook
            Dim wb As New Workbook()
            Items.Add(wb)
            Return wb
        End Function
    End Class

    ''' <summary>（説明）ブック</summary>
    Public Class Workbook
        Friend Sub New()
            Worksheets = New Worksheets()
            Worksheets.Items.Add(New Worksheet)
        End Sub

        Public ReadOnly Property Worksheets As Worksheets
    End Class

    ''' <summary>（説明）シートの集まり (1 始まり)</summary>
    Public Class Worksheets
        Friend ReadOnly Items As New List(Of Worksheet)

        Default Public ReadOnly Property Item(ByVal index As Integer) As Worksheet
            Get
                Return Items(index - 1)
            End Get
        End Property
    End Class

    ''' <summary>（説明）シート: セルの値を (行, 列) で保持する</summary>
    Public Class Worksheet
        Private ReadOnly _cells As New SortedDictionary(Of Integer, SortedDictionary(Of Integer, Object))

        ''' <summary>
        ''' Cells is the sheet itself, so Cells(r, c) yields the stored value rather than a Range as
        ''' in Excel, and Range members such as Value cannot be used on it.
        ''' </summary>
        Public ReadOnly Property Cells As Worksheet
            Get
                Return Me
            End Get
        End Property

        ''' <summary>セル (行, 列 は 1 始まり)</summary>
        Default Public Property Item(ByVal row As Integer, ByVal col As Integer) As Object
            Get
                Dim r As SortedDictionary(Of Integer, Object) = Nothing
                Dim v As Object = Nothing
                If _cells.TryGetValue(row, r) AndAlso r.TryGetValue(col, v) Then Return v
                Return Nothing
            End Get
            Set(ByVal value As Object)
                If row < 1 OrElse col < 1 Then Throw New ArgumentOutOfRangeException("row/col")
                If Not _cells.ContainsKey(row) Then _cells(row) = New SortedDictionary(Of Integer, Object)
                _cells(row)(col) = value
            End Set
        End Property

        ''' <summary>行ごとのタブ区切りテキスト</summary>
        Friend Function ToLines() As List(Of String)
            Dim lines As New List(Of String)
            Dim last As Integer = 0
            For Each r In _cells
                For i As Integer = last + 1 To r.Key - 1
                    lines.Add("")
                Next
                Dim cols As New List(Of String)
                For c As Integer = 1 To r.Value.Keys.Max()
                    Dim v As Object = Nothing
                    cols.Add(If(r.Value.TryGetValue(c, v) AndAlso v IsNot Nothing, v.ToString(), ""))
                Next
                lines.Add(String.Join(vbTab, cols))
                last = r.Key
            Next
            Return lines
        End Function
    End Class

End Namespace
