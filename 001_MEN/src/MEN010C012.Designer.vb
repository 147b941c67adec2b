<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN010C012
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
        Me.lbl001MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl002MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl003MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl004MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl005MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl006MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl007MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl008MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl009MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl010MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl011MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl012MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl013MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl014MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl015MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl016MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl017MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl018MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl019MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl020MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl021MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl022MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl023MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl024MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl025MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl026MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl027MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl028MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl029MEN010C012 = New System.Windows.Forms.Label()
        Me.lbl030MEN010C012 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lbl001MEN010C012
        '
        Me.lbl001MEN010C012.AutoSize = True
        Me.lbl001MEN010C012.Location = New System.Drawing.Point(8, 4)
        Me.lbl001MEN010C012.Name = "lbl001MEN010C012"
        Me.lbl001MEN010C012.Size = New System.Drawing.Size(63, 13)
        Me.lbl001MEN010C012.TabIndex = 0
        Me.lbl001MEN010C012.Text = "科歴番号"
        '
        'lbl002MEN010C012
        '
        Me.lbl002MEN010C012.AutoSize = True
        Me.lbl002MEN010C012.Location = New System.Drawing.Point(8, 21)
        Me.lbl002MEN010C012.Name = "lbl002MEN010C012"
        Me.lbl002MEN010C012.Size = New System.Drawing.Size(63, 13)
        Me.lbl002MEN010C012.TabIndex = 0
        Me.lbl002MEN010C012.Text = "病歴番号"
        '
        'lbl003MEN010C012
        '
        Me.lbl003MEN010C012.AutoSize = True
        Me.lbl003MEN010C012.Location = New System.Drawing.Point(101, 4)
        Me.lbl003MEN010C012.Name = "lbl003MEN010C012"
        Me.lbl003MEN010C012.Size = New System.Drawing.Size(49, 13)
        Me.lbl003MEN010C012.TabIndex = 0
        Me.lbl003MEN010C012.Text = "診療科"
        '
        'lbl004MEN010C012
        '
        Me.lbl004MEN010C012.AutoSize = True
        Me.lbl004MEN010C012.Location = New System.Drawing.Point(101, 21)
        Me.lbl004MEN010C012.Name = "lbl004MEN010C012"
        Me.lbl004MEN010C012.Size = New System.Drawing.Size(35, 13)
        Me.lbl004MEN010C012.TabIndex = 0
        Me.lbl004MEN010C012.Text = "病棟"
        '
        'lbl005MEN010C012
        '
        Me.lbl005MEN010C012.AutoSize = True
        Me.lbl005MEN010C012.Location = New System.Drawing.Point(190, 4)
        Me.lbl005MEN010C012.Name = "lbl005MEN010C012"
        Me.lbl005MEN010C012.Size = New System.Drawing.Size(49, 13)
        Me.lbl005MEN010C012.TabIndex = 0
        Me.lbl005MEN010C012.Text = "開始日"
        '
        'lbl006MEN010C012
        '
        Me.lbl006MEN010C012.AutoSize = True
        Me.lbl006MEN010C012.Location = New System.Drawing.Point(190, 21)
        Me.lbl006MEN010C012.Name = "lbl006MEN010C012"
        Me.lbl006MEN010C012.Size = New System.Drawing.Size(63, 13)
        Me.lbl006MEN010C012.TabIndex = 0
        Me.lbl006MEN010C012.Text = "開始経路"
        '
        'lbl007MEN010C012
        '
        Me.lbl007MEN010C012.AutoSize = True
        Me.lbl007MEN010C012.Location = New System.Drawing.Point(289, 4)
        Me.lbl007MEN010C012.Name = "lbl007MEN010C012"
        Me.lbl007MEN010C012.Size = New System.Drawing.Size(49, 13)
        Me.lbl007MEN010C012.TabIndex = 0
        Me.lbl007MEN010C012.Text = "終了日"
        '
        'lbl008MEN010C012
        '
        Me.lbl008MEN010C012.AutoSize = True
        Me.lbl008MEN010C012.Location = New System.Drawing.Point(289, 21)
        Me.lbl008MEN010C012.Name = "lbl008MEN010C012"
        Me.lbl008MEN010C012.Size = New System.Drawing.Size(63, 13)
        Me.lbl008MEN010C012.TabIndex = 0
        Me.lbl008MEN010C012.Text = "終了経路"
        '
        'lbl009MEN010C012
        '
        Me.lbl009MEN010C012.AutoSize = True
        Me.lbl009MEN010C012.Location = New System.Drawing.Point(395, 4)
        Me.lbl009MEN010C012.Name = "lbl009MEN010C012"
        Me.lbl009MEN010C012.Size = New System.Drawing.Size(63, 13)
        Me.lbl009MEN010C012.TabIndex = 0
        Me.lbl009MEN010C012.Text = "在院日数"
        '
        'lbl010MEN010C012
        '
        Me.lbl010MEN010C012.AutoSize = True
        Me.lbl010MEN010C012.Location = New System.Drawing.Point(395, 21)
        Me.lbl010MEN010C012.Name = "lbl010MEN010C012"
        Me.lbl010MEN010C012.Size = New System.Drawing.Size(63, 13)
        Me.lbl010MEN010C012.TabIndex = 0
        Me.lbl010MEN010C012.Text = "終了転帰"
        '
        'lbl011MEN010C012
        '
        Me.lbl011MEN010C012.AutoSize = True
        Me.lbl011MEN010C012.Location = New System.Drawing.Point(468, 4)
        Me.lbl011MEN010C012.Name = "lbl011MEN010C012"
        Me.lbl011MEN010C012.Size = New System.Drawing.Size(49, 13)
        Me.lbl011MEN010C012.TabIndex = 0
        Me.lbl011MEN010C012.Text = "主治医"
        '
        'lbl012MEN010C012
        '
        Me.lbl012MEN010C012.AutoSize = True
        Me.lbl012MEN010C012.Location = New System.Drawing.Point(468, 21)
        Me.lbl012MEN010C012.Name = "lbl012MEN010C012"
        Me.lbl012MEN010C012.Size = New System.Drawing.Size(77, 13)
        Me.lbl012MEN010C012.TabIndex = 0
        Me.lbl012MEN010C012.Text = "医療費合計"
        '
        'lbl013MEN010C012
        '
        Me.lbl013MEN010C012.AutoSize = True
        Me.lbl013MEN010C012.ForeColor = System.Drawing.Color.Red
        Me.lbl013MEN010C012.Location = New System.Drawing.Point(595, 4)
        Me.lbl013MEN010C012.Name = "lbl013MEN010C012"
        Me.lbl013MEN010C012.Size = New System.Drawing.Size(21, 13)
        Me.lbl013MEN010C012.TabIndex = 0
        Me.lbl013MEN010C012.Text = "入"
        '
        'lbl014MEN010C012
        '
        Me.lbl014MEN010C012.AutoSize = True
        Me.lbl014MEN010C012.ForeColor = System.Drawing.Color.Purple
        Me.lbl014MEN010C012.Location = New System.Drawing.Point(625, 4)
        Me.lbl014MEN010C012.Name = "lbl014MEN010C012"
        Me.lbl014MEN010C012.Size = New System.Drawing.Size(21, 13)
        Me.lbl014MEN010C012.TabIndex = 0
        Me.lbl014MEN010C012.Text = "主"
        '
        'lbl015MEN010C012
        '
        Me.lbl015MEN010C012.AutoSize = True
        Me.lbl015MEN010C012.ForeColor = System.Drawing.Color.Blue
        Me.lbl015MEN010C012.Location = New System.Drawing.Point(655, 4)
        Me.lbl015MEN010C012.Name = "lbl015MEN010C012"
        Me.lbl015MEN010C012.Size = New System.Drawing.Size(21, 13)
        Me.lbl015MEN010C012.TabIndex = 0
        Me.lbl015MEN010C012.Text = "退"
        '
        'lbl016MEN010C012
        '
        Me.lbl016MEN010C012.AutoSize = True
        Me.lbl016MEN010C012.ForeColor = System.Drawing.Color.Navy
        Me.lbl016MEN010C012.Location = New System.Drawing.Point(554, 21)
        Me.lbl016MEN010C012.Name = "lbl016MEN010C012"
        Me.lbl016MEN010C012.Size = New System.Drawing.Size(35, 13)
        Me.lbl016MEN010C012.TabIndex = 0
        Me.lbl016MEN010C012.Text = "病名"
        '
        'lbl017MEN010C012
        '
        Me.lbl017MEN010C012.AutoSize = True
        Me.lbl017MEN010C012.ForeColor = System.Drawing.Color.Navy
        Me.lbl017MEN010C012.Location = New System.Drawing.Point(594, 21)
        Me.lbl017MEN010C012.Name = "lbl017MEN010C012"
        Me.lbl017MEN010C012.Size = New System.Drawing.Size(56, 13)
        Me.lbl017MEN010C012.TabIndex = 0
        Me.lbl017MEN010C012.Text = "(済-予)"
        '
        'lbl018MEN010C012
        '
        Me.lbl018MEN010C012.AutoSize = True
        Me.lbl018MEN010C012.Location = New System.Drawing.Point(655, 21)
        Me.lbl018MEN010C012.Name = "lbl018MEN010C012"
        Me.lbl018MEN010C012.Size = New System.Drawing.Size(35, 13)
        Me.lbl018MEN010C012.TabIndex = 0
        Me.lbl018MEN010C012.Text = "手術"
        '
        'lbl019MEN010C012
        '
        Me.lbl019MEN010C012.Location = New System.Drawing.Point(695, 4)
        Me.lbl019MEN010C012.Name = "lbl019MEN010C012"
        Me.lbl019MEN010C012.Size = New System.Drawing.Size(109, 13)
        Me.lbl019MEN010C012.TabIndex = 0
        Me.lbl019MEN010C012.Text = "登録状況"
        Me.lbl019MEN010C012.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl020MEN010C012
        '
        Me.lbl020MEN010C012.Location = New System.Drawing.Point(695, 21)
        Me.lbl020MEN010C012.Name = "lbl020MEN010C012"
        Me.lbl020MEN010C012.Size = New System.Drawing.Size(109, 13)
        Me.lbl020MEN010C012.TabIndex = 0
        Me.lbl020MEN010C012.Text = "完了日"
        Me.lbl020MEN010C012.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl021MEN010C012
        '
        Me.lbl021MEN010C012.Location = New System.Drawing.Point(804, 4)
        Me.lbl021MEN010C012.Name = "lbl021MEN010C012"
        Me.lbl021MEN010C012.Size = New System.Drawing.Size(55, 13)
        Me.lbl021MEN010C012.TabIndex = 0
        Me.lbl021MEN010C012.Text = "カルテ"
        Me.lbl021MEN010C012.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl022MEN010C012
        '
        Me.lbl022MEN010C012.Location = New System.Drawing.Point(858, 4)
        Me.lbl022MEN010C012.Name = "lbl022MEN010C012"
        Me.lbl022MEN010C012.Size = New System.Drawing.Size(55, 13)
        Me.lbl022MEN010C012.TabIndex = 0
        Me.lbl022MEN010C012.Text = "保場所"
        Me.lbl022MEN010C012.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl023MEN010C012
        '
        Me.lbl023MEN010C012.Location = New System.Drawing.Point(804, 21)
        Me.lbl023MEN010C012.Name = "lbl023MEN010C012"
        Me.lbl023MEN010C012.Size = New System.Drawing.Size(109, 13)
        Me.lbl023MEN010C012.TabIndex = 0
        Me.lbl023MEN010C012.Text = "受領日"
        Me.lbl023MEN010C012.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl024MEN010C012
        '
        Me.lbl024MEN010C012.Location = New System.Drawing.Point(913, 4)
        Me.lbl024MEN010C012.Name = "lbl024MEN010C012"
        Me.lbl024MEN010C012.Size = New System.Drawing.Size(55, 13)
        Me.lbl024MEN010C012.TabIndex = 0
        Me.lbl024MEN010C012.Text = "目的"
        Me.lbl024MEN010C012.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl024MEN010C012.Visible = False
        '
        'lbl025MEN010C012
        '
        Me.lbl025MEN010C012.Location = New System.Drawing.Point(967, 4)
        Me.lbl025MEN010C012.Name = "lbl025MEN010C012"
        Me.lbl025MEN010C012.Size = New System.Drawing.Size(55, 13)
        Me.lbl025MEN010C012.TabIndex = 0
        Me.lbl025MEN010C012.Text = "貸場所"
        Me.lbl025MEN010C012.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl025MEN010C012.Visible = False
        '
        'lbl026MEN010C012
        '
        Me.lbl026MEN010C012.Location = New System.Drawing.Point(913, 21)
        Me.lbl026MEN010C012.Name = "lbl026MEN010C012"
        Me.lbl026MEN010C012.Size = New System.Drawing.Size(109, 13)
        Me.lbl026MEN010C012.TabIndex = 0
        Me.lbl026MEN010C012.Text = "貸出日"
        Me.lbl026MEN010C012.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl026MEN010C012.Visible = False
        '
        'lbl027MEN010C012
        '
        Me.lbl027MEN010C012.Location = New System.Drawing.Point(913, 4)
        Me.lbl027MEN010C012.Name = "lbl027MEN010C012"
        Me.lbl027MEN010C012.Size = New System.Drawing.Size(109, 13)
        Me.lbl027MEN010C012.TabIndex = 0
        Me.lbl027MEN010C012.Text = "サマリ"
        Me.lbl027MEN010C012.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl028MEN010C012
        '
        Me.lbl028MEN010C012.Location = New System.Drawing.Point(913, 21)
        Me.lbl028MEN010C012.Name = "lbl028MEN010C012"
        Me.lbl028MEN010C012.Size = New System.Drawing.Size(109, 13)
        Me.lbl028MEN010C012.TabIndex = 0
        Me.lbl028MEN010C012.Text = "受領日"
        Me.lbl028MEN010C012.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl029MEN010C012
        '
        Me.lbl029MEN010C012.Location = New System.Drawing.Point(1022, 4)
        Me.lbl029MEN010C012.Name = "lbl029MEN010C012"
        Me.lbl029MEN010C012.Size = New System.Drawing.Size(109, 13)
        Me.lbl029MEN010C012.TabIndex = 0
        Me.lbl029MEN010C012.Text = "他１"
        Me.lbl029MEN010C012.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl030MEN010C012
        '
        Me.lbl030MEN010C012.Location = New System.Drawing.Point(1022, 21)
        Me.lbl030MEN010C012.Name = "lbl030MEN010C012"
        Me.lbl030MEN010C012.Size = New System.Drawing.Size(109, 13)
        Me.lbl030MEN010C012.TabIndex = 0
        Me.lbl030MEN010C012.Text = "受領日"
        Me.lbl030MEN010C012.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MEN010C012
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Controls.Add(Me.lbl030MEN010C012)
        Me.Controls.Add(Me.lbl029MEN010C012)
        Me.Controls.Add(Me.lbl028MEN010C012)
        Me.Controls.Add(Me.lbl027MEN010C012)
        Me.Controls.Add(Me.lbl026MEN010C012)
        Me.Controls.Add(Me.lbl025MEN010C012)
        Me.Controls.Add(Me.lbl024MEN010C012)
        Me.Controls.Add(Me.lbl023MEN010C012)
        Me.Controls.Add(Me.lbl022MEN010C012)
        Me.Controls.Add(Me.lbl021MEN010C012)
        Me.Controls.Add(Me.lbl020MEN010C012)
        Me.Controls.Add(Me.lbl019MEN010C012)
        Me.Controls.Add(Me.lbl018MEN010C012)
        Me.Controls.Add(Me.lbl017MEN010C012)
        Me.Controls.Add(Me.lbl016MEN010C012)
        Me.Controls.Add(Me.lbl015MEN010C012)
        Me.Controls.Add(Me.lbl014MEN010C012)
        Me.Controls.Add(Me.lbl013MEN010C012)
        Me.Controls.Add(Me.lbl012MEN010C012)
        Me.Controls.Add(Me.lbl011MEN010C012)
        Me.Controls.Add(Me.lbl010MEN010C012)
        Me.Controls.Add(Me.lbl009MEN010C012)
        Me.Controls.Add(Me.lbl008MEN010C012)
        Me.Controls.Add(Me.lbl007MEN010C012)
        Me.Controls.Add(Me.lbl006MEN010C012)
        Me.Controls.Add(Me.lbl005MEN010C012)
        Me.Controls.Add(Me.lbl004MEN010C012)
        Me.Controls.Add(Me.lbl003MEN010C012)
        Me.Controls.Add(Me.lbl002MEN010C012)
        Me.Controls.Add(Me.lbl001MEN010C012)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "MEN010C012"
        Me.Size = New System.Drawing.Size(1153, 38)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lbl001MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl002MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl003MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl004MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl005MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl006MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl007MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl008MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl009MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl010MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl011MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl012MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl013MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl014MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl015MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl016MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl017MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl018MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl019MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl020MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl021MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl022MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl023MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl024MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl025MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl026MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl027MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl028MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl029MEN010C012 As System.Windows.Forms.Label
    Friend WithEvents lbl030MEN010C012 As System.Windows.Forms.Label

End Class
