Namespace XSP

    ''' <summary>
    ''' （説明）MTM_DISEASE の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTM_DISEASE_OneRec

#Region "MTM_DISEASE の列"
        Public ICD10_CD As String = Nothing
        ''' <summary>
        ''' MNG_DIV and MNG_NO also appear in the MTM_DISEASE_FORM and MTI_TEST records. The group
        ''' codes below are the ones that datMTM_DISEASE_PLUS_OneRec pairs with names.
        ''' </summary>
        Public MNG_DIV As String = Nothing
        Public MNG_NO As Integer = 0
        Public A_GRP_CD As String = Nothing
        Public B_GRP_CD As String = Nothing
        Public C_GRP_CD As String = Nothing
        Public DEATH_GRP_CD As String = Nothing
        Public DISEASE_KNM As String = Nothing
        Public DISEASE_NM As String = Nothing
        ''' <summary>
        ''' The display flags and NONDSP_FLG are Integers, so a NULL column reads as 0 and cannot be
        ''' told apart from a stored 0.
        ''' </summary>
        Public DSP_GRP1_FLG As Integer = 0
        Public DSP_GRP2_FLG As Integer = 0
        Public DSP_GRP3_FLG As Integer = 0
        Public DSP_GRP4_FLG As Integer = 0
        Public DSP_GRP5_FLG As Integer = 0
        Public GRP300_CD As String = Nothing
        Public HSP_DISEASE_CD As String = Nothing
        Public ICD10_PLURAL_GRP_CD As String = Nothing
        Public L_GRP_CD As String = Nothing
        Public M_GRP_CD As String = Nothing
        Public NONDSP_FLG As Integer = 0
        Public S_GRP_CD As String = Nothing
        ''' <summary>
        ''' RECEIPT_CD is on this base record, while the operation master adds it only in its PLUS
        ''' subclass.
        ''' </summary>
        Public RECEIPT_CD As String = Nothing
        Public DISEASE_EXCHANGE_CD As String = Nothing
#End Region

    End Class

End Namespace
