<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN000F030
    Inherits MEN000F020
    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl001MEN000F030 = New System.Windows.Forms.Label()
        Me.lbl002MEN000F030 = New System.Windows.Forms.Label()
        Me.lbl003MEN000F030 = New System.Windows.Forms.Label()
        Me.lbl004MEN000F030 = New System.Windows.Forms.Label()
        Me.lbl005MEN000F030 = New System.Windows.Forms.Label()
        Me.lbl006MEN000F030 = New System.Windows.Forms.Label()
        Me.lbl007MEN000F030 = New System.Windows.Forms.Label()
        Me.lbl008MEN000F030 = New System.Windows.Forms.Label()
        Me.lbl009MEN000F030 = New System.Windows.Forms.Label()
        Me.lbl010MEN000F030 = New System.Windows.Forms.Label()
        Me.lbl011MEN000F030 = New System.Windows.Forms.Label()
        Me.lbl012MEN000F030 = New System.Windows.Forms.Label()
        Me.lbl013MEN000F030 = New System.Windows.Forms.Label()
        Me.lbl014MEN000F030 = New System.Windows.Forms.Label()
        Me.lbl015MEN000F030 = New System.Windows.Forms.Label()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MEN000F020
        '
        Me.pnl001MEN000F020.Controls.Add(Me.lbl001MEN000F030)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl002MEN000F030)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl003MEN000F030)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl004MEN000F030)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl005MEN000F030)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl006MEN000F030)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl007MEN000F030)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl008MEN000F030)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl009MEN000F030)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl010MEN000F030)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl011MEN000F030)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl012MEN000F030)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl013MEN000F030)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl014MEN000F030)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl015MEN000F030)
        Me.pnl001MEN000F020.Size = New System.Drawing.Size(1151, 55)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl015MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl014MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl013MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl012MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl011MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl010MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl009MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl008MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl007MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl006MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl005MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl004MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl003MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl002MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl001MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.pnl008MEN000F020, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl007MEN000F020, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl006MEN000F020, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl005MEN000F020, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl004MEN000F020, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl003MEN000F020, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.btn002MEN000F020, 0)
        '
        'btn002MEN000F020
        '
        Me.btn002MEN000F020.ButtonText = "1234567890"
        Me.btn002MEN000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn002MEN000F020.Location = New System.Drawing.Point(4, 4)
        Me.btn002MEN000F020.Size = New System.Drawing.Size(106, 22)
        '
        'lbl003MEN000F020
        '
        Me.lbl003MEN000F020.Location = New System.Drawing.Point(6, 12)
        Me.lbl003MEN000F020.Size = New System.Drawing.Size(157, 16)
        Me.lbl003MEN000F020.Visible = False
        '
        'lbl004MEN000F020
        '
        Me.lbl004MEN000F020.Location = New System.Drawing.Point(5, 29)
        Me.lbl004MEN000F020.Size = New System.Drawing.Size(177, 19)
        '
        'lbl005MEN000F020
        '
        Me.lbl005MEN000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl005MEN000F020.Location = New System.Drawing.Point(182, 30)
        '
        'lbl006MEN000F020
        '
        Me.lbl006MEN000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl006MEN000F020.Location = New System.Drawing.Point(211, 30)
        '
        'lbl007MEN000F020
        '
        Me.lbl007MEN000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl007MEN000F020.Location = New System.Drawing.Point(331, 28)
        Me.lbl007MEN000F020.Size = New System.Drawing.Size(24, 20)
        '
        'pnl008MEN000F020
        '
        Me.pnl008MEN000F020.Location = New System.Drawing.Point(382, 27)
        Me.pnl008MEN000F020.Size = New System.Drawing.Size(144, 24)
        '
        'lbl009MEN000F020
        '
        Me.lbl009MEN000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl009MEN000F020.Location = New System.Drawing.Point(3, 2)
        Me.lbl009MEN000F020.Size = New System.Drawing.Size(98, 20)
        '
        'lbl010MEN000F020
        '
        Me.lbl010MEN000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl010MEN000F020.Location = New System.Drawing.Point(102, 1)
        Me.lbl010MEN000F020.Size = New System.Drawing.Size(40, 20)
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(1153, 55)
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(938, 4)
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(938, 29)
        '
        'btn015MEN000F010
        '
        Me.btn015MEN000F010.Location = New System.Drawing.Point(968, 7)
        '
        'btn018MEN000F010
        '
        Me.btn018MEN000F010.Location = New System.Drawing.Point(1058, 7)
        '
        'lbl001MEN000F030
        '
        Me.lbl001MEN000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl001MEN000F030.ForeColor = System.Drawing.Color.Navy
        Me.lbl001MEN000F030.Location = New System.Drawing.Point(182, 4)
        Me.lbl001MEN000F030.Name = "lbl001MEN000F030"
        Me.lbl001MEN000F030.Size = New System.Drawing.Size(35, 20)
        Me.lbl001MEN000F030.TabIndex = 0
        Me.lbl001MEN000F030.Text = "123"
        Me.lbl001MEN000F030.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl002MEN000F030
        '
        Me.lbl002MEN000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002MEN000F030.Location = New System.Drawing.Point(215, 4)
        Me.lbl002MEN000F030.Name = "lbl002MEN000F030"
        Me.lbl002MEN000F030.Size = New System.Drawing.Size(17, 20)
        Me.lbl002MEN000F030.TabIndex = 0
        Me.lbl002MEN000F030.Text = "-"
        Me.lbl002MEN000F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl003MEN000F030
        '
        Me.lbl003MEN000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl003MEN000F030.ForeColor = System.Drawing.Color.Navy
        Me.lbl003MEN000F030.Location = New System.Drawing.Point(232, 4)
        Me.lbl003MEN000F030.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl003MEN000F030.Name = "lbl003MEN000F030"
        Me.lbl003MEN000F030.Size = New System.Drawing.Size(35, 20)
        Me.lbl003MEN000F030.TabIndex = 0
        Me.lbl003MEN000F030.Text = "123"
        Me.lbl003MEN000F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl004MEN000F030
        '
        Me.lbl004MEN000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl004MEN000F030.Location = New System.Drawing.Point(277, 4)
        Me.lbl004MEN000F030.Name = "lbl004MEN000F030"
        Me.lbl004MEN000F030.Size = New System.Drawing.Size(104, 20)
        Me.lbl004MEN000F030.TabIndex = 0
        Me.lbl004MEN000F030.Text = "病歴番号"
        Me.lbl004MEN000F030.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl005MEN000F030
        '
        Me.lbl005MEN000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl005MEN000F030.ForeColor = System.Drawing.Color.Navy
        Me.lbl005MEN000F030.Location = New System.Drawing.Point(384, 4)
        Me.lbl005MEN000F030.Name = "lbl005MEN000F030"
        Me.lbl005MEN000F030.Size = New System.Drawing.Size(98, 20)
        Me.lbl005MEN000F030.TabIndex = 0
        Me.lbl005MEN000F030.Text = "1234567890"
        Me.lbl005MEN000F030.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl006MEN000F030
        '
        Me.lbl006MEN000F030.AutoEllipsis = True
        Me.lbl006MEN000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl006MEN000F030.ForeColor = System.Drawing.Color.Navy
        Me.lbl006MEN000F030.Location = New System.Drawing.Point(536, 4)
        Me.lbl006MEN000F030.Name = "lbl006MEN000F030"
        Me.lbl006MEN000F030.Size = New System.Drawing.Size(129, 20)
        Me.lbl006MEN000F030.TabIndex = 0
        Me.lbl006MEN000F030.Text = "診療科４５６７"
        Me.lbl006MEN000F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl007MEN000F030
        '
        Me.lbl007MEN000F030.AutoEllipsis = True
        Me.lbl007MEN000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl007MEN000F030.ForeColor = System.Drawing.Color.Navy
        Me.lbl007MEN000F030.Location = New System.Drawing.Point(536, 29)
        Me.lbl007MEN000F030.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl007MEN000F030.Name = "lbl007MEN000F030"
        Me.lbl007MEN000F030.Size = New System.Drawing.Size(129, 20)
        Me.lbl007MEN000F030.TabIndex = 0
        Me.lbl007MEN000F030.Text = "病棟３４５６７"
        Me.lbl007MEN000F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl008MEN000F030
        '
        Me.lbl008MEN000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl008MEN000F030.Location = New System.Drawing.Point(664, 4)
        Me.lbl008MEN000F030.Name = "lbl008MEN000F030"
        Me.lbl008MEN000F030.Size = New System.Drawing.Size(76, 20)
        Me.lbl008MEN000F030.TabIndex = 0
        Me.lbl008MEN000F030.Text = "科開始日"
        Me.lbl008MEN000F030.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl009MEN000F030
        '
        Me.lbl009MEN000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl009MEN000F030.ForeColor = System.Drawing.Color.Navy
        Me.lbl009MEN000F030.Location = New System.Drawing.Point(741, 4)
        Me.lbl009MEN000F030.Name = "lbl009MEN000F030"
        Me.lbl009MEN000F030.Size = New System.Drawing.Size(98, 20)
        Me.lbl009MEN000F030.TabIndex = 0
        Me.lbl009MEN000F030.Text = "2009/07/10"
        Me.lbl009MEN000F030.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl010MEN000F030
        '
        Me.lbl010MEN000F030.AutoEllipsis = True
        Me.lbl010MEN000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl010MEN000F030.ForeColor = System.Drawing.Color.Navy
        Me.lbl010MEN000F030.Location = New System.Drawing.Point(845, 4)
        Me.lbl010MEN000F030.Name = "lbl010MEN000F030"
        Me.lbl010MEN000F030.Size = New System.Drawing.Size(144, 20)
        Me.lbl010MEN000F030.TabIndex = 0
        Me.lbl010MEN000F030.Text = "開始経路５６７８"
        Me.lbl010MEN000F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl011MEN000F030
        '
        Me.lbl011MEN000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl011MEN000F030.Location = New System.Drawing.Point(664, 29)
        Me.lbl011MEN000F030.Name = "lbl011MEN000F030"
        Me.lbl011MEN000F030.Size = New System.Drawing.Size(76, 20)
        Me.lbl011MEN000F030.TabIndex = 0
        Me.lbl011MEN000F030.Text = "科終了日"
        Me.lbl011MEN000F030.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl012MEN000F030
        '
        Me.lbl012MEN000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl012MEN000F030.ForeColor = System.Drawing.Color.Navy
        Me.lbl012MEN000F030.Location = New System.Drawing.Point(741, 29)
        Me.lbl012MEN000F030.Name = "lbl012MEN000F030"
        Me.lbl012MEN000F030.Size = New System.Drawing.Size(98, 20)
        Me.lbl012MEN000F030.TabIndex = 0
        Me.lbl012MEN000F030.Text = "2009/07/10"
        Me.lbl012MEN000F030.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl013MEN000F030
        '
        Me.lbl013MEN000F030.AutoEllipsis = True
        Me.lbl013MEN000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl013MEN000F030.ForeColor = System.Drawing.Color.Navy
        Me.lbl013MEN000F030.Location = New System.Drawing.Point(845, 29)
        Me.lbl013MEN000F030.Name = "lbl013MEN000F030"
        Me.lbl013MEN000F030.Size = New System.Drawing.Size(144, 20)
        Me.lbl013MEN000F030.TabIndex = 0
        Me.lbl013MEN000F030.Text = "終了経路５６７８"
        Me.lbl013MEN000F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl014MEN000F030
        '
        Me.lbl014MEN000F030.AutoEllipsis = True
        Me.lbl014MEN000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl014MEN000F030.ForeColor = System.Drawing.Color.Navy
        Me.lbl014MEN000F030.Location = New System.Drawing.Point(995, 4)
        Me.lbl014MEN000F030.Name = "lbl014MEN000F030"
        Me.lbl014MEN000F030.Size = New System.Drawing.Size(144, 20)
        Me.lbl014MEN000F030.TabIndex = 0
        Me.lbl014MEN000F030.Text = "転帰３４５６７８"
        Me.lbl014MEN000F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl015MEN000F030
        '
        Me.lbl015MEN000F030.AutoEllipsis = True
        Me.lbl015MEN000F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl015MEN000F030.ForeColor = System.Drawing.Color.Navy
        Me.lbl015MEN000F030.Location = New System.Drawing.Point(995, 29)
        Me.lbl015MEN000F030.Name = "lbl015MEN000F030"
        Me.lbl015MEN000F030.Size = New System.Drawing.Size(144, 20)
        Me.lbl015MEN000F030.TabIndex = 0
        Me.lbl015MEN000F030.Text = "医師３４５６７８"
        Me.lbl015MEN000F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MEN000F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1153, 692)
        Me.Name = "MEN000F030"
        Me.pnl001MEN000F020.ResumeLayout(False)
        Me.pnl008MEN000F020.ResumeLayout(False)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lbl001MEN000F030 As System.Windows.Forms.Label
    Public WithEvents lbl002MEN000F030 As System.Windows.Forms.Label
    Public WithEvents lbl003MEN000F030 As System.Windows.Forms.Label
    Public WithEvents lbl004MEN000F030 As System.Windows.Forms.Label
    Public WithEvents lbl005MEN000F030 As System.Windows.Forms.Label
    Public WithEvents lbl006MEN000F030 As System.Windows.Forms.Label
    Public WithEvents lbl007MEN000F030 As System.Windows.Forms.Label
    Public WithEvents lbl008MEN000F030 As System.Windows.Forms.Label
    Public WithEvents lbl009MEN000F030 As System.Windows.Forms.Label
    Public WithEvents lbl010MEN000F030 As System.Windows.Forms.Label
    Public WithEvents lbl011MEN000F030 As System.Windows.Forms.Label
    Public WithEvents lbl012MEN000F030 As System.Windows.Forms.Label
    Public WithEvents lbl013MEN000F030 As System.Windows.Forms.Label
    Public WithEvents lbl014MEN000F030 As System.Windows.Forms.Label
    Public WithEvents lbl015MEN000F030 As System.Windows.Forms.Label
End Class
