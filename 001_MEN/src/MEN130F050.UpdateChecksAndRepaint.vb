' Keeps a snapshot of this form's inputs in the string array dpcInfo, with one fixed slot number
' per control, and uses it to detect edits, test for an all-empty form and redraw the screen.
' getInputData copies control text into dpcInfo. chkUpdate rebuilds the same mapping in a local
' array and compares it slot by slot, while repaint writes dpcInfo back into the controls. Because
' of this, the four slot lists must stay identical, and getInputData must run before chkUpdate can
' report anything useful. repaint calls the two reason-list loaders so that each dependent combo
' holds the right list before its value is restored. rcvData takes values returned from child
' forms and answers to the XCM020F010 confirmation, saving or closing through updDPCInfo and
' EndProc and resetting updFlg when the screen stays open.
#Region "参照"

Imports XCM.clsCM
Imports XCM.clsMTDL
Imports XCM.CurrentClass
Imports XCM.MTDL_Common
Imports MRP.MRPCommon


#End Region

Partial Public Class MEN130F050
    Inherits MEN000F030

#Region "メソッド"

    ''' <summary>
    ''' 変更チェックメソッド
    ''' </summary>
    ''' <returns>True:changed、False：no change</returns>
    ''' <remarks></remarks>
    Private Function chkUpdate() As Boolean

        log(clsMySysLog.prmLogLevel_DEBUG, "chkUpdate", "入力値変更チェック Start")

        ' Slots 0 through 99 mirror dpcInfo, and the comparison loop below reads dpcInfo(0) to
        ' dpcInfo(99), so dpcInfo needs at least 100 entries. Only slots 0 to 51, 80 to 83 and 89
        ' to 91 receive control text.
        Dim str(99) As String

        ' Starts as "no change" and becomes True at the first slot that differs, at which point
        ' the loop stops.
        chkUpdate = False
        Try
            '入力項目をすべて確保
            For i As Integer = 0 To str.GetUpperBound(0)
                ' Unmapped slots (52 to 79, 84 to 88, 92 to 99) stay String.Empty. VB's string <>
                ' treats Nothing and empty as equal, so such a slot counts as unchanged when
                ' dpcInfo holds either Nothing or empty text there.
                str(i) = String.Empty

            Next i

            ' Each control must use the same slot here as in chkDelete, getInputData and repaint.
            ' A control placed in a different slot would be compared with another control's
            ' baseline and report a change nobody made.
            str(80) = cmb142MEN130F050.Text
            str(81) = cmb145MEN130F050.Text
            str(82) = cmb148MEN130F050.Text
            str(83) = cmb151MEN130F050.Text
            str(89) = cmb155MEN130F050.Text
            ' Date controls are compared by their Text, not their date value, so only the
            ' displayed text matters.
            str(90) = dte158MEN130F010.Text
            str(91) = dte160MEN130F010.Text
            str(45) = cmb005MEN130F050.Text
            str(46) = cmb008MEN130F050.Text
            str(3) = num011MEN130F050.Text
            str(4) = num015MEN130F050.Text
            str(5) = num019MEN130F050.Text
            str(47) = cmb021MEN130F050.Text
            str(48) = cmb024MEN130F050.Text
            str(0) = cmb027MEN130F050.Text
            str(28) = num030MEN130F050.Text
            str(1) = num032MEN130F050.Text
            str(2) = num035MEN130F050.Text
            str(49) = cmb037MEN130F050.Text
            str(33) = txt040MEN130F050.Text
            str(50) = cmb042MEN130F050.Text
            str(8) = txt045MEN130F050.Text
            str(9) = txt047MEN130F050.Text
            str(10) = cmb049MEN130F050.Text
            str(11) = cmb052MEN130F050.Text
            str(12) = cmb054MEN130F050.Text
            str(13) = cmb056MEN130F050.Text
            str(38) = cmb058MEN130F050.Text
            str(14) = cmb061MEN130F050.Text
            str(34) = cmb063MEN130F050.Text
            str(6) = txt066MEN130F050.Text
            str(7) = txt068MEN130F050.Text
            str(15) = cmb070MEN130F050.Text
            str(17) = cmb073MEN130F050.Text
            str(16) = cmb076MEN130F050.Text
            str(35) = cmb079MEN130F050.Text
            str(18) = cmb082MEN130F050.Text
            str(22) = txt085MEN130F050.Text
            str(19) = cmb087MEN130F050.Text
            str(20) = cmb090MEN130F050.Text
            str(21) = cmb093MEN130F050.Text
            str(23) = txt096MEN130F050.Text
            str(24) = txt098MEN130F050.Text
            str(51) = cmb100MEN130F050.Text
            str(36) = cmb103MEN130F050.Text
            str(37) = num106MEN130F050.Text
            str(25) = num112MEN110F050.Text
            str(32) = num112MEN130F050.Text
            str(29) = cmb114MEN130F050.Text
            str(30) = num117MEN130F050.Text
            str(31) = num120MEN130F050.Text
            str(27) = txt123MEN130F050.Text
            str(26) = txt125MEN130F050.Text
            str(39) = cmb127MEN130F050.Text
            str(40) = cmb130MEN130F050.Text
            str(41) = txt133MEN130F050.Text
            str(42) = cmb133MEN130F050.Text
            str(43) = cmb136MEN130F050.Text
            str(44) = txt139MEN130F050.Text


            '内部保持データとの比較
            For chk As Integer = 0 To str.GetUpperBound(0)
                ' Only the text is compared. For example, a baseline dpcInfo(3) of "5" with num011
                ' now showing "05" returns True, even though the number is the same.
                If str(chk) <> dpcInfo(chk) Then
                    chkUpdate = True
                    Exit For
                End If
            Next

        Catch ex As Exception
            ' Rethrows unchanged, and the Finally block still runs.
            Throw
        Finally
            'オブジェクト解放
            str = Nothing
        End Try


    End Function

    ''' <summary>
    ''' 削除チェックメソッド
    ''' </summary>
    ''' <returns>True:削除OK、False：削除NG</returns>
    ''' <remarks></remarks>
    Private Function chkDelete() As Boolean

        log(clsMySysLog.prmLogLevel_DEBUG, "chkDelete", "入力値削除チェック Start")

        ' Unlike chkUpdate, this array is not pre-filled, so unmapped slots stay Nothing;
        ' IsNullOrEmpty below treats them the same as empty text.
        Dim str(99) As String

        ' Starts as deletable and becomes False at the first slot holding any text. For example,
        ' if only txt085 has text, the loop returns False when it reaches slot 22.
        chkDelete = True
        Try

            '項目取得
            str(80) = cmb142MEN130F050.Text
            str(81) = cmb145MEN130F050.Text
            str(82) = cmb148MEN130F050.Text
            str(83) = cmb151MEN130F050.Text
            str(89) = cmb155MEN130F050.Text
            str(90) = dte158MEN130F010.Text
            str(91) = dte160MEN130F010.Text
            str(45) = cmb005MEN130F050.Text
            str(46) = cmb008MEN130F050.Text
            str(3) = num011MEN130F050.Text
            str(4) = num015MEN130F050.Text
            str(5) = num019MEN130F050.Text
            str(47) = cmb021MEN130F050.Text
            str(48) = cmb024MEN130F050.Text
            str(0) = cmb027MEN130F050.Text
            str(28) = num030MEN130F050.Text
            str(1) = num032MEN130F050.Text
            str(2) = num035MEN130F050.Text
            str(49) = cmb037MEN130F050.Text
            str(33) = txt040MEN130F050.Text
            str(50) = cmb042MEN130F050.Text
            str(8) = txt045MEN130F050.Text
            str(9) = txt047MEN130F050.Text
            str(10) = cmb049MEN130F050.Text
            str(11) = cmb052MEN130F050.Text
            str(12) = cmb054MEN130F050.Text
            str(13) = cmb056MEN130F050.Text
            str(38) = cmb058MEN130F050.Text
            str(14) = cmb061MEN130F050.Text
            str(34) = cmb063MEN130F050.Text
            str(6) = txt066MEN130F050.Text
            str(7) = txt068MEN130F050.Text
            str(15) = cmb070MEN130F050.Text
            str(17) = cmb073MEN130F050.Text
            str(16) = cmb076MEN130F050.Text
            str(35) = cmb079MEN130F050.Text
            str(18) = cmb082MEN130F050.Text
            str(22) = txt085MEN130F050.Text
            str(19) = cmb087MEN130F050.Text
            str(20) = cmb090MEN130F050.Text
            str(21) = cmb093MEN130F050.Text
            str(23) = txt096MEN130F050.Text
            str(24) = txt098MEN130F050.Text
            str(51) = cmb100MEN130F050.Text
            str(36) = cmb103MEN130F050.Text
            str(37) = num106MEN130F050.Text
            str(25) = num112MEN110F050.Text
            str(32) = num112MEN130F050.Text
            str(29) = cmb114MEN130F050.Text
            str(30) = num117MEN130F050.Text
            str(31) = num120MEN130F050.Text
            str(27) = txt123MEN130F050.Text
            str(26) = txt125MEN130F050.Text
            str(39) = cmb127MEN130F050.Text
            str(40) = cmb130MEN130F050.Text
            str(41) = txt133MEN130F050.Text
            str(42) = cmb133MEN130F050.Text
            str(43) = cmb136MEN130F050.Text
            str(44) = txt139MEN130F050.Text

            '項目チェック
            For chk As Integer = 0 To str.GetUpperBound(0)
                ' IsNullOrEmpty does not treat whitespace as empty, so a control showing only a
                ' space still makes the result False.
                If Not String.IsNullOrEmpty(str(chk)) Then
                    chkDelete = False
                    Exit For
                End If
            Next


        Catch ex As Exception
            Throw
        Finally
            'オブジェクト解放
            str = Nothing
        End Try


    End Function

    ''' <summary>
    ''' 格納データ取得メソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub getInputData()
        log(clsMySysLog.prmLogLevel_DEBUG, "getInputData", "入力値を内部変数に保持 Start")
        Try
            ' Writes only the 59 mapped slots, and the other dpcInfo entries keep what they held.
            ' chkUpdate compares those entries against String.Empty, so they must hold Nothing or
            ' empty text for it to return False. Once this runs, chkUpdate returns False until a
            ' mapped control's text differs from what was captured here.
            dpcInfo(80) = cmb142MEN130F050.Text
            dpcInfo(81) = cmb145MEN130F050.Text
            dpcInfo(82) = cmb148MEN130F050.Text
            dpcInfo(83) = cmb151MEN130F050.Text
            dpcInfo(89) = cmb155MEN130F050.Text
            dpcInfo(90) = dte158MEN130F010.Text
            dpcInfo(91) = dte160MEN130F010.Text
            dpcInfo(45) = cmb005MEN130F050.Text
            dpcInfo(46) = cmb008MEN130F050.Text
            dpcInfo(3) = num011MEN130F050.Text
            dpcInfo(4) = num015MEN130F050.Text
            dpcInfo(5) = num019MEN130F050.Text
            dpcInfo(47) = cmb021MEN130F050.Text
            dpcInfo(48) = cmb024MEN130F050.Text
            dpcInfo(0) = cmb027MEN130F050.Text
            dpcInfo(28) = num030MEN130F050.Text
            dpcInfo(1) = num032MEN130F050.Text
            dpcInfo(2) = num035MEN130F050.Text
            dpcInfo(49) = cmb037MEN130F050.Text
            dpcInfo(33) = txt040MEN130F050.Text
            dpcInfo(50) = cmb042MEN130F050.Text
            dpcInfo(8) = txt045MEN130F050.Text
            dpcInfo(9) = txt047MEN130F050.Text
            dpcInfo(10) = cmb049MEN130F050.Text
            dpcInfo(11) = cmb052MEN130F050.Text
            dpcInfo(12) = cmb054MEN130F050.Text
            dpcInfo(13) = cmb056MEN130F050.Text
            dpcInfo(38) = cmb058MEN130F050.Text
            dpcInfo(14) = cmb061MEN130F050.Text
            dpcInfo(34) = cmb063MEN130F050.Text
            dpcInfo(6) = txt066MEN130F050.Text
            dpcInfo(7) = txt068MEN130F050.Text
            dpcInfo(15) = cmb070MEN130F050.Text
            dpcInfo(17) = cmb073MEN130F050.Text
            dpcInfo(16) = cmb076MEN130F050.Text
            dpcInfo(35) = cmb079MEN130F050.Text
            dpcInfo(18) = cmb082MEN130F050.Text
            dpcInfo(22) = txt085MEN130F050.Text
            dpcInfo(19) = cmb087MEN130F050.Text
            dpcInfo(20) = cmb090MEN130F050.Text
            dpcInfo(21) = cmb093MEN130F050.Text
            dpcInfo(23) = txt096MEN130F050.Text
            dpcInfo(24) = txt098MEN130F050.Text
            dpcInfo(51) = cmb100MEN130F050.Text
            dpcInfo(36) = cmb103MEN130F050.Text
            dpcInfo(37) = num106MEN130F050.Text
            dpcInfo(25) = num112MEN110F050.Text
            dpcInfo(32) = num112MEN130F050.Text
            dpcInfo(29) = cmb114MEN130F050.Text
            dpcInfo(30) = num117MEN130F050.Text
            dpcInfo(31) = num120MEN130F050.Text
            dpcInfo(27) = txt123MEN130F050.Text
            dpcInfo(26) = txt125MEN130F050.Text
            dpcInfo(39) = cmb127MEN130F050.Text
            dpcInfo(40) = cmb130MEN130F050.Text
            dpcInfo(41) = txt133MEN130F050.Text
            dpcInfo(42) = cmb133MEN130F050.Text
            dpcInfo(43) = cmb136MEN130F050.Text
            dpcInfo(44) = txt139MEN130F050.Text
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>再入院種別の内容チェック</summary>
    ''' <remarks></remarks>
    Private Sub chkHospitalReadmission()
        log(clsMySysLog.prmLogLevel_DEBUG, "chkHospitalReadmission", "再入院種別の内容チェック Start")

        Dim cmnMEN As clsMENCOMMON
        Try
            ' The reason combo cmb130 gets the list cmbR1, cmbR2 or cmbR3 that matches the
            ' readmission kind text in cmb127.
            cmnMEN = New clsMENCOMMON
            '再入院が1, 2 OR 3の場合、事由を設定、それ以外は空白
            If Not String.IsNullOrEmpty(cmb127MEN130F050.Text) Then
                ' Matching is on the displayed text, so kind "1" loads cmbR1. Any other text, such
                ' as "4", falls to Case Else, and an empty kind takes the outer Else; both detach
                ' the list by clearing DataSource.
                Select Case cmb127MEN130F050.Text
                    Case "1"
                        cmnMEN.setComboBoxData(cmb130MEN130F050, cmbR1)
                    Case "2"
                        cmnMEN.setComboBoxData(cmb130MEN130F050, cmbR2)
                    Case "3"
                        cmnMEN.setComboBoxData(cmb130MEN130F050, cmbR3)
                    Case Else
                        cmb130MEN130F050.DataSource = Nothing
                End Select
            Else
                cmb130MEN130F050.DataSource = Nothing
            End If

        Catch ex As Exception
            Throw
        Finally
            '解放
            strHospitalReadmission = cmb127MEN130F050.Text
            ' Runs in Finally, so the last kind text and its SelectedIndex are recorded even when
            ' loading the list throws.
            intHospitalReadmissionIndex = cmb127MEN130F050.SelectedIndex
            cmnMEN = Nothing

        End Try

    End Sub

    ''' <summary>再転棟種別の内容チェック</summary>
    ''' <remarks></remarks>
    Private Sub chkHospitalWardChange()
        log(clsMySysLog.prmLogLevel_DEBUG, "chkHospitalWardChange", "再転棟種別の内容チェック Start")

        Dim cmnMEN As clsMENCOMMON
        Try
            ' Does the same as chkHospitalReadmission for the ward-change pair: cmb133 holds the
            ' kind and cmb136 receives the matching cmbR1, cmbR2 or cmbR3 list.
            cmnMEN = New clsMENCOMMON
            '再転棟が1, 2 OR 3の場合、事由を設定、それ以外は空白
            If Not String.IsNullOrEmpty(cmb133MEN130F050.Text) Then
                ' Kind text "1", "2" or "3" picks the list; anything else, including empty, leaves
                ' cmb136 with no DataSource.
                Select Case cmb133MEN130F050.Text
                    Case "1"
                        cmnMEN.setComboBoxData(cmb136MEN130F050, cmbR1)
                    Case "2"
                        cmnMEN.setComboBoxData(cmb136MEN130F050, cmbR2)
                    Case "3"
                        cmnMEN.setComboBoxData(cmb136MEN130F050, cmbR3)
                    Case Else
                        cmb136MEN130F050.DataSource = Nothing
                End Select
            Else
                cmb136MEN130F050.DataSource = Nothing
            End If


        Catch ex As Exception
            Throw
        Finally
            '解放
            strHospitalWardChange = cmb133MEN130F050.Text
            intHospitalWardChangeIndex = cmb133MEN130F050.SelectedIndex
            cmnMEN = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' 画面再描画処理
    ''' </summary>
    ''' <remarks>内部保持しているデータをもとに画面項目を再描画する。</remarks>
    Public Overrides Sub repaint()

        log(clsMySysLog.prmLogLevel_DEBUG, "repaint", "画面再描画 Start")

        Dim cmnDM As XSP.clsCom = Nothing
        Dim cmnMen As clsMENCOMMON
        Dim strPatCd As String = Nothing
        Try

            cmnMen = New clsMENCOMMON
            ' Each combo is restored through cmnDM.setComboValue from the slot getInputData fills
            ' from it. Text and numeric boxes get their slot's text directly.
            cmnDM = New XSP.clsCom
            '入院時の転入先
            cmnDM.setComboValue(cmb005MEN130F050, dpcInfo(45))
            cmnDM.setComboValue(cmb008MEN130F050, dpcInfo(46))
            '入院時の様態
            num011MEN130F050.Text = dpcInfo(3)
            num015MEN130F050.Text = dpcInfo(4)
            num019MEN130F050.Text = dpcInfo(5)
            '面接時の転入先
            cmnDM.setComboValue(cmb021MEN130F050, dpcInfo(47))
            cmnDM.setComboValue(cmb024MEN130F050, dpcInfo(48))
            '面接時の様態
            cmnDM.setComboValue(cmb027MEN130F050, dpcInfo(0))
            num030MEN130F050.Text = dpcInfo(28)
            num032MEN130F050.Text = dpcInfo(1)
            num035MEN130F050.Text = dpcInfo(2)
            cmnDM.setComboValue(cmb037MEN130F050, dpcInfo(49))
            txt040MEN130F050.Text = dpcInfo(33)
            cmnDM.setComboValue(cmb042MEN130F050, dpcInfo(50))
            txt045MEN130F050.Text = dpcInfo(8)
            txt047MEN130F050.Text = dpcInfo(9)
            cmnDM.setComboValue(cmb049MEN130F050, dpcInfo(10))
            cmnDM.setComboValue(cmb052MEN130F050, dpcInfo(11))
            cmnDM.setComboValue(cmb054MEN130F050, dpcInfo(12))
            cmnDM.setComboValue(cmb056MEN130F050, dpcInfo(13))
            cmnDM.setComboValue(cmb058MEN130F050, dpcInfo(38))
            cmnDM.setComboValue(cmb061MEN130F050, dpcInfo(14))
            cmnDM.setComboValue(cmb063MEN130F050, dpcInfo(34))
            txt066MEN130F050.Text = dpcInfo(6)
            txt068MEN130F050.Text = dpcInfo(7)
            cmnDM.setComboValue(cmb070MEN130F050, dpcInfo(15))
            cmnDM.setComboValue(cmb073MEN130F050, dpcInfo(17))
            cmnDM.setComboValue(cmb076MEN130F050, dpcInfo(16))
            cmnDM.setComboValue(cmb079MEN130F050, dpcInfo(35))
            cmnDM.setComboValue(cmb082MEN130F050, dpcInfo(18))
            txt085MEN130F050.Text = dpcInfo(22)
            cmnDM.setComboValue(cmb087MEN130F050, dpcInfo(19))
            cmnDM.setComboValue(cmb090MEN130F050, dpcInfo(20))
            cmnDM.setComboValue(cmb093MEN130F050, dpcInfo(21))
            txt096MEN130F050.Text = dpcInfo(23)
            txt098MEN130F050.Text = dpcInfo(24)
            cmnDM.setComboValue(cmb100MEN130F050, dpcInfo(51))
            cmnDM.setComboValue(cmb103MEN130F050, dpcInfo(36))
            num106MEN130F050.Text = dpcInfo(37)
            num112MEN110F050.Text = dpcInfo(25)
            num112MEN130F050.Text = dpcInfo(32)
            cmnDM.setComboValue(cmb114MEN130F050, dpcInfo(29))
            num117MEN130F050.Text = dpcInfo(30)
            num120MEN130F050.Text = dpcInfo(31)

            '退院時の様態


            txt123MEN130F050.Text = dpcInfo(27)
            txt125MEN130F050.Text = dpcInfo(26)

            '退院後の動向
            cmnDM.setComboValue(cmb127MEN130F050, dpcInfo(39))
            ' Must run after cmb127 is restored and before cmb130, so that cmb130 already holds
            ' the list for the restored kind when its own stored value is set on the next line.
            chkHospitalReadmission()
            cmnDM.setComboValue(cmb130MEN130F050, dpcInfo(40))
            txt133MEN130F050.Text = dpcInfo(41)
            cmnDM.setComboValue(cmb133MEN130F050, dpcInfo(42))
            ' Same ordering as above: cmb133 is restored first, the list for cmb136 is loaded
            ' next, and only then is cmb136's value set.
            chkHospitalWardChange()
            cmnDM.setComboValue(cmb136MEN130F050, dpcInfo(43))
            txt139MEN130F050.Text = dpcInfo(44)


            'フェースシート
            cmnDM.setComboValue(cmb142MEN130F050, dpcInfo(80))
            cmnDM.setComboValue(cmb145MEN130F050, dpcInfo(81))
            cmnDM.setComboValue(cmb148MEN130F050, dpcInfo(82))
            cmnDM.setComboValue(cmb151MEN130F050, dpcInfo(83))
            cmnDM.setComboValue(cmb155MEN130F050, dpcInfo(89))
            '記入者・登録日
            If IsDate(dpcInfo(90)) Then
                dte158MEN130F010.DateValue = CDate(dpcInfo(90))
            Else
                dte158MEN130F010.DateValue = Nothing
            End If
            If IsDate(dpcInfo(91)) Then
                dte160MEN130F010.DateValue = CDate(dpcInfo(91))
            Else
                dte160MEN130F010.DateValue = Nothing
            End If


            ' Select Case True runs only the first case whose condition is True, moving focus to
            ' the first input of the visible tab. A tab not listed here leaves focus where it was.
            Select Case True

                Case tab001MEN130F040.SelectedTab.Equals(tpg003MEN130F040) '経歴

                    cmb142MEN130F050.Focus()

                Case tab001MEN130F040.SelectedTab.Equals(tpg004MEN130F040) '診察者

                    cmb155MEN130F050.Focus()

                Case tab001MEN130F040.SelectedTab.Equals(tpg002MEN130F040) '基本

                    cmb005MEN130F050.Focus()

                Case tab001MEN130F040.SelectedTab.Equals(tpg016MEN130F040) '診察時

                    ' When cmb027 cannot take input, focus goes to txt085 instead.
                    If cmb027MEN130F050.CanInput = True Then
                        cmb027MEN130F050.Focus()  '全項目
                    Else
                        txt085MEN130F050.Focus()  '診断名
                    End If

                Case tab001MEN130F040.SelectedTab.Equals(tpg126MEN130F050) '退院後の動向

                    cmb127MEN130F050.Focus()  '再入院の有無

                Case tab001MEN130F040.SelectedTab.Equals(tpg130MEN130F040) '再転棟

                    cmb133MEN130F050.Focus()

            End Select


        Catch ex As Exception
            ' Rethrows unchanged; the Finally block still clears the helper references.
            Throw
        Finally
            'オブジェクト解放
            cmnDM = Nothing
            cmnMen = Nothing
        End Try

    End Sub

    ''' <summary>子画面からのデータ受信処理</summary>
    ''' <param name="ret">復帰値</param>
    ''' <param name="de">Dictionary(復帰データKey,復帰データvalue)</param>
    ''' <remarks></remarks>
    Public Overrides Sub rcvData(ByVal ret As XCM.frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)

        log(clsMySysLog.prmLogLevel_INFO, "rcvData", "子画面データ受信処理 Start")
        Try
            ' The key selects the handling. "1" and "2" are values for txt045 and txt047, the
            ' XCM020F010 id carries a YES or NO answer, and every other key goes to the base
            ' class. CStr(1) yields "1", so these cases match string keys.
            Select Case CStr(de.Key)
                Case CStr(1)

                    ' Any return other than RC_OK is dropped and leaves txt045 unchanged.
                    If ret = XCM.frmBase.Enum_FormReturn.RC_OK Then

                        'XCM020F010の場合
                        txt045MEN130F050.Text = CStr(de.Value) 'XCM020F010で選ばれたレコードの国民健康保険番号()を「高額医療機関番号」具へセット

                    End If

                Case CStr(2)

                    ' As with key "1", only RC_OK writes the value, here into txt047.
                    If ret = XCM.frmBase.Enum_FormReturn.RC_OK Then

                        'XCM020F010の場合
                        txt047MEN130F050.Text = CStr(de.Value) 'XCM020F010で選ばれたレコードの国民健康保険番号()を「高額医療機関番号」具へセット

                    End If

                Case CST_SHOW_XCM020F010_ID    'XCM020F010起動

                    ' A missing or empty value skips the YES/NO handling and goes to
                    ' MyBase.rcvData.
                    If Not de.Value Is Nothing AndAlso _
                        Not String.IsNullOrEmpty(de.Value.ToString) = True Then

                        Select Case de.Value.ToString
                            Case "YES"
                                ' Only the first owned form whose Name equals the id is disposed,
                                ' and that happens before the confirmation message appears.
                                For Each getForm As XCM.frmBase In Me.OwnedForms

                                    If getForm.Name = CST_SHOW_XCM020F010_ID Then


                                        getForm.Dispose()
                                        Exit For

                                    End If

                                Next

                                ' Button2 makes No the default. On Yes, updDPCInfo saves and the
                                ' screen closes only if it returns True. A failed save or a No
                                ' resets updFlg to eInit and keeps the screen open.
                                If Me.confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, {"エラーがあります。このまま登録", Nothing}) = MsgBoxResult.Yes Then
                                    'はいを押された場合 Updateする。Updateに失敗した場合 EndProcはしない
                                    If updDPCInfo() = True Then

                                        EndProc()

                                    Else

                                        updFlg = clsMENCOMMON.Enum_UpdFlg.eInit

                                    End If

                                Else

                                    updFlg = clsMENCOMMON.Enum_UpdFlg.eInit

                                End If

                            Case "NO"
                                For Each getForm As XCM.frmBase In Me.OwnedForms

                                    If getForm.Name = CST_SHOW_XCM020F010_ID Then

                                        getForm.Dispose()

                                        Exit For

                                    End If

                                Next

                                ' This path never saves. Yes closes the screen through EndProc,
                                ' while No keeps it open with updFlg reset to eInit.
                                If Me.confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, {"エラーがあります。終了", Nothing}) = MsgBoxResult.Yes Then

                                    EndProc() '画面を閉じる

                                Else

                                    updFlg = clsMENCOMMON.Enum_UpdFlg.eInit

                                End If


                            Case Else

                                ' Values other than YES and NO are passed to the base class as
                                ' received.
                                MyBase.rcvData(ret, de)

                        End Select

                    Else

                        MyBase.rcvData(ret, de)

                    End If
                Case Else
                    ' Keys this form does not handle are left to the base class.
                    MyBase.rcvData(ret, de)

            End Select

        Catch ex As Exception
            Throw
        End Try

    End Sub


    ''' <summary>
    ''' 入力チェック(画面のボタンを押せない不具合対応)
    ''' </summary>
    ''' <returns>False:エラーが存在　True:エラーなし</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdChkData() As Boolean
        log(clsMySysLog.prmLogLevel_DEBUG, "PreUpdChkData", "更新前チェック処理 Start")
        Try

            ' saveFlg stays True after this returns, whatever the validation result, and it is
            ' already True while the child controls validate.
            saveFlg = True
            ' ValidateChildren raises validation on the child controls and returns False when any
            ' of them fails; that value becomes this method's result.
            Return Me.ValidateChildren
        Catch ex As Exception
            Throw
        End Try

    End Function


#End Region


End Class
