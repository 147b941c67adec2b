Namespace XSP

    ''' <summary>
    ''' （説明）MTI_CARE の１レコードとマスタの名称
    ''' </summary>
    ''' <remarks>MTI_CARE の列は datMTI_CARE_OneRec から。名称も同名の Public フィールドで、NULL は既定値のまま</remarks>
    Public Class datMTI_CARE_PLUS_OneRec
        Inherits datMTI_CARE_OneRec

#Region "マスタ名称など"
        Public CARE_DIV_DSPORDER As Integer? = Nothing
        Public CARE_DIV_FIXED_CD As String = Nothing
        Public CARE_DIV_NM As String = Nothing
        Public CARE_DIV_RNM As String = Nothing
#End Region

    End Class

End Namespace
