' Edits the clinical-path rows of one patient, hospital history number and course number. Load
' fills the lookup combos and reads the stored rows into datMtiPath, which is bound to
' dgv001MEN120F010 and carries two extra in-memory helper columns. One grid row at a time is
' copied into the input controls by dspDataRow and written back by setDataRow. Key navigation,
' grid clicks, Enter, adding a row, F3 and F7 first commit the row being edited through
' setDataRow, so input that fails its checks keeps the user on that row. UpdProc validates every
' kept row, and DBProc rewrites them all in one transaction. Child lookup forms return their
' choices through rcvData, keyed by the parameter-string constants.
Imports XCM
Imports XCM.clsConst

Partial Public Class MEN120F010

#Region "定数"
    ''' <summary>
    ''' Each of these keys is passed to a child lookup form and comes back as the DictionaryEntry
    ''' key in rcvData, which dispatches on it. The multi-select path key adds grid rows, while each
    ''' single-select key only fills its own combo.
    ''' </summary>
    Private Const CONST_PATHCODEARY_PARM_STRING As String = "PATHCODE_ARY"    'パスコード選択複数
    Private Const CONST_PATHCODEONE_PARM_STRING As String = "PATHCODE_ONE"    'パスコード選択シングル
    Private Const CONST_VARIANCE1_PARM_STRING As String = "VARIANCE1"        'バリアンス理由１選択シングル
    Private Const CONST_VARIANCE2_PARM_STRING As String = "VARIANCE2"        'バリアンス理由２選択シングル
    Private Const CONST_VARIANCE3_PARM_STRING As String = "VARIANCE3"        'バリアンス理由３選択シングル
    Private Const CONST_VARIANCE4_PARM_STRING As String = "VARIANCE4"        'バリアンス理由４選択シングル
    ''' <summary>
    ''' rcvData's branch for this key fills the instruction-doctor combo cmb010MEN120F010.
    ''' </summary>
    Private Const CONST_DOCTOR_PARM_STRING As String = "DOCTOR"            '指示医選択シングル
#End Region

#Region "コントロール名の定数定義"
    ''' <summary>
    ''' Name of the grid column bound to PATH_SERIAL_NO. srhSerialNo, AddNewRow, chgUpDownGrid and
    ''' the PageUp/PageDown handling read serial numbers from the grid through this column.
    ''' </summary>
    Private Const CONTROL_C01001MEN120F010 As String = "c01001MEN120F010"                '連番
#End Region
#Region "クラス内定数定義"
    ''' <summary>
    ''' Serial number that Shown tries to select when stored rows exist. The four-argument
    ''' constructor passes 0. If no row has this serial, srhSerialNo returns -1 and leaves the
    ''' selection alone.
    ''' </summary>
    Private _pPathSerialNo As Integer
#End Region
#Region "クラス内変数定義"
    Private cliCom As XSP.clsCom
    Private cliGridStyle As XSP.clsGridStyle
    Private cliMEN010F060 As clsMEN010F060
    Private cliMENCOMMON As clsMENCOMMON
    ''' <summary>
    ''' Backing table of the grid. Besides the stored columns, it holds AddCol4NewRow and
    ''' AddCol4RowSeq. AddCol4NewRow is "9" for a blank row made by AddNewRow, "1" for rows created
    ''' from a multi-select path search, and null once a row has been committed or was loaded from
    ''' the database.
    ''' </summary>
    Private datMtiPath As DataTable
    ''' <summary>
    ''' PATH_SERIAL_NO of the row currently shown in the input controls. It is set by dspDataRow and
    ''' chgUpDownGrid and used to find that row again when committing, because the grid's current
    ''' row may already have moved. 0 means nothing has been shown yet, and selGridView treats that
    ''' as an empty grid.
    ''' </summary>
    Private pNowSerialNo As Integer = 0             '現行レコード SerialNo
#End Region

#Region "Open処理"
    Public Sub New(ByVal pExeMode As Enum_ExeMode, _
                   ByVal pPatientNo As String, _
                   ByVal pHspHistoryNo As Integer, _
                   ByVal pChNo As Integer)
        ' Chains to the full constructor with serial 0, so Shown selects no particular row.
        Me.New(pExeMode, pPatientNo, pHspHistoryNo, pChNo, 0)
    End Sub
    Public Sub New(ByVal pExeMode As Enum_ExeMode, _
                   ByVal pPatientNo As String, _
                   ByVal pHspHistoryNo As Integer, _
                   ByVal pChNo As Integer, _
                   ByVal aPathSerialNo As Integer)

        'この呼び出しは、Windows フォームデザイナで必要です。
        InitializeComponent()

        '処理モードを退避
        Me.ExeMode = pExeMode

        '患者番号、履歴番号、クールNoを退避
        Me.PatientNo = pPatientNo
        Me.HspHistoryNo = pHspHistoryNo
        Me.ChNo = pChNo
        ' Only kept for Shown, which runs after Load has filled datMtiPath and the grid.
        _pPathSerialNo = aPathSerialNo
    End Sub
#End Region

#Region "Load処理"
    ''' <summary>
    ''' Load runs in a fixed order. It creates the helper objects, registers control names, locks
    ''' inputs in reference mode, fills the combos, reads the stored rows and then binds them.
    ''' setControlName needs cliMEN010F060, so the helpers must be created first.
    ''' </summary>
    Private Sub MEN120F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'デザインモードの場合、処理をしない
        If Me.DesignMode OrElse Me.LoadError Then Exit Sub

        '***仮想メソッド ***
        log(XCM.clsSysMst.logLevel.DEBUG, "MEN120F010_Load", "クリニカルパス検索＿Ｌｏａｄ処理 Start")

        Dim cliComboCom As XSP.clsComboCom = Nothing
        Dim dat As DataTable = Nothing
        Dim cliSort As ArrayList = Nothing

        Try
            '変数インスタンス化
            cliCom = New XSP.clsCom()
            cliComboCom = New XSP.clsComboCom()
            dat = New DataTable
            cliGridStyle = New XSP.clsGridStyle()
            cliMEN010F060 = New clsMEN010F060()
            cliMENCOMMON = New clsMENCOMMON()
            datMtiPath = New DataTable

            '入力欄の初期化
            Me.setControlName()

            '処理モードが参照ならば入力制御処理
            If Me.ExeMode = Enum_ExeMode.eReference Then
                Me.showReferenceMode()
            End If

            btn002MEN120F010.ForeColor = CST_REQUIRED_COLOR

            ' One connection serves the combo lists and the stored rows. It is disposed before the
            ' grid is bound, so binding and later editing work only on the in-memory table.
            Using cliDB As XCM.clsDB = New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                'コンボボックスへの値セット
                cmb003MEN120F010.DataSource = cliComboCom.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eMtrPath)  'パスコード検索
                cmb010MEN120F010.DataSource = cliComboCom.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eStaff)  '指示医検索
                ' The reason list is read once, and each of the four reason combos gets its own
                ' Copy. This keeps them from sharing one binding position, where choosing a reason
                ' in one combo would move the others.
                dat = cliComboCom.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eMtrReason)                   'バリアンス理由検索
                cmb021MEN120F010.DataSource = dat.Copy                                                        'バリアンス理由検索１
                cmb024MEN120F010.DataSource = dat.Copy                                                        'バリアンス理由検索２
                cmb027MEN120F010.DataSource = dat.Copy                                                        'バリアンス理由検索３
                cmb030MEN120F010.DataSource = dat.Copy                                                        'バリアンス理由検索４
                cmb015MEN120F010.DataSource = cliComboCom.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eMtrVarianceChk)  'バリアンス検索
                cmb018MEN120F010.DataSource = cliComboCom.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eMtrVarianceType)  '種類検索

                '2014/12/04 ユーザーによる拡張対応 START
                cmb003MEN120F010.setDropDownWidth()
                cmb010MEN120F010.setDropDownWidth()
                cmb021MEN120F010.setDropDownWidth()
                cmb024MEN120F010.setDropDownWidth()
                cmb027MEN120F010.setDropDownWidth()
                cmb030MEN120F010.setDropDownWidth()
                cmb015MEN120F010.setDropDownWidth()
                cmb018MEN120F010.setDropDownWidth()
                '2014/12/04 ユーザーによる拡張対応 E N D

                'データクラスのインスタンス化
                Using datMtiPathCHDa As New XSP.clsMTI_PATH
                    ' Reads the existing path rows for this patient, history number and course
                    ' number; the result becomes the grid's data source.
                    datMtiPath = datMtiPathCHDa.getPathPlusChDa(cliDB, PatientNo, HspHistoryNo, ChNo)

                    ' These columns are added only in memory after the read. AddNewRow,
                    ' resetNewRow and chkDataRowAll use them to recognise rows created on this
                    ' form.
                    datMtiPath.Columns.Add("AddCol4NewRow", GetType(System.String))
                    datMtiPath.Columns.Add("AddCol4RowSeq", GetType(System.Int32))
                End Using
            End Using

            'Gridバインド同時にセル内に反映同時に書き込みを停止
            dgv001MEN120F010.AutoGenerateColumns = False

            'グリッド行数設定
            cliGridStyle.setGridHeight(dgv001MEN120F010)

            'Gridバインド
            dgv001MEN120F010.DataSource = datMtiPath

            ' Marks the loaded rows as Unchanged after the helper columns were added, so later
            ' RowState values reflect only edits made on this form.
            datMtiPath.AcceptChanges()

            cliSort = New ArrayList()

            '連番
            cliSort.Add(New DictionaryEntry("PATH_SERIAL_NO", XSP.clsGridSort.Enum_SortType.eAUTO))

        Catch ex As Exception     '例外が発生した時の処理
            ' The error is reported and load-ending processing runs. Shown and FormClosing check
            ' LoadError before doing their own work.
            ErrorProc(ex, True)
            EndProc4Load()
        Finally
            cliComboCom = Nothing
            dat = Nothing
            cliSort = Nothing
        End Try

    End Sub
#End Region
#Region "Shown処理"
    ''' <summary>
    ''' If there are no stored rows, a blank row is added in entry mode only. If there are rows, the
    ''' row with the constructor's serial is selected and scrolled to the top. dspDataRow then
    ''' copies the grid's current row into the inputs. In reference mode with no rows it finds no
    ''' current row and changes nothing.
    ''' </summary>
    Private Sub MEN120F010_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        If Me.DesignMode OrElse Me.LoadError Then Exit Sub

        '***仮想メソッド ***
        log(XCM.clsSysMst.logLevel.DEBUG, "MEN120F010_Shown", "バリアンス理由検索急＿初期表示 Start")
        Try

            '********************************************************************
            '*既存データのチェックを行い、無い場合は新規データを用意する。
            '********************************************************************
            If datMtiPath.Rows.Count = 0 Then
                '新規レコード追加
                If Me.ExeMode = Enum_ExeMode.eEntry Then
                    AddNewRow()
                End If
            Else
                ' Example: a constructor value of 3 selects the grid row whose serial is 3. With
                ' 0, or a serial that is not present, nothing is selected here and the grid's
                ' existing current row is shown.
                Call srhSerialNo(_pPathSerialNo)
            End If

            'データ表示
            dspDataRow()

        Catch ex As Exception     '例外が発生した時の処理
            ErrorProc(ex, True)
            EndProc4Shown()
        End Try
    End Sub
#End Region

#Region "キー押下時処理(dgv001MEN120F010)"
    ''' <summary>
    ''' ﾃﾞｰﾀグリッド内部状態キー押下時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv001MEN120F010_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles dgv001MEN120F010.KeyDown

        ' Down and Up commit the edited row and move by one through GrdRowUpDownIndex. PageUp and
        ' PageDown commit and then jump by the number of fully visible rows.
        Dim scrollRowCount As Integer = 0
        Dim startRowIndex As Integer = 0

        log(clsSysMst.logLevel.TRACE, "dgv001MEN120F010_KeyDown", "GridView_KeyDown処理 Start")

        '表示行数
        scrollRowCount = Me.dgv001MEN120F010.DisplayedRowCount(False)
        '先頭表示行
        startRowIndex = 0
        Try
            Select Case e.KeyCode
                Case Keys.Down
                    '行数が無い時
                    If Me.dgv001MEN120F010.RowCount = 0 Then
                        Exit Sub
                    End If
                    ' At the last row, Down returns without setting SuppressKeyPress, so the grid
                    ' handles the key itself.
                    If Me.dgv001MEN120F010.RowCount - 1 <= Me.dgv001MEN120F010.CurrentRow.Index Then
                        Exit Sub
                    End If
                    Call GrdRowUpDownIndex(False)
                    'キーのイベントをキャンセル
                    e.SuppressKeyPress = True
                Case Keys.Up
                    '行数が無い時
                    If Me.dgv001MEN120F010.RowCount = 0 Then
                        Exit Sub
                    End If
                    If 0 >= Me.dgv001MEN120F010.CurrentRow.Index Then
                        Exit Sub
                    End If
                    Call GrdRowUpDownIndex(True)
                    'キーのイベントをキャンセル
                    e.SuppressKeyPress = True
                Case Keys.PageUp
                    '行数が無い時
                    If Me.dgv001MEN120F010.RowCount = 0 Then
                        Exit Sub
                    End If
                    ' PageUp measures from the first displayed row, not from the current row.
                    startRowIndex = Me.dgv001MEN120F010.FirstDisplayedScrollingRowIndex
                    '直前の行を選択
                    If setDataRow(Me.srhSerialNo(pNowSerialNo, True, True)) = False Then Exit Sub

                    ' Select Case on a True flag runs the first Case whose condition is True.
                    ' Example with 5 visible rows: first displayed index 7 gives 7-5=2, so row 2
                    ' is chosen; first displayed index 3 gives -2, so row 0 is chosen.
                    Dim UpDownFlag As Boolean = True
                    Select Case UpDownFlag
                        Case 0 <= startRowIndex - scrollRowCount
                            ' The serial read from the grid cell is passed to srhSerialNo, which
                            ' selects that row and scrolls it to the top. dspDataRow then loads it
                            ' into the inputs.
                            Me.srhSerialNo(Me.dgv001MEN120F010.Rows(startRowIndex - scrollRowCount).Cells(CONTROL_C01001MEN120F010).Value, False, True)
                            dspDataRow()
                        Case 0 > startRowIndex - scrollRowCount
                            Me.srhSerialNo(Me.dgv001MEN120F010.Rows(0).Cells(CONTROL_C01001MEN120F010).Value, False, True)
                            dspDataRow()
                    End Select
                    'キーのイベントをキャンセル
                    e.SuppressKeyPress = True
                Case Keys.PageDown
                    '行数が無い時
                    If Me.dgv001MEN120F010.RowCount = 0 Then
                        Exit Sub
                    End If

                    ' PageDown measures from the current cell's row, unlike PageUp.
                    startRowIndex = Me.dgv001MEN120F010.CurrentCell.RowIndex
                    '直前の行を選択
                    If setDataRow(Me.srhSerialNo(pNowSerialNo, True, True)) = False Then Exit Sub

                    Dim UpDownFlag As Boolean = True
                    Select Case UpDownFlag
                        ' Example with 20 rows and 5 visible: current index 12 gives 17 ≤ 19, so
                        ' row 17 is chosen. Current index 17 gives 22 > 19, so the last row, 19,
                        ' is chosen. No scroll-to-top is requested here.
                        Case Me.dgv001MEN120F010.Rows.Count - 1 >= startRowIndex + scrollRowCount
                            Me.srhSerialNo(Me.dgv001MEN120F010.Rows(startRowIndex + scrollRowCount).Cells(CONTROL_C01001MEN120F010).Value, False, False)
                            dspDataRow()
                        Case Me.dgv001MEN120F010.Rows.Count - 1 < startRowIndex + scrollRowCount
                            Me.srhSerialNo(Me.dgv001MEN120F010.Rows(Me.dgv001MEN120F010.Rows.Count - 1).Cells(CONTROL_C01001MEN120F010).Value, False, False)
                            dspDataRow()
                    End Select
                    'キーのイベントをキャンセル
                    e.SuppressKeyPress = True
            End Select

        Catch ex As Exception     '例外が発生した時の処理
            ErrorProc(ex, True)
        Finally
            scrollRowCount = 0
            startRowIndex = 0
        End Try
    End Sub
#End Region

#Region "ボタンクリック処理(dgv001MEN120F010)"
    ''' <summary>
    ''' Clicks on header cells (index -1) are ignored. Otherwise the previously edited row, found by
    ''' pNowSerialNo, is committed and the clicked row is shown.
    ''' </summary>
    Private Sub dgv001MEN120F010_CellMouseClick(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv001MEN120F010.CellMouseClick

        log(clsSysMst.logLevel.DEBUG, "dgv001MEN120F010_CellMouseClick", "GridView_セルクリック処理 Start")

        Try
            'データセットがない場合
            If e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub

            '行選択
            selGridView()
            'パスコードへフォーカス移動
            cmb003MEN120F010.Focus()
        Catch ex As Exception     '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "ボタンクリック処理(btn002MEN120F010)"
    ''' <summary>
    ''' Opens the single-select path lookup, using the combo's current text as the search start.
    ''' rcvData puts the chosen code into cmb003MEN120F010 under the PATHCODE_ONE key.
    ''' </summary>
    Private Sub btn002MEN120F010_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn002MEN120F010.Click

        log(clsSysMst.logLevel.DEBUG, "btn002MEN120F010_click", "クリニカルパス検索クリック Start")

        Try
            'パスコードへフォーカス移動
            cmb003MEN120F010.Focus()

            Dim findText As String
            findText = cmb003MEN120F010.Text
            nextForm(New XSP.XSP200F010(CONST_PATHCODEONE_PARM_STRING, findText))

        Catch ex As Exception     '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "ボタンクリック処理(btn009MEN120F010)"
    ''' <summary>
    ''' The staff lookup goes through ExecStaffForm with the doctor combo. rcvData's DOCTOR branch
    ''' is the one that fills cmb010MEN120F010.
    ''' </summary>
    Private Sub btn009MEN120F010_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn009MEN120F010.Click

        log(clsSysMst.logLevel.DEBUG, "btn009MEN120F010_click", "指示医検索クリック Start")

        Try
            ExecStaffForm(Me.cmb010MEN120F010)
        Catch ex As Exception     '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "ボタンクリック処理(btn020MEN120F010)"
    ''' <summary>
    ''' The four reason buttons follow one pattern. Each passes its own key so that rcvData writes
    ''' the reply into the matching combo only.
    ''' </summary>
    Private Sub btn020MEN120F010_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn020MEN120F010.Click

        log(clsSysMst.logLevel.DEBUG, "btn020MEN120F010_click", "バリアンス理由１検索クリック Start")

        Try
            '理由コード１へフォーカス移動
            cmb021MEN120F010.Focus()

            Dim findText As String = cmb021MEN120F010.Text
            nextForm(New XSP.XSP220F010(CONST_VARIANCE1_PARM_STRING, findText))

        Catch ex As Exception     '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "ボタンクリック処理(btn023MEN120F01)"
    Private Sub btn023MEN120F01_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn023MEN120F010.Click

        log(clsSysMst.logLevel.DEBUG, "btn023MEN120F01_click", "バリアンス理由２検索クリック Start")

        Try
            '理由コード２へフォーカス移動
            cmb024MEN120F010.Focus()

            Dim findText As String = cmb024MEN120F010.Text
            nextForm(New XSP.XSP220F010(CONST_VARIANCE2_PARM_STRING, findText))

        Catch ex As Exception     '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "ボタンクリック処理(btn026MEN120F010)"
    Private Sub btn026MEN120F010_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn026MEN120F010.Click

        log(clsSysMst.logLevel.DEBUG, "btn026MEN120F010_click", "バリアンス理由３検索クリック Start")

        Try
            '理由コード３へフォーカス移動
            cmb027MEN120F010.Focus()

            Dim findText As String = cmb027MEN120F010.Text
            nextForm(New XSP.XSP220F010(CONST_VARIANCE3_PARM_STRING, findText))

        Catch ex As Exception     '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "ボタンクリック処理(btn029MEN120F010)"
    Private Sub btn029MEN120F010_click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn029MEN120F010.Click

        log(clsSysMst.logLevel.DEBUG, "btn029MEN120F010_click", "バリアンス理由４検索クリック Start")

        Try
            '理由コード４へフォーカス移動
            cmb030MEN120F010.Focus()

            Dim findText As String = cmb030MEN120F010.Text
            nextForm(New XSP.XSP220F010(CONST_VARIANCE4_PARM_STRING, findText))

        Catch ex As Exception     '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

#Region "FormClosing処理"
    ''' <summary>
    ''' Nothing runs if loading failed or another handler already cancelled the close. An exception
    ''' from ClosingProc cancels the close. ClosedProc is always called with the final cancel flag
    ''' and returns at once when it is True.
    ''' </summary>
    Private Sub MEN120F010_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        log(clsSysMst.logLevel.DEBUG, "MEN120F010_FormClosing", "閉じるボタンクリック Start")
        Try
            If Me.LoadError OrElse e.Cancel = True Then Exit Sub

            Call ClosingProc()

        Catch ex As Exception     '例外が発生した時の処理
            e.Cancel = True
            ErrorProc(ex, True)
        Finally
            ClosedProc(e.Cancel)
        End Try
    End Sub
#End Region

#Region "コントロール名変数を準備する"
    ''' <summary>
    ''' Records, for each field ID of clsMEN010F060, the name of the control on this form that holds
    ''' it. It must run after cliMEN010F060 is created in Load and before chkPathInfo is called with
    ''' this form.
    ''' </summary>
    Private Sub setControlName()

        log(clsSysMst.logLevel.TRACE, "setControlName", "コントロール名の設定 Start")

        Try
            cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.PATH_CD, Me.cmb003MEN120F010.Name)
            cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.PATH_START_DT, Me.dte006MEN120F010.Name)
            cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.PATH_END_DT, Me.dte008MEN120F010.Name)
            cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.DOCTOR_CD, Me.cmb010MEN120F010.Name)
            cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.VARIANCE_DAY, Me.dte013MEN120F010.Name)
            cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.CHK_CD, Me.cmb015MEN120F010.Name)
            cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.TYPE_CD, Me.cmb018MEN120F010.Name)
            cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.REASON1_CD, Me.cmb021MEN120F010.Name)
            cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.REASON2_CD, Me.cmb024MEN120F010.Name)
            cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.REASON3_CD, Me.cmb027MEN120F010.Name)
            cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.REASON4_CD, Me.cmb030MEN120F010.Name)
            cliMEN010F060.setControlName(clsMEN010F060.Enum_Control_ID.REMARKS, Me.txt033MEN120F010.Name)

        Catch ex As Exception     '例外が発生した時の処理
            ErrorProc(ex)
            Throw
        End Try
    End Sub
#End Region

#Region "表示制御処理"
    ''' <summary>
    ''' In reference mode, hides the base form's action buttons and the panel, and turns off input
    ''' on every edit control and lookup button of this form.
    ''' </summary>
    Private Sub showReferenceMode()

        log(clsSysMst.logLevel.TRACE, "showReferenceMode", "表示切替_参照処理 Start")

        Try
            Me.btn004MEN000F010.Visible = False
            Me.btn005MEN000F010.Visible = False
            Me.pnl020MEN000F040.Visible = False
            Me.btn011MEN000F010.Visible = False
            Me.btn013MEN000F010.Visible = False
            Me.btn008MEN000F010.Visible = False

            btn002MEN120F010.CanInput = False
            cmb003MEN120F010.CanInput = False
            dte006MEN120F010.CanInput = False
            dte008MEN120F010.CanInput = False
            btn009MEN120F010.CanInput = False
            cmb010MEN120F010.CanInput = False
            dte013MEN120F010.CanInput = False
            cmb015MEN120F010.CanInput = False
            cmb018MEN120F010.CanInput = False
            btn020MEN120F010.CanInput = False
            cmb021MEN120F010.CanInput = False
            btn023MEN120F010.CanInput = False
            cmb024MEN120F010.CanInput = False
            btn026MEN120F010.CanInput = False
            cmb027MEN120F010.CanInput = False
            btn029MEN120F010.CanInput = False
            cmb030MEN120F010.CanInput = False
            txt033MEN120F010.CanInput = False
        Catch ex As Exception     '例外が発生した時の処理
            Throw
        End Try
    End Sub
#End Region

#Region "DB更新処理(MTM_PATH)"
    ''' <summary>
    ''' Runs only in entry mode, inside one transaction. It first marks the stored rows for this
    ''' patient, history and course as deleted, then inserts the kept rows one by one, then writes
    ''' the inserted count to the course. On any exception the transaction is ended through the
    ''' rollback path of ctlTran and the error is rethrown.
    ''' </summary>
    Private Sub UpdProcPath()
        log(clsSysMst.logLevel.TRACE, "UpdProcPath", "更新処理 Start")

        Dim intPathSn, intUpdCount As Integer       'グリッドSerialNo、更新件数

        intPathSn = 0
        With datMtiPath.DefaultView
            intUpdCount = 0
            Try
                '登録時
                If Me.ExeMode = Enum_ExeMode.eEntry Then

                    Using cliDB As XCM.clsDB = New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                        'データクラスのインスタンス化
                        Using MtiPathDa As New XSP.clsMTI_PATH

                            '更新クラスのインスタンス化
                            Using MtiChDa As New XSP.clsMTI_CH

                                'トランザクション開始
                                cliDB.ctlTran(0, False)

                                Try
                                    'MTI_PATH 仮に削除区分を更新し、論理削除状態とする
                                    MtiPathDa.execDelPathCh(cliDB, PatientNo, HspHistoryNo, ChNo)

                                    'PATH_SERIAL_NO 表示順に連番を付与
                                    .Sort = "PATH_SERIAL_NO"

                                    ' ToTable copies the sorted view. Rows removed with F5 are
                                    ' left out by the view's default row filter. Values assigned
                                    ' below change only the copy, so the grid's own serial numbers
                                    ' stay as they were.
                                    For Each dataRow As DataRow In .ToTable.Rows
                                        Select Case dataRow.RowState
                                            Case DataRowState.Added, DataRowState.Modified, DataRowState.Unchanged
                                                'パスコード入力がない場合、処理を行わない
                                                If IsDBNull(dataRow("PATH_CD")) = True Then Continue For

                                                intPathSn = intPathSn + 1
                                                dataRow("PATIENT_NO") = PatientNo
                                                dataRow("HSP_HISTORY_NO") = HspHistoryNo
                                                dataRow("CH_NO") = ChNo
                                                dataRow("PATH_SERIAL_NO") = intPathSn
                                                '1レコードのみ追加処理を行う
                                                MtiPathDa.execInsPathOneRec(cliDB, dataRow)
                                                intUpdCount = intUpdCount + 1
                                        End Select
                                    Next

                                    'MTI_CH バリアンス日数更新
                                    MtiChDa.execUpdChPathCount(cliDB, PatientNo, HspHistoryNo, ChNo, intUpdCount)

                                    'トランザクション終了
                                    cliDB.ctlTran(1, False)

                                Catch ex As Exception
                                    'トランザクション終了
                                    cliDB.ctlTran(2, False)
                                    Throw
                                End Try
                            End Using
                        End Using
                    End Using
                End If
            Catch ex As Exception
                Throw
            End Try
        End With
    End Sub
#End Region

#Region "新規用Row追加処理"
    ''' <summary>
    ''' 新規用Row追加処理
    ''' </summary>
    ''' <param name="aMtmPath"></param>
    ''' <remarks></remarks>
    Private Sub AddNewRow(Optional ByVal aMtmPath As XSP.datMtmPath = Nothing, Optional ByRef aAddSeq As Integer = Nothing)
        ' Takes the serial of the last grid row as the highest. If that row is a blank "9" row, it
        ' is reused; otherwise a new row gets serial+1. With aMtmPath, the row is filled with the
        ' path code and name and marked "1" with the next aAddSeq. Without it, the row is marked
        ' "9" as an empty new row.
        log(clsSysMst.logLevel.TRACE, "AddNewRow", "新規レコード追加処理 Start")

        Dim rowAt As System.Windows.Forms.DataGridViewRow = Nothing
        Dim record As DataRowView = Nothing
        Dim dataRow As DataRow = Nothing
        Dim sn As Integer = 0
        Dim av As Integer = 0

        Try
            If Me.dgv001MEN120F010.Rows.Count = 0 Then
                sn = 0
            Else
                sn = Me.dgv001MEN120F010.Rows(Me.dgv001MEN120F010.Rows.Count - 1).Cells(CONTROL_C01001MEN120F010).Value
            End If
            ' The True flag only locates the row, without changing the selection.
            av = srhSerialNo(sn, True)
            ' With an empty grid, sn stays 0, the search finds nothing, and a fresh row with
            ' serial 1 is made.
            If av < 0 Then
                '行がない場合新しい行を作る
                dataRow = datMtiPath.NewRow
                sn = sn + 1
            Else
                'Gridから処理を行う状態の行を取得する
                rowAt = Me.dgv001MEN120F010.Rows(av)
                record = DirectCast(rowAt.DataBoundItem, DataRowView)
                dataRow = record.Row
                '新規の行ではないならば
                If dataRow("AddCol4NewRow").ToString <> "9" Then
                    av = -1
                    dataRow = datMtiPath.NewRow
                    sn = sn + 1
                Else
                    '値を変更している場合（AccessPointを止めていた場合）
                    dataRow.BeginEdit()
                End If
            End If

            dataRow("PATH_SERIAL_NO") = sn
            'aMtmPathがNothingの場合は新規行レコード
            If aMtmPath Is Nothing = False Then
                dataRow("PATIENT_NO") = PatientNo
                dataRow("HSP_HISTORY_NO") = HspHistoryNo
                dataRow("CH_NO") = ChNo
                dataRow("PATH_CD") = aMtmPath.PATH_CD
                dataRow("PATH_NM") = aMtmPath.PATH_NM
                dataRow("LASTUPDUSER_CD") = XCM.clsSysMst.getLoginId
                dataRow("LASTUPD_DT") = Now()
                ' aAddSeq is ByRef, so the caller's counter grows across the calls made for one
                ' multi-select result.
                aAddSeq = aAddSeq + 1
                dataRow("AddCol4NewRow") = "1"
                dataRow("AddCol4RowSeq") = aAddSeq

            Else
                dataRow("AddCol4NewRow") = "9"
            End If

            If av < 0 Then
                ' A new row becomes visible in the bound grid only once it is added to the table.
                ' A reused row was already there and just ends its edit.
                datMtiPath.Rows.Add(dataRow)
            Else
                '値を変更している場合（AccessPointを止めていた場合）
                dataRow.EndEdit()
            End If

            Call cliMENCOMMON.dspUpDownButtonFace(Me.dgv001MEN120F010, Me)

            ' The new or reused row is always the last grid row, because the reused row came from
            ' the last row.
            Me.dgv001MEN120F010.Rows(Me.dgv001MEN120F010.Rows.Count - 1).Cells(1).Selected = True

        Catch ex As Exception     '例外が発生した時の処理
            Throw
        Finally
            rowAt = Nothing
            record = Nothing
            dataRow = Nothing
            sn = 0
            av = 0
        End Try
    End Sub
#End Region

#Region "シリアルNo検索処理"
    ''' <summary>
    ''' シリアルNo検索処理
    ''' </summary>
    ''' <param name="aSerialNo">シリアルNo</param>
    ''' <returns>該当行の位置、該当シリアルNoなしの場合は-1</returns>
    ''' <remarks></remarks>
    Private Function srhSerialNo(ByVal aSerialNo As Integer, _
                                Optional ByVal aMvFlg As Boolean = False, _
                                Optional ByVal aDisplayScroll As Boolean = True) As Integer

        ' Scans the grid rows in display order and compares each serial cell with aSerialNo. It
        ' returns the first matching index, or -1. With aMvFlg False it also selects the row and
        ' its cell in column 1, and with aDisplayScroll True it scrolls that row to the top.
        log(clsSysMst.logLevel.TRACE, "srhSerialNo", "連番を探しカレントにする Start")

        Const CONST_NOT_GRD As Integer = -1
        Dim retIndex As Integer = CONST_NOT_GRD

        Dim srhIndex As Integer = 0

        Try

            For srhIndex = 0 To Me.dgv001MEN120F010.Rows.Count - 1
                If Me.dgv001MEN120F010.Rows(srhIndex).Cells(CONTROL_C01001MEN120F010).Value = aSerialNo Then

                    'カレントにしないフラグを確認する
                    If aMvFlg = False Then
                        '該当シリアル行をカレントにする
                        Me.dgv001MEN120F010.Rows(srhIndex).Selected = True
                        Me.dgv001MEN120F010.Rows(srhIndex).Cells(1).Selected = True

                        'スクロール移動するかを確認する
                        If aDisplayScroll = True Then
                            '該当行がトップになるようスクロールの移動
                            Me.dgv001MEN120F010.FirstDisplayedScrollingRowIndex = srhIndex
                        End If
                        Me.dgv001MEN120F010.Refresh()
                    End If

                    retIndex = srhIndex
                    Exit For
                End If
            Next

        Catch ex As Exception     '例外が発生した時の処理
            Throw
        Finally
            srhIndex = 0
        End Try

        Return retIndex

    End Function
#End Region

#Region "Rowデータの表示"
    ''' <summary>
    ''' 表示処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub dspDataRow()

        ' Copies the DataRow behind the grid's current row into the input controls; DBNull dates
        ' become empty date fields. With no current row it returns at once, and pNowSerialNo keeps
        ' its previous value.
        log(clsSysMst.logLevel.TRACE, "dspDataRow", "修正表示処理 Start")

        Dim rowAt As System.Windows.Forms.DataGridViewRow = Nothing
        Dim record As DataRowView = Nothing
        Dim dataRow As DataRow = Nothing

        Try
            'データがない場合
            rowAt = Me.dgv001MEN120F010.CurrentRow
            If rowAt Is Nothing Then
                Exit Sub
            End If

            record = DirectCast(rowAt.DataBoundItem, DataRowView)
            dataRow = record.Row

            'データ作成
            pNowSerialNo = dataRow("PATH_SERIAL_NO")        '連番
            cliCom.setComboValue(cmb003MEN120F010, dataRow("PATH_CD").ToString)                 'パスコード
            cliCom.setComboValue(cmb010MEN120F010, dataRow("DOCTOR_CD").ToString)               '指示医

            cliCom.setComboValue(cmb015MEN120F010, dataRow("CHK_CD").ToString)                  'バリアンス
            cliCom.setComboValue(cmb018MEN120F010, dataRow("TYPE_CD").ToString)                 '種類
            cliCom.setComboValue(cmb021MEN120F010, dataRow("REASON1_CD").ToString)              'バリアンス理由１
            cliCom.setComboValue(cmb024MEN120F010, dataRow("REASON2_CD").ToString)              'バリアンス理由２
            cliCom.setComboValue(cmb027MEN120F010, dataRow("REASON3_CD").ToString)              'バリアンス理由３
            cliCom.setComboValue(cmb030MEN120F010, dataRow("REASON4_CD").ToString)              'バリアンス理由４

            If IsDBNull(dataRow("START_DT")) = True Then                                        '適用開始日
                dte006MEN120F010.DateValue = Nothing
            Else
                dte006MEN120F010.DateValue = dataRow("START_DT")
            End If
            If IsDBNull(dataRow("END_DT")) = True Then                                          '適用終了日
                dte008MEN120F010.DateValue = Nothing
            Else
                dte008MEN120F010.DateValue = dataRow("END_DT")
            End If
            If IsDBNull(dataRow("VARIANCE_DAY")) = True Then                                    'バリアンス日
                dte013MEN120F010.DateValue = Nothing
            Else
                dte013MEN120F010.DateValue = dataRow("VARIANCE_DAY")
            End If

            txt033MEN120F010.Text = dataRow("REMARKS").ToString                                 'コメント

            ' The up/down button state is refreshed only in entry mode, because those buttons are
            ' hidden in reference mode.
            If Me.ExeMode = Enum_ExeMode.eEntry Then
                Call cliMENCOMMON.dspUpDownButtonFace(Me.dgv001MEN120F010, Me)
            End If

        Catch ex As Exception     '例外が発生した時の処理
            Throw
        Finally
            rowAt = Nothing
            record = Nothing
            dataRow = Nothing
        End Try
    End Sub
#End Region

#Region "該当行にデータを反映"
    ''' <summary>
    ''' 該当行にデータを反映
    ''' </summary>
    ''' <param name="aRowIndex">行位置</param>
    ''' <returns>真：反映可、偽：反映不可</returns>
    ''' <remarks></remarks>
    Private Function setDataRow(ByVal aRowIndex As Integer) As Boolean

        ' Writes the input controls back into grid row aRowIndex. It returns True without writing
        ' in reference mode or with an empty grid, and False for a missing index (-1). After
        ' ValidateChildren, chkDataRow decides the outcome. Fields are copied only if they differ,
        ' and the row is stamped and its new-row marker cleared only when something changed.
        log(clsSysMst.logLevel.TRACE, "setDataRow", "修正データグリッド反映処理 Start")

        Dim rowAt As System.Windows.Forms.DataGridViewRow = Nothing
        Dim record As DataRowView = Nothing
        Dim dataRow As DataRow = Nothing
        Dim msgRet As MsgBoxResult
        Dim chgFlg As Boolean

        Try
            If Me.ExeMode <> Enum_ExeMode.eEntry Then
                Return True
            End If

            If Me.dgv001MEN120F010.Rows.Count = 0 Then
                Return True
            End If

            ' -1 comes from srhSerialNo when pNowSerialNo matches no grid row.
            If aRowIndex < 0 Then
                Return False
            End If

            '子画面を含む入力チェック
            If Not Me.ValidateChildren() Then Return False

            chgFlg = False

            'index行のデータを作る
            rowAt = Me.dgv001MEN120F010.Rows(aRowIndex)
            record = DirectCast(rowAt.DataBoundItem, DataRowView)
            dataRow = record.Row

            ' Cancel means every input is empty: the row is left as it was and the caller may move
            ' on. No means the checks found errors: the error list is shown if the base form
            ' counted any, and the caller must stay on this row.
            Select Case chkDataRow()
                Case MsgBoxResult.Cancel
                    Return True
                Case MsgBoxResult.No
                    If getErrCount() <> 0 Then
                        nextErrForm()
                    End If
                    Return False
            End Select

            'データ作成
            dataRow.BeginEdit()
            dataRow("PATIENT_NO") = PatientNo
            dataRow("HSP_HISTORY_NO") = HspHistoryNo
            dataRow("CH_NO") = ChNo
            ' The helper returns True when it changed the field. The matching name label is copied
            ' only in that case, so an unchanged code keeps its stored name.
            If cliMENCOMMON.setDtTableField_BTMultiCombo(dataRow("PATH_CD"), cmb003MEN120F010) = True Then                      'パスコード
                dataRow("PATH_NM") = lbl004MEN120F010.Text                                                                  'パス名
                chgFlg = True
            End If
            If cliMENCOMMON.setDtTableField_BTMultiCombo(dataRow("DOCTOR_CD"), cmb010MEN120F010) = True Then   '指示医
                dataRow("DOCTOR_NM") = lbl011MEN120F010.Text
                chgFlg = True
            End If
            If cliMENCOMMON.setDtTableField_BTMultiCombo(dataRow("CHK_CD"), cmb015MEN120F010) = True Then   'バリアンス
                dataRow("VARIANCE_CHK_NM") = lbl016MEN120F010.Text
                chgFlg = True
            End If
            If cliMENCOMMON.setDtTableField_BTMultiCombo(dataRow("TYPE_CD"), cmb018MEN120F010) = True Then   '種類
                dataRow("VARIANCE_TYPE_NM") = lbl019MEN120F010.Text
                chgFlg = True
            End If
            If cliMENCOMMON.setDtTableField_BTMultiCombo(dataRow("REASON1_CD"), cmb021MEN120F010) = True Then   'バリアンス理由１
                dataRow("REASON1_NM") = lbl022MEN120F010.Text
                chgFlg = True
            End If
            If cliMENCOMMON.setDtTableField_BTMultiCombo(dataRow("REASON2_CD"), cmb024MEN120F010) = True Then   'バリアンス理由２
                dataRow("REASON2_NM") = lbl025MEN120F010.Text
                chgFlg = True
            End If
            If cliMENCOMMON.setDtTableField_BTMultiCombo(dataRow("REASON3_CD"), cmb027MEN120F010) = True Then   'バリアンス理由３
                dataRow("REASON3_NM") = lbl028MEN120F010.Text
                chgFlg = True
            End If
            If cliMENCOMMON.setDtTableField_BTMultiCombo(dataRow("REASON4_CD"), cmb030MEN120F010) = True Then   'バリアンス理由４
                dataRow("REASON4_NM") = lbl031MEN120F010.Text
                chgFlg = True
            End If

            If cliMENCOMMON.setDtTableField_BTDate(dataRow("START_DT"),
                                                  dte006MEN120F010) = True Then     '適用開始日
                chgFlg = True
            End If
            If cliMENCOMMON.setDtTableField_BTDate(dataRow("END_DT"),
                                                  dte008MEN120F010) = True Then     '適用終了日
                chgFlg = True
            End If
            If cliMENCOMMON.setDtTableField_BTDate(dataRow("VARIANCE_DAY"),
                                                  dte013MEN120F010) = True Then     'バリアンス日
                chgFlg = True
            End If

            If cliMENCOMMON.setDtTableField_Text(dataRow("REMARKS"), txt033MEN120F010.Text) = True Then
                chgFlg = True
            End If

            ' When anything changed, the login ID and time are recorded. resetNewRow then clears
            ' the marker this row carried, so a filled "9" row is included by chkDataRowAll and
            ' the save.
            If chgFlg = True Then
                dataRow("LASTUPDUSER_CD") = XCM.clsSysMst.getLoginId
                dataRow("LASTUPD_DT") = Now()
                dataRow.EndEdit()
                resetNewRow(dataRow("AddCol4NewRow").ToString)
            Else
                ' No field differed, so the key assignments above are discarded and RowState stays
                ' as it was.
                dataRow.CancelEdit()
            End If

        Catch ex As Exception     '例外が発生した時の処理
            Throw
        Finally
            rowAt = Nothing
            record = Nothing
            dataRow = Nothing
        End Try

        Return True
    End Function
#End Region

#Region "新規行クリア処理"
    ''' <summary>
    ''' 新規行クリア処理
    ''' </summary>
    ''' <remarks>処理済新規データ行に処理対象外とするフラグ情報を取り除く</remarks>
    Private Sub resetNewRow(ByVal aNewRow As String)

        ' Clears both helper columns on every grid row whose AddCol4NewRow equals aNewRow. A null
        ' or empty marker, as on already committed rows, does nothing.
        log(clsSysMst.logLevel.TRACE, "resetNewRow", "新規行クリア処理 Start")

        Dim rowAt As System.Windows.Forms.DataGridViewRow = Nothing
        Dim record As DataRowView = Nothing
        Dim dataRow As DataRow = Nothing

        Try
            If String.IsNullOrEmpty(aNewRow) Then
                Exit Sub
            End If

            '修正
            For Each rowAt In Me.dgv001MEN120F010.Rows
                record = DirectCast(rowAt.DataBoundItem, DataRowView)
                dataRow = record.Row

                With dataRow
                    ' Matching is by value. Committing one row marked "1" therefore clears the
                    ' marker on every row from that multi-select batch. Example: rows 2, 3 and 4
                    ' added together all lose "1" when row 3 is changed and committed.
                    If .Item("AddCol4NewRow").ToString <> aNewRow Then
                        Continue For
                    End If

                    .BeginEdit()

                    .Item("AddCol4NewRow") = DBNull.Value
                    .Item("AddCol4RowSeq") = DBNull.Value

                    .EndEdit()

                End With
            Next

        Catch ex As Exception     '例外が発生した時の処理
            Throw
        Finally
            rowAt = Nothing
            record = Nothing
            dataRow = Nothing
        End Try
    End Sub
#End Region

#Region "入力チェック"
    ''' <summary>
    ''' Returns Cancel when every input is empty. Otherwise it builds one datMtiPathInfo from the
    ''' control texts, the name labels and the hospital and course dates, and runs chkPathInfo on
    ''' it. The result is No if any result entry is non-zero, otherwise Yes.
    ''' </summary>
    Private Function chkDataRow() As MsgBoxResult

        log(clsSysMst.logLevel.TRACE, "chkDataRow", "入力チェック Start")

        Dim dstList As ArrayList
        Dim datObj As Object = Nothing
        Dim dat As datMtiPathInfo
        Dim result As ArrayList
        Dim chkResult As MsgBoxResult = MsgBoxResult.Yes

        Try
            If String.IsNullOrEmpty(cmb003MEN120F010.Text) _
            AndAlso String.IsNullOrEmpty(dte006MEN120F010.Text) _
            AndAlso String.IsNullOrEmpty(dte008MEN120F010.Text) _
            AndAlso String.IsNullOrEmpty(cmb010MEN120F010.Text) _
            AndAlso String.IsNullOrEmpty(dte013MEN120F010.Text) _
            AndAlso String.IsNullOrEmpty(cmb015MEN120F010.Text) _
            AndAlso String.IsNullOrEmpty(cmb018MEN120F010.Text) _
            AndAlso String.IsNullOrEmpty(cmb021MEN120F010.Text) _
            AndAlso String.IsNullOrEmpty(cmb024MEN120F010.Text) _
            AndAlso String.IsNullOrEmpty(cmb027MEN120F010.Text) _
            AndAlso String.IsNullOrEmpty(cmb030MEN120F010.Text) _
            AndAlso String.IsNullOrEmpty(txt033MEN120F010.Text) Then
                Return MsgBoxResult.Cancel
            End If

            'データセット
            dat = New datMtiPathInfo()
            dat.PATIENT_NO = PatientNo
            dat.HSP_HISTORY_NO = HspHistoryNo
            dat.CH_NO = ChNo

            ' The serial comes from pNowSerialNo, not from the grid's current row, so it names the
            ' row being committed.
            dat.PATH_SERIAL_NO = pNowSerialNo                           '連番
            dat.PATH_CD = cmb003MEN120F010.Text                         'パスコード
            dat.PATH_NM = lbl004MEN120F010.Text                         'パス名
            dat.DOCTOR_CD = cmb010MEN120F010.Text                       '指示医
            dat.STAFF_NM = lbl011MEN120F010.Text                        '指示医名
            dat.CHK_CD = cmb015MEN120F010.Text                          'バリアンス
            dat.VARIANCE_CHK_NM = lbl016MEN120F010.Text                 'バリアンス名
            dat.TYPE_CD = cmb018MEN120F010.Text                         '種類
            dat.VARIANCE_TYPE_NM = lbl019MEN120F010.Text                '種類名
            dat.REASON1_CD = cmb021MEN120F010.Text                      'バリアンス理由１
            dat.REASON1_NM = lbl022MEN120F010.Text                      'バリアンス理由１名
            dat.REASON2_CD = cmb024MEN120F010.Text                      'バリアンス理由２
            dat.REASON2_NM = lbl025MEN120F010.Text                      'バリアンス理由２名
            dat.REASON3_CD = cmb027MEN120F010.Text                      'バリアンス理由３
            dat.REASON3_NM = lbl028MEN120F010.Text                      'バリアンス理由３名
            dat.REASON4_CD = cmb030MEN120F010.Text                      'バリアンス理由４
            dat.REASON4_NM = lbl031MEN120F010.Text                      'バリアンス理由４名

            ' Dates are converted from the control text only when it is present, and empty fields
            ' leave the property at its default.
            If String.IsNullOrEmpty(dte006MEN120F010.Text) = False Then
                dat.PATH_START_DT = CDate(dte006MEN120F010.Text)        '適用開始日
            End If
            If String.IsNullOrEmpty(dte008MEN120F010.Text) = False Then
                dat.PATH_END_DT = CDate(dte008MEN120F010.Text)          '適用終了日
            End If
            If String.IsNullOrEmpty(dte013MEN120F010.Text) = False Then
                dat.VARIANCE_DAY = CDate(dte013MEN120F010.Text)         'バリアンス日
            End If

            'データ作成
            If HspRec.HSP_DT.Equals(Date.MinValue) = False Then
                dat.HSP_DT = HspRec.HSP_DT                              '入院日
            End If
            If HspRec.OUT_HSP_DT.Equals(Date.MinValue) = False Then
                dat.OUT_HSP_DT = HspRec.OUT_HSP_DT                      '退院日
            End If
            If ChRec.START_DT.Equals(Date.MinValue) = False Then
                dat.CH_START_DT = ChRec.START_DT                        'クール開始日
            End If
            If ChRec.END_DT.Equals(Date.MinValue) = False Then
                dat.CH_END_DT = ChRec.END_DT                            'クール終了日
            End If

            dstList = New ArrayList()
            dstList.Add(dat)

            '入力チェック 
            result = cliMEN010F060.chkPathInfo(dstList, Me, 0, Nothing)
            For Each datObj In result
                ' Example: results {Nothing, 0, 3} give 0, 0, 3. The third entry is non-zero, so
                ' No is returned.
                If IIf(datObj Is Nothing, 0, datObj) <> 0 Then
                    chkResult = MsgBoxResult.No
                End If
            Next

        Catch ex As Exception     '例外が発生した時の処理
            Throw
        Finally
            dat = Nothing
            dstList = Nothing
            result = Nothing
            datObj = Nothing
        End Try

        Return chkResult

    End Function
#End Region

#Region "全入力チェック"
    ''' <summary>
    ''' Checks every kept row from its stored values rather than from the controls. It returns True
    ''' without calling chkPathInfo when no row qualifies, and False if any result entry is
    ''' non-zero.
    ''' </summary>
    Private Function chkDataRowAll() As Boolean
        log(clsSysMst.logLevel.TRACE, "chkDataRowAll", "全入力チェック Start")

        Dim dstList As ArrayList
        Dim datObj As Object = Nothing
        Dim dat As datMtiPathInfo
        Dim record As DataRow = Nothing
        Dim result As ArrayList
        Dim chkResult As Boolean = True

        Try
            dstList = New ArrayList()

            For Each record In Me.datMtiPath.Rows
                '削除レコードの場合はチェック対象外
                If record.RowState = DataRowState.Deleted OrElse record("AddCol4NewRow").ToString = "9" Then
                    Continue For
                End If

                'データ作成
                dat = New datMtiPathInfo()
                With dat
                    .PATIENT_NO = record("PATIENT_NO")                  '患者番号
                    .HSP_HISTORY_NO = record("HSP_HISTORY_NO")          '履歴番号
                    .CH_NO = record("CH_NO")                            'クールNo
                    .PATH_SERIAL_NO = record("PATH_SERIAL_NO")          '連番
                    .PATH_CD = record("PATH_CD").ToString               'パスコード
                    .PATH_NM = record("PATH_NM").ToString               'パス名
                    .DOCTOR_CD = record("DOCTOR_CD").ToString           '指示医
                    .STAFF_NM = record("DOCTOR_NM").ToString            '指示医名
                    .CHK_CD = record("CHK_CD").ToString                 'バリアンスコード
                    .VARIANCE_CHK_NM = record("VARIANCE_CHK_NM").ToString       'バリアンス名
                    .TYPE_CD = record("TYPE_CD").ToString               '種類コード
                    .VARIANCE_TYPE_NM = record("VARIANCE_TYPE_NM").ToString       '種類名
                    .REASON1_CD = record("REASON1_CD").ToString         'バリアンス理由１コード
                    .REASON1_NM = record("REASON1_NM").ToString         'バリアンス理由１名
                    .REASON2_CD = record("REASON2_CD").ToString         'バリアンス理由２コード
                    .REASON2_NM = record("REASON2_NM").ToString         'バリアンス理由２名
                    .REASON3_CD = record("REASON3_CD").ToString         'バリアンス理由３コード
                    .REASON3_NM = record("REASON3_NM").ToString         'バリアンス理由３名
                    .REASON4_CD = record("REASON4_CD").ToString         'バリアンス理由４コード
                    .REASON4_NM = record("REASON4_NM").ToString         'バリアンス理由４名
                    ' IsDate is False for DBNull, so missing dates stay unset instead of failing
                    ' the conversion.
                    If IsDate(record("START_DT")) = True Then           '適用開始日
                        .PATH_START_DT = record("START_DT")
                    End If
                    If IsDate(record("END_DT")) = True Then             '適用終了日
                        .PATH_END_DT = record("END_DT")
                    End If
                    If IsDate(record("VARIANCE_DAY")) = True Then       'バリアンス日
                        .VARIANCE_DAY = record("VARIANCE_DAY")
                    End If

                    '入院日
                    If HspRec.HSP_DT.Equals(Date.MinValue) = False Then
                        .HSP_DT = HspRec.HSP_DT
                    End If
                    '退院日
                    If HspRec.OUT_HSP_DT.Equals(Date.MinValue) = False Then
                        .OUT_HSP_DT = HspRec.OUT_HSP_DT
                    End If
                    'クール開始日
                    If ChRec.START_DT.Equals(Date.MinValue) = False Then
                        .CH_START_DT = ChRec.START_DT
                    End If
                    'クール終了日
                    If ChRec.END_DT.Equals(Date.MinValue) = False Then
                        .CH_END_DT = ChRec.END_DT
                    End If

                End With

                dstList.Add(dat)

            Next

            '入力チェック 
            If dstList.Count > 0 Then
                ' All rows go to chkPathInfo in one list, so checks that compare rows see the
                ' whole set.
                result = cliMEN010F060.chkPathInfo(dstList, Me, 0, Nothing)

                For Each datObj In result
                    If IIf(datObj Is Nothing, 0, datObj) <> 0 Then
                        chkResult = False
                    End If
                Next
            End If

        Catch ex As Exception     '例外が発生した時の処理
            Throw
        Finally
            dat = Nothing
            dstList = Nothing
            result = Nothing
            datObj = Nothing
            record = Nothing

        End Try

        Return chkResult

    End Function
#End Region

#Region "グリッド上下入替え処理"
    ''' <summary>
    ''' Swaps the serials of two grid rows and re-sorts the table's default view by serial, so the
    ''' rows change places. It then reselects the moved row by its new serial. An index outside the
    ''' grid makes the Rows indexer throw to the caller.
    ''' </summary>
    Private Sub chgUpDownGrid(ByVal aRowIndex1 As Integer, _
                          ByVal aRowIndex2 As Integer)

        log(clsSysMst.logLevel.TRACE, "chgUpDownGrid", "グリッド上下入替え処理 クリック Start")

        Try
            Me.dgv001MEN120F010.Columns(CONTROL_C01001MEN120F010).HeaderCell.SortGlyphDirection = SortOrder.Ascending
            Dim dataView As DataView

            Dim rowAt1 As System.Windows.Forms.DataGridViewRow = Me.dgv001MEN120F010.Rows(aRowIndex1)
            Dim rowAt2 As System.Windows.Forms.DataGridViewRow = Me.dgv001MEN120F010.Rows(aRowIndex2)
            Dim record1 As DataRowView = DirectCast(rowAt1.DataBoundItem, DataRowView)
            Dim record2 As DataRowView = DirectCast(rowAt2.DataBoundItem, DataRowView)
            Dim dataRow1 As DataRow = record1.Row
            Dim dataRow2 As DataRow = record2.Row
            ' Both serials are read before editing, because the re-sort afterwards changes which
            ' row sits at each index.
            Dim svValue1 As Integer = Me.dgv001MEN120F010.Rows(aRowIndex1).Cells(CONTROL_C01001MEN120F010).Value
            Dim svValue2 As Integer = Me.dgv001MEN120F010.Rows(aRowIndex2).Cells(CONTROL_C01001MEN120F010).Value


            dataRow1.BeginEdit()
            dataRow2.BeginEdit()
            ' Example for Up: index 2 (serial 3) and index 1 (serial 2) become serials 2 and 3.
            ' After sorting, the moved row is at index 1; srhSerialNo(2) selects it, and
            ' pNowSerialNo becomes 2.
            dataRow1("PATH_SERIAL_NO") = svValue2
            dataRow2("PATH_SERIAL_NO") = svValue1
            dataRow1.EndEdit()
            dataRow2.EndEdit()

            dataView = datMtiPath.DefaultView
            dataView.Sort = "PATH_SERIAL_NO"
            'ソートマーク表示
            Me.dgv001MEN120F010.Columns(CONTROL_C01001MEN120F010).HeaderCell.SortGlyphDirection = SortOrder.Ascending

            Call srhSerialNo(svValue2)
            pNowSerialNo = svValue2
            Call cliMENCOMMON.dspUpDownButtonFace(Me.dgv001MEN120F010, Me)

        Catch ex As Exception     '例外が発生した時の処理
            Throw
        End Try
    End Sub
#End Region

#Region "グリッド上下移動処理"

    ''' <summary>
    ''' Finds the edited row by pNowSerialNo, commits it through setDataRow, and then selects the
    ''' row above or below and shows it. The KeyDown handler returns before calling this at the
    ''' first or last row.
    ''' </summary>
    Private Sub GrdRowUpDownIndex(ByVal aUpFlg As Boolean)

        log(clsSysMst.logLevel.TRACE, "GrdRowUpDownIndex", "グリッド上下移動処理 クリック Start")

        Try
            Dim currIndex As Integer = Me.srhSerialNo(pNowSerialNo, True, True)
            ' Example: edited row at index 4 gives 3 when moving up and 5 when moving down.
            Dim nextIndex As Integer = CType(IIf(aUpFlg = True, currIndex - 1, currIndex + 1), Integer)

            'データ確定
            If setDataRow(currIndex) = False Then
                Exit Sub
            End If

            '次レコードをカレントにする
            Me.dgv001MEN120F010.Rows(nextIndex).Cells(1).Selected = True
            dspDataRow()

        Catch ex As Exception     '例外が発生した時の処理
            Throw
        End Try
    End Sub
#End Region

#Region "グリッドカーソル確定時処理"
    Private Sub selGridView()

        log(clsSysMst.logLevel.TRACE, "selGridView", "グリッドの行確定処理 クリック Start")

        ' The row to commit is found by pNowSerialNo, because on a click the grid's current row is
        ' already the new one. If the commit fails, the edited row is selected again so the user
        ' stays on it.
        Try
            '行が無い場合、処理を行わない
            If Me.pNowSerialNo = 0 Then Exit Sub

            '現行データ確定
            If setDataRow(Me.srhSerialNo(pNowSerialNo, True)) = False Then
                '選択している行が変わらない処理を行う
                Me.srhSerialNo(pNowSerialNo)
                Me.dgv001MEN120F010.Refresh()
                Exit Sub
            End If

            '選択された行を表示
            dspDataRow()

        Catch ex As Exception     '例外が発生した時の処理
            Throw
        End Try
    End Sub
#End Region

#Region "更新処理"
    ''' <summary>
    ''' Commits the edited row and redisplays it, then validates every kept row. A False result,
    ''' including after an exception (which is reported here), stops the save; the error list is
    ''' opened if the base form counted field errors.
    ''' </summary>
    Public Overrides Function UpdProc() As Boolean
        log(clsSysMst.logLevel.DEBUG, "UpdProc", "更新処理 Start")

        Try
            'データの確定確認
            If setDataRow(Me.srhSerialNo(pNowSerialNo, True)) = False Then
                Return False
            End If
            dspDataRow()

            '入力チェック
            If chkDataRowAll() = False Then

                '単項目チェックの確認
                If getErrCount() <> 0 Then
                    nextErrForm()
                End If
                Return False
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
            Return False
        End Try

        Return True
    End Function
#End Region

#Region "DB更新処理"
    ''' <summary>
    ''' Writes all rows to the database through UpdProcPath; exceptions go to the caller unchanged.
    ''' </summary>
    Public Overrides Function DBProc() As Boolean
        log(clsSysMst.logLevel.TRACE, "DBProc", "ＤＢ更新 Start")

        Try
            'MTM_PATH
            Call UpdProcPath()
        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function
#End Region

#Region "上へ処理"
    ''' <summary>
    ''' Swaps the current row with the one above through chgUpDownGrid, then moves focus back to the
    ''' path code.
    ''' </summary>
    Public Overrides Function UpWardProc() As Boolean

        log(clsSysMst.logLevel.DEBUG, "UpWardProc", "上へ処理 クリック Start")

        Try
            Call chgUpDownGrid(dgv001MEN120F010.CurrentCell.RowIndex, dgv001MEN120F010.CurrentCell.RowIndex - 1)

            'パスコードへフォーカス移動
            cmb003MEN120F010.Focus()
        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function
#End Region

#Region "下へ処理"
    ''' <summary>
    ''' Swaps the current row with the one below through chgUpDownGrid.
    ''' </summary>
    Public Overrides Function DownWardProc() As Boolean

        log(clsSysMst.logLevel.DEBUG, "DownWardProc", "下へ処理 クリック Start")

        Try
            Call chgUpDownGrid(dgv001MEN120F010.CurrentCell.RowIndex, dgv001MEN120F010.CurrentCell.RowIndex + 1)

            'パスコードへフォーカス移動
            cmb003MEN120F010.Focus()
        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function
#End Region

#Region "Ｆ１キー押下処理"
    ''' <summary>
    ''' Commits the edited row and moves one row up through GrdRowUpDownIndex.
    ''' </summary>
    Public Overrides Function Func1Proc() As Boolean

        log(clsSysMst.logLevel.DEBUG, "Func1Proc", "カーソル上移動処理 クリック Start")

        Try
            Call GrdRowUpDownIndex(True)
            'パスコードへフォーカス移動
            cmb003MEN120F010.Focus()
        Catch ex As Exception
            Throw
        End Try
        Return True
    End Function
#End Region

#Region "Ｆ２キー押下処理"
    ''' <summary>
    ''' Commits the edited row and moves one row down through GrdRowUpDownIndex.
    ''' </summary>
    Public Overrides Function Func2Proc() As Boolean
        log(clsSysMst.logLevel.DEBUG, "Func2Proc", "カーソル下移動処理 クリック Start")

        Try
            Call GrdRowUpDownIndex(False)
            'パスコードへフォーカス移動
            cmb003MEN120F010.Focus()
        Catch ex As Exception
            Throw
        End Try

        Return True
    End Function
#End Region

#Region "Ｆ３キー押下処理"
    ''' <summary>
    ''' Commits the edited row, then opens the multi-select path lookup. rcvData turns each returned
    ''' path into a row under the PATHCODE_ARY key.
    ''' </summary>
    Public Overrides Function Func3Proc() As Boolean
        log(clsSysMst.logLevel.DEBUG, "Func3Proc", "パスマスタ検索起動処理 Start")

        Try
            '現行データ確定
            If setDataRow(Me.srhSerialNo(pNowSerialNo, True, True)) = False Then Return False

            'パスコードへフォーカス移動
            cmb003MEN120F010.Focus()

            nextForm(New XSP.XSP200F010(CONST_PATHCODEARY_PARM_STRING))
            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "Ｆ９キー押下処理"
    ''' <summary>
    ''' Commits the edited row, then adds a blank row, or reuses a blank last row, and shows it
    ''' ready for input.
    ''' </summary>
    Public Overrides Function FuncAddProc() As Boolean

        log(clsSysMst.logLevel.DEBUG, "FuncAddProc", "Ｆ３キー押下 Start")

        Try
            '現行データ確定
            If setDataRow(Me.srhSerialNo(pNowSerialNo, True, True)) = False Then Return False
            '新規行追加
            AddNewRow()
            dspDataRow()
            cmb003MEN120F010.Focus()
            Return True
        Catch ex As Exception     '例外が発生した時の処理
            Throw
        End Try
    End Function
#End Region

#Region "Ｆ５キー押下処理"
    ''' <summary>
    ''' After a Yes to the confirmation, the current row is deleted. Delete removes an Added row
    ''' outright and marks a stored row Deleted, and either way it drops out of the grid's view. A
    ''' blank row is added if the grid becomes empty.
    ''' </summary>
    Public Overrides Function FuncDeleteProc() As Boolean

        log(clsSysMst.logLevel.DEBUG, "FuncDeleteProc", "Ｆ５キー押下 Start")

        Dim rowAt As System.Windows.Forms.DataGridViewRow = Nothing
        Dim record As DataRowView = Nothing
        Dim dataRow As DataRow = Nothing

        Try
            rowAt = Me.dgv001MEN120F010.CurrentRow
            'データがない場合
            If rowAt Is Nothing Then
                Return False
            End If

            If Me.confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, New String() {"削除", Nothing}) = MsgBoxResult.Yes Then
                record = DirectCast(rowAt.DataBoundItem, DataRowView)
                dataRow = record.Row

                ' When the last of several rows is deleted, the previous row is selected first.
                ' Example: with 3 rows and the current index 2, index 1 is selected before the
                ' delete.
                If Me.dgv001MEN120F010.CurrentCell.RowIndex = Me.dgv001MEN120F010.Rows.Count - 1 AndAlso Me.dgv001MEN120F010.Rows.Count <> 1 Then
                    Me.dgv001MEN120F010.Rows(Me.dgv001MEN120F010.Rows.Count - 2).Cells(1).Selected = True
                End If

                '行削除
                dataRow.Delete()

                If Me.dgv001MEN120F010.Rows.Count = 0 Then
                    '行がない場合新規行を追加する
                    AddNewRow()
                End If

                dspDataRow()
            End If

            cmb003MEN120F010.Focus()

            Return True
        Catch ex As Exception     '例外が発生した時の処理
            Throw
        Finally
            rowAt = Nothing
            record = Nothing
            dataRow = Nothing

        End Try

    End Function
#End Region

#Region "Ｆ７キー押下処理"
    ''' <summary>
    ''' Commits the edited row to the grid without saving to the database, then refreshes the
    ''' buttons and the inputs.
    ''' </summary>
    Public Overrides Function FuncExecProc() As Boolean
        log(clsSysMst.logLevel.DEBUG, "FuncExecProc", "Ｆ７キー押下 Start")

        Try
            '現行データ確定
            If setDataRow(Me.srhSerialNo(pNowSerialNo, True, True)) = False Then Return False

            Call cliMENCOMMON.dspUpDownButtonFace(Me.dgv001MEN120F010, Me)
            dspDataRow()
            cmb003MEN120F010.Focus()
            Return True
        Catch ex As Exception     '例外が発生した時の処理
            Throw
        End Try
    End Function
#End Region

#Region "Ｆ８キー押下処理"
    ''' <summary>
    ''' Re-reads the row into the inputs, so edits that were not committed to the grid are
    ''' discarded; committed edits stay.
    ''' </summary>
    Public Overrides Function FuncCancelProc() As Boolean
        log(clsSysMst.logLevel.DEBUG, "FuncCancelProc", "Ｆ８キー押下 Start")

        Try
            If Me.confMsg("Q0001", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, _
                          New String() {"修正内容を取消します。", Nothing}) = MsgBoxResult.Yes Then
                dspDataRow()
            End If

            cmb003MEN120F010.Focus()

            Return True
        Catch ex As Exception     '例外が発生した時の処理
            Throw
        End Try

    End Function
#End Region

#Region "子画面処理後の処理"
    ''' <summary>
    ''' Handles replies from child forms by key. The multi-select key adds one row per returned
    ''' item, and only for an OK reply. Single-select keys set their combo on OK. Any other key goes
    ''' to the base form.
    ''' </summary>
    Public Overrides Sub rcvData(ByVal ret As XCM.frmBase.Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)

        log(clsSysMst.logLevel.TRACE, "rcvData", "子画面処理後の処理 start")

        Dim datMtiStfVariance As XSP.datMtmPath = Nothing
        ' Assigning Nothing to an Integer gives 0, so the first added row gets sequence 1.
        Dim aAddSeq As Integer = Nothing

        Dim de_key As String = de.Key.ToString

        If de_key = CONST_PATHCODEARY_PARM_STRING Then
            '戻り値がOK以外なら何もしない
            If ret <> Enum_FormReturn.OK Then Return

            '***クリニカルパス選択***
            For Each datMtiStfVariance In CType(de.Value, IEnumerable)
                '変数名を変えないため、１行づつ追加
                Call AddNewRow(datMtiStfVariance, aAddSeq)
            Next
            'データ表示
            dspDataRow()
            Return
        ElseIf de_key = CONST_PATHCODEONE_PARM_STRING Then
            '***クリニカルパス選択***
            If ret = Enum_FormReturn.OK Then
                cliCom.setComboValue(cmb003MEN120F010, de.Value.ToString)
            End If

        ElseIf de_key = CONST_VARIANCE1_PARM_STRING Then
            '***バリアンス理由検索(DISEASE_ONE)***
            If ret = Enum_FormReturn.OK Then
                cliCom.setComboValue(cmb021MEN120F010, de.Value.ToString)
            End If

        ElseIf de_key = CONST_VARIANCE2_PARM_STRING Then
            '***バリアンス理由検索(DISEASE_ONE)***
            If ret = Enum_FormReturn.OK Then
                cliCom.setComboValue(cmb024MEN120F010, de.Value.ToString)
            End If
        ElseIf de_key = CONST_VARIANCE3_PARM_STRING Then
            '***バリアンス理由検索(DISEASE_ONE)***
            If ret = Enum_FormReturn.OK Then
                cliCom.setComboValue(cmb027MEN120F010, de.Value.ToString)
            End If
        ElseIf de_key = CONST_VARIANCE4_PARM_STRING Then
            '***バリアンス理由検索(DISEASE_ONE)***
            If ret = Enum_FormReturn.OK Then
                cliCom.setComboValue(cmb030MEN120F010, de.Value.ToString)
            End If

        ElseIf de_key = CONST_DOCTOR_PARM_STRING Then
            '***指示医検索(STAFF_ONE)***
            If ret = Enum_FormReturn.OK Then
                cliCom.setComboValue(cmb010MEN120F010, de.Value.ToString)
            End If

        Else
            MyBase.rcvData(ret, de)

        End If
    End Sub
#End Region

#Region "Ｆ１キー押下処理の上書き"
    ''' <summary>
    ''' Ｆ１キー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function F1KeyProc() As Boolean
        ' Reference mode uses the base F1 handling. Otherwise, F1 opens the lookup for the focused
        ' path or reason combo, searching from its text. Any other focus, including the doctor
        ' combo, falls through to the base handling.
        log(clsSysMst.logLevel.TRACE, "F1KeyProc", "Ｆ１キー押下処理 Start")

        Dim isFocus As Boolean = True

        Try
            ' isFocus is always True, so each test just checks the condition on the right.
            If isFocus = (Me.ExeMode = Enum_ExeMode.eReference) Then
                Return MyBase.F1KeyProc()
            End If

            If isFocus = cmb003MEN120F010.Focused Then '／検索項目:パスコード
                nextForm(New XSP.XSP200F010(CONST_PATHCODEONE_PARM_STRING, cmb003MEN120F010.Text))
                Return True
            End If
            If isFocus = cmb021MEN120F010.Focused Then '／検索項目:バリアンス理由１
                nextForm(New XSP.XSP220F010(CONST_VARIANCE1_PARM_STRING, cmb021MEN120F010.Text))
                Return True
            End If
            If isFocus = cmb024MEN120F010.Focused Then '／検索項目:バリアンス理由２
                nextForm(New XSP.XSP220F010(CONST_VARIANCE2_PARM_STRING, cmb024MEN120F010.Text))
                Return True
            End If
            If isFocus = cmb027MEN120F010.Focused Then '／検索項目:バリアンス理由３
                nextForm(New XSP.XSP220F010(CONST_VARIANCE3_PARM_STRING, cmb027MEN120F010.Text))
                Return True
            End If
            If isFocus = cmb030MEN120F010.Focused Then '／検索項目:バリアンス理由４
                nextForm(New XSP.XSP220F010(CONST_VARIANCE4_PARM_STRING, cmb030MEN120F010.Text))
                Return True
            End If

            Return MyBase.F1KeyProc()

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "ENTERキー押下処理の上書き"
    ''' <summary>
    ''' ENTERキー押下処理
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Overrides Function EnterProc() As Boolean

        log(clsSysMst.logLevel.TRACE, "EnterProc", "ＥＮＴＥＲキー押下処理 Start")

        Dim isFocus As Boolean = True

        Try
            ' Enter on the grid commits the edited row, shows the selected one, and moves to the
            ' path code. Elsewhere the base Enter handling applies.
            If isFocus = Me.dgv001MEN120F010.Focused Then
                '行選択
                selGridView()
                'パスコードへフォーカス移動
                cmb003MEN120F010.Focus()
                Return True
            End If

            Return MyBase.EnterProc()

        Catch ex As Exception
            Throw
        End Try
    End Function
#End Region

#Region "Closed処理"
    ''' <summary>
    ''' Does nothing when the close was cancelled. Otherwise it disposes the check helper and the
    ''' table and runs the base handling. The Finally block clears the fields and pNowSerialNo even
    ''' if disposing throws.
    ''' </summary>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        '**処理無し時はコメントにする***************************
        If bCancel = True Then
            Exit Sub
        End If

        '***仮想メソッド ***********************************

        Try
            If cliMEN010F060 IsNot Nothing Then cliMEN010F060.Dispose()
            If datMtiPath IsNot Nothing Then datMtiPath.Dispose()
            MyBase.ClosedProc(bCancel)

        Catch ex As Exception     '例外が発生した時の処理
            ErrorProc(ex, True)
        Finally
            cliCom = Nothing
            cliGridStyle = Nothing
            datMtiPath = Nothing
            cliMEN010F060 = Nothing
            cliMENCOMMON = Nothing
            pNowSerialNo = 0
        End Try
    End Sub
#End Region


End Class
