' Edits the emergency-care entries of one patient's hospital stay and CH number. A grid lists the
' rows, and the detail controls edit the row whose serial is held in pNowSerialNo. Load fills
' datEmergency from the database and binds it to the grid. dspDataRow copies the current grid row
' into the controls, and setDataRow writes them back after recalculation prompts and chkDataRow.
' Each move between rows commits the shown row first and moves only when that succeeds. UpdProc
' checks all rows, then DBProc deletes the stored entries and reinserts the kept ones in serial
' order inside one transaction.
Imports XCM
Imports XSP
Imports BCP
Imports XMS
Imports MRP

''' <summary>
''' Overrides the toolbar and function-key methods of MEN000F040 below. Each override that ends in a
''' MyBase call runs this form's grid work first and the inherited behaviour second.
''' </summary>
Public Class MEN110F010
    Inherits MEN000F040

#Region "定数宣言"
    ''' <summary>連番セル</summary>
    Private Const CONTROL_C01001MEN110F010 As String = "c01001MEN110F010"
    ''' <summary>最大在室日数</summary>
    Private Const CONST_MAXINROOMDATE As Integer = 9999

#End Region '定数宣言

#Region "メンバー変数宣言"
    ''' <summary>救命救急連番</summary>
    Private _pEmergencySerialNo As Integer

    ''' <summary>グリッドスタイル用クラス</summary>
    Private cliGridStyle As clsGridStyle
    ''' <summary>表示データセット</summary>
    Private datEmergency As DataTable
    ''' <summary>救命救急コントロール名設定用クラス</summary>
    Private cliMEN010F060 As clsMEN010F060
    ''' <summary>救命救急共通処理クラス</summary>
    Private cliMENCOMMON As clsMENCOMMON
    ''' <summary>現在行の連番</summary>
    Private pNowSerialNo As Integer = 0
#End Region 'メンバー変数宣言

#Region "New"
    Public Sub New(pExeMode As Enum_ExeMode, _
                   pPatientNo As String, _
                   pHspHistoryNo As Integer, _
                   pChNo As Integer)
        ' Passes 0 as the serial to select when the form is shown. AddNewRow and UpdProcEmergency
        ' assign serials starting at 1, so the Shown handler then selects no row by serial.
        Me.New(pExeMode, pPatientNo, pHspHistoryNo, pChNo, 0)
    End Sub
    ''' <summary>
    ''' Stores the key of the stay being edited. PatientNo, HspHistoryNo and ChNo are later used to
    ''' load, stamp, check and delete the emergency rows, and aEmergencySerialNo picks the row that
    ''' the Shown handler selects.
    ''' </summary>
    Public Sub New(pExeMode As Enum_ExeMode, _
                   pPatientNo As String, _
                   pHspHistoryNo As Integer, _
                   pChNo As Integer, aEmergencySerialNo As Integer)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.ExeMode = pExeMode
        Me.PatientNo = pPatientNo
        Me.HspHistoryNo = pHspHistoryNo
        Me.ChNo = pChNo
        Me.BeforeTransit = Enum_Transit.eEmergency
        Me._pEmergencySerialNo = aEmergencySerialNo
    End Sub
#End Region 'New

#Region "イベントプロシージャ"

#Region "救命救急画面LOAD"
    ''' <summary>救命救急画面LOAD</summary>
    Private Sub MEN110F010_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load

        ' Skips all loading in the designer and when the inherited LoadError flag is already set.
        ' In those cases datEmergency and the helper class fields stay unset, which is why the
        ' Shown handler checks the same flags.
        If Me.DesignMode = True OrElse Me.LoadError = True Then Exit Sub

        ' イベントから呼び出された場合、ログを出力
        Call log(XCM.clsSysMst.logLevel.eStandard, "MEN110F010_Load", "救命救急＿Ｌｏａｄ処理 Start")

        Dim cliComboCom As clsComboCom
        Dim alCombo As ArrayList
        Try
            ' The helper objects are created here rather than in the constructor. The later
            ' handlers and the ClosedProc cleanup rely on the four fields set in these lines.
            cliComboCom = New clsComboCom
            cliGridStyle = New clsGridStyle
            cliMEN010F060 = New clsMEN010F060
            cliMENCOMMON = New clsMENCOMMON
            datEmergency = New DataTable

            '------------------------------------------------------------
            'コントロール名設定
            '------------------------------------------------------------
            Call setControlName()

            ' Reference mode hides the edit buttons and locks every input before any data arrives.
            ' setDataRow and UpdProcEmergency also check ExeMode, so nothing is written in this
            ' mode.
            If Me.ExeMode = Enum_ExeMode.eReference Then
                'モードで参照の場合
                Call showReferenceMode()
            End If

            lbl006MEN110F010.ForeColor = clsConst.CST_REQUIRED_COLOR

            ' The combo lists are read through this connection, while the emergency rows are read
            ' by clsMTI_EMERGENCY without it being passed in.
            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)

                With cliComboCom
                    ' Each combo gets its list from getCombo and then has its drop-down width
                    ' adjusted. The SevereDiv, ROUTE_OUT and ROUTE_IN lists feed the three code
                    ' fields that chkDataRow and setDataRow read.
                    cmb035MEN110F010.DataSource = .getCombo(cliDB, clsComboCom.Enum_ComboType.eComboType_SevereDiv)
                    cmb035MEN110F010.setDropDownWidth()
                    cmb020MEN110F010.DataSource = .getCombo(cliDB, clsComboCom.Enum_ComboType.eComboType_ROUTE_OUT)
                    cmb020MEN110F010.setDropDownWidth()
                    cmb004MEN110F010.DataSource = .getCombo(cliDB, clsComboCom.Enum_ComboType.eComboType_ROUTE_IN)
                    cmb004MEN110F010.setDropDownWidth()

                End With

                'MTI_EMERGENCY
                Using cliMTIEMERGENCY As New clsMTI_EMERGENCY
                    '----------------------------------------------------------
                    '救急救命情報・ＣＨ情報を取得
                    '----------------------------------------------------------
                    datEmergency = cliMTIEMERGENCY.getEmergencyPlusChDa(PatientNo, HspHistoryNo, ChNo)
                    ' AddCol4NewRow holds "9" on a row added by AddNewRow that no change has yet
                    ' been stored into. chkDataRowAll skips such rows, and resetNewRow clears the
                    ' mark once setDataRow stores a change.
                    datEmergency.Columns.Add("AddCol4NewRow", GetType(String))
                    ' In this form AddCol4RowSeq is only ever cleared, by resetNewRow, together
                    ' with AddCol4NewRow.
                    datEmergency.Columns.Add("AddCol4RowSeq", GetType(Int32))
                End Using

                'グレッドのスタイルを設定する ------->
                dgv001MEN110F010.AutoGenerateColumns = False
                cliGridStyle.setGridHeight(dgv001MEN110F010)
                '-------------------------------------<

                dgv001MEN110F010.DataSource = datEmergency
                ' AcceptChanges after binding marks every loaded row Unchanged, so a later
                ' RowState of Added, Modified or Deleted reflects only work done in this form.
                ' Both helper columns start as DBNull on loaded rows.
                datEmergency.AcceptChanges()

            End Using
        Catch ex As Exception
            ' A failure in any step above, including the database reads, is reported through
            ' ErrorProc, and then EndProc4Load runs.
            Call ErrorProc(ex, True)
            Call EndProc4Load() 'データのプログラム終了処理
        Finally
            cliComboCom = Nothing
            alCombo = Nothing
        End Try
    End Sub
#End Region '救命救急画面LOAD

#Region "救命救急画面SHOWN"
    ''' <summary>
    ''' Runs after Load. The same guards apply because a designer or failed load leaves datEmergency
    ''' unset.
    ''' </summary>
    Private Sub MEN110F010_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown

        If Me.DesignMode = True OrElse Me.LoadError = True Then Exit Sub

        ' イベントから呼び出された場合、ログを出力
        Call log(XCM.clsSysMst.logLevel.eStandard, "MEN110F010_Shown", "救命救急＿初期表示 Start")

        Try
            ' An empty table in entry mode gets one blank row, so the detail controls have a row
            ' to edit. In reference mode the grid stays empty; dspDataRow then finds no current
            ' row and returns.
            If datEmergency.Rows.Count = 0 Then
                If ExeMode = Enum_ExeMode.eEntry Then
                    AddNewRow()
                End If
            Else
                ' Otherwise the row whose serial equals _pEmergencySerialNo is selected and
                ' scrolled to the top. If no row matches, srhSerialNo changes nothing and the
                ' grid's own current row is shown.
                srhSerialNo(_pEmergencySerialNo, False, True)
            End If
            ' dspDataRow loads the detail controls from the current row and sets pNowSerialNo.
            ' Every later commit uses pNowSerialNo to find the row being edited.
            dspDataRow() '初期表示処理
            setInitialFocus() '初期Focus設定
        Catch ex As Exception
            ' エラーが発生
            Call ErrorProc(ex, True)
            ' プログラム終了処理
            Call EndProc4Shown()
        End Try
    End Sub
#End Region '救命救急画面SHOWN

#Region "グリッドＫＥＹＤＯＷＮイベント"
    ''' <summary>
    ''' Takes over Up, Down, PageUp and PageDown so that each move first commits the shown row
    ''' through setDataRow. Other keys reach the grid unchanged.
    ''' </summary>
    Private Sub dgv001MEN110F010_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgv001MEN110F010.KeyDown
        ' イベントから呼び出された場合、ログを出力
        Call log(XCM.clsSysMst.logLevel.eDetail, "dgv001MEN110F010_KeyDown", "救命救急グリッドKeyDown処理 Start")
        ' DisplayedRowCount(False) counts only fully visible rows; that count is the page size for
        ' PageUp and PageDown.
        Dim DispCount As Integer = dgv001MEN110F010.DisplayedRowCount(False)  'PageUp,PageDown時の移動行数
        Dim lngScrollTopRow As Integer = 0                                    'KeyDown時のスクロールパネルTopロー位置
        Try
            Select Case e.KeyCode
                Case Keys.Down   '新しい行は移動しない
                    If dgv001MEN110F010.RowCount = 0 Then Exit Sub
                    ' On the last row Down does nothing, so the keyboard never creates a new row.
                    ' Up is likewise ignored on the first row.
                    If dgv001MEN110F010.CurrentRow.Index >= (dgv001MEN110F010.RowCount - 1) Then Exit Sub
                    '下キー
                    GrdRowUpDownIndex(False)
                    ' SuppressKeyPress keeps the grid from also moving its current cell, since
                    ' GrdRowUpDownIndex has already chosen and shown the target row.
                    e.SuppressKeyPress = True 'KeyDown時の処理を打ち消す　<味付け＞
                Case Keys.Up   '新しい行は移動しない
                    If dgv001MEN110F010.RowCount = 0 Then Exit Sub
                    If dgv001MEN110F010.CurrentRow.Index <= 0 Then Exit Sub
                    '上キー
                    GrdRowUpDownIndex(True)
                    e.SuppressKeyPress = True 'KeyDown時の処理を打ち消す　<味付け＞
                Case Keys.PageUp
                    If dgv001MEN110F010.RowCount = 0 Then Exit Sub
                    ' PageUp pages from the first visible row, not from the current row.
                    lngScrollTopRow = dgv001MEN110F010.FirstDisplayedScrollingRowIndex
                    ' Commits the shown row before paging; a False result from setDataRow leaves
                    ' the handler at once.
                    If setDataRow(srhSerialNo(pNowSerialNo, True)) = False Then Exit Sub
                    Dim sgnUpFlg As Boolean = True
                    ' Comparing True with the condition is the same as testing the condition.
                    ' Worked example: with first visible row 12 and 10 rows displayed, the move
                    ' goes to row 2; with first visible row 5 the result would be -5, so row 0 is
                    ' chosen instead.
                    If sgnUpFlg = (0 <= lngScrollTopRow - DispCount) Then
                        ' The target is passed by its serial cell value. srhSerialNo with default
                        ' arguments selects that row and scrolls it to the top before dspDataRow
                        ' shows it.
                        srhSerialNo(dgv001MEN110F010.Rows(lngScrollTopRow - DispCount).Cells(CONTROL_C01001MEN110F010).Value)
                        dspDataRow()
                    ElseIf sgnUpFlg = (0 > lngScrollTopRow - DispCount) Then
                        srhSerialNo(dgv001MEN110F010.Rows(0).Cells(CONTROL_C01001MEN110F010).Value)
                        dspDataRow()
                    End If
                    e.SuppressKeyPress = True 'KeyDown時の処理を打ち消す　<味付け＞
                Case Keys.PageDown
                    If dgv001MEN110F010.RowCount = 0 Then Exit Sub
                    ' PageDown counts from the current cell's row, not from the first visible one.
                    lngScrollTopRow = dgv001MEN110F010.CurrentCell.RowIndex
                    If setDataRow(srhSerialNo(pNowSerialNo, True)) = False Then Exit Sub
                    Dim sgnDownFlg As Boolean = True
                    ' Worked example: current row 3 with 10 rows displayed targets row 13 in a
                    ' 20-row grid. In a 12-row grid the last index is 11, which is below 13, so
                    ' row 11 is chosen.
                    If sgnDownFlg = (dgv001MEN110F010.Rows.Count - 1 >= lngScrollTopRow + DispCount) Then
                        ' False, False selects the row without scrolling it to the top, unlike
                        ' PageUp.
                        srhSerialNo(dgv001MEN110F010.Rows(lngScrollTopRow + DispCount).Cells(CONTROL_C01001MEN110F010).Value, False, False)
                        dspDataRow()
                    ElseIf sgnDownFlg = (dgv001MEN110F010.Rows.Count - 1 < lngScrollTopRow + DispCount) Then
                        srhSerialNo(dgv001MEN110F010.Rows(dgv001MEN110F010.Rows.Count - 1).Cells(CONTROL_C01001MEN110F010).Value, False, False)
                        dspDataRow()
                    End If
                    e.SuppressKeyPress = True 'KeyDown時の処理を打ち消す　<味付け＞
            End Select
        Catch ex As Exception
            ' エラーが発生
            Call ErrorProc(ex, True)
        Finally
            DispCount = 0
            lngScrollTopRow = 0
        End Try
    End Sub
#End Region 'グリッドＫＥＹＤＯＷＮイベント

#Region "グリッド行クリックイベント"
    Private Sub dgv001MEN110F010_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv001MEN110F010.CellMouseClick
        ' イベントから呼び出された場合、ログを出力
        Call log(XCM.clsSysMst.logLevel.eStandard, "dgv001MEN110F010_CellMouseClick", "救命救急セルクリック Start")
        Try
            ' Clicks on header cells carry index -1 and are ignored.
            If e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            Else
                Exit Sub
            End If
            ' selGridView commits the shown row first. If that commit fails, the previous row is
            ' selected again instead of the clicked one.
            Call selGridView()

            setInitialFocus() '初期Focus設定
        Catch ex As Exception
            ' エラーが発生
            Call ErrorProc(ex, True)
        End Try
    End Sub
#End Region 'グリッド行クリックイベント

#Region "入室日付内容変更時処理"
    ''' <summary>
    ''' After the entry date is left, recomputes the entry-age labels from the birth date. In-room
    ''' days and required time are filled only while those fields are empty, so earlier values are
    ''' not overwritten; setDataRow later offers recalculation when they differ.
    ''' </summary>
    Private Sub dte008MEN110F010_Validated(sender As Object, e As System.EventArgs) Handles dte008MEN110F010.Validated
        Call log(XCM.clsSysMst.logLevel.eDetail, System.Reflection.MethodBase.GetCurrentMethod.Name, "入室日付内容変更時処理 Start")
        Try
            ' Skips the work when the inherited ValidatedSkip flag is set and focus has already
            ' left this control.
            If ValidatedSkip = True AndAlso (Not dte008MEN110F010.ContainsFocus) Then
                Exit Sub
            End If

            '---------------------------------------------
            'ラベルセット
            '---------------------------------------------
            cliMENCOMMON.setAgeLabel(BasicInfoRec.BIRTH_DT, dte008MEN110F010.DateValue, _
                                     lbl011MEN110F010, lbl013MEN110F010, lbl015MEN110F010, lbl016MEN110F010, lbl017MEN110F010)
            If String.IsNullOrEmpty(num038MEN110F010.Text) = True Then
                '在室日数
                num038MEN110F010.Text = calcInRoomDays()
            End If
            If msk041MEN110F010.IsNullOrEmpty = True Then
                '所要時間
                msk041MEN110F010.Text = calcRequiredTiem()
            End If

        Catch ex As Exception
            ' エラーが発生
            Call ErrorProc(ex, True)
        End Try
    End Sub
#End Region '入室日付内容変更時処理

#Region "退室日付内容変更時処理"
    ''' <summary>
    ''' Same steps as the entry-date handler, applied to the leaving date and the leaving-age
    ''' labels.
    ''' </summary>
    Private Sub dte024MEN110F010_Validated(sender As Object, e As System.EventArgs) Handles dte024MEN110F010.Validated
        Call log(XCM.clsSysMst.logLevel.eDetail, System.Reflection.MethodBase.GetCurrentMethod.Name, "退室日付内容変更時処理 Start")
        Try
            If ValidatedSkip = True AndAlso (Not dte024MEN110F010.ContainsFocus) Then
                Exit Sub
            End If

            '---------------------------------------------
            'ラベルセット
            '---------------------------------------------
            cliMENCOMMON.setAgeLabel(BasicInfoRec.BIRTH_DT, dte024MEN110F010.DateValue, _
                                     lbl027MEN110F010, lbl029MEN110F010, lbl031MEN110F010, lbl032MEN110F010, lbl033MEN110F010)

            If String.IsNullOrEmpty(num038MEN110F010.Text) = True Then
                '在室日数
                num038MEN110F010.Text = calcInRoomDays()
            End If
            If msk041MEN110F010.IsNullOrEmpty = True Then
                '所要時間
                msk041MEN110F010.Text = calcRequiredTiem()
            End If

        Catch ex As Exception
            ' エラーが発生
            Call ErrorProc(ex, True)
        End Try
    End Sub
#End Region '退室日付内容変更時処理

#Region "入室時刻内容変更時処理"
    Private Sub msk009MEN110F010_Validated(sender As Object, e As System.EventArgs) Handles msk009MEN110F010.Validated
        ' A time box that cannot take focus recomputes nothing. A time affects only the required
        ' time, not the day count or the age labels.
        If msk009MEN110F010.CanFocus = False Then
            Exit Sub
        End If

        Call log(XCM.clsSysMst.logLevel.eDetail, System.Reflection.MethodBase.GetCurrentMethod.Name, "入室時刻内容変更時処理 Start")
        Try
            If ValidatedSkip = True AndAlso (Not msk009MEN110F010.ContainsFocus) Then
                Exit Sub
            End If


            ' Only an empty required-time box is filled; the leaving-time handler below follows
            ' the same rule.
            If msk041MEN110F010.IsNullOrEmpty = True Then
                '所要時間
                msk041MEN110F010.Text = calcRequiredTiem()
            End If

        Catch ex As Exception
            ' エラーが発生
            Call ErrorProc(ex, True)
        End Try
    End Sub
#End Region '入室時刻内容変更時処理

#Region "退室時間内容変更時処理"
    Private Sub msk025MEN110F010_Validated(sender As Object, e As System.EventArgs) Handles msk025MEN110F010.Validated
        ' Mirrors the entry-time handler for the leaving time.
        If msk025MEN110F010.CanFocus = False Then
            Exit Sub
        End If
        Call log(XCM.clsSysMst.logLevel.eDetail, System.Reflection.MethodBase.GetCurrentMethod.Name, "退室時間内容変更時処理 Start")
        Try
            If ValidatedSkip = True AndAlso (Not msk025MEN110F010.ContainsFocus) Then
                Exit Sub
            End If


            If msk041MEN110F010.IsNullOrEmpty = True Then
                '所要時間
                msk041MEN110F010.Text = calcRequiredTiem()
            End If

        Catch ex As Exception
            ' エラーが発生
            Call ErrorProc(ex, True)
        End Try
    End Sub
#End Region '退室時間内容変更時処理

#Region "在室日時ボタンイベント"
    Private Sub btn037MEN110F010_Click(sender As Object, e As System.EventArgs) Handles btn037MEN110F010.Click
        Call log(XCM.clsSysMst.logLevel.eStandard, "btn037MEN110F010_Click", "在室日時ボタンクリック Start")
        Try

            ' Unlike the Validated handlers, the button always overwrites the day count with a
            ' fresh calculation and then moves focus to that field.
            num038MEN110F010.Text = calcInRoomDays()
            num038MEN110F010.Focus()

        Catch ex As Exception
            ' エラーが発生
            Call ErrorProc(ex, True)
        End Try
    End Sub
#End Region '在室日時ボタンイベント

#Region "所要時間ボタンイベント"
    Private Sub btn040MEN110F010_Click(sender As Object, e As System.EventArgs) Handles btn040MEN110F010.Click
        Call log(XCM.clsSysMst.logLevel.eStandard, "btn040MEN110F010_Click", "所要時間ボタンクリック Start")
        Try

            ' Likewise, the button always overwrites the required time, even when a value is
            ' already present.
            msk041MEN110F010.Text = calcRequiredTiem()
            msk041MEN110F010.Focus()

        Catch ex As Exception
            ' エラーが発生
            Call ErrorProc(ex, True)
        End Try
    End Sub
#End Region '所要時間ボタンイベント

#Region "フォームクロージングイベント"
    Private Sub MEN110F010_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' イベントから呼び出された場合、ログを出力
        Call log(XCM.clsSysMst.logLevel.eStandard, "MEN110F010_FormClosing", "閉じるボタンクリック Start")
        Try
            ' Closing work runs only after a successful load and when no earlier handler has
            ' cancelled the close.
            If Me.LoadError = False AndAlso e.Cancel = False Then
            Else
                Exit Try
            End If

            ClosingProc() '終了時処理

        Catch ex As Exception '例外が発生した時の処理
            ' Any failure in ClosingProc cancels the close. The Finally passes that Cancel value
            ' to ClosedProc, which releases nothing when the close is cancelled.
            e.Cancel = True                           'クローズ処理を中断
            Call ErrorProc(ex, True)             'エラー処理呼び出し
        Finally
            ' ClosedProc runs on every path, including after a failed load, with the Cancel value
            ' as it stands at that point.
            Call ClosedProc(e.Cancel)
        End Try
    End Sub
#End Region 'フォームクロージングイベント

#End Region 'イベントプロシージャ


#Region "プロシージャ"
    ''' <summary>コントロール名設定</summary>
    ''' <remarks>コントロール名設定用クラスに保持</remarks>
    Private Sub setControlName()
        ' Registers, under each field ID of clsMEN010F060, the name of the control that edits that
        ' field. Load calls this before any row is checked with chkEmergencyInfo.
        Call log(XCM.clsSysMst.logLevel.eDetail, "setControlName", "コントロール名の設定 Start")

        Try
            'MTI_EMERGENCY
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.IN_METHOD_CD) = cmb004MEN110F010.Name      '入法
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.ENTERING_DT) = dte008MEN110F010.Name       '入室日時
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.ENTERING_TIME) = msk009MEN110F010.Name     '入室時間
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.OUT_METHOD_CD) = cmb020MEN110F010.Name     '出法
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.LEAVING_DT) = dte024MEN110F010.Name        '退室日時
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.LEAVING_TIME) = msk025MEN110F010.Name      '退室時間
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.SEVERE_CD) = cmb035MEN110F010.Name         '重症区分
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.IN_ROOM_DAYS) = num038MEN110F010.Name      '在室日数
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.MED_REQUIRED_TIME) = msk041MEN110F010.Name '所要時間

        Catch ex As Exception
            ' The exception is rethrown unchanged, and the catch in Load reports it.
            Throw
        End Try

    End Sub
    ''' <summary>表示切替_参照処理</summary>
    ''' <remarks></remarks>
    Private Sub showReferenceMode()

        ' Hides the register, new, up and down buttons and the delete/execute/cancel panel. It
        ' also sets CanInput False on every detail control, including both calculate buttons.
        Call log(XCM.clsSysMst.logLevel.eDetail, "showReferenceMode", "表示切替_参照処理 Start")

        Try
            'モードで参照の場合
            btn004MEN000F010.Visible = False       '登録ボタン
            btn005MEN000F010.Visible = False       '新規ボタン
            pnl020MEN000F040.Visible = False    '削除・実行・取消ボタンパネル
            btn011MEN000F010.Visible = False       '上へボタン
            btn013MEN000F010.Visible = False       '下へボタン

            cmb004MEN110F010.CanInput = False             '入法
            dte008MEN110F010.CanInput = False             '入室日時
            msk009MEN110F010.CanInput = False             '入室時間
            cmb020MEN110F010.CanInput = False             '出法
            dte024MEN110F010.CanInput = False             '退室日時
            msk025MEN110F010.CanInput = False             '退室時間
            btn037MEN110F010.CanInput = False             '在室日数
            num038MEN110F010.CanInput = False             '在室日数の実日数
            btn040MEN110F010.CanInput = False             '所要時間
            msk041MEN110F010.CanInput = False             '所要時間の時間
            cmb035MEN110F010.CanInput = False             '重症区分
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>在室日数計算処理</summary>
    ''' <returns>在室日数</returns>
    Private Function calcInRoomDays() As String
        ' Asks calcDateTime in date mode for the span between the entry and leaving dates. An
        ' empty date box is passed as Nothing, and both time arguments are empty strings, so only
        ' the dates count.
        Call log(XCM.clsSysMst.logLevel.eDetail, "calcInRoomDays", "在室日数計算処理 Start")
        Dim Result As String = Nothing
        Try
            Result = cliMENCOMMON.calcDateTime(clsMENCOMMON.Enum_Mode.eDate, _
                                               IIf(String.IsNullOrEmpty(dte008MEN110F010.Text), Nothing, dte008MEN110F010.DateValue), _
                                               IIf(String.IsNullOrEmpty(dte024MEN110F010.Text), Nothing, dte024MEN110F010.DateValue), _
                                               String.Empty, _
                                               String.Empty)
            ' A non-empty result must parse as an integer. Worked example: a result of 12000 is
            ' replaced by 9999, while 45 or an empty string is returned as it is.
            If String.IsNullOrEmpty(Result) OrElse Integer.Parse(Result) <= CONST_MAXINROOMDATE Then
            Else
                ' Assigning the integer constant to the string result yields "9999".
                Result = CONST_MAXINROOMDATE
            End If
            Return Result
        Catch ex As Exception
            Throw
        Finally
            ' Clearing Result in the Finally does not change the value already handed to Return.
            Result = Nothing
        End Try
    End Function

    ''' <summary>所要時間計算処理</summary>
    ''' <returns>所要時間</returns>
    Private Function calcRequiredTiem() As String
        ' Calls calcDateTime in eTime6 mode with both dates and both times. Each time is formatted
        ' with the HH:mm pattern from the mask's ValidateText, and any empty box is passed as
        ' Nothing. setDataRow compares this result with the required-time mask text after removing
        ' its colons.
        Call log(XCM.clsSysMst.logLevel.eDetail, "calcRequiredTiem", "所要時間計算処理 Start")
        Try

            Return cliMENCOMMON.calcDateTime(clsMENCOMMON.Enum_Mode.eTime6, _
                                             IIf(String.IsNullOrEmpty(dte008MEN110F010.Text), Nothing, dte008MEN110F010.DateValue), _
                                             IIf(String.IsNullOrEmpty(dte024MEN110F010.Text), Nothing, dte024MEN110F010.DateValue), _
                                             IIf(msk009MEN110F010.IsNullOrEmpty, Nothing, String.Format("{0:HH:mm}", msk009MEN110F010.ValidateText)), _
                                             IIf(msk025MEN110F010.IsNullOrEmpty, Nothing, String.Format("{0:HH:mm}", msk025MEN110F010.ValidateText)))

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>連番を探しカレントにする</summary>
    ''' <param name="aSerialNo"></param>
    ''' <returns>一致した場合Index番号、一致しない場合-1</returns>
    ''' <remarks>aMvFlg=Falseはカレント移動、Trueは検索のみ</remarks>
    Private Function srhSerialNo(aSerialNo As Integer, Optional aMvFlg As Boolean = False, Optional aDisplayScroll As Boolean = True) As Integer
        ' Scans the grid rows in display order and stops at the first whose serial cell equals
        ' aSerialNo. The result is -1 when no row matches, and setDataRow turns that -1 into
        ' False.
        Call log(XCM.clsSysMst.logLevel.eDetail, "srhSerialNo", "連番を探しカレントにする Start")
        Dim lngTempIndex As Integer = -1
        Dim lngCount As Integer = 0
        Try
            With dgv001MEN110F010
                For lngCount = 0 To dgv001MEN110F010.Rows.Count - 1
                    If dgv001MEN110F010.Rows(lngCount).Cells(CONTROL_C01001MEN110F010).Value = aSerialNo Then
                        ' With aMvFlg False, the row and its column-1 cell are selected, the row
                        ' is scrolled to the top when aDisplayScroll is True, and the grid is
                        ' repainted. With aMvFlg True only the index is returned and the grid is
                        ' left alone.
                        If aMvFlg = False Then 'カレント移動
                            dgv001MEN110F010.Rows(lngCount).Selected = True
                            dgv001MEN110F010.Rows(lngCount).Cells(1).Selected = True
                            If aDisplayScroll = True Then dgv001MEN110F010.FirstDisplayedScrollingRowIndex = lngCount
                            dgv001MEN110F010.Refresh()
                        End If
                        lngTempIndex = lngCount
                        Exit For
                    End If
                Next lngCount

            End With
        Catch ex As Exception
            Throw
        Finally
            lngCount = 0
        End Try
        Return lngTempIndex
    End Function

    ''' <summary>修正表示処理</summary>
    ''' <remarks></remarks>
    Private Sub dspDataRow()

        ' Copies the grid's current row into every detail control and age label and records its
        ' serial in pNowSerialNo. It returns at once when there is no current row, which leaves
        ' pNowSerialNo unchanged.
        Call log(XCM.clsSysMst.logLevel.eDetail, "dspDataRow", "修正表示処理 Start")

        Dim cliCom As clsCom = Nothing      'クラス名（共通処理）
        Dim g_RowView As DataRowView = Nothing
        Dim g_DataRow As DataRow = Nothing
        Dim g_Gview As DataGridViewRow = Nothing

        '**** データテーブルの項目用変数
        Dim lngAge As Integer = 0           '年齢
        Dim lngMonthAge As Integer = 0      '月齢
        Dim lngDayAge As Integer = 0        '日齢
        Try
            cliCom = New clsCom       '行確定クラスのインスタンス
            '確定する行を取得する
            g_Gview = dgv001MEN110F010.CurrentRow
            If g_Gview Is Nothing Then Exit Sub
            '確定する行をデータテーブル行に置き換える
            g_RowView = DirectCast(g_Gview.DataBoundItem, DataRowView)
            ' The grid is bound to datEmergency, so each grid row's DataBoundItem is a DataRowView
            ' over the underlying DataRow.
            g_DataRow = g_RowView.Row

            '-----------------------------------------------------------
            '連番をカレントレコードに設定する
            '-----------------------------------------------------------
            pNowSerialNo = g_DataRow.Item("EMERGENCY_SERIAL_NO")

            '入法
            cliCom.setComboValue(cmb004MEN110F010, g_DataRow.Item("IN_METHOD_CD").ToString) '# 取得DB形式：VARCHAR(2)
            '入室日
            If IsDBNull(g_DataRow.Item("ENTERING_DT")) Then
                ' A null date becomes DateTime.MinValue in the date box rather than leaving the
                ' previous row's date in place.
                dte008MEN110F010.DateValue = DateTime.MinValue '# 取得DB形式：DATE
            Else
                dte008MEN110F010.DateValue = g_DataRow.Item("ENTERING_DT") '# 取得DB形式：DATE
            End If
            '入室時刻
            msk009MEN110F010.Text = g_DataRow.Item("ENTERING_TIME").ToString

            '入室時年齢
            If Not Integer.TryParse(g_DataRow.Item("ENTERING_AGE").ToString, lngAge) Then
                ' Ages that are null or not integers are shown as 0 rather than failing. Worked
                ' example: a DBNull entry month age gives TryParse an empty string, so 0 is passed
                ' to setAgeLabel.
                lngAge = 0
            End If
            '入室時月齢
            If Not Integer.TryParse(g_DataRow.Item("ENTERING_MONTH_AGE").ToString, lngMonthAge) Then
                lngMonthAge = 0
            End If
            '入室時日齢
            If Not Integer.TryParse(g_DataRow.Item("ENTERING_DAY_AGE").ToString, lngDayAge) Then
                lngDayAge = 0
            End If
            ' This setAgeLabel overload takes the stored years, months and days. The Validated
            ' handlers instead derive them from the birth date and a chosen date.
            cliMENCOMMON.setAgeLabel(lngAge, lngMonthAge, lngDayAge, _
                                    lbl011MEN110F010, lbl013MEN110F010, lbl015MEN110F010, lbl016MEN110F010, lbl017MEN110F010)

            '出法
            cliCom.setComboValue(cmb020MEN110F010, g_DataRow.Item("OUT_METHOD_CD").ToString) '# 取得DB形式：VARCHAR(2)
            '退室日
            If IsDBNull(g_DataRow.Item("LEAVING_DT")) Then
                dte024MEN110F010.DateValue = DateTime.MinValue '# 取得DB形式：DATE
            Else
                dte024MEN110F010.DateValue = g_DataRow.Item("LEAVING_DT") '# 取得DB形式：DATE
            End If
            '退室時間
            msk025MEN110F010.Text = g_DataRow.Item("LEAVING_TIME").ToString
            '退室時年齢
            If Not Integer.TryParse(g_DataRow.Item("LEAVING_AGE").ToString, lngAge) Then
                lngAge = 0
            End If
            '退室時月齢
            If Not Integer.TryParse(g_DataRow.Item("LEAVING_MONTH_AGE").ToString, lngMonthAge) Then
                lngMonthAge = 0
            End If
            '退室時日齢
            If Not Integer.TryParse(g_DataRow.Item("LEAVING_DAY_AGE").ToString, lngDayAge) Then
                lngDayAge = 0
            End If
            cliMENCOMMON.setAgeLabel(lngAge, lngMonthAge, lngDayAge, _
                                    lbl027MEN110F010, lbl029MEN110F010, lbl031MEN110F010, lbl032MEN110F010, lbl033MEN110F010)
            '重症区分
            cliCom.setComboValue(cmb035MEN110F010, g_DataRow.Item("SEVERE_CD").ToString) '# 取得DB形式：VARCHAR(2)
            '在室日数
            num038MEN110F010.Text = g_DataRow.Item("IN_ROOM_DAYS").ToString
            '所要時間
            msk041MEN110F010.Text = g_DataRow.Item("MED_REQUIRED_TIME").ToString

            '------------------------------------------------------
            'システム時刻はＤＢ登録時に確定するため
            '最終更新日に「MED_000」で取得する最終更新日時を表示
            '------------------------------------------------------
            '最終更新日
            lbl043MEN110F010.Text = cliMENCOMMON.getDateFormat(g_DataRow.Item("LASTUPD_DT")) '最終更新日

            ' The up/down button state is refreshed only in entry mode, because reference mode
            ' hides those buttons.
            If ExeMode = Enum_ExeMode.eEntry Then
                '上下ボタン制御
                cliMENCOMMON.dspUpDownButtonFace(dgv001MEN110F010, Me)
            End If

        Catch ex As Exception
            ' 例外をスロー
            Throw
        Finally
            '============================================================================
            '個別設定項目 END
            '============================================================================
            '-----------------------------------------------
            '変数の解放
            '-----------------------------------------------
            ' オブジェクトの解放
            cliCom = Nothing
            g_Gview = Nothing
            g_RowView = Nothing
            g_DataRow = Nothing
            '項目 
            lngAge = 0           '年齢
            lngMonthAge = 0      '月齢
            lngDayAge = 0        '日齢
        End Try

    End Sub

    ''' <summary>入力チェック</summary>
    ''' <returns>MsgBoxResult.Yes  ：行を保存してよい
    '''          MsgBoxResult.Cancel   ：未設定
    '''      　  MsgBoxResult.No    ：行を保存してよくないため以降の処理を中止する</returns>
    ''' <remarks>入力を正しく行えばYesを返す</remarks>
    Private Function chkDataRow() As MsgBoxResult
        ' Returns Cancel when all nine input controls are empty, No when chkEmergencyInfo reports
        ' any non-zero result, and Yes otherwise. setDataRow treats Cancel as nothing to store.
        Call log(XCM.clsSysMst.logLevel.eDetail, "chkDataRow", "入力チェック Start")

        Dim datAlEmrInfo As ArrayList = Nothing 'DBへの往復
        Dim datEmr As datEmergencyInfo '救命救急情報エンティティ
        Dim m_ReturnValue As Object = Nothing '戻り値

        Dim sgnRtn As MsgBoxResult = MsgBoxResult.Yes

        Try

            '-------------------------------
            'いずれかが入力されていればチェック処理を実行
            '-------------------------------
            If False = String.IsNullOrEmpty(cmb004MEN110F010.Text) Then
                GoTo CHK_NULL01
            End If
            If False = String.IsNullOrEmpty(dte008MEN110F010.Text) Then
                GoTo CHK_NULL01
            End If
            If False = msk009MEN110F010.IsNullOrEmpty Then
                GoTo CHK_NULL01
            End If
            If False = String.IsNullOrEmpty(cmb020MEN110F010.Text) Then
                GoTo CHK_NULL01
            End If
            If False = String.IsNullOrEmpty(dte024MEN110F010.Text) Then
                GoTo CHK_NULL01
            End If
            If False = msk025MEN110F010.IsNullOrEmpty Then
                GoTo CHK_NULL01
            End If
            If False = String.IsNullOrEmpty(cmb035MEN110F010.Text) Then
                GoTo CHK_NULL01
            End If
            If False = String.IsNullOrEmpty(num038MEN110F010.Text) Then
                GoTo CHK_NULL01
            End If
            If False = msk041MEN110F010.IsNullOrEmpty Then
                GoTo CHK_NULL01
            End If

            'すべて未入力の場合はCancelを返す
            Return MsgBoxResult.Cancel

' From here the row is checked as displayed: the key fields, pNowSerialNo, the control texts and
' the age label values are copied into one datEmergencyInfo.
CHK_NULL01:
            'すべて未入力の場合は、チェック処理は実行しない
            datEmr = New datEmergencyInfo
            '-------------------------------
            'キー情報
            '-------------------------------
            datEmr.PATIENT_NO = PatientNo
            datEmr.HSP_HISTORY_NO = HspHistoryNo
            datEmr.CH_NO = ChNo
            '-------------------------------
            '救命救急情報
            '-------------------------------
            datEmr.EMERGENCY_SERIAL_NO = pNowSerialNo
            datEmr.IN_METHOD_CD = cmb004MEN110F010.Text
            datEmr.OUT_METHOD_CD = cmb020MEN110F010.Text

            If Not String.IsNullOrEmpty(dte008MEN110F010.Text) Then
                datEmr.ENTERING_DT = dte008MEN110F010.Text
            End If
            If Not String.IsNullOrEmpty(dte024MEN110F010.Text) Then
                datEmr.LEAVING_DT = dte024MEN110F010.Text
            End If
            If Not String.IsNullOrEmpty(lbl011MEN110F010.Text) Then
                ' Only lbl011, lbl013 and lbl016, and lbl027, lbl029 and lbl032 for leaving, are
                ' read back from the setAgeLabel output. A non-empty label must hold an integer.
                datEmr.ENTERING_AGE = Integer.Parse(lbl011MEN110F010.Text)
            End If
            If Not String.IsNullOrEmpty(lbl013MEN110F010.Text) Then
                datEmr.ENTERING_MONTH_AGE = Integer.Parse(lbl013MEN110F010.Text)
            End If
            If Not String.IsNullOrEmpty(lbl016MEN110F010.Text) Then
                datEmr.ENTERING_DAY_AGE = Integer.Parse(lbl016MEN110F010.Text)
            End If
            If Not String.IsNullOrEmpty(lbl027MEN110F010.Text) Then
                datEmr.LEAVING_AGE = Integer.Parse(lbl027MEN110F010.Text)
            End If
            If Not String.IsNullOrEmpty(lbl029MEN110F010.Text) Then
                datEmr.LEAVING_MONTH_AGE = Integer.Parse(lbl029MEN110F010.Text)
            End If
            If Not String.IsNullOrEmpty(lbl032MEN110F010.Text) Then
                datEmr.LEAVING_DAY_AGE = Integer.Parse(lbl032MEN110F010.Text)
            End If
            If Not String.IsNullOrEmpty(num038MEN110F010.Text) Then
                datEmr.IN_ROOM_DAYS = Integer.Parse(num038MEN110F010.Text)
            End If
            datEmr.SEVERE_CD = cmb035MEN110F010.Text

            If msk009MEN110F010.IsNullOrEmpty = False Then
                ' Times are sent in HH:mm form, the same format calcRequiredTiem passes to
                ' calcDateTime.
                datEmr.ENTERING_TIME = String.Format("{0:HH:mm}", msk009MEN110F010.ValidateText)
            End If
            If msk025MEN110F010.IsNullOrEmpty = False Then
                datEmr.LEAVING_TIME = String.Format("{0:HH:mm}", msk025MEN110F010.ValidateText)
            End If
            If msk041MEN110F010.IsNullOrEmpty = False Then
                datEmr.MED_REQUIRED_TIME = msk041MEN110F010.Text
            End If
            ' The birth, CH start and end, and HSP_DT and OUT_HSP_DT dates are sent only when set,
            ' with DateTime.MinValue marking an unset date.
            If Not BasicInfoRec.BIRTH_DT.Equals(DateTime.MinValue) Then
                datEmr.BIRTH_DT = BasicInfoRec.BIRTH_DT
            End If
            If Not ChRec.START_DT.Equals(DateTime.MinValue) Then
                datEmr.START_DT = ChRec.START_DT
            End If
            If Not ChRec.END_DT.Equals(DateTime.MinValue) Then
                datEmr.END_DT = ChRec.END_DT
            End If
            If Not HspRec.HSP_DT.Equals(DateTime.MinValue) Then
                datEmr.HSP_DT = HspRec.HSP_DT
            End If
            If Not HspRec.OUT_HSP_DT.Equals(DateTime.MinValue) Then
                datEmr.OUT_HSP_DT = HspRec.OUT_HSP_DT
            End If

            ' The code names come from lbl005, lbl021 and lbl036, the same labels that setDataRow
            ' copies into the row's name columns.
            datEmr.IN_METHOD_NM = lbl005MEN110F010.Text
            datEmr.OUT_METHOD_NM = lbl021MEN110F010.Text
            datEmr.SEVERE_DIV_NM = lbl036MEN110F010.Text

            datAlEmrInfo = New ArrayList
            'データテーブルにセット
            datAlEmrInfo.Add(datEmr)
            'チェック処理の呼び出し
            datAlEmrInfo = cliMEN010F060.chkEmergencyInfo(datAlEmrInfo, Me, 0, Nothing)

            ' chkEmergencyInfo returns a list of results, and any entry that is neither Nothing
            ' nor 0 makes the row unsavable. Worked example: results 0, Nothing and 3 give No.
            For Each m_ReturnValue In datAlEmrInfo
                If IIf(m_ReturnValue Is Nothing, 0, m_ReturnValue) <> 0 Then
                    '行追加チェック
                    sgnRtn = MsgBoxResult.No
                End If
            Next

            Return sgnRtn

        Catch ex As Exception
            Throw
        Finally
            datEmr = Nothing
            If datAlEmrInfo IsNot Nothing Then datAlEmrInfo = Nothing
            m_ReturnValue = Nothing
        End Try

    End Function

    ''' <summary>全入力チェック</summary>
    ''' <returns>True：エラーなし</returns>
    ''' <remarks></remarks>
    Private Function chkDataRowAll() As Boolean
        ' Checks all stored rows at once before the database update, using the values in
        ' datEmergency rather than the detail controls. If no row is left to check, it returns
        ' True without calling chkEmergencyInfo.
        Call log(XCM.clsSysMst.logLevel.eDetail, "chkDataRowAll", "全入力チェック Start")

        Dim datAlEmrInfo As ArrayList = Nothing 'DBへの往復
        Dim datEmr As datEmergencyInfo '救命救急情報エンティティ

        Dim sgnRtn As Boolean = True
        Dim m_ReturnValue As Object = Nothing '戻り値
        Dim dtrEmergency As DataRow = Nothing   '救急救命情報データテーブル
        '//////////////////////////////////////////////
        'データテーブル取得逐次処理
        '------------------------------> データテーブル取得
        Try
            datAlEmrInfo = New ArrayList

            For Each dtrEmergency In datEmergency.Rows
                ' Deleted rows are skipped before any column is read, because reading current
                ' values from a Deleted DataRow throws.
                If dtrEmergency.RowState = DataRowState.Deleted Then
                    Continue For
                ElseIf dtrEmergency("AddCol4NewRow").ToString = "9" Then
                    Continue For
                End If
                datEmr = New datEmergencyInfo
                With datEmr
                    '------------------------ DTにセット
                    'キー項目
                    .PATIENT_NO = dtrEmergency("PATIENT_NO")
                    .HSP_HISTORY_NO = dtrEmergency("HSP_HISTORY_NO")
                    .CH_NO = dtrEmergency("CH_NO")
                    .EMERGENCY_SERIAL_NO = dtrEmergency("EMERGENCY_SERIAL_NO")
                    '入法
                    .IN_METHOD_CD = dtrEmergency("IN_METHOD_CD").ToString
                    .IN_METHOD_NM = dtrEmergency("IN_METHOD_NM").ToString
                    ' IsDate and IsNumeric are False for DBNull. Null dates, ages and day counts
                    ' are therefore left unset in the entity instead of failing the conversion.
                    If IsDate(dtrEmergency("ENTERING_DT")) Then
                        .ENTERING_DT = dtrEmergency("ENTERING_DT")
                    End If
                    .ENTERING_TIME = dtrEmergency("ENTERING_TIME").ToString
                    If IsNumeric(dtrEmergency("ENTERING_AGE")) Then
                        .ENTERING_AGE = dtrEmergency("ENTERING_AGE")
                    End If
                    If IsNumeric(dtrEmergency("ENTERING_MONTH_AGE")) Then
                        .ENTERING_MONTH_AGE = dtrEmergency("ENTERING_MONTH_AGE")
                    End If
                    If IsNumeric(dtrEmergency("ENTERING_DAY_AGE")) Then
                        .ENTERING_DAY_AGE = dtrEmergency("ENTERING_DAY_AGE")
                    End If
                    .OUT_METHOD_CD = dtrEmergency("OUT_METHOD_CD").ToString
                    .OUT_METHOD_NM = dtrEmergency("OUT_METHOD_NM").ToString
                    If IsDate(dtrEmergency("LEAVING_DT")) Then
                        .LEAVING_DT = dtrEmergency("LEAVING_DT")
                    End If
                    .LEAVING_TIME = dtrEmergency("LEAVING_TIME").ToString
                    If IsNumeric(dtrEmergency("LEAVING_AGE")) Then
                        .LEAVING_AGE = dtrEmergency("LEAVING_AGE")
                    End If
                    If IsNumeric(dtrEmergency("LEAVING_MONTH_AGE")) Then
                        .LEAVING_MONTH_AGE = dtrEmergency("LEAVING_MONTH_AGE")
                    End If
                    If IsNumeric(dtrEmergency("LEAVING_DAY_AGE")) Then
                        .LEAVING_DAY_AGE = dtrEmergency("LEAVING_DAY_AGE")
                    End If
                    .SEVERE_CD = dtrEmergency("SEVERE_CD").ToString
                    .SEVERE_DIV_NM = dtrEmergency("SEVERE_DIV_NM").ToString
                    If IsNumeric(dtrEmergency("IN_ROOM_DAYS")) Then
                        .IN_ROOM_DAYS = dtrEmergency("IN_ROOM_DAYS")
                    End If
                    .MED_REQUIRED_TIME = dtrEmergency("MED_REQUIRED_TIME").ToString
                    If Not BasicInfoRec.BIRTH_DT.Equals(DateTime.MinValue) Then
                        .BIRTH_DT = BasicInfoRec.BIRTH_DT
                    End If
                    If Not ChRec.START_DT.Equals(DateTime.MinValue) Then
                        .START_DT = ChRec.START_DT
                    End If
                    If Not ChRec.END_DT.Equals(DateTime.MinValue) Then
                        .END_DT = ChRec.END_DT
                    End If
                    If Not HspRec.HSP_DT.Equals(DateTime.MinValue) Then
                        .HSP_DT = HspRec.HSP_DT
                    End If
                    If Not HspRec.OUT_HSP_DT.Equals(DateTime.MinValue) Then
                        .OUT_HSP_DT = HspRec.OUT_HSP_DT
                    End If

                End With
                datAlEmrInfo.Add(datEmr)

            Next
            '<------------------------------- データテーブル取得
            If datAlEmrInfo.Count > 0 Then
                'データテーブルにセット
                'チェック処理の呼び出し
                datAlEmrInfo = cliMEN010F060.chkEmergencyInfo(datAlEmrInfo, Me, 0, Nothing)

                ' A single non-zero result anywhere in the list fails the whole check; the per-row
                ' error reporting is left to the check class and nextErrForm.
                For Each m_ReturnValue In datAlEmrInfo
                    If IIf(m_ReturnValue Is Nothing, 0, m_ReturnValue) <> 0 Then
                        sgnRtn = False
                    End If
                Next
            End If

            Return sgnRtn
        Catch ex As Exception
            Throw
        Finally
            dtrEmergency = Nothing
            datEmr = Nothing
            If datAlEmrInfo IsNot Nothing Then datAlEmrInfo = Nothing
            m_ReturnValue = Nothing
        End Try
    End Function

    ''' <summary>修正データグリッド反映処理</summary>
    ''' <returns>True：更新されていればtrue(行を保存しDB更新し実行)
    '''          False：実行せず</returns>
    Private Function setDataRow(aRowIndex As Integer) As Boolean
        ' Writes the detail controls back into grid row aRowIndex and reports whether the caller
        ' may go on. It returns True when not in entry mode, when the grid is empty, when nothing
        ' was entered, or after storing. It returns False when the index is -1, a child control
        ' fails validation, the user cancels a recalculation prompt, or chkDataRow finds errors.
        Call log(XCM.clsSysMst.logLevel.eDetail, "setDataRow", "修正データグリッド反映処理 Start")

        Dim g_Gview As DataGridViewRow = Nothing
        Dim g_RowView As DataRowView = Nothing
        Dim g_DataRow As DataRow = Nothing
        Dim strBuf As String

        If ExeMode <> Enum_ExeMode.eEntry Then
            '更新の場合
            Return True
        End If

        If dgv001MEN110F010.Rows.Count = 0 Then
            Return True
        End If

        If aRowIndex < 0 Then
            Return False
        End If

        ' ValidateChildren raises the controls' validation events, so the Validated handlers above
        ' may fill in-room days and required time before they are compared below.
        If Not MyBase.ValidateChildren() Then
            Return False
        End If

        Dim sgnUpdateValue As Boolean = False

        ' aRowIndex is a grid index, taken from srhSerialNo(pNowSerialNo, True) by every caller in
        ' this form.
        g_Gview = dgv001MEN110F010.Rows(aRowIndex)
        g_RowView = DirectCast(g_Gview.DataBoundItem, DataRowView)
        g_DataRow = g_RowView.Row


        Dim m_ReturnValue As Object '戻り値

        Try

            ' Recalculation is offered only when both dates are filled.
            If (String.IsNullOrEmpty(dte008MEN110F010.Text) = False AndAlso String.IsNullOrEmpty(dte024MEN110F010.Text) = False) Then

                strBuf = calcInRoomDays()
                ' Worked example: the computed value is 3 days and 5 was typed. Yes replaces 5
                ' with 3, No keeps 5 and continues, and Cancel returns False so the caller neither
                ' moves nor saves.
                If num038MEN110F010.Text = strBuf Then

                Else
                    m_ReturnValue = Me.confMsg("Q0005", MessageBoxButtons.YesNoCancel, "在室日数が変更されています。再計算", Nothing)
                    If m_ReturnValue = MsgBoxResult.Yes Then
                        num038MEN110F010.Text = strBuf
                    ElseIf m_ReturnValue = MsgBoxResult.Cancel Then
                        '中断ボタン選択時には戻り値としFalseを返し、リクエスト要求側でキャンセル処理を行う
                        Return False
                    End If
                End If

                strBuf = calcRequiredTiem()
                ' Only a filled required-time box with a non-empty computed value is compared,
                ' after the colons are removed from the mask text; for example, text 01:30 is
                ' compared as 0130.
                If msk041MEN110F010.IsNullOrEmpty = False And String.IsNullOrEmpty(strBuf) = False AndAlso _
                Replace(msk041MEN110F010.Text, ":", String.Empty) <> strBuf Then
                    m_ReturnValue = Me.confMsg("Q0005", MessageBoxButtons.YesNoCancel, "所要時間が変更されています。再計算", Nothing)
                    If m_ReturnValue = MsgBoxResult.Yes Then
                        msk041MEN110F010.Text = strBuf
                    ElseIf m_ReturnValue = MsgBoxResult.Cancel Then
                        '中断ボタン選択時には戻り値としFalseを返し、リクエスト要求側でキャンセル処理を行う
                        Return False
                    End If
                End If

            End If

            ' An all-empty form counts as success without touching the row, which leaves a blank
            ' new row still marked "9". A failed check sends focus to the first error when any
            ' were counted and returns False.
            Select Case chkDataRow()
                Case MsgBoxResult.Cancel
                    '画面上に入力されていない場合
                    Return True
                Case MsgBoxResult.No
                    If getErrCount() <> 0 Then
                        Call nextErrForm()
                    End If
                    Return False
                Case Else
            End Select

            '上記以外の場合（Ｙｅｓ）はレコードに値を設定する
            '-------------------------------
            g_DataRow.BeginEdit()
            'キー情報
            g_DataRow("PATIENT_NO") = PatientNo
            ' The key columns are written inside the edit, so CancelEdit below undoes them as well
            ' when no field has changed.
            g_DataRow("HSP_HISTORY_NO") = HspHistoryNo
            g_DataRow("CH_NO") = ChNo

            'setDtTableField_BTMultiComboは完全IF
            If cliMENCOMMON.setDtTableField_BTMultiCombo(g_DataRow.Item("IN_METHOD_CD"), cmb004MEN110F010) Then
                ' Each setDtTableField call is taken as True when it wrote a change into the
                ' column. For combo fields the name column is then also copied from the label
                ' beside it.
                g_DataRow("IN_METHOD_NM") = lbl005MEN110F010.Text
                sgnUpdateValue = True
            End If
            'setDtTableField_BTDateは完全IF
            If cliMENCOMMON.setDtTableField_BTDate(g_DataRow.Item("ENTERING_DT"), dte008MEN110F010) Then
                sgnUpdateValue = True
            End If
            'setDtTableField_BTMaskは完全IF
            If cliMENCOMMON.setDtTableField_BTMask(g_DataRow.Item("ENTERING_TIME"), msk009MEN110F010) Then
                sgnUpdateValue = True
            End If
            'setDtTableField_TextIntは完全IF
            If cliMENCOMMON.setDtTableField_TextInt(g_DataRow.Item("ENTERING_AGE"), lbl011MEN110F010.Text) Then
                sgnUpdateValue = True
            End If
            'setDtTableField_TextIntは完全IF
            If cliMENCOMMON.setDtTableField_TextInt(g_DataRow.Item("ENTERING_MONTH_AGE"), lbl013MEN110F010.Text) Then
                sgnUpdateValue = True
            End If
            'setDtTableField_TextIntは完全IF
            If cliMENCOMMON.setDtTableField_TextInt(g_DataRow.Item("ENTERING_DAY_AGE"), lbl016MEN110F010.Text) Then
                sgnUpdateValue = True
            End If
            'setDtTableField_BTMultiComboは完全IF
            If cliMENCOMMON.setDtTableField_BTMultiCombo(g_DataRow.Item("OUT_METHOD_CD"), cmb020MEN110F010) Then
                g_DataRow("OUT_METHOD_NM") = lbl021MEN110F010.Text
                sgnUpdateValue = True
            End If
            'setDtTableField_BTDateは完全IF
            If cliMENCOMMON.setDtTableField_BTDate(g_DataRow.Item("LEAVING_DT"), dte024MEN110F010) Then
                sgnUpdateValue = True
            End If
            'setDtTableField_BTMaskは完全IF
            If cliMENCOMMON.setDtTableField_BTMask(g_DataRow.Item("LEAVING_TIME"), msk025MEN110F010) Then
                sgnUpdateValue = True
            End If
            'setDtTableField_TextIntは完全IF
            If cliMENCOMMON.setDtTableField_TextInt(g_DataRow.Item("LEAVING_AGE"), lbl027MEN110F010.Text) Then
                sgnUpdateValue = True
            End If
            'setDtTableField_TextIntは完全IF
            If cliMENCOMMON.setDtTableField_TextInt(g_DataRow.Item("LEAVING_MONTH_AGE"), lbl029MEN110F010.Text) Then
                sgnUpdateValue = True
            End If
            'setDtTableField_TextIntは完全IF
            If cliMENCOMMON.setDtTableField_TextInt(g_DataRow.Item("LEAVING_DAY_AGE"), lbl032MEN110F010.Text) Then
                sgnUpdateValue = True
            End If
            'setDtTableField_BTMultiComboは完全IF
            If cliMENCOMMON.setDtTableField_BTMultiCombo(g_DataRow.Item("SEVERE_CD"), cmb035MEN110F010) Then
                g_DataRow("SEVERE_DIV_NM") = lbl036MEN110F010.Text
                sgnUpdateValue = True
            End If
            'setDtTableField_BTNumberは完全IF
            If cliMENCOMMON.setDtTableField_BTNumber(g_DataRow.Item("IN_ROOM_DAYS"), num038MEN110F010) Then
                sgnUpdateValue = True
            End If
            'setDtTableField_BTMaskは完全IF
            If cliMENCOMMON.setDtTableField_BTMask(g_DataRow.Item("MED_REQUIRED_TIME"), msk041MEN110F010) Then
                sgnUpdateValue = True
            End If


            ' Only a real change stamps the login ID and the current time and ends the edit.
            ' Otherwise CancelEdit restores the row, including the key columns written above.
            If sgnUpdateValue = True Then
                '変更があった場合
                g_DataRow("LASTUPDUSER_CD") = clsSysMst.getLoginId()     '最終更新者コード
                g_DataRow("LASTUPD_DT") = Now                     '最終更新日
                ' resetNewRow then clears the "9" mark from this row, so chkDataRowAll checks it
                ' and AddNewRow no longer reuses it.
                g_DataRow.EndEdit()
                '新規行クリア
                resetNewRow(g_DataRow("AddCol4NewRow").ToString)

                '完了

            Else
                g_DataRow.CancelEdit()
            End If

        Catch ex As Exception
            ' 例外をスロー
            Throw
        Finally
            ' オブジェクトの解放
            strBuf = Nothing
            g_Gview = Nothing
            g_RowView = Nothing
            g_DataRow = Nothing
        End Try
        ' Reached after either a store or a CancelEdit, and both count as success for the caller.
        Return True

    End Function

    ''' <summary>新規行クリア処理</summary>
    ''' <param name="aNewRow">新規行に付与した識別文字列</param>
    ''' <remarks></remarks>
    Private Sub resetNewRow(aNewRow As String)
        ' Clears both helper columns on every grid row whose AddCol4NewRow equals aNewRow. An
        ' empty marker, as found on rows loaded from the database, leaves all rows untouched.
        Call log(XCM.clsSysMst.logLevel.eDetail, "resetNewRow", "新規行クリア処理 Start")
        Dim g_Gview As DataGridViewRow = Nothing
        Dim g_RowView As DataRowView = Nothing
        Dim g_DataRow As DataRow = Nothing
        Try
            If String.IsNullOrEmpty(aNewRow) Then Exit Sub

            For Each g_Gview In dgv001MEN110F010.Rows
                g_RowView = DirectCast(g_Gview.DataBoundItem, DataRowView)
                g_DataRow = g_RowView.Row
                With g_DataRow
                    If .Item("AddCol4NewRow").ToString <> aNewRow Then
                        Continue For
                    End If
                    '変更があった場合
                    .BeginEdit()
                    .Item("AddCol4NewRow") = DBNull.Value
                    .Item("AddCol4RowSeq") = DBNull.Value
                    .EndEdit()
                End With
            Next
        Catch ex As Exception
            ' 例外をスロー
            Throw
        Finally
            ' オブジェクトの解放
            g_Gview = Nothing
            g_RowView = Nothing
            g_DataRow = Nothing
        End Try
    End Sub
    ''' <summary>救命救急情報更新処理</summary>
    ''' <remarks>デリート&インサート</remarks>
    Private Sub UpdProcEmergency()

        ' Replaces the stored emergency entries of this stay and CH with the grid's rows. It
        ' deletes them all, inserts the kept rows one by one with serials renumbered from 1 in
        ' serial order, and writes the inserted count to MTI_CH, all in one transaction on cliDB.
        Call log(XCM.clsSysMst.logLevel.eDetail, "UpdProcEmergency", "救命救急情報更新処理 Start")

        Dim lngSerialNo As Integer = 0     '連番
        ' Counts the inserted rows; this is the count passed to execUpdChEmergencyCount.
        Dim lngInRoomDays As Integer = 0   '登録件数
        Try

            ' Reference mode writes nothing to the database.
            If Not ExeMode = Enum_ExeMode.eEntry Then Exit Sub

            Using cliDB As New clsDB(clsSysMst.ctlConfigData, False)
                Using cliMtiEmergency As New clsMTI_EMERGENCY

                    ' ctlTran(1) runs only after every delete, insert and count update has
                    ' succeeded. Any exception runs ctlTran(2) and is rethrown, so DBProc passes
                    ' the failure on.
                    cliDB.ctlTran(0, False)
                    Try
                        '------------------------------
                        'ＭＴＩ＿ＥＭＥＲＧＥＮＣＹ削除
                        '------------------------------
                        cliMtiEmergency.execDelEmergencyCh(cliDB, PatientNo, HspHistoryNo, ChNo)
                        '--------------------------------------------------
                        'ＭＴＩ＿ＥＭＥＲＧＥＮＣＹ新規追加（1行ずつ）
                        '--------------------------------------------------
                        Using g_View As New DataView(datEmergency)
                            With g_View
                                ' Sorting by EMERGENCY_SERIAL_NO makes the insert order match the
                                ' grid order after up/down swaps. The default row-state filter of
                                ' a new DataView leaves Deleted rows out.
                                .Sort = "EMERGENCY_SERIAL_NO"
                                ' ToTable copies the rows, so the renumbering below changes only
                                ' the copy and datEmergency keeps its serials.
                                For Each dtrEmergency As DataRow In .ToTable.Rows
                                    Select Case dtrEmergency.RowState
                                        Case DataRowState.Unchanged, DataRowState.Added, DataRowState.Modified
                                            '新規行追加時のブランク行は更新しない
                                            If IsDBNull(dtrEmergency("ENTERING_DT")) Then
                                                ' Rows without an entry date, such as an untouched
                                                ' blank new row, are neither inserted nor counted.
                                                Continue For
                                            End If
                                        Case Else
                                            Continue For
                                    End Select
                                    ' Worked example: sorted rows with serials 2, 5 and 7, where 5
                                    ' has no entry date, are inserted as serials 1 and 2, and 2 is
                                    ' written as the count.
                                    lngSerialNo += 1
                                    dtrEmergency("PATIENT_NO") = PatientNo
                                    dtrEmergency("HSP_HISTORY_NO") = HspHistoryNo
                                    dtrEmergency("CH_NO") = ChNo
                                    dtrEmergency("EMERGENCY_SERIAL_NO") = lngSerialNo
                                    ' Each row is inserted through the same cliDB, so it falls
                                    ' inside the transaction.
                                    cliMtiEmergency.execInsEmergencyOneRec(cliDB, dtrEmergency)
                                    lngInRoomDays += 1
                                Next
                            End With
                        End Using
                        '------------------------------
                        'ＭＴＩ＿ＣＨのＥＭＥＲＧＥＮＣＹ_COUNTのみUPDATE
                        '------------------------------
                        Using cliMTICH As New clsMTI_CH
                            cliMTICH.execUpdChEmergencyCount(cliDB, PatientNo, HspHistoryNo, ChNo, lngInRoomDays)
                        End Using
                        cliDB.ctlTran(1, False)
                    Catch
                        cliDB.ctlTran(2, False)
                        Throw
                    End Try
                End Using
            End Using

        Catch ex As Exception
            Throw
        Finally
            lngSerialNo = 0
            lngInRoomDays = 0
        End Try
    End Sub
    ''' <summary>グリッド上下入替え処理 クリック</summary>
    ''' <param name="aRowIndex1">行１</param>
    ''' <param name="aRowIndex2">行２</param>
    ''' <remarks>指定行の間で行の入れ替え</remarks>
    Private Sub chgUpDownGrid(aRowIndex1 As Integer, aRowIndex2 As Integer)
        ' Moves a row by swapping the EMERGENCY_SERIAL_NO of two grid rows and re-sorting the
        ' bound view by serial. It then selects the moved row and records its new serial in
        ' pNowSerialNo. Worked example: moving the row with serial 3 up from index 2 gives it
        ' serial 2 and gives the former index-1 row serial 3; after sorting, serial 2 is selected,
        ' which is the moved row.
        Call log(XCM.clsSysMst.logLevel.eDetail, "chgUpDownGrid", "グリッド上下入替え処理 クリック Start")

        Dim g_Gview1, g_Gview2 As DataGridViewRow
        Dim g_RowView1, g_RowView2 As DataRowView
        Dim g_DataRow1, g_DataRow2 As DataRow
        Dim dvwEmergency As DataView = Nothing
        '----データテーブルの項目変数
        Dim lngTmpNo1 As Integer   '連番１
        Dim lngTmpNo2 As Integer   '連番２


        g_Gview1 = Nothing
        g_Gview2 = Nothing
        g_RowView1 = Nothing
        g_RowView2 = Nothing
        g_DataRow1 = Nothing
        g_DataRow2 = Nothing


        Try
            '-----------------------------------------------
            'ＲＯＷとＲＯＷを入れ替える
            '-----------------------------------------------
            '連番見出しを昇順表示
            dgv001MEN110F010.Columns(CONTROL_C01001MEN110F010).HeaderCell.SortGlyphDirection = SortOrder.Ascending
            '確定する行を取得する。
            g_Gview1 = dgv001MEN110F010.Rows(aRowIndex1)
            g_Gview2 = dgv001MEN110F010.Rows(aRowIndex2)

            '行番号入れ替え
            '確定する行をデータテーブル行に置き換える
            g_RowView1 = DirectCast(g_Gview1.DataBoundItem, DataRowView)
            g_RowView2 = DirectCast(g_Gview2.DataBoundItem, DataRowView)
            g_DataRow1 = g_RowView1.Row
            g_DataRow2 = g_RowView2.Row

            '連番取得
            lngTmpNo1 = dgv001MEN110F010.Rows(aRowIndex1).Cells(CONTROL_C01001MEN110F010).Value() '連番
            ' Both serials are read from the grid cells before either row changes, since the swap
            ' overwrites them.
            lngTmpNo2 = dgv001MEN110F010.Rows(aRowIndex2).Cells(CONTROL_C01001MEN110F010).Value() '連番
            '確定する行のデータテーブル行を書き換える
            g_DataRow1.BeginEdit()
            g_DataRow2.BeginEdit()

            g_DataRow1("EMERGENCY_SERIAL_NO") = lngTmpNo2 '連番
            g_DataRow2("EMERGENCY_SERIAL_NO") = lngTmpNo1 '連番

            ' Both edits are ended before the view is re-sorted.
            g_DataRow1.EndEdit()
            g_DataRow2.EndEdit()
            '-----------------------------------------------
            '連番の昇順に並べ替える
            '-----------------------------------------------
            dvwEmergency = datEmergency.DefaultView
            ' Sorting DefaultView, through which the grid is bound, reorders the grid rows, so the
            ' indexes passed in no longer point at the same rows.
            dvwEmergency.Sort = "EMERGENCY_SERIAL_NO"

            '-----------------------------------------------
            '連番見出し昇順状態にする 
            '-----------------------------------------------
            'アイコン表示
            dgv001MEN110F010.Columns(CONTROL_C01001MEN110F010).HeaderCell.SortGlyphDirection = SortOrder.Ascending

            '移動先行を選択する
            srhSerialNo(lngTmpNo2)
            ' pNowSerialNo follows the moved row, so the next commit writes the detail controls
            ' into it.
            pNowSerialNo = lngTmpNo2  '現在の連番を設定
            '上下ボタン制御
            cliMENCOMMON.dspUpDownButtonFace(dgv001MEN110F010, Me)
        Catch ex As Exception
            Throw
        Finally
            ' オブジェクトの解放
            g_Gview1 = Nothing
            g_Gview2 = Nothing
            g_RowView1 = Nothing
            g_RowView2 = Nothing
            g_DataRow1 = Nothing
            g_DataRow2 = Nothing
            dvwEmergency = Nothing

        End Try
    End Sub

    ''' <summary>グリッド上下移動処理 クリック</summary>
    ''' <param name="aUpFlg">移動する明細指定（True:上へ、False:下へ）</param>
    ''' <remarks>カレントレコードの位置を現在の表示位置を基に上または下に移動</remarks>
    Private Sub GrdRowUpDownIndex(aUpFlg As Boolean)
        ' Commits the shown row, found by pNowSerialNo, then selects the neighbouring row above or
        ' below it and reloads the detail area. If the commit fails, nothing moves. A neighbour
        ' outside the grid, such as above index 0, is not selected, and the detail area is simply
        ' redisplayed.
        Call log(XCM.clsSysMst.logLevel.eDetail, "GrdRowUpDownIndex", "グリッド上下移動処理 クリック Start")

        Try

            ' The position comes from pNowSerialNo rather than from the grid's current row,
            ' because the detail controls belong to that row.
            Dim lngNowRowIndex As Integer = srhSerialNo(pNowSerialNo, True) 'カレントの行INDEXを退避  
            Dim lngNextRowIndex As Integer = IIf(aUpFlg, lngNowRowIndex - 1, lngNowRowIndex + 1) '移動先の行INDEXを取得
            ' A refused commit leaves the shown row and its unsaved values in place.
            If setDataRow(lngNowRowIndex) = False Then
                Exit Sub
            End If

            If lngNextRowIndex >= 0 AndAlso lngNextRowIndex < dgv001MEN110F010.RowCount Then
                dgv001MEN110F010.Rows(lngNextRowIndex).Cells(1).Selected = True
            End If

            dspDataRow()
        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>新規レコード追加処理</summary>
    ''' <remarks>新規レコードを追加する</remarks>
    Private Sub AddNewRow()
        ' Adds a blank row marked "9" after the highest serial. If the last grid row is itself
        ' such a blank row, that row is reused instead of adding another. Worked example: an
        ' unmarked last row with serial 4 gets a new row with serial 5 after it; a last row with
        ' serial 4 marked "9" is re-marked and keeps 4; an empty grid gives serial 1.
        Call log(XCM.clsSysMst.logLevel.eDetail, "AddNewRow", "新規レコード追加処理 Start")
        Dim g_Gview As DataGridViewRow = Nothing
        Dim g_RowView As DataRowView = Nothing
        Dim g_DataRow As DataRow = Nothing
        Dim lngMaxSerialNo As Integer = 0     '最大連番
        Dim lngCurrentRowIndex As Integer = 0
        Try
            If dgv001MEN110F010.Rows.Count = 0 Then
                lngMaxSerialNo = 0
            Else
                ' The last grid row is taken as holding the highest serial, which holds while the
                ' grid is ordered by serial.
                lngMaxSerialNo = dgv001MEN110F010.Rows(dgv001MEN110F010.Rows.Count - 1).Cells(CONTROL_C01001MEN110F010).Value
            End If

            ' Search only: the returned index shows whether that row exists and lets its marker be
            ' checked.
            lngCurrentRowIndex = srhSerialNo(lngMaxSerialNo, True)

            ' -1 arises here when the grid is empty, because the serial then came from no row.
            If lngCurrentRowIndex < 0 Then
                g_DataRow = datEmergency.NewRow
                lngMaxSerialNo = lngMaxSerialNo + 1
            Else
                g_Gview = dgv001MEN110F010.Rows(lngCurrentRowIndex)
                g_RowView = DirectCast(g_Gview.DataBoundItem, DataRowView)
                g_DataRow = g_RowView.Row
                ' Only a row still marked "9" is reused; a loaded or committed last row always
                ' gets a new row after it.
                If g_DataRow("AddCol4NewRow").ToString <> "9" Then
                    '入替行が新規追加行でない時は、最大連番行の次に追加する
                    lngCurrentRowIndex = -1
                    g_DataRow = datEmergency.NewRow
                    lngMaxSerialNo = lngMaxSerialNo + 1
                Else
                    'それ以外の場合については、なにもしない(カレント行に新規データを追加)
                    g_DataRow.BeginEdit()
                End If
            End If
            g_DataRow("EMERGENCY_SERIAL_NO") = lngMaxSerialNo   '救命救急連番
            '新規行追加の識別子を付与
            g_DataRow("AddCol4NewRow") = "9"
            ' A freshly created row has to be added to the table, while a reused row only needs
            ' its edit ended.
            If lngCurrentRowIndex < 0 Then
                'データテーブルのNewRow が呼ばれた直後
                datEmergency.Rows.Add(g_DataRow)
            Else
                'それ以外（新規行の入れ替え処理の場合）
                g_DataRow.EndEdit()
            End If
            cliMENCOMMON.dspUpDownButtonFace(dgv001MEN110F010, Me)
            ' The last grid row is where the new or reused row ends up. Callers then run
            ' dspDataRow to show it.
            dgv001MEN110F010.Rows(dgv001MEN110F010.Rows.Count - 1).Cells(1).Selected = True
        Catch ex As Exception
            Throw
        Finally
            g_Gview = Nothing
            g_RowView = Nothing
            g_DataRow = Nothing
            lngMaxSerialNo = 0
            lngCurrentRowIndex = 0
        End Try

    End Sub


    ''' <summary>グリッドの行確定処理 クリック</summary>
    ''' <remarks>フォーム上の内容をグリッドに反映
    ''' DB更新時にも呼ばれる
    ''' </remarks>
    Private Sub selGridView()
        ' Commits the row whose serial is pNowSerialNo before showing the row the user picked.
        ' Nothing happens while no row has been shown yet, when pNowSerialNo is 0.
        Call log(XCM.clsSysMst.logLevel.eDetail, "selGridView", "グリッドの行確定処理 クリック Start")

        Try
            If pNowSerialNo = 0 Then
                Exit Sub
            End If
            '現在の行への反映を行う 
            If setDataRow(srhSerialNo(pNowSerialNo, True)) = False Then
                '反映が無く先へ進む場合は再表示する
                srhSerialNo(pNowSerialNo)
                ' On a failed commit the previous row is selected again and repainted, so the grid
                ' matches the detail controls that still hold its unsaved values.
                dgv001MEN110F010.Refresh()
                Exit Sub
            End If
            ' The controls are reloaded from the newly current row only after a successful commit.
            dspDataRow() '修正表示処理

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>初期フォーカス</summary>
    ''' <remarks></remarks>
    Private Sub setInitialFocus()
        ' Puts focus on the entry-date box and, when the box holds text, calls textSelect with the
        ' text length and 0. Moves, adds, deletes and cancels all end by calling this.
        Call log(XCM.clsSysMst.logLevel.eDetail, "setInitialFocus", "初期フォーカス START")

        Try

            dte008MEN110F010.Focus() '入室日付
            If String.IsNullOrEmpty(dte008MEN110F010.Text) = False Then
                dte008MEN110F010.textSelect(dte008MEN110F010.Text.ToString.Length, 0)
            End If

        Catch ex As Exception
            Throw
        End Try


    End Sub

#End Region 'プロシージャ

#Region " ツールバーからの機能呼び出し "
    ''' <summary>更新処理</summary>
    ''' <remarks></remarks>
    Public Overrides Function UpdProc() As Boolean

        ' Commits the shown row, redisplays it, then checks all stored rows with chkDataRowAll.
        ' False stops the update, and on a check failure focus goes to the first error when one
        ' was counted.
        Call log(XCM.clsSysMst.logLevel.eDetail, "UpdProc", "更新処理 Start")

        Try
            '修正データグリッド反映処理
            If setDataRow(srhSerialNo(pNowSerialNo, True)) = False Then
                Return False
            End If
            ' Redisplaying after the commit shows the row as stored, including the LASTUPD_DT just
            ' stamped.
            Call dspDataRow() '修正表示処理

            '全入力チェック
            If chkDataRowAll() = False Then
                If getErrCount() <> 0 Then
                    Call nextErrForm()
                End If
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>ＤＢ更新用処理</summary>
    ''' <remarks>DB更新</remarks>
    Public Overrides Function DBProc() As Boolean

        ' All database writes happen in UpdProcEmergency. An exception there has already triggered
        ' ctlTran(2) and is passed on.
        Call log(XCM.clsSysMst.logLevel.eDetail, "DBProc", "ＤＢ更新 Start")

        Try

            '救命救急情報更新処理
            Call UpdProcEmergency()

            Return True

        Catch ex As Exception
            ' 例外をスロー
            Throw
        End Try

    End Function

    ''' <summary>上へボタンクリック時の処理</summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function UpWardProc() As Boolean

        ' Swaps the current row with the one above it, then runs the inherited up-button
        ' behaviour. The swap changes only serials; the detail controls keep their values and stay
        ' tied to the moved row through pNowSerialNo.
        Call log(XCM.clsSysMst.logLevel.eDetail, "UpWardProc", "上へ処理 クリック Start")

        Try

            '選択されている行のグリッド位置を１つ上に移動する
            chgUpDownGrid(dgv001MEN110F010.CurrentCell.RowIndex, dgv001MEN110F010.CurrentCell.RowIndex - 1)
            setInitialFocus() '初期Focus設定

        Catch ex As Exception
            Throw
        End Try

        Return MyBase.UpWardProc()

    End Function

    ''' <summary>下へボタンクリック時の処理</summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function DownWardProc() As Boolean

        ' Swaps the current row with the one below it in the same way, then runs the inherited
        ' down-button behaviour.
        Call log(XCM.clsSysMst.logLevel.eDetail, "DownWardProc", "下へ処理 クリック Start")

        Try

            '選択されている行のグリッド位置を１つ下に移動する
            chgUpDownGrid(dgv001MEN110F010.CurrentCell.RowIndex, dgv001MEN110F010.CurrentCell.RowIndex + 1)
            setInitialFocus() '初期Focus設定

        Catch ex As Exception
            Throw
        End Try

        Return MyBase.DownWardProc()
    End Function
    ''' <summary>Ｆ１キー押下処理</summary>
    ''' <returns>True成功</returns>
    ''' <remarks></remarks>
    Public Overrides Function Func1Proc() As Boolean

        ' F1 moves the edit to the row above, committing the shown row first, then focuses the
        ' entry date and runs the inherited F1 behaviour.
        Call log(XCM.clsSysMst.logLevel.eDetail, "Func1Proc", "カーソル上移動処理 クリック Start")

        Try

            GrdRowUpDownIndex(True)
            setInitialFocus() '初期Focus設定

        Catch ex As Exception
            Throw
        End Try

        '共通の処理を実行
        Return MyBase.Func1Proc()

    End Function
    ''' <summary>Ｆ２キー押下処理</summary>
    ''' <returns>True成功</returns>
    ''' <remarks></remarks>
    Public Overrides Function Func2Proc() As Boolean

        ' F2 does the same toward the row below.
        Call log(XCM.clsSysMst.logLevel.eDetail, "Func2Proc", "カーソル下移動処理 クリック Start")

        Try

            GrdRowUpDownIndex(False)
            setInitialFocus() '初期Focus設定

        Catch ex As Exception
            Throw
        End Try

        '共通の処理を実行
        Return MyBase.Func2Proc()

    End Function
    ''' <summary>Ｆ３キー押下処理</summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncAddProc() As Boolean
        ' F3 commits the shown row before adding. When the commit is refused, it returns True
        ' without adding; otherwise AddNewRow runs, the new row is shown and the entry date is
        ' focused.
        Call log(XCM.clsSysMst.logLevel.eDetail, "FuncAddProc", "Ｆ３キー押下 Start")

        Try

            '現在の行への反映を実施
            If setDataRow(srhSerialNo(pNowSerialNo, True)) = False Then
                Return True
            End If

            AddNewRow()
            dspDataRow() '修正表示処理
            setInitialFocus() '初期Focus設定

        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>Ｆ５キー押下処理</summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncDeleteProc() As Boolean
        ' F5 deletes the current grid row after a Yes/No prompt whose default is No. The row is
        ' only marked Deleted in datEmergency; the stored data changes only when DBProc rebuilds
        ' it.
        Call log(XCM.clsSysMst.logLevel.eDetail, "FuncDeleteProc", "Ｆ５キー押下 Start")

        Dim g_Gview As DataGridViewRow = Nothing
        Dim g_RowView As DataRowView = Nothing
        Dim g_DataRow As DataRow = Nothing

        Try
            g_Gview = dgv001MEN110F010.CurrentRow
            If g_Gview Is Nothing Then
                Return False
            End If
            If Me.confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, "削除", Nothing) = MsgBoxResult.Yes Then
                g_RowView = DirectCast(g_Gview.DataBoundItem, DataRowView)
                g_DataRow = g_RowView.Row
                ' When the last of several rows is deleted, the row above it is selected first, so
                ' a surviving row becomes the one shown. Worked example: deleting index 4 of 5
                ' rows selects index 3.
                If dgv001MEN110F010.CurrentCell.RowIndex = dgv001MEN110F010.Rows.Count - 1 AndAlso dgv001MEN110F010.Rows.Count <> 1 Then
                    dgv001MEN110F010.Rows(dgv001MEN110F010.Rows.Count - 2).Cells(1).Selected = True
                End If
                ' Deleting a row added in this form removes it from the table at once, while a
                ' loaded row stays as Deleted. Either way the bound view stops showing it.
                g_DataRow.Delete()
                ' A grid left empty gets a fresh blank row, so the detail area keeps a row to
                ' edit.
                If dgv001MEN110F010.Rows.Count = 0 Then
                    Call AddNewRow()
                End If
                Call dspDataRow() '修正表示処理
                Call setInitialFocus() 'カーソル表示処理
            End If
        Catch ex As Exception
            Throw
        Finally
            g_Gview = Nothing
            g_RowView = Nothing
            g_DataRow = Nothing
        End Try
    End Function
    ''' <summary>Ｆ７キー押下処理</summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncExecProc() As Boolean
        ' F7 stores the detail controls into the current row without saving to the database, then
        ' refreshes the up/down buttons and redisplays the row. A refused commit returns True
        ' without redisplaying.
        Call log(XCM.clsSysMst.logLevel.eDetail, "FuncExecProc", "Ｆ７キー押下 Start")

        Try
            '-----------------------------
            '現在の行への反映を実施
            '-----------------------------
            If setDataRow(srhSerialNo(pNowSerialNo, True)) = False Then
                Return True
            End If
            '上下ボタン制御
            cliMENCOMMON.dspUpDownButtonFace(dgv001MEN110F010, Me)
            dspDataRow() '修正表示処理
            setInitialFocus() '初期Focus設定
            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>Ｆ８キー押下処理</summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncCancelProc() As Boolean
        Call log(XCM.clsSysMst.logLevel.eDetail, "FuncCancelProc", "Ｆ８キー押下 Start")

        Try
            ' F8 asks for confirmation with No as the default. Yes reloads the controls from the
            ' row, discarding edits not yet committed, while the row itself is left unchanged.
            If Me.confMsg("Q0001", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, "修正内容を取消します。", Nothing) = MsgBoxResult.Yes Then
                Call dspDataRow() '修正表示処理
            End If
            setInitialFocus() '初期Focus設定
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>Ｅｎｔｅｒキー押下処理</summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function EnterProc() As Boolean
        ' Enter on the focused grid commits the shown row and shows the selected one, like a cell
        ' click. Elsewhere the inherited Enter handling applies.
        Call log(XCM.clsSysMst.logLevel.eDetail, "EnterProc", "ＥＮＴＥＲキー押下処理 Start")

        Try

            Select Case True
                Case dgv001MEN110F010.Focused
                    'グリッドフォーカス時
                    Call selGridView() '行移動
                    Return True
                Case Else
                    Return MyBase.EnterProc()
            End Select

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>終了処理</summary>
    ''' <param name="bCancel">Cancelフラグ</param>
    ''' <remarks>プログラムの終了処理</remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        ' A cancelled close returns before anything is released, so the form stays usable.
        ' Otherwise the check class and the table are disposed, the base cleanup runs, and all
        ' fields are cleared even if that cleanup fails.
        If bCancel = True Then
            'キャンセルの場合は復旧させる処理を行う場合に記述すること
            Exit Sub
        End If

        Try

            ' Both objects are disposed before MyBase.ClosedProc runs. The Finally then clears the
            ' references, so the fields no longer point at disposed objects.
            If cliMEN010F060 IsNot Nothing Then cliMEN010F060.Dispose()            '入力チェック処理クラスのdispose
            If datEmergency IsNot Nothing Then datEmergency.Dispose()

            Call MyBase.ClosedProc(bCancel)

        Catch ex As Exception '例外が発生した時の処理
            Call ErrorProc(ex, True) 'エラー処理呼び出し
        Finally
            ' オブジェクトの解放
            _pEmergencySerialNo = 0      '救命救急連番
            cliGridStyle = Nothing       'ｸﾞﾘｯﾄﾞｽﾀｲﾙ用クラス
            datEmergency = Nothing       '表示データセット
            cliMEN010F060 = Nothing      '入力チェック処理クラス
            cliMENCOMMON = Nothing       '共通処理クラス
            pNowSerialNo = 0  '現在行の連番
        End Try
    End Sub


#End Region ' ツールバーからの機能呼び出し 

End Class
