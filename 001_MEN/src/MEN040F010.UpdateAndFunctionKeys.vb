' Partial form class that handles the update, row-move and function-key actions of a disease-name
' entry screen built on a grid (dgv001MEN040F010) bound to datMtiDisease. Most key handlers first
' commit the selected grid row to internal memory through setDataRow(srhSerialNo(pNowSerialNo,
' …)), stop if that fails, and then act and reset focus with setInitialFocus. UpdProc validates
' every row and asks for confirmation when no main disease is present. DBProc then calls
' UpdProcDisease, which replaces the stored disease rows and counts in one transaction.
' pNowSerialNo, datMtiDisease and pIcd10ChFlg are the shared state.
Imports XCM.clsSysMst
Imports XCM.clsCommon
Imports XCM.clsHRMcommon
Imports XCM.clsDB
Imports XCM.clsMessageMst
Imports XCM.clsDgvCombo

Partial Public Class MEN040F010
    Inherits MEN000F040

#Region "定数定義"
    '----- 2018 ADD START -------------------------------------------------------------------
    ''' <summary>定数定義</summary>
    Private Const CONST_BTN008MEN000F010 As String = "btn008MEN000F010"

    ''' <summary>
    ''' Grid column name; setInitialFocus reads this cell of the selected row to decide whether
    ''' focus goes back to cmb003MEN040F010.
    ''' </summary>
    Private Const CONTROL_C02001MEN040F010 As String = "c02001MEN040F010"
    '----- 2018 ADD E N D   -------------------------------------------------------------------

#End Region

#Region "変数定義"
    ''' <summary>クラス定義</summary>
    '----- 2018 ADD START -------------------------------------------------------------------
    '----- ADD 2020/02/06 ------------------------------------------------------------------
    Private cliCombo As XSP.clsComboCom                 'コンボクラス
    '----- ADD 2020/02/06 ------------------------------------------------------------------
    '----- 2018 ADD E N D   -------------------------------------------------------------------


    ''' <summary>ICD10コンボデータセット中フラグ</summary>
    Private pIcd10ChFlg As Boolean


    '----- 2018 ADD START -------------------------------------------------------------------
    'ステータスコード関連

    '----- 2018 ADD E N D   -------------------------------------------------------------------

#End Region

#Region "コントロール定義"

#End Region

#Region "クラスメソッド定義"

    ''' <summary>病名情報更新処理</summary>
    Private Sub UpdProcDisease()
        ' Writes only in entry mode; in any other mode nothing is written and no error is raised.
        ' Saving is replace-all: every stored disease row for the patient, hospital history and
        ' chart number is deleted, then the current grid rows are inserted again with new serial
        ' numbers. The chart's counts are updated last, all in one transaction.
        Call log(XCM.clsSysMst.logLevel.Method, "UpdProcDisease", "病名情報更新処理 Start")

        ' Serial numbers restart at 1 and only saved rows use one. For example, rows 1, 2, 3 where
        ' row 2 has no disease name are saved as 1 and 2.
        Dim intSerialNo As Integer = 0
        ' The rows are read from the table's default view, so the sort set below also changes the
        ' order the grid view uses.
        Dim dvDisease As DataView = datMtiDisease.DefaultView
        Dim intRecCnt As Integer = 0
        Dim intPartRecCnt As Integer = 0
        Dim intPlanRecCnt As Integer = 0

        Try
            If ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                    Using cliMtiDISEASE As New XSP.clsMTI_DISEASE
                        Using cliMtiCH As New XSP.clsMTI_CH
                            'トランザクション開始
                            Call db.ctlTran(0, False)

                            ' The delete, inserts and count update share this Try, so any failure
                            ' rolls all of them back together.
                            Try
                                Call cliMtiDISEASE.execDelDiseaseCh(db, PatientNo, HspHistoryNo, ChNo)

                                ' Sorting by the current serial number makes the new numbering
                                ' follow the on-screen order.
                                dvDisease.Sort = "DISEASE_SERIAL_NO"

                                '対象のテーブルの行を取得する
                                For Each Rowx As DataRow In dvDisease.ToTable.Rows

                                    '削除行以外を対象とする
                                    Select Case Rowx.RowState

                                        ' Only unchanged, added or modified rows are saved; rows
                                        ' in any other state are skipped.
                                        Case DataRowState.Unchanged _
                                             , DataRowState.Added _
                                             , DataRowState.Modified

                                            '病名区分が未入力の行は対象外
                                            If IsDBNull(Rowx.Item("DISEASE_DIV")) OrElse String.IsNullOrEmpty(CStr(Rowx.Item("DISEASE_DIV"))) Then
                                                ' A row without a disease division is skipped and
                                                ' does not use a serial number.
                                                Continue For
                                            End If

                                            '病名が未入力の行は対象外
                                            If IsDBNull(Rowx.Item("DISEASE")) OrElse String.IsNullOrEmpty(CStr(Rowx.Item("DISEASE"))) Then
                                                ' A row without a disease name is skipped the same
                                                ' way.
                                                Continue For
                                            End If

                                            intSerialNo += 1

                                            ' ToTable builds a new table, so these key values are
                                            ' set on the copied row being inserted, not on the
                                            ' rows in datMtiDisease.
                                            Rowx.Item("PATIENT_NO") = PatientNo
                                            Rowx.Item("HSP_HISTORY_NO") = HspHistoryNo
                                            Rowx.Item("CH_NO") = ChNo
                                            Rowx.Item("DISEASE_SERIAL_NO") = intSerialNo

                                            '更新処理(病名明細行は新規行となるため登録処理)
                                            Call cliMtiDISEASE.execInsDiseaseOneRec(db, Rowx)
                                            ' Total of inserted rows, passed to the chart count
                                            ' update below.
                                            intRecCnt += 1

                                            'ステータスコード別の件数
                                            Select Case Rowx.Item("CNR_REG_STATUS_CD").ToString()
                                                ' The empty-string guards stop blank statuses from
                                                ' being counted when a status constant is empty. A
                                                ' DBNull status turns into an empty string through
                                                ' ToString and would otherwise match that Case.
                                                Case pCnrRegStatusCdFinish
                                                    If Not String.IsNullOrEmpty(pCnrRegStatusCdFinish) Then
                                                        intPartRecCnt += 1
                                                    End If
                                                Case pCnrRegStatusCdPlan
                                                    If Not String.IsNullOrEmpty(pCnrRegStatusCdPlan) Then
                                                        intPlanRecCnt += 1
                                                    End If
                                            End Select

                                    End Select
                                Next

                                ' Runs after all inserts, so the chart receives the final totals
                                ' for this save.
                                Call cliMtiCH.execUpdChDiseaseCountPlus(db, PatientNo, HspHistoryNo, ChNo, intRecCnt, intPartRecCnt, intPlanRecCnt)

                                ' Commit; only reached when every insert and the count update
                                ' succeeded.
                                Call db.ctlTran(1, False)

                            Catch ex As Exception
                                ' Roll back, which also restores the rows deleted at the start,
                                ' then rethrow to the caller.
                                Call db.ctlTran(2, False)
                                Throw
                            End Try
                        End Using
                    End Using
                End Using
            End If

        Catch ex As Exception
            Throw

        Finally
            dvDisease = Nothing
            intSerialNo = 0
            intPartRecCnt = 0
            intPlanRecCnt = 0
            intRecCnt = 0
        End Try
    End Sub

#End Region

#Region "処理 (View に依存)"

    ''' <summary>ICD10コンボの値設定</summary>
    Private Sub setICD10ComboDataSource()
        ' Reloads the ICD-10 combo's items and then reselects the entry that was shown before. The
        ' entry is identified by the combo text plus the dictionary division and item number
        ' labels. pIcd10ChFlg is True for the whole reload and is cleared in Finally, even when
        ' the reload throws.
        Call log(XCM.clsSysMst.logLevel.Method, "setICD10ComboDataSource", "ICD10のコンボボックスデータセット処理 Start")

        'ICD-10(Version2013)用キーセット
        Dim key0101 As String = String.Empty
        Dim key0102 As String = String.Empty
        Dim key0103 As String = String.Empty

        Try
            'ICD10コンボセット中フラグをTrue
            pIcd10ChFlg = True

            'コンボのキーを待避する
            key0101 = cmb013MEN040F010.Text '病名コード
            ' The three keys are captured before the reload so the same entry can be found again
            ' afterwards.
            key0102 = lbl091MEN040F010.Text '辞書指定区分
            key0103 = lbl092MEN040F010.Text '辞書項番

            'ICD10コンボの値設定
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                '----- 2020 ADD START -------------------------------------------------------------------
                'ICD10コンボの値設定
                'CLASS名で呼んでいたのをクラス変数で呼ぶ形に修正
                Call cliCombo.setICD10Combo(Me, cmb013MEN040F010, db)
                '----- ADD 2020/02/06 ------------------------------------------------------------------

                'ドロップダウン幅設定
                cmb013MEN040F010.setDropDownWidth()

            End Using

            'Comboクラスの呼び出し対象をcmb003MEN040F010からcmb013MEN040F010に変更
            cliCom.setManyValueComboValue(cmb013MEN040F010, key0101, key0102, key0103)
            '----- 2020 ADD E N D   -------------------------------------------------------------------

        Catch ex As Exception
            Throw

        Finally
            'ICD10コンボセット中フラグをFalse
            pIcd10ChFlg = False
            key0101 = Nothing
            key0102 = Nothing
            key0103 = Nothing

        End Try
    End Sub

    '----- 2018 ADD E N D   -------------------------------------------------------------------

    ''' <summary>グリッドの行確定処理</summary>
    Private Sub selGridView()
        ' With no current serial number (0), nothing is committed or shown. If committing the row
        ' fails, srhSerialNo is called again with its second argument False and the grid is
        ' repainted, but the row is not redisplayed.
        Call log(XCM.clsSysMst.logLevel.Method, "selGridView", "グリッドの行確定処理 クリック Start")

        Try
            If pNowSerialNo = 0 Then
                Exit Sub
            End If

            If Not setDataRow(srhSerialNo(pNowSerialNo, True, True), False) Then
                Call srhSerialNo(pNowSerialNo, False, True)
                dgv001MEN040F010.Refresh()
                Exit Sub
            End If

            Call dspDataRow()

        Catch ex As Exception
            Throw

        End Try
    End Sub
    '----- 開発 ADD E N D   -------------------------------------------------------------------

    ''' <summary>初期フォーカス設定</summary>
    Private Sub setInitialFocus()
        ' Focus goes to cmb003MEN040F010 when it is empty or when the selected grid row's c02001
        ' cell is empty. Otherwise it goes to txt016MEN040F010. For example, a filled combo with a
        ' selected row whose cell holds a value sends focus to the text box.
        Call log(XCM.clsSysMst.logLevel.Method, "setInitialFocus", "初期フォーカス設定 Start")

        Try
            If String.IsNullOrEmpty(cmb003MEN040F010.Text) = True Then
                cmb003MEN040F010.Focus()
            ElseIf dgv001MEN040F010.Rows Is Nothing = False AndAlso
                   dgv001MEN040F010.SelectedRows.Count > 0 AndAlso
                   String.IsNullOrEmpty(Convert.ToString(dgv001MEN040F010.SelectedRows(0).Cells(CONTROL_C02001MEN040F010).Value)) = True Then

                cmb003MEN040F010.Focus()

            Else
                txt016MEN040F010.Focus()
                ' Puts the caret after the last character with nothing selected, so typing
                ' appends.
                txt016MEN040F010.Select(txt016MEN040F010.Text.Length, 0)
            End If

        Catch ex As Exception
            Throw

        End Try
    End Sub

    ''' <summary>表示切替処理</summary>
    ''' <param name="flg">True  = データ表示, False= 未表示</param>
    ''' <returns>true(成功)</returns>
    Public Overrides Function DispChangeProc(ByVal flg As Boolean) As Boolean
        ' Shows tab page 1 when flg is True and page 0 otherwise; it returns True unless an
        ' exception is rethrown.
        Call log(XCM.clsSysMst.logLevel.Method, "DispChangeProc", "表示切替処理 Start")

        Try
            '表示切替
            tab039MEN040F010.SelectedIndex = IIf(flg, 1, 0)

        Catch ex As Exception
            Throw

        End Try

        Return True
    End Function

    ''' <summary>更新処理</summary>
    ''' <returns>True  正常
    '''          False  異常</returns>
    Public Overrides Function UpdProc() As Boolean
        ' Returns False, via the function's default value, when the row cannot be committed, when
        ' any check fails, or when the user declines to save without a main disease. After a
        ' failed check it moves to the next error if the error count is not zero.
        Call log(XCM.clsSysMst.logLevel.Method, "UpdProc", "更新処理 Start")

        Dim row As DataRow = Nothing
        Dim ErrMsg As Boolean = False

        Try

            '選択されているグリッド行の情報を内部メモリに写す
            If Not setDataRow(srhSerialNo(pNowSerialNo, True, True), False) Then
                Exit Function
            End If

            '内部メモリの情報を表示する(但し、すでに表示されていれば再表示する)
            Call dspDataRow()

            '情報を全てチェックする
            If Not chkDataRowAll() Then
                If getErrCount() <> 0 Then
                    Call nextErrForm()
                End If
                Exit Function
            End If

            ' ErrMsg ends True only when the last row examined is not a main disease and no
            ' earlier row was one. For example, fixed codes 2 then 1 exit with False, while 2 then
            ' 3 leave True. An empty table leaves it False, so no prompt is shown.
            For Each row In datMtiDisease.Rows
                If (row.RowState = DataRowState.Deleted) Then
                    Continue For
                End If

                ' Rows marked "9" are helper rows used for row insertion and are not real
                ' diseases.
                If (row.Item("AddCol4NewRow").ToString = "9") Then
                    '行挿入のためのフラグ読み飛ばし
                    Continue For
                End If

                '主病名の有無
                If (row.Item("DISEASE_DIV_FIXED_CD").ToString = CStr(1)) Then
                    ErrMsg = False
                    Exit For
                Else
                    ErrMsg = True
                End If
            Next

            If ErrMsg = True Then
                ' No, the default button, cancels the update and returns False.
                If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, {"主病名が入力されていません。このまま登録", Nothing}) <> MsgBoxResult.Yes Then
                    Exit Function
                End If
            End If
            Return True

        Catch ex As Exception
            Throw

        Finally
            row = Nothing
            ErrMsg = Nothing

        End Try
    End Function

    ''' <summary>ＤＢ更新</summary>
    ''' <returns>True  正常
    '''          False  異常</returns>
    Public Overrides Function DBProc() As Boolean
        ' Returns True whenever UpdProcDisease does not throw, including non-entry modes where it
        ' writes nothing.
        Call log(XCM.clsSysMst.logLevel.Method, "DBProc", "ＤＢ更新 Start")

        Try

            'テーブル更新（例：MODIFY）---------------------------------------------
            ' 1)入力チェック
            ' 2)入力データ作成
            ' 3)レコード更新
            '-----------------------------------------------------------------------
            Call UpdProcDisease()
            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>上へ処理</summary>
    ''' <returns>true(成功)</returns>
    Public Overrides Function UpWardProc() As Boolean
        Call log(XCM.clsSysMst.logLevel.Method, "UpWardProc", "上へ処理 クリック Start")

        Try
            ' Swaps the current row with the one above it; CurrentCell must be set or this throws.
            Call chgUpDownGrid(dgv001MEN040F010.CurrentCell.RowIndex, dgv001MEN040F010.CurrentCell.RowIndex - 1)
            Call setInitialFocus()

            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>下へ処理</summary>
    ''' <returns>True  正常
    '''          False  異常</returns>
    Public Overrides Function DownWardProc() As Boolean
        Call log(XCM.clsSysMst.logLevel.Method, "DownWardProc", "下へ処理 クリック Start")

        Try
            ' Same as UpWardProc but swaps with the row below.
            Call chgUpDownGrid(dgv001MEN040F010.CurrentCell.RowIndex, dgv001MEN040F010.CurrentCell.RowIndex + 1)
            Call setInitialFocus()

            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>カーソル上移動処理</summary>
    ''' <returns>True  正常
    '''          False  異常</returns>
    Public Overrides Function Func1Proc() As Boolean
        Call log(XCM.clsSysMst.logLevel.Method, "Func1Proc", "カーソル上移動処理 クリック Start")

        Try
            ' True moves the grid cursor up; Func2Proc passes False to move it down.
            Call GrdRowUpDownIndex(True)
            Call setInitialFocus()

            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>カーソル下移動処理</summary>
    ''' <returns>True  正常
    '''          False  異常</returns>
    Public Overrides Function Func2Proc() As Boolean
        Call log(XCM.clsSysMst.logLevel.Method, "Func2Proc", "カーソル下移動処理 クリック Start")

        Try
            Call GrdRowUpDownIndex(False)
            Call setInitialFocus()

            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>マスタより処理</summary>
    ''' <returns>True  正常
    '''          False  異常</returns>
    Public Overrides Function Func3Proc() As Boolean
        Call log(XCM.clsSysMst.logLevel.Method, "Func3Proc", "マスタより処理 クリック Start")

        Try
            '選択されているグリッド行の情報を内部メモリに写す
            If Not setDataRow(srhSerialNo(pNowSerialNo, True, True), True) Then
                Return True
            End If

            Call setInitialFocus()
            ' Opens the master selection screen with this form's button name constant and the
            ' patient's gender code.
            Call nextForm(New XSP.XSP110F010(CONST_BTN008MEN000F010, BasicInfoRec.GENDER_CD))

            '----- 開発 ADD E N D   -------------------------------------------------------------------
            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>過去より処理</summary>
    ''' <returns>True  正常
    '''          False  異常</returns>
    Public Overrides Function Func4Proc() As Boolean
        Call log(XCM.clsSysMst.logLevel.Method, "Func4Proc", "過去より処理 クリック Start")

        Try
            '選択されているグリッド行の情報を内部メモリに写す
            If Not setDataRow(srhSerialNo(pNowSerialNo, True, True), True) Then
                Return True
            End If

            Call setInitialFocus()
            ' Opens the past-disease screen with the patient keys and the disease table itself.
            Call nextForm(New MEN040F020(PatientNo, HspHistoryNo, ChNo, datMtiDisease))

            '----- 開発 ADD E N D   -------------------------------------------------------------------
            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>マスタ登録処理</summary>
    ''' <returns>True  正常</returns>
    ''' <returns>False 異常</returns>
    Public Overrides Function Func5Proc() As Boolean
        Call log(XCM.clsSysMst.logLevel.Method, "Func5Proc", "ﾏｽﾀ登録処理 クリック Start")

        Try
            ' Only rows whose dictionary division label is exactly "F" can be registered to the
            ' master; any other value shows E0003 and returns False.
            If Not String.IsNullOrEmpty(lbl091MEN040F010.Text) AndAlso lbl091MEN040F010.Text.Equals("F") Then
                '何もしない
            Else
                Call showMsg("E0003", {"病歴大将で追加した情報でない", "マスタに追加", Nothing})
                Return False
            End If

            Call setInitialFocus()
            ' CInt throws if the item-number label is not a whole number, and that exception is
            ' rethrown to the caller.
            Call nextForm(New MEN040F030(lbl091MEN040F010.Text, CInt(lbl092MEN040F010.Text), txt016MEN040F010.Text, lbl089MEN040F010.Text))
            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>Ｆ３キー押下</summary>
    ''' <returns>true(成功)</returns>
    Public Overrides Function FuncAddProc() As Boolean
        Call log(XCM.clsSysMst.logLevel.Method, "FuncAddProc", "Ｆ３キー押下 Start")

        Try
            '選択されているグリッド行の情報を内部メモリに写す
            If Not setDataRow(srhSerialNo(pNowSerialNo, True, True), False) Then
                Return True
            End If

            ' Adds a blank row, then redisplays and re-sorts the table.
            Call AddNewRow(Nothing, 0)

            Call dspDataRow()
            Call sortDatMtiDisease(True)

            Call setInitialFocus()
            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>Ｆ５キー押下</summary>
    Public Overrides Function FuncDeleteProc() As Boolean
        Call log(XCM.clsSysMst.logLevel.Method, "FuncDeleteProc", "Ｆ５キー押下 Start")

        Dim row As DataGridViewRow = Nothing
        Dim rowView As DataRowView = Nothing
        Dim _DataRow As DataRow = Nothing

        Try
            ' Returns False without asking when the grid has no current row.
            row = dgv001MEN040F010.CurrentRow
            If row Is Nothing Then
                Return False
            End If

            '問い合わせメッセージを表示する
            If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, {"削除", Nothing}) = MsgBoxResult.Yes Then
                rowView = row.DataBoundItem
                _DataRow = rowView.Row

                ' When deleting the last of several grid rows, selection moves to the row above
                ' first. For example, with 3 rows and the cursor on index 2, index 1 is selected
                ' before the delete.
                If dgv001MEN040F010.CurrentCell.RowIndex = dgv001MEN040F010.Rows.Count - 1 AndAlso dgv001MEN040F010.Rows.Count <> 1 Then
                    dgv001MEN040F010.Rows(dgv001MEN040F010.Rows.Count - 2).Cells(1).Selected = True
                End If

                ' Delete removes an Added row outright and marks any other row Deleted. UpdProc
                ' and the bound grid skip Deleted rows.
                _DataRow.Delete()

                ' Deleting the only row leaves the grid empty, so a blank input row is added back.
                If dgv001MEN040F010.Rows.Count = 0 Then
                    '行が０なら新規入力行
                    Call AddNewRow(Nothing, 0)
                    Call dspDataRow()
                Else
                    Call dspDataRow()
                End If
            End If

            Call setInitialFocus()
            Return True

        Catch ex As Exception
            Throw

        Finally
            row = Nothing
            rowView = Nothing
            _DataRow = Nothing
        End Try
    End Function

    ''' <summary>Ｆ７キー押下</summary>
    Public Overrides Function FuncExecProc() As Boolean
        Call log(XCM.clsSysMst.logLevel.Method, "FuncExecProc", "Ｆ７キー押下 Start")

        Try
            '選択されているグリッド行の情報を内部メモリに写す
            If Not setDataRow(srhSerialNo(pNowSerialNo, True, True), True) Then
                Return True
            End If

            ' Refreshes the up/down button faces for the grid before the row is redisplayed.
            Call cliMENCOMMON.dspUpDownButtonFace(dgv001MEN040F010, Me)
            Call dspDataRow()
            Call setInitialFocus()
            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>Ｆ８キー押下</summary>
    Public Overrides Function FuncCancelProc() As Boolean
        Call log(XCM.clsSysMst.logLevel.Method, "FuncCancelProc", "Ｆ８キー押下 Start")

        Try
            ' Yes redisplays the row from internal memory, discarding edits made in the input
            ' controls; No keeps them.
            If confMsg("Q0001", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, {"修正内容を取消します。", Nothing}) = MsgBoxResult.Yes Then
                Call dspDataRow()
            End If

            Call setInitialFocus()
            Return True

        Catch ex As Exception
            Throw

        End Try
    End Function

#End Region

End Class
