<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN020F070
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
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgv001MEN020F070 = New System.Windows.Forms.DataGridView()
        Me.c01001MEN020F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02001MEN020F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03001MEN020F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04001MEN020F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05001MEN020F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06001MEN020F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07001MEN020F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv001MEN020F070, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Controls.Add(Me.btn014MEN000F010)
        Me.pnl001MEN000F010.Controls.Add(Me.btn013MEN000F010)
        Me.pnl001MEN000F010.Controls.Add(Me.btn012MEN000F010)
        Me.pnl001MEN000F010.Controls.Add(Me.btn011MEN000F010)
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(653, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(177, 35)
        Me.lbl002MEN000F010.Text = "ＤＰＣ選択"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(177, 35)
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
        Me.btn011MEN000F010.Location = New System.Drawing.Point(196, 7)
        Me.btn011MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn011MEN000F010.Text = "新規作成" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btn011MEN000F010.Visible = True
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Location = New System.Drawing.Point(377, 7)
        Me.btn012MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn012MEN000F010.Text = "上書修正" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F4)"
        Me.btn012MEN000F010.Visible = True
        '
        'btn013MEN000F010
        '
        Me.btn013MEN000F010.Location = New System.Drawing.Point(468, 7)
        Me.btn013MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn013MEN000F010.Visible = True
        '
        'btn014MEN000F010
        '
        Me.btn014MEN000F010.Location = New System.Drawing.Point(287, 7)
        Me.btn014MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn014MEN000F010.Text = "複写作成" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btn014MEN000F010.Visible = True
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
        Me.btn018MEN000F010.Location = New System.Drawing.Point(560, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(1697, 107)
        '
        'dgv001MEN020F070
        '
        Me.dgv001MEN020F070.AllowUserToAddRows = False
        Me.dgv001MEN020F070.AllowUserToDeleteRows = False
        Me.dgv001MEN020F070.AllowUserToResizeColumns = False
        Me.dgv001MEN020F070.AllowUserToResizeRows = False
        Me.dgv001MEN020F070.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001MEN020F070.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001MEN020F070, Me.c02001MEN020F070, Me.c03001MEN020F070, Me.c04001MEN020F070, Me.c05001MEN020F070, Me.c06001MEN020F070, Me.c07001MEN020F070})
        Me.dgv001MEN020F070.EnableHeadersVisualStyles = False
        Me.dgv001MEN020F070.Location = New System.Drawing.Point(82, 61)
        Me.dgv001MEN020F070.MultiSelect = False
        Me.dgv001MEN020F070.Name = "dgv001MEN020F070"
        Me.dgv001MEN020F070.ReadOnly = True
        Me.dgv001MEN020F070.RowHeadersVisible = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv001MEN020F070.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.dgv001MEN020F070.RowTemplate.Height = 21
        Me.dgv001MEN020F070.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001MEN020F070.Size = New System.Drawing.Size(490, 245)
        Me.dgv001MEN020F070.StandardTab = True
        Me.dgv001MEN020F070.TabIndex = 1
        '
        'c01001MEN020F070
        '
        Me.c01001MEN020F070.DataPropertyName = "HSP_HISTORY_NO"
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c01001MEN020F070.DefaultCellStyle = DataGridViewCellStyle8
        Me.c01001MEN020F070.FillWeight = 80.0!
        Me.c01001MEN020F070.HeaderText = "入番"
        Me.c01001MEN020F070.Name = "c01001MEN020F070"
        Me.c01001MEN020F070.ReadOnly = True
        Me.c01001MEN020F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01001MEN020F070.Width = 80
        '
        'c02001MEN020F070
        '
        Me.c02001MEN020F070.DataPropertyName = "DEPT_RNM"
        Me.c02001MEN020F070.FillWeight = 110.0!
        Me.c02001MEN020F070.HeaderText = "診療科"
        Me.c02001MEN020F070.Name = "c02001MEN020F070"
        Me.c02001MEN020F070.ReadOnly = True
        Me.c02001MEN020F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02001MEN020F070.Width = 110
        '
        'c03001MEN020F070
        '
        Me.c03001MEN020F070.DataPropertyName = "HSP_DT"
        Me.c03001MEN020F070.HeaderText = "入院日"
        Me.c03001MEN020F070.Name = "c03001MEN020F070"
        Me.c03001MEN020F070.ReadOnly = True
        Me.c03001MEN020F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'c04001MEN020F070
        '
        Me.c04001MEN020F070.DataPropertyName = "OUT_HSP_DT"
        Me.c04001MEN020F070.HeaderText = "退院日"
        Me.c04001MEN020F070.Name = "c04001MEN020F070"
        Me.c04001MEN020F070.ReadOnly = True
        Me.c04001MEN020F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'c05001MEN020F070
        '
        Me.c05001MEN020F070.DataPropertyName = "SERIAL_NO"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c05001MEN020F070.DefaultCellStyle = DataGridViewCellStyle9
        Me.c05001MEN020F070.FillWeight = 80.0!
        Me.c05001MEN020F070.HeaderText = "連番"
        Me.c05001MEN020F070.Name = "c05001MEN020F070"
        Me.c05001MEN020F070.ReadOnly = True
        Me.c05001MEN020F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05001MEN020F070.Width = 80
        '
        'c06001MEN020F070
        '
        Me.c06001MEN020F070.DataPropertyName = "DEPT_CD"
        Me.c06001MEN020F070.HeaderText = "診療科コード"
        Me.c06001MEN020F070.Name = "c06001MEN020F070"
        Me.c06001MEN020F070.ReadOnly = True
        Me.c06001MEN020F070.Visible = False
        '
        'c07001MEN020F070
        '
        Me.c07001MEN020F070.DataPropertyName = "MODEL_YEAR"
        Me.c07001MEN020F070.HeaderText = "年度"
        Me.c07001MEN020F070.Name = "c07001MEN020F070"
        Me.c07001MEN020F070.ReadOnly = True
        Me.c07001MEN020F070.Visible = False
        '
        'MEN020F070
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(653, 345)
        Me.Controls.Add(Me.dgv001MEN020F070)
        Me.Name = "MEN020F070"
        Me.Text = "ＤＰＣ選択"
        Me.Title = "ＤＰＣ選択"
        Me.Controls.SetChildIndex(Me.dgv001MEN020F070, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn006MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn007MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn008MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn009MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn010MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn016MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn017MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn019MEN000F010, 0)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv001MEN020F070, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents dgv001MEN020F070 As System.Windows.Forms.DataGridView
    Private WithEvents c01001MEN020F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c02001MEN020F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c03001MEN020F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c04001MEN020F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c05001MEN020F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c06001MEN020F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c07001MEN020F070 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
