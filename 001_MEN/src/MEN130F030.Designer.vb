Partial Class MEN130F030
    Inherits MEN.MEN000F030

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tab001MEN130F030 = New System.Windows.Forms.TabControl()
        Me.tpg002MEN130F030 = New System.Windows.Forms.TabPage()
        Me.lbl015MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb014MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl013MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl012MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb011MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl010MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl009MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb008MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl007MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl006MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb005MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl004MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl003MEN130F030 = New System.Windows.Forms.Label()
        Me.spc125MEN130F030 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lin116MEN130F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin115MEN130F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin114MEN130F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin113MEN130F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin112MEN130F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin111MEN130F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin110MEN130F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.rct109MEN130F030 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.tpg016MEN130F030 = New System.Windows.Forms.TabPage()
        Me.txt081MEN130F030 = New XCM.BT_TextBox()
        Me.lbl108MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb107MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl106MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl105MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb104MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl103MEN130F030 = New System.Windows.Forms.Label()
        Me.txt102MEN130F030 = New XCM.BT_TextBox()
        Me.lbl101MEN130F030 = New System.Windows.Forms.Label()
        Me.num100MEN130F030 = New XCM.BT_Number()
        Me.lbl099MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl098MEN130F030 = New System.Windows.Forms.Label()
        Me.num097MEN130F030 = New XCM.BT_Number()
        Me.lbl096MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl095MEN130F030 = New System.Windows.Forms.Label()
        Me.num094MEN130F030 = New XCM.BT_Number()
        Me.lbl093MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl092MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb091MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl090MEN130F030 = New System.Windows.Forms.Label()
        Me.num089MEN130F030 = New XCM.BT_Number()
        Me.lbl088MEN130F030 = New System.Windows.Forms.Label()
        Me.txt087MEN130F030 = New XCM.BT_TextBox()
        Me.lbl086MEN130F030 = New System.Windows.Forms.Label()
        Me.txt085MEN130F030 = New XCM.BT_TextBox()
        Me.lbl084MEN130F030 = New System.Windows.Forms.Label()
        Me.num083MEN130F030 = New XCM.BT_Number()
        Me.lbl082MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl080MEN130F030 = New System.Windows.Forms.Label()
        Me.txt079MEN130F030 = New XCM.BT_TextBox()
        Me.lbl078MEN130F030 = New System.Windows.Forms.Label()
        Me.txt077MEN130F030 = New XCM.BT_TextBox()
        Me.lbl076MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl075MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb074MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl073MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl072MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb071MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl070MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl069MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb068MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl067MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl066MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb065MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl064MEN130F030 = New System.Windows.Forms.Label()
        Me.dte063MEN130F030 = New XCM.BT_Date()
        Me.btn062MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl061MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb060MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl059MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl058MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb057MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl056MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb055MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl054MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb053MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl052MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb051MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl050MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb049MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl048MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl047MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb046MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl045MEN130F030 = New System.Windows.Forms.Label()
        Me.txt044MEN130F030 = New XCM.BT_TextBox()
        Me.btn043MEN130F030 = New System.Windows.Forms.Button()
        Me.txt042MEN130F030 = New XCM.BT_TextBox()
        Me.btn041MEN130F030 = New System.Windows.Forms.Button()
        Me.txt040MEN130F030 = New XCM.BT_TextBox()
        Me.lbl039MEN130F030 = New System.Windows.Forms.Label()
        Me.txt038MEN130F030 = New XCM.BT_TextBox()
        Me.lbl037MEN130F030 = New System.Windows.Forms.Label()
        Me.num036MEN130F030 = New XCM.BT_Number()
        Me.lbl035MEN130F030 = New System.Windows.Forms.Label()
        Me.btn034MEN130F030 = New System.Windows.Forms.Button()
        Me.lbl033MEN130F030 = New System.Windows.Forms.Label()
        Me.num032MEN130F030 = New XCM.BT_Number()
        Me.lbl031MEN130F030 = New System.Windows.Forms.Label()
        Me.btn030MEN130F030 = New System.Windows.Forms.Button()
        Me.lbl029MEN130F030 = New System.Windows.Forms.Label()
        Me.num028MEN130F030 = New XCM.BT_Number()
        Me.lbl027MEN130F030 = New System.Windows.Forms.Label()
        Me.num026MEN130F030 = New XCM.BT_Number()
        Me.lbl025MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl024MEN130F030 = New System.Windows.Forms.Label()
        Me.num023MEN130F030 = New XCM.BT_Number()
        Me.lbl022MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl021MEN130F030 = New System.Windows.Forms.Label()
        Me.cmb020MEN130F030 = New XCM.BT_MultiComboBox()
        Me.lbl019MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl018MEN130F030 = New System.Windows.Forms.Label()
        Me.lbl017MEN130F030 = New System.Windows.Forms.Label()
        Me.spc126MEN130F030 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lin124MEN130F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin123MEN130F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin122MEN130F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin121MEN130F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin120MEN130F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin119MEN130F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin118MEN130F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.rct117MEN130F030 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab001MEN130F030.SuspendLayout()
        Me.tpg002MEN130F030.SuspendLayout()
        Me.tpg016MEN130F030.SuspendLayout()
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
        Me.lbl002MEN000F010.Text = "D P C 2 0 1 0 登 録"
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
        'tab001MEN130F030
        '
        Me.tab001MEN130F030.Controls.Add(Me.tpg002MEN130F030)
        Me.tab001MEN130F030.Controls.Add(Me.tpg016MEN130F030)
        Me.tab001MEN130F030.Location = New System.Drawing.Point(2, 115)
        Me.tab001MEN130F030.Name = "tab001MEN130F030"
        Me.tab001MEN130F030.SelectedIndex = 0
        Me.tab001MEN130F030.Size = New System.Drawing.Size(1188, 552)
        Me.tab001MEN130F030.TabIndex = 0
        '
        'tpg002MEN130F030
        '
        Me.tpg002MEN130F030.BackColor = System.Drawing.SystemColors.Control
        Me.tpg002MEN130F030.Controls.Add(Me.lbl015MEN130F030)
        Me.tpg002MEN130F030.Controls.Add(Me.cmb014MEN130F030)
        Me.tpg002MEN130F030.Controls.Add(Me.lbl013MEN130F030)
        Me.tpg002MEN130F030.Controls.Add(Me.lbl012MEN130F030)
        Me.tpg002MEN130F030.Controls.Add(Me.cmb011MEN130F030)
        Me.tpg002MEN130F030.Controls.Add(Me.lbl010MEN130F030)
        Me.tpg002MEN130F030.Controls.Add(Me.lbl009MEN130F030)
        Me.tpg002MEN130F030.Controls.Add(Me.cmb008MEN130F030)
        Me.tpg002MEN130F030.Controls.Add(Me.lbl007MEN130F030)
        Me.tpg002MEN130F030.Controls.Add(Me.lbl006MEN130F030)
        Me.tpg002MEN130F030.Controls.Add(Me.cmb005MEN130F030)
        Me.tpg002MEN130F030.Controls.Add(Me.lbl004MEN130F030)
        Me.tpg002MEN130F030.Controls.Add(Me.lbl003MEN130F030)
        Me.tpg002MEN130F030.Controls.Add(Me.spc125MEN130F030)
        Me.tpg002MEN130F030.Location = New System.Drawing.Point(4, 25)
        Me.tpg002MEN130F030.Name = "tpg002MEN130F030"
        Me.tpg002MEN130F030.Size = New System.Drawing.Size(1180, 523)
        Me.tpg002MEN130F030.TabIndex = 0
        Me.tpg002MEN130F030.Text = "　　  DPC　 　　"
        '
        'lbl015MEN130F030
        '
        Me.lbl015MEN130F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl015MEN130F030.Location = New System.Drawing.Point(437, 102)
        Me.lbl015MEN130F030.Name = "lbl015MEN130F030"
        Me.lbl015MEN130F030.Size = New System.Drawing.Size(106, 20)
        Me.lbl015MEN130F030.TabIndex = 0
        Me.lbl015MEN130F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb014MEN130F030
        '
        Me.cmb014MEN130F030.ColWidths = New String() {"2", "20"}
        Me.cmb014MEN130F030.DisplayMember = "OUT_HSP_OUTCOME_CD"
        Me.cmb014MEN130F030.DisplayMemberEx = "OUT_HSP_OUTCOME_NM"
        Me.cmb014MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb014MEN130F030.DropDownWidth = 188
        Me.cmb014MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb014MEN130F030.LinkControl = "lbl015MEN130F030"
        Me.cmb014MEN130F030.Location = New System.Drawing.Point(368, 100)
        Me.cmb014MEN130F030.MaxLength = 2
        Me.cmb014MEN130F030.Name = "cmb014MEN130F030"
        Me.cmb014MEN130F030.Size = New System.Drawing.Size(66, 23)
        Me.cmb014MEN130F030.TabIndex = 4
        Me.cmb014MEN130F030.ValueMember = "OUT_HSP_OUTCOME_CD"
        '
        'lbl013MEN130F030
        '
        Me.lbl013MEN130F030.Location = New System.Drawing.Point(8, 103)
        Me.lbl013MEN130F030.Name = "lbl013MEN130F030"
        Me.lbl013MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl013MEN130F030.TabIndex = 0
        Me.lbl013MEN130F030.Text = "退院時転帰"
        '
        'lbl012MEN130F030
        '
        Me.lbl012MEN130F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl012MEN130F030.Location = New System.Drawing.Point(437, 78)
        Me.lbl012MEN130F030.Name = "lbl012MEN130F030"
        Me.lbl012MEN130F030.Size = New System.Drawing.Size(106, 20)
        Me.lbl012MEN130F030.TabIndex = 0
        Me.lbl012MEN130F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb011MEN130F030
        '
        Me.cmb011MEN130F030.ColWidths = New String() {"1", "4"}
        Me.cmb011MEN130F030.DisplayMemberEx = ""
        Me.cmb011MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb011MEN130F030.DropDownWidth = 66
        Me.cmb011MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb011MEN130F030.LinkControl = "lbl012MEN130F030"
        Me.cmb011MEN130F030.Location = New System.Drawing.Point(368, 76)
        Me.cmb011MEN130F030.MaxLength = 1
        Me.cmb011MEN130F030.Name = "cmb011MEN130F030"
        Me.cmb011MEN130F030.Size = New System.Drawing.Size(66, 23)
        Me.cmb011MEN130F030.TabIndex = 3
        '
        'lbl010MEN130F030
        '
        Me.lbl010MEN130F030.Location = New System.Drawing.Point(8, 79)
        Me.lbl010MEN130F030.Name = "lbl010MEN130F030"
        Me.lbl010MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl010MEN130F030.TabIndex = 0
        Me.lbl010MEN130F030.Text = "転科の有無"
        '
        'lbl009MEN130F030
        '
        Me.lbl009MEN130F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl009MEN130F030.Location = New System.Drawing.Point(437, 54)
        Me.lbl009MEN130F030.Name = "lbl009MEN130F030"
        Me.lbl009MEN130F030.Size = New System.Drawing.Size(106, 20)
        Me.lbl009MEN130F030.TabIndex = 0
        Me.lbl009MEN130F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb008MEN130F030
        '
        Me.cmb008MEN130F030.ColWidths = New String() {"1", "4"}
        Me.cmb008MEN130F030.DisplayMemberEx = ""
        Me.cmb008MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb008MEN130F030.DropDownWidth = 66
        Me.cmb008MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb008MEN130F030.LinkControl = "lbl009MEN130F030"
        Me.cmb008MEN130F030.Location = New System.Drawing.Point(368, 52)
        Me.cmb008MEN130F030.MaxLength = 1
        Me.cmb008MEN130F030.Name = "cmb008MEN130F030"
        Me.cmb008MEN130F030.Size = New System.Drawing.Size(66, 23)
        Me.cmb008MEN130F030.TabIndex = 2
        '
        'lbl007MEN130F030
        '
        Me.lbl007MEN130F030.Location = New System.Drawing.Point(8, 55)
        Me.lbl007MEN130F030.Name = "lbl007MEN130F030"
        Me.lbl007MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl007MEN130F030.TabIndex = 0
        Me.lbl007MEN130F030.Text = "治験実施の有無"
        '
        'lbl006MEN130F030
        '
        Me.lbl006MEN130F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl006MEN130F030.Location = New System.Drawing.Point(421, 30)
        Me.lbl006MEN130F030.Name = "lbl006MEN130F030"
        Me.lbl006MEN130F030.Size = New System.Drawing.Size(161, 20)
        Me.lbl006MEN130F030.TabIndex = 0
        Me.lbl006MEN130F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb005MEN130F030
        '
        Me.cmb005MEN130F030.ColWidths = New String() {"2", "20"}
        Me.cmb005MEN130F030.DisplayMember = "HSP_AIM_CD"
        Me.cmb005MEN130F030.DisplayMemberEx = "HSP_AIM_NM"
        Me.cmb005MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb005MEN130F030.DropDownWidth = 188
        Me.cmb005MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb005MEN130F030.LinkControl = "lbl006MEN130F030"
        Me.cmb005MEN130F030.Location = New System.Drawing.Point(368, 28)
        Me.cmb005MEN130F030.MaxLength = 2
        Me.cmb005MEN130F030.Name = "cmb005MEN130F030"
        Me.cmb005MEN130F030.Size = New System.Drawing.Size(50, 23)
        Me.cmb005MEN130F030.TabIndex = 1
        Me.cmb005MEN130F030.ValueMember = "HSP_AIM_CD"
        '
        'lbl004MEN130F030
        '
        Me.lbl004MEN130F030.Location = New System.Drawing.Point(8, 31)
        Me.lbl004MEN130F030.Name = "lbl004MEN130F030"
        Me.lbl004MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl004MEN130F030.TabIndex = 0
        Me.lbl004MEN130F030.Text = "入院中の主な診療目的"
        '
        'lbl003MEN130F030
        '
        Me.lbl003MEN130F030.Location = New System.Drawing.Point(8, 7)
        Me.lbl003MEN130F030.Name = "lbl003MEN130F030"
        Me.lbl003MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl003MEN130F030.TabIndex = 0
        Me.lbl003MEN130F030.Text = "項目名"
        '
        'spc125MEN130F030
        '
        Me.spc125MEN130F030.Location = New System.Drawing.Point(0, 0)
        Me.spc125MEN130F030.Margin = New System.Windows.Forms.Padding(0)
        Me.spc125MEN130F030.Name = "spc125MEN130F030"
        Me.spc125MEN130F030.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin116MEN130F030, Me.lin115MEN130F030, Me.lin114MEN130F030, Me.lin113MEN130F030, Me.lin112MEN130F030, Me.lin111MEN130F030, Me.lin110MEN130F030, Me.rct109MEN130F030})
        Me.spc125MEN130F030.Size = New System.Drawing.Size(1180, 523)
        Me.spc125MEN130F030.TabIndex = 0
        Me.spc125MEN130F030.TabStop = False
        '
        'lin116MEN130F030
        '
        Me.lin116MEN130F030.Enabled = False
        Me.lin116MEN130F030.Name = "lin116MEN130F030"
        Me.lin116MEN130F030.X1 = 2
        Me.lin116MEN130F030.X2 = 1176
        Me.lin116MEN130F030.Y1 = 397
        Me.lin116MEN130F030.Y2 = 397
        '
        'lin115MEN130F030
        '
        Me.lin115MEN130F030.Enabled = False
        Me.lin115MEN130F030.Name = "lin115MEN130F030"
        Me.lin115MEN130F030.X1 = 2
        Me.lin115MEN130F030.X2 = 1176
        Me.lin115MEN130F030.Y1 = 273
        Me.lin115MEN130F030.Y2 = 273
        '
        'lin114MEN130F030
        '
        Me.lin114MEN130F030.Enabled = False
        Me.lin114MEN130F030.Name = "lin114MEN130F030"
        Me.lin114MEN130F030.X1 = 2
        Me.lin114MEN130F030.X2 = 1176
        Me.lin114MEN130F030.Y1 = 149
        Me.lin114MEN130F030.Y2 = 149
        '
        'lin113MEN130F030
        '
        Me.lin113MEN130F030.Enabled = False
        Me.lin113MEN130F030.Name = "lin113MEN130F030"
        Me.lin113MEN130F030.X1 = 2
        Me.lin113MEN130F030.X2 = 1176
        Me.lin113MEN130F030.Y1 = 25
        Me.lin113MEN130F030.Y2 = 25
        '
        'lin112MEN130F030
        '
        Me.lin112MEN130F030.Enabled = False
        Me.lin112MEN130F030.Name = "lin112MEN130F030"
        Me.lin112MEN130F030.X1 = 949
        Me.lin112MEN130F030.X2 = 949
        Me.lin112MEN130F030.Y1 = 4
        Me.lin112MEN130F030.Y2 = 520
        '
        'lin111MEN130F030
        '
        Me.lin111MEN130F030.Enabled = False
        Me.lin111MEN130F030.Name = "lin111MEN130F030"
        Me.lin111MEN130F030.X1 = 589
        Me.lin111MEN130F030.X2 = 589
        Me.lin111MEN130F030.Y1 = 4
        Me.lin111MEN130F030.Y2 = 520
        '
        'lin110MEN130F030
        '
        Me.lin110MEN130F030.Enabled = False
        Me.lin110MEN130F030.Name = "lin110MEN130F030"
        Me.lin110MEN130F030.X1 = 362
        Me.lin110MEN130F030.X2 = 362
        Me.lin110MEN130F030.Y1 = 4
        Me.lin110MEN130F030.Y2 = 520
        '
        'rct109MEN130F030
        '
        Me.rct109MEN130F030.Enabled = False
        Me.rct109MEN130F030.Location = New System.Drawing.Point(2, 3)
        Me.rct109MEN130F030.Name = "rct109MEN130F030"
        Me.rct109MEN130F030.Size = New System.Drawing.Size(1174, 518)
        '
        'tpg016MEN130F030
        '
        Me.tpg016MEN130F030.BackColor = System.Drawing.SystemColors.Control
        Me.tpg016MEN130F030.Controls.Add(Me.txt081MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl108MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.cmb107MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl106MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl105MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.cmb104MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl103MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.txt102MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl101MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.num100MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl099MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl098MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.num097MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl096MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl095MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.num094MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl093MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl092MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.cmb091MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl090MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.num089MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl088MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.txt087MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl086MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.txt085MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl084MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.num083MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl082MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl080MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.txt079MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl078MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.txt077MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl076MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl075MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.cmb074MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl073MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl072MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.cmb071MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl070MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl069MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.cmb068MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl067MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl066MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.cmb065MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl064MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.dte063MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.btn062MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl061MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.cmb060MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl059MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl058MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.cmb057MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl056MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.cmb055MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl054MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.cmb053MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl052MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.cmb051MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl050MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.cmb049MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl048MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl047MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.cmb046MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl045MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.txt044MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.btn043MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.txt042MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.btn041MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.txt040MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl039MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.txt038MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl037MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.num036MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl035MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.btn034MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl033MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.num032MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl031MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.btn030MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl029MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.num028MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl027MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.num026MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl025MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl024MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.num023MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl022MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl021MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.cmb020MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl019MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl018MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.lbl017MEN130F030)
        Me.tpg016MEN130F030.Controls.Add(Me.spc126MEN130F030)
        Me.tpg016MEN130F030.Location = New System.Drawing.Point(4, 25)
        Me.tpg016MEN130F030.Name = "tpg016MEN130F030"
        Me.tpg016MEN130F030.Size = New System.Drawing.Size(1180, 523)
        Me.tpg016MEN130F030.TabIndex = 1
        Me.tpg016MEN130F030.Text = "　　　DPC1　　　"
        '
        'txt081MEN130F030
        '
        Me.txt081MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt081MEN130F030.Location = New System.Drawing.Point(955, 124)
        Me.txt081MEN130F030.MaxByteLength = 2
        Me.txt081MEN130F030.MaxLength = 2
        Me.txt081MEN130F030.Name = "txt081MEN130F030"
        Me.txt081MEN130F030.Size = New System.Drawing.Size(77, 22)
        Me.txt081MEN130F030.TabIndex = 25
        Me.txt081MEN130F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl108MEN130F030
        '
        Me.lbl108MEN130F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl108MEN130F030.Location = New System.Drawing.Point(1008, 401)
        Me.lbl108MEN130F030.Name = "lbl108MEN130F030"
        Me.lbl108MEN130F030.Size = New System.Drawing.Size(106, 20)
        Me.lbl108MEN130F030.TabIndex = 0
        Me.lbl108MEN130F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb107MEN130F030
        '
        Me.cmb107MEN130F030.ColWidths = New String() {"1", "6"}
        Me.cmb107MEN130F030.DisplayMemberEx = ""
        Me.cmb107MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb107MEN130F030.DropDownWidth = 72
        Me.cmb107MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb107MEN130F030.LinkControl = "lbl108MEN130F030"
        Me.cmb107MEN130F030.Location = New System.Drawing.Point(955, 400)
        Me.cmb107MEN130F030.MaxLength = 1
        Me.cmb107MEN130F030.Name = "cmb107MEN130F030"
        Me.cmb107MEN130F030.Size = New System.Drawing.Size(50, 23)
        Me.cmb107MEN130F030.TabIndex = 36
        '
        'lbl106MEN130F030
        '
        Me.lbl106MEN130F030.Location = New System.Drawing.Point(595, 403)
        Me.lbl106MEN130F030.Name = "lbl106MEN130F030"
        Me.lbl106MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl106MEN130F030.TabIndex = 0
        Me.lbl106MEN130F030.Text = "DPC36"
        '
        'lbl105MEN130F030
        '
        Me.lbl105MEN130F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl105MEN130F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl105MEN130F030.Location = New System.Drawing.Point(1008, 373)
        Me.lbl105MEN130F030.Name = "lbl105MEN130F030"
        Me.lbl105MEN130F030.Size = New System.Drawing.Size(165, 20)
        Me.lbl105MEN130F030.TabIndex = 0
        Me.lbl105MEN130F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb104MEN130F030
        '
        Me.cmb104MEN130F030.ColWidths = New String() {"1", "22"}
        Me.cmb104MEN130F030.DisplayMemberEx = ""
        Me.cmb104MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb104MEN130F030.DropDownWidth = 196
        Me.cmb104MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb104MEN130F030.LinkControl = "lbl105MEN130F030"
        Me.cmb104MEN130F030.Location = New System.Drawing.Point(955, 372)
        Me.cmb104MEN130F030.MaxLength = 1
        Me.cmb104MEN130F030.Name = "cmb104MEN130F030"
        Me.cmb104MEN130F030.Size = New System.Drawing.Size(50, 23)
        Me.cmb104MEN130F030.TabIndex = 35
        '
        'lbl103MEN130F030
        '
        Me.lbl103MEN130F030.Location = New System.Drawing.Point(595, 375)
        Me.lbl103MEN130F030.Name = "lbl103MEN130F030"
        Me.lbl103MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl103MEN130F030.TabIndex = 0
        Me.lbl103MEN130F030.Text = "DPC35"
        '
        'txt102MEN130F030
        '
        Me.txt102MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt102MEN130F030.Location = New System.Drawing.Point(955, 348)
        Me.txt102MEN130F030.MaxByteLength = 5
        Me.txt102MEN130F030.MaxLength = 5
        Me.txt102MEN130F030.Name = "txt102MEN130F030"
        Me.txt102MEN130F030.Size = New System.Drawing.Size(77, 22)
        Me.txt102MEN130F030.TabIndex = 34
        '
        'lbl101MEN130F030
        '
        Me.lbl101MEN130F030.Location = New System.Drawing.Point(595, 351)
        Me.lbl101MEN130F030.Name = "lbl101MEN130F030"
        Me.lbl101MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl101MEN130F030.TabIndex = 0
        Me.lbl101MEN130F030.Text = "DPC34"
        '
        'num100MEN130F030
        '
        Me.num100MEN130F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num100MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num100MEN130F030.Location = New System.Drawing.Point(955, 324)
        Me.num100MEN130F030.Maximum = "999"
        Me.num100MEN130F030.MaxLength = 3
        Me.num100MEN130F030.Minimum = "0"
        Me.num100MEN130F030.Name = "num100MEN130F030"
        Me.num100MEN130F030.Size = New System.Drawing.Size(77, 22)
        Me.num100MEN130F030.TabIndex = 33
        Me.num100MEN130F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl099MEN130F030
        '
        Me.lbl099MEN130F030.Location = New System.Drawing.Point(595, 327)
        Me.lbl099MEN130F030.Name = "lbl099MEN130F030"
        Me.lbl099MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl099MEN130F030.TabIndex = 0
        Me.lbl099MEN130F030.Text = "DPC33"
        '
        'lbl098MEN130F030
        '
        Me.lbl098MEN130F030.Location = New System.Drawing.Point(1034, 303)
        Me.lbl098MEN130F030.Name = "lbl098MEN130F030"
        Me.lbl098MEN130F030.Size = New System.Drawing.Size(23, 15)
        Me.lbl098MEN130F030.TabIndex = 0
        Me.lbl098MEN130F030.Text = "日"
        '
        'num097MEN130F030
        '
        Me.num097MEN130F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num097MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num097MEN130F030.Location = New System.Drawing.Point(955, 300)
        Me.num097MEN130F030.Maximum = "9999"
        Me.num097MEN130F030.MaxLength = 4
        Me.num097MEN130F030.Minimum = "0"
        Me.num097MEN130F030.Name = "num097MEN130F030"
        Me.num097MEN130F030.Size = New System.Drawing.Size(77, 22)
        Me.num097MEN130F030.TabIndex = 32
        Me.num097MEN130F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl096MEN130F030
        '
        Me.lbl096MEN130F030.Location = New System.Drawing.Point(595, 303)
        Me.lbl096MEN130F030.Name = "lbl096MEN130F030"
        Me.lbl096MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl096MEN130F030.TabIndex = 0
        Me.lbl096MEN130F030.Text = "DPC32"
        '
        'lbl095MEN130F030
        '
        Me.lbl095MEN130F030.Location = New System.Drawing.Point(1034, 279)
        Me.lbl095MEN130F030.Name = "lbl095MEN130F030"
        Me.lbl095MEN130F030.Size = New System.Drawing.Size(23, 15)
        Me.lbl095MEN130F030.TabIndex = 0
        Me.lbl095MEN130F030.Text = "日"
        '
        'num094MEN130F030
        '
        Me.num094MEN130F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num094MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num094MEN130F030.Location = New System.Drawing.Point(955, 276)
        Me.num094MEN130F030.Maximum = "9999"
        Me.num094MEN130F030.MaxLength = 4
        Me.num094MEN130F030.Minimum = "0"
        Me.num094MEN130F030.Name = "num094MEN130F030"
        Me.num094MEN130F030.Size = New System.Drawing.Size(77, 22)
        Me.num094MEN130F030.TabIndex = 31
        Me.num094MEN130F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl093MEN130F030
        '
        Me.lbl093MEN130F030.Location = New System.Drawing.Point(595, 279)
        Me.lbl093MEN130F030.Name = "lbl093MEN130F030"
        Me.lbl093MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl093MEN130F030.TabIndex = 0
        Me.lbl093MEN130F030.Text = "DPC31"
        '
        'lbl092MEN130F030
        '
        Me.lbl092MEN130F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl092MEN130F030.Location = New System.Drawing.Point(1024, 249)
        Me.lbl092MEN130F030.Name = "lbl092MEN130F030"
        Me.lbl092MEN130F030.Size = New System.Drawing.Size(106, 20)
        Me.lbl092MEN130F030.TabIndex = 0
        Me.lbl092MEN130F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb091MEN130F030
        '
        Me.cmb091MEN130F030.ColWidths = New String() {"1", "12"}
        Me.cmb091MEN130F030.DisplayMemberEx = ""
        Me.cmb091MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb091MEN130F030.DropDownWidth = 119
        Me.cmb091MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb091MEN130F030.LinkControl = "lbl092MEN130F030"
        Me.cmb091MEN130F030.Location = New System.Drawing.Point(955, 248)
        Me.cmb091MEN130F030.MaxLength = 1
        Me.cmb091MEN130F030.Name = "cmb091MEN130F030"
        Me.cmb091MEN130F030.Size = New System.Drawing.Size(66, 23)
        Me.cmb091MEN130F030.TabIndex = 30
        '
        'lbl090MEN130F030
        '
        Me.lbl090MEN130F030.Location = New System.Drawing.Point(595, 251)
        Me.lbl090MEN130F030.Name = "lbl090MEN130F030"
        Me.lbl090MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl090MEN130F030.TabIndex = 0
        Me.lbl090MEN130F030.Text = "DPC30"
        '
        'num089MEN130F030
        '
        Me.num089MEN130F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num089MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num089MEN130F030.Location = New System.Drawing.Point(955, 224)
        Me.num089MEN130F030.Maximum = "99"
        Me.num089MEN130F030.MaxLength = 2
        Me.num089MEN130F030.Minimum = "0"
        Me.num089MEN130F030.Name = "num089MEN130F030"
        Me.num089MEN130F030.Size = New System.Drawing.Size(77, 22)
        Me.num089MEN130F030.TabIndex = 29
        Me.num089MEN130F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl088MEN130F030
        '
        Me.lbl088MEN130F030.Location = New System.Drawing.Point(595, 227)
        Me.lbl088MEN130F030.Name = "lbl088MEN130F030"
        Me.lbl088MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl088MEN130F030.TabIndex = 0
        Me.lbl088MEN130F030.Text = "DPC29"
        '
        'txt087MEN130F030
        '
        Me.txt087MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt087MEN130F030.Location = New System.Drawing.Point(955, 200)
        Me.txt087MEN130F030.MaxByteLength = 50
        Me.txt087MEN130F030.MaxLength = 50
        Me.txt087MEN130F030.Name = "txt087MEN130F030"
        Me.txt087MEN130F030.Size = New System.Drawing.Size(175, 22)
        Me.txt087MEN130F030.TabIndex = 28
        '
        'lbl086MEN130F030
        '
        Me.lbl086MEN130F030.Location = New System.Drawing.Point(595, 203)
        Me.lbl086MEN130F030.Name = "lbl086MEN130F030"
        Me.lbl086MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl086MEN130F030.TabIndex = 0
        Me.lbl086MEN130F030.Text = "DPC28"
        '
        'txt085MEN130F030
        '
        Me.txt085MEN130F030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt085MEN130F030.Location = New System.Drawing.Point(955, 176)
        Me.txt085MEN130F030.MaxByteLength = 50
        Me.txt085MEN130F030.MaxLength = 50
        Me.txt085MEN130F030.Name = "txt085MEN130F030"
        Me.txt085MEN130F030.Size = New System.Drawing.Size(175, 22)
        Me.txt085MEN130F030.TabIndex = 27
        '
        'lbl084MEN130F030
        '
        Me.lbl084MEN130F030.Location = New System.Drawing.Point(595, 179)
        Me.lbl084MEN130F030.Name = "lbl084MEN130F030"
        Me.lbl084MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl084MEN130F030.TabIndex = 0
        Me.lbl084MEN130F030.Text = "DPC27"
        '
        'num083MEN130F030
        '
        Me.num083MEN130F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num083MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num083MEN130F030.Location = New System.Drawing.Point(955, 152)
        Me.num083MEN130F030.Maximum = "999"
        Me.num083MEN130F030.MaxLength = 3
        Me.num083MEN130F030.Minimum = "0"
        Me.num083MEN130F030.Name = "num083MEN130F030"
        Me.num083MEN130F030.Size = New System.Drawing.Size(77, 22)
        Me.num083MEN130F030.TabIndex = 26
        Me.num083MEN130F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl082MEN130F030
        '
        Me.lbl082MEN130F030.Location = New System.Drawing.Point(595, 155)
        Me.lbl082MEN130F030.Name = "lbl082MEN130F030"
        Me.lbl082MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl082MEN130F030.TabIndex = 0
        Me.lbl082MEN130F030.Text = "DPC26"
        '
        'lbl080MEN130F030
        '
        Me.lbl080MEN130F030.Location = New System.Drawing.Point(595, 127)
        Me.lbl080MEN130F030.Name = "lbl080MEN130F030"
        Me.lbl080MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl080MEN130F030.TabIndex = 0
        Me.lbl080MEN130F030.Text = "DPC25"
        '
        'txt079MEN130F030
        '
        Me.txt079MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt079MEN130F030.Location = New System.Drawing.Point(955, 100)
        Me.txt079MEN130F030.MaxByteLength = 5
        Me.txt079MEN130F030.MaxLength = 5
        Me.txt079MEN130F030.Name = "txt079MEN130F030"
        Me.txt079MEN130F030.Size = New System.Drawing.Size(77, 22)
        Me.txt079MEN130F030.TabIndex = 24
        '
        'lbl078MEN130F030
        '
        Me.lbl078MEN130F030.Location = New System.Drawing.Point(595, 103)
        Me.lbl078MEN130F030.Name = "lbl078MEN130F030"
        Me.lbl078MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl078MEN130F030.TabIndex = 0
        Me.lbl078MEN130F030.Text = "DPC24"
        '
        'txt077MEN130F030
        '
        Me.txt077MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt077MEN130F030.Location = New System.Drawing.Point(955, 76)
        Me.txt077MEN130F030.MaxByteLength = 4
        Me.txt077MEN130F030.MaxLength = 4
        Me.txt077MEN130F030.Name = "txt077MEN130F030"
        Me.txt077MEN130F030.Size = New System.Drawing.Size(77, 22)
        Me.txt077MEN130F030.TabIndex = 23
        '
        'lbl076MEN130F030
        '
        Me.lbl076MEN130F030.Location = New System.Drawing.Point(595, 79)
        Me.lbl076MEN130F030.Name = "lbl076MEN130F030"
        Me.lbl076MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl076MEN130F030.TabIndex = 0
        Me.lbl076MEN130F030.Text = "DPC23"
        '
        'lbl075MEN130F030
        '
        Me.lbl075MEN130F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl075MEN130F030.Location = New System.Drawing.Point(1024, 53)
        Me.lbl075MEN130F030.Name = "lbl075MEN130F030"
        Me.lbl075MEN130F030.Size = New System.Drawing.Size(106, 20)
        Me.lbl075MEN130F030.TabIndex = 0
        Me.lbl075MEN130F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb074MEN130F030
        '
        Me.cmb074MEN130F030.ColWidths = New String() {"1", "12"}
        Me.cmb074MEN130F030.DisplayMemberEx = ""
        Me.cmb074MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb074MEN130F030.DropDownWidth = 119
        Me.cmb074MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb074MEN130F030.LinkControl = "lbl075MEN130F030"
        Me.cmb074MEN130F030.Location = New System.Drawing.Point(955, 52)
        Me.cmb074MEN130F030.MaxLength = 1
        Me.cmb074MEN130F030.Name = "cmb074MEN130F030"
        Me.cmb074MEN130F030.Size = New System.Drawing.Size(66, 23)
        Me.cmb074MEN130F030.TabIndex = 22
        '
        'lbl073MEN130F030
        '
        Me.lbl073MEN130F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl073MEN130F030.Location = New System.Drawing.Point(595, 55)
        Me.lbl073MEN130F030.Name = "lbl073MEN130F030"
        Me.lbl073MEN130F030.Size = New System.Drawing.Size(350, 12)
        Me.lbl073MEN130F030.TabIndex = 0
        Me.lbl073MEN130F030.Text = "DPC22"
        '
        'lbl072MEN130F030
        '
        Me.lbl072MEN130F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl072MEN130F030.Location = New System.Drawing.Point(1024, 29)
        Me.lbl072MEN130F030.Name = "lbl072MEN130F030"
        Me.lbl072MEN130F030.Size = New System.Drawing.Size(106, 20)
        Me.lbl072MEN130F030.TabIndex = 0
        Me.lbl072MEN130F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb071MEN130F030
        '
        Me.cmb071MEN130F030.ColWidths = New String() {"1", "12"}
        Me.cmb071MEN130F030.DisplayMemberEx = ""
        Me.cmb071MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb071MEN130F030.DropDownWidth = 119
        Me.cmb071MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb071MEN130F030.LinkControl = "lbl072MEN130F030"
        Me.cmb071MEN130F030.Location = New System.Drawing.Point(955, 28)
        Me.cmb071MEN130F030.MaxLength = 1
        Me.cmb071MEN130F030.Name = "cmb071MEN130F030"
        Me.cmb071MEN130F030.Size = New System.Drawing.Size(66, 23)
        Me.cmb071MEN130F030.TabIndex = 21
        '
        'lbl070MEN130F030
        '
        Me.lbl070MEN130F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl070MEN130F030.Location = New System.Drawing.Point(595, 31)
        Me.lbl070MEN130F030.Name = "lbl070MEN130F030"
        Me.lbl070MEN130F030.Size = New System.Drawing.Size(350, 11)
        Me.lbl070MEN130F030.TabIndex = 0
        Me.lbl070MEN130F030.Text = "DPC21"
        '
        'lbl069MEN130F030
        '
        Me.lbl069MEN130F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl069MEN130F030.Location = New System.Drawing.Point(437, 497)
        Me.lbl069MEN130F030.Name = "lbl069MEN130F030"
        Me.lbl069MEN130F030.Size = New System.Drawing.Size(106, 20)
        Me.lbl069MEN130F030.TabIndex = 0
        Me.lbl069MEN130F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb068MEN130F030
        '
        Me.cmb068MEN130F030.ColWidths = New String() {"1", "10"}
        Me.cmb068MEN130F030.DisplayMemberEx = ""
        Me.cmb068MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb068MEN130F030.DropDownWidth = 103
        Me.cmb068MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb068MEN130F030.LinkControl = "lbl069MEN130F030"
        Me.cmb068MEN130F030.Location = New System.Drawing.Point(368, 496)
        Me.cmb068MEN130F030.MaxLength = 1
        Me.cmb068MEN130F030.Name = "cmb068MEN130F030"
        Me.cmb068MEN130F030.Size = New System.Drawing.Size(66, 23)
        Me.cmb068MEN130F030.TabIndex = 20
        '
        'lbl067MEN130F030
        '
        Me.lbl067MEN130F030.Location = New System.Drawing.Point(8, 499)
        Me.lbl067MEN130F030.Name = "lbl067MEN130F030"
        Me.lbl067MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl067MEN130F030.TabIndex = 0
        Me.lbl067MEN130F030.Text = "DPC20"
        '
        'lbl066MEN130F030
        '
        Me.lbl066MEN130F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl066MEN130F030.Location = New System.Drawing.Point(437, 473)
        Me.lbl066MEN130F030.Name = "lbl066MEN130F030"
        Me.lbl066MEN130F030.Size = New System.Drawing.Size(106, 20)
        Me.lbl066MEN130F030.TabIndex = 0
        Me.lbl066MEN130F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb065MEN130F030
        '
        Me.cmb065MEN130F030.ColWidths = New String() {"1", "6"}
        Me.cmb065MEN130F030.DisplayMemberEx = ""
        Me.cmb065MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb065MEN130F030.DropDownWidth = 72
        Me.cmb065MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb065MEN130F030.LinkControl = "lbl066MEN130F030"
        Me.cmb065MEN130F030.Location = New System.Drawing.Point(368, 472)
        Me.cmb065MEN130F030.MaxLength = 1
        Me.cmb065MEN130F030.Name = "cmb065MEN130F030"
        Me.cmb065MEN130F030.Size = New System.Drawing.Size(66, 23)
        Me.cmb065MEN130F030.TabIndex = 19
        '
        'lbl064MEN130F030
        '
        Me.lbl064MEN130F030.Location = New System.Drawing.Point(8, 475)
        Me.lbl064MEN130F030.Name = "lbl064MEN130F030"
        Me.lbl064MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl064MEN130F030.TabIndex = 0
        Me.lbl064MEN130F030.Text = "DPC19"
        '
        'dte063MEN130F030
        '
        Me.dte063MEN130F030.DateValue = New Date(CType(0, Long))
        Me.dte063MEN130F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte063MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte063MEN130F030.Location = New System.Drawing.Point(368, 448)
        Me.dte063MEN130F030.Name = "dte063MEN130F030"
        Me.dte063MEN130F030.Size = New System.Drawing.Size(111, 24)
        Me.dte063MEN130F030.TabIndex = 18
        '
        'btn062MEN130F030
        '
        Me.btn062MEN130F030.Location = New System.Drawing.Point(8, 451)
        Me.btn062MEN130F030.Name = "btn062MEN130F030"
        Me.btn062MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.btn062MEN130F030.TabIndex = 0
        Me.btn062MEN130F030.Text = "DPC18"
        '
        'lbl061MEN130F030
        '
        Me.lbl061MEN130F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl061MEN130F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl061MEN130F030.Location = New System.Drawing.Point(421, 425)
        Me.lbl061MEN130F030.Name = "lbl061MEN130F030"
        Me.lbl061MEN130F030.Size = New System.Drawing.Size(160, 20)
        Me.lbl061MEN130F030.TabIndex = 0
        Me.lbl061MEN130F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb060MEN130F030
        '
        Me.cmb060MEN130F030.ColWidths = New String() {"1", "20"}
        Me.cmb060MEN130F030.DisplayMemberEx = ""
        Me.cmb060MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb060MEN130F030.DropDownWidth = 180
        Me.cmb060MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb060MEN130F030.LinkControl = "lbl061MEN130F030"
        Me.cmb060MEN130F030.Location = New System.Drawing.Point(368, 424)
        Me.cmb060MEN130F030.MaxLength = 1
        Me.cmb060MEN130F030.Name = "cmb060MEN130F030"
        Me.cmb060MEN130F030.Size = New System.Drawing.Size(50, 23)
        Me.cmb060MEN130F030.TabIndex = 17
        '
        'lbl059MEN130F030
        '
        Me.lbl059MEN130F030.Location = New System.Drawing.Point(8, 427)
        Me.lbl059MEN130F030.Name = "lbl059MEN130F030"
        Me.lbl059MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl059MEN130F030.TabIndex = 0
        Me.lbl059MEN130F030.Text = "DPC17"
        '
        'lbl058MEN130F030
        '
        Me.lbl058MEN130F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl058MEN130F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl058MEN130F030.Location = New System.Drawing.Point(421, 401)
        Me.lbl058MEN130F030.Name = "lbl058MEN130F030"
        Me.lbl058MEN130F030.Size = New System.Drawing.Size(160, 20)
        Me.lbl058MEN130F030.TabIndex = 0
        Me.lbl058MEN130F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb057MEN130F030
        '
        Me.cmb057MEN130F030.ColWidths = New String() {"1", "20"}
        Me.cmb057MEN130F030.DisplayMemberEx = ""
        Me.cmb057MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb057MEN130F030.DropDownWidth = 180
        Me.cmb057MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb057MEN130F030.LinkControl = "lbl058MEN130F030"
        Me.cmb057MEN130F030.Location = New System.Drawing.Point(368, 400)
        Me.cmb057MEN130F030.MaxLength = 1
        Me.cmb057MEN130F030.Name = "cmb057MEN130F030"
        Me.cmb057MEN130F030.Size = New System.Drawing.Size(50, 23)
        Me.cmb057MEN130F030.TabIndex = 16
        '
        'lbl056MEN130F030
        '
        Me.lbl056MEN130F030.Location = New System.Drawing.Point(8, 403)
        Me.lbl056MEN130F030.Name = "lbl056MEN130F030"
        Me.lbl056MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl056MEN130F030.TabIndex = 0
        Me.lbl056MEN130F030.Text = "DPC16"
        '
        'cmb055MEN130F030
        '
        Me.cmb055MEN130F030.ColWidths = New String() {"3"}
        Me.cmb055MEN130F030.DisplayMemberEx = ""
        Me.cmb055MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb055MEN130F030.DropDownWidth = 66
        Me.cmb055MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb055MEN130F030.LinkControl = ""
        Me.cmb055MEN130F030.Location = New System.Drawing.Point(368, 372)
        Me.cmb055MEN130F030.MaxLength = 3
        Me.cmb055MEN130F030.Name = "cmb055MEN130F030"
        Me.cmb055MEN130F030.Size = New System.Drawing.Size(66, 23)
        Me.cmb055MEN130F030.TabIndex = 15
        '
        'lbl054MEN130F030
        '
        Me.lbl054MEN130F030.Location = New System.Drawing.Point(8, 375)
        Me.lbl054MEN130F030.Name = "lbl054MEN130F030"
        Me.lbl054MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl054MEN130F030.TabIndex = 0
        Me.lbl054MEN130F030.Text = "DPC15"
        '
        'cmb053MEN130F030
        '
        Me.cmb053MEN130F030.ColWidths = New String() {"12"}
        Me.cmb053MEN130F030.DisplayMemberEx = ""
        Me.cmb053MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb053MEN130F030.DropDownWidth = 120
        Me.cmb053MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb053MEN130F030.LinkControl = ""
        Me.cmb053MEN130F030.Location = New System.Drawing.Point(368, 348)
        Me.cmb053MEN130F030.MaxLength = 12
        Me.cmb053MEN130F030.Name = "cmb053MEN130F030"
        Me.cmb053MEN130F030.Size = New System.Drawing.Size(120, 23)
        Me.cmb053MEN130F030.TabIndex = 14
        '
        'lbl052MEN130F030
        '
        Me.lbl052MEN130F030.Location = New System.Drawing.Point(8, 351)
        Me.lbl052MEN130F030.Name = "lbl052MEN130F030"
        Me.lbl052MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl052MEN130F030.TabIndex = 0
        Me.lbl052MEN130F030.Text = "DPC14"
        '
        'cmb051MEN130F030
        '
        Me.cmb051MEN130F030.ColWidths = New String() {"12"}
        Me.cmb051MEN130F030.DisplayMemberEx = ""
        Me.cmb051MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb051MEN130F030.DropDownWidth = 120
        Me.cmb051MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb051MEN130F030.LinkControl = ""
        Me.cmb051MEN130F030.Location = New System.Drawing.Point(368, 324)
        Me.cmb051MEN130F030.MaxLength = 12
        Me.cmb051MEN130F030.Name = "cmb051MEN130F030"
        Me.cmb051MEN130F030.Size = New System.Drawing.Size(120, 23)
        Me.cmb051MEN130F030.TabIndex = 13
        '
        'lbl050MEN130F030
        '
        Me.lbl050MEN130F030.Location = New System.Drawing.Point(8, 327)
        Me.lbl050MEN130F030.Name = "lbl050MEN130F030"
        Me.lbl050MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl050MEN130F030.TabIndex = 0
        Me.lbl050MEN130F030.Text = "DPC13"
        '
        'cmb049MEN130F030
        '
        Me.cmb049MEN130F030.ColWidths = New String() {"12"}
        Me.cmb049MEN130F030.DisplayMemberEx = ""
        Me.cmb049MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb049MEN130F030.DropDownWidth = 120
        Me.cmb049MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb049MEN130F030.LinkControl = ""
        Me.cmb049MEN130F030.Location = New System.Drawing.Point(368, 300)
        Me.cmb049MEN130F030.MaxLength = 12
        Me.cmb049MEN130F030.Name = "cmb049MEN130F030"
        Me.cmb049MEN130F030.Size = New System.Drawing.Size(120, 23)
        Me.cmb049MEN130F030.TabIndex = 12
        '
        'lbl048MEN130F030
        '
        Me.lbl048MEN130F030.Location = New System.Drawing.Point(8, 303)
        Me.lbl048MEN130F030.Name = "lbl048MEN130F030"
        Me.lbl048MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl048MEN130F030.TabIndex = 0
        Me.lbl048MEN130F030.Text = "DPC12"
        '
        'lbl047MEN130F030
        '
        Me.lbl047MEN130F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl047MEN130F030.Location = New System.Drawing.Point(437, 277)
        Me.lbl047MEN130F030.Name = "lbl047MEN130F030"
        Me.lbl047MEN130F030.Size = New System.Drawing.Size(106, 20)
        Me.lbl047MEN130F030.TabIndex = 0
        Me.lbl047MEN130F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb046MEN130F030
        '
        Me.cmb046MEN130F030.ColWidths = New String() {"1", "6"}
        Me.cmb046MEN130F030.DisplayMemberEx = ""
        Me.cmb046MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb046MEN130F030.DropDownWidth = 72
        Me.cmb046MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb046MEN130F030.LinkControl = "lbl047MEN130F030"
        Me.cmb046MEN130F030.Location = New System.Drawing.Point(368, 276)
        Me.cmb046MEN130F030.MaxLength = 1
        Me.cmb046MEN130F030.Name = "cmb046MEN130F030"
        Me.cmb046MEN130F030.Size = New System.Drawing.Size(66, 23)
        Me.cmb046MEN130F030.TabIndex = 11
        '
        'lbl045MEN130F030
        '
        Me.lbl045MEN130F030.Location = New System.Drawing.Point(8, 279)
        Me.lbl045MEN130F030.Name = "lbl045MEN130F030"
        Me.lbl045MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl045MEN130F030.TabIndex = 0
        Me.lbl045MEN130F030.Text = "DPC11"
        '
        'txt044MEN130F030
        '
        Me.txt044MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt044MEN130F030.Location = New System.Drawing.Point(368, 248)
        Me.txt044MEN130F030.MaxByteLength = 10
        Me.txt044MEN130F030.MaxLength = 10
        Me.txt044MEN130F030.Name = "txt044MEN130F030"
        Me.txt044MEN130F030.Size = New System.Drawing.Size(175, 22)
        Me.txt044MEN130F030.TabIndex = 10
        '
        'btn043MEN130F030
        '
        Me.btn043MEN130F030.Location = New System.Drawing.Point(4, 247)
        Me.btn043MEN130F030.Name = "btn043MEN130F030"
        Me.btn043MEN130F030.Size = New System.Drawing.Size(351, 23)
        Me.btn043MEN130F030.TabIndex = 0
        Me.btn043MEN130F030.TabStop = False
        Me.btn043MEN130F030.Text = "DPC10"
        Me.btn043MEN130F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn043MEN130F030.UseVisualStyleBackColor = True
        '
        'txt042MEN130F030
        '
        Me.txt042MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt042MEN130F030.Location = New System.Drawing.Point(368, 224)
        Me.txt042MEN130F030.MaxByteLength = 10
        Me.txt042MEN130F030.MaxLength = 10
        Me.txt042MEN130F030.Name = "txt042MEN130F030"
        Me.txt042MEN130F030.Size = New System.Drawing.Size(175, 22)
        Me.txt042MEN130F030.TabIndex = 9
        '
        'btn041MEN130F030
        '
        Me.btn041MEN130F030.Location = New System.Drawing.Point(4, 223)
        Me.btn041MEN130F030.Name = "btn041MEN130F030"
        Me.btn041MEN130F030.Size = New System.Drawing.Size(351, 23)
        Me.btn041MEN130F030.TabIndex = 0
        Me.btn041MEN130F030.TabStop = False
        Me.btn041MEN130F030.Text = "DPC9"
        Me.btn041MEN130F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn041MEN130F030.UseVisualStyleBackColor = True
        '
        'txt040MEN130F030
        '
        Me.txt040MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt040MEN130F030.Location = New System.Drawing.Point(368, 200)
        Me.txt040MEN130F030.MaxByteLength = 6
        Me.txt040MEN130F030.MaxLength = 6
        Me.txt040MEN130F030.Name = "txt040MEN130F030"
        Me.txt040MEN130F030.Size = New System.Drawing.Size(77, 22)
        Me.txt040MEN130F030.TabIndex = 8
        '
        'lbl039MEN130F030
        '
        Me.lbl039MEN130F030.Location = New System.Drawing.Point(8, 203)
        Me.lbl039MEN130F030.Name = "lbl039MEN130F030"
        Me.lbl039MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl039MEN130F030.TabIndex = 0
        Me.lbl039MEN130F030.Text = "DPC8"
        '
        'txt038MEN130F030
        '
        Me.txt038MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt038MEN130F030.Location = New System.Drawing.Point(368, 176)
        Me.txt038MEN130F030.MaxByteLength = 6
        Me.txt038MEN130F030.MaxLength = 6
        Me.txt038MEN130F030.Name = "txt038MEN130F030"
        Me.txt038MEN130F030.Size = New System.Drawing.Size(77, 22)
        Me.txt038MEN130F030.TabIndex = 7
        '
        'lbl037MEN130F030
        '
        Me.lbl037MEN130F030.Location = New System.Drawing.Point(8, 179)
        Me.lbl037MEN130F030.Name = "lbl037MEN130F030"
        Me.lbl037MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl037MEN130F030.TabIndex = 0
        Me.lbl037MEN130F030.Text = "DPC7"
        '
        'num036MEN130F030
        '
        Me.num036MEN130F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num036MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num036MEN130F030.Location = New System.Drawing.Point(368, 152)
        Me.num036MEN130F030.Maximum = "99999"
        Me.num036MEN130F030.MaxLength = 5
        Me.num036MEN130F030.Minimum = "0"
        Me.num036MEN130F030.Name = "num036MEN130F030"
        Me.num036MEN130F030.Size = New System.Drawing.Size(77, 22)
        Me.num036MEN130F030.TabIndex = 6
        Me.num036MEN130F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl035MEN130F030
        '
        Me.lbl035MEN130F030.Location = New System.Drawing.Point(8, 155)
        Me.lbl035MEN130F030.Name = "lbl035MEN130F030"
        Me.lbl035MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl035MEN130F030.TabIndex = 0
        Me.lbl035MEN130F030.Text = "DPC6"
        '
        'btn034MEN130F030
        '
        Me.btn034MEN130F030.Location = New System.Drawing.Point(472, 123)
        Me.btn034MEN130F030.Name = "btn034MEN130F030"
        Me.btn034MEN130F030.Size = New System.Drawing.Size(24, 24)
        Me.btn034MEN130F030.TabIndex = 0
        Me.btn034MEN130F030.TabStop = False
        Me.btn034MEN130F030.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "体重複写"
        Me.btn034MEN130F030.UseVisualStyleBackColor = True
        '
        'lbl033MEN130F030
        '
        Me.lbl033MEN130F030.Location = New System.Drawing.Point(447, 127)
        Me.lbl033MEN130F030.Name = "lbl033MEN130F030"
        Me.lbl033MEN130F030.Size = New System.Drawing.Size(23, 15)
        Me.lbl033MEN130F030.TabIndex = 0
        Me.lbl033MEN130F030.Text = "kg"
        '
        'num032MEN130F030
        '
        Me.num032MEN130F030.CommaFormat = True
        Me.num032MEN130F030.DecimalPlaces = 1
        Me.num032MEN130F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num032MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num032MEN130F030.Location = New System.Drawing.Point(368, 124)
        Me.num032MEN130F030.Maximum = "999.9"
        Me.num032MEN130F030.MaxLength = 5
        Me.num032MEN130F030.Minimum = "0"
        Me.num032MEN130F030.Name = "num032MEN130F030"
        Me.num032MEN130F030.Size = New System.Drawing.Size(77, 22)
        Me.num032MEN130F030.TabIndex = 5
        Me.num032MEN130F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl031MEN130F030
        '
        Me.lbl031MEN130F030.Location = New System.Drawing.Point(8, 127)
        Me.lbl031MEN130F030.Name = "lbl031MEN130F030"
        Me.lbl031MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl031MEN130F030.TabIndex = 0
        Me.lbl031MEN130F030.Text = "DPC5"
        '
        'btn030MEN130F030
        '
        Me.btn030MEN130F030.Location = New System.Drawing.Point(472, 99)
        Me.btn030MEN130F030.Name = "btn030MEN130F030"
        Me.btn030MEN130F030.Size = New System.Drawing.Size(24, 24)
        Me.btn030MEN130F030.TabIndex = 0
        Me.btn030MEN130F030.TabStop = False
        Me.btn030MEN130F030.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "身長複写"
        Me.btn030MEN130F030.UseVisualStyleBackColor = True
        '
        'lbl029MEN130F030
        '
        Me.lbl029MEN130F030.Location = New System.Drawing.Point(447, 103)
        Me.lbl029MEN130F030.Name = "lbl029MEN130F030"
        Me.lbl029MEN130F030.Size = New System.Drawing.Size(23, 15)
        Me.lbl029MEN130F030.TabIndex = 0
        Me.lbl029MEN130F030.Text = "cm"
        '
        'num028MEN130F030
        '
        Me.num028MEN130F030.CommaFormat = True
        Me.num028MEN130F030.DecimalPlaces = 1
        Me.num028MEN130F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num028MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num028MEN130F030.Location = New System.Drawing.Point(368, 100)
        Me.num028MEN130F030.Maximum = "999.9"
        Me.num028MEN130F030.MaxLength = 5
        Me.num028MEN130F030.Minimum = "0"
        Me.num028MEN130F030.Name = "num028MEN130F030"
        Me.num028MEN130F030.Size = New System.Drawing.Size(77, 22)
        Me.num028MEN130F030.TabIndex = 4
        Me.num028MEN130F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl027MEN130F030
        '
        Me.lbl027MEN130F030.Location = New System.Drawing.Point(8, 103)
        Me.lbl027MEN130F030.Name = "lbl027MEN130F030"
        Me.lbl027MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl027MEN130F030.TabIndex = 0
        Me.lbl027MEN130F030.Text = "DPC4"
        '
        'num026MEN130F030
        '
        Me.num026MEN130F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num026MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num026MEN130F030.Location = New System.Drawing.Point(368, 76)
        Me.num026MEN130F030.Maximum = "99"
        Me.num026MEN130F030.MaxLength = 2
        Me.num026MEN130F030.Minimum = "0"
        Me.num026MEN130F030.Name = "num026MEN130F030"
        Me.num026MEN130F030.Size = New System.Drawing.Size(77, 22)
        Me.num026MEN130F030.TabIndex = 3
        Me.num026MEN130F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl025MEN130F030
        '
        Me.lbl025MEN130F030.Location = New System.Drawing.Point(8, 79)
        Me.lbl025MEN130F030.Name = "lbl025MEN130F030"
        Me.lbl025MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl025MEN130F030.TabIndex = 0
        Me.lbl025MEN130F030.Text = "DPC3"
        '
        'lbl024MEN130F030
        '
        Me.lbl024MEN130F030.Location = New System.Drawing.Point(447, 55)
        Me.lbl024MEN130F030.Name = "lbl024MEN130F030"
        Me.lbl024MEN130F030.Size = New System.Drawing.Size(15, 15)
        Me.lbl024MEN130F030.TabIndex = 0
        Me.lbl024MEN130F030.Text = "g"
        '
        'num023MEN130F030
        '
        Me.num023MEN130F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num023MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num023MEN130F030.Location = New System.Drawing.Point(368, 52)
        Me.num023MEN130F030.Maximum = "9999"
        Me.num023MEN130F030.MaxLength = 4
        Me.num023MEN130F030.Minimum = "0"
        Me.num023MEN130F030.Name = "num023MEN130F030"
        Me.num023MEN130F030.Size = New System.Drawing.Size(77, 22)
        Me.num023MEN130F030.TabIndex = 2
        Me.num023MEN130F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl022MEN130F030
        '
        Me.lbl022MEN130F030.Location = New System.Drawing.Point(8, 55)
        Me.lbl022MEN130F030.Name = "lbl022MEN130F030"
        Me.lbl022MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl022MEN130F030.TabIndex = 0
        Me.lbl022MEN130F030.Text = "DPC2"
        '
        'lbl021MEN130F030
        '
        Me.lbl021MEN130F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021MEN130F030.Location = New System.Drawing.Point(437, 29)
        Me.lbl021MEN130F030.Name = "lbl021MEN130F030"
        Me.lbl021MEN130F030.Size = New System.Drawing.Size(106, 20)
        Me.lbl021MEN130F030.TabIndex = 0
        Me.lbl021MEN130F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb020MEN130F030
        '
        Me.cmb020MEN130F030.ColWidths = New String() {"1", "6"}
        Me.cmb020MEN130F030.DisplayMemberEx = ""
        Me.cmb020MEN130F030.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb020MEN130F030.DropDownWidth = 72
        Me.cmb020MEN130F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb020MEN130F030.LinkControl = "lbl021MEN130F030"
        Me.cmb020MEN130F030.Location = New System.Drawing.Point(368, 28)
        Me.cmb020MEN130F030.MaxLength = 1
        Me.cmb020MEN130F030.Name = "cmb020MEN130F030"
        Me.cmb020MEN130F030.Size = New System.Drawing.Size(66, 23)
        Me.cmb020MEN130F030.TabIndex = 1
        '
        'lbl019MEN130F030
        '
        Me.lbl019MEN130F030.Location = New System.Drawing.Point(8, 31)
        Me.lbl019MEN130F030.Name = "lbl019MEN130F030"
        Me.lbl019MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl019MEN130F030.TabIndex = 0
        Me.lbl019MEN130F030.Text = "DPC1"
        '
        'lbl018MEN130F030
        '
        Me.lbl018MEN130F030.Location = New System.Drawing.Point(595, 7)
        Me.lbl018MEN130F030.Name = "lbl018MEN130F030"
        Me.lbl018MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl018MEN130F030.TabIndex = 0
        Me.lbl018MEN130F030.Text = "項目名"
        '
        'lbl017MEN130F030
        '
        Me.lbl017MEN130F030.Location = New System.Drawing.Point(8, 7)
        Me.lbl017MEN130F030.Name = "lbl017MEN130F030"
        Me.lbl017MEN130F030.Size = New System.Drawing.Size(350, 15)
        Me.lbl017MEN130F030.TabIndex = 0
        Me.lbl017MEN130F030.Text = "項目名"
        '
        'spc126MEN130F030
        '
        Me.spc126MEN130F030.Location = New System.Drawing.Point(0, 0)
        Me.spc126MEN130F030.Margin = New System.Windows.Forms.Padding(0)
        Me.spc126MEN130F030.Name = "spc126MEN130F030"
        Me.spc126MEN130F030.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin124MEN130F030, Me.lin123MEN130F030, Me.lin122MEN130F030, Me.lin121MEN130F030, Me.lin120MEN130F030, Me.lin119MEN130F030, Me.lin118MEN130F030, Me.rct117MEN130F030})
        Me.spc126MEN130F030.Size = New System.Drawing.Size(1180, 523)
        Me.spc126MEN130F030.TabIndex = 0
        Me.spc126MEN130F030.TabStop = False
        '
        'lin124MEN130F030
        '
        Me.lin124MEN130F030.Enabled = False
        Me.lin124MEN130F030.Name = "lin124MEN130F030"
        Me.lin124MEN130F030.X1 = 2
        Me.lin124MEN130F030.X2 = 1176
        Me.lin124MEN130F030.Y1 = 397
        Me.lin124MEN130F030.Y2 = 397
        '
        'lin123MEN130F030
        '
        Me.lin123MEN130F030.Enabled = False
        Me.lin123MEN130F030.Name = "lin123MEN130F030"
        Me.lin123MEN130F030.X1 = 2
        Me.lin123MEN130F030.X2 = 1176
        Me.lin123MEN130F030.Y1 = 273
        Me.lin123MEN130F030.Y2 = 273
        '
        'lin122MEN130F030
        '
        Me.lin122MEN130F030.Enabled = False
        Me.lin122MEN130F030.Name = "lin122MEN130F030"
        Me.lin122MEN130F030.X1 = 2
        Me.lin122MEN130F030.X2 = 1176
        Me.lin122MEN130F030.Y1 = 149
        Me.lin122MEN130F030.Y2 = 149
        '
        'lin121MEN130F030
        '
        Me.lin121MEN130F030.Enabled = False
        Me.lin121MEN130F030.Name = "lin121MEN130F030"
        Me.lin121MEN130F030.X1 = 2
        Me.lin121MEN130F030.X2 = 1176
        Me.lin121MEN130F030.Y1 = 25
        Me.lin121MEN130F030.Y2 = 25
        '
        'lin120MEN130F030
        '
        Me.lin120MEN130F030.Enabled = False
        Me.lin120MEN130F030.Name = "lin120MEN130F030"
        Me.lin120MEN130F030.X1 = 949
        Me.lin120MEN130F030.X2 = 949
        Me.lin120MEN130F030.Y1 = 3
        Me.lin120MEN130F030.Y2 = 521
        '
        'lin119MEN130F030
        '
        Me.lin119MEN130F030.Enabled = False
        Me.lin119MEN130F030.Name = "lin119MEN130F030"
        Me.lin119MEN130F030.X1 = 589
        Me.lin119MEN130F030.X2 = 589
        Me.lin119MEN130F030.Y1 = 3
        Me.lin119MEN130F030.Y2 = 521
        '
        'lin118MEN130F030
        '
        Me.lin118MEN130F030.Enabled = False
        Me.lin118MEN130F030.Name = "lin118MEN130F030"
        Me.lin118MEN130F030.X1 = 362
        Me.lin118MEN130F030.X2 = 362
        Me.lin118MEN130F030.Y1 = 3
        Me.lin118MEN130F030.Y2 = 521
        '
        'rct117MEN130F030
        '
        Me.rct117MEN130F030.Enabled = False
        Me.rct117MEN130F030.Location = New System.Drawing.Point(2, 3)
        Me.rct117MEN130F030.Name = "rct117MEN130F030"
        Me.rct117MEN130F030.Size = New System.Drawing.Size(1174, 518)
        '
        'MEN130F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1190, 692)
        Me.Controls.Add(Me.tab001MEN130F030)
        Me.Name = "MEN130F030"
        Me.Text = "DPC2010登録"
        Me.Title = "D P C 2 0 1 0 登 録"
        Me.Controls.SetChildIndex(Me.tab001MEN130F030, 0)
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
        Me.tab001MEN130F030.ResumeLayout(False)
        Me.tpg002MEN130F030.ResumeLayout(False)
        Me.tpg016MEN130F030.ResumeLayout(False)
        Me.tpg016MEN130F030.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
