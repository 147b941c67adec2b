' Recalculates values derived from other stored data for the patient in PatientNo, and writes back
' only the rows whose stored values differ from the recalculated ones. Upd_ChInfoAge recomputes
' the start and end ages (years, months, days) of each MTI_CH row from the birth date and the
' start or end date, inside one transaction that commits after the last row or rolls back on any
' error. The two medical-cost methods rebuild TOTAL_MED_COST for MTI_HSP rows and for MTI_CH rows.
' They do this from MTI_MED_COST records and the medical-cost item master, and they call no
' ctlTran of their own. PreUpdConfirm answers No to the base class's update confirmation without
' showing anything.
Imports XCM.clsCFrameWorkUtility
Imports XCM.clsDB
Imports XCM.clsMESSAGE
Imports XCM.clsNUMBER
Imports XCM.clsSysMst
Imports XSP.clsMTH_PRG_CTL

Partial Public Class MEN010F060
    Inherits MEN000F020


    ''' <summary>
    ''' For each MTI_CH row of the patient, it compares the stored ages with freshly computed ones
    ''' and issues one UPDATE per row where any of the six age fields was missing or different. Rows
    ''' whose birth date fails IsDateEx are never changed.
    ''' </summary>
    Private Sub Upd_ChInfoAge()

        log(logLevel.DBG_LEVEL, "Upd_ChInfoAge", "科歴情報_開始時年齢、終了時年齢の値修正処理 Start")
        Dim cliCom As XSP.clsCom
        Dim blnUpdate As Boolean

        Dim arrChInfo As ArrayList = Nothing

        blnUpdate = False

        Try
            ' A single clsCom instance serves the age calculation for every row in the loop.
            cliCom = New XSP.clsCom

            arrChInfo = cliMEN010F060.getChInfo(PatientNo)

            'トランザクション処理開始
            Using cliDB As New XCM.clsDB(ctlConfigData)
                ' Every UPDATE in the loop runs through this same cliDB after the transaction is
                ' opened here. Commit (ctlTran(1)) happens only after the last row, so the rows
                ' are written together or, on an exception, rolled back together.
                cliDB.ctlTran()
                Try


                    ' blnUpdate is reset at the top of each row, so one changed row does not cause
                    ' an UPDATE for the rows after it.
                    For Each objChInfo As datChInfo In arrChInfo

                        '
                        'UPDATE(対象:MTI_CH)
                        '
                        blnUpdate = False

                        '値設定処理
                        If cliMEN010F060.IsDateEx(objChInfo.BIRTH_DT) = True AndAlso cliMEN010F060.IsDateEx(objChInfo.START_DT) = True Then

                            ' These three locals are passed to setCalcNenGetuNiti and then
                            ' compared with the stored start ages, so that call is what fills
                            ' them. Being Integer locals, they start at 0 if it leaves them unset.
                            Dim START_AGE_YYYY As Integer
                            Dim START_AGE_MM As Integer
                            Dim START_AGE_DD As Integer
                            cliCom.setCalcNenGetuNiti(objChInfo.BIRTH_DT, objChInfo.START_DT, START_AGE_YYYY, START_AGE_MM, START_AGE_DD)
                            ' START_AGE is nullable, as the HasValue checks below show. A null
                            ' stored age compared with <> yields Nothing, so HasValue is tested
                            ' first and a missing age is filled in, as in the other five checks.
                            If objChInfo.START_AGE.HasValue = False OrElse objChInfo.START_AGE <> START_AGE_YYYY Then
                                objChInfo.START_AGE = START_AGE_YYYY
                                blnUpdate = True
                            End If
                            ' Month and day are checked independently of the year. For example, a
                            ' stored 30 years 2 months against a computed 30 years 3 months still
                            ' triggers the write.
                            If objChInfo.START_MONTH_AGE.HasValue = False OrElse objChInfo.START_MONTH_AGE <> START_AGE_MM Then
                                objChInfo.START_MONTH_AGE = START_AGE_MM
                                blnUpdate = True
                            End If
                            If objChInfo.START_DAY_AGE.HasValue = False OrElse objChInfo.START_DAY_AGE <> START_AGE_DD Then
                                objChInfo.START_DAY_AGE = START_AGE_DD
                                blnUpdate = True
                            End If
                        End If

                        ' The end block mirrors the start block but is guarded separately. A row
                        ' with a valid START_DT and an invalid END_DT gets its start ages
                        ' corrected while its end ages stay as stored.
                        If cliMEN010F060.IsDateEx(objChInfo.BIRTH_DT) = True AndAlso cliMEN010F060.IsDateEx(objChInfo.END_DT) = True Then

                            Dim END_AGE_YYYY As Integer
                            Dim END_AGE_MM As Integer
                            Dim END_AGE_DD As Integer
                            cliCom.setCalcNenGetuNiti(objChInfo.BIRTH_DT, objChInfo.END_DT, END_AGE_YYYY, END_AGE_MM, END_AGE_DD)
                            If objChInfo.END_AGE.HasValue = False OrElse objChInfo.END_AGE <> END_AGE_YYYY Then
                                objChInfo.END_AGE = END_AGE_YYYY
                                blnUpdate = True
                            End If
                            If objChInfo.END_MONTH_AGE.HasValue = False OrElse objChInfo.END_MONTH_AGE <> END_AGE_MM Then
                                objChInfo.END_MONTH_AGE = END_AGE_MM
                                blnUpdate = True
                            End If
                            If objChInfo.END_DAY_AGE.HasValue = False OrElse objChInfo.END_DAY_AGE <> END_AGE_DD Then
                                objChInfo.END_DAY_AGE = END_AGE_DD
                                blnUpdate = True
                            End If
                        End If


                        ' The UPDATE writes all six age columns, not just the changed ones.
                        ' Unchanged values are sent back as they stand in objChInfo.
                        If blnUpdate = True Then
                            cliDB.setSQL(" UPDATE MTI_CH SET " &
                                                ControlChars.CrLf & " START_AGE = @START_AGE" &
                                                ControlChars.CrLf & ",START_MONTH_AGE = @START_MONTH_AGE" &
                                                ControlChars.CrLf & ",START_DAY_AGE = @START_DAY_AGE" &
                                                ControlChars.CrLf & ",END_AGE = @END_AGE" &
                                                ControlChars.CrLf & ",END_MONTH_AGE = @END_MONTH_AGE" &
                                                ControlChars.CrLf & ",END_DAY_AGE = @END_DAY_AGE" &
                                                ControlChars.CrLf & ",LASTUPDUSER_CD = @LASTUPDUSER_CD" &
                                                ControlChars.CrLf & ",LASTUPD_DT = @LASTUPD_DT " &
                                                ControlChars.CrLf & " WHERE PATIENT_NO = @PATIENT_NO " &
                                                ControlChars.CrLf & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " &
                                                ControlChars.CrLf & " AND CH_NO = @CH_NO")

                            ' setParam declares each parameter's SQL type and setVal then assigns
                            ' its value. Both are repeated for every row because setSQL is called
                            ' again on each pass of the loop.
                            cliDB.setParam("@PATIENT_NO", SqlDbType.VarChar)
                            cliDB.setParam("@HSP_HISTORY_NO", SqlDbType.Decimal)
                            cliDB.setParam("@CH_NO", SqlDbType.Decimal)
                            cliDB.setParam("@LASTUPD_DT", SqlDbType.DateTime)
                            cliDB.setParam("@LASTUPDUSER_CD", SqlDbType.VarChar)
                            cliDB.setParam("@START_AGE", SqlDbType.Decimal)
                            cliDB.setParam("@START_MONTH_AGE", SqlDbType.Decimal)
                            cliDB.setParam("@START_DAY_AGE", SqlDbType.Decimal)
                            cliDB.setParam("@END_AGE", SqlDbType.Decimal)
                            cliDB.setParam("@END_MONTH_AGE", SqlDbType.Decimal)
                            cliDB.setParam("@END_DAY_AGE", SqlDbType.Decimal)

                            cliDB.setVal("@PATIENT_NO", objChInfo.PATIENT_NO)
                            ' HSP_HISTORY_NO and CH_NO are nullable, and .Value on an empty one
                            ' throws. That exception would reach the Catch below and roll back all
                            ' rows.
                            cliDB.setVal("@HSP_HISTORY_NO", objChInfo.HSP_HISTORY_NO.Value)
                            cliDB.setVal("@CH_NO", objChInfo.CH_NO.Value)
                            ' The update timestamp is the local time at the moment each row is
                            ' written, so rows in one run can carry slightly different LASTUPD_DT
                            ' values.
                            cliDB.setVal("@LASTUPD_DT", Now)
                            cliDB.setVal("@LASTUPDUSER_CD", getLoginId)

                            ' A null age can only reach this point if its side's date check failed
                            ' and nothing filled it. It is then written as 0; for example, an
                            ' invalid END_DT with a null END_AGE stores END_AGE = 0 whenever the
                            ' start ages changed.
                            If objChInfo.START_AGE.HasValue = True Then
                                cliDB.setVal("@START_AGE", objChInfo.START_AGE.Value)
                            Else
                                cliDB.setVal("@START_AGE", 0)
                            End If

                            If objChInfo.START_MONTH_AGE.HasValue = True Then
                                cliDB.setVal("@START_MONTH_AGE", objChInfo.START_MONTH_AGE.Value)
                            Else
                                cliDB.setVal("@START_MONTH_AGE", 0)
                            End If

                            If objChInfo.START_DAY_AGE.HasValue = True Then
                                cliDB.setVal("@START_DAY_AGE", objChInfo.START_DAY_AGE.Value)
                            Else
                                cliDB.setVal("@START_DAY_AGE", 0)
                            End If

                            If objChInfo.END_AGE.HasValue = True Then
                                cliDB.setVal("@END_AGE", objChInfo.END_AGE.Value)
                            Else
                                cliDB.setVal("@END_AGE", 0)
                            End If

                            If objChInfo.END_MONTH_AGE.HasValue = True Then
                                cliDB.setVal("@END_MONTH_AGE", objChInfo.END_MONTH_AGE.Value)
                            Else
                                cliDB.setVal("@END_MONTH_AGE", 0)
                            End If

                            If objChInfo.END_DAY_AGE.HasValue = True Then
                                cliDB.setVal("@END_DAY_AGE", objChInfo.END_DAY_AGE.Value)
                            Else
                                cliDB.setVal("@END_DAY_AGE", 0)
                            End If

                            ' The UPDATE is executed inside the open transaction, so it becomes
                            ' permanent only when ctlTran(1) runs after the loop.
                            cliDB.execNonQuery()

                        End If

                    Next

                    'トランザクション処理終了
                    cliDB.ctlTran(1)
                Catch ex As Exception
                    'トランザクション処理異常終了(ROLLBACK)
                    cliDB.ctlTran(2)
                    ' The rollback is issued before rethrowing, so the caller receives the
                    ' original exception with nothing from this run committed.
                    Throw
                End Try
            End Using

        Catch ex As Exception
            ' This outer handler only rethrows. Errors from creating clsCom or reading the rows,
            ' which happen before the transaction exists, pass through unchanged.
            Throw
        End Try


    End Sub

    ''' <summary>
    ''' 入退院テーブルの医療費合計修正処理を行う。
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub Upd_IryouhiInfoUpdate_Nyutai()

        ' It reads the patient's MTI_HSP cost rows, recomputes each total from its MTI_MED_COST
        ' record, and updates TOTAL_MED_COST where the stored value differs.
        log(logLevel.DBG_LEVEL, "Upd_IryouhiInfoUpdate_Nyutai", "入退院歴の医療費合計修正処理 Start")
        Dim cliMEN As clsMENCOMMON


        Dim arrMedCostItmInfo As ArrayList = Nothing
        Dim objMED_COST_DATA As XSP.datMTI_MED_COST_OneRec = Nothing
        Dim intTOTAL_MED_COST As Integer

        Dim arrMED_COST_DATA As ArrayList = Nothing

        Try
            cliMEN = New clsMENCOMMON


            'データ取得
            arrMED_COST_DATA = cliMEN010F060.getMedCostInfo(PatientNo)

            ' All three Using blocks share one cliDB for both the reads and the updates. No
            ' ctlTran call is made here, unlike Upd_ChInfoAge.
            Using cliDB As New XCM.clsDB(ctlConfigData)

                Using cliMED_COST As New XSP.clsMTI_MED_COST

                    Using cliMED_COST_ITM As New XSP.clsMTM_MED_COST_ITM

                        '診療行為マスタ情報取得
                        arrMedCostItmInfo = cliMED_COST_ITM.getMedCostItmInfo(cliDB)

                        For Each objMED_COST_INFO As datMedCostInfo In arrMED_COST_DATA


                            ' The fourth argument is 0 here, whereas Upd_IryouhiInfoUpdate_Kareki
                            ' passes the row's CH_NO in the same position.
                            objMED_COST_DATA = cliMED_COST.getMedCostOneRec(cliDB, objMED_COST_INFO.PATIENT_NO, objMED_COST_INFO.HSP_HISTORY_NO, 0)


                            ' The total is reset per record, so a value from the previous record
                            ' cannot carry over if the summing call leaves it untouched.
                            intTOTAL_MED_COST = 0

                            'MTI_MED_COSTデータから各区分の合計点数を取得する。
                            cliMEN.getTotalMedCostFromMedCostRec(objMED_COST_DATA, arrMedCostItmInfo, intTOTAL_MED_COST)

                            ' Only mismatches are written. For example, a stored 1200 against a
                            ' computed 1350 updates the row to 1350, while equal values cause no
                            ' write and leave LASTUPD_DT unchanged.
                            If objMED_COST_INFO.TOTAL_MED_COST <> intTOTAL_MED_COST Then

                                 cliDB.setSQL(" UPDATE MTI_HSP SET " &
                           ControlChars.CrLf & " TOTAL_MED_COST = @TOTAL_MED_COST" &
                           ControlChars.CrLf & ",LASTUPDUSER_CD = @LASTUPDUSER_CD" &
                           ControlChars.CrLf & ",LASTUPD_DT = @LASTUPD_DT " &
                           ControlChars.CrLf & " WHERE PATIENT_NO = @PATIENT_NO " &
                           ControlChars.CrLf & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO ")

                                cliDB.setParam("@PATIENT_NO", SqlDbType.VarChar)
                                cliDB.setParam("@HSP_HISTORY_NO", SqlDbType.Decimal)
                                cliDB.setParam("@LASTUPD_DT", SqlDbType.DateTime)
                                cliDB.setParam("@LASTUPDUSER_CD", SqlDbType.VarChar)
                                cliDB.setParam("@TOTAL_MED_COST", SqlDbType.Decimal)

                                cliDB.setVal("@PATIENT_NO", objMED_COST_INFO.PATIENT_NO)
                                cliDB.setVal("@HSP_HISTORY_NO", objMED_COST_INFO.HSP_HISTORY_NO.Value)
                                cliDB.setVal("@LASTUPD_DT", Now)
                                cliDB.setVal("@LASTUPDUSER_CD", getLoginId)
                                ' The Integer total is bound to a parameter declared as Decimal.
                                cliDB.setVal("@TOTAL_MED_COST", intTOTAL_MED_COST)

                                cliDB.execNonQuery()

                            End If

                        Next
                    End Using
                End Using


            End Using

        Catch ex As Exception
            Throw
        Finally
            ' Releasing the references in Finally runs on both success and rethrow. Assigning
            ' Nothing to the Integer total simply sets it to 0.
            arrMedCostItmInfo = Nothing
            objMED_COST_DATA = Nothing
            cliMEN = Nothing
            intTOTAL_MED_COST = Nothing
            arrMED_COST_DATA = Nothing
        End Try


    End Sub

    ''' <summary>
    ''' 科歴の医療費合計修正処理を行う。
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub Upd_IryouhiInfoUpdate_Kareki()

        ' The flow is the same as Upd_IryouhiInfoUpdate_Nyutai, but it works per CH row. It reads
        ' the rows through getMedCostChInfo, passes CH_NO to getMedCostOneRec, and updates MTI_CH
        ' keyed additionally by CH_NO.
        log(logLevel.DBG_LEVEL, "Upd_IryouhiInfoUpdate_Kareki", "科歴の医療費合計修正処理 Start")
        Dim cliMEN As clsMENCOMMON

        Dim arrMedCostItmInfo As ArrayList = Nothing
        Dim arrMedCostInfo As ArrayList = Nothing
        Dim objMED_COST_DATA As XSP.datMTI_MED_COST_OneRec = Nothing
        Dim intTOTAL_MED_COST As Integer

        Dim arrMED_COST_DATA As ArrayList = Nothing

        Try
            cliMEN = New clsMENCOMMON


            'データ取得
            arrMED_COST_DATA = cliMEN010F060.getMedCostChInfo(PatientNo)

            ' As in the Nyutai method, the reads and updates share this one cliDB, and no ctlTran
            ' call is made here.
            Using cliDB As New XCM.clsDB(ctlConfigData)

                Using cliMED_COST As New XSP.clsMTI_MED_COST

                    Using cliMED_COST_ITM As New XSP.clsMTM_MED_COST_ITM

                        '診療行為マスタ情報取得
                        arrMedCostItmInfo = cliMED_COST_ITM.getMedCostItmInfo(cliDB)

                        For Each objMED_COST_INFO As datMedCostInfo In arrMED_COST_DATA


                            ' Here CH_NO is passed as it stands, while the UPDATE below binds
                            ' CH_NO.Value.
                            objMED_COST_DATA = cliMED_COST.getMedCostOneRec(cliDB, objMED_COST_INFO.PATIENT_NO, objMED_COST_INFO.HSP_HISTORY_NO, objMED_COST_INFO.CH_NO)


                            ' The total is reset before each record, for the same carry-over
                            ' reason as in the Nyutai method.
                            intTOTAL_MED_COST = 0

                            'MTI_MED_COSTデータから各区分の合計点数を取得する。
                            cliMEN.getTotalMedCostFromMedCostRec(objMED_COST_DATA, arrMedCostItmInfo, intTOTAL_MED_COST)

                            ' Only rows whose stored total differs from the recomputed total are
                            ' rewritten.
                            If objMED_COST_INFO.TOTAL_MED_COST <> intTOTAL_MED_COST Then

                                cliDB.setSQL(" UPDATE MTI_CH SET " &
                                          ControlChars.CrLf & " TOTAL_MED_COST = @TOTAL_MED_COST" &
                                          ControlChars.CrLf & ",LASTUPDUSER_CD = @LASTUPDUSER_CD" &
                                          ControlChars.CrLf & ",LASTUPD_DT = @LASTUPD_DT " &
                                          ControlChars.CrLf & " WHERE PATIENT_NO = @PATIENT_NO " &
                                          ControlChars.CrLf & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " &
                                          ControlChars.CrLf & " AND CH_NO = @CH_NO")

                                cliDB.setParam("@PATIENT_NO", SqlDbType.VarChar)
                                cliDB.setParam("@HSP_HISTORY_NO", SqlDbType.Decimal)
                                cliDB.setParam("@CH_NO", SqlDbType.Decimal)
                                cliDB.setParam("@LASTUPD_DT", SqlDbType.DateTime)
                                cliDB.setParam("@LASTUPDUSER_CD", SqlDbType.VarChar)
                                cliDB.setParam("@TOTAL_MED_COST", SqlDbType.Decimal)

                                cliDB.setVal("@PATIENT_NO", objMED_COST_INFO.PATIENT_NO)
                                cliDB.setVal("@HSP_HISTORY_NO", objMED_COST_INFO.HSP_HISTORY_NO.Value)
                                ' CH_NO is required here as well, because .Value throws if the row
                                ' carries no CH number.
                                cliDB.setVal("@CH_NO", objMED_COST_INFO.CH_NO.Value)
                                cliDB.setVal("@LASTUPD_DT", Now)
                                cliDB.setVal("@LASTUPDUSER_CD", getLoginId)
                                cliDB.setVal("@TOTAL_MED_COST", intTOTAL_MED_COST)

                                cliDB.execNonQuery()


                            End If

                        Next
                    End Using
                End Using


            End Using

        Catch ex As Exception
            Throw
        Finally
            ' The Finally block clears the locals on both success and rethrow, and the Integer
            ' total becomes 0.
            arrMedCostItmInfo = Nothing
            arrMedCostInfo = Nothing
            objMED_COST_DATA = Nothing
            cliMEN = Nothing
            intTOTAL_MED_COST = Nothing
            arrMED_COST_DATA = Nothing
        End Try


    End Sub

    ''' <summary>
    ''' Overrides the base class's confirmation with a fixed MsgBoxResult.No, so no dialog is shown
    ''' and the answer never depends on user input.
    ''' </summary>
    Public Overrides Function PreUpdConfirm() As MsgBoxResult
        Return MsgBoxResult.No
    End Function

End Class
