''' <summary>
''' Construction initializes the designer components first, then stores the patient number,
''' HspHistoryNo and ChNo passed in.
''' </summary>
Public Class MEN010F050

    Public Sub New(ByVal pPatientNo As String, _
                   ByVal pHspHistoryNo As Integer, _
                   ByVal pChNo As Integer)
        InitializeComponent()
        Me.PatientNo = pPatientNo
        Me.HspHistoryNo = pHspHistoryNo
        Me.ChNo = pChNo
    End Sub

End Class
