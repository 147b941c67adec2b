Namespace XCM

    ''' <summary>
    ''' （説明）XTI_LASTVALUE の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datXTI_LASTVALUE

#Region "XTI_LASTVALUE の列"
        Public LASTVALUE As String = Nothing
        Public OBJECT_NM As String = Nothing
#End Region

    End Class

End Namespace
