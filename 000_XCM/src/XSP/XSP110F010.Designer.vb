Namespace XSP

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class XSP110F010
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
            Me.pnl001XSP110F010 = New System.Windows.Forms.Panel()
            Me.lbl002XSP110F010 = New System.Windows.Forms.Label()
            Me.btn003XSP110F010 = New System.Windows.Forms.Button()
            Me.btn004XSP110F010 = New System.Windows.Forms.Button()
            Me.lbl005XSP110F010 = New System.Windows.Forms.Label()
            Me.txt006XSP110F010 = New XCM.BT_TextBox()
            Me.lbl007XSP110F010 = New System.Windows.Forms.Label()
            Me.txt008XSP110F010 = New XCM.BT_TextBox()
            Me.lbl009XSP110F010 = New System.Windows.Forms.Label()
            Me.cmb010XSP110F010 = New System.Windows.Forms.ComboBox()
            Me.btn011XSP110F010 = New System.Windows.Forms.Button()
            Me.dgv012XSP110F010 = New System.Windows.Forms.DataGridView()
            Me.c01012XSP110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c02012XSP110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c03012XSP110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c04012XSP110F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.pnl001XSP110F010.SuspendLayout()
            CType(Me.dgv012XSP110F010, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'pnl001XSP110F010
            '
            Me.pnl001XSP110F010.BackColor = System.Drawing.Color.DarkRed
            Me.pnl001XSP110F010.Controls.Add(Me.lbl002XSP110F010)
            Me.pnl001XSP110F010.Controls.Add(Me.btn003XSP110F010)
            Me.pnl001XSP110F010.Controls.Add(Me.btn004XSP110F010)
            Me.pnl001XSP110F010.Dock = System.Windows.Forms.DockStyle.Top
            Me.pnl001XSP110F010.Location = New System.Drawing.Point(0, 0)
            Me.pnl001XSP110F010.Name = "pnl001XSP110F010"
            Me.pnl001XSP110F010.Size = New System.Drawing.Size(720, 55)
            Me.pnl001XSP110F010.TabIndex = 0
            '
            'lbl002XSP110F010
            '
            Me.lbl002XSP110F010.AutoSize = True
            Me.lbl002XSP110F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.lbl002XSP110F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.lbl002XSP110F010.ForeColor = System.Drawing.Color.White
            Me.lbl002XSP110F010.Location = New System.Drawing.Point(11, 8)
            Me.lbl002XSP110F010.Name = "lbl002XSP110F010"
            Me.lbl002XSP110F010.TabIndex = 0
            Me.lbl002XSP110F010.Text = "病 名 検 索"
            '
            'btn003XSP110F010
            '
            Me.btn003XSP110F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn003XSP110F010.CausesValidation = False
            Me.btn003XSP110F010.Location = New System.Drawing.Point(536, 7)
            Me.btn003XSP110F010.Name = "btn003XSP110F010"
            Me.btn003XSP110F010.Size = New System.Drawing.Size(85, 40)
            Me.btn003XSP110F010.TabIndex = 0
            Me.btn003XSP110F010.TabStop = False
            Me.btn003XSP110F010.Text = "選択" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
            Me.btn003XSP110F010.UseVisualStyleBackColor = True
            '
            'btn004XSP110F010
            '
            Me.btn004XSP110F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn004XSP110F010.CausesValidation = False
            Me.btn004XSP110F010.Location = New System.Drawing.Point(627, 7)
            Me.btn004XSP110F010.Name = "btn004XSP110F010"
            Me.btn004XSP110F010.Size = New System.Drawing.Size(85, 40)
            Me.btn004XSP110F010.TabIndex = 0
            Me.btn004XSP110F010.TabStop = False
            Me.btn004XSP110F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
            Me.btn004XSP110F010.UseVisualStyleBackColor = True
            '
            'lbl005XSP110F010
            '
            Me.lbl005XSP110F010.AutoSize = True
            Me.lbl005XSP110F010.Location = New System.Drawing.Point(12, 68)
            Me.lbl005XSP110F010.Name = "lbl005XSP110F010"
            Me.lbl005XSP110F010.TabIndex = 1
            Me.lbl005XSP110F010.Text = "ICD10コード"
            '
            'txt006XSP110F010
            '
            Me.txt006XSP110F010.Location = New System.Drawing.Point(110, 64)
            Me.txt006XSP110F010.MaxLength = 10
            Me.txt006XSP110F010.Name = "txt006XSP110F010"
            Me.txt006XSP110F010.Size = New System.Drawing.Size(110, 22)
            Me.txt006XSP110F010.TabIndex = 2
            '
            'lbl007XSP110F010
            '
            Me.lbl007XSP110F010.AutoSize = True
            Me.lbl007XSP110F010.Location = New System.Drawing.Point(236, 68)
            Me.lbl007XSP110F010.Name = "lbl007XSP110F010"
            Me.lbl007XSP110F010.TabIndex = 3
            Me.lbl007XSP110F010.Text = "病名"
            '
            'txt008XSP110F010
            '
            Me.txt008XSP110F010.Location = New System.Drawing.Point(284, 64)
            Me.txt008XSP110F010.MaxLength = 100
            Me.txt008XSP110F010.Name = "txt008XSP110F010"
            Me.txt008XSP110F010.Size = New System.Drawing.Size(300, 22)
            Me.txt008XSP110F010.TabIndex = 4
            '
            'lbl009XSP110F010
            '
            Me.lbl009XSP110F010.AutoSize = True
            Me.lbl009XSP110F010.Location = New System.Drawing.Point(12, 100)
            Me.lbl009XSP110F010.Name = "lbl009XSP110F010"
            Me.lbl009XSP110F010.TabIndex = 6
            Me.lbl009XSP110F010.Text = "病名の設定"
            '
            'cmb010XSP110F010
            '
            Me.cmb010XSP110F010.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmb010XSP110F010.Location = New System.Drawing.Point(110, 96)
            Me.cmb010XSP110F010.Name = "cmb010XSP110F010"
            Me.cmb010XSP110F010.Size = New System.Drawing.Size(110, 23)
            Me.cmb010XSP110F010.TabIndex = 7
            '
            'btn011XSP110F010
            '
            Me.btn011XSP110F010.Location = New System.Drawing.Point(596, 62)
            Me.btn011XSP110F010.Name = "btn011XSP110F010"
            Me.btn011XSP110F010.Size = New System.Drawing.Size(80, 26)
            Me.btn011XSP110F010.TabIndex = 5
            Me.btn011XSP110F010.Text = "検索"
            Me.btn011XSP110F010.UseVisualStyleBackColor = True
            '
            'dgv012XSP110F010
            '
            Me.dgv012XSP110F010.AllowUserToAddRows = False
            Me.dgv012XSP110F010.AllowUserToDeleteRows = False
            Me.dgv012XSP110F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01012XSP110F010, Me.c02012XSP110F010, Me.c03012XSP110F010, Me.c04012XSP110F010})
            Me.dgv012XSP110F010.Location = New System.Drawing.Point(12, 128)
            Me.dgv012XSP110F010.Name = "dgv012XSP110F010"
            Me.dgv012XSP110F010.ReadOnly = True
            Me.dgv012XSP110F010.RowHeadersVisible = False
            Me.dgv012XSP110F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.dgv012XSP110F010.Size = New System.Drawing.Size(696, 340)
            Me.dgv012XSP110F010.TabIndex = 8
            '
            'c01012XSP110F010
            '
            Me.c01012XSP110F010.DataPropertyName = "ICD10_CD"
            Me.c01012XSP110F010.HeaderText = "ICD10"
            Me.c01012XSP110F010.Name = "c01012XSP110F010"
            Me.c01012XSP110F010.Width = 90
            '
            'c02012XSP110F010
            '
            Me.c02012XSP110F010.DataPropertyName = "DISEASE_NM"
            Me.c02012XSP110F010.HeaderText = "病名"
            Me.c02012XSP110F010.Name = "c02012XSP110F010"
            Me.c02012XSP110F010.Width = 300
            '
            'c03012XSP110F010
            '
            Me.c03012XSP110F010.DataPropertyName = "DISEASE_KNM"
            Me.c03012XSP110F010.HeaderText = "病名カナ"
            Me.c03012XSP110F010.Name = "c03012XSP110F010"
            Me.c03012XSP110F010.Width = 200
            '
            'c04012XSP110F010
            '
            Me.c04012XSP110F010.DataPropertyName = "HSP_DISEASE_CD"
            Me.c04012XSP110F010.HeaderText = "院内コード"
            Me.c04012XSP110F010.Name = "c04012XSP110F010"
            Me.c04012XSP110F010.Width = 100
            '
            'XSP110F010
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
            Me.ClientSize = New System.Drawing.Size(720, 480)
            Me.Controls.Add(Me.pnl001XSP110F010)
            Me.Controls.Add(Me.lbl005XSP110F010)
            Me.Controls.Add(Me.txt006XSP110F010)
            Me.Controls.Add(Me.lbl007XSP110F010)
            Me.Controls.Add(Me.txt008XSP110F010)
            Me.Controls.Add(Me.lbl009XSP110F010)
            Me.Controls.Add(Me.cmb010XSP110F010)
            Me.Controls.Add(Me.btn011XSP110F010)
            Me.Controls.Add(Me.dgv012XSP110F010)
            Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "XSP110F010"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "病名マスタ検索"
            Me.pnl001XSP110F010.ResumeLayout(False)
            Me.pnl001XSP110F010.PerformLayout()
            CType(Me.dgv012XSP110F010, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents pnl001XSP110F010 As System.Windows.Forms.Panel
        Friend WithEvents lbl002XSP110F010 As System.Windows.Forms.Label
        Friend WithEvents btn003XSP110F010 As System.Windows.Forms.Button
        Friend WithEvents btn004XSP110F010 As System.Windows.Forms.Button
        Friend WithEvents lbl005XSP110F010 As System.Windows.Forms.Label
        Friend WithEvents txt006XSP110F010 As XCM.BT_TextBox
        Friend WithEvents lbl007XSP110F010 As System.Windows.Forms.Label
        Friend WithEvents txt008XSP110F010 As XCM.BT_TextBox
        Friend WithEvents lbl009XSP110F010 As System.Windows.Forms.Label
        Friend WithEvents cmb010XSP110F010 As System.Windows.Forms.ComboBox
        Friend WithEvents btn011XSP110F010 As System.Windows.Forms.Button
        Friend WithEvents dgv012XSP110F010 As System.Windows.Forms.DataGridView
        Friend WithEvents c01012XSP110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c02012XSP110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c03012XSP110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c04012XSP110F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    End Class

End Namespace
