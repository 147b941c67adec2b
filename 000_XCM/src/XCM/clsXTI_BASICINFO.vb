Namespace XCM

    ''' <summary>
    ''' （説明）患者基本情報 (XTI_BASICINFO) のデータアクセス
    ''' </summary>
    Public Class clsXTI_BASICINFO
        Implements IDisposable

#Region "取得"
        ''' <summary>
        ''' 患者の基本情報 (性別名称付き) を取得する
        ''' </summary>
        ''' <param name="pPatientNo">患者番号</param>
        ''' <returns>レコード (無ければ Nothing)</returns>
        Public Function getPatientPlusOneRec(ByVal pPatientNo As String) As datXTI_BASICINFO_PLUS_OneRec
            ' execQuery fills this list with one datXTI_BASICINFO_PLUS_OneRec per result row.
            ' Column values land in the fields that have the same names.
            Dim al As New ArrayList
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                ' The LEFT JOIN keeps the patient row even when GENDER_CD has no row in
                ' XTM_GENDER. In that case GENDER_NM stays Nothing in the record.
                db.setSQL("SELECT A.*, B.GENDER_NM" & _
                          " FROM XTI_BASICINFO AS A LEFT JOIN XTM_GENDER AS B ON A.GENDER_CD = B.GENDER_CD" & _
                          " WHERE A.PATIENT_NO = @PATIENT_NO", False)
                db.setParam("@PATIENT_NO", clsDB.SqlDBType.VarChar)
                db.setVal("@PATIENT_NO", pPatientNo, False)
                db.execQuery(GetType(datXTI_BASICINFO_PLUS_OneRec), al, False)
            End Using
            ' An unknown patient number gives Nothing, not an empty record, so callers must test
            ' for Nothing. When several rows come back, only the first is returned.
            If al.Count = 0 Then Return Nothing
            Return DirectCast(al(0), datXTI_BASICINFO_PLUS_OneRec)
        End Function
#End Region

#Region "更新"
        ''' <summary>
        ''' 患者の死亡情報 (MTI_DEATH) だけを削除する
        ''' </summary>
        ''' <param name="db">DB (呼出側のトランザクション)</param>
        ''' <param name="pPatientNo">患者番号</param>
        ''' <returns>削除件数</returns>
        Public Function ExecDellPatientNo_DeathOnly(ByVal db As clsDB, ByVal pPatientNo As String) As Integer
            ' Runs on the caller's db without opening, committing or disposing it, so it joins
            ' whatever transaction the caller has begun. Only MTI_DEATH is touched.
            db.setSQL("DELETE FROM MTI_DEATH WHERE PATIENT_NO = @PATIENT_NO", False)
            db.setParam("@PATIENT_NO", clsDB.SqlDBType.VarChar)
            db.setVal("@PATIENT_NO", pPatientNo, False)
            ' The affected row count is returned as is. It is 0 when the patient has no death row.
            Return db.execNonQuery(False)
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' Holds no resources. It exists so callers can wrap the class in Using like the other data
        ''' access classes.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
