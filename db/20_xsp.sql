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
