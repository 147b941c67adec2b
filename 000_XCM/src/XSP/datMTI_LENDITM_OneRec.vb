Namespace XSP

    ''' <summary>
    ''' （説明）MTI_LENDITM の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_LENDITM_OneRec

#Region "MTI_LENDITM の列"
        ''' <summary>
        ''' These three fields have the same names and types as datMTI_LENDITM_KeyRec. This class
        ''' has no helper that builds that key, so a caller copies the three values itself.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        Public CH_NO As Integer = 0
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        ''' <summary>
        ''' The OTHER1, OTHER2 and OTHER3 groups are parallel. Each has a COUNT, a KEEPLCT_CD, a
        ''' MNGSTATUS_CD and a RECEIPT_DT, so a change to one group's shape usually applies to all
        ''' three.
        ''' </summary>
        Public OTHER1_COUNT As Integer = 0
        Public OTHER1_KEEPLCT_CD As String = Nothing
        Public OTHER1_MNGSTATUS_CD As String = Nothing
        ''' <summary>
        ''' Each *_RECEIPT_DT field is Date.MinValue until a value is read, so "not received" has to
        ''' be tested against Date.MinValue.
        ''' </summary>
        Public OTHER1_RECEIPT_DT As Date = Nothing
        Public OTHER2_COUNT As Integer = 0
        Public OTHER2_KEEPLCT_CD As String = Nothing
        Public OTHER2_MNGSTATUS_CD As String = Nothing
        Public OTHER2_RECEIPT_DT As Date = Nothing
        Public OTHER3_COUNT As Integer = 0
        Public OTHER3_KEEPLCT_CD As String = Nothing
        Public OTHER3_MNGSTATUS_CD As String = Nothing
        Public OTHER3_RECEIPT_DT As Date = Nothing
        ''' <summary>
        ''' The RECORD group has the same four fields as the OTHER groups, plus RECORD_ARG_STATUS_CD
        ''' and RECORD_RECIPIENT_CD.
        ''' </summary>
        Public RECORD_ARG_STATUS_CD As String = Nothing
        Public RECORD_COUNT As Integer = 0
        Public RECORD_KEEPLCT_CD As String = Nothing
        Public RECORD_MNGSTATUS_CD As String = Nothing
        Public RECORD_RECEIPT_DT As Date = Nothing
        Public RECORD_RECIPIENT_CD As String = Nothing
        ''' <summary>
        ''' The SUMMARY group adds SUMMARY_APPROVAL_DT and SUMMARY_MAKER_CD to the four common
        ''' fields.
        ''' </summary>
        Public SUMMARY_APPROVAL_DT As Date = Nothing
        Public SUMMARY_COUNT As Integer = 0
        Public SUMMARY_KEEPLCT_CD As String = Nothing
        Public SUMMARY_MAKER_CD As String = Nothing
        Public SUMMARY_MNGSTATUS_CD As String = Nothing
        Public SUMMARY_RECEIPT_DT As Date = Nothing
#End Region

    End Class

End Namespace
