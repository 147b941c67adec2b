Partial Public Class MEN130F010
    Inherits MEN.MEN000F030

    '''<summary>
    '''tab001MEN130F010 コントロール
    '''</summary>
    Private WithEvents tab001MEN130F010 As Global.System.Windows.Forms.TabControl

    '''<summary>
    '''tpg002MEN130F010 コントロール
    '''</summary>
    Private WithEvents tpg002MEN130F010 As Global.System.Windows.Forms.TabPage

    '''<summary>
    '''lbl003MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl003MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''lbl004MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl004MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''lbl005MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl005MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''cmb006MEN130F010 コントロール
    '''</summary>
    Private WithEvents cmb006MEN130F010 As Global.XCM.BT_MultiComboBox

    '''<summary>
    '''lbl007MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl007MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''lbl008MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl008MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''num009MEN130F010 コントロール
    '''</summary>
    Private WithEvents num009MEN130F010 As Global.XCM.BT_Number

    '''<summary>
    '''lbl010MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl010MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''lbl011MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl011MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''num012MEN130F010 コントロール
    '''</summary>
    Private WithEvents num012MEN130F010 As Global.XCM.BT_Number

    '''<summary>
    '''lbl013MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl013MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''num014MEN130F010 コントロール
    '''</summary>
    Private WithEvents num014MEN130F010 As Global.XCM.BT_Number

    '''<summary>
    '''lbl015MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl015MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''txt016MEN130F010 コントロール
    '''</summary>
    Private WithEvents txt016MEN130F010 As Global.XCM.BT_TextBox

    '''<summary>
    '''lbl017MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl017MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''txt018MEN130F010 コントロール
    '''</summary>
    Private WithEvents txt018MEN130F010 As Global.XCM.BT_TextBox

    '''<summary>
    '''lbl019MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl019MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''txt020MEN130F010 コントロール
    '''</summary>
    Private WithEvents txt020MEN130F010 As Global.XCM.BT_TextBox

    '''<summary>
    '''lbl021MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl021MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''txt022MEN130F010 コントロール
    '''</summary>
    Private WithEvents txt022MEN130F010 As Global.XCM.BT_TextBox

    '''<summary>
    '''lbl023MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl023MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''cmb024MEN130F010 コントロール
    '''</summary>
    Private WithEvents cmb024MEN130F010 As Global.XCM.BT_MultiComboBox

    '''<summary>
    '''lbl025MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl025MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''lbl026MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl026MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''cmb027MEN130F010 コントロール
    '''</summary>
    Private WithEvents cmb027MEN130F010 As Global.XCM.BT_MultiComboBox

    '''<summary>
    '''lbl028MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl028MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''lbl029MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl029MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''cmb030MEN130F010 コントロール
    '''</summary>
    Private WithEvents cmb030MEN130F010 As Global.XCM.BT_MultiComboBox

    '''<summary>
    '''lbl031MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl031MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''cmb032MEN130F010 コントロール
    '''</summary>
    Private WithEvents cmb032MEN130F010 As Global.XCM.BT_MultiComboBox

    '''<summary>
    '''lbl033MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl033MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''cmb034MEN130F010 コントロール
    '''</summary>
    Private WithEvents cmb034MEN130F010 As Global.XCM.BT_MultiComboBox

    '''<summary>
    '''lbl035MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl035MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''cmb036MEN130F010 コントロール
    '''</summary>
    Private WithEvents cmb036MEN130F010 As Global.XCM.BT_MultiComboBox

    '''<summary>
    '''lbl037MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl037MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''cmb038MEN130F010 コントロール
    '''</summary>
    Private WithEvents cmb038MEN130F010 As Global.XCM.BT_MultiComboBox

    '''<summary>
    '''lbl039MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl039MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''lbl040MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl040MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''cmb041MEN130F010 コントロール
    '''</summary>
    Private WithEvents cmb041MEN130F010 As Global.XCM.BT_MultiComboBox

    '''<summary>
    '''lbl042MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl042MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''lbl043MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl043MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''cmb044MEN130F010 コントロール
    '''</summary>
    Private WithEvents cmb044MEN130F010 As Global.XCM.BT_MultiComboBox

    '''<summary>
    '''lbl045MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl045MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''lbl046MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl046MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''cmb047MEN130F010 コントロール
    '''</summary>
    Private WithEvents cmb047MEN130F010 As Global.XCM.BT_MultiComboBox

    '''<summary>
    '''lbl048MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl048MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''lbl049MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl049MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''cmb050MEN130F010 コントロール
    '''</summary>
    Private WithEvents cmb050MEN130F010 As Global.XCM.BT_MultiComboBox

    '''<summary>
    '''lbl051MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl051MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''lbl052MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl052MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''cmb053MEN130F010 コントロール
    '''</summary>
    Private WithEvents cmb053MEN130F010 As Global.XCM.BT_MultiComboBox

    '''<summary>
    '''lbl054MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl054MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''lbl055MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl055MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''txt056MEN130F010 コントロール
    '''</summary>
    Private WithEvents txt056MEN130F010 As Global.XCM.BT_TextBox

    '''<summary>
    '''lbl057MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl057MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''lbl059MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl059MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''cmb060MEN130F010 コントロール
    '''</summary>
    Private WithEvents cmb060MEN130F010 As Global.XCM.BT_MultiComboBox

    '''<summary>
    '''lbl061MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl061MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''lbl062MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl062MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''cmb063MEN130F010 コントロール
    '''</summary>
    Private WithEvents cmb063MEN130F010 As Global.XCM.BT_MultiComboBox

    '''<summary>
    '''lbl064MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl064MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''cmb065MEN130F010 コントロール
    '''</summary>
    Private WithEvents cmb065MEN130F010 As Global.XCM.BT_MultiComboBox

    '''<summary>
    '''lbl066MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl066MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''num067MEN130F010 コントロール
    '''</summary>
    Private WithEvents num067MEN130F010 As Global.XCM.BT_Number

    '''<summary>
    '''lbl068MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl068MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''txt069MEN130F010 コントロール
    '''</summary>
    Private WithEvents txt069MEN130F010 As Global.XCM.BT_TextBox

    '''<summary>
    '''lbl070MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl070MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''txt071MEN130F010 コントロール
    '''</summary>
    Private WithEvents txt071MEN130F010 As Global.XCM.BT_TextBox

    '''<summary>
    '''lbl072MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl072MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''num073MEN130F010 コントロール
    '''</summary>
    Private WithEvents num073MEN130F010 As Global.XCM.BT_Number

    '''<summary>
    '''lbl074MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl074MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''lbl075MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl075MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''num076MEN130F010 コントロール
    '''</summary>
    Private WithEvents num076MEN130F010 As Global.XCM.BT_Number

    '''<summary>
    '''lbl077MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl077MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''lbl078MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl078MEN130F010 As Global.System.Windows.Forms.Label

    '''<summary>
    '''cmb079MEN130F010 コントロール
    '''</summary>
    Private WithEvents cmb079MEN130F010 As Global.XCM.BT_MultiComboBox

    '''<summary>
    '''lbl080MEN130F010 コントロール
    '''</summary>
    Private WithEvents lbl080MEN130F010 As Global.System.Windows.Forms.Label

End Class
