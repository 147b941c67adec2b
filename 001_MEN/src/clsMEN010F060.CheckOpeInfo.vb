' Validates a list of surgery records, running up to seven groups of checks on each record and
' reporting each problem through AddErrMsgTable2. For every record it first builds the operation's
' doctor list from one of three sources. It then runs the groups in a fixed order: required
' fields, resolved master names, date ranges, recomputed ages and day counts, ICD9CM
' classification, conflicting anesthesia codes, and duplicate doctors. When the checkbox array is
' omitted, groups 0, 2, 5 and 6 run, and groups 1, 3 and 4 are skipped. Error counts for each
' group add up across all records in a seven-slot ArrayList that is returned, and Nothing marks a
' skipped group.
Option Strict On
Option Explicit On

Imports XCM


Partial Public NotInheritable Class clsMEN010F060

#Region "Public ,OPE情報チェック"
    ''' <summary>
    ''' OPE情報チェックを行うメソッド
    ''' </summary>
    ''' <param name="aryTable">OPE情報リスト</param>
    ''' <param name="fbase">基本機能</param>
    ''' <param name="rChkBOX">画面のチェックボックスの状態</param>
    ''' <param name="rErrAllCnt">エラー総数</param>
    ''' <returns>エラー件数を保持する配列</returns>
    Public Function chkOpeInfo(ByVal aryTable As ArrayList, ByRef fbase As MEN000F010, Optional ByRef rErrAllCnt As Integer = 0,
                               Optional ByVal rChkBOX As System.Windows.Forms.CheckBox() = Nothing,
                               Optional ByVal aryDoctor As ArrayList = Nothing) As ArrayList
        ' Supplies the day-count and ICD9CM classification helpers that groups 3 and 4 compare
        ' stored values against.
        Dim cmnClass As clsMENCOMMON = Nothing
        'エラー件数（返還用の配列）
        Dim aryErrCnt As ArrayList = Nothing
        ' Position of the current record in aryTable, counting from 1. It is passed to
        ' AddErrMsgTable2 so each error can point back to its row. Doctor-level errors pass
        ' OPE_DOCTOR_SERIAL_NO instead.
        Dim rErrCnt As Integer = 0
        ' Working copy of one group's running error count. It is loaded from aryErrCnt before a
        ' group, handed to every AddErrMsgTable2 call in that group, and written back afterwards.
        ' The loop that fills aryErrCnt also reuses it as a counter.
        Dim r As Integer = 0
        'エラー件数の合計
        Dim ErrTempCnt As Integer = 0

        ' Provides setCalcNenGetuNiti, which recomputes the age at operation for group 3.
        Dim fMainte As XSP.clsCom
        ' Years, months and days since birth, as returned by setCalcNenGetuNiti through its last
        ' three arguments.
        Dim InsY As Integer, InsM As Integer, InsD As Integer
        Dim sDate As Date = Nothing
        Dim eDate As Date = Nothing
        Dim diffday As String = String.Empty
        Dim icd9 As String = String.Empty
        Dim bunru As String = String.Empty
        Dim gBunru As String = String.Empty
        Dim kBunru As String = String.Empty
        ' Doctor rows for the current operation only. It is reset on every record and left as
        ' Nothing when there are none, so each doctor check tests for Nothing before looping.
        Dim brwDoctor As ArrayList = Nothing
        Dim datOpeDoctor As datOpeDoctorInfo = Nothing
        Dim datOpeDoctor2 As datOpeDoctorInfo = Nothing

        Try
            cmnClass = New clsMENCOMMON

            aryErrCnt = New ArrayList

            fMainte = New XSP.clsCom

            'エラー件数（mainteだとr）
            For r = 0 To 6
                ' One slot per check group, indexes 0 to 6, matching rChkBOX(0) to rChkBOX(6).
                ' Starting at zero lets the first record's CInt load work.
                aryErrCnt.Add(0)
            Next

            ' Each element must be a datOpeInfo. An element of another type makes the implicit
            ' cast fail, and the exception propagates to the caller.
            For Each opeInfo As datOpeInfo In aryTable

                ' Incremented before any check, so the first record reports row 1.
                rErrCnt = rErrCnt + 1        'エラーカウント（加算）

                ' With checkboxes, the doctors are loaded by the operation's four key values.
                ' Without checkboxes, they are filtered from the aryDoctor list the caller passed
                ' in.
                If rChkBOX IsNot Nothing Then
                    brwDoctor = getOpeDoctorInfo(opeInfo.PATIENT_NO, CStr(opeInfo.HSP_HISTORY_NO.Value), CStr(opeInfo.CH_NO.Value), CStr(opeInfo.OPE_SERIAL_NO.Value))
                ElseIf aryDoctor IsNot Nothing Then
                    brwDoctor = New ArrayList
                    For Each opeDoctorInfo As datOpeDoctorInfo In aryDoctor
                        ' A doctor row is kept only when all four keys match this operation and it
                        ' has a doctor code. Each empty branch simply skips a row that fails one
                        ' test, so rows with no doctor code never reach the checks below.
                        If Not opeInfo.PATIENT_NO.Equals(opeDoctorInfo.PATIENT_NO) Then

                        ElseIf Not opeInfo.HSP_HISTORY_NO.Value.Equals(opeDoctorInfo.HSP_HISTORY_NO.Value) Then

                        ElseIf Not opeInfo.CH_NO.Value.Equals(opeDoctorInfo.CH_NO.Value) Then

                        ElseIf Not opeInfo.OPE_SERIAL_NO.Value.Equals(opeDoctorInfo.OPE_SERIAL_NO.Value) Then

                        ElseIf String.IsNullOrEmpty(opeDoctorInfo.DOCTOR_CD) Then

                        Else
                            brwDoctor.Add(opeDoctorInfo)
                        End If
                    Next
                    ' An empty filter result becomes Nothing, which is the same state as having no
                    ' doctor source at all.
                    If brwDoctor.Count = 0 Then
                        brwDoctor = Nothing
                    End If
                Else
                    brwDoctor = Nothing
                End If

                '基本
                If rChkBOX Is Nothing OrElse rChkBOX(0).Checked = True Then
                    ' Group 0 runs when no checkboxes are given. It checks required fields, and
                    ' each missing field produces one E0001 error.
                    r = CInt(aryErrCnt(0))

                    '手術区分：必須
                    If String.IsNullOrEmpty(opeInfo.OPE_DIV) = True Then
                        AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                        r, fbase, 7, Enum_Control_ID.OPE_DIV, "手術区分", "E0001")
                    End If

                    'ICD9CMコード：必須
                    If String.IsNullOrEmpty(opeInfo.ICD9CM_CD) = True Then
                        AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                        r, fbase, 7, Enum_Control_ID.ICD9CM_CD, "ICD9CM", "E0001")
                    End If

                    '日付
                    If IsDateEx(opeInfo.OPE_DT) = False Then
                        AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                        r, fbase, 7, Enum_Control_ID.OPE_DT, "実施日", "E0001")
                    End If

                    '手術名称：必須
                    If String.IsNullOrEmpty(opeInfo.OPE_NM) = True Then
                        AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                        r, fbase, 7, Enum_Control_ID.OPE_NM, "手術名", "E0001")
                    End If

                    ' Anesthesia 1 is required only when the ENV_START_COMMENT setting is "1". The
                    ' score code below follows the same rule using ENV_CD_DISPLAY.
                    If XCM.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_START_COMMENT) = CStr(1) Then
                        If String.IsNullOrEmpty(opeInfo.ANESTHESIA_DIV1) = True Then
                            AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                            r, fbase, 7, Enum_Control_ID.ANESTHESIA_DIV1, "麻酔１", "E0001")
                        End If
                    End If

                    If XCM.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_CD_DISPLAY) = CStr(1) Then
                        '点数表コード：必須
                        If String.IsNullOrEmpty(opeInfo.SCORE_CD) = True Then
                            AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                            r, fbase, 7, Enum_Control_ID.SCORE_CD, "点数表コード", "E0001")
                        End If
                    End If
                    ' The doctor-code check runs only for lists from getOpeDoctorInfo. The
                    ' aryDoctor path has already dropped rows without a code, so the check could
                    ' never fire there.
                    If rChkBOX IsNot Nothing Then
                        '医師必須:手術時
                        If brwDoctor IsNot Nothing AndAlso brwDoctor.Count <> 0 Then            'ブラウザにデータがあるか
                            For Each datOpeDoctor In brwDoctor
                                If String.IsNullOrEmpty(datOpeDoctor.DOCTOR_CD) = True Then
                                    AddErrMsgTable2(rErrAllCnt, datOpeDoctor.HSP_HISTORY_NO, datOpeDoctor.CH_NO, opeInfo.OPE_SERIAL_NO, CInt(datOpeDoctor.OPE_DOCTOR_SERIAL_NO), _
                                                    r, fbase, 7, Enum_Control_ID.DOCTOR_CD, "医師コード", "E0001")
                                End If
                            Next
                        End If
                    End If
                    ' Writes the possibly increased count back so the next record keeps adding to
                    ' it.
                    aryErrCnt(0) = r
                Else
                    ' Sets Nothing instead of 0, so the caller can tell a skipped group from a
                    ' group that found no errors.
                    aryErrCnt(0) = Nothing
                End If

                '基本２
                If rChkBOX IsNot Nothing AndAlso rChkBOX(1).Checked = True Then
                    ' Group 1 needs checkboxes. It reports a code that is filled in while its name
                    ' field is empty, meaning the name did not resolve. Both anesthesia codes and
                    ' every doctor's STAFF_NM are checked this way.
                    r = CInt(aryErrCnt(1))
                    '手術区分存在チェック
                    If String.IsNullOrEmpty(opeInfo.OPE_DIV) = False AndAlso String.IsNullOrEmpty(opeInfo.OPE_DIV_NM) = True Then
                        '手術区分が未登録の場合表示
                        AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                        r, fbase, 7, Enum_Control_ID.OPE_DIV, "手術区分コード", "E0015", "マスタに手術区分コード", Nothing)
                    End If
                    If String.IsNullOrEmpty(opeInfo.ANESTHESIA_DIV1) = False AndAlso String.IsNullOrEmpty(opeInfo.ANESTHESIA_NM) = True Then
                        '麻酔区分１が未登録の場合表示
                        AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                        r, fbase, 7, Enum_Control_ID.ANESTHESIA_DIV1, "麻酔区分コード", "E0015", "マスタに麻酔区分コード", Nothing)
                    End If
                    If String.IsNullOrEmpty(opeInfo.ANESTHESIA_DIV2) = False AndAlso String.IsNullOrEmpty(opeInfo.ANESTHESIA_NM2) = True Then
                        '麻酔区分２が未登録の場合表示
                        AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                        r, fbase, 7, Enum_Control_ID.ANESTHESIA_DIV2, "麻酔区分コード", "E0015", "マスタに麻酔区分コード", Nothing)
                    End If
                    '手術医師情報存在チェック
                    If brwDoctor IsNot Nothing AndAlso brwDoctor.Count <> 0 Then
                        For Each datOpeDoctor In brwDoctor
                            If String.IsNullOrEmpty(datOpeDoctor.STAFF_NM) = True Then
                                AddErrMsgTable2(rErrAllCnt, datOpeDoctor.HSP_HISTORY_NO, datOpeDoctor.CH_NO, opeInfo.OPE_SERIAL_NO, CInt(datOpeDoctor.OPE_DOCTOR_SERIAL_NO), _
                                                r, fbase, 7, Enum_Control_ID.DOCTOR_CD, "手術医師情報", "E0015", "マスタに手術医師コード", Nothing)
                            End If
                        Next
                    End If
                    ' Saves the master-name error total, which keeps adding up over all records.
                    aryErrCnt(1) = r
                Else
                    aryErrCnt(1) = Nothing
                End If

                '日付チェック
                If rChkBOX Is Nothing OrElse rChkBOX(2).Checked = True Then
                    ' Group 2 runs when no checkboxes are given. The ENV_SHINRYOUKA setting
                    ' chooses the bounds: "1" uses the hospital admission and discharge dates, and
                    ' any other value uses the department start and end dates.
                    r = CInt(aryErrCnt(2))
                    If XCM.clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV_SHINRYOUKA) = CStr(1) Then
                        '実施日と入院日
                        If IsDateEx(opeInfo.OPE_DT) = True AndAlso IsDateEx(opeInfo.HSP_DT) = True Then
                            ' A date before the start bound gets one day of grace, because the
                            ' test adds a day first. With admission on day 10, an operation on day
                            ' 9 passes (9+1 is not before 10), but day 8 is reported.
                            If opeInfo.OPE_DT.Value.AddDays(1) < opeInfo.HSP_DT.Value Then
                                AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                    r, fbase, 7, Enum_Control_ID.OPE_DT, "実施日", "E0031", "実施日", "入院日より過去になっているか、実施日が退院日より未来", Nothing)
                            End If
                        End If
                        '実施日と退院日
                        If IsDateEx(opeInfo.OPE_DT) = True AndAlso IsDateEx(opeInfo.OUT_HSP_DT) = True Then
                            ' The upper bound has no grace. An operation after the discharge date
                            ' is reported, and one on the same day is not.
                            If opeInfo.OPE_DT.Value > opeInfo.OUT_HSP_DT.Value Then
                                AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                    r, fbase, 7, Enum_Control_ID.OPE_DT, "実施日", "E0031", "実施日", "入院日より過去になっているか、実施日が退院日より未来", Nothing)
                            End If
                        End If
                        '終了日と入院日
                        If IsDateEx(opeInfo.END_DT) = True AndAlso IsDateEx(opeInfo.HSP_DT) = True Then
                            If opeInfo.END_DT.Value.AddDays(1) < opeInfo.HSP_DT.Value Then
                                AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                    r, fbase, 7, Enum_Control_ID.END_DT, "終了日", "E0031", "終了日", "入院日より過去になっているか、終了日が退院日より未来", Nothing)
                            End If
                        End If
                        '終了日と退院日
                        If IsDateEx(opeInfo.END_DT) = True AndAlso IsDateEx(opeInfo.OUT_HSP_DT) = True Then
                            If opeInfo.END_DT.Value > opeInfo.OUT_HSP_DT.Value Then
                                AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                    r, fbase, 7, Enum_Control_ID.END_DT, "終了日", "E0031", "終了日", "入院日より過去になっているか、終了日が退院日より未来", Nothing)
                            End If
                        End If

                    Else
                        '実施日と科開始日
                        If IsDateEx(opeInfo.OPE_DT) = True AndAlso IsDateEx(opeInfo.START_DT) = True Then
                            ' Same one-day grace as the admission check, applied to the department
                            ' start date. A missing or invalid date on either side skips the
                            ' comparison.
                            If opeInfo.OPE_DT.Value.AddDays(1) < opeInfo.START_DT.Value Then
                                AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                    r, fbase, 7, Enum_Control_ID.OPE_DT, "実施日", "E0031", "実施日", "科開始日より過去になっているか、実施日が科終了日より未来", Nothing)
                            End If
                        End If
                        '実施日と科終了日
                        If IsDateEx(opeInfo.OPE_DT) = True AndAlso IsDateEx(opeInfo.CH_END_DT) = True Then
                            If opeInfo.OPE_DT.Value > opeInfo.CH_END_DT.Value Then
                                AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                    r, fbase, 7, Enum_Control_ID.OPE_DT, "実施日", "E0031", "実施日", "科開始日より過去になっているか、実施日が科終了日より未来", Nothing)
                            End If
                        End If
                        '終了日と科開始日
                        If IsDateEx(opeInfo.END_DT) = True AndAlso IsDateEx(opeInfo.START_DT) = True Then
                            If opeInfo.END_DT.Value.AddDays(1) < opeInfo.START_DT.Value Then
                                AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                    r, fbase, 7, Enum_Control_ID.END_DT, "終了日", "E0031", "終了日", "科開始日より過去になっているか、実施日が科終了日より未来", Nothing)
                            End If
                        End If
                        '終了日と科終了日
                        If IsDateEx(opeInfo.END_DT) = True AndAlso IsDateEx(opeInfo.CH_END_DT) = True Then
                            If opeInfo.END_DT.Value > opeInfo.CH_END_DT.Value Then
                                AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                    r, fbase, 7, Enum_Control_ID.END_DT, "終了日", "E0031", "終了日", "科開始日より過去になっているか、実施日が科終了日より未来", Nothing)
                            End If
                        End If
                    End If
                    '実施日と終了日
                    If IsDateEx(opeInfo.OPE_DT) = True AndAlso IsDateEx(opeInfo.END_DT) = True Then
                        ' Times are included only when both OPE_TIME and END_TIME are filled in.
                        ' If just one is present, the branch below compares the dates only.
                        If String.IsNullOrEmpty(opeInfo.OPE_TIME) = False AndAlso String.IsNullOrEmpty(opeInfo.END_TIME) = False Then

                            ' Each time is joined to its date and parsed with the invariant
                            ' culture. ParseExact throws FormatException unless the time is
                            ' exactly HH:mm, and that exception reaches the caller.
                            sDate = Date.ParseExact(Format(opeInfo.OPE_DT.Value, "yyyy/MM/dd") & Space(1) & opeInfo.OPE_TIME, _
                                                    "yyyy/MM/dd HH:mm", System.Globalization.DateTimeFormatInfo.InvariantInfo, _
                                                    System.Globalization.DateTimeStyles.None)
                            eDate = Date.ParseExact(Format(opeInfo.END_DT.Value, "yyyy/MM/dd") & Space(1) & opeInfo.END_TIME, _
                                                   "yyyy/MM/dd HH:mm", System.Globalization.DateTimeFormatInfo.InvariantInfo, _
                                                   System.Globalization.DateTimeStyles.None)

                            ' Start 10:30 and end 09:00 on the same day gives sDate after eDate,
                            ' which is reported as E0006.
                            If sDate > eDate Then
                                AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                    r, fbase, 7, Enum_Control_ID.OPE_TIME, "実施日時", "E0006", "開始日（実施日時）と終了日時", Nothing)

                            End If
                        Else    '年月日の場合
                            ' With dates only, the same day never fails. Only an end date before
                            ' the operation date is reported.
                            If opeInfo.OPE_DT.Value > opeInfo.END_DT.Value Then
                                AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                    r, fbase, 7, Enum_Control_ID.OPE_DT, "実施日", "E0006", "開始日（実施日）と終了日", Nothing)
                            End If
                        End If
                    End If
                    ' Saves the date-check error total for this group.
                    aryErrCnt(2) = r
                Else
                    aryErrCnt(2) = Nothing
                End If

                '算出項目チェック
                If rChkBOX IsNot Nothing AndAlso rChkBOX(3).Checked = True Then
                    ' Group 3 needs checkboxes. It recomputes values derived from dates and
                    ' reports any stored value that differs from the result.
                    r = CInt(aryErrCnt(3))
                    '手術時年齢の計算
                    If IsDateEx(opeInfo.BIRTH_DT) = True AndAlso IsDateEx(opeInfo.OPE_DT) = True Then
                        ' Recomputes years, months and days from birth to the operation date. Each
                        ' part is compared on its own, so one wrong age can produce up to three
                        ' errors.
                        fMainte.setCalcNenGetuNiti(opeInfo.BIRTH_DT.Value, opeInfo.OPE_DT.Value, InsY, InsM, InsD)

                        If opeInfo.OPE_AGE <> InsY Then
                            AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                 r, fbase, 7, Enum_Control_ID.OPE_DT, "手術時年齢", "E0032", "手術時年齢と計算値が", Nothing)
                        End If

                        If opeInfo.OPE_MONTH_AGE <> InsM Then
                            AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                 r, fbase, 7, Enum_Control_ID.OPE_DT, "手術時月齢", "E0032", "手術時月齢と計算値が", Nothing)
                        End If


                        If opeInfo.OPE_DAY_AGE <> InsD Then
                            AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                r, fbase, 7, Enum_Control_ID.OPE_DT, "手術時日齢", "E0032", "手術時日齢と計算値が", Nothing)

                        End If
                    End If

                    ''術後日数	startdate	enddate ope_date	enddate空の場合 startdate ope_date
                    ''                   開始退院日	ope_date	enddate空の場合
                    ''                           退院日	ope_date	enddate空の場合
                    ''                   開始終了日	ope_date	hsp_date
                    If (IsDateEx(opeInfo.END_DT) = True OrElse IsDateEx(opeInfo.OPE_DT) = True) AndAlso IsDateEx(opeInfo.OUT_HSP_DT) = True Then

                        ' The day count after the operation comes back as a string from
                        ' calcAfterOpeDays, using the discharge, end and operation dates. It is
                        ' compared as text with the stored number.
                        diffday = cmnClass.calcAfterOpeDays(opeInfo.OUT_HSP_DT, opeInfo.END_DT, opeInfo.OPE_DT)
                        ' A stored value of Nothing or 0 counts as not entered. It is reported
                        ' only when the calculation gives a non-empty value other than "0", so a
                        ' computed "0" or empty result matches a blank field.
                        If opeInfo.AFTER_OPE_DAYS Is Nothing OrElse opeInfo.AFTER_OPE_DAYS.Value = 0 Then
                            If String.IsNullOrEmpty(diffday) = False AndAlso diffday <> "0" Then
                                AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt,
                                         r, fbase, 7, Enum_Control_ID.AFTER_OPE_DAYS, "術後日数", "E0032", "術後日数と計算値が", Nothing)
                            End If
                        ElseIf opeInfo.AFTER_OPE_DAYS.ToString <> diffday Then
                            ' Otherwise the stored value must equal the computed string exactly.
                            ' For example, stored 5 against computed "6" is an error.
                            AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt,
                                   r, fbase, 7, Enum_Control_ID.AFTER_OPE_DAYS, "術後日数", "E0032", "術後日数と計算値が", Nothing)
                        End If
                    End If
                    If IsDateEx(opeInfo.OPE_DT) = True AndAlso IsDateEx(opeInfo.HSP_DT) = True Then
                        ' Computes the days from admission to the operation. The same not-entered
                        ' rule as the post-operation count applies.
                        diffday = cmnClass.calcPreOpeDays(opeInfo.HSP_DT, opeInfo.OPE_DT)
                        If opeInfo.PRE_OPE_DAYS Is Nothing OrElse opeInfo.PRE_OPE_DAYS.Value = 0 Then
                            If String.IsNullOrEmpty(diffday) = False AndAlso diffday <> "0" Then
                                AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt,
                                        r, fbase, 7, Enum_Control_ID.PRE_OPE_DAYS, "術前日数", "E0032", "術前日数と計算値が", Nothing)
                            End If
                        ElseIf opeInfo.PRE_OPE_DAYS.ToString <> diffday Then
                            AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt,
                                  r, fbase, 7, Enum_Control_ID.PRE_OPE_DAYS, "術前日数", "E0032", "術前日数と計算値が", Nothing)
                        End If
                    End If

                    ' Saves the derived-value error total for this group.
                    aryErrCnt(3) = r
                Else
                    aryErrCnt(3) = Nothing
                End If

                '分類チェック
                If rChkBOX IsNot Nothing AndAlso rChkBOX(4).Checked = True Then
                    ' Group 4 needs checkboxes. It derives three classification codes from the
                    ' ICD9CM code and checks them against the record's stored large, middle and
                    ' three-digit classification codes.
                    r = CInt(aryErrCnt(4))
                    'ICD9CMコード
                    icd9 = opeInfo.ICD9CM_CD
                    ' The outputs are cleared before every call, so a value from the previous
                    ' record cannot survive if the helper leaves an output unset.
                    bunru = String.Empty
                    gBunru = String.Empty
                    kBunru = String.Empty
                    ' Fills bunru, gBunru and kBunru through its arguments. Each comparison below
                    ' treats empty and Nothing as a match, and any other difference adds one E0032
                    ' error.
                    cmnClass.getICD9CMToBunruCode(icd9, bunru, gBunru, kBunru)
                    '大分類のチェック 
                    If (String.IsNullOrEmpty(bunru) = String.IsNullOrEmpty(opeInfo.L_GRP_CD)) _
                            AndAlso (bunru = opeInfo.L_GRP_CD) Then
                    Else
                        ' Large classification mismatch, for example derived "A" against stored
                        ' "B", or derived empty against a stored code.
                        AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                  r, fbase, 7, Enum_Control_ID.ICD9CM_CD, "ICD9CM", "E0032", "大分類が", Nothing)
                    End If

                    '中分類のチェック
                    If (String.IsNullOrEmpty(gBunru) = String.IsNullOrEmpty(opeInfo.M_GRP_CD)) _
                            AndAlso (gBunru = opeInfo.M_GRP_CD) Then
                    Else
                        AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                  r, fbase, 7, Enum_Control_ID.ICD9CM_CD, "ICD9CM", "E0032", "中分類が", Nothing)
                    End If

                    '小分類のチェック
                    If (String.IsNullOrEmpty(kBunru) = String.IsNullOrEmpty(opeInfo.DIGS3_GRP_CD)) _
                    AndAlso (kBunru = opeInfo.DIGS3_GRP_CD) Then
                    Else
                        AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                  r, fbase, 7, Enum_Control_ID.ICD9CM_CD, "ICD9CM", "E0032", "３桁分類が", Nothing)
                    End If
                    aryErrCnt(4) = r

                Else
                    aryErrCnt(4) = Nothing
                End If

                '矛盾チェック
                If rChkBOX Is Nothing OrElse rChkBOX(5).Checked = True Then
                    ' Group 5 runs when no checkboxes are given. It reports anesthesia 1 and
                    ' anesthesia 2 holding the same non-empty code.
                    r = CInt(aryErrCnt(5))

                    '麻酔区分が同じ
                    If String.IsNullOrEmpty(opeInfo.ANESTHESIA_DIV1) = False AndAlso String.IsNullOrEmpty(opeInfo.ANESTHESIA_DIV2) = False Then
                        ' Comparison is by exact string, so codes that differ only in case or
                        ' spacing are not treated as equal.
                        If opeInfo.ANESTHESIA_DIV1 = opeInfo.ANESTHESIA_DIV2 Then
                            AddErrMsgTable2(rErrAllCnt, opeInfo.HSP_HISTORY_NO, opeInfo.CH_NO, opeInfo.OPE_SERIAL_NO, rErrCnt, _
                                    r, fbase, 7, Enum_Control_ID.ANESTHESIA_DIV1, "麻酔区分", "E0021", "麻酔１と麻酔２に同じもの", Nothing)
                        End If
                    End If
                    ' Saves the conflict error total for this group.
                    aryErrCnt(5) = r
                Else
                    aryErrCnt(5) = Nothing
                End If

                '同一チェック
                If rChkBOX Is Nothing OrElse rChkBOX(6).Checked = True Then
                    ' Group 6 runs when no checkboxes are given. It looks for two doctor rows on
                    ' the same operation with the same doctor code and the same doctor type.
                    r = CInt(aryErrCnt(6))

                    ' ErrTempCnt holds the 1-based position of the outer doctor, so GetRange
                    ' starts just after it.
                    ErrTempCnt = 0
                    If brwDoctor IsNot Nothing AndAlso brwDoctor.Count <> 0 Then
                        ' Declared with an initial value, so it resets to False for each record.
                        ' This limits each operation to at most one duplicate error.
                        Dim flgbrk As Boolean = False
                        For Each datOpeDoctor In brwDoctor
                            ErrTempCnt = ErrTempCnt + 1
                            ' Compares each doctor only with the rows after it. With three
                            ' doctors, the first is checked against rows 1 and 2, the second
                            ' against row 2, and the third gets GetRange(3, 0), which is empty.
                            For Each datOpeDoctor2 In brwDoctor.GetRange(ErrTempCnt, brwDoctor.Count - ErrTempCnt)
                                ' A matching pair is reported against the earlier row's serial
                                ' number.
                                If datOpeDoctor.DOCTOR_CD = datOpeDoctor2.DOCTOR_CD AndAlso _
                                        datOpeDoctor.OPE_DOCTOR_DIV = datOpeDoctor2.OPE_DOCTOR_DIV Then
                                    AddErrMsgTable2(rErrAllCnt, datOpeDoctor.HSP_HISTORY_NO, datOpeDoctor.CH_NO, opeInfo.OPE_SERIAL_NO, CInt(datOpeDoctor.OPE_DOCTOR_SERIAL_NO), _
                                            r, fbase, 7, Enum_Control_ID.OPE_DOCTOR_INFO, "手術医師情報", "E0038", "同一医師", "同一医師区分", Nothing)
                                    ' Set before leaving the inner loop so the outer loop can stop
                                    ' as well.
                                    flgbrk = True
                                    Exit For
                                End If
                            Next
                            ' Ends the scan for this operation once the first duplicate is found.
                            If flgbrk = True Then
                                Exit For
                            End If

                        Next
                    End If
                    ' Saves the duplicate-doctor error total for this group.
                    aryErrCnt(6) = r
                Else
                    aryErrCnt(6) = Nothing
                End If
            Next

        Catch ex As Exception
            ' Rethrows unchanged. The caller gets the original exception, and any errors already
            ' added through AddErrMsgTable2 remain.
            Throw
        Finally
            ' Clears the locals whether the loop finished or threw. The returned ArrayList is not
            ' touched.
            cmnClass = Nothing
            rErrCnt = 0
            r = 0
            brwDoctor = Nothing
            ErrTempCnt = 0
            sDate = Nothing
            eDate = Nothing
            fMainte = Nothing
            InsY = 0
            InsM = 0
            InsD = 0
            diffday = Nothing
            icd9 = Nothing
            bunru = Nothing
            gBunru = Nothing
            kBunru = Nothing
            datOpeDoctor = Nothing
            datOpeDoctor2 = Nothing
        End Try

        ' Holds seven entries, each an Integer total over all records or Nothing for a skipped
        ' group. With an empty aryTable, every slot stays at its starting value of 0.
        Return aryErrCnt
    End Function

#End Region

End Class
