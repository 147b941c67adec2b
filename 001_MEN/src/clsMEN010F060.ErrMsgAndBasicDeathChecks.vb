' Validates imported patient records and turns each problem found into a row of the error table
' `_dtErrMsg` and an entry in the form's error list. The three public check functions each walk an
' `ArrayList` of record objects and group their checks into numbered blocks, one per checkbox in
' the optional `rChkBOX` array. They return an `ArrayList` holding the error count per block, or
' `Nothing` for a block whose checkbox is unchecked. Every error goes through `AddErrMsgTable`,
' which bumps both the caller's running serial (`rErrAllCnt`, shared across calls because it is
' passed `ByRef` throughout) and the block's count.
Option Strict On
Option Explicit On

Imports System.Data.SqlClient
Imports XCM.clsCom
Imports XCM.clsComFileString
Imports XCM.clsComSubDlg
Imports MRP.clsMRPComFunc
Imports MRP.clsMRPCom
Imports BCP.clsBCPConst
Imports BCP.clsBCPCom
Imports BCP.clsBCPCtl
Imports BCP.clsBCPFld
Imports BCP.clsBCPFile
Imports XSP.clsSPMEN
Imports XMS.clsMSCCOM
Imports XMS.clsMSGUIDXMLFile
Imports XMS.clsComFileString

Partial Public NotInheritable Class clsMEN010F060
    Implements IDisposable

    '------------------------------------------------------------------------------------------------------
    ' Message：エラーレコード作成
    ' Parameter： ByRef aSerialNo As Integer
    '　　　　　　　　   aHspHistoryNo As Integer?
    '                  aChNo As Integer?
    '                  aRenban As Int64
    '                  aMsgNo As String
    '                  aMsg1 As String
    '　　　　　　　　   aMsg2 As String
    '                  aRowCnt As Integer
    '                  ByRef aCnt As Integer
    '                  ByRef fbase As MEN000F010
    '                  aMsgParam1 As String
    '                  aMsgParam2 As String
    ' Output： 
    ' Comments: 
    '------------------------------------------------------------------------------------------------------
    Private Sub AddErrMsgTable(ByRef aSerialNo As Integer _
                                    , aHspHistoryNo As Integer? _
                                    , aChNo As Integer? _
                                    , aRenban As Long _
                                    , aMsgNo As String _
                                    , aMsg1 As String _
                                    , aMsg2 As String _
                                    , aRowCnt As Integer _
                                    , ByRef aCnt As Integer _
                                    , ByRef fbase As MEN000F010 _
                                    , Optional aMsgParam1 As String = "" _
                                    , Optional aMsgParam2 As String = "")

        ' Three-slot parameter array, because the message lookup and `addErrList` take an array
        ' rather than the two optional strings; the third slot is always empty.
        Dim WW_MsgParm() As String = Nothing
        Dim row As System.Data.DataRow = Nothing

        Try
            ' `aSerialNo` is the caller's `rErrAllCnt` passed by reference, so the serial runs on
            ' across rows and across check functions: if it enters as 5 and two errors are added,
            ' the rows get serials 6 and 7 and the caller sees 7.
            aSerialNo = aSerialNo + 1
            ' `aCnt` is the per-block counter the check function loaded from its result list;
            ' incrementing it here is how that block's count grows.
            aCnt = aCnt + 1

            ReDim WW_MsgParm(2)
            WW_MsgParm(0) = aMsgParam1
            WW_MsgParm(1) = aMsgParam2
            WW_MsgParm(2) = ""
            ' The error is reported to the form first, with an empty control argument and `aMsg1`
            ' as the item name, so the form's list and the table row describe the same error.
            fbase.addErrList(aMsgNo, "", aMsg1, WW_MsgParm)

            ' The row is filled between `BeginEdit` and `EndEdit` and only then added, so
            ' `_dtErrMsg` never holds a half-filled row.
            row = _dtErrMsg.NewRow()
            row.BeginEdit()
            ' The local machine name is stored on each row together with the patient number taken
            ' from the form.
            row(KEY_HOST_NM) = My.Computer.Name
            row(KEY_SERIALNO) = aSerialNo
            row(KEY_PATIENTNO) = fbase.PatientNo
            row(KEY_HSP_HISTORYNO) = aHspHistoryNo
            row(KEY_CHNO) = aChNo
            row(KEY_INF_SERIALNO) = aRenban
            row(KEY_ERRCD) = aMsgNo
            ' The stored text is the resolved message with its CRLF line breaks stripped, followed
            ' by the item name in full-width parentheses, e.g. message for E0001 then `（氏名）`.
            row(KEY_ERR_MESSAGE1) = Replace(ctlMsg.getMessage(aMsgNo, WW_MsgParm), vbCrLf, String.Empty) & "（" & aMsg1 & "）"
            row(KEY_ERR_ROWNO) = aRowCnt

            ' `aRenban` selects the info-name constant: the callers here pass 1, 2 or 3 (basic,
            ' outside death, inside death), which pick `CONST_INFO_NM_01` to `_03`.
            Select Case aRenban
                Case 1
                    row(KEY_INF_NAME) = CONST_INFO_NM_01
                Case 2
                    row(KEY_INF_NAME) = CONST_INFO_NM_02
                Case 3
                    row(KEY_INF_NAME) = CONST_INFO_NM_03
                Case 4
                    row(KEY_INF_NAME) = CONST_INFO_NM_04
                Case 5
                    row(KEY_INF_NAME) = CONST_INFO_NM_05
                Case 6
                    row(KEY_INF_NAME) = CONST_INFO_NM_06
                Case 7
                    row(KEY_INF_NAME) = CONST_INFO_NM_07
                Case 8
                    row(KEY_INF_NAME) = CONST_INFO_NM_08
                Case 9
                    row(KEY_INF_NAME) = CONST_INFO_NM_09
                Case 10
                    row(KEY_INF_NAME) = CONST_INFO_NM_10
                Case 11
                    row(KEY_INF_NAME) = CONST_INFO_NM_11
                Case 12
                    row(KEY_INF_NAME) = CONST_INFO_NM_12
                Case 13
                    row(KEY_INF_NAME) = CONST_INFO_NM_13
                Case 14
                    row(KEY_INF_NAME) = CONST_INFO_NM_14
                Case 15
                    row(KEY_INF_NAME) = CONST_INFO_NM_15
                Case Else
                    ' Any value outside 1 to 15 leaves the info name as `DBNull` rather than
                    ' failing.
                    row(KEY_INF_NAME) = System.DBNull.Value
            End Select

            row.EndEdit()
            ' The row joins the table only after every column is set; if anything above throws, no
            ' row is added, though the form's error list and both counters have already been
            ' updated.
            _dtErrMsg.Rows.Add(row)

        Catch ex As Exception
            ' Errors are rethrown unchanged so the calling check function, and in turn its caller,
            ' sees the original exception.
            Throw
        Finally
            row = Nothing
        End Try
        
    End Sub

    ''' <summary>
    ''' Variant of `AddErrMsgTable` for callers that identify the item by tab index and control: the
    ''' control is resolved through this class's default indexer `Me(aControlId)`, and the message
    ''' parameters are passed through as given instead of being packed into a three-slot array.
    ''' </summary>
    Private Sub AddErrMsgTable2(ByRef aSerialNo As Integer _
                                         , aHspHistoryNo As Integer? _
                                         , aChNo As Integer? _
                                         , aRenban As Integer? _
                                         , aRowCnt As Integer _
                                         , ByRef aCnt As Integer _
                                         , ByRef fbase As MEN000F010 _
                                         , aTabIndex As Integer _
                                         , aControlId As Enum_Control_ID _
                                         , aKName As String _
                                         , aMsgNo As String _
                                         , ParamArray aPrm() As String)

        Dim row As System.Data.DataRow = Nothing

        Try
            aSerialNo = aSerialNo + 1
            aCnt = aCnt + 1
            ' Unlike `AddErrMsgTable`, the form receives the resolved control, so that entry is
            ' tied to a control.
            fbase.addErrList(aMsgNo, Me(aControlId), aKName, aPrm)

            row = _dtErrMsg.NewRow()
            row.BeginEdit()
            row(KEY_HOST_NM) = My.Computer.Name
            row(KEY_SERIALNO) = aSerialNo
            row(KEY_PATIENTNO) = fbase.PatientNo
            row(KEY_HSP_HISTORYNO) = aHspHistoryNo
            row(KEY_CHNO) = aChNo
            ' Here the info serial is the nullable `aRenban`, while the info name below is chosen
            ' from `aTabIndex`, so the two can differ.
            row(KEY_INF_SERIALNO) = aRenban
            row(KEY_ERRCD) = aMsgNo
            ' Message parameters come straight from the `ParamArray`; with no extra arguments the
            ' array is empty and `getMessage` receives an empty array.
            row(KEY_ERR_MESSAGE1) = Replace(ctlMsg.getMessage(aMsgNo, aPrm), vbCrLf, String.Empty) & "（" & aKName & "）"
            row(KEY_ERR_ROWNO) = aRowCnt

            ' Same 1 to 15 mapping as in `AddErrMsgTable`, keyed on the tab index; other values
            ' store `DBNull`.
            Select Case aTabIndex
                Case 1
                    row(KEY_INF_NAME) = CONST_INFO_NM_01
                Case 2
                    row(KEY_INF_NAME) = CONST_INFO_NM_02
                Case 3
                    row(KEY_INF_NAME) = CONST_INFO_NM_03
                Case 4
                    row(KEY_INF_NAME) = CONST_INFO_NM_04
                Case 5
                    row(KEY_INF_NAME) = CONST_INFO_NM_05
                Case 6
                    row(KEY_INF_NAME) = CONST_INFO_NM_06
                Case 7
                    row(KEY_INF_NAME) = CONST_INFO_NM_07
                Case 8
                    row(KEY_INF_NAME) = CONST_INFO_NM_08
                Case 9
                    row(KEY_INF_NAME) = CONST_INFO_NM_09
                Case 10
                    row(KEY_INF_NAME) = CONST_INFO_NM_10
                Case 11
                    row(KEY_INF_NAME) = CONST_INFO_NM_11
                Case 12
                    row(KEY_INF_NAME) = CONST_INFO_NM_12
                Case 13
                    row(KEY_INF_NAME) = CONST_INFO_NM_13
                Case 14
                    row(KEY_INF_NAME) = CONST_INFO_NM_14
                Case 15
                    row(KEY_INF_NAME) = CONST_INFO_NM_15
                Case Else
                    row(KEY_INF_NAME) = System.DBNull.Value
            End Select

            row.EndEdit()
            _dtErrMsg.Rows.Add(row)

        Catch ex As Exception
            Throw
        Finally
            row = Nothing
        End Try
    End Sub

    '------------------------------------------------------------------------------------------------------
    ' Message：基本情報データチェック
    ' Parameter：aryTable As System.Collections.ArrayList
    '            ByRef fbase As MEN000F010
    '            ByRef rErrAllCnt As Integer ＝ 0
    '            ByVal rChkBOX() As System.Windows.Forms.CheckBox = Nothing
    ' Return: System.Collections.ArrayList
    ' Comments: 
    '------------------------------------------------------------------------------------------------------
    Public Function chkBasicInfo(ByVal aryTable As System.Collections.ArrayList _
                                , ByRef fbase As MEN000F010 _
                                , Optional ByRef rErrAllCnt As Integer = 0 _
                                , Optional ByVal rChkBOX() As System.Windows.Forms.CheckBox = Nothing) As System.Collections.ArrayList

        ' Result list: element i is the error count of check block i across all rows, or `Nothing`
        ' when checkbox i is unchecked.
        Dim av_ret As System.Collections.ArrayList = Nothing
        Dim iRow As Integer = 0
        Dim iErrCount As Integer = 0
        Dim bErrFlg As Boolean
        Dim Cnt As Integer = 0

        Try
            av_ret = New System.Collections.ArrayList
            Cnt = 0
            '固定長の行数分繰り返す
            While Cnt <= 2
                ' Seeds three zero counts, one per check block (indices 0 to 2); `rChkBOX`, when
                ' given, must have at least three elements.
                av_ret.Add(0)
                Cnt += 1
            End While

            ' Each element of `aryTable` is cast to `datBasicInfo`; `iRow` is the 1-based position
            ' recorded as the error row number.
            For Each datBase As datBasicInfo In aryTable
                iRow += 1
                ' A `Nothing` checkbox array means every block runs; otherwise block 0 runs only
                ' when its checkbox is checked.
                If rChkBOX Is Nothing OrElse rChkBOX(0).Checked Then
                    ' The block's count is loaded into `iErrCount`, increased by reference in
                    ' `AddErrMsgTable`, and written back below, so counts add up over rows: row 1
                    ' missing name and kana gives 2, and row 2 missing birth date makes it 3.
                    iErrCount = CInt(av_ret(0))
                    ' 氏名
                    If String.IsNullOrEmpty(datBase.PATIENT_NM) Then
                        AddErrMsgTable(rErrAllCnt, Nothing, Nothing, 1, "E0001", "氏名", "", iRow, iErrCount, fbase, "", "")
                    End If
                    ' 氏名カナ
                    If String.IsNullOrEmpty(datBase.PATIENT_KNM) Then
                        AddErrMsgTable(rErrAllCnt, Nothing, Nothing, 1, "E0001", "氏名カナ", "", iRow, iErrCount, fbase, "", "")
                    End If
                    ' 性別
                    If String.IsNullOrEmpty(datBase.GENDER_CD) Then
                        AddErrMsgTable(rErrAllCnt, Nothing, Nothing, 1, "E0001", "性別", "", iRow, iErrCount, fbase, "", "")
                    End If
                    ' 誕生日
                    If Not IsDateEx(datBase.BIRTH_DT) Then
                        AddErrMsgTable(rErrAllCnt, Nothing, Nothing, 1, "E0001", "生年月日", "", iRow, iErrCount, fbase, "", "")
                    End If
                    ' Writing back is required; without it the increments made through `iErrCount`
                    ' would be lost at the next row.
                    av_ret(0) = iErrCount 'エラー件数更新
                Else
                    ' An unchecked block is reported as `Nothing`, not 0, so the caller can tell
                    ' "not checked" from "no errors".
                    av_ret(0) = Nothing
                End If
                ' Start 03010 #19
                '性別コードチェック
                If rChkBOX Is Nothing OrElse rChkBOX(1).Checked Then
                    iErrCount = CInt(av_ret(1))
                    ' Reads as: code present AND name empty, i.e. a gender code that resolved to
                    ' no master name raises E0015; an empty code is left to block 0.
                    If Not (String.IsNullOrEmpty(datBase.GENDER_CD) OrElse (Not String.IsNullOrEmpty(datBase.GENDER_NM))) Then
                        AddErrMsgTable(rErrAllCnt, Nothing, Nothing, 1, "E0015", "性別コード", "", iRow, iErrCount, fbase, "マスタに性別コード", "")
                    End If
                    av_ret(1) = iErrCount 'エラー件数更新
                Else
                    av_ret(1) = Nothing
                End If
                ' End 03010 #19
                ' Issue No.03002 条件チェック【最終退院日と退院日】 Start
                If rChkBOX Is Nothing OrElse rChkBOX(2).Checked Then
                    ' Discharge date and last discharge date must agree: both missing is accepted,
                    ' exactly one present is E0032, and both present but different is E0032.
                    iErrCount = CInt(av_ret(2))
                    bErrFlg = True
                    ' `Select Case` on True runs the first case whose expression is True, so the
                    ' order of the cases matters.
                    Select Case bErrFlg
                        Case Not IsDateEx(datBase.OUT_HSP_DT) AndAlso Not IsDateEx(datBase.LASTLEFTHSP_DT)
                            ' 両方に値なし
                        Case IsDateEx(datBase.OUT_HSP_DT) Xor IsDateEx(datBase.LASTLEFTHSP_DT)
                            ' 片方に値なし
                            AddErrMsgTable(rErrAllCnt, Nothing, Nothing, 1, "E0032", "最終退院日", "", iRow, iErrCount, fbase, "最終退院日と退院日が", "")
                        ' Reached only when neither earlier case matched, which means `IsDateEx`
                        ' accepted both dates, so both `.Value` reads follow that check.
                        Case Not (datBase.OUT_HSP_DT.Value = datBase.LASTLEFTHSP_DT.Value)
                            ' 日にち異なる
                            AddErrMsgTable(rErrAllCnt, Nothing, Nothing, 1, "E0032", "最終退院日", "", iRow, iErrCount, fbase, "最終退院日と退院日が", "")
                    End Select
                    av_ret(2) = iErrCount 'エラー件数更新
                Else
                    av_ret(2) = Nothing
                End If
                ' Issue No.03002 条件チェック【最終退院日と退院日】 End

            Next

        Catch ex As Exception
            Throw
        Finally
            iRow = 0
            iErrCount = 0
        End Try

        ' With an empty `aryTable` the list still holds three zeros, or `Nothing` for unchecked
        ' blocks.
        Return av_ret
    End Function


    '------------------------------------------------------------------------------------------------------
    ' Message：死亡情報（院外）データチェック
    ' Parameter：aryTable As System.Collections.ArrayList
    '            ByRef fbase As MEN000F010
    '            ByRef rErrAllCnt As Integer ＝ 0
    '            ByVal rChkBOX() As System.Windows.Forms.CheckBox = Nothing
    ' Return: System.Collections.ArrayList
    ' Comments:
    '------------------------------------------------------------------------------------------------------
    Public Function chkDeathOutsideInfo(ByVal aryTable As System.Collections.ArrayList _
                                        , ByRef fbase As MEN000F010 _
                                        , Optional ByRef rErrAllCnt As Integer = 0 _
                                        , Optional ByVal rChkBOX() As System.Windows.Forms.CheckBox = Nothing) As System.Collections.ArrayList

        ' Same three-block result layout as `chkBasicInfo`; errors are tagged with info serial 2.
        Dim av_ret As System.Collections.ArrayList = Nothing
        Dim iRow As Integer = 0
        Dim iErrCount As Integer = 0
        Dim Cnt As Integer = 0

        Try
            av_ret = New System.Collections.ArrayList
            Cnt = 0
            '固定長の行数分繰り返す
            While Cnt <= 2
                av_ret.Add(0)
                Cnt += 1
            End While

            ' Each element is cast to `datDeathInfo`; block 0 requires a death date, block 1
            ' compares it with the birth date and block 2 compares it with the discharge date.
            For Each datDeath As datDeathInfo In aryTable
                iRow += 1
                If rChkBOX Is Nothing OrElse rChkBOX(0).Checked Then
                    iErrCount = CInt(av_ret(0))
                    '死亡日
                    If Not IsDateEx(datDeath.DEATH_DT) Then
                        AddErrMsgTable(rErrAllCnt, Nothing, Nothing, 2, "E0001", "死亡日", "", iRow, iErrCount, fbase, "", "")
                    End If
                    av_ret(0) = iErrCount 'エラー件数更新
                Else
                    av_ret(0) = Nothing
                End If
                '生年月日と死亡日
                If rChkBOX Is Nothing OrElse rChkBOX(1).Checked Then
                    iErrCount = CInt(av_ret(1))
                    ' The date comparison runs only when both dates pass `IsDateEx`; a missing
                    ' death date is counted only by block 0, so it is not reported twice.
                    If IsDateEx(datDeath.BIRTH_DT) AndAlso IsDateEx(datDeath.DEATH_DT) Then
                        '生年月日と死亡日
                        If datDeath.BIRTH_DT.Value > datDeath.DEATH_DT.Value Then
                            ' Birth date later than death date is E0031; equal dates pass.
                            AddErrMsgTable(rErrAllCnt, Nothing, Nothing, 2, "E0031", "死亡日", "", iRow, iErrCount, fbase, "死亡日", "生年月日より過去の日付")
                        End If
                    End If
                    av_ret(1) = iErrCount 'エラー件数更新
                Else
                    av_ret(1) = Nothing
                End If

                '退院日と死亡日
                If rChkBOX Is Nothing OrElse rChkBOX(2).Checked Then
                    iErrCount = CInt(av_ret(2))
                    ' As in block 1, the comparison is skipped unless both dates are valid.
                    If IsDateEx(datDeath.OUT_HSP_DT) AndAlso IsDateEx(datDeath.DEATH_DT) Then
                        '退院日と死亡日
                        If datDeath.OUT_HSP_DT.Value < datDeath.DEATH_DT.Value Then
                            ' A death date after the discharge date is E0031: discharge on the
                            ' 10th with death on the 12th is an error, and death on the 10th
                            ' passes.
                            AddErrMsgTable(rErrAllCnt, Nothing, Nothing, 2, "E0031", "死亡日", "", iRow, iErrCount, fbase, "死亡日", "退院日より未来の日付")
                        End If
                    End If
                    av_ret(2) = iErrCount 'エラー件数更新
                Else
                    av_ret(2) = Nothing
                End If

            Next

        Catch ex As Exception
            Throw
        Finally
            iRow = 0
            iErrCount = 0
        End Try

        Return av_ret
    End Function

    '------------------------------------------------------------------------------------------------------
    ' Message：死亡情報（院内）データチェック
    ' Parameter：aryTable As System.Collections.ArrayList
    '            ByRef fbase As MEN000F010
    '            ByRef rErrAllCnt As Integer ＝ 0
    '            ByVal rChkBOX() As System.Windows.Forms.CheckBox = Nothing
    ' Return: System.Collections.ArrayList
    ' Comments:
    '------------------------------------------------------------------------------------------------------
    Public Function chkDeathInsideInfo(ByVal aryTable As System.Collections.ArrayList _
                                       , ByRef fbase As MEN000F010 _
                                       , Optional ByRef rErrAllCnt As Integer = 0 _
                                       , Optional ByVal rChkBOX() As System.Windows.Forms.CheckBox = Nothing) As System.Collections.ArrayList

        ' Four check blocks here, so the result list and any `rChkBOX` array need four elements;
        ' errors are tagged with info serial 3.
        Dim av_ret As System.Collections.ArrayList = Nothing
        Dim iRow As Integer = 0
        Dim iErrCount As Integer = 0
        Dim Cnt As Integer = 0
        Dim sysCom As XSP.clsCom = Nothing
        Dim comMEN As clsMENCOMMON = Nothing
        Dim iAge As Integer = 0
        Dim iMonthAge As Integer = 0
        Dim iDayAge As Integer = 0

        Try
            av_ret = New System.Collections.ArrayList
            comMEN = New clsMENCOMMON

            sysCom = New XSP.clsCom
            Cnt = 0

            '固定長の行数分繰り返す
            While Cnt <= 3
                ' `Cnt` runs 0 to 3, seeding four zero counts.
                av_ret.Add(0)
                Cnt += 1
            End While

            For Each datInside As datDeathInfo In aryTable
                iRow += 1
                If rChkBOX Is Nothing OrElse rChkBOX(0).Checked Then
                    iErrCount = CInt(av_ret(0))
                    '死亡日
                    If Not IsDateEx(datInside.DEATH_DT) Then
                        AddErrMsgTable(rErrAllCnt, Nothing, Nothing, 3, "E0001", "死亡日", "", iRow, iErrCount, fbase, "", "")
                    End If
                    av_ret(0) = iErrCount 'エラー件数更新
                Else
                    av_ret(0) = Nothing
                End If
                '死亡区分・術後死亡区分チェック
                If rChkBOX Is Nothing OrElse rChkBOX(1).Checked Then
                    iErrCount = CInt(av_ret(1))
                    ' Same rule as the gender check: a death-category code with no resolved master
                    ' name is E0015, and an empty code passes.
                    If Not (String.IsNullOrEmpty(datInside.DEATH_DIV) OrElse Not String.IsNullOrEmpty(datInside.DEATH_DIV_NM)) Then
                        AddErrMsgTable(rErrAllCnt, Nothing, Nothing, 3, "E0015", "死亡区分コード", "", iRow, iErrCount, fbase, "マスタに死亡区分コード", "")
                    End If
                    ' The post-operative death category is checked the same way and adds to the
                    ' same block 1 count, so one row can add 2 to it.
                    If Not (String.IsNullOrEmpty(datInside.AFTER_OPE_DEATH_DIV) OrElse Not String.IsNullOrEmpty(datInside.AFTER_OPE_DEATH_DIV_NM)) Then
                        AddErrMsgTable(rErrAllCnt, Nothing, Nothing, 3, "E0015", "術後死亡区分コード", "", iRow, iErrCount, fbase, "マスタに術後死亡区分コード", "")
                    End If
                    ' Block 1's count now includes both category checks.
                    av_ret(1) = iErrCount 'エラー件数更新
                Else
                    av_ret(1) = Nothing
                End If
                '退院日と死亡日
                If rChkBOX Is Nothing OrElse rChkBOX(2).Checked Then
                    iErrCount = CInt(av_ret(2))
                    If IsDateEx(datInside.OUT_HSP_DT) AndAlso IsDateEx(datInside.DEATH_DT) Then
                        '退院日と死亡日
                        If datInside.OUT_HSP_DT.Value < datInside.DEATH_DT.Value Then
                            AddErrMsgTable(rErrAllCnt, Nothing, Nothing, 3, "E0031", "死亡日", "", iRow, iErrCount, fbase, "死亡日", "退院日より未来の日付")
                        End If
                    End If
                    av_ret(2) = iErrCount 'エラー件数更新
                Else
                    av_ret(2) = Nothing
                End If
                '死亡時年齢
                If rChkBOX Is Nothing OrElse rChkBOX(3).Checked Then
                    ' Block 3 recomputes the age at death from the birth and death dates and
                    ' compares it with the stored values.
                    iErrCount = CInt(av_ret(3))
                    ' Both dates must pass `IsDateEx`; otherwise the stored ages are not checked
                    ' and the shared `iAge`, `iMonthAge` and `iDayAge` values from an earlier row
                    ' are not used.
                    If IsDateEx(datInside.BIRTH_DT) AndAlso IsDateEx(datInside.DEATH_DT) Then
                        '死亡時年齢
                        Call sysCom.setCalcNenGetuNiti(datInside.BIRTH_DT.Value, datInside.DEATH_DT.Value, iAge, iMonthAge, iDayAge)
                        '死亡時年齢チェック
                        If datInside.DEATH_AGE <> iAge Then
                            ' Years, months and days are compared separately, each with its own
                            ' E0032 entry, so one row can add up to three errors to block 3.
                            AddErrMsgTable(rErrAllCnt, Nothing, Nothing, 3, "E0032", "死亡時年齢", "", iRow, iErrCount, fbase, "死亡時年齢が", "")
                        End If

                        '死亡時月齢チェック
                        If datInside.DEATH_MONTH_AGE <> iMonthAge Then
                            AddErrMsgTable(rErrAllCnt, Nothing, Nothing, 3, "E0032", "死亡時月齢", "", iRow, iErrCount, fbase, "死亡時月齢が", "")
                        End If

                        '死亡時日齢チェック
                        If datInside.DEATH_DAY_AGE <> iDayAge Then
                            AddErrMsgTable(rErrAllCnt, Nothing, Nothing, 3, "E0032", "死亡時日齢", "", iRow, iErrCount, fbase, "死亡時日齢が", "")
                        End If
                    End If
                    ' Block 3's running count is written back like the others.
                    av_ret(3) = iErrCount 'エラー件数更新
                Else
                    av_ret(3) = Nothing
                End If
            Next
        Catch ex As Exception
            Throw
        Finally
            iRow = 0
            iErrCount = 0
            comMEN = Nothing
            sysCom = Nothing
            iAge = 0
            iMonthAge = 0
            iDayAge = 0
        End Try

        ' On an empty `aryTable` the result holds four zeros, or `Nothing` for each unchecked
        ' block.
        Return av_ret
    End Function

End Class
