Namespace XSP

    ''' <summary>
    ''' （説明）MTI_DISEASE の１レコードとマスタの名称
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_DISEASE_PLUS_OneRec

#Region "MTI_DISEASE の列"
        ''' <summary>
        ''' The first three fields use the same names and types as the fields of
        ''' datMTI_LENDITM_KeyRec, and DISEASE_SERIAL_NO is added after them. None of these fields
        ''' has a comparison or copy helper here, so a caller that needs a sortable key must copy
        ''' the values out itself.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        Public CH_NO As Integer = 0
        Public DISEASE_SERIAL_NO As Integer = 0
        Public AFTER_HSP_DISEASE_FLG As Integer = 0
        Public A_GRP_CD As String = Nothing
        Public B_GRP_CD As String = Nothing
        Public CAUSE_4DIGS_CD As String = Nothing
        Public CAUSE_4GRP_NM As String = Nothing
        Public CAUSE_4GRP_PTN As String = Nothing
        Public CAUSE_DEATH_GRP_CD As String = Nothing
        Public CAUSE_GRP_CD As String = Nothing
        Public CAUSE_GRP_NM As String = Nothing
        Public CAUSE_L_GRP_CD As String = Nothing
        ''' <summary>
        ''' In Visual Basic, "As Date = Nothing" gives Date.MinValue, not a null reference. A Date
        ''' can never be Nothing, so code that checks for "no date" on CNR_REG_EXTRACT_DT,
        ''' DIAGNOSIS_DT, END_DT, ONSET_DT and the other Date fields must compare with
        ''' Date.MinValue.
        ''' </summary>
        Public CNR_REG_EXTRACT_DT As Date = Nothing
        Public CNR_REG_STATUS_CD As String = Nothing
        Public C_GRP_CD As String = Nothing
        Public DATA_CAPTURE_DT As Date = Nothing
        ''' <summary>
        ''' Each Integer flag starts at 0, so a flag that was never set and a flag that holds 0 look
        ''' the same to a caller.
        ''' </summary>
        Public DEATH_CAUSE_FLG As Integer = 0
        Public DEATH_DISEASE_FLG As Integer = 0
        Public DEATH_GRP_CD As String = Nothing
        Public DIAGNOSIS_DT As Date = Nothing
        Public DIRECT_DEATH_CAUSE_FLG_V3 As Integer = 0
        Public DIRECT_DEATH_DISEASE_FLG As Integer = 0
        Public DISEASE As String = Nothing
        Public DISEASE_DIV As String = Nothing
        Public DISEASE_MED_RES_FLG1 As Integer = 0
        Public DISEASE_MED_RES_FLG2 As Integer = 0
        Public DISEASE_MNG_DIV As String = Nothing
        Public DISEASE_MNG_NO As Integer = 0
        Public DISEASE_OUTCOME_CD As String = Nothing
        Public END_DT As Date = Nothing
        Public GRP300_CD As String = Nothing
        Public HSP_CHANCE_DISEASE_FLG As Integer = 0
        Public HSP_DISEASE_CD As String = Nothing
        Public HSP_DISEASE_FLG As Integer = 0
        Public ICD10_CD As String = Nothing
        Public ICD9_ASST_GRP1_CD As String = Nothing
        Public ICD9_ASST_GRP2_CD As String = Nothing
        Public ICD9_ASST_GRP3_CD As String = Nothing
        Public ICD9_CD As String = Nothing
        Public ICD9_L_GRP_CD As String = Nothing
        Public ICD9_M_GRP_CD As String = Nothing
        Public ICDO_FORM_6DIGS_CD As String = Nothing
        Public ICDO_FORM_CD As String = Nothing
        Public ICDO_FORM_NM As String = Nothing
        Public ICDO_MNG_DIV As String = Nothing
        Public ICDO_MNG_NO As Integer = 0
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        Public L_GRP_CD As String = Nothing
        Public M_GRP_CD As String = Nothing
        Public NEW_REG_DT As Date = Nothing
        Public ONSET_DT As Date = Nothing
        Public PLURAL_GRP_CD As String = Nothing
        Public REMARKS1 As String = Nothing
        ''' <summary>
        ''' REMARKS2 is the only Double? column in this class, so it can hold Nothing and a missing
        ''' value stays apart from 0. datMTI_OPE_OneRec.REMARKS2 is a plain Double, so code that
        ''' moves a value between the two must handle the Nothing case.
        ''' </summary>
        Public REMARKS2 As Double? = Nothing
        Public SPECIMEN_NO As String = Nothing
        Public S_GRP_CD As String = Nothing
#End Region

#Region "マスタ名称など"
        ''' <summary>
        ''' DISEASE_DIV_DSPORDER is Integer?, so Nothing means "no order" and is distinct from order
        ''' 0. Sorting by this field needs a rule for Nothing.
        ''' </summary>
        Public DISEASE_DIV_DSPORDER As Integer? = Nothing
        ''' <summary>
        ''' This field and the two name fields below hold master values for the DISEASE_DIV code
        ''' above. Nothing in this class ties them to that code, so keeping them in step is left to
        ''' whatever fills the record.
        ''' </summary>
        Public DISEASE_DIV_FIXED_CD As String = Nothing
        Public DISEASE_DIV_NM As String = Nothing
        Public DISEASE_DIV_RNM As String = Nothing
#End Region

    End Class

End Namespace
