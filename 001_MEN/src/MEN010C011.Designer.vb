<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN010C011
    Inherits XCM.BT_MultiRowDetail

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl001MEN010C011 = New System.Windows.Forms.Panel
        Me.lbl017MEN010C011 = New System.Windows.Forms.Label
        Me.lbl016MEN010C011 = New System.Windows.Forms.Label
        Me.lbl015MEN010C011 = New System.Windows.Forms.Label
        Me.lbl014MEN010C011 = New System.Windows.Forms.Label
        Me.lbl013MEN010C011 = New System.Windows.Forms.Label
        Me.lbl012MEN010C011 = New System.Windows.Forms.Label
        Me.lbl011MEN010C011 = New System.Windows.Forms.Label
        Me.lbl010MEN010C011 = New System.Windows.Forms.Label
        Me.lbl009MEN010C011 = New System.Windows.Forms.Label
        Me.lbl008MEN010C011 = New System.Windows.Forms.Label
        Me.lbl007MEN010C011 = New System.Windows.Forms.Label
        Me.lbl006MEN010C011 = New System.Windows.Forms.Label
        Me.lbl005MEN010C011 = New System.Windows.Forms.Label
        Me.lbl004MEN010C011 = New System.Windows.Forms.Label
        Me.lbl003MEN010C011 = New System.Windows.Forms.Label
        Me.lbl002MEN010C011 = New System.Windows.Forms.Label
        Me.lbl018MEN010C011 = New System.Windows.Forms.Label
        Me.lbl019MEN010C011 = New System.Windows.Forms.Label
        Me.lbl020MEN010C011 = New System.Windows.Forms.Label
        Me.lbl021MEN010C011 = New System.Windows.Forms.Label
        Me.lbl022MEN010C011 = New System.Windows.Forms.Label
        Me.lbl023MEN010C011 = New System.Windows.Forms.Label
        Me.lbl024MEN010C011 = New System.Windows.Forms.Label
        Me.lbl025MEN010C011 = New System.Windows.Forms.Label
        Me.lbl026MEN010C011 = New System.Windows.Forms.Label
        Me.lbl027MEN010C011 = New System.Windows.Forms.Label
        Me.pnl001MEN010C011.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001MEN010C011
        '
        Me.pnl001MEN010C011.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.pnl001MEN010C011.Controls.Add(Me.lbl017MEN010C011)
        Me.pnl001MEN010C011.Controls.Add(Me.lbl016MEN010C011)
        Me.pnl001MEN010C011.Controls.Add(Me.lbl015MEN010C011)
        Me.pnl001MEN010C011.Controls.Add(Me.lbl014MEN010C011)
        Me.pnl001MEN010C011.Controls.Add(Me.lbl013MEN010C011)
        Me.pnl001MEN010C011.Controls.Add(Me.lbl012MEN010C011)
        Me.pnl001MEN010C011.Controls.Add(Me.lbl011MEN010C011)
        Me.pnl001MEN010C011.Controls.Add(Me.lbl010MEN010C011)
        Me.pnl001MEN010C011.Controls.Add(Me.lbl009MEN010C011)
        Me.pnl001MEN010C011.Controls.Add(Me.lbl008MEN010C011)
        Me.pnl001MEN010C011.Controls.Add(Me.lbl007MEN010C011)
        Me.pnl001MEN010C011.Controls.Add(Me.lbl006MEN010C011)
        Me.pnl001MEN010C011.Controls.Add(Me.lbl005MEN010C011)
        Me.pnl001MEN010C011.Controls.Add(Me.lbl004MEN010C011)
        Me.pnl001MEN010C011.Controls.Add(Me.lbl003MEN010C011)
        Me.pnl001MEN010C011.Controls.Add(Me.lbl002MEN010C011)
        Me.pnl001MEN010C011.Location = New System.Drawing.Point(0, 0)
        Me.pnl001MEN010C011.Name = "pnl001MEN010C011"
        Me.pnl001MEN010C011.Size = New System.Drawing.Size(761, 44)
        Me.pnl001MEN010C011.TabIndex = 0
        '
        'lbl017MEN010C011
        '
        Me.lbl017MEN010C011.Location = New System.Drawing.Point(666, 24)
        Me.lbl017MEN010C011.Name = "lbl017MEN010C011"
        Me.lbl017MEN010C011.Size = New System.Drawing.Size(92, 15)
        Me.lbl017MEN010C011.TabIndex = 0
        Me.lbl017MEN010C011.Text = "救急車搬送"
        Me.lbl017MEN010C011.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl016MEN010C011
        '
        Me.lbl016MEN010C011.Location = New System.Drawing.Point(666, 5)
        Me.lbl016MEN010C011.Name = "lbl016MEN010C011"
        Me.lbl016MEN010C011.Size = New System.Drawing.Size(92, 15)
        Me.lbl016MEN010C011.TabIndex = 0
        Me.lbl016MEN010C011.Text = "予定緊急"
        Me.lbl016MEN010C011.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl015MEN010C011
        '
        Me.lbl015MEN010C011.Location = New System.Drawing.Point(593, 24)
        Me.lbl015MEN010C011.Name = "lbl015MEN010C011"
        Me.lbl015MEN010C011.Size = New System.Drawing.Size(39, 15)
        Me.lbl015MEN010C011.TabIndex = 0
        Me.lbl015MEN010C011.Text = "兼科"
        Me.lbl015MEN010C011.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl014MEN010C011
        '
        Me.lbl014MEN010C011.Location = New System.Drawing.Point(593, 5)
        Me.lbl014MEN010C011.Name = "lbl014MEN010C011"
        Me.lbl014MEN010C011.Size = New System.Drawing.Size(39, 15)
        Me.lbl014MEN010C011.TabIndex = 0
        Me.lbl014MEN010C011.Text = "転科"
        Me.lbl014MEN010C011.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl013MEN010C011
        '
        Me.lbl013MEN010C011.Location = New System.Drawing.Point(447, 24)
        Me.lbl013MEN010C011.Name = "lbl013MEN010C011"
        Me.lbl013MEN010C011.Size = New System.Drawing.Size(103, 15)
        Me.lbl013MEN010C011.TabIndex = 0
        Me.lbl013MEN010C011.Text = "医療費合計"
        Me.lbl013MEN010C011.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl012MEN010C011
        '
        Me.lbl012MEN010C011.AutoEllipsis = True
        Me.lbl012MEN010C011.Location = New System.Drawing.Point(468, 5)
        Me.lbl012MEN010C011.Name = "lbl012MEN010C011"
        Me.lbl012MEN010C011.Size = New System.Drawing.Size(119, 15)
        Me.lbl012MEN010C011.TabIndex = 0
        Me.lbl012MEN010C011.Text = "主治医"
        '
        'lbl011MEN010C011
        '
        Me.lbl011MEN010C011.AutoSize = True
        Me.lbl011MEN010C011.Location = New System.Drawing.Point(395, 24)
        Me.lbl011MEN010C011.Name = "lbl011MEN010C011"
        Me.lbl011MEN010C011.Size = New System.Drawing.Size(55, 15)
        Me.lbl011MEN010C011.TabIndex = 0
        Me.lbl011MEN010C011.Text = "退転帰"
        '
        'lbl010MEN010C011
        '
        Me.lbl010MEN010C011.Location = New System.Drawing.Point(387, 5)
        Me.lbl010MEN010C011.Name = "lbl010MEN010C011"
        Me.lbl010MEN010C011.Size = New System.Drawing.Size(71, 15)
        Me.lbl010MEN010C011.TabIndex = 0
        Me.lbl010MEN010C011.Text = "在院日数"
        Me.lbl010MEN010C011.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl009MEN010C011
        '
        Me.lbl009MEN010C011.AutoSize = True
        Me.lbl009MEN010C011.Location = New System.Drawing.Point(289, 24)
        Me.lbl009MEN010C011.Name = "lbl009MEN010C011"
        Me.lbl009MEN010C011.Size = New System.Drawing.Size(55, 15)
        Me.lbl009MEN010C011.TabIndex = 0
        Me.lbl009MEN010C011.Text = "退経路"
        '
        'lbl008MEN010C011
        '
        Me.lbl008MEN010C011.AutoSize = True
        Me.lbl008MEN010C011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl008MEN010C011.Location = New System.Drawing.Point(289, 5)
        Me.lbl008MEN010C011.Name = "lbl008MEN010C011"
        Me.lbl008MEN010C011.Size = New System.Drawing.Size(58, 15)
        Me.lbl008MEN010C011.TabIndex = 0
        Me.lbl008MEN010C011.Text = "退院日"
        '
        'lbl007MEN010C011
        '
        Me.lbl007MEN010C011.AutoSize = True
        Me.lbl007MEN010C011.Location = New System.Drawing.Point(190, 24)
        Me.lbl007MEN010C011.Name = "lbl007MEN010C011"
        Me.lbl007MEN010C011.Size = New System.Drawing.Size(55, 15)
        Me.lbl007MEN010C011.TabIndex = 0
        Me.lbl007MEN010C011.Text = "入経路"
        '
        'lbl006MEN010C011
        '
        Me.lbl006MEN010C011.AutoSize = True
        Me.lbl006MEN010C011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl006MEN010C011.Location = New System.Drawing.Point(190, 5)
        Me.lbl006MEN010C011.Name = "lbl006MEN010C011"
        Me.lbl006MEN010C011.Size = New System.Drawing.Size(58, 15)
        Me.lbl006MEN010C011.TabIndex = 0
        Me.lbl006MEN010C011.Text = "入院日"
        '
        'lbl005MEN010C011
        '
        Me.lbl005MEN010C011.AutoSize = True
        Me.lbl005MEN010C011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl005MEN010C011.Location = New System.Drawing.Point(101, 24)
        Me.lbl005MEN010C011.Name = "lbl005MEN010C011"
        Me.lbl005MEN010C011.Size = New System.Drawing.Size(41, 15)
        Me.lbl005MEN010C011.TabIndex = 0
        Me.lbl005MEN010C011.Text = "病棟"
        '
        'lbl004MEN010C011
        '
        Me.lbl004MEN010C011.AutoSize = True
        Me.lbl004MEN010C011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl004MEN010C011.Location = New System.Drawing.Point(101, 5)
        Me.lbl004MEN010C011.Name = "lbl004MEN010C011"
        Me.lbl004MEN010C011.Size = New System.Drawing.Size(58, 15)
        Me.lbl004MEN010C011.TabIndex = 0
        Me.lbl004MEN010C011.Text = "診療科"
        '
        'lbl003MEN010C011
        '
        Me.lbl003MEN010C011.AutoSize = True
        Me.lbl003MEN010C011.Location = New System.Drawing.Point(8, 24)
        Me.lbl003MEN010C011.Name = "lbl003MEN010C011"
        Me.lbl003MEN010C011.Size = New System.Drawing.Size(71, 15)
        Me.lbl003MEN010C011.TabIndex = 0
        Me.lbl003MEN010C011.Text = "病歴番号"
        '
        'lbl002MEN010C011
        '
        Me.lbl002MEN010C011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002MEN010C011.ForeColor = System.Drawing.Color.Blue
        Me.lbl002MEN010C011.Location = New System.Drawing.Point(30, 5)
        Me.lbl002MEN010C011.Name = "lbl002MEN010C011"
        Me.lbl002MEN010C011.Size = New System.Drawing.Size(41, 15)
        Me.lbl002MEN010C011.TabIndex = 0
        Me.lbl002MEN010C011.Text = "入番"
        Me.lbl002MEN010C011.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl018MEN010C011
        '
        Me.lbl018MEN010C011.Location = New System.Drawing.Point(805, 5)
        Me.lbl018MEN010C011.Name = "lbl018MEN010C011"
        Me.lbl018MEN010C011.Size = New System.Drawing.Size(55, 15)
        Me.lbl018MEN010C011.TabIndex = 0
        Me.lbl018MEN010C011.Text = "カルテ"
        Me.lbl018MEN010C011.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl019MEN010C011
        '
        Me.lbl019MEN010C011.Location = New System.Drawing.Point(859, 5)
        Me.lbl019MEN010C011.Name = "lbl019MEN010C011"
        Me.lbl019MEN010C011.Size = New System.Drawing.Size(55, 15)
        Me.lbl019MEN010C011.TabIndex = 0
        Me.lbl019MEN010C011.Text = "保場所"
        Me.lbl019MEN010C011.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl020MEN010C011
        '
        Me.lbl020MEN010C011.Location = New System.Drawing.Point(805, 24)
        Me.lbl020MEN010C011.Name = "lbl020MEN010C011"
        Me.lbl020MEN010C011.Size = New System.Drawing.Size(109, 15)
        Me.lbl020MEN010C011.TabIndex = 0
        Me.lbl020MEN010C011.Text = "受領日"
        Me.lbl020MEN010C011.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl021MEN010C011
        '
        Me.lbl021MEN010C011.Location = New System.Drawing.Point(914, 5)
        Me.lbl021MEN010C011.Name = "lbl021MEN010C011"
        Me.lbl021MEN010C011.Size = New System.Drawing.Size(55, 15)
        Me.lbl021MEN010C011.TabIndex = 0
        Me.lbl021MEN010C011.Text = "目的"
        Me.lbl021MEN010C011.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl021MEN010C011.Visible = False
        '
        'lbl022MEN010C011
        '
        Me.lbl022MEN010C011.Location = New System.Drawing.Point(968, 5)
        Me.lbl022MEN010C011.Name = "lbl022MEN010C011"
        Me.lbl022MEN010C011.Size = New System.Drawing.Size(55, 15)
        Me.lbl022MEN010C011.TabIndex = 0
        Me.lbl022MEN010C011.Text = "貸場所"
        Me.lbl022MEN010C011.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl022MEN010C011.Visible = False
        '
        'lbl023MEN010C011
        '
        Me.lbl023MEN010C011.Location = New System.Drawing.Point(914, 24)
        Me.lbl023MEN010C011.Name = "lbl023MEN010C011"
        Me.lbl023MEN010C011.Size = New System.Drawing.Size(109, 15)
        Me.lbl023MEN010C011.TabIndex = 0
        Me.lbl023MEN010C011.Text = "貸出日"
        Me.lbl023MEN010C011.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl023MEN010C011.Visible = False
        '
        'lbl024MEN010C011
        '
        Me.lbl024MEN010C011.Location = New System.Drawing.Point(914, 5)
        Me.lbl024MEN010C011.Name = "lbl024MEN010C011"
        Me.lbl024MEN010C011.Size = New System.Drawing.Size(109, 15)
        Me.lbl024MEN010C011.TabIndex = 0
        Me.lbl024MEN010C011.Text = "サマリ"
        Me.lbl024MEN010C011.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl025MEN010C011
        '
        Me.lbl025MEN010C011.Location = New System.Drawing.Point(914, 24)
        Me.lbl025MEN010C011.Name = "lbl025MEN010C011"
        Me.lbl025MEN010C011.Size = New System.Drawing.Size(109, 15)
        Me.lbl025MEN010C011.TabIndex = 0
        Me.lbl025MEN010C011.Text = "受領日"
        Me.lbl025MEN010C011.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl026MEN010C011
        '
        Me.lbl026MEN010C011.Location = New System.Drawing.Point(1023, 5)
        Me.lbl026MEN010C011.Name = "lbl026MEN010C011"
        Me.lbl026MEN010C011.Size = New System.Drawing.Size(109, 15)
        Me.lbl026MEN010C011.TabIndex = 0
        Me.lbl026MEN010C011.Text = "他１"
        Me.lbl026MEN010C011.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl027MEN010C011
        '
        Me.lbl027MEN010C011.Location = New System.Drawing.Point(1023, 24)
        Me.lbl027MEN010C011.Name = "lbl027MEN010C011"
        Me.lbl027MEN010C011.Size = New System.Drawing.Size(109, 15)
        Me.lbl027MEN010C011.TabIndex = 0
        Me.lbl027MEN010C011.Text = "受領日"
        Me.lbl027MEN010C011.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MEN010C011
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Controls.Add(Me.lbl027MEN010C011)
        Me.Controls.Add(Me.lbl026MEN010C011)
        Me.Controls.Add(Me.lbl025MEN010C011)
        Me.Controls.Add(Me.lbl024MEN010C011)
        Me.Controls.Add(Me.lbl023MEN010C011)
        Me.Controls.Add(Me.lbl022MEN010C011)
        Me.Controls.Add(Me.lbl021MEN010C011)
        Me.Controls.Add(Me.lbl020MEN010C011)
        Me.Controls.Add(Me.lbl019MEN010C011)
        Me.Controls.Add(Me.lbl018MEN010C011)
        Me.Controls.Add(Me.pnl001MEN010C011)
        Me.Name = "MEN010C011"
        Me.Size = New System.Drawing.Size(1135, 44)
        Me.pnl001MEN010C011.ResumeLayout(False)
        Me.pnl001MEN010C011.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl001MEN010C011 As System.Windows.Forms.Panel
    Friend WithEvents lbl002MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl003MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl004MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl005MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl006MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl007MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl008MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl009MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl010MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl011MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl012MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl013MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl014MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl015MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl016MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl017MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl018MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl019MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl020MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl021MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl022MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl023MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl024MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl025MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl026MEN010C011 As System.Windows.Forms.Label
    Friend WithEvents lbl027MEN010C011 As System.Windows.Forms.Label

End Class
