' MS Access (Access.Application) の代役。
' ここには COM が無いので、CreateObject("Access.Application") は ProgId 属性の合うこのクラスを作る。
' 帳票や画面を実際には表示・印刷せず、頼まれた操作 (データベースを開く、レポート・フォームを開く、終了) を
' プログラムの横の AccessStandIn.log に 1 行ずつ書き出す。
Imports System.IO
Imports System.Runtime.InteropServices

Namespace AccessStandIn

    ''' <summary>
    ''' （説明）Access.Application の代役
    ''' </summary>
    <ProgId("Access.Application")>
    Public Class AccessApplication

        ''' <summary>記録ファイル名 (プログラムの横)</summary>
        Public Const CST_LOG_NM As String = "AccessStandIn.log"

        Private _db As String = Nothing

        Public Sub New()
            DoCmd = New DoCmd(Me)
        End Sub

        ''' <summary>DoCmd オブジェクト</summary>
        Public ReadOnly Property DoCmd As DoCmd

        ''' <summary>画面表示 (記録のみ)</summary>
        Public Property Visible As Boolean

        ''' <summary>利用者による操作 (記録のみ)</summary>
        Public Property UserControl As Boolean

        ''' <summary>開いているデータベース</summary>
        Friend ReadOnly Property CurrentDb As String
            Get
                Return _db
            End Get
        End Property

        ''' <summary>
        ''' Exclusive and the password are ignored and the file is never opened, so a missing file
        ''' gives no error here, unlike Access.
        ''' </summary>
        Public Sub OpenCurrentDatabase(ByVal filepath As String, Optional ByVal Exclusive As Boolean = False, Optional ByVal bstrPassword As String = Nothing)
            If _db IsNot Nothing Then Throw New InvalidOperationException("既にデータベースが開かれています: " & _db)
            _db = filepath
            Record("OpenCurrentDatabase", filepath)
        End Sub

        Public Sub CloseCurrentDatabase()
            Record("CloseCurrentDatabase", _db)
            _db = Nothing
        End Sub

        ''' <summary>
        ''' Only records the call; the process keeps running, unlike Access, which quits.
        ''' </summary>
        Public Sub Quit(Optional ByVal Option1 As Integer = 0)
            Record("Quit", _db)
            _db = Nothing
        End Sub

        ''' <summary>操作を 1 件記録する</summary>
        Friend Sub Record(ByVal ParamArray items() As Object)
            Dim line As String = String.Join(vbTab, Array.ConvertAll(items, Function(o) If(o Is Nothing, "", o.ToString())))
            Try
                File.AppendAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, CST_LOG_NM),
                                   DateTime.Now.ToString("yyyy/MM/dd HH:mm:ss") & vbTab & line & Environment.NewLine)
            Catch ex As IOException
                ' 記録ファイルに書けなくても頼まれた操作は済んだものとする
            End Try
        End Sub

    End Class

    ''' <summary>
    ''' （説明）DoCmd の代役: レポート・フォームを開く操作を記録する
    ''' </summary>
    Public Class DoCmd

        Private ReadOnly _app As AccessApplication

        Friend Sub New(ByVal app As AccessApplication)
            _app = app
        End Sub

        ''' <summary>レポートを開く (View: 0=印刷, 2=プレビュー)</summary>
        Public Sub OpenReport(ByVal ReportName As String, Optional ByVal View As Integer = 0, Optional ByVal FilterName As Object = Nothing,
                              Optional ByVal WhereCondition As Object = Nothing, Optional ByVal WindowMode As Integer = 0, Optional ByVal OpenArgs As Object = Nothing)
            ' Nothing is printed or shown, and the filter and where condition are dropped, unlike
            ' Access.
            CheckDb()
            _app.Record("OpenReport", _app.CurrentDb, ReportName, View, OpenArgs)
        End Sub

        ''' <summary>フォームを開く</summary>
        Public Sub OpenForm(ByVal FormName As String, Optional ByVal View As Integer = 0, Optional ByVal FilterName As Object = Nothing,
                            Optional ByVal WhereCondition As Object = Nothing, Optional ByVal DataMode As Integer = -1, Optional ByVal WindowMode As Integer = 0,
                            Optional ByVal OpenArgs As Object = Nothing)
            CheckDb()
            _app.Record("OpenForm", _app.CurrentDb, FormName, View, OpenArgs)
        End Sub

        Private Sub CheckDb()
            If _app.CurrentDb Is Nothing Then Throw New InvalidOperationException("データベースが開かれていません")
        End Sub

    End Class

End Namespace
