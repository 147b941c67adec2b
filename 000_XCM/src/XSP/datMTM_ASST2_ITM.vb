Namespace XSP

    ''' <summary>
    ''' （説明）MTM_ASST2_ITM の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTM_ASST2_ITM

#Region "MTM_ASST2_ITM の列"
        Public ITEM_CD As String = Nothing
        Public DSPORDER As Integer = 0
        Public ITEM_NM As String = Nothing
        Public ITEM_TYPE As String = Nothing
        Public SPT_FIELD_NM As String = Nothing
#End Region

    End Class

End Namespace
