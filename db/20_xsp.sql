-- XSP のデータアクセスクラスだけが使うテーブル (最初のコミットのコードには名前が出ない) とその基本行

-- 利用者 (サインインする利用者。USER_ID は設定ファイルの LoginUserId)
CREATE TABLE XTM_USER (
  USER_ID varchar(10) NOT NULL,
  USER_NM varchar(200),
  STAFF_CD varchar(10),
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  PRIMARY KEY (USER_ID)
);
-- 利用者権限 (AUTHORITY_CD は XSP.clsXTM_USER.Enum_Authority の値)
--   1 操作、2 入退院歴参照、3 バーコード印刷、4 マスタ登録、5 処称管理状況 登録、6 同 参照、7 同 看護、
--   8 監査登録、9 検勘表、10 補助項目
CREATE TABLE XTM_USER_AUTHORITY (
  USER_ID varchar(10) NOT NULL,
  AUTHORITY_CD int NOT NULL,
  PRIMARY KEY (USER_ID, AUTHORITY_CD)
);

INSERT INTO XTM_USER (USER_ID, USER_NM, STAFF_CD) VALUES ('admin', '管理者', 'C001');
INSERT INTO XTM_USER_AUTHORITY (USER_ID, AUTHORITY_CD) VALUES
 ('admin', 1), ('admin', 2), ('admin', 3), ('admin', 4), ('admin', 5),
 ('admin', 6), ('admin', 7), ('admin', 8), ('admin', 9), ('admin', 10);

-- 製品ライセンス (LICENSE_KEY は製品コードへの署名。キーは配らない)
CREATE TABLE XTM_PRODUCT (
  PRODUCT_CD varchar(10) NOT NULL,
  PRODUCT_NM varchar(200),
  LICENSE_KEY varchar(1000),
  EXPIRY_DT datetime,
  PRIMARY KEY (PRODUCT_CD)
);
INSERT INTO XTM_PRODUCT (PRODUCT_CD, PRODUCT_NM, LICENSE_KEY, EXPIRY_DT) VALUES ('DPC', 'ＤＰＣ', NULL, NULL);

-- 補助項目のタブ名 (11, 12: 補助項目１、21～23: 補助項目２)
CREATE TABLE MTM_ASST_TAB (
  TAB_CD varchar(10) NOT NULL,
  TAB_NM varchar(200),
  PRIMARY KEY (TAB_CD)
);
INSERT INTO MTM_ASST_TAB (TAB_CD, TAB_NM) VALUES ('11', '補助項目１－１'), ('12', '補助項目１－２'), ('21', '補助項目２－１'), ('22', '補助項目２－２'), ('23', '補助項目２－３');

-- コンボボックスの選択肢のマスタ (XSP.clsComboCom。コードとは別の名前は画面の DisplayMember に合わせる)
-- 直前の入院の自科・他科区分
CREATE TABLE MTM_SELF_OTHER_HSP_DIV (
  SELF_OTHER_HSP_DIV_CD varchar(10) NOT NULL,
  SELF_OTHER_HSP_DIV varchar(200),
  PRIMARY KEY (SELF_OTHER_HSP_DIV_CD)
);
INSERT INTO MTM_SELF_OTHER_HSP_DIV VALUES ('1', '自科'), ('2', '他科');
-- アレルギー
CREATE TABLE MTM_ALLERGY (
  ALLERGY_CD varchar(10) NOT NULL,
  ALLERGY_NM varchar(200),
  PRIMARY KEY (ALLERGY_CD)
);
INSERT INTO MTM_ALLERGY VALUES ('01', '薬剤'), ('02', '食物'), ('99', 'その他');
-- 保険
CREATE TABLE MTM_INSURANCE (
  INSURANCE_CD varchar(10) NOT NULL,
  INSURANCE_NM varchar(200),
  PRIMARY KEY (INSURANCE_CD)
);
INSERT INTO MTM_INSURANCE VALUES ('01', '国民健康保険'), ('02', '社会保険'), ('03', '後期高齢者医療'), ('99', '自費');
-- 続柄
CREATE TABLE MTM_RELATION (
  RELATION_CD varchar(10) NOT NULL,
  RELATION_NM varchar(200),
  PRIMARY KEY (RELATION_CD)
);
INSERT INTO MTM_RELATION VALUES ('1', '本人'), ('2', '配偶者'), ('3', '子'), ('4', '親'), ('9', 'その他');
-- 同居状況
CREATE TABLE MTM_LIVE_TOGETHER_STATE (
  LIVE_TOGETHER_STATE_CD varchar(10) NOT NULL,
  LIVE_TOGETHER_STATE_NM varchar(200),
  PRIMARY KEY (LIVE_TOGETHER_STATE_CD)
);
INSERT INTO MTM_LIVE_TOGETHER_STATE VALUES ('1', '独居'), ('2', '同居');
-- 分娩児の血液型・Ｒｈ
CREATE TABLE MTM_CB_BLOODTYPE (
  BLOODTYPE_CD varchar(10) NOT NULL,
  BLOODTYPE_NM varchar(200),
  PRIMARY KEY (BLOODTYPE_CD)
);
INSERT INTO MTM_CB_BLOODTYPE VALUES ('1', 'Ａ'), ('2', 'Ｂ'), ('3', 'Ｏ'), ('4', 'ＡＢ'), ('9', '不明');
CREATE TABLE MTM_CB_RH (
  RH_CD varchar(10) NOT NULL,
  RH_NM varchar(200),
  PRIMARY KEY (RH_CD)
);
INSERT INTO MTM_CB_RH VALUES ('1', '＋'), ('2', '－'), ('9', '不明');
-- 処置の補助区分
CREATE TABLE MTM_CARE_ASST_DIV (
  CARE_ASST_DIV_CD varchar(10) NOT NULL,
  CARE_ASST_DIV_NM varchar(200),
  PRIMARY KEY (CARE_ASST_DIV_CD)
);
INSERT INTO MTM_CARE_ASST_DIV VALUES ('1', '主'), ('2', '副');
-- 外因の作用機序 (CAUSE_4GRP_PTN は外因グループ MTM_CAUSE_GRP.CAUSE_4GRP_PTN で絞る)
CREATE TABLE MTM_CAUSE_4GRP (
  CAUSE_4DIGS_CD varchar(10) NOT NULL,
  CAUSE_4GRP_NM varchar(200),
  CAUSE_4GRP_PTN varchar(10),
  PRIMARY KEY (CAUSE_4DIGS_CD)
);
-- 病名の分類の名称 (GRP_KIND: L 大分類、M 中分類、S 小分類、300 300分類、A/B/C 分類、DEATH 死因分類)
CREATE TABLE MTM_DISEASE_GRP (
  GRP_KIND varchar(10) NOT NULL,
  GRP_CD varchar(10) NOT NULL,
  GRP_NM varchar(200),
  PRIMARY KEY (GRP_KIND, GRP_CD)
);
-- ＤＰＣの入力項目の選択肢 (ITEM_KIND は XSP.clsComboCom.Enum_ComboType の名前)
CREATE TABLE MTM_DPC_CNT (
  ITEM_KIND varchar(30) NOT NULL,
  CNT_CD varchar(10) NOT NULL,
  CNT_NM varchar(200),
  PRIMARY KEY (ITEM_KIND, CNT_CD)
);
INSERT INTO MTM_DPC_CNT VALUES
 ('eMEN_liteSaiseki', '0', 'なし'), ('eMEN_liteSaiseki', '1', 'あり'),
 ('eMEN_Ishiki', '0', '清明'), ('eMEN_Ishiki', '1', '傾眠'), ('eMEN_Ishiki', '2', '昏睡'),
 ('cmbMSTURST00', '0', 'なし'), ('cmbMSTURST00', '1', 'あり'),
 ('cmbMSTRDSP00', '0', 'なし'), ('cmbMSTRDSP00', '1', 'あり'),
 ('eMEN_Tumor', '0', '良性'), ('eMEN_Tumor', '1', '悪性'),
 ('eMEN_CancerStage', '0', '０期'), ('eMEN_CancerStage', '1', 'Ⅰ期'), ('eMEN_CancerStage', '2', 'Ⅱ期'), ('eMEN_CancerStage', '3', 'Ⅲ期'), ('eMEN_CancerStage', '4', 'Ⅳ期'),
 ('SUICIDALRISKKIND', '0', 'なし'), ('SUICIDALRISKKIND', '1', '自殺企図'), ('SUICIDALRISKKIND', '2', '自傷');
