<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN040F030
    Inherits MEN.MEN000F010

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
        Me.grp001MEN040F030 = New System.Windows.Forms.GroupBox()
        Me.lbl002MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl003MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl004MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl005MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl006MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl008MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl009MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl010MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl011MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl012MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl013MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl014MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl015MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl016MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl017MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl018MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl019MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl020MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl021MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl022MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl023MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl024MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl025MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl026MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl027MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl028MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl029MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl030MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl031MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl032MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl033MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl034MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl035MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl036MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl037MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl038MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl039MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl040MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl041MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl042MEN040F030 = New System.Windows.Forms.Label()
        Me.chk043MEN040F030 = New XCM.BT_CheckBox()
        Me.chk044MEN040F030 = New XCM.BT_CheckBox()
        Me.chk045MEN040F030 = New XCM.BT_CheckBox()
        Me.chk046MEN040F030 = New XCM.BT_CheckBox()
        Me.chk047MEN040F030 = New XCM.BT_CheckBox()
        Me.lbl007MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl048MEN040F030 = New System.Windows.Forms.Label()
        Me.grp049MEN040F030 = New System.Windows.Forms.GroupBox()
        Me.lbl050MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl051MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl052MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl053MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl054MEN040F030 = New System.Windows.Forms.Label()
        Me.lbl055MEN040F030 = New System.Windows.Forms.Label()
        Me.txt056MEN040F030 = New XCM.BT_TextBox()
        Me.lbl057MEN040F030 = New System.Windows.Forms.Label()
        Me.txt058MEN040F030 = New XCM.BT_TextBox()
        Me.lbl059MEN040F030 = New System.Windows.Forms.Label()
        Me.txt060MEN040F030 = New XCM.BT_TextBox()
        Me.chk061MEN040F030 = New XCM.BT_CheckBox()
        Me.chk062MEN040F030 = New XCM.BT_CheckBox()
        Me.chk063MEN040F030 = New XCM.BT_CheckBox()
        Me.chk064MEN040F030 = New XCM.BT_CheckBox()
        Me.chk065MEN040F030 = New XCM.BT_CheckBox()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp001MEN040F030.SuspendLayout()
        Me.grp049MEN040F030.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Controls.Add(Me.btn011MEN000F010)
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(898, 55)
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(337, 35)
        '
        'btn006MEN000F010
        '
        Me.btn006MEN000F010.Location = New System.Drawing.Point(1337, 61)
        '
        'btn007MEN000F010
        '
        Me.btn007MEN000F010.Location = New System.Drawing.Point(1427, 61)
        '
        'btn008MEN000F010
        '
        Me.btn008MEN000F010.Location = New System.Drawing.Point(1517, 61)
        '
        'btn009MEN000F010
        '
        Me.btn009MEN000F010.Location = New System.Drawing.Point(1607, 61)
        '
        'btn010MEN000F010
        '
        Me.btn010MEN000F010.Location = New System.Drawing.Point(1697, 61)
        '
        'btn011MEN000F010
        '
        Me.btn011MEN000F010.Location = New System.Drawing.Point(715, 7)
        Me.btn011MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn011MEN000F010.Visible = True
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Location = New System.Drawing.Point(1247, 107)
        '
        'btn013MEN000F010
        '
        Me.btn013MEN000F010.Location = New System.Drawing.Point(1337, 107)
        '
        'btn014MEN000F010
        '
        Me.btn014MEN000F010.Location = New System.Drawing.Point(1427, 107)
        '
        'btn015MEN000F010
        '
        Me.btn015MEN000F010.Location = New System.Drawing.Point(1607, 7)
        '
        'btn016MEN000F010
        '
        Me.btn016MEN000F010.Location = New System.Drawing.Point(1517, 107)
        '
        'btn017MEN000F010
        '
        Me.btn017MEN000F010.Location = New System.Drawing.Point(1607, 107)
        '
        'btn018MEN000F010
        '
        Me.btn018MEN000F010.Location = New System.Drawing.Point(806, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(1697, 107)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(337, 35)
        Me.lbl002MEN000F010.Text = "病 名 マ ス タ 追 加"
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(1577, 4)
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(1577, 29)
        '
        'grp001MEN040F030
        '
        Me.grp001MEN040F030.Controls.Add(Me.lbl002MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl003MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl004MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl005MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl006MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl008MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl009MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl010MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl011MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl012MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl013MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl014MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl015MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl016MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl017MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl018MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl019MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl020MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl021MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl022MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl023MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl024MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl025MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl026MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl027MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl028MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl029MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl030MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl031MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl032MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl033MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl034MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl035MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl036MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl037MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl038MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl039MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl040MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl041MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl042MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.chk043MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.chk044MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.chk045MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.chk046MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.chk047MEN040F030)
        Me.grp001MEN040F030.Controls.Add(Me.lbl007MEN040F030)
        Me.grp001MEN040F030.Location = New System.Drawing.Point(2, 50)
        Me.grp001MEN040F030.Name = "grp001MEN040F030"
        Me.grp001MEN040F030.Size = New System.Drawing.Size(895, 337)
        Me.grp001MEN040F030.TabIndex = 0
        Me.grp001MEN040F030.TabStop = False
        '
        'lbl002MEN040F030
        '
        Me.lbl002MEN040F030.Location = New System.Drawing.Point(6, 17)
        Me.lbl002MEN040F030.Name = "lbl002MEN040F030"
        Me.lbl002MEN040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl002MEN040F030.TabIndex = 1
        Me.lbl002MEN040F030.Text = "管理番号"
        '
        'lbl003MEN040F030
        '
        Me.lbl003MEN040F030.AutoEllipsis = True
        Me.lbl003MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl003MEN040F030.Location = New System.Drawing.Point(79, 13)
        Me.lbl003MEN040F030.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl003MEN040F030.Name = "lbl003MEN040F030"
        Me.lbl003MEN040F030.Size = New System.Drawing.Size(19, 21)
        Me.lbl003MEN040F030.TabIndex = 2
        Me.lbl003MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl004MEN040F030
        '
        Me.lbl004MEN040F030.AutoEllipsis = True
        Me.lbl004MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004MEN040F030.Location = New System.Drawing.Point(102, 13)
        Me.lbl004MEN040F030.Name = "lbl004MEN040F030"
        Me.lbl004MEN040F030.Size = New System.Drawing.Size(81, 21)
        Me.lbl004MEN040F030.TabIndex = 3
        Me.lbl004MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl005MEN040F030
        '
        Me.lbl005MEN040F030.Location = New System.Drawing.Point(200, 17)
        Me.lbl005MEN040F030.Name = "lbl005MEN040F030"
        Me.lbl005MEN040F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl005MEN040F030.TabIndex = 4
        Me.lbl005MEN040F030.Text = "ＩＣＤ１０"
        '
        'lbl006MEN040F030
        '
        Me.lbl006MEN040F030.AutoEllipsis = True
        Me.lbl006MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl006MEN040F030.Location = New System.Drawing.Point(289, 13)
        Me.lbl006MEN040F030.Name = "lbl006MEN040F030"
        Me.lbl006MEN040F030.Size = New System.Drawing.Size(60, 21)
        Me.lbl006MEN040F030.TabIndex = 5
        Me.lbl006MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl008MEN040F030
        '
        Me.lbl008MEN040F030.AutoEllipsis = True
        Me.lbl008MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl008MEN040F030.Location = New System.Drawing.Point(471, 13)
        Me.lbl008MEN040F030.Name = "lbl008MEN040F030"
        Me.lbl008MEN040F030.Size = New System.Drawing.Size(87, 21)
        Me.lbl008MEN040F030.TabIndex = 7
        Me.lbl008MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl009MEN040F030
        '
        Me.lbl009MEN040F030.Location = New System.Drawing.Point(6, 42)
        Me.lbl009MEN040F030.Name = "lbl009MEN040F030"
        Me.lbl009MEN040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl009MEN040F030.TabIndex = 8
        Me.lbl009MEN040F030.Text = " 病  名"
        '
        'lbl010MEN040F030
        '
        Me.lbl010MEN040F030.AutoEllipsis = True
        Me.lbl010MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl010MEN040F030.Location = New System.Drawing.Point(79, 38)
        Me.lbl010MEN040F030.Name = "lbl010MEN040F030"
        Me.lbl010MEN040F030.Size = New System.Drawing.Size(808, 21)
        Me.lbl010MEN040F030.TabIndex = 9
        Me.lbl010MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl011MEN040F030
        '
        Me.lbl011MEN040F030.Location = New System.Drawing.Point(6, 67)
        Me.lbl011MEN040F030.Name = "lbl011MEN040F030"
        Me.lbl011MEN040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl011MEN040F030.TabIndex = 10
        Me.lbl011MEN040F030.Text = "病名カナ"
        '
        'lbl012MEN040F030
        '
        Me.lbl012MEN040F030.AutoEllipsis = True
        Me.lbl012MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl012MEN040F030.Location = New System.Drawing.Point(79, 63)
        Me.lbl012MEN040F030.Name = "lbl012MEN040F030"
        Me.lbl012MEN040F030.Size = New System.Drawing.Size(808, 21)
        Me.lbl012MEN040F030.TabIndex = 11
        Me.lbl012MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl013MEN040F030
        '
        Me.lbl013MEN040F030.Location = New System.Drawing.Point(6, 92)
        Me.lbl013MEN040F030.Name = "lbl013MEN040F030"
        Me.lbl013MEN040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl013MEN040F030.TabIndex = 12
        Me.lbl013MEN040F030.Text = " 大分類"
        '
        'lbl014MEN040F030
        '
        Me.lbl014MEN040F030.AutoEllipsis = True
        Me.lbl014MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl014MEN040F030.Location = New System.Drawing.Point(79, 88)
        Me.lbl014MEN040F030.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl014MEN040F030.Name = "lbl014MEN040F030"
        Me.lbl014MEN040F030.Size = New System.Drawing.Size(50, 21)
        Me.lbl014MEN040F030.TabIndex = 13
        Me.lbl014MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl015MEN040F030
        '
        Me.lbl015MEN040F030.AutoEllipsis = True
        Me.lbl015MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl015MEN040F030.Location = New System.Drawing.Point(132, 88)
        Me.lbl015MEN040F030.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl015MEN040F030.Name = "lbl015MEN040F030"
        Me.lbl015MEN040F030.Size = New System.Drawing.Size(755, 21)
        Me.lbl015MEN040F030.TabIndex = 14
        Me.lbl015MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl016MEN040F030
        '
        Me.lbl016MEN040F030.Location = New System.Drawing.Point(6, 117)
        Me.lbl016MEN040F030.Name = "lbl016MEN040F030"
        Me.lbl016MEN040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl016MEN040F030.TabIndex = 15
        Me.lbl016MEN040F030.Text = " 中分類"
        '
        'lbl017MEN040F030
        '
        Me.lbl017MEN040F030.AutoEllipsis = True
        Me.lbl017MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl017MEN040F030.Location = New System.Drawing.Point(79, 113)
        Me.lbl017MEN040F030.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl017MEN040F030.Name = "lbl017MEN040F030"
        Me.lbl017MEN040F030.Size = New System.Drawing.Size(50, 21)
        Me.lbl017MEN040F030.TabIndex = 16
        Me.lbl017MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl018MEN040F030
        '
        Me.lbl018MEN040F030.AutoEllipsis = True
        Me.lbl018MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl018MEN040F030.Location = New System.Drawing.Point(132, 113)
        Me.lbl018MEN040F030.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl018MEN040F030.Name = "lbl018MEN040F030"
        Me.lbl018MEN040F030.Size = New System.Drawing.Size(755, 21)
        Me.lbl018MEN040F030.TabIndex = 17
        Me.lbl018MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl019MEN040F030
        '
        Me.lbl019MEN040F030.Location = New System.Drawing.Point(6, 142)
        Me.lbl019MEN040F030.Name = "lbl019MEN040F030"
        Me.lbl019MEN040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl019MEN040F030.TabIndex = 18
        Me.lbl019MEN040F030.Text = " 小分類"
        '
        'lbl020MEN040F030
        '
        Me.lbl020MEN040F030.AutoEllipsis = True
        Me.lbl020MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl020MEN040F030.Location = New System.Drawing.Point(79, 138)
        Me.lbl020MEN040F030.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl020MEN040F030.Name = "lbl020MEN040F030"
        Me.lbl020MEN040F030.Size = New System.Drawing.Size(50, 21)
        Me.lbl020MEN040F030.TabIndex = 19
        Me.lbl020MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl021MEN040F030
        '
        Me.lbl021MEN040F030.AutoEllipsis = True
        Me.lbl021MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021MEN040F030.Location = New System.Drawing.Point(132, 138)
        Me.lbl021MEN040F030.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl021MEN040F030.Name = "lbl021MEN040F030"
        Me.lbl021MEN040F030.Size = New System.Drawing.Size(755, 21)
        Me.lbl021MEN040F030.TabIndex = 20
        Me.lbl021MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl022MEN040F030
        '
        Me.lbl022MEN040F030.Location = New System.Drawing.Point(6, 167)
        Me.lbl022MEN040F030.Name = "lbl022MEN040F030"
        Me.lbl022MEN040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl022MEN040F030.TabIndex = 21
        Me.lbl022MEN040F030.Text = "300分類"
        Me.lbl022MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl023MEN040F030
        '
        Me.lbl023MEN040F030.AutoEllipsis = True
        Me.lbl023MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl023MEN040F030.Location = New System.Drawing.Point(79, 163)
        Me.lbl023MEN040F030.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl023MEN040F030.Name = "lbl023MEN040F030"
        Me.lbl023MEN040F030.Size = New System.Drawing.Size(50, 21)
        Me.lbl023MEN040F030.TabIndex = 22
        Me.lbl023MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl024MEN040F030
        '
        Me.lbl024MEN040F030.AutoEllipsis = True
        Me.lbl024MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl024MEN040F030.Location = New System.Drawing.Point(132, 163)
        Me.lbl024MEN040F030.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl024MEN040F030.Name = "lbl024MEN040F030"
        Me.lbl024MEN040F030.Size = New System.Drawing.Size(755, 21)
        Me.lbl024MEN040F030.TabIndex = 23
        Me.lbl024MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl025MEN040F030
        '
        Me.lbl025MEN040F030.Location = New System.Drawing.Point(6, 192)
        Me.lbl025MEN040F030.Name = "lbl025MEN040F030"
        Me.lbl025MEN040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl025MEN040F030.TabIndex = 24
        Me.lbl025MEN040F030.Text = " ａ分類"
        '
        'lbl026MEN040F030
        '
        Me.lbl026MEN040F030.AutoEllipsis = True
        Me.lbl026MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl026MEN040F030.Location = New System.Drawing.Point(79, 188)
        Me.lbl026MEN040F030.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl026MEN040F030.Name = "lbl026MEN040F030"
        Me.lbl026MEN040F030.Size = New System.Drawing.Size(50, 21)
        Me.lbl026MEN040F030.TabIndex = 25
        Me.lbl026MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl027MEN040F030
        '
        Me.lbl027MEN040F030.AutoEllipsis = True
        Me.lbl027MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl027MEN040F030.Location = New System.Drawing.Point(132, 188)
        Me.lbl027MEN040F030.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl027MEN040F030.Name = "lbl027MEN040F030"
        Me.lbl027MEN040F030.Size = New System.Drawing.Size(755, 21)
        Me.lbl027MEN040F030.TabIndex = 26
        Me.lbl027MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl028MEN040F030
        '
        Me.lbl028MEN040F030.Location = New System.Drawing.Point(6, 217)
        Me.lbl028MEN040F030.Name = "lbl028MEN040F030"
        Me.lbl028MEN040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl028MEN040F030.TabIndex = 27
        Me.lbl028MEN040F030.Text = " ｂ分類"
        '
        'lbl029MEN040F030
        '
        Me.lbl029MEN040F030.AutoEllipsis = True
        Me.lbl029MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl029MEN040F030.Location = New System.Drawing.Point(79, 213)
        Me.lbl029MEN040F030.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl029MEN040F030.Name = "lbl029MEN040F030"
        Me.lbl029MEN040F030.Size = New System.Drawing.Size(50, 21)
        Me.lbl029MEN040F030.TabIndex = 28
        Me.lbl029MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl030MEN040F030
        '
        Me.lbl030MEN040F030.AutoEllipsis = True
        Me.lbl030MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl030MEN040F030.Location = New System.Drawing.Point(132, 213)
        Me.lbl030MEN040F030.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl030MEN040F030.Name = "lbl030MEN040F030"
        Me.lbl030MEN040F030.Size = New System.Drawing.Size(755, 21)
        Me.lbl030MEN040F030.TabIndex = 29
        Me.lbl030MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl031MEN040F030
        '
        Me.lbl031MEN040F030.Location = New System.Drawing.Point(6, 242)
        Me.lbl031MEN040F030.Name = "lbl031MEN040F030"
        Me.lbl031MEN040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl031MEN040F030.TabIndex = 30
        Me.lbl031MEN040F030.Text = " ｃ分類"
        '
        'lbl032MEN040F030
        '
        Me.lbl032MEN040F030.AutoEllipsis = True
        Me.lbl032MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl032MEN040F030.Location = New System.Drawing.Point(79, 238)
        Me.lbl032MEN040F030.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl032MEN040F030.Name = "lbl032MEN040F030"
        Me.lbl032MEN040F030.Size = New System.Drawing.Size(50, 21)
        Me.lbl032MEN040F030.TabIndex = 31
        Me.lbl032MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl033MEN040F030
        '
        Me.lbl033MEN040F030.AutoEllipsis = True
        Me.lbl033MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl033MEN040F030.Location = New System.Drawing.Point(132, 238)
        Me.lbl033MEN040F030.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl033MEN040F030.Name = "lbl033MEN040F030"
        Me.lbl033MEN040F030.Size = New System.Drawing.Size(755, 21)
        Me.lbl033MEN040F030.TabIndex = 32
        Me.lbl033MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl034MEN040F030
        '
        Me.lbl034MEN040F030.Location = New System.Drawing.Point(6, 267)
        Me.lbl034MEN040F030.Name = "lbl034MEN040F030"
        Me.lbl034MEN040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl034MEN040F030.TabIndex = 33
        Me.lbl034MEN040F030.Text = "死因分類"
        '
        'lbl035MEN040F030
        '
        Me.lbl035MEN040F030.AutoEllipsis = True
        Me.lbl035MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl035MEN040F030.Location = New System.Drawing.Point(79, 263)
        Me.lbl035MEN040F030.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl035MEN040F030.Name = "lbl035MEN040F030"
        Me.lbl035MEN040F030.Size = New System.Drawing.Size(50, 21)
        Me.lbl035MEN040F030.TabIndex = 34
        Me.lbl035MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl036MEN040F030
        '
        Me.lbl036MEN040F030.AutoEllipsis = True
        Me.lbl036MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl036MEN040F030.Location = New System.Drawing.Point(132, 263)
        Me.lbl036MEN040F030.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl036MEN040F030.Name = "lbl036MEN040F030"
        Me.lbl036MEN040F030.Size = New System.Drawing.Size(755, 21)
        Me.lbl036MEN040F030.TabIndex = 35
        Me.lbl036MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl037MEN040F030
        '
        Me.lbl037MEN040F030.Location = New System.Drawing.Point(6, 292)
        Me.lbl037MEN040F030.Name = "lbl037MEN040F030"
        Me.lbl037MEN040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl037MEN040F030.TabIndex = 36
        Me.lbl037MEN040F030.Text = "複数分類"
        '
        'lbl038MEN040F030
        '
        Me.lbl038MEN040F030.AutoEllipsis = True
        Me.lbl038MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl038MEN040F030.Location = New System.Drawing.Point(79, 288)
        Me.lbl038MEN040F030.Name = "lbl038MEN040F030"
        Me.lbl038MEN040F030.Size = New System.Drawing.Size(50, 21)
        Me.lbl038MEN040F030.TabIndex = 37
        Me.lbl038MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl039MEN040F030
        '
        Me.lbl039MEN040F030.Location = New System.Drawing.Point(216, 292)
        Me.lbl039MEN040F030.Name = "lbl039MEN040F030"
        Me.lbl039MEN040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl039MEN040F030.TabIndex = 38
        Me.lbl039MEN040F030.Text = "レセ電算"
        '
        'lbl040MEN040F030
        '
        Me.lbl040MEN040F030.AutoEllipsis = True
        Me.lbl040MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl040MEN040F030.Location = New System.Drawing.Point(289, 288)
        Me.lbl040MEN040F030.Name = "lbl040MEN040F030"
        Me.lbl040MEN040F030.Size = New System.Drawing.Size(92, 21)
        Me.lbl040MEN040F030.TabIndex = 39
        Me.lbl040MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl041MEN040F030
        '
        Me.lbl041MEN040F030.Location = New System.Drawing.Point(397, 291)
        Me.lbl041MEN040F030.Name = "lbl041MEN040F030"
        Me.lbl041MEN040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl041MEN040F030.TabIndex = 40
        Me.lbl041MEN040F030.Text = "病名交換"
        '
        'lbl042MEN040F030
        '
        Me.lbl042MEN040F030.AutoEllipsis = True
        Me.lbl042MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl042MEN040F030.Location = New System.Drawing.Point(471, 288)
        Me.lbl042MEN040F030.Name = "lbl042MEN040F030"
        Me.lbl042MEN040F030.Size = New System.Drawing.Size(50, 21)
        Me.lbl042MEN040F030.TabIndex = 41
        Me.lbl042MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk043MEN040F030
        '
        Me.chk043MEN040F030.CanInput = False
        Me.chk043MEN040F030.LinkControls = New String(-1) {}
        Me.chk043MEN040F030.Location = New System.Drawing.Point(82, 314)
        Me.chk043MEN040F030.Name = "chk043MEN040F030"
        Me.chk043MEN040F030.Size = New System.Drawing.Size(122, 19)
        Me.chk043MEN040F030.TabIndex = 42
        Me.chk043MEN040F030.TabStop = False
        Me.chk043MEN040F030.Text = "頻度1"
        Me.chk043MEN040F030.UseVisualStyleBackColor = True
        '
        'chk044MEN040F030
        '
        Me.chk044MEN040F030.CanInput = False
        Me.chk044MEN040F030.LinkControls = New String(-1) {}
        Me.chk044MEN040F030.Location = New System.Drawing.Point(207, 314)
        Me.chk044MEN040F030.Name = "chk044MEN040F030"
        Me.chk044MEN040F030.Size = New System.Drawing.Size(122, 19)
        Me.chk044MEN040F030.TabIndex = 43
        Me.chk044MEN040F030.TabStop = False
        Me.chk044MEN040F030.Text = "頻度2"
        Me.chk044MEN040F030.UseVisualStyleBackColor = True
        '
        'chk045MEN040F030
        '
        Me.chk045MEN040F030.CanInput = False
        Me.chk045MEN040F030.LinkControls = New String(-1) {}
        Me.chk045MEN040F030.Location = New System.Drawing.Point(332, 314)
        Me.chk045MEN040F030.Name = "chk045MEN040F030"
        Me.chk045MEN040F030.Size = New System.Drawing.Size(122, 19)
        Me.chk045MEN040F030.TabIndex = 44
        Me.chk045MEN040F030.TabStop = False
        Me.chk045MEN040F030.Text = "頻度3"
        Me.chk045MEN040F030.UseVisualStyleBackColor = True
        '
        'chk046MEN040F030
        '
        Me.chk046MEN040F030.CanInput = False
        Me.chk046MEN040F030.LinkControls = New String(-1) {}
        Me.chk046MEN040F030.Location = New System.Drawing.Point(457, 314)
        Me.chk046MEN040F030.Name = "chk046MEN040F030"
        Me.chk046MEN040F030.Size = New System.Drawing.Size(122, 19)
        Me.chk046MEN040F030.TabIndex = 45
        Me.chk046MEN040F030.TabStop = False
        Me.chk046MEN040F030.Text = "頻度4"
        Me.chk046MEN040F030.UseVisualStyleBackColor = True
        '
        'chk047MEN040F030
        '
        Me.chk047MEN040F030.CanInput = False
        Me.chk047MEN040F030.LinkControls = New String(-1) {}
        Me.chk047MEN040F030.Location = New System.Drawing.Point(582, 314)
        Me.chk047MEN040F030.Name = "chk047MEN040F030"
        Me.chk047MEN040F030.Size = New System.Drawing.Size(122, 19)
        Me.chk047MEN040F030.TabIndex = 46
        Me.chk047MEN040F030.TabStop = False
        Me.chk047MEN040F030.Text = "頻度5"
        Me.chk047MEN040F030.UseVisualStyleBackColor = True
        '
        'lbl007MEN040F030
        '
        Me.lbl007MEN040F030.Location = New System.Drawing.Point(366, 17)
        Me.lbl007MEN040F030.Name = "lbl007MEN040F030"
        Me.lbl007MEN040F030.Size = New System.Drawing.Size(105, 15)
        Me.lbl007MEN040F030.TabIndex = 6
        Me.lbl007MEN040F030.Text = "院内病名ｺｰﾄﾞ"
        '
        'lbl048MEN040F030
        '
        Me.lbl048MEN040F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl048MEN040F030.Location = New System.Drawing.Point(400, 389)
        Me.lbl048MEN040F030.Name = "lbl048MEN040F030"
        Me.lbl048MEN040F030.Size = New System.Drawing.Size(69, 48)
        Me.lbl048MEN040F030.TabIndex = 1
        Me.lbl048MEN040F030.Text = "↓"
        '
        'grp049MEN040F030
        '
        Me.grp049MEN040F030.Controls.Add(Me.lbl050MEN040F030)
        Me.grp049MEN040F030.Controls.Add(Me.lbl051MEN040F030)
        Me.grp049MEN040F030.Controls.Add(Me.lbl052MEN040F030)
        Me.grp049MEN040F030.Controls.Add(Me.lbl053MEN040F030)
        Me.grp049MEN040F030.Controls.Add(Me.lbl054MEN040F030)
        Me.grp049MEN040F030.Controls.Add(Me.lbl055MEN040F030)
        Me.grp049MEN040F030.Controls.Add(Me.txt056MEN040F030)
        Me.grp049MEN040F030.Controls.Add(Me.lbl057MEN040F030)
        Me.grp049MEN040F030.Controls.Add(Me.txt058MEN040F030)
        Me.grp049MEN040F030.Controls.Add(Me.lbl059MEN040F030)
        Me.grp049MEN040F030.Controls.Add(Me.txt060MEN040F030)
        Me.grp049MEN040F030.Controls.Add(Me.chk061MEN040F030)
        Me.grp049MEN040F030.Controls.Add(Me.chk062MEN040F030)
        Me.grp049MEN040F030.Controls.Add(Me.chk063MEN040F030)
        Me.grp049MEN040F030.Controls.Add(Me.chk064MEN040F030)
        Me.grp049MEN040F030.Controls.Add(Me.chk065MEN040F030)
        Me.grp049MEN040F030.Location = New System.Drawing.Point(2, 430)
        Me.grp049MEN040F030.Name = "grp049MEN040F030"
        Me.grp049MEN040F030.Size = New System.Drawing.Size(895, 112)
        Me.grp049MEN040F030.TabIndex = 2
        Me.grp049MEN040F030.TabStop = False
        '
        'lbl050MEN040F030
        '
        Me.lbl050MEN040F030.Location = New System.Drawing.Point(200, 17)
        Me.lbl050MEN040F030.Name = "lbl050MEN040F030"
        Me.lbl050MEN040F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl050MEN040F030.TabIndex = 0
        Me.lbl050MEN040F030.Text = "ＩＣＤ１０"
        '
        'lbl051MEN040F030
        '
        Me.lbl051MEN040F030.AutoEllipsis = True
        Me.lbl051MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl051MEN040F030.Location = New System.Drawing.Point(289, 14)
        Me.lbl051MEN040F030.Name = "lbl051MEN040F030"
        Me.lbl051MEN040F030.Size = New System.Drawing.Size(60, 21)
        Me.lbl051MEN040F030.TabIndex = 0
        Me.lbl051MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl052MEN040F030
        '
        Me.lbl052MEN040F030.Location = New System.Drawing.Point(6, 17)
        Me.lbl052MEN040F030.Name = "lbl052MEN040F030"
        Me.lbl052MEN040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl052MEN040F030.TabIndex = 0
        Me.lbl052MEN040F030.Text = "管理番号"
        '
        'lbl053MEN040F030
        '
        Me.lbl053MEN040F030.AutoEllipsis = True
        Me.lbl053MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl053MEN040F030.Location = New System.Drawing.Point(79, 14)
        Me.lbl053MEN040F030.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl053MEN040F030.Name = "lbl053MEN040F030"
        Me.lbl053MEN040F030.Size = New System.Drawing.Size(19, 21)
        Me.lbl053MEN040F030.TabIndex = 0
        Me.lbl053MEN040F030.Text = "U"
        Me.lbl053MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl054MEN040F030
        '
        Me.lbl054MEN040F030.AutoEllipsis = True
        Me.lbl054MEN040F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl054MEN040F030.Location = New System.Drawing.Point(102, 14)
        Me.lbl054MEN040F030.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl054MEN040F030.Name = "lbl054MEN040F030"
        Me.lbl054MEN040F030.Size = New System.Drawing.Size(81, 21)
        Me.lbl054MEN040F030.TabIndex = 0
        Me.lbl054MEN040F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl055MEN040F030
        '
        Me.lbl055MEN040F030.Location = New System.Drawing.Point(6, 42)
        Me.lbl055MEN040F030.Name = "lbl055MEN040F030"
        Me.lbl055MEN040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl055MEN040F030.TabIndex = 0
        Me.lbl055MEN040F030.Text = " 病  名"
        '
        'txt056MEN040F030
        '
        Me.txt056MEN040F030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt056MEN040F030.Location = New System.Drawing.Point(79, 38)
        Me.txt056MEN040F030.MaxLength = 60
        Me.txt056MEN040F030.Name = "txt056MEN040F030"
        Me.txt056MEN040F030.Size = New System.Drawing.Size(808, 22)
        Me.txt056MEN040F030.TabIndex = 2
        '
        'lbl057MEN040F030
        '
        Me.lbl057MEN040F030.Location = New System.Drawing.Point(6, 67)
        Me.lbl057MEN040F030.Name = "lbl057MEN040F030"
        Me.lbl057MEN040F030.Size = New System.Drawing.Size(71, 15)
        Me.lbl057MEN040F030.TabIndex = 0
        Me.lbl057MEN040F030.Text = "病名カナ"
        '
        'txt058MEN040F030
        '
        Me.txt058MEN040F030.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txt058MEN040F030.Location = New System.Drawing.Point(79, 63)
        Me.txt058MEN040F030.MaxLength = 100
        Me.txt058MEN040F030.Name = "txt058MEN040F030"
        Me.txt058MEN040F030.Size = New System.Drawing.Size(808, 22)
        Me.txt058MEN040F030.TabIndex = 3
        '
        'lbl059MEN040F030
        '
        Me.lbl059MEN040F030.Location = New System.Drawing.Point(366, 17)
        Me.lbl059MEN040F030.Name = "lbl059MEN040F030"
        Me.lbl059MEN040F030.Size = New System.Drawing.Size(105, 15)
        Me.lbl059MEN040F030.TabIndex = 0
        Me.lbl059MEN040F030.Text = "院内病名ｺｰﾄﾞ"
        '
        'txt060MEN040F030
        '
        Me.txt060MEN040F030.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt060MEN040F030.Location = New System.Drawing.Point(471, 13)
        Me.txt060MEN040F030.MaxLength = 10
        Me.txt060MEN040F030.Name = "txt060MEN040F030"
        Me.txt060MEN040F030.Size = New System.Drawing.Size(89, 22)
        Me.txt060MEN040F030.TabIndex = 1
        '
        'chk061MEN040F030
        '
        Me.chk061MEN040F030.LinkControls = New String(-1) {}
        Me.chk061MEN040F030.Location = New System.Drawing.Point(82, 89)
        Me.chk061MEN040F030.Name = "chk061MEN040F030"
        Me.chk061MEN040F030.Size = New System.Drawing.Size(122, 19)
        Me.chk061MEN040F030.TabIndex = 4
        Me.chk061MEN040F030.Text = "頻度1"
        Me.chk061MEN040F030.UseVisualStyleBackColor = True
        '
        'chk062MEN040F030
        '
        Me.chk062MEN040F030.LinkControls = New String(-1) {}
        Me.chk062MEN040F030.Location = New System.Drawing.Point(207, 89)
        Me.chk062MEN040F030.Name = "chk062MEN040F030"
        Me.chk062MEN040F030.Size = New System.Drawing.Size(122, 19)
        Me.chk062MEN040F030.TabIndex = 5
        Me.chk062MEN040F030.Text = "頻度2"
        Me.chk062MEN040F030.UseVisualStyleBackColor = True
        '
        'chk063MEN040F030
        '
        Me.chk063MEN040F030.LinkControls = New String(-1) {}
        Me.chk063MEN040F030.Location = New System.Drawing.Point(332, 89)
        Me.chk063MEN040F030.Name = "chk063MEN040F030"
        Me.chk063MEN040F030.Size = New System.Drawing.Size(122, 19)
        Me.chk063MEN040F030.TabIndex = 6
        Me.chk063MEN040F030.Text = "頻度3"
        Me.chk063MEN040F030.UseVisualStyleBackColor = True
        '
        'chk064MEN040F030
        '
        Me.chk064MEN040F030.LinkControls = New String(-1) {}
        Me.chk064MEN040F030.Location = New System.Drawing.Point(457, 89)
        Me.chk064MEN040F030.Name = "chk064MEN040F030"
        Me.chk064MEN040F030.Size = New System.Drawing.Size(122, 19)
        Me.chk064MEN040F030.TabIndex = 7
        Me.chk064MEN040F030.Text = "頻度4"
        Me.chk064MEN040F030.UseVisualStyleBackColor = True
        '
        'chk065MEN040F030
        '
        Me.chk065MEN040F030.LinkControls = New String(-1) {}
        Me.chk065MEN040F030.Location = New System.Drawing.Point(582, 89)
        Me.chk065MEN040F030.Name = "chk065MEN040F030"
        Me.chk065MEN040F030.Size = New System.Drawing.Size(122, 19)
        Me.chk065MEN040F030.TabIndex = 8
        Me.chk065MEN040F030.Text = "頻度5"
        Me.chk065MEN040F030.UseVisualStyleBackColor = True
        '
        'MEN040F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(898, 567)
        Me.Controls.Add(Me.grp001MEN040F030)
        Me.Controls.Add(Me.lbl048MEN040F030)
        Me.Controls.Add(Me.grp049MEN040F030)
        Me.Name = "MEN040F030"
        Me.Text = "病名マスタ追加"
        Me.Title = "病 名 マ ス タ 追 加"
        Me.Controls.SetChildIndex(Me.grp049MEN040F030, 0)
        Me.Controls.SetChildIndex(Me.lbl048MEN040F030, 0)
        Me.Controls.SetChildIndex(Me.grp001MEN040F030, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn006MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn007MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn008MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn009MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn010MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn012MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn013MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn014MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn016MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn017MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn019MEN000F010, 0)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp001MEN040F030.ResumeLayout(False)
        Me.grp049MEN040F030.ResumeLayout(False)
        Me.grp049MEN040F030.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lbl002MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl005MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl007MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl009MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl011MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl013MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl016MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl019MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl022MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl025MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl028MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl031MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl034MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl037MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl039MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl041MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl048MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl050MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl052MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl055MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl057MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl059MEN040F030 As System.Windows.Forms.Label
    Private WithEvents grp001MEN040F030 As System.Windows.Forms.GroupBox
    Private WithEvents lbl003MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl004MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl006MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl008MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl010MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl012MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl014MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl015MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl017MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl018MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl020MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl021MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl023MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl024MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl026MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl027MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl029MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl030MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl032MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl033MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl035MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl036MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl038MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl040MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl042MEN040F030 As System.Windows.Forms.Label
    Private WithEvents chk043MEN040F030 As XCM.BT_CheckBox
    Private WithEvents chk044MEN040F030 As XCM.BT_CheckBox
    Private WithEvents chk045MEN040F030 As XCM.BT_CheckBox
    Private WithEvents chk046MEN040F030 As XCM.BT_CheckBox
    Private WithEvents chk047MEN040F030 As XCM.BT_CheckBox
    Private WithEvents grp049MEN040F030 As System.Windows.Forms.GroupBox
    Private WithEvents lbl051MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl053MEN040F030 As System.Windows.Forms.Label
    Private WithEvents lbl054MEN040F030 As System.Windows.Forms.Label
    Private WithEvents txt056MEN040F030 As XCM.BT_TextBox
    Private WithEvents txt058MEN040F030 As XCM.BT_TextBox
    Private WithEvents txt060MEN040F030 As XCM.BT_TextBox
    Private WithEvents chk061MEN040F030 As XCM.BT_CheckBox
    Private WithEvents chk062MEN040F030 As XCM.BT_CheckBox
    Private WithEvents chk063MEN040F030 As XCM.BT_CheckBox
    Private WithEvents chk064MEN040F030 As XCM.BT_CheckBox
    Private WithEvents chk065MEN040F030 As XCM.BT_CheckBox
End Class
