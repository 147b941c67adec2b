Namespace XSP

    ''' <summary>
    ''' （説明）分娩情報 (MTI_CB) のデータアクセス
    ''' </summary>
    Public Class clsMTI_CB
        Implements IDisposable

#Region "取得・更新・削除"
        ''' <summary>１入退院分 (全科歴)を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelCbHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Integer
            ' The keys go in PATIENT_NO, HSP_HISTORY_NO, CH_NO order. Only the first two are
            ' passed here, so the delete covers every department history under the admission.
            Return clsCom.execDelKey(db, "MTI_CB", pPatientNo, pHspHistoryNo)
        End Function

        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelCbOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            ' All three keys are passed, so the delete is limited to the rows of this one CH_NO
            ' within the admission.
            Return clsCom.execDelKey(db, "MTI_CB", pPatientNo, pHspHistoryNo, pChNo)
        End Function

        ''' <summary>１患者分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelCbPatient(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As Integer
            ' Only the patient number is passed, so all of the patient's admissions and department
            ' histories are removed in one call.
            Return clsCom.execDelKey(db, "MTI_CB", pPatientNo)
        End Function

        ''' <summary>１科歴分の１件を取得する</summary>
        ''' <returns>レコード (無ければ Nothing)</returns>
        Public Function getCbOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As datMTI_CB_OneRec
            ' The keys are bound as parameters, not joined into the SQL text. When no row matches,
            ' Nothing comes back through the cast.
            Return DirectCast(clsCom.getOneRec(db, GetType(datMTI_CB_OneRec), "SELECT A.* FROM MTI_CB AS A" & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo), datMTI_CB_OneRec)
        End Function

        ''' <summary>１科歴分を DataTable で取得する</summary>
        Public Function getCbOneRecDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable
            ' Uses the same filter as getCbOneRec but keeps the result as a DataTable. Its rows
            ' can be handed to execInsCbOneRec, which also accepts a DataRow.
            Return clsCom.getTable(db, "SELECT A.* FROM MTI_CB AS A" & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & " ORDER BY A.HSP_HISTORY_NO, A.CH_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>１入退院分を取得する (接続はこの中で開く)</summary>
        ''' <returns>datMTI_CB_OneRec のリスト</returns>
        Public Function getCbHsp(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As ArrayList
            ' This overload opens its own connection. The list is built inside the Using block, so
            ' the connection is disposed after the query, even if the query throws.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return clsCom.getList(db, GetType(datMTI_CB_OneRec), "SELECT A.* FROM MTI_CB AS A" & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & " ORDER BY A.HSP_HISTORY_NO, A.CH_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo)
            End Using
        End Function

        ''' <summary>
        ''' １件追加する
        ''' </summary>
        ''' <param name="pRec">レコード (dat*_OneRec、*_PLUS_OneRec) または DataRow</param>
        ''' <param name="pUpdFlg">True (省略時): 更新者・更新日時を今の利用者・日時にする。False: レコードの値のまま</param>
        ''' <returns>追加件数</returns>
        Public Function execInsCbOneRec(ByVal db As XCM.clsDB, ByVal pRec As Object, Optional ByVal pUpdFlg As Boolean = True) As Integer
            ' A Nothing record counts as nothing to insert and returns 0, so a caller need not
            ' test for Nothing first.
            If pRec Is Nothing Then Return 0
            ' The stamp is applied before the insert so the stored row carries the current user
            ' and time. Passing False keeps the values already in pRec.
            If pUpdFlg Then clsCom.setUpdInfo(pRec)
            Return clsCom.execInsRec(db, "MTI_CB", GetType(datMTI_CB_OneRec), pRec)
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' The class has no fields, so there is nothing to release. Dispose only lets callers wrap
        ''' the object in a Using block.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
