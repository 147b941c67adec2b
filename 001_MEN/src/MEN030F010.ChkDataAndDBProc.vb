' Validates and saves one Ch record of a patient's admission together with its doctor, ward,
' medical-cost, other-department, death and admission records, then recalculates the
' management-status codes of the patient's lending-item records. ChkData runs the field checks and
' reports errors through the shared error list; DBProc performs only the writes selected by the
' flgUpd* flags, all on a single clsDB inside one ctlTran bracket. Most tables are rewritten by
' deleting the rows for the key and inserting the form's data again. For lending items, DBProc
' first maps each Enum_Lenditem to its under- and over-staffing status codes from combo data. It
' then decides per item which record level (Ch, admission or patient) gets which code, flips
' matching sibling records, and finally replaces the patient's whole lending-item set.
Imports XCM
Imports XCM.clsConst
Imports XSP
Imports MRP
Imports BCP

Partial Public Class MEN030F010
    Inherits MEN000F040

    '******************************************************************************
    '* 変数定義
    '******************************************************************************

    '******************************************************************************
    '* チェック処理
    '******************************************************************************
    Public Overrides Function ChkData() As Boolean

        ' Gathers the Ch, doctor and ward check data and hands them to cliMENCheck.chkChInfo
        ' together with this form. It then adds a date error when medical-cost details must be
        ' updated but their day range cannot be derived. It returns False after nextErrForm when
        ' the error list holds any entry, so errors from chkChInfo and from the date test are
        ' reported together; exceptions are rethrown unchanged.
        log(clsSysMst.logLevel.DEBUG, "ChkData", "チェック処理 Start")

        Dim chInfo As ArrayList = Nothing
        Dim doctorInfo As ArrayList = Nothing
        Dim wardInfo As ArrayList = Nothing
        Dim restInfoChange As ArrayList = Nothing

        Dim strDpcStartDt As String = Nothing
        Dim strDpcEndDt As String = Nothing

        Try

            ' The three lists are built before the check call because chkChInfo receives all of
            ' them at once; the two Nothing arguments fill its third and fourth parameters.
            chInfo = setChCheckInfo()
            doctorInfo = setDoctorCheckInfo()
            wardInfo = setWardCheckInfo()

            restInfoChange = cliMENCheck.chkChInfo(chInfo, Me, Nothing, Nothing, doctorInfo, wardInfo)

            ' getMedCostDays is called with False here only to test whether a start and end date
            ' can be derived; the returned dates are not used by this method, and DBProc repeats
            ' the same call before writing details.
            If flgUpdMedCostDetails Then
                If Not getMedCostDays(strDpcStartDt, strDpcEndDt, False) Then
                    ' The error is attached to the dte025MEN030F010 control, so it is reported
                    ' against the start-date field.
                    addErrList("E0016", dte025MEN030F010.Name, "開始日", "開始日", Nothing)
                End If
            End If

            'チェックエラーがある場合
            If getErrCount() > 0 Then
                ' Any collected error, whether added inside chkChInfo or by the date test above,
                ' makes the check fail.
                nextErrForm()
                Return False
            End If

            Return True

        Catch ex As Exception

            Throw

        Finally
            ' The locals are cleared in Finally so this happens on success, on the error return
            ' and on a rethrow alike.
            chInfo = Nothing
            doctorInfo = Nothing
            wardInfo = Nothing
            restInfoChange = Nothing

        End Try
    End Function

    '******************************************************************************
    '* ＤＢ更新
    '******************************************************************************
    Public Overrides Function DBProc() As Boolean

        ' Writes the form's data in two phases. First, before ctlTran(0) is called, it reads the
        ' combo table for each lending item and records which MNGSTATUS_CD stands for under- and
        ' over-staffing. Then, inside the ctlTran bracket, it rewrites each table whose flgUpd*
        ' flag is set. When the Ch record is written, it also recalculates the lending-item status
        ' codes and replaces the patient's lending items. Returns True on success; on any
        ' exception ctlTran(2) runs and the exception is rethrown.
        log(clsSysMst.logLevel.DEBUG, "DBProc", "ＤＢ更新 Start")

        Dim cliMENcom As clsMENCOMMON = Nothing
        Dim sortLendItemUnderstaffingFixCol As SortedList(Of Enum_Lenditem, String) = Nothing
        Dim sortLendItemOverstaffingFixCol As SortedList(Of Enum_Lenditem, String) = Nothing
        Dim objLendItemRec As datMTI_LENDITM_OneRec = Nothing

        Try
            cliMENcom = New clsMENCOMMON

            ' Both maps are keyed by Enum_Lenditem and are filled only in the first loop; an item
            ' with no matching combo row has no key, which later yields a Nothing code.
            sortLendItemUnderstaffingFixCol = New SortedList(Of Enum_Lenditem, String)
            sortLendItemOverstaffingFixCol = New SortedList(Of Enum_Lenditem, String)

            ' One clsDB serves both the combo reads and the bracketed writes, and it is disposed
            ' when the Using block ends, including after a rethrow.
            Using DB As New clsDB(clsSysMst.ctlConfigData, False)

                Dim flgUnderStaffing As Boolean = False
                Dim flgOverStaffing As Boolean = False

                Dim intCombo2ValueForEachItem As Integer
                Dim intEnvVal As Integer
                Dim intSerialNo As Integer

                Dim intFixCol As Integer

                Dim enmComboType As XSP.clsComboCom.Enum_ComboType

                Dim strUpdMngStatusCd As String = Nothing
                Dim strForOtherRecordMngStatusCd As String = Nothing

                '固定カラム毎にForを回す
                For Each empEnumItm As Enum_Lenditem In System.Enum.GetValues(GetType(Enum_Lenditem))

                    ' Items for which the indexer returns Nothing are skipped here and again in
                    ' the second loop.
                    If Not Me(empEnumItm) Is Nothing Then

                        ' Each handled item reads its own combo type. Case Else leaves the whole
                        ' For Each rather than skipping one item, so enumeration values after the
                        ' first unlisted one never get codes; the enum order therefore decides
                        ' which items are mapped.
                        Select Case empEnumItm
                            Case Enum_Lenditem.DPC_DT
                                enmComboType = XSP.clsComboCom.Enum_ComboType.ALL0
                            Case Enum_Lenditem.FORMER_DEPT_CD
                                '診療科
                                enmComboType = XSP.clsComboCom.Enum_ComboType.SECTION
                            Case Enum_Lenditem.FORMER_WARD_CD
                                '貸出物３の管理状況 (WARD は病棟のコンボ)
                                enmComboType = XSP.clsComboCom.Enum_ComboType.eLendItem3MngStatus
                            Case Enum_Lenditem.FORMER_DOCTOR1_CD
                                '貸出物４の管理状況 (DOCTOR は医師のコンボ)
                                enmComboType = XSP.clsComboCom.Enum_ComboType.eLendItem4MngStatus
                            Case Enum_Lenditem.BYOMEI1_CD
                                '主病名１
                                enmComboType = XSP.clsComboCom.Enum_ComboType.BYOMEI
                            Case Else
                                Exit For
                        End Select
                        'コンボボックスのデータを取得してコードとFIXED_CD1の抽出・格納をループする
                        Using dt As DataTable = cliCombo.getCombo(DB, enmComboType)

                            ' For every row whose FIXED_CD1 parses as an integer equal to
                            ' UnderStaffing or OverStaffing, that row's MNGSTATUS_CD is stored
                            ' under the item; other or non-numeric FIXED_CD1 values are ignored.
                            ' If two rows carry the same FIXED_CD1, the later row overwrites the
                            ' earlier one. Example: rows ('A', UnderStaffing) and ('B',
                            ' OverStaffing) for BYOMEI1_CD give under code 'A' and over code 'B'.
                            If dt IsNot Nothing AndAlso dt.Rows.Count > 0 Then
                                For Each dr As DataRow In dt.Rows
                                    If Integer.TryParse(dr.Item("FIXED_CD1").ToString(), intCombo2ValueForEachItem) Then
                                        Select Case intCombo2ValueForEachItem
                                            Case clsConst.Enum_LendStat_Fix1.UnderStaffing
                                                sortLendItemUnderstaffingFixCol(empEnumItm) = dr.Item("MNGSTATUS_CD").ToString()

                                            Case clsConst.Enum_LendStat_Fix1.OverStaffing
                                                sortLendItemOverstaffingFixCol(empEnumItm) = dr.Item("MNGSTATUS_CD").ToString()

                                        End Select
                                    End If
                                Next

                            End If
                        End Using
                    End If

                Next

                ' The ctlTran calls bracket every write below: 0 runs before the first write, 1
                ' runs only after all of them succeed, and 2 runs in the Catch when any of them
                ' throws.
                DB.ctlTran(0, False)

                Try

                    ' Doctor rows for this patient, admission history and Ch number are deleted
                    ' first and then reinserted from dtDoctor. Rows marked Deleted are skipped
                    ' before any field is touched, since a deleted DataRow rejects field access.
                    ' The remaining rows are renumbered from 1 in grid order; for example, states
                    ' Unchanged, Deleted, Added give serial numbers 1 and 2. Added and Modified
                    ' rows pass True as the insert flag, and unchanged rows pass False.
                    If flgUpdDoctor Then
                        Using cliDoc As New clsMTI_DOCTOR
                            cliDoc.execDelDoctorCh(DB, PatientNo, HspHistoryNo, ChNo)
                            intSerialNo = 0
                            For Each dr As DataRow In dtDoctor.Rows
                                Dim flgInsMode As Boolean = False
                                Select Case dr.RowState
                                    Case DataRowState.Deleted

                                        Continue For

                                    Case DataRowState.Added, DataRowState.Modified
                                        flgInsMode = True
                                End Select
                                intSerialNo += 1
                                ' The key columns are overwritten on every kept row, so rows added
                                ' in the grid carry the current key before insertion.
                                dr.Item("PATIENT_NO") = PatientNo
                                dr.Item("HSP_HISTORY_NO") = HspHistoryNo
                                dr.Item("CH_NO") = ChNo
                                dr.Item("DOCTOR_SERIAL_NO") = intSerialNo

                                cliDoc.execInsDoctorOneRec(DB, dr, flgInsMode)
                            Next
                        End Using
                    End If

                    ' Same delete-and-reinsert pattern as the doctor block, using dtWard and
                    ' WARD_SERIAL_NO; the serial counter is reset so ward numbering also starts at
                    ' 1.
                    If flgUpdWard Then
                        Using cliWard As New clsMTI_WARD
                            cliWard.execDelWardCh(DB, PatientNo, HspHistoryNo, ChNo)
                            intSerialNo = 0
                            For Each dr As DataRow In dtWard.Rows
                                Dim flgInsMode As Boolean = False
                                Select Case dr.RowState
                                    Case DataRowState.Deleted

                                        Continue For

                                    Case DataRowState.Added, DataRowState.Modified
                                        flgInsMode = True
                                End Select
                                intSerialNo += 1
                                dr.Item("PATIENT_NO") = PatientNo
                                dr.Item("HSP_HISTORY_NO") = HspHistoryNo
                                dr.Item("CH_NO") = ChNo
                                dr.Item("WARD_SERIAL_NO") = intSerialNo

                                cliWard.execInsWardOneRec(DB, dr, flgInsMode)
                            Next
                        End Using
                    End If

                    ' The medical-cost row for this patient, admission history and Ch key is
                    ' replaced by a delete followed by an insert from MedCostRec.
                    If flgUpdMedCostRec Then
                        Using cliMedCost As New clsMTI_MED_COST
                            cliMedCost.execDelMedCostOneRec(DB, PatientNo, HspHistoryNo, ChNo)
                            cliMedCost.execInsMedCostOneRec(DB, MedCostRec)
                        End Using
                    End If

                    Dim strDpcStartDt As String = Nothing
                    Dim strDpcEndDt As String = Nothing
                    ' The day range is derived again, so details are written only when the test
                    ' that ChkData ran still succeeds. The delete takes only the patient number,
                    ' so every detail row of the patient is removed before the rows held in
                    ' MedCostDetails are inserted. When MedCostDetails is Nothing, the patient is
                    ' left with no detail rows.
                    If flgUpdMedCostDetails AndAlso getMedCostDays(strDpcStartDt, strDpcEndDt, False) Then
                        Using clsMedCostDetail As New clsMTI_MED_COST_DETAILS
                            clsMedCostDetail.execDelMedCostDetailsPatient(DB, PatientNo)

                            If MedCostDetails IsNot Nothing Then
                                For Each medCostDetailRec As datMTI_MED_COST_DETAILS_PLUS_OneRec In MedCostDetails
                                    clsMedCostDetail.execInsMedCostDetailsOneRec(DB, medCostDetailRec, False)
                                Next
                            End If
                        End Using
                    End If

                    ' Other-department data is replaced for this Ch key, while the death data
                    ' below is deleted and reinserted by patient number alone.
                    If flgUpdOtherDeptRec Then
                        Using clsOtherDept As New clsMTI_OTHER_DEPT
                            clsOtherDept.execDelOtherDeptOneRec(DB, PatientNo, HspHistoryNo, ChNo)
                            clsOtherDept.execInsOtherDeptOneRec(DB, OtherDeptRec)
                        End Using
                    End If

                    If flgUpdDeathRec Then
                        Using cliDeath As New clsMTI_DEATH
                            cliDeath.execDelDeathOneRec(DB, PatientNo)
                            cliDeath.execInsDeathOneRec(DB, DeathRec)
                        End Using
                    End If

                    ' NEW_REG_DT is stamped with the current time only when both it and LASTUPD_DT
                    ' still hold their default value, so a record with either date set keeps its
                    ' registration date.
                    If flgUpdChRec Then
                        If ChRec.LASTUPD_DT = Nothing AndAlso ChRec.NEW_REG_DT = Nothing Then
                            ChRec.NEW_REG_DT = Now
                        End If
                        ' The Ch row is deleted and reinserted from ChRec; the optional
                        ' registration-status update runs after the insert, so it acts on the row
                        ' just written.
                        Using cliCh As New clsMTI_CH
                            cliCh.execDelChOneRec(DB, PatientNo, HspHistoryNo, ChNo)
                            cliCh.execInsChOneRec(DB, ChRec)
                            If flgUpdRegStatus Then
                                cliCh.execUpdChOtherRegStatus(DB, PatientNo, HspHistoryNo, ChNo, strRegStatusHsp, strRegStatusOutHsp)
                            End If
                        End Using

                        '異動情報を更新する時に、該当患者の入院記録を取得して更新する
                        HspRec = cliMENcom.getHspRecFromChInfo(DB, PatientNo, HspHistoryNo)

                        ' HspRec is reread through cliMENcom after the Ch row has been rewritten,
                        ' inside the same ctlTran bracket, and then replaces the admission row by
                        ' delete and insert.
                        Using cliHsp As New clsMTI_HSP
                            cliHsp.execDelHspOneRec(DB, PatientNo, HspHistoryNo)
                            cliHsp.execInsHspOneRec(DB, HspRec)
                        End Using

                        ' Runs after the admission row is rewritten, on the same DB object, keyed
                        ' by the patient number alone.
                        Call cliMENcom.updBasicInfoLastLeftHspDt(DB, PatientNo)

                        ' Lending items are handled only inside the Ch update, and the status
                        ' rules below read HspRec and ChRec, which this block has just refreshed.
                        Using cliLendItem As New XSP.clsMTI_LENDITM

                            '全てのチェックが終了した後から貸出票に対する処理を行う
                            If Not LendItemMst Is Nothing Then
                                ' LendItemRec is loaded only when LendItemMst exists; the
                                ' patient's full set is always loaded next, and that set is what
                                ' the final delete-and-insert writes.
                                LendItemRec = cliLendItem.getLendItem(DB, PatientNo, HspHistoryNo, ChNo, LendItemMst)
                            End If

                            LendItemPatient = cliLendItem.getLendItemPatient(DB, PatientNo)

                            ' The three blocks make sure a record exists at each level the status
                            ' rules can target: Ch level (full key), admission level (Ch number 0)
                            ' and patient level (admission history and Ch number 0). Missing ones
                            ' are created with only their key fields set and stored through the
                            ' indexer, so the lookups in the loop below can find them.
                            objLendItemRec = Me(PatientNo, HspHistoryNo, ChNo)
                            If objLendItemRec Is Nothing Then

                                objLendItemRec = New datMTI_LENDITM_OneRec()
                                objLendItemRec.PATIENT_NO = PatientNo
                                objLendItemRec.HSP_HISTORY_NO = HspHistoryNo
                                objLendItemRec.CH_NO = ChNo
                                Me(PatientNo, HspHistoryNo, ChNo) = objLendItemRec
                            End If

                            objLendItemRec = Me(PatientNo, HspHistoryNo, 0)
                            If objLendItemRec Is Nothing Then
                                objLendItemRec = New datMTI_LENDITM_OneRec()
                                objLendItemRec.PATIENT_NO = PatientNo
                                objLendItemRec.HSP_HISTORY_NO = HspHistoryNo
                                Me(PatientNo, HspHistoryNo, 0) = objLendItemRec
                            End If

                            objLendItemRec = Me(PatientNo, 0, 0)
                            If objLendItemRec Is Nothing Then
                                objLendItemRec = New datMTI_LENDITM_OneRec()
                                objLendItemRec.PATIENT_NO = PatientNo
                                Me(PatientNo, 0, 0) = objLendItemRec
                            End If

                            ' Second pass over the items. For each item it decides which record
                            ' level the item belongs to and whether the admission is in an under-
                            ' or over-staffing state. It then picks the code to write and decides
                            ' whether sibling records must be flipped.
                            For Each empEnumItm As Enum_Lenditem In System.Enum.GetValues(GetType(Enum_Lenditem))


                                If Me(empEnumItm) Is Nothing Then
                                    Continue For
                                End If

                                Dim objRec As datMTM_LENDITEM = Me(empEnumItm)

                                ' UNIT_CD selects the record level; a value that is not an integer
                                ' is treated as 0, the Ch level.
                                If Not Integer.TryParse(objRec.UNIT_CD, intFixCol) Then
                                    intFixCol = 0
                                End If
                                objRec = Nothing

                                Dim strUnderStaffingComboCode As String

                                ' Missing keys yield Nothing codes, which can block the direct
                                ' update and always block the sibling update for that item.
                                If sortLendItemUnderstaffingFixCol.ContainsKey(empEnumItm) Then
                                    strUnderStaffingComboCode = sortLendItemUnderstaffingFixCol.Item(empEnumItm)
                                Else
                                    strUnderStaffingComboCode = Nothing
                                End If

                                Dim strOverStaffingComboCode As String

                                If sortLendItemOverstaffingFixCol.ContainsKey(empEnumItm) Then
                                    strOverStaffingComboCode = sortLendItemOverstaffingFixCol.Item(empEnumItm)
                                Else
                                    strOverStaffingComboCode = Nothing
                                End If

                                ' Both flags are reset per item, so a state found for one item
                                ' never carries into the next.
                                flgUnderStaffing = False
                                flgOverStaffing = False

                                '0原票  1サマリ  2その他
                                Select Case intFixCol

                                    ' Select Case on True picks the first Case whose expression is
                                    ' True. If the admission's OUT_HSP_DT is still the default
                                    ' value, under-staffing is set. Otherwise, an OUT_HSP_FLG of
                                    ' -1 on the Ch record sets over-staffing. Otherwise both flags
                                    ' stay False. Only the Ch-level record is targeted.
                                    Case 0

                                        objLendItemRec = Me(PatientNo, HspHistoryNo, ChNo)
                                        Dim flgNyuuinChuu As Boolean = True
                                        Select Case flgNyuuinChuu
                                            Case HspRec.OUT_HSP_DT.Equals(Nothing)
                                                flgUnderStaffing = True
                                            Case ChRec.OUT_HSP_FLG = -1
                                                flgOverStaffing = True
                                            Case Else
                                                'そのまま（レコード状態が「過剰管理」にて作成されている場合を考慮）
                                        End Select

                                    ' Levels 1 and 2 never set a flag here, so for them only the
                                    ' env-driven FORMER_DEPT_CD branch below can raise one.
                                    Case 1
                                        'サマリ

                                        objLendItemRec = Me(PatientNo, HspHistoryNo, 0)

                                    Case 2
                                        'その他項目

                                        objLendItemRec = Me(PatientNo, 0, 0)

                                    ' Any other UNIT_CD value leaves no target record, and the
                                    ' item is skipped.
                                    Case Else

                                        objLendItemRec = Nothing

                                End Select

                                If objLendItemRec Is Nothing Then

                                    Continue For
                                End If

                                'フラグが1のケースと0のケースは、下記のIF文で一律で対象とする
                                If flgUnderStaffing Xor flgOverStaffing Then
                                    '上の条件式により、フラグが一つはTrueであることが保証される

                                    Select Case empEnumItm

                                        ' With exactly one flag set, only DPC_DT and
                                        ' FORMER_DEPT_CD may keep it; every other item clears
                                        ' both. DPC_DT clears both when LENDITEM_DPCDT_LOCK parses
                                        ' to 2.
                                        Case Enum_Lenditem.DPC_DT

                                            If Integer.TryParse(XCM.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.LENDITEM_DPCDT_LOCK), intEnvVal) AndAlso intEnvVal = 2 Then

                                                flgUnderStaffing = False
                                                flgOverStaffing = False
                                            End If

                                        ' FORMER_DEPT_CD clears both flags when
                                        ' LENDITEM_FALSE_STATEMENT is not an integer. When it is
                                        ' 2, only the under flag is cleared, so an over-staffing
                                        ' state survives while an under-staffing state ends with
                                        ' no flag. Any other value keeps the flag.
                                        Case Enum_Lenditem.FORMER_DEPT_CD

                                            If Not Integer.TryParse(XCM.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.LENDITEM_FALSE_STATEMENT), intEnvVal) Then

                                                flgUnderStaffing = False
                                                flgOverStaffing = False
                                            Else
                                                Select Case intEnvVal
                                                    Case 2
                                                        '入院中フラグがFALSEのケース

                                                        flgUnderStaffing = False

                                                    Case Else
                                                End Select
                                            End If

                                        Case Else

                                            flgUnderStaffing = False
                                            flgOverStaffing = False
                                    End Select

                                Else
                                    '全てのケースでフラグ処理がスルーされているので、無条件で画面値を参照して最終更新するケース

                                    Select Case empEnumItm
                                        ' Reached when neither flag is set, for example at levels
                                        ' 1 and 2. With LENDITEM_FALSE_STATEMENT equal to 2,
                                        ' FORMER_DEPT_CD gets the over flag anyway. Example:
                                        ' UNIT_CD 1 and env value 2 give flgOverStaffing True, so
                                        ' the over code can be chosen below and siblings can be
                                        ' flipped.
                                        Case Enum_Lenditem.FORMER_DEPT_CD

                                            If Integer.TryParse(XCM.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.LENDITEM_FALSE_STATEMENT), intEnvVal) AndAlso intEnvVal = 2 Then
                                                flgOverStaffing = True
                                            End If
                                        Case Else

                                    End Select

                                End If

                                ' chkUpdMngStatusCd is asked first with UnderStaffing and then
                                ' with OverStaffing, and the first True picks the base code.
                                ' Within that branch, the opposite code wins only when its flag is
                                ' set and the code is not empty. Example: the under test passes,
                                ' flgOverStaffing is True and the over code is 'B', so 'B' is
                                ' written; with the flag False, the under code is written.
                                If True = chkUpdMngStatusCd(empEnumItm, clsConst.Enum_LendStat_Fix1.UnderStaffing) Then
                                    '画面値優先のケース
                                    If True = flgOverStaffing AndAlso Not String.IsNullOrEmpty(strOverStaffingComboCode) Then
                                        strUpdMngStatusCd = strOverStaffingComboCode
                                    Else
                                        '排他で不足管理コードの設定
                                        strUpdMngStatusCd = strUnderStaffingComboCode
                                    End If
                                ElseIf True = chkUpdMngStatusCd(empEnumItm, clsConst.Enum_LendStat_Fix1.OverStaffing) Then
                                    '画面値優先のケース
                                    If True = flgUnderStaffing AndAlso Not String.IsNullOrEmpty(strUnderStaffingComboCode) Then
                                        strUpdMngStatusCd = strUnderStaffingComboCode
                                    Else
                                        '排他で過剰管理コードの設定
                                        strUpdMngStatusCd = strOverStaffingComboCode
                                    End If
                                Else
                                    ' With neither test True, no code is written for the item
                                    ' here, though the sibling step below can still run.
                                    strUpdMngStatusCd = Nothing
                                End If
                                ' Each item owns one status column: DPC_DT the RECORD column,
                                ' FORMER_DEPT_CD the SUMMARY column, and FORMER_WARD_CD,
                                ' FORMER_DOCTOR1_CD and BYOMEI1_CD the OTHER1 to OTHER3 columns.
                                ' The last-update user and date are cleared only when the value
                                ' actually changes. The record is then stored back under its own
                                ' key.
                                If Not String.IsNullOrEmpty(strUpdMngStatusCd) Then
                                    With objLendItemRec
                                        Select Case empEnumItm
                                            Case Enum_Lenditem.DPC_DT
                                                If Not .RECORD_MNGSTATUS_CD = strUpdMngStatusCd Then
                                                    .RECORD_MNGSTATUS_CD = strUpdMngStatusCd
                                                    .LASTUPDUSER_CD = Nothing
                                                    .LASTUPD_DT = Nothing
                                                End If
                                            Case Enum_Lenditem.FORMER_DEPT_CD
                                                If .SUMMARY_MNGSTATUS_CD <> strUpdMngStatusCd Then
                                                    .SUMMARY_MNGSTATUS_CD = strUpdMngStatusCd
                                                    .LASTUPDUSER_CD = Nothing
                                                    .LASTUPD_DT = Nothing
                                                End If
                                            Case Enum_Lenditem.FORMER_WARD_CD
                                                If .OTHER1_MNGSTATUS_CD <> strUpdMngStatusCd Then
                                                    .OTHER1_MNGSTATUS_CD = strUpdMngStatusCd
                                                    .LASTUPDUSER_CD = Nothing
                                                    .LASTUPD_DT = Nothing
                                                End If
                                            Case Enum_Lenditem.FORMER_DOCTOR1_CD
                                                If .OTHER2_MNGSTATUS_CD <> strUpdMngStatusCd Then
                                                    .OTHER2_MNGSTATUS_CD = strUpdMngStatusCd
                                                    .LASTUPDUSER_CD = Nothing
                                                    .LASTUPD_DT = Nothing
                                                End If
                                            Case Enum_Lenditem.BYOMEI1_CD
                                                If .OTHER3_MNGSTATUS_CD <> strUpdMngStatusCd Then
                                                    .OTHER3_MNGSTATUS_CD = strUpdMngStatusCd
                                                    .LASTUPDUSER_CD = Nothing
                                                    .LASTUPD_DT = Nothing
                                                End If
                                        End Select
                                        Me(.PATIENT_NO, .HSP_HISTORY_NO, .CH_NO) = objLendItemRec
                                    End With
                                End If

                                'フラグの状態確認にてそのままou/inコード毎のレコード状態をuseするパターンを弾く
                                If False = (flgUnderStaffing Xor flgOverStaffing) Then
                                    ' Without exactly one flag set, the item is finished here; the
                                    ' checks below also require rows in dtChSameHsp and both an
                                    ' under and an over code.
                                    Continue For
                                End If

                                If False = (dtChSameHsp IsNot Nothing AndAlso dtChSameHsp.Rows.Count > 0) Then
                                    Continue For
                                End If

                                '同じ施設内のレコード状態で更新されます
                                If False = (Not String.IsNullOrEmpty(strUnderStaffingComboCode)) Then
                                    Continue For
                                End If

                                If False = (Not String.IsNullOrEmpty(strOverStaffingComboCode)) Then
                                    Continue For
                                End If

                                ' The flag selects the swap direction: strUpdMngStatusCd holds the
                                ' code to look for and strForOtherRecordMngStatusCd the code to
                                ' put in. Example: with under code 'A', over code 'B' and
                                ' flgUnderStaffing True, sibling records showing 'B' are changed
                                ' to 'A'; with flgOverStaffing True, 'A' becomes 'B'.
                                Select Case True

                                    Case flgUnderStaffing

                                        strUpdMngStatusCd = strOverStaffingComboCode
                                        strForOtherRecordMngStatusCd = strUnderStaffingComboCode

                                        Exit Select

                                    Case flgOverStaffing

                                        strUpdMngStatusCd = strUnderStaffingComboCode
                                        strForOtherRecordMngStatusCd = strOverStaffingComboCode

                                        Exit Select

                                    Case Else

                                        '処理無し
                                        Continue For
                                End Select

                                '同じ施設内のレコード状態
                                For Each dr As DataRow In dtChSameHsp.Rows

                                    ' Only rows whose END_DT reads as a date are considered. The
                                    ' record is looked up by the row's own key and skipped if the
                                    ' indexer returns Nothing, since no new record is created
                                    ' here.
                                    If Not IsDate(dr.Item("END_DT")) Then
                                        Continue For
                                    End If

                                    objLendItemRec = Me(CType(dr.Item("PATIENT_NO"), String), CType(dr.Item("HSP_HISTORY_NO"), Integer), CType(dr.Item("CH_NO"), Integer))

                                    If objLendItemRec Is Nothing Then
                                        Continue For
                                    Else
                                        With objLendItemRec
                                            ' The same column mapping as the direct update
                                            ' applies, but a column changes only when it currently
                                            ' holds the searched code, so siblings with any other
                                            ' code keep it. A change clears the last-update user
                                            ' and date, and the record is stored back under its
                                            ' own key.
                                            Select Case empEnumItm

                                                Case Enum_Lenditem.DPC_DT
                                                    If .RECORD_MNGSTATUS_CD = strUpdMngStatusCd Then
                                                        If Not .RECORD_MNGSTATUS_CD = strForOtherRecordMngStatusCd Then
                                                            .RECORD_MNGSTATUS_CD = strForOtherRecordMngStatusCd
                                                            .LASTUPDUSER_CD = Nothing
                                                            .LASTUPD_DT = Nothing
                                                        End If
                                                    End If
                                                Case Enum_Lenditem.FORMER_DEPT_CD
                                                    If .SUMMARY_MNGSTATUS_CD = strUpdMngStatusCd Then
                                                        If .SUMMARY_MNGSTATUS_CD <> strForOtherRecordMngStatusCd Then
                                                            .SUMMARY_MNGSTATUS_CD = strForOtherRecordMngStatusCd
                                                            .LASTUPDUSER_CD = Nothing
                                                            .LASTUPD_DT = Nothing
                                                        End If
                                                    End If
                                                Case Enum_Lenditem.FORMER_WARD_CD
                                                    If .OTHER1_MNGSTATUS_CD = strUpdMngStatusCd Then
                                                        If .OTHER1_MNGSTATUS_CD <> strForOtherRecordMngStatusCd Then
                                                            .OTHER1_MNGSTATUS_CD = strForOtherRecordMngStatusCd
                                                            .LASTUPDUSER_CD = Nothing
                                                            .LASTUPD_DT = Nothing
                                                        End If
                                                    End If
                                                Case Enum_Lenditem.FORMER_DOCTOR1_CD
                                                    If .OTHER2_MNGSTATUS_CD = strUpdMngStatusCd Then
                                                        If .OTHER2_MNGSTATUS_CD <> strForOtherRecordMngStatusCd Then
                                                            .OTHER2_MNGSTATUS_CD = strForOtherRecordMngStatusCd
                                                            .LASTUPDUSER_CD = Nothing
                                                            .LASTUPD_DT = Nothing
                                                        End If
                                                    End If
                                                Case Enum_Lenditem.BYOMEI1_CD
                                                    If .OTHER3_MNGSTATUS_CD = strUpdMngStatusCd Then
                                                        If .OTHER3_MNGSTATUS_CD <> strForOtherRecordMngStatusCd Then
                                                            .OTHER3_MNGSTATUS_CD = strForOtherRecordMngStatusCd
                                                            .LASTUPDUSER_CD = Nothing
                                                            .LASTUPD_DT = Nothing
                                                        End If
                                                    End If
                                            End Select
                                            Me(.PATIENT_NO, .HSP_HISTORY_NO, .CH_NO) = objLendItemRec
                                        End With
                                    End If
                                Next
                            Next

                            ' Every lending-item row of the patient is deleted, and then each
                            ' record in LendItemPatient is inserted with False as the last
                            ' argument, so the patient's rows end up as LendItemPatient holds
                            ' them. When LendItemPatient is Nothing, the patient ends with no
                            ' rows.
                            cliLendItem.execDelLendItemPatient(DB, PatientNo)

                            If Not LendItemPatient Is Nothing Then
                                For Each objLendItemRec In LendItemPatient
                                    cliLendItem.execInsLendItemOneRec(DB, objLendItemRec, False)
                                Next
                            End If
                        End Using
                    End If

                    ' Reached only when every selected write has succeeded.
                    DB.ctlTran(1, False)
                Catch ex As Exception
                    ' A failure in any write triggers the 2 call before the exception leaves the
                    ' Using block, which then disposes the DB object.
                    DB.ctlTran(2, False)
                    Throw
                End Try
            End Using

            ' True is the only value returned; failures surface as exceptions, not as False.
            Return True

        Catch ex As Exception

            Throw

        Finally
            ' The locals are cleared whether the method returns or rethrows.
            cliMENcom = Nothing
            sortLendItemUnderstaffingFixCol = Nothing
            sortLendItemOverstaffingFixCol = Nothing
            objLendItemRec = Nothing
        End Try
    End Function
End Class
