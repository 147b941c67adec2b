' テスト共通: MEN をプログラムの入口 (Sub Main) から起動し、その UI スレッドで画面を操作する (キーは UI スレッドからも押せる)。
Imports System.Threading
Imports System.Windows.Forms

Public NotInheritable Class Screens

    ''' <summary>MEN をプログラムの入口 (Sub Main) から起動する。プログラムが終わるとスレッドが終わる</summary>
    Public Shared Function Start(ParamArray args() As String) As Thread
        Return StartOf(GetType(MEN.MEN000F010).Assembly, args)
    End Function

    ''' <summary>プログラム (MEN・MSR の実行ファイル) をその入口 (Sub Main) から起動する</summary>
    Public Shared Function StartOf(ByVal program As Reflection.Assembly, ByVal args() As String) As Thread
        ' Main takes a String array, so args is wrapped in an Object array for Invoke. STA is
        ' needed for Windows Forms. A background thread does not keep the test process alive if
        ' the program never ends.
        Dim th As New Thread(Sub() program.EntryPoint.Invoke(Nothing, New Object() {args}))
        th.SetApartmentState(ApartmentState.STA)
        th.IsBackground = True
        th.Start()
        Return th
    End Function

    ''' <summary>MEN を他システムからその患者で起動し、科歴一覧が出るのを待つ</summary>
    Public Shared Function OpenPatient(ByVal patient As String, ByRef th As Thread) As MEN.MEN010F010
        th = Start("MEN010F010", patient)
        ' The form counts as ready only when it is enabled and its list has at least one row, that
        ' is, after the patient's data has loaded.
        Return WaitForm(Of MEN.MEN010F010)(Function(f) f.Enabled AndAlso DirectCast(f.Controls.Find("mlr025MEN010F010", True)(0), XCM.BT_MultiRow).RowCount > 0)
    End Function

    ''' <summary>MEN をその患者で起動し、選ばれている科歴を F4 で開く</summary>
    Public Shared Function OpenCh(ByVal patient As String, ByRef th As Thread, ByRef men As MEN.MEN010F010) As MEN.MEN030F010
        men = OpenPatient(patient, th)
        Press(men, Keys.F4)
        Return WaitForm(Of MEN.MEN030F010)()
    End Function

    ''' <summary>患者の科歴を開き、Shift+key で科歴から開く画面 T (病名・手術など) を開く</summary>
    Public Shared Function OpenFromCh(Of T As Form)(ByVal patient As String, ByVal key As Keys, ByRef th As Thread, ByRef men As MEN.MEN010F010) As T
        ' Keys.Shift Or key puts the modifier bits into the key value that Press sends, so the
        ' screen sees Shift+key.
        Press(OpenCh(patient, th, men), Keys.Shift Or key)
        Return WaitForm(Of T)(Function(f) f.Enabled)
    End Function

    ''' <summary>F12 で画面を閉じ、科歴へ戻るのを待つ</summary>
    Public Shared Sub BackToCh(Of T As Form)(ByVal frm As T)
        Press(frm, Keys.F12)
        ' Waiting for the MEN030F010 form alone is not enough: it must be enabled and no form of
        ' type T may still be open.
        WaitForm(Of MEN.MEN030F010)(Function(f) f.Enabled AndAlso Not Application.OpenForms.OfType(Of T)().Any())
    End Sub

    ''' <summary>画面のコントロールに値を入れる (利用者が入力して次へ移るのと同じく、検証のイベントを通す)</summary>
    Public Shared Sub Enter(ByVal f As Form, ByVal name As String, ByVal value As String)
        OnUi(f, Function()
                    Dim c = f.Controls.Find(name, True)(0)
                    '型で入力欄を切り替える入力は、表示している入力欄に入れる
                    If TypeOf c Is XCM.BT_MultiInput Then c = c.Controls.Cast(Of Control)().First(Function(x) x.Visible)
                    ' Focus comes before setting Text and calling ValidateChildren, so the
                    ' control's Validating and Validated handlers run as they would when a user
                    ' leaves the field.
                    c.Focus()
                    c.Text = value
                    f.ValidateChildren()
                    Return True
                End Function)
    End Sub

    ''' <summary>表示された画面 (型と条件) を待つ</summary>
    Public Shared Function WaitForm(Of T As Form)(Optional ByVal cond As Func(Of T, Boolean) = Nothing) As T
        Dim sw = Diagnostics.Stopwatch.StartNew()
        Do
            Dim forms As Form() = {}
            Try
                ' OpenForms is read from the test thread while the program's UI thread may open or
                ' close forms. A change during enumeration throws InvalidOperationException, which
                ' is swallowed; the pass then sees no forms and retries after 50 ms.
                forms = Application.OpenForms.Cast(Of Form)().ToArray()
            Catch ex As InvalidOperationException
            End Try
            For Each f In forms.OfType(Of T)()
                ' ok runs on the form's own UI thread, so Visible and cond read the controls from
                ' the thread that owns them.
                Dim ok As Func(Of Boolean) = Function() f.Visible AndAlso (cond Is Nothing OrElse cond(f))
                '二度目は UI スレッドが今の処理 (子画面を閉じた後の rcvData や ShowDialog の後の処理) を終えてから答える
                If f.IsHandleCreated AndAlso Not f.IsDisposed AndAlso TryOnUi(f, ok) AndAlso TryOnUi(f, ok) Then Return f
            Next
            ' The 30 s limit covers all passes together, with a 50 ms sleep between passes.
            If sw.ElapsedMilliseconds > 30000 Then Throw New TimeoutException(GetType(T).Name & " が表示されない")
            Thread.Sleep(50)
        Loop
    End Function

    ''' <summary>画面の UI スレッドで実行し、2 秒で答えなければ False (前のテストが終えられなかったプログラムの画面は答えない)</summary>
    Private Shared Function TryOnUi(ByVal f As Form, ByVal fn As Func(Of Boolean)) As Boolean
        ' BeginInvoke is used instead of Invoke so a UI thread that never answers cannot block the
        ' caller. After 2000 ms the result is False without waiting any further.
        Dim ar = f.BeginInvoke(fn)
        Return ar.AsyncWaitHandle.WaitOne(2000) AndAlso CBool(f.EndInvoke(ar))
    End Function

    ''' <summary>画面の UI スレッドで実行する</summary>
    Public Shared Function OnUi(Of R)(ByVal f As Form, ByVal fn As Func(Of R)) As R
        ' Invoke blocks until fn has finished on the UI thread, and an exception inside fn is
        ' thrown to the caller.
        Return CType(f.Invoke(fn), R)
    End Function

    ''' <summary>画面のコントロールの表示文字</summary>
    Public Shared Function TextOf(ByVal f As Form, ByVal name As String) As String
        Return OnUi(f, Function()
                           Dim c = f.Controls.Find(name, True)(0)
                           ' A BT_Button shows its label through ButtonText, so Text would not
                           ' give the displayed words.
                           Return If(TypeOf c Is XCM.BT_Button, DirectCast(c, XCM.BT_Button).ButtonText, c.Text)
                       End Function)
    End Function

    ''' <summary>キーを押す (フォーカスのあるコントロールからフォームまでキー処理を通す)</summary>
    Public Shared Sub Press(ByVal f As Form, ByVal key As Keys)
        f.Invoke(Sub()
                     ' When no control has focus, the form itself receives the key.
                     Dim ctl As Control = If(f.ActiveControl, CType(f, Control))
                     ' &H100 is the WM_KEYDOWN message with the key as its wParam.
                     ' PreProcessMessage runs the key handling from the control up to the form at
                     ' once, instead of posting the key to the queue, so Press returns only after
                     ' the key is handled.
                     Dim msg As Message = Message.Create(ctl.Handle, &H100, New IntPtr(CInt(key)), IntPtr.Zero)
                     ctl.PreProcessMessage(msg)
                 End Sub)
    End Sub

    ''' <summary>ボタンをクリックする。出たメッセージボックスには answer で答え、そのメッセージ (タイトル|本文) を返す (出なければ Nothing)</summary>
    Public Shared Function Click(ByVal f As Form, ByVal button As String, Optional ByVal answer As DialogResult = DialogResult.OK) As String
        Return OnUi(f, Function()
                           ' Answer is created on the UI thread so its timer ticks there.
                           ' PerformClick runs the handler at once, and any message box it opens
                           ' pumps that timer during its modal loop.
                           Dim shown = Dialogs.Answer(answer)
                           DirectCast(f.Controls.Find(button, True)(0), Button).PerformClick()
                           Return shown()
                       End Function)
    End Function

    ''' <summary>キーを押し、出るメッセージボックスに順に答える。出たメッセージ (タイトル|本文、改行区切り) を返す (出なければ Nothing)</summary>
    Public Shared Function PressAnswer(ByVal f As Form, ByVal key As Keys, ParamArray answers() As DialogResult) As String
        Return OnUi(f, Function()
                           Dim shown = Dialogs.Answer(answers)
                           Press(f, key)
                           Return shown()
                       End Function)
    End Function

    ''' <summary>PressAnswer と同じく答え、続けて出たエラーのメッセージは OK で閉じる</summary>
    Public Shared Function PressAnswerThenOk(ByVal f As Form, ByVal key As Keys, ParamArray answers() As DialogResult) As String
        ' One extra OK is appended for a following error box: answers (Yes) become (Yes, OK).
        Return PressAnswer(f, key, answers.Concat({DialogResult.OK}).ToArray())
    End Function

    ''' <summary>条件が成り立つまで待つ (30 秒で what の TimeoutException)</summary>
    Public Shared Sub WaitUntil(ByVal cond As Func(Of Boolean), ByVal what As String)
        Dim sw = Diagnostics.Stopwatch.StartNew()
        ' cond runs on the calling thread every 100 ms, so it must not touch controls unless it
        ' goes through OnUi.
        While Not cond()
            If sw.ElapsedMilliseconds > 30000 Then Throw New TimeoutException(what)
            Thread.Sleep(100)
        End While
    End Sub

    ''' <summary>一覧 (BT_MultiRow) の行数と、行のコントロールの文字</summary>
    Public Shared Function ListRows(ByVal f As Form, ByVal list As String) As Integer
        Return OnUi(f, Function() DirectCast(f.Controls.Find(list, True)(0), XCM.BT_MultiRow).RowCount)
    End Function
    Public Shared Function ListText(ByVal f As Form, ByVal list As String, ByVal row As Integer, ByVal ctl As String) As String
        Return OnUi(f, Function() DirectCast(f.Controls.Find(list, True)(0), XCM.BT_MultiRow).Rows(row).Control(ctl).Text)
    End Function

    ''' <summary>
    ''' プログラムを終える (メニューの代わりに Application.Exit)。テストの後始末なので失敗は報告しない。
    ''' 失敗したテストが残した確認には「いいえ」で答え、それでも終わらなければスレッドを止める (次のテストへ持ち越さない)
    ''' </summary>
    Public Shared Sub EndProgram(ByVal men As Form, ByVal th As Thread)
        ' There is nothing to end if the program was never started or its thread has already
        ' finished.
        If th Is Nothing OrElse Not th.IsAlive Then Exit Sub
        Try
            ' Three No answers cover up to three confirmations that closing forms may ask. TryOnUi
            ' keeps a UI thread that does not answer from blocking cleanup.
            TryOnUi(men, Function()
                             Dialogs.Answer(DialogResult.No, DialogResult.No, DialogResult.No)
                             Application.Exit()
                             Return True
                         End Function)
        Catch ex As Exception
        End Try
        ' Waits up to 15 s for the program thread to end after Application.Exit.
        If th.Join(15000) Then Exit Sub
        '閉じるのを断った画面 (入力エラーの残る画面など) は破棄して、プログラムの UI スレッドを終える
        Try
            ' The first form with a live handle serves only as a way onto the UI thread. When no
            ' such form exists, First throws and the exception is swallowed.
            Dim f0 = Application.OpenForms.Cast(Of Form)().First(Function(f) f.IsHandleCreated AndAlso Not f.IsDisposed)
            TryOnUi(f0, Function()
                            ' ToArray copies the list first, because disposing a form removes it
                            ' from OpenForms while the loop runs.
                            For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
                                f.Dispose()
                            Next
                            Application.ExitThread()
                            Return True
                        End Function)
        Catch ex As Exception
        End Try
        ' If the thread is still alive after another 15 s, it is aborted and given 5 s more to
        ' end.
        If Not th.Join(15000) Then
            th.Abort()
            th.Join(5000)
        End If
    End Sub

    ''' <summary>患者番号入力 (XSP170F010) に番号を入れて実行し、出たメッセージ (タイトル|本文) を返す</summary>
    ''' <param name="bothLists">一覧表示「科歴一覧」(入退院一覧と、選んだ入退院の科歴一覧)</param>
    Public Shared Function EnterPatientNo(ByVal xsp As XSP.XSP170F010, ByVal no As String, Optional ByVal bothLists As Boolean = False) As String
        Return OnUi(xsp, Function()
                             Dim shown = Dialogs.Answer(DialogResult.OK)
                             ' The radio button is set before the number is entered and the button
                             ' is clicked, so the search runs with the "both lists" display.
                             If bothLists Then DirectCast(xsp.Controls.Find("rdo011XSP170F010", True)(0), RadioButton).Checked = True
                             xsp.Controls.Find("txt004XSP170F010", True)(0).Text = no
                             DirectCast(xsp.Controls.Find("btn012XSP170F010", True)(0), Button).PerformClick()
                             Return shown()
                         End Function)
    End Function

End Class
