Partial Class MEN030F010
    Inherits MEN000F040

#Region " コントロールの定義 "

    Private WithEvents cmb064MEN030F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl065MEN030F010 As System.Windows.Forms.Label
    Private WithEvents lbl066MEN030F010 As System.Windows.Forms.Label
    Private WithEvents lbl067MEN030F010 As System.Windows.Forms.Label
    Private WithEvents cmb068MEN030F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl069MEN030F010 As System.Windows.Forms.Label
    Private WithEvents btn070MEN030F010 As System.Windows.Forms.Button
    Private WithEvents grp071MEN030F010 As System.Windows.Forms.GroupBox
    Private WithEvents btn072MEN030F010 As XCM.BT_Button
    Private WithEvents num073MEN030F010 As XCM.BT_Number
    Private WithEvents lbl074MEN030F010 As System.Windows.Forms.Label
    Private WithEvents lbl075MEN030F010 As System.Windows.Forms.Label
    Private WithEvents btn076MEN030F010 As System.Windows.Forms.Button
    Private WithEvents grp077MEN030F010 As System.Windows.Forms.GroupBox
    Private WithEvents btn078MEN030F010 As XCM.BT_Button
    Private WithEvents num079MEN030F010 As XCM.BT_Number
    Private WithEvents lbl080MEN030F010 As System.Windows.Forms.Label
    Private WithEvents lbl081MEN030F010 As System.Windows.Forms.Label
    Private WithEvents cmb082MEN030F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl083MEN030F010 As System.Windows.Forms.Label
    Private WithEvents grp084MEN030F010 As System.Windows.Forms.GroupBox
    Private WithEvents btn085MEN030F010 As System.Windows.Forms.Button
    Private WithEvents lbl086MEN030F010 As System.Windows.Forms.Label
    Private WithEvents num087MEN030F010 As XCM.BT_Number
    Private WithEvents lbl088MEN030F010 As System.Windows.Forms.Label
    Private WithEvents lbl089MEN030F010 As System.Windows.Forms.Label
    Private WithEvents num090MEN030F010 As XCM.BT_Number
    Private WithEvents lbl091MEN030F010 As System.Windows.Forms.Label
    Private WithEvents grp092MEN030F010 As System.Windows.Forms.GroupBox
    Private WithEvents chk093MEN030F010 As XCM.BT_CheckBox
    Private WithEvents lbl094MEN030F010 As System.Windows.Forms.Label
    Private WithEvents cmb095MEN030F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl096MEN030F010 As System.Windows.Forms.Label
    Private WithEvents btn097MEN030F010 As XCM.BT_Button
    Private WithEvents dte098MEN030F010 As XCM.BT_Date
    Private WithEvents grp099MEN030F010 As System.Windows.Forms.GroupBox
    Private WithEvents chk100MEN030F010 As XCM.BT_CheckBox
    Private WithEvents btn101MEN030F010 As XCM.BT_Button
    Private WithEvents dte102MEN030F010 As XCM.BT_Date
    Private WithEvents grp103MEN030F010 As System.Windows.Forms.GroupBox
    Private WithEvents lbl104MEN030F010 As System.Windows.Forms.Label
    Private WithEvents cmb105MEN030F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl106MEN030F010 As System.Windows.Forms.Label
    Private WithEvents lbl107MEN030F010 As System.Windows.Forms.Label
    Private WithEvents cmb108MEN030F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl109MEN030F010 As System.Windows.Forms.Label
    Private WithEvents lbl110MEN030F010 As System.Windows.Forms.Label
    Private WithEvents cmb111MEN030F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl112MEN030F010 As System.Windows.Forms.Label
    Private WithEvents lbl113MEN030F010 As System.Windows.Forms.Label
    Private WithEvents cmb114MEN030F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl115MEN030F010 As System.Windows.Forms.Label
    Private WithEvents btn116MEN030F010 As XCM.BT_Button
    Private WithEvents cmb117MEN030F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl118MEN030F010 As System.Windows.Forms.Label
    Private WithEvents lbl119MEN030F010 As System.Windows.Forms.Label
    Private WithEvents lbl120MEN030F010 As System.Windows.Forms.Label
    Private WithEvents lbl121MEN030F010 As System.Windows.Forms.Label
    Private WithEvents dte122MEN030F010 As XCM.BT_Date
    Private WithEvents tab123MEN030F010 As System.Windows.Forms.TabControl
    Private WithEvents tpg124MEN030F010 As System.Windows.Forms.TabPage
#End Region
End Class
