Namespace XSP

    ''' <summary>
    ''' （説明）補助項目２マスタ (MTM_ASST2_ITM) のデータアクセス
    ''' </summary>
    Public Class clsMTM_ASST2_ITM
        Implements IDisposable

#Region "取得"
        ''' <summary>補助項目２を表示順に取得する</summary>
        ''' <returns>datMTM_ASST2_ITM のリスト</returns>
        Public Function getAsst2ItmDspOrder(ByVal db As XCM.clsDB) As ArrayList
            ' DSPORDER comes first and ITEM_CD settles ties, so equal display orders still give a
            ' fixed sequence.
            Return clsCom.getList(db, GetType(datMTM_ASST2_ITM), "SELECT * FROM MTM_ASST2_ITM ORDER BY DSPORDER, ITEM_CD")
        End Function

        ''' <summary>補助項目２を表示順 (DSPORDER) をキーにして取得する</summary>
        ''' <returns>キー: 表示順 (Integer)、値: datMTM_ASST2_ITM</returns>
        Public Function getAsst2ItmSortedList(ByVal db As XCM.clsDB) As SortedList
            ' Reuses the ordered list above and keys each entry by its DSPORDER value.
            Return clsCom.getSortedList(getAsst2ItmDspOrder(db), "DSPORDER")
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
