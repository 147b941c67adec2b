Namespace XSP

    <Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
    Partial Class XSP180F010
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
            Me.pnl001XSP180F010 = New System.Windows.Forms.Panel()
            Me.lbl010XSP180F010 = New System.Windows.Forms.Label()
            Me.btn002XSP180F010 = New System.Windows.Forms.Button()
            Me.btn003XSP180F010 = New System.Windows.Forms.Button()
            Me.lbl012XSP180F010 = New System.Windows.Forms.Label()
            Me.lbl004XSP180F010 = New System.Windows.Forms.Label()
            Me.lbl005XSP180F010 = New System.Windows.Forms.Label()
            Me.txt006XSP180F010 = New XCM.BT_TextBox()
            Me.lbl007XSP180F010 = New System.Windows.Forms.Label()
            Me.txt008XSP180F010 = New XCM.BT_TextBox()
            Me.lbl013XSP180F010 = New System.Windows.Forms.Label()
            Me.cmb009XSP180F010 = New System.Windows.Forms.ComboBox()
            Me.lbl014XSP180F010 = New System.Windows.Forms.Label()
            Me.txt011XSP180F010 = New XCM.BT_TextBox()
            Me.pnl001XSP180F010.SuspendLayout()
            Me.SuspendLayout()
            '
            'pnl001XSP180F010
            '
            Me.pnl001XSP180F010.BackColor = System.Drawing.Color.DarkRed
            Me.pnl001XSP180F010.Controls.Add(Me.lbl010XSP180F010)
            Me.pnl001XSP180F010.Controls.Add(Me.btn002XSP180F010)
            Me.pnl001XSP180F010.Controls.Add(Me.btn003XSP180F010)
            Me.pnl001XSP180F010.Dock = System.Windows.Forms.DockStyle.Top
            Me.pnl001XSP180F010.Location = New System.Drawing.Point(0, 0)
            Me.pnl001XSP180F010.Name = "pnl001XSP180F010"
            Me.pnl001XSP180F010.Size = New System.Drawing.Size(520, 55)
            Me.pnl001XSP180F010.TabIndex = 0
            '
            'lbl010XSP180F010
            '
            Me.lbl010XSP180F010.AutoSize = True
            Me.lbl010XSP180F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.lbl010XSP180F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.lbl010XSP180F010.ForeColor = System.Drawing.Color.White
            Me.lbl010XSP180F010.Location = New System.Drawing.Point(11, 8)
            Me.lbl010XSP180F010.Name = "lbl010XSP180F010"
            Me.lbl010XSP180F010.TabIndex = 0
            Me.lbl010XSP180F010.Text = "患 者 基 本 情 報"
            '
            'btn002XSP180F010
            '
            Me.btn002XSP180F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn002XSP180F010.CausesValidation = False
            Me.btn002XSP180F010.Location = New System.Drawing.Point(336, 7)
            Me.btn002XSP180F010.Name = "btn002XSP180F010"
            Me.btn002XSP180F010.Size = New System.Drawing.Size(85, 40)
            Me.btn002XSP180F010.TabIndex = 0
            Me.btn002XSP180F010.TabStop = False
            Me.btn002XSP180F010.Text = "登録" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
            Me.btn002XSP180F010.UseVisualStyleBackColor = True
            '
            'btn003XSP180F010
            '
            Me.btn003XSP180F010.BackColor = System.Drawing.SystemColors.Control
            Me.btn003XSP180F010.CausesValidation = False
            Me.btn003XSP180F010.Location = New System.Drawing.Point(427, 7)
            Me.btn003XSP180F010.Name = "btn003XSP180F010"
            Me.btn003XSP180F010.Size = New System.Drawing.Size(85, 40)
            Me.btn003XSP180F010.TabIndex = 0
            Me.btn003XSP180F010.TabStop = False
            Me.btn003XSP180F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
            Me.btn003XSP180F010.UseVisualStyleBackColor = True
            '
            'lbl012XSP180F010
            '
            Me.lbl012XSP180F010.AutoSize = True
            Me.lbl012XSP180F010.Location = New System.Drawing.Point(20, 78)
            Me.lbl012XSP180F010.Name = "lbl012XSP180F010"
            Me.lbl012XSP180F010.TabIndex = 1
            Me.lbl012XSP180F010.Text = "患者番号"
            '
            'lbl004XSP180F010
            '
            Me.lbl004XSP180F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.lbl004XSP180F010.Size = New System.Drawing.Size(110, 22)
            Me.lbl004XSP180F010.Location = New System.Drawing.Point(130, 75)
            Me.lbl004XSP180F010.Name = "lbl004XSP180F010"
            Me.lbl004XSP180F010.TabIndex = 2
            '
            'lbl005XSP180F010
            '
            Me.lbl005XSP180F010.AutoSize = True
            Me.lbl005XSP180F010.Location = New System.Drawing.Point(20, 108)
            Me.lbl005XSP180F010.Name = "lbl005XSP180F010"
            Me.lbl005XSP180F010.TabIndex = 3
            Me.lbl005XSP180F010.Text = "氏名"
            '
            'txt006XSP180F010
            '
            Me.txt006XSP180F010.MaxLength = 50
            Me.txt006XSP180F010.Size = New System.Drawing.Size(360, 22)
            Me.txt006XSP180F010.Location = New System.Drawing.Point(130, 105)
            Me.txt006XSP180F010.Name = "txt006XSP180F010"
            Me.txt006XSP180F010.TabIndex = 4
            '
            'lbl007XSP180F010
            '
            Me.lbl007XSP180F010.AutoSize = True
            Me.lbl007XSP180F010.Location = New System.Drawing.Point(20, 138)
            Me.lbl007XSP180F010.Name = "lbl007XSP180F010"
            Me.lbl007XSP180F010.TabIndex = 5
            Me.lbl007XSP180F010.Text = "氏名カナ"
            '
            'txt008XSP180F010
            '
            Me.txt008XSP180F010.MaxLength = 50
            Me.txt008XSP180F010.Size = New System.Drawing.Size(360, 22)
            Me.txt008XSP180F010.Location = New System.Drawing.Point(130, 135)
            Me.txt008XSP180F010.Name = "txt008XSP180F010"
            Me.txt008XSP180F010.TabIndex = 6
            '
            'lbl013XSP180F010
            '
            Me.lbl013XSP180F010.AutoSize = True
            Me.lbl013XSP180F010.Location = New System.Drawing.Point(20, 168)
            Me.lbl013XSP180F010.Name = "lbl013XSP180F010"
            Me.lbl013XSP180F010.TabIndex = 7
            Me.lbl013XSP180F010.Text = "性別"
            '
            'cmb009XSP180F010
            '
            Me.cmb009XSP180F010.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.cmb009XSP180F010.Size = New System.Drawing.Size(110, 23)
            Me.cmb009XSP180F010.Location = New System.Drawing.Point(130, 165)
            Me.cmb009XSP180F010.Name = "cmb009XSP180F010"
            Me.cmb009XSP180F010.TabIndex = 8
            '
            'lbl014XSP180F010
            '
            Me.lbl014XSP180F010.AutoSize = True
            Me.lbl014XSP180F010.Location = New System.Drawing.Point(20, 198)
            Me.lbl014XSP180F010.Name = "lbl014XSP180F010"
            Me.lbl014XSP180F010.TabIndex = 9
            Me.lbl014XSP180F010.Text = "生年月日"
            '
            'txt011XSP180F010
            '
            Me.txt011XSP180F010.MaxLength = 10
            Me.txt011XSP180F010.Size = New System.Drawing.Size(110, 22)
            Me.txt011XSP180F010.Location = New System.Drawing.Point(130, 195)
            Me.txt011XSP180F010.Name = "txt011XSP180F010"
            Me.txt011XSP180F010.TabIndex = 10
            '
            'XSP180F010
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
            Me.ClientSize = New System.Drawing.Size(520, 235)
            Me.Controls.Add(Me.pnl001XSP180F010)
            Me.Controls.Add(Me.lbl012XSP180F010)
            Me.Controls.Add(Me.lbl004XSP180F010)
            Me.Controls.Add(Me.lbl005XSP180F010)
            Me.Controls.Add(Me.txt006XSP180F010)
            Me.Controls.Add(Me.lbl007XSP180F010)
            Me.Controls.Add(Me.txt008XSP180F010)
            Me.Controls.Add(Me.lbl013XSP180F010)
            Me.Controls.Add(Me.cmb009XSP180F010)
            Me.Controls.Add(Me.lbl014XSP180F010)
            Me.Controls.Add(Me.txt011XSP180F010)
            Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.Name = "XSP180F010"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "患者基本情報"
            Me.pnl001XSP180F010.ResumeLayout(False)
            Me.pnl001XSP180F010.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()

        End Sub
        Friend WithEvents pnl001XSP180F010 As System.Windows.Forms.Panel
        Friend WithEvents lbl010XSP180F010 As System.Windows.Forms.Label
        Friend WithEvents btn002XSP180F010 As System.Windows.Forms.Button
        Friend WithEvents btn003XSP180F010 As System.Windows.Forms.Button
        Friend WithEvents lbl012XSP180F010 As System.Windows.Forms.Label
        Friend WithEvents lbl004XSP180F010 As System.Windows.Forms.Label
        Friend WithEvents lbl005XSP180F010 As System.Windows.Forms.Label
        Friend WithEvents txt006XSP180F010 As XCM.BT_TextBox
        Friend WithEvents lbl007XSP180F010 As System.Windows.Forms.Label
        Friend WithEvents txt008XSP180F010 As XCM.BT_TextBox
        Friend WithEvents lbl013XSP180F010 As System.Windows.Forms.Label
        Friend WithEvents cmb009XSP180F010 As System.Windows.Forms.ComboBox
        Friend WithEvents lbl014XSP180F010 As System.Windows.Forms.Label
        Friend WithEvents txt011XSP180F010 As XCM.BT_TextBox
    End Class

End Namespace
