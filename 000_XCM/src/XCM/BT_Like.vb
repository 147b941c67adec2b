Namespace XCM

    ''' <summary>
    ''' （説明）あいまい検索の文字入力 (入力可否)
    ''' </summary>
    Public Class BT_Like
        Inherits TextBox

        ''' <summary>入力可否 (False で読取専用)</summary>
        Public Property CanInput As Boolean
            Get
                Return Not Me.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                ' ReadOnly blocks edits but keeps the text selectable and copyable. TabStop
                ' follows so Tab skips the box.
                Me.ReadOnly = Not value
                TabStop = value
            End Set
        End Property

    End Class

End Namespace
