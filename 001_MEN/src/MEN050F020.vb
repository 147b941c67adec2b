' Lets the user pick operation, care/treatment or test records from a patient's admissions and
' departments, and returns them to the calling screen for copying. On load the form reads the
' patient's admission history, department history and all records of the chosen kind into tables.
' Selecting an admission filters the department grid, and selecting a department filters the
' record grid, because setHistoryList calls setChList and setChList calls setSearchList. Rows
' chosen by add, Enter, double-click or add-all collect in pRetData, and closing turns them into
' typed records placed in ReturnValue. The caller's in-progress rows (dtParent, and dtOpeDoctor
' for operation doctors) are copied at construction and shown in place of stored rows for the
' caller's own admission and department.
Imports XCM
Imports XCM.clsConst
Imports XCM.clsSysMst
Imports XCM.clsDB
Imports XCM.clsComFnc

Imports XSP
Imports XSP.clsMTI_OPE
Imports XSP.clsMTI_CH
Imports XSP.clsMTI_HSP
Imports XSP.clsMTI_OPE_DOCTOR
Imports XSP.clsMTI_CARE
Imports XSP.clsMTI_TEST
Imports XSP.datMTI_OPE_DOCTOR_OneRec
Imports XSP.datMTI_OPE_Return
Imports XSP.datMTI_CH
Imports XSP.datMTI_CARE_PLUS_OneRec
Imports XSP.datMTI_TEST_PLUS_OneRec

Imports MEN.clsMENCOMMON

''' <summary>
''' The form's state lives in the tables below, and pScrKind, fixed at construction, chooses which
''' of the three record kinds each kind-dependent branch serves.
''' </summary>
Public Class MEN050F020
    Inherits MEN000F010

    '===========================================================================================
    'クラス内変数
    '===========================================================================================
    'ヘッダグリッド　グリッド列名配列（全グリッドクリア時に使用）
    Dim DSPCOL_NAME_HISTORY() As String = {"c01003MEN050F020", "c02003MEN050F020", "c03003MEN050F020", _
                                           "c04003MEN050F020", "c05003MEN050F020", "c06003MEN050F020", _
                                           "c07003MEN050F020", "c08003MEN050F020", "c09003MEN050F020", _
                                           "c10003MEN050F020", "c11003MEN050F020", "c12003MEN050F020", _
                                           "c13003MEN050F020"}
    'ボディグリッド1　グリッド列名配列（全グリッドクリア時に使用）
    Dim DSPCOL_NAME_CH() As String = {"c01005MEN050F020", "c02005MEN050F020", "c03005MEN050F020", _
                                      "c04005MEN050F020", "c05005MEN050F020", "c06005MEN050F020", _
                                      "c07005MEN050F020", "c08005MEN050F020", "c09005MEN050F020", _
                                      "c10005MEN050F020", "c11005MEN050F020", "c12005MEN050F020", _
                                      "c13005MEN050F020", "c14005MEN050F020"}
    'ボディグリッド2　グリッド列名配列（全グリッドクリア時に使用）
    Dim DSPCOL_NAME_SEARCH() As String = {"c02007MEN050F020", "c03007MEN050F020", "c04007MEN050F020", _
                                          "c05007MEN050F020", "c06007MEN050F020", "c07007MEN050F020", _
                                          "c08007MEN050F020"}
    'ボディグリッド2　非表示列名配列（区分無しで検索した結果を表示する場合に非表示にする列）（手術用）
    Dim NODSPCOL_NAME_OPE() As String = {"c08007MEN050F020"}
    'ボディグリッド2　非表示列名配列（区分無しで検索した結果を表示する場合に非表示にする列）（治療処置用）
    Dim NODSPCOL_NAME_CARE() As String = {"c06007MEN050F020", "c07007MEN050F020"}
    'ボディグリッド2　非表示列名配列（区分無しで検索した結果を表示する場合に非表示にする列）（検査用）
    Dim NODSPCOL_NAME_TEST() As String = {"c06007MEN050F020", "c07007MEN050F020"}

    ''' <summary>
    ''' Window titles per kind. Load stores the spaced form in Title and a copy with the spaces
    ''' removed in Text.
    ''' </summary>
    Const HED_TITLE_OPE As String = "手 術 情 報 複 写"
    Const HED_TITLE_CARE As String = "治 療 処 置 情 報 複 写"
    Const HED_TITLE_TEST As String = "検 査 情 報 複 写"
    ''' <summary>
    ''' Header text for the name column NAME_COL_CTRL of the record grid, chosen per kind in Load.
    ''' </summary>
    Const COL_HED_TITLE_OPE As String = "手術名"
    Const COL_HED_TITLE_CARE As String = "治療処置名"
    Const COL_HED_TITLE_TEST As String = "検査名"
    ''' <summary>
    ''' Caption of lbl006MEN050F020 above the record grid, chosen per kind in Load.
    ''' </summary>
    Const LIST_TITLE_OPE As String = "手  術"
    Const LIST_TITLE_CARE As String = "治療処置"
    Const LIST_TITLE_TEST As String = "検  査"
    ''' <summary>
    ''' NAME_COL_CTRL is also listed in DATAPROP_ADD_CTRL, so its DataPropertyName gets the kind
    ''' prefix as well as a new header.
    ''' </summary>
    Const NAME_COL_CTRL As String = "c04007MEN050F020"
    ''' <summary>
    ''' The two number columns whose headers Load replaces with the heading read from the
    ''' BYORI_NO_HED environment setting.
    ''' </summary>
    Const BR_NO_COL_CTRL_HISTORY As String = "c02003MEN050F020"
    Const BR_NO_COL_CTRL_CH As String = "c02005MEN050F020"
    'データセット<-->コントロール項目名対応配列（接頭辞除く）（手術、治療処置、検査の複線用）
    Dim DATAPROP_ADD_CTRL() As String = {"c01007MEN050F020", "c02007MEN050F020", NAME_COL_CTRL, "c05007MEN050F020"}
    'データプロパティーへの追加文字_手術
    Const DATAPROP_ADD_OPE As String = "OPE_"
    'データプロパティーへの追加文字_治療処置
    Const DATAPROP_ADD_CARE As String = "CARE_"
    'データプロパティーへの追加文字_検査
    Const DATAPROP_ADD_TEST As String = "TEST_"

    ''' <summary>
    ''' Set only in the constructor. It drives the titles, the column prefixes, which query fills
    ''' pdtSearch, which columns are hidden and which return builder runs. A value matching no case
    ''' leads FuncCloseProc to an empty list.
    ''' </summary>
    Private pScrKind As Enum_ScrKind    '画面種別
    ''' <summary>
    ''' When True, the add-all button is hidden, a successful single add closes the form at once,
    ''' and the caller's rows never replace stored rows. Only the seven-argument constructor sets
    ''' it; the others leave it False.
    ''' </summary>
    Private bDPCmode As Boolean         'データプロセスセンターモード
    ''' <summary>
    ''' Admission history rows bound directly to dgv003MEN050F020. Load replaces the empty table
    ''' with the query result.
    ''' </summary>
    Private pdtHistory As DataTable     '初期表示データセット（入退院歴情報、画面基本機能で使用）
    Private pdtCh As DataTable          '科歴情報データセット
    ''' <summary>
    ''' All records of the current kind for the patient, plus the two columns added in Load.
    ''' setSearchList reads item 1 and item 2 by position as admission number and department number.
    ''' </summary>
    Private pdtSearch As DataTable      '検索情報データセット
    ''' <summary>
    ''' Copy of the caller's rows. setSearchList writes "1" into AddCol4NewRow of each row it shows.
    ''' Rows already holding "9" and deleted rows are never shown.
    ''' </summary>
    Private pdtParent As DataTable      '呼び出し元情報データセット
    ''' <summary>
    ''' Copy of the caller's operation-doctor rows. It stays Nothing when the caller passes none,
    ''' and getReturnValueOpeDoctor then returns an empty list for caller rows.
    ''' </summary>
    Private pdtOpeDoctor As DataTable   '呼び出し元情報データセット（手術医師)
    ''' <summary>
    ''' Admission number of the selected row. It is 0 until a row is selected, and setChList uses it
    ''' to filter departments.
    ''' </summary>
    Private pSelectHistoryNo As Integer '選択入番
    Private pSelectChNo As Integer      '選択科番
    ''' <summary>
    ''' Accumulates every row the user adds, with the schema cloned from pdtSearch. Repeated adds
    ''' append again, so the same row added twice is imported twice.
    ''' </summary>
    Private pRetData As DataTable       '戻り値生成用データセット
#Region "コンストラクタ"
    ''' <summary>
    ''' The tables are copied so that the marks and renumbering done later affect only this form's
    ''' copies. dtParent must not be Nothing, because Copy is called on it unconditionally.
    ''' </summary>
    Public Sub New(ByVal scrKind As Enum_ScrKind, ByVal pPatientNo As String, ByVal historyNo As Integer, ByVal pChNo As Integer, ByVal dtParent As DataTable, ByVal dtOpeDoctor As DataTable, ByVal pDPCmode As Boolean)

        '呼出元情報データセットを設定
        pSelectHistoryNo = 0
        pSelectChNo = 0

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        pScrKind = scrKind
        Me.PatientNo = pPatientNo
        Me.HspHistoryNo = historyNo
        Me.ChNo = pChNo
        ' DataTable.Copy duplicates both the schema and the rows, including their row states, so
        ' deleted caller rows stay detectable here.
        pdtParent = dtParent.Copy
        If dtOpeDoctor IsNot Nothing Then
            pdtOpeDoctor = dtOpeDoctor.Copy
        End If
        bDPCmode = pDPCmode

    End Sub
    ''' <summary>
    ''' Same setup as the seven-argument constructor, except that bDPCmode is never assigned and so
    ''' keeps its default False.
    ''' </summary>
    Public Sub New(ByVal scrKind As Enum_ScrKind, ByVal pPatientNo As String, ByVal historyNo As Integer, _
                   ByVal pChNo As Integer, ByVal dtParent As DataTable, ByVal dtOpeDoctor As DataTable)

        '呼出元情報データセットを設定
        pSelectHistoryNo = 0
        pSelectChNo = 0

        ' この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        pScrKind = scrKind
        Me.PatientNo = pPatientNo
        Me.HspHistoryNo = historyNo
        Me.ChNo = pChNo
        pdtParent = dtParent.Copy
        If dtOpeDoctor IsNot Nothing Then
            pdtOpeDoctor = dtOpeDoctor.Copy
        End If

    End Sub
    Public Sub New(ByVal scrKind As Enum_ScrKind, ByVal pPatientNo As String, ByVal historyNo As Integer, _
                   ByVal pChNo As Integer, ByVal dtParent As DataTable)

        ' Chains with Nothing for the doctor table, so pdtOpeDoctor stays Nothing and caller
        ' operation rows return no doctors.
        Me.New(scrKind, pPatientNo, historyNo, pChNo, dtParent, Nothing)

    End Sub
#End Region

#Region "画面イベント"
    ''' <summary>
    ''' 画面終了時処理（バックグラウンド遷移、強制終了時）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN050F020_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(logLevel.TRC, "MEN050F020_FormClosing", "画面終了時イベント Start")

        Try

            ' Exit Sub inside Try still runs the Finally, so ClosedProc is called even after a
            ' load error. It only skips cleanup when e.Cancel is already True.
            If LoadError OrElse e.Cancel Then

                Exit Sub

            End If

        Catch ex As Exception
            ' Cancel is set before the Finally runs, so ClosedProc(True) then leaves the tables
            ' alive and the form stays open.
            e.Cancel = True

            ErrorProc(ex, True)

        Finally
            ' Cleanup is tied to the cancel flag. ClosedProc disposes the tables only when closing
            ' really proceeds.
            ClosedProc(e.Cancel)

        End Try

    End Sub

    ''' <summary>
    ''' 画面ロード時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN050F020_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        'ロード出来ていない場合、デザイナーの時は終了
        If Me.DesignMode OrElse LoadError Then
            ' A failed load has already been reported, so Load stops without touching the grids.
            Exit Sub
        End If

        log(logLevel.TRC, "MEN050F020_Load", "画面ロード時イベント Start")

        Dim wStyle As XSP.clsGridStyle '定型-グリッドスタイル
        ' The sort orders start at 0, which the existing comments call entry order. They are
        ' replaced only when the environment value parses as an integer.
        Dim OpeSort As Enum_SortOpe = 0
        Dim CareSort As Enum_SortCare = 0
        Dim TestSort As Enum_SortTest = 0
        Dim sBrtitle As String = Nothing

        Try

            Dim ColNo, CareColNo As Integer

            wStyle = New XSP.clsGridStyle()

            Me.lbl008MEN050F020.Visible = False

            Me.pdtHistory = New DataTable '入退院歴情報（初期表示で使用）データセット
            Me.pdtCh = New DataTable     '科歴情報データセット
            Me.pdtSearch = New DataTable '検索情報（初期表示で使用）データセット
            Me.pRetData = New DataTable  '戻り値生成用データセット

            '複写先選択入番、科番の初期化
            Me.pSelectHistoryNo = 0
            Me.pSelectChNo = 0

            '病歴番号のタイトル設定
            '環境情報(病歴番号ヘッダ)を取得する
            sBrtitle = ctlEnvData.getEnv(datEnv.Enum_ENV.BYORI_NO_HED)

            '入退院歴情報グリッド
            dgv003MEN050F020.Columns.Item(Me.BR_NO_COL_CTRL_HISTORY).HeaderText = sBrtitle

            '科歴情報グリッド
            Me.dgv005MEN050F020.Columns.Item(Me.BR_NO_COL_CTRL_CH).HeaderText = sBrtitle

            '環境情報(手術ソート順番)を取得する
            Dim OpeSortStr As String = ctlEnvData.getEnv(datEnv.Enum_ENV.OPE_SORT)
            ' An empty or non-numeric setting leaves 0. For example "2" gives 2 and "" gives 0.
            ' Any integer is accepted as it is.
            If Not Integer.TryParse(OpeSortStr, OpeSort) Then

                '未設定なら0:入力順にする
                OpeSort = 0

            End If

            '環境情報(治療処置ソート順番)を取得する
            Dim CareSortStr As String = ctlEnvData.getEnv(datEnv.Enum_ENV.CARE_SORT)
            If Not Integer.TryParse(CareSortStr, CareSort) Then

                '未設定なら0:入力順にする
                CareSort = 0

            End If

            '環境情報(検査ソート順番)を取得する
            Dim TestSortStr As String = ctlEnvData.getEnv(datEnv.Enum_ENV.TEST_SORT)
            If Not Integer.TryParse(TestSortStr, TestSort) Then

                '未設定なら0:入力順にする
                TestSort = 0

            End If

            '画面種別毎にタイトルを設定
            Select Case pScrKind

                ' Each case sets the titles and prefixes the bound field names of the record grid,
                ' so the grid binds to the kind-specific columns of pdtSearch.
                Case Enum_ScrKind.OPE
                    Me.Title = HED_TITLE_OPE
                    ' For example "手 術 情 報 複 写" becomes "手術情報複写" in the window text.
                    Me.Text = Me.Title.Replace(" ", "")
                    '手術一覧

                    Me.lbl006MEN050F020.Text = LIST_TITLE_OPE

                    '検索情報グリッド
                    With Me.dgv007MEN050F020.Columns

                        '名称の列にタイトルを設定
                        .Item(NAME_COL_CTRL).HeaderText = COL_HED_TITLE_OPE

                        '手術選択用グリッドの各列にテーブルを想定した接頭辞文字を追加する。
                        '（コピー先グリッドデータソースに結合するため）
                        For ColNo = 0 To DATAPROP_ADD_CTRL.GetUpperBound(0)

                            ' A column whose DataPropertyName is X becomes bound to "OPE_" & X.
                            ' Load runs once per form, so the prefix is added only once.
                            .Item(DATAPROP_ADD_CTRL(ColNo)).DataPropertyName = DATAPROP_ADD_OPE & _
                              .Item(DATAPROP_ADD_CTRL(ColNo)).DataPropertyName

                        Next

                    End With
                ' Same as the operation case but with the "CARE_" prefix. A separate loop counter
                ' is used, with the same effect.
                Case Enum_ScrKind.CARE
                    Me.Title = HED_TITLE_CARE
                    Me.Text = Me.Title.Replace(" ", "")
                    '治療処置一覧

                    Me.lbl006MEN050F020.Text = LIST_TITLE_CARE

                    '検索情報グリッド
                    With Me.dgv007MEN050F020.Columns

                        '名称の列にタイトルを設定
                        .Item(NAME_COL_CTRL).HeaderText = COL_HED_TITLE_CARE

                        '治療処置選択用グリッドの各列にテーブルを想定した接頭辞文字を追加する。
                        '（コピー先グリッドデータソースに結合するため）
                        For CareColNo = 0 To DATAPROP_ADD_CTRL.GetUpperBound(0)

                            .Item(DATAPROP_ADD_CTRL(CareColNo)).DataPropertyName = DATAPROP_ADD_CARE & _
                              .Item(DATAPROP_ADD_CTRL(CareColNo)).DataPropertyName

                        Next

                    End With
                ' Same as the operation case but with the "TEST_" prefix.
                Case Enum_ScrKind.TEST
                    Me.Title = HED_TITLE_TEST
                    Me.Text = Me.Title.Replace(" ", "")
                    '検査一覧

                    Me.lbl006MEN050F020.Text = LIST_TITLE_TEST

                    '検索情報グリッド
                    With Me.dgv007MEN050F020.Columns

                        '名称の列にタイトルを設定
                        .Item(NAME_COL_CTRL).HeaderText = COL_HED_TITLE_TEST

                        '検査選択用グリッドの各列にテーブルを想定した接頭辞文字を追加する。
                        '（コピー先グリッドデータソースに結合するため）
                        For ColNo = 0 To DATAPROP_ADD_CTRL.GetUpperBound(0)

                            .Item(DATAPROP_ADD_CTRL(ColNo)).DataPropertyName = DATAPROP_ADD_TEST & _
                              .Item(DATAPROP_ADD_CTRL(ColNo)).DataPropertyName

                        Next

                    End With
            End Select

            ' One connection serves all three reads. After it closes, pRetData is cloned from
            ' pdtSearch, so it carries the two added columns and ImportRow keeps the AddCol4NewRow
            ' mark.
            Using db As New clsDB(ctlConfigData, False)

                '入退院歴情報取得
                Using hsp As New clsMTI_HSP

                    '入退院歴情報をデータセットに取得
                    pdtHistory = hsp.getHspPlusPatientDa(db, PatientNo)

                End Using

                '科歴情報取得
                Using ch As New clsMTI_CH

                    '科歴情報をデータセットに取得
                    pdtCh = ch.getChPlusPatientDa(db, PatientNo)

                End Using

                '対象情報検索処理
                Select Case pScrKind

                    ' Whichever kind runs, AddCol4NewRow and AddCol4RowSeq are added to pdtSearch
                    ' next. If no case matches, pdtSearch stays the empty table made above, and
                    ' adding the columns still succeeds.
                    Case Enum_ScrKind.OPE

                        ' The sort order read from the environment is passed to the query object,
                        ' so the row order of pdtSearch depends on it. The all-records view in
                        ' setSearchList relies on that order.
                        Using ope As New clsMTI_OPE(OpeSort)
                            '手術情報をデータセットに取得
                            pdtSearch = ope.getOpePlusPatientDa(db, PatientNo)
                        End Using

                    Case Enum_ScrKind.CARE

                        Using care As New clsMTI_CARE(CareSort)
                            '治療処置情報をデータセットに取得
                            pdtSearch = care.getCarePlusPatientDa(db, PatientNo)
                        End Using
                    Case Enum_ScrKind.TEST

                        Using test As New clsMTI_TEST(TestSort)
                            '検査情報をデータセットに取得
                            pdtSearch = test.getTestPlusPatientDa(db, PatientNo)
                        End Using

                End Select
                '新規行作成時に使用する為、AddColを追加しておく
                pdtSearch.Columns.Add("AddCol4NewRow", GetType(String))
                '表示する際の行Noシーケンス用データを追加する
                pdtSearch.Columns.Add("AddCol4RowSeq", GetType(Integer))

            End Using

            '戻り値生成用データセットのクローン作成
            pRetData = pdtSearch.Clone

            '入退院歴情報グリッド
            wStyle.setGridHeight(dgv003MEN050F020)

            '科歴情報グリッド
            wStyle.setGridHeight(dgv005MEN050F020)

            '検索情報グリッド
            wStyle.setGridHeight(dgv007MEN050F020)

            'データプロセスセンターモードにより全件追加ボタンを非表示にする
            If bDPCmode Then
                ' In data process center mode, the button the existing comment calls add-all is
                ' hidden. Func2Proc itself does not check the mode.
                Me.btn007MEN000F010.Visible = False
            Else
                Me.btn007MEN000F010.Visible = True
            End If

        Catch ex As Exception

            ' ErrorProc reports the failure and EndProc4Load ends the load. Shown and Load both
            ' check LoadError before doing any work.
            ErrorProc(ex, True)
            EndProc4Load()

        Finally

            ' Only the local reference is dropped. The heights set by the style object stay on the
            ' grids.
            wStyle = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' 画面表示後処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN050F020_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        'ロード出来ていない場合、デザイナーの時は終了
        If Me.DesignMode OrElse LoadError Then
            ' Shown does nothing after a failed load, so the grids stay empty.
            Exit Sub
        End If

        log(logLevel.TRC, "MEN050F020_Shown", "画面オープン時イベント Start")

        ' setHistoryList binds the history grid and then calls setChList, which calls
        ' setSearchList(False). One call therefore fills all three grids, and any error thrown by
        ' them ends up here.
        Try

            '入退院歴初期表示
            setHistoryList()

            'フォーカスを「入退院歴」に設定する
            dgv003MEN050F020.Focus()

        Catch ex As Exception

            '例外が発生した時の処理
            ErrorProc(ex, True)
            EndProc4Shown()

        End Try

    End Sub

    ''' <summary>
    ''' 「入退院歴情報」行変更時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv003MEN050F020_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv003MEN050F020.SelectionChanged

        log(logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "「入退院歴情報」行変更時イベント Start")

        Dim dgv As DataGridView

        Try

            dgv = dgv003MEN050F020
            ' 行変更時に入退科番を保持
            With dgv

                ' CurrentRow can be Nothing, for example while a grid is being rebound. The guard
                ' keeps the previous pSelectHistoryNo in that case.
                If .CurrentRow IsNot Nothing AndAlso _
                    .CurrentRow.Index > -1 Then

                    ' Column c01003MEN050F020 holds the admission number that setChList compares
                    ' with item 1 of each department row. setChList itself ends by calling
                    ' setSearchList(False), so the record grid is refreshed as well.
                    pSelectHistoryNo = .Rows(.CurrentRow.Index).Cells("c01003MEN050F020").Value

                End If

            End With

            '科歴情報 表示処理
            setChList()

            'フォーカスを「科歴情報」に設定する
            dgv005MEN050F020.Focus()

        Catch ex As Exception

            '例外が発生した時の処理
            ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' 「科歴情報」行変更時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv005MEN050F020_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv005MEN050F020.SelectionChanged

        log(logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "「科歴情報」行変更時イベント Start")

        Dim dgv As DataGridView

        Try

            ' The same pattern as the history grid, one level down.
            dgv = dgv005MEN050F020
            ' 行変更時に科番を保持
            With dgv

                If .CurrentRow IsNot Nothing AndAlso _
                    .CurrentRow.Index > -1 Then

                    ' Column c01005MEN050F020 holds the department number. setSearchList compares
                    ' it with item 2 of each record row.
                    pSelectChNo = .Rows(.CurrentRow.Index).Cells("c01005MEN050F020").Value

                End If

            End With
            '検索情報 表示処理
            setSearchList(False)

        Catch ex As Exception

            '例外が発生した時の処理
            ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' 「検索情報」ダブルクリック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv007MEN050F020_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv007MEN050F020.DoubleClick

        log(logLevel.TRC, "dgv007MEN050F020_DoubleClick", "「検索情報」ダブルクリック時イベント Start")

        Dim ret As Boolean

        Try

            ' Same behaviour as FuncAddProc. In data process center mode, one successful add
            ' returns that single row and closes the form.
            ret = addData()

            'データプロセスセンターモードの場合
            If bDPCmode Then

                'データ追加が正常に終了していた場合
                If ret = True Then
                    ' FuncCloseProc builds the return list from pRetData and ends the form, so
                    ' only rows added so far are returned.
                    Call FuncCloseProc()
                End If

            End If

        Catch ex As Exception

            '例外が発生した時の処理
            ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' 「検索情報」行変更時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv007MEN050F020_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv007MEN050F020.SelectionChanged

        log(logLevel.DBG, Reflection.MethodBase.GetCurrentMethod.Name, "「検索情報」行変更時イベント Start")

        Try

            '表示している行が変わった場合
            Me.lbl008MEN050F020.Visible = False

        Catch ex As Exception

            '例外が発生した時の処理
            ErrorProc(ex, True)

        End Try

    End Sub

#End Region

#Region "画面基本機能"

    ''' <summary>
    ''' 入退院歴情報一覧表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setHistoryList()

        log(logLevel.DBG, "setHistoryList", "入退院歴情報一覧表示 Start")

        Try

            Dim i, j As Integer

            With dgv003MEN050F020

                '検索結果表示
                .DataSource = pdtHistory

                ' With rows present, the first row is selected, and its admission number becomes
                ' the initial pSelectHistoryNo for setChList below.
                If CType(.DataSource, DataTable).Rows.Count > 0 Then

                    '先頭行を選択する
                    .Rows(0).Selected = True

                    '選択入番を更新
                    '(科歴情報再表示時にも更新されるが、入退院歴情報行を操作しなかった場合の初期値設定)
                    pSelectHistoryNo = .Rows(.CurrentRow.Index).Cells("c01003MEN050F020").Value

                End If

                ' Only the columns listed in DSPCOL_NAME_HISTORY stay visible. Every other column
                ' of the bound table is hidden.
                For i = 0 To .ColumnCount - 1

                    If Array.IndexOf(DSPCOL_NAME_HISTORY, .Columns(i).Name) > -1 Then

                        .Columns(i).Visible = True

                    Else

                        .Columns(i).Visible = False

                    End If

                Next

                'グリッドの表示位置設定
                For j = 0 To DSPCOL_NAME_HISTORY.GetUpperBound(0)

                    ' The array order becomes the left-to-right order of the columns. For example
                    ' c01003MEN050F020 gets DisplayIndex 0.
                    .Columns(DSPCOL_NAME_HISTORY(j)).DisplayIndex = j

                Next

            End With

            '科歴情報表示
            setChList()

        Catch ex As Exception
            ' Errors go up to the calling event handler, which reports them.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 科歴情報一覧表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setChList()

        log(logLevel.DBG, "setChList", "科歴情報一覧表示 Start")

        Dim dtCh01 As DataTable

        Try

            Dim i, j As Integer

            ' Clone copies only the schema, so dtCh01 starts empty and receives just the matching
            ' rows.
            dtCh01 = pdtCh.Clone

            For i = 0 To pdtCh.Rows.Count - 1

                ' Item 1 is read by position as the admission number. For example, with
                ' pSelectHistoryNo = 2 and rows whose item 1 is 1, 2, 2, two rows are imported.
                If pSelectHistoryNo = pdtCh.Rows(i).Item(1) Then

                    dtCh01.ImportRow(pdtCh.Rows(i))

                End If

            Next

            '科歴情報グリッド再表示処理
            With Me.dgv005MEN050F020

                '検索結果表示
                .DataSource = dtCh01

                ' An empty result leaves pSelectChNo unchanged, so setSearchList then filters with
                ' the previous department number.
                If CType(.DataSource, DataTable).Rows.Count > 0 Then

                    '先頭行を選択する
                    .Rows(0).Selected = True

                    '選択科番を更新
                    '(検索情報再表示時にも更新されるが、科歴情報行を操作しなかった場合の初期値設定)
                    pSelectChNo = .Rows(.CurrentRow.Index).Cells("c01005MEN050F020").Value

                End If

                ' Only the columns listed in DSPCOL_NAME_CH stay visible, in the array's order.
                For i = 0 To .ColumnCount - 1

                    If Array.IndexOf(DSPCOL_NAME_CH, .Columns(i).Name) > -1 Then

                        .Columns(i).Visible = True

                    Else

                        .Columns(i).Visible = False

                    End If

                Next

                'グリッドの表示位置設定
                For j = 0 To DSPCOL_NAME_CH.GetUpperBound(0)

                    .Columns(DSPCOL_NAME_CH(j)).DisplayIndex = j

                Next

            End With

            '検索情報表示処理
            setSearchList(False)

        Catch ex As Exception

            ' Errors are rethrown to the event handler that started the cascade.
            Throw

        Finally

            dtCh01 = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' 検索情報一覧表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setSearchList(ByVal allFlg As Boolean)

        log(logLevel.DBG, "setSearchList", "検索情報一覧表示 Start")

        Dim dtSearch01 As DataTable

        Try

            Dim i, j, k, l, m As Integer

            ' Every branch fills a fresh empty copy of the pdtSearch schema, and that copy becomes
            ' the grid's new DataSource.
            dtSearch01 = pdtSearch.Clone

            ' The all-records view, used by Func1Proc, lists records after the caller's position,
            ' then the caller's own rows, then records before it.
            If True = allFlg Then

                '全件表示の場合
                For Each dRow As DataRow In pdtSearch.Rows

                    '呼び出し元の入番・科番より後の行を追加
                    Select Case True
                        ' Select Case True takes the first case that is true. A row with a larger
                        ' admission number than the caller's is imported. Because of the Exit For
                        ' cases, only leading rows are taken. For example, with the caller at
                        ' (3,2) and rows (5,1),(3,4),(3,2),(2,1), the first two are imported and
                        ' the loop stops at (3,2).
                        Case HspHistoryNo < dRow.Item(1)
                            dtSearch01.ImportRow(dRow)

                        ' The first row with a smaller admission number ends this pass. Anything
                        ' later in the table is left to the second pass.
                        Case HspHistoryNo > dRow.Item(1)
                            Exit For

                        ' Same admission with a larger department number still counts as later and
                        ' is imported.
                        Case ChNo < dRow.Item(2)
                            dtSearch01.ImportRow(dRow)

                        ' The caller's own admission and department, or a smaller department, ends
                        ' the first pass.
                        Case Else
                            Exit For
                    End Select
                Next

                '画面遷移モードでない場合
                If False = bDPCmode Then

                    '呼び出し元の行を追加
                    For Each dRow As DataRow In pdtParent.Rows

                        ' Skipped when bDPCmode is True. Deleted caller rows and rows already
                        ' marked "9" are left out. The rest are shown in place of the stored rows
                        ' for the caller's admission and department.
                        Select Case True
                            Case DataRowState.Deleted = dRow.RowState
                                '削除されている場合、対象外

                            Case "9" = dRow.Item("AddCol4NewRow").ToString
                                '対象外

                            Case Else
                                ' The mark is written into this form's copy before ImportRow, so
                                ' the imported row also carries "1". The return builders read that
                                ' mark to tell caller rows from stored ones.
                                dRow("AddCol4NewRow") = "1"
                                dtSearch01.ImportRow(dRow)
                        End Select
                    Next
                End If

                '呼び出し元の入番・科番より前の行を追加
                For Each dRow As DataRow In pdtSearch.Rows

                    ' The second pass scans the whole table without stopping. Rows equal to the
                    ' caller on both numbers match no case and are never imported, because the
                    ' caller's rows replace them.
                    Select Case True

                        Case HspHistoryNo < dRow.Item(1)
                            '対象外

                        Case HspHistoryNo > dRow.Item(1)
                            ' Smaller admission number means earlier, so the row is imported. In
                            ' the example above, (2,1) is added here.
                            dtSearch01.ImportRow(dRow)

                        Case ChNo < dRow.Item(2)
                            '対象外

                        Case ChNo > dRow.Item(2)
                            ' Same admission with a smaller department number is also earlier and
                            ' is imported.
                            dtSearch01.ImportRow(dRow)

                    End Select

                Next

            ElseIf pSelectHistoryNo = HspHistoryNo AndAlso _
                            pSelectChNo = ChNo AndAlso _
                            bDPCmode = False Then

                '同一入番かつ同一科番の場合

                '呼び出し元の行を追加
                For Each dRow As DataRow In pdtParent.Rows

                    ' When the selected admission and department are the caller's own and not in
                    ' data process center mode, only the caller's live rows are shown, marked "1",
                    ' instead of the stored records.
                    Select Case True
                        Case DataRowState.Deleted = dRow.RowState
                            '削除されている場合、対象外

                        Case "9" = dRow.Item("AddCol4NewRow").ToString
                            '対象外

                        Case Else
                            dRow("AddCol4NewRow") = "1"
                            dtSearch01.ImportRow(dRow)
                    End Select
                Next

            Else

                ' All other selections, including the caller's own in data process center mode,
                ' show only stored rows whose item 1 and item 2 equal the selected admission and
                ' department numbers.
                For Each dRow As DataRow In pdtSearch.Rows

                    '完全一致の行のみを追加
                    If pSelectHistoryNo = dRow.Item(1) AndAlso _
                        pSelectChNo = dRow.Item(2) Then

                        dtSearch01.ImportRow(dRow)
                    End If

                Next

            End If

            '検索情報グリッド再表示処理
            With Me.dgv007MEN050F020

                '検索結果表示
                .DataSource = dtSearch01

                ' With rows present, the first row is selected so that addData has a current cell
                ' to work with.
                If CType(.DataSource, DataTable).Rows.Count > 0 Then

                    '先頭行を選択する
                    .Rows(0).Selected = True

                End If

                ' Only the columns in DSPCOL_NAME_SEARCH can be visible. The kind-specific lists
                ' below hide some of those again.
                For i = 0 To .ColumnCount - 1

                    If Array.IndexOf(DSPCOL_NAME_SEARCH, .Columns(i).Name) > -1 Then

                        .Columns(i).Visible = True

                    Else

                        .Columns(i).Visible = False

                    End If

                Next

                '種別によっては表示しない列を指定する
                Select Case pScrKind

                    ' Operation hides c08007MEN050F020. Care and test hide c06007MEN050F020 and
                    ' c07007MEN050F020.
                    Case Enum_ScrKind.OPE
                        For j = 0 To NODSPCOL_NAME_OPE.GetUpperBound(0)

                            .Columns(NODSPCOL_NAME_OPE(j)).Visible = False

                        Next
                    Case Enum_ScrKind.CARE
                        For k = 0 To NODSPCOL_NAME_CARE.GetUpperBound(0)

                            .Columns(NODSPCOL_NAME_CARE(k)).Visible = False

                        Next
                    Case Enum_ScrKind.TEST
                        For l = 0 To NODSPCOL_NAME_TEST.GetUpperBound(0)

                            .Columns(NODSPCOL_NAME_TEST(l)).Visible = False

                        Next
                End Select

                'グリッドの表示位置設定
                For m = 0 To DSPCOL_NAME_SEARCH.GetUpperBound(0)

                    ' DisplayIndex follows the DSPCOL_NAME_SEARCH order, and hidden columns keep
                    ' their slot.
                    .Columns(DSPCOL_NAME_SEARCH(m)).DisplayIndex = m

                Next

            End With

            ' A rebuilt list holds no added row yet, so the added message is hidden.
            Me.lbl008MEN050F020.Visible = False

        Catch ex As Exception
            Throw
        Finally

            ' Only the local variable is cleared. The grid still holds the table as its
            ' DataSource.
            dtSearch01 = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' 追加処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function addData() As Boolean

        log(logLevel.DBG, "addData", "追加処理 Start")

        Try

            Dim dtSearchCopy As DataTable

            ' No bound table or zero rows shows E0003 with the kind's text, and nothing is added.
            If dgv007MEN050F020.DataSource Is Nothing OrElse _
                CType(dgv007MEN050F020.DataSource, DataTable).Rows.Count <= 0 Then
                Select Case pScrKind

                    Case Enum_ScrKind.OPE
                        showMsg("E0003", "手術情報が０件の", "複写", Nothing)

                    Case Enum_ScrKind.CARE
                        showMsg("E0003", "治療処置情報が０件の", "複写", Nothing)

                    Case Enum_ScrKind.TEST
                        showMsg("E0003", "検査情報が０件の", "複写", Nothing)
                End Select

                '追加処理なし
                Return False

            End If

            ' Without a current cell there is no row to copy, so E0014 is shown and False is
            ' returned.
            If dgv007MEN050F020.CurrentCell Is Nothing OrElse _
                dgv007MEN050F020.CurrentCell.ColumnIndex < 0 OrElse _
                dgv007MEN050F020.CurrentCell.RowIndex < 0 Then
                Select Case pScrKind

                    Case Enum_ScrKind.OPE
                        showMsg("E0014", "手術情報", Nothing)

                    Case Enum_ScrKind.CARE
                        showMsg("E0014", "治療処置情報", Nothing)

                    Case Enum_ScrKind.TEST
                        showMsg("E0014", "検査情報", Nothing)

                End Select

                '追加処理なし
                Return False

            End If

            ' The bound table is the one built by the last setSearchList, so it can contain stored
            ' rows or caller rows marked "1".
            dtSearchCopy = CType(dgv007MEN050F020.DataSource, DataTable)


            ' ImportRow copies the row, values and state, into pRetData, whose schema matches
            ' because both come from pdtSearch. The current cell's row index selects the row.
            pRetData.ImportRow(dtSearchCopy.Rows(dgv007MEN050F020.CurrentCell.RowIndex))


            dtSearchCopy = Nothing

            '追加メッセージを表示
            Me.lbl008MEN050F020.Visible = True

            '追加処理成功
            Return True

        Catch ex As Exception

            ' Exceptions reach the caller: FuncAddProc rethrows, while the double-click handler
            ' reports them.
            Throw

        End Try

    End Function

#End Region

#Region "画面固有処理"
    ''' <summary>
    ''' 戻り値成形処理（手術）
    ''' </summary>
    ''' <remarks></remarks>
    Private Function getReturnValueOpe() As ArrayList

        log(logLevel.DBG, "getReturnValueOpe", "戻り値作成処理（手術） Start")

        Dim retArgs As ArrayList = Nothing
        Dim OpeOneRec As datMTI_OPE_Return = Nothing
        ' These locals hide the form's HspHistoryNo and ChNo inside this function, so the values
        ' passed to the doctor lookup come from the current row.
        Dim HspHistoryNo As Integer = 0
        Dim ChNo As Integer = 0
        Dim OpeSerialNo As Integer = 0
        Dim bParentFlg As Boolean = False

        Try

            retArgs = New ArrayList()
            ' One connection serves all doctor lookups for every returned operation row.
            Using db As New clsDB(ctlConfigData, False)

                Using ope As New clsMTI_OPE

                    '一行分のデータを構造体に設定
                    For Each dRow As DataRow In pRetData.Rows

                        ' Each TryParse in a Case fills its local as a side effect. A row is
                        ' skipped silently when any of the three numbers fails to parse or is 0 or
                        ' less. Case Else runs only when all three are positive.
                        Select Case True

                            '入退院歴取得
                            Case Not Integer.TryParse(dRow("HSP_HISTORY_NO").ToString, HspHistoryNo) OrElse _
                                  HspHistoryNo <= 0

                            '科番取得
                            Case Not Integer.TryParse(dRow("CH_NO").ToString, ChNo) OrElse _
                                  ChNo <= 0

                            '手術連番取得
                            Case Not Integer.TryParse(dRow("OPE_SERIAL_NO").ToString, OpeSerialNo) OrElse _
                                  OpeSerialNo <= 0

                            ' At this point HspHistoryNo, ChNo and OpeSerialNo hold the current
                            ' row's values.
                            Case Else


                                '呼び出し元データか否かを判断
                                bParentFlg = (dRow("AddCol4NewRow").ToString = "1")

                                '手術情報構造体を生成
                                OpeOneRec = New datMTI_OPE_Return()
                                ' A row that getOpePlusRecFromDataRow turns into Nothing is
                                ' dropped, and no doctor lookup runs for it.
                                OpeOneRec.OpePlusRec = ope.getOpePlusRecFromDataRow(dRow)

                                '手術医師情報を取得する
                                If OpeOneRec.OpePlusRec IsNot Nothing Then
                                    ' Caller rows, marked "1", take their doctors from the
                                    ' caller's doctor table. Stored rows take them from the
                                    ' database.
                                    OpeOneRec.OpeDoctorArray = getReturnValueOpeDoctor(db, PatientNo, _
                                                                            HspHistoryNo, ChNo, _
                                                                            OpeSerialNo, bParentFlg)
                                    retArgs.Add(OpeOneRec)

                                End If

                        End Select

                    Next

                End Using
            End Using

            ' The Finally only clears the local reference after the value to return is taken, so
            ' the caller still receives the list.
            Return retArgs

        Catch ex As Exception

            Throw

        Finally

            ' Clearing these locals does not affect the list already handed back by Return.
            If retArgs IsNot Nothing Then
                retArgs = Nothing
            End If

            If OpeOneRec IsNot Nothing Then
                OpeOneRec = Nothing
            End If

        End Try

    End Function
    ''' <summary>
    ''' 戻り値成形処理（手術医師）
    ''' </summary>
    ''' <param name="pHspHistoryNo">入番</param>
    ''' <param name="pChNo">科番</param>
    ''' <param name="pOpeSerialNo">手術連番</param>
    ''' <returns>OpeDoctorArgs配列</returns>
    ''' <remarks></remarks>
    Private Function getReturnValueOpeDoctor(ByVal db As clsDB, _
                                             ByVal pPatientNo As String, _
                                             ByVal pHspHistoryNo As Integer, _
                                             ByVal pChNo As Integer, _
                                             ByVal pOpeSerialNo As Integer, ByVal pParentFlg As Boolean) As ArrayList

        log(logLevel.DBG, "getReturnValueOpe", "戻り値作成処理（手術医師） Start")

        Dim retArgs As ArrayList = Nothing
        Dim OpeOneRec As datMTI_OPE_DOCTOR_OneRec = Nothing
        Dim RecSeq As Integer = 0

        Try

            retArgs = New ArrayList()

            Using opeDoctor As New clsMTI_OPE_DOCTOR

                ' pParentFlg is True for rows the caller supplied, so their doctors come from the
                ' copied caller table rather than the database.
                If pParentFlg Then
                    '呼び出し元データは「pdtOpeDoctor」を使用する
                    If pdtOpeDoctor IsNot Nothing Then
                        '一行分のデータを構造体に設定
                        For Each dRow As DataRow In pdtOpeDoctor.Select("OPE_SERIAL_NO=" & pOpeSerialNo)
                            ' Deleted doctor rows are skipped and get no number.
                            If dRow.RowState = DataRowState.Deleted Then
                                '削除されたデータは無視する
                                Continue For
                            Else
                                ' The remaining doctors matching the serial number are renumbered
                                ' 1, 2, 3 in the order Select returns them. For example, three
                                ' rows with one deleted become 1 and 2. The numbers are written
                                ' into this form's copy.
                                RecSeq += 1
                                dRow("OPE_DOCTOR_SERIAL_NO") = RecSeq
                            End If
                            ' A row the converter turns into Nothing is left out, but it still
                            ' used up a number.
                            OpeOneRec = opeDoctor.getOpeDoctorRecFromDataRow(dRow)
                            If OpeOneRec IsNot Nothing Then
                                retArgs.Add(OpeOneRec)
                            End If
                        Next
                    End If

                Else
                    '登録されている最新版のデータを使う
                    retArgs = opeDoctor.getOpeDoctorSerial(db, pPatientNo, pHspHistoryNo, pChNo, pOpeSerialNo)

                End If

            End Using

            ' The Finally clears the local after the return value is taken, so the list still
            ' reaches getReturnValueOpe.
            Return retArgs

        Catch ex As Exception

            Throw

        Finally

            retArgs = Nothing

            OpeOneRec = Nothing

        End Try


    End Function

    ''' <summary>
    ''' 戻り値成形処理（治療処置）
    ''' </summary>
    ''' <remarks></remarks>
    Private Function getReturnValueCare() As ArrayList

        log(logLevel.DBG, "getReturnValueCare", "戻り値作成処理（治療処置） Start")

        Dim retArgs As ArrayList = Nothing
        Dim CareOneRec As datMTI_CARE_PLUS_OneRec = Nothing
        Dim HspHistoryNo As Integer = 0
        Dim ChNo As Integer = 0
        Dim CareSerialNo As Integer = 0

        Try

            retArgs = New ArrayList()

            ' Care rows are converted without the database and with no caller/stored distinction.
            Using care As New clsMTI_CARE

                '一行分のデータを構造体に設定
                For Each dRow As DataRow In pRetData.Rows

                    ' Same validation as for operations: rows with a missing or non-positive
                    ' admission number, department number or care serial number are skipped.
                    Select Case True

                        '入退院歴取得
                        Case Not Integer.TryParse(dRow("HSP_HISTORY_NO").ToString, HspHistoryNo) OrElse _
                              HspHistoryNo <= 0

                            '科番取得
                        Case Not Integer.TryParse(dRow("CH_NO").ToString, ChNo) OrElse _
                              ChNo <= 0

                            '処置連番取得
                        Case Not Integer.TryParse(dRow("CARE_SERIAL_NO").ToString, CareSerialNo) OrElse _
                              CareSerialNo <= 0

                        Case Else

                            ' Rows the converter turns into Nothing are left out of the returned
                            ' list.
                            CareOneRec = care.getCarePlusRecFromDataRow(dRow)
                            If CareOneRec IsNot Nothing Then

                                retArgs.Add(CareOneRec)

                            End If

                    End Select

                Next

            End Using

            Return retArgs

        Catch ex As Exception

            Throw

        Finally

            If retArgs IsNot Nothing Then

                retArgs = Nothing

            End If

            If CareOneRec IsNot Nothing Then

                CareOneRec = Nothing

            End If

        End Try

    End Function

    ''' <summary>
    ''' 戻り値成形処理（検査）
    ''' </summary>
    ''' <remarks></remarks>
    Private Function getReturnValueTest() As ArrayList

        log(logLevel.DBG, "getReturnValueTest", "戻り値作成処理（検査） Start")

        Dim retArgs As ArrayList = Nothing
        Dim TestOneRec As datMTI_TEST_PLUS_OneRec = Nothing
        Dim HspHistoryNo As Integer = 0
        Dim ChNo As Integer = 0
        Dim TestSerialNo As Integer = 0

        Try

            retArgs = New ArrayList()

            ' Test rows are converted without the database, like care rows.
            Using test As New clsMTI_TEST

                '一行分のデータを構造体に設定
                For Each dRow As DataRow In pRetData.Rows

                    ' Rows with a missing or non-positive admission number, department number or
                    ' test serial number are skipped.
                    Select Case True

                        '入退院歴取得
                        Case Not Integer.TryParse(dRow("HSP_HISTORY_NO").ToString, HspHistoryNo) OrElse _
                              HspHistoryNo <= 0

                            '科番取得
                        Case Not Integer.TryParse(dRow("CH_NO").ToString, ChNo) OrElse _
                              ChNo <= 0

                            '検査連番取得
                        Case Not Integer.TryParse(dRow("TEST_SERIAL_NO").ToString, TestSerialNo) OrElse _
                              TestSerialNo <= 0

                        Case Else

                            ' Rows the converter turns into Nothing are left out of the returned
                            ' list.
                            TestOneRec = test.getTestPlusRecFromDataRow(dRow)
                            If TestOneRec IsNot Nothing Then

                                retArgs.Add(TestOneRec)

                            End If

                    End Select

                Next


            End Using

            Return retArgs

        Catch ex As Exception

            Throw

        Finally

            If retArgs IsNot Nothing Then

                retArgs = Nothing

            End If

            If TestOneRec IsNot Nothing Then

                TestOneRec = Nothing

            End If

        End Try

    End Function
#End Region

#Region "ファンクションイベント"

    ''' <summary>
    ''' ファンクション[追加]クリック時処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function FuncAddProc() As Boolean

        log(logLevel.DBG, "FuncAddProc", "Ｆ３キー押下処理 Start")

        Dim ret As Boolean

        Try

            ' Adds the current record row to pRetData. Outside data process center mode the form
            ' stays open, so more rows can be added.
            ret = addData()

            'データプロセスセンターモードの場合
            If bDPCmode Then

                'データ追加が正常に終了していた場合
                If ret = True Then
                    ' In data process center mode, one successful add ends the form with that row.
                    Call FuncCloseProc()
                End If

            End If

        Catch ex As Exception

            Throw

        End Try

        ' True is returned whether or not addData added a row.
        Return True

    End Function

    ''' <summary>
    ''' ファンクション[閉じる]クリック時処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function FuncCloseProc() As Boolean

        log(logLevel.DBG, "FuncCloseProc", "Ｆ１２キー押下処理 Start")

        Dim retArgs As ArrayList

        Try

            ' Builds typed records from everything in pRetData for the current kind.
            Select Case pScrKind

                Case Enum_ScrKind.OPE
                    retArgs = getReturnValueOpe()

                Case Enum_ScrKind.CARE
                    retArgs = getReturnValueCare()

                Case Enum_ScrKind.TEST
                    retArgs = getReturnValueTest()

                ' A kind outside the three cases returns nothing.
                Case Else
                    retArgs = New ArrayList()

            End Select

            ' ReturnValue and FormReturn are set only when at least one record survived
            ' validation. With none, the form ends without them.
            If retArgs.Count > 0 Then

                'リターンを設定
                Me.ReturnValue = retArgs
                Me.FormReturn = XCM.frmBase.Enum_FormReturn.OK

            End If

            '終了処理へ
            EndProc()

        Catch ex As Exception

            Throw

        Finally

            ' Only the local is cleared. ReturnValue keeps its own reference to the list.
            retArgs = Nothing

        End Try

        Return True

    End Function

    ''' <summary>
    ''' ＥＮＴＥＲキー押下時処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function EnterProc() As Boolean

        log(logLevel.DBG, "EnterProc", "ＥＮＴＥＲキー押下処理 Start")

        Dim ret As Boolean

        Try

            'グリッドのＥＮＴＥＲキーが押された場合
            If ActiveControl.Name = dgv007MEN050F020.Name Then
                ' Enter on the record grid acts like the add key, including closing on success in
                ' data process center mode.
                ret = addData()
                'データプロセスセンターモードの場合
                If bDPCmode Then

                    'データ追加が正常に終了していた場合
                    If ret = True Then
                        Call FuncCloseProc()
                    End If

                End If

            Else

                ' Enter on any other control keeps the base class behaviour.
                Return MyBase.EnterProc()

            End If

        Catch ex As Exception

            Throw

        End Try

    End Function

    ''' <summary>
    ''' ファンクション１[全情報表示]クリック時処理
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Overrides Function Func1Proc() As Boolean

        log(logLevel.DBG, "Func1Proc", "「全情報表示」ボタン押下時イベント Start")


        ' Shows the all-records view. Any later department selection goes back to the filtered
        ' view.
        Try

            '全件表示処理
            setSearchList(True)

            'フォーカスを「検索情報」に設定する
            dgv007MEN050F020.Focus()

        Catch ex As Exception

            '例外が発生した時の処理
            Throw

        End Try

    End Function

    ''' <summary>
    ''' ファンクション２[全件追加]クリック時処理
    ''' </summary>
    ''' <returns>Boolean</returns>
    ''' <remarks></remarks>
    Public Overrides Function Func2Proc() As Boolean

        log(logLevel.DBG, "Func2Proc", "「全件追加」ボタン押下時イベント Start")

        Dim sMsg As String = Nothing
        Dim retArgs As ArrayList

        Try

            ' Nothing to add: E0003 is shown and the function returns without asking for
            ' confirmation.
            If dgv007MEN050F020.DataSource Is Nothing OrElse _
                CType(dgv007MEN050F020.DataSource, DataTable).Rows.Count <= 0 Then

                Select Case pScrKind

                    Case Enum_ScrKind.OPE
                        showMsg("E0003", "手術情報が０件の", "複写", Nothing)

                    Case Enum_ScrKind.CARE
                        showMsg("E0003", "治療処置情報が０件の", "複写", Nothing)

                    Case Enum_ScrKind.TEST
                        showMsg("E0003", "検査情報が０件の", "複写", Nothing)

                End Select

                ' retArgs is never assigned on this path, and the Finally only sets it to Nothing.
                Exit Function

            Else

                ' The confirmation text names the kind. If the user does not answer Yes, nothing
                ' is added and the form stays open.
                Select Case pScrKind

                    Case Enum_ScrKind.OPE
                        sMsg = "手術情報を全件追加"

                    Case Enum_ScrKind.CARE
                        sMsg = "治療処置情報を全件追加"

                    Case Enum_ScrKind.TEST
                        sMsg = "検査情報を全件追加"

                End Select

                'Q0005が出力された場合の処理
                If Me.confMsg("Q0005", sMsg, Nothing) = MsgBoxResult.Yes Then

                    Dim dtSearchCopy As DataTable
                    Dim j As Integer

                    dtSearchCopy = CType(dgv007MEN050F020.DataSource, DataTable)

                    'グリッドに表示されている全行を対象とする
                    For j = 0 To dtSearchCopy.Rows.Count - 1

                        ' Every displayed row is appended to pRetData after any rows added one by
                        ' one, so rows already added appear twice.
                        pRetData.ImportRow(dtSearchCopy.Rows(j))

                    Next

                    dtSearchCopy = Nothing
                    '追加メッセージを表示
                    Me.lbl008MEN050F020.Visible = True

                    '２．戻り値作成
                    Select Case pScrKind

                        Case Enum_ScrKind.OPE
                            retArgs = getReturnValueOpe()

                        Case Enum_ScrKind.CARE
                            retArgs = getReturnValueCare()

                        Case Enum_ScrKind.TEST
                            retArgs = getReturnValueTest()

                        Case Else
                            retArgs = New ArrayList()

                    End Select

                    ' As in FuncCloseProc, the return values are set only when records survived
                    ' validation, and the form ends either way.
                    If retArgs.Count > 0 Then

                        'リターンを設定
                        Me.ReturnValue = retArgs
                        Me.FormReturn = XCM.frmBase.Enum_FormReturn.OK

                    End If

                    '終了処理へ
                    EndProc()

                End If

            End If

        Catch ex As Exception

            Throw

        Finally

            retArgs = Nothing

        End Try

    End Function

#End Region

#Region "終了処理"
    ''' <summary>
    ''' 終了時処理
    ''' </summary>
    ''' <param name="bCancel">画面閉じるキャンセルフラグ</param>
    ''' <remarks></remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        ' A cancelled close keeps every table, so the open form still works.
        If bCancel = False Then

            Try
                If pdtHistory IsNot Nothing _
                    Then Call pdtHistory.Dispose()
                If pdtCh IsNot Nothing _
                    Then Call pdtCh.Dispose()
                If pdtSearch IsNot Nothing _
                    Then Call pdtSearch.Dispose()
                If pdtParent IsNot Nothing _
                    Then Call pdtParent.Dispose()
                If pdtOpeDoctor IsNot Nothing _
                    Then Call pdtOpeDoctor.Dispose()
                If pRetData IsNot Nothing _
                    Then Call pRetData.Dispose()

                ' The base cleanup runs only after the six tables are disposed.
                MyBase.ClosedProc(bCancel)

            Catch ex As Exception

                ErrorProc(ex, True)

            Finally

                ' The fields are cleared even when disposal or the base cleanup throws, so no
                ' later call reuses a disposed table.
                pdtHistory = Nothing
                pdtCh = Nothing
                pdtSearch = Nothing
                pdtParent = Nothing
                pdtOpeDoctor = Nothing
                pRetData = Nothing

            End Try

        End If

    End Sub

#End Region


End Class
