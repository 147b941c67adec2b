Imports System.Reflection.MethodBase

Namespace XCM

    ''' <summary>
    ''' （説明）全画面の基底フォーム
    ''' </summary>
    ''' <remarks>
    ''' 親画面と子画面の受け渡し (nextForm / backForm / rcvData)、ファンクションキー、
    ''' メッセージ (confMsg / showMsg)、ログ、エラー処理、前回値、患者の起動状態、エラー一覧を受け持つ。
    ''' </remarks>
    Partial Public Class frmBase

#Region "列挙型"

        ''' <summary>
        ''' 子画面の戻り値
        ''' </summary>
        ''' <remarks>
        ''' 画面ごとに別の名前で返し、呼出元は別の名前で比べるため、同じ意味の名前は同じ値とする。
        ''' 正常終了・更新あり・変更あり・再表示の依頼は、すべて eOK と同じ値。
        ''' </remarks>
        Public Enum Enum_FormReturn
            ''' <summary>処理なし</summary>
            eNON = -1
            ''' <summary>取消 (何もせずに閉じた)</summary>
            eCancel = 0
            ''' <summary>
            ''' Aliases share one value, so eCNL = eCancel is True and a caller may compare with any
            ''' name of the group.
            ''' </summary>
            eCNL = 0
            ''' <summary>正常終了・更新あり</summary>
            eOK = 1
            ''' <summary>
            ''' Every name down to eReload is 1. A new result with a different meaning needs a new
            ''' value, or it would compare equal to eOK.
            ''' </summary>
            OK = 1
            RET_OK = 1
            RC_OK = 1
            RET_YES = 1
            eReturn = 1
            eReturnOK = 1
            eTrueData = 1
            Complete = 1
            SUCCESS_UPD = 1
            FormReturn_Update = 1
            UPDATE_DATA = 1
            NEXT_PG = 1
            Upd = 1
            Update = 1
            eUpdate = 1
            eModify = 1
            eChange = 1
            eReload = 1
            ''' <summary>閉じられた (戻り値の設定なし)</summary>
            eClosing = 9
        End Enum

#End Region

#Region "メンバー定数"
        ''' <summary>エラー一覧画面の画面ID</summary>
        Public Const CST_XCM020F010_ID As String = "XCM020F010"

        ''' <summary>
        ''' Only key-down messages (WM_SYSKEYDOWN covers F10 and Alt combinations) are dispatched in
        ''' ProcessCmdKey, so key repeats and releases go straight to the base class.
        ''' </summary>
        Private Const WM_KEYDOWN As Integer = &H100
        Private Const WM_SYSKEYDOWN As Integer = &H104
#End Region

#Region "メンバー変数"
        ''' <summary>サインインしている利用者ID</summary>
        Public _userID As String = Nothing
        ''' <summary>サインインしている利用者名</summary>
        Public _userName As String = Nothing

        ''' <summary>子画面がロード中に取消されたか (nextForm の戻り値)</summary>
        Private _cancelFlg As Boolean = False
        ''' <summary>表示中の子画面 (閉じるまで親画面は操作不可)</summary>
        Private _childForm As Form = Nothing

        ''' <summary>エラー一覧 (addErrList で溜め、nextErrForm で表示)</summary>
        Private _errList As New List(Of XCM020F010.datErrRec)
        ''' <summary>エラー一覧画面</summary>
        Private _frmErr As XCM020F010 = Nothing
#End Region

#Region "コンストラクタ"

        ''' <summary>
        ''' 初期化処理を行います。
        ''' </summary>
        Public Sub New()
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()
            ' InitializeComponent() 呼び出しの後で初期化を追加します。
            If Not IsInDesigner() Then
                ' Skipped in the designer, where _userID stays Nothing. clsXTI_LASTVALUE then
                ' falls back to the login ID itself.
                _userID = clsSysMst.getLoginId()
                _userName = clsSysMst.getLoginName()
            End If
        End Sub

        ''' <summary>デザイナ上で生成されているか</summary>
        Private Function IsInDesigner() As Boolean
            ' Checked from the constructor, where LicenseManager.UsageMode reports design time
            ' while the designer builds the form.
            Return System.ComponentModel.LicenseManager.UsageMode = System.ComponentModel.LicenseUsageMode.Designtime
        End Function

#End Region

#Region "ログ・エラー処理"

        ''' <summary>
        ''' ログを出力する
        ''' </summary>
        ''' <param name="level">ログ出力レベル</param>
        ''' <param name="method">メソッド名</param>
        ''' <param name="message">メッセージ</param>
        Public Sub log(ByVal level As clsSysMst.logLevel, ByVal method As String, ByVal message As String)
            ' Adds the form's Name as the source, so entries can be traced to a screen.
            clsSysMst.log(level, Me.Name, method, message)
        End Sub

        ''' <summary>
        ''' 例外を処理する (ログに出し、必要ならメッセージを表示する)
        ''' </summary>
        ''' <param name="ex">例外</param>
        ''' <param name="bDspMsg">メッセージを表示するか</param>
        Public Sub ErrorProc(ByVal ex As Exception, Optional ByVal bDspMsg As Boolean = True)
            ' Everything is guarded because ErrorProc is itself called from catch blocks
            ' (callRcvData, ProcessCmdKey). A failure while logging or showing must not throw
            ' again.
            Try
                clsSysMst.log(clsSysMst.logLevel.Fatal, Me.Name, "ErrorProc", ex.ToString)
                If bDspMsg Then
                    ' No owner is passed, so the box belongs to whichever form is active. That is
                    ' why removeClosedMsgBox scans every open form afterwards.
                    MessageBox.Show(ex.Message, Me.Text, MessageBoxButtons.OK, MessageBoxIcon.Error)
                    removeClosedMsgBox()
                End If
            Catch ex2 As Exception
                ' エラー処理中の例外は握りつぶす
                Debug.WriteLine(ex2.Message)
            End Try
        End Sub

#End Region

#Region "メッセージ"

        ''' <summary>
        ''' 確認メッセージを表示する (はい／いいえ)
        ''' </summary>
        ''' <param name="msgCd">メッセージコード (メッセージマスタ)</param>
        ''' <param name="args">埋め込み文字列 (Nothing で終わる)</param>
        Public Function confMsg(ByVal msgCd As String, ByVal ParamArray args() As String) As MsgBoxResult
            ' Defaults to the first button as the default button.
            Return confMsg(msgCd, MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button1, args)
        End Function

        ''' <summary>
        ''' 確認メッセージを表示する (ボタン指定)
        ''' </summary>
        Public Function confMsg(ByVal msgCd As String, ByVal buttons As MessageBoxButtons, ByVal ParamArray args() As String) As MsgBoxResult
            ' Like the other overloads, this one ends in dspMsg, so logging and owner cleanup are
            ' the same for every message.
            Return confMsg(msgCd, buttons, MessageBoxDefaultButton.Button1, args)
        End Function

        ''' <summary>
        ''' 確認メッセージを表示する (ボタン・既定ボタン指定)
        ''' </summary>
        ''' <param name="msgCd">メッセージコード (メッセージマスタ)</param>
        ''' <param name="buttons">ボタン</param>
        ''' <param name="defaultButton">既定のボタン</param>
        ''' <param name="args">埋め込み文字列 (Nothing で終わる)</param>
        ''' <returns>押されたボタン</returns>
        Public Function confMsg(ByVal msgCd As String, ByVal buttons As MessageBoxButtons, ByVal defaultButton As MessageBoxDefaultButton, _
                                ByVal ParamArray args() As String) As MsgBoxResult
            ' The buttons and the default come from the caller, the icon from the message record.
            Return dspMsg(msgCd, buttons, defaultButton, args)
        End Function

        ''' <summary>
        ''' 確認メッセージを表示する (MsgBoxStyle 指定)
        ''' </summary>
        Public Function confMsg(ByVal msgCd As String, ByVal buttons As MsgBoxStyle, ByVal style As MsgBoxStyle, _
                                ByVal ParamArray args() As String) As MsgBoxResult
            ' The lowest three bits of MsgBoxStyle carry the button set, with the same numbers as
            ' MessageBoxButtons. For example, YesNo = 4 becomes MessageBoxButtons.YesNo (4), and
            ' the icon bits such as Question (32) are dropped.
            Dim btn As MessageBoxButtons = CType(CInt(buttons) And &H7, MessageBoxButtons)
            Dim def As MessageBoxDefaultButton = MessageBoxDefaultButton.Button1
            ' DefaultButton2 (256) is accepted in either argument. Any other default, such as
            ' DefaultButton3, leaves Button1.
            If ((CInt(buttons) Or CInt(style)) And MsgBoxStyle.DefaultButton2) <> 0 Then def = MessageBoxDefaultButton.Button2
            Return dspMsg(msgCd, btn, def, args)
        End Function

        ''' <summary>
        ''' メッセージを表示する (ボタンはメッセージマスタの区分による)
        ''' </summary>
        ''' <param name="msgCd">メッセージコード (メッセージマスタ)</param>
        ''' <param name="args">埋め込み文字列 (Nothing で終わる)</param>
        Public Function showMsg(ByVal msgCd As String, ByVal ParamArray args() As String) As MsgBoxResult
            ' The button set comes from the message master record rather than the caller. dspMsg
            ' looks the record up again for the text, icon and caption.
            Dim rec As clsMsg.datMessage = clsMsg.getMessageRec(msgCd)
            Return dspMsg(msgCd, rec.Buttons, MessageBoxDefaultButton.Button1, args)
        End Function

        ''' <summary>
        ''' メッセージボックスを表示する
        ''' </summary>
        Private Function dspMsg(ByVal msgCd As String, ByVal buttons As MessageBoxButtons, ByVal defaultButton As MessageBoxDefaultButton, _
                                ByVal args() As String) As MsgBoxResult
            Dim rec As clsMsg.datMessage = clsMsg.getMessageRec(msgCd)
            ' The embedded strings are filled in by the record's Format. The argument arrays in
            ' this class end with Nothing.
            Dim text As String = rec.Format(args)
            ' The text is logged before the box opens and the pressed button after it closes, so
            ' the log shows what was asked and answered.
            log(clsSysMst.logLevel.Normal, "dspMsg", msgCd & " " & text)
            ' Owned by this form, so the box stays modal to this screen.
            Dim ret As DialogResult = MessageBox.Show(Me, text, rec.Caption(Me.Text), buttons, rec.Icon, defaultButton)
            ' Run after every box, so the closed box does not stay in this form's OwnedForms.
            removeClosedMsgBox()
            log(clsSysMst.logLevel.Normal, "dspMsg", msgCd & " → " & ret.ToString)
            ' DialogResult and MsgBoxResult use the same numbers for the same buttons (OK 1,
            ' Cancel 2, Yes 6, No 7 …), so an integer cast keeps the meaning. For example, Yes (6)
            ' becomes MsgBoxResult.Yes.
            Return CType(CInt(ret), MsgBoxResult)
        End Function

        ''' <summary>
        ''' 閉じたメッセージボックスを所有フォームから外す (所有フォームは画面だけにする)
        ''' </summary>
        ''' <remarks>
        ''' 閉じたメッセージボックスが所有フォームに残る実行環境 (Mono) で使う。所有者を指定しないメッセージボックス (ErrorProc) は
        ''' その時アクティブな画面 (子画面の例外でも親画面のことがある) の所有になるので、このスレッドで開いているすべての画面から外す。
        ''' </remarks>
        Private Shared Sub removeClosedMsgBox()
            ' Only forms of the current thread are touched (InvokeRequired False). ToArray takes a
            ' snapshot because forms are removed and disposed inside the loop.
            For Each owner As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) Not x.InvokeRequired).ToArray()
                ' Screens derived from frmBase are skipped, so child screens shown with Show(Me)
                ' stay owned. Only hidden forms of other types, such as closed message boxes, are
                ' removed.
                For Each f As Form In owner.OwnedForms.Where(Function(x) Not TypeOf x Is frmBase AndAlso Not x.Visible).ToArray()
                    owner.RemoveOwnedForm(f)
                    ' Disposed only after it is detached from its owner.
                    f.Dispose()
                Next
            Next
        End Sub

#End Region

#Region "画面遷移"

        ''' <summary>
        ''' 子画面を表示する (非モーダル)
        ''' </summary>
        ''' <param name="frm">子画面</param>
        ''' <returns>True:表示した False:子画面がロード中に閉じた</returns>
        ''' <remarks>子画面を閉じるまでこの画面は操作できない。子画面は閉じるとき backForm でこの画面へ戻る。</remarks>
        Public Function nextForm(ByVal frm As Form) As Boolean
            ' Logged before the check, so a Nothing child is still logged, with an empty name.
            log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "子画面表示 Start " & If(frm Is Nothing, "", frm.Name))
            ' A missing or already disposed child returns False without disabling this form.
            If frm Is Nothing OrElse frm.IsDisposed Then Return False
            ' Reset before Show, so a child can report a cancel during its Load through
            ' setCancelFlg and this method sees it after Show returns.
            _cancelFlg = False
            _childForm = frm
            ' Attached before Show, so a child that closes inside its own Load still leads back to
            ' this form through childForm_FormClosed.
            AddHandler frm.FormClosed, AddressOf childForm_FormClosed
            ' Disabled before the child appears, so this screen cannot be used until backForm
            ' re-enables it.
            Me.Enabled = False
            Try
                ' Show(Me) makes this form the owner, so the child stays in front of it.
                frm.Show(Me)
            Catch ex As ObjectDisposedException
                ' ロード中に閉じられた
                _cancelFlg = True
            End Try
            ' Either a reported cancel or a child disposed during Show ends in the same cancel
            ' path.
            If _cancelFlg OrElse frm.IsDisposed Then
                ' Restores this form only if the child is still the registered one. If its close
                ' already ran backForm, _childForm is Nothing and nothing is done twice.
                If _childForm Is frm Then backForm(False)
                Return False
            End If
            ' True only when the child is showing. Its result arrives later in rcvData.
            Return True
        End Function

        ''' <summary>
        ''' 子画面から戻る (子画面が閉じるときに呼ぶ)
        ''' </summary>
        ''' <param name="bHide">True:この画面を操作不可のままにする</param>
        Public Sub backForm(ByVal bHide As Boolean)
            log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "子画面から戻り Start")
            ' Cleared first, so a FormClosed event that comes later finds no matching child and
            ' does not call backForm again.
            _childForm = Nothing
            ' With bHide True the form stays disabled until a later backForm(False).
            If Not bHide AndAlso Not Me.IsDisposed Then
                Me.Enabled = True
                ' A hidden form is shown again before it is activated.
                If Not Me.Visible Then Me.Show()
                Me.Activate()
            End If
        End Sub

        ''' <summary>
        ''' 子画面から戻り、戻り値を受け取る (rcvData を呼ぶ)
        ''' </summary>
        ''' <param name="bHide">True:この画面を操作不可のままにする</param>
        ''' <param name="ret">子画面の戻り値</param>
        ''' <param name="de">子画面の画面ID (Key) と戻り値 (Value)</param>
        ''' <remarks>rcvData は子画面が閉じ終わってから呼ぶ (子画面の破棄や次の画面の表示ができるように)。</remarks>
        Public Sub backForm(ByVal bHide As Boolean, ByVal ret As Enum_FormReturn, ByVal de As DictionaryEntry)
            ' Re-enables this form before the result is handled.
            backForm(bHide)
            If Me.IsDisposed Then Exit Sub
            ' BeginInvoke needs a window handle. It queues callRcvData on the message loop, so
            ' rcvData runs after the child has finished closing. Without a handle the call runs at
            ' once.
            If Me.IsHandleCreated Then
                Me.BeginInvoke(New Action(Of Enum_FormReturn, DictionaryEntry)(AddressOf callRcvData), ret, de)
            Else
                callRcvData(ret, de)
            End If
        End Sub

        ''' <summary>rcvData を呼ぶ (例外はこの画面で処理する)</summary>
        Private Sub callRcvData(ByVal ret As Enum_FormReturn, ByVal de As DictionaryEntry)
            ' Checked again because the form can be disposed between queuing and running.
            If Me.IsDisposed Then Exit Sub
            Try
                rcvData(ret, de)
            Catch ex As Exception
                ' A queued call has no caller to catch exceptions, so an exception thrown by a
                ' rcvData override is logged and shown here.
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>
        ''' 子画面が閉じたとき (子画面が backForm で戻らなかったときは、ここで戻る)
        ''' </summary>
        Private Sub childForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
            ' The handler is one-shot and removes itself whatever happens next.
            RemoveHandler DirectCast(sender, Form).FormClosed, AddressOf childForm_FormClosed
            ' Only a child that closed without going through backForm still matches _childForm. It
            ' re-enables this form, but rcvData is not called for it.
            If _childForm Is sender Then backForm(False)
        End Sub

        ''' <summary>子画面がロード中に取消されたことを設定する</summary>
        Public Sub setCancelFlg(ByVal bCancel As Boolean)
            ' Read by nextForm after frm.Show returns.
            _cancelFlg = bCancel
        End Sub

        ''' <summary>この画面が閉じる処理に入ったことを知らせる (基底で控える状態はない)</summary>
        Public Sub setCloseFlg()
        End Sub

        ''' <summary>
        ''' 子画面からデータを受け取る (子画面が閉じたとき)
        ''' </summary>
        ''' <param name="ret">子画面の戻り値</param>
        ''' <param name="de">子画面の画面ID (Key) と戻り値 (Value)</param>
        Public Overridable Sub rcvData(ByVal ret As Enum_FormReturn, ByVal de As DictionaryEntry)
            ' The base only logs. Which alias name ret.ToString prints for a shared value is not
            ' fixed, and a Nothing key logs as empty.
            log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "子画面からデータ受信 " & Convert.ToString(de.Key) & " " & ret.ToString)
        End Sub

        ''' <summary>画面を再表示する</summary>
        Public Overridable Sub repaint()
        End Sub

#End Region

#Region "エラー一覧"

        ''' <summary>
        ''' 入力エラーを溜める (nextErrForm でエラー一覧に表示する)
        ''' </summary>
        ''' <param name="msgCd">メッセージコード</param>
        ''' <param name="ctlName">エラーのあるコントロール名</param>
        ''' <param name="itemName">項目名</param>
        ''' <param name="args">埋め込み文字列 (Nothing で終わる)</param>
        Public Sub addErrList(ByVal msgCd As String, ByVal ctlName As String, ByVal itemName As String, ByVal ParamArray args() As String)
            ' The message text is formatted from the master when the error is added, not when the
            ' list is shown.
            Dim rec As New XCM020F010.datErrRec
            rec.MSG_CD = msgCd
            rec.CONTROL_NM = ctlName
            rec.ITEM_NM = itemName
            rec.MSG_TEXT = clsMsg.getMessageRec(msgCd).Format(args)
            ' Nothing is deduplicated, so the same error added twice is listed twice.
            _errList.Add(rec)
            log(clsSysMst.logLevel.Detail, GetCurrentMethod.Name, msgCd & " " & itemName & " " & rec.MSG_TEXT)
        End Sub

        ''' <summary>溜めた入力エラーの件数</summary>
        Public Function getErrCount() As Integer
            ' Lets a screen test whether any error was collected before calling nextErrForm.
            Return _errList.Count
        End Function

        ''' <summary>
        ''' 溜めた入力エラーをエラー一覧 (XCM020F010) に表示する
        ''' </summary>
        ''' <param name="pValue">rcvData へ渡す値 (Key は XCM020F010)</param>
        ''' <remarks>
        ''' エラー一覧はこの画面の前に出したまま (この画面は操作可能)。表示した後で rcvData を呼ぶ。
        ''' 溜めたエラーは一覧へ渡して空にする。
        ''' </remarks>
        Public Sub nextErrForm(Optional ByVal pValue As String = Nothing)
            log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "エラー一覧表示 Start")
            ' An earlier error list still open is disposed, so only one list is shown at a time.
            If _frmErr IsNot Nothing AndAlso Not _frmErr.IsDisposed Then _frmErr.Dispose()
            ' Gets a copy of the list, so the Clear that follows does not empty the list the
            ' window shows.
            _frmErr = New XCM020F010(Me, New List(Of XCM020F010.datErrRec)(_errList))
            _errList.Clear()
            ' Shown with this form as owner but without disabling it, unlike nextForm.
            _frmErr.Show(Me)
            ' Reuses backForm to queue rcvData with key CST_XCM020F010_ID and pValue, so the
            ' screen learns through rcvData that the error list has been shown.
            backForm(False, Enum_FormReturn.eOK, New DictionaryEntry(CST_XCM020F010_ID, pValue))
        End Sub

#End Region

#Region "前回値"

        ''' <summary>
        ''' コントロールの値を前回値として保存する
        ''' </summary>
        ''' <param name="ctlNames">コントロール名</param>
        ''' <param name="formId">画面ID (省略時はこの画面の Name)</param>
        Public Sub SaveLastValue(ByVal ctlNames() As String, Optional ByVal formId As String = Nothing)
            ' Names with no matching control are skipped. If none match, the list stays empty and
            ' saveValues writes nothing.
            Dim values As New List(Of DictionaryEntry)
            If ctlNames IsNot Nothing Then
                For Each nm As String In ctlNames
                    Dim ctrl As Control = findControl(nm)
                    ' The control name doubles as the item name under which the value is stored.
                    If ctrl IsNot Nothing Then values.Add(New DictionaryEntry(nm, getControlValue(ctrl)))
                Next
            End If
            ' A Nothing array gives an empty list, so nothing is written.
            saveLastValues(formId, values)
        End Sub

        ''' <summary>
        ''' 前回値を保存する (名前と値の組)
        ''' </summary>
        ''' <param name="items">DictionaryEntry の並び (Key:項目名)</param>
        ''' <param name="formId">画面ID (省略時はこの画面の Name)</param>
        ''' <param name="bValue">True:Value が保存する値 False:Value がコントロール名 (その値を保存する)</param>
        Public Sub SaveLastValue(ByVal items As ArrayList, ByVal formId As String, ByVal bValue As Boolean)
            Dim values As New List(Of DictionaryEntry)
            If items IsNot Nothing Then
                For Each de As DictionaryEntry In items
                    If bValue Then
                        ' Key and value are stored as given. A Nothing value becomes "".
                        values.Add(New DictionaryEntry(Convert.ToString(de.Key), Convert.ToString(de.Value)))
                    Else
                        ' Here Value is the name of the control whose current value is stored
                        ' under Key.
                        Dim ctrl As Control = findControl(Convert.ToString(de.Value))
                        If ctrl IsNot Nothing Then values.Add(New DictionaryEntry(Convert.ToString(de.Key), getControlValue(ctrl)))
                    End If
                Next
            End If
            saveLastValues(formId, values)
        End Sub

        ''' <summary>
        ''' 前回値をコントロールへ戻す
        ''' </summary>
        ''' <param name="ctlNames">コントロール名</param>
        ''' <param name="formId">画面ID (省略時はこの画面の Name)</param>
        Public Sub LoadLastValue(ByVal ctlNames() As String, Optional ByVal formId As String = Nothing)
            ' Returns before any database access when there is nothing to restore.
            If ctlNames Is Nothing OrElse ctlNames.Length = 0 Then Exit Sub
            ' One query reads all saved items of this screen for the user.
            Dim ht As Hashtable = loadLastValues(formId)
            For Each nm As String In ctlNames
                ' Items with no saved value leave their control unchanged.
                If Not ht.ContainsKey(nm) Then Continue For
                Dim ctrl As Control = findControl(nm)
                ' A control named in the list but no longer on the screen is skipped.
                If ctrl IsNot Nothing Then setControlValue(ctrl, Convert.ToString(ht(nm)))
            Next
        End Sub

        ''' <summary>
        ''' 前回値を取得する (コントロールへは戻さない)
        ''' </summary>
        ''' <param name="items">DictionaryEntry の並び (Key:項目名)</param>
        ''' <param name="formId">画面ID (省略時はこの画面の Name)</param>
        ''' <returns>項目名 → 前回値 (保存のある項目だけ)</returns>
        Public Function getLoadLastValue(ByVal items As ArrayList, Optional ByVal formId As String = Nothing) As Hashtable
            ' Hashtable compares string keys case-sensitively, so item names must match the saved
            ' OBJECT_NM exactly.
            Dim ret As New Hashtable
            ' Nothing items returns an empty table without reading the database.
            If items Is Nothing Then Return ret
            Dim ht As Hashtable = loadLastValues(formId)
            For Each de As DictionaryEntry In items
                Dim key As String = Convert.ToString(de.Key)
                ' When items repeats a name, the first occurrence wins and the ContainsKey check
                ' prevents Add from throwing.
                If ht.ContainsKey(key) AndAlso Not ret.ContainsKey(key) Then ret.Add(key, ht(key))
            Next
            Return ret
        End Function

        ''' <summary>前回値を書く (この画面の利用者、画面ID の省略はこの画面の Name)</summary>
        Private Sub saveLastValues(ByVal formId As String, ByVal values As List(Of DictionaryEntry))
            ' The data class takes its user from this form's _userID.
            Using lv As New clsXTI_LASTVALUE(Me)
                lv.saveValues(getLastValueFormId(formId), values)
            End Using
        End Sub

        ''' <summary>前回値を読む (項目名 → 値)</summary>
        Private Function loadLastValues(ByVal formId As String) As Hashtable
            Dim ht As New Hashtable
            Using lv As New clsXTI_LASTVALUE(Me)
                ' getLastValueMdfr returns an empty list rather than Nothing, so the loop needs no
                ' check.
                For Each rec As datXTI_LASTVALUE In lv.getLastValueMdfr(getLastValueFormId(formId))
                    ' A NULL LASTVALUE is kept as "".
                    ht(rec.OBJECT_NM) = If(rec.LASTVALUE, String.Empty)
                Next
            End Using
            Return ht
        End Function

        ''' <summary>前回値の画面ID</summary>
        Private Function getLastValueFormId(ByVal formId As String) As String
            ' Nothing and "" both mean this form's Name, so they address the same saved values.
            If String.IsNullOrEmpty(formId) Then Return Me.Name
            Return formId
        End Function

        ''' <summary>名前でコントロールを探す (子コントロールの中まで)</summary>
        Private Function findControl(ByVal name As String) As Control
            If String.IsNullOrEmpty(name) Then Return Nothing
            ' The True argument searches every nested container. When several controls share a
            ' name, the first one found is used.
            Dim found() As Control = Me.Controls.Find(name, True)
            If found.Length = 0 Then Return Nothing
            Return found(0)
        End Function

        ''' <summary>
        ''' コントロールの値 (前回値として保存する文字列)
        ''' </summary>
        ''' <remarks>チェックは -1/0、値を持つリストは SelectedValue、それ以外は Text。</remarks>
        Private Function getControlValue(ByVal ctrl As Control) As String
            Select Case True
                Case TypeOf ctrl Is CheckBox
                    ' CInt(True) is -1 in VB, so a checked box is saved as "-1" and an unchecked
                    ' one as "0".
                    Return CStr(CInt(DirectCast(ctrl, CheckBox).Checked))
                Case TypeOf ctrl Is RadioButton
                    Return CStr(CInt(DirectCast(ctrl, RadioButton).Checked))
                ' Only lists with a ValueMember store SelectedValue. Other lists fall to Text. A
                ' Nothing SelectedValue is saved as "".
                Case TypeOf ctrl Is ListControl AndAlso Not String.IsNullOrEmpty(DirectCast(ctrl, ListControl).ValueMember)
                    Return Convert.ToString(DirectCast(ctrl, ListControl).SelectedValue)
                Case Else
                    Return ctrl.Text
            End Select
        End Function

        ''' <summary>
        ''' 前回値をコントロールへ設定する
        ''' </summary>
        Private Sub setControlValue(ByVal ctrl As Control, ByVal value As String)
            Try
                Select Case True
                    Case TypeOf ctrl Is CheckBox
                        ' Val("-1") is -1, so the box is checked. Non-numeric or empty text gives
                        ' 0, so it is unchecked.
                        DirectCast(ctrl, CheckBox).Checked = (Val(value) <> 0)
                    Case TypeOf ctrl Is RadioButton
                        DirectCast(ctrl, RadioButton).Checked = (Val(value) <> 0)
                    ' The branches mirror getControlValue, so a value is restored the same way it
                    ' was read.
                    Case TypeOf ctrl Is ListControl AndAlso Not String.IsNullOrEmpty(DirectCast(ctrl, ListControl).ValueMember)
                        setListValue(DirectCast(ctrl, ListControl), value)
                    Case Else
                        ctrl.Text = value
                End Select
            Catch ex As Exception
                ' 前回値が今の選択肢に無いなどで戻せないときは、その項目だけ戻さない
                log(clsSysMst.logLevel.Detail, GetCurrentMethod.Name, ctrl.Name & " " & ex.Message)
            End Try
        End Sub

        ''' <summary>値を持つリストの選択 (値の型に合わせる)</summary>
        Private Sub setListValue(ByVal lst As ListControl, ByVal value As String)
            ' The type of the current selection is the target type. For example, an Integer-valued
            ' list with saved "3" gets Integer 3, so it matches an item whose value is 3 and not
            ' the string "3".
            Dim cur As Object = lst.SelectedValue
            If cur IsNot Nothing AndAlso Not TypeOf cur Is String Then
                ' A value that cannot be converted throws, and setControlValue catches it.
                lst.SelectedValue = Convert.ChangeType(value, cur.GetType)
            Else
                ' With nothing selected, or a string-valued list, the saved string is assigned as
                ' is.
                lst.SelectedValue = value
            End If
        End Sub

#End Region

#Region "患者の起動状態"

        ''' <summary>
        ''' 起動状態を登録する (メニューから起動、患者未定)
        ''' </summary>
        ''' <param name="bStart">True:登録する</param>
        ''' <returns>True:登録した</returns>
        Public Function setStartStatus(ByVal bStart As Boolean) As Boolean
            ' bStart False returns True without registering anything.
            If Not bStart Then Return True
            ' CStr(Nothing) picks the String overload (patient not yet chosen) instead of this
            ' Boolean one.
            Return setStartStatus(CStr(Nothing))
        End Function

        ''' <summary>
        ''' 起動状態を登録する (患者を開く)
        ''' </summary>
        ''' <param name="pPatientNo">患者番号 (Nothing:患者未定)</param>
        ''' <returns>True:登録した False:他の端末・利用者がこの患者を開いている</returns>
        Public Function setStartStatus(ByVal pPatientNo As String) As Boolean
            log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "起動状態登録 Start " & pPatientNo)
            ' setStartStatus and updStartStatus both end in saveStartStatus and differ only in the
            ' log text.
            Return saveStartStatus(pPatientNo)
        End Function

        ''' <summary>
        ''' 起動状態の患者を変える
        ''' </summary>
        ''' <param name="pPatientNo">患者番号 (Nothing:患者を閉じる)</param>
        ''' <returns>True:変えた False:他の端末・利用者がこの患者を開いている</returns>
        Public Function updStartStatus(ByVal pPatientNo As String) As Boolean
            log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "起動状態更新 Start " & pPatientNo)
            Return saveStartStatus(pPatientNo)
        End Function

        ''' <summary>
        ''' 起動状態を消す (画面を閉じるとき)
        ''' </summary>
        Public Function delStartStatus() As Boolean
            log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "起動状態削除 Start")
            ' Keyed by the form's Name. The result is True whatever delStatus does.
            clsStartStatus.delStatus(Me.Name)
            Return True
        End Function

        ''' <summary>起動状態をこの患者にする (他で開かれている患者ならメッセージを出して False)</summary>
        Private Function saveStartStatus(ByVal pPatientNo As String) As Boolean
            ' The status is keyed by this screen's Name. Nothing back means the patient was taken.
            ' A record back is the other holder's status.
            Dim other As clsStartStatus.datStartStatus = clsStartStatus.saveStatus(Me.Name, pPatientNo)
            If other Is Nothing Then Return True
            ' The message names the other terminal and user. The argument array ends with Nothing
            ' as the other callers' do.
            showMsg("E0039", New String() {"端末 " & other.HOST_NM & " (" & other.USER_ID & ") で開いている患者", "起動", Nothing})
            Return False
        End Function

#End Region

#Region "キー処理"

        ''' <summary>
        ''' ファンクションキー・Enter・Tab を各処理へ振り分ける
        ''' </summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
            ' Other window messages skip the dispatch and go to the base class unchanged.
            If msg.Msg = WM_KEYDOWN OrElse msg.Msg = WM_SYSKEYDOWN Then
                Try
                    Dim bDone As Boolean = False
                    ' keyData includes modifiers, so Shift+F1 is a separate case from F1. Ctrl or
                    ' Alt combinations, and F2 or F11 without Shift, match no case and go to the
                    ' base class.
                    Select Case keyData
                        Case Keys.F1 : bDone = F1KeyProc()
                        Case Keys.F3 : bDone = F3KeyProc()
                        Case Keys.F4 : bDone = F4KeyProc()
                        Case Keys.F5 : bDone = F5KeyProc()
                        Case Keys.F6 : bDone = F6KeyProc()
                        Case Keys.F7 : bDone = F7KeyProc()
                        Case Keys.F8 : bDone = F8KeyProc()
                        Case Keys.F9 : bDone = F9KeyProc()
                        Case Keys.F10 : bDone = F10KeyProc()
                        Case Keys.F12 : bDone = F12KeyProc()
                        Case Keys.Shift Or Keys.F1 : bDone = ShiftF1KeyProc()
                        Case Keys.Shift Or Keys.F2 : bDone = ShiftF2KeyProc()
                        Case Keys.Shift Or Keys.F3 : bDone = ShiftF3KeyProc()
                        Case Keys.Shift Or Keys.F4 : bDone = ShiftF4KeyProc()
                        Case Keys.Shift Or Keys.F5 : bDone = ShiftF5KeyProc()
                        Case Keys.Shift Or Keys.F6 : bDone = ShiftF6KeyProc()
                        Case Keys.Shift Or Keys.F7 : bDone = ShiftF7KeyProc()
                        Case Keys.Shift Or Keys.F8 : bDone = ShiftF8KeyProc()
                        Case Keys.Shift Or Keys.F12 : bDone = ShiftF12KeyProc()
                        Case Keys.Enter : bDone = EnterProc()
                        Case Keys.Shift Or Keys.Enter : bDone = ShiftEnterProc()
                        Case Keys.Tab : bDone = TabProc(msg, keyData)
                        Case Keys.Shift Or Keys.Tab : bDone = ShiftTabProc(msg, keyData)
                    End Select
                    ' A handler returning False lets the base class process the key as usual, e.g.
                    ' standard Tab focus movement.
                    If bDone Then Return True
                Catch ex As Exception
                    ' A handler exception is reported, and the key is consumed so it is not
                    ' processed again.
                    ErrorProc(ex, True)
                    Return True
                End Try
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        ''' <summary>Ｆ１キー (職員コンボボックスでは職員検索)</summary>
        Public Overridable Function F1KeyProc() As Boolean
            ' フォーカスのあるコントロールか、それを含むコントロールが職員コンボボックスのとき
            Dim ctrl As Control = getActiveControl()
            ' Walks up from the focused control toward the form. The first BT_MultiComboBox found
            ' decides the result.
            Do While ctrl IsNot Nothing AndAlso ctrl IsNot Me
                If TypeOf ctrl Is BT_MultiComboBox Then
                    ' When that combo is not a staff combo, the walk stops and F1 is left to the
                    ' base class.
                    If DirectCast(ctrl, BT_MultiComboBox).StaffCombo Then Return StaffFormProc()
                    Exit Do
                End If
                ctrl = ctrl.Parent
            Loop
            Return False
        End Function
        ''' <summary>Ｆ３キー</summary>
        Public Overridable Function F3KeyProc() As Boolean
            ' The empty base handlers return False, so the key keeps its standard behaviour unless
            ' a screen overrides them.
            Return False
        End Function
        ''' <summary>Ｆ４キー</summary>
        Public Overridable Function F4KeyProc() As Boolean
            Return False
        End Function
        ''' <summary>Ｆ５キー</summary>
        Public Overridable Function F5KeyProc() As Boolean
            Return False
        End Function
        ''' <summary>Ｆ６キー</summary>
        Public Overridable Function F6KeyProc() As Boolean
            Return False
        End Function
        ''' <summary>Ｆ７キー</summary>
        Public Overridable Function F7KeyProc() As Boolean
            Return False
        End Function
        ''' <summary>Ｆ８キー</summary>
        Public Overridable Function F8KeyProc() As Boolean
            Return False
        End Function
        ''' <summary>Ｆ９キー</summary>
        Public Overridable Function F9KeyProc() As Boolean
            Return False
        End Function
        ''' <summary>Ｆ１０キー</summary>
        Public Overridable Function F10KeyProc() As Boolean
            Return False
        End Function
        ''' <summary>Ｆ１２キー</summary>
        Public Overridable Function F12KeyProc() As Boolean
            Return False
        End Function
        ''' <summary>シフト＋Ｆ１キー</summary>
        Public Overridable Function ShiftF1KeyProc() As Boolean
            Return False
        End Function
        ''' <summary>シフト＋Ｆ２キー</summary>
        Public Overridable Function ShiftF2KeyProc() As Boolean
            Return False
        End Function
        ''' <summary>シフト＋Ｆ３キー</summary>
        Public Overridable Function ShiftF3KeyProc() As Boolean
            Return False
        End Function
        ''' <summary>シフト＋Ｆ４キー</summary>
        Public Overridable Function ShiftF4KeyProc() As Boolean
            Return False
        End Function
        ''' <summary>シフト＋Ｆ５キー</summary>
        Public Overridable Function ShiftF5KeyProc() As Boolean
            Return False
        End Function
        ''' <summary>シフト＋Ｆ６キー</summary>
        Public Overridable Function ShiftF6KeyProc() As Boolean
            Return False
        End Function
        ''' <summary>シフト＋Ｆ７キー</summary>
        Public Overridable Function ShiftF7KeyProc() As Boolean
            Return False
        End Function
        ''' <summary>シフト＋Ｆ８キー</summary>
        Public Overridable Function ShiftF8KeyProc() As Boolean
            Return False
        End Function
        ''' <summary>シフト＋Ｆ１２キー</summary>
        Public Overridable Function ShiftF12KeyProc() As Boolean
            Return False
        End Function

        ''' <summary>職員コンボボックスでＦ１キーを押下した時の処理</summary>
        Public Overridable Function StaffFormProc() As Boolean
            ' The base returns False, so F1 in a staff combo still reaches normal processing.
            Return False
        End Function

        ''' <summary>
        ''' Enterキー (次の項目へ移動する)
        ''' </summary>
        ''' <returns>True:処理した (キーを消費する)</returns>
        Public Overridable Function EnterProc() As Boolean
            ' The innermost focused control is used, so the next field is found even inside nested
            ' containers.
            Dim ctrl As Control = getActiveControl()
            If Not chkMoveByEnter(ctrl) Then Return False
            ' Arguments: forward, tab stops only, nested controls included, wrap from the last
            ' field to the first. True means focus moved, and the Enter key is consumed.
            Return Me.SelectNextControl(ctrl, True, True, True, True)
        End Function

        ''' <summary>
        ''' シフト＋Enterキー (前の項目へ移動する)
        ''' </summary>
        Public Overridable Function ShiftEnterProc() As Boolean
            Dim ctrl As Control = getActiveControl()
            If Not chkMoveByEnter(ctrl) Then Return False
            ' Same as EnterProc but backward, so from the first field it wraps to the last.
            Return Me.SelectNextControl(ctrl, False, True, True, True)
        End Function

        ''' <summary>
        ''' Tabキー
        ''' </summary>
        ''' <param name="msg">Message</param>
        ''' <param name="KeyData">キー情報</param>
        ''' <returns>イベントのキャンセル可否(キャンセル時True)</returns>
        ''' <remarks>基底では標準のフォーカス移動に任せる。</remarks>
        Public Overridable Function TabProc(ByRef msg As System.Windows.Forms.Message, ByVal KeyData As System.Windows.Forms.Keys) As Boolean
            ' Returning False leaves Tab to standard focus movement.
            Return False
        End Function

        ''' <summary>
        ''' シフト＋Tabキー
        ''' </summary>
        Public Overridable Function ShiftTabProc(ByRef msg As System.Windows.Forms.Message, ByVal KeyData As System.Windows.Forms.Keys) As Boolean
            Return False
        End Function

        ''' <summary>
        ''' フォーカスを持っているコントロール (コンテナの内側まで辿る)
        ''' </summary>
        Protected Function getActiveControl() As Control
            Dim ctrl As Control = Me.ActiveControl
            ' Follows nested ContainerControls such as user controls down to the control that
            ' really has focus. Me.ActiveControl alone would return the outer container.
            Do While TypeOf ctrl Is ContainerControl AndAlso DirectCast(ctrl, ContainerControl).ActiveControl IsNot Nothing
                ctrl = DirectCast(ctrl, ContainerControl).ActiveControl
            Loop
            Return ctrl
        End Function

        ''' <summary>Enter で次の項目へ移動してよいか (ドロップダウン中や、Enter を入力とするコントロールでは移動しない)</summary>
        Private Function chkMoveByEnter(ByVal ctrl As Control) As Boolean
            If ctrl Is Nothing Then Return False
            ' With the list open, Enter chooses an item instead of moving on.
            If TypeOf ctrl Is ComboBox AndAlso DirectCast(ctrl, ComboBox).DroppedDown Then Return False
            ' Enter を入力として受け取るコントロール (複数行の入力、一覧など) とその内側では移動しない
            Dim c As Control = ctrl
            Do While c IsNot Nothing AndAlso c IsNot Me
                ' IsInputKey is protected, so it is called by reflection on the control and on
                ' each parent up to the form. Any of them taking Enter as input, such as a
                ' multiline box accepting Enter, stops the move.
                If CBool(_isInputKey.Invoke(c, New Object() {Keys.Enter})) Then Return False
                c = c.Parent
            Loop
            Return True
        End Function

        ''' <summary>Control.IsInputKey (コントロールがそのキーを入力として受け取るか)</summary>
        Private Shared ReadOnly _isInputKey As Reflection.MethodInfo = _
            GetType(Control).GetMethod("IsInputKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)

#End Region

#Region "一覧 (DataGridView)"

        ''' <summary>
        ''' 画面を開くとき (Load の前)、画面の一覧 (DataGridView) のセルの選択を受け取るようにする
        ''' </summary>
        Protected Overrides Sub OnLoad(ByVal e As EventArgs)
            ' Hooked before MyBase.OnLoad, so the handlers are in place before the screen's Load
            ' code fills its grids. Grids added after this point are not hooked.
            hookGridCellSelect(Me)
            MyBase.OnLoad(e)
        End Sub

        ''' <summary>コントロールの中の一覧すべてに、セルが選ばれたときの処理を付ける</summary>
        Private Sub hookGridCellSelect(ByVal parent As Control)
            For Each c As Control In parent.Controls
                ' Each DataGridView in every nested container gets the handler.
                If TypeOf c Is DataGridView Then AddHandler DirectCast(c, DataGridView).CellStateChanged, AddressOf grid_CellStateChanged
                hookGridCellSelect(c)
            Next
        End Sub

        ''' <summary>
        ''' 複数選択しない一覧で、セルを選ぶ (Cell.Selected = True) とそのセルを現在のセルにする
        ''' </summary>
        ''' <remarks>
        ''' 画面は行を探して Rows(i).Cells(1).Selected = True とし、その行を CurrentRow として読む。
        ''' .NET の DataGridView は MultiSelect = False のとき選んだセルを現在のセルにするが、Mono はしないので、ここで同じにする。
        ''' </remarks>
        Private Sub grid_CellStateChanged(ByVal sender As Object, ByVal e As DataGridViewCellStateChangedEventArgs)
            Dim dgv As DataGridView = DirectCast(sender, DataGridView)
            ' Multi-select grids, state changes other than selection, and deselection are ignored.
            If dgv.MultiSelect OrElse (e.StateChanged And DataGridViewElementStates.Selected) = 0 OrElse Not e.Cell.Selected Then Return
            ' Header cells have a negative row or column index and are skipped.
            If e.Cell.RowIndex < 0 OrElse e.Cell.ColumnIndex < 0 Then Return
            ' Only visible cells can become the current cell. Skipping the cell that is already
            ' current avoids re-entering here.
            If e.Cell.Visible AndAlso dgv.CurrentCellAddress <> New Drawing.Point(e.Cell.ColumnIndex, e.Cell.RowIndex) Then
                dgv.CurrentCell = e.Cell
                ' 現在のセルを移すと選択が外れる。選び直さないと、Mono の Cell.Selected の続きが (選んだ行の中の選ばれていないセルとして)
                ' 行の選択を外して隣のセルを選び、ここでまた現在のセルを移して、二つのセルの間で限りなく繰り返す
                e.Cell.Selected = True
            End If
            ' 行全体を選ぶ一覧は、その行を選んだ状態にする (Mono は現在のセルを移すときやセルを選ぶとき行の選択を外す)
            If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect AndAlso Not dgv.Rows(e.Cell.RowIndex).Selected Then dgv.Rows(e.Cell.RowIndex).Selected = True
        End Sub

        ''' <summary>
        ''' 画面を破棄するとき (子のコントロールの破棄の前)、画面の一覧 (DataGridView) のイベントを外す
        ''' </summary>
        ''' <remarks>
        ''' Mono の DataGridView は破棄のときに選択を外して SelectionChanged を起こす (.NET は起こさない)。
        ''' 画面は閉じるときに一覧の元の表を放すので、閉じた後に画面の行変更の処理が動かないようにする。
        ''' </remarks>
        Private Sub unhookGridEvents(ByVal parent As Control)
            ' Walks every nested container, like the hook methods above.
            For Each c As Control In parent.Controls
                ' Component.Events is protected, so it is read by reflection. Disposing that list
                ' drops every handler registered through it on the grid, not only
                ' SelectionChanged.
                If TypeOf c Is DataGridView Then DirectCast(GetType(System.ComponentModel.Component).GetProperty("Events", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(c), System.ComponentModel.EventHandlerList).Dispose()
                unhookGridEvents(c)
            Next
        End Sub

#End Region

    End Class

End Namespace
