Namespace XCM

    ''' <summary>
    ''' （説明）ログ出力レベルの定数
    ''' </summary>
    ''' <remarks>clsSysMst.logLevel の値を別の名前で持つ。</remarks>
    Public Class clsMySysLog

        ''' <summary>デバッグ</summary>
        Public Const prmLogLevel_DEBUG As clsSysMst.logLevel = clsSysMst.logLevel.DEBUG
        ''' <summary>情報</summary>
        Public Const prmLogLevel_INFO As clsSysMst.logLevel = clsSysMst.logLevel.INFO

    End Class

End Namespace
