''' <summary>
''' 死亡関連情報
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class datDeathInfo
    ''' <summary>
    ''' 患者ID
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public PATIENT_NO As String = Nothing
    ''' <summary>
    ''' 死亡日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DEATH_DT As Date? = Nothing
    ''' <summary>
    ''' 死亡区分
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DEATH_DIV As String = Nothing
    ''' <summary>
    ''' 手術後死亡区分
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public AFTER_OPE_DEATH_DIV As String = Nothing
    ''' <summary>
    ''' 死亡時間
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DEATH_TIME As String = Nothing
    ''' <summary>
    ''' 死亡時年齢
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DEATH_AGE As Integer? = Nothing
    ''' <summary>
    ''' 死亡年齢（ヶ月）
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DEATH_MONTH_AGE As Integer? = Nothing
    ''' <summary>
    ''' 死亡年齢（日）
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DEATH_DAY_AGE As Integer? = Nothing
    ''' <summary>
    ''' 生年月日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public BIRTH_DT As Date? = Nothing
    ''' <summary>
    ''' 退院日(datHspInfoからコピー)
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_DT As Date? = Nothing
    ''' <summary>
    ''' 終了区分
    ''' </summary>
    ''' <remarks></remarks>
    Public FIXED_CD As String = Nothing
    ''' <summary>
    ''' 死亡区分名
    ''' </summary>
    ''' <remarks></remarks>
    Public DEATH_DIV_NM As String = Nothing
    ''' <summary>
    ''' 手術後死亡区分名
    ''' </summary>
    ''' <remarks></remarks>
    Public AFTER_OPE_DEATH_DIV_NM As String = Nothing

End Class
