' Event handlers and two private helpers of the disease registration form. The ICDO-M combo
' handlers work as a chain: Enter records the starting text and index, and in entry mode seeds
' "M". GotFocus puts the caret after that "M", TextChanged keeps the "M" prefix in front of typed
' text, and Validated clears a lone "M" and calls setDiseaseForm only if the text differs from
' what Enter recorded. The flag pIcdoFormChFlg links Validated and TextChanged, and pIcd10ChFlg
' mutes the two death checkbox handlers. The remaining handlers move through the grid, open search
' forms through nextForm, append modifiers to the disease name, and save values when the form
' closes.
Option Strict On
Option Explicit On

Imports XSP
Imports XCM

Partial Public Class MEN040F010
    Inherits MEN000F040

#Region " イベント "

    ''' <summary>
    ''' ＩＣＤＯ－Ｍコンボフォーカス取得時処理
    ''' </summary>
    Private Sub cmb042MEN040F010_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb042MEN040F010.Enter
        log(clsSysMst.logLevel.DBG, _
            Reflection.MethodBase.GetCurrentMethod.Name, _
            "ＩＣＤＯ－Ｍコンボフォーカス取得時処理 Start")
        'ICDOコンボボックスデフォルト値「M」表示処理追加
        Try
            '前回入力値格納
            pNowICDO_FORM_Text = Me.cmb042MEN040F010.Text
            ' The index is stored as well as the text; SelectedIndexChanged keeps updating the
            ' index while focus stays in the combo, but only the text recorded here is compared in
            ' Validated.
            pNowICDO_FORM_Index = CType(Me.cmb042MEN040F010, ComboBox).SelectedIndex

            '新規登録時
            If ExeMode = Enum_ExeMode.eEntry Then
                'テキストに値が無い場合デフォルトを表示
                If String.IsNullOrEmpty(Me.cmb042MEN040F010.Text) Then
                    'デフォルトセット
                    cliCom.setComboValue(cmb042MEN040F010, "M")
                End If
            End If

        Catch ex As Exception
            ' The exception is handed to ErrorProc and not rethrown, so it does not escape the
            ' event handler; every handler in this region follows the same pattern.
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' ＩＣＤＯ－Ｍコンボフォーカス取得後処理
    ''' </summary>
    Private Sub cmb042MEN040F010_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb042MEN040F010.GotFocus
        log(clsSysMst.logLevel.DBG, _
            Reflection.MethodBase.GetCurrentMethod.Name, _
            "ＩＣＤＯ－Ｍコンボフォーカス取得後処理 Start")
        'ICDOコンボボックス入力中カーソル位置移動追加
        Try
            ' Runs after Enter, so in entry mode an empty combo already holds the seeded "M" by
            ' the time this check runs.
            If ExeMode = Enum_ExeMode.eEntry Then
                With Me.cmb042MEN040F010
                    If .Text.Equals("M") Then
                        ' Select(start, length) with length 0 only places the caret. For Text "M"
                        ' this is Select(1, 0), so the next keystroke lands after the prefix and
                        ' does not replace it.
                        CType(Me.cmb042MEN040F010, ComboBox).Select(.Text.Length, 0)
                    End If
                End With
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try


    End Sub

    ''
    ''' <summary>
    ''' ＩＣＤＯ－Ｍコンボ選択変更時処理
    ''' </summary>
    Private Sub cmb042MEN040F010_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb042MEN040F010.SelectedIndexChanged
        log(clsSysMst.logLevel.DBG, _
            Reflection.MethodBase.GetCurrentMethod.Name, _
            "ＩＣＤＯ－Ｍコンボ選択変更時処理 Start")

        ' Only the index is updated here; pNowICDO_FORM_Text keeps the value from Enter so the
        ' change check in Validated still compares against the text held on entry.
        Try
            '選択インデックス格納
            pNowICDO_FORM_Index = CType(Me.cmb042MEN040F010, ComboBox).SelectedIndex
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' ＩＣＤＯ－Ｍコンボテキスト変更時処理
    ''' </summary>
    Private Sub cmb042MEN040F010_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb042MEN040F010.TextChanged
        'ICDOコンボ入力中処理追加
        log(clsSysMst.logLevel.DBG, _
            "cmb042MEN040F010_TextChanged", _
            "ＩＣＤＯ－Ｍコンボテキスト変更時 Start")

        Dim wkValue As String = String.Empty

        ' Select Case True takes the first branch whose condition is True, so the order of the
        ' cases decides which inputs are left unchanged.
        Try
            With DirectCast(sender, BT_MultiComboBox)

                Select Case True
                    ' In reference mode the text is never rewritten, which matches the inputs that
                    ' showReferenceMode makes read-only.
                    Case (ExeMode = Enum_ExeMode.eReference) '参照の場合
                    ' Validated raises pIcdoFormChFlg before it clears the combo. This branch, or
                    ' the empty-text test, stops that clearing from being turned back into "M".
                    Case (pIcdoFormChFlg = True) OrElse String.IsNullOrEmpty(.Text) 'チェック中の場合
                    ' Text that already starts with "M" is left alone. This also ends the
                    ' recursion: after the Else branch sets "M8", the TextChanged that follows
                    ' lands here and does nothing.
                    Case (.Text.Length >= "M".Length) AndAlso (.Text.Substring(0, "M".Length).Equals("M")) 'デフォルト表示の場合
                    Case Else

                        ' Example: the user selects the seeded "M" and types "8". The text becomes
                        ' "8", so wkValue becomes "M8".
                        wkValue = "M" & .Text

                        '桁数オーバー時の処理
                        If wkValue.Length > CType(sender, ComboBox).MaxLength Then
                            ' Truncation keeps the leftmost MaxLength characters, so the last
                            ' typed character is the one dropped. For example, with MaxLength 5,
                            ' "81403" becomes "M81403" and is cut to "M8140".
                            wkValue = wkValue.Substring(0, CType(sender, ComboBox).MaxLength)
                        End If

                        'テキストセット(SetTextは再帰処理を行う為、当クラスの値セットメソッドを使用)
                        cliCom.setComboValue(DirectCast(sender, BT_MultiComboBox), wkValue)
                        ' .Text is read again after setComboValue, so the caret goes to the end of
                        ' the new prefixed value. For "M8" the call is Select(2, 0).
                        CType(sender, ComboBox).Select(.Text.Length, 0)

                End Select
            End With

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            wkValue = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' ＩＣＤＯ－Ｍコンボチェック後処理
    ''' </summary>
    Private Sub cmb042MEN040F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb042MEN040F010.Validated
        log(clsSysMst.logLevel.DBG, _
            Reflection.MethodBase.GetCurrentMethod.Name, _
            "ＩＣＤＯ－Ｍコンボチェック後処理 Start")
        'ICDOコンボ空文字時処理
        Try

            'ターゲットチェック
            '※コード信頼度でコンボボックス上の不要なICD-9を削除した場合フロー
            If (ValidatedSkip = True) AndAlso (Me.cmb042MEN040F010.ContainsFocus = False) Then
                Exit Sub
            End If

            ' Only entry mode clears the default. A combo left holding just "M" counts as no input
            ' and is emptied, with pIcdoFormChFlg raised so the resulting TextChanged adds no
            ' prefix.
            Select Case ExeMode
                Case Enum_ExeMode.eEntry
                    If Me.cmb042MEN040F010.Text.Equals("M") Then
                        pIcdoFormChFlg = True
                        cliCom.setComboValue(cmb042MEN040F010, Nothing)
                    End If
            End Select

            '変更されていたらアップデート要求
            If Not (Me.pNowICDO_FORM_Text = cmb042MEN040F010.Text) Then
                setDiseaseForm()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' Finally also runs on the early Exit Sub and after ErrorProc, so the flag never stays
            ' raised into the next TextChanged.
            pIcdoFormChFlg = False
        End Try
    End Sub

    ''' <summary>
    ''' 病名一覧ダブルクリック
    ''' </summary>
    Private Sub dgv001MEN040F010_CellMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv001MEN040F010.CellMouseClick
        log(clsSysMst.logLevel.INFO, _
            "dgv001MEN040F010_CellMouseClick", _
            "グリッドセルクリック Start")

        Try
            ' Header cells report index -1, so clicks on the column header row or the row header
            ' column are ignored.
            If e.RowIndex < 0 OrElse _
                e.ColumnIndex < 0 Then

                ' Without a valid row, selGridView and setInitialFocus are not run.
                Exit Sub
            End If
            'データセット
            selGridView()

            '項目設定
            setInitialFocus()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' キー押下時処理
    ''' </summary>
    Private Sub dgv001MEN040F010_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgv001MEN040F010.KeyDown
        log(clsSysMst.logLevel.DBG, "dgv001MEN110F010_KeyDown", "救命救急グリッドKeyDown処理 Start")
        ' DisplayedRowCount(False) counts only fully visible rows. That count is the page size
        ' used by PageUp and PageDown.
        Dim gridPageTotCount As Integer = dgv001MEN040F010.DisplayedRowCount(False)
        Dim selIndex As Integer = 0

        Try
            Select Case e.KeyCode
                Case Keys.Down
                    ' OrElse reads CurrentRow only when the grid has rows. On the last row the
                    ' handler exits without suppressing the key, so the grid's own Down handling
                    ' runs.
                    If dgv001MEN040F010.RowCount = 0 OrElse _
                                                    dgv001MEN040F010.RowCount - 1 <= dgv001MEN040F010.CurrentRow.Index Then
                        Exit Sub
                    End If

                    '１行下へ移動
                    GrdRowUpDownIndex(False)
                    ' Suppressing the key stops the grid from also moving the row, so the
                    ' selection advances only once.
                    e.SuppressKeyPress = True

                Case Keys.Up
                    If dgv001MEN040F010.RowCount = 0 OrElse _
                                                    0 >= dgv001MEN040F010.CurrentRow.Index Then
                        Exit Sub
                    End If
                    '１行上へ移動
                    GrdRowUpDownIndex(True)
                    e.SuppressKeyPress = True

                ' PageUp and PageDown first call setDataRow on the record found by
                ' srhSerialNo(pNowSerialNo, True, True). If that returns False, the handler exits
                ' before moving and the key is not suppressed.
                Case Keys.PageUp
                    If dgv001MEN040F010.RowCount = 0 Then
                        Return
                    End If

                    '１ページ(表示行)上へ移動
                    selIndex = dgv001MEN040F010.FirstDisplayedScrollingRowIndex
                    If Not setDataRow(srhSerialNo(pNowSerialNo, True, True), False) Then
                        Exit Sub
                    End If

                    ' Example with a page of 10 rows: if the first displayed row is 12, the target
                    ' is row 2. If it is 4, the target is below 0, so row 0 is used. The serial
                    ' number is read from column CONTROL_C01001MEN040F010 of the target row, then
                    ' dspDataRow shows the record.
                    Select Case True
                        Case 0 <= selIndex - gridPageTotCount
                            srhSerialNo(CType(Me.dgv001MEN040F010.Rows(selIndex - gridPageTotCount).Cells(CONTROL_C01001MEN040F010).Value, Integer), False, True)
                            dspDataRow()
                        Case 0 > selIndex - gridPageTotCount
                            srhSerialNo(CType(Me.dgv001MEN040F010.Rows(0).Cells(CONTROL_C01001MEN040F010).Value, Integer), False, True)
                            dspDataRow()
                        Case Else
                            Exit Select
                    End Select
                    e.SuppressKeyPress = True
                Case Keys.PageDown
                    If dgv001MEN040F010.RowCount = 0 Then
                        Return
                    End If

                    '１ページ(表示行)下へ移動
                    selIndex = dgv001MEN040F010.CurrentCell.RowIndex
                    If Not setDataRow(srhSerialNo(pNowSerialNo, True, True), False) Then
                        Exit Sub
                    End If

                    ' Example with 25 rows and a page of 10: from row 12 the target is row 22.
                    ' From row 20 the target is row 30, which is past the last index 24, so row 24
                    ' is used. Unlike PageUp, the third argument to srhSerialNo here is False.
                    Select Case True
                        Case dgv001MEN040F010.Rows.Count - 1 >= selIndex + gridPageTotCount
                            srhSerialNo(CType(Me.dgv001MEN040F010.Rows(selIndex + gridPageTotCount).Cells(CONTROL_C01001MEN040F010).Value, Integer), False, False)
                            dspDataRow()
                        Case dgv001MEN040F010.Rows.Count - 1 < selIndex + gridPageTotCount
                            srhSerialNo(CType(Me.dgv001MEN040F010.Rows(dgv001MEN040F010.Rows.Count - 1).Cells(CONTROL_C01001MEN040F010).Value, Integer), False, False)
                            dspDataRow()
                        Case Else
                            Exit Select
                    End Select
                    e.SuppressKeyPress = True
            End Select


        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            gridPageTotCount = Nothing
            selIndex = Nothing
        End Try
    End Sub

    ''
    ''' <summary>
    ''' ICD9ボタンクリック処理
    ''' </summary>
    Private Sub btn014MEN040F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn014MEN040F010.Click
        log(clsSysMst.logLevel.INFO, _
            "btn014MEN040F010_Click", _
            "ICD9ボタンクリック処理 Start")

        Try
            '初期フォーカスセット
            cmb015MEN040F010.Focus()

            ' Focus has already moved to the ICD9 combo, so it stays there even when the search is
            ' refused. The ICD9 search opens only while the ICD10 combo is empty; otherwise
            ' message E0012 is shown.
            If String.IsNullOrEmpty(cmb013MEN040F010.Text) Then
                '画面遷移 ICD検索 Start 2010.08.05
                nextForm(New XSP230F010(CONST_XSP230F010, cmb015MEN040F010.Text))
                '画面遷移 ICD検索 Start 2010.08.05
            Else
                showMsg("E0012", "ICD10コードが入力", Nothing)
                Exit Sub
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''
    ''' <summary>
    ''' ICD10ボタンクリック処理
    ''' </summary>
    Private Sub btn012MEN040F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn012MEN040F010.Click
        ' The ICD10 search form receives the overwrite mode, cast from
        ' cmb022MEN000F040.SelectedValue, along with the patient's GENDER_CD and the current ICD10
        ' text.
        log(clsSysMst.logLevel.INFO, _
            "btn012MEN040F010_Click", _
            "ICD10ボタンクリック処理 Start")
        Try
            '初期フォーカスセット
            cmb013MEN040F010.Focus()

            '画面遷移 ICD検索 Start 2010.08.05
            nextForm(New XSP110F010(CONST_CMB013MEN040F010, _
                                    CType(cmb022MEN000F040.SelectedValue, clsConst.Enum_OverWrite), _
                                    BasicInfoRec.GENDER_CD, _
                                    cmb013MEN040F010.Text))
            '画面遷移 ICD検索 Start 2010.08.05

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub


    ''
    ''' <summary>
    ''' 名称検索ボタンクリック処理
    ''' </summary>
    Private Sub btn017MEN040F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn017MEN040F010.Click
        ' Opens the same search form as the ICD10 button with the same first four arguments,
        ' adding the disease name text as a fifth argument.
        log(clsSysMst.logLevel.INFO, _
            "btn017MEN040F010_Click", _
            "名称検索ボタンクリック処理 Start")

        Try
            '初期フォーカスセット
            cmb013MEN040F010.Focus()

            '画面遷移 ICD検索 Start 2010.08.05
            nextForm(New XSP110F010(CONST_CMB013MEN040F010, _
                                    CType(cmb022MEN000F040.SelectedValue, clsConst.Enum_OverWrite), _
                                    BasicInfoRec.GENDER_CD, _
                                    cmb013MEN040F010.Text, _
                                    txt016MEN040F010.Text))
            '画面遷移 ICD検索 Start 2010.08.05

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub


    ''
    ''' <summary>
    ''' ＩＣＤＯ－Ｍボタンクリック処理
    ''' </summary>
    Private Sub btn041MEN040F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn041MEN040F010.Click
        log(clsSysMst.logLevel.INFO, _
            "btn041MEN040F010_Click", _
            "ＩＣＤＯ－Ｍボタンクリック処理 Start")

        ' The ICDO-M search form receives the combo text including its "M" prefix.
        Try
            '初期フォーカスセット
            cmb042MEN040F010.Focus()
            nextForm(New XSP120F010(CONST_XSP120F010, cmb042MEN040F010.Text))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub


    ''
    ''' <summary>
    ''' 外因分類ボタンクリック処理
    ''' </summary>
    Private Sub btn048MEN040F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn048MEN040F010.Click
        log(clsSysMst.logLevel.INFO, _
            "btn048MEN040F010_Click", _
            "外因分類ボタンクリック処理 Start")

        ' The cause search follows the ICDO-M pattern: focus goes to its code combo, then the
        ' combo text is passed to the search form.
        Try

            cmb049MEN040F010.Focus()

            nextForm(New XSP130F010(CONST_XSP130F010, cmb049MEN040F010.Text))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

#Region "2010.06.01 修飾語システム化対応"
    ''
    ''' <summary>
    ''' 修飾語ボタンクリック処理
    ''' </summary>
    Private Sub btn029MEN040F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn029MEN040F010.Click
        log(clsSysMst.logLevel.INFO, _
            "btn029MEN040F010_Click", _
            "修飾語ボタンクリック処理 Start")
        '修飾語基本／詳細遷移変更
        Try
            ' The modifier form is refused only when ICD9 is filled and ICD10 is empty. When both
            ' are empty, or ICD10 is filled, it opens.
            If String.IsNullOrEmpty(cmb013MEN040F010.Text) AndAlso Not String.IsNullOrEmpty(cmb015MEN040F010.Text) Then
                showMsg("E0012", "ICD9コードが入力", Nothing)
                Exit Sub
            End If

            '初期フォーカスセット
            setInitialFocus()

            '遷移
            nextForm(New XSP190F010(CONST_XSP190F010))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub


    ''
    ''' <summary>
    ''' 修飾語１ボタンクリック処理
    ''' </summary>
    Private Sub btn030MEN040F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn030MEN040F010.Click
        log(clsSysMst.logLevel.INFO, _
            "btn030MEN040F010_Click", _
            "修飾語１ボタンクリック処理 Start")

        Try
            ' Each of the eight modifier buttons, btn030 to btn037, passes its own caption with
            ' its matching key, pMdfrkey1 to pMdfrkey8, to ApdDiseaseName. Changing a button's
            ' position means changing its key too.
            ApdDiseaseName(btn030MEN040F010.Text, pMdfrkey1)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub


    ''
    ''' <summary>
    ''' 修飾語２ボタンクリック処理
    ''' </summary>
    Private Sub btn031MEN040F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn031MEN040F010.Click
        log(clsSysMst.logLevel.INFO, _
            "btn030MEN040F010_Click", _
            "修飾語２ボタンクリック処理 Start")

        Try
            ApdDiseaseName(btn031MEN040F010.Text, pMdfrkey2)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub


    ''
    ''' <summary>
    ''' 修飾語３ボタンクリック処理
    ''' </summary>
    Private Sub btn032MEN040F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn032MEN040F010.Click
        log(clsSysMst.logLevel.INFO, _
            "btn030MEN040F010_Click", _
            "修飾語３ボタンクリック処理 Start")

        Try
            ApdDiseaseName(btn032MEN040F010.Text, pMdfrkey3)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub


    ''
    ''' <summary>
    ''' 修飾語４ボタンクリック処理
    ''' </summary>
    Private Sub btn033MEN040F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn033MEN040F010.Click
        log(clsSysMst.logLevel.INFO, _
            "btn030MEN040F010_Click", _
            "修飾語４ボタンクリック処理 Start")

        Try
            ApdDiseaseName(btn033MEN040F010.Text, pMdfrkey4)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub


    ''
    ''' <summary>
    ''' 修飾語５ボタンクリック処理
    ''' </summary>
    Private Sub btn034MEN040F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn034MEN040F010.Click
        log(clsSysMst.logLevel.INFO, _
            "btn030MEN040F010_Click", _
            "修飾語５ボタンクリック処理 Start")

        Try
            ApdDiseaseName(btn034MEN040F010.Text, pMdfrkey5)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub


    ''
    ''' <summary>
    ''' 修飾語６ボタンクリック処理
    ''' </summary>
    Private Sub btn035MEN040F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn035MEN040F010.Click
        log(clsSysMst.logLevel.INFO, _
            "btn030MEN040F010_Click", _
            "修飾語６ボタンクリック処理 Start")

        Try
            ApdDiseaseName(btn035MEN040F010.Text, pMdfrkey6)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub


    ''
    ''' <summary>
    ''' 修飾語７ボタンクリック処理
    ''' </summary>
    Private Sub btn036MEN040F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn036MEN040F010.Click
        log(clsSysMst.logLevel.INFO, _
            "btn030MEN040F010_Click", _
            "修飾語７ボタンクリック処理 Start")

        Try
            ApdDiseaseName(btn036MEN040F010.Text, pMdfrkey7)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub


    ''
    ''' <summary>
    ''' 修飾語８ボタンクリック処理
    ''' </summary>
    Private Sub btn037MEN040F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn037MEN040F010.Click
        log(clsSysMst.logLevel.INFO, _
            "btn030MEN040F010_Click", _
            "修飾語８ボタンクリック処理 Start")

        Try
            ApdDiseaseName(btn037MEN040F010.Text, pMdfrkey8)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region "2010.08.18 死因変更時の処理"
    ''' <summary>
    ''' 死因病名変更時処理
    ''' </summary>
    Private Sub chk097MEN040F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk097MEN040F010.CheckedChanged
        log(clsSysMst.logLevel.DBG, _
            Reflection.MethodBase.GetCurrentMethod.Name, _
            "死因病名変更時処理 Start")
        Try
            ' pIcd10ChFlg lets other code set both boxes without this handler rewriting the
            ' partner.
            If pIcd10ChFlg Then Exit Sub
            '初期状態は変更処理が実行されるので一旦落とす為に処理を見送る 
            If Not chk097MEN040F010.Checked Then Exit Sub
            ' Checking one box unchecks the other, while unchecking leaves the other as is, so
            ' both may be clear but the user cannot set both. The partner's handler then sees its
            ' box unchecked and exits, which stops the two handlers from calling each other back
            ' and forth.
            chk098MEN040F010.Checked = Not chk097MEN040F010.Checked
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 死因外因変更時処理
    ''' </summary>
    Private Sub chk098MEN040F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk098MEN040F010.CheckedChanged
        log(clsSysMst.logLevel.DBG, _
            Reflection.MethodBase.GetCurrentMethod.Name, _
            "死因外因変更時処理 Start")
        Try
            If pIcd10ChFlg Then Exit Sub
            '初期状態は変更処理が実行されるので一旦落とす為に処理を見送る 
            If Not chk098MEN040F010.Checked Then Exit Sub
            ' Mirrors chk097: checking this box clears chk097, and the exit when unchecked ends
            ' the chain.
            chk097MEN040F010.Checked = Not chk098MEN040F010.Checked
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 病名登録＿終了処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN040F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(clsSysMst.logLevel.INFO, _
            "MEN040F010_FormClosing", _
            "病名登録＿終了処理 Start")
        Try

            '初期処理異常の場合処理スキップ
            If LoadError OrElse e.Cancel Then
                Exit Sub
            End If

            '2010.09.06 入力値保持対応---------- START
            '値を保存
            If ExeMode = Enum_ExeMode.eEntry Then
                ' Only entry mode saves the current values of the controls in LastValueCtl, and
                ' the save happens before ClosingProc runs.
                SaveLastValue(LastValueCtl, Nothing)
            End If
            '2010.09.06 入力値保持対応---------- END

            '終了処理
            ClosingProc()

        Catch ex As Exception
            '終了処理異常
            e.Cancel = True '2010.11.03追加+
            ' Setting e.Cancel keeps the form open after a failure in the close steps.
            ErrorProc(ex, True)
        Finally
            ' ClosedProc runs on every path, including the early exit, and receives whether the
            ' close was cancelled.
            ClosedProc(e.Cancel)
        End Try
    End Sub
#End Region

#End Region '=============================================================================================================================

#Region " プライベートメソッド "

    ''' <summary>
    ''' コントロール名の設定
    ''' </summary>
    Private Sub setControlName()
        log(clsSysMst.logLevel.DBG, _
            "setControlName", _
            "コントロール名の設定 Start")

        ' Stores each input control's Name in cliMEN010F060 under its Enum_Control_ID. A new bound
        ' field needs its own line here, or its ID has no control name.
        Try

            'コントロール名設定
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.DISEASE_DIV) = cmb003MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.HSP_CHANCE_DISEASE_FLG) = chk005MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.DISEASE_MED_RES_FLG1) = chk007MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.DISEASE_MED_RES_FLG2) = chk008MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.HSP_DISEASE_FLG) = chk010MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.AFTER_HSP_DISEASE_FLG) = chk011MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.ICD10_CD) = cmb013MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.ICD9_CD) = cmb015MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.DISEASE) = txt016MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.DISEASE_OUTCOME_CD) = cmb019MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.PLURAL_GRP_CD) = txt022MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.DIAGNOSIS_DT) = dte024MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.ONSET_DT) = dte026MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.END_DT) = dte028MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.ICDO_FORM_CD) = cmb042MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.ICDO_FORM_NM) = txt043MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.ICDO_FORM_6DIGS_CD) = cmb044MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.SPECIMEN_NO) = txt047MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.CAUSE_GRP_CD) = cmb049MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.CAUSE_GRP_NM) = txt050MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.CAUSE_4DIGS_CD) = cmb051MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.CAUSE_4GRP_NM) = txt052MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.DEATH_DISEASE_FLG) = chk097MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.DEATH_CAUSE_FLG) = chk098MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.DIRECT_DEATH_DISEASE_FLG) = chk101MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.REMARKS1) = txt104MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.REMARKS2) = txt106MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.CNR_REG_STATUS_CD) = cmb108MEN040F010.Name
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.CNR_REG_EXTRACT_DT) = dte111MEN040F010.Name

        Catch ex As Exception
            ' Throw with no argument rethrows the same exception with its stack trace, leaving
            ' handling to the caller.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 表示切替_参照処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub showReferenceMode()
        log(clsSysMst.logLevel.DBG, "showReferenceMode", "表示切替_参照処理 Start")

        ' Reference mode hides the row edit, clear and modifier buttons and their panels. It also
        ' sets CanInput to False on the search buttons and on every combo, date, text and checkbox
        ' input, so a new input control added to the form must be added here to stay read-only.
        Try
            'データ行追加
            btn004MEN000F010.Visible = False
            '行削除
            btn005MEN000F010.Visible = False
            pnl020MEN000F040.Visible = False
            '登録解除
            btn011MEN000F010.Visible = False
            '一括登録
            btn013MEN000F010.Visible = False
            'クリア()
            btn008MEN000F010.Visible = False
            pnl019MEN000F040.Visible = False
            pnl020MEN000F040.Visible = False
            btn029MEN040F010.Visible = False
            btn030MEN040F010.Visible = False
            btn031MEN040F010.Visible = False
            btn032MEN040F010.Visible = False
            btn033MEN040F010.Visible = False
            btn034MEN040F010.Visible = False
            btn035MEN040F010.Visible = False
            btn036MEN040F010.Visible = False
            btn037MEN040F010.Visible = False
            btn017MEN040F010.Visible = False

            btn012MEN040F010.CanInput = False
            btn014MEN040F010.CanInput = False

            btn041MEN040F010.CanInput = False
            btn048MEN040F010.CanInput = False

            cmb003MEN040F010.CanInput = False
            cmb013MEN040F010.CanInput = False
            cmb015MEN040F010.CanInput = False
            cmb019MEN040F010.CanInput = False
            cmb042MEN040F010.CanInput = False
            cmb044MEN040F010.CanInput = False
            cmb049MEN040F010.CanInput = False
            cmb051MEN040F010.CanInput = False
            cmb108MEN040F010.CanInput = False
            dte024MEN040F010.CanInput = False
            dte026MEN040F010.CanInput = False
            dte028MEN040F010.CanInput = False
            dte111MEN040F010.CanInput = False
            txt022MEN040F010.CanInput = False
            txt016MEN040F010.CanInput = False
            txt043MEN040F010.CanInput = False
            txt047MEN040F010.CanInput = False
            txt050MEN040F010.CanInput = False
            txt052MEN040F010.CanInput = False
            txt104MEN040F010.CanInput = False
            txt106MEN040F010.CanInput = False
            chk005MEN040F010.CanInput = False
            chk007MEN040F010.CanInput = False
            chk008MEN040F010.CanInput = False
            chk010MEN040F010.CanInput = False
            chk011MEN040F010.CanInput = False
            chk097MEN040F010.CanInput = False '病名
            chk098MEN040F010.CanInput = False '外因
            chk101MEN040F010.CanInput = False

        Catch ex As Exception
            Throw
        End Try

    End Sub

#End Region '=============================================================================================================================


End Class
