Namespace XSP

    ''' <summary>
    ''' （説明）ＤＰＣの入力項目 (MTM_DPC_ITM) の１レコード
    ''' </summary>
    Public Class datMTI_DPC_DPCITEMINFO

#Region "MTM_DPC_ITM の列"
        ''' <summary>項目番号 (画面の項目、DPC_nnn の nnn)</summary>
        Public S_ITM_CD As Integer = 0
        ''' <summary>項目名</summary>
        Public CONTENT As String = Nothing
        ''' <summary>入力可否 (0 以外: 入力する)</summary>
        Public INPUT_FLG As Integer = 0
#End Region

    End Class

End Namespace
