' Prepares the operation registration form (手術登録) for one patient admission and department record.
' The constructors store the patient, admission history and department history numbers, plus the
' operation serial number to select first. They reset the form's working fields before
' InitializeComponent runs. On Load, the form reads environment settings that decide which labels
' show in the required color and how the operation list is sorted. On one database connection it
' then fills the combo sources, the operation table and the operation-doctor table. Finally it
' binds the operation list to the grid and an empty copy of the doctor table to the multi-row
' control, after calling AcceptChanges on the operation table.
Imports XCM.clsCommon

Partial Public Class MEN050F010
    Inherits MEN000F040
    ''' <summary>
    ''' These controls are declared WithEvents, so procedures in this class can attach to their
    ''' events with Handles clauses.
    ''' </summary>
    Private WithEvents cmb057MEN050F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl058MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl059MEN050F010 As System.Windows.Forms.Label
    Private WithEvents cmb060MEN050F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl061MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl062MEN050F010 As System.Windows.Forms.Label
    Private WithEvents cmb063MEN050F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl064MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl065MEN050F010 As System.Windows.Forms.Label
    Private WithEvents cmb066MEN050F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl067MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl068MEN050F010 As System.Windows.Forms.Label
    Private WithEvents cmb069MEN050F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl070MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl071MEN050F010 As System.Windows.Forms.Label
    Private WithEvents mlr072MEN050F010 As XCM.BT_MultiRow
    Private WithEvents btn073MEN050F010 As System.Windows.Forms.Button
    Private WithEvents lbl074MEN050F010 As System.Windows.Forms.Label
    Private WithEvents txt075MEN050F010 As XCM.BT_TextBox
    Private WithEvents lbl076MEN050F010 As System.Windows.Forms.Label
    Private WithEvents num077MEN050F010 As XCM.BT_Number
    Private WithEvents lbl078MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl079MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl080MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl081MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl082MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl083MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl084MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl085MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl086MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl087MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl088MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl089MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl090MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl091MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl092MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl093MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl094MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl095MEN050F010 As System.Windows.Forms.Label
    Private WithEvents lbl096MEN050F010 As System.Windows.Forms.Label

#Region "    コンストラクタ"
    ''' <summary>
    ''' 呼び出し元より呼び出されるコンストラクタ
    ''' </summary>
    ''' <param name="pExeMode">動作モード</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">入院科別履歴番号</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pExeMode As Enum_ExeMode, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)

        ' Passes 0 as the serial number, so callers that use this overload store 0 in _pSerialNo
        ' as the serial to select first.
        Me.New(pExeMode, pPatientNo, pHspHistoryNo, pChNo, 0)

    End Sub

    ''' <summary>
    ''' 呼び出し元より呼び出されるコンストラクタ
    ''' </summary>
    ''' <param name="pExeMode">動作モード</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">入院科別履歴番号</param>
    ''' <param name="pRenban">手術連番</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal pExeMode As Enum_ExeMode, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pRenban As Integer)

        '各プロパティの初期値
        Me.pNowSerialNo = 0
        ' The working values are reset before InitializeComponent and before the caller's
        ' identifiers are assigned. Each time the form is built, it starts with no selected
        ' serial, no disease or ICD9CM text, and no sort.
        Me.pNowSptDiseaseOutcomeCd = Nothing
        Me.pNowSptDiseaseMngDiv = Nothing
        Me.pNowSptDiseaseMngNo = 0
        Me.pNowICD9CM_Text = Nothing
        Me.pNowICD9CM_Index = 0
        Me.pIcd9CmChFlg = False
        Me.pGridSortFlg = XCM.clsConst.Enum_SortOpe.eNone
        Me.pGridSortString = Nothing
        Me.pFirstSelectValue = String.Empty
        Me.pDefaultOpeDoctorDiv = String.Empty
        ' pDefaultOpeDoctorDiv stays empty unless Load finds a doctor division master row whose
        ' FIXED_CD is the default-row code.
        Me.pUpdOpeDoctorFlg = False

        Me.InitializeComponent()

        '動作モード
        Me.ExeMode = pExeMode

        '患者番号
        Me.PatientNo = pPatientNo

        '入院履歴番号
        Me.HspHistoryNo = pHspHistoryNo

        '入院科別履歴番号
        Me.ChNo = pChNo

        ' Sets the base class transition kind to the operation value defined in MEN000F040.
        Me.BeforeTransit = MEN000F040.Enum_Transit.eOperation

        '初期選択対象の手術連番
        Me._pSerialNo = pRenban

    End Sub

#End Region

#Region "    Form関連イベント"

    ''' <summary>
    ''' フォームロード処理イベント
    ''' </summary>
    ''' <param name="sender">オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    ''' <remarks></remarks>
    Private Sub MEN050F010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Nothing is loaded in the designer, or when LoadError is already set. This handler only
        ' reads that flag.
        If Me.DesignMode Then
            Exit Sub
        ElseIf LoadError Then
            Exit Sub
        End If

        Call log(XCM.clsSysMst.logLevel.eDIAG, "MEN050F010_Load", "手術登録＿Ｌｏａｄ処理 Start")

        Dim strEnvData As String = String.Empty
        Dim aryStrText As System.Collections.ArrayList = Nothing

        Try

            '各種ユーティリティクラスのインスタンス
            Me.cliGridStyle = New XSP.clsGridStyle()
            ' The helper objects are created on each Load, and later steps such as setControlName
            ' and the combo loading rely on them.
            Me.cliMENCOMMON = New clsMENCOMMON()
            Me.cliMEN010F060 = New clsMEN010F060()
            Me.cliCombo = New XSP.clsComboCom()
            Me.cliCom = New XSP.clsCom()

            ' The tables start empty and are replaced inside the database block. If an exception
            ' occurs before that, the fields still hold empty tables instead of Nothing.
            Me.datMtiOpe = New DataTable
            Me.datMtiOpeDoctor = New DataTable
            Me.datDispOpeDoctor = New DataTable
            Me.datMtmOpeDoctorDiv = New DataTable
            Me.datMtmDoctor = New DataTable

            'コントロール名設定処理（デザインに影響が出ないために、動的に名称を付加）
            Call Me.setControlName()

            ' When ChRec.HSP_FLG is 0, chk008MEN050F010 is hidden. When it has any other value,
            ' the checkbox keeps its designer visibility.
            If ChRec.HSP_FLG = 0 Then

                '外来管理区分が「外来」なら非表示にする
                Me.chk008MEN050F010.Visible = False

            End If

            ' showReferenceMode runs before any data is loaded, and only in reference mode.
            If ExeMode = Enum_ExeMode.eReference Then
                '参照モードの場合
                showReferenceMode()
            End If

            ' 疾患項目・疾患死亡項目の対象範囲（DB登録対象）を設定
            lbl002MEN050F010.ForeColor = XCM.clsConst.CST_REQUIRED_COLOR
            ' These three controls always get the required color. lbl035 and lbl013 get it only
            ' when their environment setting is set to registration.
            btn009MEN050F010.ForeColor = XCM.clsConst.CST_REQUIRED_COLOR
            lbl015MEN050F010.ForeColor = XCM.clsConst.CST_REQUIRED_COLOR
            ' The environment value is compared as a string with the enum value converted by CStr.
            ' Any other text, including a missing value, leaves lbl035 in its designer color.
            If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.SPT_SOULD_PSN_DEATH_FLG) = CStr(Enum_SptSouldPsnDeathFlg.eRegistration) Then
                lbl035MEN050F010.ForeColor = XCM.clsConst.CST_REQUIRED_COLOR
            End If

            If XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.SPT_GRD_PSN_DEATH_FLG) = CStr(Enum_SptGrdPsnDeathFlg.eRegistration) Then
                lbl013MEN050F010.ForeColor = XCM.clsConst.CST_REQUIRED_COLOR
            End If

            ' Both labels get the same environment text. If the value is null or empty, they keep
            ' their designer text.
            strEnvData = XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.SPT_1ST_GRD_COMMENT)
            If Not (String.IsNullOrEmpty(strEnvData)) Then
                lbl045MEN050F010.Text = strEnvData
                lbl048MEN050F010.Text = strEnvData
            End If

            '履歴ボタンにアイコンをセット
            Call Me.setButtonBMP(btn073MEN050F010, XCM.clsBmp.Enum_BmpType.eHistory)

            ' The sort setting is parsed into pGridSortFlg. If the text is not numeric, it falls
            ' back to eNone. If it is a number that matches no Case below, aryStrText stays empty
            ' as well.
            If Not Integer.TryParse(XCM.clsSysMst.ctlEnvData.getEnv(XCM.datEnv.Enum_ENV.SPT_ORDER_CRITERION), Me.pGridSortFlg) Then
                '数値として取得できない場合、ソートなし
                Me.pGridSortFlg = XCM.clsConst.Enum_SortOpe.eNone
            End If
            ' The column order added here becomes the comma-separated sort key. For example,
            ' eSptDtDecre gives
            ' "AddCol4NewRow,AddCol4RowSeq,OPE_DT,OPE_DIV_DSPORDER,OPE_DIV,OPE_SERIAL_NO".
            aryStrText = New System.Collections.ArrayList
            Select Case Me.pGridSortFlg

                Case XCM.clsConst.Enum_SortOpe.eNone
                    '処理なし

                Case XCM.clsConst.Enum_SortOpe.eSptDtDecre
                    '「手術年月日 降順, 手術区分並び順, 手術区分」

                    '新規行
                    aryStrText.Add("AddCol4NewRow")
                    '行連番
                    aryStrText.Add("AddCol4RowSeq")
                    '手術日
                    aryStrText.Add("OPE_DT")
                    '手術区分並び順
                    aryStrText.Add("OPE_DIV_DSPORDER")
                    '手術区分
                    aryStrText.Add("OPE_DIV")
                    '手術連番
                    aryStrText.Add("OPE_SERIAL_NO")

                ' This order is the same as above except that OPE_DIV_DSPORDER and OPE_DIV come
                ' before OPE_DT.
                Case XCM.clsConst.Enum_SortOpe.eSptDivAsc
                    '「手術区分並び順, 手術区分, 手術年月日 降順」

                    '新規行
                    aryStrText.Add("AddCol4NewRow")
                    '行連番
                    aryStrText.Add("AddCol4RowSeq")
                    '手術区分並び順
                    aryStrText.Add("OPE_DIV_DSPORDER")
                    '手術区分
                    aryStrText.Add("OPE_DIV")
                    '手術日
                    aryStrText.Add("OPE_DT")
                    '手術連番
                    aryStrText.Add("OPE_SERIAL_NO")

            End Select
            ' The ArrayList is converted to a typed String array so that Join accepts it. With no
            ' entries, pGridSortString becomes an empty string.
            pGridSortString = Join(CType(aryStrText.ToArray(GetType(System.String)), String()), ",")

            '■当画面マスタデータ取得

            Using cliDB As XCM.clsDB = New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)

                ' Every combo source below is read on this single clsDB instance. setDropDownWidth
                ' is called after each DataSource assignment.
                Me.cmb003MEN050F010.DataSource = cliCombo.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eMtiComDropDiv)
                Me.cmb003MEN050F010.setDropDownWidth()
                Me.cmb006MEN050F010.DataSource = cliCombo.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eMtiOpeInjuryLvl)
                Me.cmb006MEN050F010.setDropDownWidth()
                Me.cmb033MEN050F010.DataSource = cliCombo.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eMtiOpeAnesthesia)
                Me.cmb033MEN050F010.setDropDownWidth()
                ' cmb036 and cmb039 use the same combo type, but each gets the result of its own
                ' getCombo call.
                Me.cmb036MEN050F010.DataSource = cliCombo.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eMtiOpeAnesthesia2)
                Me.cmb036MEN050F010.setDropDownWidth()
                Me.cmb039MEN050F010.DataSource = cliCombo.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eMtiOpeAnesthesia2)
                Me.cmb039MEN050F010.setDropDownWidth()
                Me.cmb050MEN050F010.DataSource = cliCombo.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eIcd10)
                Me.cmb050MEN050F010.setDropDownWidth()

                Me.cmb060MEN050F010.DataSource = cliCombo.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eMtiComDropDiv3)
                Me.cmb060MEN050F010.setDropDownWidth()
                Me.cmb063MEN050F010.DataSource = cliCombo.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eMtiComSuspect)
                Me.cmb063MEN050F010.setDropDownWidth()
                Me.cmb066MEN050F010.DataSource = cliCombo.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eMtiComInfDeath)
                Me.cmb066MEN050F010.setDropDownWidth()
                Me.cmb069MEN050F010.DataSource = cliCombo.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eMtiComEndoDeath)
                Me.cmb069MEN050F010.setDropDownWidth()

                ' The ICD9CM combo is filled through setICD9CMCombo, which takes the form and the
                ' combo rather than returning a table.
                cliCombo.setICD9CMCombo(Me, Me.cmb010MEN050F010, cliDB)
                Me.cmb010MEN050F010.setDropDownWidth()

                ' getComboDisease receives the same open connection, so it must run inside this
                ' Using block.
                getComboDisease(cliDB)

                ' The division table is kept in datMtmOpeDoctorDiv as well as bound to the
                ' multi-row column, because the default division is looked up in it after the
                ' connection closes. Setting the local variable to Nothing only drops this local
                ' reference.
                Dim cmbMtmOpeDoctorDiv As XCM.BT_MultiRow.clsItem = Me.mlr072MEN050F010.DetailProperty("cmb002MEN050C011")
                Me.datMtmOpeDoctorDiv = cliCombo.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eMtmOpeDoctorDiv)
                cmbMtmOpeDoctorDiv.DataSource = Me.datMtmOpeDoctorDiv
                cmbMtmOpeDoctorDiv = Nothing
                Dim cmbMtmDoctor As XCM.BT_MultiRow.clsItem = Me.mlr072MEN050F010.DetailProperty("cmb004MEN050C011")
                Me.datMtmDoctor = cliCombo.getCombo(cliDB, XSP.clsComboCom.Enum_ComboType.eMtmDoctor)
                cmbMtmDoctor.DataSource = Me.datMtmDoctor
                cmbMtmDoctor = Nothing

                '手術一覧
                Using cliMtiOpe As New XSP.clsMTI_OPE(pGridSortFlg)
                    ' The sort flag is passed to clsMTI_OPE. The two columns added after the fetch
                    ' are the first two names in the sort key, so they must exist before the grid
                    ' is bound.
                    Me.datMtiOpe = cliMtiOpe.getOpePlusChDa(cliDB, PatientNo, HspHistoryNo, ChNo)
                    Me.datMtiOpe.Columns.Add("AddCol4NewRow", GetType(System.String))
                    Me.datMtiOpe.Columns.Add("AddCol4RowSeq", GetType(System.Int32))
                End Using

                '手術医師一覧
                Using cliOpeDoc As New XSP.clsMTI_OPE_DOCTOR
                    ' datMtiOpeDoctor keeps every doctor row that was read. Clone copies only the
                    ' schema, so datDispOpeDoctor starts with the same columns and no rows.
                    Me.datMtiOpeDoctor = cliOpeDoc.getOpeDoctorPlusChDa(cliDB, PatientNo, HspHistoryNo, ChNo)
                    Me.datDispOpeDoctor = Me.datMtiOpeDoctor.Clone()
                End Using

            End Using
            '手術医師区分初期設定のデフォルト抽出
            For Each drDoctorDiv As DataRow In Me.datMtmOpeDoctorDiv.Rows

                '固定マスタがある場合、設定値にする
                If drDoctorDiv("FIXED_CD").ToString() = CStr(XSP.clsComboCom.Enum_FixedCdOpeDoc.eDefRow) Then
                    ' The first row with the default fixed code wins, and Exit For ignores any
                    ' later duplicates.
                    Me.pDefaultOpeDoctorDiv = drDoctorDiv("OPE_DOCTOR_DIV_CD").ToString()
                    Exit For
                End If

            Next

            ' With AutoGenerateColumns off, the grid shows only its predefined columns, not every
            ' column of datMtiOpe.
            Me.dgv001MEN050F010.AutoGenerateColumns = False
            cliGridStyle.setGridHeight(Me.dgv001MEN050F010)

            '検索一覧に表示設定
            Me.dgv001MEN050F010.DataSource = Me.datMtiOpe

            '最後の処置OPE情報を保持
            Me.datMtiOpe.AcceptChanges()

            ' The multi-row control is bound to the empty display copy, not to the full doctor
            ' table.
            Me.mlr072MEN050F010.DataSource = Me.datDispOpeDoctor

            '「エンターキータブ」で一覧選択の際に実行されるセルの表示位置から決定する項目遷移順番の制御を行うかを指定
            Me.LastValueSkip = True

        Catch oExcept As System.Exception
            'エラー処理
            Call ErrorProc(oExcept, True)

            ' After ErrorProc reports the exception, EndProc4Load runs, so a failure at any step
            ' above goes through the same end-of-load path.
            EndProc4Load()

        Finally
            ' The locals are cleared whether Load succeeds or fails.
            strEnvData = Nothing
            aryStrText = Nothing
        End Try

    End Sub

#End Region

End Class
