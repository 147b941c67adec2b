' Opens a screen class that inherits MEN000F040 and declares its line shapes and shape containers.
' Its constructor runs the base constructor, builds the designer controls, and then stores the
' caller's mode, patient number, HspHistoryNo and ChNo. It also records the assist screen as the
' screen it was reached from.
Imports XSP

Partial Public Class MEN080F010
    Inherits MEN000F040

    ''' <summary>
    ''' These fields are declared WithEvents, so any method with a Handles clause naming one is
    ''' attached whenever the field is assigned. Nothing in this file assigns them.
    ''' </summary>
    Private WithEvents lin315MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin316MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin317MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin318MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin319MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin320MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin321MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin322MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin323MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin324MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin325MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin326MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin327MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin328MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin329MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin330MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin331MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin332MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin333MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin334MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin335MEN080F010 As Microsoft.VisualBasic.PowerPacks.LineShape
    ''' <summary>
    ''' In PowerPacks, a LineShape is only drawn once it is placed in a ShapeContainer hosted by a
    ''' control. These two fields are containers of that kind.
    ''' </summary>
    Private WithEvents spc336MEN080F010 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents spc337MEN080F010 As Microsoft.VisualBasic.PowerPacks.ShapeContainer

    '画面項目一覧のコレクション

    ''' <summary>
    ''' 起動元処理から呼び出されるコンストラクタ
    ''' </summary>
    ''' <param name="pExeMode">処理モード</param>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院履歴番号</param>
    ''' <param name="pChNo">チャート番号</param>
    Public Sub New(ByVal pExeMode As MEN000F010.Enum_ExeMode,
                   ByVal pPatientNo As String,
                   ByVal pHspHistoryNo As Integer,
                   ByVal pChNo As Integer
                   )
        ' Visual Basic requires the base constructor call to be the first statement, so
        ' MEN000F040's setup finishes before InitializeComponent and the assignments below run.
        Call MyBase.New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        '起動する処理モードの設定
        ExeMode = pExeMode
        '患者番号の設定
        PatientNo = pPatientNo
        ' The integers are stored exactly as passed, with no range check here. A zero or negative
        ' value therefore reaches HspHistoryNo and ChNo unchanged.
        HspHistoryNo = pHspHistoryNo
        ChNo = pChNo
        '遷移元は「補助案内画面」
        BeforeTransit = Enum_Transit.eAssist1

    End Sub


End Class
