Public NotInheritable Class sqlMSR050F010
    '****************************************************************************
    '指定した条件での件数を返すSQL文
    '****************************************************************************
    Public Const sqlSel_Cnt As String = "" _
        & "SELECT COUNT(*) AS CNT " _
        & " FROM MTT_SEARCH_RESULT AS s" _
        & " INNER JOIN MTI_CH AS c " _
        & "   ON s.PATIENT_NO     = c.PATIENT_NO " _
        & "  AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO " _
        & "  AND s.CH_NO          = c.CH_NO" _
        & " WHERE s.USER_CD = @USER_CD " _
        & "  AND s.SEARCH_NO = @SEARCH_NO"

    '****************************************************************************
    '指定した条件での結果を返すSQL文
    '****************************************************************************
    Public Const sqlSel_List As String = "" _
        & "SELECT @SELECTED AS SELECTED," _
        & "ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO) AS SORT_SEQ," _
        & "s.PATIENT_NO," _
        & "s.HSP_HISTORY_NO," _
        & "s.CH_NO," _
        & "b.PATIENT_NM," _
        & "b.PATIENT_KNM," _
        & "XTM_GENDER.GENDER_NM," _
        & "CONVERT(VARCHAR,b.BIRTH_DT,111) AS BIRTH_DT," _
        & "CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT," _
        & "CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT," _
        & "CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT," _
        & "(SELECT AREA_RNM  " _
        & " FROM MTM_AREA " _
        & " WHERE AREA_CD = ( " _
        & " SELECT TOP 1 AREA_CD FROM MTI_CH " _
        & " WHERE PATIENT_NO = s.PATIENT_NO " _
        & " ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" _
        & " )) AS NEW_AREA_RNM," _
        & "MTM_DEATH_LCT.DEATH_LCT_RNM," _
        & "CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT," _
        & "d.DEATH_AGE," _
        & "MTM_DEATH_DIV.DEATH_DIV_RNM," _
        & "MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM," _
        & "CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM," _
        & "CONVERT(VARCHAR,h.HSP_DT    ,111) AS HSP_DT," _
        & "CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT," _
        & "CASE c.HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS HSP_FLG_NM," _
        & "CASE c.OUT_HSP_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS OUT_HSP_FLG_NM," _
        & "CASE c.MAIN_DPM_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS MAIN_DPM_FLG_NM," _
        & "c.BYOREKI_NO," _
        & "MTM_DEPT.DEPT_RNM," _
        & "c.DEPT_CD," _
        & "MTM_DEPT.DSPORDER as DEPT_DSPORDER," _
        & "MTM_WARD.WARD_CD," _
        & "MTM_WARD.WARD_RNM," _
        & "MTM_WARD.DSPORDER AS WARD_DSPORDER," _
        & "C_STAFF.STAFF_CD AS C_STAFF_CD," _
        & "C_STAFF.STAFF_NM AS C_STAFF_NM," _
        & "C_STAFF.DSPORDER AS C_STAFF_DSPORDER," _
        & "MTM_AREA.AREA_RNM," _
        & "CONVERT(VARCHAR,c.START_DT,111) AS START_DT," _
        & "c.START_AGE," _
        & "MTM_HSP_CNL.HSP_CNL_RNM," _
        & "MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM," _
        & "CASE c.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM," _
        & "CASE c.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM," _
        & "MTM_HSP_AIM.HSP_AIM_RNM," _
        & "CONVERT(VARCHAR,c.END_DT,111) AS END_DT," _
        & "c.END_AGE," _
        & "MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM," _
        & "MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM," _
        & "CASE WHEN c.HSP_DAYS <> 0 OR NOT c.END_DT IS NULL THEN c.HSP_DAYS " _
        & "     WHEN c.START_DT = @SYSDATE THEN @NISUU_INIT " _
        & "     ELSE DATEDIFF(day,c.START_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS," _
        & "MTM_HSP_FORM.HSP_FORM_RNM," _
        & "c.TOTAL_MED_COST," _
        & "CASE c.BLOOD_TRAN_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS BLOOD_TRAN_CHK_NM," _
        & "CASE c.OPE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS OPE_CHK_NM," _
        & "CASE c.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM," _
        & "CASE c.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM," _
        & "CASE c.OTHER_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS OTHER_DEPT_CHK_NM," _
        & "CONVERT(VARCHAR,c.FIRST_DIAGNOSIS_DT,111) AS FIRST_DIAGNOSIS_DT," _
        & "CASE c.INTRODUCTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS INTRODUCTION_CHK_NM," _
        & "c.INTRODUCED_NM," _
        & "c.REFERENCE_NM," _
        & "C_JOB.JOB_RNM AS C_JOB_RNM," _
        & "P_JOB.JOB_RNM AS P_JOB_RNM," _
        & "c.DPC_CD," _
        & "c.REMARKS," _
        & "c.COMMENT," _
        & "MTM_REG_STATUS.REG_STATUS_RNM," _
        & "CONVERT(VARCHAR,c.REG_FINISHED_DT,111) AS REG_FINISHED_DT," _
        & "RECORD_MNGSTATUS_CD " _
        & " FROM MTT_SEARCH_RESULT AS s" _
        & " INNER JOIN MTI_CH AS c" _
        & "              ON s.PATIENT_NO     = c.PATIENT_NO" _
        & "                                    AND s.HSP_HISTORY_NO = c.HSP_HISTORY_NO" _
        & "                                    AND s.CH_NO          = c.CH_NO " _
        & " LEFT JOIN XTI_BASICINFO AS b " _
        & "      ON s.PATIENT_NO          = b.PATIENT_NO " _
        & " LEFT JOIN MTI_HSP       AS h " _
        & "      ON s.PATIENT_NO          = h.PATIENT_NO" _
        & "                                    AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO " _
        & " LEFT JOIN MTI_DEATH AS d " _
        & "          ON s.PATIENT_NO          = d.PATIENT_NO " _
        & " LEFT JOIN XTM_GENDER " _
        & "              ON b.GENDER_CD           = XTM_GENDER.GENDER_CD " _
        & " LEFT JOIN MTM_DEATH_LCT " _
        & "           ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD " _
        & " LEFT JOIN MTM_DEATH_DIV " _
        & "           ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD " _
        & " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV " _
        & " ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD " _
        & " LEFT JOIN MTM_DEPT " _
        & "                ON c.DEPT_CD             = MTM_DEPT.DEPT_CD " _
        & " LEFT JOIN MTM_WARD " _
        & "                ON c.WARD_CD             = MTM_WARD.WARD_CD " _
        & " LEFT JOIN XTM_STAFF AS C_STAFF " _
        & "    ON c.DOCTOR_CD           = C_STAFF.STAFF_CD " _
        & " LEFT JOIN MTM_AREA " _
        & "                ON c.AREA_CD             = MTM_AREA.AREA_CD " _
        & " LEFT JOIN MTM_HSP_CNL " _
        & "             ON c.START_CNL_CD        = MTM_HSP_CNL.HSP_CNL_CD " _
        & " LEFT JOIN MTM_PLAN_EMERGENCY " _
        & "      ON c.PLAN_EMERGENCY_CD   = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD " _
        & " LEFT JOIN MTM_HSP_AIM " _
        & "             ON c.HSP_AIM_CD          = MTM_HSP_AIM.HSP_AIM_CD " _
        & " LEFT JOIN MTM_OUT_HSP_CNL " _
        & "         ON c.END_CNL_CD          = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD " _
        & " LEFT JOIN MTM_OUT_HSP_OUTCOME " _
        & "     ON c.END_OUTCOME_CD      = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD " _
        & " LEFT JOIN MTM_HSP_FORM " _
        & "            ON c.HSP_FORM_CD         = MTM_HSP_FORM.HSP_FORM_CD " _
        & " LEFT JOIN MTM_JOB AS C_JOB " _
        & "        ON c.CURRENT_JOB_CD      = C_JOB.JOB_CD " _
        & " LEFT JOIN MTM_JOB AS P_JOB " _
        & "        ON c.PAST_JOB_CD         = P_JOB.JOB_CD " _
        & " LEFT JOIN MTM_REG_STATUS " _
        & "          ON c.REG_STATUS_CD       = MTM_REG_STATUS.REG_STATUS_CD" _
        & "#JOUKEN#" _
        & " WHERE s.USER_CD   = @USER_CD " _
        & "  AND s.SEARCH_NO = @SEARCH_NO" _
        & " ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO,s.CH_NO"

    '****************************************************************************
    'テーブル結合（MTI_LENDITM列）
    '****************************************************************************
    Public Const sqlTblMe_ih As String = _
        "  LEFT JOIN MTI_LENDITM AS l " & _
        " ON s.PATIENT_NO          = l.PATIENT_NO " & _
        "AND s.HSP_HISTORY_NO      = l.HSP_HISTORY_NO " & _
        "AND 0                     = l.CH_NO"

    '****************************************************************************
    'テーブル結合（MTI_LENDITM列）
    '****************************************************************************
    Public Const sqlTblMe_ic As String = _
        "  LEFT JOIN MTI_LENDITM AS l " & _
        " ON s.PATIENT_NO          = l.PATIENT_NO " & _
        "AND s.HSP_HISTORY_NO      = l.HSP_HISTORY_NO " & _
        "AND s.CH_NO               = l.CH_NO"

    '****************************************************************************
    'テーブル結合（MTI_LENDITM列）
    '****************************************************************************
    Public Const sqlTblMe_ib As String = _
        "  LEFT JOIN MTI_LENDITM AS l " & _
        " ON s.PATIENT_NO          = l.PATIENT_NO " & _
        "AND 0                     = l.HSP_HISTORY_NO " & _
        "AND 0                     = l.CH_NO"

    Public Const prmSYSDATE As String = "@SYSDATE"
    Public Const prmNISUU_INIT As String = "@NISUU_INIT"
    Public Const prmNISUU_PLUS As String = "@NISUU_PLUS"
    ''' <summary>
    ''' Marker text that the caller replaces inside sqlSel_List before the query runs, since the
    ''' marker is not valid SQL. It directly follows the last join condition with no separating
    ''' space, and each MTI_LENDITM fragment begins with spaces so the replaced text still parses.
    ''' sqlSel_Cnt has no such marker and joins only MTI_CH.
    ''' </summary>
    Public Const JOUKEN As String = "#JOUKEN#"

End Class
