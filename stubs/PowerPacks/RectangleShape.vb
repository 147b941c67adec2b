' Microsoft.VisualBasic.PowerPacks の代わり (スタブ): 四角 (枠線)。Location/Size の枠を親コンテナに描く。
Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' 四角
    ''' </summary>
    Public Class RectangleShape
        Inherits Shape

        Private _location As Point
        Private _size As Size

        Public Property Location As Point
            Get
                Return _location
            End Get
            Set(ByVal value As Point)
                _location = value : Invalidate()
            End Set
        End Property

        Public Property Size As Size
            Get
                Return _size
            End Get
            Set(ByVal value As Size)
                _size = value : Invalidate()
            End Set
        End Property

        Friend Overrides Sub DrawShape(ByVal g As Graphics, ByVal p As Pen)
            g.DrawRectangle(p, New Rectangle(_location, _size))
        End Sub

    End Class

End Namespace
