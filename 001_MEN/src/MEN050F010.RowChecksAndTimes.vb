' Validates operation rows before saving and keeps the operation's time and day fields consistent
' on this form. chkDataRowAll turns the live rows of datMtiOpe and datMtiOpeDoctor into datOpeInfo
' and datOpeDoctorInfo lists. It passes both lists to cliMEN010F060.chkOpeInfo and fails if any
' returned entry is nonzero. chgUpDownGrid swaps OPE_SERIAL_NO between two grid rows and their
' doctor rows, then re-sorts the default view. The calc functions recompute required time and
' before/after-operation days through cliMENCOMMON. The chk functions compare those results with
' the displayed values and let the user overwrite, keep or cancel.
Imports XCM
Imports XCM.clsSysMst
Imports XCM.clsCommon
Imports XCM.clsDataConnectXCM_BASE
Imports XCM.clsDictionary
Imports XCM.clsComboItem
Imports XCM.CtlBase


Partial Public Class MEN050F010
    Inherits MEN.MEN000F040

#Region "コントロール名(定数)"

    '-----------------------------------------------------------------
    'オブジェクト
    '（datagridview内のコントロールは頭に１が付く。[13:dte020MEN050F010]）
    '-----------------------------------------------------------------

#End Region

#Region "クラス"
    ''' <summary>画面間(窓間引き渡し用)情報を扱うクラス</summary>
    ''' <remarks></remarks>

    'クラス内で初期化

#End Region

#Region "変数"

#End Region

#Region "PG定数"
#End Region

#Region "各種処理"
    ''' <summary>
    ''' 入力チェック処理(Dataset)
    ''' </summary>
    ''' <returns>True：エラーなし　、　False：エラーあり</returns>
    ''' <remarks>更新前の整合性チェック</remarks>
    Private Function chkDataRowAll() As Boolean

        ' Logs method entry only; the checks themselves happen after the two lists are built.
        log(clsSysMst.logLevel.LVMETHOD, "chkDataRowAll", "全入力チェック Start")

        ' Starts True; only a nonzero entry returned by chkOpeInfo turns it False, so a table with
        ' no qualifying rows passes.
        Dim buf As Boolean = True

        '戻り値がTrue(正常)の場合実行
        Dim opeInfo As datOpeInfo
        Dim opeDoctorInfo As datOpeDoctorInfo
        Dim UP As ArrayList
        Dim UP2 As ArrayList

        Dim row1 As DataRow = Nothing
        Dim buf2 As Object = Nothing
        Dim StrErr As ArrayList
        Try
            ' Collects one datOpeInfo per qualifying operation row, in DataTable row order.
            UP = New ArrayList
            '-----------------------------------------------------------------
            '手術情報をチェック(処理区分：変更,Table)
            '-----------------------------------------------------------------
            For Each dRow As DataRow In datMtiOpe.Rows
                row1 = dRow
                '削除済みのデータは無視
                If row1.RowState = DataRowState.Deleted Then
                    Continue For
                ElseIf row1("AddCol4NewRow").ToString = "9" Then
                    '手術情報パネルで追加情報がない新規追加行はチェック対象から外す（追加されると名前欄が表示されてしまう）
                    Continue For
                End If
                ' A fresh object per row, so properties guarded by IsNumeric/IsDate keep their
                ' defaults when the cell is blank rather than inheriting the previous row's value.
                opeInfo = New datOpeInfo
                With opeInfo
                    ' Key columns are assigned as stored, without ToString, so their column types
                    ' pass straight through to the check.
                    .PATIENT_NO = row1("PATIENT_NO")
                    .HSP_HISTORY_NO = row1("HSP_HISTORY_NO")
                    .CH_NO = row1("CH_NO")  'ChangeMod2013_043 Add
                    .OPE_SERIAL_NO = row1("OPE_SERIAL_NO")
                    .OPE_DIV = row1("OPE_DIV").ToString
                    .OPE_DIV_NM = row1("OPE_DIV_NM").ToString
                    .PLAN_EMERGENCY_CD = row1("PLAN_EMERGENCY_CD").ToString
                    ' Numeric and date cells are copied only when IsNumeric/IsDate accept them, so
                    ' DBNull or text cells are skipped instead of raising a conversion error.
                    If IsNumeric(row1("TIME_OUT_FLG")) Then
                        .TIME_OUT_FLG = row1("TIME_OUT_FLG")
                    End If
                    .ICD9CM_CD = row1("ICD9CM_CD").ToString
                    .OPE_NM = row1("OPE_NM").ToString
                    .SCORE_CD = row1("SCORE_CD").ToString

                    If IsDate(row1("OPE_DT")) Then .OPE_DT = row1("OPE_DT")
                    .OPE_TIME = row1("OPE_TIME").ToString
                    If IsDate(row1("END_DT")) Then .END_DT = row1("END_DT")
                    .END_TIME = row1("END_TIME").ToString
                    .OPE_REQUIRED_TIME = row1("OPE_REQUIRED_TIME").ToString
                    If IsNumeric(row1("OPE_AGE")) Then .OPE_AGE = row1("OPE_AGE")
                    If IsNumeric(row1("OPE_MONTH_AGE")) Then .OPE_MONTH_AGE = row1("OPE_MONTH_AGE") 'ChangeMod2013_033 Add
                    If IsNumeric(row1("OPE_DAY_AGE")) Then .OPE_DAY_AGE = row1("OPE_DAY_AGE") 'ChangeMod2013_033 Add
                    .ANESTHESIA_DIV1 = row1("ANESTHESIA_DIV1").ToString
                    .ANESTHESIA_NM = row1("ANESTHESIA_NM").ToString
                    .ANESTHESIA_DIV2 = row1("ANESTHESIA_DIV2").ToString
                    .ANESTHESIA_NM2 = row1("ANESTHESIA_NM2").ToString           'BugMod2013_058 2版修正 Add
                    .ANESTHESIA_TIME = row1("ANESTHESIA_TIME").ToString         'BugMod2013_058 2版修正 Add
                    .ASA_PS_GRP_CD = row1("ASA_PS_GRP_CD").ToString             'BugMod2013_058 2版修正 Add
                    If IsNumeric(row1("BLEEDING_VOLUME")) Then .BLEEDING_VOLUME = row1("BLEEDING_VOLUME")
                    If IsNumeric(row1("BLOOD_TRAN_VOLUME")) Then .BLOOD_TRAN_VOLUME = row1("BLOOD_TRAN_VOLUME")
                    .AFTER_OPE_CMPC_CHK = row1("AFTER_OPE_CMPC_CHK").ToString

                    If IsNumeric(row1("PRE_OPE_DAYS")) Then .PRE_OPE_DAYS = row1("PRE_OPE_DAYS")      'BugMod2013_052 Add
                    If IsNumeric(row1("AFTER_OPE_DAYS")) Then .AFTER_OPE_DAYS = row1("AFTER_OPE_DAYS")

                    .OPE_COUNT_CD = row1("OPE_COUNT_CD").ToString
                    .OPE_PART_CD = row1("OPE_PART_CD").ToString
                    .ASST_DIV1 = row1("ASST_DIV1").ToString
                    .ASST_DIV2 = row1("ASST_DIV2").ToString
                    .REMARKS1 = row1("REMARKS1").ToString

                    If IsNumeric(row1("REMARKS2")) Then .REMARKS2 = row1("REMARKS2")        'BugMod2013_052 Add
                    .SPT_DISEASE_ICD10_CD = row1("SPT_DISEASE_ICD10_CD").ToString
                    .SPT_DISEASE_NM = row1("SPT_DISEASE_NM").ToString
                    .SPT_DISEASE_OUTCOME_CD = row1("SPT_DISEASE_OUTCOME_CD").ToString 'BugMod2013_058 3版修正 Add
                    .SPT_DISEASE_MNG_DIV1 = row1("SPT_DISEASE_MNG_DIV1").ToString 'BugMod2013_058 3版修正 Add
                    If IsNumeric(row1("SPT_DISEASE_MNG_NO")) Then .SPT_DISEASE_MNG_NO = row1("SPT_DISEASE_MNG_NO") 'BugMod2013_058 3版修正 Add

                    .L_GRP_CD = row1("L_GRP_CD").ToString
                    .M_GRP_CD = row1("M_GRP_CD").ToString
                    .DIGS3_GRP_CD = row1("DIGS3_GRP_CD").ToString
                    .HSP_OPE_CD = row1("HSP_OPE_CD").ToString
                    .MNG_DIV = row1("MNG_DIV").ToString
                    If IsNumeric(row1("MNG_NO")) Then .MNG_NO = row1("MNG_NO")
                    ' The same patient-level dates from ChRec, HspRec and BasicInfoRec go into
                    ' every row; Date.MinValue is treated as unset and leaves the property
                    ' untouched.
                    If Not ChRec.START_DT.Equals(Date.MinValue) Then .START_DT = ChRec.START_DT
                    If Not ChRec.END_DT.Equals(Date.MinValue) Then .CH_END_DT = ChRec.END_DT
                    If Not HspRec.HSP_DT.Equals(Date.MinValue) Then .HSP_DT = HspRec.HSP_DT
                    If Not HspRec.OUT_HSP_DT.Equals(Date.MinValue) Then .OUT_HSP_DT = HspRec.OUT_HSP_DT 'BugMod2013_058 2版修正 Add
                    If Not BasicInfoRec.BIRTH_DT.Equals(Date.MinValue) Then .BIRTH_DT = BasicInfoRec.BIRTH_DT


                End With
                ' The list order here is the order chkOpeInfo receives the rows.
                UP.Add(opeInfo)

            Next

            '-----------------------------------------------------------------
            '手術医師情報をチェック(処理区分：変更,Table)
            '-----------------------------------------------------------------
            UP2 = New ArrayList

            ' Doctor rows get no AddCol4NewRow filter, so doctors belonging to skipped new
            ' operation rows are still sent to the check.
            For Each dRow As DataRow In datMtiOpeDoctor.Rows
                row1 = dRow
                ' Same reason as above: a deleted row's columns cannot be read.
                If row1.RowState = DataRowState.Deleted Then Continue For

                opeDoctorInfo = New datOpeDoctorInfo
                With opeDoctorInfo
                    .PATIENT_NO = row1("PATIENT_NO")
                    .HSP_HISTORY_NO = row1("HSP_HISTORY_NO")
                    .CH_NO = row1("CH_NO")  'ChangeMod2013_043 Add
                    .OPE_SERIAL_NO = row1("OPE_SERIAL_NO")
                    .OPE_DOCTOR_SERIAL_NO = row1("OPE_DOCTOR_SERIAL_NO")
                    .OPE_DOCTOR_DIV = row1("OPE_DOCTOR_DIV").ToString
                    .DOCTOR_CD = row1("DOCTOR_CD").ToString

                    ' The DOCTOR_NM column is carried in the STAFF_NM property.
                    .STAFF_NM = row1("DOCTOR_NM").ToString

                End With
                UP2.Add(opeDoctorInfo)

            Next

            ' With no qualifying operation rows the check is not called at all, even when doctor
            ' rows exist, and the result stays True.
            If UP.Count > 0 Then

                ' Each element of the returned list is treated as a result code: zero or Nothing
                ' means no error.
                StrErr = cliMEN010F060.chkOpeInfo(UP, Me, 0, Nothing, UP2)

                For Each buf2 In StrErr
                    ' Nothing is mapped to 0 before comparing; for example, a list {0, Nothing, 3}
                    ' sets buf to False because of the 3.
                    If IIf(buf2 Is Nothing, 0, buf2) <> 0 Then
                        buf = False
                    End If
                Next
            End If
        Catch ex As Exception
            ' Rethrows with the original stack; the Finally block still clears the references.
            Throw

        Finally
            row1 = Nothing
            opeInfo = Nothing
            opeDoctorInfo = Nothing
            UP = Nothing
            UP2 = Nothing
            StrErr = Nothing
            buf2 = Nothing
        End Try

        Return buf

    End Function

    ''' <summary>
    ''' グリッド上下入替え処理
    ''' </summary>
    ''' <param name="aRowIndex1"></param>
    ''' <param name="aRowIndex2"></param>
    ''' <remarks></remarks>
    Private Sub chgUpDownGrid(ByVal aRowIndex1 As Integer, ByVal aRowIndex2 As Integer)

        ' Logs method entry only.
        log(clsSysMst.logLevel.LVMETHOD, "chgUpDownGrid", "グリッド上下入替え処理 クリック Start")

        Dim drv1 As DataRowView
        Dim drv2 As DataRowView
        Dim row1 As DataRow             'データテーブルロウ
        Dim row2 As DataRow             'データテーブルロウ
        Dim dView As DataView           'データビュー
        Dim dr1() As DataRow
        Dim dr2() As DataRow

        ' Both holders take values from the CONTROL_C01001MEN050F010 cell, and those values are
        ' later written into OPE_SERIAL_NO.
        Dim c01007_1 As Integer         '開始行での処方連番を退避
        Dim c01007_2 As Integer         '終了行での処方連番を退避

        Dim dgvRow1 As DataGridViewRow = Nothing
        Dim dgvRow2 As DataGridViewRow = Nothing
        drv1 = Nothing
        drv2 = Nothing
        row1 = Nothing
        row2 = Nothing
        dView = Nothing
        dr1 = Nothing
        dr2 = Nothing
        Try
            ' The glyph is set before reading the rows and set again after the sort below.
            dgv001MEN050F010.Columns(CONTROL_C01001MEN050F010).HeaderCell.SortGlyphDirection = SortOrder.Ascending
            dgvRow1 = dgv001MEN050F010.Rows(aRowIndex1)
            dgvRow2 = dgv001MEN050F010.Rows(aRowIndex2)
            ' DataBoundItem yields the DataRowView, and its Row is the DataRow that actually gets
            ' edited.
            drv1 = dgvRow1.DataBoundItem()      '行（手術情報格納）[13:dte020MEN050F010]
            drv2 = dgvRow2.DataBoundItem()      '行（手術情報格納）[13:dte020MEN050F010]
            row1 = drv1.Row()
            row2 = drv2.Row()

            ' Both values are read before any edit so the swap uses the originals; for example,
            ' serials 2 and 3 become 3 and 2.
            c01007_1 = CInt(dgv001MEN050F010.Rows(aRowIndex1).Cells(CONTROL_C01001MEN050F010).Value)
            c01007_2 = CInt(dgv001MEN050F010.Rows(aRowIndex2).Cells(CONTROL_C01001MEN050F010).Value)
            ''変更フラグ、処理区分の更新は不要(DataTable上は更新なので)
            '-----------------------------------------------------------------
            '(変更対象) 上行
            '-----------------------------------------------------------------
            row1.BeginEdit()
            ' Both rows are in edit mode before either value changes, so neither row commits a
            ' half-done swap.
            row2.BeginEdit()
            row1("OPE_SERIAL_NO") = c01007_2
            row2("OPE_SERIAL_NO") = c01007_1
            row1.EndEdit()
            row2.EndEdit()

            ' Re-sorting the default view on OPE_SERIAL_NO moves the two rows to their new
            ' positions, so aRowIndex1 and aRowIndex2 no longer point at the same data after this.
            dView = datMtiOpe.DefaultView
            '並びのカラムを選択
            dView.Sort = "OPE_SERIAL_NO"
            'カラムにソートマークを表示する
            dgv001MEN050F010.Columns(CONTROL_C01001MEN050F010).HeaderCell.SortGlyphDirection = SortOrder.Ascending
            ' Searches on the serial number that the first row now carries, and pNowSerialNo
            ' records the same value.
            srhSerialNo(c01007_2, False, True)
            pNowSerialNo = c01007_2

            ' Button faces are refreshed after the sort, when the rows are in their final order.
            cliMENCOMMON.dspUpDownButtonFace(dgv001MEN050F010, Me)

            '手術連番で検索（上行・下行）
            dr1 = datMtiOpeDoctor.Select("OPE_SERIAL_NO = " & CStr(c01007_1))
            dr2 = datMtiOpeDoctor.Select("OPE_SERIAL_NO = " & CStr(c01007_2))

            '-----------------------------------------------------------------
            '医師TBL上も入れ替え（上行）
            '-----------------------------------------------------------------
            '変更対象項目のみを入れ替える
            For Each row1 In dr1
                '手術連番を選択した行の値で更新する
                row1.BeginEdit()
                ' The row1 and row2 variables are reused here as loop variables over the doctor
                ' rows.
                row1("OPE_SERIAL_NO") = c01007_2
                row1.EndEdit()
            Next

            '-----------------------------------------------------------------
            '医師TBL上も入れ替え（下行）
            '-----------------------------------------------------------------
            For Each row2 In dr2
                '手術連番を選択した行の値で更新する
                row2.BeginEdit()
                ' Doctor rows of the second operation take the first row's original serial, which
                ' mirrors the operation-row swap.
                row2("OPE_SERIAL_NO") = c01007_1
                row2.EndEdit()

            Next
            ' The Finally block still runs after Exit Sub.
            Exit Sub
        Catch ex As Exception
            Throw

        Finally

            dgvRow1 = Nothing
            dgvRow2 = Nothing
            drv1 = Nothing
            drv2 = Nothing
            row1 = Nothing
            row2 = Nothing
            ' Assigning Nothing to an Integer sets it to 0.
            c01007_1 = Nothing
            c01007_2 = Nothing
            dView = Nothing
            dr1 = Nothing
            dr2 = Nothing
        End Try

    End Sub

    'ADD 2019/07/04 電子カルテ改善 ----- START -----
    ''' <summary>
    ''' 所要時間計算処理
    ''' </summary>
    Private Function calcRequiredTime() As String
        ' Typed as Nullable(Of DateTime) so the IIf branches below can carry an empty date.
        Dim nullDate As Nullable(Of DateTime) : nullDate = Nothing

        log(clsSysMst.logLevel.LVMETHOD, "calcRequiredTime", "所要時間計算処理 Start")

        ' Empty is the default result; chkRequiredTime reads it as "nothing to check".
        calcRequiredTime = String.Empty

        Try
            ' All four inputs are required; if any one is blank, no calculation is attempted.
            If String.IsNullOrEmpty(dte017MEN050F010.Text) OrElse msk018MEN050F010.IsNullOrEmpty OrElse _
                String.IsNullOrEmpty(dte020MEN050F010.Text) OrElse msk021MEN050F010.IsNullOrEmpty Then

                calcRequiredTime = String.Empty

            Else
                ' Inside this branch the blanks are already excluded, so each IIf always takes its
                ' value branch. The times are passed as HH:mm-formatted strings with mode eTime4.
                calcRequiredTime = cliMENCOMMON.calcDateTime(clsMENCOMMON.Enum_Mode.eTime4, _
                                                             IIf(String.IsNullOrEmpty(dte017MEN050F010.Text), nullDate, dte017MEN050F010.DateValue), _
                                                             IIf(String.IsNullOrEmpty(dte020MEN050F010.Text), nullDate, dte020MEN050F010.DateValue), _
                                                             IIf(msk018MEN050F010.IsNullOrEmpty, Nothing, String.Format("{0:HH:mm}", msk018MEN050F010.ValidateText)), _
                                                             IIf(msk021MEN050F010.IsNullOrEmpty, Nothing, String.Format("{0:HH:mm}", msk021MEN050F010.ValidateText)))
            End If

        Catch ex As Exception
            ' Exceptions from the calculation propagate unchanged.
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 術後日数計算処理
    ''' </summary>
    Private Function calcOpeAfterDay() As String
        ' Logs method entry only.
        log(clsSysMst.logLevel.LVMETHOD, "calcOpeAfterDay", "術後日数計算処理 Start")

        Try
            ' Uses HspRec.OUT_HSP_DT and the DateValue of dte020MEN050F010 and dte017MEN050F010,
            ' with no blank checks. chkOpeAfterDay treats any non-integer result as 0.
            calcOpeAfterDay = cliMENCOMMON.calcAfterOpeDays(HspRec.OUT_HSP_DT, _
                                                            dte020MEN050F010.DateValue, _
                                                            dte017MEN050F010.DateValue)

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 術前日数計算処理
    ''' </summary>
    Private Function calcOpeBeforeDay() As String
        ' Logs method entry only.
        log(clsSysMst.logLevel.LVMETHOD, "calcOpeBeforeDay", "術前日数計算処理 Start")

        Try
            ' Only HspRec.HSP_DT and dte017MEN050F010 feed the pre-operation day count.
            calcOpeBeforeDay = cliMENCOMMON.calcPreOpeDays(HspRec.HSP_DT, _
                                                           dte017MEN050F010.DateValue)

        Catch ex As Exception
            Throw

        End Try

    End Function

    ''' <summary>
    ''' 所要時間チェック処理
    ''' </summary>
    Private Function chkRequiredTime() As Boolean
        ' Logs method entry only.
        log(clsSysMst.logLevel.LVMETHOD, "chkRequiredTime", "所要時間チェック処理 Start")

        Dim reCalcTime As String

        Try
            ' Recalculated from the current controls each time, so it reflects the latest edits.
            reCalcTime = calcRequiredTime()

            ' When any date or time input is blank, the check passes without prompting.
            If String.IsNullOrEmpty(reCalcTime) Then
                Return True
            Else
                ' Colons are stripped from the displayed time before comparing; for example,
                ' "01:30" is compared as "0130".
                If Replace(msk023MEN050F010.Text, ":", String.Empty) <> reCalcTime Then

                    ' Yes overwrites the field with the recalculated value, No keeps the user's
                    ' value, and only Cancel returns False so the caller can stop.
                    Select Case confMsg("Q0005", MessageBoxButtons.YesNoCancel, New String() {"所要時間が変更されています。再計算", Nothing})
                        Case MsgBoxResult.Yes
                            msk023MEN050F010.Text = reCalcTime
                            Return True
                        Case MsgBoxResult.No
                            Return True
                        Case MsgBoxResult.Cancel
                            Return False
                    End Select

                End If

                ' Reached when the values match or the dialog returns anything other than Yes, No
                ' or Cancel.
                Return True
            End If

        Catch ex As Exception
            Throw

        Finally
            reCalcTime = Nothing

        End Try

    End Function

    ''' <summary>
    ''' 術後日数チェック処理
    ''' </summary>
    Private Function chkOpeAfterDay() As Boolean
        ' Logs method entry only.
        log(clsSysMst.logLevel.LVMETHOD, "chkOpeAfterDay", "術後日数チェック処理 Start")

        Dim chkData As Integer
        Dim reCalcDay As Integer
        Dim reCalcVal As String

        Try
            ' With nothing selected in cmb003MEN050F010, the check is skipped and passes.
            If cmb003MEN050F010.SelectedRowValue Is Nothing Then Return True

            ' The check runs only when the selected row's FIXED_CD2 is 1; the string is compared
            ' to 1 by loose conversion.
            If cmb003MEN050F010.SelectedRowValue("FIXED_CD2").ToString = 1 Then
                reCalcVal = calcOpeAfterDay()

                'チェック用変数に、警告が上がる項目を格納する
                If Not Integer.TryParse(num055MEN050F010.Text, chkData) Then chkData = 0
                ' An unparsable result also counts as 0, so a blank field against an empty result
                ' gives 0 = 0 and no prompt. A field of "5" against a result of "7" does prompt.
                If Not Integer.TryParse(reCalcVal, reCalcDay) Then reCalcDay = 0 'ChangeMod2019_037

                If chkData <> reCalcDay Then

                    Select Case confMsg("Q0005", MessageBoxButtons.YesNoCancel, New String() {"術後日数が変更されています。再計算", Nothing})
                        Case MsgBoxResult.Yes
                            ' The raw result string is written back, not the parsed integer.
                            num055MEN050F010.Text = reCalcVal
                            Return True
                        Case MsgBoxResult.No
                            Return True
                        Case MsgBoxResult.Cancel
                            Return False
                    End Select

                End If

            End If

            ' Also the outcome when FIXED_CD2 is not 1.
            Return True

        Catch ex As Exception
            Throw

        Finally
            reCalcVal = Nothing
            chkData = Nothing
            reCalcDay = Nothing

        End Try

    End Function

    ''' <summary>
    ''' 術前日数チェック処理
    ''' </summary>
    Private Function chkOpeBeforeDay() As Boolean
        ' Logs method entry only.
        log(clsSysMst.logLevel.LVMETHOD, "chkOpeBeforeDay", "術前日数チェック処理 Start")

        Dim chkData As Integer
        Dim reCalcDay As Integer
        Dim reCalcVal As String

        Try
            ' Same gate as chkOpeAfterDay: nothing selected means pass.
            If cmb003MEN050F010.SelectedRowValue Is Nothing Then Return True

            If cmb003MEN050F010.SelectedRowValue("FIXED_CD2").ToString = 1 Then
                reCalcVal = calcOpeBeforeDay()

                'チェック用変数に、警告が上がる項目を格納する
                If Not Integer.TryParse(num053MEN050F010.Text, chkData) Then chkData = 0
                If Not Integer.TryParse(reCalcVal, reCalcDay) Then reCalcDay = 0 'ChangeMod2019_037

                ' The prompt appears only when the parsed values differ; "03" and "3" both parse
                ' to 3 and count as equal.
                If chkData <> reCalcDay Then

                    Select Case confMsg("Q0005", MessageBoxButtons.YesNoCancel, New String() {"術前日数が変更されています。再計算", Nothing})
                        Case MsgBoxResult.Yes
                            ' Yes writes the unparsed result string into the field.
                            num053MEN050F010.Text = reCalcVal
                            Return True
                        Case MsgBoxResult.No
                            Return True
                        Case MsgBoxResult.Cancel
                            Return False
                    End Select

                End If

            End If

            ' Also the outcome when FIXED_CD2 is not 1 or the values match.
            Return True

        Catch ex As Exception
            Throw

        Finally
            reCalcVal = Nothing
            chkData = Nothing
            reCalcDay = Nothing

        End Try

    End Function
    'ADD 2019/07/04 電子カルテ改善 ------ END ------
#End Region

End Class
