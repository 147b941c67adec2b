''' <summary>
''' 病棟情報
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class datWardInfo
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
    ''' 病棟情報通番
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public WARD_SERIAL_NO As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' 主病棟フラグ
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public MAIN_WARD_FLG As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' 病棟コード
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public WARD_CD As String = Nothing '	int(4)
    ''' <summary>
    ''' 開始日時
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public WARD_START_DT As Date? = Nothing '	datetime(8)
    ''' <summary>
    ''' 終了日時
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public WARD_END_DT As Date? = Nothing '	datetime(8)
    ''' <summary>
    ''' 滞在日数
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public WARD_DAYS As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' 最終更新日時
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public LASTUPD_DT As Date? = Nothing '	datetime(26)
    ''' <summary>
    ''' 更新フラグ
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public UPDATED_FLG As String = Nothing '	varchar(10)
End Class
