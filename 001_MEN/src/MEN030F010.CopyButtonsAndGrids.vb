' Event handlers for the MEN030F010 form. The copy buttons fill combos and text boxes from
' ChRecPrevious, the most recent department history record, after the user answers Yes to a
' confirmation. The two grid double-click handlers read a serial number from the selected row and
' pass it to FuncCommonTransit to open a detail screen. The registration status combo keeps a
' baseline index and text in intOldRegStatusIndex and strOldRegStatusCd, set on Enter, DropDown
' and SelectedIndexChanged. DropDownClosed and Validated compare against that baseline and call
' judgeRegPersonSet only when the value differs. Every handler sends exceptions to ErrorProc(ex,
' True).
Imports XCM.clsSysMst
Imports XSP
Imports XCM.clsComFnc
Imports XCM.clsVBExtention

Partial Public Class MEN030F010
    Inherits MEN000F040

#Region "定数"
#End Region

#Region "変数"
#End Region

#Region "コントロールイベント"
    ''' <summary>
    ''' 感染症複写ボタンクリック時
    ''' </summary>
    Private Sub btn155MEN030F010_Click(sender As Object, e As EventArgs) _
        Handles btn155MEN030F010.Click

        log(logLevel._Debug, "btn155MEN030F010_Click", "感染症複写ボタンクリック時 Start")
        'データの設定
        Dim oCom As clsCom = Nothing
        Try
            ' AndAlso short-circuits, so the confirmation is shown only when a previous record
            ' exists. With no record, or when the user answers No, nothing is copied, but the
            ' focus code below still runs.
            If Not ChRecPrevious Is Nothing AndAlso confMsg("Q0005", MessageBoxButtons.YesNo, "直近の科歴から情報を取得", Nothing) = MsgBoxResult.Yes Then
                oCom = New clsCom
                ' The six infection combos map in order to INFECTION1 through INFECTION6 of the
                ' previous record.
                oCom.setComboValue(cmb157MEN030F010, ChRecPrevious.INFECTION1)
                oCom.setComboValue(cmb160MEN030F010, ChRecPrevious.INFECTION2)
                oCom.setComboValue(cmb163MEN030F010, ChRecPrevious.INFECTION3)
                oCom.setComboValue(cmb166MEN030F010, ChRecPrevious.INFECTION4)
                oCom.setComboValue(cmb169MEN030F010, ChRecPrevious.INFECTION5)
                oCom.setComboValue(cmb172MEN030F010, ChRecPrevious.INFECTION6)
                ' Other infections is free text, so it is assigned to Text directly instead of
                ' going through setComboValue.
                txt175MEN030F010.Text = ChRecPrevious.OTHER_INFECTION
            End If

            'フォーカス設定
            If True = cmb157MEN030F010.CanFocus Then
                cmb157MEN030F010.Focus()
            ElseIf True = cmb160MEN030F010.CanFocus Then
                cmb160MEN030F010.Focus()
            ElseIf True = cmb163MEN030F010.CanFocus Then
                cmb163MEN030F010.Focus()
            ElseIf True = cmb166MEN030F010.CanFocus Then
                cmb166MEN030F010.Focus()
            ElseIf True = cmb169MEN030F010.CanFocus Then
                cmb169MEN030F010.Focus()
            ElseIf True = cmb172MEN030F010.CanFocus Then
                cmb172MEN030F010.Focus()
            Else
                txt175MEN030F010.Focus()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            ' Clearing oCom in Finally runs whether the copy happened, was declined or threw.
            oCom = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' アレルギー複写ボタンクリック時
    ''' </summary>
    Private Sub btn178MEN030F010_Click(sender As Object, e As EventArgs) _
        Handles btn178MEN030F010.Click

        log(logLevel._Debug, "btn178MEN030F010_Click", "アレルギー複写ボタンクリック時 Start")
        '直近の科歴から情報を取得
        Dim oCom As clsCom = Nothing
        Try
            ' Same confirm-then-copy pattern as the infection button, applied to the six allergy
            ' combos and the other-allergy text box.
            If Not ChRecPrevious Is Nothing AndAlso confMsg("Q0005", MessageBoxButtons.YesNo, "直近の科歴から情報を取得", Nothing) = MsgBoxResult.Yes Then
                oCom = New clsCom
                oCom.setComboValue(cmb180MEN030F010, ChRecPrevious.ALLERGY1)
                oCom.setComboValue(cmb183MEN030F010, ChRecPrevious.ALLERGY2)
                oCom.setComboValue(cmb186MEN030F010, ChRecPrevious.ALLERGY3)
                oCom.setComboValue(cmb189MEN030F010, ChRecPrevious.ALLERGY4)
                oCom.setComboValue(cmb192MEN030F010, ChRecPrevious.ALLERGY5)
                oCom.setComboValue(cmb195MEN030F010, ChRecPrevious.ALLERGY6)
                txt198MEN030F010.Text = ChRecPrevious.OTHER_ALLERGY
            End If

            ' Unlike the infection handler, focus goes straight to the first allergy combo without
            ' a CanFocus check.
            cmb180MEN030F010.Focus()

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            oCom = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 現職複写ボタンクリック時
    ''' </summary>
    Private Sub btn200MEN030F010_Click(sender As Object, e As EventArgs) _
        Handles btn200MEN030F010.Click

        log(logLevel._Debug, "btn200MEN030F010_Click", "現職複写ボタンクリック時 Start")
        'データの設定
        Dim oCom As clsCom = Nothing
        Try
            If Not ChRecPrevious Is Nothing AndAlso confMsg("Q0005", MessageBoxButtons.YesNo, "直近の科歴から情報を取得", Nothing) = MsgBoxResult.Yes Then
                oCom = New clsCom
                ' Only one combo is filled, from the current job code of the previous record.
                oCom.setComboValue(cmb202MEN030F010, ChRecPrevious.CURRENT_JOB_CD)
            End If

            cmb202MEN030F010.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            oCom = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 既職複写ボタンクリック時
    ''' </summary>
    Private Sub btn204MEN030F010_Click(sender As Object, e As EventArgs) _
        Handles btn204MEN030F010.Click

        log(logLevel._Debug, "btn204MEN030F010_Click", "既職複写ボタンクリック時 Start")
        'データの設定
        Dim oCom As clsCom = Nothing
        Try
            If Not ChRecPrevious Is Nothing AndAlso confMsg("Q0005", MessageBoxButtons.YesNo, "直近の科歴から情報を取得", Nothing) = MsgBoxResult.Yes Then
                oCom = New clsCom
                ' Only one combo is filled, from the past job code of the previous record.
                oCom.setComboValue(cmb206MEN030F010, ChRecPrevious.PAST_JOB_CD)
            End If

            cmb206MEN030F010.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            oCom = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 保険複写ボタンクリック時
    ''' </summary>
    Private Sub btn208MEN030F010_Click(sender As Object, e As EventArgs) _
        Handles btn208MEN030F010.Click

        log(logLevel._Debug, "btn208MEN030F010_Click", "保険複写ボタンクリック時 Start")
        'データの設定
        Dim oCom As clsCom = Nothing
        Try
            If Not ChRecPrevious Is Nothing AndAlso confMsg("Q0005", MessageBoxButtons.YesNo, "直近の科歴から情報を取得", Nothing) = MsgBoxResult.Yes Then
                oCom = New clsCom
                ' Three insurance code combos are filled in order from INSURANCE_CD1 through
                ' INSURANCE_CD3.
                oCom.setComboValue(cmb210MEN030F010, ChRecPrevious.INSURANCE_CD1)
                oCom.setComboValue(cmb213MEN030F010, ChRecPrevious.INSURANCE_CD2)
                oCom.setComboValue(cmb216MEN030F010, ChRecPrevious.INSURANCE_CD3)
            End If

            cmb210MEN030F010.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            oCom = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 病名情報グリッドダブルクリック時
    ''' </summary>
    Private Sub dgv236MEN030F010_DoubleClick(sender As Object, e As EventArgs) _
        Handles dgv236MEN030F010.DoubleClick

        log(logLevel._Debug, "dgv236MEN030F010_DoubleClick", "病名情報グリッドダブルクリック時 Start")
        ' intId stays 0 when no row is selected, so the transit is still called, with 0.
        Dim intId As Integer = 0
        Try
            ' The wait cursor covers the transit call. Finally restores the default cursor even if
            ' the transit throws.
            Me.Cursor = Cursors.WaitCursor

            If Not dgv236MEN030F010.SelectedRows Is Nothing Then
                Dim dgvr As DataGridViewRow
                ' Each selected row overwrites intId, so with several rows selected the last row
                ' enumerated decides the value. A non-numeric serial number gives 0 rather than an
                ' earlier row's value.
                For Each dgvr In dgv236MEN030F010.SelectedRows
                    If Integer.TryParse(dgvr.Cells(CST_DISEASE_SERIAL_NO).Value.ToString, intId) = False Then
                        intId = 0
                    End If
                Next
            End If

            '画面Xを起動
            FuncCommonTransit(Enum_Transit.eDisease, intId)


        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' 手術情報グリッドダブルクリック時
    ''' </summary>
    Private Sub dgv237MEN030F010_DoubleClick(sender As Object, e As EventArgs) _
        Handles dgv237MEN030F010.DoubleClick

        log(logLevel._Debug, "dgv237MEN030F010_DoubleClick", "手術情報グリッドダブルクリック時 Start")
        ' Same pattern as the disease grid, but it reads CST_OPE_SERIAL_NO and transits to the
        ' operation screen.
        Dim intId As Integer = 0
        Try
            Me.Cursor = Cursors.WaitCursor

            If Not dgv237MEN030F010.SelectedRows Is Nothing Then
                Dim dgvr As DataGridViewRow
                ' With multiple selection, the last enumerated row's operation serial number wins.
                ' A value that fails to parse gives 0.
                For Each dgvr In dgv237MEN030F010.SelectedRows
                    If Integer.TryParse(dgvr.Cells(CST_OPE_SERIAL_NO).Value.ToString, intId) = False Then
                        intId = 0
                    End If
                Next
            End If

            '画面Xを起動
            FuncCommonTransit(Enum_Transit.eOperation, intId)


        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' 登録状況コンボドロップダウン開始時
    ''' </summary>
    Private Sub cmb240MEN030F010_DropDown(sender As Object, e As EventArgs) _
        Handles cmb240MEN030F010.DropDown
        log(logLevel._MiddleCategory, System.Reflection.MethodBase.GetCurrentMethod().Name, "登録状況コンボドロップダウン開始時 Start")
        Try
            ' The index at the moment the list opens becomes the baseline that DropDownClosed
            ' compares against.
            intOldRegStatusIndex = cmb240MEN030F010.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 登録状況コンボドロップダウン終了時
    ''' </summary>
    Private Sub cmb240MEN030F010_DropDownClosed(sender As Object, e As EventArgs) _
        Handles cmb240MEN030F010.DropDownClosed
        log(logLevel._MiddleCategory, System.Reflection.MethodBase.GetCurrentMethod().Name, "登録状況コンボドロップダウン終了時 Start")
        Try
            ' judgeRegPersonSet runs only when the index differs from the stored baseline.
            ' SelectedIndexChanged also rewrites that baseline while bShowed is True. So if it
            ' fires before the list closes, this comparison already sees the new index as equal.
            If Not intOldRegStatusIndex = cmb240MEN030F010.SelectedIndex Then
                judgeRegPersonSet()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub


    ''' <summary>
    ''' 登録状況コードフォーカス取得時
    ''' </summary>
    Private Sub cmb240MEN030F010_Enter(sender As Object, e As EventArgs) _
        Handles cmb240MEN030F010.Enter
        log(logLevel._MiddleCategory, System.Reflection.MethodBase.GetCurrentMethod().Name, "登録状況コードフォーカス取得時 Start")
        Try
            ' The text and index on entry are the baselines. Validated compares text, and the
            ' dropdown handlers compare index.
            strOldRegStatusCd = cmb240MEN030F010.Text
            intOldRegStatusIndex = cmb240MEN030F010.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 登録状況コードインデックス変更時
    ''' </summary>
    Private Sub cmb240MEN030F010_SelectedIndexChanged(sender As Object, e As EventArgs) _
        Handles cmb240MEN030F010.SelectedIndexChanged
        ' Index changes raised before the form has been shown, such as those during loading, are
        ' ignored and leave the stored index untouched.
        If bShowed = False Then
            Return
        End If

        log(logLevel._MiddleCategory, System.Reflection.MethodBase.GetCurrentMethod().Name, "登録状況コンボインデックス変更時 Start")
        Try
            ' Keeping the baseline at the current index means a later close or change compares
            ' against the latest selection, not the value at entry.
            intOldRegStatusIndex = cmb240MEN030F010.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' 登録状況コード変更時
    ''' </summary>
    Private Sub cmb240MEN030F010_Validated(sender As Object, e As EventArgs) _
        Handles cmb240MEN030F010.Validated
        ' When ValidatedSkip is set and focus is no longer inside the combo, validation is skipped
        ' entirely, so judgeRegPersonSet is not called.
        If ValidatedSkip = True AndAlso cmb240MEN030F010.ContainsFocus = False Then Exit Sub

        log(logLevel._MiddleCategory, System.Reflection.MethodBase.GetCurrentMethod().Name, "登録状況コード変更時 Start")
        Try
            ' Text is compared rather than index, so a change made by typing also triggers
            ' judgeRegPersonSet, even if it bypassed the dropdown.
            If Not strOldRegStatusCd = cmb240MEN030F010.Text Then
                judgeRegPersonSet()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' 登録者ボタンクリック時
    ''' </summary>
    Private Sub btn244MEN030F010_Click(sender As Object, e As EventArgs) _
        Handles btn244MEN030F010.Click

        log(logLevel._Debug, "btn244MEN030F010_Click", "登録者ボタンクリック時 Start")
        ' The registrant combo cmb245MEN030F010 is handed to ExecStaffForm. Any exception it
        ' raises is passed to ErrorProc like the other handlers.
        Try
            '専用フォームを開く
            ExecStaffForm(cmb245MEN030F010)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region


End Class
