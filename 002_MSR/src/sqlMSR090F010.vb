' Holds SQL Server statement text as constants; it runs nothing itself. sqlMSR090F010 reads the
' MTI_TEST rows tied to one user's saved search, both as a count and as a detailed list, and
' sqlMSR090F030 bulk-updates MTI_TEST rows listed in a work table. Both read statements take
' @USER_CD and @SEARCH_NO plus an extra WHERE fragment in the {0} slot, so the text must be
' formatted before parameters are bound. The update statement carries a text marker that must be
' swapped for optional SET fragments before it runs.
Option Strict On
Option Explicit On

''' <summary>
''' Declared NotInheritable and holding only constants, the class needs no instance and serves
''' purely as a container for query text.
''' </summary>
Public NotInheritable Class sqlMSR090F010

#Region " const テーブル・エイリアス"

    ''' <summary>
    ''' Table name and the alias i that both read queries give MTI_TEST; filter text built for the
    ''' {0} slot can use this alias to refer to test columns.
    ''' </summary>
    Public Const MTI_TEST As String = "MTI_TEST"
    Public Const MTI_TEST_RN As String = "i"
#End Region


#Region " const SELECT"

    ''' <summary>
    ''' Counts joined test rows, not patients: MTI_TEST is inner-joined on patient, history and CH
    ''' numbers, so a search-result row with three tests adds 3 and one with no tests adds 0. Only
    ''' aliases s and i exist here, so a {0} fragment shared with sqlSel_List must not use c, h, b
    ''' or d. {0} must always be replaced, with an empty string when there is no extra filter, and a
    ''' non-empty fragment must begin with a connector such as AND because it follows the SEARCH_NO
    ''' condition.
    ''' </summary>
    Public Const sqlSel_Cnt As String _
                      = "SELECT COUNT(*) AS" & _
                           " CNT" & _
                        " FROM MTT_SEARCH_RESULT AS s" & _
                          " INNER JOIN MTI_TEST AS i" & _
                            "    ON s.PATIENT_NO     = i.PATIENT_NO" & _
                           "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" & _
                           "   AND s.CH_NO          = i.CH_NO" & _
                       " WHERE s.USER_CD   = @USER_CD" & _
                        "   AND s.SEARCH_NO = @SEARCH_NO" & _
                            " {0}"

    ''' <summary>
    ''' Returns one row per matched test; only MTI_TEST is inner-joined, so a lookup with no master
    ''' row gives NULL instead of dropping the row. CONVERT style 111 renders dates as yyyy/mm/dd
    ''' text. NEW_AREA_RNM uses the patient's latest MTI_CH row, not the current one: with rows
    ''' (1,1), (2,1) and (2,3) for HSP_HISTORY_NO and CH_NO it takes (2,3), and gives NULL if none
    ''' exist. AUTOPSY_CHK_NM maps the two check codes to names and yields NULL for other values or
    ''' no death row. SORT_SEQ counts from 1 over the same keys as ORDER BY.
    ''' </summary>
    Public Const sqlSel_List As String _
                      = "SELECT @SELECTED AS" & _
                           " SELECTED" & _
                           ",s.PATIENT_NO" & _
                           ",s.HSP_HISTORY_NO" & _
                           ",s.CH_NO" & _
                           ",b.PATIENT_NM" & _
                           ",b.PATIENT_KNM" & _
                           ",XTM_GENDER.GENDER_NM" & _
                           ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" & _
                           ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" & _
                           ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" & _
                           ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" & _
                           ",(SELECT AREA_RNM" & _
                             "   FROM MTM_AREA" & _
                             "  WHERE AREA_CD = (" & _
                               "  SELECT TOP 1 AREA_CD FROM MTI_CH" & _
                               "  WHERE PATIENT_NO = s.PATIENT_NO" & _
                               "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" & _
                               " )" & _
                             ") AS NEW_AREA_RNM" & _
                           ",MTM_DEATH_LCT.DEATH_LCT_RNM" & _
                           ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" & _
                           ",d.DEATH_AGE" & _
                           ",MTM_DEATH_DIV.DEATH_DIV_RNM" & _
                           ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & _
                           ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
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
                           ",c.HSP_DAYS" & _
                           ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.TEST_SERIAL_NO) AS SORT_SEQ" & _
                           ",i.TEST_SERIAL_NO AS SERIAL_NO" & _
                           ",MTM_TEST_DIV.TEST_DIV_RNM" & _
                           ",i.ICD9CM_CD" & _
                           ",i.SCORE_CD" & _
                           ",i.TEST_NM" & _
                           ",CONVERT(VARCHAR,i.TEST_DT,111) AS TEST_DT" & _
                           ",MTM_TEST_ASST_DIV.TEST_ASST_DIV_RNM" & _
                           ",i.REMARKS1" & _
                           ",i.REMARKS2" & _
                        " FROM MTT_SEARCH_RESULT AS s" & _
                          " INNER JOIN MTI_TEST AS i" & _
                            "           ON s.PATIENT_NO         = i.PATIENT_NO" & _
                           "                                   AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" & _
                           "                                   AND s.CH_NO              = i.CH_NO" & _
                          " LEFT JOIN MTM_TEST_DIV" & _
                            "             ON i.TEST_DIV           = MTM_TEST_DIV.TEST_DIV_CD" & _
                          " LEFT JOIN MTM_TEST_ASST_DIV" & _
                            "        ON i.ASST_DIV           = MTM_TEST_ASST_DIV.TEST_ASST_DIV_CD" & _
                          " LEFT JOIN MTI_CH AS c" & _
                            "              ON s.PATIENT_NO     = c.PATIENT_NO" & _
                           "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" & _
                           "                                   AND s.CH_NO          = c.CH_NO" & _
                          " LEFT JOIN MTI_HSP AS H" & _
                            "             ON s.PATIENT_NO     = h.PATIENT_NO" & _
                           "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" & _
                          " LEFT JOIN XTI_BASICINFO AS B" & _
                            "       ON s.PATIENT_NO     = b.PATIENT_NO" & _
                          " LEFT JOIN MTI_DEATH AS d" & _
                            "           ON s.PATIENT_NO          = d.PATIENT_NO" & _
                          " LEFT JOIN XTM_GENDER" & _
                            "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                          " LEFT JOIN MTM_DEATH_LCT" & _
                            "            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                          " LEFT JOIN MTM_DEATH_DIV" & _
                            "            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                          " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" & _
                            "  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                          " LEFT JOIN MTM_DEPT" & _
                            "                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                          " LEFT JOIN MTM_WARD" & _
                            "                 ON c.WARD_CD             = MTM_WARD.WARD_CD" & _
                          " LEFT JOIN XTM_STAFF AS C_STAFF" & _
                            "     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" & _
                          " LEFT JOIN MTM_HSP_CNL" & _
                            "              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" & _
                          " LEFT JOIN MTM_OUT_HSP_CNL" & _
                            "          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                          " LEFT JOIN MTM_OUT_HSP_OUTCOME" & _
                            "      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                       " WHERE s.USER_CD   = @USER_CD" & _
                        "   AND s.SEARCH_NO = @SEARCH_NO" & _
                            " {0}" & _
                        " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.TEST_SERIAL_NO"

    '  ***** SELECT・LIST句【個別部】*****
    Private Const sqlColBHC As String _
                 = "@SELECTED AS" & _
                       " SELECTED" & _
                       ",s.PATIENT_NO" & _
                       ",s.HSP_HISTORY_NO" & _
                       ",s.CH_NO" & _
                       ",b.PATIENT_NM" & _
                       ",b.PATIENT_KNM" & _
                       ",XTM_GENDER.GENDER_NM" & _
                       ",CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT" & _
                       ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" & _
                       ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" & _
                       ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" & _
                       ",(SELECT AREA_RNM" & _
                         "   FROM MTM_AREA" & _
                         "  WHERE AREA_CD = (" & _
                           "  SELECT TOP 1 AREA_CD FROM MTI_CH" & _
                           "  WHERE PATIENT_NO = s.PATIENT_NO" & _
                           "  ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" & _
                           " )" & _
                         ") AS NEW_AREA_RNM" & _
                       ",MTM_DEATH_LCT.DEATH_LCT_RNM" & _
                       ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" & _
                       ",d.DEATH_AGE" & _
                       ",MTM_DEATH_DIV.DEATH_DIV_RNM" & _
                       ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & _
                       ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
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

    Private Const sqlTblBHC As String _
                    = " LEFT JOIN MTI_CH AS c" & _
                            "              ON s.PATIENT_NO     = c.PATIENT_NO" & _
                           "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" & _
                           "                                   AND s.CH_NO          = c.CH_NO" & _
                          " LEFT JOIN MTI_HSP AS H" & _
                            "             ON s.PATIENT_NO     = h.PATIENT_NO" & _
                           "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" & _
                          " LEFT JOIN XTI_BASICINFO AS B" & _
                            "       ON s.PATIENT_NO     = b.PATIENT_NO" & _
                          " LEFT JOIN MTI_DEATH AS d" & _
                            "           ON s.PATIENT_NO          = d.PATIENT_NO" & _
                          " LEFT JOIN XTM_GENDER" & _
                            "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                          " LEFT JOIN MTM_DEATH_LCT" & _
                            "            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                          " LEFT JOIN MTM_DEATH_DIV" & _
                            "            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                          " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" & _
                            "  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & _
                          " LEFT JOIN MTM_DEPT" & _
                            "                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                          " LEFT JOIN MTM_WARD" & _
                            "                 ON c.WARD_CD             = MTM_WARD.WARD_CD" & _
                          " LEFT JOIN XTM_STAFF AS C_STAFF" & _
                            "     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" & _
                          " LEFT JOIN MTM_HSP_CNL" & _
                            "              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" & _
                          " LEFT JOIN MTM_OUT_HSP_CNL" & _
                            "          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                          " LEFT JOIN MTM_OUT_HSP_OUTCOME" & _
                            "      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD"

    ''' <summary>
    ''' Test-specific columns; the fragment starts with a comma so it can follow sqlColBHC directly.
    ''' Every column here, including the SORT_SEQ numbering, needs the alias i from sqlTblMe.
    ''' </summary>
    Private Const sqlColMe As String _
                    = ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.TEST_SERIAL_NO) AS SORT_SEQ" & _
                     ",i.TEST_SERIAL_NO AS SERIAL_NO" & _
                     ",MTM_TEST_DIV.TEST_DIV_RNM" & _
                     ",i.ICD9CM_CD" & _
                     ",i.SCORE_CD" & _
                     ",i.TEST_NM" & _
                     ",CONVERT(VARCHAR,i.TEST_DT,111) AS TEST_DT" & _
                     ",MTM_TEST_ASST_DIV.TEST_ASST_DIV_RNM" & _
                     ",i.REMARKS1" & _
                     ",i.REMARKS2"

    ''' <summary>
    ''' Test joins, starting with the INNER JOIN that limits results to search rows that have tests.
    ''' It needs s already in the FROM clause, and the i alias it defines is what sqlColMe and
    ''' sqlOrder refer to.
    ''' </summary>
    Private Const sqlTblMe As String _
               = " INNER JOIN MTI_TEST AS i" & _
                            "           ON s.PATIENT_NO         = i.PATIENT_NO" & _
                           "                                   AND s.HSP_HISTORY_NO     = i.HSP_HISTORY_NO" & _
                           "                                   AND s.CH_NO              = i.CH_NO" & _
                          " LEFT JOIN MTM_TEST_DIV" & _
                            "             ON i.TEST_DIV           = MTM_TEST_DIV.TEST_DIV_CD" & _
                          " LEFT JOIN MTM_TEST_ASST_DIV" & _
                            "        ON i.ASST_DIV           = MTM_TEST_ASST_DIV.TEST_ASST_DIV_CD"

    ''' <summary>
    ''' Same ordering as sqlSel_List: patient, history, CH number, then test serial, so one
    ''' patient's tests come out together and in serial order.
    ''' </summary>
    Private Const sqlOrder As String _
               = " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.TEST_SERIAL_NO"

#End Region

End Class

#Region " const 一括更新SQL"
Public NotInheritable Class sqlMSR090F030
    ''' <summary>
    ''' Parameter names for the SET values; where a statement below uses one, the name given when
    ''' binding must equal this text, @ included.
    ''' </summary>
    Public Const prmICD9CM_CD As String = "@ICD9CM_CD"
    Public Const prmL_GRP_CD As String = "@L_GRP_CD"
    Public Const prmM_GRP_CD As String = "@M_GRP_CD"
    Public Const prmDIGS3_GRP_CD As String = "@DIGS3_GRP_CD"
    Public Const prmMNG_DIV As String = "@MNG_DIV"
    Public Const prmMNG_NO As String = "@MNG_NO"
    Public Const prmFIX_CD As String = "@FIX_CD"
    Public Const prmTEST_NM As String = "@TEST_NM"
    Public Const prmSCORE_CD As String = "@SCORE_CD"

    ''' <summary>
    ''' Placeholder text inside sqlUpdData; it is meant to be replaced as plain text, not bound as a
    ''' parameter.
    ''' </summary>
    Public Const sqlSel_RepSet As String = "@@SQL_REPSET@@"

    Public Const sqlUpdData As String _
                          = " UPDATE t SET" & _
                            "    t.ICD9CM_CD                         = @ICD9CM_CD" & _
                            "   ,t.L_GRP_CD                          = @L_GRP_CD" & _
                            "   ,t.M_GRP_CD                          = @M_GRP_CD" & _
                            "   ,t.DIGS3_GRP_CD                      = @DIGS3_GRP_CD" & _
                            sqlSel_RepSet & _
                            "   ,t.LASTUPD_DT                        =@LASTUPD_DT" & _
                            "   ,t.LASTUPDUSER_CD                    =@LASTUPDUSER_CD" & _
                             "  FROM MTW_SEARCH_WORK " & _
                             " INNER JOIN MTI_TEST AS t" & _
                               "    ON MTW_SEARCH_WORK.PATIENT_NO       = t.PATIENT_NO" & _
                              "   AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = t.HSP_HISTORY_NO" & _
                              "   AND MTW_SEARCH_WORK.CH_NO            = t.CH_NO" & _
                              "   AND MTW_SEARCH_WORK.SERIAL_NO        = t.TEST_SERIAL_NO" & _
                            " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"

    Public Const sqlUpdNM As String _
                          = " ,t.TEST_NM                             = @TEST_NM"

    Public Const sqlUpdSCORE As String _
                          = " ,t.SCORE_CD                            = @SCORE_CD"

    Public Const sqlUpdKANRI As String _
                          = " ,t.MNG_DIV                             = @MNG_DIV" & _
                            " ,t.MNG_NO                              = @MNG_NO"
End Class
#End Region
