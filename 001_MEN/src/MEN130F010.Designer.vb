Partial Class MEN130F010
    Inherits MEN.MEN000F030

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tab001MEN130F010 = New System.Windows.Forms.TabControl()
        Me.tpg002MEN130F010 = New System.Windows.Forms.TabPage()
        Me.btn106MEN130F010 = New System.Windows.Forms.Button()
        Me.num105MEN130F010 = New XCM.BT_Number()
        Me.lbl104MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl103MEN130F010 = New System.Windows.Forms.Label()
        Me.num102MEN130F010 = New XCM.BT_Number()
        Me.lbl101MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl100MEN130F010 = New System.Windows.Forms.Label()
        Me.num099MEN130F010 = New XCM.BT_Number()
        Me.lbl098MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl097MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb096MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl095MEN130F010 = New System.Windows.Forms.Label()
        Me.num094MEN130F010 = New XCM.BT_Number()
        Me.lbl093MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl092MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb091MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl090MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl089MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb088MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl087MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl086MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb085MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl084MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl083MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb082MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl081MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl080MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb079MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl078MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl077MEN130F010 = New System.Windows.Forms.Label()
        Me.num076MEN130F010 = New XCM.BT_Number()
        Me.lbl075MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl074MEN130F010 = New System.Windows.Forms.Label()
        Me.num073MEN130F010 = New XCM.BT_Number()
        Me.lbl072MEN130F010 = New System.Windows.Forms.Label()
        Me.txt071MEN130F010 = New XCM.BT_TextBox()
        Me.lbl070MEN130F010 = New System.Windows.Forms.Label()
        Me.txt069MEN130F010 = New XCM.BT_TextBox()
        Me.lbl068MEN130F010 = New System.Windows.Forms.Label()
        Me.num067MEN130F010 = New XCM.BT_Number()
        Me.lbl066MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb065MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl064MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb063MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl062MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl061MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb060MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl059MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl057MEN130F010 = New System.Windows.Forms.Label()
        Me.txt056MEN130F010 = New XCM.BT_TextBox()
        Me.lbl055MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl054MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb053MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl052MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl051MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb050MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl049MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl048MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb047MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl046MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl045MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb044MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl043MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl042MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb041MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl040MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl039MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb038MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl037MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb036MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl035MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb034MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl033MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb032MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl031MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb030MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl029MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl028MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb027MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl026MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl025MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb024MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl023MEN130F010 = New System.Windows.Forms.Label()
        Me.txt022MEN130F010 = New XCM.BT_TextBox()
        Me.lbl021MEN130F010 = New System.Windows.Forms.Label()
        Me.txt020MEN130F010 = New XCM.BT_TextBox()
        Me.lbl019MEN130F010 = New System.Windows.Forms.Label()
        Me.txt018MEN130F010 = New XCM.BT_TextBox()
        Me.lbl017MEN130F010 = New System.Windows.Forms.Label()
        Me.txt016MEN130F010 = New XCM.BT_TextBox()
        Me.lbl015MEN130F010 = New System.Windows.Forms.Label()
        Me.num014MEN130F010 = New XCM.BT_Number()
        Me.lbl013MEN130F010 = New System.Windows.Forms.Label()
        Me.num012MEN130F010 = New XCM.BT_Number()
        Me.lbl011MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl010MEN130F010 = New System.Windows.Forms.Label()
        Me.num009MEN130F010 = New XCM.BT_Number()
        Me.lbl008MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl007MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb006MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl005MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl004MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl003MEN130F010 = New System.Windows.Forms.Label()
        Me.spc156MEN130F010 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lin147MEN130F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin146MEN130F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin145MEN130F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin144MEN130F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin143MEN130F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin142MEN130F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin141MEN130F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.rct140MEN130F010 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.tpg107MEN130F010 = New System.Windows.Forms.TabPage()
        Me.btn139MEN130F010 = New System.Windows.Forms.Button()
        Me.lbl138MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb137MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl136MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb135MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl134MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb133MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl132MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb131MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl130MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb129MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl128MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb127MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl126MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb125MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl124MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl123MEN130F010 = New System.Windows.Forms.Label()
        Me.num122MEN130F010 = New XCM.BT_Number()
        Me.lbl121MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl120MEN130F010 = New System.Windows.Forms.Label()
        Me.num119MEN130F010 = New XCM.BT_Number()
        Me.lbl118MEN130F010 = New System.Windows.Forms.Label()
        Me.txt117MEN130F010 = New XCM.BT_TextBox()
        Me.lbl116MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl115MEN130F010 = New System.Windows.Forms.Label()
        Me.cmb114MEN130F010 = New XCM.BT_MultiComboBox()
        Me.lbl113MEN130F010 = New System.Windows.Forms.Label()
        Me.txt112MEN130F010 = New XCM.BT_TextBox()
        Me.lbl111MEN130F010 = New System.Windows.Forms.Label()
        Me.num110MEN130F010 = New XCM.BT_Number()
        Me.lbl109MEN130F010 = New System.Windows.Forms.Label()
        Me.lbl108MEN130F010 = New System.Windows.Forms.Label()
        Me.spc157MEN130F010 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lin155MEN130F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin154MEN130F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin153MEN130F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin152MEN130F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin151MEN130F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin150MEN130F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin149MEN130F010 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.rct148MEN130F010 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.txt058MEN130F010 = New XCM.BT_TextBox()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab001MEN130F010.SuspendLayout()
        Me.tpg002MEN130F010.SuspendLayout()
        Me.tpg107MEN130F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl014MEN000F030
        '
        Me.lbl014MEN000F030.Size = New System.Drawing.Size(186, 20)
        '
        'lbl015MEN000F030
        '
        Me.lbl015MEN000F030.Size = New System.Drawing.Size(186, 20)
        '
        'pnl001MEN000F020
        '
        Me.pnl001MEN000F020.Size = New System.Drawing.Size(1188, 55)
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(1190, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(321, 35)
        Me.lbl002MEN000F010.Text = "D P C 2 0 0 6 登 録"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(321, 35)
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(1977, 4)
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(1977, 29)
        '
        'btn006MEN000F010
        '
        Me.btn006MEN000F010.Location = New System.Drawing.Point(1737, 123)
        '
        'btn007MEN000F010
        '
        Me.btn007MEN000F010.Location = New System.Drawing.Point(1827, 123)
        '
        'btn008MEN000F010
        '
        Me.btn008MEN000F010.Location = New System.Drawing.Point(1917, 123)
        '
        'btn009MEN000F010
        '
        Me.btn009MEN000F010.Location = New System.Drawing.Point(2007, 123)
        '
        'btn010MEN000F010
        '
        Me.btn010MEN000F010.Location = New System.Drawing.Point(2097, 123)
        '
        'btn011MEN000F010
        '
        Me.btn011MEN000F010.Location = New System.Drawing.Point(1557, 169)
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Location = New System.Drawing.Point(1647, 169)
        '
        'btn013MEN000F010
        '
        Me.btn013MEN000F010.Location = New System.Drawing.Point(1737, 169)
        '
        'btn014MEN000F010
        '
        Me.btn014MEN000F010.Location = New System.Drawing.Point(1827, 169)
        '
        'btn015MEN000F010
        '
        Me.btn015MEN000F010.Location = New System.Drawing.Point(1008, 7)
        Me.btn015MEN000F010.Text = "保存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn015MEN000F010.Visible = True
        '
        'btn016MEN000F010
        '
        Me.btn016MEN000F010.Location = New System.Drawing.Point(1917, 169)
        '
        'btn017MEN000F010
        '
        Me.btn017MEN000F010.Location = New System.Drawing.Point(2007, 169)
        '
        'btn018MEN000F010
        '
        Me.btn018MEN000F010.CausesValidation = True
        Me.btn018MEN000F010.Location = New System.Drawing.Point(1098, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(2097, 169)
        '
        'tab001MEN130F010
        '
        Me.tab001MEN130F010.Controls.Add(Me.tpg002MEN130F010)
        Me.tab001MEN130F010.Controls.Add(Me.tpg107MEN130F010)
        Me.tab001MEN130F010.Location = New System.Drawing.Point(2, 115)
        Me.tab001MEN130F010.Name = "tab001MEN130F010"
        Me.tab001MEN130F010.SelectedIndex = 0
        Me.tab001MEN130F010.Size = New System.Drawing.Size(1188, 552)
        Me.tab001MEN130F010.TabIndex = 0
        '
        'tpg002MEN130F010
        '
        Me.tpg002MEN130F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg002MEN130F010.Controls.Add(Me.txt058MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.btn106MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.num105MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl104MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl103MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.num102MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl101MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl100MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.num099MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl098MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl097MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb096MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl095MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.num094MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl093MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl092MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb091MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl090MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl089MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb088MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl087MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl086MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb085MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl084MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl083MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb082MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl081MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl080MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb079MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl078MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl077MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.num076MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl075MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl074MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.num073MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl072MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.txt071MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl070MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.txt069MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl068MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.num067MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl066MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb065MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl064MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb063MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl062MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl061MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb060MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl059MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl057MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.txt056MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl055MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl054MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb053MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl052MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl051MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb050MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl049MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl048MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb047MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl046MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl045MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb044MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl043MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl042MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb041MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl040MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl039MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb038MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl037MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb036MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl035MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb034MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl033MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb032MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl031MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb030MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl029MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl028MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb027MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl026MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl025MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb024MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl023MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.txt022MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl021MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.txt020MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl019MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.txt018MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl017MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.txt016MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl015MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.num014MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl013MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.num012MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl011MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl010MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.num009MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl008MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl007MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.cmb006MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl005MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl004MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.lbl003MEN130F010)
        Me.tpg002MEN130F010.Controls.Add(Me.spc156MEN130F010)
        Me.tpg002MEN130F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg002MEN130F010.Name = "tpg002MEN130F010"
        Me.tpg002MEN130F010.Size = New System.Drawing.Size(1180, 523)
        Me.tpg002MEN130F010.TabIndex = 0
        Me.tpg002MEN130F010.Text = "　　　DPC1　　　"
        '
        'btn106MEN130F010
        '
        Me.btn106MEN130F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn106MEN130F010.Location = New System.Drawing.Point(1089, 477)
        Me.btn106MEN130F010.Name = "btn106MEN130F010"
        Me.btn106MEN130F010.Size = New System.Drawing.Size(85, 40)
        Me.btn106MEN130F010.TabIndex = 0
        Me.btn106MEN130F010.TabStop = False
        Me.btn106MEN130F010.Text = "次へ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F10)"
        Me.btn106MEN130F010.UseVisualStyleBackColor = True
        '
        'num105MEN130F010
        '
        Me.num105MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num105MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num105MEN130F010.Location = New System.Drawing.Point(955, 496)
        Me.num105MEN130F010.Maximum = "999"
        Me.num105MEN130F010.MaxLength = 3
        Me.num105MEN130F010.Minimum = "0"
        Me.num105MEN130F010.Name = "num105MEN130F010"
        Me.num105MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.num105MEN130F010.TabIndex = 40
        Me.num105MEN130F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl104MEN130F010
        '
        Me.lbl104MEN130F010.Location = New System.Drawing.Point(595, 499)
        Me.lbl104MEN130F010.Name = "lbl104MEN130F010"
        Me.lbl104MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl104MEN130F010.TabIndex = 0
        Me.lbl104MEN130F010.Text = "DPC40"
        '
        'lbl103MEN130F010
        '
        Me.lbl103MEN130F010.Location = New System.Drawing.Point(1033, 475)
        Me.lbl103MEN130F010.Name = "lbl103MEN130F010"
        Me.lbl103MEN130F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl103MEN130F010.TabIndex = 0
        Me.lbl103MEN130F010.Text = "日"
        '
        'num102MEN130F010
        '
        Me.num102MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num102MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num102MEN130F010.Location = New System.Drawing.Point(955, 472)
        Me.num102MEN130F010.Maximum = "9999"
        Me.num102MEN130F010.MaxLength = 4
        Me.num102MEN130F010.Minimum = "0"
        Me.num102MEN130F010.Name = "num102MEN130F010"
        Me.num102MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.num102MEN130F010.TabIndex = 39
        Me.num102MEN130F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl101MEN130F010
        '
        Me.lbl101MEN130F010.Location = New System.Drawing.Point(595, 475)
        Me.lbl101MEN130F010.Name = "lbl101MEN130F010"
        Me.lbl101MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl101MEN130F010.TabIndex = 0
        Me.lbl101MEN130F010.Text = "DPC39"
        '
        'lbl100MEN130F010
        '
        Me.lbl100MEN130F010.Location = New System.Drawing.Point(1033, 451)
        Me.lbl100MEN130F010.Name = "lbl100MEN130F010"
        Me.lbl100MEN130F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl100MEN130F010.TabIndex = 0
        Me.lbl100MEN130F010.Text = "日"
        '
        'num099MEN130F010
        '
        Me.num099MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num099MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num099MEN130F010.Location = New System.Drawing.Point(955, 448)
        Me.num099MEN130F010.Maximum = "9999"
        Me.num099MEN130F010.MaxLength = 4
        Me.num099MEN130F010.Minimum = "0"
        Me.num099MEN130F010.Name = "num099MEN130F010"
        Me.num099MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.num099MEN130F010.TabIndex = 38
        Me.num099MEN130F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl098MEN130F010
        '
        Me.lbl098MEN130F010.Location = New System.Drawing.Point(595, 451)
        Me.lbl098MEN130F010.Name = "lbl098MEN130F010"
        Me.lbl098MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl098MEN130F010.TabIndex = 0
        Me.lbl098MEN130F010.Text = "DPC38"
        '
        'lbl097MEN130F010
        '
        Me.lbl097MEN130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl097MEN130F010.Location = New System.Drawing.Point(1024, 426)
        Me.lbl097MEN130F010.Name = "lbl097MEN130F010"
        Me.lbl097MEN130F010.Size = New System.Drawing.Size(106, 20)
        Me.lbl097MEN130F010.TabIndex = 0
        Me.lbl097MEN130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb096MEN130F010
        '
        Me.cmb096MEN130F010.ColWidths = New String() {"1", "12"}
        Me.cmb096MEN130F010.DisplayMemberEx = ""
        Me.cmb096MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb096MEN130F010.DropDownWidth = 119
        Me.cmb096MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb096MEN130F010.LinkControl = "lbl097MEN130F010"
        Me.cmb096MEN130F010.Location = New System.Drawing.Point(955, 424)
        Me.cmb096MEN130F010.MaxLength = 1
        Me.cmb096MEN130F010.Name = "cmb096MEN130F010"
        Me.cmb096MEN130F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb096MEN130F010.TabIndex = 37
        '
        'lbl095MEN130F010
        '
        Me.lbl095MEN130F010.Location = New System.Drawing.Point(595, 427)
        Me.lbl095MEN130F010.Name = "lbl095MEN130F010"
        Me.lbl095MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl095MEN130F010.TabIndex = 0
        Me.lbl095MEN130F010.Text = "DPC37"
        '
        'num094MEN130F010
        '
        Me.num094MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num094MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num094MEN130F010.Location = New System.Drawing.Point(955, 400)
        Me.num094MEN130F010.Maximum = "99"
        Me.num094MEN130F010.MaxLength = 2
        Me.num094MEN130F010.Minimum = "0"
        Me.num094MEN130F010.Name = "num094MEN130F010"
        Me.num094MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.num094MEN130F010.TabIndex = 36
        Me.num094MEN130F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl093MEN130F010
        '
        Me.lbl093MEN130F010.Location = New System.Drawing.Point(595, 403)
        Me.lbl093MEN130F010.Name = "lbl093MEN130F010"
        Me.lbl093MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl093MEN130F010.TabIndex = 0
        Me.lbl093MEN130F010.Text = "DPC36"
        '
        'lbl092MEN130F010
        '
        Me.lbl092MEN130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl092MEN130F010.Location = New System.Drawing.Point(1024, 374)
        Me.lbl092MEN130F010.Name = "lbl092MEN130F010"
        Me.lbl092MEN130F010.Size = New System.Drawing.Size(106, 20)
        Me.lbl092MEN130F010.TabIndex = 0
        Me.lbl092MEN130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb091MEN130F010
        '
        Me.cmb091MEN130F010.ColWidths = New String() {"1", "6"}
        Me.cmb091MEN130F010.DisplayMemberEx = ""
        Me.cmb091MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb091MEN130F010.DropDownWidth = 72
        Me.cmb091MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb091MEN130F010.LinkControl = "lbl092MEN130F010"
        Me.cmb091MEN130F010.Location = New System.Drawing.Point(955, 372)
        Me.cmb091MEN130F010.MaxLength = 1
        Me.cmb091MEN130F010.Name = "cmb091MEN130F010"
        Me.cmb091MEN130F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb091MEN130F010.TabIndex = 35
        '
        'lbl090MEN130F010
        '
        Me.lbl090MEN130F010.Location = New System.Drawing.Point(595, 375)
        Me.lbl090MEN130F010.Name = "lbl090MEN130F010"
        Me.lbl090MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl090MEN130F010.TabIndex = 0
        Me.lbl090MEN130F010.Text = "DPC35"
        '
        'lbl089MEN130F010
        '
        Me.lbl089MEN130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl089MEN130F010.Location = New System.Drawing.Point(1024, 350)
        Me.lbl089MEN130F010.Name = "lbl089MEN130F010"
        Me.lbl089MEN130F010.Size = New System.Drawing.Size(106, 20)
        Me.lbl089MEN130F010.TabIndex = 0
        Me.lbl089MEN130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb088MEN130F010
        '
        Me.cmb088MEN130F010.ColWidths = New String() {"1", "6"}
        Me.cmb088MEN130F010.DisplayMemberEx = ""
        Me.cmb088MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb088MEN130F010.DropDownWidth = 72
        Me.cmb088MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb088MEN130F010.LinkControl = "lbl089MEN130F010"
        Me.cmb088MEN130F010.Location = New System.Drawing.Point(955, 348)
        Me.cmb088MEN130F010.MaxLength = 1
        Me.cmb088MEN130F010.Name = "cmb088MEN130F010"
        Me.cmb088MEN130F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb088MEN130F010.TabIndex = 34
        '
        'lbl087MEN130F010
        '
        Me.lbl087MEN130F010.Location = New System.Drawing.Point(595, 351)
        Me.lbl087MEN130F010.Name = "lbl087MEN130F010"
        Me.lbl087MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl087MEN130F010.TabIndex = 0
        Me.lbl087MEN130F010.Text = "DPC34"
        '
        'lbl086MEN130F010
        '
        Me.lbl086MEN130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl086MEN130F010.Location = New System.Drawing.Point(1024, 326)
        Me.lbl086MEN130F010.Name = "lbl086MEN130F010"
        Me.lbl086MEN130F010.Size = New System.Drawing.Size(106, 20)
        Me.lbl086MEN130F010.TabIndex = 0
        Me.lbl086MEN130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb085MEN130F010
        '
        Me.cmb085MEN130F010.ColWidths = New String() {"1", "6"}
        Me.cmb085MEN130F010.DisplayMemberEx = ""
        Me.cmb085MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb085MEN130F010.DropDownWidth = 72
        Me.cmb085MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb085MEN130F010.LinkControl = "lbl086MEN130F010"
        Me.cmb085MEN130F010.Location = New System.Drawing.Point(955, 324)
        Me.cmb085MEN130F010.MaxLength = 1
        Me.cmb085MEN130F010.Name = "cmb085MEN130F010"
        Me.cmb085MEN130F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb085MEN130F010.TabIndex = 33
        '
        'lbl084MEN130F010
        '
        Me.lbl084MEN130F010.Location = New System.Drawing.Point(595, 327)
        Me.lbl084MEN130F010.Name = "lbl084MEN130F010"
        Me.lbl084MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl084MEN130F010.TabIndex = 0
        Me.lbl084MEN130F010.Text = "DPC33"
        '
        'lbl083MEN130F010
        '
        Me.lbl083MEN130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl083MEN130F010.Location = New System.Drawing.Point(1024, 302)
        Me.lbl083MEN130F010.Name = "lbl083MEN130F010"
        Me.lbl083MEN130F010.Size = New System.Drawing.Size(106, 20)
        Me.lbl083MEN130F010.TabIndex = 0
        Me.lbl083MEN130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb082MEN130F010
        '
        Me.cmb082MEN130F010.ColWidths = New String() {"1", "6"}
        Me.cmb082MEN130F010.DisplayMemberEx = ""
        Me.cmb082MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb082MEN130F010.DropDownWidth = 72
        Me.cmb082MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb082MEN130F010.LinkControl = "lbl083MEN130F010"
        Me.cmb082MEN130F010.Location = New System.Drawing.Point(955, 300)
        Me.cmb082MEN130F010.MaxLength = 1
        Me.cmb082MEN130F010.Name = "cmb082MEN130F010"
        Me.cmb082MEN130F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb082MEN130F010.TabIndex = 32
        '
        'lbl081MEN130F010
        '
        Me.lbl081MEN130F010.Location = New System.Drawing.Point(595, 303)
        Me.lbl081MEN130F010.Name = "lbl081MEN130F010"
        Me.lbl081MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl081MEN130F010.TabIndex = 0
        Me.lbl081MEN130F010.Text = "DPC32"
        '
        'lbl080MEN130F010
        '
        Me.lbl080MEN130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl080MEN130F010.Location = New System.Drawing.Point(1024, 277)
        Me.lbl080MEN130F010.Name = "lbl080MEN130F010"
        Me.lbl080MEN130F010.Size = New System.Drawing.Size(106, 20)
        Me.lbl080MEN130F010.TabIndex = 0
        Me.lbl080MEN130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb079MEN130F010
        '
        Me.cmb079MEN130F010.ColWidths = New String() {"1", "6"}
        Me.cmb079MEN130F010.DisplayMemberEx = ""
        Me.cmb079MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb079MEN130F010.DropDownWidth = 72
        Me.cmb079MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb079MEN130F010.LinkControl = "lbl080MEN130F010"
        Me.cmb079MEN130F010.Location = New System.Drawing.Point(955, 276)
        Me.cmb079MEN130F010.MaxLength = 1
        Me.cmb079MEN130F010.Name = "cmb079MEN130F010"
        Me.cmb079MEN130F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb079MEN130F010.TabIndex = 31
        '
        'lbl078MEN130F010
        '
        Me.lbl078MEN130F010.Location = New System.Drawing.Point(595, 279)
        Me.lbl078MEN130F010.Name = "lbl078MEN130F010"
        Me.lbl078MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl078MEN130F010.TabIndex = 0
        Me.lbl078MEN130F010.Text = "DPC31"
        '
        'lbl077MEN130F010
        '
        Me.lbl077MEN130F010.Location = New System.Drawing.Point(1033, 252)
        Me.lbl077MEN130F010.Name = "lbl077MEN130F010"
        Me.lbl077MEN130F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl077MEN130F010.TabIndex = 0
        Me.lbl077MEN130F010.Text = "時間"
        '
        'num076MEN130F010
        '
        Me.num076MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num076MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num076MEN130F010.Location = New System.Drawing.Point(955, 248)
        Me.num076MEN130F010.Maximum = "999999"
        Me.num076MEN130F010.MaxLength = 6
        Me.num076MEN130F010.Minimum = "0"
        Me.num076MEN130F010.Name = "num076MEN130F010"
        Me.num076MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.num076MEN130F010.TabIndex = 30
        Me.num076MEN130F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl075MEN130F010
        '
        Me.lbl075MEN130F010.Location = New System.Drawing.Point(595, 251)
        Me.lbl075MEN130F010.Name = "lbl075MEN130F010"
        Me.lbl075MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl075MEN130F010.TabIndex = 0
        Me.lbl075MEN130F010.Text = "DPC30"
        '
        'lbl074MEN130F010
        '
        Me.lbl074MEN130F010.Location = New System.Drawing.Point(1033, 228)
        Me.lbl074MEN130F010.Name = "lbl074MEN130F010"
        Me.lbl074MEN130F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl074MEN130F010.TabIndex = 0
        Me.lbl074MEN130F010.Text = "時間"
        '
        'num073MEN130F010
        '
        Me.num073MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num073MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num073MEN130F010.Location = New System.Drawing.Point(955, 224)
        Me.num073MEN130F010.Maximum = "999999"
        Me.num073MEN130F010.MaxLength = 6
        Me.num073MEN130F010.Minimum = "0"
        Me.num073MEN130F010.Name = "num073MEN130F010"
        Me.num073MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.num073MEN130F010.TabIndex = 29
        Me.num073MEN130F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl072MEN130F010
        '
        Me.lbl072MEN130F010.Location = New System.Drawing.Point(595, 227)
        Me.lbl072MEN130F010.Name = "lbl072MEN130F010"
        Me.lbl072MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl072MEN130F010.TabIndex = 0
        Me.lbl072MEN130F010.Text = "DPC29"
        '
        'txt071MEN130F010
        '
        Me.txt071MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt071MEN130F010.Location = New System.Drawing.Point(955, 200)
        Me.txt071MEN130F010.MaxByteLength = 50
        Me.txt071MEN130F010.MaxLength = 50
        Me.txt071MEN130F010.Name = "txt071MEN130F010"
        Me.txt071MEN130F010.Size = New System.Drawing.Size(175, 22)
        Me.txt071MEN130F010.TabIndex = 28
        '
        'lbl070MEN130F010
        '
        Me.lbl070MEN130F010.Location = New System.Drawing.Point(595, 203)
        Me.lbl070MEN130F010.Name = "lbl070MEN130F010"
        Me.lbl070MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl070MEN130F010.TabIndex = 0
        Me.lbl070MEN130F010.Text = "DPC28"
        '
        'txt069MEN130F010
        '
        Me.txt069MEN130F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt069MEN130F010.Location = New System.Drawing.Point(955, 176)
        Me.txt069MEN130F010.MaxByteLength = 50
        Me.txt069MEN130F010.MaxLength = 50
        Me.txt069MEN130F010.Name = "txt069MEN130F010"
        Me.txt069MEN130F010.Size = New System.Drawing.Size(175, 22)
        Me.txt069MEN130F010.TabIndex = 27
        '
        'lbl068MEN130F010
        '
        Me.lbl068MEN130F010.Location = New System.Drawing.Point(595, 179)
        Me.lbl068MEN130F010.Name = "lbl068MEN130F010"
        Me.lbl068MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl068MEN130F010.TabIndex = 0
        Me.lbl068MEN130F010.Text = "DPC27"
        '
        'num067MEN130F010
        '
        Me.num067MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num067MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num067MEN130F010.Location = New System.Drawing.Point(955, 152)
        Me.num067MEN130F010.Maximum = "999"
        Me.num067MEN130F010.MaxLength = 3
        Me.num067MEN130F010.Minimum = "0"
        Me.num067MEN130F010.Name = "num067MEN130F010"
        Me.num067MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.num067MEN130F010.TabIndex = 26
        Me.num067MEN130F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl066MEN130F010
        '
        Me.lbl066MEN130F010.Location = New System.Drawing.Point(595, 155)
        Me.lbl066MEN130F010.Name = "lbl066MEN130F010"
        Me.lbl066MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl066MEN130F010.TabIndex = 0
        Me.lbl066MEN130F010.Text = "DPC26"
        '
        'cmb065MEN130F010
        '
        Me.cmb065MEN130F010.ColWidths = New String() {"4"}
        Me.cmb065MEN130F010.DisplayMemberEx = ""
        Me.cmb065MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb065MEN130F010.DropDownWidth = 100
        Me.cmb065MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb065MEN130F010.LinkControl = ""
        Me.cmb065MEN130F010.Location = New System.Drawing.Point(955, 124)
        Me.cmb065MEN130F010.MaxLength = 4
        Me.cmb065MEN130F010.Name = "cmb065MEN130F010"
        Me.cmb065MEN130F010.Size = New System.Drawing.Size(100, 23)
        Me.cmb065MEN130F010.TabIndex = 25
        '
        'lbl064MEN130F010
        '
        Me.lbl064MEN130F010.Location = New System.Drawing.Point(595, 127)
        Me.lbl064MEN130F010.Name = "lbl064MEN130F010"
        Me.lbl064MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl064MEN130F010.TabIndex = 0
        Me.lbl064MEN130F010.Text = "DPC25"
        '
        'cmb063MEN130F010
        '
        Me.cmb063MEN130F010.ColWidths = New String() {"4"}
        Me.cmb063MEN130F010.DisplayMemberEx = ""
        Me.cmb063MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb063MEN130F010.DropDownWidth = 100
        Me.cmb063MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb063MEN130F010.LinkControl = ""
        Me.cmb063MEN130F010.Location = New System.Drawing.Point(955, 100)
        Me.cmb063MEN130F010.MaxLength = 4
        Me.cmb063MEN130F010.Name = "cmb063MEN130F010"
        Me.cmb063MEN130F010.Size = New System.Drawing.Size(100, 23)
        Me.cmb063MEN130F010.TabIndex = 24
        '
        'lbl062MEN130F010
        '
        Me.lbl062MEN130F010.Location = New System.Drawing.Point(595, 103)
        Me.lbl062MEN130F010.Name = "lbl062MEN130F010"
        Me.lbl062MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl062MEN130F010.TabIndex = 0
        Me.lbl062MEN130F010.Text = "DPC24"
        '
        'lbl061MEN130F010
        '
        Me.lbl061MEN130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl061MEN130F010.Location = New System.Drawing.Point(1024, 77)
        Me.lbl061MEN130F010.Name = "lbl061MEN130F010"
        Me.lbl061MEN130F010.Size = New System.Drawing.Size(106, 20)
        Me.lbl061MEN130F010.TabIndex = 0
        Me.lbl061MEN130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb060MEN130F010
        '
        Me.cmb060MEN130F010.ColWidths = New String() {"2", "6"}
        Me.cmb060MEN130F010.DisplayMemberEx = ""
        Me.cmb060MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb060MEN130F010.DropDownWidth = 80
        Me.cmb060MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb060MEN130F010.LinkControl = "lbl061MEN130F010"
        Me.cmb060MEN130F010.Location = New System.Drawing.Point(955, 76)
        Me.cmb060MEN130F010.MaxLength = 2
        Me.cmb060MEN130F010.Name = "cmb060MEN130F010"
        Me.cmb060MEN130F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb060MEN130F010.TabIndex = 23
        '
        'lbl059MEN130F010
        '
        Me.lbl059MEN130F010.Location = New System.Drawing.Point(595, 79)
        Me.lbl059MEN130F010.Name = "lbl059MEN130F010"
        Me.lbl059MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl059MEN130F010.TabIndex = 0
        Me.lbl059MEN130F010.Text = "DPC23"
        '
        'lbl057MEN130F010
        '
        Me.lbl057MEN130F010.Location = New System.Drawing.Point(595, 55)
        Me.lbl057MEN130F010.Name = "lbl057MEN130F010"
        Me.lbl057MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl057MEN130F010.TabIndex = 0
        Me.lbl057MEN130F010.Text = "DPC22"
        '
        'txt056MEN130F010
        '
        Me.txt056MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt056MEN130F010.Location = New System.Drawing.Point(955, 28)
        Me.txt056MEN130F010.MaxByteLength = 5
        Me.txt056MEN130F010.MaxLength = 5
        Me.txt056MEN130F010.Name = "txt056MEN130F010"
        Me.txt056MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.txt056MEN130F010.TabIndex = 21
        '
        'lbl055MEN130F010
        '
        Me.lbl055MEN130F010.Location = New System.Drawing.Point(595, 31)
        Me.lbl055MEN130F010.Name = "lbl055MEN130F010"
        Me.lbl055MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl055MEN130F010.TabIndex = 0
        Me.lbl055MEN130F010.Text = "DPC21"
        '
        'lbl054MEN130F010
        '
        Me.lbl054MEN130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl054MEN130F010.Location = New System.Drawing.Point(437, 498)
        Me.lbl054MEN130F010.Name = "lbl054MEN130F010"
        Me.lbl054MEN130F010.Size = New System.Drawing.Size(106, 20)
        Me.lbl054MEN130F010.TabIndex = 0
        Me.lbl054MEN130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb053MEN130F010
        '
        Me.cmb053MEN130F010.ColWidths = New String() {"1", "12"}
        Me.cmb053MEN130F010.DisplayMemberEx = ""
        Me.cmb053MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb053MEN130F010.DropDownWidth = 119
        Me.cmb053MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb053MEN130F010.LinkControl = "lbl054MEN130F010"
        Me.cmb053MEN130F010.Location = New System.Drawing.Point(368, 496)
        Me.cmb053MEN130F010.MaxLength = 1
        Me.cmb053MEN130F010.Name = "cmb053MEN130F010"
        Me.cmb053MEN130F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb053MEN130F010.TabIndex = 20
        '
        'lbl052MEN130F010
        '
        Me.lbl052MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl052MEN130F010.Location = New System.Drawing.Point(8, 499)
        Me.lbl052MEN130F010.Name = "lbl052MEN130F010"
        Me.lbl052MEN130F010.Size = New System.Drawing.Size(350, 12)
        Me.lbl052MEN130F010.TabIndex = 0
        Me.lbl052MEN130F010.Text = "DPC20"
        '
        'lbl051MEN130F010
        '
        Me.lbl051MEN130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl051MEN130F010.Location = New System.Drawing.Point(437, 474)
        Me.lbl051MEN130F010.Name = "lbl051MEN130F010"
        Me.lbl051MEN130F010.Size = New System.Drawing.Size(106, 20)
        Me.lbl051MEN130F010.TabIndex = 0
        Me.lbl051MEN130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb050MEN130F010
        '
        Me.cmb050MEN130F010.ColWidths = New String() {"1", "12"}
        Me.cmb050MEN130F010.DisplayMemberEx = ""
        Me.cmb050MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb050MEN130F010.DropDownWidth = 119
        Me.cmb050MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb050MEN130F010.LinkControl = "lbl051MEN130F010"
        Me.cmb050MEN130F010.Location = New System.Drawing.Point(368, 472)
        Me.cmb050MEN130F010.MaxLength = 1
        Me.cmb050MEN130F010.Name = "cmb050MEN130F010"
        Me.cmb050MEN130F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb050MEN130F010.TabIndex = 19
        '
        'lbl049MEN130F010
        '
        Me.lbl049MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl049MEN130F010.Location = New System.Drawing.Point(8, 475)
        Me.lbl049MEN130F010.Name = "lbl049MEN130F010"
        Me.lbl049MEN130F010.Size = New System.Drawing.Size(350, 11)
        Me.lbl049MEN130F010.TabIndex = 0
        Me.lbl049MEN130F010.Text = "DPC19"
        '
        'lbl048MEN130F010
        '
        Me.lbl048MEN130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl048MEN130F010.Location = New System.Drawing.Point(437, 450)
        Me.lbl048MEN130F010.Name = "lbl048MEN130F010"
        Me.lbl048MEN130F010.Size = New System.Drawing.Size(106, 20)
        Me.lbl048MEN130F010.TabIndex = 0
        Me.lbl048MEN130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb047MEN130F010
        '
        Me.cmb047MEN130F010.ColWidths = New String() {"1", "6"}
        Me.cmb047MEN130F010.DisplayMemberEx = ""
        Me.cmb047MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb047MEN130F010.DropDownWidth = 72
        Me.cmb047MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb047MEN130F010.LinkControl = "lbl048MEN130F010"
        Me.cmb047MEN130F010.Location = New System.Drawing.Point(368, 448)
        Me.cmb047MEN130F010.MaxLength = 1
        Me.cmb047MEN130F010.Name = "cmb047MEN130F010"
        Me.cmb047MEN130F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb047MEN130F010.TabIndex = 18
        '
        'lbl046MEN130F010
        '
        Me.lbl046MEN130F010.Location = New System.Drawing.Point(8, 451)
        Me.lbl046MEN130F010.Name = "lbl046MEN130F010"
        Me.lbl046MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl046MEN130F010.TabIndex = 0
        Me.lbl046MEN130F010.Text = "DPC18"
        '
        'lbl045MEN130F010
        '
        Me.lbl045MEN130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl045MEN130F010.Location = New System.Drawing.Point(437, 426)
        Me.lbl045MEN130F010.Name = "lbl045MEN130F010"
        Me.lbl045MEN130F010.Size = New System.Drawing.Size(106, 20)
        Me.lbl045MEN130F010.TabIndex = 0
        Me.lbl045MEN130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb044MEN130F010
        '
        Me.cmb044MEN130F010.ColWidths = New String() {"1", "6"}
        Me.cmb044MEN130F010.DisplayMemberEx = ""
        Me.cmb044MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb044MEN130F010.DropDownWidth = 72
        Me.cmb044MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb044MEN130F010.LinkControl = "lbl045MEN130F010"
        Me.cmb044MEN130F010.Location = New System.Drawing.Point(368, 424)
        Me.cmb044MEN130F010.MaxLength = 1
        Me.cmb044MEN130F010.Name = "cmb044MEN130F010"
        Me.cmb044MEN130F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb044MEN130F010.TabIndex = 17
        '
        'lbl043MEN130F010
        '
        Me.lbl043MEN130F010.Location = New System.Drawing.Point(8, 427)
        Me.lbl043MEN130F010.Name = "lbl043MEN130F010"
        Me.lbl043MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl043MEN130F010.TabIndex = 0
        Me.lbl043MEN130F010.Text = "DPC17"
        '
        'lbl042MEN130F010
        '
        Me.lbl042MEN130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl042MEN130F010.Location = New System.Drawing.Point(437, 402)
        Me.lbl042MEN130F010.Name = "lbl042MEN130F010"
        Me.lbl042MEN130F010.Size = New System.Drawing.Size(106, 20)
        Me.lbl042MEN130F010.TabIndex = 0
        Me.lbl042MEN130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb041MEN130F010
        '
        Me.cmb041MEN130F010.ColWidths = New String() {"1", "12"}
        Me.cmb041MEN130F010.DisplayMemberEx = ""
        Me.cmb041MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb041MEN130F010.DropDownWidth = 119
        Me.cmb041MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb041MEN130F010.LinkControl = "lbl042MEN130F010"
        Me.cmb041MEN130F010.Location = New System.Drawing.Point(368, 400)
        Me.cmb041MEN130F010.MaxLength = 1
        Me.cmb041MEN130F010.Name = "cmb041MEN130F010"
        Me.cmb041MEN130F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb041MEN130F010.TabIndex = 16
        '
        'lbl040MEN130F010
        '
        Me.lbl040MEN130F010.Location = New System.Drawing.Point(8, 403)
        Me.lbl040MEN130F010.Name = "lbl040MEN130F010"
        Me.lbl040MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl040MEN130F010.TabIndex = 0
        Me.lbl040MEN130F010.Text = "DPC16"
        '
        'lbl039MEN130F010
        '
        Me.lbl039MEN130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl039MEN130F010.Location = New System.Drawing.Point(437, 374)
        Me.lbl039MEN130F010.Name = "lbl039MEN130F010"
        Me.lbl039MEN130F010.Size = New System.Drawing.Size(106, 20)
        Me.lbl039MEN130F010.TabIndex = 0
        Me.lbl039MEN130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb038MEN130F010
        '
        Me.cmb038MEN130F010.ColWidths = New String() {"1", "6"}
        Me.cmb038MEN130F010.DisplayMemberEx = ""
        Me.cmb038MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb038MEN130F010.DropDownWidth = 72
        Me.cmb038MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb038MEN130F010.LinkControl = "lbl039MEN130F010"
        Me.cmb038MEN130F010.Location = New System.Drawing.Point(368, 372)
        Me.cmb038MEN130F010.MaxLength = 1
        Me.cmb038MEN130F010.Name = "cmb038MEN130F010"
        Me.cmb038MEN130F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb038MEN130F010.TabIndex = 15
        '
        'lbl037MEN130F010
        '
        Me.lbl037MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl037MEN130F010.Location = New System.Drawing.Point(8, 375)
        Me.lbl037MEN130F010.Name = "lbl037MEN130F010"
        Me.lbl037MEN130F010.Size = New System.Drawing.Size(350, 13)
        Me.lbl037MEN130F010.TabIndex = 0
        Me.lbl037MEN130F010.Text = "DPC15"
        '
        'cmb036MEN130F010
        '
        Me.cmb036MEN130F010.ColWidths = New String() {"3"}
        Me.cmb036MEN130F010.DisplayMemberEx = ""
        Me.cmb036MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb036MEN130F010.DropDownWidth = 66
        Me.cmb036MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb036MEN130F010.LinkControl = ""
        Me.cmb036MEN130F010.Location = New System.Drawing.Point(368, 348)
        Me.cmb036MEN130F010.MaxLength = 3
        Me.cmb036MEN130F010.Name = "cmb036MEN130F010"
        Me.cmb036MEN130F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb036MEN130F010.TabIndex = 14
        '
        'lbl035MEN130F010
        '
        Me.lbl035MEN130F010.Location = New System.Drawing.Point(8, 351)
        Me.lbl035MEN130F010.Name = "lbl035MEN130F010"
        Me.lbl035MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl035MEN130F010.TabIndex = 0
        Me.lbl035MEN130F010.Text = "DPC14"
        '
        'cmb034MEN130F010
        '
        Me.cmb034MEN130F010.ColWidths = New String() {"12"}
        Me.cmb034MEN130F010.DisplayMemberEx = ""
        Me.cmb034MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb034MEN130F010.DropDownWidth = 120
        Me.cmb034MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb034MEN130F010.LinkControl = ""
        Me.cmb034MEN130F010.Location = New System.Drawing.Point(368, 324)
        Me.cmb034MEN130F010.MaxLength = 12
        Me.cmb034MEN130F010.Name = "cmb034MEN130F010"
        Me.cmb034MEN130F010.Size = New System.Drawing.Size(120, 23)
        Me.cmb034MEN130F010.TabIndex = 13
        '
        'lbl033MEN130F010
        '
        Me.lbl033MEN130F010.Location = New System.Drawing.Point(8, 327)
        Me.lbl033MEN130F010.Name = "lbl033MEN130F010"
        Me.lbl033MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl033MEN130F010.TabIndex = 0
        Me.lbl033MEN130F010.Text = "DPC13"
        '
        'cmb032MEN130F010
        '
        Me.cmb032MEN130F010.ColWidths = New String() {"12"}
        Me.cmb032MEN130F010.DisplayMemberEx = ""
        Me.cmb032MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb032MEN130F010.DropDownWidth = 120
        Me.cmb032MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb032MEN130F010.LinkControl = ""
        Me.cmb032MEN130F010.Location = New System.Drawing.Point(368, 300)
        Me.cmb032MEN130F010.MaxLength = 12
        Me.cmb032MEN130F010.Name = "cmb032MEN130F010"
        Me.cmb032MEN130F010.Size = New System.Drawing.Size(120, 23)
        Me.cmb032MEN130F010.TabIndex = 12
        '
        'lbl031MEN130F010
        '
        Me.lbl031MEN130F010.Location = New System.Drawing.Point(8, 303)
        Me.lbl031MEN130F010.Name = "lbl031MEN130F010"
        Me.lbl031MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl031MEN130F010.TabIndex = 0
        Me.lbl031MEN130F010.Text = "DPC12"
        '
        'cmb030MEN130F010
        '
        Me.cmb030MEN130F010.ColWidths = New String() {"12"}
        Me.cmb030MEN130F010.DisplayMemberEx = ""
        Me.cmb030MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb030MEN130F010.DropDownWidth = 120
        Me.cmb030MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb030MEN130F010.LinkControl = ""
        Me.cmb030MEN130F010.Location = New System.Drawing.Point(368, 276)
        Me.cmb030MEN130F010.MaxLength = 12
        Me.cmb030MEN130F010.Name = "cmb030MEN130F010"
        Me.cmb030MEN130F010.Size = New System.Drawing.Size(120, 23)
        Me.cmb030MEN130F010.TabIndex = 11
        '
        'lbl029MEN130F010
        '
        Me.lbl029MEN130F010.Location = New System.Drawing.Point(8, 279)
        Me.lbl029MEN130F010.Name = "lbl029MEN130F010"
        Me.lbl029MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl029MEN130F010.TabIndex = 0
        Me.lbl029MEN130F010.Text = "DPC11"
        '
        'lbl028MEN130F010
        '
        Me.lbl028MEN130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl028MEN130F010.Location = New System.Drawing.Point(437, 249)
        Me.lbl028MEN130F010.Name = "lbl028MEN130F010"
        Me.lbl028MEN130F010.Size = New System.Drawing.Size(106, 20)
        Me.lbl028MEN130F010.TabIndex = 0
        Me.lbl028MEN130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb027MEN130F010
        '
        Me.cmb027MEN130F010.ColWidths = New String() {"1", "6"}
        Me.cmb027MEN130F010.DisplayMemberEx = ""
        Me.cmb027MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb027MEN130F010.DropDownWidth = 72
        Me.cmb027MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb027MEN130F010.LinkControl = "lbl028MEN130F010"
        Me.cmb027MEN130F010.Location = New System.Drawing.Point(368, 248)
        Me.cmb027MEN130F010.MaxLength = 1
        Me.cmb027MEN130F010.Name = "cmb027MEN130F010"
        Me.cmb027MEN130F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb027MEN130F010.TabIndex = 10
        '
        'lbl026MEN130F010
        '
        Me.lbl026MEN130F010.Location = New System.Drawing.Point(8, 251)
        Me.lbl026MEN130F010.Name = "lbl026MEN130F010"
        Me.lbl026MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl026MEN130F010.TabIndex = 0
        Me.lbl026MEN130F010.Text = "DPC10"
        '
        'lbl025MEN130F010
        '
        Me.lbl025MEN130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl025MEN130F010.Location = New System.Drawing.Point(437, 225)
        Me.lbl025MEN130F010.Name = "lbl025MEN130F010"
        Me.lbl025MEN130F010.Size = New System.Drawing.Size(106, 20)
        Me.lbl025MEN130F010.TabIndex = 0
        Me.lbl025MEN130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb024MEN130F010
        '
        Me.cmb024MEN130F010.ColWidths = New String() {"1", "6"}
        Me.cmb024MEN130F010.DisplayMemberEx = ""
        Me.cmb024MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb024MEN130F010.DropDownWidth = 72
        Me.cmb024MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb024MEN130F010.LinkControl = "lbl025MEN130F010"
        Me.cmb024MEN130F010.Location = New System.Drawing.Point(368, 224)
        Me.cmb024MEN130F010.MaxLength = 1
        Me.cmb024MEN130F010.Name = "cmb024MEN130F010"
        Me.cmb024MEN130F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb024MEN130F010.TabIndex = 9
        '
        'lbl023MEN130F010
        '
        Me.lbl023MEN130F010.Location = New System.Drawing.Point(8, 227)
        Me.lbl023MEN130F010.Name = "lbl023MEN130F010"
        Me.lbl023MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl023MEN130F010.TabIndex = 0
        Me.lbl023MEN130F010.Text = "DPC9"
        '
        'txt022MEN130F010
        '
        Me.txt022MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt022MEN130F010.Location = New System.Drawing.Point(368, 200)
        Me.txt022MEN130F010.MaxByteLength = 10
        Me.txt022MEN130F010.MaxLength = 10
        Me.txt022MEN130F010.Name = "txt022MEN130F010"
        Me.txt022MEN130F010.Size = New System.Drawing.Size(175, 22)
        Me.txt022MEN130F010.TabIndex = 8
        '
        'lbl021MEN130F010
        '
        Me.lbl021MEN130F010.Location = New System.Drawing.Point(8, 203)
        Me.lbl021MEN130F010.Name = "lbl021MEN130F010"
        Me.lbl021MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl021MEN130F010.TabIndex = 0
        Me.lbl021MEN130F010.Text = "DPC8"
        '
        'txt020MEN130F010
        '
        Me.txt020MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt020MEN130F010.Location = New System.Drawing.Point(368, 176)
        Me.txt020MEN130F010.MaxByteLength = 10
        Me.txt020MEN130F010.MaxLength = 10
        Me.txt020MEN130F010.Name = "txt020MEN130F010"
        Me.txt020MEN130F010.Size = New System.Drawing.Size(175, 22)
        Me.txt020MEN130F010.TabIndex = 7
        '
        'lbl019MEN130F010
        '
        Me.lbl019MEN130F010.Location = New System.Drawing.Point(8, 179)
        Me.lbl019MEN130F010.Name = "lbl019MEN130F010"
        Me.lbl019MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl019MEN130F010.TabIndex = 0
        Me.lbl019MEN130F010.Text = "DPC7"
        '
        'txt018MEN130F010
        '
        Me.txt018MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt018MEN130F010.Location = New System.Drawing.Point(368, 152)
        Me.txt018MEN130F010.MaxByteLength = 6
        Me.txt018MEN130F010.MaxLength = 6
        Me.txt018MEN130F010.Name = "txt018MEN130F010"
        Me.txt018MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.txt018MEN130F010.TabIndex = 6
        '
        'lbl017MEN130F010
        '
        Me.lbl017MEN130F010.Location = New System.Drawing.Point(8, 155)
        Me.lbl017MEN130F010.Name = "lbl017MEN130F010"
        Me.lbl017MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl017MEN130F010.TabIndex = 0
        Me.lbl017MEN130F010.Text = "DPC6"
        '
        'txt016MEN130F010
        '
        Me.txt016MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt016MEN130F010.Location = New System.Drawing.Point(368, 124)
        Me.txt016MEN130F010.MaxByteLength = 6
        Me.txt016MEN130F010.MaxLength = 6
        Me.txt016MEN130F010.Name = "txt016MEN130F010"
        Me.txt016MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.txt016MEN130F010.TabIndex = 5
        '
        'lbl015MEN130F010
        '
        Me.lbl015MEN130F010.Location = New System.Drawing.Point(8, 127)
        Me.lbl015MEN130F010.Name = "lbl015MEN130F010"
        Me.lbl015MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl015MEN130F010.TabIndex = 0
        Me.lbl015MEN130F010.Text = "DPC5"
        '
        'num014MEN130F010
        '
        Me.num014MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num014MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num014MEN130F010.Location = New System.Drawing.Point(368, 100)
        Me.num014MEN130F010.Maximum = "99999"
        Me.num014MEN130F010.MaxLength = 5
        Me.num014MEN130F010.Minimum = "0"
        Me.num014MEN130F010.Name = "num014MEN130F010"
        Me.num014MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.num014MEN130F010.TabIndex = 4
        Me.num014MEN130F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl013MEN130F010
        '
        Me.lbl013MEN130F010.Location = New System.Drawing.Point(8, 103)
        Me.lbl013MEN130F010.Name = "lbl013MEN130F010"
        Me.lbl013MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl013MEN130F010.TabIndex = 0
        Me.lbl013MEN130F010.Text = "DPC4"
        '
        'num012MEN130F010
        '
        Me.num012MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num012MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num012MEN130F010.Location = New System.Drawing.Point(368, 76)
        Me.num012MEN130F010.Maximum = "99"
        Me.num012MEN130F010.MaxLength = 2
        Me.num012MEN130F010.Minimum = "0"
        Me.num012MEN130F010.Name = "num012MEN130F010"
        Me.num012MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.num012MEN130F010.TabIndex = 3
        Me.num012MEN130F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl011MEN130F010
        '
        Me.lbl011MEN130F010.Location = New System.Drawing.Point(8, 79)
        Me.lbl011MEN130F010.Name = "lbl011MEN130F010"
        Me.lbl011MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl011MEN130F010.TabIndex = 0
        Me.lbl011MEN130F010.Text = "DPC3"
        '
        'lbl010MEN130F010
        '
        Me.lbl010MEN130F010.Location = New System.Drawing.Point(446, 56)
        Me.lbl010MEN130F010.Name = "lbl010MEN130F010"
        Me.lbl010MEN130F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl010MEN130F010.TabIndex = 0
        Me.lbl010MEN130F010.Text = "g"
        '
        'num009MEN130F010
        '
        Me.num009MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num009MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num009MEN130F010.Location = New System.Drawing.Point(368, 52)
        Me.num009MEN130F010.Maximum = "9999"
        Me.num009MEN130F010.MaxLength = 4
        Me.num009MEN130F010.Minimum = "0"
        Me.num009MEN130F010.Name = "num009MEN130F010"
        Me.num009MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.num009MEN130F010.TabIndex = 2
        Me.num009MEN130F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl008MEN130F010
        '
        Me.lbl008MEN130F010.Location = New System.Drawing.Point(8, 55)
        Me.lbl008MEN130F010.Name = "lbl008MEN130F010"
        Me.lbl008MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl008MEN130F010.TabIndex = 0
        Me.lbl008MEN130F010.Text = "DPC2"
        '
        'lbl007MEN130F010
        '
        Me.lbl007MEN130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl007MEN130F010.Location = New System.Drawing.Point(437, 29)
        Me.lbl007MEN130F010.Name = "lbl007MEN130F010"
        Me.lbl007MEN130F010.Size = New System.Drawing.Size(106, 20)
        Me.lbl007MEN130F010.TabIndex = 0
        Me.lbl007MEN130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb006MEN130F010
        '
        Me.cmb006MEN130F010.ColWidths = New String() {"1", "6"}
        Me.cmb006MEN130F010.DisplayMemberEx = ""
        Me.cmb006MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb006MEN130F010.DropDownWidth = 72
        Me.cmb006MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb006MEN130F010.LinkControl = "lbl007MEN130F010"
        Me.cmb006MEN130F010.Location = New System.Drawing.Point(368, 28)
        Me.cmb006MEN130F010.MaxLength = 1
        Me.cmb006MEN130F010.Name = "cmb006MEN130F010"
        Me.cmb006MEN130F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb006MEN130F010.TabIndex = 1
        '
        'lbl005MEN130F010
        '
        Me.lbl005MEN130F010.Location = New System.Drawing.Point(8, 31)
        Me.lbl005MEN130F010.Name = "lbl005MEN130F010"
        Me.lbl005MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl005MEN130F010.TabIndex = 0
        Me.lbl005MEN130F010.Text = "DPC1"
        '
        'lbl004MEN130F010
        '
        Me.lbl004MEN130F010.Location = New System.Drawing.Point(595, 7)
        Me.lbl004MEN130F010.Name = "lbl004MEN130F010"
        Me.lbl004MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl004MEN130F010.TabIndex = 0
        Me.lbl004MEN130F010.Text = "項目名"
        '
        'lbl003MEN130F010
        '
        Me.lbl003MEN130F010.Location = New System.Drawing.Point(8, 7)
        Me.lbl003MEN130F010.Name = "lbl003MEN130F010"
        Me.lbl003MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl003MEN130F010.TabIndex = 0
        Me.lbl003MEN130F010.Text = "項目名"
        '
        'spc156MEN130F010
        '
        Me.spc156MEN130F010.Location = New System.Drawing.Point(0, 0)
        Me.spc156MEN130F010.Margin = New System.Windows.Forms.Padding(0)
        Me.spc156MEN130F010.Name = "spc156MEN130F010"
        Me.spc156MEN130F010.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin147MEN130F010, Me.lin146MEN130F010, Me.lin145MEN130F010, Me.lin144MEN130F010, Me.lin143MEN130F010, Me.lin142MEN130F010, Me.lin141MEN130F010, Me.rct140MEN130F010})
        Me.spc156MEN130F010.Size = New System.Drawing.Size(1180, 523)
        Me.spc156MEN130F010.TabIndex = 0
        Me.spc156MEN130F010.TabStop = False
        '
        'lin147MEN130F010
        '
        Me.lin147MEN130F010.Enabled = False
        Me.lin147MEN130F010.Name = "lin147MEN130F010"
        Me.lin147MEN130F010.X1 = 2
        Me.lin147MEN130F010.X2 = 1176
        Me.lin147MEN130F010.Y1 = 397
        Me.lin147MEN130F010.Y2 = 397
        '
        'lin146MEN130F010
        '
        Me.lin146MEN130F010.Enabled = False
        Me.lin146MEN130F010.Name = "lin146MEN130F010"
        Me.lin146MEN130F010.X1 = 2
        Me.lin146MEN130F010.X2 = 1176
        Me.lin146MEN130F010.Y1 = 273
        Me.lin146MEN130F010.Y2 = 273
        '
        'lin145MEN130F010
        '
        Me.lin145MEN130F010.Enabled = False
        Me.lin145MEN130F010.Name = "lin145MEN130F010"
        Me.lin145MEN130F010.X1 = 2
        Me.lin145MEN130F010.X2 = 1176
        Me.lin145MEN130F010.Y1 = 149
        Me.lin145MEN130F010.Y2 = 149
        '
        'lin144MEN130F010
        '
        Me.lin144MEN130F010.Enabled = False
        Me.lin144MEN130F010.Name = "lin144MEN130F010"
        Me.lin144MEN130F010.X1 = 2
        Me.lin144MEN130F010.X2 = 1176
        Me.lin144MEN130F010.Y1 = 25
        Me.lin144MEN130F010.Y2 = 25
        '
        'lin143MEN130F010
        '
        Me.lin143MEN130F010.Enabled = False
        Me.lin143MEN130F010.Name = "lin143MEN130F010"
        Me.lin143MEN130F010.X1 = 949
        Me.lin143MEN130F010.X2 = 949
        Me.lin143MEN130F010.Y1 = 3
        Me.lin143MEN130F010.Y2 = 521
        '
        'lin142MEN130F010
        '
        Me.lin142MEN130F010.Enabled = False
        Me.lin142MEN130F010.Name = "lin142MEN130F010"
        Me.lin142MEN130F010.X1 = 589
        Me.lin142MEN130F010.X2 = 589
        Me.lin142MEN130F010.Y1 = 3
        Me.lin142MEN130F010.Y2 = 521
        '
        'lin141MEN130F010
        '
        Me.lin141MEN130F010.Enabled = False
        Me.lin141MEN130F010.Name = "lin141MEN130F010"
        Me.lin141MEN130F010.X1 = 362
        Me.lin141MEN130F010.X2 = 362
        Me.lin141MEN130F010.Y1 = 3
        Me.lin141MEN130F010.Y2 = 521
        '
        'rct140MEN130F010
        '
        Me.rct140MEN130F010.Enabled = False
        Me.rct140MEN130F010.Location = New System.Drawing.Point(2, 3)
        Me.rct140MEN130F010.Name = "rct140MEN130F010"
        Me.rct140MEN130F010.Size = New System.Drawing.Size(1174, 518)
        '
        'tpg107MEN130F010
        '
        Me.tpg107MEN130F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg107MEN130F010.Controls.Add(Me.btn139MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.lbl138MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.cmb137MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.lbl136MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.cmb135MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.lbl134MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.cmb133MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.lbl132MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.cmb131MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.lbl130MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.cmb129MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.lbl128MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.cmb127MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.lbl126MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.cmb125MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.lbl124MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.lbl123MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.num122MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.lbl121MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.lbl120MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.num119MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.lbl118MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.txt117MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.lbl116MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.lbl115MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.cmb114MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.lbl113MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.txt112MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.lbl111MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.num110MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.lbl109MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.lbl108MEN130F010)
        Me.tpg107MEN130F010.Controls.Add(Me.spc157MEN130F010)
        Me.tpg107MEN130F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg107MEN130F010.Name = "tpg107MEN130F010"
        Me.tpg107MEN130F010.Size = New System.Drawing.Size(1180, 523)
        Me.tpg107MEN130F010.TabIndex = 1
        Me.tpg107MEN130F010.Text = "　　　DPC2　　　"
        '
        'btn139MEN130F010
        '
        Me.btn139MEN130F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn139MEN130F010.Location = New System.Drawing.Point(500, 353)
        Me.btn139MEN130F010.Name = "btn139MEN130F010"
        Me.btn139MEN130F010.Size = New System.Drawing.Size(85, 40)
        Me.btn139MEN130F010.TabIndex = 0
        Me.btn139MEN130F010.TabStop = False
        Me.btn139MEN130F010.Text = "前へ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F10)"
        Me.btn139MEN130F010.UseVisualStyleBackColor = True
        '
        'lbl138MEN130F010
        '
        Me.lbl138MEN130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl138MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl138MEN130F010.Location = New System.Drawing.Point(421, 326)
        Me.lbl138MEN130F010.Name = "lbl138MEN130F010"
        Me.lbl138MEN130F010.Size = New System.Drawing.Size(165, 20)
        Me.lbl138MEN130F010.TabIndex = 0
        Me.lbl138MEN130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb137MEN130F010
        '
        Me.cmb137MEN130F010.ColWidths = New String() {"1", "22"}
        Me.cmb137MEN130F010.DisplayMemberEx = ""
        Me.cmb137MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb137MEN130F010.DropDownWidth = 196
        Me.cmb137MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb137MEN130F010.LinkControl = "lbl138MEN130F010"
        Me.cmb137MEN130F010.Location = New System.Drawing.Point(368, 324)
        Me.cmb137MEN130F010.MaxLength = 1
        Me.cmb137MEN130F010.Name = "cmb137MEN130F010"
        Me.cmb137MEN130F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb137MEN130F010.TabIndex = 13
        '
        'lbl136MEN130F010
        '
        Me.lbl136MEN130F010.Location = New System.Drawing.Point(8, 327)
        Me.lbl136MEN130F010.Name = "lbl136MEN130F010"
        Me.lbl136MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl136MEN130F010.TabIndex = 0
        Me.lbl136MEN130F010.Text = "DPC53"
        '
        'cmb135MEN130F010
        '
        Me.cmb135MEN130F010.ColWidths = New String() {"1"}
        Me.cmb135MEN130F010.DisplayMemberEx = ""
        Me.cmb135MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb135MEN130F010.DropDownWidth = 50
        Me.cmb135MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb135MEN130F010.LinkControl = ""
        Me.cmb135MEN130F010.Location = New System.Drawing.Point(368, 300)
        Me.cmb135MEN130F010.MaxLength = 1
        Me.cmb135MEN130F010.Name = "cmb135MEN130F010"
        Me.cmb135MEN130F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb135MEN130F010.TabIndex = 12
        '
        'lbl134MEN130F010
        '
        Me.lbl134MEN130F010.Location = New System.Drawing.Point(8, 303)
        Me.lbl134MEN130F010.Name = "lbl134MEN130F010"
        Me.lbl134MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl134MEN130F010.TabIndex = 0
        Me.lbl134MEN130F010.Text = "DPC52"
        '
        'cmb133MEN130F010
        '
        Me.cmb133MEN130F010.ColWidths = New String() {"1"}
        Me.cmb133MEN130F010.DisplayMemberEx = ""
        Me.cmb133MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb133MEN130F010.DropDownWidth = 50
        Me.cmb133MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb133MEN130F010.LinkControl = ""
        Me.cmb133MEN130F010.Location = New System.Drawing.Point(368, 276)
        Me.cmb133MEN130F010.MaxLength = 1
        Me.cmb133MEN130F010.Name = "cmb133MEN130F010"
        Me.cmb133MEN130F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb133MEN130F010.TabIndex = 11
        '
        'lbl132MEN130F010
        '
        Me.lbl132MEN130F010.Location = New System.Drawing.Point(8, 279)
        Me.lbl132MEN130F010.Name = "lbl132MEN130F010"
        Me.lbl132MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl132MEN130F010.TabIndex = 0
        Me.lbl132MEN130F010.Text = "DPC51"
        '
        'cmb131MEN130F010
        '
        Me.cmb131MEN130F010.ColWidths = New String() {"1"}
        Me.cmb131MEN130F010.DisplayMemberEx = ""
        Me.cmb131MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb131MEN130F010.DropDownWidth = 50
        Me.cmb131MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb131MEN130F010.LinkControl = ""
        Me.cmb131MEN130F010.Location = New System.Drawing.Point(368, 248)
        Me.cmb131MEN130F010.MaxLength = 1
        Me.cmb131MEN130F010.Name = "cmb131MEN130F010"
        Me.cmb131MEN130F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb131MEN130F010.TabIndex = 10
        '
        'lbl130MEN130F010
        '
        Me.lbl130MEN130F010.Location = New System.Drawing.Point(8, 251)
        Me.lbl130MEN130F010.Name = "lbl130MEN130F010"
        Me.lbl130MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl130MEN130F010.TabIndex = 0
        Me.lbl130MEN130F010.Text = "DPC50"
        '
        'cmb129MEN130F010
        '
        Me.cmb129MEN130F010.ColWidths = New String() {"1"}
        Me.cmb129MEN130F010.DisplayMemberEx = ""
        Me.cmb129MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb129MEN130F010.DropDownWidth = 50
        Me.cmb129MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb129MEN130F010.LinkControl = ""
        Me.cmb129MEN130F010.Location = New System.Drawing.Point(368, 224)
        Me.cmb129MEN130F010.MaxLength = 1
        Me.cmb129MEN130F010.Name = "cmb129MEN130F010"
        Me.cmb129MEN130F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb129MEN130F010.TabIndex = 9
        '
        'lbl128MEN130F010
        '
        Me.lbl128MEN130F010.Location = New System.Drawing.Point(8, 227)
        Me.lbl128MEN130F010.Name = "lbl128MEN130F010"
        Me.lbl128MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl128MEN130F010.TabIndex = 0
        Me.lbl128MEN130F010.Text = "DPC49"
        '
        'cmb127MEN130F010
        '
        Me.cmb127MEN130F010.ColWidths = New String() {"1"}
        Me.cmb127MEN130F010.DisplayMemberEx = ""
        Me.cmb127MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb127MEN130F010.DropDownWidth = 50
        Me.cmb127MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb127MEN130F010.LinkControl = ""
        Me.cmb127MEN130F010.Location = New System.Drawing.Point(368, 200)
        Me.cmb127MEN130F010.MaxLength = 1
        Me.cmb127MEN130F010.Name = "cmb127MEN130F010"
        Me.cmb127MEN130F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb127MEN130F010.TabIndex = 8
        '
        'lbl126MEN130F010
        '
        Me.lbl126MEN130F010.Location = New System.Drawing.Point(8, 203)
        Me.lbl126MEN130F010.Name = "lbl126MEN130F010"
        Me.lbl126MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl126MEN130F010.TabIndex = 0
        Me.lbl126MEN130F010.Text = "DPC48"
        '
        'cmb125MEN130F010
        '
        Me.cmb125MEN130F010.ColWidths = New String() {"1"}
        Me.cmb125MEN130F010.DisplayMemberEx = ""
        Me.cmb125MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb125MEN130F010.DropDownWidth = 50
        Me.cmb125MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb125MEN130F010.LinkControl = ""
        Me.cmb125MEN130F010.Location = New System.Drawing.Point(368, 176)
        Me.cmb125MEN130F010.MaxLength = 1
        Me.cmb125MEN130F010.Name = "cmb125MEN130F010"
        Me.cmb125MEN130F010.Size = New System.Drawing.Size(50, 23)
        Me.cmb125MEN130F010.TabIndex = 7
        '
        'lbl124MEN130F010
        '
        Me.lbl124MEN130F010.Location = New System.Drawing.Point(8, 179)
        Me.lbl124MEN130F010.Name = "lbl124MEN130F010"
        Me.lbl124MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl124MEN130F010.TabIndex = 0
        Me.lbl124MEN130F010.Text = "DPC47"
        '
        'lbl123MEN130F010
        '
        Me.lbl123MEN130F010.Location = New System.Drawing.Point(446, 155)
        Me.lbl123MEN130F010.Name = "lbl123MEN130F010"
        Me.lbl123MEN130F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl123MEN130F010.TabIndex = 0
        Me.lbl123MEN130F010.Text = "回／分"
        '
        'num122MEN130F010
        '
        Me.num122MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num122MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num122MEN130F010.Location = New System.Drawing.Point(368, 152)
        Me.num122MEN130F010.Maximum = "999"
        Me.num122MEN130F010.MaxLength = 3
        Me.num122MEN130F010.Minimum = "0"
        Me.num122MEN130F010.Name = "num122MEN130F010"
        Me.num122MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.num122MEN130F010.TabIndex = 6
        Me.num122MEN130F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl121MEN130F010
        '
        Me.lbl121MEN130F010.Location = New System.Drawing.Point(8, 155)
        Me.lbl121MEN130F010.Name = "lbl121MEN130F010"
        Me.lbl121MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl121MEN130F010.TabIndex = 0
        Me.lbl121MEN130F010.Text = "DPC46"
        '
        'lbl120MEN130F010
        '
        Me.lbl120MEN130F010.Location = New System.Drawing.Point(446, 127)
        Me.lbl120MEN130F010.Name = "lbl120MEN130F010"
        Me.lbl120MEN130F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl120MEN130F010.TabIndex = 0
        Me.lbl120MEN130F010.Text = "mmHg"
        '
        'num119MEN130F010
        '
        Me.num119MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num119MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num119MEN130F010.Location = New System.Drawing.Point(368, 124)
        Me.num119MEN130F010.Maximum = "999"
        Me.num119MEN130F010.MaxLength = 3
        Me.num119MEN130F010.Minimum = "0"
        Me.num119MEN130F010.Name = "num119MEN130F010"
        Me.num119MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.num119MEN130F010.TabIndex = 5
        Me.num119MEN130F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl118MEN130F010
        '
        Me.lbl118MEN130F010.Location = New System.Drawing.Point(8, 127)
        Me.lbl118MEN130F010.Name = "lbl118MEN130F010"
        Me.lbl118MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl118MEN130F010.TabIndex = 0
        Me.lbl118MEN130F010.Text = "DPC45"
        '
        'txt117MEN130F010
        '
        Me.txt117MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt117MEN130F010.Location = New System.Drawing.Point(368, 100)
        Me.txt117MEN130F010.MaxByteLength = 3
        Me.txt117MEN130F010.MaxLength = 3
        Me.txt117MEN130F010.Name = "txt117MEN130F010"
        Me.txt117MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.txt117MEN130F010.TabIndex = 4
        '
        'lbl116MEN130F010
        '
        Me.lbl116MEN130F010.Location = New System.Drawing.Point(8, 103)
        Me.lbl116MEN130F010.Name = "lbl116MEN130F010"
        Me.lbl116MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl116MEN130F010.TabIndex = 0
        Me.lbl116MEN130F010.Text = "DPC44"
        '
        'lbl115MEN130F010
        '
        Me.lbl115MEN130F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl115MEN130F010.Location = New System.Drawing.Point(438, 77)
        Me.lbl115MEN130F010.Name = "lbl115MEN130F010"
        Me.lbl115MEN130F010.Size = New System.Drawing.Size(106, 20)
        Me.lbl115MEN130F010.TabIndex = 0
        Me.lbl115MEN130F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb114MEN130F010
        '
        Me.cmb114MEN130F010.ColWidths = New String() {"1", "8"}
        Me.cmb114MEN130F010.DisplayMemberEx = ""
        Me.cmb114MEN130F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb114MEN130F010.DropDownWidth = 88
        Me.cmb114MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb114MEN130F010.LinkControl = "lbl115MEN130F010"
        Me.cmb114MEN130F010.Location = New System.Drawing.Point(368, 76)
        Me.cmb114MEN130F010.MaxLength = 1
        Me.cmb114MEN130F010.Name = "cmb114MEN130F010"
        Me.cmb114MEN130F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb114MEN130F010.TabIndex = 3
        '
        'lbl113MEN130F010
        '
        Me.lbl113MEN130F010.Location = New System.Drawing.Point(8, 79)
        Me.lbl113MEN130F010.Name = "lbl113MEN130F010"
        Me.lbl113MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl113MEN130F010.TabIndex = 0
        Me.lbl113MEN130F010.Text = "DPC43"
        '
        'txt112MEN130F010
        '
        Me.txt112MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt112MEN130F010.Location = New System.Drawing.Point(368, 52)
        Me.txt112MEN130F010.MaxByteLength = 5
        Me.txt112MEN130F010.MaxLength = 5
        Me.txt112MEN130F010.Name = "txt112MEN130F010"
        Me.txt112MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.txt112MEN130F010.TabIndex = 2
        '
        'lbl111MEN130F010
        '
        Me.lbl111MEN130F010.Location = New System.Drawing.Point(8, 55)
        Me.lbl111MEN130F010.Name = "lbl111MEN130F010"
        Me.lbl111MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl111MEN130F010.TabIndex = 0
        Me.lbl111MEN130F010.Text = "DPC42"
        '
        'num110MEN130F010
        '
        Me.num110MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num110MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num110MEN130F010.Location = New System.Drawing.Point(368, 28)
        Me.num110MEN130F010.Maximum = "999"
        Me.num110MEN130F010.MaxLength = 3
        Me.num110MEN130F010.Minimum = "0"
        Me.num110MEN130F010.Name = "num110MEN130F010"
        Me.num110MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.num110MEN130F010.TabIndex = 1
        Me.num110MEN130F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl109MEN130F010
        '
        Me.lbl109MEN130F010.Location = New System.Drawing.Point(8, 31)
        Me.lbl109MEN130F010.Name = "lbl109MEN130F010"
        Me.lbl109MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl109MEN130F010.TabIndex = 0
        Me.lbl109MEN130F010.Text = "DPC41"
        '
        'lbl108MEN130F010
        '
        Me.lbl108MEN130F010.Location = New System.Drawing.Point(8, 7)
        Me.lbl108MEN130F010.Name = "lbl108MEN130F010"
        Me.lbl108MEN130F010.Size = New System.Drawing.Size(350, 15)
        Me.lbl108MEN130F010.TabIndex = 0
        Me.lbl108MEN130F010.Text = "項目名"
        '
        'spc157MEN130F010
        '
        Me.spc157MEN130F010.Location = New System.Drawing.Point(0, 0)
        Me.spc157MEN130F010.Margin = New System.Windows.Forms.Padding(0)
        Me.spc157MEN130F010.Name = "spc157MEN130F010"
        Me.spc157MEN130F010.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin155MEN130F010, Me.lin154MEN130F010, Me.lin153MEN130F010, Me.lin152MEN130F010, Me.lin151MEN130F010, Me.lin150MEN130F010, Me.lin149MEN130F010, Me.rct148MEN130F010})
        Me.spc157MEN130F010.Size = New System.Drawing.Size(1180, 523)
        Me.spc157MEN130F010.TabIndex = 0
        Me.spc157MEN130F010.TabStop = False
        '
        'lin155MEN130F010
        '
        Me.lin155MEN130F010.Enabled = False
        Me.lin155MEN130F010.Name = "lin155MEN130F010"
        Me.lin155MEN130F010.X1 = 2
        Me.lin155MEN130F010.X2 = 1176
        Me.lin155MEN130F010.Y1 = 397
        Me.lin155MEN130F010.Y2 = 397
        '
        'lin154MEN130F010
        '
        Me.lin154MEN130F010.Enabled = False
        Me.lin154MEN130F010.Name = "lin154MEN130F010"
        Me.lin154MEN130F010.X1 = 2
        Me.lin154MEN130F010.X2 = 1176
        Me.lin154MEN130F010.Y1 = 273
        Me.lin154MEN130F010.Y2 = 273
        '
        'lin153MEN130F010
        '
        Me.lin153MEN130F010.Enabled = False
        Me.lin153MEN130F010.Name = "lin153MEN130F010"
        Me.lin153MEN130F010.X1 = 2
        Me.lin153MEN130F010.X2 = 1176
        Me.lin153MEN130F010.Y1 = 149
        Me.lin153MEN130F010.Y2 = 149
        '
        'lin152MEN130F010
        '
        Me.lin152MEN130F010.Enabled = False
        Me.lin152MEN130F010.Name = "lin152MEN130F010"
        Me.lin152MEN130F010.X1 = 2
        Me.lin152MEN130F010.X2 = 1176
        Me.lin152MEN130F010.Y1 = 25
        Me.lin152MEN130F010.Y2 = 25
        '
        'lin151MEN130F010
        '
        Me.lin151MEN130F010.Enabled = False
        Me.lin151MEN130F010.Name = "lin151MEN130F010"
        Me.lin151MEN130F010.X1 = 949
        Me.lin151MEN130F010.X2 = 949
        Me.lin151MEN130F010.Y1 = 3
        Me.lin151MEN130F010.Y2 = 521
        '
        'lin150MEN130F010
        '
        Me.lin150MEN130F010.Enabled = False
        Me.lin150MEN130F010.Name = "lin150MEN130F010"
        Me.lin150MEN130F010.X1 = 589
        Me.lin150MEN130F010.X2 = 589
        Me.lin150MEN130F010.Y1 = 3
        Me.lin150MEN130F010.Y2 = 521
        '
        'lin149MEN130F010
        '
        Me.lin149MEN130F010.Enabled = False
        Me.lin149MEN130F010.Name = "lin149MEN130F010"
        Me.lin149MEN130F010.X1 = 362
        Me.lin149MEN130F010.X2 = 362
        Me.lin149MEN130F010.Y1 = 3
        Me.lin149MEN130F010.Y2 = 521
        '
        'rct148MEN130F010
        '
        Me.rct148MEN130F010.Enabled = False
        Me.rct148MEN130F010.Location = New System.Drawing.Point(2, 3)
        Me.rct148MEN130F010.Name = "rct148MEN130F010"
        Me.rct148MEN130F010.Size = New System.Drawing.Size(1174, 518)
        '
        'txt058MEN130F010
        '
        Me.txt058MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt058MEN130F010.Location = New System.Drawing.Point(955, 52)
        Me.txt058MEN130F010.MaxByteLength = 2
        Me.txt058MEN130F010.MaxLength = 2
        Me.txt058MEN130F010.Name = "txt058MEN130F010"
        Me.txt058MEN130F010.Size = New System.Drawing.Size(77, 22)
        Me.txt058MEN130F010.TabIndex = 22
        Me.txt058MEN130F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MEN130F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1190, 692)
        Me.Controls.Add(Me.tab001MEN130F010)
        Me.Name = "MEN130F010"
        Me.Text = "DPC2006登録"
        Me.Title = "D P C 2 0 0 6 登 録"
        Me.Controls.SetChildIndex(Me.tab001MEN130F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F020, 0)
        Me.Controls.SetChildIndex(Me.btn006MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn007MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn008MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn009MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn010MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn011MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn012MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn013MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn014MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn016MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn017MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn019MEN000F010, 0)
        Me.pnl001MEN000F020.ResumeLayout(False)
        Me.pnl008MEN000F020.ResumeLayout(False)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab001MEN130F010.ResumeLayout(False)
        Me.tpg002MEN130F010.ResumeLayout(False)
        Me.tpg002MEN130F010.PerformLayout()
        Me.tpg107MEN130F010.ResumeLayout(False)
        Me.tpg107MEN130F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
