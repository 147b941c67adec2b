Partial Public NotInheritable Class clsMEN010F060

#Region "エラー項目としてコントロール名を扱う変数定義"

    ''' <summary>
    ''' エラー項目のコントロール名を設定します。（ControlName と同じ）
    ''' </summary>
    ''' <param name="key">項目</param>
    ''' <param name="value">コントロール名</param>
    Public Sub setControlName(ByVal key As Enum_Control_ID, ByVal value As String)
        ControlName(key) = value
    End Sub

    ''' <summary>
    ''' エラー項目のコントロール名（ControlName と同じ）
    ''' </summary>
    ''' <param name="key">項目</param>
    Public Property Item(ByVal key As Enum_Control_ID) As String
        Get
            Return ControlName(key)
        End Get
        Set(ByVal value As String)
            ControlName(key) = value
        End Set
    End Property

#End Region

End Class
