Namespace XSP

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class XSP120F010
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
            Me.pnl001XSP120F010 = New System.Windows.Forms.Panel()
            Me.lbl002XSP120F010 = New System.Windows.Forms.Label()
            Me.btn003XSP120F010 = New System.Windows.Forms.Button()
            Me.btn004XSP120F010 = New System.Windows.Forms.Button()
            Me.lbl005XSP120F010 = New System.Windows.Forms.Label()
            Me.txt006XSP120F010 = New XCM.BT_TextBox()
            Me.btn007XSP120F010 = New System.Windows.Forms.Button()
            Me.dgv008XSP120F010 = New System.Windows.Forms.DataGridView()
            Me.c01008XSP120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c02008XSP120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c03008XSP120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c04008XSP120F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.pnl001XSP120F010.SuspendLayout()
            CType(Me.dgv008XSP120F010, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'pnl001XSP120F010
            '
            Me.pnl001XSP120F010.BackColor = System.Drawing.Color.DarkRed
            Me.pnl001XSP120F010.Controls.Add(Me.lbl002XSP120F010)
            Me.pnl001XSP120F010.Controls.Add(Me.btn003XSP120F010)
            Me.pnl001XSP120F010.Controls.Add(Me.btn004XSP120F010)
            Me.pnl001XSP120F010.Dock = System.Windows.Forms.DockStyle.Top
            Me.pnl001XSP120F010.Location = New System.Drawing.Point(0, 0)
            Me.pnl001XSP120F010.Name = "pnl001XSP120F010"
            Me.pnl001XSP120F010.Size = New System.Drawing.Size(720, 55)
            Me.pnl001XSP120F010.TabIndex = 0
            '
            'lbl002XSP120F010
            '
            Me.lbl002XSP120F010.AutoSize = True
            Me.lbl002XSP120F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.lbl002XSP120F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.lbl002XSP120F010.ForeColor = System.Drawing.Color.White
            Me.lbl002XSP120F010.Location = New System.Drawing.Point(11, 8)
            Me.lbl002XSP120F010.Name = "lbl002XSP120F010"
            Me.lbl002XSP120F010.TabIndex = 0
            Me.lbl002XSP120F010.Text = "形 態 検 索"
            '
            'btn003XSP120F010
            '
            Me.btn003XSP120F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn003XSP120F010.CausesValidation = False
            Me.btn003XSP120F010.Location = New System.Drawing.Point(536, 7)
            Me.btn003XSP120F010.Name = "btn003XSP120F010"
            Me.btn003XSP120F010.Size = New System.Drawing.Size(85, 40)
            Me.btn003XSP120F010.TabIndex = 0
            Me.btn003XSP120F010.TabStop = False
            Me.btn003XSP120F010.Text = "選択" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
            Me.btn003XSP120F010.UseVisualStyleBackColor = True
            '
            'btn004XSP120F010
            '
            Me.btn004XSP120F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn004XSP120F010.CausesValidation = False
            Me.btn004XSP120F010.Location = New System.Drawing.Point(627, 7)
            Me.btn004XSP120F010.Name = "btn004XSP120F010"
            Me.btn004XSP120F010.Size = New System.Drawing.Size(85, 40)
            Me.btn004XSP120F010.TabIndex = 0
            Me.btn004XSP120F010.TabStop = False
            Me.btn004XSP120F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
            Me.btn004XSP120F010.UseVisualStyleBackColor = True
            '
            'lbl005XSP120F010
            '
            Me.lbl005XSP120F010.AutoSize = True
            Me.lbl005XSP120F010.Location = New System.Drawing.Point(12, 68)
            Me.lbl005XSP120F010.Name = "lbl005XSP120F010"
            Me.lbl005XSP120F010.TabIndex = 1
            Me.lbl005XSP120F010.Text = "検索文字"
            '
            'txt006XSP120F010
            '
            Me.txt006XSP120F010.Location = New System.Drawing.Point(100, 64)
            Me.txt006XSP120F010.MaxLength = 100
            Me.txt006XSP120F010.Name = "txt006XSP120F010"
            Me.txt006XSP120F010.Size = New System.Drawing.Size(250, 22)
            Me.txt006XSP120F010.TabIndex = 2
            '
            'btn007XSP120F010
            '
            Me.btn007XSP120F010.Location = New System.Drawing.Point(360, 62)
            Me.btn007XSP120F010.Name = "btn007XSP120F010"
            Me.btn007XSP120F010.Size = New System.Drawing.Size(80, 26)
            Me.btn007XSP120F010.TabIndex = 3
            Me.btn007XSP120F010.Text = "検索"
            Me.btn007XSP120F010.UseVisualStyleBackColor = True
            '
            'dgv008XSP120F010
            '
            Me.dgv008XSP120F010.AllowUserToAddRows = False
            Me.dgv008XSP120F010.AllowUserToDeleteRows = False
            Me.dgv008XSP120F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01008XSP120F010, Me.c02008XSP120F010, Me.c03008XSP120F010, Me.c04008XSP120F010})
            Me.dgv008XSP120F010.Location = New System.Drawing.Point(12, 98)
            Me.dgv008XSP120F010.Name = "dgv008XSP120F010"
            Me.dgv008XSP120F010.ReadOnly = True
            Me.dgv008XSP120F010.RowHeadersVisible = False
            Me.dgv008XSP120F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.dgv008XSP120F010.Size = New System.Drawing.Size(696, 340)
            Me.dgv008XSP120F010.TabIndex = 4
            '
            'c01008XSP120F010
            '
            Me.c01008XSP120F010.DataPropertyName = "FORM_CD"
            Me.c01008XSP120F010.HeaderText = "形態コード"
            Me.c01008XSP120F010.Name = "c01008XSP120F010"
            Me.c01008XSP120F010.Width = 100
            '
            'c02008XSP120F010
            '
            Me.c02008XSP120F010.DataPropertyName = "FORM_NM"
            Me.c02008XSP120F010.HeaderText = "形態名"
            Me.c02008XSP120F010.Name = "c02008XSP120F010"
            Me.c02008XSP120F010.Width = 260
            '
            'c03008XSP120F010
            '
            Me.c03008XSP120F010.DataPropertyName = "FORM_ENGLISHNM"
            Me.c03008XSP120F010.HeaderText = "英語名"
            Me.c03008XSP120F010.Name = "c03008XSP120F010"
            Me.c03008XSP120F010.Width = 220
            '
            'c04008XSP120F010
            '
            Me.c04008XSP120F010.DataPropertyName = "FORM6_CD"
            Me.c04008XSP120F010.HeaderText = "６桁コード"
            Me.c04008XSP120F010.Name = "c04008XSP120F010"
            Me.c04008XSP120F010.Width = 90
            '
            'XSP120F010
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
            Me.ClientSize = New System.Drawing.Size(720, 450)
            Me.Controls.Add(Me.pnl001XSP120F010)
            Me.Controls.Add(Me.lbl005XSP120F010)
            Me.Controls.Add(Me.txt006XSP120F010)
            Me.Controls.Add(Me.btn007XSP120F010)
            Me.Controls.Add(Me.dgv008XSP120F010)
            Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "XSP120F010"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "ICD-O 形態マスタ検索"
            Me.pnl001XSP120F010.ResumeLayout(False)
            Me.pnl001XSP120F010.PerformLayout()
            CType(Me.dgv008XSP120F010, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents pnl001XSP120F010 As System.Windows.Forms.Panel
        Friend WithEvents lbl002XSP120F010 As System.Windows.Forms.Label
        Friend WithEvents btn003XSP120F010 As System.Windows.Forms.Button
        Friend WithEvents btn004XSP120F010 As System.Windows.Forms.Button
        Friend WithEvents lbl005XSP120F010 As System.Windows.Forms.Label
        Friend WithEvents txt006XSP120F010 As XCM.BT_TextBox
        Friend WithEvents btn007XSP120F010 As System.Windows.Forms.Button
        Friend WithEvents dgv008XSP120F010 As System.Windows.Forms.DataGridView
        Friend WithEvents c01008XSP120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c02008XSP120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c03008XSP120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c04008XSP120F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    End Class

End Namespace
