' Prepares an inpatient detail form for one patient and one hospitalization history number, then
' opens the ward form and the medical-cost form from it. Load runs the steps in order. setControls
' reads environment settings into intMedCostInput and the bDisp flags. setComboItems builds the
' item combos. getHspInfo and getMedCost load records into form-level fields. chkDpcModelYear sets
' strDpcModelYear, which the discharge-button rule reads. The CH, disease, operation and
' assessment tables are then filled. Shown focuses the first visible item combo, and the two
' button handlers pass HspRec dates and MedCostRec to child forms through nextForm.
Imports XCM
Partial Public Class MEN020F010
    Inherits MEN000F020

#Region "コントロール"
#End Region

#Region "定数"

#End Region

#Region "変数"
#End Region

#Region "プロパティ"
#End Region

#Region "イベント"
    ''' <summary>
    ''' 画面終了時処理
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub MEN020F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(clsSysMst.logLevel.DEBUG, "MEN020F010_FormClosing", "画面終了時 Start")
        Try
            ' When the load failed or another handler already cancelled, nothing more is checked
            ' here. The Finally still passes the current cancel flag to ClosedProc.
            If Me.LoadError OrElse e.Cancel Then
                Exit Try
            End If
        Catch ex As Exception
            ' An exception keeps the form open by setting Cancel before the error is reported, so
            ' ClosedProc receives True.
            e.Cancel = True
            ErrorProc(ex, True)
        Finally
            'フォームクローズ時処理呼び出し
            ClosedProc(e.Cancel)
        End Try
    End Sub

    ''' <summary>
    ''' 画面ロード時処理
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub MEN020F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '非表示(デザインモード)
        If Me.DesignMode OrElse Me.LoadError Then
            ' Skipped in the designer and after a failed load, so no database work or logging
            ' happens then.
            Exit Sub
        End If

        log(clsSysMst.logLevel.DEBUG, "MEN020F010_Load", "画面ロード時 Start")
        Try
            ' Created up front because the DPC license check further down needs it, inside the
            ' connection block.
            Dim PRODUCT As New XSP.clsXTM_PRODUCT
            '各項目の初期表示設定
            Call setControls()
            'ＤＢ接続
            Using db As New XCM.clsDB(clsSysMst.ctlConfigData, False)
                'コンボ候補設定
                If Not setComboItems(db) Then
                    '異常時処理
                    EndProc4Load()
                    ' Leaving here skips all data extraction; the Using block still disposes the
                    ' connection.
                    Exit Sub
                End If
                'データ抽出(各入退院情報取得)
                Call getHspInfo(db)
                'データ抽出(医療費情報取得)
                Call getMedCost(db)
                'DPC対象年度かチェック
                If chkDpcModelYear() = False Then
                    ' With no DPC year, the CH button and both discharge-registration buttons are
                    ' hidden. This overrides the license-based CH visibility that setControls set
                    ' earlier.
                    btn006MEN000F010.Visible = False
                    btn007MEN000F010.Visible = False
                    btn008MEN000F010.Visible = False
                Else
                    'ＤＰＣライセンス情報が有効の場合
                    If PRODUCT.chkDPCLicense() Then
                        ' MinValue means no earlier same-disease discharge is recorded, so the
                        ' discharge buttons stay hidden.
                        If Not HspRec.SAME_DISEASE_LAST_HSP_DT.Equals(DateTime.MinValue) Then
                            '２．同一疾患起因による再入院でかつ
                            '(入院年月日－同一疾患起因による前回退院年月日)が7日以内
                            'かつ対象年度が2014年度の場合
                            '＜情報参照＞退院登録を無効とする
                            If DateDiff(DateInterval.Day, HspRec.SAME_DISEASE_LAST_HSP_DT, HspRec.HSP_DT) <= 7 AndAlso _
                               DateDiff(DateInterval.Day, HspRec.SAME_DISEASE_LAST_HSP_DT, HspRec.HSP_DT) >= 0 AndAlso strDpcModelYear = "2014" Then
                                '対象_退院登録ボタン
                                btn007MEN000F010.Visible = True
                                ' Example: a previous discharge on the 1st and an admission on the
                                ' 6th give 5 days, inside 0 to 7, so with year "2014" both buttons
                                ' show. An admission on the 10th gives 9 days, and a previous
                                ' discharge after the admission gives a negative count; both hide
                                ' the buttons.
                                btn008MEN000F010.Visible = True
                            Else
                                '非表示_退院登録ボタン
                                btn007MEN000F010.Visible = False
                                btn008MEN000F010.Visible = False
                            End If
                        Else
                            '非表示_退院登録ボタン
                            btn007MEN000F010.Visible = False
                            btn008MEN000F010.Visible = False
                        End If
                    Else
                        '非表示_退院登録ボタン
                        btn007MEN000F010.Visible = False
                        btn008MEN000F010.Visible = False
                    End If
                End If
                'データ抽出(ＣＨ)
                Using oCh As New XSP.clsMTI_CH
                    ' CH rows are always loaded; the next three groups depend on the flags
                    ' setControls set.
                    dtCh = oCh.getChPlusHspDa(db, PatientNo, HspHistoryNo)
                End Using
                ' When a flag is False its table is left untouched. In reference mode the matching
                ' tab was already removed by setControls.
                If bDispDisease = True Then
                    'データ抽出(傷病)
                    Using oDisease As New XSP.clsMTI_DISEASE
                        dtDisease = oDisease.getDiseasePlusHspDa(db, PatientNo, HspHistoryNo)
                    End Using
                End If
                If bDispOpe = True Then
                    'データ抽出(手術)
                    Using oOpe As New XSP.clsMTI_OPE
                        dtOpe = oOpe.getOpePlusHspDa(db, PatientNo, HspHistoryNo)
                    End Using
                End If
                If bDispAsst = True Then
                    'データ抽出(中分類)
                    Using oAsst1 As New XSP.clsMTI_ASST1
                        dtAsst1 = oAsst1.getAsst1HspDa(db, PatientNo, HspHistoryNo)
                    End Using
                    'データ抽出(小分類)
                    Using oAsst2 As New XSP.clsMTI_ASST2
                        dtAsst2 = oAsst2.getAsst2HspDa(db, PatientNo, HspHistoryNo)
                    End Using
                    'マスタ設定(機能評価小分類項目マスタ)
                    Using oAsst2Itm As New XSP.clsMTM_ASST2_ITM
                        ' The display-order master for small-category items is loaded only
                        ' together with the assessment data that uses it.
                        Asst2ItemMst = oAsst2Itm.getAsst2ItmDspOrder(db)
                    End Using
                End If
            End Using
        Catch ex As Exception
            ' Any failure in setup or extraction is reported first, and then the load is ended
            ' through EndProc4Load.
            ErrorProc(ex, True)
            EndProc4Load()
        End Try
    End Sub

    ''' <summary>
    ''' 初回表示時カーソル制御
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub MEN020F010_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        '非表示(デザインモード)
        If Me.DesignMode OrElse Me.LoadError Then
            ' Same guard as Load, so a failed load never tries to move focus.
            Exit Sub
        End If

        log(clsSysMst.logLevel.DEBUG, "MEN020F010_Shown", "画面初回起動時 Start")
        ' Declared outside Try so that the Finally can release it on every path.
        Dim c() As Control = Nothing
        Try
            '描画中断
            Call repaint()

            'コンボボックスにフォーカスセット
            For i As Integer = C_CTL_COMBO.GetLowerBound(0) To C_CTL_COMBO.GetUpperBound(0)
                ' Find searches nested containers too, since the combos sit inside tab pages.
                c = Me.Controls.Find(C_CTL_COMBO(i), True)
                ' Slots hidden by setComboItems are skipped, so focus lands on the first slot that
                ' received an item.
                If Not (c.Length > 0 AndAlso c(0).Visible) Then
                    Continue For
                End If
                c(0).Focus()
                Exit For
            Next

        Catch ex As Exception
            ErrorProc(ex, True)
            '異常時処理
            EndProc4Shown()
            ' Leaving from the Catch still runs the Finally.
            Exit Sub
        Finally
            c = Nothing
        End Try

    End Sub
#End Region

#Region "ボタンイベント"
    ''' <summary>
    ''' 病棟ボタンクリック時処理
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks></remarks>
    Private Sub btn012MEN020F010_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles btn012MEN020F010.Click
        log(clsSysMst.logLevel.DEBUG, "btn012MEN020F010_Click", "病棟ボタンクリック Start")
        Dim o As clsMENCOMMON = Nothing
        Dim strTermStartDate As String = Nothing
        Dim strTermEndDate As String = Nothing
        ' The ward form gets the admission-to-discharge period, formatted by getDateFormat, as its
        ' term start and end.
        Try
            'システムカーソルを砂時計にする
            Me.Cursor = Cursors.WaitCursor
            '変数生成
            o = New clsMENCOMMON
            '入院年月日のフォーマットに変更
            strTermStartDate = o.getDateFormat(HspRec.HSP_DT)
            '退院年月日のフォーマットに変更
            strTermEndDate = o.getDateFormat(HspRec.OUT_HSP_DT)
            ' Each click drops the old reference and builds a new ward form with the current mode,
            ' patient, history number, formatted dates and department code.
            frmMEN020F020 = Nothing
            frmMEN020F020 = New MEN020F020(ExeMode, PatientNo, HspHistoryNo, _
                                           strTermStartDate, strTermEndDate, HspRec.DEPT_CD)
            '遷移先メニュー呼び出し
            Call nextForm(frmMEN020F020)
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            ' Released in Finally, so this also happens when the form creation fails.
            o = Nothing
            'システムカーソルを元に戻す
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' 医療費合計ボタンクリック時処理
    ''' </summary>
    ''' <param name="sender">イベント発生元オブジェクト</param>
    ''' <param name="e">イベント</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub btn016MEN020F010_Click(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) Handles btn016MEN020F010.Click
        log(clsSysMst.logLevel.DEBUG, "btn016MEN020F010_Click", "医療費合計ボタンクリック Start")
        Dim strBaseDate As String = Nothing
        Dim strOutDate As String = Nothing

        Try
            'システムカーソルを砂時計にする
            Me.Cursor = Cursors.WaitCursor
            ' When getMedCost found no record, a blank one is created and keyed by patient and
            ' history number. It uses CH number 0, the same value getMedCost queried with, so the
            ' cost form always receives a record.
            If (MedCostRec Is Nothing) Then
                MedCostRec = New XSP.datMTI_MED_COST_OneRec
                MedCostRec.PATIENT_NO = PatientNo
                MedCostRec.HSP_HISTORY_NO = HspHistoryNo
                MedCostRec.CH_NO = 0
            End If

            ' The value comes from ENV15 in setControls. 3 or 4 always opens the cost form
            ' read-only, whatever ExeMode is. 1 opens it in the current mode. 2 also passes a
            ' period and detail rows. 0 or any other value opens nothing, and the button group is
            ' hidden then.
            Select Case intMedCostInput
                Case 3, 4
                    frmMEN020F030 = Nothing
                    frmMEN020F030 = New MEN020F030(Enum_ExeMode.eReference, PatientNo, HspHistoryNo, MedCostRec)
                    Call nextForm(frmMEN020F030)
                Case 1
                    frmMEN020F030 = Nothing
                    frmMEN020F030 = New MEN020F030(ExeMode, PatientNo, HspHistoryNo, MedCostRec)
                    Call nextForm(frmMEN020F030)
                Case 2
                    ' When no period can be derived, message E0016 is shown with the
                    ' admission-date label and no form opens. Leaving the Try still restores the
                    ' cursor.
                    If getMedCostDays(strBaseDate, strOutDate) = False Then
                        '添え文字
                        Call showMsg("E0016", New String() {"入院日", Nothing})
                        Exit Try
                    End If
                    frmMEN020F030 = Nothing
                    frmMEN020F030 = New MEN020F030(ExeMode, PatientNo, HspHistoryNo, _
                                                   MedCostRec, strBaseDate, strOutDate, MedCostDetails)
                    Call nextForm(frmMEN020F030)
            End Select
        Catch ex As Exception
            ErrorProc(ex, True)
        Finally
            'システムカーソルを元に戻す
            Me.Cursor = Cursors.Default
        End Try
    End Sub

#End Region

#Region "メソッド"

    ''' <summary>
    ''' 各項目の初期表示設定
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Private Sub setControls()
        log(clsSysMst.logLevel.TRACE, "setControls", "コントロール設定処理 Start")
        Dim oProduct As XSP.clsXTM_PRODUCT
        Dim Authority As XSP.clsXTM_USER
        Try
            ' Used only for the ASST authority check below.
            Authority = New XSP.clsXTM_USER
            oProduct = New XSP.clsXTM_PRODUCT

            'F10対象のタブコントロールを指定
            F10TabControl = Me.tab105MEN020F010

            ' Entry mode, or a user with ASST authority, enables all three detail sections.
            ' Otherwise the flags keep the values they already have.
            If ExeMode = Enum_ExeMode.eEntry OrElse Authority.getAuthority(XSP.clsXTM_USER.Enum_Authority.ASST) Then
                bDispDisease = True '**01 Add
                bDispOpe = True '**01 Add
                bDispAsst = True '**01 Add
            End If

            ' The same ENV02 text labels both the field and its grid column.
            lbl004MEN020F010.Text = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV02)
            c02126MEN020F010.HeaderText = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV02)

            ' A non-numeric ENV15 becomes 0, which hides the cost group and makes the cost button
            ' open nothing.
            If Not Integer.TryParse(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV15), intMedCostInput) Then
                intMedCostInput = 0
            End If
            ' ENV65 equal to "0" shows the discharge-date label in place of the input-date combo;
            ' any other value does the reverse.
            If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.ENV65) = CStr(0) Then
                '非表示_入力日
                cmb094MEN020F010.Visible = False
                '表示_退院日
                lbl429MEN020F010.Visible = True
            Else
                '表示_入力日
                cmb094MEN020F010.Visible = True
                '非表示_退院日
                lbl429MEN020F010.Visible = False
            End If

            '参照権限の判定
            If ExeMode = Enum_ExeMode.eReference Then
                '非表示_CHボタン
                btn006MEN000F010.Visible = False
                '非表示_既存患者呼び出しボタン
                btn015MEN000F010.Visible = False

                'タブ表示制限
                If Not bDispAsst Then '**01 Add
                    ' These three pages hold the assessment data, which Load only extracts when
                    ' bDispAsst is True.
                    tab105MEN020F010.TabPages.Remove(tpg361MEN020F010)
                    tab105MEN020F010.TabPages.Remove(tpg288MEN020F010)
                    tab105MEN020F010.TabPages.Remove(tpg215MEN020F010)
                End If '**01 Add
                If Not bDispOpe Then '**01 Add
                    tab105MEN020F010.TabPages.Remove(tpg167MEN020F010)
                End If '**01 Add
                If Not bDispDisease Then '**01 Add
                    tab105MEN020F010.TabPages.Remove(tpg127MEN020F010)
                End If '**01 Add

                '編集制御
                num017MEN020F010.CanInput = False
                ' In reference mode every editable field here is locked, including the cost
                ' amount.
                chk088MEN020F010.CanInput = False
                txt090MEN020F010.CanInput = False
                txt092MEN020F010.CanInput = False
                cmb094MEN020F010.CanInput = False
                cmb108MEN020F010.CanInput = False
                cmb111MEN020F010.CanInput = False
                cmb114MEN020F010.CanInput = False
                cmb117MEN020F010.CanInput = False
                cmb120MEN020F010.CanInput = False
                cmb123MEN020F010.CanInput = False

            Else
                'ＤＰＣライセンス情報が有効の場合
                If oProduct.chkDPCLicense() Then
                    '表示_CHボタン
                    btn006MEN000F010.Visible = True
                Else
                    '非表示_CHボタン
                    btn006MEN000F010.Visible = False
                End If
                '表示_既存患者呼び出しボタン
                btn015MEN000F010.Visible = True

                ' In entry modes, 3 and 4 always lock the amount field. 1 and 2 lock it once
                ' getMedCostOnCount reports any count above zero. Any other value leaves CanInput
                ' as it was.
                Select Case intMedCostInput
                    Case 3, 4
                        num017MEN020F010.CanInput = False
                    Case 1, 2
                        If getMedCostOnCount() > 0 Then
                            num017MEN020F010.CanInput = False
                        Else
                            num017MEN020F010.CanInput = True
                        End If
                End Select

                chk088MEN020F010.CanInput = True
                txt090MEN020F010.CanInput = True
                txt092MEN020F010.CanInput = True
                cmb094MEN020F010.CanInput = True
                cmb108MEN020F010.CanInput = True
                cmb111MEN020F010.CanInput = True
                cmb114MEN020F010.CanInput = True
                cmb117MEN020F010.CanInput = True
                cmb120MEN020F010.CanInput = True
                cmb123MEN020F010.CanInput = True
            End If

            '非表示_医療費合計ボタン
            If intMedCostInput = 0 Then
                ' The cost group is shown for every nonzero setting, matching the cases the cost
                ' button handles.
                grp015MEN020F010.Visible = False
            Else
                '表示_医療費合計ボタン
                grp015MEN020F010.Visible = True
            End If

        Catch ex As Exception

            ' Rethrown so that the Catch in Load reports the error and ends the load.
            Throw
        Finally
            Authority = Nothing
            oProduct = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' コンボ候補設定
    ''' </summary>
    ''' <param name="db">ＤＢオブジェクト</param>
    ''' <remarks></remarks>
    Private Function setComboItems(ByVal db As clsDB) As Boolean
        log(clsSysMst.logLevel.TRACE, "setComboItems", "コンボ候補設定 Start")
        Dim obj As XSP.clsComboCom = Nothing
        Dim c() As Control = Nothing
        Dim s() As Control = Nothing
        Dim t() As Control = Nothing

        Try
            obj = New XSP.clsComboCom
            '入力日
            cmb094MEN020F010.DataSource = obj.getCombo(db, XSP.clsComboCom.Enum_ComboType.CD_ORDER)
            ' Sizes the drop-down to fit the list just bound to it.
            cmb094MEN020F010.setDropDownWidth()
            '機能評価小分類採用数セット形生成
            dtAsst2Cnt = obj.getCombo(db, XSP.clsComboCom.Enum_ComboType.ASST2_KN_IND)

            '項目初期化
            For intIdx As Integer = C_CTL_TITLE.GetLowerBound(0) To C_CTL_TITLE.GetUpperBound(0)
                ' Hides every title, combo and name triplet whose three controls all exist; a
                ' triplet missing any control keeps its current visibility.
                c = Me.Controls.Find(C_CTL_TITLE(intIdx), True)
                If c.Length <= 0 Then
                    Continue For
                End If
                s = Me.Controls.Find(C_CTL_COMBO(intIdx), True)
                If s.Length <= 0 Then
                    Continue For
                End If
                t = Me.Controls.Find(C_CTL_NAME(intIdx), True)
                If t.Length <= 0 Then
                    Continue For
                End If
                c(0).Visible = False
                s(0).Visible = False
                t(0).Visible = False
            Next
            Dim i As Integer = 0

            ' Rows fill slots in order. The index i moves on only when a row has a non-empty
            ' ITEM_NM and all three slot controls are found. Example: rows A (named), B (empty
            ' name) and C (named) fill slots 0 and 1, and B uses no slot.
            Using dttmpHspItm As DataTable = getHspItm(db)
                Dim dr As DataRow
                For Each dr In dttmpHspItm.Rows

                    c = Me.Controls.Find(C_CTL_TITLE(i), True)
                    If c.Length <= 0 Then
                        Continue For
                    End If
                    s = Me.Controls.Find(C_CTL_COMBO(i), True)
                    If s.Length <= 0 Then
                        Continue For
                    End If
                    t = Me.Controls.Find(C_CTL_NAME(i), True)
                    If t.Length <= 0 Then
                        Continue For
                    End If

                    If Not String.IsNullOrEmpty(dr.Item("ITEM_NM").ToString()) Then
                        c(0).Text = dr.Item("ITEM_NM").ToString()
                        ' Each combo lists the counts for its own item code, and its Tag keeps the
                        ' item number that getHspItmItemNo finds in the same item table.
                        CType(s(0), BT_MultiComboBox).DataSource = getHspItmCnt(db, dr.Item("ITEM_CD").ToString())
                        CType(s(0), BT_MultiComboBox).setDropDownWidth()
                        s(0).Tag = getHspItmItemNo(dttmpHspItm, dr.Item("ITEM_CD").ToString())
                        c(0).Visible = True
                        s(0).Visible = True
                        t(0).Visible = True
                        i = i + 1
                    End If

                Next
            End Using

            '戻り値設定
            setComboItems = True

        Catch ex As Exception
            ' Exceptions are rethrown to Load, whose Catch reports them.
            Throw
        Finally
            obj = Nothing
            c = Nothing
            s = Nothing
            t = Nothing
        End Try
    End Function

    ''' <summary>
    ''' 各入退院情報の取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub getHspInfo(ByVal db As clsDB)
        log(clsSysMst.logLevel.TRACE, "getChInfo", "各入退院情報の取得 Start")

        Dim aryHspPlus As ArrayList = Nothing

        Try

            ' Both are reset on every call so that no earlier value remains when HspRec is Nothing
            ' or no rows come back.
            HspRecOld = Nothing
            HspRecPrevious = Nothing

            If HspRec Is Nothing Then
                Exit Try
            End If
            ' HspRecOld holds a copy of HspRec as it was loaded, separate from later changes to
            ' HspRec.
            HspRecOld = HspRec.Copy()

            Using oHsp As New XSP.clsMTI_HSP
                ' Returns every hospitalization row of the patient, not only the current one.
                aryHspPlus = oHsp.getHspPlusPatient(db, PatientNo)
            End Using
            If aryHspPlus Is Nothing OrElse aryHspPlus.Count = 0 Then
                Exit Try
            End If
            ' The first row with a lower history number becomes HspRecPrevious. With rows in
            ' descending order, for example 5, 4 and 3 with current 5, that row is 4.
            For Each oHspPlusRec As XSP.datMTI_HSP_PLUS_OneRec In aryHspPlus
                If (oHspPlusRec.HSP_HISTORY_NO < HspRec.HSP_HISTORY_NO) Then
                    HspRecPrevious = oHspPlusRec
                    Exit For
                End If
            Next
            'データ抽出(第一次入院)
            Using oCh As New XSP.clsMTI_CH
                ' These CH lookups take no connection argument, unlike the other queries here.
                ' Each one returns the record for one flag: ENum_HSP, ENum_HSPOUT or ENum_DPM.
                ChRecHsp = oCh.getChPlusFlg(PatientNo, HspHistoryNo, XSP.sqlMTI_CH.Enum_Flg.ENum_HSP)
                '予定外第一次入院
                ChRecOutHsp = oCh.getChPlusFlg(PatientNo, HspHistoryNo, XSP.sqlMTI_CH.Enum_Flg.ENum_HSPOUT)
                'データ抽出(主傷病)
                ChRecMainDpm = oCh.getChPlusFlg(PatientNo, HspHistoryNo, XSP.sqlMTI_CH.Enum_Flg.ENum_DPM)
            End Using

        Catch ex As Exception
            Throw
        Finally
            aryHspPlus = Nothing

        End Try
    End Sub

    ''' <summary>
    ''' 医療費情報取得
    ''' </summary>
    ''' <param name="db">ＤＢオブジェクト</param>
    ''' <remarks>
    ''' </remarks>
    Private Sub getMedCost(ByVal db As clsDB)
        log(clsSysMst.logLevel.TRACE, "getMedCost", "医療費情報の取得 Start")
        Dim strBaseDate As String = Nothing
        Dim strOutDate As String = Nothing

        Try
            Using oMedCost As New XSP.clsMTI_MED_COST
                ' Reads the cost record stored under CH number 0; it may be Nothing.
                MedCostRec = oMedCost.getMedCostOneRec(db, PatientNo, HspHistoryNo, 0)
            End Using
            ' In setting 2, detail rows for the derived period are loaded only when getMedCostDays
            ' succeeds; otherwise MedCostDetails keeps its current value.
            Select Case intMedCostInput
                Case 2
                    If getMedCostDays(strBaseDate, strOutDate) = True Then
                        Using oMedCostDetail As New XSP.clsMTI_MED_COST_DETAILS
                            MedCostDetails = oMedCostDetail.getMedCostDetailsPlusBetween(db, PatientNo, strBaseDate, strOutDate)
                        End Using
                    End If
                Case 3, 4
                    If MedCostRec Is Nothing Then
                        ' In read-only settings there is nothing to show without a record, so the
                        ' cost button is disabled.
                        btn016MEN020F010.CanInput = False
                    End If
            End Select
            If MedCostRec IsNot Nothing Then
                ' The copy is taken only when a record exists; otherwise MedCostRecOld is not
                ' changed.
                MedCostRecOld = MedCostRec.Copy
            End If
            ' Assigned directly without Copy, unlike MedCostRecOld.
            MedCostDetailsOld = MedCostDetails
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' DPC対象年度
    ''' </summary>
    ''' <remarks></remarks>
    Private Function chkDpcModelYear() As Boolean
        '処理概要：DPC対象年度の判定処理
        log(clsSysMst.logLevel.TRACE, "chkDpcModelYear", "ＤＰＣ対象年度確認 Start")

        Dim tMENCOMMON As clsMENCOMMON = Nothing
        Try
            ' A DPC year is not looked up without an admission date and a department code.
            If HspRec Is Nothing OrElse HspRec.HSP_DT.Equals(DateTime.MinValue) OrElse _
               String.IsNullOrEmpty(HspRec.DEPT_CD) Then
                Return False
            End If
            tMENCOMMON = New clsMENCOMMON
            ' The year comes from the discharge date's ToString, not the admission date. It is
            ' also kept in strDpcModelYear, which Load compares with "2014". An empty result
            ' counts as no DPC year.
            strDpcModelYear = tMENCOMMON.getDpcModelYear(HspRec.OUT_HSP_DT.ToString())
            If String.IsNullOrEmpty(strDpcModelYear) Then
                Return False
            End If
            Return True

        Catch ex As Exception
            Throw
        Finally
            tMENCOMMON = Nothing
        End Try

    End Function

#End Region

End Class
