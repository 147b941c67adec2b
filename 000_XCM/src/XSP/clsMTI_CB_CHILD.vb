Namespace XSP

    ''' <summary>
    ''' （説明）分娩児情報 (MTI_CB_CHILD) のデータアクセス
    ''' </summary>
    Public Class clsMTI_CB_CHILD
        Implements IDisposable

#Region "取得・更新・削除"
        ''' <summary>１入退院分 (全科歴)を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelCbChildHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Integer
            ' Passes two keys (patient, admission), so every CH_NO under the admission loses its
            ' child rows, whatever CB_SERIAL_NO they hold.
            Return clsCom.execDelKey(db, "MTI_CB_CHILD", pPatientNo, pHspHistoryNo)
        End Function

        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelCbChildCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            ' Passing the third key narrows the delete to one department history. All of its
            ' children go, because CB_SERIAL_NO is not a key here.
            Return clsCom.execDelKey(db, "MTI_CB_CHILD", pPatientNo, pHspHistoryNo, pChNo)
        End Function

        ''' <summary>１患者分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelCbChildPatient(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As Integer
            ' The patient number alone removes the child rows of every admission for the patient.
            Return clsCom.execDelKey(db, "MTI_CB_CHILD", pPatientNo)
        End Function

        ''' <summary>１科歴分を取得する</summary>
        ''' <returns>datMTI_CB_CHILD_OneRec のリスト</returns>
        Public Function getCbChildCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As ArrayList
            ' One department history can hold several children. Sorting by CB_SERIAL_NO gives a
            ' stable order; the first two sort keys are fixed by the WHERE clause.
            Return clsCom.getList(db, GetType(datMTI_CB_CHILD_OneRec), "SELECT A.* FROM MTI_CB_CHILD AS A" & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.CB_SERIAL_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>
        ''' １件追加する
        ''' </summary>
        ''' <param name="pRec">レコード (dat*_OneRec、*_PLUS_OneRec) または DataRow</param>
        ''' <param name="pUpdFlg">True (省略時): 更新者・更新日時を今の利用者・日時にする。False: レコードの値のまま</param>
        ''' <returns>追加件数</returns>
        Public Function execInsCbChildOneRec(ByVal db As XCM.clsDB, ByVal pRec As Object, Optional ByVal pUpdFlg As Boolean = True) As Integer
            ' A Nothing record inserts nothing and reports 0 rows.
            If pRec Is Nothing Then Return 0
            ' Pass False to keep the updater and update time already in pRec, for example when
            ' rows read through getCbChildCh are written back as they are.
            If pUpdFlg Then clsCom.setUpdInfo(pRec)
            Return clsCom.execInsRec(db, "MTI_CB_CHILD", GetType(datMTI_CB_CHILD_OneRec), pRec)
        End Function
#End Region

#Region "名称付きの取得"
        ''' <summary>
        ''' １科歴分の分娩児情報を性別・アプガースコア・分娩区分 (CB_PTN1～4) の名称付きで取得する
        ''' </summary>
        ''' <param name="pPtnItemCd1">CB_PTN1 の区分項目コード (MTM_CB_DIV_CNT.ITEM_CD)</param>
        ''' <param name="pPtnItemCd2">CB_PTN2 の区分項目コード</param>
        ''' <param name="pPtnItemCd3">CB_PTN3 の区分項目コード</param>
        ''' <param name="pPtnItemCd4">CB_PTN4 の区分項目コード</param>
        Public Function getCbChildPlusChDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                                           ByVal pChNo As Integer, ByVal pPtnItemCd1 As String, ByVal pPtnItemCd2 As String, _
                                           ByVal pPtnItemCd3 As String, ByVal pPtnItemCd4 As String) As DataTable
            ' Every join is a LEFT JOIN, so a child row whose code has no master entry still
            ' appears, with a null name column. MTM_CB_APGARSCORE is joined twice (S1, S5) so the
            ' 1-minute and 5-minute scores each get a name. MTM_CB_DIV_CNT is joined four times,
            ' each limited by its own @ITEM_CD, so the same code in CB_PTN1 and CB_PTN2 can
            ' resolve to different names. The parameters are wrapped by flgDspParams because the
            ' SELECT includes sqlFlgDsp columns.
            Return clsCom.getTable(db, _
                "SELECT A.*, G.GENDER_NM, S1.APGARSCORE AS APGARSCORE1, S5.APGARSCORE AS APGARSCORE5" & _
                ", P1.CNT_RNM AS CB_PTN_NM1, P2.CNT_RNM AS CB_PTN_NM2, P3.CNT_RNM AS CB_PTN_NM3, P4.CNT_RNM AS CB_PTN_NM4" & _
                ", B.BLOODTYPE_NM AS CHD_BLOODTYPE_NM, R.RH_NM AS CHD_RH_NM" & _
                clsCom.sqlFlgDsp("A", "CHD_CB_CHK1", "CHD_CB_CHK2", "CHD_CB_CHK3", "CHD_CB_CHK4", "CHD_CB_CHK5", _
                                 "DEFORMITY", "IMMATURE", "STILLBIRTH") & _
                " FROM MTI_CB_CHILD AS A" & _
                " LEFT JOIN MTM_CB_GENDER AS G ON A.GENDER_CD = G.GENDER_CD" & _
                " LEFT JOIN MTM_CB_APGARSCORE AS S1 ON A.APGARSCORE_1MIN = S1.APGARSCORE_CD" & _
                " LEFT JOIN MTM_CB_APGARSCORE AS S5 ON A.APGARSCORE_5MIN = S5.APGARSCORE_CD" & _
                " LEFT JOIN MTM_CB_DIV_CNT AS P1 ON P1.ITEM_CD = @ITEM_CD1 AND A.CB_PTN1 = P1.CNT_CD" & _
                " LEFT JOIN MTM_CB_DIV_CNT AS P2 ON P2.ITEM_CD = @ITEM_CD2 AND A.CB_PTN2 = P2.CNT_CD" & _
                " LEFT JOIN MTM_CB_DIV_CNT AS P3 ON P3.ITEM_CD = @ITEM_CD3 AND A.CB_PTN3 = P3.CNT_CD" & _
                " LEFT JOIN MTM_CB_DIV_CNT AS P4 ON P4.ITEM_CD = @ITEM_CD4 AND A.CB_PTN4 = P4.CNT_CD" & _
                " LEFT JOIN MTM_CB_BLOODTYPE AS B ON A.CHD_BLOODTYPE_CD = B.BLOODTYPE_CD" & _
                " LEFT JOIN MTM_CB_RH AS R ON A.CHD_RH_CD = R.RH_CD" & _
                " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & _
                " ORDER BY A.CB_SERIAL_NO", _
                clsCom.flgDspParams("@ITEM_CD1", pPtnItemCd1, "@ITEM_CD2", pPtnItemCd2, "@ITEM_CD3", pPtnItemCd3, "@ITEM_CD4", pPtnItemCd4, _
                "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo))
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' No state is held, so Dispose has nothing to do. It exists for Using blocks.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
