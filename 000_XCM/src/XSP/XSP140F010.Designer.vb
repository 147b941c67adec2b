Namespace XSP

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class XSP140F010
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
            Me.pnl001XSP140F010 = New System.Windows.Forms.Panel()
            Me.lbl010XSP140F010 = New System.Windows.Forms.Label()
            Me.btn002XSP140F010 = New System.Windows.Forms.Button()
            Me.btn003XSP140F010 = New System.Windows.Forms.Button()
            Me.lbl004XSP140F010 = New System.Windows.Forms.Label()
            Me.txt005XSP140F010 = New XCM.BT_TextBox()
            Me.lbl011XSP140F010 = New System.Windows.Forms.Label()
            Me.txt006XSP140F010 = New XCM.BT_TextBox()
            Me.btn007XSP140F010 = New System.Windows.Forms.Button()
            Me.dgv008XSP140F010 = New System.Windows.Forms.DataGridView()
            Me.c01008XSP140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c02008XSP140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c03008XSP140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c04008XSP140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c05008XSP140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.c06008XSP140F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
            Me.pnl009XSP140F010 = New System.Windows.Forms.Panel()
            Me.lbl012XSP140F010 = New System.Windows.Forms.Label()
            Me.cmb013XSP140F010 = New System.Windows.Forms.ComboBox()
            Me.lbl014XSP140F010 = New System.Windows.Forms.Label()
            Me.cmb015XSP140F010 = New System.Windows.Forms.ComboBox()
            Me.pnl001XSP140F010.SuspendLayout()
            Me.pnl009XSP140F010.SuspendLayout()
            CType(Me.dgv008XSP140F010, System.ComponentModel.ISupportInitialize).BeginInit()
            Me.SuspendLayout()
            '
            'pnl001XSP140F010
            '
            Me.pnl001XSP140F010.BackColor = System.Drawing.Color.DarkRed
            Me.pnl001XSP140F010.Controls.Add(Me.lbl010XSP140F010)
            Me.pnl001XSP140F010.Controls.Add(Me.btn002XSP140F010)
            Me.pnl001XSP140F010.Controls.Add(Me.btn003XSP140F010)
            Me.pnl001XSP140F010.Dock = System.Windows.Forms.DockStyle.Top
            Me.pnl001XSP140F010.Location = New System.Drawing.Point(0, 0)
            Me.pnl001XSP140F010.Name = "pnl001XSP140F010"
            Me.pnl001XSP140F010.Size = New System.Drawing.Size(760, 55)
            Me.pnl001XSP140F010.TabIndex = 0
            '
            'lbl010XSP140F010
            '
            Me.lbl010XSP140F010.AutoSize = True
            Me.lbl010XSP140F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.lbl010XSP140F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.lbl010XSP140F010.ForeColor = System.Drawing.Color.White
            Me.lbl010XSP140F010.Location = New System.Drawing.Point(11, 8)
            Me.lbl010XSP140F010.Name = "lbl010XSP140F010"
            Me.lbl010XSP140F010.TabIndex = 0
            Me.lbl010XSP140F010.Text = "名 称 検 索"
            '
            'btn002XSP140F010
            '
            Me.btn002XSP140F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn002XSP140F010.CausesValidation = False
            Me.btn002XSP140F010.Location = New System.Drawing.Point(576, 7)
            Me.btn002XSP140F010.Name = "btn002XSP140F010"
            Me.btn002XSP140F010.Size = New System.Drawing.Size(85, 40)
            Me.btn002XSP140F010.TabIndex = 0
            Me.btn002XSP140F010.TabStop = False
            Me.btn002XSP140F010.Text = "選択" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
            Me.btn002XSP140F010.UseVisualStyleBackColor = True
            '
            'btn003XSP140F010
            '
            Me.btn003XSP140F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn003XSP140F010.CausesValidation = False
            Me.btn003XSP140F010.Location = New System.Drawing.Point(667, 7)
            Me.btn003XSP140F010.Name = "btn003XSP140F010"
            Me.btn003XSP140F010.Size = New System.Drawing.Size(85, 40)
            Me.btn003XSP140F010.TabIndex = 0
            Me.btn003XSP140F010.TabStop = False
            Me.btn003XSP140F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
            Me.btn003XSP140F010.UseVisualStyleBackColor = True
            '
            'lbl004XSP140F010
            '
            Me.lbl004XSP140F010.AutoSize = True
            Me.lbl004XSP140F010.Location = New System.Drawing.Point(12, 69)
            Me.lbl004XSP140F010.Name = "lbl004XSP140F010"
            Me.lbl004XSP140F010.TabIndex = 1
            Me.lbl004XSP140F010.Text = "ICD9CM"
            '
            'txt005XSP140F010
            '
            Me.txt005XSP140F010.ImeMode = System.Windows.Forms.ImeMode.Disable
            Me.txt005XSP140F010.Location = New System.Drawing.Point(92, 66)
            Me.txt005XSP140F010.MaxLength = 10
            Me.txt005XSP140F010.Name = "txt005XSP140F010"
            Me.txt005XSP140F010.Size = New System.Drawing.Size(90, 22)
            Me.txt005XSP140F010.TabIndex = 2
            '
            'lbl011XSP140F010
            '
            Me.lbl011XSP140F010.AutoSize = True
            Me.lbl011XSP140F010.Location = New System.Drawing.Point(196, 69)
            Me.lbl011XSP140F010.Name = "lbl011XSP140F010"
            Me.lbl011XSP140F010.TabIndex = 3
            Me.lbl011XSP140F010.Text = "名称"
            '
            'txt006XSP140F010
            '
            Me.txt006XSP140F010.ImeMode = System.Windows.Forms.ImeMode.[On]
            Me.txt006XSP140F010.Location = New System.Drawing.Point(240, 66)
            Me.txt006XSP140F010.MaxLength = 100
            Me.txt006XSP140F010.Name = "txt006XSP140F010"
            Me.txt006XSP140F010.Size = New System.Drawing.Size(300, 22)
            Me.txt006XSP140F010.TabIndex = 4
            '
            'btn007XSP140F010
            '
            Me.btn007XSP140F010.Location = New System.Drawing.Point(552, 64)
            Me.btn007XSP140F010.Name = "btn007XSP140F010"
            Me.btn007XSP140F010.Size = New System.Drawing.Size(80, 26)
            Me.btn007XSP140F010.TabIndex = 5
            Me.btn007XSP140F010.Text = "検索"
            Me.btn007XSP140F010.UseVisualStyleBackColor = True
            '
            'dgv008XSP140F010
            '
            Me.dgv008XSP140F010.AllowUserToAddRows = False
            Me.dgv008XSP140F010.AllowUserToDeleteRows = False
            Me.dgv008XSP140F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01008XSP140F010, Me.c02008XSP140F010, Me.c03008XSP140F010, Me.c04008XSP140F010, Me.c05008XSP140F010, Me.c06008XSP140F010})
            Me.dgv008XSP140F010.Location = New System.Drawing.Point(12, 132)
            Me.dgv008XSP140F010.MultiSelect = False
            Me.dgv008XSP140F010.Name = "dgv008XSP140F010"
            Me.dgv008XSP140F010.ReadOnly = True
            Me.dgv008XSP140F010.RowHeadersVisible = False
            Me.dgv008XSP140F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
            Me.dgv008XSP140F010.Size = New System.Drawing.Size(736, 300)
            Me.dgv008XSP140F010.TabIndex = 7
            '
            'c01008XSP140F010
            '
            Me.c01008XSP140F010.DataPropertyName = "ICD9CM1_CD"
            Me.c01008XSP140F010.HeaderText = "ICD9CM"
            Me.c01008XSP140F010.Name = "c01008XSP140F010"
            Me.c01008XSP140F010.Width = 90
            '
            'c02008XSP140F010
            '
            Me.c02008XSP140F010.DataPropertyName = "OPE_KANJI"
            Me.c02008XSP140F010.HeaderText = "名称"
            Me.c02008XSP140F010.Name = "c02008XSP140F010"
            Me.c02008XSP140F010.Width = 260
            '
            'c03008XSP140F010
            '
            Me.c03008XSP140F010.DataPropertyName = "OPE_KNM"
            Me.c03008XSP140F010.HeaderText = "カナ"
            Me.c03008XSP140F010.Name = "c03008XSP140F010"
            Me.c03008XSP140F010.Width = 160
            '
            'c04008XSP140F010
            '
            Me.c04008XSP140F010.DataPropertyName = "K_CD"
            Me.c04008XSP140F010.HeaderText = "点数コード"
            Me.c04008XSP140F010.Name = "c04008XSP140F010"
            Me.c04008XSP140F010.Width = 90
            '
            'c05008XSP140F010
            '
            Me.c05008XSP140F010.DataPropertyName = "MNG_DIV"
            Me.c05008XSP140F010.HeaderText = "管理区分"
            Me.c05008XSP140F010.Name = "c05008XSP140F010"
            Me.c05008XSP140F010.Width = 75
            '
            'c06008XSP140F010
            '
            Me.c06008XSP140F010.DataPropertyName = "MNG_NO"
            Me.c06008XSP140F010.HeaderText = "管理番号"
            Me.c06008XSP140F010.Name = "c06008XSP140F010"
            Me.c06008XSP140F010.Width = 50
            '
            'pnl009XSP140F010
            '
            Me.pnl009XSP140F010.Controls.Add(Me.lbl012XSP140F010)
            Me.pnl009XSP140F010.Controls.Add(Me.cmb013XSP140F010)
            Me.pnl009XSP140F010.Controls.Add(Me.lbl014XSP140F010)
            Me.pnl009XSP140F010.Controls.Add(Me.cmb015XSP140F010)
            Me.pnl009XSP140F010.Location = New System.Drawing.Point(12, 96)
            Me.pnl009XSP140F010.Name = "pnl009XSP140F010"
            Me.pnl009XSP140F010.Size = New System.Drawing.Size(736, 30)
            Me.pnl009XSP140F010.TabIndex = 6
            '
            'lbl012XSP140F010
            '
            Me.lbl012XSP140F010.AutoSize = True
            Me.lbl012XSP140F010.Location = New System.Drawing.Point(0, 6)
            Me.lbl012XSP140F010.Name = "lbl012XSP140F010"
            Me.lbl012XSP140F010.TabIndex = 0
            Me.lbl012XSP140F010.Text = "名称の上書き"
            '
            'cmb013XSP140F010
            '
            Me.cmb013XSP140F010.DisplayMember = "OVERWRITE_NM"
            Me.cmb013XSP140F010.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmb013XSP140F010.Location = New System.Drawing.Point(110, 2)
            Me.cmb013XSP140F010.Name = "cmb013XSP140F010"
            Me.cmb013XSP140F010.Size = New System.Drawing.Size(120, 23)
            Me.cmb013XSP140F010.TabIndex = 1
            Me.cmb013XSP140F010.ValueMember = "OVERWRITE_CD"
            '
            'lbl014XSP140F010
            '
            Me.lbl014XSP140F010.AutoSize = True
            Me.lbl014XSP140F010.Location = New System.Drawing.Point(260, 6)
            Me.lbl014XSP140F010.Name = "lbl014XSP140F010"
            Me.lbl014XSP140F010.TabIndex = 2
            Me.lbl014XSP140F010.Text = "点数コードの上書き"
            '
            'cmb015XSP140F010
            '
            Me.cmb015XSP140F010.DisplayMember = "OVERWRITE_NM"
            Me.cmb015XSP140F010.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmb015XSP140F010.Location = New System.Drawing.Point(410, 2)
            Me.cmb015XSP140F010.Name = "cmb015XSP140F010"
            Me.cmb015XSP140F010.Size = New System.Drawing.Size(120, 23)
            Me.cmb015XSP140F010.TabIndex = 3
            Me.cmb015XSP140F010.ValueMember = "OVERWRITE_CD"
            '
            'XSP140F010
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
            Me.ClientSize = New System.Drawing.Size(760, 445)
            Me.Controls.Add(Me.pnl001XSP140F010)
            Me.Controls.Add(Me.lbl004XSP140F010)
            Me.Controls.Add(Me.txt005XSP140F010)
            Me.Controls.Add(Me.lbl011XSP140F010)
            Me.Controls.Add(Me.txt006XSP140F010)
            Me.Controls.Add(Me.btn007XSP140F010)
            Me.Controls.Add(Me.pnl009XSP140F010)
            Me.Controls.Add(Me.dgv008XSP140F010)
            Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "XSP140F010"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
            Me.Text = "手術・処置・検査名称検索"
            Me.pnl001XSP140F010.ResumeLayout(False)
            Me.pnl001XSP140F010.PerformLayout()
            Me.pnl009XSP140F010.ResumeLayout(False)
            Me.pnl009XSP140F010.PerformLayout()
            CType(Me.dgv008XSP140F010, System.ComponentModel.ISupportInitialize).EndInit()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents pnl001XSP140F010 As System.Windows.Forms.Panel
        Friend WithEvents lbl010XSP140F010 As System.Windows.Forms.Label
        Friend WithEvents btn002XSP140F010 As System.Windows.Forms.Button
        Friend WithEvents btn003XSP140F010 As System.Windows.Forms.Button
        Friend WithEvents lbl004XSP140F010 As System.Windows.Forms.Label
        Friend WithEvents txt005XSP140F010 As XCM.BT_TextBox
        Friend WithEvents lbl011XSP140F010 As System.Windows.Forms.Label
        Friend WithEvents txt006XSP140F010 As XCM.BT_TextBox
        Friend WithEvents btn007XSP140F010 As System.Windows.Forms.Button
        Friend WithEvents dgv008XSP140F010 As System.Windows.Forms.DataGridView
        Friend WithEvents c01008XSP140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c02008XSP140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c03008XSP140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c04008XSP140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c05008XSP140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents c06008XSP140F010 As System.Windows.Forms.DataGridViewTextBoxColumn
        Friend WithEvents pnl009XSP140F010 As System.Windows.Forms.Panel
        Friend WithEvents lbl012XSP140F010 As System.Windows.Forms.Label
        Friend WithEvents cmb013XSP140F010 As System.Windows.Forms.ComboBox
        Friend WithEvents lbl014XSP140F010 As System.Windows.Forms.Label
        Friend WithEvents cmb015XSP140F010 As System.Windows.Forms.ComboBox
    End Class

End Namespace
