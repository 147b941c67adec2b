Namespace XSP

    ''' <summary>
    ''' （説明）コンボボックスの選択肢 (マスタ) の取得
    ''' </summary>
    ''' <remarks>
    ''' 選択肢の種類ごとに、画面が DisplayMember / DisplayMemberEx / ValueMember と読み出しに使う列名で返す。
    ''' 同じマスタを画面ごとに別の名前で呼ぶので、同じ値の別名を持つ。
    ''' </remarks>
    Public Class clsComboCom
        Implements IDisposable

#Region "列挙型"
        ''' <summary>選択肢の種類</summary>
        Public Enum Enum_ComboType
            ''' <summary>がん登録状態 (MTM_CNR_REG_STATUS)</summary>
            eCnrRegStatus = 1
            ''' <summary>
            ''' Members assigned an existing value are extra names for that value. getCombo selects
            ''' on the value, so every alias takes its base member's branch.
            ''' </summary>
            ComCnrRegStatus = eCnrRegStatus
            eCombo34 = eCnrRegStatus
            ''' <summary>登録状況 (MTM_REG_STATUS)</summary>
            REG_STATUS = 2
            ''' <summary>地区 (MTM_AREA)</summary>
            AREA_CD = 3
            ''' <summary>診療科 (MTM_DEPT)</summary>
            DEPT_CD = 4
            ''' <summary>
            ''' Both aliases receive the MTM_DEPT list ordered by DSPORDER.
            ''' </summary>
            eMED_COST_RK_CD = DEPT_CD
            FollowupDEP = DEPT_CD
            ''' <summary>病棟 (MTM_WARD)</summary>
            WARD = 5
            ''' <summary>
            ''' Receives the MTM_WARD list, including the SEVERE_DIV column.
            ''' </summary>
            KAKUNIN_SKMS_JOUKYOU_KPC = WARD
            ''' <summary>医師 (XTM_STAFF の医師)</summary>
            DOCTOR = 6
            ''' <summary>
            ''' These three aliases all receive the doctor-only staff list, not the full staff list
            ''' of REG_PERSON_CD.
            ''' </summary>
            SPE_WARD = DOCTOR
            eMtmDoctor = DOCTOR
            eStaff = DOCTOR
            ''' <summary>職員 (XTM_STAFF)</summary>
            REG_PERSON_CD = 7
            ''' <summary>医師区分 (MTM_DOCTOR_DIV)</summary>
            DOCTOR_DIV = 8
            ''' <summary>
            ''' Receives the MTM_DOCTOR_DIV list.
            ''' </summary>
            NYUIN_GEKA_SNDOU_KOUMOKU = DOCTOR_DIV
            ''' <summary>入院経路 (MTM_HSP_CNL)</summary>
            START_CNL_CD = 9
            ''' <summary>
            ''' Both aliases receive the MTM_HSP_CNL list with its three fixed-code columns.
            ''' </summary>
            ComHspCnlEmpty = START_CNL_CD
            eComboHspCnl = START_CNL_CD
            ''' <summary>退院経路 (MTM_OUT_HSP_CNL)</summary>
            END_CNL_CD = 10
            ''' <summary>
            ''' Receives the MTM_OUT_HSP_CNL list.
            ''' </summary>
            ComOutHspCnlEmpty = END_CNL_CD
            ''' <summary>退院転帰 (MTM_OUT_HSP_OUTCOME)</summary>
            END_OUTCOME_CD = 11
            ''' <summary>
            ''' Receives the MTM_OUT_HSP_OUTCOME list.
            ''' </summary>
            COMOutHspOutComeEmpty = END_OUTCOME_CD
            ''' <summary>予定・緊急 (MTM_PLAN_EMERGENCY)</summary>
            PLAN_EMERGENCY_CD = 12
            ''' <summary>手術の予定・緊急 (MTM_OPE_PLAN_EMERGENCY)</summary>
            eMtiOpeInjuryLvl = 13
            ''' <summary>有無 (XTM_CHK)</summary>
            BLOOD_TRAN_CHK = 14
            ''' <summary>
            ''' All four aliases receive the XTM_CHK list (CHK_CD, CHK_NM).
            ''' </summary>
            CD_ORDER = BLOOD_TRAN_CHK
            cmb024AutopsyChkOption = BLOOD_TRAN_CHK
            eIcd10 = BLOOD_TRAN_CHK
            eDonorExclude_Inf = BLOOD_TRAN_CHK
            ''' <summary>帝王切開 (MTM_CAESAREAN_OPERATION)</summary>
            COMBO_TYPE_BIRTH_HISTORY_MASTER_2 = 15
            ''' <summary>入院目的 (MTM_HSP_AIM)</summary>
            HSP_AIM_CD = 16
            ''' <summary>入院形態 (MTM_HSP_FORM)</summary>
            HSP_FORM_CD = 17
            ''' <summary>直前の入院の自科・他科区分 (MTM_SELF_OTHER_HSP_DIV)</summary>
            LAST_SELF_OTHER_DPM_DIV = 18
            ''' <summary>医療機関 (MTM_MED_AGENCY)</summary>
            INTRODUCED_CD = 19
            ''' <summary>
            ''' Receives the MTM_MED_AGENCY list.
            ''' </summary>
            eMen030f080or090ItmAdmCondKbn = INTRODUCED_CD
            ''' <summary>感染症 (MTM_INFECTION)</summary>
            INFECTION_CD = 20
            ''' <summary>アレルギー (MTM_ALLERGY)</summary>
            ALLERGY_CD = 21
            ''' <summary>職業 (MTM_JOB)</summary>
            CUR_PAST_JOB_CD = 22
            ''' <summary>保険 (MTM_INSURANCE)</summary>
            INSURANCE_CD = 23
            ''' <summary>続柄 (MTM_RELATION)</summary>
            HOUSEHOLDER_RELATION = 24
            ''' <summary>同居状況 (MTM_LIVE_TOGETHER_STATE)</summary>
            TOGETHER_STATE = 25
            ''' <summary>死亡区分 (MTM_DEATH_DIV)</summary>
            cmb104DeathDivOption = 26
            ''' <summary>術後死亡区分 (MTM_AFTER_OPE_DEATH_DIV)</summary>
            cmb022AfterOpeDeathDiv = 27
            ''' <summary>死亡場所 (MTM_DEATH_LCT)</summary>
            cmb100DeathLctFixedMst = 28
            ''' <summary>補助項目２の内容 (MTM_ASST2_CNT、先頭列は ITEM_CD)</summary>
            ASST2_KN_IND = 29
            ''' <summary>
            ''' Its first column is ITEM_CD, not the content code. With an empty ValueMember,
            ''' setComboValue therefore compares ITEM_CD.
            ''' </summary>
            ComboType2 = ASST2_KN_IND
            ''' <summary>処置区分 (MTM_CARE_DIV)</summary>
            CARE_DIV = 30
            ''' <summary>処置の補助区分 (MTM_CARE_ASST_DIV)</summary>
            CARE_ASST_DIV = 31
            ''' <summary>検査区分 (MTM_TEST_DIV)</summary>
            eTEST_DIV = 32
            ''' <summary>検査の補助区分 (MTM_TEST_ASST_DIV)</summary>
            eTEST_ASST = 33
            ''' <summary>病名区分 (MTM_DISEASE_DIV)</summary>
            eCombo35 = 34
            ''' <summary>評価者 (MTM_DISEASE9)</summary>
            eCombo29 = 35
            ''' <summary>転帰 (MTM_DISEASE_OUTCOME)</summary>
            eCombo73 = 36
            ''' <summary>形態 (MTM_DISEASE_FORM)</summary>
            eCombo30 = 37
            ''' <summary>形態６桁 (MTM_DISEASE_FORM)</summary>
            eCombo31 = 38
            ''' <summary>外因グループ (MTM_CAUSE_GRP)</summary>
            eCombo32 = 39
            ''' <summary>作用機序 (MTM_CAUSE_4GRP)</summary>
            eCombo103 = 40
            ''' <summary>手術区分 (MTM_OPE_DIV)</summary>
            eMtiComDropDiv = 41
            ''' <summary>ＡＳＡ－ＰＳ (MTM_ASA_PS_GRP)</summary>
            eMtiOpeAnesthesia = 42
            ''' <summary>麻酔 (MTM_ANESTHESIA)</summary>
            eMtiOpeAnesthesia2 = 43
            ''' <summary>
            ''' Receives the MTM_ANESTHESIA list.
            ''' </summary>
            eMTI_ANESTHESIA = eMtiOpeAnesthesia2
            ''' <summary>手術回数 (MTM_OPE_CNT)</summary>
            eMtiComDropDiv3 = 44
            ''' <summary>
            ''' Receives the MTM_OPE_CNT list.
            ''' </summary>
            eANESTHESIA_DIV_OPECNT = eMtiComDropDiv3
            ''' <summary>手術部位 (MTM_OPE_PART_CNT)</summary>
            eMtiComSuspect = 45
            ''' <summary>
            ''' Receives the MTM_OPE_PART_CNT list.
            ''' </summary>
            eANESTHESIA_DIV_OPEPART = eMtiComSuspect
            ''' <summary>手術の補助区分 (MTM_OPE_ASST_DIV)</summary>
            eMtiComInfDeath = 46
            ''' <summary>手術の補助区分２ (MTM_OPE_ASST_DIV2)</summary>
            eMtiComEndoDeath = 47
            ''' <summary>手術医師区分 (MTM_OPE_DOCTOR_DIV)</summary>
            eMtmOpeDoctorDiv = 48
            ''' <summary>パス (MTM_PATH)</summary>
            eMtrPath = 49
            ''' <summary>バリアンス理由 (MTM_VARIANCE_REASON)</summary>
            eMtrReason = 50
            ''' <summary>バリアンス (MTM_VARIANCE_CHK)</summary>
            eMtrVarianceChk = 51
            ''' <summary>バリアンスの種類 (MTM_VARIANCE_TYPE)</summary>
            eMtrVarianceType = 52
            ''' <summary>死産の場所 (MTM_CB_SB_LCT)</summary>
            eSB_LCT = 53
            ''' <summary>分娩児の性別 (MTM_CB_GENDER)</summary>
            COMBO_TYPE_SEX_DIVISION_MASTER = 54
            ''' <summary>血液型 (MTM_CB_BLOODTYPE)</summary>
            COMBO_TYPE_BLOOD_DIVISION_MASTER = 55
            ''' <summary>Ｒｈ (MTM_CB_RH)</summary>
            COMBO_TYPE_RH_DIVISION_MASTER = 56
            ''' <summary>アプガースコア (MTM_CB_APGARSCORE)</summary>
            COMBO_TYPE_APGAR_DIVISION_MASTER = 57
            ''' <summary>分娩区分の内容 (MTM_CB_DIV_CNT、ITEM_CD で画面が絞る)</summary>
            COMBO_TYPE_CHILDBIRTH_DIVISION_MASTER = 58
            ''' <summary>救命救急の重症度 (MTM_EMERGENCY_SEVERE_DIV)</summary>
            eComboType_SevereDiv = 59
            ''' <summary>救命救急の退室方法 (MTM_EMERGENCY_OUT_METHOD)</summary>
            eComboType_ROUTE_OUT = 60
            ''' <summary>救命救急の入室方法 (MTM_EMERGENCY_IN_METHOD)</summary>
            eComboType_ROUTE_IN = 61
            ''' <summary>貸出物１ (診療記録) の管理状況 (MTM_LENDITEM_MNGSTATUS)</summary>
            ALL0 = 62
            ''' <summary>貸出物２ (サマリ) の管理状況 (MTM_LENDITEM_MNGSTATUS)</summary>
            SECTION = 63
            ''' <summary>貸出物３ (その他１) の管理状況 (MTM_LENDITEM_MNGSTATUS)</summary>
            eLendItem3MngStatus = 73
            ''' <summary>貸出物４ (その他２) の管理状況 (MTM_LENDITEM_MNGSTATUS)</summary>
            eLendItem4MngStatus = 74
            ''' <summary>貸出物５ (その他３) の管理状況 (MTM_LENDITEM_MNGSTATUS)</summary>
            BYOMEI = 64
            ''' <summary>ＤＰＣ 小児 蘇生 (MTM_DPC_CNT)</summary>
            eMEN_liteSaiseki = 65
            ''' <summary>ＤＰＣ 小児 意識状態 (MTM_DPC_CNT)</summary>
            eMEN_Ishiki = 66
            ''' <summary>ＤＰＣ 小児 URST (MTM_DPC_CNT)</summary>
            cmbMSTURST00 = 67
            ''' <summary>ＤＰＣ 小児 RDSP (MTM_DPC_CNT)</summary>
            cmbMSTRDSP00 = 68
            ''' <summary>ＤＰＣ 腫瘍 (MTM_DPC_CNT)</summary>
            eMEN_Tumor = 69
            ''' <summary>ＤＰＣ がんのステージ (MTM_DPC_CNT)</summary>
            eMEN_CancerStage = 70
            ''' <summary>ＤＰＣ 自殺企図の種類 (MTM_DPC_CNT)</summary>
            SUICIDALRISKKIND = 71
            ''' <summary>ＤＰＣ フォローアップの病棟 (MTM_WARD)</summary>
            FollowupWARD = 72
        End Enum

        ''' <summary>登録状況の固定コード (MTM_REG_STATUS.FIXED_CD1)</summary>
        Public Enum Enum_REG_STATUS
            ''' <summary>未登録 (入院時の初期値)</summary>
            METIS_HOSPITAL = 1
            ''' <summary>登録中 (転科時の初期値)</summary>
            METIS_OUTHOSPITAL = 2
            ''' <summary>登録完了 (退院時の初期値)</summary>
            ENTRY_COMPLETE = 9
        End Enum

        ''' <summary>手術医師区分の固定コード (MTM_OPE_DOCTOR_DIV.FIXED_CD)</summary>
        Public Enum Enum_FixedCdOpeDoc
            ''' <summary>初期値にする行</summary>
            eDefRow = 1
        End Enum
#End Region

#Region "取得"
        ''' <summary>
        ''' 選択肢をマスタの表示順に取得する
        ''' </summary>
        ''' <param name="db">DB</param>
        ''' <param name="pType">選択肢の種類</param>
        ''' <returns>先頭列がコード、次が名称の DataTable</returns>
        Public Function getCombo(ByVal db As XCM.clsDB, ByVal pType As Enum_ComboType) As DataTable
            ' Every branch returns a new DataTable from clsCom.getTable with the code column
            ' first. A value with no branch throws.
            Select Case pType
                Case Enum_ComboType.eCnrRegStatus
                    ' REG_STATUS_RNM is selected twice, once as REG_STATUS_NM, so combos bound to
                    ' the _NM column show the short name here.
                    Return clsCom.getTable(db, "SELECT REG_STATUS_CD, REG_STATUS_RNM AS REG_STATUS_NM, REG_STATUS_RNM, FIXED_CD FROM MTM_CNR_REG_STATUS ORDER BY REG_STATUS_CD")
                Case Enum_ComboType.REG_STATUS
                    ' FIXED_CD1 carries the values listed in Enum_REG_STATUS.
                    Return clsCom.getTable(db, "SELECT REG_STATUS_CD, REG_STATUS_NM, REG_STATUS_RNM, FIXED_CD1 FROM MTM_REG_STATUS ORDER BY REG_STATUS_CD")
                Case Enum_ComboType.AREA_CD
                    Return clsCom.getTable(db, "SELECT AREA_CD, AREA_NM, AREA_RNM FROM MTM_AREA ORDER BY AREA_CD")
                Case Enum_ComboType.DEPT_CD
                    ' Ordered by DSPORDER, with the code breaking ties.
                    Return clsCom.getTable(db, "SELECT DEPT_CD, DEPT_NM, DEPT_RNM FROM MTM_DEPT ORDER BY DSPORDER, DEPT_CD")
                Case Enum_ComboType.WARD
                    ' SEVERE_DIV is carried along for screens that read it from the selected row.
                    Return clsCom.getTable(db, "SELECT WARD_CD, WARD_NM, WARD_RNM, SEVERE_DIV FROM MTM_WARD ORDER BY DSPORDER, WARD_CD")
                Case Enum_ComboType.FollowupWARD
                    ' The ward columns are renamed to HSP_AIM_CD/HSP_AIM_NM, so a combo set up
                    ' with those member names can show wards.
                    Return clsCom.getTable(db, "SELECT WARD_CD AS HSP_AIM_CD, WARD_NM AS HSP_AIM_NM FROM MTM_WARD ORDER BY DSPORDER, WARD_CD")
                ' @ALL_STAFF is 1 only for REG_PERSON_CD, which lists all shown staff. DOCTOR and
                ' its aliases get 0 and are limited to STAFFDIV_CD equal to
                ' XSP050F010.CST_STAFFDIV_DOCTOR. NONDSP_FLG NULL or 0 counts as shown.
                Case Enum_ComboType.DOCTOR, Enum_ComboType.REG_PERSON_CD
                    ' 医師は職種が医師の職員
                    Return clsCom.getTable(db, "SELECT STAFF_CD, STAFF_NM, STAFF_KNM FROM XTM_STAFF" & _
                        " WHERE (NONDSP_FLG IS NULL OR NONDSP_FLG = 0) AND (@ALL_STAFF = 1 OR STAFFDIV_CD = @STAFFDIV_CD)" & _
                        " ORDER BY DSPORDER, STAFF_CD", _
                        "@ALL_STAFF", If(pType = Enum_ComboType.REG_PERSON_CD, 1, 0), "@STAFFDIV_CD", XSP050F010.CST_STAFFDIV_DOCTOR)
                Case Enum_ComboType.DOCTOR_DIV
                    ' Two columns only: code and name.
                    Return clsCom.getTable(db, "SELECT DOCTOR_DIV_CD, DOCTOR_DIV_NM FROM MTM_DOCTOR_DIV ORDER BY DOCTOR_DIV_CD")
                Case Enum_ComboType.START_CNL_CD
                    ' The fixed-code columns come along so screens can read them from the selected
                    ' row.
                    Return clsCom.getTable(db, "SELECT HSP_CNL_CD, HSP_CNL_NM, HSP_CNL_RNM, FIXED_CD, FIXED_CD2, FIXED_CD3 FROM MTM_HSP_CNL ORDER BY HSP_CNL_CD")
                Case Enum_ComboType.END_CNL_CD
                    ' FIXED_CD and FIXED_CD3 only; this table has no FIXED_CD2 column selected.
                    Return clsCom.getTable(db, "SELECT OUT_HSP_CNL_CD, OUT_HSP_CNL_NM, OUT_HSP_CNL_RNM, FIXED_CD, FIXED_CD3 FROM MTM_OUT_HSP_CNL ORDER BY OUT_HSP_CNL_CD")
                Case Enum_ComboType.END_OUTCOME_CD
                    Return clsCom.getTable(db, "SELECT OUT_HSP_OUTCOME_CD, OUT_HSP_OUTCOME_NM, OUT_HSP_OUTCOME_RNM, FIXED_CD FROM MTM_OUT_HSP_OUTCOME ORDER BY OUT_HSP_OUTCOME_CD")
                Case Enum_ComboType.PLAN_EMERGENCY_CD
                    Return clsCom.getTable(db, "SELECT PLAN_EMERGENCY_CD, PLAN_EMERGENCY_NM FROM MTM_PLAN_EMERGENCY ORDER BY PLAN_EMERGENCY_CD")
                Case Enum_ComboType.eMtiOpeInjuryLvl
                    ' The data comes from MTM_OPE_PLAN_EMERGENCY but uses the same column names as
                    ' the PLAN_EMERGENCY_CD list.
                    Return clsCom.getTable(db, "SELECT PLAN_EMERGENCY_CD, PLAN_EMERGENCY_NM FROM MTM_OPE_PLAN_EMERGENCY ORDER BY PLAN_EMERGENCY_CD")
                Case Enum_ComboType.BLOOD_TRAN_CHK
                    ' Code/name pairs ordered by code.
                    Return clsCom.getTable(db, "SELECT CHK_CD, CHK_NM FROM XTM_CHK ORDER BY CHK_CD")
                Case Enum_ComboType.COMBO_TYPE_BIRTH_HISTORY_MASTER_2
                    ' A different table with the same CHK_CD/CHK_NM column names as XTM_CHK.
                    Return clsCom.getTable(db, "SELECT CHK_CD, CHK_NM FROM MTM_CAESAREAN_OPERATION ORDER BY CHK_CD")
                Case Enum_ComboType.HSP_AIM_CD
                    ' The short name is returned under the _NM name as well as its own.
                    Return clsCom.getTable(db, "SELECT HSP_AIM_CD, HSP_AIM_RNM AS HSP_AIM_NM, HSP_AIM_RNM FROM MTM_HSP_AIM ORDER BY HSP_AIM_CD")
                Case Enum_ComboType.HSP_FORM_CD
                    ' Same pattern: HSP_FORM_RNM serves as HSP_FORM_NM.
                    Return clsCom.getTable(db, "SELECT HSP_FORM_CD, HSP_FORM_RNM AS HSP_FORM_NM, HSP_FORM_RNM FROM MTM_HSP_FORM ORDER BY HSP_FORM_CD")
                Case Enum_ComboType.LAST_SELF_OTHER_DPM_DIV
                    ' The name column is SELF_OTHER_HSP_DIV, which has no _NM suffix.
                    Return clsCom.getTable(db, "SELECT SELF_OTHER_HSP_DIV_CD, SELF_OTHER_HSP_DIV FROM MTM_SELF_OTHER_HSP_DIV ORDER BY SELF_OTHER_HSP_DIV_CD")
                Case Enum_ComboType.INTRODUCED_CD
                    ' Medical agencies are ordered by code only.
                    Return clsCom.getTable(db, "SELECT MED_AGENCY_CD, MED_AGENCY_NM FROM MTM_MED_AGENCY ORDER BY MED_AGENCY_CD")
                Case Enum_ComboType.INFECTION_CD
                    ' The columns are renamed to INFECTION_FLG_CD/INFECTION_FLG_NM.
                    Return clsCom.getTable(db, "SELECT INFECTION_CD AS INFECTION_FLG_CD, INFECTION_NM AS INFECTION_FLG_NM FROM MTM_INFECTION ORDER BY INFECTION_CD")
                Case Enum_ComboType.ALLERGY_CD
                    Return clsCom.getTable(db, "SELECT ALLERGY_CD, ALLERGY_NM FROM MTM_ALLERGY ORDER BY ALLERGY_CD")
                Case Enum_ComboType.CUR_PAST_JOB_CD
                    ' Includes JOB_RNM as a third column.
                    Return clsCom.getTable(db, "SELECT JOB_CD, JOB_NM, JOB_RNM FROM MTM_JOB ORDER BY JOB_CD")
                Case Enum_ComboType.INSURANCE_CD
                    Return clsCom.getTable(db, "SELECT INSURANCE_CD, INSURANCE_NM FROM MTM_INSURANCE ORDER BY INSURANCE_CD")
                Case Enum_ComboType.HOUSEHOLDER_RELATION
                    Return clsCom.getTable(db, "SELECT RELATION_CD, RELATION_NM FROM MTM_RELATION ORDER BY RELATION_CD")
                Case Enum_ComboType.TOGETHER_STATE
                    Return clsCom.getTable(db, "SELECT LIVE_TOGETHER_STATE_CD, LIVE_TOGETHER_STATE_NM FROM MTM_LIVE_TOGETHER_STATE ORDER BY LIVE_TOGETHER_STATE_CD")
                Case Enum_ComboType.cmb104DeathDivOption
                    ' FIXED_CD is included along with the code, name and short name.
                    Return clsCom.getTable(db, "SELECT DEATH_DIV_CD, DEATH_DIV_NM, DEATH_DIV_RNM, FIXED_CD FROM MTM_DEATH_DIV ORDER BY DEATH_DIV_CD")
                Case Enum_ComboType.cmb022AfterOpeDeathDiv
                    Return clsCom.getTable(db, "SELECT AFTER_OPE_DEATH_DIV_CD, AFTER_OPE_DEATH_DIV_NM, AFTER_OPE_DEATH_DIV_RNM FROM MTM_AFTER_OPE_DEATH_DIV ORDER BY AFTER_OPE_DEATH_DIV_CD")
                Case Enum_ComboType.cmb100DeathLctFixedMst
                    ' The short name is returned as DEATH_LCT_NM, and FIXED_CD is kept.
                    Return clsCom.getTable(db, "SELECT DEATH_LCT_CD, DEATH_LCT_RNM AS DEATH_LCT_NM, DEATH_LCT_RNM, FIXED_CD FROM MTM_DEATH_LCT ORDER BY DEATH_LCT_CD")
                Case Enum_ComboType.ASST2_KN_IND
                    ' Rows are ordered by ITEM_CD and then CNT_CD, so each item's contents are
                    ' grouped together.
                    Return clsCom.getTable(db, "SELECT ITEM_CD, CNT_CD, CNT_RNM AS CNT_NM, CNT_RNM FROM MTM_ASST2_CNT ORDER BY ITEM_CD, CNT_CD")
                Case Enum_ComboType.CARE_DIV
                    ' DSPORDER is returned as a column as well as used for ordering.
                    Return clsCom.getTable(db, "SELECT CARE_DIV_CD, CARE_DIV_NM, CARE_DIV_RNM, FIXED_CD, DSPORDER FROM MTM_CARE_DIV ORDER BY DSPORDER, CARE_DIV_CD")
                Case Enum_ComboType.CARE_ASST_DIV
                    Return clsCom.getTable(db, "SELECT CARE_ASST_DIV_CD, CARE_ASST_DIV_NM FROM MTM_CARE_ASST_DIV ORDER BY CARE_ASST_DIV_CD")
                Case Enum_ComboType.eTEST_DIV
                    ' Same shape as CARE_DIV: code, name, short name, FIXED_CD, DSPORDER.
                    Return clsCom.getTable(db, "SELECT TEST_DIV_CD, TEST_DIV_NM, TEST_DIV_RNM, FIXED_CD, DSPORDER FROM MTM_TEST_DIV ORDER BY DSPORDER, TEST_DIV_CD")
                Case Enum_ComboType.eTEST_ASST
                    ' The short name serves as TEST_ASST_DIV_NM.
                    Return clsCom.getTable(db, "SELECT TEST_ASST_DIV_CD, TEST_ASST_DIV_RNM AS TEST_ASST_DIV_NM FROM MTM_TEST_ASST_DIV ORDER BY TEST_ASST_DIV_CD")
                Case Enum_ComboType.eCombo35
                    ' Ordered by DSPORDER, with the code breaking ties.
                    Return clsCom.getTable(db, "SELECT DISEASE_DIV_CD, DISEASE_DIV_NM, DISEASE_DIV_RNM, FIXED_CD, DSPORDER FROM MTM_DISEASE_DIV ORDER BY DSPORDER, DISEASE_DIV_CD")
                Case Enum_ComboType.eCombo29
                    ' The same query as the unfiltered search in XSP230F010.
                    Return clsCom.getTable(db, "SELECT DISEASE_CD, DISEASE_NM, GRP_CD1, GRP_CD2 FROM MTM_DISEASE9 ORDER BY DISEASE_CD")
                Case Enum_ComboType.eCombo73
                    Return clsCom.getTable(db, "SELECT DISEASE_OUTCOME_CD, DISEASE_OUTCOME_NM, DISEASE_OUTCOME_RNM, FIXED_CD FROM MTM_DISEASE_OUTCOME ORDER BY DISEASE_OUTCOME_CD")
                Case Enum_ComboType.eCombo30
                    ' MNG_DIV and MNG_NO are included because one FORM_CD can appear in several
                    ' rows; setManyValueComboValue tells these apart by those two columns.
                    Return clsCom.getTable(db, "SELECT FORM_CD, FORM_NM, FORM6_CD, FORM_ENGLISHNM, MNG_DIV, MNG_NO FROM MTM_DISEASE_FORM ORDER BY FORM_CD, MNG_DIV, MNG_NO")
                Case Enum_ComboType.eCombo31
                    ' Only rows with a FORM6_CD, with that code first and FORM_NM renamed
                    ' FORM6_NM.
                    Return clsCom.getTable(db, "SELECT FORM6_CD, FORM_NM AS FORM6_NM, FORM_CD, MNG_DIV, MNG_NO FROM MTM_DISEASE_FORM WHERE FORM6_CD IS NOT NULL ORDER BY FORM6_CD, MNG_DIV, MNG_NO")
                Case Enum_ComboType.eCombo32
                    ' The group, death and four-digit codes come along for screens that read them
                    ' from the row.
                    Return clsCom.getTable(db, "SELECT CAUSE_GRP_CD, CAUSE_GRP_NM, CAUSE_4GRP_PTN, CAUSE_L_GRP_CD, DEATH_GRP_CD, EXOGENOUS_4DIGS_CD FROM MTM_CAUSE_GRP ORDER BY CAUSE_GRP_CD")
                Case Enum_ComboType.eCombo103
                    ' Ordered by CAUSE_4GRP_PTN before the code, so rows of one pattern stay
                    ' together.
                    Return clsCom.getTable(db, "SELECT CAUSE_4DIGS_CD, CAUSE_4GRP_NM, CAUSE_4GRP_PTN FROM MTM_CAUSE_4GRP ORDER BY CAUSE_4GRP_PTN, CAUSE_4DIGS_CD")
                Case Enum_ComboType.eMtiComDropDiv
                    ' Carries both FIXED_CD and FIXED_CD2, ordered by DSPORDER.
                    Return clsCom.getTable(db, "SELECT OPE_DIV_CD, OPE_DIV_NM, OPE_DIV_RNM, FIXED_CD, FIXED_CD2, DSPORDER FROM MTM_OPE_DIV ORDER BY DSPORDER, OPE_DIV_CD")
                Case Enum_ComboType.eMtiOpeAnesthesia
                    ' The short name is returned as ASA_PS_GRP_NM.
                    Return clsCom.getTable(db, "SELECT ASA_PS_GRP_CD, ASA_PS_GRP_RNM AS ASA_PS_GRP_NM FROM MTM_ASA_PS_GRP ORDER BY ASA_PS_GRP_CD")
                Case Enum_ComboType.eMtiOpeAnesthesia2
                    Return clsCom.getTable(db, "SELECT ANESTHESIA_CD, ANESTHESIA_NM, ANESTHESIA_RNM FROM MTM_ANESTHESIA ORDER BY ANESTHESIA_CD")
                Case Enum_ComboType.eMtiComDropDiv3
                    ' Two columns; the count text is in OPE_COUNT.
                    Return clsCom.getTable(db, "SELECT OPE_COUNT_CD, OPE_COUNT FROM MTM_OPE_CNT ORDER BY OPE_COUNT_CD")
                Case Enum_ComboType.eMtiComSuspect
                    ' Two columns; the part text is in OPE_PART.
                    Return clsCom.getTable(db, "SELECT OPE_PART_CD, OPE_PART FROM MTM_OPE_PART_CNT ORDER BY OPE_PART_CD")
                Case Enum_ComboType.eMtiComInfDeath
                    ' Same column names as the eMtiComEndoDeath list, which comes from
                    ' MTM_OPE_ASST_DIV2.
                    Return clsCom.getTable(db, "SELECT OPE_ASST_DIV_CD, OPE_ASST_DIV_RNM AS OPE_ASST_DIV_NM FROM MTM_OPE_ASST_DIV ORDER BY OPE_ASST_DIV_CD")
                Case Enum_ComboType.eMtiComEndoDeath
                    Return clsCom.getTable(db, "SELECT OPE_ASST_DIV_CD, OPE_ASST_DIV_RNM AS OPE_ASST_DIV_NM FROM MTM_OPE_ASST_DIV2 ORDER BY OPE_ASST_DIV_CD")
                Case Enum_ComboType.eMtmOpeDoctorDiv
                    ' FIXED_CD matches Enum_FixedCdOpeDoc, where 1 marks the default row.
                    Return clsCom.getTable(db, "SELECT OPE_DOCTOR_DIV_CD, OPE_DOCTOR_DIV_NM, OPE_DOCTOR_DIV_RNM, FIXED_CD FROM MTM_OPE_DOCTOR_DIV ORDER BY OPE_DOCTOR_DIV_CD")
                Case Enum_ComboType.eMtrPath
                    Return clsCom.getTable(db, "SELECT PATH_CD, PATH_NM FROM MTM_PATH ORDER BY PATH_CD")
                Case Enum_ComboType.eMtrReason
                    Return clsCom.getTable(db, "SELECT REASON_CD, REASON_NM FROM MTM_VARIANCE_REASON ORDER BY REASON_CD")
                Case Enum_ComboType.eMtrVarianceChk
                    Return clsCom.getTable(db, "SELECT VARIANCE_CHK_CD, VARIANCE_CHK_NM FROM MTM_VARIANCE_CHK ORDER BY VARIANCE_CHK_CD")
                Case Enum_ComboType.eMtrVarianceType
                    Return clsCom.getTable(db, "SELECT VARIANCE_TYPE_CD, VARIANCE_TYPE_NM FROM MTM_VARIANCE_TYPE ORDER BY VARIANCE_TYPE_CD")
                Case Enum_ComboType.eSB_LCT
                    ' The short name is returned as SB_LCT_NM.
                    Return clsCom.getTable(db, "SELECT SB_LCT_CD, SB_LCT_RNM AS SB_LCT_NM FROM MTM_CB_SB_LCT ORDER BY SB_LCT_CD")
                Case Enum_ComboType.COMBO_TYPE_SEX_DIVISION_MASTER
                    Return clsCom.getTable(db, "SELECT GENDER_CD, GENDER_NM FROM MTM_CB_GENDER ORDER BY GENDER_CD")
                Case Enum_ComboType.COMBO_TYPE_BLOOD_DIVISION_MASTER
                    Return clsCom.getTable(db, "SELECT BLOODTYPE_CD, BLOODTYPE_NM FROM MTM_CB_BLOODTYPE ORDER BY BLOODTYPE_CD")
                Case Enum_ComboType.COMBO_TYPE_RH_DIVISION_MASTER
                    Return clsCom.getTable(db, "SELECT RH_CD, RH_NM FROM MTM_CB_RH ORDER BY RH_CD")
                Case Enum_ComboType.COMBO_TYPE_APGAR_DIVISION_MASTER
                    ' The score text is in APGARSCORE, which has no _NM suffix.
                    Return clsCom.getTable(db, "SELECT APGARSCORE_CD, APGARSCORE FROM MTM_CB_APGARSCORE ORDER BY APGARSCORE_CD")
                Case Enum_ComboType.COMBO_TYPE_CHILDBIRTH_DIVISION_MASTER
                    ' Same shape as ASST2_KN_IND: ITEM_CD comes first, and screens narrow the list
                    ' by it.
                    Return clsCom.getTable(db, "SELECT ITEM_CD, CNT_CD, CNT_RNM AS CNT_NM, CNT_RNM FROM MTM_CB_DIV_CNT ORDER BY ITEM_CD, CNT_CD")
                Case Enum_ComboType.eComboType_SevereDiv
                    Return clsCom.getTable(db, "SELECT SEVERE_DIV_CD, SEVERE_DIV_NM FROM MTM_EMERGENCY_SEVERE_DIV ORDER BY SEVERE_DIV_CD")
                Case Enum_ComboType.eComboType_ROUTE_OUT
                    ' Code, name and short name for the leaving method.
                    Return clsCom.getTable(db, "SELECT OUT_METHOD_CD, OUT_METHOD_NM, OUT_METHOD_RNM FROM MTM_EMERGENCY_OUT_METHOD ORDER BY OUT_METHOD_CD")
                Case Enum_ComboType.eComboType_ROUTE_IN
                    Return clsCom.getTable(db, "SELECT IN_METHOD_CD, IN_METHOD_NM, IN_METHOD_RNM FROM MTM_EMERGENCY_IN_METHOD ORDER BY IN_METHOD_CD")
                ' Five lending-item types share one query and differ only in LENDITEM_CD.
                Case Enum_ComboType.ALL0, Enum_ComboType.SECTION, Enum_ComboType.eLendItem3MngStatus, Enum_ComboType.eLendItem4MngStatus, Enum_ComboType.BYOMEI
                    ' 貸出物 (1: 診療記録、2: サマリ、3: その他１、4: その他２、5: その他３) の管理状況
                    Dim lendItemCd As String
                    Select Case pType
                        Case Enum_ComboType.ALL0 : lendItemCd = "1"
                        Case Enum_ComboType.SECTION : lendItemCd = "2"
                        Case Enum_ComboType.eLendItem3MngStatus : lendItemCd = "3"
                        Case Enum_ComboType.eLendItem4MngStatus : lendItemCd = "4"
                        ' BYOMEI, the only member left in this Case, maps to "5".
                        Case Else : lendItemCd = "5"
                    End Select
                    ' LENDITEM_CD is passed as a string parameter, for example "2" for SECTION.
                    Return clsCom.getTable(db, "SELECT MNGSTATUS_CD, MNGSTATUS_NM, MNGSTATUS1_RNM, FIXED_CD1 FROM MTM_LENDITEM_MNGSTATUS" & _
                        " WHERE LENDITEM_CD = @LENDITEM_CD ORDER BY MNGSTATUS_CD", "@LENDITEM_CD", lendItemCd)
                Case Enum_ComboType.eMEN_liteSaiseki, Enum_ComboType.cmbMSTURST00, Enum_ComboType.eMEN_Tumor
                    ' ITEM_KIND is the enum member's name, for example "eMEN_Tumor", so
                    ' MTM_DPC_CNT rows must carry exactly that text. Renaming one of these
                    ' members, or giving its value an alias, changes what ToString returns. The
                    ' columns are renamed to HSP_AIM_CD/HSP_AIM_NM.
                    Return clsCom.getTable(db, "SELECT CNT_CD AS HSP_AIM_CD, CNT_NM AS HSP_AIM_NM FROM MTM_DPC_CNT WHERE ITEM_KIND = @ITEM_KIND ORDER BY CNT_CD", _
                                           "@ITEM_KIND", pType.ToString())
                Case Enum_ComboType.eMEN_Ishiki, Enum_ComboType.cmbMSTRDSP00, Enum_ComboType.eMEN_CancerStage, Enum_ComboType.SUICIDALRISKKIND
                    ' Same lookup by member name, with the columns renamed to
                    ' OUT_HSP_OUTCOME_CD/OUT_HSP_OUTCOME_NM.
                    Return clsCom.getTable(db, "SELECT CNT_CD AS OUT_HSP_OUTCOME_CD, CNT_NM AS OUT_HSP_OUTCOME_NM FROM MTM_DPC_CNT WHERE ITEM_KIND = @ITEM_KIND ORDER BY CNT_CD", _
                                           "@ITEM_KIND", pType.ToString())
                Case Else
                    ' Raised for any value with no Case above, for example an Integer such as 0
                    ' cast to the enum.
                    Throw New ArgumentOutOfRangeException("pType")
            End Select
        End Function

        ''' <summary>
        ''' ICD10 (病名マスタ MTM_DISEASE) のコンボボックスを設定する
        ''' </summary>
        ''' <param name="pForm">画面 (読込中の砂時計)</param>
        ''' <param name="pCombo">コンボボックス (DisplayMember ICD10_CD)</param>
        ''' <param name="db">DB (非同期の取得が済んでいなければ使う)</param>
        ''' <remarks>MEN010F010 が非同期で読んだ clsSysMst.dtICD10 があればその写しを使う。</remarks>
        Public Sub setICD10Combo(ByVal pForm As Form, ByVal pCombo As ComboBox, ByVal db As XCM.clsDB)
            ' Binds either a copy of the preloaded ICD10 table or a freshly queried one, ordered
            ' by code, MNG_DIV, MNG_NO.
            pCombo.DataSource = getMasterTable(pForm, db, XCM.clsSysMst.dtICD10, XCM.clsSysMst.ICD10Status, _
                                               "SELECT * FROM MTM_DISEASE ORDER BY ICD10_CD, MNG_DIV, MNG_NO")
        End Sub

        ''' <summary>
        ''' ICD9CM (手術名マスタ MTM_OPE_NM) のコンボボックスを設定する
        ''' </summary>
        ''' <param name="pForm">画面 (読込中の砂時計)</param>
        ''' <param name="pCombo">コンボボックス (DisplayMember ICD9CM1_CD)</param>
        ''' <param name="db">DB (非同期の取得が済んでいなければ使う)</param>
        ''' <remarks>MEN010F010 が非同期で読んだ clsSysMst.dtICD9CM があればその写しを使う。</remarks>
        Public Sub setICD9CMCombo(ByVal pForm As Form, ByVal pCombo As ComboBox, ByVal db As XCM.clsDB)
            ' Same as setICD10Combo, using the preloaded ICD9CM table and its status.
            pCombo.DataSource = getMasterTable(pForm, db, XCM.clsSysMst.dtICD9CM, XCM.clsSysMst.ICD9CMStatus, _
                                               "SELECT * FROM MTM_OPE_NM ORDER BY ICD9CM1_CD, MNG_DIV, MNG_NO")
        End Sub

        ''' <summary>取得済みのマスタの写し、未取得なら検索した結果</summary>
        Private Function getMasterTable(ByVal pForm As Form, ByVal db As XCM.clsDB, ByVal pLoaded As DataTable, _
                                        ByVal pStatus As XCM.clsSysMst.Enum_AsyncStatus, ByVal pSQL As String) As DataTable
            ' The preloaded table is used only when its status is eComplete and the table exists.
            ' Copy gives each combo its own rows and schema, so binding or editing it does not
            ' touch the shared table.
            If pStatus = XCM.clsSysMst.Enum_AsyncStatus.eComplete AndAlso pLoaded IsNot Nothing Then Return pLoaded.Copy()
            Dim cur As Cursor = pForm.Cursor
            ' The wait cursor is shown only on the path that queries the database.
            pForm.Cursor = Cursors.WaitCursor
            Try
                Return clsCom.getTable(db, pSQL)
            Finally
                ' Finally restores the previous cursor even if the query throws.
                pForm.Cursor = cur
            End Try
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' There is nothing to release; Dispose only lets callers wrap the class in Using.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
