<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MSR000F020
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
        Me.pnl001MSR000F020 = New System.Windows.Forms.Panel()
        Me.lbl002MSR000F020 = New System.Windows.Forms.Label()
        Me.btn003MSR000F020 = New System.Windows.Forms.Button()
        Me.dgv004MSR000F020 = New System.Windows.Forms.DataGridView()
        Me.pnl001MSR000F020.SuspendLayout()
        CType(Me.dgv004MSR000F020, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MSR000F020
        '
        Me.pnl001MSR000F020.BackColor = System.Drawing.Color.DarkRed
        Me.pnl001MSR000F020.Controls.Add(Me.lbl002MSR000F020)
        Me.pnl001MSR000F020.Controls.Add(Me.btn003MSR000F020)
        Me.pnl001MSR000F020.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl001MSR000F020.Location = New System.Drawing.Point(0, 0)
        Me.pnl001MSR000F020.Name = "pnl001MSR000F020"
        Me.pnl001MSR000F020.Size = New System.Drawing.Size(1000, 55)
        Me.pnl001MSR000F020.TabIndex = 0
        '
        'lbl002MSR000F020
        '
        Me.lbl002MSR000F020.AutoSize = True
        Me.lbl002MSR000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002MSR000F020.ForeColor = System.Drawing.Color.White
        Me.lbl002MSR000F020.Location = New System.Drawing.Point(11, 8)
        Me.lbl002MSR000F020.Name = "lbl002MSR000F020"
        Me.lbl002MSR000F020.Size = New System.Drawing.Size(209, 33)
        Me.lbl002MSR000F020.TabIndex = 0
        Me.lbl002MSR000F020.Text = "検索結果一覧"
        '
        'btn003MSR000F020
        '
        Me.btn003MSR000F020.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn003MSR000F020.BackColor = System.Drawing.SystemColors.Control
        Me.btn003MSR000F020.CausesValidation = False
        Me.btn003MSR000F020.Location = New System.Drawing.Point(907, 7)
        Me.btn003MSR000F020.Name = "btn003MSR000F020"
        Me.btn003MSR000F020.Size = New System.Drawing.Size(85, 40)
        Me.btn003MSR000F020.TabIndex = 1
        Me.btn003MSR000F020.TabStop = False
        Me.btn003MSR000F020.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        Me.btn003MSR000F020.UseVisualStyleBackColor = True
        '
        'dgv004MSR000F020
        '
        Me.dgv004MSR000F020.AllowUserToAddRows = False
        Me.dgv004MSR000F020.AllowUserToDeleteRows = False
        Me.dgv004MSR000F020.AllowUserToResizeRows = False
        Me.dgv004MSR000F020.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv004MSR000F020.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv004MSR000F020.Location = New System.Drawing.Point(0, 55)
        Me.dgv004MSR000F020.MultiSelect = False
        Me.dgv004MSR000F020.Name = "dgv004MSR000F020"
        Me.dgv004MSR000F020.RowHeadersVisible = False
        Me.dgv004MSR000F020.Size = New System.Drawing.Size(1000, 545)
        Me.dgv004MSR000F020.TabIndex = 0
        '
        'MSR000F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1000, 600)
        Me.Controls.Add(Me.dgv004MSR000F020)
        Me.Controls.Add(Me.pnl001MSR000F020)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.MaximizeBox = True
        Me.Name = "MSR000F020"
        Me.Text = "検索結果一覧"
        Me.pnl001MSR000F020.ResumeLayout(False)
        Me.pnl001MSR000F020.PerformLayout()
        CType(Me.dgv004MSR000F020, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

#End Region

    Public WithEvents pnl001MSR000F020 As System.Windows.Forms.Panel
    Public WithEvents lbl002MSR000F020 As System.Windows.Forms.Label
    Public WithEvents btn003MSR000F020 As System.Windows.Forms.Button
    Public WithEvents dgv004MSR000F020 As System.Windows.Forms.DataGridView

End Class
