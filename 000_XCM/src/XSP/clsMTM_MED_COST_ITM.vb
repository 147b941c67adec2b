Namespace XSP

    ''' <summary>
    ''' （説明）医療費項目マスタ (MTM_MED_COST_ITM) のデータアクセス
    ''' </summary>
    Public Class clsMTM_MED_COST_ITM
        Implements IDisposable

#Region "取得"
        ''' <summary>
        ''' 医療費項目をコード順に取得する
        ''' </summary>
        ''' <returns>datMTM_MED_COST_ITM のリスト</returns>
        Public Function getMedCostItmInfo(ByVal db As XCM.clsDB) As ArrayList
            ' Runs on the caller's connection, so it can take part in that connection's
            ' transaction.
            Return clsCom.getList(db, GetType(datMTM_MED_COST_ITM), "SELECT * FROM MTM_MED_COST_ITM ORDER BY MED_COST_CD")
        End Function

        ''' <summary>医療費項目をコード順に取得する (接続はこの中で開く)</summary>
        Public Function getMedCostItmInfo() As ArrayList
            ' Opens a connection only for this read and delegates to the overload above. The
            ' connection is closed when the Using block exits.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return getMedCostItmInfo(db)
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
