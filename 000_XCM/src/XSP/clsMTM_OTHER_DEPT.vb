Namespace XSP

    ''' <summary>
    ''' （説明）他科マスタ (MTM_OTHER_DEPT) のデータアクセス
    ''' </summary>
    Public Class clsMTM_OTHER_DEPT
        Implements IDisposable

#Region "取得"
        ''' <summary>他科をコード順に取得する</summary>
        ''' <returns>datMTM_OTHER_DEPT_INFO のリスト</returns>
        Public Function getMstOtherDept() As ArrayList
            ' Opens its own connection and returns the departments ordered by OTHER_DEPT_CD.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return clsCom.getList(db, GetType(datMTM_OTHER_DEPT_INFO), "SELECT * FROM MTM_OTHER_DEPT ORDER BY OTHER_DEPT_CD")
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
