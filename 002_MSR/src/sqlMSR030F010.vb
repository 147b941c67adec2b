''' <summary>
''' 検索 - 患者一覧画面用SQL定数クラス
''' </summary>
''' <remarks></remarks>
Public NotInheritable Class sqlMSR030F010
    ''' <summary>
    ''' 一覧データ数取得用SQL
    ''' </summary>
    ''' <remarks></remarks>
    Public Const sqlSel_Cnt As String = _
  "SELECT COUNT(*) AS CNT " & vbCrLf _
& "FROM (SELECT DISTINCT PATIENT_NO " & vbCrLf _
& "      FROM MTT_SEARCH_RESULT" & vbCrLf _
& "      WHERE USER_CD   = @USER_CD  " & vbCrLf _
& "        AND SEARCH_NO = @SEARCH_NO" & vbCrLf _
& "     ) AS s" & vbCrLf _
& "INNER JOIN XTI_BASICINFO AS b       ON s.PATIENT_NO   = b.PATIENT_NO"

    ''' <summary>
    ''' 一覧データ取得用SQL
    ''' </summary>
    ''' <remarks></remarks>
    Public Const sqlSel_List As String = _
  "SELECT @SELECTED AS SELECTED" & vbCrLf _
& ",ROW_NUMBER() OVER(ORDER BY s.PATIENT_NO) AS SORT_SEQ" & vbCrLf _
& ",s.PATIENT_NO" & vbCrLf _
& ",b.PATIENT_KNM" & vbCrLf _
& ",b.PATIENT_NM" & vbCrLf _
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
& "FROM (SELECT DISTINCT PATIENT_NO " & vbCrLf _
& "      FROM MTT_SEARCH_RESULT" & vbCrLf _
& "      WHERE USER_CD   = @USER_CD  " & vbCrLf _
& "        AND SEARCH_NO = @SEARCH_NO" & vbCrLf _
& "     ) AS s" & vbCrLf _
& "INNER JOIN XTI_BASICINFO AS b       ON s.PATIENT_NO          = b.PATIENT_NO" & vbCrLf _
& " LEFT JOIN MTI_DEATH AS d           ON s.PATIENT_NO          = d.PATIENT_NO" & vbCrLf _
& " LEFT JOIN XTM_GENDER               ON b.GENDER_CD           = XTM_GENDER.GENDER_CD" & vbCrLf _
& " LEFT JOIN MTM_DEATH_LCT            ON d.DEATH_LCT_CD        = MTM_DEATH_LCT.DEATH_LCT_CD" & vbCrLf _
& " LEFT JOIN MTM_DEATH_DIV            ON d.DEATH_DIV           = MTM_DEATH_DIV.DEATH_DIV_CD" & vbCrLf _
& " LEFT JOIN MTM_AFTER_OPE_DEATH_DIV  ON d.AFTER_OPE_DEATH_DIV = MTM_AFTER_OPE_DEATH_DIV.AFTER_OPE_DEATH_DIV_CD" & vbCrLf _
& "ORDER BY s.PATIENT_NO"

End Class
