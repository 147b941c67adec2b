''' <summary>
''' 分娩情報クラス
''' </summary>
''' <remarks>分娩情報を扱う</remarks>
Public NotInheritable Class datCbInfo

    ''' <summary>患者登録番号</summary>
    Public PATIENT_NO As String = Nothing
    ''' <summary>病院内回数</summary>
    Public HSP_HISTORY_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>主病名管理通番号</summary>
    ''' <remarks>入院ごとの通し番号</remarks>
    Public CH_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>分娩日付</summary>
    Public CB_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>分娩時年齢(年数)</summary>
    ''' <remarks>満年齢</remarks>
    Public CB_AGE As System.Nullable(Of Integer) = Nothing
    ''' <summary>分娩時年齢(月数)</summary>
    ''' <remarks>月数部分</remarks>
    Public CB_MONTH_AGE As System.Nullable(Of Integer) = Nothing
    ''' <summary>在胎週数</summary>
    Public GESTATIONAL_WEEK_COUNT As System.Nullable(Of Integer) = Nothing
    ''' <summary>在胎日数</summary>
    Public GESTATIONAL_DAY_COUNT As System.Nullable(Of Integer) = Nothing
    ''' <summary>総出生児数</summary>
    Public CHD_COUNT As System.Nullable(Of Integer) = Nothing
    ''' <summary>分娩判定区分1</summary>
    Public CB_DIV1 As String = Nothing
    ''' <summary>分娩判定区分2</summary>
    Public CB_DIV2 As String = Nothing
    ''' <summary>早産児数</summary>
    Public PREMATURE_BIRTH As System.Nullable(Of Integer) = Nothing
    ''' <summary>流産回数</summary>
    Public MISCARRIAGE As System.Nullable(Of Integer) = Nothing
    ''' <summary>出血量</summary>
    Public BLEEDING_VOLUME As System.Nullable(Of Integer) = Nothing
    ''' <summary>分娩経過区分</summary>
    Public CB_DIV3 As String = Nothing
    ''' <summary>帝王切開実施区分</summary>
    Public CB_DIV4 As String = Nothing
    ''' <summary>院内帝王切開手術コード</summary>
    Public CAESAREAN_OPE_CD As String = Nothing
    ''' <summary>分娩チェックボックス1</summary>
    Public CB_CHK1 As System.Nullable(Of Integer) = Nothing
    ''' <summary>分娩チェックボックス2</summary>
    Public CB_CHK2 As System.Nullable(Of Integer) = Nothing
    ''' <summary>分娩チェックボックス3</summary>
    Public CB_CHK3 As System.Nullable(Of Integer) = Nothing
    ''' <summary>備考</summary>
    Public REMARKS As String = Nothing
    ''' <summary>診断男女区分</summary>
    Public GENDER_CD As String = Nothing
    ''' <summary>出生日付</summary>
    Public BIRTH_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>開始日付</summary>
    Public START_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>終了日付</summary>
    Public END_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>入院日</summary>
    Public HSP_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>外泊日</summary>
    Public OUT_HSP_DT As System.Nullable(Of DateTime) = Nothing

End Class
