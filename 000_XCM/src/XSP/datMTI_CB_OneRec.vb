Namespace XSP

    ''' <summary>
    ''' （説明）MTI_CB の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_CB_OneRec

#Region "MTI_CB の列"
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        Public CH_NO As Integer = 0
        ''' <summary>
        ''' BLEEDING_VOLUME is the only nullable numeric field here, so it alone can be without a
        ''' value. Every other Integer in this record reads 0 when its column is NULL.
        ''' </summary>
        Public BLEEDING_VOLUME As Integer? = Nothing
        Public CAESAREAN_OPE_CD As String = Nothing
        Public CB_AGE As Integer = 0
        ''' <summary>
        ''' CB_CHK1 to CB_CHK3 are Integers here, whereas the _CHK fields in datMTI_CB_SB_OneRec and
        ''' datMTI_CH_OneRec are Strings. Values cannot move between them without a conversion.
        ''' </summary>
        Public CB_CHK1 As Integer = 0
        Public CB_CHK2 As Integer = 0
        Public CB_CHK3 As Integer = 0
        Public CB_DIV1 As String = Nothing
        Public CB_DIV2 As String = Nothing
        Public CB_DIV3 As String = Nothing
        Public CB_DIV4 As String = Nothing
        Public CB_DT As Date = Nothing
        Public CB_MONTH_AGE As Integer = 0
        Public CHD_COUNT As Integer = 0
        Public DATA_CAPTURE_DT As Date = Nothing
        Public GESTATIONAL_DAY_COUNT As Integer = 0
        Public GESTATIONAL_WEEK_COUNT As Integer = 0
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        Public MISCARRIAGE As Integer = 0
        Public NEW_REG_DT As Date = Nothing
        Public PREMATURE_BIRTH As Integer = 0
        Public REMARKS As String = Nothing
#End Region

    End Class

End Namespace
