Public NotInheritable Class sqlMSR140F010
    ''' <summary>
    ''' Same table name as the MTI_EMERGENCY written in both queries, so renaming the table means
    ''' changing both.
    ''' </summary>
    Public Const MTI_EMERGENCY As String = "MTI_EMERGENCY"
    ''' <summary>
    ''' Equals the alias i given to MTI_EMERGENCY in both queries. Columns written with this alias
    ''' resolve only while the two agree.
    ''' </summary>
    Public Const MTI_EMERGENCY_RN As String = "i"

    '******************************************************************************
    '	件数の取得
    Public Const sqlSel_Cnt As String = "SELECT COUNT(*) AS CNT" &
                                        " FROM MTT_SEARCH_RESULT AS s" &
                                        " INNER JOIN MTI_EMERGENCY AS i" &
                                        "    ON s.PATIENT_NO     = i.PATIENT_NO" &
                                        "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" &
                                        "   AND s.CH_NO          = i.CH_NO" &
                                        " WHERE s.USER_CD   = @USER_CD" &
                                        "   AND s.SEARCH_NO = @SEARCH_NO {0}"

    '******************************************************************************
    ' 一覧表示用SQL入力
    '******************************************************************************
    Public Const sqlSel_List As String = "SELECT @SELECTED AS SELECTED" &
                                            ",s.PATIENT_NO" &
                                            ",s.HSP_HISTORY_NO" &
                                            ",s.CH_NO" &
                                            ",b.PATIENT_NM" &
                                            ",b.PATIENT_KNM" &
                                            ",XTM_GENDER.GENDER_NM" &
                                            ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" &
                                            ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" &
                                            ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" &
                                            ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" &
                                            ",(SELECT AREA_RNM" &
                                            "   FROM MTM_AREA" &
                                            "  WHERE AREA_CD = (" &
                                            "  SELECT TOP 1 AREA_CD" &
                                            " FROM MTI_CH" &
                                            "  WHERE PATIENT_NO = s.PATIENT_NO" &
                                            "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )) AS NEW_AREA_RNM" &
                                            ",MTM_DEATH_LCT.DEATH_LCT_RNM" &
                                            ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" &
                                            ",d.DEATH_AGE" &
                                            ",MTM_DEATH_DIV.DEATH_DIV_RNM" &
                                            ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" &
                                            ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM" &
                                            ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" &
                                            ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" &
                                            ",c.BYOREKI_NO" &
                                            ",MTM_DEPT.DEPT_RNM" &
                                            ",MTM_WARD.WARD_CD" &
                                            ",MTM_WARD.WARD_RNM" &
                                            ",MTM_WARD.DSPORDER AS WARD_DSPORDER" &
                                            ",C_STAFF.STAFF_CD  AS C_STAFF_CD" &
                                            ",C_STAFF.STAFF_NM  AS C_STAFF_NM" &
                                            ",C_STAFF.DSPORDER  AS C_STAFF_DSPORDER" &
                                            ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" &
                                            ",MTM_HSP_CNL.HSP_CNL_RNM" &
                                            ",CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT" &
                                            ",c.END_AGE" &
                                            ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" &
                                            ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" &
                                            ",c.HSP_DAYS" &
                                            ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.EMERGENCY_SERIAL_NO) AS SORT_SEQ" &
                                            ",i.EMERGENCY_SERIAL_NO AS SERIAL_NO" &
                                            ",MTM_EMERGENCY_IN_METHOD.IN_METHOD_RNM" &
                                            ",CONVERT(VARCHAR,i.ENTERING_DT,111) AS ENTERING_DT" &
                                            ",i.ENTERING_TIME" &
                                            ",MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_RNM" &
                                            ",CONVERT(VARCHAR,i.LEAVING_DT,111) AS LEAVING_DT" &
                                            ",i.LEAVING_TIME" &
                                            ",MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_NM" &
                                            ",i.IN_ROOM_DAYS" &
                                            ",i.MED_REQUIRED_TIME" &
                                        " FROM MTT_SEARCH_RESULT AS s" &
                                        " INNER JOIN MTI_EMERGENCY AS i      ON s.PATIENT_NO		= i.PATIENT_NO" &
                                        "                                   AND s.HSP_HISTORY_NO	= i.HSP_HISTORY_NO" &
                                        "                                   AND s.CH_NO			= i.CH_NO" &
                                        " LEFT JOIN MTM_EMERGENCY_IN_METHOD  ON i.IN_METHOD_CD	= MTM_EMERGENCY_IN_METHOD.IN_METHOD_CD" &
                                        " LEFT JOIN MTM_EMERGENCY_OUT_METHOD ON i.OUT_METHOD_CD	= MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_CD" &
                                        " LEFT JOIN MTM_EMERGENCY_SEVERE_DIV ON i.SEVERE_CD		= MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_CD" &
                                        sqlTblBHC &
                                        " WHERE s.USER_CD   = @USER_CD" &
                                        "   AND s.SEARCH_NO = @SEARCH_NO {0}" &
                                        sqlOrder

    ' Basic & HSP & CH & OTHER
    Private Const sqlColBHC As String = _
                           "@SELECTED AS SELECTED" &
                           ",s.PATIENT_NO" &
                           ",s.HSP_HISTORY_NO" &
                           ",s.CH_NO" &
                           ",b.PATIENT_NM" &
                           ",b.PATIENT_KNM" &
                           ",XTM_GENDER.GENDER_NM" &
                           ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" &
                           ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" &
                           ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" &
                           ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" &
                           ",(SELECT AREA_RNM" &
                           "   FROM MTM_AREA" &
                           "  WHERE AREA_CD = (" &
                           "  SELECT TOP 1 AREA_CD" &
                           " FROM MTI_CH" &
                           "  WHERE PATIENT_NO = s.PATIENT_NO" &
                           "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC )) AS NEW_AREA_RNM" &
                           ",MTM_DEATH_LCT.DEATH_LCT_RNM" &
                           ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" &
                           ",d.DEATH_AGE" &
                           ",MTM_DEATH_DIV.DEATH_DIV_RNM" &
                           ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" &
                           ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM" &
                           ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" &
                           ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" &
                           ",c.BYOREKI_NO" &
                           ",MTM_DEPT.DEPT_RNM" &
                           ",MTM_WARD.WARD_CD" &
                           ",MTM_WARD.WARD_RNM" &
                           ",MTM_WARD.DSPORDER AS WARD_DSPORDER" &
                           ",C_STAFF.STAFF_CD  AS C_STAFF_CD" &
                           ",C_STAFF.STAFF_NM  AS C_STAFF_NM" &
                           ",C_STAFF.DSPORDER  AS C_STAFF_DSPORDER" &
                           ",CONVERT(VARCHAR,c.START_DT,111) AS START_DT" &
                           ",MTM_HSP_CNL.HSP_CNL_RNM" &
                           ",CONVERT(VARCHAR,c.END_DT  ,111) AS END_DT" &
                           ",c.END_AGE" &
                           ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" &
                           ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" &
                           ",c.HSP_DAYS"

    ''' <summary>
    ''' LEFT joins keep each emergency row when its patient, admission, death or lookup data is
    ''' missing, leaving those columns NULL.
    ''' </summary>
    Private Const sqlTblBHC As String = _
                           " LEFT JOIN MTI_CH AS c              ON s.PATIENT_NO     = c.PATIENT_NO" &
                           "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" &
                           "                                   AND s.CH_NO          = c.CH_NO" &
                           " LEFT JOIN MTI_HSP AS H             ON s.PATIENT_NO     = h.PATIENT_NO" &
                           "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" &
                           " LEFT JOIN XTI_BASICINFO AS B       ON s.PATIENT_NO     = b.PATIENT_NO" &
                           " LEFT JOIN MTI_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" &
                           " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" &
                           " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" &
                           " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" &
                           " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" &
                           " LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" &
                           " LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD" &
                           " LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" &
                           " LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" &
                           " LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" &
                           " LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD"

    ''' <summary>
    ''' Holds the same emergency column text that closes the column list of sqlSel_List. It starts
    ''' with a comma, so it can only follow another column list, such as sqlColBHC, which ends
    ''' without one. SORT_SEQ numbers rows 1, 2, 3 by patient, admission history, CH and serial
    ''' number. For example, a patient with two emergency rows under CH 1 and one under CH 2 gets 1
    ''' and 2 for CH 1 and then 3. The three lookup names depend on the aliases and LEFT joins in
    ''' sqlTblMe, so an unknown code yields NULL. Dates are converted with style 111 to yyyy/mm/dd
    ''' text, while the time columns pass through unchanged.
    ''' </summary>
    Private Const sqlColMe As String = ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.EMERGENCY_SERIAL_NO) AS SORT_SEQ" &
                                            ",i.EMERGENCY_SERIAL_NO AS SERIAL_NO" &
                                            ",MTM_EMERGENCY_IN_METHOD.IN_METHOD_RNM" &
                                            ",CONVERT(VARCHAR,i.ENTERING_DT,111) AS ENTERING_DT" &
                                            ",i.ENTERING_TIME" &
                                            ",MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_RNM" &
                                            ",CONVERT(VARCHAR,i.LEAVING_DT,111) AS LEAVING_DT" &
                                            ",i.LEAVING_TIME" &
                                            ",MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_NM" &
                                            ",i.IN_ROOM_DAYS" &
                                            ",i.MED_REQUIRED_TIME"
    ''' <summary>
    ''' Holds the same join text that sqlSel_List uses for the emergency table. The INNER JOIN keeps
    ''' only the search entries that have at least one emergency row. It also yields one output row
    ''' per emergency row, so a CH with three emergency records is listed three times with the same
    ''' patient and admission columns. The text names no FROM table, so it must follow "FROM
    ''' MTT_SEARCH_RESULT AS s", which supplies alias s. It must go together with sqlColMe, whose
    ''' columns refer to alias i and to the three lookup tables joined here.
    ''' </summary>
    Private Const sqlTblMe As String = " INNER JOIN MTI_EMERGENCY AS i      ON s.PATIENT_NO		= i.PATIENT_NO" &
                                       "                                   AND s.HSP_HISTORY_NO	= i.HSP_HISTORY_NO" &
                                       "                                   AND s.CH_NO			= i.CH_NO" &
                                       " LEFT JOIN MTM_EMERGENCY_IN_METHOD  ON i.IN_METHOD_CD	= MTM_EMERGENCY_IN_METHOD.IN_METHOD_CD" &
                                       " LEFT JOIN MTM_EMERGENCY_OUT_METHOD ON i.OUT_METHOD_CD	= MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_CD" &
                                       " LEFT JOIN MTM_EMERGENCY_SEVERE_DIV ON i.SEVERE_CD		= MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_CD"

    ''' <summary>
    ''' SORT_SEQ orders by the same keys, since s and i are equal through the join. It matches this
    ''' order row for row only while EMERGENCY_SERIAL_NO is unique within one CH, so change both
    ''' together.
    ''' </summary>
    Private Const sqlOrder As String = "" &
            " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.EMERGENCY_SERIAL_NO"

End Class
