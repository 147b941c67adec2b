Option Explicit On

Imports XCM.clsCTL_Base
Imports XCM.CommonConst
Imports XCM.clsCtlLibrary

Partial Public Class MEN010F060
    Inherits MEN000F020

    ''' <summary>
    ''' 入退院情報_科歴情報より自動取得項目の修正処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Upd_HspInfoAutoUpdate()
        ' Rewrites the automatically derived fields of each stay of PatientNo from its transfer
        ' rows. Admission data comes from the HSP_FLG row and discharge data from the OUT_HSP_FLG
        ' row. Department, ward and doctor come from the MAIN_DPM_FLG row, and the check flags
        ' from fixed codes 1 and 9. All updates share one transaction.
        Const FUNCNAME As String = "Upd_HspInfoAutoUpdate"

        ' The start entry is written before the database object is built, so it appears in the log
        ' even when opening the connection or the first read fails.
        log(xcm.clsSysMst.logLevel.Info, FUNCNAME, "入退院情報_科歴情報より自動取得項目の修正処理 Start")

        ' Holds one row per matching stay from MTI_HSP. The loop overwrites these rows' columns
        ' and then binds every UPDATE value from them. The table itself is never written back
        ' through an adapter here.
        Dim dt As DataTable
        ' The current stay row, declared outside the loop so that the Finally block can reset it.
        Dim drMtiHsp As DataRow = Nothing
        ' Receives the transfer rows of one stay as dat_HspChAutoCheckInfo objects. One list
        ' serves all stays, which is why it is emptied at the end of each iteration.
        Dim aryInfo As ArrayList
        ' Becomes True once any transfer row of the current stay carries a flag or a fixed code.
        ' It alone decides whether that stay's UPDATE runs.
        Dim blnUpdFlg As Boolean = False
        ' Loop variable for the transfer rows. For Each converts each ArrayList element to this
        ' type, so an element of any other type would raise an exception inside the transaction
        ' and cause a rollback.
        Dim hspInfo As dat_HspChAutoCheckInfo = Nothing

        ' The outer handler only rethrows; the block exists for its Finally. Errors raised before
        ' the transaction opens, such as during the MTI_HSP read, pass straight through it with no
        ' rollback attempt.
        Try
            dt = New DataTable
            aryInfo = New ArrayList

            ' The database object is built from the shared configuration. End Using disposes it on
            ' every path, including when an exception leaves the inner or outer handler.
            Using ctlDb As New XCM.clsDB(XCM.clsSysMst.ctlConfigData)

            'オープンデータ読込
            With ctlDb
                'MTI_HSP読込
                .setSQLDa("SELECT " & _
                    " MTI_HSP.PATIENT_NO" & _
                    ", MTI_HSP.HSP_HISTORY_NO" & _
                    ", MTI_HSP.BYOREKI_NO" & _
                    ", MTI_HSP.DEPT_CD" & _
                    ", MTI_HSP.WARD_CD" & _
                    ", MTI_HSP.DOCTOR_CD" & _
                    ", MTI_HSP.HSP_CNL_CD" & _
                    ", MTI_HSP.READMISSION_FLG" & _
                    ", MTI_HSP.HSP_AIM_CD" & _
                    ", MTI_HSP.HSP_FORM_CD" & _
                    ", MTI_HSP.HSP_DT" & _
                    ", MTI_HSP.HSP_TIME" & _
                    ", MTI_HSP.HSP_AGE" & _
                    ", MTI_HSP.HSP_MONTH_AGE" & _
                    ", MTI_HSP.HSP_DAY_AGE" & _
                    ", MTI_HSP.OUT_HSP_DT" & _
                    ", MTI_HSP.OUT_HSP_TIME" & _
                    ", MTI_HSP.OUT_HSP_AGE" & _
                    ", MTI_HSP.OUT_HSP_MONTH_AGE" & _
                    ", MTI_HSP.OUT_HSP_DAY_AGE" & _
                    ", MTI_HSP.OUT_HSP_CNL_CD" & _
                    ", MTI_HSP.OUT_HSP_OUTCOME_CD" & _
                    ", MTI_HSP.HSP_DAYS" & _
                    ", MTI_HSP.CHANGE_DEPT_CHK" & _
                    ", MTI_HSP.HOLD_DEPT_CHK" & _
                    ", MTI_HSP.TAKE_AMBULANCE_CHK" & _
                    ", MTI_HSP.PLAN_EMERGENCY_CD" & _
                    ", MTI_HSP.CLINICAL_TRIAL_CHK" & _
                    ", MTI_HSP.LAST_SELF_OTHER_HSP_DIV" & _
                    ", MTI_HSP.LAST_OUT_HSP_DT" & _
                    ", MTI_HSP.DPC_NO" & _
                    ", MTI_HSP.TOTAL_MED_COST" & _
                    ", MTI_HSP.MED_COST_COUNT" & _
                    ", MTI_HSP.EXCLUDE_STATISTICS_FLG" & _
                    ", MTI_HSP.SAME_DISEASE_LAST_HSP_DT" & _
                    ", MTI_HSP.REMARKS" & _
                    ", MTI_HSP.HSP_INFECTION_CHK" & _
                    ", MTI_HSP.HSP_FREEITEM1" & _
                    ", MTI_HSP.HSP_FREEITEM2" & _
                    ", MTI_HSP.HSP_FREEITEM3" & _
                    ", MTI_HSP.HSP_FREEITEM4" & _
                    ", MTI_HSP.HSP_FREEITEM5" & _
                    ", MTI_HSP.HSP_FREEITEM6" & _
                    ", MTI_HSP.DISEASE_READMISSION_FLG" & _
                    ", MTI_HSP.STATURE" & _
                    ", MTI_HSP.WEIGHT" & _
                    ", MTI_HSP.TIME_OUT_FLG" & _
                    ", MTI_HSP.DATA_CAPTURE_DT" & _
                    ", MTI_HSP.NEW_REG_DT" & _
                    ", MTI_HSP.LASTUPDUSER_CD" & _
                    ", MTI_HSP.LASTUPD_DT" & _
                    " FROM MTI_HSP INNER JOIN" & _
                            " (SELECT * FROM MTI_CH WHERE OUT_HSP_FLG = -1 ) AS MTI_CH" & _
                        " ON (MTI_HSP.PATIENT_NO = MTI_CH.PATIENT_NO" & _
                        " AND MTI_HSP.HSP_HISTORY_NO = MTI_CH.HSP_HISTORY_NO) " & _
                        " WHERE MTI_HSP.PATIENT_NO = @PATIENT_NO", False)

                ' The query above returns only stays that have at least one transfer row with
                ' OUT_HSP_FLG -1. The patient's other stays are never read or updated here.
                .setParamDa("@PATIENT_NO", 5)
                ' PatientNo is not set in this method and is the only filter of the stay read. The
                ' transfer reads and updates inherit it through each stay row.
                .setValDa("@PATIENT_NO", PatientNo)
                ' An empty result means the loop body never runs, and the transaction is still
                ' opened and committed with nothing written. A stay with two transfer rows flagged
                ' OUT_HSP_FLG -1 matches the join twice. It then appears twice in dt and is
                ' processed and updated twice from the same transfer data.
                .execQueryDa(dt)

                ' The MTI_HSP read above runs before the transaction opens. Only the per-stay
                ' transfer reads and the updates below run inside it.
                .ctlTran(0)

                ' Wraps everything done inside the transaction, so that any exception in the loop
                ' reaches the rollback below before it is rethrown.
                Try
                    ' Each row is one stay. Edits made to drMtiHsp stay in this DataRow in memory
                    ' until its values are bound to the UPDATE.
                    For Each drMtiHsp In dt.Rows

                        ' Reset per stay, so an UPDATE runs only for stays where at least one
                        ' transfer row carried a flag or a fixed code.
                        blnUpdFlg = False

                        'MTI_CHからデータ取得
                        .setSQL("SELECT " & _
                                " PATIENT_NO" & _
                                ",HSP_HISTORY_NO" & _
                                ",CH_NO" & _
                                ", HSP_FLG" & _
                                ", MAIN_DPM_FLG" & _
                                ", OUT_HSP_FLG" & _
                                ", FIXED_CD" & _
                                ", START_CNL_CD" & _
                                ", HSP_AIM_CD" & _
                                ", HSP_FORM_CD" & _
                                ", START_DT" & _
                                ", START_TIME" & _
                                ",START_AGE, START_MONTH_AGE, START_DAY_AGE" & _
                                ", TAKE_AMBULANCE_CHK" & _
                                ",PLAN_EMERGENCY_CD" & _
                                ", STATURE" & _
                                ",WEIGHT" & _
                                ", TIME_OUT_FLG" & _
                                ", READMISSION_FLG" & _
                                ", LAST_OUT_HSP_DT" & _
                                ", LAST_SELF_OTHER_HSP_DIV" & _
                                ", DISEASE_READMISSION_FLG" & _
                                ", SAME_DISEASE_LAST_HSP_DT" & _
                                ", END_DT" & _
                                ",END_TIME" & _
                                ", END_AGE, END_MONTH_AGE, END_DAY_AGE" & _
                                ", END_CNL_CD" & _
                                ", END_OUTCOME_CD" & _
                                ", DEPT_CD" & _
                                ", WARD_CD" & _
                                ", DOCTOR_CD" & _
                                ", BYOREKI_NO" & _
                         " FROM " & _
                                " (SELECT  " & _
                                            " PATIENT_NO,HSP_HISTORY_NO,CH_NO, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, MTM_HSP_CNL.FIXED_CD, " & _
                                            " START_CNL_CD, HSP_AIM_CD,HSP_FORM_CD,START_DT,START_TIME,START_AGE,START_MONTH_AGE, " & _
                                            " START_DAY_AGE,TAKE_AMBULANCE_CHK,PLAN_EMERGENCY_CD,STATURE,WEIGHT,TIME_OUT_FLG, " & _
                                            " READMISSION_FLG,LAST_OUT_HSP_DT,LAST_SELF_OTHER_HSP_DIV,DISEASE_READMISSION_FLG,SAME_DISEASE_LAST_HSP_DT, " & _
                                            " END_DT,END_TIME,END_AGE,END_MONTH_AGE,END_DAY_AGE,END_CNL_CD,END_OUTCOME_CD, " & _
                                            " DEPT_CD,WARD_CD,DOCTOR_CD,BYOREKI_NO " & _
                                         " FROM MTI_CH LEFT OUTER JOIN MTM_HSP_CNL " & _
                                            "   ON (MTM_HSP_CNL.HSP_CNL_CD = MTI_CH.START_CNL_CD AND ( MTM_HSP_CNL.FIXED_CD = @FIXED_CD1 OR MTM_HSP_CNL.FIXED_CD = @FIXED_CD9))" & _
                                         "  WHERE HSP_FLG = -1 AND" & _
                                         " PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                                      " UNION " & _
                                         " SELECT  " & _
                                            " PATIENT_NO,HSP_HISTORY_NO,CH_NO, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, MTM_HSP_CNL.FIXED_CD, " & _
                                            " START_CNL_CD, HSP_AIM_CD,HSP_FORM_CD,START_DT,START_TIME,START_AGE,START_MONTH_AGE, " & _
                                            " START_DAY_AGE,TAKE_AMBULANCE_CHK,PLAN_EMERGENCY_CD,STATURE,WEIGHT,TIME_OUT_FLG, " & _
                                            " READMISSION_FLG,LAST_OUT_HSP_DT,LAST_SELF_OTHER_HSP_DIV,DISEASE_READMISSION_FLG,SAME_DISEASE_LAST_HSP_DT, " & _
                                            " END_DT,END_TIME,END_AGE,END_MONTH_AGE,END_DAY_AGE,END_CNL_CD,END_OUTCOME_CD, " & _
                                            " DEPT_CD,WARD_CD,DOCTOR_CD,BYOREKI_NO " & _
                                       " FROM MTI_CH LEFT OUTER JOIN MTM_HSP_CNL " & _
                                            "   ON (MTM_HSP_CNL.HSP_CNL_CD = MTI_CH.START_CNL_CD AND ( MTM_HSP_CNL.FIXED_CD = @FIXED_CD1 OR MTM_HSP_CNL.FIXED_CD = @FIXED_CD9))" & _
                                       "  WHERE OUT_HSP_FLG = -1 AND" & _
                                         " PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                                       " UNION " & _
                                      " SELECT  " & _
                                            " PATIENT_NO,HSP_HISTORY_NO,CH_NO, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, MTM_HSP_CNL.FIXED_CD, " & _
                                            " START_CNL_CD, HSP_AIM_CD,HSP_FORM_CD,START_DT,START_TIME,START_AGE,START_MONTH_AGE, " & _
                                            " START_DAY_AGE,TAKE_AMBULANCE_CHK,PLAN_EMERGENCY_CD,STATURE,WEIGHT,TIME_OUT_FLG, " & _
                                            " READMISSION_FLG,LAST_OUT_HSP_DT,LAST_SELF_OTHER_HSP_DIV,DISEASE_READMISSION_FLG,SAME_DISEASE_LAST_HSP_DT, " & _
                                            " END_DT,END_TIME,END_AGE,END_MONTH_AGE,END_DAY_AGE,END_CNL_CD,END_OUTCOME_CD, " & _
                                            " DEPT_CD,WARD_CD,DOCTOR_CD,BYOREKI_NO " & _
                                       " FROM MTI_CH LEFT OUTER JOIN MTM_HSP_CNL " & _
                                            "   ON (MTM_HSP_CNL.HSP_CNL_CD = MTI_CH.START_CNL_CD AND ( MTM_HSP_CNL.FIXED_CD = @FIXED_CD1 OR MTM_HSP_CNL.FIXED_CD = @FIXED_CD9))" & _
                                       "  WHERE MAIN_DPM_FLG = -1 AND" & _
                                         " PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                                      " UNION " & _
                                     " SELECT  " & _
                                            " PATIENT_NO,HSP_HISTORY_NO,CH_NO, HSP_FLG, MAIN_DPM_FLG, OUT_HSP_FLG, MTM_HSP_CNL.FIXED_CD, " & _
                                            " START_CNL_CD, HSP_AIM_CD,HSP_FORM_CD,START_DT,START_TIME,START_AGE,START_MONTH_AGE, " & _
                                            " START_DAY_AGE,TAKE_AMBULANCE_CHK,PLAN_EMERGENCY_CD,STATURE,WEIGHT,TIME_OUT_FLG, " & _
                                            " READMISSION_FLG,LAST_OUT_HSP_DT,LAST_SELF_OTHER_HSP_DIV,DISEASE_READMISSION_FLG,SAME_DISEASE_LAST_HSP_DT, " & _
                                            " END_DT,END_TIME,END_AGE,END_MONTH_AGE,END_DAY_AGE,END_CNL_CD,END_OUTCOME_CD, " & _
                                            " DEPT_CD,WARD_CD,DOCTOR_CD,BYOREKI_NO " & _
                                       " FROM MTI_CH LEFT OUTER JOIN MTM_HSP_CNL " & _
                                            "   ON (MTM_HSP_CNL.HSP_CNL_CD = MTI_CH.START_CNL_CD AND ( MTM_HSP_CNL.FIXED_CD = @FIXED_CD1 OR MTM_HSP_CNL.FIXED_CD = @FIXED_CD9))" & _
                                       "  WHERE" & _
                                         " PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                                     " ) AS MTI_CH" & _
                                " ORDER BY PATIENT_NO, HSP_HISTORY_NO, CH_NO", False)
                        ' The UNION drops duplicate rows, and its last branch has no flag filter.
                        ' So the result is every transfer row of the stay exactly once, sorted by
                        ' CH_NO. FIXED_CD is filled only when the row's START_CNL_CD matches a
                        ' master entry with fixed code 1 or 9, and is NULL otherwise.
                        .setParam("@PATIENT_NO", 5)
                        ' The patient number comes from the stay row, which the outer query
                        ' already limited to PatientNo.
                        .setVal("@PATIENT_NO", drMtiHsp.Item("PATIENT_NO"))
                        ' All four UNION branches refer to these same parameter names, so a single
                        ' binding per name serves the whole query. The stay number uses a
                        ' different type code from the patient number, as it does in the UPDATE
                        ' below.
                        .setParam("@HSP_HISTORY_NO", 0)
                        ' Together with the patient number, this limits every branch to the
                        ' transfer rows of the current stay.
                        .setVal("@HSP_HISTORY_NO", drMtiHsp.Item("HSP_HISTORY_NO"))
                        '科移動不一致
                        .setParam("@FIXED_CD1", 0)
                        ' These two values must stay in step with the "1" and "9" tested further
                        ' down, which decide between CHANGE_DEPT_CHK and HOLD_DEPT_CHK.
                        .setVal("@FIXED_CD1", 1)
                        ' This is the second fixed code in each branch's join condition to
                        ' MTM_HSP_CNL; a match on it later sets HOLD_DEPT_CHK.
                        .setParam("@FIXED_CD9", 0)
                        .setVal("@FIXED_CD9", 9)
                        ' Appends one dat_HspChAutoCheckInfo per result row to aryInfo. If the
                        ' stay returns no rows, the inner loop does nothing, blnUpdFlg stays False
                        ' and no UPDATE is issued.
                        .execQuery(GetType(dat_HspChAutoCheckInfo), aryInfo, False)

                        ' Rows come in CH_NO order, and each flagged row overwrites what earlier
                        ' rows set, so the highest CH_NO wins when several rows carry the same
                        ' flag. Example: CH_NO 1 has HSP_FLG -1, CH_NO 2 and 3 both have
                        ' MAIN_DPM_FLG -1, and CH_NO 3 also has OUT_HSP_FLG -1. Admission data
                        ' then comes from 1, and department, ward, doctor and discharge data from
                        ' 3.
                        For Each hspInfo In aryInfo
                            '入院情報取得

                            If hspInfo.HSP_FLG = -1 Then
                                ' Marks the stay for writing as soon as an admission row is seen,
                                ' even if every copied value already equals what MTI_HSP holds.
                                blnUpdFlg = True

                                ' The admission route code is the same START_CNL_CD that the query
                                ' matched against MTM_HSP_CNL to produce FIXED_CD.
                                drMtiHsp.Item("HSP_CNL_CD") = hspInfo.START_CNL_CD
                                drMtiHsp.Item("HSP_AIM_CD") = hspInfo.HSP_AIM_CD
                                drMtiHsp.Item("HSP_FORM_CD") = hspInfo.HSP_FORM_CD
                                ' Admission date, time and the three age parts are copied one to
                                ' one from the row's START_* columns.
                                drMtiHsp.Item("HSP_DT") = hspInfo.START_DT
                                drMtiHsp.Item("HSP_TIME") = hspInfo.START_TIME
                                drMtiHsp.Item("HSP_AGE") = hspInfo.START_AGE
                                drMtiHsp.Item("HSP_MONTH_AGE") = hspInfo.START_MONTH_AGE
                                drMtiHsp.Item("HSP_DAY_AGE") = hspInfo.START_DAY_AGE
                                ' TAKE_AMBULANCE_CHK and PLAN_EMERGENCY_CD are taken only from the
                                ' admission row; no other branch of the loop sets them.
                                drMtiHsp.Item("TAKE_AMBULANCE_CHK") = hspInfo.TAKE_AMBULANCE_CHK
                                drMtiHsp.Item("PLAN_EMERGENCY_CD") = hspInfo.PLAN_EMERGENCY_CD
                                ' Height and weight also come from the admission row alone; the
                                ' discharge and main department rows never change them.
                                drMtiHsp.Item("STATURE") = hspInfo.STATURE
                                drMtiHsp.Item("WEIGHT") = hspInfo.WEIGHT
                                ' TIME_OUT_FLG is the last of the admission columns. The UPDATE
                                ' writes all of them back as one group.
                                drMtiHsp.Item("TIME_OUT_FLG") = hspInfo.TIME_OUT_FLG


                                ' With FILEKEY_TOPIC "2", the readmission fields come from the
                                ' admission row. With "1", they come from the main department row
                                ' instead. Any other value leaves them as read from MTI_HSP.
                                If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.FILEKEY_TOPIC) = "2" Then
                                    ' The environment setting is read again for each admission
                                    ' row, not once per call, so each row sees the value current
                                    ' at that moment.
                                    drMtiHsp.Item("READMISSION_FLG") = hspInfo.READMISSION_FLG
                                    drMtiHsp.Item("LAST_OUT_HSP_DT") = hspInfo.LAST_OUT_HSP_DT
                                    drMtiHsp.Item("LAST_SELF_OTHER_HSP_DIV") = hspInfo.LAST_SELF_OTHER_HSP_DIV
                                    drMtiHsp.Item("DISEASE_READMISSION_FLG") = hspInfo.DISEASE_READMISSION_FLG
                                    ' The same-disease readmission date completes the five
                                    ' readmission columns, which always move together from a
                                    ' single transfer row.
                                    drMtiHsp.Item("SAME_DISEASE_LAST_HSP_DT") = hspInfo.SAME_DISEASE_LAST_HSP_DT
                                End If

                            End If

                            '退院情報取得
                            If hspInfo.OUT_HSP_FLG = -1 Then
                                ' This is what normally triggers the UPDATE. Every stay read into
                                ' dt has a transfer row with OUT_HSP_FLG -1, so blnUpdFlg stays
                                ' False only if that row is gone by the time of the transfer read.
                                ' The first read ran outside the transaction.
                                blnUpdFlg = True

                                ' Discharge date, time and age parts come from the END_* columns
                                ' of the same row, mirroring the START_* mapping of the admission
                                ' block.
                                drMtiHsp.Item("OUT_HSP_DT") = hspInfo.END_DT
                                drMtiHsp.Item("OUT_HSP_TIME") = hspInfo.END_TIME
                                drMtiHsp.Item("OUT_HSP_AGE") = hspInfo.END_AGE
                                drMtiHsp.Item("OUT_HSP_MONTH_AGE") = hspInfo.END_MONTH_AGE
                                drMtiHsp.Item("OUT_HSP_DAY_AGE") = hspInfo.END_DAY_AGE
                                ' Discharge route and outcome codes are copied as stored. Unlike
                                ' START_CNL_CD, END_CNL_CD plays no part in the FIXED_CD lookup.
                                drMtiHsp.Item("OUT_HSP_CNL_CD") = hspInfo.END_CNL_CD
                                drMtiHsp.Item("OUT_HSP_OUTCOME_CD") = hspInfo.END_OUTCOME_CD
                            End If

                            'メインDPM以降取得
                            If hspInfo.MAIN_DPM_FLG = -1 Then
                                ' BYOREKI_NO is taken from the main department row together with
                                ' department, ward and doctor.
                                blnUpdFlg = True

                                ' If no transfer row has MAIN_DPM_FLG -1, department, ward, doctor
                                ' and BYOREKI_NO keep their MTI_HSP values and are written back
                                ' unchanged.
                                drMtiHsp.Item("DEPT_CD") = hspInfo.DEPT_CD
                                drMtiHsp.Item("WARD_CD") = hspInfo.WARD_CD
                                drMtiHsp.Item("DOCTOR_CD") = hspInfo.DOCTOR_CD
                                drMtiHsp.Item("BYOREKI_NO") = hspInfo.BYOREKI_NO

                                ' Counterpart of the "2" case in the admission block. Only one of
                                ' the two branches can apply for a given setting.
                                If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.FILEKEY_TOPIC) = "1" Then
                                    ' Under setting "1", a stay without a main department row
                                    ' keeps its stored readmission values, even if it has an
                                    ' admission row.
                                    drMtiHsp.Item("READMISSION_FLG") = hspInfo.READMISSION_FLG
                                    drMtiHsp.Item("LAST_OUT_HSP_DT") = hspInfo.LAST_OUT_HSP_DT
                                    drMtiHsp.Item("LAST_SELF_OTHER_HSP_DIV") = hspInfo.LAST_SELF_OTHER_HSP_DIV
                                    drMtiHsp.Item("DISEASE_READMISSION_FLG") = hspInfo.DISEASE_READMISSION_FLG
                                    drMtiHsp.Item("SAME_DISEASE_LAST_HSP_DT") = hspInfo.SAME_DISEASE_LAST_HSP_DT
                                End If
                            End If

                            '移動不一致
                            If Not String.IsNullOrEmpty(hspInfo.FIXED_CD) Then
                                ' FIXED_CD is filled only when the join found a master entry with
                                ' code 1 or 9. So this block can fire on a transfer row with no
                                ' flag at all, which reaches aryInfo through the unfiltered last
                                ' UNION branch.
                                blnUpdFlg = True

                                ' The check flags are only ever raised to "1" here, never cleared.
                                ' A stored "1" stays even when no transfer row maps to fixed code
                                ' 1 or 9 any more.
                                If hspInfo.FIXED_CD = "1" Then
                                    ' Example: a stay whose CH_NO 2 has a START_CNL_CD mapped to
                                    ' fixed code 1 gets CHANGE_DEPT_CHK "1", whatever CH_NO 2's
                                    ' other flags are.
                                    drMtiHsp.Item("CHANGE_DEPT_CHK") = "1"
                                End If
                                ' The two tests are independent, so a stay with one row of each
                                ' code gets both check columns set to "1".
                                If hspInfo.FIXED_CD = "9" Then
                                    drMtiHsp.Item("HOLD_DEPT_CHK") = "1"
                                End If

                            End If

                        Next hspInfo

                        '入退院情報データ更新
                        If blnUpdFlg Then
                            ' Every column is written back, not just the ones set in the loop.
                            ' Fields no flagged row touched keep the values read from MTI_HSP.
                            ' This includes the readmission fields when FILEKEY_TOPIC is neither
                            ' "1" nor "2".
                            .setSQL("UPDATE MTI_HSP SET " & _
                                    " HSP_CNL_CD = @HSP_CNL_CD" & _
                                   ", HSP_AIM_CD = @HSP_AIM_CD" & _
                                   ", HSP_FORM_CD = @HSP_FORM_CD" & _
                                   ", HSP_DT = @HSP_DT" & _
                                   ", HSP_TIME = @HSP_TIME" & _
                                   ", HSP_AGE = @HSP_AGE" & _
                                   ", HSP_MONTH_AGE = @HSP_MONTH_AGE" & _
                                   ", HSP_DAY_AGE = @HSP_DAY_AGE" & _
                                   ", TAKE_AMBULANCE_CHK = @TAKE_AMBULANCE_CHK" & _
                                   ", PLAN_EMERGENCY_CD = @PLAN_EMERGENCY_CD" & _
                                   ", STATURE = @STATURE" & _
                                   ", WEIGHT = @WEIGHT" & _
                                   ", TIME_OUT_FLG = @TIME_OUT_FLG" & _
                                   ", READMISSION_FLG = @READMISSION_FLG" & _
                                   ", LAST_OUT_HSP_DT = @LAST_OUT_HSP_DT" & _
                                   ", LAST_SELF_OTHER_HSP_DIV = @LAST_SELF_OTHER_HSP_DIV" & _
                                   ", DISEASE_READMISSION_FLG = @DISEASE_READMISSION_FLG" & _
                                   ", SAME_DISEASE_LAST_HSP_DT = @SAME_DISEASE_LAST_HSP_DT" & _
                                   ", OUT_HSP_DT = @OUT_HSP_DT" & _
                                   ", OUT_HSP_TIME = @OUT_HSP_TIME" & _
                                   ", OUT_HSP_AGE = @OUT_HSP_AGE" & _
                                   ", OUT_HSP_MONTH_AGE = @OUT_HSP_MONTH_AGE" & _
                                   ", OUT_HSP_DAY_AGE = @OUT_HSP_DAY_AGE" & _
                                   ", OUT_HSP_CNL_CD = @OUT_HSP_CNL_CD" & _
                                   ", OUT_HSP_OUTCOME_CD = @OUT_HSP_OUTCOME_CD" & _
                                   ", DEPT_CD = @DEPT_CD" & _
                                   ", WARD_CD = @WARD_CD" & _
                                   ", DOCTOR_CD = @DOCTOR_CD" & _
                                   ", BYOREKI_NO = @BYOREKI_NO" & _
                                   ", CHANGE_DEPT_CHK = @CHANGE_DEPT_CHK" & _
                                   ", HOLD_DEPT_CHK = @HOLD_DEPT_CHK" & _
                                   ", LASTUPDUSER_CD = @LASTUPDUSER_CD" & _
                                   ", LASTUPD_DT = @LASTUPD_DT " & _
                                   " WHERE PATIENT_NO = @PATIENT_NO " & _
                                   " AND HSP_HISTORY_NO = @HSP_HISTORY_NO", False)
                            '対象条件
                            .setParam("@PATIENT_NO", 5)
                            ' The WHERE uses the same two key columns as the transfer read, with
                            ' the same type codes.
                            .setParam("@HSP_HISTORY_NO", 0)
                            '更新日時
                            .setParam("@LASTUPD_DT", 2)
                            '更新者コード
                            .setParam("@LASTUPDUSER_CD", 5)

                            ' The keys are taken back from the stay row itself, so the UPDATE
                            ' targets the same stay whose transfer rows were just read.
                            .setVal("@PATIENT_NO", drMtiHsp.Item("PATIENT_NO"))
                            .setVal("@HSP_HISTORY_NO", drMtiHsp.Item("HSP_HISTORY_NO"))

                            '「更新日時」設定
                            .setVal("@LASTUPD_DT", Now)
                            '「ログインユーザID」設定
                            .setVal("@LASTUPDUSER_CD", XCM.clsSysMst.getLoginId())

                            ' The type codes follow one pattern. Every parameter given code 5
                            ' receives its value through ToString below, while those given codes
                            ' 0, 2 and 3 receive the IIf form that passes Nothing for DBNull.
                            ' Keeping this pairing for an added column makes it behave like its
                            ' neighbours.
                            .setParam("@HSP_CNL_CD", 5)
                            .setParam("@HSP_AIM_CD", 5)
                            .setParam("@HSP_FORM_CD", 5)
                            ' HSP_DT shares code 2 with the other date columns and with
                            ' LASTUPD_DT.
                            .setParam("@HSP_DT", 2)
                            .setParam("@HSP_TIME", 5)
                            ' The age parts share code 0 with the flag columns TIME_OUT_FLG,
                            ' READMISSION_FLG and DISEASE_READMISSION_FLG.
                            .setParam("@HSP_AGE", 0)
                            .setParam("@HSP_MONTH_AGE", 0)
                            .setParam("@HSP_DAY_AGE", 0)
                            .setParam("@TAKE_AMBULANCE_CHK", 5)
                            .setParam("@PLAN_EMERGENCY_CD", 5)
                            ' STATURE and WEIGHT are the only parameters given code 3.
                            .setParam("@STATURE", 3)
                            .setParam("@WEIGHT", 3)
                            .setParam("@TIME_OUT_FLG", 0)
                            ' The readmission group is bound whatever FILEKEY_TOPIC is. Under a
                            ' setting other than "1" or "2" it simply resends the stored values.
                            .setParam("@READMISSION_FLG", 0)
                            .setParam("@LAST_OUT_HSP_DT", 2)
                            .setParam("@LAST_SELF_OTHER_HSP_DIV", 5)
                            .setParam("@DISEASE_READMISSION_FLG", 0)
                            .setParam("@SAME_DISEASE_LAST_HSP_DT", 2)
                            .setParam("@OUT_HSP_DT", 2)
                            .setParam("@OUT_HSP_TIME", 5)
                            .setParam("@OUT_HSP_AGE", 0)
                            .setParam("@OUT_HSP_MONTH_AGE", 0)
                            .setParam("@OUT_HSP_DAY_AGE", 0)
                            .setParam("@OUT_HSP_CNL_CD", 5)
                            .setParam("@OUT_HSP_OUTCOME_CD", 5)
                            .setParam("@DEPT_CD", 5)
                            .setParam("@WARD_CD", 5)
                            .setParam("@DOCTOR_CD", 5)
                            .setParam("@BYOREKI_NO", 5)
                            ' The check columns are declared like the other code columns, so a
                            ' stay never marked sends an empty string, not NULL.
                            .setParam("@CHANGE_DEPT_CHK", 5)
                            .setParam("@HOLD_DEPT_CHK", 5)


                            ' String columns go through ToString, so a DBNull is sent as an empty
                            ' string, not as NULL.
                            .setVal("@HSP_CNL_CD", drMtiHsp.Item("HSP_CNL_CD").ToString())
                            .setVal("@HSP_AIM_CD", drMtiHsp.Item("HSP_AIM_CD").ToString())
                            .setVal("@HSP_FORM_CD", drMtiHsp.Item("HSP_FORM_CD").ToString())
                            ' Date, age, size and flag columns pass Nothing in place of DBNull
                            ' instead of converting to a string.
                            .setVal("@HSP_DT", IIf(IsDBNull(drMtiHsp.Item("HSP_DT")), Nothing, drMtiHsp.Item("HSP_DT")))
                            ' HSP_TIME goes through ToString, unlike HSP_DT. So a missing time is
                            ' sent as an empty string, while a missing date is sent as Nothing.
                            .setVal("@HSP_TIME", drMtiHsp.Item("HSP_TIME").ToString())
                            ' IIf is an ordinary function: both branches are evaluated before it
                            ' chooses, and its result is typed Object. Here the false branch is
                            ' only a column read, so evaluating it on DBNull does no harm.
                            .setVal("@HSP_AGE", IIf(IsDBNull(drMtiHsp.Item("HSP_AGE")), Nothing, drMtiHsp.Item("HSP_AGE")))
                            .setVal("@HSP_MONTH_AGE", IIf(IsDBNull(drMtiHsp.Item("HSP_MONTH_AGE")), Nothing, drMtiHsp.Item("HSP_MONTH_AGE")))
                            .setVal("@HSP_DAY_AGE", IIf(IsDBNull(drMtiHsp.Item("HSP_DAY_AGE")), Nothing, drMtiHsp.Item("HSP_DAY_AGE")))
                            .setVal("@TAKE_AMBULANCE_CHK", drMtiHsp.Item("TAKE_AMBULANCE_CHK").ToString())
                            .setVal("@PLAN_EMERGENCY_CD", drMtiHsp.Item("PLAN_EMERGENCY_CD").ToString())
                            ' STATURE and WEIGHT carry whatever numeric value the admission row
                            ' supplied, or Nothing when that value was DBNull.
                            .setVal("@STATURE", IIf(IsDBNull(drMtiHsp.Item("STATURE")), Nothing, drMtiHsp.Item("STATURE")))
                            .setVal("@WEIGHT", IIf(IsDBNull(drMtiHsp.Item("WEIGHT")), Nothing, drMtiHsp.Item("WEIGHT")))
                            .setVal("@TIME_OUT_FLG", IIf(IsDBNull(drMtiHsp.Item("TIME_OUT_FLG")), Nothing, drMtiHsp.Item("TIME_OUT_FLG")))
                            ' These readmission values already reflect the FILEKEY_TOPIC choice
                            ' made in the loop.
                            .setVal("@READMISSION_FLG", IIf(IsDBNull(drMtiHsp.Item("READMISSION_FLG")), Nothing, drMtiHsp.Item("READMISSION_FLG")))
                            .setVal("@LAST_OUT_HSP_DT", IIf(IsDBNull(drMtiHsp.Item("LAST_OUT_HSP_DT")), Nothing, drMtiHsp.Item("LAST_OUT_HSP_DT")))
                            ' LAST_SELF_OTHER_HSP_DIV is the only readmission column sent through
                            ' ToString; its four siblings use the IIf form.
                            .setVal("@LAST_SELF_OTHER_HSP_DIV", drMtiHsp.Item("LAST_SELF_OTHER_HSP_DIV").ToString())
                            .setVal("@DISEASE_READMISSION_FLG", IIf(IsDBNull(drMtiHsp.Item("DISEASE_READMISSION_FLG")), Nothing, drMtiHsp.Item("DISEASE_READMISSION_FLG")))
                            .setVal("@SAME_DISEASE_LAST_HSP_DT", IIf(IsDBNull(drMtiHsp.Item("SAME_DISEASE_LAST_HSP_DT")), Nothing, drMtiHsp.Item("SAME_DISEASE_LAST_HSP_DT")))
                            ' Discharge columns are bound in the same two styles as the admission
                            ' columns. The date and ages use IIf, and the time and codes use
                            ' ToString.
                            .setVal("@OUT_HSP_DT", IIf(IsDBNull(drMtiHsp.Item("OUT_HSP_DT")), Nothing, drMtiHsp.Item("OUT_HSP_DT")))
                            .setVal("@OUT_HSP_TIME", drMtiHsp.Item("OUT_HSP_TIME").ToString())
                            .setVal("@OUT_HSP_AGE", IIf(IsDBNull(drMtiHsp.Item("OUT_HSP_AGE")), Nothing, drMtiHsp.Item("OUT_HSP_AGE")))
                            .setVal("@OUT_HSP_MONTH_AGE", IIf(IsDBNull(drMtiHsp.Item("OUT_HSP_MONTH_AGE")), Nothing, drMtiHsp.Item("OUT_HSP_MONTH_AGE")))
                            .setVal("@OUT_HSP_DAY_AGE", IIf(IsDBNull(drMtiHsp.Item("OUT_HSP_DAY_AGE")), Nothing, drMtiHsp.Item("OUT_HSP_DAY_AGE")))
                            .setVal("@OUT_HSP_CNL_CD", drMtiHsp.Item("OUT_HSP_CNL_CD").ToString())
                            .setVal("@OUT_HSP_OUTCOME_CD", drMtiHsp.Item("OUT_HSP_OUTCOME_CD").ToString())
                            ' Department, ward, doctor and BYOREKI_NO all go through ToString, so
                            ' a DBNull in any of them is written as an empty string.
                            .setVal("@DEPT_CD", drMtiHsp.Item("DEPT_CD").ToString())
                            .setVal("@WARD_CD", drMtiHsp.Item("WARD_CD").ToString())
                            .setVal("@DOCTOR_CD", drMtiHsp.Item("DOCTOR_CD").ToString())
                            .setVal("@BYOREKI_NO", drMtiHsp.Item("BYOREKI_NO").ToString())
                            ' The value sent is "1" if the loop raised it, and the stored value
                            ' otherwise. A stored DBNull goes out as an empty string.
                            .setVal("@CHANGE_DEPT_CHK", drMtiHsp.Item("CHANGE_DEPT_CHK").ToString())
                            .setVal("@HOLD_DEPT_CHK", drMtiHsp.Item("HOLD_DEPT_CHK").ToString())
                            ' Runs one UPDATE per stay inside the open transaction, and nothing is
                            ' committed until the loop ends. Its return value is not examined, so
                            ' keys that match no row raise no error here.
                            .execNonQuery()

                        End If

                        ' aryInfo is shared across stays. It is emptied so this stay's transfer
                        ' rows are not applied again to the next stay.
                        aryInfo.Clear()

                    Next drMtiHsp

                    ' Committed only after every stay is written, so a failure on any stay leaves
                    ' none of them updated.
                    .ctlTran(1)
                Catch ex As Exception
                    ' Any failure rolls back all stays written so far and rethrows to the caller.
                    .ctlTran(2)
                    ' Throw without an argument keeps the original exception and its stack trace.
                    ' The outer handler then rethrows it again, and End Using disposes the
                    ' database object on the way out.
                    Throw
                End Try

            End With

            End Using

        Catch ex As Exception
            ' Rethrown unchanged; the Finally block below only releases the local references.
            Throw
        Finally
            ' By the time this runs, End Using has already disposed the database object, both on
            ' success and after a rollback.
            dt = Nothing
            drMtiHsp = Nothing
            blnUpdFlg = False
            ' aryInfo is recreated at the start of every call, so no transfer rows carry over from
            ' one call to the next.
            aryInfo = Nothing
            hspInfo = Nothing
        End Try

    End Sub

End Class
