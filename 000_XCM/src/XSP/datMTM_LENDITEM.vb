Namespace XSP

    ''' <summary>
    ''' （説明）貸出物マスタ (MTM_LENDITEM) の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTM_LENDITEM

#Region "MTM_LENDITEM の列"
        Public LENDITEM_CD As String = Nothing
        Public COLOR_CD_B As Integer = 0
        Public COLOR_CD_G As Integer = 0
        Public COLOR_CD_R As Integer = 0
        Public FIXED_CD1 As String = Nothing
        Public LENDITEM_NM As String = Nothing
        Public LENDITEM_RNM As String = Nothing
        Public MNGSTATUS_CD As String = Nothing
        Public UNIT_CD As String = Nothing
#End Region

    End Class

End Namespace
