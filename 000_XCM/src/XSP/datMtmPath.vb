Namespace XSP

    ''' <summary>
    ''' （説明）MTM_PATH の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMtmPath

#Region "MTM_PATH の列"
        Public PATH_CD As String = Nothing
        Public PATH_NM As String = Nothing
        Public REMARKS As String = Nothing
#End Region

    End Class

End Namespace
