Namespace XSP

    ''' <summary>
    ''' （説明）MTM_DISEASE_FORM の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTM_DISEASE_FORM_OneRecAdd

#Region "MTM_DISEASE_FORM の列"
        Public MNG_DIV As String = Nothing
        Public MNG_NO As Integer = 0
        Public FORM6_CD As String = Nothing
        Public FORM_CD As String = Nothing
        Public FORM_ENGLISHNM As String = Nothing
        Public FORM_NM As String = Nothing
#End Region

    End Class

End Namespace
