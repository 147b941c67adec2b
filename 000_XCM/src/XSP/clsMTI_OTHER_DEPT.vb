Namespace XSP

    ''' <summary>
    ''' （説明）他科併診情報 (MTI_OTHER_DEPT) のデータアクセス
    ''' </summary>
    Public Class clsMTI_OTHER_DEPT
        Implements IDisposable

#Region "取得・更新・削除"
        ''' <summary>１入退院分 (全科歴)を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelOtherDeptHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Integer
            ' Two key values, so every department history of the admission is covered.
            Return clsCom.execDelKey(db, "MTI_OTHER_DEPT", pPatientNo, pHspHistoryNo)
        End Function

        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelOtherDeptOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            ' Adds pChNo to limit the delete to one department history.
            Return clsCom.execDelKey(db, "MTI_OTHER_DEPT", pPatientNo, pHspHistoryNo, pChNo)
        End Function

        ''' <summary>１科歴分の１件を取得する</summary>
        ''' <returns>レコード (無ければ Nothing)</returns>
        Public Function getOtherDeptOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As datMTI_OTHER_DEPT_OneRec
            ' Selects by patient, admission and department history. When nothing matches, the
            ' Nothing from clsCom.getOneRec passes through DirectCast unchanged.
            Return DirectCast(clsCom.getOneRec(db, GetType(datMTI_OTHER_DEPT_OneRec), "SELECT A.* FROM MTI_OTHER_DEPT AS A" & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo), datMTI_OTHER_DEPT_OneRec)
        End Function

        ''' <summary>
        ''' １件追加する
        ''' </summary>
        ''' <param name="pRec">レコード (dat*_OneRec、*_PLUS_OneRec) または DataRow</param>
        ''' <param name="pUpdFlg">True (省略時): 更新者・更新日時を今の利用者・日時にする。False: レコードの値のまま</param>
        ''' <returns>追加件数</returns>
        Public Function execInsOtherDeptOneRec(ByVal db As XCM.clsDB, ByVal pRec As Object, Optional ByVal pUpdFlg As Boolean = True) As Integer
            ' A Nothing record returns 0 without touching the database.
            If pRec Is Nothing Then Return 0
            ' With pUpdFlg False, the updater and update time already in the record are kept
            ' instead of the current user and time.
            If pUpdFlg Then clsCom.setUpdInfo(pRec)
            ' The type passed is datMTI_OTHER_DEPT_OneRec whatever form pRec takes.
            Return clsCom.execInsRec(db, "MTI_OTHER_DEPT", GetType(datMTI_OTHER_DEPT_OneRec), pRec)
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
