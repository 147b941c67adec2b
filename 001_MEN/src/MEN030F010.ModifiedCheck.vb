Option Explicit On
Option Infer Off
Option Strict On

Imports XSP
Imports XCM
Imports System.Data.SqlClient
Imports System.Math
Imports BCP
Imports MRP
Imports XMS

Partial Public Class MEN030F010
    Inherits MEN000F040

#Region " メンバー変数 "
#End Region

#Region " メソッド "
    ''' <summary>
    ''' 科歴更新の有無を返す
    ''' </summary>
    ''' <returns>科歴が更新された場合はTrue</returns>
    Private Function chkModifiedChRec() As Boolean
        '引数ログ
        log(clsSysMst.logLevel.DEBUG, "chkModifiedChRec", "科歴情報の更新の有無を確認 Start")
        ' The Catch below rethrows any exception from the comparisons unchanged. This method never
        ' hides an error, and the caller sees the original exception.
        Try
            ' Without a snapshot there is nothing to compare against, so the method skips to
            ' Return True and the record is treated as changed. ChRecOld must be a separate object
            ' from ChRec. If both referred to the same instance, every comparison below would
            ' match and the method would always return False.
            If Not ChRecOld Is Nothing Then
                '項目を設定
                If ChRec.PATIENT_NO <> ChRecOld.PATIENT_NO Then Return True                                 'TAG0001 IF比較文を追加
                If ChRec.HSP_HISTORY_NO <> ChRecOld.HSP_HISTORY_NO Then Return True                         'TAG0001 IF比較文を追加
                If ChRec.CH_NO <> ChRecOld.CH_NO Then Return True                                           'TAG0001 IF比較文を追加
                If ChRec.BYOREKI_NO <> ChRecOld.BYOREKI_NO Then Return True                                 'TAG0001 IF比較文を追加
                If ChRec.DEPT_CD <> ChRecOld.DEPT_CD Then Return True                                       'TAG0001 IF比較文を追加
                If ChRec.WARD_CD <> ChRecOld.WARD_CD Then Return True                                       'TAG0001 IF比較文を追加
                If ChRec.DOCTOR_CD <> ChRecOld.DOCTOR_CD Then Return True                                   'TAG0001 IF比較文を追加
                If ChRec.HSP_FLG <> ChRecOld.HSP_FLG Then Return True                                       'TAG0001 IF比較文を追加
                If ChRec.OUT_HSP_FLG <> ChRecOld.OUT_HSP_FLG Then Return True                               'TAG0001 IF比較文を追加
                If ChRec.MAIN_DPM_FLG <> ChRecOld.MAIN_DPM_FLG Then Return True                             'TAG0001 IF比較文を追加
                If ChRec.ZIP_CD <> ChRecOld.ZIP_CD Then Return True                                         'TAG0001 IF比較文を追加
                If ChRec.AREA_CD <> ChRecOld.AREA_CD Then Return True                                       'TAG0001 IF比較文を追加
                If ChRec.ADDRESS_NM <> ChRecOld.ADDRESS_NM Then Return True                                 'TAG0001 IF比較文を追加
                If ChRec.TELNUMBER <> ChRecOld.TELNUMBER Then Return True                                   'TAG0001 IF比較文を追加
                If ChRec.READMISSION_FLG <> ChRecOld.READMISSION_FLG Then Return True                       'TAG0001 IF比較文を追加
                If ChRec.HSP_AIM_CD <> ChRecOld.HSP_AIM_CD Then Return True                                 'TAG0001 IF比較文を追加
                If ChRec.HSP_FORM_CD <> ChRecOld.HSP_FORM_CD Then Return True                               'TAG0001 IF比較文を追加
                If ChRec.INTRODUCED_CD <> ChRecOld.INTRODUCED_CD Then Return True                           'TAG0001 IF比較文を追加
                If ChRec.INTRODUCED_NM <> ChRecOld.INTRODUCED_NM Then Return True                           'TAG0001 IF比較文を追加
                If ChRec.INTRODUCED_DOCTOR_NM <> ChRecOld.INTRODUCED_DOCTOR_NM Then Return True             'TAG0001 IF比較文を追加
                If ChRec.INTRODUCED_REMARKS <> ChRecOld.INTRODUCED_REMARKS Then Return True                 'TAG0001 IF比較文を追加
                If ChRec.REFERENCE_CD <> ChRecOld.REFERENCE_CD Then Return True                             'TAG0001 IF比較文を追加
                If ChRec.REFERENCE_NM <> ChRecOld.REFERENCE_NM Then Return True                             'TAG0001 IF比較文を追加
                If ChRec.REFERENCE_DOCTOR_NM <> ChRecOld.REFERENCE_DOCTOR_NM Then Return True               'TAG0001 IF比較文を追加
                If ChRec.REFERENCE_REMARKS <> ChRecOld.REFERENCE_REMARKS Then Return True                   'TAG0001 IF比較文を追加
                If ChRec.START_CNL_CD <> ChRecOld.START_CNL_CD Then Return True                             'TAG0001 IF比較文を追加
                If ChRec.START_DT <> ChRecOld.START_DT Then Return True                                     'TAG0001 IF比較文を追加
                If ChRec.START_TIME <> ChRecOld.START_TIME Then Return True                                 'TAG0001 IF比較文を追加
                If ChRec.START_AGE <> ChRecOld.START_AGE Then Return True                                   'TAG0001 IF比較文を追加
                If ChRec.START_MONTH_AGE <> ChRecOld.START_MONTH_AGE Then Return True                       'TAG0001 IF比較文を追加
                If ChRec.START_DAY_AGE <> ChRecOld.START_DAY_AGE Then Return True                           'TAG0001 IF比較文を追加
                If ChRec.END_DT <> ChRecOld.END_DT Then Return True                                         'TAG0001 IF比較文を追加
                If ChRec.END_TIME <> ChRecOld.END_TIME Then Return True                                     'TAG0001 IF比較文を追加
                If ChRec.END_AGE <> ChRecOld.END_AGE Then Return True                                       'TAG0001 IF比較文を追加
                If ChRec.END_MONTH_AGE <> ChRecOld.END_MONTH_AGE Then Return True                           'TAG0001 IF比較文を追加
                If ChRec.END_DAY_AGE <> ChRecOld.END_DAY_AGE Then Return True                               'TAG0001 IF比較文を追加
                If ChRec.HSP_DAYS <> ChRecOld.HSP_DAYS Then Return True                                     'TAG0001 IF比較文を追加
                If ChRec.END_CNL_CD <> ChRecOld.END_CNL_CD Then Return True                                 'TAG0001 IF比較文を追加
                If ChRec.END_OUTCOME_CD <> ChRecOld.END_OUTCOME_CD Then Return True                         'TAG0001 IF比較文を追加
                If ChRec.STATURE <> ChRecOld.STATURE Then Return True                                       'TAG0001 IF比較文を追加
                If ChRec.WEIGHT <> ChRecOld.WEIGHT Then Return True                                         'TAG0001 IF比較文を追加
                If ChRec.INSURANCE_CD1 <> ChRecOld.INSURANCE_CD1 Then Return True                           'TAG0001 IF比較文を追加
                If ChRec.INSURANCE_CD2 <> ChRecOld.INSURANCE_CD2 Then Return True                           'TAG0001 IF比較文を追加
                If ChRec.INSURANCE_CD3 <> ChRecOld.INSURANCE_CD3 Then Return True                           'TAG0001 IF比較文を追加
                If ChRec.CURRENT_JOB_CD <> ChRecOld.CURRENT_JOB_CD Then Return True                         'TAG0001 IF比較文を追加
                If ChRec.FIRST_DIAGNOSIS_DT <> ChRecOld.FIRST_DIAGNOSIS_DT Then Return True                 'TAG0001 IF比較文を追加
                If ChRec.OTHER_DEPT_CHK <> ChRecOld.OTHER_DEPT_CHK Then Return True                         'TAG0001 IF比較文を追加
                If ChRec.BLOOD_TRAN_CHK <> ChRecOld.BLOOD_TRAN_CHK Then Return True                         'TAG0001 IF比較文を追加
                If ChRec.OPE_CHK <> ChRecOld.OPE_CHK Then Return True                                       'TAG0001 IF比較文を追加
                If ChRec.DPC_CD <> ChRecOld.DPC_CD Then Return True                                         'TAG0001 IF比較文を追加
                If ChRec.TOTAL_MED_COST <> ChRecOld.TOTAL_MED_COST Then Return True                         'TAG0001 IF比較文を追加
                If ChRec.INFECTION1 <> ChRecOld.INFECTION1 Then Return True                                 'TAG0001 IF比較文を追加
                If ChRec.INFECTION2 <> ChRecOld.INFECTION2 Then Return True                                 'TAG0001 IF比較文を追加
                If ChRec.INFECTION3 <> ChRecOld.INFECTION3 Then Return True                                 'TAG0001 IF比較文を追加
                If ChRec.INFECTION4 <> ChRecOld.INFECTION4 Then Return True                                 'TAG0001 IF比較文を追加
                If ChRec.INFECTION5 <> ChRecOld.INFECTION5 Then Return True                                 'TAG0001 IF比較文を追加
                If ChRec.INFECTION6 <> ChRecOld.INFECTION6 Then Return True                                 'TAG0001 IF比較文を追加
                If ChRec.OTHER_INFECTION <> ChRecOld.OTHER_INFECTION Then Return True                       'TAG0001 IF比較文を追加
                If ChRec.ALLERGY1 <> ChRecOld.ALLERGY1 Then Return True                                     'TAG0001 IF比較文を追加
                If ChRec.ALLERGY2 <> ChRecOld.ALLERGY2 Then Return True                                     'TAG0001 IF比較文を追加
                If ChRec.ALLERGY3 <> ChRecOld.ALLERGY3 Then Return True                                     'TAG0001 IF比較文を追加
                If ChRec.ALLERGY4 <> ChRecOld.ALLERGY4 Then Return True                                     'TAG0001 IF比較文を追加
                If ChRec.ALLERGY5 <> ChRecOld.ALLERGY5 Then Return True                                     'TAG0001 IF比較文を追加
                If ChRec.ALLERGY6 <> ChRecOld.ALLERGY6 Then Return True                                     'TAG0001 IF比較文を追加
                If ChRec.OTHER_ALLERGY <> ChRecOld.OTHER_ALLERGY Then Return True                           'TAG0001 IF比較文を追加
                If ChRec.LAST_OUT_HSP_DT <> ChRecOld.LAST_OUT_HSP_DT Then Return True                       'TAG0001 IF比較文を追加
                If ChRec.LAST_SELF_OTHER_HSP_DIV <> ChRecOld.LAST_SELF_OTHER_HSP_DIV Then Return True       'TAG0001 IF比較文を追加
                If ChRec.COMMENT <> ChRecOld.COMMENT Then Return True                                       'TAG0001 IF比較文を追加
                If ChRec.EXCLUDE_STATISTICS_FLG <> ChRecOld.EXCLUDE_STATISTICS_FLG Then Return True         'TAG0001 IF比較文を追加
                If ChRec.REG_STATUS_CD <> ChRecOld.REG_STATUS_CD Then Return True                           'TAG0001 IF比較文を追加
                If ChRec.REG_FINISHED_DT <> ChRecOld.REG_FINISHED_DT Then Return True                       'TAG0001 IF比較文を追加
                If ChRec.REG_PERSON_CD <> ChRecOld.REG_PERSON_CD Then Return True                           'TAG0001 IF比較文を追加
                If ChRec.DISEASE_COUNT <> ChRecOld.DISEASE_COUNT Then Return True                           'TAG0001 IF比較文を追加 'TAG E_ID_0006 IF比較文を追加
                If ChRec.OPE_COUNT <> ChRecOld.OPE_COUNT Then Return True                                   'TAG0001 IF比較文を追加 'TAG E_ID_0006 IF比較文を追加
                If ChRec.CARE_COUNT <> ChRecOld.CARE_COUNT Then Return True                                 'TAG0001 IF比較文を追加 'TAG E_ID_0006 IF比較文を追加
                If ChRec.TEST_COUNT <> ChRecOld.TEST_COUNT Then Return True                                 'TAG0001 IF比較文を追加 'TAG E_ID_0006 IF比較文を追加
                If ChRec.ASST_ITM1_COUNT <> ChRecOld.ASST_ITM1_COUNT Then Return True                       'TAG0001 IF比較文を追加 'TAG E_ID_0006 IF比較文を追加
                If ChRec.ASST_ITM2_COUNT <> ChRecOld.ASST_ITM2_COUNT Then Return True                       'TAG0001 IF比較文を追加 'TAG E_ID_0006 IF比較文を追加
                If ChRec.CB_COUNT <> ChRecOld.CB_COUNT Then Return True                                     'TAG0001 IF比較文を追加 'TAG E_ID_0006 IF比較文を追加
                If ChRec.EMERGENCY_COUNT <> ChRecOld.EMERGENCY_COUNT Then Return True                       'TAG0001 IF比較文を追加 'TAG E_ID_0006 IF比較文を追加
                If ChRec.OTHER_DEPT_COUNT <> ChRecOld.OTHER_DEPT_COUNT Then Return True                     'TAG0001 IF比較文を追加 'TAG E_ID_0006 IF比較文を追加
                If ChRec.MED_COST_COUNT <> ChRecOld.MED_COST_COUNT Then Return True                         'TAG0001 IF比較文を追加 'TAG E_ID_0006 IF比較文を追加
                If ChRec.HOUSEHOLDER_NM <> ChRecOld.HOUSEHOLDER_NM Then Return True                         'TAG0001 IF比較文を追加 'TAG E_ID_0005 IF比較文を追加
                If ChRec.RELATION_CD <> ChRecOld.RELATION_CD Then Return True                               'TAG0001 IF比較文を追加 'TAG E_ID_0005 IF比較文を追加
                If ChRec.TAKE_AMBULANCE_CHK <> ChRecOld.TAKE_AMBULANCE_CHK Then Return True                 'TAG0001 IF比較文を追加 'TAG E_ID_0005 IF比較文を追加
                If ChRec.PLAN_EMERGENCY_CD <> ChRecOld.PLAN_EMERGENCY_CD Then Return True                   'TAG0001 IF比較文を追加 'TAG E_ID_0005 IF比較文を追加
                If ChRec.CLINICAL_TRIAL_CHK <> ChRecOld.CLINICAL_TRIAL_CHK Then Return True                 'TAG0001 IF比較文を追加 'TAG E_ID_0005 IF比較文を追加
                If ChRec.CNR_REG_COUNT <> ChRecOld.CNR_REG_COUNT Then Return True                           'TAG0001 IF比較文を追加 'TAG E_ID_0006 IF比較文を追加
                If ChRec.CNR_REG_EXPECTED_COUNT <> ChRecOld.CNR_REG_EXPECTED_COUNT Then Return True         'TAG0001 IF比較文を追加 'TAG E_ID_0006 IF比較文を追加
                If ChRec.SAME_DISEASE_LAST_HSP_DT <> ChRecOld.SAME_DISEASE_LAST_HSP_DT Then Return True     'TAG0001 IF比較文を追加 'TAG E_ID_0007 IF比較文を追加
                If ChRec.REMARKS <> ChRecOld.REMARKS Then Return True                                       'TAG0001 IF比較文を追加 'TAG E_ID_0005 IF比較文を追加
                If ChRec.HSP_INFECTION_CHK <> ChRecOld.HSP_INFECTION_CHK Then Return True                   'TAG0001 IF比較文を追加 'TAG E_ID_0006 IF比較文を追加
                If ChRec.DISEASE_READMISSION_FLG <> ChRecOld.DISEASE_READMISSION_FLG Then Return True       'TAG0004 IF比較文を追加
                If ChRec.PATH_COUNT <> ChRecOld.PATH_COUNT Then Return True                                 'TAG0005 IF比較文を追加
                If ChRec.PAST_JOB_CD <> ChRecOld.PAST_JOB_CD Then Return True                               'TAG0001 IF比較文を追加
                If ChRec.LIVE_TOGETHER_STATE_CD <> ChRecOld.LIVE_TOGETHER_STATE_CD Then Return True         'TAG0001 IF比較文を追加
                If ChRec.INTRODUCTION_CHK <> ChRecOld.INTRODUCTION_CHK Then Return True                     'TAG0001 IF比較文を追加
                If ChRec.TIME_OUT_FLG <> ChRecOld.TIME_OUT_FLG Then Return True                             'TAG0001 IF比較文を追加

                'なければFalse
                Return False
            End If

            ' Reached only when ChRecOld is Nothing.
            Return True

        Catch ex As Exception
            ' Throw with no argument keeps the original stack trace, where Throw ex would reset
            ' it.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 共通チェック用データを作成する（科歴情報）
    ''' </summary>
    Private Function setChCheckInfo() As System.Collections.ArrayList
        ' The method name is taken by reflection, so the log entry still matches after a rename.
        ' chkModifiedChRec uses a fixed string instead.
        log(clsSysMst.logLevel.DEBUG, System.Reflection.MethodInfo.GetCurrentMethod.Name, "共通チェック用データ作成（科歴情報チェック） Start")

#Region "変数宣言"
        ' Both locals start as Nothing so that the Finally block can clear them even when New
        ' datChInfo fails.
        Dim ChCheckInfoArray As System.Collections.ArrayList = Nothing
        Dim ChCheckInfo As datChInfo = Nothing
#End Region

        Try
            ' Each call builds a fresh datChInfo. Any field not assigned below keeps that type's
            ' default.
            ChCheckInfo = New datChInfo

            With ChCheckInfo
                ' Up to TIME_OUT_FLG, fields are copied across from ChRec under the same name.
                ' chkModifiedChRec compares the same set of fields, except DATA_CAPTURE_DT and
                ' NEW_REG_DT.
                .PATIENT_NO = ChRec.PATIENT_NO                                  '     Dim PATIENT_NO As String                   '1:患者ID
                .HSP_HISTORY_NO = ChRec.HSP_HISTORY_NO                          '     Dim HSP_HISTORY_NO As Integer              '2:入院通番
                .CH_NO = ChRec.CH_NO                                            '     Dim CH_NO As Integer                       '3:科通番
                .BYOREKI_NO = ChRec.BYOREKI_NO                                  '     Dim BYOREKI_NO As String                   '4:病歴番号
                .DEPT_CD = ChRec.DEPT_CD                                        '     Dim DEPT_CD As String                      '5:診療科
                .WARD_CD = ChRec.WARD_CD                                        '     Dim WARD_CD As String                      '6:病棟
                .DOCTOR_CD = ChRec.DOCTOR_CD                                    '     Dim DOCTOR_CD As String                    '7:主治医
                .HSP_FLG = ChRec.HSP_FLG                                        '     Dim HSP_FLG As Integer                     '8:入院状態
                .OUT_HSP_FLG = ChRec.OUT_HSP_FLG                                '     Dim OUT_HSP_FLG As Integer                 '9:退院状態
                .MAIN_DPM_FLG = ChRec.MAIN_DPM_FLG                              '     Dim MAIN_DPM_FLG As Integer                '10:主科
                .ZIP_CD = ChRec.ZIP_CD                                          '     Dim ZIP_CD As String                       '11:郵便番号
                .AREA_CD = ChRec.AREA_CD                                        '     Dim AREA_CD As String                      '12:住所地域コード
                .ADDRESS_NM = ChRec.ADDRESS_NM                                  '     Dim ADDRESS_NM As String                   '13:住所
                .TELNUMBER = ChRec.TELNUMBER                                    '     Dim TELNUMBER As String                    '14:電話番号
                .READMISSION_FLG = ChRec.READMISSION_FLG                        '     Dim READMISSION_FLG As Integer             '15:再入院
                .HSP_AIM_CD = ChRec.HSP_AIM_CD                                  '     Dim HSP_AIM_CD As String                   '16:入院目的コード
                .HSP_FORM_CD = ChRec.HSP_FORM_CD                                '     Dim HSP_FORM_CD As String                  '17:入院形態コード
                .INTRODUCED_CD = ChRec.INTRODUCED_CD                            '     Dim INTRODUCED_CD As String                '18:紹介元医療機関コード
                .INTRODUCED_NM = ChRec.INTRODUCED_NM                            '     Dim INTRODUCED_NM As String                '19:紹介元医療機関名
                .INTRODUCED_DOCTOR_NM = ChRec.INTRODUCED_DOCTOR_NM              '     Dim INTRODUCED_DOCTOR_NM As String         '20:紹介元医師名
                .INTRODUCED_REMARKS = ChRec.INTRODUCED_REMARKS                  '     Dim INTRODUCED_REMARKS As String           '21:紹介備考
                .REFERENCE_CD = ChRec.REFERENCE_CD                              '     Dim REFERENCE_CD As String                 '22:逆紹介先医療機関コード
                .REFERENCE_NM = ChRec.REFERENCE_NM                              '     Dim REFERENCE_NM As String                 '23:逆紹介先医療機関名
                .REFERENCE_DOCTOR_NM = ChRec.REFERENCE_DOCTOR_NM                '     Dim REFERENCE_DOCTOR_NM As String          '24:逆紹介先医師名
                .REFERENCE_REMARKS = ChRec.REFERENCE_REMARKS                    '     Dim REFERENCE_REMARKS As String            '25:逆紹介備考
                .START_CNL_CD = ChRec.START_CNL_CD                              '     Dim START_CNL_CD As String                 '26:入院経路コード
                .START_DT = ChRec.START_DT                                      '     Dim START_DT As DateTime?                  '27:入科日
                .START_TIME = ChRec.START_TIME                                  '     Dim START_TIME As String                   '28:入科時刻
                .START_AGE = ChRec.START_AGE                                    '     Dim START_AGE As Integer                   '29:入科年齢
                .START_MONTH_AGE = ChRec.START_MONTH_AGE                        '     Dim START_MONTH_AGE As Integer             '30:入科月齢
                .START_DAY_AGE = ChRec.START_DAY_AGE                            '     Dim START_DAY_AGE As Integer               '31:入科日齢
                .END_DT = ChRec.END_DT                                          '     Dim END_DT As DateTime?                    '32:出科日
                .END_TIME = ChRec.END_TIME                                      '     Dim END_TIME As String                     '33:出科時刻
                .END_AGE = ChRec.END_AGE                                        '     Dim END_AGE As Integer                     '34:出科年齢
                .END_MONTH_AGE = ChRec.END_MONTH_AGE                            '     Dim END_MONTH_AGE As Integer               '35:出科月齢
                .END_DAY_AGE = ChRec.END_DAY_AGE                                '     Dim END_DAY_AGE As Integer                 '36:出科日齢
                .HSP_DAYS = ChRec.HSP_DAYS                                      '     Dim HSP_DAYS As Integer                    '37:在院日数
                .END_CNL_CD = ChRec.END_CNL_CD                                  '     Dim END_CNL_CD As String                   '38:退院経路コード
                .END_OUTCOME_CD = ChRec.END_OUTCOME_CD                          '     Dim END_OUTCOME_CD As String               '39:退院転帰コード
                .STATURE = ChRec.STATURE                                        '     Dim STATURE As Double                      '40:身長
                .WEIGHT = ChRec.WEIGHT                                          '     Dim WEIGHT As Double                       '41:体重
                .INSURANCE_CD1 = ChRec.INSURANCE_CD1                            '     Dim INSURANCE_CD1 As String	 'TAG0001 '42:保険コード1
                .INSURANCE_CD2 = ChRec.INSURANCE_CD2                            '     Dim INSURANCE_CD2 As String	 'TAG0001 '43:保険コード2
                .INSURANCE_CD3 = ChRec.INSURANCE_CD3                            '     Dim INSURANCE_CD3 As String	 'TAG0001 '44:保険コード3
                .CURRENT_JOB_CD = ChRec.CURRENT_JOB_CD                          '     Dim CURRENT_JOB_CD As String               '43:現職業
                .FIRST_DIAGNOSIS_DT = ChRec.FIRST_DIAGNOSIS_DT                  '     Dim FIRST_DIAGNOSIS_DT As DateTime?        '44:初診年月日
                .OTHER_DEPT_CHK = ChRec.OTHER_DEPT_CHK                          '     Dim OTHER_DEPT_CHK As String               '45:他科受診有無
                .BLOOD_TRAN_CHK = ChRec.BLOOD_TRAN_CHK                          '     Dim BLOOD_TRAN_CHK As String               '46:輸血の有無
                .OPE_CHK = ChRec.OPE_CHK                                        '     Dim OPE_CHK As String                      '47:手術の有無
                .DPC_CD = ChRec.DPC_CD                                          '     Dim DPC_CD As String                       '48:ＤＰＣコード
                .TOTAL_MED_COST = ChRec.TOTAL_MED_COST                          '     Dim TOTAL_MED_COST As Integer?             '49:総医療費
                .INFECTION1 = ChRec.INFECTION1                                  '     Dim INFECTION1 As String                   '50:感染症1
                .INFECTION2 = ChRec.INFECTION2                                  '     Dim INFECTION2 As String                   '51:感染症2
                .INFECTION3 = ChRec.INFECTION3                                  '     Dim INFECTION3 As String                   '52:感染症3
                .INFECTION4 = ChRec.INFECTION4                                  '     Dim INFECTION4 As String                   '53:感染症4
                .INFECTION5 = ChRec.INFECTION5                                  '     Dim INFECTION5 As String                   '54:感染症5
                .INFECTION6 = ChRec.INFECTION6                                  '     Dim INFECTION6 As String                   '55:感染症6
                .OTHER_INFECTION = ChRec.OTHER_INFECTION                        '     Dim OTHER_INFECTION As String              '56:その他感染症
                .ALLERGY1 = ChRec.ALLERGY1                                      '     Dim ALLERGY1 As String                     '57:アレルギー1
                .ALLERGY2 = ChRec.ALLERGY2                                      '     Dim ALLERGY2 As String                     '58:アレルギー2
                .ALLERGY3 = ChRec.ALLERGY3                                      '     Dim ALLERGY3 As String                     '59:アレルギー3
                .ALLERGY4 = ChRec.ALLERGY4                                      '     Dim ALLERGY4 As String                     '60:アレルギー4
                .ALLERGY5 = ChRec.ALLERGY5                                      '     Dim ALLERGY5 As String                     '61:アレルギー5
                .ALLERGY6 = ChRec.ALLERGY6                                      '     Dim ALLERGY6 As String                     '62:アレルギー6
                .OTHER_ALLERGY = ChRec.OTHER_ALLERGY                            '     Dim OTHER_ALLERGY As String                '63:その他アレルギー
                .LAST_OUT_HSP_DT = ChRec.LAST_OUT_HSP_DT                        '     Dim LAST_OUT_HSP_DT As DateTime?           '64:最終退院年月日
                .LAST_SELF_OTHER_HSP_DIV = ChRec.LAST_SELF_OTHER_HSP_DIV        '     Dim LAST_SELF_OTHER_HSP_DIV As String      '65:最終退院自／他科区分
                .COMMENT = ChRec.COMMENT                                        '     Dim COMMENT As String                      '66:コメント
                .EXCLUDE_STATISTICS_FLG = ChRec.EXCLUDE_STATISTICS_FLG          '     Dim EXCLUDE_STATISTICS_FLG As Integer      '67:統計除外フラグ
                .REG_STATUS_CD = ChRec.REG_STATUS_CD                            '     Dim REG_STATUS_CD As String                '68:登録状況コード
                .REG_FINISHED_DT = ChRec.REG_FINISHED_DT                        '     Dim REG_FINISHED_DT As DateTime?           '69:登録済み年月日
                .REG_PERSON_CD = ChRec.REG_PERSON_CD                            '     Dim REG_PERSON_CD As String                '70:登録者ＩＤ
                .DATA_CAPTURE_DT = ChRec.DATA_CAPTURE_DT                        '     Dim DATA_CAPTURE_DT As DateTime?           '71:データ採取年月日
                .NEW_REG_DT = ChRec.NEW_REG_DT                                  '     Dim NEW_REG_DT As DateTime?                '72:新規登録年月日
                .DISEASE_COUNT = ChRec.DISEASE_COUNT                            '     Dim DISEASE_COUNT As Integer?              '73:傷病数	              'TAG E_ID_0006変数追加
                .OPE_COUNT = ChRec.OPE_COUNT                                    '     Dim OPE_COUNT As Integer?                  '74:手術及び処置等数	  'TAG E_ID_0006変数追加
                .CARE_COUNT = ChRec.CARE_COUNT                                  '     Dim CARE_COUNT As Integer?                 '75:看護・介護数	        'TAG E_ID_0006変数追加
                .TEST_COUNT = ChRec.TEST_COUNT                                  '     Dim TEST_COUNT As Integer?                 '76:検査数	              'TAG E_ID_0006変数追加
                .ASST_ITM1_COUNT = ChRec.ASST_ITM1_COUNT                        '     Dim ASST_ITM1_COUNT As Integer?            '77:補助的項目１数	      'TAG E_ID_0006変数追加
                .ASST_ITM2_COUNT = ChRec.ASST_ITM2_COUNT                        '     Dim ASST_ITM2_COUNT As Integer?            '78:補助的項目２数	      'TAG E_ID_0006変数追加
                .CB_COUNT = ChRec.CB_COUNT                                      '     Dim CB_COUNT As Integer?                   '79:複数科共通数	        'TAG E_ID_0006変数追加
                .EMERGENCY_COUNT = ChRec.EMERGENCY_COUNT                        '     Dim EMERGENCY_COUNT As Integer?            '80:救急対応数	          'TAG E_ID_0006変数追加
                .OTHER_DEPT_COUNT = ChRec.OTHER_DEPT_COUNT                      '     Dim OTHER_DEPT_COUNT As Integer?           '81:他科受診数            'TAG E_ID_0006変数追加
                .MED_COST_COUNT = ChRec.MED_COST_COUNT                          '     Dim MED_COST_COUNT As Integer?             '82:医療費数	          'TAG E_ID_0006変数追加
                .HOUSEHOLDER_NM = ChRec.HOUSEHOLDER_NM                          '     Dim HOUSEHOLDER_NM As String               '83:世帯主氏名	          'TAG E_ID_0005
                .RELATION_CD = ChRec.RELATION_CD                                '     Dim RELATION_CD As String                  '84:続柄	                'TAG E_ID_0005
                .TAKE_AMBULANCE_CHK = ChRec.TAKE_AMBULANCE_CHK                  '     Dim TAKE_AMBULANCE_CHK As String           '85:救急車対応有無	      'TAG E_ID_0005
                .PLAN_EMERGENCY_CD = ChRec.PLAN_EMERGENCY_CD                    '     Dim PLAN_EMERGENCY_CD As String            '86:救急診療計画	        'TAG E_ID_0005
                .CLINICAL_TRIAL_CHK = ChRec.CLINICAL_TRIAL_CHK                  '     Dim CLINICAL_TRIAL_CHK As String           '87:治験及び臨床研究	    'TAG E_ID_0005
                .CNR_REG_COUNT = ChRec.CNR_REG_COUNT                            '     Dim CNR_REG_COUNT As Integer?              '88:がん登録数	          'TAG E_ID_0006変数追加
                .CNR_REG_EXPECTED_COUNT = ChRec.CNR_REG_EXPECTED_COUNT          '     Dim CNR_REG_EXPECTED_COUNT As Integer?     '89:がん登録予定数	      'TAG E_ID_0006変数追加
                .SAME_DISEASE_LAST_HSP_DT = ChRec.SAME_DISEASE_LAST_HSP_DT      '     Dim SAME_DISEASE_LAST_HSP_DT As DateTime?  '90:同一疾患最終入院年月日	  'TAG E_ID_0007変数追加
                .REMARKS = ChRec.REMARKS                                        '     Dim REMARKS As String	 'TAG E_ID_0005                                          '91:備考
                .HSP_INFECTION_CHK = ChRec.HSP_INFECTION_CHK                    '     Dim HSP_INFECTION_CHK As String	 'TAG E_ID_0006                                  '92:入院時感染症の有無
                .DISEASE_READMISSION_FLG = ChRec.DISEASE_READMISSION_FLG        '     Dim DISEASE_READMISSION_FLG As Integer 'TAG 小児科学会登録対応 変数群を追加             '93:同一疾患・同一科再入院有無変数
                .PATH_COUNT = ChRec.PATH_COUNT                                  '     Dim PATH_COUNT As Integer? 'TAG 小児科学会登録対応 変数群を追加                         '94:クリティカルパス適用数
                .PAST_JOB_CD = ChRec.PAST_JOB_CD                                '     Dim PAST_JOB_CD As String	 'TAG0001                                            '45:過去職業
                .LIVE_TOGETHER_STATE_CD = ChRec.LIVE_TOGETHER_STATE_CD          '     Dim LIVE_TOGETHER_STATE_CD As String	 'TAG0001                                '46:同居状況
                .INTRODUCTION_CHK = ChRec.INTRODUCTION_CHK                      '     Dim INTRODUCTION_CHK As String	 'TAG0001                                        '47:紹介の有無

                .TIME_OUT_FLG = ChRec.TIME_OUT_FLG                              '     Dim TIME_OUT_FLG As Integer 'TAG20210928                                '48:入院経路継続時間切れFLG
                '追加項目
                .DEPT_NM = ChRec.DEPT_NM                                        '     Dim DEPT_NM As String                      '1:診療科名称
                .REG_STATUS_NM = ChRec.REG_STATUS_NM                            '     Dim REG_STATUS_NM As String                '2:登録状況名称
                ' The check data uses different names from ChRec. START_ fields go to HSP_ names
                ' and END_ fields go to OUT_HSP_ names. For example, ChRec.END_CNL_NM goes to
                ' OUT_HSP_CNL_NM and ChRec.START_CNL_FIXED_CD goes to HSP_CNL_FIXED_CD. Matching
                ' by name alone would pick the wrong source field.
                .OUT_HSP_CNL_NM = ChRec.END_CNL_NM                              '     Dim OUT_HSP_CNL_NM As String               '3:退院経路名称
                .OUT_HSP_OUTCOME_NM = ChRec.END_OUTCOME_NM                      '     Dim OUT_HSP_OUTCOME_NM As String           '4:退院転帰名称 
                .HSP_CNL_NM = ChRec.START_CNL_NM                                '     Dim HSP_CNL_NM As String                   '5:入院経路名称
                .WARD_NM = ChRec.WARD_NM                                        '     Dim WARD_NM As String                      '6:病棟名
                .DOCTOR_STAFF = ChRec.DOCTOR_NM                                 '     Dim DOCTOR_STAFF As String                 '7:主治医氏名
                .HSP_CNL_FIXED_CD = ChRec.START_CNL_FIXED_CD                    '     Dim HSP_CNL_FIXED_CD As String             '9:入院経路固定コード
                .HSP_CNL_FIXED_CD3 = ChRec.START_CNL_FIXED_CD3                  '     Dim HSP_CNL_FIXED_CD3 As String            '10:入院経路固定コード下位3桁
                .OUT_HSP_CNL_FIXED_CD = ChRec.END_CNL_FIXED_CD                  '     Dim OUT_HSP_CNL_FIXED_CD As String         '11:退院経路固定コード
                .OUT_HSP_CNL_FIXED_CD3 = ChRec.END_CNL_FIXED_CD3                '     Dim OUT_HSP_CNL_FIXED_CD3 As String        '12:退院経路固定コード下位3桁
                .OUT_HSP_OUTCOME_FIXED_CD = ChRec.END_OUTCOME_FIXED_CD          '     Dim OUT_HSP_OUTCOME_FIXED_CD As String     '13:退院転帰固定コード
                '2022/03/30 TAG E_ID_0009
                .BIRTH_DT = BasicInfoRec.BIRTH_DT   '     Dim BIRTH_DT As DateTime?                  '51:生年月日
                ' DeathRec may be Nothing, and then the four death fields keep the datChInfo
                ' defaults. BasicInfoRec on the line above has no such check, so it must already
                ' be set before this method is called.
                If Not DeathRec Is Nothing Then
                    ' The patient number here is taken from DeathRec, not from ChRec.
                    .DEATH_PATIENT_NO = DeathRec.PATIENT_NO
                    .DEATH_DT = DeathRec.DEATH_DT                               '     Dim DEATH_DT As DateTime?                  '27:他院情報_死亡年月日
                    .DEATH_TIME = DeathRec.DEATH_TIME                           '     Dim DEATH_TIME As String                   '28:他院情報_死亡時刻
                    .DEATH_LCT_FIXED_CD = DeathRec.DEATH_LCT_FIXED_CD           '     Dim DEATH_LCT_FIXED_CD As String           '29:他院情報_死亡場所固定コード
                End If
                '2022/03/30 TAG E_ID_0009
                .AREA_NM = lbl006MEN030F010.Text    '     Dim AREA_NM As String                      '15:住所地域名称
                ' These values come from the controls' Text at the time of the call, not from
                ' ChRec. Call this method only after the controls show the current values, or the
                ' check data will hold whatever was displayed before.
                .FROM_MED_AGENCY_NM = txt136MEN030F010.Text                     '     Dim FROM_MED_AGENCY_NM As String           '16:転入元医療機関名称
                .TO_MED_AGENCY_NM = txt146MEN030F010.Text                       '     Dim TO_MED_AGENCY_NM As String             '17:転入先医療機関名称
                .JOB_NM = lbl203MEN030F010.Text                                 '     Dim JOB_NM As String                       '18:現職業
                .ENTRY_STAFF = lbl246MEN030F010.Text                            '     Dim ENTRY_STAFF As String                  '19:入力者

            End With

            ' The list always holds exactly one element, the datChInfo built above.
            ChCheckInfoArray = New System.Collections.ArrayList
            ChCheckInfoArray.Add(ChCheckInfo)

            ' The Finally block runs after the return value has been taken. Clearing
            ' ChCheckInfoArray there does not change what the caller receives.
            Return ChCheckInfoArray
        Catch ex As Exception
            Throw
        Finally
            ' Setting these to Nothing only drops this method's own references. The returned list
            ' and its datChInfo stay reachable through the caller.
            ChCheckInfoArray = Nothing
            ChCheckInfo = Nothing
        End Try
    End Function

#End Region

End Class
