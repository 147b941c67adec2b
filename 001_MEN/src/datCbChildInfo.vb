''' <summary>
''' 分娩児情報クラス
''' </summary>
''' <remarks>分娩児情報を扱う</remarks>
Public NotInheritable Class datCbChildInfo

    ''' <summary>患者登録番号</summary>
    Public PATIENT_NO As String = Nothing
    ''' <summary>病院内回数</summary>
    Public HSP_HISTORY_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>主病名管理通番号</summary>
    ''' <remarks>入院ごとの通し番号</remarks>
    Public CH_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>分娩管理通番号</summary>
    ''' <remarks>症例単位の通し番号</remarks>
    Public CB_SERIAL_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>診断男女区分</summary>
    Public GENDER_CD As String = Nothing
    ''' <summary>身長</summary>
    Public NEWBORN_STATURE As System.Nullable(Of Double) = Nothing
    ''' <summary>体重</summary>
    Public NEWBORN_WEIGHT As System.Nullable(Of Integer) = Nothing
    ''' <summary>Apgarスコア1分後</summary>
    Public APGARSCORE_1MIN As String = Nothing
    ''' <summary>Apgarスコア5分後</summary>
    Public APGARSCORE_5MIN As String = Nothing
    ''' <summary>未熟児</summary>
    Public IMMATURE As System.Nullable(Of Integer) = Nothing
    ''' <summary>奇形</summary>
    Public DEFORMITY As System.Nullable(Of Integer) = Nothing
    ''' <summary>死産児</summary>
    Public STILLBIRTH As System.Nullable(Of Integer) = Nothing
    ''' <summary>分娩児形態区分1</summary>
    Public CB_PTN1 As String = Nothing
    ''' <summary>分娩児形態区分2</summary>
    Public CB_PTN2 As String = Nothing
    ''' <summary>分娩児形態区分3</summary>
    Public CB_PTN3 As String = Nothing
    ''' <summary>分娩児形態区分4</summary>
    Public CB_PTN4 As String = Nothing
    ''' <summary>新生児番号</summary>
    Public NEWBORN_NO As String = Nothing
    ''' <summary>出生児分娩日付</summary>
    Public CHD_CB_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>出生児分娩時刻</summary>
    Public CHD_CB_TIME As String = Nothing
    ''' <summary>血液型区分</summary>
    Public CHD_BLOODTYPE_CD As String = Nothing
    ''' <summary>Rh区分</summary>
    Public CHD_RH_CD As String = Nothing
    ''' <summary>出生児患者登録番号</summary>
    Public CHD_PATIENT_NO As String = Nothing
    ''' <summary>備考</summary>
    Public CHD_REMARKS As String = Nothing
    ''' <summary>状態は良好</summary>
    Public CHD_CB_CHK1 As System.Nullable(Of Integer) = Nothing
    ''' <summary>仮死蘇生第１度</summary>
    Public CHD_CB_CHK2 As System.Nullable(Of Integer) = Nothing
    ''' <summary>仮死蘇生第２度</summary>
    Public CHD_CB_CHK3 As System.Nullable(Of Integer) = Nothing
    ''' <summary>仮死蘇生第３度</summary>
    Public CHD_CB_CHK4 As System.Nullable(Of Integer) = Nothing
    ''' <summary>死亡</summary>
    Public CHD_CB_CHK5 As System.Nullable(Of Integer) = Nothing
    ''' <summary>新生児分娩日付</summary>
    Public CB_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>分娩児の患者登録番号</summary>
    Public CB_SB_PATIENT_NO As String = Nothing

End Class
