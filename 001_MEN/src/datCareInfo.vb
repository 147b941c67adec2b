''' <summary>
''' ケア情報クラス
''' </summary>
''' <remarks>ケア情報を扱う</remarks>
Public NotInheritable Class datCareInfo

    ''' <summary>患者登録番号</summary>
    Public PATIENT_NO As String = Nothing
    ''' <summary>病院内回数</summary>
    Public HSP_HISTORY_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>主病名管理通番号</summary>
    ''' <remarks>入院ごとの通し番号</remarks>
    Public CH_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>ケア管理通番号</summary>
    ''' <remarks>症例単位の通し番号</remarks>
    Public CARE_SERIAL_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>ケア分類区分</summary>
    Public CARE_DIV As String = Nothing
    ''' <summary>ケア名</summary>
    Public CARE_NM As String = Nothing
    ''' <summary>ケア日付</summary>
    Public CARE_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>ケア時の処置種別</summary>
    Public ASST_DIV As String = Nothing
    ''' <summary>備考</summary>
    Public REMARKS1 As String = Nothing
    ''' <summary>術式分類</summary>
    Public REMARKS2 As System.Nullable(Of Double) = Nothing
    ''' <summary>ICD9CMコード</summary>
    Public ICD9CM_CD As String = Nothing
    ''' <summary>系統別項目グループコード</summary>
    Public L_GRP_CD As String = Nothing
    ''' <summary>中項目グループコード</summary>
    Public M_GRP_CD As String = Nothing
    ''' <summary>3桁項目グループコード</summary>
    Public DIGS3_GRP_CD As String = Nothing
    ''' <summary>既往検査番号区分</summary>
    Public MNG_DIV As String = Nothing
    ''' <summary>既往検査番号</summary>
    Public MNG_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>データ登録日時</summary>
    Public DATA_CAPTURE_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>新規登録日時</summary>
    Public NEW_REG_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>スコア</summary>
    Public SCORE_CD As String = Nothing
    ''' <summary>院内手術コード</summary>
    Public HSP_OPE_CD As String = Nothing
    ''' <summary>開始日</summary>
    Public START_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>主病名終診日</summary>
    Public CH_END_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>入院日</summary>
    Public HSP_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>外泊日</summary>
    Public OUT_HSP_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>ケア分類名</summary>
    Public CARE_DIV_NM As String = Nothing

End Class
