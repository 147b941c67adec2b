' Microsoft.VisualBasic.PowerPacks の代わり (スタブ): 線。(X1,Y1)-(X2,Y2) を親コンテナに描く。
Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' 線
    ''' </summary>
    Public Class LineShape
        Inherits Shape

        Public Property X1 As Integer
        Public Property Y1 As Integer
        Public Property X2 As Integer
        Public Property Y2 As Integer

        Friend Overrides Sub DrawShape(ByVal g As Graphics, ByVal p As Pen)
            ' Drawn only when the container repaints, so changing X1 to Y2 later is not shown
            ' until it is invalidated, unlike PowerPacks.
            g.DrawLine(p, X1, Y1, X2, Y2)
        End Sub

    End Class

End Namespace
