' Writes the values edited in the form's disease-entry controls back into the DataRow behind one
' grid row, and only in entry mode. setDataRow first runs its guard checks: form validation,
' confirmation prompts for death flags whose classification label is empty, and ChkLocalInput. It
' then lets chkDataRow decide whether the row changed, has errors or duplicates a key. On a
' change, each column goes through a cliMENCOMMON helper that reports whether it wrote a different
' value, and the row edit is committed or cancelled from those reports. After a commit the code
' stamps update columns and calls resetNewRow, and in either case it re-sorts through
' sortDatMtiDisease.
Option Explicit On

Imports XCM
Imports XCM.clsSysMst
Imports MEN.MEN000F010
Imports MEN.MEN000F040

Partial Public Class MEN040F010
    Inherits MEN000F040

    ''' <summary>
    ''' Returns True when the caller may move on: not in entry mode, an empty grid, no change, a
    ''' committed or cancelled edit, or a duplicate key the user accepted. Returns False to keep the
    ''' user on the row: a negative index, failed validation, a declined prompt, or a chkDataRow
    ''' error. aFocusSelect is only passed through to sortDatMtiDisease.
    ''' </summary>
    Private Function setDataRow(ByVal aRowIndex As Integer, Optional ByVal aFocusSelect As Boolean = True) As Boolean

        log(clsSysMst.logLevel.INFO, "setDataRow", "修正データグリッド反映処理 Start")

        'データグリッドの行が空の場合、終了
        If ExeMode <> Enum_ExeMode.eEntry Then Return True
        ' The order of these checks matters. With 0 grid rows, aRowIndex = -1 still returns True
        ' because the row count is tested first. With 3 rows, aRowIndex = -1 returns False.
        If dgv001MEN040F010.Rows.Count = 0 Then Return True
        If aRowIndex < 0 Then Return False

        ' ValidateChildren raises Validating on the child controls, and any handler that cancels
        ' stops the method before the row is touched.
        If Not Me.ValidateChildren() Then Return False

        Dim isChange As Boolean = False

        Dim grid1_row As DataGridViewRow = Nothing
        Dim drv1 As DataRowView = Nothing 'データビュー
        Dim dr1 As DataRow = Nothing 'データロー

        Try

            ' The grid is expected to be bound through a DataView, so DataBoundItem is a
            ' DataRowView and dr1 is the underlying DataRow that all later assignments edit.
            grid1_row = dgv001MEN040F010.Rows(aRowIndex)
            drv1 = DirectCast(grid1_row.DataBoundItem, DataRowView)
            dr1 = drv1.Row

            ' This fires when either death-disease checkbox (chk097 or chk101) is ticked while the
            ' death classification label lbl065 is empty. The prompt defaults to the second
            ' button, and any answer other than Yes abandons the save.
            If (chk097MEN040F010.Checked = True OrElse chk101MEN040F010.Checked = True) _
               AndAlso String.IsNullOrEmpty(lbl065MEN040F010.Text) Then
                If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, "死因分類コードが無い病名が死因になっています。登録", Nothing) <> MsgBoxResult.Yes Then
                    Return False
                End If
            End If       '外因死の要件追加
            ' This is the same confirmation for the death-cause checkbox chk098 when the label
            ' lbl087 is empty.
            If chk098MEN040F010.Checked = True And String.IsNullOrEmpty(lbl087MEN040F010.Text) Then
                If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, "死因分類コードが無い外因が死因になっています。登録", Nothing) <> MsgBoxResult.Yes Then
                    Return False
                End If
            End If
            'ローカル入力チェック処理
            If Not ChkLocalInput() Then
                ' False is returned whether or not errors were counted; nextErrForm is called only
                ' when ChkLocalInput left a non-zero error count.
                If getErrCount <> 0 Then
                    '入力エラーありならエラーフォームの次エラー処理
                    nextErrForm()
                End If
                Return False
            End If

            'データロー更新チェック・・・
            Select Case chkDataRow()

                ' Only this branch writes to the row. chkDataRow's verdict decides the branch,
                ' while isChange below tracks whether any helper actually altered a column.
                Case XCM.clsSysMst.GetDataRowCheckResult.eCHANGE

#If _DebugWriteFuncLog Then
                    log(clsSysMst.logLevel.INFO, "setDataRow", "データ変更あり ROW_INDEX[" & aRowIndex & "]")
#End If
                    With dr1

                        ' BeginEdit buffers every assignment in this block, so the CancelEdit
                        ' further down can roll all of them back as one unit.
                        .BeginEdit()

                        ' These three key columns are written on every pass but do not set
                        ' isChange, so they alone never cause a commit.
                        .Item("PATIENT_NO") = PatientNo
                        .Item("HSP_HISTORY_NO") = HspHistoryNo
                        .Item("CH_NO") = ChNo
                        ''病名
                        If cliMENCOMMON.setDtTableField_BTMultiCombo(.Item("DISEASE_DIV"), cmb003MEN040F010) Then
                            If cmb003MEN040F010.SelectedRowValue Is Nothing Then
                                .Item("DISEASE_DIV_NM") = DBNull.Value
                                .Item("DISEASE_DIV_RNM") = DBNull.Value
                                .Item("DISEASE_DIV_FIXED_CD") = DBNull.Value
                                .Item("DISEASE_DIV_DSPORDER") = DBNull.Value
                            Else
                                .Item("DISEASE_DIV_NM") = cmb003MEN040F010.SelectedRowValue.Item("DISEASE_DIV_NM").ToString
                                .Item("DISEASE_DIV_RNM") = cmb003MEN040F010.SelectedRowValue.Item("DISEASE_DIV_RNM").ToString
                                .Item("DISEASE_DIV_FIXED_CD") = cmb003MEN040F010.SelectedRowValue.Item("FIXED_CD").ToString
                                ' DSPORDER is copied as the raw object, while the other three
                                ' columns are converted with ToString.
                                .Item("DISEASE_DIV_DSPORDER") = cmb003MEN040F010.SelectedRowValue.Item("DSPORDER")
                            End If
                            isChange = True
                        End If

                        ''ICD10コード
                        If cliMENCOMMON.setDtTableField_Text(.Item("ICD10_CD"), cmb013MEN040F010.Text) Then isChange = True
                        ''ICD9コード
                        If cliMENCOMMON.setDtTableField_Text(.Item("ICD9_CD"), cmb015MEN040F010.Text) Then isChange = True
                        ''病名
                        If cliMENCOMMON.setDtTableField_Text(.Item("DISEASE"), txt016MEN040F010.Text) Then isChange = True
                        ''転帰
                        If cliMENCOMMON.setDtTableField_BTMultiCombo(.Item("DISEASE_OUTCOME_CD"), cmb019MEN040F010) Then
                            ' The outcome combo follows the same pattern but has no display-order
                            ' column.
                            If cmb019MEN040F010.SelectedRowValue Is Nothing Then
                                .Item("DISEASE_OUTCOME_NM") = DBNull.Value
                                .Item("DISEASE_OUTCOME_RNM") = DBNull.Value
                                .Item("DISEASE_OUTCOME_FIXED_CD") = DBNull.Value
                            Else
                                .Item("DISEASE_OUTCOME_NM") = cmb019MEN040F010.SelectedRowValue.Item("DISEASE_OUTCOME_NM").ToString
                                .Item("DISEASE_OUTCOME_RNM") = cmb019MEN040F010.SelectedRowValue.Item("DISEASE_OUTCOME_RNM").ToString
                                .Item("DISEASE_OUTCOME_FIXED_CD") = cmb019MEN040F010.SelectedRowValue.Item("FIXED_CD").ToString
                            End If
                            isChange = True
                        End If

                        ''形態コード
                        If cliMENCOMMON.setDtTableField_BTMultiCombo(.Item("ICDO_FORM_CD"), cmb042MEN040F010) Then isChange = True
                        ''形態分類コード
                        If cliMENCOMMON.setDtTableField_BTMultiCombo(.Item("ICDO_FORM_6DIGS_CD"), cmb044MEN040F010) Then isChange = True
                        ''死因分類コード
                        If cliMENCOMMON.setDtTableField_BTMultiCombo(.Item("CAUSE_GRP_CD"), cmb049MEN040F010) Then isChange = True
                        ''死因４分類コード
                        If cliMENCOMMON.setDtTableField_BTMultiCombo(.Item("CAUSE_4DIGS_CD"), cmb051MEN040F010) Then isChange = True
                        ''がん登録ステータス
                        If cliMENCOMMON.setDtTableField_BTMultiCombo(.Item("CNR_REG_STATUS_CD"), cmb108MEN040F010) Then
                            If cmb108MEN040F010.SelectedRowValue Is Nothing Then
                                .Item("CNR_REG_STATUS_NM") = DBNull.Value
                                .Item("CNR_REG_STATUS_RNM") = DBNull.Value
                                .Item("CNR_REG_STATUS_FIXED_CD") = DBNull.Value
                            Else
                                ' The source columns on the status combo row are REG_STATUS_NM and
                                ' REG_STATUS_RNM, without the CNR_ prefix that the target columns
                                ' carry.
                                .Item("CNR_REG_STATUS_NM") = cmb108MEN040F010.SelectedRowValue.Item("REG_STATUS_NM").ToString
                                .Item("CNR_REG_STATUS_RNM") = cmb108MEN040F010.SelectedRowValue.Item("REG_STATUS_RNM").ToString
                                .Item("CNR_REG_STATUS_FIXED_CD") = cmb108MEN040F010.SelectedRowValue.Item("FIXED_CD").ToString
                            End If
                            isChange = True
                        End If
                        ''原発複数コード
                        If cliMENCOMMON.setDtTableField_Text(.Item("PLURAL_GRP_CD"), txt022MEN040F010.Text) Then isChange = True
                        ' The remarks fields are plain text copies, and each one can set isChange
                        ' on its own.
                        If cliMENCOMMON.setDtTableField_Text(.Item("REMARKS1"), txt104MEN040F010.Text) Then isChange = True
                        If cliMENCOMMON.setDtTableField_Text(.Item("REMARKS2"), txt106MEN040F010.Text) Then isChange = True
                        ''診断形態
                        If cliMENCOMMON.setDtTableField_Text(.Item("ICDO_FORM_NM"), txt043MEN040F010.Text) Then isChange = True
                        ''組織番号
                        If cliMENCOMMON.setDtTableField_Text(.Item("SPECIMEN_NO"), txt047MEN040F010.Text) Then isChange = True
                        ''死因分類
                        If cliMENCOMMON.setDtTableField_Text(.Item("CAUSE_GRP_NM"), txt050MEN040F010.Text) Then isChange = True
                        ''死因分類
                        If cliMENCOMMON.setDtTableField_Text(.Item("CAUSE_4GRP_NM"), txt052MEN040F010.Text) Then isChange = True

                        '院内がん登録　疑い病名
                        If cliMENCOMMON.setDtTableField_Checked(.Item("HSP_CHANCE_DISEASE_FLG"), chk005MEN040F010.Checked) Then
                            ' Each flag column has a matching _DSP column that holds
                            ' pCHECKBOX_TRUE or pCHECKBOX_FALSE for the grid. The display column
                            ' is rewritten only when the flag itself changed, which keeps the pair
                            ' in step.
                            If chk005MEN040F010.Checked Then
                                .Item("HSP_CHANCE_DISEASE_FLG_DSP") = pCHECKBOX_TRUE
                            Else
                                .Item("HSP_CHANCE_DISEASE_FLG_DSP") = pCHECKBOX_FALSE
                            End If
                            isChange = True
                        End If

                        ' This is the same flag-plus-display pattern, applied to the first medical
                        ' research flag.
                        If cliMENCOMMON.setDtTableField_Checked(.Item("DISEASE_MED_RES_FLG1"), chk007MEN040F010.Checked) Then
                            If chk007MEN040F010.Checked Then
                                .Item("DISEASE_MED_RES_FLG1_DSP") = pCHECKBOX_TRUE
                            Else
                                .Item("DISEASE_MED_RES_FLG1_DSP") = pCHECKBOX_FALSE
                            End If
                            isChange = True
                        End If

                        ' This is the same pattern for the second medical research flag.
                        If cliMENCOMMON.setDtTableField_Checked(.Item("DISEASE_MED_RES_FLG2"), chk008MEN040F010.Checked) Then
                            If chk008MEN040F010.Checked Then
                                .Item("DISEASE_MED_RES_FLG2_DSP") = pCHECKBOX_TRUE
                            Else
                                .Item("DISEASE_MED_RES_FLG2_DSP") = pCHECKBOX_FALSE
                            End If
                            isChange = True
                        End If

                        ' This is the same pattern for the in-hospital disease flag.
                        If cliMENCOMMON.setDtTableField_Checked(.Item("HSP_DISEASE_FLG"), chk010MEN040F010.Checked) Then
                            If chk010MEN040F010.Checked Then
                                .Item("HSP_DISEASE_FLG_DSP") = pCHECKBOX_TRUE
                            Else
                                .Item("HSP_DISEASE_FLG_DSP") = pCHECKBOX_FALSE
                            End If
                            isChange = True
                        End If

                        ' This is the same pattern for the after-hospital disease flag.
                        If cliMENCOMMON.setDtTableField_Checked(.Item("AFTER_HSP_DISEASE_FLG"), chk011MEN040F010.Checked) Then
                            If chk011MEN040F010.Checked Then
                                .Item("AFTER_HSP_DISEASE_FLG_DSP") = pCHECKBOX_TRUE
                            Else
                                .Item("AFTER_HSP_DISEASE_FLG_DSP") = pCHECKBOX_FALSE
                            End If
                            isChange = True
                        End If

                        '死亡病名
                        If cliMENCOMMON.setDtTableField_Checked(.Item("DEATH_DISEASE_FLG"), chk097MEN040F010.Checked) Then
                            ' The death disease flag is the same checkbox that triggered the first
                            ' confirmation prompt above.
                            If chk097MEN040F010.Checked Then
                                .Item("DEATH_DISEASE_FLG_DSP") = pCHECKBOX_TRUE
                            Else
                                .Item("DEATH_DISEASE_FLG_DSP") = pCHECKBOX_FALSE
                            End If
                            isChange = True
                        End If

                        '死因該当項目
                        If cliMENCOMMON.setDtTableField_Checked(.Item("DEATH_CAUSE_FLG"), chk098MEN040F010.Checked) Then
                            ' The death cause flag is the same checkbox that triggered the second
                            ' confirmation prompt.
                            If chk098MEN040F010.Checked Then
                                .Item("DEATH_CAUSE_FLG_DSP") = pCHECKBOX_TRUE
                            Else
                                .Item("DEATH_CAUSE_FLG_DSP") = pCHECKBOX_FALSE
                            End If
                            isChange = True
                        End If


                        '直接死亡病名
                        If cliMENCOMMON.setDtTableField_Checked(.Item("DIRECT_DEATH_DISEASE_FLG"), chk101MEN040F010.Checked) Then
                            ' The direct death disease flag is the other checkbox tested in the
                            ' first prompt.
                            If chk101MEN040F010.Checked Then
                                .Item("DIRECT_DEATH_DISEASE_FLG_DSP") = pCHECKBOX_TRUE
                            Else
                                .Item("DIRECT_DEATH_DISEASE_FLG_DSP") = pCHECKBOX_FALSE
                            End If
                            isChange = True
                        End If

                        '診断日
                        If cliMENCOMMON.setDtTableField_BTDate(.Item("DIAGNOSIS_DT"), dte024MEN040F010) Then isChange = True
                        '発生日 
                        If cliMENCOMMON.setDtTableField_BTDate(.Item("ONSET_DT"), dte026MEN040F010) Then isChange = True
                        '終了日
                        If cliMENCOMMON.setDtTableField_BTDate(.Item("END_DT"), dte028MEN040F010) Then isChange = True
                        ' The registration extract date goes through the same date-control helper
                        ' as the three dates above it.
                        If cliMENCOMMON.setDtTableField_BTDate(.Item("CNR_REG_EXTRACT_DT"), dte111MEN040F010) Then isChange = True

                        ''大分類
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("L_GRP_CD"), lbl057MEN040F010.Text) Then isChange = True
                        ''中分類
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("M_GRP_CD"), lbl059MEN040F010.Text) Then isChange = True
                        ''小分類
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("S_GRP_CD"), lbl061MEN040F010.Text) Then isChange = True
                        ''３００分類
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("GRP300_CD"), lbl063MEN040F010.Text) Then isChange = True
                        ''Ａ分類
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("A_GRP_CD"), lbl067MEN040F010.Text) Then isChange = True
                        ''Ｂ分類
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("B_GRP_CD"), lbl069MEN040F010.Text) Then isChange = True
                        ''Ｃ分類
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("C_GRP_CD"), lbl071MEN040F010.Text) Then isChange = True
                        ''ICD9大分類
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("ICD9_L_GRP_CD"), lbl074MEN040F010.Text) Then isChange = True
                        ''ICD9中分類
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("ICD9_M_GRP_CD"), lbl076MEN040F010.Text) Then isChange = True
                        ' These are the three ICD9 auxiliary classification codes, each taken from
                        ' its own label.
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("ICD9_ASST_GRP1_CD"), lbl078MEN040F010.Text) Then isChange = True
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("ICD9_ASST_GRP2_CD"), lbl079MEN040F010.Text) Then isChange = True
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("ICD9_ASST_GRP3_CD"), lbl080MEN040F010.Text) Then isChange = True

                        ''死因分類
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("DEATH_GRP_CD"), lbl065MEN040F010.Text) Then isChange = True

                        ''院内基準病名コード
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("HSP_DISEASE_CD"), lbl089MEN040F010.Text) Then isChange = True
                        ''PJ11067 DPC施行病名一覧表出力機能追加対応
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("DISEASE_MNG_DIV"), lbl091MEN040F010.Text) Then isChange = True
                        ' These management division and number columns are paired: disease first,
                        ' then the ICD-O form.
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("DISEASE_MNG_NO"), lbl092MEN040F010.Text) Then isChange = True
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("ICDO_MNG_DIV"), lbl094MEN040F010.Text) Then isChange = True
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("ICDO_MNG_NO"), lbl095MEN040F010.Text) Then isChange = True

                        '死因大分類コード
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("CAUSE_L_GRP_CD"), lbl084MEN040F010.Text) Then isChange = True
                        '死因大分類
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("CAUSE_L_GRP_NM"), lbl085MEN040F010.Text) Then isChange = True

                        '原死因区分コード
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("CAUSE_DEATH_GRP_CD"), lbl087MEN040F010.Text) Then isChange = True
                        ' This value comes from the form field pCause_4Grp_Ptn, not from a
                        ' control.
                        If cliMENCOMMON.setDtTableField_Text(dr1.Item("CAUSE_4GRP_PTN"), pCause_4Grp_Ptn) Then isChange = True

                        ' If no helper reported a difference, the edit is cancelled so that the
                        ' unconditional key writes above do not mark the row as modified.
                        If isChange Then
                            ' Rows whose AddCol4NewRow holds "9" get a registration timestamp on
                            ' their first real change. Rows with any other marker keep their
                            ' existing NEW_REG_DT.
                            If .Item("AddCol4NewRow").ToString = "9" Then
                                .Item("NEW_REG_DT") = Now
                            End If
                            ' The last-update user and time are stamped only on the commit path,
                            ' inside the same edit as the field values.
                            .Item("LASTUPDUSER_CD") = clsSysMst.getLoginId
                            .Item("LASTUPD_DT") = Now
                            .EndEdit()
                            '新規入力行を更新
                            resetNewRow(.Item("AddCol4NewRow").ToString)
                        Else
                            ' This discards every buffered assignment, including PATIENT_NO,
                            ' HSP_HISTORY_NO and CH_NO.
                            .CancelEdit()
                        End If

                    End With

                    ' The re-sort and the clearing of pFirstSelectValue run after both the commit
                    ' and the cancel, but only within the eCHANGE branch.
                    sortDatMtiDisease(aFocusSelect)
                    pFirstSelectValue = String.Empty

                ' No column is written here, and execution falls through to return True.
                Case XCM.clsSysMst.GetDataRowCheckResult.eNO_CHANGE
#If _DebugWriteFuncLog Then
                    log(clsSysMst.logLevel.INFO, "setDataRow", "データ変更なし ROW_INDEX[" & aRowIndex.ToString & "]")
#End If

                ' An eERROR verdict always blocks leaving the row. The move to the next error form
                ' happens only when errors were actually counted.
                Case XCM.clsSysMst.GetDataRowCheckResult.eERROR
                    If getErrCount <> 0 Then
                        '入力エラーありならエラーフォームの次エラー処理
                        nextErrForm()
                    End If
                    Return False

                ' Answering Yes falls out of the Select and returns True without writing the row,
                ' while answering No returns False.
                Case XCM.clsSysMst.GetDataRowCheckResult.ePK_DUPLICATED
                    If confMsg("Q0016", vbYesNo, vbExclamation) = MsgBoxResult.Yes Then
                    Else
                        Return False
                    End If

            End Select

        Catch ex As Exception
            ' The bare Throw rethrows the exception with its original stack trace, and the Finally
            ' block still runs first.
            Throw
        Finally
            ' Clearing the locals drops the references to the grid row and the data row on every
            ' exit path, including the early returns.
            grid1_row = Nothing
            drv1 = Nothing
            dr1 = Nothing
        End Try

        ' This line is reached after eCHANGE, eNO_CHANGE, an accepted duplicate key, or any other
        ' verdict that no Case handles.
        Return True

    End Function


End Class
