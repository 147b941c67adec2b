' Load, first-show and header-field event handlers for a patient department-history entry form. On
' load, the form reads environment settings into enum fields and sets button visibility from the
' run mode and the user's authority. It then reads the history record and its doctor, ward,
' disease and operation tables over one database connection and binds them. Shown chooses the
' first focus and sets bShowed, which the discharge checkbox and department combo handlers check
' before doing anything. The department and start-route combos store their index or text on Enter
' and DropDown, and call a judge routine when DropDownClosed or Validated sees a different value.
Imports XCM
Imports XSP
Imports XMS
Imports MRP
Imports BCP
Partial Public Class MEN030F010
    Inherits MEN000F040

#Region "On the fly関連"

#Region "画面ロード時"
    ''' <summary>
    ''' 画面ロード時
    ''' </summary>
    Private Sub MEN030F010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load

        ' Uses Or rather than OrElse, so both operands are evaluated; either condition stops all
        ' of the loading below.
        If Me.DesignMode() Or LoadError = True Then
            Exit Sub
        End If

        log(logLevel.TRACE, "MEN030F010_Load", "画面ロード時 Start")

        Dim objGridStyle As clsGridStyle = Nothing
        Dim objXTM_USER As clsXTM_USER = Nothing
        Dim arrayList As ArrayList = Nothing
        Dim blnResult As Boolean = False
        ' intEnv is reused as the TryParse output for every environment setting read below, so
        ' each block must set it before casting.
        Dim intEnv As Integer = CST_ZERO

        Try
            log(logLevel.TRACE, System.Reflection.MethodBase.GetCurrentMethod().Name,
                String.Format(CST_LOAD_LOG, PatientNo, HspHistoryNo, ChNo))

            cliCombo = New XSP.clsComboCom

            'DeathRecのスキップ設定
            DeathRecSkip = True

            F10TabControl = tab123MEN030F010
            ' 付与ボタンの設定
            setButtonBMP(btn001MEN030F010, clsBmp.Enum_BmpType.eFukuro)
            setButtonBMP(btn070MEN030F010, clsBmp.Enum_BmpType.eKensaku)
            setButtonBMP(btn085MEN030F010, clsBmp.Enum_BmpType.eFukuro)
            setButtonBMP(btn132MEN030F010, clsBmp.Enum_BmpType.eFukuro)
            setButtonBMP(btn142MEN030F010, clsBmp.Enum_BmpType.eFukuro)
            setButtonBMP(btn155MEN030F010, clsBmp.Enum_BmpType.eFukuro)
            setButtonBMP(btn178MEN030F010, clsBmp.Enum_BmpType.eFukuro)
            setButtonBMP(btn200MEN030F010, clsBmp.Enum_BmpType.eFukuro)
            setButtonBMP(btn204MEN030F010, clsBmp.Enum_BmpType.eFukuro)
            setButtonBMP(btn208MEN030F010, clsBmp.Enum_BmpType.eFukuro)

            ' Only the entry and reference modes change anything here; any other ExeMode keeps the
            ' designer visibility and input state.
            Select Case ExeMode
                Case MEN000F010.Enum_ExeMode.eEntry

                    '権限チェック
                    objXTM_USER = New clsXTM_USER()
                    ' Without the eKenkanhyou authority, only btn137 and btn147 are hidden; every
                    ' other button keeps its state in entry mode.
                    If objXTM_USER.getAuthority(clsXTM_USER.Enum_Authority.eKenkanhyou) = False Then
                        '権限がない場合は非表示
                        btn137MEN030F010.Visible = False
                        btn147MEN030F010.Visible = False
                    End If
                Case MEN000F010.Enum_ExeMode.eReference
                    btn001MEN030F010.Visible = False
                    btn085MEN030F010.Visible = False

                    '閲覧のみの場合一部の追加行ボタンを非表示にする
                    With mlr125MEN030F010
                        ' In reference mode, the row-add buttons inside the doctor and ward
                        ' multi-row controls are hidden by their inner control names.
                        .HeaderVisible({"btn004MEN030C010"}) = False
                        .DetailVisible({"btn007MEN030C011"}) = False
                        .DetailVisible({"btn008MEN030C011"}) = False
                    End With
                    With mlr126MEN030F010
                        .HeaderVisible({"btn006MEN030C012"}) = False
                        .DetailVisible({"btn009MEN030C013"}) = False
                    End With

                    btn127MEN030F010.Visible = False
                    btn132MEN030F010.Visible = False
                    btn137MEN030F010.Visible = False
                    btn142MEN030F010.Visible = False
                    btn147MEN030F010.Visible = False
                    btn155MEN030F010.Visible = False
                    btn178MEN030F010.Visible = False
                    btn200MEN030F010.Visible = False
                    btn204MEN030F010.Visible = False
                    btn208MEN030F010.Visible = False

                    Call clsMENCOMMON.setAllItemCanInput(Me, False,
                                            pnl001MEN000F020.Name,
                                            btn072MEN030F010.Name,
                                            btn116MEN030F010.Name)

            End Select

            objGridStyle = New clsGridStyle

            'グリッドの高さ設定
            Call objGridStyle.setGridHeight(dgv236MEN030F010)
            Call objGridStyle.setGridHeight(dgv237MEN030F010)
            ' 列の自動生成をしない
            dgv236MEN030F010.AutoGenerateColumns = False
            dgv237MEN030F010.AutoGenerateColumns = False

            ' One clsDB connection built from the configuration serves every read below and is
            ' disposed at End Using, including on the early Exit Sub after the infection-name
            ' failure.
            Using objDB As New clsDB(clsSysMst.ctlConfigData)

                With clsSysMst.ctlEnvData
                    '事業所番号設定
                    lbl011MEN030F010.Text = .getEnv(datEnv.Enum_ENV.eJIGYOSYO_NO)

                    ' Runs after the reference-mode branch, so btn127 can be hidden by either
                    ' rule; the final state is captured into saveEmergencyVisible later.
                    If btn017MEN000F040.Visible = False Then
                        btn127MEN030F010.Visible = False
                    End If

                    '他科同項順序移動区分
                    If Not Integer.TryParse(.getEnv(datEnv.Enum_ENV.eCHANGE_DEPT_STR_AND_END_RELASHIP), intEnv) Then
                        intEnv = clsConst.Enum_ChangeDeptStrAndEndRelaShip.eNothing
                    End If
                    eEnvChangeDeptStrAndEndRelaShip = CType(intEnv, clsConst.Enum_ChangeDeptStrAndEndRelaShip)

                    '出勤日区分
                    If Integer.TryParse(.getEnv(datEnv.Enum_ENV.eATTEND_DATE_KUBUN), intEnv) _
                        AndAlso intEnv = datEnv.Enum_ENV_ATTEND_DATE_KUBUN._ON Then

                        flgAttendDate = True
                    End If
                    ' The same flag drives the base-form button btn025 and the attend-date header
                    ' and detail columns of the doctor list.
                    btn025MEN000F040.Visible = flgAttendDate
                    With mlr125MEN030F010
                        .HeaderVisible(MEN030C010.CST_DOCTOR_HEADER_ATTEND_DATE) = flgAttendDate
                        .DetailVisible(MEN030C011.CST_DOCTOR_DETAIL_ATTEND_DATE) = flgAttendDate
                    End With

                    '処置費用項目入力方法区分
                    If Not Integer.TryParse(.getEnv(datEnv.Enum_ENV.eMED_COST_INPUT), intEnv) Then
                        intEnv = clsConst.Enum_MedCostInput.eNothing
                    End If
                    eEnvMedCostInput = CType(intEnv, clsConst.Enum_MedCostInput)

                    ' Only eNyugaku and eNyugakuJa keep grp071 visible and check the cost item
                    ' master; every other value hides the whole group.
                    Select Case eEnvMedCostInput
                        Case clsConst.Enum_MedCostInput.eNyugaku,
                             clsConst.Enum_MedCostInput.eNyugakuJa

                            Dim datMTM_MED_COST_ITM As datMTM_MED_COST_ITM

                            Using objMTM_MED_COST_ITM As clsMTM_MED_COST_ITM = New clsMTM_MED_COST_ITM
                                arrayList = objMTM_MED_COST_ITM.getMedCostItmInfo(objDB)
                            End Using

                            blnResult = False

                            If Not arrayList Is Nothing Then
                                ' Rows with a blank MED_COST_NM are skipped even when flagged, and
                                ' the first named row with TOTAL_OBJECT_FLG = -1 ends the scan;
                                ' e.g. ("", -1), ("A", 0), ("B", -1) yields True at "B".
                                For Each datMTM_MED_COST_ITM In arrayList
                                    If String.IsNullOrWhiteSpace(datMTM_MED_COST_ITM.MED_COST_NM) Then
                                        '無視
                                    ElseIf datMTM_MED_COST_ITM.TOTAL_OBJECT_FLG = -1 Then
                                        blnResult = True
                                        Exit For
                                    End If
                                Next
                            End If

                            ' Exactly one of the two is locked: num073 when a totalled item
                            ' exists, otherwise btn072.
                            If blnResult Then
                                '集計対象の項目が設定済の場合
                                num073MEN030F010.CanInput = False
                            Else
                                btn072MEN030F010.CanInput = False
                            End If
                        Case Else
                            grp071MEN030F010.Visible = False
                    End Select

                    '人名設定方式
                    If Not Integer.TryParse(.getEnv(datEnv.Enum_ENV.eREGIST_PERSON_SET), intEnv) Then
                        intEnv = clsConst.Enum_RegPersonSet.eKojin
                    End If
                    eEnvRegPersonSet = CType(intEnv, clsConst.Enum_RegPersonSet)

                    '傷病名ソート順
                    If Not Integer.TryParse(.getEnv(datEnv.Enum_ENV.eSORT_DISEASE), intEnv) Then
                        intEnv = clsConst.Enum_SortDisease.eNothing
                    End If
                    eEnvSortDisease = CType(intEnv, clsConst.Enum_SortDisease)

                    '手術ソート順
                    If Not Integer.TryParse(.getEnv(datEnv.Enum_ENV.eSORT_OPE), intEnv) Then
                        intEnv = clsConst.Enum_SortOpe.eNothing
                    End If
                    eEnvSortOpe = CType(intEnv, clsConst.Enum_SortOpe)

                    '科終了結果区分の死亡重複を可能にする 既定では重複してはいけない
                    If Not Integer.TryParse(.getEnv(datEnv.Enum_ENV.eEND_OUTCOME_DUP_DEATH), intEnv) Then
                        intEnv = clsConst.Enum_EndOutComeDupDeath.eCannot
                    End If
                    eEnvEndOutComeDupDeath = CType(intEnv, clsConst.Enum_EndOutComeDupDeath)

                End With
                '感染症名ファンクションキー用変数に保管
                If Not setInfectionName(objDB) Then
                    Call showMsg("E0009", {"感染症マスタ", "マスタ保守", Nothing})
                    EndProc4Load()
                    Exit Sub
                End If

                'コンボボックス初期化
                Call setComboInit(objDB)

                '科歴情報を取得する
                getChInfo(objDB)

                ' When ChRec is still Nothing after getChInfo, setNewChRec is called to produce
                ' it.
                If ChRec Is Nothing Then
                    Call setNewChRec(objDB)
                End If

                ' OT_OTHER_DEPT_ONE:MTI_OTHER_DEPTから1レコードの取得
                Using objMTI_OTHER_DEPT As clsMTI_OTHER_DEPT = New clsMTI_OTHER_DEPT()
                    ' PatientNo, HspHistoryNo and ChNo together key this read and the doctor,
                    ' ward, disease and operation reads that follow.
                    OtherDeptRec = objMTI_OTHER_DEPT.getOtherDeptOneRec(objDB, PatientNo, HspHistoryNo, ChNo)
                End Using

                ' MC_MED_COST_ONE:MTI_MED_COSTから1レコードの取得
                Using objMTI_MED_COST As clsMTI_MED_COST = New clsMTI_MED_COST()
                    MedCostRec = objMTI_MED_COST.getMedCostOneRec(objDB, PatientNo, HspHistoryNo, ChNo)
                End Using

                '区分別情報取得
                '患者のみ
                If eEnvMedCostInput = clsConst.Enum_MedCostInput.eNyugakuJa Then
                    Using objMTI_MED_COST_DETAILS As clsMTI_MED_COST_DETAILS = New clsMTI_MED_COST_DETAILS
                        MedCostDetails = objMTI_MED_COST_DETAILS.getMedCostDetailsPlusPatient(objDB, PatientNo)
                    End Using
                End If

                '科担当医の取得
                Using objMTI_DOCTOR As New clsMTI_DOCTOR
                    dtDoctor = objMTI_DOCTOR.getDoctorPlusChDa(objDB, PatientNo, HspHistoryNo, ChNo)
                End Using

                '病棟情報の取得
                Using objMTI_WARD As New clsMTI_WARD
                    dtWard = objMTI_WARD.getWardPlusChDa(objDB, PatientNo, HspHistoryNo, ChNo)
                End Using


                ' calcWardDays runs on each ward row before the table is bound below; a Nothing or
                ' empty table skips it.
                If Not dtWard Is Nothing AndAlso dtWard.Rows.Count > 0 Then
                    For Each dr As DataRow In dtWard.Rows
                        calcWardDays(dr)
                    Next
                End If

                ' The sort settings parsed above are passed into these constructors, so the
                ' environment block has to run before these reads.
                Using objMTI_DISEASE As New clsMTI_DISEASE(eEnvSortDisease)
                    dtDisease = objMTI_DISEASE.getDiseasePlusChDa(objDB, PatientNo, HspHistoryNo, ChNo)
                End Using

                Using objMTI_OPE As New clsMTI_OPE(eEnvSortOpe)
                    dtOpe = objMTI_OPE.getOpePlusChDa(objDB, PatientNo, HspHistoryNo, ChNo)
                End Using

            End Using

            '必須項目の色設定
            lbl020MEN030F010.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl024MEN030F010.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl036MEN030F010.ForeColor = clsConst.CST_REQUIRED_COLOR

            lbl051MEN030F010.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
            lbl063MEN030F010.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR

            ' Taken after every rule that can hide btn127 has run, so the saved value reflects its
            ' final load-time visibility.
            saveEmergencyVisible = btn127MEN030F010.Visible

            ' Binding happens after the connection is closed, using the tables held in the form
            ' fields.
            mlr125MEN030F010.DataSource = dtDoctor
            mlr126MEN030F010.DataSource = dtWard

            dgv236MEN030F010.DataSource = dtDisease
            dgv237MEN030F010.DataSource = dtOpe

            ' MenCheck初期化
            Call setMENCheckInit()


        Catch ex As Exception
            ' Any exception in load goes to ErrorProc, and then EndProc4Load is called;
            ' setMENCheckInit and any remaining binding are then skipped.
            ErrorProc(ex)
            EndProc4Load()
            Exit Sub

        Finally
            objGridStyle = Nothing
            objXTM_USER = Nothing
            arrayList = Nothing
        End Try

    End Sub

#End Region

#Region "画面起動時"
    ''' <summary>
    ''' 画面起動時
    ''' </summary>
    Private Sub MEN030F010_Shown(sender As System.Object, e As System.EventArgs) Handles Me.Shown

        ' Same guard as Load, so a failed load also skips the focus logic.
        If Me.DesignMode() Or LoadError = True Then
            Exit Sub
        End If

        log(logLevel.TRACE, "MEN030F010_Shown", "画面初回起動時 Start")

        Dim objCom As clsCom = Nothing

        Try
            '画面の応答なしを防ぐ為、画面を再表示
            repaint()
            ' Combo preselection and focus happen only in entry mode, but bShowed is set in every
            ' mode when no exception occurs.
            If ExeMode = MEN000F010.Enum_ExeMode.eEntry Then

                objCom = New clsCom

                'ユーザーステータスのログインIDを入れる
                If eEnvRegPersonSet = clsConst.Enum_RegPersonSet.eMeibo Then
                    ' In eMeibo mode, the logged-in user ID is selected in cmb245 through
                    ' clsCom.setComboValue.
                    objCom.setComboValue(cmb245MEN030F010, _userID)
                End If

                '状態を見て起動時のフォーカス先を決定する
                Select Case True
                    Case String.IsNullOrWhiteSpace(msk003MEN030F010.Text)
                        msk003MEN030F010.Focus()
                    Case String.IsNullOrEmpty(msk012MEN030F010.Text)
                        msk012MEN030F010.Focus()
                    Case String.IsNullOrEmpty(txt010MEN030F010.Text)
                        txt010MEN030F010.Focus()
                    Case String.IsNullOrEmpty(cmb021MEN030F010.Text)
                        cmb021MEN030F010.Focus()
                    Case Else
                        ' When all four are filled, focus goes to the phone box with the caret
                        ' placed after its last character.
                        txt010MEN030F010.Focus()
                        txt010MEN030F010.Select(txt010MEN030F010.Text.Length, 0)
                End Select
            End If
            ' bShowed gates the discharge checkbox handler and the department SelectedIndexChanged
            ' handler, and it is reached only when Shown completes without an exception.
            bShowed = True
        Catch ex As Exception
            ErrorProc(ex)
            EndProc4Shown()
            Exit Sub
        Finally

            objCom = Nothing
        End Try
    End Sub
#End Region

#End Region

#Region "ボタン関連"
    ''' <summary>
    ''' 住所複写ボタン
    ''' </summary>
    Private Sub btn001MEN030F010_Click(sender As System.Object, e As System.EventArgs) Handles btn001MEN030F010.Click
        log(logLevel.TRACE, "btn001MEN030F010_Click", "住所複写ボタンクリック時 Start")

        Dim objCom As clsCom = Nothing

        Try
            '確認メッセージでYESが押されたときのみ複写する
            If ChRecPrevious IsNot Nothing AndAlso
               confMsg("Q0005", MessageBoxButtons.YesNo, {"直近の科歴から情報を取得", Nothing}) = MsgBoxResult.Yes Then
                'ChRecPreviousは直近の科歴レコード
                objCom = New clsCom

                With ChRecPrevious

                    ' The postal code, area (set through setComboValue), address and phone are
                    ' overwritten from the previous record without checking their current values.
                    msk003MEN030F010.Text = .ZIP_CD
                    objCom.setComboValue(cmb005MEN030F010, .AREA_CD)
                    txt008MEN030F010.Text = .ADDRESS_NM
                    txt010MEN030F010.Text = .TELNUMBER

                End With

            End If

            ' Focus moves to the postal code whether or not anything was copied.
            msk003MEN030F010.Focus()

        Catch ex As Exception
            ErrorProc(ex)
            Exit Sub
        Finally
            objCom = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' 郵便番号ボタン
    ''' </summary>
    Private Sub btn002MEN030F010_Click(sender As System.Object, e As System.EventArgs) Handles btn002MEN030F010.Click
        log(logLevel.TRACE, "btn002MEN030F010_Click", "郵便番号ボタンクリック時 Start")

        Try
            execXSP090F010()

        Catch ex As Exception
            ErrorProc(ex)
            Exit Sub
        End Try

    End Sub

#End Region

#Region "コントロール関連"
    ''' <summary>
    ''' 郵便番号 フォーカス喪失
    ''' </summary>
    Private Sub msk003MEN030F010_Validated(sender As System.Object, e As System.EventArgs) Handles msk003MEN030F010.Validated
        ' While ValidatedSkip is set, the handler still runs if the control contains focus, and
        ' skips otherwise.
        If ValidatedSkip AndAlso Not msk003MEN030F010.ContainsFocus Then Exit Sub
        log(logLevel.DEBUG, "msk003MEN030F010_Validated", "郵便番号変更時 Start")
        Dim arrayList As ArrayList = Nothing
        Dim datMTM_ADDRESS_OneRec As datMTM_ADDRESS_OneRec = Nothing

        Try
            ' 住所が未入力なら住所検索
            If String.IsNullOrEmpty(cmb005MEN030F010.Text) Then

                Using objMTM_ADDRESS As clsMTM_ADDRESS = New clsMTM_ADDRESS
                    arrayList = objMTM_ADDRESS.getMTM_ADDRESS_Zip(msk003MEN030F010.Text)
                End Using

                ' Only the first matching address row is used; no match leaves the fields
                ' untouched. The second argument tells setAddress whether the address text is
                ' blank.
                If Not arrayList Is Nothing AndAlso arrayList.Count > CST_ZERO Then
                    datMTM_ADDRESS_OneRec = arrayList(CST_ZERO)
                    setAddress(datMTM_ADDRESS_OneRec, String.IsNullOrWhiteSpace(txt008MEN030F010.Text))
                End If
            End If

        Catch ex As Exception
            ErrorProc(ex)
            Exit Sub
        Finally
            arrayList = Nothing
            datMTM_ADDRESS_OneRec = Nothing
        End Try

    End Sub
#End Region


#Region "退院フラグ"

    ''' <summary>
    ''' 退院フラグ
    ''' </summary>
    Private Sub chk019MEN030F010_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles chk019MEN030F010.CheckedChanged

        ' Runs only after Shown and only when the box becomes checked; unchecking never triggers
        ' these checks, and bSkipOutHspFlgEvent suppresses the handler entirely.
        If bShowed AndAlso chk019MEN030F010.Checked Then
            If bSkipOutHspFlgEvent Then Exit Sub
        Else
            Exit Sub
        End If

        log(logLevel.DEBUG, "chk019MEN030F010_CheckedChanged", "退院フラグ変更時 Start")

        Dim dr As DataRow = Nothing
        Dim dra() As DataRow = Nothing
        Dim strWhere As String = Nothing
        Dim intFIXED_CD As Integer = 0
        Dim intCntr As Integer = -1
        Try
            ' An end date is required first: the box is unchecked and focus goes to the end date.
            ' Exit Try passes through Finally and then leaves.
            If String.IsNullOrEmpty(dte052MEN030F010.Text) Then
                Call showMsg("E0016", {"終了日", Nothing})
                chk019MEN030F010.Checked = False
                dte052MEN030F010.Focus()
                Exit Try
            End If


            '変更禁止
            If dtChSameHsp IsNot Nothing Then
                ' Any history row for the same hospital stay whose END_DT is not a date blocks
                ' discharge; Exit Sub still runs Finally.
                For Each dr In dtChSameHsp.Rows
                    If Not IsDate(dr.Item("END_DT")) Then
                        Call showMsg("E0020", {"他の科歴の終了日を入力後、退院", Nothing})
                        chk019MEN030F010.Checked = False
                        Exit Sub
                    End If
                Next
            End If

            ' When the selected end-route row has a FIXED_CD that parses and equals CST_ONE, the
            ' change is rejected with the 転科 message.
            dr = Me.cmb064MEN030F010.SelectedRowValue

            If Not dr Is Nothing Then
                If Int32.TryParse(dr.Item("FIXED_CD").ToString, intFIXED_CD) AndAlso intFIXED_CD = CST_ONE Then
                    Call showMsg("E0003", {"終了経路が転科の", "退院はチェック", Nothing})
                    chk019MEN030F010.Checked = False
                    cmb064MEN030F010.Focus()
                    Exit Try
                End If
            End If

            ' If chk018 is unchecked, it is checked automatically when there is no same-stay table
            ' or when the CST_CHREC_FILTER_MAIN_DPM_FLG filter, built from HspHistoryNo and -1,
            ' matches no rows.
            If Not chk018MEN030F010.Checked Then
                If dtChSameHsp IsNot Nothing Then

                    strWhere = String.Format(CST_CHREC_FILTER_MAIN_DPM_FLG, HspHistoryNo, intCntr)
                    dra = dtChSameHsp.Select(strWhere)

                    If dra.Length = 0 Then
                        chk018MEN030F010.Checked = True
                    End If

                Else
                    chk018MEN030F010.Checked = True
                End If
            End If

            'フォーカス
            dte025MEN030F010.Focus()

        Catch ex As Exception
            ErrorProc(ex)
            Exit Sub
        Finally
            '開放
            dr = Nothing
            dra = Nothing
        End Try

    End Sub

#End Region


#Region "ComboBox診療科コード"
    ''' <summary>
    ''' コンボボックスを開く場合 診療科コード
    ''' </summary>
    Private Sub cmb021MEN030F010_DropDown(sender As System.Object, e As System.EventArgs) Handles cmb021MEN030F010.DropDown

        log(logLevel.DEBUG, "cmb021MEN030F010_DropDown", "診療科コンボドロップダウン開始時 Start")

        Try
            ' Stores the index at dropdown open so DropDownClosed can tell whether the selection
            ' moved.
            intOldDeptIndex = cmb021MEN030F010.SelectedIndex

        Catch ex As Exception
            ErrorProc(ex)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' コンボボックスを閉じた後に実施 診療科コード
    ''' </summary>
    Private Sub cmb021MEN030F010_DropDownClosed(sender As System.Object, e As System.EventArgs) Handles cmb021MEN030F010.DropDownClosed

        log(logLevel.DEBUG, "cmb021MEN030F010_DropDownClosed", "診療科コンボドロップダウン終了時 Start")

        Try
            ' After Shown, SelectedIndexChanged also writes intOldDeptIndex, so this comparison is
            ' made against whichever of the two handlers stored the index last.
            If intOldDeptIndex <> cmb021MEN030F010.SelectedIndex Then
                judgeDeptChange()
            End If

        Catch ex As Exception
            ErrorProc(ex)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' フォーカス取得 診療科コード
    ''' </summary>
    Private Sub cmb021MEN030F010_Enter(sender As System.Object, e As System.EventArgs) Handles cmb021MEN030F010.Enter

        log(logLevel.DEBUG, "cmb021MEN030F010_Enter", "診療科コードフォーカス取得時 Start")

        Try
            ' The text stored here is what Validated compares against; it is refreshed only when
            ' the control is entered again.
            strOldDeptCd = cmb021MEN030F010.Text
            intOldDeptIndex = cmb021MEN030F010.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' 選択されたインデックスが変わると発生 診療科コード
    ''' </summary>
    Private Sub cmb021MEN030F010_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cmb021MEN030F010.SelectedIndexChanged
        If Not bShowed Then Exit Sub
        log(logLevel.DEBUG, "cmb021MEN030F010_SelectedIndexChanged", "診療科コンボインデックス変更時 Start")

        Try
            ' Guarded by bShowed, so index changes made while the form loads and fills the combo
            ' leave intOldDeptIndex alone.
            intOldDeptIndex = cmb021MEN030F010.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' フォーカス喪失 診療科コード
    ''' </summary>
    Private Sub cmb021MEN030F010_Validated(sender As System.Object, e As System.EventArgs) Handles cmb021MEN030F010.Validated
        If ValidatedSkip AndAlso Not cmb021MEN030F010.ContainsFocus Then Exit Sub
        log(logLevel.DEBUG, "cmb021MEN030F010_Validated", "診療科コード変更時 Start")

        Try
            ' The comparison is on the displayed text, so both DropDownClosed and Validated can
            ' call judgeDeptChange for the same edit.
            If strOldDeptCd <> cmb021MEN030F010.Text Then
                judgeDeptChange()
            End If
        Catch ex As Exception
            ErrorProc(ex)
            Exit Sub
        End Try

    End Sub

#End Region


#Region "開始日"

    ''' <summary>
    ''' フォーカス喪失 開始日
    ''' </summary>
    Private Sub dte025MEN030F010_Validated(sender As System.Object, e As System.EventArgs) Handles dte025MEN030F010.Validated
        If ValidatedSkip AndAlso Not dte025MEN030F010.ContainsFocus Then Exit Sub
        log(logLevel.DEBUG, "dte025MEN030F010_Validated", "開始日変更時 Start")

        Dim objCom As clsMENCOMMON = Nothing
        Dim prevValue As String = Nothing
        Try
            objCom = New clsMENCOMMON

            ' The age labels are recomputed from the stored birth date and the current start date
            ' on every validation.
            objCom.setAgeLabel(BasicInfoRec.BIRTH_DT, dte025MEN030F010.DateValue,
                               lbl029MEN030F010, lbl031MEN030F010, lbl033MEN030F010, lbl034MEN030F010, lbl035MEN030F010)
            ' The flag passed to calcHspDays is the inverse of ValidatedSkip.
            Call calcHspDays(Not ValidatedSkip)

        Catch ex As Exception
            ErrorProc(ex)
            Exit Sub
        Finally
            objCom = Nothing
        End Try

    End Sub

#End Region


#Region "ComboBox開始経路コード"

    ''' <summary>
    ''' コンボボックスを開く場合 開始経路コード
    ''' </summary>
    Private Sub cmb037MEN030F010_DropDown(sender As System.Object, e As System.EventArgs) Handles cmb037MEN030F010.DropDown

        log(logLevel.DEBUG, "cmb037MEN030F010_DropDown", "開始経路コンボドロップダウン開始時 Start")

        Try
            ' The start-route combo follows the same pattern as the department combo, storing the
            ' index at open and comparing it on close.
            intOldStartCnlIndex = cmb037MEN030F010.SelectedIndex

        Catch ex As Exception
            ErrorProc(ex)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' コンボボックスを閉じた後に実施 開始経路コード
    ''' </summary>
    Private Sub cmb037MEN030F010_DropDownClosed(sender As System.Object, e As System.EventArgs) Handles cmb037MEN030F010.DropDownClosed

        log(logLevel.DEBUG, "cmb037MEN030F010_DropDownClosed", "開始経路コンボドロップダウン終了時 Start")

        Try
            ' Here only the index is compared before calling judgeStartCnlChange; selecting the
            ' same item leaves it uncalled.
            If intOldStartCnlIndex <> cmb037MEN030F010.SelectedIndex Then
                judgeStartCnlChange()
            End If
        Catch ex As Exception
            ErrorProc(ex)
            Exit Sub
        End Try

    End Sub

    ''' <summary>
    ''' フォーカス取得 開始経路コード
    ''' </summary>
    Private Sub cmb037MEN030F010_Enter(sender As System.Object, e As System.EventArgs) Handles cmb037MEN030F010.Enter

        log(logLevel.DEBUG, "cmb037MEN030F010_Enter", "開始経路コードフォーカス取得時 Start")

        Try
            ' strOldStartCnlCd and intOldStartCnlIndex are snapshotted on Enter, and DropDown
            ' overwrites the index again when the list opens.
            strOldStartCnlCd = cmb037MEN030F010.Text
            intOldStartCnlIndex = cmb037MEN030F010.SelectedIndex
        Catch ex As Exception
            ErrorProc(ex)
            Exit Sub
        End Try

    End Sub
#End Region

End Class
