' テスト共通: 製品のコードが出すモーダルのメッセージボックスに答える。
' 画面のスレッドのタイマーで開いているメッセージボックスを探し、指定の結果で閉じる (製品のコードは変えない)。
Imports System.Windows.Forms

Public NotInheritable Class Dialogs

    ''' <summary>
    ''' 次に出るメッセージボックスに答える。画面のスレッドで呼ぶこと (そのスレッドのタイマーで探す)。
    ''' 戻り値の関数は、出たメッセージの「タイトル|本文」を返す (まだ出ていなければ Nothing)。呼ぶとタイマーを止める。
    ''' </summary>
    Public Shared Function Answer(ByVal result As DialogResult) As Func(Of String)
        Dim shown As String = Nothing
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                For Each f As Form In Application.OpenForms
                                    If f.GetType().Name.Contains("MessageBox") Then
                                        tm.Stop()
                                        ' Mono のメッセージボックスは本文をこのフィールドに持つ
                                        Dim fi = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                        shown = f.Text & "|" & If(fi Is Nothing, "", CStr(fi.GetValue(f)))
                                        f.DialogResult = result
                                        Exit For
                                    End If
                                Next
                            End Sub
        tm.Start()
        Return Function()
                   tm.Stop()
                   Return shown
               End Function
    End Function

    ''' <summary>画面のメッセージを流す (閉じた後の rcvData など、BeginInvoke で後から動く処理)</summary>
    Public Shared Sub Pump()
        For i = 1 To 20
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Next
    End Sub

End Class
