-- 検索結果一覧 (MSR100F010 補足項目１、MSR110F010 補足項目２) が結合するマスタのうち、他のファイルに無いものの行 (最小限)
-- 検索結果 (MTT_SEARCH_RESULT) は検索プログラムが入れる。ここには置かない (テストデータは tests/ に置く)。

-- 地域 (科歴の住所地 MTI_CH.AREA_CD。一覧の住所地は患者の最新の科歴のもの)
INSERT INTO MTM_AREA (AREA_CD, AREA_NM, AREA_RNM) VALUES
 ('11', '市内', '市内'), ('12', '県内', '県内'), ('13', '県外', '県外');
-- 術後死亡区分 (MTI_DEATH.AFTER_OPE_DEATH_DIV)
INSERT INTO MTM_AFTER_OPE_DEATH_DIV (AFTER_OPE_DEATH_DIV_CD, AFTER_OPE_DEATH_DIV_NM, AFTER_OPE_DEATH_DIV_RNM) VALUES
 ('1', '術後30日以内の死亡', '術後30日以内'), ('2', '術後30日を超える死亡', '術後30日超');
