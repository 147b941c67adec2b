Namespace XSP

    ''' <summary>
    ''' （説明）病棟情報 (MTI_WARD) のデータアクセス
    ''' </summary>
    Public Class clsMTI_WARD
        Implements IDisposable

#Region "削除"
        ''' <summary>１入退院分 (全科歴) を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelWardHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Integer
            ' Deletes every MTI_WARD row for the patient and admission, across all department
            ' histories, by passing the table name and both key values to clsCom.execDelKey. The
            ' connection comes from the caller, so any transaction around the delete is the
            ' caller's to open and commit.
            Return clsCom.execDelKey(db, "MTI_WARD", pPatientNo, pHspHistoryNo)
        End Function
        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelWardCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            ' Adds the department history number as a third key, so only that history's rows go.
            ' Rows from other histories of the same admission stay.
            Return clsCom.execDelKey(db, "MTI_WARD", pPatientNo, pHspHistoryNo, pChNo)
        End Function
#End Region

#Region "取得"
        ''' <summary>
        ''' １入退院分の病棟移動 (病棟グループ付き) を開始日順に取得する
        ''' </summary>
        ''' <returns>WARD_GRP_CD, WARD_GRP_NM, WARD_GRP_FIXED_CD, WARD_GRP_DSPORDER と MTI_WARD の列</returns>
        Public Function getWardPlusHspDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String, _
                                         ByVal pHspHistoryNo As Integer) As DataTable
            ' The LEFT JOINs keep a ward row even when its WARD_CD has no master entry or its ward
            ' has no group; the joined names then come back as DBNull. Rows are ordered by start
            ' date first. CH_NO and WARD_SERIAL_NO only break ties, so moves from different
            ' department histories interleave by date.
            Return clsCom.getTable(db, _
                "SELECT A.*, B.WARD_NM, B.WARD_RNM, B.WARD_GRP_CD, C.WARD_GRP_NM" & _
                ", C.FIXED_CD AS WARD_GRP_FIXED_CD, C.DSPORDER AS WARD_GRP_DSPORDER" & _
                " FROM MTI_WARD AS A" & _
                " LEFT JOIN MTM_WARD AS B ON A.WARD_CD = B.WARD_CD" & _
                " LEFT JOIN MTM_WARD_GRP AS C ON B.WARD_GRP_CD = C.WARD_GRP_CD" & _
                " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & _
                " ORDER BY A.WARD_START_DT, A.CH_NO, A.WARD_SERIAL_NO", _
                "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo)
        End Function
#End Region

#Region "科歴単位の取得・追加"
        ''' <summary>１科歴分の病棟情報を通番順に取得する</summary>
        ''' <returns>datMTI_WARD_OneRec のリスト</returns>
        Public Function getWardCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                                  ByVal pChNo As Integer) As ArrayList
            ' Each row is mapped into a datMTM_WARD_OneRec, in serial number order within the one
            ' department history.
            Return clsCom.getList(db, GetType(datMTI_WARD_OneRec), _
                "SELECT * FROM MTI_WARD WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO" & _
                " ORDER BY WARD_SERIAL_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>１科歴分の病棟情報を病棟名称・重症度区分付きで DataTable で取得する</summary>
        Public Function getWardPlusChDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                                        ByVal pChNo As Integer) As DataTable
            ' Adds the ward name, short name and SEVERE_DIV through a LEFT JOIN. A ward code
            ' missing from MTM_WARD still returns its row, with those three columns null.
            Return clsCom.getTable(db, _
                "SELECT A.*, B.WARD_NM, B.WARD_RNM, B.SEVERE_DIV FROM MTI_WARD AS A LEFT JOIN MTM_WARD AS B ON A.WARD_CD = B.WARD_CD" & _
                " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & _
                " ORDER BY A.WARD_SERIAL_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>病棟情報を１件追加する</summary>
        ''' <param name="pRec">datMTI_WARD_OneRec または DataRow</param>
        ''' <param name="pUpdFlg">True (省略時): 更新者・更新日時を今の利用者・日時にする。False: レコードの値のまま</param>
        ''' <returns>追加件数</returns>
        Public Function execInsWardOneRec(ByVal db As XCM.clsDB, ByVal pRec As Object, Optional ByVal pUpdFlg As Boolean = True) As Integer
            ' A missing record returns 0 without touching the database.
            If pRec Is Nothing Then Return 0
            ' This must run before the insert so the stamped updater and time are written. Passing
            ' False keeps whatever update values the record already carries.
            If pUpdFlg Then clsCom.setUpdInfo(pRec)
            ' The datMTI_WARD_OneRec type is passed for either kind of record, whether a typed
            ' record or a DataRow.
            Return clsCom.execInsRec(db, "MTI_WARD", GetType(datMTI_WARD_OneRec), pRec)
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' Holds no resources; every method uses the connection supplied by the caller.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
