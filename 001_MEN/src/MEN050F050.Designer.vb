<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN050F050
    Inherits MEN000F010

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
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgv001MEN050F050 = New System.Windows.Forms.DataGridView
        Me.c01001MEN050F050 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02001MEN050F050 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03001MEN050F050 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04001MEN050F050 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05001MEN050F050 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.dgv002MEN050F050 = New System.Windows.Forms.DataGridView
        Me.c01002MEN050F050 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02002MEN050F050 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbl003MEN050F050 = New System.Windows.Forms.Label
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv001MEN050F050, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv002MEN050F050, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(933, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(385, 35)
        Me.lbl002MEN000F010.Text = "手 術 医 師 情 報 複 写"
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
        Me.btn006MEN000F010.Location = New System.Drawing.Point(314, 272)
        Me.btn006MEN000F010.Size = New System.Drawing.Size(85, 23)
        Me.btn006MEN000F010.Text = "全件追加"
        Me.btn006MEN000F010.Visible = True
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
        Me.btn011MEN000F010.Location = New System.Drawing.Point(223, 272)
        Me.btn011MEN000F010.Size = New System.Drawing.Size(85, 23)
        Me.btn011MEN000F010.Text = "追加(F3)"
        Me.btn011MEN000F010.Visible = True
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
        Me.btn018MEN000F010.Location = New System.Drawing.Point(839, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(1697, 107)
        '
        'dgv001MEN050F050
        '
        Me.dgv001MEN050F050.AllowUserToAddRows = False
        Me.dgv001MEN050F050.AllowUserToDeleteRows = False
        Me.dgv001MEN050F050.AllowUserToResizeColumns = False
        Me.dgv001MEN050F050.AllowUserToResizeRows = False
        Me.dgv001MEN050F050.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001MEN050F050.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001MEN050F050, Me.c02001MEN050F050, Me.c03001MEN050F050, Me.c04001MEN050F050, Me.c05001MEN050F050})
        Me.dgv001MEN050F050.EnableHeadersVisualStyles = False
        Me.dgv001MEN050F050.Location = New System.Drawing.Point(11, 61)
        Me.dgv001MEN050F050.MultiSelect = False
        Me.dgv001MEN050F050.Name = "dgv001MEN050F050"
        Me.dgv001MEN050F050.ReadOnly = True
        Me.dgv001MEN050F050.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv001MEN050F050.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dgv001MEN050F050.RowTemplate.Height = 21
        Me.dgv001MEN050F050.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001MEN050F050.Size = New System.Drawing.Size(913, 201)
        Me.dgv001MEN050F050.StandardTab = True
        Me.dgv001MEN050F050.TabIndex = 1
        '
        'c01001MEN050F050
        '
        Me.c01001MEN050F050.DataPropertyName = "OPE_DIV_RNM"
        Me.c01001MEN050F050.FillWeight = 70.0!
        Me.c01001MEN050F050.HeaderText = "区分"
        Me.c01001MEN050F050.Name = "c01001MEN050F050"
        Me.c01001MEN050F050.ReadOnly = True
        Me.c01001MEN050F050.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01001MEN050F050.Width = 70
        '
        'c02001MEN050F050
        '
        Me.c02001MEN050F050.DataPropertyName = "ICD9CM_CD"
        Me.c02001MEN050F050.FillWeight = 80.0!
        Me.c02001MEN050F050.HeaderText = "ICD9CM"
        Me.c02001MEN050F050.Name = "c02001MEN050F050"
        Me.c02001MEN050F050.ReadOnly = True
        Me.c02001MEN050F050.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02001MEN050F050.Width = 80
        '
        'c03001MEN050F050
        '
        Me.c03001MEN050F050.DataPropertyName = "OPE_NM"
        Me.c03001MEN050F050.FillWeight = 583.0!
        Me.c03001MEN050F050.HeaderText = "手術名"
        Me.c03001MEN050F050.Name = "c03001MEN050F050"
        Me.c03001MEN050F050.ReadOnly = True
        Me.c03001MEN050F050.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03001MEN050F050.Width = 583
        '
        'c04001MEN050F050
        '
        Me.c04001MEN050F050.DataPropertyName = "OPE_DT"
        Me.c04001MEN050F050.FillWeight = 90.0!
        Me.c04001MEN050F050.HeaderText = "実施日"
        Me.c04001MEN050F050.Name = "c04001MEN050F050"
        Me.c04001MEN050F050.ReadOnly = True
        Me.c04001MEN050F050.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04001MEN050F050.Width = 90
        '
        'c05001MEN050F050
        '
        Me.c05001MEN050F050.DataPropertyName = "ANESTHESIA_RNM"
        Me.c05001MEN050F050.FillWeight = 70.0!
        Me.c05001MEN050F050.HeaderText = "麻酔"
        Me.c05001MEN050F050.Name = "c05001MEN050F050"
        Me.c05001MEN050F050.ReadOnly = True
        Me.c05001MEN050F050.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05001MEN050F050.Width = 70
        '
        'dgv002MEN050F050
        '
        Me.dgv002MEN050F050.AllowUserToAddRows = False
        Me.dgv002MEN050F050.AllowUserToDeleteRows = False
        Me.dgv002MEN050F050.AllowUserToResizeColumns = False
        Me.dgv002MEN050F050.AllowUserToResizeRows = False
        Me.dgv002MEN050F050.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv002MEN050F050.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01002MEN050F050, Me.c02002MEN050F050})
        Me.dgv002MEN050F050.EnableHeadersVisualStyles = False
        Me.dgv002MEN050F050.Location = New System.Drawing.Point(11, 301)
        Me.dgv002MEN050F050.MultiSelect = False
        Me.dgv002MEN050F050.Name = "dgv002MEN050F050"
        Me.dgv002MEN050F050.ReadOnly = True
        Me.dgv002MEN050F050.RowHeadersVisible = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv002MEN050F050.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgv002MEN050F050.RowTemplate.Height = 21
        Me.dgv002MEN050F050.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv002MEN050F050.Size = New System.Drawing.Size(295, 135)
        Me.dgv002MEN050F050.StandardTab = True
        Me.dgv002MEN050F050.TabIndex = 2
        '
        'c01002MEN050F050
        '
        Me.c01002MEN050F050.DataPropertyName = "OPE_DOCTOR_DIV_RNM"
        Me.c01002MEN050F050.FillWeight = 70.0!
        Me.c01002MEN050F050.HeaderText = "区分"
        Me.c01002MEN050F050.Name = "c01002MEN050F050"
        Me.c01002MEN050F050.ReadOnly = True
        Me.c01002MEN050F050.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01002MEN050F050.Width = 70
        '
        'c02002MEN050F050
        '
        Me.c02002MEN050F050.DataPropertyName = "STAFF_NM"
        Me.c02002MEN050F050.FillWeight = 205.0!
        Me.c02002MEN050F050.HeaderText = "手術医"
        Me.c02002MEN050F050.Name = "c02002MEN050F050"
        Me.c02002MEN050F050.ReadOnly = True
        Me.c02002MEN050F050.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02002MEN050F050.Width = 205
        '
        'lbl003MEN050F050
        '
        Me.lbl003MEN050F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl003MEN050F050.ForeColor = System.Drawing.Color.Red
        Me.lbl003MEN050F050.Location = New System.Drawing.Point(12, 271)
        Me.lbl003MEN050F050.Name = "lbl003MEN050F050"
        Me.lbl003MEN050F050.Size = New System.Drawing.Size(164, 21)
        Me.lbl003MEN050F050.TabIndex = 0
        Me.lbl003MEN050F050.Text = "追加しました。"
        '
        'MEN050F050
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(933, 469)
        Me.Controls.Add(Me.lbl003MEN050F050)
        Me.Controls.Add(Me.dgv002MEN050F050)
        Me.Controls.Add(Me.dgv001MEN050F050)
        Me.Name = "MEN050F050"
        Me.Text = "手術医師情報複写"
        Me.Title = "手 術 医 師 情 報 複 写"
        Me.Controls.SetChildIndex(Me.dgv001MEN050F050, 0)
        Me.Controls.SetChildIndex(Me.dgv002MEN050F050, 0)
        Me.Controls.SetChildIndex(Me.lbl003MEN050F050, 0)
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
        CType(Me.dgv001MEN050F050, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv002MEN050F050, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents dgv001MEN050F050 As System.Windows.Forms.DataGridView
    Private WithEvents c01001MEN050F050 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c02001MEN050F050 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c03001MEN050F050 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c04001MEN050F050 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c05001MEN050F050 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgv002MEN050F050 As System.Windows.Forms.DataGridView
    Private WithEvents c01002MEN050F050 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c02002MEN050F050 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents lbl003MEN050F050 As System.Windows.Forms.Label
End Class
