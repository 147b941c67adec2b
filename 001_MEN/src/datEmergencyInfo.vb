''' <summary>
''' 救急情報クラス
''' </summary>
''' <remarks>救急情報を扱う</remarks>
Public NotInheritable Class datEmergencyInfo

    ''' <summary>患者登録番号</summary>
    Public PATIENT_NO As String = Nothing
    ''' <summary>病院内回数</summary>
    Public HSP_HISTORY_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>主病名管理通番号</summary>
    ''' <remarks>入院ごとの通し番号</remarks>
    Public CH_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>救急管理通番号</summary>
    ''' <remarks>症例単位の通し番号</remarks>
    Public EMERGENCY_SERIAL_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>入室方法コード</summary>
    Public IN_METHOD_CD As String = Nothing
    ''' <summary>退室方法コード</summary>
    Public OUT_METHOD_CD As String = Nothing
    ''' <summary>入室日</summary>
    Public ENTERING_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>退室日</summary>
    Public LEAVING_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>入室時年齢</summary>
    ''' <remarks>満年齢</remarks>
    Public ENTERING_AGE As System.Nullable(Of Integer) = Nothing
    ''' <summary>入室時月換算年齢</summary>
    ''' <remarks>月数部分</remarks>
    Public ENTERING_MONTH_AGE As System.Nullable(Of Integer) = Nothing
    ''' <summary>入室時日換算年齢</summary>
    ''' <remarks>日数部分</remarks>
    Public ENTERING_DAY_AGE As System.Nullable(Of Integer) = Nothing
    ''' <summary>退室時年齢</summary>
    ''' <remarks>満年齢</remarks>
    Public LEAVING_AGE As System.Nullable(Of Integer) = Nothing
    ''' <summary>退室時月換算年齢</summary>
    ''' <remarks>月数部分</remarks>
    Public LEAVING_MONTH_AGE As System.Nullable(Of Integer) = Nothing
    ''' <summary>退室時日換算年齢</summary>
    ''' <remarks>日数部分</remarks>
    Public LEAVING_DAY_AGE As System.Nullable(Of Integer) = Nothing
    ''' <summary>入室日数</summary>
    Public IN_ROOM_DAYS As System.Nullable(Of Integer) = Nothing
    ''' <summary>重症区分</summary>
    Public SEVERE_CD As String = Nothing
    ''' <summary>入室時間</summary>
    Public ENTERING_TIME As String = Nothing
    ''' <summary>退室時間</summary>
    Public LEAVING_TIME As String = Nothing
    ''' <summary>診療所要時間区分</summary>
    Public MED_REQUIRED_TIME As String = Nothing
    ''' <summary>出生日</summary>
    Public BIRTH_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>開始日</summary>
    Public START_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>終了日</summary>
    Public END_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>入院日</summary>
    Public HSP_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>外泊日</summary>
    Public OUT_HSP_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>入室方法Name</summary>
    Public IN_METHOD_NM As String = Nothing
    ''' <summary>退室方法Name</summary>
    Public OUT_METHOD_NM As String = Nothing
    ''' <summary>重症名称</summary>
    Public SEVERE_DIV_NM As String = Nothing

End Class
