' テスト共通: 画面の操作を一つの STA スレッドで実行する (Xvfb の DISPLAY の上)。
Imports System.Collections.Concurrent
Imports System.Threading

Public NotInheritable Class Ui

    ''' <summary>
    ''' Every caller shares this queue. A single consumer thread runs the actions one at a time, in
    ''' the order they were added.
    ''' </summary>
    Private Shared ReadOnly mQueue As New BlockingCollection(Of Action)()
    Private Shared mThread As Thread

    ''' <summary>処理を画面用の STA スレッドで実行し、終わるまで待つ。例外はそのまま返す</summary>
    Public Shared Sub Run(action As Action)
        ' The lock ensures that callers arriving together on first use start only one consumer
        ' thread.
        SyncLock mQueue
            If mThread Is Nothing Then
                mThread = New Thread(Sub()
                                         ' GetConsumingEnumerable blocks until the next action
                                         ' arrives, and nothing completes the queue, so the thread
                                         ' lives until the process ends.
                                         For Each a In mQueue.GetConsumingEnumerable()
                                             a()
                                         Next
                                     End Sub)
                mThread.SetApartmentState(ApartmentState.STA)
                mThread.IsBackground = True
                mThread.Start()
            End If
        End SyncLock
        Dim err As Exception = Nothing
        Using done As New ManualResetEventSlim()
            mQueue.Add(Sub()
                           Try
                               action()
                           Catch ex As Exception
                               ' The exception is caught so the consumer thread survives and keeps
                               ' serving later calls.
                               err = ex
                           Finally
                               done.Set()
                           End Try
                       End Sub)
            done.Wait()
        End Using
        ' ExceptionDispatchInfo rethrows on the caller's thread and keeps the original stack
        ' trace.
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

End Class
