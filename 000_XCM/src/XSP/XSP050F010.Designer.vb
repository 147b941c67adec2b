Namespace XSP

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class XSP050F010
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
            Me.pnl001XSP050F010 = New System.Windows.Forms.Panel()
            Me.lbl008XSP050F010 = New System.Windows.Forms.Label()
            Me.btn002XSP050F010 = New System.Windows.Forms.Button()
            Me.btn003XSP050F010 = New System.Windows.Forms.Button()
            Me.lbl004XSP050F010 = New System.Windows.Forms.Label()
            Me.txt005XSP050F010 = New XCM.BT_TextBox()
            Me.btn006XSP050F010 = New System.Windows.Forms.Button()
            Me.dgv007XSP050F010 = New System.Windows.Forms.DataGridView()
            Me.pnl001XSP050F010.SuspendLayout()
            CType(Me.dgv007XSP050F010, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'pnl001XSP050F010
            '
            Me.pnl001XSP050F010.BackColor = System.Drawing.Color.DarkRed
            Me.pnl001XSP050F010.Controls.Add(Me.lbl008XSP050F010)
            Me.pnl001XSP050F010.Controls.Add(Me.btn002XSP050F010)
            Me.pnl001XSP050F010.Controls.Add(Me.btn003XSP050F010)
            Me.pnl001XSP050F010.Dock = System.Windows.Forms.DockStyle.Top
            Me.pnl001XSP050F010.Location = New System.Drawing.Point(0, 0)
            Me.pnl001XSP050F010.Name = "pnl001XSP050F010"
            Me.pnl001XSP050F010.Size = New System.Drawing.Size(560, 55)
            Me.pnl001XSP050F010.TabIndex = 0
            '
            'lbl008XSP050F010
            '
            Me.lbl008XSP050F010.AutoSize = True
            Me.lbl008XSP050F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.lbl008XSP050F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.lbl008XSP050F010.ForeColor = System.Drawing.Color.White
            Me.lbl008XSP050F010.Location = New System.Drawing.Point(11, 8)
            Me.lbl008XSP050F010.Name = "lbl008XSP050F010"
            Me.lbl008XSP050F010.TabIndex = 0
            Me.lbl008XSP050F010.Text = "職 員 検 索"
            '
            'btn002XSP050F010
            '
            Me.btn002XSP050F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn002XSP050F010.CausesValidation = False
            Me.btn002XSP050F010.Location = New System.Drawing.Point(376, 7)
            Me.btn002XSP050F010.Name = "btn002XSP050F010"
            Me.btn002XSP050F010.Size = New System.Drawing.Size(85, 40)
            Me.btn002XSP050F010.TabIndex = 0
            Me.btn002XSP050F010.TabStop = False
            Me.btn002XSP050F010.Text = "選択" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
            Me.btn002XSP050F010.UseVisualStyleBackColor = True
            '
            'btn003XSP050F010
            '
            Me.btn003XSP050F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn003XSP050F010.CausesValidation = False
            Me.btn003XSP050F010.Location = New System.Drawing.Point(467, 7)
            Me.btn003XSP050F010.Name = "btn003XSP050F010"
            Me.btn003XSP050F010.Size = New System.Drawing.Size(85, 40)
            Me.btn003XSP050F010.TabIndex = 0
            Me.btn003XSP050F010.TabStop = False
            Me.btn003XSP050F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
            Me.btn003XSP050F010.UseVisualStyleBackColor = True
            '
            'lbl004XSP050F010
            '
            Me.lbl004XSP050F010.AutoSize = True
            Me.lbl004XSP050F010.Location = New System.Drawing.Point(12, 66)
            Me.lbl004XSP050F010.Name = "lbl004XSP050F010"
            Me.lbl004XSP050F010.TabIndex = 1
            '
            'txt005XSP050F010
            '
            Me.txt005XSP050F010.Location = New System.Drawing.Point(12, 90)
            Me.txt005XSP050F010.MaxLength = 50
            Me.txt005XSP050F010.Name = "txt005XSP050F010"
            Me.txt005XSP050F010.Size = New System.Drawing.Size(300, 22)
            Me.txt005XSP050F010.TabIndex = 2
            '
            'btn006XSP050F010
            '
            Me.btn006XSP050F010.Location = New System.Drawing.Point(320, 88)
            Me.btn006XSP050F010.Name = "btn006XSP050F010"
            Me.btn006XSP050F010.Size = New System.Drawing.Size(80, 26)
            Me.btn006XSP050F010.TabIndex = 3
            Me.btn006XSP050F010.Text = "検索"
            Me.btn006XSP050F010.UseVisualStyleBackColor = True
            '
            'dgv007XSP050F010
            '
            Me.dgv007XSP050F010.AllowUserToAddRows = False
            Me.dgv007XSP050F010.AllowUserToDeleteRows = False
            Me.dgv007XSP050F010.Location = New System.Drawing.Point(12, 122)
            Me.dgv007XSP050F010.Name = "dgv007XSP050F010"
            Me.dgv007XSP050F010.ReadOnly = True
            Me.dgv007XSP050F010.RowHeadersVisible = False
            Me.dgv007XSP050F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.dgv007XSP050F010.Size = New System.Drawing.Size(536, 260)
            Me.dgv007XSP050F010.TabIndex = 4
            '
            'XSP050F010
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
            Me.ClientSize = New System.Drawing.Size(560, 395)
            Me.Controls.Add(Me.pnl001XSP050F010)
            Me.Controls.Add(Me.lbl004XSP050F010)
            Me.Controls.Add(Me.txt005XSP050F010)
            Me.Controls.Add(Me.btn006XSP050F010)
            Me.Controls.Add(Me.dgv007XSP050F010)
            Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "XSP050F010"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "職員検索"
            Me.pnl001XSP050F010.ResumeLayout(False)
            Me.pnl001XSP050F010.PerformLayout()
            CType(Me.dgv007XSP050F010, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents pnl001XSP050F010 As System.Windows.Forms.Panel
        Friend WithEvents lbl008XSP050F010 As System.Windows.Forms.Label
        Friend WithEvents btn002XSP050F010 As System.Windows.Forms.Button
        Friend WithEvents btn003XSP050F010 As System.Windows.Forms.Button
        Friend WithEvents lbl004XSP050F010 As System.Windows.Forms.Label
        Friend WithEvents txt005XSP050F010 As XCM.BT_TextBox
        Friend WithEvents btn006XSP050F010 As System.Windows.Forms.Button
        Friend WithEvents dgv007XSP050F010 As System.Windows.Forms.DataGridView
    End Class

End Namespace
