Namespace XSP

    ''' <summary>
    ''' （説明）科歴情報 (MTI_CH) の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_CH_OneRec

#Region "MTI_CH の列"
        ''' <summary>
        ''' These MTI_CH columns are repeated field for field, with the same names and types, in
        ''' datMTI_CH_PLUS_OneRec, which does not inherit from this class. A column added or retyped
        ''' here has to be changed there too, or the two records drift apart.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        Public CH_NO As Integer = 0
        ''' <summary>
        ''' After the three leading fields, the columns follow ordinal name order. This puts
        ''' LASTUPDUSER_CD before LASTUPD_DT, because 'U' sorts before '_'.
        ''' </summary>
        Public ADDRESS_NM As String = Nothing
        Public ALLERGY1 As String = Nothing
        Public ALLERGY2 As String = Nothing
        Public ALLERGY3 As String = Nothing
        Public ALLERGY4 As String = Nothing
        Public ALLERGY5 As String = Nothing
        Public ALLERGY6 As String = Nothing
        Public AREA_CD As String = Nothing
        ''' <summary>
        ''' ASST_ITM1_COUNT, CARE_COUNT, CB_COUNT and the other _COUNT fields are plain Integers
        ''' stored as given. This class does not compute them from any other record.
        ''' </summary>
        Public ASST_ITM1_COUNT As Integer = 0
        Public ASST_ITM2_COUNT As Integer = 0
        ''' <summary>
        ''' Fields ending in _CHK are Strings, while those ending in _FLG are Integers that read 0
        ''' when NULL. Keep the matching type when adding a field of either kind.
        ''' </summary>
        Public BLOOD_TRAN_CHK As String = Nothing
        Public BYOREKI_NO As String = Nothing
        Public CARE_COUNT As Integer = 0
        Public CB_COUNT As Integer = 0
        Public CLINICAL_TRIAL_CHK As String = Nothing
        Public CNR_REG_COUNT As Integer = 0
        Public CNR_REG_EXPECTED_COUNT As Integer = 0
        Public COMMENT As String = Nothing
        Public CURRENT_JOB_CD As String = Nothing
        Public DATA_CAPTURE_DT As Date = Nothing
        Public DEPT_CD As String = Nothing
        Public DISEASE_COUNT As Integer = 0
        Public DISEASE_READMISSION_FLG As Integer = 0
        Public DOCTOR_CD As String = Nothing
        Public DPC_CD As String = Nothing
        Public EMERGENCY_COUNT As Integer = 0
        ''' <summary>
        ''' END_AGE, END_MONTH_AGE and END_DAY_AGE are three independent Integers; nothing here
        ''' derives one from another or from END_DT.
        ''' </summary>
        Public END_AGE As Integer = 0
        Public END_CNL_CD As String = Nothing
        Public END_DAY_AGE As Integer = 0
        ''' <summary>
        ''' END_DT and START_DT are Dates, while END_TIME and START_TIME are separate Strings. An
        ''' unset date reads as Date.MinValue even while its time field still holds text.
        ''' </summary>
        Public END_DT As Date = Nothing
        Public END_MONTH_AGE As Integer = 0
        Public END_OUTCOME_CD As String = Nothing
        Public END_TIME As String = Nothing
        Public EXCLUDE_STATISTICS_FLG As Integer = 0
        Public FIRST_DIAGNOSIS_DT As Date = Nothing
        Public HOUSEHOLDER_NM As String = Nothing
        Public HSP_AIM_CD As String = Nothing
        Public HSP_DAYS As Integer = 0
        Public HSP_FLG As Integer = 0
        Public HSP_FORM_CD As String = Nothing
        Public HSP_INFECTION_CHK As String = Nothing
        Public INFECTION1 As String = Nothing
        Public INFECTION2 As String = Nothing
        Public INFECTION3 As String = Nothing
        Public INFECTION4 As String = Nothing
        Public INFECTION5 As String = Nothing
        Public INFECTION6 As String = Nothing
        Public INSURANCE_CD1 As String = Nothing
        Public INSURANCE_CD2 As String = Nothing
        Public INSURANCE_CD3 As String = Nothing
        Public INTRODUCED_CD As String = Nothing
        Public INTRODUCED_DOCTOR_NM As String = Nothing
        Public INTRODUCED_NM As String = Nothing
        Public INTRODUCED_REMARKS As String = Nothing
        Public INTRODUCTION_CHK As String = Nothing
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        Public LAST_OUT_HSP_DT As Date = Nothing
        Public LAST_SELF_OTHER_HSP_DIV As String = Nothing
        Public LIVE_TOGETHER_STATE_CD As String = Nothing
        Public MAIN_DPM_FLG As Integer = 0
        Public MED_COST_COUNT As Integer = 0
        Public NEW_REG_DT As Date = Nothing
        Public OPE_CHK As String = Nothing
        Public OPE_COUNT As Integer = 0
        Public OTHER_ALLERGY As String = Nothing
        Public OTHER_DEPT_CHK As String = Nothing
        Public OTHER_DEPT_COUNT As Integer = 0
        Public OTHER_INFECTION As String = Nothing
        Public OUT_HSP_FLG As Integer = 0
        Public PAST_JOB_CD As String = Nothing
        Public PATH_COUNT As Integer = 0
        Public PLAN_EMERGENCY_CD As String = Nothing
        Public READMISSION_FLG As Integer = 0
        Public REFERENCE_CD As String = Nothing
        Public REFERENCE_DOCTOR_NM As String = Nothing
        Public REFERENCE_NM As String = Nothing
        Public REFERENCE_REMARKS As String = Nothing
        Public REG_FINISHED_DT As Date = Nothing
        Public REG_PERSON_CD As String = Nothing
        Public REG_STATUS_CD As String = Nothing
        Public RELATION_CD As String = Nothing
        Public REMARKS As String = Nothing
        Public SAME_DISEASE_LAST_HSP_DT As Date = Nothing
        Public START_AGE As Integer = 0
        Public START_CNL_CD As String = Nothing
        Public START_DAY_AGE As Integer = 0
        Public START_DT As Date = Nothing
        Public START_MONTH_AGE As Integer = 0
        Public START_TIME As String = Nothing
        ''' <summary>
        ''' STATURE and WEIGHT are non-nullable Doubles, so a missing measurement is 0. By contrast,
        ''' NEWBORN_STATURE in datMTI_CB_CHILD_OneRec is a Double? and can be empty.
        ''' </summary>
        Public STATURE As Double = 0
        Public TAKE_AMBULANCE_CHK As String = Nothing
        Public TELNUMBER As String = Nothing
        Public TEST_COUNT As Integer = 0
        Public TIME_OUT_FLG As Integer = 0
        ''' <summary>
        ''' TOTAL_MED_COST is an Integer, so it holds whole values only, up to Integer.MaxValue
        ''' (2,147,483,647).
        ''' </summary>
        Public TOTAL_MED_COST As Integer = 0
        Public WARD_CD As String = Nothing
        Public WEIGHT As Double = 0
        Public ZIP_CD As String = Nothing
#End Region

    End Class

End Namespace
