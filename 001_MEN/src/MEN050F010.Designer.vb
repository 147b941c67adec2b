Partial Class MEN050F010
    Inherits MEN.MEN000F040

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim BT_MultiRow_clsItem1 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim BT_MultiRow_clsItem2 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim BT_MultiRow_clsItem3 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Me.dgv001MEN050F010 = New System.Windows.Forms.DataGridView
        Me.c01001MEN050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02001MEN050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03001MEN050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04001MEN050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05001MEN050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c06001MEN050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c07001MEN050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c08001MEN050F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbl002MEN050F010 = New System.Windows.Forms.Label
        Me.cmb003MEN050F010 = New XCM.BT_MultiComboBox
        Me.lbl004MEN050F010 = New System.Windows.Forms.Label
        Me.lbl005MEN050F010 = New System.Windows.Forms.Label
        Me.cmb006MEN050F010 = New XCM.BT_MultiComboBox
        Me.lbl007MEN050F010 = New System.Windows.Forms.Label
        Me.chk008MEN050F010 = New XCM.BT_CheckBox
        Me.btn009MEN050F010 = New XCM.BT_Button
        Me.cmb010MEN050F010 = New XCM.BT_MultiComboBox
        Me.txt011MEN050F010 = New XCM.BT_TextBox
        Me.btn012MEN050F010 = New System.Windows.Forms.Button
        Me.lbl013MEN050F010 = New System.Windows.Forms.Label
        Me.txt014MEN050F010 = New XCM.BT_TextBox
        Me.lbl015MEN050F010 = New System.Windows.Forms.Label
        Me.lbl016MEN050F010 = New System.Windows.Forms.Label
        Me.dte017MEN050F010 = New XCM.BT_Date
        Me.msk018MEN050F010 = New XCM.BT_Mask
        Me.lbl019MEN050F010 = New System.Windows.Forms.Label
        Me.dte020MEN050F010 = New XCM.BT_Date
        Me.msk021MEN050F010 = New XCM.BT_Mask
        Me.btn022MEN050F010 = New XCM.BT_Button
        Me.msk023MEN050F010 = New XCM.BT_Mask
        Me.lbl024MEN050F010 = New System.Windows.Forms.Label
        Me.lbl025MEN050F010 = New System.Windows.Forms.Label
        Me.lbl026MEN050F010 = New System.Windows.Forms.Label
        Me.lbl027MEN050F010 = New System.Windows.Forms.Label
        Me.lbl028MEN050F010 = New System.Windows.Forms.Label
        Me.lbl029MEN050F010 = New System.Windows.Forms.Label
        Me.lbl030MEN050F010 = New System.Windows.Forms.Label
        Me.lbl031MEN050F010 = New System.Windows.Forms.Label
        Me.lbl032MEN050F010 = New System.Windows.Forms.Label
        Me.cmb033MEN050F010 = New XCM.BT_MultiComboBox
        Me.lbl034MEN050F010 = New System.Windows.Forms.Label
        Me.lbl035MEN050F010 = New System.Windows.Forms.Label
        Me.cmb036MEN050F010 = New XCM.BT_MultiComboBox
        Me.lbl037MEN050F010 = New System.Windows.Forms.Label
        Me.lbl038MEN050F010 = New System.Windows.Forms.Label
        Me.cmb039MEN050F010 = New XCM.BT_MultiComboBox
        Me.lbl040MEN050F010 = New System.Windows.Forms.Label
        Me.lbl041MEN050F010 = New System.Windows.Forms.Label
        Me.msk042MEN050F010 = New XCM.BT_Mask
        Me.lbl043MEN050F010 = New System.Windows.Forms.Label
        Me.num044MEN050F010 = New XCM.BT_Number
        Me.lbl045MEN050F010 = New System.Windows.Forms.Label
        Me.lbl046MEN050F010 = New System.Windows.Forms.Label
        Me.num047MEN050F010 = New XCM.BT_Number
        Me.lbl048MEN050F010 = New System.Windows.Forms.Label
        Me.lbl049MEN050F010 = New System.Windows.Forms.Label
        Me.cmb050MEN050F010 = New XCM.BT_MultiComboBox
        Me.lbl051MEN050F010 = New System.Windows.Forms.Label
        Me.btn052MEN050F010 = New XCM.BT_Button
        Me.num053MEN050F010 = New XCM.BT_Number
        Me.btn054MEN050F010 = New XCM.BT_Button
        Me.num055MEN050F010 = New XCM.BT_Number
        Me.lbl056MEN050F010 = New System.Windows.Forms.Label
        Me.cmb057MEN050F010 = New XCM.BT_MultiComboBox
        Me.lbl058MEN050F010 = New System.Windows.Forms.Label
        Me.lbl059MEN050F010 = New System.Windows.Forms.Label
        Me.cmb060MEN050F010 = New XCM.BT_MultiComboBox
        Me.lbl061MEN050F010 = New System.Windows.Forms.Label
        Me.lbl062MEN050F010 = New System.Windows.Forms.Label
        Me.cmb063MEN050F010 = New XCM.BT_MultiComboBox
        Me.lbl064MEN050F010 = New System.Windows.Forms.Label
        Me.lbl065MEN050F010 = New System.Windows.Forms.Label
        Me.cmb066MEN050F010 = New XCM.BT_MultiComboBox
        Me.lbl067MEN050F010 = New System.Windows.Forms.Label
        Me.lbl068MEN050F010 = New System.Windows.Forms.Label
        Me.cmb069MEN050F010 = New XCM.BT_MultiComboBox
        Me.lbl070MEN050F010 = New System.Windows.Forms.Label
        Me.lbl071MEN050F010 = New System.Windows.Forms.Label
        Me.mlr072MEN050F010 = New XCM.BT_MultiRow
        Me.btn073MEN050F010 = New System.Windows.Forms.Button
        Me.lbl074MEN050F010 = New System.Windows.Forms.Label
        Me.txt075MEN050F010 = New XCM.BT_TextBox
        Me.lbl076MEN050F010 = New System.Windows.Forms.Label
        Me.num077MEN050F010 = New XCM.BT_Number
        Me.lbl078MEN050F010 = New System.Windows.Forms.Label
        Me.lbl079MEN050F010 = New System.Windows.Forms.Label
        Me.lbl080MEN050F010 = New System.Windows.Forms.Label
        Me.lbl081MEN050F010 = New System.Windows.Forms.Label
        Me.lbl082MEN050F010 = New System.Windows.Forms.Label
        Me.lbl083MEN050F010 = New System.Windows.Forms.Label
        Me.lbl084MEN050F010 = New System.Windows.Forms.Label
        Me.lbl085MEN050F010 = New System.Windows.Forms.Label
        Me.lbl086MEN050F010 = New System.Windows.Forms.Label
        Me.lbl087MEN050F010 = New System.Windows.Forms.Label
        Me.lbl088MEN050F010 = New System.Windows.Forms.Label
        Me.lbl089MEN050F010 = New System.Windows.Forms.Label
        Me.lbl090MEN050F010 = New System.Windows.Forms.Label
        Me.lbl091MEN050F010 = New System.Windows.Forms.Label
        Me.lbl092MEN050F010 = New System.Windows.Forms.Label
        Me.lbl093MEN050F010 = New System.Windows.Forms.Label
        Me.lbl094MEN050F010 = New System.Windows.Forms.Label
        Me.lbl095MEN050F010 = New System.Windows.Forms.Label
        Me.lbl096MEN050F010 = New System.Windows.Forms.Label
        Me.pnl001MEN000F040.SuspendLayout()
        Me.pnl018MEN000F040.SuspendLayout()
        Me.pnl019MEN000F040.SuspendLayout()
        Me.pnl020MEN000F040.SuspendLayout()
        Me.pnl026MEN000F040.SuspendLayout()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv001MEN050F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn011MEN000F040
        '
        Me.btn011MEN000F040.ForeColor = System.Drawing.Color.Red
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
        Me.btn025MEN000F040.Location = New System.Drawing.Point(1118, 344)
        '
        'pnl026MEN000F040
        '
        Me.pnl026MEN000F040.Location = New System.Drawing.Point(3, 294)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Text = "手 術"
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(1129, 113)
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(1129, 269)
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Location = New System.Drawing.Point(1982, 174)
        '
        'dgv001MEN050F010
        '
        Me.dgv001MEN050F010.AllowUserToAddRows = False
        Me.dgv001MEN050F010.AllowUserToDeleteRows = False
        Me.dgv001MEN050F010.AllowUserToResizeColumns = False
        Me.dgv001MEN050F010.AllowUserToResizeRows = False
        Me.dgv001MEN050F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001MEN050F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001MEN050F010, Me.c02001MEN050F010, Me.c03001MEN050F010, Me.c04001MEN050F010, Me.c05001MEN050F010, Me.c06001MEN050F010, Me.c07001MEN050F010, Me.c08001MEN050F010})
        Me.dgv001MEN050F010.EnableHeadersVisualStyles = False
        Me.dgv001MEN050F010.Location = New System.Drawing.Point(2, 113)
        Me.dgv001MEN050F010.MultiSelect = False
        Me.dgv001MEN050F010.Name = "dgv001MEN050F010"
        Me.dgv001MEN050F010.ReadOnly = True
        Me.dgv001MEN050F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv001MEN050F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv001MEN050F010.RowTemplate.Height = 21
        Me.dgv001MEN050F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001MEN050F010.Size = New System.Drawing.Size(1126, 179)
        Me.dgv001MEN050F010.StandardTab = True
        Me.dgv001MEN050F010.TabIndex = 0
        Me.dgv001MEN050F010.TabStop = False
        '
        'c01001MEN050F010
        '
        Me.c01001MEN050F010.DataPropertyName = "OPE_SERIAL_NO"
        Me.c01001MEN050F010.HeaderText = "連番"
        Me.c01001MEN050F010.Name = CONTROL_C01001MEN050F010
        Me.c01001MEN050F010.ReadOnly = True
        Me.c01001MEN050F010.Visible = False
        '
        'c02001MEN050F010
        '
        Me.c02001MEN050F010.DataPropertyName = "OPE_DIV_RNM"
        Me.c02001MEN050F010.FillWeight = 75.0!
        Me.c02001MEN050F010.HeaderText = "区分"
        Me.c02001MEN050F010.Name = CONTROL_C02001MEN050F010
        Me.c02001MEN050F010.ReadOnly = True
        Me.c02001MEN050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02001MEN050F010.Width = 75
        '
        'c03001MEN050F010
        '
        Me.c03001MEN050F010.DataPropertyName = "ICD9CM_CD"
        Me.c03001MEN050F010.FillWeight = 80.0!
        Me.c03001MEN050F010.HeaderText = "ICD9CM"
        Me.c03001MEN050F010.Name = "c03001MEN050F010"
        Me.c03001MEN050F010.ReadOnly = True
        Me.c03001MEN050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03001MEN050F010.Width = 80
        '
        'c04001MEN050F010
        '
        Me.c04001MEN050F010.DataPropertyName = "OPE_NM"
        Me.c04001MEN050F010.FillWeight = 599.0!
        Me.c04001MEN050F010.HeaderText = "手術名"
        Me.c04001MEN050F010.Name = "c04001MEN050F010"
        Me.c04001MEN050F010.ReadOnly = True
        Me.c04001MEN050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04001MEN050F010.Width = 599
        '
        'c05001MEN050F010
        '
        Me.c05001MEN050F010.DataPropertyName = "OPE_DT"
        Me.c05001MEN050F010.FillWeight = 90.0!
        Me.c05001MEN050F010.HeaderText = "実施日"
        Me.c05001MEN050F010.Name = "c05001MEN050F010"
        Me.c05001MEN050F010.ReadOnly = True
        Me.c05001MEN050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05001MEN050F010.Width = 90
        '
        'c06001MEN050F010
        '
        Me.c06001MEN050F010.DataPropertyName = "PRE_OPE_DAYS"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c06001MEN050F010.DefaultCellStyle = DataGridViewCellStyle2
        Me.c06001MEN050F010.FillWeight = 75.0!
        Me.c06001MEN050F010.HeaderText = "前日数"
        Me.c06001MEN050F010.Name = "c06001MEN050F010"
        Me.c06001MEN050F010.ReadOnly = True
        Me.c06001MEN050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06001MEN050F010.Width = 75
        '
        'c07001MEN050F010
        '
        Me.c07001MEN050F010.DataPropertyName = "AFTER_OPE_DAYS"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c07001MEN050F010.DefaultCellStyle = DataGridViewCellStyle3
        Me.c07001MEN050F010.FillWeight = 75.0!
        Me.c07001MEN050F010.HeaderText = "後日数"
        Me.c07001MEN050F010.Name = "c07001MEN050F010"
        Me.c07001MEN050F010.ReadOnly = True
        Me.c07001MEN050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07001MEN050F010.Width = 75
        '
        'c08001MEN050F010
        '
        Me.c08001MEN050F010.DataPropertyName = "SCORE_CD"
        Me.c08001MEN050F010.FillWeight = 112.0!
        Me.c08001MEN050F010.HeaderText = "点数表"
        Me.c08001MEN050F010.Name = "c08001MEN050F010"
        Me.c08001MEN050F010.ReadOnly = True
        Me.c08001MEN050F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08001MEN050F010.Width = 112
        '
        'lbl002MEN050F010
        '
        Me.lbl002MEN050F010.Location = New System.Drawing.Point(14, 349)
        Me.lbl002MEN050F010.Name = "lbl002MEN050F010"
        Me.lbl002MEN050F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl002MEN050F010.TabIndex = 1
        Me.lbl002MEN050F010.Text = "  手術区分"
        '
        'cmb003MEN050F010
        '
        Me.cmb003MEN050F010.ColWidths = New String() {"2", "20"}
        Me.cmb003MEN050F010.DisplayMember = "OPE_DIV_CD"
        Me.cmb003MEN050F010.DisplayMemberEx = "OPE_DIV_NM"
        Me.cmb003MEN050F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb003MEN050F010.DropDownWidth = 188
        Me.cmb003MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb003MEN050F010.LinkControl = "lbl004MEN050F010"
        Me.cmb003MEN050F010.Location = New System.Drawing.Point(125, 345)
        Me.cmb003MEN050F010.MaxLength = 2
        Me.cmb003MEN050F010.Name = "cmb003MEN050F010"
        Me.cmb003MEN050F010.Size = New System.Drawing.Size(42, 23)
        Me.cmb003MEN050F010.TabIndex = 2
        Me.cmb003MEN050F010.ValueMember = "OPE_DIV_CD"
        '
        'lbl004MEN050F010
        '
        Me.lbl004MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004MEN050F010.Location = New System.Drawing.Point(169, 346)
        Me.lbl004MEN050F010.Name = "lbl004MEN050F010"
        Me.lbl004MEN050F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl004MEN050F010.TabIndex = 3
        Me.lbl004MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl005MEN050F010
        '
        Me.lbl005MEN050F010.Location = New System.Drawing.Point(349, 349)
        Me.lbl005MEN050F010.Name = "lbl005MEN050F010"
        Me.lbl005MEN050F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl005MEN050F010.TabIndex = 4
        Me.lbl005MEN050F010.Text = "予定緊急"
        '
        'cmb006MEN050F010
        '
        Me.cmb006MEN050F010.ColWidths = New String() {"2", "10"}
        Me.cmb006MEN050F010.DisplayMember = "PLAN_EMERGENCY_CD"
        Me.cmb006MEN050F010.DisplayMemberEx = "PLAN_EMERGENCY_NM"
        Me.cmb006MEN050F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb006MEN050F010.DropDownWidth = 111
        Me.cmb006MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb006MEN050F010.LinkControl = "lbl007MEN050F010"
        Me.cmb006MEN050F010.Location = New System.Drawing.Point(422, 345)
        Me.cmb006MEN050F010.MaxLength = 2
        Me.cmb006MEN050F010.Name = "cmb006MEN050F010"
        Me.cmb006MEN050F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb006MEN050F010.TabIndex = 5
        Me.cmb006MEN050F010.ValueMember = "PLAN_EMERGENCY_CD"
        '
        'lbl007MEN050F010
        '
        Me.lbl007MEN050F010.AutoEllipsis = True
        Me.lbl007MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl007MEN050F010.Location = New System.Drawing.Point(469, 346)
        Me.lbl007MEN050F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl007MEN050F010.Name = "lbl007MEN050F010"
        Me.lbl007MEN050F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl007MEN050F010.TabIndex = 6
        Me.lbl007MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk008MEN050F010
        '
        Me.chk008MEN050F010.Comment = ""
        Me.chk008MEN050F010.LinkControls = New String(-1) {}
        Me.chk008MEN050F010.Location = New System.Drawing.Point(574, 348)
        Me.chk008MEN050F010.Name = "chk008MEN050F010"
        Me.chk008MEN050F010.Size = New System.Drawing.Size(74, 19)
        Me.chk008MEN050F010.TabIndex = 7
        Me.chk008MEN050F010.Text = "時間外"
        Me.chk008MEN050F010.UseVisualStyleBackColor = True
        '
        'btn009MEN050F010
        '
        Me.btn009MEN050F010.ButtonText = "ＩＣＤ９ＣＭ"
        Me.btn009MEN050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn009MEN050F010.Location = New System.Drawing.Point(8, 369)
        Me.btn009MEN050F010.Name = "btn009MEN050F010"
        Me.btn009MEN050F010.Size = New System.Drawing.Size(115, 23)
        Me.btn009MEN050F010.TabIndex = 8
        Me.btn009MEN050F010.TabStop = False
        '
        'cmb010MEN050F010
        '
        Me.cmb010MEN050F010.ColWidths = New String() {"5", "80"}
        Me.cmb010MEN050F010.DisplayMember = "ICD9CM1_CD"
        Me.cmb010MEN050F010.DisplayMemberEx = "OPE_KANJI"
        Me.cmb010MEN050F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb010MEN050F010.DropDownWidth = 675
        Me.cmb010MEN050F010.FindChk = False
        Me.cmb010MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb010MEN050F010.KeyDownDropDown = True
        Me.cmb010MEN050F010.LinkControl = ""
        Me.cmb010MEN050F010.Location = New System.Drawing.Point(125, 369)
        Me.cmb010MEN050F010.MaxLength = 5
        Me.cmb010MEN050F010.Name = CONTROL_CMB010MEN050F010
        Me.cmb010MEN050F010.Size = New System.Drawing.Size(63, 23)
        Me.cmb010MEN050F010.TabIndex = 9
        Me.cmb010MEN050F010.ValueMember = "MNG_NO"
        '
        'txt011MEN050F010
        '
        Me.txt011MEN050F010.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txt011MEN050F010.Location = New System.Drawing.Point(239, 372)
        Me.txt011MEN050F010.MaxLength = 80
        Me.txt011MEN050F010.Multiline = True
        Me.txt011MEN050F010.Name = "txt011MEN050F010"
        Me.txt011MEN050F010.Size = New System.Drawing.Size(858, 37)
        Me.txt011MEN050F010.TabIndex = 10
        '
        'btn012MEN050F010
        '
        Me.btn012MEN050F010.Location = New System.Drawing.Point(1098, 370)
        Me.btn012MEN050F010.Name = CONTROL_BTN012MEN050F010
        Me.btn012MEN050F010.Size = New System.Drawing.Size(55, 40)
        Me.btn012MEN050F010.TabIndex = 11
        Me.btn012MEN050F010.TabStop = False
        Me.btn012MEN050F010.Text = "名称検索"
        Me.btn012MEN050F010.UseVisualStyleBackColor = True
        '
        'lbl013MEN050F010
        '
        Me.lbl013MEN050F010.Location = New System.Drawing.Point(16, 396)
        Me.lbl013MEN050F010.Name = "lbl013MEN050F010"
        Me.lbl013MEN050F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl013MEN050F010.TabIndex = 12
        Me.lbl013MEN050F010.Text = "点数表コード"
        '
        'txt014MEN050F010
        '
        Me.txt014MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt014MEN050F010.Location = New System.Drawing.Point(125, 393)
        Me.txt014MEN050F010.MaxLength = 13
        Me.txt014MEN050F010.Name = "txt014MEN050F010"
        Me.txt014MEN050F010.Size = New System.Drawing.Size(112, 22)
        Me.txt014MEN050F010.TabIndex = 13
        Me.txt014MEN050F010.TextType = XCM.BT_TextBox.Enum_TextType.Number
        '
        'lbl015MEN050F010
        '
        Me.lbl015MEN050F010.Location = New System.Drawing.Point(14, 419)
        Me.lbl015MEN050F010.Name = "lbl015MEN050F010"
        Me.lbl015MEN050F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl015MEN050F010.TabIndex = 14
        Me.lbl015MEN050F010.Text = "  実施日"
        '
        'lbl016MEN050F010
        '
        Me.lbl016MEN050F010.Location = New System.Drawing.Point(78, 419)
        Me.lbl016MEN050F010.Name = "lbl016MEN050F010"
        Me.lbl016MEN050F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl016MEN050F010.TabIndex = 15
        Me.lbl016MEN050F010.Text = "時"
        '
        'dte017MEN050F010
        '
        Me.dte017MEN050F010.DateValue = New Date(CType(0, Long))
        Me.dte017MEN050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte017MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte017MEN050F010.Location = New System.Drawing.Point(125, 415)
        Me.dte017MEN050F010.Name = "dte017MEN050F010"
        Me.dte017MEN050F010.Size = New System.Drawing.Size(111, 24)
        Me.dte017MEN050F010.TabIndex = 16
        '
        'msk018MEN050F010
        '
        Me.msk018MEN050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk018MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk018MEN050F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk018MEN050F010.Location = New System.Drawing.Point(238, 416)
        Me.msk018MEN050F010.Mask = "99:99"
        Me.msk018MEN050F010.MaskMode = XCM.BT_Mask.Enm_MaskMode.HHmm
        Me.msk018MEN050F010.Name = "msk018MEN050F010"
        Me.msk018MEN050F010.ResetOnSpace = False
        Me.msk018MEN050F010.Size = New System.Drawing.Size(48, 22)
        Me.msk018MEN050F010.TabIndex = 17
        Me.msk018MEN050F010.ValidatingType = GetType(Date)
        '
        'lbl019MEN050F010
        '
        Me.lbl019MEN050F010.Location = New System.Drawing.Point(288, 419)
        Me.lbl019MEN050F010.Name = "lbl019MEN050F010"
        Me.lbl019MEN050F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl019MEN050F010.TabIndex = 18
        Me.lbl019MEN050F010.Text = "～"
        '
        'dte020MEN050F010
        '
        Me.dte020MEN050F010.DateValue = New Date(CType(0, Long))
        Me.dte020MEN050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte020MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte020MEN050F010.Location = New System.Drawing.Point(312, 415)
        Me.dte020MEN050F010.Name = "dte020MEN050F010"
        Me.dte020MEN050F010.Size = New System.Drawing.Size(111, 24)
        Me.dte020MEN050F010.TabIndex = 19
        '
        'msk021MEN050F010
        '
        Me.msk021MEN050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk021MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk021MEN050F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk021MEN050F010.Location = New System.Drawing.Point(425, 416)
        Me.msk021MEN050F010.Mask = "99:99"
        Me.msk021MEN050F010.MaskMode = XCM.BT_Mask.Enm_MaskMode.HHmm
        Me.msk021MEN050F010.Name = "msk021MEN050F010"
        Me.msk021MEN050F010.ResetOnSpace = False
        Me.msk021MEN050F010.Size = New System.Drawing.Size(48, 22)
        Me.msk021MEN050F010.TabIndex = 20
        Me.msk021MEN050F010.ValidatingType = GetType(Date)
        '
        'btn022MEN050F010
        '
        Me.btn022MEN050F010.ButtonText = "所要時間"
        Me.btn022MEN050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn022MEN050F010.Location = New System.Drawing.Point(476, 416)
        Me.btn022MEN050F010.Name = "btn022MEN050F010"
        Me.btn022MEN050F010.Size = New System.Drawing.Size(85, 23)
        Me.btn022MEN050F010.TabIndex = 21
        Me.btn022MEN050F010.TabStop = False
        '
        'msk023MEN050F010
        '
        Me.msk023MEN050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk023MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk023MEN050F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk023MEN050F010.Location = New System.Drawing.Point(563, 416)
        Me.msk023MEN050F010.Mask = "99:99"
        Me.msk023MEN050F010.MaskMode = XCM.BT_Mask.Enm_MaskMode.mmHH
        Me.msk023MEN050F010.Name = "msk023MEN050F010"
        Me.msk023MEN050F010.ResetOnSpace = False
        Me.msk023MEN050F010.Size = New System.Drawing.Size(48, 22)
        Me.msk023MEN050F010.TabIndex = 22
        '
        'lbl024MEN050F010
        '
        Me.lbl024MEN050F010.Location = New System.Drawing.Point(849, 419)
        Me.lbl024MEN050F010.Name = "lbl024MEN050F010"
        Me.lbl024MEN050F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl024MEN050F010.TabIndex = 23
        Me.lbl024MEN050F010.Text = "手術時年齢"
        '
        'lbl025MEN050F010
        '
        Me.lbl025MEN050F010.AutoEllipsis = True
        Me.lbl025MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl025MEN050F010.Location = New System.Drawing.Point(938, 416)
        Me.lbl025MEN050F010.Name = "lbl025MEN050F010"
        Me.lbl025MEN050F010.Size = New System.Drawing.Size(32, 20)
        Me.lbl025MEN050F010.TabIndex = 24
        Me.lbl025MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl026MEN050F010
        '
        Me.lbl026MEN050F010.Location = New System.Drawing.Point(972, 419)
        Me.lbl026MEN050F010.Name = "lbl026MEN050F010"
        Me.lbl026MEN050F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl026MEN050F010.TabIndex = 25
        Me.lbl026MEN050F010.Text = "歳"
        '
        'lbl027MEN050F010
        '
        Me.lbl027MEN050F010.AutoEllipsis = True
        Me.lbl027MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl027MEN050F010.Location = New System.Drawing.Point(996, 416)
        Me.lbl027MEN050F010.Name = "lbl027MEN050F010"
        Me.lbl027MEN050F010.Size = New System.Drawing.Size(32, 20)
        Me.lbl027MEN050F010.TabIndex = 26
        Me.lbl027MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl028MEN050F010
        '
        Me.lbl028MEN050F010.Location = New System.Drawing.Point(1030, 419)
        Me.lbl028MEN050F010.Name = "lbl028MEN050F010"
        Me.lbl028MEN050F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl028MEN050F010.TabIndex = 27
        Me.lbl028MEN050F010.Text = "ヶ月"
        '
        'lbl029MEN050F010
        '
        Me.lbl029MEN050F010.Location = New System.Drawing.Point(1063, 419)
        Me.lbl029MEN050F010.Name = "lbl029MEN050F010"
        Me.lbl029MEN050F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl029MEN050F010.TabIndex = 28
        Me.lbl029MEN050F010.Text = "("
        '
        'lbl030MEN050F010
        '
        Me.lbl030MEN050F010.AutoEllipsis = True
        Me.lbl030MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl030MEN050F010.Location = New System.Drawing.Point(1075, 416)
        Me.lbl030MEN050F010.Name = "lbl030MEN050F010"
        Me.lbl030MEN050F010.Size = New System.Drawing.Size(32, 20)
        Me.lbl030MEN050F010.TabIndex = 29
        Me.lbl030MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl031MEN050F010
        '
        Me.lbl031MEN050F010.Location = New System.Drawing.Point(1105, 419)
        Me.lbl031MEN050F010.Name = "lbl031MEN050F010"
        Me.lbl031MEN050F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl031MEN050F010.TabIndex = 30
        Me.lbl031MEN050F010.Text = ")"
        '
        'lbl032MEN050F010
        '
        Me.lbl032MEN050F010.Location = New System.Drawing.Point(357, 443)
        Me.lbl032MEN050F010.Name = "lbl032MEN050F010"
        Me.lbl032MEN050F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl032MEN050F010.TabIndex = 39
        Me.lbl032MEN050F010.Text = "ASA-PS"
        '
        'cmb033MEN050F010
        '
        Me.cmb033MEN050F010.ColWidths = New String() {"2", "20"}
        Me.cmb033MEN050F010.DisplayMember = "ASA_PS_GRP_CD"
        Me.cmb033MEN050F010.DisplayMemberEx = "ASA_PS_GRP_NM"
        Me.cmb033MEN050F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb033MEN050F010.DropDownWidth = 188
        Me.cmb033MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb033MEN050F010.LinkControl = "lbl034MEN050F010"
        Me.cmb033MEN050F010.Location = New System.Drawing.Point(413, 439)
        Me.cmb033MEN050F010.MaxLength = 2
        Me.cmb033MEN050F010.Name = "cmb033MEN050F010"
        Me.cmb033MEN050F010.Size = New System.Drawing.Size(42, 23)
        Me.cmb033MEN050F010.TabIndex = 40
        Me.cmb033MEN050F010.ValueMember = "ASA_PS_GRP_CD"
        '
        'lbl034MEN050F010
        '
        Me.lbl034MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl034MEN050F010.Location = New System.Drawing.Point(457, 440)
        Me.lbl034MEN050F010.Name = "lbl034MEN050F010"
        Me.lbl034MEN050F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl034MEN050F010.TabIndex = 41
        Me.lbl034MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl035MEN050F010
        '
        Me.lbl035MEN050F010.Location = New System.Drawing.Point(14, 443)
        Me.lbl035MEN050F010.Name = "lbl035MEN050F010"
        Me.lbl035MEN050F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl035MEN050F010.TabIndex = 31
        Me.lbl035MEN050F010.Text = "   麻酔１"
        '
        'cmb036MEN050F010
        '
        Me.cmb036MEN050F010.ColWidths = New String() {"2", "20"}
        Me.cmb036MEN050F010.DisplayMember = "ANESTHESIA_CD"
        Me.cmb036MEN050F010.DisplayMemberEx = "ANESTHESIA_NM"
        Me.cmb036MEN050F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb036MEN050F010.DropDownWidth = 188
        Me.cmb036MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb036MEN050F010.LinkControl = "lbl037MEN050F010"
        Me.cmb036MEN050F010.Location = New System.Drawing.Point(125, 439)
        Me.cmb036MEN050F010.MaxLength = 2
        Me.cmb036MEN050F010.Name = "cmb036MEN050F010"
        Me.cmb036MEN050F010.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmb036MEN050F010.Size = New System.Drawing.Size(42, 23)
        Me.cmb036MEN050F010.TabIndex = 32
        Me.cmb036MEN050F010.ValueMember = "ANESTHESIA_CD"
        '
        'lbl037MEN050F010
        '
        Me.lbl037MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl037MEN050F010.Location = New System.Drawing.Point(169, 440)
        Me.lbl037MEN050F010.Name = "lbl037MEN050F010"
        Me.lbl037MEN050F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl037MEN050F010.TabIndex = 33
        Me.lbl037MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl038MEN050F010
        '
        Me.lbl038MEN050F010.Location = New System.Drawing.Point(14, 467)
        Me.lbl038MEN050F010.Name = "lbl038MEN050F010"
        Me.lbl038MEN050F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl038MEN050F010.TabIndex = 34
        Me.lbl038MEN050F010.Text = "   麻酔２"
        '
        'cmb039MEN050F010
        '
        Me.cmb039MEN050F010.ColWidths = New String() {"2", "20"}
        Me.cmb039MEN050F010.DisplayMember = "ANESTHESIA_CD"
        Me.cmb039MEN050F010.DisplayMemberEx = "ANESTHESIA_NM"
        Me.cmb039MEN050F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb039MEN050F010.DropDownWidth = 188
        Me.cmb039MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb039MEN050F010.LinkControl = "lbl040MEN050F010"
        Me.cmb039MEN050F010.Location = New System.Drawing.Point(125, 463)
        Me.cmb039MEN050F010.MaxLength = 2
        Me.cmb039MEN050F010.Name = "cmb039MEN050F010"
        Me.cmb039MEN050F010.Size = New System.Drawing.Size(42, 23)
        Me.cmb039MEN050F010.TabIndex = 35
        Me.cmb039MEN050F010.ValueMember = "ANESTHESIA_CD"
        '
        'lbl040MEN050F010
        '
        Me.lbl040MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl040MEN050F010.Location = New System.Drawing.Point(169, 464)
        Me.lbl040MEN050F010.Name = "lbl040MEN050F010"
        Me.lbl040MEN050F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl040MEN050F010.TabIndex = 36
        Me.lbl040MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl041MEN050F010
        '
        Me.lbl041MEN050F010.Location = New System.Drawing.Point(14, 491)
        Me.lbl041MEN050F010.Name = "lbl041MEN050F010"
        Me.lbl041MEN050F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl041MEN050F010.TabIndex = 37
        Me.lbl041MEN050F010.Text = "  麻酔時間"
        '
        'msk042MEN050F010
        '
        Me.msk042MEN050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk042MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk042MEN050F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk042MEN050F010.Location = New System.Drawing.Point(125, 487)
        Me.msk042MEN050F010.Mask = "99:99"
        Me.msk042MEN050F010.MaskMode = XCM.BT_Mask.Enm_MaskMode.mmHH
        Me.msk042MEN050F010.Name = "msk042MEN050F010"
        Me.msk042MEN050F010.ResetOnSpace = False
        Me.msk042MEN050F010.Size = New System.Drawing.Size(48, 22)
        Me.msk042MEN050F010.TabIndex = 38
        Me.msk042MEN050F010.ValidatingType = GetType(Date)
        '
        'lbl043MEN050F010
        '
        Me.lbl043MEN050F010.Location = New System.Drawing.Point(357, 465)
        Me.lbl043MEN050F010.Name = "lbl043MEN050F010"
        Me.lbl043MEN050F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl043MEN050F010.TabIndex = 42
        Me.lbl043MEN050F010.Text = "出血量"
        '
        'num044MEN050F010
        '
        Me.num044MEN050F010.CommaFormat = True
        Me.num044MEN050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num044MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num044MEN050F010.Location = New System.Drawing.Point(413, 463)
        Me.num044MEN050F010.Maximum = "9999"
        Me.num044MEN050F010.MaxLength = 4
        Me.num044MEN050F010.Minimum = "0"
        Me.num044MEN050F010.Name = "num044MEN050F010"
        Me.num044MEN050F010.Size = New System.Drawing.Size(66, 22)
        Me.num044MEN050F010.TabIndex = 43
        Me.num044MEN050F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl045MEN050F010
        '
        Me.lbl045MEN050F010.Location = New System.Drawing.Point(480, 465)
        Me.lbl045MEN050F010.Name = "lbl045MEN050F010"
        Me.lbl045MEN050F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl045MEN050F010.TabIndex = 44
        Me.lbl045MEN050F010.Text = "ml"
        '
        'lbl046MEN050F010
        '
        Me.lbl046MEN050F010.Location = New System.Drawing.Point(357, 490)
        Me.lbl046MEN050F010.Name = "lbl046MEN050F010"
        Me.lbl046MEN050F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl046MEN050F010.TabIndex = 45
        Me.lbl046MEN050F010.Text = "輸血量"
        '
        'num047MEN050F010
        '
        Me.num047MEN050F010.CommaFormat = True
        Me.num047MEN050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num047MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num047MEN050F010.Location = New System.Drawing.Point(413, 487)
        Me.num047MEN050F010.Maximum = "9999"
        Me.num047MEN050F010.MaxLength = 4
        Me.num047MEN050F010.Minimum = "0"
        Me.num047MEN050F010.Name = "num047MEN050F010"
        Me.num047MEN050F010.Size = New System.Drawing.Size(66, 22)
        Me.num047MEN050F010.TabIndex = 46
        Me.num047MEN050F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl048MEN050F010
        '
        Me.lbl048MEN050F010.Location = New System.Drawing.Point(480, 490)
        Me.lbl048MEN050F010.Name = "lbl048MEN050F010"
        Me.lbl048MEN050F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl048MEN050F010.TabIndex = 47
        Me.lbl048MEN050F010.Text = "ml"
        '
        'lbl049MEN050F010
        '
        Me.lbl049MEN050F010.Location = New System.Drawing.Point(639, 443)
        Me.lbl049MEN050F010.Name = "lbl049MEN050F010"
        Me.lbl049MEN050F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl049MEN050F010.TabIndex = 48
        Me.lbl049MEN050F010.Text = "術後合併症"
        '
        'cmb050MEN050F010
        '
        Me.cmb050MEN050F010.ColWidths = New String() {"2", "10"}
        Me.cmb050MEN050F010.DisplayMember = "CHK_CD"
        Me.cmb050MEN050F010.DisplayMemberEx = "CHK_NM"
        Me.cmb050MEN050F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb050MEN050F010.DropDownWidth = 111
        Me.cmb050MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb050MEN050F010.LinkControl = "lbl051MEN050F010"
        Me.cmb050MEN050F010.Location = New System.Drawing.Point(727, 439)
        Me.cmb050MEN050F010.MaxLength = 2
        Me.cmb050MEN050F010.Name = "cmb050MEN050F010"
        Me.cmb050MEN050F010.Size = New System.Drawing.Size(48, 23)
        Me.cmb050MEN050F010.TabIndex = 49
        Me.cmb050MEN050F010.ValueMember = "CHK_CD"
        '
        'lbl051MEN050F010
        '
        Me.lbl051MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl051MEN050F010.Location = New System.Drawing.Point(777, 440)
        Me.lbl051MEN050F010.Name = "lbl051MEN050F010"
        Me.lbl051MEN050F010.Size = New System.Drawing.Size(40, 21)
        Me.lbl051MEN050F010.TabIndex = 50
        Me.lbl051MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn052MEN050F010
        '
        Me.btn052MEN050F010.ButtonText = "術前日数"
        Me.btn052MEN050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn052MEN050F010.Location = New System.Drawing.Point(640, 463)
        Me.btn052MEN050F010.Name = "btn052MEN050F010"
        Me.btn052MEN050F010.Size = New System.Drawing.Size(85, 23)
        Me.btn052MEN050F010.TabIndex = 51
        Me.btn052MEN050F010.TabStop = False
        '
        'num053MEN050F010
        '
        Me.num053MEN050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num053MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num053MEN050F010.Location = New System.Drawing.Point(727, 463)
        Me.num053MEN050F010.Maximum = "999"
        Me.num053MEN050F010.MaxLength = 3
        Me.num053MEN050F010.Minimum = "-999"
        Me.num053MEN050F010.MinusFormat = True
        Me.num053MEN050F010.Name = "num053MEN050F010"
        Me.num053MEN050F010.Size = New System.Drawing.Size(48, 22)
        Me.num053MEN050F010.TabIndex = 52
        Me.num053MEN050F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn054MEN050F010
        '
        Me.btn054MEN050F010.ButtonText = "術後日数"
        Me.btn054MEN050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn054MEN050F010.Location = New System.Drawing.Point(640, 487)
        Me.btn054MEN050F010.Name = "btn054MEN050F010"
        Me.btn054MEN050F010.Size = New System.Drawing.Size(85, 23)
        Me.btn054MEN050F010.TabIndex = 53
        Me.btn054MEN050F010.TabStop = False
        '
        'num055MEN050F010
        '
        Me.num055MEN050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num055MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num055MEN050F010.Location = New System.Drawing.Point(727, 487)
        Me.num055MEN050F010.Maximum = "999"
        Me.num055MEN050F010.MaxLength = 3
        Me.num055MEN050F010.Minimum = "-999"
        Me.num055MEN050F010.MinusFormat = True
        Me.num055MEN050F010.Name = "num055MEN050F010"
        Me.num055MEN050F010.Size = New System.Drawing.Size(48, 22)
        Me.num055MEN050F010.TabIndex = 54
        Me.num055MEN050F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl056MEN050F010
        '
        Me.lbl056MEN050F010.Location = New System.Drawing.Point(14, 515)
        Me.lbl056MEN050F010.Name = "lbl056MEN050F010"
        Me.lbl056MEN050F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl056MEN050F010.TabIndex = 55
        Me.lbl056MEN050F010.Text = "  対応病名"
        '
        'cmb057MEN050F010
        '
        Me.cmb057MEN050F010.ColWidths = New String() {"0", "6", "100"}
        Me.cmb057MEN050F010.DisplayMember = "ICD10_CD"
        Me.cmb057MEN050F010.DisplayMemberEx = "DISEASE"
        Me.cmb057MEN050F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb057MEN050F010.DropDownWidth = 838
        Me.cmb057MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb057MEN050F010.LinkControl = "lbl058MEN050F010"
        Me.cmb057MEN050F010.Location = New System.Drawing.Point(125, 511)
        Me.cmb057MEN050F010.MaxLength = 6
        Me.cmb057MEN050F010.Name = "cmb057MEN050F010"
        Me.cmb057MEN050F010.Size = New System.Drawing.Size(72, 23)
        Me.cmb057MEN050F010.TabIndex = 56
        Me.cmb057MEN050F010.ValueMember = "ICD10_CD"
        '
        'lbl058MEN050F010
        '
        Me.lbl058MEN050F010.AutoEllipsis = True
        Me.lbl058MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl058MEN050F010.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl058MEN050F010.Location = New System.Drawing.Point(198, 512)
        Me.lbl058MEN050F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl058MEN050F010.Name = "lbl058MEN050F010"
        Me.lbl058MEN050F010.Size = New System.Drawing.Size(619, 20)
        Me.lbl058MEN050F010.TabIndex = 57
        Me.lbl058MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl059MEN050F010
        '
        Me.lbl059MEN050F010.Location = New System.Drawing.Point(849, 443)
        Me.lbl059MEN050F010.Name = "lbl059MEN050F010"
        Me.lbl059MEN050F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl059MEN050F010.TabIndex = 58
        Me.lbl059MEN050F010.Text = "  回  数"
        '
        'cmb060MEN050F010
        '
        Me.cmb060MEN050F010.ColWidths = New String() {"2", "20"}
        Me.cmb060MEN050F010.DisplayMember = "OPE_COUNT_CD"
        Me.cmb060MEN050F010.DisplayMemberEx = "OPE_COUNT"
        Me.cmb060MEN050F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb060MEN050F010.DropDownWidth = 188
        Me.cmb060MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb060MEN050F010.LinkControl = "lbl061MEN050F010"
        Me.cmb060MEN050F010.Location = New System.Drawing.Point(937, 439)
        Me.cmb060MEN050F010.MaxLength = 2
        Me.cmb060MEN050F010.Name = "cmb060MEN050F010"
        Me.cmb060MEN050F010.Size = New System.Drawing.Size(42, 23)
        Me.cmb060MEN050F010.TabIndex = 59
        Me.cmb060MEN050F010.ValueMember = "OPE_COUNT_CD"
        '
        'lbl061MEN050F010
        '
        Me.lbl061MEN050F010.AutoEllipsis = True
        Me.lbl061MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl061MEN050F010.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl061MEN050F010.Location = New System.Drawing.Point(981, 440)
        Me.lbl061MEN050F010.Name = "lbl061MEN050F010"
        Me.lbl061MEN050F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl061MEN050F010.TabIndex = 60
        Me.lbl061MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl062MEN050F010
        '
        Me.lbl062MEN050F010.Location = New System.Drawing.Point(849, 465)
        Me.lbl062MEN050F010.Name = "lbl062MEN050F010"
        Me.lbl062MEN050F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl062MEN050F010.TabIndex = 61
        Me.lbl062MEN050F010.Text = "  側  数"
        '
        'cmb063MEN050F010
        '
        Me.cmb063MEN050F010.ColWidths = New String() {"2", "20"}
        Me.cmb063MEN050F010.DisplayMember = "OPE_PART_CD"
        Me.cmb063MEN050F010.DisplayMemberEx = "OPE_PART"
        Me.cmb063MEN050F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb063MEN050F010.DropDownWidth = 188
        Me.cmb063MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb063MEN050F010.LinkControl = "lbl064MEN050F010"
        Me.cmb063MEN050F010.Location = New System.Drawing.Point(937, 463)
        Me.cmb063MEN050F010.MaxLength = 2
        Me.cmb063MEN050F010.Name = "cmb063MEN050F010"
        Me.cmb063MEN050F010.Size = New System.Drawing.Size(42, 23)
        Me.cmb063MEN050F010.TabIndex = 62
        Me.cmb063MEN050F010.ValueMember = "OPE_PART_CD"
        '
        'lbl064MEN050F010
        '
        Me.lbl064MEN050F010.AutoEllipsis = True
        Me.lbl064MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl064MEN050F010.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl064MEN050F010.Location = New System.Drawing.Point(981, 464)
        Me.lbl064MEN050F010.Name = "lbl064MEN050F010"
        Me.lbl064MEN050F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl064MEN050F010.TabIndex = 63
        Me.lbl064MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl065MEN050F010
        '
        Me.lbl065MEN050F010.Location = New System.Drawing.Point(849, 490)
        Me.lbl065MEN050F010.Name = "lbl065MEN050F010"
        Me.lbl065MEN050F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl065MEN050F010.TabIndex = 64
        Me.lbl065MEN050F010.Text = "補助区分１"
        '
        'cmb066MEN050F010
        '
        Me.cmb066MEN050F010.ColWidths = New String() {"2", "20"}
        Me.cmb066MEN050F010.DisplayMember = "OPE_ASST_DIV_CD"
        Me.cmb066MEN050F010.DisplayMemberEx = "OPE_ASST_DIV_NM"
        Me.cmb066MEN050F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb066MEN050F010.DropDownWidth = 188
        Me.cmb066MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb066MEN050F010.LinkControl = "lbl067MEN050F010"
        Me.cmb066MEN050F010.Location = New System.Drawing.Point(937, 487)
        Me.cmb066MEN050F010.MaxLength = 2
        Me.cmb066MEN050F010.Name = "cmb066MEN050F010"
        Me.cmb066MEN050F010.Size = New System.Drawing.Size(42, 23)
        Me.cmb066MEN050F010.TabIndex = 65
        Me.cmb066MEN050F010.ValueMember = "OPE_ASST_DIV_CD"
        '
        'lbl067MEN050F010
        '
        Me.lbl067MEN050F010.AutoEllipsis = True
        Me.lbl067MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl067MEN050F010.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl067MEN050F010.Location = New System.Drawing.Point(981, 488)
        Me.lbl067MEN050F010.Name = "lbl067MEN050F010"
        Me.lbl067MEN050F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl067MEN050F010.TabIndex = 66
        Me.lbl067MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl068MEN050F010
        '
        Me.lbl068MEN050F010.Location = New System.Drawing.Point(849, 513)
        Me.lbl068MEN050F010.Name = "lbl068MEN050F010"
        Me.lbl068MEN050F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl068MEN050F010.TabIndex = 67
        Me.lbl068MEN050F010.Text = "補助区分２"
        '
        'cmb069MEN050F010
        '
        Me.cmb069MEN050F010.ColWidths = New String() {"2", "20"}
        Me.cmb069MEN050F010.DisplayMember = "OPE_ASST_DIV_CD"
        Me.cmb069MEN050F010.DisplayMemberEx = "OPE_ASST_DIV_NM"
        Me.cmb069MEN050F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb069MEN050F010.DropDownWidth = 188
        Me.cmb069MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb069MEN050F010.LinkControl = "lbl070MEN050F010"
        Me.cmb069MEN050F010.Location = New System.Drawing.Point(937, 511)
        Me.cmb069MEN050F010.MaxLength = 2
        Me.cmb069MEN050F010.Name = "cmb069MEN050F010"
        Me.cmb069MEN050F010.Size = New System.Drawing.Size(42, 23)
        Me.cmb069MEN050F010.TabIndex = 68
        Me.cmb069MEN050F010.ValueMember = "OPE_ASST_DIV_CD"
        '
        'lbl070MEN050F010
        '
        Me.lbl070MEN050F010.AutoEllipsis = True
        Me.lbl070MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl070MEN050F010.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lbl070MEN050F010.Location = New System.Drawing.Point(981, 512)
        Me.lbl070MEN050F010.Name = "lbl070MEN050F010"
        Me.lbl070MEN050F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl070MEN050F010.TabIndex = 69
        Me.lbl070MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl071MEN050F010
        '
        Me.lbl071MEN050F010.Location = New System.Drawing.Point(14, 539)
        Me.lbl071MEN050F010.Name = "lbl071MEN050F010"
        Me.lbl071MEN050F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl071MEN050F010.TabIndex = 70
        Me.lbl071MEN050F010.Text = "  手術医師"
        '
        'mlr072MEN050F010
        '
        Me.mlr072MEN050F010.AllowUpdate = True
        Me.mlr072MEN050F010.AllowUserToAddRows = True
        Me.mlr072MEN050F010.AssemblyName = "MEN"
        Me.mlr072MEN050F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.mlr072MEN050F010.DataSource = Nothing
        Me.mlr072MEN050F010.DetailBorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mlr072MEN050F010.DetailControlName = "MEN050C011"
        Me.mlr072MEN050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mlr072MEN050F010.HeaderControlName = "MEN050C010"
        BT_MultiRow_clsItem1.ControlName = "cmb002MEN050C011"
        BT_MultiRow_clsItem1.DataPropertyName = "OPE_DOCTOR_DIV"
        BT_MultiRow_clsItem2.ControlName = "cmb004MEN050C011"
        BT_MultiRow_clsItem2.DataPropertyName = "DOCTOR_CD"
        BT_MultiRow_clsItem3.ControlName = "lbl001MEN050C011"
        BT_MultiRow_clsItem3.DataPropertyName = "OPE_DOCTOR_SERIAL_NO"
        Me.mlr072MEN050F010.Items.Add(BT_MultiRow_clsItem1)
        Me.mlr072MEN050F010.Items.Add(BT_MultiRow_clsItem2)
        Me.mlr072MEN050F010.Items.Add(BT_MultiRow_clsItem3)
        Me.mlr072MEN050F010.Location = New System.Drawing.Point(125, 535)
        Me.mlr072MEN050F010.Name = "mlr072MEN050F010"
        Me.mlr072MEN050F010.Size = New System.Drawing.Size(460, 134)
        Me.mlr072MEN050F010.TabIndex = 71
        '
        'btn073MEN050F010
        '
        Me.btn073MEN050F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn073MEN050F010.Location = New System.Drawing.Point(77, 557)
        Me.btn073MEN050F010.Name = "btn073MEN050F010"
        Me.btn073MEN050F010.Size = New System.Drawing.Size(24, 24)
        Me.btn073MEN050F010.TabIndex = 72
        Me.btn073MEN050F010.TabStop = False
        Me.btn073MEN050F010.UseVisualStyleBackColor = True
        '
        'lbl074MEN050F010
        '
        Me.lbl074MEN050F010.Location = New System.Drawing.Point(849, 538)
        Me.lbl074MEN050F010.Name = "lbl074MEN050F010"
        Me.lbl074MEN050F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl074MEN050F010.TabIndex = 73
        Me.lbl074MEN050F010.Text = "  備考１"
        '
        'txt075MEN050F010
        '
        Me.txt075MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt075MEN050F010.Location = New System.Drawing.Point(937, 535)
        Me.txt075MEN050F010.MaxLength = 10
        Me.txt075MEN050F010.Name = "txt075MEN050F010"
        Me.txt075MEN050F010.Size = New System.Drawing.Size(92, 22)
        Me.txt075MEN050F010.TabIndex = 74
        '
        'lbl076MEN050F010
        '
        Me.lbl076MEN050F010.Location = New System.Drawing.Point(849, 562)
        Me.lbl076MEN050F010.Name = "lbl076MEN050F010"
        Me.lbl076MEN050F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl076MEN050F010.TabIndex = 75
        Me.lbl076MEN050F010.Text = "  備考２"
        '
        'num077MEN050F010
        '
        Me.num077MEN050F010.DecimalPlaces = -1
        Me.num077MEN050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num077MEN050F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num077MEN050F010.Location = New System.Drawing.Point(937, 559)
        Me.num077MEN050F010.Maximum = "9999999999"
        Me.num077MEN050F010.MaxLength = 10
        Me.num077MEN050F010.Minimum = "0"
        Me.num077MEN050F010.Name = "num077MEN050F010"
        Me.num077MEN050F010.Size = New System.Drawing.Size(92, 22)
        Me.num077MEN050F010.TabIndex = 76
        Me.num077MEN050F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl078MEN050F010
        '
        Me.lbl078MEN050F010.Location = New System.Drawing.Point(618, 593)
        Me.lbl078MEN050F010.Name = "lbl078MEN050F010"
        Me.lbl078MEN050F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl078MEN050F010.TabIndex = 77
        Me.lbl078MEN050F010.Text = "大"
        '
        'lbl079MEN050F010
        '
        Me.lbl079MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl079MEN050F010.Location = New System.Drawing.Point(643, 590)
        Me.lbl079MEN050F010.Name = "lbl079MEN050F010"
        Me.lbl079MEN050F010.Size = New System.Drawing.Size(32, 20)
        Me.lbl079MEN050F010.TabIndex = 78
        Me.lbl079MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl080MEN050F010
        '
        Me.lbl080MEN050F010.Location = New System.Drawing.Point(688, 593)
        Me.lbl080MEN050F010.Name = "lbl080MEN050F010"
        Me.lbl080MEN050F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl080MEN050F010.TabIndex = 79
        Me.lbl080MEN050F010.Text = "中"
        '
        'lbl081MEN050F010
        '
        Me.lbl081MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl081MEN050F010.Location = New System.Drawing.Point(713, 590)
        Me.lbl081MEN050F010.Name = "lbl081MEN050F010"
        Me.lbl081MEN050F010.Size = New System.Drawing.Size(32, 20)
        Me.lbl081MEN050F010.TabIndex = 80
        Me.lbl081MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl082MEN050F010
        '
        Me.lbl082MEN050F010.Location = New System.Drawing.Point(760, 593)
        Me.lbl082MEN050F010.Name = "lbl082MEN050F010"
        Me.lbl082MEN050F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl082MEN050F010.TabIndex = 81
        Me.lbl082MEN050F010.Text = "３"
        '
        'lbl083MEN050F010
        '
        Me.lbl083MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl083MEN050F010.Location = New System.Drawing.Point(785, 590)
        Me.lbl083MEN050F010.Name = "lbl083MEN050F010"
        Me.lbl083MEN050F010.Size = New System.Drawing.Size(32, 20)
        Me.lbl083MEN050F010.TabIndex = 82
        Me.lbl083MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl084MEN050F010
        '
        Me.lbl084MEN050F010.Location = New System.Drawing.Point(617, 617)
        Me.lbl084MEN050F010.Name = "lbl084MEN050F010"
        Me.lbl084MEN050F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl084MEN050F010.TabIndex = 83
        Me.lbl084MEN050F010.Text = "院内手術ｺｰﾄﾞ"
        '
        'lbl085MEN050F010
        '
        Me.lbl085MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl085MEN050F010.Location = New System.Drawing.Point(723, 614)
        Me.lbl085MEN050F010.Name = "lbl085MEN050F010"
        Me.lbl085MEN050F010.Size = New System.Drawing.Size(94, 20)
        Me.lbl085MEN050F010.TabIndex = 84
        Me.lbl085MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl086MEN050F010
        '
        Me.lbl086MEN050F010.Location = New System.Drawing.Point(617, 641)
        Me.lbl086MEN050F010.Name = "lbl086MEN050F010"
        Me.lbl086MEN050F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl086MEN050F010.TabIndex = 85
        Me.lbl086MEN050F010.Text = "管理番号"
        '
        'lbl087MEN050F010
        '
        Me.lbl087MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl087MEN050F010.Location = New System.Drawing.Point(723, 638)
        Me.lbl087MEN050F010.Name = "lbl087MEN050F010"
        Me.lbl087MEN050F010.Size = New System.Drawing.Size(20, 20)
        Me.lbl087MEN050F010.TabIndex = 86
        Me.lbl087MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl088MEN050F010
        '
        Me.lbl088MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl088MEN050F010.Location = New System.Drawing.Point(746, 638)
        Me.lbl088MEN050F010.Name = "lbl088MEN050F010"
        Me.lbl088MEN050F010.Size = New System.Drawing.Size(71, 20)
        Me.lbl088MEN050F010.TabIndex = 87
        Me.lbl088MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl089MEN050F010
        '
        Me.lbl089MEN050F010.Location = New System.Drawing.Point(972, 593)
        Me.lbl089MEN050F010.Name = "lbl089MEN050F010"
        Me.lbl089MEN050F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl089MEN050F010.TabIndex = 88
        Me.lbl089MEN050F010.Text = "最終更新日"
        '
        'lbl090MEN050F010
        '
        Me.lbl090MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl090MEN050F010.Location = New System.Drawing.Point(1061, 590)
        Me.lbl090MEN050F010.Name = "lbl090MEN050F010"
        Me.lbl090MEN050F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl090MEN050F010.TabIndex = 89
        Me.lbl090MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl091MEN050F010
        '
        Me.lbl091MEN050F010.Location = New System.Drawing.Point(972, 617)
        Me.lbl091MEN050F010.Name = "lbl091MEN050F010"
        Me.lbl091MEN050F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl091MEN050F010.TabIndex = 90
        Me.lbl091MEN050F010.Text = "ﾃﾞｰﾀ取込日"
        '
        'lbl092MEN050F010
        '
        Me.lbl092MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl092MEN050F010.Location = New System.Drawing.Point(1061, 614)
        Me.lbl092MEN050F010.Name = "lbl092MEN050F010"
        Me.lbl092MEN050F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl092MEN050F010.TabIndex = 91
        Me.lbl092MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl093MEN050F010
        '
        Me.lbl093MEN050F010.Location = New System.Drawing.Point(972, 641)
        Me.lbl093MEN050F010.Name = "lbl093MEN050F010"
        Me.lbl093MEN050F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl093MEN050F010.TabIndex = 92
        Me.lbl093MEN050F010.Text = "新規登録日"
        '
        'lbl094MEN050F010
        '
        Me.lbl094MEN050F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl094MEN050F010.Location = New System.Drawing.Point(1061, 638)
        Me.lbl094MEN050F010.Name = "lbl094MEN050F010"
        Me.lbl094MEN050F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl094MEN050F010.TabIndex = 93
        Me.lbl094MEN050F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl095MEN050F010
        '
        Me.lbl095MEN050F010.Location = New System.Drawing.Point(775, 465)
        Me.lbl095MEN050F010.Name = "lbl095MEN050F010"
        Me.lbl095MEN050F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl095MEN050F010.TabIndex = 94
        Me.lbl095MEN050F010.Text = "日"
        '
        'lbl096MEN050F010
        '
        Me.lbl096MEN050F010.Location = New System.Drawing.Point(775, 490)
        Me.lbl096MEN050F010.Name = "lbl096MEN050F010"
        Me.lbl096MEN050F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl096MEN050F010.TabIndex = 95
        Me.lbl096MEN050F010.Text = "日"
        '
        'MEN050F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1153, 692)
        Me.Controls.Add(Me.lbl096MEN050F010)
        Me.Controls.Add(Me.lbl095MEN050F010)
        Me.Controls.Add(Me.lbl094MEN050F010)
        Me.Controls.Add(Me.lbl093MEN050F010)
        Me.Controls.Add(Me.lbl092MEN050F010)
        Me.Controls.Add(Me.lbl091MEN050F010)
        Me.Controls.Add(Me.lbl090MEN050F010)
        Me.Controls.Add(Me.lbl089MEN050F010)
        Me.Controls.Add(Me.lbl088MEN050F010)
        Me.Controls.Add(Me.lbl087MEN050F010)
        Me.Controls.Add(Me.lbl086MEN050F010)
        Me.Controls.Add(Me.lbl085MEN050F010)
        Me.Controls.Add(Me.lbl084MEN050F010)
        Me.Controls.Add(Me.lbl083MEN050F010)
        Me.Controls.Add(Me.lbl082MEN050F010)
        Me.Controls.Add(Me.lbl081MEN050F010)
        Me.Controls.Add(Me.lbl080MEN050F010)
        Me.Controls.Add(Me.lbl079MEN050F010)
        Me.Controls.Add(Me.lbl078MEN050F010)
        Me.Controls.Add(Me.num077MEN050F010)
        Me.Controls.Add(Me.lbl076MEN050F010)
        Me.Controls.Add(Me.txt075MEN050F010)
        Me.Controls.Add(Me.lbl074MEN050F010)
        Me.Controls.Add(Me.btn073MEN050F010)
        Me.Controls.Add(Me.mlr072MEN050F010)
        Me.Controls.Add(Me.lbl071MEN050F010)
        Me.Controls.Add(Me.lbl070MEN050F010)
        Me.Controls.Add(Me.cmb069MEN050F010)
        Me.Controls.Add(Me.lbl068MEN050F010)
        Me.Controls.Add(Me.lbl067MEN050F010)
        Me.Controls.Add(Me.cmb066MEN050F010)
        Me.Controls.Add(Me.lbl065MEN050F010)
        Me.Controls.Add(Me.lbl064MEN050F010)
        Me.Controls.Add(Me.cmb063MEN050F010)
        Me.Controls.Add(Me.lbl062MEN050F010)
        Me.Controls.Add(Me.lbl061MEN050F010)
        Me.Controls.Add(Me.cmb060MEN050F010)
        Me.Controls.Add(Me.lbl059MEN050F010)
        Me.Controls.Add(Me.lbl058MEN050F010)
        Me.Controls.Add(Me.cmb057MEN050F010)
        Me.Controls.Add(Me.lbl056MEN050F010)
        Me.Controls.Add(Me.num055MEN050F010)
        Me.Controls.Add(Me.btn054MEN050F010)
        Me.Controls.Add(Me.num053MEN050F010)
        Me.Controls.Add(Me.btn052MEN050F010)
        Me.Controls.Add(Me.lbl051MEN050F010)
        Me.Controls.Add(Me.cmb050MEN050F010)
        Me.Controls.Add(Me.lbl049MEN050F010)
        Me.Controls.Add(Me.lbl048MEN050F010)
        Me.Controls.Add(Me.num047MEN050F010)
        Me.Controls.Add(Me.lbl046MEN050F010)
        Me.Controls.Add(Me.lbl045MEN050F010)
        Me.Controls.Add(Me.num044MEN050F010)
        Me.Controls.Add(Me.lbl043MEN050F010)
        Me.Controls.Add(Me.msk042MEN050F010)
        Me.Controls.Add(Me.lbl041MEN050F010)
        Me.Controls.Add(Me.lbl040MEN050F010)
        Me.Controls.Add(Me.cmb039MEN050F010)
        Me.Controls.Add(Me.lbl038MEN050F010)
        Me.Controls.Add(Me.lbl037MEN050F010)
        Me.Controls.Add(Me.cmb036MEN050F010)
        Me.Controls.Add(Me.lbl035MEN050F010)
        Me.Controls.Add(Me.lbl034MEN050F010)
        Me.Controls.Add(Me.cmb033MEN050F010)
        Me.Controls.Add(Me.lbl032MEN050F010)
        Me.Controls.Add(Me.lbl031MEN050F010)
        Me.Controls.Add(Me.lbl030MEN050F010)
        Me.Controls.Add(Me.lbl029MEN050F010)
        Me.Controls.Add(Me.lbl028MEN050F010)
        Me.Controls.Add(Me.lbl027MEN050F010)
        Me.Controls.Add(Me.lbl026MEN050F010)
        Me.Controls.Add(Me.lbl025MEN050F010)
        Me.Controls.Add(Me.lbl024MEN050F010)
        Me.Controls.Add(Me.msk023MEN050F010)
        Me.Controls.Add(Me.btn022MEN050F010)
        Me.Controls.Add(Me.msk021MEN050F010)
        Me.Controls.Add(Me.dte020MEN050F010)
        Me.Controls.Add(Me.lbl019MEN050F010)
        Me.Controls.Add(Me.msk018MEN050F010)
        Me.Controls.Add(Me.dte017MEN050F010)
        Me.Controls.Add(Me.lbl016MEN050F010)
        Me.Controls.Add(Me.lbl015MEN050F010)
        Me.Controls.Add(Me.txt014MEN050F010)
        Me.Controls.Add(Me.lbl013MEN050F010)
        Me.Controls.Add(Me.btn012MEN050F010)
        Me.Controls.Add(Me.txt011MEN050F010)
        Me.Controls.Add(Me.cmb010MEN050F010)
        Me.Controls.Add(Me.btn009MEN050F010)
        Me.Controls.Add(Me.chk008MEN050F010)
        Me.Controls.Add(Me.lbl007MEN050F010)
        Me.Controls.Add(Me.cmb006MEN050F010)
        Me.Controls.Add(Me.lbl005MEN050F010)
        Me.Controls.Add(Me.lbl004MEN050F010)
        Me.Controls.Add(Me.cmb003MEN050F010)
        Me.Controls.Add(Me.lbl002MEN050F010)
        Me.Controls.Add(Me.dgv001MEN050F010)
        Me.Name = "MEN050F010"
        Me.Text = "手術情報"
        Me.Title = "手 術"
        Me.Controls.SetChildIndex(Me.dgv001MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl002MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.cmb003MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl004MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl005MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.cmb006MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl007MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.chk008MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.btn009MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.cmb010MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.txt011MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.btn012MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl013MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.txt014MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl015MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl016MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.dte017MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.msk018MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl019MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.dte020MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.msk021MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.btn022MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.msk023MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl024MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl025MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl026MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl027MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl028MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl029MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl030MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl031MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl032MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.cmb033MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl034MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl035MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.cmb036MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl037MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl038MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.cmb039MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl040MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl041MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.msk042MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl043MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.num044MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl045MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl046MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.num047MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl048MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl049MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.cmb050MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl051MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.btn052MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.num053MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.btn054MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.num055MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl056MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.cmb057MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl058MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl059MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.cmb060MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl061MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl062MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.cmb063MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl064MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl065MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.cmb066MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl067MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl068MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.cmb069MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl070MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl071MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.mlr072MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.btn073MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl074MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.txt075MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl076MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.num077MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl078MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl079MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl080MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl081MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl082MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl083MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl084MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl085MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl086MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl087MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl088MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl089MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl090MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl091MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl092MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl093MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl094MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl095MEN050F010, 0)
        Me.Controls.SetChildIndex(Me.lbl096MEN050F010, 0)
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
        CType(Me.dgv001MEN050F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
