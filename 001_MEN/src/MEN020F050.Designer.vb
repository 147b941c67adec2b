<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN020F050
    Inherits MEN.MEN000F030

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
        Me.pnl001MEN020F050 = New System.Windows.Forms.Panel()
        Me.lbl002MEN020F050 = New System.Windows.Forms.Label()
        Me.dte003MEN020F050 = New XCM.BT_Date()
        Me.grp004MEN020F050 = New System.Windows.Forms.GroupBox()
        Me.rdo006MEN020F050 = New System.Windows.Forms.RadioButton()
        Me.rdo007MEN020F050 = New System.Windows.Forms.RadioButton()
        Me.lbl005MEN020F050 = New System.Windows.Forms.Label()
        Me.dgv008MEN020F050 = New System.Windows.Forms.DataGridView()
        Me.c01008MEN020F050 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02008MEN020F050 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03008MEN020F050 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04008MEN020F050 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05008MEN020F050 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl001MEN020F050.SuspendLayout()
        Me.grp004MEN020F050.SuspendLayout()
        CType(Me.dgv008MEN020F050, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MEN000F020
        '
        Me.pnl001MEN000F020.Visible = False
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Controls.Add(Me.btn006MEN000F010)
        Me.pnl001MEN000F010.Controls.Add(Me.grp004MEN020F050)
        Me.pnl001MEN000F010.Controls.Add(Me.lbl005MEN020F050)
        Me.pnl001MEN000F010.Controls.Add(Me.btn013MEN000F010)
        Me.pnl001MEN000F010.Controls.Add(Me.btn012MEN000F010)
        Me.pnl001MEN000F010.Controls.Add(Me.pnl001MEN020F050)
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(998, 55)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.pnl001MEN020F050, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn012MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn013MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.lbl005MEN020F050, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.grp004MEN020F050, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn006MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn018MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn015MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn005MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn004MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.pct003MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.lbl002MEN000F010, 0)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(241, 35)
        Me.lbl002MEN000F010.Text = "医療費明細一覧"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(241, 35)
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
        Me.btn006MEN000F010.Location = New System.Drawing.Point(815, 7)
        Me.btn006MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn006MEN000F010.Text = "印刷" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&P)"
        Me.btn006MEN000F010.Visible = True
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
        Me.btn011MEN000F010.Location = New System.Drawing.Point(116, 2)
        Me.btn011MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn011MEN000F010.Visible = True
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Location = New System.Drawing.Point(478, 7)
        Me.btn012MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn012MEN000F010.Visible = True
        '
        'btn013MEN000F010
        '
        Me.btn013MEN000F010.Location = New System.Drawing.Point(566, 7)
        Me.btn013MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn013MEN000F010.Visible = True
        '
        'btn014MEN000F010
        '
        Me.btn014MEN000F010.Location = New System.Drawing.Point(1827, 169)
        '
        'btn015MEN000F010
        '
        Me.btn015MEN000F010.Location = New System.Drawing.Point(2007, 7)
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
        Me.btn018MEN000F010.Location = New System.Drawing.Point(906, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(2097, 169)
        '
        'pnl001MEN020F050
        '
        Me.pnl001MEN020F050.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl001MEN020F050.Controls.Add(Me.lbl002MEN020F050)
        Me.pnl001MEN020F050.Controls.Add(Me.dte003MEN020F050)
        Me.pnl001MEN020F050.Controls.Add(Me.btn011MEN000F010)
        Me.pnl001MEN020F050.Location = New System.Drawing.Point(267, 3)
        Me.pnl001MEN020F050.Name = "pnl001MEN020F050"
        Me.pnl001MEN020F050.Size = New System.Drawing.Size(208, 50)
        Me.pnl001MEN020F050.TabIndex = 0
        Me.pnl001MEN020F050.Controls.SetChildIndex(Me.btn011MEN000F010, 0)
        Me.pnl001MEN020F050.Controls.SetChildIndex(Me.dte003MEN020F050, 0)
        Me.pnl001MEN020F050.Controls.SetChildIndex(Me.lbl002MEN020F050, 0)
        '
        'lbl002MEN020F050
        '
        Me.lbl002MEN020F050.AutoSize = True
        Me.lbl002MEN020F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002MEN020F050.ForeColor = System.Drawing.Color.White
        Me.lbl002MEN020F050.Location = New System.Drawing.Point(30, 3)
        Me.lbl002MEN020F050.Name = "lbl002MEN020F050"
        Me.lbl002MEN020F050.Size = New System.Drawing.Size(41, 15)
        Me.lbl002MEN020F050.TabIndex = 0
        Me.lbl002MEN020F050.Text = "日付"
        '
        'dte003MEN020F050
        '
        Me.dte003MEN020F050.DateValue = New Date(CType(0, Long))
        Me.dte003MEN020F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte003MEN020F050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte003MEN020F050.Location = New System.Drawing.Point(3, 20)
        Me.dte003MEN020F050.Name = "dte003MEN020F050"
        Me.dte003MEN020F050.Size = New System.Drawing.Size(111, 24)
        Me.dte003MEN020F050.TabIndex = 1
        '
        'grp004MEN020F050
        '
        Me.grp004MEN020F050.Controls.Add(Me.rdo006MEN020F050)
        Me.grp004MEN020F050.Controls.Add(Me.rdo007MEN020F050)
        Me.grp004MEN020F050.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grp004MEN020F050.Location = New System.Drawing.Point(734, -5)
        Me.grp004MEN020F050.Name = "grp004MEN020F050"
        Me.grp004MEN020F050.Size = New System.Drawing.Size(75, 57)
        Me.grp004MEN020F050.TabIndex = 0
        Me.grp004MEN020F050.TabStop = False
        '
        'rdo006MEN020F050
        '
        Me.rdo006MEN020F050.AutoSize = True
        Me.rdo006MEN020F050.Checked = True
        Me.rdo006MEN020F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo006MEN020F050.ForeColor = System.Drawing.Color.White
        Me.rdo006MEN020F050.Location = New System.Drawing.Point(10, 11)
        Me.rdo006MEN020F050.Name = "rdo006MEN020F050"
        Me.rdo006MEN020F050.Size = New System.Drawing.Size(59, 19)
        Me.rdo006MEN020F050.TabIndex = 0
        Me.rdo006MEN020F050.TabStop = True
        Me.rdo006MEN020F050.Text = "有り"
        Me.rdo006MEN020F050.UseVisualStyleBackColor = True
        '
        'rdo007MEN020F050
        '
        Me.rdo007MEN020F050.AutoSize = True
        Me.rdo007MEN020F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo007MEN020F050.ForeColor = System.Drawing.Color.White
        Me.rdo007MEN020F050.Location = New System.Drawing.Point(10, 32)
        Me.rdo007MEN020F050.Name = "rdo007MEN020F050"
        Me.rdo007MEN020F050.Size = New System.Drawing.Size(59, 19)
        Me.rdo007MEN020F050.TabIndex = 0
        Me.rdo007MEN020F050.TabStop = True
        Me.rdo007MEN020F050.Text = "無し"
        Me.rdo007MEN020F050.UseVisualStyleBackColor = True
        '
        'lbl005MEN020F050
        '
        Me.lbl005MEN020F050.AutoSize = True
        Me.lbl005MEN020F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl005MEN020F050.ForeColor = System.Drawing.Color.White
        Me.lbl005MEN020F050.Location = New System.Drawing.Point(657, 20)
        Me.lbl005MEN020F050.Name = "lbl005MEN020F050"
        Me.lbl005MEN020F050.Size = New System.Drawing.Size(75, 15)
        Me.lbl005MEN020F050.TabIndex = 0
        Me.lbl005MEN020F050.Text = "個人情報"
        '
        'dgv008MEN020F050
        '
        Me.dgv008MEN020F050.AllowUserToAddRows = False
        Me.dgv008MEN020F050.AllowUserToDeleteRows = False
        Me.dgv008MEN020F050.AllowUserToResizeColumns = False
        Me.dgv008MEN020F050.AllowUserToResizeRows = False
        Me.dgv008MEN020F050.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv008MEN020F050.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01008MEN020F050, Me.c02008MEN020F050, Me.c03008MEN020F050, Me.c04008MEN020F050, Me.c05008MEN020F050})
        Me.dgv008MEN020F050.EnableHeadersVisualStyles = False
        Me.dgv008MEN020F050.Location = New System.Drawing.Point(220, 63)
        Me.dgv008MEN020F050.MultiSelect = False
        Me.dgv008MEN020F050.Name = "dgv008MEN020F050"
        Me.dgv008MEN020F050.ReadOnly = True
        Me.dgv008MEN020F050.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv008MEN020F050.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv008MEN020F050.RowTemplate.Height = 21
        Me.dgv008MEN020F050.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv008MEN020F050.Size = New System.Drawing.Size(580, 355)
        Me.dgv008MEN020F050.StandardTab = True
        Me.dgv008MEN020F050.TabIndex = 0
        Me.dgv008MEN020F050.TabStop = False
        '
        'c01008MEN020F050
        '
        Me.c01008MEN020F050.DataPropertyName = "MED_COST_DATE"
        Me.c01008MEN020F050.FillWeight = 90.0!
        Me.c01008MEN020F050.HeaderText = "日付"
        Me.c01008MEN020F050.Name = "c01008MEN020F050"
        Me.c01008MEN020F050.ReadOnly = True
        Me.c01008MEN020F050.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01008MEN020F050.Width = 90
        '
        'c02008MEN020F050
        '
        Me.c02008MEN020F050.DataPropertyName = "SERIAL_NO"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c02008MEN020F050.DefaultCellStyle = DataGridViewCellStyle2
        Me.c02008MEN020F050.FillWeight = 80.0!
        Me.c02008MEN020F050.HeaderText = "連番"
        Me.c02008MEN020F050.Name = "c02008MEN020F050"
        Me.c02008MEN020F050.ReadOnly = True
        Me.c02008MEN020F050.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02008MEN020F050.Width = 80
        '
        'c03008MEN020F050
        '
        Me.c03008MEN020F050.DataPropertyName = "DEPT_NM"
        Me.c03008MEN020F050.FillWeight = 150.0!
        Me.c03008MEN020F050.HeaderText = "診療科"
        Me.c03008MEN020F050.Name = "c03008MEN020F050"
        Me.c03008MEN020F050.ReadOnly = True
        Me.c03008MEN020F050.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03008MEN020F050.Width = 150
        '
        'c04008MEN020F050
        '
        Me.c04008MEN020F050.DataPropertyName = "DATA_CAPTURE_DT"
        Me.c04008MEN020F050.FillWeight = 120.0!
        Me.c04008MEN020F050.HeaderText = "ﾃﾞｰﾀ取込日"
        Me.c04008MEN020F050.Name = "c04008MEN020F050"
        Me.c04008MEN020F050.ReadOnly = True
        Me.c04008MEN020F050.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04008MEN020F050.Width = 120
        '
        'c05008MEN020F050
        '
        Me.c05008MEN020F050.DataPropertyName = "LASTUPD_DT"
        DataGridViewCellStyle3.Format = "d"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.c05008MEN020F050.DefaultCellStyle = DataGridViewCellStyle3
        Me.c05008MEN020F050.FillWeight = 120.0!
        Me.c05008MEN020F050.HeaderText = "最終更新日"
        Me.c05008MEN020F050.Name = "c05008MEN020F050"
        Me.c05008MEN020F050.ReadOnly = True
        Me.c05008MEN020F050.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05008MEN020F050.Width = 120
        '
        'MEN020F050
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(998, 452)
        Me.Controls.Add(Me.dgv008MEN020F050)
        Me.Name = "MEN020F050"
        Me.Text = "医療費明細一覧"
        Me.Title = "医療費明細一覧"
        Me.Controls.SetChildIndex(Me.pnl001MEN000F020, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn007MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn008MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn009MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn010MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn014MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn016MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn017MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn019MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.dgv008MEN020F050, 0)
        Me.pnl001MEN000F020.ResumeLayout(False)
        Me.pnl008MEN000F020.ResumeLayout(False)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl001MEN020F050.ResumeLayout(False)
        Me.pnl001MEN020F050.PerformLayout()
        Me.grp004MEN020F050.ResumeLayout(False)
        Me.grp004MEN020F050.PerformLayout()
        CType(Me.dgv008MEN020F050, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents pnl001MEN020F050 As System.Windows.Forms.Panel
    Private WithEvents lbl002MEN020F050 As System.Windows.Forms.Label
    Private WithEvents dte003MEN020F050 As XCM.BT_Date
    Private WithEvents grp004MEN020F050 As System.Windows.Forms.GroupBox
    Private WithEvents lbl005MEN020F050 As System.Windows.Forms.Label
    Private WithEvents rdo006MEN020F050 As System.Windows.Forms.RadioButton
    Private WithEvents rdo007MEN020F050 As System.Windows.Forms.RadioButton
    Private WithEvents dgv008MEN020F050 As System.Windows.Forms.DataGridView
    Private WithEvents c01008MEN020F050 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c02008MEN020F050 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c03008MEN020F050 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c04008MEN020F050 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c05008MEN020F050 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
