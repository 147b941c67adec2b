Imports System.Globalization

Namespace XCM

    ''' <summary>
    ''' （説明）数値入力 (桁区切り・符号・小数桁・範囲、入力可否)
    ''' </summary>
    ''' <remarks>
    ''' Text は桁区切りを除いた数値の文字列を返す。フォーカスがない間は CommaFormat に従い桁区切りで表示する。
    ''' 数値でない、小数桁を超える、Minimum～Maximum の範囲外の値はフォーカスを離せない。
    ''' </remarks>
    Public Class BT_Number
        Inherits TextBox

#Region "プロパティ"
        ''' <summary>桁区切り (,) で表示する</summary>
        Public Property CommaFormat As Boolean = False

        ''' <summary>負の数を入力できる</summary>
        Public Property MinusFormat As Boolean = False

        ''' <summary>小数桁数 (0 は整数のみ、-1 は制限なし)</summary>
        Public Property DecimalPlaces As Integer = 0

        ''' <summary>最大値 (空は制限なし)</summary>
        Public Property Maximum As String = ""

        ''' <summary>最小値 (空は制限なし)</summary>
        Public Property Minimum As String = ""

        ''' <summary>入力可否 (False で読取専用)</summary>
        Public Property CanInput As Boolean
            Get
                ' CanInput is just the inverse of ReadOnly.
                Return Not Me.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                Me.ReadOnly = Not value
                ' TabStop follows CanInput so that Tab skips a box that cannot be edited.
                TabStop = value
            End Set
        End Property

        ''' <summary>数値 (桁区切りを除いた文字列)</summary>
        Public Overrides Property Text As String
            Get
                ' Commas are stripped here, so callers get the bare number whether or not the box
                ' is currently showing the formatted form; for example "1,234.50" reads as
                ' "1234.50".
                Return MyBase.Text.Replace(",", "")
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                value = value.Replace(",", "")
                ' While the user is editing, the raw value is shown so the caret is not disturbed;
                ' otherwise the value goes through getDispText for comma and decimal formatting.
                If Focused Then
                    MyBase.Text = value
                Else
                    MyBase.Text = getDispText(value)
                End If
            End Set
        End Property

        ''' <summary>数値 (空・数値でない場合は 0)</summary>
        Public ReadOnly Property DblValue As Double
            Get
                Dim ret As Double
                ' Empty or non-numeric text fails TryParse, and both read as 0.
                If Double.TryParse(Text, NumberStyles.Number, CultureInfo.InvariantCulture, ret) Then Return ret
                Return 0
            End Get
        End Property
#End Region

#Region "入力制御"
        ''' <summary>数字、符号、小数点だけを受け付ける</summary>
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            Dim c As Char = e.KeyChar
            If Not Char.IsControl(c) Then
                ' Select Case True takes the first case that holds; digits and the two allowed
                ' symbol cases have empty bodies and so let the key through, and anything else is
                ' swallowed. Control characters such as backspace skip the check entirely.
                Select Case True
                    Case c >= "0"c AndAlso c <= "9"c
                    ' A minus sign is accepted only when negatives are allowed, the caret is at
                    ' the start, and no "-" remains once the selected text is removed.
                    Case c = "-"c AndAlso MinusFormat AndAlso SelectionStart = 0 AndAlso Not MyBase.Text.Remove(0, SelectionLength).Contains("-")
                    ' A point is accepted when decimals are allowed (DecimalPlaces positive or -1)
                    ' and no other "." remains outside the selection.
                    Case c = "."c AndAlso DecimalPlaces <> 0 AndAlso Not MyBase.Text.Remove(SelectionStart, SelectionLength).Contains(".")
                    Case Else
                        e.Handled = True
                End Select
            End If
            MyBase.OnKeyPress(e)
        End Sub

        ''' <summary>入力中は桁区切りを外す</summary>
        Protected Overrides Sub OnEnter(ByVal e As EventArgs)
            ' Reading Text strips the commas, so writing it back shows the raw number for editing,
            ' e.g. "1,234.50" becomes "1234.50".
            MyBase.Text = Text
            MyBase.OnEnter(e)
        End Sub

        ''' <summary>数値・小数桁・範囲のチェック</summary>
        Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
            If Not chkValue(Text) Then
                ' Cancelling keeps focus in the box; SelectAll lets the user overtype the bad
                ' value.
                e.Cancel = True
                SelectAll()
                Beep()
            End If
            MyBase.OnValidating(e)
        End Sub

        ''' <summary>入力後は表示形式に戻す</summary>
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            MyBase.OnLeave(e)
            ' Leave runs before Validating, so text that Validating will reject is left exactly as
            ' typed rather than reformatted.
            If chkValue(Text) Then MyBase.Text = getDispText(Text)
        End Sub
#End Region

#Region "関数"
        ''' <summary>
        ''' 値が数値で、小数桁と範囲に収まるか
        ''' </summary>
        ''' <param name="pText">桁区切りを除いた文字列 (空は可)</param>
        Private Function chkValue(ByVal pText As String) As Boolean
            If String.IsNullOrEmpty(pText) Then Return True
            Dim dec As Decimal
            ' Only a leading sign and a decimal point are allowed, so commas, spaces and exponents
            ' such as "1e3" fail.
            If Not Decimal.TryParse(pText, NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, dec) Then Return False
            If dec < 0 AndAlso Not MinusFormat Then Return False
            ' This counts the digits after the point: "12.345" has length 6 and the point at index
            ' 2, giving 6-2-1 = 3, which fails when DecimalPlaces is 2. A value of -1 skips the
            ' check.
            If DecimalPlaces >= 0 AndAlso pText.Contains(".") AndAlso pText.Length - pText.IndexOf(".") - 1 > DecimalPlaces Then Return False
            Dim lim As Decimal
            ' A limit that is empty or not numeric fails TryParse and is ignored. The variable lim
            ' is reused for the minimum.
            If Decimal.TryParse(Maximum, NumberStyles.Number, CultureInfo.InvariantCulture, lim) AndAlso dec > lim Then Return False
            If Decimal.TryParse(Minimum, NumberStyles.Number, CultureInfo.InvariantCulture, lim) AndAlso dec < lim Then Return False
            Return True
        End Function

        ''' <summary>
        ''' 表示形式 (桁区切り、小数桁) の文字列
        ''' </summary>
        Private Function getDispText(ByVal pText As String) As String
            Dim dec As Decimal
            ' Text that fails the checks is returned unchanged, so bad input stays visible.
            If Not chkValue(pText) OrElse Not Decimal.TryParse(pText, NumberStyles.AllowLeadingSign Or NumberStyles.AllowDecimalPoint, CultureInfo.InvariantCulture, dec) Then Return pText
            ' With DecimalPlaces -1, the typed digit count is kept: "3.10" gives 2.
            Dim frac As Integer = If(DecimalPlaces >= 0, DecimalPlaces, If(pText.Contains("."), pText.Length - pText.IndexOf(".") - 1, 0))
            ' With DecimalPlaces 2, "1234.5" becomes "1,234.50" under "N2" or "1234.50" under
            ' "F2".
            Return dec.ToString(If(CommaFormat, "N", "F") & frac.ToString, CultureInfo.InvariantCulture)
        End Function
#End Region

    End Class

End Namespace
