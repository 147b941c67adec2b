' Shows, in a grid, the DPC records stored for one patient under a model-year key, and lets the
' user add, overwrite, delete or copy them. The key is the year plus an optional three-digit
' branch number. One of three constructors fixes the admission values, that key and, for the child
' style, the ward date range; every later action reuses them. Load hides the editing buttons in
' reference mode, and Shown fills the grid through repaint. The add, modify and copy handlers end
' by calling dspDpcInput, which opens the registration form that matches the model year. Modify,
' delete and copy use the selected row's admission date, department code and model year as the
' record key and run their database change in one transaction, and registration forms held in the
' five form fields are disposed when rcvData gets a registration-form key or the form closes.
Imports XCM.clsComFnc

Public Class MEN020F070
    Inherits MEN.MEN000F010

#Region "定数宣言"
    ''' <summary>
    ''' Grid column names used to read the selected row's cells; modify, delete and copy read only
    ''' the admission date, department code and model year columns.
    ''' </summary>
    Private Const COL_HSP_HISTORY_NO As String = "c01001MEN020F070"
    Private Const COL_DEPT_RNM As String = "c02001MEN020F070"
    Private Const COL_HSP_DT As String = "c03001MEN020F070"
    Private Const COL_OUT_HSP_DT As String = "c04001MEN020F070"
    Private Const COL_SERIAL_NO As String = "c05001MEN020F070"
    Private Const COL_DEPT_CD As String = "c06001MEN020F070"
    Private Const COL_MODEL_YEAR As String = "c07001MEN020F070"

    ''' <summary>
    ''' Name of the serial-number column in the table that repaint builds; a grid column shows it
    ''' only when its DataPropertyName matches this text.
    ''' </summary>
    Private Const DATA_PROPERTY_NAME_SERIAL_NO As String = "SERIAL_NO"

    ''' <summary>
    ''' Keys that rcvData compares with the received entry's key to learn that a registration form
    ''' has finished.
    ''' </summary>
    Private Const CST_SHOW_MEN130F010_ID As String = "MEN130F010"  '登録画面表示イベント用ダイアログＩＤ
    Private Const CST_SHOW_MEN130F020_ID As String = "MEN130F020"  '登録画面表示イベント用ダイアログＩＤ
    Private Const CST_SHOW_MEN130F030_ID As String = "MEN130F030"  '登録画面表示イベント用ダイアログＩＤ
    Private Const CST_SHOW_MEN130F040_ID As String = "MEN130F040"  '登録画面表示イベント用ダイアログＩＤ
    Private Const CST_SHOW_MEN130F050_ID As String = "MEN130F050"  '登録画面表示イベント用ダイアログＩＤ
#End Region

#Region "変数宣言"
    Private pHspDate As String
    Private pOutHspDate As String
    Private pDeptCode As String
    Private pModelYear As String
    ''' <summary>
    ''' Branch number: empty from the first constructor, otherwise the child number padded to three
    ''' digits, e.g. 5 becomes "005"; it is appended to pModelYear to form the model-year key.
    ''' </summary>
    Private pChildNum As String
    ''' <summary>
    ''' Ward date range, set only by the ten-value constructor and passed on by dspDpcInput only in
    ''' the child style.
    ''' </summary>
    Private pWardStDate As String
    Private pWardEdDate As String
    ''' <summary>
    ''' Chooses which registration-form constructor dspDpcInput calls; only the ten-value
    ''' constructor sets eChild.
    ''' </summary>
    Private styleMode As Enum_StyleMode
    ''' <summary>
    ''' Last registration form created for each model year, kept so that rcvData and ClosedProc can
    ''' dispose it.
    ''' </summary>
    Private frmMEN130F010 As MEN.MEN130F010 = Nothing
    Private frmMEN130F020 As MEN.MEN130F020 = Nothing
    Private frmMEN130F030 As MEN.MEN130F030 = Nothing
    Private frmMEN130F040 As MEN.MEN130F040 = Nothing
    Private frmMEN130F050 As MEN.MEN130F050 = Nothing
#End Region

#Region "列挙体宣言"
    ''' <summary>
    ''' eChild takes the value 2 by following eParent.
    ''' </summary>
    Private Enum Enum_StyleMode
        eParent = 1
        eChild
    End Enum
#End Region

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="execMode">実行モード</param>
    ''' <param name="patientNumber">患者番号</param>
    ''' <param name="historyNo">入番</param>
    ''' <param name="hspDate">入院日</param>
    ''' <param name="outHspDate">退院日</param>
    ''' <param name="deptCode">診療科コード</param>
    ''' <param name="modelYear">適用年月</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal execMode As Enum_ExeMode, ByVal patientNumber As String, ByVal historyNo As Integer _
                     , ByVal hspDate As String, ByVal outHspDate As String, ByVal deptCode As String, ByVal modelYear As String)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        '初期パラメータ設定
        ExeMode = execMode          '実行モード
        PatientNo = patientNumber   '患者番号
        HspHistoryNo = historyNo    '入番
        Me.pHspDate = hspDate           '入院日
        Me.pOutHspDate = outHspDate     '退院日
        Me.pDeptCode = deptCode         '診療科コード
        Me.pModelYear = modelYear       '適用年月
        ' With no branch, the key used for the lookup and written by modify and copy is the
        ' four-digit year alone.
        Me.pChildNum = String.Empty     '枝番
        Me.styleMode = Enum_StyleMode.eParent

    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="execMode">実行モード</param>
    ''' <param name="patientNumber">患者番号</param>
    ''' <param name="historyNo">入番</param>
    ''' <param name="hspDate">入院日</param>
    ''' <param name="outHspDate">退院日</param>
    ''' <param name="deptCode">診療科コード</param>
    ''' <param name="modelYear">適用年月</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal execMode As Enum_ExeMode, ByVal patientNumber As String, ByVal historyNo As Integer _
                     , ByVal hspDate As String, ByVal outHspDate As String, ByVal deptCode As String _
                     , ByVal modelYear As String, ByVal childNum As Integer)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        '初期パラメータ設定
        ExeMode = execMode           '実行モード
        PatientNo = patientNumber    '患者番号
        HspHistoryNo = historyNo     '入番
        Me.pHspDate = hspDate           '入院日
        Me.pOutHspDate = outHspDate     '退院日
        Me.pDeptCode = deptCode         '診療科コード
        Me.pModelYear = modelYear       '適用年月
        ' Padding gives a seven-character key, e.g. year "2008" with child 12 gives "2008012", the
        ' shape repaint reads when it takes characters 5 to 7.
        Me.pChildNum = Format(childNum, "000")     '枝番
        ' Still the parent style: the branch number reaches the database key but not the
        ' registration form.
        Me.styleMode = Enum_StyleMode.eParent

    End Sub

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="execMode">実行モード</param>
    ''' <param name="patientNumber">患者番号</param>
    ''' <param name="historyNo">入番</param>
    ''' <param name="hspDate">入院日</param>
    ''' <param name="outHspDate">退院日</param>
    ''' <param name="deptCode">診療科コード</param>
    ''' <param name="modelYear">適用年月</param>
    ''' <remarks></remarks>
    Public Sub New(ByVal execMode As Enum_ExeMode, ByVal patientNumber As String, ByVal historyNo As Integer _
                     , ByVal hspDate As String, ByVal outHspDate As String, ByVal deptCode As String _
                     , ByVal modelYear As String, ByVal childNum As Integer, ByVal wardStDate As String _
                     , ByVal wardEdDate As String)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        '初期パラメータ設定
        ExeMode = execMode           '実行モード
        PatientNo = patientNumber    '患者番号
        HspHistoryNo = historyNo     '入番
        Me.pHspDate = hspDate           '入院日
        Me.pOutHspDate = outHspDate     '退院日
        Me.pDeptCode = deptCode         '診療科コード
        Me.pModelYear = modelYear       '適用年月
        Me.pChildNum = Format(childNum, "000")     '枝番
        Me.pWardStDate = wardStDate     '世帯情報適用開始日
        Me.pWardEdDate = wardEdDate     '世帯情報適用終了日
        ' Only this constructor makes dspDpcInput use the registration-form constructors that take
        ' the branch number and ward dates.
        Me.styleMode = Enum_StyleMode.eChild

    End Sub
#End Region

#Region "フォームイベント"

    '画面終了時イベント
    Private Sub MEN020F070_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(XCM.clsSysMst.logLevel.INFO, "MEN020F070_FormClosing", "画面終了時イベント Start")

        Try
            ' Exit Sub inside Try still runs Finally, so ClosedProc always receives the current
            ' cancel flag; a close already cancelled elsewhere therefore disposes nothing.
            If LoadError OrElse e.Cancel Then
                Exit Sub
            End If
        Catch ex As Exception
            ' A failure here keeps the form open and, through the cancel flag, skips the disposal
            ' in ClosedProc.
            e.Cancel = True
            ErrorProc(ex, True)
        Finally
            ClosedProc(e.Cancel)
        End Try
    End Sub

    '画面ロード時イベント
    Private Sub MEN020F070_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Design-time hosting and an earlier load failure both skip the work.
        If DesignMode OrElse LoadError Then
            Exit Sub
        End If

        log(XCM.clsSysMst.logLevel.INFO, "MEN020F070_Load", "画面ロード時イベント Start")

        Dim setWin As XSP.clsGridStyle

        Try
            ' Reference mode hides the new, delete, update and copy buttons.
            If ExeMode = Enum_ExeMode.eReference Then
                btn011MEN000F010.Visible = False    '新規作成
                btn013MEN000F010.Visible = False    '削除
                btn012MEN000F010.Visible = False    '更新
                btn014MEN000F010.Visible = False    '複写作成
            End If

            setWin = New XSP.clsGridStyle()
            setWin.setGridHeight(Me.dgv001MEN020F070)

            ' With generated columns off, only the designer's columns appear, and repaint's table
            ' columns attach to them by name.
            Me.dgv001MEN020F070.AutoGenerateColumns = False

        Catch ex As Exception
            ErrorProc(ex, True)
            ' After a load failure, EndProc4Load is left to end the screen.
            EndProc4Load()
        Finally
            setWin = Nothing
        End Try


    End Sub


    '画面オープン時イベント
    Private Sub MEN020F070_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        If DesignMode OrElse LoadError Then
            Exit Sub
        End If

        log(XCM.clsSysMst.logLevel.INFO, "MEN020F070_Shown", "画面オープン時イベント Start")

        Try

            '画面再描画
            repaint()

        Catch ex As Exception
            ErrorProc(ex, True)
            EndProc4Shown()
        End Try
    End Sub
#End Region


#Region "ＤＰＣ情報登録・更新・削除・複写"

    ''' <summary>
    ''' ＤＰＣ選択ページ画面表示処理
    ''' </summary>
    ''' <returns>False:画面表示不可</returns>
    ''' <remarks></remarks>
    Private Function dspDpcInput() As Boolean

        log(XCM.clsSysMst.logLevel.DEBUG, "dspDpcInput", "ＤＰＣ登録画面表示処理 Start")

        Try
            ' The model-year string picks the form class: "2006", "2008", "2010", "2012" and
            ' "2014" each map to one class, and any other value falls through to return False
            ' without opening anything.
            Select Case pModelYear
                Case "2006"                  'ＤＰＣ適用年月：20060401
                    ' For 2006 only the seven-value constructor exists here, so the branch number
                    ' and ward dates are dropped even in the child style.
                    frmMEN130F010 = Nothing
                    frmMEN130F010 = New MEN130F010(ExeMode, PatientNo, HspHistoryNo, pHspDate _
                                                   , pOutHspDate, pDeptCode, pModelYear)
                    ' The result of nextForm becomes this method's result, and through it the
                    ' button handler's result.
                    Return nextForm(frmMEN130F010)

                Case "2008"                  'ＤＰＣ適用年月：20080401
                    frmMEN130F020 = Nothing
                    ' Parent style passes only the admission values; child style adds the branch
                    ' number and ward date range.
                    If styleMode = Enum_StyleMode.eParent Then
                        frmMEN130F020 = New MEN130F020(ExeMode, PatientNo, HspHistoryNo, pHspDate _
                                                       , pOutHspDate, pDeptCode, pModelYear)
                    Else
                        ' CInt turns the padded branch back into a number, e.g. "005" becomes 5.
                        frmMEN130F020 = New MEN130F020(ExeMode, PatientNo, HspHistoryNo, pHspDate _
                                                       , pOutHspDate, pDeptCode, pModelYear, CInt(pChildNum) _
                                                       , pWardStDate, pWardEdDate)
                    End If
                    Return nextForm(frmMEN130F020)

                Case "2010"                  'ＤＰＣ適用年月：20100401
                    frmMEN130F030 = Nothing
                    If styleMode = Enum_StyleMode.eParent Then
                        frmMEN130F030 = New MEN130F030(ExeMode, PatientNo, HspHistoryNo, pHspDate _
                                                       , pOutHspDate, pDeptCode, pModelYear)
                    Else
                        frmMEN130F030 = New MEN130F030(ExeMode, PatientNo, HspHistoryNo, pHspDate _
                                                       , pOutHspDate, pDeptCode, pModelYear, CInt(pChildNum) _
                                                       , pWardStDate, pWardEdDate)
                    End If
                    Return nextForm(frmMEN130F030)

                Case "2012"                  'ＤＰＣ適用年月：20120401
                    frmMEN130F040 = Nothing
                    If styleMode = Enum_StyleMode.eParent Then
                        frmMEN130F040 = New MEN130F040(ExeMode, PatientNo, HspHistoryNo, pHspDate _
                                                       , pOutHspDate, pDeptCode, pModelYear)
                    Else
                        frmMEN130F040 = New MEN130F040(ExeMode, PatientNo, HspHistoryNo, pHspDate _
                                                       , pOutHspDate, pDeptCode, pModelYear, CInt(pChildNum) _
                                                       , pWardStDate, pWardEdDate)
                    End If
                    Return nextForm(frmMEN130F040)

                Case "2014"                  'ＤＰＣ適用年月：20140401
                    frmMEN130F050 = Nothing
                    If styleMode = Enum_StyleMode.eParent Then
                        frmMEN130F050 = New MEN130F050(ExeMode, PatientNo, HspHistoryNo, pHspDate _
                                                       , pOutHspDate, pDeptCode, pModelYear)
                    Else
                        frmMEN130F050 = New MEN130F050(ExeMode, PatientNo, HspHistoryNo, pHspDate _
                                                       , pOutHspDate, pDeptCode, pModelYear, CInt(pChildNum) _
                                                       , pWardStDate, pWardEdDate)
                    End If
                    Return nextForm(frmMEN130F050)

            End Select

            Return False

        Catch ex As Exception
            Throw
        End Try

    End Function

    ''' <summary>
    ''' 画面再描画
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Sub repaint()

        log(XCM.clsSysMst.logLevel.DEBUG, "repaint", "画面再描画 Start")

        Dim drwDPCInfo As DataRow = Nothing
        Dim aryDPCInfo As ArrayList
        Dim iSerialNo As Integer = 0
        Dim dtDPC As DataTable

        Try
            Using objDPC As XSP.clsMTI_DPC = New XSP.clsMTI_DPC()
                ' The lookup key is the year plus the branch, e.g. "2010" & "003" gives "2010003",
                ' or just "2010" when there is no branch.
                aryDPCInfo = objDPC.getDPCInfoPlus(PatientNo, pModelYear & pChildNum)
            End Using

            dtDPC = New DataTable
            dtDPC.Columns.Add("HSP_HISTORY_NO", GetType(Integer))
            dtDPC.Columns.Add("DEPT_RNM", GetType(String))
            dtDPC.Columns.Add("HSP_DT", GetType(Date))
            dtDPC.Columns.Add("OUT_HSP_DT", GetType(Date))
            dtDPC.Columns.Add(DATA_PROPERTY_NAME_SERIAL_NO, GetType(Integer))
            dtDPC.Columns.Add("DEPT_CD", GetType(String))
            dtDPC.Columns.Add("MODEL_YEAR", GetType(String))

            ' With no result the empty table is still bound, which clears the grid.
            If Not aryDPCInfo Is Nothing Then

                For Each rec As XSP.datMTI_DPC_DPCINFO_PLUS In aryDPCInfo

                    drwDPCInfo = dtDPC.NewRow

                    drwDPCInfo("HSP_HISTORY_NO") = rec.HSP_HISTORY_NO       '入番
                    drwDPCInfo("DEPT_RNM") = rec.DEPT_RNM                   '診療科名
                    drwDPCInfo("HSP_DT") = rec.HSP_DT                       '入院日
                    drwDPCInfo("OUT_HSP_DT") = rec.OUT_HSP_DT               '退院日

                    ' The serial number is characters 5 to 7 of the record's model year, e.g.
                    ' "2012007" gives 7; a shorter value or non-digits leave the cell DBNull.
                    If rec.MODEL_YEAR.Length >= 7 AndAlso _
                       Integer.TryParse(rec.MODEL_YEAR.Substring(4, 3), iSerialNo) Then
                        drwDPCInfo(DATA_PROPERTY_NAME_SERIAL_NO) = iSerialNo     '連番
                    End If

                    drwDPCInfo("DEPT_CD") = rec.DEPT_CD                     '診療科コード
                    drwDPCInfo("MODEL_YEAR") = rec.MODEL_YEAR               '適用年月

                    dtDPC.Rows.Add(drwDPCInfo)

                Next

            End If

            '一覧に表示
            Me.dgv001MEN020F070.DataSource = dtDPC

        Catch ex As Exception
            Throw
        Finally
            ' Only the local references are dropped; the grid keeps the bound table.
            aryDPCInfo = Nothing
            dtDPC = Nothing
            drwDPCInfo = Nothing
        End Try
    End Sub

    ''' <summary>データ更新確認メッセージ出力</summary>
    ''' <returns>MsgBoxResult値</returns>
    ''' <remarks></remarks>
    Public Overrides Function PreUpdConfirm() As MsgBoxResult

        ' Always No, and no message is shown.
        Return MsgBoxResult.No

    End Function

    ''' <summary>
    ''' 新規作成押ボタン押下時処理
    ''' </summary>
    ''' <returns>False:処理不可</returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncAddProc() As Boolean

        log(XCM.clsSysMst.logLevel.DEBUG, "FuncAddProc", "新規作成ボタン（Ｆ３キー）押下処理 Start")

        Dim bRet As Boolean = False

        Try
            ' The user is asked first; answering No returns False without opening a form.
            If Me.confMsg("Q0005", MessageBoxButtons.YesNo, New String() {"新規作成", Nothing}) = MsgBoxResult.Yes Then
                bRet = dspDpcInput()
            End If
        Catch ex As Exception
            Throw
        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' 上書き修正押ボタン押下時処理
    ''' </summary>
    ''' <returns>False:処理不可</returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncModifyProc() As Boolean

        log(XCM.clsSysMst.logLevel.DEBUG, "FuncModifyProc", "上書修正ボタン（Ｆ４キー）押下処理 Start")

        Dim datDPCInfo As XSP.datMTI_DPC_DPCINFO
        Dim orgHspDate As String = String.Empty
        Dim orgDeptCode As String = String.Empty
        Dim orgModelYear As String = String.Empty
        Dim bRet As Boolean = False

        Try

            '一覧から対象レコードを取得し処理を呼び出し
            With Me.dgv001MEN020F070

                ' With no current cell, as in an empty grid, the no-data message is shown and the
                ' method stops before any database work.
                If .CurrentCell Is Nothing OrElse _
                   .CurrentCell.ColumnIndex < 0 OrElse .CurrentCell.RowIndex < 0 Then

                    Me.showMsg("E0014", New String() {"ＤＰＣ情報", Nothing})         '該当データなし

                    Return False

                End If

                If Me.confMsg("Q0005", MessageBoxButtons.YesNo, New String() {"選択された情報に上書き", Nothing}) = MsgBoxResult.Yes Then

                    ' The selected row's values are the key of the record to overwrite; CStr
                    ' renders the date cell in the current culture's format.
                    orgHspDate = CStr(.CurrentRow.Cells(COL_HSP_DT).Value)
                    orgDeptCode = CStr(.CurrentRow.Cells(COL_DEPT_CD).Value)
                    orgModelYear = CStr(.CurrentRow.Cells(COL_MODEL_YEAR).Value)


                    datDPCInfo = New XSP.datMTI_DPC_DPCINFO

                    ' The replacement takes this screen's patient, admission, department and
                    ' model-year key, not the selected row's, so the selected record is rewritten
                    ' under this screen's admission.
                    With datDPCInfo
                        .PATIENT_NO = PatientNo
                        .HSP_HISTORY_NO = HspHistoryNo
                        ' CDate throws if the admission date text is not a date, which stops the
                        ' method before the transaction starts.
                        .HSP_DT = CDate(Me.pHspDate)
                        ' An empty or unreadable discharge date is stored as Nothing rather than
                        ' causing a failure.
                        If Not Date.TryParse(Me.pOutHspDate, .OUT_HSP_DT) Then
                            .OUT_HSP_DT = Nothing
                        End If
                        .DEPT_CD = Me.pDeptCode
                        .MODEL_YEAR = Me.pModelYear & Me.pChildNum
                        .LASTUPDUSER_CD = _userID
                        .LASTUPD_DT = Now
                    End With


                    '処理の整合性を保証するため、トランザクションを開始
                    Using oraDB As XCM.clsDB = New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                        ' Begin, update and commit share one connection; any failure rolls back
                        ' and is rethrown, so dspDpcInput below runs only after a successful
                        ' commit.
                        oraDB.ctlTran(XCM.clsDB.Enum_TranCtl.eBegin, False)
                        Try
                            Using objDPC As XSP.clsMTI_DPC = New XSP.clsMTI_DPC()
                                objDPC.updDPCInfo(oraDB, Me.PatientNo, orgHspDate, orgDeptCode, orgModelYear, datDPCInfo)
                            End Using
                            oraDB.ctlTran(XCM.clsDB.Enum_TranCtl.eCommit, False)
                        Catch ex As Exception
                            oraDB.ctlTran(XCM.clsDB.Enum_TranCtl.eRollback, False)
                            Throw
                        End Try
                    End Using

                    ' The registration form opens for the model year held by this screen.
                    bRet = dspDpcInput()

                End If

            End With


        Catch ex As Exception
            Throw
        Finally
            datDPCInfo = Nothing

        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' 削除押ボタン押下時処理
    ''' </summary>
    ''' <returns>False:処理不可</returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncDeleteProc() As Boolean

        log(XCM.clsSysMst.logLevel.DEBUG, "FuncDeleteProc", "削除ボタン（Ｆ５キー）押下処理 Start")

        Dim delHspDate As String = String.Empty
        Dim delDeptCode As String = String.Empty
        Dim delModelYear As String = String.Empty
        Dim bRet As Boolean = False

        Try

            '一覧から対象レコードを取得し処理を呼び出し
            With Me.dgv001MEN020F070
                If .CurrentCell Is Nothing OrElse _
                   .CurrentCell.ColumnIndex < 0 OrElse .CurrentCell.RowIndex < 0 Then

                    Me.showMsg("E0014", New String() {"ＤＰＣ情報", Nothing})         '該当データなし

                    Return False

                End If


                ' Button2 makes No the default answer for the delete.
                If Me.confMsg("Q0005" _
                    , MessageBoxButtons.YesNo _
                    , MessageBoxDefaultButton.Button2 _
                    , New String() {"選択された情報を削除", Nothing}) = MsgBoxResult.Yes Then

                    delHspDate = CStr(.CurrentRow.Cells(COL_HSP_DT).Value)
                    delDeptCode = CStr(.CurrentRow.Cells(COL_DEPT_CD).Value)
                    delModelYear = CStr(.CurrentRow.Cells(COL_MODEL_YEAR).Value)

                    '処理の整合性を保証するため、トランザクションを開始
                    Using oraDB As XCM.clsDB = New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                        oraDB.ctlTran(XCM.clsDB.Enum_TranCtl.eBegin, False)
                        Try
                            Using objDPC As XSP.clsMTI_DPC = New XSP.clsMTI_DPC()
                                objDPC.delDPCInfo(oraDB, Me.PatientNo, delHspDate, delDeptCode, delModelYear)
                            End Using
                            oraDB.ctlTran(XCM.clsDB.Enum_TranCtl.eCommit, False)
                        Catch ex As Exception
                            oraDB.ctlTran(XCM.clsDB.Enum_TranCtl.eRollback, False)
                            Throw
                        End Try
                    End Using

                    ' Reloading the grid removes the deleted record from view.
                    repaint()

                End If

                ' True is returned whenever a row was selected, including when the user answered
                ' No.
                bRet = True

            End With

        Catch ex As Exception
            Throw
        End Try

        Return bRet

    End Function

    ''' <summary>
    ''' 複写作成押ボタン押下時処理
    ''' </summary>
    ''' <returns>False:処理不可</returns>
    ''' <remarks></remarks>
    Public Overrides Function FuncCopyProc() As Boolean

        log(XCM.clsSysMst.logLevel.DEBUG, "FuncCopyProc", "複写作成ボタン（Ｆ６キー）押下処理 Start")

        Dim datDPCInfo As XSP.datMTI_DPC_DPCINFO
        Dim orgHspDate As String = String.Empty
        Dim orgDeptCode As String = String.Empty
        Dim orgModelYear As String = String.Empty
        Dim bRet As Boolean = False

        Try

            '一覧から対象レコードを取得し処理を呼び出し
            With Me.dgv001MEN020F070

                If .CurrentCell Is Nothing OrElse _
                   .CurrentCell.ColumnIndex < 0 OrElse .CurrentCell.RowIndex < 0 Then

                    Me.showMsg("E0014", New String() {"ＤＰＣ情報", Nothing})         '該当データなし

                    Return False

                End If

                If Me.confMsg("Q0005", MessageBoxButtons.YesNo, New String() {"選択された情報を複写", Nothing}) = MsgBoxResult.Yes Then

                    orgHspDate = CStr(.CurrentRow.Cells(COL_HSP_DT).Value)
                    orgDeptCode = CStr(.CurrentRow.Cells(COL_DEPT_CD).Value)
                    orgModelYear = CStr(.CurrentRow.Cells(COL_MODEL_YEAR).Value)

                    Using objDPC As XSP.clsMTI_DPC = New XSP.clsMTI_DPC()
                        ' The full selected record is read back so that its other fields carry
                        ' over into the copy.
                        datDPCInfo = objDPC.getDPCInfoOneRec(Me.PatientNo, orgHspDate, orgDeptCode, orgModelYear)
                    End Using


                    ' Only the key fields and the update stamp are replaced, e.g. a "2010" record
                    ' copied on a "2012" screen is inserted under this screen's admission and key
                    ' "2012".
                    With datDPCInfo
                        .PATIENT_NO = PatientNo
                        .HSP_HISTORY_NO = HspHistoryNo
                        .HSP_DT = CDate(Me.pHspDate)
                        If Not Date.TryParse(Me.pOutHspDate, .OUT_HSP_DT) Then
                            .OUT_HSP_DT = Nothing
                        End If
                        .DEPT_CD = Me.pDeptCode
                        .MODEL_YEAR = Me.pModelYear & Me.pChildNum
                        .LASTUPDUSER_CD = _userID
                        .LASTUPD_DT = Now
                    End With


                    '処理の整合性を保証するため、トランザクションを開始
                    Using oraDB As XCM.clsDB = New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                        oraDB.ctlTran(XCM.clsDB.Enum_TranCtl.eBegin, False)
                        Try
                            Using objDPC As XSP.clsMTI_DPC = New XSP.clsMTI_DPC()
                                ' The copy is inserted as a new record and the source record is
                                ' left as it was.
                                objDPC.addDPCInfo(oraDB, datDPCInfo)
                            End Using
                            oraDB.ctlTran(XCM.clsDB.Enum_TranCtl.eCommit, False)
                        Catch ex As Exception
                            oraDB.ctlTran(XCM.clsDB.Enum_TranCtl.eRollback, False)
                            Throw
                        End Try
                    End Using

                    bRet = dspDpcInput()

                End If

            End With


        Catch ex As Exception
            Throw
        End Try

        Return bRet

    End Function
#End Region

#Region "子画面からのデータ受信処理"

    ''' <summary>
    ''' 別画面から連携されたデータを受取る
    ''' </summary>
    ''' <param name="ret">フォームの戻り値</param>
    ''' <param name="de">データディクショナリ</param>
    ''' <remarks></remarks>
    Public Overrides Sub rcvData(ByVal ret As XCM.frmBase.Enum_FormReturn, ByVal de As DictionaryEntry)

        log(XCM.clsSysMst.logLevel.DEBUG, "rcvData", "子画面データ受信処理 Start")

        Try
            ' Any of the five registration-form keys means entry has finished: every held form is
            ' disposed and the screen ends through EndProc, while other keys go to the base class.
            Select Case de.Key.ToString

                Case CST_SHOW_MEN130F010_ID, _
                     CST_SHOW_MEN130F020_ID, _
                     CST_SHOW_MEN130F030_ID, _
                     CST_SHOW_MEN130F040_ID, _
                     CST_SHOW_MEN130F050_ID

                    ' Only fields that hold a form are disposed; fields of years never opened stay
                    ' Nothing.
                    If Not frmMEN130F010 Is Nothing Then
                        frmMEN130F010.Dispose()
                    End If

                    If Not frmMEN130F020 Is Nothing Then
                        frmMEN130F020.Dispose()
                    End If

                    If Not frmMEN130F030 Is Nothing Then
                        frmMEN130F030.Dispose()
                    End If

                    If Not frmMEN130F040 Is Nothing Then
                        frmMEN130F040.Dispose()
                    End If

                    If Not frmMEN130F050 Is Nothing Then
                        frmMEN130F050.Dispose()
                    End If

                    '登録画面終了
                    Call EndProc()

                Case Else
                    MyBase.rcvData(ret, de)

            End Select

        Catch ex As Exception
            Throw
        End Try

    End Sub
#End Region

#Region "Overrides"
    ''' <summary>
    ''' 終了処理
    ''' </summary>
    ''' <param name="bCancel">False:画面を閉じる True:画面を閉じない</param>
    ''' <remarks></remarks>
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)
        ' A cancelled close keeps this form and its registration forms, so nothing is disposed.
        If bCancel Then
            Exit Sub
        End If
        Try
            If Not frmMEN130F010 Is Nothing Then
                frmMEN130F010.Dispose()
            End If

            If Not frmMEN130F020 Is Nothing Then
                frmMEN130F020.Dispose()
            End If

            If Not frmMEN130F030 Is Nothing Then
                frmMEN130F030.Dispose()
            End If

            If Not frmMEN130F040 Is Nothing Then
                frmMEN130F040.Dispose()
            End If

            If Not frmMEN130F050 Is Nothing Then
                frmMEN130F050.Dispose()
            End If

            ' The base closing runs only after the registration forms are disposed.
            MyBase.ClosedProc(bCancel)
        Catch ex As Exception
            ErrorProc(ex, True)

        Finally
            ' The references are cleared in Finally so that they are released even when disposal
            ' or the base call fails.
            frmMEN130F010 = Nothing
            frmMEN130F020 = Nothing
            frmMEN130F030 = Nothing
            frmMEN130F040 = Nothing
            frmMEN130F050 = Nothing

        End Try
    End Sub

#End Region

End Class
