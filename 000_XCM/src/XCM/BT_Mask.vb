Namespace XCM

    ''' <summary>
    ''' （説明）マスク入力 (時刻・郵便番号など、空の判定、入力可否)
    ''' </summary>
    ''' <remarks>
    ''' 何も入力されていない間 Text は空文字を返す。ValidatingType がある場合、
    ''' 途中まで・型に合わない入力 (25:00 など) はフォーカスを離せない。
    ''' </remarks>
    Public Class BT_Mask
        Inherits MaskedTextBox

#Region "列挙体"
        ''' <summary>マスクの用途 (デザイナ用)</summary>
        Public Enum Enm_MaskMode
            eNone = 0
            Phone = 1
            CHR10 = 2
            Time = 3
            HHmm = 4
            dTime = 5
            eTime = 6
            mmHH = 7
            eDatetime_HourMinute_Colon = 8
            eFiexedCharacter = 9
        End Enum
#End Region

#Region "プロパティ"
        ''' <summary>マスクの用途 (デザイナ用)</summary>
        Public Property MaskMode As Enm_MaskMode = Enm_MaskMode.eNone

        ''' <summary>入力可否 (False で読取専用)</summary>
        Public Property CanInput As Boolean
            Get
                Return Not Me.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                ' ReadOnly blocks edits without greying the box out. TabStop follows CanInput.
                Me.ReadOnly = Not value
                TabStop = value
            End Set
        End Property

        ''' <summary>何も入力されていない</summary>
        Public ReadOnly Property IsNullOrEmpty As Boolean
            Get
                ' Temporarily switches TextMaskFormat so MyBase.Text excludes prompts and
                ' literals. An untouched time mask then reads "" instead of ":". The saved format
                ' is restored so other reads are unaffected.
                Dim saved As MaskFormat = TextMaskFormat
                TextMaskFormat = MaskFormat.ExcludePromptAndLiterals
                Dim raw As String = MyBase.Text
                TextMaskFormat = saved
                Return raw.Trim.Length = 0
            End Get
        End Property

        ''' <summary>入力文字 (何も入力されていない間は空文字。Nothing を入れると空にする)</summary>
        Public Overrides Property Text As String
            Get
                ' An empty mask returns "" rather than its literals, so callers can test for an
                ' empty string.
                If IsNullOrEmpty Then Return ""
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                ' Nothing is turned into "" before it reaches the base property.
                MyBase.Text = If(value, "")
            End Set
        End Property
#End Region

#Region "関数"
        ''' <summary>
        ''' 入力を検証の型 (ValidatingType、時刻のマスクは DateTime) の値にする (型に合わない・空は Nothing)
        ''' </summary>
        ''' <remarks>画面は時刻のマスクの値を String.Format("{0:HH:mm}", ValidateText) で読む。</remarks>
        Public Shadows Function ValidateText() As Object
            Dim typ As Type = ValidatingType
            ' With no ValidatingType, every mode except eNone, Phone, CHR10 and eFiexedCharacter
            ' is treated as DateTime. That covers Time, HHmm, dTime, eTime, mmHH and
            ' eDatetime_HourMinute_Colon.
            If typ Is Nothing AndAlso MaskMode <> Enm_MaskMode.eNone AndAlso MaskMode <> Enm_MaskMode.Phone _
               AndAlso MaskMode <> Enm_MaskMode.CHR10 AndAlso MaskMode <> Enm_MaskMode.eFiexedCharacter Then typ = GetType(DateTime)
            If typ Is Nothing OrElse IsNullOrEmpty Then Return Nothing
            Try
                ' Converts the text in its current TextMaskFormat using the current culture. Input
                ' such as 25:00 makes the converter throw, and Nothing is returned.
                Return System.ComponentModel.TypeDescriptor.GetConverter(typ).ConvertFromString(Nothing, Globalization.CultureInfo.CurrentCulture, MyBase.Text)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function
#End Region

#Region "入力制御"
        ''' <summary>型に合わない入力はフォーカスを離せない</summary>
        Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
            ' The check runs only when ValidatingType is set. The MaskMode fallback to DateTime in
            ' ValidateText plays no part in this condition, and empty input always passes.
            If ValidatingType IsNot Nothing AndAlso Not IsNullOrEmpty AndAlso ValidateText() Is Nothing Then
                e.Cancel = True
                SelectAll()
                Beep()
            End If
            MyBase.OnValidating(e)
        End Sub
#End Region

    End Class

End Namespace
