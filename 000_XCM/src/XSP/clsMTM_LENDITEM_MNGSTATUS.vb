Namespace XSP

    ''' <summary>
    ''' （説明）貸出物の管理状況マスタ (MTM_LENDITEM_MNGSTATUS) のデータアクセス
    ''' </summary>
    Public Class clsMTM_LENDITEM_MNGSTATUS
        Implements IDisposable

#Region "取得"
        ''' <summary>管理状況を貸出物・管理状況コード順に DataTable で取得する</summary>
        Public Function getAll() As DataTable
            ' Opens its own connection. Rows come grouped by item, then by status code, which
            ' suits filtering per item.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return clsCom.getTable(db, "SELECT * FROM MTM_LENDITEM_MNGSTATUS ORDER BY LENDITEM_CD, MNGSTATUS_CD")
            End Using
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
