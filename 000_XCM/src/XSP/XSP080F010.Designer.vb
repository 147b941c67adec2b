Namespace XSP

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class XSP080F010
        Inherits XCM.frmBase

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
            Me.pnl001XSP080F010 = New System.Windows.Forms.Panel()
            Me.lbl006XSP080F010 = New System.Windows.Forms.Label()
            Me.btn002XSP080F010 = New System.Windows.Forms.Button()
            Me.btn003XSP080F010 = New System.Windows.Forms.Button()
            Me.lbl004XSP080F010 = New System.Windows.Forms.Label()
            Me.dgv005XSP080F010 = New System.Windows.Forms.DataGridView()
            Me.c01005XSP080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c02005XSP080F010 = New System.Windows.Forms.DataGridViewComboBoxColumn()
            Me.c03005XSP080F010 = New System.Windows.Forms.DataGridViewComboBoxColumn()
            Me.c04005XSP080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c05005XSP080F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.pnl001XSP080F010.SuspendLayout()
            CType(Me.dgv005XSP080F010, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'pnl001XSP080F010
            '
            Me.pnl001XSP080F010.BackColor = System.Drawing.Color.DarkRed
            Me.pnl001XSP080F010.Controls.Add(Me.lbl006XSP080F010)
            Me.pnl001XSP080F010.Controls.Add(Me.btn002XSP080F010)
            Me.pnl001XSP080F010.Controls.Add(Me.btn003XSP080F010)
            Me.pnl001XSP080F010.Dock = System.Windows.Forms.DockStyle.Top
            Me.pnl001XSP080F010.Location = New System.Drawing.Point(0, 0)
            Me.pnl001XSP080F010.Name = "pnl001XSP080F010"
            Me.pnl001XSP080F010.Size = New System.Drawing.Size(700, 55)
            Me.pnl001XSP080F010.TabIndex = 0
            '
            'lbl006XSP080F010
            '
            Me.lbl006XSP080F010.AutoSize = True
            Me.lbl006XSP080F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.lbl006XSP080F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.lbl006XSP080F010.ForeColor = System.Drawing.Color.White
            Me.lbl006XSP080F010.Location = New System.Drawing.Point(11, 8)
            Me.lbl006XSP080F010.Name = "lbl006XSP080F010"
            Me.lbl006XSP080F010.TabIndex = 0
            Me.lbl006XSP080F010.Text = "管 理 状 況"
            '
            'btn002XSP080F010
            '
            Me.btn002XSP080F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn002XSP080F010.CausesValidation = False
            Me.btn002XSP080F010.Location = New System.Drawing.Point(516, 7)
            Me.btn002XSP080F010.Name = "btn002XSP080F010"
            Me.btn002XSP080F010.Size = New System.Drawing.Size(85, 40)
            Me.btn002XSP080F010.TabIndex = 0
            Me.btn002XSP080F010.TabStop = False
            Me.btn002XSP080F010.Text = "登録" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
            Me.btn002XSP080F010.UseVisualStyleBackColor = True
            '
            'btn003XSP080F010
            '
            Me.btn003XSP080F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn003XSP080F010.CausesValidation = False
            Me.btn003XSP080F010.Location = New System.Drawing.Point(607, 7)
            Me.btn003XSP080F010.Name = "btn003XSP080F010"
            Me.btn003XSP080F010.Size = New System.Drawing.Size(85, 40)
            Me.btn003XSP080F010.TabIndex = 0
            Me.btn003XSP080F010.TabStop = False
            Me.btn003XSP080F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
            Me.btn003XSP080F010.UseVisualStyleBackColor = True
            '
            'lbl004XSP080F010
            '
            Me.lbl004XSP080F010.AutoSize = True
            Me.lbl004XSP080F010.Location = New System.Drawing.Point(12, 66)
            Me.lbl004XSP080F010.Name = "lbl004XSP080F010"
            Me.lbl004XSP080F010.TabIndex = 1
            '
            'dgv005XSP080F010
            '
            Me.dgv005XSP080F010.AllowUserToAddRows = False
            Me.dgv005XSP080F010.AllowUserToDeleteRows = False
            Me.dgv005XSP080F010.AllowUserToResizeRows = False
            Me.dgv005XSP080F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01005XSP080F010, Me.c02005XSP080F010, Me.c03005XSP080F010, Me.c04005XSP080F010, Me.c05005XSP080F010})
            Me.dgv005XSP080F010.Location = New System.Drawing.Point(12, 92)
            Me.dgv005XSP080F010.Name = "dgv005XSP080F010"
            Me.dgv005XSP080F010.RowHeadersVisible = False
            Me.dgv005XSP080F010.Size = New System.Drawing.Size(676, 180)
            Me.dgv005XSP080F010.TabIndex = 2
            '
            'c01005XSP080F010
            '
            Me.c01005XSP080F010.HeaderText = "貸出物"
            Me.c01005XSP080F010.Name = "c01005XSP080F010"
            Me.c01005XSP080F010.ReadOnly = True
            Me.c01005XSP080F010.Width = 150
            '
            'c02005XSP080F010
            '
            Me.c02005XSP080F010.HeaderText = "管理状況"
            Me.c02005XSP080F010.Name = "c02005XSP080F010"
            Me.c02005XSP080F010.Width = 160
            '
            'c03005XSP080F010
            '
            Me.c03005XSP080F010.HeaderText = "保管場所"
            Me.c03005XSP080F010.Name = "c03005XSP080F010"
            Me.c03005XSP080F010.Width = 160
            '
            'c04005XSP080F010
            '
            Me.c04005XSP080F010.HeaderText = "受領日"
            Me.c04005XSP080F010.MaxInputLength = 10
            Me.c04005XSP080F010.Name = "c04005XSP080F010"
            Me.c04005XSP080F010.Width = 110
            '
            'c05005XSP080F010
            '
            Me.c05005XSP080F010.HeaderText = "数量"
            Me.c05005XSP080F010.MaxInputLength = 4
            Me.c05005XSP080F010.Name = "c05005XSP080F010"
            Me.c05005XSP080F010.Width = 70
            '
            'XSP080F010
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
            Me.ClientSize = New System.Drawing.Size(700, 285)
            Me.Controls.Add(Me.pnl001XSP080F010)
            Me.Controls.Add(Me.lbl004XSP080F010)
            Me.Controls.Add(Me.dgv005XSP080F010)
            Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "XSP080F010"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "管理状況"
            Me.pnl001XSP080F010.ResumeLayout(False)
            Me.pnl001XSP080F010.PerformLayout()
            CType(Me.dgv005XSP080F010, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents pnl001XSP080F010 As System.Windows.Forms.Panel
        Friend WithEvents lbl006XSP080F010 As System.Windows.Forms.Label
        Friend WithEvents btn002XSP080F010 As System.Windows.Forms.Button
        Friend WithEvents btn003XSP080F010 As System.Windows.Forms.Button
        Friend WithEvents lbl004XSP080F010 As System.Windows.Forms.Label
        Friend WithEvents dgv005XSP080F010 As System.Windows.Forms.DataGridView
        Friend WithEvents c01005XSP080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c02005XSP080F010 As System.Windows.Forms.DataGridViewComboBoxColumn
        Friend WithEvents c03005XSP080F010 As System.Windows.Forms.DataGridViewComboBoxColumn
        Friend WithEvents c04005XSP080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c05005XSP080F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    End Class

End Namespace
