Namespace XSP

    ''' <summary>
    ''' （説明）MTM_OPE_NM の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTM_OPE_NM_OneRec

#Region "MTM_OPE_NM の列"
        Public MNG_DIV As String = Nothing
        Public MNG_NO As Integer = 0
        ''' <summary>
        ''' DIGS3_GRP_CD and HSP_OPE_CD also appear under the same names in datMTI_TEST_OneRec.
        ''' </summary>
        Public DIGS3_GRP_CD As String = Nothing
        ''' <summary>
        ''' As in datMTM_DISEASE_OneRec, the five display flags and NONDSP_FLG read NULL as 0. The
        ''' names for L_GRP_CD and M_GRP_CD are added in datMTM_OPE_NM_PLUS_OneRec.
        ''' </summary>
        Public DSP_GRP1_FLG As Integer = 0
        Public DSP_GRP2_FLG As Integer = 0
        Public DSP_GRP3_FLG As Integer = 0
        Public DSP_GRP4_FLG As Integer = 0
        Public DSP_GRP5_FLG As Integer = 0
        Public HSP_OPE_CD As String = Nothing
        Public ICD9CM1_CD As String = Nothing
        Public K_CD As String = Nothing
        Public L_GRP_CD As String = Nothing
        Public M_GRP_CD As String = Nothing
        Public NONDSP_FLG As Integer = 0
        Public OPE_KANJI As String = Nothing
        Public OPE_KNM As String = Nothing
#End Region

    End Class

End Namespace
