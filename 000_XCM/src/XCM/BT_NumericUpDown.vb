Namespace XCM

    ''' <summary>
    ''' （説明）数値の上下入力 (入力可否)
    ''' </summary>
    Public Class BT_NumericUpDown
        Inherits NumericUpDown

        ''' <summary>入力可否 (False で読取専用、上下ボタンも無効)</summary>
        Public Property CanInput As Boolean
            Get
                Return Not Me.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                ' NumericUpDown.ReadOnly only locks the text. The arrow keys and the Up and Down
                ' buttons are handled separately below.
                Me.ReadOnly = Not value
                InterceptArrowKeys = value
                TabStop = value
            End Set
        End Property

        ''' <summary>
        ''' This blocks step changes while input is disabled, leaving the value unchanged.
        ''' </summary>
        Public Overrides Sub UpButton()
            If CanInput Then MyBase.UpButton()
        End Sub

        Public Overrides Sub DownButton()
            If CanInput Then MyBase.DownButton()
        End Sub

    End Class

End Namespace
