' Sets up and runs the patient history screen: the load handler checks the exclusive start state,
' applies the user's authority and environment and config settings to the two multi-row lists
' (admission history mlr017 and department history mlr025), and reads plan and finish status
' codes. It then starts two background threads and applies the lend item captions. The shown
' handler restores last-used control values and the setup mode, then either runs the XSP170F010
' step (menu start) or repaints. The later handlers print or preview reports and move the screen's
' key state, HspHistoryNo and ChNo, as rows are selected or the list's DataSource changes. Load
' failures and missing master data end the screen through EndProc4Load.
Imports System.Threading
Imports System.Reflection
Imports XCM.clsXCMCommon
Imports XCM.clsSysMst
Imports XCM.clsConst
Imports XCM.datEnv.Enum_ENV
Imports XCM.clsConst.Enum_Lenditem
Imports XCM.clsBmp.Enum_BmpType
Imports XCM.clsSysMst.logLevel
Imports XSP.clsComboCom.Enum_ComboType
Imports XCM.clsXCMCommon.Enum_DB_KBN

Partial Public Class MEN010F010
  Inherits MEN000F020

#Region "[M]イベント"

#Region " [M]フォームロード時 "

  ''' <summary>
  ''' Returns at once in the designer or after an earlier load error. Any failed check below shows
  ''' its message, calls EndProc4Load and returns, so the rest of the setup is skipped.
  ''' </summary>
  Private Sub MEN010F010_Load(sender As Object, e As EventArgs) _
  Handles MyBase.Load
    If Me.DesignMode OrElse Me.LoadError Then
      Return
    End If

    '画面ロード時 Start
    log(cDebug, "MEN010F010_Load", "画面ロード時 Start")

    Dim clsXTM_USER As XSP.clsXTM_USER = Nothing
    Dim clsCombo As XSP.clsComboCom = Nothing
    Dim lendItemColor As Color = Nothing
    Dim iTmp As Integer = Nothing
    Dim iFixedCd As Integer = Nothing

    Try
      '==========================================
      '①排他処理中ではない
      '==========================================
      Dim bStart As Boolean = True
      ' Each branch compares a constant True with the whole expression, so it is an ordinary If on
      ' that expression. A menu start calls setStartStatus(True), and a start from another screen
      ' calls it with the patient number. If the mode does not match or setStartStatus returns
      ' False, the load ends.
      If bStart = (eRunMode = Enum_RunMode.eFromMenu AndAlso setStartStatus(True)) Then
        pbExclusive = False
      ElseIf bStart = (eRunMode = Enum_RunMode.eFromOther AndAlso setStartStatus(PatientNo)) Then
        pbExclusive = False
      Else
        Call EndProc4Load() : Return
      End If

      '==========================================
      '②初期表示
      '==========================================
      setButtonBMP(btn002MEN010F010, eButtonIco003)    '病歴
      setButtonBMP(btn003MEN010F010, eButtonIco002)    '病歴
      setButtonBMP(btn005MEN010F010, eButtonIco003)    '科歴
      setButtonBMP(btn006MEN010F010, eButtonIco002)    '科歴

      setButtonBMP(btn013MEN010F010, eButtonIco003, False)   '入院歴
      setButtonBMP(btn019MEN010F010, eButtonIco003, False)   '入院歴内の移動歴

      '==========================================
      '③権限別制御
      '==========================================
      clsXTM_USER = New XSP.clsXTM_USER

      '-----------------------------------------------
      'ユーザー権限マスタ
      '-----------------------------------------------
      'For 全ユーザーの判断時
      Dim bAuth As Boolean = False
      '◆処理内容
      If bAuth = (ExeMode = Enum_ExeMode.eEntry OrElse _
                  clsXTM_USER.getAuthority(XSP.clsXTM_USER.Enum_Authority.eOperation)) Then
        '－操作無し
        grp001MEN010F010.Visible = False
        ' bAuth is False, so this branch runs only when the expression is False: not entry mode
        ' and no operation authority. Every operation group, label and button listed here is
        ' hidden.
        lbl026MEN010F010.Visible = False
        grp004MEN010F010.Visible = False
        lbl027MEN010F010.Visible = False

        btn013MEN010F010.Visible = False
        btn014MEN010F010.Visible = False

        btn012MEN000F010.Visible = False
        btn019MEN010F010.Visible = False
        btn020MEN010F010.Visible = False
        btn022MEN010F010.Visible = False
      ElseIf bAuth = clsXTM_USER.getAuthority(XSP.clsXTM_USER.Enum_Authority.eHspReference) Then
        '－病歴ナビ
        grp001MEN010F010.Visible = False
        ' Reached by a user with operation authority or in entry mode, and taken when that user
        ' lacks history reference authority. It hides the same set as above except
        ' btn012MEN000F010.
        lbl026MEN010F010.Visible = False
        grp004MEN010F010.Visible = False
        lbl027MEN010F010.Visible = False

        btn013MEN010F010.Visible = False
        btn014MEN010F010.Visible = False

        btn019MEN010F010.Visible = False
        btn020MEN010F010.Visible = False
        btn022MEN010F010.Visible = False
      ElseIf bAuth = clsXTM_USER.getAuthority(XSP.clsXTM_USER.Enum_Authority.eBarcodePrint) Then
        '－医療文書参照
        btn014MEN010F010.Visible = False
        ' Taken when the user has history reference authority but lacks barcode print authority,
        ' so only the two buttons here are hidden.
        btn022MEN010F010.Visible = False
      Else
        '－全権限
      End If

      '==========================================
      '④環境マスタから読込
      '==========================================
      With ctlEnvData
        '-----------------------------------------------
        '環境マスタから
        '-----------------------------------------------
        '病名検索コード
        mlr017MEN010F010.HeaderText("lbl002MEN010C010") = .getEnv(cMonSrchName)
        mlr025MEN010F010.HeaderText("lbl002MEN010C012") = .getEnv(cMonSrchName)

        '集計
        If Integer.TryParse(.getEnv(cTotalOptr), iTmp) _
        AndAlso iTmp <> 0 Then
          '－直接参照貸出数量集計の以外の場合
        Else
          ' The total buttons stay visible only when the setting parses to a non-zero integer. An
          ' empty, non-numeric or 0 value hides them.
          btn014MEN010F010.Visible = False
          btn022MEN010F010.Visible = False
        End If

        'ガン
        If Integer.TryParse(.getEnv(cGanFlg), iTmp) _
        AndAlso iTmp <> 0 Then
          '－ガン-YESの場合
        Else
          ' Only clears the flag, never sets it, so an unparsable or 0 value hides the cancer
          ' columns below. Any other value keeps the flag's earlier value.
          flgDispCancer = False
        End If

        'ガン時、
        If Not flgDispCancer Then
          'ガン項目は非表示
          mlr025MEN010F010.HeaderVisible("lbl017MEN010C012") = False
          'ガンに使っている列をNAMEに
          mlr025MEN010F010.HeaderControls("lbl016MEN010C012").Left = _
            mlr025MEN010F010.HeaderControls("lbl013MEN010C012").Left

          '科歴-Singleを変更した場合は以下も変更
          'ガン非表示時、ガン明細（複数行の中）を非表示
          mlr025MEN010F010.DetailVisible(MEN010C013.CST_CH_DETAIL_CANCER) = False
        End If

        'カレンダー対象
        If Not Integer.TryParse(.getEnv(cCalTgt), iTmp) Then
          ' An unparsable calendar setting is treated as 0.
          iTmp = 0
        End If
        ' 0 hides the calendar column in both lists. 1 or 2 hides it only in the department list.
        ' Any other value, for example 3, leaves both visible.
        Select Case iTmp
          Case 0
            '－未使用
            mlr017MEN010F010.HeaderVisible("lbl012MEN010C010") = False
            mlr017MEN010F010.DetailVisible("lbl013MEN010C011") = False
            mlr025MEN010F010.HeaderVisible("lbl012MEN010C012") = False
            mlr025MEN010F010.DetailVisible("lbl015MEN010C013") = False
          Case 1, 2
            '－入院歴
            mlr025MEN010F010.HeaderVisible("lbl012MEN010C012") = False
            mlr025MEN010F010.DetailVisible("lbl015MEN010C013") = False
        End Select
      End With

      '----------------------------
      '設定マスタデータの取得
      '----------------------------
      With ctlConfigData
        'BTG文書関連図表ディレクトリ
        If String.IsNullOrEmpty(.BtgDir) OrElse _
           Not IO.Directory.Exists(.BtgDir) Then
          ' The related-figure button is shown only when the configured directory path is
          ' non-empty and exists on disk.
          btn021MEN010F010.Visible = False
        End If
      End With

      '-----------------------------------------------
      '完了・計画ステイタスコードの取得
      '-----------------------------------------------
      clsCombo = New XSP.clsComboCom
      ' The connection and the combo table are disposed at the end of these blocks. If the table
      ' is Nothing or empty, both status code fields keep their previous values.
      Using clsDB As New XCM.clsDB(ctlConfigData, False)
        Using dtCnrRegStatus As DataTable = clsCombo.getCombo(clsDB, eCnrRegStatus)
          If dtCnrRegStatus IsNot Nothing AndAlso dtCnrRegStatus.Rows.Count > 0 Then
            For Each drCnrRegStatus As DataRow In dtCnrRegStatus.Rows
              ' Rows whose FIXED_CD is not an integer, or is not 1 or 2, are ignored. If several
              ' rows share a FIXED_CD, the last one read wins.
              If Integer.TryParse(drCnrRegStatus.Item("FIXED_CD").ToString, iFixedCd) Then
                Select Case iFixedCd
                  Case 1
                    strCnrRegStatusPlan = drCnrRegStatus.Item("REG_STATUS_CD").ToString
                  Case 2
                    strCnrRegStatusFinish = drCnrRegStatus.Item("REG_STATUS_CD").ToString
                End Select
              End If
            Next
          End If
        End Using
      End Using

      '==========================================
      '〇スレッド準備
      '==========================================
      '病歴正常ステータスコード、補助科データ
      Dim thItems As New Thread(New ThreadStart(AddressOf threadProc1_GetItems))
      ' Neither thread is joined here, so the rest of Load, and later Shown, run while they are
      ' still working.
      thItems.Start()

      '移動種別コード、科入院の関連
      Dim thRel As New Thread(New ThreadStart(AddressOf threadProc2_GetRel))
      thRel.Start()
      '==========================================
      '⑤科歴明細色
      '==========================================
      mlr025MEN010F010.DetailForeColor(MEN010C013.CST_CH_DETAIL_REG_STATUS) = Color.Black
      mlr025MEN010F010.DetailFontStyle(MEN010C013.CST_CH_DETAIL_REG_STATUS) = FontStyle.Regular

      '==========================================
      '⑥各貸出物の表示
      '==========================================
      If LendItemMst Is Nothing OrElse _
         Me(eLendItem1) Is Nothing OrElse _
         Me(eLendItem2) Is Nothing Then
        ' Lend item master data and lend items 1 and 2 are required. If any is missing, error
        ' E0009 names the master, and the load ends before any captions are set.
        showMsg("E0009", New String() {"貸出物マスタ", "マスタ保守", Nothing}) : Call EndProc4Load() : Return
      End If

      '客観的所見
      With Me(eLendItem1)
        ' The lend item's short name becomes the header caption in both lists, and the matching
        ' header and detail cells get lendItemColor.
        mlr017MEN010F010.HeaderText("lbl017MEN010C010") = .LENDITEM_RNM
        mlr025MEN010F010.HeaderText("lbl021MEN010C012") = .LENDITEM_RNM

        mlr017MEN010F010.HeaderForeColor(MEN010C010.CST_HSP_HEADER_RECORD) = lendItemColor
        mlr017MEN010F010.DetailForeColor(MEN010C011.CST_HSP_DETAIL_RECORD) = lendItemColor

        mlr025MEN010F010.HeaderForeColor(MEN010C012.CST_CH_HEADER_RECORD) = lendItemColor
        mlr025MEN010F010.DetailForeColor(MEN010C013.CST_CH_DETAIL_RECORD) = lendItemColor
      End With

      '総合サマリー
      With Me(eLendItem2)
        mlr017MEN010F010.HeaderText("lbl023MEN010C010") = .LENDITEM_RNM
        mlr025MEN010F010.HeaderText("lbl027MEN010C012") = .LENDITEM_RNM

        mlr017MEN010F010.HeaderForeColor(MEN010C010.CST_HSP_HEADER_SUMMARY) = lendItemColor
        mlr017MEN010F010.DetailForeColor(MEN010C011.CST_HSP_DETAIL_SUMMARY) = lendItemColor

        mlr025MEN010F010.HeaderForeColor(MEN010C012.CST_CH_HEADER_SUMMARY) = lendItemColor
        mlr025MEN010F010.DetailForeColor(MEN010C013.CST_CH_DETAIL_SUMMARY) = lendItemColor
      End With

      '科独自
      If Me(eLendItem3) IsNot Nothing Then
        ' Lend item 3 is optional and fills the extra column only when present.
        With Me(eLendItem3)
          mlr017MEN010F010.HeaderText("lbl025MEN010C010") = .LENDITEM_RNM
          mlr025MEN010F010.HeaderText("lbl029MEN010C012") = .LENDITEM_RNM

          mlr017MEN010F010.HeaderForeColor(MEN010C010.CST_HSP_HEADER_OTHER1) = lendItemColor
          mlr017MEN010F010.DetailForeColor(MEN010C011.CST_HSP_DETAIL_OTHER1) = lendItemColor

          mlr025MEN010F010.HeaderForeColor(MEN010C012.CST_CH_HEADER_OTHER1) = lendItemColor
          mlr025MEN010F010.DetailForeColor(MEN010C013.CST_CH_DETAIL_OTHER1) = lendItemColor
        End With
      Else
        ' Without item 3, the check is forced on and hidden. Setting Checked raises CheckedChanged
        ' when the value actually changes, which runs setVisibleHspLend and setVisibleChLend.
        With chk015MEN010F010
          .Checked = True     '貸出情報は必ず表示
          .Visible = False    '貸出情報を表示するは非表示
        End With
      End If

      '==========================================
      '⑦コントロール初期処理
      'Visible初期化
      '==========================================
      Dim bRec As Boolean = True '常にVisible-True

      'ヘッダー情報    ※一覧Visible可
      If bRec = grp001MEN010F010.Visible Then
        '以下の場合はTrue設定
      Else
        '-----------------------------------------------
        '後続処理Visible=Trueの条件
        '-----------------------------------------------
        If bRec = grp004MEN010F010.Visible Then '科歴一覧Visible-True
        ElseIf bRec = btn013MEN010F010.Visible Then
        ElseIf bRec = btn019MEN010F010.Visible Then
        ElseIf bRec = btn020MEN010F010.Visible Then

          '上記以外はVisible=False設定
        Else
          ' Reached only when grp001 is hidden and none of grp004, btn013, btn019 or btn020 is
          ' visible. The history-order radio group and its label are then hidden too.
          lbl007MEN010F010.Visible = False
          grp008MEN010F010.Visible = False
        End If
      End If

      ' A start from another screen must arrive with the patient's basic record loaded; otherwise
      ' error E0004 ends the load.
      If eRunMode = Enum_RunMode.eFromOther Then
        Dim bCheck As Boolean = True

        If bCheck = (BasicInfoRec Is Nothing) Then
          showMsg("E0004") : Call EndProc4Load() : Return
        ElseIf bCheck = (chkParam(PatientNo, HspHistoryNo, ChNo) _
        AndAlso ChRec Is Nothing) Then
          ' When the patient, history and department keys pass chkParam but no department record
          ' was found, the record counts as deleted and error E0012 ends the load.
          showMsg("E0012", New String() {"削除", Nothing}) : Call EndProc4Load() : Return
        End If
      End If
    Catch ex As Exception
      ' Any failure is reported, and the load ends through EndProc4Load just like the check
      ' failures above.
      Call ErrorProc(ex, True) : Call EndProc4Load() : Return
    Finally
      ' Runs on every exit path, including the early Returns inside the Try.
      clsXTM_USER = Nothing
      clsCombo = Nothing
      lendItemColor = Nothing
    End Try

  End Sub

#End Region

#Region " [M]初回起動時処理 "

  ''' <summary>
  ''' Runs once after the first display and is skipped in the designer or after a load error.
  ''' </summary>
  Private Sub MEN010F010_Shown(sender As Object, e As EventArgs) _
  Handles Me.Shown
    If Me.DesignMode OrElse Me.LoadError Then
      Return
    End If

    '初回起動時処理 Start
    log(cDebug, "MEN010F010_Shown", "画面初回起動時 Start")

    Dim alCtl As ArrayList = Nothing
    Dim hasLastVal As Hashtable = Nothing

    Try

      ' One list is shared by both loop passes, so pass 2 still holds the names added in pass 1.
      alCtl = New ArrayList

      ' The loop runs the two Select cases in a fixed order: first restore saved values, then read
      ' the setup mode.
      For i As Integer = 1 To 2
        Select Case i
          Case 1
            '履歴のあるコントロール
            If grp008MEN010F010.Visible Then
              alCtl.Add(rdo009MEN010F010.Name)
              alCtl.Add(rdo010MEN010F010.Name)
            End If
            If chk015MEN010F010.Visible Then
              alCtl.Add(chk015MEN010F010.Name)
            End If

            ' LastValueCtls is replaced only when at least one named control is visible.
            ' LoadLastValue is called either way, with whatever LastValueCtls then holds.
            If alCtl.Count > 0 Then
              LastValueCtls = alCtl.ToArray(GetType(String))
            End If
            LoadLastValue(LastValueCtls, Nothing)

            If grp008MEN010F010.Visible Then
              ' The radio buttons stay usable but are taken out of the Tab order.
              rdo009MEN010F010.TabStop = False
              rdo010MEN010F010.TabStop = False
            End If

          Case 2
            '直前保存対象外コントロール
            'グループ１にあるコントロールが来たら反映
            alCtl.Add(scp011MEN010F010.Name)
            For Each sKey As String In alCtl
              SpecialItems.Add(New DictionaryEntry(sKey, sKey))
            Next
            ' Pass 2 adds every name from pass 1 plus scp011 to SpecialItems and reads their
            ' stored values.
            hasLastVal = getLoadLastValue(SpecialItems, Nothing)
            If hasLastVal.Contains(scp011MEN010F010.Name) Then
              Dim iTmp As Object = hasLastVal(scp011MEN010F010.Name)
              ' iTmp is an Object compared with enum values. Only a stored eNew or eUse changes
              ' eSetUpMode; a missing or other value keeps the current mode. setSetupMode runs in
              ' every case.
              If iTmp = Enum_XSP170F010_SetUpMode.eNew Then
                eSetUpMode = Enum_XSP170F010_SetUpMode.eNew

              ElseIf iTmp = Enum_XSP170F010_SetUpMode.eUse Then
                eSetUpMode = Enum_XSP170F010_SetUpMode.eUse
              Else
              End If
            End If

            setSetupMode()
        End Select
      Next

      ' Set after the restore, so later steps do not reapply saved values.
      LastValueSkip = True

      '再表示 貸出状況データ
      If eRunMode = Enum_RunMode.eFromMenu Then
        ' A menu start runs the XSP170F010 step; a start from another screen only repaints.
        execXSP170F010()
      Else
        repaint()
      End If

    Catch ex As Exception
      Call ErrorProc(ex, True) : Call EndProc4Shown() : Return
    Finally
      alCtl = Nothing
      hasLastVal = Nothing
    End Try

    '初回起動時処理 End
  End Sub

#End Region

#Region " [M]入退院一覧プレビューボタン クリック時 "

  ''' <summary>
  ''' Each report button first requires a valid PatientNo and returns quietly if chkParam fails.
  ''' Using disposes the report after exeReport. The second argument is False for preview and True
  ''' for print, and rdo009's state is passed to the report.
  ''' </summary>
  Private Sub btn002MEN010F010_Click(sender As Object, e As EventArgs) _
  Handles btn002MEN010F010.Click
    '入退院一覧プレビューボタン クリック時 Start
    log(cDebug, "btn002MEN010F010_Click", "入退院一覧プレビューボタンクリック時 Start")

    Try
      '======================================
      '①事前処理
      '======================================
      If Not chkParam(PatientNo) Then Return

      '======================================
      '②印刷処理
      '======================================
      Using report As New MRP.MRP040R020(Me, False _
                                , CST_HSP_REPORT_TITLE _
                                , rdo009MEN010F010.Checked _
                                , PatientNo _
                                , 0 _
                                )
        report.exeReport()
      End Using

    Catch ex As Exception
      Call ErrorProc(ex, True)
    End Try
  End Sub

#End Region

#Region " [M]入退院一覧印刷ボタン クリック時 "

  Private Sub btn003MEN010F010_Click(sender As Object, e As EventArgs) _
  Handles btn003MEN010F010.Click
    '入退院一覧印刷ボタン クリック時 Start
    log(cDebug, "btn003MEN010F010_Click", "入退院一覧印刷ボタンクリック時 Start")

    Try
      '======================================
      '①事前処理
      '======================================
      If Not chkParam(PatientNo) Then Return

      '======================================
      '②印刷処理
      '======================================
      Using report As New MRP.MRP040R020(Me, True _
                                , CST_HSP_REPORT_TITLE _
                                , rdo009MEN010F010.Checked _
                                , PatientNo _
                                , 0 _
                                )
        report.exeReport()
      End Using

    Catch ex As Exception
      Call ErrorProc(ex, True)
    End Try
  End Sub

#End Region

#Region " [M]科歴一覧プレビューボタン クリック時 "

  ''' <summary>
  ''' Same flow as the admission list buttons, but with the department history report and title.
  ''' </summary>
  Private Sub btn005MEN010F010_Click(sender As Object, e As EventArgs) _
  Handles btn005MEN010F010.Click
    '科歴一覧プレビューボタン クリック時 Start
    log(cDebug, "btn005MEN010F010_Click", "科歴一覧プレビューボタンクリック時 Start")

    Try
      '======================================
      '①事前処理
      '======================================
      If Not chkParam(PatientNo) Then Return

      '======================================
      '②印刷処理
      '======================================
      Using report As New MRP.MRP050R020(Me, False _
                                , CST_CH_REPORT_TITLE _
                                , rdo009MEN010F010.Checked _
                                , PatientNo _
                                , 0 _
                                )
        report.exeReport()
      End Using

    Catch ex As Exception
      Call ErrorProc(ex, True)
    End Try
  End Sub

#End Region

#Region " [M]科歴一覧印刷 "

  Private Sub btn006MEN010F010_Click(sender As Object, e As EventArgs) _
  Handles btn006MEN010F010.Click
    '科歴一覧印刷ボタン クリック時 Start
    log(cDebug, "btn006MEN010F010_Click", "科歴一覧印刷ボタンクリック時 Start")

    Try
      '======================================
      '①事前処理
      '======================================
      If Not chkParam(PatientNo) Then Return

      '======================================
      '②印刷処理
      '======================================
      Using report As New MRP.MRP050R020(Me, True _
                                , CST_CH_REPORT_TITLE _
                                , rdo009MEN010F010.Checked _
                                , PatientNo _
                                , 0 _
                                )
        report.exeReport()
      End Using

    Catch ex As Exception
      Call ErrorProc(ex, True)
    End Try
  End Sub

#End Region

#Region " [M]入退院歴プレビューボタン クリック時 "

  ''' <summary>
  ''' Needs both PatientNo and a selected HspHistoryNo, and previews the report for that one
  ''' admission.
  ''' </summary>
  Private Sub btn013MEN010F010_Click(sender As Object, e As EventArgs) _
  Handles btn013MEN010F010.Click
    '入退院歴プレビューボタン クリック時 Start
    log(cDebug, "btn013MEN010F010_Click", "入退院歴プレビューボタンクリック時 Start")

    Try
      '======================================
      '①事前処理
      '======================================
      If Not chkParam(PatientNo, HspHistoryNo) Then Return

      '======================================
      '②印刷処理
      '======================================
      Using report As New MRP.MRP040R110(Me, False _
                                , Nothing _
                                , rdo009MEN010F010.Checked _
                                , PatientNo _
                                , HspHistoryNo _
                                )
        report.exeReport()
      End Using

    Catch ex As Exception
      Call ErrorProc(ex, True)
    End Try
  End Sub

#End Region

#Region " [M]入退院歴バーコード印刷ボタン クリック時 "

  Private Sub btn014MEN010F010_Click(sender As Object, e As EventArgs) _
  Handles btn014MEN010F010.Click
    '入退院歴バーコード印刷ボタン クリック時 Start
    log(cDebug, "btn014MEN010F010_Click", "入退院歴バーコード印刷ボタンクリック時 Start")

    Try
      '======================================
      '画面入力項目チェック
      '======================================
      If Not chkParam(PatientNo, HspHistoryNo) Then Return

      ' Prints barcodes for the selected admission, so HspHistoryNo must pass chkParam first.
      Using report As New BCP.BCP010R010(Me, True _
                                , PatientNo _
                                , HspHistoryNo _
                                )
        report.exeReport()
      End Using
    Catch ex As Exception
      Call ErrorProc(ex, True)
    End Try

  End Sub

#End Region

#Region " [M]貸出を表示するチェック変更時 "

  ''' <summary>
  ''' Toggling the lend display refreshes both lists. The wait cursor is reset in Finally even if
  ''' one refresh fails.
  ''' </summary>
  Private Sub chk015MEN010F010_CheckedChanged(sender As Object, e As EventArgs) _
  Handles chk015MEN010F010.CheckedChanged
    '貸出を表示するチェック変更時 Start
    log(cDetail, MethodBase.GetCurrentMethod.Name, "貸出情報を表示するチェック変更時 Start")

    Try
      Cursor = Cursors.WaitCursor

      '入退院一覧の表示状態
      setVisibleHspLend()

      '科歴一覧の表示状態
      setVisibleChLend()

    Catch ex As Exception
      Call ErrorProc(ex, True)
    Finally
      Cursor = Cursors.Default
    End Try
  End Sub

#End Region

#Region " [M]入退院歴番号変更ボタンクリック時 "

  Private Sub btn016MEN010F010_Click(sender As Object, e As EventArgs) _
  Handles btn016MEN010F010.Click
    '入退院歴番号変更ボタンクリック時 Start
    log(cDebug, "btn016MEN010F010_Click", "入退院歴番号変更ボタンクリック時 Start")

    Try
      If Not chkParam(PatientNo, HspHistoryNo) Then Return
      Cursor = Cursors.WaitCursor

      'フォーム生成
      frmMEN010F020 = Nothing
      ' A new MEN010F020 is built for the selected patient and admission each time, replacing any
      ' earlier reference, and passed to nextForm.
      frmMEN010F020 = New MEN010F020(PatientNo, HspHistoryNo)

      nextForm(frmMEN010F020)
    Catch ex As Exception
      Call ErrorProc(ex, True)
    Finally
      Cursor = Cursors.Default
    End Try
  End Sub

#End Region

#Region " [M]入退院一覧の内容がバインドされたとき "

  Private Sub mlr017MEN010F010_DataBindingComplete(sender As Object, e As EventArgs) _
  Handles mlr017MEN010F010.DataBindingComplete
    ' Binding to a Nothing source is ignored, so setVisibleHspLend runs only for real data.
    If mlr017MEN010F010.DataSource Is Nothing Then Return

    '入退院情報バインド時 Start
    log(cDetail, "mlr017MEN010F010_DataBindingComplete", "入退院情報バインド時 Start")

    Try
      '入退院一覧の表示状態
      setVisibleHspLend()

    Catch ex As Exception
      Call ErrorProc(ex, True)
    End Try
  End Sub

#End Region

#Region " [M]入退院一覧のDataSource変更後イベント "

  Private Sub mlr017MEN010F010_DataSourceChanged(sender As Object, e As EventArgs) _
  Handles mlr017MEN010F010.DataSourceChanged
    ' Ignored until the screen has been shown, so the bindings made during load do not reset the
    ' keys.
    If Not _shown Then Return

    '入退院情報データソース変更時 Start
    log(cDetail, "mlr017MEN010F010_DataSourceChanged", "入退院情報データソース変更時 Start")

    Try
      With mlr017MEN010F010
        Dim bRec As Boolean = False
        ' bRec is False, so each test passes when its expression is False. Processing continues
        ' when DataSource is Nothing, is not a DataTable, or is a DataTable with no rows; a
        ' DataTable with rows returns here.
        If bRec = (.DataSource IsNot Nothing) Then
          '以後処理続く
        ElseIf bRec = (TypeOf .DataSource Is DataTable) OrElse _
               bRec = (.DataSource.Rows.Count > 0) Then
          '以後処理続く
        Else
          Return
        End If
      End With

      ' Clears the selected admission and department, so a row must be chosen again before the
      ' buttons that use them can run.
      HspHistoryNo = 0
      ChNo = 0

      ' In new setup mode the admission buttons are disabled until a row is selected;
      ' SelectedIndexChanged enables them again.
      If eSetUpMode = Enum_XSP170F010_SetUpMode.eNew Then
        setHspButtonEnabled(False)
      End If

    Catch ex As Exception
      Call ErrorProc(ex, True)
    End Try
  End Sub

#End Region

#Region " [M]入退院の行ダブルクリック時 "

  Private Sub mlr017MEN010F010_Row_DoubleClick(sender As Object, e As XCM.BT_MultiRow.MultiRowEventArgs) _
  Handles mlr017MEN010F010.Row_DoubleClick
    '入退院の行ダブルクリック時 Start
    log(cDebug, "mlr017MEN010F010_Row_DoubleClick", "入退院情報ダブルクリック時 Start")

    Try
      Cursor = Cursors.WaitCursor

      '病名登録呼出
      execMEN020F010()

    Catch ex As Exception
      Call ErrorProc(ex, True)
    Finally
      Cursor = Cursors.Default
    End Try
  End Sub

#End Region

#Region " [M]入退院一覧で選択行が変更されたとき "

  Private Sub mlr017MEN010F010_SelectedIndexChanged(sender As Object, e As XCM.BT_MultiRow.MultiRowEventArgs) _
  Handles mlr017MEN010F010.SelectedIndexChanged
    '入退院情報行変更時 Start
    log(cDetail, "mlr017MEN010F010_SelectedIndexChanged", "入退院情報行変更時 Start")

    Dim drChOn As DataRow = Nothing

    Try
      drChOn = mlr017MEN010F010.DataSource.Rows(e.Index)

      '通過キー
      Dim iHspHistoryNo As Integer = 0
      'KEYを取得
      If getKeyNoFromDataRow(drChOn, iHspHistoryNo) Then
        '選択入退院の入退院歴No
        If HspHistoryNo <> iHspHistoryNo Then
          ' Only a change of admission resets ChNo, enables the admission buttons and
          ' reinitialises the department list. Clicking the same row again skips this. If
          ' getKeyNoFromDataRow fails, nothing below runs.
          HspHistoryNo = iHspHistoryNo
          ChNo = 0

          '入退院情報ボタン設定
          setHspButtonEnabled(True)
          '科歴コントロール初期化
          setChMultiRow(True)
        End If

        'WF対応のため、選択行を確実に表示する
        RemoveHandler mlr017MEN010F010.SelectedIndexChanged, AddressOf mlr017MEN010F010_SelectedIndexChanged
        ' The handler is detached while SelectedIndex is set, so setting it does not run this
        ' method again.
        mlr017MEN010F010.SelectedIndex = e.Index
        AddHandler mlr017MEN010F010.SelectedIndexChanged, AddressOf mlr017MEN010F010_SelectedIndexChanged
      End If

    Catch ex As Exception
      Call ErrorProc(ex, True)
    Finally
      drChOn = Nothing
    End Try
  End Sub

#End Region

#End Region

End Class
