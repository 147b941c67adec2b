Namespace XCM

    ''' <summary>
    ''' （説明）共通定数
    ''' </summary>
    Public Class clsConst

    End Class

End Namespace
