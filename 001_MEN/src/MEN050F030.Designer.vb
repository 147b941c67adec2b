<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN050F030
    Inherits MEN.MEN000F010

    'Form は Dispose をオーバーライドして、コンポーネント一覧をクリーンアップします。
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
        Me.grp001MEN050F030 = New System.Windows.Forms.GroupBox()
        Me.lbl002MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl003MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl004MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl005MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl006MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl007MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl008MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl009MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl010MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl011MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl012MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl013MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl014MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl015MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl016MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl017MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl018MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl019MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl020MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl021MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl022MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl023MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl024MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl025MEN050F030 = New System.Windows.Forms.Label()
        Me.chk026MEN050F030 = New XCM.BT_CheckBox()
        Me.chk027MEN050F030 = New XCM.BT_CheckBox()
        Me.chk028MEN050F030 = New XCM.BT_CheckBox()
        Me.chk029MEN050F030 = New XCM.BT_CheckBox()
        Me.chk030MEN050F030 = New XCM.BT_CheckBox()
        Me.lbl031MEN050F030 = New System.Windows.Forms.Label()
        Me.grp032MEN050F030 = New System.Windows.Forms.GroupBox()
        Me.lbl033MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl034MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl035MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl036MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl037MEN050F030 = New System.Windows.Forms.Label()
        Me.lbl038MEN050F030 = New System.Windows.Forms.Label()
        Me.txt039MEN050F030 = New XCM.BT_TextBox()
        Me.lbl040MEN050F030 = New System.Windows.Forms.Label()
        Me.txt041MEN050F030 = New XCM.BT_TextBox()
        Me.chk042MEN050F030 = New XCM.BT_CheckBox()
        Me.chk043MEN050F030 = New XCM.BT_CheckBox()
        Me.chk044MEN050F030 = New XCM.BT_CheckBox()
        Me.chk045MEN050F030 = New XCM.BT_CheckBox()
        Me.chk046MEN050F030 = New XCM.BT_CheckBox()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp001MEN050F030.SuspendLayout()
        Me.grp032MEN050F030.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Controls.Add(Me.btn011MEN000F010)
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(861, 55)
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(385, 35)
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
        Me.btn011MEN000F010.Location = New System.Drawing.Point(678, 7)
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
        Me.btn018MEN000F010.Location = New System.Drawing.Point(769, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(1697, 107)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(385, 35)
        Me.lbl002MEN000F010.Text = "手 術 名 マ ス タ 追 加"
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(1577, 4)
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(1577, 29)
        '
        'grp001MEN050F030
        '
        Me.grp001MEN050F030.Controls.Add(Me.lbl002MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl003MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl004MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl005MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl006MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl007MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl008MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl009MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl010MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl011MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl012MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl013MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl014MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl015MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl016MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl017MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl018MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl019MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl020MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl021MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl022MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl023MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl024MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.lbl025MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.chk026MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.chk027MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.chk028MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.chk029MEN050F030)
        Me.grp001MEN050F030.Controls.Add(Me.chk030MEN050F030)
        Me.grp001MEN050F030.Location = New System.Drawing.Point(2, 50)
        Me.grp001MEN050F030.Name = "grp001MEN050F030"
        Me.grp001MEN050F030.Size = New System.Drawing.Size(858, 311)
        Me.grp001MEN050F030.TabIndex = 0
        Me.grp001MEN050F030.TabStop = False
        '
        'lbl002MEN050F030
        '
        Me.lbl002MEN050F030.Location = New System.Drawing.Point(6, 17)
        Me.lbl002MEN050F030.Name = "lbl002MEN050F030"
        Me.lbl002MEN050F030.Size = New System.Drawing.Size(103, 15)
        Me.lbl002MEN050F030.TabIndex = 1
        Me.lbl002MEN050F030.Text = "　管理番号"
        '
        'lbl003MEN050F030
        '
        Me.lbl003MEN050F030.AutoEllipsis = True
        Me.lbl003MEN050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl003MEN050F030.Location = New System.Drawing.Point(111, 13)
        Me.lbl003MEN050F030.Name = "lbl003MEN050F030"
        Me.lbl003MEN050F030.Size = New System.Drawing.Size(19, 21)
        Me.lbl003MEN050F030.TabIndex = 2
        Me.lbl003MEN050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl004MEN050F030
        '
        Me.lbl004MEN050F030.AutoEllipsis = True
        Me.lbl004MEN050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004MEN050F030.Location = New System.Drawing.Point(133, 13)
        Me.lbl004MEN050F030.Name = "lbl004MEN050F030"
        Me.lbl004MEN050F030.Size = New System.Drawing.Size(66, 21)
        Me.lbl004MEN050F030.TabIndex = 3
        Me.lbl004MEN050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl005MEN050F030
        '
        Me.lbl005MEN050F030.Location = New System.Drawing.Point(221, 17)
        Me.lbl005MEN050F030.Name = "lbl005MEN050F030"
        Me.lbl005MEN050F030.Size = New System.Drawing.Size(103, 15)
        Me.lbl005MEN050F030.TabIndex = 4
        Me.lbl005MEN050F030.Text = "ＩＣＤ９ＣＭ"
        '
        'lbl006MEN050F030
        '
        Me.lbl006MEN050F030.AutoEllipsis = True
        Me.lbl006MEN050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl006MEN050F030.Location = New System.Drawing.Point(325, 13)
        Me.lbl006MEN050F030.Name = "lbl006MEN050F030"
        Me.lbl006MEN050F030.Size = New System.Drawing.Size(53, 21)
        Me.lbl006MEN050F030.TabIndex = 5
        Me.lbl006MEN050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl007MEN050F030
        '
        Me.lbl007MEN050F030.Location = New System.Drawing.Point(6, 42)
        Me.lbl007MEN050F030.Name = "lbl007MEN050F030"
        Me.lbl007MEN050F030.Size = New System.Drawing.Size(103, 15)
        Me.lbl007MEN050F030.TabIndex = 6
        Me.lbl007MEN050F030.Text = "   手術名"
        '
        'lbl008MEN050F030
        '
        Me.lbl008MEN050F030.AutoEllipsis = True
        Me.lbl008MEN050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl008MEN050F030.Location = New System.Drawing.Point(111, 38)
        Me.lbl008MEN050F030.Name = "lbl008MEN050F030"
        Me.lbl008MEN050F030.Size = New System.Drawing.Size(739, 46)
        Me.lbl008MEN050F030.TabIndex = 7
        '
        'lbl009MEN050F030
        '
        Me.lbl009MEN050F030.Location = New System.Drawing.Point(6, 92)
        Me.lbl009MEN050F030.Name = "lbl009MEN050F030"
        Me.lbl009MEN050F030.Size = New System.Drawing.Size(103, 15)
        Me.lbl009MEN050F030.TabIndex = 8
        Me.lbl009MEN050F030.Text = " 手術名カナ"
        '
        'lbl010MEN050F030
        '
        Me.lbl010MEN050F030.AutoEllipsis = True
        Me.lbl010MEN050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl010MEN050F030.Location = New System.Drawing.Point(111, 88)
        Me.lbl010MEN050F030.Name = "lbl010MEN050F030"
        Me.lbl010MEN050F030.Size = New System.Drawing.Size(739, 46)
        Me.lbl010MEN050F030.TabIndex = 9
        '
        'lbl011MEN050F030
        '
        Me.lbl011MEN050F030.Location = New System.Drawing.Point(6, 142)
        Me.lbl011MEN050F030.Name = "lbl011MEN050F030"
        Me.lbl011MEN050F030.Size = New System.Drawing.Size(103, 15)
        Me.lbl011MEN050F030.TabIndex = 10
        Me.lbl011MEN050F030.Text = "   大分類"
        '
        'lbl012MEN050F030
        '
        Me.lbl012MEN050F030.AutoEllipsis = True
        Me.lbl012MEN050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl012MEN050F030.Location = New System.Drawing.Point(111, 138)
        Me.lbl012MEN050F030.Name = "lbl012MEN050F030"
        Me.lbl012MEN050F030.Size = New System.Drawing.Size(50, 21)
        Me.lbl012MEN050F030.TabIndex = 11
        Me.lbl012MEN050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl013MEN050F030
        '
        Me.lbl013MEN050F030.AutoEllipsis = True
        Me.lbl013MEN050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl013MEN050F030.Location = New System.Drawing.Point(164, 138)
        Me.lbl013MEN050F030.Name = "lbl013MEN050F030"
        Me.lbl013MEN050F030.Size = New System.Drawing.Size(686, 21)
        Me.lbl013MEN050F030.TabIndex = 12
        Me.lbl013MEN050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl014MEN050F030
        '
        Me.lbl014MEN050F030.Location = New System.Drawing.Point(6, 167)
        Me.lbl014MEN050F030.Name = "lbl014MEN050F030"
        Me.lbl014MEN050F030.Size = New System.Drawing.Size(103, 15)
        Me.lbl014MEN050F030.TabIndex = 13
        Me.lbl014MEN050F030.Text = "   中分類"
        '
        'lbl015MEN050F030
        '
        Me.lbl015MEN050F030.AutoEllipsis = True
        Me.lbl015MEN050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl015MEN050F030.Location = New System.Drawing.Point(111, 163)
        Me.lbl015MEN050F030.Name = "lbl015MEN050F030"
        Me.lbl015MEN050F030.Size = New System.Drawing.Size(50, 21)
        Me.lbl015MEN050F030.TabIndex = 14
        Me.lbl015MEN050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl016MEN050F030
        '
        Me.lbl016MEN050F030.AutoEllipsis = True
        Me.lbl016MEN050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl016MEN050F030.Location = New System.Drawing.Point(164, 163)
        Me.lbl016MEN050F030.Name = "lbl016MEN050F030"
        Me.lbl016MEN050F030.Size = New System.Drawing.Size(686, 21)
        Me.lbl016MEN050F030.TabIndex = 15
        Me.lbl016MEN050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl017MEN050F030
        '
        Me.lbl017MEN050F030.Location = New System.Drawing.Point(6, 192)
        Me.lbl017MEN050F030.Name = "lbl017MEN050F030"
        Me.lbl017MEN050F030.Size = New System.Drawing.Size(103, 15)
        Me.lbl017MEN050F030.TabIndex = 16
        Me.lbl017MEN050F030.Text = "   小分類"
        '
        'lbl018MEN050F030
        '
        Me.lbl018MEN050F030.AutoEllipsis = True
        Me.lbl018MEN050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl018MEN050F030.Location = New System.Drawing.Point(111, 188)
        Me.lbl018MEN050F030.Name = "lbl018MEN050F030"
        Me.lbl018MEN050F030.Size = New System.Drawing.Size(50, 21)
        Me.lbl018MEN050F030.TabIndex = 17
        Me.lbl018MEN050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl019MEN050F030
        '
        Me.lbl019MEN050F030.AutoEllipsis = True
        Me.lbl019MEN050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl019MEN050F030.Location = New System.Drawing.Point(164, 188)
        Me.lbl019MEN050F030.Name = "lbl019MEN050F030"
        Me.lbl019MEN050F030.Size = New System.Drawing.Size(686, 21)
        Me.lbl019MEN050F030.TabIndex = 18
        Me.lbl019MEN050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl020MEN050F030
        '
        Me.lbl020MEN050F030.Location = New System.Drawing.Point(6, 217)
        Me.lbl020MEN050F030.Name = "lbl020MEN050F030"
        Me.lbl020MEN050F030.Size = New System.Drawing.Size(103, 15)
        Me.lbl020MEN050F030.TabIndex = 19
        Me.lbl020MEN050F030.Text = "  レセ電算"
        '
        'lbl021MEN050F030
        '
        Me.lbl021MEN050F030.AutoEllipsis = True
        Me.lbl021MEN050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021MEN050F030.Location = New System.Drawing.Point(111, 213)
        Me.lbl021MEN050F030.Name = "lbl021MEN050F030"
        Me.lbl021MEN050F030.Size = New System.Drawing.Size(115, 21)
        Me.lbl021MEN050F030.TabIndex = 20
        Me.lbl021MEN050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl022MEN050F030
        '
        Me.lbl022MEN050F030.Location = New System.Drawing.Point(6, 242)
        Me.lbl022MEN050F030.Name = "lbl022MEN050F030"
        Me.lbl022MEN050F030.Size = New System.Drawing.Size(103, 15)
        Me.lbl022MEN050F030.TabIndex = 21
        Me.lbl022MEN050F030.Text = "点数表コード"
        '
        'lbl023MEN050F030
        '
        Me.lbl023MEN050F030.AutoEllipsis = True
        Me.lbl023MEN050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl023MEN050F030.Location = New System.Drawing.Point(111, 238)
        Me.lbl023MEN050F030.Name = "lbl023MEN050F030"
        Me.lbl023MEN050F030.Size = New System.Drawing.Size(115, 21)
        Me.lbl023MEN050F030.TabIndex = 22
        Me.lbl023MEN050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl024MEN050F030
        '
        Me.lbl024MEN050F030.Location = New System.Drawing.Point(6, 267)
        Me.lbl024MEN050F030.Name = "lbl024MEN050F030"
        Me.lbl024MEN050F030.Size = New System.Drawing.Size(103, 15)
        Me.lbl024MEN050F030.TabIndex = 23
        Me.lbl024MEN050F030.Text = "院内手術ｺｰﾄﾞ"
        '
        'lbl025MEN050F030
        '
        Me.lbl025MEN050F030.AutoEllipsis = True
        Me.lbl025MEN050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl025MEN050F030.Location = New System.Drawing.Point(111, 263)
        Me.lbl025MEN050F030.Name = "lbl025MEN050F030"
        Me.lbl025MEN050F030.Size = New System.Drawing.Size(115, 21)
        Me.lbl025MEN050F030.TabIndex = 24
        Me.lbl025MEN050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk026MEN050F030
        '
        Me.chk026MEN050F030.CanInput = False
        Me.chk026MEN050F030.LinkControls = New String(-1) {}
        Me.chk026MEN050F030.Location = New System.Drawing.Point(114, 289)
        Me.chk026MEN050F030.Name = "chk026MEN050F030"
        Me.chk026MEN050F030.Size = New System.Drawing.Size(122, 19)
        Me.chk026MEN050F030.TabIndex = 25
        Me.chk026MEN050F030.Text = "頻度1"
        Me.chk026MEN050F030.UseVisualStyleBackColor = True
        '
        'chk027MEN050F030
        '
        Me.chk027MEN050F030.CanInput = False
        Me.chk027MEN050F030.LinkControls = New String(-1) {}
        Me.chk027MEN050F030.Location = New System.Drawing.Point(239, 289)
        Me.chk027MEN050F030.Name = "chk027MEN050F030"
        Me.chk027MEN050F030.Size = New System.Drawing.Size(122, 19)
        Me.chk027MEN050F030.TabIndex = 26
        Me.chk027MEN050F030.Text = "頻度2"
        Me.chk027MEN050F030.UseVisualStyleBackColor = True
        '
        'chk028MEN050F030
        '
        Me.chk028MEN050F030.CanInput = False
        Me.chk028MEN050F030.LinkControls = New String(-1) {}
        Me.chk028MEN050F030.Location = New System.Drawing.Point(364, 289)
        Me.chk028MEN050F030.Name = "chk028MEN050F030"
        Me.chk028MEN050F030.Size = New System.Drawing.Size(122, 19)
        Me.chk028MEN050F030.TabIndex = 27
        Me.chk028MEN050F030.Text = "頻度3"
        Me.chk028MEN050F030.UseVisualStyleBackColor = True
        '
        'chk029MEN050F030
        '
        Me.chk029MEN050F030.CanInput = False
        Me.chk029MEN050F030.LinkControls = New String(-1) {}
        Me.chk029MEN050F030.Location = New System.Drawing.Point(489, 289)
        Me.chk029MEN050F030.Name = "chk029MEN050F030"
        Me.chk029MEN050F030.Size = New System.Drawing.Size(122, 19)
        Me.chk029MEN050F030.TabIndex = 28
        Me.chk029MEN050F030.Text = "頻度4"
        Me.chk029MEN050F030.UseVisualStyleBackColor = True
        '
        'chk030MEN050F030
        '
        Me.chk030MEN050F030.CanInput = False
        Me.chk030MEN050F030.LinkControls = New String(-1) {}
        Me.chk030MEN050F030.Location = New System.Drawing.Point(614, 289)
        Me.chk030MEN050F030.Name = "chk030MEN050F030"
        Me.chk030MEN050F030.Size = New System.Drawing.Size(122, 19)
        Me.chk030MEN050F030.TabIndex = 29
        Me.chk030MEN050F030.Text = "頻度5"
        Me.chk030MEN050F030.UseVisualStyleBackColor = True
        '
        'lbl031MEN050F030
        '
        Me.lbl031MEN050F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl031MEN050F030.Location = New System.Drawing.Point(407, 364)
        Me.lbl031MEN050F030.Name = "lbl031MEN050F030"
        Me.lbl031MEN050F030.Size = New System.Drawing.Size(69, 48)
        Me.lbl031MEN050F030.TabIndex = 1
        Me.lbl031MEN050F030.Text = "↓"
        '
        'grp032MEN050F030
        '
        Me.grp032MEN050F030.Controls.Add(Me.lbl033MEN050F030)
        Me.grp032MEN050F030.Controls.Add(Me.lbl034MEN050F030)
        Me.grp032MEN050F030.Controls.Add(Me.lbl035MEN050F030)
        Me.grp032MEN050F030.Controls.Add(Me.lbl036MEN050F030)
        Me.grp032MEN050F030.Controls.Add(Me.lbl037MEN050F030)
        Me.grp032MEN050F030.Controls.Add(Me.lbl038MEN050F030)
        Me.grp032MEN050F030.Controls.Add(Me.txt039MEN050F030)
        Me.grp032MEN050F030.Controls.Add(Me.lbl040MEN050F030)
        Me.grp032MEN050F030.Controls.Add(Me.txt041MEN050F030)
        Me.grp032MEN050F030.Controls.Add(Me.chk042MEN050F030)
        Me.grp032MEN050F030.Controls.Add(Me.chk043MEN050F030)
        Me.grp032MEN050F030.Controls.Add(Me.chk044MEN050F030)
        Me.grp032MEN050F030.Controls.Add(Me.chk045MEN050F030)
        Me.grp032MEN050F030.Controls.Add(Me.chk046MEN050F030)
        Me.grp032MEN050F030.Location = New System.Drawing.Point(2, 406)
        Me.grp032MEN050F030.Name = "grp032MEN050F030"
        Me.grp032MEN050F030.Size = New System.Drawing.Size(858, 170)
        Me.grp032MEN050F030.TabIndex = 2
        Me.grp032MEN050F030.TabStop = False
        '
        'lbl033MEN050F030
        '
        Me.lbl033MEN050F030.Location = New System.Drawing.Point(221, 17)
        Me.lbl033MEN050F030.Name = "lbl033MEN050F030"
        Me.lbl033MEN050F030.Size = New System.Drawing.Size(103, 15)
        Me.lbl033MEN050F030.TabIndex = 31
        Me.lbl033MEN050F030.Text = "ＩＣＤ９ＣＭ"
        '
        'lbl034MEN050F030
        '
        Me.lbl034MEN050F030.AutoEllipsis = True
        Me.lbl034MEN050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl034MEN050F030.Location = New System.Drawing.Point(325, 14)
        Me.lbl034MEN050F030.Name = "lbl034MEN050F030"
        Me.lbl034MEN050F030.Size = New System.Drawing.Size(53, 21)
        Me.lbl034MEN050F030.TabIndex = 32
        Me.lbl034MEN050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl035MEN050F030
        '
        Me.lbl035MEN050F030.Location = New System.Drawing.Point(6, 17)
        Me.lbl035MEN050F030.Name = "lbl035MEN050F030"
        Me.lbl035MEN050F030.Size = New System.Drawing.Size(103, 15)
        Me.lbl035MEN050F030.TabIndex = 33
        Me.lbl035MEN050F030.Text = "  管理番号"
        '
        'lbl036MEN050F030
        '
        Me.lbl036MEN050F030.AutoEllipsis = True
        Me.lbl036MEN050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl036MEN050F030.Location = New System.Drawing.Point(111, 14)
        Me.lbl036MEN050F030.Name = "lbl036MEN050F030"
        Me.lbl036MEN050F030.Size = New System.Drawing.Size(19, 21)
        Me.lbl036MEN050F030.TabIndex = 34
        Me.lbl036MEN050F030.Text = "U"
        Me.lbl036MEN050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl037MEN050F030
        '
        Me.lbl037MEN050F030.AutoEllipsis = True
        Me.lbl037MEN050F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl037MEN050F030.Location = New System.Drawing.Point(133, 14)
        Me.lbl037MEN050F030.Name = "lbl037MEN050F030"
        Me.lbl037MEN050F030.Size = New System.Drawing.Size(66, 21)
        Me.lbl037MEN050F030.TabIndex = 35
        Me.lbl037MEN050F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl038MEN050F030
        '
        Me.lbl038MEN050F030.Location = New System.Drawing.Point(6, 41)
        Me.lbl038MEN050F030.Name = "lbl038MEN050F030"
        Me.lbl038MEN050F030.Size = New System.Drawing.Size(103, 15)
        Me.lbl038MEN050F030.TabIndex = 36
        Me.lbl038MEN050F030.Text = "   手術名"
        '
        'txt039MEN050F030
        '
        Me.txt039MEN050F030.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt039MEN050F030.Location = New System.Drawing.Point(111, 38)
        Me.txt039MEN050F030.MaxLength = 200
        Me.txt039MEN050F030.Multiline = True
        Me.txt039MEN050F030.Name = "txt039MEN050F030"
        Me.txt039MEN050F030.Size = New System.Drawing.Size(739, 52)
        Me.txt039MEN050F030.TabIndex = 37
        '
        'lbl040MEN050F030
        '
        Me.lbl040MEN050F030.Location = New System.Drawing.Point(6, 91)
        Me.lbl040MEN050F030.Name = "lbl040MEN050F030"
        Me.lbl040MEN050F030.Size = New System.Drawing.Size(103, 15)
        Me.lbl040MEN050F030.TabIndex = 38
        Me.lbl040MEN050F030.Text = " 手術名カナ"
        '
        'txt041MEN050F030
        '
        Me.txt041MEN050F030.ImeMode = System.Windows.Forms.ImeMode.Katakana
        Me.txt041MEN050F030.Location = New System.Drawing.Point(111, 92)
        Me.txt041MEN050F030.MaxLength = 200
        Me.txt041MEN050F030.Multiline = True
        Me.txt041MEN050F030.Name = "txt041MEN050F030"
        Me.txt041MEN050F030.Size = New System.Drawing.Size(739, 52)
        Me.txt041MEN050F030.TabIndex = 39
        '
        'chk042MEN050F030
        '
        Me.chk042MEN050F030.LinkControls = New String(-1) {}
        Me.chk042MEN050F030.Location = New System.Drawing.Point(114, 147)
        Me.chk042MEN050F030.Name = "chk042MEN050F030"
        Me.chk042MEN050F030.Size = New System.Drawing.Size(122, 19)
        Me.chk042MEN050F030.TabIndex = 40
        Me.chk042MEN050F030.Text = "頻度1"
        Me.chk042MEN050F030.UseVisualStyleBackColor = True
        '
        'chk043MEN050F030
        '
        Me.chk043MEN050F030.LinkControls = New String(-1) {}
        Me.chk043MEN050F030.Location = New System.Drawing.Point(239, 147)
        Me.chk043MEN050F030.Name = "chk043MEN050F030"
        Me.chk043MEN050F030.Size = New System.Drawing.Size(122, 19)
        Me.chk043MEN050F030.TabIndex = 41
        Me.chk043MEN050F030.Text = "頻度2"
        Me.chk043MEN050F030.UseVisualStyleBackColor = True
        '
        'chk044MEN050F030
        '
        Me.chk044MEN050F030.LinkControls = New String(-1) {}
        Me.chk044MEN050F030.Location = New System.Drawing.Point(364, 147)
        Me.chk044MEN050F030.Name = "chk044MEN050F030"
        Me.chk044MEN050F030.Size = New System.Drawing.Size(122, 19)
        Me.chk044MEN050F030.TabIndex = 42
        Me.chk044MEN050F030.Text = "頻度3"
        Me.chk044MEN050F030.UseVisualStyleBackColor = True
        '
        'chk045MEN050F030
        '
        Me.chk045MEN050F030.LinkControls = New String(-1) {}
        Me.chk045MEN050F030.Location = New System.Drawing.Point(489, 147)
        Me.chk045MEN050F030.Name = "chk045MEN050F030"
        Me.chk045MEN050F030.Size = New System.Drawing.Size(122, 19)
        Me.chk045MEN050F030.TabIndex = 43
        Me.chk045MEN050F030.Text = "頻度4"
        Me.chk045MEN050F030.UseVisualStyleBackColor = True
        '
        'chk046MEN050F030
        '
        Me.chk046MEN050F030.LinkControls = New String(-1) {}
        Me.chk046MEN050F030.Location = New System.Drawing.Point(614, 147)
        Me.chk046MEN050F030.Name = "chk046MEN050F030"
        Me.chk046MEN050F030.Size = New System.Drawing.Size(122, 19)
        Me.chk046MEN050F030.TabIndex = 44
        Me.chk046MEN050F030.Text = "頻度5"
        Me.chk046MEN050F030.UseVisualStyleBackColor = True
        '
        'MEN050F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(861, 601)
        Me.Controls.Add(Me.grp001MEN050F030)
        Me.Controls.Add(Me.lbl031MEN050F030)
        Me.Controls.Add(Me.grp032MEN050F030)
        Me.Name = "MEN050F030"
        Me.Text = "手術名マスタ追加"
        Me.Title = "手 術 名 マ ス タ 追 加"
        Me.Controls.SetChildIndex(Me.grp032MEN050F030, 0)
        Me.Controls.SetChildIndex(Me.lbl031MEN050F030, 0)
        Me.Controls.SetChildIndex(Me.grp001MEN050F030, 0)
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
        Me.grp001MEN050F030.ResumeLayout(False)
        Me.grp032MEN050F030.ResumeLayout(False)
        Me.grp032MEN050F030.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grp032MEN050F030 As System.Windows.Forms.GroupBox
    Private WithEvents lbl002MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl005MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl007MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl009MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl011MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl014MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl017MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl020MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl022MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl024MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl033MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl035MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl038MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl040MEN050F030 As System.Windows.Forms.Label
    Private WithEvents grp001MEN050F030 As System.Windows.Forms.GroupBox
    Private WithEvents lbl003MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl004MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl006MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl008MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl010MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl012MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl013MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl015MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl016MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl018MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl019MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl021MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl023MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl025MEN050F030 As System.Windows.Forms.Label
    Private WithEvents chk026MEN050F030 As XCM.BT_CheckBox
    Private WithEvents chk027MEN050F030 As XCM.BT_CheckBox
    Private WithEvents chk028MEN050F030 As XCM.BT_CheckBox
    Private WithEvents chk029MEN050F030 As XCM.BT_CheckBox
    Private WithEvents chk030MEN050F030 As XCM.BT_CheckBox
    Private WithEvents lbl031MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl034MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl036MEN050F030 As System.Windows.Forms.Label
    Private WithEvents lbl037MEN050F030 As System.Windows.Forms.Label
    Private WithEvents txt039MEN050F030 As XCM.BT_TextBox
    Private WithEvents txt041MEN050F030 As XCM.BT_TextBox
    Private WithEvents chk042MEN050F030 As XCM.BT_CheckBox
    Private WithEvents chk043MEN050F030 As XCM.BT_CheckBox
    Private WithEvents chk044MEN050F030 As XCM.BT_CheckBox
    Private WithEvents chk045MEN050F030 As XCM.BT_CheckBox
    Private WithEvents chk046MEN050F030 As XCM.BT_CheckBox
End Class
