' Recalculates derived day and age figures for the patient in Me.PatientNo and writes back only
' the records whose stored figures differ. Each of the three routines loads its rows through
' cliMEN010F060, recalculates them with the clsMENCOMMON or XSP.clsCom helpers, compares the
' results with the stored fields and runs a parameterised UPDATE for each row that differs. Each
' routine opens its own XCM.clsDB transaction. It commits once after the whole loop, or rolls back
' and rethrows on any exception. The hospital-days sum in Upd_HspInfoIndayUpdate reads
' MTI_CH.HSP_DAYS, which Upd_ChInfoInDayUpdate rewrites, so that sum depends on whether the latter
' ran first.
Partial Public Class MEN010F060
    Inherits MEN000F020

#Region "救命救急情報の修正処理"
    ''' <summary>
    ''' 救命救急情報の修正処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Upd_EmergencyInfoUpdate()

        ' For each emergency record, admission age, discharge age, in-room days and required time
        ' are recalculated. Any mismatch with a stored value marks the row, and a marked row has
        ' all eight computed columns rewritten together.
        log(XCM.clsSysMst.logLevel.Debug, "Upd_EmergencyInfoUpdate", "救命救急情報の修正処理 Start")

        Dim cmCom As XSP.clsCom
        Dim cmMen As clsMENCOMMON

        Dim bolFlg As Boolean           '修正チェック用

        Dim emginfo As datEmergencyInfo

        Dim lstEmerIfoList As ArrayList = Nothing

        Dim int_NyuCalcDt As Integer  '入院日時(年)   
        Dim int_NyuCalcTm As Integer  '入院日時(月)
        Dim int_NyuCalcYmd As Integer  '入院日時(日)

        Dim int_TaiCalcDt As Integer  '退院日時(年)   
        Dim int_TaiCalcTm As Integer  '退院日時(月)
        Dim int_TaiCalcYmd As Integer  '退院日時(日)

        Dim int_ZaiCalcDt As Integer  '在院日数

        Dim str_Med_requtime As String

        str_Med_requtime = Nothing
        bolFlg = False

        Try

            cmCom = New XSP.clsCom
            cmMen = New clsMENCOMMON

            '救命救急情報を取得する
            lstEmerIfoList = cliMEN010F060.getEmergencyInfo(Me.PatientNo)

            ' All updates for the patient share the one transaction begun here, and the commit
            ' after the loop is the only point where they become permanent.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                db.ctlTran(XCM.clsDB.enumTranCtl.eBegin)
                Try

                    For Each emginfo In lstEmerIfoList

                        ' Every per-record value is reset at the top of the loop. Assigning
                        ' Nothing to an Integer gives 0, so a figure whose dates fail IsDateEx
                        ' stays 0 instead of carrying over from the previous record.
                        bolFlg = False
                        str_Med_requtime = Nothing
                        ''入院日時(年)   
                        int_NyuCalcDt = Nothing
                        ''入院日時(月)
                        int_NyuCalcTm = Nothing
                        ''入院日時(日)
                        int_NyuCalcYmd = Nothing
                        ''退院日時(年)   
                        int_TaiCalcDt = Nothing
                        ''退院日時(月)
                        int_TaiCalcTm = Nothing
                        ''退院日時(日)
                        int_TaiCalcYmd = Nothing
                        int_ZaiCalcDt = Nothing        '在院日数

                        '入院日時より年齢日時を計算する 
                        If cliMEN010F060.IsDateEx(emginfo.BIRTH_DT) AndAlso cliMEN010F060.IsDateEx(emginfo.ENTERING_DT) Then

                            ' Birth date and admission date feed the calculation, and the three
                            ' integers passed here are the ones compared below with the stored
                            ' year, month and day ages.
                            cmCom.setCalcNenGetuNiti(emginfo.BIRTH_DT, emginfo.ENTERING_DT, int_NyuCalcDt, int_NyuCalcTm, int_NyuCalcYmd)

                            ' A difference in any one of the three components is enough to mark
                            ' the record for update.
                            If emginfo.ENTERING_AGE <> int_NyuCalcDt Then
                                bolFlg = True
                            End If

                            If emginfo.ENTERING_MONTH_AGE <> int_NyuCalcTm Then
                                bolFlg = True
                            End If

                            If emginfo.ENTERING_DAY_AGE <> int_NyuCalcYmd Then
                                bolFlg = True
                            End If

                        End If

                        '退院日時より年齢日時を計算する
                        If cliMEN010F060.IsDateEx(emginfo.BIRTH_DT) AndAlso cliMEN010F060.IsDateEx(emginfo.LEAVING_DT) Then

                            ' This is the same comparison as for admission, using the discharge
                            ' date instead. If either date fails IsDateEx, the discharge figures
                            ' stay 0.
                            cmCom.setCalcNenGetuNiti(emginfo.BIRTH_DT, emginfo.LEAVING_DT, int_TaiCalcDt, int_TaiCalcTm, int_TaiCalcYmd)

                            If emginfo.LEAVING_AGE <> int_TaiCalcDt Then
                                bolFlg = True
                            End If

                            If emginfo.LEAVING_MONTH_AGE <> int_TaiCalcTm Then
                                bolFlg = True
                            End If

                            If emginfo.LEAVING_DAY_AGE <> int_TaiCalcYmd Then
                                bolFlg = True
                            End If

                        End If

                        '入退院日時より在院日数を計算する
                        If cliMEN010F060.IsDateEx(emginfo.LEAVING_DT) AndAlso cliMEN010F060.IsDateEx(emginfo.ENTERING_DT) Then

                            ' DateTime.Compare returns 0 for equal values, a negative number when
                            ' admission is earlier than discharge, and a positive number when
                            ' admission is later.
                            Select Case DateTime.Compare(emginfo.ENTERING_DT.Value, emginfo.LEAVING_DT.Value)

                                Case 0 '同一日の場合
                                    ' When admission and discharge are equal, the in-room days
                                    ' come from the environment setting instead of a calculation.
                                    ' If that setting does not parse as an integer, TryParse
                                    ' leaves 0.
                                    Integer.TryParse(XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.jyuuyouteisuu), int_ZaiCalcDt)

                                Case Is < 0   '退院日時 > 入院日時

                                    '日数計算を行う
                                    int_ZaiCalcDt = cmMen.calcDateTime(clsMENCOMMON.Enum_Mode.eDate _
                                                                , emginfo.ENTERING_DT, emginfo.LEAVING_DT _
                                                                , emginfo.ENTERING_TIME, emginfo.LEAVING_TIME)

                                ' An admission later than discharge yields 0 days rather than a
                                ' negative count.
                                Case Else

                                    int_ZaiCalcDt = 0


                            End Select


                            ' This check only runs when both dates are valid. Otherwise the stored
                            ' IN_ROOM_DAYS is not compared, but a row marked for another reason
                            ' still writes the 0 held here.
                            If emginfo.IN_ROOM_DAYS <> int_ZaiCalcDt Then
                                bolFlg = True
                            End If

                        End If

                        '所要時間を求める
                        If emginfo.ENTERING_TIME IsNot Nothing AndAlso emginfo.LEAVING_TIME IsNot Nothing AndAlso cliMEN010F060.IsDateEx(emginfo.LEAVING_DT) Then

                            ' Required time needs both time fields and a valid discharge date. If
                            ' any is missing, the string stays Nothing and is written that way on
                            ' a marked row.
                            str_Med_requtime = cmMen.calcDateTime(clsMENCOMMON.Enum_Mode.eTime6 _
                                                         , emginfo.ENTERING_DT, emginfo.LEAVING_DT _
                                                         , emginfo.ENTERING_TIME, emginfo.LEAVING_TIME)

                            ' Stripping ":" from the stored value lets a stored "01:30" match a
                            ' calculated "0130". The calculated form is what gets written back.
                            If Replace(emginfo.MED_REQUIRED_TIME, ":", String.Empty) <> str_Med_requtime Then
                                bolFlg = True
                            End If

                        End If

                        ' A marked row has every computed column written, including any left at 0
                        ' or Nothing because its dates were not valid, so the stored values of
                        ' those columns are replaced as well.
                        If bolFlg = True Then

                            db.setSQL("UPDATE MTI_EMERGENCY SET " & _
                                        " ENTERING_AGE =@ENTERING_AGE," & _
                                        " ENTERING_MONTH_AGE = @ENTERING_MONTH_AGE," & _
                                        " ENTERING_DAY_AGE = @ENTERING_DAY_AGE," & _
                                        " LEAVING_AGE = @LEAVING_AGE," & _
                                        " LEAVING_MONTH_AGE = @LEAVING_MONTH_AGE," & _
                                        " LEAVING_DAY_AGE = @LEAVING_DAY_AGE," & _
                                        " IN_ROOM_DAYS = @IN_ROOM_DAYS," & _
                                        " MED_REQUIRED_TIME = @MED_REQUIRED_TIME," & _
                                        " LASTUPDUSER_CD = @LASTUPDUSER_CD," & _
                                        " LASTUPD_DT = @LASTUPD_DT " & _
                                        " WHERE PATIENT_NO = @PATIENT_NO " & _
                                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                                        " AND CH_NO = @CH_NO " & _
                                        " AND EMERGENCY_SERIAL_NO = @EMERGENCY_SERIAL_NO")

                            ' The SQL text and all fourteen parameters are set again on every
                            ' marked row, so each UPDATE is built on its own.
                            db.setParam("@PATIENT_NO", XCM.clsDB.PARAM_TYPE.STRING_TYPE)
                            db.setParam("@HSP_HISTORY_NO", XCM.clsDB.PARAM_TYPE.NUMBER_TYPE)
                            db.setParam("@CH_NO", XCM.clsDB.PARAM_TYPE.NUMBER_TYPE)
                            db.setParam("@EMERGENCY_SERIAL_NO", XCM.clsDB.PARAM_TYPE.NUMBER_TYPE)
                            db.setParam("@ENTERING_AGE", XCM.clsDB.PARAM_TYPE.NUMBER_TYPE)
                            db.setParam("@ENTERING_MONTH_AGE", XCM.clsDB.PARAM_TYPE.NUMBER_TYPE)
                            db.setParam("@ENTERING_DAY_AGE", XCM.clsDB.PARAM_TYPE.NUMBER_TYPE)
                            db.setParam("@LEAVING_AGE", XCM.clsDB.PARAM_TYPE.NUMBER_TYPE)
                            db.setParam("@LEAVING_MONTH_AGE", XCM.clsDB.PARAM_TYPE.NUMBER_TYPE)
                            db.setParam("@LEAVING_DAY_AGE", XCM.clsDB.PARAM_TYPE.NUMBER_TYPE)
                            db.setParam("@IN_ROOM_DAYS", XCM.clsDB.PARAM_TYPE.NUMBER_TYPE)
                            db.setParam("@MED_REQUIRED_TIME", XCM.clsDB.PARAM_TYPE.STRING_TYPE)
                            db.setParam("@LASTUPD_DT", XCM.clsDB.PARAM_TYPE.DATE_TYPE)
                            db.setParam("@LASTUPDUSER_CD", XCM.clsDB.PARAM_TYPE.STRING_TYPE)

                            ' The four key columns select the emergency row. The computed values
                            ' bound below come from the loop variables, not from emginfo.
                            db.setVal("@PATIENT_NO", emginfo.PATIENT_NO)
                            db.setVal("@HSP_HISTORY_NO", emginfo.HSP_HISTORY_NO)
                            db.setVal("@CH_NO", emginfo.CH_NO)
                            db.setVal("@EMERGENCY_SERIAL_NO", emginfo.EMERGENCY_SERIAL_NO)
                            db.setVal("@ENTERING_AGE", int_NyuCalcDt)
                            db.setVal("@ENTERING_MONTH_AGE", int_NyuCalcTm)
                            db.setVal("@ENTERING_DAY_AGE", int_NyuCalcYmd)
                            db.setVal("@LEAVING_AGE", int_TaiCalcDt)
                            db.setVal("@LEAVING_MONTH_AGE", int_TaiCalcTm)
                            db.setVal("@LEAVING_DAY_AGE", int_TaiCalcYmd)
                            db.setVal("@IN_ROOM_DAYS", int_ZaiCalcDt)
                            db.setVal("@MED_REQUIRED_TIME", str_Med_requtime)
                            ' Now is read per row, so rows updated in the same run can carry
                            ' slightly different LASTUPD_DT values.
                            db.setVal("@LASTUPD_DT", Now)
                            db.setVal("@LASTUPDUSER_CD", XCM.clsSysMst.getLoginId)

                            db.execNonQuery()

                        End If

                    Next

                    db.ctlTran(XCM.clsDB.enumTranCtl.eCommit)

                Catch ex As Exception

                    ' Rolling back before the bare Throw undoes every UPDATE already issued in the
                    ' loop. Throw passes the original exception and its stack trace to the caller.
                    db.ctlTran(XCM.clsDB.enumTranCtl.eRoleBack)
                    Throw

                End Try
            End Using

        Catch ex As Exception
            Throw

        Finally

            ' This cleanup only drops references. By this point the database work has already been
            ' committed or rolled back.
            lstEmerIfoList = Nothing

            cmCom = Nothing
            cmMen = Nothing

            int_NyuCalcDt = Nothing
            int_NyuCalcTm = Nothing
            int_NyuCalcYmd = Nothing
            int_TaiCalcDt = Nothing
            int_TaiCalcTm = Nothing
            int_TaiCalcYmd = Nothing
            int_ZaiCalcDt = Nothing

            str_Med_requtime = Nothing
            bolFlg = Nothing

        End Try

    End Sub
#End Region

#Region "入退院情報_在院日数の値修正処理"
    ''' <summary>
    ''' 入退院情報_在院日数の値修正処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Upd_HspInfoIndayUpdate()

        ' Recalculates hospital days for each admission record of the patient and updates MTI_HSP
        ' where the stored HSP_DAYS differs. Where the figure comes from depends on the hospital
        ' environment setting.
        log(XCM.clsSysMst.logLevel.Debug, "Upd_HspInfoIndayUpdate", "入退院情報_在院日数の値修正処理 Start")

        Dim lstKey As ArrayList = Nothing

        Dim cmMen As clsMENCOMMON
        Dim lstHspInfo As ArrayList
        Dim hspinfo As datHspInfo
        Dim sumhspday As Integer

        Try

            sumhspday = 0

            cmMen = New clsMENCOMMON
            ' One result list is reused for every query in the loop, so it has to be cleared after
            ' each read.
            lstHspInfo = New ArrayList

            '入退院情報を取得する
            lstKey = cliMEN010F060.getHspInfo(Me.PatientNo)

            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                db.ctlTran(XCM.clsDB.enumTranCtl.eBegin)

                Try

                    For Each hspinfo In lstKey

                        ' When the hospital setting equals "1", the days are the sum of the
                        ' department-history HSP_DAYS for this admission. Any other setting
                        ' calculates them directly from the admission and discharge dates and
                        ' times.
                        If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.hospital) = CStr(1) Then

                            ' The sum is only queried when both the admission date and the
                            ' discharge date are valid. Otherwise the figure is 0.
                            If cliMEN010F060.IsDateEx(hspinfo.HSP_DT) AndAlso cliMEN010F060.IsDateEx(hspinfo.OUT_HSP_DT) Then

                                ''SELECT文設定
                                db.setSQL("SELECT SUM(HSP_DAYS) AS CNT FROM MTI_CH " & _
                                                 "LEFT JOIN MTM_HSP_CNL " & _
                                                    "ON MTI_CH.START_CNL_CD = MTM_HSP_CNL.HSP_CNL_CD " & _
                                                 " WHERE (MTI_CH.PATIENT_NO      = @PATIENT_NO AND MTI_CH.HSP_HISTORY_NO = @HSP_HISTORY_NO AND ((MTM_HSP_CNL.FIXED_CD2)<>'9' Or (MTM_HSP_CNL.FIXED_CD2) Is Null))")

                                ''パラメータ設定
                                db.setParam("@PATIENT_NO", XCM.clsDB.PARAM_TYPE.STRING_TYPE)
                                db.setParam("@HSP_HISTORY_NO", XCM.clsDB.PARAM_TYPE.NUMBER_TYPE)

                                db.setVal("@PATIENT_NO", hspinfo.PATIENT_NO)
                                db.setVal("@HSP_HISTORY_NO", hspinfo.HSP_HISTORY_NO)

                                ' The query sums MTI_CH.HSP_DAYS for the admission, joining the
                                ' cancel-code master on START_CNL_CD. Rows whose FIXED_CD2 is '9'
                                ' are left out. Rows with no matching code are kept, through the
                                ' LEFT JOIN and the Is Null test.
                                db.execQuery(GetType(datRetCountInfo), lstHspInfo)

                                ' The type check guards the cast. If no result row comes back, the
                                ' figure falls back to 0.
                                If lstHspInfo.Count <> 0 AndAlso TypeOf lstHspInfo(0) Is datRetCountInfo Then
                                    sumhspday = DirectCast(lstHspInfo(0), datRetCountInfo).CNT
                                Else
                                    sumhspday = 0
                                End If

                            Else
                                sumhspday = 0
                            End If

                            ' Without this Clear, the next admission's check would read the
                            ' previous admission's result at index 0.
                            lstHspInfo.Clear()

                        Else

                            If cliMEN010F060.IsDateEx(hspinfo.HSP_DT) AndAlso cliMEN010F060.IsDateEx(hspinfo.OUT_HSP_DT) Then
                                ' This uses the same date-difference mode as the emergency in-room
                                ' days, but without the same-day and reversed-date branches used
                                ' there.
                                sumhspday = cmMen.calcDateTime(clsMENCOMMON.Enum_Mode.eDate, hspinfo.HSP_DT, hspinfo.OUT_HSP_DT, hspinfo.HSP_TIME, hspinfo.OUT_HSP_TIME)
                            Else
                                sumhspday = 0
                            End If

                        End If

                        '入退院情報に在院日数が異なっていた場合
                        If hspinfo.HSP_DAYS <> sumhspday Then
                            db.setSQL("UPDATE MTI_HSP SET " & _
                                        " HSP_DAYS = @HSP_DAYS," & _
                                        " LASTUPDUSER_CD = @LASTUPDUSER_CD," & _
                                        " LASTUPD_DT = @LASTUPD_DT " & _
                                        " WHERE PATIENT_NO = @PATIENT_NO " & _
                                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO")

                            db.setParam("@PATIENT_NO", XCM.clsDB.PARAM_TYPE.STRING_TYPE)
                            db.setParam("@HSP_HISTORY_NO", XCM.clsDB.PARAM_TYPE.NUMBER_TYPE)
                            db.setParam("@LASTUPD_DT", XCM.clsDB.PARAM_TYPE.DATE_TYPE)
                            db.setParam("@LASTUPDUSER_CD", XCM.clsDB.PARAM_TYPE.STRING_TYPE)
                            db.setParam("@HSP_DAYS", XCM.clsDB.PARAM_TYPE.NUMBER_TYPE)

                            db.setVal("@PATIENT_NO", hspinfo.PATIENT_NO)
                            db.setVal("@HSP_HISTORY_NO", hspinfo.HSP_HISTORY_NO)
                            db.setVal("@LASTUPD_DT", Now)
                            db.setVal("@LASTUPDUSER_CD", XCM.clsSysMst.getLoginId)
                            db.setVal("@HSP_DAYS", sumhspday)

                            db.execNonQuery()

                        End If


                    Next

                    ' One commit covers every admission row updated in the loop.
                    db.ctlTran(XCM.clsDB.enumTranCtl.eCommit)

                Catch ex As Exception

                    db.ctlTran(XCM.clsDB.enumTranCtl.eRoleBack)
                    Throw

                End Try

            End Using

        Catch ex As Exception
            Throw
        Finally

            lstKey = Nothing
            lstHspInfo = Nothing

            sumhspday = Nothing
            cmMen = Nothing

        End Try

    End Sub
#End Region

#Region "科歴情報_在院日数の値修正処理"
    ''' <summary>
    ''' 科歴情報_在院日数の値修正処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Upd_ChInfoInDayUpdate()

        ' Recalculates HSP_DAYS for each department-history record of the patient and updates
        ' MTI_CH rows whose stored value differs. The discharge flag is passed into the
        ' calculation.
        log(XCM.clsSysMst.logLevel.Debug, "Upd_ChInfoInDayUpdate", "科歴情報_在院日数の値修正処理 Start")

        Dim cmMen As clsMENCOMMON

        Dim lstChInfo As ArrayList = Nothing
        Dim chinfo As datChInfo


        Dim bolFlg As Boolean           '修正チェック用
        Dim dt_Datarow As DataRow = Nothing
        Dim dt_ChInfo As DataTable    ' 本日退院によるDataTable
        ' Despite the integer-style name, this holds the calculated days as a string, so both the
        ' comparison and the written value are text.
        Dim int_indaycalc As String    '在院日数

        Try
            cmMen = New clsMENCOMMON

            bolFlg = False
            dt_Datarow = Nothing

            int_indaycalc = Nothing

            dt_ChInfo = New DataTable

            lstChInfo = New ArrayList

            '科歴情報を取得する
            lstChInfo = cliMEN010F060.getChInfo(Me.PatientNo)

            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ''DB排他の為トランザクション開始
                db.ctlTran(XCM.clsDB.enumTranCtl.eBegin)
                Try
                    For Each chinfo In lstChInfo

                        '変数初期化
                        bolFlg = False

                        ' Unlike the other two routines, no IsDateEx check comes before this call.
                        ' calcDateTime receives the record's dates and times as they are, together
                        ' with OUT_HSP_FLG.
                        int_indaycalc = cmMen.calcDateTime(clsMENCOMMON.Enum_Mode.eDate _
                                                        , chinfo.START_DT, chinfo.END_DT _
                                                        , chinfo.START_TIME, chinfo.END_TIME _
                                                        , chinfo.OUT_HSP_FLG)

                        ' The comparison is done on text, so a stored 12 becomes "12" and is
                        ' compared with the calculated string. On a mismatch, the parsed value
                        ' replaces HSP_DAYS on the in-memory record, and that value is what gets
                        ' written below.
                        If chinfo.HSP_DAYS.ToString() <> int_indaycalc Then
                            Integer.TryParse(int_indaycalc, chinfo.HSP_DAYS)
                            bolFlg = True
                        End If


                        If bolFlg = True Then

                            db.setSQL("UPDATE MTI_CH SET " & _
                                        " HSP_DAYS = @HSP_DAYS," & _
                                        " LASTUPDUSER_CD = @LASTUPDUSER_CD," & _
                                        " LASTUPD_DT = @LASTUPD_DT " & _
                                        " WHERE PATIENT_NO = @PATIENT_NO " & _
                                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " & _
                                        " AND CH_NO = @CH_NO")

                            db.setParam("@PATIENT_NO", XCM.clsDB.PARAM_TYPE.STRING_TYPE)
                            db.setParam("@HSP_HISTORY_NO", XCM.clsDB.PARAM_TYPE.NUMBER_TYPE)
                            db.setParam("@CH_NO", XCM.clsDB.PARAM_TYPE.NUMBER_TYPE)
                            db.setParam("@LASTUPD_DT", XCM.clsDB.PARAM_TYPE.DATE_TYPE)
                            db.setParam("@LASTUPDUSER_CD", XCM.clsDB.PARAM_TYPE.STRING_TYPE)

                            db.setVal("@PATIENT_NO", chinfo.PATIENT_NO)
                            db.setVal("@HSP_HISTORY_NO", chinfo.HSP_HISTORY_NO)
                            db.setVal("@CH_NO", chinfo.CH_NO)
                            db.setVal("@LASTUPD_DT", Now)
                            db.setVal("@LASTUPDUSER_CD", XCM.clsSysMst.getLoginId)

                            ' HSP_DAYS is bound as a string parameter, holding the digits of the
                            ' updated in-memory value.
                            db.setParam("@HSP_DAYS", XCM.clsDB.PARAM_TYPE.STRING_TYPE)
                            db.setVal("@HSP_DAYS", chinfo.HSP_DAYS.Value.ToString)   ''在院日数修正

                            db.execNonQuery()

                        End If

                    Next

                    ' One commit covers every department-history row updated in the loop.
                    db.ctlTran(XCM.clsDB.enumTranCtl.eCommit)

                Catch ex As Exception
                    db.ctlTran(XCM.clsDB.enumTranCtl.eRoleBack)
                    Throw
                End Try
            End Using


        Catch ex As Exception
            Throw

        Finally
            ' Only the list reference is cleared here; the other locals go out of scope when the
            ' method returns.
            lstChInfo = Nothing

        End Try

    End Sub
#End Region

End Class
