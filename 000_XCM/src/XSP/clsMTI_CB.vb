Namespace XSP

    ''' <summary>
    ''' （説明）分娩情報 (MTI_CB) のデータアクセス
    ''' </summary>
    Public Class clsMTI_CB
        Implements IDisposable

#Region "削除"
        ''' <summary>１入退院分 (全科歴) を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelCbHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Integer
            Return clsCom.execDelKey(db, "MTI_CB", pPatientNo, pHspHistoryNo)
        End Function
        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelCbOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            Return clsCom.execDelKey(db, "MTI_CB", pPatientNo, pHspHistoryNo, pChNo)
        End Function
#End Region

#Region "破棄"
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
