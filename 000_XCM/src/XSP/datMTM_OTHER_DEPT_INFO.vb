Namespace XSP

    ''' <summary>
    ''' （説明）他科マスタ (MTM_OTHER_DEPT) の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTM_OTHER_DEPT_INFO

#Region "MTM_OTHER_DEPT の列"
        Public OTHER_DEPT_CD As String = Nothing
        Public OTHER_DEPT_NM As String = Nothing
#End Region

    End Class

End Namespace
