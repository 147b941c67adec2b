' Shows a patient's admission history list and renumbers the history number (HSP_HISTORY_NO) in
' every table listed in UPD_TBL, in one of two modes. In the mode picked by rdo002, all of the
' patient's histories are renumbered upward from num004. In the mode picked by rdo006, the single
' number shown in lbl008 is changed to the value typed in num010. The base form drives the
' sequence ChkData, PreUpdChkData, PreUpdConfirm, UpdProc and AfterUpdProc. UpdProc runs either
' UpdNoAll or UpdNoIndividual, each inside one transaction on a single clsDB. Those helpers share
' the patient number, the lbl008/num004/num010 control values, and the user and timestamp fields
' set at the start of each update.
Imports System.ComponentModel
Imports XCM
Imports XCM.clsSysMst

Public Class MEN010F020
    Inherits MEN000F010

#Region "変数"
    ''' <summary>
    ''' Default start number written into num004 when the form is first shown.
    ''' </summary>
    Private Const CST_STR_ONE As String = "1"                       ' 文字列"1"
    ''' <summary>
    ''' Sort order applied to the grid's DefaultView, so rows appear by patient and then by history
    ''' number, not by admission order.
    ''' </summary>
    Private Const CST_SORT As String = "PATIENT_NO,HSP_HISTORY_NO"  ' ソート
    ''' <summary>
    ''' Temporary offset for UpdNoAll's first pass. Every existing number is first moved to 10001,
    ''' 10002, … so the second pass can assign 1, 2, … without running into a number still held by
    ''' another row of the same patient.
    ''' </summary>
    Private Const CST_START_NO As Integer = 10001                   ' 入退院歴番号開始番号

    '更新対象テーブルリスト(患者ID+入退院歴番号)
    Private ReadOnly UPD_TBL As String() = {UPD_TBL_MAIN, "MTI_CH", "MTI_WARD", "MTI_DOCTOR", "MTI_MED_COST", _
                                            "MTI_OTHER_DEPT", "MTI_DISEASE", "MTI_OPE", "MTI_OPE_DOCTOR", _
                                            "MTI_TEST", "MTI_CARE", "MTI_ASST1", "MTI_ASST2", "MTI_EMERGENCY", _
                                            "MTI_CB", "MTI_CB_CHILD", "MTI_CB_SB", _
                                            "MTI_PATH", "MTI_DPC", "MTI_LENDITM", "MTI_LEND", "MTI_INSPECT"}

    ''' <summary>
    ''' UPD_TBL_MAIN must stay the first entry of UPD_TBL. UpdNoAll re-reads the renumbered keys
    ''' from this table before any other table's second pass, and those passes reuse that list.
    ''' </summary>
    Private Const UPD_TBL_MAIN As String = "MTI_HSP" '更新対象テーブル名(単一主キー)

    ''' <summary>
    ''' Set once at the start of each update run, so every row changed in that run gets the same
    ''' LASTUPDUSER_CD.
    ''' </summary>
    Private pUpdUserCd As String = Nothing
    ''' <summary>
    ''' Taken from Now() once per update run, so all tables and rows touched in one transaction
    ''' carry an identical LASTUPD_DT.
    ''' </summary>
    Private pUpdDt As DateTime = Nothing
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pPatientNo">呼出側の患者番号</param>
    ''' <param name="pHspHistoryNo">呼出側の入退院歴番号</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' Stored on the base form. Every query in this form filters by PatientNo, and HspHistoryNo
        ' seeds lbl008 and num010 in Shown.
        Me.PatientNo = pPatientNo
        Me.HspHistoryNo = pHspHistoryNo
    End Sub
#End Region

#Region "画面イベント"
    ''' <summary>
    ''' 画面Closing時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN010F020_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' The If block below is empty, so the only work on closing is the Finally call. ClosedProc
        ' itself returns at once when the close was cancelled.
        log(clsSysMst.logLevel.TRACE, "MEN010F020_FormClosing", "画面終了時 Start")

        Try
            'EndProc処理が行われていない場合のみ
            If Not Me.LoadError AndAlso Not e.Cancel Then
            End If
        Catch ex As Exception
            ' Cancelling keeps the form open when anything in the closing path throws, and the
            ' same flag is then passed to ClosedProc.
            e.Cancel = True
            ErrorProc(ex, True)
        Finally
            ClosedProc(e.Cancel)
        End Try
    End Sub

    ''' <summary>
    ''' 画面ロード時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN010F020_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Skips all setup in the designer, and also when an earlier load step has already flagged
        ' an error.
        If Me.DesignMode OrElse Me.LoadError Then Return

        log(clsSysMst.logLevel.TRACE, "MEN010F020_Load", "画面ロード時 Start")

        ' The header text is the short hospital name read from the environment settings, not a
        ' fixed string.
        Try
            ' 戻り値設定
            Me.ReturnValue = Nothing

            ' 環境設定値の取得
            c02012MEN010F020.HeaderText = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.HOSPITAL_NAME_SHORT)

        Catch ex As Exception
            ErrorProc(ex, True)
            ' A load failure ends the form through the load-specific end routine after the error
            ' is reported.
            EndProc4Load()

        End Try
    End Sub

    ''' <summary>
    ''' 画面初回起動時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN010F020_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        ' Same guard as Load, so a failed load never reaches the grid query below.
        If Me.DesignMode OrElse Me.LoadError Then Return

        log(clsSysMst.logLevel.TRACE, "MEN010F020_Shown", "画面初回起動時 Start")

        Dim grs As XSP.clsGridStyle

        Try

            ' ラジオボタン設定
            rdo006MEN010F020.Checked = True
            ' The auto-numbering radio button is set last, which leaves the full renumbering as
            ' the default choice.
            rdo002MEN010F020.Checked = True

            ' 開始入退院歴番号を"1"に固定
            num004MEN010F020.Text = CST_STR_ONE

            ' 連動コントロール設定
            Me.lbl008MEN010F020.Text = Me.HspHistoryNo.ToString
            ' Both the selected-number label and the new-number box start from the caller's
            ' history number. A plain change therefore targets the number the form was opened for
            ' until a grid row is picked.
            Me.num010MEN010F020.Text = Me.HspHistoryNo.ToString

            ' グリッドスタイル呼出
            grs = New XSP.clsGridStyle

            ' 一覧行数設定
            grs.setGridHeight(Me.dgv012MEN010F020)

            ' 一覧クリア
            dgv012MEN010F020.AutoGenerateColumns = False
            ' Columns are fixed in the designer (AutoGenerateColumns is off), and the old source
            ' is cleared before rebinding.
            dgv012MEN010F020.DataSource = Nothing

            ' 入退院歴一覧を設定
            Using mtiHsp As New XSP.clsMTI_HSP

                ' Loads every admission history of the current patient. Rows are only displayed
                ' here; the update methods query the tables again inside their own transaction.
                Using dt As DataTable = mtiHsp.getHspPlusPatientDa(Me.PatientNo)

                    ' ソート指定
                    dt.DefaultView.ApplyDefaultSort = True
                    ' The view sort only affects display order. UpdNoAll uses its own date-based
                    ' order from GetTgtNoAll.
                    dt.DefaultView.Sort = CST_SORT
                    dgv012MEN010F020.DataSource = dt
                    ' Clears the selection so no row looks chosen. lbl008 keeps the caller's
                    ' number until the user double-clicks a row or presses Enter in the grid.
                    dgv012MEN010F020.CurrentCell = Nothing

                End Using
            End Using

            ' Focus starts on the start-number box, which is the first field of the default
            ' auto-numbering mode.
            num004MEN010F020.Focus()

        Catch ex As Exception
            ErrorProc(ex, True)
            ' A failure while filling the screen ends the form through the Shown-specific end
            ' routine.
            EndProc4Shown()

        Finally
            grs = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 一覧セルダブルクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv012MEN010F020_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv012MEN010F020.CellDoubleClick
        ' Double-clicking a row only copies that row's history number into lbl008. Nothing is
        ' written until the update is run.
        log(clsSysMst.logLevel.TRACE, "dgv012MEN010F020_CellDoubleClick", "一覧セルダブルクリック Start")

        Try
            '選択された行の入退院番号を表示
            SetCurrentCellNo()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub
#End Region

#Region "内部処理"
    ''' <summary>
    ''' CurrentCellの該当行に対する番号を設定するメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetCurrentCellNo()
        ' Reads the value in column c01012 of the current cell's row into lbl008, which
        ' UpdNoIndividual later uses as the old number. When no cell is current, the row lookup
        ' throws, and the exception is passed on to the calling event's handler.
        log(clsSysMst.logLevel.DEBUG, "SetCurrentCellNo", "CurrentCellの該当行に対する番号を設定 Start")

        Try
            'CurrentCellの入退院歴番号を設定
            Me.lbl008MEN010F020.Text = dgv012MEN010F020.Rows(dgv012MEN010F020.CurrentCell.RowIndex).Cells(c01012MEN010F020.Name).Value.ToString

        Catch ex As Exception
            Throw

        End Try
    End Sub
#End Region

#Region "DB処理"
    ''' <summary>
    ''' 該当キーに対する件数を取得するメソッド
    ''' </summary>
    ''' <remarks></remarks>
    Private Function GetCount() As Integer
        ' Returns how many MTI_HSP rows already use the number typed in num010 for this patient.
        ' ChkData refuses a single-number change when the result is above zero.
        log(clsSysMst.logLevel.DEBUG, "GetCount", "該当キーに対する件数を取得 Start")

        Dim iCount As Integer = 0

        Try
            ' Uses its own clsDB and the "Da" query methods, so this check runs outside the update
            ' transaction that UpdNoIndividual opens later.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                With db
                    Using dt As New DataTable
                        'SQLの作成
                        .setSQLDa("SELECT COUNT(A.HSP_HISTORY_NO) AS COUNT " &
                                  "FROM MTI_HSP AS A " &
                                  "WHERE A.PATIENT_NO = @PATIENT_NO " &
                                  "AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO", False)

                        'パラメータの設定
                        .setParamDa("@PATIENT_NO", clsDB.enmDbType.VarChar) : .setValDa("@PATIENT_NO", PatientNo)
                        ' CInt throws if num010 holds text that is not a number. ChkData rejects
                        ' an empty box before this query runs.
                        .setParamDa("@HSP_HISTORY_NO", clsDB.enmDbType.Int) : .setValDa("@HSP_HISTORY_NO", CInt(Me.num010MEN010F020.Text))

                        'カウント取得
                        .execQueryDa(dt)
                        ' An empty result leaves the count at 0, which ChkData treats as "number
                        ' is free".
                        If Not dt Is Nothing AndAlso 0 < dt.Rows.Count Then
                            iCount = CInt(dt.Rows(0)("COUNT").ToString)
                        End If
                    End Using

                End With
            End Using

        Catch ex As Exception
            Throw

        End Try

        Return iCount
    End Function

    ''' <summary>
    ''' 番号の更新(全件)処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdNoAll()
        ' Renumbers every history of the patient in two passes per table, all inside one
        ' transaction. If an error occurs, the whole change rolls back.
        log(clsSysMst.logLevel.DEBUG, "UpdNoAll", "番号更新（全件） Start")

        Dim NoList As ArrayList         '対象キー情報リスト
        Dim DataList As ArrayList       '対象データリスト
        Dim arTgtNoData As ArrayList    '更新対象キー情報(全件)

        Try
            NoList = New ArrayList(0)
            ' Captured before the transaction starts, so every UPDATE in this run stamps the same
            ' user and time.
            pUpdUserCd = _userID
            pUpdDt = Now()

            ' The single connection is handed to every helper below, so all reads, locks and
            ' updates belong to the same transaction.
            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                With db
                    '更新時排他のため、トランザクション開始
                    .ctlTran(clsDB.enmTranCtl.Begin, False)

                    '更新対象キー情報の取得(全件)
                    arTgtNoData = Me.GetTgtNoAll(db)
                    ' Each key in arTgtNoData is a patient/number pair in admission order. When
                    ' the patient has no MTI_HSP rows, the transaction is aborted and nothing
                    ' changes.
                    If arTgtNoData.Count > 0 Then
                        Try
                            '更新対象データの取得
                            For Each sTblNm As String In Me.UPD_TBL
                                'テーブル単位に既存対象データの取得
                                DataList = Me.GetTgtDataAll(db, sTblNm)
                                ' A table with no rows for this patient is skipped. The locking
                                ' SELECT in GetTgtDataAll has already taken update locks on the
                                ' rows that exist.
                                If DataList.Count = 0 Then
                                    Continue For
                                End If

                                '既存対象データの更新
                                Me.UpdTgtDataAll(db, sTblNm, arTgtNoData, CST_START_NO)

                                'MTI_HSP一覧の再取得
                                If sTblNm = UPD_TBL_MAIN Then
                                    ' After MTI_HSP's first pass, re-reading the keys in the same
                                    ' order gives 10001, 10002, … For example, histories 5, 2 and
                                    ' 7 in admission order become 10001, 10002 and 10003. With a
                                    ' start number of 1, the second pass then makes them 1, 2 and
                                    ' 3. Later tables reuse this list, so their second pass maps
                                    ' the same temporary numbers to the same final ones.
                                    NoList = Me.GetTgtNoAll(db)
                                End If

                                '開始番号からの振り直し
                                Me.UpdTgtDataAll(db, sTblNm, NoList, CInt(Me.num004MEN010F020.Text))
                            Next
                            'TRCの終了(コミット)
                            .ctlTran(clsDB.enmTranCtl.End, False)

                        Catch ex As Exception
                            ' Rolls back only if a transaction is still open, then rethrows so the
                            ' form's error handling reports the failure.
                            If .statTran() Then
                                'トランザクション中の場合にはロールバック
                                .ctlTran(clsDB.enmTranCtl.Abort, False)
                            End If

                            Throw
                        End Try

                    Else
                        'TRCの終了(ロールバック)
                        .ctlTran(clsDB.enmTranCtl.Abort, False)
                    End If
                End With
            End Using

        Catch ex As Exception
            Throw

        Finally
            arTgtNoData = Nothing
            NoList = Nothing
            DataList = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 番号の更新(個別)処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdNoIndividual()
        ' Changes one history number, from lbl008 to num010, in every listed table that has a row
        ' for it, inside one transaction.
        log(clsSysMst.logLevel.DEBUG, "UpdNoIndividual", "番号更新（個別） Start")

        Dim DataList As ArrayList       '対象データリスト

        Try
            ' Taken once, so every table's row carries the same user and timestamp.
            pUpdUserCd = _userID
            pUpdDt = Now()

            Using db As New clsDB(clsSysMst.ctlConfigData, False)
                With db
                    '更新時排他のため、トランザクション開始
                    .ctlTran(clsDB.enmTranCtl.Begin, False)

                    ' If any table's locked read or update fails, the catch below aborts the open
                    ' transaction, so no table ends up partly renumbered.
                    Try
                        '更新対象テーブルをループする
                        For Each sTblNm As String In Me.UPD_TBL

                            '更新対象キー情報の取得(テーブル単位に)
                            DataList = Me.GetTgtDataIndividual(db, sTblNm)
                            ' Tables without a row for the old number are skipped. The new number
                            ' was checked free only in MTI_HSP, by ChkData.
                            If DataList.Count = 0 Then
                                Continue For
                            End If

                            '既存対象データの更新
                            Me.UpdTgtDataIndividual(db, sTblNm)

                        Next
                        'TRCの終了(コミット)
                        .ctlTran(clsDB.enmTranCtl.End, False)

                    Catch ex As Exception
                        If .statTran() Then
                            'トランザクション中の場合にはロールバック
                            .ctlTran(clsDB.enmTranCtl.Abort, False)
                        End If

                        Throw
                    End Try
                End With
            End Using

        Catch ex As Exception
            Throw

        Finally
            DataList = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 更新対象キー情報の取得処理(全件)
    ''' </summary>
    ''' <param name="db">呼出元で生成されたDBインスタンス</param>
    ''' <returns>更新対象データリスト</returns>
    ''' <remarks></remarks>
    Private Function GetTgtNoAll(ByRef db As clsDB) As ArrayList
        ' Lists the patient's MTI_HSP keys in the order used to assign new numbers. Open
        ' admissions (no discharge date, so OUT_DT_FLG is 1) sort after discharged ones. Within
        ' each group the order is admission date, then discharge date, with the old number as the
        ' final tie-breaker.
        log(clsSysMst.logLevel.DEBUG, "GetTgtNoAll", "更新対象キー情報全件取得 Start")

        Dim UpdData As ArrayList
        Try

            UpdData = New ArrayList(0)
            With db
                'SQLの作成
                .setSQL("SELECT B.PATIENT_NO,B.HSP_HISTORY_NO " &
                        "FROM ( " &
                        "SELECT  A.PATIENT_NO,A.HSP_HISTORY_NO " &
                        ",CASE WHEN A.OUT_HSP_DT IS NULL  THEN 1 " &
                        " ELSE 0  END AS OUT_DT_FLG " &
                        ",A.HSP_DT,A.OUT_HSP_DT " &
                        "FROM MTI_HSP A " &
                        " WHERE A.PATIENT_NO = @PATIENT_NO " &
                        ") B " &
                        " ORDER BY B.PATIENT_NO,B.OUT_DT_FLG,B.HSP_DT,B.OUT_HSP_DT,B.HSP_HISTORY_NO ", False)
                'パラメータの設定
                .setParam("@PATIENT_NO", clsDB.enmDbType.VarChar) : .setVal("@PATIENT_NO", PatientNo)

                ' Each row is mapped into a datMEN010F020_KeyRec. UpdTgtDataAll reads its
                ' HSP_HISTORY_NO as the old key.
                .execQuery(GetType(datMEN010F020_KeyRec), UpdData, False) '対象データの取得
            End With

        Catch ex As Exception
            Throw

        End Try

        Return UpdData
    End Function

    ''' <summary>
    ''' 更新対象データの取得メソッド(全件)
    ''' </summary>
    ''' <param name="db">呼出元で生成されたDBインスタンス</param>
    ''' <param name="sTblNm">テーブル名</param>
    ''' <returns>対象データリスト</returns>
    ''' <remarks></remarks>
    Private Function GetTgtDataAll(ByRef db As clsDB, ByVal sTblNm As String) As ArrayList
        ' Reads the patient's rows in one table mainly to lock them. Callers use only the count of
        ' the returned list.
        log(clsSysMst.logLevel.DEBUG, "GetTgtDataAll", "対象テーブル全件取得 Start")

        Dim UpdData As ArrayList

        Try
            UpdData = New ArrayList(0)
            ' A table name cannot be a query parameter, so the placeholder is replaced with a name
            ' taken from UPD_TBL. The SQL Server hints take update row locks, and NOWAIT raises an
            ' error at once if another session holds them; that error ends the caller's
            ' transaction with a rollback.
            With db
                'SQLの作成
                .setSQL(("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO FROM テーブル名 AS A " &
                        " WITH(UPDLOCK,ROWLOCK,NOWAIT) " &
                        " WHERE A.PATIENT_NO = @PATIENT_NO" &
                        " ORDER BY A.PATIENT_NO, A.HSP_HISTORY_NO").Replace("テーブル名", sTblNm), False)
                'パラメータの設定
                .setParam("@PATIENT_NO", clsDB.enmDbType.VarChar) : .setVal("@PATIENT_NO", PatientNo)

                ' Returns an empty list when the table has no rows for the patient, which makes
                ' UpdNoAll skip that table.
                .execQuery(GetType(datMEN010F020_KeyRec), UpdData, False) '対象データの取得
            End With

        Catch ex As Exception
            Throw

        End Try

        Return UpdData
    End Function

    ''' <summary>
    ''' 更新対象データの取得処理(単一)
    ''' </summary>
    ''' <param name="db">呼出元で生成されたDBインスタンス</param>
    ''' <param name="sTblNm">テーブル名</param>
    ''' <returns>対象データリスト</returns>
    ''' <remarks></remarks>
    Private Function GetTgtDataIndividual(ByRef db As clsDB, ByVal sTblNm As String) As ArrayList
        ' Same as GetTgtDataAll, but it locks only the rows holding the old number shown in
        ' lbl008.
        log(clsSysMst.logLevel.DEBUG, "GetTgtDataIndividual", "対象テーブル個別取得 Start")

        Dim UpdData As ArrayList

        Try
            UpdData = New ArrayList(0)

            With db
                'SQLの作成
                .setSQL(("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO FROM テーブル名 AS A " &
                        " WITH(UPDLOCK,ROWLOCK,NOWAIT) " &
                        " WHERE A.PATIENT_NO = @PATIENT_NO" &
                        " AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO").Replace("テーブル名", sTblNm), False)
                'パラメータの設定
                .setParam("@PATIENT_NO", clsDB.enmDbType.VarChar) : .setVal("@PATIENT_NO", PatientNo)
                ' lbl008 holds either the caller's number or the number copied from a grid row.
                ' CInt throws if that text is not numeric.
                .setParam("@HSP_HISTORY_NO", clsDB.enmDbType.Int) : .setVal("@HSP_HISTORY_NO", CInt(lbl008MEN010F020.Text))

                .execQuery(GetType(datMEN010F020_KeyRec), UpdData, False) '対象データの取得
            End With

        Catch ex As Exception
            Throw

        End Try

        Return UpdData
    End Function

    ''' <summary>
    ''' 対象データの更新メソッド
    ''' </summary>
    ''' <param name="db">呼出元で生成されたDBインスタンス</param>
    ''' <param name="sTblNm">対象テーブル名</param>
    ''' <param name="arTgtNoData">更新対象キー情報</param>
    ''' <param name="iStartNo">更新開始番号</param>
    ''' <remarks></remarks>
    Private Sub UpdTgtDataAll(ByRef db As clsDB,
                              ByVal sTblNm As String,
                              ByRef arTgtNoData As ArrayList,
                              ByVal iStartNo As Integer)
        ' Walks arTgtNoData in list order and gives the row with each old number the next value
        ' from iStartNo upward. For example, with old numbers 5, 2 and 7 and iStartNo 10001, the
        ' rows become 10001, 10002 and 10003. The caller's iStartNo is unchanged because it is
        ' passed by value.
        log(clsSysMst.logLevel.DEBUG, "UpdTgtDataAll", "対象テーブル全件更新 Start")

        Dim TgtNo As datMEN010F020_KeyRec
        Try

            Dim iNewNo As Integer
            With db
                '対象キー毎に更新する
                For iTgtNoDataCnt As Integer = 0 To arTgtNoData.Count - 1
                    ' Only HSP_HISTORY_NO of each key is used. The patient number always comes
                    ' from the form.
                    TgtNo = CType(arTgtNoData(iTgtNoDataCnt), datMEN010F020_KeyRec)

                    '新しい値で更新
                    iNewNo = iStartNo

                    'SQLの作成
                    .setSQL(("UPDATE テーブル名 " &
                            " SET HSP_HISTORY_NO=@HSP_HISTORY_NO_NEW" &
                            " ,LASTUPDUSER_CD=@LASTUPDUSER_CD" &
                            " ,LASTUPD_DT=@LASTUPD_DT" &
                            " WHERE PATIENT_NO = @PATIENT_NO" &
                            " AND HSP_HISTORY_NO = @HSP_HISTORY_NO_OLD").Replace("テーブル名", sTblNm), False)
                    'パラメータの設定
                    .setParam("@PATIENT_NO", clsDB.enmDbType.VarChar) : .setVal("@PATIENT_NO", PatientNo)
                    .setParam("@HSP_HISTORY_NO_OLD", clsDB.enmDbType.Int) : .setVal("@HSP_HISTORY_NO_OLD", TgtNo.HSP_HISTORY_NO)
                    .setParam("@HSP_HISTORY_NO_NEW", clsDB.enmDbType.Int) : .setVal("@HSP_HISTORY_NO_NEW", iNewNo)
                    .setParam("@LASTUPDUSER_CD", clsDB.enmDbType.VarChar) : .setVal("@LASTUPDUSER_CD", pUpdUserCd)
                    .setParam("@LASTUPD_DT", clsDB.enmDbType.DateTime) : .setVal("@LASTUPD_DT", pUpdDt)
                    .execNonQuery(False) '更新処理
                    ' Advances after every key, even when a table has no row with that old number,
                    ' so numbering stays aligned with MTI_HSP's list.
                    iStartNo += 1
                Next
            End With

        Catch ex As Exception
            Throw

        Finally
            TgtNo = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 既存データの更新メソッド
    ''' </summary>
    ''' <param name="db">呼出元で生成されたDBインスタンス</param>
    ''' <param name="sTblNm">対象テーブル名</param>
    ''' <remarks></remarks>
    Private Sub UpdTgtDataIndividual(ByRef db As clsDB, ByVal sTblNm As String)
        ' Moves the rows holding the old number from lbl008 to the number in num010, stamping the
        ' shared user and time.
        log(clsSysMst.logLevel.DEBUG, "UpdTgtDataIndividual", "対象テーブル個別更新 Start")

        Dim ret As Integer
        Try

            With db
                'SQLの作成
                .setSQL(("UPDATE テーブル名 " &
                        " SET HSP_HISTORY_NO=@HSP_HISTORY_NO_NEW" &
                        " ,LASTUPDUSER_CD=@LASTUPDUSER_CD" &
                        " ,LASTUPD_DT=@LASTUPD_DT" &
                        " WHERE PATIENT_NO = @PATIENT_NO" &
                        " AND HSP_HISTORY_NO = @HSP_HISTORY_NO_OLD").Replace("テーブル名", sTblNm), False)
                'パラメータの設定
                .setParam("@PATIENT_NO", clsDB.enmDbType.VarChar) : .setVal("@PATIENT_NO", PatientNo)
                ' The old number is read again from the label here, so changing lbl008 between the
                ' locking read and this update would change which rows are touched.
                .setParam("@HSP_HISTORY_NO_OLD", clsDB.enmDbType.Int) : .setVal("@HSP_HISTORY_NO_OLD", CInt(lbl008MEN010F020.Text))
                ' The target number is the one ChkData checked with GetCount, for MTI_HSP only.
                .setParam("@HSP_HISTORY_NO_NEW", clsDB.enmDbType.Int) : .setVal("@HSP_HISTORY_NO_NEW", CInt(num010MEN010F020.Text))
                .setParam("@LASTUPDUSER_CD", clsDB.enmDbType.VarChar) : .setVal("@LASTUPDUSER_CD", pUpdUserCd)
                .setParam("@LASTUPD_DT", clsDB.enmDbType.DateTime) : .setVal("@LASTUPD_DT", pUpdDt)
                ' The returned row count is stored but not checked, so an update that touches no
                ' rows does not raise an error.
                ret = .execNonQuery(False) '更新処理
            End With

        Catch ex As Exception
            Throw

        End Try
    End Sub

#End Region

#Region "操作制御"
    ''' <summary>
    ''' ファンクションキーの制御(入退院番号変更用)
    ''' </summary>
    ''' <param name="msg"></param>
    ''' <param name="KeyData"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal KeyData As System.Windows.Forms.Keys) As Boolean
        ' Gives the form its own Tab/Enter focus order between the two radio buttons and the two
        ' number boxes. A handled key returns True so the base does not move focus again.
        log(clsSysMst.logLevel.DEBUG, "ProcessCmdKey", "ファンクションキーイベント Start")

        Try
            ' Only key-down messages (&H100) are inspected; everything else goes straight to the
            ' base handler.
            If msg.Msg = &H100 Then 'WM_KEYDOWN(&H100)の場合

                '押されたキーを判断する
                Dim keyCode As Keys = KeyData And Keys.KeyCode

                ' Shift+Enter and Shift+Tab move backward. From rdo002 focus goes to the grid when
                ' it is enabled, otherwise to rdo006. From num004 it goes to rdo002, from rdo006
                ' to num004 (or rdo002 when num004 is disabled), and from num010 to rdo006.
                If KeyData.Equals(Keys.Shift Or Keys.Enter) _
                OrElse KeyData.Equals(Keys.Shift Or Keys.Tab) Then
                    ' Comparing True with Focused just tests whether that control currently has
                    ' focus.
                    Dim b1 As Boolean = True
                    If b1 = rdo002MEN010F020.Focused Then
                        '直前が[自動採番する]の場合
                        If dgv012MEN010F020.Enabled Then
                            '前回の入退院歴が存在する場合、グリッドへ
                            dgv012MEN010F020.Focus()
                        Else
                            '前回の入退院歴が存在しない場合、[入退院歴番号を]を設定した番号のボタンへ
                            rdo006MEN010F020.Focus()
                        End If
                        ' After focus moves, returning True marks the key as handled.
                        Me.Show()
                        Return True
                    ElseIf b1 = num004MEN010F020.Focused Then
                        '直前が[入退院歴番号を]の場合、[自動採番する]へ
                        rdo002MEN010F020.Focus()
                        Me.Show()
                        Return True
                    ElseIf b1 = rdo006MEN010F020.Focused Then
                        '直前が[入退院歴番号を]の場合
                        If num004MEN010F020.Enabled Then
                            '入退院歴番号開始が編集可の場合、[入退院歴番号を]を設定した番号へ
                            num004MEN010F020.Focus()
                        Else
                            '入退院歴番号開始が編集不可の場合、自動採番する」ボタンへ
                            rdo002MEN010F020.Focus()
                        End If
                        Me.Show()
                        Return True
                    ElseIf b1 = num010MEN010F020.Focused Then
                        '直前が[入退院歴番号を]の場合、[入退院歴番号に変更します。]へ
                        rdo006MEN010F020.Focus()
                        Me.Show()
                        Return True
                    End If

                ElseIf (keyCode = Keys.Enter _
                OrElse keyCode = Keys.Tab) _
                AndAlso Not TypeOf Me.ActiveControl Is Button _
                AndAlso Not TypeOf Me.ActiveControl Is BT_Button Then

                    ' Plain Enter or Tab, pressed away from any button, moves forward. From rdo002
                    ' focus goes to num004 (or rdo006 when num004 is disabled), from num004 to
                    ' rdo006, and from rdo006 to num010 (or rdo002 when num010 is disabled). Keys
                    ' pressed in num010 fall through to the base handler.
                    Dim b2 As Boolean = True
                    If b2 = rdo002MEN010F020.Focused Then
                        '[自動採番する]場合
                        If num004MEN010F020.Enabled Then
                            '入退院歴番号開始が編集可の場合、[入退院歴番号を]を設定した番号へ
                            num004MEN010F020.Focus()
                        Else
                            '入退院歴番号開始が編集不可の場合、[入退院歴番号を変更する]ボタンへ
                            rdo006MEN010F020.Focus()
                        End If
                        Me.Show()
                        Return True
                    ElseIf b2 = num004MEN010F020.Focused Then
                        '直前が[入退院歴番号を]の場合、[入退院歴番号に変更します。]へ
                        rdo006MEN010F020.Focus()
                        Me.Show()
                        Return True
                    ElseIf b2 = rdo006MEN010F020.Focused Then
                        '直前が[入退院歴番号を]の場合
                        If num010MEN010F020.Enabled Then
                            '新入退院歴番号が編集可の場合、新入退院歴番号へ
                            num010MEN010F020.Focus()
                        Else
                            '新入退院歴番号が編集不可の場合、[自動採番する]へ
                            rdo002MEN010F020.Focus()
                        End If
                        Me.Show()
                        Return True
                    End If

                    '終了
                End If

            End If

            ' Keys not handled above, including Enter on buttons, keep the base form's behaviour.
            Return MyBase.ProcessCmdKey(msg, KeyData)

        Catch ex As Exception
            ErrorProc(ex, True)
            ' After the error is reported, the function ends without a Return, so it yields False,
            ' the default, and the key is not marked handled.
            Exit Try
            '終了
        End Try

    End Function

    ''' <summary>
    ''' Enter時処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function EnterProc() As Boolean
        ' Pressing Enter in the grid picks the current row's number instead of running the base
        ' Enter action.
        log(clsSysMst.logLevel.TRACE, "EnterProc", "Enterキー押下処理 Start")

        Try

            Select Case Me.ActiveControl.Name
                ' The grid branch has no Return, so the function yields False, the default, after
                ' setting lbl008.
                Case dgv012MEN010F020.Name
                    'Gridの場合ボタン押下処理を実施
                    SetCurrentCellNo()
                Case Else
                    Return MyBase.EnterProc()
            End Select

        Catch ex As Exception
            Throw

        End Try
    End Function

    ''' <summary>
    ''' 更新前チェック処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdChkData() As Boolean
        ' Runs validation on the child controls and passes the result back as the go/no-go for the
        ' update.
        log(clsSysMst.logLevel.DEBUG, "PreUpdChkData", "更新前チェック処理 Start")

        Dim backBtn As Boolean = False

        Try
            'チェック処理 正常終了時にデータ更新確認に移行
            backBtn = MyBase.ValidateChildren
        Catch ex As Exception
            Throw
        End Try

        ' False means a child control failed validation.
        Return backBtn
    End Function

    ''' <summary>
    ''' 更新前確認メッセージ
    ''' </summary>
    ''' <returns>更新確認メッセージの結果</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdConfirm() As MsgBoxResult
        'データ更新確認
        Return MsgBoxResult.No
    End Function

    ''' <summary>
    ''' チェック処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function ChkData() As Boolean
        ' Stops at the first problem. Exit Try leaves the result False, and later checks are not
        ' run.
        log(clsSysMst.logLevel.DEBUG, "ChkData", "チェック処理 Start")

        Dim backBtn As Boolean = False

        Try
            '自動採番する場合
            If rdo002MEN010F020.Checked AndAlso String.IsNullOrEmpty(num004MEN010F020.Text) Then
                '開始入退院歴番号が存在しない場合
                addErrList("E0001", num004MEN010F020.Name, "入退院歴番号開始", Nothing)
                ' An empty start number only blocks the update when auto-numbering is selected.
                nextErrForm()
                Exit Try
            End If
            '入退院歴番号を設定された値へ
            If rdo006MEN010F020.Checked AndAlso String.IsNullOrEmpty(num010MEN010F020.Text) Then
                '新入退院歴番号が存在しない場合
                addErrList("E0001", num010MEN010F020.Name, "新入退院歴番号", Nothing)
                nextErrForm()
                Exit Try
            End If
            '入退院歴番号を設定された値へ
            If rdo006MEN010F020.Checked AndAlso GetCount() > 0 Then
                '変更先の入退院歴番号が存在してはならない
                showMsg("E0020", "存在しない番号に", Nothing)
                ' The new number must not already exist in MTI_HSP for this patient. This check
                ' uses a message box rather than the error list used above.
                Exit Try
            End If

            'エラーの無い場合
            backBtn = True

        Catch ex As Exception
            Throw
        End Try

        Return backBtn
    End Function

    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function UpdProc() As Boolean
        ' Asks for confirmation in the wording of the chosen mode, then runs the matching update.
        ' A "No" answer returns False and writes nothing.
        log(clsSysMst.logLevel.DEBUG, "UpdProc", "更新処理 Start")

        Dim backBtn As Boolean = False

        Try
            ' The rdo002 check picks the mode. Any other state, including rdo006, goes to the
            ' single-number change.
            If rdo002MEN010F020.Checked Then
                '「自動採番する」ボタンがチェックされている時
                If confMsg("Q0005", "入退院歴を自動採番", Nothing) = MsgBoxResult.No Then
                    Exit Try
                Else
                    '番号の更新(全件)
                    UpdNoAll()
                End If
            Else
                '「入退院歴番号を変更するボタン」ボタンがチェックされている時
                If confMsg("Q0005", "入退院歴番号を変更", Nothing) = MsgBoxResult.No Then
                    Exit Try
                Else
                    '番号の更新(個別)
                    UpdNoIndividual()
                End If
            End If
            backBtn = True

        Catch ex As Exception
            Throw
        End Try

        Return backBtn
    End Function

    ''' <summary>
    ''' 更新後処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function AfterUpdProc() As Boolean
        log(clsSysMst.logLevel.DEBUG, "AfterUpdProc", "更新後処理 Start")

        Dim backBtn As Boolean = False

        Try
            ' Marks the form's result as a successful update for the caller, then ends the form.
            FormReturn = XCM.frmBase.Enum_FormReturn.SUCCESS_UPD
            EndProc()

            backBtn = True
        Catch ex As Exception
            Throw
        End Try

        Return backBtn

    End Function
#End Region

#Region "画面制御"
    ''' <summary>
    ''' 画面Closed時個別処理
    ''' </summary>
    ''' <param name="bCancel"></param>
    ''' <remarks></remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
        ' A cancelled close keeps the form and its grid data as they are.
        If bCancel Then
            Exit Sub
        End If

        Try
            ' Unbinds the grid before the shared close processing runs.
            dgv012MEN010F020.DataSource = Nothing '一覧クリア

            '共通部の終了
            MyBase.ClosedProc(bCancel)

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally

        End Try
    End Sub
#End Region

End Class
