' Handles the button, combo and text-box events of a form part that edits height, weight, ADL
' scores, bleeding volume and the readmission and ward-transfer survey fields, plus its Load and
' Shown steps. Load colours the labels, reads the handed-over item info, removes tab pages by
' styleMode and pChildNum, resets dpcInfo and fills it through getDPCInfo, and sets updFlg. Load
' also fills aryCbRec, which the bleeding-volume button and Shown read later. Shown runs after
' Load: it selects the starting tab, repaints, and in entry mode fills empty height, weight and
' bleeding-volume fields. The two survey combos share snapshot fields (text and index), so
' chkHospitalReadmission and chkHospitalWardChange run only when the value really changed.
Option Explicit On 

Imports XCM
Imports XCM.clsSysMst
Imports MEN.MEN000F010

Partial Public Class MEN130F050
    Inherits MEN000F030

#Region "変数定義"
#End Region

#Region "コントロール定義"
#End Region

#Region "ボタンイベント"
    ''' <summary>
    ''' 身長複写ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn013MEN130F050_Click(sender As System.Object, e As System.EventArgs) Handles btn013MEN130F050.Click
        log(logLevel.eDEBUG, "btn013MEN130F050_Click", "身長複写ボタンクリック時 Start")
        Try
            ' The field is overwritten only when the user answers Yes to message Q0005; on No the
            ' current height is kept.
            If confMsg("Q0005", "直近の入退院歴から身長を取得", Nothing) = MsgBoxResult.Yes Then
                ' HspRec.STATURE is the same value Shown uses to fill an empty height field in
                ' entry mode, so this button restores it after the user has edited it.
                num011MEN130F050.Text = HspRec.STATURE
            End If
            ' Focus returns to the height field whether or not the copy was accepted.
            num011MEN130F050.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 体重複写ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn017MEN130F050_Click(sender As System.Object, e As System.EventArgs) Handles btn017MEN130F050.Click
        log(logLevel.eDEBUG, "btn017MEN130F050_Click", "体重複写ボタンクリック時 Start")
        Try
            If confMsg("Q0005", "直近の入退院歴から体重を取得", Nothing) = MsgBoxResult.Yes Then
                ' Same source as the weight fill in Shown; this lets the user take HspRec.WEIGHT
                ' back after an edit.
                num015MEN130F050.Text = HspRec.WEIGHT
            End If
            num015MEN130F050.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 入院時のＡＤＬスコアボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn044MEN130F050_Click(sender As System.Object, e As System.EventArgs) Handles btn044MEN130F050.Click
        log(logLevel.eDEBUG, "btn044MEN130F050_Click", "入院時のＡＤＬスコアボタンクリック時 Start")
        Try
            ' The reference is cleared and a new score form is built on every click, so each
            ' opening starts from the current text of txt045 rather than from an earlier instance.
            frmMEN130F021 = Nothing
            ' Arguments are the run mode, the score kind eHsp, the target text box's name and
            ' current text, and True; the discharge button passes eOutHsp, txt047 and False
            ' instead.
            frmMEN130F021 = New MEN130F021(ExeMode, clsMENCOMMON.Enum_AdlScoreKind.eHsp, txt045MEN130F050.Name, txt045MEN130F050.Text, True)
            nextForm(frmMEN130F021)
            ' Focus moves to the score text box once nextForm has been called.
            txt045MEN130F050.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 退院時のＡＤＬスコアボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn046MEN130F050_Click(sender As System.Object, e As System.EventArgs) Handles btn046MEN130F050.Click
        log(logLevel.eDEBUG, "btn046MEN130F050_Click", "退院時のＡＤＬスコアボタンクリック時 Start")
        Try
            frmMEN130F021 = Nothing
            ' Mirrors the admission button but for the discharge score field txt047 and kind
            ' eOutHsp.
            frmMEN130F021 = New MEN130F021(ExeMode, clsMENCOMMON.Enum_AdlScoreKind.eOutHsp, txt047MEN130F050.Name, txt047MEN130F050.Text, False)
            nextForm(frmMEN130F021)
            txt047MEN130F050.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 出血量複写ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn108MEN130F050_Click(sender As System.Object, e As System.EventArgs) Handles btn108MEN130F050.Click
        log(logLevel.eDEBUG, "btn108MEN130F050_Click", "出血量複写ボタンクリック時 Start")
        Try
            ' Nothing changes unless the user confirms; if aryCbRec is Nothing the field keeps its
            ' text.
            If confMsg("Q0005", "分娩情報から出血量を取得", Nothing) = MsgBoxResult.Yes Then
                If aryCbRec IsNot Nothing Then
                    ' The first record with a BLEEDING_VOLUME value wins. For example, records
                    ' with no value, then 350, then 500 give "350". If no record has a value, the
                    ' field is left unchanged.
                    For Each rec As XSP.datMTI_CB_OneRec In aryCbRec
                        If rec.BLEEDING_VOLUME.HasValue Then
                            num106MEN130F050.Text = rec.BLEEDING_VOLUME.ToString
                            Exit For
                        End If
                    Next
                End If
            End If
            num106MEN130F050.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 再入院種別コンボドロップダウン開始
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb127MEN130F050_DropDown(sender As System.Object, e As System.EventArgs) Handles cmb127MEN130F050.DropDown
        log(logLevel.eTRACE, "cmb127MEN130F050_DropDown", "再入院種別コンボドロップダウン開始時 Start")
        Try
            ' The index is saved as the list opens so DropDownClosed can tell whether a different
            ' item was picked.
            intHospitalReadmissionIndex = cmb127MEN130F050.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 再入院種別コンボドロップダウン終了
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb127MEN130F050_DropDownClosed(sender As System.Object, e As System.EventArgs) Handles cmb127MEN130F050.DropDownClosed
        log(logLevel.eTRACE, "cmb127MEN130F050_DropDownClosed", "再入院種別コンボドロップダウン終了時 Start")
        Try
            ' Opening and closing the list without changing the item skips the check. For example,
            ' index 2 at open and 2 at close gives no call.
            If intHospitalReadmissionIndex <> cmb127MEN130F050.SelectedIndex Then
                chkHospitalReadmission()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 再入院種別フォーカス取得
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb127MEN130F050_Enter(sender As System.Object, e As System.EventArgs) Handles cmb127MEN130F050.Enter
        log(logLevel.eTRACE, "cmb127MEN130F050_Enter", "再入院種別コンボフォーカス取得時 Start")
        Try
            ' Enter saves both values. Validated compares the text snapshot when the user leaves,
            ' while the index snapshot serves the dropdown handlers.
            strHospitalReadmission = cmb127MEN130F050.Text
            intHospitalReadmissionIndex = cmb127MEN130F050.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 再入院種別インデックス変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb127MEN130F050_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmb127MEN130F050.SelectedIndexChanged
        ' Index changes raised while any of cmbR1, cmbR2 or cmbR3 is still Nothing are ignored,
        ' including by the log call.
        If cmbR1 Is Nothing OrElse cmbR2 Is Nothing OrElse cmbR3 Is Nothing Then Exit Sub
        log(logLevel.eTRACE, "cmb127MEN130F050_SelectedIndexChanged", "再入院種別コンボインデックス変更時 Start")
        Try
            ' While the list is open the snapshot is left alone, so DropDownClosed still compares
            ' against the index taken at DropDown. Changes made with the list closed, such as from
            ' the keyboard, move the snapshot here and are caught by Validated instead.
            If Not cmb127MEN130F050.DroppedDown Then intHospitalReadmissionIndex = cmb127MEN130F050.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 再入院種別変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb127MEN130F050_Validated(sender As System.Object, e As System.EventArgs) Handles cmb127MEN130F050.Validated
        ' When ValidatedSkip is set and focus is outside the combo, the check is skipped entirely.
        If ValidatedSkip AndAlso Not cmb127MEN130F050.ContainsFocus Then Exit Sub
        log(logLevel.eTRACE, "cmb127MEN130F050_Validated", "再入院種別変更時 Start")
        Try
            ' The comparison is against the text saved on Enter, so leaving the combo with its
            ' original text does nothing.
            If strHospitalReadmission <> cmb127MEN130F050.Text Then
                chkHospitalReadmission()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' 再入院調査の自由記載欄テキスト変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txt133MEN130F050_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt133MEN130F050.TextChanged
        log(logLevel.eDEBUG, "txt133MEN130F050_TextChanged", "再入院調査の自由記載欄テキスト変更時 Start")
        Try
            ' Removes CR+LF pairs so the free-text field stays on one line. For example, pasting
            ' "abc" CR LF "def" leaves "abcdef". Assigning Text raises this event again, but that
            ' pass finds no CR+LF and stops.
            If txt133MEN130F050.Text.IndexOf(vbCrLf) > -1 Then
                txt133MEN130F050.Text = txt133MEN130F050.Text.Replace(vbCrLf, "")
                ' Assigning Text resets the caret, so it is moved back to the end to let typing
                ' continue.
                txt133MEN130F050.SelectionStart = txt133MEN130F050.Text.Length
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 再転棟種別コンボドロップダウン開始
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb133MEN130F050_DropDown(sender As System.Object, e As System.EventArgs) Handles cmb133MEN130F050.DropDown
        log(logLevel.eTRACE, "cmb133MEN130F050_DropDown", "再転棟種別コンボドロップダウン開始時 Start")
        Try
            ' Same snapshot pattern as the readmission combo, using intHospitalWardChangeIndex.
            intHospitalWardChangeIndex = cmb133MEN130F050.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 再転棟種別コンボドロップダウン終了
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb133MEN130F050_DropDownClosed(sender As System.Object, e As System.EventArgs) Handles cmb133MEN130F050.DropDownClosed
        log(logLevel.eTRACE, "cmb133MEN130F050_DropDownClosed", "再転棟種別コンボドロップダウン終了時 Start")
        Try
            ' The ward-transfer check runs only when the picked index differs from the one saved
            ' at DropDown.
            If intHospitalWardChangeIndex <> cmb133MEN130F050.SelectedIndex Then
                chkHospitalWardChange()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 再転棟種別フォーカス取得
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb133MEN130F050_Enter(sender As System.Object, e As System.EventArgs) Handles cmb133MEN130F050.Enter
        log(logLevel.eTRACE, "cmb133MEN130F050_Enter", "再転棟種別コンボフォーカス取得時 Start")
        Try
            ' Text and index snapshots for the ward-transfer combo, used by Validated and
            ' DropDownClosed respectively.
            strHospitalWardChange = cmb133MEN130F050.Text
            intHospitalWardChangeIndex = cmb133MEN130F050.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 再転棟種別インデックス変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb133MEN130F050_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmb133MEN130F050.SelectedIndexChanged
        ' Same guard as the readmission combo: does nothing until cmbR1, cmbR2 and cmbR3 are all
        ' set.
        If cmbR1 Is Nothing OrElse cmbR2 Is Nothing OrElse cmbR3 Is Nothing Then Exit Sub
        log(logLevel.eTRACE, "cmb133MEN130F050_SelectedIndexChanged", "再転棟種別コンボインデックス変更時 Start")
        Try
            ' The snapshot is only refreshed while the list is closed, so the DropDown value
            ' survives until DropDownClosed.
            If Not cmb133MEN130F050.DroppedDown Then intHospitalWardChangeIndex = cmb133MEN130F050.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 再転棟種別変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb133MEN130F050_Validated(sender As System.Object, e As System.EventArgs) Handles cmb133MEN130F050.Validated
        ' Skipped when ValidatedSkip is set and focus has left the combo.
        If ValidatedSkip AndAlso Not cmb133MEN130F050.ContainsFocus Then Exit Sub
        log(logLevel.eTRACE, "cmb133MEN130F050_Validated", "再転棟種別変更時 Start")
        Try
            ' The ward-transfer check runs only when the text differs from the value saved on
            ' Enter.
            If strHospitalWardChange <> cmb133MEN130F050.Text Then
                chkHospitalWardChange()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 再転棟調査の自由記載欄テキスト変更
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub txt139MEN130F050_TextChanged(sender As System.Object, e As System.EventArgs) Handles txt139MEN130F050.TextChanged
        log(logLevel.eDEBUG, "txt139MEN130F050_TextChanged", "再転棟調査の自由記載欄テキスト変更時 Start")
        Try
            ' Same single-line rule as the readmission free-text field; the re-raised event ends
            ' because no CR+LF remains.
            If txt139MEN130F050.Text.IndexOf(vbCrLf) > -1 Then
                txt139MEN130F050.Text = txt139MEN130F050.Text.Replace(vbCrLf, "")
                txt139MEN130F050.SelectionStart = txt139MEN130F050.Text.Length
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 画面ロード
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN130F050_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Does nothing in the designer, or when LoadError is already set.
        If DesignMode OrElse LoadError Then Exit Sub
        log(logLevel.eDEBUG, "MEN130F050_Load", "画面ロード時 Start")
        Try
            ' ボタン初期化
            setButtonBMP(btn013MEN130F050, clsBmp.Enum_BmpType.eCopy)
            ' Only the three copy buttons get the copy bitmap; the ADL score buttons keep their
            ' own look.
            setButtonBMP(btn017MEN130F050, clsBmp.Enum_BmpType.eCopy)
            setButtonBMP(btn108MEN130F050, clsBmp.Enum_BmpType.eCopy)

            '個別項目初期化
            lbl026MEN130F050.ForeColor = clsConst.CST_REQUIRED_COLOR
            ' Labels coloured CST_REQUIRED_COLOR are required, while those below use
            ' CST_OPTIONAL_REQUIRED_COLOR.
            lbl010MEN130F050.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl014MEN130F050.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl018MEN130F050.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl065MEN130F050.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl062MEN130F050.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl141MEN130F050.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
            lbl144MEN130F050.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
            lbl147MEN130F050.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
            lbl150MEN130F050.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR

            '引継ぎ情報取得
            If setItemInfo() <= 0 Then
                ' A setItemInfo result of zero or less counts as failure: message E0004 is shown,
                ' EndProc4Load is called and the rest of setup is skipped.
                showMsg("E0004")
                EndProc4Load()
                Exit Sub
            End If
            '参照モードならボタンを隠す。項目を入力不可にする。
            If ExeMode = Enum_ExeMode.eReference Then
                ' In reference mode btn015MEN000F010 and the three copy buttons are hidden and
                ' every item on the tab control is locked. The ADL score buttons stay visible and
                ' pass ExeMode to the score form.
                btn015MEN000F010.Visible = False
                btn013MEN130F050.Visible = False
                btn017MEN130F050.Visible = False
                btn108MEN130F050.Visible = False
                clsMENCOMMON.setAllItemCanInput(tab001MEN130F040, False)
            End If
            ' The pages kept here must match what Shown selects. Modes 00A and 00B keep tpg004,
            ' other admission cases keep tpg002, and discharge keeps tpg003.
            Select Case styleMode
                Case clsMENCOMMON.Enum_StyleMode.eHospitalization
                    '入院情報の場合
                    If pChildNum = "00A" Then
                        '対象画面=013 分娩カルテであれば、回数別病棟情報タブを削除する。
                        tab001MEN130F040.TabPages.Remove(tpg003MEN130F040)

                        '共通部分は非表示にする。
                        lbl001MEN000F030.Visible = False
                        ' For 00A and 00B the shared header labels of the base forms are hidden,
                        ' and the survey tabs are kept.
                        lbl009MEN000F020.Visible = False
                        lbl006MEN000F030.Visible = False
                        lbl007MEN000F030.Visible = False
                        lbl008MEN000F030.Visible = False
                        lbl009MEN000F030.Visible = False
                        lbl010MEN000F030.Visible = False
                        lbl011MEN000F030.Visible = False
                        lbl012MEN000F030.Visible = False
                        lbl013MEN000F030.Visible = False
                        lbl014MEN000F030.Visible = False
                        lbl015MEN000F030.Visible = False
                    ElseIf pChildNum = "00B" Then
                        '対象画面=014 新生児であれば、回数別病棟情報タブを削除する。
                        tab001MEN130F040.TabPages.Remove(tpg003MEN130F040)

                        '共通部分は非表示にする。
                        lbl001MEN000F030.Visible = False
                        lbl009MEN000F020.Visible = False
                        lbl006MEN000F030.Visible = False
                        lbl007MEN000F030.Visible = False
                        lbl008MEN000F030.Visible = False
                        lbl009MEN000F030.Visible = False
                        lbl010MEN000F030.Visible = False
                        lbl011MEN000F030.Visible = False
                        lbl012MEN000F030.Visible = False
                        lbl013MEN000F030.Visible = False
                        lbl014MEN000F030.Visible = False
                        lbl015MEN000F030.Visible = False
                    Else
                        '対象画面=011 一般の場合、回数別病棟情報タブを削除する。
                        tab001MEN130F040.TabPages.Remove(tpg003MEN130F040)

                        '再転棟調査タブなどを削除する。
                        tab001MEN130F040.TabPages.Remove(tpg130MEN130F040)
                        ' For other admission cases tpg130 and tpg004 are removed as well as
                        ' tpg003, so only admission pages such as tpg002 remain.
                        tab001MEN130F040.TabPages.Remove(tpg004MEN130F040)
                    End If
                Case clsMENCOMMON.Enum_StyleMode.eOuthospital
                    '退院情報の場合

                    '再入院調査タブなどを削除する。
                    tab001MEN130F040.TabPages.Remove(tpg126MEN130F050)
                    ' In discharge mode tpg003 stays, and Shown selects it and fills its date
                    ' labels.
                    tab001MEN130F040.TabPages.Remove(tpg004MEN130F040)
            End Select

            ' Assigned after the page removals, so F10TabControl holds only the pages that remain.
            F10TabControl = tab001MEN130F040

            ' コンボボックスの初期化 
            setComboBoxInit()

            'DPC項目初期化
            For i As Integer = 0 To dpcInfo.GetUpperBound(0)
                ' Every slot is reset to String.Empty before getDPCInfo runs, so no value from an
                ' earlier load stays behind.
                dpcInfo(i) = String.Empty
            Next

            ' The returned count is kept to choose updFlg at the end of Load.
            Dim cnt As Integer = getDPCInfo()

            ' For non-female patients, slot 0 is set to "0" and slots 28, 36 and 37 are cleared
            ' after getDPCInfo. This overrides any loaded values, and the matching controls are
            ' disabled along with the bleeding-volume copy button.
            If IsWoman = False Then
                '男性であれば、産科の項目を入力不可にする。
                dpcInfo(0) = "0"
                cmb027MEN130F050.Enabled = False
                dpcInfo(28) = String.Empty
                num030MEN130F050.Enabled = False
                dpcInfo(36) = String.Empty
                cmb103MEN130F050.Enabled = False
                dpcInfo(37) = String.Empty
                num106MEN130F050.Enabled = False
                btn108MEN130F050.Enabled = False
            Else
                '産科の場合

                '対象項目 106 の分娩情報自動取得をする。
                Using MTI_CB As New XSP.clsMTI_CB
                    ' The Using block disposes clsMTI_CB once the records are fetched. aryCbRec is
                    ' kept for the copy button and for Shown.
                    aryCbRec = MTI_CB.getCbHsp(PatientNo, HspHistoryNo)
                End Using
            End If

            '終了フラグが立っている
            If IsDeath Then
                '対象項目068を入力不可にする。
                dpcInfo(7) = String.Empty
                ' Slot 7 is cleared together with disabling txt068 when IsDeath is set, so no
                ' loaded value is kept for the locked field.
                txt068MEN130F050.Enabled = False
            End If

            If cnt > 0 Then
                ' A positive count from getDPCInfo marks the data as loaded (eInit); zero or a
                ' negative count gives eEmpty.
                updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
            Else
                updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty
            End If
        Catch ex As Exception
            ' Any exception during Load is reported and then EndProc4Load is called, as on the
            ' setItemInfo failure path.
            ErrorProc(ex, True)
            EndProc4Load()
        End Try
    End Sub

    ''' <summary>
    ''' 画面が初めて表示された時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN130F050_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        ' Uses the same guard as Load, so nothing runs in the designer or after a load failure.
        If DesignMode OrElse LoadError Then Exit Sub
        log(logLevel.eDEBUG, "MEN130F050_Shown", "画面初回起動時 Start")
        Dim MEN As clsMENCOMMON
        Try
            ' The helper is created only for getDateFormat and released in Finally.
            MEN = New clsMENCOMMON
            Select Case styleMode
                Case clsMENCOMMON.Enum_StyleMode.eHospitalization
                    '入院情報の場合
                    If pChildNum = "00A" Then
                        ' Shown does not check pChildNum again for the pages it selects; it relies
                        ' on Load having kept tpg004 for 00A and 00B.
                        tab001MEN130F040.SelectedTab = tpg004MEN130F040
                    ElseIf pChildNum = "00B" Then
                        tab001MEN130F040.SelectedTab = tpg004MEN130F040
                    Else
                        tab001MEN130F040.SelectedTab = tpg002MEN130F040
                    End If
                Case clsMENCOMMON.Enum_StyleMode.eOuthospital
                    '退院情報の場合
                    tab001MEN130F040.SelectedTab = tpg003MEN130F040
                    ' In discharge mode the shared header labels are relabelled to show the ward
                    ' start and end dates from pWardStDate and pWardEdDate.
                    lbl008MEN000F030.Text = "病棟開始日"
                    lbl009MEN000F030.Text = MEN.getDateFormat(pWardStDate)
                    lbl011MEN000F030.Text = "病棟終了日"
                    lbl012MEN000F030.Text = MEN.getDateFormat(pWardEdDate)
            End Select
            repaint()

            'タブ描画後、値を設定する必要がある項目
            If ExeMode = Enum_ExeMode.eEntry Then
                ' Only empty fields are filled, so values already loaded for the record are not
                ' overwritten. Unlike the copy buttons, no confirmation is asked.
                If String.IsNullOrEmpty(num011MEN130F050.Text) Then
                    '身長
                    num011MEN130F050.Text = HspRec.STATURE
                End If
                If String.IsNullOrEmpty(num015MEN130F050.Text) Then
                    '体重
                    num015MEN130F050.Text = HspRec.WEIGHT
                End If
                If String.IsNullOrEmpty(num106MEN130F050.Text) Then
                    '分娩情報自動取得
                    If aryCbRec IsNot Nothing Then
                        ' Same first-non-empty rule as the bleeding-volume button; the field stays
                        ' empty if aryCbRec is Nothing or no record has a value.
                        For Each rec As XSP.datMTI_CB_OneRec In aryCbRec
                            If rec.BLEEDING_VOLUME.HasValue Then
                                num106MEN130F050.Text = rec.BLEEDING_VOLUME.ToString
                                Exit For
                            End If
                        Next
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
            ' On an exception the error is reported and EndProc4Shown is called, and MEN is still
            ' released in Finally.
            EndProc4Shown()
        Finally
            MEN = Nothing
        End Try
    End Sub
#End Region

End Class
