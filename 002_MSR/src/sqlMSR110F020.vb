''' <summary>
''' Holds a query that lists MTM_ASST2_ITM items with a non-empty ITEM_NM, sorted by DSPORDER then
''' ITEM_CD, and the names of columns that query returns.
''' </summary>
Public NotInheritable Class sqlMSR110F020

	''' <summary>
	''' Each itm constant must stay equal to a column name in the select list of sqlSel_Asst2ITM.
	''' </summary>
	Public Const itmSPT_FIELD_NM As String = "SPT_FIELD_NM"
	Public Const itmITEM_TYPE As String = "ITEM_TYPE"
    Public Const itmITEM_CD As String = "ITEM_CD"
    Public Const itmITEM_RNM As String = "ITEM_RNM"

    '2018/10/18 TM_編集承認対応 BEGIN
    Public Const sqlSel_Asst2ITM As String =
       " SELECT   ITEM_CD" _
     & "  ,ITEM_NM" _
     & "  ,ITEM_RNM" _
     & "  ,ITEM_TYPE" _
     & "  ,SPT_FIELD_NM" _
     & " FROM MTM_ASST2_ITM" _
     & " WHERE ITEM_NM<> ''" _
     & " ORDER BY" _
     & "   DSPORDER" _
     & "  ,ITEM_CD"
    '2018/10/18 TM_編集承認対応 END
End Class
