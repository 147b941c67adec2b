' Copies the values edited in this form's input controls into the DataRow behind one row of the
' grid dgv001MEN050F010, then refreshes the grid. setDataRow acts only in entry mode, checks the
' row index, control validation and three form checks, and uses chkDataRow to skip rows with no
' change or with errors. It writes every field inside one row edit and commits only if a field
' helper reported a change; otherwise it cancels the edit. After a commit it passes the row's
' AddCol4NewRow marker to resetNewRow, which clears the marker columns on matching grid rows that
' already have OPE_DIV and OPE_DT. pFirstSelectValue is cleared only when setDataRow runs to its
' end.
Imports XCM.clsSysMst
Imports XCM.clsConst
Imports XCM.clsValueObject
Imports XCM.clsProperty
Imports XCM.clsCtlFnc
Imports XCM.clsComFnc
Imports XCM.clsFormEventList
Imports XCM.clsFormCtlList
Imports XCM.clsFormCtlCollection
Imports XCM.clsMenuToolBarList

Partial Public Class MEN050F010
    Inherits MEN000F040

#Region " クラス変数 "

    ' 変更前（選択前）の表示データ退避用
    ' 変更前（選択前）の表示データ退避用
    ' 変更前（選択前）の表示データ退避用
    ' 変更前（選択前）の選択値退避用
#End Region

#Region " コントロール宣言 "
#End Region

#Region " オリジナルデータグリッド反映処理 "
    ''' <summary>
    ''' データグリッド反映処理（オリジナル）
    ''' </summary>
    Private Function setDataRow(ByVal aRowIndex As Integer, _
                                   Optional ByVal aFocusSelect As Boolean = True) As Boolean

        Call log(logLevel.info, "setDataRow", "修正データグリッド反映処理 Start")

        ' The With Me block covers the whole method, so the leading dot refers to form members
        ' such as the grid and ExeMode.
        With Me

            '------------------------------------------------------------------------
            '追加・修正・削除行のデータグリッド反映処理
            '    動作モード＝入力モードの場合に処理
            '------------------------------------------------------------------------
            If .ExeMode <> Enum_ExeMode.eEntry Then
                ' Outside entry mode there is nothing to write back, and this counts as success,
                ' so callers carry on.
                Return True

            End If

            If .dgv001MEN050F010.Rows.Count = 0 Then
                ' An empty grid has no row to update, which is also treated as success.
                Return True

            End If

            If aRowIndex < 0 Then
                ' A negative index means no row is selected; this is reported as failure, unlike
                ' the two cases above.
                Return False
            End If

            ' データバインドのときにユーザー入力データを保持するために必要
            If Not .ValidateChildren() Then
                ' ValidateChildren returns False when a child control's validation is cancelled,
                ' and the row is then left untouched.
                Return False
            End If

            ' These three locals are cleared in the Finally block whether the method returns early
            ' or throws.
            Dim dgr As DataGridViewRow = Nothing
            Dim dgrv As DataRowView = Nothing
            Dim dr As DataRow = Nothing

            Try

                ' Becomes True as soon as any field helper reports a change; it decides between
                ' EndEdit and CancelEdit further down.
                Dim bolDataUpdateFlg As Boolean = False

                dgr = .dgv001MEN050F010.Rows(aRowIndex)

                ' The grid is data-bound, so each row's DataBoundItem is a DataRowView; its Row is
                ' the DataTable row that is edited.
                dgrv = CType(dgr.DataBoundItem, DataRowView)

                dr = dgrv.Row

                ' The three checks run in order and the first failure stops the method, so no
                ' field is written; these returns also skip the pFirstSelectValue reset.
                If chkRequiredTime() = False Then
                    Return False
                End If

                If chkOpeBeforeDay() = False Then
                    Return False
                End If

                If chkOpeAfterDay() = False Then
                    Return False
                End If

                '-----------------------------------------------------------
                '変更なし行なら、処理なし（正常終了）
                '-----------------------------------------------------------
                Select Case chkDataRow()
                    ' chkDataRow decides between this case, the error case and the default case.
                    Case chkDataRowMst.NoChange
                        'データグリッドチェック結果が「変更なし行」であれば
                        Return True

                    Case chkDataRowMst.Err
                        'データグリッドチェック結果が「エラーありの場合」、データの反映は行わない
                        ' エラーメッセージ表示
                        If getErrCount() <> 0 Then
                            ' The error form is shown only when getErrCount reports errors; either
                            ' way the method returns False without writing.
                            nextErrForm()
                        End If
                        Return False

                    ' Any other result falls through to the write-back below.
                    Case Else
                        ' 上記以外は続く反映処理に流れる

                End Select

                '-----------------------------------
                '列項目にデータを反映
                '-----------------------------------

                With dr

                    ' Every write below stays pending until EndEdit or CancelEdit.
                    .BeginEdit()

                    ' These three key columns are set without touching bolDataUpdateFlg, so if no
                    ' other field changes they are rolled back by CancelEdit.
                    .Item("PATIENT_NO") = Me.PatientNo
                    .Item("HSP_HISTORY_NO") = Me.HspHistoryNo
                    .Item("CH_NO") = Me.ChNo

                    ' Each setDtTableField_* helper takes the row field and a control or value;
                    ' its True result is treated as a change to that field.
                    If cliMENCOMMON.setDtTableField_Text(dr("OPE_NM"), txt011MEN050F010.Text) Then
                        bolDataUpdateFlg = True
                    End If

                    If cliMENCOMMON.setDtTableField_BTDate(dr("OPE_DT"), dte017MEN050F010) Then
                        bolDataUpdateFlg = True
                    End If

                    If cliMENCOMMON.setDtTableField_BTMask(dr("OPE_TIME"), msk018MEN050F010) Then
                        bolDataUpdateFlg = True
                    End If

                    If cliMENCOMMON.setDtTableField_BTDate(dr("END_DT"), dte020MEN050F010) Then
                        bolDataUpdateFlg = True
                    End If

                    If cliMENCOMMON.setDtTableField_BTMask(dr("END_TIME"), msk021MEN050F010) Then
                        bolDataUpdateFlg = True
                    End If

                    If cliMENCOMMON.setDtTableField_Text(dr("ICD9CM_CD"), cmb010MEN050F010.Text) Then
                        bolDataUpdateFlg = True
                    End If

                    ' When the operation division changes, its display name, short name, fixed
                    ' code and display order are copied from the selected row of cmb003MEN050F010.
                    If cliMENCOMMON.setDtTableField_BTMultiCombo(dr("OPE_DIV"), cmb003MEN050F010) Then
                        bolDataUpdateFlg = True

                        If cmb003MEN050F010.SelectedRowValue Is Nothing Then
                            ' With no selection, all four derived columns are set to DBNull so
                            ' they do not keep values from the earlier choice.
                            dr("OPE_DIV_NM") = DBNull.Value
                            dr("OPE_DIV_RNM") = DBNull.Value
                            dr("OPE_DIV_FIXED_CD") = DBNull.Value
                            dr("OPE_DIV_DSPORDER") = DBNull.Value
                        Else
                            dr("OPE_DIV_NM") = cmb003MEN050F010.SelectedRowValue("OPE_DIV_NM").ToString
                            dr("OPE_DIV_RNM") = cmb003MEN050F010.SelectedRowValue("OPE_DIV_RNM").ToString
                            dr("OPE_DIV_FIXED_CD") = cmb003MEN050F010.SelectedRowValue("FIXED_CD").ToString
                            ' Unlike the three lines above, DSPORDER is copied without ToString,
                            ' so it keeps the type held in the combo's row.
                            dr("OPE_DIV_DSPORDER") = cmb003MEN050F010.SelectedRowValue("DSPORDER")
                        End If

                    End If

                    If cliMENCOMMON.setDtTableField_BTMultiCombo(dr("PLAN_EMERGENCY_CD"), cmb006MEN050F010) Then
                        bolDataUpdateFlg = True
                    End If

                    If cliMENCOMMON.setDtTableField_BTMultiCombo(dr("ASA_PS_GRP_CD"), cmb033MEN050F010) Then
                        bolDataUpdateFlg = True
                    End If

                    If cliMENCOMMON.setDtTableField_BTMultiCombo(dr("ANESTHESIA_DIV1"), cmb036MEN050F010) Then
                        bolDataUpdateFlg = True
                        ' Same pattern as the operation division: a changed anesthesia code also
                        ' refreshes its name column, or nulls it when nothing is selected.
                        If cmb036MEN050F010.SelectedRowValue Is Nothing Then
                            dr("ANESTHESIA_NM") = DBNull.Value
                        Else
                            dr("ANESTHESIA_NM") = cmb036MEN050F010.SelectedRowValue("ANESTHESIA_NM").ToString
                        End If
                    End If

                    If cliMENCOMMON.setDtTableField_BTMultiCombo(dr("ANESTHESIA_DIV2"), cmb039MEN050F010) Then
                        bolDataUpdateFlg = True
                        If cmb039MEN050F010.SelectedRowValue Is Nothing Then
                            dr("ANESTHESIA_NM2") = DBNull.Value
                        Else
                            ' The second anesthesia combo reads the same ANESTHESIA_NM source
                            ' column but writes it to ANESTHESIA_NM2.
                            dr("ANESTHESIA_NM2") = cmb039MEN050F010.SelectedRowValue("ANESTHESIA_NM").ToString
                        End If
                    End If

                    If cliMENCOMMON.setDtTableField_Text(dr("SPT_DISEASE_ICD10_CD"), cmb057MEN050F010.Text) Then
                        bolDataUpdateFlg = True
                    End If

                    If cliMENCOMMON.setDtTableField_Text(dr("SPT_DISEASE_NM"), lbl058MEN050F010.Text) Then
                        bolDataUpdateFlg = True
                    End If

                    ' These three values come from form properties rather than controls; the
                    ' management number is converted to text for the integer helper.
                    If cliMENCOMMON.setDtTableField_Text(dr("SPT_DISEASE_OUTCOME_CD"), Me.pNowSptDiseaseOutcomeCd) Then
                        bolDataUpdateFlg = True
                    End If

                    If cliMENCOMMON.setDtTableField_Text(dr("SPT_DISEASE_MNG_DIV1"), Me.pNowSptDiseaseMngDiv) Then
                        bolDataUpdateFlg = True
                    End If

                    If cliMENCOMMON.setDtTableField_TextInt(dr("SPT_DISEASE_MNG_NO"), CStr(Me.pNowSptDiseaseMngNo)) Then
                        bolDataUpdateFlg = True
                    End If

                    ' The serial number comes from the selected disease row when there is one.
                    If cmb057MEN050F010.SelectedRowValue Is Nothing = False Then
                        If cliMENCOMMON.setDtTableField_TextInt(dr("SPT_DISEASE_SERIAL_NO"), CType(cmb057MEN050F010.SelectedRowValue("DISEASE_SERIAL_NO"), Integer?)) Then
                            bolDataUpdateFlg = True
                        End If
                    Else
                        ' This assignment does not set bolDataUpdateFlg, so if nothing else
                        ' changed the CancelEdit below reverts it.
                        dr("SPT_DISEASE_SERIAL_NO") = 0
                    End If

                    If cliMENCOMMON.setDtTableField_BTMultiCombo(dr("AFTER_OPE_CMPC_CHK"), cmb050MEN050F010) Then
                        bolDataUpdateFlg = True
                    End If

                    ' The count and part combos follow the same rule: a changed code also copies,
                    ' or nulls, its display column.
                    If cliMENCOMMON.setDtTableField_BTMultiCombo(dr("OPE_COUNT_CD"), cmb060MEN050F010) Then
                        bolDataUpdateFlg = True
                        If cmb060MEN050F010.SelectedRowValue Is Nothing Then
                            dr("OPE_COUNT") = DBNull.Value
                        Else
                            dr("OPE_COUNT") = cmb060MEN050F010.SelectedRowValue("OPE_COUNT").ToString
                        End If
                    End If

                    If cliMENCOMMON.setDtTableField_BTMultiCombo(dr("OPE_PART_CD"), cmb063MEN050F010) Then
                        bolDataUpdateFlg = True
                        If cmb063MEN050F010.SelectedRowValue Is Nothing Then
                            dr("OPE_PART") = DBNull.Value
                        Else
                            dr("OPE_PART") = cmb063MEN050F010.SelectedRowValue("OPE_PART").ToString
                        End If
                    End If

                    If cliMENCOMMON.setDtTableField_BTMultiCombo(dr("ASST_DIV1"), cmb066MEN050F010) Then
                        bolDataUpdateFlg = True
                    End If

                    If cliMENCOMMON.setDtTableField_BTMultiCombo(dr("ASST_DIV2"), cmb069MEN050F010) Then
                        bolDataUpdateFlg = True
                    End If

                    If cliMENCOMMON.setDtTableField_Text(dr("SCORE_CD"), txt014MEN050F010.Text) Then
                        bolDataUpdateFlg = True
                    End If

                    ' The numeric controls (bleeding, transfusion, pre- and post-operation days)
                    ' are written through the number helper.
                    If cliMENCOMMON.setDtTableField_BTNumber(dr("BLEEDING_VOLUME"), num044MEN050F010) Then
                        bolDataUpdateFlg = True
                    End If

                    If cliMENCOMMON.setDtTableField_BTNumber(dr("BLOOD_TRAN_VOLUME"), num047MEN050F010) Then
                        bolDataUpdateFlg = True
                    End If

                    If cliMENCOMMON.setDtTableField_BTNumber(dr("PRE_OPE_DAYS"), num053MEN050F010) Then
                        bolDataUpdateFlg = True
                    End If

                    If cliMENCOMMON.setDtTableField_BTNumber(dr("AFTER_OPE_DAYS"), num055MEN050F010) Then
                        bolDataUpdateFlg = True
                    End If

                    '　摘要欄
                    If cliMENCOMMON.setDtTableField_Text(dr("REMARKS1"), txt075MEN050F010.Text) Then
                        bolDataUpdateFlg = True
                    End If

                    '　摘要欄
                    If cliMENCOMMON.setDtTableField_BTNumber(dr("REMARKS2"), num077MEN050F010) Then
                        bolDataUpdateFlg = True
                    End If

                    '　手術所要時間
                    If cliMENCOMMON.setDtTableField_BTMask(dr("OPE_REQUIRED_TIME"), msk023MEN050F010) Then
                        ' The required time and anesthesia time come from masked inputs, like the
                        ' start and end times above.
                        bolDataUpdateFlg = True
                    End If

                    '　時間（麻酔)
                    If cliMENCOMMON.setDtTableField_BTMask(dr("ANESTHESIA_TIME"), msk042MEN050F010) Then
                        bolDataUpdateFlg = True
                    End If

                    'TIME_OUT実施フラグ
                    If cliMENCOMMON.setDtTableField_Checked(dr("TIME_OUT_FLG"), chk008MEN050F010.Checked) Then
                        bolDataUpdateFlg = True
                    End If

                    'OPE_AGE
                    If cliMENCOMMON.setDtTableField_Text(dr("OPE_AGE"), lbl025MEN050F010.Text) Then
                        ' The age values are taken from label text, so they are whatever the form
                        ' last displayed.
                        bolDataUpdateFlg = True
                    End If
                    'OPE_MONTH_AGE
                    If cliMENCOMMON.setDtTableField_Text(dr("OPE_MONTH_AGE"), lbl027MEN050F010.Text) Then
                        bolDataUpdateFlg = True
                    End If
                    'OPE_DAY_AGE
                    If cliMENCOMMON.setDtTableField_Text(dr("OPE_DAY_AGE"), lbl030MEN050F010.Text) Then
                        bolDataUpdateFlg = True
                    End If

                    ' L_GRP_CD
                    If cliMENCOMMON.setDtTableField_Text(dr("L_GRP_CD"), lbl079MEN050F010.Text) Then
                        ' The group, hospital operation and management codes below are also
                        ' written from labels.
                        bolDataUpdateFlg = True
                    End If

                    ' M_GRP_CD
                    If cliMENCOMMON.setDtTableField_Text(dr("M_GRP_CD"), lbl081MEN050F010.Text) Then
                        bolDataUpdateFlg = True
                    End If

                    ' DIGS3_GRP_CD
                    If cliMENCOMMON.setDtTableField_Text(dr("DIGS3_GRP_CD"), lbl083MEN050F010.Text) Then
                        bolDataUpdateFlg = True
                    End If

                    ' HSP_OPE_CD
                    If cliMENCOMMON.setDtTableField_Text(dr("HSP_OPE_CD"), lbl085MEN050F010.Text) Then
                        bolDataUpdateFlg = True
                    End If

                    ' MNG_DIV
                    If cliMENCOMMON.setDtTableField_Text(dr("MNG_DIV"), lbl087MEN050F010.Text) Then
                        bolDataUpdateFlg = True
                    End If

                    ' MNG_NO
                    If cliMENCOMMON.setDtTableField_Text(dr("MNG_NO"), lbl088MEN050F010.Text) Then
                        bolDataUpdateFlg = True
                    End If

                    'データに変更があった場合
                    If bolDataUpdateFlg = True Then

                        ' DBNull.ToString gives an empty string, so only rows whose marker is
                        ' exactly "9" get NEW_REG_DT; for example, a row with marker "9" gets
                        ' NEW_REG_DT, LASTUPDUSER_CD and LASTUPD_DT before EndEdit.
                        If dr("AddCol4NewRow").ToString = "9" Then
                            'レコードステータスが追加になる行の場合
                            .Item("NEW_REG_DT") = Now()
                        End If

                        ' The update user and time are stamped only when a field changed, so
                        ' unchanged rows keep their earlier audit values.
                        .Item("LASTUPDUSER_CD") = XCM.clsSysMst.getLoginId
                        .Item("LASTUPD_DT") = Now()

                        ' EndEdit commits the key columns and every changed field together;
                        ' resetNewRow then receives this row's marker, and an empty marker makes
                        ' it do nothing.
                        Call dr.EndEdit()

                        ' 新規行クリア処理
                        Call resetNewRow(dr("AddCol4NewRow").ToString)
                    Else
                        ' 変更がない場合は編集しない。
                        dr.CancelEdit()
                    End If

                    ' UpdDoctorRow and the grid refresh run after both the commit and the cancel
                    ' branch.
                    Call UpdDoctorRow()

                    'データグリッドを反映
                    Call sortDatMtiOpe(aFocusSelect)

                End With

            Catch

                ' The exception is rethrown unchanged; the Finally block still clears the
                ' references.
                Throw

            Finally

                dgr = Nothing
                dgrv = Nothing
                dr = Nothing

            End Try

            ' Reached only after a completed write-back or cancel, because every return inside the
            ' Try skips this line.
            pFirstSelectValue = String.Empty

        End With

        ' The non-entry-mode, empty-grid and unchanged-row paths also return True.
        Return True

    End Function
#End Region

#Region " オリジナル 新規行クリア処理 "
    ''' <summary>
    ''' 新規行クリア処理
    ''' </summary>
    ''' <param name="aNewRow">新規行</param>
    Private Sub resetNewRow(aNewRow As String)

        Call log(logLevel.info, "resetNewRow", "新規行クリア処理 Start")

        With Me

            ' An empty or null marker means the committed row was not new, so there is no marker
            ' to clear.
            If String.IsNullOrEmpty(aNewRow) Then
                Exit Sub
            End If

            Dim dgr As DataGridViewRow = Nothing
            Dim dgrv As DataRowView = Nothing
            Dim dr As DataRow = Nothing

            ' The loop reuses the dgr local, so the Finally block clears whatever row was last
            ' visited.
            Try

                '追加行をクリア
                For Each dgr In .dgv001MEN050F010.Rows

                    ' As in setDataRow, each grid row is assumed to be bound to a DataRowView.
                    dgrv = CType(dgr.DataBoundItem, DataRowView)
                    dr = dgrv.Row

                    ' Only rows carrying the same marker value are candidates; other new rows and
                    ' existing rows are skipped.
                    If dr("AddCol4NewRow").ToString <> aNewRow Then
                        Continue For
                    End If

                    ' A row keeps its marker until both operation division and operation date are
                    ' filled, so incomplete rows stay marked as new.
                    If String.IsNullOrEmpty(dr("OPE_DIV").ToString) Then
                        Continue For
                    End If

                    If String.IsNullOrEmpty(dr("OPE_DT").ToString) Then
                        Continue For
                    End If

                    With dr

                        .BeginEdit()

                        ' Clearing both marker columns makes the row no longer match "9" in
                        ' setDataRow, so NEW_REG_DT is not stamped on it again.
                        .Item("AddCol4NewRow") = DBNull.Value
                        .Item("AddCol4RowSeq") = DBNull.Value

                        .EndEdit()

                    End With

                Next

            Catch

                ' Exceptions are rethrown unchanged so that they reach setDataRow's caller.
                Throw

            Finally

                dgr = Nothing
                dgrv = Nothing
                dr = Nothing

            End Try

        End With

    End Sub
#End Region

End Class
