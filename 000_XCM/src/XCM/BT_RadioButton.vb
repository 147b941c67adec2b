Namespace XCM

    ''' <summary>
    ''' （説明）ラジオボタン (連動コントロール、入力可否)
    ''' </summary>
    ''' <remarks>LinkControls に名前を挙げたコントロールは、選択されている間だけ使用可になる。</remarks>
    Public Class BT_RadioButton
        Inherits RadioButton

#Region "プロパティ"
        ''' <summary>選択状態に連動して使用可否が変わるコントロール名</summary>
        Public Property LinkControls As String() = New String() {}

        ''' <summary>背景色を連動させるコントロール名 (デザイナ用)</summary>
        Public Property BackColorLinkControls As String() = New String() {}

        ''' <summary>連動コントロールの背景色 (デザイナ用)</summary>
        Public Property LinkContorolBackColor As Color = SystemColors.Control

        ''' <summary>入力可否 (False でクリックしても選択が変わらない)</summary>
        Public Property CanInput As Boolean
            Get
                ' With AutoCheck False, a click does not change Checked, but code can still set
                ' it.
                Return AutoCheck
            End Get
            Set(ByVal value As Boolean)
                AutoCheck = value
                TabStop = value
            End Set
        End Property
#End Region

#Region "連動"
        Protected Overrides Sub OnCheckedChanged(ByVal e As EventArgs)
            ' When another radio button in the group is selected, this one also raises
            ' CheckedChanged with Checked False, so its linked controls are disabled again.
            BT_CheckBox.setLinkControlsEnabled(Me, LinkControls, Checked)
            MyBase.OnCheckedChanged(e)
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            ' This applies the initial Checked state once the handle exists, so the linked
            ' controls match even if CheckedChanged never fires.
            BT_CheckBox.setLinkControlsEnabled(Me, LinkControls, Checked)
        End Sub
#End Region

    End Class

End Namespace
