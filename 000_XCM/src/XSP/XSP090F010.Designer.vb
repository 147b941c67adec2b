Namespace XSP

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class XSP090F010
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
            Me.pnl001XSP090F010 = New System.Windows.Forms.Panel()
            Me.lbl010XSP090F010 = New System.Windows.Forms.Label()
            Me.btn002XSP090F010 = New System.Windows.Forms.Button()
            Me.btn003XSP090F010 = New System.Windows.Forms.Button()
            Me.lbl004XSP090F010 = New System.Windows.Forms.Label()
            Me.txt005XSP090F010 = New XCM.BT_TextBox()
            Me.lbl011XSP090F010 = New System.Windows.Forms.Label()
            Me.txt006XSP090F010 = New XCM.BT_TextBox()
            Me.btn007XSP090F010 = New System.Windows.Forms.Button()
            Me.dgv008XSP090F010 = New System.Windows.Forms.DataGridView()
            Me.c01008XSP090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c02008XSP090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c03008XSP090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c04008XSP090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c05008XSP090F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.chk009XSP090F010 = New System.Windows.Forms.CheckBox()
            Me.pnl001XSP090F010.SuspendLayout()
            CType(Me.dgv008XSP090F010, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'pnl001XSP090F010
            '
            Me.pnl001XSP090F010.BackColor = System.Drawing.Color.DarkRed
            Me.pnl001XSP090F010.Controls.Add(Me.lbl010XSP090F010)
            Me.pnl001XSP090F010.Controls.Add(Me.btn002XSP090F010)
            Me.pnl001XSP090F010.Controls.Add(Me.btn003XSP090F010)
            Me.pnl001XSP090F010.Dock = System.Windows.Forms.DockStyle.Top
            Me.pnl001XSP090F010.Location = New System.Drawing.Point(0, 0)
            Me.pnl001XSP090F010.Name = "pnl001XSP090F010"
            Me.pnl001XSP090F010.Size = New System.Drawing.Size(640, 55)
            Me.pnl001XSP090F010.TabIndex = 0
            '
            'lbl010XSP090F010
            '
            Me.lbl010XSP090F010.AutoSize = True
            Me.lbl010XSP090F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.lbl010XSP090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.lbl010XSP090F010.ForeColor = System.Drawing.Color.White
            Me.lbl010XSP090F010.Location = New System.Drawing.Point(11, 8)
            Me.lbl010XSP090F010.Name = "lbl010XSP090F010"
            Me.lbl010XSP090F010.TabIndex = 0
            Me.lbl010XSP090F010.Text = "住 所 検 索"
            '
            'btn002XSP090F010
            '
            Me.btn002XSP090F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn002XSP090F010.CausesValidation = False
            Me.btn002XSP090F010.Location = New System.Drawing.Point(456, 7)
            Me.btn002XSP090F010.Name = "btn002XSP090F010"
            Me.btn002XSP090F010.Size = New System.Drawing.Size(85, 40)
            Me.btn002XSP090F010.TabIndex = 0
            Me.btn002XSP090F010.TabStop = False
            Me.btn002XSP090F010.Text = "選択" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
            Me.btn002XSP090F010.UseVisualStyleBackColor = True
            '
            'btn003XSP090F010
            '
            Me.btn003XSP090F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn003XSP090F010.CausesValidation = False
            Me.btn003XSP090F010.Location = New System.Drawing.Point(547, 7)
            Me.btn003XSP090F010.Name = "btn003XSP090F010"
            Me.btn003XSP090F010.Size = New System.Drawing.Size(85, 40)
            Me.btn003XSP090F010.TabIndex = 0
            Me.btn003XSP090F010.TabStop = False
            Me.btn003XSP090F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
            Me.btn003XSP090F010.UseVisualStyleBackColor = True
            '
            'lbl004XSP090F010
            '
            Me.lbl004XSP090F010.AutoSize = True
            Me.lbl004XSP090F010.Location = New System.Drawing.Point(12, 69)
            Me.lbl004XSP090F010.Name = "lbl004XSP090F010"
            Me.lbl004XSP090F010.TabIndex = 1
            Me.lbl004XSP090F010.Text = "郵便番号"
            '
            'txt005XSP090F010
            '
            Me.txt005XSP090F010.ImeMode = System.Windows.Forms.ImeMode.Disable
            Me.txt005XSP090F010.Location = New System.Drawing.Point(92, 66)
            Me.txt005XSP090F010.MaxLength = 8
            Me.txt005XSP090F010.Name = "txt005XSP090F010"
            Me.txt005XSP090F010.Size = New System.Drawing.Size(70, 22)
            Me.txt005XSP090F010.TabIndex = 2
            '
            'lbl011XSP090F010
            '
            Me.lbl011XSP090F010.AutoSize = True
            Me.lbl011XSP090F010.Location = New System.Drawing.Point(180, 69)
            Me.lbl011XSP090F010.Name = "lbl011XSP090F010"
            Me.lbl011XSP090F010.TabIndex = 3
            Me.lbl011XSP090F010.Text = "住所"
            '
            'txt006XSP090F010
            '
            Me.txt006XSP090F010.ImeMode = System.Windows.Forms.ImeMode.[On]
            Me.txt006XSP090F010.Location = New System.Drawing.Point(222, 66)
            Me.txt006XSP090F010.MaxLength = 50
            Me.txt006XSP090F010.Name = "txt006XSP090F010"
            Me.txt006XSP090F010.Size = New System.Drawing.Size(280, 22)
            Me.txt006XSP090F010.TabIndex = 4
            '
            'btn007XSP090F010
            '
            Me.btn007XSP090F010.Location = New System.Drawing.Point(512, 64)
            Me.btn007XSP090F010.Name = "btn007XSP090F010"
            Me.btn007XSP090F010.Size = New System.Drawing.Size(80, 26)
            Me.btn007XSP090F010.TabIndex = 5
            Me.btn007XSP090F010.Text = "検索"
            Me.btn007XSP090F010.UseVisualStyleBackColor = True
            '
            'dgv008XSP090F010
            '
            Me.dgv008XSP090F010.AllowUserToAddRows = False
            Me.dgv008XSP090F010.AllowUserToDeleteRows = False
            Me.dgv008XSP090F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01008XSP090F010, Me.c02008XSP090F010, Me.c03008XSP090F010, Me.c04008XSP090F010, Me.c05008XSP090F010})
            Me.dgv008XSP090F010.Location = New System.Drawing.Point(12, 100)
            Me.dgv008XSP090F010.MultiSelect = False
            Me.dgv008XSP090F010.Name = "dgv008XSP090F010"
            Me.dgv008XSP090F010.ReadOnly = True
            Me.dgv008XSP090F010.RowHeadersVisible = False
            Me.dgv008XSP090F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.dgv008XSP090F010.Size = New System.Drawing.Size(616, 280)
            Me.dgv008XSP090F010.TabIndex = 6
            '
            'c01008XSP090F010
            '
            Me.c01008XSP090F010.DataPropertyName = "ZIP_CD"
            Me.c01008XSP090F010.HeaderText = "郵便番号"
            Me.c01008XSP090F010.Name = "c01008XSP090F010"
            Me.c01008XSP090F010.Width = 80
            '
            'c02008XSP090F010
            '
            Me.c02008XSP090F010.DataPropertyName = "AREA_NM"
            Me.c02008XSP090F010.HeaderText = "地域"
            Me.c02008XSP090F010.Name = "c02008XSP090F010"
            Me.c02008XSP090F010.Width = 100
            '
            'c03008XSP090F010
            '
            Me.c03008XSP090F010.DataPropertyName = "PREFECTURE_NM"
            Me.c03008XSP090F010.HeaderText = "都道府県"
            Me.c03008XSP090F010.Name = "c03008XSP090F010"
            Me.c03008XSP090F010.Width = 100
            '
            'c04008XSP090F010
            '
            Me.c04008XSP090F010.DataPropertyName = "MUNICIPALITY_NM"
            Me.c04008XSP090F010.HeaderText = "市区町村"
            Me.c04008XSP090F010.Name = "c04008XSP090F010"
            Me.c04008XSP090F010.Width = 150
            '
            'c05008XSP090F010
            '
            Me.c05008XSP090F010.DataPropertyName = "DISTRICT_NM"
            Me.c05008XSP090F010.HeaderText = "町域"
            Me.c05008XSP090F010.Name = "c05008XSP090F010"
            Me.c05008XSP090F010.Width = 160
            '
            'chk009XSP090F010
            '
            Me.chk009XSP090F010.AutoSize = True
            Me.chk009XSP090F010.Checked = True
            Me.chk009XSP090F010.CheckState = System.Windows.Forms.CheckState.Checked
            Me.chk009XSP090F010.Location = New System.Drawing.Point(12, 390)
            Me.chk009XSP090F010.Name = "chk009XSP090F010"
            Me.chk009XSP090F010.TabIndex = 7
            Me.chk009XSP090F010.Text = "住所欄を上書きする"
            Me.chk009XSP090F010.UseVisualStyleBackColor = True
            '
            'XSP090F010
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
            Me.ClientSize = New System.Drawing.Size(640, 420)
            Me.Controls.Add(Me.pnl001XSP090F010)
            Me.Controls.Add(Me.lbl004XSP090F010)
            Me.Controls.Add(Me.txt005XSP090F010)
            Me.Controls.Add(Me.lbl011XSP090F010)
            Me.Controls.Add(Me.txt006XSP090F010)
            Me.Controls.Add(Me.btn007XSP090F010)
            Me.Controls.Add(Me.dgv008XSP090F010)
            Me.Controls.Add(Me.chk009XSP090F010)
            Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "XSP090F010"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "住所検索"
            Me.pnl001XSP090F010.ResumeLayout(False)
            Me.pnl001XSP090F010.PerformLayout()
            CType(Me.dgv008XSP090F010, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents pnl001XSP090F010 As System.Windows.Forms.Panel
        Friend WithEvents lbl010XSP090F010 As System.Windows.Forms.Label
        Friend WithEvents btn002XSP090F010 As System.Windows.Forms.Button
        Friend WithEvents btn003XSP090F010 As System.Windows.Forms.Button
        Friend WithEvents lbl004XSP090F010 As System.Windows.Forms.Label
        Friend WithEvents txt005XSP090F010 As XCM.BT_TextBox
        Friend WithEvents lbl011XSP090F010 As System.Windows.Forms.Label
        Friend WithEvents txt006XSP090F010 As XCM.BT_TextBox
        Friend WithEvents btn007XSP090F010 As System.Windows.Forms.Button
        Friend WithEvents dgv008XSP090F010 As System.Windows.Forms.DataGridView
        Friend WithEvents c01008XSP090F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c02008XSP090F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c03008XSP090F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c04008XSP090F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c05008XSP090F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents chk009XSP090F010 As System.Windows.Forms.CheckBox
    End Class

End Namespace
