' Recomputes the age at death in years, months and days from the birth and death dates of the
' current patient's death records, and writes the result to MTI_DEATH wherever the stored values
' disagree. All updates run in one transaction, which is committed after the loop or rolled back
' and rethrown on any error.
Option Strict Off
Option Explicit On

Imports XCM
Imports XSP
Imports XMS
Imports MRP

Partial Public Class MEN010F060
    Inherits MEN000F020

#Region "デフォルト年齢等計算"
    Private Sub Upd_DethInUpdate()
        log(clsSysMst.logLevel.DEBUG, "Upd_DethInUpdate", " 死亡情報（院内）_死亡時年齢値を修正 Start")
        Dim lclsCom As clsCom = Nothing
        Dim lalcDethInfo As ArrayList = Nothing
        Dim lintAGE_YY As Integer = Nothing
        Dim lintAGE_MM As Integer = Nothing
        Dim lintAGE_DD As Integer = Nothing
        Dim lblnUpdFlg As Boolean = False


        Try
            lclsCom = New clsCom
            ' A Nothing result ends the method before any connection or transaction is opened.
            lalcDethInfo = cliMEN010F060.getDeathInfo(PatientNo, 3, 1, True)
            If lalcDethInfo Is Nothing Then Exit Sub

            Using lclsDB As New clsDB(clsSysMst.ctlConfigData, False)
                With lclsDB
                    ' The transaction opens before the loop, so every update for this patient
                    ' commits or rolls back together.
                    .ctlTran(Tran.BEGIN, False)
                    Try

                        For Each ldatRec As datDeathInfo In lalcDethInfo
                            ' Records whose birth or death date fails IsDateEx are skipped
                            ' untouched, since no age can be computed for them.
                            If Not cliMEN010F060.IsDateEx(ldatRec.BIRTH_DT) OrElse Not cliMEN010F060.IsDateEx(ldatRec.DEATH_DT) Then Continue For
                            ' Reset for each record so a change found in an earlier record does
                            ' not force an update of this one.
                            lblnUpdFlg = False

                            '生年月日、死亡年月日を引数に渡し、
                            lclsCom.setCalcNenGetuNiti(ldatRec.BIRTH_DT, ldatRec.DEATH_DT, lintAGE_YY, lintAGE_MM, lintAGE_DD)

                            ' The first test flags a mismatch between null and zero. A stored
                            ' value with a computed 0 flags an update. A missing value with a
                            ' nonzero result also flags one: stored Nothing and computed 3 gives
                            ' False = False, which is True. The second test catches differing
                            ' numbers.
                            If ldatRec.DEATH_AGE.HasValue = (lintAGE_YY = 0) _
                            OrElse ldatRec.DEATH_AGE <> lintAGE_YY Then
                                lblnUpdFlg = True
                            End If

                            If ldatRec.DEATH_MONTH_AGE.HasValue = (lintAGE_MM = 0) _
                            OrElse ldatRec.DEATH_MONTH_AGE <> lintAGE_MM Then
                                lblnUpdFlg = True
                            End If

                            If ldatRec.DEATH_DAY_AGE.HasValue = (lintAGE_DD = 0) _
                            OrElse ldatRec.DEATH_DAY_AGE <> lintAGE_DD Then
                                lblnUpdFlg = True
                            End If

                            If lblnUpdFlg Then
                                ' The WHERE clause filters only on PATIENT_NO, so every MTI_DEATH
                                ' row with that number receives these three ages.
                                .setSQL("UPDATE MTI_DEATH SET " & _
                                        "  DEATH_AGE = @DEATH_AGE" & _
                                        ", DEATH_MONTH_AGE = @DEATH_MONTH_AGE" & _
                                        ", DEATH_DAY_AGE = @DEATH_DAY_AGE" & _
                                        ", LASTUPDUSER_CD = @LASTUPDUSER_CD" & _
                                        ", LASTUPD_DT = @LASTUPD_DT" & _
                                        " WHERE PATIENT_NO = @PATIENT_NO", False)

                                .setParam("@PATIENT_NO", SqlDbType.VarChar)
                                .setParam("@LASTUPD_DT", SqlDbType.DateTime)
                                .setParam("@LASTUPDUSER_CD", SqlDbType.VarChar)
                                .setParam("@DEATH_AGE", SqlDbType.Int)
                                .setParam("@DEATH_MONTH_AGE", SqlDbType.Int)
                                .setParam("@DEATH_DAY_AGE", SqlDbType.Int)

                                .setVal("@PATIENT_NO", ldatRec.PATIENT_NO)
                                .setVal("@LASTUPD_DT", Now)
                                .setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId)
                                .setVal("@DEATH_AGE", lintAGE_YY, False)
                                .setVal("@DEATH_MONTH_AGE", lintAGE_MM, False)
                                .setVal("@DEATH_DAY_AGE", lintAGE_DD, False)
                                .execNonQuery(False)
                            End If

                        Next

                        ' Commit happens once, after all records are processed.
                        .ctlTran(Tran.Commit, False)
                    Catch ex As Exception
                        ' On failure the whole batch is rolled back and the exception is rethrown
                        ' to the caller.
                        .ctlTran(Tran.Rollback, False)
                        Throw
                    End Try

                End With
            End Using

        Catch ex As Exception
            Throw
        Finally
            ' The locals are cleared whether the method succeeds or throws.
            lalcDethInfo = Nothing
            lintAGE_YY = Nothing
            lintAGE_MM = Nothing
            lintAGE_DD = Nothing
            lclsCom = Nothing
            lblnUpdFlg = False
        End Try

    End Sub
#End Region

End Class
