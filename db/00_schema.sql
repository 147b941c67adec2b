-- 主データベース (mrdb) のテーブル定義
-- プログラムの SQL (sql*.vb の定数、画面内の SQL) と XSP のレコードクラスが使う列から起こしたもの。
-- 型とキーはコード上の用途からの推定。フラグ (*_FLG) は -1/0 を入れる。
-- scripts/db.sh が db/*.sql を名前順に mrdb へ読み込む (データベースの作成はスクリプト側)。

CREATE TABLE MTI_ASST1 (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  ASST_ITM001 varchar(50),
  ASST_ITM002 varchar(50),
  ASST_ITM003 varchar(50),
  ASST_ITM004 varchar(50),
  ASST_ITM005 varchar(50),
  ASST_ITM006 varchar(50),
  ASST_ITM007 varchar(50),
  ASST_ITM008 varchar(50),
  ASST_ITM009 varchar(50),
  ASST_ITM010 varchar(50),
  ASST_ITM011 varchar(50),
  ASST_ITM012 varchar(50),
  ASST_ITM013 varchar(50),
  ASST_ITM014 varchar(50),
  ASST_ITM015 varchar(50),
  ASST_ITM016 varchar(50),
  ASST_ITM017 varchar(50),
  ASST_ITM018 varchar(50),
  ASST_ITM019 varchar(50),
  ASST_ITM020 varchar(50),
  ASST_ITM021 varchar(50),
  ASST_ITM022 varchar(50),
  ASST_ITM023 varchar(50),
  ASST_ITM024 varchar(50),
  ASST_ITM025 varchar(50),
  ASST_ITM026 varchar(50),
  ASST_ITM027 varchar(50),
  ASST_ITM028 varchar(50),
  ASST_ITM029 varchar(50),
  ASST_ITM030 varchar(50),
  ASST_ITM031 varchar(50),
  ASST_ITM032 varchar(50),
  ASST_ITM033 varchar(50),
  ASST_ITM034 varchar(50),
  ASST_ITM035 varchar(50),
  ASST_ITM036 varchar(50),
  ASST_ITM037 varchar(50),
  ASST_ITM038 varchar(50),
  ASST_ITM039 varchar(50),
  ASST_ITM040 varchar(50),
  ASST_ITM041 varchar(50),
  ASST_ITM042 varchar(50),
  ASST_ITM043 varchar(50),
  ASST_ITM044 varchar(50),
  ASST_ITM045 varchar(50),
  ASST_ITM046 varchar(50),
  ASST_ITM047 varchar(50),
  ASST_ITM048 varchar(50),
  ASST_ITM049 varchar(50),
  ASST_ITM050 varchar(50),
  ASST_ITM051 varchar(50),
  ASST_ITM052 varchar(50),
  ASST_ITM053 varchar(50),
  ASST_ITM054 varchar(50),
  ASST_ITM055 varchar(50),
  ASST_ITM056 varchar(50),
  ASST_ITM057 varchar(50),
  ASST_ITM058 varchar(50),
  ASST_ITM059 varchar(50),
  ASST_ITM060 varchar(50),
  ASST_ITM061 varchar(50),
  ASST_ITM062 varchar(50),
  ASST_ITM063 varchar(50),
  ASST_ITM064 varchar(50),
  ASST_ITM065 varchar(50),
  ASST_ITM066 varchar(50),
  ASST_ITM067 varchar(50),
  ASST_ITM068 varchar(50),
  ASST_ITM069 varchar(50),
  ASST_ITM070 varchar(50),
  ASST_ITM071 varchar(50),
  ASST_ITM072 varchar(50),
  ASST_ITM073 varchar(50),
  ASST_ITM074 varchar(50),
  ASST_ITM075 varchar(50),
  ASST_ITM076 varchar(50),
  ASST_ITM077 varchar(50),
  ASST_ITM078 varchar(50),
  ASST_ITM079 varchar(50),
  ASST_ITM080 varchar(50),
  ASST_ITM081 varchar(50),
  ASST_ITM082 varchar(50),
  ASST_ITM083 varchar(50),
  ASST_ITM084 varchar(50),
  ASST_ITM085 varchar(50),
  ASST_ITM086 varchar(50),
  ASST_ITM087 varchar(50),
  ASST_ITM088 varchar(50),
  ASST_ITM089 varchar(50),
  ASST_ITM090 varchar(50),
  ASST_ITM091 varchar(50),
  ASST_ITM092 varchar(50),
  ASST_ITM093 varchar(50),
  ASST_ITM094 varchar(50),
  ASST_ITM095 varchar(50),
  ASST_ITM096 varchar(50),
  ASST_ITM097 varchar(50),
  ASST_ITM098 varchar(50),
  ASST_ITM099 varchar(50),
  ASST_ITM100 varchar(50),
  ASST_ITM101 varchar(50),
  ASST_ITM102 varchar(50),
  ASST_ITM103 varchar(50),
  ASST_ITM104 varchar(50),
  ASST_ITM105 varchar(50),
  ASST_ITM106 varchar(50),
  ASST_ITM107 varchar(50),
  ASST_ITM108 varchar(50),
  ASST_ITM109 varchar(50),
  ASST_ITM110 varchar(50),
  ASST_ITM111 varchar(50),
  ASST_ITM112 varchar(50),
  ASST_ITM113 varchar(50),
  ASST_ITM114 varchar(50),
  ASST_ITM115 varchar(50),
  ASST_ITM116 varchar(50),
  ASST_ITM117 varchar(50),
  ASST_ITM118 varchar(50),
  ASST_ITM119 varchar(50),
  ASST_ITM120 varchar(50),
  ASST_ITM121 varchar(50),
  ASST_ITM122 varchar(50),
  ASST_ITM123 varchar(50),
  ASST_ITM124 varchar(50),
  ASST_ITM125 varchar(50),
  ASST_ITM126 varchar(50),
  ASST_ITM127 varchar(50),
  ASST_ITM128 varchar(50),
  ASST_ITM129 varchar(50),
  ASST_ITM130 varchar(50),
  ASST_ITM131 varchar(50),
  ASST_ITM132 varchar(50),
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO)
);

CREATE TABLE MTI_ASST2 (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  COMBO1 varchar(50),
  COMBO10 varchar(50),
  COMBO11 varchar(50),
  COMBO12 varchar(50),
  COMBO13 varchar(50),
  COMBO14 varchar(50),
  COMBO15 varchar(50),
  COMBO16 varchar(50),
  COMBO17 varchar(50),
  COMBO18 varchar(50),
  COMBO19 varchar(50),
  COMBO2 varchar(50),
  COMBO20 varchar(50),
  COMBO21 varchar(50),
  COMBO22 varchar(50),
  COMBO23 varchar(50),
  COMBO24 varchar(50),
  COMBO25 varchar(50),
  COMBO26 varchar(50),
  COMBO27 varchar(50),
  COMBO28 varchar(50),
  COMBO29 varchar(50),
  COMBO3 varchar(50),
  COMBO30 varchar(50),
  COMBO31 varchar(50),
  COMBO32 varchar(50),
  COMBO33 varchar(50),
  COMBO34 varchar(50),
  COMBO35 varchar(50),
  COMBO36 varchar(50),
  COMBO4 varchar(50),
  COMBO5 varchar(50),
  COMBO6 varchar(50),
  COMBO7 varchar(50),
  COMBO8 varchar(50),
  COMBO9 varchar(50),
  DATE1 datetime,
  DATE10 datetime,
  DATE11 datetime,
  DATE12 datetime,
  DATE2 datetime,
  DATE3 datetime,
  DATE4 datetime,
  DATE5 datetime,
  DATE6 datetime,
  DATE7 datetime,
  DATE8 datetime,
  DATE9 datetime,
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  NUMBER1 varchar(50),
  NUMBER10 varchar(50),
  NUMBER11 varchar(50),
  NUMBER12 varchar(50),
  NUMBER13 varchar(50),
  NUMBER14 varchar(50),
  NUMBER15 varchar(50),
  NUMBER16 varchar(50),
  NUMBER17 varchar(50),
  NUMBER18 varchar(50),
  NUMBER19 varchar(50),
  NUMBER2 varchar(50),
  NUMBER20 varchar(50),
  NUMBER21 varchar(50),
  NUMBER22 varchar(50),
  NUMBER23 varchar(50),
  NUMBER24 varchar(50),
  NUMBER25 varchar(50),
  NUMBER26 varchar(50),
  NUMBER27 varchar(50),
  NUMBER28 varchar(50),
  NUMBER29 varchar(50),
  NUMBER3 varchar(50),
  NUMBER30 varchar(50),
  NUMBER4 varchar(50),
  NUMBER5 varchar(50),
  NUMBER6 varchar(50),
  NUMBER7 varchar(50),
  NUMBER8 varchar(50),
  NUMBER9 varchar(50),
  TEXT1 varchar(200),
  TEXT10 varchar(200),
  TEXT11 varchar(200),
  TEXT12 varchar(200),
  TEXT13 varchar(200),
  TEXT14 varchar(200),
  TEXT15 varchar(200),
  TEXT16 varchar(200),
  TEXT17 varchar(200),
  TEXT18 varchar(200),
  TEXT19 varchar(200),
  TEXT2 varchar(200),
  TEXT20 varchar(200),
  TEXT21 varchar(200),
  TEXT22 varchar(200),
  TEXT23 varchar(200),
  TEXT24 varchar(200),
  TEXT25 varchar(200),
  TEXT26 varchar(200),
  TEXT27 varchar(200),
  TEXT28 varchar(200),
  TEXT29 varchar(200),
  TEXT3 varchar(200),
  TEXT30 varchar(200),
  TEXT4 varchar(200),
  TEXT5 varchar(200),
  TEXT6 varchar(200),
  TEXT7 varchar(200),
  TEXT8 varchar(200),
  TEXT9 varchar(200),
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO)
);

CREATE TABLE MTI_CARE (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  CARE_SERIAL_NO int NOT NULL,
  ASST_DIV varchar(10),
  CARE_DIV varchar(10),
  CARE_DT datetime,
  CARE_NM varchar(200),
  DATA_CAPTURE_DT datetime,
  DIGS3_GRP_CD varchar(10),
  HSP_OPE_CD varchar(10),
  ICD9CM_CD varchar(10),
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  L_GRP_CD varchar(10),
  MNG_DIV varchar(10),
  MNG_NO int,
  M_GRP_CD varchar(10),
  NEW_REG_DT datetime,
  REMARKS1 varchar(200),
  REMARKS2 double,
  SCORE_CD varchar(10),
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO, CARE_SERIAL_NO)
);

CREATE TABLE MTI_CB (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  BLEEDING_VOLUME int,
  CAESAREAN_OPE_CD varchar(10),
  CB_AGE int,
  CB_CHK1 int,
  CB_CHK2 int,
  CB_CHK3 int,
  CB_DIV1 varchar(10),
  CB_DIV2 varchar(10),
  CB_DIV3 varchar(10),
  CB_DIV4 varchar(10),
  CB_DT datetime,
  CB_MONTH_AGE int,
  CHD_COUNT int,
  DATA_CAPTURE_DT datetime,
  GESTATIONAL_DAY_COUNT int,
  GESTATIONAL_WEEK_COUNT int,
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  MISCARRIAGE int,
  NEW_REG_DT datetime,
  PREMATURE_BIRTH int,
  REMARKS varchar(200),
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO)
);

CREATE TABLE MTI_CB_CHILD (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  CB_SERIAL_NO int NOT NULL,
  APGARSCORE_1MIN varchar(50),
  APGARSCORE_5MIN varchar(50),
  CB_PTN1 varchar(10),
  CB_PTN2 varchar(10),
  CB_PTN3 varchar(10),
  CB_PTN4 varchar(10),
  CHD_BLOODTYPE_CD varchar(10),
  CHD_CB_CHK1 int,
  CHD_CB_CHK2 int,
  CHD_CB_CHK3 int,
  CHD_CB_CHK4 int,
  CHD_CB_CHK5 int,
  CHD_CB_DT datetime,
  CHD_CB_TIME varchar(5),
  CHD_PATIENT_NO varchar(10),
  CHD_REMARKS varchar(200),
  CHD_RH_CD varchar(10),
  DEFORMITY int,
  GENDER_CD varchar(10),
  IMMATURE int,
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  NEWBORN_NO varchar(10),
  NEWBORN_STATURE double,
  NEWBORN_WEIGHT int,
  STILLBIRTH int,
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO, CB_SERIAL_NO)
);

CREATE TABLE MTI_CB_SB (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  CB_SERIAL_NO int NOT NULL,
  AUTOPSY_CHK varchar(1),
  AUTOPSY_NO varchar(10),
  INDUCED_ABORTION_CHK varchar(1),
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  MOTHER_CMPC_CHK varchar(1),
  REMARKS varchar(200),
  SB_DT datetime,
  SB_LCT varchar(50),
  SB_NO varchar(10),
  SB_TIME varchar(5),
  WEEK_COUNT int,
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO, CB_SERIAL_NO)
);

CREATE TABLE MTI_CH (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  ADDRESS_NM varchar(200),
  ALLERGY1 varchar(200),
  ALLERGY2 varchar(200),
  ALLERGY3 varchar(200),
  ALLERGY4 varchar(200),
  ALLERGY5 varchar(200),
  ALLERGY6 varchar(200),
  AREA_CD varchar(2),
  ASST_ITM1_COUNT int,
  ASST_ITM2_COUNT int,
  BLOOD_TRAN_CHK varchar(1),
  BYOREKI_NO varchar(10),
  CARE_COUNT int,
  CB_COUNT int,
  CLINICAL_TRIAL_CHK varchar(1),
  CNR_REG_COUNT int,
  CNR_REG_EXPECTED_COUNT int,
  COMMENT varchar(200),
  CURRENT_JOB_CD varchar(3),
  DATA_CAPTURE_DT datetime,
  DEPT_CD varchar(3),
  DISEASE_COUNT int,
  DISEASE_READMISSION_FLG int,
  DOCTOR_CD varchar(10),
  DPC_CD varchar(6),
  EMERGENCY_COUNT int,
  END_AGE int,
  END_CNL_CD varchar(2),
  END_DAY_AGE int,
  END_DT datetime,
  END_MONTH_AGE int,
  END_OUTCOME_CD varchar(2),
  END_TIME varchar(5),
  EXCLUDE_STATISTICS_FLG int,
  FIRST_DIAGNOSIS_DT datetime,
  HOUSEHOLDER_NM varchar(200),
  HSP_AIM_CD varchar(1),
  HSP_DAYS int,
  HSP_FLG int,
  HSP_FORM_CD varchar(2),
  HSP_INFECTION_CHK varchar(1),
  INFECTION1 varchar(200),
  INFECTION2 varchar(200),
  INFECTION3 varchar(200),
  INFECTION4 varchar(200),
  INFECTION5 varchar(200),
  INFECTION6 varchar(200),
  INSURANCE_CD1 varchar(2),
  INSURANCE_CD2 varchar(2),
  INSURANCE_CD3 varchar(2),
  INTRODUCED_CD varchar(10),
  INTRODUCED_DOCTOR_NM varchar(200),
  INTRODUCED_NM varchar(200),
  INTRODUCED_REMARKS varchar(200),
  INTRODUCTION_CHK varchar(200),
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  LAST_OUT_HSP_DT datetime,
  LAST_SELF_OTHER_HSP_DIV varchar(2),
  LIVE_TOGETHER_STATE_CD varchar(200),
  MAIN_DPM_FLG int,
  MED_COST_COUNT int,
  NEW_REG_DT datetime,
  OPE_CHK varchar(1),
  OPE_COUNT int,
  OTHER_ALLERGY varchar(200),
  OTHER_DEPT_CHK varchar(1),
  OTHER_DEPT_COUNT int,
  OTHER_INFECTION varchar(200),
  OUT_HSP_FLG int,
  PAST_JOB_CD varchar(3),
  PATH_COUNT int,
  PLAN_EMERGENCY_CD varchar(2),
  READMISSION_FLG int,
  REFERENCE_CD varchar(10),
  REFERENCE_DOCTOR_NM varchar(200),
  REFERENCE_NM varchar(200),
  REFERENCE_REMARKS varchar(200),
  REG_FINISHED_DT datetime,
  REG_PERSON_CD varchar(200),
  REG_STATUS_CD varchar(2),
  RELATION_CD varchar(2),
  REMARKS varchar(200),
  SAME_DISEASE_LAST_HSP_DT datetime,
  START_AGE int,
  START_CNL_CD varchar(2),
  START_DAY_AGE int,
  START_DT datetime,
  START_MONTH_AGE int,
  START_TIME varchar(5),
  STATURE double,
  TAKE_AMBULANCE_CHK varchar(1),
  TELNUMBER varchar(200),
  TEST_COUNT int,
  TIME_OUT_FLG int,
  TOTAL_MED_COST int,
  WARD_CD varchar(4),
  WEIGHT double,
  ZIP_CD varchar(8),
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO)
);

CREATE TABLE MTI_DEATH (
  PATIENT_NO char(10) NOT NULL,
  AFTER_OPE_DEATH_DIV varchar(10),
  AUTOPSY_CHK varchar(1),
  AUTOPSY_NO varchar(20),
  DEATH_AGE int,
  DEATH_DAY_AGE int,
  DEATH_DIV varchar(10),
  DEATH_DT datetime,
  DEATH_LCT_CD varchar(10),
  DEATH_MONTH_AGE int,
  DEATH_REMARKS varchar(200),
  DEATH_TIME varchar(5),
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  PRIMARY KEY (PATIENT_NO)
);

CREATE TABLE MTI_DISEASE (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  DISEASE_SERIAL_NO int NOT NULL,
  AFTER_HSP_DISEASE_FLG int,
  A_GRP_CD varchar(10),
  B_GRP_CD varchar(10),
  CAUSE_4DIGS_CD varchar(10),
  CAUSE_4GRP_NM varchar(200),
  CAUSE_4GRP_PTN varchar(10),
  CAUSE_DEATH_GRP_CD varchar(10),
  CAUSE_GRP_CD varchar(10),
  CAUSE_GRP_NM varchar(200),
  CAUSE_L_GRP_CD varchar(10),
  CNR_REG_EXTRACT_DT datetime,
  CNR_REG_STATUS_CD varchar(10),
  C_GRP_CD varchar(10),
  DATA_CAPTURE_DT datetime,
  DEATH_CAUSE_FLG int,
  DEATH_DISEASE_FLG int,
  DEATH_GRP_CD varchar(10),
  DIAGNOSIS_DT datetime,
  DIRECT_DEATH_CAUSE_FLG_V3 int,
  DIRECT_DEATH_DISEASE_FLG int,
  DISEASE varchar(200),
  DISEASE_DIV varchar(10),
  DISEASE_MED_RES_FLG1 int,
  DISEASE_MED_RES_FLG2 int,
  DISEASE_MNG_DIV varchar(10),
  DISEASE_MNG_NO int,
  DISEASE_OUTCOME_CD varchar(10),
  END_DT datetime,
  GRP300_CD varchar(10),
  HSP_CHANCE_DISEASE_FLG int,
  HSP_DISEASE_CD varchar(10),
  HSP_DISEASE_FLG int,
  ICD10_CD varchar(10),
  ICD9_ASST_GRP1_CD varchar(10),
  ICD9_ASST_GRP2_CD varchar(10),
  ICD9_ASST_GRP3_CD varchar(10),
  ICD9_CD varchar(10),
  ICD9_L_GRP_CD varchar(10),
  ICD9_M_GRP_CD varchar(10),
  ICDO_FORM_6DIGS_CD varchar(10),
  ICDO_FORM_CD varchar(10),
  ICDO_FORM_NM varchar(200),
  ICDO_MNG_DIV varchar(10),
  ICDO_MNG_NO int,
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  L_GRP_CD varchar(10),
  M_GRP_CD varchar(10),
  NEW_REG_DT datetime,
  ONSET_DT datetime,
  PLURAL_GRP_CD varchar(10),
  REMARKS1 varchar(200),
  REMARKS2 double,
  SPECIMEN_NO varchar(50),
  S_GRP_CD varchar(10),
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO)
);

CREATE TABLE MTI_DOCTOR (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  DOCTOR_SERIAL_NO int NOT NULL,
  ATTEND_END_DT datetime,
  ATTEND_START_DT datetime,
  DOCTOR_CD varchar(10),
  DOCTOR_DIV varchar(2),
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  MAIN_DOCTOR_FLG int,
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO, DOCTOR_SERIAL_NO)
);

CREATE TABLE MTI_DPC (
  PATIENT_NO char(10) NOT NULL,
  HSP_DT datetime NOT NULL,
  DEPT_CD varchar(3) NOT NULL,
  MODEL_YEAR varchar(50) NOT NULL,
  DPC_001 varchar(50),
  DPC_002 varchar(50),
  DPC_003 varchar(50),
  DPC_004 varchar(50),
  DPC_005 varchar(50),
  DPC_006 varchar(50),
  DPC_007 varchar(50),
  DPC_008 varchar(50),
  DPC_009 varchar(50),
  DPC_010 varchar(50),
  DPC_011 varchar(50),
  DPC_012 varchar(50),
  DPC_013 varchar(50),
  DPC_014 varchar(50),
  DPC_015 varchar(50),
  DPC_016 varchar(50),
  DPC_017 varchar(50),
  DPC_018 varchar(50),
  DPC_019 varchar(50),
  DPC_020 varchar(50),
  DPC_021 varchar(50),
  DPC_022 varchar(50),
  DPC_023 varchar(50),
  DPC_024 varchar(50),
  DPC_025 varchar(50),
  DPC_026 varchar(50),
  DPC_027 varchar(50),
  DPC_028 varchar(50),
  DPC_029 varchar(50),
  DPC_030 varchar(50),
  DPC_031 varchar(50),
  DPC_032 varchar(50),
  DPC_033 varchar(50),
  DPC_034 varchar(50),
  DPC_035 varchar(50),
  DPC_036 varchar(50),
  DPC_037 varchar(50),
  DPC_038 varchar(50),
  DPC_039 varchar(50),
  DPC_040 varchar(50),
  DPC_041 varchar(50),
  DPC_042 varchar(50),
  DPC_043 varchar(50),
  DPC_044 varchar(50),
  DPC_045 varchar(50),
  DPC_046 varchar(50),
  DPC_047 varchar(50),
  DPC_048 varchar(50),
  DPC_049 varchar(50),
  DPC_050 varchar(50),
  DPC_051 varchar(50),
  DPC_052 varchar(50),
  DPC_053 varchar(50),
  DPC_054 varchar(50),
  DPC_055 varchar(50),
  DPC_056 varchar(50),
  DPC_057 varchar(50),
  DPC_058 varchar(50),
  DPC_059 varchar(50),
  DPC_060 varchar(50),
  DPC_061 varchar(50),
  DPC_062 varchar(50),
  DPC_063 varchar(50),
  DPC_064 varchar(50),
  DPC_065 varchar(50),
  DPC_066 varchar(50),
  DPC_067 varchar(50),
  DPC_068 varchar(50),
  DPC_069 varchar(50),
  DPC_070 varchar(50),
  DPC_071 varchar(50),
  DPC_072 varchar(50),
  DPC_073 varchar(50),
  DPC_074 varchar(50),
  DPC_075 varchar(50),
  DPC_076 varchar(50),
  DPC_077 varchar(50),
  DPC_078 varchar(50),
  DPC_079 varchar(50),
  DPC_080 varchar(50),
  DPC_081 varchar(50),
  DPC_082 varchar(50),
  DPC_083 varchar(50),
  DPC_084 varchar(50),
  DPC_085 varchar(50),
  DPC_086 varchar(50),
  DPC_087 varchar(50),
  DPC_088 varchar(50),
  DPC_089 varchar(50),
  DPC_090 varchar(50),
  DPC_091 varchar(50),
  DPC_092 varchar(50),
  DPC_093 varchar(50),
  DPC_094 varchar(50),
  DPC_095 varchar(50),
  DPC_096 varchar(50),
  DPC_097 varchar(50),
  DPC_098 varchar(50),
  DPC_099 varchar(50),
  DPC_100 varchar(50),
  HSP_HISTORY_NO int,
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  OUT_HSP_DT datetime,
  PRIMARY KEY (PATIENT_NO, HSP_DT, DEPT_CD, MODEL_YEAR)
);

CREATE TABLE MTI_EMERGENCY (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  EMERGENCY_SERIAL_NO int NOT NULL,
  ENTERING_AGE int,
  ENTERING_DAY_AGE int,
  ENTERING_DT datetime,
  ENTERING_MONTH_AGE int,
  ENTERING_TIME varchar(5),
  IN_METHOD_CD varchar(10),
  IN_ROOM_DAYS int,
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  LEAVING_AGE int,
  LEAVING_DAY_AGE int,
  LEAVING_DT datetime,
  LEAVING_MONTH_AGE int,
  LEAVING_TIME varchar(5),
  MED_REQUIRED_TIME varchar(7),
  OUT_METHOD_CD varchar(10),
  SEVERE_CD varchar(10),
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO, EMERGENCY_SERIAL_NO)
);

CREATE TABLE MTI_HSP (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  BYOREKI_NO varchar(10),
  CHANGE_DEPT_CHK varchar(1),
  CLINICAL_TRIAL_CHK varchar(1),
  DATA_CAPTURE_DT datetime,
  DEPT_CD varchar(3),
  DISEASE_READMISSION_FLG int,
  DOCTOR_CD varchar(10),
  DPC_NO varchar(20),
  EXCLUDE_STATISTICS_FLG int,
  HOLD_DEPT_CHK varchar(1),
  HSP_AGE int,
  HSP_AIM_CD varchar(1),
  HSP_CNL_CD varchar(10),
  HSP_DAYS int,
  HSP_DAY_AGE int,
  HSP_DT datetime,
  HSP_FORM_CD varchar(2),
  HSP_FREEITEM1 varchar(50),
  HSP_FREEITEM2 varchar(50),
  HSP_FREEITEM3 varchar(50),
  HSP_FREEITEM4 varchar(50),
  HSP_FREEITEM5 varchar(50),
  HSP_FREEITEM6 varchar(50),
  HSP_INFECTION_CHK varchar(1),
  HSP_MONTH_AGE int,
  HSP_TIME varchar(5),
  INTRODUCED_CD varchar(10),
  INTRODUCED_DOCTOR_NM varchar(200),
  INTRODUCED_NM varchar(200),
  INTRODUCED_REMARKS varchar(200),
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  LAST_OUT_HSP_DT datetime,
  LAST_SELF_OTHER_HSP_DIV varchar(2),
  MED_COST_COUNT int,
  NEW_REG_DT datetime,
  OUT_HSP_AGE int,
  OUT_HSP_CNL_CD varchar(10),
  OUT_HSP_DAY_AGE int,
  OUT_HSP_DT datetime,
  OUT_HSP_MONTH_AGE int,
  OUT_HSP_OUTCOME_CD varchar(10),
  OUT_HSP_TIME varchar(5),
  PLAN_EMERGENCY_CD varchar(2),
  READMISSION_FLG int,
  REFERENCE_CD varchar(10),
  REFERENCE_DOCTOR_NM varchar(200),
  REFERENCE_NM varchar(200),
  REFERENCE_REMARKS varchar(200),
  REMARKS varchar(200),
  SAME_DISEASE_LAST_HSP_DT datetime,
  STATURE double,
  TAKE_AMBULANCE_CHK varchar(1),
  TIME_OUT_FLG int,
  TOTAL_MED_COST int,
  WARD_CD varchar(4),
  WEIGHT double,
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO)
);

CREATE TABLE MTI_INSPECT (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  AUDITOR_CD varchar(10),
  DOCTOR001_CD varchar(10),
  DOCTOR002_CD varchar(10),
  DOCTOR003_CD varchar(10),
  DOCTOR004_CD varchar(10),
  DOCTOR005_CD varchar(10),
  DOCTOR006_CD varchar(10),
  DOCTOR007_CD varchar(10),
  DOCTOR008_CD varchar(10),
  DOCTOR009_CD varchar(10),
  DOCTOR010_CD varchar(10),
  DOCTOR011_CD varchar(10),
  DOCTOR012_CD varchar(10),
  DOCTOR013_CD varchar(10),
  DOCTOR014_CD varchar(10),
  DOCTOR015_CD varchar(10),
  DOCTOR016_CD varchar(10),
  DOCTOR017_CD varchar(10),
  DOCTOR018_CD varchar(10),
  DOCTOR019_CD varchar(10),
  DOCTOR020_CD varchar(10),
  DOCTOR021_CD varchar(10),
  DOCTOR022_CD varchar(10),
  DOCTOR023_CD varchar(10),
  DOCTOR024_CD varchar(10),
  DOCTOR025_CD varchar(10),
  DOCTOR026_CD varchar(10),
  DOCTOR027_CD varchar(10),
  DOCTOR028_CD varchar(10),
  DOCTOR029_CD varchar(10),
  DOCTOR030_CD varchar(10),
  DOCTOR031_CD varchar(10),
  DOCTOR032_CD varchar(10),
  DOCTOR033_CD varchar(10),
  DOCTOR034_CD varchar(10),
  DOCTOR035_CD varchar(10),
  DOCTOR036_CD varchar(10),
  DOCTOR037_CD varchar(10),
  DOCTOR038_CD varchar(10),
  DOCTOR039_CD varchar(10),
  DOCTOR040_CD varchar(10),
  FINISHING_FLG int,
  INSPECT001_1 varchar(50),
  INSPECT001_2 varchar(50),
  INSPECT001_3 varchar(50),
  INSPECT002_1 varchar(50),
  INSPECT002_2 varchar(50),
  INSPECT002_3 varchar(50),
  INSPECT003_1 varchar(50),
  INSPECT003_2 varchar(50),
  INSPECT003_3 varchar(50),
  INSPECT004_1 varchar(50),
  INSPECT004_2 varchar(50),
  INSPECT004_3 varchar(50),
  INSPECT005_1 varchar(50),
  INSPECT005_2 varchar(50),
  INSPECT005_3 varchar(50),
  INSPECT006_1 varchar(50),
  INSPECT006_2 varchar(50),
  INSPECT006_3 varchar(50),
  INSPECT007_1 varchar(50),
  INSPECT007_2 varchar(50),
  INSPECT007_3 varchar(50),
  INSPECT008_1 varchar(50),
  INSPECT008_2 varchar(50),
  INSPECT008_3 varchar(50),
  INSPECT009_1 varchar(50),
  INSPECT009_2 varchar(50),
  INSPECT009_3 varchar(50),
  INSPECT010_1 varchar(50),
  INSPECT010_2 varchar(50),
  INSPECT010_3 varchar(50),
  INSPECT011_1 varchar(50),
  INSPECT011_2 varchar(50),
  INSPECT011_3 varchar(50),
  INSPECT012_1 varchar(50),
  INSPECT012_2 varchar(50),
  INSPECT012_3 varchar(50),
  INSPECT013_1 varchar(50),
  INSPECT013_2 varchar(50),
  INSPECT013_3 varchar(50),
  INSPECT014_1 varchar(50),
  INSPECT014_2 varchar(50),
  INSPECT014_3 varchar(50),
  INSPECT015_1 varchar(50),
  INSPECT015_2 varchar(50),
  INSPECT015_3 varchar(50),
  INSPECT016_1 varchar(50),
  INSPECT016_2 varchar(50),
  INSPECT016_3 varchar(50),
  INSPECT017_1 varchar(50),
  INSPECT017_2 varchar(50),
  INSPECT017_3 varchar(50),
  INSPECT018_1 varchar(50),
  INSPECT018_2 varchar(50),
  INSPECT018_3 varchar(50),
  INSPECT019_1 varchar(50),
  INSPECT019_2 varchar(50),
  INSPECT019_3 varchar(50),
  INSPECT020_1 varchar(50),
  INSPECT020_2 varchar(50),
  INSPECT020_3 varchar(50),
  INSPECT021_1 varchar(50),
  INSPECT021_2 varchar(50),
  INSPECT021_3 varchar(50),
  INSPECT022_1 varchar(50),
  INSPECT022_2 varchar(50),
  INSPECT022_3 varchar(50),
  INSPECT023_1 varchar(50),
  INSPECT023_2 varchar(50),
  INSPECT023_3 varchar(50),
  INSPECT024_1 varchar(50),
  INSPECT024_2 varchar(50),
  INSPECT024_3 varchar(50),
  INSPECT025_1 varchar(50),
  INSPECT025_2 varchar(50),
  INSPECT025_3 varchar(50),
  INSPECT026_1 varchar(50),
  INSPECT026_2 varchar(50),
  INSPECT026_3 varchar(50),
  INSPECT027_1 varchar(50),
  INSPECT027_2 varchar(50),
  INSPECT027_3 varchar(50),
  INSPECT028_1 varchar(50),
  INSPECT028_2 varchar(50),
  INSPECT028_3 varchar(50),
  INSPECT029_1 varchar(50),
  INSPECT029_2 varchar(50),
  INSPECT029_3 varchar(50),
  INSPECT030_1 varchar(50),
  INSPECT030_2 varchar(50),
  INSPECT030_3 varchar(50),
  INSPECT031_1 varchar(50),
  INSPECT031_2 varchar(50),
  INSPECT031_3 varchar(50),
  INSPECT032_1 varchar(50),
  INSPECT032_2 varchar(50),
  INSPECT032_3 varchar(50),
  INSPECT033_1 varchar(50),
  INSPECT033_2 varchar(50),
  INSPECT033_3 varchar(50),
  INSPECT034_1 varchar(50),
  INSPECT034_2 varchar(50),
  INSPECT034_3 varchar(50),
  INSPECT035_1 varchar(50),
  INSPECT035_2 varchar(50),
  INSPECT035_3 varchar(50),
  INSPECT036_1 varchar(50),
  INSPECT036_2 varchar(50),
  INSPECT036_3 varchar(50),
  INSPECT037_1 varchar(50),
  INSPECT037_2 varchar(50),
  INSPECT037_3 varchar(50),
  INSPECT038_1 varchar(50),
  INSPECT038_2 varchar(50),
  INSPECT038_3 varchar(50),
  INSPECT039_1 varchar(50),
  INSPECT039_2 varchar(50),
  INSPECT039_3 varchar(50),
  INSPECT040_1 varchar(50),
  INSPECT040_2 varchar(50),
  INSPECT040_3 varchar(50),
  INSPECT1_DT datetime,
  INSPECT2_DT datetime,
  INSPECT3_DT datetime,
  INSPECT_FINISHING_DT datetime,
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO)
);

CREATE TABLE MTI_LEND (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  LENDSERIAL_NO int NOT NULL,
  BACKCLERK_CD varchar(10),
  BACK_DT datetime,
  BORROWER_CD varchar(10),
  BORROWER_DIV varchar(10),
  BORROWER_NM varchar(200),
  EXPECTBACK_DT datetime,
  ISSUE_DT datetime,
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  LCT_CD varchar(10),
  LENDAIM_CD varchar(10),
  LENDCLERK_CD varchar(10),
  LENDITEM_CD varchar(10),
  REMARKS varchar(200),
  SLIP_CD varchar(10),
  TAKER_DIV varchar(10),
  TAKER_NM varchar(200),
  URGEDBACK_DT datetime,
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO, LENDSERIAL_NO)
);

CREATE TABLE MTI_LENDITM (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  OTHER1_COUNT int,
  OTHER1_KEEPLCT_CD varchar(10),
  OTHER1_MNGSTATUS_CD varchar(10),
  OTHER1_RECEIPT_DT datetime,
  OTHER2_COUNT int,
  OTHER2_KEEPLCT_CD varchar(10),
  OTHER2_MNGSTATUS_CD varchar(10),
  OTHER2_RECEIPT_DT datetime,
  OTHER3_COUNT int,
  OTHER3_KEEPLCT_CD varchar(10),
  OTHER3_MNGSTATUS_CD varchar(10),
  OTHER3_RECEIPT_DT datetime,
  RECORD_ARG_STATUS_CD varchar(10),
  RECORD_COUNT int,
  RECORD_KEEPLCT_CD varchar(10),
  RECORD_MNGSTATUS_CD varchar(10),
  RECORD_RECEIPT_DT datetime,
  RECORD_RECIPIENT_CD varchar(10),
  SUMMARY_APPROVAL_DT datetime,
  SUMMARY_COUNT int,
  SUMMARY_KEEPLCT_CD varchar(10),
  SUMMARY_MAKER_CD varchar(10),
  SUMMARY_MNGSTATUS_CD varchar(10),
  SUMMARY_RECEIPT_DT datetime,
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO)
);

CREATE TABLE MTI_MED_COST (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  DATA_CAPTURE_DT datetime,
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  MED_COST01 int,
  MED_COST02 int,
  MED_COST03 int,
  MED_COST04 int,
  MED_COST05 int,
  MED_COST06 int,
  MED_COST07 int,
  MED_COST08 int,
  MED_COST09 int,
  MED_COST10 int,
  MED_COST11 int,
  MED_COST12 int,
  MED_COST13 int,
  MED_COST14 int,
  MED_COST15 int,
  MED_COST16 int,
  MED_COST17 int,
  MED_COST18 int,
  MED_COST19 int,
  MED_COST20 int,
  MED_COST21 int,
  MED_COST22 int,
  MED_COST23 int,
  MED_COST24 int,
  MED_COST25 int,
  MED_COST26 int,
  MED_COST27 int,
  MED_COST28 int,
  MED_COST29 int,
  MED_COST30 int,
  MED_COST31 int,
  MED_COST32 int,
  MED_COST33 int,
  MED_COST34 int,
  MED_COST35 int,
  MED_COST36 int,
  MED_COST37 int,
  MED_COST38 int,
  MED_COST39 int,
  MED_COST40 int,
  MED_COST41 int,
  MED_COST42 int,
  MED_COST43 int,
  MED_COST44 int,
  MED_COST45 int,
  NEW_REG_DT datetime,
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO)
);

CREATE TABLE MTI_MED_COST_DETAILS (
  PATIENT_NO char(10) NOT NULL,
  SERIAL_NO int NOT NULL,
  DATA_CAPTURE_DT datetime,
  DEPT_CD varchar(3),
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  MED_COST01 int,
  MED_COST02 int,
  MED_COST03 int,
  MED_COST04 int,
  MED_COST05 int,
  MED_COST06 int,
  MED_COST07 int,
  MED_COST08 int,
  MED_COST09 int,
  MED_COST10 int,
  MED_COST11 int,
  MED_COST12 int,
  MED_COST13 int,
  MED_COST14 int,
  MED_COST15 int,
  MED_COST16 int,
  MED_COST17 int,
  MED_COST18 int,
  MED_COST19 int,
  MED_COST20 int,
  MED_COST21 int,
  MED_COST22 int,
  MED_COST23 int,
  MED_COST24 int,
  MED_COST25 int,
  MED_COST26 int,
  MED_COST27 int,
  MED_COST28 int,
  MED_COST29 int,
  MED_COST30 int,
  MED_COST31 int,
  MED_COST32 int,
  MED_COST33 int,
  MED_COST34 int,
  MED_COST35 int,
  MED_COST36 int,
  MED_COST37 int,
  MED_COST38 int,
  MED_COST39 int,
  MED_COST40 int,
  MED_COST41 int,
  MED_COST42 int,
  MED_COST43 int,
  MED_COST44 int,
  MED_COST45 int,
  MED_COST_DATE datetime NOT NULL,
  MNG_NO int,
  NEW_REG_DT datetime,
  OTHER_DEPT_INFO varchar(50),
  PRIMARY KEY (PATIENT_NO, MED_COST_DATE, SERIAL_NO)
);

CREATE TABLE MTI_OPE (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  OPE_SERIAL_NO int NOT NULL,
  AFTER_OPE_CMPC_CHK varchar(1),
  AFTER_OPE_DAYS int,
  ANESTHESIA_DIV1 varchar(10),
  ANESTHESIA_DIV2 varchar(10),
  ANESTHESIA_TIME varchar(5),
  ASA_PS_GRP_CD varchar(10),
  ASST_DIV1 varchar(10),
  ASST_DIV2 varchar(10),
  BLEEDING_VOLUME int,
  BLOOD_TRAN_VOLUME int,
  DATA_CAPTURE_DT datetime,
  DIGS3_GRP_CD varchar(10),
  END_DT datetime,
  END_TIME varchar(5),
  HSP_OPE_CD varchar(10),
  ICD9CM_CD varchar(10),
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  L_GRP_CD varchar(10),
  MNG_DIV varchar(10),
  MNG_NO int,
  M_GRP_CD varchar(10),
  NEW_REG_DT datetime,
  OPE_AGE int,
  OPE_COUNT_CD varchar(10),
  OPE_DAY_AGE int,
  OPE_DIV varchar(10),
  OPE_DT datetime,
  OPE_MONTH_AGE int,
  OPE_NM varchar(200),
  OPE_PART_CD varchar(10),
  OPE_REQUIRED_TIME varchar(5),
  OPE_TIME varchar(5),
  PLAN_EMERGENCY_CD varchar(2),
  PRE_OPE_DAYS int,
  REMARKS1 varchar(200),
  REMARKS2 double,
  SCORE_CD varchar(10),
  SPT_DISEASE_ICD10_CD varchar(10),
  SPT_DISEASE_MNG_DIV1 varchar(10),
  SPT_DISEASE_MNG_NO int,
  SPT_DISEASE_NM varchar(200),
  SPT_DISEASE_OUTCOME_CD varchar(10),
  SPT_DISEASE_SERIAL_NO int,
  TIME_OUT_FLG int,
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_SERIAL_NO)
);

CREATE TABLE MTI_OPE_DOCTOR (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  OPE_DOCTOR_SERIAL_NO int NOT NULL,
  OPE_SERIAL_NO int NOT NULL,
  DOCTOR_CD varchar(10),
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  OPE_DOCTOR_DIV varchar(10),
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO, OPE_DOCTOR_SERIAL_NO, OPE_SERIAL_NO)
);

CREATE TABLE MTI_OTHER_DEPT (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  OTHER_DEPT01 varchar(50),
  OTHER_DEPT02 varchar(50),
  OTHER_DEPT03 varchar(50),
  OTHER_DEPT04 varchar(50),
  OTHER_DEPT05 varchar(50),
  OTHER_DEPT06 varchar(50),
  OTHER_DEPT07 varchar(50),
  OTHER_DEPT08 varchar(50),
  OTHER_DEPT09 varchar(50),
  OTHER_DEPT10 varchar(50),
  OTHER_DEPT11 varchar(50),
  OTHER_DEPT12 varchar(50),
  OTHER_DEPT13 varchar(50),
  OTHER_DEPT14 varchar(50),
  OTHER_DEPT15 varchar(50),
  OTHER_DEPT16 varchar(50),
  OTHER_DEPT17 varchar(50),
  OTHER_DEPT18 varchar(50),
  OTHER_DEPT19 varchar(50),
  OTHER_DEPT20 varchar(50),
  OTHER_DEPT21 varchar(50),
  OTHER_DEPT22 varchar(50),
  OTHER_DEPT23 varchar(50),
  OTHER_DEPT24 varchar(50),
  OTHER_DEPT25 varchar(50),
  OTHER_DEPT26 varchar(50),
  OTHER_DEPT27 varchar(50),
  OTHER_DEPT28 varchar(50),
  OTHER_DEPT29 varchar(50),
  OTHER_DEPT30 varchar(50),
  OTHER_DEPT31 varchar(50),
  OTHER_DEPT32 varchar(50),
  OTHER_DEPT33 varchar(50),
  OTHER_DEPT34 varchar(50),
  OTHER_DEPT35 varchar(50),
  OTHER_DEPT36 varchar(50),
  OTHER_DEPT37 varchar(50),
  OTHER_DEPT38 varchar(50),
  OTHER_DEPT39 varchar(50),
  OTHER_DEPT40 varchar(50),
  OTHER_DEPT41 varchar(50),
  OTHER_DEPT42 varchar(50),
  OTHER_DEPT43 varchar(50),
  OTHER_DEPT44 varchar(50),
  OTHER_DEPT45 varchar(50),
  OTHER_DEPT46 varchar(50),
  OTHER_DEPT47 varchar(50),
  OTHER_DEPT48 varchar(50),
  OTHER_DEPT49 varchar(50),
  OTHER_DEPT50 varchar(50),
  OTHER_DEPT51 varchar(50),
  OTHER_DEPT52 varchar(50),
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO)
);

CREATE TABLE MTI_PATH (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  PATH_SERIAL_NO int NOT NULL,
  CHK_CD varchar(10),
  DOCTOR_CD varchar(10),
  END_DT datetime,
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  PATH_CD varchar(10),
  REASON1_CD varchar(10),
  REASON2_CD varchar(10),
  REASON3_CD varchar(10),
  REASON4_CD varchar(10),
  REMARKS varchar(200),
  START_DT datetime,
  TYPE_CD varchar(10),
  VARIANCE_DAY datetime,
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO, PATH_SERIAL_NO)
);

CREATE TABLE MTI_TEST (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  TEST_SERIAL_NO int NOT NULL,
  ASST_DIV varchar(10),
  DATA_CAPTURE_DT datetime,
  DIGS3_GRP_CD varchar(10),
  HSP_OPE_CD varchar(10),
  ICD9CM_CD varchar(10),
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  L_GRP_CD varchar(10),
  MNG_DIV varchar(10),
  MNG_NO int,
  M_GRP_CD varchar(10),
  NEW_REG_DT datetime,
  REMARKS1 varchar(200),
  REMARKS2 double,
  SCORE_CD varchar(10),
  TEST_DIV varchar(10),
  TEST_DT datetime,
  TEST_NM varchar(200),
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO, TEST_SERIAL_NO)
);

CREATE TABLE MTI_WARD (
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  WARD_SERIAL_NO int NOT NULL,
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  MAIN_WARD_FLG int,
  WARD_CD int,
  WARD_DAYS int,
  WARD_END_DT datetime,
  WARD_START_DT datetime,
  PRIMARY KEY (PATIENT_NO, HSP_HISTORY_NO, CH_NO, WARD_SERIAL_NO)
);

CREATE TABLE MTM_ADDRESS (
  AREA_CD varchar(2),
  DISTRICT_NM varchar(200),
  MUNICIPALITY_NM varchar(200),
  PREFECTURE_NM varchar(200),
  ZIP_CD varchar(8)
);

CREATE TABLE MTM_AFTER_OPE_DEATH_DIV (
  AFTER_OPE_DEATH_DIV_CD varchar(10) NOT NULL,
  AFTER_OPE_DEATH_DIV_NM varchar(200),
  AFTER_OPE_DEATH_DIV_RNM varchar(200),
  PRIMARY KEY (AFTER_OPE_DEATH_DIV_CD)
);

CREATE TABLE MTM_ANESTHESIA (
  ANESTHESIA_CD varchar(10) NOT NULL,
  ANESTHESIA_NM varchar(200),
  ANESTHESIA_RNM varchar(200),
  PRIMARY KEY (ANESTHESIA_CD)
);

CREATE TABLE MTM_AREA (
  AREA_CD varchar(2) NOT NULL,
  AREA_NM varchar(200),
  AREA_RNM varchar(200),
  PRIMARY KEY (AREA_CD)
);

CREATE TABLE MTM_ASA_PS_GRP (
  ASA_PS_GRP_CD varchar(10) NOT NULL,
  ASA_PS_GRP_RNM varchar(200),
  PRIMARY KEY (ASA_PS_GRP_CD)
);

CREATE TABLE MTM_ASST1_ITM (
  ITEM_CD varchar(10) NOT NULL,
  GRP_CD varchar(10),
  ITEM_NM varchar(200),
  ITEM_RNM varchar(200),
  PRIMARY KEY (ITEM_CD)
);

CREATE TABLE MTM_ASST2_CNT (
  ITEM_CD varchar(10) NOT NULL,
  CNT_CD varchar(10) NOT NULL,
  CNT_RNM varchar(200),
  PRIMARY KEY (ITEM_CD, CNT_CD)
);

CREATE TABLE MTM_ASST2_ITM (
  ITEM_CD varchar(10) NOT NULL,
  DSPORDER int,
  ITEM_NM varchar(200),
  ITEM_RNM varchar(200),
  ITEM_TYPE varchar(10),
  SPT_FIELD_NM varchar(200),
  PRIMARY KEY (ITEM_CD)
);

CREATE TABLE MTM_CAESAREAN_OPERATION (
  CHK_CD varchar(10) NOT NULL,
  CHK_NM varchar(200),
  PRIMARY KEY (CHK_CD)
);

CREATE TABLE MTM_CARE_DIV (
  CARE_DIV_CD varchar(10) NOT NULL,
  CARE_DIV_NM varchar(200),
  CARE_DIV_RNM varchar(200),
  DSPORDER int,
  FIXED_CD varchar(10),
  PRIMARY KEY (CARE_DIV_CD)
);

CREATE TABLE MTM_CAUSE_GRP (
  CAUSE_GRP_CD varchar(10) NOT NULL,
  CAUSE_4GRP_PTN varchar(10),
  CAUSE_GRP_NM varchar(200),
  CAUSE_L_GRP_CD varchar(10),
  DEATH_GRP_CD varchar(10),
  EXOGENOUS_4DIGS_CD varchar(10),
  PRIMARY KEY (CAUSE_GRP_CD)
);

CREATE TABLE MTM_CAUSE_LGRP (
  CAUSE_L_GRP_CD varchar(10),
  CAUSE_L_GRP_NM varchar(200)
);

CREATE TABLE MTM_CB_APGARSCORE (
  APGARSCORE varchar(50),
  APGARSCORE_CD varchar(10)
);

CREATE TABLE MTM_CB_CHK_ITM (
  ITEM_CD varchar(10) NOT NULL,
  ITEM_NM varchar(200),
  ITEM_RNM varchar(200),
  PARENT_DIV varchar(10),
  PRIMARY KEY (ITEM_CD)
);

CREATE TABLE MTM_CB_DIV_CNT (
  ITEM_CD varchar(10) NOT NULL,
  CNT_CD varchar(10) NOT NULL,
  CNT_RNM varchar(200),
  PRIMARY KEY (ITEM_CD, CNT_CD)
);

CREATE TABLE MTM_CB_DIV_ITM (
  ITEM_CD varchar(10) NOT NULL,
  ITEM_NM varchar(200),
  ITEM_RNM varchar(200),
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  PARENT_DIV varchar(10),
  PRIMARY KEY (ITEM_CD)
);

CREATE TABLE MTM_CB_GENDER (
  GENDER_CD varchar(10),
  GENDER_NM varchar(200)
);

CREATE TABLE MTM_CB_SB_LCT (
  SB_LCT_CD varchar(10),
  SB_LCT_RNM varchar(200)
);

CREATE TABLE MTM_CNR_REG_STATUS (
  REG_STATUS_CD varchar(10),
  REG_STATUS_RNM varchar(200),
  FIXED_CD varchar(10)
);

CREATE TABLE MTM_DEATH_DIV (
  DEATH_DIV_CD varchar(10) NOT NULL,
  DEATH_DIV_NM varchar(200),
  DEATH_DIV_RNM varchar(200),
  FIXED_CD varchar(10),
  PRIMARY KEY (DEATH_DIV_CD)
);

CREATE TABLE MTM_DEATH_GRP_4CNV (
  ICD10_CD varchar(10) NOT NULL,
  DEATH_GRP_CD varchar(10),
  PRIMARY KEY (ICD10_CD)
);

CREATE TABLE MTM_DEATH_LCT (
  DEATH_LCT_CD varchar(10) NOT NULL,
  DEATH_LCT_RNM varchar(200),
  FIXED_CD varchar(10),
  PRIMARY KEY (DEATH_LCT_CD)
);

CREATE TABLE MTM_DEPT (
  DEPT_CD varchar(3) NOT NULL,
  DEPT_NM varchar(200),
  DEPT_RNM varchar(200),
  DSPORDER int,
  PRIMARY KEY (DEPT_CD)
);

CREATE TABLE MTM_DISEASE (
  ICD10_CD varchar(10) NOT NULL,
  MNG_DIV varchar(10) NOT NULL,
  MNG_NO int NOT NULL,
  A_GRP_CD varchar(10),
  B_GRP_CD varchar(10),
  C_GRP_CD varchar(10),
  DEATH_GRP_CD varchar(10),
  DISEASE_EXCHANGE_CD varchar(10),
  DISEASE_KNM varchar(200),
  DISEASE_NM varchar(200),
  DSP_GRP1_FLG int,
  DSP_GRP2_FLG int,
  DSP_GRP3_FLG int,
  DSP_GRP4_FLG int,
  DSP_GRP5_FLG int,
  GRP300_CD varchar(10),
  HSP_DISEASE_CD varchar(10),
  ICD10_PLURAL_GRP_CD varchar(10),
  L_GRP_CD varchar(10),
  M_GRP_CD varchar(10),
  NONDSP_FLG int,
  RECEIPT_CD varchar(10),
  S_GRP_CD varchar(10),
  PRIMARY KEY (ICD10_CD, MNG_DIV, MNG_NO)
);

CREATE TABLE MTM_DISEASE9 (
  DISEASE_CD varchar(10),
  DISEASE_NM varchar(200),
  GRP_CD1 varchar(10),
  GRP_CD2 varchar(10)
);

CREATE TABLE MTM_DISEASE9_M_GRP (
  GRP300_CD varchar(10),
  L_GRP_CD varchar(10),
  M_GRP_CD varchar(10),
  M_GRP_NM varchar(200)
);

CREATE TABLE MTM_DISEASE_CNVT_ABC_DIV (
  A_GRP_CD varchar(10),
  B_GRP_CD varchar(10),
  C_GRP_CD varchar(10)
);

CREATE TABLE MTM_DISEASE_CNV_C_GRP (
  ICD10_CD varchar(10) NOT NULL,
  C_GRP_CD varchar(10),
  DEATH_GRP_CD varchar(10),
  GRP300_CD varchar(10),
  PRIMARY KEY (ICD10_CD)
);

CREATE TABLE MTM_DISEASE_CNV_C_GRP4 (
  ICD10_CD varchar(10) NOT NULL,
  C_GRP_CD varchar(10),
  PRIMARY KEY (ICD10_CD)
);

CREATE TABLE MTM_DISEASE_DIV (
  DISEASE_DIV_CD varchar(10) NOT NULL,
  DISEASE_DIV_NM varchar(200),
  DISEASE_DIV_RNM varchar(200),
  DSPORDER int,
  FIXED_CD varchar(10),
  PRIMARY KEY (DISEASE_DIV_CD)
);

CREATE TABLE MTM_DISEASE_DIV_DSP_ITM (
  ITEM_CD varchar(10) NOT NULL,
  ITEM_NM varchar(200),
  PRIMARY KEY (ITEM_CD)
);

CREATE TABLE MTM_DISEASE_FORM (
  MNG_DIV varchar(10) NOT NULL,
  MNG_NO int NOT NULL,
  FORM6_CD varchar(10),
  FORM_CD varchar(10),
  FORM_ENGLISHNM varchar(200),
  FORM_NM varchar(200),
  PRIMARY KEY (MNG_DIV, MNG_NO)
);

CREATE TABLE MTM_DISEASE_MDFR (
  CONNECT_POSITION_DIV varchar(10),
  MDFR_NM varchar(200)
);

CREATE TABLE MTM_DISEASE_OUTCOME (
  DISEASE_OUTCOME_CD varchar(10) NOT NULL,
  DISEASE_OUTCOME_NM varchar(200),
  DISEASE_OUTCOME_RNM varchar(200),
  FIXED_CD varchar(10),
  PRIMARY KEY (DISEASE_OUTCOME_CD)
);

CREATE TABLE MTM_DISEASE_S_GRP (
  L_GRP_CD varchar(10),
  M_GRP_CD varchar(10),
  S_GRP_CD varchar(10)
);

CREATE TABLE MTM_DOCTOR_DIV (
  DOCTOR_DIV_CD varchar(10) NOT NULL,
  DOCTOR_DIV_NM varchar(200),
  PRIMARY KEY (DOCTOR_DIV_CD)
);

CREATE TABLE MTM_EMERGENCY_IN_METHOD (
  IN_METHOD_CD varchar(10),
  IN_METHOD_NM varchar(200),
  IN_METHOD_RNM varchar(200)
);

CREATE TABLE MTM_EMERGENCY_OUT_METHOD (
  OUT_METHOD_CD varchar(10),
  OUT_METHOD_NM varchar(200),
  OUT_METHOD_RNM varchar(200)
);

CREATE TABLE MTM_EMERGENCY_SEVERE_DIV (
  SEVERE_DIV_CD varchar(10),
  SEVERE_DIV_NM varchar(200)
);

CREATE TABLE MTM_EXTRACT_ITM (
  CONTENT varchar(200),
  CONTENT_RNM varchar(200),
  EXTRACT_OBJECT int,
  FIELD_CD varchar(10),
  FIELD_NM varchar(200),
  INPUTCONDITION varchar(50),
  L_GRP_CD varchar(10),
  M_GRP_CD varchar(10),
  TABLE_CD varchar(10),
  TABLE_NM varchar(200)
);

CREATE TABLE MTM_HSP_AIM (
  HSP_AIM_CD varchar(1) NOT NULL,
  HSP_AIM_RNM varchar(200),
  PRIMARY KEY (HSP_AIM_CD)
);

CREATE TABLE MTM_HSP_CNL (
  HSP_CNL_CD varchar(10) NOT NULL,
  FIXED_CD varchar(10),
  FIXED_CD2 varchar(10),
  FIXED_CD3 varchar(10),
  HSP_CNL_NM varchar(200),
  HSP_CNL_RNM varchar(200),
  PRIMARY KEY (HSP_CNL_CD)
);

CREATE TABLE MTM_HSP_FORM (
  HSP_FORM_CD varchar(2) NOT NULL,
  HSP_FORM_RNM varchar(200),
  PRIMARY KEY (HSP_FORM_CD)
);

CREATE TABLE MTM_HSP_ITM (
  ITEM_CD varchar(10) NOT NULL,
  DSPORDER int,
  ITEM_NM varchar(200),
  ITEM_RNM varchar(200),
  PRIMARY KEY (ITEM_CD)
);

CREATE TABLE MTM_HSP_ITM_CNT (
  ITEM_CD varchar(10) NOT NULL,
  CNT_CD varchar(10) NOT NULL,
  CNT_NM varchar(200),
  CNT_RNM varchar(200),
  DSPORDER int,
  PRIMARY KEY (ITEM_CD, CNT_CD)
);

CREATE TABLE MTM_IMP_DISEASE (
  END_ICD10_CD varchar(10),
  IMP_DISEASE_DIV_CD varchar(10),
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  START_ICD10_CD varchar(10)
);

CREATE TABLE MTM_INFECTION (
  INFECTION_CD varchar(10) NOT NULL,
  INFECTION_NM varchar(200),
  PRIMARY KEY (INFECTION_CD)
);

CREATE TABLE MTM_INSPECT (
  INSPECT_CD varchar(10) NOT NULL,
  ITEM_NM varchar(200),
  ITEM_RNM varchar(200),
  PRIMARY KEY (INSPECT_CD)
);

CREATE TABLE MTM_JOB (
  JOB_CD varchar(10) NOT NULL,
  JOB_NM varchar(200),
  JOB_RNM varchar(200),
  PRIMARY KEY (JOB_CD)
);

CREATE TABLE MTM_LENDAIM (
  LENDAIM_CD varchar(10) NOT NULL,
  LENDAIM_RNM varchar(200),
  PRIMARY KEY (LENDAIM_CD)
);

CREATE TABLE MTM_LENDITEM (
  LENDITEM_CD varchar(10) NOT NULL,
  COLOR_CD_B int,
  COLOR_CD_G int,
  COLOR_CD_R int,
  FIXED_CD1 varchar(10),
  LENDITEM_NM varchar(200),
  LENDITEM_RNM varchar(200),
  MNGSTATUS_CD varchar(10),
  UNIT_CD varchar(10),
  PRIMARY KEY (LENDITEM_CD)
);

CREATE TABLE MTM_LENDITEM_ARG_STATUS (
  LENDITEM_CD varchar(10) NOT NULL,
  ARG_STATUS_CD varchar(10) NOT NULL,
  ARG_STATUS_RNM varchar(200),
  PRIMARY KEY (LENDITEM_CD, ARG_STATUS_CD)
);

CREATE TABLE MTM_LENDITEM_KEEPLCT (
  LENDITEM_CD varchar(10) NOT NULL,
  KEEPLCT_CD varchar(10) NOT NULL,
  KEEPLCT_RNM varchar(200),
  PRIMARY KEY (LENDITEM_CD, KEEPLCT_CD)
);

CREATE TABLE MTM_LENDITEM_LCT (
  LCT_CD varchar(10),
  LCT_RNM varchar(200)
);

CREATE TABLE MTM_LENDITEM_MNGSTATUS (
  LENDITEM_CD varchar(10) NOT NULL,
  MNGSTATUS_CD varchar(10) NOT NULL,
  COLOR_CD_B int,
  COLOR_CD_G int,
  COLOR_CD_R int,
  FIXED_CD1 varchar(10),
  MNGSTATUS1_RNM varchar(200),
  MNGSTATUS_NM varchar(200),
  PRIMARY KEY (LENDITEM_CD, MNGSTATUS_CD)
);

CREATE TABLE MTM_MED_AGENCY (
  MED_AGENCY_CD varchar(10) NOT NULL,
  MED_AGENCY_NM varchar(200),
  PRIMARY KEY (MED_AGENCY_CD)
);

CREATE TABLE MTM_MED_COST_ITM (
  MED_COST_CD varchar(10),
  MED_COST_NM varchar(200),
  TOTAL_OBJECT_FLG int
);

CREATE TABLE MTM_OPE_3DIG_GRP_NM (
  L_GRP_CD varchar(10),
  M_GRP_CD varchar(10)
);

CREATE TABLE MTM_OPE_ASST_DIV (
  OPE_ASST_DIV_CD varchar(10) NOT NULL,
  OPE_ASST_DIV_RNM varchar(200),
  PRIMARY KEY (OPE_ASST_DIV_CD)
);

CREATE TABLE MTM_OPE_ASST_DIV2 (
  OPE_ASST_DIV_CD varchar(10),
  OPE_ASST_DIV_RNM varchar(200)
);

CREATE TABLE MTM_OPE_CNT (
  OPE_COUNT int,
  OPE_COUNT_CD varchar(10)
);

CREATE TABLE MTM_OPE_DIV (
  OPE_DIV_CD varchar(10) NOT NULL,
  DSPORDER int,
  FIXED_CD varchar(10),
  FIXED_CD2 varchar(10),
  OPE_DIV_NM varchar(200),
  OPE_DIV_RNM varchar(200),
  PRIMARY KEY (OPE_DIV_CD)
);

CREATE TABLE MTM_OPE_DOCTOR_DIV (
  OPE_DOCTOR_DIV_CD varchar(10) NOT NULL,
  FIXED_CD varchar(10),
  OPE_DOCTOR_DIV_NM varchar(200),
  OPE_DOCTOR_DIV_RNM varchar(200),
  PRIMARY KEY (OPE_DOCTOR_DIV_CD)
);

CREATE TABLE MTM_OPE_GRP_DSP_ITM (
  ITEM_CD varchar(10) NOT NULL,
  ITEM_NM varchar(200),
  PRIMARY KEY (ITEM_CD)
);

CREATE TABLE MTM_OPE_NM (
  MNG_DIV varchar(10) NOT NULL,
  MNG_NO int NOT NULL,
  DIGS3_GRP_CD varchar(10),
  DSP_GRP1_FLG int,
  DSP_GRP2_FLG int,
  DSP_GRP3_FLG int,
  DSP_GRP4_FLG int,
  DSP_GRP5_FLG int,
  HSP_OPE_CD varchar(10),
  ICD9CM1_CD varchar(10),
  K_CD varchar(10),
  L_GRP_CD varchar(10),
  M_GRP_CD varchar(10),
  NONDSP_FLG int,
  OPE_KANJI varchar(200),
  OPE_KNM varchar(200),
  PRIMARY KEY (MNG_DIV, MNG_NO)
);

CREATE TABLE MTM_OPE_PART_CNT (
  OPE_PART varchar(50),
  OPE_PART_CD varchar(10)
);

CREATE TABLE MTM_OPE_PLAN_EMERGENCY (
  PLAN_EMERGENCY_CD varchar(2),
  PLAN_EMERGENCY_NM varchar(200)
);

CREATE TABLE MTM_OTHER_DEPT (
  OTHER_DEPT_CD varchar(10) NOT NULL,
  OTHER_DEPT_NM varchar(200),
  PRIMARY KEY (OTHER_DEPT_CD)
);

CREATE TABLE MTM_OUT_HSP_CNL (
  OUT_HSP_CNL_CD varchar(10) NOT NULL,
  FIXED_CD varchar(10),
  FIXED_CD3 varchar(10),
  OUT_HSP_CNL_NM varchar(200),
  OUT_HSP_CNL_RNM varchar(200),
  PRIMARY KEY (OUT_HSP_CNL_CD)
);

CREATE TABLE MTM_OUT_HSP_OUTCOME (
  OUT_HSP_OUTCOME_CD varchar(10) NOT NULL,
  FIXED_CD varchar(10),
  OUT_HSP_OUTCOME_NM varchar(200),
  OUT_HSP_OUTCOME_RNM varchar(200),
  PRIMARY KEY (OUT_HSP_OUTCOME_CD)
);

CREATE TABLE MTM_PATH (
  PATH_CD varchar(10) NOT NULL,
  PATH_NM varchar(200),
  REMARKS varchar(200),
  PRIMARY KEY (PATH_CD)
);

CREATE TABLE MTM_PLAN_EMERGENCY (
  PLAN_EMERGENCY_CD varchar(2) NOT NULL,
  PLAN_EMERGENCY_NM varchar(200),
  PRIMARY KEY (PLAN_EMERGENCY_CD)
);

CREATE TABLE MTM_REG_STATUS (
  REG_STATUS_CD int NOT NULL,
  FIXED_CD1 varchar(10),
  REG_STATUS_NM varchar(200),
  REG_STATUS_RNM varchar(200),
  PRIMARY KEY (REG_STATUS_CD)
);

CREATE TABLE MTM_TEST_ASST_DIV (
  TEST_ASST_DIV_CD varchar(10) NOT NULL,
  TEST_ASST_DIV_RNM varchar(200),
  PRIMARY KEY (TEST_ASST_DIV_CD)
);

CREATE TABLE MTM_TEST_DIV (
  TEST_DIV_CD varchar(10) NOT NULL,
  DSPORDER int,
  FIXED_CD varchar(10),
  TEST_DIV_NM varchar(200),
  TEST_DIV_RNM varchar(200),
  PRIMARY KEY (TEST_DIV_CD)
);

CREATE TABLE MTM_VARIANCE_CHK (
  VARIANCE_CHK_CD varchar(10) NOT NULL,
  VARIANCE_CHK_NM varchar(200),
  PRIMARY KEY (VARIANCE_CHK_CD)
);

CREATE TABLE MTM_VARIANCE_REASON (
  REASON_CD varchar(10),
  REASON_NM varchar(200)
);

CREATE TABLE MTM_VARIANCE_TYPE (
  VARIANCE_TYPE_CD varchar(10) NOT NULL,
  VARIANCE_TYPE_NM varchar(200),
  PRIMARY KEY (VARIANCE_TYPE_CD)
);

CREATE TABLE MTM_WARD (
  WARD_CD int NOT NULL,
  DSPORDER int,
  SEVERE_DIV varchar(10),
  WARD_GRP_CD varchar(10),
  WARD_NM varchar(200),
  WARD_RNM varchar(200),
  PRIMARY KEY (WARD_CD)
);

CREATE TABLE MTM_WARD_GRP (
  WARD_GRP_CD varchar(10) NOT NULL,
  DSPORDER int,
  FIXED_CD varchar(10),
  WARD_GRP_NM varchar(200),
  PRIMARY KEY (WARD_GRP_CD)
);

CREATE TABLE MTT_SEARCH_RESULT (
  USER_CD varchar(10) NOT NULL,
  SEARCH_NO int NOT NULL,
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  PRIMARY KEY (USER_CD, SEARCH_NO, PATIENT_NO, HSP_HISTORY_NO, CH_NO)
);

-- 入力チェックのエラー 1 件が 1 行 (SERIAL_NO は端末のエラーの連番。基本・死亡のエラーは入退院歴・科歴が無い)
CREATE TABLE MTW_INPUT_CHK (
  HOST_NM varchar(200) NOT NULL,
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int,
  CH_NO int,
  ERROR_KBN varchar(10),
  ERROR_MESSAGE varchar(200),
  INFO_NM varchar(200),
  INFO_SERIAL_NO int,
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  SERIAL_NO int NOT NULL,
  PRIMARY KEY (HOST_NM, SERIAL_NO)
);

CREATE TABLE MTW_MED_COST_DETAILS (
  HOST_NM varchar(200) NOT NULL,
  PATIENT_NO char(10) NOT NULL,
  SERIAL_NO int NOT NULL,
  DATA_CAPTURE_DT datetime,
  DEPT_CD varchar(3),
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  MED_COST01 int,
  MED_COST02 int,
  MED_COST03 int,
  MED_COST04 int,
  MED_COST05 int,
  MED_COST06 int,
  MED_COST07 int,
  MED_COST08 int,
  MED_COST09 int,
  MED_COST10 int,
  MED_COST11 int,
  MED_COST12 int,
  MED_COST13 int,
  MED_COST14 int,
  MED_COST15 int,
  MED_COST16 int,
  MED_COST17 int,
  MED_COST18 int,
  MED_COST19 int,
  MED_COST20 int,
  MED_COST21 int,
  MED_COST22 int,
  MED_COST23 int,
  MED_COST24 int,
  MED_COST25 int,
  MED_COST26 int,
  MED_COST27 int,
  MED_COST28 int,
  MED_COST29 int,
  MED_COST30 int,
  MED_COST31 int,
  MED_COST32 int,
  MED_COST33 int,
  MED_COST34 int,
  MED_COST35 int,
  MED_COST36 int,
  MED_COST37 int,
  MED_COST38 int,
  MED_COST39 int,
  MED_COST40 int,
  MED_COST41 int,
  MED_COST42 int,
  MED_COST43 int,
  MED_COST44 int,
  MED_COST45 int,
  MED_COST_DATE datetime NOT NULL,
  MNG_NO int,
  NEW_REG_DT datetime,
  OTHER_DEPT_INFO varchar(50),
  PRIMARY KEY (HOST_NM, PATIENT_NO, MED_COST_DATE, SERIAL_NO)
);

CREATE TABLE MTW_SEARCH_WORK (
  HOST_NM varchar(200) NOT NULL,
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO int NOT NULL,
  CH_NO int NOT NULL,
  SERIAL_NO int NOT NULL,
  PRIMARY KEY (HOST_NM, PATIENT_NO, HSP_HISTORY_NO, CH_NO, SERIAL_NO)
);

CREATE TABLE XTI_BASICINFO (
  PATIENT_NO char(10) NOT NULL,
  BIRTH_DT datetime,
  FIRSTHSPVST_DT datetime,
  GENDER_CD varchar(10),
  LASTDEPT_CD varchar(2),
  LASTHSPVST_DT datetime,
  LASTLEFTHSP_DT datetime,
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  PATIENT_KNM varchar(200),
  PATIENT_NM varchar(200),
  PREVIOUS1_KNM varchar(200),
  PREVIOUS1_NM varchar(200),
  PREVIOUS2_KNM varchar(200),
  PREVIOUS2_NM varchar(200),
  PRIMARY KEY (PATIENT_NO)
);

CREATE TABLE XTM_CHK (
  CHK_CD varchar(10) NOT NULL,
  CHK_NM varchar(200),
  PRIMARY KEY (CHK_CD)
);

CREATE TABLE XTM_GENDER (
  GENDER_CD varchar(10) NOT NULL,
  GENDER_NM varchar(200),
  PRIMARY KEY (GENDER_CD)
);

CREATE TABLE XTM_STAFF (
  STAFF_CD varchar(10) NOT NULL,
  DSPORDER int,
  NONDSP_FLG int,
  NONPRINT_FLG int,
  STAFFDIV_CD varchar(10),
  STAFFOPK_CD varchar(10),
  STAFF_KNM varchar(200),
  STAFF_NM varchar(30),
  PRIMARY KEY (STAFF_CD)
);

CREATE TABLE XTM_STAFFDIV (
  STAFFDIV_CD varchar(10) NOT NULL,
  STAFFDIV_RNM varchar(200),
  PRIMARY KEY (STAFFDIV_CD)
);
