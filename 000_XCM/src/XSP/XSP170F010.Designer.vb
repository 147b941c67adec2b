Namespace XSP

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class XSP170F010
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
            Me.pnl001XSP170F010 = New System.Windows.Forms.Panel()
            Me.lbl002XSP170F010 = New System.Windows.Forms.Label()
            Me.lbl003XSP170F010 = New System.Windows.Forms.Label()
            Me.txt004XSP170F010 = New XCM.BT_TextBox()
            Me.lbl005XSP170F010 = New System.Windows.Forms.Label()
            Me.num006XSP170F010 = New XCM.BT_Number()
            Me.lbl007XSP170F010 = New System.Windows.Forms.Label()
            Me.num008XSP170F010 = New XCM.BT_Number()
            Me.grp009XSP170F010 = New System.Windows.Forms.GroupBox()
            Me.rdo010XSP170F010 = New System.Windows.Forms.RadioButton()
            Me.rdo011XSP170F010 = New System.Windows.Forms.RadioButton()
            Me.btn012XSP170F010 = New System.Windows.Forms.Button()
            Me.btn013XSP170F010 = New System.Windows.Forms.Button()
            Me.pnl001XSP170F010.SuspendLayout()
            Me.grp009XSP170F010.SuspendLayout()
            Me.SuspendLayout()
            '
            'pnl001XSP170F010
            '
            Me.pnl001XSP170F010.BackColor = System.Drawing.Color.DarkRed
            Me.pnl001XSP170F010.Controls.Add(Me.lbl002XSP170F010)
            Me.pnl001XSP170F010.Controls.Add(Me.btn012XSP170F010)
            Me.pnl001XSP170F010.Controls.Add(Me.btn013XSP170F010)
            Me.pnl001XSP170F010.Dock = System.Windows.Forms.DockStyle.Top
            Me.pnl001XSP170F010.Location = New System.Drawing.Point(0, 0)
            Me.pnl001XSP170F010.Name = "pnl001XSP170F010"
            Me.pnl001XSP170F010.Size = New System.Drawing.Size(480, 55)
            Me.pnl001XSP170F010.TabIndex = 0
            '
            'lbl002XSP170F010
            '
            Me.lbl002XSP170F010.AutoSize = True
            Me.lbl002XSP170F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.lbl002XSP170F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.lbl002XSP170F010.ForeColor = System.Drawing.Color.White
            Me.lbl002XSP170F010.Location = New System.Drawing.Point(11, 8)
            Me.lbl002XSP170F010.Name = "lbl002XSP170F010"
            Me.lbl002XSP170F010.TabIndex = 0
            Me.lbl002XSP170F010.Text = "患 者 番 号 入 力"
            '
            'btn012XSP170F010
            '
            Me.btn012XSP170F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn012XSP170F010.CausesValidation = False
            Me.btn012XSP170F010.Location = New System.Drawing.Point(296, 7)
            Me.btn012XSP170F010.Name = "btn012XSP170F010"
            Me.btn012XSP170F010.Size = New System.Drawing.Size(85, 40)
            Me.btn012XSP170F010.TabIndex = 0
            Me.btn012XSP170F010.TabStop = False
            Me.btn012XSP170F010.Text = "実行" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
            Me.btn012XSP170F010.UseVisualStyleBackColor = True
            '
            'btn013XSP170F010
            '
            Me.btn013XSP170F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn013XSP170F010.CausesValidation = False
            Me.btn013XSP170F010.Location = New System.Drawing.Point(387, 7)
            Me.btn013XSP170F010.Name = "btn013XSP170F010"
            Me.btn013XSP170F010.Size = New System.Drawing.Size(85, 40)
            Me.btn013XSP170F010.TabIndex = 0
            Me.btn013XSP170F010.TabStop = False
            Me.btn013XSP170F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
            Me.btn013XSP170F010.UseVisualStyleBackColor = True
            '
            'lbl003XSP170F010
            '
            Me.lbl003XSP170F010.AutoSize = True
            Me.lbl003XSP170F010.Location = New System.Drawing.Point(20, 78)
            Me.lbl003XSP170F010.Name = "lbl003XSP170F010"
            Me.lbl003XSP170F010.TabIndex = 1
            Me.lbl003XSP170F010.Text = "患者番号"
            '
            'txt004XSP170F010
            '
            Me.txt004XSP170F010.ImeMode = System.Windows.Forms.ImeMode.Disable
            Me.txt004XSP170F010.Location = New System.Drawing.Point(150, 75)
            Me.txt004XSP170F010.MaxLength = 10
            Me.txt004XSP170F010.Name = "txt004XSP170F010"
            Me.txt004XSP170F010.Size = New System.Drawing.Size(110, 22)
            Me.txt004XSP170F010.TabIndex = 2
            '
            'lbl005XSP170F010
            '
            Me.lbl005XSP170F010.AutoSize = True
            Me.lbl005XSP170F010.Location = New System.Drawing.Point(20, 108)
            Me.lbl005XSP170F010.Name = "lbl005XSP170F010"
            Me.lbl005XSP170F010.TabIndex = 3
            Me.lbl005XSP170F010.Text = "入退院歴番号"
            '
            'num006XSP170F010
            '
            Me.num006XSP170F010.ImeMode = System.Windows.Forms.ImeMode.Disable
            Me.num006XSP170F010.Location = New System.Drawing.Point(150, 105)
            Me.num006XSP170F010.Maximum = "999"
            Me.num006XSP170F010.MaxLength = 3
            Me.num006XSP170F010.Minimum = "0"
            Me.num006XSP170F010.Name = "num006XSP170F010"
            Me.num006XSP170F010.Size = New System.Drawing.Size(45, 22)
            Me.num006XSP170F010.TabIndex = 4
            '
            'lbl007XSP170F010
            '
            Me.lbl007XSP170F010.AutoSize = True
            Me.lbl007XSP170F010.Location = New System.Drawing.Point(20, 138)
            Me.lbl007XSP170F010.Name = "lbl007XSP170F010"
            Me.lbl007XSP170F010.TabIndex = 5
            Me.lbl007XSP170F010.Text = "科歴番号"
            '
            'num008XSP170F010
            '
            Me.num008XSP170F010.ImeMode = System.Windows.Forms.ImeMode.Disable
            Me.num008XSP170F010.Location = New System.Drawing.Point(150, 135)
            Me.num008XSP170F010.Maximum = "99"
            Me.num008XSP170F010.MaxLength = 2
            Me.num008XSP170F010.Minimum = "0"
            Me.num008XSP170F010.Name = "num008XSP170F010"
            Me.num008XSP170F010.Size = New System.Drawing.Size(45, 22)
            Me.num008XSP170F010.TabIndex = 6
            '
            'grp009XSP170F010
            '
            Me.grp009XSP170F010.Controls.Add(Me.rdo010XSP170F010)
            Me.grp009XSP170F010.Controls.Add(Me.rdo011XSP170F010)
            Me.grp009XSP170F010.Location = New System.Drawing.Point(20, 168)
            Me.grp009XSP170F010.Name = "grp009XSP170F010"
            Me.grp009XSP170F010.Size = New System.Drawing.Size(440, 50)
            Me.grp009XSP170F010.TabIndex = 7
            Me.grp009XSP170F010.TabStop = False
            Me.grp009XSP170F010.Text = "一覧表示"
            '
            'rdo010XSP170F010
            '
            Me.rdo010XSP170F010.AutoSize = True
            Me.rdo010XSP170F010.Checked = True
            Me.rdo010XSP170F010.Location = New System.Drawing.Point(15, 20)
            Me.rdo010XSP170F010.Name = "rdo010XSP170F010"
            Me.rdo010XSP170F010.TabIndex = 0
            Me.rdo010XSP170F010.TabStop = True
            Me.rdo010XSP170F010.Text = "入退院・科歴一覧"
            '
            'rdo011XSP170F010
            '
            Me.rdo011XSP170F010.AutoSize = True
            Me.rdo011XSP170F010.Location = New System.Drawing.Point(220, 20)
            Me.rdo011XSP170F010.Name = "rdo011XSP170F010"
            Me.rdo011XSP170F010.TabIndex = 1
            Me.rdo011XSP170F010.Text = "科歴一覧"
            '
            'XSP170F010
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
            Me.ClientSize = New System.Drawing.Size(480, 235)
            Me.Controls.Add(Me.pnl001XSP170F010)
            Me.Controls.Add(Me.lbl003XSP170F010)
            Me.Controls.Add(Me.txt004XSP170F010)
            Me.Controls.Add(Me.lbl005XSP170F010)
            Me.Controls.Add(Me.num006XSP170F010)
            Me.Controls.Add(Me.lbl007XSP170F010)
            Me.Controls.Add(Me.num008XSP170F010)
            Me.Controls.Add(Me.grp009XSP170F010)
            Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "XSP170F010"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "患者番号入力"
            Me.pnl001XSP170F010.ResumeLayout(False)
            Me.pnl001XSP170F010.PerformLayout()
            Me.grp009XSP170F010.ResumeLayout(False)
            Me.grp009XSP170F010.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents pnl001XSP170F010 As System.Windows.Forms.Panel
        Friend WithEvents lbl002XSP170F010 As System.Windows.Forms.Label
        Friend WithEvents lbl003XSP170F010 As System.Windows.Forms.Label
        Friend WithEvents txt004XSP170F010 As XCM.BT_TextBox
        Friend WithEvents lbl005XSP170F010 As System.Windows.Forms.Label
        Friend WithEvents num006XSP170F010 As XCM.BT_Number
        Friend WithEvents lbl007XSP170F010 As System.Windows.Forms.Label
        Friend WithEvents num008XSP170F010 As XCM.BT_Number
        Friend WithEvents grp009XSP170F010 As System.Windows.Forms.GroupBox
        Friend WithEvents rdo010XSP170F010 As System.Windows.Forms.RadioButton
        Friend WithEvents rdo011XSP170F010 As System.Windows.Forms.RadioButton
        Friend WithEvents btn012XSP170F010 As System.Windows.Forms.Button
        Friend WithEvents btn013XSP170F010 As System.Windows.Forms.Button
    End Class

End Namespace
