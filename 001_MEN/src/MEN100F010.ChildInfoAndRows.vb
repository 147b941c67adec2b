' Validates the birth (分娩) header entered on the MEN100F010 form, copies it into the first row of
' the datCb table, and manages the grid of child rows in datCbChild, which are ordered and linked
' by CB_SERIAL_NO. pNowSerialNo holds the serial of the child row being edited. Adding, moving and
' swapping rows all update it, and the stillbirth sub-form reads it. Rows in datCbSb follow their
' child's serial, so a swap in the grid must renumber them as well. pNewRecordFlg lets a new,
' untouched record pass validation until something is entered.
Imports XCM.clsCommon
Imports XCM.clsSysMst
Imports XSP

Partial Public Class MEN100F010
    Inherits MEN000F040

    '================================================================================
    '  定数
    '================================================================================

    '================================================================================
    '  変数
    '================================================================================

#Region "コントロールの定義"
#End Region

    '================================================================================
    '  機能
    '================================================================================
    '--------------------------------------------------------------------------------
    '  機能：分娩情報チェック
    '  引数：なし
    '  戻値：Boolean型　True：OK／False：エラー
    '  備考：
    '--------------------------------------------------------------------------------
    Private Function chkCbInfo() As Boolean
        log(BP002, "chkCbInfo", "分娩入力チェック Start")
        Dim chkCb As datCbInfo
        Dim chkCbList As ArrayList

        Dim retObj As Object = Nothing
        Dim chkOk As Boolean = True

        Dim rowIns As System.Data.DataRow = Nothing
        Dim retList As ArrayList

        Try
            '新規レコードの場合
            If pNewRecordFlg = True Then
                ' chkOptYes is False, so each "= chkOptYes" test is true when a text is non-empty
                ' or, through the Not, when a box is checked. The first control with input ends
                ' the chain and falls through to NextStep.
                Dim chkOptYes As Boolean = False

                If String.IsNullOrEmpty(cmb002MEN100F010.Text) = chkOptYes Then
                    '入力ありの場合
                ElseIf String.IsNullOrEmpty(cmb005MEN100F010.Text) = chkOptYes Then
                    '入力ありの場合
                ElseIf String.IsNullOrEmpty(cmb008MEN100F010.Text) = chkOptYes Then
                    '入力ありの場合
                ElseIf String.IsNullOrEmpty(cmb011MEN100F010.Text) = chkOptYes Then
                    '入力ありの場合
                ElseIf String.IsNullOrEmpty(dte014MEN100F010.Text) = chkOptYes Then
                    '入力ありの場合
                ElseIf String.IsNullOrEmpty(num021MEN100F010.Text) = chkOptYes Then
                    '入力ありの場合
                ElseIf String.IsNullOrEmpty(num023MEN100F010.Text) = chkOptYes Then
                    '入力ありの場合
                ElseIf String.IsNullOrEmpty(num026MEN100F010.Text) = chkOptYes Then
                    '入力ありの場合
                ElseIf String.IsNullOrEmpty(cmb029MEN100F010.Text) = chkOptYes Then
                    '入力ありの場合
                ElseIf (Not chk031MEN100F010.Checked) = chkOptYes Then
                    '入力ありの場合
                ElseIf (Not chk032MEN100F010.Checked) = chkOptYes Then
                    '入力ありの場合
                ElseIf (Not chk033MEN100F010.Checked) = chkOptYes Then
                    '入力ありの場合
                ElseIf (Not chk034MEN100F010.Checked) = chkOptYes Then
                    '入力ありの場合
                ElseIf (Not chk035MEN100F010.Checked) = chkOptYes Then
                    '入力ありの場合
                ElseIf String.IsNullOrEmpty(txt037MEN100F010.Text) = chkOptYes Then
                    '入力ありの場合
                Else
                    '取り消し線引いてるのは除外
                    For Each rowIns In datCbChild.Rows
                        ' Reading Item on a Deleted row throws, so rows struck out in the grid are
                        ' skipped.
                        If rowIns.RowState = System.Data.DataRowState.Deleted Then
                            Continue For
                        End If
                        ' A child row with a gender code also counts as input. Any such row jumps
                        ' to NextStep and turns on full validation.
                        If String.IsNullOrEmpty(rowIns.Item("GENDER_CD").ToString) = chkOptYes Then
                            '-----------------------------------------------
                            '1項目でも入力されてればループを抜ける
                            '-----------------------------------------------
                            GoTo NextStep
                        End If
                    Next

                    '全項目未入力の場合はチェックしない
                    Return chkOk
                End If

NextStep:
                ' Once cleared, the flag stays off, so later calls always run the full check, even
                ' if the user empties every field again.
                Me.pNewRecordFlg = False
            End If

            ' The record combines the form values with context taken from BasicInfoRec, ChRec and
            ' HspRec. The external check can then compare dates such as CB_DT against the stay and
            ' history periods.
            chkCb = New datCbInfo

            '================================================================================
            '項目設定
            '================================================================================
            With chkCb
                .BIRTH_DT = BasicInfoRec.BIRTH_DT
                .GENDER_CD = BasicInfoRec.GENDER_CD
                .PATIENT_NO = PatientNo
                .HSP_HISTORY_NO = HspHistoryNo
                .CH_NO = ChNo

                .CB_DIV1 = cmb002MEN100F010.Text
                .CB_DIV2 = cmb005MEN100F010.Text
                .CB_DIV3 = cmb008MEN100F010.Text
                .CB_DIV4 = cmb011MEN100F010.Text

                .CB_CHK1 = cliMENCOMMON.setCheckBoxValue(chk033MEN100F010.Checked)
                .CB_CHK2 = cliMENCOMMON.setCheckBoxValue(chk034MEN100F010.Checked)
                .CB_CHK3 = cliMENCOMMON.setCheckBoxValue(chk035MEN100F010.Checked)

                ' Integer.Parse and the CInt calls below throw on text that is not an integer.
                ' That exception reaches the caller through the rethrow, not as a False result.
                If Not String.IsNullOrEmpty(num026MEN100F010.Text) Then
                    .BLEEDING_VOLUME = Integer.Parse(num026MEN100F010.Text)
                End If

                .CAESAREAN_OPE_CD = cmb029MEN100F010.Text
                .REMARKS = txt037MEN100F010.Text

                If Not String.IsNullOrEmpty(lbl016MEN100F010.Text) Then
                    .CB_AGE = CInt(lbl016MEN100F010.Text)
                End If

                If Not String.IsNullOrEmpty(lbl018MEN100F010.Text) Then
                    .CB_MONTH_AGE = CInt(lbl018MEN100F010.Text)
                End If

                If Not String.IsNullOrEmpty(num021MEN100F010.Text) Then
                    .GESTATIONAL_WEEK_COUNT = CInt(num021MEN100F010.Text)
                End If

                If Not String.IsNullOrEmpty(num023MEN100F010.Text) Then
                    .GESTATIONAL_DAY_COUNT = CInt(num023MEN100F010.Text)
                End If

                If Not String.IsNullOrEmpty(num041MEN100F010.Text) Then
                    .CHD_COUNT = CInt(num041MEN100F010.Text)
                End If

                If Not String.IsNullOrEmpty(dte014MEN100F010.Text) Then
                    ' The Text property only decides whether a date was entered. The stored value
                    ' comes from DateValue.
                    .CB_DT = dte014MEN100F010.DateValue
                End If

                .MISCARRIAGE = cliMENCOMMON.setCheckBoxValue(chk032MEN100F010.Checked)
                .PREMATURE_BIRTH = cliMENCOMMON.setCheckBoxValue(chk031MEN100F010.Checked)
                .START_DT = ChRec.START_DT
                .END_DT = ChRec.END_DT
                .HSP_DT = HspRec.HSP_DT
                .OUT_HSP_DT = HspRec.OUT_HSP_DT
            End With

            'ArrayList作成
            chkCbList = New ArrayList()
            ' The check takes a list, so the single header record is wrapped in a one-element
            ' ArrayList.
            chkCbList.Add(chkCb)

            'チェック呼出
            retList = cliMEN010F060.chkCbInfo(chkCbList, Me, 0, Nothing)

            'NGがあるかチェック
            For Each retObj In retList
                ' An element that is Nothing counts as 0, and any other non-zero element marks an
                ' error. For example, results {0, Nothing, 3} give False.
                If IIf(retObj Is Nothing, 0, retObj) <> 0 Then
                    chkOk = False
                End If
            Next

        Catch ex As Exception
            ' The bare Throw rethrows with the original stack trace. Nothing is handled here.
            Throw

        Finally
            chkCb = Nothing
            chkCbList = Nothing
            retList = Nothing
            retObj = Nothing
            rowIns = Nothing
        End Try

        ' The result is True when the new-record skip applied or when every result code was 0.
        Return chkOk
    End Function

    '--------------------------------------------------------------------------------
    '  機能：分娩入力DataTableに反映する処理
    '  引数：なし
    '  戻値：Boolean型　True：OK／False：エラー
    '  備考：
    '--------------------------------------------------------------------------------
    Private Function setDataRowCbInfo() As Boolean
        ' Copies the form's birth fields into one row of datCb. The row is created on the first
        ' save and reused afterwards. The row is committed only when at least one field helper
        ' reports a change.
        log(BP002, "setDataRowCbInfo", "分娩情報DataTable反映処理 クリック Start")

        Dim rowSua As System.Data.DataRow = Nothing

        Dim OKFlg As Boolean = False
        Dim newRowFlg As Boolean = False

        Try
            '-------------------------------------------------------
            '登録モードチェック
            '-------------------------------------------------------
            If Not ExeMode = Enum_ExeMode.eEntry Then
                ' Outside entry mode nothing is written and the method still reports success.
                Return True
            End If

            '-------------------------------------------------------
            '更新するレコードを新規レコードに変える
            '-------------------------------------------------------
            If datCb.Rows.Count = 0 Then
                ' A new row gets its key columns and creation time here. It is not part of datCb
                ' until the InsertAt below.
                newRowFlg = True
                rowSua = datCb.NewRow()
                rowSua.BeginEdit()
                rowSua.Item("PATIENT_NO") = Me.PatientNo
                rowSua.Item("HSP_HISTORY_NO") = Me.HspHistoryNo
                rowSua.Item("CH_NO") = Me.ChNo
                rowSua.Item("NEW_REG_DT") = Now
            Else
                ' Only Rows(0) is read and updated. Any further rows in datCb are ignored.
                rowSua = datCb.Rows(0)
                rowSua.BeginEdit()
            End If

            ' These stamps are written inside the edit. If no field changes, CancelEdit rolls them
            ' back along with everything else.
            rowSua.Item("LASTUPDUSER_CD") = getLoginId()
            rowSua.Item("LASTUPD_DT") = Now

            ' Each helper is its own If, so every field is copied even after OKFlg becomes True.
            ' OKFlg ends True when any single helper returned True.
            If cliMENCOMMON.setDtTableField_BTMultiCombo(rowSua.Item("CB_DIV1"), Me.cmb002MEN100F010) Then OKFlg = True

            If cliMENCOMMON.setDtTableField_BTMultiCombo(rowSua.Item("CB_DIV2"), Me.cmb005MEN100F010) Then OKFlg = True

            If cliMENCOMMON.setDtTableField_BTMultiCombo(rowSua.Item("CB_DIV3"), Me.cmb008MEN100F010) Then OKFlg = True

            If cliMENCOMMON.setDtTableField_BTMultiCombo(rowSua.Item("CB_DIV4"), Me.cmb011MEN100F010) Then OKFlg = True

            If cliMENCOMMON.setDtTableField_BTDate(rowSua.Item("CB_DT"), Me.dte014MEN100F010) Then OKFlg = True

            If cliMENCOMMON.setDtTableField_TextInt(rowSua.Item("CB_AGE"), Me.lbl016MEN100F010.Text) Then OKFlg = True

            If cliMENCOMMON.setDtTableField_TextInt(rowSua.Item("CB_MONTH_AGE"), Me.lbl018MEN100F010.Text) Then OKFlg = True

            If cliMENCOMMON.setDtTableField_BTNumber(rowSua.Item("GESTATIONAL_WEEK_COUNT"), Me.num021MEN100F010) Then OKFlg = True

            If cliMENCOMMON.setDtTableField_BTNumber(rowSua.Item("GESTATIONAL_DAY_COUNT"), Me.num023MEN100F010) Then OKFlg = True

            If cliMENCOMMON.setDtTableField_Text(rowSua.Item("REMARKS"), Me.txt037MEN100F010.Text) Then OKFlg = True

            If cliMENCOMMON.setDtTableField_BTNumber(rowSua.Item("BLEEDING_VOLUME"), Me.num026MEN100F010) Then OKFlg = True

            If cliMENCOMMON.setDtTableField_BTMultiCombo(rowSua.Item("CAESAREAN_OPE_CD"), Me.cmb029MEN100F010) Then OKFlg = True

            If cliMENCOMMON.setDtTableField_Checked(rowSua.Item("PREMATURE_BIRTH"), Me.chk031MEN100F010.Checked) Then OKFlg = True

            If cliMENCOMMON.setDtTableField_Checked(rowSua.Item("MISCARRIAGE"), Me.chk032MEN100F010.Checked) Then OKFlg = True

            If cliMENCOMMON.setDtTableField_Checked(rowSua.Item("CB_CHK1"), Me.chk033MEN100F010.Checked) Then OKFlg = True

            If cliMENCOMMON.setDtTableField_Checked(rowSua.Item("CB_CHK2"), Me.chk034MEN100F010.Checked) Then OKFlg = True

            If cliMENCOMMON.setDtTableField_Checked(rowSua.Item("CB_CHK3"), Me.chk035MEN100F010.Checked) Then OKFlg = True

            If cliMENCOMMON.setDtTableField_BTNumber(rowSua.Item("CHD_COUNT"), Me.num041MEN100F010) Then OKFlg = True

            '変更がある場合
            '--------------------------------------------------------------
            '更新内容反映
            '--------------------------------------------------------------
            If OKFlg Then
                ' The stamps are set again just before EndEdit, so the committed row carries the
                ' time of the actual change.
                rowSua.Item("LASTUPDUSER_CD") = getLoginId()
                rowSua.Item("LASTUPD_DT") = Now
                rowSua.EndEdit()
            Else
                ' Rolling back the proposed values means an existing row without real changes
                ' keeps its row state.
                rowSua.CancelEdit()
            End If

            If newRowFlg Then
                ' A new row is placed at index 0 whether or not a change was detected. The next
                ' call then finds it at the Rows(0) branch.
                datCb.Rows.InsertAt(rowSua, 0)
            End If

            ' The method returns True on every normal path. Failures surface only as exceptions.
            Return True

        Catch ex As Exception
            Throw

        Finally
            rowSua = Nothing

            OKFlg = False
            newRowFlg = False

        End Try

    End Function

    '--------------------------------------------------------------------------------
    '  機能：Grid上下処理
    '  引数：aRowIndex1:入替え元の行 aRowIndex2:入替え先の行
    '  戻値：
    '  備考：
    '--------------------------------------------------------------------------------
    Private Sub chgUpDownGrid(ByVal aRowIndex1 As Integer, ByVal aRowIndex2 As Integer)
        ' Swaps the order of two grid rows by exchanging their CB_SERIAL_NO values and then
        ' re-sorting the view. The same exchange is applied to the datCbSb rows linked to each
        ' serial.
        log(BP002, "chgUpDownGrid", "グリッド上下入替え処理 クリック Start")

        'グリッドの行からデータビュー及びデータロウを取得する
        Dim dgvRow1 As DataGridViewRow = Nothing
        Dim dgvRow2 As DataGridViewRow = Nothing
        Dim drv1 As System.Data.DataRowView = Nothing
        Dim drv2 As System.Data.DataRowView = Nothing

        Dim dtRow1 As System.Data.DataRow = Nothing
        Dim dtRow2 As System.Data.DataRow = Nothing
        Dim dtView As System.Data.DataView = Nothing
        Dim rowsSerial1 As System.Data.DataRow() = Nothing
        Dim rowsSerial2 As System.Data.DataRow() = Nothing

        Try

            dgv050MEN100F010.Columns.Item(CONTROL_C01050MEN100F010).HeaderCell.SortGlyphDirection = SortOrder.Ascending

            dgvRow1 = dgv050MEN100F010.Rows(aRowIndex1)
            dgvRow2 = dgv050MEN100F010.Rows(aRowIndex2)

            drv1 = dgvRow1.DataBoundItem
            drv2 = dgvRow2.DataBoundItem

            dtRow1 = drv1.Row
            dtRow2 = drv2.Row

            ' The serials come from the grid's serial column, not from the bound DataRows.
            Dim lngSerial1 As Integer = CInt(dgv050MEN100F010.Rows(aRowIndex1).Cells(CONTROL_C01050MEN100F010).Value)
            Dim lngSerial2 As Integer = CInt(dgv050MEN100F010.Rows(aRowIndex2).Cells(CONTROL_C01050MEN100F010).Value)

            dtRow1.BeginEdit()
            dtRow2.BeginEdit()

            ' Example: if row 1 has serial 2 and row 2 has serial 3, row 1 becomes 3 and row 2
            ' becomes 2.
            dtRow1.Item("CB_SERIAL_NO") = lngSerial2
            dtRow2.Item("CB_SERIAL_NO") = lngSerial1

            dtRow1.EndEdit()
            dtRow2.EndEdit()

            dtView = datCbChild.DefaultView
            ' Sorting the DefaultView by serial makes the grid display the two rows in their new
            ' positions.
            dtView.Sort = "CB_SERIAL_NO"

            dgv050MEN100F010.Columns.Item(CONTROL_C01050MEN100F010).HeaderCell.SortGlyphDirection = SortOrder.Ascending

            ' The row that started at aRowIndex1 now carries lngSerial2. It is reselected, and
            ' pNowSerialNo follows it.
            Call srhSerialNo(lngSerial2, False, True)

            pNowSerialNo = lngSerial2

            Call cliMENCOMMON.dspUpDownButtonFace(dgv050MEN100F010, Me)

            ' Both selections are taken before any update. Selecting serial 2's rows after
            ' renumbering serial 1's rows would also catch the just-renamed rows and swap them
            ' back.
            rowsSerial1 = datCbSb.Select(CONST_SELECT_M_CbSb_KEY & lngSerial1)
            rowsSerial2 = datCbSb.Select(CONST_SELECT_M_CbSb_KEY & lngSerial2)

            ' dtRow1 and dtRow2 are reused as loop variables. The grid rows were already committed
            ' above.
            For Each dtRow1 In rowsSerial1
                dtRow1.BeginEdit()
                dtRow1.Item("CB_SERIAL_NO") = lngSerial2
                dtRow1.EndEdit()
            Next

            For Each dtRow2 In rowsSerial2
                dtRow2.BeginEdit()
                dtRow2.Item("CB_SERIAL_NO") = lngSerial1
                dtRow2.EndEdit()
            Next
        Catch ex As Exception
            Throw

        Finally
            dgvRow1 = Nothing
            dgvRow2 = Nothing

            drv1 = Nothing
            drv2 = Nothing

            dtRow1 = Nothing
            dtRow2 = Nothing
            dtView = Nothing
            rowsSerial1 = Nothing
            rowsSerial2 = Nothing
        End Try

    End Sub

    '--------------------------------------------------------------------------------
    '  機能：グリッドの上下ボタンクリック処理
    '  引数：aUpFlg:上下移動 True:上移動 False:下移動
    '  戻値：無し
    '  備考：
    '--------------------------------------------------------------------------------
    Private Sub GrdRowUpDownIndex(ByVal aUpFlg As Boolean)
        ' Moves the grid selection one row up or down from the row holding pNowSerialNo, after
        ' saving the current detail into that row.
        log(BP002, "GrdRowUpDownIndex", "グリッド上下移動処理 クリック Start")

        Dim intNowRowIdx As Integer
        Dim intJumpRowIdx As Integer

        Try
            intNowRowIdx = srhSerialNo(pNowSerialNo, True, True)

            ' Example: at index 2, up gives 1 and down gives 3.
            intJumpRowIdx = IIf(aUpFlg, intNowRowIdx - 1, intNowRowIdx + 1)

            ' The current detail is saved to its row before moving. If the save fails, the
            ' selection stays where it is.
            If Not setDataRow(intNowRowIdx) Then
                Exit Sub
            End If

            '行数上限、下限チェック
            If intJumpRowIdx >= 0 AndAlso _
               intJumpRowIdx < dgv050MEN100F010.RowCount Then

                dgv050MEN100F010.Rows(intJumpRowIdx).Cells(1).Selected = True
            End If

            Call dspDataRow()

        Catch ex As Exception
            Throw

        End Try

    End Sub

    '--------------------------------------------------------------------------------
    '  機能：新規行追加処理
    '  引数：なし
    '  戻値：なし
    '  備考：
    '--------------------------------------------------------------------------------
    Private Sub AddNewRow()
        ' Appends a blank child row with the next serial, or reuses a trailing blank row, and
        ' makes it the current row.
        log(BP002, "AddNewRow", "新規レコード追加処理 Start")

        Dim rowView As System.Data.DataRowView = Nothing
        Dim rowGrd As DataGridViewRow = Nothing
        Dim rowFind As DataRow = Nothing

        Dim maxNo As Integer = 0
        Dim rowIndex As Integer = 0

        Try
            '----------------------------------------------------------------
            '最終シリアルＮｏを求める
            '----------------------------------------------------------------
            If dgv050MEN100F010.Rows.Count = 0 Then
                maxNo = 0
            Else
                ' The last grid row is taken to hold the highest serial, which relies on the view
                ' being sorted by CB_SERIAL_NO.
                maxNo = CInt(dgv050MEN100F010.Rows(dgv050MEN100F010.Rows.Count - 1).Cells(CONTROL_C01050MEN100F010).Value)
            End If
            rowIndex = srhSerialNo(maxNo, True, True)

            ' When the search returns a negative index, a fresh row gets maxNo + 1. For an empty
            ' grid this gives serial 1.
            If rowIndex < 0 Then
                rowFind = datCbChild.NewRow()
                maxNo += 1  'シリアルＮｏ＋１
            Else
                '----------------------------------------------------------------
                'データ無し行は、行削除をする
                '----------------------------------------------------------------
                rowGrd = dgv050MEN100F010.Rows(rowIndex)

                rowView = rowGrd.DataBoundItem
                rowFind = rowView.Row

                ' A marker of "9" means the last row was added here and is still blank, so it is
                ' reused instead of stacking another empty row. Example: last serial 4 with marker
                ' "9" stays 4, while last serial 3 without it produces a new row 4.
                If rowFind.Item("AddCol4NewRow").ToString <> "9" Then
                    rowIndex = -1
                    rowFind = datCbChild.NewRow()
                    maxNo += 1  'シリアルＮｏ＋１
                Else
                    rowFind.BeginEdit()
                End If
            End If

            'レコード項目を設定
            rowFind.Item("CB_SERIAL_NO") = maxNo
            ' The marker lets the next call recognise this row as reusable.
            rowFind.Item("AddCol4NewRow") = "9"             '新規追加行印を設定

            If rowIndex < 0 Then
                ' A fresh row is added to datCbChild. A reused row was already in the table and
                ' only needs EndEdit.
                datCbChild.Rows.Add(rowFind)
            Else
                rowFind.EndEdit()
            End If

            'ボタン状態設定
            cliMENCOMMON.dspUpDownButtonFace(dgv050MEN100F010, Me)

            ' The new or reused row becomes current and is selected in the grid.
            Me.pNowSerialNo = maxNo
            srhSerialNo(pNowSerialNo, False, True)

        Catch ex As Exception
            Throw

        Finally
            rowView = Nothing
            rowGrd = Nothing
            rowFind = Nothing

            maxNo = 0
            rowIndex = 0

        End Try
    End Sub

    '--------------------------------------------------------------------------------
    '  機能：死産チェック状態による遷移先判断処理
    '  引数：なし
    '  戻値：なし
    '  備考：
    '--------------------------------------------------------------------------------
    Private Sub chkCbSbStatus()
        ' Reacts to the stillbirth checkbox. Checking it opens the sub-form. Unchecking asks for
        ' confirmation before the linked rows are deleted.
        log(BP002, "chkCbSbStatus", "死産チェック状態判断処理 Start")

        Try
            If chk081MEN100F010.Checked Then
                showCbSb()
            Else
                ' Button2 makes the second button the default, so pressing Enter keeps the data.
                If confMsg("Q0005", MessageBoxButtons.YesNo, _
                            MessageBoxDefaultButton.Button2, New String() {"死産情報を削除", Nothing}) = MsgBoxResult.Yes Then
                    delCbSbRow()
                Else
                    ' If the user declines, the box is checked again so it stays consistent with
                    ' the stillbirth data that remains.
                    chk081MEN100F010.Checked = True
                End If
            End If

        Catch ex As Exception
            Throw

        End Try

    End Sub

    '--------------------------------------------------------------------------------
    '  機能：死産画面の表示
    '  引数：なし
    '  戻値：なし
    '  備考：
    '--------------------------------------------------------------------------------
    Private Sub showCbSb()
        ' Opens MEN100F020 for the current child row. The child's data is passed in, along with
        ' any existing stillbirth record.
        log(BP002, "showCbSb", "死産情報表示処理 Start")

        ' These locals share names with the form's datCb and datCbSb tables and hide them inside
        ' this method.
        Dim datCb As datMTI_CB_CHILD_PLUS_OneRec
        Dim datCbSb As datMTI_CB_SB_OneRec
        Dim rows As DataRow() = Nothing

        Try
            datCb = New datMTI_CB_CHILD_PLUS_OneRec

            '分娩データの設定
            setCbChildInfo(datCb)

            ' The lookup uses datDispCbSb, keyed by the serial of the current child row.
            rows = datDispCbSb.Select(CONST_SELECT_M_CbSb_KEY & pNowSerialNo)

            If rows.Length = 0 Then
                ' With no matching record, the sub-form is opened with Nothing in place of
                ' stillbirth data.
                nextForm(New MEN100F020(ExeMode, PatientNo, HspHistoryNo, ChNo, datCb, Nothing))
            Else
                datCbSb = New datMTI_CB_SB_OneRec

                ' Only the first matching row is copied into the record passed to the sub-form.
                getCbSbRow(rows(0), datCbSb)

                nextForm(New MEN100F020(ExeMode, PatientNo, HspHistoryNo, ChNo, datCb, datCbSb))
            End If

        Catch ex As Exception
            Throw

        Finally
            rows = Nothing
            datCb = Nothing
            datCbSb = Nothing

        End Try
    End Sub

End Class
