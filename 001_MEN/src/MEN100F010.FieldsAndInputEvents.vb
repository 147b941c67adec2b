' Handles the childbirth registration screen: it loads the master lists, shows one parent
' childbirth record with a grid of child rows, and copies edits back into the current child row.
' Load builds the DataTables, fills every combo from one database connection, runs SetInitDisp and
' SearchProc, then binds datCbChild to dgv050MEN100F010. Shown runs after Load and reads those
' tables to choose between new and existing mode and to pick the first child row. Grid keys and
' clicks move the current row. Input handlers call setCbChildDate only when a value really
' changed.
Option Explicit On

Imports XCM
Imports XCM.clsConst
Imports XSP
Imports XCM.clsDB
Imports XCM.clsSysMst
Imports XCM.clsMessage
Imports XCM.clsMessageMst
Imports XCM.clsString

Partial Public Class MEN100F010
    Inherits MEN000F040

    '==============================================================================
    ' デリゲート宣言
    '==============================================================================
#Region "Delegate"
#End Region

    '==============================================================================
    ' 変数定義
    '==============================================================================
#Region "Field"

    Private WithEvents txt101MEN100F010 As XCM.BT_TextBox

    ''' <summary>
    ''' Serial number of the child row being edited. The combo and checkbox handlers treat 0 as no
    ''' current child row and return without copying values.
    ''' </summary>
    Private pNowSerialNo As Integer = 0
    Private pNewRecordFlg As Boolean = False                    '新規入力モードOn/Off
    Private pFirstSelectValue As String = String.Empty          '先頭へボタン使用時、２件目grid選択レコードのvalue
    ''' <summary>
    ''' While True, the combo and checkbox change handlers return early without calling
    ''' setCbChildDate.
    ''' </summary>
    Private pNowDispRowFlg As Boolean = False

#End Region

    '==============================================================================
    ' プロパティ
    '==============================================================================
#Region "Property"

#Region "AutoProperty"

#Region "ControlVariable"

#End Region

#End Region

#Region "ManualProperty"

#End Region

#Region "ControlMasterArray"

#End Region

#End Region

    '==============================================================================
    ' コンストラクタ
    '==============================================================================
#Region "Constructor"

#Region "コンストラクタ"

    ''' <summary>分娩登録＿コンストラクタ(インスタンス生成時に初期化)</summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal pExeMode As Enum_ExeMode, _
                   ByVal pPatientNo As String, _
                   ByVal pHspHistoryNo As Integer, _
                   ByVal pChNo As Integer)

        ' Creates the designer controls first, so the Load and Shown handlers find every control
        ' already built.
        Me.InitializeComponent()

        '初期値の設定
        Me.ExeMode = pExeMode
        ' Keeps the patient number, history number and childbirth number on the form for the
        ' screen's data methods to read.
        Me.PatientNo = pPatientNo
        Me.HspHistoryNo = pHspHistoryNo
        Me.ChNo = pChNo
        ' Marks this screen as eChildbirth in BeforeTransit.
        Me.BeforeTransit = Enum_Transit.eChildbirth

    End Sub

#End Region

#End Region


    '==============================================================================
    ' イベント処理
    '==============================================================================
#Region "EventProcedure"

#Region "フォームイベント"
    ''' <summary>
    ''' 分娩登録＿Ｌｏａｄ処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN100F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Me.Load

        'デザインモード時はそのまま返す
        If Me.DesignMode = True OrElse LoadError = True Then
            ' Nothing is queried when running in the designer or when LoadError is already set.
            Exit Sub
        End If

        ' These locals are cleared in the Finally block whether Load succeeds or fails.
        Dim objComboCom As clsComboCom = Nothing
        Dim utyCsp As clsCom = Nothing
        Dim dtMasterCb As DataTable = Nothing
        Dim pList As ArrayList = Nothing

        Call log(clsSysMst.logLevel.cllINFO, "MEN100F010_Load", "分娩登録＿Ｌｏａｄ処理 Start")
        Try
            '--------------------------------------------------
            ' オブジェクト定義
            '--------------------------------------------------
            ' 仮登録ダイアログクラス
            cliMEN010F060 = New clsMEN010F060

            ' MEN共通クラス
            cliMENCOMMON = New clsMENCOMMON

            ' グリッドスタイルクラス
            cliGridStyle = New clsGridStyle

            ' グリッドに掲示するＤＴ初期の設定
            datCb = New DataTable
            ' Shown reads datCb.Rows.Count and datCbChild.Rows.Count, so these tables have to
            ' exist before the form is shown.
            datCbChild = New DataTable
            datCbSb = New DataTable
            datDispCbSb = New DataTable

            objComboCom = New clsComboCom()
            'UTility
            utyCsp = New clsCom()

            'コントロール名称の設定
            setControlName()

            '参照モード時は分娩情報は入力不可にする
            If ExeMode = Enum_ExeMode.eReference Then
                ' In reference mode the childbirth inputs are made read-only before any data is
                ' loaded into them.
                showReferenceMode()

            End If

            'ラベルカラー設定
            lbl051MEN100F010.ForeColor = CST_REQUIRED_COLOR
            ' lbl051MEN100F010 gets the required colour and lbl013MEN100F010 the optional-required
            ' colour.
            lbl013MEN100F010.ForeColor = CST_OPTIONAL_REQUIRED_COLOR

            'チェックボックスの初期値設定
            pCHECKBOX_TRUE = cliMENCOMMON.getCheckFlgDisp(Enum_CheckBox_Flg.ON_CHECKED)
            ' The display values for checked and unchecked come from the common class and are kept
            ' in pCHECKBOX_TRUE and pCHECKBOX_FALSE.
            pCHECKBOX_FALSE = cliMENCOMMON.getCheckFlgDisp(Enum_CheckBox_Flg.OFF_CHECKED)

            ' Every master lookup below shares one clsDB instance, which is disposed when the
            ' Using block ends, even if a lookup throws.
            Using cdb As New clsDB(ctlConfigData, False)
                '--------------------------------------------------
                ' コンボボックス設定
                '--------------------------------------------------
                cmb029MEN100F010.DataSource = objComboCom.getCombo(cdb, clsComboCom.Enum_ComboType.COMBO_TYPE_BIRTH_HISTORY_MASTER_2)
                ' Assigning a DataSource can raise SelectedIndexChanged. The handlers below ignore
                ' it while pNowSerialNo is still 0.
                cmb052MEN100F010.DataSource = objComboCom.getCombo(cdb, clsComboCom.Enum_ComboType.COMBO_TYPE_SEX_DIVISION_MASTER)
                cmb059MEN100F010.DataSource = objComboCom.getCombo(cdb, clsComboCom.Enum_ComboType.COMBO_TYPE_BLOOD_DIVISION_MASTER)
                cmb061MEN100F010.DataSource = objComboCom.getCombo(cdb, clsComboCom.Enum_ComboType.COMBO_TYPE_RH_DIVISION_MASTER)
                ' The two Apgar combos get their lists from two separate getCombo calls of the
                ' same master type.
                cmb074MEN100F010.DataSource = objComboCom.getCombo(cdb, clsComboCom.Enum_ComboType.COMBO_TYPE_APGAR_DIVISION_MASTER)
                cmb077MEN100F010.DataSource = objComboCom.getCombo(cdb, clsComboCom.Enum_ComboType.COMBO_TYPE_APGAR_DIVISION_MASTER)

                ' The childbirth division master is fetched once and then split into eight
                ' filtered tables, not queried eight times.
                dtMasterCb = objComboCom.getCombo(cdb, clsComboCom.Enum_ComboType.COMBO_TYPE_CHILDBIRTH_DIVISION_MASTER)
                ' The CONST_SELECT_PRAM_STRING placeholder in the CONST_SELECT_M_CBDIVCNT filter
                ' is replaced by a count. For example, cmb008MEN100F010 receives the rows selected
                ' with 7. The counts go out in the order 1, 2, 7, 8, 3, 4, 5, 6, which does not
                ' follow the control numbers. The source table is passed along with the matched
                ' rows.
                cmb002MEN100F010.DataSource = utyCsp.getTableFromRows(dtMasterCb, dtMasterCb.Select(Replace(CONST_SELECT_M_CBDIVCNT, CONST_SELECT_PRAM_STRING, CStr(1))))
                cmb005MEN100F010.DataSource = utyCsp.getTableFromRows(dtMasterCb, dtMasterCb.Select(Replace(CONST_SELECT_M_CBDIVCNT, CONST_SELECT_PRAM_STRING, CStr(2))))
                cmb008MEN100F010.DataSource = utyCsp.getTableFromRows(dtMasterCb, dtMasterCb.Select(Replace(CONST_SELECT_M_CBDIVCNT, CONST_SELECT_PRAM_STRING, CStr(7))))
                cmb011MEN100F010.DataSource = utyCsp.getTableFromRows(dtMasterCb, dtMasterCb.Select(Replace(CONST_SELECT_M_CBDIVCNT, CONST_SELECT_PRAM_STRING, CStr(8))))
                cmb089MEN100F010.DataSource = utyCsp.getTableFromRows(dtMasterCb, dtMasterCb.Select(Replace(CONST_SELECT_M_CBDIVCNT, CONST_SELECT_PRAM_STRING, CStr(3))))
                cmb092MEN100F010.DataSource = utyCsp.getTableFromRows(dtMasterCb, dtMasterCb.Select(Replace(CONST_SELECT_M_CBDIVCNT, CONST_SELECT_PRAM_STRING, CStr(4))))
                cmb095MEN100F010.DataSource = utyCsp.getTableFromRows(dtMasterCb, dtMasterCb.Select(Replace(CONST_SELECT_M_CBDIVCNT, CONST_SELECT_PRAM_STRING, CStr(5))))
                cmb098MEN100F010.DataSource = utyCsp.getTableFromRows(dtMasterCb, dtMasterCb.Select(Replace(CONST_SELECT_M_CBDIVCNT, CONST_SELECT_PRAM_STRING, CStr(6))))

                'コンボボックスのドロップダウン幅を設定
                cmb029MEN100F010.setDropDownWidth()
                ' The drop-down widths are set only after every DataSource in the block has been
                ' assigned.
                cmb052MEN100F010.setDropDownWidth()
                cmb059MEN100F010.setDropDownWidth()
                cmb061MEN100F010.setDropDownWidth()
                cmb074MEN100F010.setDropDownWidth()
                cmb077MEN100F010.setDropDownWidth()

                cmb002MEN100F010.setDropDownWidth()
                cmb005MEN100F010.setDropDownWidth()
                cmb008MEN100F010.setDropDownWidth()
                cmb011MEN100F010.setDropDownWidth()
                cmb089MEN100F010.setDropDownWidth()
                cmb092MEN100F010.setDropDownWidth()
                cmb095MEN100F010.setDropDownWidth()
                cmb098MEN100F010.setDropDownWidth()

            End Using

            ' 初期表示(新規)
            If SetInitDisp = False Then
                '初期表示設定失敗
                Call EndProc4Load()
                ' If SetInitDisp fails, EndProc4Load runs and Load returns, so grid setup,
                ' SearchProc and binding are all skipped.
                Return

            End If

            'グリッドの初期設定
            Call cliGridStyle.setGridHeight(dgv050MEN100F010)
            ' フォームで列の生成をさせる
            dgv050MEN100F010.AutoGenerateColumns = False

            '２件目画面データ取得
            Call SearchProc()

            '検索結果条件をバインド
            dgv050MEN100F010.DataSource = datCbChild
            ' AcceptChanges marks every loaded row as Unchanged, so later row states reflect only
            ' edits made after loading.
            datCbChild.AcceptChanges()

            ' SorList生成
            pList = New ArrayList
            'ソート順の設定
            pList.Add(New DictionaryEntry("CB_SERIAL_NO", clsGridSort.Enum_SortType.eNumeric))

        Catch ex As Exception
            ' On any failure the error is reported and EndProc4Load runs. The Finally block still
            ' clears the locals.
            ErrorProc(ex, True)

            '終了処理
            Call EndProc4Load()

        Finally
            '-------------------------------
            ' オブジェクト破棄
            '-------------------------------
            objComboCom = Nothing
            dtMasterCb = Nothing
            utyCsp = Nothing
            pList = Nothing

        End Try
    End Sub

    ''' <summary>
    ''' 分娩登録＿初期表示処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN100F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles Me.Shown

        'デザインモード時はそのまま返す
        If Me.DesignMode = True OrElse LoadError = True Then
            ' The same guard as Load, so Shown does nothing when Load was skipped or failed.
            Exit Sub
        End If

        Call log(clsSysMst.logLevel.cllINFO, "MEN100F010_Shown", "分娩登録＿初期表示 Start")
        ' If datCb has rows, the parent record is displayed; otherwise pNewRecordFlg is set. If
        ' datCbChild has rows, the first one is selected and pNewRecordFlg is cleared, even when
        ' datCb was empty. dspDataRow then records the index that later moves are compared
        ' against.
        Try
            '--------------------------------------------------
            ' データ表示
            '--------------------------------------------------
            '分娩情報の値を表示
            If datCb.Rows.Count <> 0 Then
                '分娩情報が有る場合
                Call disp_CbInfo()
            Else
                '分娩情報が無い場合
                '新規フラグをON
                pNewRecordFlg = True
            End If
            'データグリッドの先頭データを入力欄に表示
            If datCbChild.Rows.Count = 0 Then
                ' Only entry mode adds a blank child row to an empty grid. Reference mode leaves
                ' the grid empty.
                If ExeMode = Enum_ExeMode.eEntry Then
                    '１件もデータが存在しない場合現在行に新規追加
                    Call AddNewRow()
                End If
            Else
                'データグリッドの先頭行を表示
                '新規でないのにDELETEEventが発生してしまうのでreturn値を省略
                Call srhSerialNo(0, False, True)
                '新規フラグをOFF
                pNewRecordFlg = False

            End If
            '移動行判定用にインデックス保持
            Call dspDataRow()

            'フォーカスセット処理
            Call setInitialFocus()

        Catch ex As Exception
            ' EndProc4Shown runs only after an exception.
            ErrorProc(ex, True)

            '終了処理
            Call EndProc4Shown()

        End Try

    End Sub

#End Region

#Region "グリッド"
    ''' <summary>
    ''' グリッドKeyDown処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv050MEN100F010_KeyDown(ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles dgv050MEN100F010.KeyDown
        ' This handler takes over Down, Up, PageUp and PageDown. Other keys keep the grid's
        ' default behaviour.
        Call log(clsSysMst.logLevel.cllDEBUG, "dgv050MEN100F010_KeyDown", "グリッドKeyDown処理 Start")

        Dim iTopRowIdx As Integer
        ' DisplayedRowCount(False) counts only the rows that are fully visible. That count is used
        ' as the page size for PageUp and PageDown.
        Dim iVisualCnt As Integer = dgv050MEN100F010.DisplayedRowCount(False)
        iTopRowIdx = 0

        Try
            ' SuppressKeyPress is set only after a move is handled, so the grid does not move a
            ' second time. Each early Exit Sub leaves the key unsuppressed.
            Select Case e.KeyCode
                'データセット処理及び、現在行以下ページングチェック処理実装。（この処理がないと、前後行のビジー処理が入ります）
                Case Keys.Down
                    'down arrow key押下時
                    If dgv050MEN100F010.RowCount = 0 Then
                        ' At the last row nothing is done. For example, with RowCount 5 and
                        ' current index 4, the test 5-1 <= 4 is true and the handler exits.
                        Exit Sub
                    ElseIf dgv050MEN100F010.RowCount - 1 <= dgv050MEN100F010.CurrentRow.Index Then
                        '行位置が行総数を超える場合終了
                        Exit Sub
                    End If
                    ' False moves the current row down one.
                    Call GrdRowUpDownIndex(False)
                    e.SuppressKeyPress = True

                Case Keys.Up
                    'up arrow key押下時
                    If dgv050MEN100F010.RowCount = 0 Then
                        ' At row 0 Up is ignored.
                        Exit Sub
                    ElseIf 0 >= dgv050MEN100F010.CurrentRow.Index Then
                        '行位置が０の場合終了
                        Exit Sub
                    End If
                    ' True moves the current row up one.
                    Call GrdRowUpDownIndex(True)
                    e.SuppressKeyPress = True

                Case Keys.PageUp
                    '[PageUp]キー押下時
                    If dgv050MEN100F010.RowCount = 0 Then
                        Exit Sub
                    End If
                    ' PageUp measures from the first visible row, while PageDown measures from the
                    ' current cell's row.
                    iTopRowIdx = dgv050MEN100F010.FirstDisplayedScrollingRowIndex
                    ' The page move goes ahead only when setDataRow returns True for the result of
                    ' searching the current serial number. Otherwise the handler exits without
                    ' suppressing the key.
                    If Not setDataRow(srhSerialNo(pNowSerialNo, True, True)) Then
                        Exit Sub
                    End If
                    Dim blnIskeyDown As Boolean = True
                    ' Select Case True runs the first Case whose condition is True. For example,
                    ' with top row 12 and 10 visible rows, 12-10=2 is not negative, so row 2 is
                    ' selected. With top row 5, 5-10=-5, so row 0 is selected.
                    Select Case blnIskeyDown
                        Case 0 <= iTopRowIdx - iVisualCnt
                            '先頭可シリアル番号取得
                            srhSerialNo(CInt(dgv050MEN100F010.Rows(iTopRowIdx - iVisualCnt).Cells(CONTROL_C01050MEN100F010).Value), False, True)
                            'データ表示

                            '移動行判定用にインデックス保持
                            Call dspDataRow()

                        ' This case clamps the page move at the first grid row.
                        Case 0 > iTopRowIdx - iVisualCnt
                            '先頭シリアル番号取得
                            srhSerialNo(CInt(dgv050MEN100F010.Rows(0).Cells(CONTROL_C01050MEN100F010).Value), False, True)

                            '移動行判定用にインデックス保持
                            Call dspDataRow()

                        Case Else
                            '実質当処理動かない
                    End Select
                    e.SuppressKeyPress = True
                    '-------------------------------------------
                    ' ２件目データグリッドのDown処理（終端）
                    '-------------------------------------------
                Case Keys.PageDown
                    '[PageDown]キー押下時
                    If dgv050MEN100F010.RowCount = 0 Then
                        Exit Sub
                    End If
                    ' PageDown moves one page from the current cell's row index.
                    iTopRowIdx = dgv050MEN100F010.CurrentCell.RowIndex
                    If Not setDataRow(srhSerialNo(pNowSerialNo, True, True)) Then
                        Exit Sub
                    End If
                    Dim blnIskeyDown As Boolean = True
                    Select Case blnIskeyDown
                        ' For example, with 20 rows, current row 3 and 10 visible rows, 13 <= 19,
                        ' so row 13 is selected. From row 15, 25 > 19, so the move clamps to row
                        ' 19.
                        Case dgv050MEN100F010.Rows.Count - 1 >= iTopRowIdx + iVisualCnt
                            '先頭可シリアル番号取得
                            srhSerialNo(CInt(dgv050MEN100F010.Rows(iTopRowIdx + iVisualCnt).Cells(CONTROL_C01050MEN100F010).Value), False, False)
                            'データ表示

                            '移動行判定用にインデックス保持
                            Call dspDataRow()

                        ' This case clamps the page move at the last grid row.
                        Case dgv050MEN100F010.Rows.Count - 1 < iTopRowIdx + iVisualCnt
                            '終端シリアル番号取得
                            srhSerialNo(CInt(dgv050MEN100F010.Rows(dgv050MEN100F010.Rows.Count - 1).Cells(CONTROL_C01050MEN100F010).Value), False, False)

                            '移動行判定用にインデックス保持
                            Call dspDataRow()

                        Case Else
                            '実質当処理動かない
                    End Select
                    e.SuppressKeyPress = True

            End Select

        Catch ex As Exception
            ' Any failure during navigation is reported through ErrorProc.
            ErrorProc(ex, True)

        Finally
            iTopRowIdx = 0
            iVisualCnt = 0
        End Try

    End Sub

    ''' <summary>
    ''' グリッドセル選択時発生イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv050MEN100F010_CellMouseClick(ByVal sender As Object, _
                                  ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) _
        Handles dgv050MEN100F010.CellMouseClick


        Call log(clsSysMst.logLevel.cllINFO, "dgv001MEN110F010_CellMouseClick", "セルクリック Start")
        Try
            ' Clicks on the column header (RowIndex -1) or the row header (ColumnIndex -1) are
            ' ignored. Only a data cell selects a row and moves focus into the child inputs.
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then
                Exit Sub
            End If

            'セルクリック時処理
            Call selGridView()

            'フォーカスセットを新規行の一番左セルに
            Call setInitialFocusChildren()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try

    End Sub

#End Region

#Region "日付"
    ''' <summary>
    ''' Recalculates the year and month labels whenever the childbirth date is validated.
    ''' </summary>
    Private Sub dte014MEN100F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles dte014MEN100F010.Validated
        Dim iYear As Integer
        Dim iMonth As Integer
        Dim iDay As Integer

        Call log(clsSysMst.logLevel.cllDEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "分娩日変更時処理 Start")

        'ユーティリティ
        Dim utyCsp As clsCom = Nothing
        Dim pList As ArrayList = Nothing

        Try
            ' The handler returns only when ValidatedSkip is True and focus is outside the date
            ' control. With ValidatedSkip False it always recalculates.
            If ValidatedSkip AndAlso Not dte014MEN100F010.ContainsFocus Then
                Exit Sub
            End If
            utyCsp = New clsCom

            ' An empty date clears both labels instead of computing from nothing.
            If Not String.IsNullOrEmpty(dte014MEN100F010.Text) Then
                '分娩日付より年、月、日を取得
                utyCsp.setCalcNenGetuNiti(BasicInfoRec.BIRTH_DT, dte014MEN100F010.DateValue, iYear, iMonth, iDay)
                lbl016MEN100F010.Text = CStr(iYear)
                lbl018MEN100F010.Text = CStr(iMonth)
            Else
                lbl016MEN100F010.Text = String.Empty
                lbl018MEN100F010.Text = String.Empty
            End If

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            'オブジェクト破棄
            pList = Nothing
            utyCsp = Nothing
            iYear = 0
            iMonth = 0
            iDay = 0

        End Try
    End Sub

#End Region

#Region "ボタン"
    ''' <summary>
    ''' 削除ボタンクリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn043MEN100F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn043MEN100F010.Click
        ' Deletes the childbirth record and leaves the screen.
        Call log(clsSysMst.logLevel.cllINFO, "btn043MEN100F010_Click", "削除ボタンクリック処理 Start")
        Try
            '削除確認
            If Me.confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, New String() {"分娩情報の削除", Nothing}) = MsgBoxResult.Yes Then
                Call delCbData()
                Call FuncNextFormSpecify(Enum_Transit.eHistory)
            End If

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' 児童数クリック処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn040MEN100F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn040MEN100F010.Click
        Call log(clsSysMst.logLevel.cllINFO, "btn040MEN100F010_Click", "児童数クリック処理 Start")
        Try
            ' The child count from getCbChildCnt is written into num041MEN100F010 as text, and
            ' focus then moves there.
            num041MEN100F010.Text = CStr(getCbChildCnt())
            num041MEN100F010.Focus()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

#End Region

#Region "入力項目"
    ''' <summary>
    ''' 性別コンボ選択変更時処理
    ''' </summary>
    Private Sub cmb052MEN100F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb052MEN100F010.SelectedIndexChanged
        Call log(clsSysMst.logLevel.cllDEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "性別コンボ選択変更時処理 Start")
        Try
            ' This zero check also catches the SelectedIndexChanged raised while Load assigns
            ' DataSource, as long as no child row has been selected yet.
            If pNowSerialNo = 0 Then
                Exit Sub
            End If
            ' This check and the one above leave setCbChildDate as the only call that copies the
            ' sex value.
            If pNowDispRowFlg Then
                Exit Sub
            End If
            Call setCbChildDate()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' 子分娩時刻フォーカス取得時処理
    ''' </summary>
    Private Sub msk057MEN100F010_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles msk057MEN100F010.Enter
        Call log(clsSysMst.logLevel.cllDEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "子分娩時刻フォーカス取得時処理 Start")
        Try
            ' Records the time text on entry. Validated compares against it and writes only when
            ' the text changed.
            pNowChdCbTime = msk057MEN100F010.Text

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' 子分娩時刻変更時処理
    ''' </summary>
    Private Sub msk057MEN100F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles msk057MEN100F010.Validated
        Call log(clsSysMst.logLevel.cllDEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "子分娩時刻変更時処理 Start")
        Try
            ' The handler returns only when ValidatedSkip is set and focus is outside the control.
            If ValidatedSkip AndAlso Not msk057MEN100F010.ContainsFocus Then
                Exit Sub
            End If
            ' Leaving the field without a change does not rewrite the child row. This field has no
            ' pNowSerialNo check; it relies on this comparison alone.
            If pNowChdCbTime = msk057MEN100F010.Text Then
                Exit Sub
            End If
            Call setCbChildDate()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' 子血液型コンボ選択変更時処理
    ''' </summary>
    Private Sub cmb059MEN100F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb059MEN100F010.SelectedIndexChanged
        Call log(clsSysMst.logLevel.cllDEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "子血液型コンボ選択変更時処理 Start")
        Try
            ' The blood type combo follows the same two guards as the sex combo before it copies
            ' the value.
            If pNowSerialNo = 0 Then
                Exit Sub
            End If
            If pNowDispRowFlg Then
                Exit Sub
            End If
            Call setCbChildDate()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' 子Ｒｈコンボ選択変更時処理
    ''' </summary>
    Private Sub cmb061MEN100F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb061MEN100F010.SelectedIndexChanged
        Call log(clsSysMst.logLevel.cllDEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "子Ｒｈコンボ選択変更時処理 Start")
        Try
            ' The Rh combo follows the same two guards before it copies the value.
            If pNowSerialNo = 0 Then
                Exit Sub
            End If
            If pNowDispRowFlg Then
                Exit Sub
            End If
            Call setCbChildDate()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' 新生児番号フォーカス取得時処理
    ''' </summary>
    Private Sub txt064MEN100F010_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt064MEN100F010.Enter
        Call log(clsSysMst.logLevel.cllDEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "新生児番号フォーカス取得時処理 Start")
        Try
            ' Records the newborn number text on entry, for comparison in Validated.
            pNowNewbornNo = txt064MEN100F010.Text

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' 新生児番号変更時処理
    ''' </summary>
    Private Sub txt064MEN100F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles txt064MEN100F010.Validated
        Call log(clsSysMst.logLevel.cllDEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "新生児番号変更時処理 Start")
        Try
            If ValidatedSkip AndAlso Not txt064MEN100F010.ContainsFocus Then
                Exit Sub
            End If
            ' An unchanged newborn number skips setCbChildDate.
            If pNowNewbornNo = txt064MEN100F010.Text Then
                Exit Sub
            End If
            Call setCbChildDate()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' 子患者番号フォーカス取得時処理
    ''' </summary>
    Private Sub msk066MEN100F010_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles msk066MEN100F010.Enter
        Call log(clsSysMst.logLevel.cllDEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "子患者番号フォーカス取得時処理 Start")
        Try
            ' Records the child patient number text on entry.
            pNowChdPatientNo = msk066MEN100F010.Text

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' 子患者番号変更時処理
    ''' </summary>
    Private Sub msk066MEN100F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles msk066MEN100F010.Validated
        Call log(clsSysMst.logLevel.cllDEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "子患者番号変更時処理 Start")
        Try
            If ValidatedSkip AndAlso Not msk066MEN100F010.ContainsFocus Then
                Exit Sub
            End If
            ' An unchanged child patient number skips setCbChildDate.
            If pNowChdPatientNo = msk066MEN100F010.Text Then
                Exit Sub
            End If
            Call setCbChildDate()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' 新生児身長フォーカス取得時処理
    ''' </summary>
    Private Sub num068MEN100F010_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles num068MEN100F010.Enter
        Call log(clsSysMst.logLevel.cllDEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "新生児身長フォーカス取得時処理 Start")
        Try
            ' The height is snapshotted as text, so the comparison in Validated is a string
            ' comparison.
            pNowNewbornStature = num068MEN100F010.Text

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' 新生児身長変更時処理
    ''' </summary>
    Private Sub num068MEN100F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles num068MEN100F010.Validated
        Call log(clsSysMst.logLevel.cllDEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "新生児身長変更時処理 Start")
        Try
            If ValidatedSkip AndAlso Not num068MEN100F010.ContainsFocus Then
                Exit Sub
            End If
            ' Because the comparison is textual, a value that formats differently counts as a
            ' change.
            If pNowNewbornStature = num068MEN100F010.Text Then
                Exit Sub
            End If
            Call setCbChildDate()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' 新生児体重フォーカス取得時処理
    ''' </summary>
    Private Sub num071MEN100F010_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles num071MEN100F010.Enter
        Call log(clsSysMst.logLevel.cllDEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "新生児体重フォーカス取得時処理 Start")
        Try
            ' Records the weight text on entry.
            pNowNewbornWeight = num071MEN100F010.Text

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' 新生児体重変更時処理
    ''' </summary>
    Private Sub num071MEN100F010_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles num071MEN100F010.Validated
        Call log(clsSysMst.logLevel.cllDEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "新生児体重変更時処理 Start")
        Try
            If ValidatedSkip AndAlso Not num071MEN100F010.ContainsFocus Then
                Exit Sub
            End If
            ' An unchanged weight skips setCbChildDate.
            If pNowNewbornWeight = num071MEN100F010.Text Then
                Exit Sub
            End If
            Call setCbChildDate()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' アプガー指数１分コンボ選択変更時処理
    ''' </summary>
    Private Sub cmb074MEN100F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb074MEN100F010.SelectedIndexChanged
        Call log(clsSysMst.logLevel.cllDEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "アプガー指数１分コンボ選択変更時処理 Start")
        Try
            ' The one-minute Apgar combo uses the same guards as the other combos.
            If pNowSerialNo = 0 Then
                Exit Sub
            End If
            If pNowDispRowFlg Then
                Exit Sub
            End If
            Call setCbChildDate()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' アプガー指数５分コンボ選択変更時処理
    ''' </summary>
    Private Sub cmb077MEN100F010_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmb077MEN100F010.SelectedIndexChanged
        Call log(clsSysMst.logLevel.cllDEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "アプガー指数５分コンボ選択変更時処理 Start")
        Try
            ' The five-minute Apgar combo uses the same guards, so each Apgar combo copies its
            ' value independently.
            If pNowSerialNo = 0 Then
                Exit Sub
            End If
            If pNowDispRowFlg Then
                Exit Sub
            End If
            Call setCbChildDate()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' 未熟チェック変更時処理
    ''' </summary>
    Private Sub chk079MEN100F010_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chk079MEN100F010.CheckedChanged
        Call log(clsSysMst.logLevel.cllDEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "未熟チェック変更時処理 Start")
        Try
            ' CheckedChanged is guarded the same way as the combos, so ticking the box with no
            ' current child row changes nothing in the data.
            If pNowSerialNo = 0 Then
                Exit Sub
            End If
            If pNowDispRowFlg Then
                Exit Sub
            End If
            Call setCbChildDate()

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

#End Region

#End Region
End Class
