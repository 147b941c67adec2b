''' <summary>
''' 病名情報クラス
''' </summary>
''' <remarks>病名情報を扱う</remarks>
Public NotInheritable Class datDiseaseNameInfo

    ''' <summary>病院患者ID</summary>
    Public HSP_PATIENT_NO As String = Nothing
    ''' <summary>患者ID</summary>
    Public PATIENT_NO As String = Nothing
    ''' <summary>病院入院回数ID</summary>
    ''' <remarks>入院回数毎のID</remarks>
    Public HSP_HISTORY_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>主病名管理通番号</summary>
    ''' <remarks>入院ごとの通し番号</remarks>
    Public CH_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>病名通し番号</summary>
    ''' <remarks>症例単位の通し番号</remarks>
    Public DISEASE_SERIAL_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>病院がん登録病名判定区分</summary>
    Public HSP_CHANCE_DISEASE_FLG As System.Nullable(Of Integer) = Nothing
    ''' <summary>医中誌病名判定区分1</summary>
    Public DISEASE_MED_RES_FLG1 As System.Nullable(Of Integer) = Nothing
    ''' <summary>医中誌病名判定区分2</summary>
    Public DISEASE_MED_RES_FLG2 As System.Nullable(Of Integer) = Nothing
    ''' <summary>直接死因判定区分</summary>
    Public DEATH_DISEASE_FLG As System.Nullable(Of Integer) = Nothing
    ''' <summary>病名区分</summary>
    Public DISEASE_DIV As String = Nothing
    ''' <summary>病名</summary>
    Public DISEASE As String = Nothing
    ''' <summary>診断日</summary>
    Public DIAGNOSIS_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>発症日</summary>
    Public ONSET_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>終診日</summary>
    Public END_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>ICD10コード</summary>
    Public ICD10_CD As String = Nothing
    ''' <summary>治療結果コード</summary>
    Public DISEASE_OUTCOME_CD As String = Nothing
    ''' <summary>重複グループコード</summary>
    Public PLURAL_GRP_CD As String = Nothing
    ''' <summary>備考</summary>
    Public REMARKS1 As String = Nothing
    ''' <summary>備考複数桁</summary>
    Public REMARKS2 As String = Nothing
    ''' <summary>病院内病名コード</summary>
    Public HSP_DISEASE_CD As String = Nothing
    ''' <summary>ICD9コード区分</summary>
    Public ICD9_CD As String = Nothing
    ''' <summary>死因グループコード</summary>
    Public CAUSE_GRP_CD As String = Nothing
    ''' <summary>死亡区分</summary>
    Public DEATH_CAUSE_FLG As System.Nullable(Of Integer) = Nothing
    ''' <summary>死亡検体番号</summary>
    Public SPECIMEN_NO As String = Nothing
    ''' <summary>ICD-O_形態コード(4桁)</summary>
    Public ICDO_FORM_CD As String = Nothing
    ''' <summary>ICD-O_形態コード(6桁)</summary>
    Public ICDO_FORM_6DIGS_CD As String = Nothing
    ''' <summary>系統別グループコード</summary>
    Public L_GRP_CD As String = Nothing
    ''' <summary>中項目グループコード</summary>
    Public M_GRP_CD As String = Nothing
    ''' <summary>小項目グループコード</summary>
    Public S_GRP_CD As String = Nothing
    ''' <summary>詳細コード300</summary>
    Public GRP300_CD As String = Nothing
    ''' <summary>A項目グループコード</summary>
    Public A_GRP_CD As String = Nothing
    ''' <summary>B項目グループコード</summary>
    Public B_GRP_CD As String = Nothing
    ''' <summary>C項目グループコード</summary>
    Public C_GRP_CD As String = Nothing
    ''' <summary>死因系統別グループコード(分類用)</summary>
    Public DEATH_GRP_CD As String = Nothing
    ''' <summary>死因系統別グループコード(手引き末梢用)</summary>
    Public CAUSE_L_GRP_CD As String = Nothing
    ''' <summary>死因系統別小分類グループコード(手引き末梢用)</summary>
    Public CAUSE_DEATH_GRP_CD As String = Nothing
    ''' <summary>4番目の死因パターン(a,b,c)</summary>
    Public CAUSE_4GRP_PTN As String = Nothing
    ''' <summary>4桁コード</summary>
    Public CAUSE_4DIGS_CD As String = Nothing
    ''' <summary>ICD-9系統別グループコード</summary>
    Public ICD9_L_GRP_CD As String = Nothing
    ''' <summary>ICD-9中項目グループコード</summary>
    Public ICD9_M_GRP_CD As String = Nothing
    ''' <summary>ICD-9分類項目グループコード(1)</summary>
    Public ICD9_ASST_GRP1_CD As String = Nothing
    ''' <summary>ICD-9分類項目グループコード(2)</summary>
    Public ICD9_ASST_GRP2_CD As String = Nothing
    ''' <summary>ICD-9分類項目グループコード(3)</summary>
    Public ICD9_ASST_GRP3_CD As String = Nothing
    ''' <summary>治療区分</summary>
    Public DISEASE_MNG_DIV As String = Nothing
    ''' <summary>治療病名管理番号</summary>
    Public DISEASE_MNG_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>データ登録日時</summary>
    Public DATA_CAPTURE_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>新規登録日時</summary>
    Public NEW_REG_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>病院がん登録病名判定区分</summary>
    Public HSP_DISEASE_FLG As System.Nullable(Of Integer) = Nothing
    ''' <summary>院後がん登録病名判定区分</summary>
    Public AFTER_HSP_DISEASE_FLG As System.Nullable(Of Integer) = Nothing
    ''' <summary>登録対象ステータス</summary>
    Public CNR_REG_STATUS_CD As String = Nothing
    ''' <summary>抽出日時</summary>
    Public CNR_REG_EXTRACT_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>ICD-O管理区分</summary>
    Public ICDO_MNG_DIV As String = Nothing
    ''' <summary>ICD-O管理番号</summary>
    Public ICDO_MNG_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>ICD-O形態名称</summary>
    Public ICDO_FORM_NM As String = Nothing
    ''' <summary>直接死因病名判定区分</summary>
    Public DIRECT_DEATH_DISEASE_FLG As System.Nullable(Of Integer) = Nothing
    ''' <summary>直接死因病名判定区分(v3.1用)</summary>
    Public DIRECT_DEATH_CAUSE_FLG_V3 As System.Nullable(Of Integer) = Nothing
    ''' <summary>死因グループ名称</summary>
    Public CAUSE_GRP_NM As String = Nothing
    ''' <summary>死因4桁名称</summary>
    Public CAUSE_4GRP_NM As String = Nothing
    ''' <summary>最終更新ログインユーザーCD</summary>
    Public LASTUPDUSER_CD As String = Nothing
    ''' <summary>最終更新日時</summary>
    Public LASTUPD_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>主病名終診日</summary>
    Public CH_END_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>院内治療結果コード</summary>
    Public END_OUTCOME_CD As String = Nothing
    ''' <summary>固定コード</summary>
    Public FIXED_CD As String = Nothing
    ''' <summary>病名区分名称</summary>
    Public DISEASE_DIV_NM As String = Nothing
    ''' <summary>治療内容名称</summary>
    Public DISEASE_OUTCOME_NM As String = Nothing
    ''' <summary>院内治療区分</summary>
    Public DISEASE_DIV_FIXED_CD As String = Nothing

End Class
