' Holds the click handlers for one error-fix form in the MEN module. Every checkbox Click handler
' (the disease, surgery, treatment, test, emergency, delivery, delivered-child, loan-item and
' medical-cost groups) logs at DEBUG and passes the clicked control to the shared chkCheckBoxState
' routine. Every fix button runs the same fixed sequence: ChkAutoEdit must return True, then one
' Upd_ routine runs, the paired count label is reset to 0, the button is disabled, FormReturn is
' set to UPDATE_DATA and message I0006 is shown. Each handler catches its own exceptions and sends
' them to ErrorProc, so no handler throws back into the event loop.
Option Explicit On

Imports XCM.clsCom
Imports XCM.clsConst
Imports MEN.MEN000F020
Imports XCM.frmBase
Imports XCM.clsSysMst

Imports XCM.MEN.clsComMEN

Imports XCM.clsManager

Partial Public Class MEN010F060
    Inherits MEN000F020

    '自動修正

    '自動修正
    '自動修正

    '自動修正

    '自動修正

    '自動修正

    '自動修正
    '自動修正


    '病名情報ノード５チェックボックスクリック処理
    Private Sub chk103MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk103MEN010F060.Click

        ' The first log argument repeats the method name. A renamed handler needs its string
        ' changed by hand, or the log will report the old name.
        log(logLevel.DEBUG, "chk103MEN010F060_Click", "病名情報ノード５チェックボックスクリック処理 Start")

        ' CType is a narrowing cast. If sender is not a CheckBox it throws InvalidCastException,
        ' and the Catch below handles that as well.
        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ' Exceptions from both the cast and chkCheckBoxState end up here, so a failure is
            ' reported and the click ends without rethrowing.
            ErrorProc(ex, True)
        End Try

    End Sub

    '病名情報ノード６チェックボックスクリック処理
    Private Sub chk105MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk105MEN010F060.Click

        ' Same shape as the node 5 handler. Only the log text and the control in the Handles
        ' clause differ.
        log(logLevel.DEBUG, "chk105MEN010F060_Click", "病名情報ノード６チェックボックスクリック処理 Start")

        ' Passing sender rather than the chk105 field means the shared routine receives whichever
        ' control raised Click.
        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '病名情報ノード７チェックボックスクリック処理
    Private Sub chk107MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk107MEN010F060.Click

        ' Node 7 of the disease group follows the same delegate-and-catch pattern as nodes 5 and
        ' 6.
        log(logLevel.DEBUG, "chk107MEN010F060_Click", "病名情報ノード７チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub


    '病名情報_ICD10に関する分類コードがセットされていない（大中小３００ａｂｃ死因）の修正
    Private Sub btn109MEN010F060_Click( _
         ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles btn109MEN010F060.Click

        ' Fix buttons log at INFO, while checkbox clicks log at DEBUG. Fixes therefore stay
        ' visible at a coarser log level.
        log(logLevel.INFO, "btn109MEN010F060_Click", "病名情報_ICD10に関する分類コードがセットされていない（大中小３００ａｂｃ死因）の修正 Start")

        ' Steps run in this order: gate, update, reset the label, disable the button, set the
        ' return flag, show the message. An exception in any step skips every step after it.
        Try
            '修正チェック
            '自動修正が可能ではない場合抜ける
            If ChkAutoEdit() = False Then
                ' When the gate fails, nothing on the form changes: the label, the button and
                ' FormReturn keep their previous values and no message appears.
                Exit Sub
            End If

            '修正対象の処理へ
            Upd_DiseaseInfoUpdate()

            ' Each button clears the label numbered one below it (btn109 clears lbl108). The
            ' integer 0 is converted to the text "0", so the count shown drops to zero once the
            ' fix has run.
            lbl108MEN010F060.Text = 0
            ' This line is reached only if Upd_DiseaseInfoUpdate returned without throwing. A
            ' failed update therefore leaves the button enabled so it can be retried.
            btn109MEN010F060.Enabled = False

            '更新処理の戻り値にデータ更新有を返す
            FormReturn = Enum_FormReturn.UPDATE_DATA

            '自動修正の場合
            showMsg("I0006", "自動修正", Nothing)


        Catch ex As Exception
            ' If the update throws, the Catch runs before the label reset, so lbl108 still shows
            ' its old count and FormReturn stays unchanged.
            ErrorProc(ex, True)
        End Try
    End Sub

    '手術情報チェックボックスクリック処理
    Private Sub chk111MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk111MEN010F060.Click

        ' Group-level checkbox for surgery information. It goes through the same chkCheckBoxState
        ' path as the node checkboxes below it.
        log(logLevel.DEBUG, "chk111MEN010F060_Click", "手術情報チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ' Errors from the group checkbox are reported the same way as errors from its node
            ' checkboxes.
            ErrorProc(ex, True)
        End Try

    End Sub

    '手術情報ノード１チェックボックスクリック処理
    Private Sub chk112MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk112MEN010F060.Click

        ' Surgery node 1 has the same body as every other checkbox handler. Only the control and
        ' the log text differ.
        log(logLevel.DEBUG, "chk112MEN010F060_Click", "手術情報ノード１チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '手術情報ノード２チェックボックスクリック処理
    Private Sub chk114MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk114MEN010F060.Click

        ' Surgery node 2 follows the same pattern and gets its state handling from
        ' chkCheckBoxState.
        log(logLevel.DEBUG, "chk114MEN010F060_Click", "手術情報ノード２チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '手術情報ノード３チェックボックスクリック処理
    Private Sub chk116MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk116MEN010F060.Click

        ' Surgery node 3 follows the same pattern. The control numbers step by two (112, 114, 116,
        ' 118).
        log(logLevel.DEBUG, "chk116MEN010F060_Click", "手術情報ノード３チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '手術情報ノード４チェックボックスクリック処理
    Private Sub chk118MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk118MEN010F060.Click

        ' Surgery node 4 follows the same delegate-and-catch pattern.
        log(logLevel.DEBUG, "chk118MEN010F060_Click", "手術情報ノード４チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '手術情報ノード５チェックボックスクリック処理
    Private Sub chk121MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk121MEN010F060.Click

        ' Surgery node 5 is chk121. The sequence breaks the step-by-two numbering because button
        ' 120 and label 119 sit between the nodes.
        log(logLevel.DEBUG, "chk121MEN010F060_Click", "手術情報ノード５チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '手術情報ノード６チェックボックスクリック処理
    Private Sub chk202MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk202MEN010F060.Click

        ' Surgery node 6 moves to the 200 range (chk202). Control numbering is not continuous
        ' across the group.
        log(logLevel.DEBUG, "chk202MEN010F060_Click", "手術情報ノード６チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '手術情報ノード７チェックボックスクリック処理
    Private Sub chk204MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk204MEN010F060.Click

        ' Surgery node 7 (chk204) is the last surgery node checkbox in this class.
        log(logLevel.DEBUG, "chk204MEN010F060_Click", "手術情報ノード７チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '手術情報_手術時年齢、術前日数、術後日数の修正
    Private Sub btn120MEN010F060_Click( _
         ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles btn120MEN010F060.Click

        ' The first of two surgery fix buttons. It pairs with label 119.
        log(logLevel.INFO, "btn120MEN010F060_Click", "手術情報_手術時年齢、術前日数、術後日数の修正 Start")

        Try
            '修正チェック
            '自動修正が可能ではない場合抜ける
            If ChkAutoEdit() = False Then
                ' Leaving here skips Upd_OpeCalcInfoUpdate and every later step.
                Exit Sub
            End If

            '修正対象の処理へ
            Upd_OpeCalcInfoUpdate()

            ' Label 119 is cleared only after the calculation update completes.
            lbl119MEN010F060.Text = 0
            ' Disabling button 120 blocks a second run in the same form session. Nothing in this
            ' class re-enables it.
            btn120MEN010F060.Enabled = False

            '更新処理の戻り値にデータ更新有を返す
            FormReturn = Enum_FormReturn.UPDATE_DATA

            '自動修正の場合
            showMsg("I0006", "自動修正", Nothing)


        Catch ex As Exception
            ' Failures from ChkAutoEdit, the update or showMsg all arrive here. Whether FormReturn
            ' was already set depends on which step failed.
            ErrorProc(ex, True)
        End Try
    End Sub

    '手術情報_手術に関する分類コードがセットされていない（大中３）の修正
    Private Sub btn123MEN010F060_Click( _
         ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles btn123MEN010F060.Click

        ' The second surgery fix button. It pairs with label 122 and calls a different update
        ' routine from button 120.
        log(logLevel.INFO, "btn123MEN010F060_Click", "手術情報_手術に関する分類コードがセットされていない（大中３）の修正 Start")

        Try
            '修正チェック
            '自動修正が可能ではない場合抜ける
            If ChkAutoEdit() = False Then
                Exit Sub
            End If

            '修正対象の処理へ
            Upd_OpeGrpInfoUpdate()

            ' Label 122 is reset to 0 only after Upd_OpeGrpInfoUpdate returns normally.
            lbl122MEN010F060.Text = 0
            ' Buttons 120 and 123 are disabled independently, so either surgery fix can be run
            ' without the other.
            btn123MEN010F060.Enabled = False

            '更新処理の戻り値にデータ更新有を返す
            FormReturn = Enum_FormReturn.UPDATE_DATA

            '自動修正の場合
            showMsg("I0006", "自動修正", Nothing)


        Catch ex As Exception
            ' An exception after FormReturn is set (for example, in showMsg) still leaves
            ' UPDATE_DATA in place.
            ErrorProc(ex, True)
        End Try
    End Sub

    '治療処置情報チェックボックスクリック処理
    Private Sub chk125MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk125MEN010F060.Click

        ' Group-level checkbox for treatment information. It uses the shared checkbox routine.
        log(logLevel.DEBUG, "chk125MEN010F060_Click", "治療処置情報チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '治療処置情報ノード１チェックボックスクリック処理
    Private Sub chk126MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk126MEN010F060.Click

        ' Treatment node 1 follows the same pattern as the other node checkboxes.
        log(logLevel.DEBUG, "chk126MEN010F060_Click", "治療処置情報ノード１チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '治療処置情報ノード２チェックボックスクリック処理
    Private Sub chk128MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk128MEN010F060.Click

        ' Treatment node 2 passes its own control to chkCheckBoxState.
        log(logLevel.DEBUG, "chk128MEN010F060_Click", "治療処置情報ノード２チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '治療処置情報ノード３チェックボックスクリック処理
    Private Sub chk130MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk130MEN010F060.Click

        ' Treatment node 3 follows the same pattern.
        log(logLevel.DEBUG, "chk130MEN010F060_Click", "治療処置情報ノード３チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '治療処置情報ノード４チェックボックスクリック処理
    Private Sub chk132MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk132MEN010F060.Click

        ' Treatment node 4 (chk132) comes just before label 133 and button 134.
        log(logLevel.DEBUG, "chk132MEN010F060_Click", "治療処置情報ノード４チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '治療処置情報_治療処置に関する分類コードがセットされていない（大中３）の修正
    Private Sub btn134MEN010F060_Click( _
         ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles btn134MEN010F060.Click

        ' The treatment fix button pairs with label 133.
        log(logLevel.INFO, "btn134MEN010F060_Click", "治療処置情報_治療処置に関する分類コードがセットされていない（大中３）の修正 Start")

        Try
            '修正チェック
            '自動修正が可能ではない場合抜ける
            If ChkAutoEdit() = False Then
                ' A failed gate leaves label 133 and button 134 unchanged.
                Exit Sub
            End If

            '修正対象の処理へ
            Upd_CareGrpInfoUpdate()

            ' The count is cleared only after Upd_CareGrpInfoUpdate succeeds.
            lbl133MEN010F060.Text = 0
            btn134MEN010F060.Enabled = False

            '更新処理の戻り値にデータ更新有を返す
            FormReturn = Enum_FormReturn.UPDATE_DATA

            '自動修正の場合
            showMsg("I0006", "自動修正", Nothing)


        Catch ex As Exception
            ' If the update throws, button 134 stays enabled for another attempt.
            ErrorProc(ex, True)
        End Try
    End Sub

    '検査情報チェックボックスクリック処理
    Private Sub chk136MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk136MEN010F060.Click

        ' Group-level checkbox for test information. It is handled through chkCheckBoxState.
        log(logLevel.DEBUG, "chk136MEN010F060_Click", "検査情報チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '検査情報ノード１チェックボックスクリック処理
    Private Sub chk137MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk137MEN010F060.Click

        ' Test node 1 follows the same pattern.
        log(logLevel.DEBUG, "chk137MEN010F060_Click", "検査情報ノード１チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '検査情報ノード２チェックボックスクリック処理
    Private Sub chk139MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk139MEN010F060.Click

        ' Test node 2 follows the same pattern.
        log(logLevel.DEBUG, "chk139MEN010F060_Click", "検査情報ノード２チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '検査情報ノード３チェックボックスクリック処理
    Private Sub chk141MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk141MEN010F060.Click

        ' Test node 3 follows the same pattern.
        log(logLevel.DEBUG, "chk141MEN010F060_Click", "検査情報ノード３チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '検査情報ノード４チェックボックスクリック処理
    Private Sub chk143MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk143MEN010F060.Click

        ' Test node 4 (chk143) comes just before label 144 and button 145.
        log(logLevel.DEBUG, "chk143MEN010F060_Click", "検査情報ノード４チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '検査情報_検査に関する分類コードがセットされていない（大中３）の修正
    Private Sub btn145MEN010F060_Click( _
         ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles btn145MEN010F060.Click

        ' The test fix button pairs with label 144.
        log(logLevel.INFO, "btn145MEN010F060_Click", "検査情報_検査に関する分類コードがセットされていない（大中３）の修正 Start")

        Try
            '修正チェック
            '自動修正が可能ではない場合抜ける
            If ChkAutoEdit() = False Then
                ' This exit leaves FormReturn at whatever an earlier fix on this form set it to.
                Exit Sub
            End If

            '修正対象の処理へ
            Upd_TestGrpInfoUpdate()

            ' Label 144 is reset only after Upd_TestGrpInfoUpdate returns without an exception.
            lbl144MEN010F060.Text = 0
            btn145MEN010F060.Enabled = False

            '更新処理の戻り値にデータ更新有を返す
            FormReturn = Enum_FormReturn.UPDATE_DATA

            '自動修正の場合
            showMsg("I0006", "自動修正", Nothing)


        Catch ex As Exception
            ' Failures leave label 144 showing its previous count.
            ErrorProc(ex, True)
        End Try
    End Sub

    '救命救急情報チェックボックスクリック処理
    Private Sub chk147MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk147MEN010F060.Click

        ' Group-level checkbox for emergency information. It goes through the shared routine.
        log(logLevel.DEBUG, "chk147MEN010F060_Click", "救命救急情報チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '救命救急情報ノード１チェックボックスクリック処理
    Private Sub chk148MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk148MEN010F060.Click

        ' Emergency node 1 follows the same pattern.
        log(logLevel.DEBUG, "chk148MEN010F060_Click", "救命救急情報ノード１チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '救命救急情報ノード２チェックボックスクリック処理
    Private Sub chk150MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk150MEN010F060.Click

        ' Emergency node 2 follows the same pattern.
        log(logLevel.DEBUG, "chk150MEN010F060_Click", "救命救急情報ノード２チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '救命救急情報ノード３チェックボックスクリック処理
    Private Sub chk152MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk152MEN010F060.Click

        ' Emergency node 3 follows the same pattern.
        log(logLevel.DEBUG, "chk152MEN010F060_Click", "救命救急情報ノード３チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '救命救急情報ノード４チェックボックスクリック処理
    Private Sub chk154MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk154MEN010F060.Click

        ' Emergency node 4 (chk154) comes just before label 155 and button 156.
        log(logLevel.DEBUG, "chk154MEN010F060_Click", "救命救急情報ノード４チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '救命救急情報_入室時年齢、退室時年齢、在室日数、救命所要時間の修正
    Private Sub btn156MEN010F060_Click( _
         ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles btn156MEN010F060.Click

        ' The emergency fix button pairs with label 155. One update call covers every value named
        ' in its comment.
        log(logLevel.INFO, "btn156MEN010F060_Click", "救命救急情報_入室時年齢、退室時年齢、在室日数、救命所要時間の修正 Start")

        Try
            '修正チェック
            '自動修正が可能ではない場合抜ける
            If ChkAutoEdit() = False Then
                ' If the gate fails, Upd_EmergencyInfoUpdate is not called.
                Exit Sub
            End If

            '修正対象の処理へ
            Upd_EmergencyInfoUpdate()

            ' Label 155 is cleared only after the emergency update completes.
            lbl155MEN010F060.Text = 0
            ' Button 156 stays disabled for the rest of the form's life unless other code
            ' re-enables it.
            btn156MEN010F060.Enabled = False

            '更新処理の戻り値にデータ更新有を返す
            FormReturn = Enum_FormReturn.UPDATE_DATA

            '自動修正の場合
            showMsg("I0006", "自動修正", Nothing)


        Catch ex As Exception
            ' Errors here leave the emergency label and button in their previous state if they
            ' occur before these lines.
            ErrorProc(ex, True)
        End Try
    End Sub

    '分娩情報チェックボックスクリック処理
    Private Sub chk158MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk158MEN010F060.Click

        ' Group-level checkbox for delivery information. It is delegated like every other
        ' checkbox.
        log(logLevel.DEBUG, "chk158MEN010F060_Click", "分娩情報チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '分娩情報ノード１チェックボックスクリック処理
    Private Sub chk159MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk159MEN010F060.Click

        ' Delivery node 1 follows the same pattern.
        log(logLevel.DEBUG, "chk159MEN010F060_Click", "分娩情報ノード１チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '分娩情報ノード２チェックボックスクリック処理
    Private Sub chk161MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk161MEN010F060.Click

        ' Delivery node 2 follows the same pattern.
        log(logLevel.DEBUG, "chk161MEN010F060_Click", "分娩情報ノード２チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '分娩情報ノード３チェックボックスクリック処理
    Private Sub chk163MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk163MEN010F060.Click

        ' Delivery node 3 follows the same pattern.
        log(logLevel.DEBUG, "chk163MEN010F060_Click", "分娩情報ノード３チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '分娩情報ノード４チェックボックスクリック処理
    Private Sub chk166MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk166MEN010F060.Click

        ' Delivery node 4 is chk166, whose number falls between button 165 and label 167.
        log(logLevel.DEBUG, "chk166MEN010F060_Click", "分娩情報ノード４チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '分娩児情報チェックボックスクリック処理
    Private Sub chk169MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk169MEN010F060.Click

        ' Group-level checkbox for delivered-child information. It has the same body as the other
        ' group checkboxes.
        log(logLevel.DEBUG, "chk169MEN010F060_Click", "分娩児情報チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '分娩児情報ノード１チェックボックスクリック処理
    Private Sub chk170MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk170MEN010F060.Click

        ' Delivered-child node 1 follows the same pattern.
        log(logLevel.DEBUG, "chk170MEN010F060_Click", "分娩児情報ノード１チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '分娩児情報ノード２チェックボックスクリック処理
    Private Sub chk172MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk172MEN010F060.Click

        ' Delivered-child node 2 follows the same pattern.
        log(logLevel.DEBUG, "chk172MEN010F060_Click", "分娩児情報ノード２チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '分娩児情報ノード３チェックボックスクリック処理
    Private Sub chk174MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk174MEN010F060.Click

        ' Delivered-child node 3 (chk174) is the last checkbox of the delivery area.
        log(logLevel.DEBUG, "chk174MEN010F060_Click", "分娩児情報ノード３チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '分娩情報_分娩児年齢、児数の修正
    Private Sub btn165MEN010F060_Click( _
         ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles btn165MEN010F060.Click

        ' The first delivery fix button pairs with label 164.
        log(logLevel.INFO, "btn165MEN010F060_Click", "分娩情報_分娩児年齢、児数の修正 Start")

        Try
            '修正チェック
            '自動修正が可能ではない場合抜ける
            If ChkAutoEdit() = False Then
                ' If the gate fails, Upd_BunbenInfoUpdate does not run.
                Exit Sub
            End If

            '修正対象の処理へ
            Upd_BunbenInfoUpdate()

            ' Label 164 is reset only after the delivery update returns.
            lbl164MEN010F060.Text = 0
            btn165MEN010F060.Enabled = False

            '更新処理の戻り値にデータ更新有を返す
            FormReturn = Enum_FormReturn.UPDATE_DATA

            '自動修正の場合
            showMsg("I0006", "自動修正", Nothing)


        Catch ex As Exception
            ' Any exception skips the label reset, the button disable and the message.
            ErrorProc(ex, True)
        End Try
    End Sub

    '分娩情報_男性なのに分娩情報、分娩児情報、分娩児死産情報が存在するの修正
    Private Sub btn168MEN010F060_Click( _
         ByVal sender As System.Object, _
         ByVal e As System.EventArgs) Handles btn168MEN010F060.Click

        ' The second delivery fix button pairs with label 167. It calls Upd_BunbenInfoDelete
        ' rather than an update routine.
        log(logLevel.INFO, "btn168MEN010F060_Click", "分娩情報_男性なのに分娩情報、分娩児情報、分娩児死産情報が存在するの修正 Start")

        Try
            '修正チェック
            '自動修正が可能ではない場合抜ける
            If ChkAutoEdit() = False Then
                ' Because the routine's name suggests deletion, the ChkAutoEdit gate is the only
                ' check in this handler before it runs.
                Exit Sub
            End If

            '修正対象の処理へ
            Upd_BunbenInfoDelete()

            ' Label 167 is cleared only after Upd_BunbenInfoDelete completes.
            lbl167MEN010F060.Text = 0
            ' Buttons 165 and 168 are disabled independently, so running one delivery fix leaves
            ' the other available.
            btn168MEN010F060.Enabled = False

            '更新処理の戻り値にデータ更新有を返す
            FormReturn = Enum_FormReturn.UPDATE_DATA

            '自動修正の場合
            showMsg("I0006", "自動修正", Nothing)


        Catch ex As Exception
            ' If the delete routine throws, label 167 and button 168 keep their previous state.
            ErrorProc(ex, True)
        End Try
    End Sub

    '貸出物情報チェックボックスクリック処理
    Private Sub chk177MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk177MEN010F060.Click

        ' Group-level checkbox for loan-item information. It has no fix button in this class.
        log(logLevel.DEBUG, "chk177MEN010F060_Click", "貸出物情報チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '貸出物情報ノード１チェックボックスクリック処理
    Private Sub chk178MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk178MEN010F060.Click

        ' Loan-item node 1 follows the same pattern.
        log(logLevel.DEBUG, "chk178MEN010F060_Click", "貸出物情報ノード１チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '貸出物情報ノード２チェックボックスクリック処理
    Private Sub chk180MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk180MEN010F060.Click

        ' Loan-item node 2 follows the same pattern.
        log(logLevel.DEBUG, "chk180MEN010F060_Click", "貸出物情報ノード２チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '医療費情報チェックボックスクリック処理
    Private Sub chk183MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk183MEN010F060.Click

        ' Group-level checkbox for medical-cost information. It goes through chkCheckBoxState like
        ' the others.
        log(logLevel.DEBUG, "chk183MEN010F060_Click", "医療費情報チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '医療費情報ノード１チェックボックスクリック処理
    Private Sub chk184MEN010F060_Click( _
        ByVal sender As System.Object, _
        ByVal e As System.EventArgs _
        ) Handles chk184MEN010F060.Click

        ' Medical-cost node 1 is the last handler in this class and has the same shape as the
        ' rest.
        log(logLevel.DEBUG, "chk184MEN010F060_Click", "医療費情報ノード１チェックボックスクリック処理 Start")

        Try
            'チェックボックスの状態をチェックする
            chkCheckBoxState(CType(sender, CheckBox))

        Catch ex As Exception
            ' Errors from the last checkbox are also reported through ErrorProc instead of being
            ' rethrown.
            ErrorProc(ex, True)
        End Try

    End Sub

End Class
