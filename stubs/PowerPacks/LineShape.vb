' Microsoft.VisualBasic.PowerPacks の代わり (スタブ): 線。(X1,Y1)-(X2,Y2) を親コンテナに描く。
Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' 線
    ''' </summary>
    Public Class LineShape
        Inherits Shape

        Private _x1, _y1, _x2, _y2 As Integer

        Public Property X1 As Integer
            Get
                Return _x1
            End Get
            Set(ByVal value As Integer)
                _x1 = value : Invalidate()
            End Set
        End Property

        Public Property Y1 As Integer
            Get
                Return _y1
            End Get
            Set(ByVal value As Integer)
                _y1 = value : Invalidate()
            End Set
        End Property

        Public Property X2 As Integer
            Get
                Return _x2
            End Get
            Set(ByVal value As Integer)
                _x2 = value : Invalidate()
            End Set
        End Property

        Public Property Y2 As Integer
            Get
                Return _y2
            End Get
            Set(ByVal value As Integer)
                _y2 = value : Invalidate()
            End Set
        End Property

        Friend Overrides Sub DrawShape(ByVal g As Graphics, ByVal p As Pen)
            g.DrawLine(p, _x1, _y1, _x2, _y2)
        End Sub

    End Class

End Namespace
