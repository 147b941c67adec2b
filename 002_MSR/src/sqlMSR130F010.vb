Public NotInheritable Class sqlMSR130F010

    ''' <summary>
    ''' Matches the table name joined in sqlSel_Cnt and sqlTblMe, so text built from it refers to
    ''' the same table those joins use.
    ''' </summary>
    Public Const MTI_CB_CHILD As String = "MTI_CB_CHILD"                             'PG0.090 ADD
    ''' <summary>
    ''' Matches the alias given to MTI_CB_CHILD in both queries, so any condition qualified with it
    ''' and placed into {0} resolves against the joined child rows.
    ''' </summary>
    Public Const MTI_CB_CHILD_RN As String = "i"                                     'PG0.090 ADD

    ''' <summary>
    ''' The INNER JOIN means a search row with no MTI_CB_CHILD row counts 0, and one with three
    ''' child rows counts 3. The total equals the row count of sqlSel_List only while each LEFT JOIN
    ''' there finds at most one row per child. Whatever fills {0} must be valid WHERE text using the
    ''' aliases s or i.
    ''' </summary>
    Public Const sqlSel_Cnt As String = "SELECT COUNT(*) AS CNT" &
                                         " FROM MTT_SEARCH_RESULT AS s" &
                                         " INNER JOIN MTI_CB_CHILD AS i" &                                          'PG0.090 ADD
                                         "    ON s.PATIENT_NO     = i.PATIENT_NO" &                                'PG0.090 ADD
                                         "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" &                            'PG0.090 ADD
                                         "   AND s.CH_NO          = i.CH_NO" &                                     'PG0.090 ADD
                                         " WHERE s.USER_CD   = @USER_CD" &
                                         "   AND s.SEARCH_NO = @SEARCH_NO {0}"                                      'PG0.090 MOD

    ''' <summary>
    ''' sqlColBHC must come first because it has no leading comma, while sqlColMe starts with one.
    ''' {0} sits before sqlOrder, so it may only add WHERE conditions, not further clauses.
    ''' </summary>
    Public Const sqlSel_List As String = "SELECT " &
                                           sqlColBHC &
                                           sqlColMe &
                                         " FROM MTT_SEARCH_RESULT AS s" &
                                           sqlTblMe &
                                           sqlTblBHC &
                                         " WHERE s.USER_CD   = @USER_CD" &
                                         "   AND s.SEARCH_NO = @SEARCH_NO {0}" &                                    'PG0.090 MOD
                                           sqlOrder

    Private Const sqlColBHC As String _
        = "@SELECTED AS SELECTED" &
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
          "  SELECT TOP 1 AREA_CD FROM MTI_CH" &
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
    ''' Every join is LEFT, so a search row stays even when its MTI_CH, MTI_HSP, XTI_BASICINFO or
    ''' MTI_DEATH row is missing. The master lookups chained off b, d and c then return NULL,
    ''' because their join keys are NULL. MTI_HSP is matched on patient and history, while MTI_DEATH
    ''' is matched on patient alone.
    ''' </summary>
    Private Const sqlTblBHC As String _
        = " LEFT JOIN MTI_CH AS c" &
          "              ON s.PATIENT_NO     = c.PATIENT_NO" &
          "                                   AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" &
          "                                   AND s.CH_NO          = c.CH_NO" &
          " LEFT JOIN MTI_HSP AS H" &
          "             ON s.PATIENT_NO     = h.PATIENT_NO" &
          "                                   AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO" &
          " LEFT JOIN XTI_BASICINFO AS B" &
          "       ON s.PATIENT_NO     = b.PATIENT_NO" &
          " LEFT JOIN MTI_DEATH AS d" &
          "           ON s.PATIENT_NO          = d.PATIENT_NO" &
          " LEFT JOIN XTM_GENDER" &
          "               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" &
          " LEFT JOIN MTM_DEATH_LCT" &
          "            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" &
          " LEFT JOIN MTM_DEATH_DIV" &
          "            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" &
          " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV" &
          "  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" &
          " LEFT JOIN MTM_DEPT" &
          "                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" &
          " LEFT JOIN MTM_WARD" &
          "                 ON c.WARD_CD             = MTM_WARD.WARD_CD" &
          " LEFT JOIN XTM_STAFF AS C_STAFF" &
          "     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" &
          " LEFT JOIN MTM_HSP_CNL" &
          "              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" &
          " LEFT JOIN MTM_OUT_HSP_CNL" &
          "          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" &
          " LEFT JOIN MTM_OUT_HSP_OUTCOME" &
          "      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD"

    Private Const sqlColMe As String _
        = ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,i.CB_SERIAL_NO) AS SORT_SEQ" &  'PG0.090 MOD
          ",i.CB_SERIAL_NO AS SERIAL_NO" &                                                                   'PG0.090 MOD
          ",CONVERT(VARCHAR,cb.CB_DT,111) AS CB_DT" &
          ",cb.CB_AGE" &
          ",cb.GESTATIONAL_WEEK_COUNT" &
          ",cb.GESTATIONAL_DAY_COUNT" &
          ",cb.CHD_COUNT" &
          ",c1.CNT_RNM AS CNT_RNM1" &
          ",c2.CNT_RNM AS CNT_RNM2" &
          ",c7.CNT_RNM AS CNT_RNM7" &
          ",c8.CNT_RNM AS CNT_RNM8" &
          ",cb.BLEEDING_VOLUME" &
          ",MTM_CAESAREAN_OPERATION.CHK_NM AS CHK_NM_OPERATION" &
          ",CASE cb.PREMATURE_BIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS PREMATURE_BIRTH_NM" &
          ",CASE cb.MISCARRIAGE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MISCARRIAGE_NM" &
          ",CASE cb.CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK1_NM" &
          ",CASE cb.CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK2_NM" &
          ",CASE cb.CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CB_CHK3_NM" &
          ",cb.REMARKS" &
          ",MTM_CB_GENDER.GENDER_NM AS CB_GENDER_NM" &
          ",CONVERT(VARCHAR,i.CHD_CB_DT,111) AS CHD_CB_DT" &
          ",i.CHD_CB_TIME" &
          ",i.NEWBORN_NO" &
          ",i.CHD_PATIENT_NO" &
          ",i.NEWBORN_STATURE" &
          ",i.NEWBORN_WEIGHT" &
          ",a1.APGARSCORE AS APGARSCORE1" &
          ",a5.APGARSCORE AS APGARSCORE5" &
          ",CASE i.IMMATURE WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS IMMATURE_NM" &
          ",CASE i.DEFORMITY WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS DEFORMITY_NM" &
          ",CASE i.STILLBIRTH WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS STILLBIRTH_NM" &
          ",CASE i.CHD_CB_CHK1 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK1_NM" &
          ",CASE i.CHD_CB_CHK2 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK2_NM" &
          ",CASE i.CHD_CB_CHK3 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK3_NM" &
          ",CASE i.CHD_CB_CHK4 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK4_NM" &
          ",CASE i.CHD_CB_CHK5 WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS CHD_CB_CHK5_NM" &
          ",c3.CNT_RNM AS CNT_RNM3" &
          ",c4.CNT_RNM AS CNT_RNM4" &
          ",c5.CNT_RNM AS CNT_RNM5" &
          ",c6.CNT_RNM AS CNT_RNM6" &
          ",i.CHD_REMARKS" &
          ",sb.SB_NO" &
          ",CONVERT(VARCHAR,sb.SB_DT,111) AS SB_DT" &
          ",sb.SB_TIME" &
          ",sb.WEEK_COUNT" &
          ",MTM_CB_SB_LCT.SB_LCT_RNM" &
          ",CASE sb.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CHK_NM_AUTOPSY_CHK" &
          ",sb.AUTOPSY_NO" &
          ",CASE sb.INDUCED_ABORTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CHK_NM_INDUCED_ABORTION_CHK" &
          ",CASE sb.MOTHER_CMPC_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CHK_NM_MOTHER_CMPC_CHK" &
          ",sb.REMARKS AS REMARKS_SB"

    ''' <summary>
    ''' The INNER JOIN comes first and restricts output to child rows. sb is keyed on the child's
    ''' CB_SERIAL_NO, so it belongs to one child, while cb is keyed only on s's three keys, so its
    ''' columns repeat on every child row of the same search row. MTM_CB_DIV_CNT is joined eight
    ''' times, each pinned to one ITEM_CD so equal CNT_CD values of different items never mix:
    ''' CB_DIV1 maps to '1', CB_DIV2 to '2', CB_DIV3 to '7', CB_DIV4 to '8', and CB_PTN1 to CB_PTN4
    ''' map to '3' to '6'.
    ''' </summary>
    Private Const sqlTblMe As String _
        = " INNER JOIN MTI_CB_CHILD AS i" &                                              'PG0.090　MOD
          "       ON s.PATIENT_NO			  = i.PATIENT_NO" &                          'PG0.090 ADD
          "                                   AND s.HSP_HISTORY_NO		  = i.HSP_HISTORY_NO" &   'PG0.090 ADD
          "                                   AND s.CH_NO				  = i.CH_NO" &            'PG0.090 ADD
          " LEFT JOIN MTI_CB_SB AS    sb" &
          "       ON i.PATIENT_NO			  = sb.PATIENT_NO" &                         'PG0.090 MOD
          "                                   AND i.HSP_HISTORY_NO		  = sb.HSP_HISTORY_NO" &  'PG0.090 MOD
          "                                   AND i.CH_NO				  = sb.CH_NO" &           'PG0.090 MOD
          "                                   AND i.CB_SERIAL_NO		  = sb.CB_SERIAL_NO" &    'PG0.090 MOD
          " LEFT JOIN MTI_CB AS       cb" &
          "       ON s.PATIENT_NO			  = cb.PATIENT_NO" &
          "                                   AND s.HSP_HISTORY_NO		  = cb.HSP_HISTORY_NO" &
          "                                   AND s.CH_NO				  = cb.CH_NO" &
          " LEFT JOIN MTM_CB_DIV_CNT AS c1" &
          "     ON cb.CB_DIV1			  = c1.CNT_CD" &
          "                                   AND c1.ITEM_CD			  = '1'" &
          " LEFT JOIN MTM_CB_DIV_CNT AS c2" &
          "     ON cb.CB_DIV2			  = c2.CNT_CD" &
          "                                   AND c2.ITEM_CD			  = '2'" &
          " LEFT JOIN MTM_CB_DIV_CNT AS c7" &
          "     ON cb.CB_DIV3			  = c7.CNT_CD" &
          "                                   AND c7.ITEM_CD			  = '7'" &
          " LEFT JOIN MTM_CB_DIV_CNT AS c8" &
          "     ON cb.CB_DIV4			  = c8.CNT_CD" &
          "                                   AND c8.ITEM_CD			  = '8'" &
          " LEFT JOIN MTM_CAESAREAN_OPERATION" &
          "  ON cb.CAESAREAN_OPE_CD  	  = MTM_CAESAREAN_OPERATION.CHK_CD" &
          " LEFT JOIN MTM_CB_GENDER" &
          "            ON i.GENDER_CD		      = MTM_CB_GENDER.GENDER_CD" &
          " LEFT JOIN MTM_CB_APGARSCORE AS a1" &
          "  ON i.APGARSCORE_1MIN       = a1.APGARSCORE_CD" &
          " LEFT JOIN MTM_CB_APGARSCORE AS a5" &
          "  ON i.APGARSCORE_5MIN       = a5.APGARSCORE_CD" &
          " LEFT JOIN MTM_CB_DIV_CNT AS c3" &
          "     ON i.CB_PTN1			      = c3.CNT_CD" &                             'PG0.090 MOD
          "                                   AND c3.ITEM_CD			  = '3'" &
          " LEFT JOIN MTM_CB_DIV_CNT AS c4" &
          "     ON i.CB_PTN2				  = c4.CNT_CD" &                             'PG0.090 MOD
          "                                   AND c4.ITEM_CD			  = '4'" &
          " LEFT JOIN MTM_CB_DIV_CNT AS c5" &
          "     ON i.CB_PTN3				  = c5.CNT_CD" &                             'PG0.090 MOD
          "                                   AND c5.ITEM_CD			  = '5'" &
          " LEFT JOIN MTM_CB_DIV_CNT AS c6" &
          "     ON i.CB_PTN4				  = c6.CNT_CD" &                             'PG0.090 MOD
          "                                   AND c6.ITEM_CD			  = '6'" &
          " LEFT JOIN MTM_CB_SB_LCT" &
          "            ON sb.SB_LCT				  = MTM_CB_SB_LCT.SB_LCT_CD"         'PG0.090 MOD

    ''' <summary>
    ''' Sorts on i's keys, which equal s's under the inner join, with CB_SERIAL_NO as the final
    ''' tiebreaker. Keep this in step with the SORT_SEQ window order, or the numbering will not
    ''' follow row order.
    ''' </summary>
    Private Const sqlOrder As String _
        = " ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.CB_SERIAL_NO"             'PG0.090 MOD

    ''' <summary>
    ''' Rows whose ITEM_NM is NULL also drop out, since the comparison is not true for NULL. There
    ''' is no ORDER BY, so row order is left to the server.
    ''' </summary>
    Public Const sqlSel_Header_Mtm_Cb_Div_Itm As String _
        = "SELECT ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_CB_DIV_ITM WHERE ITEM_NM <> ''"

    ''' <summary>
    ''' Filters the same way as the MTM_CB_DIV_ITM query, dropping empty and NULL ITEM_NM, and
    ''' likewise imposes no row order.
    ''' </summary>
    Public Const sqlSel_Header_Mtm_Cb_Chk_Itm As String _
        = "SELECT ITEM_CD,ITEM_RNM,ITEM_NM FROM MTM_CB_CHK_ITM WHERE ITEM_NM <> ''"

End Class
