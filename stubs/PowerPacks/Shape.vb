' Microsoft.VisualBasic.PowerPacks の代わり (スタブ): 図形の基底クラス。
' 図形は自分では描画されず、載っている ShapeContainer が OnPaint で描く。
Namespace Microsoft.VisualBasic.PowerPacks

    ''' <summary>
    ''' 図形の基底 (線・四角)
    ''' </summary>
    Public MustInherit Class Shape
        Inherits System.ComponentModel.Component

        ''' <summary>図形名</summary>
        Public Property Name As String

        ''' <summary>使用可否 (描画には影響しない)</summary>
        Public Property Enabled As Boolean = True

        ''' <summary>コンテナのクライアント座標で描く (線の色は既定の文字色、太さ 1)</summary>
        Friend MustOverride Sub DrawShape(ByVal g As Graphics, ByVal p As Pen)

    End Class

End Namespace
