Namespace XSP

    ''' <summary>
    ''' （説明）入退院歴情報 (MTI_HSP) のデータアクセス
    ''' </summary>
    Public Class clsMTI_HSP
        Implements IDisposable

#Region "SQL"
        ''' <summary>入退院歴とマスタの名称 (WHERE 句は呼出側で付ける)</summary>
        Private Const SQL_SEL_PLUS As String = _
            "SELECT A.*" & _
            ", B.DEPT_NM, B.DEPT_RNM, C.WARD_NM, C.WARD_RNM, G.STAFF_NM AS DOCTOR_NM" & _
            ", D.HSP_CNL_NM, D.HSP_CNL_RNM, D.FIXED_CD AS HSP_CNL_FIXED_CD" & _
            ", E.OUT_HSP_CNL_NM, E.OUT_HSP_CNL_RNM, E.FIXED_CD AS OUT_HSP_CNL_FIXED_CD" & _
            ", F.OUT_HSP_OUTCOME_NM, F.OUT_HSP_OUTCOME_RNM, F.FIXED_CD AS OUT_HSP_OUTCOME_FIXED_CD" & _
            ", H.CHK_NM AS CHANGE_DEPT_CHK_NM, I.CHK_NM AS HOLD_DEPT_CHK_NM, J.CHK_NM AS CLINICAL_TRIAL_CHK_NM" & _
            ", K.CHK_NM AS HSP_INFECTION_CHK_NM, L.CHK_NM AS TAKE_AMBULANCE_CHK_NM, M.PLAN_EMERGENCY_NM" & _
            ", N.HSP_AIM_RNM AS HSP_AIM_NM, O.HSP_FORM_RNM AS HSP_FORM_NM, P.SELF_OTHER_HSP_DIV AS LAST_SELF_OTHER_HSP_DIV_NM" & _
            " FROM MTI_HSP AS A" & _
            " LEFT JOIN MTM_DEPT AS B ON A.DEPT_CD = B.DEPT_CD" & _
            " LEFT JOIN MTM_WARD AS C ON A.WARD_CD = C.WARD_CD" & _
            " LEFT JOIN MTM_HSP_CNL AS D ON A.HSP_CNL_CD = D.HSP_CNL_CD" & _
            " LEFT JOIN MTM_OUT_HSP_CNL AS E ON A.OUT_HSP_CNL_CD = E.OUT_HSP_CNL_CD" & _
            " LEFT JOIN MTM_OUT_HSP_OUTCOME AS F ON A.OUT_HSP_OUTCOME_CD = F.OUT_HSP_OUTCOME_CD" & _
            " LEFT JOIN XTM_STAFF AS G ON A.DOCTOR_CD = G.STAFF_CD" & _
            " LEFT JOIN XTM_CHK AS H ON A.CHANGE_DEPT_CHK = H.CHK_CD" & _
            " LEFT JOIN XTM_CHK AS I ON A.HOLD_DEPT_CHK = I.CHK_CD" & _
            " LEFT JOIN XTM_CHK AS J ON A.CLINICAL_TRIAL_CHK = J.CHK_CD" & _
            " LEFT JOIN XTM_CHK AS K ON A.HSP_INFECTION_CHK = K.CHK_CD" & _
            " LEFT JOIN XTM_CHK AS L ON A.TAKE_AMBULANCE_CHK = L.CHK_CD" & _
            " LEFT JOIN MTM_PLAN_EMERGENCY AS M ON A.PLAN_EMERGENCY_CD = M.PLAN_EMERGENCY_CD" & _
            " LEFT JOIN MTM_HSP_AIM AS N ON A.HSP_AIM_CD = N.HSP_AIM_CD" & _
            " LEFT JOIN MTM_HSP_FORM AS O ON A.HSP_FORM_CD = O.HSP_FORM_CD" & _
            " LEFT JOIN MTM_SELF_OTHER_HSP_DIV AS P ON A.LAST_SELF_OTHER_HSP_DIV = P.SELF_OTHER_HSP_DIV_CD"
#End Region

#Region "取得"
        ''' <summary>
        ''' １入退院分の入退院歴情報 (マスタ名称付き) を取得する
        ''' </summary>
        ''' <returns>レコード (無ければ Nothing)</returns>
        Public Function getHspPlusOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String, _
                                         ByVal pHspHistoryNo As Integer) As datMTI_HSP_PLUS_OneRec
            ' Patient number and history number pick one stay. Every master join in SQL_SEL_PLUS
            ' is a LEFT JOIN, so the stay row returns even when a code has no master entry, and
            ' that name is null. XTM_CHK is joined five times under separate aliases so that each
            ' check column gets its own name.
            Return DirectCast(clsCom.getOneRec(db, GetType(datMTI_HSP_PLUS_OneRec), _
                SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO", _
                "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo), datMTI_HSP_PLUS_OneRec)
        End Function

        ''' <summary>
        ''' １患者分の入退院歴情報を入退院歴番号順に取得する
        ''' </summary>
        ''' <returns>datMTI_HSP_OneRec のリスト</returns>
        Public Function getHspPatient(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As ArrayList
            ' This plain-table version has no master names, and rows are ordered by HSP_HISTORY_NO
            ' so the stays come back in numbering order.
            Return clsCom.getList(db, GetType(datMTI_HSP_OneRec), _
                "SELECT * FROM MTI_HSP WHERE PATIENT_NO = @PATIENT_NO ORDER BY HSP_HISTORY_NO", _
                "@PATIENT_NO", pPatientNo)
        End Function

        ''' <summary>
        ''' 患者の入退院歴番号の最大値を取得する
        ''' </summary>
        ''' <returns>最大値 (入退院歴が無ければ 0)</returns>
        Public Function getMaxHistoryNoPatient(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As Integer
            ' MAX is taken over the patient's rows only. A patient with histories 1, 2 and 4 gets
            ' 4, and a patient with none gets 0.
            Return clsCom.getMaxNo(db, _
                "SELECT MAX(HSP_HISTORY_NO) AS MAX_NO FROM MTI_HSP WHERE PATIENT_NO = @PATIENT_NO", _
                "@PATIENT_NO", pPatientNo)
        End Function

        ''' <summary>患者の入退院歴番号の最大値を取得する (接続はこの中で開く)</summary>
        Public Function getMaxHistoryNoPatient(ByVal pPatientNo As String) As Integer
            ' This opens its own connection for callers that do not hold one, and closes it after
            ' the max is read.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return getMaxHistoryNoPatient(db, pPatientNo)
            End Using
        End Function
#End Region

#Region "更新"
        ''' <summary>
        ''' 入退院歴情報を１件追加する (Nothing なら何もしない)
        ''' </summary>
        ''' <param name="pRec">datMTI_HSP_OneRec または datMTI_HSP_PLUS_OneRec</param>
        ''' <param name="pUpdFlg">True (省略時): 更新者・更新日時を今の利用者・日時にする。False: レコードの値のまま</param>
        ''' <returns>追加件数</returns>
        Public Function execInsHspOneRec(ByVal db As XCM.clsDB, ByVal pRec As Object, Optional ByVal pUpdFlg As Boolean = True) As Integer
            ' A null record is skipped with 0 rather than raising an error.
            If pRec Is Nothing Then Return 0
            ' Stamping happens before the insert, so the current user and time are what get
            ' stored. False keeps pRec's own values.
            If pUpdFlg Then clsCom.setUpdInfo(pRec)
            ' A PLUS record is accepted, but the columns come from datMTI_HSP_OneRec.
            Return clsCom.execInsRec(db, "MTI_HSP", GetType(datMTI_HSP_OneRec), pRec)
        End Function

        ''' <summary>
        ''' １入退院分の入退院歴情報を削除する
        ''' </summary>
        ''' <returns>削除件数</returns>
        Public Function execDelHspOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String, _
                                         ByVal pHspHistoryNo As Integer) As Integer
            ' Only the MTI_HSP row for the stay is deleted. The per-stay rows of the other tables
            ' are deleted through their own execDel*Hsp methods, which are not called here.
            Return clsCom.execDelKey(db, "MTI_HSP", pPatientNo, pHspHistoryNo)
        End Function
#End Region

#Region "一覧の取得"
        ''' <summary>１患者分の入退院歴情報 (マスタ名称付き) を入退院歴番号順に取得する</summary>
        ''' <returns>datMTI_HSP_PLUS_OneRec のリスト</returns>
        Public Function getHspPlusPatient(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As ArrayList
            ' This is the list form of getHspPlusPatientDa, with the same SQL and ordering, mapped
            ' into datMTI_HSP_PLUS_OneRec objects.
            Return clsCom.getList(db, GetType(datMTI_HSP_PLUS_OneRec), _
                SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO ORDER BY A.HSP_HISTORY_NO", "@PATIENT_NO", pPatientNo)
        End Function

        ''' <summary>１患者分の入退院歴情報 (マスタ名称付き) を入退院歴番号順に DataTable で取得する</summary>
        Public Function getHspPlusPatientDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As DataTable
            ' This returns a DataTable instead of records. The rows and order are the same as
            ' getHspPlusPatient.
            Return clsCom.getTable(db, SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO ORDER BY A.HSP_HISTORY_NO", _
                                   "@PATIENT_NO", pPatientNo)
        End Function

        ''' <summary>１患者分の入退院歴情報 (マスタ名称付き) を DataTable で取得する (接続はこの中で開く)</summary>
        Public Function getHspPlusPatientDa(ByVal pPatientNo As String) As DataTable
            ' The connection is opened here and closed once the table has been filled and
            ' returned.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return getHspPlusPatientDa(db, pPatientNo)
            End Using
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' There is nothing to release; Dispose only makes Using possible.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
