' Displays and edits up to 45 medical cost amounts for one patient record, with one checkbox,
' label and number input shown for each usable row of the cost item master. On Load, every cost
' control is first hidden and then only the mapped items are shown again. The stored amounts are
' copied into pMedCostValue, which is keyed by control name. Shown then paints those values, so
' pMedCostValue must be filled before repaint runs. The overridden update hooks compare the inputs
' against that baseline, choose new, update or delete through updFlg, write the inputs back into
' pMedCostOneRec, and keep a saved snapshot in pMedCostOneRecSav, pMedCostDetailsSav and savFlg.
#Region "Imports定義 ＜MEN020F030＞"
Imports XCM
Imports XSP
#End Region

Partial Public Class MEN020F030
    Inherits MEN000F030

#Region "内部変数定義"
#Region "医療費合計フラグコントロール名（定数）"
#End Region

#Region "医療費項目コントロール名（定数）"
#End Region

#Region "医療費コントロール名（定数）"
#End Region
    ' 医療費情報管理テーブルから取ったデータを格納する
    ' 保存の時のデータを保持する
    ' 保存の時の医療費詳細データを保持する
    ' 集計対象期間（開始日）
    ' 集計対象期間（終了日）
    ' 医療費項目リスト
    ' 医療費内容のリスト
    ' データ取込日時
    ' 新規登録日時
    ' 最終更新ユーザコード
    ' 最終更新日時
    ' 医療費内部変数設定の時の選択される画面モード
    ' 更新フラグ
    ' 保存する時の更新フラグ
    ' 読み出しの時のフラグ

#Region "医療費明細登録画面情報"
#End Region
#End Region

#Region "イベント"

#Region "画面ロード時 ＜MEN020F030_Load＞"
    ''' <summary>
    ''' 画面ロード時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN020F030_Load(sender As Object, e As System.EventArgs) _
        Handles MyBase.Load

        ' デザイナー起動時・ロードエラー時は、以後の処理は無効
        If Me.DesignMode OrElse LoadError Then
            ' Leaving here skips all setup. Shown makes the same LoadError check, so repaint never
            ' reads a pMedCostValue that this handler did not fill.
            Return
        End If

        ' 処理開始ログ
        Call log(clsSysMst.logLevel.ROUTINE_HISTORY, "MEN020F030_Load", "画面ロード時イベント Start")

        ' 変数定義
        Dim ctls As Control() = Nothing

        ' One Try covers both the button and input setup and the data load. Any exception goes to
        ' ErrorProc and EndProc4Load, and the Finally only drops the local control array.
        Try
            ' 画面初期表示
            If ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                ' The edit-screen kind comes from the environment settings and is compared as text
                ' against CStr of the enum values. The setting must therefore hold the enum's
                ' numeric text for any branch to match.
                Dim status As String = clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.MEN_EDIT_HOSP_FLAG)

                '内容確認・修正画面
                If status = CStr(MEN000F010.Enum_EditHspFlag.eExamine) Then
                    ' Inputs are unlocked only when the environment flag and pMedCostScrMode
                    ' agree. In any other combination CanInput is left as it is.
                    If pMedCostScrMode = clsMENCOMMON.Enum_MedCostScrMode.eHspMode Then
                        btn015MEN000F010.Visible = True
                        ' Controls.Find with True also searches nested containers. A name with no
                        ' matching control returns an empty array and is skipped rather than
                        ' raising.
                        For Each dCtl In MED_COST_CTRL

                            ctls = Me.Controls.Find(dCtl, True)
                            If ctls.Length > 0 Then
                                ' The cast requires every name in MED_COST_CTRL to refer to a
                                ' BT_Number. Any other control type throws InvalidCastException,
                                ' which lands in Load's Catch.
                                CType(ctls(0), BT_Number).CanInput = True

                            End If
                        Next
                    End If

                    '入院情報詳細画面
                ElseIf status = CStr(MEN000F010.Enum_EditHspFlag.eHspDetail) Then

                    ' Detail modes show the detail-registration button instead of unlocking the
                    ' amount inputs. That button is the only way its Click handler becomes
                    ' reachable from this Load.
                    If pMedCostScrMode = clsMENCOMMON.Enum_MedCostScrMode.eHspDetailMode Then
                        btn001MEN020F030.Visible = True
                        btn015MEN000F010.Visible = True
                    End If

                    '外来基本情報修正画面
                ElseIf status = CStr(MEN000F010.Enum_EditHspFlag.eChArgeDetail) Then

                    ' This outpatient branch matches the inpatient examine branch: it unlocks
                    ' every mapped amount input when the mode is eChMode.
                    If pMedCostScrMode = clsMENCOMMON.Enum_MedCostScrMode.eChMode Then
                        btn015MEN000F010.Visible = True

                        For Each eCtl In MED_COST_CTRL
                            ctls = Me.Controls.Find(eCtl, True)
                            If ctls.Length > 0 Then
                                CType(ctls(0), BT_Number).CanInput = True
                            End If
                        Next
                    End If

                    '外来費情報詳細画面
                ElseIf status = CStr(MEN000F010.Enum_EditHspFlag.eMedCostDetail) Then

                    ' This outpatient detail branch mirrors the inpatient detail branch and shows
                    ' the detail-registration button only in eChDetailMode.
                    If pMedCostScrMode = clsMENCOMMON.Enum_MedCostScrMode.eChDetailMode Then
                        btn001MEN020F030.Visible = True
                        btn015MEN000F010.Visible = True
                    End If
                Else

                End If


            End If

            ' 各コントロールの値クリア
            setAllItemClear()

            ' Using disposes the item-master access object as soon as the list has been fetched.
            Using sclass As New clsMTM_MED_COST_ITM()
                ' 医療費項目データを取得
                pMedCostItm = sclass.getMedCostItmInfo()
            End Using

            ' 医療費項目がない場合
            If ((pMedCostItm Is Nothing) OrElse (pMedCostItm.Count = 0) OrElse _
                (setItemInfo() <= 0)) Then

                ' E0004=対象データがありません。
                showMsg("E0004")

                ' イベント終了処理
                EndProc4Load()

                ' The early return skips setMedCostValue, so pMedCostValue is not set by this
                ' load. OrElse short-circuits, so setItemInfo runs only when the list is
                ' non-empty, and a result of 0 means no row mapped to a valid column.
                Return
            End If

            '医療費内部変数設定
            setMedCostValue()

        Catch ex As Exception

            ' イベントエラー処理
            ErrorProc(ex, True)

            ' イベント終了処理
            EndProc4Load()

        Finally

            ' 後始末
            ctls = Nothing
        End Try

    End Sub
#End Region

#Region "画面初回起動時イベント ＜MEN020F030_Shown＞"
    ''' <summary>
    ''' 画面初回起動時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN020F030_Shown(sender As Object, e As System.EventArgs) _
        Handles Me.Shown

        ' デザイナー起動時・ロードエラー時は、以後の処理は無効
        If Me.DesignMode OrElse LoadError Then
            ' This handler has the same guard as Load, because repaint depends on state that only
            ' a successful Load creates.
            Return
        End If

        ' 処理開始ログ
        Call log(clsSysMst.logLevel.ROUTINE_HISTORY, "MEN020F030_Shown", "画面初回起動時イベント Start")

        ' repaint writes the baseline amounts and dates to the screen and moves focus. A
        ' KeyNotFoundException from a missing key is routed to ErrorProc and EndProc4Shown.
        Try

            '項目のセット
            repaint()

        Catch ex As Exception

            ' イベントエラー処理
            ErrorProc(ex, True)

            ' イベント終了処理
            EndProc4Shown()

        End Try
    End Sub
#End Region

#Region "明細登録クリックイベント＜btn001MEN020F030_Click＞"
    ''' <summary>
    ''' 明細登録クリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn001MEN020F030_Click(sender As Object, e As System.EventArgs) _
        Handles btn001MEN020F030.Click

        ' 処理開始ログ
        log(clsSysMst.logLevel.ROUTINE_HISTORY, "btn001MEN020F030_Click", "明細登録クリックイベント Start")

        ' The Boolean returned by showMedCostListForm is ignored here. In any non-detail mode it
        ' opens nothing, but Load only shows this button in detail modes.
        Try

            ' This call opens the detail list screen, passing the current key, the period and
            ' MedCostDetails.
            showMedCostListForm()

        Catch ex As Exception

            ' イベントエラー処理
            ErrorProc(ex, True)

        End Try

    End Sub

#End Region

#End Region

#Region "内部関数"

#Region "全項目名のクリア ＜setAllItemClear＞"
    ''' <summary>
    ''' 全項目名のクリア
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setAllItemClear()

        ' 処理開始ログ出力
        log(clsSysMst.logLevel.DEBUG_HISTORY, "setAllItemClear", "全項目名のクリア Start")

        ' The same array variable is reused for each Find lookup in the three loops below.
        Dim ctls As Control() = Nothing

        ' Every checkbox, label and amount input is hidden so that setItemInfo can show only the
        ' items that exist in the master. Any control left visible here would stay on screen with
        ' no item behind it.
        Try
            ' 医療費合計のフラグ
            For Each hFg In TOTAL_FLG_CTRL
                ctls = Me.Controls.Find(hFg, True)

                If ctls.Length > 0 Then

                    ' The cast assumes every TOTAL_FLG_CTRL name refers to a BT_CheckBox. A
                    ' control of another type throws, and the exception is rethrown to the caller.
                    CType(ctls(0), BT_CheckBox).Visible = False
                End If
            Next
            ' 医療費項目
            For Each bNM In MED_COST_NM_CTRL

                ctls = Me.Controls.Find(bNM, True)

                If ctls.Length > 0 Then

                    CType(ctls(0), Label).Visible = False
                End If
            Next
            ' 医療費
            For Each bVal In MED_COST_CTRL
                ctls = Me.Controls.Find(bVal, True)

                If ctls.Length > 0 Then

                    CType(ctls(0), BT_Number).Visible = False
                End If
            Next
        Catch ex As Exception

            ' Throw without an argument keeps the original stack trace for Load's handler.
            Throw
        Finally

            ' 後始末
            ctls = Nothing
        End Try

    End Sub
#End Region

#Region "項目設定 ＜setItemInfo＞"
    ''' <summary>
    ''' 項目設定
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function setItemInfo() As Integer

        ' 処理開始ログ出力
        log(clsSysMst.logLevel.DEBUG_HISTORY, "setItemInfo", "項目設定 Start")

        ' 変数定義
        Dim ctls As Control() = Nothing
        Dim MedCostList As ArrayList = Nothing
        Dim cls As clsMENCOMMON = Nothing
        Dim cnt As Integer = 0
        Dim idx As Integer

        Try
            ' This helper is used only to turn TOTAL_OBJECT_FLG into a checkbox state.
            cls = New clsMENCOMMON()

            ' #1データ行＝画面１列
            For Each iRec As datMTM_MED_COST_ITM In pMedCostItm

                ' A master row is skipped when its name is empty, its code is not an integer, or
                ' its code falls outside 1 to TOTAL_FLG_CTRL.Length. For example, code "07" parses
                ' to 7 and uses index 6, the seventh checkbox, label and input, while "0" or "AB"
                ' are skipped. The three control-name arrays are indexed in parallel, so each must
                ' be at least as long as TOTAL_FLG_CTRL.
                If iRec.MED_COST_NM = String.Empty OrElse _
                Not Integer.TryParse(iRec.MED_COST_CD, idx) OrElse _
                idx <= 0 OrElse _
                idx > TOTAL_FLG_CTRL.Length Then
                    Continue For
                End If
                '<<  20140924 ADD Start  >>
                ' 課税対象額のチェックボックス
                ctls = Me.Controls.Find(TOTAL_FLG_CTRL(idx - 1), True)
                ' A second row with the same code rewrites the same controls, and the later row's
                ' name and flag win. cnt still counts both rows.
                If ctls.Length > 0 Then
                    With CType(ctls(0), BT_CheckBox)
                        .Visible = True
                        .Checked = cls.getCheckBoxValue(iRec.TOTAL_OBJECT_FLG)
                    End With
                End If
                '<<  20140924 ADD End  >>
                ' 医療費項目
                ctls = Me.Controls.Find(MED_COST_NM_CTRL(idx - 1), True)

                ' The label takes the item name as its text, so the screen shows the column
                ' captions in master order.
                If ctls.Length > 0 Then
                    With CType(ctls(0), Label)
                        .Visible = True
                        .Text = iRec.MED_COST_NM
                    End With
                End If

                ' 医療費内容　BT_Number
                ctls = Me.Controls.Find(MED_COST_CTRL(idx - 1), True)

                ' The amount input is only made visible here. Its value is written later by
                ' repaint from pMedCostValue.
                If ctls.Length > 0 Then
                    With CType(ctls(0), BT_Number)
                        .Visible = True
                    End With
                End If

                ' 処理カウント
                cnt += 1

            Next
            ' 処理件数を返す
            Return cnt

        Catch ex As Exception

            Throw
        Finally

            ' 後始末
            cls = Nothing
            MedCostList = Nothing
            ctls = Nothing

        End Try

    End Function
#End Region

#Region "入力値変更チェック ＜chkUpdate＞"
    ''' <summary>
    ''' 入力値変更チェック
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function chkUpdate() As Boolean

        ' 処理開始ログ出力
        log(clsSysMst.logLevel.DEBUG_HISTORY, "chkUpdate", "入力値変更チェック Start")
        ' chkUpdate compares each input against the baseline stored in pMedCostValue and stops at
        ' the first difference.
        Dim ctls As Control() = Nothing
        Dim val As String
        Dim chkVal As Integer

        Try
            ' 医療費コントロールに入力したデータと医療費テーブルから取ったデータは一致かどうかを検証する
            For Each val In MED_COST_CTRL

                ctls = Me.Controls.Find(val, True)
                If ctls.Length > 0 Then

                    ' CInt rounds half to even, so an entry of 12.5 compares as 12 and 13.5
                    ' compares as 14. UpdProc uses the same conversion, so both sides round the
                    ' same way.
                    chkVal = CInt(CType(ctls(0), BT_Number).DblValue)
                    ' 表示した情報を比較する
                    If Not pMedCostValue(val).Equals(chkVal) Then
                        ' Returning at the first mismatch is enough, because PreUpdProc only needs
                        ' to know whether anything changed.
                        Return True
                    End If
                End If
            Next

            ' Reaching this line means every found input equals its baseline. Names that have no
            ' control are not compared at all.
            Return False

        Catch ex As Exception

            Throw
        Finally

            ' 後始末
            ctls = Nothing
        End Try
    End Function
#End Region

#Region "医療費明細一覧画面表示 ＜showMedCostList＞"
    ''' <summary>
    ''' 医療費明細一覧画面表示
    ''' </summary>
    Private Function showMedCostListForm() As Boolean

        '処理開始ログ
        log(clsSysMst.logLevel.DEBUG_HISTORY, "showMedCostListForm", "医療費明細一覧画面表示 Start")

        Try
            ' The field is cleared before a fresh detail form is built, so a form from an earlier
            ' click is never reused.
            frmMEN020F050 = Nothing
            Select Case pMedCostScrMode
                ' In inpatient detail mode the child screen is keyed by patient number and history
                ' number. The outpatient branch below adds ChNo. Both branches pass the period
                ' dates and MedCostDetails.
                Case clsMENCOMMON.Enum_MedCostScrMode.eHspDetailMode

                    '患者番号 + 入院履歴番号がキー項目の場合（入院時）
                    frmMEN020F050 = New MEN020F050(ExeMode, _
                                                   PatientNo, _
                                                   HspHistoryNo, _
                                                   pDateSt, _
                                                   pDateEd, _
                                                   Me.MedCostDetails)

                    Call nextForm(frmMEN020F050)

                Case clsMENCOMMON.Enum_MedCostScrMode.eChDetailMode

                    '患者番号 + 入院履歴番号 + 通院NOがキー項目の場合（通院時）
                    frmMEN020F050 = New MEN020F050(ExeMode, _
                                                   PatientNo, _
                                                   HspHistoryNo, _
                                                   ChNo, _
                                                   pDateSt, _
                                                   pDateEd, _
                                                   Me.MedCostDetails)

                    Call nextForm(frmMEN020F050)
                ' In non-detail modes no screen opens and the method reports False.
                Case Else
                    Return False
            End Select
            Return True
        Catch ex As Exception

            Throw
        End Try
    End Function
#End Region

#Region "医療費内部変数設定 ＜setMedCostValue＞"
    ''' <summary>
    ''' 医療費内部変数設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setMedCostValue()

        ' 処理開始ログ出力
        log(clsSysMst.logLevel.DEBUG_HISTORY, "setMedCostValue", "医療費内部変数設定 Start")

        Try

            ' 医療費費用内容を保持するために、初期化
            If pMedCostOneRec Is Nothing Then
                ' A blank record is created only when none has been loaded. In entry mode it
                ' becomes a new registration: updFlg is set to eEmpty and the three key fields are
                ' copied from the form. In other modes no key is set here.
                pMedCostOneRec = New datMTI_MED_COST_OneRec

                ' 新規登録の場合、更新フラグを新規と設定する。
                If ExeMode = MEN000F010.Enum_ExeMode.eEntry Then
                    updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty
                    ' キー項目を取得する
                    With pMedCostOneRec
                        ' 患者番号
                        .PATIENT_NO = PatientNo
                        ' 通院入院履歴番号
                        .HSP_HISTORY_NO = HspHistoryNo
                        ' 通院NO
                        .CH_NO = ChNo
                    End With
                End If
            End If

            ' 医療費の数値をコード＆コントロールに表示する
            pMedCostValue = New SortedList(Of String, Integer)
            ' Each key is a control name, so repaint, chkUpdate and UpdProc can look values up by
            ' the same names. MED_COST_CTRL(i) pairs with MED_COST(i+1); for example
            ' MED_COST_CTRL(0) holds MED_COST01. Add throws on a duplicate key, so the first 45
            ' names must all be distinct.
            With pMedCostOneRec

                pMedCostValue.Add(MED_COST_CTRL(0), .MED_COST01)
                pMedCostValue.Add(MED_COST_CTRL(1), .MED_COST02)
                pMedCostValue.Add(MED_COST_CTRL(2), .MED_COST03)
                pMedCostValue.Add(MED_COST_CTRL(3), .MED_COST04)
                pMedCostValue.Add(MED_COST_CTRL(4), .MED_COST05)
                pMedCostValue.Add(MED_COST_CTRL(5), .MED_COST06)
                pMedCostValue.Add(MED_COST_CTRL(6), .MED_COST07)
                pMedCostValue.Add(MED_COST_CTRL(7), .MED_COST08)
                pMedCostValue.Add(MED_COST_CTRL(8), .MED_COST09)
                pMedCostValue.Add(MED_COST_CTRL(9), .MED_COST10)
                pMedCostValue.Add(MED_COST_CTRL(10), .MED_COST11)
                pMedCostValue.Add(MED_COST_CTRL(11), .MED_COST12)
                pMedCostValue.Add(MED_COST_CTRL(12), .MED_COST13)
                pMedCostValue.Add(MED_COST_CTRL(13), .MED_COST14)
                pMedCostValue.Add(MED_COST_CTRL(14), .MED_COST15)
                pMedCostValue.Add(MED_COST_CTRL(15), .MED_COST16)
                pMedCostValue.Add(MED_COST_CTRL(16), .MED_COST17)
                pMedCostValue.Add(MED_COST_CTRL(17), .MED_COST18)
                pMedCostValue.Add(MED_COST_CTRL(18), .MED_COST19)
                pMedCostValue.Add(MED_COST_CTRL(19), .MED_COST20)
                pMedCostValue.Add(MED_COST_CTRL(20), .MED_COST21)
                pMedCostValue.Add(MED_COST_CTRL(21), .MED_COST22)
                pMedCostValue.Add(MED_COST_CTRL(22), .MED_COST23)
                pMedCostValue.Add(MED_COST_CTRL(23), .MED_COST24)
                pMedCostValue.Add(MED_COST_CTRL(24), .MED_COST25)
                pMedCostValue.Add(MED_COST_CTRL(25), .MED_COST26)
                pMedCostValue.Add(MED_COST_CTRL(26), .MED_COST27)
                pMedCostValue.Add(MED_COST_CTRL(27), .MED_COST28)
                pMedCostValue.Add(MED_COST_CTRL(28), .MED_COST29)
                pMedCostValue.Add(MED_COST_CTRL(29), .MED_COST30)
                pMedCostValue.Add(MED_COST_CTRL(30), .MED_COST31)
                pMedCostValue.Add(MED_COST_CTRL(31), .MED_COST32)
                pMedCostValue.Add(MED_COST_CTRL(32), .MED_COST33)
                pMedCostValue.Add(MED_COST_CTRL(33), .MED_COST34)
                pMedCostValue.Add(MED_COST_CTRL(34), .MED_COST35)
                pMedCostValue.Add(MED_COST_CTRL(35), .MED_COST36)
                pMedCostValue.Add(MED_COST_CTRL(36), .MED_COST37)
                pMedCostValue.Add(MED_COST_CTRL(37), .MED_COST38)
                pMedCostValue.Add(MED_COST_CTRL(38), .MED_COST39)
                pMedCostValue.Add(MED_COST_CTRL(39), .MED_COST40)
                pMedCostValue.Add(MED_COST_CTRL(40), .MED_COST41)
                pMedCostValue.Add(MED_COST_CTRL(41), .MED_COST42)
                pMedCostValue.Add(MED_COST_CTRL(42), .MED_COST43)
                pMedCostValue.Add(MED_COST_CTRL(43), .MED_COST44)
                pMedCostValue.Add(MED_COST_CTRL(44), .MED_COST45)
                ' データ取込日時
                pDataCaptureDt = .DATA_CAPTURE_DT
                ' 新規登録の場合、更新フラグを新規と設定する。
                If .LASTUPD_DT.Equals(DateTime.MinValue) AndAlso updFlg = clsMENCOMMON.Enum_UpdFlg.eInit Then
                    updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty
                Else
                    ' For an existing record, the original registration time is kept so that
                    ' UpdProc can write it back unchanged.
                    pNewRegDt = .NEW_REG_DT
                End If
                ' The last-updater and last-update time are copied whether the record is new or
                ' existing. The screen shows them, and UpdProc overwrites them.
                pLastUpdUserCd = .LASTUPDUSER_CD
                pLastUpdDt = .LASTUPD_DT
            End With

        Catch ex As Exception

            Throw
        End Try
    End Sub
#End Region

#Region "画面再描画 ＜repaint＞"
    ''' <summary>
    ''' 画面再描画
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub repaint()

        ' 処理開始ログ出力
        log(clsSysMst.logLevel.DEBUG_HISTORY, "repaint", "画面再描画 Start")

        ' 変数宣言
        Dim cMng As clsMENCOMMON = Nothing
        Dim ctls As Control() = Nothing

        Try
            ' 初期化
            cMng = New clsMENCOMMON()
            ' 医療費の数値をコード＆コントロールに表示する
            For Each tCel In MED_COST_CTRL

                ' Every amount input, including hidden ones, is filled from the baseline. An
                ' indexer lookup on a name missing from pMedCostValue throws KeyNotFoundException.
                ctls = Me.Controls.Find(tCel, True)

                If ctls.Length > 0 Then

                    With CType(ctls(0), BT_Number)
                        .Text = pMedCostValue(tCel).ToString()
                    End With
                End If
            Next

            ' 最終更新日時
            lbl144MEN020F030.Text = cMng.getDateFormat(pLastUpdDt)
            ' データ取込日時
            lbl146MEN020F030.Text = cMng.getDateFormat(pDataCaptureDt)
            ' 新規登録日時
            lbl148MEN020F030.Text = cMng.getDateFormat(pNewRegDt)

            'チェック画面の文字入力欄にフォーカス
            For Each cName In MED_COST_CTRL

                ' Focus goes to the first input that accepts input, in MED_COST_CTRL order, and
                ' the Return ends the method there.
                ctls = Me.Controls.Find(cName, True)

                If ctls.Length > 0 AndAlso _
                    (CType(ctls(0), BT_Number).CanInput = True) Then

                    ctls(0).Focus()
                    Return
                End If
            Next

            ' 上記フォーカス対象なしの場合の対応
            If btn001MEN020F030.Visible Then
                ' When no input is editable, focus falls to the detail button if it is shown, and
                ' otherwise to btn018MEN000F010.
                btn001MEN020F030.Focus()
            Else
                btn018MEN000F010.Focus()
            End If

        Catch ex As Exception

            Throw
        Finally

            ' 後始末
            cMng = Nothing
            ctls = Nothing

        End Try

    End Sub
#End Region

#End Region

#Region "オーバーライド関数"

#Region "更新前チェック処理     ＜PreUpdChkData＞"
    ''' <summary>
    ''' 更新前チェック処理
    ''' </summary>
    ''' <returns>True：入力エラーなし　False：入力エラーあり</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdChkData() As Boolean

        ' 処理開始ログ出力
        log(clsSysMst.logLevel.DEBUG_HISTORY, "PreUpdChkData", "更新前チェック処理 Start")

        ' ValidateChildren raises Validating on the child controls. It returns False if any
        ' handler cancels, which blocks the save.
        Try

            ' 入力エラーなし
            Return ValidateChildren()


        Catch ex As Exception

            Throw
        End Try

    End Function
#End Region

#Region "更新前処理      ＜PreUpdProc＞"
    ''' <summary>
    ''' 更新前処理
    ''' </summary>
    ''' <returns>更新前チェック結果
    '''          True：更新データあり　False：更新データなし</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdProc() As Boolean

        ' 処理開始ログ出力
        log(clsSysMst.logLevel.DEBUG_HISTORY, "PreUpdProc", "更新前処理 Start")

        Try
            ' 入力値変更なし
            If Not rcvFlg AndAlso Not chkUpdate() Then
                Return False
            End If

            Return True

        Catch ex As Exception

            Throw
        End Try

    End Function
#End Region

#Region "更新前確認処理      ＜PreUpdConfirm＞"
    ''' <summary>
    ''' 更新前確認処理
    ''' </summary>
    ''' <returns>メッセージ選択結果値</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdConfirm() As MsgBoxResult

        ' 処理開始ログ出力
        log(clsSysMst.logLevel.DEBUG_HISTORY, "PreUpdConfirm", "更新前確認処理 Start")

        Try

            ' New registrations skip the confirmation and are answered Yes. Existing records use
            ' the base form's confirmation.
            If updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty Then
                ' 新規の場合
                Return MsgBoxResult.Yes
            Else
                Return MyBase.PreUpdConfirm()
            End If

        Catch ex As Exception

            Throw
        End Try

    End Function
#End Region

#Region "チェック処理     ＜ChkData＞"
    ''' <summary>
    ''' チェック処理
    ''' </summary>
    ''' <returns>True：成功　False：失敗</returns>
    ''' <remarks></remarks>
    Public Overrides Function ChkData() As Boolean

        ' 処理開始ログ出力
        log(clsSysMst.logLevel.DEBUG_HISTORY, "ChkData", "チェック処理 Start")

        ' 変数宣言
        Dim ctls As Control() = Nothing


        Try

            ' A single nonzero amount means the record is kept. eInit becomes eUpdate, while
            ' eEmpty stays eEmpty so the record is still inserted as new. For example, if input 3
            ' holds 1500 and the flag is eInit, the result is eUpdate.
            For Each tCel In MED_COST_CTRL

                ctls = Me.Controls.Find(tCel, True)

                ' 医療費コントロールが取得できた場合
                If ctls.Length > 0 AndAlso _
                    CType(ctls(0), BT_Number).DblValue <> 0 Then
                    If updFlg <> clsMENCOMMON.Enum_UpdFlg.eEmpty Then
                        updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate
                    End If
                    Return True
                End If
            Next
            ' When every found input is 0, the flag becomes eDelete, even for a new registration.
            ' For example, 45 zeros with eInit gives eDelete. The method returns True in every
            ' branch.
            updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete
            Return True

        Catch ex As Exception

            Throw
        Finally

            ' 後始末
            ctls = Nothing

        End Try

    End Function
#End Region

#Region "更新処理       ＜UpdProc＞"
    ''' <summary>
    ''' 更新処理
    ''' </summary>
    ''' <returns>True：正常終了　False：異常終了</returns>
    ''' <remarks></remarks>
    Public Overrides Function UpdProc() As Boolean

        ' 処理開始ログ出力
        log(clsSysMst.logLevel.DEBUG_HISTORY, "UpdProc", "更新処理 Start")

        ' 変数宣言
        Dim ctls As Control() = Nothing

        ' FormReturn is set to eModify before any values are copied.
        Try

            ' リターン値の設定（更新成功）
            FormReturn = XCM.frmBase.Enum_FormReturn.eModify

            ' 医療費コントロールの数値を内部変数に設定する
            For Each tCel In MED_COST_CTRL

                ctls = Me.Controls.Find(tCel, True)

                ' 医療費コントロールが取得できた場合
                If ctls.Length > 0 Then
                    With CType(ctls(0), BT_Number)
                        ' The saved inputs become the new baseline, so a later chkUpdate compares
                        ' against what was just stored.
                        pMedCostValue(tCel) = CInt(.DblValue)
                    End With
                End If
            Next

            ' 更新フラグの状況
            If updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete Then
                ' 削除した場合
                pLastUpdUserCd = Nothing
                ' A deletion clears the last-update user and time but leaves pNewRegDt untouched.
                pLastUpdDt = Nothing
            Else
                ' 1、新規の場合
                If updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty Then
                    ' Only a new registration stamps the registration time. Updates keep the time
                    ' that was loaded in setMedCostValue.
                    pNewRegDt = Now
                End If
                ' ユーザID
                pLastUpdUserCd = _userID
                pLastUpdDt = Now
            End If

            ' TryGetValue writes each amount straight into its MED_COST field. A missing key
            ' stores 0, so the record never keeps a stale amount.
            With pMedCostOneRec
                '医療費の数値をpMedCostOneRecに設定
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(0), .MED_COST01) Then .MED_COST01 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(1), .MED_COST02) Then .MED_COST02 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(2), .MED_COST03) Then .MED_COST03 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(3), .MED_COST04) Then .MED_COST04 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(4), .MED_COST05) Then .MED_COST05 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(5), .MED_COST06) Then .MED_COST06 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(6), .MED_COST07) Then .MED_COST07 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(7), .MED_COST08) Then .MED_COST08 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(8), .MED_COST09) Then .MED_COST09 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(9), .MED_COST10) Then .MED_COST10 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(10), .MED_COST11) Then .MED_COST11 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(11), .MED_COST12) Then .MED_COST12 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(12), .MED_COST13) Then .MED_COST13 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(13), .MED_COST14) Then .MED_COST14 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(14), .MED_COST15) Then .MED_COST15 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(15), .MED_COST16) Then .MED_COST16 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(16), .MED_COST17) Then .MED_COST17 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(17), .MED_COST18) Then .MED_COST18 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(18), .MED_COST19) Then .MED_COST19 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(19), .MED_COST20) Then .MED_COST20 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(20), .MED_COST21) Then .MED_COST21 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(21), .MED_COST22) Then .MED_COST22 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(22), .MED_COST23) Then .MED_COST23 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(23), .MED_COST24) Then .MED_COST24 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(24), .MED_COST25) Then .MED_COST25 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(25), .MED_COST26) Then .MED_COST26 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(26), .MED_COST27) Then .MED_COST27 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(27), .MED_COST28) Then .MED_COST28 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(28), .MED_COST29) Then .MED_COST29 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(29), .MED_COST30) Then .MED_COST30 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(30), .MED_COST31) Then .MED_COST31 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(31), .MED_COST32) Then .MED_COST32 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(32), .MED_COST33) Then .MED_COST33 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(33), .MED_COST34) Then .MED_COST34 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(34), .MED_COST35) Then .MED_COST35 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(35), .MED_COST36) Then .MED_COST36 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(36), .MED_COST37) Then .MED_COST37 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(37), .MED_COST38) Then .MED_COST38 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(38), .MED_COST39) Then .MED_COST39 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(39), .MED_COST40) Then .MED_COST40 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(40), .MED_COST41) Then .MED_COST41 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(41), .MED_COST42) Then .MED_COST42 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(42), .MED_COST43) Then .MED_COST43 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(43), .MED_COST44) Then .MED_COST44 = 0
                If Not pMedCostValue.TryGetValue(MED_COST_CTRL(44), .MED_COST45) Then .MED_COST45 = 0

                ' 新規登録日時
                .NEW_REG_DT = pNewRegDt
                ' 最終更新ユーザコード
                .LASTUPDUSER_CD = pLastUpdUserCd
                ' 最終更新日
                .LASTUPD_DT = pLastUpdDt

            End With
            ' After a deletion the saved snapshot is dropped. The flag goes back to eUpdate only
            ' when MedCostDetails exists, so without details savFlg records eDelete.
            If updFlg = clsMENCOMMON.Enum_UpdFlg.eDelete Then
                pMedCostOneRecSav = Nothing
                If Not MedCostDetails Is Nothing Then
                    updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate
                End If
            Else
                ' Copy keeps a snapshot separate from the working record. Setting the flag to
                ' eUpdate makes the next save of this same record an update rather than a second
                ' new registration.
                pMedCostOneRecSav = pMedCostOneRec.Copy()
                updFlg = clsMENCOMMON.Enum_UpdFlg.eUpdate
            End If
            ' The saved details and savFlg hold the outcome of this save. Clearing rcvFlg means
            ' PreUpdProc will again require a real change before the next save.
            pMedCostDetailsSav = MedCostDetails
            savFlg = updFlg
            rcvFlg = False

            Return True

        Catch ex As Exception

            Throw
        Finally

            ' 後始末
            ctls = Nothing

        End Try

    End Function
#End Region

#End Region

End Class
