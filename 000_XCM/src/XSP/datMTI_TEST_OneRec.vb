Namespace XSP

    ''' <summary>
    ''' （説明）MTI_TEST の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_TEST_OneRec

#Region "MTI_TEST の列"
        ''' <summary>
        ''' The first four fields identify the row. delHsp removes test rows by patient and
        ''' admission alone, so all CH_NO and TEST_SERIAL_NO values under one admission are deleted
        ''' together.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        Public CH_NO As Integer = 0
        Public TEST_SERIAL_NO As Integer = 0
        Public ASST_DIV As String = Nothing
        Public DATA_CAPTURE_DT As Date = Nothing
        Public DIGS3_GRP_CD As String = Nothing
        Public HSP_OPE_CD As String = Nothing
        Public ICD9CM_CD As String = Nothing
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        Public L_GRP_CD As String = Nothing
        Public MNG_DIV As String = Nothing
        Public MNG_NO As Integer = 0
        Public M_GRP_CD As String = Nothing
        Public NEW_REG_DT As Date = Nothing
        Public REMARKS1 As String = Nothing
        ''' <summary>
        ''' Unlike the Integer fields, this nullable Double keeps a missing value as Nothing, so a
        ''' missing value can be told apart from a stored zero. Check HasValue before reading it.
        ''' </summary>
        Public REMARKS2 As Double? = Nothing
        Public SCORE_CD As String = Nothing
        Public TEST_DIV As String = Nothing
        Public TEST_DT As Date = Nothing
        Public TEST_NM As String = Nothing
#End Region

    End Class

End Namespace
