Public NotInheritable Class sqlMSR160F010

    ' 【 SQLパラメータ名定義 】

    '  @LENDITEM_CD   ：[Param]貸出項目コード
    Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"

    '  @LENDITEM_M    ：[Param]貸出項目(記録)コード
    Public Const prmITEM_M As String = "@LENDITEM_M"
    '  @LENDITEM_S    ：[Param]貸出項目(概要)コード
    Public Const prmITEM_S As String = "@LENDITEM_S"
    '  @LENDITEM_1    ：[Param]貸出項目(その他１)コード
    Public Const prmITEM_1 As String = "@LENDITEM_1"
    '  @LENDITEM_2    ：[Param]貸出項目(その他２)コード
    Public Const prmITEM_2 As String = "@LENDITEM_2"
    '  @LENDITEM_3    ：[Param]貸出項目(その他３)コード
    Public Const prmITEM_3 As String = "@LENDITEM_3"

    '  @LENDUNIT_VALC ：[Param]貸出単位(入院診療科)：値
    Public Const prmUNIT_VALC As String = "@LENDUNIT_VALC"
    '  @LENDUNIT_VALH ：[Param]貸出単位(入院)　　　：値
    Public Const prmUNIT_VALH As String = "@LENDUNIT_VALH"
    '  @LENDUNIT_VALB ：[Param]貸出単位(患者)　　　：値
    Public Const prmUNIT_VALB As String = "@LENDUNIT_VALB"

    '  @LENDUNIT_M    ：[Param]貸出単位(記録)　　　コード
    Public Const prmUNIT_M As String = "@LENDUNIT_M"
    '  @LENDUNIT_S    ：[Param]貸出単位(概要)　　　コード
    Public Const prmUNIT_S As String = "@LENDUNIT_S"
    '  @LENDUNIT_1    ：[Param]貸出単位(その他１)　コード
    Public Const prmUNIT_1 As String = "@LENDUNIT_1"
    '  @LENDUNIT_2    ：[Param]貸出単位(その他２)　コード
    Public Const prmUNIT_2 As String = "@LENDUNIT_2"
    '  @LENDUNIT_3    ：[Param]貸出単位(その他３)　コード
    Public Const prmUNIT_3 As String = "@LENDUNIT_3"


    ' 【 SQL定義 】

    '[CL.sql] 《 貸出対象（診療科）単位 》
    Public Const sqlSel_Cnt_C As String = "SELECT COUNT(*) AS CNT " & _
                                          " FROM MTT_SEARCH_RESULT AS s" & _
                                          " INNER JOIN MTI_LENDITM AS i" & _
                                      "    ON s.PATIENT_NO     = i.PATIENT_NO" & _
                                      "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" & _
                                      "   AND s.CH_NO          = i.CH_NO" & _
                                          " WHERE s.USER_CD   = @USER_CD" & _
                                      "   AND s.SEARCH_NO = @SEARCH_NO" & _
                                      "   AND s.HSP_HISTORY_NO	> 0" & _
                                      "   AND s.CH_NO			> 0"

    '[HL.sql] 《 貸出対象（入院）単位 》
    Public Const sqlSel_Cnt_H As String = "SELECT COUNT(*) AS CNT" & _
                                          " FROM" & _
                                          " (" & _
                                          "SELECT PATIENT_NO,HSP_HISTORY_NO " & _
                                          " FROM MTT_SEARCH_RESULT" & _
                                          " WHERE USER_CD   = @USER_CD" & _
                                      "   AND SEARCH_NO = @SEARCH_NO" & _
                                      "   AND HSP_HISTORY_NO	> 0" & _
                                      " GROUP BY PATIENT_NO,HSP_HISTORY_NO" & _
                                          " ) AS s INNER JOIN MTI_LENDITM AS i" & _
                                      "    ON s.PATIENT_NO     = i.PATIENT_NO" & _
                                      "   AND s.HSP_HISTORY_NO = i.HSP_HISTORY_NO" & _
                                      "   AND 0                = i.CH_NO"

    '[BL.sql] 《 貸出対象（患者）単位 》
    Public Const sqlSel_Cnt_B As String = "SELECT COUNT(*) AS CNT" & _
                                          " FROM" & _
                                          " (" & _
                                          "SELECT PATIENT_NO " & _
                                          " FROM MTT_SEARCH_RESULT" & _
                                          " WHERE USER_CD   = @USER_CD" & _
                                      "   AND SEARCH_NO = @SEARCH_NO" & _
                                          " GROUP BY PATIENT_NO" & _
                                          " ) AS s INNER JOIN MTI_LENDITM AS i" & _
                                      "    ON s.PATIENT_NO     = i.PATIENT_NO" & _
                                      "   AND 0                = i.HSP_HISTORY_NO" & _
                                      "   AND 0                = i.CH_NO"


    '-------------------------------------------------------
    '[CL.sql] 《 貸出対象（診療科）単位 》
    Public Const sqlSel_List_C As String = _
                "SELECT " & sqlColBHC & _
                sqlColMe & _
                " FROM" & _
                " (" & _
                sqlTblMe_C & _
                ") s" & _
                sqlTblMe & _
                sqlTblBHC & _
                sqlOrder

    '[HL.sql] 《 貸出対象（入院）単位 》
    Public Const sqlSel_List_H As String = _
                "SELECT " & sqlColBH & _
                sqlColMe & _
                " FROM" & _
                " (" & _
                sqlTblMe_H & _
                ") s" & _
                sqlTblMe & _
                sqlTblBH & _
                sqlOrder

    '[BL.sql] 《 貸出対象（患者）単位 》
    Public Const sqlSel_List_B As String = _
                "SELECT " & sqlColB & _
                sqlColMe & _
                " FROM" & _
                " (" & _
                sqlTblMe_B & _
                ") s" & _
                sqlTblMe & _
                sqlTblB & _
                sqlOrder


    '-------------------------------------------------------
    ' 《 列・結合：患者＋入院＋診療科 》
    Private Const sqlColBHC As String = _
                sqlColModelB & _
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
    ''' Stay-level joins for the department list, keyed on the s row from sqlTblMe_C, where
    ''' HSP_HISTORY_NO and CH_NO are both above 0. Department, ward, doctor, and the start and end
    ''' codes come from the stay row c, not from the admission. MTI_HSP is joined only for the
    ''' admission and discharge dates. Every join is LEFT, so a missing stay, admission or master
    ''' row leaves its names NULL but keeps the row. The text ends with sqlTblB so the patient
    ''' columns of sqlColModelB can resolve.
    ''' </summary>
    Private Const sqlTblBHC As String = _
                " LEFT JOIN MTI_CH AS c              ON s.PATIENT_NO          = c.PATIENT_NO" & _
                "                                   AND s.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" & _
                "                                   AND s.CH_NO               = c.CH_NO" & _
                " LEFT JOIN MTI_HSP AS H             ON s.PATIENT_NO          = h.PATIENT_NO" & _
                "                                   AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & _
                " LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                " LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD" & _
                " LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" & _
                " LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" & _
                " LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & _
                " LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & _
                sqlTblB

    ' 《 列・結合：患者＋入院 》
    Private Const sqlColBH As String = _
                sqlColModelB & _
                ",CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT" & _
                ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" & _
                ",h.BYOREKI_NO" & _
                ",MTM_DEPT.DEPT_RNM" & _
                ",NULL AS WARD_CD" & _
                ",NULL AS WARD_RNM" & _
                ",NULL AS WARD_DSPORDER" & _
                ",NULL AS C_STAFF_CD" & _
                ",NULL AS C_STAFF_NM" & _
                ",NULL AS C_STAFF_DSPORDER" & _
                sqlColModelC

    ''' <summary>
    ''' NULL placeholders so that the admission and patient results carry START_DT through HSP_DAYS
    ''' under the same names as the department list. When a stay column is added to sqlColBHC, add a
    ''' matching NULL alias here.
    ''' </summary>
    Private Const sqlColModelC As String = _
                ",NULL AS START_DT" & _
                ",NULL AS HSP_CNL_RNM" & _
                ",NULL AS END_DT" & _
                ",NULL AS END_AGE" & _
                ",NULL AS OUT_HSP_CNL_RNM" & _
                ",NULL AS OUT_HSP_OUTCOME_RNM" & _
                ",NULL AS HSP_DAYS"

    ''' <summary>
    ''' Admission-level joins for the admission list. The department comes from the admission row h,
    ''' since s.CH_NO is always 0 in this list and no stay is joined here. The text ends with
    ''' sqlTblB so the patient columns of sqlColModelB can resolve.
    ''' </summary>
    Private Const sqlTblBH As String = _
                " LEFT JOIN MTI_HSP AS H             ON s.PATIENT_NO          = h.PATIENT_NO" & _
                "                                   AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & _
                " LEFT JOIN MTM_DEPT                 ON h.DEPT_CD             = MTM_DEPT.DEPT_CD" & _
                sqlTblB

    ' 《 列・結合：患者 》
    Private Const sqlColB As String = _
                sqlColModelB & _
                ",NULL AS HSP_DT" & _
                ",NULL AS OUT_HSP_DT" & _
                ",NULL AS BYOREKI_NO" & _
                ",NULL AS DEPT_RNM" & _
                ",NULL AS WARD_CD" & _
                ",NULL AS WARD_RNM" & _
                ",NULL AS WARD_DSPORDER" & _
                ",NULL AS C_STAFF_CD" & _
                ",NULL AS C_STAFF_NM" & _
                ",NULL AS C_STAFF_DSPORDER" & _
                sqlColModelC

    Private Const sqlColModelB As String = _
                "@SELECTED AS SELECTED" & _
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
        " )) AS NEW_AREA_RNM" & _
                ",MTM_DEATH_LCT.DEATH_LCT_RNM" & _
                ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" & _
                ",d.DEATH_AGE" & _
                ",MTM_DEATH_DIV.DEATH_DIV_RNM" & _
                ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & _
                ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON" & _
                                  " WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM"

    ''' <summary>
    ''' Patient-level joins used by every list. All are LEFT, so a patient with no basic-info or
    ''' death row is still listed with those columns NULL. If MTI_DEATH held two rows for one
    ''' patient, every list row of that patient would repeat once per death row.
    ''' </summary>
    Private Const sqlTblB As String = _
                " LEFT JOIN XTI_BASICINFO AS B       ON s.PATIENT_NO          = b.PATIENT_NO" & _
                " LEFT JOIN MTI_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" & _
                " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & _
                " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & _
                " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & _
                " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD"

    ' 《 列：貸出項目・貸出状況 》
    Private Const sqlColMe As String = _
        ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,MTI_LEND.LENDSERIAL_NO) AS SORT_SEQ" & _
                ",s.RECORD_COUNT" & _
                ",CONVERT(VARCHAR,s.RECORD_RECEIPT_DT,111) AS RECORD_RECEIPT_DT" & _
                ",s1.STAFF_NM AS RECORD_RECIPIENT_NM" & _
                ",m1.MNGSTATUS1_RNM AS RECORD_MNGSTATUS_NM" & _
                ",k1.KEEPLCT_RNM AS RECORD_KEEPLCT_NM" & _
                ",a1.ARG_STATUS_RNM" & _
                ",s.SUMMARY_COUNT" & _
                ",CONVERT(VARCHAR,s.SUMMARY_RECEIPT_DT,111) AS SUMMARY_RECEIPT_DT" & _
                ",m2.MNGSTATUS1_RNM AS SUMMARY_MNGSTATUS_NM" & _
                ",k2.KEEPLCT_RNM AS SUMMARY_KEEPLCT_NM" & _
                ",s2.STAFF_NM AS SUMMARY_MAKER_NM" & _
                ",CONVERT(VARCHAR,s.SUMMARY_APPROVAL_DT,111) AS SUMMARY_APPROVAL_DT" & _
                ",s.OTHER1_COUNT" & _
                ",CONVERT(VARCHAR,s.OTHER1_RECEIPT_DT,111) AS OTHER1_RECEIPT_DT" & _
                ",m3.MNGSTATUS1_RNM AS OTHER1_MNGSTATUS_NM" & _
                ",k3.KEEPLCT_RNM AS OTHER1_KEEPLCT_NM" & _
                ",s.OTHER2_COUNT" & _
                ",CONVERT(VARCHAR,s.OTHER2_RECEIPT_DT,111) AS OTHER2_RECEIPT_DT" & _
                ",m4.MNGSTATUS1_RNM AS OTHER2_MNGSTATUS_NM" & _
                ",k4.KEEPLCT_RNM AS OTHER2_KEEPLCT_NM" & _
                ",s.OTHER3_COUNT" & _
                ",CONVERT(VARCHAR,s.OTHER3_RECEIPT_DT,111) AS OTHER3_RECEIPT_DT" & _
                ",m5.MNGSTATUS1_RNM AS OTHER3_MNGSTATUS_NM" & _
                ",k5.KEEPLCT_RNM AS OTHER3_KEEPLCT_NM" & _
                ",MTM_LENDITEM.LENDITEM_RNM" & _
                ",MTI_LEND.SLIP_CD" & _
                ",MTM_LENDAIM.LENDAIM_RNM" & _
                ",MTM_LENDITEM_LCT.LCT_RNM" & _
                ",CONVERT(VARCHAR,MTI_LEND.ISSUE_DT,111) AS ISSUE_DT" & _
                ",CONVERT(VARCHAR,MTI_LEND.EXPECTBACK_DT,111) AS EXPECTBACK_DT" & _
                ",CONVERT(VARCHAR,MTI_LEND.URGEDBACK_DT,111) AS URGEDBACK_DT" & _
                ",CONVERT(VARCHAR,MTI_LEND.BACK_DT,111) AS BACK_DT" & _
                ",xb.STAFFDIV_RNM AS BORROWER_DIV_NM" & _
                ",MTI_LEND.BORROWER_NM" & _
                ",xt.STAFFDIV_RNM AS TAKER_DIV_NM" & _
                ",MTI_LEND.TAKER_NM" & _
                ",sl.STAFF_NM AS LENDCLERK_NM" & _
                ",sb.STAFF_NM AS BACKCLERK_NM" & _
                ",MTI_LEND.REMARKS"

    ' 《 貸出単位別 CASE式の部品 》
    Private Const sqlCASE_UNIT_S As String = ",CASE "
    ''' <summary>
    ''' Parts for one per-unit CASE column. Put together as sqlCASE_UNIT_S, a unit parameter name,
    ''' the C, H and B parts each followed by a column name, then sqlCASE_UNIT_E and an alias, they
    ''' give the same form as the CASE columns in sqlTblMe_C. The C, H and B parts refer to the
    ''' aliases ic, ih and ib, so the result only works where all three are joined.
    ''' </summary>
    Private Const sqlCASE_UNIT_C As String = " WHEN @LENDUNIT_VALC THEN ic."
    Private Const sqlCASE_UNIT_H As String = " WHEN @LENDUNIT_VALH THEN ih."
    Private Const sqlCASE_UNIT_B As String = " WHEN @LENDUNIT_VALB THEN ib."
    ''' <summary>
    ''' A unit code that matches none of the three values, or a NULL unit parameter (CASE x WHEN
    ''' NULL never matches), falls through to NULL. That NULL code then finds no row in the m, k, a
    ''' and s staff lookups of sqlTblMe, so the name columns are NULL too. The alias must follow
    ''' directly.
    ''' </summary>
    Private Const sqlCASE_UNIT_E As String = " ELSE NULL END AS "

    ' 《 貸出項目：診療科単位 》
    Private Const sqlTblMe_C As String = _
                "SELECT r.PATIENT_NO,r.HSP_HISTORY_NO,r.CH_NO" & _
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_COUNT          WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT          WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          ELSE NULL END AS RECORD_COUNT" & _
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_RECEIPT_DT     WHEN @LENDUNIT_VALH THEN ih.RECORD_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.RECORD_RECEIPT_DT     ELSE NULL END AS RECORD_RECEIPT_DT" & _
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_RECIPIENT_CD   WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   ELSE NULL END AS RECORD_RECIPIENT_CD" & _
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_KEEPLCT_CD     WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     ELSE NULL END AS RECORD_KEEPLCT_CD" & _
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_ARG_STATUS_CD  WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD  WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  ELSE NULL END AS RECORD_ARG_STATUS_CD" & _
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALC THEN ic.RECORD_MNGSTATUS_CD   WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   ELSE NULL END AS RECORD_MNGSTATUS_CD" & _
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT         WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT         WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         ELSE NULL END AS SUMMARY_COUNT" & _
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_RECEIPT_DT    WHEN @LENDUNIT_VALH THEN ih.SUMMARY_RECEIPT_DT    WHEN @LENDUNIT_VALB THEN ib.SUMMARY_RECEIPT_DT    ELSE NULL END AS SUMMARY_RECEIPT_DT" & _
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    ELSE NULL END AS SUMMARY_KEEPLCT_CD" & _
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      ELSE NULL END AS SUMMARY_MAKER_CD" & _
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  ELSE NULL END AS SUMMARY_MNGSTATUS_CD" & _
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_APPROVAL_DT   WHEN @LENDUNIT_VALH THEN ih.SUMMARY_APPROVAL_DT   WHEN @LENDUNIT_VALB THEN ib.SUMMARY_APPROVAL_DT   ELSE NULL END AS SUMMARY_APPROVAL_DT" & _
                ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN ic.OTHER1_COUNT          WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          ELSE NULL END AS OTHER1_COUNT" & _
                ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN ic.OTHER1_RECEIPT_DT     WHEN @LENDUNIT_VALH THEN ih.OTHER1_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.OTHER1_RECEIPT_DT     ELSE NULL END AS OTHER1_RECEIPT_DT" & _
                ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN ic.OTHER1_KEEPLCT_CD     WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     ELSE NULL END AS OTHER1_KEEPLCT_CD" & _
                ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALC THEN ic.OTHER1_MNGSTATUS_CD   WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   ELSE NULL END AS OTHER1_MNGSTATUS_CD" & _
                ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN ic.OTHER2_COUNT          WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          ELSE NULL END AS OTHER2_COUNT" & _
                ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN ic.OTHER2_RECEIPT_DT     WHEN @LENDUNIT_VALH THEN ih.OTHER2_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.OTHER2_RECEIPT_DT     ELSE NULL END AS OTHER2_RECEIPT_DT" & _
                ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN ic.OTHER2_KEEPLCT_CD     WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     ELSE NULL END AS OTHER2_KEEPLCT_CD" & _
                ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALC THEN ic.OTHER2_MNGSTATUS_CD   WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   ELSE NULL END AS OTHER2_MNGSTATUS_CD" & _
                ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN ic.OTHER3_COUNT          WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          ELSE NULL END AS OTHER3_COUNT" & _
                ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN ic.OTHER3_RECEIPT_DT     WHEN @LENDUNIT_VALH THEN ih.OTHER3_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.OTHER3_RECEIPT_DT     ELSE NULL END AS OTHER3_RECEIPT_DT" & _
                ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN ic.OTHER3_KEEPLCT_CD     WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     ELSE NULL END AS OTHER3_KEEPLCT_CD" & _
                ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALC THEN ic.OTHER3_MNGSTATUS_CD   WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   ELSE NULL END AS OTHER3_MNGSTATUS_CD" & _
                "  FROM MTT_SEARCH_RESULT AS r INNER JOIN MTI_LENDITM  AS ic" & _
                "	 ON r.PATIENT_NO		    = ic.PATIENT_NO" & _
                "									AND r.HSP_HISTORY_NO	    = ic.HSP_HISTORY_NO" & _
                "									AND r.CH_NO				    = ic.CH_NO" & _
                "  LEFT JOIN MTI_LENDITM	AS ih" & _
                "	 ON r.PATIENT_NO		    = ih.PATIENT_NO" & _
                "									AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" & _
                "									AND 0					    = ih.CH_NO" & _
                "  LEFT JOIN MTI_LENDITM	AS ib" & _
                "	 ON r.PATIENT_NO		    = ib.PATIENT_NO" & _
                "									AND 0					    = ib.HSP_HISTORY_NO" & _
                "									AND 0					    = ib.CH_NO" & _
                " WHERE r.USER_CD   = @USER_CD" & _
            "   AND r.SEARCH_NO = @SEARCH_NO" & _
            "   AND r.HSP_HISTORY_NO	> 0" & _
            "   AND r.CH_NO			> 0"

    ' 《 貸出項目：入院単位 》
    Private Const sqlTblMe_H As String = _
                "SELECT ih.PATIENT_NO,ih.HSP_HISTORY_NO,ih.CH_NO" & _
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_COUNT          WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          ELSE NULL END AS RECORD_COUNT" & _
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.RECORD_RECEIPT_DT     ELSE NULL END AS RECORD_RECEIPT_DT" & _
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_RECIPIENT_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   ELSE NULL END AS RECORD_RECIPIENT_CD" & _
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     ELSE NULL END AS RECORD_KEEPLCT_CD" & _
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_ARG_STATUS_CD  WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  ELSE NULL END AS RECORD_ARG_STATUS_CD" & _
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALH THEN ih.RECORD_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   ELSE NULL END AS RECORD_MNGSTATUS_CD" & _
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_COUNT         WHEN @LENDUNIT_VALH THEN ih.SUMMARY_COUNT         WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         ELSE NULL END AS SUMMARY_COUNT" & _
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_RECEIPT_DT    WHEN @LENDUNIT_VALH THEN ih.SUMMARY_RECEIPT_DT    WHEN @LENDUNIT_VALB THEN ib.SUMMARY_RECEIPT_DT    ELSE NULL END AS SUMMARY_RECEIPT_DT" & _
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALH THEN ih.SUMMARY_KEEPLCT_CD    WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    ELSE NULL END AS SUMMARY_KEEPLCT_CD" & _
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MAKER_CD      WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      ELSE NULL END AS SUMMARY_MAKER_CD" & _
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALH THEN ih.SUMMARY_MNGSTATUS_CD  WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  ELSE NULL END AS SUMMARY_MNGSTATUS_CD" & _
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALC THEN ic.SUMMARY_APPROVAL_DT   WHEN @LENDUNIT_VALH THEN ih.SUMMARY_APPROVAL_DT   WHEN @LENDUNIT_VALB THEN ib.SUMMARY_APPROVAL_DT   ELSE NULL END AS SUMMARY_APPROVAL_DT" & _
                ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          ELSE NULL END AS OTHER1_COUNT" & _
                ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.OTHER1_RECEIPT_DT     ELSE NULL END AS OTHER1_RECEIPT_DT" & _
                ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     ELSE NULL END AS OTHER1_KEEPLCT_CD" & _
                ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALH THEN ih.OTHER1_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   ELSE NULL END AS OTHER1_MNGSTATUS_CD" & _
                ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          ELSE NULL END AS OTHER2_COUNT" & _
                ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.OTHER2_RECEIPT_DT     ELSE NULL END AS OTHER2_RECEIPT_DT" & _
                ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     ELSE NULL END AS OTHER2_KEEPLCT_CD" & _
                ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALH THEN ih.OTHER2_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   ELSE NULL END AS OTHER2_MNGSTATUS_CD" & _
                ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_COUNT          WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          ELSE NULL END AS OTHER3_COUNT" & _
                ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_RECEIPT_DT     WHEN @LENDUNIT_VALB THEN ib.OTHER3_RECEIPT_DT     ELSE NULL END AS OTHER3_RECEIPT_DT" & _
                ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_KEEPLCT_CD     WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     ELSE NULL END AS OTHER3_KEEPLCT_CD" & _
                ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALH THEN ih.OTHER3_MNGSTATUS_CD   WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   ELSE NULL END AS OTHER3_MNGSTATUS_CD" & _
                " FROM" & _
                " (" & _
                "SELECT PATIENT_NO,HSP_HISTORY_NO " & _
                " FROM MTT_SEARCH_RESULT" & _
                " WHERE USER_CD   = @USER_CD" & _
            "   AND SEARCH_NO = @SEARCH_NO" & _
            "   AND HSP_HISTORY_NO	> 0" & _
                " GROUP BY PATIENT_NO,HSP_HISTORY_NO" & _
            " ) AS r INNER JOIN MTI_LENDITM  AS ih" & _
                "	 ON r.PATIENT_NO		    = ih.PATIENT_NO" & _
                "									AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" & _
                "									AND 0					    = ih.CH_NO" & _
                "  LEFT JOIN MTI_LENDITM	AS ib" & _
                "	 ON r.PATIENT_NO		    = ib.PATIENT_NO" & _
                "									AND 0					    = ib.HSP_HISTORY_NO" & _
                "									AND 0					    = ib.CH_NO" & _
                "  LEFT JOIN MTI_CH" & _
                "                ON r.PATIENT_NO		    = MTI_CH.PATIENT_NO" & _
                "									AND r.HSP_HISTORY_NO	    = MTI_CH.HSP_HISTORY_NO" & _
                "									AND @FLG_CD_ON = MTI_CH.MAIN_DPM_FLG" & _
                "  LEFT JOIN MTI_LENDITM  AS ic" & _
                "    ON MTI_CH.PATIENT_NO		= ic.PATIENT_NO" & _
                "									AND MTI_CH.HSP_HISTORY_NO	= ic.HSP_HISTORY_NO" & _
                "									AND MTI_CH.CH_NO            = ic.CH_NO"

    ' 《 貸出項目：患者単位 》
    Private Const sqlTblMe_B As String = _
                "SELECT ib.PATIENT_NO,ib.HSP_HISTORY_NO,ib.CH_NO" & _
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_COUNT          ELSE NULL END AS RECORD_COUNT" & _
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_RECEIPT_DT     ELSE NULL END AS RECORD_RECEIPT_DT" & _
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_RECIPIENT_CD   ELSE NULL END AS RECORD_RECIPIENT_CD" & _
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_KEEPLCT_CD     ELSE NULL END AS RECORD_KEEPLCT_CD" & _
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_ARG_STATUS_CD  ELSE NULL END AS RECORD_ARG_STATUS_CD" & _
                ",CASE @LENDUNIT_M WHEN @LENDUNIT_VALB THEN ib.RECORD_MNGSTATUS_CD   ELSE NULL END AS RECORD_MNGSTATUS_CD" & _
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_COUNT         ELSE NULL END AS SUMMARY_COUNT" & _
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_RECEIPT_DT    ELSE NULL END AS SUMMARY_RECEIPT_DT" & _
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_KEEPLCT_CD    ELSE NULL END AS SUMMARY_KEEPLCT_CD" & _
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MAKER_CD      ELSE NULL END AS SUMMARY_MAKER_CD" & _
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_MNGSTATUS_CD  ELSE NULL END AS SUMMARY_MNGSTATUS_CD" & _
                ",CASE @LENDUNIT_S WHEN @LENDUNIT_VALB THEN ib.SUMMARY_APPROVAL_DT   ELSE NULL END AS SUMMARY_APPROVAL_DT" & _
                ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_COUNT          ELSE NULL END AS OTHER1_COUNT" & _
                ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_RECEIPT_DT     ELSE NULL END AS OTHER1_RECEIPT_DT" & _
                ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_KEEPLCT_CD     ELSE NULL END AS OTHER1_KEEPLCT_CD" & _
                ",CASE @LENDUNIT_1 WHEN @LENDUNIT_VALB THEN ib.OTHER1_MNGSTATUS_CD   ELSE NULL END AS OTHER1_MNGSTATUS_CD" & _
                ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_COUNT          ELSE NULL END AS OTHER2_COUNT" & _
                ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_RECEIPT_DT     ELSE NULL END AS OTHER2_RECEIPT_DT" & _
                ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_KEEPLCT_CD     ELSE NULL END AS OTHER2_KEEPLCT_CD" & _
                ",CASE @LENDUNIT_2 WHEN @LENDUNIT_VALB THEN ib.OTHER2_MNGSTATUS_CD   ELSE NULL END AS OTHER2_MNGSTATUS_CD" & _
                ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_COUNT          ELSE NULL END AS OTHER3_COUNT" & _
                ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_RECEIPT_DT     ELSE NULL END AS OTHER3_RECEIPT_DT" & _
                ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_KEEPLCT_CD     ELSE NULL END AS OTHER3_KEEPLCT_CD" & _
                ",CASE @LENDUNIT_3 WHEN @LENDUNIT_VALB THEN ib.OTHER3_MNGSTATUS_CD   ELSE NULL END AS OTHER3_MNGSTATUS_CD" & _
                " FROM" & _
                " (" & _
                "SELECT PATIENT_NO " & _
                " FROM MTT_SEARCH_RESULT" & _
                " WHERE USER_CD   = @USER_CD" & _
            "   AND SEARCH_NO = @SEARCH_NO" & _
                " GROUP BY PATIENT_NO" & _
            " ) AS r INNER JOIN MTI_LENDITM	AS ib" & _
                "	 ON r.PATIENT_NO		    = ib.PATIENT_NO" & _
                "									AND 0					    = ib.HSP_HISTORY_NO" & _
                "									AND 0					    = ib.CH_NO"

    ' 《 結合：貸出・貸出項目マスタ 》
    Private Const sqlTblMe As String = _
                " LEFT JOIN MTI_LEND				    	" & _
                " ON s.PATIENT_NO		   = MTI_LEND.PATIENT_NO" & _
                "											AND s.HSP_HISTORY_NO	   = MTI_LEND.HSP_HISTORY_NO" & _
                "											AND s.CH_NO			       = MTI_LEND.CH_NO" & _
                "											AND @LENDITEM_CD = MTI_LEND.LENDITEM_CD" & _
                "											AND MTI_LEND.BACK_DT IS NULL" & _
                " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m1" & _
                "	 ON @LENDITEM_M = m1.LENDITEM_CD AND s.RECORD_MNGSTATUS_CD   = m1.MNGSTATUS_CD" & _
                " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k1" & _
                "	 ON @LENDITEM_M = k1.LENDITEM_CD AND s.RECORD_KEEPLCT_CD	   = k1.KEEPLCT_CD" & _
                " LEFT JOIN MTM_LENDITEM_ARG_STATUS AS a1" & _
                "	 ON @LENDITEM_M = a1.LENDITEM_CD AND s.RECORD_ARG_STATUS_CD  = a1.ARG_STATUS_CD" & _
                " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m2" & _
                "	 ON @LENDITEM_S = m2.LENDITEM_CD AND s.SUMMARY_MNGSTATUS_CD  = m2.MNGSTATUS_CD" & _
                " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k2" & _
                "	 ON @LENDITEM_S = k2.LENDITEM_CD AND s.SUMMARY_KEEPLCT_CD    = k2.KEEPLCT_CD" & _
                " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m3" & _
                "	 ON @LENDITEM_1 = m3.LENDITEM_CD AND s.OTHER1_MNGSTATUS_CD   = m3.MNGSTATUS_CD" & _
                " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k3" & _
                "	 ON @LENDITEM_1 = k3.LENDITEM_CD AND s.OTHER1_KEEPLCT_CD	   = k3.KEEPLCT_CD" & _
                " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m4" & _
                "	 ON @LENDITEM_2 = m4.LENDITEM_CD AND s.OTHER2_MNGSTATUS_CD   = m4.MNGSTATUS_CD" & _
                " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k4" & _
                "	 ON @LENDITEM_2 = k4.LENDITEM_CD AND s.OTHER2_KEEPLCT_CD	   = k4.KEEPLCT_CD" & _
                " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m5" & _
                "	 ON @LENDITEM_3 = m5.LENDITEM_CD AND s.OTHER3_MNGSTATUS_CD   = m5.MNGSTATUS_CD" & _
                " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k5" & _
                "	 ON @LENDITEM_3 = k5.LENDITEM_CD AND s.OTHER3_KEEPLCT_CD	   = k5.KEEPLCT_CD" & _
                " LEFT JOIN XTM_STAFF				  AS s1" & _
                "	 ON s.RECORD_RECIPIENT_CD  = s1.STAFF_CD" & _
                " LEFT JOIN XTM_STAFF				  AS s2" & _
                "	 ON s.SUMMARY_MAKER_CD     = s2.STAFF_CD" & _
                " LEFT JOIN MTM_LENDITEM					" & _
                " ON MTI_LEND.LENDITEM_CD   = MTM_LENDITEM.LENDITEM_CD" & _
                " LEFT JOIN MTM_LENDAIM					" & _
                " ON MTI_LEND.LENDAIM_CD    = MTM_LENDAIM.LENDAIM_CD" & _
                " LEFT JOIN MTM_LENDITEM_LCT				" & _
                " ON MTI_LEND.LCT_CD		   = MTM_LENDITEM_LCT.LCT_CD" & _
                " LEFT JOIN XTM_STAFFDIV			  AS xb" & _
                "	 ON MTI_LEND.BORROWER_DIV  = xb.STAFFDIV_CD" & _
                " LEFT JOIN XTM_STAFFDIV			  AS xt" & _
                "	 ON MTI_LEND.TAKER_DIV	   = xt.STAFFDIV_CD" & _
                " LEFT JOIN XTM_STAFF				  AS sl" & _
                "	 ON MTI_LEND.LENDCLERK_CD  = sl.STAFF_CD" & _
                " LEFT JOIN XTM_STAFF				  AS sb" & _
                "	 ON MTI_LEND.BACKCLERK_CD  = sb.STAFF_CD"

    ''' <summary>
    ''' Uses the same key as the ROW_NUMBER in sqlColMe, so SORT_SEQ runs 1, 2, 3 in output order.
    ''' In the admission list s.CH_NO is 0, and in the patient list both numbers are 0, so ordering
    ''' reduces to those keys and the lend serial. A row with no unreturned lend has a NULL
    ''' LENDSERIAL_NO, which sorts first in ascending T-SQL order. For example, within one stay,
    ''' serials NULL, 4 and 7 are output in that order.
    ''' </summary>
    Private Const sqlOrder As String = " ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO,MTI_LEND.LENDSERIAL_NO"

End Class
