<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN010F020
    Inherits MEN000F010

    'フォームが dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grp001MEN010F020 = New System.Windows.Forms.GroupBox()
        Me.rdo002MEN010F020 = New XCM.BT_RadioButton()
        Me.lbl003MEN010F020 = New System.Windows.Forms.Label()
        Me.num004MEN010F020 = New XCM.BT_Number()
        Me.lbl005MEN010F020 = New System.Windows.Forms.Label()
        Me.rdo006MEN010F020 = New XCM.BT_RadioButton()
        Me.lbl007MEN010F020 = New System.Windows.Forms.Label()
        Me.lbl008MEN010F020 = New System.Windows.Forms.Label()
        Me.lbl009MEN010F020 = New System.Windows.Forms.Label()
        Me.num010MEN010F020 = New XCM.BT_Number()
        Me.lbl011MEN010F020 = New System.Windows.Forms.Label()
        Me.dgv012MEN010F020 = New System.Windows.Forms.DataGridView()
        Me.c01012MEN010F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02012MEN010F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03012MEN010F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04012MEN010F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05012MEN010F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06012MEN010F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07012MEN010F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08012MEN010F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09012MEN010F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10012MEN010F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11012MEN010F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12012MEN010F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13012MEN010F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp001MEN010F020.SuspendLayout()
        CType(Me.dgv012MEN010F020, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(990, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(385, 35)
        Me.lbl002MEN000F010.Text = "入 退 院 歴 番 号 変 更"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(385, 35)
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
        'grp001MEN010F020
        '
        Me.grp001MEN010F020.Controls.Add(Me.rdo002MEN010F020)
        Me.grp001MEN010F020.Controls.Add(Me.lbl003MEN010F020)
        Me.grp001MEN010F020.Controls.Add(Me.num004MEN010F020)
        Me.grp001MEN010F020.Controls.Add(Me.lbl005MEN010F020)
        Me.grp001MEN010F020.Controls.Add(Me.rdo006MEN010F020)
        Me.grp001MEN010F020.Controls.Add(Me.lbl007MEN010F020)
        Me.grp001MEN010F020.Controls.Add(Me.lbl008MEN010F020)
        Me.grp001MEN010F020.Controls.Add(Me.lbl009MEN010F020)
        Me.grp001MEN010F020.Controls.Add(Me.num010MEN010F020)
        Me.grp001MEN010F020.Controls.Add(Me.lbl011MEN010F020)
        Me.grp001MEN010F020.Location = New System.Drawing.Point(11, 54)
        Me.grp001MEN010F020.Name = "grp001MEN010F020"
        Me.grp001MEN010F020.Size = New System.Drawing.Size(515, 63)
        Me.grp001MEN010F020.TabIndex = 1
        Me.grp001MEN010F020.TabStop = False
        '
        'rdo002MEN010F020
        '
        Me.rdo002MEN010F020.BackColorLinkControls = New String(-1) {}
        Me.rdo002MEN010F020.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo002MEN010F020.LinkControls = New String() {"num004MEN010F020"}
        Me.rdo002MEN010F020.Location = New System.Drawing.Point(9, 15)
        Me.rdo002MEN010F020.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.rdo002MEN010F020.Name = "rdo002MEN010F020"
        Me.rdo002MEN010F020.Size = New System.Drawing.Size(14, 13)
        Me.rdo002MEN010F020.TabIndex = 0
        Me.rdo002MEN010F020.TabStop = True
        Me.rdo002MEN010F020.UseVisualStyleBackColor = True
        '
        'lbl003MEN010F020
        '
        Me.lbl003MEN010F020.Location = New System.Drawing.Point(27, 15)
        Me.lbl003MEN010F020.Name = "lbl003MEN010F020"
        Me.lbl003MEN010F020.Size = New System.Drawing.Size(279, 15)
        Me.lbl003MEN010F020.TabIndex = 1
        Me.lbl003MEN010F020.Text = "入退院歴番号を入院日、退院日の順に"
        '
        'num004MEN010F020
        '
        Me.num004MEN010F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num004MEN010F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num004MEN010F020.Location = New System.Drawing.Point(307, 12)
        Me.num004MEN010F020.Maximum = "999"
        Me.num004MEN010F020.MaxLength = 3
        Me.num004MEN010F020.Minimum = "1"
        Me.num004MEN010F020.Name = "num004MEN010F020"
        Me.num004MEN010F020.Size = New System.Drawing.Size(45, 22)
        Me.num004MEN010F020.TabIndex = 2
        Me.num004MEN010F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl005MEN010F020
        '
        Me.lbl005MEN010F020.Location = New System.Drawing.Point(353, 15)
        Me.lbl005MEN010F020.Name = "lbl005MEN010F020"
        Me.lbl005MEN010F020.Size = New System.Drawing.Size(151, 15)
        Me.lbl005MEN010F020.TabIndex = 3
        Me.lbl005MEN010F020.Text = "より振り直します。"
        '
        'rdo006MEN010F020
        '
        Me.rdo006MEN010F020.BackColorLinkControls = New String(-1) {}
        Me.rdo006MEN010F020.LinkContorolBackColor = System.Drawing.SystemColors.Control
        Me.rdo006MEN010F020.LinkControls = New String() {"num010MEN010F020", "dgv012MEN010F020"}
        Me.rdo006MEN010F020.Location = New System.Drawing.Point(9, 41)
        Me.rdo006MEN010F020.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.rdo006MEN010F020.Name = "rdo006MEN010F020"
        Me.rdo006MEN010F020.Size = New System.Drawing.Size(14, 13)
        Me.rdo006MEN010F020.TabIndex = 4
        Me.rdo006MEN010F020.TabStop = True
        Me.rdo006MEN010F020.UseVisualStyleBackColor = True
        '
        'lbl007MEN010F020
        '
        Me.lbl007MEN010F020.Location = New System.Drawing.Point(27, 41)
        Me.lbl007MEN010F020.Name = "lbl007MEN010F020"
        Me.lbl007MEN010F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl007MEN010F020.TabIndex = 5
        Me.lbl007MEN010F020.Text = "入退院歴番号"
        '
        'lbl008MEN010F020
        '
        Me.lbl008MEN010F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl008MEN010F020.Location = New System.Drawing.Point(133, 38)
        Me.lbl008MEN010F020.Name = "lbl008MEN010F020"
        Me.lbl008MEN010F020.Size = New System.Drawing.Size(44, 21)
        Me.lbl008MEN010F020.TabIndex = 6
        Me.lbl008MEN010F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl009MEN010F020
        '
        Me.lbl009MEN010F020.Location = New System.Drawing.Point(179, 41)
        Me.lbl009MEN010F020.Name = "lbl009MEN010F020"
        Me.lbl009MEN010F020.Size = New System.Drawing.Size(23, 15)
        Me.lbl009MEN010F020.TabIndex = 7
        Me.lbl009MEN010F020.Text = "を"
        '
        'num010MEN010F020
        '
        Me.num010MEN010F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num010MEN010F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num010MEN010F020.Location = New System.Drawing.Point(203, 38)
        Me.num010MEN010F020.Maximum = "999"
        Me.num010MEN010F020.MaxLength = 3
        Me.num010MEN010F020.Minimum = "1"
        Me.num010MEN010F020.Name = "num010MEN010F020"
        Me.num010MEN010F020.Size = New System.Drawing.Size(45, 22)
        Me.num010MEN010F020.TabIndex = 8
        Me.num010MEN010F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl011MEN010F020
        '
        Me.lbl011MEN010F020.Location = New System.Drawing.Point(249, 41)
        Me.lbl011MEN010F020.Name = "lbl011MEN010F020"
        Me.lbl011MEN010F020.Size = New System.Drawing.Size(119, 15)
        Me.lbl011MEN010F020.TabIndex = 9
        Me.lbl011MEN010F020.Text = "に変更します。"
        '
        'dgv012MEN010F020
        '
        Me.dgv012MEN010F020.AllowUserToAddRows = False
        Me.dgv012MEN010F020.AllowUserToDeleteRows = False
        Me.dgv012MEN010F020.AllowUserToResizeColumns = False
        Me.dgv012MEN010F020.AllowUserToResizeRows = False
        Me.dgv012MEN010F020.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv012MEN010F020.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01012MEN010F020, Me.c02012MEN010F020, Me.c03012MEN010F020, Me.c04012MEN010F020, Me.c05012MEN010F020, Me.c06012MEN010F020, Me.c07012MEN010F020, Me.c08012MEN010F020, Me.c09012MEN010F020, Me.c10012MEN010F020, Me.c11012MEN010F020, Me.c12012MEN010F020, Me.c13012MEN010F020})
        Me.dgv012MEN010F020.EnableHeadersVisualStyles = False
        Me.dgv012MEN010F020.Location = New System.Drawing.Point(8, 123)
        Me.dgv012MEN010F020.MultiSelect = False
        Me.dgv012MEN010F020.Name = "dgv012MEN010F020"
        Me.dgv012MEN010F020.ReadOnly = True
        Me.dgv012MEN010F020.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv012MEN010F020.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv012MEN010F020.RowTemplate.Height = 21
        Me.dgv012MEN010F020.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv012MEN010F020.Size = New System.Drawing.Size(975, 179)
        Me.dgv012MEN010F020.TabIndex = 2
        '
        'c01012MEN010F020
        '
        Me.c01012MEN010F020.DataPropertyName = "HSP_HISTORY_NO"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c01012MEN010F020.DefaultCellStyle = DataGridViewCellStyle1
        Me.c01012MEN010F020.FillWeight = 55.0!
        Me.c01012MEN010F020.HeaderText = "入番"
        Me.c01012MEN010F020.Name = "c01012MEN010F020"
        Me.c01012MEN010F020.ReadOnly = True
        Me.c01012MEN010F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01012MEN010F020.Width = 55
        '
        'c02012MEN010F020
        '
        Me.c02012MEN010F020.DataPropertyName = "BYOREKI_NO"
        Me.c02012MEN010F020.FillWeight = 95.0!
        Me.c02012MEN010F020.HeaderText = "病歴番号"
        Me.c02012MEN010F020.Name = "c02012MEN010F020"
        Me.c02012MEN010F020.ReadOnly = True
        Me.c02012MEN010F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02012MEN010F020.Width = 95
        '
        'c03012MEN010F020
        '
        Me.c03012MEN010F020.DataPropertyName = "DEPT_RNM"
        Me.c03012MEN010F020.FillWeight = 65.0!
        Me.c03012MEN010F020.HeaderText = "診療科"
        Me.c03012MEN010F020.Name = "c03012MEN010F020"
        Me.c03012MEN010F020.ReadOnly = True
        Me.c03012MEN010F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03012MEN010F020.Width = 65
        '
        'c04012MEN010F020
        '
        Me.c04012MEN010F020.DataPropertyName = "WARD_RNM"
        Me.c04012MEN010F020.FillWeight = 65.0!
        Me.c04012MEN010F020.HeaderText = "病棟"
        Me.c04012MEN010F020.Name = "c04012MEN010F020"
        Me.c04012MEN010F020.ReadOnly = True
        Me.c04012MEN010F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04012MEN010F020.Width = 65
        '
        'c05012MEN010F020
        '
        Me.c05012MEN010F020.DataPropertyName = "HSP_DT"
        Me.c05012MEN010F020.FillWeight = 95.0!
        Me.c05012MEN010F020.HeaderText = "入院日"
        Me.c05012MEN010F020.Name = "c05012MEN010F020"
        Me.c05012MEN010F020.ReadOnly = True
        Me.c05012MEN010F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05012MEN010F020.Width = 95
        '
        'c06012MEN010F020
        '
        Me.c06012MEN010F020.DataPropertyName = "OUT_HSP_DT"
        Me.c06012MEN010F020.FillWeight = 95.0!
        Me.c06012MEN010F020.HeaderText = "退院日"
        Me.c06012MEN010F020.Name = "c06012MEN010F020"
        Me.c06012MEN010F020.ReadOnly = True
        Me.c06012MEN010F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06012MEN010F020.Width = 95
        '
        'c07012MEN010F020
        '
        Me.c07012MEN010F020.DataPropertyName = "HSP_CNL_RNM"
        Me.c07012MEN010F020.FillWeight = 65.0!
        Me.c07012MEN010F020.HeaderText = "入経路"
        Me.c07012MEN010F020.Name = "c07012MEN010F020"
        Me.c07012MEN010F020.ReadOnly = True
        Me.c07012MEN010F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07012MEN010F020.Width = 65
        '
        'c08012MEN010F020
        '
        Me.c08012MEN010F020.DataPropertyName = "OUT_HSP_CNL_RNM"
        Me.c08012MEN010F020.FillWeight = 65.0!
        Me.c08012MEN010F020.HeaderText = "退経路"
        Me.c08012MEN010F020.Name = "c08012MEN010F020"
        Me.c08012MEN010F020.ReadOnly = True
        Me.c08012MEN010F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08012MEN010F020.Width = 65
        '
        'c09012MEN010F020
        '
        Me.c09012MEN010F020.DataPropertyName = "OUT_HSP_OUTCOME_RNM"
        Me.c09012MEN010F020.FillWeight = 65.0!
        Me.c09012MEN010F020.HeaderText = "退転帰"
        Me.c09012MEN010F020.Name = "c09012MEN010F020"
        Me.c09012MEN010F020.ReadOnly = True
        Me.c09012MEN010F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c09012MEN010F020.Width = 65
        '
        'c10012MEN010F020
        '
        Me.c10012MEN010F020.DataPropertyName = "HSP_DAYS"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N0"
        DataGridViewCellStyle2.NullValue = "0"
        Me.c10012MEN010F020.DefaultCellStyle = DataGridViewCellStyle2
        Me.c10012MEN010F020.FillWeight = 60.0!
        Me.c10012MEN010F020.HeaderText = "日数"
        Me.c10012MEN010F020.Name = "c10012MEN010F020"
        Me.c10012MEN010F020.ReadOnly = True
        Me.c10012MEN010F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c10012MEN010F020.Width = 60
        '
        'c11012MEN010F020
        '
        Me.c11012MEN010F020.DataPropertyName = "DOCTOR_NM"
        Me.c11012MEN010F020.FillWeight = 120.0!
        Me.c11012MEN010F020.HeaderText = "医師"
        Me.c11012MEN010F020.Name = "c11012MEN010F020"
        Me.c11012MEN010F020.ReadOnly = True
        Me.c11012MEN010F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c11012MEN010F020.Width = 120
        '
        'c12012MEN010F020
        '
        Me.c12012MEN010F020.DataPropertyName = "CHANGE_DEPT_CHK_NM"
        Me.c12012MEN010F020.FillWeight = 55.0!
        Me.c12012MEN010F020.HeaderText = "転科"
        Me.c12012MEN010F020.Name = "c12012MEN010F020"
        Me.c12012MEN010F020.ReadOnly = True
        Me.c12012MEN010F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c12012MEN010F020.Width = 55
        '
        'c13012MEN010F020
        '
        Me.c13012MEN010F020.DataPropertyName = "HOLD_DEPT_CHK_NM"
        Me.c13012MEN010F020.FillWeight = 55.0!
        Me.c13012MEN010F020.HeaderText = "兼科"
        Me.c13012MEN010F020.Name = "c13012MEN010F020"
        Me.c13012MEN010F020.ReadOnly = True
        Me.c13012MEN010F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c13012MEN010F020.Width = 55
        '
        'MEN010F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(990, 332)
        Me.Controls.Add(Me.dgv012MEN010F020)
        Me.Controls.Add(Me.grp001MEN010F020)
        Me.Name = "MEN010F020"
        Me.Text = "入退院歴番号変更"
        Me.Title = "入 退 院 歴 番 号 変 更"
        Me.Controls.SetChildIndex(Me.grp001MEN010F020, 0)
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
        Me.Controls.SetChildIndex(Me.dgv012MEN010F020, 0)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp001MEN010F020.ResumeLayout(False)
        Me.grp001MEN010F020.PerformLayout()
        CType(Me.dgv012MEN010F020, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents grp001MEN010F020 As System.Windows.Forms.GroupBox
    Private WithEvents rdo002MEN010F020 As XCM.BT_RadioButton
    Private WithEvents lbl003MEN010F020 As System.Windows.Forms.Label
    Private WithEvents num004MEN010F020 As XCM.BT_Number
    Private WithEvents lbl005MEN010F020 As System.Windows.Forms.Label
    Private WithEvents rdo006MEN010F020 As XCM.BT_RadioButton
    Private WithEvents lbl007MEN010F020 As System.Windows.Forms.Label
    Private WithEvents lbl008MEN010F020 As System.Windows.Forms.Label
    Private WithEvents lbl009MEN010F020 As System.Windows.Forms.Label
    Private WithEvents num010MEN010F020 As XCM.BT_Number
    Private WithEvents lbl011MEN010F020 As System.Windows.Forms.Label
    Private WithEvents dgv012MEN010F020 As System.Windows.Forms.DataGridView
    Private WithEvents c01012MEN010F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c02012MEN010F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c03012MEN010F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c04012MEN010F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c05012MEN010F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c06012MEN010F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c07012MEN010F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c08012MEN010F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c09012MEN010F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c10012MEN010F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c11012MEN010F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c12012MEN010F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c13012MEN010F020 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
