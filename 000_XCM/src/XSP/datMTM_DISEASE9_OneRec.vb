Namespace XSP

    ''' <summary>
    ''' （説明）MTM_DISEASE9 の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTM_DISEASE9_OneRec

#Region "MTM_DISEASE9 の列"
        Public DISEASE_CD As String = Nothing
        Public DISEASE_NM As String = Nothing
        Public GRP_CD1 As String = Nothing
        Public GRP_CD2 As String = Nothing
#End Region

    End Class

End Namespace
