Namespace XSP

    ''' <summary>
    ''' （説明）貸出情報 (MTI_LEND) のデータアクセス
    ''' </summary>
    Public Class clsMTI_LEND
        Implements IDisposable

#Region "削除"
        ''' <summary>１入退院分 (全科歴) を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelLendHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Integer
            ' With patient and stay as keys, all lending rows of the stay are removed, including
            ' the department-history-0 rows used for the admission unit.
            Return clsCom.execDelKey(db, "MTI_LEND", pPatientNo, pHspHistoryNo)
        End Function
        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelLendCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            ' The third key restricts the delete to one department history.
            Return clsCom.execDelKey(db, "MTI_LEND", pPatientNo, pHspHistoryNo, pChNo)
        End Function
#End Region

#Region "貸出の取得・追加"
        ''' <summary>１科歴 (科歴 0 は入院単位) の貸出を通番順に取得する</summary>
        ''' <returns>datMTI_LEND のリスト</returns>
        Public Function getDataFromChKey(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                                         ByVal pChNo As Integer) As ArrayList
            ' pChNo 0 selects the admission-level lending for the stay. Rows are ordered by
            ' LENDSERIAL_NO.
            Return clsCom.getList(db, GetType(datMTI_LEND), _
                "SELECT * FROM MTI_LEND WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO" & _
                " ORDER BY LENDSERIAL_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>貸出を１件追加する</summary>
        ''' <returns>追加件数</returns>
        Public Function addLend(ByVal db As XCM.clsDB, ByVal pRec As datMTI_LEND) As Integer
            ' A null record adds nothing and returns 0. No updater stamp is applied here.
            If pRec Is Nothing Then Return 0
            Return clsCom.execInsRec(db, "MTI_LEND", GetType(datMTI_LEND), pRec)
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' There is nothing to release.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
