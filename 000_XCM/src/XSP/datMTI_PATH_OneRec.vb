Namespace XSP

    ''' <summary>
    ''' （説明）MTI_PATH の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_PATH_OneRec

#Region "MTI_PATH の列"
        ''' <summary>
        ''' PATIENT_NO and HSP_HISTORY_NO place the row under one admission. delHsp deletes an
        ''' admission's path rows through a call given only these two values, so every CH_NO and
        ''' PATH_SERIAL_NO under that admission goes with it.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        Public CH_NO As Integer = 0
        Public PATH_SERIAL_NO As Integer = 0
        Public CHK_CD As String = Nothing
        Public DOCTOR_CD As String = Nothing
        ''' <summary>
        ''' An unset date reads as Date.MinValue, so code tests for a missing date by comparing with
        ''' Date.MinValue, as chkFinish does for admission dates.
        ''' </summary>
        Public END_DT As Date = Nothing
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        Public PATH_CD As String = Nothing
        Public REASON1_CD As String = Nothing
        Public REASON2_CD As String = Nothing
        Public REASON3_CD As String = Nothing
        Public REASON4_CD As String = Nothing
        Public REMARKS As String = Nothing
        Public START_DT As Date = Nothing
        Public TYPE_CD As String = Nothing
        Public VARIANCE_DAY As Date = Nothing
#End Region

    End Class

End Namespace
