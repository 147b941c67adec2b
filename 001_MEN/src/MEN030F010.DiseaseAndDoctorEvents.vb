' Handles events for the disease and doctor sections of the MEN030F010 form, which it shares as
' partial-class state with the rest of the form. Combo handlers save the previous selection on
' Enter, DropDown and SelectedIndexChanged, then compare it on DropDownClosed or Validated so the
' judge routines run only when the value really changed. SelectedIndexChanged handlers and check
' boxes do nothing until bShowed is set, and Validated handlers do nothing while ValidatedSkip is
' set unless the control still holds focus. Buttons push screen values into inner data where
' needed and open sub-forms through nextForm. Doctor multi-row events edit the dtDoctor DataTable
' directly and raise flgUpdDoctor whenever a doctor value may have changed.
Option Strict Off
Option Explicit On

Imports System.Reflection
Imports XCM
Imports XCM.clsCommon
Imports XCM.clsDefineConst
Imports XCM.clsSysMst

Partial Public Class MEN030F010
    Inherits MEN000F040

#Region " Event Handle "
#Region "   傷病情報部 "
    ''' <summary>
    ''' Keeps intOldStartCnlIndex equal to the current start-route index once the screen is shown,
    ''' so later comparisons start from the latest selection.
    ''' </summary>
    Private Sub cmb037MEN030F010_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb037MEN030F010.SelectedIndexChanged

        '画面起動時は処理を行わない
        If bShowed = False Then Exit Sub

        Dim strMethodName As String = "cmb037MEN030F010_SelectedIndexChanged"
        log(clsSysMst.logLevel.Debug, strMethodName, "開始経路コンボインデックス変更時 Start")

        Try
            intOldStartCnlIndex = cmb037MEN030F010.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub
    ''' <summary>
    ''' Runs judgeStartCnlChange only when the combo text differs from the stored strOldStartCnlCd.
    ''' Focus loss with an unchanged code does nothing.
    ''' </summary>
    Private Sub cmb037MEN030F010_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb037MEN030F010.Validated

        '検証解除中かつコントロールがフォーカスを保持していない場合、処理を行わない
        If ValidatedSkip = True AndAlso cmb037MEN030F010.ContainsFocus = False Then Exit Sub

        Dim strMethodName As String = "cmb037MEN030F010_Validated"
        log(clsSysMst.logLevel.Debug, strMethodName, "開始経路コード変更時 Start")

        Try
            If strOldStartCnlCd <> cmb037MEN030F010.Text Then
                judgeStartCnlChange()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the age labels and the hospital-day count whenever the end date is validated, so
    ''' both follow the newly entered end date.
    ''' </summary>
    Private Sub dte052MEN030F010_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dte052MEN030F010.Validated

        '検証解除中かつコントロールがフォーカスを保持していない場合、処理を行わない
        If ValidatedSkip = True AndAlso dte052MEN030F010.ContainsFocus = False Then Exit Sub

        Dim strMethodName As String = "dte052MEN030F010_Validated"
        log(clsSysMst.logLevel.Debug, strMethodName, "終了日変更時 Start")

        Dim objMen As clsMENCOMMON = Nothing
        Dim strMsgId As String = Nothing

        Try
            objMen = New clsMENCOMMON()

            '年齢を設定
            objMen.setAgeLabel(BasicInfoRec.BIRTH_DT, dte052MEN030F010.DateValue, lbl056MEN030F010, lbl058MEN030F010, _
                               lbl060MEN030F010, lbl061MEN030F010, lbl062MEN030F010)

            '在院日数計算
            calcHspDays(Not ValidatedSkip)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            objMen = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Records the index before the list opens, so DropDownClosed can tell whether the user picked
    ''' a different item.
    ''' </summary>
    Private Sub cmb064MEN030F010_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb064MEN030F010.DropDown

        Dim strMethodName As String = "cmb064MEN030F010_DropDown"
        log(clsSysMst.logLevel.Debug, strMethodName, "終了経路コンボドロップダウン開始時 Start")

        Try
            intOldEndCnlIndex = cmb064MEN030F010.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex, True)

        End Try

    End Sub
    ''' <summary>
    ''' Calls judgeEndCnlChange only when the index after closing differs from the one saved in
    ''' DropDown. Opening and closing without a new pick does nothing.
    ''' </summary>
    Private Sub cmb064MEN030F010_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb064MEN030F010.DropDownClosed

        Dim strMethodName As String = "cmb064MEN030F010_DropDownClosed"
        log(clsSysMst.logLevel.Debug, strMethodName, "終了経路コンボドロップダウン終了時 Start")
        Try
            If intOldEndCnlIndex <> cmb064MEN030F010.SelectedIndex Then
                judgeEndCnlChange()
            End If
        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub
    ''' <summary>
    ''' Saves both text and index on focus entry: the text is the baseline for Validated and the
    ''' index is the baseline for DropDownClosed.
    ''' </summary>
    Private Sub cmb064MEN030F010_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb064MEN030F010.Enter

        Dim strMethodName As String = "cmb064MEN030F010_Enter"
        log(clsSysMst.logLevel.Debug, strMethodName, "終了経路コードフォーカス取得時 Start")

        Try
            strOldEndCnlCd = cmb064MEN030F010.Text
            intOldEndCnlIndex = cmb064MEN030F010.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub
    ''' <summary>
    ''' Once the screen is shown, every index change becomes the new baseline index for the
    ''' end-route combo.
    ''' </summary>
    Private Sub cmb064MEN030F010_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb064MEN030F010.SelectedIndexChanged

        '画面起動時は処理を行わない
        If bShowed = False Then Exit Sub

        Dim strMethodName As String = "cmb064MEN030F010_SelectedIndexChanged"
        log(clsSysMst.logLevel.Debug, strMethodName, "終了経路コンボインデックス変更時 Start")

        Try
            intOldEndCnlIndex = cmb064MEN030F010.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub
    ''' <summary>
    ''' Compares against the text saved on Enter, so typing a code and leaving the field triggers
    ''' judgeEndCnlChange only if the code changed.
    ''' </summary>
    Private Sub cmb064MEN030F010_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb064MEN030F010.Validated

        '検証解除中かつコントロールがフォーカスを保持していない場合、処理を行わない
        If ValidatedSkip = True AndAlso cmb064MEN030F010.ContainsFocus = False Then Exit Sub

        Dim strMethodName As String = "cmb064MEN030F010_Validated"
        log(clsSysMst.logLevel.Debug, strMethodName, "終了経路コード変更時 Start")

        Try
            If strOldEndCnlCd <> cmb064MEN030F010.Text Then
                judgeEndCnlChange()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as the end-route combo: the outcome index is saved before the list opens.
    ''' </summary>
    Private Sub cmb068MEN030F010_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb068MEN030F010.DropDown

        Dim strMethodName As String = "cmb068MEN030F010_DropDown"
        log(clsSysMst.logLevel.Debug, strMethodName, "終了転帰コンボドロップダウン開始時 Start")

        Try
            intOldEndOutcomeIndex = cmb068MEN030F010.SelectedIndex

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub
    ''' <summary>
    ''' A different outcome picked from the list runs judgeDeathInfo. An unchanged index skips it.
    ''' </summary>
    Private Sub cmb068MEN030F010_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb068MEN030F010.DropDownClosed

        Dim strMethodName As String = "cmb068MEN030F010_DropDownClosed"
        log(clsSysMst.logLevel.Debug, strMethodName, "終了転帰コンボドロップダウン終了時 Start")

        Try
            If intOldEndOutcomeIndex <> cmb068MEN030F010.SelectedIndex Then
                judgeDeathInfo()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try

    End Sub
    ''' <summary>
    ''' Baselines for the outcome combo: the text is used by Validated and the index by
    ''' DropDownClosed.
    ''' </summary>
    Private Sub cmb068MEN030F010_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb068MEN030F010.Enter

        Dim strMethodName As String = "cmb068MEN030F010_Enter"
        log(clsSysMst.logLevel.Debug, strMethodName, "終了転帰コードフォーカス取得時 Start")

        Try
            strOldEndOutcomeCd = cmb068MEN030F010.Text
            intOldEndOutcomeIndex = cmb068MEN030F010.SelectedIndex

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub
    ''' <summary>
    ''' Once the screen is shown, every outcome index change is stored as the new baseline.
    ''' </summary>
    Private Sub cmb068MEN030F010_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb068MEN030F010.SelectedIndexChanged

        '画面起動時は処理を行わない
        If bShowed = False Then Exit Sub

        Dim strMethodName As String = "cmb068MEN030F010_SelectedIndexChanged"
        log(clsSysMst.logLevel.Debug, strMethodName, "終了転帰コンボインデックス変更時 Start")

        Try
            intOldEndOutcomeIndex = cmb068MEN030F010.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub
    ''' <summary>
    ''' A typed outcome code that differs from the text saved on Enter runs judgeDeathInfo.
    ''' </summary>
    Private Sub cmb068MEN030F010_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb068MEN030F010.Validated

        '検証解除中かつコントロールがフォーカスを保持していない場合、処理を行わない
        If ValidatedSkip = True AndAlso cmb068MEN030F010.ContainsFocus = False Then Exit Sub

        Dim strMethodName As String = "cmb068MEN030F010_Validated"
        log(clsSysMst.logLevel.Debug, strMethodName, "終了転帰コード変更時 Start")

        Try
            If strOldEndOutcomeCd <> cmb068MEN030F010.Text Then
                judgeDeathInfo()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Opening the death-information screen is delegated entirely to execMEN030F020. Any exception
    ''' is passed to ErrorProc.
    ''' </summary>
    Private Sub btn070MEN030F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn070MEN030F010.Click

        Dim strMethodName As String = "btn070MEN030F010_Click"
        log(clsSysMst.logLevel.Operation, strMethodName, "死亡情報登録ボタンクリック時 Start")

        Try
            execMEN030F020()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try

    End Sub
    ''' <summary>
    ''' Opens the medical-cost screen, choosing its constructor by the eEnvMedCostInput setting.
    ''' Values outside the two handled cases open nothing.
    ''' </summary>
    Private Sub btn072MEN030F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn072MEN030F010.Click

        Dim strMethodName As String = "btn072MEN030F010_Click"
        log(clsSysMst.logLevel.Operation, strMethodName, "医療費合計ボタンクリック時 Start")

        Dim strStartDt As String = Nothing
        Dim strEndDt As String = Nothing

        Try
            Cursor = Cursors.WaitCursor

            '画面上の内部データを更新
            setInnerData()

            ' The first time, an empty cost record is created and keyed with the current patient
            ' number, hospital history number and CH number. Later clicks reuse the same record.
            If MedCostRec Is Nothing Then
                MedCostRec = New XSP.datMTI_MED_COST_OneRec
                MedCostRec.PATIENT_NO = PatientNo
                MedCostRec.HSP_HISTORY_NO = HspHistoryNo
                MedCostRec.CH_NO = ChNo
            End If

            Select Case eEnvMedCostInput
                Case XCM.clsConst.Enum_MedCostInput.ePCodeInput         'Ｐコード入力

                    '科歴画面の追加データを設定
                    frmMEN020F030 = Nothing
                    frmMEN020F030 = New MEN020F030(ExeMode, PatientNo, HspHistoryNo, ChNo, MedCostRec)

                    '次画面に遷移
                    nextForm(frmMEN020F030)

                ' In free-input mode the screen also needs a date range and MedCostDetails.
                Case XCM.clsConst.Enum_MedCostInput.eCostListInput      'フリー入力

                    '医療費算定対象期間Ｆより期間を取得する
                    If getMedCostDays(strStartDt, strEndDt, True) = False Then
                        Exit Sub
                    End If

                    '科歴画面の追加データを設定
                    frmMEN020F030 = Nothing
                    frmMEN020F030 = New MEN020F030(ExeMode, PatientNo, HspHistoryNo, ChNo, MedCostRec, strStartDt, strEndDt, MedCostDetails)

                    '次画面に遷移
                    nextForm(frmMEN020F030)

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Cursor = Cursors.Default

        End Try
    End Sub
    ''' <summary>
    ''' Requires an existing ChRecOld. Without it, message E0003 is shown and the Finally block
    ''' restores the cursor.
    ''' </summary>
    Private Sub btn076MEN030F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn076MEN030F010.Click

        Dim strMethodName As String = "btn076MEN030F010_Click"
        log(clsSysMst.logLevel.Operation, strMethodName, "クリニカルパスボタンクリック時 Start")

        Try
            Cursor = Cursors.WaitCursor
            If ChRecOld Is Nothing Then
                showMsg("E0003", "科歴が未登録の", "画面は起動", Nothing)
                Exit Sub
            End If

            'コントロール内データ設定
            setInnerData()

            '診療録表入力
            frmMEN120F010 = Nothing
            frmMEN120F010 = New MEN120F010(ExeMode, PatientNo, HspHistoryNo, ChNo)
            nextForm(frmMEN120F010)

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' Recalculates hospital days with False, the same value the end-date handler passes when
    ''' validation is suppressed, then moves focus to num079MEN030F010.
    ''' </summary>
    Private Sub btn078MEN030F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn078MEN030F010.Click

        Dim strMethodName As String = "btn078MEN030F010_Click"
        log(clsSysMst.logLevel.Operation, strMethodName, "在院日数ボタンクリック時 Start")

        Try
            '在院日数計算
            calcHspDays(False)

            num079MEN030F010.Focus()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub
    ''' <summary>
    ''' Copies height and weight only when a previous record exists and the user answers Yes. Focus
    ''' moves to height in every case.
    ''' </summary>
    Private Sub btn085MEN030F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn085MEN030F010.Click

        Dim strMethodName As String = "btn085MEN030F010_Click"
        log(clsSysMst.logLevel.Operation, strMethodName, "身体情報複写ボタンクリック時 Start")

        Try
            '直近の科歴が存在する場合
            If ChRecPrevious IsNot Nothing Then

                'メッセージを表示(科歴情報を上書きしてよいか)
                If confMsg("Q0005", MessageBoxButtons.YesNo, "直近の科歴から情報を取得", Nothing) = MsgBoxResult.Yes Then

                    '直近の科歴から身長体重をコピー
                    num087MEN030F010.Text = ChRecPrevious.STATURE
                    num090MEN030F010.Text = ChRecPrevious.WEIGHT

                End If
            End If

            '身長にフォーカスを設定
            num087MEN030F010.Focus()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub
    ''' <summary>
    ''' Checking the box fills the related combo and date. Unchecking clears both, so the two fields
    ''' follow the flag.
    ''' </summary>
    Private Sub chk093MEN030F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk093MEN030F010.CheckedChanged

        '画面起動時は処理を行わない
        If bShowed = False Then Exit Sub

        Dim strMethodName As String = MethodBase.GetCurrentMethod.Name
        log(clsSysMst.logLevel.Debug, strMethodName, "再入院フラグ変更時 Start")

        Dim objXsp As XSP.clsCom = Nothing

        Try
            objXsp = New XSP.clsCom

            If chk093MEN030F010.Checked = True Then

                '再入院時の同一主病コントロールデータソースバインド
                With cmb095MEN030F010
                    ' The first row is selected only when the bound DataTable has rows.
                    ' setComboValue then re-applies the combo's text, which is empty when nothing
                    ' is selected.
                    If .DataSource Is Nothing = False AndAlso CType(.DataSource, DataTable).Rows.Count > 0 Then .SelectedIndex = 0
                    objXsp.setComboValue(cmb095MEN030F010, .Text)
                End With

                '直近の科歴の退院日(入院日)が存在している場合、退院日を設定
                If ChRecLastOutHsp IsNot Nothing Then
                    dte098MEN030F010.DateValue = ChRecLastOutHsp.END_DT
                End If
            Else
                objXsp.setComboValue(cmb095MEN030F010, Nothing)
                dte098MEN030F010.DateValue = Nothing
            End If

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            objXsp = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Opens MEN030F040 in eLastOutHsp mode with getHspDate as the base date, along with the
    ''' current values of dte025MEN030F010 and dte098MEN030F010.
    ''' </summary>
    Private Sub btn097MEN030F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn097MEN030F010.Click

        Dim strMethodName As String = "btn097MEN030F010_Click"
        log(clsSysMst.logLevel.Operation, strMethodName, "前回退院日ボタンクリック時 Start")

        Dim dtBaseDate As DateTime = Nothing

        Try
            Cursor = Cursors.WaitCursor

            dtBaseDate = getHspDate()

            frmMEN030F040 = Nothing
            frmMEN030F040 = New MEN030F040(clsMENCOMMON.Enum_LastOutHsp.eLastOutHsp, PatientNo, HspHistoryNo, _
                                           ChNo, dtBaseDate, dte025MEN030F010.DateValue, dte098MEN030F010.DateValue)
            nextForm(frmMEN030F040)

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' Same-disease flag: checking copies END_DT from ChRecLastOutHsp into dte102MEN030F010 when
    ''' that record exists. Unchecking clears the date.
    ''' </summary>
    Private Sub chk100MEN030F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk100MEN030F010.CheckedChanged

        '画面起動時は処理を行わない
        If bShowed = False Then Exit Sub

        Dim strMethodName As String = MethodBase.GetCurrentMethod.Name
        log(clsSysMst.logLevel.Debug, strMethodName, "同一疾病自院再入院フラグ変更時 Start")

        Try
            If chk100MEN030F010.Checked = True Then
                If ChRecLastOutHsp IsNot Nothing Then
                    dte102MEN030F010.DateValue = ChRecLastOutHsp.END_DT
                End If

            Else
                dte102MEN030F010.DateValue = Nothing

            End If

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub
    ''' <summary>
    ''' Same as the previous-discharge button, but uses eSameDiseaseLastOutHsp mode and passes
    ''' dte102MEN030F010 instead of dte098MEN030F010.
    ''' </summary>
    Private Sub btn101MEN030F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn101MEN030F010.Click

        Dim strMethodName As String = "btn101MEN030F010_Click"
        log(clsSysMst.logLevel.Operation, strMethodName, "同一疾患自院前回退院日ボタンクリック時 Start")

        Dim dtBaseDate As DateTime = Nothing

        Try
            Cursor = Cursors.WaitCursor

            dtBaseDate = getHspDate()

            frmMEN030F040 = Nothing
            frmMEN030F040 = New MEN030F040(clsMENCOMMON.Enum_LastOutHsp.eSameDiseaseLastOutHsp, PatientNo, HspHistoryNo, _
                                           ChNo, dtBaseDate, dte025MEN030F010.DateValue, dte102MEN030F010.DateValue)

            nextForm(frmMEN030F040)

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            Cursor = Cursors.Default
        End Try
    End Sub
#End Region
#Region "   対診科部 "
    ''' <summary>
    ''' Registration of the consulting department is wholly delegated to execMEN030F030.
    ''' </summary>
    Private Sub btn116MEN030F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn116MEN030F010.Click

        Dim strMethodName As String = "btn116MEN030F010_Click"
        log(clsSysMst.logLevel.Operation, strMethodName, "対診科情報登録ボタンクリック時 Start")

        Try
            '対診科画面呼出処理
            execMEN030F030()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub
#End Region
#Region "   医師情報部 "
    ''' <summary>
    ''' Checking chk002MEN030C011 on one row makes that row the only main doctor in dtDoctor.
    ''' Unchecking changes nothing.
    ''' </summary>
    Private Sub mlr125MEN030F010_Control_CheckedChanged(ByVal sender As Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr125MEN030F010.Control_CheckedChanged

        log(clsSysMst.logLevel.Debug, MethodBase.GetCurrentMethod.Name, "医師情報マルチロウコントロールチェック時 Start")

        Dim objMen As clsMENCOMMON = Nothing

        Try
            Select Case CType(sender, Control).Name

                Case "chk002MEN030C011"     'このスタッフ取込

                    If CType(sender, BT_CheckBox).Checked = True Then
                        objMen = New clsMENCOMMON

                        ' i counts DataTable rows, including deleted ones, and is matched against
                        ' e.Index, the same index the delete button uses on dtDoctor.Rows.
                        For i As Integer = 0 To dtDoctor.Rows.Count - 1
                            Dim dr As DataRow = dtDoctor.Rows(i)

                            'コントロールの行がデリートされていた場合次の行へ
                            If dr.RowState = DataRowState.Deleted Then Continue For

                            'クリックされた行のみ主治医フラグを立てる
                            flgUpdDoctor = objMen.setDtTableField_Checked(dr("MAIN_DOCTOR_FLG"), i = e.Index) OrElse flgUpdDoctor

                            dr = Nothing
                        Next

                        '医師情報コントロールリクエリ
                        mlr125MEN030F010.Requery()

                    End If

                Case Else

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            objMen = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Dispatches clicks inside a doctor row by control name. DetailIndex addresses the displayed
    ''' row, and Index addresses the dtDoctor row.
    ''' </summary>
    Private Sub mlr125MEN030F010_Control_Click(ByVal sender As Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr125MEN030F010.Control_Click

        Dim strMethodName As String = "mlr125MEN030F010_Control_Click"
        log(clsSysMst.logLevel.Operation, strMethodName, "医師情報マルチロウコントロールクリック時 Start")

        Try
            Select Case CType(sender, Control).Name

                Case "chk002MEN030C011"  'このスタッフ取込
                    mlr125MEN030F010.Rows(e.DetailIndex).Control("cmb003MEN030C011").Focus()

                Case "btn004MEN030C010"     '対診科登録ボタン
                    log(clsSysMst.logLevel.Operation, strMethodName, "対診科登録ボタンクリック時 Start")

                    '対診科登録処理実施
                    execMEN030F050()

                Case "btn007MEN030C011"  '医師画面呼出し
                    With mlr125MEN030F010.Rows(e.DetailIndex)
                        ' The row's combo and label are passed to the staff form together with the
                        ' department text in lbl022MEN030F010.
                        ExecStaffForm(.Control("cmb005MEN030C011"), .Control("lbl006MEN030C011"), lbl022MEN030F010.Text)
                    End With

                Case "btn008MEN030C011"  '医師情報行レコードデリート
                    ' A negative Index means the row has no backing DataTable row, so there is
                    ' nothing to delete.
                    If e.Index < 0 Then Exit Sub

                    '確認メッセージ
                    If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, "削除", Nothing) = MsgBoxResult.Yes Then

                        'DataTable該当行をデリート
                        dtDoctor.Rows(e.Index).Delete()

                        'コントロールのリクエリ
                        mlr125MEN030F010.Requery()

                        'デリートした行の次の行にフォーカスセット
                        mlr125MEN030F010.Rows(e.DetailIndex).Control("cmb003MEN030C011").Focus()

                        '医師情報が更新されたことを知らせるフラグを立てる
                        flgUpdDoctor = True

                    End If

                Case Else

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Changing a doctor-row combo marks doctor data as changed. Choosing a doctor in
    ''' cmb005MEN030C011 also fills an empty cmb003MEN030C011.
    ''' </summary>
    Private Sub mlr125MEN030F010_Control_SelectedIndexChanged(ByVal sender As Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr125MEN030F010.Control_SelectedIndexChanged

        Dim strMethodName As String = MethodBase.GetCurrentMethod.Name

        log(clsSysMst.logLevel.Debug, strMethodName, "医師情報マルチロウコンボ変更時 Start")

        Dim objXsp As XSP.clsCom = Nothing

        Try
            Select Case CType(sender, Control).Name

                Case "cmb003MEN030C011"

                    '更新する情報が存在している場合、フラグを立てる
                    flgUpdDoctor = True

                Case "cmb005MEN030C011"

                    '更新する情報が存在している場合、フラグを立てる
                    flgUpdDoctor = True

                    With mlr125MEN030F010.Rows(e.DetailIndex)
                        ' Parsed as (Text = String.Empty) = False, so a cmb003MEN030C011 that
                        ' already has text is left untouched.
                        If CType(.Control("cmb003MEN030C011"), BT_MultiComboBox).Text = String.Empty = False Then
                            Exit Sub
                        End If

                        ' The default is applied only when strDefaultDoctorDiv has a value.
                        ' Otherwise the combo stays empty.
                        If String.IsNullOrEmpty(strDefaultDoctorDiv) = False Then
                            objXsp = New XSP.clsCom

                            objXsp.setComboValue(.Control("cmb003MEN030C011"), strDefaultDoctorDiv)
                        End If
                    End With

                Case Else

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            objXsp = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Only date controls matter here. For any other sender the handler returns before logging.
    ''' </summary>
    Private Sub mlr125MEN030F010_Control_TextChanged(ByVal sender As Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr125MEN030F010.Control_TextChanged

        If TypeOf sender Is BT_Date = False Then Exit Sub

        Dim strMethodName As String = MethodBase.GetCurrentMethod.Name
        log(clsSysMst.logLevel.Debug, strMethodName, "医師情報マルチロウ日付変更時 Start")

        Try
            Select Case CType(sender, Control).Name

                ' Text changes in either date control, dte009MEN030C011 or dte011MEN030C011, mark
                ' doctor data as changed.
                Case "dte009MEN030C011"

                    '更新する情報が存在している場合、フラグを立てる
                    flgUpdDoctor = True

                Case "dte011MEN030C011"

                    '更新する情報が存在している場合、フラグを立てる
                    flgUpdDoctor = True

                Case Else

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' Runs after each binding, including the Requery calls above, to restore the department names
    ''' and the display mode.
    ''' </summary>
    Private Sub mlr125MEN030F010_DataBindingComplete(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mlr125MEN030F010.DataBindingComplete

        'データがバインドされていない場合処理を行わない
        If mlr125MEN030F010.DataSource Is Nothing Then Exit Sub

        Dim strMsgId As String = "mlr125MEN030F010_DataBindingComplete"
        log(clsSysMst.logLevel.Debug, strMsgId, "医師情報マルチロウバインド時 Start")

        Try
            '診療科をセット
            setDoctorComboDeptNm(lbl022MEN030F010.Text)

            '項目をセット
            DispChangeProc(btn025MEN000F040.Checked)

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub
    ''' <summary>
    ''' Each new detail row gets its button images here, since rows are created during binding.
    ''' </summary>
    Private Sub mlr125MEN030F010_DetailInit(ByVal sender As System.Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr125MEN030F010.DetailInit

        Dim strMethodName As String = "mlr125MEN030F010_DetailInit"
        log(clsSysMst.logLevel.Debug, strMethodName, "医師情報マルチロウ明細行初期化時 Start")

        Try
            With CType(sender, BT_MultiRowDetail)
                setButtonBMP(.Control("btn007MEN030C011"), clsBmp.Enum_BmpType.eJobButtonBmp)
                setButtonBMP(.Control("btn008MEN030C011"), clsBmp.Enum_BmpType.eDeleteButtonBmp)
            End With

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try

    End Sub
#End Region
#End Region

End Class
