' Implements the save cycle overrides for a data-entry screen that mirrors its fields into dpcInfo
' at fixed slots: 0 to 53 and 80 to 83, the same in chkDelete, getInputData and repaint.
' PreUpdChkData validates the controls and PreUpdConfirm sets saveFlg. ChkData then sets updFlg to
' delete when every field is blank, or to update when chkInput passes. UpdProc calls updDPCInfo
' only for those two flags and only when there are no errors. After a save, AfterUpdProc copies
' the controls into dpcInfo and repaints; DBProc and rcvData handle the error screen, sending
' "YES" or "NO" and acting on its reply. A new field needs the same slot in all three mirroring
' methods.
Option Strict Off
Option Explicit On

Imports BCP
Imports XCM

Partial Public Class MEN130F020
    Inherits MEN000F030

#Region "定数"

#End Region 'PG 定数

#Region "変数"

#End Region 'PG リーソース変数

#Region "内部処理"

    ''' <summary>
    ''' 入力値削除チェック
    ''' </summary>
    ''' <returns>結果True(削除OK)/False(削除NG)</returns>
    ''' <remarks></remarks>
    Private Function chkDelete() As Boolean

        log(clsSysMst.logLevel.DebugLvl, "chkDelete", "入力値削除チェック Start")

        Dim bRtn As Boolean
        ' The array has 100 slots (0 to 99) but only 0 to 53 and 80 to 83 are filled, so the rest
        ' stay Nothing. String.IsNullOrEmpty counts Nothing as empty, so unused slots never block
        ' the blank result.
        Dim strInput(99) As String

        bRtn = True
        Try
            ' Slot numbers here must match those in getInputData and repaint. A field mapped to a
            ' different slot would still be checked for blankness, but it would not be restored
            ' from dpcInfo.
            strInput(80) = cmb005MEN130F020.Text         '5
            strInput(81) = cmb008MEN130F020.Text      '8
            strInput(82) = cmb011MEN130F020.Text      '11
            strInput(83) = cmb014MEN130F020.Text      '14
            strInput(0) = cmb020MEN130F020.Text      '種別

            strInput(1) = num023MEN130F020.Text           '23
            strInput(2) = num026MEN130F020.Text           '26
            strInput(3) = num028MEN130F020.Text           '28
            strInput(4) = txt030MEN130F020.Text           '30
            strInput(5) = txt032MEN130F020.Text           '32
            strInput(6) = txt034MEN130F020.Text      '34
            strInput(7) = txt036MEN130F020.Text      '36
            strInput(8) = cmb038MEN130F020.Text      '38
            strInput(9) = cmb041MEN130F020.Text      '41
            strInput(10) = cmb044MEN130F020.Text     '44
            strInput(11) = cmb046MEN130F020.Text     '46
            strInput(12) = cmb048MEN130F020.Text     '48
            strInput(13) = cmb050MEN130F020.Text     '50
            strInput(14) = cmb052MEN130F020.Text     '52
            strInput(15) = cmb055MEN130F020.Text     '55
            strInput(16) = cmb058MEN130F020.Text     '58
            strInput(17) = cmb061MEN130F020.Text     '61
            strInput(18) = cmb064MEN130F020.Text     '64
            strInput(19) = cmb067MEN130F020.Text     '67
            strInput(20) = txt070MEN130F020.Text     '70
            strInput(21) = txt072MEN130F020.Text     '89
            strInput(22) = cmb074MEN130F020.Text     '91
            strInput(23) = cmb077MEN130F020.Text     '94
            strInput(24) = cmb079MEN130F020.Text     '97
            strInput(25) = num081MEN130F020.Text     '99
            strInput(26) = txt083MEN130F020.Text     '101
            strInput(27) = txt085MEN130F020.Text     '104
            strInput(28) = num087MEN130F020.Text     '107
            strInput(29) = num090MEN130F020.Text     '110
            strInput(30) = cmb093MEN130F020.Text     '112
            strInput(31) = cmb096MEN130F020.Text     '114
            strInput(32) = cmb099MEN130F020.Text     '116
            strInput(33) = cmb102MEN130F020.Text     '118
            strInput(34) = cmb105MEN130F020.Text     '120
            strInput(35) = num108MEN130F020.Text     '124
            strInput(36) = cmb110MEN130F020.Text     '126
            strInput(37) = num113MEN130F020.Text     '130
            strInput(38) = num116MEN130F020.Text     '132
            strInput(39) = num119MEN130F020.Text     '134
            strInput(40) = num124MEN130F020.Text     '138
            strInput(41) = txt126MEN130F020.Text     '140
            strInput(42) = cmb128MEN130F020.Text     '144
            strInput(43) = txt131MEN130F020.Text     '146
            strInput(44) = num133MEN130F020.Text     '146
            strInput(45) = num136MEN130F020.Text     '151
            strInput(46) = cmb139MEN130F020.Text     '154
            strInput(47) = cmb141MEN130F020.Text     '156
            strInput(48) = cmb143MEN130F020.Text     '158
            strInput(49) = cmb145MEN130F020.Text     '160
            strInput(50) = cmb147MEN130F020.Text     '162
            strInput(51) = cmb149MEN130F020.Text     '164
            strInput(52) = cmb151MEN130F020.Text     '166
            strInput(53) = cmb154MEN130F020.Text     '168

            ' Scans every slot in index order and stops at the first non-empty one. For example,
            ' if only cmb005 holds text, the loop passes slots 0 to 79 and returns False at slot
            ' 80.
            For i As Integer = 0 To strInput.GetUpperBound(0)
                If Not String.IsNullOrEmpty(strInput(i)) Then
                    bRtn = False
                    Exit For
                End If
            Next

        Catch ex As Exception
            Throw
        Finally
            ' Clearing the local array in Finally does not change the result, because bRtn has
            ' already been decided or an exception is on its way out.
            strInput = Nothing
        End Try
        ' True means every listed field is blank. ChkData treats that as a deletion candidate
        ' rather than an input error.
        Return bRtn
    End Function

    ''' <summary>
    ''' 入力値を内部変数に保持
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub getInputData()

        log(clsSysMst.logLevel.DebugLvl, "getInputData", "入力値を内部変数に保持 Start")
        Try
            ' Copies the current control text into dpcInfo using the slot layout of chkDelete.
            ' AfterUpdProc calls this after a successful save, so repaint later restores the saved
            ' values rather than older ones.
            dpcInfo(80) = cmb005MEN130F020.Text
            dpcInfo(81) = cmb008MEN130F020.Text
            dpcInfo(82) = cmb011MEN130F020.Text
            dpcInfo(83) = cmb014MEN130F020.Text
            dpcInfo(0) = cmb020MEN130F020.Text


            dpcInfo(1) = num023MEN130F020.Text
            dpcInfo(2) = num026MEN130F020.Text
            dpcInfo(3) = num028MEN130F020.Text
            dpcInfo(4) = txt030MEN130F020.Text
            dpcInfo(5) = txt032MEN130F020.Text
            dpcInfo(6) = txt034MEN130F020.Text
            dpcInfo(7) = txt036MEN130F020.Text
            dpcInfo(8) = cmb038MEN130F020.Text
            dpcInfo(9) = cmb041MEN130F020.Text
            dpcInfo(10) = cmb044MEN130F020.Text
            dpcInfo(11) = cmb046MEN130F020.Text
            dpcInfo(12) = cmb048MEN130F020.Text
            dpcInfo(13) = cmb050MEN130F020.Text
            dpcInfo(14) = cmb052MEN130F020.Text
            dpcInfo(15) = cmb055MEN130F020.Text
            dpcInfo(16) = cmb058MEN130F020.Text
            dpcInfo(17) = cmb061MEN130F020.Text
            dpcInfo(18) = cmb064MEN130F020.Text
            dpcInfo(19) = cmb067MEN130F020.Text
            dpcInfo(20) = txt070MEN130F020.Text
            dpcInfo(21) = txt072MEN130F020.Text
            dpcInfo(22) = cmb074MEN130F020.Text
            dpcInfo(23) = cmb077MEN130F020.Text
            dpcInfo(24) = cmb079MEN130F020.Text
            dpcInfo(25) = num081MEN130F020.Text
            dpcInfo(26) = txt083MEN130F020.Text
            dpcInfo(27) = txt085MEN130F020.Text
            dpcInfo(28) = num087MEN130F020.Text
            dpcInfo(29) = num090MEN130F020.Text
            dpcInfo(30) = cmb093MEN130F020.Text
            dpcInfo(31) = cmb096MEN130F020.Text
            dpcInfo(32) = cmb099MEN130F020.Text
            dpcInfo(33) = cmb102MEN130F020.Text
            dpcInfo(34) = cmb105MEN130F020.Text
            dpcInfo(35) = num108MEN130F020.Text
            dpcInfo(36) = cmb110MEN130F020.Text
            dpcInfo(37) = num113MEN130F020.Text
            dpcInfo(38) = num116MEN130F020.Text
            dpcInfo(39) = num119MEN130F020.Text
            dpcInfo(40) = num124MEN130F020.Text
            dpcInfo(41) = txt126MEN130F020.Text
            dpcInfo(42) = cmb128MEN130F020.Text
            dpcInfo(43) = txt131MEN130F020.Text
            dpcInfo(44) = num133MEN130F020.Text
            dpcInfo(45) = num136MEN130F020.Text
            dpcInfo(46) = cmb139MEN130F020.Text
            dpcInfo(47) = cmb141MEN130F020.Text
            dpcInfo(48) = cmb143MEN130F020.Text
            dpcInfo(49) = cmb145MEN130F020.Text
            dpcInfo(50) = cmb147MEN130F020.Text
            dpcInfo(51) = cmb149MEN130F020.Text
            dpcInfo(52) = cmb151MEN130F020.Text
            dpcInfo(53) = cmb154MEN130F020.Text
        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region 'PG 内部処理

#Region "オーバーライド処理"

    ''' <summary>
    ''' 画面再描画
    ''' </summary>
    ''' <remarks>データを再表示</remarks>
    Public Overrides Sub repaint()
        log(clsSysMst.logLevel.DebugLvl, "repaint", "画面再描画 Start")


        ' The helper is created for each repaint and released in Finally, so no combo state is
        ' kept between calls.
        Dim clsCom As XSP.clsCom = Nothing

        Try
            clsCom = New XSP.clsCom()
            ' Combo boxes are restored through setComboValue, while numeric and text boxes get
            ' their Text assigned directly. The slot for each control must be the one getInputData
            ' wrote it to.
            clsCom.setComboValue(cmb005MEN130F020, dpcInfo(80))
            clsCom.setComboValue(cmb008MEN130F020, dpcInfo(81))
            clsCom.setComboValue(cmb011MEN130F020, dpcInfo(82))
            clsCom.setComboValue(cmb014MEN130F020, dpcInfo(83))
            clsCom.setComboValue(cmb020MEN130F020, dpcInfo(0))
            num023MEN130F020.Text = dpcInfo(1)
            num026MEN130F020.Text = dpcInfo(2)
            num028MEN130F020.Text = dpcInfo(3)
            txt030MEN130F020.Text = dpcInfo(4)
            txt032MEN130F020.Text = dpcInfo(5)
            txt034MEN130F020.Text = dpcInfo(6)
            txt036MEN130F020.Text = dpcInfo(7)
            clsCom.setComboValue(cmb038MEN130F020, dpcInfo(8))
            clsCom.setComboValue(cmb041MEN130F020, dpcInfo(9))
            clsCom.setComboValue(cmb044MEN130F020, dpcInfo(10))
            clsCom.setComboValue(cmb046MEN130F020, dpcInfo(11))
            clsCom.setComboValue(cmb048MEN130F020, dpcInfo(12))
            clsCom.setComboValue(cmb050MEN130F020, dpcInfo(13))
            clsCom.setComboValue(cmb052MEN130F020, dpcInfo(14))
            clsCom.setComboValue(cmb055MEN130F020, dpcInfo(15))
            clsCom.setComboValue(cmb058MEN130F020, dpcInfo(16))
            clsCom.setComboValue(cmb061MEN130F020, dpcInfo(17))
            clsCom.setComboValue(cmb064MEN130F020, dpcInfo(18))
            clsCom.setComboValue(cmb067MEN130F020, dpcInfo(19))
            txt070MEN130F020.Text = dpcInfo(20)
            txt072MEN130F020.Text = dpcInfo(21)
            clsCom.setComboValue(cmb074MEN130F020, dpcInfo(22))
            clsCom.setComboValue(cmb077MEN130F020, dpcInfo(23))
            clsCom.setComboValue(cmb079MEN130F020, dpcInfo(24))
            num081MEN130F020.Text = dpcInfo(25)
            txt083MEN130F020.Text = dpcInfo(26)
            txt085MEN130F020.Text = dpcInfo(27)
            num087MEN130F020.Text = dpcInfo(28)
            num090MEN130F020.Text = dpcInfo(29)
            clsCom.setComboValue(cmb093MEN130F020, dpcInfo(30))
            clsCom.setComboValue(cmb096MEN130F020, dpcInfo(31))
            clsCom.setComboValue(cmb099MEN130F020, dpcInfo(32))
            clsCom.setComboValue(cmb102MEN130F020, dpcInfo(33))
            clsCom.setComboValue(cmb105MEN130F020, dpcInfo(34))
            num108MEN130F020.Text = dpcInfo(35)
            clsCom.setComboValue(cmb110MEN130F020, dpcInfo(36))
            num113MEN130F020.Text = dpcInfo(37)
            num116MEN130F020.Text = dpcInfo(38)
            num119MEN130F020.Text = dpcInfo(39)
            num124MEN130F020.Text = dpcInfo(40)
            txt126MEN130F020.Text = dpcInfo(41)
            clsCom.setComboValue(cmb128MEN130F020, dpcInfo(42))
            txt131MEN130F020.Text = dpcInfo(43)
            num133MEN130F020.Text = dpcInfo(44)
            num136MEN130F020.Text = dpcInfo(45)
            clsCom.setComboValue(cmb139MEN130F020, dpcInfo(46))
            clsCom.setComboValue(cmb141MEN130F020, dpcInfo(47))
            clsCom.setComboValue(cmb143MEN130F020, dpcInfo(48))
            clsCom.setComboValue(cmb145MEN130F020, dpcInfo(49))
            clsCom.setComboValue(cmb147MEN130F020, dpcInfo(50))
            clsCom.setComboValue(cmb149MEN130F020, dpcInfo(51))
            clsCom.setComboValue(cmb151MEN130F020, dpcInfo(52))
            clsCom.setComboValue(cmb154MEN130F020, dpcInfo(53))

            ' After the values are written, focus depends on the screen mode. Modes other than new
            ' and edit leave focus where it is.
            Select Case styleMode
                Case clsMENCOMMON.Enum_StyleMode.eStyleNew
                    ' In new mode, focus goes to the type combo when it accepts input, otherwise
                    ' to num023.
                    If cmb020MEN130F020.CanInput Then
                        cmb020MEN130F020.Focus()
                    Else
                        num023MEN130F020.Focus()
                    End If
                Case clsMENCOMMON.Enum_StyleMode.eStyleEdit
                    ' In edit mode, the selected tab decides focus. Tab 0 goes to cmb005, tab 1
                    ' follows the same rule as new mode, and any other tab index leaves focus
                    ' unchanged.
                    Select Case tab001MEN130F020.SelectedIndex
                        Case 0
                            cmb005MEN130F020.Focus()
                        Case 1
                            If cmb020MEN130F020.CanInput Then
                                cmb020MEN130F020.Focus()
                            Else
                                num023MEN130F020.Focus()
                            End If
                    End Select
            End Select


        Catch ex As Exception
            Throw
        Finally
            clsCom = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 子画面データ受信処理
    ''' </summary>
    ''' <param name="ret">復帰値</param>
    ''' <param name="de">データ</param>
    ''' <remarks></remarks>
    Public Overrides Sub rcvData(ByVal ret As frmBase.Enum_FormReturn, _
                                 ByVal de As System.Collections.DictionaryEntry)

        log(clsSysMst.logLevel.InfoLvl, "rcvData", "子画面データ受信処理 Start")

        Dim strWk As String

        Try
            ' The entry key identifies which child screen replied. Keys "1" and "2" fill fields on
            ' this screen, the error screen ID is handled below, and any other key goes to the
            ' base class.
            Select Case CStr(de.Key)
                Case "1"                                                       ' 適用マスタ
                    ' The returned value is copied into the field only when the child reports
                    ' eTrueData. Any other return code leaves the current text as it is.
                    If ret = frmBase.Enum_FormReturn.eTrueData Then
                        txt034MEN130F020.Text = de.Value
                    End If
                Case "2"                                                       ' 名称
                    If ret = frmBase.Enum_FormReturn.eTrueData Then
                        txt036MEN130F020.Text = de.Value
                    End If
                ' These branches handle the reply from the screen whose ID is
                ' CST_SHOW_XCM020F010_ID. The values "YES" and "NO" tested below are the same
                ' strings DBProc passes to nextErrForm, chosen by saveFlg.
                Case CST_SHOW_XCM020F010_ID
                    ' A missing or empty reply has nothing to act on here, so it is handed to the
                    ' base class unchanged.
                    If de.Value Is Nothing OrElse String.IsNullOrEmpty(de.Value.ToString) Then
                        MyBase.rcvData(ret, de)
                    Else
                        strWk = de.Value.ToString
                        Select Case strWk
                            Case "YES"                  '確認メッセージで"YES"が返ってきた場合、エラーがあるが登録を行う

                                ' Disposes the owned form whose Name equals the error screen ID
                                ' before asking the question. The loop stops at the first match,
                                ' so at most one such form is disposed.
                                For Each cBase As frmBase In Me.OwnedForms
                                    If cBase.Name = CST_SHOW_XCM020F010_ID Then
                                        cBase.Dispose()
                                        Exit For
                                    End If
                                Next

                                ' Button2 is the default, so pressing Enter answers No. The save
                                ' runs only when the user explicitly chooses Yes.
                                If Me.confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, "エラーがあります。このまま登録", Nothing) = MsgBoxResult.Yes Then
                                    ' On a successful updDPCInfo the screen ends through EndProc.
                                    ' On failure, updFlg is reset to eInit so the next save cycle
                                    ' starts again from the initial state.
                                    If updDPCInfo() Then
                                        Call EndProc()
                                    Else
                                        updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
                                    End If
                                Else
                                    ' Declining the prompt also resets updFlg to eInit, so the
                                    ' pending delete or update is not carried into the next
                                    ' attempt.
                                    updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
                                End If
                            ' In this branch the prompt asks whether to end the screen rather than
                            ' save. Nothing is written here whichever answer is given.
                            Case "NO"                   '確認メッセージで"NO"が返ってきた場合、画面を終了する

                                For Each cBase As frmBase In Me.OwnedForms
                                    If cBase.Name = CST_SHOW_XCM020F010_ID Then
                                        cBase.Dispose()
                                        Exit For
                                    End If
                                Next

                                ' As in the "YES" branch, Button2 makes No the default. Only an
                                ' explicit Yes calls EndProc; otherwise updFlg returns to eInit
                                ' and the screen stays open.
                                If Me.confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, "エラーがあります。終了", Nothing) = MsgBoxResult.Yes Then
                                    Call EndProc()
                                Else
                                    updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
                                End If
                            Case Else                   'その他メッセージが返ってきた場合、上位へ返す（取消ボタン押下時等）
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

    ''' <summary>
    ''' 更新前チェック処理
    ''' </summary>
    ''' <returns>True 正常時　False エラー時</returns>
    Public Overrides Function PreUpdChkData() As Boolean

        log(clsSysMst.logLevel.DebugLvl, "PreUpdChkData", "更新前チェック処理 Start")
        Try
            ' Sets saveFlg before validation so that ChkData, which runs later in the cycle,
            ' treats the data as savable unless PreUpdConfirm clears it.
            saveFlg = True
            ' ValidateChildren raises the Validating events of the child controls and returns
            ' False if any of them cancels. That result becomes this check's result.
            Return Me.ValidateChildren()
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 更新前確認処理
    ''' </summary>
    ''' <returns></returns>
    Public Overrides Function PreUpdConfirm() As Microsoft.VisualBasic.MsgBoxResult


        log(clsSysMst.logLevel.DebugLvl, "PreUpdConfirm", "更新前確認処理 Start")

        Try
            ' Select Case True runs the first case whose expression is True. Because of this
            ' order, chkUpdate is not called at all when updFlg is eEmpty.
            Select Case True
                ' With updFlg at eEmpty, saving is allowed without asking the user.
                Case updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty
                    saveFlg = True
                ' When chkUpdate reports that there is something to save, the base class
                ' confirmation decides whether saveFlg is set.
                Case chkUpdate()
                    Select Case MyBase.PreUpdConfirm()
                        Case MsgBoxResult.Yes
                            saveFlg = True
                        Case MsgBoxResult.No
                            saveFlg = False
                            ' Answering No drops the edit: saveFlg is cleared and repaint puts the
                            ' last values stored in dpcInfo back into the controls.
                            Call repaint()
                        Case Else
                            ' Any answer other than Yes or No is passed back as Cancel. This is
                            ' the only path where the method returns something other than Yes.
                            Return MsgBoxResult.Cancel
                    End Select
                Case Else
                    ' When chkUpdate finds nothing to save, saveFlg is cleared but the method
                    ' still returns Yes, so the cycle goes on without writing this screen.
                    saveFlg = False
            End Select

            ' Yes is returned even when saveFlg is False. The flag, not this return value, is what
            ' stops ChkData from marking an update.
            Return MsgBoxResult.Yes
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' チェック処理
    ''' </summary>
    ''' <returns></returns>
    Public Overrides Function ChkData() As Boolean

        log(clsSysMst.logLevel.DebugLvl, "ChkData", "チェック処理 Start")

        Try
            ' Order matters: the all-blank test runs before chkInput, so a fully empty screen is
            ' never validated as new input.
            Select Case True
                '入力値が無く、DBに存在する場合、削除対象(更新フラグ = 2)とする
                Case chkDelete()
                    ' A blank screen becomes eDelete only when saveFlg is set and chkUpdate
                    ' agrees. Otherwise updFlg is left unchanged.
                    If saveFlg AndAlso chkUpdate() Then
                        updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete
                    End If
                    '入力値がある場合
                Case chkInput()
                    '新規登録チェック:更新フラグ = 1, 更新チェック:更新フラグ = 3（チェックOKの場合）
                    If saveFlg AndAlso chkUpdate() Then
                        ' UpdProc only writes when updFlg is eDelete or eUpdate. Leaving the flag
                        ' alone here means the screen is skipped in the write step.
                        updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate
                    End If
                Case Else
                    '空チェック処理（更新フラグ = 0）
            End Select

            ' Always returns True. The outcome is carried in updFlg rather than in the return
            ' value, and exceptions are rethrown.
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <returns>True:正常 False:エラー</returns>
    Public Overrides Function UpdProc() As Boolean
        log(clsSysMst.logLevel.DebugLvl, "UpdProc", "更新処理 Start")

        Try
            ' Nothing is written while errors remain. DBProc and AfterUpdProc then report those
            ' errors.
            If getErrCount() = 0 Then
                Select Case updFlg
                    ' Both delete and update go through updDPCInfo, whose result becomes this
                    ' method's result. Any other flag value skips writing.
                    Case clsMENCOMMON.Enum_UpdFlg.eDelete, clsMENCOMMON.Enum_UpdFlg.eUpdate
                        Return updDPCInfo()
                End Select
            End If

            ' Returning True when nothing is written lets the cycle continue even though this
            ' screen made no change.
            Return True

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 更新後処理
    ''' </summary>
    ''' <returns></returns>
    Public Overrides Function AfterUpdProc() As Boolean

        log(clsSysMst.logLevel.DebugLvl, "AfterUpdProc", "更新後処理 Start")

        Try
            ' When errors remain, nextErrForm is called without an argument and False stops the
            ' remaining after-update steps.
            If getErrCount() > 0 Then
                Call nextErrForm()
                Return False
            End If
            ' getInputData must run before repaint. Otherwise repaint would write the old dpcInfo
            ' values back over the data that was just saved.
            Call getInputData()
            Call repaint()
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 戻り値作成処理
    ''' </summary>
    ''' <returns>True 正常時　False エラー時</returns>
    Public Overrides Function DBProc() As Boolean

        log(clsSysMst.logLevel.DebugLvl, "DBProc", "戻り値作成処理 Start")
        Try
            If getErrCount() > 0 Then
                ' The "YES" or "NO" argument follows saveFlg. rcvData later receives the same
                ' string and either offers to save despite the errors or offers to close.
                If saveFlg = True Then
                    Call nextErrForm("YES")
                Else
                    Call nextErrForm("NO")
                End If
                Return False
            End If

            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 画面終了時処理
    ''' </summary>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        ' A cancelled close leaves the screen and its child form untouched.
        If bCancel Then
            Return
        End If

        Try

            ' Disposes the child form frmMEN130F021 if one was created, then lets the base class
            ' finish the close.
            If Not frmMEN130F021 Is Nothing Then
                frmMEN130F021.Dispose()
            End If
            MyBase.ClosedProc(bCancel)

        Catch ex As Exception
            ' Errors during close go to ErrorProc instead of being rethrown, so closing the screen
            ' does not fail with an exception.
            Me.ErrorProc(ex, True)
        Finally
            ' The reference is cleared in Finally, even when disposal fails, so no disposed form
            ' is reused afterwards.
            frmMEN130F021 = Nothing
        End Try

    End Sub
#End Region 'PG オーバーライド処理

End Class
