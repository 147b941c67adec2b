''' <summary>
''' Holds the SQL text, the parameter names and the result column names for the MEN040F010 disease
''' checks; callers bind the @-named parameters by the prm constants. sqlMtmImpDisease turns each
''' stored ICD-10 range into fixed six-character bounds by padding the start with '0' and the end
''' with 'Z' before cutting to six characters, so a start 'C18' becomes 'C18000' and an end 'C18'
''' becomes 'C18ZZZ', and a six-character code such as 'C18400' falls between them. Rows missing
''' either bound are dropped. The three count queries share one shape and return a single CNT
''' column, the same name as the field on datRetCountInfo.
''' </summary>
Public Class sqlMEN040F010
    '抽出項目
    Public Const itmL_GRP_CD As String = "L_GRP_CD"
    Public Const itmM_GRP_CD As String = "M_GRP_CD"
    Public Const itmCAUSE_L_GRP_NM As String = "CAUSE_L_GRP_NM"
    'パラメタ
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    ''' <summary>
    ''' Bound once but used twice in each count query, in the outer filter and again inside NOT
    ''' EXISTS, so both halves look at the same patient and history number.
    ''' </summary>
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    Public Const prmCH_NO As String = "@CH_NO"

    Public Const prmDISEASE_DIV As String = "@DISEASE_DIV"
    Public Const prmICD10_CD As String = "@ICD10_CD"
    Public Const prmM_GRP_CD As String = "@M_GRP_CD"
    Public Const prmCAUSE_L_GRP_CD As String = "@CAUSE_L_GRP_CD"
    Public Const prmCAUSE_4GRP_PTN As String = "@CAUSE_4GRP_PTN"

    ''' <summary>
    ''' Compared with = against whichever flag column each count query names, so rows whose flag is
    ''' null never count, whatever value is bound.
    ''' </summary>
    Public Const prmCheckFlg As String = "@CheckFlg"

    ''' <summary>
    ''' MEN040F010:重要病名定義マスタ情報の取得
    ''' </summary>
    Public Const sqlMtmImpDisease As String = _
           "SELECT IMP_DISEASE_DIV_CD, LEFT(START_ICD10_CD+'000000', 6) AS START_ICD10_CD, " _
         & "LEFT(END_ICD10_CD+'ZZZZZZ', 6) AS END_ICD10_CD, LASTUPDUSER_CD, LASTUPD_DT " _
         & "FROM MTM_IMP_DISEASE " _
         & "WHERE ISNULL(START_ICD10_CD, '') <> '' AND " _
         & "ISNULL(END_ICD10_CD, '') <> '' " _
         & "ORDER BY IMP_DISEASE_DIV_CD"

    ''' <summary>
    ''' MEN040F010:疾病小分類マスタのＬ分類の取得
    ''' </summary>
    Public Const sqlMtmCauseLgrp As String = _
           "SELECT CAUSE_L_GRP_NM " _
         & "FROM MTM_CAUSE_LGRP " _
         & "WHERE CAUSE_L_GRP_CD = @CAUSE_L_GRP_CD"

    ''' <summary>
    ''' MEN040F010:HSP_CHANCE_DISEASE_FLGの件数を取得する
    ''' </summary>
    Public Const sqlHSP_CHANCE_DISEASE_FLG_CHK As String = _
           "SELECT COUNT(*) AS CNT " _
         & "FROM (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, " _
         & "HSP_CHANCE_DISEASE_FLG " _
         & "FROM MTI_DISEASE " _
         & "WHERE PATIENT_NO = @PATIENT_NO AND " _
         & "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " _
         & "HSP_CHANCE_DISEASE_FLG = @CheckFlg) AS DISEASE " _
         & "WHERE NOT EXISTS (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, " _
         & "HSP_CHANCE_DISEASE_FLG " _
         & "FROM MTI_DISEASE " _
         & "WHERE PATIENT_NO = @PATIENT_NO AND " _
         & "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " _
         & "CH_NO = @CH_NO AND " _
         & "DISEASE.PATIENT_NO = PATIENT_NO AND " _
         & "DISEASE.HSP_HISTORY_NO = HSP_HISTORY_NO AND " _
         & "DISEASE.CH_NO = CH_NO AND " _
         & "DISEASE.DISEASE_SERIAL_NO = DISEASE_SERIAL_NO)"

    ''' <summary>
    ''' MEN040F010:入院検診時主病名件数を取得する
    ''' </summary>
    Public Const sqlDISEASE_MED_RES_FLG1_CHK As String = _
           "SELECT COUNT(*) AS CNT " _
         & "FROM (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, " _
         & "DISEASE_MED_RES_FLG1 " _
         & "FROM MTI_DISEASE " _
         & "WHERE PATIENT_NO = @PATIENT_NO AND " _
         & "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " _
         & "DISEASE_MED_RES_FLG1 = @CheckFlg) AS DISEASE " _
         & "WHERE NOT EXISTS (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, " _
         & "DISEASE_MED_RES_FLG1 " _
         & "FROM MTI_DISEASE " _
         & "WHERE PATIENT_NO = @PATIENT_NO AND " _
         & "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " _
         & "CH_NO = @CH_NO AND " _
         & "DISEASE.PATIENT_NO = PATIENT_NO AND " _
         & "DISEASE.HSP_HISTORY_NO = HSP_HISTORY_NO AND " _
         & "DISEASE.CH_NO = CH_NO AND " _
         & "DISEASE.DISEASE_SERIAL_NO = DISEASE_SERIAL_NO)"

    ''' <summary>
    ''' MEN040F010:退院時診断名件数を取得する
    ''' </summary>
    Public Const sqlDISEASE_MED_RES_FLG2_CHK As String = _
           "SELECT COUNT(*) AS CNT " _
         & "FROM (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, " _
         & "DISEASE_MED_RES_FLG2 " _
         & "FROM MTI_DISEASE " _
         & "WHERE PATIENT_NO = @PATIENT_NO AND " _
         & "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " _
         & "DISEASE_MED_RES_FLG2 = @CheckFlg) AS DISEASE " _
         & "WHERE NOT EXISTS (SELECT PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO, " _
         & "DISEASE_MED_RES_FLG2 " _
         & "FROM MTI_DISEASE " _
         & "WHERE PATIENT_NO = @PATIENT_NO AND " _
         & "HSP_HISTORY_NO = @HSP_HISTORY_NO AND " _
         & "CH_NO = @CH_NO AND " _
         & "DISEASE.PATIENT_NO = PATIENT_NO AND " _
         & "DISEASE.HSP_HISTORY_NO = HSP_HISTORY_NO AND " _
         & "DISEASE.CH_NO = CH_NO AND " _
         & "DISEASE.DISEASE_SERIAL_NO = DISEASE_SERIAL_NO)"

    ''' <summary>
    ''' MEN040F010:病名傷病９分類大分類マスタNo１の取得
    ''' </summary>
    Public Const sqlMTM_DISEASE9_M_GRP As String = _
           "SELECT L_GRP_CD, M_GRP_CD, M_GRP_NM, GRP300_CD " _
         & "FROM MTM_DISEASE9_M_GRP " _
         & "WHERE M_GRP_CD = @M_GRP_CD"

End Class
