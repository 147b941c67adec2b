' Private helpers of this form: a check of whether any checkbox in an array is ticked, a rebuild
' of the MTW_INPUT_CHK work table from the client's error table, a Yes/No confirmation, and two
' jobs on the current patient's MTI_CB (delivery) data. Upd_BunbenInfoUpdate recalculates age,
' month age and child count and writes back only the rows that changed. Upd_BunbenInfoDelete
' removes the patient's MTI_CB, MTI_CB_CHILD and MTI_CB_SB records when basic info has gender code
' "1". In both jobs, the writes share one clsDB connection and transaction, which is rolled back
' and rethrown on any exception. Every method rethrows exceptions unchanged to its caller.
Imports System.Data.SqlClient
Imports XCM
Imports XCM.clsCDBAccess
Imports XCM.clsDB
Imports XCM.clsDao
Imports XCM.clsSysMst
Imports XCM.clsSysOut
Imports XSP

Partial Public Class MEN010F060
    Inherits MEN000F020

#Region "プライベートメソッド"

    ''' <summary>
    ''' チェックボックス状態取得処理
    ''' </summary>
    ''' <param name="rCheckBox"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function getCheckBoxState(ByVal rCheckBox() As CheckBox) As Boolean

        '処理開始ログ
        log(logLevel.DEBUG, "getCheckBoxState", "チェックボックス状態取得 Start")

        ' The result is True as soon as one box is checked, and False when none is. A Nothing or
        ' empty array also gives False.
        Try
            'パラメータチェック
            If rCheckBox Is Nothing OrElse (rCheckBox.Length = 0) Then
                Return False
            End If

            '-----------------------
            'チェックボックス状態取得
            '-----------------------
            For iPtr As Integer = 0 To rCheckBox.Length - 1
                ' The loop returns at the first checked box, so later boxes are never read.
                If rCheckBox(iPtr).Checked = True Then
                    Return True
                End If
            Next

            Return False
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' ワークテーブルデータ追加処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setErrorTable()

        '処理開始ログ
        log(logLevel.DEBUG, "setErrorTable", "ワークテーブルにデータ追加 Start")

        ' Declared outside the Try so that Finally can reach it.
        Dim rowERR As DataRow = Nothing

        Try

            'DBオブジェクト生成・DB接続
            Using ct1 As New clsDB(ctlConfigData, False)

                With ct1

                    '同一端末IDのデータを削除
                    .setSQL("DELETE FROM MTW_INPUT_CHK WHERE HOST_NM = @HOST_NM", False)
                    ' Rows are first deleted for this machine's name, so the table keeps only the
                    ' latest check result per terminal. Rows of other terminals are left alone.
                    .setParam("@HOST_NM", clsDB.DBDataType.DB_STRING)
                    .setVal("@HOST_NM", My.Computer.Name)
                    .execNonQuery()

                    ' Each row of the error table becomes one INSERT. The SQL and all parameters
                    ' are set again on every pass, before the values are bound. The inserted
                    ' HOST_NM comes from the row itself, not from My.Computer.Name as in the
                    ' DELETE.
                    For Each rowERR In Me.cliMEN010F060.getErrTable().Rows
                        '新規データ追加
                        .setSQL("INSERT INTO MTW_INPUT_CHK ( HOST_NM, PATIENT_NO, SERIAL_NO, HSP_HISTORY_NO, CH_NO, INFO_NM, INFO_SERIAL_NO, ERROR_KBN, ERROR_MESSAGE, LASTUPDUSER_CD, LASTUPD_DT) " _
                                & " VALUES (@HOST_NM,@PATIENT_NO,@SERIAL_NO,@HSP_HISTORY_NO,@CH_NO,@INFO_NM,@INFO_SERIAL_NO,@ERROR_KBN,@ERROR_MESSAGE,@LASTUPDUSER_CD,@LASTUPD_DT)", False)

                        .setParam("@HOST_NM", clsDB.DBDataType.DB_STRING)
                        .setParam("@PATIENT_NO", clsDB.DBDataType.DB_STRING)
                        .setParam("@SERIAL_NO", clsDB.DBDataType.DB_NUMERIC)
                        .setParam("@HSP_HISTORY_NO", clsDB.DBDataType.DB_NUMERIC)
                        .setParam("@CH_NO", clsDB.DBDataType.DB_NUMERIC)
                        .setParam("@INFO_NM", clsDB.DBDataType.DB_STRING)
                        .setParam("@INFO_SERIAL_NO", clsDB.DBDataType.DB_NUMERIC)
                        .setParam("@ERROR_KBN", clsDB.DBDataType.DB_STRING)
                        .setParam("@ERROR_MESSAGE", clsDB.DBDataType.DB_STRING)
                        .setParam("@LASTUPDUSER_CD", clsDB.DBDataType.DB_STRING)
                        .setParam("@LASTUPD_DT", clsDB.DBDataType.DB_DATE)

                        ct1.setVal("@HOST_NM", rowERR("HOST_NM").ToString())
                        ' For nullable numeric columns, a DBNull source value is bound with the
                        ' one-argument setVal. Any other value is passed through as the row holds
                        ' it.
                        If IsDBNull(rowERR("PATIENT_NO")) Then
                            ct1.setVal("@PATIENT_NO")
                        Else
                            ct1.setVal("@PATIENT_NO", rowERR("PATIENT_NO"))
                        End If
                        If IsDBNull(rowERR("SERIAL_NO")) Then
                            ct1.setVal("@SERIAL_NO")
                        Else
                            ct1.setVal("@SERIAL_NO", rowERR("SERIAL_NO"))
                        End If
                        If IsDBNull(rowERR("HSP_HISTORY_NO")) Then
                            ct1.setVal("@HSP_HISTORY_NO")
                        Else
                            ct1.setVal("@HSP_HISTORY_NO", rowERR("HSP_HISTORY_NO"))
                        End If
                        If IsDBNull(rowERR("CH_NO")) Then
                            ct1.setVal("@CH_NO")
                        Else
                            ct1.setVal("@CH_NO", rowERR("CH_NO"))
                        End If
                        ' Source and target names differ: INF_SERIAL_NAME goes to INFO_NM,
                        ' INF_SERIAL_NO to INFO_SERIAL_NO, ERR_CD to ERROR_KBN and ERR_MESSAGE1 to
                        ' ERROR_MESSAGE. String columns go through ToString, so a DBNull there is
                        ' stored as an empty string.
                        ct1.setVal("@INFO_NM", rowERR("INF_SERIAL_NAME").ToString())
                        If IsDBNull(rowERR("INF_SERIAL_NO")) Then
                            ct1.setVal("@INFO_SERIAL_NO")
                        Else
                            ct1.setVal("@INFO_SERIAL_NO", rowERR("INF_SERIAL_NO"))
                        End If

                        ct1.setVal("@ERROR_KBN", rowERR("ERR_CD").ToString())
                        ct1.setVal("@ERROR_MESSAGE", rowERR("ERR_MESSAGE1").ToString())

                        '最終更新者、最終更新日、の登録
                        ct1.setVal("@LASTUPD_DT", Now)
                        ' Now is read again for every row, so timestamps can differ slightly
                        ' within one rebuild. Every row gets the same login id.
                        ct1.setVal("@LASTUPDUSER_CD", getLoginId())
                        '更新処理実行
                        ct1.execNonQuery()

                    Next
                End With

            End Using

        Catch ex As Exception
            Throw
        Finally
            rowERR = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 自動修正確認メッセージ表示処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function ChkAutoEdit() As Boolean

        '処理開始ログ
        log(logLevel.DEBUG, "ChkAutoEdit", "自動修正確認メッセージ Start")

        ' Returns True only when the user answers Yes to message Q0005. Any other answer gives
        ' False.
        Try

            '自動修正を実行するメッセージボックス
            If confMsg("Q0005", New String() {"自動修正を実行", Nothing}) = MsgBoxResult.Yes Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 分娩時情報の更新
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Upd_BunbenInfoUpdate()
        '処理開始ログ
        log(logLevel.DEBUG, "Upd_BunbenInfoUpdate", "分娩時情報更新処理 Start")

        Dim CntParam As ArrayList
        Dim objCom As clsCom
        Dim r As DataRow = Nothing
        Dim RetDt As DataTable
        Dim UpdFlg As Boolean
        Dim CbAgeInt As Integer
        Dim CbMonthAgeInt As Integer
        Dim CbChildCount As Integer

        Try

            RetDt = New DataTable
            objCom = New clsCom()
            CntParam = New ArrayList
            ' The SELECT runs before the transaction starts. Because of the LEFT JOIN, a patient
            ' with no XTI_BASICINFO row still yields MTI_CB rows, but with a DBNull BIRTH_DT, so
            ' their ages are not recalculated.
            Using dbCon As New clsDB(ctlConfigData)

                ' クエリ発行
                dbCon.setSQLDa(" SELECT " _
                        & "  MTI_CB.PATIENT_NO," _
                        & " MTI_CB.HSP_HISTORY_NO," _
                        & " MTI_CB.CH_NO," _
                        & " MTI_CB.CB_DT," _
                        & " MTI_CB.CB_AGE," _
                        & " MTI_CB.CB_MONTH_AGE," _
                        & " MTI_CB.CHD_COUNT," _
                        & " XTI_BASICINFO.BIRTH_DT" _
                        & " FROM MTI_CB " _
                        & " LEFT JOIN XTI_BASICINFO ON (MTI_CB.PATIENT_NO = XTI_BASICINFO.PATIENT_NO) " _
                        & " WHERE MTI_CB.PATIENT_NO = @PATIENT_NO", False)
                dbCon.setParamDa("@PATIENT_NO", DBDataType.DB_STRING)
                dbCon.setValDa("@PATIENT_NO", Me.PatientNo)
                dbCon.execQueryDa(RetDt)

                ' One transaction covers every row's count query and UPDATE. A failure on any row
                ' rolls back the updates already made for earlier rows.
                dbCon.ctlTran(clsDB.TransactionAction.DB_TRAN_START)
                Try

                    For Each r In RetDt.Rows

                        '更新項目比較
                        UpdFlg = False
                        ' 修正があるか調べます

                        If Not IsDBNull(r("CB_DT")) AndAlso Not IsDBNull(r("BIRTH_DT")) Then
                            ' The age in years and months at delivery is computed from BIRTH_DT to
                            ' CB_DT. The comparison is done as strings. Example: stored CB_AGE 30
                            ' against computed 30 gives "30" = "30", so nothing changes. A DBNull
                            ' CB_AGE becomes "", which differs from "31", so the row is set to 31
                            ' and marked for update.
                            objCom.setCalcNenGetuNiti(CDate(r("BIRTH_DT")), CDate(r("CB_DT")), CbAgeInt, CbMonthAgeInt, CbChildCount)
                            If Not (r("CB_AGE").ToString() = CStr(CbAgeInt)) Then
                                r("CB_AGE") = CbAgeInt
                                UpdFlg = True
                            End If
                            If Not (r("CB_MONTH_AGE").ToString() = CStr(CbMonthAgeInt)) Then
                                r("CB_MONTH_AGE") = CbMonthAgeInt
                                UpdFlg = True
                            End If
                        End If

                        ' 子の数を再取得し、任意で書き換えるか確認します。
                        dbCon.setSQL("SELECT Count(*) AS CNT" _
                              & " FROM MTI_CB_CHILD" _
                              & " WHERE PATIENT_NO = @PATIENT_NO" _
                              & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                              & " AND CH_NO = @CH_NO", False)
                        ' The parameters are redefined for every row because the same connection
                        ' alternates between this count query and the UPDATE.
                        dbCon.setParam("@PATIENT_NO", DBDataType.DB_STRING)
                        dbCon.setParam("@HSP_HISTORY_NO", DBDataType.DB_NUMERIC)
                        dbCon.setParam("@CH_NO", DBDataType.DB_NUMERIC)


                        '子の数を数えているくだり
                        dbCon.setVal("@PATIENT_NO", r("PATIENT_NO"))
                        dbCon.setVal("@HSP_HISTORY_NO", r("HSP_HISTORY_NO"))
                        dbCon.setVal("@CH_NO", r("CH_NO"))

                        ' CntParam is shared by all rows and cleared after each read, so each row
                        ' compares only against its own count result.
                        dbCon.execQuery(GetType(datRetCountInfo), CntParam, False)

                        If CntParam.Count <> 0 AndAlso TryCast(CntParam(0), datRetCountInfo) IsNot Nothing Then
                            With CType(CntParam(0), datRetCountInfo)
                                'データ比較
                                If .CNT <> (If(IsDBNull(r("CHD_COUNT")), 0, r("CHD_COUNT"))) Then
                                    r("CHD_COUNT") = .CNT
                                    UpdFlg = True
                                End If
                            End With
                        End If
                        CntParam.Clear()

                        '更新
                        If UpdFlg Then
                            ' The UPDATE writes all three columns from the in-memory row,
                            ' including those left as read. So a row with a missing CB_DT or
                            ' BIRTH_DT gets its ages written back unchanged when only the child
                            ' count differs.
                            dbCon.setSQL(" UPDATE MTI_CB" _
                                    & " SET  LASTUPDUSER_CD = @LASTUPDUSER_CD," _
                                    & " LASTUPD_DT = @LASTUPD_DT," _
                                    & " CB_AGE = @CB_AGE," _
                                    & " CB_MONTH_AGE = @CB_MONTH_AGE," _
                                    & " CHD_COUNT = @CHD_COUNT" _
                                    & " WHERE PATIENT_NO = @PATIENT_NO" _
                                    & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                                    & " AND CH_NO = @CH_NO" _
                                    , False)

                            dbCon.setParam("@PATIENT_NO", DBDataType.DB_STRING)
                            dbCon.setParam("@HSP_HISTORY_NO", DBDataType.DB_NUMERIC)
                            dbCon.setParam("@CH_NO", DBDataType.DB_NUMERIC)
                            dbCon.setParam("@LASTUPD_DT", DBDataType.DB_DATE)
                            dbCon.setParam("@LASTUPDUSER_CD", DBDataType.DB_STRING)
                            dbCon.setParam("@CB_AGE", DBDataType.DB_NUMERIC)
                            dbCon.setParam("@CB_MONTH_AGE", DBDataType.DB_NUMERIC)
                            dbCon.setParam("@CHD_COUNT", DBDataType.DB_NUMERIC)

                            dbCon.setVal("@PATIENT_NO", r("PATIENT_NO"))
                            dbCon.setVal("@HSP_HISTORY_NO", r("HSP_HISTORY_NO"))
                            dbCon.setVal("@CH_NO", r("CH_NO"))
                            dbCon.setVal("@LASTUPD_DT", Now)
                            dbCon.setVal("@LASTUPDUSER_CD", getLoginId)
                            dbCon.setVal("@CB_AGE", r("CB_AGE"), False)
                            dbCon.setVal("@CB_MONTH_AGE", r("CB_MONTH_AGE"), False)
                            dbCon.setVal("@CHD_COUNT", r("CHD_COUNT"), False)

                            dbCon.execNonQuery(False)

                        End If
                    Next
                    ' The commit is reached only after every row has been processed without error.
                    dbCon.ctlTran(clsDB.TransactionAction.DB_TRAN_COMMIT)

                Catch ex As Exception
                    dbCon.ctlTran(clsDB.TransactionAction.DB_TRAN_ROLLBACK)
                    Throw
                End Try

            End Using


        Catch ex As Exception
            Throw
        Finally
            ' Finally clears the locals, whether the method succeeds or throws.
            RetDt = Nothing
            r = Nothing
            CbAgeInt = Nothing
            CbMonthAgeInt = Nothing
            CbChildCount = Nothing
            objCom = Nothing
            UpdFlg = False
            CntParam = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 分娩時情報より削除を行います
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub Upd_BunbenInfoDelete()
        '処理開始ログ
        log(logLevel.DEBUG, "Upd_BunbenInfoDelete", "分娩時情報削除処理 Start")

        Dim r As DataRow
        Dim RetDt As DataTable

        Try

            RetDt = New DataTable
            Using ct1 As New clsDB(ctlConfigData)

                With ct1

                    ' 対象レコードが存在するかの調査を行います。
                    ' クエリ発行
                    .setSQLDa(" SELECT " _
                            & "  MTI_CB.PATIENT_NO," _
                            & " MTI_CB.HSP_HISTORY_NO," _
                            & " MTI_CB.CH_NO," _
                            & " XTI_BASICINFO.GENDER_CD" _
                            & " FROM MTI_CB " _
                            & " LEFT JOIN XTI_BASICINFO ON (MTI_CB.PATIENT_NO = XTI_BASICINFO.PATIENT_NO) " _
                            & " WHERE MTI_CB.PATIENT_NO = @PATIENT_NO" _
                            & " AND XTI_BASICINFO.GENDER_CD = @GENDER_CD", False)
                    ' The GENDER_CD filter in WHERE drops rows where the LEFT JOIN found no basic
                    ' info. So a patient without an XTI_BASICINFO row is never matched and nothing
                    ' is deleted.
                    .setParamDa("@PATIENT_NO", DBDataType.DB_STRING)
                    .setValDa("@PATIENT_NO", Me.PatientNo)
                    .setParamDa("@GENDER_CD", DBDataType.DB_STRING)
                    .setValDa("@GENDER_CD", CStr(1))
                    .execQueryDa(RetDt)

                    ' GENDER_CDの男は削除です。
                End With

                ' The transaction starts after the existence query. RetDt is used only for its row
                ' count.
                ct1.ctlTran(clsDB.TransactionAction.DB_TRAN_START)

                Try
                    '分娩時情報 存在チェック
                    If Not RetDt.Rows.Count = 0 Then

                        ' 分娩時情報
                        Using ct2 As New XSP.clsMTI_CB()
                            ' All three deletes receive ct1, so they run inside its transaction
                            ' and are committed or rolled back together. They run in this order:
                            ' parent, then children, then maternal state.
                            ct2.execDelCbPatient(ct1, PatientNo)
                        End Using

                        ' 分娩時情報(子ども)
                        Using ct2 As New XSP.clsMTI_CB_CHILD()
                            ct2.execDelCbChildPatient(ct1, PatientNo)
                        End Using

                        ' 分娩時情報(母体状態/産後アセス)
                        Using ct2 As New XSP.clsMTI_CB_SB()
                            ct2.execDelCbSbPatient(ct1, PatientNo)
                        End Using

                    End If

                    ' The commit also runs when no rows matched, in which case the transaction is
                    ' empty.
                    ct1.ctlTran(clsDB.TransactionAction.DB_TRAN_COMMIT)

                Catch ex As Exception
                    ct1.ctlTran(clsDB.TransactionAction.DB_TRAN_ROLLBACK)
                    Throw
                End Try
            End Using


        Catch ex As Exception
            ' Exceptions from opening the connection or running the query reach this outer handler
            ' and are rethrown unchanged.
            Throw
        Finally
            RetDt = Nothing
            r = Nothing
        End Try

    End Sub

#End Region

End Class
