' Brings one patient's stored derived values back in line with their sources. It recomputes
' surgery age and pre-op and post-op day counts from the record dates, takes classification codes
' for surgery, care and test records from a master looked up by MNG_DIV and MNG_NO, and sets the
' basic-info last-discharge date from the discharge date. Each Upd_ method loads its rows through
' cliMEN010F060 for Me.PatientNo, opens its own clsDB, calls ctlTran(0), updates only the rows it
' changed, and calls ctlTran(1) after the loop. Any exception calls ctlTran(2) and is rethrown, so
' one bad row stops that method's whole batch. Chk_GrpInfoUpdate serves the three classification
' methods and runs on the caller's connection.
Imports XCM
Imports XSP

Partial Public Class MEN010F060
    Inherits MEN000F020
#Region " クラス変数 "

#End Region

#Region " ＜手術情報_手術時年齢、術前日数、術後日数の修正処理＞ "

    ''' <summary>
    ''' 手術情報_手術時年齢、術前日数、術後日数の修正処理<br/>
    ''' ※生年月日より手術時年齢を算出し、算出結果と一致していない場合、該当する手術レコードを更新する。
    ''' </summary>
    Private Sub Upd_OpeCalcInfoUpdate()

        ' Each row is checked for three things in turn: age at surgery, post-op days and pre-op
        ' days. A row is written once, with all five derived columns, if any of the three changed.
        log(clsSysMst.logLevel.DEBUG, "Upd_OpeCalcInfoUpdate", "手術情報_手術時年齢、術前日数、術後日数修正処理 Start")

        Dim dbCom As clsCom = Nothing
        Dim calcCommon As clsMENCOMMON = Nothing

        Dim opeInfoList As ArrayList = Nothing

        ' The age parts are declared outside the loop and refilled per row. They are only read
        ' inside the block that has just filled them, so values left from an earlier row are never
        ' compared.
        Dim ageYear As Integer = 0
        Dim ageMonth As Integer = 0
        Dim ageDay As Integer = 0

        ' calcRes is reused by the post-op and pre-op blocks. Each block sets it again through
        ' TryParse before reading it.
        Dim calcRes As Integer = 0

        Dim chg0 As Boolean = False         ' 変更有無フラグ

        Try
            dbCom = New clsCom
            calcCommon = New clsMENCOMMON

            '手術情報の取得
            opeInfoList = cliMEN010F060.getOpeInfo(Me.PatientNo)

            'DB接続
            Using db As New clsDB(clsSysMst.ctlConfigData)

                'トランザクション開始
                db.ctlTran(0)
                ' This inner Try guards everything done after ctlTran(0), so a failure on any row
                ' reaches ctlTran(2) before the exception goes up.
                Try

                    'レコード分繰り返し
                    For Each opeInfo As datOpeInfo In opeInfoList

                        ' This resets per row, so a change found on one row never causes an update
                        ' of the next.
                        chg0 = False

                        '生年月日、手術年月日を日付型をチェック

                        If cliMEN010F060.IsDateEx(opeInfo.BIRTH_DT) AndAlso cliMEN010F060.IsDateEx(opeInfo.OPE_DT) Then

                            ' The three age values come back through the ByRef arguments. They are
                            ' computed only when both the birth date and the surgery date pass
                            ' IsDateEx.
                            dbCom.setCalcNenGetuNiti(opeInfo.BIRTH_DT.Value, opeInfo.OPE_DT.Value, ageYear, ageMonth, ageDay)

                            '取得した年月日と格納している年月日に相違がある場合、更新対象とする
                            If opeInfo.OPE_AGE IsNot Nothing = True AndAlso opeInfo.OPE_AGE <> ageYear Then
                                opeInfo.OPE_AGE = ageYear
                                chg0 = True
                            End If
                            If opeInfo.OPE_MONTH_AGE IsNot Nothing = True AndAlso opeInfo.OPE_MONTH_AGE <> ageMonth Then
                                opeInfo.OPE_MONTH_AGE = ageMonth
                                chg0 = True
                            End If
                            If opeInfo.OPE_DAY_AGE IsNot Nothing = True AndAlso opeInfo.OPE_DAY_AGE <> ageDay Then
                                opeInfo.OPE_DAY_AGE = ageDay
                                chg0 = True
                            End If


                        End If

                        '術後日数の計算
                        If (cliMEN010F060.IsDateEx(opeInfo.END_DT) OrElse cliMEN010F060.IsDateEx(opeInfo.OPE_DT)) AndAlso cliMEN010F060.IsDateEx(opeInfo.OUT_HSP_DT) Then

                            ' If the helper's result is not an integer, it counts as 0. Which of
                            ' END_DT and OPE_DT is used is up to calcAfterOpeDays; this check only
                            ' needs one of them to be a valid date, along with OUT_HSP_DT.
                            If Integer.TryParse(calcCommon.calcAfterOpeDays(opeInfo.OUT_HSP_DT, opeInfo.END_DT, opeInfo.OPE_DT), calcRes) = False Then
                                calcRes = 0
                            End If

                            ' A stored null and a stored 0 are treated alike. They are only
                            ' replaced by a nonzero result; for example, null with calcRes 0 stays
                            ' unchanged. A stored nonzero value that differs is overwritten even
                            ' by 0. For example, stored 5 with an unparsable result becomes 0.
                            If opeInfo.AFTER_OPE_DAYS Is Nothing = True OrElse opeInfo.AFTER_OPE_DAYS.Value = 0 Then
                                If calcRes <> 0 Then
                                    opeInfo.AFTER_OPE_DAYS = calcRes
                                    chg0 = True
                                End If

                            ElseIf opeInfo.AFTER_OPE_DAYS.Value <> calcRes Then
                                opeInfo.AFTER_OPE_DAYS = calcRes
                                chg0 = True
                            End If

                        End If

                        '術前日数の計算
                        If cliMEN010F060.IsDateEx(opeInfo.OPE_DT) AndAlso cliMEN010F060.IsDateEx(opeInfo.HSP_DT) Then

                            ' Needs both the admission date and the surgery date to be valid. A
                            ' result that is not an integer becomes 0, as in the post-op block.
                            If Integer.TryParse(calcCommon.calcPreOpeDays(opeInfo.HSP_DT, opeInfo.OPE_DT), calcRes) = False Then
                                calcRes = 0
                            End If

                            ' Same rule as for post-op days: null and 0 are filled only with a
                            ' nonzero result, and any other stored value is overwritten on
                            ' mismatch.
                            If opeInfo.PRE_OPE_DAYS Is Nothing = True OrElse opeInfo.PRE_OPE_DAYS.Value = 0 Then
                                If calcRes <> 0 Then
                                    opeInfo.PRE_OPE_DAYS = calcRes
                                    chg0 = True
                                End If

                            ElseIf opeInfo.PRE_OPE_DAYS.Value <> calcRes Then
                                opeInfo.PRE_OPE_DAYS = calcRes
                                chg0 = True
                            End If

                        End If

                        ' The UPDATE writes every derived column from the in-memory row, including
                        ' those that did not change. The row is identified by the four key columns
                        ' PATIENT_NO, HSP_HISTORY_NO, CH_NO and OPE_SERIAL_NO.
                        If chg0 = True Then
                            'データ更新
                            db.setSQL(
                                "UPDATE MTI_OPE SET " _
                                 & " OPE_AGE = @OPE_AGE" _
                                 & ", OPE_MONTH_AGE = @OPE_MONTH_AGE" _
                                 & ", OPE_DAY_AGE = @OPE_DAY_AGE" _
                                 & ", AFTER_OPE_DAYS = @AFTER_OPE_DAYS" _
                                 & ", PRE_OPE_DAYS = @PRE_OPE_DAYS" _
                                 & ", LASTUPDUSER_CD = @LASTUPDUSER_CD" _
                                 & ", LASTUPD_DT = @LASTUPD_DT " _
                                & " WHERE PATIENT_NO = @PATIENT_NO " _
                                 & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " _
                                 & " AND CH_NO = @CH_NO " _
                                 & " AND OPE_SERIAL_NO = @OPE_SERIAL_NO")
                            db.setParam("@PATIENT_NO", XCM.clsDB.sqlDBType.VARCHAR)
                            db.setParam("@HSP_HISTORY_NO", XCM.clsDB.sqlDBType.INT)
                            db.setParam("@CH_NO", XCM.clsDB.sqlDBType.INT)
                            db.setParam("@OPE_SERIAL_NO", XCM.clsDB.sqlDBType.INT)
                            db.setParam("@OPE_AGE", XCM.clsDB.sqlDBType.INT)
                            db.setParam("@OPE_MONTH_AGE", XCM.clsDB.sqlDBType.INT)
                            db.setParam("@OPE_DAY_AGE", XCM.clsDB.sqlDBType.INT)
                            db.setParam("@AFTER_OPE_DAYS", XCM.clsDB.sqlDBType.INT)
                            db.setParam("@PRE_OPE_DAYS", XCM.clsDB.sqlDBType.INT)
                            db.setParam("@LASTUPD_DT", XCM.clsDB.sqlDBType.TIMESTAMP)
                            db.setParam("@LASTUPDUSER_CD", XCM.clsDB.sqlDBType.VARCHAR)

                            ' The three numeric keys are read with .Value. A row whose key is null
                            ' throws here, and ctlTran(2) then runs for the whole batch.
                            db.setVal("@PATIENT_NO", opeInfo.PATIENT_NO)
                            db.setVal("@HSP_HISTORY_NO", opeInfo.HSP_HISTORY_NO.Value, False)
                            db.setVal("@CH_NO", opeInfo.CH_NO.Value, False)
                            db.setVal("@OPE_SERIAL_NO", opeInfo.OPE_SERIAL_NO.Value, False)
                            ' Null ages (age, month age, day age) are sent with no value and
                            ' stay null, since 0 is a real age. Null pre-op and post-op day
                            ' counts are sent as 0, which the checks treat the same as null.
                            If opeInfo.OPE_AGE IsNot Nothing Then
                                db.setVal("@OPE_AGE", opeInfo.OPE_AGE.Value, False)
                            Else
                                db.setVal("@OPE_AGE")
                            End If
                            If opeInfo.OPE_MONTH_AGE IsNot Nothing Then
                                db.setVal("@OPE_MONTH_AGE", opeInfo.OPE_MONTH_AGE.Value, False)
                            Else
                                db.setVal("@OPE_MONTH_AGE")
                            End If
                            If opeInfo.OPE_DAY_AGE IsNot Nothing Then
                                db.setVal("@OPE_DAY_AGE", opeInfo.OPE_DAY_AGE.Value, False)
                            Else
                                db.setVal("@OPE_DAY_AGE")
                            End If
                            If opeInfo.AFTER_OPE_DAYS IsNot Nothing Then
                                db.setVal("@AFTER_OPE_DAYS", opeInfo.AFTER_OPE_DAYS.Value, False)
                            Else
                                db.setVal("@AFTER_OPE_DAYS", 0, False)
                            End If
                            If opeInfo.PRE_OPE_DAYS IsNot Nothing Then
                                db.setVal("@PRE_OPE_DAYS", opeInfo.PRE_OPE_DAYS.Value, False)
                            Else
                                db.setVal("@PRE_OPE_DAYS", 0, False)
                            End If

                            ' The update timestamp and user are set on every written row, taken at
                            ' the time each statement is prepared.
                            db.setVal("@LASTUPD_DT", Now)
                            db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())

                            db.execNonQuery()
                        End If

                    Next

                    ' Reached only after every row in the list has been processed without an
                    ' exception.
                    db.ctlTran(1)
                Catch ex As Exception
                    ' Runs before the rethrow, so the caller still sees the original exception.
                    db.ctlTran(2)
                    Throw
                End Try
            End Using
        Catch ex As Exception
            ' The outer handler only rethrows. It also covers a failure while loading the list or
            ' opening the connection, which happens before any transaction exists.
            Throw
        Finally
            ' These locals are cleared whether the method succeeds or throws.
            dbCom = Nothing
            calcCommon = Nothing
            opeInfoList = Nothing
        End Try

    End Sub

#End Region

#Region " ＜手術分類コードの修正処理＞ "
    ''' <summary>
    ''' 手術分類コードの修正処理<br/>
    ''' ※手術名テーブルを参照し、手術情報の分類コード(大、中、3桁)の整合性を確保する
    ''' </summary>
    Private Sub Upd_OpeGrpInfoUpdate()

        ' Surgery rows are loaded again here rather than reused from the age pass. A row is
        ' updated when Chk_GrpInfoUpdate reports that it changed any of the three codes.
        log(clsSysMst.logLevel.DEBUG, "Upd_OpeGrpInfoUpdate", "手術分類コードの修正処理 Start")

        Dim opeInfoList As ArrayList = Nothing

        Try
            '手術情報の取得
            opeInfoList = cliMEN010F060.getOpeInfo(Me.PatientNo)

            'DB接続
            Using db As New clsDB(clsSysMst.ctlConfigData)

                'トランザクション開始
                db.ctlTran(0)
                ' Chk_GrpInfoUpdate must run before the UPDATE is prepared. It runs its own SELECT
                ' on the same db object and changes the opeInfo codes in place through ByRef, and
                ' the UPDATE then writes those changed codes.
                Try

                    'レコード分繰り返し
                    For Each opeInfo As datOpeInfo In opeInfoList

                        '手術分類コードの修正処理
                        If Chk_GrpInfoUpdate(db, opeInfo.MNG_DIV, opeInfo.MNG_NO, opeInfo.L_GRP_CD, opeInfo.M_GRP_CD, opeInfo.DIGS3_GRP_CD) = True Then

                            'データ更新
                            db.setSQL(
                                "UPDATE MTI_OPE SET " _
                                  & " L_GRP_CD = @L_GRP_CD" _
                                  & ", M_GRP_CD = @M_GRP_CD" _
                                  & ", DIGS3_GRP_CD = @DIGS3_GRP_CD" _
                                  & ", LASTUPDUSER_CD = @LASTUPDUSER_CD" _
                                  & ", LASTUPD_DT = @LASTUPD_DT " _
                                & " WHERE PATIENT_NO = @PATIENT_NO " _
                                  & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " _
                                  & " AND CH_NO = @CH_NO " _
                                  & " AND OPE_SERIAL_NO = @OPE_SERIAL_NO")
                            ' The parameters must be declared again for every row, because the
                            ' lookup inside Chk_GrpInfoUpdate replaced the statement on this db
                            ' object.
                            db.setParam("@PATIENT_NO", XCM.clsDB.sqlDBType.VARCHAR)
                            db.setParam("@HSP_HISTORY_NO", XCM.clsDB.sqlDBType.INT)
                            db.setParam("@CH_NO", XCM.clsDB.sqlDBType.INT)
                            db.setParam("@OPE_SERIAL_NO", XCM.clsDB.sqlDBType.INT)
                            db.setParam("@L_GRP_CD", XCM.clsDB.sqlDBType.VARCHAR)
                            db.setParam("@M_GRP_CD", XCM.clsDB.sqlDBType.VARCHAR)
                            db.setParam("@DIGS3_GRP_CD", XCM.clsDB.sqlDBType.VARCHAR)
                            db.setParam("@LASTUPD_DT", XCM.clsDB.sqlDBType.TIMESTAMP)
                            db.setParam("@LASTUPDUSER_CD", XCM.clsDB.sqlDBType.VARCHAR)

                            ' Unlike the age pass, these setVal calls pass no third argument. A
                            ' null key still throws on .Value.
                            db.setVal("@PATIENT_NO", opeInfo.PATIENT_NO)
                            db.setVal("@HSP_HISTORY_NO", opeInfo.HSP_HISTORY_NO.Value)
                            db.setVal("@CH_NO", opeInfo.CH_NO.Value)
                            db.setVal("@OPE_SERIAL_NO", opeInfo.OPE_SERIAL_NO.Value)
                            db.setVal("@L_GRP_CD", opeInfo.L_GRP_CD)
                            db.setVal("@M_GRP_CD", opeInfo.M_GRP_CD)
                            db.setVal("@DIGS3_GRP_CD", opeInfo.DIGS3_GRP_CD)
                            db.setVal("@LASTUPD_DT", Now)
                            db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())

                            db.execNonQuery()
                        End If
                    Next

                    ' Reached only when every surgery row was checked, and updated if needed,
                    ' without an exception.
                    db.ctlTran(1)
                Catch ex As Exception
                    ' Runs before the rethrow, so the caller still sees the original exception.
                    db.ctlTran(2)
                    Throw
                End Try
            End Using
        Catch ex As Exception
            Throw
        Finally
            opeInfoList = Nothing
        End Try
    End Sub
#End Region

#Region " ＜治療分類コードの修正処理＞ "
    ''' <summary>
    ''' 治療分類コードの修正処理<br/>
    ''' ※治療名テーブルを参照し、手術情報の分類コード(大、中、3桁)の整合性を確保する
    ''' </summary>
    Private Sub Upd_CareGrpInfoUpdate()

        ' Works like the surgery classification pass but runs over care rows. Each row is keyed by
        ' CARE_SERIAL_NO and written to MTI_CARE.
        log(clsSysMst.logLevel.DEBUG, "Upd_CareGrpInfoUpdate", "治療分類コードの修正処理 Start")

        Dim careInfoList As ArrayList = Nothing

        Try
            '治療情報の取得
            careInfoList = cliMEN010F060.getCareInfo(Me.PatientNo)

            'DB接続
            Using db As New clsDB(clsSysMst.ctlConfigData)

                'トランザクション開始
                db.ctlTran(0)
                ' Same order as the surgery pass: the lookup in Chk_GrpInfoUpdate changes
                ' careInfo's codes in place, then the UPDATE is prepared on the same db object.
                Try

                    'レコード分繰り返し
                    For Each careInfo As datCareInfo In careInfoList

                        '治療分類コードの修正処理
                        If Chk_GrpInfoUpdate(db, careInfo.MNG_DIV, careInfo.MNG_NO, careInfo.L_GRP_CD, careInfo.M_GRP_CD, careInfo.DIGS3_GRP_CD) = True Then

                            'データ更新
                            db.setSQL(
                                "UPDATE MTI_CARE SET " _
                                 & " L_GRP_CD = @L_GRP_CD" _
                                 & ", M_GRP_CD = @M_GRP_CD" _
                                 & ", DIGS3_GRP_CD = @DIGS3_GRP_CD" _
                                 & ", LASTUPDUSER_CD = @LASTUPDUSER_CD" _
                                 & ", LASTUPD_DT = @LASTUPD_DT " _
                                 & " WHERE PATIENT_NO = @PATIENT_NO " _
                                 & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " _
                                 & " AND CH_NO = @CH_NO " _
                                 & " AND CARE_SERIAL_NO = @CARE_SERIAL_NO")
                            ' Declared again per row because the lookup replaced the statement.
                            db.setParam("@PATIENT_NO", XCM.clsDB.sqlDBType.VARCHAR)
                            db.setParam("@HSP_HISTORY_NO", XCM.clsDB.sqlDBType.INT)
                            db.setParam("@CH_NO", XCM.clsDB.sqlDBType.INT)
                            db.setParam("@CARE_SERIAL_NO", XCM.clsDB.sqlDBType.INT)
                            db.setParam("@L_GRP_CD", XCM.clsDB.sqlDBType.VARCHAR)
                            db.setParam("@M_GRP_CD", XCM.clsDB.sqlDBType.VARCHAR)
                            db.setParam("@DIGS3_GRP_CD", XCM.clsDB.sqlDBType.VARCHAR)
                            db.setParam("@LASTUPD_DT", XCM.clsDB.sqlDBType.TIMESTAMP)
                            db.setParam("@LASTUPDUSER_CD", XCM.clsDB.sqlDBType.VARCHAR)

                            ' The care row's codes written here are the values Chk_GrpInfoUpdate
                            ' already replaced.
                            db.setVal("@PATIENT_NO", careInfo.PATIENT_NO)
                            db.setVal("@HSP_HISTORY_NO", careInfo.HSP_HISTORY_NO.Value)
                            db.setVal("@CH_NO", careInfo.CH_NO.Value)
                            db.setVal("@CARE_SERIAL_NO", careInfo.CARE_SERIAL_NO.Value)
                            db.setVal("@L_GRP_CD", careInfo.L_GRP_CD)
                            db.setVal("@M_GRP_CD", careInfo.M_GRP_CD)
                            db.setVal("@DIGS3_GRP_CD", careInfo.DIGS3_GRP_CD)
                            db.setVal("@LASTUPD_DT", Now)
                            db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())

                            db.execNonQuery()
                        End If
                    Next

                    ' Reached only after all care rows are done.
                    db.ctlTran(1)
                Catch ex As Exception
                    ' Runs before the rethrow, so the caller still sees the original exception.
                    db.ctlTran(2)
                    Throw
                End Try
            End Using
        Catch ex As Exception
            Throw
        Finally
            careInfoList = Nothing
        End Try
    End Sub
#End Region

#Region " ＜検査分類コードの修正処理＞ "
    ''' <summary>
    ''' 検査分類コードの修正処理<br/>
    ''' ※検査名テーブルを参照し、手術情報の分類コード(大、中、3桁)の整合性を確保する
    ''' </summary>
    Private Sub Upd_TestGrpInfoUpdate()

        ' Works like the surgery classification pass but runs over test rows. Each row is keyed by
        ' TEST_SERIAL_NO and written to MTI_TEST.
        log(clsSysMst.logLevel.DEBUG, "Upd_TestGrpInfoUpdate", "検査分類コードの修正処理 Start")

        Dim testInfoList As ArrayList = Nothing

        Try
            '検査情報の取得
            testInfoList = cliMEN010F060.getTestInfo(Me.PatientNo)

            'DB接続
            Using db As New clsDB(clsSysMst.ctlConfigData)

                'トランザクション開始
                db.ctlTran(0)
                ' The lookup in Chk_GrpInfoUpdate must come before the UPDATE is prepared, since
                ' both use this db object.
                Try

                    'レコード分繰り返し
                    For Each testInfo As datTestInfo In testInfoList

                        '検査分類コードの修正処理
                        If Chk_GrpInfoUpdate(db, testInfo.MNG_DIV, testInfo.MNG_NO, testInfo.L_GRP_CD, testInfo.M_GRP_CD, testInfo.DIGS3_GRP_CD) = True Then

                            'データ更新
                            db.setSQL(
                                "UPDATE MTI_TEST SET " _
                                 & " L_GRP_CD = @L_GRP_CD" _
                                 & ", M_GRP_CD = @M_GRP_CD" _
                                 & ", DIGS3_GRP_CD = @DIGS3_GRP_CD" _
                                 & ", LASTUPDUSER_CD = @LASTUPDUSER_CD" _
                                 & ", LASTUPD_DT = @LASTUPD_DT " _
                                & " WHERE PATIENT_NO = @PATIENT_NO " _
                                 & " AND HSP_HISTORY_NO = @HSP_HISTORY_NO " _
                                 & " AND CH_NO = @CH_NO " _
                                 & " AND TEST_SERIAL_NO = @TEST_SERIAL_NO")
                            ' Declared again per row because the lookup replaced the statement.
                            db.setParam("@PATIENT_NO", XCM.clsDB.sqlDBType.VARCHAR)
                            db.setParam("@HSP_HISTORY_NO", XCM.clsDB.sqlDBType.INT)
                            db.setParam("@CH_NO", XCM.clsDB.sqlDBType.INT)
                            db.setParam("@TEST_SERIAL_NO", XCM.clsDB.sqlDBType.INT)
                            db.setParam("@L_GRP_CD", XCM.clsDB.sqlDBType.VARCHAR)
                            db.setParam("@M_GRP_CD", XCM.clsDB.sqlDBType.VARCHAR)
                            db.setParam("@DIGS3_GRP_CD", XCM.clsDB.sqlDBType.VARCHAR)
                            db.setParam("@LASTUPD_DT", XCM.clsDB.sqlDBType.TIMESTAMP)
                            db.setParam("@LASTUPDUSER_CD", XCM.clsDB.sqlDBType.VARCHAR)

                            ' The test row's codes written here are the values Chk_GrpInfoUpdate
                            ' already replaced.
                            db.setVal("@PATIENT_NO", testInfo.PATIENT_NO)
                            db.setVal("@HSP_HISTORY_NO", testInfo.HSP_HISTORY_NO.Value)
                            db.setVal("@CH_NO", testInfo.CH_NO.Value)
                            db.setVal("@TEST_SERIAL_NO", testInfo.TEST_SERIAL_NO.Value)
                            db.setVal("@L_GRP_CD", testInfo.L_GRP_CD)
                            db.setVal("@M_GRP_CD", testInfo.M_GRP_CD)
                            db.setVal("@DIGS3_GRP_CD", testInfo.DIGS3_GRP_CD)
                            db.setVal("@LASTUPD_DT", Now)
                            db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())

                            db.execNonQuery()
                        End If
                    Next

                    ' Reached only after all test rows are done.
                    db.ctlTran(1)
                Catch ex As Exception
                    ' Runs before the rethrow, so the caller still sees the original exception.
                    db.ctlTran(2)
                    Throw
                End Try
            End Using
        Catch ex As Exception
            Throw
        Finally
            testInfoList = Nothing
        End Try
    End Sub
#End Region

#Region " ＜分類コード修正チェック＞ "
    ''' <summary>
    ''' 分類コード修正チェック
    ''' </summary>
    Public Function Chk_GrpInfoUpdate(ByVal db As XCM.clsDB, _
                                      ByVal aMNG_DIV As String, _
                                      ByVal aMNG_NO As Integer?, _
                                      ByRef aLGrpCd As String, _
                                      ByRef aMGrpCd As String, _
                                      ByRef aDigs3GrpCd As String _
                                      ) As Boolean

        ' Compares the three codes passed in against the master values, overwrites any that differ
        ' through ByRef, and returns True if at least one was overwritten. It runs on the caller's
        ' db and transaction and replaces the statement and parameters already set on it.
        log(clsSysMst.logLevel.DEBUG, "Upd_GrpInfoUpdate", "分類コードの修正処理 Start")

        Dim checkList As ArrayList = Nothing
        Dim checkInfo As dat_MtmOpeNmDataCheckInfo = Nothing

        Dim chg0 As Boolean = False         ' 変更有無フラグ

        ' The master codes start empty. If either key is missing or no master row is found, they
        ' stay empty, and every non-empty code passed in is then cleared.
        Dim l_grp_cd As String = String.Empty   ' 大分類コード（基本情報より）
        Dim m_grp_cd As String = String.Empty   ' 中分類コード（基本情報より）
        Dim digs3_grp_cd As String = String.Empty ' ３桁分類コード（基本情報より）

        ' When the lookup ran, the same row count always applies to all three codes, because they
        ' come from one master row.
        Try
            checkList = New ArrayList
            chg0 = False

            '入力項目チェック
            If String.IsNullOrEmpty(aMNG_DIV) = False AndAlso aMNG_NO.HasValue = True Then

                ''手術情報データチェック
                db.setSQL("SELECT " _
                           & " L_GRP_CD" _
                           & ", M_GRP_CD" _
                           & ", DIGS3_GRP_CD" _
                        & " FROM MTM_OPE_NM" _
                        & " WHERE MNG_DIV = @MNG_DIV" _
                          & " AND   MNG_NO  = @MNG_NO")
                ' MNG_NO is read with .Value only after HasValue was checked above. An empty or
                ' null MNG_DIV also skips the lookup.
                db.setParam("@MNG_DIV", XCM.clsDB.sqlDBType.VARCHAR)
                db.setParam("@MNG_NO", XCM.clsDB.sqlDBType.INT)
                db.setVal("@MNG_DIV", aMNG_DIV)
                db.setVal("@MNG_NO", aMNG_NO.Value)
                db.execQuery(GetType(dat_MtmOpeNmDataCheckInfo), checkList)

                ' If several master rows match, only the first one returned is used.
                If checkList.Count <> 0 Then

                    checkInfo = DirectCast(checkList(0), dat_MtmOpeNmDataCheckInfo)
                    l_grp_cd = checkInfo.L_GRP_CD
                    m_grp_cd = checkInfo.M_GRP_CD
                    digs3_grp_cd = checkInfo.DIGS3_GRP_CD
                    checkInfo = Nothing
                End If
            End If

            '大分類コード
            If (String.IsNullOrEmpty(aLGrpCd) = True AndAlso String.IsNullOrEmpty(l_grp_cd) = False) _
                OrElse (String.IsNullOrEmpty(aLGrpCd) = False AndAlso aLGrpCd <> l_grp_cd) Then
                ' The rule for each code is as follows. An empty input is filled only when the
                ' master has a value. A non-empty input that differs is set to the master value,
                ' even if that value is empty. For example, input "A1" with no master row becomes
                ' empty and gives True; input Nothing with an empty master stays as it is.
                aLGrpCd = l_grp_cd
                chg0 = True
            End If

            '中分類コード
            If (String.IsNullOrEmpty(aMGrpCd) = True AndAlso String.IsNullOrEmpty(m_grp_cd) = False) _
                OrElse (String.IsNullOrEmpty(aMGrpCd) = False AndAlso aMGrpCd <> m_grp_cd) Then
                ' Same rule as the large classification code, applied on its own, so the codes can
                ' change independently.
                aMGrpCd = m_grp_cd
                chg0 = True
            End If

            '３桁分類コード
            If (String.IsNullOrEmpty(aDigs3GrpCd) = True AndAlso String.IsNullOrEmpty(digs3_grp_cd) = False) _
                OrElse (String.IsNullOrEmpty(aDigs3GrpCd) = False AndAlso aDigs3GrpCd <> digs3_grp_cd) Then
                ' Same rule again for the three-digit code.
                aDigs3GrpCd = digs3_grp_cd
                chg0 = True
            End If

            ' The Finally block reset below does not change what is returned, because the return
            ' value is already evaluated.
            Return chg0

        Catch ex As Exception
            Throw
        Finally
            ' Resets the flag after the return value has been fixed.
            chg0 = False      ' 変更有無フラグ初期化
            checkList = Nothing
        End Try
    End Function
#End Region

#Region " ＜基本情報_入退院情報より自動取得している項目を修正＞ "
    ''' <summary>
    ''' 基本情報_入退院情報より自動取得している項目を修正
    ''' </summary>
    Private Sub Upd_BasicInfoUpdate()

        ' Copies the discharge date into LASTLEFTHSP_DT wherever the two disagree. That includes
        ' clearing LASTLEFTHSP_DT when there is no valid discharge date.
        log(clsSysMst.logLevel.DEBUG, "Upd_BasicInfoUpdate", "基本情報_入退院情報より自動取得している項目を修正 Start")

        Dim basicInfoList As ArrayList
        Dim chg0 As Boolean = False         ' 変更有無フラグ

        Try
            basicInfoList = cliMEN010F060.getBasicInfo(Me.PatientNo)

            ' When getBasicInfo returns Nothing, no connection or transaction is opened at all.
            If Not basicInfoList Is Nothing Then

                'DB接続
                Using db As New clsDB(clsSysMst.ctlConfigData)

                    'トランザクション開始
                    db.ctlTran(0)
                    Try
                        For Each basicInfo As datBasicInfo In basicInfoList
                            ' This resets per row, so one row's change does not cause an update of
                            ' the next.
                            chg0 = False

                            ' If neither date is valid, they count as matching and nothing is
                            ' written. The final ElseIf is reached only when both are valid, which
                            ' is why it may safely call .Value on both.
                            If Not cliMEN010F060.IsDateEx(basicInfo.OUT_HSP_DT) AndAlso Not cliMEN010F060.IsDateEx(basicInfo.LASTLEFTHSP_DT) Then


                            ElseIf cliMEN010F060.IsDateEx(basicInfo.OUT_HSP_DT) Xor cliMEN010F060.IsDateEx(basicInfo.LASTLEFTHSP_DT) Then
                                ' Exactly one date is valid. If only OUT_HSP_DT is valid, it is
                                ' copied; if only LASTLEFTHSP_DT is valid, it is cleared.
                                chg0 = True
                            ElseIf Not basicInfo.OUT_HSP_DT.Value = basicInfo.LASTLEFTHSP_DT.Value Then
                                ' Both dates are valid but not equal, so the discharge date
                                ' replaces the stored one.
                                chg0 = True
                            End If

                            If chg0 = True Then
                                ' The WHERE clause uses only PATIENT_NO, so each update written
                                ' here affects every XTI_BASICINFO row of that patient.
                                db.setSQL("UPDATE XTI_BASICINFO SET " _
                                          & " LASTLEFTHSP_DT = @LASTLEFTHSP_DT" _
                                          & ", LASTUPDUSER_CD = @LASTUPDUSER_CD" _
                                          & ", LASTUPD_DT = @LASTUPD_DT" _
                                          & " WHERE PATIENT_NO = @PATIENT_NO")

                                db.setParam("@PATIENT_NO", clsDB.sqlDBType.VARCHAR)
                                db.setParam("@LASTUPD_DT", clsDB.sqlDBType.TIMESTAMP)
                                db.setParam("@LASTUPDUSER_CD", clsDB.sqlDBType.VARCHAR)
                                db.setParam("@LASTLEFTHSP_DT", clsDB.sqlDBType.TIMESTAMP)

                                db.setVal("@PATIENT_NO", basicInfo.PATIENT_NO)
                                db.setVal("@LASTUPD_DT", Now)
                                db.setVal("@LASTUPDUSER_CD", clsSysMst.getLoginId())
                                ' This must be IsDateEx again, not a null check, so that an
                                ' invalid discharge value clears the column instead of being
                                ' copied.
                                If cliMEN010F060.IsDateEx(basicInfo.OUT_HSP_DT) Then
                                    '退院情報が存在する場合
                                    db.setVal("@LASTLEFTHSP_DT", basicInfo.OUT_HSP_DT.Value)
                                Else
                                    ' Sent with no value, the way the null ages are written in the
                                    ' surgery pass, so the column ends up null.
                                    db.setVal("@LASTLEFTHSP_DT")
                                End If

                                db.execNonQuery()
                            End If
                        Next
                        ' Reached only after all basic-info rows are done without an exception.
                        db.ctlTran(1)
                    Catch ex As Exception
                        db.ctlTran(2)
                        Throw
                    End Try
                End Using
            End If
        Catch ex As Exception
            Throw
        Finally
            basicInfoList = Nothing
            ' This reset has no effect on the method's result, which returns nothing.
            chg0 = False
        End Try

    End Sub
#End Region

End Class
