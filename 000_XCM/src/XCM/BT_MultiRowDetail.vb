Namespace XCM

    ''' <summary>
    ''' （説明）BT_MultiRow の明細行テンプレートの基底
    ''' </summary>
    ''' <remarks>BT_MultiRow が DetailControlName の派生クラスを行ごとに作って並べる。</remarks>
    Public Class BT_MultiRowDetail
        Inherits UserControl

        ''' <summary>データ行の位置 (DataSource.Rows の添字。入力用の空行は -1)</summary>
        Public Property Index As Integer = -1

        ''' <summary>表示上の行位置</summary>
        Public Property ViewIndex As Integer = -1

        ''' <summary>作成時の大きさ</summary>
        Public Property OrgSize As Size

        ''' <summary>行内のコントロールを名前で探す (ないときは Nothing)</summary>
        Public ReadOnly Property Control(ByVal pName As String) As System.Windows.Forms.Control
            Get
                ' Controls.Find compares the Name property without regard to case and, with True,
                ' also searches controls nested inside containers within the row; an empty or null
                ' name makes Find throw.
                Dim found As System.Windows.Forms.Control() = Controls.Find(pName, True)
                If found.Length = 0 Then Return Nothing
                ' If several controls in the row share the name, only the first match is returned.
                Return found(0)
            End Get
        End Property

    End Class

End Namespace
