Namespace XCM

    ''' <summary>
    ''' （説明）ボタン (表示文字、入力可否)
    ''' </summary>
    ''' <remarks>入力不可の間は見た目を変えずにクリックを受け付けない (患者番号の表示など)。</remarks>
    Public Class BT_Button
        Inherits Button

        ''' <summary>
        ''' Holds the input flag separately, because Enabled is left untouched to keep the normal
        ''' look.
        ''' </summary>
        Private _canInput As Boolean = True

        ''' <summary>ボタンの表示文字</summary>
        Public Property ButtonText As String
            Get
                Return Text
            End Get
            Set(ByVal value As String)
                Text = value
            End Set
        End Property

        ''' <summary>入力可否 (False でクリックを受け付けない)</summary>
        Public Property CanInput As Boolean
            Get
                Return _canInput
            End Get
            Set(ByVal value As Boolean)
                _canInput = value
                ' TabStop follows CanInput, so Tab skips the button while input is off.
                TabStop = value
            End Set
        End Property

        Protected Overrides Sub OnClick(ByVal e As EventArgs)
            ' Returning before MyBase.OnClick means Click handlers are not raised. PerformClick
            ' also goes through OnClick and is blocked too.
            If Not _canInput Then Return
            MyBase.OnClick(e)
        End Sub

    End Class

End Namespace
