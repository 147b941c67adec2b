-- 診療情報の画面 (MEN040F010～MEN120F010: 病名・手術・処置・検査・補足項目・分娩・救命救急・クリニカルパス) が開いて行を入れるのに要るマスタの行 (最小限)
-- 辞書 (ICD10 の病名マスタ MTM_DISEASE、ICD9CM の手術名マスタ MTM_OPE_NM) は置かない (テストデータは tests/ に置く)。

-- 病名区分 (FIXED_CD 1 = 主病名、clsMENConst.Enum_DISEASE_FIXED_DIV.eMainDisease)
INSERT INTO MTM_DISEASE_DIV (DISEASE_DIV_CD, DISEASE_DIV_NM, DISEASE_DIV_RNM, DSPORDER, FIXED_CD) VALUES
 ('1', '主病名', '主', 1, '1'), ('2', '副病名', '副', 2, '2');
-- 病名の転帰
INSERT INTO MTM_DISEASE_OUTCOME (DISEASE_OUTCOME_CD, DISEASE_OUTCOME_NM, DISEASE_OUTCOME_RNM, FIXED_CD) VALUES
 ('1', '治癒', '治癒', '1'), ('2', '軽快', '軽快', '2'), ('3', '死亡', '死亡', '3');
-- 手術区分 (FIXED_CD 1 = 一行目の既定の区分、9 = 二行目からの既定の区分 (clsMENCOMMON.selectCodeKbnDefIndex)。FIXED_CD2 1 = 手術 (術前・術後日数を計算する))
INSERT INTO MTM_OPE_DIV (OPE_DIV_CD, OPE_DIV_NM, OPE_DIV_RNM, DSPORDER, FIXED_CD, FIXED_CD2) VALUES
 ('1', '主手術', '主', 1, '1', '1'), ('2', '副手術', '副', 2, '9', '1');
-- 治療処置区分・検査区分 (FIXED_CD 1 = 新しい行の既定の区分)
INSERT INTO MTM_CARE_DIV (CARE_DIV_CD, CARE_DIV_NM, CARE_DIV_RNM, DSPORDER, FIXED_CD) VALUES
 ('1', '処置', '処置', 1, '1'), ('2', '治療', '治療', 2, NULL);
INSERT INTO MTM_TEST_DIV (TEST_DIV_CD, TEST_DIV_NM, TEST_DIV_RNM, DSPORDER, FIXED_CD) VALUES
 ('1', '検査', '検査', 1, '1'), ('2', '画像検査', '画像', 2, NULL);
