''' <summary>
''' 病棟ヘッダ行
''' </summary>
Partial Public Class MEN030C012

    ''' <summary>
    ''' Must stay equal to the button's Name set in the designer.
    ''' </summary>
    Friend Const CST_WARD_HEADER_BUTTON As String = "btn006MEN030C012"

End Class
