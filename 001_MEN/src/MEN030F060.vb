' Lets the user edit a list of ward stays held in a DataTable. The form copies the caller's table
' and binds it to the multirow grid, whose ward combo is filled from the database, and it hands
' back an edited copy when the update runs. Grid events keep the table consistent as rows change.
' A new row, or a row given a new ward, gets default start and end dates from the previous live
' row and from ChRec. Ticking a main-ward box moves MAIN_WARD_FLG to that row, and WARD_DAYS is
' recomputed whenever the dates change. Every edit path sets flgUpdWard, which the update
' overrides report and then clear.
Option Explicit On
Imports XCM
Imports XCM.clsCom
Imports XCM.clsConst
Imports XCM.clsSysMst
Imports XCM.clsDB
Public Class MEN030F060

#Region "プロパティ"

    ''' <summary>
    ''' Working copy of the caller's ward table. Grid row indexes (e.Index) are used directly as
    ''' positions in its Rows collection, and that collection still holds rows marked Deleted.
    ''' </summary>
    Private dtWard As DataTable

#End Region

#Region "環境変数定数"
    '========================================================================================
    ' 部署展開時、異動日に転科、退院日に退院関係のあるレコードを入れる
    '                           1 : する, 1以外 : しない
    '========================================================================================
    '                                 デフォルト : しない
    '----------------------------------------------------------------------------------------
    Private eEnvChangeDeptStrAndEndRelaShip As Enum_ChangeDeptStrAndEndRelaShip = 0

#End Region

#Region "画面項目定数"
#End Region

#Region "変数"

    Private bShowed As Boolean = False
    ''' <summary>
    ''' Set by each handler that changes the ward table or its dates, and by the DataRow overload of
    ''' calcWardDays when WARD_DAYS changes. PreUpdProc returns it and AfterUpdProc resets it to
    ''' False.
    ''' </summary>
    Private flgUpdWard As Boolean = False

#End Region

    ''' <summary>
    ''' 初期処理
    ''' </summary>
    ''' <param name="pPatientNo"></param>
    ''' <param name="pHspHistoryNo"></param>
    ''' <param name="pChNo"></param>
    ''' <param name="pDtWard"></param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pDtWard As DataTable)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ' PatientNo, HspHistoryNo, ChNoを設定
        MyBase.PatientNo = pPatientNo
        MyBase.HspHistoryNo = pHspHistoryNo
        MyBase.ChNo = pChNo
        ' Copy takes both structure and rows, so edits on this form leave the caller's table
        ' untouched until UpdProc hands back a new copy.
        dtWard = pDtWard.Copy

    End Sub

    ''' <summary>
    ''' 画面クローズ時
    ''' </summary>
    ''' <param name="sender">コントロール情報</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks></remarks>
    Private Sub MEN030F060_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        log(clsSysMst.logLevel.INFO, "MEN030F060_FormClosing", "画面終了時 Start")
        Try
            'エラー時
            If Me.LoadError = True OrElse e.Cancel Then
                Exit Sub
            End If

        Catch ex As Exception
            ' An unexpected error cancels the close, so ClosedProc sees True and keeps dtWard for
            ' the form that stays open.
            e.Cancel = True
            ErrorProc(ex, True)

        Finally
            ClosedProc(e.Cancel)

        End Try
    End Sub

    ''' <summary>
    ''' 初回表示のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN030F060_Load(sender As Object, e As EventArgs) Handles Me.Load

        '処理フローNo04（エラーチェック）
        If Me.DesignMode OrElse Me.LoadError Then
        Else
            log(clsSysMst.logLevel.INFO, "MEN030F060_Load", "画面ロード時 Start")

            Dim objXspCom As XSP.clsComboCom
            Dim intTmp As Integer = 0
            Try
                objXspCom = New XSP.clsComboCom()

                ' 環境マスタより各種設定値を取得
                '部署展開時、異動日に転科、退院日に退院関係のあるレコードを入れる
                If Integer.TryParse(ctlEnvData.getEnv(datEnv.Enum_ENV.ChangeDeptStrAndEndRelaShip), intTmp) = False Then intTmp = 0
                ' A missing or non-numeric setting becomes 0, the same value the field starts
                ' with, so the start-date rule then reuses the previous row's end date.
                eEnvChangeDeptStrAndEndRelaShip = CType(intTmp, Enum_ChangeDeptStrAndEndRelaShip)

                mlr001MEN030F060.HeaderVisible("btn006MEN030C012") = False

                ' The connection is needed only to fill the ward combo's choices. Using closes it
                ' before the table is bound.
                Using objDB As New clsDB(ctlConfigData, False)
                    With mlr001MEN030F060.DetailProperty("cmb003MEN030C013")
                        .DataSource = objXspCom.getCombo(objDB, XSP.clsComboCom.Enum_ComboType.Ward)
                    End With
                End Using
                ' AcceptChanges marks the loaded rows Unchanged. A later Delete therefore keeps
                ' them in the table as Deleted rows, which the caller still sees in the returned
                ' copy, while a row added on this form and then deleted is removed outright.
                dtWard.AcceptChanges()

                mlr001MEN030F060.DataSource = dtWard

            Catch ex As Exception
                ErrorProc(ex, True)
                EndProc4Load()

            Finally
                objXspCom = Nothing

            End Try
        End If

    End Sub

    ''' <summary>
    ''' 初回完全表示直後の転送時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN030F060_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        '処理フローNo04（エラーチェック）
        If Me.DesignMode OrElse Me.LoadError Then
            Exit Sub
        End If
        log(clsSysMst.logLevel.INFO, "MEN030F060_Shown", "画面初回起動時 Start")
        Try
            bShowed = True

        Catch ex As Exception
            ErrorProc(ex, True)
            EndProc4Shown()

        End Try
    End Sub

    ''' <summary>
    ''' 病棟情報マルチロウコントロールチェック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mlr001MEN030F060_Control_CheckedChanged(ByVal sender As Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) _
                                                        Handles mlr001MEN030F060.Control_CheckedChanged

        log(clsSysMst.logLevel.DEBUG, System.Reflection.MethodBase.GetCurrentMethod().Name, "病棟情報マルチロウコントロールチェック時 Start")
        Dim objMENCOMMON As clsMENCOMMON = Nothing
        Try
            Select Case CType(sender, Control).Name
                Case "chk002MEN030C013" '主病棟フラグ
                    ' Only a tick acts here. Clearing the box changes no other row.
                    If DirectCast(sender, BT_CheckBox).Checked Then
                        ' 新しい主病棟フラグ設定時
                        objMENCOMMON = New clsMENCOMMON()
                        ' i counts every row of dtWard, Deleted ones included, so it is compared
                        ' with e.Index as a position in the table.
                        For i As Integer = 0 To dtWard.Rows.Count - 1
                            Dim row As DataRow = dtWard.Rows(i)
                            If row.RowState = DataRowState.Deleted Then Continue For
                            'クリックされた場合はチェックしてそれ以外はチェックしない
                            flgUpdWard = objMENCOMMON.setDtTableField_Checked(row("MAIN_WARD_FLG"), i = e.Index) Or flgUpdWard
                        Next
                        ' Requery redraws the grid from dtWard so the other rows' checkboxes show
                        ' their new flag values.
                        mlr001MEN030F060.Requery()
                    End If
                Case Else

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            objMENCOMMON = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' 病棟情報マルチロウコントロールクリック時
    ''' </summary>
    ''' <param name="sender">コントロール情報</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks></remarks>
    Private Sub mlr001MEN030F060_Control_Click(ByVal sender As System.Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) _
                                               Handles mlr001MEN030F060.Control_Click

        log(clsSysMst.logLevel.INFO, "mlr001MEN030F060_Control_Click", "病棟情報マルチロウコントロールクリック時 Start")

        'クリック対象コントロール
        Try
            Select Case CType(sender, Control).Name
                Case "chk002MEN030C013"
                    ' A click on the main-ward box moves focus to the ward combo of the same
                    ' detail row.
                    mlr001MEN030F060.Rows(e.DetailIndex).Control("cmb003MEN030C013").Focus()
                Case "btn009MEN030C013" ' 行クリア
                    ' A negative index means no bound row lies behind the button, so nothing is
                    ' deleted.
                    If e.Index < 0 Then Exit Sub
                    ' Q0005 asks for confirmation with "削除" as its argument. Button2 makes No the
                    ' default, so pressing Enter does not delete.
                    If confMsg("Q0005", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2, "削除", Nothing) = MsgBoxResult.Yes Then
                        ' For a row loaded at startup, Delete only marks it Deleted and it keeps
                        ' its position. A row added on this form is removed instead.
                        dtWard.Rows(e.Index).Delete()
                        mlr001MEN030F060.Requery()
                        mlr001MEN030F060.Rows(e.DetailIndex).Control("cmb003MEN030C013").Focus()
                        flgUpdWard = True
                    End If
                Case Else

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' 病棟情報マルチロウコントロールセレクトインデックス変更時
    ''' </summary>
    ''' <param name="sender">コントロール情報</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks></remarks>
    Private Sub mlr001MEN030F060_Control_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) _
                                                              Handles mlr001MEN030F060.Control_SelectedIndexChanged

        log(clsSysMst.logLevel.DEBUG, System.Reflection.MethodBase.GetCurrentMethod().Name, "病棟情報マルチロウコンボ変更時 Start")
        Dim strendDt As Date = Nothing
        Try

            'コントロール名により処理を振り分け
            Select Case CType(sender, Control).Name
                Case "cmb003MEN030C013"
                    '-----------------------------------------------------------------------------------------
                    ' 前の明細（現時点で新しく作った病棟の前に追加した病棟）の終了日時を取得する
                    '-----------------------------------------------------------------------------------------
                    Dim intNewIndex As Integer = e.Index - 1
                    Dim drDept As DataRow
                    ' Walks back from the row above to the nearest row not marked Deleted and
                    ' takes its WARD_END_DT. If there is no such row or the value does not parse,
                    ' strendDt stays Nothing, which is Date.MinValue. Example: with rows 0 and 1
                    ' live and row 2 deleted, a change on row 3 reads row 1.
                    While intNewIndex >= 0
                        drDept = dtWard.Rows(intNewIndex)
                        If drDept.RowState = DataRowState.Deleted Then intNewIndex -= 1 : Continue While
                        If DateTime.TryParse(drDept.Item("WARD_END_DT").ToString, strendDt) = False Then strendDt = Nothing
                        Exit While
                    End While
                    Dim objRow As BT_MultiRowDetail = mlr001MEN030F060.Rows(e.DetailIndex)

                    '-----------------------------------------------------------------------------------------
                    ' 開始日時
                    '-----------------------------------------------------------------------------------------
                    Dim dte005MEN030C013 As BT_Date = DirectCast(objRow.Control("dte005MEN030C013"), BT_Date)
                    ' Dates are filled in only when the field is blank, so choosing another ward
                    ' never overwrites a date already shown.
                    If String.IsNullOrEmpty(dte005MEN030C013.Text) Then
                        ' Date.MinValue here means no earlier live row has a readable end date. In
                        ' that case the row starts at ChRec.START_DT.
                        If strendDt.Equals(Date.MinValue) = False Then
                            '環境変数「異動日時に転科のレコードを作成する」 = "1"(する)場合、日付を設定する
                            If eEnvChangeDeptStrAndEndRelaShip = Enum_ChangeDeptStrAndEndRelaShip.Enable Then
                                ' Example: a previous live row ending on day 10 gives a start of
                                ' day 11 here and a start of day 10 in the Else branch.
                                dte005MEN030C013.DateValue = strendDt.AddDays(1)
                            Else
                                dte005MEN030C013.DateValue = strendDt
                            End If
                            ' The start is capped at ChRec.END_DT whenever that end is set. So
                            ' under Enable, a previous row ending exactly on ChRec.END_DT still
                            ' gives a start of ChRec.END_DT rather than the day after.
                            If Not (ChRec.END_DT.Equals(Date.MinValue)) AndAlso dte005MEN030C013.DateValue > ChRec.END_DT Then
                                dte005MEN030C013.DateValue = ChRec.END_DT
                            End If
                        Else
                            dte005MEN030C013.DateValue = ChRec.START_DT
                        End If
                        ' Recomputes the day-count label and WARD_DAYS from this detail row's
                        ' on-screen dates.
                        calcWardDays(mlr001MEN030F060.Rows(e.DetailIndex))
                    End If
                    '-----------------------------------------------------------------------------------------
                    ' 終了日時
                    '-----------------------------------------------------------------------------------------
                    Dim dte007MEN030C013 As BT_Date = DirectCast(objRow.Control("dte007MEN030C013"), BT_Date)
                    If String.IsNullOrEmpty(dte007MEN030C013.Text) Then
                        ' A blank end takes ChRec.END_DT, which can itself be Date.MinValue when
                        ' no end is set.
                        dte007MEN030C013.DateValue = ChRec.END_DT
                        calcWardDays(mlr001MEN030F060.Rows(e.DetailIndex))
                    End If
                    ' Any ward choice counts as an edit, even when no date was filled in.
                    flgUpdWard = True
                Case Else

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' 病棟情報マルチロウコントロール値変更（テキストボックス等日付変更）時
    ''' </summary>
    ''' <param name="sender">コントロール情報</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks></remarks>
    Private Sub mlr001MEN030F060_Control_TextChanged(ByVal sender As System.Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) _
                                                     Handles mlr001MEN030F060.Control_TextChanged

        log(clsSysMst.logLevel.DEBUG, System.Reflection.MethodBase.GetCurrentMethod().Name, "病棟情報マルチロウ日付変更時 Start")
        Try
            Select Case CType(sender, Control).Name
                ' Both date fields only mark the form as changed. The day count is recomputed when
                ' the row is validated, in Row_Validated.
                Case "dte005MEN030C013" '開始
                    '入院時、日付が子画面で設定される場合に
                    flgUpdWard = True

                Case "dte007MEN030C013" '終了
                    '入院時、日付が子画面で設定される場合に
                    flgUpdWard = True

                Case Else

            End Select

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' 病棟情報マルチロウ明細行初期化時
    ''' </summary>
    ''' <param name="sender">コントロール情報</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks></remarks>
    Private Sub mlr001MEN030F060_DetailInit(ByVal sender As System.Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) _
                                            Handles mlr001MEN030F060.DetailInit

        log(clsSysMst.logLevel.DEBUG, "mlr001MEN030F060_DetailInit", "病棟情報マルチロウ明細行初期化時 Start")
        Try
            ' sender is the detail row being initialised. Only its clear button's image is set
            ' here.
            With DirectCast(sender, BT_MultiRowDetail)
                'クリアボタンの画像を設定
                setButtonBMP(CType(.Control("btn009MEN030C013"), Button), XCM.clsBmp.Enum_BmpType.Clear)
            End With

        Catch ex As Exception
            ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' 病棟情報マルチロウ明細行追加時
    ''' </summary>
    ''' <param name="sender">コントロール情報</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks></remarks>
    Private Sub mlr001MEN030F060_Row_Added(ByVal sender As Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) _
                                           Handles mlr001MEN030F060.Row_Added

        log(clsSysMst.logLevel.DEBUG, System.Reflection.MethodBase.GetCurrentMethod().Name, "病棟情報マルチロウ明細行追加時 Start")
        Dim row As DataRow = Nothing
        Dim strendDt As Date = Nothing

        Try
            ' e.Index is the new row's position in dtWard, where the row already exists.
            row = dtWard.Rows(e.Index)
            ' One above the highest serial in the table, rows marked Deleted included. For example,
            ' with 3 loaded rows and one of them deleted, the new row gets serial 4.
            row.Item("WARD_SERIAL_NO") = clsMENCOMMON.getNextSerialNo(dtWard, "WARD_SERIAL_NO", row)
            '-----------------------------------------------------------------------------------------
            '前の明細（現時点で新しく作った明細の前に追加した明細）の終了日時を取得する
            '-----------------------------------------------------------------------------------------
            Dim intNewIndex As Integer = e.Index - 1
            Dim drWard As DataRow
            ' Same backward search as in the ward-combo handler. The nearest earlier row not
            ' marked Deleted supplies WARD_END_DT; otherwise strendDt stays Date.MinValue.
            While intNewIndex >= 0
                drWard = dtWard.Rows(intNewIndex)
                If drWard.RowState = DataRowState.Deleted Then intNewIndex -= 1 : Continue While
                If DateTime.TryParse(drWard.Item("WARD_END_DT").ToString, strendDt) = False Then strendDt = Nothing
                Exit While
            End While
            With DirectCast(sender, BT_MultiRowDetail)
                ' The first row shown (ViewIndex 0) becomes the main ward unless the current
                ' control is that row's main-ward checkbox. In that case the value the user is
                ' setting there is left alone.
                If .ViewIndex = 0 AndAlso .Control("chk002MEN030C013").Equals(e.CurrentControl) = False Then
                    row.Item("MAIN_WARD_FLG") = Enum_CheckBox_Flg.CheckOn
                End If

                '-----------------------------------------------------------------------------------------
                ' 開始日時
                '-----------------------------------------------------------------------------------------
                If .Control("dte005MEN030C013").Equals(e.CurrentControl) = False Then
                    If strendDt.Equals(Date.MinValue) = False Then
                        '環境変数「異動日時に転科のレコードを作成する」 = "1"(する)場合、日付を設定する
                        If eEnvChangeDeptStrAndEndRelaShip = Enum_ChangeDeptStrAndEndRelaShip.Enable Then
                            row.Item("WARD_START_DT") = strendDt.AddDays(1)
                        Else
                            row.Item("WARD_START_DT") = strendDt
                        End If
                        ' Same cap as in the ward-combo handler: a start later than ChRec.END_DT
                        ' is pulled back to it when that end is set.
                        If (ChRec.END_DT.Equals(Date.MinValue) = False) AndAlso row.Item("WARD_START_DT") > ChRec.END_DT Then
                            row.Item("WARD_START_DT") = ChRec.END_DT
                        End If
                    Else
                        row.Item("WARD_START_DT") = ChRec.START_DT
                    End If
                End If
                '-----------------------------------------------------------------------------------------
                ' 終了日時
                '-----------------------------------------------------------------------------------------
                If DirectCast(.Control("dte007MEN030C013"), BT_Date).Equals(e.CurrentControl) = False Then
                    row.Item("WARD_END_DT") = ChRec.END_DT
                End If
                ' The DataRow overload is used because the defaults were written to the table, not
                ' to the controls. Requery then shows them in the grid.
                calcWardDays(row)
                mlr001MEN030F060.Requery()
            End With
            flgUpdWard = True
        Catch ex As Exception
            ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' 病棟情報マルチロウ明細行変更時
    ''' </summary>
    ''' <param name="sender">コントロール情報</param>
    ''' <param name="e">イベントパラメータ</param>
    ''' <remarks></remarks>
    Private Sub mlr001MEN030F060_Row_Validated(ByVal sender As Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) _
                                               Handles mlr001MEN030F060.Row_Validated

        log(clsSysMst.logLevel.DEBUG, System.Reflection.MethodBase.GetCurrentMethod().Name, "病棟情報マルチロウ明細行変更時 Start")
        Try
            ' Recomputes from the dates the detail row shows, so typed dates reach both the label
            ' and WARD_DAYS.
            calcWardDays(DirectCast(sender, BT_MultiRowDetail))
        Catch ex As Exception
            ErrorProc(ex, True)

        End Try
    End Sub

    ''' <summary>
    ''' <p>画面別に開始日時、終了日時に基づいて病棟日数を計算する処理</p>
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <remarks></remarks>
    Private Sub calcWardDays(ByVal sender As BT_MultiRowDetail)
        log(clsSysMst.logLevel.DEBUG, "calcWardDays", "病棟情報の病棟日数を計算 Start")
        Dim objMENCOMMON As clsMENCOMMON = Nothing
        Dim strFormat As String = Nothing
        Dim dtStartDt As Date = Nothing
        Dim dtEndDt As Date = Nothing
        Dim strWardDays As String = Nothing
        Dim intWardDays As Integer = 0
        Dim row As DataRow = Nothing
        Try
            ' 病棟日数の書式取得
            strFormat = mlr001MEN030F060.DetailProperty("lbl008MEN030C013").Format
            objMENCOMMON = New clsMENCOMMON()
            With sender
                ' 開始、終了日時取得
                dtStartDt = DirectCast(.Control("dte005MEN030C013"), BT_Date).DateValue
                dtEndDt = DirectCast(.Control("dte007MEN030C013"), BT_Date).DateValue

                ' 病棟日数
                strWardDays = objMENCOMMON.calcDateTime(clsMENCOMMON.Enum_Mode.eDate, dtStartDt, dtEndDt, Nothing, Nothing, ChRec.OUT_HSP_FLG, ChRec.END_DT)
                If String.IsNullOrEmpty(strWardDays) OrElse String.IsNullOrEmpty(strFormat) Then
                    .Control("lbl008MEN030C013").Text = strWardDays
                Else
                    .Control("lbl008MEN030C013").Text = Integer.Parse(strWardDays).ToString(strFormat)
                End If

                ' An Index outside the table's range means the detail row has no table row behind
                ' it, so only the label is updated.
                If .Index >= 0 AndAlso .Index < dtWard.Rows.Count Then
                    row = dtWard.Rows(.Index)
                    If Integer.TryParse(strWardDays, intWardDays) Then
                        ' The cell is written only when its value differs, so an unchanged count
                        ' does not turn an Unchanged row into Modified. Unlike the DataRow
                        ' overload, this one leaves flgUpdWard as it is.
                        If IsDBNull(row.Item("WARD_DAYS")) OrElse row.Item("WARD_DAYS") <> intWardDays Then row.Item("WARD_DAYS") = intWardDays
                    Else
                        ' A result that is not an integer clears WARD_DAYS to DBNull.
                        If IsDBNull(row.Item("WARD_DAYS")) = False Then row.Item("WARD_DAYS") = DBNull.Value
                    End If
                End If
            End With

        Catch ex As Exception
            ' Errors go back to the calling event handler, whose ErrorProc reports them.
            Throw
        Finally
            objMENCOMMON = Nothing
            row = Nothing

        End Try
    End Sub

    ''' <summary>
    ''' <p>画面別に開始日時、終了日時に基づいて病棟日数を計算する処理</p>
    ''' </summary>
    ''' <param name="pRow"></param>
    ''' <remarks></remarks>
    Private Sub calcWardDays(ByVal pRow As DataRow)
        log(clsSysMst.logLevel.DEBUG, "calcWardDays", "病棟情報の病棟日数を計算 Start")
        Dim objMENCOMMON As clsMENCOMMON = Nothing
        Dim dtStartDt As Date = Nothing
        Dim dtEndDt As Date = Nothing
        Dim strWardDays As String = Nothing
        Dim intWardDays As Integer = 0
        Try
            ' 開始、終了日時取得
            If DateTime.TryParse(pRow("WARD_START_DT").ToString, dtStartDt) AndAlso DateTime.TryParse(pRow("WARD_END_DT").ToString, dtEndDt) Then
                objMENCOMMON = New clsMENCOMMON()
                strWardDays = objMENCOMMON.calcDateTime(clsMENCOMMON.Enum_Mode.eDate, dtStartDt, dtEndDt, Nothing, Nothing, ChRec.OUT_HSP_FLG, ChRec.END_DT)
            End If
            If Integer.TryParse(strWardDays, intWardDays) Then
                ' The colon-joined statements belong to the single-line If, so flgUpdWard is set
                ' only when the cell is actually written.
                If IsDBNull(pRow("WARD_DAYS")) OrElse pRow("WARD_DAYS") <> intWardDays Then pRow("WARD_DAYS") = intWardDays : flgUpdWard = True
            Else
                If IsDBNull(pRow("WARD_DAYS")) = False Then pRow("WARD_DAYS") = DBNull.Value : flgUpdWard = True
            End If
        Catch ex As Exception
            Throw
        Finally
            objMENCOMMON = Nothing
        End Try
    End Sub
#Region "オーバーライドプロシージャ"

    ''' <summary>
    ''' 更新前のチェック処理
    ''' </summary>
    ''' <returns>True(チェック成功)/False(チェック失敗)</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdChkData() As Boolean
        log(clsSysMst.logLevel.DEBUG, "PreUpdChkData", "更新前チェック処理 Start")
        Try

            ' ValidateChildren runs validation on the child controls and returns False when any of
            ' them fails.
            Return MyBase.ValidateChildren()
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 更新前处理
    ''' </summary>
    ''' <returns>True(処理成功)/False(処理失敗)</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdProc() As Boolean
        log(clsSysMst.logLevel.DEBUG, "PreUpdProc", "更新前処理 Start")
        Try
            ' The result is False when nothing has been changed since loading or since the last
            ' update.
            Return flgUpdWard
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' ユーザー定義の更新処理
    ''' </summary>
    ''' <returns>True(処理成功)/False(処理失敗)</returns>
    ''' <remarks></remarks>
    Public Overrides Function UpdProc() As Boolean
        log(clsSysMst.logLevel.DEBUG, "UpdProc", "更新処理 Start")
        Try
            '病棟リストを戻り値に設定
            ReturnValue = dtWard.Copy()

            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 更新後処理
    ''' </summary>
    ''' <returns>True(処理成功)/False(処理失敗)</returns>
    ''' <remarks></remarks>
    Public Overrides Function AfterUpdProc() As Boolean
        log(clsSysMst.logLevel.DEBUG, "AfterUpdProc", "更新後処理 Start")
        Try
            'フォーム終了時の戻り値設定（戻り値をDialogReturnすることで任意の戻り値設定可）
            FormReturn = frmBase.Enum_FormReturn.Update
            ' Clearing the flag makes PreUpdProc return False for a further update until another
            ' edit is made.
            flgUpdWard = False

            Return True
        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 画面クローズ後処理
    ''' </summary>
    ''' <param name="bCancel">画面クローズキャンセルフラグ</param>
    ''' <remarks></remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
        ' A cancelled close keeps dtWard, because the form stays open and its grid is still bound
        ' to the table.
        If bCancel Then
            Exit Sub
        End If
        Try
            ' The Finally block sets the field to Nothing even when the base ClosedProc fails.
            If dtWard Is Nothing = False Then dtWard.Dispose()
            MyBase.ClosedProc(bCancel)
        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            dtWard = Nothing
        End Try

    End Sub

#End Region

End Class
