Namespace XCM

    ''' <summary>
    ''' （説明）チェックボックス (連動コントロール、入力可否)
    ''' </summary>
    ''' <remarks>LinkControls に名前を挙げたコントロールは、チェックされている間だけ使用可になる。</remarks>
    Public Class BT_CheckBox
        Inherits CheckBox

#Region "プロパティ"
        ''' <summary>チェック状態に連動して使用可否が変わるコントロール名</summary>
        Public Property LinkControls As String() = New String() {}

        ''' <summary>説明 (デザイナ用)</summary>
        Public Property Comment As String = ""

        ''' <summary>入力可否 (False でクリックしてもチェックが変わらない)</summary>
        Public Property CanInput As Boolean
            Get
                ' Backed by AutoCheck. With False, a click does not toggle the box, but setting
                ' Checked in code still works and still updates the linked controls.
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
            ' The linked controls are updated before the base raises CheckedChanged, so handlers
            ' already see their new Enabled state.
            setLinkControlsEnabled(Me, LinkControls, Checked)
            MyBase.OnCheckedChanged(e)
        End Sub

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            ' Applies the initial checked state once the handle exists. If the box has no
            ' top-level form yet, the helper simply returns.
            setLinkControlsEnabled(Me, LinkControls, Checked)
        End Sub

        ''' <summary>
        ''' 連動コントロールの使用可否を設定する (同じフォーム内を名前で探す)
        ''' </summary>
        Friend Shared Sub setLinkControlsEnabled(ByVal pOwner As Control, ByVal pNames As String(), ByVal pEnabled As Boolean)
            If pNames Is Nothing OrElse pNames.Length = 0 Then Return
            Dim top As Control = pOwner.TopLevelControl
            If top Is Nothing Then Return
            For Each nm As String In pNames
                ' Find with True searches nested containers. Every control with a matching name is
                ' set, and names with no match are ignored.
                For Each ctl As Control In top.Controls.Find(nm, True)
                    ctl.Enabled = pEnabled
                Next
            Next
        End Sub
#End Region

    End Class

End Namespace
