''' <summary>
''' Holds, as constants only, the SQL text and parameter names for viewing one patient's admissions
''' (MTI_HSP) and department stays (MTI_CH); no method here runs them. The two detail queries turn
''' codes into display names through LEFT JOINs. They also attach lending-item status, colours and
''' dates for three item kinds: record, summary and other1. Two plain queries return raw rows in
''' date order. Every "@" name is placed in the SQL as a parameter, so the caller must bind each one
''' the chosen query uses. Two queries on TH_排他情報 filtered by computer name, and a query-number
''' enum, complete the class.
''' </summary>
Public NotInheritable Class sqlMEN010F010

#Region "専用 SQL命令"
    'DeclarationにはDBテーブルのカラム名及び、パラメータを記載する
    'SQL命令の引数テーブル(パラメータ用変数)共通

    '固総用
    Public Const itmPATIENT_NO As String = "PATIENT_NO"                             '患者番号
    ''' <summary>
    ''' Has no "@" prefix, unlike the prm constants, so it names a result column rather than a bound
    ''' value. HSP_HISTORY_NO is returned by all four patient queries and is the first sort key,
    ''' descending, in both detail queries, so the highest-numbered admission comes first.
    ''' </summary>
    Public Const itmHSP_HISTORY_NO As String = "HSP_HISTORY_NO"                     '入院履歴No
    Public Const itmCH_NO As String = "CH_NO"                                       'CH_NO
    ''' <summary>
    ''' In sqlSelHsp_Patient this column arrives as text: CONVERT style 111 gives yyyy/mm/dd, and
    ''' ISNULL turns a missing date into an empty string instead of DBNull. sqlSelHsp_HspOrder
    ''' returns the raw value. In the CH query, admissions with a non-null OUT_HSP_DT form subquery
    ''' Q, which gates the final-stay lookup R.
    ''' </summary>
    Public Const itmOUT_HSP_DT As String = "OUT_HSP_DT"                             '退院年月日
    Public Const itmHSP_FLG As String = "HSP_FLG"                                   '入院フラグ(ON:入院 OFF:入院以外)
    ''' <summary>
    ''' Follows the same pattern as HSP_FLG: the raw value plus OUT_HSP_FLG_DSP, computed by its own
    ''' CASE with the same ISNULL fallback.
    ''' </summary>
    Public Const itmOUT_HSP_FLG As String = "OUT_HSP_FLG"                           '退院フラグ(ON:退院 OFF:退院以外)
    Public Const itmMAIN_DPM_FLG As String = "MAIN_DPM_FLG"                         '主科フラグ(ON:主科 OFF:副科)
    ''' <summary>
    ''' Returned unchanged by both CH-based queries, next to CNR_REG_COUNT in the detail query; no
    ''' formatting or null substitution is applied to it.
    ''' </summary>
    Public Const itmCNR_REG_EXPECTED_COUNT As String = "CNR_REG_EXPECTED_COUNT"     'CNR登録予定数
    'パラメータ名
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"                            '患者番号
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"                    '入院履歴No
    Public Const prmCheckOn As String = "@CheckOn"                                  'チェックその１(ON)
    Public Const prmCheckOff As String = "@CheckOff"                                'チェックその１(OFF)
    Public Const prmCheckOnDisp As String = "@CheckOnDisp"                          '表示用ON
    Public Const prmCheckOffDisp As String = "@CheckOffDisp"                        '表示用OFF
    Public Const prmSummaryMakeRetDt As String = "@SummaryMakeRetDt"                '0100(サマリー作成返却日算出方法)
    Public Const prmMainDpmEnd As String = "@MainDpmEnd"                            '004.最終主科分科退院年月日で算出
    Public Const prmLendStatusOutHsp As String = "@LendStatusOutHsp"                'サマリー状態(退院時)
    '2010/04/26 共通関数の質問に戻す START
    Public Const prmRECORD_UNIT_CD As String = "@RECORD_UNIT_CD"                    '単位(診療記録)
    Public Const prmSUMMARY_UNIT_CD As String = "@SUMMARY_UNIT_CD"                  '単位(サマリー)
    ''' <summary>
    ''' Unit code for the other1 item. It drives the same patient/admission/stay key choice for
    ''' alias U in the admission query and alias T in the CH query.
    ''' </summary>
    Public Const prmOTHER1_UNIT_CD As String = "@OTHER1_UNIT_CD"                    '単位(その他1)
    '2010/04/26 共通関数の質問に戻す END
    Public Const prmLendUnitDept As String = "@LendUnitDept"                        '単位コード(000:診療科)
    Public Const prmLendUnitHosp As String = "@LendUnitHosp"                        '単位コード(001:入院)
    Public Const prmLendUnitPatient As String = "@LendUnitPatient"                  '単位コード(002:患者)
    ''' <summary>
    ''' Item code for the record item. It is fixed as LENDITEM_CD in the status and keep-location
    ''' lookups and used as the filter on MTI_LEND. There, only rows whose BACK_DT is null supply
    ''' the aim, location and ISSUE_DT columns. More than one such row for the same key yields one
    ''' result row per match.
    ''' </summary>
    Public Const prmLenditemRecord As String = "@LenditemRecord"                    '貸出項目コード(診療記録)
    ''' <summary>
    ''' Item code for the summary item. It is used only to pick status names and colours from
    ''' MTM_LENDITEM_MNGSTATUS via SUMMARY_MNGSTATUS_CD; summary rows get no keep-location or
    ''' MTI_LEND lookup here.
    ''' </summary>
    Public Const prmLenditemSummary As String = "@LenditemSummary"                  '貸出項目コード(サマリー)
    ''' <summary>
    ''' Item code for the other1 item. It works the same way through OTHER1_MNGSTATUS_CD, producing
    ''' the OTHER1_* name and colour columns.
    ''' </summary>
    Public Const prmLenditemOther1 As String = "@LenditemOther1"                    '貸出項目コード(その他1)
    ''' <summary>
    ''' Compared with MTM_REG_STATUS.FIXED_CD1 in four CASEs of the CH query. A match selects the
    ''' Kanryo colour and font values. A different code, or no status row at all (FIXED_CD1 null
    ''' after the LEFT JOIN), selects the Mikanryo ones.
    ''' </summary>
    Public Const prmRegStatusFix_Cd1 As String = "@RegStatusFix_Cd1"                '登録状態(07:登録完了)
    ''' <summary>
    ''' Returned as REG_STATUS_COLOR_R when FIXED_CD1 matches; the SQL passes the bound value
    ''' through unchanged.
    ''' </summary>
    Public Const prmRegStatusKanryoColorR As String = "@RegStatusKanryoColorR"      '完了時の文字色(255:赤)
    ''' <summary>
    ''' Returned as REG_STATUS_COLOR_G under the same match. All four CASEs test the same condition,
    ''' so within one row every colour and font value comes from the same branch.
    ''' </summary>
    Public Const prmRegStatusKanryoColorG As String = "@RegStatusKanryoColorG"      '完了時の文字色(0:緑)
    Public Const prmRegStatusKanryoColorB As String = "@RegStatusKanryoColorB"      '完了時の文字色(0:青)
    ''' <summary>
    ''' Returned as REG_STATUS_FONTSTYLE for matching rows, chosen by its own CASE alongside the
    ''' three colour values.
    ''' </summary>
    Public Const prmRegStatusKanryoFontStyle As String = "@RegStatusKanryoFontStyle"    '完了時のフォントスタイル(4:なし)
    ''' <summary>
    ''' Returned as REG_STATUS_COLOR_R in every other case, including stays whose REG_STATUS_CD
    ''' finds no MTM_REG_STATUS row.
    ''' </summary>
    Public Const prmRegStatusMikanryoColorR As String = "@RegStatusMikanryoColorR"      '未完了時の文字色(0:赤)
    Public Const prmRegStatusMikanryoColorG As String = "@RegStatusMikanryoColorG"      '未完了時の文字色(255:緑)
    ''' <summary>
    ''' Returned as REG_STATUS_COLOR_B for the same non-matching rows.
    ''' </summary>
    Public Const prmRegStatusMikanryoColorB As String = "@RegStatusMikanryoColorB"      '未完了時の文字色(0:青)
    ''' <summary>
    ''' Returned as REG_STATUS_FONTSTYLE for non-matching rows.
    ''' </summary>
    Public Const prmRegStatusMikanryoFontStyle As String = "@RegStatusMikanryoFontStyle"    '未完了時のフォントスタイル(4:なし)

    '入院用
    Private Const sqlSelect_Hsp_Plus As String =
                "SELECT" &
                " A.PATIENT_NO," &
                " A.HSP_HISTORY_NO," &
                " A.BYOREKI_NO," &
                " B.DEPT_RNM," &
                " C.WARD_RNM," &
                " ISNULL(CONVERT(varchar, A.HSP_DT, 111), '') AS HSP_DT," &
                " D.HSP_CNL_RNM," &
                " ISNULL(CONVERT(varchar, A.OUT_HSP_DT, 111), '') AS OUT_HSP_DT," &
                " E.OUT_HSP_CNL_RNM," &
                " A.HSP_DAYS," &
                " F.OUT_HSP_OUTCOME_RNM," &
                " G.STAFF_NM AS DOCTOR_NM," &
                " A.TOTAL_MED_COST," &
                " H.CHK_NM AS CHANGE_DEPT_CHK_NM," &
                " I.CHK_NM AS HOLD_DEPT_CHK_NM," &
                " J.PLAN_EMERGENCY_NM," &
                " K.CHK_NM AS TAKE_AMBULANCE_CHK_NM," &
                " N.MNGSTATUS1_RNM AS RECORD_MNGSTATUS1_RNM," &
                " N.COLOR_CD_R AS RECORD_COLOR_CD_R," &
                " N.COLOR_CD_G AS RECORD_COLOR_CD_G," &
                " N.COLOR_CD_B AS RECORD_COLOR_CD_B," &
                " O.KEEPLCT_RNM," &
                " ISNULL(CONVERT(varchar, M.RECORD_RECEIPT_DT, 111), '') AS RECORD_RECEIPT_DT," &
                " Q.LENDAIM_RNM," &
                " R.LCT_RNM," &
                " ISNULL(CONVERT(varchar, P.ISSUE_DT, 111), '') AS ISSUE_DT," &
                " T.MNGSTATUS1_RNM AS SUMMARY_MNGSTATUS1_RNM," &
                " T.COLOR_CD_R AS SUMMARY_COLOR_CD_R," &
                " T.COLOR_CD_G AS SUMMARY_COLOR_CD_G," &
                " T.COLOR_CD_B AS SUMMARY_COLOR_CD_B," &
                " ISNULL(CONVERT(varchar, S.SUMMARY_RECEIPT_DT, 111), '') AS SUMMARY_RECEIPT_DT," &
                " V.MNGSTATUS1_RNM AS OTHER1_MNGSTATUS1_RNM," &
                " V.COLOR_CD_R AS OTHER1_COLOR_CD_R," &
                " V.COLOR_CD_G AS OTHER1_COLOR_CD_G," &
                " V.COLOR_CD_B AS OTHER1_COLOR_CD_B," &
                " ISNULL(CONVERT(varchar, U.OTHER1_RECEIPT_DT, 111), '') AS OTHER1_RECEIPT_DT" &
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
                " LEFT JOIN" &
                " (" &
                " SELECT" &
                " PATIENT_NO," &
                " HSP_HISTORY_NO," &
                " MAX(CH_NO) AS CH_NO" &
                " FROM" &
                " MTI_CH" &
                " WHERE MAIN_DPM_FLG = " & prmCheckOn &
                " GROUP BY" &
                " PATIENT_NO," &
                " HSP_HISTORY_NO" &
                ") AS L" &
                " ON A.PATIENT_NO = L.PATIENT_NO" &
                " AND A.HSP_HISTORY_NO = L.HSP_HISTORY_NO" &
                " LEFT JOIN MTI_LENDITM AS M" &
                " ON L.PATIENT_NO = M.PATIENT_NO" &
                " AND (CASE " & prmRECORD_UNIT_CD &
                " WHEN " & prmLendUnitPatient &
                " THEN 0" &
                " ELSE L.HSP_HISTORY_NO" &
                " END) = M.HSP_HISTORY_NO" &
                " AND (CASE " & prmRECORD_UNIT_CD &
                " WHEN " & prmLendUnitDept &
                " THEN L.CH_NO" &
                " ELSE 0" &
                " END) = M.CH_NO" &
                " LEFT JOIN MTM_LENDITEM_MNGSTATUS AS N" &
                " ON " & prmLenditemRecord & " = N.LENDITEM_CD" &
                " AND M.RECORD_MNGSTATUS_CD = N.MNGSTATUS_CD" &
                " LEFT JOIN MTM_LENDITEM_KEEPLCT AS O" &
                " ON " & prmLenditemRecord & " = O.LENDITEM_CD" &
                " AND M.RECORD_KEEPLCT_CD = O.KEEPLCT_CD" &
                " LEFT JOIN" &
                " (" &
                " SELECT" &
                " PATIENT_NO," &
                " HSP_HISTORY_NO," &
                " CH_NO," &
                " LENDAIM_CD," &
                " LCT_CD," &
                " ISSUE_DT" &
                " FROM MTI_LEND" &
                " WHERE LENDITEM_CD = " & prmLenditemRecord &
                " AND BACK_DT IS NULL" &
                ") AS P" &
                " ON L.PATIENT_NO = P.PATIENT_NO" &
                " AND (CASE " & prmRECORD_UNIT_CD &
                " WHEN " & prmLendUnitPatient &
                " THEN 0" &
                " ELSE L.HSP_HISTORY_NO" &
                " END) = P.HSP_HISTORY_NO" &
                " AND (CASE " & prmRECORD_UNIT_CD &
                " WHEN " & prmLendUnitDept &
                " THEN L.CH_NO" &
                " ELSE 0" &
                " END) = P.CH_NO" &
                " LEFT JOIN MTM_LENDAIM AS Q" &
                " ON P.LENDAIM_CD = Q.LENDAIM_CD" &
                " LEFT JOIN MTM_LENDITEM_LCT AS R" &
                " ON P.LCT_CD = R.LCT_CD" &
                " LEFT JOIN MTI_LENDITM AS S" &
                " ON L.PATIENT_NO = S.PATIENT_NO" &
                " AND (CASE " & prmSUMMARY_UNIT_CD &
                " WHEN " & prmLendUnitPatient &
                " THEN 0" &
                " ELSE L.HSP_HISTORY_NO" &
                " END) = S.HSP_HISTORY_NO" &
                " AND (CASE " & prmSUMMARY_UNIT_CD &
                " WHEN " & prmLendUnitDept &
                " THEN L.CH_NO" &
                " ELSE 0" &
                " END) = S.CH_NO" &
                " LEFT JOIN MTM_LENDITEM_MNGSTATUS AS T" &
                " ON " & prmLenditemSummary & " = T.LENDITEM_CD" &
                " AND S.SUMMARY_MNGSTATUS_CD = T.MNGSTATUS_CD" &
                " LEFT JOIN MTI_LENDITM AS U" &
                " ON L.PATIENT_NO = U.PATIENT_NO" &
                " AND (CASE " & prmOTHER1_UNIT_CD &
                " WHEN " & prmLendUnitPatient &
                " THEN 0" &
                " ELSE L.HSP_HISTORY_NO" &
                " END) = U.HSP_HISTORY_NO" &
                " AND (CASE " & prmOTHER1_UNIT_CD &
                " WHEN " & prmLendUnitDept &
                " THEN L.CH_NO" &
                " ELSE 0" &
                " END) = U.CH_NO" &
                " LEFT JOIN MTM_LENDITEM_MNGSTATUS AS V" &
                " ON " & prmLenditemOther1 & " = V.LENDITEM_CD" &
                " AND U.OTHER1_MNGSTATUS_CD = V.MNGSTATUS_CD"

    'SQL(入院フラグのCASE分) 入院用
    Public Const sqlSelHsp_Patient As String =
                sqlSelect_Hsp_Plus &
                " WHERE A.PATIENT_NO = " & prmPATIENT_NO &
                " ORDER BY A.HSP_HISTORY_NO DESC"

    'CH用
    Private Const sqlSelect_Ch_Plus As String =
                "SELECT" &
                " A.PATIENT_NO," &
                " A.HSP_HISTORY_NO," &
                " A.CH_NO," &
                " A.BYOREKI_NO," &
                " B.DEPT_RNM," &
                " C.WARD_RNM," &
                " ISNULL(CONVERT(varchar, A.START_DT, 111), '') AS START_DT," &
                " D.HSP_CNL_RNM AS START_CNL_RNM," &
                " ISNULL(CONVERT(varchar, A.END_DT, 111), '') AS END_DT," &
                " E.OUT_HSP_CNL_RNM AS END_CNL_RNM," &
                " A.HSP_DAYS," &
                " F.OUT_HSP_OUTCOME_RNM AS END_OUTCOME_RNM," &
                " G.STAFF_NM AS DOCTOR_NM," &
                " A.TOTAL_MED_COST," &
                " A.HSP_FLG," &
                " A.MAIN_DPM_FLG," &
                " A.OUT_HSP_FLG," &
                " CASE ISNULL(A.HSP_FLG, " & prmCheckOff & ")" &
                " WHEN " & prmCheckOn &
                " THEN " & prmCheckOnDisp &
                " ELSE " & prmCheckOffDisp &
                " END AS HSP_FLG_DSP," &
                " CASE ISNULL(A.MAIN_DPM_FLG, " & prmCheckOff & ")" &
                " WHEN " & prmCheckOn &
                " THEN " & prmCheckOnDisp &
                " ELSE " & prmCheckOffDisp &
                " END AS MAIN_DPM_FLG_DSP," &
                " CASE ISNULL(A.OUT_HSP_FLG, " & prmCheckOff & ")" &
                " WHEN " & prmCheckOn &
                " THEN " & prmCheckOnDisp &
                " ELSE " & prmCheckOffDisp &
                " END AS OUT_HSP_FLG_DSP," &
                " A.DISEASE_COUNT," &
                " A.CNR_REG_COUNT," &
                " A.CNR_REG_EXPECTED_COUNT," &
                " A.OPE_COUNT," &
                " H.REG_STATUS_RNM," &
                " ISNULL(CONVERT(varchar, A.REG_FINISHED_DT, 111), '') AS REG_FINISHED_DT," &
                " CASE H.FIXED_CD1 WHEN " & prmRegStatusFix_Cd1 &
                " THEN " & prmRegStatusKanryoColorR &
                " ELSE " & prmRegStatusMikanryoColorR &
                " END AS REG_STATUS_COLOR_R," &
                " CASE H.FIXED_CD1 WHEN " & prmRegStatusFix_Cd1 &
                " THEN " & prmRegStatusKanryoColorG &
                " ELSE " & prmRegStatusMikanryoColorG &
                " END AS REG_STATUS_COLOR_G," &
                " CASE H.FIXED_CD1 WHEN " & prmRegStatusFix_Cd1 &
                " THEN " & prmRegStatusKanryoColorB &
                " ELSE " & prmRegStatusMikanryoColorB &
                " END AS REG_STATUS_COLOR_B," &
                " CASE H.FIXED_CD1 WHEN " & prmRegStatusFix_Cd1 &
                " THEN " & prmRegStatusKanryoFontStyle &
                " ELSE " & prmRegStatusMikanryoFontStyle &
                " END AS REG_STATUS_FONTSTYLE," &
                " J.MNGSTATUS1_RNM AS RECORD_MNGSTATUS1_RNM," &
                " J.COLOR_CD_R AS RECORD_COLOR_CD_R," &
                " J.COLOR_CD_G AS RECORD_COLOR_CD_G," &
                " J.COLOR_CD_B AS RECORD_COLOR_CD_B," &
                " K.KEEPLCT_RNM," &
                " ISNULL(CONVERT(varchar, I.RECORD_RECEIPT_DT, 111), '') AS RECORD_RECEIPT_DT," &
                " M.LENDAIM_RNM," &
                " N.LCT_RNM," &
                " ISNULL(CONVERT(varchar, L.ISSUE_DT, 111), '') AS ISSUE_DT," &
                " CASE" &
                " ISNULL" &
                "(CASE " & prmSummaryMakeRetDt &
                " WHEN " & prmMainDpmEnd &
                " THEN" &
                " CASE S.FIXED_CD1 WHEN " & prmLendStatusOutHsp &
                " THEN R.CH_NO" &
                " ELSE A.CH_NO" &
                " END" &
                " ELSE A.CH_NO" &
                " END, A.CH_NO)" &
                " WHEN A.CH_NO THEN S.MNGSTATUS1_RNM" &
                " ELSE ''" &
                " END AS SUMMARY_MNGSTATUS1_RNM," &
                " S.COLOR_CD_B AS SUMMARY_COLOR_CD_B," &
                " S.COLOR_CD_G AS SUMMARY_COLOR_CD_G," &
                " S.COLOR_CD_R AS SUMMARY_COLOR_CD_R," &
                " CASE" &
                " ISNULL" &
                "(CASE " & prmSummaryMakeRetDt &
                " WHEN " & prmMainDpmEnd &
                " THEN" &
                " CASE S.FIXED_CD1 WHEN " & prmLendStatusOutHsp &
                " THEN R.CH_NO" &
                " ELSE A.CH_NO" &
                " END" &
                " ELSE A.CH_NO" &
                " END, A.CH_NO)" &
                " WHEN A.CH_NO THEN ISNULL(CONVERT(varchar, P.SUMMARY_RECEIPT_DT, 111), '')" &
                " ELSE ''" &
                " END AS SUMMARY_RECEIPT_DT," &
                " U.MNGSTATUS1_RNM AS OTHER1_MNGSTATUS1_RNM," &
                " U.COLOR_CD_B AS OTHER1_COLOR_CD_B," &
                " U.COLOR_CD_G AS OTHER1_COLOR_CD_G," &
                " U.COLOR_CD_R AS OTHER1_COLOR_CD_R," &
                " ISNULL(CONVERT(varchar, T.OTHER1_RECEIPT_DT, 111), '') AS OTHER1_RECEIPT_DT" &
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
                " AND (CASE " & prmRECORD_UNIT_CD &
                " WHEN " & prmLendUnitPatient &
                " THEN 0" &
                " ELSE A.HSP_HISTORY_NO" &
                " END) = I.HSP_HISTORY_NO" &
                " AND (CASE " & prmRECORD_UNIT_CD &
                " WHEN " & prmLendUnitDept &
                " THEN A.CH_NO" &
                " ELSE 0" &
                " END) = I.CH_NO" &
                " LEFT JOIN MTM_LENDITEM_MNGSTATUS AS J" &
                " ON " & prmLenditemRecord & " = J.LENDITEM_CD" &
                " AND I.RECORD_MNGSTATUS_CD = J.MNGSTATUS_CD" &
                " LEFT JOIN MTM_LENDITEM_KEEPLCT AS K" &
                " ON " & prmLenditemRecord & " = K.LENDITEM_CD" &
                " AND I.RECORD_KEEPLCT_CD = K.KEEPLCT_CD" &
                " LEFT JOIN" &
                " (" &
                " SELECT" &
                " PATIENT_NO," &
                " HSP_HISTORY_NO," &
                " CH_NO," &
                " LENDAIM_CD," &
                " LCT_CD," &
                " ISSUE_DT" &
                " FROM MTI_LEND" &
                " WHERE LENDITEM_CD = " & prmLenditemRecord &
                " AND BACK_DT IS NULL" &
                ") AS L" &
                " ON A.PATIENT_NO = L.PATIENT_NO" &
                " AND (CASE " & prmRECORD_UNIT_CD &
                " WHEN " & prmLendUnitPatient &
                " THEN 0" &
                " ELSE A.HSP_HISTORY_NO" &
                " END) = L.HSP_HISTORY_NO" &
                " AND (CASE " & prmRECORD_UNIT_CD &
                " WHEN " & prmLendUnitDept &
                " THEN A.CH_NO" &
                " ELSE 0" &
                " END) = L.CH_NO" &
                " LEFT JOIN MTM_LENDAIM AS M" &
                " ON L.LENDAIM_CD = M.LENDAIM_CD" &
                " LEFT JOIN MTM_LENDITEM_LCT AS N" &
                " ON L.LCT_CD = N.LCT_CD" &
                " LEFT JOIN" &
                " (" &
                " SELECT" &
                " PATIENT_NO," &
                " HSP_HISTORY_NO" &
                " FROM MTI_HSP" &
                " WHERE NOT DEPT_CD IS NULL" &
                ") AS O" &
                " ON A.PATIENT_NO = O.PATIENT_NO" &
                " AND A.HSP_HISTORY_NO = O.HSP_HISTORY_NO" &
                " LEFT JOIN MTI_LENDITM AS P" &
                " ON (CASE " & prmSummaryMakeRetDt &
                " WHEN " & prmMainDpmEnd &
                " THEN O.PATIENT_NO" &
                " ELSE A.PATIENT_NO" &
                " END) = P.PATIENT_NO" &
                " AND (CASE " & prmSUMMARY_UNIT_CD &
                " WHEN " & prmLendUnitPatient &
                " THEN 0" &
                " ELSE A.HSP_HISTORY_NO" &
                " END) = P.HSP_HISTORY_NO" &
                " AND (CASE " & prmSUMMARY_UNIT_CD &
                " WHEN " & prmLendUnitDept &
                " THEN A.CH_NO" &
                " ELSE 0" &
                " END) = P.CH_NO" &
                " LEFT JOIN" &
                " (" &
                " SELECT" &
                " PATIENT_NO," &
                " HSP_HISTORY_NO," &
                " DEPT_CD" &
                " FROM MTI_HSP" &
                " WHERE NOT OUT_HSP_DT IS NULL" &
                ") AS Q" &
                " ON A.PATIENT_NO = Q.PATIENT_NO" &
                " AND A.HSP_HISTORY_NO = Q.HSP_HISTORY_NO" &
                " LEFT JOIN" &
                " (" &
                " SELECT" &
                " PATIENT_NO," &
                " HSP_HISTORY_NO," &
                " MAX(CH_NO) AS CH_NO" &
                " FROM" &
                " MTI_CH" &
                " WHERE MAIN_DPM_FLG = " & prmCheckOn &
                " GROUP BY" &
                " PATIENT_NO," &
                " HSP_HISTORY_NO" &
                ") AS R" &
                " ON Q.PATIENT_NO = R.PATIENT_NO" &
                " AND Q.HSP_HISTORY_NO = R.HSP_HISTORY_NO" &
                " LEFT JOIN MTM_LENDITEM_MNGSTATUS AS S" &
                " ON " & prmLenditemSummary & " = S.LENDITEM_CD" &
                " AND P.SUMMARY_MNGSTATUS_CD = S.MNGSTATUS_CD" &
                " LEFT JOIN MTI_LENDITM AS T" &
                " ON A.PATIENT_NO = T.PATIENT_NO" &
                " AND (CASE " & prmOTHER1_UNIT_CD &
                " WHEN " & prmLendUnitPatient &
                " THEN 0" &
                " ELSE A.HSP_HISTORY_NO" &
                " END) = T.HSP_HISTORY_NO" &
                " AND (CASE " & prmOTHER1_UNIT_CD &
                " WHEN " & prmLendUnitDept &
                " THEN A.CH_NO" &
                " ELSE 0" &
                " END) = T.CH_NO" &
                " LEFT JOIN MTM_LENDITEM_MNGSTATUS AS U" &
                " ON " & prmLenditemOther1 & " = U.LENDITEM_CD" &
                " AND T.OTHER1_MNGSTATUS_CD = U.MNGSTATUS_CD"

    'SQL(入院フラグのCASE分)CH用
    Public Const sqlSelCh_Patient As String =
                sqlSelect_Ch_Plus &
                " WHERE A.PATIENT_NO = " & prmPATIENT_NO &
                " ORDER BY A.HSP_HISTORY_NO DESC, A.CH_NO DESC"

#Region "入院用(HSP_Order)"
    'SQL(入院用)
    Public Const sqlSelHsp_HspOrder As String =
                "SELECT" &
                " PATIENT_NO," &
                " HSP_HISTORY_NO," &
                " BYOREKI_NO," &
                " DEPT_CD," &
                " WARD_CD," &
                " DOCTOR_CD," &
                " HSP_CNL_CD," &
                " READMISSION_FLG," &
                " HSP_AIM_CD," &
                " HSP_FORM_CD," &
                " HSP_DT," &
                " HSP_TIME," &
                " HSP_AGE," &
                " HSP_MONTH_AGE," &
                " HSP_DAY_AGE," &
                " OUT_HSP_DT," &
                " OUT_HSP_TIME," &
                " OUT_HSP_AGE," &
                " OUT_HSP_MONTH_AGE," &
                " OUT_HSP_DAY_AGE," &
                " OUT_HSP_CNL_CD," &
                " OUT_HSP_OUTCOME_CD," &
                " HSP_DAYS," &
                " CHANGE_DEPT_CHK," &
                " HOLD_DEPT_CHK," &
                " TAKE_AMBULANCE_CHK," &
                " PLAN_EMERGENCY_CD," &
                " CLINICAL_TRIAL_CHK," &
                " LAST_SELF_OTHER_HSP_DIV," &
                " LAST_OUT_HSP_DT," &
                " DPC_NO," &
                " TOTAL_MED_COST," &
                " MED_COST_COUNT," &
                " EXCLUDE_STATISTICS_FLG," &
                " SAME_DISEASE_LAST_HSP_DT," &
                " REMARKS," &
                " HSP_INFECTION_CHK," &
                " HSP_FREEITEM1," &
                " HSP_FREEITEM2," &
                " HSP_FREEITEM3," &
                " HSP_FREEITEM4," &
                " HSP_FREEITEM5," &
                " HSP_FREEITEM6," &
                " DISEASE_READMISSION_FLG," &
                " STATURE," &
                " WEIGHT," &
                " TIME_OUT_FLG," &
                " INTRODUCED_CD," &
                " INTRODUCED_NM," &
                " INTRODUCED_DOCTOR_NM," &
                " INTRODUCED_REMARKS," &
                " REFERENCE_CD," &
                " REFERENCE_NM," &
                " REFERENCE_DOCTOR_NM," &
                " REFERENCE_REMARKS," &
                " DATA_CAPTURE_DT," &
                " NEW_REG_DT," &
                " LASTUPDUSER_CD," &
                " LASTUPD_DT" &
                " FROM MTI_HSP" &
                " WHERE PATIENT_NO = " & prmPATIENT_NO &
                " ORDER BY HSP_DT, OUT_HSP_DT, HSP_HISTORY_NO"
#End Region

#Region "CH用(CH_Order)"
    'SQL(CH用)
    Public Const sqlSelCh_HspOrder As String =
                "SELECT" &
                " PATIENT_NO," &
                " HSP_HISTORY_NO," &
                " CH_NO," &
                " BYOREKI_NO," &
                " DEPT_CD," &
                " WARD_CD," &
                " DOCTOR_CD," &
                " HSP_FLG," &
                " OUT_HSP_FLG," &
                " MAIN_DPM_FLG," &
                " ZIP_CD," &
                " AREA_CD," &
                " ADDRESS_NM," &
                " TELNUMBER," &
                " READMISSION_FLG," &
                " HSP_AIM_CD," &
                " HSP_FORM_CD," &
                " INTRODUCED_CD," &
                " INTRODUCED_NM," &
                " INTRODUCED_DOCTOR_NM," &
                " INTRODUCED_REMARKS," &
                " REFERENCE_CD," &
                " REFERENCE_NM," &
                " REFERENCE_DOCTOR_NM," &
                " REFERENCE_REMARKS," &
                " START_CNL_CD," &
                " START_DT," &
                " START_TIME," &
                " START_AGE," &
                " START_MONTH_AGE," &
                " START_DAY_AGE," &
                " END_DT," &
                " END_TIME," &
                " END_AGE," &
                " END_MONTH_AGE," &
                " END_DAY_AGE," &
                " HSP_DAYS," &
                " END_CNL_CD," &
                " END_OUTCOME_CD," &
                " STATURE," &
                " WEIGHT," &
                " INSURANCE_CD1," &
                " INSURANCE_CD2," &
                " INSURANCE_CD3," &
                " CURRENT_JOB_CD," &
                " FIRST_DIAGNOSIS_DT," &
                " OTHER_DEPT_CHK," &
                " BLOOD_TRAN_CHK," &
                " OPE_CHK," &
                " DPC_CD," &
                " TOTAL_MED_COST," &
                " INFECTION1," &
                " INFECTION2," &
                " INFECTION3," &
                " INFECTION4," &
                " INFECTION5," &
                " INFECTION6," &
                " OTHER_INFECTION," &
                " ALLERGY1," &
                " ALLERGY2," &
                " ALLERGY3," &
                " ALLERGY4," &
                " ALLERGY5," &
                " ALLERGY6," &
                " OTHER_ALLERGY," &
                " LAST_OUT_HSP_DT," &
                " LAST_SELF_OTHER_HSP_DIV," &
                " COMMENT," &
                " EXCLUDE_STATISTICS_FLG," &
                " REG_STATUS_CD," &
                " REG_FINISHED_DT," &
                " REG_PERSON_CD," &
                " DISEASE_COUNT," &
                " OPE_COUNT," &
                " CARE_COUNT," &
                " TEST_COUNT," &
                " ASST_ITM1_COUNT," &
                " ASST_ITM2_COUNT," &
                " CB_COUNT," &
                " EMERGENCY_COUNT," &
                " OTHER_DEPT_COUNT," &
                " MED_COST_COUNT," &
                " HOUSEHOLDER_NM," &
                " RELATION_CD," &
                " TAKE_AMBULANCE_CHK," &
                " PLAN_EMERGENCY_CD," &
                " CLINICAL_TRIAL_CHK," &
                " CNR_REG_COUNT," &
                " CNR_REG_EXPECTED_COUNT," &
                " SAME_DISEASE_LAST_HSP_DT," &
                " REMARKS," &
                " HSP_INFECTION_CHK," &
                " DISEASE_READMISSION_FLG," &
                " PATH_COUNT," &
                " PAST_JOB_CD," &
                " LIVE_TOGETHER_STATE_CD," &
                " INTRODUCTION_CHK," &
                " TIME_OUT_FLG," &
                " DATA_CAPTURE_DT," &
                " NEW_REG_DT," &
                " LASTUPDUSER_CD," &
                " LASTUPD_DT" &
                " FROM MTI_CH" &
                " WHERE PATIENT_NO = " & prmPATIENT_NO &
                " AND HSP_HISTORY_NO = " & prmHSP_HISTORY_NO &
                " ORDER BY START_DT, END_DT, CH_NO"
#End Region
#End Region

#Region "貸出状況排他用"
    '2010.09.08 診療記録貸出状況　排他
    'DeclarationにはDBテーブルのカラム名及び、パラメータを記載する
    'SQL命令の引数テーブル(パラメータ用変数)
    Public Const prmComputerName As String = "@ComputerName"                        'コンピュータ名

    'SQL命令
    Public Const sqlGanHaita As String =
                "SELECT" &
                " コンピュータ名,起動日時,起動ＰＧ,ログインユーザ,患者番号" &
                " FROM BTGDB.dbo.TH_排他情報" &
                " WHERE" &
                " 起動ＰＧ = 'BTGTOUROK.MDE'" &
                " AND コンピュータ名 = " & prmComputerName

    ''' <summary>
    ''' Same columns and filter as sqlGanHaita, but against TH_排他情報 in BG2DB instead of BTGDB. The
    ''' program name is a literal in the SQL and only the computer name is bound, so any row
    ''' returned means that machine has an entry for that program in this table.
    ''' </summary>
    Public Const sqlGanV2Haita As String =
                "SELECT" &
                " コンピュータ名,起動日時,起動ＰＧ,ログインユーザ,患者番号" &
                " FROM BG2DB.dbo.TH_排他情報" &
                " WHERE" &
                " 起動ＰＧ = 'BTGTOUROK.MDE'" &
                " AND コンピュータ名 = " & prmComputerName
#End Region

#Region "Enum"
    '======================
    'Enum_SqlNo 列挙子
    '======================
    Public Enum Enum_SqlNo
        ''' <summary>
        ''' First member, value 0 by implicit numbering, so an uninitialised Enum_SqlNo variable
        ''' holds this member.
        ''' </summary>
        sqlNull
        ''' <summary>
        ''' Value 1. Its name resembles sqlSelHsp_Patient, but nothing in this class ties an enum
        ''' member to a SQL constant.
        ''' </summary>
        sqlSelHsp_Patient_Da
        ''' <summary>
        ''' Value 2; it matches sqlSelCh_Patient by name only.
        ''' </summary>
        sqlSelCh_Patient_Da
        ''' <summary>
        ''' Value 3. It shares the name of the sqlSelHsp_HspOrder constant without conflict, because
        ''' the member is reached as Enum_SqlNo.sqlSelHsp_HspOrder.
        ''' </summary>
        sqlSelHsp_HspOrder
        ''' <summary>
        ''' Value 4, the last member. Inserting a member before it would renumber it, which matters
        ''' wherever these numbers are stored or compared as integers.
        ''' </summary>
        sqlSelCh_HspOrder
    End Enum
#End Region

End Class
