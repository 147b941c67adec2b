Option Explicit On
Option Strict On

''' <summary>
''' MEN010F070 アイテムマスタSQL文・パラメータ定義
''' </summary>
Public NotInheritable Class sqlMEN010F070

#Region "SELECT分用定数"
    ''' <summary>アイテムコード(LENDITEM_CD)</summary>
    Public Const itmLENDITEM_CD As String = "LENDITEM_CD"
    ''' <summary>アイテム略称名(LENDITEM_RNM)</summary>
    Public Const itmLENDITEM_RNM As String = "LENDITEM_RNM"
    ''' <summary>ステータスコード(MNGSTATUS_CD)</summary>
    Public Const itmMNGSTATUS_CD As String = "MNGSTATUS_CD"
    ''' <summary>状況略称名(MNGSTATUS1_RNM)</summary>
    Public Const itmMNGSTATUS1_RNM As String = "MNGSTATUS1_RNM"
    ''' <summary>色Ｒコード(COLOR_CD_R)</summary>
    Public Const itmCOLOR_CD_R As String = "COLOR_CD_R"
    ''' <summary>色Ｇコード(COLOR_CD_G)</summary>
    Public Const itmCOLOR_CD_G As String = "COLOR_CD_G"
    ''' <summary>色Ｂコード(COLOR_CD_B)</summary>
    Public Const itmCOLOR_CD_B As String = "COLOR_CD_B"
    ''' <summary>入院_履歴番号(HSP_HISTORY_NO)</summary>
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"
    ''' <summary>ＣＨ_番号(CH_NO)</summary>
    Public Const itmCH_NO As String = "CH_NO"
    ''' <summary>表示用_履歴番号(HISTORY_NO)</summary>
    Public Const itmHISTORY_NO As String = "HISTORY_NO"
    ''' <summary>用法Ｍ_部門コード(DEPT_CD)</summary>
    Public Const itmDEPT_CD As String = "DEPT_CD"
    ''' <summary>部門略称名(DEPT_RNM)</summary>
    Public Const itmDEPT_RNM As String = "DEPT_RNM"
    ''' <summary>用法Ｍ_医事用マル書きコード２(BYOREKI_NO)</summary>
    Public Const itmBYOREKI_NO As String = "BYOREKI_NO"
    ''' <summary>用法Ｍ_管理状況クリニカルパス_開始日(START_DT)</summary>
    Public Const itmSTART_DT As String = "START_DT"
    ''' <summary>用法Ｍ_管理状況クリニカルパス_終了日(END_DT)</summary>
    Public Const itmEND_DT As String = "END_DT"
    ''' <summary>用法Ｍ_管理状況クリニカルパス_主治医表示コード(DOCTOR_CD)</summary>
    Public Const itmDOCTOR_CD As String = "DOCTOR_CD"
    ''' <summary>主治医略称名(DOCTOR_NM)</summary>
    Public Const itmDOCTOR_NM As String = "DOCTOR_NM"
    ''' <summary>用法Ｍ_収納状況_収納日(RECEIPT_DT)</summary>
    Public Const itmRECEIPT_DT As String = "RECEIPT_DT"
    ''' <summary>格納場所コード(KEEPLCT_CD)</summary>
    Public Const itmKEEPLCT_CD As String = "KEEPLCT_CD"
    ''' <summary>格納場所略称名(KEEPLCT_RNM)</summary>
    Public Const itmKEEPLCT_RNM As String = "KEEPLCT_RNM"
    ''' <summary>用法Ｍ_収納状況記録_状況コード(ARG_STATUS_CD)</summary>
    Public Const itmARG_STATUS_CD As String = "ARG_STATUS_CD"
    ''' <summary>記録状況略称名(ARG_STATUS_RNM)</summary>
    Public Const itmARG_STATUS_RNM As String = "ARG_STATUS_RNM"
    ''' <summary>サマリ作成者コード(SUMMARY_MAKER_CD)</summary>
    Public Const itmSUMMARY_MAKER_CD As String = "SUMMARY_MAKER_CD"
    ''' <summary>サマリ作成者略称名(SUMMARY_MAKER_NM)</summary>
    Public Const itmSUMMARY_MAKER_NM As String = "SUMMARY_MAKER_NM"
    ''' <summary>用法Ｍ_入退院サマリ_承認日(SUMMARY_APPROVAL_DT)</summary>
    Public Const itmSUMMARY_APPROVAL_DT As String = "SUMMARY_APPROVAL_DT"
#End Region

#Region "パラメータ定数"
    ''' <summary>患者番号(@PATIENT_NO)</summary>
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    ''' <summary>アイテムコード01(@LENDITEM_CD1)</summary>
    Public Const prmLENDITEM_CD1 As String = "@LENDITEM_CD1"
    ''' <summary>アイテムコード02(@LENDITEM_CD2)</summary>
    Public Const prmLENDITEM_CD2 As String = "@LENDITEM_CD2"
    ''' <summary>アイテムコード03(@LENDITEM_CD3)</summary>
    Public Const prmLENDITEM_CD3 As String = "@LENDITEM_CD3"
    ''' <summary>アイテムコード04(@LENDITEM_CD4)</summary>
    Public Const prmLENDITEM_CD4 As String = "@LENDITEM_CD4"
    ''' <summary>アイテムコード05(@LENDITEM_CD5)</summary>
    Public Const prmLENDITEM_CD5 As String = "@LENDITEM_CD5"
#End Region

#Region "アイテムマスタSELECT文"
    ''' <summary>
    ''' アイテムマスタを取得
    ''' </summary>
    Public Const sqlSelLendItm As String = _
                        "SELECT " _
                      & " LI.PATIENT_NO, " _
                      & " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, " _
                      & " LI.BYOREKI_NO, " _
                      & " LI.DEPT_CD, " _
                      & " DEP.DEPT_RNM, " _
                      & " LI.START_DT, " _
                      & " LI.END_DT, " _
                      & " LI.DOCTOR_CD, " _
                      & " STF.STAFF_NM AS DOCTOR_NM, " _
                      & " LI.RECEIPT_DT, " _
                      & " LI.LENDITEM_CD, " _
                      & " LIM.LENDITEM_RNM, " _
                      & " LI.MNGSTATUS_CD, " _
                      & " LIMS.MNGSTATUS1_RNM, " _
                      & " LI.ARG_STATUS_CD, " _
                      & " LIAS.ARG_STATUS_RNM, " _
                      & " LI.KEEPLCT_CD, " _
                      & " LIKL.KEEPLCT_RNM, " _
                      & " SUMMARY_MAKER_CD, " _
                      & " STFS.STAFF_NM AS SUMMARY_MAKER_NM, " _
                      & " LI.SUMMARY_APPROVAL_DT, " _
                      & " LI.HSP_HISTORY_NO, " _
                      & " LI.CH_NO " _
                      & "FROM ("

    ''' <summary>
    ''' アイテムマスタを取得_JOIN部分
    ''' </summary>
    Public Const sqlSel_Join As String = _
                        " LEFT JOIN MTM_DEPT DEP " _
                      & " ON " _
                      & " LI.DEPT_CD = DEP.DEPT_CD" _
                      & " LEFT JOIN XTM_STAFF STF " _
                      & " ON " _
                      & " LI.DOCTOR_CD = STF.STAFF_CD" _
                      & " LEFT JOIN XTM_STAFF STFS " _
                      & " ON " _
                      & " LI.SUMMARY_MAKER_CD = STFS.STAFF_CD" _
                      & " LEFT JOIN MTM_LENDITEM LIM " _
                      & " ON " _
                      & " LI.LENDITEM_CD = LIM.LENDITEM_CD" _
                      & " LEFT JOIN MTM_LENDITEM_MNGSTATUS LIMS " _
                      & " ON " _
                      & " LI.LENDITEM_CD = LIMS.LENDITEM_CD " _
                      & " AND LI.MNGSTATUS_CD = LIMS.MNGSTATUS_CD" _
                      & " LEFT JOIN MTM_LENDITEM_ARG_STATUS LIAS " _
                      & " ON " _
                      & " LI.LENDITEM_CD = LIAS.LENDITEM_CD " _
                      & " AND LI.ARG_STATUS_CD = LIAS.ARG_STATUS_CD" _
                      & " LEFT JOIN MTM_LENDITEM_KEEPLCT LIKL " _
                      & " ON " _
                      & " LI.LENDITEM_CD = LIKL.LENDITEM_CD " _
                      & " AND LI.KEEPLCT_CD = LIKL.KEEPLCT_CD" _
                      & " WHERE LI.PATIENT_NO = @PATIENT_NO" _
                      & " ORDER BY LI.HSP_HISTORY_NO DESC, LI.LENDITEM_CD, LI.CH_NO DESC"

#End Region

#Region "貸出SELECT文"
    ''' <summary>
    ''' 貸出を取得
    ''' </summary>
    Public Const sqlSelLend As String = _
                        "SELECT " _
                      & " LI.PATIENT_NO, " _
                      & " L.SLIP_CD, " _
                      & " CONVERT(varchar, LI.HSP_HISTORY_NO) + ' - ' + CONVERT(varchar, LI.CH_NO) AS HISTORY_NO, " _
                      & " LI.BYOREKI_NO, " _
                      & " LI.LENDITEM_CD, " _
                      & " LIM.LENDITEM_RNM, " _
                      & " L.LENDAIM_CD, " _
                      & " LA.LENDAIM_RNM, " _
                      & " L.LCT_CD, " _
                      & " LIL.LCT_RNM, " _
                      & " CASE WHEN L.ISSUE_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, L.ISSUE_DT, 111) " _
                      & " END AS ISSUE_DT, " _
                      & " CASE WHEN L.EXPECTBACK_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, L.EXPECTBACK_DT, 111) " _
                      & " END AS EXPECTBACK_DT, " _
                      & " CASE WHEN L.URGEDBACK_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, L.URGEDBACK_DT, 111) " _
                      & " END AS URGEDBACK_DT, " _
                      & " L.BORROWER_DIV, " _
                      & " STD.STAFFDIV_RNM AS BORROWER_DIV_RNM, " _
                      & " L.BORROWER_CD, " _
                      & " L.BORROWER_NM " _
                      & "FROM ("


    ''' <summary>
    ''' アイテムマスタ(貸出あり)を取得_JOIN部分
    ''' </summary>
    Public Const sqlSelLend_Join As String = _
                       " INNER JOIN MTI_LEND L " _
           & " ON " _
           & " LI.PATIENT_NO = L.PATIENT_NO " _
           & " AND LI.HSP_HISTORY_NO = L.HSP_HISTORY_NO " _
           & " AND LI.CH_NO = L.CH_NO " _
           & " AND LI.LENDITEM_CD = L.LENDITEM_CD" _
           & " INNER JOIN ( " _
           & " SELECT " _
           & " PATIENT_NO, " _
           & " HSP_HISTORY_NO, " _
           & " CH_NO, " _
           & " LENDITEM_CD, " _
           & " MAX(LENDSERIAL_NO) AS LENDSERIAL_NO " _
           & " FROM MTI_LEND " _
           & " GROUP BY PATIENT_NO, HSP_HISTORY_NO, CH_NO, LENDITEM_CD" _
           & " ) LS " _
           & " ON " _
           & " L.PATIENT_NO = LS.PATIENT_NO " _
           & " AND L.HSP_HISTORY_NO = LS.HSP_HISTORY_NO " _
           & " AND L.CH_NO = LS.CH_NO " _
           & " AND L.LENDITEM_CD = LS.LENDITEM_CD " _
           & " AND L.LENDSERIAL_NO = LS.LENDSERIAL_NO" _
           & " LEFT JOIN MTM_LENDITEM LIM " _
           & " ON " _
           & " L.LENDITEM_CD = LIM.LENDITEM_CD" _
           & " LEFT JOIN MTM_LENDAIM LA " _
           & " ON " _
           & " L.LENDAIM_CD = LA.LENDAIM_CD" _
           & " LEFT JOIN MTM_LENDITEM_LCT LIL " _
           & " ON " _
           & " L.LCT_CD = LIL.LCT_CD" _
           & " LEFT JOIN XTM_STAFFDIV STD " _
           & " ON " _
           & " L.BORROWER_DIV = STD.STAFFDIV_CD" _
           & " WHERE LI.PATIENT_NO = @PATIENT_NO" _
           & " AND L.BACK_DT IS NULL" _
           & " ORDER BY L.SLIP_CD, LI.LENDITEM_CD, LI.HSP_HISTORY_NO DESC, LI.CH_NO DESC"

#End Region

#Region "貸出アイテム用SELECT文"
    ''' <summary>
    ''' 貸出アイテムを取得01
    ''' </summary>
    Public Const sqlSelLendItm1 As String = _
                        "SELECT " _
                      & " LIS.PATIENT_NO, " _
                      & " LIS.HSP_HISTORY_NO, " _
                      & " LIS.CH_NO, " _
                      & " @LENDITEM_CD1 AS LENDITEM_CD, " _
                      & " CASE WHEN RECORD_RECEIPT_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, RECORD_RECEIPT_DT, 111) " _
                      & " END AS RECEIPT_DT, " _
                      & " RECORD_MNGSTATUS_CD AS MNGSTATUS_CD, " _
                      & " RECORD_KEEPLCT_CD AS KEEPLCT_CD, " _
                      & " RECORD_ARG_STATUS_CD AS ARG_STATUS_CD, " _
                      & " RECORD_RECIPIENT_CD AS RECIPIENT_CD, " _
                      & " '' AS SUMMARY_MAKER_CD, " _
                      & " '' AS SUMMARY_APPROVAL_DT, " _
                      & " TR.BYOREKI_NO, " _
                      & " TR.DEPT_CD, " _
                      & " CASE WHEN TR.START_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
                      & " END AS START_DT, " _
                      & " CASE WHEN TR.END_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
                      & " END AS END_DT, " _
                      & " TR.DOCTOR_CD " _
                      & "FROM MTI_LENDITM LIS"

    ''' <summary>
    ''' 貸出アイテムを取得02
    ''' </summary>
    Public Const sqlSelLendItm2 As String = _
                        "SELECT " _
                      & " LIS.PATIENT_NO, " _
                      & " LIS.HSP_HISTORY_NO, " _
                      & " LIS.CH_NO, " _
                      & " @LENDITEM_CD2 AS LENDITEM_CD, " _
                      & " CASE WHEN SUMMARY_RECEIPT_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, SUMMARY_RECEIPT_DT, 111) " _
                      & " END AS RECEIPT_DT, " _
                      & " SUMMARY_MNGSTATUS_CD AS MNGSTATUS_CD, " _
                      & " SUMMARY_KEEPLCT_CD AS KEEPLCT_CD, " _
                      & " '' AS ARG_STATUS_CD, " _
                      & " '' AS RECIPIENT_CD, " _
                      & " SUMMARY_MAKER_CD, " _
                      & " CASE WHEN SUMMARY_APPROVAL_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, SUMMARY_APPROVAL_DT, 111) " _
                      & "  END AS SUMMARY_APPROVAL_DT, " _
                      & " TR.BYOREKI_NO, " _
                      & " TR.DEPT_CD, " _
                      & " CASE WHEN TR.START_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
                      & " END AS START_DT, " _
                      & " CASE WHEN TR.END_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
                      & " END AS END_DT, " _
                      & " TR.DOCTOR_CD " _
                      & " FROM MTI_LENDITM LIS"

    ''' <summary>
    ''' 貸出アイテムを取得03
    ''' </summary>
    Public Const sqlSelLendItm3 As String = _
                        "SELECT " _
                      & " LIS.PATIENT_NO, " _
                      & " LIS.HSP_HISTORY_NO, " _
                      & " LIS.CH_NO, " _
                      & " @LENDITEM_CD3 AS LENDITEM_CD, " _
                      & " CASE WHEN OTHER1_RECEIPT_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, OTHER1_RECEIPT_DT, 111) " _
                      & " END AS RECEIPT_DT, " _
                      & " OTHER1_MNGSTATUS_CD AS MNGSTATUS_CD, " _
                      & " OTHER1_KEEPLCT_CD AS KEEPLCT_CD, " _
                      & " '' AS ARG_STATUS_CD, " _
                      & " '' AS RECIPIENT_CD, " _
                      & " '' AS SUMMARY_MAKER_CD, " _
                      & " '' AS SUMMARY_APPROVAL_DT, " _
                      & " TR.BYOREKI_NO, " _
                      & " TR.DEPT_CD, " _
                      & " CASE WHEN TR.START_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
                      & " END AS START_DT, " _
                      & " CASE WHEN TR.END_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
                      & " END AS END_DT, " _
                      & " TR.DOCTOR_CD" _
                      & " FROM MTI_LENDITM LIS"

    ''' <summary>
    ''' 貸出アイテムを取得04
    ''' </summary>
    Public Const sqlSelLendItm4 As String = _
                        "SELECT " _
                      & " LIS.PATIENT_NO, " _
                      & " LIS.HSP_HISTORY_NO, " _
                      & " LIS.CH_NO, " _
                      & " @LENDITEM_CD4 AS LENDITEM_CD, " _
                      & " CASE WHEN OTHER2_RECEIPT_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, OTHER2_RECEIPT_DT, 111) " _
                      & " END AS RECEIPT_DT, " _
                      & " OTHER2_MNGSTATUS_CD AS MNGSTATUS_CD, " _
                      & " OTHER2_KEEPLCT_CD AS KEEPLCT_CD, " _
                      & " '' AS ARG_STATUS_CD, " _
                      & " '' AS RECIPIENT_CD, " _
                      & " '' AS SUMMARY_MAKER_CD, " _
                      & " '' AS SUMMARY_APPROVAL_DT, " _
                      & " TR.BYOREKI_NO, " _
                      & " TR.DEPT_CD, " _
                      & " CASE WHEN TR.START_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
                      & " END AS START_DT, " _
                      & " CASE WHEN TR.END_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
                      & " END AS END_DT, " _
                      & " TR.DOCTOR_CD" _
                      & " FROM MTI_LENDITM LIS"

    ''' <summary>
    ''' 貸出アイテムを取得05
    ''' </summary>
    Public Const sqlSelLendItm5 As String = _
                        "SELECT " _
                      & " LIS.PATIENT_NO, " _
                      & " LIS.HSP_HISTORY_NO, " _
                      & " LIS.CH_NO, " _
                      & " @LENDITEM_CD5 AS LENDITEM_CD, " _
                      & " CASE WHEN OTHER3_RECEIPT_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, OTHER3_RECEIPT_DT, 111) " _
                      & " END AS RECEIPT_DT, " _
                      & " OTHER3_MNGSTATUS_CD AS MNGSTATUS_CD, " _
                      & " OTHER3_KEEPLCT_CD AS KEEPLCT_CD, " _
                      & " '' AS ARG_STATUS_CD, " _
                      & " '' AS RECIPIENT_CD, " _
                      & " '' AS SUMMARY_MAKER_CD, " _
                      & " '' AS SUMMARY_APPROVAL_DT, " _
                      & " TR.BYOREKI_NO, " _
                      & " TR.DEPT_CD, " _
                      & " CASE WHEN TR.START_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, TR.START_DT, 111) " _
                      & " END AS START_DT, " _
                      & " CASE WHEN TR.END_DT IS NULL " _
                      & "  THEN '' " _
                      & "  ELSE CONVERT(varchar, TR.END_DT, 111) " _
                      & " END AS END_DT, " _
                      & " TR.DOCTOR_CD" _
                      & " FROM MTI_LENDITM LIS"

    ''' <summary>
    ''' 貸出アイテムを取得_UNION ALL部分
    ''' </summary>
    Public Const sqlSelUnion_All As String = _
                        " UNION ALL "

    ''' <summary>
    ''' 貸出アイテムを取得_PATIENTJOIN部分
    ''' </summary>
    Public Const sqlSel_PATIENT As String = _
                        " LEFT JOIN ( " _
                      & " SELECT " _
                      & "   PATIENT_NO, " _
                      & "   '' AS BYOREKI_NO, " _
                      & "   '' AS DEPT_CD, " _
                      & "   '' AS START_DT, " _
                      & "   '' AS END_DT, " _
                      & "   '' AS DOCTOR_CD, " _
                      & "   HSP_HISTORY_NO, " _
                      & "   CH_NO " _
                      & " FROM MTI_LENDITM" _
                      & " ) TR " _
                      & " ON " _
                      & " LIS.PATIENT_NO = TR.PATIENT_NO " _
                      & " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO " _
                      & " AND LIS.CH_NO = TR.CH_NO " _
                      & "WHERE LIS.HSP_HISTORY_NO = 0 " _
                      & "  AND LIS.CH_NO = 0 " _
                      & "  AND TR.HSP_HISTORY_NO = 0 " _
                      & "  AND TR.CH_NO = 0"

    ''' <summary>
    ''' 貸出アイテムを取得_HSPJOIN部分
    ''' </summary>
    Public Const sqlSel_HSP As String = _
                        " LEFT JOIN ( " _
                      & " SELECT " _
                      & "   PATIENT_NO, " _
                      & "   BYOREKI_NO, " _
                      & "   DEPT_CD, " _
                      & "   HSP_DT AS START_DT, " _
                      & "   OUT_HSP_DT AS END_DT, " _
                      & "   DOCTOR_CD, " _
                      & "   HSP_HISTORY_NO, " _
                      & "   0 AS CH_NO " _
                      & " FROM MTI_HSP" _
                      & " ) TR " _
                      & " ON " _
                      & " LIS.PATIENT_NO = TR.PATIENT_NO " _
                      & " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO" _
                      & " WHERE" _
                      & " LIS.HSP_HISTORY_NO > 0 " _
                      & "  AND LIS.CH_NO = 0 " _
                      & "  AND TR.HSP_HISTORY_NO > 0 " _
                      & "  AND TR.CH_NO = 0"

    ''' <summary>
    ''' 貸出アイテムを取得_CHJOIN部分
    ''' </summary>
    Public Const sqlSel_CH As String = _
                        " LEFT JOIN ( " _
                     & " SELECT " _
                     & "   PATIENT_NO, " _
                     & "   BYOREKI_NO, " _
                     & "   DEPT_CD, " _
                     & "   START_DT, " _
                     & "   END_DT, " _
                     & "   DOCTOR_CD, " _
                     & "   HSP_HISTORY_NO, " _
                     & "   CH_NO " _
                     & " FROM MTI_CH" _
                     & " ) TR " _
                     & " ON " _
                     & " LIS.PATIENT_NO = TR.PATIENT_NO " _
                     & " AND LIS.HSP_HISTORY_NO = TR.HSP_HISTORY_NO " _
                     & " AND LIS.CH_NO = TR.CH_NO" _
                     & " WHERE" _
                     & " LIS.HSP_HISTORY_NO > 0 " _
                     & "  AND LIS.CH_NO > 0 " _
                     & "  AND TR.HSP_HISTORY_NO > 0 " _
                     & "  AND TR.CH_NO > 0"
    ''' <summary>
    ''' 貸出アイテムを取得_UNION_END
    ''' </summary>
    Public Const sqlSelEnd As String = _
                        " ) LI"

#End Region

End Class
