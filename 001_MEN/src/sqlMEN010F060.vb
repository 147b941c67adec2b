''' <summary>
''' Holds only constants: result column names, @-prefixed parameter names and SQL text for checking
''' and recalculating one patient's hospital records. The selects gather basic, death, admission,
''' transfer-sequence, doctor, ward, disease, operation, care, test, emergency, delivery, lending,
''' cost and clinical-path rows. Many checks are counts returned in a single CNT column, and the
''' record-count query returns one CNT row per child table, labelled by TABLENAME. Per-host error
''' rows are inserted into and deleted from MTW_INPUT_CHK. Updates write back recomputed ages, day
''' counts, record counts, group codes and cost totals. Callers must bind every @ name a statement
''' uses before running it.
''' </summary>
Public NotInheritable Class sqlMEN010F060

    ''' <summary>
    ''' 項目Id: 患者ＩＤ
    ''' </summary>
    Public Const itmPATIENT_NO As String = "PATIENT_NO"

    ''' <summary>
    ''' 項目Id: 生年月日
    ''' </summary>
    Public Const itmBIRTH_DT As String = "BIRTH_DT"

    ''' <summary>
    ''' 項目Id: 前回退院年月日
    ''' </summary>
    Public Const itmOUT_HSP_DT As String = "OUT_HSP_DT"

    ''' <summary>
    ''' 項目Id: 入院履歴番号
    ''' </summary>
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"

    ''' <summary>
    ''' 項目Id: 病歴番号（入院）
    ''' </summary>
    Public Const itmBYOREKI_NO As String = "BYOREKI_NO"

    ''' <summary>
    ''' 項目Id: 診療科コード
    ''' </summary>
    Public Const itmDEPT_CD As String = "DEPT_CD"

    ''' <summary>
    ''' 項目Id: 病棟コード
    ''' </summary>
    Public Const itmWARD_CD As String = "WARD_CD"

    ''' <summary>
    ''' 項目Id: 主治医コード（入院）
    ''' </summary>
    Public Const itmDOCTOR_CD As String = "DOCTOR_CD"

    ''' <summary>
    ''' 項目Id: 入院経路コード
    ''' </summary>
    Public Const itmHSP_CNL_CD As String = "HSP_CNL_CD"

    ''' <summary>
    ''' 項目Id: 再入院フラグ
    ''' </summary>
    Public Const itmREADMISSION_FLG As String = "READMISSION_FLG"

    ''' <summary>
    ''' 項目Id: 入院目的コード
    ''' </summary>
    Public Const itmHSP_AIM_CD As String = "HSP_AIM_CD"

    ''' <summary>
    ''' 項目Id: 形態コード
    ''' </summary>
    Public Const itmHSP_FORM_CD As String = "HSP_FORM_CD"

    ''' <summary>
    ''' 項目Id: 入院年月日
    ''' </summary>
    Public Const itmHSP_DT As String = "HSP_DT"

    ''' <summary>
    ''' 項目Id: 入院時刻
    ''' </summary>
    Public Const itmHSP_TIME As String = "HSP_TIME"

    ''' <summary>
    ''' 項目Id: 入院時年齢（入院統括）
    ''' </summary>
    Public Const itmHSP_AGE As String = "HSP_AGE"

    ''' <summary>
    ''' 項目Id: 入院時月齢（入院統括）
    ''' </summary>
    Public Const itmHSP_MONTH_AGE As String = "HSP_MONTH_AGE"

    ''' <summary>
    ''' 項目Id: 入院時日齢（入院統括）
    ''' </summary>
    Public Const itmHSP_DAY_AGE As String = "HSP_DAY_AGE"

    ''' <summary>
    ''' 項目Id: 退院時刻
    ''' </summary>
    Public Const itmOUT_HSP_TIME As String = "OUT_HSP_TIME"

    ''' <summary>
    ''' 項目Id: 退院時年齢（入院統括）
    ''' </summary>
    Public Const itmOUT_HSP_AGE As String = "OUT_HSP_AGE"

    ''' <summary>
    ''' 項目Id: 退院時月齢（入院統括）
    ''' </summary>
    Public Const itmOUT_HSP_MONTH_AGE As String = "OUT_HSP_MONTH_AGE"

    ''' <summary>
    ''' 項目Id: 退院時日齢（入院統括）
    ''' </summary>
    Public Const itmOUT_HSP_DAY_AGE As String = "OUT_HSP_DAY_AGE"

    ''' <summary>
    ''' 項目Id: 退院経路コード
    ''' </summary>
    Public Const itmOUT_HSP_CNL_CD As String = "OUT_HSP_CNL_CD"

    ''' <summary>
    ''' 項目Id: 退院転帰コード
    ''' </summary>
    Public Const itmOUT_HSP_OUTCOME_CD As String = "OUT_HSP_OUTCOME_CD"

    ''' <summary>
    ''' 項目Id: 診療科変更有無
    ''' </summary>
    Public Const itmCHANGE_DEPT_CHK As String = "CHANGE_DEPT_CHK"

    ''' <summary>
    ''' 項目Id: 保留科有無（入院）
    ''' </summary>
    Public Const itmHOLD_DEPT_CHK As String = "HOLD_DEPT_CHK"

    ''' <summary>
    ''' 項目Id: 救急車有無
    ''' </summary>
    Public Const itmTAKE_AMBULANCE_CHK As String = "TAKE_AMBULANCE_CHK"

    ''' <summary>
    ''' 項目Id: 予定救急区分コード
    ''' </summary>
    Public Const itmPLAN_EMERGENCY_CD As String = "PLAN_EMERGENCY_CD"

    ''' <summary>
    ''' 項目Id: 前回自他院転院区分（入院）
    ''' </summary>
    Public Const itmLAST_SELF_OTHER_HSP_DIV As String = "LAST_SELF_OTHER_HSP_DIV"

    ''' <summary>
    ''' 項目Id: 前々回退院年月日
    ''' </summary>
    Public Const itmLAST_OUT_HSP_DT As String = "LAST_OUT_HSP_DT"

    ''' <summary>
    ''' 項目Id: 同一疾病前回入院年月日
    ''' </summary>
    Public Const itmSAME_DISEASE_LAST_HSP_DT As String = "SAME_DISEASE_LAST_HSP_DT"

    ''' <summary>
    ''' 項目Id: 疾病再入院フラグ（入院）
    ''' </summary>
    Public Const itmDISEASE_READMISSION_FLG As String = "DISEASE_READMISSION_FLG"

    ''' <summary>
    ''' 項目Id: 身長
    ''' </summary>
    Public Const itmSTATURE As String = "STATURE"

    ''' <summary>
    ''' 項目Id: 体重
    ''' </summary>
    Public Const itmWEIGHT As String = "WEIGHT"

    ''' <summary>
    ''' 項目Id: 時効フラグ
    ''' </summary>
    Public Const itmTIME_OUT_FLG As String = "TIME_OUT_FLG"

    ''' <summary>
    ''' 項目Id: 開始年月日（通番情報）
    ''' </summary>
    Public Const itmSTART_DT As String = "START_DT"

    ''' <summary>
    ''' 項目Id: 入院通番（通番情報）
    ''' </summary>
    Public Const itmCH_NO As String = "CH_NO"

    ''' <summary>
    ''' 項目Id: 終了年月日（通番情報）
    ''' </summary>
    Public Const itmEND_DT As String = "END_DT"

    ''' <summary>
    ''' 項目Id: 開始時刻（通番情報）
    ''' </summary>
    Public Const itmSTART_TIME As String = "START_TIME"

    ''' <summary>
    ''' 項目Id: 分娩年月日
    ''' </summary>
    Public Const itmCB_DT As String = "CB_DT"

    ''' <summary>
    ''' 項目Id: 分娩時年齢
    ''' </summary>
    Public Const itmCB_AGE As String = "CB_AGE"

    ''' <summary>
    ''' 項目Id: 分娩時月齢
    ''' </summary>
    Public Const itmCB_MONTH_AGE As String = "CB_MONTH_AGE"

    ''' <summary>
    ''' 項目Id: 子供数
    ''' </summary>
    Public Const itmCHD_COUNT As String = "CHD_COUNT"

    ''' <summary>
    ''' 項目Id: 件数
    ''' </summary>
    Public Const itmCNT As String = "CNT"

    ''' <summary>
    ''' 項目Id: テーブル名
    ''' </summary>
    Public Const itmTABLENAME As String = "TABLENAME"

    ''' <summary>
    ''' パラメータId: 患者ＩＤ
    ''' </summary>
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"

    ''' <summary>
    ''' パラメータId: 各種コード
    ''' </summary>
    Public Const prmFIXED_CD As String = "@FIXED_CD"

    ''' <summary>
    ''' パラメータId: 入院履歴番号
    ''' </summary>
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"

    ''' <summary>
    ''' パラメータId: 通番
    ''' </summary>
    Public Const prmCH_NO As String = "@CH_NO"

    ''' <summary>
    ''' パラメータId: 手術連番
    ''' </summary>
    Public Const prmOPE_SERIAL_NO As String = "@OPE_SERIAL_NO"

    ''' <summary>
    ''' パラメータId: 死亡場所区分コード
    ''' </summary>
    Public Const prmDEATH_LCT_FIXED_CD As String = "@DEATH_LCT_FIXED_CD"

    ''' <summary>
    ''' パラメータId: 退院区分固定値
    ''' </summary>
    Public Const prmOUT_HSP_OUTCOME_FIXED_CD As String = "@OUT_HSP_OUTCOME_FIXED_CD"

    ''' <summary>
    ''' パラメータId: 手術管理区分
    ''' </summary>
    Public Const prmMNG_DIV As String = "@MNG_DIV"

    ''' <summary>
    ''' パラメータId: 手術管理番号
    ''' </summary>
    Public Const prmMNG_NO As String = "@MNG_NO"

    ''' <summary>
    ''' パラメータId: 終了経路コード
    ''' </summary>
    Public Const prmEND_CNL_CD As String = "@END_CNL_CD"

    ''' <summary>
    ''' パラメータId: 分娩連番
    ''' </summary>
    Public Const prmCB_SERIAL_NO As String = "@CB_SERIAL_NO"

    ''' <summary>
    ''' パラメータId: 特定手術コード
    ''' </summary>
    Public Const prmS_GRP_CD As String = "@S_GRP_CD"

    ''' <summary>
    ''' パラメータId: コードグループ（定型）
    ''' </summary>
    Public Const prmC_GRP_CD As String = "@C_GRP_CD"

    ''' <summary>
    ''' パラメータId: 疾病連番
    ''' </summary>
    Public Const prmDISEASE_SERIAL_NO As String = "@DISEASE_SERIAL_NO"

    ''' <summary>
    ''' パラメータId: フラグ
    ''' </summary>
    Public Const prmCheckFlg As String = "@CheckFlg"

    ''' <summary>
    ''' パラメータId: コードグループ
    ''' </summary>
    Public Const prmM_GRP_CD As String = "@M_GRP_CD"

    ''' <summary>
    ''' 基本情報取得
    ''' </summary>
    Public Const sqlBASICINFO_CHK_REC As String = _
       " SELECT  XTI_BASICINFO.PATIENT_NO," & _
        "        XTI_BASICINFO.PATIENT_NM," & _
        "        XTI_BASICINFO.PATIENT_KNM," & _
        "        XTI_BASICINFO.PREVIOUS1_NM," & _
        "        XTI_BASICINFO.PREVIOUS1_KNM," & _
        "        XTI_BASICINFO.PREVIOUS2_NM," & _
        "        XTI_BASICINFO.PREVIOUS2_KNM," & _
        "        XTI_BASICINFO.GENDER_CD," & _
        "        XTI_BASICINFO.BIRTH_DT," & _
        "        XTI_BASICINFO.FIRSTHSPVST_DT," & _
        "        XTI_BASICINFO.LASTHSPVST_DT," & _
        "        XTI_BASICINFO.LASTDEPT_CD," & _
        "        XTI_BASICINFO.LASTLEFTHSP_DT," & _
        "        XTM_GENDER.GENDER_NM," & _
        "        MTI_HSP.OUT_HSP_DT" & _
        " FROM    XTI_BASICINFO " & _
        " LEFT JOIN XTM_GENDER ON XTI_BASICINFO.GENDER_CD = XTM_GENDER.GENDER_CD" & _
        " LEFT JOIN " & _
        " (SELECT PATIENT_NO, MAX(OUT_HSP_DT) AS OUT_HSP_DT FROM MTI_HSP WHERE PATIENT_NO = @PATIENT_NO" & _
        "        GROUP BY PATIENT_NO) MTI_HSP  " & _
        " ON XTI_BASICINFO.PATIENT_NO = MTI_HSP.PATIENT_NO" & _
        " WHERE XTI_BASICINFO.PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' 死亡日取得（院内）
    ''' </summary>
    Public Const sqlDEATH_INSIDE_CHK_REC As String = _
        "SELECT MTI_DEATH.PATIENT_NO," & _
        "       MTI_DEATH.DEATH_DT," & _
        "       MTI_DEATH.DEATH_DIV," & _
        "       MTI_DEATH.AFTER_OPE_DEATH_DIV," & _
        "       MTI_DEATH.DEATH_TIME," & _
        "       MTI_DEATH.DEATH_AGE," & _
        "       MTI_DEATH.DEATH_MONTH_AGE," & _
        "       MTI_DEATH.DEATH_DAY_AGE," & _
        "       XTI_BASICINFO.BIRTH_DT," & _
        "       MTI_HSP.OUT_HSP_DT," & _
        "       MTM_DEATH_LCT.FIXED_CD," & _
        "       MTM_DEATH_DIV.DEATH_DIV_NM," & _
        "       MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" & _
        " FROM  MTI_DEATH " & _
        " LEFT JOIN MTI_HSP ON MTI_DEATH.PATIENT_NO = MTI_HSP.PATIENT_NO" & _
        " LEFT JOIN XTI_BASICINFO ON MTI_DEATH.PATIENT_NO = XTI_BASICINFO.PATIENT_NO" & _
        " LEFT JOIN MTM_DEATH_LCT ON MTI_DEATH.DEATH_LCT_CD = MTM_DEATH_LCT.DEATH_LCT_CD" & _
        " LEFT JOIN MTM_DEATH_DIV ON MTI_DEATH.DEATH_DIV = MTM_DEATH_DIV.DEATH_DIV_CD" & _
        " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV ON MTI_DEATH.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
        " LEFT JOIN MTM_OUT_HSP_OUTCOME ON MTI_HSP.OUT_HSP_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
        " WHERE MTI_DEATH.PATIENT_NO = @PATIENT_NO" & _
        " AND MTM_OUT_HSP_OUTCOME.FIXED_CD = @OUT_HSP_OUTCOME_FIXED_CD" & _
        " AND MTM_DEATH_LCT.FIXED_CD = @DEATH_LCT_FIXED_CD"

    ''' <summary>
    ''' 死亡日取得（院外）
    ''' </summary>
    Public Const sqlDEATH_OUTSIDE_CHK_REC As String = _
        "SELECT MTI_DEATH.PATIENT_NO," & _
        "       MTI_DEATH.DEATH_DT," & _
        "       MTI_DEATH.AFTER_OPE_DEATH_DIV," & _
        "       MTI_DEATH.DEATH_TIME," & _
        "       MTI_DEATH.DEATH_AGE," & _
        "       MTI_DEATH.DEATH_MONTH_AGE," & _
        "       MTI_DEATH.DEATH_DAY_AGE," & _
        "       XTI_BASICINFO.BIRTH_DT," & _
        "       MTI_HSP.OUT_HSP_DT," & _
        "       MTM_DEATH_LCT.FIXED_CD," & _
        "       MTM_DEATH_DIV.DEATH_DIV_NM," & _
        "       MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_NM" & _
        " FROM  MTI_DEATH " & _
        " LEFT JOIN MTI_HSP ON MTI_DEATH.PATIENT_NO = MTI_HSP.PATIENT_NO" & _
        " LEFT JOIN XTI_BASICINFO ON MTI_DEATH.PATIENT_NO = XTI_BASICINFO.PATIENT_NO" & _
        " LEFT JOIN MTM_DEATH_LCT ON MTI_DEATH.DEATH_LCT_CD = MTM_DEATH_LCT.DEATH_LCT_CD" & _
        " LEFT JOIN MTM_DEATH_DIV ON MTI_DEATH.DEATH_DIV = MTM_DEATH_DIV.DEATH_DIV_CD" & _
        " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV ON MTI_DEATH.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
        " LEFT JOIN MTM_OUT_HSP_OUTCOME ON MTI_HSP.OUT_HSP_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
        " WHERE MTI_DEATH.PATIENT_NO = @PATIENT_NO" & _
        " AND MTM_OUT_HSP_OUTCOME.FIXED_CD = @OUT_HSP_OUTCOME_FIXED_CD" & _
        " AND ( MTM_DEATH_LCT.FIXED_CD <> @DEATH_LCT_FIXED_CD" & _
        "   OR MTM_DEATH_LCT.FIXED_CD IS NULL)"

    ''' <summary>
    ''' 入院統括取得
    ''' </summary>
    Public Const sqlHSP_CHK_REC As String = _
        "SELECT" & _
        "         MTI_HSP.PATIENT_NO," & _
        "         MTI_HSP.HSP_HISTORY_NO," & _
        "         MTI_HSP.BYOREKI_NO," & _
        "         MTI_HSP.DEPT_CD," & _
        "         MTI_HSP.WARD_CD," & _
        "         MTI_HSP.DOCTOR_CD," & _
        "         MTI_HSP.HSP_CNL_CD," & _
        "         MTI_HSP.READMISSION_FLG," & _
        "         MTI_HSP.HSP_AIM_CD," & _
        "         MTI_HSP.HSP_FORM_CD," & _
        "         MTI_HSP.HSP_DT," & _
        "         MTI_HSP.HSP_TIME," & _
        "         MTI_HSP.HSP_AGE," & _
        "         MTI_HSP.HSP_MONTH_AGE," & _
        "         MTI_HSP.HSP_DAY_AGE," & _
        "         MTI_HSP.OUT_HSP_DT," & _
        "         MTI_HSP.OUT_HSP_TIME," & _
        "         MTI_HSP.OUT_HSP_AGE," & _
        "         MTI_HSP.OUT_HSP_MONTH_AGE," & _
        "         MTI_HSP.OUT_HSP_DAY_AGE," & _
        "         MTI_HSP.OUT_HSP_CNL_CD," & _
        "         MTI_HSP.OUT_HSP_OUTCOME_CD," & _
        "         MTI_HSP.HSP_DAYS," & _
        "         MTI_HSP.CHANGE_DEPT_CHK," & _
        "         MTI_HSP.HOLD_DEPT_CHK," & _
        "         MTI_HSP.TAKE_AMBULANCE_CHK," & _
        "         MTI_HSP.PLAN_EMERGENCY_CD," & _
        "         MTI_HSP.CLINICAL_TRIAL_CHK," & _
        "         MTI_HSP.LAST_SELF_OTHER_HSP_DIV," & _
        "         MTI_HSP.LAST_OUT_HSP_DT," & _
        "         MTI_HSP.DPC_NO," & _
        "         MTI_HSP.TOTAL_MED_COST," & _
        "         MTI_HSP.MED_COST_COUNT," & _
        "         MTI_HSP.EXCLUDE_STATISTICS_FLG," & _
        "         MTI_HSP.SAME_DISEASE_LAST_HSP_DT," & _
        "         MTI_HSP.REMARKS," & _
        "         MTI_HSP.HSP_INFECTION_CHK," & _
        "         MTI_HSP.HSP_FREEITEM1," & _
        "         MTI_HSP.HSP_FREEITEM2," & _
        "         MTI_HSP.HSP_FREEITEM3," & _
        "         MTI_HSP.HSP_FREEITEM4," & _
        "         MTI_HSP.HSP_FREEITEM5," & _
        "         MTI_HSP.HSP_FREEITEM6," & _
        "         MTI_HSP.DISEASE_READMISSION_FLG," & _
        "         MTI_HSP.STATURE," & _
        "         MTI_HSP.WEIGHT," & _
        "         MTI_HSP.TIME_OUT_FLG," & _
        "         MTI_HSP.DATA_CAPTURE_DT," & _
        "         MTI_HSP.NEW_REG_DT," & _
        "         MTM_OUT_HSP_OUTCOME.FIXED_CD AS OUTCOME_FIXED_CD," & _
        "         MTM_HSP_CNL.FIXED_CD AS CNL_FIXED_CD," & _
        "         MTI_CH.HSP_FLG," & _
        "         MTI_CH.OUT_HSP_FLG," & _
        "         MTI_CH.MAIN_DPM_FLG," & _
        "         MTI_CH.READMISSION_FLG AS CH_READMISSION_FLG," & _
        "         MTI_CH.LAST_OUT_HSP_DT AS CH_LAST_OUT_HSP_DT," & _
        "         MTI_CH.START_DT," & _
        "         MTI_CH.START_AGE," & _
        "         MTI_CH.START_MONTH_AGE," & _
        "         MTI_CH.START_DAY_AGE," & _
        "         MTI_CH.START_CNL_CD," & _
        "         MTI_CH.CH_NO," & _
        "         MTI_CH.END_DT," & _
        "         MTI_CH.END_AGE," & _
        "         MTI_CH.END_MONTH_AGE," & _
        "         MTI_CH.END_DAY_AGE," & _
        "         MTI_CH.END_CNL_CD," & _
        "         MTI_CH.END_OUTCOME_CD," & _
        "         MTI_CH.DEPT_CD AS CH_DEPT_CD," & _
        "         MTI_CH.WARD_CD AS CH_WARD_CD," & _
        "         MTI_CH.DOCTOR_CD AS CH_DOCTOR_CD," & _
        "         MTI_CH.BYOREKI_NO AS CH_BYOREKI_NO," & _
        "         MTI_CH.HSP_AIM_CD AS CH_HSP_AIM_CD," & _
        "         MTI_CH.HSP_FORM_CD AS CH_HSP_FORM_CD," & _
        "         MTI_CH.START_TIME," & _
        "         MTI_CH.END_TIME," & _
        "         MTI_CH.TAKE_AMBULANCE_CHK AS CH_TAKE_AMBULANCE_CHK," & _
        "         MTI_CH.PLAN_EMERGENCY_CD AS CH_PLAN_EMERGENCY_CD," & _
        "         MTI_CH.CLINICAL_TRIAL_CHK AS CH_CLINICAL_TRIAL_CHK," & _
        "         MTI_CH.HSP_INFECTION_CHK AS CH_HSP_INFECTION_CHK," & _
        "         MTI_CH.DISEASE_READMISSION_FLG AS CH_DISEASE_READMISSION_FLG," & _
        "         MTI_CH.SAME_DISEASE_LAST_HSP_DT AS CH_SAME_DISEASE_LAST_HSP_DT," & _
        "         MTI_CH.LAST_SELF_OTHER_HSP_DIV AS CH_LAST_SELF_OTHER_HSP_DIV" & _
        " FROM    MTI_HSP" & _
        " LEFT JOIN MTM_OUT_HSP_OUTCOME  ON MTI_HSP.OUT_HSP_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
        " LEFT JOIN MTI_CH ON MTI_HSP.PATIENT_NO = MTI_CH.PATIENT_NO" & _
        "   AND MTI_HSP.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO" & _
        " LEFT JOIN MTM_HSP_CNL ON MTI_CH.START_CNL_CD = MTM_HSP_CNL.HSP_CNL_CD" & _
        " WHERE MTI_HSP.PATIENT_NO = @PATIENT_NO" & _
        " ORDER BY MTI_HSP.HSP_HISTORY_NO," & _
        " MTI_CH.CH_NO"
    ''' <summary>
    ''' 入院・転科通番取得
    ''' </summary>
    Public Const sqlCH_CHK_REC As String = _
        "SELECT MTI_CH.PATIENT_NO," & _
        "       MTI_CH.HSP_HISTORY_NO," & _
        "       MTI_CH.CH_NO," & _
        "       MTI_CH.BYOREKI_NO," & _
        "       MTI_CH.DEPT_CD," & _
        "       MTI_CH.WARD_CD," & _
        "       MTI_CH.DOCTOR_CD," & _
        "       MTI_CH.HSP_FLG," & _
        "       MTI_CH.OUT_HSP_FLG," & _
        "       MTI_CH.MAIN_DPM_FLG," & _
        "       MTI_CH.ZIP_CD," & _
        "       MTI_CH.AREA_CD," & _
        "       MTI_CH.ADDRESS_NM," & _
        "       MTI_CH.TELNUMBER," & _
        "       MTI_CH.READMISSION_FLG," & _
        "       MTI_CH.HSP_AIM_CD," & _
        "       MTI_CH.HSP_FORM_CD," & _
        "       MTI_CH.INTRODUCED_CD," & _
        "       MTI_CH.INTRODUCED_NM," & _
        "       MTI_CH.INTRODUCED_DOCTOR_NM," & _
        "       MTI_CH.INTRODUCED_REMARKS," & _
        "       MTI_CH.REFERENCE_CD," & _
        "       MTI_CH.REFERENCE_NM," & _
        "       MTI_CH.REFERENCE_DOCTOR_NM," & _
        "       MTI_CH.REFERENCE_REMARKS," & _
        "       MTI_CH.START_CNL_CD," & _
        "       MTI_CH.START_DT," & _
        "       MTI_CH.START_TIME," & _
        "       MTI_CH.START_AGE," & _
        "       MTI_CH.START_MONTH_AGE," & _
        "       MTI_CH.START_DAY_AGE," & _
        "       MTI_CH.END_DT," & _
        "       MTI_CH.END_TIME," & _
        "       MTI_CH.END_AGE," & _
        "       MTI_CH.END_MONTH_AGE," & _
        "       MTI_CH.END_DAY_AGE," & _
        "       MTI_CH.HSP_DAYS," & _
        "       MTI_CH.END_CNL_CD," & _
        "       MTI_CH.END_OUTCOME_CD," & _
        "       MTI_CH.STATURE," & _
        "       MTI_CH.WEIGHT," & _
        "       MTI_CH.INSURANCE_CD1," & _
        "       MTI_CH.INSURANCE_CD2," & _
        "       MTI_CH.INSURANCE_CD3," & _
        "       MTI_CH.CURRENT_JOB_CD," & _
        "       MTI_CH.FIRST_DIAGNOSIS_DT," & _
        "       MTI_CH.OTHER_DEPT_CHK," & _
        "       MTI_CH.BLOOD_TRAN_CHK," & _
        "       MTI_CH.OPE_CHK," & _
        "       MTI_CH.DPC_CD," & _
        "       MTI_CH.TOTAL_MED_COST," & _
        "       MTI_CH.INFECTION1," & _
        "       MTI_CH.INFECTION2," & _
        "       MTI_CH.INFECTION3," & _
        "       MTI_CH.INFECTION4," & _
        "       MTI_CH.INFECTION5," & _
        "       MTI_CH.INFECTION6," & _
        "       MTI_CH.OTHER_INFECTION," & _
        "       MTI_CH.ALLERGY1," & _
        "       MTI_CH.ALLERGY2," & _
        "       MTI_CH.ALLERGY3," & _
        "       MTI_CH.ALLERGY4," & _
        "       MTI_CH.ALLERGY5," & _
        "       MTI_CH.ALLERGY6," & _
        "       MTI_CH.OTHER_ALLERGY," & _
        "       MTI_CH.LAST_OUT_HSP_DT," & _
        "       MTI_CH.LAST_SELF_OTHER_HSP_DIV," & _
        "       MTI_CH.COMMENT," & _
        "       MTI_CH.EXCLUDE_STATISTICS_FLG," & _
        "       MTI_CH.REG_STATUS_CD," & _
        "       MTI_CH.REG_FINISHED_DT," & _
        "       MTI_CH.REG_PERSON_CD," & _
        "       MTI_CH.DISEASE_COUNT," & _
        "       MTI_CH.OPE_COUNT," & _
        "       MTI_CH.CARE_COUNT," & _
        "       MTI_CH.TEST_COUNT," & _
        "       MTI_CH.ASST_ITM1_COUNT," & _
        "       MTI_CH.ASST_ITM2_COUNT," & _
        "       MTI_CH.CB_COUNT," & _
        "       MTI_CH.EMERGENCY_COUNT," & _
        "       MTI_CH.OTHER_DEPT_COUNT," & _
        "       MTI_CH.MED_COST_COUNT," & _
        "       MTI_CH.HOUSEHOLDER_NM," & _
        "       MTI_CH.RELATION_CD," & _
        "       MTI_CH.TAKE_AMBULANCE_CHK," & _
        "       MTI_CH.PLAN_EMERGENCY_CD," & _
        "       MTI_CH.CLINICAL_TRIAL_CHK," & _
        "       MTI_CH.CNR_REG_COUNT," & _
        "       MTI_CH.CNR_REG_EXPECTED_COUNT," & _
        "       MTI_CH.SAME_DISEASE_LAST_HSP_DT," & _
        "       MTI_CH.REMARKS," & _
        "       MTI_CH.HSP_INFECTION_CHK," & _
        "       MTI_CH.DISEASE_READMISSION_FLG," & _
        "       MTI_CH.PATH_COUNT," & _
        "       MTI_CH.PAST_JOB_CD," & _
        "       MTI_CH.LIVE_TOGETHER_STATE_CD," & _
        "       MTI_CH.INTRODUCTION_CHK," & _
        "       MTI_CH.TIME_OUT_FLG," & _
        "       MTI_CH.DATA_CAPTURE_DT," & _
        "       MTI_CH.NEW_REG_DT," & _
        "       XTI_BASICINFO.BIRTH_DT," & _
        "       MTM_DEPT.DEPT_NM," & _
        "       MTM_OUT_HSP_CNL.OUT_HSP_CNL_NM," & _
        "       MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_NM," & _
        "       MTM_HSP_CNL.HSP_CNL_NM," & _
        "       MTM_WARD.WARD_NM," & _
        "       MTM_AREA.AREA_NM," & _
        "       MTM_REG_STATUS.REG_STATUS_NM," & _
        "       MTM_MED_AGENCY.MED_AGENCY_NM AS FROM_MED_AGENCY_NM," & _
        "       MTM_MED_AGENCY_1.MED_AGENCY_NM AS TO_MED_AGENCY_NM," & _
        "       MTM_JOB.JOB_NM," & _
        "       XTM_STAFF.STAFF_NM AS DOCTOR_STAFF," & _
        "       MTM_HSP_CNL.FIXED_CD AS HSP_CNL_FIXED_CD," & _
        "       MTM_OUT_HSP_CNL.FIXED_CD AS OUT_HSP_CNL_FIXED_CD," & _
        "       MTM_OUT_HSP_OUTCOME.FIXED_CD AS OUT_HSP_OUTCOME_FIXED_CD," & _
        "       MTI_DEATH.PATIENT_NO AS DEATH_PATIENT_NO," & _
        "       MTI_DEATH.DEATH_DT," & _
        "       MTI_DEATH.DEATH_TIME," & _
        "       MTM_DEATH_LCT.FIXED_CD AS DEATH_LCT_FIXED_CD," & _
        "       XTM_STAFF_1.STAFF_NM AS ENTRY_STAFF," & _
        "       MTM_HSP_CNL.FIXED_CD3 AS HSP_CNL_FIXED_CD3," & _
        "       MTM_OUT_HSP_CNL.FIXED_CD3 AS OUT_HSP_CNL_FIXED_CD3" & _
        " FROM MTI_CH" & _
        " LEFT JOIN MTM_DEPT ON MTI_CH.DEPT_CD = MTM_DEPT.DEPT_CD" & _
        " LEFT JOIN MTM_WARD ON MTI_CH.WARD_CD = MTM_WARD.WARD_CD" & _
        " LEFT JOIN MTM_AREA ON MTI_CH.AREA_CD = MTM_AREA.AREA_CD" & _
        " LEFT JOIN MTM_REG_STATUS ON MTI_CH.REG_STATUS_CD = MTM_REG_STATUS.REG_STATUS_CD" & _
        " LEFT JOIN MTM_JOB ON MTI_CH.CURRENT_JOB_CD = MTM_JOB.JOB_CD" & _
        " LEFT JOIN MTM_OUT_HSP_CNL ON MTI_CH.END_CNL_CD = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
        " LEFT JOIN MTM_OUT_HSP_OUTCOME ON MTI_CH.END_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
        " LEFT JOIN MTM_HSP_CNL ON MTI_CH.START_CNL_CD = MTM_HSP_CNL.HSP_CNL_CD" & _
        " LEFT JOIN MTM_MED_AGENCY ON MTI_CH.INTRODUCED_CD = MTM_MED_AGENCY.MED_AGENCY_CD" & _
        " LEFT JOIN MTM_MED_AGENCY AS MTM_MED_AGENCY_1 ON MTI_CH.REFERENCE_CD = MTM_MED_AGENCY_1.MED_AGENCY_CD" & _
        " LEFT JOIN XTM_STAFF ON MTI_CH.DOCTOR_CD = XTM_STAFF.STAFF_CD" & _
        " LEFT JOIN XTM_STAFF AS XTM_STAFF_1 ON MTI_CH.REG_PERSON_CD = XTM_STAFF_1.STAFF_CD" & _
        " LEFT JOIN XTI_BASICINFO ON MTI_CH.PATIENT_NO = XTI_BASICINFO.PATIENT_NO" & _
        " LEFT JOIN MTI_DEATH ON MTI_CH.PATIENT_NO = MTI_DEATH.PATIENT_NO" & _
        " LEFT JOIN MTM_DEATH_LCT ON MTI_DEATH.DEATH_LCT_CD = MTM_DEATH_LCT.DEATH_LCT_CD" & _
        " WHERE MTI_CH.PATIENT_NO = @PATIENT_NO" & _
        " ORDER BY MTI_CH.PATIENT_NO," & _
        " MTI_CH.HSP_HISTORY_NO," & _
        " MTI_CH.CH_NO"

    ''' <summary>
    ''' 担当医取得
    ''' </summary>
    Public Const sql_CH_DOCTOR_CHK_REC As String = _
        "SELECT MTI_DOCTOR.PATIENT_NO," & _
        "       MTI_DOCTOR.HSP_HISTORY_NO," & _
        "       MTI_DOCTOR.CH_NO," & _
        "       MTI_DOCTOR.DOCTOR_SERIAL_NO," & _
        "       MTI_DOCTOR.MAIN_DOCTOR_FLG," & _
        "       MTI_DOCTOR.DOCTOR_DIV," & _
        "       MTI_DOCTOR.DOCTOR_CD," & _
        "       MTI_DOCTOR.ATTEND_START_DT," & _
        "       MTI_DOCTOR.ATTEND_END_DT," & _
        "       MTM_DOCTOR_DIV.DOCTOR_DIV_NM," & _
        "       XTM_STAFF.STAFF_NM" & _
        " FROM MTI_DOCTOR" & _
        " LEFT JOIN MTM_DOCTOR_DIV ON MTI_DOCTOR.DOCTOR_DIV = MTM_DOCTOR_DIV.DOCTOR_DIV_CD" & _
        " LEFT JOIN XTM_STAFF ON MTI_DOCTOR.DOCTOR_CD = XTM_STAFF.STAFF_CD" & _
        " WHERE MTI_DOCTOR.PATIENT_NO = @PATIENT_NO" & _
        " AND MTI_DOCTOR.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND MTI_DOCTOR.CH_NO = @CH_NO" & _
        " ORDER BY MTI_DOCTOR.PATIENT_NO," & _
        "          MTI_DOCTOR.HSP_HISTORY_NO," & _
        "          MTI_DOCTOR.CH_NO," & _
        "          MTI_DOCTOR.DOCTOR_SERIAL_NO"

    ''' <summary>
    ''' 病棟取得
    ''' </summary>
    Public Const sql_CH_WARD_CHK_REC As String = _
        "SELECT MTI_WARD.PATIENT_NO," & _
        "       MTI_WARD.HSP_HISTORY_NO," & _
        "       MTI_WARD.CH_NO," & _
        "       MTI_WARD.WARD_SERIAL_NO," & _
        "       MTI_WARD.MAIN_WARD_FLG," & _
        "       MTI_WARD.WARD_CD," & _
        "       MTI_WARD.WARD_START_DT," & _
        "       MTI_WARD.WARD_END_DT," & _
        "       MTI_WARD.WARD_DAYS," & _
        "       MTM_WARD.WARD_NM," & _
        "       MTM_WARD.SEVERE_DIV" & _
        " FROM MTI_WARD" & _
        " LEFT JOIN MTM_WARD ON MTI_WARD.WARD_CD = MTM_WARD.WARD_CD" & _
        " WHERE MTI_WARD.PATIENT_NO = @PATIENT_NO" & _
        " AND MTI_WARD.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND MTI_WARD.CH_NO = @CH_NO" & _
        " ORDER BY MTI_WARD.PATIENT_NO," & _
        "          MTI_WARD.HSP_HISTORY_NO," & _
        "          MTI_WARD.CH_NO," & _
        "          MTI_WARD.WARD_SERIAL_NO"

    ''' <summary>
    ''' 入院・転科通番　他項目チェック用取得
    ''' </summary>
    Public Const sqlCH_CHK_OTHER_DATA As String = _
        "SELECT END_DT" & _
        " FROM MTI_CH" & _
        " WHERE PATIENT_NO = @PATIENT_NO" & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND CH_NO != @CH_NO" & _
        " ORDER BY CH_NO DESC"

    ''' <summary>
    ''' 入院・転科通番　病棟チェック用取得
    ''' </summary>
    Public Const sqlCH_CHK_HSP_FLG_DATA As String = _
        "SELECT START_DT, START_TIME" & _
        " FROM MTI_CH" & _
        " WHERE PATIENT_NO = @PATIENT_NO" & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND CH_NO != @CH_NO" & _
        " AND HSP_FLG = @CheckFlg"

    ''' <summary>
    ''' 入院・転科通番　前回通番　退院年月日、退院時経路コードチェック用取得
    ''' </summary>
    Public Const sqlCH_CHK_PREV_DATA As String = _
        "SELECT END_DT, END_CNL_CD" & _
        " FROM MTI_CH" & _
        " WHERE PATIENT_NO = @PATIENT_NO" & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND CH_NO < @CH_NO" & _
        " ORDER BY CH_NO DESC"

    ''' <summary>
    ''' 入院・転科通番　前回通番　終了経路コードチェック用取得
    ''' </summary>
    Public Const sqlCH_CHK_PREV_END_CNL_CD_DATA As String = _
        "SELECT COUNT(MTI_CH.CH_NO) AS CNT" & _
        " FROM MTI_CH" & _
        " LEFT JOIN MTM_OUT_HSP_CNL ON MTI_CH.END_CNL_CD = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
        " WHERE MTI_CH.PATIENT_NO = @PATIENT_NO" & _
        " AND MTI_CH.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND MTI_CH.CH_NO < @CH_NO" & _
        " AND MTM_OUT_HSP_CNL.FIXED_CD = @FIXED_CD"

    ''' <summary>
    ''' 入院・転科通番　後通番　入院時経路コードチェック用取得
    ''' </summary>
    Public Const sqlCH_CHK_NEXT_START_CNL_CD_DATA As String = _
        "SELECT COUNT(MTI_CH.CH_NO) AS CNT" & _
        " FROM MTI_CH" & _
        " LEFT JOIN MTM_HSP_CNL ON MTI_CH.START_CNL_CD = MTM_HSP_CNL.HSP_CNL_CD" & _
        " WHERE MTI_CH.PATIENT_NO = @PATIENT_NO" & _
        " AND MTI_CH.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND MTI_CH.CH_NO > @CH_NO" & _
        " AND MTM_HSP_CNL.FIXED_CD = @FIXED_CD"

    ''' <summary>
    ''' 入院・転科通番　通番情報　開始経路コードチェック用取得
    ''' </summary>
    Public Const sqlCH_CHK_START_CNL_CD_DATA As String = _
        "SELECT COUNT(MTI_CH.CH_NO) AS CNT" & _
        " FROM MTI_CH" & _
        " LEFT JOIN MTM_HSP_CNL ON MTI_CH.START_CNL_CD = MTM_HSP_CNL.HSP_CNL_CD" & _
        " WHERE MTI_CH.PATIENT_NO = @PATIENT_NO" & _
        " AND MTI_CH.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND MTI_CH.CH_NO != @CH_NO" & _
        " AND (MTM_HSP_CNL.FIXED_CD != @FIXED_CD1 AND MTM_HSP_CNL.FIXED_CD != @FIXED_CD2)"

    ''' <summary>
    ''' 入院・転科通番　他テーブルレコード数チェック用取得
    ''' </summary>
    Public Const sqlCH_CHK_RECORDCOUNT As String = _
    "SELECT 'MTI_MED_COST' AS TABLENAME, COUNT(*) AS CNT" & _
    " FROM MTI_MED_COST" & _
    " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO" & _
    " UNION ALL" & _
    " SELECT 'MTI_EMERGENCY' AS TABLENAME, COUNT(EMERGENCY_SERIAL_NO) AS CNT" & _
    " FROM MTI_EMERGENCY" & _
    " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO  AND CH_NO = @CH_NO" & _
    " UNION ALL" & _
    " SELECT 'MTI_TEST' AS TABLENAME, COUNT(TEST_SERIAL_NO) AS CNT" & _
    " FROM MTI_TEST" & _
    " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO  AND CH_NO = @CH_NO" & _
    " UNION ALL" & _
    " SELECT 'MTI_CARE' AS TABLENAME, COUNT(CARE_SERIAL_NO) AS CNT" & _
    " FROM MTI_CARE" & _
    " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO  AND CH_NO = @CH_NO" & _
    " UNION ALL" & _
    " SELECT 'MTI_OPE' AS TABLENAME, COUNT(OPE_SERIAL_NO)  AS CNT" & _
    " FROM MTI_OPE " & _
    " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO   AND CH_NO = @CH_NO" & _
    " UNION ALL" & _
    " SELECT 'MTI_OTHER_DEPT' AS TABLENAME, COUNT(*) AS CNT" & _
    " FROM MTI_OTHER_DEPT" & _
    " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO  AND CH_NO = @CH_NO" & _
    " UNION ALL" & _
    " SELECT 'MTI_DISEASE' AS TABLENAME, COUNT(DISEASE_SERIAL_NO) AS CNT" & _
    " FROM MTI_DISEASE " & _
    " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO  AND CH_NO = @CH_NO" & _
    " UNION ALL" & _
    " SELECT 'MTI_CB' AS TABLENAME, COUNT(*) AS CNT" & _
    " FROM  MTI_CB " & _
    " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO  AND CH_NO = @CH_NO" & _
    " UNION ALL" & _
    " SELECT 'MTI_ASST1' AS TABLENAME, COUNT(*) AS CNT" & _
    " FROM MTI_ASST1" & _
    " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO  AND CH_NO = @CH_NO" & _
    " UNION ALL" & _
    " SELECT 'MTI_ASST2' AS TABLENAME, COUNT(*) AS CNT" & _
    " FROM MTI_ASST2" & _
    " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO  AND CH_NO = @CH_NO" & _
    " UNION ALL" & _
    " SELECT 'MTI_PATH' AS TABLENAME, COUNT(PATH_SERIAL_NO) AS CNT" & _
    " FROM MTI_PATH " & _
    " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO  AND CH_NO = @CH_NO"

    ''' <summary>
    ''' 入院・転科通番　主診療科フラグチェック用取得
    ''' </summary>
    Public Const sqlCH_CHK_MAIN_DPM_FLG_DATA As String = _
        "SELECT COUNT(CH_NO) AS CNT" & _
        " FROM MTI_CH" & _
        " WHERE PATIENT_NO = @PATIENT_NO" & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND CH_NO != @CH_NO" & _
        " AND MAIN_DPM_FLG = @CheckFlg"

    ''' <summary>
    ''' 入院・転科通番　退院フラグチェック用取得
    ''' </summary>
    Public Const sqlCH_CHK_OUT_HSP_FLG_DATA As String = _
        "SELECT COUNT(CH_NO) AS CNT" & _
        " FROM MTI_CH" & _
        " WHERE PATIENT_NO = @PATIENT_NO" & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND CH_NO != @CH_NO" & _
        " AND OUT_HSP_FLG = @CheckFlg"

    ''' <summary>
    ''' 入院・転科通番　退院区分チェック用取得
    ''' </summary>
    Public Const sqlCH_CHK_OUTCOME_CD_DATA As String = _
        "SELECT COUNT(MTI_CH.CH_NO) AS CNT" & _
        " FROM MTI_CH" & _
         " LEFT JOIN MTM_OUT_HSP_OUTCOME ON MTI_CH.END_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
        " WHERE MTI_CH.PATIENT_NO = @PATIENT_NO" & _
        " AND MTI_CH.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND CH_NO != @CH_NO" & _
        " AND MTM_OUT_HSP_OUTCOME.FIXED_CD = @FIXED_CD"

    ''' <summary>
    ''' 入院・転科通番　診療科コードチェック用取得
    ''' </summary>
    Public Const sqlCH_CHK_DEPT_CD_DATA As String = _
        "SELECT END_DT" & _
        " FROM MTI_CH" & _
        " WHERE PATIENT_NO = @PATIENT_NO" & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND CH_NO != @CH_NO" & _
        " AND DEPT_CD = @DEPT_CD" & _
        " ORDER BY CH_NO DESC"

    ''' <summary>
    ''' 入院・転科通番　病歴番号重複チェック用取得 他患者
    ''' </summary>
    Public Const sqlCH_CHK_BYOREKI_NO_OTHER_PATIENT_DATA As String = _
    "SELECT COUNT(CH_NO) AS CNT" & _
    " FROM MTI_CH" & _
    " WHERE PATIENT_NO != @PATIENT_NO" & _
    " AND BYOREKI_NO = @BYOREKI_NO"

    ''' <summary>
    ''' 入院・転科通番　病歴番号重複チェック用取得 他入院履歴・通番
    ''' </summary>
    Public Const sqlCH_CHK_BYOREKI_NO_OTHER_DATA As String = _
    "SELECT COUNT(CH_NO) AS CNT" & _
    " FROM MTI_CH" & _
    " WHERE NOT (PATIENT_NO = @PATIENT_NO" & _
    " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
    " AND CH_NO = @CH_NO)" & _
    " AND BYOREKI_NO = @BYOREKI_NO"

    ''' <summary>
    ''' 退院時経路取得
    ''' </summary>
    Public Const sqlOUT_HSP_CNL_CD As String = _
        "SELECT OUT_HSP_CNL_CD" & _
        " FROM MTM_OUT_HSP_CNL" & _
        " WHERE FIXED_CD = @FIXED_CD"

    ''' <summary>
    ''' 疾病情報 死亡時疾病フラグチェック用取得
    ''' </summary>
    Public Const sqlDISEASE_DEATH_FLG_CHK As String = _
        "SELECT COUNT(DISEASE_SERIAL_NO) AS CNT" & _
        " FROM MTI_DISEASE" & _
        " WHERE PATIENT_NO = @PATIENT_NO" & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND CH_NO = @CH_NO" & _
        " AND (DEATH_DISEASE_FLG = @CheckFlg" & _
        " OR DEATH_CAUSE_FLG = @CheckFlg" & _
        " OR DIRECT_DEATH_DISEASE_FLG = @CheckFlg)"

    ''' <summary>
    ''' 疾病情報
    ''' </summary>
    Public Const sqlDISEASENAME_CHK_REC As String = _
        "SELECT MTI_HSP.PATIENT_NO AS HSP_PATIENT_NO," & _
        "       MTI_DISEASE.PATIENT_NO," & _
        "       MTI_DISEASE.HSP_HISTORY_NO," & _
        "       MTI_DISEASE.CH_NO," & _
        "       MTI_DISEASE.DISEASE_SERIAL_NO," & _
        "       MTI_DISEASE.HSP_CHANCE_DISEASE_FLG," & _
        "       MTI_DISEASE.DISEASE_MED_RES_FLG1," & _
        "       MTI_DISEASE.DISEASE_MED_RES_FLG2," & _
        "       MTI_DISEASE.DEATH_DISEASE_FLG," & _
        "       MTI_DISEASE.DISEASE_DIV," & _
        "       MTI_DISEASE.DISEASE," & _
        "       MTI_DISEASE.DIAGNOSIS_DT," & _
        "       MTI_DISEASE.ONSET_DT," & _
        "       MTI_DISEASE.END_DT," & _
        "       MTI_DISEASE.ICD10_CD," & _
        "       MTI_DISEASE.DISEASE_OUTCOME_CD," & _
        "       MTI_DISEASE.PLURAL_GRP_CD," & _
        "       MTI_DISEASE.REMARKS1," & _
        "       MTI_DISEASE.REMARKS2," & _
        "       MTI_DISEASE.HSP_DISEASE_CD," & _
        "       MTI_DISEASE.ICD9_CD," & _
        "       MTI_DISEASE.CAUSE_GRP_CD," & _
        "       MTI_DISEASE.DEATH_CAUSE_FLG," & _
        "       MTI_DISEASE.SPECIMEN_NO," & _
        "       MTI_DISEASE.ICDO_FORM_CD," & _
        "       MTI_DISEASE.ICDO_FORM_6DIGS_CD," & _
        "       MTI_DISEASE.L_GRP_CD," & _
        "       MTI_DISEASE.M_GRP_CD," & _
        "       MTI_DISEASE.S_GRP_CD," & _
        "       MTI_DISEASE.GRP300_CD," & _
        "       MTI_DISEASE.A_GRP_CD," & _
        "       MTI_DISEASE.B_GRP_CD," & _
        "       MTI_DISEASE.C_GRP_CD," & _
        "       MTI_DISEASE.DEATH_GRP_CD," & _
        "       MTI_DISEASE.CAUSE_L_GRP_CD," & _
        "       MTI_DISEASE.CAUSE_DEATH_GRP_CD," & _
        "       MTI_DISEASE.CAUSE_4GRP_PTN," & _
        "       MTI_DISEASE.CAUSE_4DIGS_CD," & _
        "       MTI_DISEASE.ICD9_L_GRP_CD," & _
        "       MTI_DISEASE.ICD9_M_GRP_CD," & _
        "       MTI_DISEASE.ICD9_ASST_GRP1_CD," & _
        "       MTI_DISEASE.ICD9_ASST_GRP2_CD," & _
        "       MTI_DISEASE.ICD9_ASST_GRP3_CD," & _
        "       MTI_DISEASE.DISEASE_MNG_DIV," & _
        "       MTI_DISEASE.DISEASE_MNG_NO," & _
        "       MTI_DISEASE.HSP_DISEASE_FLG," & _
        "       MTI_DISEASE.AFTER_HSP_DISEASE_FLG," & _
        "       MTI_DISEASE.CNR_REG_STATUS_CD," & _
        "       MTI_DISEASE.CNR_REG_EXTRACT_DT," & _
        "       MTI_DISEASE.ICDO_MNG_DIV," & _
        "       MTI_DISEASE.ICDO_MNG_NO," & _
        "       MTI_DISEASE.ICDO_FORM_NM," & _
        "       MTI_DISEASE.DIRECT_DEATH_DISEASE_FLG," & _
        "       MTI_DISEASE.DIRECT_DEATH_CAUSE_FLG_V3," & _
        "       MTI_DISEASE.CAUSE_GRP_NM," & _
        "       MTI_DISEASE.CAUSE_4GRP_NM," & _
        "       MTI_DISEASE.DATA_CAPTURE_DT," & _
        "       MTI_DISEASE.NEW_REG_DT," & _
        "       MTI_DISEASE.LASTUPDUSER_CD," & _
        "       MTI_DISEASE.LASTUPD_DT," & _
        "       MTI_CH.END_DT as CH_END_DT," & _
        "       MTI_CH.END_OUTCOME_CD," & _
        "       MTM_OUT_HSP_OUTCOME.FIXED_CD," & _
        "       MTM_DISEASE_DIV.DISEASE_DIV_NM," & _
        "       MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_NM, " & _
        "       MTM_DISEASE_DIV.FIXED_CD as DISEASE_DIV_FIXED_CD" & _
        " FROM (((((MTI_HSP " & _
        " LEFT JOIN MTI_CH ON (MTI_HSP.PATIENT_NO = MTI_CH.PATIENT_NO)" & _
        "   AND (MTI_HSP.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO))" & _
        " LEFT JOIN MTI_DISEASE ON (MTI_CH.PATIENT_NO = MTI_DISEASE.PATIENT_NO)" & _
        "   AND (MTI_CH.HSP_HISTORY_NO = MTI_DISEASE.HSP_HISTORY_NO)" & _
        "   AND (MTI_CH.CH_NO = MTI_DISEASE.CH_NO))" & _
        " LEFT JOIN MTM_DISEASE_DIV ON MTI_DISEASE.DISEASE_DIV = MTM_DISEASE_DIV.DISEASE_DIV_CD) " & _
        " LEFT JOIN MTM_DISEASE_OUTCOME ON MTI_DISEASE.DISEASE_OUTCOME_CD = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD) " & _
        " LEFT JOIN MTM_OUT_HSP_OUTCOME ON MTI_CH.END_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD) " & _
        " WHERE MTI_DISEASE.PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' 疾病情報　各種コード取得
    ''' </summary>
    Public Const sqlDISEASENAME_FIXED_CD_CHK As String = _
        "SELECT COUNT(*) AS CNT" & _
        " FROM MTI_HSP " & _
        " LEFT JOIN MTI_CH ON (MTI_HSP.PATIENT_NO = MTI_CH.PATIENT_NO" & _
        "   AND MTI_HSP.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO)" & _
        " LEFT JOIN MTI_DISEASE ON (MTI_CH.PATIENT_NO = MTI_DISEASE.PATIENT_NO" & _
        "   AND MTI_CH.HSP_HISTORY_NO = MTI_DISEASE.HSP_HISTORY_NO" & _
        "   AND MTI_CH.CH_NO = MTI_DISEASE.CH_NO)" & _
        " LEFT JOIN MTM_DISEASE_DIV ON (MTI_DISEASE.DISEASE_DIV = MTM_DISEASE_DIV.DISEASE_DIV_CD) " & _
        " LEFT JOIN MTM_DISEASE_OUTCOME ON (MTI_DISEASE.DISEASE_OUTCOME_CD = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD) " & _
        " LEFT JOIN MTM_OUT_HSP_OUTCOME ON (MTI_CH.END_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD) " & _
        " WHERE MTI_DISEASE.PATIENT_NO = @PATIENT_NO" & _
        " AND MTI_DISEASE.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND MTI_DISEASE.CH_NO = @CH_NO" & _
        " AND MTM_DISEASE_DIV.FIXED_CD = @FIXED_CD"

    ''' <summary>
    ''' 疾病情報　入院契機疾病フラグチェック用取得
    ''' </summary>
    Public Const sqlHSP_CHANCE_DISEASE_FLG_CHK As String = _
        "SELECT COUNT(*) AS CNT" & _
        " FROM (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, HSP_CHANCE_DISEASE_FLG" & _
        "       FROM MTI_DISEASE" & _
        "       WHERE PATIENT_NO = @PATIENT_NO" & _
        "       AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        "       AND HSP_CHANCE_DISEASE_FLG = @CheckFlg) AS DISEASE" & _
        " WHERE NOT EXISTS" & _
        " (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, HSP_CHANCE_DISEASE_FLG FROM MTI_DISEASE" & _
        "  WHERE PATIENT_NO = @PATIENT_NO" & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND CH_NO = @CH_NO" & _
        " AND DISEASE_SERIAL_NO = @DISEASE_SERIAL_NO" & _
        " AND HSP_CHANCE_DISEASE_FLG = @CheckFlg" & _
        " AND DISEASE.PATIENT_NO = PATIENT_NO" & _
        " AND DISEASE.HSP_HISTORY_NO = HSP_HISTORY_NO" & _
        " AND DISEASE.CH_NO = CH_NO" & _
        " AND DISEASE.DISEASE_SERIAL_NO = DISEASE_SERIAL_NO)"

    ''' <summary>
    ''' 疾病情報　第１医療資源病名フラグチェック用取得
    ''' </summary>
    Public Const sqlDISEASE_MED_RES_FLG1_CHK As String = _
        "SELECT COUNT(*) AS CNT" & _
        " FROM (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_MED_RES_FLG1" & _
        "       FROM MTI_DISEASE" & _
        "       WHERE PATIENT_NO = @PATIENT_NO" & _
        "       AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        "       AND DISEASE_MED_RES_FLG1 = @CheckFlg) AS DISEASE" & _
        " WHERE NOT EXISTS" & _
        " (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_MED_RES_FLG1 FROM MTI_DISEASE" & _
        "  WHERE PATIENT_NO = @PATIENT_NO" & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND CH_NO = @CH_NO" & _
        " AND DISEASE_SERIAL_NO = @DISEASE_SERIAL_NO" & _
        " AND DISEASE_MED_RES_FLG1 = @CheckFlg" & _
        " AND DISEASE.PATIENT_NO = PATIENT_NO" & _
        " AND DISEASE.HSP_HISTORY_NO = HSP_HISTORY_NO" & _
        " AND DISEASE.CH_NO = CH_NO" & _
        " AND DISEASE.DISEASE_SERIAL_NO = DISEASE_SERIAL_NO)"

    ''' <summary>
    ''' 疾病情報　第２医療資源病名フラグチェック用取得
    ''' </summary>
    Public Const sqlDISEASE_MED_RES_FLG2_CHK As String = _
        "SELECT COUNT(*) AS CNT" & _
        " FROM (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_MED_RES_FLG2" & _
        "       FROM MTI_DISEASE" & _
        "       WHERE PATIENT_NO = @PATIENT_NO" & _
        "       AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        "       AND DISEASE_MED_RES_FLG2 = @CheckFlg) AS DISEASE" & _
        " WHERE NOT EXISTS" & _
        " (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, DISEASE_MED_RES_FLG2 FROM MTI_DISEASE" & _
        "  WHERE PATIENT_NO = @PATIENT_NO" & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND CH_NO = @CH_NO" & _
        " AND DISEASE_SERIAL_NO = @DISEASE_SERIAL_NO" & _
        " AND DISEASE_MED_RES_FLG2 = @CheckFlg" & _
        " AND DISEASE.PATIENT_NO = PATIENT_NO" & _
        " AND DISEASE.HSP_HISTORY_NO = HSP_HISTORY_NO" & _
        " AND DISEASE.CH_NO = CH_NO" & _
        " AND DISEASE.DISEASE_SERIAL_NO = DISEASE_SERIAL_NO)"

    ''' <summary>
    ''' 手術情報
    ''' </summary>
    Public Const sqlOPE_CHK_REC As String = _
        "SELECT  " & _
        "  MTI_OPE.PATIENT_NO," & _
        "  MTI_OPE.HSP_HISTORY_NO," & _
        "  MTI_OPE.CH_NO," & _
        "  MTI_OPE.OPE_SERIAL_NO," & _
        "  MTI_OPE.OPE_DIV," & _
        "  MTI_OPE.OPE_NM," & _
        "  MTI_OPE.OPE_DT," & _
        "  MTI_OPE.OPE_TIME," & _
        "  MTI_OPE.OPE_REQUIRED_TIME," & _
        "  MTI_OPE.OPE_AGE," & _
        "  MTI_OPE.OPE_MONTH_AGE," & _
        "  MTI_OPE.OPE_DAY_AGE," & _
        "  MTI_OPE.ANESTHESIA_DIV1," & _
        "  MTI_OPE.ANESTHESIA_TIME," & _
        "  MTI_OPE.ANESTHESIA_DIV2," & _
        "  MTI_OPE.ASST_DIV1," & _
        "  MTI_OPE.ASST_DIV2," & _
        "  MTI_OPE.REMARKS1," & _
        "  MTI_OPE.REMARKS2," & _
        "  MTI_OPE.SPT_DISEASE_SERIAL_NO," & _
        "  MTI_OPE.ICD9CM_CD," & _
        "  MTI_OPE.L_GRP_CD," & _
        "  MTI_OPE.M_GRP_CD," & _
        "  MTI_OPE.DIGS3_GRP_CD," & _
        "  MTI_OPE.MNG_DIV," & _
        "  MTI_OPE.MNG_NO," & _
        "  MTI_OPE.OPE_COUNT_CD," & _
        "  MTI_OPE.OPE_PART_CD," & _
        "  MTI_OPE.END_DT," & _
        "  MTI_OPE.END_TIME," & _
        "  MTI_OPE.SPT_DISEASE_NM," & _
        "  MTI_OPE.SPT_DISEASE_ICD10_CD," & _
        "  MTI_OPE.SPT_DISEASE_OUTCOME_CD," & _
        "  MTI_OPE.SPT_DISEASE_MNG_DIV1," & _
        "  MTI_OPE.SPT_DISEASE_MNG_NO," & _
        "  MTI_OPE.SCORE_CD," & _
        "  MTI_OPE.AFTER_OPE_DAYS," & _
        "  MTI_OPE.AFTER_OPE_CMPC_CHK," & _
        "  MTI_OPE.HSP_OPE_CD," & _
        "  MTI_OPE.PRE_OPE_DAYS," & _
        "  MTI_OPE.PLAN_EMERGENCY_CD," & _
        "  MTI_OPE.ASA_PS_GRP_CD," & _
        "  MTI_OPE.TIME_OUT_FLG," & _
        "  MTI_OPE.BLEEDING_VOLUME," & _
        "  MTI_OPE.BLOOD_TRAN_VOLUME," & _
        "  MTI_OPE.DATA_CAPTURE_DT," & _
        "  MTI_OPE.NEW_REG_DT," & _
        "  MTI_HSP.HSP_DT," & _
        "  MTI_HSP.OUT_HSP_DT," & _
        "  MTI_CH.START_DT," & _
        "  MTI_CH.END_DT as CH_END_DT," & _
        "  XTI_BASICINFO.BIRTH_DT," & _
        "  MTM_OPE_DIV.OPE_DIV_NM," & _
        "  MTM_ANESTHESIA.ANESTHESIA_NM," & _
        "  MTM_ANESTHESIA_1.ANESTHESIA_NM as ANESTHESIA_NM2" & _
        " FROM ((((((MTI_OPE " & _
        " LEFT JOIN XTI_BASICINFO ON MTI_OPE.PATIENT_NO = XTI_BASICINFO.PATIENT_NO) " & _
        " LEFT JOIN MTI_HSP ON (MTI_OPE.PATIENT_NO = MTI_HSP.PATIENT_NO) " & _
        " AND (MTI_OPE.HSP_HISTORY_NO = MTI_HSP.HSP_HISTORY_NO)) " & _
        " LEFT JOIN MTI_CH ON (MTI_OPE.PATIENT_NO = MTI_CH.PATIENT_NO)" & _
        "   AND (MTI_OPE.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO)" & _
        "   AND (MTI_OPE.CH_NO = MTI_CH.CH_NO)) " & _
        " LEFT JOIN MTM_OPE_DIV ON MTI_OPE.OPE_DIV = MTM_OPE_DIV.OPE_DIV_CD) " & _
        " LEFT JOIN MTM_ANESTHESIA ON MTI_OPE.ANESTHESIA_DIV1 = MTM_ANESTHESIA.ANESTHESIA_CD) " & _
        " LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA_1 ON MTI_OPE.ANESTHESIA_DIV2 = MTM_ANESTHESIA_1.ANESTHESIA_CD)" & _
        " WHERE MTI_OPE.PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' 手術担当医取得
    ''' </summary>
    Public Const sqlOPE_DOCTOR_CHK_REC As String = _
        "SELECT MTI_OPE_DOCTOR.PATIENT_NO," & _
        "       MTI_OPE_DOCTOR.HSP_HISTORY_NO," & _
        "       MTI_OPE_DOCTOR.CH_NO," & _
        "       MTI_OPE_DOCTOR.OPE_SERIAL_NO," & _
        "       MTI_OPE_DOCTOR.OPE_DOCTOR_SERIAL_NO," & _
        "       MTI_OPE_DOCTOR.OPE_DOCTOR_DIV," & _
        "       MTI_OPE_DOCTOR.DOCTOR_CD," & _
        "       XTM_STAFF.STAFF_NM" & _
        " FROM MTI_OPE_DOCTOR " & _
        " LEFT JOIN XTM_STAFF ON MTI_OPE_DOCTOR.DOCTOR_CD = XTM_STAFF.STAFF_CD" & _
        " WHERE MTI_OPE_DOCTOR.PATIENT_NO = @PATIENT_NO" & _
        " AND MTI_OPE_DOCTOR.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND MTI_OPE_DOCTOR.CH_NO     = @CH_NO" & _
        " AND MTI_OPE_DOCTOR.OPE_SERIAL_NO     = @OPE_SERIAL_NO"

    ''' <summary>
    ''' 処置情報
    ''' </summary>
    Public Const sqlCARE_CHK_REC As String = _
        "SELECT  " & _
        "  MTI_CARE.PATIENT_NO," & _
        "  MTI_CARE.HSP_HISTORY_NO," & _
        "  MTI_CARE.CH_NO," & _
        "  MTI_CARE.CARE_SERIAL_NO," & _
        "  MTI_CARE.CARE_DIV," & _
        "  MTI_CARE.CARE_NM," & _
        "  MTI_CARE.CARE_DT," & _
        "  MTI_CARE.ASST_DIV," & _
        "  MTI_CARE.REMARKS1," & _
        "  MTI_CARE.REMARKS2," & _
        "  MTI_CARE.ICD9CM_CD," & _
        "  MTI_CARE.L_GRP_CD," & _
        "  MTI_CARE.M_GRP_CD," & _
        "  MTI_CARE.DIGS3_GRP_CD," & _
        "  MTI_CARE.MNG_DIV," & _
        "  MTI_CARE.MNG_NO," & _
        "  MTI_CARE.SCORE_CD," & _
        "  MTI_CARE.HSP_OPE_CD," & _
        "  MTI_CARE.DATA_CAPTURE_DT," & _
        "  MTI_CARE.NEW_REG_DT," & _
        "  MTI_CH.START_DT," & _
        "  MTI_CH.END_DT as CH_END_DT," & _
        "  MTI_HSP.HSP_DT," & _
        "  MTI_HSP.OUT_HSP_DT," & _
        "  MTM_CARE_DIV.CARE_DIV_NM" & _
        " FROM ((MTI_CARE " & _
        " LEFT JOIN MTI_HSP ON (MTI_CARE.PATIENT_NO = MTI_HSP.PATIENT_NO)" & _
        "   AND (MTI_CARE.HSP_HISTORY_NO = MTI_HSP.HSP_HISTORY_NO)) " & _
        " LEFT JOIN MTI_CH ON (MTI_CARE.PATIENT_NO = MTI_CH.PATIENT_NO)" & _
        "   AND (MTI_CARE.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO)" & _
        "   AND (MTI_CARE.CH_NO = MTI_CH.CH_NO)) " & _
        " LEFT JOIN MTM_CARE_DIV ON MTI_CARE.CARE_DIV = MTM_CARE_DIV.CARE_DIV_CD" & _
        " WHERE MTI_CARE.PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' 手術
    ''' </summary>
    Public Const sqlMtmOpeNmData As String = _
        "SELECT " & _
        "  L_GRP_CD," & _
        "  M_GRP_CD," & _
        "  DIGS3_GRP_CD" & _
        " FROM MTM_OPE_NM" & _
        " WHERE MNG_DIV = @MNG_DIV" & _
        " AND   MNG_NO  = @MNG_NO"

    ''' <summary>
    ''' 救急情報
    ''' </summary>
    Public Const sqlEMERGENCY_CHK_REC As String = _
        "SELECT  " & _
        "  MTI_EMERGENCY.PATIENT_NO," & _
        "  MTI_EMERGENCY.HSP_HISTORY_NO," & _
        "  MTI_EMERGENCY.CH_NO," & _
        "  MTI_EMERGENCY.EMERGENCY_SERIAL_NO," & _
        "  MTI_EMERGENCY.IN_METHOD_CD," & _
        "  MTI_EMERGENCY.OUT_METHOD_CD," & _
        "  MTI_EMERGENCY.ENTERING_DT," & _
        "  MTI_EMERGENCY.ENTERING_TIME," & _
        "  MTI_EMERGENCY.LEAVING_DT," & _
        "  MTI_EMERGENCY.LEAVING_TIME," & _
        "  MTI_EMERGENCY.ENTERING_AGE," & _
        "  MTI_EMERGENCY.ENTERING_MONTH_AGE," & _
        "  MTI_EMERGENCY.ENTERING_DAY_AGE," & _
        "  MTI_EMERGENCY.LEAVING_AGE," & _
        "  MTI_EMERGENCY.LEAVING_MONTH_AGE," & _
        "  MTI_EMERGENCY.LEAVING_DAY_AGE," & _
        "  MTI_EMERGENCY.IN_ROOM_DAYS," & _
        "  MTI_EMERGENCY.SEVERE_CD," & _
        "  MTI_EMERGENCY.MED_REQUIRED_TIME," & _
        "  XTI_BASICINFO.BIRTH_DT," & _
        "  MTI_CH.START_DT," & _
        "  MTI_CH.END_DT," & _
        "  MTI_HSP.HSP_DT," & _
        "  MTI_HSP.OUT_HSP_DT," & _
        "  MTM_EMERGENCY_IN_METHOD.IN_METHOD_NM," & _
        "  MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_NM," & _
        "  MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_NM" & _
        " FROM (((((MTI_EMERGENCY " & _
        " LEFT JOIN XTI_BASICINFO ON MTI_EMERGENCY.PATIENT_NO = XTI_BASICINFO.PATIENT_NO) " & _
        " LEFT JOIN MTI_HSP ON (MTI_EMERGENCY.PATIENT_NO = MTI_HSP.PATIENT_NO)" & _
        "   AND (MTI_EMERGENCY.HSP_HISTORY_NO = MTI_HSP.HSP_HISTORY_NO)) " & _
        " LEFT JOIN MTI_CH ON (MTI_EMERGENCY.PATIENT_NO = MTI_CH.PATIENT_NO)" & _
        "   AND (MTI_EMERGENCY.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO)" & _
        "   AND (MTI_EMERGENCY.CH_NO = MTI_CH.CH_NO)) " & _
        " LEFT JOIN MTM_EMERGENCY_IN_METHOD ON MTI_EMERGENCY.IN_METHOD_CD = MTM_EMERGENCY_IN_METHOD.IN_METHOD_CD) " & _
        " LEFT JOIN MTM_EMERGENCY_OUT_METHOD ON MTI_EMERGENCY.OUT_METHOD_CD = MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_CD) " & _
        " LEFT JOIN MTM_EMERGENCY_SEVERE_DIV ON MTI_EMERGENCY.SEVERE_CD = MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_CD " & _
        " WHERE MTI_EMERGENCY.PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' 分娩情報
    ''' </summary>
    Public Const sqlCB_CHK_REC As String = _
        "SELECT" & _
        "         MTI_CB.PATIENT_NO," & _
        "         MTI_CB.HSP_HISTORY_NO," & _
        "         MTI_CB.CH_NO," & _
        "         MTI_CB.CB_DT," & _
        "         MTI_CB.CB_AGE," & _
        "         MTI_CB.CB_MONTH_AGE," & _
        "         MTI_CB.GESTATIONAL_WEEK_COUNT," & _
        "         MTI_CB.GESTATIONAL_DAY_COUNT," & _
        "         MTI_CB.CHD_COUNT," & _
        "         MTI_CB.CB_DIV1," & _
        "         MTI_CB.CB_DIV2," & _
        "         MTI_CB.PREMATURE_BIRTH," & _
        "         MTI_CB.MISCARRIAGE," & _
        "         MTI_CB.BLEEDING_VOLUME," & _
        "         MTI_CB.CB_DIV3," & _
        "         MTI_CB.CB_DIV4," & _
        "         MTI_CB.CAESAREAN_OPE_CD," & _
        "         MTI_CB.CB_CHK1," & _
        "         MTI_CB.CB_CHK2," & _
        "         MTI_CB.CB_CHK3," & _
        "         MTI_CB.REMARKS," & _
        "         XTI_BASICINFO.GENDER_CD," & _
        "         XTI_BASICINFO.BIRTH_DT," & _
        "         MTI_CH.START_DT," & _
        "         MTI_CH.END_DT," & _
        "         MTI_HSP.HSP_DT," & _
        "         MTI_HSP.OUT_HSP_DT" & _
        " FROM MTI_CB" & _
        " LEFT JOIN XTI_BASICINFO ON MTI_CB.PATIENT_NO = XTI_BASICINFO.PATIENT_NO" & _
        " LEFT JOIN MTI_CH ON MTI_CB.PATIENT_NO = MTI_CH.PATIENT_NO" & _
        "   AND MTI_CB.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO" & _
        "   AND MTI_CB.CH_NO = MTI_CH.CH_NO" & _
        " LEFT JOIN MTI_HSP ON MTI_CB.PATIENT_NO = MTI_HSP.PATIENT_NO" & _
        "   AND MTI_CB.HSP_HISTORY_NO = MTI_HSP.HSP_HISTORY_NO" & _
        " WHERE MTI_CB.PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' 分娩子供
    ''' </summary>
    Public Const sqlCB_CHILD_CHK_REC As String = _
        "SELECT  MTI_CB_CHILD.PATIENT_NO," & _
        "        MTI_CB_CHILD.HSP_HISTORY_NO," & _
        "        MTI_CB_CHILD.CH_NO," & _
        "        MTI_CB_CHILD.CB_SERIAL_NO," & _
        "        MTI_CB_CHILD.GENDER_CD," & _
        "        MTI_CB_CHILD.NEWBORN_STATURE," & _
        "        MTI_CB_CHILD.NEWBORN_WEIGHT," & _
        "        MTI_CB_CHILD.APGARSCORE_1MIN," & _
        "        MTI_CB_CHILD.APGARSCORE_5MIN," & _
        "        MTI_CB_CHILD.IMMATURE," & _
        "        MTI_CB_CHILD.DEFORMITY," & _
        "        MTI_CB_CHILD.STILLBIRTH," & _
        "        MTI_CB_CHILD.CB_PTN1," & _
        "        MTI_CB_CHILD.CB_PTN2," & _
        "        MTI_CB_CHILD.CB_PTN3," & _
        "        MTI_CB_CHILD.CB_PTN4," & _
        "        MTI_CB_CHILD.NEWBORN_NO," & _
        "        MTI_CB_CHILD.CHD_CB_DT," & _
        "        MTI_CB_CHILD.CHD_CB_TIME," & _
        "        MTI_CB_CHILD.CHD_BLOODTYPE_CD," & _
        "        MTI_CB_CHILD.CHD_RH_CD," & _
        "        MTI_CB_CHILD.CHD_PATIENT_NO," & _
        "        MTI_CB_CHILD.CHD_REMARKS," & _
        "        MTI_CB_CHILD.CHD_CB_CHK1," & _
        "        MTI_CB_CHILD.CHD_CB_CHK2," & _
        "        MTI_CB_CHILD.CHD_CB_CHK3," & _
        "        MTI_CB_CHILD.CHD_CB_CHK4," & _
        "        MTI_CB_CHILD.CHD_CB_CHK5," & _
        "        MTI_CB.CB_DT," & _
        "        MTI_CB_SB.PATIENT_NO AS CB_SB_PATIENT_NO" & _
        " FROM MTI_CB_CHILD " & _
        " LEFT JOIN MTI_CB ON MTI_CB_CHILD.PATIENT_NO = MTI_CB.PATIENT_NO" & _
        " AND MTI_CB_CHILD.HSP_HISTORY_NO = MTI_CB.HSP_HISTORY_NO" & _
        " AND MTI_CB_CHILD.CH_NO = MTI_CB.CH_NO" & _
        " LEFT JOIN MTI_CB_SB ON MTI_CB_CHILD.PATIENT_NO = MTI_CB_SB.PATIENT_NO" & _
        " AND MTI_CB_CHILD.HSP_HISTORY_NO = MTI_CB_SB.HSP_HISTORY_NO" & _
        " AND MTI_CB_CHILD.CH_NO = MTI_CB_SB.CH_NO" & _
        " AND MTI_CB_CHILD.CB_SERIAL_NO = MTI_CB_SB.CB_SERIAL_NO" & _
        " WHERE MTI_CB_CHILD.PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' 分娩子供合計数取得
    ''' </summary>
    Public Const sqlCB_CHILD_SU As String = _
        "SELECT Count(*) AS CNT" & _
        " FROM MTI_CB_CHILD" & _
        " WHERE PATIENT_NO = @PATIENT_NO" & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' 検査情報
    ''' </summary>
    Public Const sqlTEST_CHK_REC As String = _
        "SELECT  " & _
        "  MTI_TEST.PATIENT_NO," & _
        "  MTI_TEST.HSP_HISTORY_NO," & _
        "  MTI_TEST.CH_NO," & _
        "  MTI_TEST.TEST_SERIAL_NO," & _
        "  MTI_TEST.TEST_DIV," & _
        "  MTI_TEST.TEST_NM," & _
        "  MTI_TEST.TEST_DT," & _
        "  MTI_TEST.ASST_DIV," & _
        "  MTI_TEST.REMARKS1," & _
        "  MTI_TEST.REMARKS2," & _
        "  MTI_TEST.ICD9CM_CD," & _
        "  MTI_TEST.L_GRP_CD," & _
        "  MTI_TEST.M_GRP_CD," & _
        "  MTI_TEST.DIGS3_GRP_CD," & _
        "  MTI_TEST.MNG_DIV," & _
        "  MTI_TEST.MNG_NO," & _
        "  MTI_TEST.SCORE_CD," & _
        "  MTI_TEST.HSP_OPE_CD," & _
        "  MTI_TEST.DATA_CAPTURE_DT," & _
        "  MTI_TEST.NEW_REG_DT," & _
        "  XTI_BASICINFO.BIRTH_DT," & _
        "  MTI_CH.START_DT," & _
        "  MTI_CH.END_DT as CH_END_DT," & _
        "  MTI_HSP.HSP_DT," & _
        "  MTI_HSP.OUT_HSP_DT," & _
        "  MTM_TEST_DIV.TEST_DIV_NM" & _
        " FROM (((MTI_TEST " & _
        " LEFT JOIN XTI_BASICINFO ON MTI_TEST.PATIENT_NO = XTI_BASICINFO.PATIENT_NO) " & _
        " LEFT JOIN MTI_HSP ON (MTI_TEST.PATIENT_NO = MTI_HSP.PATIENT_NO)" & _
        "   AND (MTI_TEST.HSP_HISTORY_NO = MTI_HSP.HSP_HISTORY_NO)) " & _
        " LEFT JOIN MTI_CH ON (MTI_TEST.PATIENT_NO = MTI_CH.PATIENT_NO)" & _
        "   AND (MTI_TEST.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO)" & _
        "   AND (MTI_TEST.CH_NO = MTI_CH.CH_NO)) " & _
        " LEFT JOIN MTM_TEST_DIV ON MTI_TEST.TEST_DIV = MTM_TEST_DIV.TEST_DIV_CD " & _
        " WHERE MTI_TEST.PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' 貸出情報
    ''' </summary>
    Public Const sqlLENDITM_CHK_REC As String = _
        "SELECT  " & _
        "  MTI_LENDITM.PATIENT_NO," & _
        "  MTI_LENDITM.HSP_HISTORY_NO," & _
        "  MTI_LENDITM.CH_NO," & _
        "  MTI_LENDITM.RECORD_COUNT," & _
        "  MTI_LENDITM.RECORD_RECEIPT_DT," & _
        "  MTI_LENDITM.RECORD_RECIPIENT_CD," & _
        "  MTI_LENDITM.RECORD_KEEPLCT_CD," & _
        "  MTI_LENDITM.RECORD_ARG_STATUS_CD," & _
        "  MTI_LENDITM.RECORD_MNGSTATUS_CD," & _
        "  MTI_LENDITM.SUMMARY_COUNT," & _
        "  MTI_LENDITM.SUMMARY_RECEIPT_DT," & _
        "  MTI_LENDITM.SUMMARY_KEEPLCT_CD," & _
        "  MTI_LENDITM.SUMMARY_MAKER_CD," & _
        "  MTI_LENDITM.SUMMARY_MNGSTATUS_CD," & _
        "  MTI_LENDITM.OTHER1_COUNT," & _
        "  MTI_LENDITM.OTHER1_RECEIPT_DT," & _
        "  MTI_LENDITM.OTHER1_KEEPLCT_CD," & _
        "  MTI_LENDITM.OTHER1_MNGSTATUS_CD," & _
        "  MTI_LENDITM.OTHER2_COUNT," & _
        "  MTI_LENDITM.OTHER2_RECEIPT_DT," & _
        "  MTI_LENDITM.OTHER2_KEEPLCT_CD," & _
        "  MTI_LENDITM.OTHER2_MNGSTATUS_CD," & _
        "  MTI_LENDITM.OTHER3_COUNT," & _
        "  MTI_LENDITM.OTHER3_RECEIPT_DT," & _
        "  MTI_LENDITM.OTHER3_KEEPLCT_CD," & _
        "  MTI_LENDITM.OTHER3_MNGSTATUS_CD," & _
        "  MTI_LENDITM.SUMMARY_APPROVAL_DT," & _
        "  MTM_LENDITEM_MNGSTATUS_KARTE.FIXED_CD1 AS KARUTE_FIXED_CD1," & _
        "  MTM_LENDITEM_MNGSTATUS_KARTE.MNGSTATUS_NM AS KARUTE_MNGSTATUS_NM," & _
        "  MTM_LENDITEM_MNGSTATUS_SUMMARY.FIXED_CD1 AS SUMMARY_FIXED_CD1," & _
        "  MTM_LENDITEM_MNGSTATUS_SUMMARY.MNGSTATUS_NM AS SUMMARY_MNGSTATUS_NM," & _
        "  MTM_LENDITEM_MNGSTATUS_OTHER1.FIXED_CD1 as OTHER1_FIXED_CD1," & _
        "  MTM_LENDITEM_MNGSTATUS_OTHER1.MNGSTATUS_NM AS OTHER1_MNGSTATUS_NM," & _
        "  MTM_LENDITEM_MNGSTATUS_OTHER2.FIXED_CD1 as OTHER2_FIXED_CD1," & _
        "  MTM_LENDITEM_MNGSTATUS_OTHER2.MNGSTATUS_NM as OTHER2_MNGSTATUS_NM," & _
        "  MTM_LENDITEM_MNGSTATUS_OTHER3.FIXED_CD1 as OTHER3_FIXED_CD1," & _
        "  MTM_LENDITEM_MNGSTATUS_OTHER3.MNGSTATUS_NM as OTHER3_MNGSTATUS_NM," & _
        "  XTM_STAFF.STAFF_NM" & _
        " FROM MTI_LENDITM" & _
        " LEFT JOIN " & _
        "     (SELECT MTM_LENDITEM_MNGSTATUS.FIXED_CD1, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_NM, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_CD" & _
        "      FROM MTM_LENDITEM_MNGSTATUS WHERE MTM_LENDITEM_MNGSTATUS.LENDITEM_CD ='1') AS MTM_LENDITEM_MNGSTATUS_KARTE" & _
        "  ON (MTI_LENDITM.RECORD_MNGSTATUS_CD = MTM_LENDITEM_MNGSTATUS_KARTE.MNGSTATUS_CD)" & _
        " LEFT JOIN " & _
        "     (SELECT MTM_LENDITEM_MNGSTATUS.FIXED_CD1, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_NM, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_CD" & _
        "     FROM MTM_LENDITEM_MNGSTATUS WHERE MTM_LENDITEM_MNGSTATUS.LENDITEM_CD = '2') AS MTM_LENDITEM_MNGSTATUS_SUMMARY" & _
        "  ON (MTI_LENDITM.SUMMARY_MNGSTATUS_CD = MTM_LENDITEM_MNGSTATUS_SUMMARY.MNGSTATUS_CD)" & _
        " LEFT JOIN " & _
        "     (SELECT MTM_LENDITEM_MNGSTATUS.FIXED_CD1, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_NM, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_CD" & _
        "     FROM MTM_LENDITEM_MNGSTATUS WHERE MTM_LENDITEM_MNGSTATUS.LENDITEM_CD = '3') AS MTM_LENDITEM_MNGSTATUS_OTHER1" & _
        "  ON (MTI_LENDITM.OTHER1_MNGSTATUS_CD = MTM_LENDITEM_MNGSTATUS_OTHER1.MNGSTATUS_CD)" & _
        " LEFT JOIN " & _
        "     (SELECT MTM_LENDITEM_MNGSTATUS.FIXED_CD1, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_NM, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_CD" & _
        "     FROM MTM_LENDITEM_MNGSTATUS WHERE MTM_LENDITEM_MNGSTATUS.LENDITEM_CD = '4') AS MTM_LENDITEM_MNGSTATUS_OTHER2" & _
        "  ON (MTI_LENDITM.OTHER2_MNGSTATUS_CD = MTM_LENDITEM_MNGSTATUS_OTHER2.MNGSTATUS_CD)" & _
        " LEFT JOIN " & _
        "     (SELECT MTM_LENDITEM_MNGSTATUS.FIXED_CD1, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_NM, MTM_LENDITEM_MNGSTATUS.MNGSTATUS_CD" & _
        "     FROM MTM_LENDITEM_MNGSTATUS WHERE MTM_LENDITEM_MNGSTATUS.LENDITEM_CD = '5') AS MTM_LENDITEM_MNGSTATUS_OTHER3" & _
        "  ON (MTI_LENDITM.OTHER3_MNGSTATUS_CD = MTM_LENDITEM_MNGSTATUS_OTHER3.MNGSTATUS_CD)" & _
        " LEFT JOIN XTM_STAFF ON (MTI_LENDITM.SUMMARY_MAKER_CD = XTM_STAFF.STAFF_CD)" & _
        " WHERE MTI_LENDITM.PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' 医療費控除
    ''' </summary>
    Public Const sqlMED_COST_CHK_REC As String = _
        "SELECT " & _
        " MTI_MED_COST.PATIENT_NO," & _
        " MTI_MED_COST.HSP_HISTORY_NO," & _
        " MTI_MED_COST.CH_NO," & _
        " MTI_MED_COST.MED_COST01," & _
        " MTI_MED_COST.MED_COST02," & _
        " MTI_MED_COST.MED_COST03," & _
        " MTI_MED_COST.MED_COST04," & _
        " MTI_MED_COST.MED_COST05," & _
        " MTI_MED_COST.MED_COST06," & _
        " MTI_MED_COST.MED_COST07," & _
        " MTI_MED_COST.MED_COST08," & _
        " MTI_MED_COST.MED_COST09," & _
        " MTI_MED_COST.MED_COST10," & _
        " MTI_MED_COST.MED_COST11," & _
        " MTI_MED_COST.MED_COST12," & _
        " MTI_MED_COST.MED_COST13," & _
        " MTI_MED_COST.MED_COST14," & _
        " MTI_MED_COST.MED_COST15," & _
        " MTI_MED_COST.MED_COST16," & _
        " MTI_MED_COST.MED_COST17," & _
        " MTI_MED_COST.MED_COST18," & _
        " MTI_MED_COST.MED_COST19," & _
        " MTI_MED_COST.MED_COST20," & _
        " MTI_MED_COST.MED_COST21," & _
        " MTI_MED_COST.MED_COST22," & _
        " MTI_MED_COST.MED_COST23," & _
        " MTI_MED_COST.MED_COST24," & _
        " MTI_MED_COST.MED_COST25," & _
        " MTI_MED_COST.MED_COST26," & _
        " MTI_MED_COST.MED_COST27," & _
        " MTI_MED_COST.MED_COST28," & _
        " MTI_MED_COST.MED_COST29," & _
        " MTI_MED_COST.MED_COST30," & _
        " MTI_MED_COST.MED_COST31," & _
        " MTI_MED_COST.MED_COST32," & _
        " MTI_MED_COST.MED_COST33," & _
        " MTI_MED_COST.MED_COST34," & _
        " MTI_MED_COST.MED_COST35," & _
        " MTI_MED_COST.MED_COST36," & _
        " MTI_MED_COST.MED_COST37," & _
        " MTI_MED_COST.MED_COST38," & _
        " MTI_MED_COST.MED_COST39," & _
        " MTI_MED_COST.MED_COST40," & _
        " MTI_MED_COST.MED_COST41," & _
        " MTI_MED_COST.MED_COST42," & _
        " MTI_MED_COST.MED_COST43," & _
        " MTI_MED_COST.MED_COST44," & _
        " MTI_MED_COST.MED_COST45," & _
        " MTI_HSP.TOTAL_MED_COST" & _
        " FROM MTI_MED_COST " & _
        " LEFT JOIN MTI_HSP ON (MTI_MED_COST.PATIENT_NO = MTI_HSP.PATIENT_NO" & _
        "   AND MTI_MED_COST.HSP_HISTORY_NO = MTI_HSP.HSP_HISTORY_NO)" & _
        " WHERE MTI_MED_COST.PATIENT_NO     = @PATIENT_NO" & _
        " AND MTI_MED_COST.CH_NO = @CH_NO"

    ''' <summary>
    ''' 医療費控除　入退院年月日がMTI_MED_COSTのCH_NO以外・医療費総額：入院統括
    ''' </summary>
    Public Const sqlMED_COST_CHK_CH_REC As String = _
        "SELECT " & _
        " MTI_MED_COST.PATIENT_NO," & _
        " MTI_MED_COST.HSP_HISTORY_NO," & _
        " MTI_MED_COST.CH_NO," & _
        " MTI_MED_COST.MED_COST01," & _
        " MTI_MED_COST.MED_COST02," & _
        " MTI_MED_COST.MED_COST03," & _
        " MTI_MED_COST.MED_COST04," & _
        " MTI_MED_COST.MED_COST05," & _
        " MTI_MED_COST.MED_COST06," & _
        " MTI_MED_COST.MED_COST07," & _
        " MTI_MED_COST.MED_COST08," & _
        " MTI_MED_COST.MED_COST09," & _
        " MTI_MED_COST.MED_COST10," & _
        " MTI_MED_COST.MED_COST11," & _
        " MTI_MED_COST.MED_COST12," & _
        " MTI_MED_COST.MED_COST13," & _
        " MTI_MED_COST.MED_COST14," & _
        " MTI_MED_COST.MED_COST15," & _
        " MTI_MED_COST.MED_COST16," & _
        " MTI_MED_COST.MED_COST17," & _
        " MTI_MED_COST.MED_COST18," & _
        " MTI_MED_COST.MED_COST19," & _
        " MTI_MED_COST.MED_COST20," & _
        " MTI_MED_COST.MED_COST21," & _
        " MTI_MED_COST.MED_COST22," & _
        " MTI_MED_COST.MED_COST23," & _
        " MTI_MED_COST.MED_COST24," & _
        " MTI_MED_COST.MED_COST25," & _
        " MTI_MED_COST.MED_COST26," & _
        " MTI_MED_COST.MED_COST27," & _
        " MTI_MED_COST.MED_COST28," & _
        " MTI_MED_COST.MED_COST29," & _
        " MTI_MED_COST.MED_COST30," & _
        " MTI_MED_COST.MED_COST31," & _
        " MTI_MED_COST.MED_COST32," & _
        " MTI_MED_COST.MED_COST33," & _
        " MTI_MED_COST.MED_COST34," & _
        " MTI_MED_COST.MED_COST35," & _
        " MTI_MED_COST.MED_COST36," & _
        " MTI_MED_COST.MED_COST37," & _
        " MTI_MED_COST.MED_COST38," & _
        " MTI_MED_COST.MED_COST39," & _
        " MTI_MED_COST.MED_COST40," & _
        " MTI_MED_COST.MED_COST41," & _
        " MTI_MED_COST.MED_COST42," & _
        " MTI_MED_COST.MED_COST43," & _
        " MTI_MED_COST.MED_COST44," & _
        " MTI_MED_COST.MED_COST45," & _
        " MTI_CH.TOTAL_MED_COST" & _
        " FROM MTI_MED_COST " & _
        " LEFT JOIN MTI_CH ON " & _
        " (MTI_MED_COST.PATIENT_NO = MTI_CH.PATIENT_NO" & _
        "   AND MTI_MED_COST.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO" & _
        "   AND MTI_MED_COST.CH_NO = MTI_CH.CH_NO)" & _
        " WHERE MTI_MED_COST.PATIENT_NO     = @PATIENT_NO" & _
        " AND MTI_MED_COST.CH_NO <> @CH_NO"

    ''' <summary>
    ''' クリニカルパス
    ''' </summary>
    Public Const sqlMTIPATH_CHK_REC As String = _
        "SELECT " & _
        "  MTI_PATH.PATIENT_NO," & _
        "  MTI_PATH.HSP_HISTORY_NO," & _
        "  MTI_PATH.CH_NO," & _
        "  MTI_PATH.PATH_SERIAL_NO," & _
        "  MTI_PATH.PATH_CD," & _
        "  MTI_PATH.START_DT AS PATH_START_DT," & _
        "  MTI_PATH.END_DT AS PATH_END_DT," & _
        "  MTI_PATH.DOCTOR_CD," & _
        "  MTI_PATH.VARIANCE_DAY," & _
        "  MTI_PATH.CHK_CD," & _
        "  MTI_PATH.TYPE_CD," & _
        "  MTI_PATH.REASON1_CD," & _
        "  MTI_PATH.REASON2_CD," & _
        "  MTI_PATH.REASON3_CD," & _
        "  MTI_PATH.REASON4_CD," & _
        "  MTI_PATH.REMARKS," & _
        "  MTI_PATH.LASTUPDUSER_CD," & _
        "  MTI_PATH.LASTUPD_DT," & _
        "  MTM_PATH.PATH_NM," & _
        "  XTM_STAFF.STAFF_NM," & _
        "  MTM_VARIANCE_TYPE.VARIANCE_TYPE_NM," & _
        "  MTM_VARIANCE_CHK.VARIANCE_CHK_NM," & _
        "  REASON1.REASON_NM AS REASON1_NM," & _
        "  REASON2.REASON_NM AS REASON2_NM," & _
        "  REASON3.REASON_NM AS REASON3_NM," & _
        "  REASON4.REASON_NM AS REASON4_NM," & _
        "  MTI_HSP.HSP_DT," & _
        "  MTI_HSP.OUT_HSP_DT," & _
        "  MTI_CH.START_DT AS CH_START_DT," & _
        "  MTI_CH.END_DT AS CH_END_DT" & _
        " FROM MTI_PATH" & _
        " LEFT OUTER JOIN MTM_PATH" & _
        " ON (MTI_PATH.PATH_CD = MTM_PATH.PATH_CD)" & _
        " LEFT OUTER JOIN XTM_STAFF" & _
        " ON (MTI_PATH.DOCTOR_CD = XTM_STAFF.STAFF_CD)" & _
        " LEFT OUTER JOIN MTM_VARIANCE_TYPE" & _
        " ON (MTI_PATH.TYPE_CD = MTM_VARIANCE_TYPE.VARIANCE_TYPE_CD)" & _
        " LEFT OUTER JOIN MTM_VARIANCE_CHK" & _
        " ON (MTI_PATH.CHK_CD = MTM_VARIANCE_CHK.VARIANCE_CHK_CD)" & _
        " LEFT OUTER JOIN MTM_VARIANCE_REASON REASON1" & _
        " ON (MTI_PATH.REASON1_CD = REASON1.REASON_CD)" & _
        " LEFT OUTER JOIN MTM_VARIANCE_REASON REASON2" & _
        " ON (MTI_PATH.REASON2_CD = REASON2.REASON_CD)" & _
        " LEFT OUTER JOIN MTM_VARIANCE_REASON REASON3" & _
        " ON (MTI_PATH.REASON3_CD = REASON3.REASON_CD)" & _
        " LEFT OUTER JOIN MTM_VARIANCE_REASON REASON4" & _
        " ON (MTI_PATH.REASON4_CD = REASON4.REASON_CD)" & _
        " LEFT OUTER JOIN MTI_HSP" & _
        " ON (MTI_PATH.PATIENT_NO = MTI_HSP.PATIENT_NO" & _
        " AND MTI_PATH.HSP_HISTORY_NO = MTI_HSP.HSP_HISTORY_NO)" & _
        " LEFT OUTER JOIN MTI_CH" & _
        " ON  (MTI_PATH.PATIENT_NO = MTI_CH.PATIENT_NO" & _
        " AND MTI_PATH.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO" & _
        " AND MTI_PATH.CH_NO = MTI_CH.CH_NO)" & _
        " WHERE MTI_PATH.PATIENT_NO     = @PATIENT_NO"

    ''' <summary>
    ''' 入院日数再計算
    ''' </summary>
    Public Const sqlSumHspDays As String = _
        "SELECT SUM(HSP_DAYS) AS CNT" & _
        " FROM MTI_CH" & _
        " LEFT JOIN MTM_HSP_CNL ON MTI_CH.START_CNL_CD = MTM_HSP_CNL.HSP_CNL_CD " & _
        " WHERE (MTI_CH.PATIENT_NO      = @PATIENT_NO" & _
        " AND MTI_CH.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
        " AND ((MTM_HSP_CNL.FIXED_CD2)<>'9'" & _
        " Or (MTM_HSP_CNL.FIXED_CD2) Is Null))"

    '*******************************************************************************
    '*  エラーリスト（既存テーブルからの移植）
    '*******************************************************************************
    ''' <summary>
    ''' 項目Id: ホスト名
    ''' </summary>
    Public Const itmHOST_NM As String = "HOST_NM"

    ''' <summary>
    ''' 項目Id: 連番
    ''' </summary>
    Public Const itmSERIAL_NO As String = "SERIAL_NO"

    ''' <summary>
    ''' 項目Id: 画面ＩＤ
    ''' </summary>
    Public Const itmINFO_NM As String = "INFO_NM"

    ''' <summary>
    ''' 項目Id: 連番
    ''' </summary>
    Public Const itmINFO_SERIAL_NO As String = "INFO_SERIAL_NO"

    ''' <summary>
    ''' 項目Id: エラー区分
    ''' </summary>
    Public Const itmERROR_KBN As String = "ERROR_KBN"

    ''' <summary>
    ''' 項目Id: エラーメッセージ
    ''' </summary>
    Public Const itmERROR_MESSAGE As String = "ERROR_MESSAGE"


    ''' <summary>
    ''' パラメータId: ホスト名
    ''' </summary>
    Public Const prmHOST_NM As String = "@HOST_NM"

    ''' <summary>
    ''' パラメータId: 連番
    ''' </summary>
    Public Const prmSERIAL_NO As String = "@SERIAL_NO"

    ''' <summary>
    ''' パラメータId: 画面名称
    ''' </summary>
    Public Const prmINFO_NM As String = "@INFO_NM"

    ''' <summary>
    ''' パラメータId: 画面連番
    ''' </summary>
    Public Const prmINFO_SERIAL_NO As String = "@INFO_SERIAL_NO"

    ''' <summary>
    ''' パラメータId: エラー区分
    ''' </summary>
    Public Const prmERROR_KBN As String = "@ERROR_KBN"

    ''' <summary>
    ''' パラメータId: エラーメッセージ
    ''' </summary>
    Public Const prmERROR_MESSAGE As String = "@ERROR_MESSAGE"

    ''' <summary>
    ''' 入力サポートリストエラー情報の追加
    ''' </summary>
    Public Const sqlInputErrlist As String = _
        "INSERT INTO MTW_INPUT_CHK (" & _
        " HOST_NM, PATIENT_NO, SERIAL_NO, HSP_HISTORY_NO, CH_NO, INFO_NM, INFO_SERIAL_NO, ERROR_KBN, ERROR_MESSAGE, LASTUPDUSER_CD, LASTUPD_DT ) " & _
        " VALUES (" & _
        "@HOST_NM,@PATIENT_NO,@SERIAL_NO,@HSP_HISTORY_NO,@CH_NO,@INFO_NM,@INFO_SERIAL_NO,@ERROR_KBN,@ERROR_MESSAGE,@LASTUPDUSER_CD,@LASTUPD_DT)"

    ''' <summary>
    ''' 入力サポートリストエラー情報の削除
    ''' </summary>
    Public Const sqlDeleteErrList As String = _
        "DELETE FROM MTW_INPUT_CHK WHERE HOST_NM = @HOST_NM"

    ''' <summary>
    ''' 入力サポートヘッダー行の削除
    ''' </summary>
    Public Const sqlDeleteErrListHeader As String = _
    "DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM"

#Region "MTW_INPUT_CHEK"

    ''' <summary>
    ''' パラメータId: 最終退院年月日
    ''' </summary>
    Public Const prmLASTLEFTHSP_DT As String = "@LASTLEFTHSP_DT"

    ''' <summary>
    ''' パラメータId: 最終更新日時
    ''' </summary>
    Public Const prmLASTUPD_DT As String = "@LASTUPD_DT"

    ''' <summary>
    ''' パラメータId: 最終更新ユーザＩＤ
    ''' </summary>
    Public Const prmLASTUPDUSER_CD As String = "@LASTUPDUSER_CD"

    ''' <summary>
    ''' 基本情報　更新SQL
    ''' </summary>
    Public Const sqlUpdBasicInfo As String = _
        "UPDATE XTI_BASICINFO SET " & _
        " LASTLEFTHSP_DT = @LASTLEFTHSP_DT, " & _
        " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
        " LASTUPD_DT = @LASTUPD_DT" & _
        " WHERE PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' パラメータId: 死亡時年齢
    ''' </summary>
    Public Const prmDEATH_AGE As String = "@DEATH_AGE"

    ''' <summary>
    ''' パラメータId: 死亡時月齢
    ''' </summary>
    Public Const prmDEATH_MONTH_AGE As String = "@DEATH_MONTH_AGE"

    ''' <summary>
    ''' パラメータId: 死亡時日齢
    ''' </summary>
    Public Const prmDEATH_DAY_AGE As String = "@DEATH_DAY_AGE"

    ''' <summary>
    ''' 死亡更新SQL
    ''' </summary>
    Public Const sqlUpdDEATH As String = _
        "UPDATE MTI_DEATH SET  " & _
        "  DEATH_AGE = @DEATH_AGE, " & _
        "  DEATH_MONTH_AGE = @DEATH_MONTH_AGE, " & _
        "  DEATH_DAY_AGE = @DEATH_DAY_AGE, " & _
        "  LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
        "  LASTUPD_DT = @LASTUPD_DT" & _
        " WHERE PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' パラメータId: 項目Id(1)
    ''' </summary>
    Public Const prmFIXED_CD1 As String = "@FIXED_CD1"

    ''' <summary>
    ''' パラメータId: 項目Id(2)
    ''' </summary>
    Public Const prmFIXED_CD2 As String = "@FIXED_CD2"

    ''' <summary>
    ''' パラメータId: 項目Id(9)
    ''' </summary>
    Public Const prmFIXED_CD9 As String = "@FIXED_CD9"

    ''' <summary>
    ''' 入院統括取得
    ''' </summary>
    Public Const sqlSelHspInfo As String = _
        "SELECT " & _
        "MTI_HSP.PATIENT_NO, " & _
        "MTI_HSP.HSP_HISTORY_NO, " & _
        "MTI_HSP.BYOREKI_NO, " & _
        "MTI_HSP.DEPT_CD, " & _
        "MTI_HSP.WARD_CD, " & _
        "MTI_HSP.DOCTOR_CD, " & _
        "MTI_HSP.HSP_CNL_CD, " & _
        "MTI_HSP.READMISSION_FLG, " & _
        "MTI_HSP.HSP_AIM_CD, " & _
        "MTI_HSP.HSP_FORM_CD, " & _
        "MTI_HSP.HSP_DT, " & _
        "MTI_HSP.HSP_TIME, " & _
        "MTI_HSP.HSP_AGE, " & _
        "MTI_HSP.HSP_MONTH_AGE, " & _
        "MTI_HSP.HSP_DAY_AGE, " & _
        "MTI_HSP.OUT_HSP_DT, " & _
        "MTI_HSP.OUT_HSP_TIME, " & _
        "MTI_HSP.OUT_HSP_AGE, " & _
        "MTI_HSP.OUT_HSP_MONTH_AGE, " & _
        "MTI_HSP.OUT_HSP_DAY_AGE, " & _
        "MTI_HSP.OUT_HSP_CNL_CD, " & _
        "MTI_HSP.OUT_HSP_OUTCOME_CD, " & _
        "MTI_HSP.HSP_DAYS, " & _
        "MTI_HSP.CHANGE_DEPT_CHK, " & _
        "MTI_HSP.HOLD_DEPT_CHK, " & _
        "MTI_HSP.TAKE_AMBULANCE_CHK, " & _
        "MTI_HSP.PLAN_EMERGENCY_CD, " & _
        "MTI_HSP.CLINICAL_TRIAL_CHK, " & _
        "MTI_HSP.LAST_SELF_OTHER_HSP_DIV, " & _
        "MTI_HSP.LAST_OUT_HSP_DT, " & _
        "MTI_HSP.DPC_NO, " & _
        "MTI_HSP.TOTAL_MED_COST, " & _
        "MTI_HSP.MED_COST_COUNT, " & _
        "MTI_HSP.EXCLUDE_STATISTICS_FLG, " & _
        "MTI_HSP.SAME_DISEASE_LAST_HSP_DT, " & _
        "MTI_HSP.REMARKS, " & _
        "MTI_HSP.HSP_INFECTION_CHK, " & _
        "MTI_HSP.HSP_FREEITEM1, " & _
        "MTI_HSP.HSP_FREEITEM2, " & _
        "MTI_HSP.HSP_FREEITEM3, " & _
        "MTI_HSP.HSP_FREEITEM4, " & _
        "MTI_HSP.HSP_FREEITEM5, " & _
        "MTI_HSP.HSP_FREEITEM6, " & _
        "MTI_HSP.DISEASE_READMISSION_FLG, " & _
        "MTI_HSP.STATURE, " & _
        "MTI_HSP.WEIGHT, " & _
        "MTI_HSP.TIME_OUT_FLG, " & _
        "MTI_HSP.DATA_CAPTURE_DT, " & _
        "MTI_HSP.NEW_REG_DT, " & _
        "MTI_HSP.LASTUPDUSER_CD, " & _
        "MTI_HSP.LASTUPD_DT " & _
        "FROM MTI_HSP " & _
        "INNER JOIN (SELECT * FROM MTI_CH WHERE OUT_HSP_FLG = -1 ) AS MTI_CH " & _
        "ON (MTI_HSP.PATIENT_NO = MTI_CH.PATIENT_NO" & _
        "   AND MTI_HSP.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO) " & _
        " WHERE MTI_HSP.PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' 入院統括取得　入院・転科通番　取得
    ''' </summary>
    Public Const sqlSelHspCHInfo As String = _
        "SELECT " & _
        " PATIENT_NO,HSP_HISTORY_NO,CH_NO, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG," & _
        " FIXED_CD, START_CNL_CD, HSP_AIM_CD, HSP_FORM_CD, START_DT, START_TIME," & _
        "START_AGE, START_MONTH_AGE, START_DAY_AGE, TAKE_AMBULANCE_CHK," & _
         "PLAN_EMERGENCY_CD, STATURE,WEIGHT, TIME_OUT_FLG, READMISSION_FLG, LAST_OUT_HSP_DT," & _
        "LAST_SELF_OTHER_HSP_DIV, DISEASE_READMISSION_FLG, SAME_DISEASE_LAST_HSP_DT, END_DT," & _
        "END_TIME, END_AGE, END_MONTH_AGE, END_DAY_AGE, END_CNL_CD, END_OUTCOME_CD," & _
        "DEPT_CD, WARD_CD, DOCTOR_CD, BYOREKI_NO" & _
        " FROM " & _
        " (SELECT  " & _
        " PATIENT_NO,HSP_HISTORY_NO,CH_NO, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, MTM_HSP_CNL.FIXED_CD, " & _
        "START_CNL_CD, HSP_AIM_CD,HSP_FORM_CD,START_DT,START_TIME,START_AGE,START_MONTH_AGE," & _
        "START_DAY_AGE,TAKE_AMBULANCE_CHK,PLAN_EMERGENCY_CD,STATURE,WEIGHT,TIME_OUT_FLG," & _
        "READMISSION_FLG,LAST_OUT_HSP_DT,LAST_SELF_OTHER_HSP_DIV,DISEASE_READMISSION_FLG,SAME_DISEASE_LAST_HSP_DT," & _
        "END_DT,END_TIME,END_AGE,END_MONTH_AGE,END_DAY_AGE,END_CNL_CD,END_OUTCOME_CD," & _
        "DEPT_CD,WARD_CD,DOCTOR_CD,BYOREKI_NO " & _
        " FROM MTI_CH LEFT OUTER JOIN MTM_HSP_CNL   " & _
        " ON (MTM_HSP_CNL.HSP_CNL_CD = MTI_CH.START_CNL_CD AND ( MTM_HSP_CNL.FIXED_CD = @FIXED_CD1 OR MTM_HSP_CNL.FIXED_CD = @FIXED_CD9)) " & _
        " WHERE HSP_FLG = -1 AND PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO UNION " & _
        " SELECT  " & _
        " PATIENT_NO,HSP_HISTORY_NO,CH_NO, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, MTM_HSP_CNL.FIXED_CD, " & _
        "START_CNL_CD, HSP_AIM_CD,HSP_FORM_CD,START_DT,START_TIME,START_AGE,START_MONTH_AGE," & _
        "START_DAY_AGE,TAKE_AMBULANCE_CHK,PLAN_EMERGENCY_CD,STATURE,WEIGHT,TIME_OUT_FLG," & _
        "READMISSION_FLG,LAST_OUT_HSP_DT,LAST_SELF_OTHER_HSP_DIV,DISEASE_READMISSION_FLG,SAME_DISEASE_LAST_HSP_DT," & _
        "END_DT,END_TIME,END_AGE,END_MONTH_AGE,END_DAY_AGE,END_CNL_CD,END_OUTCOME_CD," & _
        "DEPT_CD,WARD_CD,DOCTOR_CD,BYOREKI_NO " & _
        " FROM MTI_CH LEFT OUTER JOIN MTM_HSP_CNL   " & _
        " ON (MTM_HSP_CNL.HSP_CNL_CD = MTI_CH.START_CNL_CD  AND ( MTM_HSP_CNL.FIXED_CD = @FIXED_CD1 OR MTM_HSP_CNL.FIXED_CD = @FIXED_CD9)) " & _
        " WHERE OUT_HSP_FLG = -1 AND PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO UNION " & _
        " SELECT  " & _
        " PATIENT_NO,HSP_HISTORY_NO,CH_NO, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, MTM_HSP_CNL.FIXED_CD, " & _
        "START_CNL_CD, HSP_AIM_CD,HSP_FORM_CD,START_DT,START_TIME,START_AGE,START_MONTH_AGE," & _
        "START_DAY_AGE,TAKE_AMBULANCE_CHK,PLAN_EMERGENCY_CD,STATURE,WEIGHT,TIME_OUT_FLG," & _
        "READMISSION_FLG,LAST_OUT_HSP_DT,LAST_SELF_OTHER_HSP_DIV,DISEASE_READMISSION_FLG,SAME_DISEASE_LAST_HSP_DT," & _
        "END_DT,END_TIME,END_AGE,END_MONTH_AGE,END_DAY_AGE,END_CNL_CD,END_OUTCOME_CD," & _
        "DEPT_CD,WARD_CD,DOCTOR_CD,BYOREKI_NO " & _
        " FROM MTI_CH LEFT OUTER JOIN MTM_HSP_CNL   " & _
        " ON (MTM_HSP_CNL.HSP_CNL_CD = MTI_CH.START_CNL_CD  AND ( MTM_HSP_CNL.FIXED_CD = @FIXED_CD1 OR MTM_HSP_CNL.FIXED_CD = @FIXED_CD9)) " & _
        " WHERE MAIN_DPM_FLG = -1 AND PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO UNION " & _
        " SELECT  " & _
        " PATIENT_NO,HSP_HISTORY_NO,CH_NO, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, MTM_HSP_CNL.FIXED_CD, " & _
        "START_CNL_CD, HSP_AIM_CD,HSP_FORM_CD,START_DT,START_TIME,START_AGE,START_MONTH_AGE," & _
        "START_DAY_AGE,TAKE_AMBULANCE_CHK,PLAN_EMERGENCY_CD,STATURE,WEIGHT,TIME_OUT_FLG," & _
        "READMISSION_FLG,LAST_OUT_HSP_DT,LAST_SELF_OTHER_HSP_DIV,DISEASE_READMISSION_FLG,SAME_DISEASE_LAST_HSP_DT," & _
        "END_DT,END_TIME,END_AGE,END_MONTH_AGE,END_DAY_AGE,END_CNL_CD,END_OUTCOME_CD," & _
        "DEPT_CD,WARD_CD,DOCTOR_CD,BYOREKI_NO " & _
        " FROM MTI_CH LEFT OUTER JOIN MTM_HSP_CNL   " & _
        " ON (MTM_HSP_CNL.HSP_CNL_CD = MTI_CH.START_CNL_CD   AND ( MTM_HSP_CNL.FIXED_CD = @FIXED_CD1 OR MTM_HSP_CNL.FIXED_CD = @FIXED_CD9)) " & _
        " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO ) AS MTI_CH" & _
        " ORDER BY PATIENT_NO, HSP_HISTORY_NO, CH_NO"


    ''' <summary>
    ''' パラメータId:　入院経路コード
    ''' </summary>
    Public Const prmHSP_CNL_CD As String = "@HSP_CNL_CD"

    ''' <summary>
    ''' パラメータId:　入院目的コード
    ''' </summary>
    Public Const prmHSP_AIM_CD As String = "@HSP_AIM_CD"

    ''' <summary>
    ''' パラメータId:　入院形態コード
    ''' </summary>
    Public Const prmHSP_FORM_CD As String = "@HSP_FORM_CD"

    ''' <summary>
    ''' パラメータId:　入院年月日
    ''' </summary>
    Public Const prmHSP_DT As String = "@HSP_DT"
    ''' <summary>
    ''' パラメータId:　入院時刻
    ''' </summary>
    Public Const prmHSP_TIME As String = "@HSP_TIME"

    ''' <summary>
    ''' パラメータId:　入院時年齢
    ''' </summary>
    Public Const prmHSP_AGE As String = "@HSP_AGE"

    ''' <summary>
    ''' パラメータId:　入院時月齢
    ''' </summary>
    Public Const prmHSP_MONTH_AGE As String = "@HSP_MONTH_AGE"

    ''' <summary>
    ''' パラメータId:　入院時日齢
    ''' </summary>
    Public Const prmHSP_DAY_AGE As String = "@HSP_DAY_AGE"

    ''' <summary>
    ''' パラメータId:　救急車有無
    ''' </summary>
    Public Const prmTAKE_AMBULANCE_CHK As String = "@TAKE_AMBULANCE_CHK"

    ''' <summary>
    ''' パラメータId:　予定救急区分コード
    ''' </summary>
    Public Const prmPLAN_EMERGENCY_CD As String = "@PLAN_EMERGENCY_CD"

    ''' <summary>
    ''' パラメータId:　身長
    ''' </summary>
    Public Const prmSTATURE As String = "@STATURE"

    ''' <summary>
    ''' パラメータId:　体重
    ''' </summary>
    Public Const prmWEIGHT As String = "@WEIGHT"

    ''' <summary>
    ''' パラメータId:　時効フラグ
    ''' </summary>
    Public Const prmTIME_OUT_FLG As String = "@TIME_OUT_FLG"

    ''' <summary>
    ''' パラメータId:　再入院フラグ
    ''' </summary>
    Public Const prmREADMISSION_FLG As String = "@READMISSION_FLG"

    ''' <summary>
    ''' パラメータId:　前々回退院年月日
    ''' </summary>
    Public Const prmLAST_OUT_HSP_DT As String = "@LAST_OUT_HSP_DT"

    ''' <summary>
    ''' パラメータId:　前回自他院転院区分
    ''' </summary>
    Public Const prmLAST_SELF_OTHER_HSP_DIV As String = "@LAST_SELF_OTHER_HSP_DIV"

    ''' <summary>
    ''' パラメータId:　疾病再入院フラグ
    ''' </summary>
    Public Const prmDISEASE_READMISSION_FLG As String = "@DISEASE_READMISSION_FLG"

    ''' <summary>
    ''' パラメータId:　同一疾病前回入院年月日
    ''' </summary>
    Public Const prmSAME_DISEASE_LAST_HSP_DT As String = "@SAME_DISEASE_LAST_HSP_DT"

    ''' <summary>
    ''' パラメータId:　退院年月日
    ''' </summary>
    Public Const prmOUT_HSP_DT As String = "@OUT_HSP_DT"

    ''' <summary>
    ''' パラメータId:　退院時刻
    ''' </summary>
    Public Const prmOUT_HSP_TIME As String = "@OUT_HSP_TIME"

    ''' <summary>
    ''' パラメータId:　退院時年齢
    ''' </summary>
    Public Const prmOUT_HSP_AGE As String = "@OUT_HSP_AGE"

    ''' <summary>
    ''' パラメータId:　退院時月齢
    ''' </summary>
    Public Const prmOUT_HSP_MONTH_AGE As String = "@OUT_HSP_MONTH_AGE"

    ''' <summary>
    ''' パラメータId:　退院時日齢
    ''' </summary>
    Public Const prmOUT_HSP_DAY_AGE As String = "@OUT_HSP_DAY_AGE"

    ''' <summary>
    ''' パラメータId:　退院経路コード
    ''' </summary>
    Public Const prmOUT_HSP_CNL_CD As String = "@OUT_HSP_CNL_CD"

    ''' <summary>
    ''' パラメータId:　退院転帰コード
    ''' </summary>
    Public Const prmOUT_HSP_OUTCOME_CD As String = "@OUT_HSP_OUTCOME_CD"

    ''' <summary>
    ''' パラメータId:　診療科コード
    ''' </summary>
    Public Const prmDEPT_CD As String = "@DEPT_CD"

    ''' <summary>
    ''' パラメータId:　病棟コード
    ''' </summary>
    Public Const prmWARD_CD As String = "@WARD_CD"

    ''' <summary>
    ''' パラメータId:　主治医コード
    ''' </summary>
    Public Const prmDOCTOR_CD As String = "@DOCTOR_CD"

    ''' <summary>
    ''' パラメータId:　病歴番号
    ''' </summary>
    Public Const prmBYOREKI_NO As String = "@BYOREKI_NO"

    ''' <summary>
    ''' パラメータId:　診療科変更チェック
    ''' </summary>
    Public Const prmCHANGE_DEPT_CHK As String = "@CHANGE_DEPT_CHK"

    ''' <summary>
    ''' パラメータId:　保留科チェック
    ''' </summary>
    Public Const prmHOLD_DEPT_CHK As String = "@HOLD_DEPT_CHK"

    ''' <summary>
    ''' 入院統括更新SQL
    ''' </summary>
    Public Const sqlUpdHspCh As String = _
        "UPDATE MTI_HSP SET " & _
        " HSP_CNL_CD = @HSP_CNL_CD, " & _
        " HSP_AIM_CD = @HSP_AIM_CD, " & _
        " HSP_FORM_CD = @HSP_FORM_CD, " & _
        " HSP_DT = @HSP_DT, " & _
        " HSP_TIME = @HSP_TIME, " & _
        " HSP_AGE = @HSP_AGE, " & _
        " HSP_MONTH_AGE = @HSP_MONTH_AGE, " & _
        " HSP_DAY_AGE = @HSP_DAY_AGE, " & _
        " TAKE_AMBULANCE_CHK = @TAKE_AMBULANCE_CHK, " & _
        " PLAN_EMERGENCY_CD = @PLAN_EMERGENCY_CD, " & _
        " STATURE = @STATURE, " & _
        " WEIGHT = @WEIGHT, " & _
        " TIME_OUT_FLG = @TIME_OUT_FLG, " & _
        " READMISSION_FLG = @READMISSION_FLG, " & _
        " LAST_OUT_HSP_DT = @LAST_OUT_HSP_DT, " & _
        " LAST_SELF_OTHER_HSP_DIV = @LAST_SELF_OTHER_HSP_DIV, " & _
        " DISEASE_READMISSION_FLG = @DISEASE_READMISSION_FLG, " & _
        " SAME_DISEASE_LAST_HSP_DT = @SAME_DISEASE_LAST_HSP_DT, " & _
        " OUT_HSP_DT = @OUT_HSP_DT, " & _
        " OUT_HSP_TIME = @OUT_HSP_TIME, " & _
        " OUT_HSP_AGE = @OUT_HSP_AGE, " & _
        " OUT_HSP_MONTH_AGE = @OUT_HSP_MONTH_AGE, " & _
        " OUT_HSP_DAY_AGE = @OUT_HSP_DAY_AGE, " & _
        " OUT_HSP_CNL_CD = @OUT_HSP_CNL_CD, " & _
        " OUT_HSP_OUTCOME_CD = @OUT_HSP_OUTCOME_CD, " & _
        " DEPT_CD = @DEPT_CD, " & _
        " WARD_CD = @WARD_CD, " & _
        " DOCTOR_CD = @DOCTOR_CD, " & _
        " BYOREKI_NO = @BYOREKI_NO, " & _
        " CHANGE_DEPT_CHK = @CHANGE_DEPT_CHK, " & _
        " HOLD_DEPT_CHK = @HOLD_DEPT_CHK, " & _
         " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
        " LASTUPD_DT = @LASTUPD_DT " & _
        " WHERE PATIENT_NO = @PATIENT_NO " & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO"

    ''' <summary>
    ''' 入院統括更新SQL  入院日数再計算
    ''' </summary>
    Public Const sqlUpdHspInDay As String = _
        "UPDATE MTI_HSP SET " & _
        " HSP_DAYS = @HSP_DAYS, " & _
        " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
        " LASTUPD_DT = @LASTUPD_DT " & _
        " WHERE PATIENT_NO = @PATIENT_NO " & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO"

    ''' <summary>
    ''' パラメータId:　疾病レコード数
    ''' </summary>
    Public Const prmDISEASE_COUNT As String = "@DISEASE_COUNT"

    ''' <summary>
    ''' パラメータId:　手術レコード数
    ''' </summary>
    Public Const prmOPE_COUNT As String = "@OPE_COUNT"

    ''' <summary>
    ''' パラメータId:　処置レコード数
    ''' </summary>
    Public Const prmCARE_COUNT As String = "@CARE_COUNT"

    ''' <summary>
    ''' パラメータId:　検査レコード数
    ''' </summary>
    Public Const prmTEST_COUNT As String = "@TEST_COUNT"

    ''' <summary>
    ''' パラメータId:　退院時要約レコード数
    ''' </summary>
    Public Const prmASST_ITM1_COUNT As String = "@ASST_ITM1_COUNT"

    ''' <summary>
    ''' パラメータId:　他医療レコード数
    ''' </summary>
    Public Const prmASST_ITM2_COUNT As String = "@ASST_ITM2_COUNT"

    ''' <summary>
    ''' パラメータId:　分娩レコード数
    ''' </summary>
    Public Const prmCB_COUNT As String = "@CB_COUNT"

    ''' <summary>
    ''' パラメータId:　救急情報レコード数
    ''' </summary>
    Public Const prmEMERGENCY_COUNT As String = "@EMERGENCY_COUNT"

    ''' <summary>
    ''' パラメータId:　他科受診レコード数
    ''' </summary>
    Public Const prmOTHER_DEPT_COUNT As String = "@OTHER_DEPT_COUNT"

    ''' <summary>
    ''' パラメータId:　医療費控除レコード数
    ''' </summary>
    Public Const prmMED_COST_COUNT As String = "@MED_COST_COUNT"

    ''' <summary>
    ''' パラメータId:　クリニカルパスレコード数
    ''' </summary>
    Public Const prmPATH_COUNT As String = "@PATH_COUNT"

    ''' <summary>
    ''' パラメータId:　入院日数
    ''' </summary>
    Public Const prmHSP_DAYS As String = "@HSP_DAYS"

    ''' <summary>
    ''' パラメータId:　入院時年齢
    ''' </summary>
    Public Const prmSTART_AGE As String = "@START_AGE"

    ''' <summary>
    ''' パラメータId:　入院時月齢
    ''' </summary>
    Public Const prmSTART_MONTH_AGE As String = "@START_MONTH_AGE"

    ''' <summary>
    ''' パラメータId:　入院時日齢
    ''' </summary>
    Public Const prmSTART_DAY_AGE As String = "@START_DAY_AGE"

    ''' <summary>
    ''' パラメータId:　退院時年齢
    ''' </summary>
    Public Const prmEND_AGE As String = "@END_AGE"

    ''' <summary>
    ''' パラメータId:　退院時月齢
    ''' </summary>
    Public Const prmEND_MONTH_AGE As String = "@END_MONTH_AGE"

    ''' <summary>
    ''' パラメータId:　退院時日齢
    ''' </summary>
    Public Const prmEND_DAY_AGE As String = "@END_DAY_AGE"

    ''' <summary>
    ''' 入院・転科通番更新(年齢)　更新SQL
    ''' </summary>
    Public Const sqlUpdChAge As String = _
        "UPDATE MTI_CH SET " & _
        " START_AGE = @START_AGE, " & _
        " START_MONTH_AGE = @START_MONTH_AGE, " & _
        " START_DAY_AGE = @START_DAY_AGE, " & _
        " END_AGE = @END_AGE, " & _
        " END_MONTH_AGE = @END_MONTH_AGE, " & _
        " END_DAY_AGE = @END_DAY_AGE, " & _
        " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
        " LASTUPD_DT = @LASTUPD_DT " & _
        " WHERE PATIENT_NO = @PATIENT_NO " & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
        " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' 入院・転科通番更新(入院日数)　更新SQL
    ''' </summary>
    Public Const sqlUpdChInDay As String = _
        "UPDATE MTI_CH SET " & _
        " HSP_DAYS = @HSP_DAYS, " & _
        " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
        " LASTUPD_DT = @LASTUPD_DT " & _
        " WHERE PATIENT_NO = @PATIENT_NO " & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
        " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' 入院・転科通番更新(レコード数)　更新SQL
    ''' </summary>
    Public Const sqlUpdChRecordSu As String = _
        "UPDATE MTI_CH SET " & _
        " DISEASE_COUNT = @DISEASE_COUNT, " & _
        " OPE_COUNT = @OPE_COUNT, " & _
        " CARE_COUNT = @CARE_COUNT, " & _
        " TEST_COUNT = @TEST_COUNT, " & _
        " ASST_ITM1_COUNT = @ASST_ITM1_COUNT, " & _
        " ASST_ITM2_COUNT = @ASST_ITM2_COUNT, " & _
        " CB_COUNT = @CB_COUNT, " & _
        " EMERGENCY_COUNT = @EMERGENCY_COUNT, " & _
        " OTHER_DEPT_COUNT = @OTHER_DEPT_COUNT, " & _
        " MED_COST_COUNT = @MED_COST_COUNT, " & _
        " PATH_COUNT = @PATH_COUNT, " & _
        " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
        " LASTUPD_DT = @LASTUPD_DT " & _
        " WHERE PATIENT_NO = @PATIENT_NO " & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
        " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' パラメータId:　手術ナレーティブグループコード
    ''' </summary>
    Public Const prmA_GRP_CD As String = "@A_GRP_CD"

    ''' <summary>
    ''' パラメータId:　医科入院疾病名コード
    ''' </summary>
    Public Const prmB_GRP_CD As String = "@B_GRP_CD"

    ''' <summary>
    ''' パラメータId:　死亡時疾患グループコード
    ''' </summary>
    Public Const prmDEATH_GRP_CD As String = "@DEATH_GRP_CD"

    ''' <summary>
    ''' パラメータId:　300疾病分類コード
    ''' </summary>
    Public Const prmGRP300_CD As String = "@GRP300_CD"

    ''' <summary>
    ''' 疾病・死因コードグループ　更新SQL
    ''' </summary>
    Public Const sqlUpdDiseaseGrp As String = _
        "UPDATE MTI_DISEASE SET " & _
        " L_GRP_CD = @L_GRP_CD, " & _
        " M_GRP_CD = @M_GRP_CD, " & _
        " S_GRP_CD = @S_GRP_CD, " & _
        " GRP300_CD = @GRP300_CD, " & _
        " A_GRP_CD = @A_GRP_CD, " & _
        " B_GRP_CD = @B_GRP_CD, " & _
        " C_GRP_CD = @C_GRP_CD, " & _
        " DEATH_GRP_CD = @DEATH_GRP_CD, " & _
        " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
        " LASTUPD_DT = @LASTUPD_DT " & _
        " WHERE PATIENT_NO = @PATIENT_NO " & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
        " AND CH_NO = @CH_NO " & _
        " AND DISEASE_SERIAL_NO = @DISEASE_SERIAL_NO"

    ''' <summary>
    ''' パラメータId:　年齢
    ''' </summary>
    Public Const prmOPE_AGE As String = "@OPE_AGE"

    ''' <summary>
    ''' パラメータId:　月齢
    ''' </summary>
    Public Const prmOPE_MONTH_AGE As String = "@OPE_MONTH_AGE"

    ''' <summary>
    ''' パラメータId:　日齢
    ''' </summary>
    Public Const prmOPE_DAY_AGE As String = "@OPE_DAY_AGE"

    ''' <summary>
    ''' パラメータId:　術後日数
    ''' </summary>
    Public Const prmAFTER_OPE_DAYS As String = "@AFTER_OPE_DAYS"

    ''' <summary>
    ''' パラメータId:　術前日数
    ''' </summary>
    Public Const prmPRE_OPE_DAYS As String = "@PRE_OPE_DAYS"

    ''' <summary>
    ''' 手術情報（グループ）　更新SQL
    ''' </summary>
    Public Const sqlUpdOpeGrp As String = _
        "UPDATE MTI_OPE SET " & _
        " L_GRP_CD = @L_GRP_CD, " & _
        " M_GRP_CD = @M_GRP_CD, " & _
        " DIGS3_GRP_CD = @DIGS3_GRP_CD, " & _
        " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
        " LASTUPD_DT = @LASTUPD_DT " & _
        " WHERE PATIENT_NO = @PATIENT_NO " & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
        " AND CH_NO = @CH_NO " & _
        " AND OPE_SERIAL_NO = @OPE_SERIAL_NO"

    ''' <summary>
    ''' 手術情報（各種計算結果）　更新SQL
    ''' </summary>
    Public Const sqlUpdOpeCalc As String = _
        "UPDATE MTI_OPE SET " & _
        " OPE_AGE = @OPE_AGE, " & _
        " OPE_MONTH_AGE = @OPE_MONTH_AGE, " & _
        " OPE_DAY_AGE = @OPE_DAY_AGE, " & _
        " AFTER_OPE_DAYS = @AFTER_OPE_DAYS, " & _
        " PRE_OPE_DAYS = @PRE_OPE_DAYS, " & _
        " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
        " LASTUPD_DT = @LASTUPD_DT " & _
        " WHERE PATIENT_NO = @PATIENT_NO " & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
        " AND CH_NO = @CH_NO " & _
        " AND OPE_SERIAL_NO = @OPE_SERIAL_NO"

    ''' <summary>
    ''' パラメータId:　処置情報連番
    ''' </summary>
    Public Const prmCARE_SERIAL_NO As String = "@CARE_SERIAL_NO"

    ''' <summary>
    ''' 処置情報（グループ）　更新SQL
    ''' </summary>
    Public Const sqlUpdCareGrp As String = _
        "UPDATE MTI_CARE SET " & _
        " L_GRP_CD = @L_GRP_CD, " & _
        " M_GRP_CD = @M_GRP_CD, " & _
        " DIGS3_GRP_CD = @DIGS3_GRP_CD, " & _
        " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
        " LASTUPD_DT = @LASTUPD_DT " & _
        " WHERE PATIENT_NO = @PATIENT_NO " & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
        " AND CH_NO = @CH_NO " & _
        " AND CARE_SERIAL_NO = @CARE_SERIAL_NO"

    ''' <summary>
    ''' パラメータId:　検査項目分類コード
    ''' </summary>
    Public Const prmL_GRP_CD As String = "@L_GRP_CD"

    ''' <summary>
    ''' パラメータId:　検査項目分類コード3桁
    ''' </summary>
    Public Const prmDIGS3_GRP_CD As String = "@DIGS3_GRP_CD"

    ''' <summary>
    ''' パラメータId:　検査情報連番
    ''' </summary>
    Public Const prmTEST_SERIAL_NO As String = "@TEST_SERIAL_NO"

    ''' <summary>
    ''' 検査情報（グループ）　更新SQL
    ''' </summary>
    Public Const sqlUpdTestGrp As String = _
        "UPDATE MTI_TEST SET " & _
        " L_GRP_CD = @L_GRP_CD, " & _
        " M_GRP_CD = @M_GRP_CD, " & _
        " DIGS3_GRP_CD = @DIGS3_GRP_CD, " & _
        " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
        " LASTUPD_DT = @LASTUPD_DT " & _
        " WHERE PATIENT_NO = @PATIENT_NO " & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
        " AND CH_NO = @CH_NO " & _
        " AND TEST_SERIAL_NO = @TEST_SERIAL_NO"

    ''' <summary>
    ''' パラメータId:　救急情報連番
    ''' </summary>
    Public Const prmEMERGENCY_SERIAL_NO As String = "@EMERGENCY_SERIAL_NO"

    ''' <summary>
    ''' パラメータId:　入室時年齢
    ''' </summary>
    Public Const prmENTERING_AGE As String = "@ENTERING_AGE"

    ''' <summary>
    ''' パラメータId:　入室時月齢
    ''' </summary>
    Public Const prmENTERING_MONTH_AGE As String = "@ENTERING_MONTH_AGE"

    ''' <summary>
    ''' パラメータId:　入室時日齢
    ''' </summary>
    Public Const prmENTERING_DAY_AGE As String = "@ENTERING_DAY_AGE"

    ''' <summary>
    ''' パラメータId:　退室時年齢
    ''' </summary>
    Public Const prmLEAVING_AGE As String = "@LEAVING_AGE"

    ''' <summary>
    ''' パラメータId:　退室時月齢
    ''' </summary>
    Public Const prmLEAVING_MONTH_AGE As String = "@LEAVING_MONTH_AGE"

    ''' <summary>
    ''' パラメータId:　退室時日齢
    ''' </summary>
    Public Const prmLEAVING_DAY_AGE As String = "@LEAVING_DAY_AGE"

    ''' <summary>
    ''' パラメータId:　在室日数
    ''' </summary>
    Public Const prmIN_ROOM_DAYS As String = "@IN_ROOM_DAYS"

    ''' <summary>
    ''' パラメータId:　要措置時間
    ''' </summary>
    Public Const prmMED_REQUIRED_TIME As String = "@MED_REQUIRED_TIME"

    ''' <summary>
    ''' 救急情報　更新SQL
    ''' </summary>
    Public Const sqlUpdEMERGENCY As String = _
        "UPDATE MTI_EMERGENCY SET " & _
        " ENTERING_AGE =@ENTERING_AGE, " & _
        " ENTERING_MONTH_AGE = @ENTERING_MONTH_AGE, " & _
        " ENTERING_DAY_AGE = @ENTERING_DAY_AGE, " & _
        " LEAVING_AGE = @LEAVING_AGE, " & _
        " LEAVING_MONTH_AGE = @LEAVING_MONTH_AGE, " & _
        " LEAVING_DAY_AGE = @LEAVING_DAY_AGE, " & _
        " IN_ROOM_DAYS = @IN_ROOM_DAYS, " & _
        " MED_REQUIRED_TIME = @MED_REQUIRED_TIME, " & _
        " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
        " LASTUPD_DT = @LASTUPD_DT " & _
        " WHERE PATIENT_NO = @PATIENT_NO " & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
        " AND CH_NO = @CH_NO " & _
        " AND EMERGENCY_SERIAL_NO = @EMERGENCY_SERIAL_NO"

    ''' <summary>
    ''' パラメータId:　医療費総額
    ''' </summary>
    Public Const prmTOTAL_MED_COST As String = "@TOTAL_MED_COST"

    ''' <summary>
    ''' 医療費総額（入院統括）　更新SQL
    ''' </summary>
    Public Const sqlUpdHspMedCost As String = _
        "UPDATE MTI_HSP SET " & _
        " TOTAL_MED_COST = @TOTAL_MED_COST, " & _
        " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
        " LASTUPD_DT = @LASTUPD_DT " & _
        " WHERE PATIENT_NO = @PATIENT_NO " & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO"

    ''' <summary>
    ''' 医療費総額（入院・転科通番）　更新SQL
    ''' </summary>
    Public Const sqlUpdChMedCost As String = _
        "UPDATE MTI_CH SET " & _
        " TOTAL_MED_COST = @TOTAL_MED_COST, " & _
        " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
        " LASTUPD_DT = @LASTUPD_DT " & _
        " WHERE PATIENT_NO = @PATIENT_NO " & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
        " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' 分娩情報取得(クレーム情報チェック用)
    ''' </summary>
    Public Const sqlGetCbUpdInfo As String = _
        " SELECT  " & _
        "        MTI_CB.PATIENT_NO," & _
        "        MTI_CB.HSP_HISTORY_NO," & _
        "        MTI_CB.CH_NO," & _
        "        MTI_CB.CB_DT," & _
        "        MTI_CB.CB_AGE," & _
        "        MTI_CB.CB_MONTH_AGE," & _
        "        MTI_CB.CHD_COUNT," & _
        "        XTI_BASICINFO.BIRTH_DT " & _
        " FROM MTI_CB " & _
        " LEFT JOIN XTI_BASICINFO ON (MTI_CB.PATIENT_NO = XTI_BASICINFO.PATIENT_NO) " & _
        " WHERE MTI_CB.PATIENT_NO = @PATIENT_NO"

    ''' <summary>
    ''' パラメータId:　分娩時年齢
    ''' </summary>
    Public Const prmCB_AGE As String = "@CB_AGE"

    ''' <summary>
    ''' パラメータId:　分娩時月齢
    ''' </summary>
    Public Const prmCB_MONTH_AGE As String = "@CB_MONTH_AGE"

    ''' <summary>
    ''' パラメータId:　子供数
    ''' </summary>
    Public Const prmCHD_COUNT As String = "@CHD_COUNT"

    ''' <summary>
    ''' 分娩情報　更新SQL(クレーム情報チェック用)
    ''' </summary>
    Public Const sqlUpdCbUpdInfo As String = _
        " UPDATE MTI_CB SET " & _
        " LASTUPDUSER_CD = @LASTUPDUSER_CD, " & _
        " LASTUPD_DT = @LASTUPD_DT, " & _
        " CB_AGE = @CB_AGE, " & _
        " CB_MONTH_AGE = @CB_MONTH_AGE, " & _
        " CHD_COUNT = @CHD_COUNT" & _
        " WHERE PATIENT_NO = @PATIENT_NO " & _
        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
        " AND CH_NO = @CH_NO"

    ''' <summary>
    ''' パラメータId:　性別コード
    ''' </summary>
    Public Const prmGENDER_CD As String = "@GENDER_CD"

    ''' <summary>
    ''' 分娩情報取得　分娩条件削除(クレーム情報チェック用)
    ''' </summary>
    Public Const sqlGetCbDelInfo As String = _
        " SELECT  " & _
        "        MTI_CB.PATIENT_NO," & _
        "        MTI_CB.HSP_HISTORY_NO," & _
        "        MTI_CB.CH_NO," & _
        "        XTI_BASICINFO.GENDER_CD " & _
        " FROM MTI_CB " & _
        " LEFT JOIN XTI_BASICINFO ON (MTI_CB.PATIENT_NO = XTI_BASICINFO.PATIENT_NO) " & _
        " WHERE MTI_CB.PATIENT_NO = @PATIENT_NO" & _
        " AND XTI_BASICINFO.GENDER_CD = @GENDER_CD"

#End Region

End Class
