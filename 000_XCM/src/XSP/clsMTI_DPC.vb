Namespace XSP

    ''' <summary>
    ''' （説明）ＤＰＣ情報 (MTI_DPC) のデータアクセス
    ''' </summary>
    ''' <remarks>
    ''' １件のキーは 患者番号・入院日・診療科・様式年 (MODEL_YEAR)。様式年は ４桁の年、
    ''' 子の情報はその後に３桁の枝番 (例 "2008012") を付けた文字列。DPC_001～DPC_100 が入力値。
    ''' </remarks>
    Public Class clsMTI_DPC
        Implements IDisposable

        ''' <summary>入力値の列の数 (DPC_001～DPC_100)</summary>
        Private Const DPC_COUNT As Integer = 100

#Region "取得"
        ''' <summary>
        ''' 画面の入力項目 (項目番号・項目名・入力可否) を項目番号順に取得する
        ''' </summary>
        ''' <param name="pSqlNo">画面の項目の組</param>
        ''' <returns>datMTI_DPC_DPCITEMINFO のリスト</returns>
        Public Function getDPCItemInfo(ByVal pSqlNo As sqlMTI_DPC.Enum_SqlNo) As ArrayList
            ' A connection is opened here from the system configuration and closed when the Using
            ' block ends, including when Return leaves from inside it.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' The screen-item set enum is bound to @SQL_NO as its integer value; the statement
                ' text itself comes from sqlMTI_DPC.
                Return clsCom.getList(db, GetType(datMTI_DPC_DPCITEMINFO), sqlMTI_DPC.sqlSelDpcItm, "@SQL_NO", CInt(pSqlNo))
            End Using
        End Function

        ''' <summary>
        ''' キーの一致するＤＰＣ情報を取得する
        ''' </summary>
        ''' <param name="pHspDt">入院日 (日付の文字列)</param>
        ''' <param name="pDeptCd">診療科コード</param>
        ''' <param name="pModelYear">様式年 (キー)</param>
        ''' <returns>datMTI_DPC_DPCINFO のリスト (入院日が日付でなければ空)</returns>
        Public Function getDPCInfo(ByVal pPatientNo As String, ByVal pHspDt As String, ByVal pDeptCd As String, _
                                   ByVal pModelYear As String) As ArrayList
            ' The admission date is a key column, so it is parsed before any database work.
            Dim hspDt As Date
            ' A string that is not a date, such as "abc", returns an empty list without opening a
            ' connection.
            If Not Date.TryParse(pHspDt, hspDt) Then Return New ArrayList
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' sqlWhereKey supplies the four-key condition that delDPCInfo also uses. The
                ' parsed Date, not the caller's string, is bound to @HSP_DT.
                Return clsCom.getList(db, GetType(datMTI_DPC_DPCINFO), "SELECT * FROM MTI_DPC" & sqlMTI_DPC.sqlWhereKey, _
                    "@PATIENT_NO", pPatientNo, "@HSP_DT", hspDt, "@DEPT_CD", pDeptCd, "@MODEL_YEAR", pModelYear)
            End Using
        End Function

        ''' <summary>
        ''' キーの一致するＤＰＣ情報を１件取得する
        ''' </summary>
        ''' <returns>レコード (無ければ Nothing)</returns>
        Public Function getDPCInfoOneRec(ByVal pPatientNo As String, ByVal pHspDt As String, ByVal pDeptCd As String, _
                                         ByVal pModelYear As String) As datMTI_DPC_DPCINFO
            ' This reuses getDPCInfo, so an unparsable admission date also ends in Nothing here.
            Dim ret As ArrayList = getDPCInfo(pPatientNo, pHspDt, pDeptCd, pModelYear)
            If ret.Count = 0 Then Return Nothing
            ' If several rows match the key, only the first one returned is used.
            Return DirectCast(ret(0), datMTI_DPC_DPCINFO)
        End Function

        ''' <summary>
        ''' 患者の、様式年が指定の様式年と一致するＤＰＣ情報 (診療科の名称付き) を入院日順に取得する
        ''' </summary>
        ''' <param name="pModelYear">様式年 (年と枝番)</param>
        ''' <returns>datMTI_DPC_DPCINFO_PLUS のリスト</returns>
        Public Function getDPCInfoPlus(ByVal pPatientNo As String, ByVal pModelYear As String) As ArrayList
            ' Unlike getDPCInfo, the admission date and department are not keys here, so every
            ' admission of the patient with that model year is returned.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return clsCom.getList(db, GetType(datMTI_DPC_DPCINFO_PLUS), sqlMTI_DPC.sqlSelDpcPlus, _
                    "@PATIENT_NO", pPatientNo, "@MODEL_YEAR", pModelYear)
            End Using
        End Function
#End Region

#Region "追加・更新"
        ''' <summary>
        ''' ＤＰＣ情報を１件追加する
        ''' </summary>
        ''' <returns>追加件数</returns>
        Public Function addDPCInfo(ByVal db As XCM.clsDB, ByVal pRec As datMTI_DPC_DPCINFO) As Integer
            ' The record is inserted as given, with no updater stamp, unlike the screen-input
            ' overload below.
            If pRec Is Nothing Then Return 0
            Return clsCom.execInsRec(db, "MTI_DPC", GetType(datMTI_DPC_DPCINFO), pRec)
        End Function

        ''' <summary>
        ''' 画面の入力値からＤＰＣ情報を１件追加する
        ''' </summary>
        ''' <param name="pHspDt">入院日 (日付の文字列)</param>
        ''' <param name="pOutHspDt">退院日 (日付でなければ NULL)</param>
        ''' <param name="pModelYear">様式年 (キー)</param>
        ''' <param name="pDpcInfo">入力値 (添字 n が DPC_(n+1)、100 を超える分は使わない)</param>
        ''' <param name="pUserId">更新者</param>
        ''' <returns>追加件数 (入院日が日付でなければ 0)</returns>
        Public Function addDPCInfo(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, _
                                   ByVal pHspDt As String, ByVal pOutHspDt As String, ByVal pDeptCd As String, _
                                   ByVal pModelYear As String, ByVal pDpcInfo As String(), ByVal pUserId As String) As Integer
            Dim rec As New datMTI_DPC_DPCINFO
            ' TryParse writes straight into rec.HSP_DT. If parsing fails, nothing is inserted and
            ' 0 is returned.
            If Not Date.TryParse(pHspDt, rec.HSP_DT) Then Return 0
            ' 退院日が日付でなければ Nothing (NULL)
            If Not Date.TryParse(pOutHspDt, rec.OUT_HSP_DT) Then rec.OUT_HSP_DT = Nothing
            With rec
                .PATIENT_NO = pPatientNo
                .HSP_HISTORY_NO = pHspHistoryNo
                .DEPT_CD = pDeptCd
                .MODEL_YEAR = pModelYear
                ' The updater comes from the pUserId argument and the time from the local clock;
                ' setUpdInfo is not used in this path.
                .LASTUPDUSER_CD = pUserId
                .LASTUPD_DT = Now
            End With
            ' The loop bound is the smaller of 100 and the array length. A null array sets no
            ' inputs, three elements fill DPC_001 to DPC_003, and a 120-element array fills only
            ' up to DPC_100.
            For i As Integer = 0 To Math.Min(DPC_COUNT, If(pDpcInfo Is Nothing, 0, pDpcInfo.Length)) - 1
                ' The field name is built from the index: i = 0 gives "DPC_001" and i = 99 gives
                ' "DPC_100". The "000" format supplies the three-digit padding. Each such name
                ' must exist as a public field of datMTI_DPC_DPCINFO for the reflection lookup to
                ' find it.
                GetType(datMTI_DPC_DPCINFO).GetField("DPC_" & (i + 1).ToString("000")).SetValue(rec, pDpcInfo(i))
            Next
            Return clsCom.execInsRec(db, "MTI_DPC", GetType(datMTI_DPC_DPCINFO), rec)
        End Function

        ''' <summary>
        ''' キーの一致するＤＰＣ情報を、レコードの入退院 (患者番号・入退院歴番号・入院日・退院日・診療科) と
        ''' 様式年に付け替える (入力値はそのまま)
        ''' </summary>
        ''' <param name="pHspDt">元の入院日 (日付の文字列)</param>
        ''' <param name="pDeptCd">元の診療科コード</param>
        ''' <param name="pModelYear">元の様式年 (キー)</param>
        ''' <param name="pRec">付け替え先</param>
        ''' <returns>更新件数</returns>
        Public Function updDPCInfo(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspDt As String, _
                                   ByVal pDeptCd As String, ByVal pModelYear As String, ByVal pRec As datMTI_DPC_DPCINFO) As Integer
            Dim hspDt As Date
            ' The old admission date identifies the row being re-keyed; if it does not parse,
            ' nothing is updated and 0 is returned.
            If Not Date.TryParse(pHspDt, hspDt) Then Return 0
            ' New key values come from pRec and old key values from the parameters, so one row can
            ' be moved to another patient, stay, department or model year. No DPC_nnn value is
            ' passed, so the inputs are carried over.
            Return clsCom.execSQL(db, sqlMTI_DPC.sqlUpdDpcKey, _
                "@NEW_PATIENT_NO", pRec.PATIENT_NO, "@NEW_HSP_HISTORY_NO", pRec.HSP_HISTORY_NO, "@NEW_HSP_DT", pRec.HSP_DT, _
                "@NEW_OUT_HSP_DT", pRec.OUT_HSP_DT, _
                "@NEW_DEPT_CD", pRec.DEPT_CD, "@NEW_MODEL_YEAR", pRec.MODEL_YEAR, _
                "@LASTUPDUSER_CD", pRec.LASTUPDUSER_CD, "@LASTUPD_DT", pRec.LASTUPD_DT, _
                "@PATIENT_NO", pPatientNo, "@HSP_DT", hspDt, "@DEPT_CD", pDeptCd, "@MODEL_YEAR", pModelYear)
        End Function
#End Region

#Region "削除"
        ''' <summary>
        ''' 入院日・診療科・様式年 (キー) の一致するＤＰＣ情報を削除する
        ''' </summary>
        ''' <param name="pHspDt">入院日 (日付の文字列)</param>
        ''' <param name="pDeptCd">診療科コード</param>
        ''' <param name="pModelYear">様式年 (キー)</param>
        ''' <returns>削除件数</returns>
        Public Function delDPCInfo(ByVal db As XCM.clsDB, ByVal pPatientNo As String, ByVal pHspDt As String, _
                                   ByVal pDeptCd As String, ByVal pModelYear As String) As Integer
            Dim hspDt As Date
            ' An unparsable admission date deletes nothing and returns 0.
            If Not Date.TryParse(pHspDt, hspDt) Then Return 0
            ' The key condition and bound values match getDPCInfo, so the rows removed are the
            ' ones getDPCInfo would return for the same arguments.
            Return clsCom.execSQL(db, "DELETE FROM MTI_DPC" & sqlMTI_DPC.sqlWhereKey, _
                "@PATIENT_NO", pPatientNo, "@HSP_DT", hspDt, "@DEPT_CD", pDeptCd, "@MODEL_YEAR", pModelYear)
        End Function

        ''' <summary>
        ''' 患者のＤＰＣ情報をすべて削除する
        ''' </summary>
        ''' <returns>削除件数</returns>
        Public Function delDPCInfo(ByVal db As XCM.clsDB, ByVal pPatientNo As String) As Integer
            ' With only the patient number as key, every admission, department and model year of
            ' that patient is removed.
            Return clsCom.execDelKey(db, "MTI_DPC", pPatientNo)
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' There is nothing to release; Dispose exists so the class can be used in a Using block.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
