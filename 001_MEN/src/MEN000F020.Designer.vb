<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN000F020
    Inherits MEN.MEN000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl001MEN000F020 = New System.Windows.Forms.Panel
        Me.btn002MEN000F020 = New XCM.BT_Button
        Me.lbl003MEN000F020 = New System.Windows.Forms.Label
        Me.lbl004MEN000F020 = New System.Windows.Forms.Label
        Me.lbl005MEN000F020 = New System.Windows.Forms.Label
        Me.lbl006MEN000F020 = New System.Windows.Forms.Label
        Me.lbl007MEN000F020 = New System.Windows.Forms.Label
        Me.pnl008MEN000F020 = New System.Windows.Forms.Panel
        Me.lbl009MEN000F020 = New System.Windows.Forms.Label
        Me.lbl010MEN000F020 = New System.Windows.Forms.Label
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001MEN000F020
        '
        Me.pnl001MEN000F020.BackColor = System.Drawing.Color.LightGray
        Me.pnl001MEN000F020.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl001MEN000F020.Controls.Add(Me.btn002MEN000F020)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl003MEN000F020)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl004MEN000F020)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl005MEN000F020)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl006MEN000F020)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl007MEN000F020)
        Me.pnl001MEN000F020.Controls.Add(Me.pnl008MEN000F020)
        Me.pnl001MEN000F020.Location = New System.Drawing.Point(2, 57)
        Me.pnl001MEN000F020.Name = "pnl001MEN000F020"
        Me.pnl001MEN000F020.Size = New System.Drawing.Size(788, 50)
        Me.pnl001MEN000F020.TabIndex = 0
        '
        'btn002MEN000F020
        '
        Me.btn002MEN000F020.ButtonText = "0000000001"
        Me.btn002MEN000F020.CanInput = False
        Me.btn002MEN000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn002MEN000F020.ForeColor = System.Drawing.Color.Navy
        Me.btn002MEN000F020.Location = New System.Drawing.Point(3, 20)
        Me.btn002MEN000F020.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.btn002MEN000F020.Name = "btn002MEN000F020"
        Me.btn002MEN000F020.Size = New System.Drawing.Size(127, 26)
        Me.btn002MEN000F020.TabIndex = 0
        Me.btn002MEN000F020.TabStop = False
        '
        'lbl003MEN000F020
        '
        Me.lbl003MEN000F020.AutoEllipsis = True
        Me.lbl003MEN000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl003MEN000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl003MEN000F020.Location = New System.Drawing.Point(133, 7)
        Me.lbl003MEN000F020.Name = "lbl003MEN000F020"
        Me.lbl003MEN000F020.Size = New System.Drawing.Size(269, 16)
        Me.lbl003MEN000F020.TabIndex = 0
        Me.lbl003MEN000F020.Text = "テスト　カンジャ"
        Me.lbl003MEN000F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl004MEN000F020
        '
        Me.lbl004MEN000F020.AutoEllipsis = True
        Me.lbl004MEN000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl004MEN000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl004MEN000F020.Location = New System.Drawing.Point(133, 23)
        Me.lbl004MEN000F020.Name = "lbl004MEN000F020"
        Me.lbl004MEN000F020.Size = New System.Drawing.Size(178, 19)
        Me.lbl004MEN000F020.TabIndex = 0
        Me.lbl004MEN000F020.Text = "患者ああああああ"
        Me.lbl004MEN000F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl005MEN000F020
        '
        Me.lbl005MEN000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl005MEN000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl005MEN000F020.Location = New System.Drawing.Point(329, 23)
        Me.lbl005MEN000F020.Name = "lbl005MEN000F020"
        Me.lbl005MEN000F020.Size = New System.Drawing.Size(36, 19)
        Me.lbl005MEN000F020.TabIndex = 0
        Me.lbl005MEN000F020.Text = "女"
        Me.lbl005MEN000F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl006MEN000F020
        '
        Me.lbl006MEN000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl006MEN000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl006MEN000F020.Location = New System.Drawing.Point(388, 23)
        Me.lbl006MEN000F020.Name = "lbl006MEN000F020"
        Me.lbl006MEN000F020.Size = New System.Drawing.Size(120, 19)
        Me.lbl006MEN000F020.TabIndex = 0
        Me.lbl006MEN000F020.Text = "S54/05/29"
        Me.lbl006MEN000F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl007MEN000F020
        '
        Me.lbl007MEN000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl007MEN000F020.Location = New System.Drawing.Point(503, 22)
        Me.lbl007MEN000F020.Name = "lbl007MEN000F020"
        Me.lbl007MEN000F020.Size = New System.Drawing.Size(33, 19)
        Me.lbl007MEN000F020.TabIndex = 0
        Me.lbl007MEN000F020.Text = "生"
        Me.lbl007MEN000F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pnl008MEN000F020
        '
        Me.pnl008MEN000F020.Controls.Add(Me.lbl009MEN000F020)
        Me.pnl008MEN000F020.Controls.Add(Me.lbl010MEN000F020)
        Me.pnl008MEN000F020.Location = New System.Drawing.Point(584, 20)
        Me.pnl008MEN000F020.Name = "pnl008MEN000F020"
        Me.pnl008MEN000F020.Size = New System.Drawing.Size(196, 24)
        Me.pnl008MEN000F020.TabIndex = 0
        Me.pnl008MEN000F020.Visible = False
        '
        'lbl009MEN000F020
        '
        Me.lbl009MEN000F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.lbl009MEN000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl009MEN000F020.ForeColor = System.Drawing.Color.Navy
        Me.lbl009MEN000F020.Location = New System.Drawing.Point(13, 3)
        Me.lbl009MEN000F020.Name = "lbl009MEN000F020"
        Me.lbl009MEN000F020.Size = New System.Drawing.Size(120, 19)
        Me.lbl009MEN000F020.TabIndex = 0
        Me.lbl009MEN000F020.Text = "2009/01/30"
        Me.lbl009MEN000F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl010MEN000F020
        '
        Me.lbl010MEN000F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl010MEN000F020.Location = New System.Drawing.Point(132, 2)
        Me.lbl010MEN000F020.Name = "lbl010MEN000F020"
        Me.lbl010MEN000F020.Size = New System.Drawing.Size(56, 19)
        Me.lbl010MEN000F020.TabIndex = 0
        Me.lbl010MEN000F020.Text = "死亡"
        Me.lbl010MEN000F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MEN000F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(790, 364)
        Me.Controls.Add(Me.pnl001MEN000F020)
        Me.Name = "MEN000F020"
        Me.Controls.SetChildIndex(Me.btn010MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn019MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F020, 0)
        Me.Controls.SetChildIndex(Me.btn006MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn007MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn008MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn009MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn011MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn012MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn013MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn014MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn016MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn017MEN000F010, 0)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl001MEN000F020.ResumeLayout(False)
        Me.pnl008MEN000F020.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents pnl001MEN000F020 As System.Windows.Forms.Panel
    Public WithEvents btn002MEN000F020 As XCM.BT_Button
    Public WithEvents lbl003MEN000F020 As System.Windows.Forms.Label
    Public WithEvents lbl004MEN000F020 As System.Windows.Forms.Label
    Public WithEvents lbl005MEN000F020 As System.Windows.Forms.Label
    Public WithEvents lbl006MEN000F020 As System.Windows.Forms.Label
    Public WithEvents lbl007MEN000F020 As System.Windows.Forms.Label
    Public WithEvents pnl008MEN000F020 As System.Windows.Forms.Panel
    Public WithEvents lbl009MEN000F020 As System.Windows.Forms.Label
    Public WithEvents lbl010MEN000F020 As System.Windows.Forms.Label
End Class
