' Tracks whether the 54 label values on this form differ from the values held in dpcInfo, and uses
' that to drive the save cycle through the shared updFlg and saveFlg fields. PreUpdConfirm and
' ChkData both call chkUpdate. They set saveFlg or turn updFlg into eUpdate, asking the user
' through the base confirmation when the flag is still eEmpty. UpdProc writes through updDPCInfo
' only when no errors are counted and updFlg is eInsert or eUpdate. AfterUpdProc then calls
' getInputData and repaint. rcvData takes the first record returned by the disease or surgery
' child form and applies it to the control named by sAddCtl, and ClosedProc disposes both child
' forms on close.
Partial Public Class MEN130F051
    Inherits MEN000F010

#Region "プロパティ"
#Region "更新区分"
#End Region
#Region "保存フラグ"
#End Region
#Region "DPC情報"
#End Region
#Region "子画面"
#End Region
#Region "追加コントロールID"
#End Region
#End Region

#Region "コントロール"
#End Region

#Region "入力値変更チェック"
    ''' <summary>
    ''' a.入力値変更チェック
    ''' </summary>
    ''' <returns>True：入力値変更あり、False：入力値変更なし</returns>
    Private Function chkUpdate() As Boolean
        'ログ出力
        log(XCM.clsSysMst.logLevel.DEBUG, "chkUpdate", "入力値変更チェック Start")
        'DPC情報(入力後)
        Dim dpcInfoAft(0 To dpcInfo.GetUpperBound(0)) As String

        ' Stays False unless some position differs, so identical arrays report no change.
        chkUpdate = False

        With Me
            Try
                'DPC情報(入力後)を格納
                For i As Integer = 0 To dpcInfoAft.GetUpperBound(0)
                    ' Every slot starts empty, so any slot past index 53 is compared as an empty
                    ' string against dpcInfo. dpcInfo must have an upper bound of at least 53, or
                    ' the assignments below throw.
                    dpcInfoAft(i) = String.Empty
                Next
                ' The comparison is positional, so each label must sit at the same index as its
                ' counterpart in dpcInfo. Reordering these lines without reordering dpcInfo would
                ' report false changes.
                dpcInfoAft(0) = .lbl002MEN130F051.Text '術前の脳卒中の発生(以内)
                dpcInfoAft(1) = .lbl003MEN130F051.Text '術前の脳卒中の発生
                dpcInfoAft(2) = .lbl006MEN130F051.Text '術前の再発によるうつ発生(以内)
                dpcInfoAft(3) = .lbl007MEN130F051.Text '術前の再発によるうつ発生
                dpcInfoAft(4) = .lbl011MEN130F051.Text '術前の自殺傾向(以内)
                dpcInfoAft(5) = .lbl012MEN130F051.Text '術前の自殺傾向
                dpcInfoAft(6) = .lbl016MEN130F051.Text '術前のHb1c(%)期間(以内)
                dpcInfoAft(7) = .lbl017MEN130F051.Text '術前のHb1c(%)期間
                dpcInfoAft(8) = .lbl021MEN130F051.Text '術前の肺炎の発生(以内)
                dpcInfoAft(9) = .lbl022MEN130F051.Text '術前の肺炎の発生
                dpcInfoAft(10) = .lbl026MEN130F051.Text '術前の尿路感染(腎盂腎炎を含む)の発生(以内)
                dpcInfoAft(11) = .lbl027MEN130F051.Text '術前の尿路感染(腎盂腎炎を含む)の発生
                dpcInfoAft(12) = .lbl030MEN130F051.Text '術前の心筋梗塞の発生(以内)
                dpcInfoAft(13) = .lbl031MEN130F051.Text '術前の心筋梗塞の発生
                dpcInfoAft(14) = .lbl034MEN130F051.Text '術前の狭心症(オ)期間(以内)
                dpcInfoAft(15) = .lbl035MEN130F051.Text '術前の狭心症(オ)期間
                dpcInfoAft(16) = .lbl039MEN130F051.Text '術前の肺塞栓の発生(以内)
                dpcInfoAft(17) = .lbl040MEN130F051.Text '術前の肺塞栓の発生
                dpcInfoAft(18) = .lbl044MEN130F051.Text '術前の不整脈(ア)期間(以内)
                dpcInfoAft(19) = .lbl045MEN130F051.Text '術前の不整脈(ア)期間
                dpcInfoAft(20) = .lbl048MEN130F051.Text '術前のＣＯＰＤ(イ)期間(以内)
                dpcInfoAft(21) = .lbl049MEN130F051.Text '術前のＣＯＰＤ(イ)期間
                dpcInfoAft(22) = .lbl052MEN130F051.Text '術前のＣＯＰＤ(ウ)期間(以内)
                dpcInfoAft(23) = .lbl053MEN130F051.Text '術前のＣＯＰＤ(ウ)期間
                dpcInfoAft(24) = .lbl064MEN130F051.Text '転倒の発生(歩行障害)
                dpcInfoAft(25) = .lbl065MEN130F051.Text '誤食(歩行障害)
                dpcInfoAft(26) = .lbl066MEN130F051.Text '肺及び気管支の感染(歩行障害)
                dpcInfoAft(27) = .lbl068MEN130F051.Text '圧迫骨折(歩行障害)
                dpcInfoAft(28) = .lbl070MEN130F051.Text '精神、心理機能（歩行障害）
                dpcInfoAft(29) = .lbl062MEN130F051.Text '（１）～（１３）に掲げる術後合併症(歩行障害)
                dpcInfoAft(30) = .lbl075MEN130F051.Text '精神、心理機能(理解力)
                dpcInfoAft(31) = .lbl076MEN130F051.Text '誤食(理解力)
                dpcInfoAft(32) = .lbl077MEN130F051.Text '肺及び気管支の感染(理解力)
                dpcInfoAft(33) = .lbl079MEN130F051.Text '圧迫骨折(理解力)
                dpcInfoAft(34) = .lbl081MEN130F051.Text '精神、心理機能（理解力）
                dpcInfoAft(35) = .lbl073MEN130F051.Text '（１）～（１３）に掲げる術後合併症(理解力)
                dpcInfoAft(36) = .lbl086MEN130F051.Text '誤食(食事)
                dpcInfoAft(37) = .lbl087MEN130F051.Text '吐物の誤嚥(食事)
                dpcInfoAft(38) = .lbl088MEN130F051.Text '肺及び気管支の感染(食事)
                dpcInfoAft(39) = .lbl090MEN130F051.Text '精神、心理機能（食事)
                dpcInfoAft(40) = .lbl092MEN130F051.Text '（１）～（１３）に掲げる術後合併症(食事)
                dpcInfoAft(41) = .lbl084MEN130F051.Text 'てんかん又は発作性疾患発生(食事)
                dpcInfoAft(42) = .lbl097MEN130F051.Text '誤食(移動)
                dpcInfoAft(43) = .lbl098MEN130F051.Text 'てんかん又は発作性疾患発生(移動)
                dpcInfoAft(44) = .lbl099MEN130F051.Text '肺及び気管支の感染(移動)
                dpcInfoAft(45) = .lbl101MEN130F051.Text '精神、心理機能（移動）
                dpcInfoAft(46) = .lbl103MEN130F051.Text '（１）～（１３）に掲げる術後合併症(移動)
                dpcInfoAft(47) = .lbl095MEN130F051.Text '食事の悪化(移動)
                dpcInfoAft(48) = .lbl108MEN130F051.Text '吐物の誤嚥(認知)
                dpcInfoAft(49) = .lbl109MEN130F051.Text '転倒の発生(認知)
                dpcInfoAft(50) = .lbl110MEN130F051.Text '誤食(認知)
                dpcInfoAft(51) = .lbl112MEN130F051.Text '肺及び気管支の感染(認知)
                dpcInfoAft(52) = .lbl114MEN130F051.Text '精神、心理機能（認知）
                dpcInfoAft(53) = .lbl106MEN130F051.Text '（１）～（１３）に掲げる術後合併症(認知)

                'チェック処理
                For i As Integer = 0 To dpcInfoAft.GetUpperBound(0)
                    ' VB string comparison treats Nothing and an empty string as equal. For
                    ' example, if dpcInfo(3) is "1" and lbl007 is now blank, the loop stops at i =
                    ' 3 and the function returns True.
                    If dpcInfoAft(i) <> dpcInfo(i) Then
                        '値が異なる場合、変更ありとする。
                        chkUpdate = True
                        Exit For
                    End If
                Next

            Catch ex As Exception
                ' Rethrows unchanged so the caller's error handling sees the original exception;
                ' the Finally still runs.
                Throw
            Finally
                '配列の削除
                Erase dpcInfoAft
            End Try
        End With

    End Function
#End Region

#Region "更新前チェック処理"
    ''' <summary>
    ''' 更新前チェック処理
    ''' </summary>
    Public Overrides Function PreUpdChkData() As Boolean
        log(XCM.clsSysMst.logLevel.DEBUG, "PreUpdChkData", "更新前チェック処理 Start")

        Try
            ' ValidateChildren raises validation on the child controls and returns False if any of
            ' them cancels, which blocks the update.
            PreUpdChkData = ValidateChildren()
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
        log(XCM.clsSysMst.logLevel.DEBUG, "UpdProc", "更新処理 Start")

        Try
            ' Defaults to success, so when errors exist or updFlg is eEmpty the caller proceeds
            ' without any write.
            UpdProc = True

            'エラーがない場合
            If getErrCount() = 0 Then
                ' No DPC write is made for eEmpty, for example after the user answers No in
                ' ChkData.
                Select Case updFlg
                    Case clsMENCOMMON.Enum_UpdFlg.eInsert _
                    , clsMENCOMMON.Enum_UpdFlg.eUpdate
                        'DPC情報更新処理
                        Return updDPCInfo()
                End Select
            End If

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
        'ログ出力
        log(XCM.clsSysMst.logLevel.DEBUG, "ChkData", "チェック処理 Start")

        Try
            ' AndAlso skips the comparison entirely when saveFlg is False.
            If saveFlg AndAlso chkUpdate() Then
                If updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty Then
                    ' Calls the base confirmation directly, not this class's PreUpdConfirm
                    ' override, so saveFlg is not touched here.
                    Select Case MyBase.PreUpdConfirm()
                        Case MsgBoxResult.Yes
                            '更新区分セット
                            updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate
                        ' Leaves updFlg as eEmpty, so UpdProc skips updDPCInfo but still returns
                        ' True.
                        Case MsgBoxResult.No
                            'Pass
                        Case MsgBoxResult.Cancel
                            ' False stops the caller's flow with updFlg unchanged.
                            Return False
                    End Select
                Else
                    '更新区分セット
                    updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate
                End If
            End If

            ' Any non-empty updFlg, including eInsert, has been turned into eUpdate by this point
            ' when changes exist.
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "フォームを閉じる"
    ''' <summary>
    ''' フォームを閉じる
    ''' </summary>
    ''' <param name="bCancel">キャンセル</param>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
        If bCancel = True Then
            ' A cancelled close returns before disposing anything, so the child forms stay open
            ' and their fields stay set.
            Exit Sub
        End If

        Try
            '傷病名画面表示されている場合
            If Not frmMEN040F020 Is Nothing Then
                frmMEN040F020.Dispose()
            End If
            '手術画面表示されている場合
            If Not frmMEN050F020 Is Nothing Then
                frmMEN050F020.Dispose()
            End If

            ' The base close runs only after both child forms are disposed; if either Dispose
            ' throws, the base close is skipped.
            MyBase.ClosedProc(bCancel)
        Catch ex As Exception
            ' Errors are reported here rather than rethrown, since the form is closing.
            ErrorProc(ex, True)
        Finally
            '子画面のnull化
            frmMEN040F020 = Nothing
            ' Cleared in Finally so the fields are reset even when Dispose or the base close
            ' fails.
            frmMEN050F020 = Nothing
        End Try
    End Sub
#End Region

#Region "イベント処理"
#Region "画面再描画"
    ''' <summary>
    ''' 画面再描画
    ''' </summary>
    Public Overrides Sub repaint()
        log(XCM.clsSysMst.logLevel.DEBUG, "repaint", "画面再描画 Start")

        Try
            '傷病名設定処理
            setDisease()
            '手術設定処理
            setOpe()
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region
#Region "子画面からデータ受信処理"
    ''' <summary>
    ''' 子画面からデータ受信処理
    ''' </summary>
    ''' <param name="fret">フォーム戻り値</param>
    ''' <param name="de">ディクショナリーエントリー</param>
    Public Overrides Sub rcvData(ByVal fret As XCM.frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        log(XCM.clsSysMst.logLevel.DEBUG, "rcvData", "子画面からデータ受信処理 Start")

        Try
            ' The key is matched against the child form's type name to tell which screen sent the
            ' data.
            Select Case de.Key
                Case GetType(MEN040F020).Name
                    ' An empty list or a non-ArrayList value is ignored without calling the base
                    ' handler. A first item of the wrong type makes DirectCast throw.
                    If TypeOf de.Value Is ArrayList AndAlso DirectCast(de.Value, ArrayList).Count > 0 Then
                        '傷病名設定処理
                        setDisease(DirectCast(DirectCast(de.Value, ArrayList).Item(0), XSP.datMTI_DISEASE_PLUS_OneRec), sAddCtl)
                    End If
                Case GetType(MEN050F020).Name
                    ' Only the first item is used; its OpePlusRec is passed to setOpe with the
                    ' control ID held in sAddCtl.
                    If TypeOf de.Value Is ArrayList AndAlso DirectCast(de.Value, ArrayList).Count > 0 Then
                        '手術設定処理
                        setOpe(DirectCast(DirectCast(de.Value, ArrayList).Item(0), XSP.datMTI_OPE_Return).OpePlusRec, sAddCtl)
                    End If
                ' Keys from any other screen fall through to the base handling.
                Case Else
                    '基底の設定処理を行う
                    MyBase.rcvData(fret, de)
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub
#End Region
#Region "更新後処理"
    ''' <summary>
    ''' 更新後処理
    ''' </summary>
    Public Overrides Function AfterUpdProc() As Boolean
        log(XCM.clsSysMst.logLevel.DEBUG, "AfterUpdProc", "更新後処理 Start")

        Try

            'エラーがあった場合
            If getErrCount() > 0 Then
                'エラーのフォーカスを持つ
                nextErrForm()
                ' Returns before reloading, so the erroneous input stays on screen with focus
                ' moved to the error.
                Return False
            End If

            '入力データの取得
            getInputData()
            'フォームに情報を表示
            repaint()

            ' getInputData runs before repaint, so the redraw reflects what it gathered.
            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region
#Region "更新前の確認"
    ''' <summary>
    ''' 更新前の確認
    ''' </summary>
    Public Overrides Function PreUpdConfirm() As MsgBoxResult
        log(XCM.clsSysMst.logLevel.DEBUG, "PreUpdConfirm", "更新前確認処理 Start")

        ' Holds a constant True, so each comparison below reduces to its own condition.
        Dim intRet As Boolean

        Try

            intRet = True

            ' An eEmpty flag means saving proceeds without asking the user.
            If intRet = (updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty) Then
                '更新区分が"eEmpty"ならば登録OK
                saveFlg = True
            ElseIf intRet = chkUpdate() Then
                '変更チェック後、入力値がある場合
                Select Case MyBase.PreUpdConfirm()
                    Case MsgBoxResult.Yes
                        saveFlg = True
                    Case MsgBoxResult.No
                        ' Declining clears saveFlg and redraws the disease and surgery fields
                        ' through repaint.
                        saveFlg = False
                        repaint()
                    Case Else
                        ' Any answer other than Yes or No, such as Cancel, aborts the update.
                        Return MsgBoxResult.Cancel
                End Select
            Else
                '変更チェック後、入力値がない場合
                saveFlg = False
            End If

            ' Reached when no changes exist too, with saveFlg False, so the caller continues
            ' without the save path.
            Return MsgBoxResult.Yes

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region
#End Region

End Class
