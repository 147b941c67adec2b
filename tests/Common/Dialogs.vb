' テスト共通: 製品のコードが出すモーダルのメッセージボックスに答える。
' 画面のスレッドのタイマーで開いているメッセージボックスを探し、指定の結果で閉じる (製品のコードは変えない)。
Imports System.Windows.Forms

Public NotInheritable Class Dialogs

    ''' <summary>
    ''' 次に出るメッセージボックスに答える (答えを複数渡すと、続けて出るメッセージボックスに順に答える)。画面のスレッドで呼ぶこと (そのスレッドのタイマーで探す)。
    ''' 戻り値の関数は、出たメッセージの「タイトル|本文」を返す (複数は改行区切り。まだ出ていなければ Nothing)。呼ぶとタイマーを止める。
    ''' </summary>
    Public Shared Function Answer(ByVal ParamArray results() As DialogResult) As Func(Of String)
        ' shown collects one "title|body" entry per box answered, joined by line feeds. It stays
        ' Nothing until the first box appears, so the returned function can tell "no box" apart
        ' from a box with an empty title and body.
        Dim shown As String = Nothing
        Dim answered As New List(Of Form)
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms
                                    ' A box whose DialogResult was set can still be listed on the
                                    ' next tick, so answered keeps it from being answered twice
                                    ' and from using up the next result.
                                    If f.GetType().Name.Contains("MessageBox") AndAlso Not answered.Contains(f) Then
                                        ' Mono のメッセージボックスは本文をこのフィールドに持つ
                                        Dim fi = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                        shown = If(shown Is Nothing, "", shown & vbLf) & f.Text & "|" & If(fi Is Nothing, "", CStr(fi.GetValue(f)))
                                        ' The result is picked by how many boxes were answered
                                        ' before: with (Yes, No), the first box gets Yes and the
                                        ' second gets No. Setting DialogResult ends the modal box.
                                        f.DialogResult = results(answered.Count)
                                        answered.Add(f)
                                        ' Once every result is used the timer stops, so any later
                                        ' box is left for the code to handle.
                                        If answered.Count = results.Length Then tm.Stop()
                                        Exit For
                                    End If
                                Next
                            End Sub
        tm.Start()
        ' The timer only ticks while the UI thread pumps messages, such as inside a box's modal
        ' loop. Calling the returned function stops the timer even if fewer boxes appeared than
        ' results given.
        Return Function()
                   tm.Stop()
                   Return shown
               End Function
    End Function

    ''' <summary>画面のメッセージを流す (閉じた後の rcvData など、BeginInvoke で後から動く処理)</summary>
    Public Shared Sub Pump()
        ' Twenty rounds of about 10 ms pump messages for roughly 200 ms, so work queued with
        ' BeginInvoke runs before the caller checks its results.
        For i = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

End Class
