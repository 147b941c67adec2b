Public NotInheritable Class sqlMSR060F010

    '==========================================================================================
    '  定数定義
    '==========================================================================================
    ' ﾃｰﾌﾞﾙ定義
    Public Const MTI_DISEASE As String = "MTI_DISEASE"

    ''' <summary>
    ''' The value equals the alias that every statement here gives MTI_DISEASE ("INNER JOIN
    ''' MTI_DISEASE AS i"), so a column qualified with it, such as i.DISEASE_DIV, resolves inside
    ''' these statements; changing one without the other breaks such references.
    ''' </summary>
    Public Const MTI_DISEASE_RN As String = "i"

    ''' <summary>総件数取得用(検索用)</summary>
    Public Const sqlSel_Cnt As String =
"SELECT COUNT(*) AS CNT" _
& " FROM MTT_SEARCH_RESULT AS s" _
& " INNER JOIN MTI_DISEASE AS i" _
& "    ON s.PATIENT_NO     = i.PATIENT_NO" _
& "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" _
& "   AND s.CH_NO          = i.CH_NO" _
& "  LEFT JOIN MTM_DISEASE_DIV" _
& "    ON i.DISEASE_DIV    = MTM_DISEASE_DIV.DISEASE_DIV_CD" _
& " WHERE s.USER_CD   = @USER_CD" _
& "   AND s.SEARCH_NO = @SEARCH_NO {0}"

    ''' <summary>一覧抽出用SQL</summary>
    Public Const sqlSel_List As String =
    "SELECT @SELECTED AS SELECTED" _
& ",s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO" _
& ",b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM" _
& ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" _
& ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" _
& ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" _
& ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" _
& ",(SELECT AREA_RNM" _
& "   FROM MTM_AREA" _
& "  WHERE AREA_CD = (" _
& "  SELECT TOP 1 AREA_CD FROM MTI_CH" _
& "  WHERE PATIENT_NO = s.PATIENT_NO" _
& "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" _
& " )) AS NEW_AREA_RNM" _
& ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
& ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" _
& ",d.DEATH_AGE,MTM_DEATH_DIV.DEATH_DIV_RNM" _
& ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
& ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM" _
& ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" _
& ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" _
& ",c.BYOREKI_NO,MTM_DEPT.DEPT_RNM" _
& ",MTM_WARD.WARD_CD,MTM_WARD.WARD_RNM,MTM_WARD.DSPORDER AS WARD_DSPORDER" _
& ",C_STAFF.STAFF_CD  AS C_STAFF_CD" _
& ",C_STAFF.STAFF_NM  AS C_STAFF_NM" _
& ",C_STAFF.DSPORDER  AS C_STAFF_DSPORDER" _
& ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" _
& ",MTM_HSP_CNL.HSP_CNL_RNM" _
& ",CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT" _
& ",c.END_AGE,MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" _
& ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM,c.HSP_DAYS" _
& ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.DISEASE_SERIAL_NO) AS SORT_SEQ" _
& ",i.DISEASE_SERIAL_NO AS SERIAL_NO" _
& ",CASE i.HSP_CHANCE_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_CHANCE_DISEASE_FLG_NM" _
& ",CASE i.DISEASE_MED_RES_FLG1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_MED_RES_FLG1_NM" _
& ",CASE i.DISEASE_MED_RES_FLG2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_MED_RES_FLG2_NM" _
& ",CASE i.HSP_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_DISEASE_FLG_NM" _
& ",CASE i.AFTER_HSP_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS AFTER_HSP_DISEASE_FLG_NM" _
& ",CASE i.DEATH_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEATH_DISEASE_FLG_NM" _
& ",CASE i.DIRECT_DEATH_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DIRECT_DEATH_DISEASE_FLG_NM" _
& ",MTM_DISEASE_DIV.DISEASE_DIV_RNM" _
& ",i.ICD10_CD,i.DISEASE" _
& ",CONVERT(VARCHAR,i.DIAGNOSIS_DT,111) AS DIAGNOSIS_DT" _
& ",CONVERT(VARCHAR,i.ONSET_DT    ,111) AS ONSET_DT" _
& ",CONVERT(VARCHAR,i.END_DT      ,111) AS I_END_DT" _
& ",MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_RNM" _
& ",i.ICD9_CD" _
& ",i.REMARKS1,i.REMARKS2" _
& ",i.CAUSE_GRP_CD,i.CAUSE_GRP_NM" _
& ",i.ICDO_FORM_CD,i.ICDO_FORM_NM" _
& ",MTM_CNR_REG_STATUS.REG_STATUS_RNM" _
& ",CONVERT(VARCHAR,i.CNR_REG_EXTRACT_DT,111) AS CNR_REG_EXTRACT_DT" _
& " FROM MTT_SEARCH_RESULT AS s" _
& " INNER JOIN MTI_DISEASE AS i" _
& "        ON s.PATIENT_NO         = i.PATIENT_NO" _
& "                                   AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" _
& "                                   AND s.CH_NO              = i.CH_NO" _
& " LEFT JOIN MTM_DISEASE_DIV" _
& "          ON i.DISEASE_DIV        = MTM_DISEASE_DIV.DISEASE_DIV_CD" _
& " LEFT JOIN MTM_DISEASE_OUTCOME" _
& "      ON i.DISEASE_OUTCOME_CD = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD" _
& " LEFT JOIN MTM_CNR_REG_STATUS  " _
& "	   ON i.CNR_REG_STATUS_CD  = MTM_CNR_REG_STATUS.REG_STATUS_CD" _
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
& "   AND s.SEARCH_NO = @SEARCH_NO {0}" _
& " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.DISEASE_SERIAL_NO"

    ' 共通 {''}
    Const sqlColBHC As String = "@SELECTED AS SELECTED" _
& ",s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO" _
& ",b.PATIENT_NM,b.PATIENT_KNM,XTM_GENDER.GENDER_NM" _
& ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" _
& ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" _
& ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" _
& ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" _
& ",(SELECT AREA_RNM" _
& "   FROM MTM_AREA" _
& "  WHERE AREA_CD = (" _
& "  SELECT TOP 1 AREA_CD FROM MTI_CH" _
& "  WHERE PATIENT_NO = s.PATIENT_NO" _
& "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" _
& " )) AS NEW_AREA_RNM" _
& ",MTM_DEATH_LCT.DEATH_LCT_RNM" _
& ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" _
& ",d.DEATH_AGE,MTM_DEATH_DIV.DEATH_DIV_RNM" _
& ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" _
& ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM" _
& ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" _
& ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" _
& ",c.BYOREKI_NO,MTM_DEPT.DEPT_RNM" _
& ",MTM_WARD.WARD_CD,MTM_WARD.WARD_RNM,MTM_WARD.DSPORDER AS WARD_DSPORDER" _
& ",C_STAFF.STAFF_CD  AS C_STAFF_CD" _
& ",C_STAFF.STAFF_NM  AS C_STAFF_NM" _
& ",C_STAFF.DSPORDER  AS C_STAFF_DSPORDER" _
& ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" _
& ",MTM_HSP_CNL.HSP_CNL_RNM" _
& ",CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT" _
& ",c.END_AGE,MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" _
& ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM,c.HSP_DAYS"

    ''' <summary>
    ''' Every join here is LEFT, so each search-result row survives even when it has no MTI_CH,
    ''' MTI_HSP, XTI_BASICINFO or MTI_DEATH row, and those columns come back NULL. MTI_HSP is
    ''' matched on patient and history number only, and XTI_BASICINFO and MTI_DEATH on patient
    ''' number only, so more than one match for a key would repeat the disease row in the list but
    ''' not in sqlSel_Cnt. The lookups on b, d and c must stay after the joins that introduce those
    ''' aliases, because an ON clause can only refer to tables joined before it.
    ''' </summary>
    Const sqlTblBHC As String =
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

    ' 病名 {''}
    Const sqlColMe As String =
",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.DISEASE_SERIAL_NO) AS SORT_SEQ" _
& ",i.DISEASE_SERIAL_NO AS SERIAL_NO" _
& ",CASE i.HSP_CHANCE_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_CHANCE_DISEASE_FLG_NM" _
& ",CASE i.DISEASE_MED_RES_FLG1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_MED_RES_FLG1_NM" _
& ",CASE i.DISEASE_MED_RES_FLG2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DISEASE_MED_RES_FLG2_NM" _
& ",CASE i.HSP_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_DISEASE_FLG_NM" _
& ",CASE i.AFTER_HSP_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS AFTER_HSP_DISEASE_FLG_NM" _
& ",CASE i.DEATH_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEATH_DISEASE_FLG_NM" _
& ",CASE i.DIRECT_DEATH_DISEASE_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DIRECT_DEATH_DISEASE_FLG_NM" _
& ",MTM_DISEASE_DIV.DISEASE_DIV_RNM" _
& ",i.ICD10_CD,i.DISEASE" _
& ",CONVERT(VARCHAR,i.DIAGNOSIS_DT,111) AS DIAGNOSIS_DT" _
& ",CONVERT(VARCHAR,i.ONSET_DT    ,111) AS ONSET_DT" _
& ",CONVERT(VARCHAR,i.END_DT      ,111) AS I_END_DT" _
& ",MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_RNM" _
& ",i.ICD9_CD" _
& ",i.REMARKS1,i.REMARKS2" _
& ",i.CAUSE_GRP_CD,i.CAUSE_GRP_NM" _
& ",i.ICDO_FORM_CD,i.ICDO_FORM_NM" _
& ",MTM_CNR_REG_STATUS.REG_STATUS_RNM" _
& ",CONVERT(VARCHAR,i.CNR_REG_EXTRACT_DT,111) AS CNR_REG_EXTRACT_DT"

    ''' <summary>
    ''' The INNER JOIN drops search rows with no disease entry and yields one row per entry, so a
    ''' search row with three entries gives three list rows and adds three to the count. The three
    ''' lookup masters are LEFT joined, so an entry whose division, outcome or registration code has
    ''' no master row still appears with a NULL name. They must follow the MTI_DISEASE join because
    ''' their ON clauses use alias i.
    ''' </summary>
    Const sqlTblMe As String =
" INNER JOIN MTI_DISEASE AS i" _
& "        ON s.PATIENT_NO         = i.PATIENT_NO" _
& "                                   AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" _
& "                                   AND s.CH_NO              = i.CH_NO" _
& " LEFT JOIN MTM_DISEASE_DIV" _
& "          ON i.DISEASE_DIV        = MTM_DISEASE_DIV.DISEASE_DIV_CD" _
& " LEFT JOIN MTM_DISEASE_OUTCOME" _
& "      ON i.DISEASE_OUTCOME_CD = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD" _
& " LEFT JOIN MTM_CNR_REG_STATUS  " _
& "	   ON i.CNR_REG_STATUS_CD  = MTM_CNR_REG_STATUS.REG_STATUS_CD"

    ''' <summary>
    ''' Uses the same keys as the ROW_NUMBER in sqlColMe; the join conditions make i.PATIENT_NO,
    ''' i.HSP_HISTORY_NO and i.CH_NO equal to the s columns, so SORT_SEQ rises 1, 2, 3 in output
    ''' order. For patient P, history 1, CH 1, serials 1 and 2, followed by CH 2, serial 1, the rows
    ''' get SORT_SEQ 1, 2, 3. Rows repeated by the patient-level joins share a key, and their
    ''' relative order is not fixed.
    ''' </summary>
    Const sqlOrder As String =
" ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.DISEASE_SERIAL_NO"

    Public Const prmFIXED_CD As String = "@FIXED_CD"

    Public Const sqlSel_Main As String = " AND MTM_DISEASE_DIV.FIXED_CD = @FIXED_CD"

End Class
