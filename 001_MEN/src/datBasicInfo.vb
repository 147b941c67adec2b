''' <summary>
''' 患者基本情報
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class datBasicInfo
    ''' <summary>
    ''' 患者ID
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public PATIENT_NO As String = Nothing
    ''' <summary>
    ''' 患者氏名
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public PATIENT_NM As String = Nothing
    ''' <summary>
    ''' 氏名かな
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public PATIENT_KNM As String = Nothing
    ''' <summary>
    ''' 旧姓（旧患者氏名）
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public PREVIOUS1_NM As String = Nothing
    ''' <summary>
    ''' 旧姓かな（旧患者氏名かな）
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public PREVIOUS1_KNM As String = Nothing
    ''' <summary>
    ''' 旧々姓（旧々患者氏名）
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public PREVIOUS2_NM As String = Nothing
    ''' <summary>
    ''' 旧々姓かな（旧々患者氏名かな）
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public PREVIOUS2_KNM As String = Nothing
    ''' <summary>
    ''' 性別コード
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public GENDER_CD As String = Nothing
    ''' <summary>
    ''' 生年月日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public BIRTH_DT As Date? = Nothing
    ''' <summary>
    ''' 初診日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public FIRSTHSPVST_DT As Date? = Nothing '	datetime(8)
    ''' <summary>
    ''' 最終診療日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public LASTHSPVST_DT As Date? = Nothing '	datetime(8)
    ''' <summary>
    ''' 最終診療科
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public LASTDEPT_CD As String = Nothing '	varchar(2)
    ''' <summary>
    ''' 最終離院日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public LASTLEFTHSP_DT As Date? = Nothing '	datetime(8)
    ''' <summary>
    ''' 性別(汎用マスタから)
    ''' </summary>
    ''' <remarks></remarks>
    Public GENDER_NM As String = Nothing
    ''' <summary>
    ''' 退院日
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_DT As Date? = Nothing
End Class
