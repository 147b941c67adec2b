Imports XCM
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN030F020
    Inherits MEN000F010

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
        Me.lbl001MEN030F020 = New System.Windows.Forms.Label
        Me.lbl002MEN030F020 = New System.Windows.Forms.Label
        Me.lbl003MEN030F020 = New System.Windows.Forms.Label
        Me.lbl004MEN030F020 = New System.Windows.Forms.Label
        Me.lbl005MEN030F020 = New System.Windows.Forms.Label
        Me.dte006MEN030F020 = New XCM.BT_Date
        Me.msk007MEN030F020 = New XCM.BT_Mask
        Me.lbl008MEN030F020 = New System.Windows.Forms.Label
        Me.lbl009MEN030F020 = New System.Windows.Forms.Label
        Me.lbl010MEN030F020 = New System.Windows.Forms.Label
        Me.lbl011MEN030F020 = New System.Windows.Forms.Label
        Me.lbl012MEN030F020 = New System.Windows.Forms.Label
        Me.lbl013MEN030F020 = New System.Windows.Forms.Label
        Me.lbl014MEN030F020 = New System.Windows.Forms.Label
        Me.lbl015MEN030F020 = New System.Windows.Forms.Label
        Me.lbl016MEN030F020 = New System.Windows.Forms.Label
        Me.cmb017MEN030F020 = New XCM.BT_MultiComboBox
        Me.lbl018MEN030F020 = New System.Windows.Forms.Label
        Me.lbl019MEN030F020 = New System.Windows.Forms.Label
        Me.cmb020MEN030F020 = New XCM.BT_MultiComboBox
        Me.lbl021MEN030F020 = New System.Windows.Forms.Label
        Me.lbl022MEN030F020 = New System.Windows.Forms.Label
        Me.cmb023MEN030F020 = New XCM.BT_MultiComboBox
        Me.lbl024MEN030F020 = New System.Windows.Forms.Label
        Me.lbl025MEN030F020 = New System.Windows.Forms.Label
        Me.txt026MEN030F020 = New XCM.BT_TextBox
        Me.lbl027MEN030F020 = New System.Windows.Forms.Label
        Me.txt028MEN030F020 = New XCM.BT_TextBox
        Me.lbl029MEN030F020 = New System.Windows.Forms.Label
        Me.lbl030MEN030F020 = New System.Windows.Forms.Label
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(857, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(193, 35)
        Me.lbl002MEN000F010.Text = "死 亡 情 報"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(193, 35)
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
        Me.btn015MEN000F010.Location = New System.Drawing.Point(675, 7)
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
        Me.btn018MEN000F010.Location = New System.Drawing.Point(765, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(1697, 107)
        '
        'lbl001MEN030F020
        '
        Me.lbl001MEN030F020.Location = New System.Drawing.Point(10, 67)
        Me.lbl001MEN030F020.Name = "lbl001MEN030F020"
        Me.lbl001MEN030F020.Size = New System.Drawing.Size(79, 15)
        Me.lbl001MEN030F020.TabIndex = 1
        Me.lbl001MEN030F020.Text = " 死亡場所"
        '
        'lbl002MEN030F020
        '
        Me.lbl002MEN030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl002MEN030F020.Location = New System.Drawing.Point(100, 64)
        Me.lbl002MEN030F020.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl002MEN030F020.Name = "lbl002MEN030F020"
        Me.lbl002MEN030F020.Size = New System.Drawing.Size(25, 20)
        Me.lbl002MEN030F020.TabIndex = 2
        Me.lbl002MEN030F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl003MEN030F020
        '
        Me.lbl003MEN030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl003MEN030F020.Location = New System.Drawing.Point(128, 64)
        Me.lbl003MEN030F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl003MEN030F020.Name = "lbl003MEN030F020"
        Me.lbl003MEN030F020.Size = New System.Drawing.Size(167, 20)
        Me.lbl003MEN030F020.TabIndex = 3
        Me.lbl003MEN030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl004MEN030F020
        '
        Me.lbl004MEN030F020.ForeColor = System.Drawing.Color.Blue
        Me.lbl004MEN030F020.Location = New System.Drawing.Point(10, 92)
        Me.lbl004MEN030F020.Name = "lbl004MEN030F020"
        Me.lbl004MEN030F020.Size = New System.Drawing.Size(63, 15)
        Me.lbl004MEN030F020.TabIndex = 4
        Me.lbl004MEN030F020.Text = " 死亡日"
        '
        'lbl005MEN030F020
        '
        Me.lbl005MEN030F020.Location = New System.Drawing.Point(67, 92)
        Me.lbl005MEN030F020.Name = "lbl005MEN030F020"
        Me.lbl005MEN030F020.Size = New System.Drawing.Size(23, 15)
        Me.lbl005MEN030F020.TabIndex = 5
        Me.lbl005MEN030F020.Text = "時"
        '
        'dte006MEN030F020
        '
        Me.dte006MEN030F020.DateValue = New Date(0)
        Me.dte006MEN030F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte006MEN030F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte006MEN030F020.Location = New System.Drawing.Point(100, 88)
        Me.dte006MEN030F020.Name = "dte006MEN030F020"
        Me.dte006MEN030F020.Size = New System.Drawing.Size(111, 24)
        Me.dte006MEN030F020.TabIndex = 6
        '
        'msk007MEN030F020
        '
        Me.msk007MEN030F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk007MEN030F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk007MEN030F020.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk007MEN030F020.Location = New System.Drawing.Point(214, 89)
        Me.msk007MEN030F020.Mask = "99:99"
        Me.msk007MEN030F020.MaskMode = XCM.BT_Mask.Enm_MaskMode.dTime
        Me.msk007MEN030F020.Name = "msk007MEN030F020"
        Me.msk007MEN030F020.ResetOnSpace = False
        Me.msk007MEN030F020.Size = New System.Drawing.Size(48, 22)
        Me.msk007MEN030F020.TabIndex = 7
        Me.msk007MEN030F020.ValidatingType = GetType(Date)
        '
        'lbl008MEN030F020
        '
        Me.lbl008MEN030F020.Location = New System.Drawing.Point(10, 118)
        Me.lbl008MEN030F020.Name = "lbl008MEN030F020"
        Me.lbl008MEN030F020.Size = New System.Drawing.Size(87, 15)
        Me.lbl008MEN030F020.TabIndex = 8
        Me.lbl008MEN030F020.Text = "死亡時年齢"
        '
        'lbl009MEN030F020
        '
        Me.lbl009MEN030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl009MEN030F020.Location = New System.Drawing.Point(100, 115)
        Me.lbl009MEN030F020.Name = "lbl009MEN030F020"
        Me.lbl009MEN030F020.Size = New System.Drawing.Size(31, 21)
        Me.lbl009MEN030F020.TabIndex = 9
        Me.lbl009MEN030F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl010MEN030F020
        '
        Me.lbl010MEN030F020.Location = New System.Drawing.Point(133, 118)
        Me.lbl010MEN030F020.Name = "lbl010MEN030F020"
        Me.lbl010MEN030F020.Size = New System.Drawing.Size(23, 15)
        Me.lbl010MEN030F020.TabIndex = 10
        Me.lbl010MEN030F020.Text = "歳"
        '
        'lbl011MEN030F020
        '
        Me.lbl011MEN030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl011MEN030F020.Location = New System.Drawing.Point(157, 115)
        Me.lbl011MEN030F020.Name = "lbl011MEN030F020"
        Me.lbl011MEN030F020.Size = New System.Drawing.Size(31, 21)
        Me.lbl011MEN030F020.TabIndex = 11
        Me.lbl011MEN030F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl012MEN030F020
        '
        Me.lbl012MEN030F020.Location = New System.Drawing.Point(190, 118)
        Me.lbl012MEN030F020.Name = "lbl012MEN030F020"
        Me.lbl012MEN030F020.Size = New System.Drawing.Size(39, 15)
        Me.lbl012MEN030F020.TabIndex = 12
        Me.lbl012MEN030F020.Text = "ヶ月"
        '
        'lbl013MEN030F020
        '
        Me.lbl013MEN030F020.Location = New System.Drawing.Point(223, 118)
        Me.lbl013MEN030F020.Name = "lbl013MEN030F020"
        Me.lbl013MEN030F020.Size = New System.Drawing.Size(15, 15)
        Me.lbl013MEN030F020.TabIndex = 13
        Me.lbl013MEN030F020.Text = "("
        '
        'lbl014MEN030F020
        '
        Me.lbl014MEN030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl014MEN030F020.Location = New System.Drawing.Point(237, 115)
        Me.lbl014MEN030F020.Name = "lbl014MEN030F020"
        Me.lbl014MEN030F020.Size = New System.Drawing.Size(31, 21)
        Me.lbl014MEN030F020.TabIndex = 14
        Me.lbl014MEN030F020.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lbl014MEN030F020.Visible = False
        '
        'lbl015MEN030F020
        '
        Me.lbl015MEN030F020.Location = New System.Drawing.Point(269, 118)
        Me.lbl015MEN030F020.Name = "lbl015MEN030F020"
        Me.lbl015MEN030F020.Size = New System.Drawing.Size(15, 15)
        Me.lbl015MEN030F020.TabIndex = 15
        Me.lbl015MEN030F020.Text = ")"
        '
        'lbl016MEN030F020
        '
        Me.lbl016MEN030F020.Location = New System.Drawing.Point(337, 93)
        Me.lbl016MEN030F020.Name = "lbl016MEN030F020"
        Me.lbl016MEN030F020.Size = New System.Drawing.Size(71, 15)
        Me.lbl016MEN030F020.TabIndex = 16
        Me.lbl016MEN030F020.Text = "死亡区分"
        '
        'cmb017MEN030F020
        '
        Me.cmb017MEN030F020.ColWidths = New String() {"2", "20"}
        Me.cmb017MEN030F020.DisplayMember = "DEATH_DIV_CD"
        Me.cmb017MEN030F020.DisplayMemberEx = "DEATH_DIV_NM"
        Me.cmb017MEN030F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb017MEN030F020.DropDownWidth = 188
        Me.cmb017MEN030F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb017MEN030F020.FormattingEnabled = True
        Me.cmb017MEN030F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb017MEN030F020.LinkControl = "lbl018MEN030F020"
        Me.cmb017MEN030F020.Location = New System.Drawing.Point(409, 89)
        Me.cmb017MEN030F020.MaxLength = 2
        Me.cmb017MEN030F020.Name = "cmb017MEN030F020"
        Me.cmb017MEN030F020.Size = New System.Drawing.Size(48, 23)
        Me.cmb017MEN030F020.TabIndex = 17
        Me.cmb017MEN030F020.ValueMember = "DEATH_DIV_CD"
        '
        'lbl018MEN030F020
        '
        Me.lbl018MEN030F020.AutoEllipsis = True
        Me.lbl018MEN030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl018MEN030F020.Location = New System.Drawing.Point(460, 90)
        Me.lbl018MEN030F020.Name = "lbl018MEN030F020"
        Me.lbl018MEN030F020.Size = New System.Drawing.Size(167, 21)
        Me.lbl018MEN030F020.TabIndex = 18
        Me.lbl018MEN030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl019MEN030F020
        '
        Me.lbl019MEN030F020.Location = New System.Drawing.Point(305, 118)
        Me.lbl019MEN030F020.Name = "lbl019MEN030F020"
        Me.lbl019MEN030F020.Size = New System.Drawing.Size(103, 15)
        Me.lbl019MEN030F020.TabIndex = 19
        Me.lbl019MEN030F020.Text = "術後死亡区分"
        '
        'cmb020MEN030F020
        '
        Me.cmb020MEN030F020.ColWidths = New String() {"2", "30"}
        Me.cmb020MEN030F020.DisplayMember = "AFTER_OPE_DEATH_DIV_CD"
        Me.cmb020MEN030F020.DisplayMemberEx = "AFTER_OPE_DEATH_DIV_NM"
        Me.cmb020MEN030F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb020MEN030F020.DropDownWidth = 188
        Me.cmb020MEN030F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb020MEN030F020.FormattingEnabled = True
        Me.cmb020MEN030F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb020MEN030F020.LinkControl = "lbl021MEN030F020"
        Me.cmb020MEN030F020.Location = New System.Drawing.Point(409, 114)
        Me.cmb020MEN030F020.MaxLength = 2
        Me.cmb020MEN030F020.Name = "cmb020MEN030F020"
        Me.cmb020MEN030F020.Size = New System.Drawing.Size(48, 23)
        Me.cmb020MEN030F020.TabIndex = 20
        Me.cmb020MEN030F020.ValueMember = "AFTER_OPE_DEATH_DIV_CD"
        '
        'lbl021MEN030F020
        '
        Me.lbl021MEN030F020.AutoEllipsis = True
        Me.lbl021MEN030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021MEN030F020.Location = New System.Drawing.Point(460, 115)
        Me.lbl021MEN030F020.Name = "lbl021MEN030F020"
        Me.lbl021MEN030F020.Size = New System.Drawing.Size(167, 21)
        Me.lbl021MEN030F020.TabIndex = 21
        Me.lbl021MEN030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl022MEN030F020
        '
        Me.lbl022MEN030F020.Location = New System.Drawing.Point(639, 93)
        Me.lbl022MEN030F020.Name = "lbl022MEN030F020"
        Me.lbl022MEN030F020.Size = New System.Drawing.Size(71, 15)
        Me.lbl022MEN030F020.TabIndex = 22
        Me.lbl022MEN030F020.Text = "剖検有無"
        '
        'cmb023MEN030F020
        '
        Me.cmb023MEN030F020.ColWidths = New String() {"1", "6"}
        Me.cmb023MEN030F020.DisplayMember = "CHK_CD"
        Me.cmb023MEN030F020.DisplayMemberEx = "CHK_NM"
        Me.cmb023MEN030F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb023MEN030F020.DropDownWidth = 84
        Me.cmb023MEN030F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb023MEN030F020.FormattingEnabled = True
        Me.cmb023MEN030F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb023MEN030F020.LinkControl = "lbl024MEN030F020"
        Me.cmb023MEN030F020.Location = New System.Drawing.Point(711, 89)
        Me.cmb023MEN030F020.MaxLength = 1
        Me.cmb023MEN030F020.Name = "cmb023MEN030F020"
        Me.cmb023MEN030F020.Size = New System.Drawing.Size(42, 23)
        Me.cmb023MEN030F020.TabIndex = 23
        Me.cmb023MEN030F020.ValueMember = "CHK_CD"
        '
        'lbl024MEN030F020
        '
        Me.lbl024MEN030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl024MEN030F020.Location = New System.Drawing.Point(756, 90)
        Me.lbl024MEN030F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl024MEN030F020.Name = "lbl024MEN030F020"
        Me.lbl024MEN030F020.Size = New System.Drawing.Size(39, 20)
        Me.lbl024MEN030F020.TabIndex = 24
        Me.lbl024MEN030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl025MEN030F020
        '
        Me.lbl025MEN030F020.Location = New System.Drawing.Point(639, 118)
        Me.lbl025MEN030F020.Name = "lbl025MEN030F020"
        Me.lbl025MEN030F020.Size = New System.Drawing.Size(71, 15)
        Me.lbl025MEN030F020.TabIndex = 25
        Me.lbl025MEN030F020.Text = "剖検番号"
        '
        'txt026MEN030F020
        '
        Me.txt026MEN030F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt026MEN030F020.Location = New System.Drawing.Point(711, 114)
        Me.txt026MEN030F020.MaxLength = 10
        Me.txt026MEN030F020.Name = "txt026MEN030F020"
        Me.txt026MEN030F020.Size = New System.Drawing.Size(92, 22)
        Me.txt026MEN030F020.TabIndex = 26
        '
        'lbl027MEN030F020
        '
        Me.lbl027MEN030F020.Location = New System.Drawing.Point(10, 143)
        Me.lbl027MEN030F020.Name = "lbl027MEN030F020"
        Me.lbl027MEN030F020.Size = New System.Drawing.Size(79, 15)
        Me.lbl027MEN030F020.TabIndex = 27
        Me.lbl027MEN030F020.Text = " コメント"
        '
        'txt028MEN030F020
        '
        Me.txt028MEN030F020.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt028MEN030F020.Location = New System.Drawing.Point(99, 140)
        Me.txt028MEN030F020.MaxLength = 100
        Me.txt028MEN030F020.Multiline = True
        Me.txt028MEN030F020.Name = "txt028MEN030F020"
        Me.txt028MEN030F020.Size = New System.Drawing.Size(563, 51)
        Me.txt028MEN030F020.TabIndex = 28
        '
        'lbl029MEN030F020
        '
        Me.lbl029MEN030F020.Location = New System.Drawing.Point(673, 170)
        Me.lbl029MEN030F020.Name = "lbl029MEN030F020"
        Me.lbl029MEN030F020.Size = New System.Drawing.Size(87, 15)
        Me.lbl029MEN030F020.TabIndex = 29
        Me.lbl029MEN030F020.Text = "最終更新日"
        '
        'lbl030MEN030F020
        '
        Me.lbl030MEN030F020.AutoEllipsis = True
        Me.lbl030MEN030F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl030MEN030F020.Location = New System.Drawing.Point(764, 167)
        Me.lbl030MEN030F020.Name = "lbl030MEN030F020"
        Me.lbl030MEN030F020.Size = New System.Drawing.Size(87, 20)
        Me.lbl030MEN030F020.TabIndex = 30
        Me.lbl030MEN030F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MEN030F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(857, 224)
        Me.Controls.Add(Me.lbl030MEN030F020)
        Me.Controls.Add(Me.lbl029MEN030F020)
        Me.Controls.Add(Me.txt028MEN030F020)
        Me.Controls.Add(Me.lbl027MEN030F020)
        Me.Controls.Add(Me.txt026MEN030F020)
        Me.Controls.Add(Me.lbl025MEN030F020)
        Me.Controls.Add(Me.lbl024MEN030F020)
        Me.Controls.Add(Me.cmb023MEN030F020)
        Me.Controls.Add(Me.lbl022MEN030F020)
        Me.Controls.Add(Me.lbl021MEN030F020)
        Me.Controls.Add(Me.cmb020MEN030F020)
        Me.Controls.Add(Me.lbl019MEN030F020)
        Me.Controls.Add(Me.lbl018MEN030F020)
        Me.Controls.Add(Me.cmb017MEN030F020)
        Me.Controls.Add(Me.lbl016MEN030F020)
        Me.Controls.Add(Me.lbl015MEN030F020)
        Me.Controls.Add(Me.lbl014MEN030F020)
        Me.Controls.Add(Me.lbl013MEN030F020)
        Me.Controls.Add(Me.lbl012MEN030F020)
        Me.Controls.Add(Me.lbl011MEN030F020)
        Me.Controls.Add(Me.lbl010MEN030F020)
        Me.Controls.Add(Me.lbl009MEN030F020)
        Me.Controls.Add(Me.lbl008MEN030F020)
        Me.Controls.Add(Me.msk007MEN030F020)
        Me.Controls.Add(Me.dte006MEN030F020)
        Me.Controls.Add(Me.lbl005MEN030F020)
        Me.Controls.Add(Me.lbl004MEN030F020)
        Me.Controls.Add(Me.lbl003MEN030F020)
        Me.Controls.Add(Me.lbl002MEN030F020)
        Me.Controls.Add(Me.lbl001MEN030F020)
        Me.Name = "MEN030F020"
        Me.Text = "死亡情報"
        Me.Title = "死 亡 情 報"
        Me.Controls.SetChildIndex(Me.lbl001MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl002MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl003MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl004MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl005MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.dte006MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.msk007MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl008MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl009MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl010MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl011MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl012MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl013MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl014MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl015MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl016MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.cmb017MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl018MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl019MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.cmb020MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl021MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl022MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.cmb023MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl024MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl025MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.txt026MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl027MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.txt028MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl029MEN030F020, 0)
        Me.Controls.SetChildIndex(Me.lbl030MEN030F020, 0)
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
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lbl001MEN030F020 As System.Windows.Forms.Label
    Private WithEvents lbl002MEN030F020 As System.Windows.Forms.Label
    Private WithEvents lbl003MEN030F020 As System.Windows.Forms.Label
    Private WithEvents lbl004MEN030F020 As System.Windows.Forms.Label
    Private WithEvents lbl005MEN030F020 As System.Windows.Forms.Label
    Private WithEvents dte006MEN030F020 As XCM.BT_Date
    Private WithEvents msk007MEN030F020 As XCM.BT_Mask
    Private WithEvents lbl008MEN030F020 As System.Windows.Forms.Label
    Private WithEvents lbl009MEN030F020 As System.Windows.Forms.Label
    Private WithEvents lbl010MEN030F020 As System.Windows.Forms.Label
    Private WithEvents lbl011MEN030F020 As System.Windows.Forms.Label
    Private WithEvents lbl012MEN030F020 As System.Windows.Forms.Label
    Private WithEvents lbl013MEN030F020 As System.Windows.Forms.Label
    Private WithEvents lbl014MEN030F020 As System.Windows.Forms.Label
    Private WithEvents lbl015MEN030F020 As System.Windows.Forms.Label
    Private WithEvents lbl016MEN030F020 As System.Windows.Forms.Label
    Private WithEvents cmb017MEN030F020 As XCM.BT_MultiComboBox
    Private WithEvents lbl018MEN030F020 As System.Windows.Forms.Label
    Private WithEvents lbl019MEN030F020 As System.Windows.Forms.Label
    Private WithEvents cmb020MEN030F020 As XCM.BT_MultiComboBox
    Private WithEvents lbl021MEN030F020 As System.Windows.Forms.Label
    Private WithEvents lbl022MEN030F020 As System.Windows.Forms.Label
    Private WithEvents cmb023MEN030F020 As XCM.BT_MultiComboBox
    Private WithEvents lbl024MEN030F020 As System.Windows.Forms.Label
    Private WithEvents lbl025MEN030F020 As System.Windows.Forms.Label
    Private WithEvents txt026MEN030F020 As XCM.BT_TextBox
    Private WithEvents lbl027MEN030F020 As System.Windows.Forms.Label
    Private WithEvents txt028MEN030F020 As XCM.BT_TextBox
    Private WithEvents lbl029MEN030F020 As System.Windows.Forms.Label
    Private WithEvents lbl030MEN030F020 As System.Windows.Forms.Label
End Class
