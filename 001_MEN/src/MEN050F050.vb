' Lets the user pick surgery-doctor records from the other surgeries that share this form's
' patient number, history number and CH number, and returns them to the caller. Load reads the
' surgery rows and all of their doctor rows once. Choosing a surgery in the first grid filters
' those doctor rows in memory into the second grid. Double-click, Enter on the doctor grid, or F3
' appends the current doctor row to pRetData, and Func1 appends every shown row after a
' confirmation. On F12, or after Func1, each collected row is re-read from the database into
' ReturnValue, FormReturn is set to RET_YES only if at least one record came back, and ClosedProc
' disposes the tables unless the close was cancelled.
Imports XCM

''' <summary>
''' Takes PatientNo, HspHistoryNo, ChNo, logging, messages, ReturnValue, FormReturn and EndProc from
''' the base form, and overrides its function-key and Enter handlers.
''' </summary>
Public Class MEN050F050
    Inherits MEN000F010

    '----------------
    '画面列定数
    '---------------- 
    '手術情報
    Private DSPCOL_NAME_OPE As String() = {"c01001MEN050F050",
                                           "c02001MEN050F050",
                                           "c03001MEN050F050",
                                           "c04001MEN050F050",
                                           "c05001MEN050F050"}
    '手術医師情報
    Private DSPCOL_NAME_DOCTOR As String() = {"c01002MEN050F050",
                                              "c02002MEN050F050"}

    '----------------
    'モジュール変数定義
    '---------------- 
    '手術連番
    Private pOpeSerialNo As Integer

    '各種データテーブル
    Private pdtOpe As DataTable                     '手術情報
    ''' <summary>
    ''' Holds the doctors of every listed surgery, not just the selected one; the doctor grid is
    ''' bound to a filtered copy of it.
    ''' </summary>
    Private pdtOpeDoctor As DataTable               '手術医師情報
    ''' <summary>
    ''' Stays 0 until a surgery row is picked; setOpeDoctorList compares it with column 3 of each
    ''' doctor row.
    ''' </summary>
    Private pSelectOpeNo As Integer = 0             '選択されている手術情報．手術連番
    ''' <summary>
    ''' Gets the doctor table's columns by Clone in Load. Rows only accumulate while the form is
    ''' open and are never removed, so adding the same doctor twice keeps both rows.
    ''' </summary>
    Private pRetData As DataTable                   '戻り値用データテーブル

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal patientNo As String, ByVal historyNo As Integer, ByVal chNo As Integer, ByVal opeSerialNo As Integer)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' These base properties feed the WHERE clause of both queries and the lookups in
        ' getReturnValue, so they must be set here before Load runs.
        Me.PatientNo = patientNo
        Me.HspHistoryNo = historyNo
        Me.ChNo = chNo
        ' Serial of the surgery that both queries leave out, so the lists show only the other
        ' surgeries.
        pOpeSerialNo = opeSerialNo
    End Sub

#Region "フォームイベント"

    ''' <summary>
    ''' 画面終了時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>処理無し</remarks>
    Private Sub MEN050F050_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(clsSysMst.logLevel.Info, "MEN050F050_FormClosing", "画面終了時イベント Start")

        ' Even on the early Exit Sub, the Finally block still calls ClosedProc; it passes
        ' e.Cancel, so a cancelled close skips disposal.
        Try
            'ロード中に発生した例外により表示できない場合は処理できないため、処理を行わない
            If LoadError OrElse e.Cancel Then Exit Sub

            'キャンセルの指定がない場合は終了処理を実行
            '※現時点では、キャンセルになるようなものは無い

        Catch ex As Exception
            ' A failure during closing cancels the close, so the form stays open and ClosedProc
            ' then returns at once.
            e.Cancel = True
            ErrorProc(ex, True)

        Finally
            '終了処理
            ClosedProc(e.Cancel)
        End Try
    End Sub

    ''' <summary>
    ''' 画面ロード時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN050F050_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        'デザインモードの実行中もしくはロードエラー時には処理を行わない
        If Me.DesignMode OrElse LoadError Then Exit Sub

        log(clsSysMst.logLevel.Info, "MEN050F050_Load", "画面ロード時イベント Start")

        Dim cls As XSP.clsGridStyle

        Try
            ' The grid-style helper is used only to set row heights on both grids, and it is
            ' released in Finally.
            cls = New XSP.clsGridStyle

            '副処理"
            'メッセージ問い合わせ領域の非表示
            lbl003MEN050F050.Visible = False

            'データテーブル初期化
            pdtOpe = New DataTable
            pdtOpeDoctor = New DataTable

            '変数初期化
            pSelectOpeNo = 0

            '手術情報取得
            pdtOpe = getOpeData()

            '手術医師情報取得
            pdtOpeDoctor = getOpeDoctorData()

            '戻り値格納用テーブル
            pRetData = pdtOpeDoctor.Clone()

            'グリッド行の高さを変更
            cls.setGridHeight(Me.dgv001MEN050F050)
            cls.setGridHeight(Me.dgv002MEN050F050)

        Catch ex As Exception
            ' After a load failure is reported, EndProc4Load runs; Shown and FormClosing both
            ' check LoadError before doing any work.
            ErrorProc(ex, True)
            EndProc4Load()

        Finally
            cls = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 画面オープン時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN050F050_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        'デザインモードの実行中もしくはロードエラー時には処理を行わない
        If Me.DesignMode OrElse LoadError Then Exit Sub

        log(clsSysMst.logLevel.Info, "MEN050F050_Shown", "画面オープン時イベント Start")

        ' Load only fills the tables; the surgery grid is bound here, once the form is shown.
        Try

            '手術情報一覧に表示する
            setOpeList()

            '手術情報ボタンへフォーカス
            Me.dgv001MEN050F050.Focus()

        Catch ex As Exception
            ErrorProc(ex, True)
            EndProc4Shown()
        End Try

    End Sub

    ''' <summary>
    ''' 「手術情報」クリック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv001MEN050F050_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv001MEN050F050.CellClick

        log(clsSysMst.logLevel.Info, "dgv001MEN050F050_CellClick", "「手術情報」クリック時イベント Start")

        Try

            ' CurrentRow is read without a null check here, unlike in SelectionChanged. The cell
            ' value is converted to Integer on assignment.
            With dgv001MEN050F050
                '選択されている手術情報の連番を格納
                pSelectOpeNo = .Rows(.CurrentRow.Index).Cells("OPE_SERIAL_NO").Value
            End With

            '手術医師情報を一覧に表示する
            setOpeDoctorList()

            Me.dgv002MEN050F050.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 「手術情報」行変更時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv001MEN050F050_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgv001MEN050F050.SelectionChanged

        log(clsSysMst.logLevel.Debug, System.Reflection.MethodBase.GetCurrentMethod().Name, "「手術情報」行変更時イベント Start")

        Try

            With Me.dgv001MEN050F050
                ' Skips the update when there is no current row, as with an empty list; the doctor
                ' list is still rebuilt for the previous pSelectOpeNo.
                If .CurrentRow IsNot Nothing AndAlso .CurrentRow.Index > -1 Then
                    '選択されている手術情報の連番を格納
                    pSelectOpeNo = .Rows(.CurrentRow.Index).Cells("OPE_SERIAL_NO").Value
                End If
            End With

            '手術医師情報を一覧に表示する
            setOpeDoctorList()

            ' Each change of surgery moves focus to the doctor grid, so Enter then adds a doctor
            ' there.
            Me.dgv002MEN050F050.Focus()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 「手術医師情報」ダブルクリック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv002MEN050F050_DoubleClick(sender As Object, e As System.EventArgs) Handles dgv002MEN050F050.DoubleClick

        log(clsSysMst.logLevel.Info, "dgv002MEN050F050_DoubleClick", "「手術医師情報」ダブルクリック時イベント Start")

        ' A double-click anywhere on the doctor grid adds the row of its current cell; addData
        ' shows the messages when there is nothing to add.
        Try

            '追加処理
            addData()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 「手術医師情報」行変更時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv002MEN050F050_SelectionChanged(sender As Object, e As System.EventArgs) Handles dgv002MEN050F050.SelectionChanged

        log(clsSysMst.logLevel.Debug, System.Reflection.MethodBase.GetCurrentMethod().Name, "「手術医師情報」行変更時イベント Start")

        ' The "added" label is hidden on every doctor selection change, so it shows only right
        ' after an add and before the cursor moves.
        Try

            '副処理"
            'メッセージ問い合わせ領域の非表示
            lbl003MEN050F050.Visible = False

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region

#Region "初期処理関連"

    ''' <summary>
    ''' 手術情報の取得
    ''' </summary>
    ''' <returns>手術情報DataTable</returns>
    ''' <remarks></remarks>
    Private Function getOpeData() As DataTable
        log(clsSysMst.logLevel.Debug, "getOpeData", "手術情報の取得 Start")

        Dim ret As New DataTable

        ' Any database error is rethrown to Load's handler, which reports it and ends the load.
        Try
            'DB接続
            Using cDB As New XCM.clsDB(clsSysMst.ctlConfigData, False)

                'SQL文
                cDB.setSQLDa("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, A.OPE_DIV, A.OPE_NM, A.OPE_DT, A.OPE_TIME, A.OPE_REQUIRED_TIME, " _
                             & " A.OPE_AGE, A.OPE_MONTH_AGE, A.OPE_DAY_AGE, A.ANESTHESIA_DIV1, A.ANESTHESIA_TIME, A.ANESTHESIA_DIV2, A.ASST_DIV1, A.ASST_DIV2, " _
                             & " A.REMARKS1, A.REMARKS2, A.SPT_DISEASE_SERIAL_NO, A.ICD9CM_CD, A.L_GRP_CD, A.M_GRP_CD, A.DIGS3_GRP_CD, A.MNG_DIV, A.MNG_NO, " _
                             & " A.OPE_COUNT_CD, A.OPE_PART_CD, A.END_DT, A.END_TIME, A.SPT_DISEASE_NM, A.SPT_DISEASE_ICD10_CD, A.SPT_DISEASE_OUTCOME_CD, " _
                             & " A.SPT_DISEASE_MNG_DIV1, A.SPT_DISEASE_MNG_NO, A.SCORE_CD, A.AFTER_OPE_DAYS, A.AFTER_OPE_CMPC_CHK, A.HSP_OPE_CD, " _
                             & " A.PRE_OPE_DAYS, A.PLAN_EMERGENCY_CD, A.ASA_PS_GRP_CD, A.TIME_OUT_FLG, A.BLEEDING_VOLUME, A.BLOOD_TRAN_VOLUME, " _
                             & " A.DATA_CAPTURE_DT, A.NEW_REG_DT, A.LASTUPDUSER_CD, A.LASTUPD_DT,  " _
                             & " B.OPE_DIV_NM, B.OPE_DIV_RNM, B.FIXED_CD, B.FIXED_CD2, " _
                             & " C.ANESTHESIA_NM, C.ANESTHESIA_RNM" _
                             & " FROM MTI_OPE AS A" _
                             & " LEFT JOIN MTM_OPE_DIV AS B" _
                             & " ON A.OPE_DIV = B.OPE_DIV_CD" _
                             & " LEFT JOIN MTM_ANESTHESIA AS C" _
                             & " ON A.ANESTHESIA_DIV1 = C.ANESTHESIA_CD" _
                             & " WHERE A.PATIENT_NO = @PATIENT_NO" _
                             & "   AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                             & "   AND A.CH_NO = @CH_NO" _
                             & "   AND A.OPE_SERIAL_NO <> @OPE_SERIAL_NO" _
                             & " ORDER BY A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO", False)

                'パラメータ設定
                Call cDB.setParamDa("@PATIENT_NO", 5)
                ' Each parameter is declared before its value is set, and its name must match a
                ' placeholder in the SQL text.
                Call cDB.setParamDa("@HSP_HISTORY_NO", 0)
                Call cDB.setParamDa("@CH_NO", 0)
                Call cDB.setParamDa("@OPE_SERIAL_NO", 0)

                '値をセット
                Call cDB.setValDa("@PATIENT_NO", Me.PatientNo)
                Call cDB.setValDa("@HSP_HISTORY_NO", Me.HspHistoryNo)
                Call cDB.setValDa("@CH_NO", Me.ChNo)
                ' The "<>" filter drops the surgery passed to the constructor.
                Call cDB.setValDa("@OPE_SERIAL_NO", pOpeSerialNo)

                'SQL実行
                Call cDB.execQueryDa(ret)

            End Using

        Catch ex As Exception
            Throw
        End Try

        Return ret
    End Function

    ''' <summary>
    ''' 手術医師情報の取得
    ''' </summary>
    ''' <returns>手術医師情報DataTable</returns>
    ''' <remarks></remarks>
    Private Function getOpeDoctorData() As DataTable
        log(clsSysMst.logLevel.Debug, "getOpeDoctorData", "手術医師情報の取得 Start")

        Dim ret As New DataTable

        ' Uses the same WHERE filter as getOpeData, so the doctor rows belong to the same set of
        ' surgeries. The ORDER BY keeps each surgery's doctors in doctor-serial order after
        ' filtering.
        Try
            'DB接続
            Using cDB As New XCM.clsDB(clsSysMst.ctlConfigData, False)

                'SQL文
                cDB.setSQLDa("SELECT A.PATIENT_NO, A.HSP_HISTORY_NO, A.CH_NO, A.OPE_SERIAL_NO, A.OPE_DOCTOR_SERIAL_NO, A.OPE_DOCTOR_DIV," _
                             & " A.DOCTOR_CD, A.LASTUPDUSER_CD, A.LASTUPD_DT, " _
                             & " B.OPE_DOCTOR_DIV_NM, B.OPE_DOCTOR_DIV_RNM, B.FIXED_CD, " _
                             & " C.STAFF_NM, C.STAFF_KNM, C.STAFFDIV_CD, C.STAFFOPK_CD, C.NONDSP_FLG, C.NONPRINT_FLG" _
                             & " FROM MTI_OPE_DOCTOR AS A" _
                             & " LEFT JOIN MTM_OPE_DOCTOR_DIV AS B" _
                             & " ON A.OPE_DOCTOR_DIV = B.OPE_DOCTOR_DIV_CD" _
                             & " LEFT JOIN XTM_STAFF AS C" _
                             & " ON A.DOCTOR_CD = C.STAFF_CD" _
                             & " WHERE A.PATIENT_NO = @PATIENT_NO" _
                             & "   AND A.HSP_HISTORY_NO = @HSP_HISTORY_NO" _
                             & "   AND A.CH_NO = @CH_NO" _
                             & "   AND A.OPE_SERIAL_NO <> @OPE_SERIAL_NO" _
                             & " ORDER BY A.OPE_SERIAL_NO, A.OPE_DOCTOR_SERIAL_NO", False)

                'パラメータ設定
                Call cDB.setParamDa("@PATIENT_NO", 5)
                Call cDB.setParamDa("@HSP_HISTORY_NO", 0)
                Call cDB.setParamDa("@CH_NO", 0)
                Call cDB.setParamDa("@OPE_SERIAL_NO", 0)

                '値をセット
                Call cDB.setValDa("@PATIENT_NO", Me.PatientNo)
                Call cDB.setValDa("@HSP_HISTORY_NO", Me.HspHistoryNo)
                Call cDB.setValDa("@CH_NO", Me.ChNo)
                Call cDB.setValDa("@OPE_SERIAL_NO", pOpeSerialNo)

                'SQL実行
                Call cDB.execQueryDa(ret)

            End Using

        Catch ex As Exception
            Throw
        End Try

        Return ret
    End Function

#End Region

#Region "一覧"

    ''' <summary>
    ''' 手術情報一覧表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setOpeList()
        log(clsSysMst.logLevel.Debug, "setOpeList", "手術情報一覧表示 Start")

        Try

            With Me.dgv001MEN050F050

                '一覧にデータバインディング
                .DataSource = pdtOpe

                '一覧の表示・非表示の設定
                Dim i As Integer
                ' Every column whose name is not in DSPCOL_NAME_OPE is hidden, whatever the table
                ' holds.
                For i = 0 To .ColumnCount - 1
                    If Array.IndexOf(DSPCOL_NAME_OPE, .Columns(i).Name) > -1 Then
                        .Columns(i).Visible = True
                    Else
                        .Columns(i).Visible = False
                    End If
                Next

                '表示順序設定
                Dim iIdx As Integer
                ' DisplayIndex follows array position; for example, "c03001MEN050F050" at index 2
                ' becomes the third visible column. Each listed name must exist in the grid, or
                ' Item returns Nothing and the assignment throws.
                For iIdx = 0 To DSPCOL_NAME_OPE.GetUpperBound(0)
                    .Columns.Item(DSPCOL_NAME_OPE(iIdx)).DisplayIndex = iIdx
                Next

            End With

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 手術医師情報一覧表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setOpeDoctorList()
        log(clsSysMst.logLevel.Debug, "setOpeDoctorList", "手術医師情報一覧表示 Start")

        Dim dt As DataTable

        Try
            Dim rowCnt As Integer

            ' Clone copies only the schema, so dt starts empty. Index 3 in the loop is
            ' OPE_SERIAL_NO, the fourth column of the doctor SELECT; reordering that column list
            ' breaks the filter. For example, with pSelectOpeNo = 2, only doctor rows whose
            ' OPE_SERIAL_NO is 2 are copied. While it is still 0, only rows with serial 0 would
            ' match.
            dt = pdtOpeDoctor.Clone

            '選択されている手術情報の「手術連番」と等しい手術医師情報をコピー
            For rowCnt = 0 To pdtOpeDoctor.Rows.Count - 1

                '等しい場合
                If pSelectOpeNo = pdtOpeDoctor.Rows(rowCnt)(3) Then
                    dt.ImportRow(pdtOpeDoctor.Rows(rowCnt))
                End If
            Next

            ' A new table is bound on each call, replacing the one from the previous selection.
            ' The grid's current row, and so addData's target, refers to this filtered table.
            Me.dgv002MEN050F050.DataSource = dt

            With Me.dgv002MEN050F050

                '一覧の表示・非表示の設定
                Dim i As Integer
                ' Same show/hide rule as the surgery list, driven by DSPCOL_NAME_DOCTOR.
                For i = 0 To .ColumnCount - 1
                    If Array.IndexOf(DSPCOL_NAME_DOCTOR, .Columns(i).Name) > -1 Then
                        .Columns(i).Visible = True
                    Else
                        .Columns(i).Visible = False
                    End If
                Next

                '表示順序設定
                Dim iIdx As Integer
                ' Both names in DSPCOL_NAME_DOCTOR must exist in the grid, or the assignment
                ' throws.
                For iIdx = 0 To DSPCOL_NAME_DOCTOR.GetUpperBound(0)
                    .Columns.Item(DSPCOL_NAME_DOCTOR(iIdx)).DisplayIndex = iIdx
                Next

            End With

        Catch ex As Exception
            Throw
        Finally
            dt = Nothing
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' 追加処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub addData()
        log(clsSysMst.logLevel.Debug, "addData", "追加処理 Start")

        ' Both checks show a message and return without touching pRetData. Callers get no separate
        ' signal that nothing was added.
        Try

            'チェック処理
            '・手術医師情報が選択してある手術情報に無い場合，メッセージ表示
            If dgv002MEN050F050.DataSource Is Nothing OrElse Not CType(dgv002MEN050F050.DataSource, DataTable).Rows.Count > 0 Then
                ' Covers a doctor grid that has no data source yet, as well as a selected surgery
                ' that has no doctors.
                Call showMsg("E0003", {"手術医師情報が０件の", "複写", Nothing})
                Exit Sub
            End If
            '・手術医師情報が未選択の場合，メッセージ表示
            If dgv002MEN050F050.CurrentCell Is Nothing OrElse Not dgv002MEN050F050.CurrentCell.ColumnIndex >= 0 OrElse
                dgv002MEN050F050.CurrentCell.RowIndex >= 0 = False Then
                ' Covers a grid with no current cell, or a current cell with a negative row or
                ' column index.
                Call showMsg("E0014", {"手術医師情報", Nothing})
                Exit Sub
            End If

            Dim pdt As DataTable = CType(dgv002MEN050F050.DataSource, DataTable)
            ' The grid's row index is used directly as the bound DataTable's row index. ImportRow
            ' copies the values into pRetData, which has the same columns.
            pRetData.ImportRow(pdt.Rows(dgv002MEN050F050.CurrentCell.RowIndex))
            pdt = Nothing

            'メッセージ問い合わせ領域の表示
            lbl003MEN050F050.Visible = True

        Catch ex As Exception
            Throw
        End Try

    End Sub

#Region "戻り値作成"

    ''' <summary>
    ''' 戻り値作成処理
    ''' </summary>
    ''' <returns>手術医師情報一覧（ArrayList）</returns>
    ''' <remarks></remarks>
    Private Function getReturnValue() As ArrayList
        log(clsSysMst.logLevel.Debug, "getReturnValue", "戻り値作成処理 Start")

        '戻り値
        Dim ret As New ArrayList
        Dim oneRec As XSP.datMTI_OPE_DOCTOR_OneRec = Nothing

        ' Working copies of each row's key values, filled by TryParse in the loop below.
        Dim iHspHistoryNo As Integer = 0        '病院履歴番号
        Dim iChNo As Integer = 0                '処置番号
        Dim iOpeSerialNo As Integer = 0         '手術連番
        Dim iOpeDoctorSerialNo As Integer = 0   '手術医師連番

        Try

            ' One connection serves every per-row lookup in the loop.
            Using cDB As New XCM.clsDB(clsSysMst.ctlConfigData, False)

                Using cOpeDoctor As New XSP.clsMTI_OPE_DOCTOR

                    '戻り値用データ格納用データテーブルをすべて取得し，戻り値へ値をセット
                    '（手術連番を変えた行をセットした場合，処理をスキップする）
                    For Each r As DataRow In pRetData.Rows
                        ' A row is used only if all four keys parse as integers greater than 0.
                        ' For example, "2", "1", "3", "1" passes, while a row whose OPE_SERIAL_NO
                        ' is 0 or not numeric is skipped. AndAlso stops at the first failure.
                        If Not (Integer.TryParse(r.Item("HSP_HISTORY_NO").ToString(), iHspHistoryNo) AndAlso iHspHistoryNo > 0 AndAlso
                            Integer.TryParse(r.Item("CH_NO").ToString(), iChNo) AndAlso iChNo > 0 AndAlso
                            Integer.TryParse(r.Item("OPE_SERIAL_NO").ToString(), iOpeSerialNo) AndAlso iOpeSerialNo > 0 AndAlso
                            Integer.TryParse(r.Item("OPE_DOCTOR_SERIAL_NO").ToString(), iOpeDoctorSerialNo) AndAlso iOpeDoctorSerialNo > 0) Then

                            Continue For
                        End If

                        '引数は、DB接続, 患者ID, 病院連番, 処置連番, 手術連番, 手術医師連番
                        oneRec = cOpeDoctor.getOpeDoctorOneRec(cDB, Me.PatientNo, iHspHistoryNo, iChNo, iOpeSerialNo,
                                                        iOpeDoctorSerialNo)

                        ' Rows for which the lookup returns Nothing are dropped, so the list can
                        ' be shorter than pRetData. Duplicate rows in pRetData give duplicate
                        ' entries.
                        If Not oneRec Is Nothing Then
                            ret.Add(oneRec.Copy())
                        End If
                    Next
                End Using
            End Using

            ' The Return value is captured before Finally runs, so setting ret to Nothing there
            ' does not change what the caller receives.
            Return ret

        Catch ex As Exception
            Throw
        Finally
            ret = Nothing
            oneRec = Nothing
        End Try

    End Function

#End Region

#Region " ファンクションボタンのイベント処理をオーバライド"

    ''' <summary>
    ''' Ｆ３キー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>追加処理</remarks>
    Public Overrides Function FuncAddProc() As Boolean
        log(clsSysMst.logLevel.Debug, "FuncAddProc", "Ｆ３キー押下処理 Start")

        'デフォルト処理
        Try
            'データ追加
            addData()

        Catch ex As Exception
            Throw
        End Try

        ' Returns True whether or not addData actually added a row.
        Return True
    End Function

    ''' <summary>
    ''' Ｆ１２キー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>
    ''' 閉じる
    ''' 「閉じる」ボタンをクリックされた場合，確認を促すメッセージ欄を表示し，
    ''' 処理を続行する．
    ''' </remarks>
    Public Overrides Function FuncCloseProc() As Boolean
        log(clsSysMst.logLevel.Debug, "FuncCloseProc", "Ｆ１２キー押下処理 Start")

        ' retdata comes from a fresh re-read of pRetData. When no rows were added, it is an empty
        ' list.
        Dim retdata As ArrayList = Nothing
        Try
            '戻り値の作成
            retdata = Me.getReturnValue()

            '件数が０件より大きい場合
            If retdata.Count > 0 Then
                '戻り値にセット
                Me.ReturnValue = retdata
                '復帰
                Me.FormReturn = Enum_FormReturn.RET_YES
            End If

            ' EndProc runs whether or not anything was collected. With an empty result,
            ' ReturnValue and FormReturn are left as they were.
            EndProc()

        Catch ex As Exception
            Throw
        Finally
            retdata = Nothing
        End Try

        Return True
    End Function

    ''' <summary>
    ''' ＥＮＴＥＲキー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks>追加処理</remarks>
    Public Overrides Function EnterProc() As Boolean
        log(clsSysMst.logLevel.Debug, "EnterProc", "ＥＮＴＥＲキー押下処理 Start")

        Try

            ' Enter adds a doctor only while the doctor grid is the active control; anywhere else
            ' the base class's Enter handling applies.
            If Me.ActiveControl.Name = dgv002MEN050F050.Name Then
                'データ追加
                addData()
            Else
                '基本クラスの処理を呼びだし
                Return MyBase.EnterProc()

            End If

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' Func1押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function Func1Proc() As Boolean
        log(clsSysMst.logLevel.Debug, "Func1Proc", "「全件追加」ボタン押下時イベント Start")

        Dim retdata As ArrayList = Nothing
        Try
            Dim i As Integer

            'チェック処理
            If dgv002MEN050F050.DataSource Is Nothing OrElse Not CType(dgv002MEN050F050.DataSource, DataTable).Rows.Count > 0 Then
                ' Same empty-list check as addData. There is no current-cell check, because every
                ' row is taken.
                Call showMsg("E0003", {"手術医師情報が０件の", "複写", Nothing})
                Exit Function
            End If


            '確認メッセージ(Y/N)
            If Me.confMsg("Q0005", {"手術医師情報を全件追加", Nothing}) = MsgBoxResult.Yes Then

                ' Imports every row of the filtered doctor table, which holds all doctors of the
                ' selected surgery, on top of rows added earlier. Doctors already added one by one
                ' are therefore added again.
                Dim pdt As DataTable = CType(dgv002MEN050F050.DataSource, DataTable)

                For i = 0 To pdt.Rows.Count - 1
                    pRetData.ImportRow(pdt.Rows(i))
                Next

                pdt = Nothing

                'メッセージ問い合わせ領域の表示
                lbl003MEN050F050.Visible = True

                '戻り値の作成
                retdata = Me.getReturnValue()

                '件数が０件より大きい場合
                If retdata.Count > 0 Then
                    '戻り値にセット
                    Me.ReturnValue = retdata
                    '復帰
                    Me.FormReturn = Enum_FormReturn.RET_YES
                End If

                ' The form ends only when the answer is Yes. Otherwise pRetData and the form stay
                ' as they were.
                EndProc()
            End If

        Catch ex As Exception
            Throw
        Finally
            retdata = Nothing
        End Try

    End Function

#End Region

    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <remarks>　各オブジェクトの破棄を行う。</remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        ' A cancelled close leaves the tables intact for the still-open form.
        If bCancel Then Exit Sub

        'デフォルト処理
        Try

            ' Each table is disposed only if it exists, since Load may have failed before creating
            ' it.
            If pdtOpe IsNot Nothing Then
                pdtOpe.Dispose()
            End If
            If pdtOpeDoctor IsNot Nothing Then
                pdtOpeDoctor.Dispose()
            End If
            If pRetData IsNot Nothing Then
                pRetData.Dispose()
            End If

            'MyBase.ClosedProc呼び出しで、各コントロールに対しDisposeを行う。
            MyBase.ClosedProc(bCancel)

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            ' The fields are cleared even when disposal throws, so a later call finds Nothing and
            ' skips disposal.
            pdtOpe = Nothing
            pdtOpeDoctor = Nothing
            pRetData = Nothing
        End Try
    End Sub

End Class
