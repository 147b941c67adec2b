' Adds the screen-specific overrides for a MEN000F030-based edit form, whose shared state is the
' dpcInfo value array and the saveFlg and updFlg fields. repaint copies dpcInfo into the controls
' and moves focus according to styleMode. The update hooks each read or set saveFlg and updFlg:
' PreUpdChkData validates, PreUpdConfirm asks whether to save, ChkData chooses delete or update,
' and UpdProc writes through updDPCInfo. When errors remain, DBProc passes "YES" or "NO" to
' nextErrForm, which are the values rcvData handles for the CST_SHOW_XCM020F010_ID key. ClosedProc
' disposes the frmMEN130F021 child form.
Option Explicit On

Imports XCM.clsMST
Imports XSP

Partial Public Class MEN130F030
    Inherits MEN000F030

    '=========================================================================================
    '   変数宣言
    '=========================================================================================

    '=========================================================================================
    '   画面再描画処理
    '=========================================================================================
    Public Overrides Sub repaint()
        log(XCM.clsSysMst.logLevel.Debug, "repaint", "画面再描画 Start")
        ' Redraws every control from dpcInfo, which is indexed by position, so each control reads
        ' one fixed slot.
        Dim c As clsCom = Nothing

        Dim dateString As String = Nothing

        Try
            c = New clsCom

            ' The four combos in this group read slots 80 to 83, while all the remaining controls
            ' read slots 0 to 35.
            c.setComboValue(cmb005MEN130F030, dpcInfo(0 + 80))
            c.setComboValue(cmb008MEN130F030, dpcInfo(1 + 80))
            c.setComboValue(cmb011MEN130F030, dpcInfo(2 + 80))
            c.setComboValue(cmb014MEN130F030, dpcInfo(3 + 80))

            c.setComboValue(cmb020MEN130F030, dpcInfo(0))

            num023MEN130F030.Text = dpcInfo(1)
            num026MEN130F030.Text = dpcInfo(2)
            num028MEN130F030.Text = dpcInfo(3)
            num032MEN130F030.Text = dpcInfo(4)
            num036MEN130F030.Text = dpcInfo(5)

            txt038MEN130F030.Text = dpcInfo(6)
            txt040MEN130F030.Text = dpcInfo(7)
            txt042MEN130F030.Text = dpcInfo(8)
            txt044MEN130F030.Text = dpcInfo(9)

            c.setComboValue(cmb046MEN130F030, dpcInfo(10))
            c.setComboValue(cmb049MEN130F030, dpcInfo(11))
            c.setComboValue(cmb051MEN130F030, dpcInfo(12))
            c.setComboValue(cmb053MEN130F030, dpcInfo(13))
            c.setComboValue(cmb055MEN130F030, dpcInfo(14))
            c.setComboValue(cmb057MEN130F030, dpcInfo(15))

            c.setComboValue(cmb060MEN130F030, dpcInfo(16))

            ' Slot 17 holds a compact date string that is expanded into slash form before parsing;
            ' a missing month or day is filled with 01.
            dateString = dpcInfo(17)

            ' Only lengths 8, 6 and 4 are recognised, so "YYYYMMDD" gives "YYYY/MM/DD", "YYYYMM"
            ' gives "YYYY/MM/01" and "YYYY" gives "YYYY/01/01".
            Select Case dateString.Length
                Case 4 + 2 + 2
                    dateString = dateString.Substring(0, 4) & "/" & dateString.Substring(4, 2) & "/" & dateString.Substring(6, 2)

                Case 4 + 2
                    dateString = dateString.Substring(0, 4) & "/" & dateString.Substring(4, 2) & "/01"

                Case 4
                    dateString = dateString.Substring(0, 4) & "/01/01"

                Case Else
                    ' Any other length leaves no string, so the parse below fails and the date
                    ' control is cleared.
                    dateString = Nothing

            End Select

            ' VB passes the DateValue property by reference and writes the parsed result back into
            ' it; a failed parse leaves the default date there, so it is reset to Nothing.
            If Date.TryParse(dateString, dte063MEN130F030.DateValue) = False Then
                dte063MEN130F030.DateValue = Nothing
            End If

            c.setComboValue(cmb065MEN130F030, dpcInfo(18))
            c.setComboValue(cmb068MEN130F030, dpcInfo(19))
            c.setComboValue(cmb071MEN130F030, dpcInfo(20))
            c.setComboValue(cmb074MEN130F030, dpcInfo(21))

            txt077MEN130F030.Text = dpcInfo(22)
            txt079MEN130F030.Text = dpcInfo(23)
            txt081MEN130F030.Text = dpcInfo(24)
            num083MEN130F030.Text = dpcInfo(25)
            txt085MEN130F030.Text = dpcInfo(26)
            txt087MEN130F030.Text = dpcInfo(27)
            num089MEN130F030.Text = dpcInfo(28)

            c.setComboValue(cmb091MEN130F030, dpcInfo(29))

            num094MEN130F030.Text = dpcInfo(30)
            num097MEN130F030.Text = dpcInfo(31)
            num100MEN130F030.Text = dpcInfo(32)
            txt102MEN130F030.Text = dpcInfo(33)

            c.setComboValue(cmb104MEN130F030, dpcInfo(34))
            c.setComboValue(cmb107MEN130F030, dpcInfo(35))

            ' Focus is only moved for the eComp and eReComp modes; any other mode leaves focus
            ' where it was.
            Select Case styleMode
                Case clsMENCOMMON.Enum_StyleMode.eComp
                    If cmb020MEN130F030.CanInput = True Then
                        cmb020MEN130F030.Focus()
                    Else
                        num023MEN130F030.Focus()
                    End If

                Case clsMENCOMMON.Enum_StyleMode.eReComp
                    ' In eReComp, tab 0 focuses its first combo and tab 1 follows the same rule as
                    ' eComp; any other tab index moves no focus.
                    Select Case tab001MEN130F030.SelectedIndex
                        Case 0
                            cmb005MEN130F030.Focus()
                        Case 1
                            If cmb020MEN130F030.CanInput = True Then
                                cmb020MEN130F030.Focus()
                            Else
                                num023MEN130F030.Focus()
                            End If
                    End Select

            End Select
        Catch ex As Exception
            ' Throw on its own rethrows the exception with its original stack trace, so error
            ' handling stays with the caller.
            Throw

        Finally
            ' The helper is released whether or not the redraw failed.
            c = Nothing

        End Try
    End Sub

    '=========================================================================================
    '   子画面データ受信処理
    '=========================================================================================
    Public Overrides Sub rcvData(ByVal ret As XCM.frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        log(XCM.clsSysMst.logLevel.Debug, "rcvData", "子画面データ受信処理 Start")
        Try
            ' Keys are compared as strings, so "1" and "2" identify the values returned for the
            ' two text boxes.
            Select Case CStr(de.Key)
                Case CStr(1)
                    ' A returned value is only copied when the child form closed with eReturn; any
                    ' other return leaves the text box unchanged.
                    If ret = XCM.frmBase.Enum_FormReturn.eReturn Then
                        txt042MEN130F030.Text = CStr(de.Value)
                    End If

                Case CStr(2)
                    If ret = XCM.frmBase.Enum_FormReturn.eReturn Then
                        txt044MEN130F030.Text = CStr(de.Value)
                    End If

                ' For this key, the value "YES" or "NO" matches what DBProc passes to nextErrForm
                ' depending on saveFlg.
                Case CST_SHOW_XCM020F010_ID

                    ' An empty or missing value carries no answer, so the base class handles it.
                    If de.Value Is Nothing OrElse String.IsNullOrEmpty(de.Value.ToString) = True Then

                        MyBase.rcvData(ret, de)

                    Else

                        Select Case de.Value.ToString
                            Case "YES"
                                ' The owned form named by the ID is disposed before the prompt;
                                ' Exit For stops after the first match.
                                For Each obj As XCM.frmBase In MyBase.OwnedForms
                                    If obj.Name = CST_SHOW_XCM020F010_ID Then
                                        obj.Dispose()
                                        Exit For
                                    End If
                                Next

                                ' The default button is No, so just pressing Enter does not
                                ' register data that still has errors.
                                If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, "エラーがあります。このまま登録", Nothing) = MsgBoxResult.Yes Then

                                    ' Only a successful updDPCInfo closes the screen; otherwise
                                    ' updFlg returns to eInit and the user stays on the form.
                                    If updDPCInfo() = True Then
                                        EndProc()

                                    Else
                                        updFlg = clsMENCOMMON.Enum_UpdFlg.eInit

                                    End If
                                Else
                                    updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
                                End If

                            ' With saveFlg False, confirming ends the screen without writing, and
                            ' declining resets updFlg to eInit.
                            Case "NO"

                                For Each obj As XCM.frmBase In MyBase.OwnedForms
                                    If obj.Name = CST_SHOW_XCM020F010_ID Then
                                        obj.Dispose()
                                        Exit For
                                    End If
                                Next

                                If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, "エラーがあります。終了", Nothing) = MsgBoxResult.Yes Then
                                    EndProc()
                                Else
                                    updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
                                End If

                            Case Else
                                MyBase.rcvData(ret, de)
                        End Select
                    End If

                Case Else
                    MyBase.rcvData(ret, de)

            End Select

        Catch ex As Exception
            Throw

        End Try

    End Sub

    '=========================================================================================
    '   更新前入力チェック処理
    '=========================================================================================
    Public Overrides Function PreUpdChkData() As Boolean
        log(XCM.clsSysMst.logLevel.Debug, "PreUpdChkData", "更新前チェック処理 Start")
        Try
            ' saveFlg is set before validation so the later hooks treat this pass as a save unless
            ' PreUpdConfirm clears it.
            saveFlg = True

            ' ValidateChildren validates every child control and returns False if any control
            ' fails, which stops the update here.
            Return ValidateChildren()

        Catch ex As Exception
            Throw

        End Try
    End Function

    '=========================================================================================
    '   更新前確認処理
    '=========================================================================================
    Public Overrides Function PreUpdConfirm() As MsgBoxResult
        log(XCM.clsSysMst.logLevel.Debug, "PreUpdConfirm", "更新前確認処理 Start")
        Try

            ' Select Case True takes the first case that evaluates True, so chkUpdate is only
            ' called when updFlg is not eEmpty.
            Select Case True
                Case updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty
                    saveFlg = True

                ' The base confirmation is asked only when chkUpdate reports changes; if there are
                ' no changes, the Case Else below just clears saveFlg.
                Case chkUpdate()
                    Select Case MyBase.PreUpdConfirm
                        Case MsgBoxResult.Yes
                            saveFlg = True

                        Case MsgBoxResult.No
                            saveFlg = False
                            ' Answering No drops the edits by redrawing the controls from dpcInfo.
                            Call repaint()

                        Case Else
                            ' Any other answer, such as Cancel, is passed back so that the whole
                            ' update is abandoned.
                            Return MsgBoxResult.Cancel
                    End Select
                Case Else
                    saveFlg = False

            End Select
            ' Yes is returned for every path that does not cancel, and saveFlg then tells the
            ' later hooks whether to write.
            Return MsgBoxResult.Yes

        Catch ex As Exception
            Throw

        End Try
    End Function

    '=========================================================================================
    '   チェック処理
    '=========================================================================================
    Public Overrides Function ChkData() As Boolean
        log(XCM.clsSysMst.logLevel.Debug, "ChkData", "チェック処理 Start")
        Try


            ' chkDelete is tested first, so chkInput is not evaluated when a delete applies and
            ' delete takes priority over update.
            Select Case True
                Case chkDelete()
                    If saveFlg = True AndAlso chkUpdate() = True Then
                        updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete
                    End If

                ' updFlg only changes when saveFlg is set and chkUpdate reports changes; otherwise
                ' it keeps its earlier value.
                Case chkInput()
                    If saveFlg = True AndAlso chkUpdate() = True Then
                        updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate
                    End If

                Case Else
                    '更新対象が存在しない場合
            End Select

            ' Returns True on every path that does not throw; the actual decision is carried in
            ' updFlg.
            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function

    '=========================================================================================
    '   更新処理
    '=========================================================================================
    Public Overrides Function UpdProc() As Boolean
        log(XCM.clsSysMst.logLevel.Debug, "UpdProc", "更新処理 Start")
        Try
            ' Writing happens only with zero errors and an updFlg of eUpdate or eDelete; any other
            ' state returns True without touching data.
            If getErrCount() = 0 Then
                Select Case updFlg
                    Case clsMENCOMMON.Enum_UpdFlg.eUpdate, clsMENCOMMON.Enum_UpdFlg.eDelete
                        Return updDPCInfo()

                End Select
            End If
            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function

    '=========================================================================================
    '   更新後処理
    '=========================================================================================
    Public Overrides Function AfterUpdProc() As Boolean
        log(XCM.clsSysMst.logLevel.Debug, "AfterUpdProc", "更新後処理 Start")
        Try
            ' With errors pending, nextErrForm is called and False stops the post-update steps.
            If getErrCount() > 0 Then
                nextErrForm()

                Return False

            End If

            ' getInputData runs before repaint, so the redraw comes after the data has been
            ' reloaded.
            getInputData()

            repaint()

            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function

    '=========================================================================================
    '   戻り値作成処理
    '=========================================================================================
    Public Overrides Function DBProc() As Boolean
        log(XCM.clsSysMst.logLevel.Debug, "DBProc", "戻り値作成処理 Start")
        Try
            ' The string passed to nextErrForm reflects saveFlg: "YES" when saving was chosen and
            ' "NO" when it was declined.
            If getErrCount() > 0 Then
                If saveFlg = True Then
                    nextErrForm("YES")
                Else
                    nextErrForm("NO")
                End If
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function

    '=========================================================================================
    '   終了処理
    '=========================================================================================
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
        ' A cancelled close returns immediately, so the child form is not disposed and the base
        ' close step is skipped.
        If bCancel = True Then
            Exit Sub
        End If

        Try

            ' The child form is disposed before the base close runs.
            If frmMEN130F021 Is Nothing = False Then
                frmMEN130F021.Dispose()
            End If

            MyBase.ClosedProc(bCancel)

        Catch ex As Exception
            ' An exception during the close is passed to ErrorProc with True instead of being
            ' rethrown.
            ErrorProc(ex, True)
        Finally
            ' The field is cleared even when an exception occurs, so a later close will not try to
            ' dispose the same form again.
            frmMEN130F021 = Nothing

        End Try
    End Sub

End Class
