Partial Public NotInheritable Class clsMEN010F060
    Implements IDisposable


#Region "Variable"

    '-----------------------------------
    '科目コード
    '-----------------------------------
    Public Enum Enum_Control_ID
        PATIENT_NO = 1
        PATIENT_NM
        PATIENT_KNM
        PREVIOUS1_NM
        PREVIOUS1_KNM
        PREVIOUS2_NM
        PREVIOUS2_KNM
        GENDER_CD
        BIRTH_DT
        FIRSTHSPVST_DT
        LASTHSPVST_DT
        LASTDEPT_CD
        LASTLEFTHSP_DT
        GENDER_NM
        OUT_HSP_DT
        DEATH_DT
        DEATH_DIV
        AFTER_OPE_DEATH_DIV
        DEATH_TIME
        DEATH_AGE
        DEATH_MONTH_AGE
        DEATH_DAY_AGE
        FIXED_CD
        DEATH_DIV_NM
        AFTER_OPE_DEATH_DIV_NM
        HSP_HISTORY_NO
        BYOREKI_NO
        DEPT_CD
        WARD_CD
        DOCTOR_CD
        HSP_CNL_CD
        READMISSION_FLG
        HSP_AIM_CD
        HSP_FORM_CD
        HSP_DT
        HSP_TIME
        HSP_AGE
        HSP_MONTH_AGE
        HSP_DAY_AGE
        OUT_HSP_TIME
        OUT_HSP_AGE
        OUT_HSP_MONTH_AGE
        OUT_HSP_DAY_AGE
        OUT_HSP_CNL_CD
        OUT_HSP_OUTCOME_CD
        HSP_DAYS
        CHANGE_DEPT_CHK
        HOLD_DEPT_CHK
        DATA_CAPTURE_DT
        NEW_REG_DT
        TAKE_AMBULANCE_CHK
        PLAN_EMERGENCY_CD
        CLINICAL_TRIAL_CHK
        LAST_SELF_OTHER_HSP_DIV
        LAST_OUT_HSP_DT
        DPC_NO
        TOTAL_MED_COST
        MED_COST_COUNT
        EXCLUDE_STATISTICS_FLG
        SAME_DISEASE_LAST_HSP_DT
        REMARKS
        HSP_INFECTION_CHK
        HSP_FREEITEM1
        HSP_FREEITEM2
        HSP_FREEITEM3
        HSP_FREEITEM4
        HSP_FREEITEM5
        HSP_FREEITEM6
        DISEASE_READMISSION_FLG
        STATURE
        WEIGHT
        TIME_OUT_FLG
        OUTCOME_FIXED_CD
        CNL_FIXED_CD
        HSP_FLG
        OUT_HSP_FLG
        MAIN_DPM_FLG
        CH_READMISSION_FLG
        CH_LAST_OUT_HSP_DT
        START_DT
        START_AGE
        START_MONTH_AGE
        START_DAY_AGE
        START_CNL_CD
        CH_NO
        END_DT
        END_AGE
        END_MONTH_AGE
        END_DAY_AGE
        END_CNL_CD
        END_OUTCOME_CD
        CH_DEPT_CD
        CH_WARD_CD
        CH_DOCTOR_CD
        CH_BYOREKI_NO
        CH_HSP_AIM_CD
        CH_HSP_FORM_CD
        START_TIME
        END_TIME
        CH_TAKE_AMBULANCE_CHK
        CH_PLAN_EMERGENCY_CD
        CH_CLINICAL_TRIAL_CHK
        CH_HSP_INFECTION_CHK
        CH_DISEASE_READMISSION_FLG
        CH_SAME_DISEASE_LAST_HSP_DT
        CH_LAST_SELF_OTHER_HSP_DIV
        ZIP_CD
        AREA_CD
        ADDRESS_NM
        TELNUMBER
        INTRODUCED_CD
        INTRODUCED_NM
        INTRODUCED_DOCTOR_NM
        INTRODUCED_REMARKS
        REFERENCE_CD
        REFERENCE_NM
        REFERENCE_DOCTOR_NM
        REFERENCE_REMARKS
        INSURANCE_CD1
        INSURANCE_CD2
        INSURANCE_CD3
        CURRENT_JOB_CD
        FIRST_DIAGNOSIS_DT
        OTHER_DEPT_CHK
        BLOOD_TRAN_CHK
        OPE_CHK
        DPC_CD
        INFECTION1
        INFECTION2
        INFECTION3
        INFECTION4
        INFECTION5
        INFECTION6
        OTHER_INFECTION
        ALLERGY1
        ALLERGY2
        ALLERGY3
        ALLERGY4
        ALLERGY5
        ALLERGY6
        OTHER_ALLERGY
        COMMENT
        REG_STATUS_CD
        REG_FINISHED_DT
        REG_PERSON_CD
        DISEASE_COUNT
        OPE_COUNT
        CARE_COUNT
        TEST_COUNT
        ASST_ITM1_COUNT
        ASST_ITM2_COUNT
        CB_COUNT
        EMERGENCY_COUNT
        OTHER_DEPT_COUNT
        HOUSEHOLDER_NM
        RELATION_CD
        CNR_REG_COUNT
        CNR_REG_EXPECTED_COUNT
        PATH_COUNT
        PAST_JOB_CD
        LIVE_TOGETHER_STATE_CD
        INTRODUCTION_CHK
        DEPT_NM
        OUT_HSP_CNL_NM
        OUT_HSP_OUTCOME_NM
        HSP_CNL_NM
        WARD_NM
        AREA_NM
        REG_STATUS_NM
        FROM_MED_AGENCY_NM
        TO_MED_AGENCY_NM
        JOB_NM
        DOCTOR_STAFF
        HSP_CNL_FIXED_CD
        OUT_HSP_CNL_FIXED_CD
        OUT_HSP_OUTCOME_FIXED_CD
        DEATH_PATIENT_NO
        DEATH_LCT_FIXED_CD
        ENTRY_STAFF
        HSP_CNL_FIXED_CD3
        OUT_HSP_CNL_FIXED_CD3
        DOCTOR_SERIAL_NO
        MAIN_DOCTOR_FLG
        DOCTOR_DIV
        ATTEND_START_DT
        ATTEND_END_DT
        DOCTOR_DIV_NM
        STAFF_NM
        WARD_SERIAL_NO
        MAIN_WARD_FLG
        WARD_START_DT
        WARD_END_DT
        WARD_DAYS
        SEVERE_DIV
        HSP_PATIENT_NO
        DISEASE_SERIAL_NO
        HSP_CHANCE_DISEASE_FLG
        DISEASE_MED_RES_FLG1
        DISEASE_MED_RES_FLG2
        DEATH_DISEASE_FLG
        DISEASE_DIV
        DISEASE
        DIAGNOSIS_DT
        ONSET_DT
        ICD10_CD
        DISEASE_OUTCOME_CD
        PLURAL_GRP_CD
        REMARKS1
        REMARKS2
        HSP_DISEASE_CD
        ICD9_CD
        CAUSE_GRP_CD
        DEATH_CAUSE_FLG
        SPECIMEN_NO
        ICDO_FORM_CD
        ICDO_FORM_6DIGS_CD
        L_GRP_CD
        M_GRP_CD
        S_GRP_CD
        GRP300_CD
        A_GRP_CD
        B_GRP_CD
        C_GRP_CD
        DEATH_GRP_CD
        CAUSE_L_GRP_CD
        CAUSE_DEATH_GRP_CD
        CAUSE_4GRP_PTN
        CAUSE_4DIGS_CD
        ICD9_L_GRP_CD
        ICD9_M_GRP_CD
        ICD9_ASST_GRP1_CD
        ICD9_ASST_GRP2_CD
        ICD9_ASST_GRP3_CD
        DISEASE_MNG_DIV
        DISEASE_MNG_NO
        HSP_DISEASE_FLG
        AFTER_HSP_DISEASE_FLG
        CNR_REG_STATUS_CD
        CNR_REG_EXTRACT_DT
        ICDO_MNG_DIV
        ICDO_MNG_NO
        ICDO_FORM_NM
        DIRECT_DEATH_DISEASE_FLG
        DIRECT_DEATH_CAUSE_FLG_V3
        CAUSE_GRP_NM
        CAUSE_4GRP_NM
        LASTUPDUSER_CD
        LASTUPD_DT
        CH_END_DT
        DISEASE_DIV_NM
        DISEASE_OUTCOME_NM
        DISEASE_DEV_FIXED_CD
        OPE_SERIAL_NO
        OPE_DIV
        OPE_NM
        OPE_DT
        OPE_TIME
        OPE_REQUIRED_TIME
        OPE_AGE
        OPE_MONTH_AGE
        OPE_DAY_AGE
        ANESTHESIA_DIV1
        ANESTHESIA_TIME
        ANESTHESIA_DIV2
        ASST_DIV1
        ASST_DIV2
        SPT_DISEASE_SERIAL_NO
        ICD9CM_CD
        DIGS3_GRP_CD
        MNG_DIV
        MNG_NO
        OPE_COUNT_CD
        OPE_PART_CD
        SPT_DISEASE_NM
        SPT_DISEASE_ICD10_CD
        SPT_DISEASE_OUTCOME_CD
        SPT_DISEASE_MNG_DIV1
        SPT_DISEASE_MNG_NO
        SCORE_CD
        AFTER_OPE_DAYS
        AFTER_OPE_CMPC_CHK
        HSP_OPE_CD
        PRE_OPE_DAYS
        ASA_PS_GRP_CD
        BLEEDING_VOLUME
        BLOOD_TRAN_VOLUME
        OPE_DIV_NM
        ANESTHESIA_NM
        ANESTHESIA_NM2
        OPE_DOCTOR_SERIAL_NO
        OPE_DOCTOR_DIV
        CARE_SERIAL_NO
        CARE_DIV
        CARE_NM
        CARE_DT
        ASST_DIV
        CARE_DIV_NM
        TEST_SERIAL_NO
        TEST_DIV
        TEST_NM
        TEST_DT
        TEST_DIV_NM
        EMERGENCY_SERIAL_NO
        IN_METHOD_CD
        OUT_METHOD_CD
        ENTERING_DT
        LEAVING_DT
        ENTERING_AGE
        ENTERING_MONTH_AGE
        ENTERING_DAY_AGE
        LEAVING_AGE
        LEAVING_MONTH_AGE
        LEAVING_DAY_AGE
        IN_ROOM_DAYS
        SEVERE_CD
        ENTERING_TIME
        LEAVING_TIME
        MED_REQUIRED_TIME
        IN_METHOD_NM
        OUT_METHOD_NM
        SEVERE_DIV_NM
        CB_DT
        CB_AGE
        CB_MONTH_AGE
        GESTATIONAL_WEEK_COUNT
        GESTATIONAL_DAY_COUNT
        CHD_COUNT
        CB_DIV1
        CB_DIV2
        PREMATURE_BIRTH
        MISCARRIAGE
        CB_DIV3
        CB_DIV4
        CAESAREAN_OPE_CD
        CB_CHK1
        CB_CHK2
        CB_CHK3
        CB_SERIAL_NO
        NEWBORN_STATURE
        NEWBORN_WEIGHT
        APGARSCORE_1MIN
        APGARSCORE_5MIN
        IMMATURE
        DEFORMITY
        STILLBIRTH
        CB_PTN1
        CB_PTN2
        CB_PTN3
        CB_PTN4
        NEWBORN_NO
        CHD_CB_DT
        CHD_CB_TIME
        CHD_BLOODTYPE_CD
        CHD_RH_CD
        CHD_PATIENT_NO
        CHD_REMARKS
        CHD_CB_CHK1
        CHD_CB_CHK2
        CHD_CB_CHK3
        CHD_CB_CHK4
        CHD_CB_CHK5
        RECORD_COUNT
        RECORD_RECEIPT_DT
        RECORD_RECIPIENT_CD
        RECORD_KEEPLCT_CD
        RECORD_ARG_STATUS_CD
        RECORD_MNGSTATUS_CD
        SUMMARY_COUNT
        SUMMARY_RECEIPT_DT
        SUMMARY_KEEPLCT_CD
        SUMMARY_MAKER_CD
        SUMMARY_MNGSTATUS_CD
        OTHER1_COUNT
        OTHER1_RECEIPT_DT
        OTHER1_KEEPLCT_CD
        OTHER1_MNGSTATUS_CD
        OTHER2_COUNT
        OTHER2_RECEIPT_DT
        OTHER2_KEEPLCT_CD
        OTHER2_MNGSTATUS_CD
        OTHER3_COUNT
        OTHER3_RECEIPT_DT
        OTHER3_KEEPLCT_CD
        OTHER3_MNGSTATUS_CD
        SUMMARY_APPROVAL_DT
        KARUTE_FIXED_CD1
        KARUTE_MNGSTATUS_NM
        SUMMARY_FIXED_CD1
        SUMMARY_MNGSTATUS_NM
        OTHER1_FIXED_CD1
        OTHER1_MNGSTATUS_NM
        OTHER2_FIXED_CD1
        OTHER2_MNGSTATUS_NM
        OTHER3_FIXED_CD1
        OTHER3_MNGSTATUS_NM
        MED_COST01
        MED_COST02
        MED_COST03
        MED_COST04
        MED_COST05
        MED_COST06
        MED_COST07
        MED_COST08
        MED_COST09
        MED_COST10
        MED_COST11
        MED_COST12
        MED_COST13
        MED_COST14
        MED_COST15
        MED_COST16
        MED_COST17
        MED_COST18
        MED_COST19
        MED_COST20
        MED_COST21
        MED_COST22
        MED_COST23
        MED_COST24
        MED_COST25
        MED_COST26
        MED_COST27
        MED_COST28
        MED_COST29
        MED_COST30
        MED_COST31
        MED_COST32
        MED_COST33
        MED_COST34
        MED_COST35
        MED_COST36
        MED_COST37
        MED_COST38
        MED_COST39
        MED_COST40
        MED_COST41
        MED_COST42
        MED_COST43
        MED_COST44
        MED_COST45
        PATH_SERIAL_NO
        PATH_CD
        PATH_START_DT
        PATH_END_DT
        VARIANCE_DAY
        CHK_CD
        TYPE_CD
        REASON1_CD
        REASON2_CD
        REASON3_CD
        REASON4_CD
        PATH_NM
        VARIANCE_TYPE_NM
        VARIANCE_CHK_NM
        REASON1_NM
        REASON2_NM
        REASON3_NM
        REASON4_NM
        CH_START_DT
        IN_METHOD = IN_METHOD_CD
        OUT_METHOD = OUT_METHOD_CD
        GENDER = GENDER_CD
        ICD9 = ICD9_CD
        ICD9CM = ICD9CM_CD
        DEATH_DISEASE = DEATH_DISEASE_FLG
        DOCTOR_INFO = MAIN_DOCTOR_FLG
        WARD_INFO = MAIN_WARD_FLG
        OPE_DOCTOR_INFO = OPE_DOCTOR_DIV

    End Enum

    '-----------------------------------
    '　＊＊＊廃止します
    '-----------------------------------
    Public Enum Enum_Disease_Chk_Select_Mode
        Hsp_Chance_Disease_Flg
        Disease_Med_Res_Flg1
        Disease_Med_Res_Flg2
    End Enum


#End Region

#Region "Public_Method"
    Public Function getErrTable() As DataTable
        Try
            Return _dtErrMsg
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Sub clearErrTable()
        Try
            _dtErrMsg.Clear()
        Catch ex As Exception
            Throw
        End Try
    End Sub


    '日付変換関数
    Public Function IsDateEx(ByVal dt As Nullable(Of Date)) As Boolean

        Try

            If dt Is Nothing OrElse dt.Value.Equals(Date.MinValue) Then
                Return False
            End If
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function


    Public Function getDateTime(ByVal dt As Object) As Nullable(Of Date)
        Try
            Return getDateTime(dt, Nothing)
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' DateTypeに時刻を含めて返す関数
    ''' </summary>
    ''' <param name="dt">日付</param>
    ''' <param name="tm">時刻</param>
    ''' <returns>DateType型</returns>
    Public Function getDateTime(ByVal dt As Object, ByVal tm As Object) As Nullable(Of Date)
        Try
            Dim ret As Nullable(Of Date)

            '値の型をチェックし、取得出来なかった場合はnullを返す
            Dim dtRet As New Date, tmRet As New TimeSpan

            If Not IsDate(dt) OrElse Not Date.TryParse(dt.ToString(), dtRet) Then
                Return ret
            End If

            If Not IsDate(tm) OrElse Not TimeSpan.TryParse(tm.ToString(), tmRet) Then
                Return dtRet
            End If


            Return dtRet.Add(tmRet)

        Catch ex As Exception
            Throw
        End Try
    End Function


#End Region

End Class
