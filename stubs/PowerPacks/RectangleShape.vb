' Microsoft.VisualBasic.PowerPacks の代わり (スタブ): 四角 (枠線)。Location/Size の枠を親コンテナに描く。
Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' 四角
    ''' </summary>
    Public Class RectangleShape
        Inherits Shape

        Public Property Location As Point
        Public Property Size As Size

        Friend Overrides Sub DrawShape(ByVal g As Graphics, ByVal p As Pen)
            g.DrawRectangle(p, New Rectangle(Location, Size))
        End Sub

    End Class

End Namespace
