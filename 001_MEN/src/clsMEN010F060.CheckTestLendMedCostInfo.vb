' Validates grid rows from several tabs of one screen and counts the error cells each group of
' checks raises. Each public function takes an ArrayList of row objects and an optional checkbox
' array that switches check groups on or off. It walks the rows with a 1-based row number and
' reports failures through AddErrMsgTable or AddErrMsgTable2, which share rErrAllCnt and fbase
' with the caller. It returns an ArrayList with one slot per group, holding that group's count, or
' Nothing where the group was switched off. The two medical-cost checks open a database connection
' and two master readers, and they dispose of all three in reverse order.
Option Strict On
Option Explicit On

Imports XCM
Imports XMS
Imports XSP

Partial Public NotInheritable Class clsMEN010F060 : Implements IDisposable

    ''' <summary>
    ''' チェック処理の準備を行う
    ''' </summary>
    Public Function chkTestInfo(ByVal aryTable As ArrayList, ByRef fbase As MEN000F010, Optional ByRef rErrAllCnt As Integer = 0, Optional ByVal rChkBOX() As CheckBox = Nothing) As ArrayList

        ' 1-based row number passed to every error call; it is incremented before any check, so
        ' the first row reports as 1.
        Dim intRow As Integer = 0
        ' Serves twice: first as the loop counter that sizes aryErrCnt, then as the working error
        ' count of whichever check group is running for the current row.
        Dim cntCol As Integer = 0
        Dim dateSatDt As Date? = Nothing      '基準日（入院日 or 科開始日）
        Dim dateEndDt As Date? = Nothing      '終了日（退院日 or 科終了日）
        ' Receive the large, middle and 3-digit classification codes derived from the row's ICD9CM
        ' code; they are reset before each lookup.
        Dim wkDIGS3_GRP_CD As String = String.Empty
        Dim wkM_GRP_CD As String = String.Empty
        Dim wkL_GRP_CD As String = String.Empty
        ' Detail text for the date-range error, chosen by the patient management number setting.
        Dim strErrMsg As String = String.Empty
        Dim clsMenCom As clsMENCOMMON
        Dim tblErrInfo As DataTable

        Try
            clsMenCom = New clsMENCOMMON
            Dim aryErrCnt As New ArrayList
            tblErrInfo = New DataTable

            'エラーセル数をコントロール数分確保しておく
            cntCol = 0
            ' Runs for cntCol 0 through 3, giving four zero slots indexed like rChkBOX(0) to
            ' rChkBOX(3); with an empty aryTable these zeros are returned as they are.
            Do Until cntCol > 3
                aryErrCnt.Add(0)
                cntCol = cntCol + 1
            Loop

            ' Each element is cast to datTestInfo; an element of any other type raises
            ' InvalidCastException, which the Catch rethrows.
            For Each datRow As datTestInfo In aryTable

                intRow = intRow + 1

                '----------------------------------------------------------------------------------------------------
                '   ｺｰﾄﾞの値と既存件数のチェック
                '----------------------------------------------------------------------------------------------------
                '----------------------------------------------------------------------------------------------------
                '   検査区分コード
                '----------------------------------------------------------------------------------------------------
                If rChkBOX Is Nothing OrElse rChkBOX(0).Checked = True Then
                    ' Group 0 (required fields) runs when no checkbox array is given or box 0 is
                    ' checked, and it resumes the running count from slot 0; CInt of Nothing
                    ' yields 0.
                    cntCol = CInt(aryErrCnt(0))

                    If String.IsNullOrEmpty(datRow.TEST_DIV) = True Then
                        ' cntCol and rErrAllCnt go to the helper, and cntCol is stored back into
                        ' slot 0 after the group, so whatever value the helper leaves there
                        ' carries over to the next row.
                        Call AddErrMsgTable2(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, datRow.TEST_SERIAL_NO, intRow, cntCol, fbase,
                                             9, clsMEN010F060.Enum_Control_ID.TEST_DIV, "検査区分コード", "E0001")
                    End If

                    '----------------------------------------------------------------------------------------------------
                    '   ＩＣＤ９ＣＭコード
                    '----------------------------------------------------------------------------------------------------
                    If String.IsNullOrEmpty(datRow.ICD9CM_CD) = True Then
                        ' Each missing field is reported on its own, so one row can add up to four
                        ' E0001 errors in this group.
                        Call AddErrMsgTable2(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, datRow.TEST_SERIAL_NO, intRow, cntCol, fbase,
                                             9, clsMEN010F060.Enum_Control_ID.ICD9CM_CD, "ＩＣＤ９ＣＭコード", "E0001")
                    End If
                    '----------------------------------------------------------------------------------------------------
                    '   検査名
                    '----------------------------------------------------------------------------------------------------
                    If String.IsNullOrEmpty(datRow.TEST_NM) = True Then
                        Call AddErrMsgTable2(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, datRow.TEST_SERIAL_NO, intRow, cntCol, fbase,
                                             9, clsMEN010F060.Enum_Control_ID.TEST_NM, "検査名", "E0001")
                    End If
                    '----------------------------------------------------------------------------------------------------
                    '   実施日
                    '----------------------------------------------------------------------------------------------------
                    If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.PATIENT_MANAGEMENT_NO) <> CStr(datEnv.Enum_PATIENT_MANAGEMENT_NO.PATIENT_NO) Then
                        '患者番号じゃないとき
                        If IsDateEx(datRow.TEST_DT) = False Then
                            ' The test date is required only when the patient management number
                            ' setting is something other than patient number; under patient-number
                            ' management an empty date passes here.
                            Call AddErrMsgTable2(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, datRow.TEST_SERIAL_NO, intRow, cntCol, fbase,
                                             9, clsMEN010F060.Enum_Control_ID.TEST_DT, "実施日", "E0001")
                        End If
                    End If

                    ' Persists this group's count so the next row continues from it rather than
                    ' from zero.
                    aryErrCnt(0) = cntCol
                Else
                    ' A skipped group leaves Nothing instead of a count, so the caller can tell a
                    ' group that was off from one that ran clean and returns 0.
                    aryErrCnt(0) = Nothing
                End If

                '----------------------------------------------------------------------------------------------------
                '   ＩＣＤ９ＣＭコードマスタとの整合性チェック
                '----------------------------------------------------------------------------------------------------
                If rChkBOX Is Nothing OrElse rChkBOX(1).Checked = True Then
                    ' Group 1 treats a code with no name beside it as absent from the master. An
                    ' empty code is skipped here because group 0 already reports it.
                    cntCol = CInt(aryErrCnt(1))

                    If String.IsNullOrEmpty(datRow.TEST_DIV) = False AndAlso String.IsNullOrEmpty(datRow.TEST_DIV_NM) = True Then
                        ' The extra arguments supply the E0015 message text naming the master and
                        ' the code.
                        Call AddErrMsgTable2(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, datRow.TEST_SERIAL_NO, intRow, cntCol, fbase,
                                             9, clsMEN010F060.Enum_Control_ID.TEST_DIV, "検査区分コード", "E0015", "マスタに検査区分コード", Nothing)
                    End If

                    aryErrCnt(1) = cntCol
                Else
                    aryErrCnt(1) = Nothing
                End If

                '----------------------------------------------------------------------------------------------------
                '   基準日(入院日or科開始日）とのチェック（16.入院日 or 17.科開始日）
                '----------------------------------------------------------------------------------------------------
                If rChkBOX Is Nothing OrElse rChkBOX(2).Checked = True Then
                    ' Group 2 picks the bounding dates from the row according to the patient
                    ' management number setting.
                    cntCol = CInt(aryErrCnt(2))

                    '患者管理番号の設定により分岐
                    Select Case clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.PATIENT_MANAGEMENT_NO)
                        '入院歴管理番号の時
                        Case CStr(datEnv.Enum_PATIENT_MANAGEMENT_NO.HOSPITALIZE_HISTORY_NO)
                            ' Under hospitalization-history management the test date must fall
                            ' between admission and discharge.
                            dateSatDt = datRow.HSP_DT
                            dateEndDt = datRow.OUT_HSP_DT
                            strErrMsg = "入院日より過去になっているか、実施日が退院日より未来"

                            '科歴管理番号の時
                        Case CStr(datEnv.Enum_PATIENT_MANAGEMENT_NO.CH_HISTORY_NO)
                            ' Under department-history management the bounds are the department
                            ' start and end dates.
                            dateSatDt = datRow.START_DT
                            dateEndDt = datRow.CH_END_DT
                            strErrMsg = "科開始日より過去になっているか、実施日が科終了日より未来"
                        Case Else
                            ' Any other setting clears both bounds and the message, so no dates
                            ' from a previous row remain for the checks below.
                            dateSatDt = Nothing
                            dateEndDt = Nothing
                            strErrMsg = String.Empty
                    End Select

                    ' The lower bound allows one day of slack. A test date one day before the
                    ' start gives test+1 equal to the start, which passes; a date two days before
                    ' gives test+1 less than the start, which is an error.
                    If IsDateEx(datRow.TEST_DT) = True AndAlso IsDateEx(dateSatDt) = True Then
                        If datRow.TEST_DT.Value.AddDays(+1) < dateSatDt.Value Then
                            Call AddErrMsgTable2(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, datRow.TEST_SERIAL_NO, intRow, cntCol, fbase,
                                                 9, clsMEN010F060.Enum_Control_ID.TEST_DT, "実施日", "E0031", "実施日", strErrMsg, Nothing)
                        End If
                    End If
                    If IsDateEx(datRow.TEST_DT) = True AndAlso IsDateEx(dateEndDt) = True Then
                        ' The upper bound has no slack: a test date equal to the end date passes,
                        ' and one day later fails. Both checks use the same message and can both
                        ' fire for one row.
                        If datRow.TEST_DT.Value > dateEndDt.Value Then
                            Call AddErrMsgTable2(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, datRow.TEST_SERIAL_NO, intRow, cntCol, fbase,
                                                 9, clsMEN010F060.Enum_Control_ID.TEST_DT, "実施日", "E0031", "実施日", strErrMsg, Nothing)
                        End If
                    End If

                    ' Saves group 2's count for the next row.
                    aryErrCnt(2) = cntCol
                Else
                    aryErrCnt(2) = Nothing
                End If

                '----------------------------------------------------------------------------------------------------
                '   ＩＣＤ９ＣＭコード　と　大分類・中分類・３桁分類　の整合性チェック
                '  （ICD9CM_CD -> getICD9CMToBunruCode -> L_GRP_CD, M_GRP_CD, DIGS3_GRP_CD
                '----------------------------------------------------------------------------------------------------
                If rChkBOX IsNot Nothing AndAlso rChkBOX(3).Checked = True Then
                    ' Unlike groups 0 to 2, group 3 runs only when a checkbox array is supplied
                    ' and box 3 is checked; with no array, slot 3 comes back Nothing.
                    cntCol = CInt(aryErrCnt(3))

                    ' Cleared per row so codes from the previous row cannot survive if the lookup
                    ' leaves the variables untouched.
                    wkL_GRP_CD = String.Empty
                    wkM_GRP_CD = String.Empty
                    wkDIGS3_GRP_CD = String.Empty
                    ' Derives the three classification codes from the row's ICD9CM code so they
                    ' can be compared with the codes stored on the row.
                    Call clsMenCom.getICD9CMToBunruCode(datRow.ICD9CM_CD, wkL_GRP_CD, wkM_GRP_CD, wkDIGS3_GRP_CD)

                    '----------------------------------------------------------------------------------------------------
                    '  大分類(L)　が　未設定 と 既存ｺｰﾄﾞである　で比較
                    '----------------------------------------------------------------------------------------------------
                    If (String.IsNullOrEmpty(wkL_GRP_CD) = String.IsNullOrEmpty(datRow.L_GRP_CD)) AndAlso (wkL_GRP_CD = datRow.L_GRP_CD) Then
                    Else
                        ' A match needs both the same emptiness and equal strings; the empty Then
                        ' branch means only a mismatch acts. With VB string equality, Nothing on
                        ' one side and an empty string on the other still count as a match.
                        Call AddErrMsgTable2(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, datRow.TEST_SERIAL_NO, intRow, cntCol, fbase,
                                         9, clsMEN010F060.Enum_Control_ID.ICD9CM, "ICD9CM", "E0032", "大分類が", Nothing)
                    End If

                    '----------------------------------------------------------------------------------------------------
                    '  中分類(M)　が　未設定 と 既存ｺｰﾄﾞである　で比較
                    '----------------------------------------------------------------------------------------------------
                    If (String.IsNullOrEmpty(wkM_GRP_CD) = String.IsNullOrEmpty(datRow.M_GRP_CD)) AndAlso (wkM_GRP_CD = datRow.M_GRP_CD) Then
                    Else
                        ' Same rule for the middle classification; each mismatch is reported
                        ' separately against the ICD9CM control, not the classification field.
                        Call AddErrMsgTable2(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, datRow.TEST_SERIAL_NO, intRow, cntCol, fbase,
                                         9, clsMEN010F060.Enum_Control_ID.ICD9CM, "ICD9CM", "E0032", "中分類が", Nothing)
                    End If

                    '----------------------------------------------------------------------------------------------------
                    '  ３桁分類(S)　が　未設定 と 既存ｺｰﾄﾞである　で比較
                    '----------------------------------------------------------------------------------------------------
                    If (String.IsNullOrEmpty(wkDIGS3_GRP_CD) = String.IsNullOrEmpty(datRow.DIGS3_GRP_CD)) AndAlso (wkDIGS3_GRP_CD = datRow.DIGS3_GRP_CD) Then
                    Else
                        ' Same rule for the 3-digit classification, so one row can add up to three
                        ' E0032 errors here.
                        Call AddErrMsgTable2(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, datRow.TEST_SERIAL_NO, intRow, cntCol, fbase,
                                         9, clsMEN010F060.Enum_Control_ID.ICD9CM, "ICD9CM", "E0032", "３桁分類が", Nothing)
                    End If

                    ' Saves group 3's count for the next row.
                    aryErrCnt(3) = cntCol
                Else
                    aryErrCnt(3) = Nothing
                End If

            Next

            ' Slots 0 to 3 each hold the final count for their group, or Nothing if that group was
            ' off.
            Return aryErrCnt
        Catch ex As Exception
            ' Throw without an argument rethrows with the original stack; the Finally below runs
            ' either way.
            Throw
        Finally
            ' Only locals are reset here; results leave solely through the returned list and the
            ' ByRef arguments.
            clsMenCom = Nothing
            intRow = 0
            cntCol = 0
            dateSatDt = Nothing      '基準日（入院日 or 科開始日）
            dateEndDt = Nothing      '終了日（退院日 or 科終了日）
            tblErrInfo = Nothing
            wkDIGS3_GRP_CD = Nothing
            wkM_GRP_CD = Nothing
            wkL_GRP_CD = Nothing
            strErrMsg = Nothing
        End Try

    End Function

    ''' <summary>
    ''' チェック処理の準備を行う
    '''レンディング管理タブ
    ''' </summary>
    Public Function chkLenditmInfo(ByVal aryTable As ArrayList, ByRef fbase As MEN000F010, Optional ByRef rErrAllCnt As Integer = 0, Optional ByVal rChkBOX() As CheckBox = Nothing) As ArrayList

        ' 1-based row number passed to each error call for the lending tab.
        Dim intRow As Integer = 0
        Dim cntCol As Integer = 0

        Try
            Dim aryErrCnt As New ArrayList

            'エラーセル数をコントロール数分確保しておく
            cntCol = 0
            ' Runs for cntCol 0 and 1, giving two slots: slot 0 for master code checks and slot 1
            ' for receipt date checks.
            Do Until cntCol > 1
                aryErrCnt.Add(0)
                cntCol = cntCol + 1
            Loop

            ' Each element must be a datLenditmInfo, or the cast throws and the Catch rethrows.
            For Each datRow As datLenditmInfo In aryTable

                intRow = intRow + 1

                '----------------------------------------------------------------------------------------------------
                '   コードマスタとの整合性チェック
                '----------------------------------------------------------------------------------------------------
                If rChkBOX IsNot Nothing AndAlso rChkBOX(0).Checked = True Then
                    ' The master group reads box 0 and the date group box 1. The master group runs only when
                    ' rChkBOX is supplied, so with no boxes slot 0 comes back Nothing while the
                    ' date group still runs.
                    cntCol = CInt(aryErrCnt(0))

                    ' A status code with no matching name means the code was not found in the
                    ' master, so E0015 is raised. An empty code is not checked.
                    If String.IsNullOrEmpty(datRow.RECORD_MNGSTATUS_CD) = False AndAlso String.IsNullOrEmpty(datRow.KARUTE_MNGSTATUS_NM) = True Then
                        ' The extra argument names the master code in the message; each status
                        ' code is checked and reported on its own.
                        Call AddErrMsgTable(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, 13, "E0015",
                                            "カルテ管理状況", String.Empty, intRow, cntCol, fbase, "マスタにカルテ管理状況コード")
                    End If

                    If String.IsNullOrEmpty(datRow.SUMMARY_MNGSTATUS_CD) = False AndAlso String.IsNullOrEmpty(datRow.SUMMARY_MNGSTATUS_NM) = True Then
                        Call AddErrMsgTable(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, 13, "E0015",
                                            "サマリ管理状況", String.Empty, intRow, cntCol, fbase, "マスタにサマリ管理状況コード")
                    End If

                    If String.IsNullOrEmpty(datRow.OTHER1_MNGSTATUS_CD) = False AndAlso String.IsNullOrEmpty(datRow.OTHER1_MNGSTATUS_NM) = True Then
                        Call AddErrMsgTable(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, 13, "E0015",
                                            "他１管理状況", String.Empty, intRow, cntCol, fbase, "マスタに他１管理状況コード")
                    End If

                    If String.IsNullOrEmpty(datRow.OTHER2_MNGSTATUS_CD) = False AndAlso String.IsNullOrEmpty(datRow.OTHER2_MNGSTATUS_NM) = True Then
                        Call AddErrMsgTable(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, 13, "E0015",
                                            "他２管理状況", String.Empty, intRow, cntCol, fbase, "マスタに他２管理状況コード")
                    End If

                    If String.IsNullOrEmpty(datRow.OTHER3_MNGSTATUS_CD) = False AndAlso String.IsNullOrEmpty(datRow.OTHER3_MNGSTATUS_NM) = True Then
                        Call AddErrMsgTable(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, 13, "E0015",
                                            "他３管理状況", String.Empty, intRow, cntCol, fbase, "マスタに他３管理状況コード")
                    End If

                    ' The summary author code is checked against STAFF_NM, the staff name, rather
                    ' than a status name.
                    If String.IsNullOrEmpty(datRow.SUMMARY_MAKER_CD) = False AndAlso String.IsNullOrEmpty(datRow.STAFF_NM) = True Then
                        Call AddErrMsgTable(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, 13, "E0015",
                                            ".サマリ作成者", String.Empty, intRow, cntCol, fbase, "マスタにサマリ作成者コード")
                    End If

                    ' Saves the master group's count so later rows add to it.
                    aryErrCnt(0) = cntCol
                Else
                    aryErrCnt(0) = Nothing
                End If


                '----------------------------------------------------------------------------------------------------
                '   日付チェック
                '----------------------------------------------------------------------------------------------------
                If rChkBOX Is Nothing OrElse rChkBOX(1).Checked = True Then
                    ' The date group runs when no checkbox array is given or box 1 is checked.
                    cntCol = CInt(aryErrCnt(1))

                    ' CStr(3) compares against the string "3"; only that value requires a receipt
                    ' date. For example, "3" with an empty record receipt date raises E0016, while
                    ' "2" with an empty date raises nothing.
                    If datRow.KARUTE_FIXED_CD1 = CStr(3) AndAlso IsDateEx(datRow.RECORD_RECEIPT_DT) = False Then
                        Call AddErrMsgTable(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, 13, "E0016",
                                            "カルテ受領日", String.Empty, intRow, cntCol, fbase, "カルテ受領日", String.Empty)
                    End If

                    ' The same rule is applied to the summary, then to each of the other three
                    ' items, and each one is reported separately.
                    If datRow.SUMMARY_FIXED_CD1 = CStr(3) AndAlso IsDateEx(datRow.SUMMARY_RECEIPT_DT) = False Then
                        Call AddErrMsgTable(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, 13, "E0016",
                                            "サマリ受領日", String.Empty, intRow, cntCol, fbase, "サマリ受領日", String.Empty)
                    End If

                    If datRow.OTHER1_FIXED_CD1 = CStr(3) AndAlso IsDateEx(datRow.OTHER1_RECEIPT_DT) = False Then
                        Call AddErrMsgTable(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, 13, "E0016",
                                            "他１受領日", String.Empty, intRow, cntCol, fbase, "他１受領日", String.Empty)
                    End If

                    If datRow.OTHER2_FIXED_CD1 = CStr(3) AndAlso IsDateEx(datRow.OTHER2_RECEIPT_DT) = False Then
                        Call AddErrMsgTable(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, 13, "E0016",
                                            "他２受領日", String.Empty, intRow, cntCol, fbase, "他２受領日", String.Empty)
                    End If

                    If datRow.OTHER3_FIXED_CD1 = CStr(3) AndAlso IsDateEx(datRow.OTHER3_RECEIPT_DT) = False Then
                        Call AddErrMsgTable(rErrAllCnt, datRow.HSP_HISTORY_NO, datRow.CH_NO, 13, "E0016",
                                            "他３受領日", String.Empty, intRow, cntCol, fbase, "他３受領日", String.Empty)
                    End If

                    ' Saves the date group's count for the next row.
                    aryErrCnt(1) = cntCol
                Else
                    aryErrCnt(1) = Nothing
                End If

            Next

            ' Slot 0 is the master count, or Nothing when no array was given or box 0 was
            ' unchecked; slot 1 is the date count.
            Return aryErrCnt
        Catch ex As Exception
            Throw
        Finally
            intRow = 0
            cntCol = 0
        End Try

    End Function


    ''' <summary>
    ''' チェック処理の準備を行う
    ''' </summary>
    Public Function chkMedCostInfo(ByVal aryTable As ArrayList, ByRef fbase As MEN000F010, Optional ByRef rErrAllCnt As Integer = 0, Optional ByVal rChkBOX() As CheckBox = Nothing) As ArrayList

        Dim aryCntCol As ArrayList = Nothing
        Dim clsMtiMedCost As XSP.clsMTI_MED_COST
        Dim clsMtmMedCostItm As XSP.clsMTM_MED_COST_ITM
        Dim datResult As XSP.datMTI_MED_COST_OneRec = Nothing
        Dim clsMenCom As clsMENCOMMON
        Dim aryItm As ArrayList = Nothing
        ' Receives the total recomputed from the medical cost record; it is reset per row before
        ' the helper fills it.
        Dim cMedCostAmt As Integer
        Dim intRow As Integer = 0
        Dim cntCol As Integer = 0
        Dim aryErrCnt As ArrayList
        Dim dbsDataClass As clsDB

        Try
            aryErrCnt = New ArrayList()
            clsMenCom = New clsMENCOMMON

            'エラーセル数をコントロール数分確保しておく
            cntCol = 0
            ' Runs once, so this check keeps a single count in slot 0.
            Do Until cntCol > 0
                aryErrCnt.Add(0)
                cntCol = cntCol + 1
            Loop


            ' The connection is built from system config and is shared by both master readers for
            ' the whole run.
            dbsDataClass = New clsDB(clsSysMst.ctlConfigData, False)

            ' Nested Try/Finally blocks dispose of the item reader, the cost reader and then the
            ' connection, in reverse order of creation, whether the loop returns or throws.
            Try
                clsMtiMedCost = New XSP.clsMTI_MED_COST()
                Try
                    clsMtmMedCostItm = New XSP.clsMTM_MED_COST_ITM()
                    Try
                        ' The cost item list is loaded once and reused for every row's total.
                        aryItm = clsMtmMedCostItm.getMedCostItmInfo(dbsDataClass)

                        For Each oneRow As datMedCostInfo In aryTable

                            intRow = intRow + 1

                            ' The single check runs when no checkbox array is given or box 0 is
                            ' checked.
                            If rChkBOX Is Nothing OrElse rChkBOX(0).Checked = True Then

                                cntCol = CInt(aryErrCnt(0))

                                '----------------------------------------------------------------------------------------------------
                                '   医療費の合計と医療費情報レコードの医療費合計を比較
                                '----------------------------------------------------------------------------------------------------
                                datResult = clsMtiMedCost.getMedCostOneRec(dbsDataClass, oneRow.PATIENT_NO, CInt(oneRow.HSP_HISTORY_NO), Nothing)
                                ' Assigning Nothing to an Integer sets it to 0, so if the helper
                                ' assigns nothing, the row total is compared against 0. The record
                                ' was fetched with Nothing for the department, so it covers the
                                ' whole hospitalization.
                                cMedCostAmt = Nothing
                                clsMenCom.getTotalMedCostFromMedCostRec(datResult, aryItm, cMedCostAmt)
                                ' Exact integer comparison: any difference, even 1, raises E0032
                                ' for the row.
                                If oneRow.TOTAL_MED_COST <> cMedCostAmt Then
                                    AddErrMsgTable(rErrAllCnt, oneRow.HSP_HISTORY_NO,
                                                        oneRow.CH_NO, 14,
                                                        "E0032", "医療費合計", String.Empty, intRow, cntCol, fbase,
                                                        "医療費情報の合計と入退院歴医療費合計が", String.Empty)
                                End If
                                ' Saves the count so the next row continues from it.
                                aryErrCnt(0) = cntCol

                            Else
                                aryErrCnt(0) = Nothing
                            End If

                        Next

                        ' Returning inside the Try still runs all three Finally blocks, so the
                        ' readers and the connection are disposed before the caller gets the list.
                        Return aryErrCnt

                    Finally
                        ' May not run if a constructor throws first; in that case only the outer
                        ' Finally blocks that were entered dispose their objects.
                        If clsMtmMedCostItm IsNot Nothing Then
                            clsMtmMedCostItm.Dispose()
                        End If
                    End Try

                Finally
                    If clsMtiMedCost IsNot Nothing Then
                        clsMtiMedCost.Dispose()
                    End If
                End Try

            Finally
                ' The connection is disposed last because both readers used it.
                If dbsDataClass IsNot Nothing Then
                    dbsDataClass.Dispose()
                End If
            End Try
        Catch ex As Exception
            ' Conversion or database errors, such as CInt on a history number that cannot be
            ' converted, surface here after the disposals.
            Throw
        Finally
            ' Locals are reset; the result is only the returned list and the ByRef counters.
            intRow = 0
            cntCol = 0
            aryCntCol = Nothing
            datResult = Nothing
            clsMenCom = Nothing
            cMedCostAmt = Nothing
            aryItm = Nothing
        End Try


    End Function


    ''' <summary>
    ''' チェック処理の準備を行う
    ''' </summary>
    Public Function chkMedCostChInfo(ByVal aryTable As ArrayList, ByRef fbase As MEN000F010, Optional ByRef rErrAllCnt As Integer = 0, Optional ByVal rChkBOX() As CheckBox = Nothing) As ArrayList

        Dim aryCntCol As ArrayList = Nothing
        Dim clsMtiMedCost As XSP.clsMTI_MED_COST
        Dim clsMtmMedCostItm As XSP.clsMTM_MED_COST_ITM
        Dim datResult As XSP.datMTI_MED_COST_OneRec = Nothing
        Dim clsMenCom As clsMENCOMMON
        Dim aryItm As ArrayList = Nothing
        Dim cMedCostAmt As Integer
        Dim intRow As Integer = 0
        Dim cntCol As Integer = 0
        Dim aryErrCnt As ArrayList
        Dim dbsDataClass As clsDB

        Try
            ' Same layout as the hospitalization-level check, but this one compares
            ' department-level totals.
            aryErrCnt = New ArrayList()

            'エラーセル数をコントロール数分確保しておく
            cntCol = 0
            ' One slot, matching the single check below.
            Do Until cntCol > 0
                aryErrCnt.Add(0)
                cntCol = cntCol + 1
            Loop

            clsMenCom = New clsMENCOMMON

            ' One connection serves every per-row lookup and is disposed in the outermost Finally.
            dbsDataClass = New clsDB(clsSysMst.ctlConfigData, False)

            Try
                clsMtiMedCost = New XSP.clsMTI_MED_COST()
                Try
                    clsMtmMedCostItm = New XSP.clsMTM_MED_COST_ITM()
                    Try
                        ' The item list is read once and shared by all rows.
                        aryItm = clsMtmMedCostItm.getMedCostItmInfo(dbsDataClass)

                        For Each oneRow As datMedCostInfo In aryTable

                            intRow = intRow + 1

                            ' Runs when no checkbox array is given or box 0 is checked; otherwise
                            ' slot 0 becomes Nothing.
                            If rChkBOX Is Nothing OrElse rChkBOX(0).Checked = True Then

                                cntCol = CInt(aryErrCnt(0))

                                '----------------------------------------------------------------------------------------------------
                                '   医療費の合計と医療費情報レコードの医療費合計を比較
                                '----------------------------------------------------------------------------------------------------
                                datResult = clsMtiMedCost.getMedCostOneRec(dbsDataClass, oneRow.PATIENT_NO, CInt(oneRow.HSP_HISTORY_NO), CInt(oneRow.CH_NO))
                                ' Unlike the hospitalization check, the record is fetched with the
                                ' row's department number, so the recomputed total covers that
                                ' department only; CInt throws if CH_NO cannot be converted.
                                cMedCostAmt = Nothing
                                clsMenCom.getTotalMedCostFromMedCostRec(datResult, aryItm, cMedCostAmt)
                                ' A mismatch raises E0032 with the department-history wording.
                                If oneRow.TOTAL_MED_COST <> cMedCostAmt Then
                                    AddErrMsgTable(rErrAllCnt, oneRow.HSP_HISTORY_NO,
                                                        oneRow.CH_NO, 14,
                                                        "E0032", "医療費合計", String.Empty, intRow, cntCol, fbase,
                                                        "医療費情報の合計と科歴医療費合計が", String.Empty)
                                End If
                                ' Saves the count for the next row.
                                aryErrCnt(0) = cntCol

                            Else
                                aryErrCnt(0) = Nothing
                            End If

                        Next

                        ' The Finally blocks below still dispose of both readers and the
                        ' connection after this Return.
                        Return aryErrCnt

                    Finally
                        If clsMtmMedCostItm IsNot Nothing Then
                            clsMtmMedCostItm.Dispose()
                        End If
                    End Try

                Finally
                    If clsMtiMedCost IsNot Nothing Then
                        clsMtiMedCost.Dispose()
                    End If
                End Try

            Finally
                ' Disposed last, after both readers are released.
                If dbsDataClass IsNot Nothing Then
                    dbsDataClass.Dispose()
                End If
            End Try
        Catch ex As Exception
            ' Rethrows once every disposal has run.
            Throw
        Finally
            intRow = 0
            cntCol = 0
            aryCntCol = Nothing
            datResult = Nothing
            clsMenCom = Nothing
            cMedCostAmt = Nothing
            aryItm = Nothing
        End Try


    End Function

End Class
