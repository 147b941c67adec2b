Namespace XSP

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class XSP220F010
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
            Me.pnl001XSP220F010 = New System.Windows.Forms.Panel()
            Me.lbl010XSP220F010 = New System.Windows.Forms.Label()
            Me.btn002XSP220F010 = New System.Windows.Forms.Button()
            Me.btn003XSP220F010 = New System.Windows.Forms.Button()
            Me.lbl004XSP220F010 = New System.Windows.Forms.Label()
            Me.txt005XSP220F010 = New XCM.BT_TextBox()
            Me.lbl011XSP220F010 = New System.Windows.Forms.Label()
            Me.txt006XSP220F010 = New XCM.BT_TextBox()
            Me.btn007XSP220F010 = New System.Windows.Forms.Button()
            Me.dgv008XSP220F010 = New System.Windows.Forms.DataGridView()
            Me.c01008XSP220F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c02008XSP220F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.pnl001XSP220F010.SuspendLayout()
            CType(Me.dgv008XSP220F010, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'pnl001XSP220F010
            '
            Me.pnl001XSP220F010.BackColor = System.Drawing.Color.DarkRed
            Me.pnl001XSP220F010.Controls.Add(Me.lbl010XSP220F010)
            Me.pnl001XSP220F010.Controls.Add(Me.btn002XSP220F010)
            Me.pnl001XSP220F010.Controls.Add(Me.btn003XSP220F010)
            Me.pnl001XSP220F010.Dock = System.Windows.Forms.DockStyle.Top
            Me.pnl001XSP220F010.Location = New System.Drawing.Point(0, 0)
            Me.pnl001XSP220F010.Name = "pnl001XSP220F010"
            Me.pnl001XSP220F010.Size = New System.Drawing.Size(640, 55)
            Me.pnl001XSP220F010.TabIndex = 0
            '
            'lbl010XSP220F010
            '
            Me.lbl010XSP220F010.AutoSize = True
            Me.lbl010XSP220F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.lbl010XSP220F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.lbl010XSP220F010.ForeColor = System.Drawing.Color.White
            Me.lbl010XSP220F010.Location = New System.Drawing.Point(11, 8)
            Me.lbl010XSP220F010.Name = "lbl010XSP220F010"
            Me.lbl010XSP220F010.TabIndex = 0
            Me.lbl010XSP220F010.Text = "バリアンス理由検索"
            '
            'btn002XSP220F010
            '
            Me.btn002XSP220F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn002XSP220F010.CausesValidation = False
            Me.btn002XSP220F010.Location = New System.Drawing.Point(456, 7)
            Me.btn002XSP220F010.Name = "btn002XSP220F010"
            Me.btn002XSP220F010.Size = New System.Drawing.Size(85, 40)
            Me.btn002XSP220F010.TabIndex = 0
            Me.btn002XSP220F010.TabStop = False
            Me.btn002XSP220F010.Text = "選択" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
            Me.btn002XSP220F010.UseVisualStyleBackColor = True
            '
            'btn003XSP220F010
            '
            Me.btn003XSP220F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn003XSP220F010.CausesValidation = False
            Me.btn003XSP220F010.Location = New System.Drawing.Point(547, 7)
            Me.btn003XSP220F010.Name = "btn003XSP220F010"
            Me.btn003XSP220F010.Size = New System.Drawing.Size(85, 40)
            Me.btn003XSP220F010.TabIndex = 0
            Me.btn003XSP220F010.TabStop = False
            Me.btn003XSP220F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
            Me.btn003XSP220F010.UseVisualStyleBackColor = True
            '
            'lbl004XSP220F010
            '
            Me.lbl004XSP220F010.AutoSize = True
            Me.lbl004XSP220F010.Location = New System.Drawing.Point(12, 69)
            Me.lbl004XSP220F010.Name = "lbl004XSP220F010"
            Me.lbl004XSP220F010.TabIndex = 1
            Me.lbl004XSP220F010.Text = "コード"
            '
            'txt005XSP220F010
            '
            Me.txt005XSP220F010.ImeMode = System.Windows.Forms.ImeMode.Disable
            Me.txt005XSP220F010.Location = New System.Drawing.Point(92, 66)
            Me.txt005XSP220F010.MaxLength = 10
            Me.txt005XSP220F010.Name = "txt005XSP220F010"
            Me.txt005XSP220F010.Size = New System.Drawing.Size(70, 22)
            Me.txt005XSP220F010.TabIndex = 2
            '
            'lbl011XSP220F010
            '
            Me.lbl011XSP220F010.AutoSize = True
            Me.lbl011XSP220F010.Location = New System.Drawing.Point(180, 69)
            Me.lbl011XSP220F010.Name = "lbl011XSP220F010"
            Me.lbl011XSP220F010.TabIndex = 3
            Me.lbl011XSP220F010.Text = "名称"
            '
            'txt006XSP220F010
            '
            Me.txt006XSP220F010.ImeMode = System.Windows.Forms.ImeMode.[On]
            Me.txt006XSP220F010.Location = New System.Drawing.Point(222, 66)
            Me.txt006XSP220F010.MaxLength = 50
            Me.txt006XSP220F010.Name = "txt006XSP220F010"
            Me.txt006XSP220F010.Size = New System.Drawing.Size(280, 22)
            Me.txt006XSP220F010.TabIndex = 4
            '
            'btn007XSP220F010
            '
            Me.btn007XSP220F010.Location = New System.Drawing.Point(512, 64)
            Me.btn007XSP220F010.Name = "btn007XSP220F010"
            Me.btn007XSP220F010.Size = New System.Drawing.Size(80, 26)
            Me.btn007XSP220F010.TabIndex = 5
            Me.btn007XSP220F010.Text = "検索"
            Me.btn007XSP220F010.UseVisualStyleBackColor = True
            '
            'dgv008XSP220F010
            '
            Me.dgv008XSP220F010.AllowUserToAddRows = False
            Me.dgv008XSP220F010.AllowUserToDeleteRows = False
            Me.dgv008XSP220F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01008XSP220F010, Me.c02008XSP220F010})
            Me.dgv008XSP220F010.Location = New System.Drawing.Point(12, 100)
            Me.dgv008XSP220F010.MultiSelect = False
            Me.dgv008XSP220F010.Name = "dgv008XSP220F010"
            Me.dgv008XSP220F010.ReadOnly = True
            Me.dgv008XSP220F010.RowHeadersVisible = False
            Me.dgv008XSP220F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.dgv008XSP220F010.Size = New System.Drawing.Size(616, 280)
            Me.dgv008XSP220F010.TabIndex = 6
            '
            'c01008XSP220F010
            '
            Me.c01008XSP220F010.DataPropertyName = "REASON_CD"
            Me.c01008XSP220F010.HeaderText = "コード"
            Me.c01008XSP220F010.Name = "c01008XSP220F010"
            Me.c01008XSP220F010.Width = 100
            '
            'c02008XSP220F010
            '
            Me.c02008XSP220F010.DataPropertyName = "REASON_NM"
            Me.c02008XSP220F010.HeaderText = "バリアンス理由"
            Me.c02008XSP220F010.Name = "c02008XSP220F010"
            Me.c02008XSP220F010.Width = 490
            '
            'XSP220F010
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
            Me.ClientSize = New System.Drawing.Size(640, 395)
            Me.Controls.Add(Me.pnl001XSP220F010)
            Me.Controls.Add(Me.lbl004XSP220F010)
            Me.Controls.Add(Me.txt005XSP220F010)
            Me.Controls.Add(Me.lbl011XSP220F010)
            Me.Controls.Add(Me.txt006XSP220F010)
            Me.Controls.Add(Me.btn007XSP220F010)
            Me.Controls.Add(Me.dgv008XSP220F010)
            Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "XSP220F010"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "バリアンス理由検索"
            Me.pnl001XSP220F010.ResumeLayout(False)
            Me.pnl001XSP220F010.PerformLayout()
            CType(Me.dgv008XSP220F010, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents pnl001XSP220F010 As System.Windows.Forms.Panel
        Friend WithEvents lbl010XSP220F010 As System.Windows.Forms.Label
        Friend WithEvents btn002XSP220F010 As System.Windows.Forms.Button
        Friend WithEvents btn003XSP220F010 As System.Windows.Forms.Button
        Friend WithEvents lbl004XSP220F010 As System.Windows.Forms.Label
        Friend WithEvents txt005XSP220F010 As XCM.BT_TextBox
        Friend WithEvents lbl011XSP220F010 As System.Windows.Forms.Label
        Friend WithEvents txt006XSP220F010 As XCM.BT_TextBox
        Friend WithEvents btn007XSP220F010 As System.Windows.Forms.Button
        Friend WithEvents dgv008XSP220F010 As System.Windows.Forms.DataGridView
        Friend WithEvents c01008XSP220F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c02008XSP220F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    End Class

End Namespace
