' Brings stored derived data for the patient in PatientNo back in line with the detail records it
' summarizes. Upd_ChInfoUpdate recounts the rows that each MTI_CH row owns in eleven detail tables
' and rewrites the MTI_CH count columns when any count differs. Upd_DiseaseInfoUpdate derives the
' eight group codes of each MTI_DISEASE row from its ICD10 code and rewrites them when any code
' differs. Each method reads its rows through cliMEN010F060, opens its own clsDB connection, and
' runs all of its updates in one transaction that is committed at the end or rolled back and
' rethrown on the first error.
Option Explicit On

Imports XCM

Partial Public Class MEN010F060
    Inherits MEN000F020

    ''' <summary>
    ''' Loads every MTI_CH row for PatientNo. For each row it runs one UNION ALL query that counts
    ''' matching records per detail table, copies any count that differs onto the row object, and
    ''' writes the object back to MTI_CH.
    ''' </summary>
    Private Sub Upd_ChInfoUpdate()
        log(clsSysMst.logLevel.DEBUG, "Upd_ChInfoUpdate", "科歴情報_病名数～分娩数のチェックの修正処理 Start")


        Dim ArrDat As ArrayList = Nothing
        Dim ChangeFlg As Boolean = False
        Dim RecordCountInfo As dat_CHChkRecordCountInfo = Nothing
        ' One list is reused for every CH row's query results, so it must be emptied between rows;
        ' see the Clear at the end of the loop.
        Dim RecordArr As ArrayList

        Try
            RecordArr = New ArrayList
            ' The CH rows are read before the connection below is opened, so this read happens
            ' outside the transaction.
            ArrDat = cliMEN010F060.getChInfo(PatientNo)

            ' The Using block disposes the connection even when the rollback path rethrows.
            Using oDB As New clsDB(clsSysMst.ctlConfigData, False)
                ' A single transaction covers every CH row, so a failure on any row undoes the
                ' updates already made for earlier rows.
                oDB.ctlTran(clsDB.ACTION.BEGIN, False)
                Try

                    For Each ChInfo As datChInfo In ArrDat
                        ' The flag is reset once per CH row, not once per count row in the inner
                        ' loop.
                        ChangeFlg = False
                        ' Each branch is an aggregate without GROUP BY, so it returns exactly one
                        ' row even when nothing matches, which gives eleven rows per CH row with
                        ' CNT 0 for empty tables. COUNT(column) skips rows where that column is
                        ' null, while COUNT(*) counts every row. The literal TABLENAME in each
                        ' branch is the key that the Select Case below matches on.
                        oDB.setSQL("SELECT 'MTI_MED_COST' AS TABLENAME, COUNT(*) AS CNT FROM MTI_MED_COST WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO UNION ALL SELECT 'MTI_EMERGENCY' AS TABLENAME, COUNT(EMERGENCY_SERIAL_NO) AS CNT FROM MTI_EMERGENCY WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO UNION ALL SELECT 'MTI_TEST' AS TABLENAME, COUNT(TEST_SERIAL_NO) AS CNT FROM MTI_TEST WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO UNION ALL SELECT 'MTI_CARE' AS TABLENAME, COUNT(CARE_SERIAL_NO) AS CNT FROM MTI_CARE WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO UNION ALL SELECT 'MTI_OPE' AS TABLENAME, COUNT(OPE_SERIAL_NO)  AS CNT FROM MTI_OPE  WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO UNION ALL SELECT 'MTI_OTHER_DEPT' AS TABLENAME, COUNT(*) AS CNT FROM MTI_OTHER_DEPT WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO UNION ALL SELECT 'MTI_DISEASE' AS TABLENAME, COUNT(DISEASE_SERIAL_NO) AS CNT FROM MTI_DISEASE  WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO UNION ALL SELECT 'MTI_CB' AS TABLENAME, COUNT(*) AS CNT FROM  MTI_CB  WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO UNION ALL SELECT 'MTI_ASST1' AS TABLENAME, COUNT(*) AS CNT FROM MTI_ASST1 WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO UNION ALL SELECT 'MTI_ASST2' AS TABLENAME, COUNT(*) AS CNT FROM MTI_ASST2 WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO UNION ALL SELECT 'MTI_PATH' AS TABLENAME, COUNT(PATH_SERIAL_NO) AS CNT FROM MTI_PATH  WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO", False)
                        ' The key parameters are declared again after each setSQL, because the
                        ' UPDATE further down prepares a different statement on the same oDB
                        ' within the same pass.
                        oDB.setParam("@PATIENT_NO", clsDB.PARAMTYPE.VARCHAR)
                        oDB.setParam("@HSP_HISTORY_NO", clsDB.PARAMTYPE.NUMBER)
                        oDB.setParam("@CH_NO", clsDB.PARAMTYPE.NUMBER)
                        ' The keys are passed here as they are on the object; the UPDATE below
                        ' passes .Value instead.
                        oDB.setVal("@PATIENT_NO", ChInfo.PATIENT_NO)
                        oDB.setVal("@HSP_HISTORY_NO", ChInfo.HSP_HISTORY_NO)
                        oDB.setVal("@CH_NO", ChInfo.CH_NO)
                        ' Each result row becomes a dat_CHChkRecordCountInfo, with its TABLENAME
                        ' and CNT filled from the query columns of the same names.
                        oDB.execQuery(GetType(dat_CHChkRecordCountInfo), RecordArr, False)

                        If RecordArr.Count <> 0 Then
                            For Each RecordCountInfo In RecordArr
                                ' Example: if ChInfo.TEST_COUNT is 3 and the MTI_TEST row has CNT
                                ' 5, TEST_COUNT becomes 5 and ChangeFlg becomes True. Branches
                                ' whose counts already match leave the object untouched.
                                Select Case RecordCountInfo.TABLENAME
                                    Case "MTI_MED_COST"
                                        If ChInfo.MED_COST_COUNT <> RecordCountInfo.CNT Then
                                            ChInfo.MED_COST_COUNT = RecordCountInfo.CNT
                                            ChangeFlg = True
                                        End If
                                    Case "MTI_EMERGENCY"
                                        If ChInfo.EMERGENCY_COUNT <> RecordCountInfo.CNT Then
                                            ChInfo.EMERGENCY_COUNT = RecordCountInfo.CNT
                                            ChangeFlg = True
                                        End If
                                    Case "MTI_TEST"
                                        If ChInfo.TEST_COUNT <> RecordCountInfo.CNT Then
                                            ChInfo.TEST_COUNT = RecordCountInfo.CNT
                                            ChangeFlg = True
                                        End If
                                    Case "MTI_CARE"
                                        If ChInfo.CARE_COUNT <> RecordCountInfo.CNT Then
                                            ChInfo.CARE_COUNT = RecordCountInfo.CNT
                                            ChangeFlg = True
                                        End If
                                    Case "MTI_OPE"
                                        If ChInfo.OPE_COUNT <> RecordCountInfo.CNT Then
                                            ChInfo.OPE_COUNT = RecordCountInfo.CNT
                                            ChangeFlg = True
                                        End If
                                    Case "MTI_OTHER_DEPT"
                                        If ChInfo.OTHER_DEPT_COUNT <> RecordCountInfo.CNT Then
                                            ChInfo.OTHER_DEPT_COUNT = RecordCountInfo.CNT
                                            ChangeFlg = True
                                        End If
                                    Case "MTI_DISEASE"
                                        If ChInfo.DISEASE_COUNT <> RecordCountInfo.CNT Then
                                            ChInfo.DISEASE_COUNT = RecordCountInfo.CNT
                                            ChangeFlg = True
                                        End If
                                    Case "MTI_CB"
                                        If ChInfo.CB_COUNT <> RecordCountInfo.CNT Then
                                            ChInfo.CB_COUNT = RecordCountInfo.CNT
                                            ChangeFlg = True
                                        End If
                                    Case "MTI_ASST1"
                                        If ChInfo.ASST_ITM1_COUNT <> RecordCountInfo.CNT Then
                                            ChInfo.ASST_ITM1_COUNT = RecordCountInfo.CNT
                                            ChangeFlg = True
                                        End If
                                    Case "MTI_ASST2"
                                        If ChInfo.ASST_ITM2_COUNT <> RecordCountInfo.CNT Then
                                            ChInfo.ASST_ITM2_COUNT = RecordCountInfo.CNT
                                            ChangeFlg = True
                                        End If
                                    Case "MTI_PATH"
                                        If ChInfo.PATH_COUNT <> RecordCountInfo.CNT Then
                                            ChInfo.PATH_COUNT = RecordCountInfo.CNT
                                            ChangeFlg = True
                                        End If
                                    ' A TABLENAME that is not one of the eleven literals in the
                                    ' query changes nothing.
                                    Case Else
                                        '処理なし

                                End Select

                                ' This check sits inside the loop over count rows, and ChangeFlg
                                ' stays True for the rest of this CH row once it is set. From the
                                ' first differing count onward, the UPDATE therefore runs once for
                                ' each remaining count row, each time writing the object's current
                                ' counts.
                                If ChangeFlg Then
                                    ' All eleven count columns and the two audit columns are
                                    ' written, not just the count that changed, so every column
                                    ' takes its value from the object.
                                    oDB.setSQL("UPDATE MTI_CH SET  DISEASE_COUNT = @DISEASE_COUNT, OPE_COUNT = @OPE_COUNT, CARE_COUNT = @CARE_COUNT, TEST_COUNT = @TEST_COUNT, ASST_ITM1_COUNT = @ASST_ITM1_COUNT, ASST_ITM2_COUNT = @ASST_ITM2_COUNT, CB_COUNT = @CB_COUNT, EMERGENCY_COUNT = @EMERGENCY_COUNT, OTHER_DEPT_COUNT = @OTHER_DEPT_COUNT, MED_COST_COUNT = @MED_COST_COUNT, PATH_COUNT = @PATH_COUNT, LASTUPDUSER_CD = @LASTUPDUSER_CD, LASTUPD_DT = @LASTUPD_DT  WHERE PATIENT_NO = @PATIENT_NO  AND HSP_HISTORY_NO = @HSP_HISTORY_NO  AND CH_NO = @CH_NO", False)
                                    oDB.setParam("@PATIENT_NO", clsDB.PARAMTYPE.VARCHAR)
                                    oDB.setParam("@HSP_HISTORY_NO", clsDB.PARAMTYPE.NUMBER)
                                    oDB.setParam("@CH_NO", clsDB.PARAMTYPE.NUMBER)
                                    oDB.setParam("@LASTUPD_DT", clsDB.PARAMTYPE.DATETIME)
                                    oDB.setParam("@LASTUPDUSER_CD", clsDB.PARAMTYPE.VARCHAR)
                                    oDB.setParam("@DISEASE_COUNT", clsDB.PARAMTYPE.NUMBER)
                                    oDB.setParam("@OPE_COUNT", clsDB.PARAMTYPE.NUMBER)
                                    oDB.setParam("@CARE_COUNT", clsDB.PARAMTYPE.NUMBER)
                                    oDB.setParam("@TEST_COUNT", clsDB.PARAMTYPE.NUMBER)
                                    oDB.setParam("@ASST_ITM1_COUNT", clsDB.PARAMTYPE.NUMBER)
                                    oDB.setParam("@ASST_ITM2_COUNT", clsDB.PARAMTYPE.NUMBER)
                                    oDB.setParam("@CB_COUNT", clsDB.PARAMTYPE.NUMBER)
                                    oDB.setParam("@EMERGENCY_COUNT", clsDB.PARAMTYPE.NUMBER)
                                    oDB.setParam("@OTHER_DEPT_COUNT", clsDB.PARAMTYPE.NUMBER)
                                    oDB.setParam("@MED_COST_COUNT", clsDB.PARAMTYPE.NUMBER)
                                    oDB.setParam("@PATH_COUNT", clsDB.PARAMTYPE.NUMBER)
                                    oDB.setVal("@PATIENT_NO", ChInfo.PATIENT_NO)
                                    ' .Value throws if the key is null; the exception reaches the
                                    ' Catch below and rolls back the whole transaction.
                                    oDB.setVal("@HSP_HISTORY_NO", ChInfo.HSP_HISTORY_NO.Value)
                                    oDB.setVal("@CH_NO", ChInfo.CH_NO.Value)
                                    ' A count that is null on the object is stored as 0; for
                                    ' example, a null CARE_COUNT is written as 0 even when only
                                    ' TEST_COUNT changed. The same rule applies to each of the
                                    ' eleven counts.
                                    If ChInfo.DISEASE_COUNT.HasValue Then
                                        oDB.setVal("@DISEASE_COUNT", ChInfo.DISEASE_COUNT.Value, False)
                                    Else
                                        oDB.setVal("@DISEASE_COUNT", 0, False)
                                    End If
                                    If ChInfo.OPE_COUNT.HasValue Then
                                        oDB.setVal("@OPE_COUNT", ChInfo.OPE_COUNT.Value, False)
                                    Else
                                        oDB.setVal("@OPE_COUNT", 0, False)
                                    End If
                                    If ChInfo.CARE_COUNT.HasValue Then
                                        oDB.setVal("@CARE_COUNT", ChInfo.CARE_COUNT.Value, False)
                                    Else
                                        oDB.setVal("@CARE_COUNT", 0, False)
                                    End If
                                    If ChInfo.TEST_COUNT.HasValue Then
                                        oDB.setVal("@TEST_COUNT", ChInfo.TEST_COUNT.Value, False)
                                    Else
                                        oDB.setVal("@TEST_COUNT", 0, False)
                                    End If
                                    If ChInfo.ASST_ITM1_COUNT.HasValue Then
                                        oDB.setVal("@ASST_ITM1_COUNT", ChInfo.ASST_ITM1_COUNT.Value, False)
                                    Else
                                        oDB.setVal("@ASST_ITM1_COUNT", 0, False)
                                    End If
                                    If ChInfo.ASST_ITM2_COUNT.HasValue Then
                                        oDB.setVal("@ASST_ITM2_COUNT", ChInfo.ASST_ITM2_COUNT.Value, False)
                                    Else
                                        oDB.setVal("@ASST_ITM2_COUNT", 0, False)
                                    End If
                                    If ChInfo.CB_COUNT.HasValue Then
                                        oDB.setVal("@CB_COUNT", ChInfo.CB_COUNT.Value, False)
                                    Else
                                        oDB.setVal("@CB_COUNT", 0, False)
                                    End If
                                    If ChInfo.EMERGENCY_COUNT.HasValue Then
                                        oDB.setVal("@EMERGENCY_COUNT", ChInfo.EMERGENCY_COUNT.Value, False)
                                    Else
                                        oDB.setVal("@EMERGENCY_COUNT", 0, False)
                                    End If
                                    If ChInfo.OTHER_DEPT_COUNT.HasValue Then
                                        oDB.setVal("@OTHER_DEPT_COUNT", ChInfo.OTHER_DEPT_COUNT.Value, False)
                                    Else
                                        oDB.setVal("@OTHER_DEPT_COUNT", 0, False)
                                    End If
                                    If ChInfo.MED_COST_COUNT.HasValue Then
                                        oDB.setVal("@MED_COST_COUNT", ChInfo.MED_COST_COUNT.Value, False)
                                    Else
                                        oDB.setVal("@MED_COST_COUNT", 0, False)
                                    End If
                                    If ChInfo.PATH_COUNT.HasValue Then
                                        oDB.setVal("@PATH_COUNT", ChInfo.PATH_COUNT.Value, False)
                                    Else
                                        oDB.setVal("@PATH_COUNT", 0, False)
                                    End If

                                    ' Now is read separately for each UPDATE, so rows written in
                                    ' one run can carry slightly different LASTUPD_DT values.
                                    oDB.setVal("@LASTUPD_DT", Now)
                                    oDB.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                                    oDB.execNonQuery(False)
                                End If
                            Next
                        End If
                        ' Without this, the next CH row's loop would also see the previous rows'
                        ' count results.
                        RecordArr.Clear()
                    Next

                    ' The commit happens only after every CH row has been processed.
                    oDB.ctlTran(clsDB.ACTION.COMMIT, False)
                Catch ex As Exception
                    ' The rollback runs before the exception is rethrown, so the caller sees the
                    ' original error with no partial updates left behind.
                    oDB.ctlTran(clsDB.ACTION.ROLLBACK, False)
                    Throw
                End Try
            End Using
        Catch ex As Exception
            ' Rethrowing here passes the error to the caller unchanged; the Finally block still
            ' runs.
            Throw
        Finally
            ArrDat = Nothing
            ' Assigning Nothing to a Boolean sets it to False.
            ChangeFlg = Nothing
            RecordArr = Nothing
            RecordCountInfo = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Loads every MTI_DISEASE row for PatientNo, derives the row's eight group codes from its
    ''' ICD10_CD through clsMENCOMMON, and writes the codes back with an UPDATE when any of them
    ''' differs from the stored value.
    ''' </summary>
    Private Sub Upd_DiseaseInfoUpdate()
        log(clsSysMst.logLevel.DEBUG, "Upd_DiseaseInfoUpdate", "病名情報分類コードがセットされていないものの修正処理 Start")

        ' One helper instance serves every disease row in the loop.
        Dim objComm As clsMENCOMMON = Nothing

        Dim ArrDat As ArrayList = Nothing
        Dim ICD10_CD As String = Nothing

        Dim L_GRP_CD_Sub As String = Nothing
        Dim M_GRP_CD_Sub As String = Nothing
        Dim S_GRP_CD_Sub As String = Nothing
        Dim GRP300_CD_Sub As String = Nothing
        Dim A_GRP_CD_Sub As String = Nothing
        Dim B_GRP_CD_Sub As String = Nothing
        Dim C_GRP_CD_Sub As String = Nothing
        Dim DEATH_GRP_CD_Sub As String = Nothing

        Dim ChangeFlg As Boolean = False

        Try

            objComm = New clsMENCOMMON
            ' Like the CH rows above, the disease rows are read before the transaction begins.
            ArrDat = cliMEN010F060.getDiseaseNameInfo(PatientNo)

            Using oDB As New clsDB(clsSysMst.ctlConfigData, False)
                oDB.ctlTran(clsDB.ACTION.BEGIN, False)
                Try

                    For Each DiseaseNameInfo As datDiseaseNameInfo In ArrDat
                        ChangeFlg = False
                        ICD10_CD = DiseaseNameInfo.ICD10_CD
                        ' The outputs are cleared before each lookup, so a code that the lookup
                        ' leaves unset compares as empty instead of keeping the previous row's
                        ' value.
                        S_GRP_CD_Sub = String.Empty
                        L_GRP_CD_Sub = String.Empty
                        M_GRP_CD_Sub = String.Empty
                        GRP300_CD_Sub = String.Empty
                        A_GRP_CD_Sub = String.Empty
                        B_GRP_CD_Sub = String.Empty
                        C_GRP_CD_Sub = String.Empty
                        DEATH_GRP_CD_Sub = String.Empty

                        ' The eight output variables are passed in the order S, L, M, 300, A, B,
                        ' C, DEATH; this order differs from the order of the comparisons below, so
                        ' keep the two in step when adding a code.
                        objComm.getICD10ToByomeiBunruCode(ICD10_CD, S_GRP_CD_Sub, L_GRP_CD_Sub, M_GRP_CD_Sub, GRP300_CD_Sub, A_GRP_CD_Sub, B_GRP_CD_Sub, C_GRP_CD_Sub, DEATH_GRP_CD_Sub)

                        ' VB string inequality treats Nothing and an empty string as equal. For
                        ' example, a null L_GRP_CD against an empty derived code causes no change,
                        ' so such a row is not rewritten on that code alone.
                        If DiseaseNameInfo.L_GRP_CD <> L_GRP_CD_Sub Then
                            DiseaseNameInfo.L_GRP_CD = L_GRP_CD_Sub
                            ChangeFlg = True
                        End If
                        If DiseaseNameInfo.M_GRP_CD <> M_GRP_CD_Sub Then
                            DiseaseNameInfo.M_GRP_CD = M_GRP_CD_Sub
                            ChangeFlg = True
                        End If
                        If DiseaseNameInfo.S_GRP_CD <> S_GRP_CD_Sub Then
                            DiseaseNameInfo.S_GRP_CD = S_GRP_CD_Sub
                            ChangeFlg = True
                        End If
                        If DiseaseNameInfo.GRP300_CD <> GRP300_CD_Sub Then
                            DiseaseNameInfo.GRP300_CD = GRP300_CD_Sub
                            ChangeFlg = True
                        End If
                        If DiseaseNameInfo.A_GRP_CD <> A_GRP_CD_Sub Then
                            DiseaseNameInfo.A_GRP_CD = A_GRP_CD_Sub
                            ChangeFlg = True
                        End If
                        If DiseaseNameInfo.B_GRP_CD <> B_GRP_CD_Sub Then
                            DiseaseNameInfo.B_GRP_CD = B_GRP_CD_Sub
                            ChangeFlg = True
                        End If
                        If DiseaseNameInfo.C_GRP_CD <> C_GRP_CD_Sub Then
                            DiseaseNameInfo.C_GRP_CD = C_GRP_CD_Sub
                            ChangeFlg = True
                        End If
                        If DiseaseNameInfo.DEATH_GRP_CD <> DEATH_GRP_CD_Sub Then
                            DiseaseNameInfo.DEATH_GRP_CD = DEATH_GRP_CD_Sub
                            ChangeFlg = True
                        End If

                        ' At most one UPDATE runs per disease row, and it writes all eight codes
                        ' from the object.
                        If ChangeFlg Then
                            ' The row is identified by four key columns; DISEASE_SERIAL_NO
                            ' separates disease rows that belong to the same CH row.
                            oDB.setSQL("UPDATE MTI_DISEASE SET  L_GRP_CD = @L_GRP_CD, M_GRP_CD = @M_GRP_CD, S_GRP_CD = @S_GRP_CD, GRP300_CD = @GRP300_CD, A_GRP_CD = @A_GRP_CD, B_GRP_CD = @B_GRP_CD, C_GRP_CD = @C_GRP_CD, DEATH_GRP_CD = @DEATH_GRP_CD, LASTUPDUSER_CD = @LASTUPDUSER_CD, LASTUPD_DT = @LASTUPD_DT  WHERE PATIENT_NO = @PATIENT_NO  AND HSP_HISTORY_NO = @HSP_HISTORY_NO  AND CH_NO = @CH_NO  AND DISEASE_SERIAL_NO = @DISEASE_SERIAL_NO", False)
                            oDB.setParam("@PATIENT_NO", clsDB.PARAMTYPE.VARCHAR)
                            oDB.setParam("@HSP_HISTORY_NO", clsDB.PARAMTYPE.NUMBER)
                            oDB.setParam("@CH_NO", clsDB.PARAMTYPE.NUMBER)
                            oDB.setParam("@DISEASE_SERIAL_NO", clsDB.PARAMTYPE.NUMBER)
                            oDB.setParam("@L_GRP_CD", clsDB.PARAMTYPE.VARCHAR)
                            oDB.setParam("@M_GRP_CD", clsDB.PARAMTYPE.VARCHAR)
                            oDB.setParam("@S_GRP_CD", clsDB.PARAMTYPE.VARCHAR)
                            oDB.setParam("@GRP300_CD", clsDB.PARAMTYPE.VARCHAR)
                            oDB.setParam("@A_GRP_CD", clsDB.PARAMTYPE.VARCHAR)
                            oDB.setParam("@B_GRP_CD", clsDB.PARAMTYPE.VARCHAR)
                            oDB.setParam("@C_GRP_CD", clsDB.PARAMTYPE.VARCHAR)
                            oDB.setParam("@DEATH_GRP_CD", clsDB.PARAMTYPE.VARCHAR)
                            oDB.setParam("@LASTUPD_DT", clsDB.PARAMTYPE.DATETIME)
                            oDB.setParam("@LASTUPDUSER_CD", clsDB.PARAMTYPE.VARCHAR)
                            oDB.setVal("@PATIENT_NO", DiseaseNameInfo.PATIENT_NO)
                            ' A null key makes .Value throw, which rolls back every update this
                            ' method has made.
                            oDB.setVal("@HSP_HISTORY_NO", DiseaseNameInfo.HSP_HISTORY_NO.Value)
                            oDB.setVal("@CH_NO", DiseaseNameInfo.CH_NO.Value)
                            oDB.setVal("@DISEASE_SERIAL_NO", DiseaseNameInfo.DISEASE_SERIAL_NO.Value)
                            ' The codes are written as the lookup produced them, including empty
                            ' strings.
                            oDB.setVal("@L_GRP_CD", DiseaseNameInfo.L_GRP_CD)
                            oDB.setVal("@M_GRP_CD", DiseaseNameInfo.M_GRP_CD)
                            oDB.setVal("@S_GRP_CD", DiseaseNameInfo.S_GRP_CD)
                            oDB.setVal("@GRP300_CD", DiseaseNameInfo.GRP300_CD)
                            oDB.setVal("@A_GRP_CD", DiseaseNameInfo.A_GRP_CD)
                            oDB.setVal("@B_GRP_CD", DiseaseNameInfo.B_GRP_CD)
                            oDB.setVal("@C_GRP_CD", DiseaseNameInfo.C_GRP_CD)
                            oDB.setVal("@DEATH_GRP_CD", DiseaseNameInfo.DEATH_GRP_CD)
                            ' The audit columns are set in the same way as in Upd_ChInfoUpdate:
                            ' the current time and clsSysMst.getLoginId.
                            oDB.setVal("@LASTUPD_DT", Now)
                            oDB.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                            oDB.execNonQuery(False)
                        End If
                    Next

                    ' One commit covers every changed disease row.
                    oDB.ctlTran(clsDB.ACTION.COMMIT, False)
                Catch ex As Exception
                    ' The transaction is rolled back before the exception is rethrown, so no
                    ' disease row keeps a partial update.
                    oDB.ctlTran(clsDB.ACTION.ROLLBACK, False)
                    Throw
                End Try
            End Using
        Catch ex As Exception
            Throw
        Finally
            objComm = Nothing
            ArrDat = Nothing
            ICD10_CD = Nothing

            S_GRP_CD_Sub = Nothing
            L_GRP_CD_Sub = Nothing
            M_GRP_CD_Sub = Nothing
            GRP300_CD_Sub = Nothing
            A_GRP_CD_Sub = Nothing
            B_GRP_CD_Sub = Nothing
            C_GRP_CD_Sub = Nothing
            DEATH_GRP_CD_Sub = Nothing
            ' Resetting the locals here has no effect outside the method; it mirrors the cleanup
            ' in Upd_ChInfoUpdate.
            ChangeFlg = False
        End Try
    End Sub

End Class
