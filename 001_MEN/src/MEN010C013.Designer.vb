<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN010C013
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl001MEN010C013 = New System.Windows.Forms.Panel()
        Me.lbl025MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl024MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl023MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl022MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl021MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl020MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl019MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl018MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl017MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl016MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl015MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl014MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl013MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl012MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl011MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl010MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl009MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl008MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl007MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl006MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl005MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl004MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl003MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl002MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl026MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl027MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl028MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl029MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl030MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl031MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl032MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl033MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl034MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl035MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl036MEN010C013 = New System.Windows.Forms.Label()
        Me.lbl037MEN010C013 = New System.Windows.Forms.Label()
        Me.pnl001MEN010C013.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001MEN010C013
        '
        Me.pnl001MEN010C013.Controls.Add(Me.lbl025MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl024MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl023MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl022MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl021MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl020MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl019MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl018MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl017MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl016MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl015MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl014MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl013MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl012MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl011MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl010MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl009MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl008MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl007MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl006MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl005MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl004MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl003MEN010C013)
        Me.pnl001MEN010C013.Controls.Add(Me.lbl002MEN010C013)
        Me.pnl001MEN010C013.Location = New System.Drawing.Point(0, 0)
        Me.pnl001MEN010C013.Name = "pnl001MEN010C013"
        Me.pnl001MEN010C013.Size = New System.Drawing.Size(693, 44)
        Me.pnl001MEN010C013.TabIndex = 0
        '
        'lbl025MEN010C013
        '
        Me.lbl025MEN010C013.Location = New System.Drawing.Point(651, 24)
        Me.lbl025MEN010C013.Name = "lbl025MEN010C013"
        Me.lbl025MEN010C013.Size = New System.Drawing.Size(39, 15)
        Me.lbl025MEN010C013.TabIndex = 0
        Me.lbl025MEN010C013.Text = "手術"
        Me.lbl025MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl024MEN010C013
        '
        Me.lbl024MEN010C013.AutoSize = True
        Me.lbl024MEN010C013.ForeColor = System.Drawing.Color.Navy
        Me.lbl024MEN010C013.Location = New System.Drawing.Point(643, 24)
        Me.lbl024MEN010C013.Name = "lbl024MEN010C013"
        Me.lbl024MEN010C013.Size = New System.Drawing.Size(15, 15)
        Me.lbl024MEN010C013.TabIndex = 0
        Me.lbl024MEN010C013.Text = ")"
        '
        'lbl023MEN010C013
        '
        Me.lbl023MEN010C013.ForeColor = System.Drawing.Color.Navy
        Me.lbl023MEN010C013.Location = New System.Drawing.Point(626, 24)
        Me.lbl023MEN010C013.Name = "lbl023MEN010C013"
        Me.lbl023MEN010C013.Size = New System.Drawing.Size(23, 15)
        Me.lbl023MEN010C013.TabIndex = 0
        Me.lbl023MEN010C013.Text = "予"
        Me.lbl023MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl022MEN010C013
        '
        Me.lbl022MEN010C013.AutoSize = True
        Me.lbl022MEN010C013.ForeColor = System.Drawing.Color.Navy
        Me.lbl022MEN010C013.Location = New System.Drawing.Point(615, 24)
        Me.lbl022MEN010C013.Name = "lbl022MEN010C013"
        Me.lbl022MEN010C013.Size = New System.Drawing.Size(15, 15)
        Me.lbl022MEN010C013.TabIndex = 0
        Me.lbl022MEN010C013.Text = "-"
        '
        'lbl021MEN010C013
        '
        Me.lbl021MEN010C013.ForeColor = System.Drawing.Color.Navy
        Me.lbl021MEN010C013.Location = New System.Drawing.Point(595, 24)
        Me.lbl021MEN010C013.Name = "lbl021MEN010C013"
        Me.lbl021MEN010C013.Size = New System.Drawing.Size(23, 15)
        Me.lbl021MEN010C013.TabIndex = 0
        Me.lbl021MEN010C013.Text = "済"
        Me.lbl021MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl020MEN010C013
        '
        Me.lbl020MEN010C013.AutoSize = True
        Me.lbl020MEN010C013.ForeColor = System.Drawing.Color.Navy
        Me.lbl020MEN010C013.Location = New System.Drawing.Point(585, 24)
        Me.lbl020MEN010C013.Name = "lbl020MEN010C013"
        Me.lbl020MEN010C013.Size = New System.Drawing.Size(15, 15)
        Me.lbl020MEN010C013.TabIndex = 0
        Me.lbl020MEN010C013.Text = "("
        '
        'lbl019MEN010C013
        '
        Me.lbl019MEN010C013.ForeColor = System.Drawing.Color.Navy
        Me.lbl019MEN010C013.Location = New System.Drawing.Point(550, 24)
        Me.lbl019MEN010C013.Name = "lbl019MEN010C013"
        Me.lbl019MEN010C013.Size = New System.Drawing.Size(39, 15)
        Me.lbl019MEN010C013.TabIndex = 0
        Me.lbl019MEN010C013.Text = "病名"
        Me.lbl019MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl018MEN010C013
        '
        Me.lbl018MEN010C013.AutoSize = True
        Me.lbl018MEN010C013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl018MEN010C013.ForeColor = System.Drawing.Color.Blue
        Me.lbl018MEN010C013.Location = New System.Drawing.Point(653, 5)
        Me.lbl018MEN010C013.Name = "lbl018MEN010C013"
        Me.lbl018MEN010C013.Size = New System.Drawing.Size(24, 15)
        Me.lbl018MEN010C013.TabIndex = 0
        Me.lbl018MEN010C013.Text = "退"
        '
        'lbl017MEN010C013
        '
        Me.lbl017MEN010C013.AutoSize = True
        Me.lbl017MEN010C013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl017MEN010C013.ForeColor = System.Drawing.Color.Purple
        Me.lbl017MEN010C013.Location = New System.Drawing.Point(623, 5)
        Me.lbl017MEN010C013.Name = "lbl017MEN010C013"
        Me.lbl017MEN010C013.Size = New System.Drawing.Size(24, 15)
        Me.lbl017MEN010C013.TabIndex = 0
        Me.lbl017MEN010C013.Text = "主"
        '
        'lbl016MEN010C013
        '
        Me.lbl016MEN010C013.AutoSize = True
        Me.lbl016MEN010C013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl016MEN010C013.ForeColor = System.Drawing.Color.Red
        Me.lbl016MEN010C013.Location = New System.Drawing.Point(593, 5)
        Me.lbl016MEN010C013.Name = "lbl016MEN010C013"
        Me.lbl016MEN010C013.Size = New System.Drawing.Size(24, 15)
        Me.lbl016MEN010C013.TabIndex = 0
        Me.lbl016MEN010C013.Text = "入"
        '
        'lbl015MEN010C013
        '
        Me.lbl015MEN010C013.Location = New System.Drawing.Point(447, 24)
        Me.lbl015MEN010C013.Name = "lbl015MEN010C013"
        Me.lbl015MEN010C013.Size = New System.Drawing.Size(103, 15)
        Me.lbl015MEN010C013.TabIndex = 0
        Me.lbl015MEN010C013.Text = "医療費合計"
        Me.lbl015MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl014MEN010C013
        '
        Me.lbl014MEN010C013.AutoEllipsis = True
        Me.lbl014MEN010C013.Location = New System.Drawing.Point(468, 5)
        Me.lbl014MEN010C013.Name = "lbl014MEN010C013"
        Me.lbl014MEN010C013.Size = New System.Drawing.Size(119, 15)
        Me.lbl014MEN010C013.TabIndex = 0
        Me.lbl014MEN010C013.Text = "主治医"
        '
        'lbl013MEN010C013
        '
        Me.lbl013MEN010C013.AutoSize = True
        Me.lbl013MEN010C013.Location = New System.Drawing.Point(395, 24)
        Me.lbl013MEN010C013.Name = "lbl013MEN010C013"
        Me.lbl013MEN010C013.Size = New System.Drawing.Size(55, 15)
        Me.lbl013MEN010C013.TabIndex = 0
        Me.lbl013MEN010C013.Text = "終転帰"
        '
        'lbl012MEN010C013
        '
        Me.lbl012MEN010C013.Location = New System.Drawing.Point(387, 5)
        Me.lbl012MEN010C013.Name = "lbl012MEN010C013"
        Me.lbl012MEN010C013.Size = New System.Drawing.Size(71, 15)
        Me.lbl012MEN010C013.TabIndex = 0
        Me.lbl012MEN010C013.Text = "在院日数"
        Me.lbl012MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl011MEN010C013
        '
        Me.lbl011MEN010C013.AutoSize = True
        Me.lbl011MEN010C013.Location = New System.Drawing.Point(289, 24)
        Me.lbl011MEN010C013.Name = "lbl011MEN010C013"
        Me.lbl011MEN010C013.Size = New System.Drawing.Size(55, 15)
        Me.lbl011MEN010C013.TabIndex = 0
        Me.lbl011MEN010C013.Text = "終経路"
        '
        'lbl010MEN010C013
        '
        Me.lbl010MEN010C013.AutoSize = True
        Me.lbl010MEN010C013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl010MEN010C013.Location = New System.Drawing.Point(289, 5)
        Me.lbl010MEN010C013.Name = "lbl010MEN010C013"
        Me.lbl010MEN010C013.Size = New System.Drawing.Size(58, 15)
        Me.lbl010MEN010C013.TabIndex = 0
        Me.lbl010MEN010C013.Text = "終了日"
        '
        'lbl009MEN010C013
        '
        Me.lbl009MEN010C013.AutoSize = True
        Me.lbl009MEN010C013.Location = New System.Drawing.Point(190, 24)
        Me.lbl009MEN010C013.Name = "lbl009MEN010C013"
        Me.lbl009MEN010C013.Size = New System.Drawing.Size(55, 15)
        Me.lbl009MEN010C013.TabIndex = 0
        Me.lbl009MEN010C013.Text = "始経路"
        '
        'lbl008MEN010C013
        '
        Me.lbl008MEN010C013.AutoSize = True
        Me.lbl008MEN010C013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl008MEN010C013.Location = New System.Drawing.Point(190, 5)
        Me.lbl008MEN010C013.Name = "lbl008MEN010C013"
        Me.lbl008MEN010C013.Size = New System.Drawing.Size(58, 15)
        Me.lbl008MEN010C013.TabIndex = 0
        Me.lbl008MEN010C013.Text = "開始日"
        '
        'lbl007MEN010C013
        '
        Me.lbl007MEN010C013.AutoSize = True
        Me.lbl007MEN010C013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl007MEN010C013.Location = New System.Drawing.Point(101, 24)
        Me.lbl007MEN010C013.Name = "lbl007MEN010C013"
        Me.lbl007MEN010C013.Size = New System.Drawing.Size(41, 15)
        Me.lbl007MEN010C013.TabIndex = 0
        Me.lbl007MEN010C013.Text = "病棟"
        '
        'lbl006MEN010C013
        '
        Me.lbl006MEN010C013.AutoSize = True
        Me.lbl006MEN010C013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl006MEN010C013.Location = New System.Drawing.Point(101, 5)
        Me.lbl006MEN010C013.Name = "lbl006MEN010C013"
        Me.lbl006MEN010C013.Size = New System.Drawing.Size(58, 15)
        Me.lbl006MEN010C013.TabIndex = 0
        Me.lbl006MEN010C013.Text = "診療科"
        '
        'lbl005MEN010C013
        '
        Me.lbl005MEN010C013.AutoSize = True
        Me.lbl005MEN010C013.Location = New System.Drawing.Point(8, 24)
        Me.lbl005MEN010C013.Name = "lbl005MEN010C013"
        Me.lbl005MEN010C013.Size = New System.Drawing.Size(71, 15)
        Me.lbl005MEN010C013.TabIndex = 0
        Me.lbl005MEN010C013.Text = "病歴番号"
        '
        'lbl004MEN010C013
        '
        Me.lbl004MEN010C013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl004MEN010C013.ForeColor = System.Drawing.Color.Blue
        Me.lbl004MEN010C013.Location = New System.Drawing.Point(46, 5)
        Me.lbl004MEN010C013.Name = "lbl004MEN010C013"
        Me.lbl004MEN010C013.Size = New System.Drawing.Size(25, 15)
        Me.lbl004MEN010C013.TabIndex = 0
        Me.lbl004MEN010C013.Text = "科"
        Me.lbl004MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl003MEN010C013
        '
        Me.lbl003MEN010C013.AutoSize = True
        Me.lbl003MEN010C013.Location = New System.Drawing.Point(34, 5)
        Me.lbl003MEN010C013.Name = "lbl003MEN010C013"
        Me.lbl003MEN010C013.Size = New System.Drawing.Size(15, 15)
        Me.lbl003MEN010C013.TabIndex = 0
        Me.lbl003MEN010C013.Text = "-"
        '
        'lbl002MEN010C013
        '
        Me.lbl002MEN010C013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002MEN010C013.ForeColor = System.Drawing.Color.Blue
        Me.lbl002MEN010C013.Location = New System.Drawing.Point(4, 5)
        Me.lbl002MEN010C013.Name = "lbl002MEN010C013"
        Me.lbl002MEN010C013.Size = New System.Drawing.Size(34, 15)
        Me.lbl002MEN010C013.TabIndex = 0
        Me.lbl002MEN010C013.Text = " 入"
        Me.lbl002MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lbl026MEN010C013
        '
        Me.lbl026MEN010C013.Location = New System.Drawing.Point(696, 5)
        Me.lbl026MEN010C013.Name = "lbl026MEN010C013"
        Me.lbl026MEN010C013.Size = New System.Drawing.Size(109, 15)
        Me.lbl026MEN010C013.TabIndex = 0
        Me.lbl026MEN010C013.Text = "登録状況"
        Me.lbl026MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl027MEN010C013
        '
        Me.lbl027MEN010C013.Location = New System.Drawing.Point(696, 24)
        Me.lbl027MEN010C013.Name = "lbl027MEN010C013"
        Me.lbl027MEN010C013.Size = New System.Drawing.Size(109, 15)
        Me.lbl027MEN010C013.TabIndex = 0
        Me.lbl027MEN010C013.Text = "完了日"
        Me.lbl027MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl028MEN010C013
        '
        Me.lbl028MEN010C013.Location = New System.Drawing.Point(805, 5)
        Me.lbl028MEN010C013.Name = "lbl028MEN010C013"
        Me.lbl028MEN010C013.Size = New System.Drawing.Size(55, 15)
        Me.lbl028MEN010C013.TabIndex = 0
        Me.lbl028MEN010C013.Text = "カルテ"
        Me.lbl028MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl029MEN010C013
        '
        Me.lbl029MEN010C013.Location = New System.Drawing.Point(859, 5)
        Me.lbl029MEN010C013.Name = "lbl029MEN010C013"
        Me.lbl029MEN010C013.Size = New System.Drawing.Size(55, 15)
        Me.lbl029MEN010C013.TabIndex = 0
        Me.lbl029MEN010C013.Text = "保場所"
        Me.lbl029MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl030MEN010C013
        '
        Me.lbl030MEN010C013.Location = New System.Drawing.Point(805, 24)
        Me.lbl030MEN010C013.Name = "lbl030MEN010C013"
        Me.lbl030MEN010C013.Size = New System.Drawing.Size(109, 15)
        Me.lbl030MEN010C013.TabIndex = 0
        Me.lbl030MEN010C013.Text = "受領日"
        Me.lbl030MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl031MEN010C013
        '
        Me.lbl031MEN010C013.Location = New System.Drawing.Point(914, 5)
        Me.lbl031MEN010C013.Name = "lbl031MEN010C013"
        Me.lbl031MEN010C013.Size = New System.Drawing.Size(55, 15)
        Me.lbl031MEN010C013.TabIndex = 0
        Me.lbl031MEN010C013.Text = "目的"
        Me.lbl031MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl031MEN010C013.Visible = False
        '
        'lbl032MEN010C013
        '
        Me.lbl032MEN010C013.Location = New System.Drawing.Point(968, 5)
        Me.lbl032MEN010C013.Name = "lbl032MEN010C013"
        Me.lbl032MEN010C013.Size = New System.Drawing.Size(55, 15)
        Me.lbl032MEN010C013.TabIndex = 0
        Me.lbl032MEN010C013.Text = "貸場所"
        Me.lbl032MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl032MEN010C013.Visible = False
        '
        'lbl033MEN010C013
        '
        Me.lbl033MEN010C013.Location = New System.Drawing.Point(914, 24)
        Me.lbl033MEN010C013.Name = "lbl033MEN010C013"
        Me.lbl033MEN010C013.Size = New System.Drawing.Size(109, 15)
        Me.lbl033MEN010C013.TabIndex = 0
        Me.lbl033MEN010C013.Text = "貸出日"
        Me.lbl033MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lbl033MEN010C013.Visible = False
        '
        'lbl034MEN010C013
        '
        Me.lbl034MEN010C013.Location = New System.Drawing.Point(914, 5)
        Me.lbl034MEN010C013.Name = "lbl034MEN010C013"
        Me.lbl034MEN010C013.Size = New System.Drawing.Size(109, 15)
        Me.lbl034MEN010C013.TabIndex = 0
        Me.lbl034MEN010C013.Text = "サマリ"
        Me.lbl034MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl035MEN010C013
        '
        Me.lbl035MEN010C013.Location = New System.Drawing.Point(914, 24)
        Me.lbl035MEN010C013.Name = "lbl035MEN010C013"
        Me.lbl035MEN010C013.Size = New System.Drawing.Size(109, 15)
        Me.lbl035MEN010C013.TabIndex = 0
        Me.lbl035MEN010C013.Text = "受領日"
        Me.lbl035MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl036MEN010C013
        '
        Me.lbl036MEN010C013.Location = New System.Drawing.Point(1023, 5)
        Me.lbl036MEN010C013.Name = "lbl036MEN010C013"
        Me.lbl036MEN010C013.Size = New System.Drawing.Size(109, 15)
        Me.lbl036MEN010C013.TabIndex = 0
        Me.lbl036MEN010C013.Text = "他１"
        Me.lbl036MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl037MEN010C013
        '
        Me.lbl037MEN010C013.Location = New System.Drawing.Point(1023, 24)
        Me.lbl037MEN010C013.Name = "lbl037MEN010C013"
        Me.lbl037MEN010C013.Size = New System.Drawing.Size(109, 15)
        Me.lbl037MEN010C013.TabIndex = 0
        Me.lbl037MEN010C013.Text = "受領日"
        Me.lbl037MEN010C013.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'MEN010C013
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Controls.Add(Me.lbl037MEN010C013)
        Me.Controls.Add(Me.lbl036MEN010C013)
        Me.Controls.Add(Me.lbl035MEN010C013)
        Me.Controls.Add(Me.lbl034MEN010C013)
        Me.Controls.Add(Me.lbl033MEN010C013)
        Me.Controls.Add(Me.lbl032MEN010C013)
        Me.Controls.Add(Me.lbl031MEN010C013)
        Me.Controls.Add(Me.lbl030MEN010C013)
        Me.Controls.Add(Me.lbl029MEN010C013)
        Me.Controls.Add(Me.lbl028MEN010C013)
        Me.Controls.Add(Me.lbl027MEN010C013)
        Me.Controls.Add(Me.lbl026MEN010C013)
        Me.Controls.Add(Me.pnl001MEN010C013)
        Me.Name = "MEN010C013"
        Me.Size = New System.Drawing.Size(1135, 44)
        Me.pnl001MEN010C013.ResumeLayout(False)
        Me.pnl001MEN010C013.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnl001MEN010C013 As System.Windows.Forms.Panel
    Friend WithEvents lbl002MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl003MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl004MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl005MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl006MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl007MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl008MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl009MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl010MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl011MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl012MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl013MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl014MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl015MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl016MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl017MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl018MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl019MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl020MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl021MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl022MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl023MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl024MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl025MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl026MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl027MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl028MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl029MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl030MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl031MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl032MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl033MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl034MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl035MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl036MEN010C013 As System.Windows.Forms.Label
    Friend WithEvents lbl037MEN010C013 As System.Windows.Forms.Label
End Class
