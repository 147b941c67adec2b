' Runs a disease-entry form built on MEN000F040 for one patient number, hospital history number
' and chNo. The constructor resets shared state and stores these keys. Load fills the combo boxes,
' reads the patient's disease rows into datMtiDisease and binds that table to dgv001MEN040F010.
' Shown runs after Load: it adds a first row or selects the requested serial number, then shows
' the current row. The remaining handlers keep dependent labels and fields in step with combo and
' check box changes. They use pNowSerialNo = 0 to mean no row is selected, and saved combo indexes
' to tell a real selection change from a repeated event.
Imports XCM
Imports XCM.clsDefine
Imports XCM.clsConst
Imports XSP.clsGridStyle.clsColDef


Partial Public Class MEN040F010 : Inherits MEN000F040

    ''' <summary>
    ''' Declared WithEvents so that handlers in this partial class can bind to them through Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents dte111MEN040F010 As XCM.BT_Date
    Private WithEvents lbl112MEN040F010 As System.Windows.Forms.Label
    Private WithEvents lbl113MEN040F010 As System.Windows.Forms.Label
    Private WithEvents lbl114MEN040F010 As System.Windows.Forms.Label
    Private WithEvents lbl115MEN040F010 As System.Windows.Forms.Label
    Private WithEvents lbl116MEN040F010 As System.Windows.Forms.Label
    Private WithEvents lbl117MEN040F010 As System.Windows.Forms.Label
    Private WithEvents pnl118MEN040F010 As System.Windows.Forms.Panel
    Private WithEvents lbl119MEN040F010 As System.Windows.Forms.Label

    ''' <summary>
    ''' Delegates with a serial number of 0, so Shown passes 0 to srhSerialNo whenever the patient
    ''' already has disease rows.
    ''' </summary>
    Public Sub New(ByVal pExeMode As MEN000F010.Enum_ExeMode, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)
        Me.New(pExeMode, pPatientNo, pHspHistoryNo, pChNo, 0)
    End Sub

    Public Sub New(ByVal pExeMode As MEN000F010.Enum_ExeMode, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pRenban As Integer)
        ' Names the single control whose previous entry LoadLastValue restores in Shown, and only
        ' in entry mode.
        LastValueCtl = New String() {"cmb022MEN000F040"}
        ' These fields are reset before InitializeComponent, so any designer-triggered events that
        ' read them see known defaults rather than values from another instance.
        pIcd10ChFlg = False
        pIcdoFormChFlg = False
        ' Only a default. Load replaces it with the environment setting when that setting parses
        ' as an integer.
        pGridSortFlg = Enum_SortDisease.eByIdentifyFlg
        pGridSortString = Nothing
        pCause_4Grp_Ptn = Nothing
        ' Zero means no disease row is selected; the combo change handlers exit immediately while
        ' it stays 0.
        pNowSerialNo = 0
        pMdfrkey1 = Nothing
        pMdfrkey2 = Nothing
        pMdfrkey3 = Nothing
        pMdfrkey4 = Nothing
        pMdfrkey5 = Nothing
        pMdfrkey6 = Nothing
        pMdfrkey7 = Nothing
        pMdfrkey8 = Nothing
        pFirstSelectValue = String.Empty
        pNowICD10_Text = Nothing
        pNowICD10_Index = 0
        pNowICDO_FORM_Text = Nothing
        pNowICDO_FORM_Index = 0
        pCnrRegStatusCdPlan = Nothing
        pCnrRegStatusCdFinish = Nothing
        pCnrRegStatusCdNotExtract = Nothing

        '// This call is required by the Windows Form Designer.
        InitializeComponent()

        '// Add any initialization after the InitializeComponent() call.
        exeMode = pExeMode
        patientNo = pPatientNo
        hspHistoryNo = pHspHistoryNo
        chNo = pChNo
        beforeTransit = Enum_Transit.eDisease

        ' Kept until Shown, which uses it to select the matching grid row once the data exists.
        _pSerialNo = pRenban
    End Sub


    Private Sub MEN040F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The same guard opens Shown, so nothing runs in the designer or after an earlier load
        ' failure has set LoadError.
        If Me.DesignMode = True OrElse LoadError = True Then Exit Sub

        log(clsSysMst.logLevel.traceL, System.Reflection.MethodBase.GetCurrentMethod().Name, "病名登録＿Ｌｏａｄ処理 Start")

        Dim dly As System.Collections.ArrayList = Nothing

        Try
            ' Definition
            cliMEN010F060 = New clsMEN010F060
            cliMENCOMMON = New clsMENCOMMON
            cliGridStyle = New XSP.clsGridStyle
            cliCombo = New XSP.clsComboCom
            cliCom = New XSP.clsCom

            datCombo_MCause4Grp = New DataTable
            datMtiDisease = New DataTable
            datMtmImpDisease = New DataTable


            Me.MoveTabOutsideControl = New String() {tab039MEN040F010.Name}

            '*****************************************************************
            ' Set Control Name
            '*****************************************************************
            Call setControlName()

            '*****************************************************************
            '＜初期表示処理＞
            '*****************************************************************
            If exeMode = Enum_ExeMode.eReference Then

                '参照モード表示処理
                showReferenceMode()

            End If

            '　活動性コードのラベル色を赤色に
            lbl002MEN040F010.ForeColor = CST_REQUIRED_COLOR

            '　評価者コードのラベル色を赤色に
            btn012MEN040F010.ForeColor = CST_REQUIRED_COLOR

            ' A setting of "1" shows this label in the optional-required colour; any other value
            ' leaves its designed colour.
            If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.e064_Diagnosis_Assessor_Flag) = "1" Then
                lbl018MEN040F010.ForeColor = CST_OPTIONAL_REQUIRED_COLOR
            End If

            '評価者コード入力可否(環境設定:医病名の評価者コードの入力方式（URL)=0使用しない）
            '本コードを使用しない場合（入力不可とする）
            If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.e081_Byosho_Assessor_Code_Input) = "0" Then
                ' With setting "0" both the button and the combo are blocked. The combo only
                ' receives data when the same setting is "1", so any other value leaves it without
                ' a data source.
                btn014MEN040F010.CanInput = False
                cmb015MEN040F010.CanInput = False
            End If

            'IDCOでのコンボBoxの表示項目
            If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.e044_IDCO_ENGLISH_FLAG) = "2" Then
                ' Setting "2" makes the combo show the English name column; every other value uses
                ' FORM_NM.
                cmb042MEN040F010.DisplayMemberEx = "FORM_ENGLISHNM"
            Else
                cmb042MEN040F010.DisplayMemberEx = "FORM_NM"
            End If

            '終了区分「３：悪化中止(増悪あり)」以外の場合
            If Not ChRec.END_OUTCOME_FIXED_CD = "3" Then
                lbl096MEN040F010.Visible = False
                chk097MEN040F010.Visible = False
                chk098MEN040F010.Visible = False
                lbl099MEN040F010.Visible = False
                lbl100MEN040F010.Visible = False
                chk101MEN040F010.Visible = False
                lbl102MEN040F010.Visible = False
            End If

            ' グリッドのソートフラグ取得
            Dim wSortFlg As Integer = pGridSortFlg
            ' TryParse writes 0 into wSortFlg on failure, so the explicit fallback is needed. A
            ' numeric value matching neither case below is kept as is and produces an empty sort
            ' string.
            If Integer.TryParse(clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.e045_DISEASENM_DSPORDER), wSortFlg) = False Then
                pGridSortFlg = Enum_SortDisease.eByIdentifyFlg
            Else
                pGridSortFlg = wSortFlg
            End If

            ' ソート文字列作成
            dly = New ArrayList
            ' eByIdentifyFlg adds no columns, so pGridSortString is empty. eByDspOrder yields
            ' "AddCol4NewRow,AddCol4RowSeq,DISEASE_DIV_DSPORDER,DISEASE_DIV,DISEASE_SERIAL_NO",
            ' which puts new rows and their sequence ahead of the stored order.
            Select Case pGridSortFlg
                Case Enum_SortDisease.eByIdentifyFlg

                Case Enum_SortDisease.eByDspOrder
                    dly.Add(CStr("AddCol4NewRow"))
                    dly.Add(CStr("AddCol4RowSeq"))
                    dly.Add(CStr("DISEASE_DIV_DSPORDER"))
                    dly.Add(CStr("DISEASE_DIV"))
                    dly.Add(CStr("DISEASE_SERIAL_NO"))
            End Select
            pGridSortString = Join(CType(dly.ToArray(GetType(String)), String()), ",")

            '// 初期表示時のチェックボックス
            pCHECKBOX_TRUE = cliMENCOMMON.getCheckFlgDisp(Enum_CheckBox_Flg.eChecked)
            pCHECKBOX_FALSE = cliMENCOMMON.getCheckFlgDisp(Enum_CheckBox_Flg.eNormal)

            '*****************************************************************
            ' Initialize Form and Get Data from DB
            '*****************************************************************
            Using dbCom As New XCM.clsDB(clsSysMst.ctlConfigData)
                ' ICD10コンボ設定
                cliCombo.setICD10Combo(Me, cmb013MEN040F010, dbCom)

                ' Each setDropDownWidth call follows its DataSource assignment, because the width
                ' is worked out from the items just bound.
                cmb013MEN040F010.setDropDownWidth()

                '急性増悪コンボ設定
                cmb003MEN040F010.DataSource = cliCombo.getCombo(dbCom, XSP.clsComboCom.Enum_ComboType.eCombo35)
                cmb003MEN040F010.setDropDownWidth()

                '評価者コンボセット
                If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.e081_Byosho_Assessor_Code_Input) = "1" Then
                    cmb015MEN040F010.DataSource = cliCombo.getCombo(dbCom, XSP.clsComboCom.Enum_ComboType.eCombo29)
                    cmb015MEN040F010.setDropDownWidth()
                End If

                '終了区分コンボ設定
                cmb019MEN040F010.DataSource = cliCombo.getCombo(dbCom, XSP.clsComboCom.Enum_ComboType.eCombo73)
                cmb019MEN040F010.setDropDownWidth()

                ' ICD-O-Mコンボ設定
                cmb042MEN040F010.DataSource = cliCombo.getCombo(dbCom, XSP.clsComboCom.Enum_ComboType.eCombo30)
                cmb042MEN040F010.setDropDownWidth()

                '病態コンボ設定
                cmb044MEN040F010.DataSource = cliCombo.getCombo(dbCom, XSP.clsComboCom.Enum_ComboType.eCombo31)
                cmb044MEN040F010.setDropDownWidth()

                '外因分類コンボ設定
                cmb049MEN040F010.DataSource = cliCombo.getCombo(dbCom, XSP.clsComboCom.Enum_ComboType.eCombo32)
                cmb049MEN040F010.setDropDownWidth()

                '死因コンボ設定
                cmb108MEN040F010.DataSource = cliCombo.getCombo(dbCom, XSP.clsComboCom.Enum_ComboType.eCombo34)
                cmb108MEN040F010.setDropDownWidth()

                '外因４分類コードコンボ設定
                datCombo_MCause4Grp = cliCombo.getCombo(dbCom, XSP.clsComboCom.Enum_ComboType.eCombo103)

                ' 外因分類コンボ選択変更時処理での検索に使用するDataTable
                dbCom.setSQLDa("SELECT IMP_DISEASE_DIV_CD, LEFT(START_ICD10_CD+'000000', 6) AS START_ICD10_CD, LEFT(END_ICD10_CD+'ZZZZZZ', 6) AS END_ICD10_CD, LASTUPDUSER_CD, LASTUPD_DT FROM MTM_IMP_DISEASE " _
                             & "WHERE ISNULL(START_ICD10_CD, '') <> '' " _
                             & "AND ISNULL(END_ICD10_CD, '') <> '' " _
                             & "ORDER BY IMP_DISEASE_DIV_CD")
                dbCom.execQueryDa(datMtmImpDisease)

                ' ３階層画面へ遷移するため選択されていない時に表示される病名一覧グリッドのデータソース作成
                Using cliMtiDisease As New XSP.clsMTI_DISEASE(pGridSortFlg)
                    datMtiDisease = cliMtiDisease.getDiseasePlusChDa(dbCom, patientNo, hspHistoryNo, chNo)

                    ' データグリッドで使用するカラムを追加
                    datMtiDisease.Columns.Add("AddCol4NewRow", GetType(System.String))
                    datMtiDisease.Columns.Add("AddCol4RowSeq", GetType(Integer))
                End Using
            End Using

            'ChangeRec項目を入力する前にRefData()またはAddNewRow()を行うグリッドをここに記載せよ
            Call getCnrRegStatusDefaultValue()

            ' Only the designer-defined grid columns are shown; the helper columns added above
            ' stay hidden.
            dgv001MEN040F010.AutoGenerateColumns = False
            cliGridStyle.setGridHeight(dgv001MEN040F010)
            dgv001MEN040F010.DataSource = datMtiDisease
            ' Marks every loaded row Unchanged after binding, so later change tracking sees only
            ' the user's edits.
            datMtiDisease.AcceptChanges()

            ' LastValueSkip is set only after a successful load; the Catch path exits before
            ' reaching it.
            LastValueSkip = True

        Catch ex As Exception
            ' ErrorProc reports the error and EndProc4Load ends the load. Exit Sub stops the
            ' method, although Finally still clears dly.
            Call ErrorProc(ex)
            Call EndProc4Load()

            Exit Sub
        Finally
            dly = Nothing
        End Try

    End Sub


    Private Sub MEN040F010_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        If Me.DesignMode = True OrElse LoadError = True Then Exit Sub

        log(clsSysMst.logLevel.traceL, System.Reflection.MethodBase.GetCurrentMethod().Name, "病名登録＿初期表示 Start")

        Dim clmcol As DataGridViewColumn = Nothing

        Try

            '●登録モードの場合、新規行追加

            If exeMode = Enum_ExeMode.eEntry Then
                ' Modification names and last values are restored only when registering. Reference
                ' mode skips them.
                LoadModificationName()
                LoadLastValue(LastValueCtl)

            End If

            ' With no rows, entry mode starts with one new row. Other modes add nothing, but
            ' dspDataRow still runs on the empty grid.
            If datMtiDisease.Rows.Count = 0 Then
                If exeMode = Enum_ExeMode.eEntry Then
                    Call AddNewRow()
                End If
            Else
                ' 引数の行通番を持つ行を選択する
                srhSerialNo(_pSerialNo, False)
                sortDatMtiDisease()
            End If

            ' Displays the current row's fields, then places the initial focus, so the focus
            ' target sees filled controls.
            dspDataRow()
            setInitialFocus()

        Catch ex As Exception

            ErrorProc(ex)
            EndProc4Shown()

            Exit Sub
        Finally
            clmcol = Nothing
        End Try


    End Sub


    Private Sub chk007MEN040F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk007MEN040F010.CheckedChanged
        log(clsSysMst.logLevel.debugL, System.Reflection.MethodBase.GetCurrentMethod().Name, "医療資源投入１変更時処理 Start")

        Try
            ' Unchecking does nothing, so both boxes may end unchecked. Checking chk007 sets
            ' chk008 to False, and chk008's handler then exits at its own guard instead of echoing
            ' back.
            If chk007MEN040F010.Checked = False Then Exit Sub

            chk008MEN040F010.Checked = Not chk007MEN040F010.Checked

        Catch ex As Exception

            ErrorProc(ex)

        End Try

    End Sub


    Private Sub chk008MEN040F010_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk008MEN040F010.CheckedChanged

        log(clsSysMst.logLevel.debugL, System.Reflection.MethodBase.GetCurrentMethod().Name, "医療資源投入２変更時処理 Start")

        Try
            ' Mirrors chk007: checking this box clears chk007, and the resulting False event there
            ' exits at once, so at most one of the pair is checked.
            If chk008MEN040F010.Checked = False Then Exit Sub

            chk007MEN040F010.Checked = Not chk008MEN040F010.Checked

        Catch ex As Exception

            ErrorProc(ex)

        End Try

    End Sub


    Private Sub cmb049MEN040F010_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb049MEN040F010.SelectedIndexChanged
        log(clsSysMst.logLevel.debugL, System.Reflection.MethodBase.GetCurrentMethod().Name, "外因分類コンボ変更時処理 Start")

        Dim oselMstDat As New DataTable
        Dim diseaseCd As String = String.Empty

        Try
            '選択行が無い場合
            If pNowSerialNo = 0 Then
                Exit Sub
            End If

            If cmb049MEN040F010.SelectedRowValue Is Nothing Then Exit Sub

            ' Keeps the selected pattern in pCause_4Grp_Ptn; the Validated handler resets it when
            ' the combo is emptied.
            pCause_4Grp_Ptn = cmb049MEN040F010.SelectedRowValue("CAUSE_4GRP_PTN").ToString

            Using dbCom As New XCM.clsDB(clsSysMst.ctlConfigData)

                ' The placeholder in CONST_CAUSE4GRP_SELECT is replaced with the selected pattern.
                ' The matching rows of the cached table become the new source for
                ' cmb051MEN040F010, so no database query is needed for that list.
                cmb051MEN040F010.DataSource = cliCom.getTableFromRows(datCombo_MCause4Grp,
                    datCombo_MCause4Grp.Select(Replace(CONST_CAUSE4GRP_SELECT, "@CAUSE_4GRP_PTN", cmb049MEN040F010.SelectedRowValue("CAUSE_4GRP_PTN").ToString)))
                cmb051MEN040F010.setDropDownWidth()

                With cmb049MEN040F010

                    ' The group codes come straight from the selected combo row; only the group
                    ' name needs the master lookup below.
                    lbl084MEN040F010.Text = .SelectedRowValue("CAUSE_L_GRP_CD").ToString
                    lbl087MEN040F010.Text = .SelectedRowValue("DEATH_GRP_CD").ToString

                    dbCom.setSQLDa("SELECT CAUSE_L_GRP_NM FROM MTM_CAUSE_LGRP WHERE CAUSE_L_GRP_CD = @CAUSE_L_GRP_CD")
                    ' The parameter is declared with size 5 before its value is set; setParamDa
                    ' has to precede setValDa.
                    dbCom.setParamDa("@CAUSE_L_GRP_CD", 5)
                    dbCom.setValDa("@CAUSE_L_GRP_CD", .SelectedRowValue("CAUSE_L_GRP_CD").ToString)
                    dbCom.execQueryDa(oselMstDat)

                    ' When the code is missing from MTM_CAUSE_LGRP, the name label is cleared
                    ' rather than left showing the previous group's name.
                    If oselMstDat.Rows.Count <> 0 Then
                        lbl085MEN040F010.Text = oselMstDat.Rows(0)("CAUSE_L_GRP_NM").ToString
                    Else
                        lbl085MEN040F010.Text = Nothing
                    End If

                End With

            End Using

        Catch ex As Exception

            ErrorProc(ex)

        Finally
            diseaseCd = Nothing
            oselMstDat = Nothing
        End Try


    End Sub


    Private Sub cmb049MEN040F010_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb049MEN040F010.Validated
        log(clsSysMst.logLevel.debugL, System.Reflection.MethodBase.GetCurrentMethod().Name, "外因分類コンボチェック後処理 Start")

        Try
            ' Clears fields only once focus has actually left the combo and ValidatedSkip is True.
            If ValidatedSkip = True AndAlso cmb049MEN040F010.ContainsFocus = False Then

                ' An emptied combo clears both code boxes, the filtered cmb051MEN040F010
                ' selection, the three group labels and the saved pattern, so no stale
                ' external-cause data remains.
                If String.IsNullOrEmpty(cmb049MEN040F010.Text) = True Then
                    txt050MEN040F010.Text = Nothing

                    txt052MEN040F010.Text = Nothing

                    cliCom.setComboValue(cmb051MEN040F010, String.Empty)
                    lbl084MEN040F010.Text = Nothing
                    lbl087MEN040F010.Text = Nothing
                    lbl085MEN040F010.Text = Nothing

                    pCause_4Grp_Ptn = Nothing

                End If

            End If

        Catch ex As Exception

            ErrorProc(ex)

        End Try

    End Sub


    Private Sub cmb013MEN040F010_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb013MEN040F010.DropDown
        log(clsSysMst.logLevel.debugL, System.Reflection.MethodBase.GetCurrentMethod().Name, "ICD10コンボドロップダウン開始時 Start")

        Try
            ' Saves the index before the list opens, so SelectedIndexChanged can tell whether the
            ' user picked a different item.
            pNowICD10_Index = cmb013MEN040F010.SelectedIndex

        Catch ex As Exception

            ErrorProc(ex)

        End Try
    End Sub


    Private Sub cmb013MEN040F010_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb013MEN040F010.DropDownClosed
        log(clsSysMst.logLevel.debugL, System.Reflection.MethodBase.GetCurrentMethod().Name, "ICD10コンボドロップダウン終了時 Start")

        Try

        Catch ex As Exception

            ErrorProc(ex)

        End Try

    End Sub


    Private Sub cmb013MEN040F010_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb013MEN040F010.Enter
        log(clsSysMst.logLevel.debugL, System.Reflection.MethodBase.GetCurrentMethod().Name, "ICD10コンボフォーカス取得時 Start")

        Try
            ' Saves both value and index on entry. The index is what SelectedIndexChanged compares
            ' against, and it is set again on DropDown.
            pNowICD10_Text = cmb013MEN040F010.SelectedValue
            pNowICD10_Index = cmb013MEN040F010.SelectedIndex

        Catch ex As Exception

            ErrorProc(ex)

        End Try
    End Sub


    Private Sub cmb013MEN040F010_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb013MEN040F010.SelectedIndexChanged
        log(clsSysMst.logLevel.debugL, System.Reflection.MethodBase.GetCurrentMethod().Name, "ICD10コンボ選択変更時処理 Start")

        Try
            '選択行が無い場合
            If pNowSerialNo = 0 Then
                Exit Sub
            End If

            If cmb013MEN040F010.SelectedRowValue Is Nothing Then Exit Sub

            ' This only re-derives the classification codes when the index differs from the one
            ' saved at Enter or DropDown, or after the last change handled here. Without this check, reselecting the same item, or
            ' raising the event again for the same item, would overwrite the derived fields.
            If pNowICD10_Index <> cmb013MEN040F010.SelectedIndex Then
                setBunruiCode()
                pNowICD10_Index = cmb013MEN040F010.SelectedIndex
            End If

        Catch ex As Exception

            ErrorProc(ex)

        End Try

    End Sub


    Private Sub cmb013MEN040F010_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb013MEN040F010.Validated
        log(clsSysMst.logLevel.debugL, System.Reflection.MethodBase.GetCurrentMethod().Name, "ICD10コンボチェック後処理 Start")

        Try
            If ValidatedSkip = True AndAlso cmb013MEN040F010.ContainsFocus = False Then

                ' FindStringExact returns -1 when the typed text matches no item exactly, for
                ' example a partly typed code. setBunruiCode2 then derives the codes from the text
                ' itself instead of from a selected item.
                If cmb013MEN040F010.FindStringExact(cmb013MEN040F010.Text) < 0 Then
                    setBunruiCode2()
                End If
            End If

        Catch ex As Exception

            ErrorProc(ex)

        End Try

    End Sub


    Private Sub cmb015MEN040F010_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb015MEN040F010.SelectedIndexChanged
        log(clsSysMst.logLevel.debugL, System.Reflection.MethodBase.GetCurrentMethod().Name, "ICD9コンボ選択変更時処理 Start")

        Try
            '//選択行が無い場合
            If pNowSerialNo = 0 Then Exit Sub
            ' An empty combo text exits early; clearing the dependent labels in that case is left
            ' to the Validated handler.
            If String.IsNullOrEmpty(cmb015MEN040F010.Text) = True Then Exit Sub

            ' The disease name is copied from this combo's row only while the ICD10 combo is
            ' empty, so an ICD10 entry's name is never overwritten.
            If String.IsNullOrEmpty(cmb013MEN040F010.Text) = True Then
                txt016MEN040F010.Text = DirectCast(cmb015MEN040F010.SelectedItem, DataRowView)("DISEASE_NM").ToString
            End If

            ' 大分類・小分類・中分類のチェック
            Using dbCom As New XCM.clsDB(clsSysMst.ctlConfigData)
                Using dtblTable As New DataTable
                    With dbCom
                        .setSQLDa("SELECT L_GRP_CD, M_GRP_CD, M_GRP_NM, GRP300_CD FROM MTM_DISEASE9_M_GRP WHERE M_GRP_CD = @M_GRP_CD")
                        .setParamDa("@M_GRP_CD", 5)
                        ' The first three characters of the text are used as the group code,
                        ' padded with spaces when shorter. For example, "4019" looks up "401", and
                        ' "12" looks up "12 ".
                        .setValDa("@M_GRP_CD", Mid(cmb015MEN040F010.Text & Space(3), 1, 3))
                        .execQueryDa(dtblTable)
                        ' No matching group clears both labels rather than leaving the previous
                        ' row's codes.
                        If dtblTable.Rows.Count > 0 Then
                            lbl074MEN040F010.Text = dtblTable.Rows(0)("L_GRP_CD").ToString
                            lbl076MEN040F010.Text = dtblTable.Rows(0)("M_GRP_CD").ToString
                        Else
                            lbl074MEN040F010.Text = Nothing
                            lbl076MEN040F010.Text = Nothing
                        End If
                    End With
                End Using
            End Using

        Catch ex As Exception
            ErrorProc(ex)
        End Try

    End Sub


    Private Sub cmb015MEN040F010_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb015MEN040F010.Validated
        log(clsSysMst.logLevel.debugL, System.Reflection.MethodBase.GetCurrentMethod().Name, "ICD9コンボチェック後処理 Start")

        Try
            If ValidatedSkip = True AndAlso cmb015MEN040F010.ContainsFocus = False Then

                ' An empty combo clears its group labels; it also clears the name, but only when
                ' ICD10 is empty, since otherwise the name belongs to the ICD10 entry.
                If String.IsNullOrEmpty(cmb015MEN040F010.Text) = True Then
                    If String.IsNullOrEmpty(cmb013MEN040F010.Text) = True Then
                        txt016MEN040F010.Text = Nothing
                    End If
                    lbl074MEN040F010.Text = Nothing
                    lbl076MEN040F010.Text = Nothing
                ElseIf String.IsNullOrEmpty(cmb013MEN040F010.Text) = False Then
                    If clsSysMst.ctlEnvData.getEnv(datEnv.Enum_ENV.e081_Byosho_Assessor_Code_Input) = "1" Then
                        showMsg("E0012", New String() {"ICD10コードが入力", Nothing})
                    End If

                    cliCom.setComboValue(cmb015MEN040F010, Nothing)
                    lbl074MEN040F010.Text = Nothing
                    lbl076MEN040F010.Text = Nothing

                End If
            End If

        Catch ex As Exception

            ErrorProc(ex)

        End Try

    End Sub


    Private Sub cmb042MEN040F010_DropDown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb042MEN040F010.DropDown
        log(clsSysMst.logLevel.debugL, System.Reflection.MethodBase.GetCurrentMethod().Name, "ＩＣＤＯ－Ｍコンボドロップダウン開始時 Start")

        Try
            ' Saves the index when the list opens; DropDownClosed compares against it.
            pNowICDO_FORM_Index = cmb042MEN040F010.SelectedIndex

        Catch ex As Exception

            ErrorProc(ex)

        End Try
    End Sub


    Private Sub cmb042MEN040F010_DropDownClosed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmb042MEN040F010.DropDownClosed
        log(clsSysMst.logLevel.debugL, System.Reflection.MethodBase.GetCurrentMethod().Name, "ＩＣＤＯ－Ｍコンボドロップダウン終了時 Start")

        Try
            ' setDiseaseForm runs only when the drop-down closes on a different item than the one
            ' selected when it opened. Closing without a change leaves the dependent fields
            ' untouched.
            If pNowICDO_FORM_Index <> cmb042MEN040F010.SelectedIndex Then
                'ChangeRec項目を入力する後処理を行うコントロールをここに記載せよ
                setDiseaseForm()
            End If

        Catch ex As Exception

            ErrorProc(ex)

        End Try
    End Sub

End Class
