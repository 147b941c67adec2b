<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN000F010
    Inherits XCM.frmBase

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region " Windows フォーム デザイナーで生成されたコード "

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl001MEN000F010 = New System.Windows.Forms.Panel()
        Me.lbl002MEN000F010 = New System.Windows.Forms.Label()
        Me.pct003MEN000F010 = New System.Windows.Forms.PictureBox()
        Me.btn004MEN000F010 = New System.Windows.Forms.Button()
        Me.btn005MEN000F010 = New System.Windows.Forms.Button()
        Me.btn015MEN000F010 = New System.Windows.Forms.Button()
        Me.btn018MEN000F010 = New System.Windows.Forms.Button()
        Me.btn006MEN000F010 = New System.Windows.Forms.Button()
        Me.btn007MEN000F010 = New System.Windows.Forms.Button()
        Me.btn008MEN000F010 = New System.Windows.Forms.Button()
        Me.btn009MEN000F010 = New System.Windows.Forms.Button()
        Me.btn010MEN000F010 = New System.Windows.Forms.Button()
        Me.btn011MEN000F010 = New System.Windows.Forms.Button()
        Me.btn012MEN000F010 = New System.Windows.Forms.Button()
        Me.btn013MEN000F010 = New System.Windows.Forms.Button()
        Me.btn014MEN000F010 = New System.Windows.Forms.Button()
        Me.btn016MEN000F010 = New System.Windows.Forms.Button()
        Me.btn017MEN000F010 = New System.Windows.Forms.Button()
        Me.btn019MEN000F010 = New System.Windows.Forms.Button()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.BackColor = System.Drawing.Color.DarkRed
        Me.pnl001MEN000F010.Controls.Add(Me.lbl002MEN000F010)
        Me.pnl001MEN000F010.Controls.Add(Me.pct003MEN000F010)
        Me.pnl001MEN000F010.Controls.Add(Me.btn004MEN000F010)
        Me.pnl001MEN000F010.Controls.Add(Me.btn005MEN000F010)
        Me.pnl001MEN000F010.Controls.Add(Me.btn015MEN000F010)
        Me.pnl001MEN000F010.Controls.Add(Me.btn018MEN000F010)
        Me.pnl001MEN000F010.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnl001MEN000F010.Location = New System.Drawing.Point(0, 0)
        Me.pnl001MEN000F010.Name = "pnl001MEN000F010"
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(790, 55)
        Me.pnl001MEN000F010.TabIndex = 0
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.AutoSize = True
        Me.lbl002MEN000F010.BackColor = System.Drawing.Color.DarkRed
        Me.lbl002MEN000F010.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lbl002MEN000F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002MEN000F010.ForeColor = System.Drawing.Color.White
        Me.lbl002MEN000F010.Location = New System.Drawing.Point(11, 8)
        Me.lbl002MEN000F010.Name = "lbl002MEN000F010"
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(97, 35)
        Me.lbl002MEN000F010.TabIndex = 0
        Me.lbl002MEN000F010.Text = "処 称"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.BackColor = System.Drawing.Color.Black
        Me.pct003MEN000F010.Location = New System.Drawing.Point(14, 11)
        Me.pct003MEN000F010.Name = "pct003MEN000F010"
        Me.pct003MEN000F010.Size = New System.Drawing.Size(97, 35)
        Me.pct003MEN000F010.TabIndex = 2
        Me.pct003MEN000F010.TabStop = False
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn004MEN000F010.Location = New System.Drawing.Point(577, 4)
        Me.btn004MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn004MEN000F010.Name = "btn004MEN000F010"
        Me.btn004MEN000F010.Size = New System.Drawing.Size(24, 24)
        Me.btn004MEN000F010.TabIndex = 0
        Me.btn004MEN000F010.TabStop = False
        Me.btn004MEN000F010.Text = "↑"
        Me.btn004MEN000F010.UseVisualStyleBackColor = True
        Me.btn004MEN000F010.Visible = False
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn005MEN000F010.Location = New System.Drawing.Point(577, 29)
        Me.btn005MEN000F010.Name = "btn005MEN000F010"
        Me.btn005MEN000F010.Size = New System.Drawing.Size(24, 24)
        Me.btn005MEN000F010.TabIndex = 0
        Me.btn005MEN000F010.TabStop = False
        Me.btn005MEN000F010.Text = "↓"
        Me.btn005MEN000F010.UseVisualStyleBackColor = True
        Me.btn005MEN000F010.Visible = False
        '
        'btn015MEN000F010
        '
        Me.btn015MEN000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn015MEN000F010.Location = New System.Drawing.Point(607, 7)
        Me.btn015MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn015MEN000F010.Name = "btn015MEN000F010"
        Me.btn015MEN000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn015MEN000F010.TabIndex = 0
        Me.btn015MEN000F010.TabStop = False
        Me.btn015MEN000F010.Text = "実行" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn015MEN000F010.UseVisualStyleBackColor = True
        Me.btn015MEN000F010.Visible = False
        '
        'btn018MEN000F010
        '
        Me.btn018MEN000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn018MEN000F010.CausesValidation = False
        Me.btn018MEN000F010.Location = New System.Drawing.Point(697, 7)
        Me.btn018MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn018MEN000F010.Name = "btn018MEN000F010"
        Me.btn018MEN000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn018MEN000F010.TabIndex = 0
        Me.btn018MEN000F010.TabStop = False
        Me.btn018MEN000F010.Text = "閉じる" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        Me.btn018MEN000F010.UseVisualStyleBackColor = True
        '
        'btn006MEN000F010
        '
        Me.btn006MEN000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn006MEN000F010.Location = New System.Drawing.Point(337, 124)
        Me.btn006MEN000F010.Name = "btn006MEN000F010"
        Me.btn006MEN000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn006MEN000F010.TabIndex = 0
        Me.btn006MEN000F010.TabStop = False
        Me.btn006MEN000F010.Text = "機能１"
        Me.btn006MEN000F010.UseVisualStyleBackColor = True
        Me.btn006MEN000F010.Visible = False
        '
        'btn007MEN000F010
        '
        Me.btn007MEN000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn007MEN000F010.Location = New System.Drawing.Point(427, 124)
        Me.btn007MEN000F010.Name = "btn007MEN000F010"
        Me.btn007MEN000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn007MEN000F010.TabIndex = 0
        Me.btn007MEN000F010.TabStop = False
        Me.btn007MEN000F010.Text = "機能２"
        Me.btn007MEN000F010.UseVisualStyleBackColor = True
        Me.btn007MEN000F010.Visible = False
        '
        'btn008MEN000F010
        '
        Me.btn008MEN000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn008MEN000F010.Location = New System.Drawing.Point(517, 124)
        Me.btn008MEN000F010.Name = "btn008MEN000F010"
        Me.btn008MEN000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn008MEN000F010.TabIndex = 0
        Me.btn008MEN000F010.TabStop = False
        Me.btn008MEN000F010.Text = "機能３"
        Me.btn008MEN000F010.UseVisualStyleBackColor = True
        Me.btn008MEN000F010.Visible = False
        '
        'btn009MEN000F010
        '
        Me.btn009MEN000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn009MEN000F010.Location = New System.Drawing.Point(607, 124)
        Me.btn009MEN000F010.Name = "btn009MEN000F010"
        Me.btn009MEN000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn009MEN000F010.TabIndex = 0
        Me.btn009MEN000F010.TabStop = False
        Me.btn009MEN000F010.Text = "機能４"
        Me.btn009MEN000F010.UseVisualStyleBackColor = True
        Me.btn009MEN000F010.Visible = False
        '
        'btn010MEN000F010
        '
        Me.btn010MEN000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn010MEN000F010.Location = New System.Drawing.Point(697, 124)
        Me.btn010MEN000F010.Name = "btn010MEN000F010"
        Me.btn010MEN000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn010MEN000F010.TabIndex = 0
        Me.btn010MEN000F010.TabStop = False
        Me.btn010MEN000F010.Text = "機能５"
        Me.btn010MEN000F010.UseVisualStyleBackColor = True
        Me.btn010MEN000F010.Visible = False
        '
        'btn011MEN000F010
        '
        Me.btn011MEN000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn011MEN000F010.Location = New System.Drawing.Point(157, 170)
        Me.btn011MEN000F010.Name = "btn011MEN000F010"
        Me.btn011MEN000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn011MEN000F010.TabIndex = 0
        Me.btn011MEN000F010.TabStop = False
        Me.btn011MEN000F010.Text = "追加" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F3)"
        Me.btn011MEN000F010.UseVisualStyleBackColor = True
        Me.btn011MEN000F010.Visible = False
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn012MEN000F010.Location = New System.Drawing.Point(247, 170)
        Me.btn012MEN000F010.Name = "btn012MEN000F010"
        Me.btn012MEN000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn012MEN000F010.TabIndex = 0
        Me.btn012MEN000F010.TabStop = False
        Me.btn012MEN000F010.Text = "修正" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F4)"
        Me.btn012MEN000F010.UseVisualStyleBackColor = True
        Me.btn012MEN000F010.Visible = False
        '
        'btn013MEN000F010
        '
        Me.btn013MEN000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn013MEN000F010.Location = New System.Drawing.Point(337, 170)
        Me.btn013MEN000F010.Name = "btn013MEN000F010"
        Me.btn013MEN000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn013MEN000F010.TabIndex = 0
        Me.btn013MEN000F010.TabStop = False
        Me.btn013MEN000F010.Text = "削除" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F5)"
        Me.btn013MEN000F010.UseVisualStyleBackColor = True
        Me.btn013MEN000F010.Visible = False
        '
        'btn014MEN000F010
        '
        Me.btn014MEN000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn014MEN000F010.Location = New System.Drawing.Point(427, 170)
        Me.btn014MEN000F010.Name = "btn014MEN000F010"
        Me.btn014MEN000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn014MEN000F010.TabIndex = 0
        Me.btn014MEN000F010.TabStop = False
        Me.btn014MEN000F010.Text = "複写" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F6)"
        Me.btn014MEN000F010.UseVisualStyleBackColor = True
        Me.btn014MEN000F010.Visible = False
        '
        'btn016MEN000F010
        '
        Me.btn016MEN000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn016MEN000F010.CausesValidation = False
        Me.btn016MEN000F010.Location = New System.Drawing.Point(517, 170)
        Me.btn016MEN000F010.Name = "btn016MEN000F010"
        Me.btn016MEN000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn016MEN000F010.TabIndex = 0
        Me.btn016MEN000F010.TabStop = False
        Me.btn016MEN000F010.Text = "取消" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F8)"
        Me.btn016MEN000F010.UseVisualStyleBackColor = True
        Me.btn016MEN000F010.Visible = False
        '
        'btn017MEN000F010
        '
        Me.btn017MEN000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn017MEN000F010.CausesValidation = False
        Me.btn017MEN000F010.Location = New System.Drawing.Point(607, 170)
        Me.btn017MEN000F010.Name = "btn017MEN000F010"
        Me.btn017MEN000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn017MEN000F010.TabIndex = 0
        Me.btn017MEN000F010.TabStop = False
        Me.btn017MEN000F010.Text = "管理状況" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F9)"
        Me.btn017MEN000F010.UseVisualStyleBackColor = True
        Me.btn017MEN000F010.Visible = False
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn019MEN000F010.Location = New System.Drawing.Point(697, 170)
        Me.btn019MEN000F010.Name = "btn019MEN000F010"
        Me.btn019MEN000F010.Size = New System.Drawing.Size(85, 40)
        Me.btn019MEN000F010.TabIndex = 0
        Me.btn019MEN000F010.TabStop = False
        Me.btn019MEN000F010.Text = "患者終了" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(SF12)"
        Me.btn019MEN000F010.UseVisualStyleBackColor = True
        Me.btn019MEN000F010.Visible = False
        '
        'MEN000F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(790, 364)
        Me.Controls.Add(Me.btn019MEN000F010)
        Me.Controls.Add(Me.btn017MEN000F010)
        Me.Controls.Add(Me.btn016MEN000F010)
        Me.Controls.Add(Me.btn014MEN000F010)
        Me.Controls.Add(Me.btn013MEN000F010)
        Me.Controls.Add(Me.btn012MEN000F010)
        Me.Controls.Add(Me.btn011MEN000F010)
        Me.Controls.Add(Me.btn010MEN000F010)
        Me.Controls.Add(Me.btn009MEN000F010)
        Me.Controls.Add(Me.btn008MEN000F010)
        Me.Controls.Add(Me.btn007MEN000F010)
        Me.Controls.Add(Me.btn006MEN000F010)
        Me.Controls.Add(Me.pnl001MEN000F010)
        Me.Name = "MEN000F010"
        Me.Text = "処 称"
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn006MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn007MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn008MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn009MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn010MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn011MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn012MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn013MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn014MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn016MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn017MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn019MEN000F010, 0)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

    Public WithEvents pnl001MEN000F010 As System.Windows.Forms.Panel
    Public WithEvents lbl002MEN000F010 As System.Windows.Forms.Label
    Public WithEvents pct003MEN000F010 As System.Windows.Forms.PictureBox
    Public WithEvents btn004MEN000F010 As System.Windows.Forms.Button
    Public WithEvents btn005MEN000F010 As System.Windows.Forms.Button
    Public WithEvents btn006MEN000F010 As System.Windows.Forms.Button
    Public WithEvents btn007MEN000F010 As System.Windows.Forms.Button
    Public WithEvents btn008MEN000F010 As System.Windows.Forms.Button
    Public WithEvents btn009MEN000F010 As System.Windows.Forms.Button
    Public WithEvents btn010MEN000F010 As System.Windows.Forms.Button
    Public WithEvents btn011MEN000F010 As System.Windows.Forms.Button
    Public WithEvents btn012MEN000F010 As System.Windows.Forms.Button
    Public WithEvents btn013MEN000F010 As System.Windows.Forms.Button
    Public WithEvents btn014MEN000F010 As System.Windows.Forms.Button
    Public WithEvents btn015MEN000F010 As System.Windows.Forms.Button
    Public WithEvents btn016MEN000F010 As System.Windows.Forms.Button
    Public WithEvents btn017MEN000F010 As System.Windows.Forms.Button
    Public WithEvents btn018MEN000F010 As System.Windows.Forms.Button
    Public WithEvents btn019MEN000F010 As System.Windows.Forms.Button

End Class
