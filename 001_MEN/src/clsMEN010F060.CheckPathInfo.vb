' Validates a list of path records row by row and reports each problem through AddErrMsgTable2,
' tagged with the row's history, course and serial keys, its one-based row number, a control ID
' and a message code. The checks fall into four groups: path code required, codes whose looked-up
' names are missing, date ranges, and duplicate reasons. An optional checkbox array switches each
' group on or off. The result is a four-slot ArrayList holding one error count per group, or
' Nothing where a group was switched off, while rErrAllCnt carries the running total across calls.
' Which outer dates the path period is checked against depends on an environment setting read once
' per row.
Imports XCM
Imports XSP
Imports XMS

Partial Public NotInheritable Class clsMEN010F060
    Implements IDisposable

    ''' <summary>
    ''' 入力チェック(マスタ経路情報)
    ''' </summary>
    ''' <param name="aryTable">マスタ経路情報</param>
    ''' <param name="fbase">親情報</param>
    ''' <param name="rErrAllCnt">全体エラー件数(省略可)</param>
    ''' <param name="rChkBOX">チェックボックス(省略可)</param>
    ''' <returns>各情報行ごとのエラー数</returns>
    Public Function chkPathInfo _
                    (ByVal aryTable As ArrayList _
                   , ByRef fbase As MEN000F010 _
                   , Optional ByRef rErrAllCnt As Integer = 0 _
                   , Optional ByVal rChkBOX As CheckBox() = Nothing _
                    ) As ArrayList

        Dim dateS As Date = Nothing
        Dim dateE As Date = Nothing
        Dim aryWork As ArrayList = Nothing
        ' One-based row number, passed to every error so the message can point at the offending
        ' line of the list.
        Dim i As Integer = 0
        ' Working counter for the group being checked; it is loaded from that group's result slot,
        ' passed to each AddErrMsgTable2 call and written back to the slot afterwards.
        Dim cnt As Integer = 0
        ' Environment value that selects which outer date pair the path dates are compared
        ' against: "0", "1" or anything else.
        Dim setting As String

        ' The Try only rethrows, so any exception still reaches the caller, and Finally runs
        ' either way.
        Try

            ' Assigning to the function name builds the return value in place; the loop below
            ' fills four slots, one per check group, each starting at 0.
            chkPathInfo = New ArrayList()

            '項目数分
            For cnt = 0 To 3

                '返却値設定(エラー数あり)
                chkPathInfo.Add(0)
            Next

            '    チェック処理
            ' -----------------------------------------

            '返却データ分

            For Each data As datMtiPathInfo In aryTable
                ' Incremented before any check, so the first record is reported as row 1 and rows
                ' that produce no error still advance the count.
                i = i + 1

                'パスコード／パス名称
                If rChkBOX Is Nothing OrElse
                        rChkBOX(0).Checked = True Then

                    ' Counts carry over between rows because the slot is read back here; with two
                    ' rows that each fail this check, the slot ends at whatever AddErrMsgTable2
                    ' leaves in cnt after both calls.
                    cnt = chkPathInfo.Item(0)

                    ' IsNullOrEmpty treats Nothing and "" as missing, but a code of only spaces
                    ' passes this required check.
                    If String.IsNullOrEmpty(data.PATH_CD) Then
                        '必須エラー
                        Call AddErrMsgTable2(rErrAllCnt _
                                                    , data.HSP_HISTORY_NO _
                                                    , data.CH_NO _
                                                    , data.PATH_SERIAL_NO _
                                                    , i _
                                                    , cnt _
                                                    , fbase _
                                                    , 15 _
                                                    , Enum_Control_ID.PATH_CD _
                                                    , "パスコード" _
                                                    , "E0001" _
                                                    )
                    End If

                    ' Stores the possibly updated counter so the next row and the caller see the
                    ' accumulated value for group 0.
                    chkPathInfo.Item(0) = cnt

                Else
                    ' A skipped group returns Nothing in its slot rather than 0, so callers can
                    ' tell "not checked" apart from "checked, no errors".
                    chkPathInfo.Item(0) = Nothing
                End If

                'パスコード／パス名称
                If rChkBOX IsNot Nothing AndAlso
                        rChkBOX(1).Checked = True Then

                    ' Unlike groups 0, 2 and 3, this group runs only when a checkbox array is
                    ' supplied and its second box is ticked; with no array the slot becomes
                    ' Nothing. The seven checks below each report E0015 when a code is filled in
                    ' but its paired name is empty, so a blank code never triggers them, and all
                    ' seven add to the same counter.
                    cnt = chkPathInfo.Item(1)

                    '----------------------
                    'パスコード／パス名称
                    '----------------------
                    If Not String.IsNullOrEmpty(data.PATH_CD) AndAlso
                            String.IsNullOrEmpty(data.PATH_NM) Then

                        '存在なしエラー
                        Call AddErrMsgTable2(rErrAllCnt,
                                                data.HSP_HISTORY_NO,
                                                data.CH_NO,
                                                data.PATH_SERIAL_NO,
                                                i,
                                                cnt,
                                                fbase,
                                                15,
                                                Enum_Control_ID.PATH_CD,
                                                "パスコード",
                                                "E0015",
                                                "マスタにパスコード",
                                                Nothing
                        )
                    End If

                    '----------------------
                    '指示医コード／指示医名称
                    '----------------------
                    If Not String.IsNullOrEmpty(data.DOCTOR_CD) AndAlso
                            String.IsNullOrEmpty(data.STAFF_NM) Then

                        '存在なしエラー
                        Call AddErrMsgTable2(rErrAllCnt,
                                                data.HSP_HISTORY_NO,
                                                data.CH_NO,
                                                data.PATH_SERIAL_NO,
                                                i,
                                                cnt,
                                                fbase,
                                                15,
                                                Enum_Control_ID.DOCTOR_CD,
                                                "指示医コード",
                                                "E0015",
                                                "マスタに指示医コード",
                                                Nothing
                        )
                    End If

                    '----------------------
                    '有無コード／有無区分
                    '----------------------
                    If Not String.IsNullOrEmpty(data.CHK_CD) AndAlso
                            String.IsNullOrEmpty(data.VARIANCE_CHK_NM) Then

                        '存在なしエラー
                        Call AddErrMsgTable2(rErrAllCnt,
                                                data.HSP_HISTORY_NO,
                                                data.CH_NO,
                                                data.PATH_SERIAL_NO,
                                                i,
                                                cnt,
                                                fbase,
                                                15,
                                                Enum_Control_ID.CHK_CD,
                                                "有無コード",
                                                "E0015",
                                                "マスタに有無コード",
                                                Nothing
                        )
                    End If

                    '----------------------
                    '種類コード／種類名称
                    '----------------------
                    If Not String.IsNullOrEmpty(data.TYPE_CD) AndAlso
                            String.IsNullOrEmpty(data.VARIANCE_TYPE_NM) Then

                        '存在なしエラー
                        Call AddErrMsgTable2(rErrAllCnt,
                                                data.HSP_HISTORY_NO,
                                                data.CH_NO,
                                                data.PATH_SERIAL_NO,
                                                i,
                                                cnt,
                                                fbase,
                                                15,
                                                Enum_Control_ID.TYPE_CD,
                                                "種類コード",
                                                "E0015",
                                                "マスタに種類コード",
                                                Nothing
                        )
                    End If

                    '----------------------
                    '理由１コード／理由１名称
                    '----------------------
                    If Not String.IsNullOrEmpty(data.REASON1_CD) AndAlso
                            String.IsNullOrEmpty(data.REASON1_NM) Then

                        '存在なしエラー
                        Call AddErrMsgTable2(rErrAllCnt,
                                                data.HSP_HISTORY_NO,
                                                data.CH_NO,
                                                data.PATH_SERIAL_NO,
                                                i,
                                                cnt,
                                                fbase,
                                                15,
                                                Enum_Control_ID.REASON1_CD,
                                                "理由１コード",
                                                "E0015",
                                                "マスタに理由１コード",
                                                Nothing
                        )
                    End If

                    '----------------------
                    '理由２コード／理由２名称
                    '----------------------
                    If Not String.IsNullOrEmpty(data.REASON2_CD) AndAlso
                            String.IsNullOrEmpty(data.REASON2_NM) Then

                        '存在なしエラー
                        Call AddErrMsgTable2(rErrAllCnt,
                                                data.HSP_HISTORY_NO,
                                                data.CH_NO,
                                                data.PATH_SERIAL_NO,
                                                i,
                                                cnt,
                                                fbase,
                                                15,
                                                Enum_Control_ID.REASON2_CD,
                                                "理由２コード",
                                                "E0015",
                                                "マスタに理由２コード",
                                                Nothing
                        )
                    End If

                    '----------------------
                    '理由３コード／理由３名称
                    '----------------------
                    If Not String.IsNullOrEmpty(data.REASON3_CD) AndAlso
                            String.IsNullOrEmpty(data.REASON3_NM) Then

                        '存在なしエラー
                        Call AddErrMsgTable2(rErrAllCnt,
                                                data.HSP_HISTORY_NO,
                                                data.CH_NO,
                                                data.PATH_SERIAL_NO,
                                                i,
                                                cnt,
                                                fbase,
                                                15,
                                                Enum_Control_ID.REASON3_CD,
                                                "理由３コード",
                                                "E0015",
                                                "マスタに理由３コード",
                                                Nothing
                        )
                    End If

                    '----------------------
                    '理由４コード／理由４名称
                    '----------------------
                    If Not String.IsNullOrEmpty(data.REASON4_CD) AndAlso
                            String.IsNullOrEmpty(data.REASON4_NM) Then

                        '存在なしエラー
                        Call AddErrMsgTable2(rErrAllCnt,
                                                data.HSP_HISTORY_NO,
                                                data.CH_NO,
                                                data.PATH_SERIAL_NO,
                                                i,
                                                cnt,
                                                fbase,
                                                15,
                                                Enum_Control_ID.REASON4_CD,
                                                "理由４コード",
                                                "E0015",
                                                "マスタに理由４コード",
                                                Nothing
                        )
                    End If

                    ' Saves the group 1 counter, which may have been raised by up to seven errors
                    ' from this one row.
                    chkPathInfo.Item(1) = cnt

                Else
                    ' Group 1 is reported as Nothing whenever it is not run, which includes the
                    ' case where no checkbox array was passed.
                    chkPathInfo.Item(1) = Nothing
                End If

                '期間確認
                If rChkBOX Is Nothing OrElse
                        rChkBOX(2).Checked = True Then

                    ' The date group runs when no checkbox array is given or its third box is
                    ' ticked; all of its errors share this counter.
                    cnt = chkPathInfo.Item(2)

                    '環境設定取得
                    setting = clsSysMst.ctlEnvData.getEnv(CType(84, datEnv.Enum_ENV))
                    ' The setting is fetched on every row. "0" compares the path period against
                    ' the course start and end dates, "1" against the admission and discharge
                    ' dates, and any other value skips those comparisons but still runs the
                    ' start/end and variance-day checks further down.
                    If setting = CStr(0) Then
                        '環境設定が科開始日終了日を超えたらエラー
                        If IsDateEx(data.PATH_START_DT) AndAlso
                           IsDateEx(data.CH_START_DT) Then
                            ' The start date gets one day of slack before the course start: with
                            ' CH_START_DT on the 10th, the bound is the 9th, so a start on the 9th
                            ' passes and the 8th is flagged. Both dates must pass IsDateEx before
                            ' .Value is read.
                            If data.PATH_START_DT.Value < data.CH_START_DT.Value.AddDays(-1) Then
                                ' The detail text here is the same combined wording used by the
                                ' end-date-after-course-end check, while the two middle checks
                                ' pass narrower texts.
                                Call AddErrMsgTable2(rErrAllCnt _
                                                       , data.HSP_HISTORY_NO _
                                                       , data.CH_NO _
                                                       , data.PATH_SERIAL_NO _
                                                       , i _
                                                       , cnt _
                                                       , fbase _
                                                       , 15 _
                                                       , Enum_Control_ID.PATH_START_DT _
                                                       , "適用開始日" _
                                                       , "E0031" _
                                                       , "適用開始日" _
                                                       , "科開始日より過去になっているか、適用終了日が科終了日より未来" _
                                                       , Nothing _
                                                       )
                            End If
                        End If

                        If IsDateEx(data.PATH_START_DT) AndAlso
                           IsDateEx(data.CH_END_DT) Then
                            ' A strict comparison: a path that starts on the course's last day is
                            ' accepted, and one that starts the day after is flagged against the
                            ' start-date control.
                            If data.PATH_START_DT.Value > data.CH_END_DT.Value Then
                                Call AddErrMsgTable2(rErrAllCnt _
                                                        , data.HSP_HISTORY_NO _
                                                        , data.CH_NO _
                                                        , data.PATH_SERIAL_NO _
                                                        , i _
                                                        , cnt _
                                                        , fbase _
                                                        , 15 _
                                                        , Enum_Control_ID.PATH_START_DT _
                                                        , "適用開始日" _
                                                        , "E0031" _
                                                        , "適用開始日" _
                                                        , "科終了日より未来" _
                                                        , Nothing _
                                                        )
                            End If
                        End If

                        If IsDateEx(data.PATH_END_DT) AndAlso
                           IsDateEx(data.CH_START_DT) Then
                            ' No one-day slack applies to the end date, so ending the day before
                            ' the course starts is flagged while ending on the start day passes.
                            If data.PATH_END_DT.Value < data.CH_START_DT.Value Then
                                Call AddErrMsgTable2(rErrAllCnt _
                                                        , data.HSP_HISTORY_NO _
                                                        , data.CH_NO _
                                                        , data.PATH_SERIAL_NO _
                                                        , i _
                                                        , cnt _
                                                        , fbase _
                                                        , 15 _
                                                        , Enum_Control_ID.PATH_END_DT _
                                                        , "適用終了日" _
                                                        , "E0031" _
                                                        , "適用終了日" _
                                                        , "科開始日より過去" _
                                                        , Nothing _
                                                        )
                            End If
                        End If

                        If IsDateEx(data.PATH_END_DT) AndAlso
                           IsDateEx(data.CH_END_DT) Then
                            ' Flags an end after the course end; an end on the course's last day
                            ' passes. A row can collect this error together with the start/end
                            ' order error below, because the checks are independent.
                            If data.PATH_END_DT.Value > data.CH_END_DT.Value Then
                                Call AddErrMsgTable2(rErrAllCnt _
                                                       , data.HSP_HISTORY_NO _
                                                       , data.CH_NO _
                                                       , data.PATH_SERIAL_NO _
                                                       , i _
                                                       , cnt _
                                                       , fbase _
                                                       , 15 _
                                                       , Enum_Control_ID.PATH_END_DT _
                                                       , "適用終了日" _
                                                       , "E0031" _
                                                       , "適用終了日" _
                                                       , "科開始日より過去になっているか、適用終了日が科終了日より未来" _
                                                       , Nothing _
                                                       )
                            End If
                        End If
                    ElseIf setting = CStr(1) Then
                        '環境設定が入院日退院日を超えたらエラー
                        If IsDateEx(data.PATH_START_DT) AndAlso
                           IsDateEx(data.HSP_DT) Then
                            ' Same one-day slack as the course branch, applied to the admission
                            ' date: with HSP_DT on the 5th, a start on the 4th passes and a start
                            ' on the 3rd is flagged.
                            If data.PATH_START_DT.Value < data.HSP_DT.Value.AddDays(-1) Then
                                Call AddErrMsgTable2(rErrAllCnt _
                                                       , data.HSP_HISTORY_NO _
                                                       , data.CH_NO _
                                                       , data.PATH_SERIAL_NO _
                                                       , i _
                                                       , cnt _
                                                       , fbase _
                                                       , 15 _
                                                       , Enum_Control_ID.PATH_START_DT _
                                                       , "適用開始日" _
                                                       , "E0031" _
                                                       , "適用開始日" _
                                                       , "入院日より過去になっているか、適用終了日が退院日より未来" _
                                                       , Nothing _
                                                       )
                            End If
                        End If

                        If IsDateEx(data.PATH_START_DT) AndAlso
                           IsDateEx(data.OUT_HSP_DT) Then
                            ' A start later than the discharge date is flagged; a start on the
                            ' discharge day itself passes.
                            If data.PATH_START_DT.Value > data.OUT_HSP_DT.Value Then
                                Call AddErrMsgTable2(rErrAllCnt _
                                                        , data.HSP_HISTORY_NO _
                                                        , data.CH_NO _
                                                        , data.PATH_SERIAL_NO _
                                                        , i _
                                                        , cnt _
                                                        , fbase _
                                                        , 15 _
                                                        , Enum_Control_ID.PATH_START_DT _
                                                        , "適用開始日" _
                                                        , "E0031" _
                                                        , "適用開始日" _
                                                        , "退院日より未来" _
                                                        , Nothing _
                                                        )
                            End If
                        End If

                        If IsDateEx(data.PATH_END_DT) AndAlso
                           IsDateEx(data.HSP_DT) Then
                            ' The end date is compared with the admission date without slack, so
                            ' an end one day before admission is flagged.
                            If data.PATH_END_DT.Value < data.HSP_DT.Value Then
                                Call AddErrMsgTable2(rErrAllCnt _
                                                        , data.HSP_HISTORY_NO _
                                                        , data.CH_NO _
                                                        , data.PATH_SERIAL_NO _
                                                        , i _
                                                        , cnt _
                                                        , fbase _
                                                        , 15 _
                                                        , Enum_Control_ID.PATH_END_DT _
                                                        , "適用終了日" _
                                                        , "E0031" _
                                                        , "適用終了日" _
                                                        , "入院日より過去" _
                                                        , Nothing _
                                                        )
                            End If
                        End If

                        If IsDateEx(data.PATH_END_DT) AndAlso
                           IsDateEx(data.OUT_HSP_DT) Then
                            ' An end after discharge is flagged; this detail text repeats the
                            ' combined wording used by the admission-date start check.
                            If data.PATH_END_DT.Value > data.OUT_HSP_DT.Value Then
                                Call AddErrMsgTable2(rErrAllCnt _
                                                       , data.HSP_HISTORY_NO _
                                                       , data.CH_NO _
                                                       , data.PATH_SERIAL_NO _
                                                       , i _
                                                       , cnt _
                                                       , fbase _
                                                       , 15 _
                                                       , Enum_Control_ID.PATH_END_DT _
                                                       , "適用終了日" _
                                                       , "E0031" _
                                                       , "適用終了日" _
                                                       , "入院日より過去になっているか、適用終了日が退院日より未来" _
                                                       , Nothing _
                                                       )
                            End If
                        End If
                    Else
                        'エラーなし
                    End If

                    ' Runs whatever the environment setting is. Only a start strictly after the
                    ' end is an error, so a one-day period where start equals end is accepted.
                    If IsDateEx(data.PATH_START_DT) AndAlso
                            IsDateEx(data.PATH_END_DT) Then
                        If data.PATH_START_DT.Value > data.PATH_END_DT.Value Then
                            '適用開始日と適用終了日
                            '適用開始日を超える場合のエラー
                            Call AddErrMsgTable2(rErrAllCnt _
                                                        , data.HSP_HISTORY_NO _
                                                        , data.CH_NO _
                                                        , data.PATH_SERIAL_NO _
                                                        , i _
                                                        , cnt _
                                                        , fbase _
                                                        , 15 _
                                                        , Enum_Control_ID.PATH_START_DT _
                                                        , "適用開始日" _
                                                        , "E0006" _
                                                        , "適用開始日と適用終了日" _
                                                        , Nothing _
                                                        )
                        End If
                    End If

                    ' The variance day is checked only when it is itself a valid date; an empty
                    ' variance day produces no error from this block.
                    If IsDateEx(data.VARIANCE_DAY) Then

                        ' Always True, so each branch below effectively tests its bracketed
                        ' condition. The four cases are exclusive: both bounds, only the end, only
                        ' the start, or neither.
                        Dim blnExVal As Boolean = True

                        ' With both bounds present the range is inclusive at both ends: for a
                        ' period from the 1st to the 10th, a variance on the 10th passes and one
                        ' on the 11th is flagged.
                        If blnExVal = (IsDateEx(data.PATH_START_DT) AndAlso IsDateEx(data.PATH_END_DT)) Then
                            ' The OrElse means a single E0022 is raised per row, even when the
                            ' variance day lies outside on one side only.
                            If data.VARIANCE_DAY.Value < data.PATH_START_DT.Value OrElse
                           data.VARIANCE_DAY.Value > data.PATH_END_DT.Value Then
                                'バリアンス日が適用開始日から適用終了日の範囲外の場合のエラー
                                Call AddErrMsgTable2(rErrAllCnt _
                                                        , data.HSP_HISTORY_NO _
                                                        , data.CH_NO _
                                                        , data.PATH_SERIAL_NO _
                                                        , i _
                                                        , cnt _
                                                        , fbase _
                                                        , 15 _
                                                        , Enum_Control_ID.VARIANCE_DAY _
                                                        , "バリアンス日" _
                                                        , "E0022" _
                                                        , "バリアンス日が適用開始日から適用終了日の" _
                                                        , Nothing _
                                                        )
                            End If
                        ElseIf blnExVal = (Not IsDateEx(data.PATH_START_DT) AndAlso IsDateEx(data.PATH_END_DT)) Then
                            ' With only an end date, the range is open at the start, so any
                            ' variance day up to and including the end date passes.
                            If data.VARIANCE_DAY.Value > data.PATH_END_DT.Value Then
                                'バリアンス日が適用開始日から適用終了日の範囲外の場合のエラー
                                Call AddErrMsgTable2(rErrAllCnt _
                                                        , data.HSP_HISTORY_NO _
                                                        , data.CH_NO _
                                                        , data.PATH_SERIAL_NO _
                                                        , i _
                                                        , cnt _
                                                        , fbase _
                                                        , 15 _
                                                        , Enum_Control_ID.VARIANCE_DAY _
                                                        , "バリアンス日" _
                                                        , "E0022" _
                                                        , "バリアンス日が適用開始日から適用終了日の" _
                                                        , Nothing _
                                                        )
                            End If
                        ElseIf blnExVal = (IsDateEx(data.PATH_START_DT) AndAlso Not IsDateEx(data.PATH_END_DT)) Then
                            ' With only a start date, any variance day on or after the start
                            ' passes; with neither date, the final Else makes no check.
                            If data.VARIANCE_DAY.Value < data.PATH_START_DT.Value Then
                                'バリアンス日が適用開始日から適用終了日の範囲外の場合のエラー
                                Call AddErrMsgTable2(rErrAllCnt _
                                                        , data.HSP_HISTORY_NO _
                                                        , data.CH_NO _
                                                        , data.PATH_SERIAL_NO _
                                                        , i _
                                                        , cnt _
                                                        , fbase _
                                                        , 15 _
                                                        , Enum_Control_ID.VARIANCE_DAY _
                                                        , "バリアンス日" _
                                                        , "E0022" _
                                                        , "バリアンス日が適用開始日から適用終了日の" _
                                                        , Nothing _
                                                        )
                            End If
                        Else
                            'エラーなし
                        End If
                    End If

                    ' Saves the date group's counter; start, end, order and variance-day errors
                    ' all land in this one slot.
                    chkPathInfo.Item(2) = cnt

                Else
                    ' The date group reports Nothing here when its checkbox is present and
                    ' cleared.
                    chkPathInfo.Item(2) = Nothing
                End If

                '理由重複チェック
                If rChkBOX Is Nothing OrElse
                   rChkBOX(3).Checked = True Then

                    ' Runs when no checkbox array is given or its fourth box is ticked. The six
                    ' pairwise checks below cover every pair among the four reasons, and each
                    ' reports on the higher-numbered field.
                    cnt = chkPathInfo.Item(3)

                    ' Empty reasons are ignored, so two blank reasons never count as a duplicate;
                    ' both sides must be filled before they are compared.
                    If Not String.IsNullOrEmpty(data.REASON1_CD) AndAlso
                        Not String.IsNullOrEmpty(data.REASON2_CD) Then
                        ' Worked example: if all four reasons hold the same code, the six pairs
                        ' raise six errors, one on reason 2, two on reason 3 and three on reason
                        ' 4.
                        If data.REASON1_CD = data.REASON2_CD Then
                            '理由２に１が設定されている場合
                            Call AddErrMsgTable2(rErrAllCnt _
                                                    , data.HSP_HISTORY_NO _
                                                    , data.CH_NO _
                                                    , data.PATH_SERIAL_NO _
                                                    , i _
                                                    , cnt _
                                                    , fbase _
                                                    , 15 _
                                                    , Enum_Control_ID.REASON2_CD _
                                                    , "理由２" _
                                                    , "E0012" _
                                                    , "理由１に設定" _
                                                    , Nothing _
                                                    )
                        End If
                    End If

                    ' The detail text names the lower-numbered reason the duplicate was matched
                    ' against; here that is reason 1, even when reason 3 also equals reason 2.
                    If Not String.IsNullOrEmpty(data.REASON1_CD) AndAlso
                        Not String.IsNullOrEmpty(data.REASON3_CD) Then
                        If data.REASON1_CD = data.REASON3_CD Then
                            '理由３に１が設定されている場合
                            Call AddErrMsgTable2(rErrAllCnt _
                                                    , data.HSP_HISTORY_NO _
                                                    , data.CH_NO _
                                                    , data.PATH_SERIAL_NO _
                                                    , i _
                                                    , cnt _
                                                    , fbase _
                                                    , 15 _
                                                    , Enum_Control_ID.REASON3_CD _
                                                    , "理由３" _
                                                    , "E0012" _
                                                    , "理由１に設定" _
                                                    , Nothing _
                                                    )
                        End If
                    End If

                    ' Reason 4 is compared with reason 1 directly, so a match is reported even
                    ' when reasons 2 and 3 are blank.
                    If Not String.IsNullOrEmpty(data.REASON1_CD) AndAlso
                        Not String.IsNullOrEmpty(data.REASON4_CD) Then
                        If data.REASON1_CD = data.REASON4_CD Then
                            '理由４に１が設定されている場合
                            Call AddErrMsgTable2(rErrAllCnt _
                                                    , data.HSP_HISTORY_NO _
                                                    , data.CH_NO _
                                                    , data.PATH_SERIAL_NO _
                                                    , i _
                                                    , cnt _
                                                    , fbase _
                                                    , 15 _
                                                    , Enum_Control_ID.REASON4_CD _
                                                    , "理由４" _
                                                    , "E0012" _
                                                    , "理由１に設定" _
                                                    , Nothing _
                                                    )
                        End If
                    End If

                    ' Reasons 2 and 3 are compared on their own, so if both equal reason 1 the row
                    ' gets this error in addition to the reason 1 matches.
                    If Not String.IsNullOrEmpty(data.REASON2_CD) AndAlso
                        Not String.IsNullOrEmpty(data.REASON3_CD) Then
                        If data.REASON2_CD = data.REASON3_CD Then
                            '理由３に２が設定されている場合
                            Call AddErrMsgTable2(rErrAllCnt _
                                                    , data.HSP_HISTORY_NO _
                                                    , data.CH_NO _
                                                    , data.PATH_SERIAL_NO _
                                                    , i _
                                                    , cnt _
                                                    , fbase _
                                                    , 15 _
                                                    , Enum_Control_ID.REASON3_CD _
                                                    , "理由３" _
                                                    , "E0012" _
                                                    , "理由２に設定" _
                                                    , Nothing _
                                                    )
                        End If
                    End If

                    ' Same rule for reasons 2 and 4, reported on reason 4 with reason 2 named in
                    ' the text.
                    If Not String.IsNullOrEmpty(data.REASON2_CD) AndAlso
                        Not String.IsNullOrEmpty(data.REASON4_CD) Then
                        If data.REASON2_CD = data.REASON4_CD Then
                            '理由４に２が設定されている場合
                            Call AddErrMsgTable2(rErrAllCnt _
                                                    , data.HSP_HISTORY_NO _
                                                    , data.CH_NO _
                                                    , data.PATH_SERIAL_NO _
                                                    , i _
                                                    , cnt _
                                                    , fbase _
                                                    , 15 _
                                                    , Enum_Control_ID.REASON4_CD _
                                                    , "理由４" _
                                                    , "E0012" _
                                                    , "理由２に設定" _
                                                    , Nothing _
                                                    )
                        End If
                    End If

                    ' The last pair; reason 4 can be flagged up to three times in one row, once
                    ' for each earlier reason it repeats.
                    If Not String.IsNullOrEmpty(data.REASON3_CD) AndAlso
                        Not String.IsNullOrEmpty(data.REASON4_CD) Then
                        If data.REASON3_CD = data.REASON4_CD Then
                            '理由４に３が設定されている場合
                            Call AddErrMsgTable2(rErrAllCnt _
                                                    , data.HSP_HISTORY_NO _
                                                    , data.CH_NO _
                                                    , data.PATH_SERIAL_NO _
                                                    , i _
                                                    , cnt _
                                                    , fbase _
                                                    , 15 _
                                                    , Enum_Control_ID.REASON4_CD _
                                                    , "理由４" _
                                                    , "E0012" _
                                                    , "理由３に設定" _
                                                    , Nothing _
                                                    )
                        End If
                    End If

                    ' Saves the duplicate-reason counter for this group.
                    chkPathInfo.Item(3) = cnt

                Else
                    ' The duplicate group reports Nothing when its checkbox is present and
                    ' cleared.
                    chkPathInfo.Item(3) = Nothing
                End If

            Next

        Catch ex As Exception
            ' The bare Throw rethrows the original exception with its stack trace; rErrAllCnt and
            ' any errors already added for earlier rows are not rolled back.
            Throw

        Finally

            'インスタンス廃棄
            dateS = Nothing
            dateE = Nothing
            aryWork = Nothing
            ' i and cnt are Integers, so assigning Nothing sets them to 0; this runs after the
            ' return value has been built and does not change what the caller receives.
            i = Nothing
            cnt = Nothing

        End Try

    End Function

End Class
