' A dialog that lets the user pick disease rows from one patient's past admissions and CH records
' and hand them back to the calling screen. Load reads the patient's admission, CH and disease
' tables once through a single clsDB and caches them. The three grids then cascade: each selection
' change stores the chosen key in pSelectHistoryNo or pSelectChNo and refills the next grid from
' the cached tables. Rows the user adds accumulate in pRetDisease, and F12 or the add-all button
' turns them into datMTI_DISEASE_PLUS_OneRec records in ReturnValue before EndProc. HspHistoryNo
' and ChNo hold the caller's own admission and CH, whose unsaved rows come from the pdtParent copy
' instead of the database outside DPC mode.
Imports XCM
Imports XSP

Public Class MEN040F020
    Inherits MEN.MEN000F010

#Region "メンバー変数"
    ''' <summary>
    ''' Names of the history grid columns that stay visible. setHistoryList hides every other column
    ''' and uses this array's order as the display order, so each name here must exist as a column
    ''' in dgv003MEN040F020, or the DisplayIndex loop fails on the missing column.
    ''' </summary>
    Private ReadOnly DSPCOL_NAME_HISTORY() As String = _
        {"c01003MEN040F020", "c02003MEN040F020", "c03003MEN040F020", _
         "c04003MEN040F020", "c05003MEN040F020", "c06003MEN040F020", _
         "c07003MEN040F020", "c08003MEN040F020", "c09003MEN040F020", _
         "c10003MEN040F020", "c11003MEN040F020", "c12003MEN040F020", _
         "c13003MEN040F020"}
    ''' <summary>
    ''' Same role for the CH grid dgv005MEN040F020, applied by setChList.
    ''' </summary>
    Private ReadOnly DSPCOL_NAME_CH() As String = _
        {"c01005MEN040F020", "c02005MEN040F020", "c03005MEN040F020", _
         "c04005MEN040F020", "c05005MEN040F020", "c06005MEN040F020", _
         "c07005MEN040F020", "c08005MEN040F020", "c09005MEN040F020", _
         "c10005MEN040F020", "c11005MEN040F020", "c12005MEN040F020", _
         "c13005MEN040F020", "c14005MEN040F020"}
    ''' <summary>
    ''' Same role for the disease grid dgv007MEN040F020, applied by setDiseaseList. The list starts
    ''' at c02007, so column c01007 is never shown.
    ''' </summary>
    Private ReadOnly DSPCOL_NAME_DISEASE() As String = _
        {"c02007MEN040F020", "c03007MEN040F020", "c04007MEN040F020", _
         "c05007MEN040F020", "c06007MEN040F020", "c07007MEN040F020", _
         "c08007MEN040F020", "c09007MEN040F020", "c10007MEN040F020", _
         "c11007MEN040F020", "c12007MEN040F020", "c13007MEN040F020", _
         "c14007MEN040F020", "c15007MEN040F020", "c16007MEN040F020"}
    ''' <summary>
    ''' These two columns, one in the history grid and one in the CH grid, get their header text
    ''' from the same environment value in Load.
    ''' </summary>
    Private Const BR_NO_COL_CTRL_HISTORY As String = "c02003MEN040F020"
    Private Const BR_NO_COL_CTRL_CH As String = "c02005MEN040F020"

    'データテーブル
    Private pdtHistory As DataTable     '入退院歴表データ
    ''' <summary>
    ''' setChList filters these rows by comparing column index 1 with pSelectHistoryNo.
    ''' </summary>
    Private pdtCh As DataTable          '科歴表データ
    ''' <summary>
    ''' The full cached disease list for the patient. Its columns 1 and 2 are compared with the
    ''' admission number and the CH number, and Load adds two extra columns to it.
    ''' </summary>
    Private pdtDisease As DataTable     '病名表データ
    ''' <summary>
    ''' setDiseaseList writes "1" into AddCol4NewRow of these rows. Only this private copy is
    ''' changed, because the constructor stores dtParent.Copy().
    ''' </summary>
    Private pdtParent As DataTable      '呼び元の病名情報データテーブル

    ''' <summary>
    ''' When True, the caller's rows are never listed and the add-all button is hidden. A successful
    ''' single add also closes the form through FuncCloseProc.
    ''' </summary>
    Private bDPCmode As Boolean         'DPCモードフラグ(True:DPCモード False:従来モード)

    '選択された入院歴情報行の入院歴№
    Private pSelectHistoryNo As Integer = 0
    '選択された科歴情報行の科番
    Private pSelectChNo As Integer = 0

    '戻り値
    Private pRetDisease As DataTable '病名情報データテーブル
#End Region

#Region "Myメソッド"
    ''' <summary>
    ''' オーバーロードコンストラクタ
    ''' </summary>
    ''' <param name="ptNo">患者№</param>
    ''' <param name="historyNo">入院歴№</param>
    ''' <param name="chNumber">科番</param>
    ''' <param name="dtParent">呼び元のデータテーブル</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal ptNo As String, _
                   ByVal historyNo As Integer, _
                   ByVal chNumber As Integer, _
                   ByVal dtParent As DataTable)

        ' Delegates with dpcMode False, so callers that pass four arguments get the conventional
        ' mode, where the caller's unsaved rows can be shown.
        Me.New(ptNo, historyNo, chNumber, dtParent, False)

    End Sub
    ''' <summary>
    ''' オーバーロードコンストラクタ
    ''' </summary>
    ''' <param name="ptNo">患者№</param>
    ''' <param name="historyNo">入院歴№</param>
    ''' <param name="chNumber">科番</param>
    ''' <param name="dtParent">呼び元の病名情報データテーブル</param>
    ''' <param name="dpcMode">呼び元のモード指定 (True:DPCモード False:従来モード)</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal ptNo As String, _
                   ByVal historyNo As Integer, _
                   ByVal chNumber As Integer, _
                   ByVal dtParent As DataTable, _
                   ByVal dpcMode As Boolean)

        InitializeComponent()

        '検索キーを保存
        PatientNo = ptNo
        ' HspHistoryNo and ChNo keep the caller's own admission and CH pair. setDiseaseList
        ' compares the selected or listed rows against this pair.
        HspHistoryNo = historyNo
        ChNo = chNumber
        ' The copy keeps row edits made here away from the caller's table and lets ClosedProc
        ' dispose pdtParent without disposing the caller's table. A Nothing dtParent raises an
        ' exception here.
        pdtParent = dtParent.Copy()

        bDPCmode = dpcMode

    End Sub

    ''' <summary>
    ''' フォームが閉じられる直前に発生します
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN040F020_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call log(clsSysMst.logLevel.Debug, "MEN040F020_FormClosing", "画面終了時イベント Start")

        ' The Finally always calls ClosedProc with the current e.Cancel, whether the Try exits
        ' early, completes or catches. ClosedProc disposes the tables only on an uncancelled
        ' close, and the Catch sets e.Cancel first, so a failure keeps the form open with its
        ' data.
        Try

            'エラー時、終了時以外は抜ける
            If LoadError = False AndAlso e.Cancel = False Then
                Exit Try
            End If

        Catch ex As Exception
            e.Cancel = True
            ErrorProc(ex, True)

        Finally
            ClosedProc(e.Cancel)
        End Try

    End Sub

    ''' <summary>
    ''' フォームが表示される直前に発生します
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN040F020_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'ロード中エラー時は以降処理を行わない
        If Me.DesignMode = True OrElse LoadError = True Then
            Exit Sub
        End If

        Call log(clsSysMst.logLevel.Debug, "MEN040F020_Load", "画面ロード時イベント Start")

        Dim env As String = Nothing
        ' Integer.TryParse writes back through this ByRef argument. On failure it yields 0, which
        ' the fallback below replaces with ByDateAsc.
        Dim enmSrtDsasase As clsConst.Enum_SortDisease = Nothing
        Dim dbAcc As clsDB
        Dim bhs As clsMTI_HSP
        Dim bch As clsMTI_CH
        Dim bdisease As clsMTI_DISEASE
        Dim canc As clsGridStyle

        Try
            canc = New clsGridStyle

            'メッセージ「追加しました。」の表示制御 示→非
            lbl008MEN040F020.Visible = False

            'データテーブルインスタンス生成
            pdtHistory = New DataTable
            pdtCh = New DataTable
            pdtDisease = New DataTable
            pRetDisease = New DataTable

            '選択されている入院歴№・科番を初期化
            pSelectHistoryNo = 0
            pSelectChNo = 0

            '環境値：病歴番号のタイトルをセット（入退院歴データグリッドビュー、科歴データグリッドビュー）
            env = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.mtiNO_MTI)
            dgv003MEN040F020.Columns(BR_NO_COL_CTRL_HISTORY).HeaderText = env
            dgv005MEN040F020.Columns(BR_NO_COL_CTRL_CH).HeaderText = env
            '
            '環境値 主科複数ＣＨメンテ時の病名並び順設定
            '
            env = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.sortDisease)
            ' The setting orders the disease rows read by clsMTI_DISEASE. A missing or non-numeric
            ' value falls back to ByDateAsc, and a numeric value is used as it is.
            If Not Integer.TryParse(env, enmSrtDsasase) Then
                enmSrtDsasase = clsConst.Enum_SortDisease.ByDateAsc
            End If

            ' One clsDB serves all three reads and is disposed by the Using block below once they
            ' finish.
            dbAcc = New clsDB(clsSysMst.ctlConfigData, False)

            Using dbAcc
                '--------------------------------------------------------------------------------
                ' 入退院歴情報取得
                '--------------------------------------------------------------------------------
                'オブジェクトを生成
                bhs = New clsMTI_HSP
                Using bhs
                    '入退院歴情報データテーブルを取得
                    pdtHistory = bhs.getHspPlusPatientDa(dbAcc, PatientNo)
                End Using

                '--------------------------------------------------------------------------------
                ' 科歴情報取得
                '--------------------------------------------------------------------------------
                'オブジェクトを生成
                bch = New clsMTI_CH
                Using bch
                    '科歴標準クラス：科歴テーブルの全レコードを取得
                    pdtCh = bch.getChPlusPatientDa(dbAcc, PatientNo)
                End Using

                '--------------------------------------------------------------------------------
                ' 病名情報取得
                '--------------------------------------------------------------------------------
                'オブジェクトを生成
                bdisease = New clsMTI_DISEASE(enmSrtDsasase)
                Using bdisease
                    '病名標準クラス：病名テーブルの全レコードを取得
                    pdtDisease = bdisease.getDiseasePlusPatientDa(dbAcc, PatientNo)
                    ' Both columns are added before pRetDisease is cloned from this table, so
                    ' pRetDisease and every dtDis clone also carry them. As a result, rows
                    ' imported from pdtParent keep their AddCol4NewRow value.
                    pdtDisease.Columns.Add("AddCol4NewRow", GetType(String))
                    pdtDisease.Columns.Add("AddCol4RowSeq", GetType(Int32))
                End Using

            End Using

            '戻り値データテーブルにスキーマをコピーする
            pRetDisease = pdtDisease.Clone

            'データグリッドの高さを設定
            canc.setGridHeight(dgv003MEN040F020)
            canc.setGridHeight(dgv005MEN040F020)
            canc.setGridHeight(dgv007MEN040F020)

            '全件追加ボタンは従来モードであれば表示(DPCから呼ばれている場合は表示しない)
            If bDPCmode = True Then
                btn007MEN000F010.Visible = False
            Else
                btn007MEN000F010.Visible = True
            End If

        Catch ex As Exception
            ' Any failure while reading the tables is reported, and the load ends through
            ' EndProc4Load instead of continuing with partly filled tables.
            ErrorProc(ex, True)
            EndProc4Load()
            Exit Sub
        Finally
            canc = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' フォームがアクティブになった時に発生します
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN040F020_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        'ロード中エラー時は以降処理を行わない
        If Me.DesignMode = True OrElse LoadError = True Then
            Exit Sub
        End If
        Call log(clsSysMst.logLevel.Debug, "MEN040F020_Shown", "画面オープン時イベント Start")

        Try

            '入退院歴情報を一覧表示する
            Call setHistoryList()
            'フォーカスを入退院歴情報に設定
            dgv003MEN040F020.Focus()

        Catch ex As Exception
            ErrorProc(ex, True)
            EndProc4Shown()
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' 入退院歴情報行変更時イベントです
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv003MEN040F020_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgv003MEN040F020.SelectionChanged
        Call log(clsSysMst.logLevel.Trace, System.Reflection.MethodBase.GetCurrentMethod.Name, "「入退院歴情報」行変更時イベント Start")

        ' Each change of history row refreshes the CH grid and, through setChList, the disease
        ' grid, so the grids show one admission's CH rows and one CH's diseases.
        Try
            With Me.dgv003MEN040F020

                'データグリッビュー上選択されている行について、入院歴№を退避
                If .CurrentRow IsNot Nothing AndAlso .CurrentRow.Index > -1 Then
                    ' CInt throws on DBNull or non-numeric text.
                    pSelectHistoryNo = CInt(.Rows(.CurrentRow.Index).Cells("c01003MEN040F020").Value)
                End If

            End With

            '科歴一覧表示
            Call setChList()

            'フォーカスを科歴表グリッドのデータグリッドビューに設定
            dgv005MEN040F020.Focus()
        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' 科歴情報行変更時イベントです
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv005MEN040F020_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgv005MEN040F020.SelectionChanged
        Call log(clsSysMst.logLevel.Trace, System.Reflection.MethodBase.GetCurrentMethod.Name, "「科歴情報」行変更時イベント Start")

        ' A CH change narrows the disease grid to the selected pair. In conventional mode, picking
        ' the caller's own admission and CH shows the caller's rows from pdtParent instead of the
        ' database rows.
        Try
            With Me.dgv005MEN040F020

                'データグリッビュー上選択されている行について、科番を退避
                If .CurrentRow IsNot Nothing AndAlso .CurrentRow.Index > -1 Then
                    ' CInt throws on DBNull or non-numeric text.
                    pSelectChNo = CInt(.Rows(.CurrentRow.Index).Cells("c01005MEN040F020").Value)
                End If

            End With

            '病名一覧表示
            Call setDiseaseList(False)

        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' 病名情報行ダブルクリック時イベントです
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv007MEN040F020_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles dgv007MEN040F020.DoubleClick
        Call log(clsSysMst.logLevel.Debug, "dgv007MEN040F020_DoubleClick", "「病名情報」ダブルクリック時イベント Start")

        Try

            '追加処理
            Dim res As Boolean = Me.addDisease()

            'DPCモード(DSDCD180より呼ばれた場合)は終了処理を行う
            If bDPCmode = True Then
                ' A failed add (empty grid or no current cell) leaves the form open even in DPC
                ' mode. Only a successful add closes it and returns what pRetDisease holds.
                If res = True Then
                    'Ｆ１２キー押下処理
                    Me.FuncCloseProc()
                End If
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' 病名情報行変更時イベントです
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv007MEN040F020_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgv007MEN040F020.SelectionChanged
        Call log(clsSysMst.logLevel.Trace, System.Reflection.MethodBase.GetCurrentMethod.Name, "「病名情報」行変更時イベント Start")

        ' Hiding the label on every row change means it only ever refers to the addition just
        ' made.
        Try

            'メッセージ「追加しました。」の表示制御 示→非
            lbl008MEN040F020.Visible = False

        Catch ex As Exception
            ErrorProc(ex, True)
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' 入退院歴情報を一覧表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setHistoryList()
        Call log(clsSysMst.logLevel.Trace, "setHistoryList", "入退院歴情報一覧表示 Start")

        Try

            '入退院歴情報一覧表示
            With dgv003MEN040F020

                ' The cached table itself is bound, not a filtered copy, so all admissions are
                ' listed.
                .DataSource = pdtHistory

                '初期選択行設定
                If CType(.DataSource, DataTable).Rows.Count > 0 Then
                    .Rows(0).Selected = True
                    ' With rows present, the first admission's number becomes the key that
                    ' setChList filters by. With no rows, pSelectHistoryNo keeps its value, which
                    ' is 0 after Load.
                    pSelectHistoryNo = CInt(.Rows(.CurrentRow.Index).Cells("c01003MEN040F020").Value)
                End If

                '入院歴情報ＤＧＶの列を表示/非表示、並び順を設定
                '１．列表示/非表示設定(表示は配列DSPCOL_NAME_HISTORYに定義されている列)
                For ix As Integer = 0 To .ColumnCount - 1
                    If Array.IndexOf(DSPCOL_NAME_HISTORY, .Columns(ix).Name) > -1 Then
                        .Columns(ix).Visible = True
                    Else
                        .Columns(ix).Visible = False
                    End If
                Next
                '２．並び順設定(配列DSPCOL_NAME_HISTORYの設定順)
                For ix As Integer = 0 To DSPCOL_NAME_HISTORY.GetUpperBound(0)
                    .Columns(DSPCOL_NAME_HISTORY(ix)).DisplayIndex = ix
                Next
            End With

            '科歴情報一覧表示
            Call setChList()

        Catch ex As Exception
            ' Rethrown unchanged, so the event handler that called this method reports the error
            ' through ErrorProc.
            Throw
        End Try

    End Sub

    ''' <summary>
    ''' 科歴情報を一覧表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setChList()
        Call log(clsSysMst.logLevel.Trace, "setChList", "科歴情報一覧表示 Start")

        '一覧に反映する科歴データテーブル
        Dim dtCH As DataTable

        Try

            '１．一覧反映する科歴情報を選択
            dtCH = pdtCh.Clone

            ' Only CH rows whose column 1 equals the selected admission number go into a fresh
            ' clone, which leaves pdtCh intact for the next selection. For example,
            ' pSelectHistoryNo 2 keeps just the rows whose column 1 is 2.
            For irow As Integer = 0 To pdtCh.Rows.Count - 1
                If pSelectHistoryNo = pdtCh.Rows(irow).Item(1) Then
                    dtCH.ImportRow(pdtCh.Rows(irow))
                End If
            Next

            '科歴情報一覧表示
            dgv005MEN040F020.DataSource = dtCH
            With dgv005MEN040F020

                '初期選択行設定
                If CType(.DataSource, DataTable).Rows.Count > 0 Then
                    .Rows(0).Selected = True
                    ' The first CH row sets pSelectChNo before setDiseaseList runs, so the disease
                    ' grid matches the CH row shown as selected. With no CH rows, pSelectChNo
                    ' keeps its previous value.
                    pSelectChNo = CInt(.Rows(.CurrentRow.Index).Cells("c01005MEN040F020").Value)
                End If

                '科歴情報ＤＧＶの列を表示/非表示、並び順を設定
                '１．列表示/非表示設定(表示は配列DSPCOL_NAME_CHに定義されている列)
                For ix As Integer = 0 To .ColumnCount - 1
                    If Array.IndexOf(DSPCOL_NAME_CH, .Columns(ix).Name) > -1 Then
                        .Columns(ix).Visible = True
                    Else
                        .Columns(ix).Visible = False
                    End If
                Next
                '２．並び順設定(配列DSPCOL_NAME_CHの設定順)
                For ix As Integer = 0 To DSPCOL_NAME_CH.GetUpperBound(0)
                    .Columns(DSPCOL_NAME_CH(ix)).DisplayIndex = ix
                Next
            End With

            '病名情報一覧表示
            Call setDiseaseList(False)

        Catch ex As Exception
            Throw
        Finally
            dtCH = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 病名情報を一覧表示
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setDiseaseList(ByVal allFlg As Boolean)
        Call log(clsSysMst.logLevel.Trace, "setDiseaseList", "病名情報一覧表示 Start")

        '一覧に反映するデータテーブル
        Dim dtDis As DataTable

        Try

            '１．一覧反映する病名情報を選択
            dtDis = pdtDisease.Clone

            ' Full mode ignores the grid selections and lists diseases from all admissions around
            ' the caller's pair (HspHistoryNo, ChNo): first those above it, then the caller's own
            ' unsaved rows, then those below it.
            If allFlg = True Then
                '------------------------------------------------------------------------
                '全件表示
                '------------------------------------------------------------------------
                '画面より選択された入退院№且つ科番より後の病名を追加
                For Each dr As DataRow In pdtDisease.Rows
                    ' This pass takes only the leading rows above the caller's pair (a higher
                    ' admission, or the same admission with a higher CH) and stops at the first
                    ' row at or below it. Example: with caller 2/1 and rows 3/1, 2/2, 2/1, 1/3, it
                    ' takes 3/1 and 2/2, then exits at 2/1.
                    Select Case True
                        Case HspHistoryNo < dr.Item(1)
                            dtDis.ImportRow(dr)
                        Case HspHistoryNo > dr.Item(1)
                            Exit For
                        Case ChNo < dr.Item(2)
                            dtDis.ImportRow(dr)
                        Case Else
                            Exit For
                    End Select

                Next

                'DPCモード(DSDCD180より呼ばれた場合)は呼び元の病名を追加しない
                If bDPCmode = False Then
                    '複写先(==呼び元画面の入退院№＆科番)で新規入力された病名を追加
                    For Each dr As DataRow In pdtParent.Rows
                        Select Case True
                            ' The Deleted case comes first because Select Case True tests the
                            ' cases in order, and reading a column of a deleted row throws. Rows
                            ' marked "9" are skipped as well.
                            Case dr.RowState = DataRowState.Deleted
                                '
                            Case dr.Item("AddCol4NewRow").ToString = "9"
                                '陽性所見一括入力画面にて新規登録された場合はスキップ
                            Case Else
                                ' The "1" is written into the pdtParent copy before importing, so
                                ' the listed row carries the marker into dtDis and, if added, into
                                ' pRetDisease.
                                dr.Item("AddCol4NewRow") = "1"
                                dtDis.ImportRow(dr)
                        End Select
                    Next
                End If

                '画面より選択された入退院№且つ科番より前の病名を追加
                For Each dr As DataRow In pdtDisease.Rows
                    ' This second pass scans every row and takes those below the caller's pair: a
                    ' lower admission, or the same admission with a lower CH. In the example, only
                    ' 1/3 is taken, so the list reads 3/1, 2/2, caller rows, 1/3. Rows equal to
                    ' the pair are skipped because the caller's copy stands in for them.
                    Select Case True
                        Case HspHistoryNo < dr.Item(1)
                            '
                        Case HspHistoryNo > dr.Item(1)
                            dtDis.ImportRow(dr)
                        Case ChNo < dr.Item(2)
                            '
                        Case ChNo > dr.Item(2)
                            dtDis.ImportRow(dr)
                        Case Else
                            '複写先(入退院№＆科番)は無視する(既に追加されているので重複は避ける)
                    End Select
                Next

            Else
                '------------------------------------------------------------------------
                '全件表示でない
                '------------------------------------------------------------------------
                Select Case True
                    ' For the caller's own pair in conventional mode, the rows of pdtParent
                    ' replace the database rows for that pair, so what the calling screen
                    ' currently holds is what can be copied. In DPC mode this pair takes the Case
                    ' Else path and shows the database rows.
                    Case pSelectHistoryNo = HspHistoryNo _
                     AndAlso pSelectChNo = ChNo _
                     AndAlso bDPCmode = False

                        'DPCモード(DSDCD180より呼ばれた場合)はこのルートに流れない

                        '同じ入退院歴№かつ同じ科番
                        '複写先(呼び元画面の入退院№＆科番)で新規入力された病名を追加
                        For Each dr As DataRow In pdtParent.Rows
                            Select Case True
                                Case dr.RowState = DataRowState.Deleted
                                    '
                                Case dr.Item("AddCol4NewRow").ToString = "9"
                                    '陽性所見一括入力画面にて新規登録された場合はスキップ
                                Case Else
                                    dr.Item("AddCol4NewRow") = "1"
                                    dtDis.ImportRow(dr)
                            End Select
                        Next
                    Case Else
                        'それ以外

                        '画面より選択された入退院№且つ科番の病名を対象とする
                        For Each dr As DataRow In pdtDisease.Rows
                            ' Both keys must match. pSelectHistoryNo and pSelectChNo come from the
                            ' current rows of the history and CH grids.
                            If pSelectHistoryNo = dr.Item(1) AndAlso pSelectChNo = dr.Item(2) Then
                                dtDis.ImportRow(dr)
                            End If
                        Next

                End Select

            End If

            '病名情報一覧表示
            dgv007MEN040F020.DataSource = dtDis
            With dgv007MEN040F020

                '初期選択行設定
                If CType(.DataSource, DataTable).Rows.Count > 0 Then
                    ' Each new DataSource rebuilds the grid rows, so the first row is selected
                    ' again after every refill.
                    .Rows(0).Selected = True
                End If

                '病名情報ＤＧＶの列を表示/非表示、並び順を設定
                '１．列表示/非表示設定(表示は配列DSPCOL_NAME_DISEASEに定義されている列)
                For ix As Integer = 0 To .ColumnCount - 1
                    If Array.IndexOf(DSPCOL_NAME_DISEASE, .Columns(ix).Name) > -1 Then
                        .Columns(ix).Visible = True
                    Else
                        .Columns(ix).Visible = False
                    End If
                Next
                '２．並び順設定(配列DSPCOL_NAME_DISEASEの設定順)
                For ix As Integer = 0 To DSPCOL_NAME_DISEASE.GetUpperBound(0)
                    .Columns(DSPCOL_NAME_DISEASE(ix)).DisplayIndex = ix
                Next
            End With

            'メッセージ「追加しました。」の表示制御 示→非
            lbl008MEN040F020.Visible = False

        Catch ex As Exception
            Throw
        Finally
            dtDis = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 病名情報追加処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function addDisease() As Boolean
        Call log(clsSysMst.logLevel.Trace, "addDisease", "追加処理 Start")

        Try

            ' Both checks show a message and return False. In DPC mode, callers close the form
            ' only when this returns True.
            With dgv007MEN040F020

                '-----------------------------------------------
                '病名情報データグリッドビュー内に行が存在するか
                '-----------------------------------------------
                If .DataSource Is Nothing OrElse _
                   CType(.DataSource, DataTable).Rows.Count <= 0 Then
                    showMsg("E0003", {"病名情報が０件の", "複写", Nothing})
                    Return False
                End If

                '-----------------------------------------------
                '各データグリッドビューが選択されているか
                '-----------------------------------------------
                If .CurrentCell Is Nothing OrElse .CurrentCell.ColumnIndex < 0 OrElse _
                   .CurrentCell.RowIndex < 0 Then
                    showMsg("E0014", {"病名情報", Nothing})
                    Return False
                End If

                '病名情報追加処理

                Dim dt As DataTable = CType(.DataSource, DataTable)
                ' The grid's row index is used directly as the index into the bound DataTable,
                ' which holds while the grid lists the table's rows in their stored order. No
                ' duplicate check is made here; isInRetDisease is called only from Func2Proc.
                pRetDisease.ImportRow(dt.Rows(.CurrentCell.RowIndex))

                dt = Nothing

            End With

            'メッセージ「追加しました。」の表示制御 非→示
            lbl008MEN040F020.Visible = True

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 戻り値データテーブルに同じ病名（入退院№・科番・連番）が既にあるか
    ''' </summary>
    ''' <remarks></remarks>
    Private Function isInRetDisease(ByVal src As DataRow) As Boolean
        ' Keys are compared as strings, so a DBNull value (an empty string) matches another
        ' DBNull, and numeric 1 matches the text "1". The scan is linear over pRetDisease.
        For Each dr As DataRow In pRetDisease.Rows
            If dr.Item("HSP_HISTORY_NO").ToString = src.Item("HSP_HISTORY_NO").ToString AndAlso _
               dr.Item("CH_NO").ToString = src.Item("CH_NO").ToString AndAlso _
               dr.Item("DISEASE_SERIAL_NO").ToString = src.Item("DISEASE_SERIAL_NO").ToString Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' 戻り値(病名集合)作成処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Function getReturnValue() As ArrayList
        Call log(clsSysMst.logLevel.Trace, "getReturnValue", "戻り値作成処理 Start")

        '病名クラスコレクション
        Dim ary As ArrayList = Nothing
        '戻り値用インスタンス
        Dim retValue As datMTI_DISEASE_PLUS_OneRec = Nothing
        '入退院№、科番、連番
        Dim hspno As Integer = 0, chnum As Integer = 0, dsssrlno As Integer = 0

        Try

            ary = New ArrayList
            Dim bpl As New clsMTI_DISEASE()

            Using bpl
                '戻り値データテーブルの病名情報より、ループ処理を実行
                For Each dr As DataRow In pRetDisease.Rows

                    ' Select Case False picks the first case whose condition is False, so a row is
                    ' skipped when any of its three keys is not a positive integer. Only when all
                    ' three pass does Case Else convert the row. For example, a DISEASE_SERIAL_NO
                    ' of "0" or empty skips the row even when the other two keys are valid.
                    Select Case False
                        Case (Integer.TryParse(dr.Item("HSP_HISTORY_NO").ToString, hspno) AndAlso hspno > 0)
                            '
                        Case (Integer.TryParse(dr.Item("CH_NO").ToString, chnum) AndAlso chnum > 0)
                            '
                        Case (Integer.TryParse(dr.Item("DISEASE_SERIAL_NO").ToString, dsssrlno) AndAlso dsssrlno > 0)
                            '
                        Case Else
                            ' A Nothing result from the conversion is dropped, so ary can hold
                            ' fewer items than pRetDisease has rows.
                            retValue = bpl.getDiseasePlusRecFromDataRow(dr)
                            If retValue IsNot Nothing Then
                                ary.Add(retValue)
                            End If
                    End Select

                Next
            End Using

            Return ary

        Catch ex As Exception
            Throw
        Finally
            ' Return ary has already captured the reference before the Finally runs, so clearing
            ' the local here does not affect the list returned.
            ary = Nothing
            retValue = Nothing
        End Try

    End Function
#End Region

#Region "オーバーライドメソッド"
    ''' <summary>
    ''' Ｆ３キー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncAddProc() As Boolean
        Call log(clsSysMst.logLevel.Trace, "FuncAddProc", "Ｆ３キー押下処理 Start")

        Try

            ' The function returns True whether or not the add succeeded. The result of addDisease
            ' only decides the close in DPC mode.
            Dim res As Boolean = Me.addDisease()

            'DPCモード(DSDCD180より呼ばれた場合)は終了処理を行う
            If bDPCmode = True Then
                If res = True Then
                    'Ｆ１２キー押下処理
                    Me.FuncCloseProc()
                End If
            End If


        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function

    ''' <summary>
    ''' Ｆ１２キー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncCloseProc() As Boolean
        Call log(clsSysMst.logLevel.Trace, "FuncCloseProc", "Ｆ１２キー押下処理 Start")

        '戻り値設定
        Dim ret As ArrayList

        ' Records are built from every row gathered in pRetDisease, and the form then ends through
        ' EndProc.
        Try

            '戻り値(病名集合)作成
            ret = getReturnValue()

            '終了メッセージへの戻り値設定
            If ret.Count > 0 Then
                ' ReturnValue and FormReturn are set only when at least one row converted. With no
                ' convertible rows, the form ends and FormReturn is not changed here.
                ReturnValue = ret
                FormReturn = frmBase.Enum_FormReturn.Upd
            End If

            '終了処理コール
            EndProc()

        Catch ex As Exception
            Throw
        Finally
            ret = Nothing
        End Try

        Return True

    End Function

    ''' <summary>
    ''' ＥＮＴＥＲキー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function EnterProc() As Boolean
        Call log(clsSysMst.logLevel.Trace, "EnterProc", "ＥＮＴＥＲキー押下処理 Start")

        ' Enter adds the current disease only when the disease grid is the active control;
        ' otherwise the base handler's result is returned. The add branch reaches End Function
        ' without a Return, so it yields False.
        Try

            '病名情報にフォーカスがある場合
            If Me.ActiveControl.Name = dgv007MEN040F020.Name Then

                '追加処理
                Dim res As Boolean = Me.addDisease()

                'DPCモード(DSDCD180より呼ばれた場合)は終了処理を行う
                If bDPCmode = True Then
                    If res = True Then
                        'Ｆ１２キー押下処理
                        Me.FuncCloseProc()
                    End If
                End If

                '病名情報にフォーカスがない場合、基底処理を呼ぶ
            Else
                Return MyBase.EnterProc
            End If

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' ボタン押下処理で全件表示の処理を行う
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function Func1Proc() As Boolean
        Call log(clsSysMst.logLevel.Trace, "Func1Proc", "「全情報表示」ボタン押下時イベント Start")

        ' Only the disease grid is redrawn in full mode, and the history and CH selections are
        ' kept. The next selection change in either grid switches back to the filtered list.
        ' Without a Return, the function yields False.
        Try

            '病名情報一覧表示
            Call setDiseaseList(True)

            'フォーカスを病名表グリッドのデータグリッドビューに設定
            dgv007MEN040F020.Focus()

        Catch ex As Exception
            Throw
        End Try

    End Function


    ''' <summary>
    ''' ボタン押下処理で全選択(一括登録)の処理を行う
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function Func2Proc() As Boolean
        Call log(clsSysMst.logLevel.Trace, "Func2Proc", "「全件追加」ボタン押下時イベント Start")

        '戻り値設定
        Dim ret As ArrayList

        With Me.dgv007MEN040F020

            ' Exit Function here, and on a declined confirmation, returns False without changing
            ' pRetDisease.
            Try

                '-----------------------------------------------
                '病名情報データグリッドビュー内に行が存在するか
                '-----------------------------------------------
                If .DataSource Is Nothing OrElse _
                   CType(.DataSource, DataTable).Rows.Count <= 0 Then
                    showMsg("E0003", {"病名情報が０件の", "複写", Nothing})
                    Exit Function
                End If

                '全件を取り込むか確認
                If confMsg("Q0005", {"病名情報を全件追加", Nothing}) <> MsgBoxResult.Yes Then
                    Exit Function
                End If

                '＜行追加＞
                Dim dt As DataTable
                dt = CType(.DataSource, DataTable)
                For ix As Integer = 0 To dt.Rows.Count - 1
                    ' Every row now shown is taken, so the result depends on whether the full list
                    ' or a single CH is displayed. Rows already added one by one stay in
                    ' pRetDisease and are not imported again.
                    If Not isInRetDisease(dt.Rows(ix)) Then
                        pRetDisease.ImportRow(dt.Rows(ix))
                    End If
                Next
                dt = Nothing

                'メッセージ「追加しました。」の表示制御 非→示
                lbl008MEN040F020.Visible = True

                '戻り値(病名集合)作成
                ret = getReturnValue()

                '終了メッセージへの戻り値設定
                If ret.Count > 0 Then
                    ' Completion is the same as in FuncCloseProc: everything in pRetDisease,
                    ' including rows added singly before, is returned, and the form ends.
                    ReturnValue = ret
                    FormReturn = frmBase.Enum_FormReturn.Upd
                End If

                '終了処理コール
                EndProc()

            Catch ex As Exception
                Throw
            Finally
                ret = Nothing
            End Try

        End With

    End Function

    ''' <summary>
    ''' 画面閉時処理。一覧のメモリリーク解消のため、各DataTableをDisposeする。
    ''' </summary>
    ''' <param name="bCancel">[In]クローズをキャンセルする時、True</param>
    ''' <remarks></remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        ' A cancelled close keeps every table, so the still-open form can go on using them.
        If bCancel Then
            Exit Sub
        End If

        Try
            If pdtHistory IsNot Nothing Then
                pdtHistory.Dispose()
            End If
            If pdtCh IsNot Nothing Then
                pdtCh.Dispose()
            End If
            If pdtDisease IsNot Nothing Then
                pdtDisease.Dispose()
            End If
            If pdtParent IsNot Nothing Then
                pdtParent.Dispose()
            End If
            If pRetDisease IsNot Nothing Then
                pRetDisease.Dispose()
            End If

            ' The base ClosedProc runs only after this class's tables are disposed, and only when
            ' the close is not cancelled.
            MyBase.ClosedProc(bCancel)

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' The fields are cleared even when disposal failed, so a later call finds Nothing and
            ' skips Dispose.
            pdtHistory = Nothing
            pdtCh = Nothing
            pdtDisease = Nothing
            pdtParent = Nothing
            pRetDisease = Nothing
        End Try

    End Sub

#End Region

End Class
