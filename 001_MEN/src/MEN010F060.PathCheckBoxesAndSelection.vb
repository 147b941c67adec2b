' Event handlers and display setup for the MEN010F060 form. Checkbox clicks all go to
' chkCheckBoxState. Two buttons validate input with ChkAutoEdit, write computed medical-cost
' totals, zero the matching label, disable the button and set FormReturn to NEXT_PG. dsp_Select
' shows, hides or relabels controls according to the 計上方式 environment setting. chgAllCheckBox sets
' every checkbox named in LastValueCtl to one state.
Imports XCM

Partial Public Class MEN010F060
    Inherits MEN000F020


#Region "チェックボックスは全てここに記述して下さい"
#Region "医療費情報"
    ''' <summary>
    ''' Like every checkbox handler below, this passes the sender cast to CheckBox to
    ''' chkCheckBoxState; any exception goes to ErrorProc instead of leaving the event.
    ''' </summary>
    Private Sub chk187MEN010F060_Click(sender As Object, e As System.EventArgs) Handles chk187MEN010F060.Click
        log(clsSysMst.logLevel.DEBUG_, "chk187MEN010F060_Click", "医療費情報ノード２チェックボックスクリック処理 Start")
        Try
            'チェックボックス状態判定
            chkCheckBoxState(DirectCast(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region
#End Region

    ''' <summary>
    ''' This corrects the admission/discharge-history total; if ChkAutoEdit fails, the method exits
    ''' before anything is written or changed on screen.
    ''' </summary>
    Private Sub btn186MEN010F060_Click(sender As Object, e As System.EventArgs) Handles btn186MEN010F060.Click
        log(clsSysMst.logLevel.INFO, "btn186MEN010F060_Click", "入退院歴の医療費合計の修正 Start")

        Try
            '入力エラーの確認
            If ChkAutoEdit() = False Then Exit Sub

            '算出した値に更新
            Call Upd_IryouhiInfoUpdate_Nyutai()

            '総点数を0
            lbl185MEN010F060.Text = 0
            'ボタン無効化
            btn186MEN010F060.Enabled = False

            '自動修正を行おうとしているためTrue
            FormReturn = frmBase.Enum_FormReturn.NEXT_PG
            ' This is reached only if the update did not throw; otherwise ErrorProc runs and the
            ' label, button and FormReturn keep their previous values.
            Call showMsg("I0006", New String() {"自動修正", Nothing})
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' This mirrors btn186 but writes through Upd_IryouhiInfoUpdate_Kareki and resets
    ''' lbl188/btn189, which dsp_Select makes visible only for modes 3 and 4.
    ''' </summary>
    Private Sub btn189MEN010F060_Click(sender As Object, e As System.EventArgs) Handles btn189MEN010F060.Click
        log(clsSysMst.logLevel.INFO, "btn189MEN010F060_Click", "科歴の医療費合計の修正 Start")

        Try
            '入力エラーの確認
            If ChkAutoEdit() = False Then Exit Sub

            '算出した値に更新
            Call Upd_IryouhiInfoUpdate_Kareki()

            '総点数を0
            lbl188MEN010F060.Text = 0
            'ボタン無効化
            btn189MEN010F060.Enabled = False

            '自動修正を行おうとしているためTrue
            FormReturn = frmBase.Enum_FormReturn.NEXT_PG
            Call showMsg("I0006", New String() {"自動修正", Nothing})

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#Region "クリニカルパス"
    ''' <summary>
    ''' Each clinical-path checkbox handler follows the same delegate-and-report pattern; all of
    ''' them sit on tpg182, which mode 0 removes.
    ''' </summary>
    Private Sub chk191MEN010F060_Click(sender As Object, e As System.EventArgs) Handles chk191MEN010F060.Click
        log(clsSysMst.logLevel.DEBUG_, "chk191MEN010F060_Click", "クリニカルパス情報チェックボックスクリック処理 Start")
        Try
            'チェックボックス状態判定
            chkCheckBoxState(DirectCast(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub chk192MEN010F060_Click(sender As Object, e As System.EventArgs) Handles chk192MEN010F060.Click
        log(clsSysMst.logLevel.DEBUG_, "chk192MEN010F060_Click", "クリニカルパス情報ノード１チェックボックスクリック処理 Start")
        Try
            'チェックボックス状態判定
            chkCheckBoxState(DirectCast(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub chk194MEN010F060_Click(sender As Object, e As System.EventArgs) Handles chk194MEN010F060.Click
        log(clsSysMst.logLevel.DEBUG_, "chk194MEN010F060_Click", "クリニカルパス情報ノード２チェックボックスクリック処理 Start")
        Try
            'チェックボックス状態判定
            chkCheckBoxState(DirectCast(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub chk196MEN010F060_Click(sender As Object, e As System.EventArgs) Handles chk196MEN010F060.Click
        log(clsSysMst.logLevel.DEBUG_, "chk196MEN010F060_Click", "クリニカルパス情報ノード３チェックボックスクリック処理 Start")
        Try
            'チェックボックス状態判定
            chkCheckBoxState(DirectCast(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub chk198MEN010F060_Click(sender As Object, e As System.EventArgs) Handles chk198MEN010F060.Click
        log(clsSysMst.logLevel.DEBUG_, "chk198MEN010F060_Click", "クリニカルパス情報ノード４チェックボックスクリック処理 Start")
        Try
            'チェックボックス状態判定
            chkCheckBoxState(DirectCast(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Cases 1 and 2 behave the same, and so do cases 3 and 4. Any other value leaves the form as
    ''' designed. pCh_Med_Cost is set only to True and never reset here, so it keeps its prior value
    ''' outside modes 3 and 4.
    ''' </summary>
    Private Sub dsp_Select()
        '科歴単位の非表示
        Select Case clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.計上方式)
            Case 0 'タブ「クリニカルパス情報」を非表示にする
                ' Removing the page from TabPages also takes it out of tab017's Controls, so
                ' chgAllCheckBox no longer reaches the checkboxes on this page.
                tab017MEN010F060.TabPages.Remove(tpg182MEN010F060)
                ' The label is aligned with lbl015, probably to fill the gap left by the removed
                ' tab.
                lbl016MEN010F060.Left = lbl015MEN010F060.Left
            Case 1  '表示メッセージを「入退院歴の医療費合計と一致しない」に変更する
                chk183MEN010F060.Text = CONST_DISP_MESSAGE_CHK183_NYUIN
                chk184MEN010F060.Text = CONST_DISP_MESSAGE_CHK184_NYUIN
                chk187MEN010F060.Visible = False
                lbl188MEN010F060.Visible = False
                btn189MEN010F060.Visible = False
            Case 2  '表示メッセージを「入退院歴の医療費合計と一致しない」に変更する
                chk183MEN010F060.Text = CONST_DISP_MESSAGE_CHK183_NYUIN
                chk184MEN010F060.Text = CONST_DISP_MESSAGE_CHK184_NYUIN
                chk187MEN010F060.Visible = False
                lbl188MEN010F060.Visible = False
                btn189MEN010F060.Visible = False
            Case 3  '表示メッセージを「科歴の医療費合計が正しくない」に変更する
                chk183MEN010F060.Text = CONST_DISP_MESSAGE_CHK183_KAREKI
                chk184MEN010F060.Text = CONST_DISP_MESSAGE_CHK184_KAREIKI
                chk187MEN010F060.Visible = True
                lbl188MEN010F060.Visible = True
                btn189MEN010F060.Visible = True
                pCh_Med_Cost = True
            Case 4  '表示メッセージを「科歴の医療費合計が正しくない」に変更する
                chk183MEN010F060.Text = CONST_DISP_MESSAGE_CHK183_KAREKI
                chk184MEN010F060.Text = CONST_DISP_MESSAGE_CHK184_KAREIKI
                chk187MEN010F060.Visible = True
                lbl188MEN010F060.Visible = True
                btn189MEN010F060.Visible = True
                pCh_Med_Cost = True
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' 全選択、全解除処理(再帰的)
    ''' </summary>
    ''' <param name="aStateFlg">True：全選択、False：全解除</param>
    Private Sub chgAllCheckBox(ByVal aStateFlg As Boolean)
        'ログ開始
        log(clsSysMst.logLevel.INFO, "chgAllCheckBox", "全選択、全解除処理 Start")

        Dim ctlCtl As Control
        Dim strCtlNm As String = String.Empty

        Try
            ' The outer loop goes over control names and the inner loop over the tab pages. A name
            ' is looked up only among a page's direct children, so a checkbox inside a nested
            ' container is not found.
            For Each strCtlNm In LastValueCtl

                For Each ctlCtl In Me.tab017MEN010F060.Controls
                    ' The string indexer returns Nothing when a page has no control with that
                    ' name, so pages without it are skipped. A matching control that is not a
                    ' CheckBox makes DirectCast throw.
                    If Not ctlCtl.Controls(strCtlNm) Is Nothing _
                        Then DirectCast(ctlCtl.Controls(strCtlNm), CheckBox).Checked = aStateFlg

                Next
            Next
        Catch ex As Exception
            ' The exception is rethrown unchanged to the caller, unlike the click handlers, which
            ' report errors themselves through ErrorProc.
            Throw
        Finally
            strCtlNm = Nothing
            ctlCtl = Nothing
        End Try
    End Sub

End Class
