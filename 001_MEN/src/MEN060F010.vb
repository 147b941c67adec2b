' Runs the treatment registration screen for one patient, hospitalization and chart. The chart's
' treatment rows load into a DataTable bound to the grid, and the current row is edited in the
' detail controls below. Every row change goes through setDataRow: it validates with chkDataRow,
' copies control values into the row and renumbers CARE_SERIAL_NO through sortDatMtiCare.
' pNowSerialNo ties the detail area to its grid row. The added columns AddCol4NewRow and
' AddCol4RowSeq keep unsaved additions ordered until resetNewRow clears them. Rows also arrive
' from child screens through rcvData; UpdProc checks every row and DBProc rewrites the chart's
' rows in one transaction.
Imports XCM
Imports XSP

''' <summary>
''' The Overrides members below replace base-class hooks for function keys, child-screen results,
''' the update steps and closing. The controls ending in MEN000F010 and MEN000F040 are used here but
''' not declared in this class.
''' </summary>
Public Class MEN060F010
    Inherits MEN000F040

#Region "定数"
    ''' <summary>コントロール名称</summary>
    Private Const CONST_C01001MEN060F010 As String = "c01001MEN060F010"
    ''' <summary>
    ''' c01001 is the grid column holding each row's CARE_SERIAL_NO, and it is the cell srhSerialNo
    ''' matches on. c02001 is read by setInitialFocus: when it is empty on the selected row, the
    ''' cursor starts on the treatment division combo.
    ''' </summary>
    Private Const CONST_C02001MEN060F010 As String = "c02001MEN060F010"

    ''' <summary>
    ''' These keys are handed to the search screen and come back as de.Key in rcvData, so each
    ''' result returns to the action that opened it. The ICD9CM button and F1 on the combo use
    ''' cmb006. The name search button uses btn008 of this screen. The master function uses btn008
    ''' of MEN000F010, whose result is a list of records rather than one.
    ''' </summary>
    Private Const CONST_CMB006MEN060F010 As String = "cmb006MEN060F010"
    Private Const CONST_BTN008MEN060F010 As String = "btn008MEN060F010"
    Private Const CONST_BTN008MEN000F010 As String = "btn008MEN000F010"
    Private Const CONST_FILTER_EQ_STRING As String = " = "

    ''' <summary>値保持パラメータ名</summary>
    Private LastValueCtl As String() = {"cmb022MEN000F040", _
                                        "cmb024MEN000F040"}
#End Region

    ''' <summary>
    ''' _pSerialNo is the serial number given to the constructor. The Shown handler selects the grid
    ''' row carrying it; when no row carries that value, nothing is selected and the grid keeps its
    ''' own current row.
    ''' </summary>
    Private _pSerialNo As Integer

#Region "定数・変数定義"
    ''' <summary>コントロール名称定数・変数</summary>
    Private cliMEN010F060 As clsMEN010F060
    ''' <summary>共通処理</summary>
    Private cliMENCOMMON As clsMENCOMMON
    ''' <summary>グリッドモジュール</summary>
    Private cliGridStyle As clsGridStyle
    ''' <summary>コンボボックス処理モジュール</summary>
    Private cliCombo As clsComboCom
    ''' <summary>コントロール操作パス</summary>
    Private cliCom As clsCom
    ''' <summary>ＭＴＩ＿処置テーブルデータセット</summary>
    Private datMtiCare As DataTable

    ''' <summary>画面で現在選択している内容</summary>
    Private pNowSerialNo As Integer = 0
    ''' <summary>
    ''' pNowICD9CM_Text and pNowICD9CM_Index are the ICD9CM combo state captured on Enter and
    ''' DropDown. SelectedIndexChanged compares the index against this snapshot, so the master
    ''' lookup runs only for a real change of selection.
    ''' </summary>
    Private pNowICD9CM_Text As String = Nothing
    Private pNowICD9CM_Index As Integer = Nothing
    ''' <summary>
    ''' While pIcd9CmChFlg is True, setBunruiCode and setBunruiCode2 return at once. dspDataRow,
    ''' setICD9CMComboDataSource and rcvData raise it around programmatic changes to the ICD9CM
    ''' combo, so codes, names and scores already held in the row or just received are not
    ''' overwritten by a master lookup. Each of them lowers it again in Finally.
    ''' </summary>
    Private pIcd9CmChFlg As Boolean = False 'トレール対策
    ''' <summary>
    ''' pGridSortFlg is read from the GRID_SORT_OPE environment value in Load. pGridSortString is
    ''' the comma-separated DataView sort built from it; that string is empty for eDefault.
    ''' </summary>
    Private pGridSortFlg As clsConst.Enum_SortCare = clsConst.Enum_SortCare.eDefault
    Private pGridSortString As String = Nothing
    ''' <summary>
    ''' pFirstSelectValue is the treatment division text that dspDataRow placed into a blank
    ''' placeholder row (marker "9") by default. chkDataRow treats that unchanged value as no input,
    ''' so a placeholder the user never touched is not validated or written. setDataRow clears it
    ''' after a successful commit.
    ''' </summary>
    Private pFirstSelectValue As String = String.Empty

#End Region

#Region "定型処理(初期処理_登録モード)"
    ''' <summary>
    ''' Entry without a serial number: delegates with 0, so the Shown handler selects no particular
    ''' row.
    ''' </summary>
    Public Sub New(ByVal pExeMode As Enum_ExeMode, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)
        Me.New(pExeMode, pPatientNo, pHspHistoryNo, pChNo, 0)
    End Sub
    ''' <summary>
    ''' The constructor only stores the arguments. The helper objects, combos and table are built in
    ''' the Load handler, which reads the PatientNo, HspHistoryNo and ChNo set here.
    ''' </summary>
    Public Sub New(ByVal pExeMode As Enum_ExeMode, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal aSerialNo As Integer)
        MyBase.New()

        'メソッド呼出し時に再初期化が行われるので、当モジュールの呼出し元で参照する可能性のある変数でフォームモジュールと同じ名前のもの
        '（メソッド内でパブリック変数相当にしている変数など）は初期化処理で初期値を設定するように、ここでは初期化しないこと。

        '-------------------------------------------------
        ' フォームを初期化
        '-------------------------------------------------
        InitializeComponent()

        '-------------------------------------------------
        ' フォーム項目定義を初期化
        '-------------------------------------------------
        Me.ExeMode = pExeMode
        PatientNo = pPatientNo
        HspHistoryNo = pHspHistoryNo
        ChNo = pChNo
        BeforeTransit = Enum_Transit.eCare
        _pSerialNo = aSerialNo

    End Sub
#End Region

#Region "コントロールイベント"

#Region "フォーム"

    ''' <summary>
    ''' 起動時イベント(フォームロード)
    ''' </summary>
    Private Sub MEN060F010_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        '-----------------------------------------------------------------
        ' ロード処理失敗またはデザインモードの場合は処理しない
        '-----------------------------------------------------------------
        If DesignMode OrElse LoadError Then Return

        ' Builds the helper objects, registers control names, applies reference mode and required
        ' colours, derives the sort string, fills the three combos and loads the chart's treatment
        ' rows. No row is selected or shown yet; that is left to the Shown handler. A failure is
        ' reported through ErrorProc and ends loading through EndProc4Load.
        log(clsSysMst.logLevel.INFO, "MEN060F010_Load", "処置登録＿Ｌｏａｄ処理 Start")

        Dim sortedTableList As ArrayList = Nothing
        Try
            '-------------------------------------------------
            ' コントロール名称定数・変数をインスタンス化
            '-------------------------------------------------
            cliMEN010F060 = New clsMEN010F060
            '-------------------------------------------------
            ' 共通処理をインスタンス化
            '-------------------------------------------------
            cliMENCOMMON = New clsMENCOMMON
            '-------------------------------------------------
            ' グリッドモジュールをインスタンス化
            '-------------------------------------------------
            cliGridStyle = New clsGridStyle
            '-------------------------------------------------
            ' コンボボックス処理モジュールをインスタンス化
            '-------------------------------------------------
            cliCombo = New clsComboCom
            '-------------------------------------------------
            ' コントロール操作パスをインスタンス化
            '-------------------------------------------------
            cliCom = New clsCom
            '-------------------------------------------------
            ' ＭＴＩ＿処置テーブルデータセットをインスタンス化
            '-------------------------------------------------
            datMtiCare = New DataTable

            '------------------------------------
            'コントロール名設定
            '------------------------------------'
            Call setControlName()
            '------------------------------------
            '画面表示状況(参照モードの場合、メニュー部分を非表示)
            '------------------------------------'
            If ExeMode = Enum_ExeMode.eReference Then
                Call showReferenceMode()
            End If

            '------------------------------------
            '必須項目色設定
            '------------------------------------
            lbl002MEN060F010.ForeColor = clsConst.CST_REQUIRED_COLOR
            btn005MEN060F010.ForeColor = clsConst.CST_REQUIRED_COLOR
            ' The ICD9CM label is marked required unless the ICD9_INPUT_MODE environment value
            ' equals the code-only mode.
            If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ICD9_INPUT_MODE) <> CStr(clsConst.CST_ICD9_INPUT_MODE.ICD9_CODE_ONLY) Then
                lbl011MEN060F010.ForeColor = clsConst.CST_REQUIRED_COLOR
            End If

            'グリッドソート係数取得
            If Not Integer.TryParse(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.GRID_SORT_OPE), pGridSortFlg) Then
                ' A GRID_SORT_OPE value that is not an integer falls back to eDefault. An integer
                ' that matches none of the Select cases below also yields an empty sort string,
                ' which behaves like eDefault.
                pGridSortFlg = clsConst.Enum_SortCare.eDefault
            End If

            'グリッドソート文字列取得
            sortedTableList = New ArrayList
            ' The two marker columns lead both orders. An ascending DataView sort puts DBNull
            ' before values, so saved rows (marker DBNull) come first, then rows added from child
            ' screens (marker "1") in pick order by AddCol4RowSeq, then the blank placeholder
            ' (marker "9"). CARE_SERIAL_NO is the last key, so manual up and down swaps only
            ' decide the order among rows that are equal on all earlier keys.
            Select Case pGridSortFlg
                Case clsConst.Enum_SortCare.eDefault
                    '
                Case clsConst.Enum_SortCare.eCareDtDsp_CareKbn
                    sortedTableList.Add("AddCol4NewRow")                                        '新規登録行の表示制御用項目
                    sortedTableList.Add("AddCol4RowSeq")                                        '新規登録行の表示制御用項目
                    sortedTableList.Add("CARE_DT")                                              '実施日
                    sortedTableList.Add("CARE_DIV_DSPORDER")                                    '処置区分_表示順序
                    sortedTableList.Add("CARE_DIV")                                             '処置区分
                    sortedTableList.Add("CARE_SERIAL_NO")                                       '処置_連番
                Case clsConst.Enum_SortCare.eDspDiv_CareKbn
                    sortedTableList.Add("AddCol4NewRow")                                        '新規登録行の表示制御用項目
                    sortedTableList.Add("AddCol4RowSeq")                                        '新規登録行の表示制御用項目
                    sortedTableList.Add("CARE_DIV_DSPORDER")                                    '処置区分_表示順序
                    sortedTableList.Add("CARE_DIV")                                             '処置区分
                    sortedTableList.Add("CARE_DT")                                              '実施日
                    sortedTableList.Add("CARE_SERIAL_NO")                                       '処置_連番
            End Select
            ' Example: eDspDiv_CareKbn gives
            ' "AddCol4NewRow,AddCol4RowSeq,CARE_DIV_DSPORDER,CARE_DIV,CARE_DT,CARE_SERIAL_NO".
            ' eDefault adds nothing, and Join of an empty array gives an empty string, so
            ' sortDatMtiCare then leaves the view's current sort in place.
            pGridSortString = Join(CType(sortedTableList.ToArray(GetType(String)), String()), ",")

            '-------------------------------------------------
            ' コンボボックス選択データ取得処理
            '-------------------------------------------------
            Using cliDBConfig As New clsDB(clsSysMst.ctlConfigData, False)
                '------------------------------------
                '処置区分コンボ
                '------------------------------------'
                cmb003MEN060F010.DataSource = cliCombo.getCombo(cliDBConfig, clsComboCom.Enum_ComboType.CARE_DIV)
                cmb003MEN060F010.setDropDownWidth()

                '------------------------------------
                'ICD9CMコンボ
                '------------------------------------'
                cliCombo.setICD9CMCombo(Me, cmb006MEN060F010, cliDBConfig)
                ' setICD9CMCombo fills the passed combo itself instead of returning a table;
                ' setICD9CMComboDataSource later calls it again to rebuild the list.
                cmb006MEN060F010.setDropDownWidth()

                '------------------------------------
                '処置補助区分コンボ
                '------------------------------------'
                cmb014MEN060F010.DataSource = cliCombo.getCombo(cliDBConfig, clsComboCom.Enum_ComboType.CARE_ASST_DIV)
                cmb014MEN060F010.setDropDownWidth()

                '-------------------------------------------------
                ' ＭＴＩ＿処置テーブルデータテーブル取得処理
                '-------------------------------------------------
                Using cliMTI_CARE As New clsMTI_CARE(pGridSortFlg)
                    ' The loader receives the sort flag. The two marker columns exist only in
                    ' memory and must be added before the table is bound, because AddNewRow,
                    ' setDataRow, resetNewRow and the sort string all read them.
                    datMtiCare = cliMTI_CARE.getCarePlusChDa(cliDBConfig, PatientNo, HspHistoryNo, ChNo)
                    '新規登録行用列追加
                    datMtiCare.Columns.Add("AddCol4NewRow", GetType(String))
                    datMtiCare.Columns.Add("AddCol4RowSeq", GetType(Integer))
                End Using
            End Using

            '-------------------------------------------------
            'グリッドスタイル設定
            '-------------------------------------------------
            dgv001MEN060F010.AutoGenerateColumns = False
            cliGridStyle.setGridHeight(dgv001MEN060F010)

            '-------------------------------------------------
            ' グリッドにデータソース設定
            '-------------------------------------------------
            dgv001MEN060F010.DataSource = datMtiCare
            ' Accepting changes right after binding makes every loaded row Unchanged. RowState
            ' then distinguishes rows edited, added or deleted on this screen from what was
            ' loaded.
            datMtiCare.AcceptChanges()

            '最終値を設定SKIPフラグをＯＮ
            LastValueSkip = True

        Catch ex As Exception
            '-------------------------------------------------
            ' エラー処理
            '-------------------------------------------------
            Call ErrorProc(ex, True)
            '-------------------------------------------------
            ' 終了処理
            '-------------------------------------------------
            EndProc4Load()
        Finally
            sortedTableList = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 起動時イベント(フォーム表示時</summary>
    ''' <remarks></remarks>
    Private Sub MEN060F010_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        '-----------------------------------------------------------------
        ' ロード処理失敗またはデザインモードの場合は処理しない
        '-----------------------------------------------------------------
        If DesignMode OrElse LoadError Then Return

        ' Runs after Load, once the controls are visible. In entry mode it restores the saved
        ' overwrite-mode combos. It then gives an empty chart one placeholder row or selects the
        ' row passed to the constructor, shows the current row in the detail area and sets the
        ' focus.
        log(clsSysMst.logLevel.INFO, "MEN060F010_Shown", "処置登録＿初期表示 Start")

        Try
            '------------------------------------'
            '前回値設定(オープンモード_登録時)
            '------------------------------------'
            If ExeMode = Enum_ExeMode.eEntry Then
                ' LastValueCtl names the base form's two overwrite-mode combos (cmb022 for the
                ' name, cmb024 for the score). Their last values are restored here and saved again
                ' by the FormClosing handler.
                Call LoadLastValue(LastValueCtl, Nothing)
            End If

            'テーブルデータ０件時は１行追加してグリッドを表示
            If datMtiCare.Rows.Count = 0 Then
                '新規レコード追加
                If ExeMode = Enum_ExeMode.eEntry Then
                    ' An empty chart gets a blank placeholder row only in entry mode. In reference
                    ' mode the grid stays empty, and dspDataRow returns on the null current row.
                    AddNewRow()
                End If
            Else
                srhSerialNo(_pSerialNo, False)
                ' Sorting here renumbers CARE_SERIAL_NO to 1..n in display order without moving
                ' the selection, because aFocusSelect is False.
                Call sortDatMtiCare(False)
            End If

            '------------------------------------------
            'グリッドの行を確定して明細表示
            '------------------------------------------
            dspDataRow()

            '------------------------------------------
            'フォーカス設定
            '------------------------------------------
            setInitialFocus()

        Catch ex As Exception
            '-------------------------------------------------
            ' エラー処理
            '-------------------------------------------------
            Call ErrorProc(ex, True)

            '-----------------------------------------------------------------
            ' 終了処理
            '-----------------------------------------------------------------
            EndProc4Shown()
        End Try

    End Sub

    ''' <summary>
    ''' フォーム終了時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN060F010_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Saves the overwrite-mode combos in entry mode and runs ClosingProc; an exception there
        ' cancels the close. The Return for a failed load or an already cancelled close still
        ' passes through the outer Finally. ClosedProc therefore runs in every case, and receives
        ' e.Cancel so it can skip cleanup while the form stays open.
        log(clsSysMst.logLevel.INFO, "MEN060F010_FormClosing", "処置登録＿終了処理 Start")

        Try
            Try
                If (LoadError OrElse e.Cancel) Then Return

                '前回値保存(オープンモード_登録時)
                If ExeMode = Enum_ExeMode.eEntry Then
                    Call SaveLastValue(LastValueCtl, Nothing)
                End If

                '終了処理
                Call ClosingProc()
            Catch ex As Exception
                e.Cancel = True
                Call ErrorProc(ex, True)
            End Try
        Finally
            ClosedProc(e.Cancel)
        End Try

    End Sub

#End Region

#Region "コントロール"

    ''' <summary>
    ''' ボタン押下(ICD9CM)
    ''' </summary>
    Private Sub btn005MEN060F010_Click(sender As Object, e As System.EventArgs) Handles btn005MEN060F010.Click
        ' Opens the ICD9CM search screen with the cmb006 key, the two overwrite-mode values, the
        ' patient's gender and the current ICD9CM text. The chosen code and modes come back
        ' through rcvData under the same key.
        log(clsSysMst.logLevel.INFO, "btn005MEN060F010_Click", "ICD9CMクリック処理 Start")

        Try
            '-------------------------------------------------
            ' ICD9CMコンボにフォーカスセット
            '-------------------------------------------------
            cmb006MEN060F010.Focus()
            '-------------------------------------------------
            ' ICD9CM検索画面表示
            '-------------------------------------------------
            nextForm(New XSP140F010(CONST_CMB006MEN060F010, CType(cmb022MEN000F040.SelectedValue, Integer), CType(cmb024MEN000F040.SelectedValue, Integer), BasicInfoRec.GENDER_CD, cmb006MEN060F010.Text))

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' グリッドのキーイベント
    ''' </summary>
    Private Sub dgv001MEN060F010_KeyDown(sender As Object, e As KeyEventArgs) Handles dgv001MEN060F010.KeyDown
        ' Up and Down move one row; PageUp and PageDown move one screen of rows. Each first
        ' commits the detail area to the row being edited and stays put if that fails.
        ' SuppressKeyPress stops the grid from also moving its own current cell.
        log(clsSysMst.logLevel.DEBUG, "dgv001MEN060F010_KeyDown", "グリッドKeyDown処理 Start")

        ' grdRowCount is the number of rows fully visible (partial rows excluded), used as the
        ' page size for PageUp and PageDown.
        Dim grdRowCount As Integer = dgv001MEN060F010.DisplayedRowCount(False)  '表示全行数
        Dim nowRowIndex As Integer = 0          '現インデックス

        Try
            Select Case e.KeyCode
                Case Keys.Down 'カーソル下
                    ' レコード無しの場合
                    If dgv001MEN060F010.RowCount = 0 Then Return

                    '表示全行数以内の場合は処理終了
                    If dgv001MEN060F010.RowCount - 1 <= dgv001MEN060F010.CurrentRow.Index Then Return

                    '-------------------------------------------------
                    ' グリッドの行上下インデックスの処置
                    '-------------------------------------------------
                    GrdRowUpDownIndex(False)

                    e.SuppressKeyPress = True
                Case Keys.Up
                    ' レコード無しの場合
                    If dgv001MEN060F010.RowCount = 0 Then Return

                    '先頭行の場合は処理終了
                    If 0 >= dgv001MEN060F010.CurrentRow.Index Then Return

                    '-------------------------------------------------
                    ' グリッドの行上下インデックスの処置
                    '-------------------------------------------------
                    GrdRowUpDownIndex(True)

                    e.SuppressKeyPress = True

                ' srhSerialNo with aMvFlg True only looks up the grid index of the row being
                ' edited. setDataRow can then commit it without the selection changing first.
                Case Keys.PageUp
                    ' レコード無しの場合
                    If dgv001MEN060F010.RowCount = 0 Then Return

                    '現在行の格納
                    nowRowIndex = dgv001MEN060F010.FirstDisplayedScrollingRowIndex

                    'グリット入力値反映
                    If setDataRow(srhSerialNo(pNowSerialNo, True), False) = False Then Return

                    ' PageUp targets the row one page above the first visible row, clamped to row
                    ' 0. Example: first visible row 12 with 10 visible rows gives row 2; first
                    ' visible row 5 gives row 0. The target is reached through its CARE_SERIAL_NO,
                    ' which srhSerialNo selects and scrolls to the top before dspDataRow shows it.
                    Select Case True
                        Case 0 <= (nowRowIndex - grdRowCount)
                            srhSerialNo(CInt(dgv001MEN060F010.Rows(nowRowIndex - grdRowCount).Cells(CONST_C01001MEN060F010).Value))
                            dspDataRow()

                        Case 0 > (nowRowIndex - grdRowCount)
                            srhSerialNo(CInt(dgv001MEN060F010.Rows(0).Cells(CONST_C01001MEN060F010).Value))
                            dspDataRow()

                    End Select

                    e.SuppressKeyPress = True

                Case Keys.PageDown
                    ' レコード無しの場合
                    If dgv001MEN060F010.RowCount = 0 Then Return

                    '現在行の格納
                    nowRowIndex = dgv001MEN060F010.CurrentCell.RowIndex

                    'グリット入力値反映
                    If setDataRow(srhSerialNo(pNowSerialNo, True), False) = False Then Return

                    ' PageDown counts from the current row instead, and is clamped to the last
                    ' row. Example: current row 3 with 10 visible rows gives row 13 when at least
                    ' 14 rows exist; with 8 rows it gives row 7. aDisplayScroll False selects the
                    ' target without forcing it to the top of the view.
                    Select Case True
                        Case dgv001MEN060F010.Rows.Count - 1 >= nowRowIndex + grdRowCount
                            srhSerialNo(CInt(dgv001MEN060F010.Rows(nowRowIndex + grdRowCount).Cells(CONST_C01001MEN060F010).Value), False, False)
                            dspDataRow()

                        Case dgv001MEN060F010.Rows.Count - 1 < nowRowIndex + grdRowCount
                            srhSerialNo(CInt(dgv001MEN060F010.Rows(dgv001MEN060F010.Rows.Count - 1).Cells(CONST_C01001MEN060F010).Value), False, False)
                            dspDataRow()

                    End Select

                    e.SuppressKeyPress = True

            End Select
        Catch ex As Exception
            Call ErrorProc(ex, True)

        Finally
            grdRowCount = Nothing
            nowRowIndex = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' グリッドのセルクリックイベント
    ''' </summary>
    Private Sub dgv001MEN060F010_CellMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles dgv001MEN060F010.CellMouseClick
        ' A click on a data cell commits the row still shown in the detail area and then shows the
        ' clicked one. Header clicks report a row or column index of -1 and are ignored.
        log(clsSysMst.logLevel.INFO, "dgv001MEN060F010_CellMouseClick", "グリッドセルクリック Start")

        Try
            '行、列以外のクリックの場合はNOP
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Return

            'グリッドの行確定処理
            selGridView()
            setInitialFocus()

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    '''  ICD9CMのＤｒｏｐ更新前
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb006MEN060F010_DropDown(sender As Object, e As EventArgs) Handles cmb006MEN060F010.DropDown
        log(clsSysMst.logLevel.DEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "ICD9CMコンボドロップダウン開始時 Start")

        Try
            ' Recording the index as the list opens lets SelectedIndexChanged ignore a list that
            ' closes on the same item.
            pNowICD9CM_Index = cmb006MEN060F010.SelectedIndex

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    '''  ICD9CMのＤｒｏｐ時後
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb006MEN060F010_DropDownClosed(sender As Object, e As EventArgs) Handles cmb006MEN060F010.DropDownClosed
        log(clsSysMst.logLevel.DEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "ICD9CMコンボドロップダウン終了時 Start")

        Try

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    '''  ICD9CMのフォーカス取得時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb006MEN060F010_Enter(sender As Object, e As EventArgs) Handles cmb006MEN060F010.Enter
        log(clsSysMst.logLevel.DEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "ICD9CMコンボフォーカス取得時 Start")

        Try
            ' The text and index on entering the combo are the baseline that SelectedIndexChanged
            ' compares against.
            pNowICD9CM_Text = cmb006MEN060F010.Text
            pNowICD9CM_Index = cmb006MEN060F010.SelectedIndex

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' ICD9CMの変更後処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb006MEN060F010_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmb006MEN060F010.SelectedIndexChanged
        ' pNowSerialNo 0 means no row has been shown yet, for example while the combos are filled
        ' during Load, so changes then are ignored. Typed text that selects no list row is handled
        ' by the Validated handler instead.
        log(clsSysMst.logLevel.DEBUG, "cmb006MEN060F010_SelectedIndexChanged", "ICD9CMコンボ選択変更時処理 Start")

        Try
            '連番 = 0の場合未選択時の混乱を避けるため処理を避ける
            If pNowSerialNo = 0 Then Return

            'Nothing時は飛ばす
            If cmb006MEN060F010.SelectedRowValue Is Nothing Then Return

            ' Only an index different from the one recorded on Enter or DropDown triggers
            ' setBunruiCode. That method itself still returns while pIcd9CmChFlg is raised.
            If pNowICD9CM_Index <> cmb006MEN060F010.SelectedIndex Then
                'ICD9CMのコード設定
                Call setBunruiCode()
            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' ICD9CMのチェック後処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb006MEN060F010_Validated(sender As Object, e As EventArgs) Handles cmb006MEN060F010.Validated
        log(clsSysMst.logLevel.DEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "ICD9CMコンボチェック後処理 Start")

        Try
            ' ValidatedSkip comes from the base form; when it is set and the focus has already
            ' left the combo, the lookup is skipped. Otherwise, text that FindStringExact cannot
            ' match to a list item (result -1) is looked up in the treatment master by
            ' setBunruiCode2.
            If ValidatedSkip AndAlso Not cmb006MEN060F010.ContainsFocus Then Return

            'コンボにない場合
            If cmb006MEN060F010.FindStringExact(cmb006MEN060F010.Text) < 0 Then
                'ICD9CMのコード設定
                Call setBunruiCode2()
            End If

        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' ボタン押下(名称検索)
    ''' </summary>
    Private Sub btn008MEN060F010_Click(sender As Object, e As System.EventArgs) Handles btn008MEN060F010.Click
        ' Opens the same search screen as the ICD9CM button, but also passes the treatment name
        ' text and uses the btn008 key. rcvData handles both keys the same way.
        log(clsSysMst.logLevel.INFO, "btn008MEN060F010_Click", "名称検索クリック処理 クリック Start")

        Try
            '-------------------------------------------------
            ' ICD9CMコンボにフォーカスセット
            '-------------------------------------------------
            cmb006MEN060F010.Focus()
            '-------------------------------------------------
            ' ICD9CM検索画面表示
            '-------------------------------------------------
            nextForm(New XSP140F010(CONST_BTN008MEN060F010, CType(cmb022MEN000F040.SelectedValue, Integer), CType(cmb024MEN000F040.SelectedValue, Integer), BasicInfoRec.GENDER_CD, cmb006MEN060F010.Text, txt007MEN060F010.Text))
        Catch ex As Exception
            Call ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#End Region

#Region "内部処理"
    ''' <summary>
    ''' コントロール名設定
    ''' </summary>
    Private Sub setControlName()
        ' Registers each detail control's name in cliMEN010F060 under its field ID. chkDataRow and
        ' chkDataRowAll later pass this form to that object's chkCareInfo. This runs first in
        ' Load, before any row can be checked.
        log(clsSysMst.logLevel.DEBUG, "setControlName", "コントロール名の設定 Start")
        Try
            '各コントロールのＩＤにコントロール名を設定(※ＩＤ以外もあり)
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.CARE_DIV) = cmb003MEN060F010.Name                     '処置区分
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.ICD9CM_CD) = cmb006MEN060F010.Name                    'ＩＣＤ９ＣＭコード
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.CARE_NM) = txt007MEN060F010.Name             '処置名称
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.SCORE_CD) = txt010MEN060F010.Name           '点数表コード
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.CARE_DT) = dte012MEN060F010.Name            '実施日
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.ASST_DIV) = cmb014MEN060F010.Name           '処置補助区分
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.REMARKS1) = txt017MEN060F010.Name           '備考１
            cliMEN010F060(clsMEN010F060.Enum_Control_ID.REMARKS2) = num019MEN060F010.Name           '備考２
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 画面表示状況(参照モードの場合、メニュー部分を非表示)
    ''' </summary>
    Private Sub showReferenceMode()
        ' Reference mode hides the buttons and panels that add, copy, delete, move, look up or
        ' close rows, and blocks input on every detail control. The grid and detail area can then
        ' only be browsed.
        log(clsSysMst.logLevel.DEBUG, "showReferenceMode", "表示切替_参照処理 Start")
        Try
            btn004MEN000F010.Visible = False                    '引用ボタン
            btn005MEN000F010.Visible = False                    '複写ボタン
            pnl020MEN000F040.Visible = False                    '矢印ボタン用パネル
            btn011MEN000F010.Visible = False                    '挿入ボタン
            btn013MEN000F010.Visible = False                    '削除ボタン
            btn008MEN000F010.Visible = False                    'マスタより
            pnl019MEN000F040.Visible = False                    'はい、閉じるパネル
            pnl020MEN000F040.Visible = False                    '上へ、下へパネル
            btn008MEN060F010.Visible = False                    '名称検索

            cmb003MEN060F010.CanInput = False           '処置区分
            btn005MEN060F010.CanInput = False           'ＩＣＤ９ＣＭ
            cmb006MEN060F010.CanInput = False           'ＩＣＤ９ＣＭ
            dte012MEN060F010.CanInput = False           '実施日
            cmb014MEN060F010.CanInput = False           '処置補助区分
            txt010MEN060F010.CanInput = False           '点数表コード
            txt017MEN060F010.CanInput = False           '備考１
            num019MEN060F010.CanInput = False           '備考２
            txt007MEN060F010.CanInput = False           '処置名
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 新規レコード追加処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub AddNewRow(Optional aOneRec As XSP.datMTM_OPE_NM_OneRec = Nothing, Optional ByRef aAddSeq As Integer = 0)
        ' Appends one row at the end of the grid or refills the existing blank placeholder.
        ' Without aOneRec it creates that placeholder (marker "9"). With a master record from the
        ' search screen, it fills the row from that record with the default treatment division and
        ' marker "1". aAddSeq is shared ByRef across a batch, so AddCol4RowSeq runs 1, 2, 3 in
        ' pick order. Either way, the row becomes pNowSerialNo and is selected.
        log(clsSysMst.logLevel.DEBUG, "AddNewRow", "新規レコード追加処理 Start")

        '新規行
        Dim grdRow As DataGridViewRow = Nothing
        Dim grdDataRowView As DataRowView = Nothing
        Dim dr As DataRow = Nothing

        'SerialNo
        Dim intSerialNo As Integer = 0
        Dim intGrdFindRowIndex As Integer = 0
        Dim stCareDivCd As String = String.Empty
        Dim stCareDivRnm As String = String.Empty
        Dim stCareDivNm As String = String.Empty
        Dim stCareDivFixedCd As String = String.Empty
        Dim intCareDivDspOrder As Integer? = Nothing

        Try
            'SerialNoを設定
            If dgv001MEN060F010.Rows.Count = 0 Then
                ' Serials follow view order after sortDatMtiCare, so the last grid row carries the
                ' highest serial; an empty grid starts from 0.
                intSerialNo = 0
            Else
                intSerialNo = CInt(dgv001MEN060F010.Rows(dgv001MEN060F010.Rows.Count - 1).Cells(CONST_C01001MEN060F010).Value)
            End If

            'グリッドから新規レコード取得
            intGrdFindRowIndex = srhSerialNo(intSerialNo, True)
            ' Only a trailing placeholder (marker "9") is reused, edited in place between
            ' BeginEdit and EndEdit. Example: serials 1..3 with row 3 a placeholder, so row 3 is
            ' refilled and keeps serial 3. If row 3 is an ordinary row, a new row with serial 4 is
            ' added. An empty grid finds no match for 0 and yields serial 1.
            If intGrdFindRowIndex < 0 Then
                dr = datMtiCare.NewRow
                intSerialNo = intSerialNo + 1
            Else
                '新規レコードを使用
                grdRow = dgv001MEN060F010.Rows(intGrdFindRowIndex)
                grdDataRowView = DirectCast(grdRow.DataBoundItem, DataRowView)
                dr = grdDataRowView.Row
                If dr("AddCol4NewRow").ToString <> "9" Then
                    intGrdFindRowIndex = -1
                    dr = datMtiCare.NewRow
                    intSerialNo = intSerialNo + 1
                Else
                    dr.BeginEdit()
                End If
            End If

            dr("CARE_SERIAL_NO") = intSerialNo
            'ICD分類以外
            If Not aOneRec Is Nothing Then
                ' Master rows get the chart keys plus the default treatment division chosen by
                ' selectCodeKbnDefIndex from the combo's own table. The division and its sort
                ' order are therefore filled before the row is ever shown.
                dr("PATIENT_NO") = PatientNo
                dr("HSP_HISTORY_NO") = HspHistoryNo
                dr("CH_NO") = ChNo

                'これいれとかないと一行目の処置区分コンボだけ（頭の一行目が存在して２行目が表示されたとき）
                cliMENCOMMON.selectCodeKbnDefIndex(CType(cmb003MEN060F010.DataSource, DataTable), 1, _
                                                    stCareDivCd, stCareDivNm, stCareDivRnm, stCareDivFixedCd, intCareDivDspOrder, clsMENCOMMON.Enum_ScrKind.eCare)

                dr("CARE_DIV") = stCareDivCd                              '処置区分
                dr("CARE_DIV_NM") = stCareDivNm                           '処置区分_名称
                dr("CARE_DIV_RNM") = stCareDivRnm                         '処置区分_略名称
                dr("CARE_DIV_FIXED_CD") = stCareDivFixedCd                '処置区分_固定コード
                ' A missing display order is stored as DBNull, which sorts first within the
                ' CARE_DIV_DSPORDER key.
                dr("CARE_DIV_DSPORDER") = If(intCareDivDspOrder.HasValue, intCareDivDspOrder.Value, DBNull.Value)           '処置区分_表示順序

                dr("ICD9CM_CD") = aOneRec.ICD9CM1_CD                       'ＩＣＤ９ＣＭコード
                dr("CARE_NM") = aOneRec.OPE_KANJI                             '処置名称
                dr("SCORE_CD") = aOneRec.K_CD                             '点数表コード
                dr("L_GRP_CD") = aOneRec.L_GRP_CD         '大分類グループコード
                dr("M_GRP_CD") = aOneRec.M_GRP_CD         '中分類グループコード
                dr("DIGS3_GRP_CD") = aOneRec.DIGS3_GRP_CD     '３桁グループコード
                dr("HSP_OPE_CD") = aOneRec.HSP_OPE_CD     '院内処置コード
                dr("MNG_DIV") = aOneRec.MNG_DIV   '管理区分
                dr("MNG_NO") = aOneRec.MNG_NO  '管理番号

                dr("NEW_REG_DT") = Now()                         '新規登録日
                dr("LASTUPDUSER_CD") = clsSysMst.getLoginId()    '最終更新者
                dr("LASTUPD_DT") = Now()                         '最終更新日

                ' aAddSeq is incremented before use, so a batch starting from 0 numbers its rows
                ' 1, 2, 3.
                aAddSeq = aAddSeq + 1
                dr("AddCol4NewRow") = "1"  'グリッドで表示制御するための目印用
                dr("AddCol4RowSeq") = aAddSeq   'グリッドで表示制御するための目印用
            Else
                ' Placeholder rows keep every data field empty. chkDataRow returns Cancel for them
                ' while untouched, chkDataRowAll skips them, and the save skips them because
                ' CARE_DIV and ICD9CM_CD are null.
                dr("AddCol4NewRow") = "9"  'グリッドで表示制御するための目印用
            End If
            If intGrdFindRowIndex < 0 Then
                datMtiCare.Rows.Add(dr)
            Else
                dr.EndEdit()
            End If

            cliMENCOMMON.dspUpDownButtonFace(dgv001MEN060F010, Me)

            ' Setting pNowSerialNo before srhSerialNo makes the new row the one that the next
            ' setDataRow commits.
            pNowSerialNo = intSerialNo

            'グリッドの行を確定して明細表示
            srhSerialNo(pNowSerialNo)

        Catch ex As Exception
            Throw
        Finally
            grdRow = Nothing
            grdDataRowView = Nothing
            dr = Nothing
            intSerialNo = Nothing
            intGrdFindRowIndex = Nothing
            stCareDivCd = Nothing
            stCareDivNm = Nothing
            intCareDivDspOrder = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 新規過去レコード追加処理
    ''' </summary>
    ''' <param name="aOneRec">登録内容</param>
    ''' <param name="aAddSeq">連番</param>
    ''' <remarks></remarks>
    Private Sub AddCareOneRec(ByVal aOneRec As XSP.datMTI_CARE_PLUS_OneRec, ByRef aAddSeq As Integer)
        ' Uses the same reuse-or-append logic as AddNewRow, but copies a past treatment record
        ' field by field, including division, assistance division and both remarks. The row is
        ' always marked "1" with the next aAddSeq. Display order and REMARKS2 stay DBNull when the
        ' record has no value.
        log(clsSysMst.logLevel.DEBUG, "AddCareOneRec", "過去データ追加処理 Start")
        '新規行
        Dim grdRow As DataGridViewRow = Nothing
        Dim grdDataRowView As DataRowView = Nothing
        Dim dr As DataRow = Nothing

        'SerialNo
        Dim intSerialNo As Integer = 0
        Dim intGrdFindRowIndex As Integer = 0

        Try
            'SerialNoを設定
            If dgv001MEN060F010.Rows.Count = 0 Then
                intSerialNo = 0
            Else
                intSerialNo = CInt(dgv001MEN060F010.Rows(dgv001MEN060F010.Rows.Count - 1).Cells(CONST_C01001MEN060F010).Value)
            End If

            'グリッドから新規レコード取得
            intGrdFindRowIndex = srhSerialNo(intSerialNo, True)
            If intGrdFindRowIndex < 0 Then
                dr = datMtiCare.NewRow
                intSerialNo = intSerialNo + 1
            Else
                '新規レコードを使用
                grdRow = dgv001MEN060F010.Rows(intGrdFindRowIndex)
                grdDataRowView = DirectCast(grdRow.DataBoundItem, DataRowView)
                dr = grdDataRowView.Row
                If dr("AddCol4NewRow").ToString <> "9" Then
                    intGrdFindRowIndex = -1
                    dr = datMtiCare.NewRow
                    intSerialNo = intSerialNo + 1
                Else
                    dr.BeginEdit()
                End If
            End If

            dr("CARE_SERIAL_NO") = intSerialNo         '処置_連番 
            dr("PATIENT_NO") = PatientNo                      '患者_ID
            dr("HSP_HISTORY_NO") = HspHistoryNo                 '入院番号
            dr("CH_NO") = ChNo                                 '記載番号
            dr("NEW_REG_DT") = Now()                         '新規登録日
            dr("LASTUPD_DT") = Now()                         '最終更新日
            dr("LASTUPDUSER_CD") = clsSysMst.getLoginId()     '最終更新者
            dr("CARE_DIV") = aOneRec.CARE_DIV                          '処置区分
            dr("CARE_DIV_NM") = aOneRec.CARE_DIV_NM                    '処置区分_名称
            dr("CARE_DIV_RNM") = aOneRec.CARE_DIV_RNM                  '処置区分_略名称
            dr("CARE_DIV_FIXED_CD") = aOneRec.CARE_DIV_FIXED_CD        '処置区分_固定コード
            If aOneRec.CARE_DIV_DSPORDER.HasValue Then                  '処置区分_表示順序
                dr("CARE_DIV_DSPORDER") = aOneRec.CARE_DIV_DSPORDER.Value
            End If
            dr("ICD9CM_CD") = aOneRec.ICD9CM_CD                        'ＩＣＤ９ＣＭコード
            dr("CARE_NM") = aOneRec.CARE_NM                            '処置名称
            dr("SCORE_CD") = aOneRec.SCORE_CD                          '点数表コード
            dr("ASST_DIV") = aOneRec.ASST_DIV                          '処置補助区分
            dr("REMARKS1") = aOneRec.REMARKS1                          '備考１
            If aOneRec.REMARKS2.HasValue Then                           '備考２
                dr("REMARKS2") = aOneRec.REMARKS2.Value
            End If
            dr("L_GRP_CD") = aOneRec.L_GRP_CD                          '大分類グループコード
            dr("M_GRP_CD") = aOneRec.M_GRP_CD                          '中分類グループコード
            dr("DIGS3_GRP_CD") = aOneRec.DIGS3_GRP_CD                  '３桁グループコード
            dr("HSP_OPE_CD") = aOneRec.HSP_OPE_CD                      '院内処置コード
            dr("MNG_DIV") = aOneRec.MNG_DIV                            '管理区分
            dr("MNG_NO") = aOneRec.MNG_NO                                '管理番号

            aAddSeq = aAddSeq + 1
            dr("AddCol4NewRow") = "1"  'グリッドで表示制御するための目印用
            dr("AddCol4RowSeq") = aAddSeq   'グリッドで表示制御するための目印用

            If intGrdFindRowIndex < 0 Then
                datMtiCare.Rows.Add(dr)
            Else
                dr.EndEdit()
            End If

            cliMENCOMMON.dspUpDownButtonFace(dgv001MEN060F010, Me)

            pNowSerialNo = intSerialNo

            'グリッドの行を確定して明細表示
            srhSerialNo(pNowSerialNo)

        Catch ex As Exception
            Throw
        Finally
            grdRow = Nothing
            grdDataRowView = Nothing
            dr = Nothing
            intSerialNo = Nothing
            intGrdFindRowIndex = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' グリッド検索カレント設定
    ''' </summary>
    ''' <param name="aSerialNo">処置－連番</param>
    ''' <param name="aMvFlg">カーソル移動フラグ</param>
    ''' <returns>検索行インデックス(-1:検索失敗)</returns>
    ''' <remarks></remarks>
    Private Function srhSerialNo(aSerialNo As Integer, Optional ByVal aMvFlg As Boolean = False, Optional ByVal aDisplayScroll As Boolean = True) As Integer
        ' Scans grid rows in display order for the first whose c01001 cell equals aSerialNo, and
        ' returns its index, or -1 when none matches (including an empty grid). With aMvFlg False
        ' the row and its cell 1 are also selected, and with aDisplayScroll True the row is
        ' scrolled to the top. With aMvFlg True nothing changes on screen; callers use that form
        ' to get the index of the row to commit.
        log(clsSysMst.logLevel.DEBUG, "srhSerialNo", "連番を探しカレントにする Start")

        Dim srhFlg As Integer = -1  '検索フラグ(Integer型）-1:検索失敗  0<=:検索成功
        Dim idx As Integer = 0      'インデックス

        Try
            For idx = 0 To dgv001MEN060F010.Rows.Count - 1
                If dgv001MEN060F010.Rows(idx).Cells(CONST_C01001MEN060F010).Value = aSerialNo Then
                    If aMvFlg = False Then
                        '登録項目の選択
                        dgv001MEN060F010.Rows(idx).Selected = True
                        'アクティブセル設定
                        dgv001MEN060F010.Rows(idx).Cells(1).Selected = True
                        If aDisplayScroll Then
                            '先頭表示行の設定
                            dgv001MEN060F010.FirstDisplayedScrollingRowIndex = idx
                        End If
                        '再表示
                        dgv001MEN060F010.Refresh()
                    End If
                    '検索成功
                    srhFlg = idx
                    Exit For
                End If
            Next
        Catch ex As Exception
            Throw
        Finally
            idx = 0
        End Try

        '検索成否戻り
        Return srhFlg
    End Function

    ''' <summary>
    ''' 修正表示処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub dspDataRow()
        ' Copies the grid's current row into the detail controls and makes its serial
        ' pNowSerialNo, so later commits go to that row. A null CurrentRow leaves the controls as
        ' they are. An empty CARE_DT shows as DateTime.MinValue. The ICD9CM combo is set with
        ' pIcd9CmChFlg raised so the stored group codes, name and score are not replaced by a
        ' master lookup; Finally lowers the flag even on error.
        log(clsSysMst.logLevel.DEBUG, "dspDataRow", "修正表示処理 Start")

        Dim grdRow As DataGridViewRow = Nothing
        Dim grdDataRowView As DataRowView = Nothing
        Dim dr As DataRow = Nothing

        Try
            'アクティブ行の取得
            grdRow = dgv001MEN060F010.CurrentRow

            '-------------------------------------------------
            ' グリッドの行確定
            '-------------------------------------------------
            If grdRow Is Nothing Then Return

            'レコードの格納
            grdDataRowView = DirectCast(grdRow.DataBoundItem, DataRowView)
            dr = grdDataRowView.Row

            'カレント強制変更時の訂正用フラグ設定(ＩＣＤ９ＣＭコンボボックス_変更時処理)
            pNowSerialNo = CInt(dr("CARE_SERIAL_NO"))

            '各コントロールへの表示処理
            txt007MEN060F010.Text = dr("CARE_NM").ToString()                 '処置名称
            If IsDBNull(dr("CARE_DT")) Then                                  '実施日
                dte012MEN060F010.DateValue = DateTime.MinValue
            Else
                dte012MEN060F010.DateValue = CType(dr("CARE_DT"), Date)
            End If

            cliCom.setComboValue(cmb014MEN060F010, dr("ASST_DIV").ToString())  '処置補助区分
            txt010MEN060F010.Text = dr("SCORE_CD").ToString()                  '点数表コード
            txt017MEN060F010.Text = dr("REMARKS1").ToString()                  '備考１
            num019MEN060F010.Text = dr("REMARKS2").ToString()                  '備考２

            '※ICD9CM検索画面にてコード選択された直後はICD9CMコードのみセットしcmb006MEN060F010_SelectedIndexChangedを呼ばず
            'setBunruiCodeをコールする
            pIcd9CmChFlg = True
            cliCom.setManyValueComboValue(cmb006MEN060F010, dr("ICD9CM_CD").ToString(), dr("MNG_DIV").ToString(), dr("MNG_NO").ToString())

            cliCom.setComboValue(cmb003MEN060F010, dr("CARE_DIV").ToString())  '処置区分

            'コードラベル出力
            lbl021MEN060F010.Text = dr("L_GRP_CD").ToString()                    '大分類グループコード
            lbl023MEN060F010.Text = dr("M_GRP_CD").ToString()                    '中分類グループコード
            lbl025MEN060F010.Text = dr("DIGS3_GRP_CD").ToString()                '３桁グループコード
            lbl027MEN060F010.Text = dr("HSP_OPE_CD").ToString()                  '院内内処置コード
            lbl029MEN060F010.Text = dr("MNG_DIV").ToString()                  '管理区分
            lbl030MEN060F010.Text = dr("MNG_NO").ToString()                   '管理番号

            '最終更新日
            lbl032MEN060F010.Text = cliMENCOMMON.getDateFormat(dr("LASTUPD_DT"))
            'データ取込日
            lbl034MEN060F010.Text = cliMENCOMMON.getDateFormat(dr("DATA_CAPTURE_DT"))
            '新規登録日
            lbl036MEN060F010.Text = cliMENCOMMON.getDateFormat(dr("NEW_REG_DT"))

            '登録モード時のみ
            If ExeMode = Enum_ExeMode.eEntry Then
                ' In entry mode, an empty treatment division gets the default from
                ' selcmbKbn_DefIndex. For a placeholder row, that default is remembered in
                ' pFirstSelectValue so chkDataRow can tell an untouched placeholder from a real
                ' entry. Other rows reset pFirstSelectValue to empty.
                cliMENCOMMON.dspUpDownButtonFace(dgv001MEN060F010, Me)

                Call selcmbKbn_DefIndex()
                If dr("AddCol4NewRow").ToString = "9" Then
                    pFirstSelectValue = cmb003MEN060F010.Text
                Else
                    pFirstSelectValue = String.Empty
                End If
            End If

        Catch ex As Exception
            Throw
        Finally
            pIcd9CmChFlg = False            'フラグオフ
            grdRow = Nothing
            grdDataRowView = Nothing
            dr = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' グリッドの行上下インデックスの処置
    ''' </summary>
    ''' <param name="aUpFlg"> True:上へ　False:下へ</param>
    ''' <remarks></remarks>
    Private Sub GrdRowUpDownIndex(aUpFlg As Boolean)
        ' Moves the detail area one row up or down. It commits the current row first and stays put
        ' if that fails, then selects the neighbour and shows it. Example: row 4 with aUpFlg True
        ' targets row 3. From row 0 the target -1 is out of range, so the selection stays and
        ' dspDataRow shows the current row again. The target index is taken before the commit,
        ' whose sort may renumber serials.
        log(clsSysMst.logLevel.DEBUG, "GrdRowUpDownIndex", "グリッド上下移動処理 クリック Start")

        'SerialNoを設定
        Dim intCntRowIndex As Integer      '現在行インデックス（グリット）
        Dim intNoRowIndex As Integer       '移動先行インデックス（グリット）

        Try
            '現在のインデックスを取得
            intCntRowIndex = srhSerialNo(pNowSerialNo, True)

            '移動先のインデックスを取得
            intNoRowIndex = CInt(IIf(aUpFlg, intCntRowIndex - 1, intCntRowIndex + 1))

            'グリットの入力値を反映
            If setDataRow(intCntRowIndex, False) = False Then Return      '現在のグリット行

            '検索成功ならカレントを置く
            If intNoRowIndex >= 0 AndAlso intNoRowIndex < dgv001MEN060F010.RowCount Then
                dgv001MEN060F010.Rows(intNoRowIndex).Cells(1).Selected = True
            End If

            'グリットの行を確定して明細表示
            dspDataRow()

        Catch ex As Exception
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 修正データグリッド反映処理
    ''' </summary>
    ''' <returns>結果判別</returns>
    ''' <remarks>
    ''' </remarks>
    Private Function setDataRow(aRowIndex As Integer, Optional ByVal aFocusSelect As Boolean = True) As Boolean
        ' Commits the detail controls into the grid row at aRowIndex and reports whether the
        ' caller may move on. It returns True without writing in reference mode, on an empty grid,
        ' or when chkDataRow finds no input. It returns False for a negative index, failed control
        ' validation, or check errors, and focus then goes to the first error. Otherwise each
        ' field is written through the setDtTableField helpers; the row is committed only if any
        ' helper returned True, else the edit is cancelled. sortDatMtiCare then renumbers.
        log(clsSysMst.logLevel.DEBUG, "setDataRow", "修正データグリッド反映処理 Start")

        '現在行
        Dim grdRow As DataGridViewRow = Nothing
        Dim grdDataRowView As DataRowView = Nothing
        Dim drGrid As DataRow = Nothing

        Try
            If ExeMode <> Enum_ExeMode.eEntry Then Return True

            'データテーブル０件時は入力なしとみなす
            If dgv001MEN060F010.Rows.Count = 0 Then Return True
            ' A negative index means the row being edited was not found in the grid, so nothing
            ' can be committed and the caller must not move on.
            If aRowIndex < 0 Then Return False

            ' ValidateChildren raises the Validating and Validated events of the detail controls
            ' first, such as cmb006's lookup, so the code labels read below reflect the typed
            ' ICD9CM text.
            If Not ValidateChildren(ValidationConstraints.Enabled) Then Return False

            ' From here the function's return variable doubles as a changed flag; any helper below
            ' that returns True sets it.
            setDataRow = False

            grdRow = dgv001MEN060F010.Rows(aRowIndex)
            grdDataRowView = DirectCast(grdRow.DataBoundItem, DataRowView)
            drGrid = grdDataRowView.Row

            'チェック(エラー無し_処理続路、エラー有り_画面表示)
            Select Case chkDataRow()
                ' Cancel means nothing was entered. The row is left as is and the caller may move
                ' on; no sort takes place.
                Case MsgBoxResult.Cancel
                    Return True
                Case MsgBoxResult.No
                    If getErrCount() <> 0 Then
                        '最初のエラーコントロールへフォーカスセット
                        nextErrForm()
                    End If
                    Return False
            End Select

            '新規項目に値を設定
            With drGrid
                '共通項目設定
                .BeginEdit()
                .Item("PATIENT_NO") = PatientNo             '患者_ID
                .Item("HSP_HISTORY_NO") = HspHistoryNo        '入院番号
                .Item("CH_NO") = ChNo                        '記載番号
                '区分制御項目
                setDataRow = cliMENCOMMON.setDtTableField_BTMultiCombo(drGrid.Item("CARE_DIV"), cmb003MEN060F010)       '処置区分
                ' When the treatment division changed, its name, short name, fixed code and
                ' display order are copied from the selected combo row. With nothing selected they
                ' are cleared to DBNull. The CARE_DIV_DSPORDER sort key therefore always follows
                ' the division.
                If setDataRow = True Then
                    If cmb003MEN060F010.SelectedRowValue Is Nothing Then
                        .Item("CARE_DIV_NM") = DBNull.Value                                 '処置区分_名称
                        .Item("CARE_DIV_RNM") = DBNull.Value                                '処置区分_略名称
                        .Item("CARE_DIV_FIXED_CD") = DBNull.Value                           '処置区分_固定コード
                        .Item("CARE_DIV_DSPORDER") = DBNull.Value                           '処置区分_表示順序
                    Else
                        .Item("CARE_DIV_NM") = cmb003MEN060F010.SelectedRowValue("CARE_DIV_NM")                      '処置区分_名称
                        .Item("CARE_DIV_RNM") = cmb003MEN060F010.SelectedRowValue("CARE_DIV_RNM")                    '処置区分_略名称
                        .Item("CARE_DIV_FIXED_CD") = cmb003MEN060F010.SelectedRowValue("FIXED_CD")                   '処置区分_固定コード
                        .Item("CARE_DIV_DSPORDER") = cmb003MEN060F010.SelectedRowValue("DSPORDER")                    '処置区分_表示順序
                    End If
                    setDataRow = True
                End If

                'その他項目
                If cliMENCOMMON.setDtTableField_Text(drGrid.Item("ICD9CM_CD"), cmb006MEN060F010.Text) = True Then setDataRow = True                                 'ＩＣＤ９ＣＭコード
                If cliMENCOMMON.setDtTableField_BTDate(drGrid.Item("CARE_DT"), dte012MEN060F010) = True Then setDataRow = True                                        '実施日
                If cliMENCOMMON.setDtTableField_Text(drGrid.Item("CARE_NM"), txt007MEN060F010.Text) = True Then setDataRow = True                                      '処置名称
                If cliMENCOMMON.setDtTableField_Text(drGrid.Item("SCORE_CD"), txt010MEN060F010.Text) = True Then setDataRow = True                                      '点数表コード
                If cliMENCOMMON.setDtTableField_BTMultiCombo(drGrid.Item("ASST_DIV"), cmb014MEN060F010) = True Then setDataRow = True                                  '処置補助区分
                If cliMENCOMMON.setDtTableField_Text(drGrid.Item("REMARKS1"), txt017MEN060F010.Text) = True Then setDataRow = True                                      '備考１
                If cliMENCOMMON.setDtTableField_BTNumber(drGrid.Item("REMARKS2"), num019MEN060F010) = True Then setDataRow = True                                       '備考２
                If cliMENCOMMON.setDtTableField_Text(drGrid.Item("L_GRP_CD"), lbl021MEN060F010.Text) = True Then setDataRow = True                                      '大分類グループコード
                If cliMENCOMMON.setDtTableField_Text(drGrid.Item("M_GRP_CD"), lbl023MEN060F010.Text) = True Then setDataRow = True                                      '中分類グループコード
                If cliMENCOMMON.setDtTableField_Text(drGrid.Item("DIGS3_GRP_CD"), lbl025MEN060F010.Text) = True Then setDataRow = True                                  '３桁グループコード
                If cliMENCOMMON.setDtTableField_Text(drGrid.Item("HSP_OPE_CD"), lbl027MEN060F010.Text) = True Then setDataRow = True                                    '院内処置コード
                If cliMENCOMMON.setDtTableField_Text(drGrid.Item("MNG_DIV"), lbl029MEN060F010.Text) = True Then setDataRow = True                                        '管理区分
                If cliMENCOMMON.setDtTableField_Text(drGrid.Item("MNG_NO"), lbl030MEN060F010.Text) = True Then setDataRow = True                                         '管理番号
                ' A changed row gets the login user and update time. NEW_REG_DT is stamped only
                ' while the row still carries marker "9". resetNewRow then clears the markers of
                ' completed rows of the same kind, so the row drops into the ordinary sort order.
                If setDataRow = True Then
                    If drGrid.Item("AddCol4NewRow").ToString = "9" Then
                        .Item("NEW_REG_DT") = Now()                         '新規登録日
                    End If
                    .Item("LASTUPDUSER_CD") = clsSysMst.getLoginId()     '最終更新者
                    .Item("LASTUPD_DT") = Now()                         '最終更新日
                    .EndEdit()                                          '入力完了
                    Call resetNewRow(drGrid("AddCol4NewRow").ToString)
                Else
                    .CancelEdit()
                End If
            End With

            '並び順の作成
            Call sortDatMtiCare(aFocusSelect)

            drGrid = Nothing
            ' Clearing pFirstSelectValue after a commit means the next chkDataRow compares the
            ' division against an empty value until dspDataRow sets it again.
            pFirstSelectValue = String.Empty
        Catch ex As Exception
            Throw
        Finally
            grdRow = Nothing
            grdDataRowView = Nothing
            drGrid = Nothing
        End Try

        Return True
    End Function

    ''' <summary>
    ''' 前回表示データの新規行クリア処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub resetNewRow(ByVal aNewRow As String)
        ' Clears AddCol4NewRow and AddCol4RowSeq on every row that carries the given marker and
        ' has both CARE_DIV and CARE_DT filled, so those rows sort among the saved rows by date
        ' and division. Example: after committing a row marked "1", every "1" row that now has a
        ' division and date loses its markers, while incomplete ones keep their place at the end.
        ' An empty marker (an already saved row) does nothing.
        log(clsSysMst.logLevel.DEBUG, "resetNewRow", "新規行クリア処理 Start")
        '現在行
        Dim grdRow As DataGridViewRow = Nothing
        Dim grdDataRowView As DataRowView = Nothing
        Dim drGrid As DataRow = Nothing
        Try
            If String.IsNullOrEmpty(aNewRow) Then Return
            Dim oDr As DataRow
            For Each iRow As DataGridViewRow In dgv001MEN060F010.Rows
                grdRow = iRow
                grdDataRowView = DirectCast(grdRow.DataBoundItem, DataRowView)
                drGrid = grdDataRowView.Row
                oDr = drGrid
                If oDr("AddCol4NewRow").ToString <> aNewRow Then Continue For
                If String.IsNullOrEmpty(oDr("CARE_DIV").ToString) Then Continue For
                If String.IsNullOrEmpty(oDr("CARE_DT").ToString) Then Continue For
                oDr.BeginEdit()
                oDr("AddCol4NewRow") = DBNull.Value
                oDr("AddCol4RowSeq") = DBNull.Value
                oDr.EndEdit()
                oDr = Nothing
            Next
        Catch ex As Exception
            Throw
        Finally
            grdRow = Nothing
            grdDataRowView = Nothing
            drGrid = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <returns>Yes:エラー無し  No:エラー有り  Cancel:未入力</returns>
    ''' <remarks></remarks>
    Private Function chkDataRow() As MsgBoxResult
        ' Validates only the detail controls of the row being edited. Select Case False takes the
        ' first case whose expression is False. A treatment division that is set and differs from
        ' pFirstSelectValue, or any other non-empty field, counts as input and falls through to
        ' the checks. With no input, the division combo is cleared and Cancel returns; an example
        ' is a placeholder showing only its default division. Any non-zero entry in chkCareInfo's
        ' result list gives No.
        log(clsSysMst.logLevel.DEBUG, "chkDataRow", "入力チェック Start")

        Dim hozFlg As MsgBoxResult = MsgBoxResult.Yes       '保留フラグ
        Dim arBetween As ArrayList
        Dim errItem As Object = Nothing
        Dim chkAl As ArrayList

        Dim chkItem As datCareInfo
        Try
            '入力有無の判定
            Select Case False
                Case String.IsNullOrEmpty(cmb003MEN060F010.Text) OrElse cmb003MEN060F010.Text = pFirstSelectValue
                Case String.IsNullOrEmpty(cmb006MEN060F010.Text), _
                     String.IsNullOrEmpty(txt010MEN060F010.Text), _
                     String.IsNullOrEmpty(txt007MEN060F010.Text), _
                     String.IsNullOrEmpty(dte012MEN060F010.Text), _
                     String.IsNullOrEmpty(cmb014MEN060F010.Text), _
                     String.IsNullOrEmpty(txt017MEN060F010.Text), _
                     String.IsNullOrEmpty(num019MEN060F010.Text)
                Case Else
                    'NoDBの場合は処置区分をクリア
                    cliCom.setComboValue(cmb003MEN060F010, Nothing)

                    Return MsgBoxResult.Cancel
            End Select

            chkItem = New datCareInfo
            chkItem.PATIENT_NO = PatientNo
            chkItem.HSP_HISTORY_NO = HspHistoryNo
            chkItem.CH_NO = ChNo
            chkItem.CARE_SERIAL_NO = pNowSerialNo
            chkItem.CARE_DIV = cmb003MEN060F010.Text                               '処置区分
            chkItem.CARE_DIV_NM = lbl004MEN060F010.Text                            '処置区分_名称
            chkItem.ICD9CM_CD = cmb006MEN060F010.Text                  'ＩＣＤ９ＣＭコード
            chkItem.CARE_NM = txt007MEN060F010.Text                                '処置名称
            chkItem.SCORE_CD = txt010MEN060F010.Text                               '点数表コード
            ' Empty date and number fields leave the matching property unset. Non-empty text is
            ' converted with CType, so text that is not a date or number raises an exception to
            ' the caller.
            If Not String.IsNullOrEmpty(dte012MEN060F010.Text) Then
                chkItem.CARE_DT = CType(dte012MEN060F010.Text, DateTime)            '実施日
            End If
            chkItem.ASST_DIV = cmb014MEN060F010.Text                               '処置補助区分
            chkItem.REMARKS1 = txt017MEN060F010.Text                               '備考１
            If Not String.IsNullOrEmpty(num019MEN060F010.Text) Then
                chkItem.REMARKS2 = CType(num019MEN060F010.Text, Double)            '備考２
            End If
            chkItem.L_GRP_CD = lbl021MEN060F010.Text                               '大分類グループコード
            chkItem.M_GRP_CD = lbl023MEN060F010.Text                               '中分類グループコード
            chkItem.DIGS3_GRP_CD = lbl025MEN060F010.Text                           '３桁グループコード
            chkItem.MNG_DIV = lbl029MEN060F010.Text                               '管理区分
            If Not String.IsNullOrEmpty(lbl030MEN060F010.Text) Then
                chkItem.MNG_NO = CType(lbl030MEN060F010.Text, Integer)              '管理番号
            End If
            ' DateTime.MinValue marks an unset chart or hospitalization date; only dates that are
            ' set are passed on to chkCareInfo.
            If Not ChRec.START_DT.Equals(DateTime.MinValue) Then
                chkItem.START_DT = ChRec.START_DT                                 '記載開始日
            End If
            If Not ChRec.END_DT.Equals(DateTime.MinValue) Then
                chkItem.CH_END_DT = ChRec.END_DT                                   '記載終了日
            End If
            If Not HspRec.HSP_DT.Equals(DateTime.MinValue) Then
                chkItem.HSP_DT = HspRec.HSP_DT                                    '入院日
            End If
            If Not HspRec.OUT_HSP_DT.Equals(DateTime.MinValue) Then
                chkItem.OUT_HSP_DT = HspRec.OUT_HSP_DT                             '退院日
            End If

            chkAl = New ArrayList
            chkAl.Add(chkItem)
            'チェック
            arBetween = cliMEN010F060.chkCareInfo(chkAl, Me, 0, Nothing)

            For Each errItem In arBetween
                ' A Nothing entry counts as 0, that is, as no error.
                If IIf(errItem Is Nothing, 0, errItem) <> 0 Then
                    hozFlg = MsgBoxResult.No
                End If
            Next
        Catch ex As Exception
            Throw
        Finally
            chkItem = Nothing
            chkAl = Nothing
            arBetween = Nothing
            errItem = Nothing
        End Try

        Return hozFlg
    End Function

    ''' <summary>
    ''' 全入力チェック
    ''' </summary>
    ''' <returns>OK:True  NG:False</returns>
    ''' <remarks></remarks>
    Private Function chkDataRowAll() As Boolean
        ' Checks all rows at once before saving. Deleted rows and placeholders are skipped, and
        ' each remaining row becomes a datCareInfo, with dates and numbers that do not parse left
        ' unset. All items go to chkCareInfo in one call, and any non-zero result means failure.
        ' With no rows to check it returns True.
        log(clsSysMst.logLevel.DEBUG, "chkDataRowAll", "全入力チェック Start")

        Dim Chk As Boolean = True
        Dim arBetween As ArrayList
        Dim errItem As Object = Nothing
        Dim chkItem As datCareInfo = Nothing
        Dim dr As DataRow = Nothing
        Dim chkAl As ArrayList
        Try
            chkAl = New ArrayList

            For Each dr In datMtiCare.Rows
                ' Rows marked Deleted by FuncDeleteProc stay in the table until the save, and
                ' reading their column values would throw, so they must be skipped first.
                If dr.RowState = DataRowState.Deleted Then Continue For
                If dr("AddCol4NewRow").ToString = "9" Then Continue For

                chkItem = New datCareInfo
                With chkItem
                    .PATIENT_NO = CStr(dr("PATIENT_NO"))
                    .HSP_HISTORY_NO = CInt(dr("HSP_HISTORY_NO"))
                    .CH_NO = CInt(dr("CH_NO"))
                    .CARE_SERIAL_NO = CInt(dr("CARE_SERIAL_NO"))
                    .CARE_DIV = dr("CARE_DIV").ToString()
                    .CARE_DIV_NM = dr("CARE_DIV_NM").ToString()
                    .ICD9CM_CD = dr("ICD9CM_CD").ToString()
                    .CARE_NM = dr("CARE_NM").ToString()                  '処置名称
                    .SCORE_CD = dr("SCORE_CD").ToString()               '点数表コード
                    If IsDate(dr("CARE_DT")) Then
                        .CARE_DT = CDate(dr("CARE_DT"))                         '実施日
                    End If
                    .ASST_DIV = dr("ASST_DIV").ToString()               '処置補助区分
                    .REMARKS1 = dr("REMARKS1").ToString()               '備考１
                    If IsNumeric(dr("REMARKS2")) Then
                        .REMARKS2 = CDbl(dr("REMARKS2"))                    '備考２
                    End If
                    .L_GRP_CD = dr("L_GRP_CD").ToString()                '大分類グループコード
                    .M_GRP_CD = dr("M_GRP_CD").ToString()                '中分類グループコード
                    .DIGS3_GRP_CD = dr("DIGS3_GRP_CD").ToString()        '３桁グループコード
                    .HSP_OPE_CD = dr("HSP_OPE_CD").ToString()            '院内処置コード
                    .MNG_DIV = dr("MNG_DIV").ToString()                  '管理区分
                    If IsNumeric(dr("MNG_NO")) Then
                        .MNG_NO = CInt(dr("MNG_NO"))                     '管理番号
                    End If
                    If Not ChRec.START_DT.Equals(DateTime.MinValue) Then
                        .START_DT = ChRec.START_DT                       '記載開始日
                    End If
                    If Not ChRec.END_DT.Equals(DateTime.MinValue) Then
                        .CH_END_DT = ChRec.END_DT                        '記載終了日
                    End If
                    If Not HspRec.HSP_DT.Equals(DateTime.MinValue) Then
                        .HSP_DT = HspRec.HSP_DT                          '入院日
                    End If
                    If Not HspRec.OUT_HSP_DT.Equals(DateTime.MinValue) Then
                        .OUT_HSP_DT = HspRec.OUT_HSP_DT                  '退院日
                    End If
                End With
                chkAl.Add(chkItem)
            Next

            If chkAl.Count > 0 Then

                'チェック
                arBetween = cliMEN010F060.chkCareInfo(chkAl, Me, 0, Nothing)

                For Each errItem In arBetween
                    If IIf(errItem Is Nothing, 0, errItem) <> 0 Then
                        Chk = False
                    End If
                Next
            End If
        Catch ex As Exception
            Throw
        Finally
            dr = Nothing
            chkItem = Nothing
            chkAl = Nothing
            arBetween = Nothing
            errItem = Nothing
        End Try

        Return Chk
    End Function

    ''' <summary>
    ''' グリッド上下入替え
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub chgUpDownGrid(aRowIndex1 As Integer, aRowIndex2 As Integer)
        ' Swaps the CARE_SERIAL_NO values of two grid rows and sorts the view by serial alone,
        ' which exchanges their positions. Example: moving up from index 3 (serial 4) to index 2
        ' (serial 3), the current row takes serial 3 and the other takes 4. After the sort, the
        ' current row sits at index 2 and stays selected. The next sortDatMtiCare with a non-empty
        ' pGridSortString puts the configured keys first again.
        log(clsSysMst.logLevel.DEBUG, "chgUpDownGrid", "グリッド上下入替え処理 クリック Start")

        Dim grdRow1 As DataGridViewRow = Nothing      '更新先行
        Dim grdRow2 As DataGridViewRow = Nothing      '更新元行
        Dim grdDataRowView1 As DataRowView = Nothing
        Dim grdDataRowView2 As DataRowView = Nothing
        Dim dr1 As DataRow = Nothing
        Dim dr2 As DataRow = Nothing
        Dim dv As DataView = Nothing

        Try
            'ソートアイコン昇順表示
            dgv001MEN060F010.Columns(CONST_C01001MEN060F010).HeaderCell.SortGlyphDirection = SortOrder.Ascending

            '更新元、更新先行を取得
            grdRow1 = dgv001MEN060F010.Rows(aRowIndex1)
            grdRow2 = dgv001MEN060F010.Rows(aRowIndex2)

            'レコードの格納
            grdDataRowView1 = DirectCast(grdRow1.DataBoundItem, DataRowView)
            grdDataRowView2 = DirectCast(grdRow2.DataBoundItem, DataRowView)
            dr1 = grdDataRowView1.Row
            dr2 = grdDataRowView2.Row

            'SerialNo取得
            Dim nowSerailNo As Integer = CInt(dgv001MEN060F010.Rows(aRowIndex1).Cells(CONST_C01001MEN060F010).Value)
            Dim aftSerialNo As Integer = CInt(dgv001MEN060F010.Rows(aRowIndex2).Cells(CONST_C01001MEN060F010).Value)

            dr1.BeginEdit()
            dr2.BeginEdit()

            'SerialNo入替え
            dr1("CARE_SERIAL_NO") = aftSerialNo
            dr2("CARE_SERIAL_NO") = nowSerailNo

            '編集確定
            dr1.EndEdit()
            dr2.EndEdit()

            'Sort
            dv = datMtiCare.DefaultView
            dv.Sort = "CARE_SERIAL_NO"
            dgv001MEN060F010.Columns(CONST_C01001MEN060F010).HeaderCell.SortGlyphDirection = SortOrder.Ascending

            '検索成功ならカレントを置く
            srhSerialNo(aftSerialNo)
            pNowSerialNo = aftSerialNo

            cliMENCOMMON.dspUpDownButtonFace(dgv001MEN060F010, Me)

        Catch ex As Exception
            Throw
        Finally
            grdRow1 = Nothing
            grdRow2 = Nothing
            grdDataRowView1 = Nothing
            grdDataRowView2 = Nothing
            dr1 = Nothing
            dr2 = Nothing
            dv = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 治療処置区分ディフォルト選択処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub selcmbKbn_DefIndex()
        ' Fills the treatment division combo with its default only while the combo is empty, so a
        ' division already chosen is never replaced. The default comes from selectCodeKbnDefIndex
        ' on the combo's own table.
        log(clsSysMst.logLevel.DEBUG, "selcmbKbn_DefIndex", "治療処置区分ディフォルト選択処理 Start")

        '作業用変数
        Dim stCareDivCd As String = String.Empty                                '処置区分
        Dim stCareDivNm As String = String.Empty                                '処置区分_名称
        Dim stCareDivRnm As String = String.Empty                               '処置区分_略名称
        Dim stCareDivFixedCd As String = String.Empty                           '処置区分_固定コード
        Dim intCareDivDspOrder As Integer? = Nothing                            '処置区分_表示順序

        Try
            '------------------------------------
            '治療処置区分
            '------------------------------------
            '治療処置区分選択処理
            If String.IsNullOrEmpty(cmb003MEN060F010.Text) Then
                cliMENCOMMON.selectCodeKbnDefIndex(CType(cmb003MEN060F010.DataSource, DataTable), 1, _
                                               stCareDivCd, stCareDivRnm, stCareDivNm, stCareDivFixedCd, intCareDivDspOrder, clsMENCOMMON.Enum_ScrKind.eCare)
                cliCom.setComboValue(cmb003MEN060F010, stCareDivCd)
            End If

        Catch ex As Exception
            Throw
        Finally
            stCareDivCd = Nothing
            stCareDivNm = Nothing
            intCareDivDspOrder = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 分類コードセット処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setBunruiCode()
        ' Fills the group, management and in-house code labels from the ICD9CM combo, and the name
        ' and score boxes subject to the overwrite modes. There are three cases. A selected list
        ' row supplies everything. Empty text clears everything. Other text is looked up in the
        ' treatment master by ICD9CM code and the first record is used; with no record, the codes
        ' are cleared and the group codes are derived from the text itself. The method is skipped
        ' while no row is shown or pIcd9CmChFlg is raised.
        log(clsSysMst.logLevel.DEBUG, "setBunruiCode", "分類コードセット処理 Start")

        Dim arSameDa As ArrayList = Nothing
        Dim dr As DataRow = Nothing
        Dim oneRec As XSP.datMTM_OPE_NM_OneRec = Nothing
        Try
            '連番 = 0の場合未選択時の混乱を避けるため処理を避ける
            If pNowSerialNo = 0 Then Return

            'コンボから変更された場合はAfter, IF文にてWhere
            If pIcd9CmChFlg Then Return

            dr = cmb006MEN060F010.SelectedRowValue
            Select Case True
                Case Not dr Is Nothing
                    With dr
                        lbl021MEN060F010.Text = .Item("L_GRP_CD").ToString()       '大分類グループコード
                        lbl023MEN060F010.Text = .Item("M_GRP_CD").ToString()       '中分類グループコード
                        lbl025MEN060F010.Text = .Item("DIGS3_GRP_CD").ToString()   '３桁グループコード
                        lbl029MEN060F010.Text = .Item("MNG_DIV").ToString()    '管理区分
                        lbl030MEN060F010.Text = .Item("MNG_NO").ToString()   '管理番号
                        lbl027MEN060F010.Text = .Item("HSP_OPE_CD").ToString()     '院内処置コード

                        ' The overwrite rule used throughout: the name box (mode in cmb022) and
                        ' the score box (mode in cmb024) are replaced when their mode is
                        ' Complementary or when the box is empty. In any other mode, a non-empty
                        ' box keeps what the user typed.
                        If cmb022MEN000F040.SelectedValue <> clsConst.Enum_OverWrite.Complementary AndAlso _
                            Not String.IsNullOrEmpty(txt007MEN060F010.Text) Then
                        Else
                            txt007MEN060F010.Text = .Item("OPE_KANJI").ToString()        '名称
                        End If
                        If cmb024MEN000F040.SelectedValue <> clsConst.Enum_OverWrite.Complementary AndAlso _
                            Not String.IsNullOrEmpty(txt010MEN060F010.Text) Then
                        Else
                            txt010MEN060F010.Text = .Item("K_CD").ToString()      '点数
                        End If
                    End With
                Case String.IsNullOrEmpty(cmb006MEN060F010.Text)
                    lbl021MEN060F010.Text = Nothing
                    lbl023MEN060F010.Text = Nothing
                    lbl025MEN060F010.Text = Nothing
                    lbl029MEN060F010.Text = Nothing
                    lbl030MEN060F010.Text = Nothing
                    lbl027MEN060F010.Text = Nothing

                    If cmb022MEN000F040.SelectedValue <> clsConst.Enum_OverWrite.Complementary AndAlso _
                       Not String.IsNullOrEmpty(txt007MEN060F010.Text) Then
                    Else
                        txt007MEN060F010.Text = Nothing       '名称
                    End If
                    If cmb024MEN000F040.SelectedValue <> clsConst.Enum_OverWrite.Complementary AndAlso _
                       Not String.IsNullOrEmpty(txt010MEN060F010.Text) Then
                    Else
                        txt010MEN060F010.Text = Nothing        '点数
                    End If
                Case Else '選択時は一意にならない場合がある対策の意味
                    '処置ﾏｽﾀ_大項目より選択されたICD9CMコードに紐付く分類コードを取得する（分類コードは一意のはず）
                    Using cliGetMtmOpeNm As New XSP.clsMTM_OPE_NM
                        arSameDa = cliGetMtmOpeNm.getMTM_OPE_NM_SAME_ICD9CM_CD(cmb006MEN060F010.Text)
                    End Using

                    Select Case True
                        Case Not arSameDa Is Nothing       'データ有り

                            'グループコードタイトル更新
                            oneRec = CType(arSameDa(0), XSP.datMTM_OPE_NM_OneRec)

                            With oneRec
                                lbl021MEN060F010.Text = .L_GRP_CD       '大分類グループコード
                                lbl023MEN060F010.Text = .M_GRP_CD       '中分類グループコード
                                lbl025MEN060F010.Text = .DIGS3_GRP_CD   '３桁グループコード
                                lbl029MEN060F010.Text = .MNG_DIV    '管理区分
                                lbl030MEN060F010.Text = CStr(.MNG_NO)   '管理番号
                                lbl027MEN060F010.Text = .HSP_OPE_CD     '院内処置コード

                                If cmb022MEN000F040.SelectedValue <> clsConst.Enum_OverWrite.Complementary AndAlso _
                                    Not String.IsNullOrEmpty(txt007MEN060F010.Text) Then
                                Else
                                    txt007MEN060F010.Text = .OPE_KANJI        '名称
                                End If
                                If cmb024MEN000F040.SelectedValue <> clsConst.Enum_OverWrite.Complementary AndAlso _
                                    Not String.IsNullOrEmpty(txt010MEN060F010.Text) Then
                                Else
                                    txt010MEN060F010.Text = .K_CD      '点数
                                End If
                            End With
                        Case Else       'データ無し

                            lbl029MEN060F010.Text = Nothing
                            lbl030MEN060F010.Text = Nothing
                            lbl027MEN060F010.Text = Nothing

                            If cmb022MEN000F040.SelectedValue <> clsConst.Enum_OverWrite.Complementary AndAlso _
                               Not String.IsNullOrEmpty(txt007MEN060F010.Text) Then
                            Else
                                txt007MEN060F010.Text = Nothing       '名称
                            End If
                            If cmb024MEN000F040.SelectedValue <> clsConst.Enum_OverWrite.Complementary AndAlso _
                               Not String.IsNullOrEmpty(txt010MEN060F010.Text) Then
                            Else
                                txt010MEN060F010.Text = Nothing        '点数
                            End If

                            '文字列から分類コード群取得し、各コントロールに割り振る
                            cliMENCOMMON.getICD9CMToBunruCode(cmb006MEN060F010.Text, lbl021MEN060F010.Text, _
                                                              lbl023MEN060F010.Text, lbl025MEN060F010.Text)
                    End Select
            End Select
            ' pNowICD9CM_Text is set to the text the labels were last derived from.
            pNowICD9CM_Text = cmb006MEN060F010.Text

        Catch ex As Exception
            Throw
        Finally
            dr = Nothing
            arSameDa = Nothing
            oneRec = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 分類コードセット処理_ICD9CM機能入力時
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setBunruiCode2()
        ' Works like setBunruiCode without the selected-row case. The Validated handler calls it
        ' when the typed ICD9CM text matches no list item, so it either clears everything on empty
        ' text or looks the code up in the master.
        log(clsSysMst.logLevel.DEBUG, "setBunruiCode2", "分類コードセット処理 Start")

        Dim arSameDa As ArrayList = Nothing
        Dim oneRec As XSP.datMTM_OPE_NM_OneRec = Nothing
        Try
            '連番 = 0の場合未選択時の混乱を避けるため処理を避ける
            If pNowSerialNo = 0 Then Return

            'コンボから変更された場合はAfter, IF文にてWhere
            If pIcd9CmChFlg Then Return

            Select Case True

                Case String.IsNullOrEmpty(cmb006MEN060F010.Text)
                    lbl021MEN060F010.Text = Nothing
                    lbl023MEN060F010.Text = Nothing
                    lbl025MEN060F010.Text = Nothing
                    lbl029MEN060F010.Text = Nothing
                    lbl030MEN060F010.Text = Nothing
                    lbl027MEN060F010.Text = Nothing

                    If cmb022MEN000F040.SelectedValue <> clsConst.Enum_OverWrite.Complementary AndAlso _
                       Not String.IsNullOrEmpty(txt007MEN060F010.Text) Then
                    Else
                        txt007MEN060F010.Text = Nothing       '名称
                    End If
                    If cmb024MEN000F040.SelectedValue <> clsConst.Enum_OverWrite.Complementary AndAlso _
                       Not String.IsNullOrEmpty(txt010MEN060F010.Text) Then
                    Else
                        txt010MEN060F010.Text = Nothing        '点数
                    End If
                Case Else '選択時は一意にならない場合がある対策の意味
                    '処置ﾏｽﾀ_大項目より選択されたICD9CMコードに紐付く分類コードを取得する（分類コードは一意のはず）
                    Using cliGetMtmOpeNm As New XSP.clsMTM_OPE_NM
                        arSameDa = cliGetMtmOpeNm.getMTM_OPE_NM_SAME_ICD9CM_CD(cmb006MEN060F010.Text)
                    End Using

                    Select Case True
                        Case Not arSameDa Is Nothing       'データ有り

                            'グループコードタイトル更新
                            oneRec = CType(arSameDa(0), XSP.datMTM_OPE_NM_OneRec)

                            With oneRec
                                lbl021MEN060F010.Text = .L_GRP_CD       '大分類グループコード
                                lbl023MEN060F010.Text = .M_GRP_CD       '中分類グループコード
                                lbl025MEN060F010.Text = .DIGS3_GRP_CD   '３桁グループコード
                                lbl029MEN060F010.Text = .MNG_DIV    '管理区分
                                lbl030MEN060F010.Text = CStr(.MNG_NO)   '管理番号
                                lbl027MEN060F010.Text = .HSP_OPE_CD     '院内処置コード

                                If cmb022MEN000F040.SelectedValue <> clsConst.Enum_OverWrite.Complementary AndAlso _
                                    Not String.IsNullOrEmpty(txt007MEN060F010.Text) Then
                                Else
                                    txt007MEN060F010.Text = .OPE_KANJI        '名称
                                End If
                                If cmb024MEN000F040.SelectedValue <> clsConst.Enum_OverWrite.Complementary AndAlso _
                                    Not String.IsNullOrEmpty(txt010MEN060F010.Text) Then
                                Else
                                    txt010MEN060F010.Text = .K_CD      '点数
                                End If
                            End With
                        Case Else       'データ無し

                            lbl029MEN060F010.Text = Nothing
                            lbl030MEN060F010.Text = Nothing
                            lbl027MEN060F010.Text = Nothing

                            If cmb022MEN000F040.SelectedValue <> clsConst.Enum_OverWrite.Complementary AndAlso _
                               Not String.IsNullOrEmpty(txt007MEN060F010.Text) Then
                            Else
                                txt007MEN060F010.Text = Nothing       '名称
                            End If
                            If cmb024MEN000F040.SelectedValue <> clsConst.Enum_OverWrite.Complementary AndAlso _
                               Not String.IsNullOrEmpty(txt010MEN060F010.Text) Then
                            Else
                                txt010MEN060F010.Text = Nothing        '点数
                            End If

                            '文字列から分類コード群取得し、各コントロールに割り振る
                            cliMENCOMMON.getICD9CMToBunruCode(cmb006MEN060F010.Text, lbl021MEN060F010.Text, _
                                                              lbl023MEN060F010.Text, lbl025MEN060F010.Text)
                    End Select
            End Select
            pNowICD9CM_Text = cmb006MEN060F010.Text

        Catch ex As Exception
            Throw
        Finally
            arSameDa = Nothing
            oneRec = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 処置ＩＣＤ９ＣＭコンボのデータセット
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setICD9CMComboDataSource()
        ' Rebuilds the ICD9CM combo's list from the database, then reselects the code with the
        ' same management division and number taken from the labels. pIcd9CmChFlg stays raised
        ' throughout, so neither the refill nor the reselection triggers setBunruiCode.
        log(clsSysMst.logLevel.DEBUG, "setICD9CMComboDataSource", "ICD9CMのコンボボックスデータセット処理 Start")

        Dim stICD9CM_CD As String = String.Empty
        Dim stMNG_DIV As String = String.Empty
        Dim iMNG_NO As String = String.Empty

        Try
            pIcd9CmChFlg = True

            stICD9CM_CD = cmb006MEN060F010.Text
            stMNG_DIV = lbl029MEN060F010.Text
            iMNG_NO = lbl030MEN060F010.Text
            '医科項目ICD9CMセット処理
            Using cliDBConfig As New clsDB(clsSysMst.ctlConfigData, False)
                cliCombo.setICD9CMCombo(Me, cmb006MEN060F010, cliDBConfig)
                cmb006MEN060F010.setDropDownWidth()
            End Using
            cliCom.setManyValueComboValue(cmb006MEN060F010, stICD9CM_CD, stMNG_DIV, iMNG_NO)

        Catch ex As Exception
            Throw
        Finally
            pIcd9CmChFlg = False
            stICD9CM_CD = Nothing
            stMNG_DIV = Nothing
            iMNG_NO = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' データテーブルソート処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub sortDatMtiCare(Optional ByVal aFocusSelect As Boolean = True)
        ' Applies pGridSortString to the default view; an empty string keeps the current sort. It
        ' then renumbers CARE_SERIAL_NO 1..n in view order and follows the row being edited to its
        ' new serial. Example: view order with serials 5, 2, 9 and pNowSerialNo 2 becomes 1, 2, 3,
        ' with the edited row at 2. With aFocusSelect True that row is reselected and pNowSerialNo
        ' updated; with False both are left to the caller.
        log(clsSysMst.logLevel.DEBUG, "sortDatMtiCare", "データテーブルソート処理 Start")

        Dim dv As DataView
        Dim cnt As Integer = 0
        Dim toRow As DataRow
        Dim fromRow As DataRowView
        Dim beforeSerial As Integer

        'Sort
        dv = datMtiCare.DefaultView
        beforeSerial = pNowSerialNo

        Try
            If Not String.IsNullOrEmpty(pGridSortString) Then dv.Sort = pGridSortString
            For Each fromRow In dv
                cnt += 1
                toRow = datMtiCare.Rows(datMtiCare.Rows.IndexOf(fromRow.Row))
                ' The comparison runs before this row is renumbered, so the match uses the row's
                ' old serial.
                If pNowSerialNo = toRow.Item("CARE_SERIAL_NO") Then
                    beforeSerial = cnt
                End If
                toRow.Item("CARE_SERIAL_NO") = cnt
                toRow = Nothing
            Next
            dgv001MEN060F010.Columns(CONST_C01001MEN060F010).HeaderCell.SortGlyphDirection = SortOrder.Ascending
            'アクティブにして詳細も表示
            If aFocusSelect Then
                srhSerialNo(beforeSerial)
                pNowSerialNo = beforeSerial
            End If

            cliMENCOMMON.dspUpDownButtonFace(dgv001MEN060F010, Me)
        Catch ex As Exception
            Throw
        Finally
            cnt = Nothing
            dv = Nothing
            beforeSerial = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 治療処置情報更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProcCare()
        ' Replaces all stored treatment rows of this chart. Inside one transaction it deletes
        ' them, inserts the rows in serial order, updates the chart's treatment count and runs the
        ' blood product transfer step. It commits at the end, or rolls back and rethrows on any
        ' error. Outside entry mode it writes nothing.
        log(clsSysMst.logLevel.DEBUG, "UpdProcCare", "治療処置情報更新処理 Start")

        '読込み
        Dim dr As DataRow = Nothing
        Dim dv As DataView
        Dim intCareCnt As Integer = 0      '治療処置データ数
        dv = datMtiCare.DefaultView
        Dim intCareCount As Integer = 0    '治療処置数

        Try
            '参照以外の場合に更新処理を実行
            If ExeMode <> Enum_ExeMode.eEntry Then Exit Try

            Using cliDBConfig As New clsDB(clsSysMst.ctlConfigData, False)
                Using cliMTI_CARE As New clsMTI_CARE
                    Using cliMTI_CH As New clsMTI_CH
                        'トランザクション開始
                        cliDBConfig.ctlTran(clsDB.Enum_Tran.eBegin, False)

                        ' Deleting and then inserting means rows removed on screen disappear from
                        ' the database without separate deletes, and the stored serials always run
                        ' 1..n.
                        Try
                            '処置情報テーブル削除
                            cliMTI_CARE.execDelCareCh(cliDBConfig, PatientNo, HspHistoryNo, ChNo)

                            'Sort
                            dv.Sort = "CARE_SERIAL_NO"

                            'INSERT処理
                            For Each dr In dv.ToTable().Rows
                                ' Rows lacking CARE_DIV or ICD9CM_CD, such as an untouched
                                ' placeholder, are skipped; other rows are inserted with a fresh
                                ' serial from the running count. Example: with four rows where the
                                ' second lacks ICD9CM_CD, the others are stored as serials 1, 2, 3
                                ' and the count is 3. dv.ToTable returns a copy, so the values set
                                ' below change the copy, not the grid's table.
                                Select Case dr.RowState
                                    Case DataRowState.Unchanged, DataRowState.Added, DataRowState.Modified
                                        If IsDBNull(dr("CARE_DIV")) OrElse IsDBNull(dr("ICD9CM_CD")) Then
                                            Continue For
                                        End If

                                        intCareCount += 1
                                        GoTo WriteRow
                                    Case Else

                                End Select
                                Continue For
WriteRow:
                                '患者_ID
                                dr("PATIENT_NO") = PatientNo
                                '入院番号
                                dr("HSP_HISTORY_NO") = HspHistoryNo
                                '記載番号
                                dr("CH_NO") = ChNo
                                'SerialNo
                                dr("CARE_SERIAL_NO") = intCareCount
                                '処置情報_１件挿入
                                cliMTI_CARE.execInsCareOneRec(cliDBConfig, dr)
                                '処置情報_件数カウントUP
                                intCareCnt += 1
                            Next

                            '処置件数_更新
                            cliMTI_CH.execUpdChCareCount(cliDBConfig, PatientNo, HspHistoryNo, ChNo, intCareCnt)
                            '血液製剤情報_転記処理
                            cliMENCOMMON.chkBloodTran(cliDBConfig, PatientNo, HspHistoryNo, ChNo)

                            'コミット処理
                            cliDBConfig.ctlTran(clsDB.Enum_Tran.eCommit, False)
                        Catch ex As Exception
                            'ロールバック処理
                            cliDBConfig.ctlTran(clsDB.Enum_Tran.eRollBack, False)
                            Throw
                        End Try
                    End Using
                End Using
            End Using

        Catch ex As Exception
            Throw
        Finally
            dr = Nothing
            dv = Nothing
            intCareCount = Nothing
            intCareCnt = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' グリッドの行を確定して明細表示
    ''' </summary>
    Private Sub selGridView()
        ' Used after a grid click or Enter. It commits the row still shown in the detail area
        ' (pNowSerialNo) and then shows the grid's new current row. If the commit fails, the old
        ' row is reselected so its errors can be fixed there. Nothing happens while pNowSerialNo
        ' is 0, before any row has been shown.
        log(clsSysMst.logLevel.DEBUG, "selGridView", "グリッドの行確定処理 クリック Start")

        Try
            'サーバー処理中に発生時(起動時の初期表示)は処理を抜ける
            If pNowSerialNo = 0 Then Return

            'グリット入力値反映
            If setDataRow(srhSerialNo(pNowSerialNo, True), False) = False Then
                '検索成功
                srhSerialNo(pNowSerialNo, False)
                dgv001MEN060F010.Refresh()
                Return
            End If

            'グリッドの行を確定して明細表示
            dspDataRow()

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 初期フォーカス設定
    ''' </summary>
    Private Sub setInitialFocus()
        ' Puts the cursor on the treatment division when that combo is empty or the selected grid
        ' row's c02001 cell is empty. Otherwise it goes to the treatment name, with the caret
        ' after the existing text.
        log(clsSysMst.logLevel.DEBUG, "setInitialFocus", "初期フォーカス設定 Start")

        Try
            '------------------------------------'
            '初期フォーカス設定
            '------------------------------------'
            'マルチコンボに値がない場合
            If String.IsNullOrEmpty(cmb003MEN060F010.Text) Then
                '処置区分にフォーカスセット
                cmb003MEN060F010.Focus()
                'グリッドの選択行の区分が未入力の場合
            ElseIf dgv001MEN060F010.Rows IsNot Nothing AndAlso _
                dgv001MEN060F010.SelectedRows IsNot Nothing AndAlso _
                String.IsNullOrEmpty(dgv001MEN060F010.SelectedRows(0).Cells(CONST_C02001MEN060F010).Value.ToString()) Then
                '処置区分にフォーカスセット
                cmb003MEN060F010.Focus()
            Else
                '処置名称にフォーカスセット
                txt007MEN060F010.Focus()
                txt007MEN060F010.Select(txt007MEN060F010.Text.Length, 0)
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <returns>True:正常終了 False:異常終了</returns>
    Public Overrides Function UpdProc() As Boolean
        ' Pre-save step: commits the detail area, shows the current row again, then checks every
        ' row with chkDataRowAll. A False result stops the save and moves the focus to the first
        ' error. The writing itself is done by DBProc.
        log(clsSysMst.logLevel.DEBUG, "UpdProc", "更新処理 Start")

        Try
            'グリット入力値反映
            If setDataRow(srhSerialNo(pNowSerialNo, True), False) = False Then Return False

            'グリッドの行を確定して明細表示
            dspDataRow()

            '入力チェック(エラー無し_処理続路、エラー有り_画面表示)
            If chkDataRowAll() = False Then
                If getErrCount() <> 0 Then
                    '最初のエラーコントロールへフォーカスセット
                    nextErrForm()
                End If
                Return False
            End If

            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ＤＢ更新
    ''' </summary>
    ''' <returns>True:正常終了 False:異常終了</returns>
    Public Overrides Function DBProc() As Boolean
        ' Writes through UpdProcCare and returns True; a database error has already been rolled
        ' back when it reaches the caller.
        log(clsSysMst.logLevel.DEBUG, "DBProc", "ＤＢ更新 Start")

        Try
            'ＤＢ更新(治療処置情報)
            UpdProcCare()
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 表示切替処理
    ''' </summary>
    ''' <returns></returns>
    Public Overrides Function DispChangeProc(ByVal flg As Boolean) As Boolean
        ' Shows or hides the group, in-house and management code labels and their captions
        ' together, according to flg.
        log(clsSysMst.logLevel.DEBUG, "DispChangeProc", "表示切替処理 Start")

        Try
            lbl020MEN060F010.Visible = flg   '大分類ラベル
            lbl021MEN060F010.Visible = flg   '大分類コードラベル
            lbl022MEN060F010.Visible = flg   '中分類ラベル
            lbl023MEN060F010.Visible = flg   '中分類コードラベル
            lbl024MEN060F010.Visible = flg   '３桁ラベル
            lbl025MEN060F010.Visible = flg   '３桁コードラベル
            lbl026MEN060F010.Visible = flg   '院内処置コードラベル
            lbl027MEN060F010.Visible = flg   '院内処置コードコードラベル
            lbl028MEN060F010.Visible = flg   '管理番号ラベル
            lbl029MEN060F010.Visible = flg   '管理番号コード1ラベル
            lbl030MEN060F010.Visible = flg   '管理番号コード2ラベル
        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 上へ処理
    ''' </summary>
    ''' <returns>True:正常終了 False:異常終了</returns>
    Public Overrides Function UpWardProc() As Boolean
        ' Swaps the current row with the one above through chgUpDownGrid, then returns the base
        ' class's result.
        log(clsSysMst.logLevel.DEBUG, "UpWardProc", "上へ処理 クリック Start")

        Try
            'グリッドの上下入れ替え
            chgUpDownGrid(dgv001MEN060F010.CurrentCell.RowIndex, dgv001MEN060F010.CurrentCell.RowIndex - 1)
            setInitialFocus()
        Catch ex As Exception
            Throw
        End Try

        Return MyBase.UpWardProc()
    End Function

    ''' <summary>
    ''' 下へ処理
    ''' </summary>
    ''' <returns>True:正常終了 False:異常終了</returns>
    Public Overrides Function DownWardProc() As Boolean
        ' Swaps the current row with the one below through chgUpDownGrid, then returns the base
        ' class's result.
        log(clsSysMst.logLevel.DEBUG, "DownWardProc", "下へ処理 クリック Start")

        Try
            'グリッドの上下入れ替え
            chgUpDownGrid(dgv001MEN060F010.CurrentCell.RowIndex, dgv001MEN060F010.CurrentCell.RowIndex + 1)
            setInitialFocus()
        Catch ex As Exception
            Throw
        End Try

        Return MyBase.DownWardProc()
    End Function

    ''' <summary>
    ''' カーソル上移動処理
    ''' </summary>
    ''' <returns>True:正常終了 False:異常終了</returns>
    Public Overrides Function Func1Proc() As Boolean
        ' Moves the detail area to the previous row, as the Up key does, committing the current
        ' row first.
        log(clsSysMst.logLevel.DEBUG, "Func1Proc", "カーソル上移動処理 クリック Start")

        Try
            'グリッドの行上下インデックスの処置
            GrdRowUpDownIndex(True)
            setInitialFocus()
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' カーソル下移動処理
    ''' </summary>
    ''' <returns>True:正常終了 False:異常終了</returns>
    Public Overrides Function Func2Proc() As Boolean
        ' Moves the detail area to the next row, as the Down key does, committing the current row
        ' first.
        log(clsSysMst.logLevel.DEBUG, "Func2Proc", "カーソル下移動処理 クリック Start")

        Try
            'グリッドの行上下インデックスの処置
            GrdRowUpDownIndex(False)
            setInitialFocus()
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' マスタより処理
    ''' </summary>
    ''' <returns>True:正常終了 False:異常終了</returns>
    Public Overrides Function Func3Proc() As Boolean
        ' Commits the current row, stopping on errors, then opens the search screen with only the
        ' master key and the patient's gender. The records picked there come back in rcvData and
        ' are appended one by one through AddNewRow.
        log(clsSysMst.logLevel.DEBUG, "Func3Proc", "マスタより処理 クリック Start")

        Try
            'グリット入力値反映
            If setDataRow(srhSerialNo(pNowSerialNo, True), True) = False Then Return False

            'ICD9CM検索画面表示
            setInitialFocus()
            nextForm(New XSP140F010(CONST_BTN008MEN000F010, BasicInfoRec.GENDER_CD))
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 過去より処理
    ''' </summary>
    ''' <returns>True:正常終了 False:異常終了</returns>
    Public Overrides Function Func4Proc() As Boolean
        ' Commits the current row and opens the past-record screen with the chart keys and the
        ' current table. Records chosen there come back under the key "MEN050F020" and are
        ' appended through AddCareOneRec.
        log(clsSysMst.logLevel.DEBUG, "Func4Proc", "過去より処理 クリック Start")

        Try
            'グリット入力値反映
            If setDataRow(srhSerialNo(pNowSerialNo, True), True) = False Then Return False

            '過去情報画面
            setInitialFocus()
            nextForm(New MEN050F020(clsMENCOMMON.Enum_ScrKind.eCare, PatientNo, HspHistoryNo, ChNo, datMtiCare))

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ﾏｽﾀ登録処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function Func5Proc() As Boolean
        ' Master registration is offered only when the management division label is exactly "F";
        ' other rows get message E0003. The registration screen receives the management division,
        ' number and name, and its result comes back under "MEN050F030".
        log(clsSysMst.logLevel.DEBUG, "Func5Proc", "ﾏｽﾀ登録処理 クリック Start")

        Try
            'カーソル行が病歴大将で追加した情報でない場合
            If String.IsNullOrEmpty(lbl029MEN060F010.Text) OrElse lbl029MEN060F010.Text.Equals("F") = False Then
                showMsg("E0003", {"病歴大将で追加した情報でない", "マスタに追加", Nothing})
                Return False
            End If

            setInitialFocus()
            nextForm(New MEN050F030(lbl029MEN060F010.Text, CInt(lbl030MEN060F010.Text), txt007MEN060F010.Text))
        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "オーバーライド"
    ''' <summary>
    ''' Ｆ３キー押下
    ''' </summary>
    ''' <returns>True:正常終了 False:異常終了</returns>
    Public Overrides Function FuncAddProc() As Boolean
        ' F3 commits the current row, then appends a placeholder or reuses the existing one, shows
        ' it and sorts. The placeholder takes its place after all other rows and keeps the focus.
        log(clsSysMst.logLevel.DEBUG, "FuncAddProc", "Ｆ３キー押下 Start")

        Try
            '-------------------------------------------------
            ' グリッドの行確定処理
            '-------------------------------------------------
            If setDataRow(srhSerialNo(pNowSerialNo, True), False) = False Then Return False

            '新規レコード追加処理
            AddNewRow()

            '-------------------------------------------------
            ' グリッドの行を確定して明細表示
            '-------------------------------------------------
            dspDataRow()

            Call sortDatMtiCare()
            setInitialFocus()

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Ｆ５キー押下
    ''' </summary>
    ''' <returns>True:正常終了 False:異常終了</returns>
    Public Overrides Function FuncDeleteProc() As Boolean
        ' F5 deletes the current row after confirmation. When that row is the last of several, the
        ' row above is selected first so that row can be shown afterwards. Deleting the only row
        ' leaves an empty grid, which gets a fresh placeholder. Serials are not renumbered here;
        ' the next sortDatMtiCare closes the gap, and the save numbers rows anew.
        log(clsSysMst.logLevel.DEBUG, "FuncDeleteProc", "Ｆ５キー押下 Start")

        Dim grdRow As DataGridViewRow = Nothing
        Dim grdDataRowView As DataRowView = Nothing
        Dim dr As DataRow = Nothing

        Try
            'アクティブ行の取得
            grdRow = dgv001MEN060F010.CurrentRow
            If grdRow Is Nothing Then
                Return False
            End If

            'レコードの格納
            If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, {"削除", Nothing}) = MsgBoxResult.Yes Then
                grdDataRowView = DirectCast(grdRow.DataBoundItem, DataRowView)
                dr = grdDataRowView.Row

                'カーソル後パターン
                If dgv001MEN060F010.CurrentCell.RowIndex = dgv001MEN060F010.Rows.Count - 1 AndAlso
                    dgv001MEN060F010.Rows.Count <> 1 Then

                    dgv001MEN060F010.Rows(dgv001MEN060F010.Rows.Count - 2).Cells(1).Selected = True

                End If

                '選択行を削除
                dr.Delete()

                ' Rows.Count counts only rows the view shows. A deleted row that was loaded stays
                ' in the table as Deleted until the save, while a deleted row added on this screen
                ' is removed outright.
                If dgv001MEN060F010.Rows.Count = 0 Then
                    '新規レコード追加処理
                    Call AddNewRow()
                    'グリッドの行を確定して明細表示
                    dspDataRow()
                Else
                    dspDataRow()
                End If
            End If

            setInitialFocus()

        Catch ex As Exception
            Throw
        Finally
            grdRow = Nothing
            grdDataRowView = Nothing
            dr = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Ｆ６キー押下
    ''' </summary>
    ''' <returns>True:正常終了 False:異常終了</returns>
    Public Overrides Function FuncCopyProc() As Boolean
        ' F6 duplicates the current row after committing it and asking for confirmation. ItemArray
        ' copies every column, marker columns included, into a new last row or the reused
        ' placeholder. Only CARE_SERIAL_NO is changed: the last serial plus one, or the
        ' placeholder's own serial. A placeholder row itself is never copied.
        log(clsSysMst.logLevel.DEBUG, "FuncCopyProc", "Ｆ６キー押下 Start")

        Dim grdRow As DataGridViewRow = Nothing
        Dim grdDataRowView As DataRowView = Nothing
        Dim dr As DataRow = Nothing
        Dim drNew As DataRow = Nothing

        Dim intSerialNo As Integer = 0
        Dim intGrdFindRowIndex As Integer = 0

        Try
            'アクティブ行の取得
            grdRow = dgv001MEN060F010.CurrentRow
            If grdRow Is Nothing Then
                Return True
            End If

            'グリッドの行確定
            If setDataRow(srhSerialNo(pNowSerialNo, True), True) = False Then
                Return True
            End If

            'レコードの格納
            grdDataRowView = DirectCast(grdRow.DataBoundItem, DataRowView)
            dr = grdDataRowView.Row

            '新規項目に値を設定
            If dr("AddCol4NewRow").ToString = "9" Then Return True

            If confMsg("Q0005", MessageBoxButtons.YesNo, {"選択された情報を複写", Nothing}) = MsgBoxResult.Yes Then
                'SerialNoを設定
                intSerialNo = CInt(dgv001MEN060F010.Rows(dgv001MEN060F010.Rows.Count - 1).Cells(CONST_C01001MEN060F010).Value)

                'グリッドから新規レコード取得
                intGrdFindRowIndex = srhSerialNo(intSerialNo, True)
                If intGrdFindRowIndex < 0 Then
                    drNew = datMtiCare.NewRow
                    intSerialNo = intSerialNo + 1
                Else
                    '新規レコードを使用
                    grdRow = dgv001MEN060F010.Rows(intGrdFindRowIndex)
                    grdDataRowView = DirectCast(grdRow.DataBoundItem, DataRowView)
                    drNew = grdDataRowView.Row
                    If drNew("AddCol4NewRow").ToString <> "9" Then
                        intGrdFindRowIndex = -1
                        drNew = datMtiCare.NewRow
                        intSerialNo = intSerialNo + 1
                    Else
                        drNew.BeginEdit()
                    End If
                End If

                '項目保持
                drNew.ItemArray = dr.ItemArray

                'SerialNo再設定
                drNew("CARE_SERIAL_NO") = intSerialNo

                If intGrdFindRowIndex < 0 Then
                    datMtiCare.Rows.Add(drNew)
                Else
                    drNew.EndEdit()
                End If

                cliMENCOMMON.dspUpDownButtonFace(dgv001MEN060F010, Me)

                pNowSerialNo = intSerialNo

                'グリッドの行を確定して明細表示
                srhSerialNo(intSerialNo)
                dspDataRow()

            End If
            setInitialFocus()

        Catch ex As Exception
            Throw
        Finally
            grdRow = Nothing
            grdDataRowView = Nothing
            dr = Nothing
            drNew = Nothing
            intSerialNo = Nothing
            intGrdFindRowIndex = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Ｆ７キー押下
    ''' </summary>
    ''' <returns>True:正常終了 False:異常終了</returns>
    Public Overrides Function FuncExecProc() As Boolean
        ' F7 commits the current row and shows it again. It returns True even when the commit
        ' fails; the focus is then on the first error, set by setDataRow.
        log(clsSysMst.logLevel.DEBUG, "FuncExecProc", "Ｆ７キー押下 Start")

        Try
            'グリッドの行確定
            If setDataRow(srhSerialNo(pNowSerialNo, True), True) = False Then
                Return True
            End If

            'グリッドの上下ボタン表示切替
            cliMENCOMMON.dspUpDownButtonFace(dgv001MEN060F010, Me)

            'グリッドの行を確定して明細表示
            dspDataRow()
            setInitialFocus()
            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Ｆ８キー押下
    ''' </summary>
    ''' <returns>True:正常終了 False:異常終了</returns>
    Public Overrides Function FuncCancelProc() As Boolean
        ' F8 reloads the detail controls from the grid row after confirmation, discarding edits
        ' that setDataRow has not yet committed.
        log(clsSysMst.logLevel.DEBUG, "FuncCancelProc", "Ｆ８キー押下 Start")

        Try
            'メッセージボックス表示(修正内容を取消します。)
            If confMsg("Q0001", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, {"修正内容を取消します。", Nothing}) = MsgBoxResult.Yes Then
                'グリッドの行を確定して明細表示
                dspDataRow()
            End If
            setInitialFocus()

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 子画面処理後の処理
    ''' </summary>
    ''' <param name="ret"></param>
    ''' <param name="de">受け取ったデータ</param>
    Public Overrides Sub rcvData(ByVal ret As Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        ' Routes child-screen results by de.Key. The two search keys return a list of the cmb022
        ' value, the cmb024 value and an optional selected master record. The master key returns
        ' master records from index 2 onward. The past screen returns care records, and master
        ' registration returns a single record. Other keys go to the base class. Finally lowers
        ' pIcd9CmChFlg.
        log(clsSysMst.logLevel.DEBUG, "rcvData", "子画面処理後の処理 start")
        Dim intAddSeq As Integer = 0
        Dim careOneRec As XSP.datMTI_CARE_PLUS_OneRec
        Dim oneRec As XSP.datMTM_OPE_NM_OneRec

        Try
            Select Case de.Key.ToString
                Case CONST_CMB006MEN060F010, CONST_BTN008MEN060F010
                    ' The overwrite modes chosen on the search screen are applied before the
                    ' record, so the name and score rule below uses the new modes.
                    If Not TryCast(de.Value, ArrayList) Is Nothing Then
                        Me.cmb022MEN000F040.SelectedValue = CType(de.Value, ArrayList)(0)
                        Me.cmb024MEN000F040.SelectedValue = CType(de.Value, ArrayList)(1)

                        '医科項目ICD9CMセット処理
                        Call setICD9CMComboDataSource()

                        ' With fewer than three items there is no record, so only the modes and
                        ' the rebuilt combo are kept.
                        If CType(de.Value, ArrayList).Count < 3 Then Return
                        oneRec = CType(CType(de.Value, ArrayList)(2), XSP.datMTM_OPE_NM_OneRec)

                        ' Raising pIcd9CmChFlg keeps setBunruiCode from replacing the codes taken
                        ' from the record below; Finally lowers it again.
                        pIcd9CmChFlg = True
                        '医科項目ICD9CMセット処理
                        cliCom.setManyValueComboValue(cmb006MEN060F010, oneRec.ICD9CM1_CD, oneRec.MNG_DIV, CStr(oneRec.MNG_NO))
                        If cmb022MEN000F040.SelectedValue <> clsConst.Enum_OverWrite.Complementary AndAlso _
                            Not String.IsNullOrEmpty(txt007MEN060F010.Text) Then
                        Else
                            txt007MEN060F010.Text = oneRec.OPE_KANJI   '名称
                        End If
                        If cmb024MEN000F040.SelectedValue <> clsConst.Enum_OverWrite.Complementary AndAlso _
                            Not String.IsNullOrEmpty(txt010MEN060F010.Text) Then
                        Else
                            txt010MEN060F010.Text = oneRec.K_CD        '点数
                        End If
                        lbl021MEN060F010.Text = oneRec.L_GRP_CD   '大分類グループコード
                        lbl023MEN060F010.Text = oneRec.M_GRP_CD   '中分類グループコード
                        lbl025MEN060F010.Text = oneRec.DIGS3_GRP_CD  '３桁グループコード
                        lbl027MEN060F010.Text = oneRec.HSP_OPE_CD    '院内処置コード
                        lbl029MEN060F010.Text = oneRec.MNG_DIV    '管理区分
                        lbl030MEN060F010.Text = CStr(oneRec.MNG_NO)   '管理番号
                    End If

                Case CONST_BTN008MEN000F010
                    If Not TryCast(de.Value, ArrayList) Is Nothing Then
                        '医科項目ICD9CMセット処理
                        Call setICD9CMComboDataSource()

                        If CType(de.Value, ArrayList).Count < 3 Then Return
                        ' Each record from index 2 on becomes a row through AddNewRow. The shared
                        ' intAddSeq gives them AddCol4RowSeq 1, 2, 3 in the order received, and
                        ' the following sort keeps that order after the saved rows.
                        For Each oneRec In CType(de.Value, ArrayList).GetRange(2, CType(de.Value, ArrayList).Count - 2)
                            AddNewRow(oneRec, intAddSeq)
                        Next

                        dspDataRow()
                        Call sortDatMtiCare()
                    End If

                Case "MEN050F020"   '過去情報画面
                    If Not TryCast(de.Value, ArrayList) Is Nothing Then
                        For Each careOneRec In CType(de.Value, ArrayList)
                            AddCareOneRec(careOneRec, intAddSeq)
                        Next

                        dspDataRow()
                        Call sortDatMtiCare()
                    End If

                ' From the registered record, only the ICD9CM code, the name (under the cmb022
                ' rule) and the management labels are taken; the group codes and score stay as
                ' they are.
                Case "MEN050F030"   'マスタ登録画面
                    If Not TryCast(de.Value, XSP.datMTM_OPE_NM_OneRec) Is Nothing Then
                        '医科項目ICD9CMセット処理
                        Call setICD9CMComboDataSource()
                        oneRec = CType(de.Value, XSP.datMTM_OPE_NM_OneRec)
                        pIcd9CmChFlg = True
                        '医科項目ICD9CMセット処理
                        cliCom.setManyValueComboValue(cmb006MEN060F010, oneRec.ICD9CM1_CD, oneRec.MNG_DIV, CStr(oneRec.MNG_NO))
                        If cmb022MEN000F040.SelectedValue <> clsConst.Enum_OverWrite.Complementary AndAlso _
                            Not String.IsNullOrEmpty(txt007MEN060F010.Text) Then
                        Else
                            txt007MEN060F010.Text = oneRec.OPE_KANJI   '名称
                        End If
                        lbl029MEN060F010.Text = oneRec.MNG_DIV    '管理区分
                        lbl030MEN060F010.Text = CStr(oneRec.MNG_NO)   '管理番号
                    End If
                Case CST_SHOW_XSP080F010_ID
                    setInitialFocus()
                    MyBase.rcvData(ret, de)

                Case Else
                    MyBase.rcvData(ret, de)
            End Select
        Catch ex As Exception
            Throw
        Finally
            pIcd9CmChFlg = False
            oneRec = Nothing
            careOneRec = Nothing
            intAddSeq = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Ｆ１キー押下処理
    ''' </summary>
    ''' <returns>True:正常終了 False:異常終了</returns>
    Public Overrides Function F1KeyProc() As Boolean
        ' F1 on the ICD9CM combo opens the search screen, as the ICD9CM button does. In reference
        ' mode, and with the focus anywhere else, the base handling applies.
        log(clsSysMst.logLevel.DEBUG, "F1KeyProc", "Ｆ１キー押下処理 Start")

        Try
            Select Case True
                Case ExeMode = Enum_ExeMode.eReference
                    Return MyBase.F1KeyProc()
                Case cmb006MEN060F010.Focused
                    nextForm(New XSP140F010(CONST_CMB006MEN060F010, CType(cmb022MEN000F040.SelectedValue, Integer), CType(cmb024MEN000F040.SelectedValue, Integer), BasicInfoRec.GENDER_CD, cmb006MEN060F010.Text))
                    Return True
                Case Else
                    Return MyBase.F1KeyProc
            End Select

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' ENTERキー押下処理
    ''' </summary>
    ''' <returns>True:正常終了 False:異常終了</returns>
    Public Overrides Function EnterProc() As Boolean
        ' Enter inside the grid commits the shown row and opens the grid's current row, as a cell
        ' click does. Elsewhere the base handling applies.
        log(clsSysMst.logLevel.DEBUG, "EnterProc", "ＥＮＴＥＲキー押下処理 Start")

        Try
            Select Case True
                Case dgv001MEN060F010.Focused
                    'グリッドの行確定処理
                    Call selGridView()
                    setInitialFocus()
                    Return True
                Case Else
                    Return MyBase.EnterProc
            End Select

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 終了時処理
    ''' </summary>
    ''' <param name="bCancel">close時のe.Cancelの値</param>
    ''' <remarks></remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        'クローズがキャンセルされた場合は終了
        If bCancel Then Return

        ' ClosedProc runs for every close attempt from the FormClosing handler's Finally. When the
        ' close was cancelled it returns before disposing anything, so the form stays usable.
        ' Otherwise it disposes the table and the check object, calls the base, and resets every
        ' field in Finally even if disposal fails.
        Try
            'メンバーの廃棄
            If cliMEN010F060 IsNot Nothing Then
                cliMEN010F060.Dispose()
            End If
            If datMtiCare IsNot Nothing Then
                datMtiCare.Dispose()
            End If

            '基底処理
            MyBase.ClosedProc(bCancel)

        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            'メンバーの初期化
            LastValueCtl = Nothing
            _pSerialNo = 0
            cliMEN010F060 = Nothing
            cliMENCOMMON = Nothing
            cliGridStyle = Nothing
            cliCombo = Nothing
            cliCom = Nothing
            datMtiCare = Nothing
            pNowSerialNo = 0
            pNowICD9CM_Text = Nothing
            pNowICD9CM_Index = 0
            pIcd9CmChFlg = False
            pGridSortFlg = clsConst.Enum_SortCare.eDefault
            pGridSortString = Nothing
            pFirstSelectValue = Nothing
        End Try


    End Sub
#End Region

End Class
