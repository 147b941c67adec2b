Namespace XCM

    ''' <summary>
    ''' （説明）テキストボックス (入力文字種・バイト数の制限、入力可否)
    ''' </summary>
    Public Class BT_TextBox
        Inherits TextBox

#Region "列挙体"
        ''' <summary>入力できる文字の種類</summary>
        Public Enum Enum_TextType
            ''' <summary>制限なし</summary>
            Text = 0
            ''' <summary>数字のみ</summary>
            Number = 1
            ''' <summary>英数字のみ</summary>
            AlphaNumeric = 2
            ''' <summary>半角文字のみ</summary>
            BC = 3
        End Enum
#End Region

#Region "プロパティ"
        ''' <summary>入力できる文字の種類</summary>
        Public Property TextType As Enum_TextType = Enum_TextType.Text

        ''' <summary>最大バイト数 (Shift_JIS、0 は制限なし)</summary>
        Public Property MaxByteLength As Integer = 0

        ''' <summary>入力可否 (False で読取専用)</summary>
        Public Property CanInput As Boolean
            Get
                Return Not Me.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                Me.ReadOnly = Not value
                TabStop = value
            End Set
        End Property
#End Region

#Region "入力制御"
        ''' <summary>
        ''' 文字種とバイト数を超える入力を受け付けない
        ''' </summary>
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            ' Control characters such as backspace skip both checks. Text that arrives without key
            ' presses is not filtered here.
            If Not Char.IsControl(e.KeyChar) Then
                If Not isAllowedChar(TextType, e.KeyChar) Then
                    e.Handled = True
                ElseIf MaxByteLength > 0 Then
                    '選択部分を置き換えた後のバイト数
                    Dim after As String = Text.Remove(SelectionStart, SelectionLength).Insert(SelectionStart, e.KeyChar)
                    ' For example, with "ABC", the caret after "A" and "B" selected, typing "x"
                    ' measures "AxC". The key is dropped if the result exceeds MaxByteLength.
                    If clsMisc.getByteLength(after) > MaxByteLength Then e.Handled = True
                End If
            End If
            ' The base handler runs after Handled is set, so KeyPress subscribers see the
            ' decision.
            MyBase.OnKeyPress(e)
        End Sub

        ''' <summary>文字種の判定</summary>
        Friend Shared Function isAllowedChar(ByVal pType As Enum_TextType, ByVal c As Char) As Boolean
            Select Case pType
                Case Enum_TextType.Number
                    ' Only ASCII digits pass; full-width digits are rejected.
                    Return c >= "0"c AndAlso c <= "9"c
                Case Enum_TextType.AlphaNumeric
                    Return (c >= "0"c AndAlso c <= "9"c) OrElse (c >= "A"c AndAlso c <= "Z"c) OrElse (c >= "a"c AndAlso c <= "z"c)
                Case Enum_TextType.BC
                    ' This is the printable ASCII range from space up to "~"; full-width and kana
                    ' characters fail.
                    Return AscW(c) >= &H20 AndAlso AscW(c) < &H7F
                Case Else
                    Return True
            End Select
        End Function
#End Region

    End Class

End Namespace
