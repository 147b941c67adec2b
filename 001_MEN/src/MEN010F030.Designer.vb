<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN010F030
    Inherits MEN.MEN000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lbl001MEN010F030 = New System.Windows.Forms.Label
        Me.lbl002MEN010F030 = New System.Windows.Forms.Label
        Me.lbl003MEN010F030 = New System.Windows.Forms.Label
        Me.lbl004MEN010F030 = New System.Windows.Forms.Label
        Me.lbl005MEN010F030 = New System.Windows.Forms.Label
        Me.grp006MEN010F030 = New System.Windows.Forms.GroupBox
        Me.rdo007MEN010F030 = New XCM.BT_RadioButton
        Me.lbl008MEN010F030 = New System.Windows.Forms.Label
        Me.num009MEN010F030 = New XCM.BT_Number
        Me.lbl010MEN010F030 = New System.Windows.Forms.Label
        Me.rdo011MEN010F030 = New XCM.BT_RadioButton
        Me.lbl012MEN010F030 = New System.Windows.Forms.Label
        Me.num013MEN010F030 = New XCM.BT_Number
        Me.lbl014MEN010F030 = New System.Windows.Forms.Label
        Me.dgv015MEN010F030 = New System.Windows.Forms.DataGridView
        Me.c01015MEN010F030 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02015MEN010F030 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03015MEN010F030 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04015MEN010F030 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05015MEN010F030 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c06015MEN010F030 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c07015MEN010F030 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c08015MEN010F030 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c09015MEN010F030 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c10015MEN010F030 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c11015MEN010F030 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c12015MEN010F030 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c13015MEN010F030 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp006MEN010F030.SuspendLayout()
        CType(Me.dgv015MEN010F030, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(990, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(193, 35)
        Me.lbl002MEN000F010.Text = "科 歴 複 写"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(193, 35)
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(1577, 4)
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(1577, 29)
        '
        'btn006MEN000F010
        '
        Me.btn006MEN000F010.Location = New System.Drawing.Point(1337, 61)
        '
        'btn007MEN000F010
        '
        Me.btn007MEN000F010.Location = New System.Drawing.Point(1427, 61)
        '
        'btn008MEN000F010
        '
        Me.btn008MEN000F010.Location = New System.Drawing.Point(1517, 61)
        '
        'btn009MEN000F010
        '
        Me.btn009MEN000F010.Location = New System.Drawing.Point(1607, 61)
        '
        'btn010MEN000F010
        '
        Me.btn010MEN000F010.Location = New System.Drawing.Point(1697, 61)
        '
        'btn011MEN000F010
        '
        Me.btn011MEN000F010.Location = New System.Drawing.Point(1157, 107)
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Location = New System.Drawing.Point(1247, 107)
        '
        'btn013MEN000F010
        '
        Me.btn013MEN000F010.Location = New System.Drawing.Point(1337, 107)
        '
        'btn014MEN000F010
        '
        Me.btn014MEN000F010.Location = New System.Drawing.Point(1427, 107)
        '
        'btn015MEN000F010
        '
        Me.btn015MEN000F010.Location = New System.Drawing.Point(807, 7)
        Me.btn015MEN000F010.Visible = True
        '
        'btn016MEN000F010
        '
        Me.btn016MEN000F010.Location = New System.Drawing.Point(1517, 107)
        '
        'btn017MEN000F010
        '
        Me.btn017MEN000F010.Location = New System.Drawing.Point(1607, 107)
        '
        'btn018MEN000F010
        '
        Me.btn018MEN000F010.Location = New System.Drawing.Point(898, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(1697, 107)
        '
        'lbl001MEN010F030
        '
        Me.lbl001MEN010F030.Location = New System.Drawing.Point(12, 67)
        Me.lbl001MEN010F030.Name = "lbl001MEN010F030"
        Me.lbl001MEN010F030.Size = New System.Drawing.Size(103, 15)
        Me.lbl001MEN010F030.TabIndex = 1
        Me.lbl001MEN010F030.Text = "入退院歴番号"
        '
        'lbl002MEN010F030
        '
        Me.lbl002MEN010F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl002MEN010F030.Location = New System.Drawing.Point(115, 64)
        Me.lbl002MEN010F030.Name = "lbl002MEN010F030"
        Me.lbl002MEN010F030.Size = New System.Drawing.Size(44, 21)
        Me.lbl002MEN010F030.TabIndex = 2
        Me.lbl002MEN010F030.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl003MEN010F030
        '
        Me.lbl003MEN010F030.Location = New System.Drawing.Point(165, 67)
        Me.lbl003MEN010F030.Name = "lbl003MEN010F030"
        Me.lbl003MEN010F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl003MEN010F030.TabIndex = 3
        Me.lbl003MEN010F030.Text = "科歴番号"
        '
        'lbl004MEN010F030
        '
        Me.lbl004MEN010F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004MEN010F030.Location = New System.Drawing.Point(239, 64)
        Me.lbl004MEN010F030.Name = "lbl004MEN010F030"
        Me.lbl004MEN010F030.Size = New System.Drawing.Size(44, 21)
        Me.lbl004MEN010F030.TabIndex = 4
        Me.lbl004MEN010F030.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl005MEN010F030
        '
        Me.lbl005MEN010F030.Location = New System.Drawing.Point(289, 67)
        Me.lbl005MEN010F030.Name = "lbl005MEN010F030"
        Me.lbl005MEN010F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl005MEN010F030.TabIndex = 5
        Me.lbl005MEN010F030.Text = "の科歴を"
        '
        'grp006MEN010F030
        '
        Me.grp006MEN010F030.Controls.Add(Me.rdo007MEN010F030)
        Me.grp006MEN010F030.Controls.Add(Me.lbl008MEN010F030)
        Me.grp006MEN010F030.Controls.Add(Me.num009MEN010F030)
        Me.grp006MEN010F030.Controls.Add(Me.lbl010MEN010F030)
        Me.grp006MEN010F030.Controls.Add(Me.rdo011MEN010F030)
        Me.grp006MEN010F030.Controls.Add(Me.lbl012MEN010F030)
        Me.grp006MEN010F030.Controls.Add(Me.num013MEN010F030)
        Me.grp006MEN010F030.Controls.Add(Me.lbl014MEN010F030)
        Me.grp006MEN010F030.Location = New System.Drawing.Point(366, 54)
        Me.grp006MEN010F030.Name = "grp006MEN010F030"
        Me.grp006MEN010F030.Size = New System.Drawing.Size(373, 63)
        Me.grp006MEN010F030.TabIndex = 6
        Me.grp006MEN010F030.TabStop = False
        '
        'rdo007MEN010F030
        '
        Me.rdo007MEN010F030.AutoSize = True
        Me.rdo007MEN010F030.BackColorLinkControls = New String(-1) {}
        Me.rdo007MEN010F030.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo007MEN010F030.LinkControls = New String() {"num009MEN010F030", "dgv015MEN010F030"}
        Me.rdo007MEN010F030.Location = New System.Drawing.Point(9, 15)
        Me.rdo007MEN010F030.Name = "rdo007MEN010F030"
        Me.rdo007MEN010F030.Size = New System.Drawing.Size(14, 13)
        Me.rdo007MEN010F030.TabIndex = 0
        Me.rdo007MEN010F030.UseVisualStyleBackColor = True
        '
        'lbl008MEN010F030
        '
        Me.lbl008MEN010F030.Location = New System.Drawing.Point(27, 14)
        Me.lbl008MEN010F030.Name = "lbl008MEN010F030"
        Me.lbl008MEN010F030.Size = New System.Drawing.Size(103, 15)
        Me.lbl008MEN010F030.TabIndex = 1
        Me.lbl008MEN010F030.Text = "入退院歴番号"
        '
        'num009MEN010F030
        '
        Me.num009MEN010F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num009MEN010F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num009MEN010F030.Location = New System.Drawing.Point(131, 11)
        Me.num009MEN010F030.Maximum = "999"
        Me.num009MEN010F030.MaxLength = 3
        Me.num009MEN010F030.Minimum = "1"
        Me.num009MEN010F030.Name = "num009MEN010F030"
        Me.num009MEN010F030.Size = New System.Drawing.Size(45, 22)
        Me.num009MEN010F030.TabIndex = 2
        Me.num009MEN010F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl010MEN010F030
        '
        Me.lbl010MEN010F030.Location = New System.Drawing.Point(177, 14)
        Me.lbl010MEN010F030.Name = "lbl010MEN010F030"
        Me.lbl010MEN010F030.Size = New System.Drawing.Size(119, 15)
        Me.lbl010MEN010F030.TabIndex = 3
        Me.lbl010MEN010F030.Text = "に複写します。"
        '
        'rdo011MEN010F030
        '
        Me.rdo011MEN010F030.AutoSize = True
        Me.rdo011MEN010F030.BackColorLinkControls = New String(-1) {}
        Me.rdo011MEN010F030.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo011MEN010F030.LinkControls = New String() {"num013MEN010F030"}
        Me.rdo011MEN010F030.Location = New System.Drawing.Point(9, 41)
        Me.rdo011MEN010F030.Name = "rdo011MEN010F030"
        Me.rdo011MEN010F030.Size = New System.Drawing.Size(14, 13)
        Me.rdo011MEN010F030.TabIndex = 4
        Me.rdo011MEN010F030.UseVisualStyleBackColor = True
        '
        'lbl012MEN010F030
        '
        Me.lbl012MEN010F030.Location = New System.Drawing.Point(27, 40)
        Me.lbl012MEN010F030.Name = "lbl012MEN010F030"
        Me.lbl012MEN010F030.Size = New System.Drawing.Size(103, 15)
        Me.lbl012MEN010F030.TabIndex = 5
        Me.lbl012MEN010F030.Text = "入退院歴番号"
        '
        'num013MEN010F030
        '
        Me.num013MEN010F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num013MEN010F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num013MEN010F030.Location = New System.Drawing.Point(131, 37)
        Me.num013MEN010F030.Maximum = "999"
        Me.num013MEN010F030.MaxLength = 3
        Me.num013MEN010F030.Minimum = "1"
        Me.num013MEN010F030.Name = "num013MEN010F030"
        Me.num013MEN010F030.Size = New System.Drawing.Size(45, 22)
        Me.num013MEN010F030.TabIndex = 6
        Me.num013MEN010F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl014MEN010F030
        '
        Me.lbl014MEN010F030.Location = New System.Drawing.Point(177, 40)
        Me.lbl014MEN010F030.Name = "lbl014MEN010F030"
        Me.lbl014MEN010F030.Size = New System.Drawing.Size(167, 15)
        Me.lbl014MEN010F030.TabIndex = 7
        Me.lbl014MEN010F030.Text = "(新規)に複写します。"
        '
        'dgv015MEN010F030
        '
        Me.dgv015MEN010F030.AllowUserToAddRows = False
        Me.dgv015MEN010F030.AllowUserToDeleteRows = False
        Me.dgv015MEN010F030.AllowUserToResizeColumns = False
        Me.dgv015MEN010F030.AllowUserToResizeRows = False
        Me.dgv015MEN010F030.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv015MEN010F030.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01015MEN010F030, Me.c02015MEN010F030, Me.c03015MEN010F030, Me.c04015MEN010F030, Me.c05015MEN010F030, Me.c06015MEN010F030, Me.c07015MEN010F030, Me.c08015MEN010F030, Me.c09015MEN010F030, Me.c10015MEN010F030, Me.c11015MEN010F030, Me.c12015MEN010F030, Me.c13015MEN010F030})
        Me.dgv015MEN010F030.EnableHeadersVisualStyles = False
        Me.dgv015MEN010F030.Location = New System.Drawing.Point(8, 123)
        Me.dgv015MEN010F030.MultiSelect = False
        Me.dgv015MEN010F030.Name = "dgv015MEN010F030"
        Me.dgv015MEN010F030.ReadOnly = True
        Me.dgv015MEN010F030.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv015MEN010F030.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv015MEN010F030.RowTemplate.Height = 21
        Me.dgv015MEN010F030.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv015MEN010F030.Size = New System.Drawing.Size(975, 179)
        Me.dgv015MEN010F030.TabIndex = 7
        '
        'c01015MEN010F030
        '
        Me.c01015MEN010F030.DataPropertyName = "HSP_HISTORY_NO"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c01015MEN010F030.DefaultCellStyle = DataGridViewCellStyle2
        Me.c01015MEN010F030.FillWeight = 55.0!
        Me.c01015MEN010F030.HeaderText = "入番"
        Me.c01015MEN010F030.Name = "c01015MEN010F030"
        Me.c01015MEN010F030.ReadOnly = True
        Me.c01015MEN010F030.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01015MEN010F030.Width = 55
        '
        'c02015MEN010F030
        '
        Me.c02015MEN010F030.DataPropertyName = "BYOREKI_NO"
        Me.c02015MEN010F030.FillWeight = 95.0!
        Me.c02015MEN010F030.HeaderText = "病歴番号"
        Me.c02015MEN010F030.Name = "c02015MEN010F030"
        Me.c02015MEN010F030.ReadOnly = True
        Me.c02015MEN010F030.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02015MEN010F030.Width = 95
        '
        'c03015MEN010F030
        '
        Me.c03015MEN010F030.DataPropertyName = "DEPT_RNM"
        Me.c03015MEN010F030.FillWeight = 65.0!
        Me.c03015MEN010F030.HeaderText = "診療科"
        Me.c03015MEN010F030.Name = "c03015MEN010F030"
        Me.c03015MEN010F030.ReadOnly = True
        Me.c03015MEN010F030.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03015MEN010F030.Width = 65
        '
        'c04015MEN010F030
        '
        Me.c04015MEN010F030.DataPropertyName = "WARD_RNM"
        Me.c04015MEN010F030.FillWeight = 65.0!
        Me.c04015MEN010F030.HeaderText = "病棟"
        Me.c04015MEN010F030.Name = "c04015MEN010F030"
        Me.c04015MEN010F030.ReadOnly = True
        Me.c04015MEN010F030.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04015MEN010F030.Width = 65
        '
        'c05015MEN010F030
        '
        Me.c05015MEN010F030.DataPropertyName = "HSP_DT"
        Me.c05015MEN010F030.FillWeight = 95.0!
        Me.c05015MEN010F030.HeaderText = "入院日"
        Me.c05015MEN010F030.Name = "c05015MEN010F030"
        Me.c05015MEN010F030.ReadOnly = True
        Me.c05015MEN010F030.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05015MEN010F030.Width = 95
        '
        'c06015MEN010F030
        '
        Me.c06015MEN010F030.DataPropertyName = "OUT_HSP_DT"
        Me.c06015MEN010F030.FillWeight = 95.0!
        Me.c06015MEN010F030.HeaderText = "退院日"
        Me.c06015MEN010F030.Name = "c06015MEN010F030"
        Me.c06015MEN010F030.ReadOnly = True
        Me.c06015MEN010F030.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06015MEN010F030.Width = 95
        '
        'c07015MEN010F030
        '
        Me.c07015MEN010F030.DataPropertyName = "HSP_CNL_RNM"
        Me.c07015MEN010F030.FillWeight = 65.0!
        Me.c07015MEN010F030.HeaderText = "入経路"
        Me.c07015MEN010F030.Name = "c07015MEN010F030"
        Me.c07015MEN010F030.ReadOnly = True
        Me.c07015MEN010F030.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07015MEN010F030.Width = 65
        '
        'c08015MEN010F030
        '
        Me.c08015MEN010F030.DataPropertyName = "OUT_HSP_CNL_RNM"
        Me.c08015MEN010F030.FillWeight = 65.0!
        Me.c08015MEN010F030.HeaderText = "退経路"
        Me.c08015MEN010F030.Name = "c08015MEN010F030"
        Me.c08015MEN010F030.ReadOnly = True
        Me.c08015MEN010F030.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08015MEN010F030.Width = 65
        '
        'c09015MEN010F030
        '
        Me.c09015MEN010F030.DataPropertyName = "OUT_HSP_OUTCOME_RNM"
        Me.c09015MEN010F030.FillWeight = 65.0!
        Me.c09015MEN010F030.HeaderText = "退転帰"
        Me.c09015MEN010F030.Name = "c09015MEN010F030"
        Me.c09015MEN010F030.ReadOnly = True
        Me.c09015MEN010F030.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c09015MEN010F030.Width = 65
        '
        'c10015MEN010F030
        '
        Me.c10015MEN010F030.DataPropertyName = "HSP_DAYS"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.NullValue = "0"
        Me.c10015MEN010F030.DefaultCellStyle = DataGridViewCellStyle3
        Me.c10015MEN010F030.FillWeight = 60.0!
        Me.c10015MEN010F030.HeaderText = "日数"
        Me.c10015MEN010F030.Name = "c10015MEN010F030"
        Me.c10015MEN010F030.ReadOnly = True
        Me.c10015MEN010F030.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c10015MEN010F030.Width = 60
        '
        'c11015MEN010F030
        '
        Me.c11015MEN010F030.DataPropertyName = "DOCTOR_NM"
        Me.c11015MEN010F030.FillWeight = 120.0!
        Me.c11015MEN010F030.HeaderText = "医師"
        Me.c11015MEN010F030.Name = "c11015MEN010F030"
        Me.c11015MEN010F030.ReadOnly = True
        Me.c11015MEN010F030.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c11015MEN010F030.Width = 120
        '
        'c12015MEN010F030
        '
        Me.c12015MEN010F030.DataPropertyName = "CHANGE_DEPT_CHK_NM"
        Me.c12015MEN010F030.FillWeight = 55.0!
        Me.c12015MEN010F030.HeaderText = "転科"
        Me.c12015MEN010F030.Name = "c12015MEN010F030"
        Me.c12015MEN010F030.ReadOnly = True
        Me.c12015MEN010F030.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c12015MEN010F030.Width = 55
        '
        'c13015MEN010F030
        '
        Me.c13015MEN010F030.DataPropertyName = "HOLD_DEPT_CHK_NM"
        Me.c13015MEN010F030.FillWeight = 55.0!
        Me.c13015MEN010F030.HeaderText = "兼科"
        Me.c13015MEN010F030.Name = "c13015MEN010F030"
        Me.c13015MEN010F030.ReadOnly = True
        Me.c13015MEN010F030.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c13015MEN010F030.Width = 55
        '
        'MEN010F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(990, 332)
        Me.Controls.Add(Me.dgv015MEN010F030)
        Me.Controls.Add(Me.grp006MEN010F030)
        Me.Controls.Add(Me.lbl005MEN010F030)
        Me.Controls.Add(Me.lbl004MEN010F030)
        Me.Controls.Add(Me.lbl003MEN010F030)
        Me.Controls.Add(Me.lbl002MEN010F030)
        Me.Controls.Add(Me.lbl001MEN010F030)
        Me.Name = "MEN010F030"
        Me.Text = "科歴複写"
        Me.Title = "科 歴 複 写"
        Me.Controls.SetChildIndex(Me.lbl001MEN010F030, 0)
        Me.Controls.SetChildIndex(Me.lbl002MEN010F030, 0)
        Me.Controls.SetChildIndex(Me.lbl003MEN010F030, 0)
        Me.Controls.SetChildIndex(Me.lbl004MEN010F030, 0)
        Me.Controls.SetChildIndex(Me.lbl005MEN010F030, 0)
        Me.Controls.SetChildIndex(Me.grp006MEN010F030, 0)
        Me.Controls.SetChildIndex(Me.dgv015MEN010F030, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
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
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp006MEN010F030.ResumeLayout(False)
        Me.grp006MEN010F030.PerformLayout()
        CType(Me.dgv015MEN010F030, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lbl001MEN010F030 As System.Windows.Forms.Label
    Private WithEvents lbl002MEN010F030 As System.Windows.Forms.Label
    Private WithEvents lbl003MEN010F030 As System.Windows.Forms.Label
    Private WithEvents lbl004MEN010F030 As System.Windows.Forms.Label
    Private WithEvents lbl005MEN010F030 As System.Windows.Forms.Label
    Private WithEvents grp006MEN010F030 As System.Windows.Forms.GroupBox
    Private WithEvents rdo007MEN010F030 As XCM.BT_RadioButton
    Private WithEvents lbl008MEN010F030 As System.Windows.Forms.Label
    Private WithEvents num009MEN010F030 As XCM.BT_Number
    Private WithEvents lbl010MEN010F030 As System.Windows.Forms.Label
    Private WithEvents rdo011MEN010F030 As XCM.BT_RadioButton
    Private WithEvents lbl012MEN010F030 As System.Windows.Forms.Label
    Private WithEvents num013MEN010F030 As XCM.BT_Number
    Private WithEvents lbl014MEN010F030 As System.Windows.Forms.Label
    Private WithEvents dgv015MEN010F030 As System.Windows.Forms.DataGridView
    Private WithEvents c01015MEN010F030 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c02015MEN010F030 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c03015MEN010F030 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c04015MEN010F030 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c05015MEN010F030 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c06015MEN010F030 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c07015MEN010F030 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c08015MEN010F030 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c09015MEN010F030 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c10015MEN010F030 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c11015MEN010F030 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c12015MEN010F030 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c13015MEN010F030 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
