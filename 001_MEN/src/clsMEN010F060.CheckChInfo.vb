' Validates each department history record in aryTable and reports every failed rule through
' AddErrMsgTable2. Each record is checked for required fields, master lookups, date order,
' agreement with the other MTI_CH rows sharing its PATIENT_NO and HSP_HISTORY_NO, recomputed ages,
' days and counts, and duplicates. When rChkBOX is given, each of sixteen check groups runs only
' if its checkbox is ticked, and doctor and ward details are fetched per record; when it is
' Nothing, a fixed subset runs against the caller's aryDoctor and aryWard, followed by extra
' database checks. Each group keeps a running value in its own slot of the returned ArrayList.
' Environment settings ENV00005, ENV00007, ENV00058, ENV00059 and ENV00065 switch individual rules
' on or change them.
Option Explicit On

Imports XCM.clsUtility.clsCnv
Imports XCM.clsProc
Imports XSP.clsCom
Imports XSP.clsComFC

Partial Public NotInheritable Class clsMEN010F060

    ''' <summary>
    ''' チェック処理
    ''' </summary>
    ''' <param name="aryTable">チェック用テーブル</param>
    ''' <param name="fbase">親クラス</param>
    ''' <param name="rErrAllCnt">エラー総件数</param>
    ''' <param name="rChkBOX">チェックボックス各種</param>
    ''' <param name="aryDoctor">医師列(単一チェック時)</param>
    ''' <param name="aryWard">病棟列(単一チェック時)</param>
    ''' <returns>チェック種類別エラー項目数</returns>
    ''' <remarks>
    ''' </remarks>
    Public Function chkChInfo(ByVal aryTable As ArrayList, ByRef fbase As MEN000F010, Optional ByRef rErrAllCnt As Integer = 0,
                              Optional rChkBOX() As CheckBox = Nothing, Optional aryDoctor As ArrayList = Nothing,
                              Optional aryWard As ArrayList = Nothing) As ArrayList
        ' com supplies the year/month/day age calculation and comm the stay-length calculation;
        ' both are created once and reused for every record.
        Dim com As XSP.clsCom = Nothing
        Dim comm As clsMENCOMMON

        ' Result list with one slot per check group, indexed like rChkBOX (0 to 15). A slot holds
        ' that group's running value, or Nothing when the group did not run for the last record.
        Dim aryRtn As ArrayList
        ' One DataTable is shared by every query in the method. It is cleared after each use so
        ' rows from one query are never read as results of the next.
        Dim tblChk As DataTable
        Dim drR As DataRow
        Dim datInfo As datChInfo

        ' 1-based position of the current record in aryTable. It is passed with errors that belong
        ' to the record itself; doctor and ward errors pass their own list positions instead.
        Dim lineNo As Integer = 0
        ' Working copy of the current group's slot value. Every AddErrMsgTable2 call in a group
        ' receives it, and the value left in it is stored back into the slot when the group ends.
        Dim line As Integer = 0
        ' Set once from ENV00007. It enables the doctor attendance-date checks and changes how
        ' duplicate doctors are detected.
        Dim chkFlg As Boolean = False
        ' line2 and line3 are 1-based positions inside the doctor, ward or allergy lists being
        ' walked. They are reused by several loops and reset before each one.
        Dim line2 As Integer = 0
        Dim line3 As Integer = 0
        Dim aryDoctorInfoW As ArrayList = Nothing 'チェック実行エラーメッセージ出力用配列
        Dim doctorDTL As datChDoctorInfo = Nothing
        Dim doctorDTL_WK As datChDoctorInfo = Nothing
        Dim aryWardInfoW As ArrayList = Nothing 'チェック実行エラーメッセージ出力用配列
        Dim wardDTL As datChWardInfo = Nothing
        Dim wardDTL_WK As datChWardInfo = Nothing
        ' Counts main doctors or main wards in the current list; a count of zero produces the "no
        ' main" error.
        Dim cnt As Integer = 0
        ' StartDt, StartTm and EndDt hold dates read from the current record or from related
        ' MTI_CH rows. They are reassigned before each use, so no value carries over between
        ' checks.
        Dim StartDt As Nullable(Of Date) = Nothing
        Dim StartTm As String = Nothing
        Dim EndDt As Nullable(Of Date) = Nothing
        Dim aryTmp As ArrayList = Nothing
        Dim strBreak As String = Nothing
        Dim strBreak2 As String = Nothing
        Dim age As Integer = 0
        Dim mon As Integer = 0
        Dim day As Integer = 0
        Dim hspDays As String = Nothing
        Dim doubleFlg As Boolean

        Try

            com = New XSP.clsCom
            comm = New clsMENCOMMON

            aryRtn = New ArrayList
            tblChk = New DataTable

            ' chkFlg is read before the loop, so a single call uses one ENV00007 setting for all
            ' records.
            If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.ENV00007) = CStr(1) Then
                chkFlg = True
            End If

            'エラーチェック種類別に配列を生成
            For line = 0 To 15
                ' Each slot starts at 0 so the first record's groups begin counting from zero.
                aryRtn.Add(0)
            Next

            For Each datInfo In aryTable

                ' Incremented before any check so the first record reports position 1.
                lineNo += 1

                'チェックボックスが未設定の場合は単一チェック
                If Not rChkBOX Is Nothing Then
                    ' With checkboxes, the doctor and ward lists come from the database, keyed by
                    ' this record's PATIENT_NO, HSP_HISTORY_NO and CH_NO. Those nullable numbers
                    ' are read with .Value, so each record needs both set.
                    aryDoctorInfoW = getChDoctorInfo(datInfo.PATIENT_NO, CStr(datInfo.HSP_HISTORY_NO.Value), CStr(datInfo.CH_NO.Value))
                    aryWardInfoW = getChWardInfo(datInfo.PATIENT_NO, CStr(datInfo.HSP_HISTORY_NO.Value), CStr(datInfo.CH_NO.Value))
                Else
                    ' In single-check mode the caller's lists are used unchanged for every record,
                    ' so they must describe the record being checked. Either list may be Nothing;
                    ' every list-based check below first tests for Nothing and for an empty list.
                    aryDoctorInfoW = aryDoctor
                    aryWardInfoW = aryWard
                End If

                '_________________________________________________________________
                '【院内科歴情報】必須チェック
                If rChkBOX Is Nothing OrElse rChkBOX(0).Checked Then

                    ' Group 0 is required-field checking. It also runs in single-check mode.
                    line = aryRtn(0)

                    '診療科コード
                    If String.IsNullOrEmpty(datInfo.DEPT_CD) Then
                        ' Each error names the record by HSP_HISTORY_NO, CH_NO, and a detail
                        ' serial number where there is one (Nothing here). It also passes the list
                        ' position, the group's running value, the parent form, the control to
                        ' mark, the field label, a message code and optional message parts. E0001
                        ' is used for plain missing values and E0016 when a value is required
                        ' because of another field.
                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                             5, Enum_Control_ID.DEPT_CD, "診療科コード", "E0001")
                    End If

                    '開始日
                    If Not IsDateEx(datInfo.START_DT) Then
                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                             5, Enum_Control_ID.START_DT, "開始日", "E0001")
                    End If

                    '開始経路コード
                    If String.IsNullOrEmpty(datInfo.START_CNL_CD) Then
                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                             5, Enum_Control_ID.START_CNL_CD, "開始経路コード", "E0001")
                    End If

                    '_______________________________________________
                    '終了日
                    If datInfo.OUT_HSP_FLG = -1 AndAlso Not IsDateEx(datInfo.END_DT) Then
                        ' End date becomes mandatory when the discharge flag is -1 (the flag style
                        ' used throughout for a ticked box), or when an end route is entered. A
                        ' record with both conditions and no end date gets two errors on END_DT.
                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                             5, Enum_Control_ID.END_DT, "終了日", "E0016", New String() {"退院がチェックされているのに終了日", Nothing})
                    End If

                    If Not String.IsNullOrEmpty(datInfo.END_CNL_CD) AndAlso Not IsDateEx(datInfo.END_DT) Then
                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                             5, Enum_Control_ID.END_DT, "終了日", "E0016", New String() {"終了経路が入力されているのに終了日", Nothing})
                    End If

                    ' The reverse rule: an end date without an end route code flags the route
                    ' field.
                    If IsDateEx(datInfo.END_DT) AndAlso String.IsNullOrEmpty(datInfo.END_CNL_CD) Then
                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                             5, Enum_Control_ID.END_CNL_CD, "終了経路コード", "E0016", New String() {"終了日が入力されているのに終了経路", Nothing})
                    End If

                    '_______________________________________________
                    '【医師情報】
                    If Not aryDoctorInfoW Is Nothing AndAlso aryDoctorInfoW.Count > 0 Then

                        ' The counter is reset for every record, so a main doctor in one record
                        ' cannot satisfy another record.
                        line2 = 0
                        cnt = 0
                        For Each doctorDTL In aryDoctorInfoW
                            line2 += 1

                            ' A main doctor needs MAIN_DOCTOR_FLG to have a value and to equal -1;
                            ' a null flag counts as not main.
                            If doctorDTL.MAIN_DOCTOR_FLG.HasValue AndAlso doctorDTL.MAIN_DOCTOR_FLG.Value = -1 Then
                                cnt += 1
                            End If

                            '医師区分コード
                            If String.IsNullOrEmpty(doctorDTL.DOCTOR_DIV) Then
                                ' Doctor detail errors use the detail's own keys and serial
                                ' number, with line2 (its position in the doctor list) in place of
                                ' the record position.
                                Call AddErrMsgTable2(rErrAllCnt, doctorDTL.HSP_HISTORY_NO, doctorDTL.CH_NO, doctorDTL.DOCTOR_SERIAL_NO, line2, line, fbase,
                                                     5, Enum_Control_ID.DOCTOR_DIV, "医師区分コード", "E0001")
                            End If

                            '医師コード
                            If String.IsNullOrEmpty(doctorDTL.DOCTOR_CD) Then
                                Call AddErrMsgTable2(rErrAllCnt, doctorDTL.HSP_HISTORY_NO, doctorDTL.CH_NO, doctorDTL.DOCTOR_SERIAL_NO, line2, line, fbase,
                                                     5, Enum_Control_ID.DOCTOR_CD, "医師コード", "E0001")
                            End If
                        Next

                        ' The "main doctor" error is raised only for a non-empty list. An empty or
                        ' missing doctor list produces no required error here.
                        If cnt = 0 Then
                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                 5, Enum_Control_ID.DOCTOR_INFO, "医師情報", "E0016", New String() {"代表医師", Nothing})
                        End If
                    End If
                    '_______________________________________________
                    '【病棟情報】
                    If Not aryWardInfoW Is Nothing AndAlso aryWardInfoW.Count > 0 Then

                        ' Same pattern for wards: serial positions start at 1, and cnt counts
                        ' wards whose MAIN_WARD_FLG is -1.
                        line3 = 0
                        cnt = 0
                        For Each wardDTL In aryWardInfoW
                            line3 += 1

                            If wardDTL.MAIN_WARD_FLG.HasValue AndAlso wardDTL.MAIN_WARD_FLG.Value = -1 Then
                                cnt += 1
                            End If

                            '病棟コード
                            If String.IsNullOrEmpty(wardDTL.WARD_CD) Then
                                Call AddErrMsgTable2(rErrAllCnt, wardDTL.HSP_HISTORY_NO, wardDTL.CH_NO, wardDTL.WARD_SERIAL_NO, line3, line, fbase,
                                                     5, Enum_Control_ID.WARD_CD, "病棟コード", "E0001")
                            End If

                            '病棟開始日、病棟終了日
                            Select Case True
                                ' Select Case True takes the first case whose expression is True.
                                ' A ward with both dates satisfies this empty case and gets no
                                ' date error from this block.
                                Case IsDateEx(wardDTL.WARD_START_DT) AndAlso IsDateEx(wardDTL.WARD_END_DT)
                                ' A ward with neither date is always an error, whatever the
                                ' record's own dates are.
                                Case Not IsDateEx(wardDTL.WARD_START_DT) AndAlso Not IsDateEx(wardDTL.WARD_END_DT)
                                    Call AddErrMsgTable2(rErrAllCnt, wardDTL.HSP_HISTORY_NO, wardDTL.CH_NO, wardDTL.WARD_SERIAL_NO, line3, line, fbase,
                                                         5, Enum_Control_ID.WARD_START_DT, "病棟開始日、終了日", "E0016", New String() {"病棟開始日、終了日", Nothing})
                                ' Reached only when the ward has exactly one of its two dates. If
                                ' the record has both start and end dates, every ward must have
                                ' both, so this is an error.
                                Case IsDateEx(datInfo.START_DT) AndAlso IsDateEx(datInfo.END_DT)
                                    Call AddErrMsgTable2(rErrAllCnt, wardDTL.HSP_HISTORY_NO, wardDTL.CH_NO, wardDTL.WARD_SERIAL_NO, line3, line, fbase,
                                                         5, Enum_Control_ID.WARD_START_DT, "病棟開始日、終了日", "E0016", New String() {"病棟開始日、終了日", Nothing})
                                ' With one ward date missing and the record still open, only the
                                ' first ward must carry a start date matching an entered record
                                ' start. Example: record start set, no record end, first ward with
                                ' end date only gives an error on WARD_START_DT.
                                Case line3 = 1 AndAlso IsDateEx(datInfo.START_DT) AndAlso Not IsDateEx(wardDTL.WARD_START_DT)
                                    Call AddErrMsgTable2(rErrAllCnt, wardDTL.HSP_HISTORY_NO, wardDTL.CH_NO, wardDTL.WARD_SERIAL_NO, line3, line, fbase,
                                                         5, Enum_Control_ID.WARD_START_DT, "病棟開始日", "E0016", New String() {"病棟開始日", Nothing})
                                ' The last ward (position equal to Count) needs an end date when
                                ' the record has one. This cannot fire on a single-ward list whose
                                ' start case above already fired, because only one case runs.
                                Case line3 = aryWardInfoW.Count AndAlso IsDateEx(datInfo.END_DT) AndAlso Not IsDateEx(wardDTL.WARD_END_DT)
                                    Call AddErrMsgTable2(rErrAllCnt, wardDTL.HSP_HISTORY_NO, wardDTL.CH_NO, wardDTL.WARD_SERIAL_NO, line3, line, fbase,
                                                         5, Enum_Control_ID.WARD_END_DT, "病棟終了日", "E0016", New String() {"病棟終了日", Nothing})
                            End Select
                        Next

                        ' A non-empty ward list with no ward flagged -1 as main gets one error
                        ' keyed to the record.
                        If cnt = 0 Then
                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                 5, Enum_Control_ID.WARD_INFO, "病棟情報", "E0016", New String() {"主病棟", Nothing})
                        End If
                    End If

                    ' Store the group's running value so the next record continues from it.
                    aryRtn(0) = line
                Else
                    ' Nothing marks the group as not run; in single-check mode this branch is
                    ' never taken for group 0.
                    aryRtn(0) = Nothing
                End If

                '_________________________________________________________________
                '【院内科歴情報】マスタチェック
                If Not rChkBOX Is Nothing AndAlso rChkBOX(1).Checked Then

                    ' Group 1 checks master lookups and runs only when checkboxes are given. A
                    ' code that is entered but whose matching name field is empty is treated as
                    ' missing from its master (E0015).
                    line = aryRtn(1)

                    ' Each pair below follows the same rule: an empty code is skipped (group 0
                    ' handles required codes), and an entered code needs its name. The name fields
                    ' are read from datInfo as supplied; nothing here looks them up.
                    If Not String.IsNullOrEmpty(datInfo.DEPT_CD) AndAlso
                       String.IsNullOrEmpty(datInfo.DEPT_NM) Then

                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                             5, Enum_Control_ID.DEPT_CD, "診療科コード", "E0015",
                                             New String() {"マスタに診療科コード", Nothing})
                    End If

                    If Not String.IsNullOrEmpty(datInfo.START_CNL_CD) AndAlso
                       String.IsNullOrEmpty(datInfo.HSP_CNL_NM) Then

                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                             5, Enum_Control_ID.START_CNL_CD, "開始経路コード", "E0015",
                                             New String() {"マスタに開始経路コード", Nothing})
                    End If

                    If Not String.IsNullOrEmpty(datInfo.END_CNL_CD) AndAlso
                       String.IsNullOrEmpty(datInfo.OUT_HSP_CNL_NM) Then

                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                             5, Enum_Control_ID.END_CNL_CD, "終了経路コード", "E0015",
                                             New String() {"マスタに終了経路コード", Nothing})
                    End If

                    If Not String.IsNullOrEmpty(datInfo.END_OUTCOME_CD) AndAlso
                       String.IsNullOrEmpty(datInfo.OUT_HSP_OUTCOME_NM) Then

                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                             5, Enum_Control_ID.END_OUTCOME_CD, "終了転帰コード", "E0015",
                                             New String() {"マスタに終了転帰コード", Nothing})
                    End If

                    If Not String.IsNullOrEmpty(datInfo.WARD_CD) AndAlso
                      String.IsNullOrEmpty(datInfo.WARD_NM) Then

                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                             5, Enum_Control_ID.WARD_CD, "病棟コード", "E0015",
                                             New String() {"マスタに病棟コード", Nothing})
                    End If

                    If Not String.IsNullOrEmpty(datInfo.AREA_CD) AndAlso
                       String.IsNullOrEmpty(datInfo.AREA_NM) Then

                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                             5, Enum_Control_ID.AREA_CD, "診療圏コード", "E0015",
                                             New String() {"マスタに診療圏コード", Nothing})
                    End If

                    If Not String.IsNullOrEmpty(datInfo.REG_STATUS_CD) AndAlso
                       String.IsNullOrEmpty(datInfo.REG_STATUS_NM) Then

                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                             5, Enum_Control_ID.REG_STATUS_CD, "登録状況コード", "E0015",
                                             New String() {"マスタに登録状況コード", Nothing})
                    End If

                    If Not String.IsNullOrEmpty(datInfo.INTRODUCED_CD) AndAlso
                       String.IsNullOrEmpty(datInfo.FROM_MED_AGENCY_NM) Then

                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                             5, Enum_Control_ID.INTRODUCED_CD, "紹介元コード", "E0015",
                                             New String() {"マスタに紹介元コード", Nothing})
                    End If

                    If Not String.IsNullOrEmpty(datInfo.REFERENCE_CD) AndAlso
                       String.IsNullOrEmpty(datInfo.TO_MED_AGENCY_NM) Then

                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                             5, Enum_Control_ID.REFERENCE_CD, "紹介先コード", "E0015",
                                             New String() {"マスタに紹介先コード", Nothing})
                    End If

                    If Not String.IsNullOrEmpty(datInfo.DOCTOR_CD) AndAlso
                       String.IsNullOrEmpty(datInfo.DOCTOR_STAFF) Then

                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                             5, Enum_Control_ID.DOCTOR_CD, "医師コード", "E0015",
                                             New String() {"マスタに医師コード", Nothing})
                    End If

                    If Not String.IsNullOrEmpty(datInfo.CURRENT_JOB_CD) AndAlso
                       String.IsNullOrEmpty(datInfo.JOB_NM) Then

                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                             5, Enum_Control_ID.CURRENT_JOB_CD, "職業コード", "E0015",
                                             New String() {"マスタに職業コード", Nothing})
                    End If

                    If Not String.IsNullOrEmpty(datInfo.REG_PERSON_CD) AndAlso
                       String.IsNullOrEmpty(datInfo.ENTRY_STAFF) Then

                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                             5, Enum_Control_ID.REG_PERSON_CD, "登録者コード", "E0015",
                                             New String() {"マスタに登録者コード", Nothing})
                    End If

                    '_______________________________________________
                    '【医師情報】
                    If Not aryDoctorInfoW Is Nothing AndAlso aryDoctorInfoW.Count > 0 Then

                        ' Doctor details are checked the same way: division code against its name,
                        ' doctor code against the staff name.
                        line2 = 0
                        For Each doctorDTL In aryDoctorInfoW
                            line2 += 1

                            If Not String.IsNullOrEmpty(doctorDTL.DOCTOR_DIV) AndAlso
                                String.IsNullOrEmpty(doctorDTL.DOCTOR_DIV_NM) Then

                                Call AddErrMsgTable2(rErrAllCnt, doctorDTL.HSP_HISTORY_NO, doctorDTL.CH_NO, doctorDTL.DOCTOR_SERIAL_NO, line2, line, fbase,
                                                     5, Enum_Control_ID.DOCTOR_DIV, "医師区分コード", "E0015",
                                                     New String() {"マスタに医師区分コード", Nothing})
                            End If

                            If Not String.IsNullOrEmpty(doctorDTL.DOCTOR_CD) AndAlso
                                String.IsNullOrEmpty(doctorDTL.STAFF_NM) Then

                                Call AddErrMsgTable2(rErrAllCnt, doctorDTL.HSP_HISTORY_NO, doctorDTL.CH_NO, doctorDTL.DOCTOR_SERIAL_NO, line2, line, fbase,
                                                     5, Enum_Control_ID.DOCTOR_CD, "医師コード", "E0015",
                                                     New String() {"マスタに医師コード", Nothing})
                            End If
                        Next
                    End If
                    '_______________________________________________
                    '【病棟情報】
                    If Not aryWardInfoW Is Nothing AndAlso aryWardInfoW.Count > 0 Then

                        line3 = 0
                        For Each wardDTL In aryWardInfoW
                            line3 += 1

                            ' Ward codes inside the ward list are checked against their own
                            ' WARD_NM, separately from the record's single WARD_CD checked above.
                            If Not String.IsNullOrEmpty(wardDTL.WARD_CD) AndAlso
                               String.IsNullOrEmpty(wardDTL.WARD_NM) Then

                                Call AddErrMsgTable2(rErrAllCnt, wardDTL.HSP_HISTORY_NO, wardDTL.CH_NO, wardDTL.WARD_SERIAL_NO, line3, line, fbase,
                                                     5, Enum_Control_ID.WARD_CD, "病棟コード", "E0015",
                                                     New String() {"マスタに病棟コード", Nothing})
                            End If
                        Next
                    End If
                    ' Group 1 is stored only when it ran; in single-check mode its slot is always
                    ' Nothing.
                    aryRtn(1) = line
                Else
                    aryRtn(1) = Nothing
                End If

                '_________________________________________________________________
                '【院内科歴情報】内容チェック
                If rChkBOX Is Nothing OrElse rChkBOX(2).Checked Then

                    ' Group 2 checks date content and order. It runs in single-check mode too.
                    line = aryRtn(2)

                    ' Checks involving the start date run only when START_DT holds a valid date;
                    ' IsDateEx is the guard for every nullable date below before .Value is read.
                    If IsDateEx(datInfo.START_DT) Then
                        If IsDateEx(datInfo.BIRTH_DT) Then
                            If datInfo.START_DT.Value < datInfo.BIRTH_DT.Value Then
                                Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                     5, Enum_Control_ID.START_DT, "開始日", "E0031",
                                                     New String() {"開始日", "生年月日より過去の日付", Nothing})
                            End If
                        End If

                        If IsDateEx(datInfo.DEATH_DT) Then
                            ' A death date earlier than the start date is an error only when the
                            ' outcome fixed code is not "3". With code "3", the death date is
                            ' instead checked against the end date further down.
                            If datInfo.OUT_HSP_OUTCOME_FIXED_CD <> CStr(3) Then
                                If datInfo.DEATH_DT.Value < datInfo.START_DT.Value Then
                                    Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                         5, Enum_Control_ID.START_DT, "開始日", "E0021",
                                                         New String() {"死亡日より未来の開始日または終了日", Nothing})
                                End If
                            End If
                        End If
                    End If

                    If IsDateEx(datInfo.END_DT) Then
                        If IsDateEx(datInfo.BIRTH_DT) Then
                            If datInfo.END_DT.Value < datInfo.BIRTH_DT.Value Then
                                Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                     5, Enum_Control_ID.END_DT, "終了日", "E0031",
                                                     New String() {"終了日", "生年月日より過去の日付", Nothing})
                            End If
                        End If

                        If IsDateEx(datInfo.START_DT) Then
                            ' When both time strings parse as dates, start and end are compared as
                            ' full date-times through getDateTime. Otherwise only the dates are
                            ' compared, so a same-day record with times 15:00 to 09:00 passes if
                            ' either time is missing.
                            If IsDate(datInfo.START_TIME) AndAlso IsDate(datInfo.END_TIME) Then

                                StartDt = getDateTime(datInfo.START_DT.Value, datInfo.START_TIME)
                                EndDt = getDateTime(datInfo.END_DT.Value, datInfo.END_TIME)
                            Else

                                StartDt = datInfo.START_DT
                                EndDt = datInfo.END_DT
                            End If

                            ' Only a strictly later start is rejected; equal start and end pass.
                            If StartDt.Value > EndDt.Value Then
                                Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                     5, Enum_Control_ID.END_DT, "終了日", "E0031",
                                                     New String() {"終了日", "開始日より過去", Nothing})
                            End If
                        End If

                        If IsDateEx(datInfo.DEATH_DT) Then

                            ' With outcome code "3", the death date must lie on the end date or at
                            ' most one day before it. Example: death on the 10th passes with end
                            ' on the 10th or 11th, fails with end on the 12th (DateDiff 2) and
                            ' fails with end on the 9th (death after end).
                            If datInfo.OUT_HSP_OUTCOME_FIXED_CD = CStr(3) Then
                                ' The empty Then branch means "accepted"; only the Else branch
                                ' reports.
                                If datInfo.DEATH_DT.Value <= datInfo.END_DT.Value AndAlso DateDiff(DateInterval.Day, datInfo.DEATH_DT.Value, datInfo.END_DT.Value) <= 1 Then
                                Else
                                    Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                         5, Enum_Control_ID.END_DT, "終了日", "E0032",
                                                         New String() {"終了日付と死亡日付が", Nothing})
                                End If
                            Else
                                ' For other outcomes, any end date after the death date is an
                                ' error; an end on the death date itself passes.
                                If datInfo.DEATH_DT.Value < datInfo.END_DT.Value Then
                                    Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                         5, Enum_Control_ID.END_DT, "終了日", "E0021",
                                                         New String() {"死亡日より未来の開始日または終了日", Nothing})
                                End If
                            End If
                        End If
                    End If

                    '医師情報の担当開始日終了日比較チェック
                    If chkFlg AndAlso Not aryDoctorInfoW Is Nothing AndAlso aryDoctorInfoW.Count > 0 Then

                        ' Attendance-date checks run only when chkFlg is set from ENV00007. Each
                        ' check needs both compared dates to be valid and skips otherwise.
                        line2 = 0
                        For Each doctorDTL In aryDoctorInfoW
                            line2 += 1

                            '担当開始日 > 担当終了日チェック
                            If IsDateEx(doctorDTL.ATTEND_START_DT) AndAlso IsDateEx(doctorDTL.ATTEND_END_DT) Then

                                If doctorDTL.ATTEND_START_DT.Value > doctorDTL.ATTEND_END_DT.Value Then

                                    Call AddErrMsgTable2(rErrAllCnt, doctorDTL.HSP_HISTORY_NO, doctorDTL.CH_NO, doctorDTL.DOCTOR_SERIAL_NO, line2, line, fbase,
                                                         5, Enum_Control_ID.ATTEND_START_DT, "医師情報", "E0031",
                                                         New String() {"担当終了日", "担当開始日より過去", Nothing})
                                End If
                            End If

                            ' A doctor's attendance may not start before the record's start date.
                            ' The message covers this and the next rule, but each is reported
                            ' against its own field.
                            If IsDateEx(doctorDTL.ATTEND_START_DT) AndAlso IsDateEx(datInfo.START_DT) Then
                                If doctorDTL.ATTEND_START_DT.Value < datInfo.START_DT.Value Then
                                    Call AddErrMsgTable2(rErrAllCnt, doctorDTL.HSP_HISTORY_NO, doctorDTL.CH_NO, doctorDTL.DOCTOR_SERIAL_NO, line2, line, fbase,
                                                         5, Enum_Control_ID.ATTEND_START_DT, "担当開始日", "E0031",
                                                         New String() {"担当開始日", "科開始日より過去になっているか、担当終了日が科終了日より未来", Nothing})
                                End If
                            End If

                            ' A doctor's attendance may not end after the record's end date; equal
                            ' dates pass.
                            If IsDateEx(doctorDTL.ATTEND_END_DT) AndAlso IsDateEx(datInfo.END_DT) Then
                                If doctorDTL.ATTEND_END_DT.Value > datInfo.END_DT.Value Then
                                    Call AddErrMsgTable2(rErrAllCnt, doctorDTL.HSP_HISTORY_NO, doctorDTL.CH_NO, doctorDTL.DOCTOR_SERIAL_NO, line2, line, fbase,
                                                         5, Enum_Control_ID.ATTEND_END_DT, "担当終了日", "E0031",
                                                         New String() {"担当開始日が科開始日より過去になっているか、担当終了日", "科終了日より未来", Nothing})
                                End If
                            End If
                        Next
                    End If
                    '_______________________________________________
                    '【病棟情報】
                    If Not aryWardInfoW Is Nothing AndAlso aryWardInfoW.Count > 0 Then

                        line3 = 0
                        For Each wardDTL In aryWardInfoW
                            line3 += 1

                            '病棟開始日、終了日逆転チェック
                            If IsDateEx(wardDTL.WARD_START_DT) AndAlso IsDateEx(wardDTL.WARD_END_DT) Then
                                ' A ward whose start date is after its end date is reported on the
                                ' ward's start field.
                                If wardDTL.WARD_START_DT.Value > wardDTL.WARD_END_DT.Value Then

                                    Call AddErrMsgTable2(rErrAllCnt, wardDTL.HSP_HISTORY_NO, wardDTL.CH_NO, wardDTL.WARD_SERIAL_NO, line3, line, fbase,
                                                         5, Enum_Control_ID.WARD_START_DT, "病棟情報", "E0031",
                                                         New String() {"病棟終了日", "病棟開始日より過去", Nothing})
                                End If
                            End If

                            ' The first ward (line3 = 1) must start exactly on the record's start
                            ' date when both dates are present. Differences in either direction
                            ' are errors.
                            If line3 = 1 AndAlso IsDateEx(datInfo.START_DT) AndAlso IsDateEx(wardDTL.WARD_START_DT) Then
                                If datInfo.START_DT.Value <> wardDTL.WARD_START_DT.Value Then

                                    Call AddErrMsgTable2(rErrAllCnt, wardDTL.HSP_HISTORY_NO, wardDTL.CH_NO, wardDTL.WARD_SERIAL_NO, line3, line, fbase,
                                                         5, Enum_Control_ID.WARD_START_DT, "病棟開始日", "E0032", New String() {"科開始日と病棟開始日が", Nothing})
                                End If
                            End If

                            ' The last ward must end exactly on the record's end date. With one
                            ' ward, both this and the first-ward rule apply to it.
                            If line3 = aryWardInfoW.Count AndAlso IsDateEx(datInfo.END_DT) AndAlso IsDateEx(wardDTL.WARD_END_DT) Then
                                If datInfo.END_DT.Value <> wardDTL.WARD_END_DT.Value Then

                                    Call AddErrMsgTable2(rErrAllCnt, wardDTL.HSP_HISTORY_NO, wardDTL.CH_NO, wardDTL.WARD_SERIAL_NO, line3, line, fbase,
                                                         5, Enum_Control_ID.WARD_END_DT, "病棟終了日", "E0032", New String() {"科終了日と病棟終了日が", Nothing})
                                End If
                            End If
                        Next

                    End If

                    aryRtn(2) = line
                Else
                    aryRtn(2) = Nothing
                End If

                '_________________________________________________________________
                '【院内科歴情報】前後の歴との整合性チェック
                If rChkBOX Is Nothing OrElse rChkBOX(3).Checked Then

                    ' Group 3 compares the record with other MTI_CH rows in the same PATIENT_NO
                    ' and HSP_HISTORY_NO.
                    line = aryRtn(3)

                    '入院フラグの付いている歴の開始日と比較
                    If IsDateEx(datInfo.START_DT) AndAlso datInfo.HSP_FLG <> -1 Then

                        ' Only records that are not themselves flagged as admission (HSP_FLG -1)
                        ' are compared against the start of the flagged record(s).
                        Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                            ' Other rows of the same stay with HSP_FLG -1. CH_NO != @CH_NO keeps
                            ' the current record out of its own comparison.
                            db.setSQLDa("SELECT START_DT, START_TIME FROM MTI_CH WHERE" +
                                     " PATIENT_NO = @PATIENT_NO" +
                                     " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" +
                                     " AND CH_NO != @CH_NO" +
                                     " AND HSP_FLG = @CheckFlg", False)

                            db.setParamDa("@PATIENT_NO", 5)
                            db.setParamDa("@HSP_HISTORY_NO", 0)
                            db.setParamDa("@CH_NO", 0)
                            db.setParamDa("@CheckFlg", 0)

                            db.setValDa("@PATIENT_NO", datInfo.PATIENT_NO)
                            db.setValDa("@HSP_HISTORY_NO", datInfo.HSP_HISTORY_NO.Value, False)
                            db.setValDa("@CH_NO", datInfo.CH_NO.Value, False)
                            db.setValDa("@CheckFlg", -1, False)

                            db.execQueryDa(tblChk)

                            ' Select Case False takes the first case whose expression is False.
                            ' The first case rejects an empty result or an unusable START_DT, so
                            ' the later cases can read Rows(0) without an index error.
                            Select Case False
                                Case tblChk.Rows.Count > 0 AndAlso IsDate(tblChk.Rows(0)("START_DT"))
                                    StartDt = Nothing
                                    StartTm = Nothing
                                ' A start date without a usable start time keeps only the date, so
                                ' the comparison below falls back to dates alone.
                                Case IsDate(tblChk.Rows(0)("START_TIME"))
                                    StartDt = tblChk.Rows(0)("START_DT")
                                    StartTm = Nothing
                                Case Else
                                    StartDt = tblChk.Rows(0)("START_DT")
                                    StartTm = CStr(tblChk.Rows(0)("START_TIME"))
                            End Select

                            ' Only Rows(0) is read; when several flagged rows exist, the one
                            ' compared is whichever the query returns first.
                            tblChk.Clear()
                        End Using

                        If IsDateEx(StartDt) Then

                            ' Date-times are compared only when both this record and the flagged
                            ' row have parseable times; otherwise dates alone are compared. Either
                            ' way, starting before the flagged record's admission is an error.
                            If IsDate(datInfo.START_TIME) AndAlso IsDate(StartTm) Then

                                If CType(getDateTime(datInfo.START_DT.Value, datInfo.START_TIME), Date) < CType(getDateTime(StartDt.Value, StartTm), Date) Then

                                    Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                         5, Enum_Control_ID.START_DT, "開始日", "E0031",
                                                         New String() {"開始日", "入院フラグの付いている入院日より過去の日付", Nothing})
                                End If
                            Else

                                If datInfo.START_DT.Value < StartDt.Value Then

                                    Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                         5, Enum_Control_ID.START_DT, "開始日", "E0031",
                                                         New String() {"開始日", "入院フラグの付いている入院日より過去の日付", Nothing})
                                End If
                            End If
                        End If
                    End If

                    ' One connection serves both following queries; it is opened even when neither
                    ' runs.
                    Using db2 As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                        '前回の終了日と開始日の比較
                        If Not rChkBOX Is Nothing AndAlso datInfo.HSP_CNL_FIXED_CD <> CStr(9) Then

                            ' CH_NO < @CH_NO with ORDER BY CH_NO DESC puts the immediately
                            ' preceding record first; only that row is used.
                            db2.setSQLDa("SELECT END_DT, END_CNL_CD FROM MTI_CH WHERE" +
                                 " PATIENT_NO = @PATIENT_NO" +
                                 " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" +
                                 " AND CH_NO < @CH_NO" +
                                 " ORDER BY CH_NO DESC", False)

                            db2.setParamDa("@PATIENT_NO", 5)
                            db2.setParamDa("@HSP_HISTORY_NO", 0)
                            db2.setParamDa("@CH_NO", 0)

                            db2.setValDa("@PATIENT_NO", datInfo.PATIENT_NO)
                            db2.setValDa("@HSP_HISTORY_NO", datInfo.HSP_HISTORY_NO.Value, False)
                            db2.setValDa("@CH_NO", datInfo.CH_NO.Value, False)

                            db2.execQueryDa(tblChk)

                            ' No earlier record or a null END_DT leaves EndDt Nothing, which skips
                            ' the comparison below.
                            If tblChk.Rows.Count = 0 OrElse IsDBNull(tblChk.Rows(0)("END_DT")) Then
                                EndDt = Nothing
                            Else
                                EndDt = tblChk.Rows(0)("END_DT")
                            End If

                            tblChk.Clear()

                            If IsDateEx(EndDt) AndAlso IsDateEx(datInfo.START_DT) Then

                                ' With ENV00005 = "0" the start must equal the previous end date
                                ' exactly. With any other value the next day is also allowed.
                                ' Example: previous end on the 10th accepts a start on the 10th in
                                ' both modes, a start on the 11th only in the second, and the 12th
                                ' in neither.
                                If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.ENV00005) = CStr(0) Then

                                    If datInfo.START_DT.Value <> CType(EndDt, Date) Then

                                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                             5, Enum_Control_ID.START_DT, "開始日", "E0029",
                                                             New String() {"開始日", "前回の「終了日」と同一日", Nothing})
                                    End If
                                Else

                                    If datInfo.START_DT.Value <> CType(EndDt, Date) AndAlso datInfo.START_DT.Value <> EndDt.Value.AddDays(1) Then

                                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                             5, Enum_Control_ID.START_DT, "開始日", "E0029",
                                                             New String() {"開始日", "前回の「終了日」の翌日", Nothing})
                                    End If
                                End If
                            End If
                        End If

                        '退院がチェックされている場合、他の歴の終了日と比較
                        If datInfo.OUT_HSP_FLG = -1 AndAlso IsDateEx(datInfo.END_DT) Then

                            ' For a record with the discharge flag and an end date, all other
                            ' records of the stay are scanned; none may end later than this one.
                            db2.setSQLDa("SELECT END_DT FROM MTI_CH WHERE" +
                                     " PATIENT_NO = @PATIENT_NO" +
                                     " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" +
                                     " AND CH_NO != @CH_NO" +
                                     " ORDER BY CH_NO DESC", False)

                            db2.setParamDa("@PATIENT_NO", 5)
                            db2.setParamDa("@HSP_HISTORY_NO", 0)
                            db2.setParamDa("@CH_NO", 0)

                            db2.setValDa("@PATIENT_NO", datInfo.PATIENT_NO)
                            db2.setValDa("@HSP_HISTORY_NO", datInfo.HSP_HISTORY_NO.Value, False)
                            db2.setValDa("@CH_NO", datInfo.CH_NO.Value, False)

                            db2.execQueryDa(tblChk)

                            For Each drR In tblChk.Rows
                                EndDt = getDateTime(drR("END_DT"))

                                ' Rows whose END_DT does not give a valid date after getDateTime
                                ' are skipped.
                                If IsDateEx(EndDt) AndAlso datInfo.END_DT.Value < CType(EndDt, Date) Then

                                    Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                         5, Enum_Control_ID.END_DT, "終了日", "E0033",
                                                         New String() {"退院がチェックされている終了日より未来の終了日", Nothing})

                                    ' One error is enough; the remaining rows are not examined.
                                    Exit For
                                End If
                            Next

                            tblChk.Clear()
                        End If
                    End Using

                    aryRtn(3) = line
                Else
                    aryRtn(3) = Nothing
                End If

                '_________________________________________________________________
                '【開始経路】チェック
                Select Case datInfo.HSP_CNL_FIXED_CD
                    ' Start route fixed codes "1" and "9" use group 4; every other value,
                    ' including an empty one, falls to group 5. So for a given record only one of
                    ' slots 4 and 5 is updated, and the other keeps the value left by the previous
                    ' record.
                    Case CStr(1), CStr(9)

                        If rChkBOX Is Nothing OrElse rChkBOX(4).Checked Then

                            line = aryRtn(4)

                            ' These routes may not be combined with the admission flag. The two
                            ' modes report it under different message codes and texts.
                            If datInfo.HSP_FLG = -1 Then
                                If rChkBOX Is Nothing Then
                                    Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                         5, Enum_Control_ID.START_CNL_CD, "開始経路コード", "E0003",
                                                         New String() {"入院の", "開始経路が「転科」及び「兼科」は入力", Nothing})
                                Else
                                    Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                         5, Enum_Control_ID.START_CNL_CD, "開始経路コード", "E0031",
                                                         New String() {"科歴番号", "１の場合、開始経路が「転科」または「兼科」", Nothing})
                                End If
                            End If

                            aryRtn(4) = line
                        Else
                            aryRtn(4) = Nothing
                        End If

                    Case Else

                        If Not rChkBOX Is Nothing AndAlso rChkBOX(5).Checked Then

                            ' Group 5 runs only with checkboxes, for records whose start route is
                            ' neither "1" nor "9".
                            line = aryRtn(5)

                            Using db3 As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                                ' Counts other records of the stay whose start route master fixed
                                ' code is neither "1" nor "9". In the WHERE clause, a record whose
                                ' route has no master row gives NULL for FIXED_CD, fails both
                                ' comparisons and is not counted, so the LEFT JOIN acts like an
                                ' inner join here.
                                db3.setSQLDa("SELECT COUNT(MTI_CH.CH_NO) AS CNT FROM MTI_CH" +
                                     " LEFT JOIN MTM_HSP_CNL ON MTI_CH.START_CNL_CD = MTM_HSP_CNL.HSP_CNL_CD" +
                                     " WHERE MTI_CH.PATIENT_NO = @PATIENT_NO" +
                                     " AND MTI_CH.HSP_HISTORY_NO = @HSP_HISTORY_NO" +
                                     " AND MTI_CH.CH_NO != @CH_NO" +
                                     " AND (MTM_HSP_CNL.FIXED_CD != @FIXED_CD1 AND MTM_HSP_CNL.FIXED_CD != @FIXED_CD2)", False)

                                db3.setParamDa("@PATIENT_NO", 5)
                                db3.setParamDa("@HSP_HISTORY_NO", 0)
                                db3.setParamDa("@CH_NO", 0)
                                db3.setParamDa("@FIXED_CD1", 5)
                                db3.setParamDa("@FIXED_CD2", 5)

                                db3.setValDa("@PATIENT_NO", datInfo.PATIENT_NO)
                                db3.setValDa("@HSP_HISTORY_NO", datInfo.HSP_HISTORY_NO.Value, False)
                                db3.setValDa("@CH_NO", datInfo.CH_NO.Value, False)
                                db3.setValDa("@FIXED_CD1", CStr(1))
                                db3.setValDa("@FIXED_CD2", CStr(9))

                                db3.execQueryDa(tblChk)

                                ' Any such other record means two records of the stay both claim a
                                ' route other than these two, which is reported on this record's
                                ' start route.
                                If tblChk.Rows.Count <> 0 AndAlso tblChk.Rows(0)("CNT") > 0 Then
                                    Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                         5, Enum_Control_ID.START_CNL_CD, "開始経路コード", "E0033",
                                                         New String() {"１入院歴内で開始経路が「転科」でも「兼科」でもない複数の歴", Nothing})
                                End If

                                tblChk.Clear()
                            End Using

                            aryRtn(5) = line
                        Else
                            aryRtn(5) = Nothing
                        End If
                End Select

                '_________________________________________________________________
                '【紹介元】チェック
                If Not rChkBOX Is Nothing AndAlso rChkBOX(6).Checked Then

                    line = aryRtn(6)

                    ' Runs only when the start route's FIXED_CD3 is not "5". In that case none of
                    ' the referral source fields should be filled.
                    If datInfo.HSP_CNL_FIXED_CD3 <> CStr(5) Then
                        ' Select Case False reports only the first filled field in the order code,
                        ' name, doctor name. A record with all three filled gets a single error,
                        ' on INTRODUCED_CD.
                        Select Case False
                            Case String.IsNullOrEmpty(datInfo.INTRODUCED_CD)
                                Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                     5, Enum_Control_ID.INTRODUCED_CD, "紹介元コード", "E0021",
                                                     New String() {"開始経路が「紹介」以外のとき紹介元医療機関", Nothing})
                            Case String.IsNullOrEmpty(datInfo.INTRODUCED_NM)
                                Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                     5, Enum_Control_ID.INTRODUCED_NM, "紹介元名", "E0021",
                                                     New String() {"開始経路が「紹介」以外のとき紹介元医療機関", Nothing})
                            Case String.IsNullOrEmpty(datInfo.INTRODUCED_DOCTOR_NM)
                                Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                     5, Enum_Control_ID.INTRODUCED_DOCTOR_NM, "紹介元医師名", "E0021",
                                                     New String() {"開始経路が「紹介」以外のとき紹介元医療機関", Nothing})
                        End Select
                    End If

                    aryRtn(6) = line
                Else
                    aryRtn(6) = Nothing
                End If

                '_________________________________________________________________
                '【紹介先】チェック
                If Not rChkBOX Is Nothing AndAlso rChkBOX(7).Checked Then

                    line = aryRtn(7)

                    ' Mirror of group 6 for the referral destination, keyed on the end route's
                    ' FIXED_CD3 and the REFERENCE_* fields.
                    If datInfo.OUT_HSP_CNL_FIXED_CD3 <> CStr(5) Then
                        Select Case False
                            Case String.IsNullOrEmpty(datInfo.REFERENCE_CD)
                                Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                     5, Enum_Control_ID.REFERENCE_CD, "紹介先コード", "E0021",
                                                     New String() {"終了経路が「紹介」以外のとき紹介先医療機関", Nothing})
                            Case String.IsNullOrEmpty(datInfo.REFERENCE_NM)
                                Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                     5, Enum_Control_ID.REFERENCE_NM, "紹介先名", "E0021",
                                                     New String() {"終了経路が「紹介」以外のとき紹介先医療機関", Nothing})
                            Case String.IsNullOrEmpty(datInfo.REFERENCE_DOCTOR_NM)
                                Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                     5, Enum_Control_ID.REFERENCE_DOCTOR_NM, "紹介先医師名", "E0021",
                                                     New String() {"終了経路が「紹介」以外のとき紹介先医療機関", Nothing})
                        End Select
                    End If

                    aryRtn(7) = line
                Else
                    aryRtn(7) = Nothing
                End If

                '_________________________________________________________________
                '【アレルギー】重複チェック
                If rChkBOX Is Nothing OrElse rChkBOX(8).Checked Then

                    line = aryRtn(8)

                    ' The six allergy values are gathered in slot order so positions 1 to 6 match
                    ' ALLERGY1 to ALLERGY6.
                    aryTmp = New ArrayList

                    aryTmp.Add(datInfo.ALLERGY1)
                    aryTmp.Add(datInfo.ALLERGY2)
                    aryTmp.Add(datInfo.ALLERGY3)
                    aryTmp.Add(datInfo.ALLERGY4)
                    aryTmp.Add(datInfo.ALLERGY5)
                    aryTmp.Add(datInfo.ALLERGY6)

                    line2 = 0
                    ' Each non-empty allergy at position line2 is compared with every later one.
                    ' GetRange(line2, Count - line2) starts just after it, and line3 tracks the
                    ' compared item's position; at position 6 the range is empty.
                    For Each strBreak In aryTmp
                        line2 = line2 + 1

                        If String.IsNullOrEmpty(strBreak) Then
                            Continue For
                        End If

                        line3 = line2
                        For Each strBreak2 In aryTmp.GetRange(line2, aryTmp.Count - line2)
                            line3 = line3 + 1

                            If Not String.IsNullOrEmpty(strBreak2) AndAlso
                                strBreak = strBreak2 Then
                                ' With checkboxes, the duplicate is reported on the earlier slot
                                ' (line2), and Exit For stops at its first match. Each earlier
                                ' slot therefore gets at most one error.
                                If Not rChkBOX Is Nothing Then
                                    Select Case line2
                                        Case 1
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.ALLERGY1, "アレルギー１", "E0021",
                                                                 New String() {"同じアレルギー", Nothing})
                                        Case 2
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.ALLERGY2, "アレルギー２", "E0021",
                                                                 New String() {"同じアレルギー", Nothing})
                                        Case 3
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.ALLERGY3, "アレルギー３", "E0021",
                                                                 New String() {"同じアレルギー", Nothing})
                                        Case 4
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.ALLERGY4, "アレルギー４", "E0021",
                                                                 New String() {"同じアレルギー", Nothing})
                                        Case 5
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.ALLERGY5, "アレルギー５", "E0021",
                                                                 New String() {"同じアレルギー", Nothing})
                                        Case Else
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.ALLERGY6, "アレルギー６", "E0021",
                                                                 New String() {"同じアレルギー", Nothing})
                                    End Select
                                    Exit For
                                Else
                                    ' In single-check mode the duplicate is reported on the later
                                    ' slot (line3), naming the earlier slot number converted to
                                    ' full-width digits. There is no Exit For, so every later copy
                                    ' is reported. Example: ALLERGY1, 3 and 5 all equal gives
                                    ' errors on 3 and 5 from slot 1 and again on 5 from slot 3,
                                    ' while checkbox mode gives errors on 1 and 3.
                                    Select Case line3
                                        Case 1
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.ALLERGY1, "アレルギー１", "E0012",
                                                                 New String() {"アレルギー" & StrConv(CStr(line2), VbStrConv.Wide) & "に設定", Nothing})
                                        Case 2
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.ALLERGY2, "アレルギー２", "E0012",
                                                                 New String() {"アレルギー" & StrConv(CStr(line2), VbStrConv.Wide) & "に設定", Nothing})
                                        Case 3
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.ALLERGY3, "アレルギー３", "E0012",
                                                                 New String() {"アレルギー" & StrConv(CStr(line2), VbStrConv.Wide) & "に設定", Nothing})
                                        Case 4
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.ALLERGY4, "アレルギー４", "E0012",
                                                                 New String() {"アレルギー" & StrConv(CStr(line2), VbStrConv.Wide) & "に設定", Nothing})
                                        Case 5
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.ALLERGY5, "アレルギー５", "E0012",
                                                                 New String() {"アレルギー" & StrConv(CStr(line2), VbStrConv.Wide) & "に設定", Nothing})
                                        Case Else
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.ALLERGY6, "アレルギー６", "E0012",
                                                                 New String() {"アレルギー" & StrConv(CStr(line2), VbStrConv.Wide) & "に設定", Nothing})
                                    End Select
                                End If
                            End If

                        Next

                    Next
                    aryRtn(8) = line
                Else
                    aryRtn(8) = Nothing
                End If

                '_________________________________________________________________
                '【終了転帰】死亡情報チェック
                If rChkBOX Is Nothing OrElse rChkBOX(9).Checked Then

                    ' Group 9 runs in both modes.
                    line = aryRtn(9)

                    ' An end outcome of fixed code "3" requires linked death information. A
                    ' DEATH_PATIENT_NO must be present and DEATH_LCT_FIXED_CD must be "1"; either
                    ' failing gives one error.
                    If datInfo.OUT_HSP_OUTCOME_FIXED_CD = CStr(3) Then
                        If String.IsNullOrEmpty(datInfo.DEATH_PATIENT_NO) OrElse datInfo.DEATH_LCT_FIXED_CD <> CStr(1) Then
                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                 5, Enum_Control_ID.END_OUTCOME_CD, "終了転帰コード", "E0015",
                                                 New String() {"終了転帰が死亡の場合、死亡情報（院内）", Nothing})
                        End If
                    End If

                    aryRtn(9) = line
                Else
                    aryRtn(9) = Nothing
                End If

                '_________________________________________________________________
                '【転科】転科元・転科先チェック
                If Not rChkBOX Is Nothing AndAlso rChkBOX(10).Checked Then

                    ' Group 10 runs only with checkboxes and checks that a transfer route has its
                    ' counterpart record.
                    line = aryRtn(10)

                    ' A start route of fixed code "1" needs at least one earlier record (CH_NO
                    ' less than this one) whose end route has fixed code "1".
                    If datInfo.HSP_CNL_FIXED_CD = CStr(1) Then

                        Using db4 As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                            db4.setSQLDa("SELECT COUNT(MTI_CH.CH_NO) AS CNT FROM MTI_CH" +
                                 " LEFT JOIN MTM_OUT_HSP_CNL ON MTI_CH.END_CNL_CD = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" +
                                 " WHERE MTI_CH.PATIENT_NO = @PATIENT_NO" +
                                 " AND MTI_CH.HSP_HISTORY_NO = @HSP_HISTORY_NO" +
                                 " AND MTI_CH.CH_NO < @CH_NO" +
                                 " AND MTM_OUT_HSP_CNL.FIXED_CD = @FIXED_CD", False)

                            db4.setParamDa("@PATIENT_NO", 5)
                            db4.setParamDa("@HSP_HISTORY_NO", 0)
                            db4.setParamDa("@CH_NO", 0)
                            db4.setParamDa("@FIXED_CD", 5)

                            db4.setValDa("@PATIENT_NO", datInfo.PATIENT_NO)
                            db4.setValDa("@HSP_HISTORY_NO", datInfo.HSP_HISTORY_NO.Value, False)
                            db4.setValDa("@CH_NO", datInfo.CH_NO.Value, False)
                            db4.setValDa("@FIXED_CD", CStr(1))

                            db4.execQueryDa(tblChk)

                            ' COUNT returns one row, so the error fires exactly when no earlier
                            ' record matches.
                            If tblChk.Rows.Count <> 0 AndAlso tblChk.Rows(0)("CNT") = 0 Then
                                Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                     5, Enum_Control_ID.START_CNL_CD, "開始経路コード", "E0015",
                                                     New String() {"開始経路が転科の場合、転科元", Nothing})
                            End If

                            tblChk.Clear()
                        End Using
                    End If

                    ' An end route of fixed code "1" needs at least one later record (CH_NO
                    ' greater) whose start route has fixed code "1".
                    If datInfo.OUT_HSP_CNL_FIXED_CD = CStr(1) Then

                        Using db5 As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                            db5.setSQLDa("SELECT COUNT(MTI_CH.CH_NO) AS CNT FROM MTI_CH" +
                                 " LEFT JOIN MTM_HSP_CNL ON MTI_CH.START_CNL_CD = MTM_HSP_CNL.HSP_CNL_CD" +
                                 " WHERE MTI_CH.PATIENT_NO = @PATIENT_NO" +
                                 " AND MTI_CH.HSP_HISTORY_NO = @HSP_HISTORY_NO" +
                                 " AND MTI_CH.CH_NO > @CH_NO" +
                                 " AND MTM_HSP_CNL.FIXED_CD = @FIXED_CD", False)

                            db5.setParamDa("@PATIENT_NO", 5)
                            db5.setParamDa("@HSP_HISTORY_NO", 0)
                            db5.setParamDa("@CH_NO", 0)
                            db5.setParamDa("@FIXED_CD", 5)

                            db5.setValDa("@PATIENT_NO", datInfo.PATIENT_NO)
                            db5.setValDa("@HSP_HISTORY_NO", datInfo.HSP_HISTORY_NO.Value, False)
                            db5.setValDa("@CH_NO", datInfo.CH_NO.Value, False)
                            db5.setValDa("@FIXED_CD", CStr(1))

                            db5.execQueryDa(tblChk)

                            If tblChk.Rows.Count <> 0 AndAlso tblChk.Rows(0)("CNT") = 0 Then
                                Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                     5, Enum_Control_ID.END_CNL_CD, "終了経路コード", "E0015",
                                                     New String() {"終了経路が転科の場合、転科先", Nothing})
                            End If

                            tblChk.Clear()
                        End Using
                    End If

                    aryRtn(10) = line
                Else
                    aryRtn(10) = Nothing
                End If

                '_________________________________________________________________
                '【病棟情報】病棟終了日と次の病棟開始日の連続性チェック
                If rChkBOX Is Nothing OrElse rChkBOX(11).Checked Then

                    ' Group 11 checks that each ward starts where the previous ward ended, and
                    ' needs at least two wards.
                    line = aryRtn(11)

                    If Not aryWardInfoW Is Nothing AndAlso aryWardInfoW.Count > 1 Then

                        line2 = 0
                        ' The outer loop takes every ward but the last; the inner GetRange(line2,
                        ' 1) yields exactly the next ward, so each adjacent pair is visited once.
                        For Each wardDTL In aryWardInfoW.GetRange(0, aryWardInfoW.Count - 1)
                            line2 += 1

                            ' A pair is skipped when the earlier ward has no end date or the later
                            ' one has no start date.
                            If Not IsDateEx(wardDTL.WARD_END_DT) Then
                                Continue For
                            End If

                            line3 = line2
                            For Each wardDTL_WK In aryWardInfoW.GetRange(line2, 1)
                                line3 += 1

                                If Not IsDateEx(wardDTL_WK.WARD_START_DT) Then
                                    Continue For
                                End If

                                ' Same ENV00005 rule as for records: with "0" the next ward must
                                ' start on the previous ward's end date; otherwise that day or the
                                ' next. The error is reported on the later ward at its position
                                ' line3.
                                If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.ENV00005) = CStr(0) Then
                                    If wardDTL_WK.WARD_START_DT.Value <> wardDTL.WARD_END_DT.Value Then
                                        Call AddErrMsgTable2(rErrAllCnt, wardDTL_WK.HSP_HISTORY_NO, wardDTL_WK.CH_NO, wardDTL_WK.WARD_SERIAL_NO, line3, line, fbase,
                                                             5, Enum_Control_ID.WARD_START_DT, "病棟情報", "E0006",
                                                             New String() {"病棟開始日、病棟終了日", Nothing})
                                    End If
                                Else
                                    If wardDTL_WK.WARD_START_DT.Value <> wardDTL.WARD_END_DT.Value AndAlso wardDTL_WK.WARD_START_DT.Value <> wardDTL.WARD_END_DT.Value.AddDays(1) Then
                                        Call AddErrMsgTable2(rErrAllCnt, wardDTL_WK.HSP_HISTORY_NO, wardDTL_WK.CH_NO, wardDTL_WK.WARD_SERIAL_NO, line3, line, fbase,
                                                             5, Enum_Control_ID.WARD_START_DT, "病棟情報", "E0006",
                                                             New String() {"病棟開始日、病棟終了日", Nothing})
                                    End If
                                End If
                            Next
                        Next
                    End If

                    aryRtn(11) = line
                Else
                    aryRtn(11) = Nothing
                End If

                '_________________________________________________________________
                '【年齢】計算値チェック
                If rChkBOX Is Nothing OrElse rChkBOX(12).Checked Then

                    ' Group 12 recomputes the stored ages. It runs in both modes.
                    line = aryRtn(12)

                    If IsDateEx(datInfo.BIRTH_DT) AndAlso IsDateEx(datInfo.START_DT) Then

                        ' After this call age, mon and day are compared with the stored start
                        ' ages, so the three locals carry the computed years, months and days
                        ' between birth and start.
                        com.setCalcNenGetuNiti(CType(datInfo.BIRTH_DT, Date), CType(datInfo.START_DT, Date), age, mon, day)

                        ' A missing stored value counts as a mismatch, as does any difference.
                        ' Years, months and days are each reported separately, all on START_DT.
                        If datInfo.START_AGE.HasValue = False OrElse datInfo.START_AGE <> age Then
                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                 5, Enum_Control_ID.START_DT, "開始年齢", "E0032",
                                                 New String() {"開始年齢と計算値が", Nothing})
                        End If

                        If datInfo.START_MONTH_AGE.HasValue = False OrElse datInfo.START_MONTH_AGE <> mon Then
                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                 5, Enum_Control_ID.START_DT, "開始月齢", "E0032",
                                                 New String() {"開始月齢と計算値が", Nothing})
                        End If

                        If datInfo.START_DAY_AGE.HasValue = False OrElse datInfo.START_DAY_AGE <> day Then
                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                 5, Enum_Control_ID.START_DT, "開始日齢", "E0032",
                                                 New String() {"開始日齢と計算値が", Nothing})
                        End If
                    End If

                    If IsDateEx(datInfo.BIRTH_DT) AndAlso IsDateEx(datInfo.END_DT) Then

                        ' The same three locals are reused for the end ages; the start values were
                        ' already consumed above.
                        com.setCalcNenGetuNiti(CType(datInfo.BIRTH_DT, Date), CType(datInfo.END_DT, Date), age, mon, day)

                        If datInfo.END_AGE.HasValue = False OrElse datInfo.END_AGE <> age Then
                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                 5, Enum_Control_ID.END_DT, "終了年齢", "E0032",
                                                 New String() {"終了年齢と計算値が", Nothing})
                        End If

                        If datInfo.END_MONTH_AGE.HasValue = False OrElse datInfo.END_MONTH_AGE <> mon Then
                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                 5, Enum_Control_ID.END_DT, "終了月齢", "E0032",
                                                 New String() {"終了月齢と計算値が", Nothing})
                        End If

                        If datInfo.END_DAY_AGE.HasValue = False OrElse datInfo.END_DAY_AGE <> day Then
                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                 5, Enum_Control_ID.END_DT, "終了日齢", "E0032",
                                                 New String() {"終了日齢と計算値が", Nothing})
                        End If
                    End If

                    aryRtn(12) = line
                Else
                    aryRtn(12) = Nothing
                End If

                '_________________________________________________________________
                '【在院日数】計算値チェック
                If Not rChkBOX Is Nothing AndAlso rChkBOX(13).Checked Then

                    line = aryRtn(13)

                    ' The stay length is recomputed as a string from start and end dates, times
                    ' and the discharge flag.
                    hspDays = comm.calcDateTime(clsMENCOMMON.Enum_Mode.eDate, datInfo.START_DT, datInfo.END_DT, datInfo.START_TIME, datInfo.END_TIME, datInfo.OUT_HSP_FLG)

                    ' A missing or zero stored value is accepted when the computed string is empty
                    ' or "0". Otherwise the two must match as text. Example: stored 5 and computed
                    ' "5" pass; stored 0 and computed "3" fail.
                    If Not datInfo.HSP_DAYS.HasValue OrElse datInfo.HSP_DAYS.Value = 0 Then
                        If Not String.IsNullOrEmpty(hspDays) AndAlso hspDays <> "0" Then
                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                 5, Enum_Control_ID.HSP_DAYS, "在院日数", "E0032",
                                                 New String() {"在院日数と計算値が", Nothing})
                        End If
                    Else
                        If datInfo.HSP_DAYS.ToString() <> hspDays Then
                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                 5, Enum_Control_ID.HSP_DAYS, "在院日数", "E0032",
                                                 New String() {"在院日数と計算値が", Nothing})
                        End If
                    End If

                    aryRtn(13) = line
                Else
                    aryRtn(13) = Nothing
                End If

                '_________________________________________________________________
                '【各種件数】計算値チェック
                If Not rChkBOX Is Nothing AndAlso rChkBOX(14).Checked Then

                    ' Group 14 runs only with checkboxes and compares the stored child-record
                    ' counts with live counts.
                    line = aryRtn(14)

                    Using db6 As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                        ' One UNION ALL query returns a (TABLENAME, CNT) row for each of eleven
                        ' detail tables, all filtered by this record's PATIENT_NO, HSP_HISTORY_NO
                        ' and CH_NO.
                        db6.setSQLDa("SELECT 'MTI_MED_COST' AS TABLENAME, COUNT(*) AS CNT FROM MTI_MED_COST WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO" +
                                     " UNION ALL SELECT 'MTI_EMERGENCY' AS TABLENAME, COUNT(EMERGENCY_SERIAL_NO) AS CNT FROM MTI_EMERGENCY WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO" +
                                     " UNION ALL SELECT 'MTI_TEST' AS TABLENAME, COUNT(TEST_SERIAL_NO) AS CNT FROM MTI_TEST WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO" +
                                     " UNION ALL SELECT 'MTI_CARE' AS TABLENAME, COUNT(CARE_SERIAL_NO) AS CNT FROM MTI_CARE WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO" +
                                     " UNION ALL SELECT 'MTI_OPE' AS TABLENAME, COUNT(OPE_SERIAL_NO)  AS CNT FROM MTI_OPE  WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO" +
                                     " UNION ALL SELECT 'MTI_OTHER_DEPT' AS TABLENAME, COUNT(*) AS CNT FROM MTI_OTHER_DEPT WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO" +
                                     " UNION ALL SELECT 'MTI_DISEASE' AS TABLENAME, COUNT(DISEASE_SERIAL_NO) AS CNT FROM MTI_DISEASE  WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO" +
                                     " UNION ALL SELECT 'MTI_CB' AS TABLENAME, COUNT(*) AS CNT FROM  MTI_CB  WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO" +
                                     " UNION ALL SELECT 'MTI_ASST1' AS TABLENAME, COUNT(*) AS CNT FROM MTI_ASST1 WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO" +
                                     " UNION ALL SELECT 'MTI_ASST2' AS TABLENAME, COUNT(*) AS CNT FROM MTI_ASST2 WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO" +
                                     " UNION ALL SELECT 'MTI_PATH' AS TABLENAME, COUNT(PATH_SERIAL_NO) AS CNT FROM MTI_PATH  WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO", False)

                        db6.setParamDa("@PATIENT_NO", 5)
                        db6.setParamDa("@HSP_HISTORY_NO", 0)
                        db6.setParamDa("@CH_NO", 0)

                        db6.setValDa("@PATIENT_NO", datInfo.PATIENT_NO)
                        db6.setValDa("@HSP_HISTORY_NO", datInfo.HSP_HISTORY_NO.Value, False)
                        db6.setValDa("@CH_NO", datInfo.CH_NO.Value, False)

                        db6.execQueryDa(tblChk)

                        If tblChk.Rows.Count <> 0 Then
                            For Each drR In tblChk.Rows
                                ' Each row is matched to its stored counter through the
                                ' CNT_TABLE_* constants; a row whose name matches none of them is
                                ' ignored. Each mismatch is reported on its own count field.
                                Select Case drR("TABLENAME")
                                    Case CNT_TABLE_MTI_MED_COST
                                        If datInfo.MED_COST_COUNT <> drR("CNT") Then
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.MED_COST_COUNT, "医療費数", "E0032",
                                                                 New String() {"医療費数と計算値が", Nothing})
                                        End If
                                    Case CNT_TABLE_MTI_EMERGENCY
                                        If datInfo.EMERGENCY_COUNT <> drR("CNT") Then
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.EMERGENCY_COUNT, "救命救急数", "E0032",
                                                                 New String() {"救命救急数と計算値が", Nothing})
                                        End If
                                    Case CNT_TABLE_MTI_TEST
                                        If datInfo.TEST_COUNT <> drR("CNT") Then
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.TEST_COUNT, "検査数", "E0032",
                                                                 New String() {"検査数と計算値が", Nothing})
                                        End If
                                    Case CNT_TABLE_MTI_CARE
                                        If datInfo.CARE_COUNT <> drR("CNT") Then
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.CARE_COUNT, "治療処置数", "E0032",
                                                                 New String() {"治療処置数と計算値が", Nothing})
                                        End If
                                    Case CNT_TABLE_MTI_OPE
                                        If datInfo.OPE_COUNT <> drR("CNT") Then
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.OPE_COUNT, "手術数", "E0032",
                                                                 New String() {"手術数と計算値が", Nothing})
                                        End If
                                    Case CNT_TABLE_MTI_OTHER_DEPT
                                        If datInfo.OTHER_DEPT_COUNT <> drR("CNT") Then
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.OTHER_DEPT_COUNT, "対診科数", "E0032",
                                                                 New String() {"対診科数と計算値が", Nothing})
                                        End If
                                    Case CNT_TABLE_MTI_DISEASE
                                        If datInfo.DISEASE_COUNT <> drR("CNT") Then
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.DISEASE_COUNT, "病名数", "E0032",
                                                                 New String() {"病名数と計算値が", Nothing})
                                        End If
                                    Case CNT_TABLE_MTI_CB
                                        If datInfo.CB_COUNT <> drR("CNT") Then
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.CB_COUNT, "分娩数", "E0032",
                                                                 New String() {"分娩数と計算値が", Nothing})
                                        End If
                                    Case CNT_TABLE_MTI_ASST1
                                        If datInfo.ASST_ITM1_COUNT <> drR("CNT") Then
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.ASST_ITM1_COUNT, "補足項目１数", "E0032",
                                                                 New String() {"補足項目１数と計算値が", Nothing})
                                        End If
                                    Case CNT_TABLE_MTI_ASST2
                                        If datInfo.ASST_ITM2_COUNT <> drR("CNT") Then
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.ASST_ITM2_COUNT, "補足項目２数", "E0032",
                                                                 New String() {"補足項目２数と計算値が", Nothing})
                                        End If
                                    Case CNT_TABLE_MTI_PATH
                                        If datInfo.PATH_COUNT <> drR("CNT") Then
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.PATH_COUNT, "パス数", "E0032",
                                                                 New String() {"パス数と計算値が", Nothing})
                                        End If
                                End Select
                            Next
                        End If

                        tblChk.Clear()
                    End Using

                    aryRtn(14) = line
                Else
                    aryRtn(14) = Nothing
                End If

                '_________________________________________________________________
                '【医師情報】同一医師・同一医師区分の重複チェック
                If rChkBOX Is Nothing OrElse rChkBOX(15).Checked Then

                    line = aryRtn(15)

                    ' Group 15 looks for two complete doctor entries with the same doctor code and
                    ' division. It runs in both modes.
                    If Not aryDoctorInfoW Is Nothing AndAlso aryDoctorInfoW.Count > 0 Then

                        line2 = 0
                        doubleFlg = False
                        ' Each complete entry at position line2 is paired with every later entry
                        ' via GetRange. Entries missing either code are skipped on both sides.
                        For Each doctorDTL In aryDoctorInfoW
                            line2 += 1

                            If String.IsNullOrEmpty(doctorDTL.DOCTOR_DIV) OrElse String.IsNullOrEmpty(doctorDTL.DOCTOR_CD) Then
                                Continue For
                            End If

                            line3 = line2
                            For Each doctorDTL_WK In aryDoctorInfoW.GetRange(line2, aryDoctorInfoW.Count - line2)

                                If String.IsNullOrEmpty(doctorDTL_WK.DOCTOR_DIV) OrElse String.IsNullOrEmpty(doctorDTL_WK.DOCTOR_CD) Then
                                    Continue For
                                End If

                                If chkFlg Then
                                    ' With chkFlg set, a pair where only one entry has an
                                    ' attendance start date is not a duplicate. So when the next
                                    ' comparison reads both .Value, either both dates exist or
                                    ' neither does.
                                    If IsDateEx(doctorDTL.ATTEND_START_DT) Xor IsDateEx(doctorDTL_WK.ATTEND_START_DT) Then
                                        Continue For
                                    End If
                                End If

                                If doctorDTL.DOCTOR_CD = doctorDTL_WK.DOCTOR_CD AndAlso doctorDTL.DOCTOR_DIV = doctorDTL_WK.DOCTOR_DIV Then
                                    If chkFlg Then
                                        ' With chkFlg set, matching entries are duplicates only
                                        ' when neither has a start date or the start dates are
                                        ' equal. The same doctor and division may therefore repeat
                                        ' with different attendance periods.
                                        If Not IsDateEx(doctorDTL.ATTEND_START_DT) OrElse doctorDTL.ATTEND_START_DT.Value = doctorDTL_WK.ATTEND_START_DT.Value Then
                                            Call AddErrMsgTable2(rErrAllCnt, doctorDTL.HSP_HISTORY_NO, doctorDTL.CH_NO, doctorDTL.DOCTOR_SERIAL_NO, line2, line, fbase,
                                                                 5, Enum_Control_ID.DOCTOR_DIV, "医師情報", "E0038",
                                                                 New String() {"同一医師", "同一医師区分", Nothing})
                                            doubleFlg = True
                                            ' The error is reported on the earlier entry.
                                            ' doubleFlg then ends the outer loop too, so each
                                            ' record gets at most one duplicate-doctor error.
                                            Exit For
                                        End If
                                    Else
                                        Call AddErrMsgTable2(rErrAllCnt, doctorDTL.HSP_HISTORY_NO, doctorDTL.CH_NO, doctorDTL.DOCTOR_SERIAL_NO, line2, line, fbase,
                                                             5, Enum_Control_ID.DOCTOR_DIV, "医師情報", "E0038",
                                                             New String() {"同一医師", "同一医師区分", Nothing})
                                        doubleFlg = True
                                        Exit For
                                    End If
                                End If
                            Next

                            If doubleFlg Then
                                Exit For
                            End If
                        Next
                    End If

                    aryRtn(15) = line
                Else
                    aryRtn(15) = Nothing
                End If

                '_________________________________________________________________
                '単一チェック時のみ
                If rChkBOX Is Nothing Then

                    ' The remaining checks run only in single-check mode. They use a running value
                    ' starting at 0 that is never stored in aryRtn, so their errors are not
                    ' counted in any slot.
                    line = 0

                    '主科フラグ
                    If datInfo.MAIN_DPM_FLG = -1 Then

                        Using db7 As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                            ' Any other record of the stay already marked as main department
                            ' (MAIN_DPM_FLG -1) makes this one's flag a duplicate.
                            db7.setSQLDa("SELECT COUNT(CH_NO) AS CNT FROM MTI_CH WHERE" +
                                 " PATIENT_NO = @PATIENT_NO" +
                                 " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" +
                                 " AND CH_NO != @CH_NO" +
                                 " AND MAIN_DPM_FLG = @CheckFlg", False)

                            db7.setParamDa("@PATIENT_NO", 5)
                            db7.setParamDa("@HSP_HISTORY_NO", 0)
                            db7.setParamDa("@CH_NO", 0)
                            db7.setParamDa("@CheckFlg", 0)

                            db7.setValDa("@PATIENT_NO", datInfo.PATIENT_NO)
                            db7.setValDa("@HSP_HISTORY_NO", datInfo.HSP_HISTORY_NO.Value, False)
                            db7.setValDa("@CH_NO", datInfo.CH_NO.Value, False)
                            db7.setValDa("@CheckFlg", -1, False)

                            db7.execQueryDa(tblChk)

                            If tblChk.Rows.Count <> 0 AndAlso tblChk.Rows(0)("CNT") > 0 Then
                                Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                     5, Enum_Control_ID.MAIN_DPM_FLG, "主科フラグ", "E0012",
                                                     New String() {"主科がチェック", Nothing})
                            End If

                            tblChk.Clear()
                        End Using
                    End If

                    '開始経路が兼科の場合
                    If datInfo.HSP_CNL_FIXED_CD = CStr(9) Then

                        ' A record whose start route is "9" may not carry the admission flag, the
                        ' discharge flag, the main department flag or medical costs. Each
                        ' violation is reported separately on the start route.
                        If datInfo.HSP_FLG = -1 Then
                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                 5, Enum_Control_ID.START_CNL_CD, "開始経路コード", "E0003",
                                                 New String() {"入院がチェックされている", "開始経路は兼科に", Nothing})
                        End If

                        If datInfo.OUT_HSP_FLG = -1 Then
                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                 5, Enum_Control_ID.START_CNL_CD, "開始経路コード", "E0003",
                                                 New String() {"退院がチェックされている", "開始経路は兼科に", Nothing})
                        End If

                        If datInfo.MAIN_DPM_FLG = -1 Then
                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                 5, Enum_Control_ID.START_CNL_CD, "開始経路コード", "E0003",
                                                 New String() {"主科がチェックされている", "開始経路は兼科に", Nothing})
                        End If

                        If datInfo.MED_COST_COUNT <> 0 Then
                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                 5, Enum_Control_ID.START_CNL_CD, "開始経路コード", "E0003",
                                                 New String() {"医療費が登録されている", "開始経路は兼科に", Nothing})
                        End If

                        If datInfo.OUT_HSP_OUTCOME_FIXED_CD = CStr(3) Then
                            ' The death-outcome conflict for this route is reported only when
                            ' ENV00059 is "1".
                            If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.ENV00059) = CStr(1) Then
                                Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                     5, Enum_Control_ID.START_CNL_CD, "開始経路コード", "E0003",
                                                     New String() {"終了転帰が死亡の", "開始経路は兼科に", Nothing})
                            End If
                        End If
                    End If

                    ' The checks under this branch need an end date; records without one get the
                    ' open-department check in the Else branch instead.
                    If IsDateEx(datInfo.END_DT) Then

                        '退院フラグ
                        If datInfo.OUT_HSP_FLG = -1 Then

                            Using db8 As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                                ' First query: another record of the stay already carrying the
                                ' discharge flag is a conflict.
                                db8.setSQLDa("SELECT COUNT(CH_NO) AS CNT FROM MTI_CH WHERE" +
                                     " PATIENT_NO = @PATIENT_NO" +
                                     " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" +
                                     " AND CH_NO != @CH_NO" +
                                     " AND OUT_HSP_FLG = @CheckFlg", False)

                                db8.setParamDa("@PATIENT_NO", 5)
                                db8.setParamDa("@HSP_HISTORY_NO", 0)
                                db8.setParamDa("@CH_NO", 0)
                                db8.setParamDa("@CheckFlg", 0)

                                db8.setValDa("@PATIENT_NO", datInfo.PATIENT_NO)
                                db8.setValDa("@HSP_HISTORY_NO", datInfo.HSP_HISTORY_NO.Value, False)
                                db8.setValDa("@CH_NO", datInfo.CH_NO.Value, False)
                                db8.setValDa("@CheckFlg", -1, False)

                                db8.execQueryDa(tblChk)

                                If tblChk.Rows.Count <> 0 AndAlso tblChk.Rows(0)("CNT") > 0 Then
                                    Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                         5, Enum_Control_ID.OUT_HSP_FLG, "退院フラグ", "E0012",
                                                         New String() {"他の科歴情報で退院がチェック", Nothing})
                                End If

                                tblChk.Clear()

                                ' Second query on the same connection: every other record of the
                                ' stay must already have an end date before this one can be
                                ' flagged as discharge.
                                db8.setSQLDa("SELECT END_DT FROM MTI_CH WHERE" +
                                     " PATIENT_NO = @PATIENT_NO" +
                                     " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" +
                                     " AND CH_NO != @CH_NO" +
                                     " ORDER BY CH_NO DESC", False)

                                db8.setParamDa("@PATIENT_NO", 5)
                                db8.setParamDa("@HSP_HISTORY_NO", 0)
                                db8.setParamDa("@CH_NO", 0)

                                db8.setValDa("@PATIENT_NO", datInfo.PATIENT_NO)
                                db8.setValDa("@HSP_HISTORY_NO", datInfo.HSP_HISTORY_NO.Value, False)
                                db8.setValDa("@CH_NO", datInfo.CH_NO.Value, False)

                                db8.execQueryDa(tblChk)

                                ' The first record without a valid END_DT produces the error and
                                ' stops the scan.
                                For Each drR In tblChk.Rows
                                    EndDt = getDateTime(drR("END_DT"))

                                    If Not IsDateEx(EndDt) Then
                                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                             5, Enum_Control_ID.OUT_HSP_FLG, "退院フラグ", "E0020",
                                                             New String() {"他の科歴の終了日を入力後、退院", Nothing})
                                        Exit For
                                    End If
                                Next

                                tblChk.Clear()
                            End Using
                        End If

                        '終了転帰が死亡の場合
                        If datInfo.OUT_HSP_OUTCOME_FIXED_CD = CStr(3) Then

                            ' For outcome "3" with an end route other than "3", the route master
                            ' is checked for a route of fixed code "3".
                            If datInfo.OUT_HSP_CNL_FIXED_CD <> CStr(3) Then

                                Using db9 As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                                    db9.setSQLDa("SELECT OUT_HSP_CNL_CD FROM MTM_OUT_HSP_CNL WHERE FIXED_CD = @FIXED_CD", False)

                                    db9.setParamDa("@FIXED_CD", 5)
                                    db9.setValDa("@FIXED_CD", CStr(3))

                                    db9.execQueryDa(tblChk)

                                    ' If no such route exists, only a transfer end route ("1") or
                                    ' one whose FIXED_CD3 is "5" is rejected. If it exists, the
                                    ' user is told to choose it.
                                    If tblChk.Rows.Count = 0 Then
                                        If datInfo.OUT_HSP_CNL_FIXED_CD = CStr(1) OrElse datInfo.OUT_HSP_CNL_FIXED_CD3 = CStr(5) Then
                                            Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                                 5, Enum_Control_ID.END_CNL_CD, "終了経路コード", "E0020",
                                                                 New String() {"終了経路は「転科」「紹介」以外を選択", Nothing})
                                        End If
                                    Else
                                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                             5, Enum_Control_ID.END_CNL_CD, "終了経路コード", "E0020",
                                                             New String() {"終了経路には「死亡」を選択", Nothing})
                                    End If

                                    tblChk.Clear()
                                End Using
                            End If

                            ' With ENV00059 = "1", at most one record of the stay may carry
                            ' outcome "3". Any other such record is a conflict.
                            If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.ENV00059) = CStr(1) Then

                                Using db10 As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                                    ' The outcome master is joined so the rule uses its FIXED_CD
                                    ' rather than the record's own code. As above, records whose
                                    ' outcome has no master row are not counted.
                                    db10.setSQLDa("SELECT COUNT(MTI_CH.CH_NO) AS CNT FROM MTI_CH" +
                                         " LEFT JOIN MTM_OUT_HSP_OUTCOME ON MTI_CH.END_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" +
                                         " WHERE MTI_CH.PATIENT_NO = @PATIENT_NO" +
                                         " AND MTI_CH.HSP_HISTORY_NO = @HSP_HISTORY_NO" +
                                         " AND CH_NO != @CH_NO" +
                                         " AND MTM_OUT_HSP_OUTCOME.FIXED_CD = @FIXED_CD", False)

                                    db10.setParamDa("@PATIENT_NO", 5)
                                    db10.setParamDa("@HSP_HISTORY_NO", 0)
                                    db10.setParamDa("@CH_NO", 0)
                                    db10.setParamDa("@FIXED_CD", 5)

                                    db10.setValDa("@PATIENT_NO", datInfo.PATIENT_NO)
                                    db10.setValDa("@HSP_HISTORY_NO", datInfo.HSP_HISTORY_NO.Value, False)
                                    db10.setValDa("@CH_NO", datInfo.CH_NO.Value, False)
                                    db10.setValDa("@FIXED_CD", CStr(3))

                                    db10.execQueryDa(tblChk)

                                    If tblChk.Rows.Count <> 0 AndAlso tblChk.Rows(0)("CNT") > 0 Then
                                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                             5, Enum_Control_ID.END_OUTCOME_CD, "終了転帰コード", "E0012",
                                                             New String() {"他の科歴情報で終了転帰「死亡」が入力", Nothing})
                                    End If

                                    tblChk.Clear()
                                End Using
                            End If

                            '死亡日
                            If Not String.IsNullOrEmpty(datInfo.DEATH_PATIENT_NO) AndAlso datInfo.DEATH_LCT_FIXED_CD = CStr(1) Then
                                ' When in-hospital death information is linked (death patient
                                ' number present, location code "1"), a valid death date is
                                ' required.
                                If Not IsDateEx(datInfo.DEATH_DT) Then
                                    Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                         5, Enum_Control_ID.DEATH_DT, "死亡日", "E0001")
                                End If
                            End If
                        Else

                            ' Outcome is not "3" here. A transfer end route cannot go with the
                            ' discharge flag, and end route "3" cannot go with a different
                            ' outcome.
                            If datInfo.OUT_HSP_CNL_FIXED_CD = CStr(1) AndAlso datInfo.OUT_HSP_FLG = -1 Then
                                Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                     5, Enum_Control_ID.OUT_HSP_FLG, "退院フラグ", "E0003",
                                                     New String() {"終了経路が転科の", "退院はチェック", Nothing})
                            End If

                            If datInfo.OUT_HSP_CNL_FIXED_CD = CStr(3) Then
                                Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                     5, Enum_Control_ID.END_OUTCOME_CD, "終了転帰コード", "E0020",
                                                     New String() {"「死亡」の場合は、終了経路も終了転帰も「死亡」を選択", Nothing})
                            End If

                            ' With ENV00065 = "1", disease rows of this record flagged with any of
                            ' the three death flags are inconsistent with a non-death outcome. A
                            ' single error is raised whatever their number.
                            If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.ENV00065) = CStr(1) Then

                                Using db11 As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                                    db11.setSQLDa("SELECT COUNT(DISEASE_SERIAL_NO) AS CNT FROM MTI_DISEASE WHERE" +
                                         " PATIENT_NO = @PATIENT_NO" +
                                         " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" +
                                         " AND CH_NO = @CH_NO" +
                                         " AND (DEATH_DISEASE_FLG = @CheckFlg OR DEATH_CAUSE_FLG = @CheckFlg OR DIRECT_DEATH_DISEASE_FLG = @CheckFlg)", False)

                                    db11.setParamDa("@PATIENT_NO", 5)
                                    db11.setParamDa("@HSP_HISTORY_NO", 0)
                                    db11.setParamDa("@CH_NO", 0)
                                    db11.setParamDa("@CheckFlg", 0)

                                    db11.setValDa("@PATIENT_NO", datInfo.PATIENT_NO)
                                    db11.setValDa("@HSP_HISTORY_NO", datInfo.HSP_HISTORY_NO.Value, False)
                                    db11.setValDa("@CH_NO", datInfo.CH_NO.Value, False)
                                    db11.setValDa("@CheckFlg", -1, False)

                                    db11.execQueryDa(tblChk)

                                    If tblChk.Rows.Count <> 0 AndAlso tblChk.Rows(0)("CNT") > 0 Then
                                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                             5, Enum_Control_ID.DEATH_DISEASE, CONST_INFO_NM_06, "E0012",
                                                             New String() {"終了転帰が「死亡」ではないのに、死因がチェック", Nothing})
                                    End If

                                    tblChk.Clear()
                                End Using
                            End If
                        End If
                    Else

                        '診療科コード
                        If Not String.IsNullOrEmpty(datInfo.DEPT_CD) Then

                            Using db12 As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                                ' For an open record, another record of the stay with the same
                                ' department and no end date is reported once, as the first such
                                ' row is found (E0025, no message parts).
                                db12.setSQLDa("SELECT END_DT FROM MTI_CH WHERE" +
                                     " PATIENT_NO = @PATIENT_NO" +
                                     " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" +
                                     " AND CH_NO != @CH_NO" +
                                     " AND DEPT_CD = @DEPT_CD" +
                                     " ORDER BY CH_NO DESC", False)

                                db12.setParamDa("@PATIENT_NO", 5)
                                db12.setParamDa("@HSP_HISTORY_NO", 0)
                                db12.setParamDa("@CH_NO", 0)
                                db12.setParamDa("@DEPT_CD", 5)

                                db12.setValDa("@PATIENT_NO", datInfo.PATIENT_NO)
                                db12.setValDa("@HSP_HISTORY_NO", datInfo.HSP_HISTORY_NO.Value, False)
                                db12.setValDa("@CH_NO", datInfo.CH_NO.Value, False)
                                db12.setValDa("@DEPT_CD", datInfo.DEPT_CD)

                                db12.execQueryDa(tblChk)

                                For Each drR In tblChk.Rows

                                    EndDt = getDateTime(drR("END_DT"))

                                    If Not IsDateEx(EndDt) Then
                                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                             5, Enum_Control_ID.DEPT_CD, "診療科コード", "E0025")
                                        Exit For
                                    End If
                                Next

                                tblChk.Clear()
                            End Using
                        End If
                    End If

                    '続けて同じ病棟コードが設定されているかチェック
                    If Not aryWardInfoW Is Nothing AndAlso aryWardInfoW.Count > 1 Then
                        ' Adjacent wards, paired as in group 11, may not share the same ward code.
                        ' The error goes on the later ward, and each earlier ward is paired with
                        ' one neighbour only.
                        line2 = 0
                        For Each wardDTL In aryWardInfoW.GetRange(0, aryWardInfoW.Count - 1)
                            line2 += 1

                            If String.IsNullOrEmpty(wardDTL.WARD_CD) Then
                                Continue For
                            End If

                            line3 = line2
                            For Each wardDTL_WK In aryWardInfoW.GetRange(line2, 1)
                                line3 += 1
                                If String.IsNullOrEmpty(wardDTL_WK.WARD_CD) Then
                                    Continue For
                                End If

                                If wardDTL.WARD_CD = wardDTL_WK.WARD_CD Then

                                    Call AddErrMsgTable2(rErrAllCnt, wardDTL_WK.HSP_HISTORY_NO, wardDTL_WK.CH_NO, wardDTL_WK.WARD_SERIAL_NO, line3, line, fbase,
                                                         5, Enum_Control_ID.WARD_START_DT, "病棟コード", "E0021",
                                                         New String() {"続けて同じ病棟", Nothing})

                                    Exit For
                                End If

                            Next
                        Next
                    End If

                    '病歴番号の重複チェック
                    If Not String.IsNullOrEmpty(datInfo.BYOREKI_NO) Then

                        ' Duplicate checking of BYOREKI_NO depends on ENV00058. With "2" it looks
                        ' for the number on any other patient; with "3" on any other record, even
                        ' of the same patient. Any other setting skips the check.
                        Select Case XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.ENV00058)
                            Case "2"

                                Using db13 As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                                    ' With "2", records of the same patient may share the number
                                    ' freely.
                                    db13.setSQLDa("SELECT COUNT(CH_NO) AS CNT FROM MTI_CH WHERE" +
                                                " PATIENT_NO != @PATIENT_NO" +
                                                " AND BYOREKI_NO = @BYOREKI_NO", False)

                                    db13.setParamDa("@PATIENT_NO", 5)
                                    db13.setParamDa("@BYOREKI_NO", 5)

                                    db13.setValDa("@PATIENT_NO", datInfo.PATIENT_NO)
                                    db13.setValDa("@BYOREKI_NO", datInfo.BYOREKI_NO)

                                    db13.execQueryDa(tblChk)

                                    If tblChk.Rows.Count <> 0 AndAlso tblChk.Rows(0)("CNT") > 0 Then
                                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                             5, Enum_Control_ID.BYOREKI_NO, "病歴番号", "E0012",
                                                             New String() {"同じ病歴番号が入力", Nothing})
                                    End If

                                    tblChk.Clear()
                                End Using

                            Case "3"

                                Using db14 As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                                    ' With "3", only the exact (PATIENT_NO, HSP_HISTORY_NO, CH_NO)
                                    ' record being checked is excluded.
                                    db14.setSQLDa("SELECT COUNT(CH_NO) AS CNT FROM MTI_CH" +
                                                " WHERE NOT (PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO)" +
                                                " AND BYOREKI_NO = @BYOREKI_NO", False)

                                    db14.setParamDa("@PATIENT_NO", 5)
                                    db14.setParamDa("@HSP_HISTORY_NO", 0)
                                    db14.setParamDa("@CH_NO", 0)
                                    db14.setParamDa("@BYOREKI_NO", 5)

                                    db14.setValDa("@PATIENT_NO", datInfo.PATIENT_NO)
                                    db14.setValDa("@HSP_HISTORY_NO", datInfo.HSP_HISTORY_NO.Value, False)
                                    db14.setValDa("@CH_NO", datInfo.CH_NO.Value, False)
                                    db14.setValDa("@BYOREKI_NO", datInfo.BYOREKI_NO)

                                    db14.execQueryDa(tblChk)

                                    If tblChk.Rows.Count <> 0 AndAlso tblChk.Rows(0)("CNT") > 0 Then
                                        Call AddErrMsgTable2(rErrAllCnt, datInfo.HSP_HISTORY_NO, datInfo.CH_NO, Nothing, lineNo, line, fbase,
                                                             5, Enum_Control_ID.BYOREKI_NO, "病歴番号", "E0012",
                                                             New String() {"同じ病歴番号が入力", Nothing})
                                    End If

                                    tblChk.Clear()
                                End Using
                        End Select
                    End If
                End If
            Next

        Catch ex As Exception
            ' The exception is rethrown unchanged; the caller receives no partial result because
            ' the Return below is never reached.
            Throw
        Finally
            ' Only locals are reset here. aryRtn is left untouched, so it is still returned
            ' afterwards.
            com = Nothing
            comm = Nothing
            lineNo = 0
            line = 0
            chkFlg = False
            line2 = 0
            line3 = 0
            aryDoctorInfoW = Nothing
            doctorDTL = Nothing
            doctorDTL_WK = Nothing
            aryWardInfoW = Nothing
            wardDTL = Nothing
            wardDTL_WK = Nothing
            cnt = 0
            tblChk = Nothing
            drR = Nothing
            StartDt = Nothing
            StartTm = Nothing
            EndDt = Nothing
            aryTmp = Nothing
            strBreak = Nothing
            strBreak2 = Nothing
            age = 0
            mon = 0
            day = 0
            hspDays = Nothing
        End Try

        ' Each slot holds its group's running value after the last record, or Nothing when that
        ' group did not run for it. With an empty aryTable, all sixteen slots remain 0.
        Return aryRtn
    End Function

End Class
