Namespace XSP

    ''' <summary>
    ''' （説明）手術情報 (MTI_OPE) のデータアクセス
    ''' </summary>
    Public Class clsMTI_OPE
        Implements IDisposable

#Region "SQL"
        ''' <summary>手術情報とマスタの名称 (WHERE 句は後に付ける)</summary>
        Private Const SQL_SEL_PLUS As String = "SELECT A.*, D.OPE_DIV_NM, D.OPE_DIV_RNM, D.FIXED_CD AS OPE_DIV_FIXED_CD, D.DSPORDER AS OPE_DIV_DSPORDER, N.ANESTHESIA_NM, N.ANESTHESIA_RNM, N2.ANESTHESIA_NM AS ANESTHESIA_NM2, P.OPE_PART, C.OPE_COUNT FROM MTI_OPE AS A LEFT JOIN MTM_OPE_DIV AS D ON A.OPE_DIV = D.OPE_DIV_CD LEFT JOIN MTM_ANESTHESIA AS N ON A.ANESTHESIA_DIV1 = N.ANESTHESIA_CD LEFT JOIN MTM_ANESTHESIA AS N2 ON A.ANESTHESIA_DIV2 = N2.ANESTHESIA_CD LEFT JOIN MTM_OPE_PART_CNT AS P ON A.OPE_PART_CD = P.OPE_PART_CD LEFT JOIN MTM_OPE_CNT AS C ON A.OPE_COUNT_CD = C.OPE_COUNT_CD"
#End Region

#Region "コンストラクタ"
        ''' <summary>並び順 (環境設定の手術の並び順)</summary>
        Private _sortMode As XCM.clsConst.Enum_SortOpe = XCM.clsConst.Enum_SortOpe.eNone

        ''' <summary>
        ''' Leaves _sortMode at eNone, so getOrder returns the plain serial-number order.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <param name="pSortMode">並び順 (環境設定の手術の並び順)</param>
        Public Sub New(ByVal pSortMode As XCM.clsConst.Enum_SortOpe)
            ' The mode is fixed for the object's lifetime, and every Plus*Da query on this
            ' instance uses it.
            _sortMode = pSortMode
        End Sub

        ''' <summary>ORDER BY 句 (画面の一覧と同じ順)</summary>
        Private Function getOrder() As String
            ' The clause starts with a space and is appended straight after the WHERE text. Every
            ' branch leads with HSP_HISTORY_NO and CH_NO, so patient-wide and admission-wide
            ' tables stay grouped by admission and department history before the chosen sort
            ' applies. Every branch ends with OPE_SERIAL_NO, so rows tied on everything else keep
            ' a fixed order.
            Select Case _sortMode
                ' Example: two operations in one history on different days come out latest first.
                ' Two operations on the same day are ordered by D.DSPORDER, then by the OPE_DIV
                ' code.
                Case XCM.clsConst.Enum_SortOpe.eSptDtDecre
                    ' 手術年月日 降順, 手術区分の表示順, 手術区分
                    Return " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.OPE_DT DESC, D.DSPORDER, A.OPE_DIV, A.OPE_SERIAL_NO"
                ' Here the division display order comes before the date, so within one division
                ' the latest operation comes first.
                Case XCM.clsConst.Enum_SortOpe.eSptDivAsc
                    ' 手術区分の表示順, 手術区分, 手術年月日 降順
                    Return " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, D.DSPORDER, A.OPE_DIV, A.OPE_DT DESC, A.OPE_SERIAL_NO"
                ' Covers eNone and any other value, giving plain OPE_SERIAL_NO order within each
                ' history.
                Case Else
                    Return " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO"
            End Select
        End Function
#End Region

#Region "取得・更新・削除"
        ''' <summary>１入退院分 (全科歴)を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelOpeHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Integer
            ' Passes two key values, so every department history under the admission is covered.
            Return clsCom.execDelKey(db, "MTI_OPE", pPatientNo, pHspHistoryNo)
        End Function

        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelOpeCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            ' The third key value, pChNo, limits the delete to one department history.
            Return clsCom.execDelKey(db, "MTI_OPE", pPatientNo, pHspHistoryNo, pChNo)
        End Function

        ''' <summary>１科歴分を取得する</summary>
        ''' <returns>datMTI_OPE_OneRec のリスト</returns>
        Public Function getOpeCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As ArrayList
            ' Reads MTI_OPE alone, without the master joins, so the ORDER BY is written out here
            ' and not taken from getOrder. getOrder's sorted branches refer to the D alias, which
            ' only SQL_SEL_PLUS defines. This list therefore ignores _sortMode.
            Return clsCom.getList(db, GetType(datMTI_OPE_OneRec), "SELECT A.* FROM MTI_OPE AS A" & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & " ORDER BY A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO", "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>１科歴分をマスタの名称付きで DataTable で取得する</summary>
        Public Function getOpePlusChDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable
            ' The LEFT JOINs keep an operation even when its division, anesthesia, part or count
            ' code has no master row. Those name columns then come back as DBNull in the
            ' DataTable.
            Return clsCom.getTable(db, SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO" & getOrder(), "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)
        End Function

        ''' <summary>１科歴分をマスタの名称付きで DataTable で取得する (接続はこの中で開く)</summary>
        Public Function getOpePlusChDa(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As DataTable
            ' Opens a connection from XCM.clsSysMst.ctlConfigData for this one read. Using
            ' disposes it when the Return leaves the block, and also on an exception. The returned
            ' DataTable stays readable afterwards because it holds its rows in memory.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return getOpePlusChDa(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        End Function

        ''' <summary>１入退院分をマスタの名称付きで DataTable で取得する</summary>
        Public Function getOpePlusHspDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As DataTable
            ' Same joins and sort as getOpePlusChDa, but without the CH_NO filter, so every
            ' department history of the admission comes back, grouped by CH_NO first.
            Return clsCom.getTable(db, SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" & getOrder(), "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo)
        End Function

        ''' <summary>１患者分をマスタの名称付きで DataTable で取得する</summary>
        Public Function getOpePlusPatientDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As DataTable
            ' Covers every admission of the patient. getOrder's leading HSP_HISTORY_NO keeps each
            ' admission's rows together.
            Return clsCom.getTable(db, SQL_SEL_PLUS & " WHERE A.PATIENT_NO = @PATIENT_NO" & getOrder(), "@PATIENT_NO", pPatientNo)
        End Function

        ''' <summary>DataRow からレコードを作る</summary>
        Public Function getOpePlusRecFromDataRow(ByVal pRow As DataRow) As datMTI_OPE_PLUS_OneRec
            ' Turns one row of a Plus*Da table back into a typed record. DirectCast throws
            ' InvalidCastException if the helper returns any other type.
            Return DirectCast(clsCom.getRecFromDataRow(GetType(datMTI_OPE_PLUS_OneRec), pRow), datMTI_OPE_PLUS_OneRec)
        End Function

        ''' <summary>
        ''' １件追加する
        ''' </summary>
        ''' <param name="pRec">レコード (dat*_OneRec、*_PLUS_OneRec) または DataRow</param>
        ''' <param name="pUpdFlg">True (省略時): 更新者・更新日時を今の利用者・日時にする。False: レコードの値のまま</param>
        ''' <returns>追加件数</returns>
        Public Function execInsOpeOneRec(ByVal db As XCM.clsDB, ByVal pRec As Object, Optional ByVal pUpdFlg As Boolean = True) As Integer
            ' A Nothing record returns 0 without touching the database.
            If pRec Is Nothing Then Return 0
            ' With pUpdFlg False, the updater fields already in the record are written unchanged.
            If pUpdFlg Then clsCom.setUpdInfo(pRec)
            ' The type passed is datMTI_OPE_OneRec whatever form pRec takes, and no column name
            ' follows it the way DEPT_NM follows the type in the medical cost details insert.
            Return clsCom.execInsRec(db, "MTI_OPE", GetType(datMTI_OPE_OneRec), pRec)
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
