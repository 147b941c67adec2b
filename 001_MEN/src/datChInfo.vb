''' <summary>
''' 中心医療機関情報
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class datChInfo
#Region "Property"
#Region "buttunインポートしていないもの"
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
    ''' 病歴No
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public BYOREKI_NO As String = Nothing '	varchar(10)
    ''' <summary>
    ''' 診療科コード
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DEPT_CD As String = Nothing '	varchar(3)
    ''' <summary>
    ''' 病棟コード
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public WARD_CD As String = Nothing '	int(4)
    ''' <summary>
    ''' 主治医コード
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DOCTOR_CD As String = Nothing '	varchar(10)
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
    ''' 郵便番号上３桁
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ZIP_CD As String = Nothing '	varchar(3)
    ''' <summary>
    ''' 地域コード（汎用マスタより）
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public AREA_CD As String = Nothing '	varchar(2)
    ''' <summary>
    ''' 連絡先住所
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ADDRESS_NM As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' 電話番号
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public TELNUMBER As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' 再入院フラグ(中心医療機関)
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public READMISSION_FLG As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' 入院目的
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_AIM_CD As String = Nothing '	varchar(1)
    ''' <summary>
    ''' 入院形態コード
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_FORM_CD As String = Nothing '	varchar(2)
    ''' <summary>
    ''' 紹介者コード
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public INTRODUCED_CD As String = Nothing '	varchar(2)
    ''' <summary>
    ''' 紹介者名称
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public INTRODUCED_NM As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' 紹介医師
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public INTRODUCED_DOCTOR_NM As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' 紹介者備考
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public INTRODUCED_REMARKS As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' 照会者コード
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public REFERENCE_CD As String = Nothing '	varchar(2)
    ''' <summary>
    ''' 照会者名称
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public REFERENCE_NM As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' 照会医師
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public REFERENCE_DOCTOR_NM As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' 照会者備考
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public REFERENCE_REMARKS As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' ①治療開始経路
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public START_CNL_CD As String = Nothing '	varchar(2)
    ''' <summary>
    ''' ①治療開始日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public START_DT As Date? = Nothing '	datetime(8)
    ''' <summary>
    ''' ①治療開始時間
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public START_TIME As String = Nothing '	varchar(5)
    ''' <summary>
    ''' ①治療開始時年齢
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public START_AGE As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' ①治療開始時年齢月
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public START_MONTH_AGE As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' ①治療開始時年齢日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public START_DAY_AGE As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' ②治療終了日時
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public END_DT As Date? = Nothing '	datetime(8)
    ''' <summary>
    ''' ②治療終了時間
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public END_TIME As String = Nothing '	varchar(5)
    ''' <summary>
    ''' ②治療終了時年齢
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public END_AGE As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' ②治療終了時年齢月
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public END_MONTH_AGE As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' ②治療終了時年齢日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public END_DAY_AGE As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' 入院日数
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_DAYS As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' ②治療終了経路
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public END_CNL_CD As String = Nothing '	varchar(2)
    ''' <summary>
    ''' 退院転帰
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public END_OUTCOME_CD As String = Nothing '	varchar(2)
    ''' <summary>
    ''' 身長
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public STATURE As Double? = Nothing '	float(4)
    ''' <summary>
    ''' 体重
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public WEIGHT As Double? = Nothing '	float(4)
    ''' <summary>
    ''' 保険情報コード１（汎用マスタより）
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public INSURANCE_CD1 As String = Nothing '	varchar(2)
    ''' <summary>
    ''' 保険情報コード２（汎用マスタより）
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public INSURANCE_CD2 As String = Nothing '	varchar(2)
    ''' <summary>
    ''' 保険情報コード３（汎用マスタより）
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public INSURANCE_CD3 As String = Nothing '	varchar(2)
    ''' <summary>
    ''' 職業(汎用マスタより）
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public CURRENT_JOB_CD As String = Nothing '	varchar(3)
    ''' <summary>
    ''' 初回診断日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public FIRST_DIAGNOSIS_DT As Date? = Nothing '	datetime(8)
    ''' <summary>
    ''' 他診療科
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public OTHER_DEPT_CHK As String = Nothing '	varchar(1)
    ''' <summary>
    ''' 輸血
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public BLOOD_TRAN_CHK As String = Nothing '	varchar(1)
    ''' <summary>
    ''' 手術チェック
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public OPE_CHK As String = Nothing '	varchar(1)
    ''' <summary>
    ''' DPCコード
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DPC_CD As String = Nothing '	varchar(6)
    ''' <summary>
    ''' 総医療費
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public TOTAL_MED_COST As Integer? = Nothing '	int(4)
    ''' <summary>
    ''' 感染症１
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public INFECTION1 As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' 感染症２
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public INFECTION2 As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' 感染症３
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public INFECTION3 As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' 感染症４
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public INFECTION4 As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' 感染症５
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public INFECTION5 As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' 感染症６
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public INFECTION6 As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' その他の感染症
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public OTHER_INFECTION As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' アレルギー１
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ALLERGY1 As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' アレルギー２
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ALLERGY2 As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' アレルギー３
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ALLERGY3 As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' アレルギー４
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ALLERGY4 As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' アレルギー５
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ALLERGY5 As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' アレルギー６
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ALLERGY6 As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' その他のアレルギー
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public OTHER_ALLERGY As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' 前回退院日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public LAST_OUT_HSP_DT As Date? = Nothing '	datetime(8)
    ''' <summary>
    ''' 入院元医療機関
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public LAST_SELF_OTHER_HSP_DIV As String = Nothing '	varchar(2)
    ''' <summary>
    ''' コメント
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public COMMENT As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' 統計除外
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public EXCLUDE_STATISTICS_FLG As Integer? = Nothing '	tinyint(1)
    ''' <summary>
    ''' 登録ステータス
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public REG_STATUS_CD As String = Nothing '	smallint(2)
    ''' <summary>
    ''' 登録作業完了日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public REG_FINISHED_DT As Date? = Nothing '	datetime(8)
    ''' <summary>
    ''' 登録者コード
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public REG_PERSON_CD As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' データ取込日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DATA_CAPTURE_DT As Date? = Nothing '	datetime(8)
    ''' <summary>
    ''' 新規登録日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public NEW_REG_DT As Date? = Nothing
    ''' <summary>
    ''' 病名数
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DISEASE_COUNT As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' 手術
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public OPE_COUNT As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' ケア数
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public CARE_COUNT As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' 検査数（中止も含む）
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public TEST_COUNT As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' アシストアイテム1
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ASST_ITM1_COUNT As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' アシストアイテム2
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public ASST_ITM2_COUNT As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' Cb-MICの件数
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public CB_COUNT As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' 緊急入院件数
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public EMERGENCY_COUNT As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' 診療科受診件数
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public OTHER_DEPT_COUNT As Integer? = Nothing '	smallint(2)
    ''' <summary>
    ''' 医療費算定月数
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public MED_COST_COUNT As Integer? = Nothing '	tinyint(1)
    ''' <summary>
    ''' 世帯主氏名
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HOUSEHOLDER_NM As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' 世帯主との関係
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public RELATION_CD As String = Nothing '	smallint(2)
    ''' <summary>
    ''' 救急搬送
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public TAKE_AMBULANCE_CHK As String = Nothing '	varchar(1)
    ''' <summary>
    ''' 緊急入院予定
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public PLAN_EMERGENCY_CD As String = Nothing '	varchar(2)
    ''' <summary>
    ''' 治験
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public CLINICAL_TRIAL_CHK As String = Nothing '	varchar(1)
    ''' <summary>
    ''' Cnr登録件数カウント
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public CNR_REG_COUNT As Integer? = Nothing '	tinyint(1)
    ''' <summary>
    ''' Cnr登録予定件数
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public CNR_REG_EXPECTED_COUNT As Integer? = Nothing '	tinyint(1)
    ''' <summary>
    ''' 同一疾患前回退院日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public SAME_DISEASE_LAST_HSP_DT As Date? = Nothing '	datetime(8)
    ''' <summary>
    ''' 備考
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public REMARKS As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' 院内感染症
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_INFECTION_CHK As String = Nothing '	varchar(1)
    ''' <summary>
    ''' 同一疾患再入院フラグ
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DISEASE_READMISSION_FLG As Integer? = Nothing '	tinyint(1)
    ''' <summary>
    ''' パス数
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public PATH_COUNT As Integer? = Nothing '	tinyint(1)
    ''' <summary>
    ''' 過去の職業
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public PAST_JOB_CD As String = Nothing '	varchar(3)
    ''' <summary>
    ''' 同居状態
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public LIVE_TOGETHER_STATE_CD As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' 紹介有無
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public INTRODUCTION_CHK As String = Nothing '	varchar(Nothing)
    ''' <summary>
    ''' タイムアウトフラグ
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public TIME_OUT_FLG As Integer? = Nothing '	tinyint(1)
    ''' <summary>
    ''' 生年月日
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public BIRTH_DT As Date? = Nothing '	datetime(8)
#End Region
    ''' <summary>
    ''' 診療科
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DEPT_NM As String = Nothing
    ''' <summary>
    ''' 退院経路
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public OUT_HSP_CNL_NM As String = Nothing
    ''' <summary>
    ''' 退院転帰
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public OUT_HSP_OUTCOME_NM As String = Nothing
    ''' <summary>
    ''' 入院経路名称
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_CNL_NM As String = Nothing
    ''' <summary>
    ''' 病棟
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public WARD_NM As String = Nothing
    ''' <summary>
    ''' 地域
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public AREA_NM As String = Nothing
    ''' <summary>
    ''' 登録ステータス
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public REG_STATUS_NM As String = Nothing
    ''' <summary>
    ''' 送信元医療機関
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public FROM_MED_AGENCY_NM As String = Nothing
    ''' <summary>
    ''' 送信先医療機関
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public TO_MED_AGENCY_NM As String = Nothing
    ''' <summary>
    ''' 職業
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public JOB_NM As String = Nothing
    ''' <summary>
    ''' 主治医
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public DOCTOR_STAFF As String = Nothing
    ''' <summary>
    ''' 入院経路(中心医療機関)
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public HSP_CNL_FIXED_CD As String = Nothing
    ''' <summary>
    ''' 退院経路(中心医療機関)
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public OUT_HSP_CNL_FIXED_CD As String = Nothing
    ''' <summary>
    ''' 退院転帰(中心医療機関)
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public OUT_HSP_OUTCOME_FIXED_CD As String = Nothing
    ''' <summary>
    ''' 死亡患者ID
    ''' </summary>
    ''' <remarks></remarks>
    Public DEATH_PATIENT_NO As String = Nothing
    ''' <summary>
    ''' 死亡日
    ''' </summary>
    ''' <remarks></remarks>
    Public DEATH_DT As Date? = Nothing
    ''' <summary>
    ''' 死亡時間
    ''' </summary>
    ''' <remarks></remarks>
    Public DEATH_TIME As String = Nothing
    ''' <summary>
    ''' 死亡場所
    ''' </summary>
    ''' <remarks></remarks>
    Public DEATH_LCT_FIXED_CD As String = Nothing
    ''' <summary>
    ''' 入力者
    ''' </summary>
    ''' <remarks></remarks>
    Public ENTRY_STAFF As String = Nothing
    ''' <summary>
    ''' 入院経路コード(中心医療機関)
    ''' </summary>
    ''' <remarks></remarks>
    Public HSP_CNL_FIXED_CD3 As String = Nothing
    ''' <summary>
    ''' 退院経路コード(中心医療機関)
    ''' </summary>
    ''' <remarks></remarks>
    Public OUT_HSP_CNL_FIXED_CD3 As String = Nothing
#End Region
End Class
