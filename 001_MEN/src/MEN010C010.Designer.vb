<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN010C010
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
        Me.lbl001MEN010C010 = New System.Windows.Forms.Label
        Me.lbl002MEN010C010 = New System.Windows.Forms.Label
        Me.lbl003MEN010C010 = New System.Windows.Forms.Label
        Me.lbl004MEN010C010 = New System.Windows.Forms.Label
        Me.lbl005MEN010C010 = New System.Windows.Forms.Label
        Me.lbl006MEN010C010 = New System.Windows.Forms.Label
        Me.lbl007MEN010C010 = New System.Windows.Forms.Label
        Me.lbl008MEN010C010 = New System.Windows.Forms.Label
        Me.lbl009MEN010C010 = New System.Windows.Forms.Label
        Me.lbl010MEN010C010 = New System.Windows.Forms.Label
        Me.lbl011MEN010C010 = New System.Windows.Forms.Label
        Me.lbl012MEN010C010 = New System.Windows.Forms.Label
        Me.lbl013MEN010C010 = New System.Windows.Forms.Label
        Me.lbl014MEN010C010 = New System.Windows.Forms.Label
        Me.lbl015MEN010C010 = New System.Windows.Forms.Label
        Me.lbl016MEN010C010 = New System.Windows.Forms.Label
        Me.lbl017MEN010C010 = New System.Windows.Forms.Label
        Me.lbl018MEN010C010 = New System.Windows.Forms.Label
        Me.lbl019MEN010C010 = New System.Windows.Forms.Label
        Me.lbl020MEN010C010 = New System.Windows.Forms.Label
        Me.lbl021MEN010C010 = New System.Windows.Forms.Label
        Me.lbl022MEN010C010 = New System.Windows.Forms.Label
        Me.lbl023MEN010C010 = New System.Windows.Forms.Label
        Me.lbl024MEN010C010 = New System.Windows.Forms.Label
        Me.lbl025MEN010C010 = New System.Windows.Forms.Label
        Me.lbl026MEN010C010 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lbl001MEN010C010
        '
        Me.lbl001MEN010C010.AutoSize = True
        Me.lbl001MEN010C010.Location = New System.Drawing.Point(8, 4)
        Me.lbl001MEN010C010.Name = "lbl001MEN010C010"
        Me.lbl001MEN010C010.Size = New System.Drawing.Size(63, 13)
        Me.lbl001MEN010C010.TabIndex = 0
        Me.lbl001MEN010C010.Text = "入歴番号"
        '
        'lbl002MEN010C010
        '
        Me.lbl002MEN010C010.AutoSize = True
        Me.lbl002MEN010C010.Location = New System.Drawing.Point(8, 21)
        Me.lbl002MEN010C010.Name = CST_HSP_HEADER_BYOREKI_NO
        Me.lbl002MEN010C010.Size = New System.Drawing.Size(63, 13)
        Me.lbl002MEN010C010.TabIndex = 0
        Me.lbl002MEN010C010.Text = "病歴番号"
        '
        'lbl003MEN010C010
        '
        Me.lbl003MEN010C010.AutoSize = True
        Me.lbl003MEN010C010.Location = New System.Drawing.Point(101, 4)
        Me.lbl003MEN010C010.Name = "lbl003MEN010C010"
        Me.lbl003MEN010C010.Size = New System.Drawing.Size(49, 13)
        Me.lbl003MEN010C010.TabIndex = 0
        Me.lbl003MEN010C010.Text = "診療科"
        '
        'lbl004MEN010C010
        '
        Me.lbl004MEN010C010.AutoSize = True
        Me.lbl004MEN010C010.Location = New System.Drawing.Point(101, 21)
        Me.lbl004MEN010C010.Name = "lbl004MEN010C010"
        Me.lbl004MEN010C010.Size = New System.Drawing.Size(35, 13)
        Me.lbl004MEN010C010.TabIndex = 0
        Me.lbl004MEN010C010.Text = "病棟"
        '
        'lbl005MEN010C010
        '
        Me.lbl005MEN010C010.AutoSize = True
        Me.lbl005MEN010C010.Location = New System.Drawing.Point(190, 4)
        Me.lbl005MEN010C010.Name = "lbl005MEN010C010"
        Me.lbl005MEN010C010.Size = New System.Drawing.Size(49, 13)
        Me.lbl005MEN010C010.TabIndex = 0
        Me.lbl005MEN010C010.Text = "入院日"
        '
        'lbl006MEN010C010
        '
        Me.lbl006MEN010C010.AutoSize = True
        Me.lbl006MEN010C010.Location = New System.Drawing.Point(190, 21)
        Me.lbl006MEN010C010.Name = "lbl006MEN010C010"
        Me.lbl006MEN010C010.Size = New System.Drawing.Size(63, 13)
        Me.lbl006MEN010C010.TabIndex = 0
        Me.lbl006MEN010C010.Text = "入院経路"
        '
        'lbl007MEN010C010
        '
        Me.lbl007MEN010C010.AutoSize = True
        Me.lbl007MEN010C010.Location = New System.Drawing.Point(289, 4)
        Me.lbl007MEN010C010.Name = "lbl007MEN010C010"
        Me.lbl007MEN010C010.Size = New System.Drawing.Size(49, 13)
        Me.lbl007MEN010C010.TabIndex = 0
        Me.lbl007MEN010C010.Text = "退院日"
        '
        'lbl008MEN010C010
        '
        Me.lbl008MEN010C010.AutoSize = True
        Me.lbl008MEN010C010.Location = New System.Drawing.Point(289, 21)
        Me.lbl008MEN010C010.Name = "lbl008MEN010C010"
        Me.lbl008MEN010C010.Size = New System.Drawing.Size(63, 13)
        Me.lbl008MEN010C010.TabIndex = 0
        Me.lbl008MEN010C010.Text = "退院経路"
        '
        'lbl009MEN010C010
        '
        Me.lbl009MEN010C010.AutoSize = True
        Me.lbl009MEN010C010.Location = New System.Drawing.Point(395, 4)
        Me.lbl009MEN010C010.Name = "lbl009MEN010C010"
        Me.lbl009MEN010C010.Size = New System.Drawing.Size(63, 13)
        Me.lbl009MEN010C010.TabIndex = 0
        Me.lbl009MEN010C010.Text = "在院日数"
        '
        'lbl010MEN010C010
        '
        Me.lbl010MEN010C010.AutoSize = True
        Me.lbl010MEN010C010.Location = New System.Drawing.Point(395, 21)
        Me.lbl010MEN010C010.Name = "lbl010MEN010C010"
        Me.lbl010MEN010C010.Size = New System.Drawing.Size(63, 13)
        Me.lbl010MEN010C010.TabIndex = 0
        Me.lbl010MEN010C010.Text = "退院転帰"
        '
        'lbl011MEN010C010
        '
        Me.lbl011MEN010C010.AutoSize = True
        Me.lbl011MEN010C010.Location = New System.Drawing.Point(468, 4)
        Me.lbl011MEN010C010.Name = "lbl011MEN010C010"
        Me.lbl011MEN010C010.Size = New System.Drawing.Size(49, 13)
        Me.lbl011MEN010C010.TabIndex = 0
        Me.lbl011MEN010C010.Text = "主治医"
        '
        'lbl012MEN010C010
        '
        Me.lbl012MEN010C010.AutoSize = True
        Me.lbl012MEN010C010.Location = New System.Drawing.Point(468, 21)
        Me.lbl012MEN010C010.Name = CST_HSP_HEADER_TOTAL_MED_COST
        Me.lbl012MEN010C010.Size = New System.Drawing.Size(77, 13)
        Me.lbl012MEN010C010.TabIndex = 0
        Me.lbl012MEN010C010.Text = "医療費合計"
        '
        'lbl013MEN010C010
        '
        Me.lbl013MEN010C010.AutoSize = True
        Me.lbl013MEN010C010.Location = New System.Drawing.Point(595, 4)
        Me.lbl013MEN010C010.Name = "lbl013MEN010C010"
        Me.lbl013MEN010C010.Size = New System.Drawing.Size(35, 13)
        Me.lbl013MEN010C010.TabIndex = 0
        Me.lbl013MEN010C010.Text = "転科"
        '
        'lbl014MEN010C010
        '
        Me.lbl014MEN010C010.AutoSize = True
        Me.lbl014MEN010C010.Location = New System.Drawing.Point(595, 21)
        Me.lbl014MEN010C010.Name = "lbl014MEN010C010"
        Me.lbl014MEN010C010.Size = New System.Drawing.Size(35, 13)
        Me.lbl014MEN010C010.TabIndex = 0
        Me.lbl014MEN010C010.Text = "兼科"
        '
        'lbl015MEN010C010
        '
        Me.lbl015MEN010C010.Location = New System.Drawing.Point(674, 4)
        Me.lbl015MEN010C010.Name = "lbl015MEN010C010"
        Me.lbl015MEN010C010.Size = New System.Drawing.Size(77, 13)
        Me.lbl015MEN010C010.TabIndex = 0
        Me.lbl015MEN010C010.Text = "予定緊急"
        Me.lbl015MEN010C010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl016MEN010C010
        '
        Me.lbl016MEN010C010.AutoSize = True
        Me.lbl016MEN010C010.Location = New System.Drawing.Point(674, 21)
        Me.lbl016MEN010C010.Name = "lbl016MEN010C010"
        Me.lbl016MEN010C010.Size = New System.Drawing.Size(77, 13)
        Me.lbl016MEN010C010.TabIndex = 0
        Me.lbl016MEN010C010.Text = "救急車搬送"
        '
        'lbl017MEN010C010
        '
        Me.lbl017MEN010C010.Location = New System.Drawing.Point(804, 4)
        Me.lbl017MEN010C010.Name = CST_HSP_HEADER_RECORD_MNGSTATUS1_RNM
        Me.lbl017MEN010C010.Size = New System.Drawing.Size(55, 13)
        Me.lbl017MEN010C010.TabIndex = 0
        Me.lbl017MEN010C010.Text = "カルテ"
        Me.lbl017MEN010C010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl018MEN010C010
        '
        Me.lbl018MEN010C010.Location = New System.Drawing.Point(858, 4)
        Me.lbl018MEN010C010.Name = CST_HSP_HEADER_KEEPLCT_RNM
        Me.lbl018MEN010C010.Size = New System.Drawing.Size(55, 13)
        Me.lbl018MEN010C010.TabIndex = 0
        Me.lbl018MEN010C010.Text = "保場所"
        Me.lbl018MEN010C010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl019MEN010C010
        '
        Me.lbl019MEN010C010.Location = New System.Drawing.Point(804, 21)
        Me.lbl019MEN010C010.Name = CST_HSP_HEADER_RECORD_RECEIPT_DT
        Me.lbl019MEN010C010.Size = New System.Drawing.Size(109, 13)
        Me.lbl019MEN010C010.TabIndex = 0
        Me.lbl019MEN010C010.Text = "受領日"
        Me.lbl019MEN010C010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl020MEN010C010
        '
        Me.lbl020MEN010C010.Location = New System.Drawing.Point(913, 4)
        Me.lbl020MEN010C010.Name = CST_HSP_HEADER_LENDAIM_RNM
        Me.lbl020MEN010C010.Size = New System.Drawing.Size(55, 13)
        Me.lbl020MEN010C010.TabIndex = 0
        Me.lbl020MEN010C010.Text = "目的"
        Me.lbl020MEN010C010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl020MEN010C010.Visible = False
        '
        'lbl021MEN010C010
        '
        Me.lbl021MEN010C010.Location = New System.Drawing.Point(967, 4)
        Me.lbl021MEN010C010.Name = CST_HSP_HEADER_LCT_RNM
        Me.lbl021MEN010C010.Size = New System.Drawing.Size(55, 13)
        Me.lbl021MEN010C010.TabIndex = 0
        Me.lbl021MEN010C010.Text = "貸場所"
        Me.lbl021MEN010C010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl021MEN010C010.Visible = False
        '
        'lbl022MEN010C010
        '
        Me.lbl022MEN010C010.Location = New System.Drawing.Point(913, 21)
        Me.lbl022MEN010C010.Name = CST_HSP_HEADER_ISSUE_DT
        Me.lbl022MEN010C010.Size = New System.Drawing.Size(109, 13)
        Me.lbl022MEN010C010.TabIndex = 0
        Me.lbl022MEN010C010.Text = "貸出日"
        Me.lbl022MEN010C010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl022MEN010C010.Visible = False
        '
        'lbl023MEN010C010
        '
        Me.lbl023MEN010C010.Location = New System.Drawing.Point(913, 4)
        Me.lbl023MEN010C010.Name = CST_HSP_HEADER_SUMMARY_MNGSTATUS1_RNM
        Me.lbl023MEN010C010.Size = New System.Drawing.Size(109, 13)
        Me.lbl023MEN010C010.TabIndex = 0
        Me.lbl023MEN010C010.Text = "サマリ"
        Me.lbl023MEN010C010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl024MEN010C010
        '
        Me.lbl024MEN010C010.Location = New System.Drawing.Point(913, 21)
        Me.lbl024MEN010C010.Name = CST_HSP_HEADER_SUMMARY_RECEIPT_DT
        Me.lbl024MEN010C010.Size = New System.Drawing.Size(109, 13)
        Me.lbl024MEN010C010.TabIndex = 0
        Me.lbl024MEN010C010.Text = "受領日"
        Me.lbl024MEN010C010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl025MEN010C010
        '
        Me.lbl025MEN010C010.Location = New System.Drawing.Point(1022, 4)
        Me.lbl025MEN010C010.Name = CST_HSP_HEADER_OTHER1_MNGSTATUS1_RNM
        Me.lbl025MEN010C010.Size = New System.Drawing.Size(109, 13)
        Me.lbl025MEN010C010.TabIndex = 0
        Me.lbl025MEN010C010.Text = "他１"
        Me.lbl025MEN010C010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl026MEN010C010
        '
        Me.lbl026MEN010C010.Location = New System.Drawing.Point(1022, 21)
        Me.lbl026MEN010C010.Name = CST_HSP_HEADER_OTHER1_RECEIPT_DT
        Me.lbl026MEN010C010.Size = New System.Drawing.Size(109, 13)
        Me.lbl026MEN010C010.TabIndex = 0
        Me.lbl026MEN010C010.Text = "受領日"
        Me.lbl026MEN010C010.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MEN010C010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Controls.Add(Me.lbl026MEN010C010)
        Me.Controls.Add(Me.lbl025MEN010C010)
        Me.Controls.Add(Me.lbl024MEN010C010)
        Me.Controls.Add(Me.lbl023MEN010C010)
        Me.Controls.Add(Me.lbl022MEN010C010)
        Me.Controls.Add(Me.lbl021MEN010C010)
        Me.Controls.Add(Me.lbl020MEN010C010)
        Me.Controls.Add(Me.lbl019MEN010C010)
        Me.Controls.Add(Me.lbl018MEN010C010)
        Me.Controls.Add(Me.lbl017MEN010C010)
        Me.Controls.Add(Me.lbl016MEN010C010)
        Me.Controls.Add(Me.lbl015MEN010C010)
        Me.Controls.Add(Me.lbl014MEN010C010)
        Me.Controls.Add(Me.lbl013MEN010C010)
        Me.Controls.Add(Me.lbl012MEN010C010)
        Me.Controls.Add(Me.lbl011MEN010C010)
        Me.Controls.Add(Me.lbl010MEN010C010)
        Me.Controls.Add(Me.lbl009MEN010C010)
        Me.Controls.Add(Me.lbl008MEN010C010)
        Me.Controls.Add(Me.lbl007MEN010C010)
        Me.Controls.Add(Me.lbl006MEN010C010)
        Me.Controls.Add(Me.lbl005MEN010C010)
        Me.Controls.Add(Me.lbl004MEN010C010)
        Me.Controls.Add(Me.lbl003MEN010C010)
        Me.Controls.Add(Me.lbl002MEN010C010)
        Me.Controls.Add(Me.lbl001MEN010C010)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "MEN010C010"
        Me.Size = New System.Drawing.Size(1153, 38)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl001MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl002MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl003MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl004MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl005MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl006MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl007MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl008MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl009MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl010MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl011MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl012MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl013MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl014MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl015MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl016MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl017MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl018MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl019MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl020MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl021MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl022MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl023MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl024MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl025MEN010C010 As System.Windows.Forms.Label
    Friend WithEvents lbl026MEN010C010 As System.Windows.Forms.Label

End Class
