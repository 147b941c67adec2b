' Drives the form's admission list (mlr017) and department-history list (mlr025), and handles the
' buttons that act on the selected history row. setHspMultiRow always ends by calling
' setChMultiRow, which filters dtChPatient into dtChHsp, binds it to mlr025 and selects a row.
' Selecting a row fires SelectedIndexChanged, which stores HspHistoryNo and ChNo and turns the
' buttons on. Every action button reads those keys, checked through chkParam. eSetUpMode chooses
' whether mlr017 is bound and whether the history rows are filtered by HspHistoryNo. Rebinding can
' raise DataSourceChanged, which zeroes the keys, so the bind helpers back up and restore the keys
' around each DataSource assignment.
Partial Public Class MEN010F010
    Inherits MEN000F020

#Region "宣言"

    ''' <summary>
    ''' Header text that setSetupMode puts on lbl001MEN010C012 in eChOnly mode; the other mode uses
    ''' CST_DISP_HISTORY_NO_CH instead.
    ''' </summary>
    Private Const CST_DISP_HISTORY_NO_HSPCH As String = "科歴番号"  '科歴一覧：科歴番号表示

#End Region

    ''' <summary>
    ''' 科歴プレビューボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn019MEN010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn019MEN010F010.Click
        log(XCM.clsSysMst.logLevel.Info, "btn019MEN010F010_Click", "科歴プレビューボタンクリック時 Start")

        Try
            ' Each action checks the current patient, admission and history keys first, and
            ' returns without doing anything more when chkParam rejects them.
            If Not chkParam(Me.PatientNo, Me.HspHistoryNo, Me.ChNo) Then Exit Sub

            'レポート処理クラスに引き渡し
            Using clsMRP As New MRP.MRP050R110(Me, False, Nothing, rdo009MEN010F010.Checked, Me.PatientNo, Me.HspHistoryNo, Me.ChNo)
                ' レポート処理実行
                clsMRP.exeReport()
            End Using

        Catch ex As Exception
            ' Any failure while building or running the report is passed to ErrorProc, so the
            ' click handler itself never throws.
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' 科歴ＥＸＣＥＬ出力ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn020MEN010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn020MEN010F010.Click
        log(XCM.clsSysMst.logLevel.Info, "btn020MEN010F010_Click", "科歴ＥＸＣＥＬ出力ボタンクリック時 Start")

        Try
            If Not chkParam(Me.PatientNo, Me.HspHistoryNo, Me.ChNo) Then Exit Sub

            Using clsMRP As New MRP.MRP050E010(Me, False, Nothing, rdo009MEN010F010.Checked, Me.PatientNo, Me.HspHistoryNo, Me.ChNo)
                ' The Boolean result only leads to an empty branch, so no completion message is
                ' shown whether the export succeeds or not.
                If clsMRP.exeExcel() Then
                    '終了MSGは無し
                End If
            End Using
        Catch ex As Exception
            ' A construction or export failure goes to ErrorProc. Disposal of clsMRP has already
            ' happened by the time the Catch runs.
            ErrorProc(ex, True)
        End Try
    End Sub

#Region "地域がん登録"

    ''' <summary>
    ''' 科歴がんボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn021MEN010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn021MEN010F010.Click
        ' Opens the regional cancer registration only when the related BTG program is not already
        ' running on this computer, judged by its lock table.
        log(XCM.clsSysMst.logLevel.Info, "btn021MEN010F010_Click", "がん登録ボタンクリック時 Start")

        Dim th As Threading.Thread = Nothing

        Try
            If Not chkParam(Me.PatientNo, Me.HspHistoryNo, Me.ChNo) Then Exit Sub

            '関連システム起動確認(BTG)
            Using clsDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' The lock table is read from the BG2DB database when the configured BTG directory
                ' contains "BG2", and from BTGDB otherwise. Both queries look for rows of program
                ' BTGTOUROK.MDE.
                If XCM.clsSysMst.ctlConfigData.BtgDir.Contains("BG2") Then
                    clsDB.setSQLDa("SELECT コンピュータ名,起動日時,起動ＰＧ,ログインユーザ,患者番号 FROM BG2DB.dbo.TH_排他情報 WHERE 起動ＰＧ = 'BTGTOUROK.MDE' AND コンピュータ名 = @ComputerName", False)
                Else
                    clsDB.setSQLDa("SELECT コンピュータ名,起動日時,起動ＰＧ,ログインユーザ,患者番号 FROM BTGDB.dbo.TH_排他情報 WHERE 起動ＰＧ = 'BTGTOUROK.MDE' AND コンピュータ名 = @ComputerName", False)
                End If
                ' The host name is bound as an NVarChar parameter, so only lock rows recorded for
                ' this machine count.
                clsDB.setParamDa("@ComputerName", SqlDbType.NVarChar)
                clsDB.setValDa("@ComputerName", XCM.clsConst.CST_HOST_NM)

                Dim dt As DataTable
                Try
                    dt = New DataTable
                    clsDB.execQueryDa(dt)

                    ' Any matching row means BTG is running here: message E0012 is shown and the
                    ' handler leaves. Leaving from inside the Using still disposes clsDB.
                    If dt.Rows.Count > 0 Then
                        showMsg("E0012", New String() {"起動", Nothing})
                        Exit Sub
                    End If
                Catch ex As Exception
                    ' A query failure is rethrown to the outer Catch, which reports it through
                    ' ErrorProc.
                    dt = Nothing
                    Throw
                End Try
            End Using


            'BTG起動中でなければ処理続行
            Me.btn021MEN010F010.Enabled = False
            ' がん登録画面呼び出し
            execCancerAccessFormThread(Me)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            th = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 地域がん登録画面の起動
    ''' </summary>
    ''' <param name="pFrm"></param>
    ''' <remarks></remarks>
    Private Sub execCancerAccessFormThread(ByVal pFrm As MEN000F010)
        ' Called directly on the caller's thread. The caller disables btn021 first, and nothing in
        ' this path turns it back on; only setChButtonEnabled or setChButtonFromDataRow do that.
        log(XCM.clsSysMst.logLevel.Detail, "execCancerAccessFormThread", "がん登録画面を起動（スレッド実行） Start")

        '通常カーソルを砂時計に
        Me.Cursor = Cursors.WaitCursor

        Dim clsCancer As XSP.clsAccessForm
        Try
            '画面を無効化して起動
            Me.Enabled = False

            clsCancer = New XSP.clsAccessForm()
            ' Passes the logged-in user, the current keys and the literal 4 through to
            ' OpenGanV1OpenForm.
            clsCancer.OpenGanV1OpenForm(pFrm, pFrm._userID, pFrm._userName, pFrm.PatientNo, pFrm.HspHistoryNo, pFrm.ChNo, 4)
        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            '画面の有効化・カーソルを戻す
            Try
                ' Restoring the form is wrapped in its own Try with an empty Catch, so a failure
                ' here never replaces the outcome of the outer block.
                Me.Enabled = True
                Me.Cursor = Cursors.Default
            Catch ex As Exception
            Finally
                clsCancer = Nothing
            End Try
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Barcode printing follows the same key check and Using-scoped report pattern as the preview
    ''' button, but uses the BCP010R010 report class.
    ''' </summary>
    Private Sub btn022MEN010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn022MEN010F010.Click
        log(XCM.clsSysMst.logLevel.Info, "btn022MEN010F010_Click", "科歴バーコード印刷ボタンクリック時 Start")

        Try
            If Not chkParam(Me.PatientNo, Me.HspHistoryNo, Me.ChNo) Then Exit Sub

            'レポート処理クラスに引き渡し
            Using clsBCP As New BCP.BCP010R010(Me, True, Me.PatientNo, Me.HspHistoryNo, Me.ChNo)
                ' レポート処理実行
                clsBCP.exeReport()
            End Using

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

#Region "監査"
    ''' <summary>
    ''' 監査ボタンクリック時 入力・確認登録へ遷移
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn023MEN010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn023MEN010F010.Click
        ' Hands the selected history row to the audit registration form as a one-item target list.
        log(XCM.clsSysMst.logLevel.Info, "btn023MEN010F010_Click", "監査ボタンクリック時 Start")

        Dim oInspect As List(Of XSP.clsIN_Inspect)
        Try
            If Not chkParam(Me.PatientNo, Me.HspHistoryNo, Me.ChNo) Then Exit Sub

            Me.Cursor = Cursors.WaitCursor

            '監査対象の登録
            oInspect = New List(Of XSP.clsIN_Inspect)
            oInspect.Add(New XSP.clsIN_Inspect(Me.PatientNo, Me.HspHistoryNo, Me.ChNo))
            ' The update mode follows this form's ExeMode: eEntry when the form is in entry mode,
            ' eUpdate otherwise. The exec mode is always eEntry.
            frmXSP160F010 = Nothing
            If Me.ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                frmXSP160F010 = New XSP.XSP160F010(XSP.XSP160F010.Enum_UpdateMode.eEntry, XSP.XSP160F010.Enum_ExecMode.eEntry, oInspect)
            Else
                frmXSP160F010 = New XSP.XSP160F010(XSP.XSP160F010.Enum_UpdateMode.eUpdate, XSP.XSP160F010.Enum_ExecMode.eEntry, oInspect)
            End If

            nextForm(frmXSP160F010)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            oInspect = Nothing
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "科歴番号変更"
    ''' <summary>
    ''' 科歴番号変更 ボタンクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn024MEN010F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn024MEN010F010.Click
        ' Uses its own check, chkChRenum, instead of chkParam before opening the history-number
        ' change form.
        log(XCM.clsSysMst.logLevel.Info, "btn024MEN010F010_Click", "科歴番号変更ボタンクリック時 Start")

        Try
            'チェック
            If Not chkChRenum() Then Exit Sub

            Me.Cursor = Cursors.WaitCursor

            frmMEN010F040 = Nothing
            ' The renumber form receives the current patient, admission and history keys.
            frmMEN010F040 = New MEN010F040(Me.PatientNo, Me.HspHistoryNo, Me.ChNo)

            nextForm(frmMEN010F040)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "科歴情報"
    ''' <summary>
    ''' データバインド完了時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mlr025MEN010F010_DataBindingComplete(ByVal sender As Object, ByVal e As System.EventArgs) Handles mlr025MEN010F010.DataBindingComplete
        ' Binding completes also when the grid has just been cleared, so a Nothing source ends the
        ' handler before any row work.
        If mlr025MEN010F010.DataSource Is Nothing Then Exit Sub

        log(XCM.clsSysMst.logLevel.Detail, "mlr025MEN010F010_DataBindingComplete", "科歴情報バインド時 Start")

        Dim iVal As Integer = 0
        Dim flgAlternate As Boolean = False
        Try
            '科歴終了日ラベル(列) 表示・非表示判定
            setVisibleChLend()

            '交互に色を付ける
            With (mlr025MEN010F010)
                Dim mrd As XCM.BT_MultiRowDetail
                For i As Integer = 0 To .RowCount - 1
                    mrd = .Rows(i)
                    '地域がん登録を表示しない場合はラベル位置を詰める
                    If Not flgDispCancer Then
                        ' When the cancer registration column is hidden, each row's lbl019 label
                        ' is moved to lbl016's Left position to close the gap.
                        mrd.Control("lbl019MEN010C013").Left = mrd.Control("lbl016MEN010C013").Left
                    End If

                    flgAlternate = False
                    ' Shading applies only in eHspCh mode. A row is shaded when its lbl002 text
                    ' parses as an even integer: "2" gives shaded, while "3" or non-numeric text
                    ' gives unshaded.
                    If eSetUpMode = XCM.clsConst.Enum_XSP170F010_SetUpMode.eHspCh Then
                        '入退院･科歴一覧の場合
                        If Int32.TryParse(mrd.Control("lbl002MEN010C013").Text, iVal) Then
                            If CInt(iVal) Mod 2 = 0 Then flgAlternate = True
                        End If
                    End If
                    mrd = Nothing

                    ' The flag is written for every row, so rows that no longer qualify lose any
                    ' earlier shading.
                    .AlternateDetailBackColorFlag(i) = flgAlternate
                Next
            End With
        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' データソース変更時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mlr025MEN010F010_DataSourceChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mlr025MEN010F010.DataSourceChanged
        '初期化中は無視する
        If Not _shown Then Exit Sub

        ' The handler is skipped until _shown is set. After that it clears state only when the new
        ' source is not a DataTable with rows.
        log(XCM.clsSysMst.logLevel.Detail, "mlr025MEN010F010_DataSourceChanged", "科歴情報データソース変更時 Start")

        Try
            'データが存在する場合は何もしない
            With mlr025MEN010F010
                ' A DataTable with at least one row keeps the current keys and button states.
                ' Nothing, a non-DataTable source or an empty table falls through to the reset
                ' below.
                If Not .DataSource Is Nothing AndAlso _
                   TypeOf .DataSource Is DataTable AndAlso _
                   .DataSource.Rows.Count > 0 Then
                    Exit Sub
                End If
            End With

            'ボタン無効化・キー初期化
            If eSetUpMode = XCM.clsConst.Enum_XSP170F010_SetUpMode.eChOnly Then
                ' In eChOnly mode only the history buttons and ChNo are reset. Otherwise the
                ' admission buttons and HspHistoryNo are reset too.
                setChButtonEnabled(False)
                ChNo = 0
            Else
                setHspButtonEnabled(False)
                setChButtonEnabled(False)
                HspHistoryNo = 0
                ChNo = 0
            End If
        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' 科歴情報ダブルクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mlr025MEN010F010_Row_DoubleClick(ByVal sender As Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr025MEN010F010.Row_DoubleClick
        ' Double-click opens the history change form only while the 変更 button is visible. The
        ' KeyDown handler uses the same guard.
        If Not btn012MEN000F010.Visible Then Exit Sub

        log(XCM.clsSysMst.logLevel.Info, "mlr025MEN010F010_Row_DoubleClick", "科歴情報ダブルクリック時 Start")

        Try
            Me.Cursor = Cursors.WaitCursor
            execMEN030F010()
        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
    ''' <summary>
    ''' 科歴情報行変更時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mlr025MEN010F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr025MEN010F010.SelectedIndexChanged
        log(XCM.clsSysMst.logLevel.Detail, "mlr025MEN010F010_SelectedIndexChanged", "科歴情報行変更時 Start")

        Dim dr As DataRow = Nothing
        Try
            ' Assumes the grid's source is a DataTable and that e.Index is a valid row. A cast or
            ' index failure is reported through ErrorProc.
            dr = CType(mlr025MEN010F010.DataSource, DataTable).Rows(e.Index)
            Dim iHspHistoryNo As Integer = 0
            Dim iChNo As Integer = 0

            If Me.getKeyNoFromDataRow(dr, iHspHistoryNo, iChNo) Then
                ' Buttons are refreshed only when the row's keys differ from the stored ones. This
                ' is why the bind helpers zero a key before calling SelectRow: the handler then
                ' always sees a change.
                If Me.HspHistoryNo <> iHspHistoryNo OrElse Me.ChNo <> iChNo Then
                    'キーが異なればボタンの状態・内容変更を行う
                    Me.HspHistoryNo = iHspHistoryNo : Me.ChNo = iChNo
                    If eSetUpMode = XCM.clsConst.Enum_XSP170F010_SetUpMode.eChOnly Then
                        setChButtonEnabled(True)
                        ' setChButtonFromDataRow runs after setChButtonEnabled(True), so its
                        ' decision on btn021 overrides the blanket enable.
                        setChButtonFromDataRow(dr)
                    Else
                        setHspButtonEnabled(True)
                        setChButtonEnabled(True)
                        setChButtonFromDataRow(dr)
                    End If
                End If
            End If
        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            dr = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 一覧KeyDown
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mlrXXXMEN010F010_Row_KeyDown(ByVal sender As Object, ByVal e As XCM.BT_MultiRow.MultiRowKeyEventArgs) Handles mlr017MEN010F010.Row_KeyDown, mlr025MEN010F010.Row_KeyDown
        If Not btn012MEN000F010.Visible Then Exit Sub

        Try
            'ダブルクリックと同じ処理
            Select Case True
                ' Key values 13 (Enter) and 32 (Space) act like a double-click on either grid.
                ' Other keys do nothing, but the Finally still resets the cursor.
                Case (e.KeyValue = 13 OrElse e.KeyValue = 32)
                    log(XCM.clsSysMst.logLevel.Info, "mlrXXXMEN010F010_Row_KeyDown", "一覧ENTER処理 Start")

                    Me.Cursor = Cursors.WaitCursor
                    execMEN030F010()
            End Select
        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            Me.Cursor = Cursors.Default
        End Try
    End Sub
#End Region

#Region "関数"
    ''' <summary>
    ''' 入退院情報 setMultiRow
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setHspMultiRow(ByVal bSuspendLayout As Boolean)
        log(XCM.clsSysMst.logLevel.Detail, "setHspMultiRow", "入退院情報 MultiRow セット Start")

        Try
            ' Layout is suspended only when the caller asks for it. The Finally resumes it under
            ' the same flag.
            If bSuspendLayout Then Me.SuspendLayout()

            ' Assigning a DataSource can raise DataSourceChanged, which zeroes the keys when the
            ' new source is empty or Nothing. The keys are therefore saved here and restored after
            ' the assignment.
            Dim iBackupHspHistoryNo As Integer = Me.HspHistoryNo
            Dim iBackupChNo As Integer = Me.ChNo

            'いったん消去(再設定処理対策)
            If eSetUpMode = XCM.clsConst.Enum_XSP170F010_SetUpMode.eChOnly Then
                Me.mlr017MEN010F010.DataSource = Me.dtHspPatient
            Else
                Me.mlr017MEN010F010.DataSource = Nothing
            End If
            Me.HspHistoryNo = iBackupHspHistoryNo : Me.ChNo = iBackupChNo

            ' In eChOnly mode an empty admission table clears dtChPatient, so setChMultiRow binds
            ' no history rows. In the other mode the admission search is skipped and only the
            ' history list is rebuilt.
            If eSetUpMode = XCM.clsConst.Enum_XSP170F010_SetUpMode.eChOnly Then
                '入退院情報の存在チェック
                If dtHspPatient Is Nothing OrElse dtHspPatient.Rows.Count = 0 Then
                    'データなし
                    dtChPatient = Nothing
                    '科歴情報
                    setChMultiRow(bSuspendLayout)
                    Exit Sub
                End If
            Else
                '科歴情報
                setChMultiRow(bSuspendLayout)
                Exit Sub
            End If

            Dim iSelectRowIndex As Integer = -1
            Dim iFoundHspHistoryNo As Integer

            '入退院キーが一致するレコードを探す
            For i As Integer = 0 To dtHspPatient.Rows.Count - 1
                iFoundHspHistoryNo = 0
                ' Finds the first admission row whose HSP_HISTORY_NO equals the saved key. Rows
                ' whose key does not parse are passed over.
                If getKeyNoFromDataRow(dtHspPatient.Rows(i), iFoundHspHistoryNo) AndAlso Me.HspHistoryNo = iFoundHspHistoryNo Then
                    iSelectRowIndex = i
                    Exit For
                End If
            Next

            'いったん入退院情報のチェックを外し、科歴情報のChCheckedIndexから新たにSetさせる
            Me.HspHistoryNo = 0

            ' When no row matches, the first row is selected. For example, saved key 7 with rows 3
            ' and 5 selects row 0.
            If iSelectRowIndex < 0 Then
                'Hspキーがレコードに存在していなかったら先頭行を選択状態にする
                mlr017MEN010F010.SelectRow(0)
            Else
                mlr017MEN010F010.SelectRow(iSelectRowIndex)
            End If
            'Hspキーがレコードに存在していた場合
            'RowChangeで自動で表示状態にはならないため、科歴情報バインド時Focusをあわせる
            If Me.HspHistoryNo = iBackupHspHistoryNo Then
                Me.ChNo = iBackupChNo
            End If

            '科歴情報
            setChMultiRow(bSuspendLayout)

        Catch ex As Exception
            ' Errors are rethrown to the caller. The Finally still resumes layout.
            Throw
        Finally
            If bSuspendLayout Then Me.ResumeLayout(False)
        End Try
    End Sub
    ''' <summary>
    ''' データバインド
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setChMultiRow(ByVal bSuspendLayout As Boolean)
        ' Builds dtChHsp from dtChPatient, binds it to mlr025, then reselects the row matching the
        ' stored keys.
        log(XCM.clsSysMst.logLevel.Detail, "setChMultiRow", "科歴情報 MultiRow セット Start")

        Dim clsCom As XSP.clsCom = Nothing
        Dim selectRows As DataRow() = Nothing
        Try

            clsCom = New XSP.clsCom
            If bSuspendLayout Then Me.SuspendLayout()

            Dim iBackupHspHistoryNo As Integer = Me.HspHistoryNo
            Dim iBackupChNo As Integer = Me.ChNo

            '科歴データが無ければ科歴情報なし
            If dtChPatient Is Nothing OrElse dtHspPatient.Rows.Count = 0 Then
                dtChHsp = Nothing
            Else
                '行配列の取得
                If eSetUpMode = XCM.clsConst.Enum_XSP170F010_SetUpMode.eChOnly Then
                    ' In eChOnly mode only rows for the current admission are kept. For example,
                    ' HspHistoryNo 3 gives the filter "HSP_HISTORY_NO = 3". The other mode takes
                    ' every row.
                    selectRows = dtChPatient.Select("HSP_HISTORY_NO = " & Me.HspHistoryNo.ToString)
                Else
                    selectRows = dtChPatient.Select
                End If

                ' 科歴のテーブル作成
                dtChHsp = clsCom.getTableFromRows(dtChPatient, selectRows)
            End If

            'データソース設定
            mlr025MEN010F010.DataSource = dtChHsp

            ' Restores the keys that the DataSourceChanged handler may have cleared during the
            ' assignment above.
            Me.HspHistoryNo = iBackupHspHistoryNo : Me.ChNo = iBackupChNo
            ' With no history rows nothing is selected, so the buttons keep whatever state the
            ' DataSourceChanged reset left.
            If dtChHsp Is Nothing OrElse dtChHsp.Rows.Count = 0 Then Exit Sub

            Dim iSelectRowIndex As Integer = -1
            Dim iFoundHspHistoryNo As Integer
            Dim iFoundChNo As Integer

            '科歴キーが一致するレコードを探す
            For i As Integer = 0 To dtChHsp.Rows.Count - 1
                iFoundHspHistoryNo = 0 : iFoundChNo = 0

                If Me.getKeyNoFromDataRow(dtChHsp.Rows(i), iFoundHspHistoryNo, iFoundChNo) AndAlso _
                   Me.HspHistoryNo = iFoundHspHistoryNo Then
                    If Me.ChNo = iFoundChNo Then
                        iSelectRowIndex = i
                        Exit For
                    Else
                        '入退院キーが最初に一致した行を控える
                        If iSelectRowIndex < 0 Then iSelectRowIndex = i
                    End If
                End If
            Next

            'いったん科歴情報のチェックを外し、選択行から新たにSetさせる
            Me.ChNo = 0

            If iSelectRowIndex < 0 Then
                'キーがレコードに存在していなかったら先頭行を選択状態にする
                mlr025MEN010F010.SelectRow(0)
            Else
                'キーがレコードに存在していた場合
                mlr025MEN010F010.SelectRow(iSelectRowIndex)
            End If

        Catch ex As Exception
            Throw
        Finally
            clsCom = Nothing
            selectRows = Nothing
            If bSuspendLayout Then Me.ResumeLayout(False)
        End Try
    End Sub

    ''' <summary>
    ''' DataRow より入退院キーを取得する
    ''' </summary>
    ''' <param name="row">対象の DataRow</param>
    ''' <param name="pHspHistoryNo">入退院キー</param>
    ''' <returns>取得有無</returns>
    ''' <remarks></remarks>
    Private Function getKeyNoFromDataRow(ByVal row As DataRow, ByRef pHspHistoryNo As Integer) As Boolean
        ' The ByRef key is changed only on success. A Nothing row, or a value that does not parse
        ' such as DBNull, returns False and leaves it as it was. A missing column throws.
        Dim iHspHistoryNo As Integer = 0
        Try
            If Not row Is Nothing AndAlso _
               Integer.TryParse(row("HSP_HISTORY_NO").ToString, iHspHistoryNo) Then
                pHspHistoryNo = iHspHistoryNo
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' DataRow より入退院キー/科歴キーを取得する
    ''' </summary>
    ''' <param name="row">対象の DataRow</param>
    ''' <param name="pHspHistoryNo">入退院キー</param>
    ''' <param name="pChNo">科歴キー</param>
    ''' <returns>取得有無</returns>
    ''' <remarks></remarks>
    Private Function getKeyNoFromDataRow(ByVal row As DataRow, ByRef pHspHistoryNo As Integer, ByRef pChNo As Integer) As Boolean
        ' Both columns must parse before either ByRef key is written, so a failure leaves both as
        ' they were.
        Dim iHspHistoryNo As Integer = 0
        Dim iChNo As Integer = 0
        Try
            If Not row Is Nothing AndAlso _
               Integer.TryParse(row("HSP_HISTORY_NO").ToString, iHspHistoryNo) AndAlso _
               Integer.TryParse(row("CH_NO").ToString, iChNo) Then
                pHspHistoryNo = iHspHistoryNo : pChNo = iChNo
                Return True
            End If
            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 入院一覧のボタンの使用可否を設定します。
    ''' </summary>
    ''' <param name="flg"></param>
    ''' <remarks></remarks>
    Private Sub setHspButtonEnabled(ByVal flg As Boolean)
        ' Turns the admission-level buttons on or off together. SelectedIndexChanged and
        ' DataSourceChanged call it outside eChOnly mode.
        log(XCM.clsSysMst.logLevel.Detail, "setHspButtonEnabled", "入退院情報のボタンの使用可否を設定 Start")

        Try
            Me.btn002MEN010F010.Enabled = flg      '科歴追加
            Me.btn003MEN010F010.Enabled = flg      '科歴追加(中止)
            Me.btn009MEN000F010.Enabled = flg        '入退院情報訂正
            Me.btn010MEN000F010.Enabled = flg        '入退院情報処置
            Me.btn013MEN010F010.Enabled = flg      '科歴一覧
            Me.btn014MEN010F010.Enabled = flg      '科歴トレース
            Me.btn016MEN010F010.Enabled = flg      '請求取消
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 科歴一覧のボタンの使用可否を設定します。
    ''' </summary>
    ''' <param name="flg"></param>
    ''' <remarks></remarks>
    Private Sub setChButtonEnabled(ByVal flg As Boolean)
        ' Turns every history-level button on or off together, including btn021.
        ' setChButtonFromDataRow may then narrow btn021.
        log(XCM.clsSysMst.logLevel.Detail, "setChButtonEnabled", "科歴情報のボタンの使用可否を設定 Start")

        Try
            Me.btn005MEN010F010.Enabled = flg      '科歴情報訂正
            Me.btn006MEN010F010.Enabled = flg      '科歴情報処置
            Me.btn012MEN000F010.Enabled = flg        '変更
            Me.btn013MEN000F010.Enabled = flg        '情報
            Me.btn019MEN010F010.Enabled = flg      '科歴プレビュー
            Me.btn020MEN010F010.Enabled = flg      '科歴ＥＸＣＥＬ出力
            Me.btn014MEN000F010.Enabled = flg        'トレース
            Me.btn021MEN010F010.Enabled = flg      '科歴がん
            Me.btn022MEN010F010.Enabled = flg      '科歴バーコード印刷
            Me.btn023MEN010F010.Enabled = flg      '監査
            Me.btn017MEN000F010.Enabled = flg        '算定
            Me.btn024MEN010F010.Enabled = flg      '科歴番号変更
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' DataRow より科歴ボタンの使用可否を設定します。
    ''' </summary>
    ''' <param name="row"></param>
    ''' <remarks></remarks>
    Private Sub setChButtonFromDataRow(ByVal row As DataRow)
        ' Uses Select Case True: the first true case wins, and the empty cases fall through to the
        ' disable at the end. btn021 is enabled only when the row exists, CNR_REG_EXPECTED_COUNT
        ' parses to a value above 0, and strCnrRegStatusPlan is non-empty. A count of "0" or a
        ' blank value disables it.
        log(XCM.clsSysMst.logLevel.Detail, "setChButtonFromDataRow", "DataRow よりボタンの使用可否を設定 Start")

        Dim iVal As Integer = 0
        Try
            With row
                Select Case True
                    Case row Is Nothing
                    Case Not Integer.TryParse(row.Item("CNR_REG_EXPECTED_COUNT").ToString, iVal)
                    Case Not iVal > 0
                    Case String.IsNullOrEmpty(strCnrRegStatusPlan)
                    Case Else
                        btn021MEN010F010.Enabled = True
                        Exit Sub
                End Select
            End With
            btn021MEN010F010.Enabled = False
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' フォーカスを設定します
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setFocus()
        ' Focus goes, in priority order, to: 算定 when the form is not in entry mode and the user
        ' lacks the audit-registration authority; 変更 when history rows exist; btn011 otherwise.
        log(XCM.clsSysMst.logLevel.Detail, "setFocus", "フォーカス設定 Start")

        Dim clsXTMUSR As XSP.clsXTM_USER = Nothing

        Try
            Try

                clsXTMUSR = New XSP.clsXTM_USER()
                Select Case True
                    '【監査登録】権限なし and 【登録】モードでは無い
                    Case (Not ExeMode = MEN000F010.Enum_ExeMode.eEntry AndAlso Not clsXTMUSR.getAuthority(XSP.clsXTM_USER.Enum_Authority.CST_AU_KANSA_REGIST))
                        btn017MEN000F010.Focus()
                    Case Not dtChHsp Is Nothing AndAlso dtChHsp.Rows.Count <> 0 '件数がある場合
                        btn012MEN000F010.Focus()
                    Case Else
                        btn011MEN000F010.Focus()
                End Select

            Catch ex As Exception
                Throw
            End Try

        Finally
            clsXTMUSR = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 科歴一覧の切り替えを行います
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setSetupMode()
        ' Switches the layout between the two setup modes: splitter position, history grid height
        ' (3 or 10 rows), header text, and whether the per-row history-number cell is shown.
        log(XCM.clsSysMst.logLevel.Detail, "setSetupMode", "入退・科歴一覧、科歴一覧の切り替え Start")
        Try
            If eSetUpMode = XCM.clsConst.Enum_XSP170F010_SetUpMode.eChOnly Then
                ' In eChOnly mode the splitter is moved to the container's full height. The other
                ' mode sets it to 0.
                scp011MEN010F010.SplitterDistance = scp011MEN010F010.Height
                mlr025MEN010F010.Height = CST_CH_MULTIROW_HEIGHT_3ROWS
                mlr025MEN010F010.HeaderText("lbl001MEN010C012") = CST_DISP_HISTORY_NO_HSPCH
                mlr025MEN010F010.DetailVisible(MEN010C013.CST_CH_DETAIL_HISTORY_NO) = False
            Else
                scp011MEN010F010.SplitterDistance = 0
                mlr025MEN010F010.Height = CST_CH_MULTIROW_HEIGHT_10ROWS
                mlr025MEN010F010.HeaderText("lbl001MEN010C012") = CST_DISP_HISTORY_NO_CH
                mlr025MEN010F010.DetailVisible(MEN010C013.CST_CH_DETAIL_HISTORY_NO) = True
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' System.Drawing.ColorのTryParse的な処理を行う
    ''' </summary>
    ''' <param name="R"></param>
    ''' <param name="G"></param>
    ''' <param name="B"></param>
    ''' <param name="result">出力結果</param>
    ''' <returns>判定結果</returns>
    ''' <remarks></remarks>
    Private Function TryParseColor(ByVal R As Object, ByVal G As Object, ByVal B As Object, ByRef result As System.Drawing.Color) As Boolean
        ' Each component must parse as a Byte (0–255). For example, "255","128","0" succeeds,
        ' while "256" or "" returns False and leaves result unchanged. A Nothing argument throws
        ' at ToString and is rethrown.
        log(XCM.clsSysMst.logLevel.Detail, "TryParseColor", "カラー変換 Start")

        Try
            Dim bRed, bGrn, bBlu As Byte
            If Byte.TryParse(R.ToString, bRed) AndAlso _
               Byte.TryParse(G.ToString, bGrn) AndAlso _
               Byte.TryParse(B.ToString, bBlu) Then
                result = Color.FromArgb(bRed, bGrn, bBlu)

                Return True
            End If
            Return False
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 患者番号入力画面を起動する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function execXSP170F010() As Boolean
        ' The status is switched to processing before the patient-number form is built, so the
        ' splash can appear first. The return value is whatever nextForm reports.
        log(XCM.clsSysMst.logLevel.Detail, "execXSP170F010", "患者番号入力画面を起動 Start")
        Try
            'スプラッシュ表示のため事前に処理中へ切り替え
            Call updStartStatus(Nothing)

            'パラメータを設定して遷移
            frmXSP170F010 = Nothing
            ' Entry mode opens XSP170F010 as eEntryEntry. Any other mode opens it as eUpdateEntry.
            ' Both receive the current PatientNo.
            If Me.ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                frmXSP170F010 = New XSP.XSP170F010(XSP.XSP170F010.Enum_ExeMode.eEntryEntry, Me.PatientNo)
            Else
                frmXSP170F010 = New XSP.XSP170F010(XSP.XSP170F010.Enum_ExeMode.eUpdateEntry, Me.PatientNo)
            End If

            '遷移先の正常終了が返った場合は遷移する
            Return nextForm(frmXSP170F010)

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 入退院情報登録処理を呼び出す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function execMEN020F010() As Boolean
        ' Only the patient and admission keys are checked here, because the admission form does
        ' not need ChNo. HspRec is cleared before the new form is built.
        log(XCM.clsSysMst.logLevel.Detail, "execMEN020F010", "入退院情報登録画面を起動 Start")
        Try
            If Not chkParam(Me.PatientNo, Me.HspHistoryNo) Then Return False

            frmMEN020F010 = Nothing
            HspRec = Nothing

            'パラメータを設定して遷移
            frmMEN020F010 = New MEN020F010(Me.ExeMode, Me.PatientNo, Me.HspHistoryNo)

            '遷移先の正常終了が返った場合は遷移する
            Return nextForm(frmMEN020F010)

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 科歴変更画面を起動する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function execMEN030F010() As Boolean
        ' Used by the double-click and Enter/Space handlers. It checks all three keys, clears both
        ' HspRec and ChRec, and opens the history change form in the current ExeMode.
        log(XCM.clsSysMst.logLevel.Detail, "execMEN030F010", "科歴登録画面を起動 Start")
        Try
            If Not chkParam(Me.PatientNo, Me.HspHistoryNo, Me.ChNo) Then Return False

            frmMEN030F010 = Nothing
            HspRec = Nothing
            ChRec = Nothing

            'パラメータを設定して遷移
            frmMEN030F010 = New MEN030F010(Me.ExeMode, Me.PatientNo, Me.HspHistoryNo, Me.ChNo)

            '遷移先の正常終了が返った場合は遷移する
            Return nextForm(frmMEN030F010)

        Catch ex As Exception
            Throw
        End Try
    End Function

#End Region

End Class
