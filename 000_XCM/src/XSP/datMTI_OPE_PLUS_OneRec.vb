Namespace XSP

    ''' <summary>
    ''' （説明）MTI_OPE の１レコードとマスタの名称
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_OPE_PLUS_OneRec

#Region "MTI_OPE の列"
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        Public CH_NO As Integer = 0
        Public OPE_SERIAL_NO As Integer = 0
        Public AFTER_OPE_CMPC_CHK As String = Nothing
        Public AFTER_OPE_DAYS As Integer = 0
        Public ANESTHESIA_DIV1 As String = Nothing
        Public ANESTHESIA_DIV2 As String = Nothing
        Public ANESTHESIA_TIME As String = Nothing
        Public ASA_PS_GRP_CD As String = Nothing
        Public ASST_DIV1 As String = Nothing
        Public ASST_DIV2 As String = Nothing
        Public BLEEDING_VOLUME As Integer = 0
        Public BLOOD_TRAN_VOLUME As Integer = 0
        Public DATA_CAPTURE_DT As Date = Nothing
        Public DIGS3_GRP_CD As String = Nothing
        Public END_DT As Date = Nothing
        Public END_TIME As String = Nothing
        Public HSP_OPE_CD As String = Nothing
        Public ICD9CM_CD As String = Nothing
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        Public L_GRP_CD As String = Nothing
        Public MNG_DIV As String = Nothing
        Public MNG_NO As Integer = 0
        Public M_GRP_CD As String = Nothing
        Public NEW_REG_DT As Date = Nothing
        Public OPE_AGE As Integer = 0
        Public OPE_COUNT_CD As String = Nothing
        Public OPE_DAY_AGE As Integer = 0
        Public OPE_DIV As String = Nothing
        Public OPE_DT As Date = Nothing
        Public OPE_MONTH_AGE As Integer = 0
        Public OPE_NM As String = Nothing
        Public OPE_PART_CD As String = Nothing
        Public OPE_REQUIRED_TIME As String = Nothing
        Public OPE_TIME As String = Nothing
        Public PLAN_EMERGENCY_CD As String = Nothing
        Public PRE_OPE_DAYS As Integer = 0
        Public REMARKS1 As String = Nothing
        Public REMARKS2 As Double = 0
        Public SCORE_CD As String = Nothing
        Public SPT_DISEASE_ICD10_CD As String = Nothing
        Public SPT_DISEASE_MNG_DIV1 As String = Nothing
        Public SPT_DISEASE_MNG_NO As Integer = 0
        Public SPT_DISEASE_NM As String = Nothing
        Public SPT_DISEASE_OUTCOME_CD As String = Nothing
        Public SPT_DISEASE_SERIAL_NO As Integer = 0
        Public TIME_OUT_FLG As Integer = 0
#End Region

#Region "マスタ名称など"
        Public ANESTHESIA_NM As String = Nothing
        Public OPE_COUNT As String = Nothing
        Public OPE_DIV_DSPORDER As Integer? = Nothing
        Public OPE_DIV_FIXED_CD As String = Nothing
        Public OPE_DIV_NM As String = Nothing
        Public OPE_DIV_RNM As String = Nothing
        Public OPE_PART As String = Nothing
#End Region

        ''' <summary>複製を返す</summary>
        Public Function Copy() As datMTI_OPE_PLUS_OneRec
            Return DirectCast(Me.MemberwiseClone(), datMTI_OPE_PLUS_OneRec)
        End Function

    End Class

End Namespace
