-- 外部システム (がん登録) の排他情報テーブル
-- コードは BG2DB.dbo.TH_排他情報 / BTGDB.dbo.TH_排他情報 を読む。同じサーバー上の別データベースとして置く。
CREATE TABLE bg2db.TH_排他情報 (
  コンピュータ名 varchar(100),
  起動日時 datetime,
  起動ＰＧ varchar(100),
  ログインユーザ varchar(100),
  患者番号 varchar(100)
);
CREATE TABLE btgdb.TH_排他情報 LIKE bg2db.TH_排他情報;
