' Event handlers for a partial form class that edits operation records and their operating-doctor
' rows. On the first Shown event the form restores remembered values (only in new-entry mode),
' fills the doctor combos, selects or creates the current record, displays it and filters both
' doctor sources to the current serial number. Later handlers keep derived fields in step with
' user edits: date and time changes recompute duration and pre/post-op day counts, and code-combo
' changes reset classification codes. Many handlers read shared form state such as pNowSerialNo,
' the saved combo index and ValidatedSkip. Every handler sends its exceptions to ErrorProc.
Option Explicit On

Imports XCM
Imports XCM.clsConst
Imports XCM.clsBmp
Imports bpCommon = MEN.ModuleMEN
Imports cliCom = XSP.clsCom
Partial Public Class MEN050F010
    Inherits MEN.MEN000F040

#Region " 画面初期表示処理 "
    '************************************************************************************************
    '* 処理概要   手術登録＿初期表示
    '*
    '* 関数名     MEN050F010_Shown
    '* 戻り値     N/A
    '* 機能       MULTI-STRUCTURES[New Form Crate-ShownEvent-StartProc]
    '* 備考       
    '************************************************************************************************
    Private Sub MEN050F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Nothing runs in the designer or after a failed load, so the setup below only happens on
        ' a form that loaded without error.
        If Not Me.DesignMode AndAlso Not LoadError Then
            log(clsSysMst.logLevel.DEBUG, "MEN050F010_Shown", "手術登録＿初期表示 Start")
            Dim tmpStructure As ArrayList = Nothing 'ｺﾝﾄﾛｰﾙ配列
            Dim tmpLoadLabel As Hashtable = Nothing 'ﾗｽﾄﾊﾞﾘｭｰ 汎用ﾗﾍﾞﾙ情報(Key:ｺﾝﾄ ﾛｰﾙ名,Value:汎用ﾗﾍﾞﾙ情報)
            Try
                'ﾗｽﾄﾊﾞﾘｭｰ
                If ExeMode = Enum_ExeMode.eEntry Then '新規登録モードだったら[前回値使用]

                    ' One list collects control names for both passes of the loop below. It is not
                    ' cleared between passes, so pass 2 also hands the two combo names to
                    ' SpecialItems along with the checkbox name.
                    tmpStructure = New ArrayList
                    ' Pass 1 restores the two shared combos through LoadLastValue. Pass 2 reads
                    ' the remembered checkbox flag through getLoadLastValue and applies it to the
                    ' doctor grid's header checkbox.
                    For i As Integer = 1 To 2
                        Select Case i
                            Case 1
                                '①汎用コンボボックス
                                tmpStructure.Add(cmb022MEN000F040.Name)                                           '呼吸状態
                                tmpStructure.Add(cmb024MEN000F040.Name)                                           '体位
                                If tmpStructure.Count > 0 Then
                                    ' LastValueCtls becomes a String array of the names added
                                    ' above, and LoadLastValue then reads it.
                                    LastValueCtls = tmpStructure.ToArray(GetType(System.String))
                                End If
                                '前回値読み込み
                                LoadLastValue(LastValueCtls, Me.Name)
                            Case 2
                                tmpStructure.Add(CONTROL_CHK003MEN050C010)
                                For Each s As String In tmpStructure
                                    SpecialItems.Add(New DictionaryEntry(s, s))
                                Next
                                '前回値読み込み（チェックボックス）
                                tmpLoadLabel = getLoadLastValue(SpecialItems, Me.Name)
                                ' The header checkbox is set only when a remembered value exists
                                ' for it and the header control really is a BT_CheckBox.
                                If tmpLoadLabel.Contains(CONTROL_CHK003MEN050C010) Then
                                    If TryCast(mlr072MEN050F010.HeaderControls("chk003MEN050C010"), BT_CheckBox) IsNot Nothing Then
                                        Dim objdata As Object
                                        objdata = tmpLoadLabel(CONTROL_CHK003MEN050C010)
                                        ' The stored value is compared late-bound against the two
                                        ' flag values. Any other value leaves the checkbox as it
                                        ' was.
                                        If objdata = Enum_CheckBox_Flg.Checked Then
                                            CType(mlr072MEN050F010.HeaderControls("chk003MEN050C010"), BT_CheckBox).Checked = True
                                        ElseIf objdata = Enum_CheckBox_Flg.Unchecked Then
                                            CType(mlr072MEN050F010.HeaderControls("chk003MEN050C010"), BT_CheckBox).Checked = False
                                        Else
                                        End If
                                    End If
                                End If
                        End Select
                    Next
                End If

                '項目設定()-コンボ
                setComboDoctor()

                'data検索
                If datMtiOpe.Rows.Count = 0 Then
                    '新規登録コントロール初期状態設定
                    If ExeMode = Enum_ExeMode.eEntry Then
                        'データがない場合は新規行追加
                        AddNewRow(Nothing, 0)
                    End If
                Else
                    ' With existing data, the selection moves to the serial number the form was
                    ' given, and the list is sorted before the record is shown. With no data, a
                    ' blank row is added only in entry mode.
                    srhSerialNo(_pSerialNo, False, True) '指定シリアルNoへ選択位置移動
                    sortDatMtiOpe(False)
                End If

                '画面データ表示
                dspDataRow()

                '手術医師情報へのフィルタリング設定
                mlr072MEN050F010.DataSource.DefaultView.RowFilter = "OPE_SERIAL_NO = " & pNowSerialNo
                datMtiOpeDoctor.DefaultView.RowFilter = "OPE_SERIAL_NO = " & pNowSerialNo

                '初期フォーカス設定
                setInitialFocus()

            Catch ex As Exception
                ' An error here is reported and then the form is shut down through EndProc4Shown,
                ' so the user never works on a half-initialised screen.
                ErrorProc(ex, True)

                'エラー時は強制終了
                '-----------------------
                EndProc4Shown()
                '-----------------------
            Finally
                ' Both locals are cleared on every exit path, including the error path.
                tmpStructure = Nothing
                tmpLoadLabel = Nothing
            End Try
        End If
    End Sub
#End Region

#Region " ICD9CMボタンクリック処理 "
    ''' <summary>
    ''' Opens the XSP140F010 search form, passing this button's control constant, the two shared
    ''' combo values cast to Enum_OverWrite, the patient's gender and the current code-combo text.
    ''' </summary>
    Private Sub btn009MEN050F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn009MEN050F010.Click
        log(clsSysMst.logLevel.DEBUG, "btn009MEN050F010_Click", "ICD9CMクリック処理 Start")
        Try
            ' Focus goes to the code combo before the child form opens, so that combo is the
            ' active control when the search form is shown.
            cmb010MEN050F010.Focus()
            nextForm(New XSP.XSP140F010(CONTROL_CMB010MEN050F010, CType(cmb022MEN000F040.SelectedValue, Enum_OverWrite), CType(cmb024MEN000F040.SelectedValue, Enum_OverWrite), BasicInfoRec.GENDER_CD, cmb010MEN050F010.Text))
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region " グリッドKeyDown処理 "
    ''' <summary>
    ''' Replaces the grid's own arrow and page-key movement with record-based navigation. Each key
    ''' is suppressed only when this handler has moved the selection itself.
    ''' </summary>
    Private Sub dgv001MEN050F010_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgv001MEN050F010.KeyDown
        log(clsSysMst.logLevel.VERB, "dgv001MEN050F010_KeyDown", "グリッドKeyDown処理 Start")
        ' The visible row count is the page size for PageUp and PageDown. Partly shown rows are
        ' excluded.
        Dim DisplayedCount As Integer = dgv001MEN050F010.DisplayedRowCount(False)   '可視行数を取得
        Dim intStartRow As Integer = 0    '表示開始行格納用
        Try
            Select Case e.KeyCode
                Case Keys.Down   '下キーが押された時の処理
                    ' At the last row, or with no rows, the handler exits without suppressing the
                    ' key, so the grid handles it as usual. The Finally block still runs on exit.
                    If dgv001MEN050F010.RowCount = 0 OrElse dgv001MEN050F010.RowCount - 1 <= dgv001MEN050F010.CurrentRow.Index Then
                        '行が０、又は、現在行がグリッドの最終行の場合は処理を行わない
                        Exit Sub
                    Else
                        '下行に移動
                        GrdRowUpDownIndex(False)
                        ' Suppressing the key stops the grid from moving a second row after
                        ' GrdRowUpDownIndex has already moved.
                        e.SuppressKeyPress = True
                    End If
                Case Keys.Up     '上キーが押された時の処理
                    ' At the first row, or with no rows, the key is not suppressed and the grid
                    ' handles it.
                    If dgv001MEN050F010.RowCount = 0 OrElse 0 >= dgv001MEN050F010.CurrentRow.Index Then
                        '行が０、又は、現在行がグリッドの先頭行の場合は処理を行わない
                        Exit Sub
                    Else
                        '上行に移動
                        GrdRowUpDownIndex(True)
                        e.SuppressKeyPress = True
                    End If
                Case Keys.PageUp '前頁キーが押された時の処理
                    If dgv001MEN050F010.RowCount = 0 Then Exit Sub
                    ' PageUp measures from the first row on screen, not from the current row.
                    intStartRow = dgv001MEN050F010.FirstDisplayedScrollingRowIndex   '表示していた先頭行を取得

                    '一覧Index取得
                    If Not setDataRow(srhSerialNo(pNowSerialNo, True, True), False) Then Exit Sub

                    ' Example: with the first visible row at 10 and 8 visible rows, the target is
                    ' row 2. With the first visible row at 5, 5 - 8 = -3, so the target is clamped
                    ' to row 0. The two cases together cover every value.
                    Select Case True
                        Case 0 <= intStartRow - DisplayedCount                          '前頁移動後(表示可視行数だけ前の行)の行が０以上か
                            ' The grid row's serial-number cell is used to move the selection, and
                            ' dspDataRow then redraws the record fields.
                            srhSerialNo(dgv001MEN050F010.Rows(intStartRow - DisplayedCount).Cells(CONTROL_C01001MEN050F010).Value, False, True)
                            dspDataRow()
                        Case 0 > intStartRow - DisplayedCount                           '前頁移動後(表示可視行数分だけ前の行)の行が０未満か
                            srhSerialNo(dgv001MEN050F010.Rows(0).Cells(CONTROL_C01001MEN050F010).Value, False, True)
                            dspDataRow()
                        Case Else
                    End Select
                    ' The key is suppressed after either case so the grid does not page again.
                    e.SuppressKeyPress = True
                Case Keys.PageDown   '次頁キーが押された時の処理
                    If dgv001MEN050F010.RowCount = 0 Then Exit Sub
                    ' PageDown measures from the current cell's row, unlike PageUp, which uses the
                    ' first visible row.
                    intStartRow = dgv001MEN050F010.CurrentCell.RowIndex       '現在選択しているセルの行インデックスを取得

                    '一覧Index取得
                    If Not setDataRow(srhSerialNo(pNowSerialNo, True, True), False) Then Exit Sub

                    ' Example: with 20 rows (last index 19), current row 5 and 8 visible rows, the
                    ' target is row 13. From current row 15, 15 + 8 = 23 is past 19, so the
                    ' selection goes to the last row.
                    Select Case True
                        Case dgv001MEN050F010.Rows.Count - 1 >= intStartRow + DisplayedCount '次頁移動後(表示可視行数だけ先の行)の行が行数以上か
                            srhSerialNo(dgv001MEN050F010.Rows(intStartRow + DisplayedCount).Cells(CONTROL_C01001MEN050F010).Value, False, False)
                            dspDataRow()
                        Case dgv001MEN050F010.Rows.Count - 1 < intStartRow + DisplayedCount '次頁移動後(表示可視行数だけ先の行)の行が行数未満か
                            '最終行
                            srhSerialNo(dgv001MEN050F010.Rows(dgv001MEN050F010.Rows.Count - 1).Cells(CONTROL_C01001MEN050F010).Value, False, False)
                            dspDataRow()
                        Case Else
                    End Select
                    e.SuppressKeyPress = True
                Case Else
            End Select
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            DisplayedCount = Nothing
            intStartRow = Nothing
        End Try
    End Sub
#End Region

#Region " ICD9CMドロップダウン開始時処理 "
    ''' <summary>
    ''' The selected index is saved when the list opens, so SelectedIndexChanged can tell a real
    ''' list choice from no change.
    ''' </summary>
    Private Sub cmb010MEN050F010_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb010MEN050F010.DropDown
        log(clsSysMst.logLevel.VERB, System.Reflection.MethodBase.GetCurrentMethod().Name, "ICD9CMコンボドロップダウン開始時 Start")
        Try
            pNowICD9CM_Index = cmb010MEN050F010.SelectedIndex                               'ICD9CMインデックス退避
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region " ICD9CMドロップダウン終了時処理 "
    ''' <summary>
    ''' This handler only logs. Its Try block is empty.
    ''' </summary>
    Private Sub cmb010MEN050F010_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb010MEN050F010.DropDownClosed
        log(clsSysMst.logLevel.VERB, System.Reflection.MethodBase.GetCurrentMethod().Name, "ICD9CMコンボドロップダウン終了時 Start")
        Try
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region " ICD9CMフォーカス取得時処理 "
    ''' <summary>
    ''' Text and index are saved on entry. The index is the baseline that SelectedIndexChanged
    ''' compares against.
    ''' </summary>
    Private Sub cmb010MEN050F010_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb010MEN050F010.Enter
        log(clsSysMst.logLevel.VERB, System.Reflection.MethodBase.GetCurrentMethod().Name, "ICD9CMコンボフォーカス取得時 Start")
        Try
            pNowICD9CM_Text = cmb010MEN050F010.Text                         'ICD9CM名称退避
            pNowICD9CM_Index = cmb010MEN050F010.SelectedIndex               'ICD9CMインデックス退避
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Classification codes are reset only when a record is shown, a row is selected and the index
    ''' differs from the one saved on Enter or DropDown.
    ''' </summary>
    Private Sub cmb010MEN050F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb010MEN050F010.SelectedIndexChanged
        log(clsSysMst.logLevel.VERB, System.Reflection.MethodBase.GetCurrentMethod().Name, "ICD9CMコンボ選択変更時処理 Start")
        Try
            ' Comparing with Nothing with "=" also matches the type's default value, so an empty
            ' or zero serial number counts as no record shown.
            If pNowSerialNo = Nothing Then Exit Sub                             '画面に表示するデータなし
            If cmb010MEN050F010.SelectedRowValue Is Nothing Then Exit Sub       '選択行なし
            If pNowICD9CM_Index = cmb010MEN050F010.SelectedIndex Then
                '選択行はドロップダウンリストと関係が無い時は分類区分処理を行わない
            Else
                '分類区分再セット
                setBunruiCode()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#Region " ICD9CMチェック後処理 "
    ''' <summary>
    ''' Runs the check when validation is not being skipped, or when focus is still inside the
    ''' combo.
    ''' </summary>
    Private Sub cmb010MEN050F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb010MEN050F010.Validated
        log(clsSysMst.logLevel.VERB, System.Reflection.MethodBase.GetCurrentMethod().Name, "ICD9CMコンボチェック後処理 Start")
        Try
            If Not ValidatedSkip OrElse cmb010MEN050F010.ContainsFocus Then
                ' FindStringExact returns -1 when the typed text matches no list item. That
                ' free-typed case resets the classification through setBunruiCode2 instead of
                ' setBunruiCode.
                If cmb010MEN050F010.FindStringExact(cmb010MEN050F010.Text) < 0 Then
                    '分類区分再セット
                    setBunruiCode2()
                End If
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region " 名称検索ボタンクリック処理 "
    ''' <summary>
    ''' Opens the same search form as the code button, but with this button's control constant and
    ''' with the name text box contents as an extra argument.
    ''' </summary>
    Private Sub btn012MEN050F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn012MEN050F010.Click
        log(clsSysMst.logLevel.DEBUG, "btn012MEN050F010_Click", "名称検索クリック処理 クリック Start")
        Try
            cmb010MEN050F010.Focus()
            nextForm(New XSP.XSP140F010(CONTROL_BTN012MEN050F010, CType(cmb022MEN000F040.SelectedValue, Enum_OverWrite), CType(cmb024MEN000F040.SelectedValue, Enum_OverWrite), BasicInfoRec.GENDER_CD, cmb010MEN050F010.Text, txt011MEN050F010.Text))
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region " 実施開始 内容変更時処理"
    '''*****************************************************************************************************
    ''' <summary>
    ''' 実施開始 内容変更時処理
    ''' </summary>
    ''' <param name="sender">呼び出し元コントロール</param>
    ''' <param name="e">イベントハンドラ</param>
    ''' <remarks></remarks>
    '''*****************************************************************************************************
    Private Sub dte017MEN050F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles dte017MEN050F010.Validated
        ' The start date drives the age labels, the duration, and the pre- and post-op day counts,
        ' using the same ValidatedSkip rule as the other Validated handlers.
        log(clsSysMst.logLevel.VERB, System.Reflection.MethodBase.GetCurrentMethod().Name, "実施日付内容変更時処理 Start")
        Dim tmp1 As String = String.Empty
        Dim tmp2 As String = String.Empty
        Try
            If Not ValidatedSkip OrElse dte017MEN050F010.ContainsFocus Then
                '----------------------------------------------------
                '年齢表示！
                '----------------------------------------------------
                cliMENCOMMON.setAgeLabel(BasicInfoRec.BIRTH_DT, dte017MEN050F010.DateValue, lbl025MEN050F010, _
                                         lbl027MEN050F010, lbl029MEN050F010, lbl030MEN050F010, lbl031MEN050F010)

                '所要時間再計算
                tmp1 = calcRequiredTime()
                ' An empty calculation result leaves the duration field unchanged, so typed values
                ' are not wiped when the inputs are incomplete.
                If Not String.IsNullOrEmpty(tmp1) Then
                    msk023MEN050F010.Text = tmp1
                End If

                '術後日数再計算
                If cmb003MEN050F010.SelectedRowValue IsNot Nothing Then 'NOWROW OK
                    ' Day counts are recomputed only when the selected type row has FIXED_CD2
                    ' equal to "1", which the existing comment marks as the operation case.
                    If cmb003MEN050F010.SelectedRowValue("FIXED_CD2").ToString = "1" Then
                        '実施区分が手術の時
                        tmp2 = calcOpeBeforeDay()
                        If Not String.IsNullOrEmpty(tmp2) Then
                            num053MEN050F010.Text = tmp2
                        End If
                    End If
                End If
                ' An empty end date is filled from the start date before calcOpeAfterDay is
                ' called. This post-op recalculation happens only in that case; otherwise the end
                ' date's own Validated handler does it.
                If String.IsNullOrEmpty(dte020MEN050F010.Text) Then
                    ' Duration was already calculated above, before this copy, so it does not see
                    ' the copied end date.
                    dte020MEN050F010.DateValue = dte017MEN050F010.DateValue
                    If cmb003MEN050F010.SelectedRowValue IsNot Nothing Then 'NOWROW OK
                        If cmb003MEN050F010.SelectedRowValue("FIXED_CD2").ToString = "1" Then
                            '実施区分が手術の時
                            tmp2 = calcOpeAfterDay()
                            If Not String.IsNullOrEmpty(tmp2) Then
                                num055MEN050F010.Text = tmp2
                            End If
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            tmp1 = Nothing
            tmp2 = Nothing
        End Try
    End Sub
#End Region

#Region " 実施終了日変更処理"
    '''*****************************************************************************************************
    ''' <summary>
    ''' 実施終了日変更処理
    ''' </summary>
    ''' <param name="sender">呼び出し元コントロール</param>
    ''' <param name="e">イベントハンドラ</param>
    ''' <remarks></remarks>
    '''*****************************************************************************************************
    Private Sub dte020MEN050F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles dte020MEN050F010.Validated
        ' The end date affects only the duration and the post-op day count. The pre-op count and
        ' the age labels are left alone.
        log(clsSysMst.logLevel.VERB, System.Reflection.MethodBase.GetCurrentMethod().Name, "実施日付終了日変更処理 Start")
        Dim tmp1 As String = String.Empty
        Dim tmp2 As String = String.Empty
        Try
            If Not ValidatedSkip OrElse dte020MEN050F010.ContainsFocus Then
                '所要時間再計算
                tmp1 = calcRequiredTime()
                ' As with the start date, an empty result keeps the current duration text.
                If Not String.IsNullOrEmpty(tmp1) Then
                    msk023MEN050F010.Text = tmp1
                End If

                '術後日数再計算
                If cmb003MEN050F010.SelectedRowValue IsNot Nothing Then 'NOWROW OK
                    ' The same FIXED_CD2 = "1" check as the start-date handler limits the post-op
                    ' count to the operation type.
                    If cmb003MEN050F010.SelectedRowValue("FIXED_CD2").ToString = "1" Then
                        '実施区分が手術の時
                        tmp2 = calcOpeAfterDay()
                        If Not String.IsNullOrEmpty(tmp2) Then
                            num055MEN050F010.Text = tmp2
                        End If
                    End If
                End If
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            tmp1 = Nothing
            tmp2 = Nothing
        End Try
    End Sub
#End Region

#Region " 実施時間変更処理 "
    ''' <summary>
    ''' A start-time change only recomputes the duration. An empty result leaves the field
    ''' unchanged.
    ''' </summary>
    Private Sub msk018MEN050F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles msk018MEN050F010.Validated
        log(clsSysMst.logLevel.VERB, System.Reflection.MethodBase.GetCurrentMethod().Name, "実施時間変更時処理 Start")
        Dim tmp1 As String = String.Empty
        Try
            If Not ValidatedSkip OrElse msk018MEN050F010.ContainsFocus Then
                tmp1 = calcRequiredTime()
                If Not String.IsNullOrEmpty(tmp1) Then
                    msk023MEN050F010.Text = tmp1
                End If
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            tmp1 = Nothing
        End Try
    End Sub
#End Region

#Region " 実施時間終了時変更処理 "
    ''' <summary>
    ''' An end-time change mirrors the start-time handler and recomputes only the duration.
    ''' </summary>
    Private Sub msk021MEN050F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles msk021MEN050F010.Validated
        log(clsSysMst.logLevel.VERB, System.Reflection.MethodBase.GetCurrentMethod().Name, "実施終了時間変更時処理 Start")
        Dim tmp1 As String = String.Empty
        Try
            If Not ValidatedSkip OrElse msk021MEN050F010.ContainsFocus Then
                tmp1 = calcRequiredTime()
                If Not String.IsNullOrEmpty(tmp1) Then
                    msk023MEN050F010.Text = tmp1
                End If
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            tmp1 = Nothing
        End Try
    End Sub
#End Region

#Region " 所要時間算出ボタンクリック処理 "
    ''' <summary>
    ''' Unlike the Validated handlers, the button writes the result even when it is empty, which can
    ''' clear the duration field. Focus then moves to that field.
    ''' </summary>
    Private Sub btn022MEN050F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn022MEN050F010.Click
        log(clsSysMst.logLevel.DEBUG, "btn022MEN050F010_Click", "所要時間ボタンクリック処理 Start")
        Try
            msk023MEN050F010.Text = calcRequiredTime()
            msk023MEN050F010.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region " 術前日数算出ボタンクリック処理 "
    ''' <summary>
    ''' Writes the pre-op day count without the FIXED_CD2 check that the start-date handler applies.
    ''' An empty result is written as well.
    ''' </summary>
    Private Sub btn052MEN050F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn052MEN050F010.Click
        log(clsSysMst.logLevel.DEBUG, "btn052MEN050F010_Click", "術前日数ボタンクリック処理 Start")
        Try
            num053MEN050F010.Text = calcOpeBeforeDay()
            num053MEN050F010.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region " 術後日数算出ボタンクリック処理 "
    ''' <summary>
    ''' Writes the post-op day count without checking the type combo. An empty result is written as
    ''' well.
    ''' </summary>
    Private Sub btn054MEN050F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn054MEN050F010.Click
        log(clsSysMst.logLevel.DEBUG, "btn054MEN050F010_Click", "術後日数ボタンクリック処理 Start")
        Try
            num055MEN050F010.Text = calcOpeAfterDay()
            num055MEN050F010.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region " グリッドセルクリック処理"
    '*********************************************************************************
    '* [機  能]  ｸﾞﾘｯﾄﾞセルクリック処理
    '* [戻り値]  
    '* [引数]  sender：呼び出し元コントロール  ｅ：イベントハンドラ
    '*********************************************************************************
    Private Sub dgv001MEN050F010_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv001MEN050F010.CellMouseClick
        ' Header clicks give a row or column index of -1 and are ignored. A data-cell click
        ' selects the clicked record and resets focus.
        log(clsSysMst.logLevel.DEBUG, "dgv001MEN050F010_CellMouseClick", "グリッドセルクリック Start")
        Try
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub
            selGridView()
            setInitialFocus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region " 手術医師情報の追加ボタンクリック処理 "
    ''' <summary>
    ''' Opens the doctor-entry form MEN050F050 for the operation now shown, identified by patient,
    ''' hospital history number, ChNo and pNowSerialNo.
    ''' </summary>
    Private Sub btn073MEN050F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn073MEN050F010.Click
        log(clsSysMst.logLevel.DEBUG, "btn073MEN050F010_Click", "手術医師情報の追加ボタンクリック処理 Start")
        Try
            nextForm(New MEN050F050(PatientNo, HspHistoryNo, ChNo, pNowSerialNo))
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region " 手術医師情報マルチロウｺﾝﾄﾛｰﾙチェック変更時 "
    '*******************************************************************************
    '* [機  能]  手術医師情報のﾏﾙﾁﾛｳｺﾝﾄﾛｰﾙ("chk003MEN050C010"）が
    '*           チェックされた時に、選択行の主執刀医の項目が更新される
    '* [戻り値]  なし
    '* [引数]    sender : ｲﾍﾞﾝﾄ呼び出し元ｵﾌﾞｼﾞｪｸﾄ
    '*           e : マルチロウイベントハンドラ
    '*******************************************************************************
    Private Sub mlr072MEN050F010_Control_CheckedChanged(ByVal sender As System.Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr072MEN050F010.Control_CheckedChanged
        ' Only the checkbox control re-runs setComboDoctor. Changes from other controls in the
        ' grid are ignored.
        log(clsSysMst.logLevel.VERB, System.Reflection.MethodBase.GetCurrentMethod().Name, "手術医師情報マルチロウコントロールチェック変更時 Start")
        Dim ctlName As String               'コントロール名称
        Try
            ' Controls are told apart by the sender's Name, compared with the name constants.
            ' Renaming a control breaks the match silently.
            ctlName = CType(sender, System.Windows.Forms.Control).Name
            If ctlName = CONTROL_CHK003MEN050C010 Then
                'チェックボックス
                '主執刀医設定
                setComboDoctor()
            Else
                '処理なし
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region " 手術医師情報マルチロウコントロールクリック "
    ''' <summary>
    ''' Buttons on a detail row are told apart by name. e.DetailIndex addresses the visible row, and
    ''' e.Index addresses the data row.
    ''' </summary>
    Private Sub mlr072MEN050F010_Control_Click(ByVal sender As Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr072MEN050F010.Control_Click
        log(clsSysMst.logLevel.DEBUG, "mlr072MEN050F010_Control_Click", "手術医師情報マルチロウコントロールクリック時 Start")
        Dim ctlName As String = ""  'コントロール名称
        Dim oMrd As BT_MultiRowDetail
        Try
            ctlName = CType(sender, System.Windows.Forms.Control).Name
            Select Case ctlName
                Case CONTROL_BTN006MEN050C011
                    '実施スタッフ登録ボタン
                    oMrd = mlr072MEN050F010.Rows(e.DetailIndex)
                    ' The staff form receives the row's department combo and label, so it can
                    ' write its result back into that row.
                    ExecStaffForm(CType(oMrd.Control("cmb004MEN050C011"), XCM.BT_MultiComboBox), oMrd.Control("lbl005MEN050C011"))
                    oMrd = Nothing
                Case CONTROL_BTN007MEN050C011
                    '手術医師情報削除ボタン
                    If e.Index < 0 Then Exit Sub
                    ' The confirmation defaults to the second button (No), so pressing Enter does
                    ' not delete.
                    If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, New String() {"削除", Nothing}) = MsgBoxResult.Yes Then
                        ' The data row is deleted, then Requery redraws the grid, and then focus
                        ' returns to the doctor-type combo at the same visible position.
                        datDispOpeDoctor.Rows(e.Index).Delete()
                        mlr072MEN050F010.Requery()
                        Me.mlr072MEN050F010.Rows(e.DetailIndex).Control("cmb002MEN050C011").Focus()
                    End If
                Case Else
                    '処理なし
            End Select
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
        End Try
    End Sub
#End Region

#Region " 手術医師情報マルチロウコンボ変更時 "
    '*******************************************************************************
    '* [機  能]  申込予約(OPE_DOCTOR_CD)コントロール変更された時に、
    '*           デフォルト設定されている医師区分がセットされる
    '* [戻り値]  なし
    '* [引数]    sender : ｲﾍﾞﾝﾄ呼び出し元ｵﾌﾞｼﾞｪｸﾄ
    '*           e : マルチロウイベントハンドラ
    '*******************************************************************************
    Private Sub mlr072MEN050F010_Control_SelectedIndexChanged(ByVal sender As Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr072MEN050F010.Control_SelectedIndexChanged
        ' When the department combo changes, the doctor-type combo of the same row gets the
        ' default type, but only if it is still empty.
        log(clsSysMst.logLevel.VERB, System.Reflection.MethodBase.GetCurrentMethod().Name, "手術医師情報マルチロウコンボ変更時 Start")
        Dim ctlName As String = ""      'コントロール名称
        Dim sptCmb As BT_MultiComboBox = Nothing
        Dim drow As BT_MultiRowDetail = Nothing
        Try
            ctlName = CType(sender, System.Windows.Forms.Control).Name
            If ctlName = CONTROL_CMB004MEN050C011 Then
                '実施科コンボで医師区分セット
                If pUpdOpeDoctorFlg Then Exit Sub    '他の処理中の場合、処理はスキップする
                drow = mlr072MEN050F010.Rows(e.DetailIndex)
                sptCmb = CType(drow.Control(CONTROL_CMB002MEN050C011), BT_MultiComboBox)
                ' An existing doctor-type choice is never overwritten by the default.
                If Not String.IsNullOrEmpty(sptCmb.Text) Then Exit Sub  '既に選択されている場合、処理はスキップする
                cliCom = New cliCom

                'DropDownList再構築
                cliCom.setComboValue(CType(drow.Control(CONTROL_CMB002MEN050C011), BT_MultiComboBox), pDefaultOpeDoctorDiv)
            Else
                '処理なし
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ctlName = Nothing               'コントロール名称
            sptCmb = Nothing
            drow = Nothing
        End Try
    End Sub
#End Region

#Region " 手術医師情報マルチロウ明細行初期化時 "
    ''' <summary>
    ''' Runs for each detail row as it is built, and puts the settings and delete bitmaps on that
    ''' row's two buttons.
    ''' </summary>
    Private Sub mlr072MEN050F010_DetailInit(ByVal sender As Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr072MEN050F010.DetailInit
        log(clsSysMst.logLevel.VERB, "mlr072MEN050F010_DetailInit", "手術医師情報マルチロウ明細行初期化時 Start")
        Dim oMrd As BT_MultiRowDetail = Nothing
        Try
            oMrd = CType(sender, XCM.BT_MultiRowDetail)
            '実施科編集ボタン
            Call setButtonBMP(CType(oMrd.Control("btn006MEN050C011"), System.Windows.Forms.Button), clsBmp.Enum_BmpType.SETTING)
            '行削除ボタン
            Call setButtonBMP(CType(oMrd.Control("btn007MEN050C011"), System.Windows.Forms.Button), clsBmp.Enum_BmpType.DELETE)
            oMrd = Nothing
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
        End Try
    End Sub
#End Region

#Region "手術医師情報の算出データ 挿入時………"

    ''' <summary>
    ''' Each new doctor row is stamped with a detail number and linked to the operation now shown.
    ''' </summary>
    Private Sub mlr072MEN050F010_Row_Added(ByVal sender As System.Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr072MEN050F010.Row_Added
        log(clsSysMst.logLevel.VERB, System.Reflection.MethodBase.GetCurrentMethod().Name, "手術医師情報マルチロウ明細行追加時 Start")

        Try
            '明細番号挿入
            datDispOpeDoctor.Rows(e.Index).Item("OPE_DOCTOR_SERIAL_NO") = datDispOpeDoctor.Rows.Count
            datDispOpeDoctor.Rows(e.Index).Item("OPE_SERIAL_NO") = pNowSerialNo
        Catch ex As Exception
            '手術医師情報マルチロウ明細行追加エラー
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region

#Region " 対応病名コンボ選択変更時処理 "
    ''' <summary>
    ''' The selected disease row's outcome code, management division and management number are
    ''' copied into form fields for later use. Nothing is copied when no record is shown or no row
    ''' is selected.
    ''' </summary>
    Private Sub cmb057MEN050F010_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb057MEN050F010.SelectedIndexChanged
        log(clsSysMst.logLevel.VERB, System.Reflection.MethodBase.GetCurrentMethod().Name, "対応病名コンボ選択変更時処理 Start")
        Try
            If pNowSerialNo = Nothing Then Exit Sub                 '画面に表示するデータなし
            If cmb057MEN050F010.SelectedRowValue Is Nothing Then Exit Sub       '選択行なし
            With cmb057MEN050F010
                pNowSptDiseaseOutcomeCd = .SelectedRowValue("DISEASE_OUTCOME_CD").ToString            '帰結コード
                pNowSptDiseaseMngDiv = .SelectedRowValue("DISEASE_MNG_DIV").ToString
                ' A management number that does not parse as an integer, such as an empty string,
                ' is stored as 0.
                If Not Integer.TryParse(.SelectedRowValue("DISEASE_MNG_NO").ToString, pNowSptDiseaseMngNo) Then
                    pNowSptDiseaseMngNo = 0     '取得できない場合に 0を設定
                End If
            End With
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

End Class
