<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN030C010
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.lbl001MEN030C010 = New System.Windows.Forms.Label
        Me.lbl002MEN030C010 = New System.Windows.Forms.Label
        Me.lbl003MEN030C010 = New System.Windows.Forms.Label
        Me.btn004MEN030C010 = New System.Windows.Forms.Button
        Me.lbl005MEN030C010 = New System.Windows.Forms.Label
        Me.lbl006MEN030C010 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbl001MEN030C010
        '
        Me.lbl001MEN030C010.Location = New System.Drawing.Point(1, 5)
        Me.lbl001MEN030C010.Name = "lbl001MEN030C010"
        Me.lbl001MEN030C010.Size = New System.Drawing.Size(23, 15)
        Me.lbl001MEN030C010.TabIndex = 0
        Me.lbl001MEN030C010.Text = "代"
        '
        'lbl002MEN030C010
        '
        Me.lbl002MEN030C010.Location = New System.Drawing.Point(70, 5)
        Me.lbl002MEN030C010.Name = "lbl002MEN030C010"
        Me.lbl002MEN030C010.Size = New System.Drawing.Size(39, 15)
        Me.lbl002MEN030C010.TabIndex = 0
        Me.lbl002MEN030C010.Text = "区分"
        '
        'lbl003MEN030C010
        '
        Me.lbl003MEN030C010.Location = New System.Drawing.Point(251, 5)
        Me.lbl003MEN030C010.Name = "lbl003MEN030C010"
        Me.lbl003MEN030C010.Size = New System.Drawing.Size(39, 15)
        Me.lbl003MEN030C010.TabIndex = 0
        Me.lbl003MEN030C010.Text = "医師"
        '
        'btn004MEN030C010
        '
        Me.btn004MEN030C010.BackColor = System.Drawing.SystemColors.Control
        Me.btn004MEN030C010.Location = New System.Drawing.Point(395, 1)
        Me.btn004MEN030C010.Name = "btn004MEN030C010"
        Me.btn004MEN030C010.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.btn004MEN030C010.Size = New System.Drawing.Size(24, 24)
        Me.btn004MEN030C010.TabIndex = 0
        Me.btn004MEN030C010.TabStop = False
        Me.btn004MEN030C010.Text = "…"
        Me.btn004MEN030C010.UseVisualStyleBackColor = True
        '
        'lbl005MEN030C010
        '
        Me.lbl005MEN030C010.Location = New System.Drawing.Point(467, 5)
        Me.lbl005MEN030C010.Name = "lbl005MEN030C010"
        Me.lbl005MEN030C010.Size = New System.Drawing.Size(55, 15)
        Me.lbl005MEN030C010.TabIndex = 0
        Me.lbl005MEN030C010.Text = "開始日"
        '
        'lbl006MEN030C010
        '
        Me.lbl006MEN030C010.Location = New System.Drawing.Point(604, 5)
        Me.lbl006MEN030C010.Name = "lbl006MEN030C010"
        Me.lbl006MEN030C010.Size = New System.Drawing.Size(55, 15)
        Me.lbl006MEN030C010.TabIndex = 0
        Me.lbl006MEN030C010.Text = "終了日"
        '
        'MEN030C010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.lbl006MEN030C010)
        Me.Controls.Add(Me.lbl005MEN030C010)
        Me.Controls.Add(Me.btn004MEN030C010)
        Me.Controls.Add(Me.lbl003MEN030C010)
        Me.Controls.Add(Me.lbl002MEN030C010)
        Me.Controls.Add(Me.lbl001MEN030C010)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "MEN030C010"
        Me.Size = New System.Drawing.Size(736, 26)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl001MEN030C010 As System.Windows.Forms.Label
    Friend WithEvents lbl002MEN030C010 As System.Windows.Forms.Label
    Friend WithEvents lbl003MEN030C010 As System.Windows.Forms.Label
    Friend WithEvents btn004MEN030C010 As System.Windows.Forms.Button
    Friend WithEvents lbl005MEN030C010 As System.Windows.Forms.Label
    Friend WithEvents lbl006MEN030C010 As System.Windows.Forms.Label

End Class
