' An input-check screen for one patient. The constructor stores the patient number. Load creates
' the clsMEN010F060 helper, sets the button images, draws the initial display and fills
' BtnControls. Shown then restores the saved checkbox states, disables those buttons, forces
' chk187 off unless pCh_Med_Cost is set, and opens the first tab. FormClosing deletes this
' machine's rows from two work tables and saves the checkbox states, both through LastValueCtl.
' The preview button builds the error table and runs the MEN010R060 report on this form.
Option Explicit On
Imports XCM
Imports XCM.ModMain
Imports XCM.clsCom
Imports XCM.clsSysMst
Imports XCM.clsBmp
Imports XCM.clsDB
Imports XCM.ctlSprNm
Imports XCM.extSpr
Partial Public Class MEN010F060
    Inherits MEN000F020

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class attach to these controls' events. Every
    ''' checkbox in this block is also named in LastValueCtl, so its checked state is restored on
    ''' Shown and saved again on FormClosing. Tab pages 176, 182 and 190 each have a matching error
    ''' counter further down.
    ''' </summary>
    Private WithEvents lbl171MEN010F060 As System.Windows.Forms.Label
    Private WithEvents chk172MEN010F060 As System.Windows.Forms.CheckBox
    Private WithEvents lbl173MEN010F060 As System.Windows.Forms.Label
    Private WithEvents chk174MEN010F060 As System.Windows.Forms.CheckBox
    Private WithEvents lbl175MEN010F060 As System.Windows.Forms.Label
    Private WithEvents tpg176MEN010F060 As System.Windows.Forms.TabPage
    Private WithEvents chk177MEN010F060 As System.Windows.Forms.CheckBox
    Private WithEvents chk178MEN010F060 As System.Windows.Forms.CheckBox
    Private WithEvents lbl179MEN010F060 As System.Windows.Forms.Label
    Private WithEvents chk180MEN010F060 As System.Windows.Forms.CheckBox
    Private WithEvents lbl181MEN010F060 As System.Windows.Forms.Label
    Private WithEvents tpg182MEN010F060 As System.Windows.Forms.TabPage
    Private WithEvents chk183MEN010F060 As System.Windows.Forms.CheckBox
    Private WithEvents chk184MEN010F060 As System.Windows.Forms.CheckBox
    Private WithEvents lbl185MEN010F060 As System.Windows.Forms.Label
    ''' <summary>
    ''' btn186 and btn189 are both placed in BtnControls by Load, so Shown disables them along with
    ''' the other buttons in that array.
    ''' </summary>
    Private WithEvents btn186MEN010F060 As System.Windows.Forms.Button
    ''' <summary>
    ''' chk187 is restored from the saved values like the other listed checkboxes. Shown then
    ''' unchecks it again whenever pCh_Med_Cost is False.
    ''' </summary>
    Private WithEvents chk187MEN010F060 As System.Windows.Forms.CheckBox
    Private WithEvents lbl188MEN010F060 As System.Windows.Forms.Label
    Private WithEvents btn189MEN010F060 As System.Windows.Forms.Button
    Private WithEvents tpg190MEN010F060 As System.Windows.Forms.TabPage
    Private WithEvents chk191MEN010F060 As System.Windows.Forms.CheckBox
    Private WithEvents chk192MEN010F060 As System.Windows.Forms.CheckBox
    Private WithEvents lbl193MEN010F060 As System.Windows.Forms.Label
    Private WithEvents chk194MEN010F060 As System.Windows.Forms.CheckBox
    Private WithEvents lbl195MEN010F060 As System.Windows.Forms.Label
    Private WithEvents chk196MEN010F060 As System.Windows.Forms.CheckBox
    Private WithEvents lbl197MEN010F060 As System.Windows.Forms.Label
    Private WithEvents chk198MEN010F060 As System.Windows.Forms.CheckBox
    Private WithEvents lbl199MEN010F060 As System.Windows.Forms.Label
    Private WithEvents chk200MEN010F060 As System.Windows.Forms.CheckBox
    Private WithEvents lbl201MEN010F060 As System.Windows.Forms.Label
    Private WithEvents chk202MEN010F060 As System.Windows.Forms.CheckBox
    Private WithEvents lbl203MEN010F060 As System.Windows.Forms.Label
    Private WithEvents chk204MEN010F060 As System.Windows.Forms.CheckBox
    Private WithEvents lbl205MEN010F060 As System.Windows.Forms.Label

    '前回値保存対象コントロール
    Private LastValueCtl As String() = New String() {CONTROL_CHK019MEN010F060, _
                                                     CONTROL_CHK020MEN010F060, _
                                                     CONTROL_CHK022MEN010F060, _
                                                     CONTROL_CHK024MEN010F060, _
                                                     CONTROL_CHK027MEN010F060, _
                                                     CONTROL_CHK028MEN010F060, _
                                                     CONTROL_CHK030MEN010F060, _
                                                     CONTROL_CHK032MEN010F060, _
                                                     CONTROL_CHK034MEN010F060, _
                                                     CONTROL_CHK035MEN010F060, _
                                                     CONTROL_CHK037MEN010F060, _
                                                     CONTROL_CHK039MEN010F060, _
                                                     CONTROL_CHK041MEN010F060, _
                                                     CONTROL_CHK045MEN010F060, _
                                                     CONTROL_CHK046MEN010F060, _
                                                     CONTROL_CHK048MEN010F060, _
                                                     CONTROL_CHK051MEN010F060, _
                                                     CONTROL_CHK053MEN010F060, _
                                                     CONTROL_CHK055MEN010F060, _
                                                     CONTROL_CHK059MEN010F060, _
                                                     CONTROL_CHK060MEN010F060, _
                                                     CONTROL_CHK062MEN010F060, _
                                                     CONTROL_CHK064MEN010F060, _
                                                     CONTROL_CHK066MEN010F060, _
                                                     CONTROL_CHK068MEN010F060, _
                                                     CONTROL_CHK070MEN010F060, _
                                                     CONTROL_CHK072MEN010F060, _
                                                     CONTROL_CHK074MEN010F060, _
                                                     CONTROL_CHK076MEN010F060, _
                                                     CONTROL_CHK078MEN010F060, _
                                                     CONTROL_CHK080MEN010F060, _
                                                     CONTROL_CHK082MEN010F060, _
                                                     CONTROL_CHK084MEN010F060, _
                                                     CONTROL_CHK087MEN010F060, _
                                                     CONTROL_CHK090MEN010F060, _
                                                     CONTROL_CHK094MEN010F060, _
                                                     CONTROL_CHK095MEN010F060, _
                                                     CONTROL_CHK097MEN010F060, _
                                                     CONTROL_CHK099MEN010F060, _
                                                     CONTROL_CHK101MEN010F060, _
                                                     CONTROL_CHK103MEN010F060, _
                                                     CONTROL_CHK105MEN010F060, _
                                                     CONTROL_CHK107MEN010F060, _
                                                     CONTROL_CHK111MEN010F060, _
                                                     CONTROL_CHK112MEN010F060, _
                                                     CONTROL_CHK114MEN010F060, _
                                                     CONTROL_CHK116MEN010F060, _
                                                     CONTROL_CHK118MEN010F060, _
                                                     CONTROL_CHK121MEN010F060, _
                                                     CONTROL_CHK125MEN010F060, _
                                                     CONTROL_CHK126MEN010F060, _
                                                     CONTROL_CHK128MEN010F060, _
                                                     CONTROL_CHK130MEN010F060, _
                                                     CONTROL_CHK132MEN010F060, _
                                                     CONTROL_CHK136MEN010F060, _
                                                     CONTROL_CHK137MEN010F060, _
                                                     CONTROL_CHK139MEN010F060, _
                                                     CONTROL_CHK141MEN010F060, _
                                                     CONTROL_CHK143MEN010F060, _
                                                     CONTROL_CHK147MEN010F060, _
                                                     CONTROL_CHK148MEN010F060, _
                                                     CONTROL_CHK150MEN010F060, _
                                                     CONTROL_CHK152MEN010F060, _
                                                     CONTROL_CHK154MEN010F060, _
                                                     CONTROL_CHK158MEN010F060, _
                                                     CONTROL_CHK159MEN010F060, _
                                                     CONTROL_CHK161MEN010F060, _
                                                     CONTROL_CHK163MEN010F060, _
                                                     CONTROL_CHK166MEN010F060, _
                                                     CONTROL_CHK169MEN010F060, _
                                                     CONTROL_CHK170MEN010F060, _
                                                     CONTROL_CHK172MEN010F060, _
                                                     CONTROL_CHK174MEN010F060, _
                                                     CONTROL_CHK177MEN010F060, _
                                                     CONTROL_CHK178MEN010F060, _
                                                     CONTROL_CHK180MEN010F060, _
                                                     CONTROL_CHK183MEN010F060, _
                                                     CONTROL_CHK184MEN010F060, _
                                                     CONTROL_CHK187MEN010F060, _
                                                     CONTROL_CHK191MEN010F060, _
                                                     CONTROL_CHK192MEN010F060, _
                                                     CONTROL_CHK194MEN010F060, _
                                                     CONTROL_CHK196MEN010F060, _
                                                     CONTROL_CHK198MEN010F060, _
                                                     CONTROL_CHK200MEN010F060, _
                                                     CONTROL_CHK202MEN010F060, _
                                                     CONTROL_CHK204MEN010F060}

    'ボタン切り替え用

    '引数変数

    'クラス変数定義

    'エラーテーブル
    Private pTotal_Error_Cnt As Integer = 0
    ''' <summary>
    ''' There is one counter per tab page, each starting at zero. The digits in each name match a
    ''' tab page of this form; for example, ptpg176MEN010F060_Error_Cnt pairs with tpg176MEN010F060
    ''' declared above.
    ''' </summary>
    Private ptpg018MEN010F060_Error_Cnt As Integer = 0
    Private ptpg044MEN010F060_Error_Cnt As Integer = 0
    Private ptpg058MEN010F060_Error_Cnt As Integer = 0
    Private ptpg093MEN010F060_Error_Cnt As Integer = 0
    Private ptpg110MEN010F060_Error_Cnt As Integer = 0
    Private ptpg124MEN010F060_Error_Cnt As Integer = 0
    Private ptpg135MEN010F060_Error_Cnt As Integer = 0
    Private ptpg146MEN010F060_Error_Cnt As Integer = 0
    Private ptpg157MEN010F060_Error_Cnt As Integer = 0
    Private ptpg176MEN010F060_Error_Cnt As Integer = 0
    Private ptpg182MEN010F060_Error_Cnt As Integer = 0
    Private ptpg190MEN010F060_Error_Cnt As Integer = 0

    '伝票内容変更有無変数
    Public pCh_Med_Cost As Boolean = False

    'トランザクション
    Private ora_Tran As clsTran

    '****************************************************************************************
    '*メソッド名    ：Constructor
    '*構文          ：Public Sub New(ByVal pPatientNo As String)
    '*引数          ：pPatientNo : 患者番号
    '*機能説明      ：New
    '*備考          ：
    '****************************************************************************************
    Public Sub New(ByVal pPatientNo As String)

        ' The base form is constructed first and InitializeComponent then creates the controls.
        ' PatientNo is assigned last, once every control exists.
        MyBase.New()

        'この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。
        PatientNo = pPatientNo

    End Sub

    '****************************************************************************************
    '*メソッド名    ：Load
    '*構文          ：Private Sub MEN010F060_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    '*引数          ：sender : EventSender
    '*　　　　　　　：e : EventArgs
    '*機能説明      ：Loadイベント
    '*備考          ：
    '****************************************************************************************
    Private Sub MEN010F060_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load does nothing in the designer or when LoadError is already True. In that case the
        ' helper class, the button images, the initial display and BtnControls are all left unset.
        If Me.DesignMode = True OrElse Me.LoadError = True Then

            Exit Sub

        End If

        log(logLevel.Debug, "MEN010F060_Load", "入力チェック＿Ｌｏａｄ処理 Start")

        ' Any exception from the steps below goes to ErrorProc and then EndProc4Load. The steps
        ' after the failing one are skipped, including the BtnControls assignment that Shown
        ' depends on.
        Try

            'クラスのインスタンス化
            cliMEN010F060 = New clsMEN010F060

            'ボタンにbmpをセットする
            Call setButtonBMP(btn003MEN010F060, Enum_BmpType.bmp挿入)
            ' The preview button btn003 gets the insert image and btn004 gets the back image. Both
            ' buttons are also listed in BtnControls.
            Call setButtonBMP(btn004MEN010F060, Enum_BmpType.bmp戻る)

            '初期表示
            Call dsp_Select()

            'F10キーで移動するタブコントロールを指定する
            F10TabControl = Me.tab017MEN010F060

            ''-------------------------ボタン切り替え用の処理---------------------------
            BtnControls = New Button() {btn026MEN010F060, _
                                        btn043MEN010F060, _
                                        btn050MEN010F060, _
                                        btn057MEN010F060, _
                                        btn086MEN010F060, _
                                        btn089MEN010F060, _
                                        btn092MEN010F060, _
                                        btn109MEN010F060, _
                                        btn120MEN010F060, _
                                        btn123MEN010F060, _
                                        btn134MEN010F060, _
                                        btn145MEN010F060, _
                                        btn156MEN010F060, _
                                        btn165MEN010F060, _
                                        btn168MEN010F060, _
                                        btn186MEN010F060, _
                                        btn189MEN010F060, _
                                        btn003MEN010F060, _
                                        btn004MEN010F060}

            ''-------------------------ボタン切り替え用の処理---------------------------

        Catch ex As Exception

            Call ErrorProc(ex, True)

            Call EndProc4Load()

        End Try

    End Sub

    '****************************************************************************************
    '*メソッド名    ：Shown
    '*構文          ：Private Sub MEN010F060_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
    '*引数          ：sender : EventSender
    '*　　　　　　　：ｅ : EventArgs
    '*機能説明      ：Shownイベント
    '*備考          ：
    '****************************************************************************************
    Private Sub MEN010F060_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' This is the same guard as in Load. Without it, Shown would loop over BtnControls, which
        ' Load does not assign when it exits early.
        If Me.DesignMode = True OrElse Me.LoadError = True Then

            Exit Sub

        End If

        log(logLevel.Debug, "MEN010F060_Shown", "入力チェック＿初期表示 Start")

        ' Declared outside the Try block so Finally can clear it. It serves only as the loop
        ' variable below.
        Dim emControls As Button = Nothing

        Try

            ' Restores the saved checked state of every checkbox named in LastValueCtl.
            ' FormClosing writes the states back through SaveLastValue with the same array, so
            ' adding a checkbox name to that array covers both loading and saving.
            Call LoadLastValue(LastValueCtl, Nothing)

            '使えないボタンを制御
            For Each emControls In BtnControls

                ' Every button that Load collected is disabled here, including preview btn003 and
                ' back btn004. If BtnControls is Nothing, the For Each throws and the Catch below
                ' handles it.
                emControls.Enabled = False
            Next

            ' This check runs after LoadLastValue. When pCh_Med_Cost is False, it overrides
            ' whatever state was restored for chk187; when it is True, the restored state stays.
            If Me.pCh_Med_Cost = False Then

                Me.chk187MEN010F060.Checked = False

            End If


            'タブの初期表示
            Me.tab017MEN010F060.SelectTab(Me.CONTROL_TPG018MEN010F060)

            'コントロールにフォーカスをあてる
            Me.chk019MEN010F060.Focus()

        Catch ex As Exception

            Call ErrorProc(ex, True)

            Call EndProc4Shown()

        Finally

            emControls = Nothing

        End Try

    End Sub

    '****************************************************************************************
    '*メソッド名    ：FormClosing
    '*構文          ：Private Sub MEN010F060_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
    '*引数          ：sender : EventSender
    '*　　　　　　　：e : CancelEventArgs
    '*機能説明      ：FormClosingイベント
    '*備考          ：伝票の場合、子画面が全てClosedから発生するため、ここに引数が入る。
    '****************************************************************************************
    Private Sub MEN010F060_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        log(logLevel.Debug, "MEN010F060_FormClosing", "閉じるボタンクリック Start")

        ' An Exit Sub inside this Try still runs Finally. ClosedProc is therefore called on every
        ' path, including after a load error or when the close was already cancelled.
        Try

            ' A load error or an earlier cancel skips both the work-table cleanup and the saving
            ' of checkbox states. ClosedProc then receives e.Cancel unchanged.
            If LoadError = True OrElse e.Cancel = True Then

                Exit Sub

            End If

            ' Rows are removed only for this machine. HOST_NM is compared with My.Computer.Name,
            ' so rows written by other hosts are left in place.
            Using objDB As New clsDB(clsSysMst.ctlConfigData, False)

                With objDB

                    ' MTW_INPUT_CHK is cleared first, then XTW_HEADER_WORK. If the first delete
                    ' throws, the second delete and SaveLastValue do not run.
                    .setSQL("DELETE FROM MTW_INPUT_CHK WHERE HOST_NM = @HOST_NM", False)
                    .setParam("@HOST_NM", emVarType.String)
                    .setVal("@HOST_NM", My.Computer.Name)
                    .execNonQuery()

                    ' The parameter is declared and given its value again after this setSQL, in
                    ' the same way as for the first statement.
                    .setSQL("DELETE FROM XTW_HEADER_WORK WHERE HOST_NM = @HOST_NM", False)
                    .setParam("@HOST_NM", emVarType.String)
                    .setVal("@HOST_NM", My.Computer.Name)
                    .execNonQuery()

                End With

            End Using

            ' Checkbox states are saved only after both deletes succeed. After a database failure,
            ' the values saved on an earlier close stay as they were.
            Call SaveLastValue(LastValueCtl, Nothing)

        Catch ex As Exception

            ' Setting Cancel keeps the form open after a cleanup failure. The same flag is then
            ' passed to ClosedProc in Finally.
            e.Cancel = True
            Call ErrorProc(ex, True)

        Finally

            ' Runs on success, on failure and on early exit alike, and receives True whenever the
            ' close has been cancelled.
            Call Me.ClosedProc(e.Cancel)

        End Try

    End Sub

    '****************************************************************************************
    '*メソッド名    ：btn003MEN010F060_Click
    '*構文          ：Private Sub btn003MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn003MEN010F060.Click
    '*引数          ：sender : EventSender
    '*　　　　　　　：e : EventArgs
    '*機能説明      ：プレビューボタン Click
    '*備考          ：
    '****************************************************************************************
    Private Sub btn003MEN010F060_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn003MEN010F060.Click 'プレビューボタン

        log(logLevel.Debug, "btn003MEN010F060_Click", "プレビューボタンクリック Start")

        Try

            ' setErrorTable runs first on each click. The report is built only if setErrorTable
            ' returns without throwing.
            Call setErrorTable()
            ' The report is given this form itself. Using disposes it as soon as Prn_INPUT_CHK
            ' returns or throws.
            Using R060 As New MEN010R060(Me)
                ' Passes False to Prn_INPUT_CHK. The header comment calls this handler the preview
                ' button click.
                R060.Prn_INPUT_CHK(False)
            End Using

        Catch ex As Exception

            ' Unlike the failure paths in Load and Shown, this catch only reports the error and
            ' calls no end procedure, so the form stays as it is.
            Call ErrorProc(ex, True)

        End Try

    End Sub
End Class
