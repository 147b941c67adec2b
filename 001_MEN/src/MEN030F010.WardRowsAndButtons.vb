' Keeps the doctor table dtDoctor and the ward table dtWard in step with the grids
' mlr125MEN030F010 and mlr126MEN030F010. When a grid row is added, its DataRow gets a serial
' number and defaults, Requery redraws the grid from the table, and each edit sets flgUpdDoctor or
' flgUpdWard. Ward start dates chain from the end date of the nearest earlier row that is not
' deleted, capped at the header end date dte052MEN030F010. One button turns finished ward rows
' that carry a SEVERE_DIV into MTI_EMERGENCY records, and updates the CH count, inside one
' transaction. The other buttons copy referral fields between the cmb135/txt136 block and the
' cmb145/txt146 block, or open other screens with a combo's name.
Imports XCM
Imports XSP
Imports XMS

Partial Public Class MEN030F010
    Inherits MEN000F040

#Region "定数"
    ''' <summary>
    ''' Filled with ChRec.EMERGENCY_COUNT to build the caption of btn017MEN000F040; the 0 format
    ''' prints the count as a whole number, so a count of 3 gives 救命&lt;3&gt;(SF8).
    ''' </summary>
    Const CST_EMERGENCY_BUTTONFACE As String = "救命<{0:0}>(SF8)"
#End Region


#Region "グローバル変数"

#End Region

#Region "コントロール"
#End Region

#Region "プロパティ"
#End Region

#Region "マルチロウ(医師情報)イベント"

    ''' <summary>
    ''' 医師情報マルチロウ行追加時
    ''' </summary>
    Private Sub mlr125MEN030F010_Row_Added(sender As System.Object, e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr125MEN030F010.Row_Added
        ' The new grid row is backed by an empty DataRow at e.Index. Each default below is written
        ' only when e.CurrentControl is not the cell it targets, so a value being typed into that
        ' cell is not replaced.
        log(clsSysMst.logLevel.Info, System.Reflection.MethodBase.GetCurrentMethod.Name, "医師情報マルチロウ明細行追加時 Start")
        Dim dRow As DataRow = Nothing
        Try
            '取得したインデックスを元に、明細行の空データを取得
            dRow = dtDoctor.Rows(e.Index)
            ' The serial number is one above the highest serial in the table (deleted rows
            ' included), so the third row gets 3 and the serial of a removed row is not reused.
            dRow.Item("DOCTOR_SERIAL_NO") = clsMENCOMMON.getNextSerialNo(dtDoctor, "DOCTOR_SERIAL_NO", dRow)

            Dim dtlRow As XCM.BT_MultiRowDetail = DirectCast(sender, XCM.BT_MultiRowDetail)

            ' Only the detail with ViewIndex 0 is marked as main doctor by default; later rows
            ' keep MAIN_DOCTOR_FLG as created.
            If dtlRow.ViewIndex = 0 Then
                If dtlRow.Control("chk002MEN030C011").Equals(e.CurrentControl) Then
                    '主治医フラグ押下
                Else
                    dRow.Item("MAIN_DOCTOR_FLG") = XCM.clsConst.Enum_CheckBox_Flg.ON
                End If
            End If
            If dtlRow.Control("cmb003MEN030C011").Equals(e.CurrentControl) Then
                '担当医コード
            Else
                'ﾏｽﾀから取得した規定値をセット
                If Not String.IsNullOrEmpty(strDefaultDoctorDiv) Then
                    dRow.Item("DOCTOR_DIV") = strDefaultDoctorDiv
                End If
            End If

            ' Attendance dates are prefilled only while flgAttendDate is set: the start comes from
            ' the header start date dte025MEN030F010 and the end from the header end date
            ' dte052MEN030F010.
            If flgAttendDate Then
                If dtlRow.Control("dte009MEN030C011").Equals(e.CurrentControl) Then
                Else
                    dRow.Item("ATTEND_START_DT") = dte025MEN030F010.DateValue  '入院日
                End If
                If dtlRow.Control("dte011MEN030C011").Equals(e.CurrentControl) Then
                Else
                    dRow.Item("ATTEND_END_DT") = dte052MEN030F010.DateValue   '退院日
                End If
            End If

            dtlRow = Nothing
            ' Requery shows the defaults just written to dtDoctor, and flgUpdDoctor then marks the
            ' doctor data as changed.
            mlr125MEN030F010.Requery()

            flgUpdDoctor = True

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            dRow = Nothing
        End Try
    End Sub

#End Region

#Region "マルチロウ(病棟明細)イベント"
    ''' <summary>
    ''' 病棟情報マルチロウコントロールチェック時
    ''' </summary>
    Private Sub mlr126MEN030F010_Control_CheckedChanged(sender As System.Object, e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr126MEN030F010.Control_CheckedChanged
        log(clsSysMst.logLevel.Info, System.Reflection.MethodBase.GetCurrentMethod.Name, "病棟情報マルチロウコントロールチェック時 Start")

        Dim objCom As clsMENCOMMON = Nothing

        Try
            Select Case DirectCast(sender, System.Windows.Forms.Control).Name
                Case "chk002MEN030C013"
                    ' Unchecking does nothing. Checking walks every row of dtWard, so e.Index is a
                    ' position in dtWard.Rows with deleted rows counted, and passes i = e.Index so
                    ' only the clicked row is given the checked state.
                    If DirectCast(sender, XCM.BT_CheckBox).Checked Then
                        objCom = New clsMENCOMMON()
                        For i As Integer = 0 To dtWard.Rows.Count - 1
                            Dim dRow As DataRow = dtWard.Rows(i)
                            If dRow.RowState = DataRowState.Deleted Then Continue For

                            ' The call stands before OrElse so it runs for every row; with
                            ' flgUpdWard first, the short-circuit would skip the remaining rows
                            ' once the flag was True. Once True, flgUpdWard stays True.
                            flgUpdWard = objCom.setDtTableField_Checked(dRow.Item("MAIN_WARD_FLG"), i = e.Index) OrElse flgUpdWard
                            dRow = Nothing
                        Next

                        mlr126MEN030F010.Requery()  '主病棟フラグが他の行にあれば、クリアする
                    End If

                Case Else

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            objCom = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 病棟情報マルチロウボタンクリック
    ''' </summary>
    Private Sub mlr126MEN030F010_Control_Click(sender As System.Object, e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr126MEN030F010.Control_Click
        log(clsSysMst.logLevel.Operation, "mlr126MEN030F010_Control_Click", "病棟情報マルチロウコントロールクリック時 Start")
        Try

            Select Case DirectCast(sender, System.Windows.Forms.Control).Name
                Case "chk002MEN030C013"
                    ' Clicking the main-ward checkbox moves focus to the ward combo of the same
                    ' detail.
                    mlr126MEN030F010.Rows(e.DetailIndex).Control("cmb003MEN030C013").Focus()

                Case "btn006MEN030C012"
                    execMEN030F060()
                Case "btn009MEN030C013"
                    ' A negative e.Index means the detail has no row in dtWard, so there is
                    ' nothing to delete.
                    If e.Index < 0 Then Exit Sub

                    ' The delete asks first, with the second button (No) as the default. The other
                    ' loops skip rows whose RowState is Deleted, and after Requery focus returns
                    ' to the ward combo at the same detail index.
                    If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, {"削除", Nothing}) = MsgBoxResult.Yes Then
                        dtWard.Rows(e.Index).Delete()
                        mlr126MEN030F010.Requery()
                        mlr126MEN030F010.Rows(e.DetailIndex).Control("cmb003MEN030C013").Focus()
                        flgUpdWard = True
                    End If

                Case Else

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' 病棟情報マルチロウコンボ選択変更時
    ''' </summary>
    Private Sub mlr126MEN030F010_Control_SelectedIndexChanged(sender As System.Object, e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr126MEN030F010.Control_SelectedIndexChanged
        log(clsSysMst.logLevel.Info, System.Reflection.MethodBase.GetCurrentMethod.Name, "病棟情報マルチロウコンボ変更時 Start")

        Dim dteWardEnd As DateTime = New DateTime

        Try

            Select Case DirectCast(sender, System.Windows.Forms.Control).Name
                ' Stores the SEVERE_DIV of the selected combo row, or DBNull when nothing is
                ' selected; btn127MEN030F010 ignores ward rows without it.
                Case "cmb003MEN030C013"
                    '選んだ病棟の重症度区分 (救命救急へで使う) を病棟マスタから
                    If e.Index >= 0 Then dtWard.Rows(e.Index).Item("SEVERE_DIV") = If(DirectCast(sender, XCM.BT_MultiComboBox).SelectedRowValue?.Item("SEVERE_DIV"), DBNull.Value)

                    ' Walks back from the previous row to the nearest one that is not deleted and
                    ' takes its WARD_END_DT. A blank or unparsable value leaves MinValue, and for
                    ' the first row (e.Index 0) the loop never runs, so dteWardEnd also stays
                    ' MinValue.
                    For i As Integer = e.Index - 1 To 0 Step -1
                        Dim dRow As DataRow = dtWard.Rows(i)
                        If dRow.RowState = DataRowState.Deleted Then Continue For

                        If Not DateTime.TryParse(dRow.Item("WARD_END_DT").ToString, dteWardEnd) Then dteWardEnd = New DateTime()
                        Exit For
                    Next

                    Dim dtlRow As XCM.BT_MultiRowDetail = mlr126MEN030F010.Rows(e.DetailIndex)

                    Dim dteFrom As XCM.BT_Date = dtlRow.Control("dte005MEN030C013")
                    ' Only a blank start date is filled. If the previous row ends on day D, the
                    ' start is D+1 under PlusOneDay and D otherwise, then pulled back to the
                    ' header end date if it falls after it; with no previous end, the header start
                    ' date dte025MEN030F010 is used.
                    If String.IsNullOrEmpty(dteFrom.Text) Then
                        If Not dteWardEnd.Equals(DateTime.MinValue) Then
                            If eEnvChangeDeptStrAndEndRelaShip = clsConst.Enum_ChangeDeptStrAndEndRelaShip.PlusOneDay Then
                                dteFrom.DateValue = dteWardEnd.AddDays(1)
                            Else
                                dteFrom.DateValue = dteWardEnd
                            End If

                            If Not String.IsNullOrEmpty(dte052MEN030F010.Text) AndAlso dteFrom.DateValue > dte052MEN030F010.DateValue Then
                                dteFrom.DateValue = dte052MEN030F010.DateValue
                            End If
                        Else
                            dteFrom.DateValue = dte025MEN030F010.DateValue
                        End If

                        ' calcWardDays is rerun for the detail after each date filled here.
                        calcWardDays(mlr126MEN030F010.Rows(e.DetailIndex))
                    End If
                    dteFrom = Nothing

                    Dim dteTo As XCM.BT_Date = dtlRow.Control("dte007MEN030C013")
                    ' A blank end date takes the header end date dte052MEN030F010.
                    If String.IsNullOrEmpty(dteTo.Text) Then
                        dteTo.DateValue = dte052MEN030F010.DateValue

                        calcWardDays(mlr126MEN030F010.Rows(e.DetailIndex))
                    End If
                    dteTo = Nothing


                    dtlRow = Nothing

                    ' Set on every change of the ward combo, even when no date was filled.
                    flgUpdWard = True

                Case Else

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' 病棟情報マルチコントロール値変更時
    ''' </summary>
    Private Sub mlr126MEN030F010_Control_TextChanged(sender As System.Object, e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr126MEN030F010.Control_TextChanged
        log(clsSysMst.logLevel.Info, System.Reflection.MethodBase.GetCurrentMethod.Name, "病棟情報マルチロウ日付変更時 Start")

        Try

            ' Typing in either date only marks the ward data as changed; calcWardDays runs later,
            ' when the row is validated.
            Select Case DirectCast(sender, System.Windows.Forms.Control).Name
                Case "dte005MEN030C013"
                    flgUpdWard = True

                Case "dte007MEN030C013"
                    flgUpdWard = True

                Case Else

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' 病棟情報マルチロウ行初期化時
    ''' </summary>
    Private Sub mlr126MEN030F010_DetailInit(sender As System.Object, e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr126MEN030F010.DetailInit
        log(clsSysMst.logLevel.Info, "mlr126MEN030F010_DetailInit", "病棟情報マルチロウ明細行初期化時 Start")
        Try
            Dim dtlRow As XCM.BT_MultiRowDetail = DirectCast(sender, XCM.BT_MultiRowDetail)

            ' Each detail's delete button gets the Delete bitmap when the detail is initialised.
            setButtonBMP(DirectCast(dtlRow.Control("btn009MEN030C013"), Button), clsBmp.Enum_BmpType.Delete)

            dtlRow = Nothing
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' 病棟情報マルチロウ行追加時
    ''' </summary>
    Private Sub mlr126MEN030F010_Row_Added(sender As System.Object, e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr126MEN030F010.Row_Added
        log(clsSysMst.logLevel.Info, System.Reflection.MethodBase.GetCurrentMethod.Name, "病棟情報マルチロウ明細行追加時 Start")

        Dim dRow As DataRow = Nothing
        Dim dteWardEnd As DateTime = New DateTime

        Try
            ' e.Index is the position of the new, empty row in dtWard.Rows. The loop below finds
            ' the end date of the nearest earlier row that is not deleted, the same way the combo
            ' handler does.
            dRow = dtWard.Rows(e.Index)
            ' The serial number is one above the highest serial in the table (deleted rows
            ' included), so the third row gets 3 and the serial of a removed row is not reused.
            dRow.Item("WARD_SERIAL_NO") = clsMENCOMMON.getNextSerialNo(dtWard, "WARD_SERIAL_NO", dRow)

            '最終行の病棟退院日をチェック
            For i As Integer = e.Index - 1 To 0 Step -1
                Dim dRow2 As DataRow = dtWard.Rows(i)
                If dRow2.RowState = DataRowState.Deleted Then Continue For

                If Not DateTime.TryParse(dRow2.Item("WARD_END_DT").ToString, dteWardEnd) Then dteWardEnd = New DateTime()
                Exit For
            Next

            Dim ctlDtl As XCM.BT_MultiRowDetail = DirectCast(sender, XCM.BT_MultiRowDetail)

            ' As for doctors, only ViewIndex 0 gets the main-ward flag by default, and each
            ' default skips the cell held in e.CurrentControl.
            If ctlDtl.ViewIndex = 0 Then
                If ctlDtl.Control("chk002MEN030C013").Equals(e.CurrentControl) Then
                Else
                    dRow.Item("MAIN_WARD_FLG") = XCM.clsConst.Enum_CheckBox_Flg.ON
                End If
            End If

            ' The start date follows the same rule as the combo handler but is written into the
            ' DataRow: D+1 or D after the previous end, capped at the header end date, or the
            ' header start date when there is no previous end.
            If ctlDtl.Control("dte005MEN030C013").Equals(e.CurrentControl) Then
            Else
                If Not dteWardEnd.Equals(DateTime.MinValue) Then
                    If eEnvChangeDeptStrAndEndRelaShip = clsConst.Enum_ChangeDeptStrAndEndRelaShip.PlusOneDay Then
                        dRow.Item("WARD_START_DT") = dteWardEnd.AddDays(1)
                    Else
                        dRow.Item("WARD_START_DT") = dteWardEnd
                    End If
                    If Not String.IsNullOrEmpty(dte052MEN030F010.Text) AndAlso dRow.Item("WARD_START_DT") > dte052MEN030F010.DateValue Then
                        dRow.Item("WARD_START_DT") = dte052MEN030F010.DateValue
                    End If
                Else
                    dRow.Item("WARD_START_DT") = dte025MEN030F010.DateValue '入院日
                End If
            End If
            ' The end date defaults to the header end date unless the user is entering it.
            If ctlDtl.Control("dte007MEN030C013").Equals(e.CurrentControl) Then
            Else
                dRow.Item("WARD_END_DT") = dte052MEN030F010.DateValue   '退院日
            End If
            ctlDtl = Nothing

            ' Run on the DataRow before Requery, so the redrawn grid shows its results together
            ' with the defaults.
            calcWardDays(dRow)


            mlr126MEN030F010.Requery()

            flgUpdWard = True

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            dRow = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 病棟情報マルチロウ行変更時
    ''' </summary>
    Private Sub mlr126MEN030F010_Row_Validated(sender As System.Object, e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr126MEN030F010.Row_Validated
        log(clsSysMst.logLevel.Info, System.Reflection.MethodBase.GetCurrentMethod.Name, "病棟情報マルチロウ明細行変更時 Start")
        Try

            ' Rerunning calcWardDays when a row is validated covers dates typed by hand, which the
            ' TextChanged handler does not recalculate.
            calcWardDays(DirectCast(sender, XCM.BT_MultiRowDetail))

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region

#Region "ボタンクリック"

    ''' <summary>
    ''' 救命救急へボタンクリック
    ''' </summary>
    Private Sub btn127MEN030F010_Click(sender As Object, e As System.EventArgs) Handles btn127MEN030F010.Click
        log(clsSysMst.logLevel.Operation, "btn127MEN030F010_Click", "救命救急へボタンクリック時 Start")

        Dim objSPCom As XSP.clsCom = Nothing
        Dim objMCMn As clsMENCOMMON = Nothing

        Dim intCnt As Integer = 0
        Dim intEmergencySerialNo As Integer = 0
        Dim dteEntering As DateTime = New DateTime
        Dim dteLeaving As DateTime = New DateTime
        Dim recEmergency As datMTI_EMERGENCY_OneRec = Nothing
        Dim strCalcDateTime As String = Nothing
        Dim intRet As Integer = 0

        Try
            ' An empty or missing dtWard shows I0001, the same message as a run that inserts
            ' nothing.
            If dtWard Is Nothing OrElse dtWard.Rows.Count = 0 Then
                showMsg("I0001")
                Exit Sub
            End If

            objSPCom = New XSP.clsCom()
            objMCMn = New clsMENCOMMON()
            Using dbBase As New XCM.clsDB(clsSysMst.ctlConfigData, False)
                Using objSPtbl As New XSP.clsMTI_EMERGENCY
                    ' The next serial is the highest existing one for this patient, history number
                    ' and CH number, plus one, read before the transaction. It advances only on a
                    ' successful insert, so with a maximum of 4, two inserted rows get 5 and 6.
                    intEmergencySerialNo = objSPtbl.getMaxSerialNoCh(dbBase, Me.PatientNo, Me.HspHistoryNo, Me.ChNo) + 1

                    ' ctlTran is called with 0 before the inserts, 1 after them and 2 in the
                    ' catch. The catch then rethrows, so ErrorProc reports the failure and ChRec
                    ' is left unchanged.
                    dbBase.ctlTran(0, False)

                    Try
                        ' A ward row is skipped if it is deleted, if its start date does not
                        ' parse, if its end date does not parse or is MinValue, if SEVERE_DIV is
                        ' blank, or if isExistKeyFromWard returns True for its dates and severity.
                        ' So pressing the button again adds only rows not yet found.
                        For Each dRow As DataRow In dtWard.Rows
                            With dRow
                                If .RowState = DataRowState.Deleted Then Continue For
                                If Not DateTime.TryParse(.Item("WARD_START_DT").ToString, dteEntering) Then Continue For
                                If Not DateTime.TryParse(.Item("WARD_END_DT").ToString, dteLeaving) OrElse dteLeaving = Date.MinValue Then Continue For
                                If String.IsNullOrEmpty(.Item("SEVERE_DIV").ToString) Then Continue For
                                If objSPtbl.isExistKeyFromWard(dbBase, Me.PatientNo, Me.HspHistoryNo, Me.ChNo, dteEntering, dteLeaving, .Item("SEVERE_DIV").ToString) Then Continue For
                            End With

                            recEmergency = New datMTI_EMERGENCY_OneRec
                            With recEmergency
                                .PATIENT_NO = Me.PatientNo
                                .HSP_HISTORY_NO = Me.HspHistoryNo
                                .CH_NO = Me.ChNo
                                .EMERGENCY_SERIAL_NO = intEmergencySerialNo

                                .ENTERING_DT = dteEntering
                                .LEAVING_DT = dteLeaving
                                ' Fills the year, month and day age fields for the entry and
                                ' leaving dates from the birth date in BasicInfoRec.
                                objSPCom.setCalcNenGetuNiti(Me.BasicInfoRec.BIRTH_DT, .ENTERING_DT, .ENTERING_AGE, .ENTERING_MONTH_AGE, .ENTERING_DAY_AGE)
                                objSPCom.setCalcNenGetuNiti(Me.BasicInfoRec.BIRTH_DT, .LEAVING_DT, .LEAVING_AGE, .LEAVING_MONTH_AGE, .LEAVING_DAY_AGE)

                                ' IN_ROOM_DAYS comes from calcDateTime in eDate mode; if the
                                ' returned string does not parse, TryParse leaves 0. ENTERING_TIME
                                ' and LEAVING_TIME are not set in this method.
                                strCalcDateTime = objMCMn.calcDateTime(clsMENCOMMON.Enum_Mode.eDate, .ENTERING_DT, .LEAVING_DT, .ENTERING_TIME, .LEAVING_TIME)
                                Integer.TryParse(strCalcDateTime, .IN_ROOM_DAYS)

                                .SEVERE_CD = dRow.Item("SEVERE_DIV").ToString

                            End With
                            intRet = objSPtbl.execInsEmergencyOneRec(dbBase, recEmergency)

                            ' Only a positive return counts as an insert, so a failed one neither
                            ' raises intCnt nor uses up a serial number.
                            If intRet > 0 Then
                                intCnt += 1
                                intEmergencySerialNo += 1
                            End If

                        Next

                        ' The new count is written to the CH row inside the same transaction as
                        ' the inserts, and stored on ChRec once the commit succeeds.
                        If intCnt > 0 Then
                            Using objSPtblCH As New XSP.clsMTI_CH
                                objSPtblCH.execUpdChEmergencyCount(dbBase, Me.PatientNo, Me.HspHistoryNo, Me.ChNo, ChRec.EMERGENCY_COUNT + intCnt)
                            End Using
                        End If

                        dbBase.ctlTran(1, False)
                        ChRec.EMERGENCY_COUNT += intCnt

                    Catch ex As Exception
                        dbBase.ctlTran(2, False)
                        Throw
                    End Try
                End Using
            End Using

            ' The caption is refreshed from ChRec even when nothing was inserted.
            Me.btn017MEN000F040.Text = String.Format(CST_EMERGENCY_BUTTONFACE, ChRec.EMERGENCY_COUNT)

            If intCnt > 0 Then
                ' I0014 reports at least one insert; I0001 reports none.
                showMsg("I0014")
            Else
                showMsg("I0001")
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            objSPCom = Nothing
            objMCMn = Nothing
            recEmergency = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 紹介先より複写下段
    ''' </summary>
    Private Sub btn132MEN030F010_Click(sender As Object, e As System.EventArgs) Handles btn132MEN030F010.Click
        log(clsSysMst.logLevel.Operation, "btn132MEN030F010_Click", "紹介先より複写ボタンクリック時 Start")

        Dim objCom As XSP.clsCom = Nothing

        Try
            objCom = New XSP.clsCom

            ' Select Case True takes the first true branch. With chk019MEN030F010 checked, the
            ' cmb135/txt136/txt139/txt141 block is copied from the cmb145/txt146/txt149/txt151
            ' block; otherwise, when ChRecOutHsp exists, it is copied from its REFERENCE_ fields;
            ' otherwise nothing happens. Each copy needs a Yes to the confirmation.
            Select Case True
                Case chk019MEN030F010.Checked
                    If confMsg("Q0005", MessageBoxButtons.YesNo, {"紹介先より複写", Nothing}) = MsgBoxResult.Yes Then
                        objCom.setComboValue(cmb135MEN030F010, cmb145MEN030F010.Text)

                        txt136MEN030F010.Text = txt146MEN030F010.Text
                        txt139MEN030F010.Text = txt149MEN030F010.Text
                        txt141MEN030F010.Text = txt151MEN030F010.Text
                    End If
                Case Not ChRecOutHsp Is Nothing
                    If confMsg("Q0005", MessageBoxButtons.YesNo, {"紹介先より複写", Nothing}) = MsgBoxResult.Yes Then
                        objCom.setComboValue(cmb135MEN030F010, ChRecOutHsp.REFERENCE_CD)

                        txt136MEN030F010.Text = ChRecOutHsp.REFERENCE_NM
                        txt139MEN030F010.Text = ChRecOutHsp.REFERENCE_DOCTOR_NM
                        txt141MEN030F010.Text = ChRecOutHsp.REFERENCE_REMARKS
                    End If
                Case Else

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            objCom = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 紹介元医療機関
    ''' </summary>
    Private Sub btn134MEN030F010_Click(sender As Object, e As System.EventArgs) Handles btn134MEN030F010.Click
        log(clsSysMst.logLevel.Operation, "btn134MEN030F010_Click", "紹介元医療機関ボタンクリック時 Start")
        Try

            ' Only the combo's name is passed to execXSP100F010.
            execXSP100F010(cmb135MEN030F010.Name)

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' （紹介元）マスタ登録ボタン
    ''' </summary>
    Private Sub btn137MEN030F010_Click(sender As Object, e As System.EventArgs) Handles btn137MEN030F010.Click
        log(clsSysMst.logLevel.Operation, "btn137MEN030F010_Click", "（紹介元）マスタ登録ボタンクリック時 Start")
        Try

            ' execXMS130F010 receives the combo's name, its text and the text of txt136MEN030F010.
            execXMS130F010(cmb135MEN030F010.Name, cmb135MEN030F010.Text, txt136MEN030F010.Text)

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' 紹介元より複写上段
    ''' </summary>
    Private Sub btn142MEN030F010_Click(sender As Object, e As System.EventArgs) Handles btn142MEN030F010.Click
        log(clsSysMst.logLevel.Operation, "btn142MEN030F010_Click", "紹介元より複写ボタンクリック時 Start")

        Dim objCom As XSP.clsCom = Nothing

        Try
            objCom = New XSP.clsCom

            ' Mirror of the copy above. With chk017MEN030F010 checked, the cmb145/txt146 block is
            ' filled from the cmb135/txt136 block; otherwise, when ChRecHsp exists, it is filled
            ' from its INTRODUCED_ fields.
            Select Case True
                Case chk017MEN030F010.Checked
                    If confMsg("Q0005", MessageBoxButtons.YesNo, {"紹介元より複写", Nothing}) = MsgBoxResult.Yes Then
                        objCom.setComboValue(cmb145MEN030F010, cmb135MEN030F010.Text)
                        txt146MEN030F010.Text = txt136MEN030F010.Text
                        txt149MEN030F010.Text = txt139MEN030F010.Text
                        txt151MEN030F010.Text = txt141MEN030F010.Text
                    End If
                Case Not ChRecHsp Is Nothing
                    If confMsg("Q0005", MessageBoxButtons.YesNo, {"紹介元より複写", Nothing}) = MsgBoxResult.Yes Then
                        objCom.setComboValue(cmb145MEN030F010, ChRecHsp.INTRODUCED_CD)

                        txt146MEN030F010.Text = ChRecHsp.INTRODUCED_NM
                        txt149MEN030F010.Text = ChRecHsp.INTRODUCED_DOCTOR_NM
                        txt151MEN030F010.Text = ChRecHsp.INTRODUCED_REMARKS
                    End If
                Case Else

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            objCom = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 紹介先医療機関
    ''' </summary>
    Private Sub btn144MEN030F010_Click(sender As Object, e As System.EventArgs) Handles btn144MEN030F010.Click
        log(clsSysMst.logLevel.Operation, "btn144MEN030F010_Click", "紹介先医療機関ボタンクリック時 Start")
        Try
            ' Same call as the cmb135MEN030F010 button, for cmb145MEN030F010.
            execXSP100F010(cmb145MEN030F010.Name)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' （紹介先）マスタ登録ボタン
    ''' </summary>
    Private Sub btn147MEN030F010_Click(sender As Object, e As System.EventArgs) Handles btn147MEN030F010.Click
        log(clsSysMst.logLevel.Operation, "btn147MEN030F010_Click", "（紹介先）マスタ登録ボタンクリック時 Start")
        Try
            ' Same as the cmb135MEN030F010 master button, using cmb145MEN030F010 and
            ' txt146MEN030F010.
            execXMS130F010(cmb145MEN030F010.Name, cmb145MEN030F010.Text, txt146MEN030F010.Text)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

#End Region

End Class
