' Defines the names of one screen's header label controls as Friend constants; each name has the
' form lbl, then a three-digit number, then the class name. Three shared arrays group those names
' by row. The record (カルテ) row lists six: its own, keep location, receipt date, purpose, lend
' location and issue date. The summary and other1 rows list two each: their own and a receipt
' date. The case-number and total-medical-cost headers belong to no array.
Imports XCM

''' <summary>
''' The three receipt-date headers share one summary text but have distinct label names, one per
''' row. Each array element is read from its constant, so a renamed label needs a change only at
''' that constant.
''' </summary>
Public Class MEN010C010

#Region "キー項目定義"
    '#******************************START*******************************
    '= 構成 =
    '
    '【病歴基本_在庫】
    '    Y.カルテ　                 (病歴基本_在庫)
    '    Y.保場所　                 (病歴基本_在庫)
    '    Y.目的　                   (病歴基本_在庫)
    '    Y.貸場所　                 (病歴基本_在庫)
    '
    '＜手入力 & Z(A-YでSELECT）＞
    '    Z.入歴番号　               (病歴管理_入歴基本)
    '
    '*******************************END********************************

    ''' <summary>病歴番号(X)ヘッダー</summary>
    Friend Const CST_HSP_HEADER_BYOREKI_NO As String = "lbl002MEN010C010"
    ''' <summary>医療費合計(X)ヘッダー</summary>
    Friend Const CST_HSP_HEADER_TOTAL_MED_COST As String = "lbl012MEN010C010"
    ''' <summary>カルテ(X)ヘッダー</summary>
    Friend Const CST_HSP_HEADER_RECORD_MNGSTATUS1_RNM As String = "lbl017MEN010C010"
    ''' <summary>保場所(X)ヘッダー</summary>
    Friend Const CST_HSP_HEADER_KEEPLCT_RNM As String = "lbl018MEN010C010"
    ''' <summary>受領日(X)ヘッダー</summary>
    Friend Const CST_HSP_HEADER_RECORD_RECEIPT_DT As String = "lbl019MEN010C010"
    ''' <summary>目的(X)ヘッダー</summary>
    Friend Const CST_HSP_HEADER_LENDAIM_RNM As String = "lbl020MEN010C010"
    ''' <summary>貸場所(X)ヘッダー</summary>
    Friend Const CST_HSP_HEADER_LCT_RNM As String = "lbl021MEN010C010"
    ''' <summary>貸出日(X)ヘッダー</summary>
    Friend Const CST_HSP_HEADER_ISSUE_DT As String = "lbl022MEN010C010"
    ''' <summary>サマリ(X)ヘッダー</summary>
    Friend Const CST_HSP_HEADER_SUMMARY_MNGSTATUS1_RNM As String = "lbl023MEN010C010"
    ''' <summary>受領日(X)ヘッダー</summary>
    Friend Const CST_HSP_HEADER_SUMMARY_RECEIPT_DT As String = "lbl024MEN010C010"
    ''' <summary>他１(X)ヘッダー</summary>
    Friend Const CST_HSP_HEADER_OTHER1_MNGSTATUS1_RNM As String = "lbl025MEN010C010"
    ''' <summary>受領日(X)ヘッダー</summary>
    Friend Const CST_HSP_HEADER_OTHER1_RECEIPT_DT As String = "lbl026MEN010C010"

    '*カルテ行の表示用カラム配列
    Friend Shared CST_HSP_HEADER_RECORD() As String = _
    {CST_HSP_HEADER_RECORD_MNGSTATUS1_RNM, _
     CST_HSP_HEADER_KEEPLCT_RNM, _
     CST_HSP_HEADER_RECORD_RECEIPT_DT, _
     CST_HSP_HEADER_LENDAIM_RNM, _
     CST_HSP_HEADER_LCT_RNM, _
     CST_HSP_HEADER_ISSUE_DT _
    }

    '*サマリ行の表示用カラム配列
    Friend Shared CST_HSP_HEADER_SUMMARY() As String = _
    {CST_HSP_HEADER_SUMMARY_MNGSTATUS1_RNM, _
     CST_HSP_HEADER_SUMMARY_RECEIPT_DT _
    }

    '*他１行の表示用カラム配列
    Friend Shared CST_HSP_HEADER_OTHER1() As String = _
    {CST_HSP_HEADER_OTHER1_MNGSTATUS1_RNM, _
     CST_HSP_HEADER_OTHER1_RECEIPT_DT _
    }
#End Region

End Class
