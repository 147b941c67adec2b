Partial Public Class MEN140F010

#Region "コンストラクタ"
    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()

        ' この呼び出しは Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ExeMode = Enum_ExeMode.eReference

    End Sub
    ''' <summary>
    ''' Every overload sets reference mode after InitializeComponent, so the stay always opens
    ''' read-only, whichever constructor is used.
    ''' </summary>
    Public Sub New(ByVal pPatientNo As String)
        MyBase.New(pPatientNo)

        ' この呼び出しは Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ExeMode = Enum_ExeMode.eReference

    End Sub
    Public Sub New(ByVal pPatientNo As String _
                 , ByVal pHspHistoryNo As Integer _
                 , ByVal pChNo As Integer)
        MyBase.New(pPatientNo, pHspHistoryNo, pChNo)

        ' この呼び出しは Windows フォーム デザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        ExeMode = Enum_ExeMode.eReference

    End Sub
#End Region

End Class
