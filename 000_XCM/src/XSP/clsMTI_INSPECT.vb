Namespace XSP

    ''' <summary>
    ''' （説明）監査情報 (MTI_INSPECT) のデータアクセス
    ''' </summary>
    Public Class clsMTI_INSPECT
        Implements IDisposable

#Region "取得・更新・削除"
        ''' <summary>１入退院分 (全科歴)を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelInspectHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Integer
            ' Keying on patient and stay alone removes the audit rows of every department history
            ' in that stay.
            Return clsCom.execDelKey(db, "MTI_INSPECT", pPatientNo, pHspHistoryNo)
        End Function

        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelInspectOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            ' The third key narrows the delete to one department history.
            Return clsCom.execDelKey(db, "MTI_INSPECT", pPatientNo, pHspHistoryNo, pChNo)
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' The empty Dispose exists for Using blocks.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
