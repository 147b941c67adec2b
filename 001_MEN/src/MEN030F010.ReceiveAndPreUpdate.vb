' Handles what child screens send back to this form and the steps run before a save. rcvData reads
' each returned value by a screen ID or a control name and copies it into ChRec, the grids, the
' combos and the flgUpd* change flags. FuncNextFormSpecify opens the next second-level screen or
' closes this form, and it refuses most targets while ChRecOld is Nothing. DispChangeProc shows or
' hides the date controls in the doctor rows, and F1KeyProc opens a lookup for whichever field has
' focus. PreUpdChkData validates the form and fills defaults, PreUpdProc sets flgUpdChRec, and
' PreUpdConfirm reads all the flags to decide whether to ask the user about saving.
Option Strict Off
Option Explicit On

Imports XCM.CommonConst
Imports XCM.clsCast
Imports XCM.ClsBaseCode
Imports XCM.ClsComFnc
Imports XSP.clsCom
Imports XCM.clsSysMst
Imports XSP.clsXMLProc
Imports XSP.clsComboCom
Imports XSP.clsMTICHR
Imports MEN.clsMENCOMMON
Imports XSP.datMTM_ADDRESS_OneRec

Partial Public Class MEN030F010
    Inherits MEN000F040

    ''' <summary>
    ''' There are two paths. An eOK return whose value is an Enum_Transit comes from one of the log
    ''' screens: the method refreshes counts, moves on to the requested screen and exits. Every
    ''' other return is matched on de.Key, which is either a screen ID constant or the Name of the
    ''' control that opened a lookup. Most of those cases apply de.Value only on eOK but move focus
    ''' back to the related control even on cancel. Any key not handled here goes to the base class.
    ''' </summary>
    Public Overrides Sub rcvData(ByVal ret As XCM.frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)

        ' eNON means nothing came back, so the whole method is skipped, including the log line.
        If ret = XCM.frmBase.Enum_FormReturn.eNON Then
            '-----------------------------------------
            '処理無し
            '-----------------------------------------
        Else
            log(XCM.clsSysMst.logLevel.eMethodLog, "rcvData", "子画面からデータ受信時 Start")

            Dim xcom As XSP.clsCom = Nothing
            Dim intAddressFlg As Integer = 0

            Dim AddressRec As XSP.datMTM_ADDRESS_OneRec = Nothing

            Try
                xcom = New XSP.clsCom
                ' Focus first goes to txt010MEN030F010 with the caret after its last character;
                ' any branch below that calls Focus on another control replaces this.
                Me.txt010MEN030F010.Focus()
                Me.txt010MEN030F010.Select(Me.txt010MEN030F010.Text.Length, 0)

                ' The type test on de.Value sends only transit returns here; an eOK carrying any
                ' other value type falls to the key-based Select below.
                If ret = XCM.frmBase.Enum_FormReturn.eOK AndAlso TypeOf de.Value Is MEN000F040.Enum_Transit Then
                    If ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                        Using mti_ch As New XSP.clsMTI_CH
                            ' In entry mode the stored record for PatientNo, HspHistoryNo and ChNo
                            ' is re-read, so the cases below can copy counts written by the child
                            ' screen; in other modes ChRecOld is left as it was.
                            Me.ChRecOld = mti_ch.getChPlusOneRec(PatientNo, HspHistoryNo, ChNo)
                        End Using
                    End If

                    '第二階層のデータを表示
                    Select Case de.Key.ToString
                        Case CST_SHOW_MEN040F010_ID '傷病ログ
                            ' In each log case the child form that returned is disposed. In entry
                            ' mode only that screen's own count fields are copied from the fresh
                            ' ChRecOld, so other pending edits in ChRec are kept.
                            If Me.frmMEN040F010 IsNot Nothing Then Me.frmMEN040F010.Dispose()
                            If ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                                ChRec.DISEASE_COUNT = Me.ChRecOld.DISEASE_COUNT
                                ChRec.CNR_REG_COUNT = Me.ChRecOld.CNR_REG_COUNT
                                ChRec.CNR_REG_EXPECTED_COUNT = Me.ChRecOld.CNR_REG_EXPECTED_COUNT
                                Using da As New XSP.clsMTI_DISEASE(eEnvSortDisease)
                                    ' The disease grid is bound to a freshly loaded table so it
                                    ' shows the rows the child stored; the operation case below
                                    ' does the same for dgv237MEN030F010.
                                    Me.dtDisease = da.getDiseasePlusChDa(PatientNo, HspHistoryNo, ChNo)
                                End Using
                                Me.dgv236MEN030F010.DataSource = dtDisease
                            End If
                        Case CST_SHOW_MEN050F010_ID '施術ログ
                            If Me.frmMEN050F010 IsNot Nothing Then Me.frmMEN050F010.Dispose()
                            If ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                                ChRec.OPE_COUNT = Me.ChRecOld.OPE_COUNT
                                ChRec.OPE_CHK = Me.ChRecOld.OPE_CHK
                                Using da As New XSP.clsMTI_OPE(eEnvSortOpe)
                                    Me.dtOpe = da.getOpePlusChDa(PatientNo, HspHistoryNo, ChNo)
                                End Using
                                Me.dgv237MEN030F010.DataSource = dtOpe
                            End If
                        Case CST_SHOW_MEN060F010_ID 'ケアログ
                            If Me.frmMEN060F010 IsNot Nothing Then Me.frmMEN060F010.Dispose()
                            If ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                                ChRec.CARE_COUNT = Me.ChRecOld.CARE_COUNT
                            End If
                        Case CST_SHOW_MEN070F010_ID '検査ログ
                            If Me.frmMEN070F010 IsNot Nothing Then Me.frmMEN070F010.Dispose()
                            If ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                                ChRec.TEST_COUNT = Me.ChRecOld.TEST_COUNT
                            End If
                        Case CST_SHOW_MEN080F010_ID '後療養費１ログ
                            If Me.frmMEN080F010 IsNot Nothing Then Me.frmMEN080F010.Dispose()
                            If ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                                ChRec.ASST_ITM1_COUNT = Me.ChRecOld.ASST_ITM1_COUNT
                            End If
                        Case CST_SHOW_MEN090F010_ID '後療養費２ログ
                            If Me.frmMEN090F010 IsNot Nothing Then Me.frmMEN090F010.Dispose()
                            If ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                                ChRec.ASST_ITM2_COUNT = Me.ChRecOld.ASST_ITM2_COUNT
                            End If
                        Case CST_SHOW_MEN100F010_ID 'CBログ
                            If Me.frmMEN100F010 IsNot Nothing Then Me.frmMEN100F010.Dispose()
                            If ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                                ChRec.CB_COUNT = Me.ChRecOld.CB_COUNT
                            End If
                        Case CST_SHOW_MEN110F010_ID '救急ログ
                            If Me.frmMEN110F010 IsNot Nothing Then Me.frmMEN110F010.Dispose()
                            If ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                                ChRec.EMERGENCY_COUNT = Me.ChRecOld.EMERGENCY_COUNT
                            End If
                        Case CST_SHOW_MEN120F010_ID '病理ログ
                            If Me.frmMEN120F010 IsNot Nothing Then Me.frmMEN120F010.Dispose()
                            If ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                                ChRec.PATH_COUNT = Me.ChRecOld.PATH_COUNT
                            End If
                        ' An unknown key leaves the counts alone, but the transit handling below
                        ' still runs.
                        Case Else
                            '処理無し
                    End Select

                    ' eHistory refreshes the patient and visit data on this form and stays here;
                    ' any other transit value is passed to FuncNextFormSpecify to open that
                    ' screen.
                    If de.Value = MEN000F040.Enum_Transit.eHistory Then
                        '患者／来院履歴セット
                        Me.setPatientInfo()
                        Me.repaint()
                    Else
                        Me.FuncNextFormSpecify(de.Value)
                    End If
                    ' Exit Sub still runs the Finally block, which clears xcom and AddressRec.
                    Exit Sub
                Else
                    Select Case de.Key.ToString
                        Case CST_SHOW_MEN020F030_ID 'その他保険
                            If ret = XCM.frmBase.Enum_FormReturn.eOK Then
                                'EXEC時
                                If de.Value IsNot Nothing AndAlso TypeOf de.Value Is ArrayList Then
                                    Dim alMedCost As ArrayList = CType(de.Value, ArrayList)
                                    Dim al As Integer = alMedCost.Count
                                    ' The list size decides what is replaced. With 3 or more items
                                    ' the text, MedCostRec and MedCostDetails are set and both
                                    ' flags raised. With 2 items the details are cleared and only
                                    ' flgUpdMedCostRec is raised. With 1 item only the text is
                                    ' kept and the record becomes Nothing. An empty list changes
                                    ' nothing.
                                    If al > 2 Then
                                        '高額介護合算療養費
                                        Me.num073MEN030F010.Text = CStr(alMedCost(0))
                                        Me.MedCostRec = CType(alMedCost(1), XSP.datMTI_MED_COST_OneRec)
                                        Me.MedCostDetails = CType(alMedCost(2), ArrayList)
                                        Me.flgUpdMedCostRec = True
                                        Me.flgUpdMedCostDetails = True
                                    ElseIf al > 1 Then
                                        '高額介護合算療養費
                                        Me.num073MEN030F010.Text = CStr(alMedCost(0))
                                        Me.MedCostRec = CType(alMedCost(1), XSP.datMTI_MED_COST_OneRec)
                                        Me.MedCostDetails = Nothing
                                        Me.flgUpdMedCostRec = True
                                    ElseIf al > 0 Then
                                        '高額介護合算療養費
                                        Me.num073MEN030F010.Text = CStr(alMedCost(0))
                                        Me.MedCostRec = Nothing
                                        Me.MedCostDetails = Nothing
                                        Me.flgUpdMedCostRec = True
                                    End If
                                    alMedCost = Nothing
                                End If
                                ' This runs on every eOK return of this screen, even when de.Value
                                ' was not an ArrayList, so the count and the 有/無 label follow
                                ' whatever MedCostRec holds at that point. A one-item list, for
                                ' example, gives a count of 0 and 無.
                                If Me.MedCostRec IsNot Nothing Then
                                    ChRec.MED_COST_COUNT = 1
                                    Me.lbl075MEN030F010.Text = "有"
                                Else
                                    ChRec.MED_COST_COUNT = 0
                                    Me.lbl075MEN030F010.Text = "無"
                                End If
                            End If
                            Me.msk003MEN030F010.Focus()
                        Case CST_SHOW_MEN030F020_ID '死亡
                            If ret = XCM.frmBase.Enum_FormReturn.eOK Then
                                'EXEC時
                                Me.DeathRec = CType(de.Value, XSP.datMTI_DEATH_PLUS_OneRec)
                                Me.flgUpdDeathRec = True
                            End If
                            ' The death form is disposed and the field cleared on every return,
                            ' whatever ret is; PreUpdChkData refuses to save while this field is
                            ' not Nothing.
                            If Me.frmMEN030F020 IsNot Nothing Then
                                Me.frmMEN030F020.Dispose()
                            End If
                            Me.frmMEN030F020 = Nothing
                        Case CST_SHOW_MEN030F030_ID '他科受診
                            If ret = XCM.frmBase.Enum_FormReturn.eOK Then
                                'EXEC時
                                Me.OtherDeptRec = CType(de.Value, XSP.datMTI_OTHER_DEPT_OneRec)
                                Me.flgUpdOtherDeptRec = True
                            End If
                            ' This runs on cancel too. An existing OtherDeptRec keeps the count at
                            ' 1 and forces the combo to 1. With no record the count becomes 0, but
                            ' the combo is set to 0 only on eOK, so a cancel leaves the user's
                            ' combo choice alone.
                            If Me.OtherDeptRec IsNot Nothing Then
                                ChRec.OTHER_DEPT_COUNT = 1
                                xcom.setComboValue(Me.cmb117MEN030F010, 1)
                                Me.lbl120MEN030F010.Text = "有"
                            Else
                                ChRec.OTHER_DEPT_COUNT = 0
                                If ret = XCM.frmBase.Enum_FormReturn.eOK Then
                                    'EXEC時
                                    xcom.setComboValue(Me.cmb117MEN030F010, 0)
                                End If
                                Me.lbl120MEN030F010.Text = "無"
                            End If
                            Me.cmb117MEN030F010.Focus()
                        Case CST_SHOW_MEN030F050_ID '主治医
                            If ret = XCM.frmBase.Enum_FormReturn.eOK Then
                                'EXEC時
                                If de.Value IsNot Nothing AndAlso TypeOf de.Value Is DataTable Then
                                    Me.dtDoctor = CType(de.Value, DataTable)
                                    ' 返された行の状態 (追加・変更・削除) はそのまま保存に渡す
                                    ' (追加・変更した行に更新者・更新日時が付き、削除した行は飛ばす)
                                    Me.mlr125MEN030F010.DataSource = Me.dtDoctor
                                    ' Setting the flag marks the doctor list for saving; the ward
                                    ' case below sets flgUpdWard the same way, and both flags are
                                    ' read by PreUpdConfirm.
                                    Me.flgUpdDoctor = True
                                End If
                            End If
                        Case CST_SHOW_MEN030F060_ID '病棟
                            If ret = XCM.frmBase.Enum_FormReturn.eOK Then
                                'EXEC時
                                If de.Value IsNot Nothing AndAlso TypeOf de.Value Is DataTable Then
                                    Me.dtWard = CType(de.Value, DataTable)
                                    Me.mlr126MEN030F010.DataSource = Me.dtWard
                                    Me.flgUpdWard = True
                                End If
                            End If
                        ' The case key here is the control's Name, not a screen ID constant.
                        Case Me.msk003MEN030F010.Name
                            If ret = XCM.frmBase.Enum_FormReturn.eOK Then
                                'EXEC時
                                If de.Value IsNot Nothing AndAlso TypeOf de.Value Is ArrayList Then
                                    Dim alAdress As ArrayList = CType(de.Value, ArrayList)
                                    ' Item 0 is a flag and item 1 is the address record. For
                                    ' example, {1, rec} calls setAddress(rec, True) and {0, rec}
                                    ' calls setAddress(rec, False). A one-item list is ignored.
                                    If alAdress.Count > 1 Then
                                        intAddressFlg = CInt(alAdress(0))
                                        AddressRec = CType(alAdress(1), XSP.datMTM_ADDRESS_OneRec)
                                        Me.setAddress(AddressRec, intAddressFlg = 1)
                                    End If
                                    alAdress = Nothing
                                End If
                            End If
                            Me.msk003MEN030F010.Focus()
                        Case CST_SHOW_MEN030F040_ID '発病
                            ' This case has no eOK check at the top. The key of the nested
                            ' DictionaryEntry picks the date field, which gets focus even on
                            ' cancel; its date is written only on eOK, and CDate throws if
                            ' dent.Value cannot be read as a date.
                            If de.Value IsNot Nothing AndAlso TypeOf de.Value Is DictionaryEntry Then
                                Dim dent As DictionaryEntry = CType(de.Value, DictionaryEntry)
                                Select Case dent.Key
                                    Case Enum_LastOutHsp.eLastOutHsp
                                        '直近退院日
                                        If ret = XCM.frmBase.Enum_FormReturn.eOK Then
                                            'EXEC時
                                            Me.dte098MEN030F010.DateValue = CDate(dent.Value)
                                        End If
                                        Me.dte098MEN030F010.Focus()
                                    Case Enum_LastOutHsp.eSameDiseaseLastOutHsp
                                        '同一傷病直近入院
                                        If ret = XCM.frmBase.Enum_FormReturn.eOK Then
                                            'EXEC時
                                            Me.dte102MEN030F010.DateValue = CDate(dent.Value)
                                        End If
                                        Me.dte102MEN030F010.Focus()
                                    ' Other keys change nothing, and focus stays on
                                    ' txt010MEN030F010.
                                    Case Else
                                End Select
                            End If
                        Case Me.cmb135MEN030F010.Name
                            '後療養費請求状況コンボ
                            If ret = XCM.frmBase.Enum_FormReturn.eOK Then
                                'EXEC時
                                If de.Value IsNot Nothing Then
                                    ' The value is passed as text, or Nothing when no value came
                                    ' back; the cmb145MEN030F010 case below does the same for the
                                    ' second combo.
                                    xcom.setComboValue(Me.cmb135MEN030F010, de.Value.ToString)
                                Else
                                    xcom.setComboValue(Me.cmb135MEN030F010, Nothing)
                                End If
                            End If
                            Me.cmb135MEN030F010.Focus()
                        Case Me.cmb145MEN030F010.Name
                            '後療養費請求状況コンボ
                            If ret = XCM.frmBase.Enum_FormReturn.eOK Then
                                'EXEC時
                                If de.Value IsNot Nothing Then
                                    xcom.setComboValue(Me.cmb145MEN030F010, de.Value.ToString)
                                Else
                                    xcom.setComboValue(Me.cmb145MEN030F010, Nothing)
                                End If
                            End If
                            Me.cmb145MEN030F010.Focus()
                        ' Both combos are reloaded from one query, and what was shown is kept. The
                        ' two combo texts and the two text box texts are captured first and
                        ' written back after the rebind, so the user's entries survive the
                        ' refresh.
                        Case CST_SHOW_XMS130F010_ID '後療養費１ログ複製
                            If ret = XCM.frmBase.Enum_FormReturn.eOK Then
                                'EXEC時
                                Dim ComboValue135 As String = Me.cmb135MEN030F010.Text
                                Dim ComboValue145 As String = Me.cmb145MEN030F010.Text
                                Dim TextboxValue136 As String = Me.txt136MEN030F010.Text
                                Dim TextboxValue146 As String = Me.txt146MEN030F010.Text

                                Dim dt As DataTable = Nothing
                                Using cliDb As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                                    dt = cliCombo.getCombo(cliDb, Enum_ComboType.eMen030f080or090ItmAdmCondKbn) '後療養費請求状況
                                    ' Each combo gets its own copy, so the two controls never
                                    ' share one DataTable, and the original can be disposed inside
                                    ' the Using block.
                                    Me.cmb135MEN030F010.DataSource = dt.Copy
                                    Me.cmb145MEN030F010.DataSource = dt.Copy

                                    If dt IsNot Nothing Then
                                        dt.Dispose()
                                    End If
                                    dt = Nothing
                                End Using
                                ' The drop-down widths are recalculated after the new item lists
                                ' are bound.
                                Me.cmb135MEN030F010.setDropDownWidth()
                                Me.cmb145MEN030F010.setDropDownWidth()

                                xcom.setComboValue(Me.cmb135MEN030F010, ComboValue135)
                                xcom.setComboValue(Me.cmb145MEN030F010, ComboValue145)
                                Me.txt136MEN030F010.Text = TextboxValue136
                                Me.txt146MEN030F010.Text = TextboxValue146
                            End If
                        Case Else
                            ' Keys not matched above go to MyBase.rcvData, so any key handled here
                            ' overrides the base handling.
                            MyBase.rcvData(ret, de)
                    End Select
                End If
            Catch ex As Exception
                ' Throw rethrows with the original stack trace, and the Finally block still clears
                ' the locals.
                Throw
            Finally
                xcom = Nothing
                AddressRec = Nothing
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Returns False only when a target is refused because ChRecOld is Nothing. For a child screen
    ''' it returns nextForm's result; after closing this form it returns True. pSerialNo reaches
    ''' only the disease, operation, care, test and emergency screens.
    ''' </summary>
    Public Overrides Function FuncNextFormSpecify(ByVal eTransit As MEN000F040.Enum_Transit, ByVal pSerialNo As Integer) As Boolean

        log(XCM.clsSysMst.logLevel.eMethodLog, "FuncNextFormSpecify", "画面遷移先指定 Start")

        Try
            Me.SuspendLayout()

            ' With ChRecOld Nothing, every target except eHistory and ePatient is blocked with
            ' message E0003 and False.
            If ChRecOld Is Nothing Then
                '科歴作成前は存在する画面を選択できない
                Select Case eTransit
                    Case MEN000F040.Enum_Transit.eHistory, _
                         MEN000F040.Enum_Transit.ePatient
                        '処理無し
                    Case Else
                        '未作成科歴のときは以下の画面が選択不可
                        showMsg("E0003", "科歴が未登録の", "画面は起動", Nothing)
                        Return False
                End Select
            End If

            Select Case eTransit
                Case MEN000F040.Enum_Transit.eDisease
                    ' Each case replaces its child form field with a new instance built from the
                    ' current ExeMode and keys, and then returns nextForm's result.
                    Me.frmMEN040F010 = Nothing

                    Me.frmMEN040F010 = New MEN040F010(Me.ExeMode, Me.PatientNo, Me.HspHistoryNo, Me.ChNo, pSerialNo)
                    Return nextForm(Me.frmMEN040F010)

                Case MEN000F040.Enum_Transit.eOperation
                    Me.frmMEN050F010 = Nothing

                    Me.frmMEN050F010 = New MEN050F010(Me.ExeMode, Me.PatientNo, Me.HspHistoryNo, Me.ChNo, pSerialNo)
                    Return nextForm(Me.frmMEN050F010)

                Case MEN000F040.Enum_Transit.eCare
                    Me.frmMEN060F010 = Nothing

                    Me.frmMEN060F010 = New MEN060F010(Me.ExeMode, Me.PatientNo, Me.HspHistoryNo, Me.ChNo, pSerialNo)
                    Return nextForm(Me.frmMEN060F010)

                Case MEN000F040.Enum_Transit.eTest
                    Me.frmMEN070F010 = Nothing

                    Me.frmMEN070F010 = New MEN070F010(Me.ExeMode, Me.PatientNo, Me.HspHistoryNo, Me.ChNo, pSerialNo)
                    Return nextForm(Me.frmMEN070F010)

                Case MEN000F040.Enum_Transit.eAssist1
                    Me.frmMEN080F010 = Nothing

                    ' The screens for eAssist1, eAssist2 and eChildbirth are built without pSerialNo.
                    Me.frmMEN080F010 = New MEN080F010(Me.ExeMode, Me.PatientNo, Me.HspHistoryNo, Me.ChNo)
                    Return nextForm(Me.frmMEN080F010)

                Case MEN000F040.Enum_Transit.eAssist2
                    Me.frmMEN090F010 = Nothing

                    Me.frmMEN090F010 = New MEN090F010(Me.ExeMode, Me.PatientNo, Me.HspHistoryNo, Me.ChNo)
                    Return nextForm(Me.frmMEN090F010)

                Case MEN000F040.Enum_Transit.eChildbirth
                    Me.frmMEN100F010 = Nothing

                    Me.frmMEN100F010 = New MEN100F010(Me.ExeMode, Me.PatientNo, Me.HspHistoryNo, Me.ChNo)
                    Return nextForm(Me.frmMEN100F010)

                Case MEN000F040.Enum_Transit.eEmergency
                    Me.frmMEN110F010 = Nothing

                    Me.frmMEN110F010 = New MEN110F010(Me.ExeMode, Me.PatientNo, Me.HspHistoryNo, Me.ChNo, pSerialNo)
                    Return nextForm(Me.frmMEN110F010)

                Case MEN000F040.Enum_Transit.ePatient
                    ' ePatient closes with eOK and eHistory with eCNL. On eOK the owner MEN010F010 ends
                    ' the patient; on any other return it redraws the history lists.
                    Me.FormReturn = XCM.frmBase.Enum_FormReturn.eOK

                    Me.EndProc()
                    Return True

                Case MEN000F040.Enum_Transit.eHistory
                    Me.FormReturn = XCM.frmBase.Enum_FormReturn.eCNL
                    Me.EndProc()
                    Return True

                ' Unlisted transit values open nothing and still report success.
                Case Else
                    Return True

            End Select
        Catch ex As Exception
            Throw
        Finally
            ' ResumeLayout(False) runs on every exit, including the early Return False, so the
            ' SuspendLayout at the top is always paired; False skips an immediate layout pass.
            Me.ResumeLayout(False)
        End Try

    End Function

    ''' <summary>
    ''' With flg True the three date controls show in every doctor row, the list takes the date
    ''' width, and the ward list and btn127MEN030F010 are hidden. With flg False this is reversed.
    ''' The method returns True unless an exception is rethrown.
    ''' </summary>
    Public Overrides Function DispChangeProc(ByVal flg As Boolean) As Boolean

        log(XCM.clsSysMst.logLevel.eMethodLog, "DispChangeProc", "医師日付表示切替処理 Start")

        Try
            If flg = True Then
                Me.mlr126MEN030F010.Visible = False
                Me.btn127MEN030F010.Visible = False
                Me.mlr125MEN030F010.Width = CST_DOCTOR_MULTIROW_WIDTH_DATE
            Else
                Me.mlr126MEN030F010.Visible = True
                ' On restore the button's visibility comes from saveEmergencyVisible rather than
                ' True, so a button hidden for another reason stays hidden.
                Me.btn127MEN030F010.Visible = Me.saveEmergencyVisible
                Me.mlr125MEN030F010.Width = CST_DOCTOR_MULTIROW_WIDTH_NODATE
            End If

            With Me.mlr125MEN030F010
                For lngIdx As Integer = 0 To .RowCount - 1
                    Dim mrd As XCM.BT_MultiRowDetail = .Rows(lngIdx)

                    mrd.Control("dte009MEN030C011").Visible = flg
                    mrd.Control("lbl010MEN030C011").Visible = flg
                    mrd.Control("dte011MEN030C011").Visible = flg

                    If flg = True Then
                        ' With dates shown, a row goes back to its OrgSize width. With dates
                        ' hidden, the row is cut at the left edge of dte009MEN030C011. For
                        ' example, with that control at Left 300, each row becomes 300 wide.
                        mrd.Width = mrd.OrgSize.Width
                    Else
                        mrd.Width = mrd.Control("dte009MEN030C011").Left
                    End If

                    mrd = Nothing
                Next
            End With

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    Public Overrides Function F1KeyProc() As Boolean

        log(XCM.clsSysMst.logLevel.eOperationLog, "F1KeyProc", "Ｆ１キー押下処理 Start")

        Try
            ' flg is fixed at True, so each "flg = X" test below is simply X.
            Dim flg As Boolean = True

            ' Reference mode skips every lookup here and uses only the base F1 handling.
            If flg = (Me.ExeMode = MEN000F010.Enum_ExeMode.eReference) Then
                Return MyBase.F1KeyProc
            End If

            If flg = Me.msk003MEN030F010.Focused Then
                ' OrElse short-circuits, so MyBase.F1KeyProc runs only when the lookup helper
                ' returns False. The two combo cases pass their own Name, the same values rcvData
                ' uses as case keys.
                Return execXSP090F010() OrElse MyBase.F1KeyProc()
            ElseIf flg = Me.cmb117MEN030F010.Focused Then
                Return execMEN030F030() OrElse MyBase.F1KeyProc()
            ElseIf flg = Me.cmb135MEN030F010.Focused Then
                Return execXSP100F010(Me.cmb135MEN030F010.Name) OrElse MyBase.F1KeyProc()
            ElseIf flg = Me.cmb145MEN030F010.Focused Then
                Return execXSP100F010(Me.cmb145MEN030F010.Name) OrElse MyBase.F1KeyProc()
            End If

            ' The doctor rows are scanned only when none of the four fields above has focus. The
            ' row whose staff combo has focus opens ExecStaffForm with that row's combo, its label
            ' and the text of lbl022MEN030F010.
            With Me.mlr125MEN030F010
                For lngIdx As Integer = 0 To .RowCount - 1
                    Dim mrd As XCM.BT_MultiRowDetail = .Rows(lngIdx)
                    If mrd.Control("cmb005MEN030C011").Focused Then
                        Return ExecStaffForm(mrd.Control("cmb005MEN030C011"), mrd.Control("lbl006MEN030C011"), Me.lbl022MEN030F010.Text) OrElse MyBase.F1KeyProc()
                    End If
                    mrd = Nothing
                Next
            End With

            Return MyBase.F1KeyProc

        Catch ex As Exception
            Throw
        End Try

    End Function 'F1プロシージャ

    ''' <summary>
    ''' Returns False at the first failing step: an invalid child control, an open death form or a
    ''' failed chkConsistency. setDefaultValue runs before chkConsistency, so the check sees the
    ''' filled-in defaults.
    ''' </summary>
    Public Overrides Function PreUpdChkData() As Boolean

        log(XCM.clsSysMst.logLevel.eMethodLog, "PreUpdChkData", "更新前チェック処理 Start")

        Try

            '内容のチェック
            If Me.ValidateChildren() = False Then
                Return False
            End If

            '入力チェック
            '死亡入力が表示されていれば閉じさせる
            If Me.frmMEN030F020 IsNot Nothing Then
                ' rcvData sets frmMEN030F020 to Nothing when the death screen returns, so a value
                ' here blocks the save until then; this method shows no message for it.
                Return False
            End If

            '内部データをセット
            setDefaultValue()

            Return chkConsistency() '内部データの整合性チェック

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Returns True unless an exception is rethrown. setInnerData runs first, so chkModifiedChRec
    ''' is evaluated afterwards. Because of OrElse, once flgUpdChRec is True the comparison is
    ''' skipped and the flag stays True.
    ''' </summary>
    Public Overrides Function PreUpdProc() As Boolean

        log(XCM.clsSysMst.logLevel.eMethodLog, "PreUpdProc", "更新前処理 Start")

        Try

            '内部データをセット
            setInnerData()

            '更新フラグのセット
            Me.flgUpdChRec = Me.flgUpdChRec OrElse _
                                    chkModifiedChRec()

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Returns No when none of the eight flags is set. When any flag is set, it returns the user's
    ''' answer for eHistory or ePatient and Yes for any other transit. For example, only flgUpdWard
    ''' set with eDisease gives Yes with no message, while the same flag with eHistory shows Q0005.
    ''' </summary>
    Public Overrides Function PreUpdConfirm(ByVal eTransit As MEN000F040.Enum_Transit) As MsgBoxResult

        log(XCM.clsSysMst.logLevel.eMethodLog, "PreUpdConfirm", "更新前確認メッセージ Start")

        Try
            '---------------------------------------------------------------------
            'データのチェックに問題がなければ、対象データの更新確認メッセージ表示
            '
            '  1.データに変化あり  ⇒ 以下パターン遷移時に確認メッセージ表示
            '  2.データに変化なし  ⇒ メッセージ表示なし
            '---------------------------------------------------------------------

            'データに変化があったか
            If (Me.flgUpdChRec = True) OrElse _
                    (Me.flgUpdDeathRec = True) OrElse _
                    (Me.flgUpdDoctor = True) OrElse _
                    (Me.flgUpdWard = True) OrElse _
                    (Me.flgUpdOtherDeptRec = True) OrElse _
                    (Me.flgUpdMedCostRec = True) OrElse _
                    (Me.flgUpdMedCostDetails = True) OrElse _
                    (Me.flgUpdRegStatus = True) Then

                Select Case eTransit
                    Case MEN000F040.Enum_Transit.eHistory, _
                         MEN000F040.Enum_Transit.ePatient
                        '更新確認メッセージ表示
                        'Q0005： {0}しますか？
                        Return confMsg("Q0005", MessageBoxButtons.YesNoCancel, MessageBoxDefaultButton.Button1, "変更を保存", Nothing)
                    Case Else
                        '処理無し
                End Select
            Else
                'データに変化なし
                Return MsgBoxResult.No
            End If

            '上記以外は、メッセージ表示なし
            Return MsgBoxResult.Yes

        Catch ex As Exception
            Throw
        End Try

    End Function

End Class
