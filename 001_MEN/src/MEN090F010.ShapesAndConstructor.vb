' Declares the PowerPacks line and rectangle shapes and the shape containers of this form, and
' provides a constructor that takes a run mode, a patient number, a history number and a ch
' number. The constructor first builds the designer components. Then it stores the four arguments
' in members declared outside this file and sets BeforeTransit to a fixed value. All of these
' assignments come after InitializeComponent, so they run once designer setup has finished.
Partial Public Class MEN090F010
    Inherits MEN000F040

    ''' <summary>
    ''' Each shape is declared WithEvents so that handlers in this class can bind to its events
    ''' through Handles clauses. Each field stays Nothing until something assigns it. There are 56
    ''' line fields in three runs (237 to 250, 252 to 272 and 274 to 294), with the two rectangle
    ''' fields between the runs.
    ''' </summary>
    Private WithEvents lin237MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin238MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin239MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin240MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin241MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin242MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin243MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin244MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin245MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin246MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin247MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin248MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin249MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin250MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    ''' <summary>
    ''' This rectangle sits between the first and second runs of lines, and rct273 sits between the
    ''' second and third. The same rename rule holds for these as for the lines.
    ''' </summary>
    Private WithEvents rct251MEN090F010 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents lin252MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin253MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin254MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin255MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin256MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin257MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin258MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin259MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin260MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin261MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin262MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin263MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin264MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin265MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin266MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin267MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin268MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin269MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin270MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin271MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin272MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents rct273MEN090F010 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents lin274MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin275MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin276MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin277MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin278MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin279MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin280MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin281MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin282MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin283MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin284MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin285MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin286MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin287MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin288MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin289MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin290MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin291MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin292MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin293MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin294MEN090F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    ''' <summary>
    ''' A PowerPacks shape is drawn only when it belongs to a ShapeContainer, the control that hosts
    ''' shapes on a form. These three containers are therefore the parents through which the shapes
    ''' above can appear.
    ''' </summary>
    Private WithEvents spc295MEN090F010 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents spc296MEN090F010 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents spc297MEN090F010 As Microsoft.VisualBasic.PowerPacks.ShapeContainer

    ''' <summary>
    ''' Callers must pass all four values. None of them is checked here, so Nothing, an empty
    ''' patient number, or a zero or negative number is stored exactly as given.
    ''' </summary>
    Public Sub New(ByVal pExeMode As MEN000F010.Enum_ExeMode, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

        '処理モードを変数に格納
        ExeMode = pExeMode
        ' The patient number is kept as a String, so any leading zeros survive, while the history
        ' number and ch number are kept as Integers.
        PatientNo = pPatientNo
        HspHistoryNo = pHspHistoryNo
        ChNo = pChNo
        ' Every form built through this constructor starts with BeforeTransit equal to eAssist2,
        ' whatever arguments it receives. Code that reads BeforeTransit sees this value until
        ' something else assigns it.
        BeforeTransit = Enum_Transit.eAssist2

    End Sub

    '項目リスト

    '連携データ

End Class
