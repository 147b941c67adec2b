''' <summary>
''' SQL text for the lending list at three levels that share one result shape. C works per
''' department stay (HSP_HISTORY_NO and CH_NO &gt; 0), H per admission (CH_NO 0) and B per patient
''' (both 0). Each level has a count query and a list query, and the count must use the same {0} and
''' {1} text as the list for the numbers to agree. {0} adds WHERE conditions, {1} adds join
''' conditions on i, {2} adds columns to the grouped search-result subquery and {3} adds columns
''' after the source keys. The markers are not valid T-SQL and must be replaced, if only with empty
''' text, before the query runs. Dates are converted with style 111, which gives year/month/day text
''' with slashes.
''' </summary>
Public NotInheritable Class sqlMSR170F010
    Inherits Object

    ''' <summary>
    ''' Item being listed. The count and list queries both put it in the ON clause of the INNER JOIN
    ''' to i, so only lending rows of this item are counted or listed.
    ''' </summary>
    Public Const prmLENDITEM_CD As String = "@LENDITEM_CD"

#Region "SQL文字列"

    ''' <summary>
    ''' Lending table, joined as i everywhere. sqlNewData keeps only the row with the highest
    ''' LENDSERIAL_NO per patient, admission, stay and item, so one lending per key is shown. Its
    ''' text starts with " AND", so it fits into either {0} or {1}.
    ''' </summary>
    Public Const MTI_LEND As String = "MTI_LEND"
    ''' <summary>
    ''' Alias of MTI_LEND. The SQL text writes "i." literally, so changing this value alone does not
    ''' rename the alias.
    ''' </summary>
    Public Const MTI_LEND_RN As String = "i"

#Region "追加Where"

    '最終
    Public Const sqlResult_AddCnd As String _
    = " AND " _
    & "s.SERIAL_NO = " _
    & "i.LENDSERIAL_NO"

#End Region

#Region "追加Col"

    ''' <summary>
    ''' Goes into {2} of the grouped search-result subqueries, where it ends both the select list
    ''' and the GROUP BY. The leading comma is needed in both places. With it, the grouped rows
    ''' carry SERIAL_NO, which sqlResult_AddCnd compares.
    ''' </summary>
    Public Const sqlResult_AddCol As String _
    = ",SERIAL_NO"

    ''' <summary>
    ''' Goes into {3} of sqlTblMe_C, sqlTblMe_H and sqlTblMe_B to carry SERIAL_NO out of r into s.
    ''' In the H and B forms, r has SERIAL_NO only when {2} also holds sqlResult_AddCol. A list
    ''' query using sqlResult_AddCnd at those levels therefore needs both.
    ''' </summary>
    Public Const sqlSub_AddCol As String _
    = ",r.SERIAL_NO"

#End Region

#Region "新版"

    '共通
    Public Const sqlNewData As String _
    = " AND" _
    & " i.LENDSERIAL_NO = (" _
    & "SELECT MAX(LENDSERIAL_NO) " _
    & " FROM " & MTI_LEND _
    & " WHERE PATIENT_NO     = i.PATIENT_NO" _
    & "   AND HSP_HISTORY_NO = i.HSP_HISTORY_NO" _
    & "   AND CH_NO          = i.CH_NO" _
    & "   AND LENDITEM_CD    = i.LENDITEM_CD" _
    & ")"

#End Region

#End Region

#Region "共通 Where"

    '件数取得
    Public Const sqlSel_Cnt_C As String _
    = "SELECT COUNT(*) AS CNT" _
    & " FROM MTT_SEARCH_RESULT AS s" _
    & " INNER JOIN " & MTI_LEND _
    & " AS i" _
    & "    ON s.PATIENT_NO           = i.PATIENT_NO" _
    & "   AND s.HSP_HISTORY_NO       = i.HSP_HISTORY_NO" _
    & "   AND s.CH_NO                = i.CH_NO" _
    & "   AND " & prmLENDITEM_CD & " = i.LENDITEM_CD" _
    & " {1}" _
    & " WHERE s.USER_CD     = @USER_CD" _
    & "   AND s.SEARCH_NO   = @SEARCH_NO" _
    & "   AND s.HSP_HISTORY_NO	> 0" _
    & "   AND s.CH_NO	> 0" _
    & " {0}"

    '件数取得
    Public Const sqlSel_Cnt_H As String _
    = "SELECT COUNT(*) AS CNT" _
    & " FROM" _
    & " (SELECT PATIENT_NO,HSP_HISTORY_NO" _
    & "{2} " _
    & " FROM MTT_SEARCH_RESULT" _
    & " WHERE USER_CD   = @USER_CD" _
    & "   AND SEARCH_NO = @SEARCH_NO" _
    & "   AND HSP_HISTORY_NO	> 0" _
    & " GROUP BY PATIENT_NO,HSP_HISTORY_NO" _
    & "{2} " _
    & ") AS s" _
    & " INNER JOIN " & MTI_LEND _
    & " AS i" _
    & "    ON s.PATIENT_NO           = i.PATIENT_NO" _
    & "   AND s.HSP_HISTORY_NO       = i.HSP_HISTORY_NO" _
    & "   AND 0                      = i.CH_NO" _
    & "   AND " & prmLENDITEM_CD & " = i.LENDITEM_CD" _
    & "{1}	" _
    & " WHERE i.PATIENT_NO Is Not NULL" _
    & " {0}"

    '件数取得
    Public Const sqlSel_Cnt_B As String _
    = "SELECT COUNT(*) AS CNT" _
    & " FROM" _
    & " (SELECT PATIENT_NO" _
    & "{2} " _
    & " FROM MTT_SEARCH_RESULT" _
    & " WHERE USER_CD   = @USER_CD" _
    & "   AND SEARCH_NO = @SEARCH_NO" _
    & " GROUP BY PATIENT_NO" _
    & "{2} " _
    & ") AS s " _
    & " INNER JOIN " & MTI_LEND _
    & " AS i " _
    & "    ON s.PATIENT_NO     = i.PATIENT_NO" _
    & "    AND 0                = i.HSP_HISTORY_NO" _
    & "    AND 0                = i.CH_NO" _
    & "   AND " & prmLENDITEM_CD & " = i.LENDITEM_CD" _
    & "{1}	" _
    & " WHERE i.PATIENT_NO Is Not NULL" _
    & " {0}"

#End Region

#Region "Order"

    ''' <summary>
    ''' Uses the same key order as the ROW_NUMBER that gives SORT_SEQ in sqlColMe, so SORT_SEQ
    ''' follows the row order of the result. Keep the two in step.
    ''' </summary>
    Private Const sqlOrder As String _
     = " ORDER BY" _
     & " i.PATIENT_NO" _
     & ",i.HSP_HISTORY_NO" _
     & ",i.CH_NO" _
     & ",i.LENDSERIAL_NO"

#End Region

#Region "一覧"

    '一覧取得
    Public Const sqlSel_List_C As String _
    = "SELECT " & sqlColBHC _
    & sqlColMe _
    & " FROM (" & sqlTblMe_C & ") s" _
    & sqlTblMe _
    & sqlTblBHC _
    & "	 WHERE i.PATIENT_NO Is Not NULL" _
    & " {0}" _
    & sqlOrder

    '一覧取得
    Public Const sqlSel_List_H As String _
    = "SELECT " & sqlColBH _
    & sqlColMe _
    & " FROM (" & sqlTblMe_H & ") s" _
    & sqlTblMe _
    & sqlTblBH _
    & "	 WHERE i.PATIENT_NO Is Not NULL" _
    & " {0}" _
    & sqlOrder

    '一覧取得
    Public Const sqlSel_List_B As String _
    = "SELECT " & sqlColB _
    & sqlColMe _
    & " FROM (" & sqlTblMe_B & ") s" _
    & sqlTblMe _
    & sqlTblB _
    & "	 WHERE i.PATIENT_NO Is Not NULL" _
    & " {0}" _
    & sqlOrder

#Region "共通列"

    '入院中心情報：列
    Private Const sqlColBHC As String _
    = "@SELECTED AS SELECTED" _
    & ",s.PATIENT_NO" _
    & ",s.HSP_HISTORY_NO" _
    & ",s.CH_NO" _
    & ",b.PATIENT_NM" _
    & ",b.PATIENT_KNM" _
    & ",XTM_GENDER.GENDER_NM" _
    & ",CONVERT(VARCHAR,b.BIRTH_DT,111)" _
    & " AS BIRTH_DT" _
    & ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111)" _
    & " AS FIRSTHSPVST_DT" _
    & ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111)" _
    & " AS LASTHSPVST_DT" _
    & ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111)" _
    & " AS LASTLEFTHSP_DT" _
    & ",(" _
    & "SELECT AREA_RNM  " _
    & " FROM MTM_AREA " _
    & " WHERE AREA_CD" _
    & " = " _
    & "(" _
    & "  SELECT TOP 1 AREA_CD" _
    & " FROM MTI_CH " _
    & " WHERE PATIENT_NO" _
    & " = s.PATIENT_NO " _
    & " ORDER BY HSP_HISTORY_NO" _
    & " DESC,CH_NO" _
    & " DESC" _
    & " )" _
    & ") AS NEW_AREA_RNM" _
    & ",CONVERT(VARCHAR,h.HSP_DT" _
    & "    ,111)" _
    & " AS HSP_DT" _
    & ",CONVERT(VARCHAR,h.OUT_HSP_DT,111)" _
    & " AS OUT_HSP_DT" _
    & ",c.BYOREKI_NO" _
    & ",MTM_DEPT.DEPT_RNM" _
    & ",MTM_WARD.WARD_CD" _
    & ",MTM_WARD.WARD_RNM" _
    & ",MTM_WARD.DSPORDER" _
    & " AS WARD_DSPORDER" _
    & ",C_STAFF.STAFF_CD  AS C_STAFF_CD" _
    & ",C_STAFF.STAFF_NM  AS C_STAFF_NM" _
    & ",C_STAFF.DSPORDER  AS C_STAFF_DSPORDER" _
    & ",CONVERT(VARCHAR,c.START_DT,111)" _
    & " AS START_DT" _
    & ",MTM_HSP_CNL.HSP_CNL_RNM" _
    & ",CONVERT(VARCHAR,c.END_DT  ,111)" _
    & " AS END_DT" _
    & ",c.END_AGE" _
    & ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" _
    & ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" _
    & ",c.HSP_DAYS"

    '入院中心情報：結合
    Private Const sqlTblBHC As String _
      = " LEFT JOIN MTI_CH AS c              ON s.PATIENT_NO          = c.PATIENT_NO" _
      & "                                   AND s.HSP_HISTORY_NO      = c.HSP_HISTORY_NO" _
      & "                                   AND s.CH_NO               = c.CH_NO" _
      & " LEFT JOIN MTI_HSP AS H             ON s.PATIENT_NO          = h.PATIENT_NO" _
      & "                                   AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
      & " LEFT JOIN MTM_DEPT                 ON c.DEPT_CD             = MTM_DEPT.DEPT_CD" _
      & " LEFT JOIN MTM_WARD                 ON c.WARD_CD             = MTM_WARD.WARD_CD" _
      & " LEFT JOIN XTM_STAFF AS C_STAFF     ON c.DOCTOR_CD           = C_STAFF.STAFF_CD" _
      & " LEFT JOIN MTM_HSP_CNL              ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD" _
      & " LEFT JOIN MTM_OUT_HSP_CNL          ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" _
      & " LEFT JOIN MTM_OUT_HSP_OUTCOME      ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" _
      & " LEFT JOIN XTI_BASICINFO AS B       ON s.PATIENT_NO          = b.PATIENT_NO" _
      & " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD"

    '入院日付情報：列
    Private Const sqlColBH As String _
    = "@SELECTED AS SELECTED" _
    & ",s.PATIENT_NO" _
    & ",s.HSP_HISTORY_NO" _
    & ",s.CH_NO" _
    & ",b.PATIENT_NM" _
    & ",b.PATIENT_KNM" _
    & ",XTM_GENDER.GENDER_NM" _
    & ",CONVERT(VARCHAR,b.BIRTH_DT,111)" _
    & " AS BIRTH_DT" _
    & ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111)" _
    & " AS FIRSTHSPVST_DT" _
    & ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111)" _
    & " AS LASTHSPVST_DT" _
    & ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111)" _
    & " AS LASTLEFTHSP_DT" _
    & ",(" _
    & "SELECT AREA_RNM  " _
    & " FROM MTM_AREA " _
    & " WHERE AREA_CD" _
    & " = " _
    & "(" _
    & "  SELECT TOP 1 AREA_CD" _
    & " FROM MTI_CH " _
    & " WHERE PATIENT_NO" _
    & " = s.PATIENT_NO " _
    & " ORDER BY HSP_HISTORY_NO" _
    & " DESC,CH_NO" _
    & " DESC" _
    & " )" _
    & ") AS NEW_AREA_RNM" _
    & ",CONVERT(VARCHAR,h.HSP_DT" _
    & "    ,111)" _
    & " AS HSP_DT" _
    & ",CONVERT(VARCHAR,h.OUT_HSP_DT,111)" _
    & " AS OUT_HSP_DT" _
    & ",h.BYOREKI_NO" _
    & ",MTM_DEPT.DEPT_RNM" _
    & ",NULL" _
    & " AS WARD_CD" _
    & ",NULL" _
    & " AS WARD_RNM" _
    & ",NULL" _
    & " AS WARD_DSPORDER" _
    & ",NULL" _
    & " AS C_STAFF_CD" _
    & ",NULL" _
    & " AS C_STAFF_NM" _
    & ",NULL" _
    & " AS C_STAFF_DSPORDER" _
    & ",NULL" _
    & " AS START_DT" _
    & ",NULL" _
    & " AS HSP_CNL_RNM" _
    & ",NULL" _
    & " AS END_DT" _
    & ",NULL" _
    & " AS END_AGE" _
    & ",NULL" _
    & " AS OUT_HSP_CNL_RNM" _
    & ",NULL" _
    & " AS OUT_HSP_OUTCOME_RNM" _
    & ",NULL" _
    & " AS HSP_DAYS"

    '出力ないための列
    Private Const sqlColModelC As String _
    = ",NULL" _
    & " AS WARD_CD" _
    & ",NULL" _
    & " AS WARD_RNM" _
    & ",NULL" _
    & " AS WARD_DSPORDER" _
    & ",NULL" _
    & " AS C_STAFF_CD" _
    & ",NULL" _
    & " AS C_STAFF_NM" _
    & ",NULL" _
    & " AS C_STAFF_DSPORDER" _
    & ",NULL" _
    & " AS START_DT" _
    & ",NULL" _
    & " AS HSP_CNL_RNM" _
    & ",NULL" _
    & " AS END_DT" _
    & ",NULL" _
    & " AS END_AGE" _
    & ",NULL" _
    & " AS OUT_HSP_CNL_RNM" _
    & ",NULL" _
    & " AS OUT_HSP_OUTCOME_RNM" _
    & ",NULL" _
    & " AS HSP_DAYS"

    ''' <summary>
    ''' Admission-level joins. The department comes from the admission row h, not from a stay.
    ''' sqlColBH fills the stay columns with NULL so all three list queries return the same column
    ''' names in the same order.
    ''' </summary>
    Private Const sqlTblBH As String _
      = " LEFT JOIN MTI_HSP AS H             ON s.PATIENT_NO          = h.PATIENT_NO" _
      & "                                   AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" _
      & " LEFT JOIN MTM_DEPT                 ON h.DEPT_CD             = MTM_DEPT.DEPT_CD" _
      & " LEFT JOIN XTI_BASICINFO AS B       ON s.PATIENT_NO          = b.PATIENT_NO" _
      & " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD"

    '基本情報：列
    Private Const sqlColB As String _
    = "@SELECTED AS SELECTED" _
    & ",s.PATIENT_NO" _
    & ",s.HSP_HISTORY_NO" _
    & ",s.CH_NO" _
    & ",b.PATIENT_NM" _
    & ",b.PATIENT_KNM" _
    & ",XTM_GENDER.GENDER_NM" _
    & ",CONVERT(VARCHAR,b.BIRTH_DT,111)" _
    & " AS BIRTH_DT" _
    & ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111)" _
    & " AS FIRSTHSPVST_DT" _
    & ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111)" _
    & " AS LASTHSPVST_DT" _
    & ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111)" _
    & " AS LASTLEFTHSP_DT" _
    & ",(" _
    & "SELECT AREA_RNM  " _
    & " FROM MTM_AREA " _
    & " WHERE AREA_CD" _
    & " = " _
    & "(" _
    & "  SELECT TOP 1 AREA_CD" _
    & " FROM MTI_CH " _
    & " WHERE PATIENT_NO" _
    & " = s.PATIENT_NO " _
    & " ORDER BY HSP_HISTORY_NO" _
    & " DESC,CH_NO" _
    & " DESC" _
    & " )" _
    & ") AS NEW_AREA_RNM" _
    & ",NULL" _
    & " AS HSP_DT" _
    & ",NULL" _
    & " AS OUT_HSP_DT" _
    & ",NULL" _
    & " AS BYOREKI_NO" _
    & ",NULL" _
    & " AS DEPT_RNM" _
    & ",NULL" _
    & " AS WARD_CD" _
    & ",NULL" _
    & " AS WARD_RNM" _
    & ",NULL" _
    & " AS WARD_DSPORDER" _
    & ",NULL" _
    & " AS C_STAFF_CD" _
    & ",NULL" _
    & " AS C_STAFF_NM" _
    & ",NULL" _
    & " AS C_STAFF_DSPORDER" _
    & ",NULL" _
    & " AS START_DT" _
    & ",NULL" _
    & " AS HSP_CNL_RNM" _
    & ",NULL" _
    & " AS END_DT" _
    & ",NULL" _
    & " AS END_AGE" _
    & ",NULL" _
    & " AS OUT_HSP_CNL_RNM" _
    & ",NULL" _
    & " AS OUT_HSP_OUTCOME_RNM" _
    & ",NULL" _
    & " AS HSP_DAYS"

    Private Const sqlColModelB As String _
    = "@SELECTED AS SELECTED" _
    & ",s.PATIENT_NO" _
    & ",s.HSP_HISTORY_NO" _
    & ",s.CH_NO" _
    & ",b.PATIENT_NM" _
    & ",b.PATIENT_KNM" _
    & ",XTM_GENDER.GENDER_NM" _
    & ",CONVERT(VARCHAR,b.BIRTH_DT,111)" _
    & " AS BIRTH_DT" _
    & ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111)" _
    & " AS FIRSTHSPVST_DT" _
    & ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111)" _
    & " AS LASTHSPVST_DT" _
    & ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111)" _
    & " AS LASTLEFTHSP_DT" _
    & ",(" _
    & "SELECT AREA_RNM  " _
    & " FROM MTM_AREA " _
    & " WHERE AREA_CD" _
    & " = " _
    & "(" _
    & "  SELECT TOP 1 AREA_CD" _
    & " FROM MTI_CH " _
    & " WHERE PATIENT_NO" _
    & " = s.PATIENT_NO " _
    & " ORDER BY HSP_HISTORY_NO" _
    & " DESC,CH_NO" _
    & " DESC" _
    & " )" _
    & ") AS NEW_AREA_RNM"

    ''' <summary>
    ''' Patient-level joins need only the basic-information and gender rows, since sqlColB returns
    ''' NULL for every admission and stay column. NEW_AREA_RNM, in all three column lists, looks
    ''' only at s.PATIENT_NO and takes the area of the stay with the highest HSP_HISTORY_NO, then
    ''' the highest CH_NO. TOP 1 keeps that subquery to a single value, and a patient with no stay
    ''' gets NULL.
    ''' </summary>
    Private Const sqlTblB As String _
      = " LEFT JOIN XTI_BASICINFO AS B       ON s.PATIENT_NO          = b.PATIENT_NO" _
      & " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD"

    '最終
    Private Const sqlColMe As String _
    = ",ROW_NUMBER() OVER(ORDER BY i.PATIENT_NO,i.HSP_HISTORY_NO,i.CH_NO,i.LENDSERIAL_NO) AS SORT_SEQ" _
    & ",i.LENDSERIAL_NO" _
    & " AS SERIAL_NO" _
    & ",s.RECORD_COUNT" _
    & ",CONVERT(VARCHAR,s.RECORD_RECEIPT_DT,111)" _
    & " AS RECORD_RECEIPT_DT" _
    & ",s1.STAFF_NM" _
    & " AS RECORD_RECIPIENT_NM" _
    & ",k1.KEEPLCT_RNM" _
    & " AS RECORD_KEEPLCT_NM" _
    & ",m1.MNGSTATUS1_RNM" _
    & " AS RECORD_MNGSTATUS_NM" _
    & ",k1.KEEPLCT_RNM" _
    & " AS KEEPLCT_RNM_NM" _
    & ",a1.ARG_STATUS_RNM" _
    & ",s.SUMMARY_COUNT" _
    & ",CONVERT(VARCHAR,s.SUMMARY_RECEIPT_DT,111)" _
    & " AS SUMMARY_RECEIPT_DT" _
    & ",m2.MNGSTATUS1_RNM" _
    & " AS SUMMARY_MNGSTATUS_NM" _
    & ",k2.KEEPLCT_RNM" _
    & " AS SUMMARY_KEEPLCT_NM" _
    & ",s2.STAFF_NM" _
    & " AS SUMMARY_MAKER_NM" _
    & ",CONVERT(VARCHAR,s.SUMMARY_APPROVAL_DT,111)" _
    & " AS SUMMARY_APPROVAL_DT" _
    & ",s.OTHER1_COUNT" _
    & ",CONVERT(VARCHAR,s.OTHER1_RECEIPT_DT,111)" _
    & " AS OTHER1_RECEIPT_DT" _
    & ",m3.MNGSTATUS1_RNM" _
    & " AS OTHER1_MNGSTATUS_NM" _
    & ",k3.KEEPLCT_RNM" _
    & " AS OTHER1_KEEPLCT_NM" _
    & ",s.OTHER2_COUNT" _
    & ",CONVERT(VARCHAR,s.OTHER2_RECEIPT_DT,111)" _
    & " AS OTHER2_RECEIPT_DT" _
    & ",m4.MNGSTATUS1_RNM" _
    & " AS OTHER2_MNGSTATUS_NM" _
    & ",k4.KEEPLCT_RNM" _
    & " AS OTHER2_KEEPLCT_NM" _
    & ",s.OTHER3_COUNT" _
    & ",CONVERT(VARCHAR,s.OTHER3_RECEIPT_DT,111)" _
    & " AS OTHER3_RECEIPT_DT" _
    & ",m5.MNGSTATUS1_RNM" _
    & " AS OTHER3_MNGSTATUS_NM" _
    & ",k5.KEEPLCT_RNM" _
    & " AS OTHER3_KEEPLCT_NM" _
    & ",MTM_LENDITEM.LENDITEM_RNM" _
    & ",i.SLIP_CD" _
    & ",MTM_LENDAIM.LENDAIM_RNM" _
    & ",MTM_LENDITEM_LCT.LCT_RNM" _
    & ",CONVERT(VARCHAR,i.ISSUE_DT,111)" _
    & " AS ISSUE_DT" _
    & ",CONVERT(VARCHAR,i.EXPECTBACK_DT,111)" _
    & " AS EXPECTBACK_DT" _
    & ",CONVERT(VARCHAR,i.URGEDBACK_DT,111)" _
    & " AS URGEDBACK_DT" _
    & ",CONVERT(VARCHAR,i.BACK_DT,111)" _
    & " AS BACK_DT" _
    & ",xb.STAFFDIV_RNM" _
    & " AS BORROWER_DIV_NM" _
    & ",i.BORROWER_NM" _
    & ",xt.STAFFDIV_RNM" _
    & " AS TAKER_DIV_NM" _
    & ",i.TAKER_NM" _
    & ",sl.STAFF_NM" _
    & " AS LENDCLERK_NM" _
    & ",sb.STAFF_NM" _
    & " AS BACKCLERK_NM" _
    & ",i.REMARKS"

    Private Const sqlTblMe As String _
     = " INNER JOIN " & MTI_LEND _
     & "	AS i		    	 ON s.PATIENT_NO		   = i.PATIENT_NO" _
     & "											AND s.HSP_HISTORY_NO	   = i.HSP_HISTORY_NO" _
     & "											AND s.CH_NO			       = i.CH_NO" _
     & "                                         AND " & prmLENDITEM_CD & " = i.LENDITEM_CD" _
     & "{1}" _
     & " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m1" _
     & "	 ON " & prmITEM_M & " = m1.LENDITEM_CD" _
     & " AND s.RECORD_MNGSTATUS_CD   = m1.MNGSTATUS_CD" _
     & " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k1" _
     & "	 ON " & prmITEM_M & " = k1.LENDITEM_CD" _
     & " AND s.RECORD_KEEPLCT_CD	   = k1.KEEPLCT_CD" _
     & " LEFT JOIN MTM_LENDITEM_ARG_STATUS AS a1" _
     & "	 ON " & prmITEM_M & " = a1.LENDITEM_CD" _
     & " AND s.RECORD_ARG_STATUS_CD  = a1.ARG_STATUS_CD" _
     & " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m2" _
     & "	 ON " & prmITEM_S & " = m2.LENDITEM_CD" _
     & " AND s.SUMMARY_MNGSTATUS_CD  = m2.MNGSTATUS_CD" _
     & " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k2" _
     & "	 ON " & prmITEM_S & " = k2.LENDITEM_CD" _
     & " AND s.SUMMARY_KEEPLCT_CD    = k2.KEEPLCT_CD" _
     & " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m3" _
     & "	 ON " & prmITEM_1 & " = m3.LENDITEM_CD" _
     & " AND s.OTHER1_MNGSTATUS_CD   = m3.MNGSTATUS_CD" _
     & " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k3" _
     & "	 ON " & prmITEM_1 & " = k3.LENDITEM_CD" _
     & " AND s.OTHER1_KEEPLCT_CD	   = k3.KEEPLCT_CD" _
     & " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m4" _
     & "	 ON " & prmITEM_2 & " = m4.LENDITEM_CD" _
     & " AND s.OTHER2_MNGSTATUS_CD   = m4.MNGSTATUS_CD" _
     & " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k4" _
     & "	 ON " & prmITEM_2 & " = k4.LENDITEM_CD" _
     & " AND s.OTHER2_KEEPLCT_CD	   = k4.KEEPLCT_CD" _
     & " LEFT JOIN MTM_LENDITEM_MNGSTATUS  AS m5" _
     & "	 ON " & prmITEM_3 & " = m5.LENDITEM_CD" _
     & " AND s.OTHER3_MNGSTATUS_CD   = m5.MNGSTATUS_CD" _
     & " LEFT JOIN MTM_LENDITEM_KEEPLCT	  AS k5" _
     & "	 ON " & prmITEM_3 & " = k5.LENDITEM_CD" _
     & " AND s.OTHER3_KEEPLCT_CD	   = k5.KEEPLCT_CD" _
     & " LEFT JOIN XTM_STAFF				  AS s1" _
     & "	 ON s.RECORD_RECIPIENT_CD  = s1.STAFF_CD" _
     & " LEFT JOIN XTM_STAFF				  AS s2" _
     & "	 ON s.SUMMARY_MAKER_CD     = s2.STAFF_CD" _
     & " LEFT JOIN MTM_LENDITEM					 ON i.LENDITEM_CD    = MTM_LENDITEM.LENDITEM_CD" _
     & " LEFT JOIN MTM_LENDAIM					 ON i.LENDAIM_CD     = MTM_LENDAIM.LENDAIM_CD" _
     & " LEFT JOIN MTM_LENDITEM_LCT				 ON i.LCT_CD		 = MTM_LENDITEM_LCT.LCT_CD" _
     & " LEFT JOIN XTM_STAFFDIV			  AS xb" _
     & "	 ON i.BORROWER_DIV   = xb.STAFFDIV_CD" _
     & " LEFT JOIN XTM_STAFFDIV			  AS xt" _
     & "	 ON i.TAKER_DIV	     = xt.STAFFDIV_CD" _
     & " LEFT JOIN XTM_STAFF				  AS sl" _
     & "	 ON i.LENDCLERK_CD   = sl.STAFF_CD" _
     & " LEFT JOIN XTM_STAFF				  AS sb" _
     & "	 ON i.BACKCLERK_CD   = sb.STAFF_CD"

    ''' <summary>
    ''' Item codes used in sqlTblMe to look up names per group. All five appear in every list query,
    ''' and SQL Server rejects an unbound one as an undeclared variable.
    ''' </summary>
    Public Const prmITEM_M As String = "@LENDITEM_M"
    Public Const prmITEM_S As String = "@LENDITEM_S"
    Public Const prmITEM_1 As String = "@LENDITEM_1"
    Public Const prmITEM_2 As String = "@LENDITEM_2"
    Public Const prmITEM_3 As String = "@LENDITEM_3"

#Region "CASE"
    Public Const prmUNIT_VALC As String = "@LENDUNIT_VALC"
    ''' <summary>
    ''' Value that selects the admission branch, ih, which the CASE columns of sqlTblMe_C and
    ''' sqlTblMe_H offer for every group. sqlTblMe_B has no ih branch, so at the patient level a
    ''' unit equal to this value falls through to ELSE NULL, and every column of that group comes
    ''' back NULL.
    ''' </summary>
    Public Const prmUNIT_VALH As String = "@LENDUNIT_VALH"
    ''' <summary>
    ''' Value that selects the patient branch, ib. It is the only branch in sqlTblMe_B, and it also
    ''' appears in every column of sqlTblMe_C and sqlTblMe_H. ib is always joined on PATIENT_NO with
    ''' both HSP_HISTORY_NO and CH_NO set to 0. A group whose unit equals this value therefore shows
    ''' the patient's row at every level.
    ''' </summary>
    Public Const prmUNIT_VALB As String = "@LENDUNIT_VALB"
    ''' <summary>
    ''' Unit chosen for each group: M for RECORD, S for SUMMARY, and 1 to 3 for OTHER1 to OTHER3.
    ''' Each one follows CASE in every column of its group.
    ''' </summary>
    Public Const prmUNIT_M As String = "@LENDUNIT_M"
    ''' <summary>
    ''' Unit for the SUMMARY group, which covers SUMMARY_COUNT through SUMMARY_APPROVAL_DT. In
    ''' sqlTblMe_H it is the only unit whose CASE keeps the stay branch. There, ic is the item row
    ''' of the admission's stay flagged in MAIN_DPM_FLG, so the summary can come from a stay while
    ''' the other groups at that level cannot.
    ''' </summary>
    Public Const prmUNIT_S As String = "@LENDUNIT_S"
    ''' <summary>
    ''' Unit for the OTHER1 group. In sqlTblMe_C it may pick ic, ih or ib. In sqlTblMe_H only ih or
    ''' ib is offered, and in sqlTblMe_B only ib. A unit equal to a value that the level does not
    ''' offer gives NULL in all four OTHER1 columns.
    ''' </summary>
    Public Const prmUNIT_1 As String = "@LENDUNIT_1"
    ''' <summary>
    ''' Unit for the OTHER2 group, which covers OTHER2_COUNT, OTHER2_RECEIPT_DT, OTHER2_KEEPLCT_CD
    ''' and OTHER2_MNGSTATUS_CD. Like the other units, it must be bound even when every level's CASE
    ''' ends in ELSE NULL, because the parameter name appears in the text.
    ''' </summary>
    Public Const prmUNIT_2 As String = "@LENDUNIT_2"
    ''' <summary>
    ''' Unit for the OTHER3 group. Its four CASE columns close sqlTblMe_C, sqlTblMe_H and
    ''' sqlTblMe_B, so OTHER3_MNGSTATUS_CD is the last column in each before FROM. A unit that
    ''' matches none of the branches the level offers gives NULL for the whole group.
    ''' </summary>
    Public Const prmUNIT_3 As String = "@LENDUNIT_3"

    Private Const sqlCASE_UNIT_S As String = _
              ",CASE" _
            & " "

    ''' <summary>
    ''' Stay branch. It can only be used where the FROM clause has an alias ic.
    ''' </summary>
    Private Const sqlCASE_UNIT_C As String = _
        " WHEN " & prmUNIT_VALC & " THEN ic."

    ''' <summary>
    ''' Admission branch. It needs an alias ih in the FROM clause.
    ''' </summary>
    Private Const sqlCASE_UNIT_H As String = _
        " WHEN " & prmUNIT_VALH & " THEN ih."

    ''' <summary>
    ''' Patient branch. It needs an alias ib in the FROM clause.
    ''' </summary>
    Private Const sqlCASE_UNIT_B As String = _
        " WHEN " & prmUNIT_VALB & " THEN ib."

    ''' <summary>
    ''' A unit parameter that matches none of the listed values gives NULL, and so does a NULL one,
    ''' since a simple CASE never matches NULL. The text ends with AS so the column name can follow
    ''' at once.
    ''' </summary>
    Private Const sqlCASE_UNIT_E As String = _
        " ELSE NULL" _
      & " END AS "

#End Region

    ''' <summary>
    ''' Stay-level source rows: one row per search-result row that has both an admission and a stay
    ''' (both &gt; 0). ic, ih and ib are the item rows for this stay, for its admission (CH_NO 0)
    ''' and for the patient (both 0). Each group's unit parameter can therefore pick any of the
    ''' three levels. {3} adds columns right after the keys, such as sqlSub_AddCol.
    ''' </summary>
    Private Const sqlTblMe_C As String _
     = "SELECT r.PATIENT_NO,r.HSP_HISTORY_NO,r.CH_NO" _
     & "{3}" _
     & sqlCASE_UNIT_S _
     & prmUNIT_M _
     & sqlCASE_UNIT_C & "RECORD_COUNT         " _
     & sqlCASE_UNIT_H & "RECORD_COUNT         " _
     & sqlCASE_UNIT_B & "RECORD_COUNT         " _
     & sqlCASE_UNIT_E & "RECORD_COUNT" _
     & sqlCASE_UNIT_S _
     & prmUNIT_M _
     & sqlCASE_UNIT_C & "RECORD_RECEIPT_DT    " _
     & sqlCASE_UNIT_H & "RECORD_RECEIPT_DT    " _
     & sqlCASE_UNIT_B & "RECORD_RECEIPT_DT    " _
     & sqlCASE_UNIT_E & "RECORD_RECEIPT_DT" _
     & sqlCASE_UNIT_S _
     & prmUNIT_M _
     & sqlCASE_UNIT_C & "RECORD_RECIPIENT_CD  " _
     & sqlCASE_UNIT_H & "RECORD_RECIPIENT_CD  " _
     & sqlCASE_UNIT_B & "RECORD_RECIPIENT_CD  " _
     & sqlCASE_UNIT_E & "RECORD_RECIPIENT_CD" _
     & sqlCASE_UNIT_S _
     & prmUNIT_M _
     & sqlCASE_UNIT_C & "RECORD_KEEPLCT_CD    " _
     & sqlCASE_UNIT_H & "RECORD_KEEPLCT_CD    " _
     & sqlCASE_UNIT_B & "RECORD_KEEPLCT_CD    " _
     & sqlCASE_UNIT_E & "RECORD_KEEPLCT_CD" _
     & sqlCASE_UNIT_S _
     & prmUNIT_M _
     & sqlCASE_UNIT_C & "RECORD_ARG_STATUS_CD " _
     & sqlCASE_UNIT_H & "RECORD_ARG_STATUS_CD " _
     & sqlCASE_UNIT_B & "RECORD_ARG_STATUS_CD " _
     & sqlCASE_UNIT_E & "RECORD_ARG_STATUS_CD" _
     & sqlCASE_UNIT_S _
     & prmUNIT_M _
     & sqlCASE_UNIT_C & "RECORD_MNGSTATUS_CD  " _
     & sqlCASE_UNIT_H & "RECORD_MNGSTATUS_CD  " _
     & sqlCASE_UNIT_B & "RECORD_MNGSTATUS_CD  " _
     & sqlCASE_UNIT_E & "RECORD_MNGSTATUS_CD" _
     & sqlCASE_UNIT_S _
     & prmUNIT_S _
     & sqlCASE_UNIT_C & "SUMMARY_COUNT        " _
     & sqlCASE_UNIT_H & "SUMMARY_COUNT        " _
     & sqlCASE_UNIT_B & "SUMMARY_COUNT        " _
     & sqlCASE_UNIT_E & "SUMMARY_COUNT" _
     & sqlCASE_UNIT_S _
     & prmUNIT_S _
     & sqlCASE_UNIT_C & "SUMMARY_RECEIPT_DT   " _
     & sqlCASE_UNIT_H & "SUMMARY_RECEIPT_DT   " _
     & sqlCASE_UNIT_B & "SUMMARY_RECEIPT_DT   " _
     & sqlCASE_UNIT_E & "SUMMARY_RECEIPT_DT" _
     & sqlCASE_UNIT_S _
     & prmUNIT_S _
     & sqlCASE_UNIT_C & "SUMMARY_KEEPLCT_CD   " _
     & sqlCASE_UNIT_H & "SUMMARY_KEEPLCT_CD   " _
     & sqlCASE_UNIT_B & "SUMMARY_KEEPLCT_CD   " _
     & sqlCASE_UNIT_E & "SUMMARY_KEEPLCT_CD" _
     & sqlCASE_UNIT_S _
     & prmUNIT_S _
     & sqlCASE_UNIT_C & "SUMMARY_MAKER_CD     " _
     & sqlCASE_UNIT_H & "SUMMARY_MAKER_CD     " _
     & sqlCASE_UNIT_B & "SUMMARY_MAKER_CD     " _
     & sqlCASE_UNIT_E & "SUMMARY_MAKER_CD" _
     & sqlCASE_UNIT_S _
     & prmUNIT_S _
     & sqlCASE_UNIT_C & "SUMMARY_MNGSTATUS_CD " _
     & sqlCASE_UNIT_H & "SUMMARY_MNGSTATUS_CD " _
     & sqlCASE_UNIT_B & "SUMMARY_MNGSTATUS_CD " _
     & sqlCASE_UNIT_E & "SUMMARY_MNGSTATUS_CD" _
     & sqlCASE_UNIT_S _
     & prmUNIT_S _
     & sqlCASE_UNIT_C & "SUMMARY_APPROVAL_DT  " _
     & sqlCASE_UNIT_H & "SUMMARY_APPROVAL_DT  " _
     & sqlCASE_UNIT_B & "SUMMARY_APPROVAL_DT  " _
     & sqlCASE_UNIT_E & "SUMMARY_APPROVAL_DT" _
     & sqlCASE_UNIT_S _
     & prmUNIT_1 _
     & sqlCASE_UNIT_C & "OTHER1_COUNT         " _
     & sqlCASE_UNIT_H & "OTHER1_COUNT         " _
     & sqlCASE_UNIT_B & "OTHER1_COUNT         " _
     & sqlCASE_UNIT_E & "OTHER1_COUNT" _
     & sqlCASE_UNIT_S _
     & prmUNIT_1 _
     & sqlCASE_UNIT_C & "OTHER1_RECEIPT_DT    " _
     & sqlCASE_UNIT_H & "OTHER1_RECEIPT_DT    " _
     & sqlCASE_UNIT_B & "OTHER1_RECEIPT_DT    " _
     & sqlCASE_UNIT_E & "OTHER1_RECEIPT_DT" _
     & sqlCASE_UNIT_S _
     & prmUNIT_1 _
     & sqlCASE_UNIT_C & "OTHER1_KEEPLCT_CD    " _
     & sqlCASE_UNIT_H & "OTHER1_KEEPLCT_CD    " _
     & sqlCASE_UNIT_B & "OTHER1_KEEPLCT_CD    " _
     & sqlCASE_UNIT_E & "OTHER1_KEEPLCT_CD" _
     & sqlCASE_UNIT_S _
     & prmUNIT_1 _
     & sqlCASE_UNIT_C & "OTHER1_MNGSTATUS_CD  " _
     & sqlCASE_UNIT_H & "OTHER1_MNGSTATUS_CD  " _
     & sqlCASE_UNIT_B & "OTHER1_MNGSTATUS_CD  " _
     & sqlCASE_UNIT_E & "OTHER1_MNGSTATUS_CD" _
     & sqlCASE_UNIT_S _
     & prmUNIT_2 _
     & sqlCASE_UNIT_C & "OTHER2_COUNT         " _
     & sqlCASE_UNIT_H & "OTHER2_COUNT         " _
     & sqlCASE_UNIT_B & "OTHER2_COUNT         " _
     & sqlCASE_UNIT_E & "OTHER2_COUNT" _
     & sqlCASE_UNIT_S _
     & prmUNIT_2 _
     & sqlCASE_UNIT_C & "OTHER2_RECEIPT_DT    " _
     & sqlCASE_UNIT_H & "OTHER2_RECEIPT_DT    " _
     & sqlCASE_UNIT_B & "OTHER2_RECEIPT_DT    " _
     & sqlCASE_UNIT_E & "OTHER2_RECEIPT_DT" _
     & sqlCASE_UNIT_S _
     & prmUNIT_2 _
     & sqlCASE_UNIT_C & "OTHER2_KEEPLCT_CD    " _
     & sqlCASE_UNIT_H & "OTHER2_KEEPLCT_CD    " _
     & sqlCASE_UNIT_B & "OTHER2_KEEPLCT_CD    " _
     & sqlCASE_UNIT_E & "OTHER2_KEEPLCT_CD" _
     & sqlCASE_UNIT_S _
     & prmUNIT_2 _
     & sqlCASE_UNIT_C & "OTHER2_MNGSTATUS_CD  " _
     & sqlCASE_UNIT_H & "OTHER2_MNGSTATUS_CD  " _
     & sqlCASE_UNIT_B & "OTHER2_MNGSTATUS_CD  " _
     & sqlCASE_UNIT_E & "OTHER2_MNGSTATUS_CD" _
     & sqlCASE_UNIT_S _
     & prmUNIT_3 _
     & sqlCASE_UNIT_C & "OTHER3_COUNT         " _
     & sqlCASE_UNIT_H & "OTHER3_COUNT         " _
     & sqlCASE_UNIT_B & "OTHER3_COUNT         " _
     & sqlCASE_UNIT_E & "OTHER3_COUNT" _
     & sqlCASE_UNIT_S _
     & prmUNIT_3 _
     & sqlCASE_UNIT_C & "OTHER3_RECEIPT_DT    " _
     & sqlCASE_UNIT_H & "OTHER3_RECEIPT_DT    " _
     & sqlCASE_UNIT_B & "OTHER3_RECEIPT_DT    " _
     & sqlCASE_UNIT_E & "OTHER3_RECEIPT_DT" _
     & sqlCASE_UNIT_S _
     & prmUNIT_3 _
     & sqlCASE_UNIT_C & "OTHER3_KEEPLCT_CD    " _
     & sqlCASE_UNIT_H & "OTHER3_KEEPLCT_CD    " _
     & sqlCASE_UNIT_B & "OTHER3_KEEPLCT_CD    " _
     & sqlCASE_UNIT_E & "OTHER3_KEEPLCT_CD" _
     & sqlCASE_UNIT_S _
     & prmUNIT_3 _
     & sqlCASE_UNIT_C & "OTHER3_MNGSTATUS_CD  " _
     & sqlCASE_UNIT_H & "OTHER3_MNGSTATUS_CD  " _
     & sqlCASE_UNIT_B & "OTHER3_MNGSTATUS_CD  " _
     & sqlCASE_UNIT_E & "OTHER3_MNGSTATUS_CD" & " " _
     & " FROM MTT_SEARCH_RESULT AS r" & " " _
     & " LEFT JOIN MTI_LENDITM  AS ic" _
     & "	 ON r.PATIENT_NO		    = ic.PATIENT_NO" _
     & "									AND r.HSP_HISTORY_NO	    = ic.HSP_HISTORY_NO" _
     & "									AND r.CH_NO				    = ic.CH_NO " _
     & " LEFT JOIN MTI_LENDITM	AS ih" _
     & "	 ON r.PATIENT_NO		    = ih.PATIENT_NO" _
     & "									AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" _
     & "									AND 0					    = ih.CH_NO " _
     & " LEFT JOIN MTI_LENDITM	AS ib" _
     & "	 ON r.PATIENT_NO		    = ib.PATIENT_NO" _
     & "									AND 0					    = ib.HSP_HISTORY_NO" _
     & "									AND 0					    = ib.CH_NO" _
     & " WHERE r.USER_CD   = @USER_CD" _
     & "   AND r.SEARCH_NO = @SEARCH_NO" _
     & "   AND r.HSP_HISTORY_NO	> 0" _
     & "   AND r.CH_NO			> 0"


    Private Const sqlTblMe_H As String _
    = "SELECT r.PATIENT_NO,r.HSP_HISTORY_NO,0 AS CH_NO" _
    & "{3}" _
    & sqlCASE_UNIT_S _
    & prmUNIT_M _
    & sqlCASE_UNIT_H & "RECORD_COUNT         " _
    & sqlCASE_UNIT_B & "RECORD_COUNT         " _
    & sqlCASE_UNIT_E & "RECORD_COUNT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_M _
    & sqlCASE_UNIT_H & "RECORD_RECEIPT_DT    " _
    & sqlCASE_UNIT_B & "RECORD_RECEIPT_DT    " _
    & sqlCASE_UNIT_E & "RECORD_RECEIPT_DT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_M _
    & sqlCASE_UNIT_H & "RECORD_RECIPIENT_CD  " _
    & sqlCASE_UNIT_B & "RECORD_RECIPIENT_CD  " _
    & sqlCASE_UNIT_E & "RECORD_RECIPIENT_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_M _
    & sqlCASE_UNIT_H & "RECORD_KEEPLCT_CD    " _
    & sqlCASE_UNIT_B & "RECORD_KEEPLCT_CD    " _
    & sqlCASE_UNIT_E & "RECORD_KEEPLCT_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_M _
    & sqlCASE_UNIT_H & "RECORD_ARG_STATUS_CD " _
    & sqlCASE_UNIT_B & "RECORD_ARG_STATUS_CD " _
    & sqlCASE_UNIT_E & "RECORD_ARG_STATUS_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_M _
    & sqlCASE_UNIT_H & "RECORD_MNGSTATUS_CD  " _
    & sqlCASE_UNIT_B & "RECORD_MNGSTATUS_CD  " _
    & sqlCASE_UNIT_E & "RECORD_MNGSTATUS_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_S _
    & sqlCASE_UNIT_C & "SUMMARY_COUNT        " _
    & sqlCASE_UNIT_H & "SUMMARY_COUNT        " _
    & sqlCASE_UNIT_B & "SUMMARY_COUNT        " _
    & sqlCASE_UNIT_E & "SUMMARY_COUNT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_S _
    & sqlCASE_UNIT_C & "SUMMARY_RECEIPT_DT   " _
    & sqlCASE_UNIT_H & "SUMMARY_RECEIPT_DT   " _
    & sqlCASE_UNIT_B & "SUMMARY_RECEIPT_DT   " _
    & sqlCASE_UNIT_E & "SUMMARY_RECEIPT_DT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_S _
    & sqlCASE_UNIT_C & "SUMMARY_KEEPLCT_CD   " _
    & sqlCASE_UNIT_H & "SUMMARY_KEEPLCT_CD   " _
    & sqlCASE_UNIT_B & "SUMMARY_KEEPLCT_CD   " _
    & sqlCASE_UNIT_E & "SUMMARY_KEEPLCT_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_S _
    & sqlCASE_UNIT_C & "SUMMARY_MAKER_CD     " _
    & sqlCASE_UNIT_H & "SUMMARY_MAKER_CD     " _
    & sqlCASE_UNIT_B & "SUMMARY_MAKER_CD     " _
    & sqlCASE_UNIT_E & "SUMMARY_MAKER_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_S _
    & sqlCASE_UNIT_C & "SUMMARY_MNGSTATUS_CD " _
    & sqlCASE_UNIT_H & "SUMMARY_MNGSTATUS_CD " _
    & sqlCASE_UNIT_B & "SUMMARY_MNGSTATUS_CD " _
    & sqlCASE_UNIT_E & "SUMMARY_MNGSTATUS_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_S _
    & sqlCASE_UNIT_C & "SUMMARY_APPROVAL_DT  " _
    & sqlCASE_UNIT_H & "SUMMARY_APPROVAL_DT  " _
    & sqlCASE_UNIT_B & "SUMMARY_APPROVAL_DT  " _
    & sqlCASE_UNIT_E & "SUMMARY_APPROVAL_DT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_1 _
    & sqlCASE_UNIT_H & "OTHER1_COUNT         " _
    & sqlCASE_UNIT_B & "OTHER1_COUNT         " _
    & sqlCASE_UNIT_E & "OTHER1_COUNT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_1 _
    & sqlCASE_UNIT_H & "OTHER1_RECEIPT_DT    " _
    & sqlCASE_UNIT_B & "OTHER1_RECEIPT_DT    " _
    & sqlCASE_UNIT_E & "OTHER1_RECEIPT_DT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_1 _
    & sqlCASE_UNIT_H & "OTHER1_KEEPLCT_CD    " _
    & sqlCASE_UNIT_B & "OTHER1_KEEPLCT_CD    " _
    & sqlCASE_UNIT_E & "OTHER1_KEEPLCT_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_1 _
    & sqlCASE_UNIT_H & "OTHER1_MNGSTATUS_CD  " _
    & sqlCASE_UNIT_B & "OTHER1_MNGSTATUS_CD  " _
    & sqlCASE_UNIT_E & "OTHER1_MNGSTATUS_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_2 _
    & sqlCASE_UNIT_H & "OTHER2_COUNT         " _
    & sqlCASE_UNIT_B & "OTHER2_COUNT         " _
    & sqlCASE_UNIT_E & "OTHER2_COUNT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_2 _
    & sqlCASE_UNIT_H & "OTHER2_RECEIPT_DT    " _
    & sqlCASE_UNIT_B & "OTHER2_RECEIPT_DT    " _
    & sqlCASE_UNIT_E & "OTHER2_RECEIPT_DT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_2 _
    & sqlCASE_UNIT_H & "OTHER2_KEEPLCT_CD    " _
    & sqlCASE_UNIT_B & "OTHER2_KEEPLCT_CD    " _
    & sqlCASE_UNIT_E & "OTHER2_KEEPLCT_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_2 _
    & sqlCASE_UNIT_H & "OTHER2_MNGSTATUS_CD  " _
    & sqlCASE_UNIT_B & "OTHER2_MNGSTATUS_CD  " _
    & sqlCASE_UNIT_E & "OTHER2_MNGSTATUS_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_3 _
    & sqlCASE_UNIT_H & "OTHER3_COUNT         " _
    & sqlCASE_UNIT_B & "OTHER3_COUNT         " _
    & sqlCASE_UNIT_E & "OTHER3_COUNT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_3 _
    & sqlCASE_UNIT_H & "OTHER3_RECEIPT_DT    " _
    & sqlCASE_UNIT_B & "OTHER3_RECEIPT_DT    " _
    & sqlCASE_UNIT_E & "OTHER3_RECEIPT_DT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_3 _
    & sqlCASE_UNIT_H & "OTHER3_KEEPLCT_CD    " _
    & sqlCASE_UNIT_B & "OTHER3_KEEPLCT_CD    " _
    & sqlCASE_UNIT_E & "OTHER3_KEEPLCT_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_3 _
    & sqlCASE_UNIT_H & "OTHER3_MNGSTATUS_CD  " _
    & sqlCASE_UNIT_B & "OTHER3_MNGSTATUS_CD  " _
    & sqlCASE_UNIT_E & "OTHER3_MNGSTATUS_CD" _
    & " FROM" _
    & " (SELECT PATIENT_NO,HSP_HISTORY_NO" _
    & "{2} " _
    & " FROM MTT_SEARCH_RESULT" _
    & " WHERE USER_CD   = @USER_CD" _
    & "   AND SEARCH_NO = @SEARCH_NO" _
    & "   AND HSP_HISTORY_NO	> 0" _
    & " GROUP BY PATIENT_NO,HSP_HISTORY_NO" _
    & "{2}" _
    & " ) AS r " _
    & " LEFT JOIN MTI_LENDITM  AS ih" _
    & "	 ON r.PATIENT_NO		    = ih.PATIENT_NO" _
    & "									AND r.HSP_HISTORY_NO	    = ih.HSP_HISTORY_NO" _
    & "									AND 0					    = ih.CH_NO " _
    & " LEFT JOIN MTI_LENDITM	AS ib" _
    & "	 ON r.PATIENT_NO		    = ib.PATIENT_NO" _
    & "									AND 0					    = ib.HSP_HISTORY_NO" _
    & "									AND 0					    = ib.CH_NO " _
    & " LEFT JOIN MTI_CH               " _
    & " ON r.PATIENT_NO		    = MTI_CH.PATIENT_NO" _
    & "									AND r.HSP_HISTORY_NO	    = MTI_CH.HSP_HISTORY_NO" _
    & "									AND @FLG_CD_ON = MTI_CH.MAIN_DPM_FLG " _
    & " LEFT JOIN MTI_LENDITM  AS ic" _
    & "    ON MTI_CH.PATIENT_NO		= ic.PATIENT_NO" _
    & "									AND MTI_CH.HSP_HISTORY_NO	= ic.HSP_HISTORY_NO" _
    & "									AND MTI_CH.CH_NO            = ic.CH_NO"

    ''' <summary>
    ''' Patient-level source rows. r groups the user's search result by PATIENT_NO alone and, unlike
    ''' the C and H forms, does not filter on HSP_HISTORY_NO, so a patient whose rows all have
    ''' admission 0 still appears. Both HSP_HISTORY_NO and CH_NO are output as 0, which makes
    ''' sqlTblMe match only lending rows held at the patient level. Only ib is joined, so every
    ''' group reads ib or gives NULL. The column names and order match sqlTblMe_C and sqlTblMe_H, so
    ''' sqlColMe and sqlTblMe work unchanged on s.
    ''' </summary>
    Private Const sqlTblMe_B As String _
    = "SELECT r.PATIENT_NO,0 AS HSP_HISTORY_NO,0 AS CH_NO" _
    & "{3}" _
    & sqlCASE_UNIT_S _
    & prmUNIT_M _
    & sqlCASE_UNIT_B & "RECORD_COUNT         " _
    & sqlCASE_UNIT_E & "RECORD_COUNT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_M _
    & sqlCASE_UNIT_B & "RECORD_RECEIPT_DT    " _
    & sqlCASE_UNIT_E & "RECORD_RECEIPT_DT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_M _
    & sqlCASE_UNIT_B & "RECORD_RECIPIENT_CD  " _
    & sqlCASE_UNIT_E & "RECORD_RECIPIENT_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_M _
    & sqlCASE_UNIT_B & "RECORD_KEEPLCT_CD    " _
    & sqlCASE_UNIT_E & "RECORD_KEEPLCT_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_M _
    & sqlCASE_UNIT_B & "RECORD_ARG_STATUS_CD " _
    & sqlCASE_UNIT_E & "RECORD_ARG_STATUS_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_M _
    & sqlCASE_UNIT_B & "RECORD_MNGSTATUS_CD  " _
    & sqlCASE_UNIT_E & "RECORD_MNGSTATUS_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_S _
    & sqlCASE_UNIT_B & "SUMMARY_COUNT        " _
    & sqlCASE_UNIT_E & "SUMMARY_COUNT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_S _
    & sqlCASE_UNIT_B & "SUMMARY_RECEIPT_DT   " _
    & sqlCASE_UNIT_E & "SUMMARY_RECEIPT_DT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_S _
    & sqlCASE_UNIT_B & "SUMMARY_KEEPLCT_CD   " _
    & sqlCASE_UNIT_E & "SUMMARY_KEEPLCT_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_S _
    & sqlCASE_UNIT_B & "SUMMARY_MAKER_CD     " _
    & sqlCASE_UNIT_E & "SUMMARY_MAKER_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_S _
    & sqlCASE_UNIT_B & "SUMMARY_MNGSTATUS_CD " _
    & sqlCASE_UNIT_E & "SUMMARY_MNGSTATUS_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_S _
    & sqlCASE_UNIT_B & "SUMMARY_APPROVAL_DT  " _
    & sqlCASE_UNIT_E & "SUMMARY_APPROVAL_DT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_1 _
    & sqlCASE_UNIT_B & "OTHER1_COUNT         " _
    & sqlCASE_UNIT_E & "OTHER1_COUNT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_1 _
    & sqlCASE_UNIT_B & "OTHER1_RECEIPT_DT    " _
    & sqlCASE_UNIT_E & "OTHER1_RECEIPT_DT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_1 _
    & sqlCASE_UNIT_B & "OTHER1_KEEPLCT_CD    " _
    & sqlCASE_UNIT_E & "OTHER1_KEEPLCT_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_1 _
    & sqlCASE_UNIT_B & "OTHER1_MNGSTATUS_CD  " _
    & sqlCASE_UNIT_E & "OTHER1_MNGSTATUS_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_2 _
    & sqlCASE_UNIT_B & "OTHER2_COUNT         " _
    & sqlCASE_UNIT_E & "OTHER2_COUNT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_2 _
    & sqlCASE_UNIT_B & "OTHER2_RECEIPT_DT    " _
    & sqlCASE_UNIT_E & "OTHER2_RECEIPT_DT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_2 _
    & sqlCASE_UNIT_B & "OTHER2_KEEPLCT_CD    " _
    & sqlCASE_UNIT_E & "OTHER2_KEEPLCT_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_2 _
    & sqlCASE_UNIT_B & "OTHER2_MNGSTATUS_CD  " _
    & sqlCASE_UNIT_E & "OTHER2_MNGSTATUS_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_3 _
    & sqlCASE_UNIT_B & "OTHER3_COUNT         " _
    & sqlCASE_UNIT_E & "OTHER3_COUNT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_3 _
    & sqlCASE_UNIT_B & "OTHER3_RECEIPT_DT    " _
    & sqlCASE_UNIT_E & "OTHER3_RECEIPT_DT" _
    & sqlCASE_UNIT_S _
    & prmUNIT_3 _
    & sqlCASE_UNIT_B & "OTHER3_KEEPLCT_CD    " _
    & sqlCASE_UNIT_E & "OTHER3_KEEPLCT_CD" _
    & sqlCASE_UNIT_S _
    & prmUNIT_3 _
    & sqlCASE_UNIT_B & "OTHER3_MNGSTATUS_CD  " _
    & sqlCASE_UNIT_E & "OTHER3_MNGSTATUS_CD" _
    & " FROM" _
    & " (SELECT PATIENT_NO" _
    & "{2} " _
    & " FROM MTT_SEARCH_RESULT" _
    & " WHERE USER_CD   = @USER_CD" _
    & "   AND SEARCH_NO = @SEARCH_NO" _
    & " GROUP BY PATIENT_NO" _
    & "{2}" _
    & " ) AS r" _
    & " LEFT JOIN MTI_LENDITM	AS ib" _
    & "	 ON r.PATIENT_NO		    = ib.PATIENT_NO" _
    & "									AND 0					    = ib.HSP_HISTORY_NO" _
    & "									AND 0					    = ib.CH_NO"

#End Region

#End Region


End Class
