Namespace XSP

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class XSP160F010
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
            Me.pnl001XSP160F010 = New System.Windows.Forms.Panel()
            Me.lbl014XSP160F010 = New System.Windows.Forms.Label()
            Me.btn002XSP160F010 = New System.Windows.Forms.Button()
            Me.btn003XSP160F010 = New System.Windows.Forms.Button()
            Me.lbl004XSP160F010 = New System.Windows.Forms.Label()
            Me.lbl005XSP160F010 = New System.Windows.Forms.Label()
            Me.txt006XSP160F010 = New XCM.BT_TextBox()
            Me.lbl015XSP160F010 = New System.Windows.Forms.Label()
            Me.txt007XSP160F010 = New XCM.BT_TextBox()
            Me.txt008XSP160F010 = New XCM.BT_TextBox()
            Me.txt009XSP160F010 = New XCM.BT_TextBox()
            Me.chk010XSP160F010 = New System.Windows.Forms.CheckBox()
            Me.txt011XSP160F010 = New XCM.BT_TextBox()
            Me.lbl012XSP160F010 = New System.Windows.Forms.Label()
            Me.dgv013XSP160F010 = New System.Windows.Forms.DataGridView()
            Me.c01013XSP160F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c02013XSP160F010 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
            Me.c03013XSP160F010 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
            Me.c04013XSP160F010 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
            Me.c05013XSP160F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.pnl001XSP160F010.SuspendLayout()
            CType(Me.dgv013XSP160F010, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'pnl001XSP160F010
            '
            Me.pnl001XSP160F010.BackColor = System.Drawing.Color.DarkRed
            Me.pnl001XSP160F010.Controls.Add(Me.lbl014XSP160F010)
            Me.pnl001XSP160F010.Controls.Add(Me.btn002XSP160F010)
            Me.pnl001XSP160F010.Controls.Add(Me.btn003XSP160F010)
            Me.pnl001XSP160F010.Dock = System.Windows.Forms.DockStyle.Top
            Me.pnl001XSP160F010.Location = New System.Drawing.Point(0, 0)
            Me.pnl001XSP160F010.Name = "pnl001XSP160F010"
            Me.pnl001XSP160F010.Size = New System.Drawing.Size(620, 55)
            Me.pnl001XSP160F010.TabIndex = 0
            '
            'lbl014XSP160F010
            '
            Me.lbl014XSP160F010.AutoSize = True
            Me.lbl014XSP160F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.lbl014XSP160F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.lbl014XSP160F010.ForeColor = System.Drawing.Color.White
            Me.lbl014XSP160F010.Location = New System.Drawing.Point(11, 8)
            Me.lbl014XSP160F010.Name = "lbl014XSP160F010"
            Me.lbl014XSP160F010.TabIndex = 0
            Me.lbl014XSP160F010.Text = "監 査 登 録"
            '
            'btn002XSP160F010
            '
            Me.btn002XSP160F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn002XSP160F010.CausesValidation = False
            Me.btn002XSP160F010.Location = New System.Drawing.Point(436, 7)
            Me.btn002XSP160F010.Name = "btn002XSP160F010"
            Me.btn002XSP160F010.Size = New System.Drawing.Size(85, 40)
            Me.btn002XSP160F010.TabIndex = 0
            Me.btn002XSP160F010.TabStop = False
            Me.btn002XSP160F010.Text = "登録" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
            Me.btn002XSP160F010.UseVisualStyleBackColor = True
            '
            'btn003XSP160F010
            '
            Me.btn003XSP160F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn003XSP160F010.CausesValidation = False
            Me.btn003XSP160F010.Location = New System.Drawing.Point(527, 7)
            Me.btn003XSP160F010.Name = "btn003XSP160F010"
            Me.btn003XSP160F010.Size = New System.Drawing.Size(85, 40)
            Me.btn003XSP160F010.TabIndex = 0
            Me.btn003XSP160F010.TabStop = False
            Me.btn003XSP160F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
            Me.btn003XSP160F010.UseVisualStyleBackColor = True
            '
            'lbl004XSP160F010
            '
            Me.lbl004XSP160F010.AutoSize = True
            Me.lbl004XSP160F010.Location = New System.Drawing.Point(12, 64)
            Me.lbl004XSP160F010.Name = "lbl004XSP160F010"
            Me.lbl004XSP160F010.TabIndex = 1
            '
            'lbl005XSP160F010
            '
            Me.lbl005XSP160F010.AutoSize = True
            Me.lbl005XSP160F010.Location = New System.Drawing.Point(12, 93)
            Me.lbl005XSP160F010.Name = "lbl005XSP160F010"
            Me.lbl005XSP160F010.TabIndex = 2
            Me.lbl005XSP160F010.Text = "監査者"
            '
            'txt006XSP160F010
            '
            Me.txt006XSP160F010.Location = New System.Drawing.Point(110, 90)
            Me.txt006XSP160F010.MaxLength = 10
            Me.txt006XSP160F010.Name = "txt006XSP160F010"
            Me.txt006XSP160F010.Size = New System.Drawing.Size(100, 22)
            Me.txt006XSP160F010.TabIndex = 3
            '
            'lbl015XSP160F010
            '
            Me.lbl015XSP160F010.AutoSize = True
            Me.lbl015XSP160F010.Location = New System.Drawing.Point(12, 123)
            Me.lbl015XSP160F010.Name = "lbl015XSP160F010"
            Me.lbl015XSP160F010.TabIndex = 4
            Me.lbl015XSP160F010.Text = "監査日１～３"
            '
            'txt007XSP160F010
            '
            Me.txt007XSP160F010.Location = New System.Drawing.Point(130, 120)
            Me.txt007XSP160F010.MaxLength = 10
            Me.txt007XSP160F010.Name = "txt007XSP160F010"
            Me.txt007XSP160F010.Size = New System.Drawing.Size(100, 22)
            Me.txt007XSP160F010.TabIndex = 5
            '
            'txt008XSP160F010
            '
            Me.txt008XSP160F010.Location = New System.Drawing.Point(240, 120)
            Me.txt008XSP160F010.MaxLength = 10
            Me.txt008XSP160F010.Name = "txt008XSP160F010"
            Me.txt008XSP160F010.Size = New System.Drawing.Size(100, 22)
            Me.txt008XSP160F010.TabIndex = 6
            '
            'txt009XSP160F010
            '
            Me.txt009XSP160F010.Location = New System.Drawing.Point(350, 120)
            Me.txt009XSP160F010.MaxLength = 10
            Me.txt009XSP160F010.Name = "txt009XSP160F010"
            Me.txt009XSP160F010.Size = New System.Drawing.Size(100, 22)
            Me.txt009XSP160F010.TabIndex = 7
            '
            'chk010XSP160F010
            '
            Me.chk010XSP160F010.AutoSize = True
            Me.chk010XSP160F010.Location = New System.Drawing.Point(12, 152)
            Me.chk010XSP160F010.Name = "chk010XSP160F010"
            Me.chk010XSP160F010.TabIndex = 8
            Me.chk010XSP160F010.Text = "監査完了"
            '
            'lbl012XSP160F010
            '
            Me.lbl012XSP160F010.AutoSize = True
            Me.lbl012XSP160F010.Location = New System.Drawing.Point(130, 153)
            Me.lbl012XSP160F010.Name = "lbl012XSP160F010"
            Me.lbl012XSP160F010.TabIndex = 9
            Me.lbl012XSP160F010.Text = "完了日"
            '
            'txt011XSP160F010
            '
            Me.txt011XSP160F010.Location = New System.Drawing.Point(200, 150)
            Me.txt011XSP160F010.MaxLength = 10
            Me.txt011XSP160F010.Name = "txt011XSP160F010"
            Me.txt011XSP160F010.Size = New System.Drawing.Size(100, 22)
            Me.txt011XSP160F010.TabIndex = 10
            '
            'dgv013XSP160F010
            '
            Me.dgv013XSP160F010.AllowUserToAddRows = False
            Me.dgv013XSP160F010.AllowUserToDeleteRows = False
            Me.dgv013XSP160F010.AllowUserToResizeRows = False
            Me.dgv013XSP160F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01013XSP160F010, Me.c02013XSP160F010, Me.c03013XSP160F010, Me.c04013XSP160F010, Me.c05013XSP160F010})
            Me.dgv013XSP160F010.Location = New System.Drawing.Point(12, 182)
            Me.dgv013XSP160F010.Name = "dgv013XSP160F010"
            Me.dgv013XSP160F010.RowHeadersVisible = False
            Me.dgv013XSP160F010.Size = New System.Drawing.Size(596, 330)
            Me.dgv013XSP160F010.TabIndex = 11
            '
            'c01013XSP160F010
            '
            Me.c01013XSP160F010.HeaderText = "監査項目"
            Me.c01013XSP160F010.Name = "c01013XSP160F010"
            Me.c01013XSP160F010.Width = 100
            Me.c01013XSP160F010.ReadOnly = True
            '
            'c02013XSP160F010
            '
            Me.c02013XSP160F010.HeaderText = "チェック１"
            Me.c02013XSP160F010.Name = "c02013XSP160F010"
            Me.c02013XSP160F010.Width = 110
            '
            'c03013XSP160F010
            '
            Me.c03013XSP160F010.HeaderText = "チェック２"
            Me.c03013XSP160F010.Name = "c03013XSP160F010"
            Me.c03013XSP160F010.Width = 110
            '
            'c04013XSP160F010
            '
            Me.c04013XSP160F010.HeaderText = "チェック３"
            Me.c04013XSP160F010.Name = "c04013XSP160F010"
            Me.c04013XSP160F010.Width = 110
            '
            'c05013XSP160F010
            '
            Me.c05013XSP160F010.HeaderText = "医師コード"
            Me.c05013XSP160F010.Name = "c05013XSP160F010"
            Me.c05013XSP160F010.Width = 140
            Me.c05013XSP160F010.MaxInputLength = 10
            '
            'XSP160F010
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
            Me.ClientSize = New System.Drawing.Size(620, 525)
            Me.Controls.Add(Me.pnl001XSP160F010)
            Me.Controls.Add(Me.lbl004XSP160F010)
            Me.Controls.Add(Me.lbl005XSP160F010)
            Me.Controls.Add(Me.txt006XSP160F010)
            Me.Controls.Add(Me.lbl015XSP160F010)
            Me.Controls.Add(Me.txt007XSP160F010)
            Me.Controls.Add(Me.txt008XSP160F010)
            Me.Controls.Add(Me.txt009XSP160F010)
            Me.Controls.Add(Me.chk010XSP160F010)
            Me.Controls.Add(Me.txt011XSP160F010)
            Me.Controls.Add(Me.lbl012XSP160F010)
            Me.Controls.Add(Me.dgv013XSP160F010)
            Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "XSP160F010"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "監査登録"
            Me.pnl001XSP160F010.ResumeLayout(False)
            Me.pnl001XSP160F010.PerformLayout()
            CType(Me.dgv013XSP160F010, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents pnl001XSP160F010 As System.Windows.Forms.Panel
        Friend WithEvents lbl014XSP160F010 As System.Windows.Forms.Label
        Friend WithEvents btn002XSP160F010 As System.Windows.Forms.Button
        Friend WithEvents btn003XSP160F010 As System.Windows.Forms.Button
        Friend WithEvents lbl004XSP160F010 As System.Windows.Forms.Label
        Friend WithEvents lbl005XSP160F010 As System.Windows.Forms.Label
        Friend WithEvents txt006XSP160F010 As XCM.BT_TextBox
        Friend WithEvents lbl015XSP160F010 As System.Windows.Forms.Label
        Friend WithEvents txt007XSP160F010 As XCM.BT_TextBox
        Friend WithEvents txt008XSP160F010 As XCM.BT_TextBox
        Friend WithEvents txt009XSP160F010 As XCM.BT_TextBox
        Friend WithEvents chk010XSP160F010 As System.Windows.Forms.CheckBox
        Friend WithEvents txt011XSP160F010 As XCM.BT_TextBox
        Friend WithEvents lbl012XSP160F010 As System.Windows.Forms.Label
        Friend WithEvents dgv013XSP160F010 As System.Windows.Forms.DataGridView
        Friend WithEvents c01013XSP160F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c02013XSP160F010 As System.Windows.Forms.DataGridViewCheckBoxColumn
        Friend WithEvents c03013XSP160F010 As System.Windows.Forms.DataGridViewCheckBoxColumn
        Friend WithEvents c04013XSP160F010 As System.Windows.Forms.DataGridViewCheckBoxColumn
        Friend WithEvents c05013XSP160F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    End Class

End Namespace
