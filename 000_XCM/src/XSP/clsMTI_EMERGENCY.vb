Namespace XSP

    ''' <summary>
    ''' （説明）救命救急情報 (MTI_EMERGENCY) のデータアクセス
    ''' </summary>
    Public Class clsMTI_EMERGENCY
        Implements IDisposable

#Region "SQL"
        ''' <summary>救命救急情報とマスタの名称 (WHERE 句は後に付ける)</summary>
        Private Const SQL_SEL_PLUS As String = _
            "SELECT A.*, V.SEVERE_DIV_NM, I.IN_METHOD_NM, O.OUT_METHOD_NM" & _
            " FROM MTI_EMERGENCY AS A LEFT JOIN MTM_EMERGENCY_SEVERE_DIV AS V ON A.SEVERE_CD = V.SEVERE_DIV_CD" & _
            " LEFT JOIN MTM_EMERGENCY_IN_METHOD AS I ON A.IN_METHOD_CD = I.IN_METHOD_CD" & _
            " LEFT JOIN MTM_EMERGENCY_OUT_METHOD AS O ON A.OUT_METHOD_CD = O.OUT_METHOD_CD"
#End Region

#Region "取得・更新・削除"
        ''' <summary>１入退院分 (全科歴)を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelEmergencyHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Integer
            ' Only the patient number and stay number are keys, so every department history of
            ' that stay is removed together.
            Return clsCom.execDelKey(db, "MTI_EMERGENCY", pPatientNo, pHspHistoryNo)
        End Function

        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelEmergencyCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            ' The department-history number is added as a third key, so only that one department
            ' history is deleted.
            Return clsCom.execDelKey(db, "MTI_EMERGENCY", pPatientNo, pHspHistoryNo, pChNo)
        End Function

        ''' <summary>１科歴分を取得する</summary>
        ''' <returns>datMTI_EMERGENCY_OneRec のリスト</returns>
        Public Function getEmergencyCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As ArrayList
            ' Rows are ordered by EMERGENCY_SERIAL_NO within the fixed keys, matching the
            ' numbering that getMaxSerialNoCh reads.
            Return clsCom.getList(db, GetType(datMTI_EMERGENCY_OneRec), "SELECT A.* FROM MTI_EMERGENCY AS A" & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.EMERGENCY_SERIAL_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>１科歴分をマスタの名称付きで DataTable で取得する</summary>
        Public Function getEmergencyPlusChDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable
            ' Severity, admission method and discharge method names are all left-joined, so a row
            ' with an unmatched code still returns, with that name null.
            Return clsCom.getTable(db, SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.EMERGENCY_SERIAL_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>１科歴分をマスタの名称付きで DataTable で取得する (接続はこの中で開く)</summary>
        Public Function getEmergencyPlusChDa(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable
            ' This overload opens its own connection, delegates to the db overload, and closes the
            ' connection after the DataTable is returned.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return getEmergencyPlusChDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        End Function

        ''' <summary>１科歴分の通番の最大値を取得する (無ければ 0)</summary>
        Public Function getMaxSerialNoCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            ' The maximum is taken over one department history only, and gaps are not filled:
            ' stored serials 1, 2 and 5 give 5. No rows gives 0.
            Return clsCom.getMaxNo(db, "SELECT MAX(EMERGENCY_SERIAL_NO) AS MAX_NO FROM MTI_EMERGENCY AS A WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>
        ''' １件追加する
        ''' </summary>
        ''' <param name="pRec">レコード (dat*_OneRec、*_PLUS_OneRec) または DataRow</param>
        ''' <param name="pUpdFlg">True (省略時): 更新者・更新日時を今の利用者・日時にする。False: レコードの値のまま</param>
        ''' <returns>追加件数</returns>
        Public Function execInsEmergencyOneRec(ByVal db As XCM.clsDB, ByVal pRec As Object, Optional ByVal pUpdFlg As Boolean = True) As Integer
            ' A null record inserts nothing and returns 0.
            If pRec Is Nothing Then Return 0
            ' The updater and time are stamped before the insert. Pass False to keep the values
            ' the record already holds, for example when copying rows.
            If pUpdFlg Then clsCom.setUpdInfo(pRec)
            ' The columns inserted are described by datMTI_EMERGENCY_OneRec even when pRec is a
            ' DataRow or PLUS record.
            Return clsCom.execInsRec(db, "MTI_EMERGENCY", GetType(datMTI_EMERGENCY_OneRec), pRec)
        End Function
#End Region

#Region "存在確認"
        ''' <summary>
        ''' 入室日・退室日・重症度が同じ救命救急情報が１科歴にあるか
        ''' </summary>
        ''' <returns>True: ある</returns>
        Public Function isExistKeyFromWard(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                                           ByVal pChNo As Integer, ByVal pEnteringDt As Date, ByVal pLeavingDt As Date, _
                                           ByVal pSevereCd As String) As Boolean
            ' COUNT(*) is aliased MAX_NO so that the max-number helper can read it as an integer.
            ' Any count above zero means a matching row exists. All six values must match exactly,
            ' including both dates.
            Return clsCom.getMaxNo(db, _
                "SELECT COUNT(*) AS MAX_NO FROM MTI_EMERGENCY WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                " AND CH_NO = @CH_NO AND ENTERING_DT = @ENTERING_DT AND LEAVING_DT = @LEAVING_DT AND SEVERE_CD = @SEVERE_CD", _
                "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo, _
                "@ENTERING_DT", pEnteringDt, "@LEAVING_DT", pLeavingDt, "@SEVERE_CD", pSevereCd) > 0
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' There is nothing to release; the empty Dispose only allows Using blocks.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
