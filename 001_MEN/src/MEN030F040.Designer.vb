<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN030F040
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl001MEN030F040 = New System.Windows.Forms.Label()
        Me.lbl002MEN030F040 = New System.Windows.Forms.Label()
        Me.lbl003MEN030F040 = New System.Windows.Forms.Label()
        Me.lbl004MEN030F040 = New System.Windows.Forms.Label()
        Me.lbl005MEN030F040 = New System.Windows.Forms.Label()
        Me.lbl006MEN030F040 = New System.Windows.Forms.Label()
        Me.lbl007MEN030F040 = New System.Windows.Forms.Label()
        Me.lbl008MEN030F040 = New System.Windows.Forms.Label()
        Me.dgv009MEN030F040 = New System.Windows.Forms.DataGridView()
        Me.c01009MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02009MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03009MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04009MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05009MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06009MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07009MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08009MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09009MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10009MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11009MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl010MEN030F040 = New System.Windows.Forms.Label()
        Me.lbl011MEN030F040 = New System.Windows.Forms.Label()
        Me.lbl012MEN030F040 = New System.Windows.Forms.Label()
        Me.lbl013MEN030F040 = New System.Windows.Forms.Label()
        Me.lbl014MEN030F040 = New System.Windows.Forms.Label()
        Me.lbl015MEN030F040 = New System.Windows.Forms.Label()
        Me.dgv016MEN030F040 = New System.Windows.Forms.DataGridView()
        Me.c01016MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02016MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03016MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04016MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05016MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06016MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07016MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08016MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09016MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10016MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11016MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12016MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13016MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl017MEN030F040 = New System.Windows.Forms.Label()
        Me.dgv018MEN030F040 = New System.Windows.Forms.DataGridView()
        Me.c01018MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02018MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03018MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04018MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05018MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06018MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07018MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08018MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09018MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10018MEN030F040 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv009MEN030F040, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv016MEN030F040, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv018MEN030F040, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Controls.Add(Me.lbl002MEN030F040)
        Me.pnl001MEN000F010.Controls.Add(Me.lbl001MEN030F040)
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(976, 55)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.lbl001MEN030F040, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.lbl002MEN030F040, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn018MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn015MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn005MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn004MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.pct003MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.lbl002MEN000F010, 0)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(337, 35)
        Me.lbl002MEN000F010.Text = "前 回 退 院 日 選 択"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(337, 35)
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
        Me.btn006MEN000F010.Location = New System.Drawing.Point(879, 67)
        Me.btn006MEN000F010.Size = New System.Drawing.Size(85, 23)
        Me.btn006MEN000F010.Text = "確定"
        Me.btn006MEN000F010.Visible = True
        '
        'btn007MEN000F010
        '
        Me.btn007MEN000F010.Location = New System.Drawing.Point(879, 259)
        Me.btn007MEN000F010.Size = New System.Drawing.Size(85, 23)
        Me.btn007MEN000F010.Text = "確定"
        Me.btn007MEN000F010.Visible = True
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
        Me.btn015MEN000F010.Location = New System.Drawing.Point(1607, 7)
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
        Me.btn018MEN000F010.Location = New System.Drawing.Point(879, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(1697, 107)
        '
        'lbl001MEN030F040
        '
        Me.lbl001MEN030F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl001MEN030F040.ForeColor = System.Drawing.Color.White
        Me.lbl001MEN030F040.Location = New System.Drawing.Point(536, 20)
        Me.lbl001MEN030F040.Name = "lbl001MEN030F040"
        Me.lbl001MEN030F040.Size = New System.Drawing.Size(194, 15)
        Me.lbl001MEN030F040.TabIndex = 0
        Me.lbl001MEN030F040.Text = "前回退院日"
        Me.lbl001MEN030F040.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl002MEN030F040
        '
        Me.lbl002MEN030F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl002MEN030F040.Location = New System.Drawing.Point(736, 17)
        Me.lbl002MEN030F040.Name = "lbl002MEN030F040"
        Me.lbl002MEN030F040.Size = New System.Drawing.Size(87, 21)
        Me.lbl002MEN030F040.TabIndex = 0
        Me.lbl002MEN030F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl003MEN030F040
        '
        Me.lbl003MEN030F040.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl003MEN030F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl003MEN030F040.ForeColor = System.Drawing.Color.Green
        Me.lbl003MEN030F040.Location = New System.Drawing.Point(14, 66)
        Me.lbl003MEN030F040.Name = "lbl003MEN030F040"
        Me.lbl003MEN030F040.Size = New System.Drawing.Size(95, 21)
        Me.lbl003MEN030F040.TabIndex = 0
        Me.lbl003MEN030F040.Text = "入退院歴"
        Me.lbl003MEN030F040.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl004MEN030F040
        '
        Me.lbl004MEN030F040.AutoSize = True
        Me.lbl004MEN030F040.Location = New System.Drawing.Point(184, 72)
        Me.lbl004MEN030F040.Name = "lbl004MEN030F040"
        Me.lbl004MEN030F040.Size = New System.Drawing.Size(103, 15)
        Me.lbl004MEN030F040.TabIndex = 0
        Me.lbl004MEN030F040.Text = "現在の入院日"
        '
        'lbl005MEN030F040
        '
        Me.lbl005MEN030F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl005MEN030F040.Location = New System.Drawing.Point(290, 69)
        Me.lbl005MEN030F040.Name = "lbl005MEN030F040"
        Me.lbl005MEN030F040.Size = New System.Drawing.Size(87, 21)
        Me.lbl005MEN030F040.TabIndex = 0
        Me.lbl005MEN030F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl006MEN030F040
        '
        Me.lbl006MEN030F040.AutoSize = True
        Me.lbl006MEN030F040.Location = New System.Drawing.Point(383, 72)
        Me.lbl006MEN030F040.Name = "lbl006MEN030F040"
        Me.lbl006MEN030F040.Size = New System.Drawing.Size(151, 15)
        Me.lbl006MEN030F040.TabIndex = 0
        Me.lbl006MEN030F040.Text = "－選択した退院日＝"
        '
        'lbl007MEN030F040
        '
        Me.lbl007MEN030F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl007MEN030F040.Location = New System.Drawing.Point(537, 69)
        Me.lbl007MEN030F040.Name = "lbl007MEN030F040"
        Me.lbl007MEN030F040.Size = New System.Drawing.Size(59, 21)
        Me.lbl007MEN030F040.TabIndex = 0
        Me.lbl007MEN030F040.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl008MEN030F040
        '
        Me.lbl008MEN030F040.AutoSize = True
        Me.lbl008MEN030F040.Location = New System.Drawing.Point(602, 72)
        Me.lbl008MEN030F040.Name = "lbl008MEN030F040"
        Me.lbl008MEN030F040.Size = New System.Drawing.Size(23, 15)
        Me.lbl008MEN030F040.TabIndex = 0
        Me.lbl008MEN030F040.Text = "日"
        '
        'dgv009MEN030F040
        '
        Me.dgv009MEN030F040.AllowUserToAddRows = False
        Me.dgv009MEN030F040.AllowUserToDeleteRows = False
        Me.dgv009MEN030F040.AllowUserToResizeColumns = False
        Me.dgv009MEN030F040.AllowUserToResizeRows = False
        Me.dgv009MEN030F040.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv009MEN030F040.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01009MEN030F040, Me.c02009MEN030F040, Me.c03009MEN030F040, Me.c04009MEN030F040, Me.c05009MEN030F040, Me.c06009MEN030F040, Me.c07009MEN030F040, Me.c08009MEN030F040, Me.c09009MEN030F040, Me.c10009MEN030F040, Me.c11009MEN030F040})
        Me.dgv009MEN030F040.EnableHeadersVisualStyles = False
        Me.dgv009MEN030F040.Location = New System.Drawing.Point(14, 93)
        Me.dgv009MEN030F040.MultiSelect = False
        Me.dgv009MEN030F040.Name = "dgv009MEN030F040"
        Me.dgv009MEN030F040.ReadOnly = True
        Me.dgv009MEN030F040.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv009MEN030F040.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv009MEN030F040.RowTemplate.Height = 21
        Me.dgv009MEN030F040.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv009MEN030F040.Size = New System.Drawing.Size(950, 157)
        Me.dgv009MEN030F040.StandardTab = True
        Me.dgv009MEN030F040.TabIndex = 1
        '
        'c01009MEN030F040
        '
        Me.c01009MEN030F040.DataPropertyName = "HSP_HISTORY_NO"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c01009MEN030F040.DefaultCellStyle = DataGridViewCellStyle2
        Me.c01009MEN030F040.FillWeight = 70.0!
        Me.c01009MEN030F040.HeaderText = "入番"
        Me.c01009MEN030F040.Name = "c01009MEN030F040"
        Me.c01009MEN030F040.ReadOnly = True
        Me.c01009MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01009MEN030F040.Width = 70
        '
        'c02009MEN030F040
        '
        Me.c02009MEN030F040.DataPropertyName = "BYOREKI_NO"
        Me.c02009MEN030F040.HeaderText = "病歴番号"
        Me.c02009MEN030F040.Name = "c02009MEN030F040"
        Me.c02009MEN030F040.ReadOnly = True
        Me.c02009MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'c03009MEN030F040
        '
        Me.c03009MEN030F040.DataPropertyName = "DEPT_RNM"
        Me.c03009MEN030F040.FillWeight = 80.0!
        Me.c03009MEN030F040.HeaderText = "診療科"
        Me.c03009MEN030F040.Name = "c03009MEN030F040"
        Me.c03009MEN030F040.ReadOnly = True
        Me.c03009MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03009MEN030F040.Width = 80
        '
        'c04009MEN030F040
        '
        Me.c04009MEN030F040.DataPropertyName = "WARD_RNM"
        Me.c04009MEN030F040.FillWeight = 70.0!
        Me.c04009MEN030F040.HeaderText = "病棟"
        Me.c04009MEN030F040.Name = "c04009MEN030F040"
        Me.c04009MEN030F040.ReadOnly = True
        Me.c04009MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04009MEN030F040.Width = 70
        '
        'c05009MEN030F040
        '
        Me.c05009MEN030F040.DataPropertyName = "HSP_DT"
        Me.c05009MEN030F040.FillWeight = 90.0!
        Me.c05009MEN030F040.HeaderText = "入院日"
        Me.c05009MEN030F040.Name = "c05009MEN030F040"
        Me.c05009MEN030F040.ReadOnly = True
        Me.c05009MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05009MEN030F040.Width = 90
        '
        'c06009MEN030F040
        '
        Me.c06009MEN030F040.DataPropertyName = "OUT_HSP_DT"
        Me.c06009MEN030F040.FillWeight = 90.0!
        Me.c06009MEN030F040.HeaderText = "退院日"
        Me.c06009MEN030F040.Name = "c06009MEN030F040"
        Me.c06009MEN030F040.ReadOnly = True
        Me.c06009MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06009MEN030F040.Width = 90
        '
        'c07009MEN030F040
        '
        Me.c07009MEN030F040.DataPropertyName = "HSP_CNL_RNM"
        Me.c07009MEN030F040.FillWeight = 80.0!
        Me.c07009MEN030F040.HeaderText = "入経路"
        Me.c07009MEN030F040.Name = "c07009MEN030F040"
        Me.c07009MEN030F040.ReadOnly = True
        Me.c07009MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07009MEN030F040.Width = 80
        '
        'c08009MEN030F040
        '
        Me.c08009MEN030F040.DataPropertyName = "OUT_HSP_CNL_RNM"
        Me.c08009MEN030F040.FillWeight = 80.0!
        Me.c08009MEN030F040.HeaderText = "退経路"
        Me.c08009MEN030F040.Name = "c08009MEN030F040"
        Me.c08009MEN030F040.ReadOnly = True
        Me.c08009MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08009MEN030F040.Width = 80
        '
        'c09009MEN030F040
        '
        Me.c09009MEN030F040.DataPropertyName = "OUT_HSP_OUTCOME_RNM"
        Me.c09009MEN030F040.FillWeight = 80.0!
        Me.c09009MEN030F040.HeaderText = "退転帰"
        Me.c09009MEN030F040.Name = "c09009MEN030F040"
        Me.c09009MEN030F040.ReadOnly = True
        Me.c09009MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c09009MEN030F040.Width = 80
        '
        'c10009MEN030F040
        '
        Me.c10009MEN030F040.DataPropertyName = "HSP_DAYS"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "N0"
        DataGridViewCellStyle3.NullValue = "0"
        Me.c10009MEN030F040.DefaultCellStyle = DataGridViewCellStyle3
        Me.c10009MEN030F040.FillWeight = 70.0!
        Me.c10009MEN030F040.HeaderText = "日数"
        Me.c10009MEN030F040.Name = "c10009MEN030F040"
        Me.c10009MEN030F040.ReadOnly = True
        Me.c10009MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c10009MEN030F040.Width = 70
        '
        'c11009MEN030F040
        '
        Me.c11009MEN030F040.DataPropertyName = "DOCTOR_NM"
        Me.c11009MEN030F040.FillWeight = 120.0!
        Me.c11009MEN030F040.HeaderText = "医師"
        Me.c11009MEN030F040.Name = "c11009MEN030F040"
        Me.c11009MEN030F040.ReadOnly = True
        Me.c11009MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c11009MEN030F040.Width = 120
        '
        'lbl010MEN030F040
        '
        Me.lbl010MEN030F040.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl010MEN030F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl010MEN030F040.ForeColor = System.Drawing.Color.Green
        Me.lbl010MEN030F040.Location = New System.Drawing.Point(14, 258)
        Me.lbl010MEN030F040.Name = "lbl010MEN030F040"
        Me.lbl010MEN030F040.Size = New System.Drawing.Size(95, 21)
        Me.lbl010MEN030F040.TabIndex = 0
        Me.lbl010MEN030F040.Text = "科　歴"
        Me.lbl010MEN030F040.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl011MEN030F040
        '
        Me.lbl011MEN030F040.AutoSize = True
        Me.lbl011MEN030F040.Location = New System.Drawing.Point(184, 264)
        Me.lbl011MEN030F040.Name = "lbl011MEN030F040"
        Me.lbl011MEN030F040.Size = New System.Drawing.Size(103, 15)
        Me.lbl011MEN030F040.TabIndex = 0
        Me.lbl011MEN030F040.Text = "現在の開始日"
        '
        'lbl012MEN030F040
        '
        Me.lbl012MEN030F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl012MEN030F040.Location = New System.Drawing.Point(290, 261)
        Me.lbl012MEN030F040.Name = "lbl012MEN030F040"
        Me.lbl012MEN030F040.Size = New System.Drawing.Size(87, 21)
        Me.lbl012MEN030F040.TabIndex = 0
        Me.lbl012MEN030F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl013MEN030F040
        '
        Me.lbl013MEN030F040.AutoSize = True
        Me.lbl013MEN030F040.Location = New System.Drawing.Point(383, 264)
        Me.lbl013MEN030F040.Name = "lbl013MEN030F040"
        Me.lbl013MEN030F040.Size = New System.Drawing.Size(151, 15)
        Me.lbl013MEN030F040.TabIndex = 0
        Me.lbl013MEN030F040.Text = "－選択した終了日＝"
        '
        'lbl014MEN030F040
        '
        Me.lbl014MEN030F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl014MEN030F040.Location = New System.Drawing.Point(537, 261)
        Me.lbl014MEN030F040.Name = "lbl014MEN030F040"
        Me.lbl014MEN030F040.Size = New System.Drawing.Size(59, 21)
        Me.lbl014MEN030F040.TabIndex = 0
        Me.lbl014MEN030F040.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl015MEN030F040
        '
        Me.lbl015MEN030F040.AutoSize = True
        Me.lbl015MEN030F040.Location = New System.Drawing.Point(602, 264)
        Me.lbl015MEN030F040.Name = "lbl015MEN030F040"
        Me.lbl015MEN030F040.Size = New System.Drawing.Size(23, 15)
        Me.lbl015MEN030F040.TabIndex = 0
        Me.lbl015MEN030F040.Text = "日"
        '
        'dgv016MEN030F040
        '
        Me.dgv016MEN030F040.AllowUserToAddRows = False
        Me.dgv016MEN030F040.AllowUserToDeleteRows = False
        Me.dgv016MEN030F040.AllowUserToResizeColumns = False
        Me.dgv016MEN030F040.AllowUserToResizeRows = False
        Me.dgv016MEN030F040.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv016MEN030F040.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01016MEN030F040, Me.c02016MEN030F040, Me.c03016MEN030F040, Me.c04016MEN030F040, Me.c05016MEN030F040, Me.c06016MEN030F040, Me.c07016MEN030F040, Me.c08016MEN030F040, Me.c09016MEN030F040, Me.c10016MEN030F040, Me.c11016MEN030F040, Me.c12016MEN030F040, Me.c13016MEN030F040})
        Me.dgv016MEN030F040.EnableHeadersVisualStyles = False
        Me.dgv016MEN030F040.Location = New System.Drawing.Point(14, 285)
        Me.dgv016MEN030F040.MultiSelect = False
        Me.dgv016MEN030F040.Name = "dgv016MEN030F040"
        Me.dgv016MEN030F040.ReadOnly = True
        Me.dgv016MEN030F040.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv016MEN030F040.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgv016MEN030F040.RowTemplate.Height = 21
        Me.dgv016MEN030F040.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv016MEN030F040.Size = New System.Drawing.Size(950, 113)
        Me.dgv016MEN030F040.StandardTab = True
        Me.dgv016MEN030F040.TabIndex = 2
        '
        'c01016MEN030F040
        '
        Me.c01016MEN030F040.DataPropertyName = "CH_NO"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c01016MEN030F040.DefaultCellStyle = DataGridViewCellStyle5
        Me.c01016MEN030F040.FillWeight = 70.0!
        Me.c01016MEN030F040.HeaderText = "科番"
        Me.c01016MEN030F040.Name = "c01016MEN030F040"
        Me.c01016MEN030F040.ReadOnly = True
        Me.c01016MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01016MEN030F040.Width = 70
        '
        'c02016MEN030F040
        '
        Me.c02016MEN030F040.DataPropertyName = "BYOREKI_NO"
        Me.c02016MEN030F040.HeaderText = "病歴番号"
        Me.c02016MEN030F040.Name = "c02016MEN030F040"
        Me.c02016MEN030F040.ReadOnly = True
        Me.c02016MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'c03016MEN030F040
        '
        Me.c03016MEN030F040.DataPropertyName = "DEPT_RNM"
        Me.c03016MEN030F040.FillWeight = 80.0!
        Me.c03016MEN030F040.HeaderText = "診療科"
        Me.c03016MEN030F040.Name = "c03016MEN030F040"
        Me.c03016MEN030F040.ReadOnly = True
        Me.c03016MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03016MEN030F040.Width = 80
        '
        'c04016MEN030F040
        '
        Me.c04016MEN030F040.DataPropertyName = "START_DT"
        Me.c04016MEN030F040.FillWeight = 90.0!
        Me.c04016MEN030F040.HeaderText = "開始日"
        Me.c04016MEN030F040.Name = "c04016MEN030F040"
        Me.c04016MEN030F040.ReadOnly = True
        Me.c04016MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04016MEN030F040.Width = 90
        '
        'c05016MEN030F040
        '
        Me.c05016MEN030F040.DataPropertyName = "END_DT"
        Me.c05016MEN030F040.FillWeight = 90.0!
        Me.c05016MEN030F040.HeaderText = "終了日"
        Me.c05016MEN030F040.Name = "c05016MEN030F040"
        Me.c05016MEN030F040.ReadOnly = True
        Me.c05016MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05016MEN030F040.Width = 90
        '
        'c06016MEN030F040
        '
        Me.c06016MEN030F040.DataPropertyName = "HSP_CNL_RNM"
        Me.c06016MEN030F040.FillWeight = 80.0!
        Me.c06016MEN030F040.HeaderText = "始経路"
        Me.c06016MEN030F040.Name = "c06016MEN030F040"
        Me.c06016MEN030F040.ReadOnly = True
        Me.c06016MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06016MEN030F040.Width = 80
        '
        'c07016MEN030F040
        '
        Me.c07016MEN030F040.DataPropertyName = "OUT_HSP_CNL_RNM"
        Me.c07016MEN030F040.FillWeight = 80.0!
        Me.c07016MEN030F040.HeaderText = "終経路"
        Me.c07016MEN030F040.Name = "c07016MEN030F040"
        Me.c07016MEN030F040.ReadOnly = True
        Me.c07016MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07016MEN030F040.Width = 80
        '
        'c08016MEN030F040
        '
        Me.c08016MEN030F040.DataPropertyName = "OUT_HSP_OUTCOME_RNM"
        Me.c08016MEN030F040.FillWeight = 80.0!
        Me.c08016MEN030F040.HeaderText = "終転帰"
        Me.c08016MEN030F040.Name = "c08016MEN030F040"
        Me.c08016MEN030F040.ReadOnly = True
        Me.c08016MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08016MEN030F040.Width = 80
        '
        'c09016MEN030F040
        '
        Me.c09016MEN030F040.DataPropertyName = "HSP_DAYS"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "N0"
        DataGridViewCellStyle6.NullValue = "0"
        Me.c09016MEN030F040.DefaultCellStyle = DataGridViewCellStyle6
        Me.c09016MEN030F040.FillWeight = 70.0!
        Me.c09016MEN030F040.HeaderText = "日数"
        Me.c09016MEN030F040.Name = "c09016MEN030F040"
        Me.c09016MEN030F040.ReadOnly = True
        Me.c09016MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c09016MEN030F040.Width = 70
        '
        'c10016MEN030F040
        '
        Me.c10016MEN030F040.DataPropertyName = "DOCTOR_NM"
        Me.c10016MEN030F040.HeaderText = "医師"
        Me.c10016MEN030F040.Name = "c10016MEN030F040"
        Me.c10016MEN030F040.ReadOnly = True
        Me.c10016MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'c11016MEN030F040
        '
        Me.c11016MEN030F040.DataPropertyName = "HSP_FLG_DSP"
        Me.c11016MEN030F040.FillWeight = 30.0!
        Me.c11016MEN030F040.HeaderText = "入"
        Me.c11016MEN030F040.Name = "c11016MEN030F040"
        Me.c11016MEN030F040.ReadOnly = True
        Me.c11016MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c11016MEN030F040.Width = 30
        '
        'c12016MEN030F040
        '
        Me.c12016MEN030F040.DataPropertyName = "MAIN_DPM_FLG_DSP"
        Me.c12016MEN030F040.FillWeight = 30.0!
        Me.c12016MEN030F040.HeaderText = "主"
        Me.c12016MEN030F040.Name = "c12016MEN030F040"
        Me.c12016MEN030F040.ReadOnly = True
        Me.c12016MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c12016MEN030F040.Width = 30
        '
        'c13016MEN030F040
        '
        Me.c13016MEN030F040.DataPropertyName = "OUT_HSP_FLG_DSP"
        Me.c13016MEN030F040.FillWeight = 30.0!
        Me.c13016MEN030F040.HeaderText = "退"
        Me.c13016MEN030F040.Name = "c13016MEN030F040"
        Me.c13016MEN030F040.ReadOnly = True
        Me.c13016MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c13016MEN030F040.Width = 30
        '
        'lbl017MEN030F040
        '
        Me.lbl017MEN030F040.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl017MEN030F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl017MEN030F040.ForeColor = System.Drawing.Color.Green
        Me.lbl017MEN030F040.Location = New System.Drawing.Point(12, 405)
        Me.lbl017MEN030F040.Name = "lbl017MEN030F040"
        Me.lbl017MEN030F040.Size = New System.Drawing.Size(95, 21)
        Me.lbl017MEN030F040.TabIndex = 0
        Me.lbl017MEN030F040.Text = "病　名"
        Me.lbl017MEN030F040.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgv018MEN030F040
        '
        Me.dgv018MEN030F040.AllowUserToAddRows = False
        Me.dgv018MEN030F040.AllowUserToDeleteRows = False
        Me.dgv018MEN030F040.AllowUserToResizeColumns = False
        Me.dgv018MEN030F040.AllowUserToResizeRows = False
        Me.dgv018MEN030F040.CausesValidation = False
        Me.dgv018MEN030F040.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv018MEN030F040.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01018MEN030F040, Me.c02018MEN030F040, Me.c03018MEN030F040, Me.c04018MEN030F040, Me.c05018MEN030F040, Me.c06018MEN030F040, Me.c07018MEN030F040, Me.c08018MEN030F040, Me.c09018MEN030F040, Me.c10018MEN030F040})
        Me.dgv018MEN030F040.EnableHeadersVisualStyles = False
        Me.dgv018MEN030F040.Location = New System.Drawing.Point(14, 432)
        Me.dgv018MEN030F040.MultiSelect = False
        Me.dgv018MEN030F040.Name = "dgv018MEN030F040"
        Me.dgv018MEN030F040.ReadOnly = True
        Me.dgv018MEN030F040.RowHeadersVisible = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        Me.dgv018MEN030F040.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgv018MEN030F040.RowTemplate.Height = 21
        Me.dgv018MEN030F040.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgv018MEN030F040.Size = New System.Drawing.Size(950, 179)
        Me.dgv018MEN030F040.StandardTab = True
        Me.dgv018MEN030F040.TabIndex = 3
        '
        'c01018MEN030F040
        '
        Me.c01018MEN030F040.DataPropertyName = "CH_NO"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c01018MEN030F040.DefaultCellStyle = DataGridViewCellStyle8
        Me.c01018MEN030F040.FillWeight = 70.0!
        Me.c01018MEN030F040.HeaderText = "科番"
        Me.c01018MEN030F040.Name = "c01018MEN030F040"
        Me.c01018MEN030F040.ReadOnly = True
        Me.c01018MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01018MEN030F040.Width = 70
        '
        'c02018MEN030F040
        '
        Me.c02018MEN030F040.DataPropertyName = "DISEASE_DIV_RNM"
        Me.c02018MEN030F040.FillWeight = 70.0!
        Me.c02018MEN030F040.HeaderText = "区分"
        Me.c02018MEN030F040.Name = "c02018MEN030F040"
        Me.c02018MEN030F040.ReadOnly = True
        Me.c02018MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02018MEN030F040.Width = 70
        '
        'c03018MEN030F040
        '
        Me.c03018MEN030F040.DataPropertyName = "ICD10_CD"
        Me.c03018MEN030F040.HeaderText = "ICD10"
        Me.c03018MEN030F040.Name = "c03018MEN030F040"
        Me.c03018MEN030F040.ReadOnly = True
        Me.c03018MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'c04018MEN030F040
        '
        Me.c04018MEN030F040.DataPropertyName = "DISEASE"
        Me.c04018MEN030F040.FillWeight = 460.0!
        Me.c04018MEN030F040.HeaderText = "病名"
        Me.c04018MEN030F040.Name = "c04018MEN030F040"
        Me.c04018MEN030F040.ReadOnly = True
        Me.c04018MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04018MEN030F040.Width = 460
        '
        'c05018MEN030F040
        '
        Me.c05018MEN030F040.DataPropertyName = "DISEASE_OUTCOME_RNM"
        Me.c05018MEN030F040.FillWeight = 80.0!
        Me.c05018MEN030F040.HeaderText = "転帰"
        Me.c05018MEN030F040.Name = "c05018MEN030F040"
        Me.c05018MEN030F040.ReadOnly = True
        Me.c05018MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05018MEN030F040.Width = 80
        '
        'c06018MEN030F040
        '
        Me.c06018MEN030F040.DataPropertyName = "HSP_CHANCE_DISEASE_FLG_DSP"
        Me.c06018MEN030F040.FillWeight = 30.0!
        Me.c06018MEN030F040.HeaderText = "入"
        Me.c06018MEN030F040.Name = "c06018MEN030F040"
        Me.c06018MEN030F040.ReadOnly = True
        Me.c06018MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06018MEN030F040.Width = 30
        '
        'c07018MEN030F040
        '
        Me.c07018MEN030F040.DataPropertyName = "DISEASE_MED_RES_FLG1_DSP"
        Me.c07018MEN030F040.FillWeight = 30.0!
        Me.c07018MEN030F040.HeaderText = "１"
        Me.c07018MEN030F040.Name = "c07018MEN030F040"
        Me.c07018MEN030F040.ReadOnly = True
        Me.c07018MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07018MEN030F040.Width = 30
        '
        'c08018MEN030F040
        '
        Me.c08018MEN030F040.DataPropertyName = "DISEASE_MED_RES_FLG2_DSP"
        Me.c08018MEN030F040.FillWeight = 30.0!
        Me.c08018MEN030F040.HeaderText = "２"
        Me.c08018MEN030F040.Name = "c08018MEN030F040"
        Me.c08018MEN030F040.ReadOnly = True
        Me.c08018MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08018MEN030F040.Width = 30
        '
        'c09018MEN030F040
        '
        Me.c09018MEN030F040.DataPropertyName = "HSP_DISEASE_FLG_DSP"
        Me.c09018MEN030F040.FillWeight = 30.0!
        Me.c09018MEN030F040.HeaderText = "併"
        Me.c09018MEN030F040.Name = "c09018MEN030F040"
        Me.c09018MEN030F040.ReadOnly = True
        Me.c09018MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c09018MEN030F040.Width = 30
        '
        'c10018MEN030F040
        '
        Me.c10018MEN030F040.DataPropertyName = "AFTER_HSP_DISEASE_FLG_DSP"
        Me.c10018MEN030F040.FillWeight = 30.0!
        Me.c10018MEN030F040.HeaderText = "後"
        Me.c10018MEN030F040.Name = "c10018MEN030F040"
        Me.c10018MEN030F040.ReadOnly = True
        Me.c10018MEN030F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c10018MEN030F040.Width = 30
        '
        'MEN030F040
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(976, 646)
        Me.Controls.Add(Me.dgv018MEN030F040)
        Me.Controls.Add(Me.lbl017MEN030F040)
        Me.Controls.Add(Me.dgv016MEN030F040)
        Me.Controls.Add(Me.lbl015MEN030F040)
        Me.Controls.Add(Me.lbl014MEN030F040)
        Me.Controls.Add(Me.lbl013MEN030F040)
        Me.Controls.Add(Me.lbl012MEN030F040)
        Me.Controls.Add(Me.lbl011MEN030F040)
        Me.Controls.Add(Me.lbl010MEN030F040)
        Me.Controls.Add(Me.dgv009MEN030F040)
        Me.Controls.Add(Me.lbl008MEN030F040)
        Me.Controls.Add(Me.lbl007MEN030F040)
        Me.Controls.Add(Me.lbl006MEN030F040)
        Me.Controls.Add(Me.lbl005MEN030F040)
        Me.Controls.Add(Me.lbl004MEN030F040)
        Me.Controls.Add(Me.lbl003MEN030F040)
        Me.Name = "MEN030F040"
        Me.Text = "前回退院日選択"
        Me.Title = "前 回 退 院 日 選 択"
        Me.Controls.SetChildIndex(Me.lbl003MEN030F040, 0)
        Me.Controls.SetChildIndex(Me.lbl004MEN030F040, 0)
        Me.Controls.SetChildIndex(Me.lbl005MEN030F040, 0)
        Me.Controls.SetChildIndex(Me.lbl006MEN030F040, 0)
        Me.Controls.SetChildIndex(Me.lbl007MEN030F040, 0)
        Me.Controls.SetChildIndex(Me.lbl008MEN030F040, 0)
        Me.Controls.SetChildIndex(Me.dgv009MEN030F040, 0)
        Me.Controls.SetChildIndex(Me.lbl010MEN030F040, 0)
        Me.Controls.SetChildIndex(Me.lbl011MEN030F040, 0)
        Me.Controls.SetChildIndex(Me.lbl012MEN030F040, 0)
        Me.Controls.SetChildIndex(Me.lbl013MEN030F040, 0)
        Me.Controls.SetChildIndex(Me.lbl014MEN030F040, 0)
        Me.Controls.SetChildIndex(Me.lbl015MEN030F040, 0)
        Me.Controls.SetChildIndex(Me.dgv016MEN030F040, 0)
        Me.Controls.SetChildIndex(Me.lbl017MEN030F040, 0)
        Me.Controls.SetChildIndex(Me.dgv018MEN030F040, 0)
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
        CType(Me.dgv009MEN030F040, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv016MEN030F040, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv018MEN030F040, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lbl001MEN030F040 As System.Windows.Forms.Label
    Private WithEvents lbl002MEN030F040 As System.Windows.Forms.Label
    Private WithEvents lbl003MEN030F040 As System.Windows.Forms.Label
    Private WithEvents lbl004MEN030F040 As System.Windows.Forms.Label
    Private WithEvents lbl005MEN030F040 As System.Windows.Forms.Label
    Private WithEvents lbl006MEN030F040 As System.Windows.Forms.Label
    Private WithEvents lbl007MEN030F040 As System.Windows.Forms.Label
    Private WithEvents lbl008MEN030F040 As System.Windows.Forms.Label
    Private WithEvents dgv009MEN030F040 As System.Windows.Forms.DataGridView
    Private WithEvents c01009MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c02009MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c03009MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c04009MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c05009MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c06009MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c07009MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c08009MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c09009MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c10009MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c11009MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents lbl010MEN030F040 As System.Windows.Forms.Label
    Private WithEvents lbl011MEN030F040 As System.Windows.Forms.Label
    Private WithEvents lbl012MEN030F040 As System.Windows.Forms.Label
    Private WithEvents lbl013MEN030F040 As System.Windows.Forms.Label
    Private WithEvents lbl014MEN030F040 As System.Windows.Forms.Label
    Private WithEvents lbl015MEN030F040 As System.Windows.Forms.Label
    Private WithEvents dgv016MEN030F040 As System.Windows.Forms.DataGridView
    Private WithEvents c01016MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c02016MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c03016MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c04016MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c05016MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c06016MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c07016MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c08016MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c09016MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c10016MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c11016MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c12016MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c13016MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents lbl017MEN030F040 As System.Windows.Forms.Label
    Private WithEvents dgv018MEN030F040 As System.Windows.Forms.DataGridView
    Private WithEvents c01018MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c02018MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c03018MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c04018MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c05018MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c06018MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c07018MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c08018MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c09018MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c10018MEN030F040 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
