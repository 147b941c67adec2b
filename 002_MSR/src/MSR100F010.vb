' Builds the rows for the screen's data grid from one saved search. getGridData overrides the
' base-class member and assembles a single SQL SELECT as one string. The query starts from the
' MTT_SEARCH_RESULT rows for a user and search number. It widens each row with admission, patient,
' death and lookup-master names, plus 132 flag columns. The method hands the text to a clsDB
' object, has setSearchDbParam bind the parameters, runs the query into a DataTable and returns
' it. Rows come back ordered by patient number, admission-history number and CH_NO, and SORT_SEQ
' numbers them in that same order.
Imports XCM

Partial Public Class MSR100F010
    Inherits MSR000F020

#Region "描画処理(データグリッド)"

    '------------------------------------------------------------------------
    ' 機能      : データグリッド用データ取得処理
    '
    ' 返り値    : データグリッド用データ
    '
    ' 機能説明  : データグリッド用データを取得し返す
    '
    ' 備考      : 
    '------------------------------------------------------------------------
    Protected Overrides Function getGridData() As DataTable

        ' Written before any database work begins, so the START entry is recorded even when
        ' creating the clsDB object or running the query throws.
        log(clsSysMst.logLevel.DEBUG, "getGridData", "一覧データ取得 START")

        ' The handler rethrows with a bare Throw, so the caller sees the original exception. The
        ' Using blocks have already disposed their objects by the time control reaches the Catch.
        Try
            'データ取得
            Using dtGrid As New DataTable
                ' The clsDB object is created from the shared configuration in clsSysMst and lives
                ' only for this one query. Leaving the Using block, by Return or by exception,
                ' disposes it.
                Using objDb = New clsDB(clsSysMst.ctlConfigData, False)
                    With objDb

                        '検索実行
                        Dim strSQL As String = ""

                        ' The statement is built by appending fragments, so every selected column
                        ' must end with a comma except the last, and each clause after the column
                        ' list starts with a space. SELECTED is not read from any table: the
                        ' @SELECTED value is copied into that column of every row. The date
                        ' columns use CONVERT style 111, which gives yyyy/mm/dd text, so the grid
                        ' receives strings rather than date values, and NULL dates stay NULL.
                        strSQL &= "SELECT @SELECTED AS SELECTED,"
                        '患者ID
                        strSQL &= "s.PATIENT_NO,"
                        '入院歴番号
                        strSQL &= "s.HSP_HISTORY_NO,"
                        '入院番号
                        strSQL &= "s.CH_NO,"
                        '患者氏名
                        strSQL &= "b.PATIENT_NM,"
                        '患者氏名カナ
                        strSQL &= "b.PATIENT_KNM,"
                        '性別
                        strSQL &= "XTM_GENDER.GENDER_NM,"
                        '生年月日
                        strSQL &= "CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT,"
                        '初診日
                        strSQL &= "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT,"
                        '最終来院日
                        strSQL &= "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT,"
                        '最終退院日
                        strSQL &= "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT,"
                        '住所地
                        strSQL &= "(SELECT AREA_RNM "
                        ' The address area is not taken from this row's own MTI_CH record. The
                        ' inner query picks the patient's MTI_CH row with the highest
                        ' HSP_HISTORY_NO and, among those, the highest CH_NO. For example, with
                        ' rows (1,1), (1,2) and (2,1) it takes (2,1), so every row for that
                        ' patient shows the same NEW_AREA_RNM.
                        strSQL &= "  FROM MTM_AREA "
                        ' If the patient has no MTI_CH row, or that row's AREA_CD is NULL, the
                        ' comparison matches nothing and NEW_AREA_RNM is NULL. Being a scalar
                        ' subquery, it raises an error if MTM_AREA returns more than one row for
                        ' the code.
                        strSQL &= " WHERE AREA_CD = ( "
                        strSQL &= " SELECT TOP 1 AREA_CD FROM MTI_CH "
                        strSQL &= " WHERE PATIENT_NO = s.PATIENT_NO "
                        strSQL &= " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC "
                        strSQL &= ")"
                        ' This closing parenthesis ends the outer scalar subquery, and the alias
                        ' names its single value.
                        strSQL &= ") AS NEW_AREA_RNM,"
                        '死亡場所
                        strSQL &= "MTM_DEATH_LCT.DEATH_LCT_RNM,"
                        '死亡日
                        strSQL &= "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT,"
                        '死亡年齢
                        strSQL &= "d.DEATH_AGE,"
                        '原死因
                        strSQL &= "MTM_DEATH_DIV.DEATH_DIV_RNM,"
                        '後続死因
                        strSQL &= "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM,"
                        '解剖の有無
                        strSQL &= "CASE d.AUTOPSY_CHK "
                        ' The CASE has no ELSE. An AUTOPSY_CHK value equal to neither @CHK_CD_ON
                        ' nor @CHK_CD_OFF therefore gives a NULL name rather than an error, and so
                        ' does a NULL value or a missing MTI_DEATH row.
                        strSQL &= "WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM,"
                        '入院日
                        strSQL &= "CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT,"
                        '退院日
                        strSQL &= "CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT,"
                        '病歴番号
                        strSQL &= "c.BYOREKI_NO,"
                        '診療科
                        strSQL &= "MTM_DEPT.DEPT_RNM,"
                        '病棟
                        strSQL &= "MTM_WARD.WARD_CD,"
                        strSQL &= "MTM_WARD.WARD_RNM,"
                        ' MTM_WARD and XTM_STAFF both have a DSPORDER column, and the aliases
                        ' WARD_DSPORDER and C_STAFF_DSPORDER keep the two apart in the result
                        ' table.
                        strSQL &= "MTM_WARD.DSPORDER AS WARD_DSPORDER,"
                        '主治医
                        strSQL &= "C_STAFF.STAFF_CD  AS C_STAFF_CD,"
                        ' The staff columns come from the C_STAFF alias of XTM_STAFF, joined on
                        ' the CH record's DOCTOR_CD. They are NULL when either the c row or the
                        ' staff row is missing.
                        strSQL &= "C_STAFF.STAFF_NM  AS C_STAFF_NM,"
                        strSQL &= "C_STAFF.DSPORDER  AS C_STAFF_DSPORDER,"
                        '入院科区分
                        strSQL &= "CONVERT(VARCHAR,c.START_DT,111) AS START_DT,"
                        '入院経路区分
                        strSQL &= "MTM_HSP_CNL.HSP_CNL_RNM,"
                        '退院科区分
                        strSQL &= "CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT,"
                        '退院年齢
                        strSQL &= "c.END_AGE,"
                        '退院時診療経過サマリ
                        strSQL &= "MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM,"
                        '退院転帰
                        strSQL &= "MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM,"
                        '在院期間
                        strSQL &= "c.HSP_DAYS,"
                        ' ROW_NUMBER numbers the rows 1, 2, 3 and so on in patient, history and
                        ' CH_NO order. This is the same key order as the final ORDER BY, because
                        ' the inner join makes the i keys equal the s keys. Rows that share all
                        ' three keys, which arise when a joined table has several matches, get
                        ' consecutive numbers in no fixed order.
                        strSQL &= "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO) AS SORT_SEQ,"

                        'Spell項目
                        strSQL &= "CASE i.ASST_ITM001 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM001_NM,"
                        ' Each of the 132 flag items becomes a display column. A value equal to
                        ' @FLG_CD_ON gives @FLG_NM_ON; any other value, NULL included, gives NULL
                        ' because the CASE has no ELSE. Adding an item takes its own line with the
                        ' same pattern and a trailing comma.
                        strSQL &= "CASE i.ASST_ITM002 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM002_NM,"
                        strSQL &= "CASE i.ASST_ITM003 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM003_NM,"
                        strSQL &= "CASE i.ASST_ITM004 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM004_NM,"
                        strSQL &= "CASE i.ASST_ITM005 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM005_NM,"
                        strSQL &= "CASE i.ASST_ITM006 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM006_NM,"
                        strSQL &= "CASE i.ASST_ITM007 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM007_NM,"
                        strSQL &= "CASE i.ASST_ITM008 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM008_NM,"
                        strSQL &= "CASE i.ASST_ITM009 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM009_NM,"
                        strSQL &= "CASE i.ASST_ITM010 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM010_NM,"
                        strSQL &= "CASE i.ASST_ITM011 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM011_NM,"
                        strSQL &= "CASE i.ASST_ITM012 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM012_NM,"
                        strSQL &= "CASE i.ASST_ITM013 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM013_NM,"
                        strSQL &= "CASE i.ASST_ITM014 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM014_NM,"
                        strSQL &= "CASE i.ASST_ITM015 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM015_NM,"
                        strSQL &= "CASE i.ASST_ITM016 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM016_NM,"
                        strSQL &= "CASE i.ASST_ITM017 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM017_NM,"
                        strSQL &= "CASE i.ASST_ITM018 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM018_NM,"
                        strSQL &= "CASE i.ASST_ITM019 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM019_NM,"
                        strSQL &= "CASE i.ASST_ITM020 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM020_NM,"
                        strSQL &= "CASE i.ASST_ITM021 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM021_NM,"
                        strSQL &= "CASE i.ASST_ITM022 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM022_NM,"
                        strSQL &= "CASE i.ASST_ITM023 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM023_NM,"
                        strSQL &= "CASE i.ASST_ITM024 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM024_NM,"
                        strSQL &= "CASE i.ASST_ITM025 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM025_NM,"
                        strSQL &= "CASE i.ASST_ITM026 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM026_NM,"
                        strSQL &= "CASE i.ASST_ITM027 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM027_NM,"
                        strSQL &= "CASE i.ASST_ITM028 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM028_NM,"
                        strSQL &= "CASE i.ASST_ITM029 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM029_NM,"
                        strSQL &= "CASE i.ASST_ITM030 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM030_NM,"
                        strSQL &= "CASE i.ASST_ITM031 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM031_NM,"
                        strSQL &= "CASE i.ASST_ITM032 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM032_NM,"
                        strSQL &= "CASE i.ASST_ITM033 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM033_NM,"
                        strSQL &= "CASE i.ASST_ITM034 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM034_NM,"
                        strSQL &= "CASE i.ASST_ITM035 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM035_NM,"
                        strSQL &= "CASE i.ASST_ITM036 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM036_NM,"
                        strSQL &= "CASE i.ASST_ITM037 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM037_NM,"
                        strSQL &= "CASE i.ASST_ITM038 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM038_NM,"
                        strSQL &= "CASE i.ASST_ITM039 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM039_NM,"
                        strSQL &= "CASE i.ASST_ITM040 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM040_NM,"
                        strSQL &= "CASE i.ASST_ITM041 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM041_NM,"
                        strSQL &= "CASE i.ASST_ITM042 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM042_NM,"
                        strSQL &= "CASE i.ASST_ITM043 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM043_NM,"
                        strSQL &= "CASE i.ASST_ITM044 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM044_NM,"
                        strSQL &= "CASE i.ASST_ITM045 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM045_NM,"
                        strSQL &= "CASE i.ASST_ITM046 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM046_NM,"
                        strSQL &= "CASE i.ASST_ITM047 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM047_NM,"
                        strSQL &= "CASE i.ASST_ITM048 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM048_NM,"
                        strSQL &= "CASE i.ASST_ITM049 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM049_NM,"
                        strSQL &= "CASE i.ASST_ITM050 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM050_NM,"
                        strSQL &= "CASE i.ASST_ITM051 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM051_NM,"
                        strSQL &= "CASE i.ASST_ITM052 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM052_NM,"
                        strSQL &= "CASE i.ASST_ITM053 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM053_NM,"
                        strSQL &= "CASE i.ASST_ITM054 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM054_NM,"
                        strSQL &= "CASE i.ASST_ITM055 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM055_NM,"
                        strSQL &= "CASE i.ASST_ITM056 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM056_NM,"
                        strSQL &= "CASE i.ASST_ITM057 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM057_NM,"
                        strSQL &= "CASE i.ASST_ITM058 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM058_NM,"
                        strSQL &= "CASE i.ASST_ITM059 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM059_NM,"
                        strSQL &= "CASE i.ASST_ITM060 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM060_NM,"
                        strSQL &= "CASE i.ASST_ITM061 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM061_NM,"
                        strSQL &= "CASE i.ASST_ITM062 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM062_NM,"
                        strSQL &= "CASE i.ASST_ITM063 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM063_NM,"
                        strSQL &= "CASE i.ASST_ITM064 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM064_NM,"
                        strSQL &= "CASE i.ASST_ITM065 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM065_NM,"
                        strSQL &= "CASE i.ASST_ITM066 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM066_NM,"
                        strSQL &= "CASE i.ASST_ITM067 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM067_NM,"
                        strSQL &= "CASE i.ASST_ITM068 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM068_NM,"
                        strSQL &= "CASE i.ASST_ITM069 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM069_NM,"
                        strSQL &= "CASE i.ASST_ITM070 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM070_NM,"
                        strSQL &= "CASE i.ASST_ITM071 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM071_NM,"
                        strSQL &= "CASE i.ASST_ITM072 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM072_NM,"
                        strSQL &= "CASE i.ASST_ITM073 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM073_NM,"
                        strSQL &= "CASE i.ASST_ITM074 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM074_NM,"
                        strSQL &= "CASE i.ASST_ITM075 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM075_NM,"
                        strSQL &= "CASE i.ASST_ITM076 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM076_NM,"
                        strSQL &= "CASE i.ASST_ITM077 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM077_NM,"
                        strSQL &= "CASE i.ASST_ITM078 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM078_NM,"
                        strSQL &= "CASE i.ASST_ITM079 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM079_NM,"
                        strSQL &= "CASE i.ASST_ITM080 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM080_NM,"
                        strSQL &= "CASE i.ASST_ITM081 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM081_NM,"
                        strSQL &= "CASE i.ASST_ITM082 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM082_NM,"
                        strSQL &= "CASE i.ASST_ITM083 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM083_NM,"
                        strSQL &= "CASE i.ASST_ITM084 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM084_NM,"
                        strSQL &= "CASE i.ASST_ITM085 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM085_NM,"
                        strSQL &= "CASE i.ASST_ITM086 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM086_NM,"
                        strSQL &= "CASE i.ASST_ITM087 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM087_NM,"
                        strSQL &= "CASE i.ASST_ITM088 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM088_NM,"
                        strSQL &= "CASE i.ASST_ITM089 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM089_NM,"
                        strSQL &= "CASE i.ASST_ITM090 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM090_NM,"
                        strSQL &= "CASE i.ASST_ITM091 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM091_NM,"
                        strSQL &= "CASE i.ASST_ITM092 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM092_NM,"
                        strSQL &= "CASE i.ASST_ITM093 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM093_NM,"
                        strSQL &= "CASE i.ASST_ITM094 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM094_NM,"
                        strSQL &= "CASE i.ASST_ITM095 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM095_NM,"
                        strSQL &= "CASE i.ASST_ITM096 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM096_NM,"
                        strSQL &= "CASE i.ASST_ITM097 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM097_NM,"
                        strSQL &= "CASE i.ASST_ITM098 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM098_NM,"
                        strSQL &= "CASE i.ASST_ITM099 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM099_NM,"
                        strSQL &= "CASE i.ASST_ITM100 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM100_NM,"
                        strSQL &= "CASE i.ASST_ITM101 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM101_NM,"
                        strSQL &= "CASE i.ASST_ITM102 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM102_NM,"
                        strSQL &= "CASE i.ASST_ITM103 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM103_NM,"
                        strSQL &= "CASE i.ASST_ITM104 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM104_NM,"
                        strSQL &= "CASE i.ASST_ITM105 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM105_NM,"
                        strSQL &= "CASE i.ASST_ITM106 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM106_NM,"
                        strSQL &= "CASE i.ASST_ITM107 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM107_NM,"
                        strSQL &= "CASE i.ASST_ITM108 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM108_NM,"
                        strSQL &= "CASE i.ASST_ITM109 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM109_NM,"
                        strSQL &= "CASE i.ASST_ITM110 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM110_NM,"
                        strSQL &= "CASE i.ASST_ITM111 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM111_NM,"
                        strSQL &= "CASE i.ASST_ITM112 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM112_NM,"
                        strSQL &= "CASE i.ASST_ITM113 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM113_NM,"
                        strSQL &= "CASE i.ASST_ITM114 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM114_NM,"
                        strSQL &= "CASE i.ASST_ITM115 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM115_NM,"
                        strSQL &= "CASE i.ASST_ITM116 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM116_NM,"
                        strSQL &= "CASE i.ASST_ITM117 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM117_NM,"
                        strSQL &= "CASE i.ASST_ITM118 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM118_NM,"
                        strSQL &= "CASE i.ASST_ITM119 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM119_NM,"
                        strSQL &= "CASE i.ASST_ITM120 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM120_NM,"
                        strSQL &= "CASE i.ASST_ITM121 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM121_NM,"
                        strSQL &= "CASE i.ASST_ITM122 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM122_NM,"
                        strSQL &= "CASE i.ASST_ITM123 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM123_NM,"
                        strSQL &= "CASE i.ASST_ITM124 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM124_NM,"
                        strSQL &= "CASE i.ASST_ITM125 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM125_NM,"
                        strSQL &= "CASE i.ASST_ITM126 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM126_NM,"
                        strSQL &= "CASE i.ASST_ITM127 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM127_NM,"
                        strSQL &= "CASE i.ASST_ITM128 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM128_NM,"
                        strSQL &= "CASE i.ASST_ITM129 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM129_NM,"
                        strSQL &= "CASE i.ASST_ITM130 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM130_NM,"
                        strSQL &= "CASE i.ASST_ITM131 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM131_NM,"
                        ' The last select item has no trailing comma. Anything appended after it
                        ' must first add one, or the statement will not parse before FROM.
                        strSQL &= "CASE i.ASST_ITM132 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS ASST_ITM132_NM"

                        ' The rows of MTT_SEARCH_RESULT drive the result. The other tables only
                        ' add columns, except the inner join below, which can also remove rows.
                        strSQL &= " FROM MTT_SEARCH_RESULT AS s"
                        ' The inner join drops any search row that has no MTI_ASST1 record under
                        ' the same patient, history and CH_NO keys, so such rows never reach the
                        ' grid.
                        strSQL &= " INNER JOIN MTI_ASST1 AS i"
                        strSQL &= "          ON s.PATIENT_NO         = i.PATIENT_NO"
                        strSQL &= "                                   AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO"
                        strSQL &= "                                   AND s.CH_NO              = i.CH_NO"
                        ' The left joins from here on keep every search row, and columns from a
                        ' table with no match come back NULL.
                        strSQL &= " LEFT JOIN MTI_CH AS c"
                        strSQL &= "              ON s.PATIENT_NO     = c.PATIENT_NO"
                        strSQL &= "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO"
                        strSQL &= "                                   AND s.CH_NO          = c.CH_NO"
                        ' MTI_HSP is matched on patient and history number only; XTI_BASICINFO and
                        ' MTI_DEATH are matched on patient number only. If any of them holds
                        ' several rows for those keys, the search row is repeated once per match.
                        strSQL &= " LEFT JOIN MTI_HSP AS H"
                        strSQL &= "             ON s.PATIENT_NO     = h.PATIENT_NO"
                        strSQL &= "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO"
                        ' XTI_BASICINFO supplies the name, kana, gender code and visit dates, and
                        ' the GENDER_NM lookup further down depends on it.
                        strSQL &= " LEFT JOIN XTI_BASICINFO AS B"
                        strSQL &= "       ON s.PATIENT_NO     = b.PATIENT_NO"
                        ' The MTI_DEATH fields and the three death lookups are NULL for patients
                        ' without a death record.
                        strSQL &= " LEFT JOIN MTI_DEATH AS d"
                        strSQL &= "           ON s.PATIENT_NO          = d.PATIENT_NO"
                        ' Each master lookup below turns a code into a name. An unknown or NULL
                        ' code leaves only that name NULL and does not drop the row.
                        strSQL &= " LEFT JOIN XTM_GENDER"
                        strSQL &= "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD"
                        strSQL &= " LEFT JOIN MTM_DEATH_LCT"
                        strSQL &= "            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD"
                        strSQL &= " LEFT JOIN MTM_DEATH_DIV"
                        strSQL &= "            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD"
                        strSQL &= " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV"
                        strSQL &= "  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD"
                        strSQL &= " LEFT JOIN MTM_DEPT"
                        ' These lookups hang off c. When the search row has no MTI_CH match, the
                        ' department, ward, doctor, admission-route, discharge and outcome names
                        ' are all NULL.
                        strSQL &= "                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD"
                        strSQL &= " LEFT JOIN MTM_WARD"
                        strSQL &= "                 ON c.WARD_CD             = MTM_WARD.WARD_CD"
                        strSQL &= " LEFT JOIN XTM_STAFF AS C_STAFF"
                        strSQL &= "     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD"
                        strSQL &= " LEFT JOIN MTM_HSP_CNL"
                        strSQL &= "              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD"
                        strSQL &= " LEFT JOIN MTM_OUT_HSP_CNL"
                        strSQL &= "          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD"
                        strSQL &= " LEFT JOIN MTM_OUT_HSP_OUTCOME"
                        strSQL &= "      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD"
                        'WHERE 
                        strSQL &= " WHERE s.USER_CD   = @USER_CD"
                        strSQL &= "   AND s.SEARCH_NO = @SEARCH_NO"
                        ' The final order uses the same three keys as SORT_SEQ, so the sequence
                        ' numbers run upward down the returned table.
                        strSQL &= " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO"

                        ' The finished text goes to the clsDB object before any parameter values
                        ' are supplied.
                        .setSQLDa(strSQL, False)

                        ' None of the @ parameters in the text gets a value in this method, and
                        ' the query needs every one of them before it can run. setSearchDbParam is
                        ' therefore called with objDb after the SQL is set and before it is
                        ' executed.
                        setSearchDbParam(objDb, True)


                        ' Runs the assembled statement with dtGrid as the target table, which is
                        ' then handed back to the caller.
                        .execQueryDa(dtGrid)

                        ' Returning from inside the With and Using blocks still ends them, so
                        ' objDb is disposed after the table has been filled.
                        Return dtGrid

                    End With
                End Using
            End Using

        Catch ex As Exception
            ' A bare Throw passes the original exception, with its stack trace, to the caller;
            ' nothing is wrapped or logged in this handler.
            Throw

        End Try

    End Function

#End Region

End Class
