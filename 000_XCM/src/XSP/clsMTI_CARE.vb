Namespace XSP

    ''' <summary>
    ''' （説明）処置情報 (MTI_CARE) のデータアクセス
    ''' </summary>
    Public Class clsMTI_CARE
        Implements IDisposable

#Region "SQL"
        ''' <summary>処置情報とマスタの名称 (WHERE 句は後に付ける)</summary>
        Private Const SQL_SEL_PLUS As String = "SELECT A.*, D.CARE_DIV_NM, D.CARE_DIV_RNM, D.DSPORDER AS CARE_DIV_DSPORDER, D.FIXED_CD AS CARE_DIV_FIXED_CD FROM MTI_CARE AS A LEFT JOIN MTM_CARE_DIV AS D ON A.CARE_DIV = D.CARE_DIV_CD"
#End Region

#Region "コンストラクタ"
        ''' <summary>並び順 (環境設定の並び順)</summary>
        Private _sortMode As XCM.clsConst.Enum_SortCare = 0

        ''' <summary>
        ''' _sortMode stays 0, so getOrder falls to Case Else unless 0 happens to equal one of the
        ''' two named modes.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <param name="pSortMode">並び順 (環境設定の並び順)</param>
        Public Sub New(ByVal pSortMode As XCM.clsConst.Enum_SortCare)
            _sortMode = pSortMode
        End Sub

        ''' <summary>ORDER BY 句 (画面の一覧と同じ順)</summary>
        Private Function getOrder() As String
            ' getOrder refers to alias D, so it may only be appended to SQL built from
            ' SQL_SEL_PLUS; every branch groups rows by HSP_HISTORY_NO and CH_NO first and ends
            ' with CARE_SERIAL_NO to break ties.
            Select Case _sortMode
                ' D.DSPORDER comes from the LEFT JOIN, so care rows with no matching division
                ' master still appear, holding a null display order.
                Case XCM.clsConst.Enum_SortCare.eCareDtDsp_CareKbn
                    ' 実施日, 区分の表示順, 区分
                    Return " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.CARE_DT, D.DSPORDER, A.CARE_DIV, A.CARE_SERIAL_NO"
                Case XCM.clsConst.Enum_SortCare.eDspDiv_CareKbn
                    ' 区分の表示順, 区分, 実施日
                    Return " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, D.DSPORDER, A.CARE_DIV, A.CARE_DT, A.CARE_SERIAL_NO"
                ' Any other mode, including the default 0, uses plain serial order, the same as
                ' getCareCh.
                Case Else
                    Return " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.CARE_SERIAL_NO"
            End Select
        End Function
#End Region

#Region "取得・更新・削除"
        ''' <summary>１入退院分 (全科歴)を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelCareHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Integer
            ' Giving only two keys deletes the care rows of every department history in that
            ' hospitalization.
            Return clsCom.execDelKey(db, "MTI_CARE", pPatientNo, pHspHistoryNo)
        End Function

        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelCareCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            ' pChNo limits the delete to one department history.
            Return clsCom.execDelKey(db, "MTI_CARE", pPatientNo, pHspHistoryNo, pChNo)
        End Function

        ''' <summary>１科歴分を取得する</summary>
        ''' <returns>datMTI_CARE_OneRec のリスト</returns>
        Public Function getCareCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As ArrayList
            ' These are plain records without master names, and their order is fixed by serial
            ' number whatever _sortMode is set to.
            Return clsCom.getList(db, GetType(datMTI_CARE_OneRec), "SELECT A.* FROM MTI_CARE AS A" & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.CARE_SERIAL_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>１科歴分をマスタの名称付きで DataTable で取得する</summary>
        Public Function getCarePlusChDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable
            ' The WHERE text and the getOrder result both start with a space, so the concatenated
            ' SQL stays valid.
            Return clsCom.getTable(db, SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & getOrder(), "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>１患者分をマスタの名称付きで DataTable で取得する</summary>
        Public Function getCarePlusPatientDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As DataTable
            ' Rows span all of the patient's hospitalizations, which is why every ORDER BY in
            ' getOrder starts with HSP_HISTORY_NO.
            Return clsCom.getTable(db, SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO" & getOrder(), "@PATIENT_NO", pPatientNo)
        End Function

        ''' <summary>DataRow からレコードを作る</summary>
        Public Function getCarePlusRecFromDataRow(ByVal pRow As DataRow) As datMTI_CARE_PLUS_OneRec
            ' Intended for rows from getCarePlusChDa or getCarePlusPatientDa, whose columns
            ' include the master names of the PLUS record.
            Return DirectCast(clsCom.getRecFromDataRow(GetType(datMTI_CARE_PLUS_OneRec), pRow), datMTI_CARE_PLUS_OneRec)
        End Function

        ''' <summary>
        ''' １件追加する
        ''' </summary>
        ''' <param name="pRec">レコード (dat*_OneRec、*_PLUS_OneRec) または DataRow</param>
        ''' <param name="pUpdFlg">True (省略時): 更新者・更新日時を今の利用者・日時にする。False: レコードの値のまま</param>
        ''' <returns>追加件数</returns>
        Public Function execInsCareOneRec(ByVal db As XCM.clsDB, ByVal pRec As Object, Optional ByVal pUpdFlg As Boolean = True) As Integer
            ' A Nothing record gives 0 with no stamping and no database call.
            If pRec Is Nothing Then Return 0
            ' Stamping precedes the insert so the new row carries the current updater and time;
            ' False keeps the record's values.
            If pUpdFlg Then clsCom.setUpdInfo(pRec)
            ' Only the MTI_CARE type is passed, even when pRec is a PLUS record or a DataRow.
            Return clsCom.execInsRec(db, "MTI_CARE", GetType(datMTI_CARE_OneRec), pRec)
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' The sort mode is the only state, so there is nothing to release.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
