' Backs an entry screen of 53 inputs spread over a tab control by overriding the base form's
' check, confirm, update, error and close hooks. getInputData copies the control values into the
' shared dpcInfo array, and repaint writes them back, both using the same index order 0 to 52.
' dpcInfo therefore acts as the last accepted state that repaint can restore. The flags saveFlg
' and updFlg carry decisions between hooks: PreUpdChkData and PreUpdConfirm set saveFlg, and
' ChkData turns it into an update or delete flag. When errors remain, DBProc passes YES or NO to
' nextErrForm according to saveFlg, and rcvData reacts to those same strings when the child screen
' with ID CST_SHOW_XCM020F010_ID answers.
Imports XCM
Imports XCM.clsCom
Partial Public Class MEN130F010
    Inherits MEN000F030


#Region "beforeCheck"
    ''' -------------------------------------------------------------------------
    ''' <summary>
    ''' 入力値のオールデリートチェックメソッドです.
    ''' </summary>
    ''' -------------------------------------------------------------------------
    Private Function chkDelete() As Boolean

        ' Returns True only when every one of the 53 inputs shows an empty string, which ChkData
        ' treats as a delete of the record; the first non-empty text stops the scan and returns
        ' False.
        log(clsSysMst.logLevel.デバッグ, "chkDelete", "入力値削除チェック Start")

        ' Sized for 100 entries though only indexes 0 to 52 are filled; the rest stay Nothing,
        ' which String.IsNullOrEmpty counts as empty, so they never change the result.
        Dim inputData(99) As String

        Dim ret As Boolean = True
        Dim i As Integer

        Try
            ' Index order here matches getInputData and repaint; a control added to one list must
            ' be added at the same index in the others.
            inputData(0) = cmb006MEN130F010.Text
            inputData(1) = num009MEN130F010.Text
            inputData(2) = num012MEN130F010.Text
            inputData(3) = num014MEN130F010.Text
            inputData(4) = txt016MEN130F010.Text
            inputData(5) = txt018MEN130F010.Text
            inputData(6) = txt020MEN130F010.Text
            inputData(7) = txt022MEN130F010.Text
            inputData(8) = cmb024MEN130F010.Text
            inputData(9) = cmb027MEN130F010.Text
            inputData(10) = cmb030MEN130F010.Text
            inputData(11) = cmb032MEN130F010.Text
            inputData(12) = cmb034MEN130F010.Text
            inputData(13) = cmb036MEN130F010.Text
            inputData(14) = cmb038MEN130F010.Text
            inputData(15) = cmb041MEN130F010.Text
            inputData(16) = cmb044MEN130F010.Text
            inputData(17) = cmb047MEN130F010.Text
            inputData(18) = cmb050MEN130F010.Text
            inputData(19) = cmb053MEN130F010.Text
            inputData(20) = txt056MEN130F010.Text
            inputData(21) = txt058MEN130F010.Text
            inputData(22) = cmb060MEN130F010.Text
            inputData(23) = cmb063MEN130F010.Text
            inputData(24) = cmb065MEN130F010.Text
            inputData(25) = num067MEN130F010.Text
            inputData(26) = txt069MEN130F010.Text
            inputData(27) = txt071MEN130F010.Text
            inputData(28) = num073MEN130F010.Text
            inputData(29) = num076MEN130F010.Text
            inputData(30) = cmb079MEN130F010.Text
            inputData(31) = cmb082MEN130F010.Text
            inputData(32) = cmb085MEN130F010.Text
            inputData(33) = cmb088MEN130F010.Text
            inputData(34) = cmb091MEN130F010.Text
            inputData(35) = num094MEN130F010.Text
            inputData(36) = cmb096MEN130F010.Text
            inputData(37) = num099MEN130F010.Text
            inputData(38) = num102MEN130F010.Text
            inputData(39) = num105MEN130F010.Text
            inputData(40) = num110MEN130F010.Text
            inputData(41) = txt112MEN130F010.Text
            inputData(42) = cmb114MEN130F010.Text
            inputData(43) = txt117MEN130F010.Text
            inputData(44) = num119MEN130F010.Text
            inputData(45) = num122MEN130F010.Text
            inputData(46) = cmb125MEN130F010.Text
            inputData(47) = cmb127MEN130F010.Text
            inputData(48) = cmb129MEN130F010.Text
            inputData(49) = cmb131MEN130F010.Text
            inputData(50) = cmb133MEN130F010.Text
            inputData(51) = cmb135MEN130F010.Text
            inputData(52) = cmb137MEN130F010.Text


            ' デフォルト表示内容の場合は、クリア実施とみなす
            For i = 0 To inputData.GetUpperBound(0)
                ' Example: if every box is blank except num110 at index 40, ret becomes False at i
                ' = 40 and the loop exits, so ChkData does not treat the screen as cleared.
                If Not String.IsNullOrEmpty(inputData(i)) Then
                    ret = False
                    Exit For
                End If
            Next
        Catch ex As Exception
            Throw
        Finally
            inputData = Nothing
        End Try

        Return ret

    End Function


#End Region

	''' -------------------------------------------------------------------------
	''' <summary>
	''' 入力値を退避させます.
	''' </summary>
	''' -------------------------------------------------------------------------
    Private Sub getInputData()

        ' Snapshots the current control text into dpcInfo so a later repaint can restore exactly
        ' this state; AfterUpdProc calls it once an update finishes without errors, making the
        ' saved values the new baseline.
        log(clsSysMst.logLevel.デバッグ, "getInputData", "入力値を内部変数に保持 Start")

        Try
            ' Each index must line up with the same control in chkDelete and repaint, and dpcInfo
            ' must have room for indexes 0 to 52.
            dpcInfo(0) = cmb006MEN130F010.Text
            dpcInfo(1) = num009MEN130F010.Text
            dpcInfo(2) = num012MEN130F010.Text
            dpcInfo(3) = num014MEN130F010.Text
            dpcInfo(4) = txt016MEN130F010.Text
            dpcInfo(5) = txt018MEN130F010.Text
            dpcInfo(6) = txt020MEN130F010.Text
            dpcInfo(7) = txt022MEN130F010.Text
            dpcInfo(8) = cmb024MEN130F010.Text
            dpcInfo(9) = cmb027MEN130F010.Text
            dpcInfo(10) = cmb030MEN130F010.Text
            dpcInfo(11) = cmb032MEN130F010.Text
            dpcInfo(12) = cmb034MEN130F010.Text
            dpcInfo(13) = cmb036MEN130F010.Text
            dpcInfo(14) = cmb038MEN130F010.Text
            dpcInfo(15) = cmb041MEN130F010.Text
            dpcInfo(16) = cmb044MEN130F010.Text
            dpcInfo(17) = cmb047MEN130F010.Text
            dpcInfo(18) = cmb050MEN130F010.Text
            dpcInfo(19) = cmb053MEN130F010.Text
            dpcInfo(20) = txt056MEN130F010.Text
            dpcInfo(21) = txt058MEN130F010.Text
            dpcInfo(22) = cmb060MEN130F010.Text
            dpcInfo(23) = cmb063MEN130F010.Text
            dpcInfo(24) = cmb065MEN130F010.Text
            dpcInfo(25) = num067MEN130F010.Text
            dpcInfo(26) = txt069MEN130F010.Text
            dpcInfo(27) = txt071MEN130F010.Text
            dpcInfo(28) = num073MEN130F010.Text
            dpcInfo(29) = num076MEN130F010.Text
            dpcInfo(30) = cmb079MEN130F010.Text
            dpcInfo(31) = cmb082MEN130F010.Text
            dpcInfo(32) = cmb085MEN130F010.Text
            dpcInfo(33) = cmb088MEN130F010.Text
            dpcInfo(34) = cmb091MEN130F010.Text
            dpcInfo(35) = num094MEN130F010.Text
            dpcInfo(36) = cmb096MEN130F010.Text
            dpcInfo(37) = num099MEN130F010.Text
            dpcInfo(38) = num102MEN130F010.Text
            dpcInfo(39) = num105MEN130F010.Text
            dpcInfo(40) = num110MEN130F010.Text
            dpcInfo(41) = txt112MEN130F010.Text
            dpcInfo(42) = cmb114MEN130F010.Text
            dpcInfo(43) = txt117MEN130F010.Text
            dpcInfo(44) = num119MEN130F010.Text
            dpcInfo(45) = num122MEN130F010.Text
            dpcInfo(46) = cmb125MEN130F010.Text
            dpcInfo(47) = cmb127MEN130F010.Text
            dpcInfo(48) = cmb129MEN130F010.Text
            dpcInfo(49) = cmb131MEN130F010.Text
            dpcInfo(50) = cmb133MEN130F010.Text
            dpcInfo(51) = cmb135MEN130F010.Text
            dpcInfo(52) = cmb137MEN130F010.Text
        Catch ex As Exception
            Throw
        End Try
    End Sub

	''' -------------------------------------------------------------------------
	''' <summary>
	''' 画面の再描画します.
	''' </summary>
	''' -------------------------------------------------------------------------
    Public Overrides Sub repaint()

        ' Writes the dpcInfo snapshot back onto the controls, replacing whatever the user typed
        ' since the last snapshot, then moves focus to an input on the visible tab. PreUpdConfirm
        ' uses it when the user declines to save, and AfterUpdProc after a save.
        log(clsSysMst.logLevel.デバッグ, "repaint", "画面再描画 Start")

		Dim conv As XSP.clsCom = Nothing

		Try
            conv = New XSP.clsCom()

            ' Combo boxes are set through setComboValue with the stored text, while numeric and
            ' text boxes take the string through Text directly.
            conv.setComboValue(cmb006MEN130F010, dpcInfo(0))
            num009MEN130F010.Text = dpcInfo(1)
            num012MEN130F010.Text = dpcInfo(2)
            num014MEN130F010.Text = dpcInfo(3)
            txt016MEN130F010.Text = dpcInfo(4)
            txt018MEN130F010.Text = dpcInfo(5)
            txt020MEN130F010.Text = dpcInfo(6)
            txt022MEN130F010.Text = dpcInfo(7)
            conv.setComboValue(cmb024MEN130F010, dpcInfo(8))
            conv.setComboValue(cmb027MEN130F010, dpcInfo(9))
            conv.setComboValue(cmb030MEN130F010, dpcInfo(10))
            conv.setComboValue(cmb032MEN130F010, dpcInfo(11))
            conv.setComboValue(cmb034MEN130F010, dpcInfo(12))
            conv.setComboValue(cmb036MEN130F010, dpcInfo(13))
            conv.setComboValue(cmb038MEN130F010, dpcInfo(14))
            conv.setComboValue(cmb041MEN130F010, dpcInfo(15))
            conv.setComboValue(cmb044MEN130F010, dpcInfo(16))
            conv.setComboValue(cmb047MEN130F010, dpcInfo(17))
            conv.setComboValue(cmb050MEN130F010, dpcInfo(18))
            conv.setComboValue(cmb053MEN130F010, dpcInfo(19))
            txt056MEN130F010.Text = dpcInfo(20)
            txt058MEN130F010.Text = dpcInfo(21)
            conv.setComboValue(cmb060MEN130F010, dpcInfo(22))
            conv.setComboValue(cmb063MEN130F010, dpcInfo(23))
            conv.setComboValue(cmb065MEN130F010, dpcInfo(24))
            num067MEN130F010.Text = dpcInfo(25)
            txt069MEN130F010.Text = dpcInfo(26)
            txt071MEN130F010.Text = dpcInfo(27)
            num073MEN130F010.Text = dpcInfo(28)
            num076MEN130F010.Text = dpcInfo(29)
            conv.setComboValue(cmb079MEN130F010, dpcInfo(30))
            conv.setComboValue(cmb082MEN130F010, dpcInfo(31))
            conv.setComboValue(cmb085MEN130F010, dpcInfo(32))
            conv.setComboValue(cmb088MEN130F010, dpcInfo(33))
            conv.setComboValue(cmb091MEN130F010, dpcInfo(34))
            num094MEN130F010.Text = dpcInfo(35)
            conv.setComboValue(cmb096MEN130F010, dpcInfo(36))
            num099MEN130F010.Text = dpcInfo(37)
            num102MEN130F010.Text = dpcInfo(38)
            num105MEN130F010.Text = dpcInfo(39)
            num110MEN130F010.Text = dpcInfo(40)
            txt112MEN130F010.Text = dpcInfo(41)
            conv.setComboValue(cmb114MEN130F010, dpcInfo(42))
            txt117MEN130F010.Text = dpcInfo(43)
            num119MEN130F010.Text = dpcInfo(44)
            num122MEN130F010.Text = dpcInfo(45)
            conv.setComboValue(cmb125MEN130F010, dpcInfo(46))
            conv.setComboValue(cmb127MEN130F010, dpcInfo(47))
            conv.setComboValue(cmb129MEN130F010, dpcInfo(48))
            conv.setComboValue(cmb131MEN130F010, dpcInfo(49))
            conv.setComboValue(cmb133MEN130F010, dpcInfo(50))
            conv.setComboValue(cmb135MEN130F010, dpcInfo(51))
            conv.setComboValue(cmb137MEN130F010, dpcInfo(52))

            ' On the first tab, focus goes to cmb006 when it accepts input and otherwise to
            ' num009; on any other tab it goes to num110, which holds index 40 of the snapshot.
            If (Me.tab001MEN130F010.SelectedIndex = 0) Then
                If (cmb006MEN130F010.CanInput) Then
                    cmb006MEN130F010.Focus()
                Else
                    num009MEN130F010.Focus()
                End If
            Else
                num110MEN130F010.Focus()
            End If
		Catch ex As Exception
			Throw
		Finally
			conv = Nothing
		End Try
	End Sub

#Region "strategyMethodOverride"

    ''' -------------------------------------------------------------------------
    ''' <summary>
    ''' 子画面データ受信処理です.
    ''' </summary>
    ''' <param name="ret">子画面からの戻り値</param>
    ''' <param name="de">Key:呼び出した子画面のID Value:子画面からの戻り値</param>
    ''' -------------------------------------------------------------------------
    Public Overrides Sub rcvData(ByVal ret As XCM.frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)

        ' Only replies from the child screen whose ID is CST_SHOW_XCM020F010_ID are handled here;
        ' any other key, or a value other than YES or NO, goes straight to the base rcvData.
        log(clsSysMst.logLevel.トレース, "rcvData", "子画面データ受信処理 Start")

        Try

            Dim id As String
            Dim c As XCM.frmBase

            id = de.Key.ToString


            If id = CST_SHOW_XCM020F010_ID Then
                ' A missing or empty value is handed to the base handler and nothing else is done.
                If de.Value Is Nothing OrElse String.IsNullOrEmpty(de.Value.ToString) Then
                    '更新対象が無ければ終了
                    MyBase.rcvData(ret, de)
                    Exit Sub
                End If

                ' YES and NO are the same strings DBProc passes to nextErrForm, chosen by whether
                ' saveFlg was set when errors were found.
                Select Case de.Value.ToString()

                    Case "YES"
                        ' 子画面を閉じる
                        For Each f As Form In OwnedForms
                            ' DirectCast requires each owned form checked before the match to
                            ' derive from XCM.frmBase; only the first owned form with the matching
                            ' Name is disposed.
                            Dim commDialog As XCM.frmBase = DirectCast(f, XCM.frmBase)

                            If commDialog.Name = CST_SHOW_XCM020F010_ID Then
							' The child is disposed before the confirmation appears, so it is gone
							' whichever answer is chosen.
							commDialog.Dispose()
                                Exit For
                            End If
                        Next

                        '共通メッセージ出力
                        Select Case Me.confMsg("Q0005",
                                               Windows.Forms.MessageBoxButtons.YesNo,
                                               Windows.Forms.MessageBoxDefaultButton.Button2, "エラーがあります。このまま登録", Nothing)
                            ' The dialog defaults to its second button, No. Answering Yes saves
                            ' despite the errors: a successful updDPCInfo ends the screen through
                            ' EndProc, while a failed one resets updFlg to eInit and leaves the
                            ' screen open.
                            Case MsgBoxResult.Yes
                                If updDPCInfo() Then
                                    EndProc()
                                    Exit Sub
                                Else
                                    Me.updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
                                    Exit Sub
                                End If
                            Case Else
                                ' Declining resets updFlg to eInit so a pending eUpdate or eDelete
                                ' flag is not kept.
                                Me.updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
                                Exit Sub
                        End Select

                    ' NO arrives when saveFlg was False; here Yes closes the screen through
                    ' EndProc without saving, and No keeps it open with updFlg reset to eInit.
                    Case "NO"
                        ' 子画面を閉じる
                        For Each f As Form In OwnedForms
                            c = DirectCast(f, XCM.frmBase)
                            If c.Name = CST_SHOW_XCM020F010_ID Then
                                c.Dispose()
                                Exit For
                            End If
                        Next

                        '共通メッセージ出力
                        Select Case Me.confMsg("Q0005",
                                               Windows.Forms.MessageBoxButtons.YesNo,
                                               Windows.Forms.MessageBoxDefaultButton.Button2, "エラーがあります。終了", Nothing)
                            Case MsgBoxResult.Yes
                                EndProc()
                                Exit Sub
                            Case Else
                                Me.updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
                                Exit Sub
                        End Select

                End Select
            End If

            ' Reached for other child IDs and for values other than YES or NO.
            MyBase.rcvData(ret, de)

        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' -------------------------------------------------------------------------
    ''' <summary>
    ''' 更新前チェック処理です.
    ''' </summary>
    ''' -------------------------------------------------------------------------
    Public Overrides Function PreUpdChkData() As Boolean

        ' Sets saveFlg before validation; ChkData only sets an update or delete flag while saveFlg
        ' is True.
        log(clsSysMst.logLevel.デバッグ, "PreUpdChkData", "更新前チェック処理 Start")

        Try
			saveFlg = True
			' ValidateChildren raises validation on the child controls and returns False if any of
			' them fails, which fails the pre-update check.
			Return ValidateChildren()
		Catch ex As Exception
			Throw
		End Try

	End Function

	''' -------------------------------------------------------------------------
	''' <summary>
	''' 更新前確認処理です.
	''' </summary>
	''' -------------------------------------------------------------------------
    Public Overrides Function PreUpdConfirm() As Microsoft.VisualBasic.MsgBoxResult

        ' Decides whether the pending change is saved and records that in saveFlg; only the Cancel
        ' path returns anything other than Yes.
        log(clsSysMst.logLevel.デバッグ, "PreUpdConfirm", "更新前確認処理 Start")

        Try

            Select Case True
                ' Select Case True takes the first case whose expression is True, so chkUpdate
                ' runs only when updFlg is not eEmpty; an eEmpty flag saves without asking.
                Case True = (Me.updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty)
                    Me.saveFlg = True
                    Return MsgBoxResult.Yes
                ' When chkUpdate reports True the base confirmation is shown; Yes keeps saveFlg
                ' True and falls through to the final Return.
                Case True = chkUpdate()
                    Select Case MyBase.PreUpdConfirm()
                            Case MsgBoxResult.Yes
                                Me.saveFlg = True
                            ' No discards the edits by repainting from the dpcInfo snapshot and
                            ' clears saveFlg, yet still returns Yes so the caller continues.
                            Case MsgBoxResult.No
                                Me.saveFlg = False
                                Me.repaint()
                            ' Any other answer returns Cancel without changing saveFlg.
                            Case Else
                                Return MsgBoxResult.Cancel
                        End Select

                    ' When chkUpdate reports False nothing is saved, but Yes is returned so the
                    ' sequence is not stopped.
                    Case Else
                        Me.saveFlg = False
                        Return MsgBoxResult.Yes
                End Select

            Return MsgBoxResult.Yes

		Catch ex As Exception
			Throw
		End Try
	End Function

	''' -------------------------------------------------------------------------
	''' <summary>
	''' チェック処理です.
	''' </summary>
	''' -------------------------------------------------------------------------
    Public Overrides Function ChkData() As Boolean

        ' Chooses between delete and update: an all-empty screen becomes eDelete and input
        ' accepted by chkInput becomes eUpdate, each only when saveFlg is set and chkUpdate is
        ' True; otherwise updFlg keeps its current value.
        log(clsSysMst.logLevel.デバッグ, "ChkData", "チェック処理 Start")

        Try
            Select Case True
                ' chkInput is not evaluated when chkDelete returns True, because Select Case True
                ' stops at the first matching case.
                Case True = chkDelete()
                    If Me.saveFlg AndAlso chkUpdate() Then
                        Me.updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete
                    End If
                Case True = chkInput()
                    If Me.saveFlg AndAlso chkUpdate() Then
                        Me.updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate
                    End If
                Case Else
                    ' Nop
            End Select

            ' Always returns True, even when neither case matched, so this hook itself never stops
            ' the sequence.
            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

	''' -------------------------------------------------------------------------
	''' <summary>
	''' 更新処理です.
	''' </summary>
	''' -------------------------------------------------------------------------
    Public Overrides Function UpdProc() As Boolean

        log(clsSysMst.logLevel.デバッグ, "UpdProc", "更新処理 Start")

        Try
            ' With a non-zero getErrCount nothing is written and True is returned; the errors are
            ' reported by AfterUpdProc and DBProc, which both check getErrCount.
            If Me.getErrCount = 0 Then
                Select Case Me.updFlg
                    ' Only insert, update and delete write through updDPCInfo here. Every other
                    ' flag returns True without calling it.
                    Case clsMENCOMMON.Enum_UpdFlg.eInsert, clsMENCOMMON.Enum_UpdFlg.eUpdate, clsMENCOMMON.Enum_UpdFlg.eDelete
                        Return updDPCInfo()
                End Select
            End If

            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function

	''' -------------------------------------------------------------------------
	''' <summary>
	''' 更新後処理です.
	''' </summary>
	''' -------------------------------------------------------------------------
    Public Overrides Function AfterUpdProc() As Boolean

        ' With errors pending, nextErrForm is called without an argument and False returned,
        ' leaving dpcInfo unchanged; otherwise the current input becomes the new snapshot.
        log(clsSysMst.logLevel.デバッグ, "AfterUpdProc", "更新後処理 Start")

        Try
            If getErrCount() > 0 Then
                nextErrForm()
                Return False
            End If

            '入力内容を更新
            getInputData()

            ' Repainting right after the snapshot reapplies the same values, and it also moves
            ' focus back to an input on the current tab.
            repaint()

            Return True

		Catch ex As Exception
			Throw
		End Try

	End Function

	''' -------------------------------------------------------------------------
	''' <summary>
	''' 戻り値作成処理です.
	''' </summary>
	''' -------------------------------------------------------------------------
    Public Overrides Function DBProc() As Boolean

        ' Returns False while errors remain, after passing YES to nextErrForm if saveFlg is set
        ' and NO otherwise; rcvData handles replies carrying these strings.
        log(clsSysMst.logLevel.デバッグ, "DBProc", "戻り値作成処理 Start")

        Try

            If Me.getErrCount > 0 Then
                If Me.saveFlg Then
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

#End Region

#Region "event"

    ''' -------------------------------------------------------------------------
    ''' <summary>
    ''' 画面を閉じる処理です.
    ''' </summary>
    ''' -------------------------------------------------------------------------
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        ' A cancelled close does nothing, so the base ClosedProc runs only when bCancel is False.
        If bCancel Then
            ' Nop
        Else
            Try
                MyBase.ClosedProc(bCancel)
            Catch ex As Exception
                ' Exceptions from the base close go to ErrorProc instead of being rethrown, unlike
                ' the other methods here.
                ErrorProc(ex, True)
            Finally
            End Try
        End If

    End Sub


#End Region

End Class
