' Reads one patient's records for the detail screen: ward stays within a course, diseases,
' operations and their surgeons, care, emergency visits, and CB and CB child rows. Every method
' takes the same path: it opens a new XCM.clsDB from the system configuration inside Using, sets a
' parameterised SQL text, declares the parameters and then gives their values, and lets execQuery
' fill an ArrayList with rows of a dat* type. The methods share no state and need no call order.
' getChWardInfo and getOpeDoctorInfo narrow the query by hospitalisation history and course; the
' doctor query also narrows by the operation serial number that getOpeInfo returns among its key
' columns. The other methods filter by patient number alone. When execQuery gives a result of zero
' or less, a method returns Nothing instead of an empty list, and exceptions are rethrown after
' xDB is disposed.
Option Strict Off
Option Explicit On

Imports MRP.MRPEX.clsDatabaseProcedure
Imports XCM.clsFormat
Imports XCM.clsCommon
Imports XCM.clsCellCtrl
Imports XCM.clsRevision
Imports XCM.clsCodeSearch
Imports XCM.clsGrid
Imports BCP.DAO.VBQueryObject
Imports BCP.DAO.VBQueryRecord

Partial Public NotInheritable Class clsMEN010F060
    Implements IDisposable

#Region "注がん病床詳細 (MEN010F060)"

    ''' <summary>
    ''' 注がん病棟情報を取得します.
    ''' </summary>
    ''' <param name="rPatientNo">患者番号</param>
    ''' <param name="rHspHistoryNo">入院履歴番号</param>
    ''' <param name="rChNo">クール番号</param>
    ''' <returns>ArrayList(datChWardInfo)</returns>
    ''' <remarks></remarks>
    Function getChWardInfo(ByVal rPatientNo As String, _
                           ByVal rHspHistoryNo As String, _
                           ByVal rChNo As String) As ArrayList

        ' The list is handed to execQuery to be filled in place. It becomes the return value only
        ' when execQuery's result is positive.
        Dim xALChWard As ArrayList = Nothing    '注がん病棟情報
        ' Only the sign of this value is tested below. Zero and any negative result both lead to
        ' Nothing.
        Dim ret As Long = 0                     '実行結果

        Try
            ' A new list is built on every call, so rows from an earlier call can never appear in
            ' this one.
            xALChWard = New ArrayList
            ' Using calls Dispose on xDB at End Using, and also when an exception leaves the
            ' block. The connection object therefore never outlives the call. The False argument
            ' is passed to clsDB as it stands.
            Using xDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' Inside this block the dotted calls go to xDB in a fixed order: SQL text,
                ' parameter declarations, parameter values, then execQuery. Every method in this
                ' class keeps that same order.
                With xDB

                    ' SQL文設定
                    .setSQL("SELECT " _
                            & "MTI_WARD.PATIENT_NO, " _
                            & "MTI_WARD.HSP_HISTORY_NO, " _
                            & "MTI_WARD.CH_NO, " _
                            & "MTI_WARD.WARD_SERIAL_NO, " _
                            & "MTI_WARD.MAIN_WARD_FLG, " _
                            & "MTI_WARD.WARD_CD, " _
                            & "MTI_WARD.WARD_START_DT, " _
                            & "MTI_WARD.WARD_END_DT, " _
                            & "MTI_WARD.WARD_DAYS, " _
                            & "MTM_WARD.WARD_NM, " _
                            & "MTM_WARD.SEVERE_DIV " _
                            & "FROM " _
                            & "MTI_WARD " _
                            & "LEFT JOIN MTM_WARD " _
                            & "ON MTI_WARD.WARD_CD = MTM_WARD.WARD_CD " _
                            & "WHERE " _
                            & "MTI_WARD.PATIENT_NO = @PATIENT_NO " _
                            & "AND MTI_WARD.HSP_HISTORY_NO = @HSP_HISTORY_NO " _
                            & "AND MTI_WARD.CH_NO = @CH_NO " _
                            & "ORDER BY " _
                            & "MTI_WARD.PATIENT_NO, " _
                            & "MTI_WARD.HSP_HISTORY_NO, " _
                            & "MTI_WARD.CH_NO, " _
                            & "MTI_WARD.WARD_SERIAL_NO", False)

                    ' パラメータ設定
                    .setParam("@PATIENT_NO", SqlDbType.Decimal)
                    ' The patient number is declared Decimal, while the history and course numbers
                    ' are BigInt. All three string arguments go to setVal unchanged.
                    .setParam("@HSP_HISTORY_NO", SqlDbType.BigInt)
                    .setParam("@CH_NO", SqlDbType.BigInt)
                    ' パラメータ値設定
                    .setVal("@PATIENT_NO", rPatientNo)
                    .setVal("@HSP_HISTORY_NO", rHspHistoryNo)
                    ' All three keys are fixed by the WHERE clause, so the ORDER BY in effect
                    ' sorts by WARD_SERIAL_NO alone. For example, stored serials 3, 1, 2 come back
                    ' as 1, 2, 3.
                    .setVal("@CH_NO", rChNo)

                    'データ取得
                    ret = .execQuery(GetType(datChWardInfo), xALChWard, True)

                    '注がん病棟情報が存在しない場合はエラーを返す
                    If ret > 0 Then
                        ' MTM_WARD is LEFT JOINed, so a ward row whose WARD_CD has no master entry
                        ' is still returned, with WARD_NM and SEVERE_DIV empty.
                        getChWardInfo = xALChWard
                    Else
                        ' When no rows are found the caller receives Nothing rather than an empty
                        ' ArrayList, so it must test for Nothing before iterating.
                        getChWardInfo = Nothing
                    End If

                End With
            End Using

        Catch ex As Exception
            ' Throw with no operand rethrows the same exception with its stack trace intact. No
            ' other handling is added here.
            Throw
        Finally
            ' Clearing the local does not change the result, because the function's return value
            ' already holds its own reference to the list.
            xALChWard = Nothing
            ' Assigning Nothing to a Long sets it to 0.
            ret = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 病名情報を取得します.
    ''' </summary>
    ''' <param name="rPatientNo">患者番号</param>
    ''' <returns>ArrayList(datDiseaseNameInfo)</returns>
    ''' <remarks></remarks>
    Function getDiseaseNameInfo(ByVal rPatientNo As String) As ArrayList

        ' The list is filled by execQuery with datDiseaseNameInfo rows and returned only when the
        ' result is positive.
        Dim xALDiseaseName As ArrayList = Nothing    '病名情報
        ' A result of zero or below maps to Nothing further down.
        Dim ret As Long = 0                          '実行結果

        Try
            ' The query starts from MTI_HSP and LEFT JOINs through MTI_CH to MTI_DISEASE on
            ' patient, history and course. The WHERE clause then tests MTI_DISEASE.PATIENT_NO, so
            ' any hospitalisation or course with no matching disease is dropped. Each returned row
            ' therefore carries a disease record.
            xALDiseaseName = New ArrayList
            ' As in the other methods, xDB is disposed whether the query completes or throws.
            Using xDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' Two FIXED_CD columns are selected: one from MTM_OUT_HSP_OUTCOME and one from
                ' MTM_DISEASE_DIV, aliased DISEASE_DIV_FIXED_CD. MTI_CH.END_DT becomes CH_END_DT.
                ' The aliases keep these columns apart from each other and from MTI_DISEASE.END_DT
                ' when rows are mapped onto datDiseaseNameInfo. MTI_HSP.PATIENT_NO is likewise
                ' returned as HSP_PATIENT_NO.
                With xDB

                    ' SQL文設定
                    .setSQL("SELECT " _
                            & "MTI_HSP.PATIENT_NO AS HSP_PATIENT_NO, " _
                            & "MTI_DISEASE.PATIENT_NO, " _
                            & "MTI_DISEASE.HSP_HISTORY_NO, " _
                            & "MTI_DISEASE.CH_NO, " _
                            & "MTI_DISEASE.DISEASE_SERIAL_NO, " _
                            & "MTI_DISEASE.HSP_CHANCE_DISEASE_FLG, " _
                            & "MTI_DISEASE.DISEASE_MED_RES_FLG1, " _
                            & "MTI_DISEASE.DISEASE_MED_RES_FLG2, " _
                            & "MTI_DISEASE.DEATH_DISEASE_FLG, " _
                            & "MTI_DISEASE.DISEASE_DIV, " _
                            & "MTI_DISEASE.DISEASE, " _
                            & "MTI_DISEASE.DIAGNOSIS_DT, " _
                            & "MTI_DISEASE.ONSET_DT, " _
                            & "MTI_DISEASE.END_DT, " _
                            & "MTI_DISEASE.ICD10_CD, " _
                            & "MTI_DISEASE.DISEASE_OUTCOME_CD, " _
                            & "MTI_DISEASE.PLURAL_GRP_CD, " _
                            & "MTI_DISEASE.REMARKS1, " _
                            & "MTI_DISEASE.REMARKS2, " _
                            & "MTI_DISEASE.HSP_DISEASE_CD, " _
                            & "MTI_DISEASE.ICD9_CD, " _
                            & "MTI_DISEASE.CAUSE_GRP_CD, " _
                            & "MTI_DISEASE.DEATH_CAUSE_FLG, " _
                            & "MTI_DISEASE.SPECIMEN_NO, " _
                            & "MTI_DISEASE.ICDO_FORM_CD, " _
                            & "MTI_DISEASE.ICDO_FORM_6DIGS_CD, " _
                            & "MTI_DISEASE.L_GRP_CD, " _
                            & "MTI_DISEASE.M_GRP_CD, " _
                            & "MTI_DISEASE.S_GRP_CD, " _
                            & "MTI_DISEASE.GRP300_CD, " _
                            & "MTI_DISEASE.A_GRP_CD, " _
                            & "MTI_DISEASE.B_GRP_CD, " _
                            & "MTI_DISEASE.C_GRP_CD, " _
                            & "MTI_DISEASE.DEATH_GRP_CD, " _
                            & "MTI_DISEASE.CAUSE_L_GRP_CD, " _
                            & "MTI_DISEASE.CAUSE_DEATH_GRP_CD, " _
                            & "MTI_DISEASE.CAUSE_4GRP_PTN, " _
                            & "MTI_DISEASE.CAUSE_4DIGS_CD, " _
                            & "MTI_DISEASE.ICD9_L_GRP_CD, " _
                            & "MTI_DISEASE.ICD9_M_GRP_CD, " _
                            & "MTI_DISEASE.ICD9_ASST_GRP1_CD, " _
                            & "MTI_DISEASE.ICD9_ASST_GRP2_CD, " _
                            & "MTI_DISEASE.ICD9_ASST_GRP3_CD, " _
                            & "MTI_DISEASE.DISEASE_MNG_DIV, " _
                            & "MTI_DISEASE.DISEASE_MNG_NO, " _
                            & "MTI_DISEASE.HSP_DISEASE_FLG, " _
                            & "MTI_DISEASE.AFTER_HSP_DISEASE_FLG, " _
                            & "MTI_DISEASE.CNR_REG_STATUS_CD, " _
                            & "MTI_DISEASE.CNR_REG_EXTRACT_DT, " _
                            & "MTI_DISEASE.ICDO_MNG_DIV, " _
                            & "MTI_DISEASE.ICDO_MNG_NO, " _
                            & "MTI_DISEASE.ICDO_FORM_NM, " _
                            & "MTI_DISEASE.DIRECT_DEATH_DISEASE_FLG, " _
                            & "MTI_DISEASE.DIRECT_DEATH_CAUSE_FLG_V3, " _
                            & "MTI_DISEASE.CAUSE_GRP_NM, " _
                            & "MTI_DISEASE.CAUSE_4GRP_NM, " _
                            & "MTI_DISEASE.DATA_CAPTURE_DT, " _
                            & "MTI_DISEASE.NEW_REG_DT, " _
                            & "MTI_DISEASE.LASTUPDUSER_CD, " _
                            & "MTI_DISEASE.LASTUPD_DT, " _
                            & "MTI_CH.END_DT as CH_END_DT, " _
                            & "MTI_CH.END_OUTCOME_CD, " _
                            & "MTM_OUT_HSP_OUTCOME.FIXED_CD, " _
                            & "MTM_DISEASE_DIV.DISEASE_DIV_NM, " _
                            & "MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_NM, " _
                            & " MTM_DISEASE_DIV.FIXED_CD as DISEASE_DIV_FIXED_CD " _
                            & "FROM (((((MTI_HSP  " _
                            & "LEFT JOIN MTI_CH ON (MTI_HSP.PATIENT_NO = MTI_CH.PATIENT_NO) AND (MTI_HSP.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO)) " _
                            & "LEFT JOIN MTI_DISEASE ON (MTI_CH.PATIENT_NO = MTI_DISEASE.PATIENT_NO)  " _
                            & "  AND (MTI_CH.HSP_HISTORY_NO = MTI_DISEASE.HSP_HISTORY_NO) AND (MTI_CH.CH_NO = MTI_DISEASE.CH_NO)) " _
                            & "LEFT JOIN MTM_DISEASE_DIV ON MTI_DISEASE.DISEASE_DIV = MTM_DISEASE_DIV.DISEASE_DIV_CD) " _
                            & " LEFT JOIN MTM_DISEASE_OUTCOME ON MTI_DISEASE.DISEASE_OUTCOME_CD = MTM_DISEASE_OUTCOME.DISEASE_OUTCOME_CD) " _
                            & " LEFT JOIN MTM_OUT_HSP_OUTCOME ON MTI_CH.END_OUTCOME_CD = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD) " _
                            & " WHERE MTI_DISEASE.PATIENT_NO = @PATIENT_NO", False)

                    ' パラメータ設定
                    .setParam("@PATIENT_NO", SqlDbType.Decimal)
                    ' パラメータ値設定
                    .setVal("@PATIENT_NO", rPatientNo)

                    'データ取得
                    ret = .execQuery(GetType(datDiseaseNameInfo), xALDiseaseName, True)

                    '病名情報が存在しない場合はエラーを返す
                    If ret > 0 Then
                        ' The query has no ORDER BY, so the order of diseases in the list is
                        ' whatever the database returns.
                        getDiseaseNameInfo = xALDiseaseName
                    Else
                        ' When the patient has no disease rows, the result is Nothing rather than
                        ' an empty list.
                        getDiseaseNameInfo = Nothing
                    End If

                End With
            End Using

        Catch ex As Exception
            ' The exception is rethrown unchanged, with its stack trace.
            Throw
        Finally
            ' The return value keeps its own reference, so clearing this local does not empty the
            ' list the caller receives.
            xALDiseaseName = Nothing
            ' Resets the Long to 0.
            ret = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 手術(OPE)情報を取得します.
    ''' </summary>
    ''' <param name="rPatientNo">患者番号</param>
    ''' <returns>ArrayList(datOpeInfo)</returns>
    ''' <remarks></remarks>
    Function getOpeInfo(ByVal rPatientNo As String) As ArrayList

        ' The list is filled with datOpeInfo rows, one per MTI_OPE row of the patient.
        Dim xALOpe As ArrayList = Nothing    'ope情報
        ' Only a positive value makes the filled list the return value.
        Dim ret As Long = 0                  '実行結果

        Try
            ' A new list on each call keeps calls independent of one another.
            xALOpe = New ArrayList
            ' xDB is released at End Using on both the success path and the exception path.
            Using xDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' MTM_ANESTHESIA is joined twice. It is joined once on ANESTHESIA_DIV1, and once
                ' under the alias MTM_ANESTHESIA_1 on ANESTHESIA_DIV2, whose name is returned as
                ' ANESTHESIA_NM2 so that the two anaesthesia names stay apart. MTI_CH.END_DT is
                ' aliased CH_END_DT so it does not collide with MTI_OPE.END_DT.
                With xDB

                    ' SQL文設定()
                    ' MTI_HSPは入院日取得用
                    .setSQL("SELECT  " _
                            & " MTI_OPE.PATIENT_NO," _
                            & "MTI_OPE.HSP_HISTORY_NO," _
                            & "MTI_OPE.CH_NO," _
                            & "MTI_OPE.OPE_SERIAL_NO," _
                            & "MTI_OPE.OPE_DIV," _
                            & "MTI_OPE.OPE_NM," _
                            & "MTI_OPE.OPE_DT,MTI_OPE.OPE_TIME, MTI_OPE.OPE_REQUIRED_TIME," _
                            & "MTI_OPE.OPE_AGE,MTI_OPE.OPE_MONTH_AGE,MTI_OPE.OPE_DAY_AGE," _
                            & "MTI_OPE.ANESTHESIA_DIV1,MTI_OPE.ANESTHESIA_TIME,MTI_OPE.ANESTHESIA_DIV2, " _
                            & "MTI_OPE.ASST_DIV1,MTI_OPE.ASST_DIV2,MTI_OPE.REMARKS1,MTI_OPE.REMARKS2," _
                            & "MTI_OPE.SPT_DISEASE_SERIAL_NO,MTI_OPE.ICD9CM_CD,MTI_OPE.L_GRP_CD,MTI_OPE.M_GRP_CD, " _
                            & "MTI_OPE.DIGS3_GRP_CD,MTI_OPE.MNG_DIV,MTI_OPE.MNG_NO," _
                            & "MTI_OPE.OPE_COUNT_CD,MTI_OPE.OPE_PART_CD,MTI_OPE.END_DT,MTI_OPE.END_TIME," _
                            & "MTI_OPE.SPT_DISEASE_NM, MTI_OPE.SPT_DISEASE_ICD10_CD,MTI_OPE.SPT_DISEASE_OUTCOME_CD," _
                            & "MTI_OPE.SPT_DISEASE_MNG_DIV1,MTI_OPE.SPT_DISEASE_MNG_NO,MTI_OPE.SCORE_CD,MTI_OPE.AFTER_OPE_DAYS, " _
                            & "MTI_OPE.AFTER_OPE_CMPC_CHK,MTI_OPE.HSP_OPE_CD,MTI_OPE.PRE_OPE_DAYS,MTI_OPE.PLAN_EMERGENCY_CD," _
                            & "MTI_OPE.ASA_PS_GRP_CD,MTI_OPE.TIME_OUT_FLG, MTI_OPE.BLEEDING_VOLUME,MTI_OPE.BLOOD_TRAN_VOLUME," _
                            & "MTI_OPE.DATA_CAPTURE_DT,MTI_OPE.NEW_REG_DT, " _
                            & "MTI_HSP.HSP_DT, MTI_HSP.OUT_HSP_DT, " _
                            & "MTI_CH.START_DT, MTI_CH.END_DT as CH_END_DT, " _
                            & "XTI_BASICINFO.BIRTH_DT, " _
                            & "MTM_OPE_DIV.OPE_DIV_NM, " _
                            & "MTM_ANESTHESIA.ANESTHESIA_NM, MTM_ANESTHESIA_1.ANESTHESIA_NM as ANESTHESIA_NM2 " _
                            & "FROM " _
                            & "((((((MTI_OPE " _
                            & " LEFT JOIN XTI_BASICINFO ON MTI_OPE.PATIENT_NO = XTI_BASICINFO.PATIENT_NO) " _
                            & " LEFT JOIN MTI_HSP ON (MTI_OPE.PATIENT_NO = MTI_HSP.PATIENT_NO)  " _
                            & "AND (MTI_OPE.HSP_HISTORY_NO = MTI_HSP.HSP_HISTORY_NO)) " _
                            & " LEFT JOIN MTI_CH ON (MTI_OPE.PATIENT_NO = MTI_CH.PATIENT_NO)    " _
                            & "AND (MTI_OPE.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO) AND (MTI_OPE.CH_NO = MTI_CH.CH_NO)) " _
                            & " LEFT JOIN MTM_OPE_DIV ON MTI_OPE.OPE_DIV = MTM_OPE_DIV.OPE_DIV_CD) " _
                            & " LEFT JOIN MTM_ANESTHESIA ON MTI_OPE.ANESTHESIA_DIV1 = MTM_ANESTHESIA.ANESTHESIA_CD) " _
                            & " LEFT JOIN MTM_ANESTHESIA AS MTM_ANESTHESIA_1 ON MTI_OPE.ANESTHESIA_DIV2 = MTM_ANESTHESIA_1.ANESTHESIA_CD) " _
                            & "WHERE MTI_OPE.PATIENT_NO = @PATIENT_NO", False)

                    ' パラメータ設定
                    .setParam("@PATIENT_NO", SqlDbType.Decimal)
                    ' パラメータ値設定
                    .setVal("@PATIENT_NO", rPatientNo)

                    'データ取得
                    ret = .execQuery(GetType(datOpeInfo), xALOpe, True)

                    '手術(OPE)情報が存在しない場合はエラーを返す
                    If ret > 0 Then
                        ' All six joins are LEFT JOINs, so every operation row of the patient is
                        ' kept even when basic info, hospitalisation, course or a master has no
                        ' match. In that case the joined columns, such as BIRTH_DT, HSP_DT or
                        ' OPE_DIV_NM, are empty.
                        getOpeInfo = xALOpe
                    Else
                        ' No operations for the patient gives Nothing, not an empty list.
                        getOpeInfo = Nothing
                    End If

                End With
            End Using

        Catch ex As Exception
            ' The exception is rethrown as it is, after xDB has been disposed.
            Throw
        Finally
            ' This does not affect the returned list, which is still referenced by the function's
            ' return value.
            xALOpe = Nothing
            ' Sets the Long back to 0.
            ret = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 執刀医情報を取得します.
    ''' </summary>
    ''' <param name="rPatientNo">患者番号</param>
    ''' <param name="rHspHistoryNo">入院履歴番号</param>
    ''' <param name="rChNo">クール番号</param>
    ''' <param name="rOpeSerialNo">連番</param>
    ''' <returns>ArrayList(datOpeDoctorInfo)</returns>
    ''' <remarks></remarks>
    Function getOpeDoctorInfo(ByVal rPatientNo As String, _
                              ByVal rHspHistoryNo As String, _
                              ByVal rChNo As String, _
                              ByVal rOpeSerialNo As String) As ArrayList

        ' The list is filled with datOpeDoctorInfo rows for a single operation.
        Dim xALOpeDoctor As ArrayList = Nothing    '執刀医情報
        ' The sign of this value decides between the list and Nothing.
        Dim ret As Long = 0                        '実行結果

        Try
            ' A new list is built for every call.
            xALOpeDoctor = New ArrayList
            ' xDB is disposed on leaving the block, whether normally or through an exception.
            Using xDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                With xDB

                    ' SQL文設定
                    .setSQL("SELECT " _
                            & "MTI_OPE_DOCTOR.PATIENT_NO, " _
                            & "MTI_OPE_DOCTOR.HSP_HISTORY_NO, " _
                            & "MTI_OPE_DOCTOR.CH_NO, " _
                            & "MTI_OPE_DOCTOR.OPE_SERIAL_NO, " _
                            & "MTI_OPE_DOCTOR.OPE_DOCTOR_SERIAL_NO, " _
                            & "MTI_OPE_DOCTOR.OPE_DOCTOR_DIV, " _
                            & "MTI_OPE_DOCTOR.DOCTOR_CD, " _
                            & "XTM_STAFF.STAFF_NM " _
                            & "FROM " _
                            & "MTI_OPE_DOCTOR " _
                            & " LEFT JOIN XTM_STAFF" _
                            & " ON MTI_OPE_DOCTOR.DOCTOR_CD = XTM_STAFF.STAFF_CD " _
                            & "WHERE " _
                            & "MTI_OPE_DOCTOR.PATIENT_NO = @PATIENT_NO " _
                            & "AND MTI_OPE_DOCTOR.HSP_HISTORY_NO = @HSP_HISTORY_NO " _
                            & "AND MTI_OPE_DOCTOR.CH_NO     = @CH_NO " _
                            & "AND MTI_OPE_DOCTOR.OPE_SERIAL_NO     = @OPE_SERIAL_NO", False)

                    ' パラメータ設定
                    .setParam("@PATIENT_NO", SqlDbType.Decimal)
                    ' Like the patient number in the other methods, @PATIENT_NO is Decimal, while
                    ' the three narrowing keys are BigInt.
                    .setParam("@HSP_HISTORY_NO", SqlDbType.BigInt)
                    .setParam("@CH_NO", SqlDbType.BigInt)
                    .setParam("@OPE_SERIAL_NO", SqlDbType.BigInt)
                    ' パラメータ値設定
                    .setVal("@PATIENT_NO", rPatientNo)
                    ' The history and course numbers are passed as strings, as in getChWardInfo.
                    .setVal("@HSP_HISTORY_NO", rHspHistoryNo)
                    .setVal("@CH_NO", rChNo)
                    ' CInt converts the serial number before it is bound. Non-numeric or empty
                    ' text raises InvalidCastException, and a value outside the Int32 range raises
                    ' OverflowException, both here before execQuery runs. Fractional text is
                    ' rounded to even: "2.5" gives 2 and "3.5" gives 4.
                    .setVal("@OPE_SERIAL_NO", CInt(rOpeSerialNo))

                    'データ取得
                    ret = .execQuery(GetType(datOpeDoctorInfo), xALOpeDoctor, True)

                    '執刀医情報が存在しない場合はエラーを返す
                    If ret > 0 Then
                        ' The four keys pick out one operation. Several doctors on that operation
                        ' are told apart by OPE_DOCTOR_SERIAL_NO, but no ORDER BY is given.
                        ' STAFF_NM is empty when DOCTOR_CD has no entry in XTM_STAFF, because of
                        ' the LEFT JOIN.
                        getOpeDoctorInfo = xALOpeDoctor
                    Else
                        ' An operation with no recorded doctors gives Nothing.
                        getOpeDoctorInfo = Nothing
                    End If

                End With
            End Using

        Catch ex As Exception
            ' The exception is rethrown unchanged.
            Throw
        Finally
            ' The caller still receives the list through the return value after this local is
            ' cleared.
            xALOpeDoctor = Nothing
            ret = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 看護情報を取得します.
    ''' </summary>
    ''' <param name="rPatientNo">患者番号</param>
    ''' <returns>ArrayList(datCareInfo)</returns>
    ''' <remarks></remarks>
    Function getCareInfo(ByVal rPatientNo As String) As ArrayList

        ' The list is filled with datCareInfo rows for every care record of the patient.
        Dim xALCare As ArrayList = Nothing    '看護情報
        ' The list is returned only when this value is positive.
        Dim ret As Long = 0                   '実行結果

        Try
            ' A new list on each call.
            xALCare = New ArrayList
            ' xDB is disposed on both the normal path and the exception path.
            Using xDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' MTI_CARE is LEFT JOINed to MTI_HSP on patient and history, to MTI_CH on patient,
                ' history and course, and to MTM_CARE_DIV on the division code. Care rows are
                ' therefore never dropped for lack of a match; the unmatched columns come back
                ' empty.
                With xDB

                    ' SQL文設定
                    .setSQL("SELECT  " _
                            & " MTI_CARE.PATIENT_NO," _
                            & "MTI_CARE.HSP_HISTORY_NO," _
                            & "MTI_CARE.CH_NO," _
                            & "MTI_CARE.CARE_SERIAL_NO," _
                            & "MTI_CARE.CARE_DIV," _
                            & "MTI_CARE.CARE_NM," _
                            & "MTI_CARE.CARE_DT," _
                            & "MTI_CARE.ASST_DIV, " _
                            & "MTI_CARE.REMARKS1,MTI_CARE.REMARKS2,MTI_CARE.ICD9CM_CD,MTI_CARE.L_GRP_CD,MTI_CARE.M_GRP_CD," _
                            & "MTI_CARE.DIGS3_GRP_CD,MTI_CARE.MNG_DIV,MTI_CARE.MNG_NO, " _
                            & "MTI_CARE.SCORE_CD,MTI_CARE.HSP_OPE_CD,MTI_CARE.DATA_CAPTURE_DT,MTI_CARE.NEW_REG_DT, " _
                            & "MTI_CH.START_DT, MTI_CH.END_DT as CH_END_DT, MTI_HSP.HSP_DT, MTI_HSP.OUT_HSP_DT, " _
                            & "MTM_CARE_DIV.CARE_DIV_NM " _
                            & "FROM " _
                            & "((MTI_CARE " _
                            & " LEFT JOIN MTI_HSP ON (MTI_CARE.PATIENT_NO = MTI_HSP.PATIENT_NO)  " _
                            & "  AND (MTI_CARE.HSP_HISTORY_NO = MTI_HSP.HSP_HISTORY_NO)) " _
                            & " LEFT JOIN MTI_CH ON (MTI_CARE.PATIENT_NO = MTI_CH.PATIENT_NO)    " _
                            & "AND (MTI_CARE.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO) AND (MTI_CARE.CH_NO = MTI_CH.CH_NO)) " _
                            & " LEFT JOIN MTM_CARE_DIV ON MTI_CARE.CARE_DIV = MTM_CARE_DIV.CARE_DIV_CD " _
                            & "WHERE " _
                            & "MTI_CARE.PATIENT_NO = @PATIENT_NO", False)

                    ' パラメータ設定
                    .setParam("@PATIENT_NO", SqlDbType.Decimal)
                    ' パラメータ値設定
                    .setVal("@PATIENT_NO", rPatientNo)

                    'データ取得
                    ret = .execQuery(GetType(datCareInfo), xALCare, True)

                    '看護情報が存在しない場合はエラーを返す
                    If ret > 0 Then
                        ' Each care row also carries the course start and end dates (the end date
                        ' aliased CH_END_DT) and the admission and discharge dates of its
                        ' hospitalisation.
                        getCareInfo = xALCare
                    Else
                        ' A patient with no care rows gives Nothing rather than an empty list.
                        getCareInfo = Nothing
                    End If

                End With
            End Using

        Catch ex As Exception
            ' The exception is rethrown with its original stack trace.
            Throw
        Finally
            ' Clearing the local leaves the returned reference untouched.
            xALCare = Nothing
            ' Resets the Long to 0.
            ret = Nothing
        End Try

    End Function

    ''' <summary>
    ''' 救急情報を取得します.
    ''' </summary>
    ''' <param name="rPatientNo">患者番号</param>
    ''' <returns>ArrayList(datEmergencyInfo)</returns>
    ''' <remarks></remarks>
    Function getEmergencyInfo(ByVal rPatientNo As String) As ArrayList

        ' The list is filled with datEmergencyInfo rows for every emergency record of the patient.
        Dim xALEmergency As ArrayList = Nothing    '救急情報
        ' Zero or below leads to Nothing.
        Dim ret As Long = 0                        '実行結果

        Try
            ' A new list on each call, so earlier results never carry over.
            xALEmergency = New ArrayList
            ' xDB is disposed when the block ends, including when an exception is thrown.
            Using xDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' Three code masters give the entry-method, exit-method and severity names. They
                ' are LEFT JOINed, so an unknown code leaves its name empty but keeps the
                ' emergency row. Basic info supplies BIRTH_DT alongside the entry and leaving ages
                ' stored on the row.
                With xDB

                    ' SQL文設定
                    .setSQL("SELECT  " _
                            & " MTI_EMERGENCY.PATIENT_NO," _
                            & "MTI_EMERGENCY.HSP_HISTORY_NO," _
                            & "MTI_EMERGENCY.CH_NO," _
                            & "MTI_EMERGENCY.EMERGENCY_SERIAL_NO," _
                            & "MTI_EMERGENCY.IN_METHOD_CD,MTI_EMERGENCY.OUT_METHOD_CD, " _
                            & "MTI_EMERGENCY.ENTERING_DT,MTI_EMERGENCY.ENTERING_TIME,MTI_EMERGENCY.LEAVING_DT,MTI_EMERGENCY.LEAVING_TIME,MTI_EMERGENCY.ENTERING_AGE,MTI_EMERGENCY.ENTERING_MONTH_AGE, " _
                            & "MTI_EMERGENCY.ENTERING_DAY_AGE,MTI_EMERGENCY.LEAVING_AGE,MTI_EMERGENCY.LEAVING_MONTH_AGE,MTI_EMERGENCY.LEAVING_DAY_AGE,MTI_EMERGENCY.IN_ROOM_DAYS, " _
                            & "MTI_EMERGENCY.SEVERE_CD,MTI_EMERGENCY.MED_REQUIRED_TIME, " _
                            & "XTI_BASICINFO.BIRTH_DT, " _
                            & "MTI_CH.START_DT, MTI_CH.END_DT, MTI_HSP.HSP_DT, MTI_HSP.OUT_HSP_DT, " _
                            & "MTM_EMERGENCY_IN_METHOD.IN_METHOD_NM, " _
                            & "MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_NM, " _
                            & "MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_NM FROM (((((MTI_EMERGENCY " _
                            & " LEFT JOIN XTI_BASICINFO ON MTI_EMERGENCY.PATIENT_NO = XTI_BASICINFO.PATIENT_NO) " _
                            & " LEFT JOIN MTI_HSP ON (MTI_EMERGENCY.PATIENT_NO = MTI_HSP.PATIENT_NO)" _
                            & " AND (MTI_EMERGENCY.HSP_HISTORY_NO = MTI_HSP.HSP_HISTORY_NO)) " _
                            & " LEFT JOIN MTI_CH ON (MTI_EMERGENCY.PATIENT_NO = MTI_CH.PATIENT_NO)  " _
                            & "  AND (MTI_EMERGENCY.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO) AND (MTI_EMERGENCY.CH_NO = MTI_CH.CH_NO))  LEFT JOIN MTM_EMERGENCY_IN_METHOD " _
                            & "ON MTI_EMERGENCY.IN_METHOD_CD = MTM_EMERGENCY_IN_METHOD.IN_METHOD_CD)  LEFT JOIN MTM_EMERGENCY_OUT_METHOD " _
                            & "ON MTI_EMERGENCY.OUT_METHOD_CD = MTM_EMERGENCY_OUT_METHOD.OUT_METHOD_CD)  LEFT JOIN MTM_EMERGENCY_SEVERE_DIV " _
                            & "ON MTI_EMERGENCY.SEVERE_CD = MTM_EMERGENCY_SEVERE_DIV.SEVERE_DIV_CD " _
                            & " WHERE MTI_EMERGENCY.PATIENT_NO = @PATIENT_NO", False)

                    ' パラメータ設定
                    .setParam("@PATIENT_NO", SqlDbType.Decimal)
                    ' パラメータ値設定
                    .setVal("@PATIENT_NO", rPatientNo)

                    'データ取得
                    ret = .execQuery(GetType(datEmergencyInfo), xALEmergency, True)

                    '救急情報が存在しない場合はエラーを返す
                    If ret > 0 Then
                        ' Unlike the disease, operation and care queries, this one selects
                        ' MTI_CH.END_DT without an alias, so the course end date reaches
                        ' datEmergencyInfo under the name END_DT.
                        getEmergencyInfo = xALEmergency
                    Else
                        ' No emergency rows for the patient gives Nothing.
                        getEmergencyInfo = Nothing
                    End If

                End With
            End Using

        Catch ex As Exception
            ' The exception is rethrown after disposal, unchanged.
            Throw
        Finally
            ' The return value already holds the list, so clearing the local has no effect on it.
            xALEmergency = Nothing
            ret = Nothing
        End Try

    End Function

    ''' <summary>
    ''' ＣＢ情報を取得します.
    ''' </summary>
    ''' <param name="rPatientNo">患者番号</param>
    ''' <returns>ArrayList(datCbInfo)</returns>
    ''' <remarks></remarks>
    Function getCbInfo(ByVal rPatientNo As String) As ArrayList

        ' The list is filled with datCbInfo rows for the patient.
        Dim xAlCb As ArrayList = Nothing    'ＣＢ情報
        ' Only the sign of this value is used.
        Dim ret As Long = 0                 '実行結果

        Try
            ' A new list on each call.
            xAlCb = New ArrayList
            ' xDB is disposed at End Using or when an exception leaves the block.
            Using xDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' These joins are written without parentheses. MTI_CB is LEFT JOINed to
                ' XTI_BASICINFO on patient, to MTI_CH on all three keys and to MTI_HSP on patient
                ' and history. A CB row is thus never dropped for lack of a match, and each row
                ' also carries GENDER_CD, BIRTH_DT, and the course and hospitalisation dates.
                With xDB

                    ' SQL文設定
                    .setSQL("SELECT " _
                            & "MTI_CB.PATIENT_NO, " _
                            & "MTI_CB.HSP_HISTORY_NO, " _
                            & "MTI_CB.CH_NO, " _
                            & "MTI_CB.CB_DT, " _
                            & "MTI_CB.CB_AGE, " _
                            & "MTI_CB.CB_MONTH_AGE, " _
                            & "MTI_CB.GESTATIONAL_WEEK_COUNT, " _
                            & "MTI_CB.GESTATIONAL_DAY_COUNT, " _
                            & "MTI_CB.CHD_COUNT, " _
                            & "MTI_CB.CB_DIV1, " _
                            & "MTI_CB.CB_DIV2, " _
                            & "MTI_CB.PREMATURE_BIRTH, " _
                            & "MTI_CB.MISCARRIAGE, " _
                            & "MTI_CB.BLEEDING_VOLUME, " _
                            & "MTI_CB.CB_DIV3, " _
                            & "MTI_CB.CB_DIV4, " _
                            & "MTI_CB.CAESAREAN_OPE_CD, " _
                            & "MTI_CB.CB_CHK1, " _
                            & "MTI_CB.CB_CHK2, " _
                            & "MTI_CB.CB_CHK3, " _
                            & "MTI_CB.REMARKS, " _
                            & "XTI_BASICINFO.GENDER_CD, " _
                            & "XTI_BASICINFO.BIRTH_DT, " _
                            & "MTI_CH.START_DT, " _
                            & "MTI_CH.END_DT, " _
                            & "MTI_HSP.HSP_DT, " _
                            & "MTI_HSP.OUT_HSP_DT " _
                            & "FROM MTI_CB " _
                            & "LEFT JOIN XTI_BASICINFO " _
                            & "ON MTI_CB.PATIENT_NO = XTI_BASICINFO.PATIENT_NO " _
                            & "LEFT JOIN MTI_CH " _
                            & "ON MTI_CB.PATIENT_NO = MTI_CH.PATIENT_NO " _
                            & "AND MTI_CB.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO " _
                            & "AND MTI_CB.CH_NO = MTI_CH.CH_NO " _
                            & "LEFT JOIN MTI_HSP " _
                            & "ON MTI_CB.PATIENT_NO = MTI_HSP.PATIENT_NO " _
                            & "AND MTI_CB.HSP_HISTORY_NO = MTI_HSP.HSP_HISTORY_NO " _
                            & "WHERE MTI_CB.PATIENT_NO = @PATIENT_NO", False)

                    ' パラメータ設定
                    .setParam("@PATIENT_NO", SqlDbType.Decimal)
                    ' パラメータ値設定
                    .setVal("@PATIENT_NO", rPatientNo)

                    'データ取得
                    ret = .execQuery(GetType(datCbInfo), xAlCb, True)

                    'ＣＢ情報が存在しない場合はエラーを返す
                    If ret > 0 Then
                        ' MTI_CH.END_DT is selected without an alias here, so the course end date
                        ' maps onto datCbInfo as END_DT.
                        getCbInfo = xAlCb
                    Else
                        ' No CB rows for the patient gives Nothing rather than an empty list.
                        getCbInfo = Nothing
                    End If

                End With
            End Using

        Catch ex As Exception
            ' The exception is rethrown unchanged.
            Throw
        Finally
            ' Clearing the local does not empty the list the caller receives.
            xAlCb = Nothing
            ret = Nothing
        End Try

    End Function

    ''' <summary>
    ''' ＣＢ児情報を取得します.
    ''' </summary>
    ''' <param name="rPatientNo">患者番号</param>
    ''' <returns>ArrayList(datCbChildInfo)</returns>
    ''' <remarks></remarks>
    Function getCbChildInfo(ByVal rPatientNo As String) As ArrayList

        ' The list is filled with datCbChildInfo rows, one per child row of the patient and per
        ' matching MTI_CB_SB row.
        Dim xAlCbChild As ArrayList = Nothing    'ＣＢ児情報
        ' The list is returned only when this value is positive.
        Dim ret As Long = 0                      '実行結果

        Try
            ' A new list on each call.
            xAlCbChild = New ArrayList
            ' xDB is disposed whether the query completes or throws.
            Using xDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' MTI_CB_SB is joined on all four keys, including CB_SERIAL_NO, and only its
                ' PATIENT_NO is selected, as CB_SB_PATIENT_NO. That column is non-empty exactly
                ' when a matching MTI_CB_SB row exists, so it marks each child that has one. If
                ' more than one MTI_CB_SB row matches, the child row appears once per match.
                With xDB

                    ' SQL文設定
                    .setSQL("SELECT " _
                            & "MTI_CB_CHILD.PATIENT_NO, " _
                            & "MTI_CB_CHILD.HSP_HISTORY_NO, " _
                            & "MTI_CB_CHILD.CH_NO, " _
                            & "MTI_CB_CHILD.CB_SERIAL_NO, " _
                            & "MTI_CB_CHILD.GENDER_CD, " _
                            & "MTI_CB_CHILD.NEWBORN_STATURE, " _
                            & "MTI_CB_CHILD.NEWBORN_WEIGHT, " _
                            & "MTI_CB_CHILD.APGARSCORE_1MIN, " _
                            & "MTI_CB_CHILD.APGARSCORE_5MIN, " _
                            & "MTI_CB_CHILD.IMMATURE, " _
                            & "MTI_CB_CHILD.DEFORMITY, " _
                            & "MTI_CB_CHILD.STILLBIRTH, " _
                            & "MTI_CB_CHILD.CB_PTN1, " _
                            & "MTI_CB_CHILD.CB_PTN2, " _
                            & "MTI_CB_CHILD.CB_PTN3, " _
                            & "MTI_CB_CHILD.CB_PTN4, " _
                            & "MTI_CB_CHILD.NEWBORN_NO, " _
                            & "MTI_CB_CHILD.CHD_CB_DT, " _
                            & "MTI_CB_CHILD.CHD_CB_TIME, " _
                            & "MTI_CB_CHILD.CHD_BLOODTYPE_CD, " _
                            & "MTI_CB_CHILD.CHD_RH_CD, " _
                            & "MTI_CB_CHILD.CHD_PATIENT_NO, " _
                            & "MTI_CB_CHILD.CHD_REMARKS, " _
                            & "MTI_CB_CHILD.CHD_CB_CHK1, " _
                            & "MTI_CB_CHILD.CHD_CB_CHK2, " _
                            & "MTI_CB_CHILD.CHD_CB_CHK3, " _
                            & "MTI_CB_CHILD.CHD_CB_CHK4, " _
                            & "MTI_CB_CHILD.CHD_CB_CHK5, " _
                            & "MTI_CB.CB_DT, " _
                            & "MTI_CB_SB.PATIENT_NO AS CB_SB_PATIENT_NO " _
                            & "FROM MTI_CB_CHILD " _
                            & "LEFT JOIN MTI_CB " _
                            & "ON MTI_CB_CHILD.PATIENT_NO = MTI_CB.PATIENT_NO " _
                            & "AND MTI_CB_CHILD.HSP_HISTORY_NO = MTI_CB.HSP_HISTORY_NO " _
                            & "AND MTI_CB_CHILD.CH_NO = MTI_CB.CH_NO " _
                            & "LEFT JOIN MTI_CB_SB " _
                            & "ON MTI_CB_CHILD.PATIENT_NO = MTI_CB_SB.PATIENT_NO " _
                            & "AND MTI_CB_CHILD.HSP_HISTORY_NO = MTI_CB_SB.HSP_HISTORY_NO " _
                            & "AND MTI_CB_CHILD.CH_NO = MTI_CB_SB.CH_NO " _
                            & "AND MTI_CB_CHILD.CB_SERIAL_NO = MTI_CB_SB.CB_SERIAL_NO " _
                            & "WHERE MTI_CB_CHILD.PATIENT_NO = @PATIENT_NO", False)

                    ' パラメータ設定
                    .setParam("@PATIENT_NO", SqlDbType.Decimal)
                    ' パラメータ値設定
                    .setVal("@PATIENT_NO", rPatientNo)

                    'データ取得
                    ret = .execQuery(GetType(datCbChildInfo), xAlCbChild, True)

                    'ＣＢ児情報が存在しない場合はエラーを返す
                    If ret > 0 Then
                        ' CB_DT comes from the parent MTI_CB row, joined on patient, history and
                        ' course. It is empty when no such parent row exists.
                        getCbChildInfo = xAlCbChild
                    Else
                        ' No child rows for the patient gives Nothing.
                        getCbChildInfo = Nothing
                    End If

                End With
            End Using

        Catch ex As Exception
            ' The exception is rethrown with its stack trace intact.
            Throw
        Finally
            ' The returned reference is unaffected by clearing this local.
            xAlCbChild = Nothing
            ' Sets the Long to 0.
            ret = Nothing
        End Try

    End Function

#End Region

End Class
