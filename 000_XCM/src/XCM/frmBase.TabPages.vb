Namespace XCM

    Partial Public Class frmBase

#Region "タブ (TabControl)"

        ''' <summary>
        ''' 画面を開くとき (画面の Load の前)、画面のタブのページが外されたときの処理を付ける
        ''' </summary>
        Private Sub frmBase_LoadTab(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
            hookTabPageRemoved(Me)
        End Sub

        ''' <summary>コントロールの中のタブすべてに、ページが外されたときの処理を付ける</summary>
        Private Sub hookTabPageRemoved(ByVal parent As Control)
            For Each c As Control In parent.Controls
                If TypeOf c Is TabControl Then AddHandler c.ControlRemoved, AddressOf tab_ControlRemoved
                hookTabPageRemoved(c)
            Next
        End Sub

        ''' <summary>
        ''' 選ばれているページを外したとき、代わりに選ばれたページを表示する
        ''' </summary>
        ''' <remarks>
        ''' 画面は Load で使わないページ (先頭のページなど) を TabPages.Remove で外す。
        ''' .NET は代わりに選ばれたページを表示するが、Mono は最後のページ以外では選択の番号をそのままにして、
        ''' その番号のページを表示しない (タブの中が空に見える) ので、ここで同じにする (Mono の TabPage.Visible の設定は何もしないので Show で表示する)。
        ''' </remarks>
        Private Sub tab_ControlRemoved(ByVal sender As Object, ByVal e As ControlEventArgs)
            Dim tab As TabControl = DirectCast(sender, TabControl)
            If Not e.Control.Visible OrElse tab.SelectedIndex < 0 OrElse tab.SelectedIndex >= tab.TabCount Then Return
            tab.TabPages(tab.SelectedIndex).Show()
        End Sub

#End Region

    End Class

End Namespace
