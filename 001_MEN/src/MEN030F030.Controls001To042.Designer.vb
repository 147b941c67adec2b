Partial Class MEN030F030
    Inherits MEN.MEN000F030

    Private WithEvents lbl001MEN030F030 As System.Windows.Forms.Label
    Private WithEvents lbl002MEN030F030 As System.Windows.Forms.Label
    Private WithEvents lbl003MEN030F030 As System.Windows.Forms.Label
    Private WithEvents lbl004MEN030F030 As System.Windows.Forms.Label
    Private WithEvents chk005MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk006MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk007MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk008MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk009MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk010MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk011MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk012MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk013MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk014MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk015MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk016MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk017MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk018MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk019MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk020MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk021MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk022MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk023MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk024MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk025MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk026MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk027MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk028MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk029MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk030MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk031MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk032MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk033MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk034MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk035MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk036MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk037MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk038MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk039MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk040MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk041MEN030F030 As XCM.BT_CheckBox
    Private WithEvents chk042MEN030F030 As XCM.BT_CheckBox
End Class
