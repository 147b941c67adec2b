Partial Class MEN110F010
    Inherits MEN000F040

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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgv001MEN110F010 = New System.Windows.Forms.DataGridView()
        Me.c01001MEN110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02001MEN110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03001MEN110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04001MEN110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05001MEN110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06001MEN110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07001MEN110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08001MEN110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09001MEN110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10001MEN110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11001MEN110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grp002MEN110F010 = New System.Windows.Forms.GroupBox()
        Me.lbl017MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl016MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl015MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl014MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl013MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl012MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl011MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl010MEN110F010 = New System.Windows.Forms.Label()
        Me.msk009MEN110F010 = New XCM.BT_Mask()
        Me.dte008MEN110F010 = New XCM.BT_Date()
        Me.lbl007MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl006MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl005MEN110F010 = New System.Windows.Forms.Label()
        Me.cmb004MEN110F010 = New XCM.BT_MultiComboBox()
        Me.lbl003MEN110F010 = New System.Windows.Forms.Label()
        Me.grp018MEN110F010 = New System.Windows.Forms.GroupBox()
        Me.lbl033MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl032MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl031MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl030MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl029MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl028MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl027MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl026MEN110F010 = New System.Windows.Forms.Label()
        Me.msk025MEN110F010 = New XCM.BT_Mask()
        Me.dte024MEN110F010 = New XCM.BT_Date()
        Me.lbl023MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl022MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl021MEN110F010 = New System.Windows.Forms.Label()
        Me.cmb020MEN110F010 = New XCM.BT_MultiComboBox()
        Me.lbl019MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl034MEN110F010 = New System.Windows.Forms.Label()
        Me.cmb035MEN110F010 = New XCM.BT_MultiComboBox()
        Me.lbl036MEN110F010 = New System.Windows.Forms.Label()
        Me.btn037MEN110F010 = New XCM.BT_Button()
        Me.num038MEN110F010 = New XCM.BT_Number()
        Me.lbl039MEN110F010 = New System.Windows.Forms.Label()
        Me.btn040MEN110F010 = New XCM.BT_Button()
        Me.msk041MEN110F010 = New XCM.BT_Mask()
        Me.lbl042MEN110F010 = New System.Windows.Forms.Label()
        Me.lbl043MEN110F010 = New System.Windows.Forms.Label()
        Me.pnl001MEN000F040.SuspendLayout()
        Me.pnl018MEN000F040.SuspendLayout()
        Me.pnl019MEN000F040.SuspendLayout()
        Me.pnl020MEN000F040.SuspendLayout()
        Me.pnl026MEN000F040.SuspendLayout()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv001MEN110F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp002MEN110F010.SuspendLayout()
        Me.grp018MEN110F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn017MEN000F040
        '
        Me.btn017MEN000F040.ForeColor = System.Drawing.Color.Red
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
        Me.pnl026MEN000F040.Location = New System.Drawing.Point(2, 252)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Text = "救 命"
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(1129, 114)
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(1129, 225)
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
        'dgv001MEN110F010
        '
        Me.dgv001MEN110F010.AllowUserToAddRows = False
        Me.dgv001MEN110F010.AllowUserToDeleteRows = False
        Me.dgv001MEN110F010.AllowUserToResizeColumns = False
        Me.dgv001MEN110F010.AllowUserToResizeRows = False
        Me.dgv001MEN110F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001MEN110F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001MEN110F010, Me.c02001MEN110F010, Me.c03001MEN110F010, Me.c04001MEN110F010, Me.c05001MEN110F010, Me.c06001MEN110F010, Me.c07001MEN110F010, Me.c08001MEN110F010, Me.c09001MEN110F010, Me.c10001MEN110F010, Me.c11001MEN110F010})
        Me.dgv001MEN110F010.EnableHeadersVisualStyles = False
        Me.dgv001MEN110F010.Location = New System.Drawing.Point(2, 114)
        Me.dgv001MEN110F010.MultiSelect = False
        Me.dgv001MEN110F010.Name = "dgv001MEN110F010"
        Me.dgv001MEN110F010.ReadOnly = True
        Me.dgv001MEN110F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv001MEN110F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv001MEN110F010.RowTemplate.Height = 21
        Me.dgv001MEN110F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001MEN110F010.Size = New System.Drawing.Size(1122, 135)
        Me.dgv001MEN110F010.StandardTab = True
        Me.dgv001MEN110F010.TabIndex = 1
        Me.dgv001MEN110F010.TabStop = False
        '
        'c01001MEN110F010
        '
        Me.c01001MEN110F010.DataPropertyName = "EMERGENCY_SERIAL_NO"
        Me.c01001MEN110F010.HeaderText = "連番"
        Me.c01001MEN110F010.Name = "c01001MEN110F010"
        Me.c01001MEN110F010.ReadOnly = True
        Me.c01001MEN110F010.Visible = False
        '
        'c02001MEN110F010
        '
        Me.c02001MEN110F010.DataPropertyName = "IN_METHOD_NM"
        Me.c02001MEN110F010.FillWeight = 170.0!
        Me.c02001MEN110F010.HeaderText = "入法"
        Me.c02001MEN110F010.Name = "c02001MEN110F010"
        Me.c02001MEN110F010.ReadOnly = True
        Me.c02001MEN110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02001MEN110F010.Width = 170
        '
        'c03001MEN110F010
        '
        Me.c03001MEN110F010.DataPropertyName = "ENTERING_DT"
        Me.c03001MEN110F010.FillWeight = 110.0!
        Me.c03001MEN110F010.HeaderText = "入室日時"
        Me.c03001MEN110F010.Name = "c03001MEN110F010"
        Me.c03001MEN110F010.ReadOnly = True
        Me.c03001MEN110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03001MEN110F010.Width = 110
        '
        'c04001MEN110F010
        '
        Me.c04001MEN110F010.DataPropertyName = "ENTERING_TIME"
        Me.c04001MEN110F010.FillWeight = 50.0!
        Me.c04001MEN110F010.HeaderText = ""
        Me.c04001MEN110F010.Name = "c04001MEN110F010"
        Me.c04001MEN110F010.ReadOnly = True
        Me.c04001MEN110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04001MEN110F010.Width = 50
        '
        'c05001MEN110F010
        '
        Me.c05001MEN110F010.DataPropertyName = "LEAVING_DT"
        Me.c05001MEN110F010.FillWeight = 110.0!
        Me.c05001MEN110F010.HeaderText = "退出日時"
        Me.c05001MEN110F010.Name = "c05001MEN110F010"
        Me.c05001MEN110F010.ReadOnly = True
        Me.c05001MEN110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05001MEN110F010.Width = 110
        '
        'c06001MEN110F010
        '
        Me.c06001MEN110F010.DataPropertyName = "LEAVING_TIME"
        Me.c06001MEN110F010.FillWeight = 50.0!
        Me.c06001MEN110F010.HeaderText = ""
        Me.c06001MEN110F010.Name = "c06001MEN110F010"
        Me.c06001MEN110F010.ReadOnly = True
        Me.c06001MEN110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06001MEN110F010.Width = 50
        '
        'c07001MEN110F010
        '
        Me.c07001MEN110F010.DataPropertyName = "OUT_METHOD_NM"
        Me.c07001MEN110F010.FillWeight = 170.0!
        Me.c07001MEN110F010.HeaderText = "出法"
        Me.c07001MEN110F010.Name = "c07001MEN110F010"
        Me.c07001MEN110F010.ReadOnly = True
        Me.c07001MEN110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07001MEN110F010.Width = 170
        '
        'c08001MEN110F010
        '
        Me.c08001MEN110F010.DataPropertyName = "IN_ROOM_DAYS"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c08001MEN110F010.DefaultCellStyle = DataGridViewCellStyle2
        Me.c08001MEN110F010.FillWeight = 80.0!
        Me.c08001MEN110F010.HeaderText = "在室日数"
        Me.c08001MEN110F010.Name = "c08001MEN110F010"
        Me.c08001MEN110F010.ReadOnly = True
        Me.c08001MEN110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08001MEN110F010.Width = 80
        '
        'c09001MEN110F010
        '
        Me.c09001MEN110F010.DataPropertyName = "MED_REQUIRED_TIME"
        Me.c09001MEN110F010.FillWeight = 80.0!
        Me.c09001MEN110F010.HeaderText = "所要時間"
        Me.c09001MEN110F010.Name = "c09001MEN110F010"
        Me.c09001MEN110F010.ReadOnly = True
        Me.c09001MEN110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c09001MEN110F010.Width = 80
        '
        'c10001MEN110F010
        '
        Me.c10001MEN110F010.DataPropertyName = "SEVERE_DIV_NM"
        Me.c10001MEN110F010.FillWeight = 170.0!
        Me.c10001MEN110F010.HeaderText = "重症"
        Me.c10001MEN110F010.Name = "c10001MEN110F010"
        Me.c10001MEN110F010.ReadOnly = True
        Me.c10001MEN110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c10001MEN110F010.Width = 170
        '
        'c11001MEN110F010
        '
        Me.c11001MEN110F010.HeaderText = ""
        Me.c11001MEN110F010.Name = "c11001MEN110F010"
        Me.c11001MEN110F010.ReadOnly = True
        Me.c11001MEN110F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c11001MEN110F010.Visible = False
        Me.c11001MEN110F010.Width = 108
        '
        'grp002MEN110F010
        '
        Me.grp002MEN110F010.Controls.Add(Me.lbl017MEN110F010)
        Me.grp002MEN110F010.Controls.Add(Me.lbl016MEN110F010)
        Me.grp002MEN110F010.Controls.Add(Me.lbl015MEN110F010)
        Me.grp002MEN110F010.Controls.Add(Me.lbl014MEN110F010)
        Me.grp002MEN110F010.Controls.Add(Me.lbl013MEN110F010)
        Me.grp002MEN110F010.Controls.Add(Me.lbl012MEN110F010)
        Me.grp002MEN110F010.Controls.Add(Me.lbl011MEN110F010)
        Me.grp002MEN110F010.Controls.Add(Me.lbl010MEN110F010)
        Me.grp002MEN110F010.Controls.Add(Me.msk009MEN110F010)
        Me.grp002MEN110F010.Controls.Add(Me.dte008MEN110F010)
        Me.grp002MEN110F010.Controls.Add(Me.lbl007MEN110F010)
        Me.grp002MEN110F010.Controls.Add(Me.lbl006MEN110F010)
        Me.grp002MEN110F010.Controls.Add(Me.lbl005MEN110F010)
        Me.grp002MEN110F010.Controls.Add(Me.cmb004MEN110F010)
        Me.grp002MEN110F010.Controls.Add(Me.lbl003MEN110F010)
        Me.grp002MEN110F010.Location = New System.Drawing.Point(93, 298)
        Me.grp002MEN110F010.Name = "grp002MEN110F010"
        Me.grp002MEN110F010.Size = New System.Drawing.Size(332, 102)
        Me.grp002MEN110F010.TabIndex = 2
        Me.grp002MEN110F010.TabStop = False
        '
        'lbl017MEN110F010
        '
        Me.lbl017MEN110F010.Location = New System.Drawing.Point(278, 76)
        Me.lbl017MEN110F010.Name = "lbl017MEN110F010"
        Me.lbl017MEN110F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl017MEN110F010.TabIndex = 14
        Me.lbl017MEN110F010.Text = ")"
        '
        'lbl016MEN110F010
        '
        Me.lbl016MEN110F010.AutoEllipsis = True
        Me.lbl016MEN110F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl016MEN110F010.Location = New System.Drawing.Point(245, 74)
        Me.lbl016MEN110F010.Name = "lbl016MEN110F010"
        Me.lbl016MEN110F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl016MEN110F010.TabIndex = 13
        Me.lbl016MEN110F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl015MEN110F010
        '
        Me.lbl015MEN110F010.Location = New System.Drawing.Point(232, 76)
        Me.lbl015MEN110F010.Name = "lbl015MEN110F010"
        Me.lbl015MEN110F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl015MEN110F010.TabIndex = 12
        Me.lbl015MEN110F010.Text = "("
        '
        'lbl014MEN110F010
        '
        Me.lbl014MEN110F010.Location = New System.Drawing.Point(199, 76)
        Me.lbl014MEN110F010.Name = "lbl014MEN110F010"
        Me.lbl014MEN110F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl014MEN110F010.TabIndex = 11
        Me.lbl014MEN110F010.Text = "ヶ月"
        '
        'lbl013MEN110F010
        '
        Me.lbl013MEN110F010.AutoEllipsis = True
        Me.lbl013MEN110F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl013MEN110F010.Location = New System.Drawing.Point(163, 74)
        Me.lbl013MEN110F010.Name = "lbl013MEN110F010"
        Me.lbl013MEN110F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl013MEN110F010.TabIndex = 10
        Me.lbl013MEN110F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl012MEN110F010
        '
        Me.lbl012MEN110F010.Location = New System.Drawing.Point(138, 76)
        Me.lbl012MEN110F010.Name = "lbl012MEN110F010"
        Me.lbl012MEN110F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl012MEN110F010.TabIndex = 9
        Me.lbl012MEN110F010.Text = "歳"
        '
        'lbl011MEN110F010
        '
        Me.lbl011MEN110F010.AutoEllipsis = True
        Me.lbl011MEN110F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl011MEN110F010.Location = New System.Drawing.Point(101, 74)
        Me.lbl011MEN110F010.Name = "lbl011MEN110F010"
        Me.lbl011MEN110F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl011MEN110F010.TabIndex = 8
        Me.lbl011MEN110F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl010MEN110F010
        '
        Me.lbl010MEN110F010.Location = New System.Drawing.Point(12, 76)
        Me.lbl010MEN110F010.Name = "lbl010MEN110F010"
        Me.lbl010MEN110F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl010MEN110F010.TabIndex = 7
        Me.lbl010MEN110F010.Text = "入室時年齢"
        '
        'msk009MEN110F010
        '
        Me.msk009MEN110F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk009MEN110F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk009MEN110F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk009MEN110F010.Location = New System.Drawing.Point(214, 44)
        Me.msk009MEN110F010.Mask = "99:99"
        Me.msk009MEN110F010.MaskMode = XCM.BT_Mask.Enm_MaskMode.eDatetime_HourMinute_Colon
        Me.msk009MEN110F010.Name = "msk009MEN110F010"
        Me.msk009MEN110F010.ResetOnSpace = False
        Me.msk009MEN110F010.Size = New System.Drawing.Size(48, 22)
        Me.msk009MEN110F010.TabIndex = 6
        Me.msk009MEN110F010.ValidatingType = GetType(Date)
        '
        'dte008MEN110F010
        '
        Me.dte008MEN110F010.DateValue = New Date(CType(0, Long))
        Me.dte008MEN110F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte008MEN110F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte008MEN110F010.Location = New System.Drawing.Point(101, 43)
        Me.dte008MEN110F010.Name = "dte008MEN110F010"
        Me.dte008MEN110F010.Size = New System.Drawing.Size(111, 24)
        Me.dte008MEN110F010.TabIndex = 5
        '
        'lbl007MEN110F010
        '
        Me.lbl007MEN110F010.Location = New System.Drawing.Point(60, 47)
        Me.lbl007MEN110F010.Name = "lbl007MEN110F010"
        Me.lbl007MEN110F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl007MEN110F010.TabIndex = 4
        Me.lbl007MEN110F010.Text = "時"
        '
        'lbl006MEN110F010
        '
        Me.lbl006MEN110F010.Location = New System.Drawing.Point(12, 47)
        Me.lbl006MEN110F010.Name = "lbl006MEN110F010"
        Me.lbl006MEN110F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl006MEN110F010.TabIndex = 3
        Me.lbl006MEN110F010.Text = "入室日"
        '
        'lbl005MEN110F010
        '
        Me.lbl005MEN110F010.AutoEllipsis = True
        Me.lbl005MEN110F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl005MEN110F010.Location = New System.Drawing.Point(144, 15)
        Me.lbl005MEN110F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl005MEN110F010.Name = "lbl005MEN110F010"
        Me.lbl005MEN110F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl005MEN110F010.TabIndex = 2
        Me.lbl005MEN110F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb004MEN110F010
        '
        Me.cmb004MEN110F010.ColWidths = New String() {"2", "40"}
        Me.cmb004MEN110F010.DisplayMember = "IN_METHOD_CD"
        Me.cmb004MEN110F010.DisplayMemberEx = "IN_METHOD_NM"
        Me.cmb004MEN110F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb004MEN110F010.DropDownWidth = 84
        Me.cmb004MEN110F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb004MEN110F010.FormattingEnabled = True
        Me.cmb004MEN110F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb004MEN110F010.LinkControl = "lbl005MEN110F010"
        Me.cmb004MEN110F010.Location = New System.Drawing.Point(101, 14)
        Me.cmb004MEN110F010.MaxLength = 2
        Me.cmb004MEN110F010.Name = "cmb004MEN110F010"
        Me.cmb004MEN110F010.Size = New System.Drawing.Size(40, 23)
        Me.cmb004MEN110F010.TabIndex = 1
        Me.cmb004MEN110F010.ValueMember = "IN_METHOD_CD"
        '
        'lbl003MEN110F010
        '
        Me.lbl003MEN110F010.Location = New System.Drawing.Point(12, 18)
        Me.lbl003MEN110F010.Name = "lbl003MEN110F010"
        Me.lbl003MEN110F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl003MEN110F010.TabIndex = 0
        Me.lbl003MEN110F010.Text = "入法"
        '
        'grp018MEN110F010
        '
        Me.grp018MEN110F010.Controls.Add(Me.lbl033MEN110F010)
        Me.grp018MEN110F010.Controls.Add(Me.lbl032MEN110F010)
        Me.grp018MEN110F010.Controls.Add(Me.lbl031MEN110F010)
        Me.grp018MEN110F010.Controls.Add(Me.lbl030MEN110F010)
        Me.grp018MEN110F010.Controls.Add(Me.lbl029MEN110F010)
        Me.grp018MEN110F010.Controls.Add(Me.lbl028MEN110F010)
        Me.grp018MEN110F010.Controls.Add(Me.lbl027MEN110F010)
        Me.grp018MEN110F010.Controls.Add(Me.lbl026MEN110F010)
        Me.grp018MEN110F010.Controls.Add(Me.msk025MEN110F010)
        Me.grp018MEN110F010.Controls.Add(Me.dte024MEN110F010)
        Me.grp018MEN110F010.Controls.Add(Me.lbl023MEN110F010)
        Me.grp018MEN110F010.Controls.Add(Me.lbl022MEN110F010)
        Me.grp018MEN110F010.Controls.Add(Me.lbl021MEN110F010)
        Me.grp018MEN110F010.Controls.Add(Me.cmb020MEN110F010)
        Me.grp018MEN110F010.Controls.Add(Me.lbl019MEN110F010)
        Me.grp018MEN110F010.Location = New System.Drawing.Point(431, 298)
        Me.grp018MEN110F010.Name = "grp018MEN110F010"
        Me.grp018MEN110F010.Size = New System.Drawing.Size(332, 102)
        Me.grp018MEN110F010.TabIndex = 3
        Me.grp018MEN110F010.TabStop = False
        '
        'lbl033MEN110F010
        '
        Me.lbl033MEN110F010.Location = New System.Drawing.Point(278, 76)
        Me.lbl033MEN110F010.Name = "lbl033MEN110F010"
        Me.lbl033MEN110F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl033MEN110F010.TabIndex = 14
        Me.lbl033MEN110F010.Text = ")"
        '
        'lbl032MEN110F010
        '
        Me.lbl032MEN110F010.AutoEllipsis = True
        Me.lbl032MEN110F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl032MEN110F010.Location = New System.Drawing.Point(245, 74)
        Me.lbl032MEN110F010.Name = "lbl032MEN110F010"
        Me.lbl032MEN110F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl032MEN110F010.TabIndex = 13
        Me.lbl032MEN110F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl031MEN110F010
        '
        Me.lbl031MEN110F010.Location = New System.Drawing.Point(232, 76)
        Me.lbl031MEN110F010.Name = "lbl031MEN110F010"
        Me.lbl031MEN110F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl031MEN110F010.TabIndex = 12
        Me.lbl031MEN110F010.Text = "("
        '
        'lbl030MEN110F010
        '
        Me.lbl030MEN110F010.Location = New System.Drawing.Point(199, 76)
        Me.lbl030MEN110F010.Name = "lbl030MEN110F010"
        Me.lbl030MEN110F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl030MEN110F010.TabIndex = 11
        Me.lbl030MEN110F010.Text = "ヶ月"
        '
        'lbl029MEN110F010
        '
        Me.lbl029MEN110F010.AutoEllipsis = True
        Me.lbl029MEN110F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl029MEN110F010.Location = New System.Drawing.Point(163, 74)
        Me.lbl029MEN110F010.Name = "lbl029MEN110F010"
        Me.lbl029MEN110F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl029MEN110F010.TabIndex = 10
        Me.lbl029MEN110F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl028MEN110F010
        '
        Me.lbl028MEN110F010.Location = New System.Drawing.Point(138, 76)
        Me.lbl028MEN110F010.Name = "lbl028MEN110F010"
        Me.lbl028MEN110F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl028MEN110F010.TabIndex = 9
        Me.lbl028MEN110F010.Text = "歳"
        '
        'lbl027MEN110F010
        '
        Me.lbl027MEN110F010.AutoEllipsis = True
        Me.lbl027MEN110F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl027MEN110F010.Location = New System.Drawing.Point(101, 74)
        Me.lbl027MEN110F010.Name = "lbl027MEN110F010"
        Me.lbl027MEN110F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl027MEN110F010.TabIndex = 8
        Me.lbl027MEN110F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl026MEN110F010
        '
        Me.lbl026MEN110F010.Location = New System.Drawing.Point(12, 76)
        Me.lbl026MEN110F010.Name = "lbl026MEN110F010"
        Me.lbl026MEN110F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl026MEN110F010.TabIndex = 7
        Me.lbl026MEN110F010.Text = "退室時年齢"
        '
        'msk025MEN110F010
        '
        Me.msk025MEN110F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk025MEN110F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk025MEN110F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk025MEN110F010.Location = New System.Drawing.Point(214, 44)
        Me.msk025MEN110F010.Mask = "99:99"
        Me.msk025MEN110F010.MaskMode = XCM.BT_Mask.Enm_MaskMode.eDatetime_HourMinute_Colon
        Me.msk025MEN110F010.Name = "msk025MEN110F010"
        Me.msk025MEN110F010.ResetOnSpace = False
        Me.msk025MEN110F010.Size = New System.Drawing.Size(48, 22)
        Me.msk025MEN110F010.TabIndex = 6
        Me.msk025MEN110F010.ValidatingType = GetType(Date)
        '
        'dte024MEN110F010
        '
        Me.dte024MEN110F010.DateValue = New Date(CType(0, Long))
        Me.dte024MEN110F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte024MEN110F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte024MEN110F010.Location = New System.Drawing.Point(101, 43)
        Me.dte024MEN110F010.Name = "dte024MEN110F010"
        Me.dte024MEN110F010.Size = New System.Drawing.Size(111, 24)
        Me.dte024MEN110F010.TabIndex = 5
        '
        'lbl023MEN110F010
        '
        Me.lbl023MEN110F010.Location = New System.Drawing.Point(60, 47)
        Me.lbl023MEN110F010.Name = "lbl023MEN110F010"
        Me.lbl023MEN110F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl023MEN110F010.TabIndex = 4
        Me.lbl023MEN110F010.Text = "時"
        '
        'lbl022MEN110F010
        '
        Me.lbl022MEN110F010.Location = New System.Drawing.Point(12, 47)
        Me.lbl022MEN110F010.Name = "lbl022MEN110F010"
        Me.lbl022MEN110F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl022MEN110F010.TabIndex = 3
        Me.lbl022MEN110F010.Text = "退室日"
        '
        'lbl021MEN110F010
        '
        Me.lbl021MEN110F010.AutoEllipsis = True
        Me.lbl021MEN110F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021MEN110F010.Location = New System.Drawing.Point(144, 15)
        Me.lbl021MEN110F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl021MEN110F010.Name = "lbl021MEN110F010"
        Me.lbl021MEN110F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl021MEN110F010.TabIndex = 2
        Me.lbl021MEN110F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb020MEN110F010
        '
        Me.cmb020MEN110F010.ColWidths = New String() {"2", "40"}
        Me.cmb020MEN110F010.DisplayMember = "OUT_METHOD_CD"
        Me.cmb020MEN110F010.DisplayMemberEx = "OUT_METHOD_NM"
        Me.cmb020MEN110F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb020MEN110F010.DropDownWidth = 84
        Me.cmb020MEN110F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb020MEN110F010.FormattingEnabled = True
        Me.cmb020MEN110F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb020MEN110F010.LinkControl = "lbl021MEN110F010"
        Me.cmb020MEN110F010.Location = New System.Drawing.Point(101, 14)
        Me.cmb020MEN110F010.MaxLength = 2
        Me.cmb020MEN110F010.Name = "cmb020MEN110F010"
        Me.cmb020MEN110F010.Size = New System.Drawing.Size(40, 23)
        Me.cmb020MEN110F010.TabIndex = 1
        Me.cmb020MEN110F010.ValueMember = "OUT_METHOD_CD"
        '
        'lbl019MEN110F010
        '
        Me.lbl019MEN110F010.Location = New System.Drawing.Point(12, 18)
        Me.lbl019MEN110F010.Name = "lbl019MEN110F010"
        Me.lbl019MEN110F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl019MEN110F010.TabIndex = 0
        Me.lbl019MEN110F010.Text = "出法"
        '
        'lbl034MEN110F010
        '
        Me.lbl034MEN110F010.Location = New System.Drawing.Point(769, 316)
        Me.lbl034MEN110F010.Name = "lbl034MEN110F010"
        Me.lbl034MEN110F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl034MEN110F010.TabIndex = 4
        Me.lbl034MEN110F010.Text = "重症区分"
        '
        'cmb035MEN110F010
        '
        Me.cmb035MEN110F010.ColWidths = New String() {"2", "40"}
        Me.cmb035MEN110F010.DisplayMember = "SEVERE_DIV_CD"
        Me.cmb035MEN110F010.DisplayMemberEx = "SEVERE_DIV_NM"
        Me.cmb035MEN110F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb035MEN110F010.DropDownWidth = 84
        Me.cmb035MEN110F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb035MEN110F010.FormattingEnabled = True
        Me.cmb035MEN110F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb035MEN110F010.LinkControl = "lbl036MEN110F010"
        Me.cmb035MEN110F010.Location = New System.Drawing.Point(860, 313)
        Me.cmb035MEN110F010.MaxLength = 2
        Me.cmb035MEN110F010.Name = "cmb035MEN110F010"
        Me.cmb035MEN110F010.Size = New System.Drawing.Size(40, 23)
        Me.cmb035MEN110F010.TabIndex = 5
        Me.cmb035MEN110F010.ValueMember = "SEVERE_DIV_CD"
        '
        'lbl036MEN110F010
        '
        Me.lbl036MEN110F010.AutoEllipsis = True
        Me.lbl036MEN110F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl036MEN110F010.Location = New System.Drawing.Point(903, 314)
        Me.lbl036MEN110F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl036MEN110F010.Name = "lbl036MEN110F010"
        Me.lbl036MEN110F010.Size = New System.Drawing.Size(170, 20)
        Me.lbl036MEN110F010.TabIndex = 6
        Me.lbl036MEN110F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn037MEN110F010
        '
        Me.btn037MEN110F010.ButtonText = "在室日数"
        Me.btn037MEN110F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn037MEN110F010.Location = New System.Drawing.Point(769, 341)
        Me.btn037MEN110F010.Name = "btn037MEN110F010"
        Me.btn037MEN110F010.Size = New System.Drawing.Size(85, 23)
        Me.btn037MEN110F010.TabIndex = 7
        Me.btn037MEN110F010.TabStop = False
        '
        'num038MEN110F010
        '
        Me.num038MEN110F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num038MEN110F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num038MEN110F010.Location = New System.Drawing.Point(860, 342)
        Me.num038MEN110F010.Maximum = "9999"
        Me.num038MEN110F010.MaxLength = 4
        Me.num038MEN110F010.Minimum = "0"
        Me.num038MEN110F010.Name = "num038MEN110F010"
        Me.num038MEN110F010.Size = New System.Drawing.Size(64, 22)
        Me.num038MEN110F010.TabIndex = 8
        Me.num038MEN110F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl039MEN110F010
        '
        Me.lbl039MEN110F010.Location = New System.Drawing.Point(925, 345)
        Me.lbl039MEN110F010.Name = "lbl039MEN110F010"
        Me.lbl039MEN110F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl039MEN110F010.TabIndex = 9
        Me.lbl039MEN110F010.Text = "日"
        '
        'btn040MEN110F010
        '
        Me.btn040MEN110F010.ButtonText = "所要時間"
        Me.btn040MEN110F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn040MEN110F010.Location = New System.Drawing.Point(769, 371)
        Me.btn040MEN110F010.Name = "btn040MEN110F010"
        Me.btn040MEN110F010.Size = New System.Drawing.Size(85, 23)
        Me.btn040MEN110F010.TabIndex = 10
        Me.btn040MEN110F010.TabStop = False
        '
        'msk041MEN110F010
        '
        Me.msk041MEN110F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk041MEN110F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk041MEN110F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk041MEN110F010.Location = New System.Drawing.Point(860, 372)
        Me.msk041MEN110F010.Mask = "9999:99"
        Me.msk041MEN110F010.MaskMode = XCM.BT_Mask.Enm_MaskMode.eFiexedCharacter
        Me.msk041MEN110F010.Name = "msk041MEN110F010"
        Me.msk041MEN110F010.ResetOnSpace = False
        Me.msk041MEN110F010.Size = New System.Drawing.Size(64, 22)
        Me.msk041MEN110F010.TabIndex = 11
        '
        'lbl042MEN110F010
        '
        Me.lbl042MEN110F010.Location = New System.Drawing.Point(958, 407)
        Me.lbl042MEN110F010.Name = "lbl042MEN110F010"
        Me.lbl042MEN110F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl042MEN110F010.TabIndex = 12
        Me.lbl042MEN110F010.Text = "最終更新日"
        '
        'lbl043MEN110F010
        '
        Me.lbl043MEN110F010.AutoEllipsis = True
        Me.lbl043MEN110F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl043MEN110F010.Location = New System.Drawing.Point(1048, 404)
        Me.lbl043MEN110F010.Name = "lbl043MEN110F010"
        Me.lbl043MEN110F010.Size = New System.Drawing.Size(90, 20)
        Me.lbl043MEN110F010.TabIndex = 13
        Me.lbl043MEN110F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MEN110F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1153, 454)
        Me.Controls.Add(Me.lbl043MEN110F010)
        Me.Controls.Add(Me.lbl042MEN110F010)
        Me.Controls.Add(Me.msk041MEN110F010)
        Me.Controls.Add(Me.btn040MEN110F010)
        Me.Controls.Add(Me.lbl039MEN110F010)
        Me.Controls.Add(Me.num038MEN110F010)
        Me.Controls.Add(Me.btn037MEN110F010)
        Me.Controls.Add(Me.lbl036MEN110F010)
        Me.Controls.Add(Me.cmb035MEN110F010)
        Me.Controls.Add(Me.lbl034MEN110F010)
        Me.Controls.Add(Me.grp018MEN110F010)
        Me.Controls.Add(Me.grp002MEN110F010)
        Me.Controls.Add(Me.dgv001MEN110F010)
        Me.Name = "MEN110F010"
        Me.Text = "救命救急情報"
        Me.Title = "救 命"
        Me.Controls.SetChildIndex(Me.dgv001MEN110F010, 0)
        Me.Controls.SetChildIndex(Me.grp002MEN110F010, 0)
        Me.Controls.SetChildIndex(Me.grp018MEN110F010, 0)
        Me.Controls.SetChildIndex(Me.lbl034MEN110F010, 0)
        Me.Controls.SetChildIndex(Me.cmb035MEN110F010, 0)
        Me.Controls.SetChildIndex(Me.lbl036MEN110F010, 0)
        Me.Controls.SetChildIndex(Me.btn037MEN110F010, 0)
        Me.Controls.SetChildIndex(Me.num038MEN110F010, 0)
        Me.Controls.SetChildIndex(Me.lbl039MEN110F010, 0)
        Me.Controls.SetChildIndex(Me.btn040MEN110F010, 0)
        Me.Controls.SetChildIndex(Me.msk041MEN110F010, 0)
        Me.Controls.SetChildIndex(Me.lbl042MEN110F010, 0)
        Me.Controls.SetChildIndex(Me.lbl043MEN110F010, 0)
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
        CType(Me.dgv001MEN110F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp002MEN110F010.ResumeLayout(False)
        Me.grp002MEN110F010.PerformLayout()
        Me.grp018MEN110F010.ResumeLayout(False)
        Me.grp018MEN110F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents dgv001MEN110F010 As System.Windows.Forms.DataGridView
    Private WithEvents c01001MEN110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c02001MEN110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c03001MEN110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c04001MEN110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c05001MEN110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c06001MEN110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c07001MEN110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c08001MEN110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c09001MEN110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c10001MEN110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c11001MEN110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents grp002MEN110F010 As System.Windows.Forms.GroupBox
    Private WithEvents lbl003MEN110F010 As System.Windows.Forms.Label
    Private WithEvents cmb004MEN110F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl005MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl006MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl007MEN110F010 As System.Windows.Forms.Label
    Private WithEvents dte008MEN110F010 As XCM.BT_Date
    Private WithEvents msk009MEN110F010 As XCM.BT_Mask
    Private WithEvents lbl010MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl011MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl012MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl013MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl014MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl015MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl016MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl017MEN110F010 As System.Windows.Forms.Label
    Private WithEvents grp018MEN110F010 As System.Windows.Forms.GroupBox
    Private WithEvents lbl019MEN110F010 As System.Windows.Forms.Label
    Private WithEvents cmb020MEN110F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl021MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl022MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl023MEN110F010 As System.Windows.Forms.Label
    Private WithEvents dte024MEN110F010 As XCM.BT_Date
    Private WithEvents msk025MEN110F010 As XCM.BT_Mask
    Private WithEvents lbl026MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl027MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl028MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl029MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl030MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl031MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl032MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl033MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl034MEN110F010 As System.Windows.Forms.Label
    Private WithEvents cmb035MEN110F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl036MEN110F010 As System.Windows.Forms.Label
    Private WithEvents btn037MEN110F010 As XCM.BT_Button
    Private WithEvents num038MEN110F010 As XCM.BT_Number
    Private WithEvents lbl039MEN110F010 As System.Windows.Forms.Label
    Private WithEvents btn040MEN110F010 As XCM.BT_Button
    Private WithEvents msk041MEN110F010 As XCM.BT_Mask
    Private WithEvents lbl042MEN110F010 As System.Windows.Forms.Label
    Private WithEvents lbl043MEN110F010 As System.Windows.Forms.Label
End Class
