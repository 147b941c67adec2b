Namespace XCM

    ''' <summary>
    ''' （説明）項目の型に応じて入力欄を切り替える入力 (文字・数値・日付・コンボ)
    ''' </summary>
    ''' <remarks>ControlType の入力欄だけを表示する。値は IN_TextBox などの入力欄で読み書きする。</remarks>
    Public Class BT_MultiInput
        Inherits UserControl

#Region "列挙体"
        ''' <summary>入力欄の種類 (同じ値の別名はデザイナの版の違い)</summary>
        Public Enum Enum_ControlType
            ''' <summary>
            ''' The base values 0 to 3 must match the positions of the four inputs in _inputs,
            ''' because setInputVisible compares each position with CInt(_controlType).
            ''' </summary>
            TextType = 0
            NumberType = 1
            DateType = 2
            ComboType = 3
            ''' <summary>
            ''' Each alias shares a base value and selects the same input. For example, NumberBox
            ''' and btmiNumber both equal 1 and show IN_Number.
            ''' </summary>
            TextBox = TextType
            BT_TEXT = TextType
            BT_TEXTBOX = TextType
            btmiText = TextType
            NumberBox = NumberType
            btmiNumber = NumberType
            DateBox = DateType
            btmiDate = DateType
            BT_YEARMONTH_CMB = DateType
            CommonCode = ComboType
            BT_COMBOBOX = ComboType
            btmiCombo = ComboType
        End Enum
#End Region

#Region "変数"
        Private _controlType As Enum_ControlType = Enum_ControlType.TextType
        Private ReadOnly _inputs As Control()
#End Region

#Region "コンストラクタ"
        Public Sub New()
            IN_TextBox = New BT_TextBox
            IN_Number = New BT_Number
            IN_Date = New BT_Date
            IN_MultiComboBox = New BT_MultiComboBox
            ' The array order is fixed by the enum: TextType 0 is IN_TextBox, NumberType 1 is
            ' IN_Number, DateType 2 is IN_Date and ComboType 3 is IN_MultiComboBox.
            _inputs = New Control() {IN_TextBox, IN_Number, IN_Date, IN_MultiComboBox}
            For Each ctl As Control In _inputs
                ' All four inputs fill the whole control and lie on top of each other, so only
                ' their visibility decides which one is seen.
                ctl.Dock = DockStyle.Fill
                Controls.Add(ctl)
            Next
            ' A new control therefore shows only IN_TextBox, the input for the default TextType.
            setInputVisible()
        End Sub
#End Region

#Region "プロパティ"
        ''' <summary>文字の入力欄</summary>
        Public ReadOnly Property IN_TextBox As BT_TextBox
        ''' <summary>数値の入力欄</summary>
        Public ReadOnly Property IN_Number As BT_Number
        ''' <summary>日付の入力欄</summary>
        Public ReadOnly Property IN_Date As BT_Date
        ''' <summary>コンボの入力欄</summary>
        Public ReadOnly Property IN_MultiComboBox As BT_MultiComboBox

        ''' <summary>入力欄の種類</summary>
        Public Property ControlType As Enum_ControlType
            Get
                Return _controlType
            End Get
            Set(ByVal value As Enum_ControlType)
                _controlType = value
                setInputVisible()
            End Set
        End Property

        ''' <summary>入力可否 (すべての入力欄)</summary>
        Public Property CanInput As Boolean
            Get
                ' Only the text input is read. After a set, all four inputs hold the same value,
                ' but a direct change to another input's CanInput is not reflected here.
                Return IN_TextBox.CanInput
            End Get
            Set(ByVal value As Boolean)
                IN_TextBox.CanInput = value
                IN_Number.CanInput = value
                IN_Date.CanInput = value
                IN_MultiComboBox.CanInput = value
            End Set
        End Property
#End Region

#Region "関数"
        ''' <summary>ControlType の入力欄だけを表示する</summary>
        Private Sub setInputVisible()
            For i As Integer = 0 To _inputs.Length - 1
                ' For values 0 to 3, exactly one input is visible. For example, DateBox (2) shows
                ' position 2, IN_Date, and hides the rest. A value outside 0 to 3 hides all four.
                _inputs(i).Visible = (i = CInt(_controlType))
            Next
        End Sub
#End Region

    End Class

End Namespace
