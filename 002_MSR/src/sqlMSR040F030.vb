Public NotInheritable Class sqlMSR040F030
#Region "共通"
#Region "【プレースホルダー】統計対象除外フラグ"
    ''' <summary>
    ''' 【プレースホルダー】統計対象除外フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Public Const prmEXCLUDE_STATISTICS_FLG As String = "@EXCLUDE_STATISTICS_FLG"
#End Region

#Region "【SQL】統計対象除外フラグ 一括更新する"
    ''' <summary>
    ''' 【SQL】統計対象除外フラグ 一括更新する
    ''' </summary>
    ''' <remarks></remarks>
    Public Const sqlUpd_StatisticsFlg As String = _
"UPDATE MTI_HSP" & vbCrLf _
& "  SET EXCLUDE_STATISTICS_FLG           =@EXCLUDE_STATISTICS_FLG      " & vbCrLf _
& "     ,LASTUPD_DT                       =@LASTUPD_DT      " & vbCrLf _
& "     ,LASTUPDUSER_CD                   =@LASTUPDUSER_CD  " & vbCrLf _
& "FROM MTW_SEARCH_WORK" & vbCrLf _
& "     INNER JOIN MTI_HSP    ON MTW_SEARCH_WORK.PATIENT_NO       = MTI_HSP.PATIENT_NO" & vbCrLf _
& "                          AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = MTI_HSP.HSP_HISTORY_NO" & vbCrLf _
& "WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"

#End Region

#End Region

#Region "入退院日数更新関連"
#Region "【プレースホルダー】日数計算数量（初期値）"
    ''' <summary>
    ''' 【プレースホルダー】日数計算数量（初期値）
    ''' </summary>
    ''' <remarks></remarks>
    Public Const prmNISUU_INIT As String = "@NISUU_INIT"
#End Region

#Region "【プレースホルダー】日数計算数量（+1）"
    ''' <summary>
    ''' 【プレースホルダー】日数計算数量（+1）
    ''' </summary>
    ''' <remarks></remarks>
    Public Const prmNISUU_PLUS As String = "@NISUU_PLUS"
#End Region

#Region "入院期間（Ｃ）更新SQL（一括更新）"
    ''' <summary>
    ''' 入院期間（Ｃ）更新SQL（一括更新）
    ''' </summary>
    ''' <remarks></remarks>
    Public Const sqlUpd_HspDays_C As String = _
    "UPDATE MTI_CH" & vbCrLf _
    & "  SET HSP_DAYS =  " & vbCrLf _
    & "  CASE WHEN START_DT = END_DT THEN @NISUU_INIT" & vbCrLf _
    & "      ELSE DATEDIFF(day,START_DT,END_DT)" & vbCrLf _
    & "         + CASE @NISUU_PLUS WHEN 2 THEN CASE WHEN OUT_HSP_FLG = @FLG_ON THEN 1 ELSE 0 END" & vbCrLf _
    & "                                      ELSE @NISUU_PLUS END END" & vbCrLf _
   & " ,LASTUPD_DT     =@LASTUPD_DT" & vbCrLf _
    & " ,LASTUPDUSER_CD =@LASTUPDUSER_CD" & vbCrLf _
    & " FROM MTW_SEARCH_WORK" & vbCrLf _
    & "      INNER JOIN MTI_CH    ON MTW_SEARCH_WORK.PATIENT_NO       = MTI_CH.PATIENT_NO" & vbCrLf _
    & "                          AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = MTI_CH.HSP_HISTORY_NO" & vbCrLf _
    & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM" & vbCrLf _
    & "   AND MTI_CH.END_DT                    IS NOT NULL"
#End Region

#Region "退院時入院期間（Ｈ）日数更新（一括更新）"
    ''' <summary>
    ''' 退院時入院期間（Ｈ）日数更新（一括更新）
    ''' </summary>
    ''' <remarks></remarks>
    Public Const sqlUpd_HspDays_H As String = _
    "UPDATE MTI_HSP" & vbCrLf _
    & "  SET HSP_DAYS =  " & vbCrLf _
    & "  CASE WHEN HSP_DT = OUT_HSP_DT THEN @NISUU_INIT" & vbCrLf _
    & "      ELSE DATEDIFF(day,HSP_DT,OUT_HSP_DT)" & vbCrLf _
    & "         + CASE @NISUU_PLUS WHEN 2 THEN 1 ELSE @NISUU_PLUS END END" & vbCrLf _
   & " ,LASTUPD_DT     =@LASTUPD_DT" & vbCrLf _
    & " ,LASTUPDUSER_CD =@LASTUPDUSER_CD" & vbCrLf _
    & " FROM MTW_SEARCH_WORK" & vbCrLf _
    & "      INNER JOIN MTI_HSP    ON MTW_SEARCH_WORK.PATIENT_NO       = MTI_HSP.PATIENT_NO" & vbCrLf _
    & "                          AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = MTI_HSP.HSP_HISTORY_NO" & vbCrLf _
    & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM" & vbCrLf _
    & "   AND MTI_HSP.OUT_HSP_DT               IS NOT NULL"
#End Region

#Region "入院期間（Ｈ）日数更新（一括更新）"
    ''' <summary>
    ''' 入院期間（Ｈ）日数更新（一括更新）
    ''' </summary>
    ''' <remarks></remarks>
    Public Const sqlUpd_HspDays_HfromC As String = _
    "UPDATE MTI_HSP" & vbCrLf _
    & "  SET HSP_DAYS       = r.HSP_DAYS" & vbCrLf _
   & " ,LASTUPD_DT     =@LASTUPD_DT" & vbCrLf _
    & " ,LASTUPDUSER_CD =@LASTUPDUSER_CD" & vbCrLf _
    & " FROM (SELECT  MTI_CH.PATIENT_NO,MTI_CH.HSP_HISTORY_NO" & vbCrLf _
    & ",SUM( CASE WHEN MTM_HSP_CNL.HSP_CNL_CD IS NOT NULL THEN 0 " & vbCrLf _
    & " ELSE MTI_CH.HSP_DAYS END) AS HSP_DAYS" & vbCrLf _
    & " FROM MTW_SEARCH_WORK" & vbCrLf _
    & "      INNER JOIN MTI_CH    ON MTW_SEARCH_WORK.PATIENT_NO       = MTI_CH.PATIENT_NO" & vbCrLf _
    & "                          AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = MTI_CH.HSP_HISTORY_NO" & vbCrLf _
    & " LEFT JOIN MTM_HSP_CNL    ON MTI_CH.START_CNL_CD              = MTM_HSP_CNL.HSP_CNL_CD" & vbCrLf _
    & "  AND @FIXED_CD = MTM_HSP_CNL.FIXED_CD2" & vbCrLf _
    & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM" & vbCrLf _
    & " GROUP BY " & vbCrLf _
    & " MTI_CH.PATIENT_NO,MTI_CH.HSP_HISTORY_NO) AS r" & vbCrLf _
    & "      INNER JOIN MTI_HSP    ON r.PATIENT_NO       = MTI_HSP.PATIENT_NO" & vbCrLf _
    & "                          AND r.HSP_HISTORY_NO   = MTI_HSP.HSP_HISTORY_NO" & vbCrLf _
    & " WHERE MTI_HSP.OUT_HSP_DT IS NOT NULL"
#End Region
#End Region

#Region "再入院フラグ更新SQL"
#Region "再入院"
#Region "主担当診療人計単位"
#Region "全患者（Grid２を跨る場合）対象"
    ''' <summary>
    ''' 再入院フラグ更新SQL
    ''' </summary>
    ''' <remarks>
    ''' 全患者（Grid２を跨る場合）対象
    ''' </remarks>
    Public Const sqlUpd_ReadmissionFlg_Main As String = _
    "UPDATE MTI_HSP" & vbCrLf _
           & " SET READMISSION_FLG         = MTI_CH.READMISSION_FLG" & vbCrLf _
           & ",LAST_SELF_OTHER_HSP_DIV = MTI_CH.LAST_SELF_OTHER_HSP_DIV" & vbCrLf _
           & ",LAST_OUT_HSP_DT         = MTI_CH.LAST_OUT_HSP_DT" & vbCrLf _
           & ",LASTUPD_DT              =@LASTUPD_DT" & vbCrLf _
           & ",LASTUPDUSER_CD          =@LASTUPDUSER_CD" & vbCrLf _
           & " FROM MTW_SEARCH_WORK" & vbCrLf _
           & "      INNER JOIN MTI_HSP    ON MTW_SEARCH_WORK.PATIENT_NO       = MTI_HSP.PATIENT_NO" & vbCrLf _
           & "                          AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = MTI_HSP.HSP_HISTORY_NO" & vbCrLf _
           & "      INNER JOIN MTI_CH    ON MTW_SEARCH_WORK.PATIENT_NO       = MTI_CH.PATIENT_NO" & vbCrLf _
           & "                          AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = MTI_CH.HSP_HISTORY_NO" & vbCrLf _
           & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM" & vbCrLf _
           & " AND MTI_CH.MAIN_DPM_FLG = @FLG_ON"
#End Region

#Region "全患者（Grid２を跨る場合）以外"
    ''' <summary>
    ''' 再入院フラグ更新SQL
    ''' </summary>
    ''' <remarks>
    ''' 全患者（Grid２を跨る場合）以外
    ''' </remarks>
    Public Const sqlUpd_ReadmissionFlg_Hsp As String = _
    "UPDATE MTI_HSP" & vbCrLf _
           & " SET READMISSION_FLG         = MTI_CH.READMISSION_FLG" & vbCrLf _
           & ",LAST_SELF_OTHER_HSP_DIV = MTI_CH.LAST_SELF_OTHER_HSP_DIV" & vbCrLf _
           & ",LAST_OUT_HSP_DT         = MTI_CH.LAST_OUT_HSP_DT" & vbCrLf _
           & ",LASTUPD_DT              =@LASTUPD_DT" & vbCrLf _
           & ",LASTUPDUSER_CD          =@LASTUPDUSER_CD" & vbCrLf _
           & " FROM MTW_SEARCH_WORK" & vbCrLf _
           & "      INNER JOIN MTI_HSP    ON MTW_SEARCH_WORK.PATIENT_NO       = MTI_HSP.PATIENT_NO" & vbCrLf _
           & "                          AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = MTI_HSP.HSP_HISTORY_NO" & vbCrLf _
           & "      INNER JOIN MTI_CH    ON MTW_SEARCH_WORK.PATIENT_NO       = MTI_CH.PATIENT_NO" & vbCrLf _
           & "                          AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = MTI_CH.HSP_HISTORY_NO" & vbCrLf _
           & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM" & vbCrLf _
           & " AND MTI_CH.HSP_FLG = @FLG_ON"
#End Region

#End Region

#Region "入院期間計単位"
    ''' <summary>
    ''' 再入院フラグ更新SQL
    ''' </summary>
    ''' <remarks></remarks>
    Private Const sqlUpd_ReadmissionFlg As String = _
    "UPDATE MTI_HSP" & vbCrLf _
           & " SET READMISSION_FLG         = MTI_CH.READMISSION_FLG" & vbCrLf _
           & ",LAST_SELF_OTHER_HSP_DIV = MTI_CH.LAST_SELF_OTHER_HSP_DIV" & vbCrLf _
           & ",LAST_OUT_HSP_DT         = MTI_CH.LAST_OUT_HSP_DT" & vbCrLf _
           & ",LASTUPD_DT              =@LASTUPD_DT" & vbCrLf _
           & ",LASTUPDUSER_CD          =@LASTUPDUSER_CD" & vbCrLf _
           & " FROM MTW_SEARCH_WORK" & vbCrLf _
           & "      INNER JOIN MTI_HSP    ON MTW_SEARCH_WORK.PATIENT_NO       = MTI_HSP.PATIENT_NO" & vbCrLf _
           & "                          AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = MTI_HSP.HSP_HISTORY_NO" & vbCrLf _
           & "      INNER JOIN MTI_CH    ON MTW_SEARCH_WORK.PATIENT_NO       = MTI_CH.PATIENT_NO" & vbCrLf _
           & "                          AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = MTI_CH.HSP_HISTORY_NO" & vbCrLf _
           & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"
#End Region
#End Region

#Region "同一傷病再入院"
#Region "主担当診療人計単位"
#Region "全患者（Grid２を跨る場合）対象"
    ''' <summary>
    ''' 再入院フラグ更新SQL
    ''' </summary>
    ''' <remarks>
    ''' 全患者（Grid２を跨る場合）対象
    ''' </remarks>
    Public Const sqlUpd_DiseaseReadmissionFlg_Main As String = _
    "UPDATE MTI_HSP" & vbCrLf _
           & " SET DISEASE_READMISSION_FLG  = MTI_CH.DISEASE_READMISSION_FLG" & vbCrLf _
           & ",SAME_DISEASE_LAST_HSP_DT = MTI_CH.SAME_DISEASE_LAST_HSP_DT" & vbCrLf _
           & ",LASTUPD_DT               =@LASTUPD_DT" & vbCrLf _
           & ",LASTUPDUSER_CD           =@LASTUPDUSER_CD" & vbCrLf _
           & " FROM MTW_SEARCH_WORK" & vbCrLf _
           & "      INNER JOIN MTI_HSP    ON MTW_SEARCH_WORK.PATIENT_NO       = MTI_HSP.PATIENT_NO" & vbCrLf _
           & "                          AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = MTI_HSP.HSP_HISTORY_NO" & vbCrLf _
           & "      INNER JOIN MTI_CH    ON MTW_SEARCH_WORK.PATIENT_NO       = MTI_CH.PATIENT_NO" & vbCrLf _
           & "                          AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = MTI_CH.HSP_HISTORY_NO" & vbCrLf _
           & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM" & vbCrLf _
           & " AND MTI_CH.MAIN_DPM_FLG = @FLG_ON"
#End Region

#Region "全患者（Grid２を跨る場合）以外"
    ''' <summary>
    ''' 再入院フラグ更新SQL
    ''' </summary>
    ''' <remarks>
    ''' 全患者（Grid２を跨る場合）以外
    ''' </remarks>
    Public Const sqlUpd_DiseaseReadmissionFlg_Hsp As String = _
    "UPDATE MTI_HSP" & vbCrLf _
           & " SET DISEASE_READMISSION_FLG  = MTI_CH.DISEASE_READMISSION_FLG" & vbCrLf _
           & ",SAME_DISEASE_LAST_HSP_DT = MTI_CH.SAME_DISEASE_LAST_HSP_DT" & vbCrLf _
           & ",LASTUPD_DT               =@LASTUPD_DT" & vbCrLf _
           & ",LASTUPDUSER_CD           =@LASTUPDUSER_CD" & vbCrLf _
           & " FROM MTW_SEARCH_WORK" & vbCrLf _
           & "      INNER JOIN MTI_HSP    ON MTW_SEARCH_WORK.PATIENT_NO       = MTI_HSP.PATIENT_NO" & vbCrLf _
           & "                          AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = MTI_HSP.HSP_HISTORY_NO" & vbCrLf _
           & "      INNER JOIN MTI_CH    ON MTW_SEARCH_WORK.PATIENT_NO       = MTI_CH.PATIENT_NO" & vbCrLf _
           & "                          AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = MTI_CH.HSP_HISTORY_NO" & vbCrLf _
           & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM" & vbCrLf _
           & " AND MTI_CH.HSP_FLG = @FLG_ON"
#End Region

#End Region

#Region "入院期間計単位"
    ''' <summary>
    ''' 再入院フラグ更新SQL
    ''' </summary>
    ''' <remarks></remarks>
    Private Const sqlUpd_DiseaseReadmissionFlg As String = _
    "UPDATE MTI_HSP" & vbCrLf _
           & " SET DISEASE_READMISSION_FLG  = MTI_CH.DISEASE_READMISSION_FLG" & vbCrLf _
           & ",SAME_DISEASE_LAST_HSP_DT = MTI_CH.SAME_DISEASE_LAST_HSP_DT" & vbCrLf _
           & ",LASTUPD_DT               =@LASTUPD_DT" & vbCrLf _
           & ",LASTUPDUSER_CD           =@LASTUPDUSER_CD" & vbCrLf _
           & " FROM MTW_SEARCH_WORK" & vbCrLf _
           & "      INNER JOIN MTI_HSP    ON MTW_SEARCH_WORK.PATIENT_NO       = MTI_HSP.PATIENT_NO" & vbCrLf _
           & "                          AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = MTI_HSP.HSP_HISTORY_NO" & vbCrLf _
           & "      INNER JOIN MTI_CH    ON MTW_SEARCH_WORK.PATIENT_NO       = MTI_CH.PATIENT_NO" & vbCrLf _
           & "                          AND MTW_SEARCH_WORK.HSP_HISTORY_NO   = MTI_CH.HSP_HISTORY_NO" & vbCrLf _
           & " WHERE MTW_SEARCH_WORK.HOST_NM          = @HOST_NM"
#End Region
#End Region
#End Region

End Class
