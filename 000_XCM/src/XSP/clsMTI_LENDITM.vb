Namespace XSP

    ''' <summary>
    ''' （説明）貸出品目情報 (MTI_LENDITM) のデータアクセス
    ''' </summary>
    Public Class clsMTI_LENDITM
        Implements IDisposable

#Region "削除"
        ''' <summary>１入退院分 (全科歴) を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelLendItemHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As Integer
            ' All department histories of the stay are removed, including the department-history-0
            ' row of the admission unit.
            Return clsCom.execDelKey(db, "MTI_LENDITM", pPatientNo, pHspHistoryNo)
        End Function
        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelLendItemOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            ' This deletes the single row for one department history.
            Return clsCom.execDelKey(db, "MTI_LENDITM", pPatientNo, pHspHistoryNo, pChNo)
        End Function
        ''' <summary>１患者分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelLendItemPatient(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As Integer
            ' With only the patient number as key, this also covers the patient-unit row stored
            ' under stay 0 and department history 0.
            Return clsCom.execDelKey(db, "MTI_LENDITM", pPatientNo)
        End Function
#End Region

#Region "取得"
        ''' <summary>貸出物コード (1～5) ごとの MTI_LENDITM の列の接頭辞</summary>
        Private Shared ReadOnly COL_PREFIX() As String = {Nothing, "RECORD", "SUMMARY", "OTHER1", "OTHER2", "OTHER3"}

        ''' <summary>貸出物コードにあたる MTI_LENDITM の列の接頭辞 (1～5 でなければ Nothing。管理状況の画面 XSP080F010 も使う)</summary>
        Friend Shared Function getColPrefix(ByVal pLendItemCd As String) As String
            ' itemNo starts at 0 so that a failed parse leaves a value the range check rejects.
            Dim itemNo As Integer = 0
            ' Index 0 of COL_PREFIX is a placeholder so that codes index the array directly. For
            ' example, "2" gives "SUMMARY", while "0", "6" and "x" all return Nothing.
            If Not Integer.TryParse(pLendItemCd, itemNo) OrElse itemNo < 1 OrElse itemNo >= COL_PREFIX.Length Then Return Nothing
            Return COL_PREFIX(itemNo)
        End Function

        ''' <summary>
        ''' 貸出物マスタの各貸出物について、その単位 (診療科・入院・患者) の管理状況を取得する (接続はこの中で開く)
        ''' </summary>
        ''' <param name="pLendItemMst">貸出物マスタ (datMTM_LENDITEM のリスト)</param>
        ''' <returns>datLENDITM_INFO のリスト</returns>
        Public Function getLendItem(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, _
                                    ByVal pLendItemMst As ArrayList) As ArrayList
            ' This opens a connection for one call and delegates to the db overload, which runs
            ' one query per master entry on it.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return getLendItem(db, pPatientNo, pHspHistoryNo, pChNo, pLendItemMst)
            End Using
        End Function

        ''' <summary>
        ''' 貸出物マスタの各貸出物について、その単位 (診療科・入院・患者) の管理状況を取得する
        ''' </summary>
        ''' <param name="pLendItemMst">貸出物マスタ (datMTM_LENDITEM のリスト)</param>
        ''' <returns>datLENDITM_INFO のリスト</returns>
        Public Function getLendItem(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                                    ByVal pChNo As Integer, ByVal pLendItemMst As ArrayList) As ArrayList
            Dim ret As New ArrayList
            ' A missing master list gives an empty result, not Nothing.
            If pLendItemMst Is Nothing Then Return ret
            For Each mst As datMTM_LENDITEM In pLendItemMst
                ' A result record is created and added before any lookup, so every master entry
                ' appears in the output. Entries with a bad code or no stored row keep only their
                ' master fields.
                Dim rec As New datLENDITM_INFO With {.LENDITEM_CD = mst.LENDITEM_CD, .LENDITEM_NM = mst.LENDITEM_NM, _
                                                     .LENDITEM_RNM = mst.LENDITEM_RNM, .UNIT_CD = mst.UNIT_CD}
                ret.Add(rec)
                Dim p As String = getColPrefix(mst.LENDITEM_CD)
                ' A code outside 1 to 5 has no column pair, so the query is skipped.
                If p Is Nothing Then Continue For
                ' 単位ごとのキー (診療科: 入退院・科歴、入院: 入退院・0、患者: 0・0)
                Dim unitCd As Integer = 0
                ' If UNIT_CD is not a number, unitCd stays 0, and the two lines below compare that
                ' 0 with the unit enum values.
                Integer.TryParse(mst.UNIT_CD, unitCd)
                ' With pHspHistoryNo 3 and pChNo 2, a department-unit item reads key (3, 2) and a
                ' patient-unit item reads (0, 0). Any other unit value, including admission, reads
                ' (3, 0).
                Dim hspNo As Integer = If(unitCd = XCM.clsConst.Enum_LendUnit.PATIENT, 0, pHspHistoryNo)
                Dim chNo As Integer = If(unitCd = XCM.clsConst.Enum_LendUnit.DEPT, pChNo, 0)
                ' Column names cannot be bound as parameters, so the prefix is concatenated into
                ' the SQL; for example, "SUMMARY" reads SUMMARY_MNGSTATUS_CD and
                ' SUMMARY_RECEIPT_DT. The status master is joined on both item code and status
                ' code.
                Using dt As DataTable = clsCom.getTable(db, _
                        "SELECT L." & p & "_MNGSTATUS_CD AS MNGSTATUS_CD, L." & p & "_RECEIPT_DT AS RECEIPT_DT" & _
                        ", S.MNGSTATUS_NM, S.FIXED_CD1" & _
                        " FROM MTI_LENDITM AS L" & _
                        " LEFT JOIN MTM_LENDITEM_MNGSTATUS AS S" & _
                        " ON S.LENDITEM_CD = @LENDITEM_CD AND S.MNGSTATUS_CD = L." & p & "_MNGSTATUS_CD" & _
                        " WHERE L.PATIENT_NO = @PATIENT_NO AND L.HSP_HISTORY_NO = @HSP_HISTORY_NO AND L.CH_NO = @CH_NO", _
                        "@LENDITEM_CD", mst.LENDITEM_CD, "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", hspNo, "@CH_NO", chNo)
                    ' If no row exists for the key, the record keeps its master fields only.
                    ' Continue For leaves the Using block, so dt is still disposed.
                    If dt.Rows.Count = 0 Then Continue For
                    Dim dr As DataRow = dt.Rows(0)
                    ' Each column is checked for DBNull separately, because the left join yields
                    ' null names when the status code has no master row.
                    If Not IsDBNull(dr("MNGSTATUS_CD")) Then rec.MNGSTATUS_CD = dr("MNGSTATUS_CD").ToString()
                    If Not IsDBNull(dr("MNGSTATUS_NM")) Then rec.MNGSTATUS_NM = dr("MNGSTATUS_NM").ToString()
                    If Not IsDBNull(dr("FIXED_CD1")) Then rec.FIXED_CD1 = dr("FIXED_CD1").ToString()
                    ' The receipt date is turned into a "yyyy/MM/dd" string rather than kept as a
                    ' Date.
                    If Not IsDBNull(dr("RECEIPT_DT")) Then rec.RECEIPT_DT = CDate(dr("RECEIPT_DT")).ToString("yyyy/MM/dd")
                End Using
            Next
            ' The result is in the same order as the master list passed in.
            Return ret
        End Function
#End Region

#Region "貸出品目の取得・追加"
        ''' <summary>１件 (患者単位は 0・0、入院単位は科歴 0) の貸出品目を取得する</summary>
        ''' <returns>レコード (無ければ Nothing)</returns>
        Public Function getLendItemOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                                          ByVal pChNo As Integer) As datMTI_LENDITM_OneRec
            ' Per the stated keys, a patient-unit item is read with 0 and 0 and an admission-unit
            ' item with department history 0. The result is Nothing when no row exists.
            Return DirectCast(clsCom.getOneRec(db, GetType(datMTI_LENDITM_OneRec), _
                "SELECT * FROM MTI_LENDITM WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO", _
                "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo), datMTI_LENDITM_OneRec)
        End Function

        ''' <summary>１患者分の貸出品目をすべて取得する</summary>
        ''' <returns>datMTI_LENDITM_OneRec のリスト</returns>
        Public Function getLendItemPatient(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As ArrayList
            ' Rows are ordered by stay and then department history, so patient-unit rows at (0, 0)
            ' come first.
            Return clsCom.getList(db, GetType(datMTI_LENDITM_OneRec), _
                "SELECT * FROM MTI_LENDITM WHERE PATIENT_NO = @PATIENT_NO ORDER BY HSP_HISTORY_NO, CH_NO", "@PATIENT_NO", pPatientNo)
        End Function

        ''' <summary>貸出品目を１件追加する</summary>
        ''' <param name="pUpdFlg">True (省略時): 更新者・更新日時を今の利用者・日時にする。False: レコードの値のまま</param>
        ''' <returns>追加件数</returns>
        Public Function execInsLendItemOneRec(ByVal db As XCM.clsDB, ByVal pRec As datMTI_LENDITM_OneRec, _
                                              Optional ByVal pUpdFlg As Boolean = True) As Integer
            ' A null record inserts nothing and reports 0.
            If pRec Is Nothing Then Return 0
            ' The updater and time are stamped before the insert unless pUpdFlg is False.
            If pUpdFlg Then clsCom.setUpdInfo(pRec)
            Return clsCom.execInsRec(db, "MTI_LENDITM", GetType(datMTI_LENDITM_OneRec), pRec)
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' There is nothing to release; Dispose exists for Using blocks.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
