Namespace XSP

    ''' <summary>
    ''' （説明）MTM_ADDRESS の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTM_ADDRESS_OneRec

#Region "MTM_ADDRESS の列"
        Public AREA_CD As String = Nothing
        Public DISTRICT_NM As String = Nothing
        Public MUNICIPALITY_NM As String = Nothing
        Public PREFECTURE_NM As String = Nothing
        Public ZIP_CD As String = Nothing
#End Region

    End Class

End Namespace
