''' <summary>
''' 検索 - 退院（Ｈ）一覧画面用Sql定数クラス
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class sqlMSR040F010

''' <summary>
''' SQLプレースホルダ：システム日付
''' </summary>
''' <remarks></remarks>
Public Const prmSYSDATE As String = "@SYSDATE"

''' <summary>
''' SQLプレースホルダ：日数計算数量（初期値）
''' </summary>
''' <remarks></remarks>
Public Const prmNISUU_INIT As String = "@NISUU_INIT"

''' <summary>
''' SQLプレースホルダ：日数計算数量（+1）
''' </summary>
''' <remarks></remarks>
Public Const prmNISUU_PLUS As String = "@NISUU_PLUS"

''' <summary>
''' SQL置換文字列：条件
''' </summary>
''' <remarks></remarks>
Public Const JOUKEN As String = "#JOUKEN#"

#Region "並替抽出検索用Sql定数定義"
#Region "変数定義"
#Region "データ数取得用SQL"
''' <summary>
''' データ数取得用SQL
''' </summary>
''' <remarks></remarks>
Public Const sqlSel_Cnt As String = _
"SELECT COUNT(*) AS CNT " & vbCrLf _
& "FROM (SELECT PATIENT_NO,HSP_HISTORY_NO " & vbCrLf _
& "      FROM MTT_SEARCH_RESULT" & vbCrLf _
& "      WHERE USER_CD   = @USER_CD  " & vbCrLf _
& "        AND SEARCH_NO = @SEARCH_NO" & vbCrLf _
& "      GROUP BY " & vbCrLf _
& "         PATIENT_NO,HSP_HISTORY_NO" & vbCrLf _
& "     ) AS s" & vbCrLf _
& "INNER JOIN MTI_HSP AS h    ON s.PATIENT_NO     = h.PATIENT_NO  " & vbCrLf _
& "                          AND s.HSP_HISTORY_NO = h.HSP_HISTORY_NO"
#End Region

#Region "一覧行データ取得用SQL"
''' <summary>
''' 一覧行データ取得用SQL
''' </summary>
''' <remarks></remarks>
Public Const sqlSel_List As String = _
"SELECT @SELECTED AS SELECTED" & vbCrLf _
& ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO) AS SORT_SEQ" & vbCrLf _
& ",s.PATIENT_NO" & vbCrLf _
& ",s.HSP_HISTORY_NO" & vbCrLf _
& ",b.PATIENT_NM" & vbCrLf _
& ",b.PATIENT_KNM" & vbCrLf _
& ",XTM_GENDER.GENDER_NM" & vbCrLf _
& ",CONVERT(VARCHAR,b.BIRTH_DT,111)       AS BIRTH_DT" & vbCrLf _
& ",CONVERT(VARCHAR,b.FIRSTHSPVST_DT,111) AS FIRSTHSPVST_DT" & vbCrLf _
& ",CONVERT(VARCHAR,b.LASTHSPVST_DT ,111) AS LASTHSPVST_DT" & vbCrLf _
& ",CONVERT(VARCHAR,b.LASTLEFTHSP_DT,111) AS LASTLEFTHSP_DT" & vbCrLf _
& ",(SELECT AREA_RNM" & vbCrLf _
& "  FROM MTM_AREA" & vbCrLf _
& "  WHERE AREA_CD = (" & vbCrLf _
& "   SELECT TOP 1 AREA_CD FROM MTI_CH" & vbCrLf _
& "   WHERE PATIENT_NO = s.PATIENT_NO" & vbCrLf _
& "   ORDER BY HSP_HISTORY_NO DESC,CH_NO DESC" & vbCrLf _
& ")) AS NEW_AREA_RNM" & vbCrLf _
& ",MTM_DEATH_LCT.DEATH_LCT_RNM" & vbCrLf _
& ",CONVERT(VARCHAR,d.DEATH_DT,111) AS DEATH_DT" & vbCrLf _
& ",d.DEATH_AGE" & vbCrLf _
& ",MTM_DEATH_DIV.DEATH_DIV_RNM" & vbCrLf _
& ",MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_RNM" & vbCrLf _
& ",CASE d.AUTOPSY_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS AUTOPSY_CHK_NM" & vbCrLf _
& ",h.BYOREKI_NO" & vbCrLf _
& ",MTM_DEPT.DEPT_RNM" & vbCrLf _
& ",MTM_WARD.WARD_CD" & vbCrLf _
& ",MTM_WARD.WARD_RNM" & vbCrLf _
& ",MTM_WARD.DSPORDER AS WARD_DSPORDER" & vbCrLf _
& ",H_STAFF.STAFF_CD AS C_STAFF_CD" & vbCrLf _
& ",H_STAFF.STAFF_NM AS C_STAFF_NM" & vbCrLf _
& ",H_STAFF.DSPORDER AS C_STAFF_DSPORDER" & vbCrLf _
& ",CONVERT(VARCHAR,h.HSP_DT,    111) AS HSP_DT" & vbCrLf _
& ",h.HSP_AGE" & vbCrLf _
& ",MTM_HSP_CNL.HSP_CNL_RNM" & vbCrLf _
& ",MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_NM" & vbCrLf _
& ",CASE h.TIME_OUT_FLG WHEN @FLG_CD_ON THEN @FLG_NM_ON END AS TIME_OUT_FLG_NM" & vbCrLf _
& ",CASE h.TAKE_AMBULANCE_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS TAKE_AMBULANCE_CHK_NM" & vbCrLf _
& ",MTM_HSP_AIM.HSP_AIM_RNM" & vbCrLf _
& ",CONVERT(VARCHAR,h.OUT_HSP_DT,111) AS OUT_HSP_DT" & vbCrLf _
& ",h.OUT_HSP_AGE" & vbCrLf _
& ",MTM_OUT_HSP_CNL.OUT_HSP_CNL_RNM" & vbCrLf _
& ",MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_RNM" & vbCrLf _
& ",CASE WHEN h.HSP_DAYS <> 0 OR NOT h.OUT_HSP_DT IS NULL THEN h.HSP_DAYS" & vbCrLf _
& "      WHEN h.HSP_DT = @SYSDATE THEN @NISUU_INIT" & vbCrLf _
& "      ELSE DATEDIFF(day,h.HSP_DT,@SYSDATE) + @NISUU_PLUS END AS HSP_DAYS" & vbCrLf _
& ",MTM_HSP_FORM.HSP_FORM_RNM" & vbCrLf _
& ",h.TOTAL_MED_COST" & vbCrLf _
& ",h.DPC_NO" & vbCrLf _
& ",h.REMARKS" & vbCrLf _
& ",CASE h.CHANGE_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CHANGE_DEPT_CHK_NM" & vbCrLf _
& ",CASE h.HOLD_DEPT_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HOLD_DEPT_CHK_NM" & vbCrLf _
& ",CASE h.CLINICAL_TRIAL_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS CLINICAL_TRIAL_CHK_NM" & vbCrLf _
& ",CASE h.HSP_INFECTION_CHK WHEN @CHK_CD_ON THEN @CHK_NM_ON WHEN @CHK_CD_OFF THEN @CHK_NM_OFF END AS HSP_INFECTION_CHK_NM" & vbCrLf _
& ",F1.CNT_RNM AS HSP_FREEITEM1_NM" & vbCrLf _
& ",F2.CNT_RNM AS HSP_FREEITEM2_NM" & vbCrLf _
& ",F3.CNT_RNM AS HSP_FREEITEM3_NM" & vbCrLf _
& ",F4.CNT_RNM AS HSP_FREEITEM4_NM" & vbCrLf _
& ",F5.CNT_RNM AS HSP_FREEITEM5_NM" & vbCrLf _
& ",F6.CNT_RNM AS HSP_FREEITEM6_NM" & vbCrLf _
& ",l.RECORD_MNGSTATUS_CD" & vbCrLf _
& "FROM (SELECT PATIENT_NO,HSP_HISTORY_NO " & vbCrLf _
& "      FROM MTT_SEARCH_RESULT" & vbCrLf _
& "      WHERE USER_CD   = @USER_CD  " & vbCrLf _
& "        AND SEARCH_NO = @SEARCH_NO" & vbCrLf _
& "      GROUP BY " & vbCrLf _
& "         PATIENT_NO,HSP_HISTORY_NO" & vbCrLf _
& "     ) AS s" & vbCrLf _
& "INNER JOIN MTI_HSP AS h             ON s.PATIENT_NO          = h.PATIENT_NO" & vbCrLf _
& "                                   AND s.HSP_HISTORY_NO      = h.HSP_HISTORY_NO" & vbCrLf _
& " LEFT JOIN XTI_BASICINFO AS b       ON s.PATIENT_NO          = b.PATIENT_NO" & vbCrLf _
& " LEFT JOIN MTI_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" & vbCrLf _
& " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & vbCrLf _
& " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & vbCrLf _
& " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & vbCrLf _
& " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & vbCrLf _
& " LEFT JOIN MTM_DEPT                 ON h.DEPT_CD             = MTM_DEPT.DEPT_CD" & vbCrLf _
& " LEFT JOIN MTM_WARD                 ON h.WARD_CD             = MTM_WARD.WARD_CD" & vbCrLf _
& " LEFT JOIN XTM_STAFF AS H_STAFF     ON h.DOCTOR_CD           = H_STAFF.STAFF_CD" & vbCrLf _
& " LEFT JOIN MTM_HSP_CNL              ON h.HSP_CNL_CD          = MTM_HSP_CNL.HSP_CNL_CD" & vbCrLf _
& " LEFT JOIN MTM_PLAN_EMERGENCY       ON h.PLAN_EMERGENCY_CD   = MTM_PLAN_EMERGENCY.PLAN_EMERGENCY_CD" & vbCrLf _
& " LEFT JOIN MTM_HSP_AIM              ON h.HSP_AIM_CD          = MTM_HSP_AIM.HSP_AIM_CD" & vbCrLf _
& " LEFT JOIN MTM_OUT_HSP_CNL          ON h.OUT_HSP_CNL_CD      = MTM_OUT_HSP_CNL.OUT_HSP_CNL_CD" & vbCrLf _
& " LEFT JOIN MTM_OUT_HSP_OUTCOME      ON h.OUT_HSP_OUTCOME_CD  = MTM_OUT_HSP_OUTCOME.OUT_HSP_OUTCOME_CD" & vbCrLf _
& " LEFT JOIN MTM_HSP_FORM			    ON h.HSP_FORM_CD		 = MTM_HSP_FORM.HSP_FORM_CD" & vbCrLf _
& " LEFT JOIN MTM_HSP_ITM_CNT AS F1	ON '001' = F1.ITEM_CD AND H.HSP_FREEITEM1 = F1.CNT_CD" & vbCrLf _
& " LEFT JOIN MTM_HSP_ITM_CNT AS F2	ON '002' = F2.ITEM_CD AND H.HSP_FREEITEM2 = F2.CNT_CD" & vbCrLf _
& " LEFT JOIN MTM_HSP_ITM_CNT AS F3	ON '003' = F3.ITEM_CD AND H.HSP_FREEITEM3 = F3.CNT_CD" & vbCrLf _
& " LEFT JOIN MTM_HSP_ITM_CNT AS F4	ON '004' = F4.ITEM_CD AND H.HSP_FREEITEM4 = F4.CNT_CD" & vbCrLf _
& " LEFT JOIN MTM_HSP_ITM_CNT AS F5	ON '005' = F5.ITEM_CD AND H.HSP_FREEITEM5 = F5.CNT_CD" & vbCrLf _
& " LEFT JOIN MTM_HSP_ITM_CNT AS F6	ON '006' = F6.ITEM_CD AND H.HSP_FREEITEM6 = F6.CNT_CD" & vbCrLf _
& "#JOUKEN#" & vbCrLf _
& "ORDER BY s.PATIENT_NO,s.HSP_HISTORY_NO"
#End Region

#Region "共通条件SQL"
#Region "第1条件"
''' <summary>
''' 第1条件
''' </summary>
''' <remarks></remarks>
Public Const sqlTblMe_ih As String = _
"  LEFT JOIN MTI_LENDITM AS l  ON s.PATIENT_NO          = l.PATIENT_NO" & vbCrLf _
& "  AND s.HSP_HISTORY_NO      = l.HSP_HISTORY_NO                    " & vbCrLf _
& "  AND 0                     = l.CH_NO" & vbCrLf
#End Region

#Region "第2条件"
''' <summary>
''' 第2条件
''' </summary>
''' <remarks></remarks>
Public Const sqlTblMe_ic As String = _
"  LEFT JOIN MTI_CH      AS c  ON s.PATIENT_NO          = c.PATIENT_NO" & vbCrLf _
& "  AND s.HSP_HISTORY_NO      = c.HSP_HISTORY_NO                    " & vbCrLf _
& "  AND @FLG_CD_ON = c.MAIN_DPM_FLG" & vbCrLf _
& "  LEFT JOIN MTI_LENDITM AS l  ON s.PATIENT_NO          = l.PATIENT_NO" & vbCrLf _
& "  AND s.HSP_HISTORY_NO      = l.HSP_HISTORY_NO                    " & vbCrLf _
& "  AND c.CH_NO               = l.CH_NO" & vbCrLf
#End Region

#Region "非条件"
''' <summary>
''' 非条件
''' </summary>
''' <remarks></remarks>
Public Const sqlTblMe_ib As String = _
"  LEFT JOIN MTI_LENDITM AS l  ON s.PATIENT_NO          = l.PATIENT_NO" & vbCrLf _
& "  AND 0                     = l.HSP_HISTORY_NO                    " & vbCrLf _
& "  AND 0                     = l.CH_NO" & vbCrLf
#End Region
#End Region

#Region "ヘッダー取得用Sql"
''' <summary>
''' ヘッダー取得用SQL
''' </summary>
''' <remarks></remarks>
Public Const sqlSel_Header As String = _
  "SELECT ITEM_CD,ITEM_RNM,ITEM_NM" & vbCrLf _
& "FROM MTM_HSP_ITM" & vbCrLf _
& "WHERE ITEM_NM <> ''"
#End Region
#End Region
#End Region
End Class
