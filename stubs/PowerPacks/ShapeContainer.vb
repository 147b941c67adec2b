' Microsoft.VisualBasic.PowerPacks の代わり (スタブ): 図形を載せるコンテナ。
' 背景は透明で、Shapes に入った図形を登録順に描く。
Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' 図形コンテナ
    ''' </summary>
    Public Class ShapeContainer
        Inherits UserControl

        Public Sub New()
            SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or _
                     ControlStyles.AllPaintingInWmPaint Or ControlStyles.UserPaint, True)
            BackColor = Color.Transparent
        End Sub

        ''' <summary>載っている図形</summary>
        Public ReadOnly Property Shapes As New ShapeCollection

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Using p As New Pen(SystemColors.WindowText, 1)
                ' Shapes raise no Click or mouse events here, unlike PowerPacks; clicks reach the
                ' container instead.
                For Each s As Shape In Shapes
                    s.DrawShape(e.Graphics, p)
                Next
            End Using
        End Sub

    End Class

    ''' <summary>
    ''' コンテナの図形一覧
    ''' </summary>
    Public Class ShapeCollection
        Inherits System.Collections.ObjectModel.Collection(Of Shape)

        Public Sub AddRange(ByVal shapes() As Shape)
            For Each s As Shape In shapes
                Add(s)
            Next
        End Sub

    End Class

End Namespace
