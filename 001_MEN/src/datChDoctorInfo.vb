''' <summary>
''' 中心医療機関責任医師情報
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class datChDoctorInfo
    ''' <summary>
    ''' 患者ID
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public PATIENT_NO As String = Nothing '	char(10)
    ''' <summary>
    ''' 入外来退通番
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_HISTORY_NO As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' 治療契機
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public CH_NO As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' 医師情報通番
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DOCTOR_SERIAL_NO As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' 主治医フラグ
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public MAIN_DOCTOR_FLG As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' 医師区分
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DOCTOR_DIV As String = Nothing '	varchar(2)
    ''' <summary>
    ''' 医師コード
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DOCTOR_CD As String = Nothing '	varchar(10)
    ''' <summary>
    ''' 担当期間開始日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ATTEND_START_DT As Date? = Nothing '	datetime(8)
    ''' <summary>
    ''' 担当期間終了日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ATTEND_END_DT As Date? = Nothing '	datetime(8)
    ''' <summary>
    ''' 医師区分
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DOCTOR_DIV_NM As String = Nothing
    ''' <summary>
    ''' 医師名
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public STAFF_NM As String = Nothing '	varchar(30)
End Class
