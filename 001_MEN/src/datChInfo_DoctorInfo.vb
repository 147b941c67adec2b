''' <summary>
''' Holds only the three key fields shared with datChDoctorInfo; each stays Nothing until assigned.
''' </summary>
Public NotInheritable Class datChInfo_DoctorInfo
    ''' <summary>
    ''' 患者ID
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public PATIENT_NO As String = Nothing
    ''' <summary>
    ''' 入外来退通番
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_HISTORY_NO As Integer? = Nothing
    ''' <summary>
    ''' 治療契機
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public CH_NO As Integer? = Nothing
End Class
