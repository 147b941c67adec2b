Partial Public Class MEN040F010
    Inherits MEN000F040

    'フォームは Windows フォーム デザイナーの作成に必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgv001MEN040F010 = New System.Windows.Forms.DataGridView
        Me.c01001MEN040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02001MEN040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03001MEN040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04001MEN040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05001MEN040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c06001MEN040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c07001MEN040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c08001MEN040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c09001MEN040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c10001MEN040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c11001MEN040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c12001MEN040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c13001MEN040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c14001MEN040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c15001MEN040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c16001MEN040F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbl002MEN040F010 = New System.Windows.Forms.Label
        Me.cmb003MEN040F010 = New XCM.BT_MultiComboBox
        Me.lbl004MEN040F010 = New System.Windows.Forms.Label
        Me.chk005MEN040F010 = New XCM.BT_CheckBox
        Me.lbl006MEN040F010 = New System.Windows.Forms.Label
        Me.chk007MEN040F010 = New XCM.BT_CheckBox
        Me.chk008MEN040F010 = New XCM.BT_CheckBox
        Me.lbl009MEN040F010 = New System.Windows.Forms.Label
        Me.chk010MEN040F010 = New XCM.BT_CheckBox
        Me.chk011MEN040F010 = New XCM.BT_CheckBox
        Me.btn012MEN040F010 = New XCM.BT_Button
        Me.cmb013MEN040F010 = New XCM.BT_MultiComboBox
        Me.btn014MEN040F010 = New XCM.BT_Button
        Me.cmb015MEN040F010 = New XCM.BT_MultiComboBox
        Me.txt016MEN040F010 = New XCM.BT_TextBox
        Me.btn017MEN040F010 = New System.Windows.Forms.Button
        Me.lbl018MEN040F010 = New System.Windows.Forms.Label
        Me.cmb019MEN040F010 = New XCM.BT_MultiComboBox
        Me.lbl020MEN040F010 = New System.Windows.Forms.Label
        Me.lbl021MEN040F010 = New System.Windows.Forms.Label
        Me.txt022MEN040F010 = New XCM.BT_TextBox
        Me.lbl023MEN040F010 = New System.Windows.Forms.Label
        Me.dte024MEN040F010 = New XCM.BT_Date
        Me.lbl025MEN040F010 = New System.Windows.Forms.Label
        Me.dte026MEN040F010 = New XCM.BT_Date
        Me.lbl027MEN040F010 = New System.Windows.Forms.Label
        Me.dte028MEN040F010 = New XCM.BT_Date
        Me.btn029MEN040F010 = New System.Windows.Forms.Button
        Me.btn030MEN040F010 = New System.Windows.Forms.Button
        Me.btn031MEN040F010 = New System.Windows.Forms.Button
        Me.btn032MEN040F010 = New System.Windows.Forms.Button
        Me.btn033MEN040F010 = New System.Windows.Forms.Button
        Me.btn034MEN040F010 = New System.Windows.Forms.Button
        Me.btn035MEN040F010 = New System.Windows.Forms.Button
        Me.btn036MEN040F010 = New System.Windows.Forms.Button
        Me.btn037MEN040F010 = New System.Windows.Forms.Button
        Me.pnl038MEN040F010 = New System.Windows.Forms.Panel
        Me.tab039MEN040F010 = New System.Windows.Forms.TabControl
        Me.tpg040MEN040F010 = New System.Windows.Forms.TabPage
        Me.txt052MEN040F010 = New XCM.BT_TextBox
        Me.cmb051MEN040F010 = New XCM.BT_MultiComboBox
        Me.txt050MEN040F010 = New XCM.BT_TextBox
        Me.cmb049MEN040F010 = New XCM.BT_MultiComboBox
        Me.btn048MEN040F010 = New XCM.BT_Button
        Me.txt047MEN040F010 = New XCM.BT_TextBox
        Me.lbl046MEN040F010 = New System.Windows.Forms.Label
        Me.lbl045MEN040F010 = New System.Windows.Forms.Label
        Me.cmb044MEN040F010 = New XCM.BT_MultiComboBox
        Me.txt043MEN040F010 = New XCM.BT_TextBox
        Me.cmb042MEN040F010 = New XCM.BT_MultiComboBox
        Me.btn041MEN040F010 = New XCM.BT_Button
        Me.tpg053MEN040F010 = New System.Windows.Forms.TabPage
        Me.lbl054MEN040F010 = New System.Windows.Forms.Label
        Me.lbl055MEN040F010 = New System.Windows.Forms.Label
        Me.lbl056MEN040F010 = New System.Windows.Forms.Label
        Me.lbl057MEN040F010 = New System.Windows.Forms.Label
        Me.lbl058MEN040F010 = New System.Windows.Forms.Label
        Me.lbl059MEN040F010 = New System.Windows.Forms.Label
        Me.lbl060MEN040F010 = New System.Windows.Forms.Label
        Me.lbl061MEN040F010 = New System.Windows.Forms.Label
        Me.lbl062MEN040F010 = New System.Windows.Forms.Label
        Me.lbl063MEN040F010 = New System.Windows.Forms.Label
        Me.lbl064MEN040F010 = New System.Windows.Forms.Label
        Me.lbl065MEN040F010 = New System.Windows.Forms.Label
        Me.lbl066MEN040F010 = New System.Windows.Forms.Label
        Me.lbl067MEN040F010 = New System.Windows.Forms.Label
        Me.lbl068MEN040F010 = New System.Windows.Forms.Label
        Me.lbl069MEN040F010 = New System.Windows.Forms.Label
        Me.lbl070MEN040F010 = New System.Windows.Forms.Label
        Me.lbl071MEN040F010 = New System.Windows.Forms.Label
        Me.lbl072MEN040F010 = New System.Windows.Forms.Label
        Me.lbl073MEN040F010 = New System.Windows.Forms.Label
        Me.lbl074MEN040F010 = New System.Windows.Forms.Label
        Me.lbl075MEN040F010 = New System.Windows.Forms.Label
        Me.lbl076MEN040F010 = New System.Windows.Forms.Label
        Me.lbl077MEN040F010 = New System.Windows.Forms.Label
        Me.lbl078MEN040F010 = New System.Windows.Forms.Label
        Me.lbl079MEN040F010 = New System.Windows.Forms.Label
        Me.lbl080MEN040F010 = New System.Windows.Forms.Label
        Me.lbl081MEN040F010 = New System.Windows.Forms.Label
        Me.lbl082MEN040F010 = New System.Windows.Forms.Label
        Me.lbl083MEN040F010 = New System.Windows.Forms.Label
        Me.lbl084MEN040F010 = New System.Windows.Forms.Label
        Me.lbl085MEN040F010 = New System.Windows.Forms.Label
        Me.lbl086MEN040F010 = New System.Windows.Forms.Label
        Me.lbl087MEN040F010 = New System.Windows.Forms.Label
        Me.lbl088MEN040F010 = New System.Windows.Forms.Label
        Me.lbl089MEN040F010 = New System.Windows.Forms.Label
        Me.lbl090MEN040F010 = New System.Windows.Forms.Label
        Me.lbl091MEN040F010 = New System.Windows.Forms.Label
        Me.lbl092MEN040F010 = New System.Windows.Forms.Label
        Me.lbl093MEN040F010 = New System.Windows.Forms.Label
        Me.lbl094MEN040F010 = New System.Windows.Forms.Label
        Me.lbl095MEN040F010 = New System.Windows.Forms.Label
        Me.lbl096MEN040F010 = New System.Windows.Forms.Label
        Me.chk097MEN040F010 = New XCM.BT_CheckBox
        Me.chk098MEN040F010 = New XCM.BT_CheckBox
        Me.lbl099MEN040F010 = New System.Windows.Forms.Label
        Me.lbl100MEN040F010 = New System.Windows.Forms.Label
        Me.chk101MEN040F010 = New XCM.BT_CheckBox
        Me.lbl102MEN040F010 = New System.Windows.Forms.Label
        Me.lbl103MEN040F010 = New System.Windows.Forms.Label
        Me.txt104MEN040F010 = New XCM.BT_TextBox
        Me.lbl105MEN040F010 = New System.Windows.Forms.Label
        Me.txt106MEN040F010 = New XCM.BT_TextBox
        Me.lbl107MEN040F010 = New System.Windows.Forms.Label
        Me.cmb108MEN040F010 = New XCM.BT_MultiComboBox
        Me.lbl109MEN040F010 = New System.Windows.Forms.Label
        Me.lbl110MEN040F010 = New System.Windows.Forms.Label
        Me.dte111MEN040F010 = New XCM.BT_Date
        Me.lbl112MEN040F010 = New System.Windows.Forms.Label
        Me.lbl113MEN040F010 = New System.Windows.Forms.Label
        Me.lbl114MEN040F010 = New System.Windows.Forms.Label
        Me.lbl115MEN040F010 = New System.Windows.Forms.Label
        Me.lbl116MEN040F010 = New System.Windows.Forms.Label
        Me.lbl117MEN040F010 = New System.Windows.Forms.Label
        Me.pnl118MEN040F010 = New System.Windows.Forms.Panel
        Me.lbl119MEN040F010 = New System.Windows.Forms.Label
        Me.pnl001MEN000F040.SuspendLayout()
        Me.pnl018MEN000F040.SuspendLayout()
        Me.pnl019MEN000F040.SuspendLayout()
        Me.pnl020MEN000F040.SuspendLayout()
        Me.pnl026MEN000F040.SuspendLayout()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv001MEN040F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl038MEN040F010.SuspendLayout()
        Me.tab039MEN040F010.SuspendLayout()
        Me.tpg040MEN040F010.SuspendLayout()
        Me.tpg053MEN040F010.SuspendLayout()
        Me.pnl118MEN040F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn010MEN000F040
        '
        Me.btn010MEN000F040.ForeColor = System.Drawing.Color.Red
        '
        'pnl018MEN000F040
        '
        Me.pnl018MEN000F040.Size = New System.Drawing.Size(475, 46)
        '
        'cmb022MEN000F040
        '
        Me.cmb022MEN000F040.Size = New System.Drawing.Size(120, 23)
        '
        'lbl023MEN000F040
        '
        Me.lbl023MEN000F040.Location = New System.Drawing.Point(1140, 5)
        Me.lbl023MEN000F040.Visible = False
        '
        'cmb024MEN000F040
        '
        Me.cmb024MEN000F040.Location = New System.Drawing.Point(1143, 23)
        Me.cmb024MEN000F040.Size = New System.Drawing.Size(120, 23)
        Me.cmb024MEN000F040.Visible = False
        '
        'btn025MEN000F040
        '
        Me.btn025MEN000F040.Location = New System.Drawing.Point(1118, 412)
        '
        'pnl026MEN000F040
        '
        Me.pnl026MEN000F040.Location = New System.Drawing.Point(3, 361)
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(1154, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Text = "病 名"
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(1126, 113)
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(1126, 334)
        '
        'btn008MEN000F010
        '
        Me.btn008MEN000F010.Location = New System.Drawing.Point(216, 3)
        '
        'btn009MEN000F010
        '
        Me.btn009MEN000F010.Location = New System.Drawing.Point(301, 3)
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
        'dgv001MEN040F010
        '
        Me.dgv001MEN040F010.AllowUserToAddRows = False
        Me.dgv001MEN040F010.AllowUserToDeleteRows = False
        Me.dgv001MEN040F010.AllowUserToResizeColumns = False
        Me.dgv001MEN040F010.AllowUserToResizeRows = False
        Me.dgv001MEN040F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001MEN040F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001MEN040F010, Me.c02001MEN040F010, Me.c03001MEN040F010, Me.c04001MEN040F010, Me.c05001MEN040F010, Me.c06001MEN040F010, Me.c07001MEN040F010, Me.c08001MEN040F010, Me.c09001MEN040F010, Me.c10001MEN040F010, Me.c11001MEN040F010, Me.c12001MEN040F010, Me.c13001MEN040F010, Me.c14001MEN040F010, Me.c15001MEN040F010, Me.c16001MEN040F010})
        Me.dgv001MEN040F010.EnableHeadersVisualStyles = False
        Me.dgv001MEN040F010.Location = New System.Drawing.Point(3, 113)
        Me.dgv001MEN040F010.MultiSelect = False
        Me.dgv001MEN040F010.Name = "dgv001MEN040F010"
        Me.dgv001MEN040F010.ReadOnly = True
        Me.dgv001MEN040F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv001MEN040F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv001MEN040F010.RowTemplate.Height = 21
        Me.dgv001MEN040F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001MEN040F010.Size = New System.Drawing.Size(1121, 245)
        Me.dgv001MEN040F010.StandardTab = True
        Me.dgv001MEN040F010.TabIndex = 0
        Me.dgv001MEN040F010.TabStop = False
        '
        'c01001MEN040F010
        '
        Me.c01001MEN040F010.DataPropertyName = "DISEASE_SERIAL_NO"
        Me.c01001MEN040F010.FillWeight = 70.0!
        Me.c01001MEN040F010.HeaderText = "連番"
        Me.c01001MEN040F010.Name = CONTROL_C01001MEN040F010
        Me.c01001MEN040F010.ReadOnly = True
        Me.c01001MEN040F010.Visible = False
        Me.c01001MEN040F010.Width = 70
        '
        'c02001MEN040F010
        '
        Me.c02001MEN040F010.DataPropertyName = "DISEASE_DIV_RNM"
        Me.c02001MEN040F010.HeaderText = "区分"
        Me.c02001MEN040F010.Name = CONTROL_C02001MEN040F010
        Me.c02001MEN040F010.ReadOnly = True
        Me.c02001MEN040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'c03001MEN040F010
        '
        Me.c03001MEN040F010.DataPropertyName = "ICD10_CD"
        Me.c03001MEN040F010.HeaderText = "ICD10"
        Me.c03001MEN040F010.Name = "c03001MEN040F010"
        Me.c03001MEN040F010.ReadOnly = True
        Me.c03001MEN040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'c04001MEN040F010
        '
        Me.c04001MEN040F010.DataPropertyName = "DISEASE"
        Me.c04001MEN040F010.FillWeight = 421.0!
        Me.c04001MEN040F010.HeaderText = "病名"
        Me.c04001MEN040F010.Name = "c04001MEN040F010"
        Me.c04001MEN040F010.ReadOnly = True
        Me.c04001MEN040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04001MEN040F010.Width = 421
        '
        'c05001MEN040F010
        '
        Me.c05001MEN040F010.DataPropertyName = "DISEASE_OUTCOME_RNM"
        Me.c05001MEN040F010.FillWeight = 70.0!
        Me.c05001MEN040F010.HeaderText = "転帰"
        Me.c05001MEN040F010.Name = "c05001MEN040F010"
        Me.c05001MEN040F010.ReadOnly = True
        Me.c05001MEN040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05001MEN040F010.Width = 70
        '
        'c06001MEN040F010
        '
        Me.c06001MEN040F010.DataPropertyName = "PLURAL_GRP_CD"
        Me.c06001MEN040F010.FillWeight = 70.0!
        Me.c06001MEN040F010.HeaderText = "複分"
        Me.c06001MEN040F010.Name = "c06001MEN040F010"
        Me.c06001MEN040F010.ReadOnly = True
        Me.c06001MEN040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06001MEN040F010.Width = 70
        '
        'c07001MEN040F010
        '
        Me.c07001MEN040F010.DataPropertyName = "HSP_CHANCE_DISEASE_FLG_DSP"
        Me.c07001MEN040F010.FillWeight = 25.0!
        Me.c07001MEN040F010.HeaderText = "入"
        Me.c07001MEN040F010.Name = "c07001MEN040F010"
        Me.c07001MEN040F010.ReadOnly = True
        Me.c07001MEN040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07001MEN040F010.Width = 25
        '
        'c08001MEN040F010
        '
        Me.c08001MEN040F010.DataPropertyName = "DISEASE_MED_RES_FLG1_DSP"
        Me.c08001MEN040F010.FillWeight = 25.0!
        Me.c08001MEN040F010.HeaderText = "１"
        Me.c08001MEN040F010.Name = "c08001MEN040F010"
        Me.c08001MEN040F010.ReadOnly = True
        Me.c08001MEN040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08001MEN040F010.Width = 25
        '
        'c09001MEN040F010
        '
        Me.c09001MEN040F010.DataPropertyName = "DISEASE_MED_RES_FLG2_DSP"
        Me.c09001MEN040F010.FillWeight = 25.0!
        Me.c09001MEN040F010.HeaderText = "２"
        Me.c09001MEN040F010.Name = "c09001MEN040F010"
        Me.c09001MEN040F010.ReadOnly = True
        Me.c09001MEN040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c09001MEN040F010.Width = 25
        '
        'c10001MEN040F010
        '
        Me.c10001MEN040F010.DataPropertyName = "HSP_DISEASE_FLG_DSP"
        Me.c10001MEN040F010.FillWeight = 25.0!
        Me.c10001MEN040F010.HeaderText = "併"
        Me.c10001MEN040F010.Name = "c10001MEN040F010"
        Me.c10001MEN040F010.ReadOnly = True
        Me.c10001MEN040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c10001MEN040F010.Width = 25
        '
        'c11001MEN040F010
        '
        Me.c11001MEN040F010.DataPropertyName = "AFTER_HSP_DISEASE_FLG_DSP"
        Me.c11001MEN040F010.FillWeight = 25.0!
        Me.c11001MEN040F010.HeaderText = "後"
        Me.c11001MEN040F010.Name = "c11001MEN040F010"
        Me.c11001MEN040F010.ReadOnly = True
        Me.c11001MEN040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c11001MEN040F010.Width = 25
        '
        'c12001MEN040F010
        '
        Me.c12001MEN040F010.DataPropertyName = "DEATH_DISEASE_FLG_DSP"
        Me.c12001MEN040F010.FillWeight = 25.0!
        Me.c12001MEN040F010.HeaderText = ""
        Me.c12001MEN040F010.Name = "c12001MEN040F010"
        Me.c12001MEN040F010.ReadOnly = True
        Me.c12001MEN040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c12001MEN040F010.Width = 25
        '
        'c13001MEN040F010
        '
        Me.c13001MEN040F010.DataPropertyName = "DEATH_CAUSE_FLG_DSP"
        Me.c13001MEN040F010.FillWeight = 25.0!
        Me.c13001MEN040F010.HeaderText = ""
        Me.c13001MEN040F010.Name = "c13001MEN040F010"
        Me.c13001MEN040F010.ReadOnly = True
        Me.c13001MEN040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c13001MEN040F010.Width = 25
        '
        'c14001MEN040F010
        '
        Me.c14001MEN040F010.DataPropertyName = "DIRECT_DEATH_DISEASE_FLG_DSP"
        Me.c14001MEN040F010.FillWeight = 25.0!
        Me.c14001MEN040F010.HeaderText = ""
        Me.c14001MEN040F010.Name = "c14001MEN040F010"
        Me.c14001MEN040F010.ReadOnly = True
        Me.c14001MEN040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c14001MEN040F010.Width = 25
        '
        'c15001MEN040F010
        '
        Me.c15001MEN040F010.DataPropertyName = "CAUSE_GRP_CD"
        Me.c15001MEN040F010.FillWeight = 70.0!
        Me.c15001MEN040F010.HeaderText = "外因"
        Me.c15001MEN040F010.Name = "c15001MEN040F010"
        Me.c15001MEN040F010.ReadOnly = True
        Me.c15001MEN040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c15001MEN040F010.Width = 70
        '
        'c16001MEN040F010
        '
        Me.c16001MEN040F010.DataPropertyName = "CNR_REG_STATUS_RNM"
        Me.c16001MEN040F010.FillWeight = 70.0!
        Me.c16001MEN040F010.HeaderText = "がん"
        Me.c16001MEN040F010.Name = "c16001MEN040F010"
        Me.c16001MEN040F010.ReadOnly = True
        Me.c16001MEN040F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c16001MEN040F010.Width = 70
        '
        'lbl002MEN040F010
        '
        Me.lbl002MEN040F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl002MEN040F010.Location = New System.Drawing.Point(12, 418)
        Me.lbl002MEN040F010.Name = "lbl002MEN040F010"
        Me.lbl002MEN040F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl002MEN040F010.TabIndex = 1
        Me.lbl002MEN040F010.Text = "   病名区分"
        '
        'cmb003MEN040F010
        '
        Me.cmb003MEN040F010.ColWidths = New String() {"2", "40"}
        Me.cmb003MEN040F010.DisplayMember = "DISEASE_DIV_CD"
        Me.cmb003MEN040F010.DisplayMemberEx = "DISEASE_DIV_NM"
        Me.cmb003MEN040F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb003MEN040F010.DropDownWidth = 343
        Me.cmb003MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb003MEN040F010.FormattingEnabled = True
        Me.cmb003MEN040F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb003MEN040F010.LinkControl = "lbl004MEN040F010"
        Me.cmb003MEN040F010.Location = New System.Drawing.Point(130, 414)
        Me.cmb003MEN040F010.MaxLength = 2
        Me.cmb003MEN040F010.Name = "cmb003MEN040F010"
        Me.cmb003MEN040F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb003MEN040F010.TabIndex = 2
        Me.cmb003MEN040F010.ValueMember = "DISEASE_DIV_CD"
        '
        'lbl004MEN040F010
        '
        Me.lbl004MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004MEN040F010.Location = New System.Drawing.Point(176, 415)
        Me.lbl004MEN040F010.Name = "lbl004MEN040F010"
        Me.lbl004MEN040F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl004MEN040F010.TabIndex = 3
        Me.lbl004MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk005MEN040F010
        '
        Me.chk005MEN040F010.LinkControls = New String(-1) {}
        Me.chk005MEN040F010.Location = New System.Drawing.Point(354, 417)
        Me.chk005MEN040F010.Name = "chk005MEN040F010"
        Me.chk005MEN040F010.Size = New System.Drawing.Size(90, 19)
        Me.chk005MEN040F010.TabIndex = 4
        Me.chk005MEN040F010.TabStop = False
        Me.chk005MEN040F010.Text = "入院契機"
        Me.chk005MEN040F010.UseVisualStyleBackColor = True
        '
        'lbl006MEN040F010
        '
        Me.lbl006MEN040F010.Location = New System.Drawing.Point(445, 418)
        Me.lbl006MEN040F010.Name = "lbl006MEN040F010"
        Me.lbl006MEN040F010.Size = New System.Drawing.Size(119, 15)
        Me.lbl006MEN040F010.TabIndex = 5
        Me.lbl006MEN040F010.Text = "医療資源投入（"
        '
        'chk007MEN040F010
        '
        Me.chk007MEN040F010.LinkControls = New String(-1) {}
        Me.chk007MEN040F010.Location = New System.Drawing.Point(566, 417)
        Me.chk007MEN040F010.Name = "chk007MEN040F010"
        Me.chk007MEN040F010.Size = New System.Drawing.Size(58, 19)
        Me.chk007MEN040F010.TabIndex = 6
        Me.chk007MEN040F010.TabStop = False
        Me.chk007MEN040F010.Text = "１位"
        Me.chk007MEN040F010.UseVisualStyleBackColor = True
        '
        'chk008MEN040F010
        '
        Me.chk008MEN040F010.LinkControls = New String(-1) {}
        Me.chk008MEN040F010.Location = New System.Drawing.Point(626, 417)
        Me.chk008MEN040F010.Name = "chk008MEN040F010"
        Me.chk008MEN040F010.Size = New System.Drawing.Size(58, 19)
        Me.chk008MEN040F010.TabIndex = 7
        Me.chk008MEN040F010.TabStop = False
        Me.chk008MEN040F010.Text = "２位"
        Me.chk008MEN040F010.UseVisualStyleBackColor = True
        '
        'lbl009MEN040F010
        '
        Me.lbl009MEN040F010.Location = New System.Drawing.Point(680, 418)
        Me.lbl009MEN040F010.Name = "lbl009MEN040F010"
        Me.lbl009MEN040F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl009MEN040F010.TabIndex = 8
        Me.lbl009MEN040F010.Text = "）"
        '
        'chk010MEN040F010
        '
        Me.chk010MEN040F010.LinkControls = New String(-1) {}
        Me.chk010MEN040F010.Location = New System.Drawing.Point(701, 417)
        Me.chk010MEN040F010.Name = "chk010MEN040F010"
        Me.chk010MEN040F010.Size = New System.Drawing.Size(106, 19)
        Me.chk010MEN040F010.TabIndex = 9
        Me.chk010MEN040F010.TabStop = False
        Me.chk010MEN040F010.Text = "入院時併存"
        Me.chk010MEN040F010.UseVisualStyleBackColor = True
        '
        'chk011MEN040F010
        '
        Me.chk011MEN040F010.LinkControls = New String(-1) {}
        Me.chk011MEN040F010.Location = New System.Drawing.Point(814, 417)
        Me.chk011MEN040F010.Name = "chk011MEN040F010"
        Me.chk011MEN040F010.Size = New System.Drawing.Size(106, 19)
        Me.chk011MEN040F010.TabIndex = 10
        Me.chk011MEN040F010.TabStop = False
        Me.chk011MEN040F010.Text = "入院後発症"
        Me.chk011MEN040F010.UseVisualStyleBackColor = True
        '
        'btn012MEN040F010
        '
        Me.btn012MEN040F010.ButtonText = "ＩＣＤ１０"
        Me.btn012MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn012MEN040F010.ForeColor = System.Drawing.Color.Blue
        Me.btn012MEN040F010.Location = New System.Drawing.Point(11, 439)
        Me.btn012MEN040F010.Name = "btn012MEN040F010"
        Me.btn012MEN040F010.Size = New System.Drawing.Size(115, 23)
        Me.btn012MEN040F010.TabIndex = 11
        Me.btn012MEN040F010.TabStop = False
        '
        'cmb013MEN040F010
        '
        Me.cmb013MEN040F010.ColWidths = New String() {"6", "50"}
        Me.cmb013MEN040F010.DisplayMember = "ICD10_CD"
        Me.cmb013MEN040F010.DisplayMemberEx = "DISEASE_KNM"
        Me.cmb013MEN040F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb013MEN040F010.DropDownWidth = 451
        Me.cmb013MEN040F010.FindChk = False
        Me.cmb013MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb013MEN040F010.FormattingEnabled = True
        Me.cmb013MEN040F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb013MEN040F010.KeyDownDropDown = True
        Me.cmb013MEN040F010.Location = New System.Drawing.Point(130, 439)
        Me.cmb013MEN040F010.MaxLength = 6
        Me.cmb013MEN040F010.Name = CONST_CMB013MEN040F010
        Me.cmb013MEN040F010.Size = New System.Drawing.Size(95, 23)
        Me.cmb013MEN040F010.TabIndex = 12
        Me.cmb013MEN040F010.ValueMember = "ICD10_CD"
        '
        'btn014MEN040F010
        '
        Me.btn014MEN040F010.ButtonText = "ＩＣＤ９"
        Me.btn014MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn014MEN040F010.Location = New System.Drawing.Point(11, 464)
        Me.btn014MEN040F010.Name = "btn014MEN040F010"
        Me.btn014MEN040F010.Size = New System.Drawing.Size(115, 23)
        Me.btn014MEN040F010.TabIndex = 13
        Me.btn014MEN040F010.TabStop = False
        '
        'cmb015MEN040F010
        '
        Me.cmb015MEN040F010.ColWidths = New String() {"9", "40"}
        Me.cmb015MEN040F010.DisplayMember = "DISEASE_CD"
        Me.cmb015MEN040F010.DisplayMemberEx = "DISEASE_NM"
        Me.cmb015MEN040F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb015MEN040F010.DropDownWidth = 397
        Me.cmb015MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb015MEN040F010.FormattingEnabled = True
        Me.cmb015MEN040F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb015MEN040F010.Location = New System.Drawing.Point(130, 464)
        Me.cmb015MEN040F010.MaxLength = 9
        Me.cmb015MEN040F010.Name = "cmb015MEN040F010"
        Me.cmb015MEN040F010.Size = New System.Drawing.Size(95, 23)
        Me.cmb015MEN040F010.TabIndex = 14
        Me.cmb015MEN040F010.ValueMember = "DISEASE_CD"
        '
        'txt016MEN040F010
        '
        Me.txt016MEN040F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt016MEN040F010.Location = New System.Drawing.Point(226, 444)
        Me.txt016MEN040F010.MaxLength = 50
        Me.txt016MEN040F010.Multiline = True
        Me.txt016MEN040F010.Name = "txt016MEN040F010"
        Me.txt016MEN040F010.Size = New System.Drawing.Size(649, 37)
        Me.txt016MEN040F010.TabIndex = 15
        '
        'btn017MEN040F010
        '
        Me.btn017MEN040F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn017MEN040F010.Location = New System.Drawing.Point(876, 442)
        Me.btn017MEN040F010.Name = CONST_BTN017MEN040F010
        Me.btn017MEN040F010.Size = New System.Drawing.Size(55, 40)
        Me.btn017MEN040F010.TabIndex = 16
        Me.btn017MEN040F010.TabStop = False
        Me.btn017MEN040F010.Text = "名称検索"
        Me.btn017MEN040F010.UseVisualStyleBackColor = True
        '
        'lbl018MEN040F010
        '
        Me.lbl018MEN040F010.Location = New System.Drawing.Point(12, 492)
        Me.lbl018MEN040F010.Name = "lbl018MEN040F010"
        Me.lbl018MEN040F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl018MEN040F010.TabIndex = 17
        Me.lbl018MEN040F010.Text = "   転    帰"
        '
        'cmb019MEN040F010
        '
        Me.cmb019MEN040F010.ColWidths = New String() {"2", "40"}
        Me.cmb019MEN040F010.DisplayMember = "DISEASE_OUTCOME_CD"
        Me.cmb019MEN040F010.DisplayMemberEx = "DISEASE_OUTCOME_NM"
        Me.cmb019MEN040F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb019MEN040F010.DropDownWidth = 343
        Me.cmb019MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb019MEN040F010.FormattingEnabled = True
        Me.cmb019MEN040F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb019MEN040F010.LinkControl = "lbl020MEN040F010"
        Me.cmb019MEN040F010.Location = New System.Drawing.Point(130, 489)
        Me.cmb019MEN040F010.MaxLength = 2
        Me.cmb019MEN040F010.Name = "cmb019MEN040F010"
        Me.cmb019MEN040F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb019MEN040F010.TabIndex = 18
        Me.cmb019MEN040F010.ValueMember = "DISEASE_OUTCOME_CD"
        '
        'lbl020MEN040F010
        '
        Me.lbl020MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl020MEN040F010.Location = New System.Drawing.Point(176, 490)
        Me.lbl020MEN040F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl020MEN040F010.Name = "lbl020MEN040F010"
        Me.lbl020MEN040F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl020MEN040F010.TabIndex = 19
        Me.lbl020MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl021MEN040F010
        '
        Me.lbl021MEN040F010.Location = New System.Drawing.Point(357, 493)
        Me.lbl021MEN040F010.Name = "lbl021MEN040F010"
        Me.lbl021MEN040F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl021MEN040F010.TabIndex = 20
        Me.lbl021MEN040F010.Text = "複数分類"
        '
        'txt022MEN040F010
        '
        Me.txt022MEN040F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt022MEN040F010.Location = New System.Drawing.Point(429, 490)
        Me.txt022MEN040F010.MaxLength = 6
        Me.txt022MEN040F010.Name = "txt022MEN040F010"
        Me.txt022MEN040F010.Size = New System.Drawing.Size(79, 22)
        Me.txt022MEN040F010.TabIndex = 21
        '
        'lbl023MEN040F010
        '
        Me.lbl023MEN040F010.Location = New System.Drawing.Point(524, 493)
        Me.lbl023MEN040F010.Name = "lbl023MEN040F010"
        Me.lbl023MEN040F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl023MEN040F010.TabIndex = 22
        Me.lbl023MEN040F010.Text = "診断日"
        '
        'dte024MEN040F010
        '
        Me.dte024MEN040F010.DateValue = New Date(CType(0, Long))
        Me.dte024MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte024MEN040F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte024MEN040F010.Location = New System.Drawing.Point(580, 489)
        Me.dte024MEN040F010.Name = "dte024MEN040F010"
        Me.dte024MEN040F010.Size = New System.Drawing.Size(111, 24)
        Me.dte024MEN040F010.TabIndex = 23
        '
        'lbl025MEN040F010
        '
        Me.lbl025MEN040F010.Location = New System.Drawing.Point(708, 493)
        Me.lbl025MEN040F010.Name = "lbl025MEN040F010"
        Me.lbl025MEN040F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl025MEN040F010.TabIndex = 24
        Me.lbl025MEN040F010.Text = "発症日"
        '
        'dte026MEN040F010
        '
        Me.dte026MEN040F010.DateValue = New Date(CType(0, Long))
        Me.dte026MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte026MEN040F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte026MEN040F010.Location = New System.Drawing.Point(764, 489)
        Me.dte026MEN040F010.Name = "dte026MEN040F010"
        Me.dte026MEN040F010.Size = New System.Drawing.Size(111, 24)
        Me.dte026MEN040F010.TabIndex = 25
        '
        'lbl027MEN040F010
        '
        Me.lbl027MEN040F010.Location = New System.Drawing.Point(895, 493)
        Me.lbl027MEN040F010.Name = "lbl027MEN040F010"
        Me.lbl027MEN040F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl027MEN040F010.TabIndex = 26
        Me.lbl027MEN040F010.Text = "終了日"
        '
        'dte028MEN040F010
        '
        Me.dte028MEN040F010.DateValue = New Date(CType(0, Long))
        Me.dte028MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte028MEN040F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte028MEN040F010.Location = New System.Drawing.Point(951, 489)
        Me.dte028MEN040F010.Name = "dte028MEN040F010"
        Me.dte028MEN040F010.Size = New System.Drawing.Size(111, 24)
        Me.dte028MEN040F010.TabIndex = 27
        '
        'btn029MEN040F010
        '
        Me.btn029MEN040F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn029MEN040F010.Location = New System.Drawing.Point(11, 514)
        Me.btn029MEN040F010.Name = "btn029MEN040F010"
        Me.btn029MEN040F010.Size = New System.Drawing.Size(115, 23)
        Me.btn029MEN040F010.TabIndex = 28
        Me.btn029MEN040F010.TabStop = False
        Me.btn029MEN040F010.Text = "修飾語"
        Me.btn029MEN040F010.UseVisualStyleBackColor = True
        '
        'btn030MEN040F010
        '
        Me.btn030MEN040F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn030MEN040F010.Location = New System.Drawing.Point(130, 514)
        Me.btn030MEN040F010.Name = "btn030MEN040F010"
        Me.btn030MEN040F010.Size = New System.Drawing.Size(95, 23)
        Me.btn030MEN040F010.TabIndex = 29
        Me.btn030MEN040F010.TabStop = False
        Me.btn030MEN040F010.UseVisualStyleBackColor = True
        '
        'btn031MEN040F010
        '
        Me.btn031MEN040F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn031MEN040F010.Location = New System.Drawing.Point(225, 514)
        Me.btn031MEN040F010.Name = "btn031MEN040F010"
        Me.btn031MEN040F010.Size = New System.Drawing.Size(95, 23)
        Me.btn031MEN040F010.TabIndex = 30
        Me.btn031MEN040F010.TabStop = False
        Me.btn031MEN040F010.UseVisualStyleBackColor = True
        '
        'btn032MEN040F010
        '
        Me.btn032MEN040F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn032MEN040F010.Location = New System.Drawing.Point(320, 514)
        Me.btn032MEN040F010.Name = "btn032MEN040F010"
        Me.btn032MEN040F010.Size = New System.Drawing.Size(95, 23)
        Me.btn032MEN040F010.TabIndex = 31
        Me.btn032MEN040F010.TabStop = False
        Me.btn032MEN040F010.UseVisualStyleBackColor = True
        '
        'btn033MEN040F010
        '
        Me.btn033MEN040F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn033MEN040F010.Location = New System.Drawing.Point(415, 514)
        Me.btn033MEN040F010.Name = "btn033MEN040F010"
        Me.btn033MEN040F010.Size = New System.Drawing.Size(95, 23)
        Me.btn033MEN040F010.TabIndex = 32
        Me.btn033MEN040F010.TabStop = False
        Me.btn033MEN040F010.UseVisualStyleBackColor = True
        '
        'btn034MEN040F010
        '
        Me.btn034MEN040F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn034MEN040F010.Location = New System.Drawing.Point(510, 514)
        Me.btn034MEN040F010.Name = "btn034MEN040F010"
        Me.btn034MEN040F010.Size = New System.Drawing.Size(95, 23)
        Me.btn034MEN040F010.TabIndex = 33
        Me.btn034MEN040F010.TabStop = False
        Me.btn034MEN040F010.UseVisualStyleBackColor = True
        '
        'btn035MEN040F010
        '
        Me.btn035MEN040F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn035MEN040F010.Location = New System.Drawing.Point(605, 514)
        Me.btn035MEN040F010.Name = "btn035MEN040F010"
        Me.btn035MEN040F010.Size = New System.Drawing.Size(95, 23)
        Me.btn035MEN040F010.TabIndex = 34
        Me.btn035MEN040F010.TabStop = False
        Me.btn035MEN040F010.UseVisualStyleBackColor = True
        '
        'btn036MEN040F010
        '
        Me.btn036MEN040F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn036MEN040F010.Location = New System.Drawing.Point(700, 514)
        Me.btn036MEN040F010.Name = "btn036MEN040F010"
        Me.btn036MEN040F010.Size = New System.Drawing.Size(95, 23)
        Me.btn036MEN040F010.TabIndex = 35
        Me.btn036MEN040F010.TabStop = False
        Me.btn036MEN040F010.UseVisualStyleBackColor = True
        '
        'btn037MEN040F010
        '
        Me.btn037MEN040F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn037MEN040F010.Location = New System.Drawing.Point(795, 514)
        Me.btn037MEN040F010.Name = "btn037MEN040F010"
        Me.btn037MEN040F010.Size = New System.Drawing.Size(95, 23)
        Me.btn037MEN040F010.TabIndex = 36
        Me.btn037MEN040F010.TabStop = False
        Me.btn037MEN040F010.UseVisualStyleBackColor = True
        '
        'pnl038MEN040F010
        '
        Me.pnl038MEN040F010.Controls.Add(Me.tab039MEN040F010)
        Me.pnl038MEN040F010.Location = New System.Drawing.Point(0, 538)
        Me.pnl038MEN040F010.Name = "pnl038MEN040F010"
        Me.pnl038MEN040F010.Size = New System.Drawing.Size(906, 98)
        Me.pnl038MEN040F010.TabIndex = 37
        '
        'tab039MEN040F010
        '
        Me.tab039MEN040F010.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.tab039MEN040F010.Controls.Add(Me.tpg040MEN040F010)
        Me.tab039MEN040F010.Controls.Add(Me.tpg053MEN040F010)
        Me.tab039MEN040F010.Location = New System.Drawing.Point(0, -28)
        Me.tab039MEN040F010.Name = "tab039MEN040F010"
        Me.tab039MEN040F010.SelectedIndex = 0
        Me.tab039MEN040F010.Size = New System.Drawing.Size(909, 132)
        Me.tab039MEN040F010.TabIndex = 38
        Me.tab039MEN040F010.TabStop = False
        '
        'tpg040MEN040F010
        '
        Me.tpg040MEN040F010.Controls.Add(Me.txt052MEN040F010)
        Me.tpg040MEN040F010.Controls.Add(Me.cmb051MEN040F010)
        Me.tpg040MEN040F010.Controls.Add(Me.txt050MEN040F010)
        Me.tpg040MEN040F010.Controls.Add(Me.cmb049MEN040F010)
        Me.tpg040MEN040F010.Controls.Add(Me.btn048MEN040F010)
        Me.tpg040MEN040F010.Controls.Add(Me.txt047MEN040F010)
        Me.tpg040MEN040F010.Controls.Add(Me.lbl046MEN040F010)
        Me.tpg040MEN040F010.Controls.Add(Me.lbl045MEN040F010)
        Me.tpg040MEN040F010.Controls.Add(Me.cmb044MEN040F010)
        Me.tpg040MEN040F010.Controls.Add(Me.txt043MEN040F010)
        Me.tpg040MEN040F010.Controls.Add(Me.cmb042MEN040F010)
        Me.tpg040MEN040F010.Controls.Add(Me.btn041MEN040F010)
        Me.tpg040MEN040F010.Location = New System.Drawing.Point(4, 28)
        Me.tpg040MEN040F010.Name = "tpg040MEN040F010"
        Me.tpg040MEN040F010.Size = New System.Drawing.Size(901, 100)
        Me.tpg040MEN040F010.TabIndex = 0
        Me.tpg040MEN040F010.UseVisualStyleBackColor = True
        '
        'txt052MEN040F010
        '
        Me.txt052MEN040F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt052MEN040F010.Location = New System.Drawing.Point(176, 76)
        Me.txt052MEN040F010.MaxLength = 80
        Me.txt052MEN040F010.Name = "txt052MEN040F010"
        Me.txt052MEN040F010.Size = New System.Drawing.Size(695, 22)
        Me.txt052MEN040F010.TabIndex = 55
        '
        'cmb051MEN040F010
        '
        Me.cmb051MEN040F010.ColWidths = New String() {"1", "80"}
        Me.cmb051MEN040F010.DisplayMember = "CAUSE_4DIGS_CD"
        Me.cmb051MEN040F010.DisplayMemberEx = "CAUSE_4GRP_NM"
        Me.cmb051MEN040F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb051MEN040F010.DropDownWidth = 644
        Me.cmb051MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb051MEN040F010.FormattingEnabled = True
        Me.cmb051MEN040F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb051MEN040F010.LinkControl = "txt052MEN040F010"
        Me.cmb051MEN040F010.Location = New System.Drawing.Point(130, 76)
        Me.cmb051MEN040F010.MaxLength = 1
        Me.cmb051MEN040F010.Name = "cmb051MEN040F010"
        Me.cmb051MEN040F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb051MEN040F010.TabIndex = 54
        Me.cmb051MEN040F010.ValueMember = "CAUSE_4DIGS_CD"
        '
        'txt050MEN040F010
        '
        Me.txt050MEN040F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt050MEN040F010.Location = New System.Drawing.Point(177, 51)
        Me.txt050MEN040F010.MaxLength = 100
        Me.txt050MEN040F010.Name = "txt050MEN040F010"
        Me.txt050MEN040F010.Size = New System.Drawing.Size(694, 22)
        Me.txt050MEN040F010.TabIndex = 53
        '
        'cmb049MEN040F010
        '
        Me.cmb049MEN040F010.ColWidths = New String() {"3", "100"}
        Me.cmb049MEN040F010.DisplayMember = "CAUSE_GRP_CD"
        Me.cmb049MEN040F010.DisplayMemberEx = "CAUSE_GRP_NM"
        Me.cmb049MEN040F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb049MEN040F010.DropDownWidth = 815
        Me.cmb049MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb049MEN040F010.FormattingEnabled = True
        Me.cmb049MEN040F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb049MEN040F010.LinkControl = "txt050MEN040F010"
        Me.cmb049MEN040F010.Location = New System.Drawing.Point(126, 51)
        Me.cmb049MEN040F010.MaxLength = 3
        Me.cmb049MEN040F010.Name = "cmb049MEN040F010"
        Me.cmb049MEN040F010.Size = New System.Drawing.Size(48, 23)
        Me.cmb049MEN040F010.TabIndex = 52
        Me.cmb049MEN040F010.ValueMember = "CAUSE_GRP_CD"
        '
        'btn048MEN040F010
        '
        Me.btn048MEN040F010.ButtonText = "外因分類"
        Me.btn048MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn048MEN040F010.Location = New System.Drawing.Point(7, 51)
        Me.btn048MEN040F010.Name = "btn048MEN040F010"
        Me.btn048MEN040F010.Size = New System.Drawing.Size(115, 23)
        Me.btn048MEN040F010.TabIndex = 51
        Me.btn048MEN040F010.TabStop = False
        '
        'txt047MEN040F010
        '
        Me.txt047MEN040F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt047MEN040F010.Location = New System.Drawing.Point(781, 26)
        Me.txt047MEN040F010.MaxLength = 10
        Me.txt047MEN040F010.Name = "txt047MEN040F010"
        Me.txt047MEN040F010.Size = New System.Drawing.Size(90, 22)
        Me.txt047MEN040F010.TabIndex = 50
        '
        'lbl046MEN040F010
        '
        Me.lbl046MEN040F010.Location = New System.Drawing.Point(709, 30)
        Me.lbl046MEN040F010.Name = "lbl046MEN040F010"
        Me.lbl046MEN040F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl046MEN040F010.TabIndex = 49
        Me.lbl046MEN040F010.Text = "標本番号"
        '
        'lbl045MEN040F010
        '
        Me.lbl045MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl045MEN040F010.Location = New System.Drawing.Point(223, 27)
        Me.lbl045MEN040F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl045MEN040F010.Name = "lbl045MEN040F010"
        Me.lbl045MEN040F010.Size = New System.Drawing.Size(477, 20)
        Me.lbl045MEN040F010.TabIndex = 48
        Me.lbl045MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb044MEN040F010
        '
        Me.cmb044MEN040F010.ColWidths = New String() {"1", "100"}
        Me.cmb044MEN040F010.DisplayMember = "FORM6_CD"
        Me.cmb044MEN040F010.DisplayMemberEx = "FORM6_NM"
        Me.cmb044MEN040F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb044MEN040F010.DropDownWidth = 799
        Me.cmb044MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb044MEN040F010.FormattingEnabled = True
        Me.cmb044MEN040F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb044MEN040F010.LinkControl = "lbl045MEN040F010"
        Me.cmb044MEN040F010.Location = New System.Drawing.Point(177, 26)
        Me.cmb044MEN040F010.MaxLength = 1
        Me.cmb044MEN040F010.Name = "cmb044MEN040F010"
        Me.cmb044MEN040F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb044MEN040F010.TabIndex = 47
        Me.cmb044MEN040F010.ValueMember = "FORM6_CD"
        '
        'txt043MEN040F010
        '
        Me.txt043MEN040F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt043MEN040F010.Location = New System.Drawing.Point(223, 1)
        Me.txt043MEN040F010.MaxLength = 100
        Me.txt043MEN040F010.Name = "txt043MEN040F010"
        Me.txt043MEN040F010.Size = New System.Drawing.Size(648, 22)
        Me.txt043MEN040F010.TabIndex = 46
        '
        'cmb042MEN040F010
        '
        Me.cmb042MEN040F010.ColWidths = New String() {"7", "40", "50"}
        Me.cmb042MEN040F010.DisplayMember = "FORM_CD"
        Me.cmb042MEN040F010.DisplayMemberEx = "FORM_NM"
        Me.cmb042MEN040F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb042MEN040F010.DropDownWidth = 777
        Me.cmb042MEN040F010.FindChk = False
        Me.cmb042MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb042MEN040F010.FormattingEnabled = True
        Me.cmb042MEN040F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb042MEN040F010.KeyDownDropDown = True
        Me.cmb042MEN040F010.LinkControl = "txt043MEN040F010"
        Me.cmb042MEN040F010.Location = New System.Drawing.Point(126, 1)
        Me.cmb042MEN040F010.MaxLength = 7
        Me.cmb042MEN040F010.Name = "cmb042MEN040F010"
        Me.cmb042MEN040F010.Size = New System.Drawing.Size(95, 23)
        Me.cmb042MEN040F010.TabIndex = 45
        Me.cmb042MEN040F010.ValueMember = "FORM_CD"
        '
        'btn041MEN040F010
        '
        Me.btn041MEN040F010.ButtonText = "ＩＣＤＯ－Ｍ"
        Me.btn041MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn041MEN040F010.Location = New System.Drawing.Point(7, 1)
        Me.btn041MEN040F010.Name = "btn041MEN040F010"
        Me.btn041MEN040F010.Size = New System.Drawing.Size(115, 23)
        Me.btn041MEN040F010.TabIndex = 44
        Me.btn041MEN040F010.TabStop = False
        '
        'tpg053MEN040F010
        '
        Me.tpg053MEN040F010.Controls.Add(Me.lbl054MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl055MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl056MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl057MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl058MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl059MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl060MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl061MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl062MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl063MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl064MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl065MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl066MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl067MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl068MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl069MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl070MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl071MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl072MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl073MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl074MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl075MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl076MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl077MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl078MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl079MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl080MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl081MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl082MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl083MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl084MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl085MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl086MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl087MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl088MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl089MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl090MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl091MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl092MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl093MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl094MEN040F010)
        Me.tpg053MEN040F010.Controls.Add(Me.lbl095MEN040F010)
        Me.tpg053MEN040F010.Location = New System.Drawing.Point(4, 28)
        Me.tpg053MEN040F010.Name = "tpg053MEN040F010"
        Me.tpg053MEN040F010.Size = New System.Drawing.Size(901, 100)
        Me.tpg053MEN040F010.TabIndex = 1
        Me.tpg053MEN040F010.UseVisualStyleBackColor = True
        '
        'lbl054MEN040F010
        '
        Me.lbl054MEN040F010.AutoSize = True
        Me.lbl054MEN040F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl054MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl054MEN040F010.ForeColor = System.Drawing.Color.Green
        Me.lbl054MEN040F010.Location = New System.Drawing.Point(6, 3)
        Me.lbl054MEN040F010.Name = "lbl054MEN040F010"
        Me.lbl054MEN040F010.Size = New System.Drawing.Size(78, 18)
        Me.lbl054MEN040F010.TabIndex = 0
        Me.lbl054MEN040F010.Text = "病名分類"
        '
        'lbl055MEN040F010
        '
        Me.lbl055MEN040F010.Location = New System.Drawing.Point(83, 5)
        Me.lbl055MEN040F010.Name = "lbl055MEN040F010"
        Me.lbl055MEN040F010.Size = New System.Drawing.Size(47, 15)
        Me.lbl055MEN040F010.TabIndex = 1
        Me.lbl055MEN040F010.Text = "ICD10"
        '
        'lbl056MEN040F010
        '
        Me.lbl056MEN040F010.Location = New System.Drawing.Point(130, 5)
        Me.lbl056MEN040F010.Name = "lbl056MEN040F010"
        Me.lbl056MEN040F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl056MEN040F010.TabIndex = 2
        Me.lbl056MEN040F010.Text = "大"
        '
        'lbl057MEN040F010
        '
        Me.lbl057MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl057MEN040F010.Location = New System.Drawing.Point(154, 3)
        Me.lbl057MEN040F010.Name = "lbl057MEN040F010"
        Me.lbl057MEN040F010.Size = New System.Drawing.Size(47, 20)
        Me.lbl057MEN040F010.TabIndex = 3
        Me.lbl057MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl058MEN040F010
        '
        Me.lbl058MEN040F010.Location = New System.Drawing.Point(214, 5)
        Me.lbl058MEN040F010.Name = "lbl058MEN040F010"
        Me.lbl058MEN040F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl058MEN040F010.TabIndex = 4
        Me.lbl058MEN040F010.Text = "中"
        '
        'lbl059MEN040F010
        '
        Me.lbl059MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl059MEN040F010.Location = New System.Drawing.Point(238, 3)
        Me.lbl059MEN040F010.Name = "lbl059MEN040F010"
        Me.lbl059MEN040F010.Size = New System.Drawing.Size(47, 20)
        Me.lbl059MEN040F010.TabIndex = 5
        Me.lbl059MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl060MEN040F010
        '
        Me.lbl060MEN040F010.Location = New System.Drawing.Point(297, 5)
        Me.lbl060MEN040F010.Name = "lbl060MEN040F010"
        Me.lbl060MEN040F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl060MEN040F010.TabIndex = 6
        Me.lbl060MEN040F010.Text = "小"
        '
        'lbl061MEN040F010
        '
        Me.lbl061MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl061MEN040F010.Location = New System.Drawing.Point(320, 3)
        Me.lbl061MEN040F010.Name = "lbl061MEN040F010"
        Me.lbl061MEN040F010.Size = New System.Drawing.Size(47, 20)
        Me.lbl061MEN040F010.TabIndex = 7
        Me.lbl061MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl062MEN040F010
        '
        Me.lbl062MEN040F010.Location = New System.Drawing.Point(379, 5)
        Me.lbl062MEN040F010.Name = "lbl062MEN040F010"
        Me.lbl062MEN040F010.Size = New System.Drawing.Size(31, 15)
        Me.lbl062MEN040F010.TabIndex = 8
        Me.lbl062MEN040F010.Text = "300"
        '
        'lbl063MEN040F010
        '
        Me.lbl063MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl063MEN040F010.Location = New System.Drawing.Point(410, 3)
        Me.lbl063MEN040F010.Name = "lbl063MEN040F010"
        Me.lbl063MEN040F010.Size = New System.Drawing.Size(47, 20)
        Me.lbl063MEN040F010.TabIndex = 9
        Me.lbl063MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl064MEN040F010
        '
        Me.lbl064MEN040F010.Location = New System.Drawing.Point(470, 5)
        Me.lbl064MEN040F010.Name = "lbl064MEN040F010"
        Me.lbl064MEN040F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl064MEN040F010.TabIndex = 10
        Me.lbl064MEN040F010.Text = "死因分類"
        '
        'lbl065MEN040F010
        '
        Me.lbl065MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl065MEN040F010.Location = New System.Drawing.Point(547, 3)
        Me.lbl065MEN040F010.Name = "lbl065MEN040F010"
        Me.lbl065MEN040F010.Size = New System.Drawing.Size(47, 20)
        Me.lbl065MEN040F010.TabIndex = 11
        Me.lbl065MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl066MEN040F010
        '
        Me.lbl066MEN040F010.Location = New System.Drawing.Point(130, 29)
        Me.lbl066MEN040F010.Name = "lbl066MEN040F010"
        Me.lbl066MEN040F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl066MEN040F010.TabIndex = 12
        Me.lbl066MEN040F010.Text = "ａ"
        '
        'lbl067MEN040F010
        '
        Me.lbl067MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl067MEN040F010.Location = New System.Drawing.Point(154, 27)
        Me.lbl067MEN040F010.Name = "lbl067MEN040F010"
        Me.lbl067MEN040F010.Size = New System.Drawing.Size(47, 20)
        Me.lbl067MEN040F010.TabIndex = 13
        Me.lbl067MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl068MEN040F010
        '
        Me.lbl068MEN040F010.Location = New System.Drawing.Point(214, 29)
        Me.lbl068MEN040F010.Name = "lbl068MEN040F010"
        Me.lbl068MEN040F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl068MEN040F010.TabIndex = 14
        Me.lbl068MEN040F010.Text = "ｂ"
        '
        'lbl069MEN040F010
        '
        Me.lbl069MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl069MEN040F010.Location = New System.Drawing.Point(238, 27)
        Me.lbl069MEN040F010.Name = "lbl069MEN040F010"
        Me.lbl069MEN040F010.Size = New System.Drawing.Size(47, 20)
        Me.lbl069MEN040F010.TabIndex = 15
        Me.lbl069MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl070MEN040F010
        '
        Me.lbl070MEN040F010.Location = New System.Drawing.Point(297, 29)
        Me.lbl070MEN040F010.Name = "lbl070MEN040F010"
        Me.lbl070MEN040F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl070MEN040F010.TabIndex = 16
        Me.lbl070MEN040F010.Text = "ｃ"
        '
        'lbl071MEN040F010
        '
        Me.lbl071MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl071MEN040F010.Location = New System.Drawing.Point(320, 27)
        Me.lbl071MEN040F010.Name = "lbl071MEN040F010"
        Me.lbl071MEN040F010.Size = New System.Drawing.Size(47, 20)
        Me.lbl071MEN040F010.TabIndex = 17
        Me.lbl071MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl072MEN040F010
        '
        Me.lbl072MEN040F010.Location = New System.Drawing.Point(83, 53)
        Me.lbl072MEN040F010.Name = "lbl072MEN040F010"
        Me.lbl072MEN040F010.Size = New System.Drawing.Size(47, 15)
        Me.lbl072MEN040F010.TabIndex = 18
        Me.lbl072MEN040F010.Text = " ICD9"
        '
        'lbl073MEN040F010
        '
        Me.lbl073MEN040F010.Location = New System.Drawing.Point(130, 53)
        Me.lbl073MEN040F010.Name = "lbl073MEN040F010"
        Me.lbl073MEN040F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl073MEN040F010.TabIndex = 19
        Me.lbl073MEN040F010.Text = "大"
        '
        'lbl074MEN040F010
        '
        Me.lbl074MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl074MEN040F010.Location = New System.Drawing.Point(154, 51)
        Me.lbl074MEN040F010.Name = "lbl074MEN040F010"
        Me.lbl074MEN040F010.Size = New System.Drawing.Size(47, 20)
        Me.lbl074MEN040F010.TabIndex = 20
        Me.lbl074MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl075MEN040F010
        '
        Me.lbl075MEN040F010.Location = New System.Drawing.Point(214, 53)
        Me.lbl075MEN040F010.Name = "lbl075MEN040F010"
        Me.lbl075MEN040F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl075MEN040F010.TabIndex = 21
        Me.lbl075MEN040F010.Text = "中"
        '
        'lbl076MEN040F010
        '
        Me.lbl076MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl076MEN040F010.Location = New System.Drawing.Point(238, 51)
        Me.lbl076MEN040F010.Name = "lbl076MEN040F010"
        Me.lbl076MEN040F010.Size = New System.Drawing.Size(47, 20)
        Me.lbl076MEN040F010.TabIndex = 22
        Me.lbl076MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl077MEN040F010
        '
        Me.lbl077MEN040F010.Location = New System.Drawing.Point(379, 53)
        Me.lbl077MEN040F010.Name = "lbl077MEN040F010"
        Me.lbl077MEN040F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl077MEN040F010.TabIndex = 23
        Me.lbl077MEN040F010.Text = "ICD9補助"
        '
        'lbl078MEN040F010
        '
        Me.lbl078MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl078MEN040F010.Location = New System.Drawing.Point(456, 51)
        Me.lbl078MEN040F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl078MEN040F010.Name = "lbl078MEN040F010"
        Me.lbl078MEN040F010.Size = New System.Drawing.Size(47, 20)
        Me.lbl078MEN040F010.TabIndex = 24
        Me.lbl078MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl079MEN040F010
        '
        Me.lbl079MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl079MEN040F010.Location = New System.Drawing.Point(507, 51)
        Me.lbl079MEN040F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl079MEN040F010.Name = "lbl079MEN040F010"
        Me.lbl079MEN040F010.Size = New System.Drawing.Size(47, 20)
        Me.lbl079MEN040F010.TabIndex = 25
        Me.lbl079MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl080MEN040F010
        '
        Me.lbl080MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl080MEN040F010.Location = New System.Drawing.Point(558, 51)
        Me.lbl080MEN040F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl080MEN040F010.Name = "lbl080MEN040F010"
        Me.lbl080MEN040F010.Size = New System.Drawing.Size(47, 20)
        Me.lbl080MEN040F010.TabIndex = 26
        Me.lbl080MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl081MEN040F010
        '
        Me.lbl081MEN040F010.AutoSize = True
        Me.lbl081MEN040F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl081MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl081MEN040F010.ForeColor = System.Drawing.Color.Green
        Me.lbl081MEN040F010.Location = New System.Drawing.Point(5, 77)
        Me.lbl081MEN040F010.Name = "lbl081MEN040F010"
        Me.lbl081MEN040F010.Size = New System.Drawing.Size(78, 18)
        Me.lbl081MEN040F010.TabIndex = 27
        Me.lbl081MEN040F010.Text = "外因分類"
        '
        'lbl082MEN040F010
        '
        Me.lbl082MEN040F010.Location = New System.Drawing.Point(83, 77)
        Me.lbl082MEN040F010.Name = "lbl082MEN040F010"
        Me.lbl082MEN040F010.Size = New System.Drawing.Size(47, 15)
        Me.lbl082MEN040F010.TabIndex = 28
        Me.lbl082MEN040F010.Text = "ICD10"
        '
        'lbl083MEN040F010
        '
        Me.lbl083MEN040F010.Location = New System.Drawing.Point(130, 77)
        Me.lbl083MEN040F010.Name = "lbl083MEN040F010"
        Me.lbl083MEN040F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl083MEN040F010.TabIndex = 29
        Me.lbl083MEN040F010.Text = "大"
        '
        'lbl084MEN040F010
        '
        Me.lbl084MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl084MEN040F010.Location = New System.Drawing.Point(154, 75)
        Me.lbl084MEN040F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl084MEN040F010.Name = "lbl084MEN040F010"
        Me.lbl084MEN040F010.Size = New System.Drawing.Size(47, 20)
        Me.lbl084MEN040F010.TabIndex = 30
        Me.lbl084MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl085MEN040F010
        '
        Me.lbl085MEN040F010.AutoEllipsis = True
        Me.lbl085MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl085MEN040F010.Location = New System.Drawing.Point(204, 75)
        Me.lbl085MEN040F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl085MEN040F010.Name = "lbl085MEN040F010"
        Me.lbl085MEN040F010.Size = New System.Drawing.Size(595, 20)
        Me.lbl085MEN040F010.TabIndex = 31
        Me.lbl085MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl086MEN040F010
        '
        Me.lbl086MEN040F010.AutoSize = True
        Me.lbl086MEN040F010.Location = New System.Drawing.Point(809, 77)
        Me.lbl086MEN040F010.Name = "lbl086MEN040F010"
        Me.lbl086MEN040F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl086MEN040F010.TabIndex = 32
        Me.lbl086MEN040F010.Text = "死因"
        '
        'lbl087MEN040F010
        '
        Me.lbl087MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl087MEN040F010.Location = New System.Drawing.Point(848, 75)
        Me.lbl087MEN040F010.Name = "lbl087MEN040F010"
        Me.lbl087MEN040F010.Size = New System.Drawing.Size(47, 20)
        Me.lbl087MEN040F010.TabIndex = 33
        Me.lbl087MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl088MEN040F010
        '
        Me.lbl088MEN040F010.Location = New System.Drawing.Point(695, 5)
        Me.lbl088MEN040F010.Name = "lbl088MEN040F010"
        Me.lbl088MEN040F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl088MEN040F010.TabIndex = 34
        Me.lbl088MEN040F010.Text = "院内病名ｺｰﾄﾞ"
        '
        'lbl089MEN040F010
        '
        Me.lbl089MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl089MEN040F010.Location = New System.Drawing.Point(800, 3)
        Me.lbl089MEN040F010.Name = "lbl089MEN040F010"
        Me.lbl089MEN040F010.Size = New System.Drawing.Size(95, 20)
        Me.lbl089MEN040F010.TabIndex = 35
        Me.lbl089MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl090MEN040F010
        '
        Me.lbl090MEN040F010.Location = New System.Drawing.Point(728, 29)
        Me.lbl090MEN040F010.Name = "lbl090MEN040F010"
        Me.lbl090MEN040F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl090MEN040F010.TabIndex = 36
        Me.lbl090MEN040F010.Text = "管理番号"
        '
        'lbl091MEN040F010
        '
        Me.lbl091MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl091MEN040F010.Location = New System.Drawing.Point(800, 27)
        Me.lbl091MEN040F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl091MEN040F010.Name = "lbl091MEN040F010"
        Me.lbl091MEN040F010.Size = New System.Drawing.Size(20, 20)
        Me.lbl091MEN040F010.TabIndex = 37
        Me.lbl091MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl092MEN040F010
        '
        Me.lbl092MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl092MEN040F010.Location = New System.Drawing.Point(824, 27)
        Me.lbl092MEN040F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl092MEN040F010.Name = "lbl092MEN040F010"
        Me.lbl092MEN040F010.Size = New System.Drawing.Size(71, 20)
        Me.lbl092MEN040F010.TabIndex = 38
        Me.lbl092MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl093MEN040F010
        '
        Me.lbl093MEN040F010.Location = New System.Drawing.Point(695, 53)
        Me.lbl093MEN040F010.Name = "lbl093MEN040F010"
        Me.lbl093MEN040F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl093MEN040F010.TabIndex = 39
        Me.lbl093MEN040F010.Text = "ICDO管理番号"
        '
        'lbl094MEN040F010
        '
        Me.lbl094MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl094MEN040F010.Location = New System.Drawing.Point(800, 51)
        Me.lbl094MEN040F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl094MEN040F010.Name = "lbl094MEN040F010"
        Me.lbl094MEN040F010.Size = New System.Drawing.Size(20, 20)
        Me.lbl094MEN040F010.TabIndex = 40
        Me.lbl094MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl095MEN040F010
        '
        Me.lbl095MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl095MEN040F010.Location = New System.Drawing.Point(824, 51)
        Me.lbl095MEN040F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl095MEN040F010.Name = "lbl095MEN040F010"
        Me.lbl095MEN040F010.Size = New System.Drawing.Size(71, 20)
        Me.lbl095MEN040F010.TabIndex = 41
        Me.lbl095MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl096MEN040F010
        '
        Me.lbl096MEN040F010.Location = New System.Drawing.Point(133, 641)
        Me.lbl096MEN040F010.Name = "lbl096MEN040F010"
        Me.lbl096MEN040F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl096MEN040F010.TabIndex = 56
        Me.lbl096MEN040F010.Text = "原死因（"
        '
        'chk097MEN040F010
        '
        Me.chk097MEN040F010.LinkControls = New String(-1) {}
        Me.chk097MEN040F010.Location = New System.Drawing.Point(204, 640)
        Me.chk097MEN040F010.Name = "chk097MEN040F010"
        Me.chk097MEN040F010.Size = New System.Drawing.Size(58, 19)
        Me.chk097MEN040F010.TabIndex = 57
        Me.chk097MEN040F010.TabStop = False
        Me.chk097MEN040F010.Text = "病名"
        Me.chk097MEN040F010.UseVisualStyleBackColor = True
        '
        'chk098MEN040F010
        '
        Me.chk098MEN040F010.LinkControls = New String(-1) {}
        Me.chk098MEN040F010.Location = New System.Drawing.Point(265, 640)
        Me.chk098MEN040F010.Name = "chk098MEN040F010"
        Me.chk098MEN040F010.Size = New System.Drawing.Size(58, 19)
        Me.chk098MEN040F010.TabIndex = 58
        Me.chk098MEN040F010.TabStop = False
        Me.chk098MEN040F010.Text = "外因"
        Me.chk098MEN040F010.UseVisualStyleBackColor = True
        '
        'lbl099MEN040F010
        '
        Me.lbl099MEN040F010.Location = New System.Drawing.Point(318, 641)
        Me.lbl099MEN040F010.Name = "lbl099MEN040F010"
        Me.lbl099MEN040F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl099MEN040F010.TabIndex = 59
        Me.lbl099MEN040F010.Text = "）"
        '
        'lbl100MEN040F010
        '
        Me.lbl100MEN040F010.Location = New System.Drawing.Point(332, 641)
        Me.lbl100MEN040F010.Name = "lbl100MEN040F010"
        Me.lbl100MEN040F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl100MEN040F010.TabIndex = 60
        Me.lbl100MEN040F010.Text = "直接死因（"
        '
        'chk101MEN040F010
        '
        Me.chk101MEN040F010.LinkControls = New String(-1) {}
        Me.chk101MEN040F010.Location = New System.Drawing.Point(419, 640)
        Me.chk101MEN040F010.Name = "chk101MEN040F010"
        Me.chk101MEN040F010.Size = New System.Drawing.Size(58, 19)
        Me.chk101MEN040F010.TabIndex = 61
        Me.chk101MEN040F010.TabStop = False
        Me.chk101MEN040F010.Text = "病名"
        Me.chk101MEN040F010.UseVisualStyleBackColor = True
        '
        'lbl102MEN040F010
        '
        Me.lbl102MEN040F010.Location = New System.Drawing.Point(472, 641)
        Me.lbl102MEN040F010.Name = "lbl102MEN040F010"
        Me.lbl102MEN040F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl102MEN040F010.TabIndex = 62
        Me.lbl102MEN040F010.Text = "）"
        '
        'lbl103MEN040F010
        '
        Me.lbl103MEN040F010.Location = New System.Drawing.Point(558, 641)
        Me.lbl103MEN040F010.Name = "lbl103MEN040F010"
        Me.lbl103MEN040F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl103MEN040F010.TabIndex = 63
        Me.lbl103MEN040F010.Text = "備考１"
        '
        'txt104MEN040F010
        '
        Me.txt104MEN040F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt104MEN040F010.Location = New System.Drawing.Point(614, 638)
        Me.txt104MEN040F010.MaxLength = 10
        Me.txt104MEN040F010.Name = "txt104MEN040F010"
        Me.txt104MEN040F010.Size = New System.Drawing.Size(90, 22)
        Me.txt104MEN040F010.TabIndex = 64
        '
        'lbl105MEN040F010
        '
        Me.lbl105MEN040F010.Location = New System.Drawing.Point(729, 641)
        Me.lbl105MEN040F010.Name = "lbl105MEN040F010"
        Me.lbl105MEN040F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl105MEN040F010.TabIndex = 65
        Me.lbl105MEN040F010.Text = "備考２"
        '
        'txt106MEN040F010
        '
        Me.txt106MEN040F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt106MEN040F010.Location = New System.Drawing.Point(785, 638)
        Me.txt106MEN040F010.MaxLength = 10
        Me.txt106MEN040F010.Name = "txt106MEN040F010"
        Me.txt106MEN040F010.Size = New System.Drawing.Size(90, 22)
        Me.txt106MEN040F010.TabIndex = 66
        '
        'lbl107MEN040F010
        '
        Me.lbl107MEN040F010.Location = New System.Drawing.Point(925, 542)
        Me.lbl107MEN040F010.Name = "lbl107MEN040F010"
        Me.lbl107MEN040F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl107MEN040F010.TabIndex = 67
        Me.lbl107MEN040F010.Text = " がん登録"
        '
        'cmb108MEN040F010
        '
        Me.cmb108MEN040F010.ColWidths = New String() {"2", "20"}
        Me.cmb108MEN040F010.DisplayMember = "REG_STATUS_CD"
        Me.cmb108MEN040F010.DisplayMemberEx = "REG_STATUS_NM"
        Me.cmb108MEN040F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb108MEN040F010.DropDownWidth = 188
        Me.cmb108MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb108MEN040F010.FormattingEnabled = True
        Me.cmb108MEN040F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb108MEN040F010.LinkControl = "lbl109MEN040F010"
        Me.cmb108MEN040F010.Location = New System.Drawing.Point(1012, 538)
        Me.cmb108MEN040F010.MaxLength = 2
        Me.cmb108MEN040F010.Name = "cmb108MEN040F010"
        Me.cmb108MEN040F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb108MEN040F010.TabIndex = 68
        Me.cmb108MEN040F010.ValueMember = "REG_STATUS_CD"
        '
        'lbl109MEN040F010
        '
        Me.lbl109MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl109MEN040F010.Location = New System.Drawing.Point(1058, 539)
        Me.lbl109MEN040F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl109MEN040F010.Name = "lbl109MEN040F010"
        Me.lbl109MEN040F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl109MEN040F010.TabIndex = 69
        Me.lbl109MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl110MEN040F010
        '
        Me.lbl110MEN040F010.Location = New System.Drawing.Point(925, 567)
        Me.lbl110MEN040F010.Name = "lbl110MEN040F010"
        Me.lbl110MEN040F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl110MEN040F010.TabIndex = 70
        Me.lbl110MEN040F010.Text = "  抽出日"
        '
        'dte111MEN040F010
        '
        Me.dte111MEN040F010.DateValue = New Date(CType(0, Long))
        Me.dte111MEN040F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte111MEN040F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte111MEN040F010.Location = New System.Drawing.Point(1012, 564)
        Me.dte111MEN040F010.Name = "dte111MEN040F010"
        Me.dte111MEN040F010.Size = New System.Drawing.Size(111, 24)
        Me.dte111MEN040F010.TabIndex = 71
        '
        'lbl112MEN040F010
        '
        Me.lbl112MEN040F010.Location = New System.Drawing.Point(976, 592)
        Me.lbl112MEN040F010.Name = "lbl112MEN040F010"
        Me.lbl112MEN040F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl112MEN040F010.TabIndex = 72
        Me.lbl112MEN040F010.Text = "最終更新日"
        '
        'lbl113MEN040F010
        '
        Me.lbl113MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl113MEN040F010.Location = New System.Drawing.Point(1064, 590)
        Me.lbl113MEN040F010.Name = "lbl113MEN040F010"
        Me.lbl113MEN040F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl113MEN040F010.TabIndex = 73
        Me.lbl113MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl114MEN040F010
        '
        Me.lbl114MEN040F010.Location = New System.Drawing.Point(976, 617)
        Me.lbl114MEN040F010.Name = "lbl114MEN040F010"
        Me.lbl114MEN040F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl114MEN040F010.TabIndex = 74
        Me.lbl114MEN040F010.Text = "ﾃﾞｰﾀ取込日"
        '
        'lbl115MEN040F010
        '
        Me.lbl115MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl115MEN040F010.Location = New System.Drawing.Point(1064, 615)
        Me.lbl115MEN040F010.Name = "lbl115MEN040F010"
        Me.lbl115MEN040F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl115MEN040F010.TabIndex = 75
        Me.lbl115MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl116MEN040F010
        '
        Me.lbl116MEN040F010.Location = New System.Drawing.Point(976, 642)
        Me.lbl116MEN040F010.Name = "lbl116MEN040F010"
        Me.lbl116MEN040F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl116MEN040F010.TabIndex = 76
        Me.lbl116MEN040F010.Text = "新規登録日"
        '
        'lbl117MEN040F010
        '
        Me.lbl117MEN040F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl117MEN040F010.Location = New System.Drawing.Point(1064, 640)
        Me.lbl117MEN040F010.Name = "lbl117MEN040F010"
        Me.lbl117MEN040F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl117MEN040F010.TabIndex = 77
        Me.lbl117MEN040F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnl118MEN040F010
        '
        Me.pnl118MEN040F010.Controls.Add(Me.lbl119MEN040F010)
        Me.pnl118MEN040F010.Location = New System.Drawing.Point(892, 116)
        Me.pnl118MEN040F010.Name = "pnl118MEN040F010"
        Me.pnl118MEN040F010.Size = New System.Drawing.Size(72, 19)
        Me.pnl118MEN040F010.TabIndex = 78
        '
        'lbl119MEN040F010
        '
        Me.lbl119MEN040F010.Location = New System.Drawing.Point(2, 3)
        Me.lbl119MEN040F010.Name = "lbl119MEN040F010"
        Me.lbl119MEN040F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl119MEN040F010.TabIndex = 0
        Me.lbl119MEN040F010.Text = "死因"
        '
        'MEN040F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1154, 692)
        Me.Controls.Add(Me.pnl118MEN040F010)
        Me.Controls.Add(Me.lbl117MEN040F010)
        Me.Controls.Add(Me.lbl116MEN040F010)
        Me.Controls.Add(Me.lbl115MEN040F010)
        Me.Controls.Add(Me.lbl114MEN040F010)
        Me.Controls.Add(Me.lbl113MEN040F010)
        Me.Controls.Add(Me.lbl112MEN040F010)
        Me.Controls.Add(Me.dte111MEN040F010)
        Me.Controls.Add(Me.lbl110MEN040F010)
        Me.Controls.Add(Me.lbl109MEN040F010)
        Me.Controls.Add(Me.cmb108MEN040F010)
        Me.Controls.Add(Me.lbl107MEN040F010)
        Me.Controls.Add(Me.txt106MEN040F010)
        Me.Controls.Add(Me.lbl105MEN040F010)
        Me.Controls.Add(Me.txt104MEN040F010)
        Me.Controls.Add(Me.lbl103MEN040F010)
        Me.Controls.Add(Me.lbl102MEN040F010)
        Me.Controls.Add(Me.chk101MEN040F010)
        Me.Controls.Add(Me.lbl100MEN040F010)
        Me.Controls.Add(Me.lbl099MEN040F010)
        Me.Controls.Add(Me.chk098MEN040F010)
        Me.Controls.Add(Me.chk097MEN040F010)
        Me.Controls.Add(Me.lbl096MEN040F010)
        Me.Controls.Add(Me.pnl038MEN040F010)
        Me.Controls.Add(Me.btn037MEN040F010)
        Me.Controls.Add(Me.btn036MEN040F010)
        Me.Controls.Add(Me.btn035MEN040F010)
        Me.Controls.Add(Me.btn034MEN040F010)
        Me.Controls.Add(Me.btn033MEN040F010)
        Me.Controls.Add(Me.btn032MEN040F010)
        Me.Controls.Add(Me.btn031MEN040F010)
        Me.Controls.Add(Me.btn030MEN040F010)
        Me.Controls.Add(Me.btn029MEN040F010)
        Me.Controls.Add(Me.dte028MEN040F010)
        Me.Controls.Add(Me.lbl027MEN040F010)
        Me.Controls.Add(Me.dte026MEN040F010)
        Me.Controls.Add(Me.lbl025MEN040F010)
        Me.Controls.Add(Me.dte024MEN040F010)
        Me.Controls.Add(Me.lbl023MEN040F010)
        Me.Controls.Add(Me.txt022MEN040F010)
        Me.Controls.Add(Me.lbl021MEN040F010)
        Me.Controls.Add(Me.lbl020MEN040F010)
        Me.Controls.Add(Me.cmb019MEN040F010)
        Me.Controls.Add(Me.lbl018MEN040F010)
        Me.Controls.Add(Me.btn017MEN040F010)
        Me.Controls.Add(Me.txt016MEN040F010)
        Me.Controls.Add(Me.cmb015MEN040F010)
        Me.Controls.Add(Me.btn014MEN040F010)
        Me.Controls.Add(Me.cmb013MEN040F010)
        Me.Controls.Add(Me.btn012MEN040F010)
        Me.Controls.Add(Me.chk011MEN040F010)
        Me.Controls.Add(Me.chk010MEN040F010)
        Me.Controls.Add(Me.lbl009MEN040F010)
        Me.Controls.Add(Me.chk008MEN040F010)
        Me.Controls.Add(Me.chk007MEN040F010)
        Me.Controls.Add(Me.lbl006MEN040F010)
        Me.Controls.Add(Me.chk005MEN040F010)
        Me.Controls.Add(Me.lbl004MEN040F010)
        Me.Controls.Add(Me.cmb003MEN040F010)
        Me.Controls.Add(Me.lbl002MEN040F010)
        Me.Controls.Add(Me.dgv001MEN040F010)
        Me.Name = "MEN040F010"
        Me.Text = "病名情報"
        Me.Title = "病 名"
        Me.Controls.SetChildIndex(Me.dgv001MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl002MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.cmb003MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl004MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.chk005MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl006MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.chk007MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.chk008MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl009MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.chk010MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.chk011MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.btn012MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.cmb013MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.btn014MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.cmb015MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.txt016MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.btn017MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl018MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.cmb019MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl020MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl021MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.txt022MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl023MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.dte024MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl025MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.dte026MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl027MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.dte028MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.btn029MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.btn030MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.btn031MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.btn032MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.btn033MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.btn034MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.btn035MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.btn036MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.btn037MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.pnl038MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl096MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.chk097MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.chk098MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl099MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl100MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.chk101MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl102MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl103MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.txt104MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl105MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.txt106MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl107MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.cmb108MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl109MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl110MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.dte111MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl112MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl113MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl114MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl115MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl116MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.lbl117MEN040F010, 0)
        Me.Controls.SetChildIndex(Me.btn004MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn005MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F020, 0)
        Me.Controls.SetChildIndex(Me.btn012MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn025MEN000F040, 0)
        Me.Controls.SetChildIndex(Me.pnl026MEN000F040, 0)
        Me.Controls.SetChildIndex(Me.pnl118MEN040F010, 0)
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
        CType(Me.dgv001MEN040F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl038MEN040F010.ResumeLayout(False)
        Me.tab039MEN040F010.ResumeLayout(False)
        Me.tpg040MEN040F010.ResumeLayout(False)
        Me.tpg040MEN040F010.PerformLayout()
        Me.tpg053MEN040F010.ResumeLayout(False)
        Me.tpg053MEN040F010.PerformLayout()
        Me.pnl118MEN040F010.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
