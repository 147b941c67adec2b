Namespace XSP

    ''' <summary>
    ''' （説明）一覧 (DataGridView) の共通の書式
    ''' </summary>
    Public Class clsGridStyle
        Implements IDisposable

        ''' <summary>一覧の行の高さ (各画面の設計時の RowTemplate.Height と同じ)</summary>
        Private Const ROW_HEIGHT As Integer = 21

#Region "書式"
        ''' <summary>
        ''' 一覧の行の高さを既定にする (これから追加される行と、今ある行)
        ''' </summary>
        ''' <param name="pGrid">一覧</param>
        Public Sub setGridHeight(ByVal pGrid As DataGridView)
            pGrid.RowTemplate.Height = ROW_HEIGHT
            For Each row As DataGridViewRow In pGrid.Rows
                row.Height = ROW_HEIGHT
            Next
        End Sub
#End Region

#Region "破棄"
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
