Namespace XCM

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class XCM020F010
    Inherits XCM.frmBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region " Windows フォーム デザイナーで生成されたコード "

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl001XCM020F010 = New System.Windows.Forms.Panel()
        Me.lbl002XCM020F010 = New System.Windows.Forms.Label()
        Me.btn003XCM020F010 = New System.Windows.Forms.Button()
        Me.dgv004XCM020F010 = New System.Windows.Forms.DataGridView()
        Me.c01001XCM020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c01002XCM020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c01003XCM020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c01004XCM020F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001XCM020F010.SuspendLayout()
        CType(Me.dgv004XCM020F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001XCM020F010
        '
        Me.pnl001XCM020F010.BackColor = System.Drawing.Color.DarkRed
        Me.pnl001XCM020F010.Controls.Add(Me.lbl002XCM020F010)
        Me.pnl001XCM020F010.Controls.Add(Me.btn003XCM020F010)
        Me.pnl001XCM020F010.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl001XCM020F010.Location = New System.Drawing.Point(0, 0)
        Me.pnl001XCM020F010.Name = "pnl001XCM020F010"
        Me.pnl001XCM020F010.Size = New System.Drawing.Size(640, 55)
        Me.pnl001XCM020F010.TabIndex = 0
        '
        'lbl002XCM020F010
        '
        Me.lbl002XCM020F010.AutoSize = True
        Me.lbl002XCM020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002XCM020F010.ForeColor = System.Drawing.Color.White
        Me.lbl002XCM020F010.Location = New System.Drawing.Point(11, 8)
        Me.lbl002XCM020F010.Name = "lbl002XCM020F010"
        Me.lbl002XCM020F010.Size = New System.Drawing.Size(161, 33)
        Me.lbl002XCM020F010.TabIndex = 0
        Me.lbl002XCM020F010.Text = "エラー一覧"
        '
        'btn003XCM020F010
        '
        Me.btn003XCM020F010.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn003XCM020F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn003XCM020F010.CausesValidation = False
        Me.btn003XCM020F010.Location = New System.Drawing.Point(547, 7)
        Me.btn003XCM020F010.Name = "btn003XCM020F010"
        Me.btn003XCM020F010.Size = New System.Drawing.Size(85, 40)
        Me.btn003XCM020F010.TabIndex = 1
        Me.btn003XCM020F010.TabStop = False
        Me.btn003XCM020F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        Me.btn003XCM020F010.UseVisualStyleBackColor = True
        '
        'dgv004XCM020F010
        '
        Me.dgv004XCM020F010.AllowUserToAddRows = False
        Me.dgv004XCM020F010.AllowUserToDeleteRows = False
        Me.dgv004XCM020F010.AllowUserToResizeRows = False
        Me.dgv004XCM020F010.AutoGenerateColumns = False
        Me.dgv004XCM020F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv004XCM020F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001XCM020F010, Me.c01002XCM020F010, Me.c01003XCM020F010, Me.c01004XCM020F010})
        Me.dgv004XCM020F010.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv004XCM020F010.Location = New System.Drawing.Point(0, 55)
        Me.dgv004XCM020F010.MultiSelect = False
        Me.dgv004XCM020F010.Name = "dgv004XCM020F010"
        Me.dgv004XCM020F010.ReadOnly = True
        Me.dgv004XCM020F010.RowHeadersVisible = False
        Me.dgv004XCM020F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv004XCM020F010.Size = New System.Drawing.Size(640, 245)
        Me.dgv004XCM020F010.TabIndex = 0
        '
        'c01001XCM020F010
        '
        Me.c01001XCM020F010.DataPropertyName = "ERR_NO"
        Me.c01001XCM020F010.HeaderText = "No"
        Me.c01001XCM020F010.Name = "c01001XCM020F010"
        Me.c01001XCM020F010.ReadOnly = True
        Me.c01001XCM020F010.Width = 45
        '
        'c01002XCM020F010
        '
        Me.c01002XCM020F010.DataPropertyName = "MSG_CD"
        Me.c01002XCM020F010.HeaderText = "コード"
        Me.c01002XCM020F010.Name = "c01002XCM020F010"
        Me.c01002XCM020F010.ReadOnly = True
        Me.c01002XCM020F010.Width = 70
        '
        'c01003XCM020F010
        '
        Me.c01003XCM020F010.DataPropertyName = "ITEM_NM"
        Me.c01003XCM020F010.HeaderText = "項目"
        Me.c01003XCM020F010.Name = "c01003XCM020F010"
        Me.c01003XCM020F010.ReadOnly = True
        Me.c01003XCM020F010.Width = 150
        '
        'c01004XCM020F010
        '
        Me.c01004XCM020F010.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.c01004XCM020F010.DataPropertyName = "MSG_TEXT"
        Me.c01004XCM020F010.HeaderText = "内容"
        Me.c01004XCM020F010.Name = "c01004XCM020F010"
        Me.c01004XCM020F010.ReadOnly = True
        '
        'XCM020F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(640, 300)
        Me.Controls.Add(Me.dgv004XCM020F010)
        Me.Controls.Add(Me.pnl001XCM020F010)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.MinimizeBox = False
        Me.Name = "XCM020F010"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "エラー一覧"
        Me.pnl001XCM020F010.ResumeLayout(False)
        Me.pnl001XCM020F010.PerformLayout()
        CType(Me.dgv004XCM020F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Public WithEvents pnl001XCM020F010 As System.Windows.Forms.Panel
    Public WithEvents lbl002XCM020F010 As System.Windows.Forms.Label
    Public WithEvents btn003XCM020F010 As System.Windows.Forms.Button
    Public WithEvents dgv004XCM020F010 As System.Windows.Forms.DataGridView
    Public WithEvents c01001XCM020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents c01002XCM020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents c01003XCM020F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Public WithEvents c01004XCM020F010 As System.Windows.Forms.DataGridViewTextBoxColumn

End Class

End Namespace
