Public NotInheritable Class sqlMSR120F010

	'------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
	'■SELECT系SQL文
	'------------------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    '★件数取得
    Public Const sqlSel_Cnt As String =
    "SELECT COUNT(*) AS CNT " _
  & "FROM MTT_SEARCH_RESULT AS s " _
  & "INNER JOIN MTI_CB AS i    " _
  & "ON s.PATIENT_NO     = i.PATIENT_NO   " _
  & "AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO   " _
  & "AND s.CH_NO          = i.CH_NO " _
  & "WHERE s.USER_CD   = @USER_CD   " _
  & "AND s.SEARCH_NO = @SEARCH_NO"

	'★一覧情報取得
    Public Const sqlSel_List As String =
     "SELECT @SELECTED AS SELECTED" _
    & ",s.PATIENT_NO" _
    & ",s.HSP_HISTORY_NO" _
    & ",s.CH_NO" _
    & ",b.PATIENT_NM" _
    & ",b.PATIENT_KNM" _
    & ",XTM_GENDER.GENDER_NM" _
    & ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" _
    & ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" _
    & ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" _
    & ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" _
    & ",(SELECT AREA_RNM   FROM MTM_AREA  WHERE AREA_CD = ( " _
    & " SELECT TOP 1 AREA_CD FROM MTI_CH  WHERE PATIENT_NO = s.PATIENT_NO" _
    & "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" _
    & " " _
    & ")) AS NEW_AREA_RNM" _
    & ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
    & ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" _
    & ",d.DEATH_AGE" _
    & ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
    & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
    & ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM" _
    & ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" _
    & ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" _
    & ",c.BYOREKI_NO" _
    & ",MTM_DEPT.DEPT_RNM" _
    & ",MTM_WARD.WARD_CD" _
    & ",MTM_WARD.WARD_RNM" _
    & ",MTM_WARD.DSPORDER AS WARD_DSPORDER" _
    & ",C_STAFF.STAFF_CD  AS C_STAFF_CD" _
    & ",C_STAFF.STAFF_NM  AS C_STAFF_NM" _
    & ",C_STAFF.DSPORDER  AS C_STAFF_DSPORDER" _
    & ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" _
    & ",MTM_HSP_CNL.HSP_CNL_RNM" _
    & ",CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT" _
    & ",c.END_AGE" _
    & ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" _
    & ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" _
    & ",c.HSP_DAYS" _
    & ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO) AS SORT_SEQ" _
    & ",CONVERT(VARCHAR,i.CB_DT,111) AS CB_DT" _
    & ",i.CB_AGE" _
    & ",i.GESTATIONAL_WEEK_COUNT" _
    & ",i.GESTATIONAL_DAY_COUNT" _
    & ",i.CHD_COUNT" _
    & ",c1.CNT_RNM AS CNT_RNM1" _
    & ",c2.CNT_RNM AS CNT_RNM2" _
    & ",c7.CNT_RNM AS CNT_RNM7" _
    & ",c8.CNT_RNM AS CNT_RNM8" _
    & ",i.BLEEDING_VOLUME" _
    & ",MTM_CAESAREAN_OPERATION.CHK_NM" _
    & ",CASE i.PREMATURE_BIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS PREMATURE_BIRTH_NM" _
    & ",CASE i.MISCARRIAGE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MISCARRIAGE_NM" _
    & ",CASE i.CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK1_NM" _
    & ",CASE i.CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK2_NM" _
    & ",CASE i.CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK3_NM" _
    & ",i.REMARKS" _
    & " FROM MTT_SEARCH_RESULT AS s" _
    & " INNER JOIN MTI_CB AS i" _
    & "             ON s.PATIENT_NO         = i.PATIENT_NO" _
    & "                                   AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" _
    & "                                   AND s.CH_NO              = i.CH_NO" _
    & " LEFT JOIN MTM_CB_DIV_CNT AS c1" _
    & "     ON i.CB_DIV1            = c1.CNT_CD" _
    & "                                   AND c1.ITEM_CD           = '1'" _
    & " LEFT JOIN MTM_CB_DIV_CNT AS c2" _
    & "     ON i.CB_DIV2            = c2.CNT_CD" _
    & "                                   AND c2.ITEM_CD           = '2'" _
    & " LEFT JOIN MTM_CB_DIV_CNT AS c7" _
    & "     ON i.CB_DIV3            = c7.CNT_CD" _
    & "                                   AND c7.ITEM_CD           = '7'" _
    & " LEFT JOIN MTM_CB_DIV_CNT AS c8" _
    & "     ON i.CB_DIV4            = c8.CNT_CD" _
    & "                                   AND c8.ITEM_CD           = '8'" _
    & " LEFT JOIN MTM_CAESAREAN_OPERATION" _
    & "  ON i.CAESAREAN_OPE_CD   = MTM_CAESAREAN_OPERATION.CHK_CD" _
    & " LEFT JOIN MTI_CH AS c" _
    & "              ON s.PATIENT_NO     = c.PATIENT_NO" _
    & "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" _
    & "                                   AND s.CH_NO          = c.CH_NO" _
    & " LEFT JOIN MTI_HSP AS H" _
    & "             ON s.PATIENT_NO     = h.PATIENT_NO" _
    & "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" _
    & " LEFT JOIN XTI_BASICINFO AS B" _
    & "       ON s.PATIENT_NO     = b.PATIENT_NO" _
    & " LEFT JOIN MTI_DEATH AS d" _
    & "           ON s.PATIENT_NO          = d.PATIENT_NO" _
    & " LEFT JOIN XTM_GENDER" _
    & "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
    & " LEFT JOIN MTM_DEATH_LCT" _
    & "            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
    & " LEFT JOIN MTM_DEATH_DIV" _
    & "            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
    & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" _
    & "  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
    & " LEFT JOIN MTM_DEPT" _
    & "                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" _
    & " LEFT JOIN MTM_WARD" _
    & "                 ON c.WARD_CD             = MTM_WARD.WARD_CD" _
    & " LEFT JOIN XTM_STAFF AS C_STAFF" _
    & "     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" _
    & " LEFT JOIN MTM_HSP_CNL" _
    & "              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" _
    & " LEFT JOIN MTM_OUT_HSP_CNL" _
    & "          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
    & " LEFT JOIN MTM_OUT_HSP_OUTCOME" _
    & "      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" _
    & " WHERE s.USER_CD   = @USER_CD" _
    & "   AND s.SEARCH_NO = @SEARCH_NO" _
    & " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO"

    Private Const sqlColBHC As String =
    "@SELECTED AS SELECTED" _
   & ",s.PATIENT_NO" _
   & ",s.HSP_HISTORY_NO" _
   & ",s.CH_NO" _
   & ",b.PATIENT_NM" _
   & ",b.PATIENT_KNM" _
   & ",XTM_GENDER.GENDER_NM" _
   & ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" _
   & ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" _
   & ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" _
   & ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" _
   & ",(SELECT AREA_RNM   FROM MTM_AREA  WHERE AREA_CD = ( " _
   & " SELECT TOP 1 AREA_CD FROM MTI_CH  WHERE PATIENT_NO = s.PATIENT_NO" _
   & "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" _
   & " " _
   & ")) AS NEW_AREA_RNM" _
   & ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
   & ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" _
   & ",d.DEATH_AGE" _
   & ",MTM_DEATH_DIV.DEATH_DIV_RNM" _
   & ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
   & ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM" _
   & ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" _
   & ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" _
   & ",c.BYOREKI_NO" _
   & ",MTM_DEPT.DEPT_RNM" _
   & ",MTM_WARD.WARD_CD" _
   & ",MTM_WARD.WARD_RNM" _
   & ",MTM_WARD.DSPORDER AS WARD_DSPORDER" _
   & ",C_STAFF.STAFF_CD  AS C_STAFF_CD" _
   & ",C_STAFF.STAFF_NM  AS C_STAFF_NM" _
   & ",C_STAFF.DSPORDER  AS C_STAFF_DSPORDER" _
   & ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" _
   & ",MTM_HSP_CNL.HSP_CNL_RNM" _
   & ",CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT" _
   & ",c.END_AGE" _
   & ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" _
   & ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" _
   & ",c.HSP_DAYS"

    ''' <summary>
    ''' Joins that feed sqlColBHC. They are all LEFT JOINs, so a search row missing any of these
    ''' records still appears, with NULL in the related columns. MTI_CH (c) matches on all three
    ''' keys and MTI_HSP (h) on patient and history number, while XTI_BASICINFO and MTI_DEATH match
    ''' on PATIENT_NO alone. The list keeps one row per search result only while each join finds at
    ''' most one match; a second match repeats the row. Name tables such as MTM_WARD and XTM_STAFF
    ''' hang off c and d, so they stay NULL whenever c or d does.
    ''' </summary>
    Private Const sqlTblBHC As String =
     " LEFT JOIN MTI_CH AS c" _
    & "              ON s.PATIENT_NO     = c.PATIENT_NO" _
    & "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" _
    & "                                   AND s.CH_NO          = c.CH_NO" _
    & " LEFT JOIN MTI_HSP AS H" _
    & "             ON s.PATIENT_NO     = h.PATIENT_NO" _
    & "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" _
    & " LEFT JOIN XTI_BASICINFO AS B" _
    & "       ON s.PATIENT_NO     = b.PATIENT_NO" _
    & " LEFT JOIN MTI_DEATH AS d" _
    & "           ON s.PATIENT_NO          = d.PATIENT_NO" _
    & " LEFT JOIN XTM_GENDER" _
    & "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" _
    & " LEFT JOIN MTM_DEATH_LCT" _
    & "            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" _
    & " LEFT JOIN MTM_DEATH_DIV" _
    & "            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" _
    & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" _
    & "  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" _
    & " LEFT JOIN MTM_DEPT" _
    & "                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" _
    & " LEFT JOIN MTM_WARD" _
    & "                 ON c.WARD_CD             = MTM_WARD.WARD_CD" _
    & " LEFT JOIN XTM_STAFF AS C_STAFF" _
    & "     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" _
    & " LEFT JOIN MTM_HSP_CNL" _
    & "              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" _
    & " LEFT JOIN MTM_OUT_HSP_CNL" _
    & "          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
    & " LEFT JOIN MTM_OUT_HSP_OUTCOME" _
    & "      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD"

    Private Const sqlColMe As String =
     ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO) AS SORT_SEQ" _
   & ",CONVERT(VARCHAR,i.CB_DT,111) AS CB_DT" _
   & ",i.CB_AGE" _
   & ",i.GESTATIONAL_WEEK_COUNT" _
   & ",i.GESTATIONAL_DAY_COUNT" _
   & ",i.CHD_COUNT" _
   & ",c1.CNT_RNM AS CNT_RNM1" _
   & ",c2.CNT_RNM AS CNT_RNM2" _
   & ",c7.CNT_RNM AS CNT_RNM7" _
   & ",c8.CNT_RNM AS CNT_RNM8" _
   & ",i.BLEEDING_VOLUME" _
   & ",MTM_CAESAREAN_OPERATION.CHK_NM" _
   & ",CASE i.PREMATURE_BIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS PREMATURE_BIRTH_NM" _
   & ",CASE i.MISCARRIAGE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MISCARRIAGE_NM" _
   & ",CASE i.CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK1_NM" _
   & ",CASE i.CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK2_NM" _
   & ",CASE i.CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK3_NM" _
   & ",i.REMARKS"

    ''' <summary>
    ''' Joins for the MTI_CB columns. The INNER JOIN on all three keys drops search results that
    ''' have no MTI_CB row, the same rule sqlSel_Cnt applies when counting. All four CB_DIV columns
    ''' are looked up in the one MTM_CB_DIV_CNT table and told apart by ITEM_CD. CB_DIV1 and CB_DIV2
    ''' use items '1' and '2', but CB_DIV3 and CB_DIV4 use '7' and '8', and the aliases c7 and c8
    ''' follow those item codes. A code with no row for its item gives a NULL name.
    ''' MTM_CAESAREAN_OPERATION maps CAESAREAN_OPE_CD to CHK_NM.
    ''' </summary>
    Private Const sqlTblMe As String =
     " INNER JOIN MTI_CB AS i" _
   & "             ON s.PATIENT_NO         = i.PATIENT_NO" _
   & "                                   AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" _
   & "                                   AND s.CH_NO              = i.CH_NO" _
   & " LEFT JOIN MTM_CB_DIV_CNT AS c1" _
   & "     ON i.CB_DIV1            = c1.CNT_CD" _
   & "                                   AND c1.ITEM_CD           = '1'" _
   & " LEFT JOIN MTM_CB_DIV_CNT AS c2" _
   & "     ON i.CB_DIV2            = c2.CNT_CD" _
   & "                                   AND c2.ITEM_CD           = '2'" _
   & " LEFT JOIN MTM_CB_DIV_CNT AS c7" _
   & "     ON i.CB_DIV3            = c7.CNT_CD" _
   & "                                   AND c7.ITEM_CD           = '7'" _
   & " LEFT JOIN MTM_CB_DIV_CNT AS c8" _
   & "     ON i.CB_DIV4            = c8.CNT_CD" _
   & "                                   AND c8.ITEM_CD           = '8'" _
   & " LEFT JOIN MTM_CAESAREAN_OPERATION" _
   & "  ON i.CAESAREAN_OPE_CD   = MTM_CAESAREAN_OPERATION.CHK_CD"

    ''' <summary>
    ''' Sorts on the MTI_CB keys, which equal the search row's keys through the INNER JOIN, so the
    ''' output order agrees with SORT_SEQ. Ties arise only when rows share all three keys, and SQL
    ''' then leaves their relative order unfixed.
    ''' </summary>
    Private Const sqlOrder As String =
     " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO"

    '★MTM_CB_DIV_ITMマスタ取込
    Public Const sqlSel_Header_Mtm_Cb_Div_Itm As String =
   "SELECT ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_NM <> ''"

    '★MTM_CB_CHK_ITMマスタ取込
    Public Const sqlSel_Header_Mtm_Cb_Chk_Itm As String =
   "SELECT ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_NM <> ''"

End Class
