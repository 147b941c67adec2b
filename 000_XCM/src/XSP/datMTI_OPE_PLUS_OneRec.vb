Namespace XSP

    ''' <summary>
    ''' （説明）MTI_OPE の１レコードとマスタの名称
    ''' </summary>
    ''' <remarks>MTI_OPE の列は datMTI_OPE_OneRec から。名称も同名の Public フィールドで、NULL は既定値のまま</remarks>
    Public Class datMTI_OPE_PLUS_OneRec
        Inherits datMTI_OPE_OneRec

#Region "マスタ名称など"
        ''' <summary>
        ''' These names belong to codes in the inherited MTI_OPE fields, and each stays Nothing
        ''' until set.
        ''' </summary>
        Public ANESTHESIA_NM As String = Nothing
        Public OPE_COUNT As String = Nothing
        ''' <summary>
        ''' OPE_DIV_DSPORDER is Integer?, so Nothing means "no display order", which is distinct
        ''' from 0.
        ''' </summary>
        Public OPE_DIV_DSPORDER As Integer? = Nothing
        Public OPE_DIV_FIXED_CD As String = Nothing
        Public OPE_DIV_NM As String = Nothing
        Public OPE_DIV_RNM As String = Nothing
        Public OPE_PART As String = Nothing
#End Region

    End Class

End Namespace
