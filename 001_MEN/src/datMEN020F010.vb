' Plain data classes, each carrying one record of item storage status, clinical path detail,
' medical cost category, per-table record count, hospital-stay check data or group codes. None has
' methods or shared state, so callers set and read the public fields directly. Integer? and
' DateTime? fields keep a database null as Nothing, while plain value types fall back to 0 or
' DateTime.MinValue.
Option Explicit On
Option Strict On

''' <summary>
''' アイテムマスタ情報クラス
''' </summary>
Public NotInheritable Class datLenditmInfo
    Public PATIENT_NO As String
    ''' <summary>
    ''' In the sqlMEN010F070 MTI_LENDITM queries, HSP_HISTORY_NO and CH_NO of 0 and 0 mean patient
    ''' level, a positive stay number with CH_NO 0 a hospital stay, and both positive a CH record; 2
    ''' and 1 display as "2 - 1".
    ''' </summary>
    Public HSP_HISTORY_NO As Integer?
    Public CH_NO As Integer?
    ''' <summary>
    ''' The RECORD, SUMMARY and OTHER1 to OTHER3 groups match the prefixed MTI_LENDITM columns that
    ''' the sqlMEN010F070 item queries turn into five separate rows.
    ''' </summary>
    Public RECORD_COUNT As Integer?
    Public RECORD_RECEIPT_DT As DateTime?
    Public RECORD_RECIPIENT_CD As String
    Public RECORD_KEEPLCT_CD As String
    Public RECORD_ARG_STATUS_CD As String
    Public RECORD_MNGSTATUS_CD As String
    Public SUMMARY_COUNT As Integer?
    Public SUMMARY_RECEIPT_DT As DateTime?
    Public SUMMARY_KEEPLCT_CD As String
    Public SUMMARY_MAKER_CD As String
    Public SUMMARY_MNGSTATUS_CD As String
    Public OTHER1_COUNT As Integer?
    Public OTHER1_RECEIPT_DT As DateTime?
    Public OTHER1_KEEPLCT_CD As String
    Public OTHER1_MNGSTATUS_CD As String
    Public OTHER2_COUNT As Integer?
    Public OTHER2_RECEIPT_DT As DateTime?
    Public OTHER2_KEEPLCT_CD As String
    Public OTHER2_MNGSTATUS_CD As String
    Public OTHER3_COUNT As Integer?
    Public OTHER3_RECEIPT_DT As DateTime?
    Public OTHER3_KEEPLCT_CD As String
    Public OTHER3_MNGSTATUS_CD As String
    Public SUMMARY_APPROVAL_DT As DateTime?
    ''' <summary>
    ''' Fixed code and status name for each of the five groups, in the same order as the status code
    ''' fields above.
    ''' </summary>
    Public KARUTE_FIXED_CD1 As String
    Public KARUTE_MNGSTATUS_NM As String
    Public SUMMARY_FIXED_CD1 As String
    Public SUMMARY_MNGSTATUS_NM As String
    Public OTHER1_FIXED_CD1 As String
    Public OTHER1_MNGSTATUS_NM As String
    Public OTHER2_FIXED_CD1 As String
    Public OTHER2_MNGSTATUS_NM As String
    Public OTHER3_FIXED_CD1 As String
    Public OTHER3_MNGSTATUS_NM As String
    Public STAFF_NM As String
End Class
''' <summary>
''' 用法Ｍ_管理状況クリニカルパス詳細情報
''' </summary>
Public NotInheritable Class datMtiPathInfo
    Public PATIENT_NO As String
    Public HSP_HISTORY_NO As Integer?
    Public CH_NO As Integer?
    Public PATH_SERIAL_NO As Integer?
    Public PATH_CD As String 'マスタ.パスコード
    Public PATH_START_DT As DateTime?
    Public PATH_END_DT As DateTime?
    Public DOCTOR_CD As String
    Public VARIANCE_DAY As DateTime?
    Public CHK_CD As String  'マスタ.バリアンスチェック分類
    Public TYPE_CD As String 'マスタ.バリアンス種別
    ''' <summary>
    ''' Up to four reasons, each paired with the name field of the same number below.
    ''' </summary>
    Public REASON1_CD As String
    Public REASON2_CD As String
    Public REASON3_CD As String
    Public REASON4_CD As String
    Public REMARKS As String
    Public PATH_NM As String
    Public STAFF_NM As String
    Public VARIANCE_TYPE_NM As String
    Public VARIANCE_CHK_NM As String
    Public REASON1_NM As String
    Public REASON2_NM As String
    Public REASON3_NM As String
    Public REASON4_NM As String
    Public HSP_DT As DateTime?
    Public OUT_HSP_DT As DateTime?
    Public CH_START_DT As DateTime?
    Public CH_END_DT As DateTime?
End Class
''' <summary>
''' 用法Ｍ_医事用医療費分類マスタ情報
''' </summary>
Public NotInheritable Class dat_MedCcosttmInfo
    Public MED_COST_CD As String
    Public MED_COST_NM As String
    Public TOTAL_OBJECT_FLG As Integer
End Class
''' <summary>
''' 用法Ｍ_ＣＨレコード数情報
''' </summary>
Public NotInheritable Class dat_CHChkRecordCountInfo
    Public TABLENAME As String
    Public CNT As Integer
End Class
''' <summary>
''' 用法Ｍ_入院ＣＨ自動チェック情報
''' </summary>
Public NotInheritable Class dat_HspChAutoCheckInfo
    Public PATIENT_NO As String
    Public HSP_HISTORY_NO As Integer
    Public CH_NO As Integer
    Public HSP_FLG As Integer
    Public MAIN_DPM_FLG As Integer
    Public OUT_HSP_FLG As Integer
    Public FIXED_CD As String
    Public START_CNL_CD As String
    Public HSP_AIM_CD As String
    Public HSP_FORM_CD As String
    Public START_DT As DateTime
    ''' <summary>
    ''' Times are kept as strings apart from their dates, so START_DT and START_TIME are read
    ''' together.
    ''' </summary>
    Public START_TIME As String
    Public START_AGE As Integer
    Public START_MONTH_AGE As Integer
    Public START_DAY_AGE As Integer
    Public TAKE_AMBULANCE_CHK As String
    Public PLAN_EMERGENCY_CD As String
    Public STATURE As Double
    Public WEIGHT As Double
    Public TIME_OUT_FLG As Integer
    Public READMISSION_FLG As Integer
    ''' <summary>
    ''' These dates are plain DateTime, so an unset date reads as DateTime.MinValue and a
    ''' missing-date check compares with that value.
    ''' </summary>
    Public LAST_OUT_HSP_DT As DateTime
    Public LAST_SELF_OTHER_HSP_DIV As String
    Public DISEASE_READMISSION_FLG As Integer
    Public SAME_DISEASE_LAST_HSP_DT As DateTime
    Public END_DT As DateTime
    Public END_TIME As String
    Public END_AGE As Integer
    Public END_MONTH_AGE As Integer
    Public END_DAY_AGE As Integer
    Public END_CNL_CD As String
    Public END_OUTCOME_CD As String
    Public DEPT_CD As String
    Public WARD_CD As String
    Public DOCTOR_CD As String
    Public BYOREKI_NO As String
End Class
''' <summary>
''' All three group codes are strings here, unlike the Integer group codes of datMTM_EXTRACT_ITM.
''' </summary>
Public NotInheritable Class dat_MtmOpeNmDataCheckInfo
    Public L_GRP_CD As String
    Public M_GRP_CD As String
    Public DIGS3_GRP_CD As String
End Class
