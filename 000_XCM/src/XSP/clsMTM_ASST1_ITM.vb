Namespace XSP

    ''' <summary>
    ''' （説明）補助項目１マスタ (MTM_ASST1_ITM) のデータアクセス
    ''' </summary>
    Public Class clsMTM_ASST1_ITM
        Implements IDisposable

#Region "取得"
        ''' <summary>補助項目１を項目番号 (ITEM_CD の数値) をキーにして取得する</summary>
        ''' <returns>キー: 項目番号 (Integer)、値: datMTM_ASST1_ITM</returns>
        Public Function getAsst1ItmSortedList(ByVal db As XCM.clsDB) As SortedList
            Return clsCom.getSortedList(clsCom.getList(db, GetType(datMTM_ASST1_ITM), "SELECT * FROM MTM_ASST1_ITM ORDER BY ITEM_CD"), "ITEM_CD")
        End Function
#End Region

#Region "破棄"
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
