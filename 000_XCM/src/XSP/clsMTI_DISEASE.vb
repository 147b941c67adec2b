Namespace XSP

    ''' <summary>
    ''' （説明）病名情報 (MTI_DISEASE) のデータアクセス
    ''' </summary>
    Public Class clsMTI_DISEASE
        Implements IDisposable

#Region "SQL"
        ''' <summary>病名情報とマスタの名称 (WHERE 句は後に付ける)</summary>
        ''' <remarks>パラメータは clsCom.flgDspParams (フラグの表示)</remarks>
        Private Shared ReadOnly SQL_SEL_PLUS As String = _
            "SELECT A.*, D.DISEASE_DIV_NM, D.DISEASE_DIV_RNM, D.FIXED_CD AS DISEASE_DIV_FIXED_CD, D.DSPORDER AS DISEASE_DIV_DSPORDER" & _
            ", O.DISEASE_OUTCOME_NM, O.DISEASE_OUTCOME_RNM, O.FIXED_CD AS DISEASE_OUTCOME_FIXED_CD" & _
            ", R.REG_STATUS_RNM AS CNR_REG_STATUS_NM, R.REG_STATUS_RNM AS CNR_REG_STATUS_RNM, R.FIXED_CD AS CNR_REG_STATUS_FIXED_CD" & _
            ", L.CAUSE_L_GRP_NM" & _
            clsCom.sqlFlgDsp("A", "AFTER_HSP_DISEASE_FLG", "DEATH_CAUSE_FLG", "DEATH_DISEASE_FLG", "DIRECT_DEATH_CAUSE_FLG_V3", _
                             "DIRECT_DEATH_DISEASE_FLG", "DISEASE_MED_RES_FLG1", "DISEASE_MED_RES_FLG2", "HSP_CHANCE_DISEASE_FLG", _
                             "HSP_DISEASE_FLG") & _
            " FROM MTI_DISEASE AS A LEFT JOIN MTM_DISEASE_DIV AS D ON A.DISEASE_DIV = D.DISEASE_DIV_CD" & _
            " LEFT JOIN MTM_DISEASE_OUTCOME AS O ON A.DISEASE_OUTCOME_CD = O.DISEASE_OUTCOME_CD" & _
            " LEFT JOIN MTM_CNR_REG_STATUS AS R ON A.CNR_REG_STATUS_CD = R.REG_STATUS_CD" & _
            " LEFT JOIN MTM_CAUSE_LGRP AS L ON A.CAUSE_L_GRP_CD = L.CAUSE_L_GRP_CD"
#End Region

#Region "コンストラクタ"
        ''' <summary>並び順 (環境設定の病名の表示順)</summary>
        Private _sortMode As XCM.clsConst.Enum_SortDisease = XCM.clsConst.Enum_SortDisease.eByIdentifyFlg

        ''' <summary>
        ''' With the parameterless constructor, _sortMode keeps its initial value eByIdentifyFlg, so
        ''' getOrder sorts by serial number.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <param name="pSortMode">並び順 (環境設定の病名の表示順)</param>
        Public Sub New(ByVal pSortMode As XCM.clsConst.Enum_SortDisease)
            ' The mode is fixed for the life of the instance and applies to every query below.
            _sortMode = pSortMode
        End Sub

        ''' <summary>ORDER BY 句 (画面の一覧と同じ順: 表示順指定なら病名区分の表示順・病名区分、それ以外は連番)</summary>
        Private Function getOrder() As String
            ' Only eByDspOrder gives the display-order sort. It sorts by admission, then
            ' department history, then the disease category's DSPORDER from the joined master,
            ' then category, then serial number. DSPORDER comes from a LEFT JOIN and can be null.
            If _sortMode = XCM.clsConst.Enum_SortDisease.eByDspOrder Then _
                Return " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, D.DSPORDER, A.DISEASE_DIV, A.DISEASE_SERIAL_NO"
            ' Any other mode, including the default, sorts by admission, then department history,
            ' then DISEASE_SERIAL_NO.
            Return " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.DISEASE_SERIAL_NO"
        End Function
#End Region

#Region "取得・更新・削除"
        ''' <summary>１入退院分 (全科歴)を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelDiseaseHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Integer
            ' Two keys, so every department history of the admission loses its disease rows.
            Return clsCom.execDelKey(db, "MTI_DISEASE", pPatientNo, pHspHistoryNo)
        End Function

        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelDiseaseCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            ' Three keys, so only the rows of one department history are deleted.
            Return clsCom.execDelKey(db, "MTI_DISEASE", pPatientNo, pHspHistoryNo, pChNo)
        End Function

        ''' <summary>１科歴分をマスタの名称付きで取得する</summary>
        ''' <returns>datMTI_DISEASE_PLUS_OneRec のリスト</returns>
        Public Function getDiseasePlusCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As ArrayList
            ' SQL_SEL_PLUS is built once per type. Each call adds its own WHERE and the instance's
            ' ORDER BY. flgDspParams is required because SQL_SEL_PLUS includes sqlFlgDsp columns.
            Return clsCom.getList(db, GetType(datMTI_DISEASE_PLUS_OneRec), SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & getOrder(), clsCom.flgDspParams("@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo))
        End Function

        ''' <summary>１科歴分をマスタの名称付きで DataTable で取得する</summary>
        Public Function getDiseasePlusChDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable
            ' DataTable form of getDiseasePlusCh, with the same filter and order. Rows can be
            ' turned back into records with getDiseasePlusRecFromDataRow.
            Return clsCom.getTable(db, SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & getOrder(), clsCom.flgDspParams("@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo))
        End Function

        ''' <summary>１科歴分をマスタの名称付きで DataTable で取得する (接続はこの中で開く)</summary>
        Public Function getDiseasePlusChDa(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable
            ' Opens and disposes its own connection around the db overload.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return getDiseasePlusChDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        End Function

        ''' <summary>１入退院分をマスタの名称付きで DataTable で取得する</summary>
        Public Function getDiseasePlusHspDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As DataTable
            ' Drops the CH_NO condition, so all department histories of the admission come back,
            ' grouped by CH_NO through getOrder.
            Return clsCom.getTable(db, SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & getOrder(), clsCom.flgDspParams("@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo))
        End Function

        ''' <summary>１患者分をマスタの名称付きで DataTable で取得する</summary>
        Public Function getDiseasePlusPatientDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As DataTable
            ' Filters by patient only. getOrder still leads with HSP_HISTORY_NO and CH_NO, so rows
            ' stay grouped by admission and then department history.
            Return clsCom.getTable(db, SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO" & getOrder(), clsCom.flgDspParams("@PATIENT_NO", pPatientNo))
        End Function

        ''' <summary>DataRow からレコードを作る</summary>
        Public Function getDiseasePlusRecFromDataRow(ByVal pRow As DataRow) As datMTI_DISEASE_PLUS_OneRec
            ' Maps a row from the Da methods onto the PLUS record type, so the result includes the
            ' joined name columns.
            Return DirectCast(clsCom.getRecFromDataRow(GetType(datMTI_DISEASE_PLUS_OneRec), pRow), datMTI_DISEASE_PLUS_OneRec)
        End Function

        ''' <summary>
        ''' １件追加する
        ''' </summary>
        ''' <param name="pRec">レコード (dat*_OneRec、*_PLUS_OneRec) または DataRow</param>
        ''' <param name="pUpdFlg">True (省略時): 更新者・更新日時を今の利用者・日時にする。False: レコードの値のまま</param>
        ''' <returns>追加件数</returns>
        Public Function execInsDiseaseOneRec(ByVal db As XCM.clsDB, ByVal pRec As Object, Optional ByVal pUpdFlg As Boolean = True) As Integer
            ' A Nothing record inserts nothing and returns 0.
            If pRec Is Nothing Then Return 0
            ' Pass False to keep the updater and time already in the record.
            If pUpdFlg Then clsCom.setUpdInfo(pRec)
            ' The trailing names are the four DISEASE_DIV aliases from SQL_SEL_PLUS, and the PLUS
            ' record type is the one passed.
            Return clsCom.execInsRec(db, "MTI_DISEASE", GetType(datMTI_DISEASE_PLUS_OneRec), pRec, _
                                     "DISEASE_DIV_DSPORDER", "DISEASE_DIV_FIXED_CD", "DISEASE_DIV_NM", "DISEASE_DIV_RNM")
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' _sortMode needs no cleanup, so Dispose does nothing.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
