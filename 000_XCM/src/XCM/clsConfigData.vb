Imports System.IO
Imports System.Xml

Namespace XCM

    ''' <summary>
    ''' （説明）設定ファイル ctlConfigData.xml の内容
    ''' </summary>
    ''' <remarks>プログラムの横に置かれた設定ファイルを読む。clsSysMst.ctlConfigData から使う。</remarks>
    Public Class clsConfigData

#Region "定数"
        ''' <summary>設定ファイル名</summary>
        Public Const CST_FILE_NM As String = "ctlConfigData.xml"
#End Region

#Region "プロパティ"
        ''' <summary>ADO.NET プロバイダ (DbProviderFactory の型名、アセンブリ修飾)</summary>
        Public Property DbProviderFactory As String = ""
        ''' <summary>接続文字列</summary>
        Public Property ConnectionString As String = ""
        ''' <summary>サインインしている利用者ID</summary>
        Public Property LoginUserId As String = ""
        ''' <summary>ログ出力先フォルダ</summary>
        Public Property LogDir As String = ""
        ''' <summary>ログ出力レベル</summary>
        Public Property LogLevel As Integer = 0
        ''' <summary>帳票出力先フォルダ</summary>
        Public Property ReportDir As String = ""
        ''' <summary>がん登録システムのフォルダ</summary>
        Public Property BtgDir As String = ""
#End Region

#Region "読込"
        ''' <summary>
        ''' 設定ファイルを読み込む
        ''' </summary>
        ''' <param name="pPath">設定ファイルのパス (省略時はプログラムの横)</param>
        Public Shared Function Load(Optional ByVal pPath As String = Nothing) As clsConfigData
            ' If pPath is Nothing or empty, the file is looked for in the application base
            ' directory.
            If String.IsNullOrEmpty(pPath) Then
                pPath = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, CST_FILE_NM)
            End If
            Dim doc As New XmlDocument()
            ' A missing file or malformed XML throws here, and nothing in this method catches it.
            doc.Load(pPath)
            Dim ret As New clsConfigData()
            ' Each element under the root sets the property of the same name. For example,
            ' <LogLevel> 3 </LogLevel> is trimmed to "3" and converted to Integer 3. Comments and
            ' text nodes are skipped.
            For Each nd As XmlNode In doc.DocumentElement.ChildNodes
                If nd.NodeType <> XmlNodeType.Element Then Continue For
                ' GetProperty matches names case-sensitively, so an element whose name differs
                ' only in case is ignored like an unknown one.
                Dim prop = GetType(clsConfigData).GetProperty(nd.Name)
                If prop Is Nothing Then Continue For
                ' Text that cannot convert, such as a non-numeric LogLevel, throws from
                ' ChangeType. A repeated element overwrites the earlier one.
                prop.SetValue(ret, Convert.ChangeType(nd.InnerText.Trim(), prop.PropertyType), Nothing)
            Next
            ' 相対パスはプログラムの横を基準にする
            Dim baseDir = Path.GetDirectoryName(Path.GetFullPath(pPath))
            ' Path.Combine returns the second path unchanged when it is rooted, so absolute
            ' folders are kept. Relative ones, and empty ones, resolve against the folder of the
            ' file actually loaded, which is the program folder only when pPath was omitted.
            ret.LogDir = Path.Combine(baseDir, ret.LogDir)
            ret.ReportDir = Path.Combine(baseDir, ret.ReportDir)
            ret.BtgDir = Path.Combine(baseDir, ret.BtgDir)
            Return ret
        End Function
#End Region

    End Class

End Namespace
