' Sets up a hospital-stay data-entry form for one patient. Both constructors store the patient,
' admission, discharge, department and year values. The first one picks parent display mode and
' sets the sub-record number to "000". The second picks child mode and also takes a sub-record
' number and a ward date range. Load colors the labels, hides the items on two tab pages, loads
' item info, applies reference-mode limits, drops the first tab page in parent mode, fills dpcInfo
' and sets updFlg. Shown picks the first tab and, in child mode, shows the ward dates in the
' header labels.
Option Strict On

Imports XCM
Imports XCM.clsConst
Imports XCM.clsSysMst

Partial Public Class MEN130F020
    Inherits MEN000F030

    ''' <summary>表示情報制御配列</summary>
    Private RULED_OUT_CTRL() As String = {"lbl017MEN130F020",
                                          "lbl018MEN130F020",
                                          "lbl122MEN130F020"}

    ''' <summary>更新フラグ</summary>
    Private updFlg As clsMENCOMMON.Enum_UpdFlg = clsMENCOMMON.Enum_UpdFlg.eInit

    ''' <summary>保存済フラグ</summary>
    Private saveFlg As Boolean = False

    ''' <summary>DPC病名情報</summary>
    Private dpcInfo(99) As String

    ''' <summary>
    ''' These shapes and the text box are declared WithEvents, so Handles clauses in the class can
    ''' attach to their events; each stays Nothing until something assigns it.
    ''' </summary>
    Private WithEvents rct157MEN130F020 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents lin158MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin159MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin160MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin161MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin162MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin163MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin164MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents rct165MEN130F020 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents lin166MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin167MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin168MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin169MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin170MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin171MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin172MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents rct173MEN130F020 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents lin174MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin175MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin176MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin177MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin178MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin179MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin180MEN130F020 As Microsoft.VisualBasic.PowerPacks.LineShape
    ''' <summary>
    ''' PowerPacks line and rectangle shapes are drawn only while hosted in a ShapeContainer, which
    ''' is why these three containers exist alongside them.
    ''' </summary>
    Private WithEvents spc181MEN130F020 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents spc182MEN130F020 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents spc183MEN130F020 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents txt072MEN130F020 As XCM.BT_TextBox

#Region "コンストラクタ"
    ''' <summary>
    ''' 基本となるコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal execMode As MEN000F010.Enum_ExeMode,
                   ByVal patientNo As String,
                   ByVal historyNo As Integer,
                   ByVal hspDate As String,
                   ByVal outHspDate As String,
                   ByVal deptCode As String,
                   ByVal modelYear As String)
        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ' 実行モード設定
        Me.ExeMode = execMode
        ' 患者番号設定
        Me.PatientNo = patientNo
        ' 入院履歴番号設定
        Me.HspHistoryNo = historyNo
        ' 入院年月日設定
        Me.pHspDate = hspDate
        ' 退院年月日設定
        Me.pOutHspDate = outHspDate
        ' 入院科コード設定
        Me.pDeptCode = deptCode
        ' モデル年度設定
        Me.pModelYear = modelYear
        ' その他分担記録子番号
        Me.pChildNum = "000"
        ' 表示モード設定
        styleMode = clsMENCOMMON.Enum_StyleMode.eParent
        ' 終了確認メッセージをスキップする
        Me.ClosingSkip = True
    End Sub

    ''' <summary>
    ''' 基本となるコンストラクタ
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New(ByVal execMode As MEN000F010.Enum_ExeMode,
                   ByVal patientNo As String,
                   ByVal historyNo As Integer,
                   ByVal hspDate As String,
                   ByVal outHspDate As String,
                   ByVal deptCode As String,
                   ByVal modelYear As String,
                   ByVal childNum As Integer,
                   ByVal wardStDate As String,
                   ByVal wardEdDate As String)
        ' この呼び出しは、Windows フォーム デザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ' 実行モード設定
        Me.ExeMode = execMode
        ' 患者番号設定
        Me.PatientNo = patientNo
        ' 入院履歴番号設定
        Me.HspHistoryNo = historyNo
        ' 入院年月日設定
        Me.pHspDate = hspDate
        ' 退院年月日設定
        Me.pOutHspDate = outHspDate
        ' 入院科コード設定
        Me.pDeptCode = deptCode
        ' モデル年度設定
        Me.pModelYear = modelYear
        ' その他分担記録子番号
        Me.pChildNum = Format(childNum, "000")
        ' 病棟開始日付
        Me.pWardStDate = wardStDate
        ' 病棟終了日付
        Me.pWardEdDate = wardEdDate
        ' 表示モード設定
        styleMode = clsMENCOMMON.Enum_StyleMode.eChild
        ' 終了確認メッセージをスキップする
        Me.ClosingSkip = True
    End Sub

#End Region

#Region "画面終了時イベント"
    ''' <summary>
    ''' 画面終了時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN130F020_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(clsSysMst.logLevel.DEBUG, "MEN130F020_FormClosing", "画面終了時イベント Start")

        Try

            ' A failed load or a close already cancelled by another handler skips ClosingProc, but
            ' the Finally block still runs.
            If LoadError OrElse e.Cancel Then
                Exit Try
            End If
            ClosingProc()
        Catch ex As Exception
            ' An exception in ClosingProc cancels the close so the form stays open, and is then
            ' reported through ErrorProc.
            e.Cancel = True
            ErrorProc(ex, True)
        Finally
            ' ClosedProc runs on every path and gets the final Cancel value. It receives True both
            ' when ClosingProc threw and when the close was cancelled before this handler.
            ClosedProc(e.Cancel)
        End Try
    End Sub

#End Region

#Region "画面ロード時イベント"
    ''' <summary>
    ''' 画面ロード時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN130F020_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Design-time loads and loads that already failed return before logging or touching
        ' controls; Shown uses the same guard.
        If Me.DesignMode OrElse LoadError Then Return
        log(clsSysMst.logLevel.DEBUG, "MEN130F020_Load", "画面ロード時イベント Start")

        Try

            ' These four labels get the required-item color; the five labels below get the
            ' optional-required color.
            lbl019MEN130F020.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl029MEN130F020.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl150MEN130F020.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl153MEN130F020.ForeColor = clsConst.CST_REQUIRED_COLOR

            lbl004MEN130F020.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
            lbl007MEN130F020.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
            lbl010MEN130F020.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
            lbl013MEN130F020.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
            lbl107MEN130F020.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR

            ' 全て非表示
            clsMENCOMMON.setAllItemVisible(tpg016MEN130F020, False, RULED_OUT_CTRL)
            ' Both tab pages, tpg016 and tpg121, are hidden with RULED_OUT_CTRL passed along,
            ' before setItemInfo runs.
            clsMENCOMMON.setAllItemVisible(tpg121MEN130F020, False, RULED_OUT_CTRL)

            ' アイテム情報設定
            If setItemInfo() <= 0 Then
                ' A setItemInfo result of zero or less shows message E0004 and ends the form
                ' through EndProc4Load. Exit Try then skips mode setup, the combo boxes and the
                ' DPC lookup.
                showMsg("E0004")
                EndProc4Load()
                Exit Try
            End If
            ' 実行モードチェック
            If ExeMode = MEN000F010.Enum_ExeMode.eReference Then
                ' 参照モードのとき、保存を非表示
                btn015MEN000F010.Visible = False
                ' 入力制御
                clsMENCOMMON.setAllItemCanInput(tab001MEN130F020, False)
            End If
            ' In parent mode the first tab page is removed, so index 0 afterwards is what was the
            ' second page. Shown's SelectedIndex = 0 and the btn156 handler both act on this
            ' changed page list.
            If Me.styleMode = clsMENCOMMON.Enum_StyleMode.eParent Then
                tab001MEN130F020.TabPages.RemoveAt(0)
            End If
            ' The tab control is handed to F10TabControl only after the removal, so it holds the
            ' final set of pages.
            Me.F10TabControl = Me.tab001MEN130F020
            ' コンボ初期処理
            setComboBoxInit()
            ' DPC病名情報初期化
            For i As Integer = 0 To dpcInfo.GetUpperBound(0)
                ' All 100 slots (0 to 99) are cleared before getDPCInfo, so any slot it does not
                ' fill is an empty string rather than Nothing.
                dpcInfo(i) = String.Empty
            Next
            ' DPC病名情報を取得する
            Dim dpcRecordCount As Integer = getDPCInfo()
            ' 女性ではない場合
            If Me.IsWoman = False Then
                ' 主病名入院時ペースメーカー装着群あり削除
                Me.dpcInfo(0) = "0"
                ' 主病名悪性腫瘍他コンボを使用不可にする
                Me.cmb020MEN130F020.Enabled = False
                ' 主病名悪性腫瘍他合併症を使用不可にする
                Me.num108MEN130F020.Enabled = False
            End If
            ' DPC病名情報ありの場合
            If dpcRecordCount > 0 Then
                ' 更新フラグを未更新状態に設定する
                updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
            Else
                ' 更新フラグを該当データなし状態に設定する
                updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty
            End If

        Catch ex As Exception

            ' Any failure during Load is reported and then ends the form through EndProc4Load, the
            ' same exit as the E0004 path. updFlg keeps whatever value it had when the exception
            ' was thrown, eInit if the lookup never finished.
            ErrorProc(ex, True)
            EndProc4Load()

        End Try

    End Sub

#End Region

#Region "画面オープン時イベント"
    ''' <summary>
    ''' 画面オープン時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub MEN130F020_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Skips design-time runs and forms whose Load already failed.
        If Me.DesignMode OrElse LoadError Then Return
        log(clsSysMst.logLevel.DEBUG, "MEN130F020_Shown", "画面オープン時イベント Start")

        ' The common helper is needed only for getDateFormat in the child branch, and the Finally
        ' block releases it.
        Dim mencommon As clsMENCOMMON

        Try

            ' 各クラスインスタンス化
            mencommon = New clsMENCOMMON

            ' 表示制御
            Select Case Me.styleMode

                ' Parent mode selects the first page left after Load removed the original first
                ' page.
                Case clsMENCOMMON.Enum_StyleMode.eParent
                    ' 親子履歴連番＝000を設定

                    tab001MEN130F020.SelectedIndex = 0

                ' Child mode keeps every tab page. It reuses the header label pairs from
                ' MEN000F030 to show the ward start and end dates, each formatted through
                ' getDateFormat.
                Case clsMENCOMMON.Enum_StyleMode.eChild
                    ' 親子履歴連番が000以外を設定

                    tab001MEN130F020.SelectedIndex = 0

                    lbl008MEN000F030.Text = "病棟開始日"
                    lbl009MEN000F030.Text = mencommon.getDateFormat(Me.pWardStDate)
                    lbl011MEN000F030.Text = "病棟終了日"
                    lbl012MEN000F030.Text = mencommon.getDateFormat(Me.pWardEdDate)

            End Select
            ' Redraws the form after the tab selection and label text have changed.
            repaint()


        Catch ex As Exception

            ' A failure while showing is reported and the form ends through EndProc4Shown rather
            ' than EndProc4Load.
            ErrorProc(ex, True)
            EndProc4Shown()

        Finally

            ' インスタンス開放
            mencommon = Nothing

        End Try

    End Sub

#End Region

#Region "ボタン押下時イベント"

    ''' <summary>
    ''' タブ切替クリック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn120MEN130F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn120MEN130F020.Click

        log(clsSysMst.logLevel.DEBUG, "btn120MEN130F020_Click", "タブ切替クリックイベント Start")

        Try
            ' This button always calls TabChangeProc with no argument, whatever the display mode.
            TabChangeProc()
        Catch ex As Exception

            ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' タブ切替クリック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn156MEN130F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn156MEN130F020.Click

        log(clsSysMst.logLevel.DEBUG, "btn156MEN130F020_Click", "タブ切替クリックイベント Start")

        Try
            ' Only this branch depends on the mode. Parent mode, whose first tab page Load
            ' removed, calls TabChangeProc with no argument; child mode, which keeps that page,
            ' passes 1.
            If Me.styleMode = clsMENCOMMON.Enum_StyleMode.eParent Then
                TabChangeProc()
            Else
                TabChangeProc(1)
            End If
        Catch ex As Exception

            ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' 入院時のＡＤＬスコアクリック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn033MEN130F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn033MEN130F020.Click

        log(clsSysMst.logLevel.DEBUG, "btn033MEN130F020_Click", "入院時のＡＤＬスコアクリックイベント Start")

        Try
            ' The field is cleared and a new admission-time ADL score form is built on each click.
            ' It receives the execution mode, the eHsp kind, and the name and current text of
            ' txt034.
            frmMEN130F021 = Nothing
            frmMEN130F021 = New MEN130F021(Me.ExeMode _
                                          , clsMENCOMMON.Enum_AdlScoreKind.eHsp _
                                          , Me.txt034MEN130F020.Name _
                                          , Me.txt034MEN130F020.Text)
            ' After nextForm returns, focus goes back to the admission-time score box.
            Me.nextForm(frmMEN130F021)
            Me.txt034MEN130F020.Focus()
        Catch ex As Exception

            ErrorProc(ex, True)

        End Try

    End Sub

    ''' <summary>
    ''' 退院時のＡＤＬスコアクリック時イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btn035MEN130F020_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn035MEN130F020.Click

        log(clsSysMst.logLevel.DEBUG, "btn035MEN130F020_Click", "退院時のＡＤＬスコアクリックイベント Start")

        Try
            ' Same as the admission-time handler, but with kind eOutHsp and txt036 as the target
            ' box.
            frmMEN130F021 = Nothing
            frmMEN130F021 = New MEN130F021(Me.ExeMode _
                                          , clsMENCOMMON.Enum_AdlScoreKind.eOutHsp _
                                          , Me.txt036MEN130F020.Name _
                                          , Me.txt036MEN130F020.Text)
            ' After nextForm returns, focus goes back to the discharge-time score box.
            Me.nextForm(frmMEN130F021)
            Me.txt036MEN130F020.Focus()
        Catch ex As Exception

            ErrorProc(ex, True)

        End Try

    End Sub
#End Region

End Class
