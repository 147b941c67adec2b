''' <summary>
''' 入外来退共通情報
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class datHspInfo
#Region "Property"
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
    ''' 病歴No
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public BYOREKI_NO As String = Nothing
    ''' <summary>
    ''' 診療科コード
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DEPT_CD As String = Nothing
    ''' <summary>
    ''' 病棟コード
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public WARD_CD As String = Nothing
    ''' <summary>
    ''' 主治医コード
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DOCTOR_CD As String = Nothing
    ''' <summary>
    ''' 入院経路
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_CNL_CD As String = Nothing
    ''' <summary>
    ''' 再入院フラグ
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public READMISSION_FLG As Integer? = Nothing
    ''' <summary>
    ''' 入院目的
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_AIM_CD As String = Nothing
    ''' <summary>
    ''' 入院形態コード
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_FORM_CD As String = Nothing
    ''' <summary>
    ''' 入院日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_DT As Date? = Nothing
    ''' <summary>
    ''' 入院時間
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_TIME As String = Nothing
    ''' <summary>
    ''' 入院時年齢
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_AGE As Integer? = Nothing
    ''' <summary>
    ''' 入院年齢（ヶ月）
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_MONTH_AGE As Integer? = Nothing
    ''' <summary>
    ''' 入院年齢（日）
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_DAY_AGE As Integer? = Nothing
    ''' <summary>
    ''' 退院日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public OUT_HSP_DT As Date? = Nothing
    ''' <summary>
    ''' 退院時間
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public OUT_HSP_TIME As String = Nothing
    ''' <summary>
    ''' 退院時年齢
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_AGE As Integer? = Nothing
    ''' <summary>
    ''' 退院年齢（ヶ月）
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_MONTH_AGE As Integer? = Nothing
    ''' <summary>
    ''' 退院年齢（日）
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_DAY_AGE As Integer? = Nothing
    ''' <summary>
    ''' 退院経路
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public OUT_HSP_CNL_CD As String = Nothing
    ''' <summary>
    ''' 退院転帰
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public OUT_HSP_OUTCOME_CD As String = Nothing
    ''' <summary>
    ''' 入院日数
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_DAYS As Integer? = Nothing
    ''' <summary>
    ''' 進行中変更チェック
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public CHANGE_DEPT_CHK As String = Nothing
    ''' <summary>
    ''' ホールドチェック
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HOLD_DEPT_CHK As String = Nothing
    ''' <summary>
    ''' データ取込日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DATA_CAPTURE_DT As Date? = Nothing
    ''' <summary>
    ''' 新規登録日
    ''' </summary>
    ''' <remarks></remarks>
    Public NEW_REG_DT As Date? = Nothing
    ''' <summary>
    ''' 救急搬送
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public TAKE_AMBULANCE_CHK As String = Nothing
    ''' <summary>
    ''' 緊急入院予定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public PLAN_EMERGENCY_CD As String = Nothing
    ''' <summary>
    ''' 治験
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public CLINICAL_TRIAL_CHK As String = Nothing
    ''' <summary>
    ''' 入院元医療機関
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public LAST_SELF_OTHER_HSP_DIV As String = Nothing
    ''' <summary>
    ''' 前回退院日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public LAST_OUT_HSP_DT As Date? = Nothing
    ''' <summary>
    ''' DPC請求No
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DPC_NO As String = Nothing
    ''' <summary>
    ''' 総医療費
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public TOTAL_MED_COST As Integer? = Nothing
    ''' <summary>
    ''' 医療費算定月数
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public MED_COST_COUNT As Integer? = Nothing
    ''' <summary>
    ''' 統計除外
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public EXCLUDE_STATISTICS_FLG As Integer? = Nothing
    ''' <summary>
    ''' 同一疾患前回退院日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public SAME_DISEASE_LAST_HSP_DT As Date? = Nothing
    ''' <summary>
    ''' 備考
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public REMARKS As String = Nothing
    ''' <summary>
    ''' 院内感染症
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_INFECTION_CHK As String = Nothing
    ''' <summary>
    ''' 入院フリー項目１
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_FREEITEM1 As String = Nothing
    ''' <summary>
    ''' 入院フリー項目２
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_FREEITEM2 As String = Nothing
    ''' <summary>
    ''' 入院フリー項目３
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_FREEITEM3 As String = Nothing
    ''' <summary>
    ''' 入院フリー項目４
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_FREEITEM4 As String = Nothing
    ''' <summary>
    ''' 入院フリー項目５
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_FREEITEM5 As String = Nothing
    ''' <summary>
    ''' 入院フリー項目６
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_FREEITEM6 As String = Nothing
    ''' <summary>
    ''' 同一疾患再入院フラグ
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DISEASE_READMISSION_FLG As Integer? = Nothing
    ''' <summary>
    ''' 身長
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public STATURE As Double? = Nothing
    ''' <summary>
    ''' 体重
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public WEIGHT As Double? = Nothing
    ''' <summary>
    ''' タイムアウトフラグ
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public TIME_OUT_FLG As Integer? = Nothing
    ''' <summary>
    ''' 退院チェックコード
    ''' </summary>
    ''' <remarks></remarks>
    Public OUTCOME_FIXED_CD As String = Nothing
    ''' <summary>
    ''' 経路チェックコード
    ''' </summary>
    ''' <remarks></remarks>
    Public CNL_FIXED_CD As String = Nothing
    ''' <summary>
    ''' 入院フラグ汎用マスタから本
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_FLG As Integer? = Nothing
    ''' <summary>
    ''' 退院フラグ(中心医療機関)
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_FLG As Integer? = Nothing
    ''' <summary>
    ''' 主病名フラグ(中心医療機関)
    ''' </summary>
    ''' <remarks></remarks>
    Public MAIN_DPM_FLG As Integer? = Nothing
    ''' <summary>
    ''' 再入院フラグ(中心医療機関)
    ''' </summary>
    ''' <remarks></remarks>
    Public CH_READMISSION_FLG As Integer? = Nothing
    ''' <summary>
    ''' 前回退院 (中心医療機関)
    ''' </summary>
    ''' <remarks></remarks>
    Public CH_LAST_OUT_HSP_DT As Date? = Nothing
    ''' <summary>
    ''' ①治療開始日
    ''' </summary>
    ''' <remarks></remarks>
    Public START_DT As Date? = Nothing
    ''' <summary>
    ''' ①治療開始時年齢
    ''' </summary>
    ''' <remarks></remarks>
    Public START_AGE As Integer? = Nothing
    ''' <summary>
    ''' ①治療開始時年齢月
    ''' </summary>
    ''' <remarks></remarks>
    Public START_MONTH_AGE As Integer? = Nothing
    ''' <summary>
    ''' ①治療開始時年齢日
    ''' </summary>
    ''' <remarks></remarks>
    Public START_DAY_AGE As Integer? = Nothing
    ''' <summary>
    ''' ①治療開始経路
    ''' </summary>
    ''' <remarks></remarks>
    Public START_CNL_CD As String = Nothing
    ''' <summary>
    ''' 治療終了回数
    ''' </summary>
    ''' <remarks></remarks>
    Public CH_NO As Integer? = Nothing
    ''' <summary>
    ''' ②治療終了日時
    ''' </summary>
    ''' <remarks></remarks>
    Public END_DT As Date? = Nothing
    ''' <summary>
    ''' ②治療終了時年齢
    ''' </summary>
    ''' <remarks></remarks>
    Public END_AGE As Integer? = Nothing
    ''' <summary>
    ''' ②治療終了時年齢月
    ''' </summary>
    ''' <remarks></remarks>
    Public END_MONTH_AGE As Integer? = Nothing
    ''' <summary>
    ''' ②治療終了時年齢日
    ''' </summary>
    ''' <remarks></remarks>
    Public END_DAY_AGE As Integer? = Nothing
    ''' <summary>
    ''' ②治療終了経路
    ''' </summary>
    ''' <remarks></remarks>
    Public END_CNL_CD As String = Nothing
    ''' <summary>
    ''' 終了時転帰
    ''' </summary>
    ''' <remarks></remarks>
    Public END_OUTCOME_CD As String = Nothing
    ''' <summary>
    ''' 変更後診療科
    ''' </summary>
    ''' <remarks></remarks>
    Public CH_DEPT_CD As String = Nothing
    ''' <summary>
    ''' 変更後病棟
    ''' </summary>
    ''' <remarks></remarks>
    Public CH_WARD_CD As String = Nothing
    ''' <summary>
    ''' 変更後主治医
    ''' </summary>
    ''' <remarks></remarks>
    Public CH_DOCTOR_CD As String = Nothing
    ''' <summary>
    ''' 作業中の病歴No
    ''' </summary>
    ''' <remarks></remarks>
    Public CH_BYOREKI_NO As String = Nothing
    ''' <summary>
    ''' 作業中の入院目的
    ''' </summary>
    ''' <remarks></remarks>
    Public CH_HSP_AIM_CD As String = Nothing
    ''' <summary>
    ''' 作業中の入院形態
    ''' </summary>
    ''' <remarks></remarks>
    Public CH_HSP_FORM_CD As String = Nothing
    ''' <summary>
    ''' 治療開始時間
    ''' </summary>
    ''' <remarks></remarks>
    Public START_TIME As String = Nothing
    ''' <summary>
    ''' 治療終了時間
    ''' </summary>
    ''' <remarks></remarks>
    Public END_TIME As String = Nothing
    ''' <summary>
    ''' 作業中の救急搬送
    ''' </summary>
    ''' <remarks></remarks>
    Public CH_TAKE_AMBULANCE_CHK As String = Nothing
    ''' <summary>
    ''' 作業中の緊急入院予定区分
    ''' </summary>
    ''' <remarks></remarks>
    Public CH_PLAN_EMERGENCY_CD As String = Nothing
    ''' <summary>
    ''' 作業中の治験
    ''' </summary>
    ''' <remarks></remarks>
    Public CH_CLINICAL_TRIAL_CHK As String = Nothing
    ''' <summary>
    ''' 作業中の院内感染症
    ''' </summary>
    ''' <remarks></remarks>
    Public CH_HSP_INFECTION_CHK As String = Nothing
    ''' <summary>
    ''' 作業中の同一疾患再入院フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Public CH_DISEASE_READMISSION_FLG As Integer? = Nothing
    ''' <summary>
    ''' 作業中の同一疾患前回退院日
    ''' </summary>
    ''' <remarks></remarks>
    Public CH_SAME_DISEASE_LAST_HSP_DT As Date? = Nothing
    ''' <summary>
    ''' 作業中の入院元医療機関
    ''' </summary>
    ''' <remarks></remarks>
    Public CH_LAST_SELF_OTHER_HSP_DIV As String = Nothing
#End Region

End Class
