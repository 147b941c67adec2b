''' <summary>
'''患者基本情報 手術コード検索照会SQL定義クラス
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class sqlMSR070F010

    ''' <summary>
    ''' Table name as it appears literally in the SQL below; the queries do not read this constant,
    ''' so renaming it here alone changes nothing in them.
    ''' </summary>
    Public Const MTI_OPE As String = "MTI_OPE"              '手術内容情報テーブル
    ''' <summary>
    ''' Matches the alias "i" written into every query below; conditions built with this prefix for
    ''' {0} only work while the SQL keeps that alias.
    ''' </summary>
    Public Const MTI_OPE_RN As String = "i"                 '手術内容情報テーブル別名
    Public Const MTI_OPE_DOCTOR As String = "MTI_OPE_DOCTOR"           '手術内容医師情報テーブル
    ''' <summary>
    ''' Matches the alias "i2" used inside the derived table in sqlTblOpeDoc, so conditions placed
    ''' in {1} should qualify columns with this prefix.
    ''' </summary>
    Public Const MTI_OPE_DOCTOR_RN As String = "i2"         '手術内容医師情報テーブル別名

#Region "SELECT（件数取得用）"
    Public Const sqlSel_Cnt As String = _
        "SELECT COUNT(*) AS CNT" & _
        " FROM MTT_SEARCH_RESULT AS s" & _
        " INNER JOIN MTI_OPE AS i" & _
        "    ON s.PATIENT_NO     = i.PATIENT_NO" & _
        "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" & _
        "   AND s.CH_NO          = i.CH_NO" & _
        "  LEFT JOIN MTM_OPE_DIV" & _
        "    ON i.OPE_DIV        = MTM_OPE_DIV.OPE_DIV_CD" & _
        " WHERE s.USER_CD   = @USER_CD" & _
        "   AND s.SEARCH_NO = @SEARCH_NO {0}"

    ''' <summary>
    ''' Same count, restricted to operations that have doctor rows. {1} lands inside the subquery
    ''' before its GROUP BY, so it takes conditions on i2, while {0} filters the outer query.
    ''' Because the subquery is grouped per operation, an operation with three matching doctor rows
    ''' still counts once, not three times.
    ''' </summary>
    Public Const sqlSel_CntDoc As String = _
        "SELECT COUNT(*) AS CNT" & _
        " FROM MTT_SEARCH_RESULT AS s" & _
        " INNER JOIN MTI_OPE AS i" & _
        "    ON s.PATIENT_NO     = i.PATIENT_NO" & _
        "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" & _
        "   AND s.CH_NO          = i.CH_NO" & _
        "  LEFT JOIN MTM_OPE_DIV" & _
        "    ON i.OPE_DIV        = MTM_OPE_DIV.OPE_DIV_CD" & _
        sqlTblOpeDoc & _
        " {1}" & _
        sqlGrpOpeDoc & _
        " WHERE s.USER_CD   = @USER_CD" & _
        "   AND s.SEARCH_NO = @SEARCH_NO {0}"

#End Region

#Region "SELECT（一覧取得用）"

    ''' <summary>
    ''' List version of sqlSel_Cnt using the same {0} conditions, so the list and the count agree
    ''' for one search. The private constants it concatenates are declared further down; VB resolves
    ''' constants regardless of declaration order.
    ''' </summary>
    Public Const sqlSel_List As String = _
        "SELECT " & _
        sqlColBHC & _
        sqlColMe & _
        " FROM MTT_SEARCH_RESULT AS s" & _
        sqlTblMe & _
        sqlTblBHC & _
        " WHERE s.USER_CD   = @USER_CD" & _
        "   AND s.SEARCH_NO = @SEARCH_NO {0}" & _
        sqlOrder

    ''' <summary>
    ''' List counterpart of sqlSel_CntDoc with the same {0}/{1} split. sqlTblOpeDoc must come after
    ''' sqlTblMe here because its closing ON clause refers to alias i.
    ''' </summary>
    Public Const sqlSel_ListDoc As String = _
        "SELECT " & _
        sqlColBHC & _
        sqlColMe & _
        " FROM MTT_SEARCH_RESULT AS s" & _
        sqlTblMe & _
        sqlTblBHC & _
        sqlTblOpeDoc & _
        " {1}" & _
        sqlGrpOpeDoc & _
        " WHERE s.USER_CD   = @USER_CD" & _
        "   AND s.SEARCH_NO = @SEARCH_NO {0}" & _
        sqlOrder

    Private Const sqlColBHC As String = _
        "@SELECTED AS SELECTED" & _
        ",s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO" & _
        ",b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM" & _
        ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" & _
        ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" & _
        ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" & _
        ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" & _
        ",(SELECT AREA_RNM  " & _
        " FROM MTM_AREA " & _
        " WHERE AREA_CD = ( " & _
        " SELECT TOP 1 AREA_CD" & _
        " FROM MTI_CH " & _
        " WHERE PATIENT_NO = s.PATIENT_NO " & _
        " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" & _
        " )) AS NEW_AREA_RNM" & _
        ",MTM_DEATH_LCT.DEATH_LCT_RNM" & _
        ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" & _
        ",d.DEATH_AGE" & _
        ",MTM_DEATH_DIV.DEATH_DIV_RNM" & _
        ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & _
        ",CASE d.AUTOPSY_CHK" & _
        " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
        " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
        " END AS AUTOPSY_CHK_NM" & _
        ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" & _
        ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" & _
        ",c.BYOREKI_NO" & _
        ",MTM_DEPT.DEPT_RNM" & _
        ",MTM_WARD.WARD_CD" & _
        ",MTM_WARD.WARD_RNM" & _
        ",MTM_WARD.DSPORDER AS WARD_DSPORDER" & _
        ",C_STAFF.STAFF_CD  AS C_STAFF_CD" & _
        ",C_STAFF.STAFF_NM  AS C_STAFF_NM" & _
        ",C_STAFF.DSPORDER  AS C_STAFF_DSPORDER" & _
        ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" & _
        ",MTM_HSP_CNL.HSP_CNL_RNM" & _
        ",CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT" & _
        ",c.END_AGE" & _
        ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" & _
        ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" & _
        ",c.HSP_DAYS"

    ''' <summary>
    ''' Starts with a comma because it is appended directly after sqlColBHC. SORT_SEQ numbers rows
    ''' in the same key order as sqlOrder, giving 1, 2, 3 down the returned list. TIME_OUT_FLG_NM
    ''' has only an ON branch, so any other flag shows as NULL. MTM_ANESTHESIA is selected twice,
    ''' through two aliases, for the first and second anesthesia codes.
    ''' </summary>
    Private Const sqlColMe As String = _
        ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.OPE_SERIAL_NO) AS SORT_SEQ" & _
        ",i.OPE_SERIAL_NO AS SERIAL_NO" & _
        ",MTM_OPE_DIV.OPE_DIV_RNM" & _
        ",i.ICD9CM_CD" & _
        ",i.SCORE_CD" & _
        ",i.OPE_NM" & _
        ",CONVERT(VARCHAR,i.OPE_DT,111) AS OPE_DT" & _
        ",i.OPE_TIME" & _
        ",i.OPE_REQUIRED_TIME" & _
        ",i.OPE_AGE" & _
        ",MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_NM" & _
        ",CASE i.TIME_OUT_FLG" & _
        " WHEN @FLG_CD_ON THEN @FLG_NM_ON" & _
        " END AS TIME_OUT_FLG_NM" & _
        ",MTM_ASA_PS_GRP.ASA_PS_GRP_RNM" & _
        ",MTM_ANESTHESIA.ANESTHESIA_RNM" & _
        ",MTM_ANESTHESIA2.ANESTHESIA_RNM AS ANESTHESIA_RNM2" & _
        ",i.ANESTHESIA_TIME" & _
        ",i.BLEEDING_VOLUME" & _
        ",i.BLOOD_TRAN_VOLUME" & _
        ",CASE i.AFTER_OPE_CMPC_CHK" & _
        " WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
        " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF" & _
        " END AS AFTER_OPE_CMPC_CHK_NM" & _
        ",i.PRE_OPE_DAYS" & _
        ",i.AFTER_OPE_DAYS" & _
        ",MTM_OPE_ASST_DIV.OPE_ASST_DIV_RNM" & _
        ",MTM_OPE_ASST_DIV2.OPE_ASST_DIV_RNM AS OPE_ASST_DIV_RNM2" & _
        ",MTM_OPE_CNT.OPE_COUNT" & _
        ",MTM_OPE_PART_CNT.OPE_PART" & _
        ",i.REMARKS1" & _
        ",i.REMARKS2" & _
        ",i.SPT_DISEASE_ICD10_CD" & _
        ",i.SPT_DISEASE_NM"

    ''' <summary>
    ''' All LEFT JOINs, so an operation row survives even when course, admission, basic info or
    ''' death data is missing; those columns then come back NULL. Admission is matched by patient
    ''' and history number only, and basic info and death by patient only.
    ''' </summary>
    Private Const sqlTblBHC As String = _
        " LEFT JOIN MTI_CH AS c              ON s.PATIENT_NO     = c.PATIENT_NO" & _
        "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" & _
        "                                   AND s.CH_NO          = c.CH_NO" & _
        " LEFT JOIN MTI_HSP AS H             ON s.PATIENT_NO     = h.PATIENT_NO" & _
        "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" & _
        " LEFT JOIN XTI_BASICINFO AS B       ON s.PATIENT_NO     = b.PATIENT_NO" & _
        " LEFT JOIN MTI_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" & _
        " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
        " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
        " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
        " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
        " LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
        " LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD" & _
        " LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" & _
        " LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" & _
        " LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
        " LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD"

    ''' <summary>
    ''' The INNER JOIN means search results without operation records produce no rows, and a course
    ''' with several operations produces one row per operation. The remaining lookups are LEFT
    ''' JOINs, so an unknown code leaves its name NULL without dropping the row.
    ''' </summary>
    Private Const sqlTblMe As String = _
        " INNER JOIN MTI_OPE AS i                      ON s.PATIENT_NO         = i.PATIENT_NO" & _
        "                                             AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" & _
        "                                             AND s.CH_NO              = i.CH_NO" & _
        " LEFT JOIN MTM_OPE_DIV                        ON i.OPE_DIV        = MTM_OPE_DIV.OPE_DIV_CD" & _
        " LEFT JOIN MTM_OPE_PLAN_EMERGENCY             ON i.PLAN_EMERGENCY_CD  = MTM_OPE_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" & _
        " LEFT JOIN MTM_ASA_PS_GRP" & vbTab & vbTab & vbTab & vbTab & vbTab & " ON i.ASA_PS_GRP_CD" & vbTab & vbTab & " = MTM_ASA_PS_GRP.ASA_PS_GRP_CD" & _
        " LEFT JOIN MTM_ANESTHESIA  " & vbTab & "                 ON i.ANESTHESIA_DIV1    = MTM_ANESTHESIA.ANESTHESIA_CD" & _
        " LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA2  ON i.ANESTHESIA_DIV2    = MTM_ANESTHESIA2.ANESTHESIA_CD" & _
        " LEFT JOIN MTM_OPE_ASST_DIV  " & vbTab & "             ON i.ASST_DIV1          = MTM_OPE_ASST_DIV.OPE_ASST_DIV_CD" & _
        " LEFT JOIN MTM_OPE_ASST_DIV2  " & vbTab & "             ON i.ASST_DIV2          = MTM_OPE_ASST_DIV2.OPE_ASST_DIV_CD" & _
        " LEFT JOIN MTM_OPE_CNT                        ON i.OPE_COUNT_CD       = MTM_OPE_CNT.OPE_COUNT_CD" & _
        " LEFT JOIN MTM_OPE_PART_CNT                   ON i.OPE_PART_CD        = MTM_OPE_PART_CNT.OPE_PART_CD"

    ''' <summary>
    ''' Placed after the WHERE clause, so anything substituted for {0} must be plain AND predicates
    ''' with no ORDER BY of its own.
    ''' </summary>
    Private Const sqlOrder As String = _
        " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.OPE_SERIAL_NO"

    ''' <summary>
    ''' Opens a derived table and leaves its parenthesis unclosed; sqlGrpOpeDoc closes it. The two
    ''' must always be concatenated as a pair, in this order, with {1} between them. The inner alias
    ''' s is scoped to the subquery and does not clash with the outer one.
    ''' </summary>
    Private Const sqlTblOpeDoc As String = _
        " INNER JOIN (" & _
        "SELECT " & _
        " i2.PATIENT_NO" & _
        " ,i2.HSP_HISTORY_NO" & _
        " ,i2.CH_NO" & _
        " ,i2.OPE_SERIAL_NO" & _
        " FROM MTT_SEARCH_RESULT AS s" & _
        " INNER JOIN MTI_OPE_DOCTOR AS i2" & _
        "    ON s.PATIENT_NO      = i2.PATIENT_NO" & _
        "   AND s.HSP_HISTORY_NO  = i2.HSP_HISTORY_NO" & _
        "   AND s.CH_NO           = i2.CH_NO" & _
        " WHERE s.USER_CD   = @USER_CD" & _
        "   AND s.SEARCH_NO = @SEARCH_NO"

    ''' <summary>
    ''' Groups doctor rows to one key per operation and joins on all four key columns. This is what
    ''' keeps the doctor filter from duplicating operation rows.
    ''' </summary>
    Private Const sqlGrpOpeDoc As String = _
        " GROUP BY i2.PATIENT_NO,i2.HSP_HISTORY_NO,i2.CH_NO,i2.OPE_SERIAL_NO) AS i3" & _
        "  ON i.PATIENT_NO        = i3.PATIENT_NO" & _
        " AND i.HSP_HISTORY_NO    = i3.HSP_HISTORY_NO" & _
        " AND i.CH_NO             = i3.CH_NO" & _
        " AND i.OPE_SERIAL_NO     = i3.OPE_SERIAL_NO"

#End Region

#Region "追加SQL文（共通）"

    ''' <summary>
    ''' Parameter name to bind when sqlSel_Main is substituted into {0}.
    ''' </summary>
    Public Const prmFIXED_CD As String = "@FIXED_CD"

#End Region

#Region "追加SQL文（メイン部）"

    ''' <summary>
    ''' Begins with " AND" so it extends the existing WHERE clause when inserted at {0}. It relies
    ''' on the MTM_OPE_DIV join that every query here contains.
    ''' </summary>
    Public Const sqlSel_Main As String = " AND MTM_OPE_DIV.FIXED_CD = @FIXED_CD" '固定コード

#End Region


End Class
