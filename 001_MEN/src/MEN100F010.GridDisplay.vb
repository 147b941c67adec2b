' Moves one row at a time between the grid dgv050MEN100F010 and the detail controls beside it, and
' finds grid rows by serial number. dspDataRow copies the grid's current DataRow into the controls
' and records its serial number in pNowSerialNo. That serial number then filters datCbSb into
' datDispCbSb. setDataRow works the other way, only in entry mode: it validates the controls, asks
' chkDataRow whether anything changed, and writes only the changed fields back inside a
' BeginEdit/EndEdit pair. srhSerialNo scans the grid for a serial number and can select and scroll
' to the match.
Option Explicit On

Imports XCM
Imports XSP

Partial Public Class MEN100F010
    Inherits MEN000F040

#Region "定数宣言"

#End Region

#Region "プロパティ設定"

#End Region

#Region "コントロール名称定数定義"
#End Region

#Region "モジュール共通変数宣言"

#End Region

#Region "データ表示"
    ''' <summary>
    ''' データ表示処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub dspDataRow()
        ' Runs whenever the detail area must show the grid's current row; every value comes from
        ' the bound DataRow, not from the grid cells.
        log(clsSysMst.logLevel.DEBUG, "dspDataRow", "修正表示処理 Start")
        Dim dsp As clsCom = Nothing

        Dim dgvRow As DataGridViewRow = Nothing
        Dim dgvRowView As DataRowView = Nothing
        Dim datRow As DataRow = Nothing

        Try
            dsp = New clsCom

            'データグリッドのカレント行のデータがない場合は、表示はしない
            dgvRow = dgv050MEN100F010.CurrentRow
            ' With no current row (for example an empty grid) the method leaves before the display
            ' flag is raised; the Finally block still runs and only clears references.
            If dgvRow Is Nothing Then
                Exit Sub
            End If

            ' The grid is bound to a DataTable, so the bound item is a DataRowView and Row is the
            ' underlying DataRow that setDataRow later edits.
            dgvRowView = dgvRow.DataBoundItem
            datRow = dgvRowView.Row

            ' pNowSerialNo is kept after this method ends; it is appended to the filter at the end
            ' of this method to pick this row's entries from datCbSb.
            pNowSerialNo = datRow("CB_SERIAL_NO")
            ' The flag is True only while the controls are being filled; the Finally block turns
            ' it off again even when an exception is rethrown.
            pNowDispRowFlg = True  '<-表示フラグON

            dsp.setComboValue(cmb052MEN100F010, datRow("GENDER_CD").ToString) '性別コード
            ' DBNull is tested first because CDate cannot convert DBNull; a null date clears the
            ' date control instead.
            If IsDBNull(datRow("CHD_CB_DT")) Then
                dte056MEN100F010.DateValue = Nothing '分娩日
            Else
                dte056MEN100F010.DateValue = CDate(datRow("CHD_CB_DT"))  '分娩日
            End If

            If IsDBNull(datRow("CHD_CB_TIME")) Then
                msk057MEN100F010.Text = String.Empty '時刻
            Else
                ' With Option Strict off, the Object from the row is converted to String
                ' implicitly; a DBNull here would fail, hence the test above.
                msk057MEN100F010.Text = datRow("CHD_CB_TIME") '時刻
            End If
            dsp.setComboValue(cmb059MEN100F010, datRow("CHD_BLOODTYPE_CD").ToString) '血液型
            dsp.setComboValue(cmb061MEN100F010, datRow("CHD_RH_CD").ToString) 'Rh因子
            If IsDBNull(datRow("NEWBORN_NO")) Then
                txt064MEN100F010.Text = Nothing '整理 No.
            Else
                txt064MEN100F010.Text = datRow("NEWBORN_NO") '整理 No.
            End If
            If IsDBNull(datRow("CHD_PATIENT_NO")) Then
                msk066MEN100F010.Text = Nothing '母体 No.
            Else
                msk066MEN100F010.Text = datRow("CHD_PATIENT_NO") '母体 No.
            End If
            If IsDBNull(datRow("NEWBORN_STATURE")) Then
                num068MEN100F010.Text = Nothing  '身長
            Else
                num068MEN100F010.Text = datRow("NEWBORN_STATURE") '身長
            End If
            If IsDBNull(datRow("NEWBORN_WEIGHT")) Then
                num071MEN100F010.Text = Nothing  '体重
            Else
                num071MEN100F010.Text = datRow("NEWBORN_WEIGHT") '体重
            End If
            dsp.setComboValue(cmb074MEN100F010, datRow("APGARSCORE_1MIN").ToString) 'Apgar Score (1 min)
            dsp.setComboValue(cmb077MEN100F010, datRow("APGARSCORE_5MIN").ToString) 'Apgar Score (5 min)
            ' The check boxes take the raw column value through getCheckBoxValue with no DBNull
            ' test here, so that helper decides what a null means.
            chk079MEN100F010.Checked = cliMENCOMMON.getCheckBoxValue(datRow("IMMATURE"))   '未熟児
            chk080MEN100F010.Checked = cliMENCOMMON.getCheckBoxValue(datRow("DEFORMITY"))   '奇形
            chk081MEN100F010.Checked = cliMENCOMMON.getCheckBoxValue(datRow("STILLBIRTH")) '死産
            chk083MEN100F010.Checked = cliMENCOMMON.getCheckBoxValue(datRow("CHD_CB_CHK1")) '論文項目①
            chk084MEN100F010.Checked = cliMENCOMMON.getCheckBoxValue(datRow("CHD_CB_CHK2")) '論文項目②
            chk085MEN100F010.Checked = cliMENCOMMON.getCheckBoxValue(datRow("CHD_CB_CHK3")) '論文項目③
            chk086MEN100F010.Checked = cliMENCOMMON.getCheckBoxValue(datRow("CHD_CB_CHK4")) '予備①
            chk087MEN100F010.Checked = cliMENCOMMON.getCheckBoxValue(datRow("CHD_CB_CHK5")) '予備②

            ' The four ...PTN combos use the same setComboValue path as the other codes; ToString
            ' turns a DBNull into an empty string.
            dsp.setComboValue(cmb089MEN100F010, datRow("CB_PTN1").ToString) '分娩時の状況１
            dsp.setComboValue(cmb092MEN100F010, datRow("CB_PTN2").ToString) '分娩時の状況２
            dsp.setComboValue(cmb095MEN100F010, datRow("CB_PTN3").ToString) '分娩時の状況３
            dsp.setComboValue(cmb098MEN100F010, datRow("CB_PTN4").ToString) '分娩時の状況４

            If IsDBNull(datRow("CHD_REMARKS")) Then
                txt101MEN100F010.Text = Nothing  '備考
            Else
                txt101MEN100F010.Text = datRow("CHD_REMARKS")  '備考
            End If

            '出生数
            num041MEN100F010.Text = getCbChildCnt()

            '児汗 (表示用)
            datDispCbSb.Rows.Clear()
            ' The old rows are cleared before the refill. The filter is the constant followed
            ' directly by the serial number: if pNowSerialNo is 3, only datCbSb rows matching that
            ' key with value 3 are copied into datDispCbSb.
            datDispCbSb = dsp.getTableFromRows(datDispCbSb, datCbSb.Select(CONST_SELECT_M_CbSb_KEY & pNowSerialNo))

            ' Only entry mode refreshes the up/down buttons and prepares the previous-row copy;
            ' other modes only display.
            If ExeMode = Enum_ExeMode.eEntry Then
                cliMENCOMMON.dspUpDownButtonFace(dgv050MEN100F010, Me)   '伝達ボタン表示

                '空白行選択時は 前行コピー処理を実施
                If datRow("AddCol4NewRow").ToString = "9" Then
                    ' A row whose AddCol4NewRow is "9" is the blank row. The date text it shows
                    ' after the fill is kept in pFirstSelectValue as the starting value for
                    ' copying the previous row.
                    pFirstSelectValue = dte056MEN100F010.Text

                Else
                    ' For a normal row pFirstSelectValue is emptied, so no stale value from an
                    ' earlier blank row is reused.
                    pFirstSelectValue = String.Empty

                End If
            End If

        Catch ex As Exception
            ' Rethrows unchanged so the caller sees the original exception; the Finally block
            ' still runs.
            Throw

        Finally
            pNowDispRowFlg = False '<-表示フラグOFF
            dsp = Nothing

            dgvRow = Nothing
            dgvRowView = Nothing
            datRow = Nothing

        End Try

    End Sub

#End Region

#Region "各機能処理"
    ''' <summary>
    ''' 連番をもとに、データグリッドの該当行を探す
    ''' </summary>
    ''' <param name="aSerialNo">取得する連番</param>
    ''' <param name="aMvFlg">カーソル移動フラグ : True の時は、移動しない</param>
    ''' <param name="aDisplayScroll">データグリッドのスクロール可能</param>
    ''' <returns>見つかった行。見つからない場合は -1</returns>
    ''' <remarks></remarks>
    Private Function srhSerialNo(ByVal aSerialNo As Integer,
                          Optional ByVal aMvFlg As Boolean = False,
                          Optional ByVal aDisplayScroll As Boolean = True) As Integer
        ' Returns the grid index of the first row whose serial-number column equals aSerialNo, or
        ' -1.
        log(clsSysMst.logLevel.DEBUG, "srhSerialNo", "連番を探しカレントにする Start")


        Dim intRowCnt As Integer = 0
        Dim intRtn As Integer = -1

        Try
            ' The scan goes top to bottom and stops at the first match, so with duplicate serial
            ' numbers in rows 2 and 5 the result is 2.
            For intRowCnt = 0 To dgv050MEN100F010.Rows.Count - 1

                ' The cell value is an Object and is compared with the Integer under Option Strict
                ' off, so a numeric cell holding 7 matches an aSerialNo of 7.
                If dgv050MEN100F010.Rows(intRowCnt).Cells(CONTROL_C01050MEN100F010).Value = aSerialNo Then
                    ' With aMvFlg True the search only reports the index and leaves selection and
                    ' scrolling untouched.
                    If aMvFlg = False Then
                        dgv050MEN100F010.Rows(intRowCnt).Selected = True
                        ' Column 1 is the cell that gets selected on the matched row, not column
                        ' 0.
                        dgv050MEN100F010.Rows(intRowCnt).Cells(1).Selected = True

                        If aDisplayScroll Then
                            ' Puts the matched row at the top of the visible area; with
                            ' aDisplayScroll False the view keeps its position.
                            dgv050MEN100F010.FirstDisplayedScrollingRowIndex = intRowCnt
                        End If

                        dgv050MEN100F010.Refresh()

                    End If

                    intRtn = intRowCnt
                    Exit For
                End If

            Next
        Catch ex As Exception
            Throw

        Finally
            intRowCnt = Nothing
        End Try

        ' Stays -1 when the grid is empty or no row matches, because intRtn is assigned only on a
        ' match.
        Return intRtn

    End Function

    ''' <summary>
    ''' データグリッドの行データを反映
    ''' </summary>
    ''' <param name="aRowIndex">反映する行のインデックス</param>
    ''' <returns>反映成否</returns>
    ''' <remarks></remarks>
    Private Function setDataRow(ByVal aRowIndex As Integer) As Boolean
        ' Writes the detail controls back into grid row aRowIndex. True lets the caller go on;
        ' False means the user must stay on the current input.
        log(clsSysMst.logLevel.DEBUG, "setDataRow", "修正データグリッド反映処理 Start")
        Dim dgvRow As DataGridViewRow = Nothing
        Dim dgvRowView As DataRowView = Nothing
        Dim datRow As DataRow = Nothing

        Dim intChkFlg As String
        Dim blnEditFlg As Boolean

        Try
            '登録モード以外は処理を行わない
            If Not (ExeMode = Enum_ExeMode.eEntry) Then

                Return True
            End If

            'データグリッドがない時も処理を行わない
            If dgv050MEN100F010.Rows.Count = 0 Then

                Return True
            End If


            ' A negative index has no row, so it fails instead of indexing Rows with it.
            If aRowIndex < 0 Then

                Return False
            End If

            '子画面を終了 --------------------------------------------
            '正しい値が入力されているか
            If Not ValidateChildren() Then
                Return False
            End If


            'データ更新
            blnEditFlg = False
            dgvRow = dgv050MEN100F010.Rows(aRowIndex)
            dgvRowView = CType(dgvRow.DataBoundItem, DataRowView)
            datRow = dgvRowView.Row

            'データ更新が無い場合、編集前データを表示する
            intChkFlg = chkDataRow()
            Select Case intChkFlg
                Case MsgBoxResult.No       ' 入力エラーがあった場合
                    '入力エラー箇所に移動する
                    If getErrCount() <> 0 Then nextErrForm()
                    Return False
                ' Nothing is written and the datCbSb refresh further down is skipped; the method
                ' ends with True.
                Case MsgBoxResult.Cancel           ' データ更新が無い場合


                Case MsgBoxResult.Yes ' データ更新がある場合

                    If getErrCount() <> 0 Then
                        '入力エラー箇所に移動する
                        nextErrForm()

                        Return False
                    End If


                    '分娩日時チェック
                    If dte014MEN100F010.DateValue <> System.DateTime.MinValue _
                       And dte056MEN100F010.DateValue <> System.DateTime.MinValue Then
                        If dte014MEN100F010.DateValue <> dte056MEN100F010.DateValue _
                           And dte014MEN100F010.DateValue.AddDays(1) <> dte056MEN100F010.DateValue Then

                            ' Answering No returns False before BeginEdit, so the row is left
                            ' exactly as it was.
                            If confMsg("Q0001", MessageBoxButtons.YesNo, "児分娩日が分娩日または分娩日＋１日と違います。このまま登録して", Nothing) = MsgBoxResult.No Then
                                Return False
                            End If
                        End If
                    End If

                    ' Until EndEdit or CancelEdit the new values stay proposed, which lets the
                    ' whole set be discarded at once further down.
                    datRow.BeginEdit()

                    ' These three keys are written every time but do not set blnEditFlg. If
                    ' nothing else changed, CancelEdit reverts them along with the rest.
                    datRow("PATIENT_NO") = PatientNo        '患者No
                    datRow("HSP_HISTORY_NO") = HspHistoryNo	'入院履歴No
                    datRow("CH_NO") = ChNo                  '子連番

                    ' Each setDtTableField helper returns True when it wrote a value into the
                    ' column; for code combos the matching name column is then refreshed from the
                    ' label next to the combo.
                    If cliMENCOMMON.setDtTableField_BTMultiCombo(datRow("GENDER_CD"), cmb052MEN100F010) Then
                        datRow("GENDER_NM") = lbl053MEN100F010.Text
                        blnEditFlg = True
                    End If
                    ' Date, mask, text and number fields need no display column, so only
                    ' blnEditFlg is raised.
                    If cliMENCOMMON.setDtTableField_BTDate(datRow("CHD_CB_DT"), dte056MEN100F010) Then blnEditFlg = True
                    If cliMENCOMMON.setDtTableField_BTMask(datRow("CHD_CB_TIME"), msk057MEN100F010) Then blnEditFlg = True

                    If cliMENCOMMON.setDtTableField_BTMultiCombo(datRow("CHD_BLOODTYPE_CD"), cmb059MEN100F010) Then
                        datRow("CHD_BLOODTYPE_NM") = lbl060MEN100F010.Text
                        blnEditFlg = True
                    End If
                    If cliMENCOMMON.setDtTableField_BTMultiCombo(datRow("CHD_RH_CD"), cmb061MEN100F010) Then
                        datRow("CHD_RH_NM") = lbl062MEN100F010.Text
                        blnEditFlg = True
                    End If
                    If cliMENCOMMON.setDtTableField_Text(datRow("NEWBORN_NO"), txt064MEN100F010.Text) Then blnEditFlg = True
                    If cliMENCOMMON.setDtTableField_Text(datRow("CHD_PATIENT_NO"), msk066MEN100F010.Text) Then blnEditFlg = True
                    If cliMENCOMMON.setDtTableField_BTNumber(datRow("NEWBORN_STATURE"), num068MEN100F010) Then blnEditFlg = True
                    If cliMENCOMMON.setDtTableField_BTNumber(datRow("NEWBORN_WEIGHT"), num071MEN100F010) Then blnEditFlg = True
                    ' The APGARSCORE1 column follows the label beside the combo; an empty label
                    ' stores DBNull rather than an empty string.
                    If cliMENCOMMON.setDtTableField_BTMultiCombo(datRow("APGARSCORE_1MIN"), cmb074MEN100F010) Then

                        '未選択の場合、ヌルを格納します。
                        If Not String.IsNullOrEmpty(lbl075MEN100F010.Text) Then
                            datRow("APGARSCORE1") = lbl075MEN100F010.Text
                        Else
                            datRow("APGARSCORE1") = DBNull.Value
                        End If

                        blnEditFlg = True
                    End If
                    ' Same rule as the 1-minute score, written to APGARSCORE5 from
                    ' lbl078MEN100F010.
                    If cliMENCOMMON.setDtTableField_BTMultiCombo(datRow("APGARSCORE_5MIN"), cmb077MEN100F010) Then

                        '未選択の場合、ヌルを格納します。
                        If Not String.IsNullOrEmpty(lbl078MEN100F010.Text) Then
                            datRow("APGARSCORE5") = lbl078MEN100F010.Text
                        Else
                            datRow("APGARSCORE5") = DBNull.Value
                        End If

                        blnEditFlg = True
                    End If
                    ' Each check column has a _DSP partner that gets pCHECKBOX_TRUE or
                    ' pCHECKBOX_FALSE to match the box, so the two columns always change together.
                    If cliMENCOMMON.setDtTableField_Checked(datRow("IMMATURE"), chk079MEN100F010.Checked) Then
                        If chk079MEN100F010.Checked Then
                            datRow("IMMATURE_DSP") = pCHECKBOX_TRUE
                        Else
                            datRow("IMMATURE_DSP") = pCHECKBOX_FALSE
                        End If
                        blnEditFlg = True
                    End If
                    If cliMENCOMMON.setDtTableField_Checked(datRow("DEFORMITY"), chk080MEN100F010.Checked) Then
                        If chk080MEN100F010.Checked Then
                            datRow("DEFORMITY_DSP") = pCHECKBOX_TRUE
                        Else
                            datRow("DEFORMITY_DSP") = pCHECKBOX_FALSE
                        End If
                        blnEditFlg = True
                    End If
                    If cliMENCOMMON.setDtTableField_Checked(datRow("STILLBIRTH"), chk081MEN100F010.Checked) Then
                        If chk081MEN100F010.Checked Then
                            datRow("STILLBIRTH_DSP") = pCHECKBOX_TRUE
                        Else
                            datRow("STILLBIRTH_DSP") = pCHECKBOX_FALSE
                        End If
                        blnEditFlg = True
                    End If
                    If cliMENCOMMON.setDtTableField_Checked(datRow("CHD_CB_CHK1"), chk083MEN100F010.Checked) Then
                        If chk083MEN100F010.Checked Then
                            datRow("CHD_CB_CHK1_DSP") = pCHECKBOX_TRUE
                        Else
                            datRow("CHD_CB_CHK1_DSP") = pCHECKBOX_FALSE
                        End If
                        blnEditFlg = True
                    End If
                    If cliMENCOMMON.setDtTableField_Checked(datRow("CHD_CB_CHK2"), chk084MEN100F010.Checked) Then
                        If chk084MEN100F010.Checked Then
                            datRow("CHD_CB_CHK2_DSP") = pCHECKBOX_TRUE
                        Else
                            datRow("CHD_CB_CHK2_DSP") = pCHECKBOX_FALSE
                        End If
                        blnEditFlg = True
                    End If
                    If cliMENCOMMON.setDtTableField_Checked(datRow("CHD_CB_CHK3"), chk085MEN100F010.Checked) Then
                        If chk085MEN100F010.Checked Then
                            datRow("CHD_CB_CHK3_DSP") = pCHECKBOX_TRUE
                        Else
                            datRow("CHD_CB_CHK3_DSP") = pCHECKBOX_FALSE
                        End If
                        blnEditFlg = True
                    End If
                    If cliMENCOMMON.setDtTableField_Checked(datRow("CHD_CB_CHK4"), chk086MEN100F010.Checked) Then
                        If chk086MEN100F010.Checked Then
                            datRow("CHD_CB_CHK4_DSP") = pCHECKBOX_TRUE
                        Else
                            datRow("CHD_CB_CHK4_DSP") = pCHECKBOX_FALSE
                        End If
                        blnEditFlg = True
                    End If
                    If cliMENCOMMON.setDtTableField_Checked(datRow("CHD_CB_CHK5"), chk087MEN100F010.Checked) Then
                        If chk087MEN100F010.Checked Then
                            datRow("CHD_CB_CHK5_DSP") = pCHECKBOX_TRUE
                        Else
                            datRow("CHD_CB_CHK5_DSP") = pCHECKBOX_FALSE
                        End If
                        blnEditFlg = True
                    End If
                    ' The four ...PTN codes refresh their CB_PTN_NM1 to CB_PTN_NM4 names from the
                    ' adjacent labels, in the same way as the other combos.
                    If cliMENCOMMON.setDtTableField_BTMultiCombo(datRow("CB_PTN1"), cmb089MEN100F010) Then
                        datRow("CB_PTN_NM1") = lbl090MEN100F010.Text
                        blnEditFlg = True
                    End If
                    If cliMENCOMMON.setDtTableField_BTMultiCombo(datRow("CB_PTN2"), cmb092MEN100F010) Then
                        datRow("CB_PTN_NM2") = lbl093MEN100F010.Text
                        blnEditFlg = True
                    End If
                    If cliMENCOMMON.setDtTableField_BTMultiCombo(datRow("CB_PTN3"), cmb095MEN100F010) Then
                        datRow("CB_PTN_NM3") = lbl096MEN100F010.Text
                        blnEditFlg = True
                    End If
                    If cliMENCOMMON.setDtTableField_BTMultiCombo(datRow("CB_PTN4"), cmb098MEN100F010) Then
                        datRow("CB_PTN_NM4") = lbl099MEN100F010.Text
                        blnEditFlg = True
                    End If
                    If cliMENCOMMON.setDtTableField_Text(datRow("CHD_REMARKS"), txt101MEN100F010.Text) Then blnEditFlg = True '備考

                    ' Only a row with at least one changed field is committed and stamped with the
                    ' login ID and the current local time.
                    If blnEditFlg Then
                        ' A null weight becomes 0 only when the row is being saved, so unedited
                        ' rows keep their DBNull.
                        If IsDBNull(datRow("NEWBORN_WEIGHT")) Then datRow("NEWBORN_WEIGHT") = 0 '体重
                        datRow("LASTUPDUSER_CD") = clsSysMst.getLoginId()               '最終更新者コード
                        datRow("LASTUPD_DT") = Now                                       '最終更新日時
                        datRow.EndEdit()

                        '新行フラグ更新を行い、前行コピーの対象とする
                        resetNewRow(datRow("AddCol4NewRow").ToString)
                    Else
                        ' Discards every proposed value, including the three key columns set
                        ' above.
                        datRow.CancelEdit()
                    End If

                    '児汗再取得
                    updCbSb()

                ' Results other than Yes, No and Cancel skip all writes and fall through to the
                ' final True.
                Case Else
            End Select


        Catch ex As Exception
            ' Rethrows unchanged; the Finally block only clears the local references.
            Throw

        Finally
            intChkFlg = Nothing
            dgvRow = Nothing
            dgvRowView = Nothing
            datRow = Nothing

        End Try


        ' Reached after Cancel, after a successful write, and for any unlisted chkDataRow result.
        Return True
    End Function

#End Region

End Class
