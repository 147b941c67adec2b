' Edits the stillbirth record of one child of a delivery, showing the child's delivery data in
' read-only labels beside the editable stillbirth fields. The constructor receives the keys, the
' child record and the existing stillbirth record or Nothing. Load creates a keyed blank record
' when none is given, keeps a Copy as the saved snapshot otherwise, and fills combo lists and
' captions from the database; Shown then paints both records. On update, the overrides copy the
' controls into the record and compare it with the snapshot. A form with every input empty is
' treated as a delete, and the caller gets a copy of the record, or Nothing for a delete, through
' ReturnValue. The updFlg field carries the new, update or delete state from ChkData to UpdProc
' and AfterUpdProc.
Imports XCM
Imports XSP

Partial Public Class MEN100F020
    Inherits MEN000F010

#Region "メンバー変数"
    '選択中分娩時DataRow
    Private _pCbChild As XSP.datMTI_CB_CHILD_PLUS_OneRec

    '退院時DataRow
    Private _pCbSbRow As XSP.datMTI_CB_SB_OneRec
    '表示中の退院時DataRow
    Private _pCbSbRowOld As XSP.datMTI_CB_SB_OneRec

    '更新フラグ
    Private updFlg As clsMENCOMMON.Enum_UpdFlg = clsMENCOMMON.Enum_UpdFlg.eInit
#End Region

#Region "新規登録・更新処理"
    ''' <summary>
    ''' 条件指定コンストラクタ
    ''' </summary>
    ''' <param name="aExeMode">実行モード(新規登録／更新／参照)</param>
    ''' <param name="pPatientNo">処理対象の患者ID</param>
    ''' <param name="pHspHistoryNo">処理対象入院履歴番号</param>
    ''' <param name="pChNo">処理対象子NO</param>
    ''' <param name="aCbChild">対象分娩時情報</param>
    ''' <param name="aCbSbRow">対象分娩時死産情報</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal aExeMode As MEN000F010.Enum_ExeMode, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, _
                   ByVal aCbChild As XSP.datMTI_CB_CHILD_PLUS_OneRec, _
                   ByVal aCbSbRow As XSP.datMTI_CB_SB_OneRec)

        '初期化
        InitializeComponent()

        '実行モードセット
        Me.ExeMode = aExeMode

        '継承待避
        Me.PatientNo = pPatientNo
        ' PatientNo, HspHistoryNo and ChNo become the key fields of a new record in Load, so they
        ' must be set before the form loads.
        Me.HspHistoryNo = pHspHistoryNo
        Me.ChNo = pChNo

        ' aCbSbRow may be Nothing; Load then builds the record, while _pCbChild is read
        ' unconditionally later and must not be Nothing.
        _pCbChild = aCbChild
        _pCbSbRow = aCbSbRow

    End Sub
#End Region

#Region "Form_Load"
    ''' <summary>
    ''' Form_Load時の制御
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MEN100F020_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        '画面ロード中のエラー発生時はExit
        If Me.DesignMode OrElse LoadError Then Exit Sub

        log(XCM.clsSysMst.logLevel.eTrace, "MEN100F020_Load", "分娩時死産情報登録＿Ｌｏａｄ処理 Start")

        Dim dRow As DataRow = Nothing
        Dim comCombo As XSP.clsComboCom
        Dim dt041 As DataTable
        Dim dt044 As DataTable
        Try
            'データセット
            comCombo = New XSP.clsComboCom
            dt041 = New DataTable


            '参照モードの場合の画面初期化
            If Me.ExeMode = Enum_ExeMode.eReference Then Call showReferenceMode()

            '**分娩児情報からのパラメータで主キーをセット（更新用）
            If _pCbSbRow Is Nothing Then
                ' With no existing record a blank one is created in every mode, but only entry
                ' mode fills its keys and marks it eEmpty. _pCbSbRowOld stays Nothing on this
                ' path, which chkCbSbRow reads as "changed".
                _pCbSbRow = New XSP.datMTI_CB_SB_OneRec

                '分娩死情報新規の場合
                If Me.ExeMode = Enum_ExeMode.eEntry Then
                    ' eEmpty makes PreUpdConfirm skip any question for a record that was never
                    ' saved.
                    updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty

                    _pCbSbRow.PATIENT_NO = Me.PatientNo
                    _pCbSbRow.HSP_HISTORY_NO = Me.HspHistoryNo
                    _pCbSbRow.CH_NO = Me.ChNo
                    ' The serial number is taken from the child record so the new stillbirth
                    ' record is tied to that delivery entry.
                    _pCbSbRow.CB_SERIAL_NO = _pCbChild.CB_SERIAL_NO

                End If
            Else
                ' This Copy becomes the snapshot chkCbSbRow compares against; edits written into
                ' _pCbSbRow by setCbSbRow must not reach it, or no change would ever be detected.
                _pCbSbRowOld = _pCbSbRow.Copy
            End If

            ' The connection is disposed at End Using, including when one of the queries throws.
            Using cnPrepare As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                'コンボボックスデータスセット
                cmb042MEN100F020.DataSource = comCombo.getCombo(cnPrepare, clsComboCom.Enum_ComboType.eSB_LCT)
                dt044 = comCombo.getCombo(cnPrepare, clsComboCom.Enum_ComboType.eDonorExclude_Inf)
                ' Each combo gets its own DataTable.Copy of the one list, because combos bound to
                ' the same table share one binding position and choosing a value in one would move
                ' the others.
                cmb045MEN100F020.DataSource = dt044.Copy
                cmb050MEN100F020.DataSource = dt044.Copy
                cmb053MEN100F020.DataSource = dt044.Copy
                '最長のコード長に合わせるよう調整
                cmb042MEN100F020.setDropDownWidth()
                cmb045MEN100F020.setDropDownWidth()
                cmb050MEN100F020.setDropDownWidth()
                cmb053MEN100F020.setDropDownWidth()

                '表示項目ラベル
                lbl021MEN100F020.Text = Nothing
                lbl024MEN100F020.Text = Nothing
                lbl027MEN100F020.Text = Nothing
                lbl030MEN100F020.Text = Nothing

                '表示項目のセットラベル
                cnPrepare.setSQLDa("SELECT ITEM_CD, ITEM_NM, ITEM_RNM, PARENT_DIV, LASTUPDUSER_CD, LASTUPD_DT FROM MTM_CB_DIV_ITM ORDER BY ITEM_CD", False)
                ' Captions for the four delivery-pattern rows come from this master table. The
                ' four labels were blanked just before, so a code missing from the table leaves
                ' its caption empty.
                cnPrepare.execQueryDa(dt041)

                For Each dRow In dt041.Rows
                    ' ITEM_CD is compared as text, e.g. a row with ITEM_CD "4" sets lbl024's
                    ' caption; codes other than 3 to 6 are ignored.
                    Select Case dRow("ITEM_CD")
                        Case CStr(3)
                            lbl021MEN100F020.Text = dRow("ITEM_NM").ToString
                        Case CStr(4)
                            lbl024MEN100F020.Text = dRow("ITEM_NM").ToString
                        Case CStr(5)
                            lbl027MEN100F020.Text = dRow("ITEM_NM").ToString
                        Case CStr(6)
                            lbl030MEN100F020.Text = dRow("ITEM_NM").ToString
                        Case Else
                    End Select
                Next
            End Using

        Catch ex As Exception
            ' Errors during load are reported, then EndProc4Load handles the screen; Shown and
            ' FormClosing check LoadError before doing their work.
            Call ErrorProc(ex, True)
            'エラー発生時の画面制御
            Call EndProc4Load()
        Finally
            ' Only local references are released here; the form fields keep their records for the
            ' update steps.
            comCombo = Nothing
            dt044 = Nothing
            dt041 = Nothing
            dRow = Nothing
        End Try

    End Sub
#End Region

#Region "Form_Shown"
    ''' <summary>
    ''' 表示時処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MEN100F020_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        '画面ロード中のエラー発生時はExit
        If Me.DesignMode OrElse LoadError Then Exit Sub

        log(XCM.clsSysMst.logLevel.eTrace, "MEN100F020_Shown", "分娩時死産情報登録＿初期表示 Start")

        ' repaint writes SB_DT into the date control first, so the child's delivery date CHD_CB_DT
        ' is only a default when the record carries no date, as with a new entry.
        Try
            '画面再描画
            repaint()

            'デフォルトセット
            If dte036MEN100F020.DateValue = Nothing Then dte036MEN100F020.DateValue = _pCbChild.CHD_CB_DT

        Catch ex As Exception
            Call ErrorProc(ex)
            'エラー発生時の画面制御
            Call EndProc4Shown()
        End Try

    End Sub
#End Region

#Region "Form_FormClosing"
    ''' <summary> 
    ''' クローズ時の制御 
    ''' </summary> 
    ''' <param name="sender"></param> 
    ''' <param name="e"></param> 
    ''' <remarks></remarks> 
    Private Sub MEN100F020_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(clsSysMst.logLevel.eTrace, "MEN100F020_FormClosing", "分娩時死産情報登録＿終了処理 Start")

        Try

            ' Exit Sub inside Try still runs the Finally block, so ClosedProc is called on every
            ' pass and decides from e.Cancel whether to clean up.
            If LoadError OrElse e.Cancel Then Exit Sub

        Catch ex As Exception
            ' Any failure here keeps the form open, and the Finally block then passes the cancel
            ' on to ClosedProc.
            e.Cancel = True

            Call ErrorProc(ex, True)

        Finally
            Call ClosedProc(e.Cancel)

        End Try

    End Sub
#End Region

#Region "参照モード制御"
    ''' <summary> 
    ''' 画面項目の使用不の制御(参照モード項目) 
    ''' </summary> 
    ''' <remarks></remarks> 
    Private Sub showReferenceMode()
        log(clsSysMst.logLevel.eDebug, "showReferenceMode", "表示切替_参照処理 Start")

        Try
            ' Six update buttons of the base form are hidden and all ten editable inputs are
            ' locked. This runs during Load, before the combo lists are filled.
            btn004MEN000F010.Visible = False
            btn005MEN000F010.Visible = False
            btn011MEN000F010.Visible = False
            btn013MEN000F010.Visible = False
            btn008MEN000F010.Visible = False
            btn015MEN000F010.Visible = False

            '項目制約
            txt034MEN100F020.CanInput = False
            dte036MEN100F020.CanInput = False
            msk038MEN100F020.CanInput = False
            num040MEN100F020.CanInput = False
            cmb042MEN100F020.CanInput = False
            cmb045MEN100F020.CanInput = False
            txt048MEN100F020.CanInput = False
            cmb050MEN100F020.CanInput = False
            cmb053MEN100F020.CanInput = False
            txt056MEN100F020.CanInput = False

        Catch ex As Exception
            ' Rethrown so the Load handler's catch reports it and runs EndProc4Load.
            Throw
        End Try

    End Sub
#End Region

#Region "内部関数 showCbChild"
    ''' <summary> 
    ''' 対象分娩時情報の表示 
    ''' </summary> 
    ''' <returns>行データ復元判定</returns>
    ''' <remarks></remarks> 
    Private Function showCbChild() As Boolean
        log(clsSysMst.logLevel.eDebug, "showCbChild", "分娩時情報表示 Start")

        Try

            ' Copies the child record into labels only; nothing here writes back to _pCbChild.
            lbl004MEN100F020.Text = _pCbChild.GENDER_CD
            lbl005MEN100F020.Text = _pCbChild.GENDER_NM
            ' Nullable measurements are written only when present, otherwise the label keeps its
            ' previous text; e.g. stature 50 shows "50.0" and weight 3120 shows "3,120".
            If _pCbChild.NEWBORN_STATURE.HasValue Then lbl007MEN100F020.Text = _pCbChild.NEWBORN_STATURE.Value.ToString("0.0")
            If _pCbChild.NEWBORN_WEIGHT.HasValue Then lbl010MEN100F020.Text = _pCbChild.NEWBORN_WEIGHT.Value.ToString("#,##0")
            lbl013MEN100F020.Text = _pCbChild.APGARSCORE_1MIN
            lbl014MEN100F020.Text = _pCbChild.APGARSCORE1
            lbl016MEN100F020.Text = _pCbChild.APGARSCORE_5MIN
            lbl017MEN100F020.Text = _pCbChild.APGARSCORE5
            lbl022MEN100F020.Text = _pCbChild.CB_PTN1
            lbl023MEN100F020.Text = _pCbChild.CB_PTN_NM1
            lbl025MEN100F020.Text = _pCbChild.CB_PTN2
            lbl026MEN100F020.Text = _pCbChild.CB_PTN_NM2
            lbl028MEN100F020.Text = _pCbChild.CB_PTN3
            lbl029MEN100F020.Text = _pCbChild.CB_PTN_NM3
            lbl031MEN100F020.Text = _pCbChild.CB_PTN4
            lbl032MEN100F020.Text = _pCbChild.CB_PTN_NM4
            chk018MEN100F020.Checked = _pCbChild.IMMATURE
            chk019MEN100F020.Checked = _pCbChild.DEFORMITY
            chk020MEN100F020.Checked = _pCbChild.STILLBIRTH

        Catch ex As Exception
            ' Exceptions pass to repaint and from there to Shown or AfterUpdProc.
            Throw
        End Try

    End Function
#End Region

#Region "内部関数 showCbSbRow"
    ''' <summary> 
    ''' 対象分娩時死産情報の表示 
    ''' </summary> 
    ''' <remarks></remarks> 
    Private Sub showCbSbRow()
        log(clsSysMst.logLevel.eDebug, "showCbSbRow", "分娩死情報表示 Start")

        Dim comCom As XSP.clsCom
        Dim comMEN As clsMENCOMMON

        Try
            ' Helper objects are created per call and released in Finally.
            comCom = New XSP.clsCom
            comMEN = New clsMENCOMMON

            With _pCbSbRow
                txt034MEN100F020.Text = .SB_NO
                dte036MEN100F020.DateValue = .SB_DT
                msk038MEN100F020.Text = .SB_TIME
                num040MEN100F020.Text = .WEEK_COUNT
                ' setCbSbRow reads these four combos back from their Text, so the record saves
                ' whatever text each combo shows at update time.
                comCom.setComboValue(cmb042MEN100F020, .SB_LCT)
                comCom.setComboValue(cmb045MEN100F020, .AUTOPSY_CHK)
                txt048MEN100F020.Text = .AUTOPSY_NO
                comCom.setComboValue(cmb050MEN100F020, .INDUCED_ABORTION_CHK)
                comCom.setComboValue(cmb053MEN100F020, .MOTHER_CMPC_CHK)
                txt056MEN100F020.Text = .REMARKS
                ' LASTUPD_DT is only displayed. UpdProc stamps it, AfterUpdProc clears it after a
                ' delete, and the following repaint shows either result.
                lbl058MEN100F020.Text = comMEN.getDateFormat(.LASTUPD_DT)
            End With

        Catch ex As Exception
            Throw
        Finally
            comCom = Nothing
            comMEN = Nothing
        End Try

    End Sub
#End Region

#Region "内部関数 setCbSbRow"
    ''' <summary> 
    ''' 対象分娩時死産情報DataRowのセット処理 
    ''' </summary> 
    ''' <remarks></remarks> 
    Private Sub setCbSbRow()
        log(clsSysMst.logLevel.eDebug, "setCbSbRow", "分娩死情報DataRowセット処理 Start")

        Try

            ' Writes every editable control into the live record; key fields and LASTUPD_DT are
            ' left as they are.
            With _pCbSbRow
                '分娩時情報
                .SB_NO = txt034MEN100F020.Text
                .SB_DT = dte036MEN100F020.DateValue
                ' An empty time mask is stored as Nothing rather than as the mask's blank text.
                If msk038MEN100F020.IsNullOrEmpty Then
                    .SB_TIME = Nothing
                Else
                    .SB_TIME = msk038MEN100F020.Text
                End If
                ' An empty week count is stored as 0, so a cleared field and an entered 0 save the
                ' same value and compare equal in chkCbSbRow.
                If String.IsNullOrEmpty(num040MEN100F020.Text) Then
                    .WEEK_COUNT = 0
                Else
                    .WEEK_COUNT = num040MEN100F020.DblValue
                End If
                .SB_LCT = cmb042MEN100F020.Text
                .AUTOPSY_CHK = cmb045MEN100F020.Text
                .AUTOPSY_NO = txt048MEN100F020.Text
                .INDUCED_ABORTION_CHK = cmb050MEN100F020.Text
                .MOTHER_CMPC_CHK = cmb053MEN100F020.Text
                .REMARKS = txt056MEN100F020.Text
            End With

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "内部関数 chkCbSbRow"
    ''' <summary> 
    ''' 対象分娩時死産情報DataRowの変更チェック処理 
    ''' </summary> 
    ''' <returns>DataRow変更の有無</returns>
    ''' <remarks></remarks> 
    Private Function chkCbSbRow() As Boolean
        log(clsSysMst.logLevel.eDebug, "chkCbSbRow", "分娩死情報DataRowチェック処理 Start")

        Try
            'チェック戻り値
            Dim bResult As Boolean = False

            With _pCbSbRow
                ' bResult stays False, so each test returns True when its comparison is False.
                ' Without a snapshot (new record) the row always counts as changed; otherwise the
                ' first differing field returns True. Keys and LASTUPD_DT are not compared.
                If bResult = (Not _pCbSbRowOld Is Nothing) Then Return True

                If bResult = (.SB_NO = _pCbSbRowOld.SB_NO) Then Return True
                If bResult = (.SB_DT = _pCbSbRowOld.SB_DT) Then Return True
                If bResult = (.SB_TIME = _pCbSbRowOld.SB_TIME) Then Return True
                If bResult = (.WEEK_COUNT = _pCbSbRowOld.WEEK_COUNT) Then Return True
                If bResult = (.SB_LCT = _pCbSbRowOld.SB_LCT) Then Return True
                If bResult = (.AUTOPSY_CHK = _pCbSbRowOld.AUTOPSY_CHK) Then Return True
                If bResult = (.AUTOPSY_NO = _pCbSbRowOld.AUTOPSY_NO) Then Return True
                If bResult = (.INDUCED_ABORTION_CHK = _pCbSbRowOld.INDUCED_ABORTION_CHK) Then Return True
                If bResult = (.MOTHER_CMPC_CHK = _pCbSbRowOld.MOTHER_CMPC_CHK) Then Return True
                If bResult = (.REMARKS = _pCbSbRowOld.REMARKS) Then Return True

                ' Every compared field matched the snapshot; PreUpdProc returns this result
                ' directly.
                Return False
            End With

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "内部関数 chkDelRow"
    ''' <summary> 
    ''' 対象分娩時情報DataRowの全項目クリアチェック処理 
    ''' </summary> 
    ''' <returns>DataRowクリア判定</returns>
    ''' <remarks></remarks> 
    Private Function chkDelRow() As Boolean
        log(clsSysMst.logLevel.eDebug, "chkDelRow", "画面削除チェック処理 Start")

        Try
            'チェック戻り値
            Dim bResult As Boolean = False

            With _pCbSbRow
                ' Each test returns False as soon as a control holds a value, so True means all
                ' ten inputs are empty; e.g. a form with only remarks filled is not a delete. The
                ' date is judged by its Text.
                If bResult = String.IsNullOrEmpty(txt034MEN100F020.Text) Then Return False
                If bResult = String.IsNullOrEmpty(dte036MEN100F020.Text) Then Return False
                If bResult = msk038MEN100F020.IsNullOrEmpty Then Return False
                If bResult = String.IsNullOrEmpty(num040MEN100F020.Text) Then Return False
                If bResult = String.IsNullOrEmpty(cmb042MEN100F020.Text) Then Return False
                If bResult = String.IsNullOrEmpty(cmb045MEN100F020.Text) Then Return False
                If bResult = String.IsNullOrEmpty(txt048MEN100F020.Text) Then Return False
                If bResult = String.IsNullOrEmpty(cmb050MEN100F020.Text) Then Return False
                If bResult = String.IsNullOrEmpty(cmb053MEN100F020.Text) Then Return False
                If bResult = String.IsNullOrEmpty(txt056MEN100F020.Text) Then Return False

                ' All inputs are empty: ChkData turns this into a delete and PreUpdConfirm asks
                ' the delete question.
                Return True
            End With

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "画面再描画処理"
    ''' <summary> 
    ''' 画面項目の再表示 
    ''' </summary> 
    ''' <remarks></remarks> 
    Public Overrides Sub repaint()
        log(clsSysMst.logLevel.eDebug, "repaint", "画面再描画 Start")

        Try
            '再描画中はコントロール描画を停止(チラつき防止)
            Me.SuspendLayout()

            ' Both steps read only from the stored records and overwrite the controls, so control
            ' edits survive a repaint only after setCbSbRow has written them into _pCbSbRow.
            Call showCbChild()

            Call showCbSbRow()

        Catch ex As Exception
            Throw
        Finally
            '再描画終了(コントロール描画再開)
            Me.ResumeLayout(False)

        End Try

    End Sub
#End Region

#Region "更新処理共通インターフェース"
    ''' <summary> 
    ''' 更新前チェック <br />
    ''' ※サブクラスで必要な場合、上書きする<br />
    ''' </summary> 
    ''' <returns>判定結果</returns> 
    ''' <remarks></remarks>
    Public Overrides Function PreUpdChkData() As Boolean
        log(clsSysMst.logLevel.eDebug, "PreUpdChkData", "更新前チェック処理 Start")

        Try
            ' ValidateChildren raises validation on the child controls and returns False if any of
            ' them fails.
            Return MyBase.ValidateChildren()

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary> 
    ''' 更新前処理 <br />
    ''' ※サブクラスで必要な場合、上書きする<br />
    ''' </summary> 
    ''' <remarks></remarks> 
    Public Overrides Function PreUpdProc() As Boolean
        log(clsSysMst.logLevel.eDebug, "PreUpdProc", "更新前処理 Start")

        ' The controls are copied into _pCbSbRow first so the comparison sees the current input.
        ' The result is True when a field differs or no snapshot exists.
        Try
            'データバインド状態での情報更新
            Call setCbSbRow()

            '行データチェック　※戻り値として利用
            Return chkCbSbRow()

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary> 
    ''' 更新前確認メッセージ制御 <br />
    ''' ※サブクラスで必要な場合、上書きする<br />
    ''' </summary> 
    ''' <remarks></remarks> 
    Public Overrides Function PreUpdConfirm() As MsgBoxResult
        log(clsSysMst.logLevel.eDebug, "PreUpdConfirm", "更新前確認メッセージ Start")

        ' Three cases: a record marked eEmpty returns Yes with no question, even when every field
        ' is empty. An existing record with all inputs cleared asks the delete question Q0005 with
        ' Yes/No/Cancel. Anything else uses the base form's confirmation.
        Try

            'False:メッセージ出力あり True:メッセージ出力なし
            If True = (updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty) Then
                '新規追加で削除時は、メッセージなし
                Return MsgBoxResult.Yes

                '削除判定
            ElseIf True = chkDelRow() Then
                Return confMsg("Q0005", MessageBoxButtons.YesNoCancel, MessageBoxDefaultButton.Button1, "死産情報を削除", Nothing)

            Else
                Return MyBase.PreUpdConfirm()
            End If

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary> 
    ''' DBアクセス前チェック処理（各画面クラスで実装） 例）排他など 
    ''' </summary> 
    ''' <returns></returns> 
    ''' <remarks></remarks> 
    Public Overrides Function ChkData() As Boolean
        log(clsSysMst.logLevel.eDebug, "ChkData", "チェック処理 Start")

        Try

            '削除チェック
            If True = chkDelRow() Then
                ' An all-empty form becomes a delete. If an earlier pass set eDelete and input has
                ' since been entered, the flag falls back to eUpdate; eInit and eEmpty are
                ' otherwise left unchanged.
                updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete
            ElseIf updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete Then
                updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate
            End If

            ' Always passes; this step only settles updFlg.
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary> 
    ''' 確定時処理 
    ''' </summary> 
    ''' <remarks></remarks> 
    Public Overrides Function UpdProc() As Boolean
        log(clsSysMst.logLevel.eDebug, "UpdProc", "確定処理 Start")

        Try
            ' For a delete the caller receives Nothing as the result. Otherwise the record is
            ' stamped with the current time and a Copy of it is returned.
            FormReturn = Enum_FormReturn.eOK

            If updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete Then
                ReturnValue = Nothing
            Else
                _pCbSbRow.LASTUPD_DT = Now
                ReturnValue = _pCbSbRow.Copy
            End If

            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary> 
    ''' 更新後処理<br />
    ''' ※サブクラスで必要な場合、上書きする<br />
    ''' </summary> 
    ''' <remarks></remarks> 
    Public Overrides Function AfterUpdProc() As Boolean
        log(clsSysMst.logLevel.eDebug, "AfterUpdProc", "更新後処理 Start")

        Try
            ' The saved state becomes the new snapshot, so a second update without further edits
            ' finds no change. After a delete the shown last-update date is cleared and updFlg
            ' stays eDelete. Otherwise the record now counts as existing (eUpdate), so a later
            ' all-empty save asks the delete question.
            _pCbSbRowOld = _pCbSbRow.Copy
            If updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete Then
                _pCbSbRow.LASTUPD_DT = Nothing
            Else
                updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate
            End If
            '画面再表示
            repaint()
            Return True

        Catch ex As Exception
            Throw
        End Try

    End Function
#End Region

#Region "終了処理"
    ''' <summary> 
    ''' 終了処理 
    ''' </summary> 
    ''' <param name="bCancel">閉じるキャンセルON/OFF</param> 
    ''' <remarks></remarks> 
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
        ' When closing was cancelled nothing is released, so the still-open form keeps its
        ' records.
        If True = bCancel Then Exit Sub
        Try
            MyBase.ClosedProc(bCancel)
        Catch ex As Exception
            Call ErrorProc(ex, True)
        Finally
            ' The record references are dropped even when the base ClosedProc fails.
            _pCbChild = Nothing
            _pCbSbRow = Nothing
            _pCbSbRowOld = Nothing
        End Try

    End Sub
#End Region

End Class
