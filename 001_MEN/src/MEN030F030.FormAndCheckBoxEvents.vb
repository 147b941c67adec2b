' Backs a form that edits 52 department flags shown as checkboxes chk005MEN030F030 to
' chk056MEN030F030, held in fields OTHER_DEPT01 to OTHER_DEPT52 of OtherDeptRec. On first display
' the Shown handler calls repaint, and entering any checkbox stores the active control in AControl
' for the save path. getInputData copies every checkbox state into OtherDeptRec, and chkUpdate
' compares OtherDeptRec with OtherDeptRecOld field by field, so getInputData must run first for
' that comparison to reflect the screen. Option Strict Off is what lets the Enter handler read
' Name from a sender typed as Object, through late binding.
Option Strict Off
Option Explicit On

Imports XSP

Partial Public Class MEN030F030
    Inherits MEN.MEN000F030

#Region "コントロール"
#End Region

#Region "メンバー定数宣言"
    'DB-IFで使用する定数
    '部署連絡先
#End Region

#Region "メンバー変数宣言"
#End Region

#Region "イベントプロシージャ"

#Region "Formのイベント"
    '-----------------------------------------------------------------------------------
    ' イベント名称 : MEN030F030_Shown
    ' 機能概要     : 画面初期表示処理
    ' 備考         : 
    '-----------------------------------------------------------------------------------
    Private Sub MEN030F030_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Nothing is logged or painted in the designer or when LoadError is set, so repaint only
        ' runs on a form whose load did not fail.
        If DesignMode OrElse LoadError Then Exit Sub
        Call log(XCM.clsSysMst.logLevel.NormalLevel, "MEN030F030_Shown", "画面オープン時イベント")

        Try
            ' A failure while painting is not left on screen for the user; the Catch below reports
            ' it and then ends the screen.
            repaint()                                             'キー項目、マスタ内容表示
        Catch Exp As Exception
            Call ErrorProc(Exp, True)                      'エラー処理
            ' ErrorProc runs first so the error is reported before EndProc4Shown, which by its own
            ' comment hands control back to the caller and ends.
            Call EndProc4Shown()                           'シェルを呼び出し側に返して終了
        End Try
    End Sub
    '-----------------------------------------------------------------------------------
    ' イベント名称 : MEN030F030_FormClosing
    ' 機能概要     : 画面終了時処理
    ' 備考         : 
    '-----------------------------------------------------------------------------------
    Private Sub MEN030F030_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Logged before any check, so the close is recorded even after a failed load.
        Call log(XCM.clsSysMst.logLevel.NormalLevel, "MEN030F030_FormClosing", " 画面終了時イベント")

        Try
            ' Exit Sub inside Try still runs the Finally block, so ClosedProc is called on every
            ' path, including after a failed load or when the close was already cancelled; in
            ' those cases it receives e.Cancel unchanged.
            If LoadError OrElse e.Cancel Then Exit Sub
        Catch Exp As Exception
            ' Cancelling before ErrorProc keeps the form open when the check itself throws, and
            ' the Finally then passes True to ClosedProc.
            e.Cancel = True
            Call ErrorProc(Exp, True)                      'エラー処理
        Finally
            ' ClosedProc learns whether the close goes ahead: False lets it proceed, True means
            ' the form stays open.
            Call ClosedProc(e.Cancel)
        End Try
    End Sub

#End Region

#Region "checkboxのイベント"

    '-----------------------------------------------------------------------------------
    ' イベント名称:chkboxMEN030F030_Enter
    ' 機能概要   :chkboxEnter時、保存直前のコントロール名を変数に格納しておく
    ' 備考       :保存ボタン押下時コントロールイベントが発生しないため
    '-----------------------------------------------------------------------------------
    Private Sub chkboxMEN030F030_Enter(ByVal sender As Object, ByVal e As System.EventArgs) _
         Handles _
             chk005MEN030F030.Enter, _
             chk006MEN030F030.Enter, _
             chk007MEN030F030.Enter, _
             chk008MEN030F030.Enter, _
             chk009MEN030F030.Enter, _
             chk010MEN030F030.Enter, _
             chk011MEN030F030.Enter, _
             chk012MEN030F030.Enter, _
             chk013MEN030F030.Enter, _
             chk014MEN030F030.Enter, _
             chk015MEN030F030.Enter, _
             chk016MEN030F030.Enter, _
             chk017MEN030F030.Enter, _
             chk018MEN030F030.Enter, _
             chk019MEN030F030.Enter, _
             chk020MEN030F030.Enter, _
             chk021MEN030F030.Enter, _
             chk022MEN030F030.Enter, _
             chk023MEN030F030.Enter, _
             chk024MEN030F030.Enter, _
             chk025MEN030F030.Enter, _
             chk026MEN030F030.Enter, _
             chk027MEN030F030.Enter, _
             chk028MEN030F030.Enter, _
             chk029MEN030F030.Enter, _
             chk030MEN030F030.Enter, _
             chk031MEN030F030.Enter, _
             chk032MEN030F030.Enter, _
             chk033MEN030F030.Enter, _
             chk034MEN030F030.Enter, _
             chk035MEN030F030.Enter, _
             chk036MEN030F030.Enter, _
             chk037MEN030F030.Enter, _
             chk038MEN030F030.Enter, _
             chk039MEN030F030.Enter, _
             chk040MEN030F030.Enter, _
             chk041MEN030F030.Enter, _
             chk042MEN030F030.Enter, _
             chk043MEN030F030.Enter, _
             chk044MEN030F030.Enter, _
             chk045MEN030F030.Enter, _
             chk046MEN030F030.Enter, _
             chk047MEN030F030.Enter, _
             chk048MEN030F030.Enter, _
             chk049MEN030F030.Enter, _
             chk050MEN030F030.Enter, _
             chk051MEN030F030.Enter, _
             chk052MEN030F030.Enter, _
             chk053MEN030F030.Enter, _
             chk054MEN030F030.Enter, _
             chk055MEN030F030.Enter, _
             chk056MEN030F030.Enter
        ' Name is resolved at run time on the Object sender, so each of the 52 checkboxes logs
        ' under its own name, for example chk012MEN030F030_Enter.
        Call log(XCM.clsSysMst.logLevel.DebugLevel, sender.Name & "_Enter" _
                    , "保存処理直前のコントロールの設定")
        Try
            ' ActiveControl is read rather than sender; when Enter fires the entered checkbox is
            ' normally the active control, and AControl keeps it after focus moves to the save
            ' button, whose press raises no control event per the header.
            AControl = Me.ActiveControl                   '保存処理用に格納
        Catch Exp As Exception
            ' The error is reported here and not rethrown, so the focus change itself goes ahead.
            Call ErrorProc(Exp, True)                      'エラー処理
        End Try
    End Sub

#End Region

#End Region

#Region "共通関数"

    '-----------------------------------------------------------------------------------
    ' 共通関数名称 : chkUpdate
    ' 機能概要     : 入力値が変更されているかチェック
    ' 機能説明     : 画面の入力項目の値がデータベースの値と異なっているか調査する
    ' 備考         : 
    '-----------------------------------------------------------------------------------
    Private Function chkUpdate() As Boolean

        ' Logged at debug level, unlike the form events, which log at normal level.
        Call log(XCM.clsSysMst.logLevel.DebugLevel, "chkUpdate", "入力値変更チェック")


        Try
            ' cUpdate stays False throughout and is only the value each test compares against. In
            ' the first test, Not (OtherDeptRecOld Is Nothing) is False only when there is no old
            ' record, so False = False holds and a new record counts as changed without reading
            ' any field, which also keeps the field tests below from touching a missing
            ' OtherDeptRecOld.
            Dim cUpdate As Boolean = False
            '   変数設定
            '   新規時
            If cUpdate = Not (OtherDeptRecOld Is Nothing) Then GoTo Label1

            '   リソースの値に変更有 
            If OtherDeptRec.OTHER_DEPT01 = OtherDeptRecOld.OTHER_DEPT01 = cUpdate Then GoTo Label1
            ' This and every following test parse as (new = old) = cUpdate. Worked case: if
            ' OTHER_DEPT05 differs, new = old gives False, False = False gives True, and control
            ' jumps to Label1 to return True; equal fields give True = False, which is False, so
            ' the scan moves on. The first differing field ends the scan.
            If OtherDeptRec.OTHER_DEPT02 = OtherDeptRecOld.OTHER_DEPT02 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT03 = OtherDeptRecOld.OTHER_DEPT03 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT04 = OtherDeptRecOld.OTHER_DEPT04 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT05 = OtherDeptRecOld.OTHER_DEPT05 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT06 = OtherDeptRecOld.OTHER_DEPT06 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT07 = OtherDeptRecOld.OTHER_DEPT07 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT08 = OtherDeptRecOld.OTHER_DEPT08 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT09 = OtherDeptRecOld.OTHER_DEPT09 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT10 = OtherDeptRecOld.OTHER_DEPT10 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT11 = OtherDeptRecOld.OTHER_DEPT11 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT12 = OtherDeptRecOld.OTHER_DEPT12 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT13 = OtherDeptRecOld.OTHER_DEPT13 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT14 = OtherDeptRecOld.OTHER_DEPT14 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT15 = OtherDeptRecOld.OTHER_DEPT15 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT16 = OtherDeptRecOld.OTHER_DEPT16 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT17 = OtherDeptRecOld.OTHER_DEPT17 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT18 = OtherDeptRecOld.OTHER_DEPT18 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT19 = OtherDeptRecOld.OTHER_DEPT19 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT20 = OtherDeptRecOld.OTHER_DEPT20 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT21 = OtherDeptRecOld.OTHER_DEPT21 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT22 = OtherDeptRecOld.OTHER_DEPT22 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT23 = OtherDeptRecOld.OTHER_DEPT23 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT24 = OtherDeptRecOld.OTHER_DEPT24 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT25 = OtherDeptRecOld.OTHER_DEPT25 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT26 = OtherDeptRecOld.OTHER_DEPT26 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT27 = OtherDeptRecOld.OTHER_DEPT27 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT28 = OtherDeptRecOld.OTHER_DEPT28 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT29 = OtherDeptRecOld.OTHER_DEPT29 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT30 = OtherDeptRecOld.OTHER_DEPT30 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT31 = OtherDeptRecOld.OTHER_DEPT31 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT32 = OtherDeptRecOld.OTHER_DEPT32 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT33 = OtherDeptRecOld.OTHER_DEPT33 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT34 = OtherDeptRecOld.OTHER_DEPT34 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT35 = OtherDeptRecOld.OTHER_DEPT35 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT36 = OtherDeptRecOld.OTHER_DEPT36 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT37 = OtherDeptRecOld.OTHER_DEPT37 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT38 = OtherDeptRecOld.OTHER_DEPT38 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT39 = OtherDeptRecOld.OTHER_DEPT39 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT40 = OtherDeptRecOld.OTHER_DEPT40 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT41 = OtherDeptRecOld.OTHER_DEPT41 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT42 = OtherDeptRecOld.OTHER_DEPT42 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT43 = OtherDeptRecOld.OTHER_DEPT43 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT44 = OtherDeptRecOld.OTHER_DEPT44 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT45 = OtherDeptRecOld.OTHER_DEPT45 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT46 = OtherDeptRecOld.OTHER_DEPT46 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT47 = OtherDeptRecOld.OTHER_DEPT47 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT48 = OtherDeptRecOld.OTHER_DEPT48 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT49 = OtherDeptRecOld.OTHER_DEPT49 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT50 = OtherDeptRecOld.OTHER_DEPT50 = cUpdate Then GoTo Label1
            If OtherDeptRec.OTHER_DEPT51 = OtherDeptRecOld.OTHER_DEPT51 = cUpdate Then GoTo Label1
            ' Last of the 52 fields, matching the last checkbox read by getInputData; a new field
            ' added there needs its own test here too.
            If OtherDeptRec.OTHER_DEPT52 = OtherDeptRecOld.OTHER_DEPT52 = cUpdate Then GoTo Label1

            ' Reached only when an old record exists and all 52 fields compare equal, meaning no
            ' input has changed.
            Return False

Label1:
            ' Shared exit for a new record and for the first differing field.
            Return True

        Catch Exp As Exception
            ' Rethrow keeps the original stack trace and leaves reporting to the caller, unlike
            ' the event handlers above, which call ErrorProc themselves.
            Throw
        End Try

    End Function

    '-----------------------------------------------------------------------------------
    ' 共通関数名称:getInputData
    ' 機能概要    :入力値を内部構造体に保持
    ' 機能説明    :画面からデータを取り出し、内部構造配列に詰める。必要最小限の
    '              入力チェックはこの段階で行う。したがって、データとして求めら
    '              れない場合にはこの時点でのエラー処理を行う
    ' 備考        :
    '-----------------------------------------------------------------------------------
    Private Sub getInputData()
        ' Logged at debug level on every call, before the helper is created.
        Call log(XCM.clsSysMst.logLevel.DebugLevel, "getInputData", "入力値を内部構造体に保持")


        ' Declared outside the Try so the Finally can clear it whether the copy succeeds or
        ' throws.
        Dim MENCOMMON As clsMENCOMMON = Nothing  'MEN共通クラスの変数

        Try
            ' A fresh helper is created on each call and released again in Finally.
            MENCOMMON = New clsMENCOMMON
            '-----部署-----
            OtherDeptRec.OTHER_DEPT01 = MENCOMMON.setCheckBoxValue(chk005MEN030F030.Checked)
            ' Checkbox numbers run four ahead of field numbers: chk005 feeds OTHER_DEPT01, chk006
            ' feeds OTHER_DEPT02, up to chk056 feeding OTHER_DEPT52, the same set the Enter
            ' handler lists, so adding or removing a checkbox means changing this list, that
            ' Handles list and the tests in chkUpdate together.
            OtherDeptRec.OTHER_DEPT02 = MENCOMMON.setCheckBoxValue(chk006MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT03 = MENCOMMON.setCheckBoxValue(chk007MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT04 = MENCOMMON.setCheckBoxValue(chk008MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT05 = MENCOMMON.setCheckBoxValue(chk009MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT06 = MENCOMMON.setCheckBoxValue(chk010MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT07 = MENCOMMON.setCheckBoxValue(chk011MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT08 = MENCOMMON.setCheckBoxValue(chk012MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT09 = MENCOMMON.setCheckBoxValue(chk013MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT10 = MENCOMMON.setCheckBoxValue(chk014MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT11 = MENCOMMON.setCheckBoxValue(chk015MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT12 = MENCOMMON.setCheckBoxValue(chk016MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT13 = MENCOMMON.setCheckBoxValue(chk017MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT14 = MENCOMMON.setCheckBoxValue(chk018MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT15 = MENCOMMON.setCheckBoxValue(chk019MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT16 = MENCOMMON.setCheckBoxValue(chk020MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT17 = MENCOMMON.setCheckBoxValue(chk021MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT18 = MENCOMMON.setCheckBoxValue(chk022MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT19 = MENCOMMON.setCheckBoxValue(chk023MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT20 = MENCOMMON.setCheckBoxValue(chk024MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT21 = MENCOMMON.setCheckBoxValue(chk025MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT22 = MENCOMMON.setCheckBoxValue(chk026MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT23 = MENCOMMON.setCheckBoxValue(chk027MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT24 = MENCOMMON.setCheckBoxValue(chk028MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT25 = MENCOMMON.setCheckBoxValue(chk029MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT26 = MENCOMMON.setCheckBoxValue(chk030MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT27 = MENCOMMON.setCheckBoxValue(chk031MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT28 = MENCOMMON.setCheckBoxValue(chk032MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT29 = MENCOMMON.setCheckBoxValue(chk033MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT30 = MENCOMMON.setCheckBoxValue(chk034MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT31 = MENCOMMON.setCheckBoxValue(chk035MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT32 = MENCOMMON.setCheckBoxValue(chk036MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT33 = MENCOMMON.setCheckBoxValue(chk037MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT34 = MENCOMMON.setCheckBoxValue(chk038MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT35 = MENCOMMON.setCheckBoxValue(chk039MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT36 = MENCOMMON.setCheckBoxValue(chk040MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT37 = MENCOMMON.setCheckBoxValue(chk041MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT38 = MENCOMMON.setCheckBoxValue(chk042MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT39 = MENCOMMON.setCheckBoxValue(chk043MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT40 = MENCOMMON.setCheckBoxValue(chk044MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT41 = MENCOMMON.setCheckBoxValue(chk045MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT42 = MENCOMMON.setCheckBoxValue(chk046MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT43 = MENCOMMON.setCheckBoxValue(chk047MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT44 = MENCOMMON.setCheckBoxValue(chk048MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT45 = MENCOMMON.setCheckBoxValue(chk049MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT46 = MENCOMMON.setCheckBoxValue(chk050MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT47 = MENCOMMON.setCheckBoxValue(chk051MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT48 = MENCOMMON.setCheckBoxValue(chk052MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT49 = MENCOMMON.setCheckBoxValue(chk053MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT50 = MENCOMMON.setCheckBoxValue(chk054MEN030F030.Checked)
            OtherDeptRec.OTHER_DEPT51 = MENCOMMON.setCheckBoxValue(chk055MEN030F030.Checked)
            ' Each value is whatever setCheckBoxValue returns for the Checked state, and chkUpdate
            ' compares these same values against OtherDeptRecOld.
            OtherDeptRec.OTHER_DEPT52 = MENCOMMON.setCheckBoxValue(chk056MEN030F030.Checked)

        Catch Exp As Exception
            ' A failure in setCheckBoxValue leaves OtherDeptRec partly updated: fields before the
            ' failing checkbox hold new values, later ones keep what they had, and the caller
            ' decides how to report it.
            Throw
        Finally
            ' Clearing the variable only drops this reference; clsMENCOMMON is not disposed here.
            MENCOMMON = Nothing
        End Try
    End Sub
#End Region


End Class
