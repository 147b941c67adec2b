''' <summary>
''' MEN050F010:手術登録情報メンテナンス用SQLクラス
''' </summary>
Public Class sqlMEN050F010
    'パラメタ
    Public Const prmPATIENT_NO As String = "@PATIENT_NO"
    Public Const prmHSP_HISTORY_NO As String = "@HSP_HISTORY_NO"
    ''' <summary>
    ''' sqlCmbOpeDoctor compares CH_NO with =, so a null returns no doctors, while sqlMti_Disease
    ''' treats a null as every CH_NO of the history. DISTINCT collapses a doctor listed more than
    ''' once.
    ''' </summary>
    Public Const prmCH_NO As String = "@CH_NO"

    ''' <summary>
    ''' MEN050F010:手術情報詳細の入力コンボ（手術実施医師コード）の取得SQL
    ''' </summary>
    Public Const sqlCmbOpeDoctor As String = _
  "SELECT DISTINCT A.DOCTOR_CD AS STAFF_CD, " _
& "B.STAFF_NM " _
& "FROM MTI_DOCTOR AS A LEFT JOIN XTM_STAFF AS B ON " _
& "A.DOCTOR_CD = B.STAFF_CD " _
& "WHERE A.PATIENT_NO = @PATIENT_NO AND " _
& "A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND " _
& "A.CH_NO = @CH_NO AND " _
& "A.DOCTOR_CD IS NOT NULL " _
& "ORDER BY A.DOCTOR_CD"

    ''' <summary>
    ''' MEN050F010:手術対象病名グリッドの初期表示用SQL
    ''' </summary>
    Public Const sqlMti_Disease As String = _
     "SELECT PATIENT_NO+':'+CONVERT(NVARCHAR, HSP_HISTORY_NO)+':'+CONVERT(NVARCHAR, CH_NO)+':'+CONVERT(NVARCHAR, DISEASE_SERIAL_NO) AS KEY_ICD10," _
   & " ICD10_CD, DISEASE, DISEASE_OUTCOME_CD, DISEASE_MNG_DIV, DISEASE_MNG_NO, DISEASE_SERIAL_NO," _
   & " DISEASE_MNG_DIV+CONVERT(NVARCHAR, DISEASE_MNG_NO) AS MNG_DIV_NO" _
   & " FROM MTI_DISEASE" _
   & " WHERE PATIENT_NO = @PATIENT_NO" _
   & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
   & " AND ( @CH_NO IS NULL OR CH_NO = @CH_NO )" _
   & " ORDER BY PATIENT_NO, HSP_HISTORY_NO, CH_NO, DISEASE_SERIAL_NO"
End Class
