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
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return clsCom.getList(db, GetType(datMTM_LENDITEM), "SELECT * FROM MTM_LENDITEM ORDER BY LENDITEM_CD")
            End Using
        End Function
#End Region

#Region "破棄"
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
