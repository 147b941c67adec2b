Namespace XSP

    ''' <summary>
    ''' （説明）検査情報 (MTI_TEST) のデータアクセス
    ''' </summary>
    Public Class clsMTI_TEST
        Implements IDisposable

#Region "削除"
        ''' <summary>１入退院分 (全科歴) を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelTestHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Integer
            Return clsCom.execDelKey(db, "MTI_TEST", pPatientNo, pHspHistoryNo)
        End Function
        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelTestCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            Return clsCom.execDelKey(db, "MTI_TEST", pPatientNo, pHspHistoryNo, pChNo)
        End Function
#End Region

#Region "破棄"
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
