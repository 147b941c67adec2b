Namespace XSP

    ''' <summary>
    ''' （説明）検査情報 (MTI_TEST) のデータアクセス
    ''' </summary>
    Public Class clsMTI_TEST
        Implements IDisposable

#Region "SQL"
        ''' <summary>検査情報とマスタの名称 (WHERE 句は後に付ける)</summary>
        Private Const SQL_SEL_PLUS As String = "SELECT A.*, D.TEST_DIV_NM, D.TEST_DIV_RNM, D.DSPORDER AS TEST_DIV_DSPORDER, D.FIXED_CD AS TEST_DIV_FIXED_CD FROM MTI_TEST AS A LEFT JOIN MTM_TEST_DIV AS D ON A.TEST_DIV = D.TEST_DIV_CD"
#End Region

#Region "コンストラクタ"
        ''' <summary>並び順 (環境設定の並び順)</summary>
        Private _sortMode As XCM.clsConst.Enum_SortTest = 0

        ''' <summary>
        ''' Leaves _sortMode at its initial value of 0. getOrder then takes the Case Else branch
        ''' unless eTest or eICD9CM is defined as 0.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <param name="pSortMode">並び順 (環境設定の並び順)</param>
        Public Sub New(ByVal pSortMode As XCM.clsConst.Enum_SortTest)
            ' The mode is fixed for the object's lifetime and used by both Plus*Da queries.
            _sortMode = pSortMode
        End Sub

        ''' <summary>ORDER BY 句 (画面の一覧と同じ順)</summary>
        Private Function getOrder() As String
            ' The clause starts with a space and is appended after the WHERE text. Every branch
            ' leads with HSP_HISTORY_NO and CH_NO and ends with TEST_SERIAL_NO, so rows stay
            ' grouped by history and ties keep a fixed order.
            Select Case _sortMode
                ' Example: two tests on the same day are ordered by D.DSPORDER, then by the
                ' TEST_DIV code, then by serial number. Unlike the operation sort, the date here
                ' is ascending.
                Case XCM.clsConst.Enum_SortTest.eTest
                    ' 実施日, 区分の表示順, 区分
                    Return " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.TEST_DT, D.DSPORDER, A.TEST_DIV, A.TEST_SERIAL_NO"
                ' The division display order comes first and the date second, so within one
                ' division tests run from earliest to latest.
                Case XCM.clsConst.Enum_SortTest.eICD9CM
                    ' 区分の表示順, 区分, 実施日
                    Return " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, D.DSPORDER, A.TEST_DIV, A.TEST_DT, A.TEST_SERIAL_NO"
                ' Covers any other mode, giving plain TEST_SERIAL_NO order.
                Case Else
                    Return " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.TEST_SERIAL_NO"
            End Select
        End Function
#End Region

#Region "取得・更新・削除"
        ''' <summary>１入退院分 (全科歴)を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelTestHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Integer
            ' Two key values, so every department history of the admission is covered.
            Return clsCom.execDelKey(db, "MTI_TEST", pPatientNo, pHspHistoryNo)
        End Function

        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelTestCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            ' Adds pChNo to limit the delete to one department history.
            Return clsCom.execDelKey(db, "MTI_TEST", pPatientNo, pHspHistoryNo, pChNo)
        End Function

        ''' <summary>１科歴分を取得する</summary>
        ''' <returns>datMTI_TEST_OneRec のリスト</returns>
        Public Function getTestCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As ArrayList
            ' Reads MTI_TEST without the join, so its ORDER BY is written out here and ignores
            ' _sortMode. The sorted branches of getOrder refer to the D alias, which exists only
            ' in SQL_SEL_PLUS.
            Return clsCom.getList(db, GetType(datMTI_TEST_OneRec), "SELECT A.* FROM MTI_TEST AS A" & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.TEST_SERIAL_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>１科歴分をマスタの名称付きで DataTable で取得する</summary>
        Public Function getTestPlusChDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable
            ' The LEFT JOIN keeps tests whose TEST_DIV has no MTM_TEST_DIV row; their division
            ' names and display order come back as DBNull.
            Return clsCom.getTable(db, SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & getOrder(), "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>１患者分をマスタの名称付きで DataTable で取得する</summary>
        Public Function getTestPlusPatientDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As DataTable
            ' Covers every admission of the patient, grouped by HSP_HISTORY_NO through getOrder.
            Return clsCom.getTable(db, SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO" & getOrder(), "@PATIENT_NO", pPatientNo)
        End Function

        ''' <summary>DataRow からレコードを作る</summary>
        Public Function getTestPlusRecFromDataRow(ByVal pRow As DataRow) As datMTI_TEST_PLUS_OneRec
            ' DirectCast throws InvalidCastException if the helper returns any type other than
            ' datMTI_TEST_PLUS_OneRec.
            Return DirectCast(clsCom.getRecFromDataRow(GetType(datMTI_TEST_PLUS_OneRec), pRow), datMTI_TEST_PLUS_OneRec)
        End Function

        ''' <summary>
        ''' １件追加する
        ''' </summary>
        ''' <param name="pRec">レコード (dat*_OneRec、*_PLUS_OneRec) または DataRow</param>
        ''' <param name="pUpdFlg">True (省略時): 更新者・更新日時を今の利用者・日時にする。False: レコードの値のまま</param>
        ''' <returns>追加件数</returns>
        Public Function execInsTestOneRec(ByVal db As XCM.clsDB, ByVal pRec As Object, Optional ByVal pUpdFlg As Boolean = True) As Integer
            ' A Nothing record returns 0 without touching the database.
            If pRec Is Nothing Then Return 0
            ' With pUpdFlg False, the updater fields already in the record are written unchanged.
            If pUpdFlg Then clsCom.setUpdInfo(pRec)
            ' The type passed is datMTI_TEST_OneRec whatever form pRec takes.
            Return clsCom.execInsRec(db, "MTI_TEST", GetType(datMTI_TEST_OneRec), pRec)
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
