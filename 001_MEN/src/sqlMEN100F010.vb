''' <summary>
''' Holds the query that reads every row of MTM_CB_CHK_ITM ordered by ITEM_CD, and the itm names of
''' the four columns it selects, so renaming a column means changing both.
''' </summary>
Public Class sqlMEN100F010
    '抽出項目
    Public Const itmITEM_CD As String = "ITEM_CD"
    Public Const itmITEM_NM As String = "ITEM_NM"
    Public Const itmITEM_RNM As String = "ITEM_RNM"
    Public Const itmPARENT_DIV As String = "PARENT_DIV"

    ''' <summary>
    ''' MEN100F010:チェックボックス項目マスタ情報の取得
    ''' </summary>
    Public Const sqlMtmCbChkItm As String = _
           "SELECT ITEM_CD, ITEM_NM, ITEM_RNM, PARENT_DIV " _
         & "FROM MTM_CB_CHK_ITM " _
         & "ORDER BY ITEM_CD"

End Class
