Namespace XSP

    ''' <summary>
    ''' （説明）MTI_CB_CHILD の１レコードとマスタの名称
    ''' </summary>
    ''' <remarks>MTI_CB_CHILD の列は datMTI_CB_CHILD_OneRec から。名称も同名の Public フィールドで、NULL は既定値のまま</remarks>
    Public Class datMTI_CB_CHILD_PLUS_OneRec
        Inherits datMTI_CB_CHILD_OneRec

#Region "マスタ名称など"
        ''' <summary>
        ''' APGARSCORE1 and APGARSCORE5 are separate from the inherited APGARSCORE_1MIN and
        ''' APGARSCORE_5MIN, so an instance carries both pairs. Setting one leaves the other
        ''' unchanged, and this class fills none of its _NM fields from inherited fields either.
        ''' </summary>
        Public APGARSCORE1 As String = Nothing
        Public APGARSCORE5 As String = Nothing
        Public CB_PTN_NM1 As String = Nothing
        Public CB_PTN_NM2 As String = Nothing
        Public CB_PTN_NM3 As String = Nothing
        Public CB_PTN_NM4 As String = Nothing
        Public CHD_BLOODTYPE_NM As String = Nothing
        Public CHD_RH_NM As String = Nothing
        Public GENDER_NM As String = Nothing
#End Region

    End Class

End Namespace
