' Supplies the column names, parameter names and SELECT texts for reading the hospital item
' master, the value list of one item, and the extract item master of one large group. The
' filtering queries build @ITEM_CD and @L_GRP_CD into their text, so callers bind those names;
' rows come ordered by DSPORDER then code, or by M_GRP_CD.
Option Explicit On
Option Strict On

''' <summary>
''' sqlSelHspItm also returns ITEM_RNM, which has no column constant here.
''' </summary>
Public Class sqlMEN020F010
    ''' <summary>項目コード(ITEM_CD)</summary>
    Public Const itmITEM_CD As String = "ITEM_CD"
    ''' <summary>項目名称(ITEM_NM)</summary>
    Public Const itmITEM_NM As String = "ITEM_NM"
    ''' <summary>大グループコード(L_GRP_CD)</summary>
    Public Const itmL_GRP_CD As String = "L_GRP_CD"
    ''' <summary>(@ITEM_CD)</summary>
    Public Const prmITEM_CD As String = "@ITEM_CD"
    ''' <summary>(@L_GRP_CD)</summary>
    Public Const prmL_GRP_CD As String = "@L_GRP_CD"

    ''' <summary>項目マスタ</summary>
    Public Const sqlSelHspItm As String = _
                    "SELECT ITEM_CD, ITEM_NM, ITEM_RNM " _
                    & "FROM MTM_HSP_ITM " _
                    & "ORDER BY DSPORDER, ITEM_CD"
    ''' <summary>値マスタ</summary>
    Public Const sqlSelHspItmCnt As String = _
                    "SELECT CNT_CD, CNT_NM " _
                    & "FROM MTM_HSP_ITM_CNT " _
                    & "WHERE ITEM_CD = " & prmITEM_CD & " " _
                    & "ORDER BY DSPORDER, CNT_CD"
    ''' <summary>抽出項目マスタ</summary>
    Public Const sqlSelExtractItmMst As String = _
                    "SELECT L_GRP_CD, M_GRP_CD, CONTENT, CONTENT_RNM, INPUTCONDITION, TABLE_CD, TABLE_NM, FIELD_CD, FIELD_NM, EXTRACT_OBJECT " _
                    & "FROM MTM_EXTRACT_ITM " _
                    & "WHERE L_GRP_CD = " & prmL_GRP_CD & " " _
                    & "ORDER BY M_GRP_CD"

End Class
