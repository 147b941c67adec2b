''' <summary>
''' 検査情報クラス
''' </summary>
''' <remarks>検査情報を扱う</remarks>
Public NotInheritable Class datTestInfo

    ''' <summary>患者登録番号</summary>
    Public PATIENT_NO As String = Nothing
    ''' <summary>病院内回数</summary>
    Public HSP_HISTORY_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>主病名管理通番号</summary>
    ''' <remarks>入院ごとの通し番号</remarks>
    Public CH_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>検査管理通番号</summary>
    ''' <remarks>症例単位の通し番号</remarks>
    Public TEST_SERIAL_NO As System.Nullable(Of Integer) = Nothing
    ''' <summary>検査分類区分</summary>
    Public TEST_DIV As String = Nothing
    ''' <summary>検査名</summary>
    Public TEST_NM As String = Nothing
    ''' <summary>検査日付</summary>
    Public TEST_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>検査方法区分</summary>
    Public ASST_DIV As String = Nothing
    ''' <summary>検査内容</summary>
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
    ''' <summary>スコア(名称)</summary>
    Public SCORE_CD As String = Nothing
    ''' <summary>院内手術コード</summary>
    Public HSP_OPE_CD As String = Nothing
    ''' <summary>出生日</summary>
    Public BIRTH_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>開始日</summary>
    Public START_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>終診日</summary>
    Public CH_END_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>入院日</summary>
    Public HSP_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>外泊日</summary>
    Public OUT_HSP_DT As System.Nullable(Of DateTime) = Nothing
    ''' <summary>検査分類区分名</summary>
    Public TEST_DIV_NM As String = Nothing

End Class
