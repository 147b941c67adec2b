Namespace XSP

    ''' <summary>
    ''' （説明）手術参加医情報 (MTI_OPE_DOCTOR) のデータアクセス
    ''' </summary>
    Public Class clsMTI_OPE_DOCTOR
        Implements IDisposable

#Region "SQL"
        ''' <summary>手術参加医情報とマスタの名称 (WHERE 句は後に付ける)</summary>
        Private Const SQL_SEL_PLUS As String = "SELECT A.*, S.STAFF_NM AS DOCTOR_NM, V.OPE_DOCTOR_DIV_NM, V.OPE_DOCTOR_DIV_RNM, V.FIXED_CD AS OPE_DOCTOR_DIV_FIXED_CD FROM MTI_OPE_DOCTOR AS A LEFT JOIN XTM_STAFF AS S ON A.DOCTOR_CD = S.STAFF_CD LEFT JOIN MTM_OPE_DOCTOR_DIV AS V ON A.OPE_DOCTOR_DIV = V.OPE_DOCTOR_DIV_CD"
#End Region

#Region "取得・更新・削除"
        ''' <summary>１入退院分 (全科歴)を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelOpeDoctorHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Integer
            ' Two key values, so every department history of the admission loses its participating
            ' doctors.
            Return clsCom.execDelKey(db, "MTI_OPE_DOCTOR", pPatientNo, pHspHistoryNo)
        End Function

        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelOpeDoctorCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            ' Adds pChNo to limit the delete to one department history.
            Return clsCom.execDelKey(db, "MTI_OPE_DOCTOR", pPatientNo, pHspHistoryNo, pChNo)
        End Function

        ''' <summary>１科歴分を取得する</summary>
        ''' <returns>datMTI_OPE_DOCTOR_OneRec のリスト</returns>
        Public Function getOpeDoctorCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As ArrayList
            ' Ordering by OPE_SERIAL_NO and then OPE_DOCTOR_SERIAL_NO keeps each operation's
            ' doctors together. With operations 1 and 2 each having doctors 1 and 2, the list runs
            ' 1-1, 1-2, 2-1, 2-2.
            Return clsCom.getList(db, GetType(datMTI_OPE_DOCTOR_OneRec), "SELECT A.* FROM MTI_OPE_DOCTOR AS A" & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, A.OPE_DOCTOR_SERIAL_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>１科歴分をマスタの名称付きで DataTable で取得する</summary>
        Public Function getOpeDoctorPlusChDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable
            ' Same filter and ORDER BY as getOpeDoctorCh. The LEFT JOINs leave DOCTOR_NM and the
            ' division names as DBNull when a code has no match in XTM_STAFF or
            ' MTM_OPE_DOCTOR_DIV.
            Return clsCom.getTable(db, SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, A.OPE_DOCTOR_SERIAL_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>DataRow からレコードを作る</summary>
        Public Function getOpeDoctorRecFromDataRow(ByVal pRow As DataRow) As datMTI_OPE_DOCTOR_OneRec
            ' DirectCast throws InvalidCastException if clsCom.getRecFromDataRow returns any type
            ' other than datMTI_OPE_DOCTOR_OneRec.
            Return DirectCast(clsCom.getRecFromDataRow(GetType(datMTI_OPE_DOCTOR_OneRec), pRow), datMTI_OPE_DOCTOR_OneRec)
        End Function

        ''' <summary>
        ''' １件追加する
        ''' </summary>
        ''' <param name="pRec">レコード (dat*_OneRec、*_PLUS_OneRec) または DataRow</param>
        ''' <param name="pUpdFlg">True (省略時): 更新者・更新日時を今の利用者・日時にする。False: レコードの値のまま</param>
        ''' <returns>追加件数</returns>
        Public Function execInsOpeDoctorOneRec(ByVal db As XCM.clsDB, ByVal pRec As Object, Optional ByVal pUpdFlg As Boolean = True) As Integer
            ' A Nothing record returns 0 without touching the database.
            If pRec Is Nothing Then Return 0
            ' With pUpdFlg False, the updater fields already in the record are written unchanged.
            If pUpdFlg Then clsCom.setUpdInfo(pRec)
            ' The type passed is datMTI_OPE_DOCTOR_OneRec whatever form pRec takes.
            Return clsCom.execInsRec(db, "MTI_OPE_DOCTOR", GetType(datMTI_OPE_DOCTOR_OneRec), pRec)
        End Function
#End Region

#Region "手術ごとの取得"
        ''' <summary>１手術の参加医を番号順に取得する</summary>
        ''' <returns>datMTI_OPE_DOCTOR_OneRec のリスト</returns>
        Public Function getOpeDoctorSerial(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                                           ByVal pChNo As Integer, ByVal pOpeSerialNo As Integer) As ArrayList
            ' Narrows getOpeDoctorCh to a single operation by OPE_SERIAL_NO. No join is made, so
            ' the rows carry no master names.
            Return clsCom.getList(db, GetType(datMTI_OPE_DOCTOR_OneRec), _
                "SELECT * FROM MTI_OPE_DOCTOR WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                " AND CH_NO = @CH_NO AND OPE_SERIAL_NO = @OPE_SERIAL_NO ORDER BY OPE_DOCTOR_SERIAL_NO", _
                "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo, "@OPE_SERIAL_NO", pOpeSerialNo)
        End Function

        ''' <summary>１手術の参加医の１件を取得する</summary>
        ''' <returns>レコード (無ければ Nothing)</returns>
        Public Function getOpeDoctorOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                                           ByVal pChNo As Integer, ByVal pOpeSerialNo As Integer, _
                                           ByVal pOpeDoctorSerialNo As Integer) As datMTI_OPE_DOCTOR_OneRec
            ' All five key values are matched. When no row exists, the Nothing from
            ' clsCom.getOneRec passes through DirectCast unchanged.
            Return DirectCast(clsCom.getOneRec(db, GetType(datMTI_OPE_DOCTOR_OneRec), _
                "SELECT * FROM MTI_OPE_DOCTOR WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                " AND CH_NO = @CH_NO AND OPE_SERIAL_NO = @OPE_SERIAL_NO AND OPE_DOCTOR_SERIAL_NO = @OPE_DOCTOR_SERIAL_NO", _
                "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo, _
                "@OPE_SERIAL_NO", pOpeSerialNo, "@OPE_DOCTOR_SERIAL_NO", pOpeDoctorSerialNo), datMTI_OPE_DOCTOR_OneRec)
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' Holds no resources, so Dispose does nothing.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
