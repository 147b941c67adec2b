' Keeps the form's child-delivery details and its stored calendar data in step with what the user
' enters. The deformity checkbox, the stillbirth checkbox, child checks 1–5 and pattern combos 1–4
' all call setCbChildDate on change, but only when a record is shown (pNowSerialNo not 0) and the
' form is not loading a row (pNowDispRowFlg False). The child-remarks box saves its text in
' pNowChdRemarks on Enter and calls setCbChildDate on Validated only if the text differs. The
' stillbirth checkbox also runs chkCbSbStatus on mouse or Space toggles in entry mode, and its
' button calls showCbSb only while the box is checked. Closing runs ClosingProc and then
' ClosedProc, and setControlName registers each control's Name with cliMEN010F060 under an
' Enum_Control_ID.
Option Explicit On
Option Strict On

Imports XSP, XCM
Partial Public Class MEN100F010
    Inherits MEN000F040

#Region "データ変更処理"

    ''' <summary>
    ''' 奇形チェック変更時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk080MEN100F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk080MEN100F010.CheckedChanged

        ' The method name comes from reflection, so renaming the handler renames its log entry.
        ' The log call comes before the Try, so an exception thrown by log itself is not passed to
        ' ErrorProc here.
        log(clsSysMst.logLevel.eDetail, System.Reflection.MethodBase.GetCurrentMethod.Name, "奇形チェック変更時処理 Start")

        Try
            'データがなかったら処理しない
            If pNowSerialNo = 0 Then
                ' Every CheckedChanged and SelectedIndexChanged handler in this file uses these
                ' same two guards in this order. A zero serial number exits before pNowDispRowFlg
                ' is read.
                Exit Sub
            End If

            'データセット中なら処理しない
            If pNowDispRowFlg Then
                ' Setting Checked in code raises CheckedChanged just as a user click does. Without
                ' this guard, loading a row into the controls would call setCbChildDate once for
                ' each control whose value changed.
                Exit Sub
            End If

            'カレンダーデータ更新処理
            setCbChildDate()

        Catch ex As Exception
            '例外が発生時の処理
            Call ErrorProc(ex, True)

        End Try
    End Sub
    ''' <summary>
    ''' 死産情報チェック変更時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk081MEN100F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk081MEN100F010.CheckedChanged

        ' Runs for any change to Checked, including one made in code. This covers the reset to
        ' False in the stillbirth key and mouse handlers below, so that reset reaches
        ' setCbChildDate when the guards allow it.
        log(clsSysMst.logLevel.eDetail, System.Reflection.MethodBase.GetCurrentMethod.Name, "死産情報チェック変更時処理 Start")

        Try
            'データがなかったら処理しない
            If pNowSerialNo = 0 Then
                Exit Sub
            End If

            'データセット中なら処理しない
            If pNowDispRowFlg Then
                Exit Sub
            End If

            'カレンダーデータ更新処理
            setCbChildDate()

        Catch ex As Exception
            '例外が発生時の処理
            Call ErrorProc(ex, True)

        End Try
    End Sub
#End Region
#Region "データ入力チェック処理"
    ''' <summary>
    ''' 死産情報チェックキーアップ処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk081MEN100F010_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles chk081MEN100F010.KeyUp
        ' WinForms toggles a CheckBox on Space during key-up processing, before the KeyUp event is
        ' raised. chkCbSbStatus therefore sees the box already in its new state.
        log(clsSysMst.logLevel.eDetail, System.Reflection.MethodBase.GetCurrentMethod.Name, "死産情報チェックキーアップ処理 Start")

        Try
            'スペースキーが押とされなら以下処理
            Select Case e.KeyCode
                ' Only Space is acted on because it is the keyboard key that toggles the box.
                ' Other keys, such as Tab or the arrows, fall through to Case Else and do nothing.
                Case System.Windows.Forms.Keys.Space
                    '登録モードでない場合は後続処理は行わない
                    If ExeMode <> Enum_ExeMode.eEntry Then
                        ' Outside entry mode the toggle made by the CheckBox itself stays as it
                        ' is, and chkCbSbStatus is not called. The mouse handler below applies the
                        ' same rule.
                        Exit Sub
                    End If

                    '死産クリック処理
                    chkCbSbStatus()
                Case Else
                    '後続処理なし
            End Select
        Catch ex As Exception
            'CheckBox内部でのスペースによるチェック状態の変更を行われた後に
            'キャンセルしても反映されないため処理前の状態へ戻す
            chk081MEN100F010.Checked = False
            ' The box is forced to False whichever way the toggle went. If it was True, this
            ' raises chk081MEN100F010_CheckedChanged, which may call setCbChildDate before
            ' ErrorProc runs.
            Call ErrorProc(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' 死産情報チェッククリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk081MEN100F010_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles chk081MEN100F010.MouseClick

        ' Logs at eSelect level with a literal name, unlike the CheckedChanged handlers, which log
        ' at eDetail with the reflected name. In WinForms, MouseClick is raised after the click
        ' has already toggled Checked.
        log(clsSysMst.logLevel.eSelect, "chk081MEN100F010_MouseClick", "死産情報チェッククリック処理 Start")

        Try
            '登録モードでない場合は後続処理は行わない
            If ExeMode <> Enum_ExeMode.eEntry Then
                ' Together with the KeyUp handler this covers both ways a user toggles the box.
                ' Both paths call chkCbSbStatus only in entry mode and only after the state has
                ' changed.
                Exit Sub
            End If
            '死産クリック処理
            chkCbSbStatus()

        Catch ex As Exception
            'CheckBox内部でのマウスクリックによるチェック状態の変更を行われた後に
            'キャンセルしても反映されないため処理前の状態へ戻す
            chk081MEN100F010.Checked = False
            ' As in the KeyUp handler, a failure leaves the box unchecked whatever its earlier
            ' value was, then reports the exception.
            Call ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' 死産クリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn082MEN100F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn082MEN100F010.Click

        ' Unlike the checkbox handlers, this button checks neither ExeMode, pNowSerialNo nor
        ' pNowDispRowFlg before acting.
        log(clsSysMst.logLevel.eSelect, "btn082MEN100F010_Click", "死産クリック処理 Start")

        Try
            ' Moving focus away from the previously active control can raise its Validated event.
            ' For example, leaving the child-remarks box runs its change check and setCbChildDate
            ' before showCbSb opens.
            chk081MEN100F010.Focus()
            ' With the stillbirth box unchecked the click only moves focus; showCbSb is called
            ' only while the box is checked.
            If chk081MEN100F010.Checked = True Then
                showCbSb()
            End If
        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 子分娩チェック変更時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk083MEN100F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk083MEN100F010.CheckedChanged

        ' Child checks 1 to 5 (chk083 to chk087) share one body. They differ only in the number in
        ' the log text, so a change to one usually belongs in all five.
        log(clsSysMst.logLevel.eDetail, System.Reflection.MethodBase.GetCurrentMethod.Name, "子分娩チェック１変更時処理 Start")

        Try
            'データがなかったら処理しない
            If pNowSerialNo = 0 Then
                Exit Sub
            End If

            'データセット中なら処理しない
            If pNowDispRowFlg Then
                Exit Sub
            End If

            'カレンダーデータ更新処理
            setCbChildDate()


        Catch ex As Exception
            '例外が発生時の処理
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 子分娩チェック変更時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk084MEN100F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk084MEN100F010.CheckedChanged

        ' Same guards and call as child check 1. Only the log text identifies this as check 2.
        log(clsSysMst.logLevel.eDetail, System.Reflection.MethodBase.GetCurrentMethod.Name, "子分娩チェック２変更時処理 Start")

        Try
            'データがなかったら処理しない
            If pNowSerialNo = 0 Then
                Exit Sub
            End If

            'データセット中なら処理しない
            If pNowDispRowFlg Then
                Exit Sub
            End If

            'カレンダーデータ更新処理
            setCbChildDate()


        Catch ex As Exception
            '例外が発生時の処理
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 子分娩チェック変更時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk085MEN100F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk085MEN100F010.CheckedChanged

        ' Same body as checks 1 and 2, logged as check 3.
        log(clsSysMst.logLevel.eDetail, System.Reflection.MethodBase.GetCurrentMethod.Name, "子分娩チェック３変更時処理 Start")

        Try
            'データがなかったら処理しない
            If pNowSerialNo = 0 Then
                Exit Sub
            End If

            'データセット中なら処理しない
            If pNowDispRowFlg Then
                Exit Sub
            End If

            'カレンダーデータ更新処理
            setCbChildDate()


        Catch ex As Exception
            '例外が発生時の処理
            Call ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' 子分娩チェック変更時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk086MEN100F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk086MEN100F010.CheckedChanged

        ' Same body, logged as check 4.
        log(clsSysMst.logLevel.eDetail, System.Reflection.MethodBase.GetCurrentMethod.Name, "子分娩チェック４変更時処理 Start")

        Try
            'データがなかったら処理しない
            If pNowSerialNo = 0 Then
                Exit Sub
            End If

            'データセット中なら処理しない
            If pNowDispRowFlg Then
                Exit Sub
            End If

            'カレンダーデータ更新処理
            setCbChildDate()


        Catch ex As Exception
            '例外が発生時の処理
            Call ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' 子分娩チェック変更時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chk087MEN100F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk087MEN100F010.CheckedChanged

        ' Same body, logged as check 5, the last of the child checks registered as CHD_CB_CHK1 to
        ' CHD_CB_CHK5 in setControlName.
        log(clsSysMst.logLevel.eDetail, System.Reflection.MethodBase.GetCurrentMethod.Name, "子分娩チェック５変更時処理 Start")

        Try
            'データがなかったら処理しない
            If pNowSerialNo = 0 Then
                Exit Sub
            End If

            'データセット中なら処理しない
            If pNowDispRowFlg Then
                Exit Sub
            End If

            'カレンダーデータ更新処理
            setCbChildDate()


        Catch ex As Exception
            '例外が発生時の処理
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 分娩様式コンボ１選択変更時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb089MEN100F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb089MEN100F010.SelectedIndexChanged
        ' SelectedIndexChanged also fires when a combo's items or SelectedIndex are set in code,
        ' for example while a row is being loaded. That is why the pattern combos use the same two
        ' guards as the checkboxes.
        log(clsSysMst.logLevel.eDetail, System.Reflection.MethodBase.GetCurrentMethod.Name, "分娩様式コンボ１選択変更時処理 Start")

        Try
            'データがなかったら処理しない
            If pNowSerialNo = 0 Then
                Exit Sub
            End If

            'データセット中なら処理しない
            If pNowDispRowFlg Then
                Exit Sub
            End If


            'カレンダーデータ更新処理
            setCbChildDate()


        Catch ex As Exception
            '例外が発生時の処理
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 分娩様式コンボ２選択変更時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb092MEN100F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb092MEN100F010.SelectedIndexChanged

        ' Pattern combo 2 repeats combo 1's guards and call. The four combo handlers differ only
        ' in their log text.
        log(clsSysMst.logLevel.eDetail, System.Reflection.MethodBase.GetCurrentMethod.Name, "分娩様式コンボ２選択変更時処理 Start")

        Try
            'データがなかったら処理しない
            If pNowSerialNo = 0 Then
                Exit Sub
            End If

            'データセット中なら処理しない
            If pNowDispRowFlg Then
                Exit Sub
            End If

            'カレンダーデータ更新処理
            setCbChildDate()


        Catch ex As Exception
            '例外が発生時の処理
            Call ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' 分娩様式コンボ３選択変更時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb095MEN100F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb095MEN100F010.SelectedIndexChanged

        ' Pattern combo 3, with the same body as combos 1 and 2.
        log(clsSysMst.logLevel.eDetail, System.Reflection.MethodBase.GetCurrentMethod.Name, "分娩様式コンボ３選択変更時処理 Start")

        Try
            'データがなかったら処理しない
            If pNowSerialNo = 0 Then
                Exit Sub
            End If

            'データセット中なら処理しない
            If pNowDispRowFlg Then
                Exit Sub
            End If

            'カレンダーデータ更新処理
            setCbChildDate()


        Catch ex As Exception
            '例外が発生時の処理
            Call ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' 分娩様式コンボ４選択変更時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb098MEN100F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb098MEN100F010.SelectedIndexChanged

        ' Pattern combo 4, the last of the combos registered as CB_PTN1 to CB_PTN4.
        log(clsSysMst.logLevel.eDetail, System.Reflection.MethodBase.GetCurrentMethod.Name, "分娩様式コンボ４選択変更時処理 Start")

        Try
            'データがなかったら処理しない
            If pNowSerialNo = 0 Then
                Exit Sub
            End If

            'データセット中なら処理しない
            If pNowDispRowFlg Then
                Exit Sub
            End If

            'カレンダーデータ更新処理
            setCbChildDate()


        Catch ex As Exception
            '例外が発生時の処理
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 子備考フォーカス取得時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txt101MEN100F010_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt101MEN100F010.Enter

        log(clsSysMst.logLevel.eDetail, System.Reflection.MethodBase.GetCurrentMethod.Name, "子備考フォーカス取得時処理 Start")

        ' pNowChdRemarks is the baseline that the Validated handler compares against. It is
        ' refreshed every time the box gains focus, so only the edit made during the current focus
        ' visit counts.
        Try
            '子備考の値を保持(画面表示変更時用)
            pNowChdRemarks = txt101MEN100F010.Text

        Catch ex As Exception
            '例外が発生時の処理
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 子備考変更時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txt101MEN100F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt101MEN100F010.Validated

        ' Unlike the checkbox and combo handlers, this one checks neither pNowSerialNo nor
        ' pNowDispRowFlg. It relies on the ValidatedSkip test and the comparison against the
        ' snapshot instead.
        log(clsSysMst.logLevel.eDetail, System.Reflection.MethodBase.GetCurrentMethod.Name, "子備考変更時処理 Start")

        Try
            'フォーカスインした場合は後続処理を行わない
            If ValidatedSkip AndAlso Not txt101MEN100F010.ContainsFocus Then
                ' The exit happens only when ValidatedSkip is True and the box no longer contains
                ' focus. When ValidatedSkip is False, the handler always goes on to the text
                ' comparison.
                Exit Sub
            End If

            '画面表示が子備考から変更になっていない場合は行わない
            If pNowChdRemarks = txt101MEN100F010.Text Then
                ' Example: the snapshot is "abc" and the user types "d" then deletes it. The text
                ' is "abc" again, so nothing is written. If the user leaves "abcd", setCbChildDate
                ' runs once.
                Exit Sub
            End If

            'カレンダーデータ更新処理
            setCbChildDate()

        Catch ex As Exception
            '例外が発生時の処理
            Call ErrorProc(ex, True)
        End Try
    End Sub

#End Region

#Region "終了処理"

    ''' <summary>
    ''' 子発生情報登録＿終了処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN100F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) _
                                                                                                    Handles Me.FormClosing

        ' The log label says 分娩登録 while the summary says 子発生情報登録; both refer to this same
        ' FormClosing handler.
        log(clsSysMst.logLevel.eSelect, "MEN100F010_FormClosing", "分娩登録＿終了処理 Start")

        ' If LoadError is set or another handler has already cancelled the close, ClosingProc is
        ' skipped. Finally still runs, so ClosedProc is called with e.Cancel on every path. If
        ' ClosingProc throws, e.Cancel becomes True, the form stays open and ClosedProc receives
        ' True.
        Try
            '他処理で自爆させた場合，処理をせずに終了
            If LoadError OrElse e.Cancel Then
                '終了処理
                Exit Sub
            End If

            '閉じるイベント処理
            Call ClosingProc()

        Catch ex As Exception
            'キャンセル処理
            e.Cancel = True

            '例外が発生時の処理
            Call ErrorProc(ex, True)
        Finally
            '終了処理
            Call ClosedProc(e.Cancel)

        End Try
    End Sub

#End Region

#Region "その他処理"

    ''' <summary>
    ''' コントロール名の設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setControlName()
        ' There is no ErrorProc here. The Catch rethrows, so the caller receives any failure.
        log(clsSysMst.logLevel.eDetail, "setControlName", "コントロール名の設定 Start")

        Try

            ' Each call pairs one Enum_Control_ID with the Name string of one control on this
            ' form. There are 40 calls and every ID appears once. Passing .Name rather than a
            ' literal means renaming a control in the designer updates what is registered.
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CB_DIV1, cmb002MEN100F010.Name)                             '拡張区分１
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CB_DIV2, cmb005MEN100F010.Name)                             '拡張区分２
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CB_DIV3, cmb008MEN100F010.Name)                             '拡張区分３
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CB_DIV4, cmb011MEN100F010.Name)                             '拡張区分４
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CB_DT, dte014MEN100F010.Name)                              '日付
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.GESTATIONAL_WEEK_COUNT, num021MEN100F010.Name)             '妊娠週数
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.GESTATIONAL_DAY_COUNT, num023MEN100F010.Name)              '妊娠日数
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.BLEEDING_VOLUME, num026MEN100F010.Name)                     '出血量
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CAESAREAN_OPE_CD, cmb029MEN100F010.Name)                   '帝王切開種別
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.PREMATURE_BIRTH, chk031MEN100F010.Name)                     '早産
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.MISCARRIAGE, chk032MEN100F010.Name)                         '流産
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CB_CHK1, chk033MEN100F010.Name)                             '発生欄項目１
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CB_CHK2, chk034MEN100F010.Name)                             '発生欄項目２
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CB_CHK3, chk035MEN100F010.Name)                             '発生欄項目３
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.REMARKS, txt037MEN100F010.Name)                             '備考
            ' From CHD_COUNT down, the IDs belong to the child-detail area. This includes the
            ' controls whose change handlers appear above in this file.
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CHD_COUNT, num041MEN100F010.Name)                           '子数
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.GENDER_CD, cmb052MEN100F010.Name)                           '男女
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CHD_CB_DT, dte056MEN100F010.Name)                           '子日付
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CHD_CB_TIME, msk057MEN100F010.Name)                         '子時刻
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CHD_BLOODTYPE_CD, cmb059MEN100F010.Name)                    '子血液型
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CHD_RH_CD, cmb061MEN100F010.Name)                           '子RH
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.NEWBORN_NO, txt064MEN100F010.Name)                          '新生児No
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CHD_PATIENT_NO, msk066MEN100F010.Name)                      '子患者No.
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.NEWBORN_STATURE, num068MEN100F010.Name)                     '新生児身長
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.NEWBORN_WEIGHT, num071MEN100F010.Name)                      '新生児体重
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.APGARSCORE_1MIN, cmb074MEN100F010.Name)                     'アプガースコア１分
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.APGARSCORE_5MIN, cmb077MEN100F010.Name)                     'アプガースコア５分
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.IMMATURE, chk079MEN100F010.Name)                            '未熟児
            ' DEFORMITY, STILLBIRTH and the entries below them use the same controls as the event
            ' handlers in this file: chk080, chk081, chk083 to chk087, cmb089 to cmb098 and
            ' txt101.
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.DEFORMITY, chk080MEN100F010.Name)                           '奇形
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.STILLBIRTH, chk081MEN100F010.Name)                          '死産
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CHD_CB_CHK1, chk083MEN100F010.Name)                         '子分娩チエック１
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CHD_CB_CHK2, chk084MEN100F010.Name)                         '子分娩チエック２
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CHD_CB_CHK3, chk085MEN100F010.Name)                         '子分娩チエック３
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CHD_CB_CHK4, chk086MEN100F010.Name)                         '子分娩チエック４
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CHD_CB_CHK5, chk087MEN100F010.Name)                         '子分娩チエック５
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CB_PTN1, cmb089MEN100F010.Name)                             '分娩様式コンボ１
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CB_PTN2, cmb092MEN100F010.Name)                             '分娩様式コンボ２
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CB_PTN3, cmb095MEN100F010.Name)                             '分娩様式コンボ３
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CB_PTN4, cmb098MEN100F010.Name)                             '分娩様式コンボ４
            Call cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CHD_REMARKS, txt101MEN100F010.Name)                         '子備考

        Catch ex As Exception
            ' Throw without an argument keeps the original stack trace. Calls made before the
            ' failure stay registered, and later ones are not made.
            Throw
        End Try

    End Sub

#End Region
End Class
