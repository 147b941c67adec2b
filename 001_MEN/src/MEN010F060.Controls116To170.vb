' Declares the check boxes, labels, buttons and tab pages numbered 116 to 170 of the MEN010F060
' form as private WithEvents fields, in a partial class that inherits MEN000F020. Because they are
' WithEvents, any handler in the class that names one of them in a Handles clause is attached when
' the field is assigned. It is detached when the field is reassigned or set to Nothing. Option
' Strict Off permits late binding and implicit narrowing conversions in this file.
Option Strict Off
Option Explicit On

Partial Public Class MEN010F060
	Inherits MEN000F020
#Region "Windows Form Designer generated code "
	''' <summary>
	''' Each field starts as Nothing, so using one before a control is assigned to it throws a
	''' NullReferenceException. The number in each name rises by one per declaration, from 116 to
	''' 170, with no gaps.
	''' </summary>
	Private WithEvents chk116MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl117MEN010F060 As System.Windows.Forms.Label
	Private WithEvents chk118MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl119MEN010F060 As System.Windows.Forms.Label
	Private WithEvents btn120MEN010F060 As System.Windows.Forms.Button
	Private WithEvents chk121MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl122MEN010F060 As System.Windows.Forms.Label
	Private WithEvents btn123MEN010F060 As System.Windows.Forms.Button
	''' <summary>
	''' From here the declarations repeat a block: a tab page, one check box, then check box and
	''' label pairs, then a button. The blocks led by tpg124, tpg135 and tpg146 each have four such
	''' pairs.
	''' </summary>
	Private WithEvents tpg124MEN010F060 As System.Windows.Forms.TabPage
	Private WithEvents chk125MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents chk126MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl127MEN010F060 As System.Windows.Forms.Label
	Private WithEvents chk128MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl129MEN010F060 As System.Windows.Forms.Label
	Private WithEvents chk130MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl131MEN010F060 As System.Windows.Forms.Label
	Private WithEvents chk132MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl133MEN010F060 As System.Windows.Forms.Label
	Private WithEvents btn134MEN010F060 As System.Windows.Forms.Button
	Private WithEvents tpg135MEN010F060 As System.Windows.Forms.TabPage
	Private WithEvents chk136MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents chk137MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl138MEN010F060 As System.Windows.Forms.Label
	Private WithEvents chk139MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl140MEN010F060 As System.Windows.Forms.Label
	Private WithEvents chk141MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl142MEN010F060 As System.Windows.Forms.Label
	Private WithEvents chk143MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl144MEN010F060 As System.Windows.Forms.Label
	Private WithEvents btn145MEN010F060 As System.Windows.Forms.Button
	Private WithEvents tpg146MEN010F060 As System.Windows.Forms.TabPage
	Private WithEvents chk147MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents chk148MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl149MEN010F060 As System.Windows.Forms.Label
	Private WithEvents chk150MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl151MEN010F060 As System.Windows.Forms.Label
	Private WithEvents chk152MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl153MEN010F060 As System.Windows.Forms.Label
	Private WithEvents chk154MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl155MEN010F060 As System.Windows.Forms.Label
	Private WithEvents btn156MEN010F060 As System.Windows.Forms.Button
	''' <summary>
	''' Unlike the three earlier tab page blocks, the one led by tpg157 has only three check box and
	''' label pairs before its button btn165.
	''' </summary>
	Private WithEvents tpg157MEN010F060 As System.Windows.Forms.TabPage
	Private WithEvents chk158MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents chk159MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl160MEN010F060 As System.Windows.Forms.Label
	Private WithEvents chk161MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl162MEN010F060 As System.Windows.Forms.Label
	Private WithEvents chk163MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl164MEN010F060 As System.Windows.Forms.Label
	Private WithEvents btn165MEN010F060 As System.Windows.Forms.Button
	''' <summary>
	''' The remaining declarations come after the last tab page block and do not follow its pattern.
	''' The range ends with two check boxes declared back to back.
	''' </summary>
	Private WithEvents chk166MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents lbl167MEN010F060 As System.Windows.Forms.Label
	Private WithEvents btn168MEN010F060 As System.Windows.Forms.Button
	Private WithEvents chk169MEN010F060 As System.Windows.Forms.CheckBox
	Private WithEvents chk170MEN010F060 As System.Windows.Forms.CheckBox
#End Region
End Class
