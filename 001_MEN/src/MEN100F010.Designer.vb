Partial Class MEN100F010
    Inherits MEN.MEN000F040

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl001MEN100F010 = New System.Windows.Forms.Label()
        Me.cmb002MEN100F010 = New XCM.BT_MultiComboBox()
        Me.lbl003MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl004MEN100F010 = New System.Windows.Forms.Label()
        Me.cmb005MEN100F010 = New XCM.BT_MultiComboBox()
        Me.lbl006MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl007MEN100F010 = New System.Windows.Forms.Label()
        Me.cmb008MEN100F010 = New XCM.BT_MultiComboBox()
        Me.lbl009MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl010MEN100F010 = New System.Windows.Forms.Label()
        Me.cmb011MEN100F010 = New XCM.BT_MultiComboBox()
        Me.lbl012MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl013MEN100F010 = New System.Windows.Forms.Label()
        Me.dte014MEN100F010 = New XCM.BT_Date()
        Me.lbl015MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl016MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl017MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl018MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl019MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl020MEN100F010 = New System.Windows.Forms.Label()
        Me.num021MEN100F010 = New XCM.BT_Number()
        Me.lbl022MEN100F010 = New System.Windows.Forms.Label()
        Me.num023MEN100F010 = New XCM.BT_Number()
        Me.lbl024MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl025MEN100F010 = New System.Windows.Forms.Label()
        Me.num026MEN100F010 = New XCM.BT_Number()
        Me.lbl027MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl028MEN100F010 = New System.Windows.Forms.Label()
        Me.cmb029MEN100F010 = New XCM.BT_MultiComboBox()
        Me.lbl030MEN100F010 = New System.Windows.Forms.Label()
        Me.chk031MEN100F010 = New XCM.BT_CheckBox()
        Me.chk032MEN100F010 = New XCM.BT_CheckBox()
        Me.chk033MEN100F010 = New XCM.BT_CheckBox()
        Me.chk034MEN100F010 = New XCM.BT_CheckBox()
        Me.chk035MEN100F010 = New XCM.BT_CheckBox()
        Me.lbl036MEN100F010 = New System.Windows.Forms.Label()
        Me.txt037MEN100F010 = New XCM.BT_TextBox()
        Me.lbl038MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl039MEN100F010 = New System.Windows.Forms.Label()
        Me.btn040MEN100F010 = New XCM.BT_Button()
        Me.num041MEN100F010 = New XCM.BT_Number()
        Me.lbl042MEN100F010 = New System.Windows.Forms.Label()
        Me.btn043MEN100F010 = New System.Windows.Forms.Button()
        Me.lbl044MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl045MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl046MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl047MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl048MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl049MEN100F010 = New System.Windows.Forms.Label()
        Me.dgv050MEN100F010 = New System.Windows.Forms.DataGridView()
        Me.c01050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c14050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c15050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c16050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c17050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c18050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c19050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c20050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c21050MEN100F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl051MEN100F010 = New System.Windows.Forms.Label()
        Me.cmb052MEN100F010 = New XCM.BT_MultiComboBox()
        Me.lbl053MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl054MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl055MEN100F010 = New System.Windows.Forms.Label()
        Me.dte056MEN100F010 = New XCM.BT_Date()
        Me.msk057MEN100F010 = New XCM.BT_Mask()
        Me.lbl058MEN100F010 = New System.Windows.Forms.Label()
        Me.cmb059MEN100F010 = New XCM.BT_MultiComboBox()
        Me.lbl060MEN100F010 = New System.Windows.Forms.Label()
        Me.cmb061MEN100F010 = New XCM.BT_MultiComboBox()
        Me.lbl062MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl063MEN100F010 = New System.Windows.Forms.Label()
        Me.txt064MEN100F010 = New XCM.BT_TextBox()
        Me.lbl065MEN100F010 = New System.Windows.Forms.Label()
        Me.msk066MEN100F010 = New XCM.BT_Mask()
        Me.lbl067MEN100F010 = New System.Windows.Forms.Label()
        Me.num068MEN100F010 = New XCM.BT_Number()
        Me.lbl069MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl070MEN100F010 = New System.Windows.Forms.Label()
        Me.num071MEN100F010 = New XCM.BT_Number()
        Me.lbl072MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl073MEN100F010 = New System.Windows.Forms.Label()
        Me.cmb074MEN100F010 = New XCM.BT_MultiComboBox()
        Me.lbl075MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl076MEN100F010 = New System.Windows.Forms.Label()
        Me.cmb077MEN100F010 = New XCM.BT_MultiComboBox()
        Me.lbl078MEN100F010 = New System.Windows.Forms.Label()
        Me.chk079MEN100F010 = New XCM.BT_CheckBox()
        Me.chk080MEN100F010 = New XCM.BT_CheckBox()
        Me.chk081MEN100F010 = New XCM.BT_CheckBox()
        Me.btn082MEN100F010 = New System.Windows.Forms.Button()
        Me.chk083MEN100F010 = New XCM.BT_CheckBox()
        Me.chk084MEN100F010 = New XCM.BT_CheckBox()
        Me.chk085MEN100F010 = New XCM.BT_CheckBox()
        Me.chk086MEN100F010 = New XCM.BT_CheckBox()
        Me.chk087MEN100F010 = New XCM.BT_CheckBox()
        Me.lbl088MEN100F010 = New System.Windows.Forms.Label()
        Me.cmb089MEN100F010 = New XCM.BT_MultiComboBox()
        Me.lbl090MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl091MEN100F010 = New System.Windows.Forms.Label()
        Me.cmb092MEN100F010 = New XCM.BT_MultiComboBox()
        Me.lbl093MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl094MEN100F010 = New System.Windows.Forms.Label()
        Me.cmb095MEN100F010 = New XCM.BT_MultiComboBox()
        Me.lbl096MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl097MEN100F010 = New System.Windows.Forms.Label()
        Me.cmb098MEN100F010 = New XCM.BT_MultiComboBox()
        Me.lbl099MEN100F010 = New System.Windows.Forms.Label()
        Me.lbl100MEN100F010 = New System.Windows.Forms.Label()
        Me.txt101MEN100F010 = New XCM.BT_TextBox()
        Me.pnl001MEN000F040.SuspendLayout()
        Me.pnl018MEN000F040.SuspendLayout()
        Me.pnl019MEN000F040.SuspendLayout()
        Me.pnl020MEN000F040.SuspendLayout()
        Me.pnl026MEN000F040.SuspendLayout()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv050MEN100F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn016MEN000F040
        '
        Me.btn016MEN000F040.ForeColor = System.Drawing.Color.Red
        '
        'pnl019MEN000F040
        '
        Me.pnl019MEN000F040.Location = New System.Drawing.Point(1591, 0)
        Me.pnl019MEN000F040.Visible = False
        '
        'cmb022MEN000F040
        '
        Me.cmb022MEN000F040.Size = New System.Drawing.Size(120, 23)
        '
        'cmb024MEN000F040
        '
        Me.cmb024MEN000F040.Size = New System.Drawing.Size(120, 23)
        '
        'btn025MEN000F040
        '
        Me.btn025MEN000F040.Location = New System.Drawing.Point(2136, 174)
        Me.btn025MEN000F040.Visible = False
        '
        'pnl026MEN000F040
        '
        Me.pnl026MEN000F040.Location = New System.Drawing.Point(3, 416)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Text = "分 娩"
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(1129, 282)
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(1129, 390)
        '
        'btn008MEN000F010
        '
        Me.btn008MEN000F010.Location = New System.Drawing.Point(1404, 3)
        Me.btn008MEN000F010.Visible = False
        '
        'btn009MEN000F010
        '
        Me.btn009MEN000F010.Location = New System.Drawing.Point(1495, 3)
        Me.btn009MEN000F010.Visible = False
        '
        'btn010MEN000F010
        '
        Me.btn010MEN000F010.Location = New System.Drawing.Point(1187, 3)
        Me.btn010MEN000F010.Visible = False
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Location = New System.Drawing.Point(1982, 174)
        '
        'btn014MEN000F010
        '
        Me.btn014MEN000F010.Location = New System.Drawing.Point(1313, 3)
        Me.btn014MEN000F010.Visible = False
        '
        'btn016MEN000F010
        '
        Me.btn016MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        '
        'lbl001MEN100F010
        '
        Me.lbl001MEN100F010.Location = New System.Drawing.Point(4, 118)
        Me.lbl001MEN100F010.Name = "lbl001MEN100F010"
        Me.lbl001MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl001MEN100F010.TabIndex = 0
        Me.lbl001MEN100F010.Text = "１２３４５６"
        Me.lbl001MEN100F010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmb002MEN100F010
        '
        Me.cmb002MEN100F010.ColWidths = New String() {"2", "20"}
        Me.cmb002MEN100F010.DisplayMember = "CNT_CD"
        Me.cmb002MEN100F010.DisplayMemberEx = "CNT_NM"
        Me.cmb002MEN100F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb002MEN100F010.DropDownWidth = 188
        Me.cmb002MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb002MEN100F010.FormattingEnabled = True
        Me.cmb002MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb002MEN100F010.LinkControl = "lbl003MEN100F010"
        Me.cmb002MEN100F010.Location = New System.Drawing.Point(111, 114)
        Me.cmb002MEN100F010.MaxLength = 2
        Me.cmb002MEN100F010.Name = "cmb002MEN100F010"
        Me.cmb002MEN100F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb002MEN100F010.TabIndex = 1
        Me.cmb002MEN100F010.ValueMember = "CNT_CD"
        '
        'lbl003MEN100F010
        '
        Me.lbl003MEN100F010.AutoEllipsis = True
        Me.lbl003MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl003MEN100F010.Location = New System.Drawing.Point(160, 115)
        Me.lbl003MEN100F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl003MEN100F010.Name = "lbl003MEN100F010"
        Me.lbl003MEN100F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl003MEN100F010.TabIndex = 2
        Me.lbl003MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl004MEN100F010
        '
        Me.lbl004MEN100F010.Location = New System.Drawing.Point(4, 143)
        Me.lbl004MEN100F010.Name = "lbl004MEN100F010"
        Me.lbl004MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl004MEN100F010.TabIndex = 3
        Me.lbl004MEN100F010.Text = "１２３４５６"
        Me.lbl004MEN100F010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmb005MEN100F010
        '
        Me.cmb005MEN100F010.ColWidths = New String() {"2", "20"}
        Me.cmb005MEN100F010.DisplayMember = "CNT_CD"
        Me.cmb005MEN100F010.DisplayMemberEx = "CNT_NM"
        Me.cmb005MEN100F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb005MEN100F010.DropDownWidth = 188
        Me.cmb005MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb005MEN100F010.FormattingEnabled = True
        Me.cmb005MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb005MEN100F010.LinkControl = "lbl006MEN100F010"
        Me.cmb005MEN100F010.Location = New System.Drawing.Point(111, 139)
        Me.cmb005MEN100F010.MaxLength = 2
        Me.cmb005MEN100F010.Name = "cmb005MEN100F010"
        Me.cmb005MEN100F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb005MEN100F010.TabIndex = 2
        Me.cmb005MEN100F010.ValueMember = "CNT_CD"
        '
        'lbl006MEN100F010
        '
        Me.lbl006MEN100F010.AutoEllipsis = True
        Me.lbl006MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl006MEN100F010.Location = New System.Drawing.Point(160, 140)
        Me.lbl006MEN100F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl006MEN100F010.Name = "lbl006MEN100F010"
        Me.lbl006MEN100F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl006MEN100F010.TabIndex = 5
        Me.lbl006MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl007MEN100F010
        '
        Me.lbl007MEN100F010.Location = New System.Drawing.Point(352, 118)
        Me.lbl007MEN100F010.Name = "lbl007MEN100F010"
        Me.lbl007MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl007MEN100F010.TabIndex = 6
        Me.lbl007MEN100F010.Text = "１２３４５６"
        Me.lbl007MEN100F010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmb008MEN100F010
        '
        Me.cmb008MEN100F010.ColWidths = New String() {"2", "20"}
        Me.cmb008MEN100F010.DisplayMember = "CNT_CD"
        Me.cmb008MEN100F010.DisplayMemberEx = "CNT_NM"
        Me.cmb008MEN100F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb008MEN100F010.DropDownWidth = 188
        Me.cmb008MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb008MEN100F010.FormattingEnabled = True
        Me.cmb008MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb008MEN100F010.LinkControl = "lbl009MEN100F010"
        Me.cmb008MEN100F010.Location = New System.Drawing.Point(459, 114)
        Me.cmb008MEN100F010.MaxLength = 2
        Me.cmb008MEN100F010.Name = "cmb008MEN100F010"
        Me.cmb008MEN100F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb008MEN100F010.TabIndex = 3
        Me.cmb008MEN100F010.ValueMember = "CNT_CD"
        '
        'lbl009MEN100F010
        '
        Me.lbl009MEN100F010.AutoEllipsis = True
        Me.lbl009MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl009MEN100F010.Location = New System.Drawing.Point(508, 115)
        Me.lbl009MEN100F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl009MEN100F010.Name = "lbl009MEN100F010"
        Me.lbl009MEN100F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl009MEN100F010.TabIndex = 8
        Me.lbl009MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl010MEN100F010
        '
        Me.lbl010MEN100F010.Location = New System.Drawing.Point(352, 143)
        Me.lbl010MEN100F010.Name = "lbl010MEN100F010"
        Me.lbl010MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl010MEN100F010.TabIndex = 9
        Me.lbl010MEN100F010.Text = "１２３４５６"
        Me.lbl010MEN100F010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmb011MEN100F010
        '
        Me.cmb011MEN100F010.ColWidths = New String() {"2", "20"}
        Me.cmb011MEN100F010.DisplayMember = "CNT_CD"
        Me.cmb011MEN100F010.DisplayMemberEx = "CNT_NM"
        Me.cmb011MEN100F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb011MEN100F010.DropDownWidth = 188
        Me.cmb011MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb011MEN100F010.FormattingEnabled = True
        Me.cmb011MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb011MEN100F010.LinkControl = "lbl012MEN100F010"
        Me.cmb011MEN100F010.Location = New System.Drawing.Point(459, 139)
        Me.cmb011MEN100F010.MaxLength = 2
        Me.cmb011MEN100F010.Name = "cmb011MEN100F010"
        Me.cmb011MEN100F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb011MEN100F010.TabIndex = 4
        Me.cmb011MEN100F010.ValueMember = "CNT_CD"
        '
        'lbl012MEN100F010
        '
        Me.lbl012MEN100F010.AutoEllipsis = True
        Me.lbl012MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl012MEN100F010.Location = New System.Drawing.Point(508, 140)
        Me.lbl012MEN100F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl012MEN100F010.Name = "lbl012MEN100F010"
        Me.lbl012MEN100F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl012MEN100F010.TabIndex = 11
        Me.lbl012MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl013MEN100F010
        '
        Me.lbl013MEN100F010.Location = New System.Drawing.Point(4, 167)
        Me.lbl013MEN100F010.Name = "lbl013MEN100F010"
        Me.lbl013MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl013MEN100F010.TabIndex = 12
        Me.lbl013MEN100F010.Text = "分娩日"
        Me.lbl013MEN100F010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'dte014MEN100F010
        '
        Me.dte014MEN100F010.DateValue = New Date(CType(0, Long))
        Me.dte014MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte014MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte014MEN100F010.Location = New System.Drawing.Point(111, 163)
        Me.dte014MEN100F010.Name = "dte014MEN100F010"
        Me.dte014MEN100F010.Size = New System.Drawing.Size(111, 24)
        Me.dte014MEN100F010.TabIndex = 5
        '
        'lbl015MEN100F010
        '
        Me.lbl015MEN100F010.Location = New System.Drawing.Point(4, 191)
        Me.lbl015MEN100F010.Name = "lbl015MEN100F010"
        Me.lbl015MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl015MEN100F010.TabIndex = 14
        Me.lbl015MEN100F010.Text = "分娩時年齢"
        Me.lbl015MEN100F010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl016MEN100F010
        '
        Me.lbl016MEN100F010.AutoEllipsis = True
        Me.lbl016MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl016MEN100F010.Location = New System.Drawing.Point(111, 188)
        Me.lbl016MEN100F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl016MEN100F010.Name = "lbl016MEN100F010"
        Me.lbl016MEN100F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl016MEN100F010.TabIndex = 15
        Me.lbl016MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl017MEN100F010
        '
        Me.lbl017MEN100F010.Location = New System.Drawing.Point(147, 191)
        Me.lbl017MEN100F010.Name = "lbl017MEN100F010"
        Me.lbl017MEN100F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl017MEN100F010.TabIndex = 16
        Me.lbl017MEN100F010.Text = "歳"
        '
        'lbl018MEN100F010
        '
        Me.lbl018MEN100F010.AutoEllipsis = True
        Me.lbl018MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl018MEN100F010.Location = New System.Drawing.Point(172, 188)
        Me.lbl018MEN100F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl018MEN100F010.Name = "lbl018MEN100F010"
        Me.lbl018MEN100F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl018MEN100F010.TabIndex = 17
        Me.lbl018MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl019MEN100F010
        '
        Me.lbl019MEN100F010.Location = New System.Drawing.Point(209, 191)
        Me.lbl019MEN100F010.Name = "lbl019MEN100F010"
        Me.lbl019MEN100F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl019MEN100F010.TabIndex = 18
        Me.lbl019MEN100F010.Text = "ヶ月"
        '
        'lbl020MEN100F010
        '
        Me.lbl020MEN100F010.Location = New System.Drawing.Point(4, 215)
        Me.lbl020MEN100F010.Name = "lbl020MEN100F010"
        Me.lbl020MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl020MEN100F010.TabIndex = 19
        Me.lbl020MEN100F010.Text = "在胎日数"
        Me.lbl020MEN100F010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'num021MEN100F010
        '
        Me.num021MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num021MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num021MEN100F010.Location = New System.Drawing.Point(111, 211)
        Me.num021MEN100F010.Maximum = "99"
        Me.num021MEN100F010.MaxLength = 2
        Me.num021MEN100F010.Minimum = "0"
        Me.num021MEN100F010.Name = "num021MEN100F010"
        Me.num021MEN100F010.Size = New System.Drawing.Size(34, 22)
        Me.num021MEN100F010.TabIndex = 6
        Me.num021MEN100F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl022MEN100F010
        '
        Me.lbl022MEN100F010.Location = New System.Drawing.Point(147, 215)
        Me.lbl022MEN100F010.Name = "lbl022MEN100F010"
        Me.lbl022MEN100F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl022MEN100F010.TabIndex = 21
        Me.lbl022MEN100F010.Text = "週"
        '
        'num023MEN100F010
        '
        Me.num023MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num023MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num023MEN100F010.Location = New System.Drawing.Point(172, 211)
        Me.num023MEN100F010.Maximum = "9"
        Me.num023MEN100F010.MaxLength = 1
        Me.num023MEN100F010.Minimum = "0"
        Me.num023MEN100F010.Name = "num023MEN100F010"
        Me.num023MEN100F010.Size = New System.Drawing.Size(34, 22)
        Me.num023MEN100F010.TabIndex = 7
        Me.num023MEN100F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl024MEN100F010
        '
        Me.lbl024MEN100F010.Location = New System.Drawing.Point(209, 215)
        Me.lbl024MEN100F010.Name = "lbl024MEN100F010"
        Me.lbl024MEN100F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl024MEN100F010.TabIndex = 23
        Me.lbl024MEN100F010.Text = "日"
        '
        'lbl025MEN100F010
        '
        Me.lbl025MEN100F010.Location = New System.Drawing.Point(352, 167)
        Me.lbl025MEN100F010.Name = "lbl025MEN100F010"
        Me.lbl025MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl025MEN100F010.TabIndex = 24
        Me.lbl025MEN100F010.Text = "出血量"
        Me.lbl025MEN100F010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'num026MEN100F010
        '
        Me.num026MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num026MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num026MEN100F010.Location = New System.Drawing.Point(459, 164)
        Me.num026MEN100F010.Maximum = "9999"
        Me.num026MEN100F010.MaxLength = 4
        Me.num026MEN100F010.Minimum = "0"
        Me.num026MEN100F010.Name = "num026MEN100F010"
        Me.num026MEN100F010.Size = New System.Drawing.Size(46, 22)
        Me.num026MEN100F010.TabIndex = 8
        Me.num026MEN100F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl027MEN100F010
        '
        Me.lbl027MEN100F010.Location = New System.Drawing.Point(506, 168)
        Me.lbl027MEN100F010.Name = "lbl027MEN100F010"
        Me.lbl027MEN100F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl027MEN100F010.TabIndex = 26
        Me.lbl027MEN100F010.Text = "ml"
        '
        'lbl028MEN100F010
        '
        Me.lbl028MEN100F010.Location = New System.Drawing.Point(352, 191)
        Me.lbl028MEN100F010.Name = "lbl028MEN100F010"
        Me.lbl028MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl028MEN100F010.TabIndex = 27
        Me.lbl028MEN100F010.Text = "帝王切開"
        Me.lbl028MEN100F010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmb029MEN100F010
        '
        Me.cmb029MEN100F010.ColWidths = New String() {"1", "6"}
        Me.cmb029MEN100F010.DisplayMember = "CHK_CD"
        Me.cmb029MEN100F010.DisplayMemberEx = "CHK_NM"
        Me.cmb029MEN100F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb029MEN100F010.DropDownWidth = 72
        Me.cmb029MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb029MEN100F010.FormattingEnabled = True
        Me.cmb029MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb029MEN100F010.LinkControl = "lbl030MEN100F010"
        Me.cmb029MEN100F010.Location = New System.Drawing.Point(459, 188)
        Me.cmb029MEN100F010.MaxLength = 1
        Me.cmb029MEN100F010.Name = "cmb029MEN100F010"
        Me.cmb029MEN100F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb029MEN100F010.TabIndex = 9
        Me.cmb029MEN100F010.ValueMember = "CHK_CD"
        '
        'lbl030MEN100F010
        '
        Me.lbl030MEN100F010.AutoEllipsis = True
        Me.lbl030MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl030MEN100F010.Location = New System.Drawing.Point(508, 189)
        Me.lbl030MEN100F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl030MEN100F010.Name = "lbl030MEN100F010"
        Me.lbl030MEN100F010.Size = New System.Drawing.Size(62, 21)
        Me.lbl030MEN100F010.TabIndex = 29
        Me.lbl030MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk031MEN100F010
        '
        Me.chk031MEN100F010.LinkControls = New String(-1) {}
        Me.chk031MEN100F010.Location = New System.Drawing.Point(355, 217)
        Me.chk031MEN100F010.Name = "chk031MEN100F010"
        Me.chk031MEN100F010.Size = New System.Drawing.Size(58, 19)
        Me.chk031MEN100F010.TabIndex = 10
        Me.chk031MEN100F010.Text = "早産"
        Me.chk031MEN100F010.UseVisualStyleBackColor = True
        '
        'chk032MEN100F010
        '
        Me.chk032MEN100F010.LinkControls = New String(-1) {}
        Me.chk032MEN100F010.Location = New System.Drawing.Point(355, 243)
        Me.chk032MEN100F010.Name = "chk032MEN100F010"
        Me.chk032MEN100F010.Size = New System.Drawing.Size(58, 19)
        Me.chk032MEN100F010.TabIndex = 11
        Me.chk032MEN100F010.Text = "流産"
        '
        'chk033MEN100F010
        '
        Me.chk033MEN100F010.LinkControls = New String(-1) {}
        Me.chk033MEN100F010.Location = New System.Drawing.Point(708, 116)
        Me.chk033MEN100F010.Name = "chk033MEN100F010"
        Me.chk033MEN100F010.Size = New System.Drawing.Size(155, 19)
        Me.chk033MEN100F010.TabIndex = 12
        Me.chk033MEN100F010.Text = "１２３４５６７８"
        '
        'chk034MEN100F010
        '
        Me.chk034MEN100F010.LinkControls = New String(-1) {}
        Me.chk034MEN100F010.Location = New System.Drawing.Point(708, 141)
        Me.chk034MEN100F010.Name = "chk034MEN100F010"
        Me.chk034MEN100F010.Size = New System.Drawing.Size(155, 19)
        Me.chk034MEN100F010.TabIndex = 13
        Me.chk034MEN100F010.Text = "１２３４５６７８"
        '
        'chk035MEN100F010
        '
        Me.chk035MEN100F010.LinkControls = New String(-1) {}
        Me.chk035MEN100F010.Location = New System.Drawing.Point(708, 166)
        Me.chk035MEN100F010.Name = "chk035MEN100F010"
        Me.chk035MEN100F010.Size = New System.Drawing.Size(155, 19)
        Me.chk035MEN100F010.TabIndex = 14
        Me.chk035MEN100F010.Text = "１２３４５６７８"
        '
        'lbl036MEN100F010
        '
        Me.lbl036MEN100F010.Location = New System.Drawing.Point(4, 239)
        Me.lbl036MEN100F010.Name = "lbl036MEN100F010"
        Me.lbl036MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl036MEN100F010.TabIndex = 35
        Me.lbl036MEN100F010.Text = "備  考"
        Me.lbl036MEN100F010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txt037MEN100F010
        '
        Me.txt037MEN100F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt037MEN100F010.Location = New System.Drawing.Point(111, 235)
        Me.txt037MEN100F010.MaxLength = 10
        Me.txt037MEN100F010.Name = "txt037MEN100F010"
        Me.txt037MEN100F010.Size = New System.Drawing.Size(171, 22)
        Me.txt037MEN100F010.TabIndex = 15
        '
        'lbl038MEN100F010
        '
        Me.lbl038MEN100F010.Location = New System.Drawing.Point(5, 263)
        Me.lbl038MEN100F010.Name = "lbl038MEN100F010"
        Me.lbl038MEN100F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl038MEN100F010.TabIndex = 37
        Me.lbl038MEN100F010.Text = "児情報"
        '
        'lbl039MEN100F010
        '
        Me.lbl039MEN100F010.Location = New System.Drawing.Point(143, 263)
        Me.lbl039MEN100F010.Name = "lbl039MEN100F010"
        Me.lbl039MEN100F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl039MEN100F010.TabIndex = 38
        Me.lbl039MEN100F010.Text = "（"
        '
        'btn040MEN100F010
        '
        Me.btn040MEN100F010.ButtonText = "児数"
        Me.btn040MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn040MEN100F010.Location = New System.Drawing.Point(165, 258)
        Me.btn040MEN100F010.Name = "btn040MEN100F010"
        Me.btn040MEN100F010.Size = New System.Drawing.Size(50, 23)
        Me.btn040MEN100F010.TabIndex = 39
        Me.btn040MEN100F010.TabStop = False
        '
        'num041MEN100F010
        '
        Me.num041MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num041MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num041MEN100F010.Location = New System.Drawing.Point(216, 259)
        Me.num041MEN100F010.Maximum = "99"
        Me.num041MEN100F010.MaxLength = 2
        Me.num041MEN100F010.Minimum = "0"
        Me.num041MEN100F010.Name = "num041MEN100F010"
        Me.num041MEN100F010.Size = New System.Drawing.Size(43, 22)
        Me.num041MEN100F010.TabIndex = 16
        Me.num041MEN100F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl042MEN100F010
        '
        Me.lbl042MEN100F010.Location = New System.Drawing.Point(259, 263)
        Me.lbl042MEN100F010.Name = "lbl042MEN100F010"
        Me.lbl042MEN100F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl042MEN100F010.TabIndex = 41
        Me.lbl042MEN100F010.Text = "人）"
        '
        'btn043MEN100F010
        '
        Me.btn043MEN100F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn043MEN100F010.Location = New System.Drawing.Point(1068, 117)
        Me.btn043MEN100F010.Name = "btn043MEN100F010"
        Me.btn043MEN100F010.Size = New System.Drawing.Size(85, 40)
        Me.btn043MEN100F010.TabIndex = 42
        Me.btn043MEN100F010.TabStop = False
        Me.btn043MEN100F010.Text = "削除"
        Me.btn043MEN100F010.UseVisualStyleBackColor = True
        '
        'lbl044MEN100F010
        '
        Me.lbl044MEN100F010.Location = New System.Drawing.Point(968, 191)
        Me.lbl044MEN100F010.Name = "lbl044MEN100F010"
        Me.lbl044MEN100F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl044MEN100F010.TabIndex = 43
        Me.lbl044MEN100F010.Text = "最終更新日"
        '
        'lbl045MEN100F010
        '
        Me.lbl045MEN100F010.AutoEllipsis = True
        Me.lbl045MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl045MEN100F010.Location = New System.Drawing.Point(1058, 188)
        Me.lbl045MEN100F010.Name = "lbl045MEN100F010"
        Me.lbl045MEN100F010.Size = New System.Drawing.Size(90, 21)
        Me.lbl045MEN100F010.TabIndex = 44
        Me.lbl045MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl046MEN100F010
        '
        Me.lbl046MEN100F010.Location = New System.Drawing.Point(968, 217)
        Me.lbl046MEN100F010.Name = "lbl046MEN100F010"
        Me.lbl046MEN100F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl046MEN100F010.TabIndex = 45
        Me.lbl046MEN100F010.Text = "ﾃﾞｰﾀ取込日"
        '
        'lbl047MEN100F010
        '
        Me.lbl047MEN100F010.AutoEllipsis = True
        Me.lbl047MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl047MEN100F010.Location = New System.Drawing.Point(1058, 214)
        Me.lbl047MEN100F010.Name = "lbl047MEN100F010"
        Me.lbl047MEN100F010.Size = New System.Drawing.Size(90, 21)
        Me.lbl047MEN100F010.TabIndex = 46
        Me.lbl047MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl048MEN100F010
        '
        Me.lbl048MEN100F010.Location = New System.Drawing.Point(968, 243)
        Me.lbl048MEN100F010.Name = "lbl048MEN100F010"
        Me.lbl048MEN100F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl048MEN100F010.TabIndex = 47
        Me.lbl048MEN100F010.Text = "新規登録日"
        '
        'lbl049MEN100F010
        '
        Me.lbl049MEN100F010.AutoEllipsis = True
        Me.lbl049MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl049MEN100F010.Location = New System.Drawing.Point(1058, 240)
        Me.lbl049MEN100F010.Name = "lbl049MEN100F010"
        Me.lbl049MEN100F010.Size = New System.Drawing.Size(90, 21)
        Me.lbl049MEN100F010.TabIndex = 48
        Me.lbl049MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgv050MEN100F010
        '
        Me.dgv050MEN100F010.AllowUserToAddRows = False
        Me.dgv050MEN100F010.AllowUserToDeleteRows = False
        Me.dgv050MEN100F010.AllowUserToResizeColumns = False
        Me.dgv050MEN100F010.AllowUserToResizeRows = False
        Me.dgv050MEN100F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv050MEN100F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01050MEN100F010, Me.c02050MEN100F010, Me.c03050MEN100F010, Me.c04050MEN100F010, Me.c05050MEN100F010, Me.c06050MEN100F010, Me.c07050MEN100F010, Me.c08050MEN100F010, Me.c09050MEN100F010, Me.c10050MEN100F010, Me.c11050MEN100F010, Me.c12050MEN100F010, Me.c13050MEN100F010, Me.c14050MEN100F010, Me.c15050MEN100F010, Me.c16050MEN100F010, Me.c17050MEN100F010, Me.c18050MEN100F010, Me.c19050MEN100F010, Me.c20050MEN100F010, Me.c21050MEN100F010})
        Me.dgv050MEN100F010.EnableHeadersVisualStyles = False
        Me.dgv050MEN100F010.Location = New System.Drawing.Point(3, 282)
        Me.dgv050MEN100F010.MultiSelect = False
        Me.dgv050MEN100F010.Name = "dgv050MEN100F010"
        Me.dgv050MEN100F010.ReadOnly = True
        Me.dgv050MEN100F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv050MEN100F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv050MEN100F010.RowTemplate.Height = 21
        Me.dgv050MEN100F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv050MEN100F010.Size = New System.Drawing.Size(1124, 132)
        Me.dgv050MEN100F010.StandardTab = True
        Me.dgv050MEN100F010.TabIndex = 49
        Me.dgv050MEN100F010.TabStop = False
        '
        'c01050MEN100F010
        '
        Me.c01050MEN100F010.DataPropertyName = "CB_SERIAL_NO"
        Me.c01050MEN100F010.HeaderText = "連番"
        Me.c01050MEN100F010.Name = CONTROL_C01050MEN100F010
        Me.c01050MEN100F010.ReadOnly = True
        Me.c01050MEN100F010.Visible = False
        '
        'c02050MEN100F010
        '
        Me.c02050MEN100F010.DataPropertyName = "GENDER_NM"
        Me.c02050MEN100F010.FillWeight = 45.0!
        Me.c02050MEN100F010.HeaderText = "性"
        Me.c02050MEN100F010.Name = "c02050MEN100F010"
        Me.c02050MEN100F010.ReadOnly = True
        Me.c02050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02050MEN100F010.Width = 45
        '
        'c03050MEN100F010
        '
        Me.c03050MEN100F010.DataPropertyName = "NEWBORN_STATURE"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N1"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.c03050MEN100F010.DefaultCellStyle = DataGridViewCellStyle2
        Me.c03050MEN100F010.FillWeight = 50.0!
        Me.c03050MEN100F010.HeaderText = "身長"
        Me.c03050MEN100F010.Name = "c03050MEN100F010"
        Me.c03050MEN100F010.ReadOnly = True
        Me.c03050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03050MEN100F010.Width = 50
        '
        'c04050MEN100F010
        '
        Me.c04050MEN100F010.DataPropertyName = "NEWBORN_WEIGHT"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.c04050MEN100F010.DefaultCellStyle = DataGridViewCellStyle3
        Me.c04050MEN100F010.FillWeight = 50.0!
        Me.c04050MEN100F010.HeaderText = "体重"
        Me.c04050MEN100F010.Name = "c04050MEN100F010"
        Me.c04050MEN100F010.ReadOnly = True
        Me.c04050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04050MEN100F010.Width = 50
        '
        'c05050MEN100F010
        '
        Me.c05050MEN100F010.DataPropertyName = "CHD_CB_DT"
        Me.c05050MEN100F010.FillWeight = 90.0!
        Me.c05050MEN100F010.HeaderText = "分娩日"
        Me.c05050MEN100F010.Name = "c05050MEN100F010"
        Me.c05050MEN100F010.ReadOnly = True
        Me.c05050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05050MEN100F010.Width = 90
        '
        'c06050MEN100F010
        '
        Me.c06050MEN100F010.DataPropertyName = "CHD_CB_TIME"
        Me.c06050MEN100F010.FillWeight = 50.0!
        Me.c06050MEN100F010.HeaderText = "時刻"
        Me.c06050MEN100F010.Name = "c06050MEN100F010"
        Me.c06050MEN100F010.ReadOnly = True
        Me.c06050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06050MEN100F010.Width = 50
        '
        'c07050MEN100F010
        '
        Me.c07050MEN100F010.DataPropertyName = "CHD_BLOODTYPE_NM"
        Me.c07050MEN100F010.FillWeight = 70.0!
        Me.c07050MEN100F010.HeaderText = "血液型"
        Me.c07050MEN100F010.Name = "c07050MEN100F010"
        Me.c07050MEN100F010.ReadOnly = True
        Me.c07050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07050MEN100F010.Width = 70
        '
        'c08050MEN100F010
        '
        Me.c08050MEN100F010.DataPropertyName = "CHD_RH_NM"
        Me.c08050MEN100F010.FillWeight = 45.0!
        Me.c08050MEN100F010.HeaderText = "Rh"
        Me.c08050MEN100F010.Name = "c08050MEN100F010"
        Me.c08050MEN100F010.ReadOnly = True
        Me.c08050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08050MEN100F010.Width = 45
        '
        'c09050MEN100F010
        '
        Me.c09050MEN100F010.DataPropertyName = "APGARSCORE1"
        Me.c09050MEN100F010.FillWeight = 50.0!
        Me.c09050MEN100F010.HeaderText = "ア１"
        Me.c09050MEN100F010.Name = "c09050MEN100F010"
        Me.c09050MEN100F010.ReadOnly = True
        Me.c09050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c09050MEN100F010.Width = 50
        '
        'c10050MEN100F010
        '
        Me.c10050MEN100F010.DataPropertyName = "APGARSCORE5"
        Me.c10050MEN100F010.FillWeight = 50.0!
        Me.c10050MEN100F010.HeaderText = "ア５"
        Me.c10050MEN100F010.Name = "c10050MEN100F010"
        Me.c10050MEN100F010.ReadOnly = True
        Me.c10050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c10050MEN100F010.Width = 50
        '
        'c11050MEN100F010
        '
        Me.c11050MEN100F010.DataPropertyName = "IMMATURE_DSP"
        Me.c11050MEN100F010.FillWeight = 30.0!
        Me.c11050MEN100F010.HeaderText = "未"
        Me.c11050MEN100F010.Name = "c11050MEN100F010"
        Me.c11050MEN100F010.ReadOnly = True
        Me.c11050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c11050MEN100F010.Width = 30
        '
        'c12050MEN100F010
        '
        Me.c12050MEN100F010.DataPropertyName = "DEFORMITY_DSP"
        Me.c12050MEN100F010.FillWeight = 30.0!
        Me.c12050MEN100F010.HeaderText = "奇"
        Me.c12050MEN100F010.Name = "c12050MEN100F010"
        Me.c12050MEN100F010.ReadOnly = True
        Me.c12050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c12050MEN100F010.Width = 30
        '
        'c13050MEN100F010
        '
        Me.c13050MEN100F010.DataPropertyName = "STILLBIRTH_DSP"
        Me.c13050MEN100F010.FillWeight = 30.0!
        Me.c13050MEN100F010.HeaderText = "死"
        Me.c13050MEN100F010.Name = "c13050MEN100F010"
        Me.c13050MEN100F010.ReadOnly = True
        Me.c13050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c13050MEN100F010.Width = 30
        '
        'c14050MEN100F010
        '
        Me.c14050MEN100F010.DataPropertyName = "NEWBORN_NO"
        Me.c14050MEN100F010.FillWeight = 95.0!
        Me.c14050MEN100F010.HeaderText = "新生児番号"
        Me.c14050MEN100F010.Name = "c14050MEN100F010"
        Me.c14050MEN100F010.ReadOnly = True
        Me.c14050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c14050MEN100F010.Width = 95
        '
        'c15050MEN100F010
        '
        Me.c15050MEN100F010.DataPropertyName = "CHD_PATIENT_NO"
        Me.c15050MEN100F010.FillWeight = 95.0!
        Me.c15050MEN100F010.HeaderText = "患者番号"
        Me.c15050MEN100F010.Name = "c15050MEN100F010"
        Me.c15050MEN100F010.ReadOnly = True
        Me.c15050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c15050MEN100F010.Width = 95
        '
        'c16050MEN100F010
        '
        Me.c16050MEN100F010.DataPropertyName = "CHD_CB_CHK1_DSP"
        Me.c16050MEN100F010.FillWeight = 30.0!
        Me.c16050MEN100F010.HeaderText = "１"
        Me.c16050MEN100F010.Name = "c16050MEN100F010"
        Me.c16050MEN100F010.ReadOnly = True
        Me.c16050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c16050MEN100F010.Width = 30
        '
        'c17050MEN100F010
        '
        Me.c17050MEN100F010.DataPropertyName = "CHD_CB_CHK2_DSP"
        Me.c17050MEN100F010.FillWeight = 30.0!
        Me.c17050MEN100F010.HeaderText = "２"
        Me.c17050MEN100F010.Name = "c17050MEN100F010"
        Me.c17050MEN100F010.ReadOnly = True
        Me.c17050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c17050MEN100F010.Width = 30
        '
        'c18050MEN100F010
        '
        Me.c18050MEN100F010.DataPropertyName = "CHD_CB_CHK3_DSP"
        Me.c18050MEN100F010.FillWeight = 30.0!
        Me.c18050MEN100F010.HeaderText = "３"
        Me.c18050MEN100F010.Name = "c18050MEN100F010"
        Me.c18050MEN100F010.ReadOnly = True
        Me.c18050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c18050MEN100F010.Width = 30
        '
        'c19050MEN100F010
        '
        Me.c19050MEN100F010.DataPropertyName = "CHD_CB_CHK4_DSP"
        Me.c19050MEN100F010.FillWeight = 30.0!
        Me.c19050MEN100F010.HeaderText = "４"
        Me.c19050MEN100F010.Name = "c19050MEN100F010"
        Me.c19050MEN100F010.ReadOnly = True
        Me.c19050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c19050MEN100F010.Width = 30
        '
        'c20050MEN100F010
        '
        Me.c20050MEN100F010.DataPropertyName = "CHD_CB_CHK5_DSP"
        Me.c20050MEN100F010.FillWeight = 30.0!
        Me.c20050MEN100F010.HeaderText = "５"
        Me.c20050MEN100F010.Name = "c20050MEN100F010"
        Me.c20050MEN100F010.ReadOnly = True
        Me.c20050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c20050MEN100F010.Width = 30
        '
        'c21050MEN100F010
        '
        Me.c21050MEN100F010.DataPropertyName = "CHD_REMARKS"
        Me.c21050MEN100F010.FillWeight = 174.0!
        Me.c21050MEN100F010.HeaderText = "備考"
        Me.c21050MEN100F010.Name = "c21050MEN100F010"
        Me.c21050MEN100F010.ReadOnly = True
        Me.c21050MEN100F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c21050MEN100F010.Width = 174
        '
        'lbl051MEN100F010
        '
        Me.lbl051MEN100F010.Location = New System.Drawing.Point(4, 471)
        Me.lbl051MEN100F010.Name = "lbl051MEN100F010"
        Me.lbl051MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl051MEN100F010.TabIndex = 50
        Me.lbl051MEN100F010.Text = "   性  別"
        '
        'cmb052MEN100F010
        '
        Me.cmb052MEN100F010.ColWidths = New String() {"1", "6"}
        Me.cmb052MEN100F010.DisplayMember = "GENDER_CD"
        Me.cmb052MEN100F010.DisplayMemberEx = "GENDER_NM"
        Me.cmb052MEN100F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb052MEN100F010.DropDownWidth = 72
        Me.cmb052MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb052MEN100F010.FormattingEnabled = True
        Me.cmb052MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb052MEN100F010.LinkControl = "lbl053MEN100F010"
        Me.cmb052MEN100F010.Location = New System.Drawing.Point(111, 468)
        Me.cmb052MEN100F010.MaxLength = 1
        Me.cmb052MEN100F010.Name = "cmb052MEN100F010"
        Me.cmb052MEN100F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb052MEN100F010.TabIndex = 17
        Me.cmb052MEN100F010.ValueMember = "GENDER_CD"
        '
        'lbl053MEN100F010
        '
        Me.lbl053MEN100F010.AutoEllipsis = True
        Me.lbl053MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl053MEN100F010.Location = New System.Drawing.Point(160, 469)
        Me.lbl053MEN100F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl053MEN100F010.Name = "lbl053MEN100F010"
        Me.lbl053MEN100F010.Size = New System.Drawing.Size(46, 21)
        Me.lbl053MEN100F010.TabIndex = 52
        Me.lbl053MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl054MEN100F010
        '
        Me.lbl054MEN100F010.Location = New System.Drawing.Point(4, 495)
        Me.lbl054MEN100F010.Name = "lbl054MEN100F010"
        Me.lbl054MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl054MEN100F010.TabIndex = 53
        Me.lbl054MEN100F010.Text = "  分娩日"
        '
        'lbl055MEN100F010
        '
        Me.lbl055MEN100F010.Location = New System.Drawing.Point(69, 495)
        Me.lbl055MEN100F010.Name = "lbl055MEN100F010"
        Me.lbl055MEN100F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl055MEN100F010.TabIndex = 54
        Me.lbl055MEN100F010.Text = "時"
        '
        'dte056MEN100F010
        '
        Me.dte056MEN100F010.DateValue = New Date(CType(0, Long))
        Me.dte056MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte056MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte056MEN100F010.Location = New System.Drawing.Point(111, 492)
        Me.dte056MEN100F010.Name = "dte056MEN100F010"
        Me.dte056MEN100F010.Size = New System.Drawing.Size(111, 24)
        Me.dte056MEN100F010.TabIndex = 18
        '
        'msk057MEN100F010
        '
        Me.msk057MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk057MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk057MEN100F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk057MEN100F010.Location = New System.Drawing.Point(224, 493)
        Me.msk057MEN100F010.Mask = "99:99"
        Me.msk057MEN100F010.MaskMode = CType(5, XCM.BT_Mask.Enm_MaskMode)
        Me.msk057MEN100F010.Name = "msk057MEN100F010"
        Me.msk057MEN100F010.ResetOnSpace = False
        Me.msk057MEN100F010.Size = New System.Drawing.Size(48, 22)
        Me.msk057MEN100F010.TabIndex = 19
        Me.msk057MEN100F010.ValidatingType = GetType(Date)
        '
        'lbl058MEN100F010
        '
        Me.lbl058MEN100F010.Location = New System.Drawing.Point(4, 519)
        Me.lbl058MEN100F010.Name = "lbl058MEN100F010"
        Me.lbl058MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl058MEN100F010.TabIndex = 57
        Me.lbl058MEN100F010.Text = "   血液型"
        '
        'cmb059MEN100F010
        '
        Me.cmb059MEN100F010.ColWidths = New String() {"1", "6"}
        Me.cmb059MEN100F010.DisplayMember = "BLOODTYPE_CD"
        Me.cmb059MEN100F010.DisplayMemberEx = "BLOODTYPE_NM"
        Me.cmb059MEN100F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb059MEN100F010.DropDownWidth = 72
        Me.cmb059MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb059MEN100F010.FormattingEnabled = True
        Me.cmb059MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb059MEN100F010.LinkControl = "lbl060MEN100F010"
        Me.cmb059MEN100F010.Location = New System.Drawing.Point(111, 516)
        Me.cmb059MEN100F010.MaxLength = 1
        Me.cmb059MEN100F010.Name = "cmb059MEN100F010"
        Me.cmb059MEN100F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb059MEN100F010.TabIndex = 20
        Me.cmb059MEN100F010.ValueMember = "BLOODTYPE_CD"
        '
        'lbl060MEN100F010
        '
        Me.lbl060MEN100F010.AutoEllipsis = True
        Me.lbl060MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl060MEN100F010.Location = New System.Drawing.Point(160, 517)
        Me.lbl060MEN100F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl060MEN100F010.Name = "lbl060MEN100F010"
        Me.lbl060MEN100F010.Size = New System.Drawing.Size(46, 21)
        Me.lbl060MEN100F010.TabIndex = 59
        Me.lbl060MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb061MEN100F010
        '
        Me.cmb061MEN100F010.ColWidths = New String() {"1", "6"}
        Me.cmb061MEN100F010.DisplayMember = "RH_CD"
        Me.cmb061MEN100F010.DisplayMemberEx = "RH_NM"
        Me.cmb061MEN100F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb061MEN100F010.DropDownWidth = 72
        Me.cmb061MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb061MEN100F010.FormattingEnabled = True
        Me.cmb061MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb061MEN100F010.LinkControl = "lbl062MEN100F010"
        Me.cmb061MEN100F010.Location = New System.Drawing.Point(224, 516)
        Me.cmb061MEN100F010.MaxLength = 1
        Me.cmb061MEN100F010.Name = "cmb061MEN100F010"
        Me.cmb061MEN100F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb061MEN100F010.TabIndex = 21
        Me.cmb061MEN100F010.ValueMember = "RH_CD"
        '
        'lbl062MEN100F010
        '
        Me.lbl062MEN100F010.AutoEllipsis = True
        Me.lbl062MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl062MEN100F010.Location = New System.Drawing.Point(273, 517)
        Me.lbl062MEN100F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl062MEN100F010.Name = "lbl062MEN100F010"
        Me.lbl062MEN100F010.Size = New System.Drawing.Size(46, 21)
        Me.lbl062MEN100F010.TabIndex = 61
        Me.lbl062MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl063MEN100F010
        '
        Me.lbl063MEN100F010.Location = New System.Drawing.Point(4, 543)
        Me.lbl063MEN100F010.Name = "lbl063MEN100F010"
        Me.lbl063MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl063MEN100F010.TabIndex = 62
        Me.lbl063MEN100F010.Text = " 新生児番号"
        '
        'txt064MEN100F010
        '
        Me.txt064MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt064MEN100F010.Location = New System.Drawing.Point(111, 540)
        Me.txt064MEN100F010.MaxLength = 10
        Me.txt064MEN100F010.Name = "txt064MEN100F010"
        Me.txt064MEN100F010.Size = New System.Drawing.Size(87, 22)
        Me.txt064MEN100F010.TabIndex = 22
        '
        'lbl065MEN100F010
        '
        Me.lbl065MEN100F010.Location = New System.Drawing.Point(4, 566)
        Me.lbl065MEN100F010.Name = "lbl065MEN100F010"
        Me.lbl065MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl065MEN100F010.TabIndex = 64
        Me.lbl065MEN100F010.Text = "  患者番号"
        '
        'msk066MEN100F010
        '
        Me.msk066MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk066MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk066MEN100F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk066MEN100F010.Location = New System.Drawing.Point(111, 563)
        Me.msk066MEN100F010.Mask = "9999999999"
        Me.msk066MEN100F010.Name = "msk066MEN100F010"
        Me.msk066MEN100F010.ResetOnSpace = False
        Me.msk066MEN100F010.Size = New System.Drawing.Size(87, 22)
        Me.msk066MEN100F010.TabIndex = 23
        '
        'lbl067MEN100F010
        '
        Me.lbl067MEN100F010.Location = New System.Drawing.Point(357, 472)
        Me.lbl067MEN100F010.Name = "lbl067MEN100F010"
        Me.lbl067MEN100F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl067MEN100F010.TabIndex = 66
        Me.lbl067MEN100F010.Text = "  身  長"
        '
        'num068MEN100F010
        '
        Me.num068MEN100F010.DecimalPlaces = 1
        Me.num068MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num068MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num068MEN100F010.Location = New System.Drawing.Point(445, 468)
        Me.num068MEN100F010.Maximum = "999.9"
        Me.num068MEN100F010.MaxLength = 5
        Me.num068MEN100F010.Minimum = "0"
        Me.num068MEN100F010.Name = "num068MEN100F010"
        Me.num068MEN100F010.Size = New System.Drawing.Size(51, 22)
        Me.num068MEN100F010.TabIndex = 24
        Me.num068MEN100F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl069MEN100F010
        '
        Me.lbl069MEN100F010.Location = New System.Drawing.Point(496, 472)
        Me.lbl069MEN100F010.Name = "lbl069MEN100F010"
        Me.lbl069MEN100F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl069MEN100F010.TabIndex = 68
        Me.lbl069MEN100F010.Text = "cm"
        '
        'lbl070MEN100F010
        '
        Me.lbl070MEN100F010.Location = New System.Drawing.Point(357, 496)
        Me.lbl070MEN100F010.Name = "lbl070MEN100F010"
        Me.lbl070MEN100F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl070MEN100F010.TabIndex = 69
        Me.lbl070MEN100F010.Text = "  体  重"
        '
        'num071MEN100F010
        '
        Me.num071MEN100F010.CommaFormat = True
        Me.num071MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num071MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num071MEN100F010.Location = New System.Drawing.Point(445, 492)
        Me.num071MEN100F010.Maximum = "9999"
        Me.num071MEN100F010.MaxLength = 4
        Me.num071MEN100F010.Minimum = "0"
        Me.num071MEN100F010.Name = "num071MEN100F010"
        Me.num071MEN100F010.Size = New System.Drawing.Size(51, 22)
        Me.num071MEN100F010.TabIndex = 25
        Me.num071MEN100F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl072MEN100F010
        '
        Me.lbl072MEN100F010.Location = New System.Drawing.Point(496, 496)
        Me.lbl072MEN100F010.Name = "lbl072MEN100F010"
        Me.lbl072MEN100F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl072MEN100F010.TabIndex = 71
        Me.lbl072MEN100F010.Text = "g"
        '
        'lbl073MEN100F010
        '
        Me.lbl073MEN100F010.Location = New System.Drawing.Point(357, 520)
        Me.lbl073MEN100F010.Name = "lbl073MEN100F010"
        Me.lbl073MEN100F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl073MEN100F010.TabIndex = 72
        Me.lbl073MEN100F010.Text = "アプガー１"
        '
        'cmb074MEN100F010
        '
        Me.cmb074MEN100F010.ColWidths = New String() {"2", "6"}
        Me.cmb074MEN100F010.DisplayMember = "APGARSCORE_CD"
        Me.cmb074MEN100F010.DisplayMemberEx = "APGARSCORE"
        Me.cmb074MEN100F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb074MEN100F010.DropDownWidth = 80
        Me.cmb074MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb074MEN100F010.FormattingEnabled = True
        Me.cmb074MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb074MEN100F010.LinkControl = "lbl075MEN100F010"
        Me.cmb074MEN100F010.Location = New System.Drawing.Point(445, 516)
        Me.cmb074MEN100F010.MaxLength = 2
        Me.cmb074MEN100F010.Name = "cmb074MEN100F010"
        Me.cmb074MEN100F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb074MEN100F010.TabIndex = 26
        Me.cmb074MEN100F010.ValueMember = "APGARSCORE_CD"
        '
        'lbl075MEN100F010
        '
        Me.lbl075MEN100F010.AutoEllipsis = True
        Me.lbl075MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl075MEN100F010.Location = New System.Drawing.Point(494, 517)
        Me.lbl075MEN100F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl075MEN100F010.Name = "lbl075MEN100F010"
        Me.lbl075MEN100F010.Size = New System.Drawing.Size(51, 21)
        Me.lbl075MEN100F010.TabIndex = 74
        Me.lbl075MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl076MEN100F010
        '
        Me.lbl076MEN100F010.Location = New System.Drawing.Point(357, 544)
        Me.lbl076MEN100F010.Name = "lbl076MEN100F010"
        Me.lbl076MEN100F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl076MEN100F010.TabIndex = 75
        Me.lbl076MEN100F010.Text = "アプガー５"
        '
        'cmb077MEN100F010
        '
        Me.cmb077MEN100F010.ColWidths = New String() {"2", "6"}
        Me.cmb077MEN100F010.DisplayMember = "APGARSCORE_CD"
        Me.cmb077MEN100F010.DisplayMemberEx = "APGARSCORE"
        Me.cmb077MEN100F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb077MEN100F010.DropDownWidth = 80
        Me.cmb077MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb077MEN100F010.FormattingEnabled = True
        Me.cmb077MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb077MEN100F010.LinkControl = "lbl078MEN100F010"
        Me.cmb077MEN100F010.Location = New System.Drawing.Point(445, 540)
        Me.cmb077MEN100F010.MaxLength = 2
        Me.cmb077MEN100F010.Name = "cmb077MEN100F010"
        Me.cmb077MEN100F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb077MEN100F010.TabIndex = 27
        Me.cmb077MEN100F010.ValueMember = "APGARSCORE_CD"
        '
        'lbl078MEN100F010
        '
        Me.lbl078MEN100F010.AutoEllipsis = True
        Me.lbl078MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl078MEN100F010.Location = New System.Drawing.Point(494, 541)
        Me.lbl078MEN100F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl078MEN100F010.Name = "lbl078MEN100F010"
        Me.lbl078MEN100F010.Size = New System.Drawing.Size(51, 21)
        Me.lbl078MEN100F010.TabIndex = 77
        Me.lbl078MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk079MEN100F010
        '
        Me.chk079MEN100F010.LinkControls = New String(-1) {}
        Me.chk079MEN100F010.Location = New System.Drawing.Point(362, 567)
        Me.chk079MEN100F010.Name = "chk079MEN100F010"
        Me.chk079MEN100F010.Size = New System.Drawing.Size(58, 19)
        Me.chk079MEN100F010.TabIndex = 28
        Me.chk079MEN100F010.Text = "未熟"
        '
        'chk080MEN100F010
        '
        Me.chk080MEN100F010.LinkControls = New String(-1) {}
        Me.chk080MEN100F010.Location = New System.Drawing.Point(424, 567)
        Me.chk080MEN100F010.Name = "chk080MEN100F010"
        Me.chk080MEN100F010.Size = New System.Drawing.Size(58, 19)
        Me.chk080MEN100F010.TabIndex = 29
        Me.chk080MEN100F010.Text = "奇形"
        '
        'chk081MEN100F010
        '
        Me.chk081MEN100F010.LinkControls = New String(-1) {}
        Me.chk081MEN100F010.Location = New System.Drawing.Point(488, 569)
        Me.chk081MEN100F010.Name = "chk081MEN100F010"
        Me.chk081MEN100F010.Size = New System.Drawing.Size(15, 14)
        Me.chk081MEN100F010.TabIndex = 30
        '
        'btn082MEN100F010
        '
        Me.btn082MEN100F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn082MEN100F010.Location = New System.Drawing.Point(503, 564)
        Me.btn082MEN100F010.Name = "btn082MEN100F010"
        Me.btn082MEN100F010.Size = New System.Drawing.Size(50, 23)
        Me.btn082MEN100F010.TabIndex = 81
        Me.btn082MEN100F010.TabStop = False
        Me.btn082MEN100F010.Text = "死産"
        Me.btn082MEN100F010.UseVisualStyleBackColor = True
        '
        'chk083MEN100F010
        '
        Me.chk083MEN100F010.LinkControls = New String(-1) {}
        Me.chk083MEN100F010.Location = New System.Drawing.Point(615, 471)
        Me.chk083MEN100F010.Name = "chk083MEN100F010"
        Me.chk083MEN100F010.Size = New System.Drawing.Size(155, 19)
        Me.chk083MEN100F010.TabIndex = 31
        Me.chk083MEN100F010.Text = "１２３４５６７８"
        '
        'chk084MEN100F010
        '
        Me.chk084MEN100F010.LinkControls = New String(-1) {}
        Me.chk084MEN100F010.Location = New System.Drawing.Point(615, 495)
        Me.chk084MEN100F010.Name = "chk084MEN100F010"
        Me.chk084MEN100F010.Size = New System.Drawing.Size(155, 19)
        Me.chk084MEN100F010.TabIndex = 32
        Me.chk084MEN100F010.Text = "１２３４５６７８"
        '
        'chk085MEN100F010
        '
        Me.chk085MEN100F010.LinkControls = New String(-1) {}
        Me.chk085MEN100F010.Location = New System.Drawing.Point(615, 519)
        Me.chk085MEN100F010.Name = "chk085MEN100F010"
        Me.chk085MEN100F010.Size = New System.Drawing.Size(155, 19)
        Me.chk085MEN100F010.TabIndex = 33
        Me.chk085MEN100F010.Text = "１２３４５６７８"
        '
        'chk086MEN100F010
        '
        Me.chk086MEN100F010.LinkControls = New String(-1) {}
        Me.chk086MEN100F010.Location = New System.Drawing.Point(615, 543)
        Me.chk086MEN100F010.Name = "chk086MEN100F010"
        Me.chk086MEN100F010.Size = New System.Drawing.Size(155, 19)
        Me.chk086MEN100F010.TabIndex = 34
        Me.chk086MEN100F010.Text = "１２３４５６７８"
        '
        'chk087MEN100F010
        '
        Me.chk087MEN100F010.LinkControls = New String(-1) {}
        Me.chk087MEN100F010.Location = New System.Drawing.Point(615, 567)
        Me.chk087MEN100F010.Name = "chk087MEN100F010"
        Me.chk087MEN100F010.Size = New System.Drawing.Size(155, 19)
        Me.chk087MEN100F010.TabIndex = 35
        Me.chk087MEN100F010.Text = "１２３４５６７８"
        '
        'lbl088MEN100F010
        '
        Me.lbl088MEN100F010.Location = New System.Drawing.Point(822, 472)
        Me.lbl088MEN100F010.Name = "lbl088MEN100F010"
        Me.lbl088MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl088MEN100F010.TabIndex = 87
        Me.lbl088MEN100F010.Text = "１２３４５６"
        '
        'cmb089MEN100F010
        '
        Me.cmb089MEN100F010.ColWidths = New String() {"2", "20"}
        Me.cmb089MEN100F010.DisplayMember = "CNT_CD"
        Me.cmb089MEN100F010.DisplayMemberEx = "CNT_NM"
        Me.cmb089MEN100F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb089MEN100F010.DropDownWidth = 188
        Me.cmb089MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb089MEN100F010.FormattingEnabled = True
        Me.cmb089MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb089MEN100F010.LinkControl = "lbl090MEN100F010"
        Me.cmb089MEN100F010.Location = New System.Drawing.Point(929, 468)
        Me.cmb089MEN100F010.MaxLength = 2
        Me.cmb089MEN100F010.Name = "cmb089MEN100F010"
        Me.cmb089MEN100F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb089MEN100F010.TabIndex = 36
        Me.cmb089MEN100F010.ValueMember = "CNT_CD"
        '
        'lbl090MEN100F010
        '
        Me.lbl090MEN100F010.AutoEllipsis = True
        Me.lbl090MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl090MEN100F010.Location = New System.Drawing.Point(978, 469)
        Me.lbl090MEN100F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl090MEN100F010.Name = "lbl090MEN100F010"
        Me.lbl090MEN100F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl090MEN100F010.TabIndex = 89
        Me.lbl090MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl091MEN100F010
        '
        Me.lbl091MEN100F010.Location = New System.Drawing.Point(822, 496)
        Me.lbl091MEN100F010.Name = "lbl091MEN100F010"
        Me.lbl091MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl091MEN100F010.TabIndex = 90
        Me.lbl091MEN100F010.Text = "１２３４５６"
        '
        'cmb092MEN100F010
        '
        Me.cmb092MEN100F010.ColWidths = New String() {"2", "20"}
        Me.cmb092MEN100F010.DisplayMember = "CNT_CD"
        Me.cmb092MEN100F010.DisplayMemberEx = "CNT_NM"
        Me.cmb092MEN100F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb092MEN100F010.DropDownWidth = 188
        Me.cmb092MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb092MEN100F010.FormattingEnabled = True
        Me.cmb092MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb092MEN100F010.LinkControl = "lbl093MEN100F010"
        Me.cmb092MEN100F010.Location = New System.Drawing.Point(929, 492)
        Me.cmb092MEN100F010.MaxLength = 2
        Me.cmb092MEN100F010.Name = "cmb092MEN100F010"
        Me.cmb092MEN100F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb092MEN100F010.TabIndex = 37
        Me.cmb092MEN100F010.ValueMember = "CNT_CD"
        '
        'lbl093MEN100F010
        '
        Me.lbl093MEN100F010.AutoEllipsis = True
        Me.lbl093MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl093MEN100F010.Location = New System.Drawing.Point(978, 493)
        Me.lbl093MEN100F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl093MEN100F010.Name = "lbl093MEN100F010"
        Me.lbl093MEN100F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl093MEN100F010.TabIndex = 92
        Me.lbl093MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl094MEN100F010
        '
        Me.lbl094MEN100F010.Location = New System.Drawing.Point(822, 520)
        Me.lbl094MEN100F010.Name = "lbl094MEN100F010"
        Me.lbl094MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl094MEN100F010.TabIndex = 93
        Me.lbl094MEN100F010.Text = "１２３４５６"
        '
        'cmb095MEN100F010
        '
        Me.cmb095MEN100F010.ColWidths = New String() {"2", "20"}
        Me.cmb095MEN100F010.DisplayMember = "CNT_CD"
        Me.cmb095MEN100F010.DisplayMemberEx = "CNT_NM"
        Me.cmb095MEN100F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb095MEN100F010.DropDownWidth = 188
        Me.cmb095MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb095MEN100F010.FormattingEnabled = True
        Me.cmb095MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb095MEN100F010.LinkControl = "lbl096MEN100F010"
        Me.cmb095MEN100F010.Location = New System.Drawing.Point(929, 516)
        Me.cmb095MEN100F010.MaxLength = 2
        Me.cmb095MEN100F010.Name = "cmb095MEN100F010"
        Me.cmb095MEN100F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb095MEN100F010.TabIndex = 38
        Me.cmb095MEN100F010.ValueMember = "CNT_CD"
        '
        'lbl096MEN100F010
        '
        Me.lbl096MEN100F010.AutoEllipsis = True
        Me.lbl096MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl096MEN100F010.Location = New System.Drawing.Point(978, 517)
        Me.lbl096MEN100F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl096MEN100F010.Name = "lbl096MEN100F010"
        Me.lbl096MEN100F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl096MEN100F010.TabIndex = 95
        Me.lbl096MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl097MEN100F010
        '
        Me.lbl097MEN100F010.Location = New System.Drawing.Point(822, 544)
        Me.lbl097MEN100F010.Name = "lbl097MEN100F010"
        Me.lbl097MEN100F010.Size = New System.Drawing.Size(105, 15)
        Me.lbl097MEN100F010.TabIndex = 96
        Me.lbl097MEN100F010.Text = "１２３４５６"
        '
        'cmb098MEN100F010
        '
        Me.cmb098MEN100F010.ColWidths = New String() {"2", "20"}
        Me.cmb098MEN100F010.DisplayMember = "CNT_CD"
        Me.cmb098MEN100F010.DisplayMemberEx = "CNT_NM"
        Me.cmb098MEN100F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb098MEN100F010.DropDownWidth = 188
        Me.cmb098MEN100F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb098MEN100F010.FormattingEnabled = True
        Me.cmb098MEN100F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb098MEN100F010.LinkControl = "lbl099MEN100F010"
        Me.cmb098MEN100F010.Location = New System.Drawing.Point(929, 540)
        Me.cmb098MEN100F010.MaxLength = 2
        Me.cmb098MEN100F010.Name = "cmb098MEN100F010"
        Me.cmb098MEN100F010.Size = New System.Drawing.Size(46, 23)
        Me.cmb098MEN100F010.TabIndex = 39
        Me.cmb098MEN100F010.ValueMember = "CNT_CD"
        '
        'lbl099MEN100F010
        '
        Me.lbl099MEN100F010.AutoEllipsis = True
        Me.lbl099MEN100F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl099MEN100F010.Location = New System.Drawing.Point(978, 541)
        Me.lbl099MEN100F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl099MEN100F010.Name = "lbl099MEN100F010"
        Me.lbl099MEN100F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl099MEN100F010.TabIndex = 98
        Me.lbl099MEN100F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl100MEN100F010
        '
        Me.lbl100MEN100F010.Location = New System.Drawing.Point(822, 568)
        Me.lbl100MEN100F010.Name = "lbl100MEN100F010"
        Me.lbl100MEN100F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl100MEN100F010.TabIndex = 99
        Me.lbl100MEN100F010.Text = "備考"
        '
        'txt101MEN100F010
        '
        Me.txt101MEN100F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt101MEN100F010.Location = New System.Drawing.Point(929, 564)
        Me.txt101MEN100F010.MaxLength = 10
        Me.txt101MEN100F010.Name = "txt101MEN100F010"
        Me.txt101MEN100F010.Size = New System.Drawing.Size(168, 22)
        Me.txt101MEN100F010.TabIndex = 40
        '
        'MEN100F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1153, 615)
        Me.Controls.Add(Me.txt101MEN100F010)
        Me.Controls.Add(Me.lbl100MEN100F010)
        Me.Controls.Add(Me.lbl099MEN100F010)
        Me.Controls.Add(Me.cmb098MEN100F010)
        Me.Controls.Add(Me.lbl097MEN100F010)
        Me.Controls.Add(Me.lbl096MEN100F010)
        Me.Controls.Add(Me.cmb095MEN100F010)
        Me.Controls.Add(Me.lbl094MEN100F010)
        Me.Controls.Add(Me.lbl093MEN100F010)
        Me.Controls.Add(Me.cmb092MEN100F010)
        Me.Controls.Add(Me.lbl091MEN100F010)
        Me.Controls.Add(Me.lbl090MEN100F010)
        Me.Controls.Add(Me.cmb089MEN100F010)
        Me.Controls.Add(Me.lbl088MEN100F010)
        Me.Controls.Add(Me.chk087MEN100F010)
        Me.Controls.Add(Me.chk086MEN100F010)
        Me.Controls.Add(Me.chk085MEN100F010)
        Me.Controls.Add(Me.chk084MEN100F010)
        Me.Controls.Add(Me.chk083MEN100F010)
        Me.Controls.Add(Me.btn082MEN100F010)
        Me.Controls.Add(Me.chk081MEN100F010)
        Me.Controls.Add(Me.chk080MEN100F010)
        Me.Controls.Add(Me.chk079MEN100F010)
        Me.Controls.Add(Me.lbl078MEN100F010)
        Me.Controls.Add(Me.cmb077MEN100F010)
        Me.Controls.Add(Me.lbl076MEN100F010)
        Me.Controls.Add(Me.lbl075MEN100F010)
        Me.Controls.Add(Me.cmb074MEN100F010)
        Me.Controls.Add(Me.lbl073MEN100F010)
        Me.Controls.Add(Me.lbl072MEN100F010)
        Me.Controls.Add(Me.num071MEN100F010)
        Me.Controls.Add(Me.lbl070MEN100F010)
        Me.Controls.Add(Me.lbl069MEN100F010)
        Me.Controls.Add(Me.num068MEN100F010)
        Me.Controls.Add(Me.lbl067MEN100F010)
        Me.Controls.Add(Me.msk066MEN100F010)
        Me.Controls.Add(Me.lbl065MEN100F010)
        Me.Controls.Add(Me.txt064MEN100F010)
        Me.Controls.Add(Me.lbl063MEN100F010)
        Me.Controls.Add(Me.lbl062MEN100F010)
        Me.Controls.Add(Me.cmb061MEN100F010)
        Me.Controls.Add(Me.lbl060MEN100F010)
        Me.Controls.Add(Me.cmb059MEN100F010)
        Me.Controls.Add(Me.lbl058MEN100F010)
        Me.Controls.Add(Me.msk057MEN100F010)
        Me.Controls.Add(Me.dte056MEN100F010)
        Me.Controls.Add(Me.lbl055MEN100F010)
        Me.Controls.Add(Me.lbl054MEN100F010)
        Me.Controls.Add(Me.lbl053MEN100F010)
        Me.Controls.Add(Me.cmb052MEN100F010)
        Me.Controls.Add(Me.lbl051MEN100F010)
        Me.Controls.Add(Me.dgv050MEN100F010)
        Me.Controls.Add(Me.lbl049MEN100F010)
        Me.Controls.Add(Me.lbl048MEN100F010)
        Me.Controls.Add(Me.lbl047MEN100F010)
        Me.Controls.Add(Me.lbl046MEN100F010)
        Me.Controls.Add(Me.lbl045MEN100F010)
        Me.Controls.Add(Me.lbl044MEN100F010)
        Me.Controls.Add(Me.btn043MEN100F010)
        Me.Controls.Add(Me.lbl042MEN100F010)
        Me.Controls.Add(Me.num041MEN100F010)
        Me.Controls.Add(Me.btn040MEN100F010)
        Me.Controls.Add(Me.lbl039MEN100F010)
        Me.Controls.Add(Me.lbl038MEN100F010)
        Me.Controls.Add(Me.txt037MEN100F010)
        Me.Controls.Add(Me.lbl036MEN100F010)
        Me.Controls.Add(Me.chk035MEN100F010)
        Me.Controls.Add(Me.chk034MEN100F010)
        Me.Controls.Add(Me.chk033MEN100F010)
        Me.Controls.Add(Me.chk032MEN100F010)
        Me.Controls.Add(Me.chk031MEN100F010)
        Me.Controls.Add(Me.lbl030MEN100F010)
        Me.Controls.Add(Me.cmb029MEN100F010)
        Me.Controls.Add(Me.lbl028MEN100F010)
        Me.Controls.Add(Me.lbl027MEN100F010)
        Me.Controls.Add(Me.num026MEN100F010)
        Me.Controls.Add(Me.lbl025MEN100F010)
        Me.Controls.Add(Me.lbl024MEN100F010)
        Me.Controls.Add(Me.num023MEN100F010)
        Me.Controls.Add(Me.lbl022MEN100F010)
        Me.Controls.Add(Me.num021MEN100F010)
        Me.Controls.Add(Me.lbl020MEN100F010)
        Me.Controls.Add(Me.lbl019MEN100F010)
        Me.Controls.Add(Me.lbl018MEN100F010)
        Me.Controls.Add(Me.lbl017MEN100F010)
        Me.Controls.Add(Me.lbl016MEN100F010)
        Me.Controls.Add(Me.lbl015MEN100F010)
        Me.Controls.Add(Me.dte014MEN100F010)
        Me.Controls.Add(Me.lbl013MEN100F010)
        Me.Controls.Add(Me.lbl012MEN100F010)
        Me.Controls.Add(Me.cmb011MEN100F010)
        Me.Controls.Add(Me.lbl010MEN100F010)
        Me.Controls.Add(Me.lbl009MEN100F010)
        Me.Controls.Add(Me.cmb008MEN100F010)
        Me.Controls.Add(Me.lbl007MEN100F010)
        Me.Controls.Add(Me.lbl006MEN100F010)
        Me.Controls.Add(Me.cmb005MEN100F010)
        Me.Controls.Add(Me.lbl004MEN100F010)
        Me.Controls.Add(Me.lbl003MEN100F010)
        Me.Controls.Add(Me.cmb002MEN100F010)
        Me.Controls.Add(Me.lbl001MEN100F010)
        Me.Name = "MEN100F010"
        Me.Text = "分娩情報"
        Me.Title = "分 娩"
        Me.Controls.SetChildIndex(Me.lbl001MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.cmb002MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl003MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl004MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.cmb005MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl006MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl007MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.cmb008MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl009MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl010MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.cmb011MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl012MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl013MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.dte014MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl015MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl016MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl017MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl018MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl019MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl020MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.num021MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl022MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.num023MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl024MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl025MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.num026MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl027MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl028MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.cmb029MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl030MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.chk031MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.chk032MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.chk033MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.chk034MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.chk035MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl036MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.txt037MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl038MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl039MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.btn040MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.num041MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl042MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.btn043MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl044MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl045MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl046MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl047MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl048MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl049MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.dgv050MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl051MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.cmb052MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl053MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl054MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl055MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.dte056MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.msk057MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl058MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.cmb059MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl060MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.cmb061MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl062MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl063MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.txt064MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl065MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.msk066MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl067MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.num068MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl069MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl070MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.num071MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl072MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl073MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.cmb074MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl075MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl076MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.cmb077MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl078MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.chk079MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.chk080MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.chk081MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.btn082MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.chk083MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.chk084MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.chk085MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.chk086MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.chk087MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl088MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.cmb089MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl090MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl091MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.cmb092MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl093MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl094MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.cmb095MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl096MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl097MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.cmb098MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl099MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.lbl100MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.txt101MEN100F010, 0)
        Me.Controls.SetChildIndex(Me.btn004MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn005MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F020, 0)
        Me.Controls.SetChildIndex(Me.btn012MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn025MEN000F040, 0)
        Me.Controls.SetChildIndex(Me.pnl026MEN000F040, 0)
        Me.pnl001MEN000F040.ResumeLayout(False)
        Me.pnl018MEN000F040.ResumeLayout(False)
        Me.pnl019MEN000F040.ResumeLayout(False)
        Me.pnl020MEN000F040.ResumeLayout(False)
        Me.pnl026MEN000F040.ResumeLayout(False)
        Me.pnl001MEN000F020.ResumeLayout(False)
        Me.pnl008MEN000F020.ResumeLayout(False)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv050MEN100F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
