Imports System.Drawing
Imports System.Drawing.Drawing2D

Namespace XCM

    ''' <summary>
    ''' （説明）ボタンのビットマップ
    ''' </summary>
    ''' <remarks>画像ファイルは持たず、種類ごとの記号を描いた 16×16 のビットマップを作る。</remarks>
    Public Class clsBmp

#Region "列挙型"
        ''' <summary>ビットマップの種類 (同じ絵の別名は同じ値)</summary>
        Public Enum Enum_BmpType
            ''' <summary>なし (ボタンの画像を変えない)</summary>
            Non = 0
            ''' <summary>印刷プレビュー</summary>
            eButtonIco003 = 1
            ''' <summary>印刷</summary>
            eButtonIco002 = 2
            ''' <summary>複写</summary>
            eCopy = 3
            ''' <summary>貼付</summary>
            PASTE = 4
            ''' <summary>削除</summary>
            Delete = 5
            ''' <summary>
            ''' Del and eDeleteButtonBmp have the same value (5) as Delete, so a Select Case cannot
            ''' tell them apart, and getBmp draws the red cross for all three.
            ''' </summary>
            Del = 5
            eDeleteButtonBmp = 5
            ''' <summary>クリア</summary>
            Clear = 6
            ''' <summary>検索</summary>
            Search = 7
            ''' <summary>
            ''' eKensaku has the same value (7) as Search and gets the magnifying-glass drawing.
            ''' </summary>
            eKensaku = 7
            ''' <summary>設定</summary>
            SETTING = 8
            ''' <summary>履歴</summary>
            eHistory = 9
            ''' <summary>挿入</summary>
            eIns = 10
            ''' <summary>
            ''' bmp挿入 has the same value (10) as eIns and gets the plus sign.
            ''' </summary>
            bmp挿入 = 10
            ''' <summary>戻る</summary>
            bmp戻る = 11
            ''' <summary>袋 (一覧から選ぶ)</summary>
            eFukuro = 12
            ''' <summary>業務</summary>
            eJobButtonBmp = 13
        End Enum
#End Region

#Region "メソッド"

        ''' <summary>
        ''' ビットマップを取得する
        ''' </summary>
        ''' <param name="pType">種類</param>
        ''' <returns>16×16 のビットマップ (Non は Nothing)</returns>
        Public Function getBmp(ByVal pType As Enum_BmpType) As Image
            ' Non returns Nothing instead of a blank image, so callers must check for Nothing
            ' before they assign the result.
            If pType = Enum_BmpType.Non Then Return Nothing
            ' Each call makes a new bitmap and does not dispose it, so the caller owns it.
            Dim bmp As New Bitmap(16, 16)
            Using g As Graphics = Graphics.FromImage(bmp)
                ' Anti-aliasing smooths the circles and diagonals, which would look jagged at
                ' 16×16.
                g.SmoothingMode = SmoothingMode.AntiAlias
                ' A transparent background lets only the strokes show over the button's own
                ' colour.
                g.Clear(Color.Transparent)
                ' One 1.5-pixel navy pen and one navy brush serve every case except the red cross,
                ' and both are disposed when the Select ends.
                Using pen As New Pen(Color.Navy, 1.5F), br As New SolidBrush(Color.Navy)
                    Select Case pType
                        Case Enum_BmpType.eButtonIco003
                            ' 紙と虫めがね
                            g.DrawRectangle(pen, 1, 1, 9, 12)
                            ' The lens (x 7..12) overlaps the lower right of the page, and the
                            ' handle runs from (11,11) to the corner (15,15).
                            g.DrawEllipse(pen, 7, 7, 5, 5)
                            g.DrawLine(pen, 11, 11, 15, 15)
                        Case Enum_BmpType.eButtonIco002
                            ' プリンタ
                            g.DrawRectangle(pen, 4, 1, 8, 5)
                            g.DrawRectangle(pen, 1, 6, 14, 6)
                            ' The filled paper strip (y 11..15) covers the bottom edge of the body
                            ' at y = 12, so it looks like paper coming out.
                            g.FillRectangle(br, 4, 11, 8, 4)
                        Case Enum_BmpType.eCopy
                            ' The second outline is the first shifted by (5,4), which gives two
                            ' overlapping sheets.
                            g.DrawRectangle(pen, 1, 1, 8, 10)
                            g.DrawRectangle(pen, 6, 5, 8, 10)
                        Case Enum_BmpType.PASTE
                            g.DrawRectangle(pen, 2, 2, 10, 12)
                            ' The filled clip (y 0..3) sits over the board's top edge at y = 2.
                            g.FillRectangle(br, 5, 0, 4, 3)
                            g.DrawRectangle(pen, 7, 7, 7, 8)
                        Case Enum_BmpType.Delete, Enum_BmpType.Clear
                            ' The red cross uses its own 2-pixel pen in a separate Using, so the
                            ' shared navy pen is untouched.
                            Using pr As New Pen(Color.Red, 2.0F)
                                g.DrawLine(pr, 3, 3, 13, 13)
                                g.DrawLine(pr, 13, 3, 3, 13)
                            End Using
                        Case Enum_BmpType.Search
                            g.DrawEllipse(pen, 2, 2, 8, 8)
                            g.DrawLine(pen, 9, 9, 14, 14)
                        Case Enum_BmpType.SETTING
                            g.DrawEllipse(pen, 3, 3, 10, 10)
                            g.FillEllipse(br, 6, 6, 4, 4)
                        Case Enum_BmpType.eHistory
                            g.DrawEllipse(pen, 1, 1, 14, 14)
                            ' The hands start from the centre (8,8): one goes up to twelve o'clock
                            ' and the other, on the next line, goes right to three o'clock.
                            g.DrawLine(pen, 8, 8, 8, 3)
                            g.DrawLine(pen, 8, 8, 12, 8)
                        Case Enum_BmpType.eIns
                            g.DrawLine(pen, 8, 2, 8, 14)
                            g.DrawLine(pen, 2, 8, 14, 8)
                        Case Enum_BmpType.bmp戻る
                            ' The triangle's tip at x = 1 points left, and the shaft carries on to
                            ' the right edge.
                            g.FillPolygon(br, New Point() {New Point(1, 8), New Point(8, 2), New Point(8, 14)})
                            g.DrawLine(pen, 8, 8, 15, 8)
                        Case Enum_BmpType.eFukuro
                            g.FillPolygon(br, New Point() {New Point(3, 6), New Point(13, 6), New Point(8, 12)})
                        ' eJobButtonBmp (13), and any integer cast to the enum without a name,
                        ' falls here and gets a plain square outline.
                        Case Else
                            g.DrawRectangle(pen, 2, 2, 12, 12)
                    End Select
                End Using
            End Using
            ' The Graphics object is already disposed at this point, so all drawing is committed
            ' to the bitmap.
            Return bmp
        End Function

#End Region

    End Class

End Namespace
