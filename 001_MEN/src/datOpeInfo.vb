''' <summary>
''' 手術情報クラス
''' </summary>
''' <remarks>手術情報を扱う</remarks>
Public NotInheritable Class datOpeInfo

    ''' <summary>患者登録番号</summary>
    Public PATIENT_NO As String = Nothing
    ''' <summary>病院内回数</summary>
    Public HSP_HISTORY_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>主病名管理通番号</summary>
    ''' <remarks>入院ごとの通し番号</remarks>
    Public CH_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>手術管理通番号</summary>
    ''' <remarks>症例単位の通し番号</remarks>
    Public OPE_SERIAL_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>手術分類区分</summary>
    Public OPE_DIV As String = Nothing
    ''' <summary>手術名</summary>
    Public OPE_NM As String = Nothing
    ''' <summary>手術・検査・ケア日付</summary>
    Public OPE_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>手術・検査日時</summary>
    Public OPE_TIME As String = Nothing
    ''' <summary>手術・査定所要時間</summary>
    Public OPE_REQUIRED_TIME As String = Nothing
    ''' <summary>手術・検査・ケア年齢</summary>
    ''' <remarks>満年齢</remarks>
    Public OPE_AGE As System.Nullable(Of Integer) = Nothing
    ''' <summary>手術・検査・ケア月換算年齢</summary>
    ''' <remarks>月数部分</remarks>
    Public OPE_MONTH_AGE As System.Nullable(Of Integer) = Nothing
    ''' <summary>手術・検査・ケア日換算年齢</summary>
    ''' <remarks>日数部分</remarks>
    Public OPE_DAY_AGE As System.Nullable(Of Integer) = Nothing
    ''' <summary>麻酔法区分１（GQP）</summary>
    Public ANESTHESIA_DIV1 As String = Nothing
    ''' <summary>麻酔時間</summary>
    Public ANESTHESIA_TIME As String = Nothing
    ''' <summary>麻酔法区分２</summary>
    Public ANESTHESIA_DIV2 As String = Nothing
    ''' <summary>助手</summary>
    Public ASST_DIV1 As String = Nothing
    ''' <summary>助手２(補助)</summary>
    Public ASST_DIV2 As String = Nothing
    ''' <summary>備考</summary>
    Public REMARKS1 As String = Nothing
    ''' <summary>術式分類</summary>
    Public REMARKS2 As System.Nullable(Of Double) = Nothing
    ''' <summary>主病名手術関連通し番号</summary>
    Public SPT_DISEASE_SERIAL_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>ICD9CMコード</summary>
    Public ICD9CM_CD As String = Nothing
    ''' <summary>系統別項目グループコード</summary>
    Public L_GRP_CD As String = Nothing
    ''' <summary>中項目グループコード</summary>
    Public M_GRP_CD As String = Nothing
    ''' <summary>3桁項目グループコード</summary>
    Public DIGS3_GRP_CD As String = Nothing
    ''' <summary>手術管理区分</summary>
    Public MNG_DIV As String = Nothing
    ''' <summary>手術管理番号</summary>
    Public MNG_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>データ登録日時</summary>
    Public DATA_CAPTURE_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>新規登録日時</summary>
    Public NEW_REG_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>手術回数コード</summary>
    Public OPE_COUNT_CD As String = Nothing
    ''' <summary>手術部位コード</summary>
    Public OPE_PART_CD As String = Nothing
    ''' <summary>終了日（退室日）</summary>
    Public END_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>終了時刻</summary>
    Public END_TIME As String = Nothing
    ''' <summary>主病名手術関連病名</summary>
    Public SPT_DISEASE_NM As String = Nothing
    ''' <summary>主病名手術関連病名ICD10コード</summary>
    Public SPT_DISEASE_ICD10_CD As String = Nothing
    ''' <summary>主病名手術関連病名治療結果コード</summary>
    Public SPT_DISEASE_OUTCOME_CD As String = Nothing
    ''' <summary>主病名手術関連病名手術区分</summary>
    Public SPT_DISEASE_MNG_DIV1 As String = Nothing
    ''' <summary>主病名手術関連病名手術管理番号（院内区分）</summary>
    Public SPT_DISEASE_MNG_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>スコア</summary>
    Public SCORE_CD As String = Nothing
    ''' <summary>術後日数</summary>
    Public AFTER_OPE_DAYS As System.Nullable(Of Integer) = Nothing
    ''' <summary>術後合併症チェック</summary>
    Public AFTER_OPE_CMPC_CHK As String = Nothing
    ''' <summary>院内手術コード</summary>
    Public HSP_OPE_CD As String = Nothing
    ''' <summary>術前期間</summary>
    Public PRE_OPE_DAYS As System.Nullable(Of Integer) = Nothing
    ''' <summary>定緊急コード</summary>
    Public PLAN_EMERGENCY_CD As String = Nothing
    ''' <summary>ASA PSグループコード</summary>
    Public ASA_PS_GRP_CD As String = Nothing
    ''' <summary>タイムアウトフラグ</summary>
    Public TIME_OUT_FLG As System.Nullable(Of Integer) = Nothing
    ''' <summary>出血量</summary>
    Public BLEEDING_VOLUME As System.Nullable(Of Integer) = Nothing
    ''' <summary>輸血量</summary>
    Public BLOOD_TRAN_VOLUME As System.Nullable(Of Integer) = Nothing
    ''' <summary>入院日</summary>
    Public HSP_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>外泊日</summary>
    Public OUT_HSP_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>開始日（入室日）</summary>
    Public START_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>主病名終診日</summary>
    Public CH_END_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>出生日</summary>
    Public BIRTH_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>手術分類名</summary>
    Public OPE_DIV_NM As String = Nothing
    ''' <summary>麻酔法名称１（GQP）</summary>
    Public ANESTHESIA_NM As String = Nothing
    ''' <summary>麻酔法名称２</summary>
    Public ANESTHESIA_NM2 As String = Nothing

End Class
