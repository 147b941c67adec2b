Namespace XSP

    ''' <summary>
    ''' （説明）医療費明細情報 (MTI_MED_COST_DETAILS) のデータアクセス
    ''' </summary>
    Public Class clsMTI_MED_COST_DETAILS
        Implements IDisposable

#Region "削除"
        ''' <summary>１患者分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelMedCostDetailsPatient(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As Integer
            Return clsCom.execDelKey(db, "MTI_MED_COST_DETAILS", pPatientNo)
        End Function
#End Region

#Region "破棄"
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
