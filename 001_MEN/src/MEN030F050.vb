' Runs a modal grid editor for a patient's doctor list, working on a private copy of the doctor
' table it is given and handing a copy back only when the update sequence completes. The Load
' handler fills the doctor-category and doctor combos, picks a default category, marks the copied
' table unchanged and binds it to the multi-row grid. Grid events then edit the table directly and
' keep the change flag and the move-up/move-down buttons current. Move-up and move-down swap
' serial numbers and rebuild the table sorted by serial. The inherited F1 sequence runs
' PreUpdChkData, PreUpdProc, UpdProc and AfterUpdProc in turn, and PreUpdProc returns False when
' the change flag is off.
Imports XCM
Imports XCM.clsConst
Imports XCM.clsSysMst
Imports MEN.clsCaption
Imports System.Windows

''' <summary>
'''　MEN030F050 : 医師モーダル
''' </summary>
''' <remarks></remarks>
Public Class MEN030F050
    Inherits MEN.MEN000F010

#Region "メンバ変数"

    ''' <summary>基本情報の医師情報テーブル</summary>
    ''' <remarks></remarks>
    Private dtDoctor As DataTable

    ''' <summary>診療開始日、診療終了日利用可否フラグ</summary>
    ''' <remarks></remarks>
    Private flgAttendDate As Boolean = False

    ''' <summary>初回起動時のみTrue</summary>
    ''' <remarks></remarks>
    Private bShowed As Boolean = False

    ''' <summary>医師情報が更新された場合、フラグをTrueとする</summary>
    ''' <remarks></remarks>
    Private flgUpdDoctor As Boolean = False

    ''' <summary>初期値：医師区分</summary>
    ''' <remarks></remarks>
    Private strDefaultDoctorDiv As String = Nothing

#End Region

#Region "初期処理"

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">履歴番号</param>
    ''' <param name="pChNo">チャート番号</param>
    ''' <param name="pDtDoctor">医師情報テーブル</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pPatientNo As String, _
                   ByVal pHspHistoryNo As Integer, _
                   ByVal pChNo As Integer, _
                   ByVal pDtDoctor As DataTable)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        Me.PatientNo = pPatientNo
        Me.HspHistoryNo = pHspHistoryNo
        Me.ChNo = pChNo
        ' The table is copied so grid edits, deletions and reordering never reach the caller's
        ' table. The caller gets data back only through ReturnValue in UpdProc.
        Me.dtDoctor = pDtDoctor.Copy
    End Sub

    ''' <summary>
    ''' 画面終了時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN030F050_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(logLevel.INFO, "MEN030F050_FormClosing", "画面終了時 Start")

        ' Exit Sub inside this Try still runs the Finally block, so ClosedProc is called on every
        ' close. e.Cancel decides whether it cleans up.
        Try
            If LoadError OrElse e.Cancel Then Exit Sub

        Catch ex As Exception
            '例外が発生した時の処理
            e.Cancel = True
            ErrorProc(ex, True)
        Finally
            ' If the close was cancelled here or by an error, ClosedProc returns at once and the
            ' table stays alive for the form that remains open.
            ClosedProc(e.Cancel)
        End Try
    End Sub

    ''' <summary>
    ''' 画面表示時処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN030F050_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Returns early in the designer or after a failed load, so no combos are fetched and no
        ' binding takes place.
        If Me.DesignMode OrElse LoadError Then Exit Sub

        log(logLevel.INFO, "MEN030F050_Load", "画面ロード時 Start")

        Dim clsComboCom As XSP.clsComboCom = Nothing
        Dim intAttendDate As Integer = 0

        Try
            clsComboCom = New XSP.clsComboCom

            With mlr001MEN030F050
                ' This header button is always hidden on this screen, whatever the attend-date
                ' setting.
                .HeaderVisible(New String() {"btn004MEN030C010"}) = False
                '診療開始日、診療終了日の利用可否
                If Integer.TryParse(XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.ATTEND_DATE), intAttendDate) AndAlso intAttendDate = 1 Then
                    ' Only an environment value that parses to exactly 1 turns the date columns
                    ' on. For example, "0", "2", an empty value or non-numeric text all leave them
                    ' hidden.
                    flgAttendDate = True
                End If
                ' Header and detail date columns follow the same flag. DataBindingComplete applies
                ' the same flag to each row's date controls.
                .HeaderVisible(MEN030C010.CST_DOCTOR_HEADER_ATTEND_DATE) = flgAttendDate
                .DetailVisible(MEN030C011.CST_DOCTOR_DETAIL_ATTEND_DATE) = flgAttendDate
            End With

            ' A single database object serves all three combo queries and is disposed when the
            ' Using block ends.
            Using clsDB As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                '医師区分コンボ
                With mlr001MEN030F050.DetailProperty("cmb003MEN030C011")
                    .DataSource = clsComboCom.getCombo(clsDB, XSP.clsComboCom.Enum_ComboType.DOCTOR_DIV)
                End With

                '初期値：医師区分
                Using dtDoctorDiv As DataTable = clsComboCom.getCombo(clsDB, XSP.clsComboCom.Enum_ComboType.DOCTOR_DIV)
                    ' Takes the first category row as the default and stops. If the table is empty
                    ' or Nothing, strDefaultDoctorDiv stays Nothing, and Row_Added and the
                    ' doctor-combo handler then skip filling in a category.
                    If dtDoctorDiv IsNot Nothing AndAlso dtDoctorDiv.Rows.Count > 0 Then
                        For Each dr As DataRow In dtDoctorDiv.Rows
                            strDefaultDoctorDiv = dr.Item("DOCTOR_DIV_CD").ToString
                            Exit For
                        Next
                    End If
                End Using

                '医師コンボ
                With mlr001MEN030F050.DetailProperty("cmb005MEN030C011")
                    .DataSource = clsComboCom.getCombo(clsDB, XSP.clsComboCom.Enum_ComboType.DOCTOR)
                End With
            End Using

            ' Once every row is marked Unchanged, deleting a loaded row leaves it in Rows with
            ' RowState Deleted instead of removing it. This is why the loops below skip Deleted
            ' rows, and why table indexes can differ from grid display positions.
            dtDoctor.AcceptChanges()
            ' Move-up and move-down start disabled. setUpDownButtonEnabled enables them once a row
            ' is selected or added.
            btn004MEN000F010.Enabled = False
            btn005MEN000F010.Enabled = False
            ' Binding comes last, so DataBindingComplete sees flgAttendDate already set and the
            ' combos already filled.
            mlr001MEN030F050.DataSource = dtDoctor

        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
            EndProc4Load()
        Finally
            clsComboCom = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' 画面が初回起動した時に発生
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN030F050_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        If Me.DesignMode OrElse LoadError Then Exit Sub

        log(logLevel.INFO, "MEN030F050_Shown", "画面初回起動時 Start")

        Try
            bShowed = True
        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
            EndProc4Shown()
        End Try
    End Sub

#End Region

#Region "GridView処理"

    ''' <summary>
    ''' GridView Check Click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mlr001MEN030F050_Control_CheckedChanged(ByVal sender As System.Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr001MEN030F050.Control_CheckedChanged

        log(logLevel.DEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "医師情報マルチロウコントロールチェック時 Start")

        Dim clsClass As MEN.clsMENCOMMON = Nothing

        Try
            ' Events from every control in a row arrive here, so the control's name picks the
            ' action.
            Select Case CType(sender, Control).Name
                Case "chk002MEN030C011"
                    ' Only ticking acts. Unticking changes no other row, so the list can be left
                    ' with no main doctor.
                    If CType(sender, BT_CheckBox).Checked Then
                        clsClass = New clsMENCOMMON
                        ' i is the table index and e.Index is the table index of the ticked row.
                        ' Only that row is passed True, and every other live row is passed False,
                        ' so exactly one main doctor remains. The Boolean each call returns is
                        ' ORed into flgUpdDoctor, so the flag can turn on here but never off.
                        For i As Integer = 0 To dtDoctor.Rows.Count - 1
                            With dtDoctor.Rows(i)
                                If .RowState = DataRowState.Deleted Then
                                    Continue For
                                End If
                                'フラグ設定
                                flgUpdDoctor = clsClass.setDtTableField_Checked(.Item("MAIN_DOCTOR_FLG"), (i = e.Index)) OrElse flgUpdDoctor
                            End With
                        Next
                        '行再表示
                        mlr001MEN030F050.Requery()
                    End If
            End Select

        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        Finally
            clsClass = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' GridView Control Click
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mlr001MEN030F050_Control_Click(ByVal sender As System.Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr001MEN030F050.Control_Click

        log(logLevel.INFO, "mlr001MEN030F050_Control_Click", "医師情報マルチロウコントロールクリック時 Start")

        Try
            Select Case CType(sender, Control).Name
                Case "chk002MEN030C011"
                    ' Ticking the main-doctor box moves focus to the same row's category combo.
                    ' e.DetailIndex is the display row, not the table index.
                    mlr001MEN030F050.Rows(e.DetailIndex).Control("cmb003MEN030C011").Focus()
                Case "btn007MEN030C011"
                    ' Opens staff search for this row's doctor combo and label, limited to the
                    ' chart's department name.
                    With mlr001MEN030F050.Rows(e.DetailIndex)
                        'スタッフ検索
                        ExecStaffForm(CType(.Control("cmb005MEN030C011"), BT_MultiComboBox), _
                                      .Control("lbl006MEN030C011"), _
                                      ChRec.DEPT_NM)
                    End With
                ' e.Index is the table index, and a negative value means the row has no data row
                ' behind it.
                Case "btn008MEN030C011"
                    '削除処理
                    If e.Index < 0 Then Exit Sub
                    ' The confirmation defaults to the second button (No), so pressing Enter does
                    ' not delete.
                    If confMsg("Q0005", _
                               MessageBoxButtons.YesNo, _
                               MessageBoxDefaultButton.Button2, _
                               New String() {"削除", Nothing}) = MsgBoxResult.Yes Then
                        ' A row loaded at startup is only marked Deleted. A row added in this
                        ' session is removed from Rows, because Delete on an Added row detaches
                        ' it.
                        Me.dtDoctor.Rows(e.Index).Delete()
                        mlr001MEN030F050.Requery()
                        'フォーカス設定
                        mlr001MEN030F050.Rows(e.DetailIndex).Control("cmb003MEN030C011").Focus()
                        '行のボタン使用可否設定
                        Call setUpDownButtonEnabled(e)
                        '更新有フラグ設定
                        flgUpdDoctor = True
                    End If
            End Select

        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' GridView コンボ変更時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mlr001MEN030F050_Control_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr001MEN030F050.Control_SelectedIndexChanged

        log(logLevel.DEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "医師情報マルチロウコンボ変更時 Start")

        Dim clsCom As XSP.clsCom = Nothing
        Try
            Select Case CType(sender, Control).Name
                Case "cmb003MEN030C011"
                    '更新有フラグON
                    flgUpdDoctor = True
                ' Choosing a doctor also fills an empty category with the default. A category the
                ' user already chose is left alone.
                Case "cmb005MEN030C011"
                    '更新有フラグON
                    flgUpdDoctor = True
                    '医師区分設定
                    With mlr001MEN030F050.Rows(e.DetailIndex)
                        ' Emptiness is judged by the combo's displayed text, not by the bound
                        ' column.
                        If String.IsNullOrEmpty(CType(.Control("cmb003MEN030C011"), BT_MultiComboBox).Text) Then
                            '初期値：医師区分
                            If String.IsNullOrEmpty(Me.strDefaultDoctorDiv) Then Exit Sub
                            ' Sets the combo itself rather than the data row, so the value appears
                            ' at once and flows back through binding.
                            clsCom = New XSP.clsCom
                            'コンボの再表示対応用（クローンじゃなくなった）
                            clsCom.setComboValue(CType(.Control("cmb003MEN030C011"), BT_MultiComboBox), Me.strDefaultDoctorDiv)
                        End If
                    End With
            End Select
        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        Finally
            clsCom = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' GridView 日付変更時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mlr001MEN030F050_Control_TextChanged(ByVal sender As System.Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr001MEN030F050.Control_TextChanged

        ' TextChanged is raised for every text control in a row. Only the two date controls can
        ' turn the flag on.
        If (Not TypeOf sender Is XCM.BT_Date) Then Exit Sub

        log(logLevel.DEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "医師情報マルチロウ日付変更時 Start")

        Try
            Select Case CType(sender, Control).Name

                Case "dte009MEN030C011"
                    '更新有フラグON
                    flgUpdDoctor = True

                Case "dte011MEN030C011"
                    '更新有フラグON
                    flgUpdDoctor = True

            End Select
        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' GridView Data Bind時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mlr001MEN030F050_DataBindingComplete(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mlr001MEN030F050.DataBindingComplete

        ' Binding can finish with no source, for example before Load assigns one. There are then
        ' no rows to set up.
        If (mlr001MEN030F050.DataSource Is Nothing) Then Exit Sub

        log(logLevel.DEBUG, "mlr001MEN030F050_DataBindingComplete", "医師情報マルチロウバインド時 Start")

        Try

            With mlr001MEN030F050
                ' Per-row settings are repeated after each bind because Requery and rebinding
                ' recreate the row controls.
                For i As Integer = 0 To .RowCount - 1

                    With .Rows(i)
                        'ドクター検索コンボ
                        CType(.Control("cmb005MEN030C011"), BT_MultiComboBox).StaffDeptNm = ChRec.DEPT_NM
                        '診療開始日
                        .Control("dte009MEN030C011").Visible = flgAttendDate
                        '～
                        .Control("lbl010MEN030C011").Visible = flgAttendDate
                        '診療終了日
                        .Control("dte011MEN030C011").Visible = flgAttendDate
                        '自動スクロール用（診療日付を見せない場合のスクロール解消対応）
                        If flgAttendDate Then
                            ' With dates shown, the row keeps its designed width. Otherwise the
                            ' row stops where the start-date control begins, so the hidden area
                            ' adds no horizontal scroll.
                            .Width = .OrgSize.Width
                        Else
                            .Width = .Control("dte009MEN030C011").Left
                        End If
                    End With
                Next
            End With
        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' GridView 初期処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mlr001MEN030F050_DetailInit(ByVal sender As System.Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr001MEN030F050.DetailInit

        log(logLevel.DEBUG, "mlr001MEN030F050_DetailInit", "医師情報マルチロウ明細行初期化時 Start")

        Try
            ' Runs once per detail row as it is built, giving the search and delete buttons their
            ' icons.
            With CType(sender, BT_MultiRowDetail)
                'スタッフ検索
                setButtonBMP(CType(.Control("btn007MEN030C011"), Button), clsBmp.Enum_BmpType.Search)
                '削除
                setButtonBMP(CType(.Control("btn008MEN030C011"), Button), clsBmp.Enum_BmpType.Del)
            End With
        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try
    End Sub

    ''' <summary>
    ''' GridView 明細追加時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mlr001MEN030F050_Row_Added(ByVal sender As System.Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr001MEN030F050.Row_Added

        log(logLevel.DEBUG, System.Reflection.MethodBase.GetCurrentMethod.Name, "医師情報マルチロウ明細行追加時 Start")

        Dim dr As DataRow = Nothing
        Try
            '行のボタン使用可否設定
            Call setUpDownButtonEnabled(e)

            ' e.Index is the table index of the new row. Its serial number comes from
            ' getNextSerialNo over the whole table, and move-up/move-down later reorder rows by
            ' that number.
            dr = dtDoctor.Rows(e.Index)
            'デフォルト値設定
            '医師通番
            dr.Item("DOCTOR_SERIAL_NO") = clsMENCOMMON.getNextSerialNo(dtDoctor, "DOCTOR_SERIAL_NO", dr)
            With CType(sender, BT_MultiRowDetail)
                ' Only the first display row gets the main-doctor flag by default. The default is
                ' skipped when the row was created by clicking that checkbox, so the user's own
                ' click decides.
                If .ViewIndex = 0 Then
                    '主治医チェックボックス
                    If .Control("chk002MEN030C011").Equals(e.CurrentControl) Then
                    Else
                        dr.Item("MAIN_DOCTOR_FLG") = Enum_CheckBox_Flg.オン
                    End If
                End If
                '医師区分
                If .Control("cmb003MEN030C011").Equals(e.CurrentControl) Then
                Else
                    ' The same rule covers each default here: a field is not prefilled when the
                    ' user started the row in that field's control. The category also stays empty
                    ' when no default was found at load time.
                    If Not String.IsNullOrEmpty(Me.strDefaultDoctorDiv) Then
                        dr.Item("DOCTOR_DIV") = Me.strDefaultDoctorDiv
                    End If
                End If
                ' The dates default to the chart's start and end dates only while the date columns
                ' are enabled.
                If Me.flgAttendDate Then
                    '診療開始日
                    If .Control("dte009MEN030C011").Equals(e.CurrentControl) Then
                    Else
                        dr.Item("ATTEND_START_DT") = ChRec.START_DT
                    End If
                    '診療終了日
                    If .Control("dte011MEN030C011").Equals(e.CurrentControl) Then
                    Else
                        dr.Item("ATTEND_END_DT") = ChRec.END_DT
                    End If
                End If
            End With

            ' Requery redraws the grid so the defaults written into the data row appear in it.
            mlr001MEN030F050.Requery()
            '更新有フラグON
            flgUpdDoctor = True

        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        Finally
            dr = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' GridView 行変更時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub mlr001MEN030F050_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As XCM.BT_MultiRow.MultiRowEventArgs) Handles mlr001MEN030F050.SelectedIndexChanged

        log(logLevel.DEBUG, "mlr001MEN030F050_SelectedIndexChanged", "医師情報マルチロウ行変更時 Start")

        Try
            '行のボタン使用可否設定
            Call setUpDownButtonEnabled(e)
        Catch ex As Exception
            '例外が発生した時の処理
            ErrorProc(ex, True)
        End Try
    End Sub

#Region "行上下入替えボタン"

    ''' <summary>
    ''' 行のボタン使用可否設定
    ''' ※行上下入替ボタン用
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setUpDownButtonEnabled(ByVal e As XCM.BT_MultiRow.MultiRowEventArgs)

        log(logLevel.DEBUG, "setUpDownButtonEnabled", "上下ボタン使用可否を設定 Start")

        ' DataCnt counts live rows. MinIndex and MaxIndex hold the table indexes of the first and
        ' last live rows, with -1 meaning none found yet.
        Dim DataCnt As Integer = 0
        Dim MinIndex As Integer = -1
        Dim MaxIndex As Integer = -1
        Try
            'フラグが削除でないテーブルのレコード数を得る
            For i As Integer = 0 To dtDoctor.Rows.Count - 1
                ' Deleted rows stay in Rows after AcceptChanges, so they are skipped but still
                ' take up index positions.
                With dtDoctor.Rows(i)
                    If .RowState = DataRowState.Deleted Then
                        Continue For
                    Else
                        DataCnt += 1
                        'フラグが削除でないデーターの先頭index,後尾indexを得る
                        If MinIndex < 0 Then
                            MinIndex = i
                        End If
                        MaxIndex = i
                    End If
                End With
            Next

            '有効データーがあり、選択行が最小index & 有効データー範囲指定の場合は
            '上へボタンを有効にする
            If 0 < DataCnt AndAlso MinIndex < e.Index AndAlso e.Index <= MaxIndex Then
                ' Up is enabled only above the first live row and within the last. For example, if
                ' row 0 is deleted and rows 1 to 3 are live, Min is 1 and Max is 3: e.Index 1
                ' disables up, while e.Index 2 or 3 enables it.
                btn004MEN000F010.Enabled = True
            Else
                btn004MEN000F010.Enabled = False
            End If

            '有効データーがあり、選択行が最大index & 有効データー範囲指定の場合は
            '下へボタンを有効にする
            If 0 < DataCnt AndAlso e.Index < MaxIndex Then
                ' Down is enabled only before the last live row. With Max 3, e.Index 1 or 2
                ' enables down and 3 disables it.
                btn005MEN000F010.Enabled = True
            Else
                btn005MEN000F010.Enabled = False
            End If

        Catch ex As Exception

            ' Exceptions pass to the calling event handler, which reports them through ErrorProc.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' マルチロウ上下入替え処理
    ''' </summary>
    ''' <param name="bDownWard">下移動ならTrue</param>
    ''' <returns>True:成功 False:失敗</returns>
    ''' <remarks></remarks>
    Private Function setMultiRowExchange(ByVal bDownWard As Boolean) As Boolean

        log(logLevel.DEBUG, "setMultiRowExchange", "マルチロウ上下入替え処理 Start")

        Dim PreIdx As Integer = 0    '選択行の前インデックス
        Dim AftIdx As Integer = 0    '選択行の後インデックス

        Dim drPre As DataRow = Nothing
        Dim drAft As DataRow = Nothing
        Dim dtTmp As DataTable = Nothing

        Try
            Dim preSerialNo As Integer = 0   '入れ替え前通番
            Dim aftSerialNo As Integer = 0   '入れ替え後通番

            '選択行の表示上の位置（SelectedIndex はテーブルの添字なので、前にある削除行を除く）
            Dim SelIdx As Integer = mlr001MEN030F050.SelectedIndex
            ' Turns the selected table index into a display position. For example, SelectedIndex 3
            ' with row 1 deleted gives SelIdx 2.
            For i As Integer = 0 To mlr001MEN030F050.SelectedIndex - 1
                If dtDoctor.Rows(i).RowState = DataRowState.Deleted Then SelIdx -= 1
            Next

            '移動通番の前後インデックスの取得
            If Not bDownWard Then
                '上へ
                PreIdx = SelIdx - 1
                ' Moving up swaps the selected row with the one above it. For example, SelIdx 2
                ' gives Pre 1 and Aft 2.
                AftIdx = SelIdx
            Else
                '下へ
                PreIdx = SelIdx
                ' Moving down swaps the selected row with the one below it. For example, SelIdx 2
                ' gives Pre 2 and Aft 3.
                AftIdx = SelIdx + 1
            End If

            '入れ替える前後行の通番を取得
            Using dv As DataView = Me.dtDoctor.DefaultView
                ' DefaultView shows current rows only, so Deleted rows are absent from ToTable and
                ' its indexes match the display positions worked out above.
                With dv.ToTable
                    ' The loop reads at most two rows: i = PreIdx, then i = AftIdx, and any later
                    ' index leaves the loop.
                    For i As Integer = PreIdx To .Rows.Count - 1
                        Select Case i
                            Case PreIdx
                                drPre = .Rows(i)
                                preSerialNo = CType(drPre.Item("DOCTOR_SERIAL_NO"), Integer)

                            Case AftIdx
                                drAft = .Rows(i)
                                aftSerialNo = CType(drAft.Item("DOCTOR_SERIAL_NO"), Integer)

                            Case Else
                                Exit For
                        End Select
                    Next
                End With
            End Using

            ' If either neighbour was not found, for example moving down from the last row,
            ' nothing is changed and the function reaches its end and returns False.
            If Not drPre Is Nothing AndAlso _
               Not drAft Is Nothing Then
                '入れ替えた通番をテーブルにセットする
                For Each row As DataRow In Me.dtDoctor.Rows
                    With row
                        If .RowState = DataRowState.Deleted Then
                            Continue For
                        End If

                        ' Exchanges the two serial numbers in the live table. For example, if Pre
                        ' holds 2 and Aft holds 3, the row with 2 becomes 3 and the row with 3
                        ' becomes 2, and other rows keep theirs.
                        Select Case .Item("DOCTOR_SERIAL_NO")
                            Case preSerialNo
                                .Item("DOCTOR_SERIAL_NO") = aftSerialNo

                            Case aftSerialNo
                                .Item("DOCTOR_SERIAL_NO") = preSerialNo

                            Case Else
                                '処理なし
                        End Select
                    End With
                Next

                '入れ替え後の通番でソートする
                dtTmp = dtDoctor.Copy
                Try
                    ' Sorting the copy by serial puts the two swapped rows in their new order.
                    ' ToTable builds a new table from current rows only, so rows marked Deleted
                    ' are not carried into the new dtDoctor.
                    dtTmp.DefaultView.Sort = "DOCTOR_SERIAL_NO"
                    dtDoctor = dtTmp.DefaultView.ToTable()
                    ' The grid is rebound to the new table because dtDoctor now refers to a
                    ' different object.
                    mlr001MEN030F050.DataSource = dtDoctor

                    mlr001MEN030F050.Requery()
                Finally
                    If (Not (dtTmp Is Nothing)) Then
                        dtTmp.Dispose()
                    End If
                End Try

                If Not bDownWard Then
                    ' Selection follows the moved row. After moving up it sits at PreIdx, and
                    ' after moving down at AftIdx, and both are valid indexes in the new table
                    ' because it has no deleted rows.
                    mlr001MEN030F050.SelectRow(PreIdx)
                Else
                    mlr001MEN030F050.SelectRow(AftIdx)
                End If

                ' The new order counts as a change, so PreUpdProc lets the update go ahead.
                flgUpdDoctor = True
                Return True

            End If
        Catch ex As Exception
            Throw
        Finally
            drPre = Nothing
            drAft = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 上へ処理
    ''' </summary>
    ''' <returns>処理が成功したらTrue</returns>
    ''' <remarks></remarks>
    Public Overrides Function UpWardProc() As Boolean

        log(logLevel.DEBUG, "UpWardProc", "上へ処理 クリック Start")

        Try
            ' False asks for an upward move. A move that finds no neighbour returns False.
            Return setMultiRowExchange(False)
        Catch ex As Exception
            Throw 'btn0_Clickで対処する
        End Try
    End Function

    ''' <summary>
    ''' 下へ処理
    ''' </summary>
    ''' <returns>処理が成功したらTrue</returns>
    ''' <remarks></remarks>
    Public Overrides Function DownWardProc() As Boolean

        log(logLevel.DEBUG, "DownWardProc", "下へ処理 クリック Start")

        Try
            ' True asks for a downward move.
            Return setMultiRowExchange(True)
        Catch ex As Exception
            Throw 'btn0_Clickで対処する
        End Try
    End Function

#End Region

#End Region

#Region "ファンクションキー（Ｆ１キー 押下時）＆更新処理"

    ''' <summary>
    ''' Ｆ１キー押下処理
    ''' </summary>
    ''' <returns>処理が成功したらTrue</returns>
    ''' <remarks>キー操作で呼び出される。</remarks>
    Public Overrides Function F1KeyProc() As Boolean

        log(logLevel.INFO, "F1KeyProc", "Ｆ１キー押下処理 Start")

        Try
            '入力時の共通処理
            If Me.ExeMode = Enum_ExeMode.eEntry Then
                ' In entry mode, F1 on a focused doctor combo opens staff search for that row.
                ' Only the first focused row found is acted on.
                With mlr001MEN030F050
                    For i As Integer = 0 To .RowCount - 1
                        'ドクター検索コントロールフォーカス有の場合、スタッフ検索モーダル起動
                        With .Rows(i)
                            If .Control("cmb005MEN030C011").Focused Then
                                ' If the search returns False, OrElse falls back to the inherited
                                ' F1 handling. If it returns True, the inherited handling is
                                ' skipped.
                                Return (ExecStaffForm(CType(.Control("cmb005MEN030C011"), BT_MultiComboBox), _
                                                      .Control("lbl006MEN030C011"), _
                                                      ChRec.DEPT_NM) _
                                OrElse MyBase.F1KeyProc())
                            End If
                        End With
                    Next
                End With
            End If
            ' Outside entry mode, or with no doctor combo focused, only the inherited F1 handling
            ' runs.
            Return MyBase.F1KeyProc()
        Catch ex As Exception
            Throw 'Ｆ１キー処理 ボタンイベント内で呼ばれるので、そこで対処する
        End Try
    End Function

    ''' <summary>
    ''' 更新前チェック処理
    ''' </summary>
    ''' <returns>チェック OKならtrue</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdChkData() As Boolean

        log(logLevel.DEBUG, "PreUpdChkData", "更新前チェック処理 Start")

        Try
            ' Runs validation on the form's child controls, so one invalid grid field stops the
            ' whole update.
            Return ValidateChildren()       'マルチロウの入力チェックOK/NGを返す
        Catch ex As Exception
            Throw 'Ｆ１キー処理 ボタンイベント内で呼ばれるので、そこで対処する
        End Try
    End Function

    ''' <summary>
    ''' 更新前処理
    ''' </summary>
    ''' <returns>処理が成功したらTrue</returns>
    ''' <remarks>更新処理を呼び出す前に行うべき処理をここに記述</remarks>
    Public Overrides Function PreUpdProc() As Boolean

        log(logLevel.DEBUG, "PreUpdProc", "更新前処理 Start")

        Try

            ' Returning False when nothing changed means UpdProc does not run and no table is
            ' handed back.
            Return flgUpdDoctor '更新有の場合、更新処理を行うようにする

        Catch ex As Exception
            Throw 'Ｆ１キー処理 ボタンイベント内で呼ばれるので、そこで対処する
        End Try
    End Function

    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <returns>処理が成功したらTrue</returns>
    ''' <remarks>更新処理の記述を実装する</remarks>
    Public Overrides Function UpdProc() As Boolean

        log(logLevel.DEBUG, "UpdProc", "更新処理 Start")

        ' ReturnValue receives a separate copy, so disposing dtDoctor in ClosedProc does not
        ' affect what the caller receives.
        Try
            '医師情報セット
            ReturnValue = dtDoctor.Copy
            Return True
        Catch ex As Exception
            Throw 'Ｆ１キー処理 ボタンイベント内で呼ばれるので、そこで対処する
        End Try

    End Function

    ''' <summary>
    ''' 更新後処理
    ''' </summary>
    ''' <returns>処理が成功したらTrue</returns>
    ''' <remarks>更新処理の直後に行うべき処理をここに記述</remarks>
    Public Overrides Function AfterUpdProc() As Boolean

        log(logLevel.DEBUG, "AfterUpdProc", "更新後処理 Start")

        Try
            ' Reports OK to the caller and clears the change flag, so a repeated F1 with no
            ' further edits does nothing.
            FormReturn = Enum_FormReturn.OK
            flgUpdDoctor = False
            Return True
        Catch ex As Exception
            Throw 'Ｆ１キー処理 ボタンイベント内で呼ばれるので、そこで対処する
        End Try
    End Function

#End Region

#Region "クローズ前処理(フォームを閉じる前)"

    ''' <summary>
    ''' Called from the FormClosing handler's Finally block with the current Cancel state.
    ''' </summary>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        ' A cancelled close keeps the table, because the form stays open and still needs it.
        If bCancel Then Exit Sub

        Try
            'テーブル破棄
            If Not dtDoctor Is Nothing Then dtDoctor.Dispose()

            ' The base cleanup runs only after the table has been disposed. If any step throws,
            ' ErrorProc reports it and Finally still clears the field.
            MyBase.ClosedProc(bCancel)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' Clearing the reference prevents later use of a disposed table, for example by a grid
            ' event raised during shutdown.
            dtDoctor = Nothing
        End Try
    End Sub

#End Region

End Class
