Namespace XSP

    ''' <summary>
    ''' （説明）MTM_DISEASE_MDFR の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTM_DISEASE_MDFR_OneRecAdd

#Region "MTM_DISEASE_MDFR の列"
        Public CONNECT_POSITION_DIV As String = Nothing
        Public MDFR_NM As String = Nothing
#End Region

    End Class

End Namespace
