''' <summary>履歴明細パネル</summary>
Public Partial Class MEN010C013
    Inherits XCM.BT_MultiRowDetail
#Region " 変数・定数宣言 "
    ''' <summary>入院番号</summary>
    Friend Const CST_CH_DETAIL_HSP_HISTORY_NO As String = "lbl002MEN010C013"
    ''' <summary>-</summary>
    Friend Const CST_CH_DETAIL_HYPHEN As String = "lbl003MEN010C013"
    ''' <summary>医療費合計</summary>
    Friend Const CST_CH_DETAIL_TOTAL_MED_COST As String = "lbl015MEN010C013"
    ''' <summary>入退主区分</summary>
    Friend Const CST_CH_DETAIL_HSP_FLG As String = "lbl016MEN010C013"
    ''' <summary>病名数</summary>
    Friend Const CST_CH_DETAIL_DISEASE_COUNT As String = "lbl019MEN010C013"
    ''' <summary>登録状況</summary>
    Friend Const CST_CH_DETAIL_REG_STATUS_CD As String = "lbl026MEN010C013"
    ''' <summary>カルテ状況</summary>
    Friend Const CST_CH_DETAIL_RECORD_MNGSTATUS1_RNM As String = "lbl028MEN010C013"
    ''' <summary>保管場所</summary>
    Friend Const CST_CH_DETAIL_KEEPLCT_RNM As String = "lbl029MEN010C013"
    ''' <summary>カルテ受領日</summary>
    Friend Const CST_CH_DETAIL_RECORD_RECEIPT_DT As String = "lbl030MEN010C013"
    ''' <summary>貸出目的</summary>
    Friend Const CST_CH_DETAIL_LENDAIM_RNM As String = "lbl031MEN010C013"
    ''' <summary>貸出場所</summary>
    Friend Const CST_CH_DETAIL_LCT_RNM As String = "lbl032MEN010C013"
    ''' <summary>貸出日</summary>
    Friend Const CST_CH_DETAIL_ISSUE_DT As String = "lbl033MEN010C013"
    ''' <summary>サマリ状況</summary>
    Friend Const CST_CH_DETAIL_SUMMARY_MNGSTATUS1_RNM As String = "lbl034MEN010C013"
    ''' <summary>サマリ受領日</summary>
    Friend Const CST_CH_DETAIL_SUMMARY_RECEIPT_DT As String = "lbl035MEN010C013"
    ''' <summary>他１状況</summary>
    Friend Const CST_CH_DETAIL_OTHER1_MNGSTATUS1_RNM As String = "lbl036MEN010C013"
    ''' <summary>他１受領日</summary>
    Friend Const CST_CH_DETAIL_OTHER1_RECEIPT_DT As String = "lbl037MEN010C013"
    ''' <summary>入院番号</summary>
    Friend Shared CST_CH_DETAIL_HISTORY_NO() As String = _
        New String() {CST_CH_DETAIL_HSP_HISTORY_NO, CST_CH_DETAIL_HYPHEN}
    ''' <summary>癌状況</summary>
    Friend Shared CST_CH_DETAIL_CANCER() As String = _
        New String() {"lbl020MEN010C013", "lbl021MEN010C013", "lbl022MEN010C013", "lbl023MEN010C013", "lbl024MEN010C013"}
    ''' <summary>カルテ状況</summary>
    Friend Shared CST_CH_DETAIL_RECORD() As String = _
        New String() {CST_CH_DETAIL_RECORD_MNGSTATUS1_RNM, CST_CH_DETAIL_KEEPLCT_RNM, CST_CH_DETAIL_RECORD_RECEIPT_DT, _
                      CST_CH_DETAIL_LENDAIM_RNM, CST_CH_DETAIL_LCT_RNM, CST_CH_DETAIL_ISSUE_DT}
    ''' <summary>サマリ状況</summary>
    Friend Shared CST_CH_DETAIL_SUMMARY() As String = _
        New String() {CST_CH_DETAIL_SUMMARY_MNGSTATUS1_RNM, CST_CH_DETAIL_SUMMARY_RECEIPT_DT}
    ''' <summary>他１状況</summary>
    Friend Shared CST_CH_DETAIL_OTHER1() As String = _
        New String() {CST_CH_DETAIL_OTHER1_MNGSTATUS1_RNM, CST_CH_DETAIL_OTHER1_RECEIPT_DT}
    ''' <summary>登録状況</summary>
    Friend Shared CST_CH_DETAIL_REG_STATUS() As String = _
        New String() {CST_CH_DETAIL_REG_STATUS_CD}
#End Region

End Class
