Namespace XSP

    ''' <summary>
    ''' （説明）医療費明細情報 (MTI_MED_COST_DETAILS) のデータアクセス
    ''' </summary>
    Public Class clsMTI_MED_COST_DETAILS
        Implements IDisposable

#Region "SQL"
        ''' <summary>医療費明細情報とマスタの名称 (WHERE 句は後に付ける)</summary>
        Private Const SQL_SEL_PLUS As String = "SELECT A.*, D.DEPT_NM FROM MTI_MED_COST_DETAILS AS A LEFT JOIN MTM_DEPT AS D ON A.DEPT_CD = D.DEPT_CD"
#End Region

#Region "取得・更新・削除"
        ''' <summary>１患者分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelMedCostDetailsPatient(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As Integer
            ' Deletes by the patient number alone, so every detail row for that patient is removed
            ' whatever its date.
            Return clsCom.execDelKey(db, "MTI_MED_COST_DETAILS", pPatientNo)
        End Function

        ''' <summary>１患者分のうち、日付が期間内のものを削除する</summary>
        ''' <param name="pDateSt">期間の開始日 (日付の文字列)</param>
        ''' <param name="pDateEd">期間の終了日 (日付の文字列)</param>
        ''' <returns>削除件数</returns>
        Public Function execDelMedCostDetailsBetween(ByVal db As XCM.clsDB, ByVal pPatientNo As String, _
                                                     ByVal pDateSt As String, ByVal pDateEd As String) As Integer
            ' CDate converts both bounds before the query runs, so a string that is not a date
            ' raises InvalidCastException and nothing is deleted. BETWEEN includes both ends, and
            ' a start later than the end matches no rows, giving 0.
            Return clsCom.execSQL(db, "DELETE FROM MTI_MED_COST_DETAILS WHERE PATIENT_NO = @PATIENT_NO" & _
                " AND MED_COST_DATE BETWEEN @DATE_ST AND @DATE_ED", _
                "@PATIENT_NO", pPatientNo, "@DATE_ST", CDate(pDateSt), "@DATE_ED", CDate(pDateEd))
        End Function

        ''' <summary>
        ''' １件追加する
        ''' </summary>
        ''' <param name="pRec">レコード (dat*_OneRec、*_PLUS_OneRec) または DataRow</param>
        ''' <param name="pUpdFlg">True (省略時): 更新者・更新日時を今の利用者・日時にする。False: レコードの値のまま</param>
        ''' <returns>追加件数</returns>
        Public Function execInsMedCostDetailsOneRec(ByVal db As XCM.clsDB, ByVal pRec As Object, Optional ByVal pUpdFlg As Boolean = True) As Integer
            ' Nothing returns 0 without touching the database.
            If pRec Is Nothing Then Return 0
            ' With pUpdFlg False, the updater and update time already in the record are written
            ' unchanged instead of being replaced by the current user and time.
            If pUpdFlg Then clsCom.setUpdInfo(pRec)
            ' The record type given is the PLUS type. DEPT_NM, which SQL_SEL_PLUS takes from
            ' MTM_DEPT and not from MTI_MED_COST_DETAILS, is passed by name alongside it.
            Return clsCom.execInsRec(db, "MTI_MED_COST_DETAILS", GetType(datMTI_MED_COST_DETAILS_PLUS_OneRec), pRec, "DEPT_NM")
        End Function
#End Region

#Region "名称付きの取得"
        ''' <summary>１患者分の医療費明細を日付・通番順に取得する</summary>
        ''' <returns>datMTI_MED_COST_DETAILS_PLUS_OneRec のリスト</returns>
        Public Function getMedCostDetailsPlusPatient(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As ArrayList
            ' The LEFT JOIN keeps detail rows whose DEPT_CD has no MTM_DEPT entry; those rows come
            ' back with no DEPT_NM value. SERIAL_NO orders rows that share a MED_COST_DATE.
            Return clsCom.getList(db, GetType(datMTI_MED_COST_DETAILS_PLUS_OneRec), _
                SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO ORDER BY A.MED_COST_DATE, A.SERIAL_NO", "@PATIENT_NO", pPatientNo)
        End Function

        ''' <summary>１患者分の医療費明細のうち、日付が期間内のものを日付・通番順に取得する</summary>
        ''' <param name="pDateSt">期間の開始日 (日付の文字列)</param>
        ''' <param name="pDateEd">期間の終了日 (日付の文字列)</param>
        ''' <returns>datMTI_MED_COST_DETAILS_PLUS_OneRec のリスト</returns>
        Public Function getMedCostDetailsPlusBetween(ByVal db As XCM.clsDB, ByVal pPatientNo As String, _
                                                     ByVal pDateSt As String, ByVal pDateEd As String) As ArrayList
            ' Uses the same bound conversion and the same WHERE condition as
            ' execDelMedCostDetailsBetween. Called with the same strings, the two methods read and
            ' delete the same set of rows.
            Return clsCom.getList(db, GetType(datMTI_MED_COST_DETAILS_PLUS_OneRec), _
                SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.MED_COST_DATE BETWEEN @DATE_ST AND @DATE_ED" & _
                " ORDER BY A.MED_COST_DATE, A.SERIAL_NO", _
                "@PATIENT_NO", pPatientNo, "@DATE_ST", CDate(pDateSt), "@DATE_ED", CDate(pDateEd))
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' Holds no resources, so Dispose does nothing. The caller keeps ownership of the db passed
        ''' in.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
