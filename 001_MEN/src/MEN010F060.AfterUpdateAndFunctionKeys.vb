' Overrides base-form hooks: after an update it shows a completion message, the two function keys
' pass True or False to chgAllCheckBox, and closing disposes cliMEN010F060 and then runs the base
' close logic. The update and key hooks rethrow any exception to their caller, while the close
' hook passes it to ErrorProc.
Imports XCM.clsSysMst
Imports XCM.clsSysMst.msgWrap
Imports System.Threading.Thread

Partial Public Class MEN010F060
    Inherits MEN000F020

    '---------------------------------------------------------------
    'CB_00060
    '終了メッセージ（更新後処理）
    '---------------------------------------------------------------
    Public Overrides Function AfterUpdProc() As Boolean

        log(logLevel.DEBUG, "AfterUpdProc", "終了メッセージ（更新後処理） Start")

        Try

            ' Shows message I0006 with a label argument, then returns True to report success.
            showMsg("I0006", "チェック処理", Nothing)

            Return True

        Catch ex As Exception

            Throw

        End Try

    End Function

    '---------------------------------------------------------------
    'CB_01000
    '全選択処理押下処理
    '---------------------------------------------------------------
    Public Overrides Function Func1Proc() As Boolean

        log(logLevel.DEBUG, "Func1Proc", "全選択処理押下処理 Start")

        Try

            ' Same as Func2Proc except for this flag.
            chgAllCheckBox(True)

            Return True

        Catch ex As Exception

            Throw

        End Try

    End Function

    '---------------------------------------------------------------
    'CB_02000
    '全解除処理押下処理
    '---------------------------------------------------------------
    Public Overrides Function Func2Proc() As Boolean

        log(logLevel.DEBUG, "Func2Proc", "全解除処理押下処理 Start")

        Try

            chgAllCheckBox(False)

            Return True

        Catch ex As Exception

            Throw

        End Try

    End Function

    '---------------------------------------------------------------
    'CB_09999
    'クローズド処理
    '---------------------------------------------------------------
    Public Overrides Sub ClosedProc(ByVal bCancel As Boolean)

        ' A cancelled close stops here, so nothing is disposed or cleared and the base ClosedProc
        ' is not called.
        If bCancel Then
            Return
        End If

        Try

            'オブジェクトの破棄
            If Not cliMEN010F060 Is Nothing Then
                cliMEN010F060.Dispose()
            End If

            ' Runs only after disposal; if Dispose throws, this call is skipped and ErrorProc
            ' handles the exception.
            MyBase.ClosedProc(bCancel)

        Catch ex As Exception

            ErrorProc(ex, True)

        Finally

            '後処理

            BtnControls = Nothing

            ' Set to Nothing in Finally, so the references are dropped even when disposal or the
            ' base call fails.
            cliMEN010F060 = Nothing

        End Try

    End Sub

End Class
