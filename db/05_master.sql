-- マスタデータ (最小限)
-- 患者番号入力、患者ヘッダ (MEN000F020)、入退院歴・科歴一覧 (MEN010F010) の表示に要るマスタの行。
-- 患者データは置かない (テストデータは tests/ に置く)。

-- 診療科
INSERT INTO MTM_DEPT (DEPT_CD, DEPT_NM, DEPT_RNM, DSPORDER) VALUES
 ('001', '内科', '内科', 1), ('002', '外科', '外科', 2), ('003', '小児科', '小児', 3);
-- 病棟
INSERT INTO MTM_WARD (WARD_CD, WARD_NM, WARD_RNM, DSPORDER, SEVERE_DIV) VALUES
 (1, '東病棟', '東', 1, NULL), (2, '西病棟', '西', 2, NULL);
-- 入院経路・退院経路・転帰 (経路と転帰の FIXED_CD 1 = 転科、入院経路と転帰の 9 = 兼科、退院経路と転帰の 3 = 死亡、転帰の 2 = 退院)
INSERT INTO MTM_HSP_CNL (HSP_CNL_CD, HSP_CNL_NM, HSP_CNL_RNM, FIXED_CD, FIXED_CD2, FIXED_CD3) VALUES
 ('01', '外来から入院', '外来', '2', NULL, NULL), ('02', '救急外来から入院', '救急', '3', NULL, NULL), ('03', '転科', '転科', '1', NULL, NULL),
 ('09', '兼科', '兼科', '9', NULL, NULL);
INSERT INTO MTM_OUT_HSP_CNL (OUT_HSP_CNL_CD, OUT_HSP_CNL_NM, OUT_HSP_CNL_RNM, FIXED_CD, FIXED_CD3) VALUES
 ('01', '自宅へ退院', '自宅', '2', NULL), ('02', '他院へ転院', '転院', '4', NULL), ('03', '転科', '転科', '1', NULL), ('04', '死亡', '死亡', '3', NULL);
INSERT INTO MTM_OUT_HSP_OUTCOME (OUT_HSP_OUTCOME_CD, OUT_HSP_OUTCOME_NM, OUT_HSP_OUTCOME_RNM, FIXED_CD) VALUES
 ('01', '治癒', '治癒', '2'), ('02', '軽快', '軽快', '2'), ('03', '死亡', '死亡', '3'), ('04', '転科', '転科', '1'), ('09', '兼科', '兼科', '9');
-- 予定・緊急
INSERT INTO MTM_PLAN_EMERGENCY (PLAN_EMERGENCY_CD, PLAN_EMERGENCY_NM) VALUES ('1', '予定'), ('2', '緊急');
INSERT INTO MTM_OPE_PLAN_EMERGENCY (PLAN_EMERGENCY_CD, PLAN_EMERGENCY_NM) VALUES ('1', '予定'), ('2', '緊急');
-- 入院目的・入院形態
INSERT INTO MTM_HSP_AIM (HSP_AIM_CD, HSP_AIM_RNM) VALUES ('1', '治療'), ('2', '検査');
INSERT INTO MTM_HSP_FORM (HSP_FORM_CD, HSP_FORM_RNM) VALUES ('01', '一般'), ('02', '短期');
-- 感染症 (科歴の入力 MEN030F010 は無いと開かない)
INSERT INTO MTM_INFECTION (INFECTION_CD, INFECTION_NM) VALUES ('1', 'HBs'), ('2', 'HCV'), ('3', '梅毒'), ('4', 'MRSA');
-- 性別 (2 = 女性)
INSERT INTO XTM_GENDER (GENDER_CD, GENDER_NM) VALUES ('1', '男'), ('2', '女');
INSERT INTO MTM_CB_GENDER (GENDER_CD, GENDER_NM) VALUES ('1', '男'), ('2', '女');
-- チェック名称
INSERT INTO XTM_CHK (CHK_CD, CHK_NM) VALUES ('0', '無'), ('1', '有');
-- 職員・職種
INSERT INTO XTM_STAFFDIV (STAFFDIV_CD, STAFFDIV_RNM) VALUES ('01', '医師'), ('02', '事務');
INSERT INTO XTM_STAFF (STAFF_CD, STAFF_NM, STAFF_KNM, STAFFDIV_CD, STAFFOPK_CD, DSPORDER, NONDSP_FLG, NONPRINT_FLG) VALUES
 ('D001', '山田　太郎', 'ヤマダ　タロウ', '01', NULL, 1, 0, 0),
 ('D002', '佐藤　花子', 'サトウ　ハナコ', '01', NULL, 2, 0, 0),
 ('C001', '鈴木　一郎', 'スズキ　イチロウ', '02', NULL, 3, 0, 0);
-- 貸出物 (1 診療記録、2 サマリー、3 科独自、4・5 その他２・３)。単位 UNIT_CD: 0 診療科、1 入院、2 患者
-- マスタは貸出物コード 1～5 を持ち、使わない貸出物は名称を空にする (画面は名称の無い貸出物を除く。MEN010F070 の貸出情報は 5 つとも単位で読む)
-- 色 COLOR_CD_R/G/B は管理状況すべて (MEN010F070) の行の背景色
INSERT INTO MTM_LENDITEM (LENDITEM_CD, LENDITEM_NM, LENDITEM_RNM, UNIT_CD, MNGSTATUS_CD, FIXED_CD1, COLOR_CD_R, COLOR_CD_G, COLOR_CD_B) VALUES
 ('1', '診療記録', 'カルテ', '1', NULL, NULL, 255, 255, 192),
 ('2', 'サマリー', 'サマリ', '1', NULL, NULL, 192, 255, 192),
 ('3', '科独自', '科独自', '0', NULL, NULL, 192, 224, 255),
 ('4', NULL, NULL, '1', NULL, NULL, 255, 255, 255),
 ('5', NULL, NULL, '1', NULL, NULL, 255, 255, 255);
-- 貸出物の管理状況 (FIXED_CD1: 1 入院中 (clsConst.Enum_LendStat_Fix1.INHSP)、2 退院時の待機中 (OUTHSP)、3 受領済 (受領日が要る、clsMEN010F060))
INSERT INTO MTM_LENDITEM_MNGSTATUS (LENDITEM_CD, MNGSTATUS_CD, MNGSTATUS_NM, MNGSTATUS1_RNM, FIXED_CD1, COLOR_CD_R, COLOR_CD_G, COLOR_CD_B) VALUES
 ('1', '01', '入院中', '入院中', '1', 0, 0, 0), ('1', '02', '未受領', '未受領', '2', 255, 0, 0), ('1', '03', '受領済', '受領済', '3', 0, 0, 255),
 ('2', '01', '入院中', '入院中', '1', 0, 0, 0), ('2', '02', '未作成', '未作成', '2', 255, 0, 0), ('2', '03', '受領済', '受領済', '3', 0, 0, 255),
 ('3', '01', '入院中', '入院中', '1', 0, 0, 0), ('3', '02', '未受領', '未受領', '2', 255, 0, 0), ('3', '03', '受領済', '受領済', '3', 0, 0, 255);
-- 保管場所・貸出先・貸出目的・整理状況
INSERT INTO MTM_LENDITEM_KEEPLCT (LENDITEM_CD, KEEPLCT_CD, KEEPLCT_RNM) VALUES
 ('1', '01', '病歴室'), ('1', '02', '書庫'), ('2', '01', '病歴室'), ('3', '01', '病歴室');
INSERT INTO MTM_LENDITEM_LCT (LCT_CD, LCT_RNM) VALUES ('01', '外来'), ('02', '病棟');
INSERT INTO MTM_LENDAIM (LENDAIM_CD, LENDAIM_RNM) VALUES ('01', '診療'), ('02', '研究');
INSERT INTO MTM_LENDITEM_ARG_STATUS (LENDITEM_CD, ARG_STATUS_CD, ARG_STATUS_RNM) VALUES ('1', '01', '未整理'), ('1', '02', '整理済');
-- 病歴の登録状態 (FIXED_CD1 9 = 登録完了)
INSERT INTO MTM_REG_STATUS (REG_STATUS_CD, REG_STATUS_NM, REG_STATUS_RNM, FIXED_CD1) VALUES
 (1, '未登録', '未登録', '1'), (2, '登録中', '登録中', '2'), (9, '登録完了', '完了', '9');
-- がん登録状態 (FIXED_CD 1 = 登録予定、2 = 登録済)
INSERT INTO MTM_CNR_REG_STATUS (REG_STATUS_CD, REG_STATUS_RNM, FIXED_CD) VALUES (1, '登録予定', '1'), (2, '登録済', '2');
-- 死亡区分 (FIXED_CD: 1 対象外、2 入院から24時間以内、3 48時間以内。MEN030F020 が死亡日時から提案する)
INSERT INTO MTM_DEATH_DIV (DEATH_DIV_CD, DEATH_DIV_NM, DEATH_DIV_RNM, FIXED_CD) VALUES
 ('1', '48時間超', '48時間超', '1'), ('2', '24時間以内', '24時間以内', '2'), ('3', '48時間以内', '48時間以内', '3');
-- 死亡場所 (FIXED_CD 1 = 死亡の新規登録で既定とする場所)
INSERT INTO MTM_DEATH_LCT (DEATH_LCT_CD, DEATH_LCT_RNM, FIXED_CD) VALUES ('1', '院内', '1');
-- 医師区分 (科歴の医師の一覧の区分。先頭の行を新しい行の既定とする)
INSERT INTO MTM_DOCTOR_DIV (DOCTOR_DIV_CD, DOCTOR_DIV_NM) VALUES ('1', '主治医'), ('2', '担当医');
-- 対診科 (コード 01～52 が対診科情報 MEN030F030 のチェックボックスになる)
INSERT INTO MTM_OTHER_DEPT (OTHER_DEPT_CD, OTHER_DEPT_NM) VALUES ('01', '内科'), ('02', '外科'), ('03', '小児科');
-- 手術医師区分 (FIXED_CD 1 = 既定の区分、clsComboCom.Enum_FixedCdOpeDoc.eDefRow)
INSERT INTO MTM_OPE_DOCTOR_DIV (OPE_DOCTOR_DIV_CD, OPE_DOCTOR_DIV_NM, OPE_DOCTOR_DIV_RNM, FIXED_CD) VALUES
 ('1', '術者', '術者', '1'), ('2', '助手', '助手', NULL);
-- 麻酔・手術回数・手術側 (DPC2014 の病名手術 MEN130F051 の手術の欄の名称)
INSERT INTO MTM_ANESTHESIA (ANESTHESIA_CD, ANESTHESIA_NM, ANESTHESIA_RNM) VALUES
 ('1', '全身麻酔', '全麻'), ('2', '脊椎麻酔', '脊麻'), ('3', '硬膜外麻酔', '硬膜外'), ('4', '局所麻酔', '局麻'), ('9', 'その他', 'その他');
INSERT INTO MTM_OPE_CNT (OPE_COUNT_CD, OPE_COUNT) VALUES ('1', 1), ('2', 2), ('3', 3), ('4', 4), ('5', 5);
INSERT INTO MTM_OPE_PART_CNT (OPE_PART_CD, OPE_PART) VALUES ('1', '右'), ('2', '左'), ('3', '両側'), ('9', '不明');
-- 医療費項目 (MEN020F030 は名称のある項目の欄だけを出す。TOTAL_OBJECT_FLG -1 = 合計の対象)
INSERT INTO MTM_MED_COST_ITM (MED_COST_CD, MED_COST_NM, TOTAL_OBJECT_FLG) VALUES
 ('01', '入院料', -1), ('02', '投薬・注射', -1), ('03', '室料差額', 0);
