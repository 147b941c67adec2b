Namespace XSP

    ''' <summary>
    ''' （説明）MTM_DISEASE の１レコードとマスタの名称
    ''' </summary>
    ''' <remarks>MTM_DISEASE の列は datMTM_DISEASE_OneRec から。名称も同名の Public フィールドで、NULL は既定値のまま</remarks>
    Public Class datMTM_DISEASE_PLUS_OneRec
        Inherits datMTM_DISEASE_OneRec

#Region "分類の名称 (MTM_DISEASE_GRP)"
        ''' <summary>
        ''' Each name pairs with the inherited code of the same prefix, such as L_GRP_NM with
        ''' L_GRP_CD, GRP300_NM with GRP300_CD and DEATH_GRP_NM with DEATH_GRP_CD. The name fields
        ''' hold no code of their own.
        ''' </summary>
        Public L_GRP_NM As String = Nothing
        Public M_GRP_NM As String = Nothing
        Public S_GRP_NM As String = Nothing
        Public GRP300_NM As String = Nothing
        Public A_GRP_NM As String = Nothing
        Public B_GRP_NM As String = Nothing
        Public C_GRP_NM As String = Nothing
        Public DEATH_GRP_NM As String = Nothing
#End Region

    End Class

End Namespace
