Namespace XSP

    ''' <summary>
    ''' （説明）貸出物マスタ (MTM_LENDITEM) のデータアクセス
    ''' </summary>
    Public Class clsMTM_LENDITEM
        Implements IDisposable

#Region "取得"
        ''' <summary>
        ''' 貸出物マスタを全件、コード順に取得する
        ''' </summary>
        ''' <returns>datMTM_LENDITEM のリスト</returns>
        Public Function getAll() As ArrayList
            ' Opens its own connection and returns every item in LENDITEM_CD order.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return clsCom.getList(db, GetType(datMTM_LENDITEM), "SELECT * FROM MTM_LENDITEM ORDER BY LENDITEM_CD")
            End Using
        End Function

        ''' <summary>
        ''' 貸出物マスタのリストから、コード (数値) が一致する貸出物を取り出す
        ''' </summary>
        ''' <param name="pLendItemMst">datMTM_LENDITEM のリスト</param>
        ''' <param name="pLendItem">貸出物 (clsConst.Enum_Lenditem の値)</param>
        ''' <returns>貸出物 (無ければ Nothing)</returns>
        Public Function getLendItem_Rec(ByVal pLendItemMst As ArrayList, ByVal pLendItem As Integer) As datMTM_LENDITEM
            ' A Nothing list yields Nothing rather than an exception.
            If pLendItemMst Is Nothing Then Return Nothing
            ' Each element is cast to datMTM_LENDITEM, so the list must hold only that type.
            For Each rec As datMTM_LENDITEM In pLendItemMst
                Dim cd As Integer
                ' Codes are stored as strings and compared as numbers, so "001" matches 1. Codes
                ' that are not numeric are passed over. The first match in list order wins.
                If Integer.TryParse(rec.LENDITEM_CD, cd) AndAlso cd = pLendItem Then Return rec
            Next
            ' No match and an empty list both end here.
            Return Nothing
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' Holds no resources.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
