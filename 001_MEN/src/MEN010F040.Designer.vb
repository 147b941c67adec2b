<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN010F040
    Inherits MEN000F010

    'Form は dispose をオーバーライドして、コンポーネントの一覧をクリーンアップします。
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
        Dim DataGridViewCellStyle650 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle651 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle652 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.lbl001MEN010F040 = New System.Windows.Forms.Label
        Me.lbl002MEN010F040 = New System.Windows.Forms.Label
        Me.lbl003MEN010F040 = New System.Windows.Forms.Label
        Me.lbl004MEN010F040 = New System.Windows.Forms.Label
        Me.lbl005MEN010F040 = New System.Windows.Forms.Label
        Me.num006MEN010F040 = New XCM.BT_Number
        Me.lbl007MEN010F040 = New System.Windows.Forms.Label
        Me.dgv008MEN010F040 = New System.Windows.Forms.DataGridView
        Me.c01008MEN010F040 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02008MEN010F040 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03008MEN010F040 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04008MEN010F040 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05008MEN010F040 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c06008MEN010F040 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c07008MEN010F040 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c08008MEN010F040 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c09008MEN010F040 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c10008MEN010F040 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c11008MEN010F040 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c12008MEN010F040 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c13008MEN010F040 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c14008MEN010F040 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv008MEN010F040, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(970, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MEN000F010.Text = "科 歴 番 号 変 更"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(289, 35)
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
        Me.btn015MEN000F010.Location = New System.Drawing.Point(787, 7)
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
        Me.btn018MEN000F010.Location = New System.Drawing.Point(878, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(1697, 107)
        '
        'lbl001MEN010F040
        '
        Me.lbl001MEN010F040.Location = New System.Drawing.Point(12, 67)
        Me.lbl001MEN010F040.Name = "lbl001MEN010F040"
        Me.lbl001MEN010F040.Size = New System.Drawing.Size(103, 15)
        Me.lbl001MEN010F040.TabIndex = 1
        Me.lbl001MEN010F040.Text = "入退院歴番号"
        '
        'lbl002MEN010F040
        '
        Me.lbl002MEN010F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl002MEN010F040.Location = New System.Drawing.Point(115, 64)
        Me.lbl002MEN010F040.Name = "lbl002MEN010F040"
        Me.lbl002MEN010F040.Size = New System.Drawing.Size(44, 21)
        Me.lbl002MEN010F040.TabIndex = 2
        Me.lbl002MEN010F040.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl003MEN010F040
        '
        Me.lbl003MEN010F040.Location = New System.Drawing.Point(44, 92)
        Me.lbl003MEN010F040.Name = "lbl003MEN010F040"
        Me.lbl003MEN010F040.Size = New System.Drawing.Size(71, 15)
        Me.lbl003MEN010F040.TabIndex = 3
        Me.lbl003MEN010F040.Text = "科歴番号"
        '
        'lbl004MEN010F040
        '
        Me.lbl004MEN010F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004MEN010F040.Location = New System.Drawing.Point(115, 89)
        Me.lbl004MEN010F040.Name = "lbl004MEN010F040"
        Me.lbl004MEN010F040.Size = New System.Drawing.Size(44, 21)
        Me.lbl004MEN010F040.TabIndex = 4
        Me.lbl004MEN010F040.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl005MEN010F040
        '
        Me.lbl005MEN010F040.Location = New System.Drawing.Point(162, 92)
        Me.lbl005MEN010F040.Name = "lbl005MEN010F040"
        Me.lbl005MEN010F040.Size = New System.Drawing.Size(23, 15)
        Me.lbl005MEN010F040.TabIndex = 5
        Me.lbl005MEN010F040.Text = "を"
        '
        'num006MEN010F040
        '
        Me.num006MEN010F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num006MEN010F040.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num006MEN010F040.Location = New System.Drawing.Point(186, 89)
        Me.num006MEN010F040.Maximum = "99"
        Me.num006MEN010F040.MaxLength = 2
        Me.num006MEN010F040.Minimum = "1"
        Me.num006MEN010F040.Name = "num006MEN010F040"
        Me.num006MEN010F040.Size = New System.Drawing.Size(45, 22)
        Me.num006MEN010F040.TabIndex = 6
        Me.num006MEN010F040.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl007MEN010F040
        '
        Me.lbl007MEN010F040.Location = New System.Drawing.Point(233, 92)
        Me.lbl007MEN010F040.Name = "lbl007MEN010F040"
        Me.lbl007MEN010F040.Size = New System.Drawing.Size(119, 15)
        Me.lbl007MEN010F040.TabIndex = 7
        Me.lbl007MEN010F040.Text = "に変更します。"
        '
        'dgv008MEN010F040
        '
        Me.dgv008MEN010F040.AllowUserToAddRows = False
        Me.dgv008MEN010F040.AllowUserToDeleteRows = False
        Me.dgv008MEN010F040.AllowUserToResizeColumns = False
        Me.dgv008MEN010F040.AllowUserToResizeRows = False
        Me.dgv008MEN010F040.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv008MEN010F040.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01008MEN010F040, Me.c02008MEN010F040, Me.c03008MEN010F040, Me.c04008MEN010F040, Me.c05008MEN010F040, Me.c06008MEN010F040, Me.c07008MEN010F040, Me.c08008MEN010F040, Me.c09008MEN010F040, Me.c10008MEN010F040, Me.c11008MEN010F040, Me.c12008MEN010F040, Me.c13008MEN010F040, Me.c14008MEN010F040})
        Me.dgv008MEN010F040.EnableHeadersVisualStyles = False
        Me.dgv008MEN010F040.Location = New System.Drawing.Point(8, 123)
        Me.dgv008MEN010F040.MultiSelect = False
        Me.dgv008MEN010F040.Name = "dgv008MEN010F040"
        Me.dgv008MEN010F040.ReadOnly = True
        Me.dgv008MEN010F040.RowHeadersVisible = False
        DataGridViewCellStyle650.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv008MEN010F040.RowsDefaultCellStyle = DataGridViewCellStyle650
        Me.dgv008MEN010F040.RowTemplate.Height = 21
        Me.dgv008MEN010F040.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv008MEN010F040.Size = New System.Drawing.Size(955, 179)
        Me.dgv008MEN010F040.TabIndex = 8
        '
        'c01008MEN010F040
        '
        Me.c01008MEN010F040.DataPropertyName = "CH_NO"
        DataGridViewCellStyle651.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c01008MEN010F040.DefaultCellStyle = DataGridViewCellStyle651
        Me.c01008MEN010F040.FillWeight = 55.0!
        Me.c01008MEN010F040.HeaderText = "科番"
        Me.c01008MEN010F040.Name = "c01008MEN010F040"
        Me.c01008MEN010F040.ReadOnly = True
        Me.c01008MEN010F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01008MEN010F040.Width = 55
        '
        'c02008MEN010F040
        '
        Me.c02008MEN010F040.DataPropertyName = "BYOREKI_NO"
        Me.c02008MEN010F040.FillWeight = 95.0!
        Me.c02008MEN010F040.HeaderText = "病歴番号"
        Me.c02008MEN010F040.Name = "c02008MEN010F040"
        Me.c02008MEN010F040.ReadOnly = True
        Me.c02008MEN010F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02008MEN010F040.Width = 95
        '
        'c03008MEN010F040
        '
        Me.c03008MEN010F040.DataPropertyName = "DEPT_RNM"
        Me.c03008MEN010F040.FillWeight = 65.0!
        Me.c03008MEN010F040.HeaderText = "診療科"
        Me.c03008MEN010F040.Name = "c03008MEN010F040"
        Me.c03008MEN010F040.ReadOnly = True
        Me.c03008MEN010F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03008MEN010F040.Width = 65
        '
        'c04008MEN010F040
        '
        Me.c04008MEN010F040.DataPropertyName = "START_DT"
        Me.c04008MEN010F040.FillWeight = 95.0!
        Me.c04008MEN010F040.HeaderText = "開始日"
        Me.c04008MEN010F040.Name = "c04008MEN010F040"
        Me.c04008MEN010F040.ReadOnly = True
        Me.c04008MEN010F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04008MEN010F040.Width = 95
        '
        'c05008MEN010F040
        '
        Me.c05008MEN010F040.DataPropertyName = "END_DT"
        Me.c05008MEN010F040.FillWeight = 95.0!
        Me.c05008MEN010F040.HeaderText = "終了日"
        Me.c05008MEN010F040.Name = "c05008MEN010F040"
        Me.c05008MEN010F040.ReadOnly = True
        Me.c05008MEN010F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05008MEN010F040.Width = 95
        '
        'c06008MEN010F040
        '
        Me.c06008MEN010F040.DataPropertyName = "START_CNL_RNM"
        Me.c06008MEN010F040.FillWeight = 65.0!
        Me.c06008MEN010F040.HeaderText = "始経路"
        Me.c06008MEN010F040.Name = "c06008MEN010F040"
        Me.c06008MEN010F040.ReadOnly = True
        Me.c06008MEN010F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06008MEN010F040.Width = 65
        '
        'c07008MEN010F040
        '
        Me.c07008MEN010F040.DataPropertyName = "END_CNL_RNM"
        Me.c07008MEN010F040.FillWeight = 65.0!
        Me.c07008MEN010F040.HeaderText = "終経路"
        Me.c07008MEN010F040.Name = "c07008MEN010F040"
        Me.c07008MEN010F040.ReadOnly = True
        Me.c07008MEN010F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07008MEN010F040.Width = 65
        '
        'c08008MEN010F040
        '
        Me.c08008MEN010F040.DataPropertyName = "END_OUTCOME_RNM"
        Me.c08008MEN010F040.FillWeight = 65.0!
        Me.c08008MEN010F040.HeaderText = "終転帰"
        Me.c08008MEN010F040.Name = "c08008MEN010F040"
        Me.c08008MEN010F040.ReadOnly = True
        Me.c08008MEN010F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08008MEN010F040.Width = 65
        '
        'c09008MEN010F040
        '
        Me.c09008MEN010F040.DataPropertyName = "HSP_DAYS"
        DataGridViewCellStyle652.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle652.Format = "N0"
        DataGridViewCellStyle652.NullValue = "0"
        Me.c09008MEN010F040.DefaultCellStyle = DataGridViewCellStyle652
        Me.c09008MEN010F040.FillWeight = 60.0!
        Me.c09008MEN010F040.HeaderText = "日数"
        Me.c09008MEN010F040.Name = "c09008MEN010F040"
        Me.c09008MEN010F040.ReadOnly = True
        Me.c09008MEN010F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c09008MEN010F040.Width = 60
        '
        'c10008MEN010F040
        '
        Me.c10008MEN010F040.DataPropertyName = "DOCTOR_NM"
        Me.c10008MEN010F040.FillWeight = 120.0!
        Me.c10008MEN010F040.HeaderText = "医師"
        Me.c10008MEN010F040.Name = "c10008MEN010F040"
        Me.c10008MEN010F040.ReadOnly = True
        Me.c10008MEN010F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c10008MEN010F040.Width = 120
        '
        'c11008MEN010F040
        '
        Me.c11008MEN010F040.DataPropertyName = "HSP_FLG_DSP"
        Me.c11008MEN010F040.FillWeight = 30.0!
        Me.c11008MEN010F040.HeaderText = "入"
        Me.c11008MEN010F040.Name = "c11008MEN010F040"
        Me.c11008MEN010F040.ReadOnly = True
        Me.c11008MEN010F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c11008MEN010F040.Width = 30
        '
        'c12008MEN010F040
        '
        Me.c12008MEN010F040.DataPropertyName = "OUT_HSP_FLG_DSP"
        Me.c12008MEN010F040.FillWeight = 30.0!
        Me.c12008MEN010F040.HeaderText = "退"
        Me.c12008MEN010F040.Name = "c12008MEN010F040"
        Me.c12008MEN010F040.ReadOnly = True
        Me.c12008MEN010F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c12008MEN010F040.Width = 30
        '
        'c13008MEN010F040
        '
        Me.c13008MEN010F040.DataPropertyName = "MAIN_DPM_FLG_DSP"
        Me.c13008MEN010F040.FillWeight = 30.0!
        Me.c13008MEN010F040.HeaderText = "主"
        Me.c13008MEN010F040.Name = "c13008MEN010F040"
        Me.c13008MEN010F040.ReadOnly = True
        Me.c13008MEN010F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c13008MEN010F040.Width = 30
        '
        'c14008MEN010F040
        '
        Me.c14008MEN010F040.DataPropertyName = "REG_STATUS_RNM"
        Me.c14008MEN010F040.FillWeight = 65.0!
        Me.c14008MEN010F040.HeaderText = "登状況"
        Me.c14008MEN010F040.Name = "c14008MEN010F040"
        Me.c14008MEN010F040.ReadOnly = True
        Me.c14008MEN010F040.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c14008MEN010F040.ToolTipText = "登録状況"
        Me.c14008MEN010F040.Width = 65
        '
        'MEN010F040
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(970, 332)
        Me.Controls.Add(Me.dgv008MEN010F040)
        Me.Controls.Add(Me.lbl007MEN010F040)
        Me.Controls.Add(Me.num006MEN010F040)
        Me.Controls.Add(Me.lbl005MEN010F040)
        Me.Controls.Add(Me.lbl004MEN010F040)
        Me.Controls.Add(Me.lbl002MEN010F040)
        Me.Controls.Add(Me.lbl003MEN010F040)
        Me.Controls.Add(Me.lbl001MEN010F040)
        Me.Name = "MEN010F040"
        Me.Text = "科歴番号変更"
        Me.Title = "科 歴 番 号 変 更"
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
        Me.Controls.SetChildIndex(Me.lbl001MEN010F040, 0)
        Me.Controls.SetChildIndex(Me.lbl003MEN010F040, 0)
        Me.Controls.SetChildIndex(Me.lbl002MEN010F040, 0)
        Me.Controls.SetChildIndex(Me.lbl004MEN010F040, 0)
        Me.Controls.SetChildIndex(Me.lbl005MEN010F040, 0)
        Me.Controls.SetChildIndex(Me.num006MEN010F040, 0)
        Me.Controls.SetChildIndex(Me.lbl007MEN010F040, 0)
        Me.Controls.SetChildIndex(Me.dgv008MEN010F040, 0)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv008MEN010F040, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lbl001MEN010F040 As System.Windows.Forms.Label                           '入退院歴番号
    Private WithEvents lbl002MEN010F040 As System.Windows.Forms.Label                           '科歴番号（旧）
    Private WithEvents lbl003MEN010F040 As System.Windows.Forms.Label                           '科歴番号
    Private WithEvents lbl004MEN010F040 As System.Windows.Forms.Label                           '科歴番号（新）
    Private WithEvents lbl005MEN010F040 As System.Windows.Forms.Label                           'を
    Private WithEvents num006MEN010F040 As XCM.BT_Number                    '科歴番号ナンバー
    Private WithEvents lbl007MEN010F040 As System.Windows.Forms.Label                           '変更します
    Private WithEvents dgv008MEN010F040 As System.Windows.Forms.DataGridView                    '一覧
    Private WithEvents c01008MEN010F040 As System.Windows.Forms.DataGridViewTextBoxColumn       '科番
    Private WithEvents c02008MEN010F040 As System.Windows.Forms.DataGridViewTextBoxColumn       '病歴番号
    Private WithEvents c03008MEN010F040 As System.Windows.Forms.DataGridViewTextBoxColumn       '診療科
    Private WithEvents c04008MEN010F040 As System.Windows.Forms.DataGridViewTextBoxColumn       '開始日
    Private WithEvents c05008MEN010F040 As System.Windows.Forms.DataGridViewTextBoxColumn       '終了日
    Private WithEvents c06008MEN010F040 As System.Windows.Forms.DataGridViewTextBoxColumn       '始経路
    Private WithEvents c07008MEN010F040 As System.Windows.Forms.DataGridViewTextBoxColumn       '終経路
    Private WithEvents c08008MEN010F040 As System.Windows.Forms.DataGridViewTextBoxColumn       '終転帰
    Private WithEvents c09008MEN010F040 As System.Windows.Forms.DataGridViewTextBoxColumn       '日数
    Private WithEvents c10008MEN010F040 As System.Windows.Forms.DataGridViewTextBoxColumn       '医師
    Private WithEvents c11008MEN010F040 As System.Windows.Forms.DataGridViewTextBoxColumn       '入
    Private WithEvents c12008MEN010F040 As System.Windows.Forms.DataGridViewTextBoxColumn       '退
    Private WithEvents c13008MEN010F040 As System.Windows.Forms.DataGridViewTextBoxColumn       '主
    Private WithEvents c14008MEN010F040 As System.Windows.Forms.DataGridViewTextBoxColumn       '登録状況
End Class
