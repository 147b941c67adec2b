''' <summary>
''' 手術術者情報クラス
''' </summary>
''' <remarks>手術術者情報を扱う</remarks>
Public NotInheritable Class datOpeDoctorInfo

    ''' <summary>患者登録番号</summary>
    Public PATIENT_NO As String = Nothing
    ''' <summary>病院内回数</summary>
    Public HSP_HISTORY_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>主病名管理通番号</summary>
    ''' <remarks>入院ごとの通し番号</remarks>
    Public CH_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>手術管理通番号</summary>
    ''' <remarks>症例単位の通し番号</remarks>
    Public OPE_SERIAL_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>術者管理通番号</summary>
    Public OPE_DOCTOR_SERIAL_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>術者区分</summary>
    Public OPE_DOCTOR_DIV As String = Nothing
    ''' <summary>職員コード</summary>
    Public DOCTOR_CD As String = Nothing
    ''' <summary>スタッフ名称</summary>
    Public STAFF_NM As String = Nothing

End Class
