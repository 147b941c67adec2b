' Sets up a tabbed input form from caller-supplied arguments and drives its load, show and close
' lifecycle. Load hides everything under the tab control except a few labels, then fills the list
' items through setItemInfo. In reference mode it hides a button and blocks input, then loads the
' combo box choices, clears the DPC array and reads earlier entries into it. The update flag it
' sets depends on whether any earlier entries were found. Shown opens the first tab and repaints,
' and closing runs ClosingProc unless loading failed, then always calls ClosedProc with the final
' cancel state.
Option Strict Off
Option Explicit On

Imports System.Windows.Forms
Imports XCM.clsSysMst

Partial Public Class MEN130F010
    Inherits MEN000F030

    ''' <summary>
    ''' WithEvents lets methods of this class bind to the text box's events through Handles clauses.
    ''' </summary>
    Private WithEvents txt058MEN130F010 As XCM.BT_TextBox

    '== 定数・変数定義 =====================================================================================
    Private RULED_OUT_CTRL() As String = {"lbl003MEN130F010", "lbl004MEN130F010", "lbl108MEN130F010"}   '除外項目(入力制御)
    ''' <summary>
    ''' Starts as eInit. Load sets it to eInit when getDPCInfo finds earlier data and to eEmpty when
    ''' it finds none.
    ''' </summary>
    Private updFlg As clsMENCOMMON.Enum_UpdFlg = clsMENCOMMON.Enum_UpdFlg.eInit    '更新フラグ
    Private saveFlg As Boolean = False   'データ更新フラグ
    ''' <summary>
    ''' Declared with upper bound 99, so it holds 100 elements, indices 0 to 99. Load resets every
    ''' element before getDPCInfo fills it.
    ''' </summary>
    Private dpcInfo(99) As String    'DPC対象患者情報


    '***********************************************************************
    '*  機能　：コンストラクター
    '***********************************************************************
    Public Sub New(ByVal execMode As Enum_ExeMode, ByVal patientNo As String,
                       ByVal historyNo As Integer, ByVal hspDate As String,
                       ByVal outHspDate As String, ByVal deptCode As String,
                       ByVal modelYear As String)

        '-- フォーム項目初期化
        InitializeComponent()

        '-- 画面間引数を設定
        Me.ExeMode = execMode                    '実行モード
        ' The caller's arguments are copied onto inherited properties before the form loads, so
        ' Load and later handlers can read them.
        Me.PatientNo = patientNo                 '患者番号
        Me.HspHistoryNo = historyNo              '履歴番号
        Me.pHspDate = hspDate                    '入院日付
        Me.pOutHspDate = outHspDate              '退院日付
        Me.pDeptCode = deptCode                  '診療科コード
        Me.pModelYear = modelYear                '入力画面年度

        ClosingSkip = True
    End Sub


    '***********************************************************************
    '*  機能　：フォーム終了処理
    '*
    '*  説明　：フォームの終了処理を行う
    '*
    '***********************************************************************
    Private Sub MEN130F010_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        ' Passing Tracing writes an entry-point trace under the handler's own name, matching the
        ' other event handlers.
        log(logLevel.Tracing, "MEN130F010_FormClosing", "画面終了時イベント Start")

        Try
            'ロードエラーの場合は、ここで処理終了
            If LoadError = True OrElse e.Cancel = True Then
                ' Exit Try skips ClosingProc, but the Finally block still runs. ClosedProc is
                ' therefore called on every path, including a failed load or a close that was
                ' already cancelled.
                Exit Try
            End If

            ClosingProc()

        Catch ex As Exception
            '-- 例外が発生した場合
            e.Cancel = True
            ' Cancel is set before ErrorProc, so an exception in ClosingProc keeps the form open,
            ' and ClosedProc then receives True.
            ErrorProc(ex, True)
        Finally
            '-- クローズ前処理
            ClosedProc(e.Cancel)
        End Try
    End Sub


    '***********************************************************************
    '*  機能　：フォームロード
    '*
    '*  説明　：フォームのロード処理を行う
    '*
    '***********************************************************************
    Private Sub MEN130F010_Load(sender As Object, e As EventArgs) Handles Me.Load

        ' Skipping when DesignMode is True keeps the designer from running data access, and
        ' skipping on LoadError avoids repeating setup after a failure.
        If ((Me.DesignMode = True) OrElse
            LoadError = True) Then
            Exit Sub
        End If

        log(logLevel.Tracing, "MEN130F010_Load", "画面ロード時イベント Start")

        Try
            '-- 指定したコントロール配下のすべての入力可否／表示・非表示を設定します。
            clsMENCOMMON.setAllItemVisible(tab001MEN130F010, False, RULED_OUT_CTRL)

            '-- コンボボックスの一括セット処理
            If setItemInfo() <= 0 Then
                ' A result of zero or less counts as failure. The E0004 message is shown, the form
                ' is ended through EndProc4Load, and Exit Try skips all remaining setup.
                showMsg("E0004")
                EndProc4Load()
                Exit Try
            End If

            '-- 実行モードが "照会" の場合
            If ExeMode = Enum_ExeMode.eReference Then
                '-- ボタン制御
                Me.btn015MEN000F010.Visible = False

                '-- 入力項目制御
                clsMENCOMMON.setAllItemCanInput(tab001MEN130F010, False)
            End If

            'F10対象コントロールをセット
            Me.F10TabControl = tab001MEN130F010

            '-- コンボボックス設定
            setComboBoxInit()

            'DPC対象患者情報を初期化
            Dim loopCnt As Integer
            ' GetUpperBound(0) returns 99 here, so the loop clears all 100 elements.
            For loopCnt = 0 To dpcInfo.GetUpperBound(0)
                dpcInfo(loopCnt) = String.Empty
            Next loopCnt

            '-- 以前入力されたDPC対象患者情報を取得
            Dim foundCnt As Integer = getDPCInfo()

            ' This runs after getDPCInfo, so for a patient where IsWoman is False, element 0 is
            ' forced to "0" whatever was read, and the two related inputs are disabled.
            If IsWoman = False Then
                dpcInfo(0) = "0"
                cmb006MEN130F010.Enabled = False
                num094MEN130F010.Enabled = False
            End If

            ' For example, a patient with no earlier record gives foundCnt = 0 and the flag
            ' becomes eEmpty, while one stored record gives eInit.
            If foundCnt > 0 Then
                updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
            Else
                updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty
            End If

        Catch ex As Exception
            ' Any exception during setup ends the form through EndProc4Load, the same way as the
            ' setItemInfo failure path.
            ErrorProc(ex, True)
            EndProc4Load()
        End Try

    End Sub


    '***********************************************************************
    '*  機能　：フォーム表示
    '*
    '*  説明　：画面オープン後に行う処理を記述する
    '*
    '***********************************************************************
    Private Sub MEN130F010_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        If ((Me.DesignMode = True) OrElse
            LoadError = True) Then
            Exit Sub
        End If

        log(logLevel.Tracing, "MEN130F010_Shown", "画面オープン時イベント Start")

        Try
            ' Selecting index 0 before repainting makes the form always open on its first tab,
            ' whatever tab was selected in the designer.
            tab001MEN130F010.SelectedIndex = 0

            '-- 画面全体を再表示
            repaint()

        Catch ex As Exception
            ErrorProc(ex, True)
            EndProc4Shown()
        End Try

    End Sub


    '***********************************************************************
    '*  機能　：タブ切換ボタン制御
    '*
    '*  説明　：前後のタブのＩｎｄｅｘに遷移するよう制御する
    '*
    '***********************************************************************
    Private Sub btn106MEN130F010_Click(sender As Object, e As EventArgs) Handles btn106MEN130F010.Click

        log(logLevel.Tracing, "btn106MEN130F010_Click", "タブ切替クリックイベント Start")

        Try
            TabChangeProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    ''' <summary>
    ''' Both tab buttons call the same TabChangeProc, so which tab is moved to is decided there and
    ''' not by which button was clicked.
    ''' </summary>
    Private Sub btn139MEN130F010_Click(sender As Object, e As EventArgs) Handles btn139MEN130F010.Click

        log(logLevel.Tracing, "btn139MEN130F010_Click", "タブ切替クリックイベント Start")

        Try
            TabChangeProc()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try

    End Sub

    '***********************************************************************
    '*  機能　：コンボボックス初期設定
    '*
    '*  説明　：コンボボックス初期設定を行います
    '*
    '***********************************************************************
    Private Sub setComboBoxInit()

        ' Fills every fixed-choice combo box. It is called from Load after the reference-mode
        ' input restriction.
        log(logLevel.Namespaces, "setComboBoxInit", "コンボボックス初期設定 Start")

        ' A new clsMENCOMMON instance is used only to call setComboBoxData. Finally releases it
        ' even if a call throws.
        Dim mCMN As clsMENCOMMON = Nothing
        Dim items As String()
        Dim values As String()()

        Try
            mCMN = New clsMENCOMMON

            '■化学療法(有無)
            values = {New String() {"0", "無"}, New String() {"1", "有"}, New String() {"2", "不明"}}
            ' Each inner array is a code and display-text pair. For example, {"1", "有"} pairs code
            ' "1" with the text shown to the user.
            mCMN.setComboBoxData(cmb006MEN130F010, values)

            '■頭頸部癌のstage
            values = {New String() {"1", "Ⅰ"}, New String() {"2", "Ⅱ"}, New String() {"3", "Ⅲ"}, New String() {"4", "Ⅳ"}}
            mCMN.setComboBoxData(cmb024MEN130F010, values)

            '■初発再発
            values = {New String() {"0", "初発"}, New String() {"1", "再発"}}
            mCMN.setComboBoxData(cmb027MEN130F010, values)

            '■T0
            items = {"TX", "T0", "Tis", "Tis（DCIS）", "Tis（LCIS）", "Tis（Paget）", "Tispu", "Tispd",
                     "T1mic", "T1", "T1a", "T1a1", "T1a2", "T1b", "T1b1", "T1b2", "T1c", "T2",
                     "T2a", "T2b", "T2c", "T3", "T3a", "T3b", "T3c", "T4", "T4a", "T4b", "T4c", "T4d", "Ta"}
            ' A plain string array goes through the setComboBoxData overload that takes one string
            ' per entry instead of code and text pairs.
            mCMN.setComboBoxData(cmb030MEN130F010, items)

            '■N0
            items = {"NX", "N0", "N1", "N1a", "N1b", "N2", "N2a", "N2b", "N2c", "N3", "N3a", "N3b", "N3c"}
            mCMN.setComboBoxData(cmb032MEN130F010, items)

            '■M0
            items = {"MX", "M0", "M1", "M1a", "M1b", "M1c"}
            mCMN.setComboBoxData(cmb034MEN130F010, items)

            '■Stage
            items = {"0", "0N", "0A", "0IS", "1", "1N", "1A", "1A1", "1A2", "1B", "1B1", "1B2", "1C", "2", "2N", "2A", "2B", "2C", "3", "3N", "3A", "3B", "3C", "4", "4N", "4A", "4B", "4C", "4S"}
            mCMN.setComboBoxData(cmb036MEN130F010, items)

            'performance status(PS)
            values = {New String() {"0", "無症状"}, New String() {"1", "軽度"}, New String() {"2", "歩行可"}, New String() {"3", "介助"}, New String() {"4", "就床"}}
            mCMN.setComboBoxData(cmb038MEN130F010, values)

            '脊柱手術
            '(1)脊柱転位時のFrankelA~E
            values = {New String() {"A", "完全麻痺"}, New String() {"B", "知覚残存"}, New String() {"C", "運動useless"}, New String() {"D", "運動useful"}, New String() {"E", "回復"}}
            mCMN.setComboBoxData(cmb041MEN130F010, values)

            '■Intraoperative pain score
            values = {New String() {"1", "Ⅰ"}, New String() {"2", "Ⅱ"}, New String() {"3", "Ⅲ"}, New String() {"4", "Ⅳ"}, New String() {"5", "Ⅴ"}}
            mCMN.setComboBoxData(cmb044MEN130F010, values)

            '■Postoperative pain score
            values = {New String() {"1", "Ⅰ"}, New String() {"2", "Ⅱ"}, New String() {"3", "Ⅲ"}, New String() {"4", "Ⅳ"}}
            mCMN.setComboBoxData(cmb047MEN130F010, values)

            '■headache score
            values = {New String() {"1", "ＣｌａｓｓⅠ"}, New String() {"2", "ＣｌａｓｓⅡ"}, New String() {"3", "ＣｌａｓｓⅢ"}, New String() {"4", "ＣｌａｓｓⅣ"}}
            mCMN.setComboBoxData(cmb050MEN130F010, values)

            '■目の痛み
            values = {New String() {"1", "Ｃｌａｓｓ１"}, New String() {"2", "Ｃｌａｓｓ２"}, New String() {"3", "Ｃｌａｓｓ３"}, New String() {"4", "Ｃｌａｓｓ４"}}
            mCMN.setComboBoxData(cmb053MEN130F010, values)

            '■Ⅰ~Ⅲ期
            values = {New String() {"1A", "Ⅰ期Ａ"}, New String() {"1B", "Ⅰ期Ｂ"}, New String() {"2A", "Ⅱ期Ａ"}, New String() {"2B", "Ⅱ期Ｂ"}, New String() {"3A", "Ⅲ期Ａ"}, New String() {"3B", "Ⅲ期Ｂ"}}
            mCMN.setComboBoxData(cmb060MEN130F010, values)

            '■MLL
            items = {"M1", "M2", "M3", "M3V", "M4", "M4E0", "M5a", "M5b", "M6", "M7", "M0", "L1", "L2", "L3"}
            mCMN.setComboBoxData(cmb063MEN130F010, items)

            '■BEP期
            items = {"1A", "1B", "1EA", "1EB", "2A", "2B", "2EA", "2EB", "3A", "3B", "3EA", "3EB", "3SA", "3SB", "3SEA", "3SEB", "4A", "4B", "4EA", "4EB"}
            mCMN.setComboBoxData(cmb065MEN130F010, items)

            '■部位
            values = {New String() {"1", "Ⅰ"}, New String() {"2", "Ⅱ"}, New String() {"3", "Ⅲ"}, New String() {"4", "Ⅳ"}, New String() {"5", "Ⅴ"}}
            mCMN.setComboBoxData(cmb079MEN130F010, values)

            '■褥創初発再発
            values = {New String() {"0", "無"}, New String() {"1", "有"}}
            mCMN.setComboBoxData(cmb082MEN130F010, values)

            '■潰瘍
            values = {New String() {"0", "無"}, New String() {"1", "有"}}
            mCMN.setComboBoxData(cmb085MEN130F010, values)

            '■皮弁手術
            values = {New String() {"0", "無"}, New String() {"1", "有"}}
            mCMN.setComboBoxData(cmb088MEN130F010, values)

            '■局所陰圧閉鎖療法使用（NPWT）
            values = {New String() {"0", "無"}, New String() {"1", "有"}}
            mCMN.setComboBoxData(cmb091MEN130F010, values)

            '■入院形態
            values = {New String() {"1", "任意入院"}, New String() {"2", "医療保護入院"}, New String() {"3", "措置入院"}, New String() {"4", "応急入院"}}
            mCMN.setComboBoxData(cmb096MEN130F010, values)

            '■骨折の種類
            values = {New String() {"1", "鈍的外傷"}, New String() {"2", "鋭的外傷"}, New String() {"3", "不明"}}
            mCMN.setComboBoxData(cmb114MEN130F010, values)

            '■輸血
            items = {"0", "2", "3", "4", "5", "6", "9"}
            ' The code lists are not contiguous. This one has no "1", "7" or "8", while the 輸血の予定
            ' list below includes "1", so the lists are not interchangeable.
            mCMN.setComboBoxData(cmb125MEN130F010, items)

            '■抗凝固薬
            items = {"0", "2", "3", "4", "9"}
            ' The anticoagulant list stops at "4" before "9", which is shorter than the
            ' transfusion list above.
            mCMN.setComboBoxData(cmb127MEN130F010, items)

            '■輸血の予定
            items = {"0", "1", "2", "3", "4", "5", "6", "9"}
            mCMN.setComboBoxData(cmb129MEN130F010, items)

            '■PAS
            items = {"0", "2", "3", "4", "5", "6", "9"}
            mCMN.setComboBoxData(cmb131MEN130F010, items)

            '■骨修復促進因子
            items = {"0", "2", "3", "4", "5", "9"}
            mCMN.setComboBoxData(cmb133MEN130F010, items)

            '■アクテムラ
            items = {"0", "1", "2", "3", "4", "5", "6", "9"}
            mCMN.setComboBoxData(cmb135MEN130F010, items)

            '■経管栄養(食事含む)
            values = {New String() {"0", "無"}, New String() {"1", "有（経口）"}, New String() {"2", "有（経静脈又は経動脈）"}, New String() {"3", "有（その他）"}}
            ' Codes 1 to 3 all mean 有 and differ only by route, so a reader of the saved value
            ' must compare the code itself, not just zero versus nonzero.
            mCMN.setComboBoxData(cmb137MEN130F010, values)

        Catch ex As Exception
            ' Throw without an argument rethrows with the original stack trace, so Load's Catch
            ' reports the error through ErrorProc and ends the form.
            Throw
        Finally
            ' The helper instance and both array references are cleared whether or not filling
            ' succeeded.
            mCMN = Nothing
            items = Nothing
            values = Nothing
        End Try
    End Sub

End Class
