Namespace XSP

    ''' <summary>
    ''' （説明）MTM_OPE_NM の１レコードとマスタの名称
    ''' </summary>
    ''' <remarks>MTM_OPE_NM の列は datMTM_OPE_NM_OneRec から。名称も同名の Public フィールドで、NULL は既定値のまま</remarks>
    Public Class datMTM_OPE_NM_PLUS_OneRec
        Inherits datMTM_OPE_NM_OneRec

#Region "マスタ名称など"
        Public L_GRP_NM As String = Nothing
        Public M_GRP_NM As String = Nothing
        Public OPE_3DIGS_GRP_NM As String = Nothing
        Public RECEIPT_CD As String = Nothing
#End Region

    End Class

End Namespace
