' Checks a list of disease-name rows for required values, master lookups, date order, duplicate
' keys and classification codes, and reports each failure through AddErrMsgTable2. Each report
' carries the row's hospital-history number, department-history number, disease serial number, its
' 1-based position, a control ID, a caption and an error code. The optional checkbox array chooses
' which of seven check groups run, and each group owns one slot in the returned ArrayList. When no
' checkbox array is given, only groups 0, 2 and 4 run, followed by two flag-exclusion checks that
' add to slot 0. rErrAllCnt is passed by reference to every report, so the caller can total errors
' across several calls.
Imports XCM

Partial Public NotInheritable Class clsMEN010F060
    Implements IDisposable

#Region "チェック処理"
#Region "病名情報チェック"

    '---------------------------------------------------------------------
    '[機能]  病名情報のデータが正しい値かどうか、または必須情報チェック
    'パラメータ: aryTable - チェック対象病名情報
    '            fbase - 振り分け
    '            rErrAllCnt - エラー全体件数（全体件数のカウント用）
    '            rChkBOX - 処理の振り分け
    '戻り値　: each項目にエラー数量　
    Public Function chkDiseaseNameInfo(ByVal aryTable As ArrayList, ByRef fbase As MEN000F010, _
                                       Optional ByRef rErrAllCnt As Integer = 0, Optional ByVal rChkBOX() As CheckBox = Nothing) As ArrayList

        ' 1-based position of the current row in aryTable, passed to every error report so the
        ' message can point at the offending line.
        Dim rRowCount As Integer = 0
        ' Scratch counter for the group being checked. Each group copies its slot into this
        ' variable before its checks and writes it back afterwards, so whatever the report calls
        ' do to it lands in that group's slot.
        Dim rErrCnt As Integer = 0

        Dim rCommon As clsMENCOMMON
        Dim rTable As DataTable

        'ICD10（小文字化）
        Dim rTmpIcd10CdLow As String = String.Empty
        'ICD10
        Dim rTmpIcd10Cd As String = String.Empty
        '病名分類コード(大分類)
        Dim rTmpLGrpCd As String = String.Empty
        '病名分類コード(中分類)
        Dim rTmpMGrpCd As String = String.Empty
        '病名分類コード(３００分類)
        Dim rTmpGrp300Cd As String = String.Empty
        '病名分類コード(ａ分類)
        Dim rTmpAGrpCd As String = String.Empty
        '病名分類コード(ｂ分類)
        Dim rTmpBGrpCd As String = String.Empty
        '病名分類コード(ｃ分類)
        Dim rTmpCGrpCd As String = String.Empty
        '病名分類コード(死因分類)
        Dim rTmpDeathGrpCd As String = String.Empty

        ' Seven slots, one per check group. Index i matches rChkBOX(i), so a caller reads the
        ' result for checkbox i at index i.
        Dim rErrCount As ArrayList

        Try

            rCommon = New clsMENCOMMON()
            rErrCount = New ArrayList
            rTable = New DataTable

            ' Seeds all seven slots with 0 so each group starts counting from zero. The loop
            ' reuses rErrCnt as its variable, which is harmless because each group reloads it
            ' before use.
            For rErrCnt = 0 To 6
                rErrCount.Add(0)
            Next


            ' Each element of aryTable is cast to datDiseaseNameInfo as it is read, so every
            ' element must be of that type. When aryTable holds no elements, the slots stay at 0.
            For Each row As datDiseaseNameInfo In aryTable

                ' Incremented before any check, so the first row reports position 1.
                rRowCount += 1

                ' Group 0 (required input) runs when no checkbox array is passed or when checkbox
                ' 0 is ticked. A non-null array must hold at least seven checkboxes, because
                ' indices 0 through 6 are read for every row.
                If rChkBOX Is Nothing OrElse rChkBOX(0).Checked = True Then
                    '必須入力チェック 
                    '処理区分１-1 入力必須チェック（処理区分マスタ参照）
                    'ヘルプID： 11-13-1-1,11-13-1-2,11-13-1-3,1-1
                    '病名区分コード　エラーコード：E0001 
                    rErrCnt = rErrCount(0)
                    ' IsNullOrEmpty treats both Nothing and "" as missing, so a blank division
                    ' code is reported just like an absent one.
                    If String.IsNullOrEmpty(row.DISEASE_DIV) Then
                        Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                                       rErrCnt, fbase, 6, Enum_Control_ID.DISEASE_DIV, "病名区分コード", "E0001")
                    End If

                    '病名　エラーコード：E0001　 
                    If String.IsNullOrEmpty(row.DISEASE) Then
                        Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                                       rErrCnt, fbase, 6, Enum_Control_ID.DISEASE, "病名", "E0001")
                    End If

                    '必須入力チェック　ICD9を使用している場合
                    '処理区分１-1 入力必須チェック（処理区分マスタ参照）
                    'ヘルプID： 11-13-1-1,11-13-1-2,11-13-1-3,1-1
                    'ICD10　エラーコード：E0001
                    If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.Flow_Reg_Date) = "0" Then
                        ' With the Flow_Reg_Date setting at "0", ICD10 alone is required and an
                        ' ICD9 value cannot satisfy the check. Any other setting accepts either
                        ' code.
                        If String.IsNullOrEmpty(row.ICD10_CD) Then
                            Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                                           rErrCnt, fbase, 6, Enum_Control_ID.ICD10_CD, "ＩＣＤ１０", "E0001")
                        End If
                    Else
                        ' This branch fails only when both codes are empty. For example, ICD10 ""
                        ' with ICD9 "123" passes here.
                        If String.IsNullOrEmpty(row.ICD10_CD) AndAlso String.IsNullOrEmpty(row.ICD9_CD) Then
                            Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                                           rErrCnt, fbase, 6, Enum_Control_ID.ICD10_CD, "ICD10 又は ICD9", "E0001")
                        End If
                    End If

                    'チェロジック　ICD10とICD9の排他
                    If Not String.IsNullOrEmpty(row.ICD10_CD) AndAlso Not String.IsNullOrEmpty(row.ICD9_CD) Then
                        ' Runs whatever the environment setting is. A row with both codes filled
                        ' fails with E0003 against the ICD9 control, so a row can pass the
                        ' required check above and still fail here.
                        Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                                       rErrCnt, fbase, 6, Enum_Control_ID.ICD9, "ICD9", "E0003", "ICD10が設定されている", "ICD9に設定", Nothing)
                    End If

                    '必須入力チェック　転帰区分：入院情報・病名情報で１「死亡」の場合
                    '処理区分１-1 入力必須チェック（処理区分マスタ参照）
                    'ヘルプID： 11-13-1-1,11-13-1-2,11-13-1-3,1-1
                    '病名転帰　エラーコード：E0001
                    If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.Death_Out_Req_NonReq) = "1" Then
                        ' The outcome is required only when the Death_Out_Req_NonReq setting is
                        ' "1" and the row's fixed division code is "1". Any other combination
                        ' skips the check.
                        If row.DISEASE_DIV_FIXED_CD = "1" AndAlso String.IsNullOrEmpty(row.DISEASE_OUTCOME_CD) Then
                            Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                                           rErrCnt, fbase, 6, Enum_Control_ID.DISEASE_OUTCOME_CD, "病名転帰", "E0001")
                        End If
                    End If

                    ' Stores this group's count back in slot 0 so it carries into the next row.
                    ' The count accumulates over all rows rather than per row.
                    rErrCount(0) = rErrCnt
                Else
                    ' The unticked group's slot is set to Nothing rather than a count. A caller
                    ' can therefore tell a skipped group from a group with zero errors.
                    rErrCount(0) = Nothing
                End If

                'マスタ存在チェック　　
                '処理区分２-2 存在チェック（マスタ）（処理区分マスタ参照）
                'ヘルプID：11-13-2-2
                If Not rChkBOX Is Nothing AndAlso rChkBOX(1).Checked = True Then
                    ' Group 1 runs only when a checkbox array is passed and checkbox 1 is ticked.
                    ' It never runs in the no-array mode.
                    rErrCnt = rErrCount(1)
                    '病名区分コード　エラーコード： E0015
                    If Not String.IsNullOrEmpty(row.DISEASE_DIV) AndAlso String.IsNullOrEmpty(row.DISEASE_DIV_NM) Then
                        ' An entered code that has no matching name on the row is reported as
                        ' E0015. An empty code is not checked here, because that case belongs to
                        ' the required checks.
                        Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                                       rErrCnt, fbase, 6, Enum_Control_ID.DISEASE_DIV, "病名区分コード", "E0015", "マスタに病名区分コード", Nothing)
                    End If

                    '病名転帰コード　エラーコード： E0015
                    If Not String.IsNullOrEmpty(row.DISEASE_OUTCOME_CD) AndAlso String.IsNullOrEmpty(row.DISEASE_OUTCOME_NM) Then
                        ' Follows the same rule for the outcome code: it is checked only when
                        ' filled, and fails when its name is empty.
                        Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                                       rErrCnt, fbase, 6, Enum_Control_ID.DISEASE_OUTCOME_CD, "病名転帰コード", "E0015", "マスタに病名転帰コード", Nothing)
                    End If

                    rErrCount(1) = rErrCnt
                Else
                    ' Marks group 1 as not run for this row.
                    rErrCount(1) = Nothing
                End If

                '妥当性チェック
                '処理区分３-1-1 日付妥当性チェック（診断日≦発症日≦終了日）（処理区分マスタ参照）
                'ヘルプID： 11-13-3-1 
                If rChkBOX Is Nothing OrElse rChkBOX(2).Checked = True Then
                    ' Group 2 compares the three dates pairwise. Each comparison happens only when
                    ' IsDateEx accepts both of its dates, so a missing date silences any pair that
                    ' uses it.
                    rErrCnt = rErrCount(2)

                    '診断日≦終了日
                    '診断日　エラーコード：E0006
                    If IsDateEx(row.DIAGNOSIS_DT) AndAlso IsDateEx(row.END_DT) Then
                        ' Compares the underlying values of the date fields. For example,
                        ' diagnosis on the 10th and end on the 5th fails with E0006 on the
                        ' diagnosis-date control.
                        If row.DIAGNOSIS_DT.Value > row.END_DT.Value Then
                            Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                                           rErrCnt, fbase, 6, Enum_Control_ID.DIAGNOSIS_DT, "診断日", "E0006", "診断日、発症日、終了日", Nothing)
                        End If
                    End If

                    '発症日≦終了日
                    '発症日　エラーコード：E0006
                    If IsDateEx(row.ONSET_DT) AndAlso IsDateEx(row.END_DT) Then
                        ' Onset is tested against the end date and against the diagnosis date
                        ' separately. An onset later than both produces two E0006 reports for the
                        ' same row.
                        If row.ONSET_DT.Value > row.END_DT.Value Then
                            Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                                           rErrCnt, fbase, 6, Enum_Control_ID.ONSET_DT, "発症日", "E0006", "診断日、発症日、終了日", Nothing)
                        End If
                    End If

                    '発症日≦診断日
                    '発症日　エラーコード：E0006
                    If IsDateEx(row.ONSET_DT) AndAlso IsDateEx(row.DIAGNOSIS_DT) Then
                        ' Covers onset after diagnosis. For example, onset on the 12th with
                        ' diagnosis on the 10th fails here even when no end date is set.
                        If row.ONSET_DT.Value > row.DIAGNOSIS_DT.Value Then
                            Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                                           rErrCnt, fbase, 6, Enum_Control_ID.ONSET_DT, "発症日", "E0006", "診断日、発症日、終了日", Nothing)
                        End If
                    End If

                    ' Writes the date-check count back to slot 2.
                    rErrCount(2) = rErrCnt
                Else
                    rErrCount(2) = Nothing
                End If

                '妥当性チェック
                '処理区分３-2-1 主病名チェック（個別）（処理区分マスタ参照）
                'ヘルプID： 11-13-3-3 
                If Not rChkBOX Is Nothing AndAlso rChkBOX(3).Checked = True Then
                    ' Group 3 runs a database query for every row and only when checkbox 3 is
                    ' ticked. The query depends only on the row's patient, hospital-history and
                    ' department-history numbers.
                    rErrCnt = rErrCount(3)

                    'エラーコード：E0033
                    Using sqlDB As New clsDB(clsSysMst.ctlConfigData, False)
                        ' Counts disease rows in the same patient, hospital history and department
                        ' history whose disease division joins to a FIXED_CD of "1". The LEFT
                        ' JOINs still filter in effect, because the WHERE clause tests columns
                        ' from MTI_DISEASE and MTM_DISEASE_DIV.
                        sqlDB.setSQLDa("SELECT COUNT(*) AS CNT FROM MTI_HSP " & _
                                    " LEFT JOIN MTI_CH ON (MTI_HSP.PATIENT_NO = MTI_CH.PATIENT_NO" & _
                                    " AND MTI_HSP.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO)" & _
                                    " LEFT JOIN MTI_DISEASE ON (MTI_CH.PATIENT_NO = MTI_DISEASE.PATIENT_NO" & _
                                    "    AND MTI_CH.HSP_HISTORY_NO = MTI_DISEASE.HSP_HISTORY_NO" & _
                                    " AND MTI_CH.CH_NO = MTI_DISEASE.CH_NO)" & _
                                    " LEFT JOIN MTM_DISEASE_DIV ON (MTI_DISEASE.DISEASE_DIV = MTM_DISEASE_DIV.DISEASE_DIV_CD)" & _
                                    "  LEFT JOIN MTM_DISEASE_OUTCOME ON (MTI_DISEASE.DISEASE_OUTCOME_CD = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD)" & _
                                    "  LEFT JOIN MTM_OUT_HSP_OUTCOME ON (MTI_CH.END_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD)" & _
                                    "  WHERE MTI_DISEASE.PATIENT_NO = @PATIENT_NO" & _
                                    " AND MTI_DISEASE.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                                    " AND MTI_DISEASE.CH_NO = @CH_NO" & _
                                    " AND MTM_DISEASE_DIV.FIXED_CD = @FIXED_CD", False)

                        ' Declares the four parameters before any value is set. The numeric
                        ' arguments are passed through to clsDB as they stand.
                        sqlDB.setParamDa("@PATIENT_NO", 5)
                        sqlDB.setParamDa("@HSP_HISTORY_NO", 0)
                        sqlDB.setParamDa("@CH_NO", 0)
                        sqlDB.setParamDa("@FIXED_CD", 5)

                        sqlDB.setValDa("@PATIENT_NO", row.PATIENT_NO)
                        sqlDB.setValDa("@HSP_HISTORY_NO", row.HSP_HISTORY_NO)
                        sqlDB.setValDa("@CH_NO", row.CH_NO)
                        ' The division code being counted is fixed at "1", not taken from the row.
                        sqlDB.setValDa("@FIXED_CD", "1")

                        ' Fills the shared rTable, which is reused for every row and cleared below
                        ' so Rows(0) always belongs to the current query.
                        sqlDB.execQueryDa(rTable)

                        ' COUNT(*) returns one row even when nothing matches, so this guard
                        ' protects only against an empty result from execQueryDa.
                        If Not rTable.Rows.Count = 0 Then
                            ' A count of 2 or more fails with E0033. The count covers the whole
                            ' department history, so every row in that history reports it, not
                            ' just the extra ones. For example, two rows with fixed code "1" give
                            ' CNT 2, and both rows get the error.
                            If rTable.Rows(0)("CNT") > 1 Then
                                Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                                               rErrCnt, fbase, 6, Enum_Control_ID.DISEASE_DIV, "科歴", "E0033", "科歴内に主病名が複数", Nothing)
                            End If
                        End If

                        ' Clears the rows so the next row's query starts from an empty table.
                        rTable.Clear()
                    End Using

                    ' Writes the count for the multiple-main-disease check back to slot 3.
                    rErrCount(3) = rErrCnt
                Else
                    rErrCount(3) = Nothing
                End If

                '妥当性チェック
                '処理区分３-5-1 死因（個別）（処理区分マスタ参照）
                'ヘルプID： 11-13-3-7 
                If rChkBOX Is Nothing OrElse rChkBOX(4).Checked = True Then

                    ' Group 4 runs in the no-array mode or when checkbox 4 is ticked. Rows whose
                    ' FIXED_CD is "3" skip it entirely.
                    rErrCnt = rErrCount(4)

                    ' Only rows not in processing selection "3" may not carry death-related flags.
                    If row.FIXED_CD <> "3" Then
                        ' Fixed to True, so each test below asks whether the flag is on. A flag
                        ' that is Nothing counts as off.
                        Dim rTemp1 As Boolean = True

                        '死因病名フラグ
                        'エラーコード：E0021
                        '死因病名フラグがオンで、処理選択「3：死因病名登録（非定型）」でない場合
                        If rTemp1 = If(row.DEATH_DISEASE_FLG Is Nothing, False, row.DEATH_DISEASE_FLG = True) Then
                            ' The nested Else chain stops at the first flag that is on, so a row
                            ' gets at most one E0021. The order of precedence is death-disease
                            ' flag, then death-cause flag, then direct-death-disease flag.
                            Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                                               rErrCnt, fbase, 6, Enum_Control_ID.DEATH_DISEASE_FLG, "死因病名フラグ", "E0021", "死亡していないのに死因", Nothing)
                        Else
                            '死因外因フラグ
                            'エラーコード：E0021
                            '死因がオンで、処理選択「3：死因病名登録（非定型）」でない場合
                            If rTemp1 = If(row.DEATH_CAUSE_FLG Is Nothing, False, row.DEATH_CAUSE_FLG = True) Then
                                ' Reached only when the death-disease flag is off or Nothing.
                                Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                                                   rErrCnt, fbase, 6, Enum_Control_ID.DEATH_CAUSE_FLG, "死因外因フラグ", "E0021", "死亡していないのに死因", Nothing)
                            Else
                                '直接死因病名フラグ
                                'エラーコード：E0021
                                '直接死因病名フラグがオンで、処理選択「3：死因病名登録（非定型）」でない場合
                                If rTemp1 = If(row.DIRECT_DEATH_DISEASE_FLG Is Nothing, False, row.DIRECT_DEATH_DISEASE_FLG = True) Then
                                    ' Reached only when both earlier flags are off. When all three
                                    ' are off, nothing is reported.
                                    Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                                                       rErrCnt, fbase, 6, Enum_Control_ID.DIRECT_DEATH_DISEASE_FLG, "直接死因病名フラグ", "E0021", "死亡していないのに死因", Nothing)
                                Else
                                    'ヘルプID： 11-13-4-7-3 

                                End If
                            End If
                        End If
                    End If

                    ' Writes the death-flag count back to slot 4.
                    rErrCount(4) = rErrCnt
                Else
                    ' Marks group 4 as not run for this row.
                    rErrCount(4) = Nothing
                End If

                '妥当性チェック
                '処理区分４-1-2 入院契機キー（CH_KEY）（個別）（処理区分マスタ参照）
                '処理区分４-1-3 医療資源１位キー（個別）（処理区分マスタ参照）
                '処理区分４-1-4 医療資源２位キー（個別）（処理区分マスタ参照）
                'ヘルプID： 11-13-4-1-2,11-13-4-1-3,11-13-4-1-4 
                If Not rChkBOX Is Nothing AndAlso rChkBOX(5).Checked = True Then
                    ' Group 5 runs only with checkbox 5 ticked. Each key is checked only on rows
                    ' that have that key set to True.
                    rErrCnt = rErrCount(5)

                    '入院契機キー
                    'エラーコード：E0033
                    If row.HSP_CHANCE_DISEASE_FLG = True Then
                        ' getDiseaseChkData is called with the mode for the admission-trigger key
                        ' and the row's identifying numbers. A True result reports E0033 for
                        ' multiple admission triggers.
                        If getDiseaseChkData(Enum_Disease_Chk_Select_Mode.Hsp_Chance_Disease_Flg, row.PATIENT_NO, _
                                                      row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO) Then
                            Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                                                   rErrCnt, fbase, 6, Enum_Control_ID.HSP_CHANCE_DISEASE_FLG, "入院契機", "E0033", "複数の入院契機", Nothing)
                        End If
                    End If

                    '医療資源１位キー
                    'エラーコード：E0033
                    If row.DISEASE_MED_RES_FLG1 = True Then
                        ' Uses the same pattern with the first medical-resource mode. A True
                        ' result from getDiseaseChkData raises E0033 on the first-resource flag.
                        If getDiseaseChkData(Enum_Disease_Chk_Select_Mode.Disease_Med_Res_Flg1, row.PATIENT_NO, _
                                                     row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO) Then
                            Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                                                   rErrCnt, fbase, 6, Enum_Control_ID.DISEASE_MED_RES_FLG1, "医療投入資源１位", "E0033", "複数の医療投入資源１位", Nothing)
                        End If
                    End If

                    '医療資源２位キー
                    'エラーコード：E0033
                    If row.DISEASE_MED_RES_FLG2 = True Then
                        ' Uses the same pattern with the second medical-resource mode. Each of the
                        ' three keys is reported independently, so one row can get up to three
                        ' E0033 errors here.
                        If getDiseaseChkData(Enum_Disease_Chk_Select_Mode.Disease_Med_Res_Flg2, row.PATIENT_NO, _
                                                     row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO) Then
                            Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                                                   rErrCnt, fbase, 6, Enum_Control_ID.DISEASE_MED_RES_FLG2, "医療投入資源２位", "E0033", "複数の医療投入資源２位", Nothing)
                        End If
                    End If

                    ' Writes the key-duplication count back to slot 5.
                    rErrCount(5) = rErrCnt
                Else
                    ' Marks group 5 as not run for this row.
                    rErrCount(5) = Nothing
                End If

                '妥当性チェック
                '処理区分３-3-1 分類項目チェック（個別）（処理区分マスタ参照）
                'ヘルプID： 11-13-3-5 
                'エラーコード：E0032
                If Not rChkBOX Is Nothing AndAlso rChkBOX(6).Checked = True Then

                    ' Group 6 derives classification codes from the row's ICD10 code and compares
                    ' each one with the value stored on the row. It runs only with checkbox 6
                    ' ticked.
                    rErrCnt = rErrCount(6)

                    ' The row's ICD10 value is passed as the input code. The outputs below are
                    ' reset for every row, so values from the previous row cannot leak into this
                    ' comparison.
                    rTmpIcd10CdLow = row.ICD10_CD

                    rTmpIcd10Cd = String.Empty

                    ' Each output starts empty, so a group code that getICD10ToByomeiBunruCode
                    ' leaves unset compares as empty.
                    rTmpLGrpCd = String.Empty
                    rTmpMGrpCd = String.Empty
                    rTmpGrp300Cd = String.Empty
                    rTmpAGrpCd = String.Empty
                    rTmpBGrpCd = String.Empty
                    rTmpCGrpCd = String.Empty
                    rTmpDeathGrpCd = String.Empty

                    '分類項目を取得
                    Call rCommon.getICD10ToByomeiBunruCode(rTmpIcd10CdLow, rTmpIcd10Cd, rTmpLGrpCd, rTmpMGrpCd, _
                            rTmpGrp300Cd, rTmpAGrpCd, rTmpBGrpCd, _
                            rTmpCGrpCd, rTmpDeathGrpCd)

                    '大分類コード
                    If Not (String.IsNullOrEmpty(rTmpLGrpCd) = String.IsNullOrEmpty(row.L_GRP_CD) AndAlso rTmpLGrpCd = row.L_GRP_CD) Then
                        ' The check fails unless both codes are empty together or are equal. VB
                        ' string "=" treats Nothing like "", so a derived "" against a row value
                        ' of Nothing passes. A derived "A" against a row value of "B" fails with
                        ' E0032.
                        Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                            rErrCnt, fbase, 6, Enum_Control_ID.ICD10_CD, "ＩＣＤ１０", "E0032", "大分類が", Nothing)
                    End If

                    '中分類コード
                    If Not (String.IsNullOrEmpty(rTmpMGrpCd) = String.IsNullOrEmpty(row.M_GRP_CD) AndAlso rTmpMGrpCd = row.M_GRP_CD) Then
                        ' Applies the same empty-or-equal comparison to the middle classification.
                        Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                            rErrCnt, fbase, 6, Enum_Control_ID.ICD10_CD, "ＩＣＤ１０", "E0032", "中分類が", Nothing)
                    End If

                    '小分類コード
                    If Not (String.IsNullOrEmpty(rTmpIcd10Cd) = String.IsNullOrEmpty(row.S_GRP_CD) AndAlso rTmpIcd10Cd = row.S_GRP_CD) Then
                        ' The small classification is compared with the code returned in
                        ' rTmpIcd10Cd, not with a separate group code.
                        Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                            rErrCnt, fbase, 6, Enum_Control_ID.ICD10_CD, "ＩＣＤ１０", "E0032", "小分類が", Nothing)
                    End If

                    '３００分類コード
                    If Not (String.IsNullOrEmpty(rTmpGrp300Cd) = String.IsNullOrEmpty(row.GRP300_CD) AndAlso rTmpGrp300Cd = row.GRP300_CD) Then
                        ' Applies the same comparison to the 300 classification. All eight
                        ' comparisons run, so one row can report up to eight E0032 errors, all on
                        ' the ICD10 control.
                        Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                            rErrCnt, fbase, 6, Enum_Control_ID.ICD10_CD, "ＩＣＤ１０", "E0032", "３００分類が", Nothing)
                    End If

                    'ａ分類コード
                    If Not (String.IsNullOrEmpty(rTmpAGrpCd) = String.IsNullOrEmpty(row.A_GRP_CD) AndAlso rTmpAGrpCd = row.A_GRP_CD) Then
                        Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                            rErrCnt, fbase, 6, Enum_Control_ID.ICD10_CD, "ＩＣＤ１０", "E0032", "ａ分類が", Nothing)
                    End If

                    'ｂ分類コード
                    If Not (String.IsNullOrEmpty(rTmpBGrpCd) = String.IsNullOrEmpty(row.B_GRP_CD) AndAlso rTmpBGrpCd = row.B_GRP_CD) Then
                        Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                            rErrCnt, fbase, 6, Enum_Control_ID.ICD10_CD, "ＩＣＤ１０", "E0032", "ｂ分類が", Nothing)
                    End If

                    'ｃ分類コード
                    If Not (String.IsNullOrEmpty(rTmpCGrpCd) = String.IsNullOrEmpty(row.C_GRP_CD) AndAlso rTmpCGrpCd = row.C_GRP_CD) Then
                        Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                            rErrCnt, fbase, 6, Enum_Control_ID.ICD10_CD, "ＩＣＤ１０", "E0032", "ｃ分類が", Nothing)
                    End If

                    '死因分類コード
                    If Not (String.IsNullOrEmpty(rTmpDeathGrpCd) = String.IsNullOrEmpty(row.DEATH_GRP_CD) AndAlso rTmpDeathGrpCd = row.DEATH_GRP_CD) Then
                        ' The last comparison covers the death classification code.
                        Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                            rErrCnt, fbase, 6, Enum_Control_ID.ICD10_CD, "ＩＣＤ１０", "E0032", "死因分類が", Nothing)
                    End If

                    ' Writes the classification count back to slot 6.
                    rErrCount(6) = rErrCnt
                Else
                    rErrCount(6) = Nothing
                End If


                ' These two exclusion checks run only in the no-array mode. They count directly
                ' into slot 0, the required-input slot, instead of using a slot of their own.
                If rChkBOX Is Nothing Then
                    '排他チェック
                    '同時選択チェック
                    '病名　排他フラグ１とフラグ２の同時選択
                    '入院時併存症名フラグと入院後発症疾患名フラグ
                    Dim rHOOISelect As Boolean = False
                    ' Fails only when both admission flags are True. A flag that is Nothing counts
                    ' as False, so Nothing with True passes.
                    If rHOOISelect <> If(row.HSP_DISEASE_FLG Is Nothing, False, row.HSP_DISEASE_FLG = True) AndAlso _
                        rHOOISelect <> If(row.AFTER_HSP_DISEASE_FLG Is Nothing, False, row.AFTER_HSP_DISEASE_FLG = True) Then
                        Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                            rErrCnt, fbase, 6, Enum_Control_ID.HSP_DISEASE_FLG, "同時選択", "E0002", "入院時併存症名フラグと入院後発症疾患名フラグの同時", Nothing)
                        ' Adds one to slot 0 directly, because this check does not write rErrCnt
                        ' back.
                        rErrCount(0) += 1
                    End If

                    '同時選択チェック
                    '病名　排他フラグ３とフラグ４の同時選択
                    '死因病名フラグと死因外因フラグ
                    Dim rSICSelect As Boolean = False
                    ' Applies the same both-on rule to the death-disease and death-cause flags.
                    If rSICSelect <> If(row.DEATH_DISEASE_FLG Is Nothing, False, row.DEATH_DISEASE_FLG = True) AndAlso _
                        rSICSelect <> If(row.DEATH_CAUSE_FLG Is Nothing, False, row.DEATH_CAUSE_FLG = True) Then
                        Call AddErrMsgTable2(rErrAllCnt, row.HSP_HISTORY_NO, row.CH_NO, row.DISEASE_SERIAL_NO, rRowCount, _
                            rErrCnt, fbase, 6, Enum_Control_ID.DEATH_DISEASE_FLG, "同時選択", "E0002", "死因病名フラグと死因外因フラグの同時", Nothing)
                        ' Also counted in slot 0, so in the no-array mode slot 0 covers the
                        ' required checks plus both exclusion checks.
                        rErrCount(0) += 1
                    End If
                End If
            Next

        Catch ex As Exception
            ' Rethrows the exception with its stack intact. Partial counts are discarded and the
            ' caller gets no result.
            Throw
        Finally
            ' Clears the locals on both success and failure. rErrCount is left alone so it can
            ' still be returned.
            rCommon = Nothing
            rRowCount = 0
            rErrCnt = 0

            rTable = Nothing

            rTmpIcd10CdLow = Nothing

            rTmpIcd10Cd = Nothing

            rTmpLGrpCd = Nothing
            rTmpMGrpCd = Nothing
            rTmpGrp300Cd = Nothing
            rTmpAGrpCd = Nothing
            rTmpBGrpCd = Nothing
            rTmpCGrpCd = Nothing
            rTmpDeathGrpCd = Nothing
        End Try

        ' Returns the seven-slot list. A slot holds a running count if its group ran on the last
        ' row, and Nothing if that group was skipped.
        Return rErrCount
    End Function

#End Region
#End Region

End Class
