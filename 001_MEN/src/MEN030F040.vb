' Implements a dialog for choosing a previous discharge date. dgv009 lists admission-history rows
' from DataMTI_HSP. Selecting one filters DataMTI_CH into dgv016 and DataMTI_DISEASE into dgv018
' by HSP_HISTORY_NO, shows the candidate date in lbl002, and shows its day gap to HspDt or
' StartDt. A confirm button is enabled only when that gap is zero or positive. Double-click,
' Enter, Func1Proc or Func2Proc copies the date into ReturnDt and calls FuncCloseProc, and
' PreUpdProc then stamps the mode into ReturnDt.Key and passes ReturnDt to ReturnValue.
Imports XCM.clsSysMst.logLevel
Imports XCM.clsMASTER
Imports XCM.Consts
Imports XCM.clsMENMST

Imports System.Windows.Forms
Imports System.Reflection
Imports XCM.clsMessage
Imports XCM.clsCOMMON.Enum_owner_class
Imports XCM.clsCOMMON.Enum_owner_key
Imports XCM.clsSysMst
Imports XCM.clsSysMst.Enum_owner_item
Imports XCM.clsSysMst.Enum_DATA_TYPE
Imports XCM.clsSysMst.Enum_msginfo
Imports XCM.clsMessage.Enum_mhk_type
Imports XCM.clsCOMMON
Imports XCM.clsSysMst.Enum_KEY_VALUE_TYPE
Imports XCM.clsSysMst.Enum_keyname


Imports XCM.clsDB
Imports XCM.ClsComFnc
Imports XSP
Imports Microsoft.VisualBasic
Imports XCM.clsGridStyle

''' <summary>
''' 前回退院日選択画面のクラス
''' </summary>
''' <remarks></remarks>
Public Class MEN030F040
    Inherits MEN000F010

#Region "定数定義"
    ''' <summary>
    ''' OR区切り文字
    ''' </summary>
    ''' <remarks></remarks>
    Private Const ORENZAN As String = " OR "
    ''' <summary>
    ''' AND区切り文字
    ''' </summary>
    ''' <remarks></remarks>
    Private Const ANDENZAN As String = " AND "
    ''' <summary>
    ''' 不等号指定文字列
    ''' </summary>
    ''' <remarks></remarks>
    Const NOT_EQUAL As String = "<>"
    ''' <summary>
    ''' Desc指定編集文字
    ''' </summary>
    ''' <remarks></remarks>
    Const DESC As String = " DESC"
    ''' <summary>
    ''' 列名称(入数歴)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const C_HSP_HISTORY_NO As String = "c01009MEN030F040"

    ''' <summary>
    ''' 列名称(退院日)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const C_OUT_HSP_DT As String = "c06009MEN030F040"

    ''' <summary>
    ''' 列名称(科番)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const C_CH_NO As String = "c01016MEN030F040"

    ''' <summary>
    ''' 列名称(科終了日)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const C_END_DT As String = "c05016MEN030F040"

    ''' <summary>
    ''' 列名称(病歴番号)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const BR_NO_COL_CTRL_HISTORY As String = "c02009MEN030F040"

    ''' <summary>
    ''' 列名称(病歴番号)
    ''' </summary>
    ''' <remarks></remarks>
    Private Const BR_NO_COL_CTRL_CH As String = "c02016MEN030F040"
#End Region

#Region "内部項目"
    ''' <summary>
    ''' DataMTI_HSP is bound directly to dgv009 in the Shown handler, so it must already hold rows
    ''' by the time the form is shown.
    ''' </summary>
    Dim DataMTI_HSP As DataTable    'MTI_HSPの値
    ''' <summary>
    ''' DataMTI_CH is never bound whole; each dgv009 selection binds only the rows matching the
    ''' selected HSP_HISTORY_NO.
    ''' </summary>
    Dim DataMTI_CH As DataTable     'MTI_CHの値
    ''' <summary>
    ''' DataMTI_DISEASE is filtered by history number, or by history and CH number, then sorted by
    ''' CH_NO descending before it is bound to dgv018.
    ''' </summary>
    Dim DataMTI_DISEASE As DataTable    'MTI_DISEASEの値

    ''' <summary>
    ''' HspDt is the end point of the day count for a dgv009 row (HspDt minus the selected discharge
    ''' date).
    ''' </summary>
    Dim HspDt As DateTime   '入院日
    ''' <summary>
    ''' StartDt is the end point of the day count for a dgv016 row (StartDt minus the selected end
    ''' date).
    ''' </summary>
    Dim StartDt As DateTime 'CHの開始日
    Dim LastOutHspDt As DateTime    '前回退院日
    ''' <summary>
    ''' LastOutHsp is not used to pick a grid; PreUpdProc copies it into ReturnDt.Key so the caller
    ''' can tell which kind of date was returned.
    ''' </summary>
    Dim LastOutHsp As clsMENCOMMON.Enum_LastOutHsp    '前回退院歴選択指定(1：退院月日  2：科終了日)

    ''' <summary>
    ''' cliCom supplies the filter-value formatting (getDtItmValue) and the copying of selected rows
    ''' into a new table (getTableFromRows).
    ''' </summary>
    Dim cliCom As clsCom
    Dim cliMENCOMMON As clsMENCOMMON
    ''' <summary>
    ''' ReturnDt.Value stays Nothing until a row is confirmed. PreUpdProc relies on that to report
    ''' whether anything was chosen.
    ''' </summary>
    Dim ReturnDt As DictionaryEntry    'コントロール値

    Dim cliGridStyle As clsGridStyle
#End Region


    ''' <summary>
    ''' Stores the caller's context values for the form's later event handlers. The Load handler is
    ''' attached with AddHandler here instead of with a Handles clause.
    ''' </summary>
    Sub New(ByVal pLastOutHsp As clsMENCOMMON.Enum_LastOutHsp, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pHspDt As DateTime, ByVal pStartDt As DateTime, ByVal pLastOutHspDt As DateTime)

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' 初期化処理

        ' 患者番号
        PatientNo = pPatientNo

        '入数歴番号
        HspHistoryNo = pHspHistoryNo

        'CH番号
        ChNo = pChNo

        HspDt = pHspDt

        StartDt = pStartDt

        LastOutHspDt = pLastOutHspDt

        LastOutHsp = pLastOutHsp

        ' Wiring happens after InitializeComponent and after the fields are set, so the Load
        ' handler sees the passed-in values.
        AddHandler Me.Load, AddressOf MEN030F040_Load

    End Sub

    ''' <summary>
    ''' 画面ロード時イベント
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub MEN030F040_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Skips setup in the designer, and also when loading already failed, because the tables
        ' and helpers may not exist then.
        If DesignMode OrElse LoadError Then Exit Sub

        Const THIS_METHOD_NAME As String = "MEN030F040_Shown"
        log(CFnc01, THIS_METHOD_NAME, " 画面オープン時イベント")

        Try
            'アクティブ行を設定する
            dgv009MEN030F040.DataSource = DataMTI_HSP

            ' Binding selects the first row automatically. Clearing that selection means no date
            ' counts as chosen until the user picks one.
            If dgv009MEN030F040.RowCount <> 0 Then
                dgv009MEN030F040.CurrentRow.Selected = False
            End If

            ' Before any row is picked, lbl002 shows the previous discharge date the caller passed
            ' in.
            lbl002MEN030F040.Text = cliMENCOMMON.getDateFormat(CDate(LastOutHspDt))

            lbl005MEN030F040.Text = cliMENCOMMON.getDateFormat(CDate(HspDt))

            lbl012MEN030F040.Text = cliMENCOMMON.getDateFormat(CDate(StartDt))

            ' The child grids and the day-count labels start empty. The confirm buttons start
            ' disabled, so nothing can be returned until a selection enables them.
            dgv016MEN030F040.DataSource = Nothing

            dgv018MEN030F040.DataSource = Nothing

            lbl007MEN030F040.Text = Nothing

            lbl014MEN030F040.Text = Nothing

            btn006MEN000F010.Enabled = False
            btn007MEN000F010.Enabled = False

        Catch ex As Exception
            ErrorProc(ex, True)
            ' EndProc4Shown runs only on failure, after the error has been reported.
            EndProc4Shown()
        End Try
    End Sub

    ''' <summary>
    ''' 画面終了時イベント
    ''' </summary>
    Private Sub MEN030F040_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Const THIS_METHOD_NAME As String = "MEN030F040_FormClosing"
        log(CFnc01, THIS_METHOD_NAME, " 画面終了時イベント")
        Try

            ' When loading failed or closing is already cancelled, the handler exits early. The
            ' Finally block still runs, so ClosedProc is called in every case.
            If LoadError = False AndAlso e.Cancel = False Then
            Else
                Exit Sub
            End If

        Catch ex As Exception
            ' A failure here cancels the close, and ClosedProc(True) then leaves all resources in
            ' place.
            e.Cancel = True
            ErrorProc(ex, True)
        Finally
            ClosedProc(e.Cancel)
        End Try

    End Sub

    ''' <summary>
    ''' 入退歴一覧グリッド内容変更した場合に発生
    ''' </summary>
    Private Sub dgv009MEN030F040_SelectionChanged(sender As Object, e As EventArgs) Handles dgv009MEN030F040.SelectionChanged
        log(CFnc02, MethodBase.GetCurrentMethod.Name, "入退院歴一覧グリッド内容変更 Start")

        Dim dtReturn As DataTable
        Try
            ' This handler fires while the grid is being bound or cleared, when there may be no
            ' current row; in that case it does nothing.
            If dgv009MEN030F040.CurrentRow Is Nothing OrElse dgv009MEN030F040.CurrentRow.Index < 0 Then
                Exit Sub
            End If

            Dim arrDr() As DataRow

            ' Keeps only the CH rows of the selected admission history and binds them as a fresh
            ' table, so DataMTI_CH itself is never changed.
            arrDr = DataMTI_CH.Select("HSP_HISTORY_NO = '" & cliCom.getDtItmValue(dgv009MEN030F040.Rows(dgv009MEN030F040.CurrentRow.Index).Cells(C_HSP_HISTORY_NO).Value.ToString) & "'")
            dgv016MEN030F040.DataSource = cliCom.getTableFromRows(DataMTI_CH, arrDr)

            If dgv016MEN030F040.RowCount <> 0 Then
                dgv016MEN030F040.CurrentRow.Selected = False
            End If

            ' lbl002 now shows the selected row's discharge date, replacing the initial date.
            lbl002MEN030F040.Text = cliMENCOMMON.getDateFormat(dgv009MEN030F040.Rows(dgv009MEN030F040.CurrentRow.Index).Cells(C_OUT_HSP_DT).Value)

            Dim lngDays As Long
            Dim DtmBase As DateTime
            ' The gap is read back from the formatted label text. Example: a discharge 10 days
            ' before HspDt gives 10. A discharge after HspDt, or text that cannot be parsed, gives
            ' a negative value and disables btn006.
            If DateTime.TryParse(lbl002MEN030F040.Text, DtmBase) Then
                lngDays = DateDiff(DateInterval.Day, DtmBase, HspDt)
                lbl007MEN030F040.Text = lngDays
            Else
                lngDays = -1
                lbl007MEN030F040.Text = Nothing
            End If

            If lngDays < 0 Then
                btn006MEN000F010.Enabled = False
            Else
                btn006MEN000F010.Enabled = True
            End If

            ' dgv018 lists the diseases of the whole selected admission history, with higher CH_NO
            ' values first.
            arrDr = DataMTI_DISEASE.Select("HSP_HISTORY_NO = '" & cliCom.getDtItmValue(dgv009MEN030F040.Rows(dgv009MEN030F040.CurrentRow.Index).Cells(C_HSP_HISTORY_NO).Value.ToString) & "'")
            dtReturn = cliCom.getTableFromRows(DataMTI_DISEASE, arrDr)

            Using myView As New DataView(dtReturn)
                myView.Sort = "CH_NO" & DESC
                dtReturn = myView.ToTable
            End Using

            dgv018MEN030F040.DataSource = dtReturn

            If dgv018MEN030F040.RowCount <> 0 Then
                dgv018MEN030F040.CurrentRow.Selected = False
            End If

            ' These resets come after dgv016 is rebound and its selection cleared. If that rebind
            ' raised dgv016's SelectionChanged, they override its gap text and button state, so a
            ' CH date must be picked again.
            lbl014MEN030F040.Text = Nothing

            btn007MEN000F010.Enabled = False

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            dtReturn = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 科歴一覧グリッド内容変更した場合に発生
    ''' </summary>
    Private Sub dgv016MEN030F040_SelectionChanged(sender As Object, e As EventArgs) Handles dgv016MEN030F040.SelectionChanged
        log(CFnc02, MethodBase.GetCurrentMethod.Name, "科歴一覧グリッド内容変更 Start")

        Dim dtReturn As DataTable
        Try
            ' Both grids need a current row, because the disease filter combines the history
            ' number with the CH number.
            If dgv009MEN030F040.CurrentRow Is Nothing OrElse dgv009MEN030F040.CurrentRow.Index < 0 Then
                Exit Sub
            End If

            If dgv016MEN030F040.CurrentRow Is Nothing OrElse dgv016MEN030F040.CurrentRow.Index < 0 Then
                Exit Sub
            End If

            Dim arrDr() As DataRow

            ' Narrows dgv018 to the diseases of the selected history and CH number together.
            arrDr = DataMTI_DISEASE.Select("HSP_HISTORY_NO = '" & cliCom.getDtItmValue(dgv009MEN030F040.Rows(dgv009MEN030F040.CurrentRow.Index).Cells(C_HSP_HISTORY_NO).Value.ToString) & "' AND CH_NO = '" & cliCom.getDtItmValue(dgv016MEN030F040.Rows(dgv016MEN030F040.CurrentRow.Index).Cells(C_CH_NO).Value.ToString) & "'")
            dtReturn = cliCom.getTableFromRows(DataMTI_DISEASE, arrDr)

            Using myView As New DataView(dtReturn)
                myView.Sort = "CH_NO" & DESC
                dtReturn = myView.ToTable
            End Using

            dgv018MEN030F040.DataSource = dtReturn

            If dgv018MEN030F040.RowCount <> 0 Then
                dgv018MEN030F040.CurrentRow.Selected = False
            End If

            ' lbl002 switches to the CH end date, so it always shows whichever candidate date was
            ' picked last.
            lbl002MEN030F040.Text = cliMENCOMMON.getDateFormat(dgv016MEN030F040.Rows(dgv016MEN030F040.CurrentRow.Index).Cells(C_END_DT).Value)

            Dim lngDays As Long
            Dim DtmBase As DateTime
            If DateTime.TryParse(lbl002MEN030F040.Text, DtmBase) Then
                ' Same rule as the history grid, measured against StartDt instead. Example: an end
                ' date 3 days before StartDt gives 3 and enables btn007.
                lngDays = DateDiff(DateInterval.Day, DtmBase, StartDt)
                lbl014MEN030F040.Text = lngDays
            Else
                lngDays = -1
                lbl014MEN030F040.Text = Nothing
            End If

            If lngDays < 0 Then
                btn007MEN000F010.Enabled = False
            Else
                btn007MEN000F010.Enabled = True
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            dtReturn = Nothing
        End Try

    End Sub

#Region "ダブルクリックイベント"
    ''' <summary>
    ''' フォームグリッドでダブルクリックされた場合に処理を行う
    ''' </summary>
    ''' <param name="sender">イベント発生源</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub dgv009MEN030F040_CellMouseDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dgv009MEN030F040.CellMouseDoubleClick
        log(CFnc01, "dgv009MEN030F040_CellMouseDoubleClick", "入退院歴一覧グリッドダブルクリック Start")

        Try

            ' The enabled state of btn006 acts as the guard, so double-clicking a row with a
            ' negative or unparsed gap returns nothing. The value is read from the current row,
            ' not from e.RowIndex.
            If (btn006MEN000F010.Enabled) Then
                ReturnDt.Value = dgv009MEN030F040.Rows(dgv009MEN030F040.CurrentRow.Index).Cells(C_OUT_HSP_DT).Value
                FuncCloseProc()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
    ''' <summary>
    ''' フォームグリッドでダブルクリックされた場合に処理を行う
    ''' </summary>
    ''' <param name="sender">イベント発生源</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub dgv016MEN030F040_CellMouseDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dgv016MEN030F040.CellMouseDoubleClick
        log(CFnc01, "dgv016MEN030F040_CellMouseDoubleClick", "科歴一覧グリッドダブルクリック Start")

        Try

            ' Same guard as the history grid, using btn007 and the CH end date.
            If (btn007MEN000F010.Enabled) Then
                ReturnDt.Value = dgv016MEN030F040.Rows(dgv016MEN030F040.CurrentRow.Index).Cells(C_END_DT).Value
                FuncCloseProc()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

    ''' <summary>
    ''' 該当CHの前回退院日確定
    ''' </summary>
    ''' <returns>処理の成否を示す値。True:成功、False:失敗</returns>
    ''' <remarks></remarks>
    Public Overrides Function Func1Proc() As Boolean
        log(CFnc02, "Func1Proc", "入退院歴確定 Start")

        Try
            ' Unlike the double-click and Enter paths, this method does not check btn006 itself.
            ' It takes the discharge date of whatever row is current in dgv009.
            ReturnDt.Value = dgv009MEN030F040.Rows(dgv009MEN030F040.CurrentRow.Index).Cells(C_OUT_HSP_DT).Value
            FuncCloseProc()
        Catch ex As Exception
            ' Errors are rethrown so the base-class caller can handle them.
            Throw
        End Try

        Return True

    End Function

    ''' <summary>
    ''' 真当該入院の開始日確定
    ''' </summary>
    ''' <returns>処理の成否を示す値。True:成功、False:失敗</returns>
    ''' <remarks></remarks>
    Public Overrides Function Func2Proc() As Boolean
        log(CFnc02, "Func2Proc", "科歴確定 Start")

        Try

            ' Returns the end date of the current dgv016 row, with the same unchecked access as
            ' Func1Proc.
            ReturnDt.Value = dgv016MEN030F040.Rows(dgv016MEN030F040.CurrentRow.Index).Cells(C_END_DT).Value
            FuncCloseProc()
        Catch ex As Exception
            Throw
        End Try

        Return True

    End Function
    ''' <summary>
    ''' Enterkey押下した場合に発生
    ''' </summary>
    Public Overrides Function EnterProc() As Boolean
        log(CFnc01, "EnterProc", "ＥＮＴＥＲキー押下 Start")
        Try

            ' Select Case True runs the first case whose condition holds, based on which grid has
            ' focus.
            Select Case True

                ' Only the grid branches close the dialog. They reach End Function without a
                ' Return, so they yield Boolean's default False; only Case Else returns the base
                ' result.
                Case Me.ActiveControl.Name = dgv009MEN030F040.Name

                    If btn006MEN000F010.Enabled Then

                        ReturnDt.Value = dgv009MEN030F040.Rows(dgv009MEN030F040.CurrentRow.Index).Cells(C_OUT_HSP_DT).Value
                        FuncCloseProc()

                    End If

                Case Me.ActiveControl.Name = dgv016MEN030F040.Name

                    If btn007MEN000F010.Enabled Then

                        ReturnDt.Value = dgv016MEN030F040.Rows(dgv016MEN030F040.CurrentRow.Index).Cells(C_END_DT).Value
                        FuncCloseProc()

                    End If

                Case Else
                    Return MyBase.EnterProc()

            End Select

        Catch ex As Exception

            Throw
        Finally

        End Try

    End Function

    ''' <summary>
    ''' 更新前処理
    ''' </summary>
    ''' <returns>処理の成否を示す値。True:成功、False:失敗</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdProc() As Boolean
        log(CFnc02, "PreUpdProc", "更新前処理 Start")

        Try
            ' DictionaryEntry is a structure, so ReturnValue gets a copy. The Key must be set
            ' before the assignment to be included.
            ReturnDt.Key = LastOutHsp
            ReturnValue = ReturnDt

            '戻り値書き込み
            Return ReturnDt.Value IsNot Nothing
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 更新前メッセージ出力
    ''' </summary>
    ''' <returns>メッセージボタン押下結果</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdConfirm() As MsgBoxResult

        '戻り値書込み
        Return MsgBoxResult.Yes

    End Function

    ''' <summary>
    ''' 画面終了処理
    ''' </summary>
    ''' <param name="bCancel">処理結果</param>
    ''' <remarks></remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        ' When closing was cancelled the form stays open, so its tables and helpers must survive.
        If bCancel = True Then
            Exit Sub
        End If

        Try

            'データソースから解放
            dgv009MEN030F040.DataSource = Nothing

            dgv016MEN030F040.DataSource = Nothing

            dgv018MEN030F040.DataSource = Nothing

            'メンバを解放
            If Not DataMTI_HSP Is Nothing Then
                DataMTI_HSP.Dispose()
            End If
            If Not DataMTI_CH Is Nothing Then
                DataMTI_CH.Dispose()
            End If
            If Not DataMTI_DISEASE Is Nothing Then
                DataMTI_DISEASE.Dispose()
            End If

            ' Base cleanup runs only after this form's own resources have been released.
            MyBase.ClosedProc(bCancel)

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            ' The Finally block clears the references even when disposal or base cleanup fails, so
            ' a later call finds Nothing and skips disposal.
            DataMTI_HSP = Nothing
            DataMTI_CH = Nothing
            DataMTI_DISEASE = Nothing
            cliGridStyle = Nothing

            cliCom = Nothing
            cliMENCOMMON = Nothing

        End Try

    End Sub

End Class
