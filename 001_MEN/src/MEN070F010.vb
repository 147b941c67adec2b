''' <summary>
''' 検査登録フォーム
''' </summary>
''' <remarks></remarks>
Partial Public Class MEN070F010
    Inherits MEN000F040

#Region "定数の定義"
    '-- 2011/12/08 統合会議不具合処理 start
    Private Const CONST_C01001MEN070F010 As String = "c01001MEN070F010"
    ''' <summary>
    ''' Grid column read by setInitialFocus: when the selected row's value in this column is not
    ''' empty, focus goes to the test division combo; otherwise it goes to the test name box.
    ''' </summary>
    Private Const CONST_C02001MEN070F010 As String = "c02001MEN070F010"
    ''' <summary>
    ''' Key passed to the ICD9CM code search form by the ICD9CM button and by F1 on the combo.
    ''' rcvData matches the returned DictionaryEntry.Key against it and fills the current row's
    ''' controls from the single record that comes back.
    ''' </summary>
    Private Const CONST_CMB006MEN070F010 As String = "cmb006MEN070F010"
    ''' <summary>
    ''' Key for the name search started by the name-search button. rcvData handles it in the same
    ''' branch as the combo key, so both searches return the same ArrayList layout: two overwrite
    ''' settings, then a record.
    ''' </summary>
    Private Const CONST_BTN008MEN070F010 As String = "btn008MEN070F010"
    ''' <summary>
    ''' Key for the master search started by Func3Proc. rcvData treats every record after the first
    ''' two list items as a separate new grid row.
    ''' </summary>
    Private Const CONST_BTN008MEN000F010 As String = "btn008MEN000F010"
    '-- 2011/12/08 統合会議不具合処理 end
    Private Const CONST_FILTER_EQ_STRING As String = " = "
#End Region

#Region "Private変数"
    ''' <summary>MEN000F040の最終入力データリストボックス</summary>
    ''' <remarks></remarks>
    Private LastValueCtl() As String = {"cmb022MEN000F040", "cmb024MEN000F040"}
    ''' <summary>検査情報管理ﾃﾞｰﾀﾃｰﾌﾞﾙ連番</summary>
    ''' <remarks></remarks>
    Private _pSerialNo As Integer
    ''' <summary>検査登録コモンクラス</summary>
    ''' <remarks></remarks>
    Private cliMEN010F060 As clsMEN010F060
    ''' <summary>登録共通クラス</summary>
    ''' <remarks></remarks>
    Private cliMENCOMMON As clsMENCOMMON
    ''' <summary>グリッドのスタイルクラス</summary>
    ''' <remarks></remarks>
    Private cliGridStyle As XSP.clsGridStyle
    ''' <summary>コンボボックスのスタイルクラス</summary>
    ''' <remarks></remarks>
    Private cliCombo As XSP.clsComboCom
    ''' <summary>コモンクラス</summary>
    ''' <remarks></remarks>
    Private cliCom As XSP.clsCom
    ''' <summary>ローカルＤＴテーブル</summary>
    ''' <remarks></remarks>
    Private datMtiTest As DataTable

    ''' <summary>
    ''' 連番
    ''' </summary>
    ''' <remarks></remarks>
    Private pNowSerialNo As Integer = Nothing
    ''' <summary>
    ''' ICD9CMの入力値
    ''' </summary>
    ''' <remarks></remarks>
    Private pNowICD9CM_Text As String = Nothing
    ''' <summary>
    ''' ICD9CMの位置(リスト)
    ''' </summary>
    ''' <remarks></remarks>
    Private pNowICD9CM_Index As Integer = Nothing
    ''' <summary>
    ''' 「ICD9CM」項目変更フラグ
    ''' </summary>
    ''' <remarks></remarks>
    Private pIcd9CmChFlg As Boolean = False
    ''' <summary>ソートフラグ</summary>
    ''' <remarks></remarks>
    Private pGridSortFlg As XCM.clsConst.Enum_SortTest = Nothing
    ''' <summary>グリッドのソート順</summary>
    ''' <remarks></remarks>
    Private pGridSortString As String = Nothing
    '-- 2012/01/17 病棟引継滞留項目詰まり  Start
    ''' <summary>フォーカスセット時の初期値保持</summary>
    ''' <remarks></remarks>
    Private pFirstSelectValue As String = String.Empty
    '-- 2012/01/17 病棟引継滞留項目詰まり  End
#End Region

#Region "Publicコンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pExeMode">渡された病院用モード管理(eEntry:登録 eReference:照会)</param>
    ''' <param name="pPatientNo">渡された患者番号</param>
    ''' <param name="pHspHistoryNo">渡された入院履歴番号</param>
    ''' <param name="pChNo">渡された場番号</param>
    ''' <remarks Name="New"></remarks><history>
    '''     2010/05/31 ADD
    '''     2012/02/20 病棟引継滞留項目詰まり 681
    '''         子Formでの処理（表示）を制御（オーバーライド参照）
    '''
    '''         検査歴情報登録画面を表示する時は、必ずセルの「新規追加行」を選択しておく。
    '''         Showした後ではなく、処理の完了後変数に設定し、Showイベント時にセル選択をさせる。
    '''         SerialNo = 0を設定する（ぬるぽ値はSrhSerialNoで新規行とみなす）
    '''     2012/02/29 統合テスト障害対応(PT)No109
    '''     何も選択していないときに新規追加ボタンを押下した場合、コントロールがフォーカスを取得した時点で新規データがグリッドの先頭に
    '''     追加され、データグリッドの変更フラグが立ちます。
    '''     保存ボタンを押下せず画面を閉じた場合に「変更を保存しますか？」のメッセージを表示させる為独自のNewコンストラクタを追加します。
    ''' </history>
    Public Sub New(ByVal pExeMode As MEN000F010.Enum_ExeMode, _
                   ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)
        ' Chains to the five-argument constructor with a serial number of 0. Shown passes that
        ' number to srhSerialNo. If no grid row carries 0, that call selects nothing, and the grid
        ' keeps its own current row.
        Me.New(pExeMode, pPatientNo, pHspHistoryNo, pChNo, 0)
    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pExeMode">渡された病院用モード管理(eEntry:登録 eReference:照会)</param>
    ''' <param name="pPatientNo">渡された患者番号</param>
    ''' <param name="pHspHistoryNo">渡された入院履歴番号</param>
    ''' <param name="pChNo">渡された場番号</param>
    ''' <param name="aSerialNo">フォーカス位置</param>
    ''' <remarks Name="New"></remarks><history>
    '''    2012/02/29 統合テスト障害対応(PT)No109
    '''    何も選択していないときに新規追加ボタンを押下した場合、コントロールがフォーカスを取得した時点で新規データがグリッドの先頭に
    '''    追加され、データグリッドの変更フラグが立ちます。
    '''    保存ボタンを押下せず画面を閉じた場合に「変更を保存しますか？」のメッセージを表示させる為独自のNewコンストラクタを追加します。
    ''' </history>
    Public Sub New(ByVal pExeMode As MEN000F010.Enum_ExeMode, _
                   ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal aSerialNo As Integer)
        '-- 処理前画面
        MyBase.New()
        InitializeComponent()
        '-- 病院用モード管理
        ExeMode = pExeMode
        '-- 患者番号
        PatientNo = pPatientNo
        '-- 入院履歴番号
        HspHistoryNo = pHspHistoryNo
        '-- 場番号
        ChNo = pChNo
        '-- 前画面
        BeforeTransit = MEN000F040.Enum_Transit.eTest
        '-- 遷移元から戻ってきた時の表示位置
        _pSerialNo = aSerialNo
    End Sub
#End Region

#Region "基本イベントの定義"
    ''' <summary>
    '''検査登録＿Ｌｏａｄ処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    ''' <history>
    '''    2012/02/16 検査サマリ対応
    ''' </history>
    Private Sub MEN070F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '-- デザインモードなら終了
        If Me.DesignMode OrElse LoadError Then
            ' Stops when running in the designer or when the base form already reported a load
            ' failure. Shown returns on the same condition, so a failed load never reaches data
            ' display.
            Return
        End If
        ' Every step below runs in one Try. Any exception goes to ErrorProc and then to
        ' EndProc4Load, so a partly built form does not stay open.
        log(XCM.clsSysMst.logLevel.eStart, "MEN070F010_Load", "検査登録＿Ｌｏａｄ処理 Start")
        '-- ソート列リスト
        Dim aErrData As ArrayList = Nothing
        Try
            '------------- 初期処理

            '-- インスタンス生成
            cliMEN010F060 = New clsMEN010F060
            ' The helper objects are created here, not in the constructor. setControlName, called
            ' next, writes into cliMEN010F060, so it must come after these assignments.
            cliMENCOMMON = New clsMENCOMMON
            cliGridStyle = New XSP.clsGridStyle
            cliCombo = New XSP.clsComboCom
            cliCom = New XSP.clsCom
            datMtiTest = New DataTable
            '-- コントロールの初期化
            Call setControlName()
            '-- 表示切替_参照
            If ExeMode = Enum_ExeMode.eReference Then
                ' In reference mode the entry buttons and panels are hidden and every detail
                ' control is made read-only before any data is bound.
                Call showReferenceMode()
            End If

            '-- ラベルの必須項目色
            lbl002MEN070F010.ForeColor = XCM.clsConst.CST_REQUIRED_COLOR
            ' Required-item colouring for the division label and the ICD9CM button. The ICD9CM
            ' label gets the colour only when environment setting r130 is not "2".
            btn005MEN070F010.ForeColor = XCM.clsConst.CST_REQUIRED_COLOR
            If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.r130) <> CStr(2) Then
                lbl011MEN070F010.ForeColor = XCM.clsConst.CST_REQUIRED_COLOR
            End If

            '-- 検査歴情報管理ﾃﾞｰﾀﾃｰﾌﾞﾙ取得時のソート判断方法設定値を取得する
            If Integer.TryParse(XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.r090), pGridSortFlg) = False Then
                ' When setting r090 is missing or is not an integer, the grid falls back to no
                ' sort order. pGridSortString then stays empty.
                pGridSortFlg = XCM.clsConst.Enum_SortTest.eNone
            End If
            '-- アレイリスト初期化
            aErrData = New ArrayList()
            '-- ソート列設定
            Select Case pGridSortFlg
                ' With no sort setting the column list stays empty. pGridSortString becomes an
                ' empty string, and sortDatMtiTest then leaves the view's current Sort as it is.
                Case XCM.clsConst.Enum_SortTest.eNone
                    '' 設定なし
                Case XCM.clsConst.Enum_SortTest.eTest
                    ' Ascending DataView sort places DBNull first. Rows loaded from the database
                    ' (both helper columns null) therefore come first, then imported rows marked
                    ' "1" in entry order, then the placeholder row marked "9". The ordering
                    ' columns break ties after that.
                    aErrData.Add("AddCol4NewRow")     '' 新規追加行。最後に(同一区分間の並び順で大)
                    aErrData.Add("AddCol4RowSeq")     '' 入力順0,1,2...
                    aErrData.Add("TEST_DT")                 '' 実施日 
                    aErrData.Add("TEST_DIV_DSPORDER")       '' 共有マスタ検査区分_名前表示用_表示順序
                    aErrData.Add("TEST_DIV")                '' 検査区分
                    aErrData.Add("TEST_SERIAL_NO")          '' 情報連番
                ' Same helper-column prefix as the test-date variant, but the division's display
                ' order and code come before the test date. Rows are grouped by division first,
                ' then by date within a division.
                Case XCM.clsConst.Enum_SortTest.eICD9CM
                    aErrData.Add("AddCol4NewRow")     '' 新規追加行。最後に(同一区分間の並び順で大)
                    aErrData.Add("AddCol4RowSeq")     '' 入力順0,1,2...
                    aErrData.Add("TEST_DIV_DSPORDER")       '' 共有マスタ検査区分_名前表示用_表示順序
                    aErrData.Add("TEST_DIV")                '' 検査区分
                    aErrData.Add("TEST_DT")                 '' 実施日 
                    aErrData.Add("TEST_SERIAL_NO")          '' 情報連番
                ' Any unrecognised enum value gives no sort, the same as eNone.
                Case Else
                    '' 設定なし
            End Select
            '-- ソート列をカンマでつなげてグローバルに設定
            pGridSortString = Join(CType(aErrData.ToArray(GetType(String)), String()), ",")

            ' One connection serves both the combo sources and the table load, and it is disposed
            ' at the end of the block. Later DB work (saving, combo rebuilds) opens its own
            ' connection.
            Using cliDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                '-- 検査区分コンボボックス_検査区分コンボ作成
                cmb003MEN070F010.DataSource = cliCombo.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eTEST_DIV)
                '-- ドロップダウン幅設定
                cmb003MEN070F010.setDropDownWidth()
                '-- ＩＣＤ９ＣＭコンボボックス作成
                cliCombo.setICD9CMCombo(Me, cmb006MEN070F010, cliDB)
                '-- ドロップダウン幅設定
                cmb006MEN070F010.setDropDownWidth()
                '-- 補助区分コンボボックス作成
                cmb014MEN070F010.DataSource = cliCombo.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eTEST_ASST)
                ''-- 2012/02/02 統合テスト障害対応(ユーザテスト障害No79) add start
                '-- ドロップダウン幅設定
                cmb014MEN070F010.setDropDownWidth()
                ''-- add end
                '-- 検査情報管理ﾃﾞｰﾀﾃｰﾌﾞﾙ取得
                Using cliTbl As New XSP.clsMTI_TEST(pGridSortFlg)
                    ' The loaded table gets two helper columns that the database does not supply.
                    ' AddCol4NewRow holds "1" for imported rows and "9" for the placeholder.
                    ' AddCol4RowSeq holds entry order. Every loaded row starts with DBNull in
                    ' both.
                    datMtiTest = cliTbl.getTestPlusChDa(cliDB, PatientNo, HspHistoryNo, ChNo)
                    '-- 新規追加行を最後に(同一区分間の並び順で大)区分の為に区分名称
                    datMtiTest.Columns.Add("AddCol4NewRow", GetType(String))      ''★--文字列として使用する
                    '-- 新規追加行を最後に(同一区分間の並び順で大)でのデータの並び順区分の為に区分名称　0,1,2,...9999
                    datMtiTest.Columns.Add("AddCol4RowSeq", GetType(Integer))     ''☆--数字で使用する
                End Using
            End Using
            '-- グリッドソースをセット
            dgv001MEN070F010.AutoGenerateColumns = False                        '' グリッドデータソースの自動作成禁止
            ' AutoGenerateColumns is switched off before binding, so only the designer's columns
            ' appear. The bound DataTable is shown through its DefaultView, which later sorts
            ' reorder.
            cliGridStyle.setGridHeight(dgv001MEN070F010)                        '' グリッドの高さ設定
            ' From here on, grid rows and datMtiTest rows are the same data. Most methods reach
            ' the DataRow through DataBoundItem instead of by table index.
            dgv001MEN070F010.DataSource = datMtiTest                            '' グリッドソースをセット
            ' AcceptChanges marks every loaded row Unchanged, so the two added columns do not
            ' count as edits. UpdProcTest accepts Unchanged rows as well as Added and Modified
            ' ones.
            datMtiTest.AcceptChanges()
            Me.LastValueSkip = True
        Catch ex As Exception
            '-- エラー処理
            ErrorProc(ex, True)
            '-- エラー終了処理
            EndProc4Load()
        Finally
            '-- メモリー開放
            aErrData = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 検査登録＿初期表示
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN070F010_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        '-- デザインモードなら終了
        If Me.DesignMode OrElse LoadError Then
            Return
        End If
        ' Initial display: restore remembered settings, make sure a row is current, copy it into
        ' the detail controls, then set focus. The row must be current before dspDataRow reads
        ' CurrentRow.
        log(XCM.clsSysMst.logLevel.eStart, "MEN070F010_Shown", "検査登録＿初期表示 Start")
        Try
            ' In entry mode, the two overwrite combos listed in LastValueCtl get back the values
            ' that FormClosing saved.
            If ExeMode = Enum_ExeMode.eEntry Then
                '-- 入力値を戻す
                LoadLastValue(LastValueCtl, Nothing)
            End If

            '-- ﾃﾞｰﾀ取得
            If datMtiTest.Rows.Count = 0 Then
                '-- 0件の場合新規行追加。以外の時連番をチェックしてカレントにする
                If ExeMode = Enum_ExeMode.eEntry Then
                    ' Empty table in entry mode: AddNewRow finds no rows, so it takes serial 0 + 1
                    ' = 1 and adds a placeholder marked "9". In reference mode no row is added.
                    ' dspDataRow then finds no current row and shows nothing.
                    AddNewRow()
                End If
            Else
                '-- 連番をチェックしてカレントにする
                srhSerialNo(_pSerialNo, False, True)
                '-- ソートが変更している時ソート表示を行う
                sortDatMtiTest(False)
            End If

            '-- 詳細表示
            Call dspDataRow()
            '-- 初期フォーカス設定
            setInitialFocus()
        Catch ex As Exception
            '-- エラー処理
            ErrorProc(ex, True)
            ' After an error during Shown, the base class's Shown-end handling runs instead of the
            ' normal focus setup.
            Me.EndProc4Shown()
        End Try
    End Sub
#End Region

#Region "グリッド用のイベントの定義"
    ''' <summary>
    '''グリッドKeyDown処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv001MEN070F010_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dgv001MEN070F010.KeyDown
        ' Up, Down, PageUp and PageDown are handled here instead of by the grid. The detail
        ' controls must first be written back to the current row and then refreshed for the new
        ' row. SuppressKeyPress stops the grid from also moving.
        log(XCM.clsSysMst.logLevel.eDebugStart, "dgv001MEN070F010_KeyDown", "グリッドKeyDown処理 Start")

        ' 上下で移動の場合押下位置のカーソルの1件上又は下を処理完了地点とする
        Dim iLine As Integer = 0        '処理前に上段にある行の位置
        ' Counts only fully visible rows (False excludes the partly shown last row). This count is
        ' the page size for PageUp and PageDown.
        Dim pageAmount As Integer = dgv001MEN070F010.DisplayedRowCount(False)
        Try
            Select Case e.KeyCode
                Case Keys.Down  '下キー押下
                    ' An empty grid has no CurrentRow, so the index check below would fail without
                    ' this guard.
                    If dgv001MEN070F010.RowCount = 0 Then Exit Sub
                    ' 末尾の場合は何もしない
                    If dgv001MEN070F010.RowCount - 1 <= dgv001MEN070F010.CurrentRow.Index Then Exit Sub
                    ' GrdRowUpDownIndex commits the controls into the current row and moves one
                    ' row down. If validation fails it stays put.
                    GrdRowUpDownIndex(False)
                    e.SuppressKeyPress = True

                Case Keys.Up    '上キー押下
                    If dgv001MEN070F010.RowCount = 0 Then Exit Sub
                    ' 先頭の場合は何もしない
                    If 0 >= dgv001MEN070F010.CurrentRow.Index Then Exit Sub
                    ' Same as Down, moving one row up. The previous check keeps row 0 from moving
                    ' to -1.
                    GrdRowUpDownIndex(True)
                    e.SuppressKeyPress = True

                Case Keys.PageUp    '前ページキー押下
                    ' PageUp measures from the top visible row, not from the current row, so
                    ' repeated presses step back a page at a time.
                    If dgv001MEN070F010.RowCount = 0 Then Exit Sub
                    'PageUp:表示されているページの一番上の行が現在選択されている場合Updownキーを押下した時と動作が同じになる
                    '      以外の場合は表示されている一番上行に移動する
                    iLine = dgv001MEN070F010.FirstDisplayedScrollingRowIndex
                    'セットデータを行に反映させる 
                    If setDataRow(srhSerialNo(pNowSerialNo, True), False) = False Then Exit Sub
                    Select Case True
                        ' Example: top visible row 12, 10 rows fully visible. The target is row 12
                        ' - 10 = 2, and its serial number is passed to srhSerialNo to select and
                        ' scroll.
                        Case iLine - pageAmount >= 0
                            srhSerialNo(dgv001MEN070F010.Rows(iLine - pageAmount).Cells(CONST_C01001MEN070F010).Value, False, True)
                            '修正表示
                            Call dspDataRow()
                        Case iLine - pageAmount < 0
                            ' Example: top visible row 4 with 10 rows per page gives -6, so the
                            ' first row is selected instead.
                            srhSerialNo(dgv001MEN070F010.Rows(0).Cells(CONST_C01001MEN070F010).Value)
                            '修正表示
                            Call dspDataRow()
                        Case Else
                            '現在位置の移動なし
                    End Select
                    e.SuppressKeyPress = True
                Case Keys.PageDown  '次ページキー押下
                    ' PageDown measures from the current cell's row, unlike PageUp, which uses the
                    ' top visible row.
                    If dgv001MEN070F010.RowCount = 0 Then Exit Sub
                    'PageDown:表示されているページの一番下の行が現在選択されている場合Downキーを押下した時と動作が同じになる
                    '      以外の場合は表示されている一番下行に移動する
                    iLine = dgv001MEN070F010.CurrentCell.RowIndex
                    'セットデータを行に反映させる 
                    If setDataRow(srhSerialNo(pNowSerialNo, True), False) = False Then Exit Sub
                    Select Case True
                        ' Example: current row 3, 10 visible rows, 20 rows in all. Row 13 exists,
                        ' so it is selected without scrolling it to the top (last argument False).
                        Case dgv001MEN070F010.Rows.Count - 1 >= iLine + pageAmount
                            srhSerialNo(dgv001MEN070F010.Rows(iLine + pageAmount).Cells(CONST_C01001MEN070F010).Value, False, False)
                            '修正表示
                            Call dspDataRow()
                        Case dgv001MEN070F010.Rows.Count - 1 < iLine + pageAmount
                            ' Example: current row 3, 10 visible rows, 8 rows in all. Index 13 is
                            ' past the end, so the last row (index 7) is selected.
                            srhSerialNo(dgv001MEN070F010.Rows(dgv001MEN070F010.Rows.Count - 1).Cells(CONST_C01001MEN070F010).Value, False, False)
                            '修正表示
                            Call dspDataRow()
                        Case Else
                            '現在位置の移動なし
                    End Select
                    e.SuppressKeyPress = True
            End Select
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            pageAmount = Nothing
            iLine = Nothing
        End Try
    End Sub
    ''' <summary>
    '''グリッドセルクリック
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks> 
    Private Sub dgv001MEN070F010_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv001MEN070F010.CellMouseClick
        ' A click on a data cell commits the previously shown row and then shows the clicked row
        ' in the detail controls.
        log(XCM.clsSysMst.logLevel.eStart, "dgv001MEN070F010_CellMouseClick", "グリッドセルクリック Start")

        Try
            ' Header clicks (row or column index -1) are ignored, so sorting or resizing clicks do
            ' not trigger a commit.
            If Not (e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0) Then Exit Sub
            '-- グリッドの行確定処理
            selGridView()
            '-- 初期フォーカス設定
            setInitialFocus()
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region "コンボ用のイベントの定義"
    ''' <summary>
    ''' ICD9CMコンボドロップダウン開始時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb006MEN070F010_DropDown(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb006MEN070F010.DropDown
        log(XCM.clsSysMst.logLevel.eDebugStart, System.Reflection.MethodBase.GetCurrentMethod().Name, "ICD9CMコンボドロップダウン開始時 Start")

        Try
            ' Records the index at the moment the list opens. SelectedIndexChanged compares
            ' against it, so reopening the list and closing it on the same entry does not re-run
            ' code derivation.
            pNowICD9CM_Index = cmb006MEN070F010.SelectedIndex
        Catch ex As Exception
            '-- エラー処理
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' ICD9CMコンボドロップダウン終了時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb006MEN070F010_DropDownClosed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb006MEN070F010.DropDownClosed
        log(XCM.clsSysMst.logLevel.eDebugStart, System.Reflection.MethodBase.GetCurrentMethod().Name, "ICD9CMコンボドロップダウン終了時 Start")

        Try
        Catch ex As Exception
            '-- エラー処理
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' ICD9CMコンボフォーカス取得時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb006MEN070F010_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb006MEN070F010.Enter
        log(XCM.clsSysMst.logLevel.eDebugStart, System.Reflection.MethodBase.GetCurrentMethod().Name, "ICD9CMコンボフォーカス取得時 Start")

        ' Focus entry records text and index. A later selection change is then compared with the
        ' value held when the user arrived, not with an older row's value.
        Try
            ''-- 入力値を保持
            pNowICD9CM_Text = cmb006MEN070F010.Text
            pNowICD9CM_Index = cmb006MEN070F010.SelectedIndex
        Catch ex As Exception
            '-- エラー処理
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' ICD9CMコンボ選択変更時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb006MEN070F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb006MEN070F010.SelectedIndexChanged
        log(XCM.clsSysMst.logLevel.eDebugStart, System.Reflection.MethodBase.GetCurrentMethod().Name, "ICD9CMコンボ選択変更時処理 Start")

        ' Code derivation is skipped when no row is displayed (pNowSerialNo 0) or when the combo
        ' has no selected data row. It is also skipped when the index equals the one recorded on
        ' Enter or DropDown. setBunruiCode itself also returns while pIcd9CmChFlg is set by
        ' programmatic updates.
        Try
            '-- 表示位置がなしの時処理をしない
            If pNowSerialNo = 0 Then Exit Sub
            '-- コンボが未選択の時処理をしない
            If cmb006MEN070F010.SelectedRowValue Is Nothing Then Exit Sub
            '-- ICD9CMコンボの選択し直しはしない
            If pNowICD9CM_Index <> cmb006MEN070F010.SelectedIndex Then
                '-- 分類コードセット入力時のコード
                setBunruiCode()
            End If

        Catch ex As Exception
            '-- エラー処理
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    ''' ICD9CMコンボチェック後処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmb006MEN070F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb006MEN070F010.Validated
        log(XCM.clsSysMst.logLevel.eDebugStart, System.Reflection.MethodBase.GetCurrentMethod().Name, "ICD9CMコンボチェック後処理 Start")

        ' Runs when focus leaves the combo. Text typed by hand that matches no list entry exactly
        ' (FindStringExact below 0) goes through setBunruiCode2, which looks the code up in the
        ' master instead of using a selected row.
        Try
            ' When the base form has set ValidatedSkip and focus is no longer inside the combo,
            ' validation is skipped. When focus is still in the combo, it still runs.
            If ValidatedSkip = True AndAlso cmb006MEN070F010.ContainsFocus = False Then Exit Sub
            If cmb006MEN070F010.FindStringExact(cmb006MEN070F010.Text) < 0 Then
                '-- 分類コードセットシート未入力時のコード
                setBunruiCode2()
            End If
        Catch ex As Exception
            '-- エラー処理
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "ボタン用のイベントの定義"
    ''' <summary>
    '''ICD9CMクリック処理 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn005MEN070F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn005MEN070F010.Click
        log(XCM.clsSysMst.logLevel.eStart, "btn005MEN070F010_Click", "ICD9CMクリック処理 Start")
        ' Focus moves to the combo before the search form opens, so focus returns there
        ' afterwards. The search receives both overwrite settings, the patient's gender code and
        ' the typed code. Its result arrives through rcvData under CONST_CMB006MEN070F010.
        Try
            '-- フォーカス設定
            cmb006MEN070F010.Focus()
            '-- ICD9CM分類コード検索画面起動
            nextForm(New XSP.XSP140F010(CONST_CMB006MEN070F010, cmb022MEN000F040.SelectedValue, cmb024MEN000F040.SelectedValue, BasicInfoRec.GENDER_CD, cmb006MEN070F010.Text))
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
    ''' <summary>
    '''名称検索クリック処理 クリック 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn008MEN070F010_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn008MEN070F010.Click
        log(XCM.clsSysMst.logLevel.eStart, "btn008MEN070F010_Click", "名称検索クリック処理 クリック Start")

        ' Same as the ICD9CM button, but it also passes the current test name text and uses the
        ' name-search key. rcvData handles that key in the same branch.
        Try
            '-- フォーカス設定
            cmb006MEN070F010.Focus()
            '-- ICD9CM分類コード検索画面起動
            nextForm(New XSP.XSP140F010(CONST_BTN008MEN070F010, cmb022MEN000F040.SelectedValue, cmb024MEN000F040.SelectedValue, BasicInfoRec.GENDER_CD, cmb006MEN070F010.Text, txt007MEN070F010.Text))
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "基本イベントの定義"
    ''' <summary>
    '''検査登録＿終了処理 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN070F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        log(XCM.clsSysMst.logLevel.eStart, "MEN070F010_FormClosing", "検査登録＿終了処理 Start")

        ' If loading failed or another handler already cancelled the close, nothing is saved.
        ' ClosedProc in Finally still receives the cancel flag and then returns immediately.
        Try
            '-- エラーが発生、中断の時入力値を保持しない
            If LoadError OrElse e.Cancel Then Exit Try
            ' Only entry mode remembers the overwrite combos. Shown restores them on the next open
            ' in entry mode.
            If ExeMode = Enum_ExeMode.eEntry Then
                '-- 入力値を保持
                SaveLastValue(LastValueCtl, Nothing)
            End If
            '-- 終了処理
            ClosingProc()
        Catch ex As Exception
            '-- 終了をキャンセル
            e.Cancel = True
            '-- エラー処理
            ErrorProc(ex, True)
        Finally
            '-- 閉じる処理
            Me.ClosedProc(e.Cancel)
        End Try
    End Sub
#End Region

#Region "独自処理メソッド"
    ''' <summary>
    ''' コントロール名の設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setControlName()
        log(XCM.clsSysMst.logLevel.eDebugStart, "setControlName", "コントロール名の設定 Start")

        ' Registers each detail control's name under a control ID in cliMEN010F060. Its
        ' chkTestInfo, called from chkDataRow and chkDataRowAll with this form, can then relate
        ' check items to these controls.
        Try
            '-- 検査登録コモンクラス用コントロール名設定
            cliMEN010F060.Item(clsMEN010F060.Enum_Control_ID.TEST_DIV) = cmb003MEN070F010.Name
            cliMEN010F060.Item(clsMEN010F060.Enum_Control_ID.ICD9CM_CD) = cmb006MEN070F010.Name
            cliMEN010F060.Item(clsMEN010F060.Enum_Control_ID.TEST_NM) = txt007MEN070F010.Name
            cliMEN010F060.Item(clsMEN010F060.Enum_Control_ID.SCORE_CD) = txt010MEN070F010.Name
            cliMEN010F060.Item(clsMEN010F060.Enum_Control_ID.TEST_DT) = dte012MEN070F010.Name
            cliMEN010F060.Item(clsMEN010F060.Enum_Control_ID.ASST_DIV) = cmb014MEN070F010.Name
            cliMEN010F060.Item(clsMEN010F060.Enum_Control_ID.REMARKS1) = txt017MEN070F010.Name
            cliMEN010F060.Item(clsMEN010F060.Enum_Control_ID.REMARKS2) = num019MEN070F010.Name
        Catch ex As Exception
            ' Rethrown so that the Load handler's catch reports the error and ends the load.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 表示切替_参照
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    '''   2010/11/02 LIS対応
    ''' </history>
    Private Sub showReferenceMode()
        log(XCM.clsSysMst.logLevel.eDebugStart, "showReferenceMode", "表示切替_参照処理 Start")

        ' Hides the save, print and related buttons and panels, and sets CanInput to False on
        ' every detail control. The grid can still be browsed, but no edits can be made.
        Try
            '-- 登録ボタン非表示
            btn004MEN000F010.Visible = False
            btn005MEN000F010.Visible = False
            pnl020MEN000F040.Visible = False '2011/12/05 不具合対応
            '-- 印刷ボタン非表示
            btn011MEN000F010.Visible = False
            btn013MEN000F010.Visible = False

            btn008MEN000F010.Visible = False
            pnl019MEN000F040.Visible = False    '2010/11/02 LIS対応
            pnl020MEN000F040.Visible = False    '2010/11/02 LIS対応

            '-- 参照モード
            btn008MEN070F010.Visible = False            ''名称検索ボタン 非表示
            '-- 検査歴情報コンポーネント参照化
            cmb003MEN070F010.CanInput = False           ''検査区分コンボ
            btn005MEN070F010.CanInput = False           ''ＩＣＤ9CMボタン不可
            cmb006MEN070F010.CanInput = False           ''ＩＣＤ9CM分類コードコンボ
            txt010MEN070F010.CanInput = False           ''点数表テキスト
            dte012MEN070F010.CanInput = False           ''実施日
            cmb014MEN070F010.CanInput = False           ''補助区分
            txt017MEN070F010.CanInput = False           ''備考１
            num019MEN070F010.CanInput = False           ''備考２
            txt007MEN070F010.CanInput = False           ''検査名称テキスト
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 新規レコード追加処理
    ''' </summary>
    ''' <param name="aOpeNmOneRec">分類コード検索からの戻り値（通常:Nothing）</param>
    ''' <remarks></remarks>
    ''' <history>
    '''    2010/08/19 dataViewのセルstyleに書式を設定する機能がつかっ
    ''' </history>
    Private Sub AddNewRow(Optional ByVal aOpeNmOneRec As XSP.datMTM_OPE_NM_OneRec = Nothing, Optional ByRef aAddSeq As Integer = Nothing)
        ' Adds a row at the end of the list, or refills the existing placeholder row. With no
        ' record it creates the "9" placeholder. With a master record it fills the row from that
        ' record and marks it "1". It then selects the row and updates pNowSerialNo.
        log(XCM.clsSysMst.logLevel.eDebugStart, "AddNewRow", "新規レコード追加処理 Start")

        Dim dgv001MEN070F010Row As DataGridViewRow = Nothing
        Dim datMtiTestRowView As DataRowView = Nothing
        Dim datMtiTestRow As DataRow = Nothing
        Dim iMaxSrl As Integer = 0                                              ' 連番
        Dim iFindRowIndex As Integer = 0                                        ' 検索行位置
        Dim sTstDivCd As String = String.Empty
        Dim sTstDivNm As String = String.Empty
        Dim sTstDivRyakuNm As String = String.Empty
        Dim TstDivFixedCd As String = String.Empty
        Dim TstDivDsporder As Nullable(Of Integer)
        Try
            ' The last grid row is taken to hold the largest serial number. sortDatMtiTest
            ' renumbers rows 1..n in display order, so after a sort the last row has the highest
            ' number. An empty grid starts from 0.
            If dgv001MEN070F010.Rows.Count = 0 Then                         ' 最大連番取得
                iMaxSrl = 0
            Else
                iMaxSrl = Me.dgv001MEN070F010.Rows(Me.dgv001MEN070F010.Rows.Count - 1).Cells(CONST_C01001MEN070F010).Value
            End If
            '-- 2011/10/12 行区分処理検証 不具合6 Start
            iFindRowIndex = srhSerialNo(iMaxSrl, True) '連番検索
            ' Example: the grid holds serials 1..3 and row 3 is an ordinary row. A fresh DataRow
            ' gets serial 4. If row 3 were the "9" placeholder, it would be reused with serial 3.
            If iFindRowIndex < 0 Then                                       '新規作成
                datMtiTestRow = datMtiTest.NewRow
                iMaxSrl = iMaxSrl + 1
            Else                                                            '上書き
                dgv001MEN070F010Row = dgv001MEN070F010.Rows(iFindRowIndex)
                datMtiTestRowView = dgv001MEN070F010Row.DataBoundItem
                datMtiTestRow = datMtiTestRowView.Row
                ' A last row that is not the placeholder (DBNull or "1" marker) is kept. A new row
                ' is created instead, so existing data is never overwritten.
                If datMtiTestRow("AddCol4NewRow").ToString <> "9" Then
                    '   新規追加行ではない時、新規として処理をする 
                    iFindRowIndex = -1
                    datMtiTestRow = datMtiTest.NewRow
                    ''-- 行位置は行の最後に設定                    
                    iMaxSrl = iMaxSrl + 1
                Else
                    ' The reused placeholder is edited inside BeginEdit/EndEdit, so the grid sees
                    ' one change instead of one per column.
                    datMtiTestRow.BeginEdit()
                    ''-- 行位置は位置を入れ替え                    
                End If
            End If

            ''-- 行位置は位置を入れ替え                    
            datMtiTestRow("TEST_SERIAL_NO") = iMaxSrl
            ' A record comes from the master search through rcvData. The row gets the form's
            ' patient, history and ch numbers, the default test division and the master's codes.
            ' The test date and the remaining fields stay empty for the user to complete.
            If Not aOpeNmOneRec Is Nothing Then                             '-- 連番(見た目の行位置)
                datMtiTestRow("PATIENT_NO") = Me.PatientNo
                datMtiTestRow("HSP_HISTORY_NO") = Me.HspHistoryNo
                datMtiTestRow("CH_NO") = Me.ChNo
                ' Asks clsMENCOMMON for a default entry of the division combo's data source (index
                ' argument 1), returning code, name, short name, fixed code and display order
                ' through the ByRef arguments.
                cliMENCOMMON.selectCodeKbnDefIndex(cmb003MEN070F010.DataSource, 1, sTstDivCd, sTstDivNm, sTstDivRyakuNm, _
                            TstDivFixedCd, TstDivDsporder, clsMENCOMMON.Enum_ScrKind.eTest)
                datMtiTestRow("TEST_DIV") = sTstDivCd                       ' スクリーン選択区分値	
                datMtiTestRow("TEST_DIV_NM") = sTstDivNm                    ' スクリーン選択区分略名
                datMtiTestRow("TEST_DIV_RNM") = sTstDivRyakuNm              ' スクリーン選択コード名称
                datMtiTestRow("TEST_DIV_FIXED_CD") = TstDivFixedCd          ' スクリーン選択区分固定コード
                ' A division without a display order is stored as DBNull instead of 0, so the sort
                ' on TEST_DIV_DSPORDER puts it before rows that have an order.
                datMtiTestRow("TEST_DIV_DSPORDER") = If(TstDivDsporder.HasValue, TstDivDsporder.Value, System.DBNull.Value) ' スクリーン選択区分表示順
                datMtiTestRow("ICD9CM_CD") = aOpeNmOneRec.ICD9CM1_CD        ' ICD9CM分類コード
                datMtiTestRow("TEST_NM") = aOpeNmOneRec.OPE_KANJI           ' 検査名称
                datMtiTestRow("SCORE_CD") = aOpeNmOneRec.K_CD               ' 点数表コード
                datMtiTestRow("L_GRP_CD") = aOpeNmOneRec.L_GRP_CD           ' 大科目ｸﾞﾙｰﾌﾟｺｰﾄﾞ
                datMtiTestRow("M_GRP_CD") = aOpeNmOneRec.M_GRP_CD           ' 中科目ｸﾞﾙｰﾌﾟｺｰﾄﾞ
                datMtiTestRow("DIGS3_GRP_CD") = aOpeNmOneRec.DIGS3_GRP_CD   ' 病名３桁ｸﾞﾙｰﾌﾟｺｰﾄﾞ
                datMtiTestRow("HSP_OPE_CD") = aOpeNmOneRec.HSP_OPE_CD       ' 院内検査ｺｰﾄﾞ
                datMtiTestRow("MNG_DIV") = aOpeNmOneRec.MNG_DIV             ' 分類履歴管理区分
                datMtiTestRow("MNG_NO") = aOpeNmOneRec.MNG_NO               ' 分類履歴管理番号
                datMtiTestRow("NEW_REG_DT") = Now                           ' 新規登録日付
                datMtiTestRow("LASTUPDUSER_CD") = XCM.clsSysMst.getLoginId  ' 最終更新者ｺｰﾄﾞ
                datMtiTestRow("LASTUPD_DT") = Now                           ' 最終更新日付
                ' aAddSeq is ByRef. When rcvData adds several records with one counter, they get
                ' sequence 1, 2, 3… and keep their chosen order under the sort string.
                aAddSeq = aAddSeq + 1
                datMtiTestRow("AddCol4NewRow") = "1"                        ''☆----------------------<サマリーコードでの並び
                datMtiTestRow("AddCol4RowSeq") = aAddSeq                    '-- int                    ''☆--入力順
            Else                                                        ''☆検索表示順表示条件
                ' Without a record the row becomes the blank placeholder "9". It sorts last and is
                ' not checked by chkDataRowAll. setDataRow sets its registration date when it is
                ' first saved.
                datMtiTestRow("AddCol4NewRow") = "9"                        ''☆--新規行-------<サマリーコードでの並び
            End If

            ' A fresh row has to be added to the table to appear in the grid. A reused placeholder
            ' is already in the table, so its edit is only closed. The up/down buttons are then
            ' refreshed, and the new serial is made current and selected.
            If iFindRowIndex < 0 Then
                '-- データテーブルに追加
                datMtiTest.Rows.Add(datMtiTestRow)
            Else
                '-- カレント行保存
                datMtiTestRow.EndEdit()
            End If
            '-- 上下移動処理　上下ボタン表示設定
            cliMENCOMMON.dspUpDownButtonFace(Me.dgv001MEN070F010, Me)
            ''-- 連番コントロールの設定
            pNowSerialNo = iMaxSrl
            '-- 連番をチェックしてカレントにする(中でフォーカス設定をしている)   　カレントフォーカス設定 ★フォーカスは新規行
            Call srhSerialNo(pNowSerialNo)
        Catch ex As Exception
            ' Errors go to the calling handler. All callers either rethrow or report through
            ' ErrorProc.
            Throw
        Finally
            If Not dgv001MEN070F010Row Is Nothing Then dgv001MEN070F010Row = Nothing
            If Not datMtiTestRowView Is Nothing Then datMtiTestRowView = Nothing
            If Not datMtiTestRow Is Nothing Then datMtiTestRow = Nothing
            iMaxSrl = 0
            iFindRowIndex = 0
            sTstDivCd = Nothing
            sTstDivRyakuNm = Nothing
            TstDivDsporder = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Adds one row copied from a past-record entry returned by MEN050F020. It uses the same
    ''' row-slot logic as AddNewRow: reuse the "9" placeholder when it is last, otherwise append
    ''' with the last serial + 1. Unlike AddNewRow, every field comes from the record, so the copied
    ''' row is complete, including date and remarks.
    ''' </summary>
    Private Sub AddTestOneRec(ByVal aOneRec As XSP.datMTI_TEST_PLUS_OneRec, ByRef aAddSeq As Integer)
        '新規追加行を使い、入力情報が複写できる様にする処理
        log(XCM.clsSysMst.logLevel.eDebugStart, "AddTestOneRec", "過去データ追加処理 Start")
        Dim dgv001MEN070F010Row As DataGridViewRow = Nothing
        Dim datMtiTestRowView As DataRowView = Nothing
        Dim datMtiTestRow As DataRow = Nothing
        Dim iMaxSrl As Integer = 0                                              ' 連番
        Dim iFindRowIndex As Integer = 0                                        ' 検索行位置

        Try
            ' An empty grid gives serial 0, so the first copied row gets serial 1.
            If dgv001MEN070F010.Rows.Count = 0 Then                         ' 最大連番取得
                iMaxSrl = 0
            Else
                iMaxSrl = Me.dgv001MEN070F010.Rows(Me.dgv001MEN070F010.Rows.Count - 1).Cells(CONST_C01001MEN070F010).Value
            End If
            '-- 2011/10/12 行区分処理検証 不具合6 Start
            iFindRowIndex = srhSerialNo(iMaxSrl, True) '連番検索
            If iFindRowIndex < 0 Then                                       '新規作成
                datMtiTestRow = datMtiTest.NewRow
                iMaxSrl = iMaxSrl + 1
            Else                                                            '上書き
                dgv001MEN070F010Row = dgv001MEN070F010.Rows(iFindRowIndex)
                datMtiTestRowView = dgv001MEN070F010Row.DataBoundItem
                datMtiTestRow = datMtiTestRowView.Row
                ' Only the blank placeholder may be overwritten. Any other last row causes a new
                ' row to be appended.
                If datMtiTestRow("AddCol4NewRow").ToString <> "9" Then
                    '   新規追加行ではない時、新規として処理をする 
                    iFindRowIndex = -1
                    datMtiTestRow = datMtiTest.NewRow
                    iMaxSrl = iMaxSrl + 1                                   ''-- 行位置は行の最後に設定                    
                Else
                    datMtiTestRow.BeginEdit()                               ''-- 行位置は位置を入れ替え                    
                End If
            End If

            ' Patient, history and ch numbers come from this form, not the source record, so a
            ' copy from an earlier stay is filed under the current one. The registration and
            ' update stamps are set to now and to the logged-in user.
            datMtiTestRow("TEST_SERIAL_NO") = iMaxSrl
            datMtiTestRow("PATIENT_NO") = Me.PatientNo
            datMtiTestRow("HSP_HISTORY_NO") = Me.HspHistoryNo
            datMtiTestRow("CH_NO") = Me.ChNo
            datMtiTestRow("NEW_REG_DT") = Now                           ' 新規登録日付
            datMtiTestRow("LASTUPD_DT") = Now                           ' 最終更新日付
            datMtiTestRow("LASTUPDUSER_CD") = XCM.clsSysMst.getLoginId  ' 最終更新者ｺｰﾄﾞ

            datMtiTestRow("TEST_DIV") = aOneRec.TEST_DIV                        ' スクリーン選択区分値	
            datMtiTestRow("TEST_DIV_NM") = aOneRec.TEST_DIV_NM                  ' スクリーン選択区分略名
            datMtiTestRow("TEST_DIV_RNM") = aOneRec.TEST_DIV_RNM                ' スクリーン選択コード名称
            datMtiTestRow("TEST_DIV_FIXED_CD") = aOneRec.TEST_DIV_FIXED_CD      ' スクリーン選択区分固定コード
            ' Nullable display order and remarks2 are written only when they have a value. A new
            ' row keeps DBNull. A reused placeholder keeps whatever it already held.
            If aOneRec.TEST_DIV_DSPORDER.HasValue Then
                datMtiTestRow("TEST_DIV_DSPORDER") = aOneRec.TEST_DIV_DSPORDER.Value ' スクリーン選択区分表示順
            End If
            datMtiTestRow("ICD9CM_CD") = aOneRec.ICD9CM_CD                          ' ICD9CM分類コード
            datMtiTestRow("TEST_NM") = aOneRec.TEST_NM                              ' 検査名称
            datMtiTestRow("SCORE_CD") = aOneRec.SCORE_CD                            ' 点数表コード
            datMtiTestRow("ASST_DIV") = aOneRec.ASST_DIV                            ' 補助区分
            datMtiTestRow("REMARKS1") = aOneRec.REMARKS1                            ' 備考１
            If aOneRec.REMARKS2.HasValue Then
                datMtiTestRow("REMARKS2") = aOneRec.REMARKS2.Value                  ' 備考２
            End If
            datMtiTestRow("L_GRP_CD") = aOneRec.L_GRP_CD                            ' 大科目ｸﾞﾙｰﾌﾟｺｰﾄﾞ
            datMtiTestRow("M_GRP_CD") = aOneRec.M_GRP_CD                            ' 中科目ｸﾞﾙｰﾌﾟｺｰﾄﾞ
            datMtiTestRow("DIGS3_GRP_CD") = aOneRec.DIGS3_GRP_CD                    ' 病名３桁ｸﾞﾙｰﾌﾟｺｰﾄﾞ
            datMtiTestRow("HSP_OPE_CD") = aOneRec.HSP_OPE_CD                        ' 院内検査ｺｰﾄﾞ
            datMtiTestRow("MNG_DIV") = aOneRec.MNG_DIV                              ' 分類履歴管理区分
            datMtiTestRow("MNG_NO") = aOneRec.MNG_NO                                ' 分類履歴管理番号

            ' Copied rows are marked "1" with an increasing entry sequence. Several rows returned
            ' together keep their returned order until setDataRow clears the markers through
            ' resetNewRow.
            aAddSeq = aAddSeq + 1
            datMtiTestRow("AddCol4NewRow") = "1"                        ''☆----------------------<サマリーコードでの並び
            datMtiTestRow("AddCol4RowSeq") = aAddSeq                    ''☆入力順


            ' Same add-or-close choice as AddNewRow: a new row goes into the table, while a reused
            ' placeholder only ends its edit.
            If iFindRowIndex < 0 Then
                '-- データテーブルに追加
                datMtiTest.Rows.Add(datMtiTestRow)
            Else
                '-- カレント行保存
                datMtiTestRow.EndEdit()
            End If

            cliMENCOMMON.dspUpDownButtonFace(Me.dgv001MEN070F010, Me)        ''-- 上下移動処理　上下ボタン表示設定
            Me.pNowSerialNo = iMaxSrl                                       ''-- 連番コントロールの設定
            ' Each added row becomes current in turn. After a multi-row return, the last copied
            ' row is selected until rcvData calls dspDataRow and sortDatMtiTest.
            Call srhSerialNo(pNowSerialNo)                ''-- 連番をチェックしてカレントにする(中でフォーカス設定をしている)   　カレントフォーカス設定 ★フォーカスは新規行

        Catch ex As Exception
            Throw
        Finally
            If Not dgv001MEN070F010Row Is Nothing Then dgv001MEN070F010Row = Nothing
            If Not datMtiTestRowView Is Nothing Then datMtiTestRowView = Nothing
            If Not datMtiTestRow Is Nothing Then datMtiTestRow = Nothing
            iMaxSrl = 0
            iFindRowIndex = 0
        End Try
    End Sub
    ''' <summary>
    ''' 検査区分ディフォルト選択処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub selcmbKbn_DefIndex()
        ' Fills an empty test division combo with the default division, so a new row never shows a
        ' blank division. A combo that already has text is left alone.
        log(XCM.clsSysMst.logLevel.eDebugStart, "selcmbKbn_DefIndex", "検査区分ディフォルト選択処理 Start")

        Dim sTstDivCd As String = String.Empty             ''検査区分ｺｰﾄﾞ
        Dim sTstDivNm As String = String.Empty             ''検査区分名称
        Dim sTstDivRyakuNm As String = String.Empty        ''検査区分略名
        Dim TstDivFixedCd As String = String.Empty         ''検査区分固定ｺｰﾄﾞ
        Dim TstDivDsporder As Nullable(Of Integer)         ''検査区分表示順

        Try
            '新規時検査区分を一番最初のレコードを選択し、新規行のコンボボックスに設定する。
            If String.IsNullOrEmpty(cmb003MEN070F010.Text) Then
                ' The same default lookup as in AddNewRow (index argument 1). Only the returned
                ' code is used, to select the matching combo entry.
                cliMENCOMMON.selectCodeKbnDefIndex(cmb003MEN070F010.DataSource, 1, sTstDivCd, sTstDivNm, sTstDivRyakuNm, _
                            TstDivFixedCd, TstDivDsporder, clsMENCOMMON.Enum_ScrKind.eTest)
                cliCom.setComboValue(cmb003MEN070F010, sTstDivCd)
            End If

        Catch ex As Exception
            Throw
        Finally
            sTstDivCd = Nothing
            sTstDivRyakuNm = Nothing
            TstDivDsporder = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' 分類コードセット処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setBunruiCode()
        ' Fills the group-code and management labels, and possibly the name and score boxes, after
        ' the ICD9CM combo selection changes. The name and score boxes keep their existing text
        ' only when their overwrite combo is not eNG and the box is not empty. Otherwise they take
        ' the master's name and K_CD, or are cleared.
        log(XCM.clsSysMst.logLevel.eDebugStart, "setBunruiCode", "分類コードセット処理 Start")
        Dim dtrOpe As DataRow = Nothing
        Dim alOpeDa As ArrayList = Nothing
        Dim datOpeNmOneRec As XSP.datMTM_OPE_NM_OneRec = Nothing

        ' Skipped while no row is displayed, and while pIcd9CmChFlg is set. dspDataRow,
        ' setICD9CMComboDataSource and rcvData set that flag while they write the combo
        ' themselves, so their values are not overwritten.
        Try
            '-- 表示位置がなしの時処理をしない
            If pNowSerialNo = 0 Then Exit Sub
            '-- コードを自動設定を行っているのか
            If pIcd9CmChFlg = True Then Exit Sub
            '-- 分類コードの選択行
            dtrOpe = cmb006MEN070F010.SelectedRowValue
            ' A selected list entry supplies all values directly from its DataRow. Without a
            ' selected entry, the combo text decides between clearing and a master lookup.
            Select Case Not dtrOpe Is Nothing
                Case True
                    With dtrOpe
                        ' Label values are copied unconditionally. setDataRow later writes them
                        ' into the row's L_GRP_CD, M_GRP_CD, DIGS3_GRP_CD, MNG_DIV, MNG_NO and
                        ' HSP_OPE_CD columns.
                        lbl021MEN070F010.Text = .Item("L_GRP_CD").ToString      'L_GRP_CD
                        lbl023MEN070F010.Text = .Item("M_GRP_CD").ToString      'M_GRP_CD
                        lbl025MEN070F010.Text = .Item("DIGS3_GRP_CD").ToString  'DIGS3_GRP_CD
                        lbl029MEN070F010.Text = .Item("MNG_DIV").ToString       'W_MNG_DIV
                        lbl030MEN070F010.Text = .Item("MNG_NO").ToString        'W_MNG_NO
                        lbl027MEN070F010.Text = .Item("HSP_OPE_CD").ToString    'HSP_OPE_CD
                        '        'The ICD9CM list is opend;Data is in name text box.
                        '        '検査名称がICD9CM名（OPE_KANJI)と重複する
                        If Not cmb022MEN000F040.SelectedValue = XCM.clsConst.Enum_OverWrite.eNG AndAlso _
                           Not String.IsNullOrEmpty(txt007MEN070F010.Text) Then
                        Else
                            ''ｺﾝﾎﾞﾎﾞｯｸｽの表示値と検査名を一致させる(入力制御の必須チェックconvertが正しく行われない)
                            txt007MEN070F010.Text = .Item("OPE_KANJI").ToString
                        End If

                        '        '-- The ICD9CM list is opend;Data is in point column.
                        If Not cmb024MEN000F040.SelectedValue = XCM.clsConst.Enum_OverWrite.eNG AndAlso _
                           Not String.IsNullOrEmpty(txt010MEN070F010.Text) Then
                        Else
                            ' Same rule as for the name: with cmb024 set to eNG, or with an empty
                            ' score box, the score box takes the entry's K_CD. Otherwise the
                            ' user's score stays.
                            txt010MEN070F010.Text = .Item("K_CD").ToString      'K_CD
                        End If
                    End With

                Case False
                    ' Empty combo text clears all six labels. The name and score boxes are cleared
                    ' under the same overwrite rule that would otherwise fill them.
                    If String.IsNullOrEmpty(cmb006MEN070F010.Text) Then
                        lbl021MEN070F010.Text = Nothing     'L_GRP_CD
                        lbl023MEN070F010.Text = Nothing     'M_GRP_CD
                        lbl025MEN070F010.Text = Nothing     'DIGS3_GRP_CD
                        lbl029MEN070F010.Text = Nothing     'W_MNG_DIV
                        lbl030MEN070F010.Text = Nothing     'W_MNG_NO
                        lbl027MEN070F010.Text = Nothing     'HSP_OPE_CD
                        '        'The ICD9CM list is opend;Data is in name text box.
                        '        '検査名称がICD9CM名（OPE_KANJI)と重複する
                        If Not cmb022MEN000F040.SelectedValue = XCM.clsConst.Enum_OverWrite.eNG AndAlso _
                           Not String.IsNullOrEmpty(txt007MEN070F010.Text) Then
                        Else
                            ''ｺﾝﾎﾞﾎﾞｯｸｽの表示値と検査名を一致させる(入力制御の必須チェックconvertが正しく行われない)
                            txt007MEN070F010.Text = Nothing
                        End If

                        '        '-- The ICD9CM list is opend;Data is in point column.
                        If Not cmb024MEN000F040.SelectedValue = XCM.clsConst.Enum_OverWrite.eNG AndAlso _
                           Not String.IsNullOrEmpty(txt010MEN070F010.Text) Then
                        Else
                            txt010MEN070F010.Text = Nothing      'K_CD
                        End If
                    Else
                        ' Text that is not a selected entry is looked up in the name master by the
                        ' exact ICD9CM code.
                        Using cliDB As New XSP.clsMTM_OPE_NM
                            alOpeDa = cliDB.getMTM_OPE_NM_SAME_ICD9CM_CD(cmb006MEN070F010.Text) ''検索設定された分類コードを使用し、条件にあったレコードを取得する
                        End Using

                        Select Case Not alOpeDa Is Nothing
                            Case True
                                ' Only the first matching master record is used when several share
                                ' the code.
                                datOpeNmOneRec = alOpeDa(0)
                                With datOpeNmOneRec
                                    lbl021MEN070F010.Text = .L_GRP_CD           'L_GRP_CD
                                    lbl023MEN070F010.Text = .M_GRP_CD           'M_GRP_CD
                                    lbl025MEN070F010.Text = .DIGS3_GRP_CD       'DIGS3_GRP_CD
                                    lbl029MEN070F010.Text = .MNG_DIV            'W_MNG_DIV
                                    lbl030MEN070F010.Text = .MNG_NO             'W_MNG_NO
                                    lbl027MEN070F010.Text = .HSP_OPE_CD         'HSP_OPE_CD

                                    '-- The ICD9CM list is opend;Data is in name text box.
                                    '検査名称がICD9CM名（OPE_KANJI)と重複する
                                    If Not cmb022MEN000F040.SelectedValue = XCM.clsConst.Enum_OverWrite.eNG AndAlso _
                                       Not String.IsNullOrEmpty(txt007MEN070F010.Text) Then
                                    Else
                                        ''ｺﾝﾎﾞﾎﾞｯｸｽの表示値と検査名を一致させる(入力制御の必須チェックconvertが正しく行われない)
                                        txt007MEN070F010.Text = .OPE_KANJI
                                    End If

                                    '-- The ICD9CM list is opend;Data is in point column.
                                    If Not cmb024MEN000F040.SelectedValue = XCM.clsConst.Enum_OverWrite.eNG AndAlso _
                                       Not String.IsNullOrEmpty(txt010MEN070F010.Text) Then
                                    Else
                                        txt010MEN070F010.Text = .K_CD       'K_CD
                                    End If
                                End With
                            ' The code is not in the master. The management and hospital code
                            ' labels are cleared, the name and score are cleared under the
                            ' overwrite rule, and getICD9CMToBunruCode is given the code and the
                            ' three group labels.
                            Case Else
                                lbl029MEN070F010.Text = Nothing     'W_MNG_DIV
                                lbl030MEN070F010.Text = Nothing     'W_MNG_NO
                                lbl027MEN070F010.Text = Nothing     'HSP_OPE_CD

                                '-- The ICD9CM list is opend;Data is in name text box.
                                '検査名称がICD9CM名（OPE_KANJI)と重複する
                                If Not cmb022MEN000F040.SelectedValue = XCM.clsConst.Enum_OverWrite.eNG AndAlso _
                                   Not String.IsNullOrEmpty(txt007MEN070F010.Text) Then
                                Else
                                    ''ｺﾝﾎﾞﾎﾞｯｸｽの表示値と検査名を一致させる(入力制御の必須チェックconvertが正しく行われない)
                                    txt007MEN070F010.Text = Nothing
                                End If

                                '-- The ICD9CM list is opend;Data is in point column.
                                If Not cmb024MEN000F040.SelectedValue = XCM.clsConst.Enum_OverWrite.eNG AndAlso _
                                   Not String.IsNullOrEmpty(txt010MEN070F010.Text) Then
                                Else
                                    txt010MEN070F010.Text = Nothing     'K_CD
                                End If

                                '-- 分類コード設定
                                cliMENCOMMON.getICD9CMToBunruCode(cmb006MEN070F010.Text, lbl021MEN070F010.Text, _
                                                                    lbl023MEN070F010.Text, lbl025MEN070F010.Text)
                        End Select
                    End If
            End Select
            '-- 今の状態を保持
            pNowICD9CM_Text = cmb006MEN070F010.Text
        Catch ex As Exception
            ' Rethrown to the combo event handler, which reports it through ErrorProc.
            Throw
        Finally
            dtrOpe = Nothing
            alOpeDa = Nothing
            datOpeNmOneRec = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 分類コードセット処理
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    '''   2013/06/24 315 重要度:高 PTお知らせNo88？
    ''' </history>
    Private Sub setBunruiCode2()
        ' Runs from the combo's Validated event when the typed text matches no list entry. It has
        ' the same skip rules and fill logic as setBunruiCode's branch for no selected entry:
        ' empty text clears, otherwise the code is looked up in the master.
        log(XCM.clsSysMst.logLevel.eDebugStart, "setBunruiCode2", "分類コードセット処理 Start")
        Dim alOpeDa As ArrayList = Nothing
        Dim datOpeNmOneRec As XSP.datMTM_OPE_NM_OneRec = Nothing

        Try
            '-- 表示位置がなしの時処理をしない
            If pNowSerialNo = 0 Then Exit Sub
            '-- コードを自動設定を行っているのか
            If pIcd9CmChFlg = True Then Exit Sub
            '-- 分類コードが未入力の時
            Select Case True
                ' Empty code: all six labels are cleared, and the name and score boxes are cleared
                ' unless their overwrite combo is not eNG and they already hold text.
                Case String.IsNullOrEmpty(cmb006MEN070F010.Text)
                    lbl021MEN070F010.Text = Nothing     'L_GRP_CD
                    lbl023MEN070F010.Text = Nothing     'M_GRP_CD
                    lbl025MEN070F010.Text = Nothing     'DIGS3_GRP_CD
                    lbl029MEN070F010.Text = Nothing     'W_MNG_DIV
                    lbl030MEN070F010.Text = Nothing     'W_MNG_NO
                    lbl027MEN070F010.Text = Nothing     'HSP_OPE_CD
                    '-- The ICD9CM list is opend;Data is in name text box.
                    '検査名称がICD9CM名（OPE_KANJI)と重複する
                    If Not cmb022MEN000F040.SelectedValue = XCM.clsConst.Enum_OverWrite.eNG AndAlso _
                       Not String.IsNullOrEmpty(txt007MEN070F010.Text) Then
                    Else
                        ''ｺﾝﾎﾞﾎﾞｯｸｽの表示値と検査名を一致させる(入力制御の必須チェックconvertが正しく行われない)
                        txt007MEN070F010.Text = Nothing
                    End If
                    '-- The ICD9CM list is opend;Data is in point column.
                    If Not cmb024MEN000F040.SelectedValue = XCM.clsConst.Enum_OverWrite.eNG AndAlso _
                       Not String.IsNullOrEmpty(txt010MEN070F010.Text) Then
                    Else
                        txt010MEN070F010.Text = Nothing      'K_CD
                    End If
                Case Else           'CmbICD9CM.Text <> "" 
                    ' Looks up master records whose ICD9CM code equals the typed text, and takes
                    ' the first one as the source.
                    Using cliDB As New XSP.clsMTM_OPE_NM
                        alOpeDa = cliDB.getMTM_OPE_NM_SAME_ICD9CM_CD(cmb006MEN070F010.Text) ''検索設定された分類コードを使用し、条件にあったレコードを取得する
                    End Using

                    Select Case Not alOpeDa Is Nothing
                        Case True
                            ' With a match, labels, name and score are filled exactly as
                            ' setBunruiCode does for a selected entry.
                            datOpeNmOneRec = alOpeDa(0)
                            With datOpeNmOneRec
                                lbl021MEN070F010.Text = .L_GRP_CD       'L_GRP_CD
                                lbl023MEN070F010.Text = .M_GRP_CD       'M_GRP_CD
                                lbl025MEN070F010.Text = .DIGS3_GRP_CD   'DIGS3_GRP_CD
                                lbl029MEN070F010.Text = .MNG_DIV        'W_MNG_DIV
                                lbl030MEN070F010.Text = .MNG_NO         'W_MNG_NO
                                lbl027MEN070F010.Text = .HSP_OPE_CD     'HSP_OPE_CD

                                '-- The ICD9CM list is opend;Data is in name text box.
                                '検査名称がICD9CM名（OPE_KANJI)と重複する
                                If Not cmb022MEN000F040.SelectedValue = XCM.clsConst.Enum_OverWrite.eNG AndAlso _
                                   Not String.IsNullOrEmpty(txt007MEN070F010.Text) Then
                                Else
                                    txt007MEN070F010.Text = .OPE_KANJI
                                End If
                                '-- The ICD9CM list is opend;Data is in point column.
                                If Not cmb024MEN000F040.SelectedValue = XCM.clsConst.Enum_OverWrite.eNG AndAlso _
                                   Not String.IsNullOrEmpty(txt010MEN070F010.Text) Then
                                Else
                                    txt010MEN070F010.Text = .K_CD           'K_CD
                                End If
                            End With
                        ' No match: the management and hospital code labels are cleared, and the
                        ' three group labels are set by getICD9CMToBunruCode from the typed code.
                        Case Else
                            lbl029MEN070F010.Text = Nothing     'W_MNG_DIV
                            lbl030MEN070F010.Text = Nothing     'W_MNG_NO
                            lbl027MEN070F010.Text = Nothing     'HSP_OPE_CD
                            '-- The ICD9CM list is opend;Data is in name text box.
                            '検査名称がICD9CM名（OPE_KANJI)と重複する
                            If Not cmb022MEN000F040.SelectedValue = XCM.clsConst.Enum_OverWrite.eNG AndAlso _
                               Not String.IsNullOrEmpty(txt007MEN070F010.Text) Then
                            Else
                                ''ｺﾝﾎﾞﾎﾞｯｸｽの表示値と検査名を一致させる(入力制御の必須チェックconvertが正しく行われない)
                                txt007MEN070F010.Text = Nothing
                            End If
                            '-- The ICD9CM list is opend;Data is in point column.
                            If Not cmb024MEN000F040.SelectedValue = XCM.clsConst.Enum_OverWrite.eNG AndAlso _
                               Not String.IsNullOrEmpty(txt010MEN070F010.Text) Then
                            Else
                                txt010MEN070F010.Text = Nothing     'K_CD
                            End If
                            '-- 分類コード設定
                            cliMENCOMMON.getICD9CMToBunruCode(cmb006MEN070F010.Text, lbl021MEN070F010.Text, _
                                                                lbl023MEN070F010.Text, lbl025MEN070F010.Text)
                    End Select
            End Select
            '-- 今の状態を保持
            pNowICD9CM_Text = cmb006MEN070F010.Text
        Catch ex As Exception
            Throw
        Finally
            alOpeDa = Nothing
            datOpeNmOneRec = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 連番を探しカレントにする
    ''' </summary>
    ''' <param name="aSerialNo">連番</param>
    ''' <param name="aMvFlg">スクロールフラグ Trueの時カレントの移動をしない</param>
    ''' <remarks></remarks>
    Private Function srhSerialNo(ByVal aSerialNo As Integer, Optional ByVal aMvFlg As Boolean = False, _
                                Optional ByVal aDisplayScroll As Boolean = True) As Integer
        ' Finds the grid row whose serial-number column equals aSerialNo and returns its index, or
        ' -1 when none matches. Unless aMvFlg is True it also selects that row and optionally
        ' scrolls it to the top. Many callers use it with aMvFlg True just to turn pNowSerialNo
        ' into a row index for setDataRow.
        log(XCM.clsSysMst.logLevel.eDebugStart, "srhSerialNo", "連番を探しカレントにする Start")

        Dim iFindRowIdx As Integer = -1
        Dim intwork As Integer = 0

        Try
            ' Linear scan in grid order. With duplicate serial numbers the first match wins.
            For intwork = 0 To Me.dgv001MEN070F010.Rows.Count - 1
                If Me.dgv001MEN070F010.Rows(intwork).Cells(CONST_C01001MEN070F010).Value = aSerialNo Then
                    ' With aMvFlg True nothing visible changes, which is how callers look up the
                    ' row to commit without moving.
                    If Not aMvFlg Then
                        Me.dgv001MEN070F010.Rows(intwork).Selected = True
                        ' Selects the row and its second cell. The second-cell index is also used
                        ' by other selection code in this form.
                        Me.dgv001MEN070F010.Rows(intwork).Cells(1).Selected = True
                        If aDisplayScroll Then
                            ' PageDown passes False, so its target is selected without being
                            ' forced to the top. Other callers scroll the match into the first
                            ' visible position.
                            Me.dgv001MEN070F010.FirstDisplayedScrollingRowIndex = intwork
                        End If
                        Me.dgv001MEN070F010.Refresh()
                    End If
                    iFindRowIdx = intwork
                    Exit For
                End If
            Next

        Catch ex As Exception
            Throw
        Finally
            intwork = 0
        End Try
        ' -1 tells AddNewRow and its copies to append a row, and tells setDataRow to return False.
        Return iFindRowIdx
    End Function
    ''' <summary>
    ''' 修正表示処理
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    '''    2012/01/17 病棟引継滞留項目詰まり
    ''' </history>
    Private Sub dspDataRow()
        ' Copies the grid's current row into the detail controls and records its serial number in
        ' pNowSerialNo. pNowSerialNo is how every later commit finds the row these controls belong
        ' to.
        log(XCM.clsSysMst.logLevel.eDebugStart, "dspDataRow", "修正表示処理 Start")

        Dim dgv001MEN070F010Row As DataGridViewRow = Nothing
        Dim datMtiTestRowView As DataRowView = Nothing
        Dim datMtiTestRow As DataRow = Nothing

        Try
            dgv001MEN070F010Row = Me.dgv001MEN070F010.CurrentRow            'Ｒｏｗｓ
            ' With no current row (an empty grid), nothing is shown and pNowSerialNo keeps its
            ' previous value.
            If dgv001MEN070F010Row Is Nothing Then Exit Sub

            datMtiTestRowView = dgv001MEN070F010Row.DataBoundItem
            datMtiTestRow = datMtiTestRowView.Row
            ' From here on, setDataRow and the combo handlers treat this row as the one being
            ' edited.
            pNowSerialNo = datMtiTestRow("TEST_SERIAL_NO")
            '-- 検査名称
            Me.txt007MEN070F010.Text = datMtiTestRow("TEST_NM").ToString
            '-- 実施日
            If IsDBNull(datMtiTestRow("TEST_DT")) Then
                ' A missing test date is shown as Date.MinValue, which the date control is given
                ' as its empty value.
                Me.dte012MEN070F010.DateValue = Date.MinValue
            Else
                Me.dte012MEN070F010.DateValue = CDate(datMtiTestRow("TEST_DT"))
            End If
            '-- 補助区分
            cliCom.setComboValue(Me.cmb014MEN070F010, datMtiTestRow("ASST_DIV").ToString)
            '-- 点数表コード
            Me.txt010MEN070F010.Text = datMtiTestRow("SCORE_CD").ToString
            '-- 備考１
            Me.txt017MEN070F010.Text = datMtiTestRow("REMARKS1").ToString
            '-- 備考２
            Me.num019MEN070F010.Text = datMtiTestRow("REMARKS2").ToString
            '-- ICD9CMコンボを自動設定しているのか
            pIcd9CmChFlg = True
            ' pIcd9CmChFlg was set just above. Selecting the combo entry by code, management
            ' division and number raises SelectedIndexChanged, and setBunruiCode then returns at
            ' once instead of replacing the name and score just loaded.
            cliCom.setManyValueComboValue(Me.cmb006MEN070F010, datMtiTestRow("ICD9CM_CD").ToString, datMtiTestRow("MNG_DIV").ToString, datMtiTestRow("MNG_NO").ToString)
            '-- 検査区分
            cliCom.setComboValue(Me.cmb003MEN070F010, datMtiTestRow("TEST_DIV").ToString)
            '-- 大科目ｸﾞﾙｰﾌﾟｺｰﾄﾞ
            lbl021MEN070F010.Text = datMtiTestRow("L_GRP_CD").ToString
            '-- 中科目ｸﾞﾙｰﾌﾟｺｰﾄﾞ
            lbl023MEN070F010.Text = datMtiTestRow("M_GRP_CD").ToString
            '-- 病名３桁ｸﾞﾙｰﾌﾟｺｰﾄﾞ
            lbl025MEN070F010.Text = datMtiTestRow("DIGS3_GRP_CD").ToString
            '-- 院内検査ｺｰﾄﾞ
            lbl027MEN070F010.Text = datMtiTestRow("HSP_OPE_CD").ToString
            '-- 分類履歴管理区分
            lbl029MEN070F010.Text = datMtiTestRow("MNG_DIV").ToString
            '-- 分類履歴管理番号
            lbl030MEN070F010.Text = datMtiTestRow("MNG_NO").ToString
            '-- 最終更新日付
            lbl032MEN070F010.Text = cliMENCOMMON.getDateFormat(datMtiTestRow("LASTUPD_DT"))
            '-- データ取込日付 
            lbl034MEN070F010.Text = cliMENCOMMON.getDateFormat(datMtiTestRow("DATA_CAPTURE_DT"))
            '-- 新規登録日付
            lbl036MEN070F010.Text = cliMENCOMMON.getDateFormat(datMtiTestRow("NEW_REG_DT"))
            '-- 上下移動処理　上下ボタン表示設定
            If ExeMode = Enum_ExeMode.eEntry Then
                ' Entry mode only: refreshes the up/down buttons and fills an empty division with
                ' the default.
                cliMENCOMMON.dspUpDownButtonFace(Me.dgv001MEN070F010, Me)
                '-- 検査区分のDropDownリストBox選択可能な項目があるか調べ表示(AddNewRowの時だけ)　デフォルト連番セット問題    
                selcmbKbn_DefIndex()
                '-- 検査区分のディフォルトを記憶
                If datMtiTestRow("AddCol4NewRow").ToString = "9" Then
                    ' For the placeholder, the default division just filled in is remembered.
                    ' chkDataRow treats a division equal to this value as not entered, so a
                    ' placeholder with only the default division counts as blank.
                    pFirstSelectValue = cmb003MEN070F010.Text           '新規追加行の時
                Else
                    pFirstSelectValue = String.Empty                    '新規時以外の時
                End If
                '-- 2012/01/17 病棟引継滞留項目詰まり  End
            End If
        Catch ex As Exception
            Throw
        Finally
            ' Cleared in Finally, so a failure while loading still leaves combo events free to
            ' derive codes again.
            pIcd9CmChFlg = False
            If Not datMtiTestRowView Is Nothing Then datMtiTestRowView = Nothing
            If Not datMtiTestRow Is Nothing Then datMtiTestRow = Nothing
            If Not dgv001MEN070F010Row Is Nothing Then dgv001MEN070F010Row = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' グリッド上下移動処理 
    ''' </summary>
    ''' <param name="aUpFlg">True:上矢印 False:下矢印</param>
    ''' <remarks></remarks>
    Private Sub GrdRowUpDownIndex(ByVal aUpFlg As Boolean)
        ' Moves the edit one row up or down. It looks up the current row, commits the controls
        ' into it, selects the neighbour, and shows that row.
        log(XCM.clsSysMst.logLevel.eDebugStart, "GrdRowUpDownIndex", "グリッド上下移動処理 クリック Start")

        Dim iDarRow As Integer = 0
        Dim iSerialNo As Integer = 0

        ' iSerialNo holds a row index, not a serial number. Example: current row 4 and Up gives 3.
        ' A target of -1 or RowCount is ignored by the range check.
        Try
            '-- 選択しているデータグリットビューの行を取得
            iDarRow = srhSerialNo(pNowSerialNo, True)
            '-- 選択している行の一つ上又は下の行位置を取得
            iSerialNo = IIf(aUpFlg, iDarRow - 1, iDarRow + 1)
            '-- セットデータを行に反映させる 
            If setDataRow(iDarRow, False) = False Then
                ' Validation failed or the row could not be found, so the selection does not move.
                Exit Sub
            End If
            '-- 連番をチェックしてカレントにする
            If iSerialNo >= 0 AndAlso iSerialNo < Me.dgv001MEN070F010.RowCount Then Me.dgv001MEN070F010.Rows(iSerialNo).Cells(1).Selected = True
            '-- 修正表示
            Call dspDataRow()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 修正データグリッド反映処理
    ''' </summary>
    ''' <param name="aRowIndex">処理対象のグリッド行位置</param>
    ''' <remarks></remarks>
    Private Function setDataRow(ByVal aRowIndex As Integer, Optional ByVal aFocusSelect As Boolean = True) As Boolean
        ' Writes the detail controls back into the grid row at aRowIndex after validating them. It
        ' returns True when there is nothing to write or the write succeeded, and False when
        ' validation fails or the row is missing. Most grid movement and function keys call it
        ' first and stop on False.
        log(XCM.clsSysMst.logLevel.eDebugStart, "setDataRow", "修正データグリッド反映処理 Start")

        '@@   2010/09/23  DataRow.BeginEdi後データの操作が失敗した時の対応
        '@@                    失敗した場合、DataRow.CancelEdit(RowState=Unchanged)した
        Dim dgv001MEN070F010Row As DataGridViewRow = Nothing
        Dim datMtiTestRowView As DataRowView = Nothing
        Dim datMtiTestRow As DataRow = Nothing
        ' Tracks whether any field helper returned True. If none did, the edit is cancelled at the
        ' end.
        Dim rtnShtsFlg As Boolean = True                ''シート反映処理(Function)結果

        Try
            '-- 検査情報レコード追加時のみ処理を行う
            If ExeMode <> Enum_ExeMode.eEntry Then Return True

            '-- 行が存在しない時処理を行わない
            If Me.dgv001MEN070F010.Rows.Count = 0 Then
                ' An empty grid has no row to write to, which counts as success.
                Return True                                        ' True:問題なし
            End If
            '-- 処理位置が連番と決まったので検索範囲が違う
            If aRowIndex < 0 Then
                ' A negative index (the pNowSerialNo row was not found) means the target row is
                ' unknown, so callers stay where they are.
                Return False
            End If

            ''-- 入力チェック(親子)
            If Me.ValidateChildren = False Then
                ' Runs each child control's own validation first. Any failure stops before the
                ' data-level check.
                Return False
            End If

            '-- 画面項目からテーブルに反映
            '@@   2010/09/23  DataRow.BeginEdi後データの操作が失敗した時の対応
            '@@                    失敗した場合、DataRow.CancelEdit()
            rtnShtsFlg = False
            dgv001MEN070F010Row = Me.dgv001MEN070F010.Rows(aRowIndex)
            datMtiTestRowView = dgv001MEN070F010Row.DataBoundItem
            datMtiTestRow = datMtiTestRowView.Row

            '-- チェック 
            Select Case Me.chkDataRow()
                ' Cancel means no detail control has input. The row is left unchanged and the
                ' caller may move on.
                Case MsgBoxResult.Cancel
                    '' 入力なし
                    Return True
                ' No means chkTestInfo reported at least one message. The error form opens when
                ' the base form holds errors, and False keeps the user on this row.
                Case MsgBoxResult.No
                    '' 入力エラーあり
                    If getErrCount() <> 0 Then
                        '-- エラーが表示される場合
                        Call nextErrForm()
                    End If
                    Return False
                Case Else
                    ''チェックＯＫ
            End Select

            '-- ローカルテーブルに反映
            With datMtiTestRow
                ' All writes below are inside one edit. CancelEdit can then restore the row,
                ' including the patient, history and ch numbers written first.
                .BeginEdit()
                .Item("PATIENT_NO") = PatientNo             '-- 患者番号
                .Item("HSP_HISTORY_NO") = HspHistoryNo      '-- 入院履歴番号
                .Item("CH_NO") = ChNo                       '-- 場番号
                ' When the division is written, its name, short name, fixed code and display order
                ' are copied from the combo's selected row. They become DBNull when no entry is
                ' selected, so the sort and the saved row stay consistent with the code.
                If cliMENCOMMON.setDtTableField_BTMultiCombo(.Item("TEST_DIV"), cmb003MEN070F010) Then     ''検査区分
                    If cmb003MEN070F010.SelectedRowValue Is Nothing Then
                        .Item("TEST_DIV_NM") = DBNull.Value            '-- 検査区分名  有効桁数なし 
                        .Item("TEST_DIV_RNM") = DBNull.Value          '-- 検査区分略名  有効桁数なし
                        .Item("TEST_DIV_FIXED_CD") = DBNull.Value     '-- 検査区分固定コード
                        .Item("TEST_DIV_DSPORDER") = DBNull.Value     '-- 検査区分表示順   有効桁数なし
                    Else
                        .Item("TEST_DIV_NM") = cmb003MEN070F010.SelectedRowValue("TEST_DIV_NM")           '-- 検査区分名
                        .Item("TEST_DIV_RNM") = cmb003MEN070F010.SelectedRowValue("TEST_DIV_RNM")       '-- 検査区分略名
                        .Item("TEST_DIV_FIXED_CD") = cmb003MEN070F010.SelectedRowValue("FIXED_CD")      '-- 検査区分固定コード
                        .Item("TEST_DIV_DSPORDER") = cmb003MEN070F010.SelectedRowValue("DSPORDER")      '-- 検査区分表示順
                    End If
                    rtnShtsFlg = True
                End If

                ' The ICD9CM code is taken from the combo's text, so a typed code that is not in
                ' the list is stored as typed.
                If cliMENCOMMON.setDtTableField_Text(.Item("ICD9CM_CD"), cmb006MEN070F010.Text) Then      ''ICD9CM
                    rtnShtsFlg = True
                End If

                If cliMENCOMMON.setDtTableField_BTDate(.Item("TEST_DT"), dte012MEN070F010) Then           ''実施日
                    rtnShtsFlg = True
                End If

                If cliMENCOMMON.setDtTableField_Text(.Item("TEST_NM"), txt007MEN070F010.Text) Then        ''検査名称
                    rtnShtsFlg = True
                End If

                If cliMENCOMMON.setDtTableField_Text(.Item("SCORE_CD"), txt010MEN070F010.Text) Then       ''点数表コード
                    rtnShtsFlg = True
                End If

                If cliMENCOMMON.setDtTableField_BTMultiCombo(.Item("ASST_DIV"), cmb014MEN070F010) Then    ''補助区分
                    rtnShtsFlg = True
                End If

                If cliMENCOMMON.setDtTableField_Text(.Item("REMARKS1"), txt017MEN070F010.Text) Then        ''備考１
                    rtnShtsFlg = True
                End If

                If cliMENCOMMON.setDtTableField_BTNumber(.Item("REMARKS2"), num019MEN070F010) Then          ''備考２
                    rtnShtsFlg = True
                End If

                ' The group and management codes come from the labels that setBunruiCode,
                ' setBunruiCode2 or rcvData filled, not from user input.
                If cliMENCOMMON.setDtTableField_Text(.Item("L_GRP_CD"), lbl021MEN070F010.Text) Then        ''L_GRP_CD
                    rtnShtsFlg = True
                End If

                If cliMENCOMMON.setDtTableField_Text(.Item("M_GRP_CD"), lbl023MEN070F010.Text) Then        ''M_GRP_CD
                    rtnShtsFlg = True
                End If

                If cliMENCOMMON.setDtTableField_Text(.Item("DIGS3_GRP_CD"), lbl025MEN070F010.Text) Then        ''DIGS3_GRP_CD
                    rtnShtsFlg = True
                End If

                If cliMENCOMMON.setDtTableField_Text(.Item("HSP_OPE_CD"), lbl027MEN070F010.Text) Then        ''HSP_OPE_CD
                    rtnShtsFlg = True
                End If

                If cliMENCOMMON.setDtTableField_Text(.Item("MNG_DIV"), lbl029MEN070F010.Text) Then        ''MNG_DIV
                    rtnShtsFlg = True
                End If

                If cliMENCOMMON.setDtTableField_Text(.Item("MNG_NO"), lbl030MEN070F010.Text) Then        ''MNG_NO
                    rtnShtsFlg = True
                End If

                ''★シート入力時既存情報の場合
                '@@   2010/09/23  DataRow.BeginEdi後データの操作が失敗した時の対応
                If rtnShtsFlg Then
                    ' The placeholder gets its registration date on its first save. Rows that are
                    ' already saved or imported keep theirs.
                    If .Item("AddCol4NewRow").ToString = "9" Then
                        .Item("NEW_REG_DT") = Now                            '-- 新規登録日付
                    End If
                    ' After the stamps, EndEdit commits the row, and resetNewRow clears the marker
                    ' on every row with the same marker that now has a division and a test date.
                    .Item("LASTUPDUSER_CD") = XCM.clsSysMst.getLoginId      '-- 最終更新者ｺｰﾄﾞ
                    .Item("LASTUPD_DT") = Now                               '-- 最終更新日付
                    '-- データ行の状態コードを設定する(Cntl+s)
                    Call datMtiTestRow.EndEdit()
                    '-- 新規行フラグのクリア
                    resetNewRow(.Item("AddCol4NewRow").ToString())
                Else
                    ' No helper returned True, so the edit is discarded and the row keeps its
                    ' previous state.
                    Call datMtiTestRow.CancelEdit()
                End If
            End With
            '-- 連番グリッドの上下移動と共に処理内容のポインタを保ち、シートを再表示する
            sortDatMtiTest(aFocusSelect)
            '-- 検査区分のディフォルトを入れる
            pFirstSelectValue = String.Empty
        Catch ex As Exception
            Throw
        Finally
            dgv001MEN070F010Row = Nothing
            datMtiTestRowView = Nothing
            datMtiTestRow = Nothing
        End Try
        ' After a successful write the table is re-sorted and renumbered. aFocusSelect decides
        ' whether the row is reselected. pFirstSelectValue is cleared so the next row's default is
        ' not reused.
        Return True
    End Function
    ''' <summary>
    ''' 新規行クリア処理
    ''' </summary>
    ''' <param name="aNewRow">存在する場合行内容が設定済</param>
    ''' <remarks></remarks>
    Private Sub resetNewRow(ByVal aNewRow As String)
        ' Turns completed marked rows into ordinary rows by clearing both helper columns. For
        ' example, once the "9" placeholder has a division and a test date it stops being the
        ' placeholder, so the next AddNewRow appends a fresh one.
        log(XCM.clsSysMst.logLevel.eDebugStart, "resetNewRow", "新規行クリア処理 Start")

        Dim dgv001MEN070F010Row As DataGridViewRow = Nothing
        Dim datMtiTestRowView As DataRowView = Nothing
        Dim datMtiTestRow As DataRow = Nothing

        Try
            ' An ordinary row's marker is DBNull, and ToString gives an empty string. Nothing is
            ' cleared in that case.
            If String.IsNullOrEmpty(aNewRow) Then Exit Sub

            ' Walks the grid rather than the table, so only rows visible in the current view are
            ' considered.
            For Each dgv001MEN070F010Row In Me.dgv001MEN070F010.Rows
                datMtiTestRowView = dgv001MEN070F010Row.DataBoundItem
                datMtiTestRow = datMtiTestRowView.Row
                With datMtiTestRow
                    ' Rows with another marker, or missing a division or test date, keep their
                    ' marker. An imported "1" row still missing its date keeps its entry-order
                    ' position.
                    If .Item("AddCol4NewRow").ToString <> aNewRow Then Continue For
                    If String.IsNullOrEmpty(.Item("TEST_DIV").ToString) Then Continue For            '検査区分
                    If String.IsNullOrEmpty(.Item("TEST_DT").ToString) Then Continue For             '実施日

                    '-- カレント行保存
                    .BeginEdit()
                    ' DBNull in both columns sorts the row with the loaded rows.
                    .Item("AddCol4NewRow") = DBNull.Value
                    .Item("AddCol4RowSeq") = DBNull.Value
                    .EndEdit()
                End With
            Next
        Catch ex As Exception
            Throw
        Finally
            dgv001MEN070F010Row = Nothing
            datMtiTestRowView = Nothing
            datMtiTestRow = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' 入力チェック
    ''' </summary>
    ''' <remarks></remarks>
    Private Function chkDataRow() As MsgBoxResult
        ' Checks the controls for the row being edited. It returns Cancel when nothing is entered,
        ' No when chkTestInfo reports any message, and Yes otherwise.
        log(XCM.clsSysMst.logLevel.eDebugStart, "chkDataRow", "入力チェック Start")
        Dim chkResult As MsgBoxResult = MsgBoxResult.Yes
        Dim datTestInfoCol As ArrayList
        Dim datTestInfoOne As datTestInfo = Nothing
        Dim chkMsgid As ArrayList = Nothing
        Dim chkMsg As Object = Nothing
        ' Select Case compares against False, so each Case below matches when its condition is
        ' False. The first field that has input ends the emptiness test, and the check goes ahead.
        Dim pBoolCh As Boolean = False  '' Add 2015/04/09 不具合修正 NOTE_No.126
        Try
            Select Case pBoolCh
                ' Matches when the division is non-empty and differs from the remembered default.
                ' A placeholder whose division is only the default does not count as input.
                Case String.IsNullOrEmpty(cmb003MEN070F010.Text) OrElse cmb003MEN070F010.Text = pFirstSelectValue
                    '-- 検査区分が変更されている時チェックする
                '--2012/09/18 要件(共有)No74対応
                Case String.IsNullOrEmpty(cmb006MEN070F010.Text)
                ' Each following Case matches when its control has text. Example: an empty
                ' division and an empty code, but a non-empty score, stop here and the check
                ' continues.
                Case String.IsNullOrEmpty(txt010MEN070F010.Text)
                Case String.IsNullOrEmpty(txt007MEN070F010.Text)
                Case String.IsNullOrEmpty(dte012MEN070F010.Text)
                Case String.IsNullOrEmpty(cmb014MEN070F010.Text)
                Case String.IsNullOrEmpty(txt017MEN070F010.Text)
                Case String.IsNullOrEmpty(num019MEN070F010.Text)
                ' Reached only when every control is empty and the division is empty or equal to
                ' the default. The division is then cleared and the row is treated as untouched.
                Case Else
                    '-- 入力がない時は検査区分をクリアして中断する
                    cliCom.setComboValue(cmb003MEN070F010, Nothing)
                    Return MsgBoxResult.Cancel
            End Select

            ' The check record is built from control text, not from the DataRow, because the row
            ' is not written until the check passes.
            datTestInfoOne = New datTestInfo
            '-- 患者番号
            datTestInfoOne.PATIENT_NO = PatientNo
            '-- 入院履歴番号
            datTestInfoOne.HSP_HISTORY_NO = HspHistoryNo
            '-- 場番号
            datTestInfoOne.CH_NO = ChNo
            '-- 情報連番
            datTestInfoOne.TEST_SERIAL_NO = pNowSerialNo
            '-- 検査区分
            datTestInfoOne.TEST_DIV = cmb003MEN070F010.Text
            '-- 検査区分名
            datTestInfoOne.TEST_DIV_NM = lbl004MEN070F010.Text
            '-- ICD9CM_CD
            datTestInfoOne.ICD9CM_CD = cmb006MEN070F010.Text
            '-- 検査名
            datTestInfoOne.TEST_NM = txt007MEN070F010.Text
            '-- 点数表コード
            datTestInfoOne.SCORE_CD = txt010MEN070F010.Text

            '-- 実施日
            '■VerUP(2012/10/15)----------------------------------------------------------------- START
            'DBパラメータ型の関係上、未入力の場合setしない
            If Not String.IsNullOrEmpty(dte012MEN070F010.Text) Then
                ' The test date and remarks2 are converted only when present, so an empty box
                ' leaves the record's default instead of failing the conversion.
                datTestInfoOne.TEST_DT = CDate(dte012MEN070F010.Text)
            End If
            '■VerUP(2012/10/15)------------------------------------------------------------------- END
            '-- 補助区分
            datTestInfoOne.ASST_DIV = cmb014MEN070F010.Text
            '-- 備考１
            datTestInfoOne.REMARKS1 = txt017MEN070F010.Text
            '-- 備考２
            '■VerUP(2012/10/15)----------------------------------------------------------------- START
            'DBパラメータ型の関係上、未入力の場合setしない
            If Not String.IsNullOrEmpty(num019MEN070F010.Text) Then
                datTestInfoOne.REMARKS2 = CDbl(num019MEN070F010.Text)
            End If
            '■VerUP(2012/10/15)--------------------------------------------------------------------- END
            '-- L_GRP_CD
            datTestInfoOne.L_GRP_CD = lbl021MEN070F010.Text
            '-- M_GRP_CD
            datTestInfoOne.M_GRP_CD = lbl023MEN070F010.Text
            '-- DIGS3_GRP_CD
            datTestInfoOne.DIGS3_GRP_CD = lbl025MEN070F010.Text
            '-- MNG_DIV
            datTestInfoOne.MNG_DIV = lbl029MEN070F010.Text
            '-- MNG_NO   
            If Not String.IsNullOrEmpty(lbl030MEN070F010.Text) Then
                ' A non-empty management number label is converted with CInt. Other label codes
                ' are passed as text.
                datTestInfoOne.MNG_NO = CInt(lbl030MEN070F010.Text)
            End If
            ' The ch and stay dates from ChRec and HspRec are passed only when they are not
            ' Date.MinValue. chkTestInfo therefore receives no boundary for a missing date.
            If Not ChRec.START_DT.Equals(Date.MinValue) Then
                datTestInfoOne.START_DT = ChRec.START_DT        '場開始日
            End If
            If Not ChRec.END_DT.Equals(Date.MinValue) Then
                datTestInfoOne.CH_END_DT = ChRec.END_DT         '場終了日
            End If
            If Not HspRec.HSP_DT.Equals(Date.MinValue) Then
                datTestInfoOne.HSP_DT = HspRec.HSP_DT           '入院日
            End If
            If Not HspRec.OUT_HSP_DT.Equals(Date.MinValue) Then
                datTestInfoOne.OUT_HSP_DT = HspRec.OUT_HSP_DT   '退院日
            End If

            datTestInfoCol = New ArrayList
            datTestInfoCol.Add(datTestInfoOne)
            With cliMEN010F060
                ' A one-element list, so the same chkTestInfo serves both the single-row check and
                ' chkDataRowAll.
                chkMsgid = .chkTestInfo(datTestInfoCol, Me, 0, Nothing)

                For Each chkMsg In chkMsgid
                    ' A Nothing entry is read as 0. Any non-zero message id turns the result into
                    ' No, and later zeros do not reset it.
                    If IIf(chkMsg Is Nothing, 0, chkMsg) <> 0 Then
                        chkResult = MsgBoxResult.No
                    End If
                Next
            End With
        Catch ex As Exception
            Throw
        Finally
            datTestInfoOne = Nothing
            datTestInfoCol = Nothing
            chkMsgid = Nothing
            chkMsg = Nothing
        End Try
        Return chkResult
    End Function
    ''' <summary>
    ''' 全入力チェック
    ''' </summary>
    ''' <remarks></remarks>
    Private Function chkDataRowAll() As Boolean
        ' Checks every saved-to-be row before the database update. Rows are built from the table,
        ' not the controls. The result is False when chkTestInfo reports any non-zero message id.
        log(XCM.clsSysMst.logLevel.eDebugStart, "chkDataRowAll", "全入力チェック Start")
        Dim chkResult As Boolean = True
        Dim datTestInfoCol As ArrayList
        Dim datTestInfoOne As datTestInfo
        Dim datMtiTestRow As DataRow = Nothing
        Dim chkMsgid As ArrayList = Nothing
        Dim chkMsg As Object = Nothing

        Try
            ' Deleted rows are filtered before any field access, because reading a Deleted
            ' DataRow's current values throws.
            datTestInfoCol = New ArrayList
            '-- 未削除のレコードを全てチェック対象に設定する
            For Each datMtiTestRow In Me.datMtiTest.Rows
                '-- 未削除の行
                If datMtiTestRow.RowState <> DataRowState.Deleted Then
                    ' The blank placeholder is skipped, so an untouched "9" row never blocks
                    ' saving.
                    If datMtiTestRow("AddCol4NewRow").ToString = "9" Then           ''☆
                        '-- 検索の時新規行は調べない
                        Continue For
                    End If

                    ' Unlike chkDataRow, the values come straight from each DataRow, and the
                    ' serial number is the row's own.
                    datTestInfoOne = New datTestInfo()
                    With datTestInfoOne
                        '-- 患者番号
                        .PATIENT_NO = datMtiTestRow("PATIENT_NO")
                        '-- 入院履歴番号
                        .HSP_HISTORY_NO = datMtiTestRow("HSP_HISTORY_NO")
                        '-- 場番号
                        .CH_NO = datMtiTestRow("CH_NO")
                        '-- 情報連番
                        .TEST_SERIAL_NO = datMtiTestRow("TEST_SERIAL_NO")
                        '-- 検査区分
                        .TEST_DIV = datMtiTestRow("TEST_DIV").ToString
                        '-- 検査区分名
                        .TEST_DIV_NM = datMtiTestRow("TEST_DIV_NM").ToString
                        '-- ICD9CM_CD
                        .ICD9CM_CD = datMtiTestRow("ICD9CM_CD").ToString
                        '-- 検査名
                        .TEST_NM = datMtiTestRow("TEST_NM").ToString
                        '-- 点数表コード
                        .SCORE_CD = datMtiTestRow("SCORE_CD").ToString
                        '-- 実施日
                        If IsDate(datMtiTestRow("TEST_DT")) Then
                            ' IsDate and IsNumeric guards leave DBNull dates, remarks2 and
                            ' management numbers unset instead of failing the assignment.
                            .TEST_DT = datMtiTestRow("TEST_DT")
                        End If
                        ''--取得データがNothingの場合、"【】"や""が表示されてしまっているのを品質確認書REV.01 No.26対応
                        '-- 補助区分
                        .ASST_DIV = datMtiTestRow("ASST_DIV").ToString
                        '-- 備考１
                        .REMARKS1 = datMtiTestRow("REMARKS1").ToString
                        '-- 備考２
                        If IsNumeric(datMtiTestRow("REMARKS2")) Then
                            .REMARKS2 = datMtiTestRow("REMARKS2")
                        End If
                        '-- L_GRP_CD
                        .L_GRP_CD = datMtiTestRow("L_GRP_CD").ToString
                        '-- M_GRP_CD
                        .M_GRP_CD = datMtiTestRow("M_GRP_CD").ToString
                        '-- DIGS3_GRP_CD
                        .DIGS3_GRP_CD = datMtiTestRow("DIGS3_GRP_CD").ToString
                        ''--2012/01/18 "【M】"が表示されてしまっているのを品質確認書REV.01 No.19対応
                        '-- HSP_OPE_CD
                        .HSP_OPE_CD = datMtiTestRow("HSP_OPE_CD").ToString
                        '-- MNG_DIV
                        .MNG_DIV = datMtiTestRow("MNG_DIV").ToString
                        '-- MNG_NO   
                        If IsNumeric(datMtiTestRow("MNG_NO")) Then
                            .MNG_NO = datMtiTestRow("MNG_NO")
                        End If
                        '  008 Upd  2011/12/05  Start
                        If Not ChRec.START_DT.Equals(Date.MinValue) Then
                            .START_DT = ChRec.START_DT          '場開始日
                        End If
                        If Not ChRec.END_DT.Equals(Date.MinValue) Then
                            .CH_END_DT = ChRec.END_DT           '場終了日
                        End If
                        If Not HspRec.HSP_DT.Equals(Date.MinValue) Then
                            .HSP_DT = HspRec.HSP_DT             '入院日
                        End If
                        If Not HspRec.OUT_HSP_DT.Equals(Date.MinValue) Then
                            .OUT_HSP_DT = HspRec.OUT_HSP_DT     '退院日
                        End If
                        '  008 Upd  2011/12/05  End
                    End With
                    ' The ch and stay boundary dates are added under the same Date.MinValue rule
                    ' as in chkDataRow.
                    datTestInfoCol.Add(datTestInfoOne)
                End If
            Next

            '-- 入力チェック
            If datTestInfoCol.Count > 0 Then
                ' chkTestInfo runs only when at least one row qualifies. A table with only the
                ' placeholder passes.
                With cliMEN010F060
                    chkMsgid = .chkTestInfo(datTestInfoCol, Me, 0, Nothing)
                    For Each chkMsg In chkMsgid
                        ' As in chkDataRow, a Nothing id counts as 0, and any other id fails the
                        ' whole check.
                        If IIf(chkMsg Is Nothing, 0, chkMsg) <> 0 Then
                            chkResult = False
                        End If
                    Next
                End With
            End If

        Catch ex As Exception
            Throw
        Finally
            datMtiTestRow = Nothing
            datTestInfoOne = Nothing
            datTestInfoCol = Nothing
            chkMsgid = Nothing
            chkMsg = Nothing
        End Try
        Return chkResult
    End Function
    ''' <summary>
    ''' グリッド上下入替え処理 
    ''' </summary>
    ''' <param name="aRowIndex1">入替え対象のグリッド行位置１</param>
    ''' <param name="aRowIndex2">入替え対象のグリッド行位置２</param>
    ''' <remarks></remarks>
    Private Sub chgUpDownGrid(ByVal aRowIndex1 As Integer, ByVal aRowIndex2 As Integer)
        ' Swaps the serial numbers of two grid rows, sorts the view by serial, and selects the
        ' moved row. Example: rows at index 2 and 1 hold serials 3 and 2. After the swap the moved
        ' row has serial 2, sorts into position 1 and is selected.
        log(XCM.clsSysMst.logLevel.eDebugStart, "chgUpDownGrid", "グリッド上下入替え処理 クリック Start")


        Dim dgv001MEN070F010Row1 As DataGridViewRow = Nothing
        Dim dgv001MEN070F010Row2 As DataGridViewRow = Nothing
        Dim datMtiTestRowView1 As DataRowView = Nothing
        Dim datMtiTestRowView2 As DataRowView = Nothing
        Dim datMtiTestRow1 As DataRow = Nothing
        Dim datMtiTestRow2 As DataRow = Nothing
        Dim dtatm As DataView = Nothing
        Dim intwork1 As Integer = 0
        Dim intwork2 As Integer = 0
        Try
            '-- ソート区分を設定
            Me.dgv001MEN070F010.Columns(CONST_C01001MEN070F010).HeaderCell.SortGlyphDirection = SortOrder.Ascending

            ' The caller passes the current index and its neighbour. An index outside the grid
            ' throws here, and the exception goes up to the base form's handler.
            dgv001MEN070F010Row1 = Me.dgv001MEN070F010.Rows(aRowIndex1)
            dgv001MEN070F010Row2 = Me.dgv001MEN070F010.Rows(aRowIndex2)
            datMtiTestRowView1 = dgv001MEN070F010Row1.DataBoundItem
            datMtiTestRowView2 = dgv001MEN070F010Row2.DataBoundItem
            datMtiTestRow1 = datMtiTestRowView1.Row
            datMtiTestRow2 = datMtiTestRowView2.Row

            '-- 処理対象の行連番を取得

            intwork1 = Me.dgv001MEN070F010.Rows(aRowIndex1).Cells(CONST_C01001MEN070F010).Value
            ' The serial values are read before either row is edited, so the swap uses the
            ' original numbers.
            intwork2 = Me.dgv001MEN070F010.Rows(aRowIndex2).Cells(CONST_C01001MEN070F010).Value
            '-- カレント行保存
            datMtiTestRow1.BeginEdit()
            datMtiTestRow2.BeginEdit()
            '-- 行位置を入れ換える
            datMtiTestRow1("TEST_SERIAL_NO") = intwork2
            datMtiTestRow2("TEST_SERIAL_NO") = intwork1
            '-- 行状態をセットする
            datMtiTestRow1.EndEdit()
            datMtiTestRow2.EndEdit()
            '-- データグリッドソート
            dtatm = datMtiTest.DefaultView
            ' This sort replaces the configured sort string until sortDatMtiTest applies
            ' pGridSortString again.
            dtatm.Sort = "TEST_SERIAL_NO"

            '-- ソート区分を設定
            Me.dgv001MEN070F010.Columns(CONST_C01001MEN070F010).HeaderCell.SortGlyphDirection = SortOrder.Ascending
            '-- データグリッド連番カレントにする
            Me.srhSerialNo(intwork2)
            '-- データグリッド連番カレントを保存
            Me.pNowSerialNo = intwork2
            '-- 上下移動処理　上下ボタン表示設定
            cliMENCOMMON.dspUpDownButtonFace(Me.dgv001MEN070F010, Me)
        Catch ex As Exception
            Throw
        Finally
            dgv001MEN070F010Row1 = Nothing
            dgv001MEN070F010Row2 = Nothing
            datMtiTestRowView1 = Nothing
            datMtiTestRowView2 = Nothing
            datMtiTestRow1 = Nothing
            datMtiTestRow2 = Nothing
            dtatm = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' ICD9CMのコンボボックスデータセット処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setICD9CMComboDataSource()
        ' Rebuilds the ICD9CM combo's list (for example after a search or master registration may
        ' have added entries) and restores the same code, management division and number
        ' afterwards.
        log(XCM.clsSysMst.logLevel.eDebugStart, "setICD9CMComboDataSource", "ICD9CMのコンボボックスデータセット処理 Start")

        Dim strIcd9CmCd As String = String.Empty
        Dim strMngDiv As String = String.Empty
        Dim strMngNo As String = String.Empty

        Try
            '-- ICD9CMコンボを自動設定する
            pIcd9CmChFlg = True
            ' Current code and management values are saved before the data source is replaced,
            ' because the rebuild resets the combo.
            strIcd9CmCd = cmb006MEN070F010.Text
            strMngDiv = lbl029MEN070F010.Text
            strMngNo = lbl030MEN070F010.Text
            Using cliDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' Uses a separate connection for the rebuild, closed before the value is restored.
                cliCombo.setICD9CMCombo(Me, cmb006MEN070F010, cliDB)
                cmb006MEN070F010.setDropDownWidth()
            End Using

            ' While pIcd9CmChFlg is True, the selection change raised here does not re-derive
            ' name, score or group codes.
            cliCom.setManyValueComboValue(cmb006MEN070F010, _
                                strIcd9CmCd, strMngDiv, strMngNo)
        Catch ex As Exception
            Throw
        Finally
            ''-- ICD9CMコンボを自動設定していない状態にする
            pIcd9CmChFlg = False
            strIcd9CmCd = Nothing
            strMngDiv = Nothing
            strMngNo = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' データテーブルソート処理
    ''' </summary>
    ''' <param name="aFocusSelect">表示インデックス番号</param>
    ''' <remarks></remarks>
    Private Sub sortDatMtiTest(Optional ByVal aFocusSelect As Boolean = True)
        ' Applies the configured sort to the table's DefaultView, renumbers TEST_SERIAL_NO as 1..n
        ' in view order, and follows the edited row to its new number. Example: the edited row had
        ' serial 5 and now sorts third, so pNowSerialNo becomes 3.
        log(XCM.clsSysMst.logLevel.eDebugStart, "sortDatMtiTest", "データテーブルソート処理 Start")

        Dim intIdx As Integer = 0
        Dim dtatmFocus As DataView = datMtiTest.DefaultView
        ' Starts from the current serial. If the edited row is not found, the old number is kept.
        Dim intSerialNo As Integer = Me.pNowSerialNo

        Try
            '-- データグリッドソート
            If Not String.IsNullOrEmpty(pGridSortString) Then
                ' With an empty sort string the view keeps whatever Sort it had, including
                ' "TEST_SERIAL_NO" from chgUpDownGrid.
                dtatmFocus.Sort = pGridSortString
            End If
            For Each dtatmD As DataRowView In dtatmFocus
                intIdx = intIdx + 1
                ' Resolves the view row to its DataRow in the table. The serial number is written
                ' there, and the grid shows that value.
                Dim dtatR As DataRow = datMtiTest.Rows(datMtiTest.Rows.IndexOf(dtatmD.Row))
                ' The edited row is recognised by its serial before it is overwritten. intIdx is
                ' its 1-based position in the view.
                If pNowSerialNo = dtatR("TEST_SERIAL_NO") Then
                    intSerialNo = intIdx
                End If
                ' Renumbering makes serial numbers match display order. AddNewRow, AddTestOneRec
                ' and FuncCopyProc rely on this when they take the last row's serial as the
                ' largest.
                dtatR("TEST_SERIAL_NO") = intIdx         ''表示順書き直し
            Next
            '-- ソート区分を設定
            Me.dgv001MEN070F010.Columns(CONST_C01001MEN070F010).HeaderCell.SortGlyphDirection = SortOrder.Ascending
            '-- データグリッド連番カレントにする
            If aFocusSelect Then
                ' With aFocusSelect the edited row is reselected under its new number. Otherwise
                ' only the numbers change, and the caller moves the selection itself.
                srhSerialNo(intSerialNo)
                '-- データグリッド連番カレントを保存
                Me.pNowSerialNo = intSerialNo

            End If
            '-- 上下移動処理　上下ボタン表示設定
            cliMENCOMMON.dspUpDownButtonFace(dgv001MEN070F010, Me)
        Catch ex As Exception
            Throw
        Finally
            intIdx = 0
            dtatmFocus = Nothing
            intSerialNo = 0
        End Try

    End Sub
    ''' <summary>
    ''' 検査情報更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub UpdProcTest()
        ' Replaces this patient stay and ch's stored test records inside one transaction. It
        ' deletes them all, inserts the table's usable rows in serial order, updates the ch's test
        ' count and runs the blood transfusion check. Any failure rolls back the whole set.
        log(XCM.clsSysMst.logLevel.eDebugStart, "UpdProcTest", "検査情報更新処理 Start")
        '@@   2010/09/10  「CntL+S」で再度起動時「レコードが存在しません」のエラー再現の為、
        '@@   追記
        '@@   2010/09/23  Begin～endUpd終了時、データの操作が出来ない時の対応

        Dim datMtiTestRow As DataRow = Nothing
        ' The default view already excludes deleted rows, so rows deleted in the grid are simply
        ' not reinserted after the bulk delete.
        Dim dtatmFoucs As DataView = datMtiTest.DefaultView                 'データビューでソートデータを取得
        Dim intSerNoNo As Integer = 0               '処理中の連番

        Try
            '-- 入力モードの時のみ
            If ExeMode = Enum_ExeMode.eEntry Then
                '-- ＤＢアクセスクラス生成
                Using cliDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                    '-- 検査情報ﾃｰﾌﾞﾙIns処理
                    Using cliMstTest As New XSP.clsMTI_TEST()
                        '-- 検査情報管理ﾃｰﾌﾞﾙ更新処理
                        Using cliMstCh As New XSP.clsMTI_CH()
                            '-- トランザクション開始
                            cliDB.ctlTran(XCM.clsDB.Enum_TRANACT.BEGIN, False)
                            ' The delete, the inserts, the count update and the transfusion check
                            ' share this Try. An exception in any of them rolls all of them back.
                            Try
                                ''---全件削除にしている
                                '-- 検査情報管理ﾃｰﾌﾞﾙ「MTI_TEST」削除
                                '-- で全てをＥraceしておく。

                                cliMstTest.execDelTestCh(cliDB, PatientNo, HspHistoryNo, ChNo)

                                ' ToTable copies the view's rows in serial order. The renumbering
                                ' below changes the copy, not datMtiTest.
                                dtatmFoucs.Sort = "TEST_SERIAL_NO"
                                For Each datMtiTestRow In dtatmFoucs.ToTable.Rows
                                    Select Case datMtiTestRow.RowState
                                        ' Rows without a division or ICD9CM code are not saved. A
                                        ' blank placeholder is therefore dropped without an error.
                                        Case DataRowState.Unchanged, DataRowState.Added, DataRowState.Modified
                                            If IsDBNull(datMtiTestRow("TEST_DIV")) Then Continue For        '検査区分
                                            If IsDBNull(datMtiTestRow("ICD9CM_CD")) Then Continue For       'ICD9CM分類コード
                                        Case Else
                                            Continue For
                                    End Select
                                    '-- 追加する時連番を設定//----------------------------情報の連番
                                    intSerNoNo = intSerNoNo + 1
                                    ' Saved serial numbers are consecutive over the rows actually
                                    ' inserted. Example: view rows 1, 2, 3 where row 2 has no code
                                    ' are stored as 1 and 2.
                                    datMtiTestRow("PATIENT_NO") = PatientNo            ''-- 患者番号
                                    datMtiTestRow("HSP_HISTORY_NO") = HspHistoryNo     ''-- 入院履歴番号
                                    datMtiTestRow("CH_NO") = ChNo                      ''-- 場番号
                                    datMtiTestRow("TEST_SERIAL_NO") = intSerNoNo       ''-- 連番 

                                    ' Each row is inserted whole from the copied DataRow. The
                                    ' final intSerNoNo, the number of rows inserted, becomes the
                                    ' ch's test count.
                                    cliMstTest.execInsTestOneRec(cliDB, datMtiTestRow)                                                        ''DataRowをexecInsOneRecに直接渡している
                                Next
                                '-- 検査情報管理ﾃｰﾌﾞﾙ「MTI_CH」更新
                                '-- 検査情報メイン件数設定
                                cliMstCh.execUpdChTestCount(cliDB, PatientNo, HspHistoryNo, ChNo, intSerNoNo)
                                ' Runs inside the same transaction, after the count update.
                                cliMENCOMMON.chkBloodTran(cliDB, PatientNo, HspHistoryNo, ChNo)

                                '-- コミット
                                Call cliDB.ctlTran(XCM.clsDB.Enum_TRANACT.COMMIT, False)
                            Catch ex As Exception
                                '-- SQL文実行中でエラーが発生した時
                                '-- ロールバック
                                Call cliDB.ctlTran(XCM.clsDB.Enum_TRANACT.ROLLBACK, False)
                                ' After rollback the exception is rethrown. DBProc and the base
                                ' form's save flow see the failure.
                                Throw
                            End Try
                        End Using
                    End Using
                End Using
            End If

        Catch ex As Exception
            Throw
        Finally
            datMtiTestRow = Nothing
            dtatmFoucs = Nothing
            intSerNoNo = 0
        End Try
    End Sub
    ''' <summary>
    ''' グリッドの行確定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub selGridView()
        ' Commits the row named by pNowSerialNo, the row last shown, and then shows the grid's
        ' current row. If the commit fails, the old row is reselected, so the user cannot leave a
        ' row that fails validation.
        log(XCM.clsSysMst.logLevel.eDebugStart, "selGridView", "グリッドの行確定処理 クリック Start")

        Try
            ' Nothing has been shown yet, so there is nothing to commit. The newly clicked row is
            ' not displayed either.
            If pNowSerialNo = 0 Then Exit Sub

            If setDataRow(srhSerialNo(pNowSerialNo, True), False) = False Then
                ' Validation failed: selection goes back to the row being edited, and the grid is
                ' refreshed so the highlight follows.
                Call srhSerialNo(pNowSerialNo)
                Me.dgv001MEN070F010.Refresh()
                Exit Sub
            End If
            '-- 修正表示
            Call dspDataRow()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' 初期フォーカス設定
    ''' </summary>
    ''' <remarks></remarks>
    ''' <history>
    '''   2012/01/13
    '''   2012/02/08 検査サマリー対応
    ''' </history>
    Private Sub setInitialFocus()
        ' Chooses where the cursor goes after most actions. It goes to the division combo when no
        ' division is set, or when the selected row's value in the C02001 column is not empty.
        ' Otherwise it goes to the test name box with the caret at the end.
        log(XCM.clsSysMst.logLevel.eDebugStart, "setInitialFocus", "初期フォーカス設定 Start")

        Try
            If String.IsNullOrEmpty(cmb003MEN070F010.Text) Then
                cmb003MEN070F010.Focus()
            ElseIf Me.dgv001MEN070F010.Rows Is Nothing _
                OrElse Me.dgv001MEN070F010.SelectedRows Is Nothing _
                OrElse Not String.IsNullOrEmpty(Me.dgv001MEN070F010.SelectedRows(0).Cells(CONST_C02001MEN070F010).Value.ToString) Then
                cmb003MEN070F010.Focus()
            Else
                txt007MEN070F010.Focus()
                ' A zero-length selection at the end of the text puts the caret after the existing
                ' name, so typing adds to it.
                txt007MEN070F010.Select(txt007MEN070F010.Text.Length, 0)
            End If
        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "親Formオーバーライド"
    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <returns>true：問題なし false：問題あり</returns>
    ''' <remarks></remarks>
    Public Overrides Function UpdProc() As Boolean
        ' First step of the base form's save. It commits the controls into the current row,
        ' redisplays it, and checks every row. It returns False to stop the save when the commit
        ' or the full check fails.
        log(XCM.clsSysMst.logLevel.eDebugStart, "UpdProc", "更新処理 Start")

        Try
            '-- 画面項目からテーブルに反映 
            If Not setDataRow(srhSerialNo(pNowSerialNo, True), False) Then Return False
            '-- 修正表示
            Call dspDataRow()

            '-- 全入力チェック
            If Not chkDataRowAll() Then
                ' The error form opens only when the base form holds errors to list.
                If getErrCount() <> 0 Then
                    '-- エラーが表示される場合
                    Call nextErrForm()
                End If
                Return False
            End If

            ' DBProc runs only after this returns True in the base form's save flow.
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ＤＢ更新
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function DBProc() As Boolean
        log(XCM.clsSysMst.logLevel.eDebugStart, "DBProc", "ＤＢ更新 Start")

        Try
            ' All persistence is in UpdProcTest. Its exceptions propagate, so True is returned
            ' only when the transaction committed or the form is not in entry mode.
            Call UpdProcTest()
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 表示可否切替処理
    ''' </summary>
    ''' <param name="flg">
    ''' true:表示　false:非表示
    ''' </param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    ''' <history>
    ''' 　2011/11/20 使用しない項目を「-」非表示にする。
    ''' </history>
    Public Overrides Function DispChangeProc(ByVal flg As Boolean) As Boolean
        log(XCM.clsSysMst.logLevel.eDebugStart, "DispChangeProc", "表示切替処理 Start")

        Try
            ' Shows or hides the captions and values of the group, hospital code and management
            ' labels together.
            Me.lbl020MEN070F010.Visible = flg
            Me.lbl021MEN070F010.Visible = flg
            Me.lbl022MEN070F010.Visible = flg
            Me.lbl023MEN070F010.Visible = flg

            Me.lbl024MEN070F010.Visible = flg
            Me.lbl025MEN070F010.Visible = flg
            Me.lbl026MEN070F010.Visible = flg
            Me.lbl027MEN070F010.Visible = flg

            Me.lbl028MEN070F010.Visible = flg
            Me.lbl029MEN070F010.Visible = flg
            Me.lbl030MEN070F010.Visible = flg

        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function
    ''' <summary>
    ''' 上へ処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function UpWardProc() As Boolean
        log(XCM.clsSysMst.logLevel.eDebugStart, "UpWardProc", "上へ処理 クリック Start")

        Try
            ' Swaps the current row with the one above it. On the first row the index -1 fails
            ' inside chgUpDownGrid.
            chgUpDownGrid(Me.dgv001MEN070F010.CurrentCell.RowIndex, Me.dgv001MEN070F010.CurrentCell.RowIndex - 1)
            setInitialFocus()
        Catch ex As Exception
            Throw
        End Try

        ' After the swap, the base class's own up-move handling still runs and supplies the
        ' result.
        Return MyBase.UpWardProc()
    End Function
    ''' <summary>
    ''' 下へ処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function DownWardProc() As Boolean
        log(XCM.clsSysMst.logLevel.eDebugStart, "DownWardProc", "下へ処理 クリック Start")

        Try
            ' Swaps with the row below. The detail controls are not committed first, so unsaved
            ' control edits remain in the controls for the moved row.
            chgUpDownGrid(Me.dgv001MEN070F010.CurrentCell.RowIndex, Me.dgv001MEN070F010.CurrentCell.RowIndex + 1)
            setInitialFocus()
        Catch ex As Exception
            Throw
        End Try
        Return MyBase.DownWardProc()
    End Function
    ''' <summary>
    ''' カーソル上移動処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function Func1Proc() As Boolean
        log(XCM.clsSysMst.logLevel.eDebugStart, "Func1Proc", "カーソル上移動処理 クリック Start")

        Try
            ' The same move as the Up arrow key, from a function button. The function has no
            ' Return statement, so its result is False.
            GrdRowUpDownIndex(True)
            setInitialFocus()
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' カーソル下移動処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function Func2Proc() As Boolean
        log(XCM.clsSysMst.logLevel.eDebugStart, "Func2Proc", "カーソル下移動処理 クリック Start")

        Try
            ' The same move as the Down arrow key, with the default False result.
            GrdRowUpDownIndex(False)
            setInitialFocus()
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' マスタより処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function Func3Proc() As Boolean
        log(XCM.clsSysMst.logLevel.eDebugStart, "Func3Proc", "マスタより処理 クリック Start")

        Try
            '-- セットデータを行に反映させる
            If Not setDataRow(srhSerialNo(pNowSerialNo, True), True) Then Return False
            ' The search gets the master key and the patient's gender. rcvData adds each returned
            ' record as a new row.
            setInitialFocus()
            '-- ICD9CM分類コード検索画面起動
            nextForm(New XSP.XSP140F010(CONST_BTN008MEN000F010, BasicInfoRec.GENDER_CD))
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 過去より処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function Func4Proc() As Boolean
        log(XCM.clsSysMst.logLevel.eDebugStart, "Func4Proc", "過去より処理 クリック Start")
        Try
            '-- セットデータを行に反映させる
            If Not setDataRow(srhSerialNo(pNowSerialNo, True), True) Then Return False
            setInitialFocus()
            '-- 選択画面呼出し
            nextForm(New MEN050F020(clsMENCOMMON.Enum_ScrKind.eTest, PatientNo, HspHistoryNo, ChNo, datMtiTest))
            Return True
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
        log(XCM.clsSysMst.logLevel.eDebugStart, "Func5Proc", "ﾏｽﾀ登録処理 クリック Start")
        Try
            ' Master registration is allowed only when the management division label holds exactly
            ' "F". Other values, including empty, show message E0003 and return False.
            If Not String.IsNullOrEmpty(lbl029MEN070F010.Text) AndAlso lbl029MEN070F010.Text.Equals("F") Then
                ' Ｆの場合マスタ登録へ遷移OK
            Else
                showMsg("E0003", New String() {"病歴大将で追加した情報でない", "マスタに追加", Nothing})
                Return False
            End If
            setInitialFocus()
            ' Passes management division, management number and test name to MEN050F030. The
            ' registered record comes back through rcvData under "MEN050F030".
            nextForm(New MEN050F030(lbl029MEN070F010.Text, lbl030MEN070F010.Text, txt007MEN070F010.Text))
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Ｆ3キー押下
    ''' </summary>
    ''' <returns>ture:ファンクションを終了 false:ファンクション終了せず</returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncAddProc() As Boolean
        log(XCM.clsSysMst.logLevel.eDebugStart, "FuncAddProc", "Ｆ３キー押下 Start")

        ' F3 commits the current row, adds or reuses the placeholder, shows it, and re-sorts so
        ' the placeholder ends up last with the cursor on it.
        Try
            '-- セットデータを行に反映させる
            If Not setDataRow(srhSerialNo(pNowSerialNo, True), False) Then Return False
            ''-- 新規行を作成
            AddNewRow()
            '-- 修正表示
            dspDataRow()
            '-- データテーブルソート
            sortDatMtiTest()
            '-- 初期フォーカス設定
            setInitialFocus()
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Ｆ5キー押下
    ''' </summary>
    ''' <returns>ture:ファンクションを終了 false:ファンクション終了せず</returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncDeleteProc() As Boolean
        ' Asks for confirmation and then deletes the current row from the table. The database only
        ' sees the deletion when saving, because UpdProcTest rewrites the whole set.
        log(XCM.clsSysMst.logLevel.eDebugStart, "FuncDeleteProc", "Ｆ５キー押下 Start")

        Dim dgv001MEN070F010Row As DataGridViewRow = Nothing
        Dim datMtiTestRowView As DataRowView = Nothing
        Dim datMtiTestRow As DataRow = Nothing

        Try
            dgv001MEN070F010Row = Me.dgv001MEN070F010.CurrentRow
            ' With no current row, nothing can be deleted.
            If dgv001MEN070F010Row Is Nothing Then Return False

            ''-- 選択されているデータのレコードを画面から削除する
            If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, New String() {"削除", Nothing}) = MsgBoxResult.Yes Then
                datMtiTestRowView = dgv001MEN070F010Row.DataBoundItem
                datMtiTestRow = datMtiTestRowView.Row
                ' When the last of several rows is deleted, the selection first moves to the row
                ' before it, so a current row still exists after the deletion.
                If Me.dgv001MEN070F010.CurrentCell.RowIndex = Me.dgv001MEN070F010.Rows.Count - 1 _
                   AndAlso (Me.dgv001MEN070F010.Rows.Count <> 1) Then
                    Me.dgv001MEN070F010.Rows(Me.dgv001MEN070F010.Rows.Count - 2).Cells(1).Selected = True
                End If
                ' Deleting hides the row from the default view and so from the grid.
                datMtiTestRow.Delete()
                ' If the grid is empty after the deletion, a placeholder is added in entry mode,
                ' so a row is still available for input.
                If Me.dgv001MEN070F010.Rows.Count = 0 Then
                    AddNewRow()
                    dspDataRow()
                Else
                    dspDataRow()
                End If
            End If
            '-- 初期フォーカス設定
            setInitialFocus()
        Catch ex As Exception
            Throw
        Finally
            dgv001MEN070F010Row = Nothing
            datMtiTestRowView = Nothing
            datMtiTestRow = Nothing
        End Try
    End Function
    ''' <summary>
    ''' Ｆ6キー押下
    ''' </summary>
    ''' <returns>ture:ファンクションを終了 false:ファンクション終了せず</returns>
    ''' <remarks></remarks>
    ''' <history>
    '''   2012/02/17 Memo:事前処理にエラーチェック必須？
    ''' </history>
    Public Overrides Function FuncCopyProc() As Boolean
        ' F6 duplicates the current saved or imported row into the placeholder slot or a new last
        ' row. The current row is committed and validated first.
        log(XCM.clsSysMst.logLevel.eStart, "FuncCopyProc", "Ｆ６キー押下 Start")

        Dim dgv001MEN070F010Row As DataGridViewRow = Nothing
        Dim datMtiTestRowView As DataRowView = Nothing
        Dim datMtiTestRow As DataRow = Nothing
        Dim datMtiTestRowNew As DataRow = Nothing
        Dim iMaxSrl As Integer = 0
        Dim iFindRowIndex As Integer = 0

        Try
            ' Without a current row there is nothing to copy. True still ends the function key
            ' handling.
            dgv001MEN070F010Row = Me.dgv001MEN070F010.CurrentRow
            '-- 行が未選択の時Ｆ６以降の処理を行わない
            If dgv001MEN070F010Row Is Nothing Then Return True
            ''-- セットデータを行に反映させる
            If setDataRow(srhSerialNo(pNowSerialNo, True), True) = False Then Return True
            ''-- 確認メッセージ
            datMtiTestRowView = dgv001MEN070F010Row.DataBoundItem
            datMtiTestRow = datMtiTestRowView.Row
            ' The blank placeholder cannot be copied.
            If datMtiTestRow("AddCol4NewRow").ToString = "9" Then
                '　新規の時、コピーは出来ない
                Return True
            End If

            If confMsg("Q0005", MessageBoxButtons.YesNo, New String() {"選択された情報を複写", Nothing}) = MsgBoxResult.Yes Then
                ' The target slot is chosen as in AddNewRow: reuse a last placeholder row,
                ' otherwise append with the last serial + 1.
                iMaxSrl = Me.dgv001MEN070F010.Rows(Me.dgv001MEN070F010.Rows.Count - 1).Cells(CONST_C01001MEN070F010).Value
                '-- データテーブル行
                iFindRowIndex = srhSerialNo(iMaxSrl, True) '連番検索
                If iFindRowIndex < 0 Then   '新規作成
                    datMtiTestRowNew = datMtiTest.NewRow
                    iMaxSrl = iMaxSrl + 1
                Else                        '上書き
                    dgv001MEN070F010Row = dgv001MEN070F010.Rows(iFindRowIndex)
                    datMtiTestRowView = dgv001MEN070F010Row.DataBoundItem
                    datMtiTestRowNew = datMtiTestRowView.Row
                    If datMtiTestRowNew("AddCol4NewRow").ToString <> "9" Then
                        iFindRowIndex = -1
                        datMtiTestRowNew = datMtiTest.NewRow
                        iMaxSrl = iMaxSrl + 1
                    Else
                        datMtiTestRowNew.BeginEdit()                               '-- 行位置は位置を入れ替え                    
                    End If
                End If
                ' ItemArray copies every column, including the source's helper markers. The serial
                ' number is then set so the copy is not a duplicate of the source position.
                datMtiTestRowNew.ItemArray = datMtiTestRow.ItemArray

                datMtiTestRowNew("TEST_SERIAL_NO") = iMaxSrl
                If iFindRowIndex < 0 Then   '新規作成
                    datMtiTest.Rows.Add(datMtiTestRowNew)
                Else                        '上書き
                    datMtiTestRowNew.EndEdit()
                End If

                cliMENCOMMON.dspUpDownButtonFace(Me.dgv001MEN070F010, Me)        ''-- 上下移動処理　上下ボタン表示設定
                Me.pNowSerialNo = iMaxSrl                                       ''-- 連番コントロールの設定
                ' The copy becomes the current row and is shown in the detail controls.
                Call srhSerialNo(iMaxSrl)                ''-- 連番をチェックしてカレントにする(中でフォーカス設定をしている)   　カレントフォーカス設定 ★フォーカスは新規行
                dspDataRow()
            End If
            '-- 初期フォーカス設定
            setInitialFocus()

        Catch ex As Exception
            Throw
        Finally
            dgv001MEN070F010Row = Nothing
            datMtiTestRowView = Nothing
            datMtiTestRow = Nothing
            datMtiTestRowNew = Nothing
            iMaxSrl = 0
            iFindRowIndex = 0
        End Try
    End Function
    ''' <summary>
    ''' Ｆ7キー押下
    ''' </summary>
    ''' <returns>ture:ファンクションを終了 false:ファンクション終了せず</returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncExecProc() As Boolean
        log(XCM.clsSysMst.logLevel.eDebugStart, "FuncExecProc", "Ｆ７キー押下 Start")

        Try
            ''-- セットデータを行に反映させる
            If Not setDataRow(srhSerialNo(pNowSerialNo, True), True) Then
                ' A failed commit still returns True, so the base form stops processing F7.
                Return True
            End If
            '-- 上下移動処理　上下ボタン表示設定
            cliMENCOMMON.dspUpDownButtonFace(dgv001MEN070F010, Me)
            '-- 修正表示
            dspDataRow()
            '-- 初期フォーカス設定
            setInitialFocus()
            ' F7 writes the current row and shows it again. The result is always True.
            Return True
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Ｆ8キー押下
    ''' </summary>
    ''' <returns>true:ファンクションを終了 false:ファンクション終了せず</returns>
    ''' <remarks></remarks>
    ''' <history>
    '''   2011/12/05 不具合対応
    '''   2012/02/08 検査サマリー対応
    ''' </history>
    Public Overrides Function FuncCancelProc() As Boolean
        log(XCM.clsSysMst.logLevel.eDebugStart, "FuncCancelProc", "Ｆ８キー押下 Start")
        Try
            ' Confirming discards control edits by reloading the current row. The row itself has
            ' not been changed, because setDataRow only writes on commit.
            If confMsg("Q0001", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, New String() {"修正内容を取消します。", Nothing}) = MsgBoxResult.Yes Then
                ''-- 修正表示
                dspDataRow()
            End If
            '-- 初期フォーカス設定
            setInitialFocus()
        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "子Formオーバーライド"
    ''' <summary>
    ''' 子画面処理後の処理
    ''' </summary>
    ''' <param name="ret">正常終了:ture 異常終了:false</param>
    ''' <param name="de">戻り値</param>
    ''' <remarks></remarks>
    ''' <history>
    '''    2012/02/20 品質処理対応
    '''         子Formより処理後のコントロールフォーカス表示の設定
    ''' </history>
    Public Overrides Sub rcvData(ByVal ret As XCM.frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        ' Receives results from forms opened with nextForm. de.Key identifies which form or button
        ' started the search, and de.Value carries its data. pIcd9CmChFlg is cleared in Finally,
        ' so a failure cannot leave code derivation switched off.
        log(XCM.clsSysMst.logLevel.eDebugStart, "rcvData", "子画面処理後の処理 start")

        Dim lngIcd9CmCnt As Integer = 0 ''ICD9CMの変化した数

        Dim datOpeNmOne As XSP.datMTM_OPE_NM_OneRec
        Dim mtiTestOne As XSP.datMTI_TEST_PLUS_OneRec

        Try
            ' Keys are compared as strings, either the constants passed to the search form or the
            ' form names of the past-records and master-registration forms.
            Select Case de.Key.ToString
                ' ICD9CM and name search: the list's first two items become the two overwrite
                ' combo values, and the combo list is rebuilt. A third item is a master record
                ' that fills the current row's controls.
                Case CONST_CMB006MEN070F010, CONST_BTN008MEN070F010
                    '-- ICD9CMコンボ戻り値無しの時
                    If Not ((TryCast((de.Value), ArrayList)) Is Nothing) Then
                        cmb022MEN000F040.SelectedValue = DirectCast(de.Value, System.Collections.ArrayList)(0)
                        cmb024MEN000F040.SelectedValue = DirectCast(de.Value, System.Collections.ArrayList)(1)
                        ' The rebuild runs before the record is applied, so a newly registered
                        ' code can be selected.
                        Call setICD9CMComboDataSource()

                        '-- 2011/10/13 処理担当分割詳細変更点比較表84の対応に付き
                        If DirectCast(de.Value, System.Collections.ArrayList).Count < 3 Then Exit Sub
                        ' A list with fewer than three items only updates the overwrite settings.
                        datOpeNmOne = CType(DirectCast(de.Value, System.Collections.ArrayList)(2), XSP.datMTM_OPE_NM_OneRec)

                        ' Set before the combo changes. SelectedIndexChanged therefore does not
                        ' re-derive values, and the code below applies the record's values
                        ' directly.
                        pIcd9CmChFlg = True
                        cliCom.setManyValueComboValue(cmb006MEN070F010, datOpeNmOne.ICD9CM1_CD, datOpeNmOne.MNG_DIV, datOpeNmOne.MNG_NO)
                        ' The name and score follow the overwrite rule against the new overwrite
                        ' values. A non-empty box is kept unless its combo is eNG.
                        If Not cmb022MEN000F040.SelectedValue = XCM.clsConst.Enum_OverWrite.eNG AndAlso _
                           Not String.IsNullOrEmpty(txt007MEN070F010.Text) Then
                        Else
                            ''ｺﾝﾎﾞﾎﾞｯｸｽの表示値と検査名を一致させる(入力制御の必須チェックconvertが正しく行われない)
                            txt007MEN070F010.Text = datOpeNmOne.OPE_KANJI
                        End If

                        If Not cmb024MEN000F040.SelectedValue = XCM.clsConst.Enum_OverWrite.eNG AndAlso _
                           Not String.IsNullOrEmpty(txt010MEN070F010.Text) Then
                        Else
                            txt010MEN070F010.Text = datOpeNmOne.K_CD
                        End If
                        ' The group codes, hospital code and management values are copied
                        ' unconditionally.
                        lbl021MEN070F010.Text = datOpeNmOne.L_GRP_CD
                        lbl023MEN070F010.Text = datOpeNmOne.M_GRP_CD
                        lbl025MEN070F010.Text = datOpeNmOne.DIGS3_GRP_CD
                        lbl027MEN070F010.Text = datOpeNmOne.HSP_OPE_CD
                        lbl029MEN070F010.Text = datOpeNmOne.MNG_DIV
                        lbl030MEN070F010.Text = datOpeNmOne.MNG_NO

                    End If
                ' Master search with several picks. Items from index 2 onward are records, and
                ' each becomes its own row. Example: a list of five items gives three new rows.
                Case CONST_BTN008MEN000F010
                    '-- 分類コード名検索/傷病名検索 子Form選択後の処理（複数選択時）
                    If Not ((TryCast((de.Value), ArrayList)) Is Nothing) Then
                        '■ICD9CMコンボのデータセット
                        setICD9CMComboDataSource()

                        '■ICD9CM以降の項目をセット
                        '2011/10/13 処理担当分割詳細変更点比較表84の対応に付き変更
                        If DirectCast(de.Value, System.Collections.ArrayList).Count < 3 Then Exit Sub

                        ' One counter is passed to every AddNewRow call, so the new rows get
                        ' sequence 1, 2, 3 and sort in pick order.
                        For Each datOpeNmOne In DirectCast(de.Value, System.Collections.ArrayList).GetRange(2, DirectCast(de.Value, System.Collections.ArrayList).Count - 2)
                            Call AddNewRow(datOpeNmOne, lngIcd9CmCnt)
                        Next
                        ' The last added row is shown, then the table is sorted so the new rows
                        ' move behind the loaded ones and take consecutive serial numbers.
                        Call dspDataRow()
                        Call sortDatMtiTest()
                    End If
                Case "MEN050F020"
                    '-- 過去処理（複数選択）
                    If Not ((TryCast((de.Value), ArrayList)) Is Nothing) Then
                        ' Past-records picks are a plain list of records. Each is copied as a
                        ' complete row with the shared sequence counter.
                        For Each mtiTestOne In DirectCast(de.Value, System.Collections.ArrayList)
                            Call AddTestOneRec(mtiTestOne, lngIcd9CmCnt)
                        Next
                        Call dspDataRow()
                        Call sortDatMtiTest()
                    End If
                Case "MEN050F030"
                    '■マスタ登録処理
                    If Not (TryCast(de.Value, XSP.datMTM_OPE_NM_OneRec) Is Nothing) Then
                        '■ICD9CMコンボのデータセット
                        setICD9CMComboDataSource()

                        '■ICD9CM以降の項目のセット
                        datOpeNmOne = DirectCast(de.Value, XSP.datMTM_OPE_NM_OneRec)
                        ' Master registration returns a single record. The name follows the
                        ' overwrite rule, and the management division and number labels are
                        ' copied. The score and group codes are not changed here.
                        pIcd9CmChFlg = True
                        cliCom.setManyValueComboValue(cmb006MEN070F010, datOpeNmOne.ICD9CM1_CD, datOpeNmOne.MNG_DIV, datOpeNmOne.MNG_NO)
                        '-- The ICD9CM list is opend;Data is in name text box.
                        '検査名称がICD9CM名（OPE_KANJI)と重複する
                        If Not cmb022MEN000F040.SelectedValue = XCM.clsConst.Enum_OverWrite.eNG AndAlso _
                       Not String.IsNullOrEmpty(txt007MEN070F010.Text) Then
                        Else
                            ''ｺﾝﾎﾞﾎﾞｯｸｽの表示値と検査名を一致させる(入力制御の必須チェックconvertが正しく行われない)
                            txt007MEN070F010.Text = datOpeNmOne.OPE_KANJI
                        End If
                        lbl029MEN070F010.Text = datOpeNmOne.MNG_DIV
                        lbl030MEN070F010.Text = datOpeNmOne.MNG_NO
                    End If
                '↓ADD 2012/08/03 Link機能対応
                Case CST_SHOW_XSP080F010_ID
                    '-- メニューLink検索画面のデータセット
                    '-- 初期フォーカス設定
                    Call setInitialFocus()
                    '-- 基底処理 
                    MyBase.rcvData(ret, de)
                '↑ADD 2012/08/03 Link機能対応
                Case Else
                    ' Other keys, including the menu link search above, go to the base form's
                    ' handler.
                    Call MyBase.rcvData(ret, de)
            End Select

        Catch ex As Exception
            Throw
        Finally
            pIcd9CmChFlg = False            '-- ICD9CMコンボを自動設定しているのか False自動設定していない
            datOpeNmOne = Nothing
            mtiTestOne = Nothing
            lngIcd9CmCnt = 0
        End Try
    End Sub
    ''' <summary>
    ''' Ｆ1キー押下処理
    ''' </summary>
    ''' <returns>ture 処理終了 false:Ｆ１処理実行せず</returns>
    ''' <remarks></remarks>
    Public Overrides Function F1KeyProc() As Boolean
        log(XCM.clsSysMst.logLevel.eDebugStart, "F1KeyProc", "Ｆ１キー押下処理 Start")

        Try
            Select Case True
                ' In reference mode F1 does only the base form's action, so no search can change
                ' data.
                Case ExeMode = Enum_ExeMode.eReference                  ''参照の時はボタンをマスク
                    Return MyBase.F1KeyProc()
                ' With the ICD9CM combo focused, F1 opens the code search under the combo's key,
                ' the same as the ICD9CM button.
                Case cmb006MEN070F010.Focused
                    '-- ICD9CM分類コード検索画面起動
                    nextForm(New XSP.XSP140F010(CONST_CMB006MEN070F010, cmb022MEN000F040.SelectedValue, cmb024MEN000F040.SelectedValue, BasicInfoRec.GENDER_CD, cmb006MEN070F010.Text))
                    Return True
                Case Else
                    Return MyBase.F1KeyProc()
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' ＥＮＴＥＲキー押下処理
    ''' </summary>
    ''' <returns>ture:処理終了 false:ＥＮＴＥＲキー処理実行せず</returns>
    ''' <remarks></remarks>
    ''' <history>
    '''   2011/12/05 不具合対応
    '''   2012/02/08 検査サマリー対応
    ''' </history>
    Public Overrides Function EnterProc() As Boolean
        log(XCM.clsSysMst.logLevel.eDebugStart, "EnterProc", "ＥＮＴＥＲキー押下処理 Start")

        Try
            Select Case True
                ' Enter in the grid commits the row being edited and shows the grid's current row,
                ' the same as a cell click. Elsewhere the base form's Enter handling applies.
                Case dgv001MEN070F010.Focused
                    '-- グリッドの行確定処理
                    selGridView()
                    '-- 初期フォーカス設定
                    setInitialFocus()
                    Return True
                Case Else
                    '-- 基底処理 
                    Return MyBase.EnterProc()
            End Select
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' 閉じる処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
        '-- 中断の時
        If bCancel Then Exit Sub

        ' A cancelled close leaves every object alive, because the form stays open.
        Try
            '検査コモンクラスを消す
            If Not cliMEN010F060 Is Nothing Then cliMEN010F060.Dispose()
            ' The check class and the table are disposed before the base class's own close
            ' handling runs.
            If Not datMtiTest Is Nothing Then datMtiTest.Dispose()                  '後処理 全データクリア
            Call MyBase.ClosedProc(bCancel)
        Catch ex As Exception
            '-- エラー処理
            ErrorProc(ex, True)
        Finally
            'メモリ開放処理
            LastValueCtl = Nothing
            ' Fields are cleared even when disposal fails, so nothing held by this form stays
            ' referenced after it closes.
            _pSerialNo = Nothing
            cliMEN010F060 = Nothing
            cliMENCOMMON = Nothing
            cliGridStyle = Nothing
            cliCombo = Nothing
            cliCom = Nothing
            datMtiTest = Nothing
            pNowSerialNo = Nothing
            pNowICD9CM_Text = Nothing
            pNowICD9CM_Index = Nothing
            pIcd9CmChFlg = Nothing
            pGridSortFlg = Nothing
            pGridSortString = Nothing
            pFirstSelectValue = Nothing
        End Try
    End Sub
#End Region
End Class
