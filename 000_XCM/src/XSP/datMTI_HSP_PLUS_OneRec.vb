Namespace XSP

    ''' <summary>
    ''' （説明）入退院歴情報 (MTI_HSP) の１レコードとマスタの名称
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_HSP_PLUS_OneRec

#Region "MTI_HSP の列"
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        Public BYOREKI_NO As String = Nothing
        Public CHANGE_DEPT_CHK As String = Nothing
        Public CLINICAL_TRIAL_CHK As String = Nothing
        Public DATA_CAPTURE_DT As Date = Nothing
        Public DEPT_CD As String = Nothing
        Public DISEASE_READMISSION_FLG As Integer = 0
        Public DOCTOR_CD As String = Nothing
        Public DPC_NO As String = Nothing
        Public EXCLUDE_STATISTICS_FLG As Integer = 0
        Public HOLD_DEPT_CHK As String = Nothing
        Public HSP_AGE As Integer = 0
        Public HSP_AIM_CD As String = Nothing
        Public HSP_CNL_CD As String = Nothing
        Public HSP_DAYS As Integer = 0
        Public HSP_DAY_AGE As Integer = 0
        Public HSP_DT As Date = Nothing
        Public HSP_FORM_CD As String = Nothing
        Public HSP_FREEITEM1 As String = Nothing
        Public HSP_FREEITEM2 As String = Nothing
        Public HSP_FREEITEM3 As String = Nothing
        Public HSP_FREEITEM4 As String = Nothing
        Public HSP_FREEITEM5 As String = Nothing
        Public HSP_FREEITEM6 As String = Nothing
        Public HSP_INFECTION_CHK As String = Nothing
        Public HSP_MONTH_AGE As Integer = 0
        Public HSP_TIME As String = Nothing
        Public INTRODUCED_CD As String = Nothing
        Public INTRODUCED_DOCTOR_NM As String = Nothing
        Public INTRODUCED_NM As String = Nothing
        Public INTRODUCED_REMARKS As String = Nothing
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        Public LAST_OUT_HSP_DT As Date = Nothing
        Public LAST_SELF_OTHER_HSP_DIV As String = Nothing
        Public MED_COST_COUNT As Integer = 0
        Public NEW_REG_DT As Date = Nothing
        Public OUT_HSP_AGE As Integer = 0
        Public OUT_HSP_CNL_CD As String = Nothing
        Public OUT_HSP_DAY_AGE As Integer = 0
        Public OUT_HSP_DT As Date = Nothing
        Public OUT_HSP_MONTH_AGE As Integer = 0
        Public OUT_HSP_OUTCOME_CD As String = Nothing
        Public OUT_HSP_TIME As String = Nothing
        Public PLAN_EMERGENCY_CD As String = Nothing
        Public READMISSION_FLG As Integer = 0
        Public REFERENCE_CD As String = Nothing
        Public REFERENCE_DOCTOR_NM As String = Nothing
        Public REFERENCE_NM As String = Nothing
        Public REFERENCE_REMARKS As String = Nothing
        Public REMARKS As String = Nothing
        Public SAME_DISEASE_LAST_HSP_DT As Date = Nothing
        Public STATURE As Double = 0
        Public TAKE_AMBULANCE_CHK As String = Nothing
        Public TIME_OUT_FLG As Integer = 0
        Public TOTAL_MED_COST As Integer = 0
        Public WARD_CD As String = Nothing
        Public WEIGHT As Double = 0
#End Region

#Region "マスタ名称など"
        Public DEPT_NM As String = Nothing
        Public DEPT_RNM As String = Nothing
        Public WARD_NM As String = Nothing
        Public WARD_RNM As String = Nothing
        Public DOCTOR_NM As String = Nothing
        Public HSP_CNL_NM As String = Nothing
        Public HSP_CNL_RNM As String = Nothing
        Public HSP_CNL_FIXED_CD As String = Nothing
        Public OUT_HSP_CNL_NM As String = Nothing
        Public OUT_HSP_CNL_RNM As String = Nothing
        Public OUT_HSP_CNL_FIXED_CD As String = Nothing
        Public OUT_HSP_OUTCOME_NM As String = Nothing
        Public OUT_HSP_OUTCOME_RNM As String = Nothing
        Public OUT_HSP_OUTCOME_FIXED_CD As String = Nothing
        Public CHANGE_DEPT_CHK_NM As String = Nothing
        Public HOLD_DEPT_CHK_NM As String = Nothing
        Public CLINICAL_TRIAL_CHK_NM As String = Nothing
        Public HSP_INFECTION_CHK_NM As String = Nothing
        Public TAKE_AMBULANCE_CHK_NM As String = Nothing
        Public PLAN_EMERGENCY_NM As String = Nothing
        Public HSP_AIM_NM As String = Nothing
        Public HSP_FORM_NM As String = Nothing
        Public LAST_SELF_OTHER_HSP_DIV_NM As String = Nothing
#End Region

        ''' <summary>複製を返す</summary>
        Public Function Copy() As datMTI_HSP_PLUS_OneRec
            Return DirectCast(Me.MemberwiseClone(), datMTI_HSP_PLUS_OneRec)
        End Function

    End Class

End Namespace
