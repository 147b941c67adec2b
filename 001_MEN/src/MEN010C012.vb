Option Explicit On

''' <summary>
'''フォーム初期化コントロール。
''' </summary>
Public Class MEN010C012

#Region "定数宣言"

    ''' <summary>
    '''コントロール名　科歴番号
    ''' </summary>
    Friend Const CST_CH_HEADER_HISTORY_NO As String = "lbl001MEN010C012"

    ''' <summary>
    '''コントロール名　病歴番号
    ''' </summary>
    Friend Const CST_CH_HEADER_BYOREKI_NO As String = "lbl002MEN010C012"

    ''' <summary>
    '''コントロール名　医療費合計
    ''' </summary>
    Friend Const CST_CH_HEADER_TOTAL_MED_COST As String = "lbl012MEN010C012"

    ''' <summary>
    '''コントロール名　入
    ''' </summary>
    Friend Const CST_CH_HEADER_HSP_FLG As String = "lbl013MEN010C012"

    ''' <summary>
    '''コントロール名　病名
    ''' </summary>
    Friend Const CST_CH_HEADER_DISEASE_COUNT As String = "lbl016MEN010C012"

    ''' <summary>
    '''コントロール名　ｶﾞﾝ
    ''' </summary>
    Friend Const CST_CH_HEADER_CANCER As String = "lbl017MEN010C012"

    ''' <summary>
    '''コントロール名　カルテ
    ''' </summary>
    Friend Const CST_CH_HEADER_RECORD_MNGSTATUS1_RNM As String = "lbl021MEN010C012"

    ''' <summary>
    '''コントロール名　保場所
    ''' </summary>
    Friend Const CST_CH_HEADER_KEEPLCT_RNM As String = "lbl022MEN010C012"

    ''' <summary>
    '''コントロール名　受領日
    ''' </summary>
    Friend Const CST_CH_HEADER_RECORD_RECEIPT_DT As String = "lbl023MEN010C012"

    ''' <summary>
    '''コントロール名　目的
    ''' </summary>
    Friend Const CST_CH_HEADER_LENDAIM_RNM As String = "lbl024MEN010C012"

    ''' <summary>
    '''コントロール名　貸場所
    ''' </summary>
    Friend Const CST_CH_HEADER_LCT_RNM As String = "lbl025MEN010C012"

    ''' <summary>
    '''コントロール名　貸出日
    ''' </summary>
    Friend Const CST_CH_HEADER_ISSUE_DT As String = "lbl026MEN010C012"

    ''' <summary>
    '''コントロール名　ｻﾏﾘ
    ''' </summary>
    Friend Const CST_CH_HEADER_SUMMARY_MNGSTATUS1_RNM As String = "lbl027MEN010C012"

    ''' <summary>
    '''コントロール名　ｻﾏﾘ受領日
    ''' </summary>
    Friend Const CST_CH_HEADER_SUMMARY_RECEIPT_DT As String = "lbl028MEN010C012"

    ''' <summary>
    '''コントロール名　他１
    ''' </summary>
    Friend Const CST_CH_HEADER_OTHER1_MNGSTATUS1_RNM As String = "lbl029MEN010C012"

    ''' <summary>
    '''コントロール名　他１受領日
    ''' </summary>
    Friend Const CST_CH_HEADER_OTHER1_RECEIPT_DT As String = "lbl030MEN010C012"

#End Region

#Region "レコード関連定数宣言"

    ''' <summary>
    '''カルテレコードで表示する列名用の配列定数。
    ''' </summary>
    Friend Shared CST_CH_HEADER_RECORD As String() = {CST_CH_HEADER_RECORD_MNGSTATUS1_RNM,
                                                      CST_CH_HEADER_KEEPLCT_RNM,
                                                      CST_CH_HEADER_RECORD_RECEIPT_DT,
                                                      CST_CH_HEADER_LENDAIM_RNM,
                                                      CST_CH_HEADER_LCT_RNM,
                                                      CST_CH_HEADER_ISSUE_DT}

    ''' <summary>
    '''サマリレコードで表示する列名用の配列定数。
    ''' </summary>
    Friend Shared CST_CH_HEADER_SUMMARY As String() = {CST_CH_HEADER_SUMMARY_MNGSTATUS1_RNM,
                                                        CST_CH_HEADER_SUMMARY_RECEIPT_DT}

    ''' <summary>
    '''その他１レコードで表示する列名用の配列定数。
    ''' </summary>
    Friend Shared CST_CH_HEADER_OTHER1 As String() = {CST_CH_HEADER_OTHER1_MNGSTATUS1_RNM,
                                                      CST_CH_HEADER_OTHER1_RECEIPT_DT}

#End Region

End Class
