' Sets up and drives a data-entry form that inherits MEN000F030. The form opens as a parent screen
' or as a child screen for a ward period, depending on which constructor is used. The constructors
' store the patient and admission keys and the style mode. Load then uses that mode to drop tabs,
' resets and adjusts the dpcInfo array, and fetches CB records for women; Shown picks the starting
' tab and, in entry mode, pre-fills blank height, weight and bleeding-volume fields. Button
' handlers copy values after a Yes answer or open MEN130F021 for ADL scores, while the
' readmission-type combo handlers share intHospitalReadmissionIndex and strHospitalReadmission so
' that chkHospitalReadmission runs when the selection differs from what was recorded earlier.
Option Explicit On

Imports XCM
Imports MEN.clsMENCOMMON

Partial Public Class MEN130F040
    Inherits MEN000F030

    Private WithEvents lin146MEN130F040 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin147MEN130F040 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents rct148MEN130F040 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents lin149MEN130F040 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin150MEN130F040 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin151MEN130F040 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin152MEN130F040 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin153MEN130F040 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin154MEN130F040 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin155MEN130F040 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents rct156MEN130F040 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents lin157MEN130F040 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin158MEN130F040 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents rct159MEN130F040 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents lin160MEN130F040 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin161MEN130F040 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents spc162MEN130F040 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents spc163MEN130F040 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents spc164MEN130F040 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents spc165MEN130F040 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents txt082MEN130F040 As XCM.BT_TextBox

    ' 項目制御（表示なし）
    Private Shadows ReadOnly RULED_OUT_CTRL As String() = {"lbl003MEN130F040", "lbl017MEN130F040", "lbl018MEN130F040"}

    '更新フラグ
    Private updFlg As clsMENCOMMON.Enum_UpdFlg = clsMENCOMMON.Enum_UpdFlg.eInit
    '保存フラグ
    Private saveFlg As Boolean = False

    '前画面以前で取得したDPCデータ
    Private dpcInfo(99) As String

    '再入院調査子入力画面

    '前回値を保持する変数
    '再入院種別リスト
    ''' <summary>
    ''' This holds the selected index recorded at Enter or when the list opens, and is compared when
    ''' the list closes.
    ''' </summary>
    Private intHospitalReadmissionIndex As Integer = 0
    '再転棟種別リスト
    Private intHospitalWardChangeIndex As Integer = 0
#Region "コンストラクタ"
    ''' <summary>
    ''' Parent-mode constructor: stores the keys passed in, fixes the child number and leaves
    ''' pWardStDate and pWardEdDate unset. Load then removes the ward-change and child tabs, and
    ''' Shown opens on tpg016MEN130F040.
    ''' </summary>
    Public Sub New(ByVal execMode As Enum_ExeMode, _
                   ByVal patientNo As String, _
                   ByVal historyNo As Integer, _
                   ByVal hspDate As String, _
                   ByVal outHspDate As String, _
                   ByVal deptCode As String, _
                   ByVal modelYear As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.ExeMode = execMode
        Me.PatientNo = patientNo
        Me.HspHistoryNo = historyNo
        Me.pHspDate = hspDate
        Me.pOutHspDate = outHspDate
        Me.pDeptCode = deptCode
        Me.pModelYear = modelYear
        ' A parent form has no child number, so the fixed "000" stands where the other constructor
        ' puts its three-digit formatted child number.
        Me.pChildNum = "000"
        Me.styleMode = clsMENCOMMON.Enum_StyleMode.eParent

        Me.ClosingSkip = True
    End Sub

    ''' <summary>
    ''' Child-mode constructor: takes the same keys as the parent one plus a child number and the
    ''' ward period, which Shown later formats into the header labels.
    ''' </summary>
    Public Sub New(ByVal execMode As Enum_ExeMode, _
                   ByVal patientNo As String, _
                   ByVal historyNo As Integer, _
                   ByVal hspDate As String, _
                   ByVal outHspDate As String, _
                   ByVal deptCode As String, _
                   ByVal modelYear As String, _
                   ByVal childNum As Integer, _
                   ByVal wardStDate As String, _
                   ByVal wardEdDate As String)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.ExeMode = execMode
        Me.PatientNo = patientNo
        Me.HspHistoryNo = historyNo
        Me.pHspDate = hspDate
        Me.pOutHspDate = outHspDate
        Me.pDeptCode = deptCode
        Me.pModelYear = modelYear
        ' Pads to at least three digits: 5 becomes "005" and 42 becomes "042". A value of 1000 or
        ' more keeps all its digits, so 1234 stays "1234".
        Me.pChildNum = Format(childNum, "000")
        Me.pWardStDate = wardStDate
        Me.pWardEdDate = wardEdDate
        ' eChild makes Load remove the inpatient-survey tab and makes Shown open on
        ' tpg002MEN130F040 with the ward-date labels.
        Me.styleMode = clsMENCOMMON.Enum_StyleMode.eChild

        Me.ClosingSkip = True
    End Sub
#End Region
#Region "画面初期処理"
    ''' <summary>
    ''' 画面終了時
    ''' </summary>
    ''' <param name="sender">呼び元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub MEN130F040_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        log(clsSysMst.logLevel.eMethodParam, "MEN130F040_FormClosing", "画面終了時 Start")

        ' The Finally block also runs on the early Exit Sub below, so ClosedProc is called on
        ' every path and receives e.Cancel as it stands at that point.
        Try
            'ロード失敗
            If LoadError = True OrElse e.Cancel = True Then
                ' Leaving here skips ClosingProc when loading failed or when an earlier handler
                ' already cancelled the close.
                Exit Sub
            End If

            ClosingProc()

        Catch ex As Exception

            ' An exception in ClosingProc cancels the close, so the form stays open and ClosedProc
            ' is passed True.
            e.Cancel = True

            ErrorProc(ex, True)

        Finally

            ClosedProc(e.Cancel)

        End Try

    End Sub

    ''' <summary>
    ''' 画面初期処理
    ''' </summary>
    ''' <param name="sender">呼び元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub MEN130F040_Load(ByVal sender As Object,
                              ByVal e As System.EventArgs) Handles MyBase.Load

        ' Nothing runs in the designer or after an earlier load failure, so the controls stay as
        ' InitializeComponent left them.
        If Me.DesignMode = True OrElse Me.LoadError = True Then
            Exit Sub
        End If

        log(clsSysMst.logLevel.eMethodParam, "MEN130F040_Load", "画面ロード時 Start")

        Try
            setButtonBMP(btn030MEN130F040, clsBmp.Enum_BmpType.PASTE) '貼付ボタン
            setButtonBMP(btn034MEN130F040, clsBmp.Enum_BmpType.PASTE) '貼付ボタン
            setButtonBMP(btn116MEN130F040, clsBmp.Enum_BmpType.PASTE) '貼付ボタン

            ''必須項目の色設定
            lbl019MEN130F040.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl027MEN130F040.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl031MEN130F040.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl035MEN130F040.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl037MEN130F040.ForeColor = clsConst.CST_REQUIRED_COLOR
            btn041MEN130F040.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl104MEN130F040.ForeColor = clsConst.CST_REQUIRED_COLOR

            '任意項目の色設定
            lbl004MEN130F040.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
            lbl007MEN130F040.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
            lbl010MEN130F040.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
            lbl013MEN130F040.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR

            '項目の初期化
            clsMENCOMMON.setAllItemVisible(tpg016MEN130F040, False, RULED_OUT_CTRL)

            ' A result of zero or less from setItemInfo is a failure: message E0004 is shown and
            ' EndProc4Load ends loading before any button, tab, combo or dpcInfo setup is done.
            If setItemInfo() <= 0 Then
                showMsg("E0004")
                EndProc4Load()
                Exit Sub
            End If

            '参照の場合ボタン使用不可
            If ExeMode = Enum_ExeMode.eReference Then
                '登録ボタン
                btn015MEN000F010.Visible = False
                btn030MEN130F040.Visible = False
                btn034MEN130F040.Visible = False
                'CB_TERM読込ボタン
                btn116MEN130F040.Visible = False
                ' In reference mode every control under tab001MEN130F040 is made non-editable, in
                ' addition to hiding the register and copy buttons.
                clsMENCOMMON.setAllItemCanInput(tab001MEN130F040, False)
            End If

            '遷移パターン別制御（親子共通分の制御）
            Select Case styleMode
                ' Tabs are removed from the collection rather than hidden. The pages Shown later
                ' selects (tpg016MEN130F040 for parent, tpg002MEN130F040 for child) are the ones
                ' each mode keeps.
                Case clsMENCOMMON.Enum_StyleMode.eParent
                    tab001MEN130F040.TabPages.Remove(tpg002MEN130F040)  '病棟変更状況記録タブを無効にする
                    tab001MEN130F040.TabPages.Remove(tpg130MEN130F040)  '再転棟子画面タブを無効にする

                Case clsMENCOMMON.Enum_StyleMode.eChild  '子新規登録モード
                    tab001MEN130F040.TabPages.Remove(tpg120MEN130F040)  '入院調査タブを無効にする

            End Select

            F10TabControl = tab001MEN130F040

            '=== コンボボックス初期化
            setComboBoxInit()

            '前画面情報の引き当て
            For i As Integer = 0 To dpcInfo.GetUpperBound(0)
                ' Every slot from 0 to 99 is reset to an empty string before getDPCInfo runs.
                ' Slots it leaves alone are therefore empty strings rather than values left from
                ' before.
                dpcInfo(i) = String.Empty
            Next

            ' The count returned here decides updFlg at the end of Load. The gender and death
            ' checks below run after it, so they replace whatever indexes 0, 28, 36, 37 and 7
            ' held.
            Dim cnt As Integer = getDPCInfo()

            '女性以外の場合
            If IsWoman = False Then
                '妊娠の有無制御
                dpcInfo(0) = "0"
                ' When the patient is not a woman, four dpcInfo entries are forced and their
                ' controls disabled: index 0 gets "0" and the other three are emptied.
                cmb020MEN130F040.Enabled = False

                '妊娠週数制御
                dpcInfo(28) = String.Empty
                num090MEN130F040.Enabled = False

                '出産種別・回数制御
                dpcInfo(36) = String.Empty
                cmb111MEN130F040.Enabled = False

                '出血量制御
                dpcInfo(37) = String.Empty
                num114MEN130F040.Enabled = False
                ' The bleeding-volume copy button is disabled along with the field; on this branch
                ' aryCbRec is not fetched here.
                btn116MEN130F040.Enabled = False

                '女性の場合はCB_TERMからの引き当て
            Else
                ' Using disposes the clsMTI_CB instance once getCbHsp returns. aryCbRec keeps the
                ' records fetched for PatientNo and HspHistoryNo, for use by Shown and by the
                ' bleeding-volume button.
                Using dbClass As New XSP.clsMTI_CB
                    '複数レコード取得可能
                    aryCbRec = dbClass.getCbHsp(Me.PatientNo, Me.HspHistoryNo)
                End Using
            End If

            '死亡の場合、死亡原因を未入力かつ制御
            If IsDeath = True Then
                ' For a death case, index 7 is emptied and txt040MEN130F040 is disabled, so it
                ' stays blank.
                dpcInfo(7) = String.Empty
                txt040MEN130F040.Enabled = False
            End If

            ' A cnt of zero or less marks the form as having no stored data (eEmpty); a positive
            ' count sets eInit.
            If cnt > 0 Then
                updFlg = Enum_UpdFlg.eInit
            Else
                updFlg = Enum_UpdFlg.eEmpty
            End If

        Catch ex As Exception
            ' Any exception during load is reported, and EndProc4Load is then called, the same
            ' ending used when setItemInfo fails.
            ErrorProc(ex, True)
            EndProc4Load()
        End Try

    End Sub

    ''' <summary>
    ''' 画面初回起動時
    ''' </summary>
    ''' <param name="sender">呼び元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub MEN130F040_Shown(ByVal sender As Object,
                                 ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Same guard as Load: skipped in the designer or when loading already failed.
        If Me.DesignMode = True OrElse Me.LoadError = True Then
            Exit Sub
        End If

        log(clsSysMst.logLevel.eMethodParam, "MEN130F040_Shown", "画面初回起動時 Start")

        ' common is created only for getDateFormat in the child branch and is released in Finally.
        Dim common As clsMENCOMMON = Nothing

        Try
            common = New clsMENCOMMON

            '遷移パターン別制御（親子共通分の制御）
            Select Case styleMode
                Case clsMENCOMMON.Enum_StyleMode.eParent
                    tab001MEN130F040.SelectedTab = tpg016MEN130F040

                Case clsMENCOMMON.Enum_StyleMode.eChild  '子新規登録モード
                    ' Child mode opens on tpg002MEN130F040 and reuses the base form's header
                    ' labels to show the ward period, formatted by getDateFormat. In parent mode
                    ' those labels are left untouched.
                    tab001MEN130F040.SelectedTab = tpg002MEN130F040
                    lbl008MEN000F030.Text = "病棟開始日"
                    lbl009MEN000F030.Text = common.getDateFormat(pWardStDate)
                    lbl011MEN000F030.Text = "病棟終了日"
                    lbl012MEN000F030.Text = common.getDateFormat(pWardEdDate)

            End Select

            repaint()

            ' Pre-fill happens only in entry mode, and each field is filled only when its text is
            ' still empty, so a value already present is not overwritten.
            If ExeMode = Enum_ExeMode.eEntry Then

                If String.IsNullOrEmpty(num028MEN130F040.Text) = True Then
                    '身長複写
                    num028MEN130F040.Text = HspRec.STATURE
                End If

                If String.IsNullOrEmpty(num032MEN130F040.Text) = True Then
                    '体重複写
                    num032MEN130F040.Text = HspRec.WEIGHT
                End If

                '出血量複写
                '未入力の場合
                If String.IsNullOrEmpty(num114MEN130F040.Text) Then
                    ' aryCbRec is Nothing when Load did not take the woman branch. Otherwise the
                    ' first record whose BLEEDING_VOLUME has a value wins and the loop stops:
                    ' records holding Nothing, 350 and 200 give "350".
                    If aryCbRec IsNot Nothing Then
                        For Each cbRec As XSP.datMTI_CB_OneRec In aryCbRec
                            '出血量がセットされていればセット
                            If cbRec.BLEEDING_VOLUME.HasValue Then
                                num114MEN130F040.Text = cbRec.BLEEDING_VOLUME.ToString
                                Exit For
                            End If
                        Next
                    End If
                End If

            End If

        Catch ex As Exception

            ErrorProc(ex, True)
            EndProc4Shown()
        Finally
            common = Nothing
        End Try

    End Sub
#End Region

#Region "サブルーチン"
#Region "身長複写ボタンクリック"
    ''' <summary>
    ''' 身長複写ボタンクリック
    ''' </summary>
    ''' <param name="sender">呼び元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub btn030MEN130F040_Click(sender As Object,
                                       e As EventArgs) Handles btn030MEN130F040.Click

        log(clsSysMst.logLevel.eMethodParam, "btn030MEN130F040_Click", "身長複写ボタンクリック時 Start")

        Try
            '確認ダイアログの表示
            If confMsg("Q0005", "直近の入退院歴から身長を取得", Nothing) = MsgBoxResult.Yes Then
                'はいをクリック
                num028MEN130F040.Text = HspRec.STATURE
            End If

            ' Focus returns to the height field whether or not the user answered Yes.
            num028MEN130F040.Focus()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region "体重複写ボタンクリック"
    ''' <summary>
    ''' 体重複写ボタンクリック
    ''' </summary>
    ''' <param name="sender">呼び元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub btn034MEN130F040_Click(sender As Object,
                                       e As EventArgs) Handles btn034MEN130F040.Click

        log(clsSysMst.logLevel.eMethodParam, "btn034MEN130F040_Click", "体重複写ボタンクリック時 Start")

        Try
            '確認ダイアログの表示
            If confMsg("Q0005", "直近の入退院歴から体重を取得", Nothing) = MsgBoxResult.Yes Then
                'はいをクリック
                num032MEN130F040.Text = HspRec.WEIGHT
            End If

            ' As with height, the weight field gets focus whatever the dialog answer.
            num032MEN130F040.Focus()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region "入院時のＡＤＬスコアボタンクリック"
    ''' <summary>
    ''' 入院時のＡＤＬスコアボタンクリック
    ''' </summary>
    ''' <param name="sender">呼び元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub btn041MEN130F040_Click(sender As Object,
                                       e As EventArgs) Handles btn041MEN130F040.Click

        log(clsSysMst.logLevel.eMethodParam, "btn041MEN130F040_Click", "入院時のＡＤＬスコアボタンクリック時 Start")

        Try
            ' A new MEN130F021 is built on each click. It receives the exec mode, the admission
            ' score kind, the target text box's name and its current text, with True as the last
            ' argument.
            frmMEN130F021 = Nothing

            ''ADL入力画面へ移動
            frmMEN130F021 = New MEN130F021(Me.ExeMode, Enum_AdlScoreKind.eHsp, txt042MEN130F040.Name, txt042MEN130F040.Text, True)

            ' nextForm hands control to the ADL screen, and focus is then put back on
            ' txt042MEN130F040.
            nextForm(frmMEN130F021)

            txt042MEN130F040.Focus()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region
#Region "退院時のＡＤＬスコアボタンクリック"
    ''' <summary>
    ''' 退院時のＡＤＬスコアボタンクリック
    ''' </summary>
    ''' <param name="sender">呼び元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub btn043MEN130F040_Click(sender As Object,
                                       e As EventArgs) Handles btn043MEN130F040.Click

        log(clsSysMst.logLevel.eMethodParam, "btn043MEN130F040_Click", "退院時のＡＤＬスコアボタンクリック時 Start")

        Try
            ' Same flow as the admission ADL button, but with eOutHsp, txt044MEN130F040 and False
            ' as the last argument.
            frmMEN130F021 = Nothing

            ''ADL入力画面へ移動
            frmMEN130F021 = New MEN130F021(Me.ExeMode, Enum_AdlScoreKind.eOutHsp, txt044MEN130F040.Name, txt044MEN130F040.Text, False)

            nextForm(frmMEN130F021)

            txt044MEN130F040.Focus()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region
#Region "出血量複写ボタンクリック"
    ''' <summary>
    ''' 出血量複写ボタンクリック
    ''' </summary>
    ''' <param name="sender">呼び元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub btn116MEN130F040_Click(sender As Object,
                                       e As EventArgs) Handles btn116MEN130F040.Click

        log(clsSysMst.logLevel.eMethodParam, "btn116MEN130F040_Click", "出血量複写ボタンクリック時 Start")

        Try
            '確認ダイアログの表示
            If confMsg("Q0005", "分娩情報から出血量を取得", Nothing) = MsgBoxResult.Yes Then
                'はいをクリック
                '出血量複写
                If aryCbRec IsNot Nothing Then
                    ' Uses the same first-record-with-a-value rule as Shown, but an existing value
                    ' in num114MEN130F040 is replaced after the Yes answer. If no record has a
                    ' value, the field is left as it was.
                    For Each cbRec As XSP.datMTI_CB_OneRec In aryCbRec
                        '出血量がセットされていればセット
                        If cbRec.BLEEDING_VOLUME.HasValue Then
                            num114MEN130F040.Text = cbRec.BLEEDING_VOLUME.ToString
                            Exit For
                        End If
                    Next
                End If

            End If

            num114MEN130F040.Focus()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region
#Region "再入院種別ドロップダウン開始"
    ''' <summary>
    ''' 再入院種別ドロップダウン開始
    ''' </summary>
    ''' <param name="sender">呼び元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub cmb123MEN130F040_DropDown(sender As Object, e As EventArgs) Handles cmb123MEN130F040.DropDown

        log(clsSysMst.logLevel.eMethodInfo, "cmb123MEN130F040_DropDown", "再入院種別コンボドロップダウン開始時 Start")

        Try
            ' Records the index when the list opens. DropDownClosed compares against it, so
            ' reselecting the same item causes no check.
            intHospitalReadmissionIndex = cmb123MEN130F040.SelectedIndex

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region
#Region "再入院種別ドロップダウン終了時"
    ''' <summary>
    ''' 再入院種別ドロップダウン終了時
    ''' </summary>
    ''' <param name="sender">呼び元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub cmb123MEN130F040_DropDownClosed(sender As Object, e As EventArgs) Handles cmb123MEN130F040.DropDownClosed

        log(clsSysMst.logLevel.eMethodInfo, "cmb123MEN130F040_DropDownClosed", "再入院種別コンボドロップダウン終了時 Start")

        Try
            ' chkHospitalReadmission runs only when the closing index differs from the recorded
            ' one. Opening at 2 and closing at 4 runs it; opening and closing at 2 does not.
            If intHospitalReadmissionIndex <> cmb123MEN130F040.SelectedIndex Then
                chkHospitalReadmission()
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region
#Region "再入院種別フォーカス取得時"
    ''' <summary>
    ''' 再入院種別フォーカス取得時
    ''' </summary>
    ''' <param name="sender">呼び元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub cmb123MEN130F040_Enter(sender As Object, e As EventArgs) Handles cmb123MEN130F040.Enter

        log(clsSysMst.logLevel.eMethodInfo, "cmb123MEN130F040_Enter", "再入院種別コンボフォーカス取得時 Start")

        Try
            ' The text is kept for Validated and the index for DropDownClosed, so both comparisons
            ' start from the value held when focus arrived.
            strHospitalReadmission = cmb123MEN130F040.Text
            intHospitalReadmissionIndex = cmb123MEN130F040.SelectedIndex

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region
#Region "再入院種別インデックス変更（キー押下時用）"
    ''' <summary>
    ''' 再入院種別インデックス変更（キー押下時用）
    ''' </summary>
    ''' <param name="sender">呼び元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub cmb123MEN130F040_SelectedIndexChanged(sender As Object,
                                                      e As EventArgs) Handles cmb123MEN130F040.SelectedIndexChanged

        ' Until cmbR1, cmbR2 and cmbR3 are all non-Nothing, the handler returns at once, and index
        ' changes made in that state do not update intHospitalReadmissionIndex.
        If cmbR1 Is Nothing OrElse
            cmbR2 Is Nothing OrElse
            cmbR3 Is Nothing Then
            Exit Sub
        End If

        log(clsSysMst.logLevel.eMethodInfo, "cmb123MEN130F040_SelectedIndexChanged", "再入院種別コンボインデックス変更時 Start")

        Try
            ' Only changes made with the list closed, such as by arrow keys, move the recorded
            ' index. While the list is open, the value from DropDown is kept so DropDownClosed can
            ' still see the difference; keyboard changes are caught by Validated through the text
            ' comparison instead.
            If Not cmb123MEN130F040.DroppedDown Then intHospitalReadmissionIndex = cmb123MEN130F040.SelectedIndex

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region
#Region "再入院種別インデックス変更時"
    ''' <summary>
    ''' 再入院種別インデックス変更時
    ''' </summary>
    ''' <param name="sender">呼び元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub cmb123MEN130F040_Validated(sender As Object,
                                           e As EventArgs) Handles cmb123MEN130F040.Validated

        ' With ValidatedSkip set, validation raised while focus is outside the combo is ignored.
        If ValidatedSkip = True AndAlso cmb123MEN130F040.ContainsFocus = False Then
            Exit Sub
        End If

        log(clsSysMst.logLevel.eMethodInfo, "cmb123MEN130F040_Validated", "再入院種別変更時 Start")

        Try
            ' If the text equals what was stored on Enter, no check runs. Leaving the combo
            ' unchanged is therefore silent.
            If strHospitalReadmission = cmb123MEN130F040.Text Then
                Exit Sub
            End If

            chkHospitalReadmission()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region
#Region "再入院調査の自由記載欄テキスト改行文字置換"
    ''' <summary>
    ''' 再入院調査の自由記載欄テキスト改行文字置換
    ''' </summary>
    ''' <param name="sender">呼び元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub txt129MEN130F040_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt129MEN130F040.TextChanged

        log(clsSysMst.logLevel.eMethodParam, "txt129MEN130F040_TextChanged", "再入院調査の自由記載欄テキスト変更時 Start")

        Try
            ' Removes every CR-LF pair and moves the caret to the end. Setting Text raises
            ' TextChanged again, but that pass finds no CR-LF and changes nothing. For example,
            ' "ab" + CRLF + "cd" becomes "abcd" with the caret at 4.
            If txt129MEN130F040.Text.IndexOf(vbCrLf) > -1 Then
                txt129MEN130F040.Text = txt129MEN130F040.Text.Replace(vbCrLf, "")
                txt129MEN130F040.SelectionStart = txt129MEN130F040.Text.Length
            End If

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub
#End Region

#Region "再転棟種別ドロップダウン開始"
    ''' <summary>
    ''' 再転棟種別コンボドロップダウン開始
    ''' </summary>
    ''' <param name="sender">呼び元オブジェクト</param>
    ''' <param name="e">イベント引数</param>
    Private Sub cmb133MEN130F040_DropDown(sender As Object, e As EventArgs) Handles cmb133MEN130F040.DropDown

        log(clsSysMst.logLevel.eMethodInfo, "cmb133MEN130F040_DropDown", "再転棟種別コンボドロップダウン開始時 Start")

        Try
            ' Records the ward-change combo index when its list opens, in the same way as the
            ' readmission combo's DropDown handler.
            intHospitalWardChangeIndex = cmb133MEN130F040.SelectedIndex

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

#End Region

#End Region

End Class
