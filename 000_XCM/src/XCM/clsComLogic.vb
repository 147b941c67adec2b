Namespace XCM

    ''' <summary>
    ''' （説明）業務処理の共通定義
    ''' </summary>
    Public Class clsComLogic

        ''' <summary>ログ出力レベル (clsSysMst.logLevel と同じ値)</summary>
        Public Enum EnmLogLevel
            DEBUG = clsSysMst.logLevel.DEBUG
        End Enum

    End Class

End Namespace
