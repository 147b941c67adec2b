' Keeps the form's input fields in step with a snapshot array, dpcInfo, and drives the base form's
' save, check and close stages from it. getInputData copies the fields into dpcInfo after a save,
' repaint copies them back, and chkUpdate and chkDelete compare the live fields with that snapshot
' or test them for emptiness. PreUpdConfirm, ChkData, UpdProc, AfterUpdProc and DBProc share
' saveFlg and updFlg: the first two decide whether to save and what kind of save it is, and the
' rest act on that choice and on the error count. rcvData handles the replies from child and
' confirmation screens. These five methods, and the array positions they use, must keep the same
' field-to-index mapping.
Imports XCM
Imports XSP
Imports XMS

Partial Public Class MEN130F040
    Inherits MEN000F030

#Region "メソッド"

#Region "デリゲート先関数"

#Region "更新処理"

    ''' <summary>
    ''' 入力値変更チェック
    ''' </summary>
    Private Function chkUpdate() As Boolean
        ' Returns True as soon as any mapped field differs from the snapshot in dpcInfo, and False
        ' when all 100 positions match; dpcInfo must therefore hold at least 100 entries.
        Call log(clsSysMst.logLevel.SYS_LOG_LV_2, "chkUpdate", "入力値変更チェック Start")

        ' Positions 0 to 44 hold the discharge fields and 80 to 83 hold the four bed-count combos;
        ' the other positions are never filled from the screen.
        Dim strWrk(99) As String
        chkUpdate = False

        Try

            ' Clearing every slot makes unmapped positions compare as empty, and VB string
            ' comparison treats a Nothing entry in dpcInfo as equal to an empty string, so those
            ' slots never count as a change.
            For r As Integer = 0 To strWrk.GetUpperBound(0)
                strWrk(r) = String.Empty
            Next

            ' The index for each control must match getInputData and repaint, or a restored value
            ' would land in the wrong field and the change check would compare unrelated values.
            strWrk(80) = Me.cmb005MEN130F040.Text
            strWrk(81) = Me.cmb008MEN130F040.Text
            strWrk(82) = Me.cmb011MEN130F040.Text
            strWrk(83) = Me.cmb014MEN130F040.Text

            '退院情報
            strWrk(0) = Me.cmb020MEN130F040.Text
            strWrk(1) = Me.num023MEN130F040.Text
            strWrk(2) = Me.num026MEN130F040.Text
            strWrk(3) = Me.num028MEN130F040.Text
            strWrk(4) = Me.num032MEN130F040.Text
            strWrk(5) = Me.num036MEN130F040.Text
            strWrk(6) = Me.txt038MEN130F040.Text
            strWrk(7) = Me.txt040MEN130F040.Text
            strWrk(8) = Me.txt042MEN130F040.Text
            strWrk(9) = Me.txt044MEN130F040.Text
            strWrk(10) = Me.cmb046MEN130F040.Text
            strWrk(11) = Me.cmb049MEN130F040.Text
            strWrk(12) = Me.cmb051MEN130F040.Text
            strWrk(13) = Me.cmb053MEN130F040.Text
            strWrk(14) = Me.cmb055MEN130F040.Text
            strWrk(15) = Me.cmb057MEN130F040.Text
            strWrk(16) = Me.cmb060MEN130F040.Text
            strWrk(17) = Me.cmb063MEN130F040.Text
            strWrk(18) = Me.cmb066MEN130F040.Text
            strWrk(19) = Me.cmb069MEN130F040.Text
            strWrk(20) = Me.cmb072MEN130F040.Text
            strWrk(21) = Me.cmb075MEN130F040.Text
            strWrk(22) = Me.txt078MEN130F040.Text
            strWrk(23) = Me.txt080MEN130F040.Text
            strWrk(24) = Me.txt082MEN130F040.Text
            strWrk(25) = Me.num084MEN130F040.Text
            strWrk(26) = Me.txt086MEN130F040.Text
            strWrk(27) = Me.txt088MEN130F040.Text
            strWrk(28) = Me.num090MEN130F040.Text
            strWrk(29) = Me.cmb092MEN130F040.Text
            strWrk(30) = Me.num095MEN130F040.Text
            strWrk(31) = Me.num098MEN130F040.Text
            strWrk(32) = Me.num101MEN130F040.Text
            strWrk(33) = Me.txt103MEN130F040.Text
            strWrk(34) = Me.cmb105MEN130F040.Text
            strWrk(35) = Me.cmb108MEN130F040.Text
            strWrk(36) = Me.cmb111MEN130F040.Text
            strWrk(37) = Me.num114MEN130F040.Text
            strWrk(38) = Me.cmb118MEN130F040.Text
            strWrk(39) = Me.cmb123MEN130F040.Text
            strWrk(40) = Me.cmb126MEN130F040.Text
            strWrk(41) = Me.txt129MEN130F040.Text
            strWrk(42) = Me.cmb133MEN130F040.Text
            strWrk(43) = Me.cmb136MEN130F040.Text
            strWrk(44) = Me.txt139MEN130F040.Text


            ' For example, if only txt139 changed from A to B, positions 0 to 43 and the four
            ' combos still match, strWrk(44) is B against A in dpcInfo(44), and the loop stops
            ' there with True.
            For j As Integer = 0 To strWrk.GetUpperBound(0)
                If strWrk(j) <> dpcInfo(j) Then
                    chkUpdate = True
                    Exit For
                End If
            Next

        Catch ex As Exception
            Throw
        Finally
            ' Runs on both normal exit and rethrow, so the work array is released either way.
            Erase strWrk
        End Try

    End Function

    ''' <summary>
    ''' 入力値削除チェック
    ''' </summary>
    Private Function chkDelete() As Boolean
        ' Returns True only when every mapped field is empty; ChkData treats that result as a
        ' request to delete the record.
        Call log(clsSysMst.logLevel.SYS_LOG_LV_2, "chkDelete", "入力値削除チェック Start")

        ' Unlike chkUpdate, the array is not cleared first; unset slots stay Nothing, and
        ' String.IsNullOrEmpty treats those as empty, so only the 49 mapped fields can make the
        ' result False.
        Dim strWrk(99) As String
        chkDelete = True

        Try
            strWrk(80) = Me.cmb005MEN130F040.Text
            strWrk(81) = Me.cmb008MEN130F040.Text
            strWrk(82) = Me.cmb011MEN130F040.Text
            strWrk(83) = Me.cmb014MEN130F040.Text
            '退院情報
            strWrk(0) = Me.cmb020MEN130F040.Text
            strWrk(1) = Me.num023MEN130F040.Text
            strWrk(2) = Me.num026MEN130F040.Text
            strWrk(3) = Me.num028MEN130F040.Text
            strWrk(4) = Me.num032MEN130F040.Text
            strWrk(5) = Me.num036MEN130F040.Text
            strWrk(6) = Me.txt038MEN130F040.Text
            strWrk(7) = Me.txt040MEN130F040.Text
            strWrk(8) = Me.txt042MEN130F040.Text
            strWrk(9) = Me.txt044MEN130F040.Text
            strWrk(10) = Me.cmb046MEN130F040.Text
            strWrk(11) = Me.cmb049MEN130F040.Text
            strWrk(12) = Me.cmb051MEN130F040.Text
            strWrk(13) = Me.cmb053MEN130F040.Text
            strWrk(14) = Me.cmb055MEN130F040.Text
            strWrk(15) = Me.cmb057MEN130F040.Text
            strWrk(16) = Me.cmb060MEN130F040.Text
            strWrk(17) = Me.cmb063MEN130F040.Text
            strWrk(18) = Me.cmb066MEN130F040.Text
            strWrk(19) = Me.cmb069MEN130F040.Text
            strWrk(20) = Me.cmb072MEN130F040.Text
            strWrk(21) = Me.cmb075MEN130F040.Text
            strWrk(22) = Me.txt078MEN130F040.Text
            strWrk(23) = Me.txt080MEN130F040.Text
            strWrk(24) = Me.txt082MEN130F040.Text
            strWrk(25) = Me.num084MEN130F040.Text
            strWrk(26) = Me.txt086MEN130F040.Text
            strWrk(27) = Me.txt088MEN130F040.Text
            strWrk(28) = Me.num090MEN130F040.Text
            strWrk(29) = Me.cmb092MEN130F040.Text
            strWrk(30) = Me.num095MEN130F040.Text
            strWrk(31) = Me.num098MEN130F040.Text
            strWrk(32) = Me.num101MEN130F040.Text
            strWrk(33) = Me.txt103MEN130F040.Text
            strWrk(34) = Me.cmb105MEN130F040.Text
            strWrk(35) = Me.cmb108MEN130F040.Text
            strWrk(36) = Me.cmb111MEN130F040.Text
            strWrk(37) = Me.num114MEN130F040.Text
            strWrk(38) = Me.cmb118MEN130F040.Text
            strWrk(39) = Me.cmb123MEN130F040.Text
            strWrk(40) = Me.cmb126MEN130F040.Text
            strWrk(41) = Me.txt129MEN130F040.Text
            strWrk(42) = Me.cmb133MEN130F040.Text
            strWrk(43) = Me.cmb136MEN130F040.Text
            strWrk(44) = Me.txt139MEN130F040.Text
            ' For example, if every field is blank except cmb005 with 3, strWrk(80) is not empty
            ' and the result is False.
            For i As Integer = 0 To strWrk.GetUpperBound(0)
                If Not String.IsNullOrEmpty(strWrk(i)) Then
                    chkDelete = False
                    Exit For
                End If
            Next

        Catch ex As Exception
            Throw
        Finally
            Erase strWrk
        End Try

    End Function

    ''' <summary>入力項目データ取得。</summary>
    Private Sub getInputData()
        ' Takes the current field values as the new baseline; AfterUpdProc calls this after a
        ' successful save, so later calls to chkUpdate compare against the saved values and
        ' repaint restores them.
        Call log(clsSysMst.logLevel.SYS_LOG_LV_2, "getInputData", "入力値を内部変数に保持 Start")

        Try
            dpcInfo(80) = Me.cmb005MEN130F040.Text
            dpcInfo(81) = Me.cmb008MEN130F040.Text
            dpcInfo(82) = Me.cmb011MEN130F040.Text
            dpcInfo(83) = Me.cmb014MEN130F040.Text

            '退院情報
            dpcInfo(0) = Me.cmb020MEN130F040.Text
            dpcInfo(1) = Me.num023MEN130F040.Text
            dpcInfo(2) = Me.num026MEN130F040.Text
            dpcInfo(3) = Me.num028MEN130F040.Text
            dpcInfo(4) = Me.num032MEN130F040.Text
            dpcInfo(5) = Me.num036MEN130F040.Text
            dpcInfo(6) = Me.txt038MEN130F040.Text
            dpcInfo(7) = Me.txt040MEN130F040.Text
            dpcInfo(8) = Me.txt042MEN130F040.Text
            dpcInfo(9) = Me.txt044MEN130F040.Text
            dpcInfo(10) = Me.cmb046MEN130F040.Text
            dpcInfo(11) = Me.cmb049MEN130F040.Text
            dpcInfo(12) = Me.cmb051MEN130F040.Text
            dpcInfo(13) = Me.cmb053MEN130F040.Text
            dpcInfo(14) = Me.cmb055MEN130F040.Text
            dpcInfo(15) = Me.cmb057MEN130F040.Text
            dpcInfo(16) = Me.cmb060MEN130F040.Text
            dpcInfo(17) = Me.cmb063MEN130F040.Text
            dpcInfo(18) = Me.cmb066MEN130F040.Text
            dpcInfo(19) = Me.cmb069MEN130F040.Text
            dpcInfo(20) = Me.cmb072MEN130F040.Text
            dpcInfo(21) = Me.cmb075MEN130F040.Text
            dpcInfo(22) = Me.txt078MEN130F040.Text
            dpcInfo(23) = Me.txt080MEN130F040.Text
            dpcInfo(24) = Me.txt082MEN130F040.Text
            dpcInfo(25) = Me.num084MEN130F040.Text
            dpcInfo(26) = Me.txt086MEN130F040.Text
            dpcInfo(27) = Me.txt088MEN130F040.Text
            dpcInfo(28) = Me.num090MEN130F040.Text
            dpcInfo(29) = Me.cmb092MEN130F040.Text
            dpcInfo(30) = Me.num095MEN130F040.Text
            dpcInfo(31) = Me.num098MEN130F040.Text
            dpcInfo(32) = Me.num101MEN130F040.Text
            dpcInfo(33) = Me.txt103MEN130F040.Text
            dpcInfo(34) = Me.cmb105MEN130F040.Text
            dpcInfo(35) = Me.cmb108MEN130F040.Text
            dpcInfo(36) = Me.cmb111MEN130F040.Text
            dpcInfo(37) = Me.num114MEN130F040.Text
            dpcInfo(38) = Me.cmb118MEN130F040.Text
            dpcInfo(39) = Me.cmb123MEN130F040.Text
            dpcInfo(40) = Me.cmb126MEN130F040.Text
            dpcInfo(41) = Me.txt129MEN130F040.Text
            dpcInfo(42) = Me.cmb133MEN130F040.Text
            dpcInfo(43) = Me.cmb136MEN130F040.Text
            dpcInfo(44) = Me.txt139MEN130F040.Text
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 再入院種別の内容チェック
    ''' </summary>
    Private Sub chkHospitalReadmission()
        ' Rebuilds the item list of cmb126 from the value chosen in cmb123, so the dependent combo
        ' only offers the entries that belong to that readmission type.
        Call log(clsSysMst.logLevel.SYS_LOG_LV_2, "chkHospitalReadmission", "再入院種別の内容チェック Start")
        Dim comm As clsMENCOMMON
        Try
            comm = New clsMENCOMMON
            ' Values 1, 2 and 3 select the lists cmbR1, cmbR2 and cmbR3; any other value, or an
            ' empty one, unbinds the list so no stale choices remain.
            If String.IsNullOrEmpty(cmb123MEN130F040.Text) = False Then
                Select Case cmb123MEN130F040.Text
                    Case "1"
                        comm.setComboBoxData(cmb126MEN130F040, cmbR1)
                    Case "2"
                        comm.setComboBoxData(cmb126MEN130F040, cmbR2)
                    Case "3"
                        comm.setComboBoxData(cmb126MEN130F040, cmbR3)
                    Case Else
                        cmb126MEN130F040.DataSource = Nothing
                End Select
            Else
                cmb126MEN130F040.DataSource = Nothing
            End If

        Catch ex As Exception
            Throw
        Finally
            ' Set in Finally, so the last text and selected index of cmb123 are recorded even when
            ' loading the list throws.
            strHospitalReadmission = cmb123MEN130F040.Text
            intHospitalReadmissionIndex = cmb123MEN130F040.SelectedIndex
            comm = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 再転棟種別の内容チェック
    ''' </summary>
    Private Sub chkHospitalWardChange()
        ' Works the same way as chkHospitalReadmission, but for the ward-change combos: cmb133
        ' chooses which list cmb136 receives.
        Call log(clsSysMst.logLevel.SYS_LOG_LV_2, "chkHospitalWardChange", "再転棟種別の内容チェック Start")
        Dim comm As clsMENCOMMON
        Try
            comm = New clsMENCOMMON
            If String.IsNullOrEmpty(cmb133MEN130F040.Text) = False Then
                Select Case cmb133MEN130F040.Text
                    Case "1"
                        comm.setComboBoxData(cmb136MEN130F040, cmbR1)
                    Case "2"
                        comm.setComboBoxData(cmb136MEN130F040, cmbR2)
                    Case "3"
                        comm.setComboBoxData(cmb136MEN130F040, cmbR3)
                    Case Else
                        cmb136MEN130F040.DataSource = Nothing
                End Select
            Else
                cmb136MEN130F040.DataSource = Nothing
            End If

        Catch ex As Exception
            Throw
        Finally
            ' As in the readmission check, the current text and index of cmb133 are kept whether
            ' or not the list load succeeded.
            strHospitalWardChange = cmb133MEN130F040.Text
            intHospitalWardChangeIndex = cmb133MEN130F040.SelectedIndex
            comm = Nothing
        End Try

    End Sub

#End Region

#Region "画面制御"

    ''' <summary>
    ''' 画面再表示処理
    ''' </summary>
    Public Overrides Sub repaint()
        ' Writes the dpcInfo snapshot back into the screen using the same index mapping as
        ' getInputData, then moves focus to the first field of the visible tab.
        Call log(clsSysMst.logLevel.SYS_LOG_LV_2, "repaint", "画面再描画 Start")

        Dim comm As clsCom = Nothing
        Dim COMM1 As clsMENCOMMON
        Dim cntrl As String = Nothing

        Try
            COMM1 = New clsMENCOMMON
            comm = New clsCom

            '最大空床数の設定
            comm.setComboValue(cmb005MEN130F040, dpcInfo(80))
            comm.setComboValue(cmb008MEN130F040, dpcInfo(81))
            comm.setComboValue(cmb011MEN130F040, dpcInfo(82))
            comm.setComboValue(cmb014MEN130F040, dpcInfo(83))
            '退院情報
            comm.setComboValue(cmb020MEN130F040, dpcInfo(0))
            num023MEN130F040.Text = dpcInfo(1)
            num026MEN130F040.Text = dpcInfo(2)
            num028MEN130F040.Text = dpcInfo(3)
            num032MEN130F040.Text = dpcInfo(4)
            num036MEN130F040.Text = dpcInfo(5)
            txt038MEN130F040.Text = dpcInfo(6)
            txt040MEN130F040.Text = dpcInfo(7)
            txt042MEN130F040.Text = dpcInfo(8)
            txt044MEN130F040.Text = dpcInfo(9)
            comm.setComboValue(cmb046MEN130F040, dpcInfo(10))
            comm.setComboValue(cmb049MEN130F040, dpcInfo(11))
            comm.setComboValue(cmb051MEN130F040, dpcInfo(12))
            comm.setComboValue(cmb053MEN130F040, dpcInfo(13))
            comm.setComboValue(cmb055MEN130F040, dpcInfo(14))
            comm.setComboValue(cmb057MEN130F040, dpcInfo(15))
            comm.setComboValue(cmb060MEN130F040, dpcInfo(16))
            comm.setComboValue(cmb063MEN130F040, dpcInfo(17))
            comm.setComboValue(cmb066MEN130F040, dpcInfo(18))
            comm.setComboValue(cmb069MEN130F040, dpcInfo(19))
            comm.setComboValue(cmb072MEN130F040, dpcInfo(20))
            comm.setComboValue(cmb075MEN130F040, dpcInfo(21))

            txt078MEN130F040.Text = dpcInfo(22)
            txt080MEN130F040.Text = dpcInfo(23)
            txt082MEN130F040.Text = dpcInfo(24)
            num084MEN130F040.Text = dpcInfo(25)
            txt086MEN130F040.Text = dpcInfo(26)
            txt088MEN130F040.Text = dpcInfo(27)
            num090MEN130F040.Text = dpcInfo(28)
            comm.setComboValue(cmb092MEN130F040, dpcInfo(29))
            num095MEN130F040.Text = dpcInfo(30)
            num098MEN130F040.Text = dpcInfo(31)
            num101MEN130F040.Text = dpcInfo(32)
            txt103MEN130F040.Text = dpcInfo(33)
            comm.setComboValue(cmb105MEN130F040, dpcInfo(34))
            comm.setComboValue(cmb108MEN130F040, dpcInfo(35))
            comm.setComboValue(cmb111MEN130F040, dpcInfo(36))
            num114MEN130F040.Text = dpcInfo(37)
            comm.setComboValue(cmb118MEN130F040, dpcInfo(38))

            ' The parent combo must be set before chkHospitalReadmission runs, because that call
            ' loads the list of cmb126; setting cmb126 first would look up its value in the
            ' previous list, or in none.
            comm.setComboValue(cmb123MEN130F040, dpcInfo(39))
            '再入院種別の内容チェック
            chkHospitalReadmission()
            comm.setComboValue(cmb126MEN130F040, dpcInfo(40))
            txt129MEN130F040.Text = dpcInfo(41)
            ' The same order holds here: cmb133 first, then its dependent list is rebuilt, then
            ' cmb136 is set.
            comm.setComboValue(cmb133MEN130F040, dpcInfo(42))
            '再転棟種別の内容チェック
            chkHospitalWardChange()
            comm.setComboValue(cmb136MEN130F040, dpcInfo(43))
            txt139MEN130F040.Text = dpcInfo(44)

            ' Select Case True runs only the first branch whose test is True; on the discharge tab
            ' focus goes to num023 when cmb020 cannot take input, and any other tab leaves the
            ' focus as it is.
            Select Case True
                Case Me.tab001MEN130F040.SelectedTab.Equals(Me.tpg002MEN130F040)
                    cmb005MEN130F040.Focus()
                Case Me.tab001MEN130F040.SelectedTab.Equals(Me.tpg016MEN130F040)
                    If cmb020MEN130F040.CanInput Then
                        cmb020MEN130F040.Focus()
                    Else
                        num023MEN130F040.Focus()
                    End If
                Case Me.tab001MEN130F040.SelectedTab.Equals(Me.tpg120MEN130F040)
                    cmb123MEN130F040.Focus()
                Case Me.tab001MEN130F040.SelectedTab.Equals(Me.tpg130MEN130F040)
                    cmb133MEN130F040.Focus()
                Case Else
            End Select

        Catch ex As Exception
            Throw
        Finally
            comm = Nothing
            COMM1 = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 子画面データ受信処理
    ''' </summary>
    ''' <remarks>
    ''' 受信したデータにより処理を実施します
    ''' </remarks>
    ''' <param name="ret">子画面の戻り値</param>
    ''' <param name="de">子画面から渡されたデータ</param>
    Public Overrides Sub rcvData(ByVal ret As XCM.frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        ' Sends each child-screen reply to a field or action by its key; unrecognised keys, and
        ' confirmation replies that carry no value, go to the base class.
        Call log(clsSysMst.logLevel.SYS_LOG_LV_1, "rcvData", "子画面データ受信処理 Start")

        Try
            ' Keys 1 and 2 are the two search screens whose result fills txt042 and txt044.
            Select Case CStr(de.Key)

                '===============================================================
                '004_原発医療本科.値検索
                '===============================================================
                Case 1
                    Select Case ret
                        '--正常終了--
                        Case Enum_FormReturn.RET_OK
                            ' The result is only written when the child screen closed with RET_OK;
                            ' any other return leaves the field as it was.
                            Me.txt042MEN130F040.Text = CStr(de.Value)
                    End Select
                    '===============================================================
                    '005_元病院本科.値検索
                    '===============================================================
                Case 2
                    Select Case ret
                        '--正常終了--
                        Case Enum_FormReturn.RET_OK
                            Me.txt044MEN130F040.Text = CStr(de.Value)
                    End Select

                    '===============================================================
                    '確認画面に関する処理
                    '===============================================================
                Case CST_SHOW_XCM020F010_ID
                    ' A confirmation reply with no value is handled entirely by the base class.
                    If de.Value Is Nothing OrElse String.IsNullOrEmpty(de.Value.ToString) = True Then
                        MyBase.rcvData(ret, de)
                    Else

                        ' The YES and NO strings match the ones DBProc passes to nextErrForm
                        ' depending on saveFlg.
                        Select Case de.Value.ToString
                            Case "YES"

                                ' Only the first owned form whose name equals the confirmation
                                ' screen id is disposed before the next question is asked.
                                For Each childForm As frmBase In Me.OwnedForms
                                    If childForm.Name = CST_SHOW_XCM020F010_ID Then
                                        childForm.Dispose()
                                        Exit For

                                    End If
                                Next
                                ' Asks whether to register despite the errors; a successful
                                ' updDPCInfo ends the form, and a failed one or a No answer resets
                                ' updFlg to eInit.
                                If Me.confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, New String() {"エラーがあります。このまま登録", Nothing}) = MsgBoxResult.Yes Then
                                    If updDPCInfo() = True Then
                                        EndProc()
                                    Else
                                        updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
                                    End If
                                Else
                                    updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
                                End If

                            Case "NO"
                                For Each childForm As frmBase In Me.OwnedForms
                                    If childForm.Name = CST_SHOW_XCM020F010_ID Then
                                        childForm.Dispose()
                                        Exit For
                                    End If
                                Next
                                ' In the NO branch no save is attempted; answering Yes closes the
                                ' form and anything else resets updFlg to eInit.
                                If Me.confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, New String() {"エラーがあります。終了", Nothing}) = MsgBoxResult.Yes Then
                                    EndProc()
                                Else
                                    updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
                                End If
                            Case Else
                                ' case else is added for pass value
                                MyBase.rcvData(ret, de)
                        End Select
                    End If
                Case Else
                    ' Keys other than the search screens and the confirmation screen are left to
                    ' the base implementation.
                    MyBase.rcvData(ret, de)
            End Select
        Catch ex As Exception
            Throw
        End Try


    End Sub

#End Region

#Region "前処理"

    ''' <summary>
    ''' 更新前チェック処理
    ''' </summary>
    Public Overrides Function PreUpdChkData() As Boolean
        ' Marks the data for saving before validation, then returns the result of
        ' ValidateChildren, so validation of any child control can stop the save.
        Call log(clsSysMst.logLevel.SYS_LOG_LV_2, "PreUpdChkData", "更新前チェック処理 Start")

        Try
            saveFlg = True
            Return Me.ValidateChildren
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 更新前確認処理
    ''' </summary>
    Public Overrides Function PreUpdConfirm() As Microsoft.VisualBasic.MsgBoxResult
        ' Decides through saveFlg whether this pass should save, returning Cancel only when the
        ' base confirmation is cancelled; every other path returns Yes.
        Call log(clsSysMst.logLevel.SYS_LOG_LV_2, "PreUpdConfirm", "更新前確認処理 Start")

        Try
            Select Case True
                ' With updFlg at eEmpty, saving is allowed without asking and without checking for
                ' changes.
                Case updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty
                    saveFlg = True
                ' chkUpdate runs only when the previous test failed, and the base confirmation is
                ' shown only when something changed.
                Case chkUpdate()
                    Select Case MyBase.PreUpdConfirm()
                        Case MsgBoxResult.Yes
                            saveFlg = True
                        Case MsgBoxResult.No
                            saveFlg = False
                            ' Answering No drops the edits by repainting the screen from the
                            ' snapshot.
                            repaint()
                        Case Else
                            Return MsgBoxResult.Cancel
                    End Select
                Case Else
                    ' Nothing changed, so saveFlg is cleared and the later stages have nothing to
                    ' write.
                    saveFlg = False
            End Select

            Return MsgBoxResult.Yes
        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

#Region "チェック処理"

    ''' <summary>
    ''' チェック処理
    ''' </summary>
    Public Overrides Function ChkData() As Boolean
        ' Chooses the update kind: all fields empty means delete, otherwise a True from chkInput
        ' means update, and either is set only when saveFlg is True and the fields differ from the
        ' snapshot.
        Call log(clsSysMst.logLevel.SYS_LOG_LV_2, "ChkData", "チェック処理 Start")

        Try
            Select Case True

                ' The empty test comes first, so a fully cleared form is treated as a delete and
                ' chkInput is never evaluated for it.
                Case chkDelete()
                    If saveFlg = True AndAlso chkUpdate() = True Then
                        updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete
                    End If
                ' When chkInput returns False, updFlg is left unchanged.
                Case chkInput()
                    If saveFlg = True AndAlso chkUpdate() = True Then
                        updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate
                    End If
                Case Else

            End Select

            ' Always returns True; the result of these checks is carried only in updFlg.
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "更新処理"

    ''' <summary>
    ''' 更新処理
    ''' </summary>
    Public Overrides Function UpdProc() As Boolean
        ' Writes to the database only when there are no recorded errors and updFlg is eInsert,
        ' eUpdate or eDelete; the result of updDPCInfo becomes the result of this stage.
        Call log(clsSysMst.logLevel.SYS_LOG_LV_2, "UpdProc", "更新処理 Start")
        Try
            'エラー件数が0件の場合
            If getErrCount() = 0 Then
                '「フラグ．更新区分」が登録、追加または削除の場合
                Select Case updFlg
                    Case clsMENCOMMON.Enum_UpdFlg.eInsert, clsMENCOMMON.Enum_UpdFlg.eUpdate, clsMENCOMMON.Enum_UpdFlg.eDelete
                        Return updDPCInfo()

                End Select
            End If
            ' With errors, or with any other updFlg value, nothing is written and the stage still
            ' reports success.
            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function

#End Region

#Region "後処理"

    ''' <summary>
    ''' 更新後処理
    ''' </summary>
    Public Overrides Function AfterUpdProc() As Boolean
        ' With errors present, goes to the next error form and returns False; otherwise it takes
        ' the new baseline and redraws the screen.
        Call log(clsSysMst.logLevel.SYS_LOG_LV_2, "AfterUpdProc", "更新後処理 Start")

        Try
            'エラー件数が1件でも存在する場合
            If getErrCount() > 0 Then
                nextErrForm()

                Return False
            End If

            '更新後、新しい値の保存
            getInputData()

            ' Runs after getInputData, so the screen is redrawn from the values just saved and a
            ' later chkUpdate reports no change.
            repaint()

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 戻り値作成処理.
    ''' </summary>
    Public Overrides Function DBProc() As Boolean
        ' With errors present, passes YES or NO to nextErrForm depending on saveFlg and returns
        ' False; that string comes back through rcvData as the confirmation reply.
        Call log(clsSysMst.logLevel.SYS_LOG_LV_2, "DBProc", "戻り値作成処理 Start")
        Try
            'エラー件数が1件でも存在する場合
            If getErrCount() > 0 Then
                '戻り値を作成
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

#End Region

#Region "終了処理"

    ''' <summary>
    ''' 終了時処理
    ''' </summary>
    ''' <param name="bCancel"></param>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        ' When bCancel is True, nothing is disposed and the base close handler is not called.
        If bCancel = True Then
            Exit Sub
        End If

        Try
            ' The child form is disposed before the base close handler runs.
            If Not frmMEN130F021 Is Nothing Then
                frmMEN130F021.Dispose()
            End If
            MyBase.ClosedProc(bCancel)

        Catch ex As Exception
            ' Errors during close are reported through ErrorProc instead of being rethrown.
            Call ErrorProc(ex, True)
        Finally
            ' Cleared in Finally, so the reference is dropped even when Dispose or the base close
            ' handler fails.
            frmMEN130F021 = Nothing
        End Try
    End Sub

#End Region
#End Region
#End Region

End Class
