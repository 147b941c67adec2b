Imports XSP.clsMTI.clsHSP
Imports XSP.clsMTI.clsCH

Partial Public Class MEN010F010
    Inherits MEN000F020

#Region "方法"

#Region "partial class"
    ''' -----------------------------------------------------------------
    ''' <summary>
    '''     SQLパラメータをセットする </summary>
    ''' <param name="db">             (INP)DBオブジェクト </param>
    ''' <param name="ptnNo">          (INP)SQL番号 </param>
    ''' <param name="pPatientNo">     (INP)患者No </param>
    ''' <param name="pHspHistoryNo">  (INP)入退院歴番号(DEF=0) </param>
    ''' <returns>     True=正常, false=異常 </returns>
    ''' -----------------------------------------------------------------
    Private Function setSqlParam(db As XCM.clsDB, ptnNo As sqlMEN010F010.Enum_SqlNo, ByVal pPatientNo As String,
                                 Optional pHspHistoryNo As Integer = 0) As Boolean

        ' Only this Start line is logged by the method; the refusal returns and the rethrow add
        ' nothing further here, so the log alone does not show which way the method left.
        log(XCM.clsSysMst.logLevel.DEBUG_, "setSqlParam", "SQLパラメータをセットする Start")

        ' Created at the top of the Try for every pattern, including those the first check
        ' refuses, although only the two Da patterns call getCheckFlgDisp on it. The Finally block
        ' drops the reference on every exit.
        Dim mcom As clsMENCOMMON = Nothing      'MEN共通クラス
        ' Holds MEN_SUMMARY_SAVE_RESTORE_DT as a number, which the department-stay query compares
        ' with MainDpmEnd.
        Dim retDtEnv As Integer = 0             'サマリー復帰基準日環境値
        ' The steps run in a fixed order on one db object: check the inputs for the pattern, set
        ' the SQL text, read the environment setting, then declare and bind parameters. Each step
        ' selects on ptnNo again, so a new pattern must be added to each of the first three Select
        ' Case blocks, or it is refused at the Case Else of the first block that lacks it.
        Try
            '変数初期化
            mcom = New clsMENCOMMON

            'チェック
            Select Case ptnNo
                '１患者分の入退院情報＋αを取得
                '１患者分の科歴情報＋αを取得
                '１患者分の入退院情報を入院日、退院日、入退院歴番号順に取得
                Case sqlMEN010F010.Enum_SqlNo.sqlSelHsp_Patient_Da, sqlMEN010F010.Enum_SqlNo.sqlSelCh_Patient_Da,
                     sqlMEN010F010.Enum_SqlNo.sqlSelHsp_HspOrder
                    ' The patient-scoped patterns need only the patient number. If the check
                    ' fails, nothing is set on db and the caller gets an empty result.
                    If (chkParam(pPatientNo) = False) Then
                        ' False here comes from chkParam on the patient number alone. It is the
                        ' only input-driven refusal for these three patterns, and the Finally
                        ' block still clears mcom before the caller sees the result.
                        Return False
                    End If
                    '１入退院分の科歴情報を開始日、終了日、科歴番号順に取得
                Case sqlMEN010F010.Enum_SqlNo.sqlSelCh_HspOrder
                    ' This pattern also filters by admission, so the history number is checked
                    ' too. A caller that omits it passes the default 0 to the check.
                    If (chkParam(pPatientNo, pHspHistoryNo) = False) Then
                        ' Both values go to the two-argument chkParam, so whether history number 0
                        ' is accepted is decided by that check and not by this method.
                        Return False
                    End If
                ' Any other pattern is refused before SQL or parameters are touched, which leaves
                ' db unchanged.
                Case Else
                    ' Every pattern value other than the four listed above ends here, before mcom
                    ' is used or the environment setting is read.
                    Return False
            End Select

            'SQL設定
            Select Case ptnNo
                '１患者分の入退院情報＋αを取得
                Case sqlMEN010F010.Enum_SqlNo.sqlSelHsp_Patient_Da
                    ' Returns one row per admission of the patient, highest HSP_HISTORY_NO first.
                    ' Lending status is not read from the admission itself. It is joined through
                    ' L, the highest CH_NO among that admission's stays with MAIN_DPM_FLG on, so
                    ' an admission with no such stay gets nulls in every lending column. Each
                    ' item's MTI_LENDITM and MTI_LEND key depends on that item's unit code. The
                    ' patient unit uses (patient, 0, 0), the department unit uses (patient,
                    ' admission, CH_NO), and any other unit uses (patient, admission, 0). For
                    ' admission 3 whose main stay is CH_NO 2, those keys are (patient, 0, 0),
                    ' (patient, 3, 2) and (patient, 3, 0). Only loans whose BACK_DT is still null
                    ' are joined, so an item that has been returned shows no purpose, place or
                    ' issue date. Dates come back as yyyy/mm/dd text from style 111, and a null
                    ' date comes back as an empty string instead of DBNull.
                    db.setSQLDa(
                            "SELECT A.PATIENT_NO" &
                                ", A.HSP_HISTORY_NO" &
                                ", A.BYOREKI_NO" &
                                ", B.DEPT_RNM" &
                                ", C.WARD_RNM" &
                                ", ISNULL(CONVERT(varchar, A.HSP_DT, 111), '') AS HSP_DT" &
                                ", D.HSP_CNL_RNM" &
                                ", ISNULL(CONVERT(varchar, A.OUT_HSP_DT, 111), '') AS OUT_HSP_DT" &
                                ", E.OUT_HSP_CNL_RNM" &
                                ", A.HSP_DAYS" &
                                ", F.OUT_HSP_OUTCOME_RNM" &
                                ", G.STAFF_NM AS DOCTOR_NM" &
                                ", A.TOTAL_MED_COST" &
                                ", H.CHK_NM AS CHANGE_DEPT_CHK_NM" &
                                ", I.CHK_NM AS HOLD_DEPT_CHK_NM" &
                                ", J.PLAN_EMERGENCY_NM" &
                                ", K.CHK_NM AS TAKE_AMBULANCE_CHK_NM" &
                                ", N.MNGSTATUS1_RNM AS RECORD_MNGSTATUS1_RNM" &
                                ", N.COLOR_CD_R AS RECORD_COLOR_CD_R" &
                                ", N.COLOR_CD_G AS RECORD_COLOR_CD_G" &
                                ", N.COLOR_CD_B AS RECORD_COLOR_CD_B" &
                                ", O.KEEPLCT_RNM" &
                                ", ISNULL(CONVERT(varchar, M.RECORD_RECEIPT_DT, 111), '') AS RECORD_RECEIPT_DT" &
                                ", Q.LENDAIM_RNM" &
                                ", R.LCT_RNM" &
                                ", ISNULL(CONVERT(varchar, P.ISSUE_DT, 111), '') AS ISSUE_DT" &
                                ", T.MNGSTATUS1_RNM AS SUMMARY_MNGSTATUS1_RNM" &
                                ", T.COLOR_CD_R AS SUMMARY_COLOR_CD_R" &
                                ", T.COLOR_CD_G AS SUMMARY_COLOR_CD_G" &
                                ", T.COLOR_CD_B AS SUMMARY_COLOR_CD_B" &
                                ", ISNULL(CONVERT(varchar, S.SUMMARY_RECEIPT_DT, 111), '') AS SUMMARY_RECEIPT_DT" &
                                ", V.MNGSTATUS1_RNM AS OTHER1_MNGSTATUS1_RNM" &
                                ", V.COLOR_CD_R AS OTHER1_COLOR_CD_R" &
                                ", V.COLOR_CD_G AS OTHER1_COLOR_CD_G" &
                                ", V.COLOR_CD_B AS OTHER1_COLOR_CD_B" &
                                ", ISNULL(CONVERT(varchar, U.OTHER1_RECEIPT_DT, 111), '') AS OTHER1_RECEIPT_DT" &
                            " FROM MTI_HSP AS A" &
                            " LEFT JOIN MTM_DEPT AS B" &
                            " ON A.DEPT_CD = B.DEPT_CD" &
                            " LEFT JOIN MTM_WARD AS C" &
                            " ON A.WARD_CD = C.WARD_CD" &
                            " LEFT JOIN MTM_HSP_CNL AS D" &
                            " ON A.HSP_CNL_CD = D.HSP_CNL_CD" &
                            " LEFT JOIN MTM_OUT_HSP_CNL AS E" &
                            " ON A.OUT_HSP_CNL_CD = E.OUT_HSP_CNL_CD" &
                            " LEFT JOIN MTM_OUT_HSP_OUTCOME AS F" &
                            " ON A.OUT_HSP_OUTCOME_CD = F.OUT_HSP_OUTCOME_CD" &
                            " LEFT JOIN XTM_STAFF AS G" &
                            " ON A.DOCTOR_CD = G.STAFF_CD" &
                            " LEFT JOIN XTM_CHK AS H" &
                            " ON A.CHANGE_DEPT_CHK = H.CHK_CD" &
                            " LEFT JOIN XTM_CHK AS I" &
                            " ON A.HOLD_DEPT_CHK = I.CHK_CD" &
                            " LEFT JOIN MTM_PLAN_EMERGENCY AS J" &
                            " ON A.PLAN_EMERGENCY_CD = J.PLAN_EMERGENCY_CD" &
                            " LEFT JOIN XTM_CHK AS K" &
                            " ON A.TAKE_AMBULANCE_CHK = K.CHK_CD" &
                            " LEFT JOIN (" &
                                 " SELECT PATIENT_NO" &
                                     ", HSP_HISTORY_NO" &
                                     ", MAX(CH_NO) AS CH_NO" &
                                 " FROM MTI_CH" &
                                 " WHERE MAIN_DPM_FLG = @CheckOn" &
                                 " GROUP BY PATIENT_NO, HSP_HISTORY_NO) AS L" &
                             " ON A.PATIENT_NO = L.PATIENT_NO" &
                             " AND A.HSP_HISTORY_NO = L.HSP_HISTORY_NO" &
                             " LEFT JOIN MTI_LENDITM AS M" &
                             " ON L.PATIENT_NO = M.PATIENT_NO" &
                                 " AND (CASE @RECORD_UNIT_CD" &
                                     " WHEN @LendUnitPatient THEN 0" &
                                     " ELSE L.HSP_HISTORY_NO END) = M.HSP_HISTORY_NO" &
                                 " AND (CASE @RECORD_UNIT_CD" &
                                     " WHEN @LendUnitDept THEN L.CH_NO" &
                                     " ELSE 0 END) = M.CH_NO" &
                             " LEFT JOIN MTM_LENDITEM_MNGSTATUS AS N" &
                             " ON @LenditemRecord = N.LENDITEM_CD" &
                             " AND M.RECORD_MNGSTATUS_CD = N.MNGSTATUS_CD" &
                             " LEFT JOIN MTM_LENDITEM_KEEPLCT AS O" &
                             " ON @LenditemRecord = O.LENDITEM_CD" &
                             " AND M.RECORD_KEEPLCT_CD = O.KEEPLCT_CD" &
                             " LEFT JOIN (" &
                                 " SELECT PATIENT_NO" &
                                     ", HSP_HISTORY_NO" &
                                     ", CH_NO" &
                                     ", LENDAIM_CD" &
                                     ", LCT_CD" &
                                     ", ISSUE_DT" &
                                 " FROM MTI_LEND" &
                                 " WHERE LENDITEM_CD = @LenditemRecord" &
                                 " AND BACK_DT IS NULL) AS P" &
                             " ON L.PATIENT_NO = P.PATIENT_NO" &
                             " AND (CASE @RECORD_UNIT_CD" &
                                 " WHEN @LendUnitPatient THEN 0" &
                                 " ELSE L.HSP_HISTORY_NO END) = P.HSP_HISTORY_NO" &
                             " AND (CASE @RECORD_UNIT_CD" &
                                 " WHEN @LendUnitDept THEN L.CH_NO" &
                                 " ELSE 0 END) = P.CH_NO" &
                             " LEFT JOIN MTM_LENDAIM AS Q" &
                             " ON P.LENDAIM_CD = Q.LENDAIM_CD" &
                             " LEFT JOIN MTM_LENDITEM_LCT AS R" &
                             " ON P.LCT_CD = R.LCT_CD" &
                             " LEFT JOIN MTI_LENDITM AS S" &
                             " ON L.PATIENT_NO = S.PATIENT_NO" &
                                 " AND (CASE @SUMMARY_UNIT_CD" &
                                     " WHEN @LendUnitPatient THEN 0" &
                                     " ELSE L.HSP_HISTORY_NO END) = S.HSP_HISTORY_NO" &
                                 " AND (CASE @SUMMARY_UNIT_CD" &
                                     " WHEN @LendUnitDept THEN L.CH_NO" &
                                     " ELSE 0 END) = S.CH_NO" &
                             " LEFT JOIN MTM_LENDITEM_MNGSTATUS AS T" &
                             " ON @LenditemSummary = T.LENDITEM_CD" &
                             " AND S.SUMMARY_MNGSTATUS_CD = T.MNGSTATUS_CD" &
                             " LEFT JOIN MTI_LENDITM AS U" &
                             " ON L.PATIENT_NO = U.PATIENT_NO" &
                                 " AND (CASE @OTHER1_UNIT_CD" &
                                     " WHEN @LendUnitPatient THEN 0" &
                                     " ELSE L.HSP_HISTORY_NO END) = U.HSP_HISTORY_NO" &
                                 " AND (CASE @OTHER1_UNIT_CD" &
                                     " WHEN @LendUnitDept THEN L.CH_NO" &
                                     " ELSE 0 END) = U.CH_NO" &
                             " LEFT JOIN MTM_LENDITEM_MNGSTATUS AS V" &
                             " ON @LenditemOther1 = V.LENDITEM_CD" &
                             " AND U.OTHER1_MNGSTATUS_CD = V.MNGSTATUS_CD" &
                            " WHERE A.PATIENT_NO = @PATIENT_NO" &
                            " ORDER BY A.HSP_HISTORY_NO DESC", False)
                    '１患者分の科歴情報＋αを取得
                Case sqlMEN010F010.Enum_SqlNo.sqlSelCh_Patient_Da
                    ' Returns one row per department stay of the patient, latest admission and
                    ' highest CH_NO first. Unlike the admission query, lending is keyed on each
                    ' stay's own HSP_HISTORY_NO and CH_NO. The summary name and receipt date are
                    ' gated: when @SummaryMakeRetDt equals @MainDpmEnd and the status's FIXED_CD1
                    ' equals @LendStatusOutHsp, they show only on the stay whose CH_NO equals
                    ' R.CH_NO, the highest main-department stay of a discharged admission. With
                    ' stays 1, 2 and 3 and main stay 2, rows 1 and 3 get ''. A null R.CH_NO falls
                    ' back to A.CH_NO, so that row shows. The summary colours are not gated.
                    db.setSQLDa(
                            "SELECT A.PATIENT_NO" &
                                ", A.HSP_HISTORY_NO" &
                                ", A.CH_NO" &
                                ", A.BYOREKI_NO" &
                                ", B.DEPT_RNM" &
                                ", C.WARD_RNM" &
                                ", ISNULL(CONVERT(varchar, A.START_DT, 111), '') AS START_DT" &
                                ", D.HSP_CNL_RNM AS START_CNL_RNM" &
                                ", ISNULL(CONVERT(varchar, A.END_DT, 111), '') AS END_DT" &
                                ", E.OUT_HSP_CNL_RNM AS END_CNL_RNM" &
                                ", A.HSP_DAYS" &
                                ", F.OUT_HSP_OUTCOME_RNM AS END_OUTCOME_RNM" &
                                ", G.STAFF_NM AS DOCTOR_NM" &
                                ", A.TOTAL_MED_COST" &
                                ", A.HSP_FLG" &
                                ", A.MAIN_DPM_FLG" &
                                ", A.OUT_HSP_FLG" &
                                ", CASE ISNULL(A.HSP_FLG, @CheckOff)" &
                                    " WHEN @CheckOn THEN @CheckOnDisp" &
                                    " ELSE @CheckOffDisp END AS HSP_FLG_DSP" &
                                ", CASE ISNULL(A.MAIN_DPM_FLG, @CheckOff)" &
                                    " WHEN @CheckOn THEN @CheckOnDisp" &
                                    " ELSE @CheckOffDisp END AS MAIN_DPM_FLG_DSP" &
                                ", CASE ISNULL(A.OUT_HSP_FLG, @CheckOff)" &
                                    " WHEN @CheckOn THEN @CheckOnDisp" &
                                    " ELSE @CheckOffDisp END AS OUT_HSP_FLG_DSP" &
                                ", A.DISEASE_COUNT" &
                                ", A.CNR_REG_COUNT" &
                                ", A.CNR_REG_EXPECTED_COUNT" &
                                ", A.OPE_COUNT" &
                                ", H.REG_STATUS_RNM" &
                                ", ISNULL(CONVERT(varchar, A.REG_FINISHED_DT, 111), '') AS REG_FINISHED_DT" &
                                ", CASE H.FIXED_CD1" &
                                    " WHEN @RegStatusFix_Cd1 THEN @RegStatusKanryoColorR" &
                                    " ELSE @RegStatusMikanryoColorR END AS REG_STATUS_COLOR_R" &
                                ", CASE H.FIXED_CD1" &
                                    " WHEN @RegStatusFix_Cd1 THEN @RegStatusKanryoColorG" &
                                    " ELSE @RegStatusMikanryoColorG END AS REG_STATUS_COLOR_G" &
                                ", CASE H.FIXED_CD1" &
                                    " WHEN @RegStatusFix_Cd1 THEN @RegStatusKanryoColorB" &
                                    " ELSE @RegStatusMikanryoColorB END AS REG_STATUS_COLOR_B" &
                                ", CASE H.FIXED_CD1" &
                                    " WHEN @RegStatusFix_Cd1 THEN @RegStatusKanryoFontStyle" &
                                    " ELSE @RegStatusMikanryoFontStyle END AS REG_STATUS_FONTSTYLE" &
                                ", J.MNGSTATUS1_RNM AS RECORD_MNGSTATUS1_RNM" &
                                ", J.COLOR_CD_R AS RECORD_COLOR_CD_R" &
                                ", J.COLOR_CD_G AS RECORD_COLOR_CD_G" &
                                ", J.COLOR_CD_B AS RECORD_COLOR_CD_B" &
                                ", K.KEEPLCT_RNM" &
                                ", ISNULL(CONVERT(varchar, I.RECORD_RECEIPT_DT, 111), '') AS RECORD_RECEIPT_DT" &
                                ", M.LENDAIM_RNM" &
                                ", N.LCT_RNM" &
                                ", ISNULL(CONVERT(varchar, L.ISSUE_DT, 111), '') AS ISSUE_DT" &
                                ", CASE ISNULL(" &
                                    "CASE @SummaryMakeRetDt" &
                                       " WHEN @MainDpmEnd THEN" &
                                           " CASE S.FIXED_CD1" &
                                               " WHEN @LendStatusOutHsp THEN R.CH_NO" &
                                               " ELSE A.CH_NO END" &
                                           " ELSE A.CH_NO END, A.CH_NO)" &
                                    " WHEN A.CH_NO THEN S.MNGSTATUS1_RNM" &
                                    " ELSE '' END AS SUMMARY_MNGSTATUS1_RNM" &
                                ", S.COLOR_CD_B AS SUMMARY_COLOR_CD_B" &
                                ", S.COLOR_CD_G AS SUMMARY_COLOR_CD_G" &
                                ", S.COLOR_CD_R AS SUMMARY_COLOR_CD_R" &
                                ", CASE ISNULL(" &
                                     "CASE @SummaryMakeRetDt" &
                                        " WHEN @MainDpmEnd THEN" &
                                            " CASE S.FIXED_CD1" &
                                                " WHEN @LendStatusOutHsp THEN R.CH_NO" &
                                                " ELSE A.CH_NO END" &
                                            " ELSE A.CH_NO END, A.CH_NO)" &
                                    " WHEN A.CH_NO THEN ISNULL(CONVERT(varchar, P.SUMMARY_RECEIPT_DT, 111), '')" &
                                    " ELSE '' END AS SUMMARY_RECEIPT_DT" &
                                ", U.MNGSTATUS1_RNM AS OTHER1_MNGSTATUS1_RNM" &
                                ", U.COLOR_CD_B AS OTHER1_COLOR_CD_B" &
                                ", U.COLOR_CD_G AS OTHER1_COLOR_CD_G" &
                                ", U.COLOR_CD_R AS OTHER1_COLOR_CD_R" &
                                ", ISNULL(CONVERT(varchar, T.OTHER1_RECEIPT_DT, 111), '') AS OTHER1_RECEIPT_DT" &
                            " FROM MTI_CH AS A" &
                            " LEFT JOIN MTM_DEPT AS B" &
                            " ON A.DEPT_CD = B.DEPT_CD" &
                            " LEFT JOIN MTM_WARD AS C" &
                            " ON A.WARD_CD = C.WARD_CD" &
                            " LEFT JOIN MTM_HSP_CNL AS D" &
                            " ON A.START_CNL_CD = D.HSP_CNL_CD" &
                            " LEFT JOIN MTM_OUT_HSP_CNL AS E" &
                            " ON A.END_CNL_CD = E.OUT_HSP_CNL_CD" &
                            " LEFT JOIN MTM_OUT_HSP_OUTCOME AS F" &
                            " ON A.END_OUTCOME_CD = F.OUT_HSP_OUTCOME_CD" &
                            " LEFT JOIN XTM_STAFF AS G" &
                            " ON A.DOCTOR_CD = G.STAFF_CD" &
                            " LEFT JOIN MTM_REG_STATUS AS H" &
                            " ON A.REG_STATUS_CD = H.REG_STATUS_CD" &
                            " LEFT JOIN MTI_LENDITM AS I" &
                            " ON A.PATIENT_NO = I.PATIENT_NO" &
                            " AND (CASE @RECORD_UNIT_CD" &
                                " WHEN @LendUnitPatient THEN 0" &
                                " ELSE A.HSP_HISTORY_NO END) = I.HSP_HISTORY_NO" &
                            " AND (CASE @RECORD_UNIT_CD" &
                                 " WHEN @LendUnitDept THEN A.CH_NO" &
                                 " ELSE 0 END) = I.CH_NO" &
                            " LEFT JOIN MTM_LENDITEM_MNGSTATUS AS J" &
                            " ON @LenditemRecord = J.LENDITEM_CD" &
                            " AND I.RECORD_MNGSTATUS_CD = J.MNGSTATUS_CD" &
                            " LEFT JOIN MTM_LENDITEM_KEEPLCT AS K" &
                            " ON @LenditemRecord = K.LENDITEM_CD" &
                            " AND I.RECORD_KEEPLCT_CD = K.KEEPLCT_CD" &
                            " LEFT JOIN (" &
                                " SELECT PATIENT_NO" &
                                    ", HSP_HISTORY_NO" &
                                    ", CH_NO" &
                                    ", LENDAIM_CD" &
                                    ", LCT_CD" &
                                    ", ISSUE_DT" &
                                " FROM MTI_LEND" &
                                " WHERE LENDITEM_CD = @LenditemRecord" &
                                " AND BACK_DT IS NULL) AS L" &
                            " ON A.PATIENT_NO = L.PATIENT_NO" &
                            " AND (CASE @RECORD_UNIT_CD" &
                                " WHEN @LendUnitPatient THEN 0" &
                                " ELSE A.HSP_HISTORY_NO END) = L.HSP_HISTORY_NO" &
                            " AND (CASE @RECORD_UNIT_CD" &
                                 " WHEN @LendUnitDept THEN A.CH_NO" &
                                 " ELSE 0 END) = L.CH_NO" &
                            " LEFT JOIN MTM_LENDAIM AS M" &
                            " ON L.LENDAIM_CD = M.LENDAIM_CD" &
                            " LEFT JOIN MTM_LENDITEM_LCT AS N" &
                            " ON L.LCT_CD = N.LCT_CD" &
                            " LEFT JOIN (" &
                                " SELECT PATIENT_NO" &
                                    ", HSP_HISTORY_NO" &
                                " FROM MTI_HSP" &
                                " WHERE NOT DEPT_CD IS NULL) AS O" &
                            " ON A.PATIENT_NO = O.PATIENT_NO" &
                            " AND A.HSP_HISTORY_NO = O.HSP_HISTORY_NO" &
                            " LEFT JOIN MTI_LENDITM AS P" &
                            " ON (CASE @SummaryMakeRetDt" &
                                  " WHEN @MainDpmEnd THEN O.PATIENT_NO" &
                                  " ELSE A.PATIENT_NO END) = P.PATIENT_NO" &
                            " AND (CASE @SUMMARY_UNIT_CD" &
                                " WHEN @LendUnitPatient THEN 0" &
                                " ELSE A.HSP_HISTORY_NO END) = P.HSP_HISTORY_NO" &
                            " AND (CASE @SUMMARY_UNIT_CD" &
                                 " WHEN @LendUnitDept THEN A.CH_NO" &
                                 " ELSE 0 END) = P.CH_NO" &
                            " LEFT JOIN (" &
                                " SELECT PATIENT_NO" &
                                    ", HSP_HISTORY_NO" &
                                    ", DEPT_CD" &
                                " FROM MTI_HSP" &
                                " WHERE NOT OUT_HSP_DT IS NULL) AS Q" &
                            " ON A.PATIENT_NO = Q.PATIENT_NO" &
                            " AND A.HSP_HISTORY_NO = Q.HSP_HISTORY_NO" &
                            " LEFT JOIN (" &
                                " SELECT PATIENT_NO" &
                                    ", HSP_HISTORY_NO" &
                                    ", MAX(CH_NO) AS CH_NO" &
                                " FROM MTI_CH" &
                                " WHERE MAIN_DPM_FLG = @CheckOn" &
                                " GROUP BY PATIENT_NO, HSP_HISTORY_NO) AS R" &
                            " ON Q.PATIENT_NO = R.PATIENT_NO" &
                            " AND Q.HSP_HISTORY_NO = R.HSP_HISTORY_NO" &
                            " LEFT JOIN MTM_LENDITEM_MNGSTATUS AS S" &
                            " ON @LenditemSummary = S.LENDITEM_CD" &
                            " AND P.SUMMARY_MNGSTATUS_CD = S.MNGSTATUS_CD" &
                            " LEFT JOIN MTI_LENDITM AS T" &
                            " ON A.PATIENT_NO = T.PATIENT_NO" &
                                " AND (CASE @OTHER1_UNIT_CD" &
                                    " WHEN @LendUnitPatient THEN 0" &
                                    " ELSE A.HSP_HISTORY_NO END) = T.HSP_HISTORY_NO" &
                                " AND (CASE @OTHER1_UNIT_CD" &
                                    " WHEN @LendUnitDept THEN A.CH_NO" &
                                    " ELSE 0 END) = T.CH_NO" &
                            " LEFT JOIN MTM_LENDITEM_MNGSTATUS AS U" &
                            " ON @LenditemOther1 = U.LENDITEM_CD" &
                            " AND T.OTHER1_MNGSTATUS_CD = U.MNGSTATUS_CD" &
                            " WHERE A.PATIENT_NO = @PATIENT_NO" &
                            " ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC", False)
                    '１患者分の入退院情報を入院日、退院日、入退院歴番号順に取得
                Case sqlMEN010F010.Enum_SqlNo.sqlSelHsp_HspOrder
                    ' Plain ordered list for execQuery, not the Da path. The sort is ascending,
                    ' and SQL Server sorts NULL first. Admissions with no HSP_DT therefore lead
                    ' the list, and on the same HSP_DT an admission with no OUT_HSP_DT comes
                    ' before one that has it. HSP_HISTORY_NO breaks any remaining ties.
                    db.setSQL(
                            "SELECT PATIENT_NO" &
                                ", HSP_HISTORY_NO" &
                                ", BYOREKI_NO" &
                                ", DEPT_CD" &
                                ", WARD_CD" &
                                ", DOCTOR_CD" &
                                ", HSP_CNL_CD" &
                                ", READMISSION_FLG" &
                                ", HSP_AIM_CD" &
                                ", HSP_FORM_CD" &
                                ", HSP_DT" &
                                ", HSP_TIME" &
                                ", HSP_AGE" &
                                ", HSP_MONTH_AGE" &
                                ", HSP_DAY_AGE" &
                                ", OUT_HSP_DT" &
                                ", OUT_HSP_TIME" &
                                ", OUT_HSP_AGE" &
                                ", OUT_HSP_MONTH_AGE" &
                                ", OUT_HSP_DAY_AGE" &
                                ", OUT_HSP_CNL_CD" &
                                ", OUT_HSP_OUTCOME_CD" &
                                ", HSP_DAYS" &
                                ", CHANGE_DEPT_CHK" &
                                ", HOLD_DEPT_CHK" &
                                ", TAKE_AMBULANCE_CHK" &
                                ", PLAN_EMERGENCY_CD" &
                                ", CLINICAL_TRIAL_CHK" &
                                ", LAST_SELF_OTHER_HSP_DIV" &
                                ", LAST_OUT_HSP_DT" &
                                ", DPC_NO" &
                                ", TOTAL_MED_COST" &
                                ", MED_COST_COUNT" &
                                ", EXCLUDE_STATISTICS_FLG" &
                                ", SAME_DISEASE_LAST_HSP_DT" &
                                ", REMARKS" &
                                ", HSP_INFECTION_CHK" &
                                ", HSP_FREEITEM1" &
                                ", HSP_FREEITEM2" &
                                ", HSP_FREEITEM3" &
                                ", HSP_FREEITEM4" &
                                ", HSP_FREEITEM5" &
                                ", HSP_FREEITEM6" &
                                ", DISEASE_READMISSION_FLG" &
                                ", STATURE" &
                                ", WEIGHT" &
                                ", TIME_OUT_FLG" &
                                ", INTRODUCED_CD" &
                                ", INTRODUCED_NM" &
                                ", INTRODUCED_DOCTOR_NM" &
                                ", INTRODUCED_REMARKS" &
                                ", REFERENCE_CD" &
                                ", REFERENCE_NM" &
                                ", REFERENCE_DOCTOR_NM" &
                                ", REFERENCE_REMARKS" &
                                ", DATA_CAPTURE_DT" &
                                ", NEW_REG_DT" &
                                ", LASTUPDUSER_CD" &
                                ", LASTUPD_DT" &
                            " FROM MTI_HSP" &
                            " WHERE PATIENT_NO = @PATIENT_NO" &
                            " ORDER BY HSP_DT" &
                                ", OUT_HSP_DT" &
                                ", HSP_HISTORY_NO", False)
                    '１入退院分の科歴情報を開始日、終了日、科歴番号順に取得
                Case sqlMEN010F010.Enum_SqlNo.sqlSelCh_HspOrder
                    ' Restricted to one admission by @HSP_HISTORY_NO, which is bound only for this
                    ' pattern further down. NULL sorts first here as well: stays without START_DT
                    ' come first, and on the same START_DT a stay without END_DT precedes one that
                    ' has it.
                    db.setSQL(
                            "SELECT PATIENT_NO" &
                                ", HSP_HISTORY_NO" &
                                ", CH_NO" &
                                ", BYOREKI_NO" &
                                ", DEPT_CD" &
                                ", WARD_CD" &
                                ", DOCTOR_CD" &
                                ", HSP_FLG" &
                                ", OUT_HSP_FLG" &
                                ", MAIN_DPM_FLG" &
                                ", ZIP_CD" &
                                ", AREA_CD" &
                                ", ADDRESS_NM" &
                                ", TELNUMBER" &
                                ", READMISSION_FLG" &
                                ", HSP_AIM_CD" &
                                ", HSP_FORM_CD" &
                                ", INTRODUCED_CD" &
                                ", INTRODUCED_NM" &
                                ", INTRODUCED_DOCTOR_NM" &
                                ", INTRODUCED_REMARKS" &
                                ", REFERENCE_CD" &
                                ", REFERENCE_NM" &
                                ", REFERENCE_DOCTOR_NM" &
                                ", REFERENCE_REMARKS" &
                                ", START_CNL_CD" &
                                ", START_DT" &
                                ", START_TIME" &
                                ", START_AGE" &
                                ", START_MONTH_AGE" &
                                ", START_DAY_AGE" &
                                ", END_DT" &
                                ", END_TIME" &
                                ", END_AGE" &
                                ", END_MONTH_AGE" &
                                ", END_DAY_AGE" &
                                ", HSP_DAYS" &
                                ", END_CNL_CD" &
                                ", END_OUTCOME_CD" &
                                ", STATURE" &
                                ", WEIGHT" &
                                ", INSURANCE_CD1" &
                                ", INSURANCE_CD2" &
                                ", INSURANCE_CD3" &
                                ", CURRENT_JOB_CD" &
                                ", FIRST_DIAGNOSIS_DT" &
                                ", OTHER_DEPT_CHK" &
                                ", BLOOD_TRAN_CHK" &
                                ", OPE_CHK" &
                                ", DPC_CD" &
                                ", TOTAL_MED_COST" &
                                ", INFECTION1" &
                                ", INFECTION2" &
                                ", INFECTION3" &
                                ", INFECTION4" &
                                ", INFECTION5" &
                                ", INFECTION6" &
                                ", OTHER_INFECTION" &
                                ", ALLERGY1" &
                                ", ALLERGY2" &
                                ", ALLERGY3" &
                                ", ALLERGY4" &
                                ", ALLERGY5" &
                                ", ALLERGY6" &
                                ", OTHER_ALLERGY" &
                                ", LAST_OUT_HSP_DT" &
                                ", LAST_SELF_OTHER_HSP_DIV" &
                                ", COMMENT" &
                                ", EXCLUDE_STATISTICS_FLG" &
                                ", REG_STATUS_CD" &
                                ", REG_FINISHED_DT" &
                                ", REG_PERSON_CD" &
                                ", DISEASE_COUNT" &
                                ", OPE_COUNT" &
                                ", CARE_COUNT" &
                                ", TEST_COUNT" &
                                ", ASST_ITM1_COUNT" &
                                ", ASST_ITM2_COUNT" &
                                ", CB_COUNT" &
                                ", EMERGENCY_COUNT" &
                                ", OTHER_DEPT_COUNT" &
                                ", MED_COST_COUNT" &
                                ", HOUSEHOLDER_NM" &
                                ", RELATION_CD" &
                                ", TAKE_AMBULANCE_CHK" &
                                ", PLAN_EMERGENCY_CD" &
                                ", CLINICAL_TRIAL_CHK" &
                                ", CNR_REG_COUNT" &
                                ", CNR_REG_EXPECTED_COUNT" &
                                ", SAME_DISEASE_LAST_HSP_DT" &
                                ", REMARKS" &
                                ", HSP_INFECTION_CHK" &
                                ", DISEASE_READMISSION_FLG" &
                                ", PATH_COUNT" &
                                ", PAST_JOB_CD" &
                                ", LIVE_TOGETHER_STATE_CD" &
                                ", INTRODUCTION_CHK" &
                                ", TIME_OUT_FLG" &
                                ", DATA_CAPTURE_DT" &
                                ", NEW_REG_DT" &
                                ", LASTUPDUSER_CD" &
                                ", LASTUPD_DT" &
                            " FROM MTI_CH" &
                            " WHERE PATIENT_NO = @PATIENT_NO" &
                            " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" &
                            " ORDER BY START_DT" &
                                ", END_DT" &
                                ", CH_NO", False)
                ' Reached only if a pattern passes the first check but has no SQL here. Keep the
                ' two lists in step when adding a pattern.
                Case Else
                    ' Leaves before the environment setting is read or any parameter is declared,
                    ' so db holds no SQL text from this call.
                    Return False
            End Select

            'パラメータ設定
            '環境数値取得
            If (Integer.TryParse(XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.MEN_SUMMARY_SAVE_RESTORE_DT), retDtEnv) = False) Then
                ' A missing or non-numeric setting becomes 0. That turns on the main-department
                ' summary rule only if Enum_SummaryMakeRetDt.MainDpmEnd has the same value.
                retDtEnv = 0
            End If
            ' retDtEnv has been read for every accepted pattern by this point, but only the Da
            ' branch binds it. The ordered-list SQL has no parameter that uses it.
            Select Case ptnNo
                ' Both Da queries share this one parameter set, so it carries the names either
                ' query uses. The admission query does not reference @CheckOff, @CheckOffDisp,
                ' @CheckOnDisp, @SummaryMakeRetDt, @MainDpmEnd or @LendStatusOutHsp.
                Case sqlMEN010F010.Enum_SqlNo.sqlSelHsp_Patient_Da,
                     sqlMEN010F010.Enum_SqlNo.sqlSelCh_Patient_Da
                    ' Each name declared here gets its value in the block below. When the SQL
                    ' gains a parameter, add it to both lists.
                    db.setParamDa("@CheckOff", 0)
                    ' @CheckOn drives the main-department subquery (MAIN_DPM_FLG = @CheckOn),
                    ' which is L in the admission query and R in the department-stay query, and
                    ' the three flag-display CASE expressions. A stay whose MAIN_DPM_FLG is null
                    ' or holds any other value is not counted as a main-department stay.
                    db.setParamDa("@CheckOn", 0)
                    ' @CheckOffDisp is the ELSE text of HSP_FLG_DSP, MAIN_DPM_FLG_DSP and
                    ' OUT_HSP_FLG_DSP. A null flag is replaced by @CheckOff before the test, and
                    ' any value other than @CheckOn also lands here, so a null flag shows the off
                    ' text.
                    db.setParamDa("@CheckOffDisp", 5)
                    ' @CheckOnDisp is the WHEN text of the same three CASE expressions and appears
                    ' only for a flag equal to @CheckOn.
                    db.setParamDa("@CheckOnDisp", 5)
                    ' @SummaryMakeRetDt carries the environment setting into two tests in the
                    ' department-stay query. It picks O.PATIENT_NO or A.PATIENT_NO as the patient
                    ' key of the summary lending row P, and it turns the one-row summary gate on
                    ' or off.
                    db.setParamDa("@SummaryMakeRetDt", 0)
                    ' @MainDpmEnd is the value that @SummaryMakeRetDt is compared against. When
                    ' the two differ, both tests take their ELSE branches, P is keyed on the
                    ' stay's own patient number, and every stay of an admission shows the summary.
                    db.setParamDa("@MainDpmEnd", 0)
                    ' @LendStatusOutHsp is compared with S.FIXED_CD1, the fixed code of the
                    ' summary's management status. The one-row gate therefore applies only while
                    ' the summary sits in that status; in any other status each stay row shows it.
                    db.setParamDa("@LendStatusOutHsp", 5)
                    db.setParamDa("@RECORD_UNIT_CD", 5)
                    ' @SUMMARY_UNIT_CD keys the summary's MTI_LENDITM row, which is S in the
                    ' admission query and P in the department-stay query.
                    db.setParamDa("@SUMMARY_UNIT_CD", 5)
                    ' @OTHER1_UNIT_CD keys U in the admission query and T in the department-stay
                    ' query.
                    db.setParamDa("@OTHER1_UNIT_CD", 5)
                    ' @LendUnitDept is the one unit value whose WHEN branch puts CH_NO into the
                    ' key. For every other unit, the CH_NO side of the join compares against 0.
                    db.setParamDa("@LendUnitDept", 5)
                    db.setParamDa("@LendUnitHosp", 5)
                    ' @LendUnitPatient is the one unit value that replaces the admission number
                    ' with 0 in the key. A patient-level item therefore matches the same
                    ' MTI_LENDITM row from every admission and every stay of the patient.
                    db.setParamDa("@LendUnitPatient", 5)
                    ' @LenditemRecord limits the status and keeping-place master lookups and the
                    ' open-loan subquery to rows of the record item, so a loan of another item
                    ' under the same key is not picked up.
                    db.setParamDa("@LenditemRecord", 5)
                    ' @LenditemSummary scopes the summary status master, which is T in the
                    ' admission query and S in the department-stay query.
                    db.setParamDa("@LenditemSummary", 5)
                    ' @LenditemOther1 scopes the OTHER1 status master, which is V in the admission
                    ' query and U in the department-stay query.
                    db.setParamDa("@LenditemOther1", 5)
                    ' @PATIENT_NO is the only filter in the WHERE clause of both Da queries, and
                    ' it limits base table A to the one patient.
                    db.setParamDa("@PATIENT_NO", 5)

                    ' Flag comparisons use the raw checkbox enum values. The Disp pair carries the
                    ' text from getCheckFlgDisp that fills the *_FLG_DSP columns.
                    db.setValDa("@CheckOff", XCM.clsConst.Enum_CheckBox_Flg.OFF, False)
                    db.setValDa("@CheckOn", XCM.clsConst.Enum_CheckBox_Flg.ON, False)
                    ' getCheckFlgDisp is called once while the query is set up, so every row of
                    ' the result carries the same two display texts.
                    db.setValDa("@CheckOffDisp", mcom.getCheckFlgDisp(XCM.clsConst.Enum_CheckBox_Flg.OFF))
                    db.setValDa("@CheckOnDisp", mcom.getCheckFlgDisp(XCM.clsConst.Enum_CheckBox_Flg.ON))
                    ' For example, if the setting parses to the same number as
                    ' Enum_SummaryMakeRetDt.MainDpmEnd, both tests in the department-stay query
                    ' take their WHEN branch. Any other number takes ELSE, and that includes the
                    ' fallback 0 whenever 0 differs from MainDpmEnd.
                    db.setValDa("@SummaryMakeRetDt", retDtEnv, False)
                    ' Bound as the enum value, so the comparison with @SummaryMakeRetDt is between
                    ' two numbers and not two texts.
                    db.setValDa("@MainDpmEnd", Enum_SummaryMakeRetDt.MainDpmEnd, False)
                    db.setValDa("@LendStatusOutHsp", Enum_LENDSTATUS.OUT_HSP, False)
                    ' The RECORD and SUMMARY entries are dereferenced without a check, so
                    ' lenditemUnitinf must hold both before this runs. Only OTHER1 may be Nothing.
                    db.setValDa("@RECORD_UNIT_CD", Me.lenditemUnitinf(XCM.clsConst.Enum_Lenditem.RECORD).UNIT_CD, False)
                    ' An exception from either of these lookups passes through Catch and Finally
                    ' to the data method. By then db already holds the SQL text and the parameters
                    ' bound above.
                    db.setValDa("@SUMMARY_UNIT_CD", Me.lenditemUnitinf(XCM.clsConst.Enum_Lenditem.SUMMARY).UNIT_CD, False)
                    ' The parameter still needs a value when OTHER1 has no entry, because both Da
                    ' queries reference @OTHER1_UNIT_CD.
                    If (Me.lenditemUnitinf(XCM.clsConst.Enum_Lenditem.OTHER1) IsNot Nothing) Then
                        ' Bound only when the OTHER1 entry exists, so the OTHER1 lending columns
                        ' follow the configured unit in the same way the RECORD and SUMMARY
                        ' columns do.
                        db.setValDa("@OTHER1_UNIT_CD", Me.lenditemUnitinf(XCM.clsConst.Enum_Lenditem.OTHER1).UNIT_CD, False)
                    Else
                        db.setValDa("@OTHER1_UNIT_CD", String.Empty)
                    End If
                    ' The unit constants feed only the CASE WHEN tests of the lending join keys
                    ' and are never compared with table columns directly.
                    db.setValDa("@LendUnitDept", Enum_LendUnit.DEPT, False)
                    db.setValDa("@LendUnitHosp", Enum_LendUnit.HSP, False)
                    ' PATIENT is the unit that moves the admission side of every lending key to 0.
                    db.setValDa("@LendUnitPatient", Enum_LendUnit.PATIENT, False)
                    ' The lending item codes are bound as enum values, to be compared with
                    ' LENDITEM_CD in the master tables and in MTI_LEND.
                    db.setValDa("@LenditemRecord", XCM.clsConst.Enum_Lenditem.RECORD, False)
                    db.setValDa("@LenditemSummary", XCM.clsConst.Enum_Lenditem.SUMMARY, False)
                    db.setValDa("@LenditemOther1", XCM.clsConst.Enum_Lenditem.OTHER1, False)

                    ' The patient number is bound as a parameter, so it never appears in the SQL
                    ' text.
                    db.setValDa("@PATIENT_NO", pPatientNo)

                ' The ordered lists use setSQL, setParam and setVal instead of the Da variants, to
                ' match execQuery in their callers.
                Case sqlMEN010F010.Enum_SqlNo.sqlSelHsp_HspOrder,
                     sqlMEN010F010.Enum_SqlNo.sqlSelCh_HspOrder
                    ' The ordered lists declare only @PATIENT_NO here. sqlSelCh_HspOrder adds
                    ' @HSP_HISTORY_NO at the end of the method.
                    db.setParam("@PATIENT_NO", 5)
                    ' Bound in the two-argument form, as the patient number is for the Da queries.
                    db.setVal("@PATIENT_NO", pPatientNo)

                Case Else
                    ' The four patterns accepted by the first check are all handled above. This
                    ' branch is reached only when a pattern is added to the first two Select Case
                    ' blocks but not to this one, and by then db already holds that pattern's SQL
                    ' text with no parameters bound.
                    Return False
            End Select

            '１患者分の科歴情報＋αを取得
            If (ptnNo = sqlMEN010F010.Enum_SqlNo.sqlSelCh_Patient_Da) Then
                ' Only the department-stay Da query has registration-status columns, so these
                ' names are declared for it alone.
                db.setParamDa("@RegStatusFix_Cd1", 5)
                ' The R, G, B and FontStyle values each feed one REG_STATUS_* column. All four
                ' CASE expressions test the same H.FIXED_CD1, so a row gets either the whole
                ' Kanryo set or the whole Mikanryo set, never a mix.
                db.setParamDa("@RegStatusKanryoColorR", 0)
                db.setParamDa("@RegStatusKanryoColorG", 0)
                db.setParamDa("@RegStatusKanryoColorB", 0)
                db.setParamDa("@RegStatusKanryoFontStyle", 0)
                ' The Mikanryo names form the ELSE branch of each CASE, so a stay whose
                ' REG_STATUS_CD has no master row, which makes H.FIXED_CD1 null, also takes these
                ' values.
                db.setParamDa("@RegStatusMikanryoColorR", 0)
                db.setParamDa("@RegStatusMikanryoColorG", 0)
                db.setParamDa("@RegStatusMikanryoColorB", 0)
                db.setParamDa("@RegStatusMikanryoFontStyle", 0)

                ' Bound as the literal text "9" and compared with H.FIXED_CD1 from MTM_REG_STATUS.
                ' It is not read from the environment the way retDtEnv is.
                db.setValDa("@RegStatusFix_Cd1", "9", False)
                ' The Kanryo set applies when FIXED_CD1 equals "9", giving Color.Blue (0, 0, 255)
                ' and font style 1. Every other case, including a stay with no status, gets the
                ' Mikanryo set: Color.Black (0, 0, 0) and style 0.
                db.setValDa("@RegStatusKanryoColorR", Color.Blue.R, False)
                ' Color.Blue is split into its R, G and B components because the SQL returns three
                ' separate numeric columns and not a colour value.
                db.setValDa("@RegStatusKanryoColorG", Color.Blue.G, False)
                db.setValDa("@RegStatusKanryoColorB", Color.Blue.B, False)
                db.setValDa("@RegStatusKanryoFontStyle", 1, False)
                db.setValDa("@RegStatusMikanryoColorR", Color.Black.R, False)
                db.setValDa("@RegStatusMikanryoColorG", Color.Black.G, False)
                db.setValDa("@RegStatusMikanryoColorB", Color.Black.B, False)
                db.setValDa("@RegStatusMikanryoFontStyle", 0, False)
            End If

            '１入退院分の科歴情報を取得する場合に必要なパラメータ
            Select Case ptnNo
                ' Only the single-admission list filters by history number, so @HSP_HISTORY_NO is
                ' bound for that pattern alone.
                Case sqlMEN010F010.Enum_SqlNo.sqlSelCh_HspOrder
                    ' Declared through setParam, not setParamDa, because this pattern's SQL was
                    ' set with setSQL and runs through execQuery.
                    db.setParam("@HSP_HISTORY_NO", 0)
                    ' pHspHistoryNo is 0 only when a caller omits it. getChOrder always passes its
                    ' own argument, so on that path the value is whatever getChOrder received.
                    db.setVal("@HSP_HISTORY_NO", pHspHistoryNo, False)
            End Select

            ' Reaching this line means the SQL text and every value for the pattern are on db. The
            ' Da patterns must then run through execQueryDa and the ordered lists through
            ' execQuery, as the four methods below do.
            Return True
        Catch ex As Exception
            ' Rethrows with the original stack trace. False is returned only for input that fails
            ' the checks.
            Throw
        Finally
            ' Runs on the return path and on the throw path alike.
            mcom = Nothing
        End Try

    End Function
#End Region

#Region "データ取得"
    ''' ------------------------------------------------------------
    ''' <summary>
    '''     １患者分の入退院情報＋αを取得する</summary>
    ''' <param name="db">         (INP)DBオブジェクト </param>
    ''' <param name="pPatientNo"> (INP)患者No </param>
    ''' <returns>                 取得データテーブル</returns>
    ''' ------------------------------------------------------------
    Private Function getHspPatientDa(db As XCM.clsDB, ByVal pPatientNo As String) As DataTable

        ' Logs entry only; neither the row count nor a refusal by setSqlParam is logged here.
        log(XCM.clsSysMst.logLevel.DEBUG_, "getHspPatientDa", "１患者分の入退院情報＋αを取得 Start")

        ' Every normal return passes a table built below, never Nothing.
        Dim dt As DataTable = Nothing           '取得データテーブル
        ' There is no Finally block because db belongs to the caller; this method neither opens
        ' nor closes it.
        Try
            ' Created before the query so that refused input returns an empty table instead of
            ' Nothing.
            dt = New DataTable

            'sql設定、param設定
            If (Me.setSqlParam(db, sqlMEN010F010.Enum_SqlNo.sqlSelHsp_Patient_Da, pPatientNo) = True) Then
                ' Runs through the Da path because the SQL and parameters were set with setSQLDa
                ' and setValDa.
                db.execQueryDa(dt)
            End If

            ' Rows arrive with HSP_HISTORY_NO descending, so the most recent admission number is
            ' the first row. For a refused patient number, this is the empty table made above.
            Return dt
        Catch ex As Exception
            ' Exceptions from setSqlParam, such as one raised by the lenditemUnitinf lookups, and
            ' from execQueryDa reach the caller unchanged.
            Throw
        End Try

    End Function
    ''' ------------------------------------------------------------
    ''' <summary>
    '''     １患者分の科歴情報＋αを取得する</summary>
    ''' <param name="db">         (INP)DBオブジェクト </param>
    ''' <param name="pPatientNo"> (INP)患者No </param>
    ''' <returns>                 取得データテーブル</returns>
    ''' ------------------------------------------------------------
    Private Function getChPatientDa(db As XCM.clsDB, ByVal pPatientNo As String) As DataTable

        ' Logs entry only, in the same manner as getHspPatientDa.
        log(XCM.clsSysMst.logLevel.DEBUG_, "getChPatientDa", "１患者分の科歴情報＋αを取得 Start")

        ' Every normal return passes a table built below, never Nothing.
        Dim dt As DataTable = Nothing           '取得データテーブル
        ' db is shared with setSqlParam, which sets the SQL text and parameters on it just before
        ' execQueryDa runs.
        Try
            ' Created before the query so that refused input returns an empty table instead of
            ' Nothing.
            dt = New DataTable

            'sql設定、param設定
            If (Me.setSqlParam(db, sqlMEN010F010.Enum_SqlNo.sqlSelCh_Patient_Da, pPatientNo) = True) Then
                ' Uses the Da path, matching the setSQLDa and setValDa calls made for this
                ' pattern.
                db.execQueryDa(dt)
            End If

            ' Rows are ordered by HSP_HISTORY_NO and then CH_NO, both descending, so the stays of
            ' one admission sit together with the highest CH_NO first.
            Return dt
        Catch ex As Exception
            ' Exceptions from the parameter setup or the query reach the caller unchanged, and the
            ' partly filled table is discarded.
            Throw
        End Try

    End Function
    ''' ------------------------------------------------------------
    ''' <summary>
    '''     １患者分の入退院情報を入院日、退院日、入退院歴番号順に取得する</summary>
    ''' <param name="db">         (INP)DBオブジェクト </param>
    ''' <param name="pPatientNo"> (INP)患者No </param>
    ''' <returns>                 取得コレクション</returns>
    ''' ------------------------------------------------------------
    Private Function getHspOrder(db As XCM.clsDB, ByVal pPatientNo As String) As ArrayList

        ' Logs entry only; the count returned by execQuery is not logged.
        log(XCM.clsSysMst.logLevel.DEBUG_, "getHspOrder", "１患者分の入退院情報を入院日、退院日、入退院歴番号順に取得 Start")

        ' Untyped ArrayList; execQuery adds items of the type passed to it.
        Dim resultList As ArrayList = Nothing           '取得コレクション
        ' Holds the value execQuery returns, and stays 0 when setSqlParam refuses the input.
        Dim count As Long = 0                           '件数
        ' No Finally block: db is neither opened nor closed in this method.
        Try
            ' Created before the query so that refused input returns an empty list instead of
            ' Nothing.
            resultList = New ArrayList

            'sql設定、param設定
            If (Me.setSqlParam(db, sqlMEN010F010.Enum_SqlNo.sqlSelHsp_HspOrder, pPatientNo) = True) Then
                ' Fills resultList with XSP.datMTI_HSP_OneRec items in HSP_DT, OUT_HSP_DT,
                ' HSP_HISTORY_NO order.
                count = db.execQuery(GetType(XSP.datMTI_HSP_OneRec), resultList, True)
            End If
        Catch ex As Exception
            ' The Return sits after the Try block, so it runs only when nothing was thrown.
            Throw
        End Try

        ' Empty when the patient number was refused or matched no admissions; otherwise one item
        ' per MTI_HSP row of the patient.
        Return resultList
    End Function
    ''' ------------------------------------------------------------
    ''' <summary>
    '''     １入退院分の科歴情報を開始日、終了日、科歴番号順に取得する</summary>
    ''' <param name="db">              (INP)DBオブジェクト </param>
    ''' <param name="pPatientNo">      (INP)患者No </param>
    ''' <param name="pHspHistoryNo">   (INP)入退院歴番号 </param>
    ''' <returns>                      取得コレクション</returns>
    ''' ------------------------------------------------------------
    Private Function getChOrder(db As XCM.clsDB, ByVal pPatientNo As String, _
                               ByVal pHspHistoryNo As Integer) As ArrayList

        ' Logs entry only, in the same manner as getHspOrder.
        log(XCM.clsSysMst.logLevel.DEBUG_, "getChOrder", "１入退院分の科歴情報を開始日、終了日、科歴番号順に取得 Start")

        ' Untyped ArrayList; execQuery adds items of the type passed to it.
        Dim resultList As ArrayList = Nothing           '取得コレクション
        ' Holds the value execQuery returns, and stays 0 when setSqlParam refuses the input.
        Dim count As Long = 0                           '件数
        ' setSqlParam receives both the patient and the history number, and it is the only one of
        ' the four patterns that checks and binds the history number.
        Try
            ' Created before the query so that refused input returns an empty list instead of
            ' Nothing.
            resultList = New ArrayList

            'sql設定、param設定
            If (Me.setSqlParam(db, sqlMEN010F010.Enum_SqlNo.sqlSelCh_HspOrder, pPatientNo, pHspHistoryNo) = True) Then
                ' Fills resultList with XSP.datMTI_CH_OneRec items for one admission in START_DT,
                ' END_DT, CH_NO order.
                count = db.execQuery(GetType(XSP.datMTI_CH_OneRec), resultList, True)
            End If
        Catch ex As Exception
            ' Exceptions from setSqlParam or execQuery reach the caller unchanged; the list built
            ' so far is not returned.
            Throw
        End Try

        ' Empty when the input was refused or the admission has no stays; otherwise one item per
        ' MTI_CH row of that single admission.
        Return resultList
    End Function
#End Region

#End Region

End Class
