<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN020F020
    Inherits MEN.MEN000F020

    'Form は Dispose をオーバーライドしてコンポーネントリストをクリーンアップします。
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
        Me.lbl001MEN020F020 = New System.Windows.Forms.Label()
        Me.lbl002MEN020F020 = New System.Windows.Forms.Label()
        Me.lbl003MEN020F020 = New System.Windows.Forms.Label()
        Me.lbl004MEN020F020 = New System.Windows.Forms.Label()
        Me.dgv005MEN020F020 = New System.Windows.Forms.DataGridView()
        Me.c01005MEN020F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02005MEN020F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03005MEN020F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04005MEN020F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05005MEN020F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06005MEN020F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07005MEN020F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08005MEN020F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv005MEN020F020, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(800, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(150, 35)
        Me.lbl002MEN000F010.Text = "病 棟 歴"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(150, 35)
        '
        'btn018MEN000F010
        '
        Me.btn018MEN000F010.Location = New System.Drawing.Point(708, 7)
        '
        'lbl001MEN020F020
        '
        Me.lbl001MEN020F020.Location = New System.Drawing.Point(10, 112)
        Me.lbl001MEN020F020.Name = "lbl001MEN020F020"
        Me.lbl001MEN020F020.Size = New System.Drawing.Size(80, 20)
        Me.lbl001MEN020F020.TabIndex = 1
        Me.lbl001MEN020F020.Text = "入院期間"
        Me.lbl001MEN020F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl002MEN020F020
        '
        Me.lbl002MEN020F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl002MEN020F020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl002MEN020F020.Location = New System.Drawing.Point(95, 112)
        Me.lbl002MEN020F020.Name = "lbl002MEN020F020"
        Me.lbl002MEN020F020.Size = New System.Drawing.Size(250, 20)
        Me.lbl002MEN020F020.TabIndex = 2
        Me.lbl002MEN020F020.Text = ""
        Me.lbl002MEN020F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl003MEN020F020
        '
        Me.lbl003MEN020F020.Location = New System.Drawing.Point(360, 112)
        Me.lbl003MEN020F020.Name = "lbl003MEN020F020"
        Me.lbl003MEN020F020.Size = New System.Drawing.Size(60, 20)
        Me.lbl003MEN020F020.TabIndex = 3
        Me.lbl003MEN020F020.Text = "診療科"
        Me.lbl003MEN020F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl004MEN020F020
        '
        Me.lbl004MEN020F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004MEN020F020.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl004MEN020F020.Location = New System.Drawing.Point(425, 112)
        Me.lbl004MEN020F020.Name = "lbl004MEN020F020"
        Me.lbl004MEN020F020.Size = New System.Drawing.Size(200, 20)
        Me.lbl004MEN020F020.TabIndex = 4
        Me.lbl004MEN020F020.Text = ""
        Me.lbl004MEN020F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgv005MEN020F020
        '
        Me.dgv005MEN020F020.AllowUserToAddRows = False
        Me.dgv005MEN020F020.AllowUserToDeleteRows = False
        Me.dgv005MEN020F020.AllowUserToResizeRows = False
        Me.dgv005MEN020F020.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv005MEN020F020.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01005MEN020F020, Me.c02005MEN020F020, Me.c03005MEN020F020, Me.c04005MEN020F020, Me.c05005MEN020F020, Me.c06005MEN020F020, Me.c07005MEN020F020, Me.c08005MEN020F020})
        Me.dgv005MEN020F020.EnableHeadersVisualStyles = False
        Me.dgv005MEN020F020.Location = New System.Drawing.Point(2, 140)
        Me.dgv005MEN020F020.MultiSelect = False
        Me.dgv005MEN020F020.Name = "dgv005MEN020F020"
        Me.dgv005MEN020F020.ReadOnly = True
        Me.dgv005MEN020F020.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv005MEN020F020.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv005MEN020F020.RowTemplate.Height = 21
        Me.dgv005MEN020F020.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv005MEN020F020.Size = New System.Drawing.Size(796, 300)
        Me.dgv005MEN020F020.StandardTab = True
        Me.dgv005MEN020F020.TabIndex = 5
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        '
        'c01005MEN020F020
        '
        Me.c01005MEN020F020.DataPropertyName = "CH_NO"
        Me.c01005MEN020F020.DefaultCellStyle = DataGridViewCellStyle2
        Me.c01005MEN020F020.HeaderText = "科番"
        Me.c01005MEN020F020.Name = "c01005MEN020F020"
        Me.c01005MEN020F020.ReadOnly = True
        Me.c01005MEN020F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01005MEN020F020.Width = 60
        '
        'c02005MEN020F020
        '
        Me.c02005MEN020F020.DataPropertyName = "WARD_SERIAL_NO"
        Me.c02005MEN020F020.DefaultCellStyle = DataGridViewCellStyle2
        Me.c02005MEN020F020.HeaderText = "連番"
        Me.c02005MEN020F020.Name = "c02005MEN020F020"
        Me.c02005MEN020F020.ReadOnly = True
        Me.c02005MEN020F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02005MEN020F020.Width = 60
        '
        'c03005MEN020F020
        '
        Me.c03005MEN020F020.DataPropertyName = "WARD_CD"
        Me.c03005MEN020F020.HeaderText = "病棟"
        Me.c03005MEN020F020.Name = "c03005MEN020F020"
        Me.c03005MEN020F020.ReadOnly = True
        Me.c03005MEN020F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03005MEN020F020.Width = 80
        '
        'c04005MEN020F020
        '
        Me.c04005MEN020F020.DataPropertyName = "WARD_RNM"
        Me.c04005MEN020F020.HeaderText = "病棟名"
        Me.c04005MEN020F020.Name = "c04005MEN020F020"
        Me.c04005MEN020F020.ReadOnly = True
        Me.c04005MEN020F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04005MEN020F020.Width = 200
        '
        'c05005MEN020F020
        '
        Me.c05005MEN020F020.DataPropertyName = "WARD_START_DT"
        Me.c05005MEN020F020.HeaderText = "開始日"
        Me.c05005MEN020F020.Name = "c05005MEN020F020"
        Me.c05005MEN020F020.ReadOnly = True
        Me.c05005MEN020F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05005MEN020F020.Width = 110
        '
        'c06005MEN020F020
        '
        Me.c06005MEN020F020.DataPropertyName = "WARD_END_DT"
        Me.c06005MEN020F020.HeaderText = "終了日"
        Me.c06005MEN020F020.Name = "c06005MEN020F020"
        Me.c06005MEN020F020.ReadOnly = True
        Me.c06005MEN020F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06005MEN020F020.Width = 110
        '
        'c07005MEN020F020
        '
        Me.c07005MEN020F020.DataPropertyName = "WARD_DAYS"
        Me.c07005MEN020F020.DefaultCellStyle = DataGridViewCellStyle2
        Me.c07005MEN020F020.HeaderText = "日数"
        Me.c07005MEN020F020.Name = "c07005MEN020F020"
        Me.c07005MEN020F020.ReadOnly = True
        Me.c07005MEN020F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07005MEN020F020.Width = 70
        '
        'c08005MEN020F020
        '
        Me.c08005MEN020F020.DataPropertyName = "MAIN_WARD_FLG_DSP"
        Me.c08005MEN020F020.HeaderText = "主"
        Me.c08005MEN020F020.Name = "c08005MEN020F020"
        Me.c08005MEN020F020.ReadOnly = True
        Me.c08005MEN020F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08005MEN020F020.Width = 40
        '
        'MEN020F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(800, 445)
        Me.Controls.Add(Me.dgv005MEN020F020)
        Me.Controls.Add(Me.lbl004MEN020F020)
        Me.Controls.Add(Me.lbl003MEN020F020)
        Me.Controls.Add(Me.lbl002MEN020F020)
        Me.Controls.Add(Me.lbl001MEN020F020)
        Me.Name = "MEN020F020"
        Me.Text = "病棟歴"
        Me.Title = "病 棟 歴"
        Me.pnl001MEN000F020.ResumeLayout(False)
        Me.pnl008MEN000F020.ResumeLayout(False)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv005MEN020F020, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lbl001MEN020F020 As System.Windows.Forms.Label
    Private WithEvents lbl002MEN020F020 As System.Windows.Forms.Label
    Private WithEvents lbl003MEN020F020 As System.Windows.Forms.Label
    Private WithEvents lbl004MEN020F020 As System.Windows.Forms.Label
    Private WithEvents dgv005MEN020F020 As System.Windows.Forms.DataGridView
    Private WithEvents c01005MEN020F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c02005MEN020F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c03005MEN020F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c04005MEN020F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c05005MEN020F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c06005MEN020F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c07005MEN020F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c08005MEN020F020 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
