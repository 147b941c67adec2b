-- 帳票 (Access レポート) の印刷設定と帳票ワーク。
-- XCM.clsReportFunc / XSP.clsXTM_PRINTSETTING_ACCESS / MRP・BCP の帳票クラスが使う。
-- 帳票ワークは端末名 (HOST_NM) ごとの作業行で、Access のレポートが読む。
-- MTW_HSP_LIST・MTW_CH_LIST・MTW_BARCODE の列と印刷設定の行は、レポートの定義がここに無いので
-- 呼出元 (MEN010F010 の印刷ボタンと帳票の名前) から決めたもの。

-- Access 帳票の印刷設定: 呼出元画面ID と帳票コード (帳票クラス名) ごと
DROP TABLE IF EXISTS XTM_PRINTSETTING_ACCESS;
CREATE TABLE XTM_PRINTSETTING_ACCESS (
  PG_ID varchar(10) NOT NULL,
  LEDGERSHEET_CD varchar(10) NOT NULL,
  REPORT_NM nvarchar(200),
  FILE_NM nvarchar(200),
  NUMBERPRINTED int NOT NULL DEFAULT 1,
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  PRIMARY KEY (PG_ID, LEDGERSHEET_CD)
);

-- 帳票ヘッダーワーク: 端末ごとに 1 行
DROP TABLE IF EXISTS XTW_HEADER_WORK;
CREATE TABLE XTW_HEADER_WORK (
  HOST_NM nvarchar(200) NOT NULL,
  PRT_ID varchar(20),
  TITLE_NM nvarchar(200),
  STR1 nvarchar(200), STR2 nvarchar(200), STR3 nvarchar(200),
  STR4 nvarchar(200), STR5 nvarchar(200), STR6 nvarchar(200),
  STR7 nvarchar(200), STR8 nvarchar(200), STR9 nvarchar(200),
  LASTUPDUSER_CD varchar(10),
  LASTUPD_DT datetime,
  PRIMARY KEY (HOST_NM)
);

-- 入退院情報の帳票ワーク (MRP040R020, MRP040R110)
CREATE TABLE IF NOT EXISTS MTW_HSP_LIST (
  HOST_NM nvarchar(200) NOT NULL,
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO smallint NOT NULL,
  BYOREKI_NO varchar(10),
  DEPT_NM nvarchar(200),
  WARD_NM nvarchar(200),
  HSP_DT datetime,
  HSP_CNL_NM nvarchar(200),
  OUT_HSP_DT datetime,
  OUT_HSP_CNL_NM nvarchar(200),
  OUT_HSP_OUTCOME_NM nvarchar(200),
  HSP_DAYS int,
  DOCTOR_NM nvarchar(200),
  TOTAL_MED_COST int,
  PRIMARY KEY (HOST_NM, PATIENT_NO, HSP_HISTORY_NO)
);

-- 科歴情報の帳票ワーク (MRP040R110, MRP050R020, MRP050R110)
CREATE TABLE IF NOT EXISTS MTW_CH_LIST (
  HOST_NM nvarchar(200) NOT NULL,
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO smallint NOT NULL,
  CH_NO smallint NOT NULL,
  BYOREKI_NO varchar(10),
  DEPT_NM nvarchar(200),
  WARD_NM nvarchar(200),
  START_DT datetime,
  START_CNL_NM nvarchar(200),
  END_DT datetime,
  END_CNL_NM nvarchar(200),
  END_OUTCOME_NM nvarchar(200),
  HSP_DAYS int,
  DOCTOR_NM nvarchar(200),
  PRIMARY KEY (HOST_NM, PATIENT_NO, HSP_HISTORY_NO, CH_NO)
);

-- バーコードラベルの帳票ワーク (BCP010R010)
CREATE TABLE IF NOT EXISTS MTW_BARCODE (
  HOST_NM nvarchar(200) NOT NULL,
  PATIENT_NO char(10) NOT NULL,
  HSP_HISTORY_NO smallint NOT NULL,
  CH_NO smallint NOT NULL,
  BARCODE varchar(20),
  PATIENT_NM nvarchar(200),
  PATIENT_KNM nvarchar(200),
  BYOREKI_NO varchar(10),
  DEPT_NM nvarchar(200),
  START_DT datetime,
  END_DT datetime,
  PRIMARY KEY (HOST_NM, PATIENT_NO, HSP_HISTORY_NO, CH_NO)
);

-- 印刷設定: レポートファイルは設定 ReportDir のフォルダに置く
INSERT INTO XTM_PRINTSETTING_ACCESS (PG_ID, LEDGERSHEET_CD, REPORT_NM, FILE_NM, NUMBERPRINTED) VALUES
 ('MEN010F010', 'MRP040R020', 'rptMRP040R020', 'MRP.accdb', 1),
 ('MEN010F010', 'MRP040R110', 'rptMRP040R110', 'MRP.accdb', 1),
 ('MEN010F010', 'MRP050R020', 'rptMRP050R020', 'MRP.accdb', 1),
 ('MEN010F010', 'MRP050R110', 'rptMRP050R110', 'MRP.accdb', 1),
 ('MEN010F010', 'BCP010R010', 'rptBCP010R010', 'BCP.accdb', 2),
 ('MEN140F010', 'MRP040R020', 'rptMRP040R020', 'MRP.accdb', 1),
 ('MEN140F010', 'MRP040R110', 'rptMRP040R110', 'MRP.accdb', 1),
 ('MEN140F010', 'MRP050R020', 'rptMRP050R020', 'MRP.accdb', 1),
 ('MEN140F010', 'MRP050R110', 'rptMRP050R110', 'MRP.accdb', 1),
 ('MEN010F060', 'MEN010R060', 'rptMEN010R060', 'MEN.accdb', 1),
 ('MEN020F050', 'MEN020R010', 'rptMEN020R010', 'MEN.accdb', 1);
