Namespace XSP

    ''' <summary>
    ''' （説明）MTM_INFECTION の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTM_INFECTION

#Region "MTM_INFECTION の列"
        Public INFECTION_CD As String = Nothing
        Public INFECTION_NM As String = Nothing
#End Region

    End Class

End Namespace
