Namespace XSP

    ''' <summary>
    ''' （説明）医療費項目マスタ (MTM_MED_COST_ITM) の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTM_MED_COST_ITM

#Region "MTM_MED_COST_ITM の列"
        Public MED_COST_CD As String = Nothing
        Public MED_COST_NM As String = Nothing
        Public TOTAL_OBJECT_FLG As Integer = 0
#End Region

    End Class

End Namespace
