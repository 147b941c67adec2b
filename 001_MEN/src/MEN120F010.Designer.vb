<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN120F010
    Inherits MEN.MEN000F040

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
        Me.dgv001MEN120F010 = New System.Windows.Forms.DataGridView
        Me.c01001MEN120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02001MEN120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03001MEN120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04001MEN120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05001MEN120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c06001MEN120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c07001MEN120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c08001MEN120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c09001MEN120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c10001MEN120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.btn002MEN120F010 = New XCM.BT_Button
        Me.cmb003MEN120F010 = New XCM.BT_MultiComboBox
        Me.lbl004MEN120F010 = New System.Windows.Forms.Label
        Me.lbl005MEN120F010 = New System.Windows.Forms.Label
        Me.dte006MEN120F010 = New XCM.BT_Date
        Me.lbl007MEN120F010 = New System.Windows.Forms.Label
        Me.dte008MEN120F010 = New XCM.BT_Date
        Me.btn009MEN120F010 = New XCM.BT_Button
        Me.cmb010MEN120F010 = New XCM.BT_MultiComboBox
        Me.lbl011MEN120F010 = New System.Windows.Forms.Label
        Me.lbl012MEN120F010 = New System.Windows.Forms.Label
        Me.dte013MEN120F010 = New XCM.BT_Date
        Me.lbl014MEN120F010 = New System.Windows.Forms.Label
        Me.cmb015MEN120F010 = New XCM.BT_MultiComboBox
        Me.lbl016MEN120F010 = New System.Windows.Forms.Label
        Me.lbl017MEN120F010 = New System.Windows.Forms.Label
        Me.cmb018MEN120F010 = New XCM.BT_MultiComboBox
        Me.lbl019MEN120F010 = New System.Windows.Forms.Label
        Me.btn020MEN120F010 = New XCM.BT_Button
        Me.cmb021MEN120F010 = New XCM.BT_MultiComboBox
        Me.lbl022MEN120F010 = New System.Windows.Forms.Label
        Me.btn023MEN120F010 = New XCM.BT_Button
        Me.cmb024MEN120F010 = New XCM.BT_MultiComboBox
        Me.lbl025MEN120F010 = New System.Windows.Forms.Label
        Me.btn026MEN120F010 = New XCM.BT_Button
        Me.cmb027MEN120F010 = New XCM.BT_MultiComboBox
        Me.lbl028MEN120F010 = New System.Windows.Forms.Label
        Me.btn029MEN120F010 = New XCM.BT_Button
        Me.cmb030MEN120F010 = New XCM.BT_MultiComboBox
        Me.lbl031MEN120F010 = New System.Windows.Forms.Label
        Me.lbl032MEN120F010 = New System.Windows.Forms.Label
        Me.txt033MEN120F010 = New XCM.BT_TextBox
        Me.pnl001MEN000F040.SuspendLayout()
        Me.pnl018MEN000F040.SuspendLayout()
        Me.pnl019MEN000F040.SuspendLayout()
        Me.pnl020MEN000F040.SuspendLayout()
        Me.pnl026MEN000F040.SuspendLayout()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv001MEN120F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MEN000F040
        '
        Me.pnl001MEN000F040.Location = New System.Drawing.Point(2170, 3)
        Me.pnl001MEN000F040.Visible = False
        '
        'btn010MEN000F040
        '
        Me.btn010MEN000F040.Location = New System.Drawing.Point(2581, 4)
        Me.btn010MEN000F040.Visible = False
        '
        'btn011MEN000F040
        '
        Me.btn011MEN000F040.Location = New System.Drawing.Point(2581, 29)
        Me.btn011MEN000F040.Visible = False
        '
        'btn012MEN000F040
        '
        Me.btn012MEN000F040.Location = New System.Drawing.Point(2689, 4)
        Me.btn012MEN000F040.Visible = False
        '
        'btn013MEN000F040
        '
        Me.btn013MEN000F040.Location = New System.Drawing.Point(2689, 29)
        Me.btn013MEN000F040.Visible = False
        '
        'btn014MEN000F040
        '
        Me.btn014MEN000F040.Location = New System.Drawing.Point(2797, 4)
        Me.btn014MEN000F040.Visible = False
        '
        'btn015MEN000F040
        '
        Me.btn015MEN000F040.Location = New System.Drawing.Point(2797, 29)
        Me.btn015MEN000F040.Visible = False
        '
        'btn016MEN000F040
        '
        Me.btn016MEN000F040.Location = New System.Drawing.Point(2905, 4)
        Me.btn016MEN000F040.Visible = False
        '
        'btn017MEN000F040
        '
        Me.btn017MEN000F040.Location = New System.Drawing.Point(2905, 29)
        Me.btn017MEN000F040.Visible = False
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
        Me.pnl026MEN000F040.Location = New System.Drawing.Point(3, 338)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(433, 35)
        Me.lbl002MEN000F010.Text = "ク リ ニ カ ル パ ス 情 報"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(433, 35)
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(1126, 114)
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(1126, 314)
        '
        'btn008MEN000F010
        '
        Me.btn008MEN000F010.Location = New System.Drawing.Point(217, 3)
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
        'btn018MEN000F010
        '
        Me.btn018MEN000F010.Location = New System.Drawing.Point(1061, 7)
        Me.btn018MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn018MEN000F010.TabIndex = 1
        Me.btn018MEN000F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(2101, 7)
        Me.btn019MEN000F010.Visible = False
        '
        'dgv001MEN120F010
        '
        Me.dgv001MEN120F010.AllowUserToAddRows = False
        Me.dgv001MEN120F010.AllowUserToDeleteRows = False
        Me.dgv001MEN120F010.AllowUserToResizeColumns = False
        Me.dgv001MEN120F010.AllowUserToResizeRows = False
        Me.dgv001MEN120F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001MEN120F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001MEN120F010, Me.c02001MEN120F010, Me.c03001MEN120F010, Me.c04001MEN120F010, Me.c05001MEN120F010, Me.c06001MEN120F010, Me.c07001MEN120F010, Me.c08001MEN120F010, Me.c09001MEN120F010, Me.c10001MEN120F010})
        Me.dgv001MEN120F010.EnableHeadersVisualStyles = False
        Me.dgv001MEN120F010.Location = New System.Drawing.Point(2, 114)
        Me.dgv001MEN120F010.MultiSelect = False
        Me.dgv001MEN120F010.Name = "dgv001MEN120F010"
        Me.dgv001MEN120F010.ReadOnly = True
        Me.dgv001MEN120F010.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv001MEN120F010.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv001MEN120F010.RowTemplate.Height = 21
        Me.dgv001MEN120F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001MEN120F010.Size = New System.Drawing.Size(1122, 223)
        Me.dgv001MEN120F010.StandardTab = True
        Me.dgv001MEN120F010.TabIndex = 1
        Me.dgv001MEN120F010.TabStop = False
        '
        'c01001MEN120F010
        '
        Me.c01001MEN120F010.DataPropertyName = "PATH_SERIAL_NO"
        Me.c01001MEN120F010.HeaderText = "連番"
        Me.c01001MEN120F010.Name = "c01001MEN120F010"
        Me.c01001MEN120F010.ReadOnly = True
        Me.c01001MEN120F010.Visible = False
        '
        'c02001MEN120F010
        '
        Me.c02001MEN120F010.DataPropertyName = "PATH_CD"
        Me.c02001MEN120F010.FillWeight = 90.0!
        Me.c02001MEN120F010.HeaderText = "コード"
        Me.c02001MEN120F010.Name = "c02001MEN120F010"
        Me.c02001MEN120F010.ReadOnly = True
        Me.c02001MEN120F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02001MEN120F010.ToolTipText = "コード"
        Me.c02001MEN120F010.Width = 90
        '
        'c03001MEN120F010
        '
        Me.c03001MEN120F010.DataPropertyName = "PATH_NM"
        Me.c03001MEN120F010.FillWeight = 407.0!
        Me.c03001MEN120F010.HeaderText = "パス名"
        Me.c03001MEN120F010.Name = "c03001MEN120F010"
        Me.c03001MEN120F010.ReadOnly = True
        Me.c03001MEN120F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03001MEN120F010.ToolTipText = "パス名"
        Me.c03001MEN120F010.Width = 407
        '
        'c04001MEN120F010
        '
        Me.c04001MEN120F010.DataPropertyName = "START_DT"
        Me.c04001MEN120F010.FillWeight = 95.0!
        Me.c04001MEN120F010.HeaderText = "適用開始日"
        Me.c04001MEN120F010.Name = "c04001MEN120F010"
        Me.c04001MEN120F010.ReadOnly = True
        Me.c04001MEN120F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04001MEN120F010.ToolTipText = "適用開始日"
        Me.c04001MEN120F010.Width = 95
        '
        'c05001MEN120F010
        '
        Me.c05001MEN120F010.DataPropertyName = "END_DT"
        Me.c05001MEN120F010.FillWeight = 95.0!
        Me.c05001MEN120F010.HeaderText = "適用終了日"
        Me.c05001MEN120F010.Name = "c05001MEN120F010"
        Me.c05001MEN120F010.ReadOnly = True
        Me.c05001MEN120F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05001MEN120F010.ToolTipText = "適用終了日"
        Me.c05001MEN120F010.Width = 95
        '
        'c06001MEN120F010
        '
        Me.c06001MEN120F010.DataPropertyName = "DOCTOR_NM"
        Me.c06001MEN120F010.FillWeight = 120.0!
        Me.c06001MEN120F010.HeaderText = "指示医"
        Me.c06001MEN120F010.Name = "c06001MEN120F010"
        Me.c06001MEN120F010.ReadOnly = True
        Me.c06001MEN120F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06001MEN120F010.ToolTipText = "指示医"
        Me.c06001MEN120F010.Width = 120
        '
        'c07001MEN120F010
        '
        Me.c07001MEN120F010.DataPropertyName = "VARIANCE_DAY"
        Me.c07001MEN120F010.FillWeight = 110.0!
        Me.c07001MEN120F010.HeaderText = "バリアンス日"
        Me.c07001MEN120F010.Name = "c07001MEN120F010"
        Me.c07001MEN120F010.ReadOnly = True
        Me.c07001MEN120F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07001MEN120F010.ToolTipText = "バリアンス日"
        Me.c07001MEN120F010.Width = 110
        '
        'c08001MEN120F010
        '
        Me.c08001MEN120F010.DataPropertyName = "VARIANCE_CHK_NM"
        Me.c08001MEN120F010.FillWeight = 95.0!
        Me.c08001MEN120F010.HeaderText = "バリアンス"
        Me.c08001MEN120F010.Name = "c08001MEN120F010"
        Me.c08001MEN120F010.ReadOnly = True
        Me.c08001MEN120F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08001MEN120F010.ToolTipText = "バリアンス"
        Me.c08001MEN120F010.Width = 95
        '
        'c09001MEN120F010
        '
        Me.c09001MEN120F010.DataPropertyName = "VARIANCE_TYPE_NM"
        Me.c09001MEN120F010.FillWeight = 90.0!
        Me.c09001MEN120F010.HeaderText = "種類"
        Me.c09001MEN120F010.Name = "c09001MEN120F010"
        Me.c09001MEN120F010.ReadOnly = True
        Me.c09001MEN120F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c09001MEN120F010.ToolTipText = "種類"
        Me.c09001MEN120F010.Width = 90
        '
        'c10001MEN120F010
        '
        Me.c10001MEN120F010.FillWeight = 181.0!
        Me.c10001MEN120F010.HeaderText = ""
        Me.c10001MEN120F010.Name = "c10001MEN120F010"
        Me.c10001MEN120F010.ReadOnly = True
        Me.c10001MEN120F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c10001MEN120F010.Visible = False
        Me.c10001MEN120F010.Width = 181
        '
        'btn002MEN120F010
        '
        Me.btn002MEN120F010.ButtonText = "パスコード"
        Me.btn002MEN120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn002MEN120F010.Location = New System.Drawing.Point(8, 391)
        Me.btn002MEN120F010.Name = "btn002MEN120F010"
        Me.btn002MEN120F010.Size = New System.Drawing.Size(95, 23)
        Me.btn002MEN120F010.TabIndex = 2
        Me.btn002MEN120F010.TabStop = False
        '
        'cmb003MEN120F010
        '
        Me.cmb003MEN120F010.ColWidths = CType(New String() {"10", "100"}, String())
        Me.cmb003MEN120F010.ComboTbl = XCM.BT_MultiComboBox.Enum_ComboTbl.eMtrPath
        Me.cmb003MEN120F010.DisplayMember = "PATH_CD"
        Me.cmb003MEN120F010.DisplayMemberEx = "PATH_NM"
        Me.cmb003MEN120F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb003MEN120F010.DropDownWidth = 208
        Me.cmb003MEN120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb003MEN120F010.FormattingEnabled = True
        Me.cmb003MEN120F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb003MEN120F010.Items.AddRange(New Object() {"01", "02"})
        Me.cmb003MEN120F010.LinkControl = "lbl004MEN120F010"
        Me.cmb003MEN120F010.Location = New System.Drawing.Point(107, 391)
        Me.cmb003MEN120F010.MaxLength = 10
        Me.cmb003MEN120F010.Name = "cmb003MEN120F010"
        Me.cmb003MEN120F010.Size = New System.Drawing.Size(103, 23)
        Me.cmb003MEN120F010.TabIndex = 3
        Me.cmb003MEN120F010.ValueMember = "PATH_CD"
        '
        'lbl004MEN120F010
        '
        Me.lbl004MEN120F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004MEN120F010.Location = New System.Drawing.Point(213, 392)
        Me.lbl004MEN120F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl004MEN120F010.Name = "lbl004MEN120F010"
        Me.lbl004MEN120F010.Size = New System.Drawing.Size(813, 20)
        Me.lbl004MEN120F010.TabIndex = 4
        Me.lbl004MEN120F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl005MEN120F010
        '
        Me.lbl005MEN120F010.Location = New System.Drawing.Point(112, 420)
        Me.lbl005MEN120F010.Name = "lbl005MEN120F010"
        Me.lbl005MEN120F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl005MEN120F010.TabIndex = 5
        Me.lbl005MEN120F010.Text = "適用開始日"
        '
        'dte006MEN120F010
        '
        Me.dte006MEN120F010.DateValue = New Date(0)
        Me.dte006MEN120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte006MEN120F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte006MEN120F010.Location = New System.Drawing.Point(209, 416)
        Me.dte006MEN120F010.Name = "dte006MEN120F010"
        Me.dte006MEN120F010.Size = New System.Drawing.Size(113, 24)
        Me.dte006MEN120F010.TabIndex = 6
        '
        'lbl007MEN120F010
        '
        Me.lbl007MEN120F010.Location = New System.Drawing.Point(328, 420)
        Me.lbl007MEN120F010.Name = "lbl007MEN120F010"
        Me.lbl007MEN120F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl007MEN120F010.TabIndex = 7
        Me.lbl007MEN120F010.Text = "適用終了日"
        '
        'dte008MEN120F010
        '
        Me.dte008MEN120F010.DateValue = New Date(0)
        Me.dte008MEN120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte008MEN120F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte008MEN120F010.Location = New System.Drawing.Point(417, 416)
        Me.dte008MEN120F010.Name = "dte008MEN120F010"
        Me.dte008MEN120F010.Size = New System.Drawing.Size(113, 24)
        Me.dte008MEN120F010.TabIndex = 8
        '
        'btn009MEN120F010
        '
        Me.btn009MEN120F010.ButtonText = "指示医"
        Me.btn009MEN120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn009MEN120F010.Location = New System.Drawing.Point(108, 443)
        Me.btn009MEN120F010.Name = "btn009MEN120F010"
        Me.btn009MEN120F010.Size = New System.Drawing.Size(95, 23)
        Me.btn009MEN120F010.TabIndex = 9
        Me.btn009MEN120F010.TabStop = False
        '
        'cmb010MEN120F010
        '
        Me.cmb010MEN120F010.ColWidths = CType(New String() {"8", "30"}, String())
        Me.cmb010MEN120F010.DisplayMember = "STAFF_CD"
        Me.cmb010MEN120F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb010MEN120F010.DoctorFlg = True
        Me.cmb010MEN120F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb010MEN120F010.DropDownWidth = 224
        Me.cmb010MEN120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb010MEN120F010.FormattingEnabled = True
        Me.cmb010MEN120F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb010MEN120F010.LinkControl = "lbl011MEN120F010"
        Me.cmb010MEN120F010.Location = New System.Drawing.Point(209, 443)
        Me.cmb010MEN120F010.MaxLength = 8
        Me.cmb010MEN120F010.Name = "cmb010MEN120F010"
        Me.cmb010MEN120F010.Size = New System.Drawing.Size(87, 23)
        Me.cmb010MEN120F010.StaffCombo = True
        Me.cmb010MEN120F010.TabIndex = 10
        Me.cmb010MEN120F010.ValueMember = "STAFF_CD"
        '
        'lbl011MEN120F010
        '
        Me.lbl011MEN120F010.AutoEllipsis = True
        Me.lbl011MEN120F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl011MEN120F010.Location = New System.Drawing.Point(300, 444)
        Me.lbl011MEN120F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl011MEN120F010.Name = "lbl011MEN120F010"
        Me.lbl011MEN120F010.Size = New System.Drawing.Size(135, 20)
        Me.lbl011MEN120F010.TabIndex = 11
        Me.lbl011MEN120F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl012MEN120F010
        '
        Me.lbl012MEN120F010.Location = New System.Drawing.Point(104, 473)
        Me.lbl012MEN120F010.Name = "lbl012MEN120F010"
        Me.lbl012MEN120F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl012MEN120F010.TabIndex = 12
        Me.lbl012MEN120F010.Text = "バリアンス日"
        '
        'dte013MEN120F010
        '
        Me.dte013MEN120F010.DateValue = New Date(0)
        Me.dte013MEN120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte013MEN120F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte013MEN120F010.Location = New System.Drawing.Point(209, 469)
        Me.dte013MEN120F010.Name = "dte013MEN120F010"
        Me.dte013MEN120F010.Size = New System.Drawing.Size(111, 24)
        Me.dte013MEN120F010.TabIndex = 13
        '
        'lbl014MEN120F010
        '
        Me.lbl014MEN120F010.Location = New System.Drawing.Point(330, 473)
        Me.lbl014MEN120F010.Name = "lbl014MEN120F010"
        Me.lbl014MEN120F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl014MEN120F010.TabIndex = 14
        Me.lbl014MEN120F010.Text = "バリアンス"
        '
        'cmb015MEN120F010
        '
        Me.cmb015MEN120F010.ColWidths = CType(New String() {"2", "10"}, String())
        Me.cmb015MEN120F010.DisplayMember = "VARIANCE_CHK_CD"
        Me.cmb015MEN120F010.DisplayMemberEx = "VARIANCE_CHK_NM"
        Me.cmb015MEN120F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb015MEN120F010.DropDownWidth = 84
        Me.cmb015MEN120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb015MEN120F010.FormattingEnabled = True
        Me.cmb015MEN120F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb015MEN120F010.LinkControl = "lbl016MEN120F010"
        Me.cmb015MEN120F010.Location = New System.Drawing.Point(418, 470)
        Me.cmb015MEN120F010.MaxLength = 2
        Me.cmb015MEN120F010.Name = "cmb015MEN120F010"
        Me.cmb015MEN120F010.Size = New System.Drawing.Size(42, 23)
        Me.cmb015MEN120F010.TabIndex = 15
        Me.cmb015MEN120F010.ValueMember = "VARIANCE_CHK_CD"
        '
        'lbl016MEN120F010
        '
        Me.lbl016MEN120F010.AutoEllipsis = True
        Me.lbl016MEN120F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl016MEN120F010.Location = New System.Drawing.Point(463, 471)
        Me.lbl016MEN120F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl016MEN120F010.Name = "lbl016MEN120F010"
        Me.lbl016MEN120F010.Size = New System.Drawing.Size(90, 20)
        Me.lbl016MEN120F010.TabIndex = 16
        Me.lbl016MEN120F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl017MEN120F010
        '
        Me.lbl017MEN120F010.Location = New System.Drawing.Point(574, 473)
        Me.lbl017MEN120F010.Name = "lbl017MEN120F010"
        Me.lbl017MEN120F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl017MEN120F010.TabIndex = 17
        Me.lbl017MEN120F010.Text = "種類"
        '
        'cmb018MEN120F010
        '
        Me.cmb018MEN120F010.ColWidths = CType(New String() {"2", "10"}, String())
        Me.cmb018MEN120F010.DisplayMember = "VARIANCE_TYPE_CD"
        Me.cmb018MEN120F010.DisplayMemberEx = "VARIANCE_TYPE_NM"
        Me.cmb018MEN120F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb018MEN120F010.DropDownWidth = 84
        Me.cmb018MEN120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb018MEN120F010.FormattingEnabled = True
        Me.cmb018MEN120F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb018MEN120F010.LinkControl = "lbl019MEN120F010"
        Me.cmb018MEN120F010.Location = New System.Drawing.Point(616, 470)
        Me.cmb018MEN120F010.MaxLength = 2
        Me.cmb018MEN120F010.Name = "cmb018MEN120F010"
        Me.cmb018MEN120F010.Size = New System.Drawing.Size(42, 23)
        Me.cmb018MEN120F010.TabIndex = 18
        Me.cmb018MEN120F010.ValueMember = "VARIANCE_TYPE_CD"
        '
        'lbl019MEN120F010
        '
        Me.lbl019MEN120F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl019MEN120F010.Location = New System.Drawing.Point(661, 471)
        Me.lbl019MEN120F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl019MEN120F010.Name = "lbl019MEN120F010"
        Me.lbl019MEN120F010.Size = New System.Drawing.Size(90, 20)
        Me.lbl019MEN120F010.TabIndex = 19
        Me.lbl019MEN120F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn020MEN120F010
        '
        Me.btn020MEN120F010.ButtonText = "理由１"
        Me.btn020MEN120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn020MEN120F010.Location = New System.Drawing.Point(108, 496)
        Me.btn020MEN120F010.Name = "btn020MEN120F010"
        Me.btn020MEN120F010.Size = New System.Drawing.Size(95, 23)
        Me.btn020MEN120F010.TabIndex = 20
        Me.btn020MEN120F010.TabStop = False
        '
        'cmb021MEN120F010
        '
        Me.cmb021MEN120F010.ColWidths = CType(New String() {"5", "50"}, String())
        Me.cmb021MEN120F010.DisplayMember = "REASON_CD"
        Me.cmb021MEN120F010.DisplayMemberEx = "REASON_NM"
        Me.cmb021MEN120F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb021MEN120F010.DropDownWidth = 84
        Me.cmb021MEN120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb021MEN120F010.FormattingEnabled = True
        Me.cmb021MEN120F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb021MEN120F010.LinkControl = "lbl022MEN120F010"
        Me.cmb021MEN120F010.Location = New System.Drawing.Point(209, 496)
        Me.cmb021MEN120F010.MaxLength = 5
        Me.cmb021MEN120F010.Name = "cmb021MEN120F010"
        Me.cmb021MEN120F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb021MEN120F010.TabIndex = 21
        Me.cmb021MEN120F010.ValueMember = "REASON_CD"
        '
        'lbl022MEN120F010
        '
        Me.lbl022MEN120F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl022MEN120F010.Location = New System.Drawing.Point(278, 498)
        Me.lbl022MEN120F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl022MEN120F010.Name = "lbl022MEN120F010"
        Me.lbl022MEN120F010.Size = New System.Drawing.Size(414, 20)
        Me.lbl022MEN120F010.TabIndex = 22
        Me.lbl022MEN120F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn023MEN120F010
        '
        Me.btn023MEN120F010.ButtonText = "理由２"
        Me.btn023MEN120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn023MEN120F010.Location = New System.Drawing.Point(108, 522)
        Me.btn023MEN120F010.Name = "btn023MEN120F010"
        Me.btn023MEN120F010.Size = New System.Drawing.Size(95, 23)
        Me.btn023MEN120F010.TabIndex = 23
        Me.btn023MEN120F010.TabStop = False
        '
        'cmb024MEN120F010
        '
        Me.cmb024MEN120F010.ColWidths = CType(New String() {"5", "50"}, String())
        Me.cmb024MEN120F010.DisplayMember = "REASON_CD"
        Me.cmb024MEN120F010.DisplayMemberEx = "REASON_NM"
        Me.cmb024MEN120F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb024MEN120F010.DropDownWidth = 84
        Me.cmb024MEN120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb024MEN120F010.FormattingEnabled = True
        Me.cmb024MEN120F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb024MEN120F010.LinkControl = "lbl025MEN120F010"
        Me.cmb024MEN120F010.Location = New System.Drawing.Point(209, 522)
        Me.cmb024MEN120F010.MaxLength = 5
        Me.cmb024MEN120F010.Name = "cmb024MEN120F010"
        Me.cmb024MEN120F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb024MEN120F010.TabIndex = 24
        Me.cmb024MEN120F010.ValueMember = "REASON_CD"
        '
        'lbl025MEN120F010
        '
        Me.lbl025MEN120F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl025MEN120F010.Location = New System.Drawing.Point(278, 524)
        Me.lbl025MEN120F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl025MEN120F010.Name = "lbl025MEN120F010"
        Me.lbl025MEN120F010.Size = New System.Drawing.Size(414, 20)
        Me.lbl025MEN120F010.TabIndex = 25
        Me.lbl025MEN120F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn026MEN120F010
        '
        Me.btn026MEN120F010.ButtonText = "理由３"
        Me.btn026MEN120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn026MEN120F010.Location = New System.Drawing.Point(108, 548)
        Me.btn026MEN120F010.Name = "btn026MEN120F010"
        Me.btn026MEN120F010.Size = New System.Drawing.Size(95, 23)
        Me.btn026MEN120F010.TabIndex = 26
        Me.btn026MEN120F010.TabStop = False
        '
        'cmb027MEN120F010
        '
        Me.cmb027MEN120F010.ColWidths = CType(New String() {"5", "50"}, String())
        Me.cmb027MEN120F010.DisplayMember = "REASON_CD"
        Me.cmb027MEN120F010.DisplayMemberEx = "REASON_NM"
        Me.cmb027MEN120F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb027MEN120F010.DropDownWidth = 84
        Me.cmb027MEN120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb027MEN120F010.FormattingEnabled = True
        Me.cmb027MEN120F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb027MEN120F010.LinkControl = "lbl028MEN120F010"
        Me.cmb027MEN120F010.Location = New System.Drawing.Point(209, 548)
        Me.cmb027MEN120F010.MaxLength = 5
        Me.cmb027MEN120F010.Name = "cmb027MEN120F010"
        Me.cmb027MEN120F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb027MEN120F010.TabIndex = 27
        Me.cmb027MEN120F010.ValueMember = "REASON_CD"
        '
        'lbl028MEN120F010
        '
        Me.lbl028MEN120F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl028MEN120F010.Location = New System.Drawing.Point(278, 550)
        Me.lbl028MEN120F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl028MEN120F010.Name = "lbl028MEN120F010"
        Me.lbl028MEN120F010.Size = New System.Drawing.Size(414, 20)
        Me.lbl028MEN120F010.TabIndex = 28
        Me.lbl028MEN120F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn029MEN120F010
        '
        Me.btn029MEN120F010.ButtonText = "理由４"
        Me.btn029MEN120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn029MEN120F010.Location = New System.Drawing.Point(108, 574)
        Me.btn029MEN120F010.Name = "btn029MEN120F010"
        Me.btn029MEN120F010.Size = New System.Drawing.Size(95, 23)
        Me.btn029MEN120F010.TabIndex = 29
        Me.btn029MEN120F010.TabStop = False
        '
        'cmb030MEN120F010
        '
        Me.cmb030MEN120F010.ColWidths = CType(New String() {"5", "50"}, String())
        Me.cmb030MEN120F010.DisplayMember = "REASON_CD"
        Me.cmb030MEN120F010.DisplayMemberEx = "REASON_NM"
        Me.cmb030MEN120F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb030MEN120F010.DropDownWidth = 84
        Me.cmb030MEN120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb030MEN120F010.FormattingEnabled = True
        Me.cmb030MEN120F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb030MEN120F010.LinkControl = "lbl031MEN120F010"
        Me.cmb030MEN120F010.Location = New System.Drawing.Point(209, 574)
        Me.cmb030MEN120F010.MaxLength = 5
        Me.cmb030MEN120F010.Name = "cmb030MEN120F010"
        Me.cmb030MEN120F010.Size = New System.Drawing.Size(66, 23)
        Me.cmb030MEN120F010.TabIndex = 30
        Me.cmb030MEN120F010.ValueMember = "REASON_CD"
        '
        'lbl031MEN120F010
        '
        Me.lbl031MEN120F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl031MEN120F010.Location = New System.Drawing.Point(278, 576)
        Me.lbl031MEN120F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl031MEN120F010.Name = "lbl031MEN120F010"
        Me.lbl031MEN120F010.Size = New System.Drawing.Size(414, 20)
        Me.lbl031MEN120F010.TabIndex = 31
        Me.lbl031MEN120F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl032MEN120F010
        '
        Me.lbl032MEN120F010.Location = New System.Drawing.Point(30, 604)
        Me.lbl032MEN120F010.Name = "lbl032MEN120F010"
        Me.lbl032MEN120F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl032MEN120F010.TabIndex = 32
        Me.lbl032MEN120F010.Text = "コメント"
        '
        'txt033MEN120F010
        '
        Me.txt033MEN120F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt033MEN120F010.Location = New System.Drawing.Point(107, 601)
        Me.txt033MEN120F010.MaxLength = 200
        Me.txt033MEN120F010.Multiline = True
        Me.txt033MEN120F010.Name = "txt033MEN120F010"
        Me.txt033MEN120F010.Size = New System.Drawing.Size(950, 66)
        Me.txt033MEN120F010.TabIndex = 33
        '
        'MEN120F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1153, 692)
        Me.Controls.Add(Me.txt033MEN120F010)
        Me.Controls.Add(Me.lbl032MEN120F010)
        Me.Controls.Add(Me.lbl031MEN120F010)
        Me.Controls.Add(Me.cmb030MEN120F010)
        Me.Controls.Add(Me.btn029MEN120F010)
        Me.Controls.Add(Me.lbl028MEN120F010)
        Me.Controls.Add(Me.cmb027MEN120F010)
        Me.Controls.Add(Me.btn026MEN120F010)
        Me.Controls.Add(Me.lbl025MEN120F010)
        Me.Controls.Add(Me.cmb024MEN120F010)
        Me.Controls.Add(Me.btn023MEN120F010)
        Me.Controls.Add(Me.lbl022MEN120F010)
        Me.Controls.Add(Me.cmb021MEN120F010)
        Me.Controls.Add(Me.btn020MEN120F010)
        Me.Controls.Add(Me.lbl019MEN120F010)
        Me.Controls.Add(Me.cmb018MEN120F010)
        Me.Controls.Add(Me.lbl017MEN120F010)
        Me.Controls.Add(Me.lbl016MEN120F010)
        Me.Controls.Add(Me.cmb015MEN120F010)
        Me.Controls.Add(Me.lbl014MEN120F010)
        Me.Controls.Add(Me.dte013MEN120F010)
        Me.Controls.Add(Me.lbl012MEN120F010)
        Me.Controls.Add(Me.lbl011MEN120F010)
        Me.Controls.Add(Me.cmb010MEN120F010)
        Me.Controls.Add(Me.btn009MEN120F010)
        Me.Controls.Add(Me.dte008MEN120F010)
        Me.Controls.Add(Me.lbl007MEN120F010)
        Me.Controls.Add(Me.dte006MEN120F010)
        Me.Controls.Add(Me.lbl005MEN120F010)
        Me.Controls.Add(Me.lbl004MEN120F010)
        Me.Controls.Add(Me.cmb003MEN120F010)
        Me.Controls.Add(Me.btn002MEN120F010)
        Me.Controls.Add(Me.dgv001MEN120F010)
        Me.Name = "MEN120F010"
        Me.Text = "クリニカルパス情報"
        Me.Title = "ク リ ニ カ ル パ ス 情 報"
        Me.Controls.SetChildIndex(Me.dgv001MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.btn002MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.cmb003MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.lbl004MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.lbl005MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.dte006MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.lbl007MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.dte008MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.btn009MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.cmb010MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.lbl011MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.lbl012MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.dte013MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.lbl014MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.cmb015MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.lbl016MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.lbl017MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.cmb018MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.lbl019MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.btn020MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.cmb021MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.lbl022MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.btn023MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.cmb024MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.lbl025MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.btn026MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.cmb027MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.lbl028MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.btn029MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.cmb030MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.lbl031MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.lbl032MEN120F010, 0)
        Me.Controls.SetChildIndex(Me.txt033MEN120F010, 0)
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
        CType(Me.dgv001MEN120F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents dgv001MEN120F010 As System.Windows.Forms.DataGridView
    Private WithEvents c01001MEN120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c02001MEN120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c03001MEN120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c04001MEN120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c05001MEN120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c06001MEN120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c07001MEN120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c08001MEN120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c09001MEN120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c10001MEN120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents btn002MEN120F010 As XCM.BT_Button
    Private WithEvents cmb003MEN120F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl004MEN120F010 As System.Windows.Forms.Label
    Private WithEvents lbl005MEN120F010 As System.Windows.Forms.Label
    Private WithEvents dte006MEN120F010 As XCM.BT_Date
    Private WithEvents lbl007MEN120F010 As System.Windows.Forms.Label
    Private WithEvents dte008MEN120F010 As XCM.BT_Date
    Private WithEvents btn009MEN120F010 As XCM.BT_Button
    Private WithEvents cmb010MEN120F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl011MEN120F010 As System.Windows.Forms.Label
    Private WithEvents lbl012MEN120F010 As System.Windows.Forms.Label
    Private WithEvents dte013MEN120F010 As XCM.BT_Date
    Private WithEvents lbl014MEN120F010 As System.Windows.Forms.Label
    Private WithEvents cmb015MEN120F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl016MEN120F010 As System.Windows.Forms.Label
    Private WithEvents lbl017MEN120F010 As System.Windows.Forms.Label
    Private WithEvents cmb018MEN120F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl019MEN120F010 As System.Windows.Forms.Label
    Private WithEvents btn020MEN120F010 As XCM.BT_Button
    Private WithEvents cmb021MEN120F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl022MEN120F010 As System.Windows.Forms.Label
    Private WithEvents btn023MEN120F010 As XCM.BT_Button
    Private WithEvents cmb024MEN120F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl025MEN120F010 As System.Windows.Forms.Label
    Private WithEvents btn026MEN120F010 As XCM.BT_Button
    Private WithEvents cmb027MEN120F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl028MEN120F010 As System.Windows.Forms.Label
    Private WithEvents btn029MEN120F010 As XCM.BT_Button
    Private WithEvents cmb030MEN120F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl031MEN120F010 As System.Windows.Forms.Label
    Private WithEvents lbl032MEN120F010 As System.Windows.Forms.Label
    Private WithEvents txt033MEN120F010 As XCM.BT_TextBox
End Class
