Namespace XSP

    ''' <summary>
    ''' （説明）診療担当医情報 (MTI_DOCTOR) のデータアクセス
    ''' </summary>
    Public Class clsMTI_DOCTOR
        Implements IDisposable

#Region "SQL"
        ''' <summary>診療担当医情報とマスタの名称 (WHERE 句は後に付ける)</summary>
        Private Const SQL_SEL_PLUS As String = "SELECT A.*, S.STAFF_NM AS DOCTOR_NM, V.DOCTOR_DIV_NM FROM MTI_DOCTOR AS A LEFT JOIN XTM_STAFF AS S ON A.DOCTOR_CD = S.STAFF_CD LEFT JOIN MTM_DOCTOR_DIV AS V ON A.DOCTOR_DIV = V.DOCTOR_DIV_CD"
#End Region

#Region "取得・更新・削除"
        ''' <summary>１入退院分 (全科歴)を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelDoctorHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Integer
            ' Only the patient number and hospitalization history number are passed as keys, so
            ' every department-history row under that stay is deleted together; execDelDoctorCh
            ' adds the third key to narrow this.
            Return clsCom.execDelKey(db, "MTI_DOCTOR", pPatientNo, pHspHistoryNo)
        End Function

        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelDoctorCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            ' Adding the department-history number as a third key limits the delete to one
            ' department history within the stay.
            Return clsCom.execDelKey(db, "MTI_DOCTOR", pPatientNo, pHspHistoryNo, pChNo)
        End Function

        ''' <summary>１科歴分を取得する</summary>
        ''' <returns>datMTI_DOCTOR_OneRec のリスト</returns>
        Public Function getDoctorCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As ArrayList
            ' Within the fixed three keys, rows come back ordered by DOCTOR_SERIAL_NO, so callers
            ' see the doctors in the order they were numbered.
            Return clsCom.getList(db, GetType(datMTI_DOCTOR_OneRec), "SELECT A.* FROM MTI_DOCTOR AS A" & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.DOCTOR_SERIAL_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>１科歴分をマスタの名称付きで DataTable で取得する</summary>
        Public Function getDoctorPlusChDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable
            ' Same WHERE and ORDER BY as getDoctorCh, but run on SQL_SEL_PLUS. Its joins are LEFT
            ' JOINs, so a doctor row whose code has no staff or division master entry still
            ' appears, with null name columns.
            Return clsCom.getTable(db, SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.DOCTOR_SERIAL_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>
        ''' １件追加する
        ''' </summary>
        ''' <param name="pRec">レコード (dat*_OneRec、*_PLUS_OneRec) または DataRow</param>
        ''' <param name="pUpdFlg">True (省略時): 更新者・更新日時を今の利用者・日時にする。False: レコードの値のまま</param>
        ''' <returns>追加件数</returns>
        Public Function execInsDoctorOneRec(ByVal db As XCM.clsDB, ByVal pRec As Object, Optional ByVal pUpdFlg As Boolean = True) As Integer
            ' A missing record inserts nothing and reports 0 instead of failing.
            If pRec Is Nothing Then Return 0
            ' The stamp is applied before the insert so that it is the value written. With pUpdFlg
            ' False, the updater and time already in pRec are kept.
            If pUpdFlg Then clsCom.setUpdInfo(pRec)
            ' The column set is described by datMTI_DOCTOR_OneRec, whatever type pRec actually is.
            Return clsCom.execInsRec(db, "MTI_DOCTOR", GetType(datMTI_DOCTOR_OneRec), pRec)
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' There is nothing to release; the empty Dispose lets callers wrap the class in a Using
        ''' block.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
