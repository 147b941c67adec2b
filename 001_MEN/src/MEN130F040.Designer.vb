Partial Class MEN130F040
    Inherits MEN.MEN000F030

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tab001MEN130F040 = New System.Windows.Forms.TabControl
        Me.tpg002MEN130F040 = New System.Windows.Forms.TabPage
        Me.lbl015MEN130F040 = New System.Windows.Forms.Label
        Me.cmb014MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl013MEN130F040 = New System.Windows.Forms.Label
        Me.lbl012MEN130F040 = New System.Windows.Forms.Label
        Me.cmb011MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl010MEN130F040 = New System.Windows.Forms.Label
        Me.lbl009MEN130F040 = New System.Windows.Forms.Label
        Me.cmb008MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl007MEN130F040 = New System.Windows.Forms.Label
        Me.lbl006MEN130F040 = New System.Windows.Forms.Label
        Me.cmb005MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl004MEN130F040 = New System.Windows.Forms.Label
        Me.lbl003MEN130F040 = New System.Windows.Forms.Label
        Me.spc162MEN130F040 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.lin147MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin146MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin145MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin144MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin143MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin142MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin141MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.rct140MEN130F040 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.tpg016MEN130F040 = New System.Windows.Forms.TabPage
        Me.lbl119MEN130F040 = New System.Windows.Forms.Label
        Me.cmb118MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl117MEN130F040 = New System.Windows.Forms.Label
        Me.btn116MEN130F040 = New System.Windows.Forms.Button
        Me.lbl115MEN130F040 = New System.Windows.Forms.Label
        Me.num114MEN130F040 = New XCM.BT_Number
        Me.lbl113MEN130F040 = New System.Windows.Forms.Label
        Me.lbl112MEN130F040 = New System.Windows.Forms.Label
        Me.cmb111MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl110MEN130F040 = New System.Windows.Forms.Label
        Me.lbl109MEN130F040 = New System.Windows.Forms.Label
        Me.cmb108MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl107MEN130F040 = New System.Windows.Forms.Label
        Me.lbl106MEN130F040 = New System.Windows.Forms.Label
        Me.cmb105MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl104MEN130F040 = New System.Windows.Forms.Label
        Me.txt103MEN130F040 = New XCM.BT_TextBox
        Me.lbl102MEN130F040 = New System.Windows.Forms.Label
        Me.num101MEN130F040 = New XCM.BT_Number
        Me.lbl100MEN130F040 = New System.Windows.Forms.Label
        Me.lbl099MEN130F040 = New System.Windows.Forms.Label
        Me.num098MEN130F040 = New XCM.BT_Number
        Me.lbl097MEN130F040 = New System.Windows.Forms.Label
        Me.lbl096MEN130F040 = New System.Windows.Forms.Label
        Me.num095MEN130F040 = New XCM.BT_Number
        Me.lbl094MEN130F040 = New System.Windows.Forms.Label
        Me.lbl093MEN130F040 = New System.Windows.Forms.Label
        Me.cmb092MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl091MEN130F040 = New System.Windows.Forms.Label
        Me.num090MEN130F040 = New XCM.BT_Number
        Me.lbl089MEN130F040 = New System.Windows.Forms.Label
        Me.txt088MEN130F040 = New XCM.BT_TextBox
        Me.lbl087MEN130F040 = New System.Windows.Forms.Label
        Me.txt086MEN130F040 = New XCM.BT_TextBox
        Me.lbl085MEN130F040 = New System.Windows.Forms.Label
        Me.num084MEN130F040 = New XCM.BT_Number
        Me.lbl083MEN130F040 = New System.Windows.Forms.Label
        Me.lbl081MEN130F040 = New System.Windows.Forms.Label
        Me.txt080MEN130F040 = New XCM.BT_TextBox
        Me.lbl079MEN130F040 = New System.Windows.Forms.Label
        Me.txt078MEN130F040 = New XCM.BT_TextBox
        Me.lbl077MEN130F040 = New System.Windows.Forms.Label
        Me.lbl076MEN130F040 = New System.Windows.Forms.Label
        Me.cmb075MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl074MEN130F040 = New System.Windows.Forms.Label
        Me.lbl073MEN130F040 = New System.Windows.Forms.Label
        Me.cmb072MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl071MEN130F040 = New System.Windows.Forms.Label
        Me.lbl070MEN130F040 = New System.Windows.Forms.Label
        Me.cmb069MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl068MEN130F040 = New System.Windows.Forms.Label
        Me.lbl067MEN130F040 = New System.Windows.Forms.Label
        Me.cmb066MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl065MEN130F040 = New System.Windows.Forms.Label
        Me.lbl064MEN130F040 = New System.Windows.Forms.Label
        Me.cmb063MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl062MEN130F040 = New System.Windows.Forms.Label
        Me.lbl061MEN130F040 = New System.Windows.Forms.Label
        Me.cmb060MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl059MEN130F040 = New System.Windows.Forms.Label
        Me.lbl058MEN130F040 = New System.Windows.Forms.Label
        Me.cmb057MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl056MEN130F040 = New System.Windows.Forms.Label
        Me.cmb055MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl054MEN130F040 = New System.Windows.Forms.Label
        Me.cmb053MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl052MEN130F040 = New System.Windows.Forms.Label
        Me.cmb051MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl050MEN130F040 = New System.Windows.Forms.Label
        Me.cmb049MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl048MEN130F040 = New System.Windows.Forms.Label
        Me.lbl047MEN130F040 = New System.Windows.Forms.Label
        Me.cmb046MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl045MEN130F040 = New System.Windows.Forms.Label
        Me.txt044MEN130F040 = New XCM.BT_TextBox
        Me.btn043MEN130F040 = New System.Windows.Forms.Button
        Me.txt042MEN130F040 = New XCM.BT_TextBox
        Me.btn041MEN130F040 = New System.Windows.Forms.Button
        Me.txt040MEN130F040 = New XCM.BT_TextBox
        Me.lbl039MEN130F040 = New System.Windows.Forms.Label
        Me.txt038MEN130F040 = New XCM.BT_TextBox
        Me.lbl037MEN130F040 = New System.Windows.Forms.Label
        Me.num036MEN130F040 = New XCM.BT_Number
        Me.lbl035MEN130F040 = New System.Windows.Forms.Label
        Me.btn034MEN130F040 = New System.Windows.Forms.Button
        Me.lbl033MEN130F040 = New System.Windows.Forms.Label
        Me.num032MEN130F040 = New XCM.BT_Number
        Me.lbl031MEN130F040 = New System.Windows.Forms.Label
        Me.btn030MEN130F040 = New System.Windows.Forms.Button
        Me.lbl029MEN130F040 = New System.Windows.Forms.Label
        Me.num028MEN130F040 = New XCM.BT_Number
        Me.lbl027MEN130F040 = New System.Windows.Forms.Label
        Me.num026MEN130F040 = New XCM.BT_Number
        Me.lbl025MEN130F040 = New System.Windows.Forms.Label
        Me.lbl024MEN130F040 = New System.Windows.Forms.Label
        Me.num023MEN130F040 = New XCM.BT_Number
        Me.lbl022MEN130F040 = New System.Windows.Forms.Label
        Me.lbl021MEN130F040 = New System.Windows.Forms.Label
        Me.cmb020MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl019MEN130F040 = New System.Windows.Forms.Label
        Me.lbl018MEN130F040 = New System.Windows.Forms.Label
        Me.lbl017MEN130F040 = New System.Windows.Forms.Label
        Me.spc163MEN130F040 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.lin155MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin154MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin153MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin152MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin151MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin150MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin149MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.rct148MEN130F040 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.tpg120MEN130F040 = New System.Windows.Forms.TabPage
        Me.txt129MEN130F040 = New XCM.BT_TextBox
        Me.lbl128MEN130F040 = New System.Windows.Forms.Label
        Me.lbl127MEN130F040 = New System.Windows.Forms.Label
        Me.cmb126MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl125MEN130F040 = New System.Windows.Forms.Label
        Me.lbl124MEN130F040 = New System.Windows.Forms.Label
        Me.cmb123MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl122MEN130F040 = New System.Windows.Forms.Label
        Me.lbl121MEN130F040 = New System.Windows.Forms.Label
        Me.spc164MEN130F040 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.lin158MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin157MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.rct156MEN130F040 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.tpg130MEN130F040 = New System.Windows.Forms.TabPage
        Me.txt139MEN130F040 = New XCM.BT_TextBox
        Me.lbl138MEN130F040 = New System.Windows.Forms.Label
        Me.lbl137MEN130F040 = New System.Windows.Forms.Label
        Me.cmb136MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl135MEN130F040 = New System.Windows.Forms.Label
        Me.lbl134MEN130F040 = New System.Windows.Forms.Label
        Me.cmb133MEN130F040 = New XCM.BT_MultiComboBox
        Me.lbl132MEN130F040 = New System.Windows.Forms.Label
        Me.lbl131MEN130F040 = New System.Windows.Forms.Label
        Me.spc165MEN130F040 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.lin161MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin160MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.rct159MEN130F040 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.txt082MEN130F040 = New XCM.BT_TextBox
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab001MEN130F040.SuspendLayout()
        Me.tpg002MEN130F040.SuspendLayout()
        Me.tpg016MEN130F040.SuspendLayout()
        Me.tpg120MEN130F040.SuspendLayout()
        Me.tpg130MEN130F040.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl014MEN000F030
        '
        Me.lbl014MEN000F030.Size = New System.Drawing.Size(184, 20)
        '
        'lbl015MEN000F030
        '
        Me.lbl015MEN000F030.Size = New System.Drawing.Size(184, 20)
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
        Me.lbl002MEN000F010.Text = "D P C 2 0 1 2 登 録"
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
        'tab001MEN130F040
        '
        Me.tab001MEN130F040.Controls.Add(Me.tpg002MEN130F040)
        Me.tab001MEN130F040.Controls.Add(Me.tpg016MEN130F040)
        Me.tab001MEN130F040.Controls.Add(Me.tpg120MEN130F040)
        Me.tab001MEN130F040.Controls.Add(Me.tpg130MEN130F040)
        Me.tab001MEN130F040.Location = New System.Drawing.Point(2, 115)
        Me.tab001MEN130F040.Name = "tab001MEN130F040"
        Me.tab001MEN130F040.SelectedIndex = 0
        Me.tab001MEN130F040.Size = New System.Drawing.Size(1188, 552)
        Me.tab001MEN130F040.TabIndex = 0
        '
        'tpg002MEN130F040
        '
        Me.tpg002MEN130F040.BackColor = System.Drawing.SystemColors.Control
        Me.tpg002MEN130F040.Controls.Add(Me.lbl015MEN130F040)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb014MEN130F040)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl013MEN130F040)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl012MEN130F040)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb011MEN130F040)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl010MEN130F040)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl009MEN130F040)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb008MEN130F040)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl007MEN130F040)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl006MEN130F040)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb005MEN130F040)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl004MEN130F040)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl003MEN130F040)
        Me.tpg002MEN130F040.Controls.Add(Me.spc162MEN130F040)
        Me.tpg002MEN130F040.Location = New System.Drawing.Point(4, 25)
        Me.tpg002MEN130F040.Name = "tpg002MEN130F040"
        Me.tpg002MEN130F040.Size = New System.Drawing.Size(1180, 523)
        Me.tpg002MEN130F040.TabIndex = 0
        Me.tpg002MEN130F040.Text = "　　  DPC　 　　"
        '
        'lbl015MEN130F040
        '
        Me.lbl015MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl015MEN130F040.Location = New System.Drawing.Point(437, 101)
        Me.lbl015MEN130F040.Name = "lbl015MEN130F040"
        Me.lbl015MEN130F040.Size = New System.Drawing.Size(106, 20)
        Me.lbl015MEN130F040.TabIndex = 0
        Me.lbl015MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb014MEN130F040
        '
        Me.cmb014MEN130F040.ColWidths = New String() {"2", "20"}
        Me.cmb014MEN130F040.DisplayMember = "OUT_HSP_OUTCOME_CD"
        Me.cmb014MEN130F040.DisplayMemberEx = "OUT_HSP_OUTCOME_NM"
        Me.cmb014MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb014MEN130F040.DropDownWidth = 188
        Me.cmb014MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb014MEN130F040.LinkControl = "lbl015MEN130F040"
        Me.cmb014MEN130F040.Location = New System.Drawing.Point(368, 100)
        Me.cmb014MEN130F040.MaxLength = 2
        Me.cmb014MEN130F040.Name = "cmb014MEN130F040"
        Me.cmb014MEN130F040.Size = New System.Drawing.Size(66, 23)
        Me.cmb014MEN130F040.TabIndex = 4
        Me.cmb014MEN130F040.ValueMember = "OUT_HSP_OUTCOME_CD"
        '
        'lbl013MEN130F040
        '
        Me.lbl013MEN130F040.Location = New System.Drawing.Point(8, 103)
        Me.lbl013MEN130F040.Name = "lbl013MEN130F040"
        Me.lbl013MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl013MEN130F040.TabIndex = 0
        Me.lbl013MEN130F040.Text = "退院時転帰"
        '
        'lbl012MEN130F040
        '
        Me.lbl012MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl012MEN130F040.Location = New System.Drawing.Point(437, 77)
        Me.lbl012MEN130F040.Name = "lbl012MEN130F040"
        Me.lbl012MEN130F040.Size = New System.Drawing.Size(106, 20)
        Me.lbl012MEN130F040.TabIndex = 0
        Me.lbl012MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb011MEN130F040
        '
        Me.cmb011MEN130F040.ColWidths = New String() {"1", "4"}
        Me.cmb011MEN130F040.DisplayMemberEx = ""
        Me.cmb011MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb011MEN130F040.DropDownWidth = 66
        Me.cmb011MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb011MEN130F040.LinkControl = "lbl012MEN130F040"
        Me.cmb011MEN130F040.Location = New System.Drawing.Point(368, 76)
        Me.cmb011MEN130F040.MaxLength = 1
        Me.cmb011MEN130F040.Name = "cmb011MEN130F040"
        Me.cmb011MEN130F040.Size = New System.Drawing.Size(66, 23)
        Me.cmb011MEN130F040.TabIndex = 3
        '
        'lbl010MEN130F040
        '
        Me.lbl010MEN130F040.Location = New System.Drawing.Point(8, 79)
        Me.lbl010MEN130F040.Name = "lbl010MEN130F040"
        Me.lbl010MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl010MEN130F040.TabIndex = 0
        Me.lbl010MEN130F040.Text = "転科の有無"
        '
        'lbl009MEN130F040
        '
        Me.lbl009MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl009MEN130F040.Location = New System.Drawing.Point(437, 53)
        Me.lbl009MEN130F040.Name = "lbl009MEN130F040"
        Me.lbl009MEN130F040.Size = New System.Drawing.Size(106, 20)
        Me.lbl009MEN130F040.TabIndex = 0
        Me.lbl009MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb008MEN130F040
        '
        Me.cmb008MEN130F040.ColWidths = New String() {"1", "4"}
        Me.cmb008MEN130F040.DisplayMemberEx = ""
        Me.cmb008MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb008MEN130F040.DropDownWidth = 66
        Me.cmb008MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb008MEN130F040.LinkControl = "lbl009MEN130F040"
        Me.cmb008MEN130F040.Location = New System.Drawing.Point(368, 52)
        Me.cmb008MEN130F040.MaxLength = 1
        Me.cmb008MEN130F040.Name = "cmb008MEN130F040"
        Me.cmb008MEN130F040.Size = New System.Drawing.Size(66, 23)
        Me.cmb008MEN130F040.TabIndex = 2
        '
        'lbl007MEN130F040
        '
        Me.lbl007MEN130F040.Location = New System.Drawing.Point(8, 55)
        Me.lbl007MEN130F040.Name = "lbl007MEN130F040"
        Me.lbl007MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl007MEN130F040.TabIndex = 0
        Me.lbl007MEN130F040.Text = "治験実施の有無"
        '
        'lbl006MEN130F040
        '
        Me.lbl006MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl006MEN130F040.Location = New System.Drawing.Point(421, 29)
        Me.lbl006MEN130F040.Name = "lbl006MEN130F040"
        Me.lbl006MEN130F040.Size = New System.Drawing.Size(161, 20)
        Me.lbl006MEN130F040.TabIndex = 0
        Me.lbl006MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb005MEN130F040
        '
        Me.cmb005MEN130F040.ColWidths = New String() {"2", "20"}
        Me.cmb005MEN130F040.DisplayMember = "HSP_AIM_CD"
        Me.cmb005MEN130F040.DisplayMemberEx = "HSP_AIM_NM"
        Me.cmb005MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb005MEN130F040.DropDownWidth = 188
        Me.cmb005MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb005MEN130F040.LinkControl = "lbl006MEN130F040"
        Me.cmb005MEN130F040.Location = New System.Drawing.Point(368, 28)
        Me.cmb005MEN130F040.MaxLength = 2
        Me.cmb005MEN130F040.Name = "cmb005MEN130F040"
        Me.cmb005MEN130F040.Size = New System.Drawing.Size(50, 23)
        Me.cmb005MEN130F040.TabIndex = 1
        Me.cmb005MEN130F040.ValueMember = "HSP_AIM_CD"
        '
        'lbl004MEN130F040
        '
        Me.lbl004MEN130F040.Location = New System.Drawing.Point(8, 31)
        Me.lbl004MEN130F040.Name = "lbl004MEN130F040"
        Me.lbl004MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl004MEN130F040.TabIndex = 0
        Me.lbl004MEN130F040.Text = "入院中の主な診療目的"
        '
        'lbl003MEN130F040
        '
        Me.lbl003MEN130F040.Location = New System.Drawing.Point(8, 7)
        Me.lbl003MEN130F040.Name = "lbl003MEN130F040"
        Me.lbl003MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl003MEN130F040.TabIndex = 0
        Me.lbl003MEN130F040.Text = "項目名"
        '
        'spc162MEN130F040
        '
        Me.spc162MEN130F040.Location = New System.Drawing.Point(0, 0)
        Me.spc162MEN130F040.Margin = New System.Windows.Forms.Padding(0)
        Me.spc162MEN130F040.Name = "spc162MEN130F040"
        Me.spc162MEN130F040.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin147MEN130F040, Me.lin146MEN130F040, Me.lin145MEN130F040, Me.lin144MEN130F040, Me.lin143MEN130F040, Me.lin142MEN130F040, Me.lin141MEN130F040, Me.rct140MEN130F040})
        Me.spc162MEN130F040.Size = New System.Drawing.Size(1180, 523)
        Me.spc162MEN130F040.TabIndex = 0
        Me.spc162MEN130F040.TabStop = False
        '
        'lin147MEN130F040
        '
        Me.lin147MEN130F040.Enabled = False
        Me.lin147MEN130F040.Name = "lin147MEN130F040"
        Me.lin147MEN130F040.X1 = 2
        Me.lin147MEN130F040.X2 = 1176
        Me.lin147MEN130F040.Y1 = 397
        Me.lin147MEN130F040.Y2 = 397
        '
        'lin146MEN130F040
        '
        Me.lin146MEN130F040.Enabled = False
        Me.lin146MEN130F040.Name = "lin146MEN130F040"
        Me.lin146MEN130F040.X1 = 2
        Me.lin146MEN130F040.X2 = 1176
        Me.lin146MEN130F040.Y1 = 273
        Me.lin146MEN130F040.Y2 = 273
        '
        'lin145MEN130F040
        '
        Me.lin145MEN130F040.Enabled = False
        Me.lin145MEN130F040.Name = "lin145MEN130F040"
        Me.lin145MEN130F040.X1 = 2
        Me.lin145MEN130F040.X2 = 1176
        Me.lin145MEN130F040.Y1 = 149
        Me.lin145MEN130F040.Y2 = 149
        '
        'lin144MEN130F040
        '
        Me.lin144MEN130F040.Enabled = False
        Me.lin144MEN130F040.Name = "lin144MEN130F040"
        Me.lin144MEN130F040.X1 = 2
        Me.lin144MEN130F040.X2 = 1176
        Me.lin144MEN130F040.Y1 = 25
        Me.lin144MEN130F040.Y2 = 25
        '
        'lin143MEN130F040
        '
        Me.lin143MEN130F040.Enabled = False
        Me.lin143MEN130F040.Name = "lin143MEN130F040"
        Me.lin143MEN130F040.X1 = 949
        Me.lin143MEN130F040.X2 = 949
        Me.lin143MEN130F040.Y1 = 4
        Me.lin143MEN130F040.Y2 = 520
        '
        'lin142MEN130F040
        '
        Me.lin142MEN130F040.Enabled = False
        Me.lin142MEN130F040.Name = "lin142MEN130F040"
        Me.lin142MEN130F040.X1 = 589
        Me.lin142MEN130F040.X2 = 589
        Me.lin142MEN130F040.Y1 = 4
        Me.lin142MEN130F040.Y2 = 520
        '
        'lin141MEN130F040
        '
        Me.lin141MEN130F040.Enabled = False
        Me.lin141MEN130F040.Name = "lin141MEN130F040"
        Me.lin141MEN130F040.X1 = 362
        Me.lin141MEN130F040.X2 = 362
        Me.lin141MEN130F040.Y1 = 4
        Me.lin141MEN130F040.Y2 = 520
        '
        'rct140MEN130F040
        '
        Me.rct140MEN130F040.Enabled = False
        Me.rct140MEN130F040.Location = New System.Drawing.Point(2, 3)
        Me.rct140MEN130F040.Name = "rct140MEN130F040"
        Me.rct140MEN130F040.Size = New System.Drawing.Size(1174, 518)
        '
        'tpg016MEN130F040
        '
        Me.tpg016MEN130F040.BackColor = System.Drawing.SystemColors.Control
        Me.tpg016MEN130F040.Controls.Add(Me.txt082MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl119MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb118MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl117MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.btn116MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl115MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.num114MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl113MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl112MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb111MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl110MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl109MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb108MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl107MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl106MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb105MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl104MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.txt103MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl102MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.num101MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl100MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl099MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.num098MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl097MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl096MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.num095MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl094MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl093MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb092MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl091MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.num090MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl089MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.txt088MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl087MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.txt086MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl085MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.num084MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl083MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl081MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.txt080MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl079MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.txt078MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl077MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl076MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb075MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl074MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl073MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb072MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl071MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl070MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb069MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl068MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl067MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb066MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl065MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl064MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb063MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl062MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl061MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb060MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl059MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl058MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb057MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl056MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb055MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl054MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb053MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl052MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb051MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl050MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb049MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl048MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl047MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb046MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl045MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.txt044MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.btn043MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.txt042MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.btn041MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.txt040MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl039MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.txt038MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl037MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.num036MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl035MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.btn034MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl033MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.num032MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl031MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.btn030MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl029MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.num028MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl027MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.num026MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl025MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl024MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.num023MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl022MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl021MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb020MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl019MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl018MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl017MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.spc163MEN130F040)
        Me.tpg016MEN130F040.Location = New System.Drawing.Point(4, 25)
        Me.tpg016MEN130F040.Name = "tpg016MEN130F040"
        Me.tpg016MEN130F040.Size = New System.Drawing.Size(1180, 523)
        Me.tpg016MEN130F040.TabIndex = 1
        Me.tpg016MEN130F040.Text = "　　診療情報　　"
        '
        'lbl119MEN130F040
        '
        Me.lbl119MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl119MEN130F040.Location = New System.Drawing.Point(1008, 473)
        Me.lbl119MEN130F040.Name = "lbl119MEN130F040"
        Me.lbl119MEN130F040.Size = New System.Drawing.Size(106, 20)
        Me.lbl119MEN130F040.TabIndex = 0
        Me.lbl119MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb118MEN130F040
        '
        Me.cmb118MEN130F040.ColWidths = New String() {"1", "6"}
        Me.cmb118MEN130F040.DisplayMemberEx = ""
        Me.cmb118MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb118MEN130F040.DropDownWidth = 72
        Me.cmb118MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb118MEN130F040.LinkControl = "lbl119MEN130F040"
        Me.cmb118MEN130F040.Location = New System.Drawing.Point(955, 472)
        Me.cmb118MEN130F040.MaxLength = 1
        Me.cmb118MEN130F040.Name = "cmb118MEN130F040"
        Me.cmb118MEN130F040.Size = New System.Drawing.Size(50, 23)
        Me.cmb118MEN130F040.TabIndex = 39
        '
        'lbl117MEN130F040
        '
        Me.lbl117MEN130F040.Location = New System.Drawing.Point(595, 475)
        Me.lbl117MEN130F040.Name = "lbl117MEN130F040"
        Me.lbl117MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl117MEN130F040.TabIndex = 0
        Me.lbl117MEN130F040.Text = "UICC病期分類（版）"
        '
        'btn116MEN130F040
        '
        Me.btn116MEN130F040.Location = New System.Drawing.Point(1059, 447)
        Me.btn116MEN130F040.Name = "btn116MEN130F040"
        Me.btn116MEN130F040.Size = New System.Drawing.Size(24, 24)
        Me.btn116MEN130F040.TabIndex = 0
        Me.btn116MEN130F040.TabStop = False
        Me.btn116MEN130F040.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "出血量複写"
        Me.btn116MEN130F040.UseVisualStyleBackColor = True
        '
        'lbl115MEN130F040
        '
        Me.lbl115MEN130F040.Location = New System.Drawing.Point(1034, 451)
        Me.lbl115MEN130F040.Name = "lbl115MEN130F040"
        Me.lbl115MEN130F040.Size = New System.Drawing.Size(23, 15)
        Me.lbl115MEN130F040.TabIndex = 0
        Me.lbl115MEN130F040.Text = "ml"
        '
        'num114MEN130F040
        '
        Me.num114MEN130F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num114MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num114MEN130F040.Location = New System.Drawing.Point(955, 448)
        Me.num114MEN130F040.Maximum = "99999"
        Me.num114MEN130F040.MaxLength = 5
        Me.num114MEN130F040.Minimum = "0"
        Me.num114MEN130F040.Name = "num114MEN130F040"
        Me.num114MEN130F040.Size = New System.Drawing.Size(77, 22)
        Me.num114MEN130F040.TabIndex = 38
        Me.num114MEN130F040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl113MEN130F040
        '
        Me.lbl113MEN130F040.Location = New System.Drawing.Point(595, 451)
        Me.lbl113MEN130F040.Name = "lbl113MEN130F040"
        Me.lbl113MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl113MEN130F040.TabIndex = 0
        Me.lbl113MEN130F040.Text = "分娩時出血量"
        '
        'lbl112MEN130F040
        '
        Me.lbl112MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl112MEN130F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl112MEN130F040.Location = New System.Drawing.Point(1008, 425)
        Me.lbl112MEN130F040.Name = "lbl112MEN130F040"
        Me.lbl112MEN130F040.Size = New System.Drawing.Size(165, 20)
        Me.lbl112MEN130F040.TabIndex = 0
        Me.lbl112MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb111MEN130F040
        '
        Me.cmb111MEN130F040.ColWidths = New String() {"1", "25"}
        Me.cmb111MEN130F040.DisplayMemberEx = ""
        Me.cmb111MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb111MEN130F040.DropDownWidth = 219
        Me.cmb111MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb111MEN130F040.LinkControl = "lbl112MEN130F040"
        Me.cmb111MEN130F040.Location = New System.Drawing.Point(955, 424)
        Me.cmb111MEN130F040.MaxLength = 1
        Me.cmb111MEN130F040.Name = "cmb111MEN130F040"
        Me.cmb111MEN130F040.Size = New System.Drawing.Size(50, 23)
        Me.cmb111MEN130F040.TabIndex = 37
        '
        'lbl110MEN130F040
        '
        Me.lbl110MEN130F040.Location = New System.Drawing.Point(595, 427)
        Me.lbl110MEN130F040.Name = "lbl110MEN130F040"
        Me.lbl110MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl110MEN130F040.TabIndex = 0
        Me.lbl110MEN130F040.Text = "入院周辺の分娩の有無"
        '
        'lbl109MEN130F040
        '
        Me.lbl109MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl109MEN130F040.Location = New System.Drawing.Point(1008, 401)
        Me.lbl109MEN130F040.Name = "lbl109MEN130F040"
        Me.lbl109MEN130F040.Size = New System.Drawing.Size(106, 20)
        Me.lbl109MEN130F040.TabIndex = 0
        Me.lbl109MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb108MEN130F040
        '
        Me.cmb108MEN130F040.ColWidths = New String() {"1", "6"}
        Me.cmb108MEN130F040.DisplayMemberEx = ""
        Me.cmb108MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb108MEN130F040.DropDownWidth = 72
        Me.cmb108MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb108MEN130F040.LinkControl = "lbl109MEN130F040"
        Me.cmb108MEN130F040.Location = New System.Drawing.Point(955, 400)
        Me.cmb108MEN130F040.MaxLength = 1
        Me.cmb108MEN130F040.Name = "cmb108MEN130F040"
        Me.cmb108MEN130F040.Size = New System.Drawing.Size(50, 23)
        Me.cmb108MEN130F040.TabIndex = 36
        '
        'lbl107MEN130F040
        '
        Me.lbl107MEN130F040.Location = New System.Drawing.Point(595, 403)
        Me.lbl107MEN130F040.Name = "lbl107MEN130F040"
        Me.lbl107MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl107MEN130F040.TabIndex = 0
        Me.lbl107MEN130F040.Text = "テモゾロミド（初発の初回治療に限る）の有無"
        '
        'lbl106MEN130F040
        '
        Me.lbl106MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl106MEN130F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl106MEN130F040.Location = New System.Drawing.Point(1008, 373)
        Me.lbl106MEN130F040.Name = "lbl106MEN130F040"
        Me.lbl106MEN130F040.Size = New System.Drawing.Size(165, 20)
        Me.lbl106MEN130F040.TabIndex = 0
        Me.lbl106MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb105MEN130F040
        '
        Me.cmb105MEN130F040.ColWidths = New String() {"1", "22"}
        Me.cmb105MEN130F040.DisplayMemberEx = ""
        Me.cmb105MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb105MEN130F040.DropDownWidth = 196
        Me.cmb105MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb105MEN130F040.LinkControl = "lbl106MEN130F040"
        Me.cmb105MEN130F040.Location = New System.Drawing.Point(955, 372)
        Me.cmb105MEN130F040.MaxLength = 1
        Me.cmb105MEN130F040.Name = "cmb105MEN130F040"
        Me.cmb105MEN130F040.Size = New System.Drawing.Size(50, 23)
        Me.cmb105MEN130F040.TabIndex = 35
        '
        'lbl104MEN130F040
        '
        Me.lbl104MEN130F040.Location = New System.Drawing.Point(595, 375)
        Me.lbl104MEN130F040.Name = "lbl104MEN130F040"
        Me.lbl104MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl104MEN130F040.TabIndex = 0
        Me.lbl104MEN130F040.Text = "化学療法の有無"
        '
        'txt103MEN130F040
        '
        Me.txt103MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt103MEN130F040.Location = New System.Drawing.Point(955, 348)
        Me.txt103MEN130F040.MaxByteLength = 5
        Me.txt103MEN130F040.MaxLength = 5
        Me.txt103MEN130F040.Name = "txt103MEN130F040"
        Me.txt103MEN130F040.Size = New System.Drawing.Size(77, 22)
        Me.txt103MEN130F040.TabIndex = 34
        '
        'lbl102MEN130F040
        '
        Me.lbl102MEN130F040.Location = New System.Drawing.Point(595, 351)
        Me.lbl102MEN130F040.Name = "lbl102MEN130F040"
        Me.lbl102MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl102MEN130F040.TabIndex = 0
        Me.lbl102MEN130F040.Text = "病名付加コード"
        '
        'num101MEN130F040
        '
        Me.num101MEN130F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num101MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num101MEN130F040.Location = New System.Drawing.Point(955, 324)
        Me.num101MEN130F040.Maximum = "999"
        Me.num101MEN130F040.MaxLength = 3
        Me.num101MEN130F040.Minimum = "0"
        Me.num101MEN130F040.Name = "num101MEN130F040"
        Me.num101MEN130F040.Size = New System.Drawing.Size(77, 22)
        Me.num101MEN130F040.TabIndex = 33
        Me.num101MEN130F040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl100MEN130F040
        '
        Me.lbl100MEN130F040.Location = New System.Drawing.Point(595, 327)
        Me.lbl100MEN130F040.Name = "lbl100MEN130F040"
        Me.lbl100MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl100MEN130F040.TabIndex = 0
        Me.lbl100MEN130F040.Text = "入院時ＧＡＦ尺度"
        '
        'lbl099MEN130F040
        '
        Me.lbl099MEN130F040.Location = New System.Drawing.Point(1034, 303)
        Me.lbl099MEN130F040.Name = "lbl099MEN130F040"
        Me.lbl099MEN130F040.Size = New System.Drawing.Size(23, 15)
        Me.lbl099MEN130F040.TabIndex = 0
        Me.lbl099MEN130F040.Text = "日"
        '
        'num098MEN130F040
        '
        Me.num098MEN130F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num098MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num098MEN130F040.Location = New System.Drawing.Point(955, 300)
        Me.num098MEN130F040.Maximum = "9999"
        Me.num098MEN130F040.MaxLength = 4
        Me.num098MEN130F040.Minimum = "0"
        Me.num098MEN130F040.Name = "num098MEN130F040"
        Me.num098MEN130F040.Size = New System.Drawing.Size(77, 22)
        Me.num098MEN130F040.TabIndex = 32
        Me.num098MEN130F040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl097MEN130F040
        '
        Me.lbl097MEN130F040.Location = New System.Drawing.Point(595, 303)
        Me.lbl097MEN130F040.Name = "lbl097MEN130F040"
        Me.lbl097MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl097MEN130F040.TabIndex = 0
        Me.lbl097MEN130F040.Text = "精神保健福祉法に基づく身体拘束日数"
        '
        'lbl096MEN130F040
        '
        Me.lbl096MEN130F040.Location = New System.Drawing.Point(1034, 279)
        Me.lbl096MEN130F040.Name = "lbl096MEN130F040"
        Me.lbl096MEN130F040.Size = New System.Drawing.Size(23, 15)
        Me.lbl096MEN130F040.TabIndex = 0
        Me.lbl096MEN130F040.Text = "日"
        '
        'num095MEN130F040
        '
        Me.num095MEN130F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num095MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num095MEN130F040.Location = New System.Drawing.Point(955, 276)
        Me.num095MEN130F040.Maximum = "9999"
        Me.num095MEN130F040.MaxLength = 4
        Me.num095MEN130F040.Minimum = "0"
        Me.num095MEN130F040.Name = "num095MEN130F040"
        Me.num095MEN130F040.Size = New System.Drawing.Size(77, 22)
        Me.num095MEN130F040.TabIndex = 31
        Me.num095MEN130F040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl094MEN130F040
        '
        Me.lbl094MEN130F040.Location = New System.Drawing.Point(595, 279)
        Me.lbl094MEN130F040.Name = "lbl094MEN130F040"
        Me.lbl094MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl094MEN130F040.TabIndex = 0
        Me.lbl094MEN130F040.Text = "精神保健福祉法に基づく隔離日数"
        '
        'lbl093MEN130F040
        '
        Me.lbl093MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl093MEN130F040.Location = New System.Drawing.Point(1024, 249)
        Me.lbl093MEN130F040.Name = "lbl093MEN130F040"
        Me.lbl093MEN130F040.Size = New System.Drawing.Size(106, 20)
        Me.lbl093MEN130F040.TabIndex = 0
        Me.lbl093MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb092MEN130F040
        '
        Me.cmb092MEN130F040.ColWidths = New String() {"1", "12"}
        Me.cmb092MEN130F040.DisplayMemberEx = ""
        Me.cmb092MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb092MEN130F040.DropDownWidth = 119
        Me.cmb092MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb092MEN130F040.LinkControl = "lbl093MEN130F040"
        Me.cmb092MEN130F040.Location = New System.Drawing.Point(955, 248)
        Me.cmb092MEN130F040.MaxLength = 1
        Me.cmb092MEN130F040.Name = "cmb092MEN130F040"
        Me.cmb092MEN130F040.Size = New System.Drawing.Size(66, 23)
        Me.cmb092MEN130F040.TabIndex = 30
        '
        'lbl091MEN130F040
        '
        Me.lbl091MEN130F040.Location = New System.Drawing.Point(595, 251)
        Me.lbl091MEN130F040.Name = "lbl091MEN130F040"
        Me.lbl091MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl091MEN130F040.TabIndex = 0
        Me.lbl091MEN130F040.Text = "精神保健福祉法における入院形態"
        '
        'num090MEN130F040
        '
        Me.num090MEN130F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num090MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num090MEN130F040.Location = New System.Drawing.Point(955, 224)
        Me.num090MEN130F040.Maximum = "99"
        Me.num090MEN130F040.MaxLength = 2
        Me.num090MEN130F040.Minimum = "0"
        Me.num090MEN130F040.Name = "num090MEN130F040"
        Me.num090MEN130F040.Size = New System.Drawing.Size(77, 22)
        Me.num090MEN130F040.TabIndex = 29
        Me.num090MEN130F040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl089MEN130F040
        '
        Me.lbl089MEN130F040.Location = New System.Drawing.Point(595, 227)
        Me.lbl089MEN130F040.Name = "lbl089MEN130F040"
        Me.lbl089MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl089MEN130F040.TabIndex = 0
        Me.lbl089MEN130F040.Text = "入院時の妊娠週数"
        '
        'txt088MEN130F040
        '
        Me.txt088MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt088MEN130F040.Location = New System.Drawing.Point(955, 200)
        Me.txt088MEN130F040.MaxByteLength = 255
        Me.txt088MEN130F040.MaxLength = 255
        Me.txt088MEN130F040.Name = "txt088MEN130F040"
        Me.txt088MEN130F040.Size = New System.Drawing.Size(175, 22)
        Me.txt088MEN130F040.TabIndex = 28
        '
        'lbl087MEN130F040
        '
        Me.lbl087MEN130F040.Location = New System.Drawing.Point(595, 203)
        Me.lbl087MEN130F040.Name = "lbl087MEN130F040"
        Me.lbl087MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl087MEN130F040.TabIndex = 0
        Me.lbl087MEN130F040.Text = "その他の重傷度分類・分類番号または記号"
        '
        'txt086MEN130F040
        '
        Me.txt086MEN130F040.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt086MEN130F040.Location = New System.Drawing.Point(955, 176)
        Me.txt086MEN130F040.MaxByteLength = 255
        Me.txt086MEN130F040.MaxLength = 255
        Me.txt086MEN130F040.Name = "txt086MEN130F040"
        Me.txt086MEN130F040.Size = New System.Drawing.Size(175, 22)
        Me.txt086MEN130F040.TabIndex = 27
        '
        'lbl085MEN130F040
        '
        Me.lbl085MEN130F040.Location = New System.Drawing.Point(595, 179)
        Me.lbl085MEN130F040.Name = "lbl085MEN130F040"
        Me.lbl085MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl085MEN130F040.TabIndex = 0
        Me.lbl085MEN130F040.Text = "その他の重傷度分類・名称"
        '
        'num084MEN130F040
        '
        Me.num084MEN130F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num084MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num084MEN130F040.Location = New System.Drawing.Point(955, 152)
        Me.num084MEN130F040.Maximum = "999"
        Me.num084MEN130F040.MaxLength = 3
        Me.num084MEN130F040.Minimum = "0"
        Me.num084MEN130F040.Name = "num084MEN130F040"
        Me.num084MEN130F040.Size = New System.Drawing.Size(77, 22)
        Me.num084MEN130F040.TabIndex = 26
        Me.num084MEN130F040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl083MEN130F040
        '
        Me.lbl083MEN130F040.Location = New System.Drawing.Point(595, 155)
        Me.lbl083MEN130F040.Name = "lbl083MEN130F040"
        Me.lbl083MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl083MEN130F040.TabIndex = 0
        Me.lbl083MEN130F040.Text = "Ｂｕｒｎ Ｉｎｄｅｘ"
        '
        'lbl081MEN130F040
        '
        Me.lbl081MEN130F040.Location = New System.Drawing.Point(595, 127)
        Me.lbl081MEN130F040.Name = "lbl081MEN130F040"
        Me.lbl081MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl081MEN130F040.TabIndex = 0
        Me.lbl081MEN130F040.Text = "急性膵炎の重症度分類"
        '
        'txt080MEN130F040
        '
        Me.txt080MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt080MEN130F040.Location = New System.Drawing.Point(955, 100)
        Me.txt080MEN130F040.MaxByteLength = 5
        Me.txt080MEN130F040.MaxLength = 5
        Me.txt080MEN130F040.Name = "txt080MEN130F040"
        Me.txt080MEN130F040.Size = New System.Drawing.Size(77, 22)
        Me.txt080MEN130F040.TabIndex = 24
        '
        'lbl079MEN130F040
        '
        Me.lbl079MEN130F040.Location = New System.Drawing.Point(595, 103)
        Me.lbl079MEN130F040.Name = "lbl079MEN130F040"
        Me.lbl079MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl079MEN130F040.TabIndex = 0
        Me.lbl079MEN130F040.Text = "肝硬変のＣｈｉｌｄ－Ｐｕｇｈ分類"
        '
        'txt078MEN130F040
        '
        Me.txt078MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt078MEN130F040.Location = New System.Drawing.Point(955, 76)
        Me.txt078MEN130F040.MaxByteLength = 7
        Me.txt078MEN130F040.MaxLength = 7
        Me.txt078MEN130F040.Name = "txt078MEN130F040"
        Me.txt078MEN130F040.Size = New System.Drawing.Size(77, 22)
        Me.txt078MEN130F040.TabIndex = 23
        '
        'lbl077MEN130F040
        '
        Me.lbl077MEN130F040.Location = New System.Drawing.Point(595, 79)
        Me.lbl077MEN130F040.Name = "lbl077MEN130F040"
        Me.lbl077MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl077MEN130F040.TabIndex = 0
        Me.lbl077MEN130F040.Text = "肺炎の重症度分類"
        '
        'lbl076MEN130F040
        '
        Me.lbl076MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl076MEN130F040.Location = New System.Drawing.Point(1024, 53)
        Me.lbl076MEN130F040.Name = "lbl076MEN130F040"
        Me.lbl076MEN130F040.Size = New System.Drawing.Size(106, 20)
        Me.lbl076MEN130F040.TabIndex = 0
        Me.lbl076MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb075MEN130F040
        '
        Me.cmb075MEN130F040.ColWidths = New String() {"1", "12"}
        Me.cmb075MEN130F040.DisplayMemberEx = ""
        Me.cmb075MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb075MEN130F040.DropDownWidth = 119
        Me.cmb075MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb075MEN130F040.LinkControl = "lbl076MEN130F040"
        Me.cmb075MEN130F040.Location = New System.Drawing.Point(955, 52)
        Me.cmb075MEN130F040.MaxLength = 1
        Me.cmb075MEN130F040.Name = "cmb075MEN130F040"
        Me.cmb075MEN130F040.Size = New System.Drawing.Size(66, 23)
        Me.cmb075MEN130F040.TabIndex = 22
        '
        'lbl074MEN130F040
        '
        Me.lbl074MEN130F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl074MEN130F040.Location = New System.Drawing.Point(595, 55)
        Me.lbl074MEN130F040.Name = "lbl074MEN130F040"
        Me.lbl074MEN130F040.Size = New System.Drawing.Size(353, 24)
        Me.lbl074MEN130F040.TabIndex = 0
        Me.lbl074MEN130F040.Text = "急性心筋梗塞における入院時の重症度：Ｋｉｌｌｉｐ分類入院時における重症度"
        '
        'lbl073MEN130F040
        '
        Me.lbl073MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl073MEN130F040.Location = New System.Drawing.Point(1024, 29)
        Me.lbl073MEN130F040.Name = "lbl073MEN130F040"
        Me.lbl073MEN130F040.Size = New System.Drawing.Size(106, 20)
        Me.lbl073MEN130F040.TabIndex = 0
        Me.lbl073MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb072MEN130F040
        '
        Me.cmb072MEN130F040.ColWidths = New String() {"1", "12"}
        Me.cmb072MEN130F040.DisplayMemberEx = ""
        Me.cmb072MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb072MEN130F040.DropDownWidth = 119
        Me.cmb072MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb072MEN130F040.LinkControl = "lbl073MEN130F040"
        Me.cmb072MEN130F040.Location = New System.Drawing.Point(955, 28)
        Me.cmb072MEN130F040.MaxLength = 1
        Me.cmb072MEN130F040.Name = "cmb072MEN130F040"
        Me.cmb072MEN130F040.Size = New System.Drawing.Size(66, 23)
        Me.cmb072MEN130F040.TabIndex = 21
        '
        'lbl071MEN130F040
        '
        Me.lbl071MEN130F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl071MEN130F040.Location = New System.Drawing.Point(595, 31)
        Me.lbl071MEN130F040.Name = "lbl071MEN130F040"
        Me.lbl071MEN130F040.Size = New System.Drawing.Size(353, 24)
        Me.lbl071MEN130F040.TabIndex = 0
        Me.lbl071MEN130F040.Text = "狭心症、慢性虚血性心疾患における入院時の重症度：ＣＣＳ分類入院時における重症度"
        '
        'lbl070MEN130F040
        '
        Me.lbl070MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl070MEN130F040.Location = New System.Drawing.Point(437, 497)
        Me.lbl070MEN130F040.Name = "lbl070MEN130F040"
        Me.lbl070MEN130F040.Size = New System.Drawing.Size(106, 20)
        Me.lbl070MEN130F040.TabIndex = 0
        Me.lbl070MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb069MEN130F040
        '
        Me.cmb069MEN130F040.ColWidths = New String() {"1", "10"}
        Me.cmb069MEN130F040.DisplayMemberEx = ""
        Me.cmb069MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb069MEN130F040.DropDownWidth = 103
        Me.cmb069MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb069MEN130F040.LinkControl = "lbl070MEN130F040"
        Me.cmb069MEN130F040.Location = New System.Drawing.Point(368, 496)
        Me.cmb069MEN130F040.MaxLength = 1
        Me.cmb069MEN130F040.Name = "cmb069MEN130F040"
        Me.cmb069MEN130F040.Size = New System.Drawing.Size(66, 23)
        Me.cmb069MEN130F040.TabIndex = 20
        '
        'lbl068MEN130F040
        '
        Me.lbl068MEN130F040.Location = New System.Drawing.Point(8, 499)
        Me.lbl068MEN130F040.Name = "lbl068MEN130F040"
        Me.lbl068MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl068MEN130F040.TabIndex = 0
        Me.lbl068MEN130F040.Text = "心不全のＮＹＨＡ心機能分類"
        '
        'lbl067MEN130F040
        '
        Me.lbl067MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl067MEN130F040.Location = New System.Drawing.Point(437, 473)
        Me.lbl067MEN130F040.Name = "lbl067MEN130F040"
        Me.lbl067MEN130F040.Size = New System.Drawing.Size(106, 20)
        Me.lbl067MEN130F040.TabIndex = 0
        Me.lbl067MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb066MEN130F040
        '
        Me.cmb066MEN130F040.ColWidths = New String() {"1", "6"}
        Me.cmb066MEN130F040.DisplayMemberEx = ""
        Me.cmb066MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb066MEN130F040.DropDownWidth = 72
        Me.cmb066MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb066MEN130F040.LinkControl = "lbl067MEN130F040"
        Me.cmb066MEN130F040.Location = New System.Drawing.Point(368, 472)
        Me.cmb066MEN130F040.MaxLength = 1
        Me.cmb066MEN130F040.Name = "cmb066MEN130F040"
        Me.cmb066MEN130F040.Size = New System.Drawing.Size(66, 23)
        Me.cmb066MEN130F040.TabIndex = 19
        '
        'lbl065MEN130F040
        '
        Me.lbl065MEN130F040.Location = New System.Drawing.Point(8, 475)
        Me.lbl065MEN130F040.Name = "lbl065MEN130F040"
        Me.lbl065MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl065MEN130F040.TabIndex = 0
        Me.lbl065MEN130F040.Text = "Ｈｕｇｈ－Ｊｏｎｅｓ分類"
        '
        'lbl064MEN130F040
        '
        Me.lbl064MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl064MEN130F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl064MEN130F040.Location = New System.Drawing.Point(421, 449)
        Me.lbl064MEN130F040.Name = "lbl064MEN130F040"
        Me.lbl064MEN130F040.Size = New System.Drawing.Size(160, 20)
        Me.lbl064MEN130F040.TabIndex = 0
        Me.lbl064MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb063MEN130F040
        '
        Me.cmb063MEN130F040.ColWidths = New String() {"1", "20"}
        Me.cmb063MEN130F040.DisplayMemberEx = ""
        Me.cmb063MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb063MEN130F040.DropDownWidth = 180
        Me.cmb063MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb063MEN130F040.LinkControl = "lbl064MEN130F040"
        Me.cmb063MEN130F040.Location = New System.Drawing.Point(368, 448)
        Me.cmb063MEN130F040.MaxLength = 1
        Me.cmb063MEN130F040.Name = "cmb063MEN130F040"
        Me.cmb063MEN130F040.Size = New System.Drawing.Size(50, 23)
        Me.cmb063MEN130F040.TabIndex = 18
        '
        'lbl062MEN130F040
        '
        Me.lbl062MEN130F040.Location = New System.Drawing.Point(8, 451)
        Me.lbl062MEN130F040.Name = "lbl062MEN130F040"
        Me.lbl062MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl062MEN130F040.TabIndex = 0
        Me.lbl062MEN130F040.Text = "脳卒中の発症時期"
        '
        'lbl061MEN130F040
        '
        Me.lbl061MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl061MEN130F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl061MEN130F040.Location = New System.Drawing.Point(421, 425)
        Me.lbl061MEN130F040.Name = "lbl061MEN130F040"
        Me.lbl061MEN130F040.Size = New System.Drawing.Size(160, 20)
        Me.lbl061MEN130F040.TabIndex = 0
        Me.lbl061MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb060MEN130F040
        '
        Me.cmb060MEN130F040.ColWidths = New String() {"1", "20"}
        Me.cmb060MEN130F040.DisplayMemberEx = ""
        Me.cmb060MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb060MEN130F040.DropDownWidth = 180
        Me.cmb060MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb060MEN130F040.LinkControl = "lbl061MEN130F040"
        Me.cmb060MEN130F040.Location = New System.Drawing.Point(368, 424)
        Me.cmb060MEN130F040.MaxLength = 1
        Me.cmb060MEN130F040.Name = "cmb060MEN130F040"
        Me.cmb060MEN130F040.Size = New System.Drawing.Size(50, 23)
        Me.cmb060MEN130F040.TabIndex = 17
        '
        'lbl059MEN130F040
        '
        Me.lbl059MEN130F040.Location = New System.Drawing.Point(8, 427)
        Me.lbl059MEN130F040.Name = "lbl059MEN130F040"
        Me.lbl059MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl059MEN130F040.TabIndex = 0
        Me.lbl059MEN130F040.Text = "退院時 modified Rankin Scale"
        '
        'lbl058MEN130F040
        '
        Me.lbl058MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl058MEN130F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl058MEN130F040.Location = New System.Drawing.Point(421, 401)
        Me.lbl058MEN130F040.Name = "lbl058MEN130F040"
        Me.lbl058MEN130F040.Size = New System.Drawing.Size(160, 20)
        Me.lbl058MEN130F040.TabIndex = 0
        Me.lbl058MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb057MEN130F040
        '
        Me.cmb057MEN130F040.ColWidths = New String() {"1", "20"}
        Me.cmb057MEN130F040.DisplayMemberEx = ""
        Me.cmb057MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb057MEN130F040.DropDownWidth = 180
        Me.cmb057MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb057MEN130F040.LinkControl = "lbl058MEN130F040"
        Me.cmb057MEN130F040.Location = New System.Drawing.Point(368, 400)
        Me.cmb057MEN130F040.MaxLength = 1
        Me.cmb057MEN130F040.Name = "cmb057MEN130F040"
        Me.cmb057MEN130F040.Size = New System.Drawing.Size(50, 23)
        Me.cmb057MEN130F040.TabIndex = 16
        '
        'lbl056MEN130F040
        '
        Me.lbl056MEN130F040.Location = New System.Drawing.Point(8, 403)
        Me.lbl056MEN130F040.Name = "lbl056MEN130F040"
        Me.lbl056MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl056MEN130F040.TabIndex = 0
        Me.lbl056MEN130F040.Text = "発症前 Rankin Scale"
        '
        'cmb055MEN130F040
        '
        Me.cmb055MEN130F040.ColWidths = New String() {"3"}
        Me.cmb055MEN130F040.DisplayMemberEx = ""
        Me.cmb055MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb055MEN130F040.DropDownWidth = 66
        Me.cmb055MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb055MEN130F040.LinkControl = ""
        Me.cmb055MEN130F040.Location = New System.Drawing.Point(368, 372)
        Me.cmb055MEN130F040.MaxLength = 3
        Me.cmb055MEN130F040.Name = "cmb055MEN130F040"
        Me.cmb055MEN130F040.Size = New System.Drawing.Size(66, 23)
        Me.cmb055MEN130F040.TabIndex = 15
        '
        'lbl054MEN130F040
        '
        Me.lbl054MEN130F040.Location = New System.Drawing.Point(8, 375)
        Me.lbl054MEN130F040.Name = "lbl054MEN130F040"
        Me.lbl054MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl054MEN130F040.TabIndex = 0
        Me.lbl054MEN130F040.Text = "癌取り扱い規約に基づくがんのＳｔａｇｅ分類"
        '
        'cmb053MEN130F040
        '
        Me.cmb053MEN130F040.ColWidths = New String() {"12"}
        Me.cmb053MEN130F040.DisplayMemberEx = ""
        Me.cmb053MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb053MEN130F040.DropDownWidth = 120
        Me.cmb053MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb053MEN130F040.LinkControl = ""
        Me.cmb053MEN130F040.Location = New System.Drawing.Point(368, 348)
        Me.cmb053MEN130F040.MaxLength = 12
        Me.cmb053MEN130F040.Name = "cmb053MEN130F040"
        Me.cmb053MEN130F040.Size = New System.Drawing.Size(120, 23)
        Me.cmb053MEN130F040.TabIndex = 14
        '
        'lbl052MEN130F040
        '
        Me.lbl052MEN130F040.Location = New System.Drawing.Point(8, 351)
        Me.lbl052MEN130F040.Name = "lbl052MEN130F040"
        Me.lbl052MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl052MEN130F040.TabIndex = 0
        Me.lbl052MEN130F040.Text = "ＵＩＣＣ病期分類（Ｍ）"
        '
        'cmb051MEN130F040
        '
        Me.cmb051MEN130F040.ColWidths = New String() {"12"}
        Me.cmb051MEN130F040.DisplayMemberEx = ""
        Me.cmb051MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb051MEN130F040.DropDownWidth = 120
        Me.cmb051MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb051MEN130F040.LinkControl = ""
        Me.cmb051MEN130F040.Location = New System.Drawing.Point(368, 324)
        Me.cmb051MEN130F040.MaxLength = 12
        Me.cmb051MEN130F040.Name = "cmb051MEN130F040"
        Me.cmb051MEN130F040.Size = New System.Drawing.Size(120, 23)
        Me.cmb051MEN130F040.TabIndex = 13
        '
        'lbl050MEN130F040
        '
        Me.lbl050MEN130F040.Location = New System.Drawing.Point(8, 327)
        Me.lbl050MEN130F040.Name = "lbl050MEN130F040"
        Me.lbl050MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl050MEN130F040.TabIndex = 0
        Me.lbl050MEN130F040.Text = "ＵＩＣＣ病期分類（Ｎ）"
        '
        'cmb049MEN130F040
        '
        Me.cmb049MEN130F040.ColWidths = New String() {"12"}
        Me.cmb049MEN130F040.DisplayMemberEx = ""
        Me.cmb049MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb049MEN130F040.DropDownWidth = 120
        Me.cmb049MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb049MEN130F040.LinkControl = ""
        Me.cmb049MEN130F040.Location = New System.Drawing.Point(368, 300)
        Me.cmb049MEN130F040.MaxLength = 12
        Me.cmb049MEN130F040.Name = "cmb049MEN130F040"
        Me.cmb049MEN130F040.Size = New System.Drawing.Size(120, 23)
        Me.cmb049MEN130F040.TabIndex = 12
        '
        'lbl048MEN130F040
        '
        Me.lbl048MEN130F040.Location = New System.Drawing.Point(8, 303)
        Me.lbl048MEN130F040.Name = "lbl048MEN130F040"
        Me.lbl048MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl048MEN130F040.TabIndex = 0
        Me.lbl048MEN130F040.Text = "ＵＩＣＣ病期分類（Ｔ）"
        '
        'lbl047MEN130F040
        '
        Me.lbl047MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl047MEN130F040.Location = New System.Drawing.Point(437, 277)
        Me.lbl047MEN130F040.Name = "lbl047MEN130F040"
        Me.lbl047MEN130F040.Size = New System.Drawing.Size(106, 20)
        Me.lbl047MEN130F040.TabIndex = 0
        Me.lbl047MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb046MEN130F040
        '
        Me.cmb046MEN130F040.ColWidths = New String() {"1", "6"}
        Me.cmb046MEN130F040.DisplayMemberEx = ""
        Me.cmb046MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb046MEN130F040.DropDownWidth = 72
        Me.cmb046MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb046MEN130F040.LinkControl = "lbl047MEN130F040"
        Me.cmb046MEN130F040.Location = New System.Drawing.Point(368, 276)
        Me.cmb046MEN130F040.MaxLength = 1
        Me.cmb046MEN130F040.Name = "cmb046MEN130F040"
        Me.cmb046MEN130F040.Size = New System.Drawing.Size(66, 23)
        Me.cmb046MEN130F040.TabIndex = 11
        '
        'lbl045MEN130F040
        '
        Me.lbl045MEN130F040.Location = New System.Drawing.Point(8, 279)
        Me.lbl045MEN130F040.Name = "lbl045MEN130F040"
        Me.lbl045MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl045MEN130F040.TabIndex = 0
        Me.lbl045MEN130F040.Text = "がんの初発、再発"
        '
        'txt044MEN130F040
        '
        Me.txt044MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt044MEN130F040.Location = New System.Drawing.Point(368, 248)
        Me.txt044MEN130F040.MaxByteLength = 10
        Me.txt044MEN130F040.MaxLength = 10
        Me.txt044MEN130F040.Name = "txt044MEN130F040"
        Me.txt044MEN130F040.Size = New System.Drawing.Size(175, 22)
        Me.txt044MEN130F040.TabIndex = 10
        '
        'btn043MEN130F040
        '
        Me.btn043MEN130F040.Location = New System.Drawing.Point(4, 247)
        Me.btn043MEN130F040.Name = "btn043MEN130F040"
        Me.btn043MEN130F040.Size = New System.Drawing.Size(351, 23)
        Me.btn043MEN130F040.TabIndex = 0
        Me.btn043MEN130F040.TabStop = False
        Me.btn043MEN130F040.Text = "退院時のＡＤＬスコア"
        Me.btn043MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn043MEN130F040.UseVisualStyleBackColor = True
        '
        'txt042MEN130F040
        '
        Me.txt042MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt042MEN130F040.Location = New System.Drawing.Point(368, 224)
        Me.txt042MEN130F040.MaxByteLength = 10
        Me.txt042MEN130F040.MaxLength = 10
        Me.txt042MEN130F040.Name = "txt042MEN130F040"
        Me.txt042MEN130F040.Size = New System.Drawing.Size(175, 22)
        Me.txt042MEN130F040.TabIndex = 9
        '
        'btn041MEN130F040
        '
        Me.btn041MEN130F040.Location = New System.Drawing.Point(4, 223)
        Me.btn041MEN130F040.Name = "btn041MEN130F040"
        Me.btn041MEN130F040.Size = New System.Drawing.Size(351, 23)
        Me.btn041MEN130F040.TabIndex = 0
        Me.btn041MEN130F040.TabStop = False
        Me.btn041MEN130F040.Text = "入院時のＡＤＬスコア"
        Me.btn041MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn041MEN130F040.UseVisualStyleBackColor = True
        '
        'txt040MEN130F040
        '
        Me.txt040MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt040MEN130F040.Location = New System.Drawing.Point(368, 200)
        Me.txt040MEN130F040.MaxByteLength = 6
        Me.txt040MEN130F040.MaxLength = 6
        Me.txt040MEN130F040.Name = "txt040MEN130F040"
        Me.txt040MEN130F040.Size = New System.Drawing.Size(77, 22)
        Me.txt040MEN130F040.TabIndex = 8
        '
        'lbl039MEN130F040
        '
        Me.lbl039MEN130F040.Location = New System.Drawing.Point(8, 203)
        Me.lbl039MEN130F040.Name = "lbl039MEN130F040"
        Me.lbl039MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl039MEN130F040.TabIndex = 0
        Me.lbl039MEN130F040.Text = "退院時意識障害ある場合のＪＣＳ"
        '
        'txt038MEN130F040
        '
        Me.txt038MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt038MEN130F040.Location = New System.Drawing.Point(368, 176)
        Me.txt038MEN130F040.MaxByteLength = 6
        Me.txt038MEN130F040.MaxLength = 6
        Me.txt038MEN130F040.Name = "txt038MEN130F040"
        Me.txt038MEN130F040.Size = New System.Drawing.Size(77, 22)
        Me.txt038MEN130F040.TabIndex = 7
        '
        'lbl037MEN130F040
        '
        Me.lbl037MEN130F040.Location = New System.Drawing.Point(8, 179)
        Me.lbl037MEN130F040.Name = "lbl037MEN130F040"
        Me.lbl037MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl037MEN130F040.TabIndex = 0
        Me.lbl037MEN130F040.Text = "入院時意識障害ある場合のＪＣＳ"
        '
        'num036MEN130F040
        '
        Me.num036MEN130F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num036MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num036MEN130F040.Location = New System.Drawing.Point(368, 152)
        Me.num036MEN130F040.Maximum = "99999"
        Me.num036MEN130F040.MaxLength = 5
        Me.num036MEN130F040.Minimum = "0"
        Me.num036MEN130F040.Name = "num036MEN130F040"
        Me.num036MEN130F040.Size = New System.Drawing.Size(77, 22)
        Me.num036MEN130F040.TabIndex = 6
        Me.num036MEN130F040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl035MEN130F040
        '
        Me.lbl035MEN130F040.Location = New System.Drawing.Point(8, 155)
        Me.lbl035MEN130F040.Name = "lbl035MEN130F040"
        Me.lbl035MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl035MEN130F040.TabIndex = 0
        Me.lbl035MEN130F040.Text = "喫煙指数（1日の喫煙本数×喫煙年数）"
        '
        'btn034MEN130F040
        '
        Me.btn034MEN130F040.Location = New System.Drawing.Point(472, 123)
        Me.btn034MEN130F040.Name = "btn034MEN130F040"
        Me.btn034MEN130F040.Size = New System.Drawing.Size(24, 24)
        Me.btn034MEN130F040.TabIndex = 0
        Me.btn034MEN130F040.TabStop = False
        Me.btn034MEN130F040.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "体重複写"
        Me.btn034MEN130F040.UseVisualStyleBackColor = True
        '
        'lbl033MEN130F040
        '
        Me.lbl033MEN130F040.Location = New System.Drawing.Point(447, 127)
        Me.lbl033MEN130F040.Name = "lbl033MEN130F040"
        Me.lbl033MEN130F040.Size = New System.Drawing.Size(23, 15)
        Me.lbl033MEN130F040.TabIndex = 0
        Me.lbl033MEN130F040.Text = "kg"
        '
        'num032MEN130F040
        '
        Me.num032MEN130F040.CommaFormat = True
        Me.num032MEN130F040.DecimalPlaces = 1
        Me.num032MEN130F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num032MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num032MEN130F040.Location = New System.Drawing.Point(368, 124)
        Me.num032MEN130F040.Maximum = "999.9"
        Me.num032MEN130F040.MaxLength = 5
        Me.num032MEN130F040.Minimum = "0"
        Me.num032MEN130F040.Name = "num032MEN130F040"
        Me.num032MEN130F040.Size = New System.Drawing.Size(77, 22)
        Me.num032MEN130F040.TabIndex = 5
        Me.num032MEN130F040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl031MEN130F040
        '
        Me.lbl031MEN130F040.Location = New System.Drawing.Point(8, 127)
        Me.lbl031MEN130F040.Name = "lbl031MEN130F040"
        Me.lbl031MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl031MEN130F040.TabIndex = 0
        Me.lbl031MEN130F040.Text = "体重"
        '
        'btn030MEN130F040
        '
        Me.btn030MEN130F040.Location = New System.Drawing.Point(472, 99)
        Me.btn030MEN130F040.Name = "btn030MEN130F040"
        Me.btn030MEN130F040.Size = New System.Drawing.Size(24, 24)
        Me.btn030MEN130F040.TabIndex = 0
        Me.btn030MEN130F040.TabStop = False
        Me.btn030MEN130F040.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "身長複写"
        Me.btn030MEN130F040.UseVisualStyleBackColor = True
        '
        'lbl029MEN130F040
        '
        Me.lbl029MEN130F040.Location = New System.Drawing.Point(447, 103)
        Me.lbl029MEN130F040.Name = "lbl029MEN130F040"
        Me.lbl029MEN130F040.Size = New System.Drawing.Size(23, 15)
        Me.lbl029MEN130F040.TabIndex = 0
        Me.lbl029MEN130F040.Text = "cm"
        '
        'num028MEN130F040
        '
        Me.num028MEN130F040.CommaFormat = True
        Me.num028MEN130F040.DecimalPlaces = 1
        Me.num028MEN130F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num028MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num028MEN130F040.Location = New System.Drawing.Point(368, 100)
        Me.num028MEN130F040.Maximum = "999.9"
        Me.num028MEN130F040.MaxLength = 5
        Me.num028MEN130F040.Minimum = "0"
        Me.num028MEN130F040.Name = "num028MEN130F040"
        Me.num028MEN130F040.Size = New System.Drawing.Size(77, 22)
        Me.num028MEN130F040.TabIndex = 4
        Me.num028MEN130F040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl027MEN130F040
        '
        Me.lbl027MEN130F040.Location = New System.Drawing.Point(8, 103)
        Me.lbl027MEN130F040.Name = "lbl027MEN130F040"
        Me.lbl027MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl027MEN130F040.TabIndex = 0
        Me.lbl027MEN130F040.Text = "身長"
        '
        'num026MEN130F040
        '
        Me.num026MEN130F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num026MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num026MEN130F040.Location = New System.Drawing.Point(368, 76)
        Me.num026MEN130F040.Maximum = "99"
        Me.num026MEN130F040.MaxLength = 2
        Me.num026MEN130F040.Minimum = "0"
        Me.num026MEN130F040.Name = "num026MEN130F040"
        Me.num026MEN130F040.Size = New System.Drawing.Size(77, 22)
        Me.num026MEN130F040.TabIndex = 3
        Me.num026MEN130F040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl025MEN130F040
        '
        Me.lbl025MEN130F040.Location = New System.Drawing.Point(8, 79)
        Me.lbl025MEN130F040.Name = "lbl025MEN130F040"
        Me.lbl025MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl025MEN130F040.TabIndex = 0
        Me.lbl025MEN130F040.Text = "出生時妊娠週数"
        '
        'lbl024MEN130F040
        '
        Me.lbl024MEN130F040.Location = New System.Drawing.Point(447, 55)
        Me.lbl024MEN130F040.Name = "lbl024MEN130F040"
        Me.lbl024MEN130F040.Size = New System.Drawing.Size(15, 15)
        Me.lbl024MEN130F040.TabIndex = 0
        Me.lbl024MEN130F040.Text = "g"
        '
        'num023MEN130F040
        '
        Me.num023MEN130F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num023MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num023MEN130F040.Location = New System.Drawing.Point(368, 52)
        Me.num023MEN130F040.Maximum = "9999"
        Me.num023MEN130F040.MaxLength = 4
        Me.num023MEN130F040.Minimum = "0"
        Me.num023MEN130F040.Name = "num023MEN130F040"
        Me.num023MEN130F040.Size = New System.Drawing.Size(77, 22)
        Me.num023MEN130F040.TabIndex = 2
        Me.num023MEN130F040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl022MEN130F040
        '
        Me.lbl022MEN130F040.Location = New System.Drawing.Point(8, 55)
        Me.lbl022MEN130F040.Name = "lbl022MEN130F040"
        Me.lbl022MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl022MEN130F040.TabIndex = 0
        Me.lbl022MEN130F040.Text = "出生時体重"
        '
        'lbl021MEN130F040
        '
        Me.lbl021MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021MEN130F040.Location = New System.Drawing.Point(437, 29)
        Me.lbl021MEN130F040.Name = "lbl021MEN130F040"
        Me.lbl021MEN130F040.Size = New System.Drawing.Size(106, 20)
        Me.lbl021MEN130F040.TabIndex = 0
        Me.lbl021MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb020MEN130F040
        '
        Me.cmb020MEN130F040.ColWidths = New String() {"1", "6"}
        Me.cmb020MEN130F040.DisplayMemberEx = ""
        Me.cmb020MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb020MEN130F040.DropDownWidth = 72
        Me.cmb020MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb020MEN130F040.LinkControl = "lbl021MEN130F040"
        Me.cmb020MEN130F040.Location = New System.Drawing.Point(368, 28)
        Me.cmb020MEN130F040.MaxLength = 1
        Me.cmb020MEN130F040.Name = "cmb020MEN130F040"
        Me.cmb020MEN130F040.Size = New System.Drawing.Size(66, 23)
        Me.cmb020MEN130F040.TabIndex = 1
        '
        'lbl019MEN130F040
        '
        Me.lbl019MEN130F040.Location = New System.Drawing.Point(8, 31)
        Me.lbl019MEN130F040.Name = "lbl019MEN130F040"
        Me.lbl019MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl019MEN130F040.TabIndex = 0
        Me.lbl019MEN130F040.Text = "現在の妊娠の有無"
        '
        'lbl018MEN130F040
        '
        Me.lbl018MEN130F040.Location = New System.Drawing.Point(595, 7)
        Me.lbl018MEN130F040.Name = "lbl018MEN130F040"
        Me.lbl018MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl018MEN130F040.TabIndex = 0
        Me.lbl018MEN130F040.Text = "項目名"
        '
        'lbl017MEN130F040
        '
        Me.lbl017MEN130F040.Location = New System.Drawing.Point(8, 7)
        Me.lbl017MEN130F040.Name = "lbl017MEN130F040"
        Me.lbl017MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl017MEN130F040.TabIndex = 0
        Me.lbl017MEN130F040.Text = "項目名"
        '
        'spc163MEN130F040
        '
        Me.spc163MEN130F040.Location = New System.Drawing.Point(0, 0)
        Me.spc163MEN130F040.Margin = New System.Windows.Forms.Padding(0)
        Me.spc163MEN130F040.Name = "spc163MEN130F040"
        Me.spc163MEN130F040.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin155MEN130F040, Me.lin154MEN130F040, Me.lin153MEN130F040, Me.lin152MEN130F040, Me.lin151MEN130F040, Me.lin150MEN130F040, Me.lin149MEN130F040, Me.rct148MEN130F040})
        Me.spc163MEN130F040.Size = New System.Drawing.Size(1180, 523)
        Me.spc163MEN130F040.TabIndex = 0
        Me.spc163MEN130F040.TabStop = False
        '
        'lin155MEN130F040
        '
        Me.lin155MEN130F040.Enabled = False
        Me.lin155MEN130F040.Name = "lin155MEN130F040"
        Me.lin155MEN130F040.X1 = 2
        Me.lin155MEN130F040.X2 = 1176
        Me.lin155MEN130F040.Y1 = 397
        Me.lin155MEN130F040.Y2 = 397
        '
        'lin154MEN130F040
        '
        Me.lin154MEN130F040.Enabled = False
        Me.lin154MEN130F040.Name = "lin154MEN130F040"
        Me.lin154MEN130F040.X1 = 2
        Me.lin154MEN130F040.X2 = 1176
        Me.lin154MEN130F040.Y1 = 273
        Me.lin154MEN130F040.Y2 = 273
        '
        'lin153MEN130F040
        '
        Me.lin153MEN130F040.Enabled = False
        Me.lin153MEN130F040.Name = "lin153MEN130F040"
        Me.lin153MEN130F040.X1 = 2
        Me.lin153MEN130F040.X2 = 1176
        Me.lin153MEN130F040.Y1 = 149
        Me.lin153MEN130F040.Y2 = 149
        '
        'lin152MEN130F040
        '
        Me.lin152MEN130F040.Enabled = False
        Me.lin152MEN130F040.Name = "lin152MEN130F040"
        Me.lin152MEN130F040.X1 = 2
        Me.lin152MEN130F040.X2 = 1176
        Me.lin152MEN130F040.Y1 = 25
        Me.lin152MEN130F040.Y2 = 25
        '
        'lin151MEN130F040
        '
        Me.lin151MEN130F040.Enabled = False
        Me.lin151MEN130F040.Name = "lin151MEN130F040"
        Me.lin151MEN130F040.X1 = 949
        Me.lin151MEN130F040.X2 = 949
        Me.lin151MEN130F040.Y1 = 3
        Me.lin151MEN130F040.Y2 = 521
        '
        'lin150MEN130F040
        '
        Me.lin150MEN130F040.Enabled = False
        Me.lin150MEN130F040.Name = "lin150MEN130F040"
        Me.lin150MEN130F040.X1 = 589
        Me.lin150MEN130F040.X2 = 589
        Me.lin150MEN130F040.Y1 = 3
        Me.lin150MEN130F040.Y2 = 521
        '
        'lin149MEN130F040
        '
        Me.lin149MEN130F040.Enabled = False
        Me.lin149MEN130F040.Name = "lin149MEN130F040"
        Me.lin149MEN130F040.X1 = 362
        Me.lin149MEN130F040.X2 = 362
        Me.lin149MEN130F040.Y1 = 3
        Me.lin149MEN130F040.Y2 = 521
        '
        'rct148MEN130F040
        '
        Me.rct148MEN130F040.Enabled = False
        Me.rct148MEN130F040.Location = New System.Drawing.Point(2, 3)
        Me.rct148MEN130F040.Name = "rct148MEN130F040"
        Me.rct148MEN130F040.Size = New System.Drawing.Size(1174, 518)
        '
        'tpg120MEN130F040
        '
        Me.tpg120MEN130F040.BackColor = System.Drawing.SystemColors.Control
        Me.tpg120MEN130F040.Controls.Add(Me.txt129MEN130F040)
        Me.tpg120MEN130F040.Controls.Add(Me.lbl128MEN130F040)
        Me.tpg120MEN130F040.Controls.Add(Me.lbl127MEN130F040)
        Me.tpg120MEN130F040.Controls.Add(Me.cmb126MEN130F040)
        Me.tpg120MEN130F040.Controls.Add(Me.lbl125MEN130F040)
        Me.tpg120MEN130F040.Controls.Add(Me.lbl124MEN130F040)
        Me.tpg120MEN130F040.Controls.Add(Me.cmb123MEN130F040)
        Me.tpg120MEN130F040.Controls.Add(Me.lbl122MEN130F040)
        Me.tpg120MEN130F040.Controls.Add(Me.lbl121MEN130F040)
        Me.tpg120MEN130F040.Controls.Add(Me.spc164MEN130F040)
        Me.tpg120MEN130F040.Location = New System.Drawing.Point(4, 25)
        Me.tpg120MEN130F040.Name = "tpg120MEN130F040"
        Me.tpg120MEN130F040.Size = New System.Drawing.Size(1180, 523)
        Me.tpg120MEN130F040.TabIndex = 0
        Me.tpg120MEN130F040.Text = "　 再入院調査 　"
        '
        'txt129MEN130F040
        '
        Me.txt129MEN130F040.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt129MEN130F040.Location = New System.Drawing.Point(368, 76)
        Me.txt129MEN130F040.MaxByteLength = 200
        Me.txt129MEN130F040.MaxLength = 100
        Me.txt129MEN130F040.Multiline = True
        Me.txt129MEN130F040.Name = "txt129MEN130F040"
        Me.txt129MEN130F040.Size = New System.Drawing.Size(806, 66)
        Me.txt129MEN130F040.TabIndex = 3
        '
        'lbl128MEN130F040
        '
        Me.lbl128MEN130F040.Location = New System.Drawing.Point(8, 79)
        Me.lbl128MEN130F040.Name = "lbl128MEN130F040"
        Me.lbl128MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl128MEN130F040.TabIndex = 0
        Me.lbl128MEN130F040.Text = "自由記載欄"
        '
        'lbl127MEN130F040
        '
        Me.lbl127MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl127MEN130F040.Location = New System.Drawing.Point(421, 53)
        Me.lbl127MEN130F040.Name = "lbl127MEN130F040"
        Me.lbl127MEN130F040.Size = New System.Drawing.Size(615, 20)
        Me.lbl127MEN130F040.TabIndex = 0
        Me.lbl127MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb126MEN130F040
        '
        Me.cmb126MEN130F040.ColWidths = New String() {"1", "80"}
        Me.cmb126MEN130F040.DisplayMemberEx = ""
        Me.cmb126MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb126MEN130F040.DropDownWidth = 644
        Me.cmb126MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb126MEN130F040.LinkControl = "lbl127MEN130F040"
        Me.cmb126MEN130F040.Location = New System.Drawing.Point(368, 52)
        Me.cmb126MEN130F040.MaxLength = 1
        Me.cmb126MEN130F040.Name = "cmb126MEN130F040"
        Me.cmb126MEN130F040.Size = New System.Drawing.Size(50, 23)
        Me.cmb126MEN130F040.TabIndex = 2
        '
        'lbl125MEN130F040
        '
        Me.lbl125MEN130F040.Location = New System.Drawing.Point(8, 55)
        Me.lbl125MEN130F040.Name = "lbl125MEN130F040"
        Me.lbl125MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl125MEN130F040.TabIndex = 0
        Me.lbl125MEN130F040.Text = "理由の種別"
        '
        'lbl124MEN130F040
        '
        Me.lbl124MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl124MEN130F040.Location = New System.Drawing.Point(421, 29)
        Me.lbl124MEN130F040.Name = "lbl124MEN130F040"
        Me.lbl124MEN130F040.Size = New System.Drawing.Size(161, 20)
        Me.lbl124MEN130F040.TabIndex = 0
        Me.lbl124MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb123MEN130F040
        '
        Me.cmb123MEN130F040.ColWidths = New String() {"1", "16"}
        Me.cmb123MEN130F040.DisplayMemberEx = ""
        Me.cmb123MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb123MEN130F040.DropDownWidth = 149
        Me.cmb123MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb123MEN130F040.LinkControl = "lbl124MEN130F040"
        Me.cmb123MEN130F040.Location = New System.Drawing.Point(368, 28)
        Me.cmb123MEN130F040.MaxLength = 1
        Me.cmb123MEN130F040.Name = "cmb123MEN130F040"
        Me.cmb123MEN130F040.Size = New System.Drawing.Size(50, 23)
        Me.cmb123MEN130F040.TabIndex = 1
        '
        'lbl122MEN130F040
        '
        Me.lbl122MEN130F040.Location = New System.Drawing.Point(8, 31)
        Me.lbl122MEN130F040.Name = "lbl122MEN130F040"
        Me.lbl122MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl122MEN130F040.TabIndex = 0
        Me.lbl122MEN130F040.Text = "再入院種別"
        '
        'lbl121MEN130F040
        '
        Me.lbl121MEN130F040.Location = New System.Drawing.Point(8, 7)
        Me.lbl121MEN130F040.Name = "lbl121MEN130F040"
        Me.lbl121MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl121MEN130F040.TabIndex = 0
        Me.lbl121MEN130F040.Text = "項目名"
        '
        'spc164MEN130F040
        '
        Me.spc164MEN130F040.Location = New System.Drawing.Point(0, 0)
        Me.spc164MEN130F040.Margin = New System.Windows.Forms.Padding(0)
        Me.spc164MEN130F040.Name = "spc164MEN130F040"
        Me.spc164MEN130F040.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin158MEN130F040, Me.lin157MEN130F040, Me.rct156MEN130F040})
        Me.spc164MEN130F040.Size = New System.Drawing.Size(1180, 523)
        Me.spc164MEN130F040.TabIndex = 0
        Me.spc164MEN130F040.TabStop = False
        '
        'lin158MEN130F040
        '
        Me.lin158MEN130F040.Enabled = False
        Me.lin158MEN130F040.Name = "lin158MEN130F040"
        Me.lin158MEN130F040.X1 = 2
        Me.lin158MEN130F040.X2 = 1176
        Me.lin158MEN130F040.Y1 = 25
        Me.lin158MEN130F040.Y2 = 25
        '
        'lin157MEN130F040
        '
        Me.lin157MEN130F040.Enabled = False
        Me.lin157MEN130F040.Name = "lin157MEN130F040"
        Me.lin157MEN130F040.X1 = 362
        Me.lin157MEN130F040.X2 = 362
        Me.lin157MEN130F040.Y1 = 4
        Me.lin157MEN130F040.Y2 = 520
        '
        'rct156MEN130F040
        '
        Me.rct156MEN130F040.Enabled = False
        Me.rct156MEN130F040.Location = New System.Drawing.Point(2, 3)
        Me.rct156MEN130F040.Name = "rct156MEN130F040"
        Me.rct156MEN130F040.Size = New System.Drawing.Size(1174, 518)
        '
        'tpg130MEN130F040
        '
        Me.tpg130MEN130F040.BackColor = System.Drawing.SystemColors.Control
        Me.tpg130MEN130F040.Controls.Add(Me.txt139MEN130F040)
        Me.tpg130MEN130F040.Controls.Add(Me.lbl138MEN130F040)
        Me.tpg130MEN130F040.Controls.Add(Me.lbl137MEN130F040)
        Me.tpg130MEN130F040.Controls.Add(Me.cmb136MEN130F040)
        Me.tpg130MEN130F040.Controls.Add(Me.lbl135MEN130F040)
        Me.tpg130MEN130F040.Controls.Add(Me.lbl134MEN130F040)
        Me.tpg130MEN130F040.Controls.Add(Me.cmb133MEN130F040)
        Me.tpg130MEN130F040.Controls.Add(Me.lbl132MEN130F040)
        Me.tpg130MEN130F040.Controls.Add(Me.lbl131MEN130F040)
        Me.tpg130MEN130F040.Controls.Add(Me.spc165MEN130F040)
        Me.tpg130MEN130F040.Location = New System.Drawing.Point(4, 25)
        Me.tpg130MEN130F040.Name = "tpg130MEN130F040"
        Me.tpg130MEN130F040.Size = New System.Drawing.Size(1180, 523)
        Me.tpg130MEN130F040.TabIndex = 0
        Me.tpg130MEN130F040.Text = "　 再転棟調査 　"
        '
        'txt139MEN130F040
        '
        Me.txt139MEN130F040.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt139MEN130F040.Location = New System.Drawing.Point(368, 76)
        Me.txt139MEN130F040.MaxByteLength = 200
        Me.txt139MEN130F040.MaxLength = 100
        Me.txt139MEN130F040.Multiline = True
        Me.txt139MEN130F040.Name = "txt139MEN130F040"
        Me.txt139MEN130F040.Size = New System.Drawing.Size(806, 66)
        Me.txt139MEN130F040.TabIndex = 3
        '
        'lbl138MEN130F040
        '
        Me.lbl138MEN130F040.Location = New System.Drawing.Point(8, 79)
        Me.lbl138MEN130F040.Name = "lbl138MEN130F040"
        Me.lbl138MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl138MEN130F040.TabIndex = 0
        Me.lbl138MEN130F040.Text = "自由記載欄"
        '
        'lbl137MEN130F040
        '
        Me.lbl137MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl137MEN130F040.Location = New System.Drawing.Point(421, 53)
        Me.lbl137MEN130F040.Name = "lbl137MEN130F040"
        Me.lbl137MEN130F040.Size = New System.Drawing.Size(615, 20)
        Me.lbl137MEN130F040.TabIndex = 0
        Me.lbl137MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb136MEN130F040
        '
        Me.cmb136MEN130F040.ColWidths = New String() {"1", "80"}
        Me.cmb136MEN130F040.DisplayMemberEx = ""
        Me.cmb136MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb136MEN130F040.DropDownWidth = 644
        Me.cmb136MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb136MEN130F040.LinkControl = "lbl137MEN130F040"
        Me.cmb136MEN130F040.Location = New System.Drawing.Point(368, 52)
        Me.cmb136MEN130F040.MaxLength = 1
        Me.cmb136MEN130F040.Name = "cmb136MEN130F040"
        Me.cmb136MEN130F040.Size = New System.Drawing.Size(50, 23)
        Me.cmb136MEN130F040.TabIndex = 2
        '
        'lbl135MEN130F040
        '
        Me.lbl135MEN130F040.Location = New System.Drawing.Point(8, 55)
        Me.lbl135MEN130F040.Name = "lbl135MEN130F040"
        Me.lbl135MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl135MEN130F040.TabIndex = 0
        Me.lbl135MEN130F040.Text = "理由の種別"
        '
        'lbl134MEN130F040
        '
        Me.lbl134MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl134MEN130F040.Location = New System.Drawing.Point(421, 29)
        Me.lbl134MEN130F040.Name = "lbl134MEN130F040"
        Me.lbl134MEN130F040.Size = New System.Drawing.Size(161, 20)
        Me.lbl134MEN130F040.TabIndex = 0
        Me.lbl134MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb133MEN130F040
        '
        Me.cmb133MEN130F040.ColWidths = New String() {"1", "16"}
        Me.cmb133MEN130F040.DisplayMemberEx = Nothing
        Me.cmb133MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb133MEN130F040.DropDownWidth = 149
        Me.cmb133MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb133MEN130F040.LinkControl = "lbl134MEN130F040"
        Me.cmb133MEN130F040.Location = New System.Drawing.Point(368, 28)
        Me.cmb133MEN130F040.MaxLength = 1
        Me.cmb133MEN130F040.Name = "cmb133MEN130F040"
        Me.cmb133MEN130F040.Size = New System.Drawing.Size(50, 23)
        Me.cmb133MEN130F040.TabIndex = 1
        '
        'lbl132MEN130F040
        '
        Me.lbl132MEN130F040.Location = New System.Drawing.Point(8, 31)
        Me.lbl132MEN130F040.Name = "lbl132MEN130F040"
        Me.lbl132MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl132MEN130F040.TabIndex = 0
        Me.lbl132MEN130F040.Text = "再転棟種別"
        '
        'lbl131MEN130F040
        '
        Me.lbl131MEN130F040.Location = New System.Drawing.Point(8, 7)
        Me.lbl131MEN130F040.Name = "lbl131MEN130F040"
        Me.lbl131MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl131MEN130F040.TabIndex = 0
        Me.lbl131MEN130F040.Text = "項目名"
        '
        'spc165MEN130F040
        '
        Me.spc165MEN130F040.Location = New System.Drawing.Point(0, 0)
        Me.spc165MEN130F040.Margin = New System.Windows.Forms.Padding(0)
        Me.spc165MEN130F040.Name = "spc165MEN130F040"
        Me.spc165MEN130F040.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin161MEN130F040, Me.lin160MEN130F040, Me.rct159MEN130F040})
        Me.spc165MEN130F040.Size = New System.Drawing.Size(1180, 523)
        Me.spc165MEN130F040.TabIndex = 0
        Me.spc165MEN130F040.TabStop = False
        '
        'lin161MEN130F040
        '
        Me.lin161MEN130F040.Enabled = False
        Me.lin161MEN130F040.Name = "lin161MEN130F040"
        Me.lin161MEN130F040.X1 = 2
        Me.lin161MEN130F040.X2 = 1176
        Me.lin161MEN130F040.Y1 = 25
        Me.lin161MEN130F040.Y2 = 25
        '
        'lin160MEN130F040
        '
        Me.lin160MEN130F040.Enabled = False
        Me.lin160MEN130F040.Name = "lin160MEN130F040"
        Me.lin160MEN130F040.X1 = 362
        Me.lin160MEN130F040.X2 = 362
        Me.lin160MEN130F040.Y1 = 3
        Me.lin160MEN130F040.Y2 = 521
        '
        'rct159MEN130F040
        '
        Me.rct159MEN130F040.Enabled = False
        Me.rct159MEN130F040.Location = New System.Drawing.Point(2, 3)
        Me.rct159MEN130F040.Name = "rct159MEN130F040"
        Me.rct159MEN130F040.Size = New System.Drawing.Size(1174, 518)
        '
        'txt082MEN130F040
        '
        Me.txt082MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt082MEN130F040.Location = New System.Drawing.Point(955, 124)
        Me.txt082MEN130F040.MaxByteLength = 2
        Me.txt082MEN130F040.MaxLength = 2
        Me.txt082MEN130F040.Name = "txt082MEN130F040"
        Me.txt082MEN130F040.Size = New System.Drawing.Size(77, 22)
        Me.txt082MEN130F040.TabIndex = 25
        Me.txt082MEN130F040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MEN130F040
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1190, 692)
        Me.Controls.Add(Me.tab001MEN130F040)
        Me.Name = "MEN130F040"
        Me.Text = "DPC2012登録"
        Me.Title = "D P C 2 0 1 2 登 録"
        Me.Controls.SetChildIndex(Me.tab001MEN130F040, 0)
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
        Me.tab001MEN130F040.ResumeLayout(False)
        Me.tpg002MEN130F040.ResumeLayout(False)
        Me.tpg016MEN130F040.ResumeLayout(False)
        Me.tpg016MEN130F040.PerformLayout()
        Me.tpg120MEN130F040.ResumeLayout(False)
        Me.tpg120MEN130F040.PerformLayout()
        Me.tpg130MEN130F040.ResumeLayout(False)
        Me.tpg130MEN130F040.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
