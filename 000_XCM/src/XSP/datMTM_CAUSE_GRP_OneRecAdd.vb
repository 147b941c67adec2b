Namespace XSP

    ''' <summary>
    ''' （説明）MTM_CAUSE_GRP の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTM_CAUSE_GRP_OneRecAdd

#Region "MTM_CAUSE_GRP の列"
        Public CAUSE_GRP_CD As String = Nothing
        Public CAUSE_4GRP_PTN As String = Nothing
        Public CAUSE_GRP_NM As String = Nothing
        Public CAUSE_L_GRP_CD As String = Nothing
        Public DEATH_GRP_CD As String = Nothing
        Public EXOGENOUS_4DIGS_CD As String = Nothing
#End Region

    End Class

End Namespace
