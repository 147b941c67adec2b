' Validates imported intensive-care stay records one row at a time and returns an ArrayList of
' four error counts, one for each check group: entry date, master-code lookups, date ranges, and
' computed ages and durations. Each group is gated by the matching element of rChkBOX. Groups 0
' and 2 also run when no checkbox array is passed. Groups 1 and 3 run only when the array is
' passed and that box is checked. Every failure is reported through AddErrMsgTable2 with the row
' number, record keys, control id and message code. The group's running count in arr is loaded
' into errCnt before its checks and stored back afterwards, so the count carries from row to row.
Option Strict On
Option Explicit On

Imports System.Globalization
Imports XCM
Imports XSP
Imports BCP
Imports Microsoft.VisualBasic.CompilerServices
Imports Microsoft.VisualBasic

Partial Public NotInheritable Class clsMEN010F060
    Implements IDisposable

    ''' <summary>
    ''' 集中治療取込
    ''' </summary>
    Public Function chkEmergencyInfo(ByVal aryTable As System.Collections.ArrayList, _
                           ByRef fbase As MEN000F010, _
                           Optional ByRef rErrAllCnt As Integer = 0, _
                           Optional ByVal rChkBOX() As CheckBox = Nothing) As ArrayList

        ' Result slots 0 to 3 hold one count per check group. A disabled group's slot is set to
        ' Nothing on each row. With an empty aryTable the loop never runs, so all four slots stay
        ' 0 whatever the checkboxes say.
        Dim arr As ArrayList
        Dim clsCom As clsCom
        Dim clsMENCOMMON As clsMENCOMMON
        Dim strTMP As String
        Dim intAge As Integer
        Dim intMonthAge As Integer
        Dim intDayAge As Integer
        Dim dtmIN As DateTime = Nothing
        Dim dtmOut As DateTime = Nothing
        Dim strStrDt As String
        Dim intRow As Integer = 0
        Dim errCnt As Integer = 0
        Try

            arr = New ArrayList
            clsMENCOMMON = New clsMENCOMMON
            clsCom = New XSP.clsCom

            ' errCnt serves here only as the loop counter that seeds four zero slots. Inside the
            ' row loop it is reused as the per-group error count.
            For errCnt = 0 To 3
                arr.Add(0)
            Next
            ' Each element must be a datEmergencyInfo or the loop throws. intRow is 1-based and is
            ' passed to every error message as the row number.
            For Each obj As datEmergencyInfo In aryTable
                intRow += 1
                '入退室
                If rChkBOX Is Nothing OrElse rChkBOX(0).Checked = True Then
                    errCnt = CInt(arr(0))
                    '入室日
                    If Not IsDateEx(obj.ENTERING_DT) Then
                        AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.ENTERING_DT, "入室日", "E0001")
                    End If
                    arr(0) = errCnt
                Else
                    arr(0) = Nothing
                End If
                '相関
                If rChkBOX IsNot Nothing AndAlso rChkBOX(1).Checked = True Then
                    errCnt = CInt(arr(1))
                    '入法コードがマスタにない場合
                    If String.IsNullOrEmpty(obj.IN_METHOD_CD) = False AndAlso String.IsNullOrEmpty(obj.IN_METHOD_NM) Then
                        AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.IN_METHOD, "入法コード", "E0015", New String() {"マスタに入法コード", Nothing})
                    End If
                    '出法コードがマスタにない場合
                    If String.IsNullOrEmpty(obj.OUT_METHOD_CD) = False AndAlso String.IsNullOrEmpty(obj.OUT_METHOD_NM) Then
                        AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.OUT_METHOD, "出法コード", "E0015", New String() {"マスタに出法コード", Nothing})
                    End If
                    '重症区分
                    If String.IsNullOrEmpty(obj.SEVERE_CD) = False AndAlso String.IsNullOrEmpty(obj.SEVERE_DIV_NM) Then
                        AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.SEVERE_CD, "重症区分コード", "E0015", New String() {"マスタに重症区分コード", Nothing})
                    End If
                    arr(1) = errCnt
                Else
                    arr(1) = Nothing
                End If
                '入室日、退室日時チェック
                If rChkBOX Is Nothing OrElse rChkBOX(2).Checked = True Then
                    errCnt = CInt(arr(2))
                    ' The order check runs only when both dates are valid. If either time is
                    ' missing, only the dates are compared, so leaving on the same day as entering
                    ' passes.
                    If IsDateEx(obj.ENTERING_DT) AndAlso IsDateEx(obj.LEAVING_DT) Then
                        If String.IsNullOrEmpty(obj.ENTERING_TIME) OrElse String.IsNullOrEmpty(obj.LEAVING_TIME) Then
                            If obj.LEAVING_DT.Value < obj.ENTERING_DT.Value Then
                                '入室日・退出日エラー
                                AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.ENTERING_DT, "入室日・退出日", "E0006", New String() {"入室日と退出日", Nothing})
                            End If
                        Else
                            ' Both times must be in "HH:mm" form. Any other text makes ParseExact
                            ' throw, and the exception is rethrown by the Catch below. Example:
                            ' same day, entering 10:30 and leaving 09:00 gives dtmIN later than
                            ' dtmOut, so E0031 is raised on the entering-time control.
                            dtmIN = DateTime.ParseExact(Format(obj.ENTERING_DT, "yyyy/MM/dd") & Space(1) & obj.ENTERING_TIME, "yyyy/MM/dd HH:mm", DateTimeFormatInfo.InvariantInfo, DateTimeStyles.None)
                            dtmOut = DateTime.ParseExact(Format(obj.LEAVING_DT, "yyyy/MM/dd") & Space(1) & obj.LEAVING_TIME, "yyyy/MM/dd HH:mm", DateTimeFormatInfo.InvariantInfo, DateTimeStyles.None)
                            If dtmIN > dtmOut Then
                                '入室日時未来の日時エラー
                                AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.ENTERING_TIME, "入室日時", "E0031", New String() {"入室日時", "退室日時より未来の日時", Nothing})
                            End If
                        End If
                    End If
                    ' The environment setting chooses the reference period for the range checks.
                    ' "0" checks against the department START_DT and END_DT, "1" checks against
                    ' the admission HSP_DT and discharge OUT_HSP_DT, and any other value skips the
                    ' range checks. Each bound is checked only when it is itself a valid date.
                    strStrDt = clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.固定診療科日付境界値入退院日基準)
                    If strStrDt = CStr(0) Then
                        If IsDateEx(obj.ENTERING_DT) Then
                            If IsDateEx(obj.START_DT) Then
                                If obj.ENTERING_DT.Value < obj.START_DT.Value Then
                                    '入室日・退出日エラー
                                    AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.ENTERING_DT, "入室日", "E0031", New String() {"入室日", "科開始日より過去の日付", Nothing})
                                End If
                            End If
                            If IsDateEx(obj.END_DT) Then
                                If obj.ENTERING_DT.Value > obj.END_DT.Value Then
                                    '入室日・退出日エラー
                                    AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.ENTERING_DT, "入室日", "E0031", New String() {"入室日", "科終了日より未来の日付", Nothing})
                                End If
                            End If
                        End If
                        If IsDateEx(obj.LEAVING_DT) Then
                            If IsDateEx(obj.START_DT) Then
                                If obj.LEAVING_DT.Value < obj.START_DT.Value Then
                                    '入室日・退出日エラー
                                    AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.LEAVING_DT, "退室日", "E0031", New String() {"退室日", "科開始日より過去の日付", Nothing})
                                End If
                            End If
                            If IsDateEx(obj.END_DT) Then
                                If obj.LEAVING_DT.Value > obj.END_DT.Value Then
                                    '入室日・退出日エラー
                                    AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.LEAVING_DT, "退室日", "E0031", New String() {"退室日", "科終了日より未来の日付", Nothing})
                                End If
                            End If
                        End If
                    ElseIf strStrDt = CStr(1) Then
                        If IsDateEx(obj.ENTERING_DT) Then
                            If IsDateEx(obj.HSP_DT) Then
                                If obj.ENTERING_DT.Value < obj.HSP_DT.Value Then
                                    '入室日・退出日エラー
                                    AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.ENTERING_DT, "入室日", "E0031", New String() {"入室日", "入院日より過去の日付", Nothing})
                                End If
                            End If
                            If IsDateEx(obj.OUT_HSP_DT) Then
                                If obj.ENTERING_DT.Value > obj.OUT_HSP_DT.Value Then
                                    '入室日・退出日エラー
                                    AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.ENTERING_DT, "入室日", "E0031", New String() {"入室日", "退院日より未来の日付", Nothing})
                                End If
                            End If
                        End If
                        If IsDateEx(obj.LEAVING_DT) Then
                            If IsDateEx(obj.HSP_DT) Then
                                If obj.LEAVING_DT.Value < obj.HSP_DT.Value Then
                                    '入室日・退出日エラー
                                    AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.LEAVING_DT, "退室日", "E0031", New String() {"退室日", "入院日より過去の日付", Nothing})
                                End If
                            End If
                            If IsDateEx(obj.OUT_HSP_DT) Then
                                If obj.LEAVING_DT.Value > obj.OUT_HSP_DT.Value Then
                                    '入室日・退出日エラー
                                    AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.LEAVING_DT, "退室日", "E0031", New String() {"退室日", "退院日より未来の日付", Nothing})
                                End If
                            End If
                        End If
                    Else

                    End If
                    arr(2) = errCnt
                Else
                    arr(2) = Nothing
                End If
                '年齢相関
                If rChkBOX IsNot Nothing AndAlso rChkBOX(3).Checked = True Then
                    errCnt = CInt(arr(3))
                    ' The ages are recomputed from BIRTH_DT and ENTERING_DT by
                    ' clsCom.setCalcNenGetuNiti into intAge, intMonthAge and intDayAge. Each
                    ' stored field is then compared separately, so one row can raise up to three
                    ' E0032 errors here.
                    If IsDateEx(obj.BIRTH_DT) AndAlso IsDateEx(obj.ENTERING_DT) Then
                        '年月日
                        clsCom.setCalcNenGetuNiti(obj.BIRTH_DT.Value, obj.ENTERING_DT.Value, intAge, intMonthAge, intDayAge)
                        '入室時年齢
                        If obj.ENTERING_AGE <> intAge Then
                            AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.ENTERING_DT, "入室時年齢", "E0032", New String() {"入室時年齢と計算値が", Nothing})
                        End If
                        '入室時月齢
                        If obj.ENTERING_MONTH_AGE <> intMonthAge Then
                            AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.ENTERING_DT, "入室時月齢", "E0032", New String() {"入室時月齢と計算値が", Nothing})
                        End If
                        '入室時日齢
                        If obj.ENTERING_DAY_AGE <> intDayAge Then
                            AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.ENTERING_DT, "入室時日齢", "E0032", New String() {"入室時日齢と計算値が", Nothing})
                        End If
                        '年月日end
                    End If
                    '退室日
                    If IsDateEx(obj.BIRTH_DT) AndAlso IsDateEx(obj.LEAVING_DT) Then
                        '年月日
                        clsCom.setCalcNenGetuNiti(obj.BIRTH_DT.Value, obj.LEAVING_DT.Value, intAge, intMonthAge, intDayAge)
                        '退室時年齢
                        If obj.LEAVING_AGE <> intAge Then
                            AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.LEAVING_DT, "退室時年齢", "E0032", New String() {"退室時年齢と計算値が", Nothing})
                        End If
                        '退室時月齢
                        If obj.LEAVING_MONTH_AGE <> intMonthAge Then
                            AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.LEAVING_DT, "退室時月齢", "E0032", New String() {"退室時月齢と計算値が", Nothing})
                        End If
                        '退室時日齢
                        If obj.LEAVING_DAY_AGE <> intDayAge Then
                            AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.LEAVING_DT, "退室時日齢", "E0032", New String() {"退室時日齢と計算値が", Nothing})
                        End If
                        '年月日End
                    End If
                    '在室日数
                    If IsDateEx(obj.LEAVING_DT) AndAlso IsDateEx(obj.ENTERING_DT) Then
                        ' Stored stay days are checked against a value that depends on date order.
                        ' Equal dates expect the environment setting for same-day entry and exit.
                        ' An earlier entry expects clsMENCOMMON.calcDateTime in eDate mode, which
                        ' also receives both times. An entry after the exit is not checked here;
                        ' only group 2 reports it.
                        Select Case DateTime.Compare(obj.ENTERING_DT.Value, obj.LEAVING_DT.Value)
                            Case 0 '入室日＝退室日の時
                                Dim intEnv As Integer
                                ' The setting must convert to an integer, or CInt throws and the
                                ' exception propagates to the caller.
                                intEnv = CInt(clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.中央病院診療科同日入退時在室日数))
                                If obj.IN_ROOM_DAYS <> intEnv Then
                                    AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.IN_ROOM_DAYS, "在室日数", "E0032", New String() {"在室日数と計算値が", Nothing})
                                End If
                            Case Is < 0 '入室日＜退室日の時
                                Dim dblCalcValue As Double
                                dblCalcValue = CDbl(clsMENCOMMON.calcDateTime(clsMENCOMMON.Enum_Mode.eDate, obj.ENTERING_DT, obj.LEAVING_DT, obj.ENTERING_TIME, obj.LEAVING_TIME))
                                If obj.IN_ROOM_DAYS <> dblCalcValue Then
                                    AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.IN_ROOM_DAYS, "在室日数", "E0032", New String() {"在室日数と計算値が", Nothing})
                                End If
                            Case Else '入室日＞退室日の時なにもしない
                        End Select
                        ' The required-time check runs only when both times are present. It runs
                        ' even if the entry is after the exit.
                        If (Not String.IsNullOrEmpty(obj.ENTERING_TIME) AndAlso Not String.IsNullOrEmpty(obj.LEAVING_TIME)) Then
                            '所要時間
                            strTMP = clsMENCOMMON.calcDateTime(clsMENCOMMON.Enum_Mode.eTime6, obj.ENTERING_DT, obj.LEAVING_DT, obj.ENTERING_TIME, obj.LEAVING_TIME)
                            ' Colons are stripped from the stored value and the result is compared
                            ' as a number with the eTime6 result from calcDateTime. For example,
                            ' "01:30" becomes 130. An empty or non-numeric MED_REQUIRED_TIME makes
                            ' CLng throw.
                            If CLng(Replace(obj.MED_REQUIRED_TIME, ":", String.Empty)) <> CLng(strTMP) Then
                                AddErrMsgTable2(rErrAllCnt, obj.HSP_HISTORY_NO, obj.CH_NO, obj.EMERGENCY_SERIAL_NO, intRow, errCnt, fbase, 10, Enum_Control_ID.MED_REQUIRED_TIME, "所要時間", "E0032", New String() {"所要時間と計算値が", Nothing})
                            End If
                        End If
                    End If
                    arr(3) = errCnt
                Else
                    arr(3) = Nothing
                End If
            Next
        Catch ex As Exception
            ' The bare Throw rethrows the original exception with its stack intact, so the caller
            ' gets no partial result.
            Throw
        Finally
            ' Only locals are cleared here. arr is not touched, so the counts built so far are
            ' still returned when no exception occurs.
            dtmIN = Nothing
            dtmOut = Nothing
            intRow = 0
            errCnt = 0
            clsMENCOMMON = Nothing
            clsCom = Nothing

            intAge = 0
            intMonthAge = 0
            intDayAge = 0
        End Try
        Return arr
    End Function

End Class
