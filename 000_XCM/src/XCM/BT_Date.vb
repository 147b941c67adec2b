Imports System.Globalization

Namespace XCM

    ''' <summary>
    ''' （説明）日付入力 (yyyy/MM/dd、空を許す、入力可否)
    ''' </summary>
    ''' <remarks>
    ''' yyyyMMdd または yyyy/M/d で入力し、フォーカスを離すと yyyy/MM/dd に整える。
    ''' 日付でない入力はフォーカスを離せない。空の間 DateValue は Date.MinValue。
    ''' </remarks>
    Public Class BT_Date
        Inherits TextBox

#Region "定数"
        ''' <summary>表示形式</summary>
        Public Const CST_DATE_FORMAT As String = "yyyy/MM/dd"
        ''' <summary>受け付ける入力形式</summary>
        Private Shared ReadOnly CST_INPUT_FORMATS As String() = {"yyyyMMdd", "yyyy/M/d", "yyyy-M-d", "yyyy/M/d H:mm:ss", "yyyy-M-d H:mm:ss"}
#End Region

#Region "コンストラクタ"
        Public Sub New()
            ' MaxLength limits typing to the ten characters of yyyy/MM/dd. Text set in code is not
            ' limited, so the formats with a time part can only arrive that way.
            MaxLength = 10
        End Sub
#End Region

#Region "プロパティ"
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

        ''' <summary>表示している文字 (yyyy/MM/dd。フォーカスを離す前の yyyyMMdd の入力も整えて返す)</summary>
        Public ReadOnly Property DisplayText As String
            Get
                Dim dt As Date
                ' Typed eight digits are returned already formatted with slashes, even before
                ' OnValidated rewrites Text. Unparseable text is returned unchanged.
                If parseDate(Text, dt) Then Return dt.ToString(CST_DATE_FORMAT, CultureInfo.InvariantCulture)
                Return Text
            End Get
        End Property

        ''' <summary>日付 (空・日付でない場合は Date.MinValue。Nothing/MinValue を設定すると空)</summary>
        Public Property DateValue As Date
            Get
                Dim ret As Date
                If parseDate(Text, ret) Then Return ret
                Return Date.MinValue
            End Get
            Set(ByVal value As Date)
                ' MinValue clears the box, and an empty box reads back as MinValue, so the two
                ' round-trip. Any time part is dropped by the format.
                If value = Date.MinValue Then
                    Text = ""
                Else
                    Text = value.ToString(CST_DATE_FORMAT, CultureInfo.InvariantCulture)
                End If
            End Set
        End Property
#End Region

#Region "入力制御"
        ''' <summary>数字と区切りだけを受け付ける</summary>
        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            ' Allows digits, "/" and control characters such as Backspace and Ctrl+V. "-" cannot
            ' be typed even though the formats accept it, and pasted text is not filtered here.
            If Not Char.IsControl(e.KeyChar) AndAlso Not Char.IsDigit(e.KeyChar) AndAlso e.KeyChar <> "/"c Then e.Handled = True
            MyBase.OnKeyPress(e)
        End Sub

        ''' <summary>日付でない入力はフォーカスを離せない</summary>
        Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
            Dim dt As Date
            ' Blank or whitespace-only text passes. Only non-empty text that fails every format
            ' keeps the focus.
            If Text.Trim.Length > 0 AndAlso Not parseDate(Text, dt) Then
                e.Cancel = True
                SelectAll()
                Beep()
            End If
            MyBase.OnValidating(e)
        End Sub

        ''' <summary>yyyy/MM/dd に整える</summary>
        Protected Overrides Sub OnValidated(ByVal e As EventArgs)
            Dim dt As Date
            If parseDate(Text, dt) Then
                Text = dt.ToString(CST_DATE_FORMAT, CultureInfo.InvariantCulture)
            Else
                ' Validating has already blocked unparseable non-empty text, so this branch only
                ' turns whitespace into "".
                Text = ""
            End If
            MyBase.OnValidated(e)
        End Sub

        ''' <summary>文字を選択する</summary>
        ''' <param name="pStart">選択の開始位置</param>
        ''' <param name="pLength">選択する文字数</param>
        Public Sub textSelect(ByVal pStart As Integer, ByVal pLength As Integer)
            [Select](pStart, pLength)
        End Sub
#End Region

#Region "関数"
        ''' <summary>
        ''' 日付の文字列を解釈する
        ''' </summary>
        Public Shared Function parseDate(ByVal pText As String, ByRef pDate As Date) As Boolean
            If pText Is Nothing Then Return False
            ' Trims the text and tries each format with the invariant culture, so "/" is a literal
            ' slash whatever the system date separator is. On failure, TryParseExact leaves pDate
            ' as MinValue.
            Return Date.TryParseExact(pText.Trim, CST_INPUT_FORMATS, CultureInfo.InvariantCulture, DateTimeStyles.None, pDate)
        End Function
#End Region

    End Class

End Namespace
