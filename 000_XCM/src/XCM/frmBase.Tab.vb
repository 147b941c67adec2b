Namespace XCM

    Partial Public Class frmBase

#Region "タブ (TabControl)"

        ''' <summary>
        ''' 画面が初めて表示されたとき (Shown の前)、選ばれているタブページが表示されていないタブを表示し直す
        ''' </summary>
        ''' <remarks>
        ''' 画面はロードで選ばれているタブページを外す (TabPages.Remove)。.NET は次のページを選んで表示するが、
        ''' Mono は次のページを選んだことにするだけで表示しない (そのページを選び直しても同じ番号なので表示されない)。
        ''' </remarks>
        Protected Overrides Sub OnShown(ByVal e As EventArgs)
            showSelectedTabPage(Me)
            MyBase.OnShown(e)
        End Sub

        ''' <summary>コントロールの中のタブすべてで、選ばれているページが表示されていなければ選び直す</summary>
        Private Sub showSelectedTabPage(ByVal parent As Control)
            For Each c As Control In parent.Controls
                Dim tab As TabControl = TryCast(c, TabControl)
                If tab IsNot Nothing AndAlso tab.Visible AndAlso tab.SelectedTab IsNot Nothing AndAlso Not tab.SelectedTab.Visible Then
                    Dim idx As Integer = tab.SelectedIndex
                    tab.SelectedIndex = -1
                    tab.SelectedIndex = idx
                End If
                showSelectedTabPage(c)
            Next
        End Sub

#End Region

    End Class

End Namespace
