''' <summary>
''' データテーブル　：　データテーブル
''' </summary>
Public NotInheritable Class datRetCountInfo
    ''' <summary>
    ''' Receives the CNT column of the count queries and stays 0 until set.
    ''' </summary>
    Public CNT As Integer

    Public Sub New()
        CNT = 0
    End Sub
End Class
