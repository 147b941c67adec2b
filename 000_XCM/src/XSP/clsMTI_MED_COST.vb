Namespace XSP

    ''' <summary>
    ''' （説明）医療費情報 (MTI_MED_COST) のデータアクセス
    ''' </summary>
    Public Class clsMTI_MED_COST
        Implements IDisposable

#Region "削除"
        ''' <summary>１入退院分 (全科歴) を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelMedCostHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Integer
            ' Passes only the patient number and admission history number as key values, one fewer
            ' than execDelMedCostOneRec, so the delete is not narrowed to a single department
            ' history.
            Return clsCom.execDelKey(db, "MTI_MED_COST", pPatientNo, pHspHistoryNo)
        End Function
        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelMedCostOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            ' Adds pChNo as a third key value; a pChNo of 0 targets the admission-level row rather
            ' than a department history.
            Return clsCom.execDelKey(db, "MTI_MED_COST", pPatientNo, pHspHistoryNo, pChNo)
        End Function
#End Region

#Region "取得・追加"
        ''' <summary>
        ''' １入退院分の医療費情報 (入院単位 CH_NO=0 と各科歴) を科歴番号順に取得する
        ''' </summary>
        ''' <returns>datMTI_MED_COST_OneRec のリスト</returns>
        Public Function getMedCostHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, _
                                      ByVal pHspHistoryNo As Integer) As ArrayList
            ' Rows are sorted by CH_NO. For an admission with rows 0, 1 and 2, the admission-level
            ' row 0 is the first element of the list and the department histories follow in number
            ' order.
            Return clsCom.getList(db, GetType(datMTI_MED_COST_OneRec), _
                "SELECT * FROM MTI_MED_COST WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO ORDER BY CH_NO", _
                "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo)
        End Function

        ''' <summary>
        ''' 医療費情報を１件追加する (Nothing なら何もしない。更新者・更新日時は今の利用者・日時にする)
        ''' </summary>
        ''' <returns>追加件数</returns>
        Public Function execInsMedCostOneRec(ByVal db As XCM.clsDB, ByVal pRec As datMTI_MED_COST_OneRec) As Integer
            ' A Nothing record returns 0 without touching the database, so callers that add up
            ' insert counts get no exception for a missing record.
            If pRec Is Nothing Then Return 0
            ' Unlike the other insert methods in these classes, this one has no flag to keep the
            ' record's own updater fields. Stamping runs before execInsRec so the stamped values
            ' are the ones written.
            clsCom.setUpdInfo(pRec)
            Return clsCom.execInsRec(db, "MTI_MED_COST", GetType(datMTI_MED_COST_OneRec), pRec)
        End Function
#End Region

#Region "１件の取得"
        ''' <summary>１科歴 (CH_NO=0 は入院単位) の医療費情報を取得する</summary>
        ''' <returns>レコード (無ければ Nothing)</returns>
        Public Function getMedCostOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                                         ByVal pChNo As Integer) As datMTI_MED_COST_OneRec
            ' DirectCast passes Nothing through unchanged, which is how the not-found case reaches
            ' the caller. Any other type coming back from getOneRec would throw
            ' InvalidCastException.
            Return DirectCast(clsCom.getOneRec(db, GetType(datMTI_MED_COST_OneRec), _
                "SELECT * FROM MTI_MED_COST WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO", _
                "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo), datMTI_MED_COST_OneRec)
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' Holds no resources, so Dispose does nothing. The clsDB passed to each method stays with
        ''' the caller to close.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
