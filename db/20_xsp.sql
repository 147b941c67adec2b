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

-- ＤＰＣの入力項目 (SQL_NO は XSP.sqlMTI_DPC.Enum_SqlNo: 画面 MEN130F010～F050、S_ITM_CD は画面の項目番号 (DPC_nnn)、INPUT_FLG 0 以外で入力する)
CREATE TABLE MTM_DPC_ITM (
  SQL_NO int NOT NULL,
  S_ITM_CD int NOT NULL,
  CONTENT varchar(200),
  INPUT_FLG int,
  PRIMARY KEY (SQL_NO, S_ITM_CD)
);
INSERT INTO MTM_DPC_ITM (SQL_NO, S_ITM_CD, CONTENT, INPUT_FLG) VALUES
 (1, 1, '退院先区分', 1),
 (1, 2, '年齢', 1),
 (1, 3, '体重', 1),
 (1, 4, '身長', 1),
 (1, 5, '入院状態', 1),
 (1, 6, '退院状態', 1),
 (1, 7, '死因‐0060（0..0)', 1),
 (1, 8, '死因‐1064（...)', 1),
 (1, 9, '血液型ABO式（自己記載）', 1),
 (1, 10, '血液型Rh式（自己記載）', 1),
 (1, 11, '入院前の状態‐食事', 1),
 (1, 12, '入院前の状態‐整容', 1),
 (1, 13, '入院前の状態‐トイレ動作', 1),
 (1, 14, '入院前の状態‐入浴', 1),
 (1, 15, '入院前の状態‐移動', 1),
 (1, 16, '入院前の状態‐階段昇降', 1),
 (1, 17, '入院前の状態‐着脱', 1),
 (1, 18, '入院前の状態‐排便コントロール', 1),
 (1, 19, '入院前の状態‐排尿コントロール', 1),
 (1, 20, '入院前の退院時での状態‐車いす移乗', 1),
 (1, 21, '入院前の退院時での状態（自己記載）', 1),
 (1, 22, '入院前の退院時での状態（レセプト電算）', 1),
 (1, 23, '経過‐頭部ＣＴ/ＭＲＩ（担当医記載）', 1),
 (1, 24, '経過‐頭痛（担当医記載）', 1),
 (1, 25, '経過‐意識障害（担当医記載）', 1),
 (1, 26, '体温（担当医記載）', 1),
 (1, 27, '症候１（自己記載）', 1),
 (1, 28, '症候１（自己記載）', 1),
 (1, 29, '体温（自己記載)', 1),
 (1, 30, '呼吸数（自己記載)', 1),
 (1, 31, '経過‐嘔吐（担当医記載）', 1),
 (1, 32, '経過‐嚥下障害（担当医記載）', 1),
 (1, 33, '経過‐食事摂取量（担当医記載）', 1),
 (1, 34, '経過‐傾眠（担当医記載）', 1),
 (1, 35, '現在の妊娠の有無（自己記載)', 1),
 (1, 36, '入院時の妊娠週数（自己記載)', 1),
 (1, 37, '入院中の状態‐麻酔実施（担当医記載）', 1),
 (1, 38, '収縮期（自己記載)', 1),
 (1, 39, '拡張期（自己記載)', 1),
 (1, 40, 'ＪＣＳ（担当医記載）', 1),
 (1, 41, 'ＧＣＳ（自己記載）', 1),
 (1, 42, 'ＧＣＳ詳細（自己記載）', 1),
 (1, 43, '入院中の状態‐意識レベル', 1),
 (1, 44, '入院中の状態‐意識レベル（自己記載）', 1),
 (1, 45, '入院中最高体温', 1),
 (1, 46, '入院中314体温（割合）', 1),
 (1, 47, '入院中314体温（有無）', 1),
 (1, 48, '入院中の状態‐寸詰まり緯編', 1),
 (1, 49, '入院中の状態‐誤嚥緯編', 1),
 (1, 50, '入院中の状態‐食事摂取量405c緯編', 1),
 (1, 51, '入院中の状態‐水分・食欲低下緯編', 1),
 (1, 52, '入院中の状態‐入院中発熱', 1),
 (1, 53, '入院前後の意識障害の有無', 1),
 (2, 1, '現在の妊娠の有無', 1),
 (2, 2, '現在の妊娠の時期', 1),
 (2, 3, '総子ども数(帝王切開歴)', 1),
 (2, 4, '帝王切開 ○子宮上下', 1),
 (2, 5, '既往歴', 1),
 (2, 6, '併存症', 1),
 (2, 7, '1合併症1', 1),
 (2, 8, '1合併症２', 1),
 (2, 9, '意識レベル', 1),
 (2, 10, '既往歴(精神疾患)', 1),
 (2, 11, '心病歴', 1),
 (2, 12, '喘息', 1),
 (2, 13, '内分泌疾患①', 1),
 (2, 14, '内分泌疾患②', 1),
 (2, 15, '腎臓疾患', 1),
 (2, 16, '既往に肝障害', 1),
 (2, 17, '既往に出血障害', 1),
 (2, 18, '既往に自己免疫', 1),
 (2, 19, '感染性疾患', 1),
 (2, 20, '認知症の有無', 1),
 (2, 21, '強度行動障害判定スコア', 1),
 (2, 22, '看護や介護の必要度の点数', 1),
 (2, 23, '重症度', 1),
 (2, 24, '看護必要度', 1),
 (2, 25, '再入院の有無', 1),
 (2, 26, '当該疾患の負担率', 1),
 (2, 27, '並存症 継続コード', 1),
 (2, 28, '１合併症 継続コード', 1),
 (2, 29, '２合併症 入院コード', 1),
 (2, 30, '２合併症 入院コード', 1),
 (2, 31, '1再入院理由', 1),
 (2, 32, '2再入院理由', 1),
 (2, 33, '3再入院理由', 1),
 (2, 34, '4再入院理由', 1),
 (2, 35, '5再入院理由', 1),
 (2, 36, '現在の妊娠週数', 1),
 (2, 37, '脳血管疾患', 1),
 (2, 38, '股関節脱臼', 1),
 (2, 39, '妊娠糖尿病', 1),
 (2, 40, '当院の計画 DPC7桁以外', 1),
 (2, 41, '分娩時平均年齢', 1),
 (2, 42, '不定の場合理由', 1),
 (2, 43, '母体の主要な診断群', 1),
 (2, 44, '母体の診療等(7結合)', 1),
 (2, 45, '分娩平均出血量', 1),
 (2, 46, '分娩時体位', 1),
 (2, 47, '正常分娩等', 1),
 (2, 48, '予定手術に伴う', 1),
 (2, 49, '自然に破水', 1),
 (2, 50, '食止め、経管栄養', 1),
 (2, 51, '手術施行なし', 1),
 (2, 52, '当該疾患の保険', 1),
 (2, 53, '当院の計画 DPC7桁', 1),
 (2, 54, '他院の計画 DPC7桁', 1),
 (3, 1, '項目1', 1),
 (3, 2, '項目2', 1),
 (3, 3, '項目3', 1),
 (3, 4, '項目4', 1),
 (3, 5, '項目5', 1),
 (3, 6, '項目6', 1),
 (3, 7, '項目7', 1),
 (3, 8, '項目8', 1),
 (3, 9, '項目9', 1),
 (3, 10, '項目10', 1),
 (3, 11, '項目11', 1),
 (3, 12, '項目12', 1),
 (3, 13, '項目13', 1),
 (3, 14, '項目14', 1),
 (3, 15, '項目15', 1),
 (3, 16, '項目16', 1),
 (3, 17, '項目17', 1),
 (3, 18, '項目18', 1),
 (3, 19, '項目19', 1),
 (3, 20, '項目20', 1),
 (3, 21, '項目21', 1),
 (3, 22, '項目22', 1),
 (3, 23, '項目23', 1),
 (3, 24, '項目24', 1),
 (3, 25, '項目25', 1),
 (3, 26, '項目26', 1),
 (3, 27, '項目27', 1),
 (3, 28, '項目28', 1),
 (3, 29, '項目29', 1),
 (3, 30, '項目30', 1),
 (3, 31, '項目31', 1),
 (3, 32, '項目32', 1),
 (3, 33, '項目33', 1),
 (3, 34, '項目34', 1),
 (3, 35, '項目35', 1),
 (3, 36, '項目36', 1),
 (4, 1, '項目1', 1),
 (4, 2, '項目2', 1),
 (4, 3, '項目3', 1),
 (4, 4, '項目4', 1),
 (4, 5, '項目5', 1),
 (4, 6, '項目6', 1),
 (4, 7, '項目7', 1),
 (4, 8, '項目8', 1),
 (4, 9, '項目9', 1),
 (4, 10, '項目10', 1),
 (4, 11, '項目11', 1),
 (4, 12, '項目12', 1),
 (4, 13, '項目13', 1),
 (4, 14, '項目14', 1),
 (4, 15, '項目15', 1),
 (4, 16, '項目16', 1),
 (4, 17, '項目17', 1),
 (4, 18, '項目18', 1),
 (4, 19, '項目19', 1),
 (4, 20, '項目20', 1),
 (4, 21, '項目21', 1),
 (4, 22, '項目22', 1),
 (4, 23, '項目23', 1),
 (4, 24, '項目24', 1),
 (4, 25, '項目25', 1),
 (4, 26, '項目26', 1),
 (4, 27, '項目27', 1),
 (4, 28, '項目28', 1),
 (4, 29, '項目29', 1),
 (4, 30, '項目30', 1),
 (4, 31, '項目31', 1),
 (4, 32, '項目32', 1),
 (4, 33, '項目33', 1),
 (4, 34, '項目34', 1),
 (4, 35, '項目35', 1),
 (4, 36, '項目36', 1),
 (4, 37, '項目37', 1),
 (4, 38, '項目38', 1),
 (4, 39, '項目39', 1),
 (5, 1, '項目1', 1),
 (5, 2, '項目2', 1),
 (5, 3, '項目3', 1),
 (5, 4, '項目4', 1),
 (5, 5, '項目5', 1),
 (5, 6, '項目6', 1),
 (5, 7, '項目7', 1),
 (5, 8, '項目8', 1),
 (5, 9, '項目9', 1),
 (5, 10, '項目10', 1),
 (5, 11, '項目11', 1),
 (5, 12, '項目12', 1),
 (5, 13, '項目13', 1),
 (5, 14, '項目14', 1),
 (5, 15, '項目15', 1),
 (5, 16, '項目16', 1),
 (5, 17, '項目17', 1),
 (5, 18, '項目18', 1),
 (5, 19, '項目19', 1),
 (5, 20, '項目20', 1),
 (5, 21, '項目21', 1),
 (5, 22, '項目22', 1),
 (5, 23, '項目23', 1),
 (5, 24, '項目24', 1),
 (5, 25, '項目25', 1),
 (5, 26, '項目26', 1),
 (5, 27, '項目27', 1),
 (5, 28, '項目28', 1),
 (5, 29, '項目29', 1),
 (5, 30, '項目30', 1),
 (5, 31, '項目31', 1),
 (5, 32, '項目32', 1),
 (5, 33, '項目33', 1),
 (5, 34, '項目34', 1),
 (5, 35, '項目35', 1),
 (5, 36, '項目36', 1),
 (5, 37, '項目37', 1),
 (5, 38, '項目38', 1),
 (5, 39, '項目39', 1),
 (5, 46, '項目46', 1),
 (5, 47, '項目47', 1),
 (5, 48, '項目48', 1),
 (5, 49, '項目49', 1),
 (5, 50, '項目50', 1),
 (5, 51, '項目51', 1),
 (5, 52, '項目52', 1);
