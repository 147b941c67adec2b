Namespace XSP

    ''' <summary>
    ''' （説明）クリニカルパス情報 (MTI_PATH) のデータアクセス
    ''' </summary>
    Public Class clsMTI_PATH
        Implements IDisposable

#Region "SQL"
        ''' <summary>クリニカルパス情報とマスタの名称 (WHERE 句は後に付ける)</summary>
        Private Const SQL_SEL_PLUS As String = _
            "SELECT A.*, P.PATH_NM, S.STAFF_NM AS DOCTOR_NM" & _
            ", R1.REASON_NM AS REASON1_NM, R2.REASON_NM AS REASON2_NM, R3.REASON_NM AS REASON3_NM, R4.REASON_NM AS REASON4_NM" & _
            ", C.VARIANCE_CHK_NM, T.VARIANCE_TYPE_NM" & _
            " FROM MTI_PATH AS A LEFT JOIN MTM_PATH AS P ON A.PATH_CD = P.PATH_CD" & _
            " LEFT JOIN XTM_STAFF AS S ON A.DOCTOR_CD = S.STAFF_CD" & _
            " LEFT JOIN MTM_VARIANCE_REASON AS R1 ON A.REASON1_CD = R1.REASON_CD" & _
            " LEFT JOIN MTM_VARIANCE_REASON AS R2 ON A.REASON2_CD = R2.REASON_CD" & _
            " LEFT JOIN MTM_VARIANCE_REASON AS R3 ON A.REASON3_CD = R3.REASON_CD" & _
            " LEFT JOIN MTM_VARIANCE_REASON AS R4 ON A.REASON4_CD = R4.REASON_CD" & _
            " LEFT JOIN MTM_VARIANCE_CHK AS C ON A.CHK_CD = C.VARIANCE_CHK_CD" & _
            " LEFT JOIN MTM_VARIANCE_TYPE AS T ON A.TYPE_CD = T.VARIANCE_TYPE_CD"
#End Region

#Region "取得・更新・削除"
        ''' <summary>１入退院分 (全科歴)を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelPathHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Integer
            ' Two key values, so every department history of the admission is covered.
            Return clsCom.execDelKey(db, "MTI_PATH", pPatientNo, pHspHistoryNo)
        End Function

        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelPathCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            ' Adds pChNo to limit the delete to one department history.
            Return clsCom.execDelKey(db, "MTI_PATH", pPatientNo, pHspHistoryNo, pChNo)
        End Function

        ''' <summary>１科歴分を取得する</summary>
        ''' <returns>datMTI_PATH_OneRec のリスト</returns>
        Public Function getPathCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As ArrayList
            ' Plain table read with no master names, ordered by PATH_SERIAL_NO within the one
            ' department history.
            Return clsCom.getList(db, GetType(datMTI_PATH_OneRec), "SELECT A.* FROM MTI_PATH AS A" & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.PATH_SERIAL_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>１科歴分をマスタの名称付きで DataTable で取得する</summary>
        Public Function getPathPlusChDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable
            ' MTM_VARIANCE_REASON is joined four times under R1 to R4, one join per reason code
            ' column. Each join is a LEFT JOIN, so a blank or unknown code leaves only its own
            ' name column as DBNull while the path row and the other names still come back.
            Return clsCom.getTable(db, SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.PATH_SERIAL_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>
        ''' １件追加する
        ''' </summary>
        ''' <param name="pRec">レコード (dat*_OneRec、*_PLUS_OneRec) または DataRow</param>
        ''' <param name="pUpdFlg">True (省略時): 更新者・更新日時を今の利用者・日時にする。False: レコードの値のまま</param>
        ''' <returns>追加件数</returns>
        Public Function execInsPathOneRec(ByVal db As XCM.clsDB, ByVal pRec As Object, Optional ByVal pUpdFlg As Boolean = True) As Integer
            ' A Nothing record returns 0 without touching the database.
            If pRec Is Nothing Then Return 0
            ' With pUpdFlg False, the updater and update time already in the record are written
            ' unchanged.
            If pUpdFlg Then clsCom.setUpdInfo(pRec)
            ' The type passed is datMTI_PATH_OneRec whatever form pRec takes.
            Return clsCom.execInsRec(db, "MTI_PATH", GetType(datMTI_PATH_OneRec), pRec)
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
