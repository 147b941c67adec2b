' A partial Windows Forms class, derived from MEN000F030, that declares this screen's check boxes,
' labels, PowerPacks shapes and a panel, plus an update flag. Its constructor builds the designer
' controls first and then copies the caller's mode, patient, history and record arguments into
' inherited members. It fixes the history mode itself rather than taking it from the caller.
Option Explicit On

Imports XSP
Imports XCM


Partial Public Class MEN030F030
    Inherits MEN000F030

    ''' <summary>
    ''' WithEvents lets Handles clauses in any part of this partial class bind to these controls'
    ''' events; assigning a new instance to a field rebinds those handlers.
    ''' </summary>
    Private WithEvents chk043MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk044MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk045MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk046MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk047MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk048MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk049MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk050MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk051MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk052MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk053MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk054MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk055MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk056MEN030F030 As XCM.BT_CheckBox
    Private WithEvents lbl057MEN030F030 As System.Windows.Forms.Label
    Private WithEvents lbl058MEN030F030 As System.Windows.Forms.Label
    ''' <summary>
    ''' PowerPacks shapes draw only when hosted in a ShapeContainer, such as spc077MEN030F030 below.
    ''' </summary>
    Private WithEvents rct059MEN030F030 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents lin060MEN030F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin061MEN030F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin062MEN030F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin063MEN030F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin064MEN030F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin065MEN030F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin066MEN030F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin067MEN030F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin068MEN030F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin069MEN030F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin070MEN030F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin071MEN030F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin072MEN030F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin073MEN030F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin074MEN030F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin075MEN030F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents pnl076MEN030F030 As System.Windows.Forms.Panel
    Private WithEvents spc077MEN030F030 As Microsoft.VisualBasic.PowerPacks.ShapeContainer

#Region "Local Variables"
    ''' <summary>
    ''' Starts at eInit for every new instance, before the constructor body runs.
    ''' </summary>
    Private updFlg As clsMENCOMMON.Enum_UpdFlg = clsMENCOMMON.Enum_UpdFlg.eInit
#End Region

#Region "Constructor"
    ''' <summary>
    ''' InitializeComponent is called before any argument is stored, so the designer controls
    ''' already exist when the inherited members are set.
    ''' </summary>
    Public Sub New(ByVal pExeMode As MEN000F010.Enum_ExeMode, ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer, ByVal pOtherDeptRec As datMTI_OTHER_DEPT_OneRec)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ExeMode = pExeMode
        ' No parameter supplies this value, so every instance built by this constructor uses eCH
        ' whatever pExeMode is.
        Me.HistoryMode = MEN000F010.Enum_HistMode.eCH
        PatientNo = pPatientNo
        HspHistoryNo = pHspHistoryNo
        ChNo = pChNo
        ' The record is stored as passed, with no Nothing check here.
        Me.OtherDeptRec = pOtherDeptRec
    End Sub
#End Region

End Class
