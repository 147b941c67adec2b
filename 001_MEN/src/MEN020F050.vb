' Keeps an in-memory, key-sorted set of medical cost detail records for one patient, shows the
' ones inside a date range in a grid, and lets the user add, edit, delete or print them before
' handing the whole set back. The constructor loads the passed list into a SortedList through the
' MedCostDetails property, and repaint rebuilds the grid from that list after every change. Adding
' and editing open MEN020F060 through nextForm. A changed record joins the collection only when
' rcvData receives it with eUpdate, which also sets updFlg and the key work fields that repaint
' uses to reselect the row. PreUpdConfirm answers Yes once updFlg is set, and UpdProc returns the
' collection as ReturnValue.
Option Explicit On

Imports XCM
Imports XSP
Imports XMS

''' <summary>
''' 医療費明細一覧クラス
''' </summary>
Partial Public Class MEN020F050
    Inherits MEN000F030

#Region " 定数宣言 "
    ''' <summary>
    ''' 「参照ボタン(F4)」表示文字
    ''' </summary>
    Private Const CST_F4_BUTTONFACE_REFERENCE As String = "参照" & vbCrLf & "(F4)"

    ''' <summary>
    ''' 列添資番号（医療費明細情報一覧）
    ''' </summary>
    Private Const COL_MED_COST_DATE As String = "c01008MEN020F050"
    ''' <summary>
    ''' Grid column names used to read a row's date and serial back out of the grid in
    ''' dspMedCostDetails and FuncDeleteProc, and when repaint reselects a row.
    ''' </summary>
    Private Const COL_SERIAL_NO As String = "c02008MEN020F050"

    ''' <summary>
    ''' 医療費明細情報 画面IDセット
    ''' </summary>
    Private Const CST_SHOW_MEN020F060_ID As String = "MEN020F060"
#End Region

#Region " 変数宣言 "
    ''' <summary>
    ''' 医療費明細情報コレクション
    ''' </summary>
    Private pMedCostDetails As SortedList
    ''' <summary>
    ''' 日付のFROM（"YYYY/MM/DD"形式）
    ''' </summary>
    Private pDateSt As String
    ''' <summary>
    ''' 日付のTO（"YYYY/MM/DD"形式）
    ''' </summary>
    Private pDateEd As String
    ''' <summary>
    ''' 医療費明細情報登録画面起動モード
    ''' </summary>
    Private pMedCostScrMode As clsMENCOMMON.Enum_MedCostScrMode
    ''' <summary>
    ''' 編集に入った明細の日付キーワーク
    ''' </summary>
    Private pDateWk As Date
    ''' <summary>
    ''' 編集に入った明細の連番キーワーク
    ''' </summary>
    Private pSerialNoWk As Integer
    ''' <summary>
    ''' 一覧更新フラグ
    ''' </summary>
    Private updFlg As Boolean = False
    ''' <summary>
    ''' 医療費明細登録フォームインスタンス
    ''' </summary>
    Private frmMEN020F060 As MEN020F060 = Nothing

#End Region

#Region " コンストラクタ "
    ''' <summary>
    ''' コンストラクタ（健診立案から呼ばれる場合）
    ''' </summary>
    ''' <param name="execMode">処理モード</param>
    ''' <param name="argPatientNo">患者番号</param>
    ''' <param name="historyNo">病歴番号</param>
    ''' <param name="dateSt">FROM日付</param>
    ''' <param name="dateEd">TO日付</param>
    ''' <param name="argMedCostDetails">医療費明細情報一覧データテーブル</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal execMode As Enum_ExeMode _
                   , ByVal argPatientNo As String _
                   , ByVal historyNo As Integer _
                   , ByVal dateSt As String _
                   , ByVal dateEd As String _
                   , ByVal argMedCostDetails As ArrayList)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ExeMode = execMode                  ' 処理モード
        ' This overload fixes ChNo at 0 and selects eHspDetailMode, which makes dspMedCostDetails
        ' and FuncAddProc use the MEN020F060 constructor without a clinic number.
        HistoryMode = Enum_HistMode.eHSP    ' 病歴口座別
        PatientNo = argPatientNo            ' 患者ナンバー
        HspHistoryNo = historyNo            ' 検診歴番号
        ChNo = 0                            ' クリニック口座番号
        pDateSt = dateSt                    ' 日付のFROM
        pDateEd = dateEd                    ' 日付のTO
        ' Assigning through the property copies each record into a new SortedList keyed by
        ' patient, date and serial. Records with an empty patient number, a Date.MinValue date or
        ' a serial below 1 are dropped silently.
        MedCostDetails = argMedCostDetails  ' 医療費明細情報セット
        pMedCostScrMode = clsMENCOMMON.Enum_MedCostScrMode.eHspDetailMode ' 医療費明細情報画面モード
    End Sub

    ''' <summary>
    ''' コンストラクタ（保険立案から呼ばれる場合）
    ''' </summary>
    ''' <param name="execMode">処理モード</param>
    ''' <param name="argPatientNo">患者番号</param>
    ''' <param name="historyNo">検診歴番号</param>
    ''' <param name="argChNo">クリニック口座番号</param>
    ''' <param name="dateSt">FROM日付</param>
    ''' <param name="dateEd">TO日付</param>
    ''' <param name="argMedCostDetails">医療費明細情報一覧データテーブル</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal execMode As Enum_ExeMode _
                   , ByVal argPatientNo As String _
                   , ByVal historyNo As Integer _
                   , ByVal argChNo As Integer _
                   , ByVal dateSt As String _
                   , ByVal dateEd As String _
                   , ByVal argMedCostDetails As ArrayList)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ExeMode = execMode                          ' 処理モード
        ' This overload differs only in keeping argChNo and selecting eChDetailMode, so child
        ' forms are opened with the clinic number as an extra argument.
        HistoryMode = Enum_HistMode.eCH             ' クリニック口座別
        PatientNo = argPatientNo                    ' 患者ナンバー
        HspHistoryNo = historyNo                    ' 検診歴番号
        ChNo = argChNo                              ' クリニック口座番号
        pDateSt = dateSt                            ' 日付のFROM
        pDateEd = dateEd                            ' 日付のTO
        MedCostDetails = argMedCostDetails          ' 医療費明細情報セット
        pMedCostScrMode = clsMENCOMMON.Enum_MedCostScrMode.eChDetailMode ' 医療費明細情報画面モード
    End Sub
#End Region

#Region " プロパティ定義 "
    ''' <summary>
    ''' 医療費明細情報テーブルからデータテーブルを返すプロパティ
    ''' </summary>
    ''' <value></value>
    ''' <remarks>設定はコレクションでもデータテーブルでも良い</remarks>
    Private Property MedCostDetails() As ArrayList
        Get
            ' Returns Nothing rather than an empty list when there are no records, so every caller
            ' tests for Nothing before iterating or counting.
            If pMedCostDetails Is Nothing OrElse pMedCostDetails.Count = 0 Then
                Return Nothing
            Else
                ' Returns a fresh list of the values in the SortedList's key order, so callers can
                ' iterate it while the collection itself is changed.
                Return New ArrayList(pMedCostDetails.Values)
            End If
        End Get
        Set(ByVal value As ArrayList)
            If value Is Nothing Then
                pMedCostDetails = Nothing
            Else
                ' Always starts a new SortedList, so any records held before are discarded rather
                ' than merged.
                pMedCostDetails = New SortedList
                Dim r As datMTI_MED_COST_DETAILS_PLUS_OneRec
                For Each r In value
                    ' Goes through the indexed setter so validation and duplicate handling are
                    ' shared; a later record with the same key replaces an earlier one.
                    Me.MedCostDetails(r.PATIENT_NO, r.MED_COST_DATE, r.SERIAL_NO) = r
                Next
            End If
        End Set
    End Property

    ''' <summary>
    ''' コレクションへの明細行の追加・変更・削除
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pMedCostDate">日付</param>
    ''' <param name="pSerialNo">連番</param>
    ''' <value>明細行</value>
    ''' <remarks></remarks>
    Private Property MedCostDetails(ByVal pPatientNo As String, ByVal pMedCostDate As Date, ByVal pSerialNo As Integer) As datMTI_MED_COST_DETAILS_PLUS_OneRec
        Get
            Dim key As datMTI_MED_COST_DETAILS_KeyRec = Nothing
            Try
                ' Select Case False runs the first case whose expression is False, and that case
                ' has an empty body. The Case Else block therefore runs only when all three checks
                ' pass: a non-empty patient number, a date that is not Date.MinValue, and a serial
                ' greater than 0.
                Select Case False
                    Case Not String.IsNullOrEmpty(pPatientNo)
                    Case Not pMedCostDate.Equals(Date.MinValue)
                    Case pSerialNo > 0
                    Case Else
                        key = New datMTI_MED_COST_DETAILS_KeyRec
                        With key
                            ' Unlike the setter, the lookup key uses pPatientNo, so callers pass
                            ' the form's PatientNo to find records the setter stored.
                            .PATIENT_NO = pPatientNo
                            .MED_COST_DATE = pMedCostDate
                            .SERIAL_NO = pSerialNo

                            ' A lookup with a freshly built key finds an entry only because the
                            ' SortedList compares keys through the key type's comparison, not by
                            ' reference.
                            If Me.pMedCostDetails Is Nothing OrElse Me.pMedCostDetails.ContainsKey(key) = False Then
                                Return Nothing
                            Else
                                Return Me.pMedCostDetails(key)
                            End If
                        End With
                End Select
                ' Reached when any key check fails. For example, a grid with no selected row
                ' leaves the date at Date.MinValue and the serial at 0.
                Return Nothing
            Catch ex As Exception
                Throw
            Finally
                key = Nothing
            End Try
        End Get
        Set(ByVal value As datMTI_MED_COST_DETAILS_PLUS_OneRec)
            Dim key As datMTI_MED_COST_DETAILS_KeyRec = Nothing
            Try
                Select Case False
                    Case Not String.IsNullOrEmpty(pPatientNo)
                    Case Not pMedCostDate.Equals(Date.MinValue)
                    Case pSerialNo > 0
                    Case Else
                        key = New datMTI_MED_COST_DETAILS_KeyRec
                        With key
                            ' The stored key always takes the form's PatientNo; pPatientNo is only
                            ' checked for being non-empty.
                            .PATIENT_NO = Me.PatientNo
                            .MED_COST_DATE = pMedCostDate
                            .SERIAL_NO = pSerialNo

                            ' Assigning Nothing removes the entry, which is how FuncDeleteProc
                            ' deletes; removing a key that is not present does nothing.
                            If value Is Nothing Then
                                If Me.pMedCostDetails IsNot Nothing AndAlso Me.pMedCostDetails.ContainsKey(key) Then
                                    Me.pMedCostDetails.Remove(key)
                                End If
                            Else
                                ' The collection is created on the first add, because it is
                                ' Nothing when the constructor received Nothing.
                                If Me.pMedCostDetails Is Nothing Then Me.pMedCostDetails = New SortedList
                                If Me.pMedCostDetails.ContainsKey(key) = True Then
                                    Me.pMedCostDetails(key) = value
                                Else
                                    Me.pMedCostDetails.Add(key, value)
                                End If
                            End If
                        End With
                End Select
            Catch ex As Exception
                Throw
            Finally
                key = Nothing
            End Try
        End Set
    End Property

    ''' <summary>
    ''' 医療費明細情報の最大連番の取得
    ''' </summary>
    ''' <param name="pPatientNo">個人番号</param>
    ''' <param name="pMedCostDate">日付</param>
    ''' <value>最大連番</value>
    ''' <returns>最大連番</returns>
    ''' <remarks></remarks>
    Private ReadOnly Property MaxSerialNo(ByVal pPatientNo As String, ByVal pMedCostDate As Date) As Integer
        Get
            Dim iRtn As Integer = 0
            Dim key As datMTI_MED_COST_DETAILS_KeyRec = Nothing
            Try
                Select Case False
                    Case Not String.IsNullOrEmpty(pPatientNo)
                    Case Not pMedCostDate.Equals(Date.MinValue)
                    Case Not Me.pMedCostDetails Is Nothing
                    Case Else
                        key = New datMTI_MED_COST_DETAILS_KeyRec
                        With key
                            .PATIENT_NO = pPatientNo
                            .MED_COST_DATE = pMedCostDate
                            .SERIAL_NO = 0
                            ' The loop probes serials 1, 2, 3 and so on for this date, stops at
                            ' the first one missing and returns the serial before it. With serials
                            ' 1, 2 and 4 present it returns 2, so FuncAddProc assigns 3. With only
                            ' 2 and 3 present it returns 0, and the new record gets 1.
                            Do
                                iRtn = .SERIAL_NO
                                .SERIAL_NO = iRtn + 1
                            Loop While Me.pMedCostDetails.ContainsKey(key)
                            Return iRtn
                        End With
                End Select
                ' Also the result when the collection is Nothing, so the first record for any date
                ' gets serial 1.
                Return 0
            Catch ex As Exception
                Throw
            Finally
                key = Nothing
            End Try
        End Get
    End Property
#End Region

#Region " EventHandlers "
    ''' <summary>
    ''' フォームクロージングイベント 
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN020F050_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(clsSysMst.logLevel.USER_ACTION, "MEN020F050_FormClosing", "画面終了時イベント Start")

        Try
            ' Exit Sub inside Try still runs the Finally block, so ClosedProc is always called
            ' with the current Cancel state and returns early by itself when the close is
            ' cancelled.
            If Me.LoadError = True OrElse e.Cancel = True Then
                ' ロード異常、キャンセルは何もしない
                Exit Sub
            End If

        Catch exp As Exception
            ' 例外が発生した時の処理
            e.Cancel = True
            ' Cancel is set before the error is reported, so the form stays open after a failure
            ' while closing.
            ErrorProc(exp, True)
        Finally
            ClosedProc(e.Cancel)
        End Try
    End Sub

    ''' <summary>
    ''' 医療費明細情報一覧ロードイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN020F050_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim gridStyle As clsGridStyle

        ' ロード時の処理
        If Me.DesignMode = True OrElse Me.LoadError = True Then
            Exit Sub ' ここで終了
        End If

        log(clsSysMst.logLevel.USER_ACTION, "MEN020F050_Load", "画面ロード時イベント Start")

        Try
            ' 画面起動区分による制御------------------------------------------------------------
            If Me.ExeMode = Enum_ExeMode.eReference Then
                ' Reference mode hides the date entry panel and the new button, so no record can
                ' be added from this screen, and the F4 button gets the reference caption.
                Me.pnl001MEN020F050.Visible = False     ' 検索条件（日付）
                Me.btn013MEN000F010.Visible = False     ' 新規ボタン
                Me.btn012MEN000F010.Text = CST_F4_BUTTONFACE_REFERENCE   ' 参照ボタン（Ｆ４）
            End If
            ' ----------------------------------------------------------------------------------

            ' グリッドのスタイル設定
            gridStyle = New clsGridStyle
            gridStyle.setGridHeight(Me.dgv008MEN020F050)

            '列の自動生成をしない
            Me.dgv008MEN020F050.AutoGenerateColumns = False

            'キービルド用変数クリア
            Me.pDateWk = Nothing
            ' Together with pDateWk left at Date.MinValue, a serial of 0 tells repaint to select
            ' the first row instead of searching for a key.
            Me.pSerialNoWk = 0

        Catch exp As Exception
            ' 例外が発生した時の処理
            Me.ErrorProc(exp, True)
            Me.EndProc4Load()
        Finally
            gridStyle = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 医療費明細情報一覧初回表示イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN020F050_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' ロード時の処理
        If Me.DesignMode = True OrElse Me.LoadError = True Then
            Exit Sub ' ここで終了
        End If

        log(clsSysMst.logLevel.USER_ACTION, "MEN020F050_Shown", "画面初回起動時イベント Start")

        Dim ctls As ArrayList = Nothing

        Try
            ctls = New ArrayList
            ' The two radio buttons are registered so LoadLastValue can restore their previous
            ' state; rdo006's Checked value is later passed to the report in Func1Proc.
            ctls.Add(Me.rdo006MEN020F050.Name)
            ctls.Add(Me.rdo007MEN020F050.Name)

            ' 最終歴履を再現する必要のあるコントロールを設定する
            If ctls.Count > 0 Then Me.LastValueCtls = ctls.ToArray(GetType(String))

            ' The registered controls get their previous values back before the first repaint.
            Me.LoadLastValue(Me.LastValueCtls, Nothing)

            Me.rdo006MEN020F050.TabStop = False
            Me.rdo007MEN020F050.TabStop = False

            ' The grid is first filled here, after Load has set the grid style and turned off
            ' column auto-generation.
            Me.repaint()

        Catch exp As Exception
            ' 例外が発生した時の処理
            Me.ErrorProc(exp, True)
            Me.EndProc4Shown()
        Finally
            ctls = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 「医療費明細情報一覧」ダブルクリック時イベント
    ''' </summary>
    ''' <param name="sender">イベント発生オブジェクト</param>
    ''' <param name="e">イベント発生引数（発生行インデックス）</param>
    ''' <remarks></remarks>
    Private Sub dgv008MEN020F050_CellDoubleClick(ByVal sender As System.Object _
                                                 , ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
                                    Handles dgv008MEN020F050.CellDoubleClick

        Me.log(clsSysMst.logLevel.USER_ACTION, "dgv008MEN020F050_CellDoubleClick", "「医療費明細情報一覧」ダブルクリック時イベント Start")
        Try
            'ダブルクリック位置取得
            If e.RowIndex < 0 Then
                ' A RowIndex of -1 means the column header was double-clicked, and no record
                ' stands behind it.
                Exit Sub
            End If

            Me.dspMedCostDetails()
        Catch exp As Exception
            Me.ErrorProc(exp, True)
        End Try
    End Sub
#End Region

#Region " 内部処理宣言 "
    ''' <summary>
    ''' 医療費明細情報登録画面起動処理
    ''' </summary>
    ''' <returns>True:成功 False:失敗/戻り</returns>
    ''' <remarks></remarks>
    Private Function dspMedCostDetails() As Boolean
        Me.log(clsSysMst.logLevel.OPERATION, "dspMedCostDetails", "医療費明細登録画面表示処理 Start")
        Dim medCostDte As Date = Nothing
        Dim serial As Integer = 0
        Dim out As datMTI_MED_COST_DETAILS_PLUS_OneRec = Nothing

        Try
            out = New datMTI_MED_COST_DETAILS_PLUS_OneRec
            With Me.dgv008MEN020F050
                If .SelectedRows Is Nothing Then
                    Return False
                End If
                Dim d As DataGridViewRow
                ' Only the first selected row is used, and Exit For stops after its date and
                ' serial cells are read. When no row is selected the defaults stay at
                ' Date.MinValue and 0.
                For Each d In .SelectedRows
                    medCostDte = d.Cells(COL_MED_COST_DATE).Value
                    serial = d.Cells(COL_SERIAL_NO).Value
                    Exit For
                Next
            End With
            '入力モードで起動されている場合は修正になる
            out = Me.MedCostDetails(Me.PatientNo, medCostDte, serial)
            ' Nothing here means no row was selected or the row's key is no longer in the
            ' collection.
            If out Is Nothing Then
                Return False
            End If
            '子画面インスタンスセット
            Me.frmMEN020F060 = Nothing
            ' The child form constructor is chosen by the mode that the constructor overload
            ' fixed. The record is passed in, and any change comes back later through rcvData, not
            ' through this function's return value.
            Select Case pMedCostScrMode
                Case clsMENCOMMON.Enum_MedCostScrMode.eHspDetailMode
                    Me.frmMEN020F060 = New MEN020F060(Me.ExeMode, Me.PatientNo, Me.HspHistoryNo, out)
                    Me.nextForm(Me.frmMEN020F060)
                Case clsMENCOMMON.Enum_MedCostScrMode.eChDetailMode
                    Me.frmMEN020F060 = New MEN020F060(Me.ExeMode, Me.PatientNo, Me.HspHistoryNo, Me.ChNo, out)
                    Me.nextForm(Me.frmMEN020F060)
                Case Else
                    Return False
            End Select
            Return True

        Catch ex As Exception
            Throw
        Finally
            out = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 医療費明細情報一覧再表示処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub repaint()
        Me.log(clsSysMst.logLevel.OPERATION, "repaint", "画面再描画 Start")
        Dim row As DataRow = Nothing
        Dim out As DataTable = Nothing
        Try
            Dim dateSt As Date
            Dim dateEd As Date

            '表示用データテーブル生成
            out = New DataTable
            ' The table is rebuilt on every call and replaces the previous DataSource, so the grid
            ' always shows the current collection.
            out.Columns.Add("MED_COST_DATE", GetType(Date))
            out.Columns.Add("SERIAL_NO", GetType(Integer))
            out.Columns.Add("DEPT_NM", GetType(String))
            out.Columns.Add("DATA_CAPTURE_DT", GetType(Date))
            out.Columns.Add("LASTUPD_DT", GetType(Date))

            '検索データRow追加
            If Me.MedCostDetails IsNot Nothing Then
                Dim medCostDetail As datMTI_MED_COST_DETAILS_PLUS_OneRec
                For Each medCostDetail In Me.MedCostDetails
                    With medCostDetail
                        'FROM日付 <= 日付 <= TO日付
                        Select Case True
                            Case Not System.DateTime.TryParse(Me.pDateSt, dateSt)
                            Case dateSt > .MED_COST_DATE
                                Continue For
                            Case System.DateTime.TryParse(Me.pDateEd, dateEd) AndAlso .MED_COST_DATE > dateEd
                                Continue For
                        End Select

                        row = out.NewRow

                        row("MED_COST_DATE") = .MED_COST_DATE
                        row("SERIAL_NO") = .SERIAL_NO
                        row("DEPT_NM") = .DEPT_NM
                        row("DATA_CAPTURE_DT") = .DATA_CAPTURE_DT
                        row("LASTUPD_DT") = .LASTUPD_DT

                        out.Rows.Add(row)
                    End With
                Next
            End If

            'データ表示
            Me.dgv008MEN020F050.DataSource = out

            'スクロール＆セレクト
            With Me.dgv008MEN020F050
                If .RowCount > 0 Then
                    '先頭行を選択
                    .Rows(0).Selected = True
                    .Rows(0).Cells(0).Selected = True
                    ' A row is searched for only when both key work fields are set. rcvData sets
                    ' them and nothing clears them, so later repaints after a delete or a print
                    ' reselect that record if it is still listed, and otherwise keep the first row
                    ' selected.
                    Select Case True
                        Case Me.pDateWk.Equals(Date.MinValue)
                            'キー情報指定がない場合は先頭行
                        Case Me.pSerialNoWk = 0
                        Case Else
                            For i As Integer = 0 To .RowCount - 1
                                'キー情報指定がある場合はそのレコードを選択してスクロール
                                If .Rows(i).Cells(COL_MED_COST_DATE).Value = Me.pDateWk _
                                    AndAlso .Rows(i).Cells(COL_SERIAL_NO).Value = Me.pSerialNoWk Then
                                    .Rows(i).Selected = True
                                    .Rows(i).Cells(0).Selected = True
                                    ' Scrolls so the matched record becomes the first visible row.
                                    .FirstDisplayedScrollingRowIndex = i
                                    .Refresh()
                                    Exit For
                                End If
                            Next
                    End Select
                    .Focus()
                Else
                    ' With an empty list, focus goes to the date entry box so a new date can be
                    ' typed.
                    Me.dte003MEN020F050.Focus()
                End If
            End With
            ' The date entry box is emptied after every redraw, including after an add returns
            ' through rcvData.
            Me.dte003MEN020F050.DateValue = Nothing
        Catch ex As Exception
            Throw
        Finally
            out = Nothing
            row = Nothing
        End Try
    End Sub

#End Region

#Region " オーバーロード・実装 "
    ''' <summary>
    ''' 更新前確認メッセージ
    ''' </summary>
    ''' <returns>更新の場合はVbYes 更新以外は VbNo</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdConfirm() As MsgBoxResult
        log(clsSysMst.logLevel.OPERATION, "PreUpdConfirm", "更新前確認メッセージ Start")
        Try
            ' updFlg is set by FuncDeleteProc and by rcvData on an accepted child result, and this
            ' form never resets it.
            If Me.updFlg = True Then
                Return MsgBoxResult.Yes
            Else
                Return MsgBoxResult.No
            End If
        Catch exp As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <returns>処理がうまく行った場合Trueを返す</returns>
    ''' <remarks></remarks>
    Public Overrides Function UpdProc() As Boolean
        log(clsSysMst.logLevel.OPERATION, "UpdProc", "更新処理 Start")
        Try
            ' Hands back a new list of all records in key order, including those outside the
            ' displayed date range. The value is Nothing when every record has been deleted.
            Me.ReturnValue = Me.MedCostDetails  'コレクション
            Me.FormReturn = Enum_FormReturn.eUpdate
            Return True
        Catch exp As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Ｆ１１−１追加ボタンクリック処理
    ''' </summary>
    ''' <returns>処理結果(True:正常、False:異常)</returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncAddProc() As Boolean
        Me.log(clsSysMst.logLevel.OPERATION, "FuncAddProc", "追加処理 Start")
        Dim out As datMTI_MED_COST_DETAILS_PLUS_OneRec
        Dim medCostDate As Date
        Dim dateSt As Date
        Dim dateEd As Date

        Try
            '入力項目チェック（ＥＮＴＥＲキー入力された場合）
            With Me.dte003MEN020F050
                ' The date box's DisplayText is parsed, so a blank or malformed entry fails here
                ' with message E0020.
                If DateTime.TryParse(.DisplayText, medCostDate) = False Then
                    Me.showMsg("E0020", "日付を入力", Nothing)

                    '入力日付へフォーカス移動
                    If Me.dte003MEN020F050.ContainsFocus Then
                        ' When the date box already holds focus, focus moves to the grid first, so
                        ' the following Focus call is a real change of focus back to the date box.
                        Me.dgv008MEN020F050.Focus()
                    End If
                    Me.dte003MEN020F050.Focus()

                    Return False
                End If
                '入力日付チェック有効期間外はエラー
                If DateTime.TryParse(Me.pDateSt, dateSt) = False OrElse dateSt > medCostDate Then
                    ' Unlike repaint, an unparseable start date rejects every new date here, just
                    ' as a date before the start does; both cases show message E0022.
                    Me.showMsg("E0022", "有効", Nothing)

                    '入力日付へフォーカス移動
                    If Me.dte003MEN020F050.ContainsFocus Then
                        Me.dgv008MEN020F050.Focus()
                    End If
                    Me.dte003MEN020F050.Focus()

                    Return False
                End If
                ' The end bound is enforced only when pDateEd parses, matching the filter in
                ' repaint.
                If DateTime.TryParse(Me.pDateEd, dateEd) = True _
                            AndAlso medCostDate > dateEd Then
                    Me.showMsg("E0022", "有効", Nothing)

                    '入力日付へフォーカス移動
                    If Me.dte003MEN020F050.ContainsFocus Then
                        Me.dgv008MEN020F050.Focus()
                    End If
                    Me.dte003MEN020F050.Focus()

                    Return False
                End If
            End With

            '新規データセット
            out = New datMTI_MED_COST_DETAILS_PLUS_OneRec
            With out
                .PATIENT_NO = Me.PatientNo
                .MED_COST_DATE = medCostDate
                ' The new serial is the first gap in the serials for this date, as traced in
                ' MaxSerialNo. The record is not stored yet; it joins the collection only if the
                ' child form returns it to rcvData with eUpdate.
                .SERIAL_NO = Me.MaxSerialNo(.PATIENT_NO, .MED_COST_DATE) + 1
            End With

            '子画面インスタンスセット
            Me.frmMEN020F060 = Nothing
            Select Case Me.pMedCostScrMode
                Case clsMENCOMMON.Enum_MedCostScrMode.eHspDetailMode
                    Me.frmMEN020F060 = New MEN020F060(Me.ExeMode, Me.PatientNo, Me.HspHistoryNo, out)
                    Me.nextForm(Me.frmMEN020F060)
                Case clsMENCOMMON.Enum_MedCostScrMode.eChDetailMode
                    Me.frmMEN020F060 = New MEN020F060(Me.ExeMode, Me.PatientNo, Me.HspHistoryNo, Me.ChNo, out)
                    Me.nextForm(Me.frmMEN020F060)
                Case Else
                    Return False
            End Select
            Return True

        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' ＥＮＴＥＲキー押下処理
    ''' </summary>
    ''' <returns>処理結果(True:正常、False:異常)</returns>
    ''' <remarks>フォーカスのあるコントロール毎の処理実行</remarks>
    Public Overrides Function EnterProc() As Boolean
        Me.log(clsSysMst.logLevel.OPERATION, "EnterProc", "ＥＮＴＥＲキー押下処理 Start")

        Try
            Select Case Me.ActiveControl.Name
                Case Me.dte003MEN020F050.Name
                    ' 追加された場合は特別
                    Return Me.FuncAddProc OrElse True
                Case Me.dgv008MEN020F050.Name
                    ' 修正
                    Return Me.dspMedCostDetails OrElse True
                Case Else
                    ' Any other focused control falls back to the base class handling.
                    Return MyBase.EnterProc
            End Select

        Catch exp As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' 「修正」ボタン（Ｆ４）クリック処理
    ''' </summary>
    ''' <returns>処理がうまく行った場合Trueを返す</returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncModifyProc() As Boolean
        log(clsSysMst.logLevel.OPERATION, "FuncModifyProc", "修正ボタン（Ｆ４）クリック処理 Start")
        Try
            ' Always returns True; a missing selection simply opens nothing.
            Return Me.dspMedCostDetails OrElse True
        Catch exp As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Ｆ5削除ボタンクリック処理
    ''' </summary>
    ''' <returns>処理結果(True:正常、False:異常)</returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncDeleteProc() As Boolean
        log(clsSysMst.logLevel.OPERATION, "FuncDeleteProc", "削除ボタン（Ｆ５）クリック処理 Start")
        Dim medCostDetailsRows As ArrayList = Nothing
        Dim medCostDetailKey As datMTI_MED_COST_DETAILS_KeyRec = Nothing
        Dim medCostDte As Date = Nothing
        Dim serial As Integer = 0

        Try
            With Me.dgv008MEN020F050
                If .SelectedRows Is Nothing Then
                    Return False
                End If
                Dim d As DataGridViewRow
                ' Only the first selected row is deleted. With no selection the key stays at
                ' Date.MinValue and 0, the setter's checks fail and nothing is removed, yet updFlg
                ' is still set and the grid is redrawn.
                For Each d In .SelectedRows
                    medCostDte = d.Cells(COL_MED_COST_DATE).Value
                    serial = d.Cells(COL_SERIAL_NO).Value
                    Exit For
                Next

                Me.MedCostDetails(Me.PatientNo, medCostDte, serial) = Nothing

                Me.updFlg = True

                Me.repaint()
            End With
            Return True
        Catch exp As Exception
            Throw
        Finally
            medCostDetailsRows = Nothing
            medCostDetailKey = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Ｆ９帳票出力ボタンクリック処理
    ''' </summary>
    ''' <returns>処理結果(True:正常、False:異常)</returns>
    ''' <remarks></remarks>
    Public Overrides Function Func1Proc() As Boolean
        Me.log(clsSysMst.logLevel.OPERATION, "Func1Proc", "印刷ボタンクリック処理 Start")
        '帳票印刷一覧
        Try
            '帳票出力前チェック
            If Me.MedCostDetails Is Nothing OrElse Me.MedCostDetails.Count <= 0 Then
                ' Each read of MedCostDetails builds a new list; when it is Nothing or empty there
                ' is nothing to print and False is returned.
                Return False
            End If
            '帳票印刷処理
            Using prnReport As New MEN020R010(Me)
                ' The report receives the whole collection, not only the rows inside the date
                ' range, together with rdo006's Checked state. Using disposes the report object
                ' when printing ends.
                prnReport.Prn_MedCostDetails(Me.MedCostDetails _
                                              , Me.rdo006MEN020F050.Checked _
                                              , True _
                                              )
            End Using

            '画面の再表示
            Me.repaint()
            Return True

        Catch exp As Exception
            Throw
        End Try
    End Function
#End Region

#Region " 子画面制御処理 "
    ''' <summary>
    ''' 子画面からのデータ受信処理の制御<br></br>
    ''' 引き継ぎをしないならば、Overridesする必要はない
    ''' </summary>
    ''' <param name="ret">Enum_FormReturn</param>
    ''' <param name="de">戻り値（DictionaryEntryであること｜キーが文字列、値が任意）</param>
    ''' <remarks></remarks>
    Public Overrides Sub rcvData(ByVal ret As Enum_FormReturn, ByVal de As System.Collections.DictionaryEntry)
        Me.log(clsSysMst.logLevel.OPERATION, "rcvData", "子画面データ受信処理 Start")

        Dim medCostDetailsKey As datMTI_MED_COST_DETAILS_KeyRec = Nothing
        Dim medCostDetailsData As datMTI_MED_COST_DETAILS_PLUS_OneRec = Nothing
        Dim id As String

        Try
            ' The entry key identifies which child form sent the data; only the MEN020F060 ID is
            ' handled here.
            id = de.Key.ToString
            ''''''''''''''''''''''''''''''''''''''''''''''''''
            ' 画面ID によって条件分け
            ''''''''''''''''''''''''''''''''''''''''''''''''''
            Select Case id

                Case CST_SHOW_MEN020F060_ID  ' 医療費明細情報登録画面

                    ''''''''''''''''''''''''''''''''''''''''''''''''''''
                    ' FormReturn 値で更新を確認する場合
                    ''''''''''''''''''''''''''''''''''''''''''''''''''''
                    If ret = Enum_FormReturn.eUpdate Then
                        ' ユーザ入力処理
                        If de.Value IsNot Nothing AndAlso TypeOf de.Value Is DictionaryEntry Then
                            ' The value is itself a DictionaryEntry that pairs the record key with
                            ' the record; a key of Nothing leaves the collection unchanged.
                            Dim d As DictionaryEntry = CType(de.Value, DictionaryEntry)
                            medCostDetailsKey = CType(d.Key, datMTI_MED_COST_DETAILS_KeyRec)
                            medCostDetailsData = CType(d.Value, datMTI_MED_COST_DETAILS_PLUS_OneRec)
                            If Not medCostDetailsKey Is Nothing Then

                                '医療費明細情報コレクション更新
                                Me.pDateWk = medCostDetailsKey.MED_COST_DATE
                                Me.pSerialNoWk = medCostDetailsKey.SERIAL_NO
                                ' The key is remembered so repaint reselects and scrolls to this
                                ' record. The setter keys the record with the form's PatientNo,
                                ' and when the returned record is Nothing it removes that entry
                                ' instead.
                                Me.MedCostDetails(Me.PatientNo, Me.pDateWk, Me.pSerialNoWk) = medCostDetailsData

                                '更新フラグセット
                                Me.updFlg = True

                                '画面の再表示
                                Me.repaint()

                            End If
                        End If
                    End If

                ' Results from any other form ID go to the base class; a result from MEN020F060
                ' that is not eUpdate is ignored.
                Case Else
                    ' 子画面全般の処理はこちらに入る
                    MyBase.rcvData(ret, de)

            End Select
        Catch exp As Exception
            Throw
        Finally
            medCostDetailsKey = Nothing
            medCostDetailsData = Nothing
        End Try
    End Sub
#End Region

#Region " フォームの終了 "
    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <param name="bCancel">終了キャンセル状態</param>
    ''' <remarks></remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
        'キャンセルの場合は何もしない
        If bCancel Then
            ' A cancelled close leaves the collection and the child form untouched.
            Return
        End If
        Try
            If Me.pMedCostDetails IsNot Nothing Then
                ' The list is cleared and the child form disposed before the base class closes.
                ' The Finally block drops both references even if this fails, and errors go to
                ' ErrorProc instead of being thrown back to the closing event.
                Me.pMedCostDetails.Clear()
            End If
            If Me.frmMEN020F060 IsNot Nothing Then
                Me.frmMEN020F060.Dispose()
            End If
            MyBase.ClosedProc(bCancel)
        Catch exp As Exception
            ' 例外が発生した時の処理
            Me.ErrorProc(exp, True)
        Finally
            Me.frmMEN020F060 = Nothing
            Me.pMedCostDetails = Nothing
        End Try
    End Sub
#End Region

End Class
