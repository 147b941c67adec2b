''' <summary>
''' （説明）MEN の起動
''' </summary>
Module modMain

    <STAThread()> _
    Public Sub Main(ByVal args As String())
        Application.EnableVisualStyles()
    End Sub

End Module
