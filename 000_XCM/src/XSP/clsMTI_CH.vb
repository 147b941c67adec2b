Namespace XSP

    ''' <summary>
    ''' （説明）科歴情報 (MTI_CH) のデータアクセス
    ''' </summary>
    Public Class clsMTI_CH
        Implements IDisposable

#Region "取得"
        ''' <summary>
        ''' １科歴分の科歴情報 (マスタ名称付き) を取得する
        ''' </summary>
        ''' <returns>レコード (無ければ Nothing)</returns>
        Public Function getChPlusOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String, _
                                        ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As datMTI_CH_PLUS_OneRec
            ' sqlSelChPlus supplies the SELECT with master names, and only the WHERE is added
            ' here. flgDspParams wraps the keys to match that SELECT. Returns Nothing when the
            ' department history does not exist.
            Return DirectCast(clsCom.getOneRec(db, GetType(datMTI_CH_PLUS_OneRec), _
                sqlMTI_CH.sqlSelChPlus & _
                " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND A.CH_NO = @CH_NO", clsCom.flgDspParams( _
                "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo)), datMTI_CH_PLUS_OneRec)
        End Function

        ''' <summary>
        ''' １入退院分で指定のフラグ (入院時・退院時・主科) が立つ科歴を取得する (複数あれば科歴番号の大きいもの)
        ''' </summary>
        ''' <returns>レコード (無ければ Nothing)</returns>
        Public Function getChPlusFlg(ByVal db As XCM.clsDB, ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer, ByVal pFlg As sqlMTI_CH.Enum_Flg) As datMTI_CH_PLUS_OneRec
            Dim col As String
            ' col is always one of three fixed literals, so only constant text is joined into the
            ' SQL. Any value other than Hsp or OutHsp, including values added to Enum_Flg later,
            ' selects MAIN_DPM_FLG.
            Select Case pFlg
                Case sqlMTI_CH.Enum_Flg.Hsp : col = "A.HSP_FLG"
                Case sqlMTI_CH.Enum_Flg.OutHsp : col = "A.OUT_HSP_FLG"
                Case Else : col = "A.MAIN_DPM_FLG"
            End Select
            ' A flag counts as set when its value is non-zero. If CH_NO 1 and 3 both have the
            ' flag, the descending order puts 3 first, which is the row the summary promises.
            Return DirectCast(clsCom.getOneRec(db, GetType(datMTI_CH_PLUS_OneRec), _
                sqlMTI_CH.sqlSelChPlus & _
                " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO AND " & col & " <> 0" & _
                " ORDER BY A.CH_NO DESC", clsCom.flgDspParams( _
                "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo)), datMTI_CH_PLUS_OneRec)
        End Function

        ''' <summary>
        ''' １入退院の、フラグが立った最後の科歴 (マスタ名称付き) を取得する (接続はこの中で開く)
        ''' </summary>
        Public Function getChPlusFlg(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                                     ByVal pFlg As sqlMTI_CH.Enum_Flg) As datMTI_CH_PLUS_OneRec
            ' Opens and disposes its own connection around the overload that takes db. Use the
            ' other overload to stay on a caller's connection or transaction.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return getChPlusFlg(db, pPatientNo, pHspHistoryNo, pFlg)
            End Using
        End Function

        ''' <summary>
        ''' １入退院分の科歴情報 (マスタ名称付き) を科歴番号順に取得する
        ''' </summary>
        ''' <returns>datMTI_CH_PLUS_OneRec のリスト</returns>
        Public Function getChPlusHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer) As ArrayList
            ' Returns every department history of the admission in CH_NO order, for example 1, 2,
            ' 4 when 3 was deleted. Numbers are not renumbered.
            Return clsCom.getList(db, GetType(datMTI_CH_PLUS_OneRec), _
                sqlMTI_CH.sqlSelChPlus & _
                " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO ORDER BY A.CH_NO", clsCom.flgDspParams( _
                "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo))
        End Function

        ''' <summary>
        ''' １患者分の科歴情報 (マスタ名称付き) を入退院歴番号・科歴番号順に取得する
        ''' </summary>
        ''' <returns>datMTI_CH_PLUS_OneRec のリスト</returns>
        Public Function getChPlusPatient(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As ArrayList
            ' Orders by admission first, then department history, so the rows of each admission
            ' stay together.
            Return clsCom.getList(db, GetType(datMTI_CH_PLUS_OneRec), _
                sqlMTI_CH.sqlSelChPlus & " WHERE A.PATIENT_NO = @PATIENT_NO ORDER BY A.HSP_HISTORY_NO, A.CH_NO", clsCom.flgDspParams( _
                "@PATIENT_NO", pPatientNo))
        End Function

        ''' <summary>
        ''' １入退院分の科歴番号の最大値を取得する
        ''' </summary>
        ''' <returns>最大値 (科歴が無ければ 0)</returns>
        Public Function getMaxChNoHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, _
                                      ByVal pHspHistoryNo As Integer) As Integer
            ' MAX over no rows yields no value, and the doc comment says 0 is returned then.
            ' Existing CH_NO 1, 2, 4 gives 4; an admission with no department history gives 0.
            Return clsCom.getMaxNo(db, _
                "SELECT MAX(CH_NO) AS MAX_NO FROM MTI_CH WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO", _
                "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo)
        End Function
#End Region

#Region "削除"
        ''' <summary>１入退院分 (全科歴) を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelChHsp(ByVal db As XCM.clsDB, ByVal pPatientNo As String, _
                                     ByVal pHspHistoryNo As Integer) As Integer
            ' Deletes only MTI_CH rows. The detail tables (disease, childbirth and so on) have
            ' their own delete methods in their own classes.
            Return clsCom.execDelKey(db, "MTI_CH", pPatientNo, pHspHistoryNo)
        End Function

        ''' <summary>１科歴分を削除する</summary>
        ''' <returns>削除件数</returns>
        Public Function execDelChOneRec(ByVal db As XCM.clsDB, ByVal pPatientNo As String, _
                                        ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer) As Integer
            ' Removes one department history row. Its detail rows in other tables are not touched
            ' here.
            Return clsCom.execDelKey(db, "MTI_CH", pPatientNo, pHspHistoryNo, pChNo)
        End Function
#End Region

#Region "追加・件数の更新"
        ''' <summary>
        ''' 科歴情報を１件追加する (更新者・更新日時は今の利用者・日時にする)
        ''' </summary>
        ''' <param name="pRec">datMTI_CH_OneRec または datMTI_CH_PLUS_OneRec</param>
        ''' <returns>追加件数</returns>
        Public Function execInsChOneRec(ByVal db As XCM.clsDB, ByVal pRec As Object) As Integer
            ' A Nothing record inserts nothing and returns 0.
            If pRec Is Nothing Then Return 0
            ' Unlike the other insert methods, there is no flag here: the update user and time are
            ' always overwritten with the current ones.
            clsCom.setUpdInfo(pRec)
            ' GetType(datMTI_CH_OneRec) is passed even when pRec is a PLUS record, so the column
            ' set follows the plain record type.
            Return clsCom.execInsRec(db, "MTI_CH", GetType(datMTI_CH_OneRec), pRec)
        End Function

        ''' <summary>
        ''' １科歴の列を更新する (更新者・更新日時も付ける)
        ''' </summary>
        ''' <param name="pSet">SET 句 (値は @CNT1, @CNT2, @CNT3)</param>
        Private Function execUpdCh(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                                   ByVal pChNo As Integer, ByVal pSet As String, ByVal ParamArray pVals() As Object) As Integer
            ' The key, updater and time parameters are fixed. @LASTUPD_DT takes Now once, so every
            ' row this call touches gets the same timestamp.
            Dim prms As New List(Of Object)(New Object() {"@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo, _
                                                          "@LASTUPDUSER_CD", XCM.clsSysMst.getLoginId(), "@LASTUPD_DT", Now})
            ' Each value gets a sequential name: with pVals = (5, "1"), @CNT1 = 5 and @CNT2 = "1".
            ' pSet must use exactly these names in this order.
            For i As Integer = 0 To pVals.Length - 1
                prms.Add("@CNT" & (i + 1).ToString())
                prms.Add(pVals(i))
            Next
            ' pSet is joined directly into the SQL text. Every caller in this class passes a
            ' literal, and the values always travel as parameters. The updater columns are
            ' appended after pSet, so pSet must not contain them.
            Return clsCom.execSQL(db, "UPDATE MTI_CH SET " & pSet & ", LASTUPDUSER_CD = @LASTUPDUSER_CD, LASTUPD_DT = @LASTUPD_DT" & _
                                      " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO = @CH_NO", _
                                  prms.ToArray())
        End Function

        ''' <summary>１科歴の補助項目１の件数を更新する</summary>
        ''' <returns>更新件数</returns>
        Public Function execUpdChAsstItm1Count(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                            ByVal pChNo As Integer, ByVal pCount As Integer) As Integer
            ' Each count setter below follows the same pattern: one column set from @CNT1, with
            ' the updater and time stamped by execUpdCh.
            Return execUpdCh(db, pPatientNo, pHspHistoryNo, pChNo, "ASST_ITM1_COUNT = @CNT1", pCount)
        End Function

        ''' <summary>１科歴の補助項目２の件数を更新する</summary>
        ''' <returns>更新件数</returns>
        Public Function execUpdChAsstItm2Count(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                            ByVal pChNo As Integer, ByVal pCount As Integer) As Integer
            ' Sets only ASST_ITM2_COUNT. A missing key gives 0 rows updated, not an error from
            ' this code.
            Return execUpdCh(db, pPatientNo, pHspHistoryNo, pChNo, "ASST_ITM2_COUNT = @CNT1", pCount)
        End Function

        ''' <summary>１科歴の処置の件数を更新する</summary>
        ''' <returns>更新件数</returns>
        Public Function execUpdChCareCount(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                            ByVal pChNo As Integer, ByVal pCount As Integer) As Integer
            ' Overwrites CARE_COUNT with pCount. It does not add to the stored value.
            Return execUpdCh(db, pPatientNo, pHspHistoryNo, pChNo, "CARE_COUNT = @CNT1", pCount)
        End Function

        ''' <summary>１科歴の分娩の件数を更新する</summary>
        ''' <returns>更新件数</returns>
        Public Function execUpdChCbCount(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                            ByVal pChNo As Integer, ByVal pCount As Integer) As Integer
            ' Overwrites CB_COUNT. The count is supplied by the caller, not computed from the
            ' MTI_CB rows here.
            Return execUpdCh(db, pPatientNo, pHspHistoryNo, pChNo, "CB_COUNT = @CNT1", pCount)
        End Function

        ''' <summary>１科歴の救命救急の件数を更新する</summary>
        ''' <returns>更新件数</returns>
        Public Function execUpdChEmergencyCount(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                            ByVal pChNo As Integer, ByVal pCount As Integer) As Integer
            ' Same pattern as the other setters, for EMERGENCY_COUNT.
            Return execUpdCh(db, pPatientNo, pHspHistoryNo, pChNo, "EMERGENCY_COUNT = @CNT1", pCount)
        End Function

        ''' <summary>１科歴の手術の件数を更新する</summary>
        ''' <returns>更新件数</returns>
        Public Function execUpdChOpeCount(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                            ByVal pChNo As Integer, ByVal pCount As Integer) As Integer
            ' Changes only OPE_COUNT and leaves OPE_CHK as it is. Use execUpdChOpeCountPlus to
            ' keep both in step.
            Return execUpdCh(db, pPatientNo, pHspHistoryNo, pChNo, "OPE_COUNT = @CNT1", pCount)
        End Function

        ''' <summary>１科歴のパスの件数を更新する</summary>
        ''' <returns>更新件数</returns>
        Public Function execUpdChPathCount(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                            ByVal pChNo As Integer, ByVal pCount As Integer) As Integer
            ' Same pattern as the other setters, for PATH_COUNT.
            Return execUpdCh(db, pPatientNo, pHspHistoryNo, pChNo, "PATH_COUNT = @CNT1", pCount)
        End Function

        ''' <summary>１科歴の検査の件数を更新する</summary>
        ''' <returns>更新件数</returns>
        Public Function execUpdChTestCount(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                            ByVal pChNo As Integer, ByVal pCount As Integer) As Integer
            ' Same pattern as the other setters, for TEST_COUNT.
            Return execUpdCh(db, pPatientNo, pHspHistoryNo, pChNo, "TEST_COUNT = @CNT1", pCount)
        End Function

        ''' <summary>１科歴の手術の件数と手術の有無 (件数があれば 1、無ければ 0) を更新する</summary>
        ''' <returns>更新件数</returns>
        Public Function execUpdChOpeCountPlus(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                                              ByVal pChNo As Integer, ByVal pCount As Integer) As Integer
            ' OPE_CHK is written as the string "1" or "0". For example, pCount 3 gives "1", and 0
            ' or any negative value gives "0".
            Return execUpdCh(db, pPatientNo, pHspHistoryNo, pChNo, "OPE_COUNT = @CNT1, OPE_CHK = @CNT2", pCount, If(pCount > 0, "1", "0"))
        End Function

        ''' <summary>１科歴の病名の件数、がん登録済・がん登録予定の件数を更新する</summary>
        ''' <param name="pCount">病名の件数</param>
        ''' <param name="pCnrRegCount">がん登録済の件数</param>
        ''' <param name="pCnrRegExpectedCount">がん登録予定の件数</param>
        ''' <returns>更新件数</returns>
        Public Function execUpdChDiseaseCountPlus(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                                                  ByVal pChNo As Integer, ByVal pCount As Integer, ByVal pCnrRegCount As Integer, _
                                                  ByVal pCnrRegExpectedCount As Integer) As Integer
            ' The three counts fill @CNT1 to @CNT3 in argument order, so the order of the SET list
            ' must match the order of the arguments.
            Return execUpdCh(db, pPatientNo, pHspHistoryNo, pChNo, _
                             "DISEASE_COUNT = @CNT1, CNR_REG_COUNT = @CNT2, CNR_REG_EXPECTED_COUNT = @CNT3", _
                             pCount, pCnrRegCount, pCnrRegExpectedCount)
        End Function

        ''' <summary>
        ''' 同じ入退院の他の科歴で、登録状況が入院時のコードのものを退院時のコードにする
        ''' </summary>
        ''' <param name="pRegStatusHsp">登録状況 入院時のコード</param>
        ''' <param name="pRegStatusOutHsp">登録状況 退院時のコード</param>
        ''' <returns>更新件数</returns>
        Public Function execUpdChOtherRegStatus(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                                                ByVal pChNo As Integer, ByVal pRegStatusHsp As String, _
                                                ByVal pRegStatusOutHsp As String) As Integer
            ' CH_NO <> @CH_NO excludes the caller's own department history. For example, calling
            ' with CH_NO 2 on an admission with histories 1, 2 and 3 moves 1 and 3 from the
            ' admission-time code to the discharge-time code. Rows with any other code are left
            ' alone.
            Return clsCom.execSQL(db, _
                "UPDATE MTI_CH SET REG_STATUS_CD = @REG_STATUS_OUT_HSP, LASTUPDUSER_CD = @LASTUPDUSER_CD, LASTUPD_DT = @LASTUPD_DT" & _
                " WHERE PATIENT_NO = @PATIENT_NO AND HSP_HISTORY_NO = @HSP_HISTORY_NO AND CH_NO <> @CH_NO" & _
                " AND REG_STATUS_CD = @REG_STATUS_HSP", _
                "@REG_STATUS_OUT_HSP", pRegStatusOutHsp, "@LASTUPDUSER_CD", XCM.clsSysMst.getLoginId(), _
                "@LASTUPD_DT", Now, "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo, "@CH_NO", pChNo, _
                "@REG_STATUS_HSP", pRegStatusHsp)
        End Function
#End Region

#Region "DataTable での取得"
        ''' <summary>
        ''' １科歴分の科歴情報 (マスタ名称付き) を取得する (接続はこの中で開く)
        ''' </summary>
        Public Function getChPlusOneRec(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                                        ByVal pChNo As Integer) As datMTI_CH_PLUS_OneRec
            ' Connection-owning overload of getChPlusOneRec. The query finishes before the Using
            ' block disposes db.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return getChPlusOneRec(db, pPatientNo, pHspHistoryNo, pChNo)
            End Using
        End Function

        ''' <summary>１入退院分の科歴情報 (マスタ名称付き) を科歴番号順に DataTable で取得する</summary>
        Public Function getChPlusHspDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As DataTable
            ' Same SELECT and order as getChPlusHsp, returned as a DataTable instead of mapped
            ' records.
            Return clsCom.getTable(db, sqlMTI_CH.sqlSelChPlus & _
                " WHERE A.PATIENT_NO = @PATIENT_NO AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO ORDER BY A.CH_NO", clsCom.flgDspParams( _
                "@PATIENT_NO", pPatientNo, "@HSP_HISTORY_NO", pHspHistoryNo))
        End Function

        ''' <summary>１入退院分の科歴情報 (マスタ名称付き) を DataTable で取得する (接続はこの中で開く)</summary>
        Public Function getChPlusHspDa(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer) As DataTable
            ' Opens a connection only for this read and disposes it after the table is filled.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return getChPlusHspDa(db, pPatientNo, pHspHistoryNo)
            End Using
        End Function

        ''' <summary>１患者分の科歴情報 (マスタ名称付き) を入退院歴番号・科歴番号順に DataTable で取得する</summary>
        Public Function getChPlusPatientDa(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As DataTable
            ' DataTable form of getChPlusPatient, with the same ordering by admission and then
            ' department history.
            Return clsCom.getTable(db, sqlMTI_CH.sqlSelChPlus & _
                " WHERE A.PATIENT_NO = @PATIENT_NO ORDER BY A.HSP_HISTORY_NO, A.CH_NO", clsCom.flgDspParams("@PATIENT_NO", pPatientNo))
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' No fields to release; present so the class can be used in a Using block.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
