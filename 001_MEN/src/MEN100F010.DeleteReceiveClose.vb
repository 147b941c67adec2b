' Handles this form's function keys, Enter key, child-screen results and close for a grid of
' records bound to data rows. F5 deletes the grid's current row after a prompt. F7 passes the row
' found for pNowSerialNo to setDataRow and then refreshes the display. F8 redisplays the current
' row after a prompt. Each of these, and Enter on the grid, ends with setInitialFocusChildren.
' rcvData updates datDispCbSb and chk081 from the child screen's result, and ClosedProc disposes
' the tables and resets form state unless the close was cancelled.
Imports XCM.clsSysMst

Partial Public Class MEN100F010
    Inherits MEN000F040


#Region "定数・変数定義"

    '===============================================================================
    '　変数宣言
    '===============================================================================

    '■データセット
    ' 分娩情報ＢＣＰテーブル
    ' 分娩情報ＢＣＰ子供テーブル
    ' 受精卵検査ＢＣＰテーブル

    ' マジックナンバー禁止

    ' 新規レコード作成判定用変数

    '選択項目の初期設定用変数


    '表示制御フラグ

    '現在表示中の値を保持して表示の切り替わりの判定に使用する

#End Region

    Public Overrides Function FuncDeleteProc() As Boolean
        log(logLevel.Info, "FuncDeleteProc", "Ｆ５キー押下 Start")
        Dim dr As DataRow
        Dim drv As DataRowView
        Dim gridRow As DataGridViewRow = Nothing
        drv = Nothing
        dr = Nothing
        Try
            gridRow = dgv050MEN100F010.CurrentRow
            ' With no current row there is nothing to delete, so it returns False without
            ' prompting.
            If gridRow Is Nothing Then
                Return False
            End If
            ' Button2 makes No the default answer, so pressing Enter on the dialog does not
            ' delete.
            If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, New String() {"削除", Nothing}) = MsgBoxResult.Yes Then
                drv = CType(gridRow.DataBoundItem, DataRowView)
                dr = drv.Row
                With dgv050MEN100F010
                    ' Deleting the last of several rows first moves the selection up a row. For
                    ' example, with 3 rows and the cursor on index 2, cell 1 of index 1 is
                    ' selected before the delete, so the grid still has a valid current row.
                    If .CurrentCell.RowIndex = .Rows.Count - 1 AndAlso .Rows.Count <> 1 Then
                        .Rows(dgv050MEN100F010.Rows.Count - 2).Cells(1).Selected = True
                    End If
                End With
                dr.Delete()
                ' If the delete empties the grid, a blank row is added first, so dspDataRow always
                ' has a row to show.
                If dgv050MEN100F010.Rows.Count = 0 Then
                    AddNewRow()
                    dspDataRow()
                Else
                    dspDataRow()
                End If
            End If
            setInitialFocusChildren()
            ' Returns True only after a confirmed delete; on No, dr is still Nothing, so the
            ' result is False.
            Return dr IsNot Nothing
        Catch ex As Exception
            Throw
        Finally
            gridRow = Nothing
            drv = Nothing
            dr = Nothing
        End Try
    End Function

    Public Overrides Function FuncExecProc() As Boolean
        log(logLevel.Info, "FuncExecProc", "Ｆ７キー押下 Start")
        Try
            ' If setDataRow returns False, the method stops here without refreshing the buttons or
            ' display.
            If Not setDataRow(srhSerialNo(pNowSerialNo, True, True)) Then Return False
            cliMENCOMMON.dspUpDownButtonFace(dgv050MEN100F010, Me)
            dspDataRow()
            setInitialFocusChildren()
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Overrides Function FuncCancelProc() As Boolean
        log(logLevel.Info, "FuncCancelProc", "Ｆ８キー押下 Start")
        Try
            ' On No, the edited values stay on screen; focus is reset either way.
            If confMsg("Q0001", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, New String() {"修正内容を取消します。", Nothing}) = MsgBoxResult.Yes Then dspDataRow()
            setInitialFocusChildren()
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Overrides Sub rcvData(ByVal ret As XCM.frmBase.Enum_FormReturn, ByVal de As DictionaryEntry)
        log(logLevel.Info, "rcvData", "子画面処理後の処理 start")
        Dim newRow As DataRow
        Try
            Dim key As String = de.Key.ToString()
            If key = CONST_SHOW_CBSB_PARAM_STRING Then
                ' In reference mode the returned result is ignored, and Exit Sub also skips
                ' MyBase.rcvData.
                If ExeMode = MEN000F010.Enum_ExeMode.eReference Then
                    Exit Sub
                End If
                If ret = XCM.frmBase.Enum_FormReturn.eOK Then
                    ' delCbSbRow runs before any row is added, so the returned record replaces
                    ' what it removes. A Nothing value leaves no row and unchecks chk081.
                    delCbSbRow()
                    If de.Value IsNot Nothing Then
                        newRow = datDispCbSb.NewRow()
                        setCbSbRow(newRow, CType(de.Value, XSP.datMTI_CB_SB_OneRec))
                        datDispCbSb.Rows.Add(newRow)
                    Else
                        chk081MEN100F010.Checked = False
                    End If
                Else
                    ' When the child screen is not confirmed, chk081 is cleared only if
                    ' datDispCbSb has no row for the current serial number.
                    If datDispCbSb.Select(CONST_SELECT_M_CbSb_KEY & CStr(pNowSerialNo)).Length = 0 Then chk081MEN100F010.Checked = False
                End If
            ElseIf key = CST_SHOW_XSP080F010_ID Then
                cmb002MEN100F010.Focus()
            End If
            ' Base handling runs after the form-specific step for every key except the
            ' reference-mode exit.
            MyBase.rcvData(ret, de)
        Catch ex As Exception
            Throw
        Finally
            newRow = Nothing
        End Try
    End Sub

    Public Overrides Function EnterProc() As Boolean
        log(logLevel.Info, "EnterProc", "ＥＮＴＥＲキー押下処理 Start")
        Try
            ' Only grid focus is handled here; any other focused control falls through to the base
            ' EnterProc.
            Select Case True
                Case dgv050MEN100F010.Focused
                    selGridView()
                    setInitialFocusChildren()
                    Return True
            End Select
            Return MyBase.EnterProc()
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
        ' A cancelled close leaves every resource in place, because the form stays open.
        If Not bCancel Then
            Try
                If cliMEN010F060 IsNot Nothing Then cliMEN010F060.Dispose()
                If datCb IsNot Nothing Then datCb.Dispose()
                If datCbChild IsNot Nothing Then datCbChild.Dispose()
                If datCbSb IsNot Nothing Then datCbSb.Dispose()
                If datDispCbSb IsNot Nothing Then datDispCbSb.Dispose()
                MyBase.ClosedProc(bCancel)
            Catch ex As Exception
                ' Errors during disposal are reported through ErrorProc instead of being rethrown,
                ' and the Finally block still clears all fields.
                ErrorProc(ex, True)
            Finally
                cliMEN010F060 = Nothing
                cliMENCOMMON = Nothing
                cliGridStyle = Nothing
                datCb = Nothing
                datCbChild = Nothing
                datCbSb = Nothing
                datDispCbSb = Nothing
                pNowSerialNo = 0
                pCHECKBOX_TRUE = Nothing
                pCHECKBOX_FALSE = Nothing
                pNewRecordFlg = False
                pFirstSelectValue = Nothing
                pNowDispRowFlg = False
                pNowChdCbTime = Nothing
                pNowNewbornNo = Nothing
                pNowChdPatientNo = Nothing
                pNowNewbornStature = Nothing
                pNowNewbornWeight = Nothing
                pNowChdRemarks = Nothing
            End Try
        End If
    End Sub

End Class
