<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN100F020
    Inherits MEN.MEN000F010

    'Form は、Dispose を上書きしてコンポーネントの一覧をクリーンアップします。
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grp001MEN100F020 = New System.Windows.Forms.GroupBox
        Me.lbl032MEN100F020 = New System.Windows.Forms.Label
        Me.lbl031MEN100F020 = New System.Windows.Forms.Label
        Me.lbl030MEN100F020 = New System.Windows.Forms.Label
        Me.lbl029MEN100F020 = New System.Windows.Forms.Label
        Me.lbl028MEN100F020 = New System.Windows.Forms.Label
        Me.lbl027MEN100F020 = New System.Windows.Forms.Label
        Me.lbl026MEN100F020 = New System.Windows.Forms.Label
        Me.lbl025MEN100F020 = New System.Windows.Forms.Label
        Me.lbl024MEN100F020 = New System.Windows.Forms.Label
        Me.lbl023MEN100F020 = New System.Windows.Forms.Label
        Me.lbl022MEN100F020 = New System.Windows.Forms.Label
        Me.lbl021MEN100F020 = New System.Windows.Forms.Label
        Me.chk020MEN100F020 = New XCM.BT_CheckBox
        Me.chk019MEN100F020 = New XCM.BT_CheckBox
        Me.chk018MEN100F020 = New XCM.BT_CheckBox
        Me.lbl017MEN100F020 = New System.Windows.Forms.Label
        Me.lbl016MEN100F020 = New System.Windows.Forms.Label
        Me.lbl015MEN100F020 = New System.Windows.Forms.Label
        Me.lbl014MEN100F020 = New System.Windows.Forms.Label
        Me.lbl013MEN100F020 = New System.Windows.Forms.Label
        Me.lbl012MEN100F020 = New System.Windows.Forms.Label
        Me.lbl011MEN100F020 = New System.Windows.Forms.Label
        Me.lbl010MEN100F020 = New System.Windows.Forms.Label
        Me.lbl009MEN100F020 = New System.Windows.Forms.Label
        Me.lbl008MEN100F020 = New System.Windows.Forms.Label
        Me.lbl007MEN100F020 = New System.Windows.Forms.Label
        Me.lbl006MEN100F020 = New System.Windows.Forms.Label
        Me.lbl005MEN100F020 = New System.Windows.Forms.Label
        Me.lbl004MEN100F020 = New System.Windows.Forms.Label
        Me.lbl003MEN100F020 = New System.Windows.Forms.Label
        Me.lbl002MEN100F020 = New System.Windows.Forms.Label
        Me.lbl033MEN100F020 = New System.Windows.Forms.Label
        Me.txt034MEN100F020 = New XCM.BT_TextBox
        Me.lbl035MEN100F020 = New System.Windows.Forms.Label
        Me.dte036MEN100F020 = New XCM.BT_Date
        Me.lbl037MEN100F020 = New System.Windows.Forms.Label
        Me.msk038MEN100F020 = New XCM.BT_Mask
        Me.lbl039MEN100F020 = New System.Windows.Forms.Label
        Me.num040MEN100F020 = New XCM.BT_Number
        Me.lbl041MEN100F020 = New System.Windows.Forms.Label
        Me.cmb042MEN100F020 = New XCM.BT_MultiComboBox
        Me.lbl043MEN100F020 = New System.Windows.Forms.Label
        Me.lbl044MEN100F020 = New System.Windows.Forms.Label
        Me.cmb045MEN100F020 = New XCM.BT_MultiComboBox
        Me.lbl046MEN100F020 = New System.Windows.Forms.Label
        Me.lbl047MEN100F020 = New System.Windows.Forms.Label
        Me.txt048MEN100F020 = New XCM.BT_TextBox
        Me.lbl049MEN100F020 = New System.Windows.Forms.Label
        Me.cmb050MEN100F020 = New XCM.BT_MultiComboBox
        Me.lbl051MEN100F020 = New System.Windows.Forms.Label
        Me.lbl052MEN100F020 = New System.Windows.Forms.Label
        Me.cmb053MEN100F020 = New XCM.BT_MultiComboBox
        Me.lbl054MEN100F020 = New System.Windows.Forms.Label
        Me.lbl055MEN100F020 = New System.Windows.Forms.Label
        Me.txt056MEN100F020 = New XCM.BT_TextBox
        Me.lbl057MEN100F020 = New System.Windows.Forms.Label
        Me.lbl058MEN100F020 = New System.Windows.Forms.Label
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp001MEN100F020.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(748, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(337, 35)
        Me.lbl002MEN000F010.Text = "分 娩 児 死 産 情 報"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(337, 35)
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(1577, 4)
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(1577, 29)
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
        Me.btn011MEN000F010.Location = New System.Drawing.Point(1157, 107)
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
        Me.btn015MEN000F010.Location = New System.Drawing.Point(566, 7)
        Me.btn015MEN000F010.Text = "保存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn015MEN000F010.Visible = True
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
        Me.btn018MEN000F010.CausesValidation = True
        Me.btn018MEN000F010.Location = New System.Drawing.Point(656, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(1697, 107)
        '
        'grp001MEN100F020
        '
        Me.grp001MEN100F020.Controls.Add(Me.lbl032MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl031MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl030MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl029MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl028MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl027MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl026MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl025MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl024MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl023MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl022MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl021MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.chk020MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.chk019MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.chk018MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl017MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl016MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl015MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl014MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl013MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl012MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl011MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl010MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl009MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl008MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl007MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl006MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl005MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl004MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl003MEN100F020)
        Me.grp001MEN100F020.Controls.Add(Me.lbl002MEN100F020)
        Me.grp001MEN100F020.Location = New System.Drawing.Point(10, 53)
        Me.grp001MEN100F020.Name = "grp001MEN100F020"
        Me.grp001MEN100F020.Size = New System.Drawing.Size(729, 137)
        Me.grp001MEN100F020.TabIndex = 0
        Me.grp001MEN100F020.TabStop = False
        '
        'lbl032MEN100F020
        '
        Me.lbl032MEN100F020.AutoEllipsis = True
        Me.lbl032MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl032MEN100F020.Location = New System.Drawing.Point(546, 109)
        Me.lbl032MEN100F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl032MEN100F020.Name = "lbl032MEN100F020"
        Me.lbl032MEN100F020.Size = New System.Drawing.Size(169, 20)
        Me.lbl032MEN100F020.TabIndex = 30
        Me.lbl032MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl031MEN100F020
        '
        Me.lbl031MEN100F020.AutoEllipsis = True
        Me.lbl031MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl031MEN100F020.Location = New System.Drawing.Point(503, 109)
        Me.lbl031MEN100F020.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl031MEN100F020.Name = "lbl031MEN100F020"
        Me.lbl031MEN100F020.Size = New System.Drawing.Size(40, 20)
        Me.lbl031MEN100F020.TabIndex = 29
        Me.lbl031MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl030MEN100F020
        '
        Me.lbl030MEN100F020.Location = New System.Drawing.Point(397, 111)
        Me.lbl030MEN100F020.Name = "lbl030MEN100F020"
        Me.lbl030MEN100F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl030MEN100F020.TabIndex = 28
        Me.lbl030MEN100F020.Text = "分娩様式"
        '
        'lbl029MEN100F020
        '
        Me.lbl029MEN100F020.AutoEllipsis = True
        Me.lbl029MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl029MEN100F020.Location = New System.Drawing.Point(546, 85)
        Me.lbl029MEN100F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl029MEN100F020.Name = "lbl029MEN100F020"
        Me.lbl029MEN100F020.Size = New System.Drawing.Size(169, 20)
        Me.lbl029MEN100F020.TabIndex = 27
        Me.lbl029MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl028MEN100F020
        '
        Me.lbl028MEN100F020.AutoEllipsis = True
        Me.lbl028MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl028MEN100F020.Location = New System.Drawing.Point(503, 85)
        Me.lbl028MEN100F020.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl028MEN100F020.Name = "lbl028MEN100F020"
        Me.lbl028MEN100F020.Size = New System.Drawing.Size(40, 20)
        Me.lbl028MEN100F020.TabIndex = 26
        Me.lbl028MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl027MEN100F020
        '
        Me.lbl027MEN100F020.Location = New System.Drawing.Point(397, 87)
        Me.lbl027MEN100F020.Name = "lbl027MEN100F020"
        Me.lbl027MEN100F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl027MEN100F020.TabIndex = 25
        Me.lbl027MEN100F020.Text = "分娩様式"
        '
        'lbl026MEN100F020
        '
        Me.lbl026MEN100F020.AutoEllipsis = True
        Me.lbl026MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl026MEN100F020.Location = New System.Drawing.Point(546, 61)
        Me.lbl026MEN100F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl026MEN100F020.Name = "lbl026MEN100F020"
        Me.lbl026MEN100F020.Size = New System.Drawing.Size(169, 20)
        Me.lbl026MEN100F020.TabIndex = 24
        Me.lbl026MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl025MEN100F020
        '
        Me.lbl025MEN100F020.AutoEllipsis = True
        Me.lbl025MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl025MEN100F020.Location = New System.Drawing.Point(503, 61)
        Me.lbl025MEN100F020.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl025MEN100F020.Name = "lbl025MEN100F020"
        Me.lbl025MEN100F020.Size = New System.Drawing.Size(40, 20)
        Me.lbl025MEN100F020.TabIndex = 23
        Me.lbl025MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl024MEN100F020
        '
        Me.lbl024MEN100F020.Location = New System.Drawing.Point(397, 63)
        Me.lbl024MEN100F020.Name = "lbl024MEN100F020"
        Me.lbl024MEN100F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl024MEN100F020.TabIndex = 22
        Me.lbl024MEN100F020.Text = "分娩様式"
        '
        'lbl023MEN100F020
        '
        Me.lbl023MEN100F020.AutoEllipsis = True
        Me.lbl023MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl023MEN100F020.Location = New System.Drawing.Point(546, 37)
        Me.lbl023MEN100F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl023MEN100F020.Name = "lbl023MEN100F020"
        Me.lbl023MEN100F020.Size = New System.Drawing.Size(169, 20)
        Me.lbl023MEN100F020.TabIndex = 21
        Me.lbl023MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl022MEN100F020
        '
        Me.lbl022MEN100F020.AutoEllipsis = True
        Me.lbl022MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl022MEN100F020.Location = New System.Drawing.Point(503, 37)
        Me.lbl022MEN100F020.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl022MEN100F020.Name = "lbl022MEN100F020"
        Me.lbl022MEN100F020.Size = New System.Drawing.Size(40, 20)
        Me.lbl022MEN100F020.TabIndex = 20
        Me.lbl022MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl021MEN100F020
        '
        Me.lbl021MEN100F020.Location = New System.Drawing.Point(397, 39)
        Me.lbl021MEN100F020.Name = "lbl021MEN100F020"
        Me.lbl021MEN100F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl021MEN100F020.TabIndex = 19
        Me.lbl021MEN100F020.Text = "分娩様式"
        '
        'chk020MEN100F020
        '
        Me.chk020MEN100F020.CanInput = False
        Me.chk020MEN100F020.LinkControls = New String(-1) {}
        Me.chk020MEN100F020.Location = New System.Drawing.Point(327, 86)
        Me.chk020MEN100F020.Name = "chk020MEN100F020"
        Me.chk020MEN100F020.Size = New System.Drawing.Size(58, 19)
        Me.chk020MEN100F020.TabIndex = 18
        Me.chk020MEN100F020.TabStop = False
        Me.chk020MEN100F020.Text = "死産"
        '
        'chk019MEN100F020
        '
        Me.chk019MEN100F020.CanInput = False
        Me.chk019MEN100F020.LinkControls = New String(-1) {}
        Me.chk019MEN100F020.Location = New System.Drawing.Point(262, 86)
        Me.chk019MEN100F020.Name = "chk019MEN100F020"
        Me.chk019MEN100F020.Size = New System.Drawing.Size(58, 19)
        Me.chk019MEN100F020.TabIndex = 17
        Me.chk019MEN100F020.TabStop = False
        Me.chk019MEN100F020.Text = "奇形"
        '
        'chk018MEN100F020
        '
        Me.chk018MEN100F020.CanInput = False
        Me.chk018MEN100F020.LinkControls = New String(-1) {}
        Me.chk018MEN100F020.Location = New System.Drawing.Point(197, 86)
        Me.chk018MEN100F020.Name = "chk018MEN100F020"
        Me.chk018MEN100F020.Size = New System.Drawing.Size(58, 19)
        Me.chk018MEN100F020.TabIndex = 16
        Me.chk018MEN100F020.TabStop = False
        Me.chk018MEN100F020.Text = "未熟"
        '
        'lbl017MEN100F020
        '
        Me.lbl017MEN100F020.AutoEllipsis = True
        Me.lbl017MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl017MEN100F020.Location = New System.Drawing.Point(325, 61)
        Me.lbl017MEN100F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl017MEN100F020.Name = "lbl017MEN100F020"
        Me.lbl017MEN100F020.Size = New System.Drawing.Size(40, 20)
        Me.lbl017MEN100F020.TabIndex = 15
        Me.lbl017MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl016MEN100F020
        '
        Me.lbl016MEN100F020.AutoEllipsis = True
        Me.lbl016MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl016MEN100F020.Location = New System.Drawing.Point(282, 61)
        Me.lbl016MEN100F020.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl016MEN100F020.Name = "lbl016MEN100F020"
        Me.lbl016MEN100F020.Size = New System.Drawing.Size(40, 20)
        Me.lbl016MEN100F020.TabIndex = 14
        Me.lbl016MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl015MEN100F020
        '
        Me.lbl015MEN100F020.Location = New System.Drawing.Point(194, 63)
        Me.lbl015MEN100F020.Name = "lbl015MEN100F020"
        Me.lbl015MEN100F020.Size = New System.Drawing.Size(87, 15)
        Me.lbl015MEN100F020.TabIndex = 13
        Me.lbl015MEN100F020.Text = "アプガー５"
        '
        'lbl014MEN100F020
        '
        Me.lbl014MEN100F020.AutoEllipsis = True
        Me.lbl014MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl014MEN100F020.Location = New System.Drawing.Point(325, 37)
        Me.lbl014MEN100F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl014MEN100F020.Name = "lbl014MEN100F020"
        Me.lbl014MEN100F020.Size = New System.Drawing.Size(40, 20)
        Me.lbl014MEN100F020.TabIndex = 12
        Me.lbl014MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl013MEN100F020
        '
        Me.lbl013MEN100F020.AutoEllipsis = True
        Me.lbl013MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl013MEN100F020.Location = New System.Drawing.Point(282, 37)
        Me.lbl013MEN100F020.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl013MEN100F020.Name = "lbl013MEN100F020"
        Me.lbl013MEN100F020.Size = New System.Drawing.Size(40, 20)
        Me.lbl013MEN100F020.TabIndex = 11
        Me.lbl013MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl012MEN100F020
        '
        Me.lbl012MEN100F020.Location = New System.Drawing.Point(194, 39)
        Me.lbl012MEN100F020.Name = "lbl012MEN100F020"
        Me.lbl012MEN100F020.Size = New System.Drawing.Size(87, 15)
        Me.lbl012MEN100F020.TabIndex = 10
        Me.lbl012MEN100F020.Text = "アプガー１"
        '
        'lbl011MEN100F020
        '
        Me.lbl011MEN100F020.Location = New System.Drawing.Point(147, 86)
        Me.lbl011MEN100F020.Name = "lbl011MEN100F020"
        Me.lbl011MEN100F020.Size = New System.Drawing.Size(15, 15)
        Me.lbl011MEN100F020.TabIndex = 9
        Me.lbl011MEN100F020.Text = "g"
        '
        'lbl010MEN100F020
        '
        Me.lbl010MEN100F020.AutoEllipsis = True
        Me.lbl010MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl010MEN100F020.Location = New System.Drawing.Point(95, 84)
        Me.lbl010MEN100F020.Name = "lbl010MEN100F020"
        Me.lbl010MEN100F020.Size = New System.Drawing.Size(50, 20)
        Me.lbl010MEN100F020.TabIndex = 8
        Me.lbl010MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl009MEN100F020
        '
        Me.lbl009MEN100F020.Location = New System.Drawing.Point(9, 86)
        Me.lbl009MEN100F020.Name = "lbl009MEN100F020"
        Me.lbl009MEN100F020.Size = New System.Drawing.Size(87, 15)
        Me.lbl009MEN100F020.TabIndex = 7
        Me.lbl009MEN100F020.Text = "  体  重"
        '
        'lbl008MEN100F020
        '
        Me.lbl008MEN100F020.Location = New System.Drawing.Point(147, 62)
        Me.lbl008MEN100F020.Name = "lbl008MEN100F020"
        Me.lbl008MEN100F020.Size = New System.Drawing.Size(23, 15)
        Me.lbl008MEN100F020.TabIndex = 6
        Me.lbl008MEN100F020.Text = "cm"
        '
        'lbl007MEN100F020
        '
        Me.lbl007MEN100F020.AutoEllipsis = True
        Me.lbl007MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl007MEN100F020.Location = New System.Drawing.Point(95, 60)
        Me.lbl007MEN100F020.Name = "lbl007MEN100F020"
        Me.lbl007MEN100F020.Size = New System.Drawing.Size(50, 20)
        Me.lbl007MEN100F020.TabIndex = 5
        Me.lbl007MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl006MEN100F020
        '
        Me.lbl006MEN100F020.Location = New System.Drawing.Point(9, 62)
        Me.lbl006MEN100F020.Name = "lbl006MEN100F020"
        Me.lbl006MEN100F020.Size = New System.Drawing.Size(87, 15)
        Me.lbl006MEN100F020.TabIndex = 4
        Me.lbl006MEN100F020.Text = "  身  長"
        '
        'lbl005MEN100F020
        '
        Me.lbl005MEN100F020.AutoEllipsis = True
        Me.lbl005MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl005MEN100F020.Location = New System.Drawing.Point(138, 36)
        Me.lbl005MEN100F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl005MEN100F020.Name = "lbl005MEN100F020"
        Me.lbl005MEN100F020.Size = New System.Drawing.Size(40, 20)
        Me.lbl005MEN100F020.TabIndex = 3
        Me.lbl005MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl004MEN100F020
        '
        Me.lbl004MEN100F020.AutoEllipsis = True
        Me.lbl004MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl004MEN100F020.Location = New System.Drawing.Point(95, 36)
        Me.lbl004MEN100F020.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl004MEN100F020.Name = "lbl004MEN100F020"
        Me.lbl004MEN100F020.Size = New System.Drawing.Size(40, 20)
        Me.lbl004MEN100F020.TabIndex = 2
        Me.lbl004MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl003MEN100F020
        '
        Me.lbl003MEN100F020.Location = New System.Drawing.Point(9, 38)
        Me.lbl003MEN100F020.Name = "lbl003MEN100F020"
        Me.lbl003MEN100F020.Size = New System.Drawing.Size(87, 15)
        Me.lbl003MEN100F020.TabIndex = 1
        Me.lbl003MEN100F020.Text = "  性  別"
        '
        'lbl002MEN100F020
        '
        Me.lbl002MEN100F020.AutoSize = True
        Me.lbl002MEN100F020.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl002MEN100F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002MEN100F020.ForeColor = System.Drawing.Color.Blue
        Me.lbl002MEN100F020.Location = New System.Drawing.Point(8, 13)
        Me.lbl002MEN100F020.Name = "lbl002MEN100F020"
        Me.lbl002MEN100F020.Size = New System.Drawing.Size(116, 21)
        Me.lbl002MEN100F020.TabIndex = 0
        Me.lbl002MEN100F020.Text = "分娩児情報"
        '
        'lbl033MEN100F020
        '
        Me.lbl033MEN100F020.Location = New System.Drawing.Point(19, 198)
        Me.lbl033MEN100F020.Name = "lbl033MEN100F020"
        Me.lbl033MEN100F020.Size = New System.Drawing.Size(87, 15)
        Me.lbl033MEN100F020.TabIndex = 1
        Me.lbl033MEN100F020.Text = " 死産番号"
        '
        'txt034MEN100F020
        '
        Me.txt034MEN100F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt034MEN100F020.Location = New System.Drawing.Point(108, 194)
        Me.txt034MEN100F020.MaxLength = 10
        Me.txt034MEN100F020.Name = "txt034MEN100F020"
        Me.txt034MEN100F020.Size = New System.Drawing.Size(88, 22)
        Me.txt034MEN100F020.TabIndex = 2
        '
        'lbl035MEN100F020
        '
        Me.lbl035MEN100F020.Location = New System.Drawing.Point(19, 221)
        Me.lbl035MEN100F020.Name = "lbl035MEN100F020"
        Me.lbl035MEN100F020.Size = New System.Drawing.Size(87, 15)
        Me.lbl035MEN100F020.TabIndex = 3
        Me.lbl035MEN100F020.Text = "  死産日"
        '
        'dte036MEN100F020
        '
        Me.dte036MEN100F020.DateValue = New Date(0L)
        Me.dte036MEN100F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte036MEN100F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte036MEN100F020.Location = New System.Drawing.Point(108, 217)
        Me.dte036MEN100F020.Name = "dte036MEN100F020"
        Me.dte036MEN100F020.Size = New System.Drawing.Size(111, 24)
        Me.dte036MEN100F020.TabIndex = 4
        '
        'lbl037MEN100F020
        '
        Me.lbl037MEN100F020.Location = New System.Drawing.Point(231, 221)
        Me.lbl037MEN100F020.Name = "lbl037MEN100F020"
        Me.lbl037MEN100F020.Size = New System.Drawing.Size(45, 15)
        Me.lbl037MEN100F020.TabIndex = 5
        Me.lbl037MEN100F020.Text = "時刻"
        '
        'msk038MEN100F020
        '
        Me.msk038MEN100F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk038MEN100F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk038MEN100F020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk038MEN100F020.Location = New System.Drawing.Point(277, 218)
        Me.msk038MEN100F020.Mask = "99:99"
        Me.msk038MEN100F020.MaskMode = XCM.BT_Mask.Enm_MaskMode.eTime
        Me.msk038MEN100F020.Name = "msk038MEN100F020"
        Me.msk038MEN100F020.ResetOnSpace = False
        Me.msk038MEN100F020.Size = New System.Drawing.Size(48, 22)
        Me.msk038MEN100F020.TabIndex = 6
        Me.msk038MEN100F020.ValidatingType = GetType(System.DateTime)
        '
        'lbl039MEN100F020
        '
        Me.lbl039MEN100F020.Location = New System.Drawing.Point(19, 246)
        Me.lbl039MEN100F020.Name = "lbl039MEN100F020"
        Me.lbl039MEN100F020.Size = New System.Drawing.Size(87, 15)
        Me.lbl039MEN100F020.TabIndex = 7
        Me.lbl039MEN100F020.Text = " 死産週数"
        '
        'num040MEN100F020
        '
        Me.num040MEN100F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num040MEN100F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num040MEN100F020.Location = New System.Drawing.Point(108, 242)
        Me.num040MEN100F020.Maximum = "99"
        Me.num040MEN100F020.MaxLength = 2
        Me.num040MEN100F020.Minimum = "0"
        Me.num040MEN100F020.Name = "num040MEN100F020"
        Me.num040MEN100F020.Size = New System.Drawing.Size(48, 22)
        Me.num040MEN100F020.TabIndex = 8
        Me.num040MEN100F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl041MEN100F020
        '
        Me.lbl041MEN100F020.Location = New System.Drawing.Point(19, 270)
        Me.lbl041MEN100F020.Name = "lbl041MEN100F020"
        Me.lbl041MEN100F020.Size = New System.Drawing.Size(87, 15)
        Me.lbl041MEN100F020.TabIndex = 9
        Me.lbl041MEN100F020.Text = " 死産場所"
        '
        'cmb042MEN100F020
        '
        Me.cmb042MEN100F020.ColWidths = New String() {"2", "20"}
        Me.cmb042MEN100F020.DisplayMember = "SB_LCT_CD"
        Me.cmb042MEN100F020.DisplayMemberEx = "SB_LCT_NM"
        Me.cmb042MEN100F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb042MEN100F020.DropDownWidth = 84
        Me.cmb042MEN100F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb042MEN100F020.FormattingEnabled = True
        Me.cmb042MEN100F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb042MEN100F020.LinkControl = "lbl043MEN100F020"
        Me.cmb042MEN100F020.Location = New System.Drawing.Point(108, 266)
        Me.cmb042MEN100F020.MaxLength = 2
        Me.cmb042MEN100F020.Name = "cmb042MEN100F020"
        Me.cmb042MEN100F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb042MEN100F020.TabIndex = 10
        Me.cmb042MEN100F020.ValueMember = "SB_LCT_CD"
        '
        'lbl043MEN100F020
        '
        Me.lbl043MEN100F020.AutoEllipsis = True
        Me.lbl043MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl043MEN100F020.Location = New System.Drawing.Point(177, 268)
        Me.lbl043MEN100F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl043MEN100F020.Name = "lbl043MEN100F020"
        Me.lbl043MEN100F020.Size = New System.Drawing.Size(169, 20)
        Me.lbl043MEN100F020.TabIndex = 11
        Me.lbl043MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl044MEN100F020
        '
        Me.lbl044MEN100F020.Location = New System.Drawing.Point(19, 295)
        Me.lbl044MEN100F020.Name = "lbl044MEN100F020"
        Me.lbl044MEN100F020.Size = New System.Drawing.Size(87, 15)
        Me.lbl044MEN100F020.TabIndex = 12
        Me.lbl044MEN100F020.Text = " 剖検有無"
        '
        'cmb045MEN100F020
        '
        Me.cmb045MEN100F020.ColWidths = New String() {"2", "6"}
        Me.cmb045MEN100F020.DisplayMember = "CHK_CD"
        Me.cmb045MEN100F020.DisplayMemberEx = "CHK_NM"
        Me.cmb045MEN100F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb045MEN100F020.DropDownWidth = 84
        Me.cmb045MEN100F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb045MEN100F020.FormattingEnabled = True
        Me.cmb045MEN100F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb045MEN100F020.LinkControl = "lbl046MEN100F020"
        Me.cmb045MEN100F020.Location = New System.Drawing.Point(108, 291)
        Me.cmb045MEN100F020.MaxLength = 2
        Me.cmb045MEN100F020.Name = "cmb045MEN100F020"
        Me.cmb045MEN100F020.Size = New System.Drawing.Size(46, 23)
        Me.cmb045MEN100F020.TabIndex = 13
        Me.cmb045MEN100F020.ValueMember = "CHK_CD"
        '
        'lbl046MEN100F020
        '
        Me.lbl046MEN100F020.AutoEllipsis = True
        Me.lbl046MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl046MEN100F020.Location = New System.Drawing.Point(158, 293)
        Me.lbl046MEN100F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl046MEN100F020.Name = "lbl046MEN100F020"
        Me.lbl046MEN100F020.Size = New System.Drawing.Size(40, 20)
        Me.lbl046MEN100F020.TabIndex = 14
        Me.lbl046MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl047MEN100F020
        '
        Me.lbl047MEN100F020.Location = New System.Drawing.Point(231, 295)
        Me.lbl047MEN100F020.Name = "lbl047MEN100F020"
        Me.lbl047MEN100F020.Size = New System.Drawing.Size(75, 15)
        Me.lbl047MEN100F020.TabIndex = 15
        Me.lbl047MEN100F020.Text = "剖検番号"
        '
        'txt048MEN100F020
        '
        Me.txt048MEN100F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt048MEN100F020.Location = New System.Drawing.Point(306, 291)
        Me.txt048MEN100F020.MaxLength = 10
        Me.txt048MEN100F020.Name = "txt048MEN100F020"
        Me.txt048MEN100F020.Size = New System.Drawing.Size(88, 22)
        Me.txt048MEN100F020.TabIndex = 16
        '
        'lbl049MEN100F020
        '
        Me.lbl049MEN100F020.Location = New System.Drawing.Point(19, 320)
        Me.lbl049MEN100F020.Name = "lbl049MEN100F020"
        Me.lbl049MEN100F020.Size = New System.Drawing.Size(87, 15)
        Me.lbl049MEN100F020.TabIndex = 17
        Me.lbl049MEN100F020.Text = " 人工中絶"
        '
        'cmb050MEN100F020
        '
        Me.cmb050MEN100F020.ColWidths = New String() {"2", "6"}
        Me.cmb050MEN100F020.DisplayMember = "CHK_CD"
        Me.cmb050MEN100F020.DisplayMemberEx = "CHK_NM"
        Me.cmb050MEN100F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb050MEN100F020.DropDownWidth = 84
        Me.cmb050MEN100F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb050MEN100F020.FormattingEnabled = True
        Me.cmb050MEN100F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb050MEN100F020.LinkControl = "lbl051MEN100F020"
        Me.cmb050MEN100F020.Location = New System.Drawing.Point(108, 316)
        Me.cmb050MEN100F020.MaxLength = 2
        Me.cmb050MEN100F020.Name = "cmb050MEN100F020"
        Me.cmb050MEN100F020.Size = New System.Drawing.Size(46, 23)
        Me.cmb050MEN100F020.TabIndex = 18
        Me.cmb050MEN100F020.ValueMember = "CHK_CD"
        '
        'lbl051MEN100F020
        '
        Me.lbl051MEN100F020.AutoEllipsis = True
        Me.lbl051MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl051MEN100F020.Location = New System.Drawing.Point(158, 318)
        Me.lbl051MEN100F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl051MEN100F020.Name = "lbl051MEN100F020"
        Me.lbl051MEN100F020.Size = New System.Drawing.Size(40, 20)
        Me.lbl051MEN100F020.TabIndex = 19
        Me.lbl051MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl052MEN100F020
        '
        Me.lbl052MEN100F020.Location = New System.Drawing.Point(19, 345)
        Me.lbl052MEN100F020.Name = "lbl052MEN100F020"
        Me.lbl052MEN100F020.Size = New System.Drawing.Size(87, 15)
        Me.lbl052MEN100F020.TabIndex = 20
        Me.lbl052MEN100F020.Text = "母体合併症"
        '
        'cmb053MEN100F020
        '
        Me.cmb053MEN100F020.ColWidths = New String() {"2", "6"}
        Me.cmb053MEN100F020.DisplayMember = "CHK_CD"
        Me.cmb053MEN100F020.DisplayMemberEx = "CHK_NM"
        Me.cmb053MEN100F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb053MEN100F020.DropDownWidth = 84
        Me.cmb053MEN100F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb053MEN100F020.FormattingEnabled = True
        Me.cmb053MEN100F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb053MEN100F020.LinkControl = "lbl054MEN100F020"
        Me.cmb053MEN100F020.Location = New System.Drawing.Point(108, 341)
        Me.cmb053MEN100F020.MaxLength = 2
        Me.cmb053MEN100F020.Name = "cmb053MEN100F020"
        Me.cmb053MEN100F020.Size = New System.Drawing.Size(46, 23)
        Me.cmb053MEN100F020.TabIndex = 21
        Me.cmb053MEN100F020.ValueMember = "CHK_CD"
        '
        'lbl054MEN100F020
        '
        Me.lbl054MEN100F020.AutoEllipsis = True
        Me.lbl054MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl054MEN100F020.Location = New System.Drawing.Point(158, 343)
        Me.lbl054MEN100F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl054MEN100F020.Name = "lbl054MEN100F020"
        Me.lbl054MEN100F020.Size = New System.Drawing.Size(40, 20)
        Me.lbl054MEN100F020.TabIndex = 22
        Me.lbl054MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl055MEN100F020
        '
        Me.lbl055MEN100F020.Location = New System.Drawing.Point(19, 370)
        Me.lbl055MEN100F020.Name = "lbl055MEN100F020"
        Me.lbl055MEN100F020.Size = New System.Drawing.Size(87, 15)
        Me.lbl055MEN100F020.TabIndex = 23
        Me.lbl055MEN100F020.Text = " コメント"
        '
        'txt056MEN100F020
        '
        Me.txt056MEN100F020.ImeMode = System.Windows.Forms.ImeMode.On
        Me.txt056MEN100F020.Location = New System.Drawing.Point(108, 366)
        Me.txt056MEN100F020.MaxLength = 20
        Me.txt056MEN100F020.Name = "txt056MEN100F020"
        Me.txt056MEN100F020.Size = New System.Drawing.Size(330, 22)
        Me.txt056MEN100F020.TabIndex = 24
        '
        'lbl057MEN100F020
        '
        Me.lbl057MEN100F020.Location = New System.Drawing.Point(546, 368)
        Me.lbl057MEN100F020.Name = "lbl057MEN100F020"
        Me.lbl057MEN100F020.Size = New System.Drawing.Size(87, 15)
        Me.lbl057MEN100F020.TabIndex = 25
        Me.lbl057MEN100F020.Text = "最終更新日"
        '
        'lbl058MEN100F020
        '
        Me.lbl058MEN100F020.AutoEllipsis = True
        Me.lbl058MEN100F020.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.lbl058MEN100F020.Location = New System.Drawing.Point(635, 366)
        Me.lbl058MEN100F020.Name = "lbl058MEN100F020"
        Me.lbl058MEN100F020.Size = New System.Drawing.Size(90, 20)
        Me.lbl058MEN100F020.TabIndex = 26
        Me.lbl058MEN100F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MEN100F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(748, 418)
        Me.Controls.Add(Me.lbl058MEN100F020)
        Me.Controls.Add(Me.lbl057MEN100F020)
        Me.Controls.Add(Me.txt056MEN100F020)
        Me.Controls.Add(Me.lbl055MEN100F020)
        Me.Controls.Add(Me.lbl054MEN100F020)
        Me.Controls.Add(Me.cmb053MEN100F020)
        Me.Controls.Add(Me.lbl052MEN100F020)
        Me.Controls.Add(Me.lbl051MEN100F020)
        Me.Controls.Add(Me.cmb050MEN100F020)
        Me.Controls.Add(Me.lbl049MEN100F020)
        Me.Controls.Add(Me.txt048MEN100F020)
        Me.Controls.Add(Me.lbl047MEN100F020)
        Me.Controls.Add(Me.lbl046MEN100F020)
        Me.Controls.Add(Me.cmb045MEN100F020)
        Me.Controls.Add(Me.lbl044MEN100F020)
        Me.Controls.Add(Me.lbl043MEN100F020)
        Me.Controls.Add(Me.cmb042MEN100F020)
        Me.Controls.Add(Me.lbl041MEN100F020)
        Me.Controls.Add(Me.num040MEN100F020)
        Me.Controls.Add(Me.lbl039MEN100F020)
        Me.Controls.Add(Me.msk038MEN100F020)
        Me.Controls.Add(Me.lbl037MEN100F020)
        Me.Controls.Add(Me.dte036MEN100F020)
        Me.Controls.Add(Me.lbl035MEN100F020)
        Me.Controls.Add(Me.txt034MEN100F020)
        Me.Controls.Add(Me.lbl033MEN100F020)
        Me.Controls.Add(Me.grp001MEN100F020)
        Me.Name = "MEN100F020"
        Me.Text = "分娩児死産情報"
        Me.Title = "分 娩 児 死 産 情 報"
        Me.Controls.SetChildIndex(Me.grp001MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.lbl033MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.txt034MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.lbl035MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.dte036MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.lbl037MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.msk038MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.lbl039MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.num040MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.lbl041MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.cmb042MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.lbl043MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.lbl044MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.cmb045MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.lbl046MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.lbl047MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.txt048MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.lbl049MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.cmb050MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.lbl051MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.lbl052MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.cmb053MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.lbl054MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.lbl055MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.txt056MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.lbl057MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.lbl058MEN100F020, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn006MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn007MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn008MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn009MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn010MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn011MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn012MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn013MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn014MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn016MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn017MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn019MEN000F010, 0)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp001MEN100F020.ResumeLayout(False)
        Me.grp001MEN100F020.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents grp001MEN100F020 As System.Windows.Forms.GroupBox
    Private WithEvents lbl002MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl003MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl004MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl005MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl006MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl007MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl008MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl009MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl010MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl011MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl012MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl013MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl014MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl015MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl016MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl017MEN100F020 As System.Windows.Forms.Label
    Private WithEvents chk018MEN100F020 As XCM.BT_CheckBox
    Private WithEvents chk019MEN100F020 As XCM.BT_CheckBox
    Private WithEvents chk020MEN100F020 As XCM.BT_CheckBox
    Private WithEvents lbl021MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl022MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl023MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl024MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl025MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl026MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl027MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl028MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl029MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl030MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl031MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl032MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl033MEN100F020 As System.Windows.Forms.Label
    Private WithEvents txt034MEN100F020 As XCM.BT_TextBox
    Private WithEvents lbl035MEN100F020 As System.Windows.Forms.Label
    Private WithEvents dte036MEN100F020 As XCM.BT_Date
    Private WithEvents lbl037MEN100F020 As System.Windows.Forms.Label
    Private WithEvents msk038MEN100F020 As XCM.BT_Mask
    Private WithEvents lbl039MEN100F020 As System.Windows.Forms.Label
    Private WithEvents num040MEN100F020 As XCM.BT_Number
    Private WithEvents lbl041MEN100F020 As System.Windows.Forms.Label
    Private WithEvents cmb042MEN100F020 As XCM.BT_MultiComboBox
    Private WithEvents lbl043MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl044MEN100F020 As System.Windows.Forms.Label
    Private WithEvents cmb045MEN100F020 As XCM.BT_MultiComboBox
    Private WithEvents lbl046MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl047MEN100F020 As System.Windows.Forms.Label
    Private WithEvents txt048MEN100F020 As XCM.BT_TextBox
    Private WithEvents lbl049MEN100F020 As System.Windows.Forms.Label
    Private WithEvents cmb050MEN100F020 As XCM.BT_MultiComboBox
    Private WithEvents lbl051MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl052MEN100F020 As System.Windows.Forms.Label
    Private WithEvents cmb053MEN100F020 As XCM.BT_MultiComboBox
    Private WithEvents lbl054MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl055MEN100F020 As System.Windows.Forms.Label
    Private WithEvents txt056MEN100F020 As XCM.BT_TextBox
    Private WithEvents lbl057MEN100F020 As System.Windows.Forms.Label
    Private WithEvents lbl058MEN100F020 As System.Windows.Forms.Label
End Class
