<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN030C012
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
        Me.lbl001MEN030C012 = New System.Windows.Forms.Label()
        Me.lbl002MEN030C012 = New System.Windows.Forms.Label()
        Me.lbl003MEN030C012 = New System.Windows.Forms.Label()
        Me.lbl004MEN030C012 = New System.Windows.Forms.Label()
        Me.lbl005MEN030C012 = New System.Windows.Forms.Label()
        Me.btn006MEN030C012 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl001MEN030C012
        '
        Me.lbl001MEN030C012.Location = New System.Drawing.Point(1, 5)
        Me.lbl001MEN030C012.Name = "lbl001MEN030C012"
        Me.lbl001MEN030C012.Size = New System.Drawing.Size(23, 15)
        Me.lbl001MEN030C012.TabIndex = 0
        Me.lbl001MEN030C012.Text = "主"
        '
        'lbl002MEN030C012
        '
        Me.lbl002MEN030C012.Location = New System.Drawing.Point(75, 5)
        Me.lbl002MEN030C012.Name = "lbl002MEN030C012"
        Me.lbl002MEN030C012.Size = New System.Drawing.Size(39, 15)
        Me.lbl002MEN030C012.TabIndex = 0
        Me.lbl002MEN030C012.Text = "病棟"
        '
        'lbl003MEN030C012
        '
        Me.lbl003MEN030C012.Location = New System.Drawing.Point(235, 5)
        Me.lbl003MEN030C012.Name = "lbl003MEN030C012"
        Me.lbl003MEN030C012.Size = New System.Drawing.Size(55, 15)
        Me.lbl003MEN030C012.TabIndex = 0
        Me.lbl003MEN030C012.Text = "開始日"
        '
        'lbl004MEN030C012
        '
        Me.lbl004MEN030C012.Location = New System.Drawing.Point(372, 5)
        Me.lbl004MEN030C012.Name = "lbl004MEN030C012"
        Me.lbl004MEN030C012.Size = New System.Drawing.Size(55, 15)
        Me.lbl004MEN030C012.TabIndex = 0
        Me.lbl004MEN030C012.Text = "終了日"
        '
        'lbl005MEN030C012
        '
        Me.lbl005MEN030C012.Location = New System.Drawing.Point(472, 5)
        Me.lbl005MEN030C012.Name = "lbl005MEN030C012"
        Me.lbl005MEN030C012.Size = New System.Drawing.Size(39, 15)
        Me.lbl005MEN030C012.TabIndex = 0
        Me.lbl005MEN030C012.Text = "日数"
        '
        'btn006MEN030C012
        '
        Me.btn006MEN030C012.BackColor = System.Drawing.SystemColors.Control
        Me.btn006MEN030C012.Location = New System.Drawing.Point(524, 1)
        Me.btn006MEN030C012.Name = "btn006MEN030C012"
        Me.btn006MEN030C012.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.btn006MEN030C012.Size = New System.Drawing.Size(24, 24)
        Me.btn006MEN030C012.TabIndex = 0
        Me.btn006MEN030C012.TabStop = False
        Me.btn006MEN030C012.Text = "…"
        Me.btn006MEN030C012.UseVisualStyleBackColor = True
        '
        'MEN030C012
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.btn006MEN030C012)
        Me.Controls.Add(Me.lbl005MEN030C012)
        Me.Controls.Add(Me.lbl004MEN030C012)
        Me.Controls.Add(Me.lbl003MEN030C012)
        Me.Controls.Add(Me.lbl002MEN030C012)
        Me.Controls.Add(Me.lbl001MEN030C012)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "MEN030C012"
        Me.Size = New System.Drawing.Size(551, 26)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl001MEN030C012 As System.Windows.Forms.Label
    Friend WithEvents lbl002MEN030C012 As System.Windows.Forms.Label
    Friend WithEvents lbl003MEN030C012 As System.Windows.Forms.Label
    Friend WithEvents lbl004MEN030C012 As System.Windows.Forms.Label
    Friend WithEvents lbl005MEN030C012 As System.Windows.Forms.Label
    Friend WithEvents btn006MEN030C012 As System.Windows.Forms.Button

End Class
