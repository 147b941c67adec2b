<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN130F021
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
        Me.lbl001MEN130F021 = New System.Windows.Forms.Label()
        Me.cmb002MEN020F021 = New XCM.BT_MultiComboBox()
        Me.lbl003MEN020F021 = New System.Windows.Forms.Label()
        Me.lbl004MEN130F021 = New System.Windows.Forms.Label()
        Me.cmb005MEN020F021 = New XCM.BT_MultiComboBox()
        Me.lbl006MEN020F021 = New System.Windows.Forms.Label()
        Me.lbl007MEN130F021 = New System.Windows.Forms.Label()
        Me.cmb008MEN020F021 = New XCM.BT_MultiComboBox()
        Me.lbl009MEN020F021 = New System.Windows.Forms.Label()
        Me.lbl010MEN130F021 = New System.Windows.Forms.Label()
        Me.cmb011MEN020F021 = New XCM.BT_MultiComboBox()
        Me.lbl012MEN020F021 = New System.Windows.Forms.Label()
        Me.lbl013MEN130F021 = New System.Windows.Forms.Label()
        Me.cmb014MEN020F021 = New XCM.BT_MultiComboBox()
        Me.lbl015MEN020F021 = New System.Windows.Forms.Label()
        Me.lbl016MEN130F021 = New System.Windows.Forms.Label()
        Me.cmb017MEN020F021 = New XCM.BT_MultiComboBox()
        Me.lbl018MEN020F021 = New System.Windows.Forms.Label()
        Me.lbl019MEN130F021 = New System.Windows.Forms.Label()
        Me.cmb020MEN020F021 = New XCM.BT_MultiComboBox()
        Me.lbl021MEN020F021 = New System.Windows.Forms.Label()
        Me.lbl022MEN130F021 = New System.Windows.Forms.Label()
        Me.cmb023MEN020F021 = New XCM.BT_MultiComboBox()
        Me.lbl024MEN020F021 = New System.Windows.Forms.Label()
        Me.lbl025MEN130F021 = New System.Windows.Forms.Label()
        Me.cmb026MEN020F021 = New XCM.BT_MultiComboBox()
        Me.lbl027MEN020F021 = New System.Windows.Forms.Label()
        Me.lbl028MEN130F021 = New System.Windows.Forms.Label()
        Me.cmb029MEN020F021 = New XCM.BT_MultiComboBox()
        Me.lbl030MEN020F021 = New System.Windows.Forms.Label()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(506, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(305, 35)
        Me.lbl002MEN000F010.Text = "入院時ＡＤＬスコア"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(305, 35)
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
        Me.btn015MEN000F010.Location = New System.Drawing.Point(324, 7)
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
        Me.btn018MEN000F010.Location = New System.Drawing.Point(414, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(1697, 107)
        '
        'lbl001MEN130F021
        '
        Me.lbl001MEN130F021.AutoEllipsis = True
        Me.lbl001MEN130F021.Location = New System.Drawing.Point(30, 67)
        Me.lbl001MEN130F021.Name = "lbl001MEN130F021"
        Me.lbl001MEN130F021.Size = New System.Drawing.Size(225, 15)
        Me.lbl001MEN130F021.TabIndex = 1
        Me.lbl001MEN130F021.Text = "食事"
        '
        'cmb002MEN020F021
        '
        Me.cmb002MEN020F021.ColWidths = New String() {"1", "18"}
        Me.cmb002MEN020F021.DisplayMemberEx = ""
        Me.cmb002MEN020F021.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb002MEN020F021.DropDownWidth = 165
        Me.cmb002MEN020F021.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb002MEN020F021.FormattingEnabled = True
        Me.cmb002MEN020F021.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb002MEN020F021.LinkControl = "lbl003MEN020F021"
        Me.cmb002MEN020F021.Location = New System.Drawing.Point(256, 63)
        Me.cmb002MEN020F021.MaxLength = 1
        Me.cmb002MEN020F021.Name = "cmb002MEN020F021"
        Me.cmb002MEN020F021.Size = New System.Drawing.Size(56, 23)
        Me.cmb002MEN020F021.TabIndex = 1
        '
        'lbl003MEN020F021
        '
        Me.lbl003MEN020F021.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl003MEN020F021.Location = New System.Drawing.Point(315, 64)
        Me.lbl003MEN020F021.Name = "lbl003MEN020F021"
        Me.lbl003MEN020F021.Size = New System.Drawing.Size(164, 20)
        Me.lbl003MEN020F021.TabIndex = 3
        Me.lbl003MEN020F021.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl004MEN130F021
        '
        Me.lbl004MEN130F021.AutoEllipsis = True
        Me.lbl004MEN130F021.Location = New System.Drawing.Point(30, 93)
        Me.lbl004MEN130F021.Name = "lbl004MEN130F021"
        Me.lbl004MEN130F021.Size = New System.Drawing.Size(225, 15)
        Me.lbl004MEN130F021.TabIndex = 4
        Me.lbl004MEN130F021.Text = "移乗"
        '
        'cmb005MEN020F021
        '
        Me.cmb005MEN020F021.ColWidths = New String() {"1", "18"}
        Me.cmb005MEN020F021.DisplayMemberEx = ""
        Me.cmb005MEN020F021.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb005MEN020F021.DropDownWidth = 165
        Me.cmb005MEN020F021.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb005MEN020F021.FormattingEnabled = True
        Me.cmb005MEN020F021.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb005MEN020F021.LinkControl = "lbl006MEN020F021"
        Me.cmb005MEN020F021.Location = New System.Drawing.Point(256, 89)
        Me.cmb005MEN020F021.MaxLength = 1
        Me.cmb005MEN020F021.Name = "cmb005MEN020F021"
        Me.cmb005MEN020F021.Size = New System.Drawing.Size(56, 23)
        Me.cmb005MEN020F021.TabIndex = 2
        '
        'lbl006MEN020F021
        '
        Me.lbl006MEN020F021.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl006MEN020F021.Location = New System.Drawing.Point(315, 90)
        Me.lbl006MEN020F021.Name = "lbl006MEN020F021"
        Me.lbl006MEN020F021.Size = New System.Drawing.Size(164, 20)
        Me.lbl006MEN020F021.TabIndex = 6
        Me.lbl006MEN020F021.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl007MEN130F021
        '
        Me.lbl007MEN130F021.AutoEllipsis = True
        Me.lbl007MEN130F021.Location = New System.Drawing.Point(30, 119)
        Me.lbl007MEN130F021.Name = "lbl007MEN130F021"
        Me.lbl007MEN130F021.Size = New System.Drawing.Size(225, 15)
        Me.lbl007MEN130F021.TabIndex = 7
        Me.lbl007MEN130F021.Text = "整容"
        '
        'cmb008MEN020F021
        '
        Me.cmb008MEN020F021.ColWidths = New String() {"1", "18"}
        Me.cmb008MEN020F021.DisplayMemberEx = ""
        Me.cmb008MEN020F021.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb008MEN020F021.DropDownWidth = 165
        Me.cmb008MEN020F021.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb008MEN020F021.FormattingEnabled = True
        Me.cmb008MEN020F021.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb008MEN020F021.LinkControl = "lbl009MEN020F021"
        Me.cmb008MEN020F021.Location = New System.Drawing.Point(256, 115)
        Me.cmb008MEN020F021.MaxLength = 1
        Me.cmb008MEN020F021.Name = "cmb008MEN020F021"
        Me.cmb008MEN020F021.Size = New System.Drawing.Size(56, 23)
        Me.cmb008MEN020F021.TabIndex = 3
        '
        'lbl009MEN020F021
        '
        Me.lbl009MEN020F021.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl009MEN020F021.Location = New System.Drawing.Point(315, 116)
        Me.lbl009MEN020F021.Name = "lbl009MEN020F021"
        Me.lbl009MEN020F021.Size = New System.Drawing.Size(164, 20)
        Me.lbl009MEN020F021.TabIndex = 9
        Me.lbl009MEN020F021.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl010MEN130F021
        '
        Me.lbl010MEN130F021.AutoEllipsis = True
        Me.lbl010MEN130F021.Location = New System.Drawing.Point(30, 145)
        Me.lbl010MEN130F021.Name = "lbl010MEN130F021"
        Me.lbl010MEN130F021.Size = New System.Drawing.Size(225, 15)
        Me.lbl010MEN130F021.TabIndex = 10
        Me.lbl010MEN130F021.Text = "トイレの動作、トイレの使用"
        '
        'cmb011MEN020F021
        '
        Me.cmb011MEN020F021.ColWidths = New String() {"1", "18"}
        Me.cmb011MEN020F021.DisplayMemberEx = ""
        Me.cmb011MEN020F021.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb011MEN020F021.DropDownWidth = 165
        Me.cmb011MEN020F021.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb011MEN020F021.FormattingEnabled = True
        Me.cmb011MEN020F021.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb011MEN020F021.LinkControl = "lbl012MEN020F021"
        Me.cmb011MEN020F021.Location = New System.Drawing.Point(256, 141)
        Me.cmb011MEN020F021.MaxLength = 1
        Me.cmb011MEN020F021.Name = "cmb011MEN020F021"
        Me.cmb011MEN020F021.Size = New System.Drawing.Size(56, 23)
        Me.cmb011MEN020F021.TabIndex = 4
        '
        'lbl012MEN020F021
        '
        Me.lbl012MEN020F021.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl012MEN020F021.Location = New System.Drawing.Point(315, 142)
        Me.lbl012MEN020F021.Name = "lbl012MEN020F021"
        Me.lbl012MEN020F021.Size = New System.Drawing.Size(164, 20)
        Me.lbl012MEN020F021.TabIndex = 12
        Me.lbl012MEN020F021.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl013MEN130F021
        '
        Me.lbl013MEN130F021.AutoEllipsis = True
        Me.lbl013MEN130F021.Location = New System.Drawing.Point(30, 171)
        Me.lbl013MEN130F021.Name = "lbl013MEN130F021"
        Me.lbl013MEN130F021.Size = New System.Drawing.Size(225, 15)
        Me.lbl013MEN130F021.TabIndex = 13
        Me.lbl013MEN130F021.Text = "入浴"
        '
        'cmb014MEN020F021
        '
        Me.cmb014MEN020F021.ColWidths = New String() {"1", "18"}
        Me.cmb014MEN020F021.DisplayMemberEx = ""
        Me.cmb014MEN020F021.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb014MEN020F021.DropDownWidth = 165
        Me.cmb014MEN020F021.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb014MEN020F021.FormattingEnabled = True
        Me.cmb014MEN020F021.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb014MEN020F021.LinkControl = "lbl015MEN020F021"
        Me.cmb014MEN020F021.Location = New System.Drawing.Point(256, 167)
        Me.cmb014MEN020F021.MaxLength = 1
        Me.cmb014MEN020F021.Name = "cmb014MEN020F021"
        Me.cmb014MEN020F021.Size = New System.Drawing.Size(56, 23)
        Me.cmb014MEN020F021.TabIndex = 5
        '
        'lbl015MEN020F021
        '
        Me.lbl015MEN020F021.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl015MEN020F021.Location = New System.Drawing.Point(315, 168)
        Me.lbl015MEN020F021.Name = "lbl015MEN020F021"
        Me.lbl015MEN020F021.Size = New System.Drawing.Size(164, 20)
        Me.lbl015MEN020F021.TabIndex = 15
        Me.lbl015MEN020F021.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl016MEN130F021
        '
        Me.lbl016MEN130F021.AutoEllipsis = True
        Me.lbl016MEN130F021.Location = New System.Drawing.Point(30, 197)
        Me.lbl016MEN130F021.Name = "lbl016MEN130F021"
        Me.lbl016MEN130F021.Size = New System.Drawing.Size(225, 15)
        Me.lbl016MEN130F021.TabIndex = 16
        Me.lbl016MEN130F021.Text = "平地歩行"
        '
        'cmb017MEN020F021
        '
        Me.cmb017MEN020F021.ColWidths = New String() {"1", "18"}
        Me.cmb017MEN020F021.DisplayMemberEx = ""
        Me.cmb017MEN020F021.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb017MEN020F021.DropDownWidth = 165
        Me.cmb017MEN020F021.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb017MEN020F021.FormattingEnabled = True
        Me.cmb017MEN020F021.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb017MEN020F021.LinkControl = "lbl018MEN020F021"
        Me.cmb017MEN020F021.Location = New System.Drawing.Point(256, 193)
        Me.cmb017MEN020F021.MaxLength = 1
        Me.cmb017MEN020F021.Name = "cmb017MEN020F021"
        Me.cmb017MEN020F021.Size = New System.Drawing.Size(56, 23)
        Me.cmb017MEN020F021.TabIndex = 6
        '
        'lbl018MEN020F021
        '
        Me.lbl018MEN020F021.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl018MEN020F021.Location = New System.Drawing.Point(315, 194)
        Me.lbl018MEN020F021.Name = "lbl018MEN020F021"
        Me.lbl018MEN020F021.Size = New System.Drawing.Size(164, 20)
        Me.lbl018MEN020F021.TabIndex = 18
        Me.lbl018MEN020F021.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl019MEN130F021
        '
        Me.lbl019MEN130F021.AutoEllipsis = True
        Me.lbl019MEN130F021.Location = New System.Drawing.Point(30, 223)
        Me.lbl019MEN130F021.Name = "lbl019MEN130F021"
        Me.lbl019MEN130F021.Size = New System.Drawing.Size(225, 15)
        Me.lbl019MEN130F021.TabIndex = 19
        Me.lbl019MEN130F021.Text = "階段"
        '
        'cmb020MEN020F021
        '
        Me.cmb020MEN020F021.ColWidths = New String() {"1", "18"}
        Me.cmb020MEN020F021.DisplayMemberEx = ""
        Me.cmb020MEN020F021.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb020MEN020F021.DropDownWidth = 165
        Me.cmb020MEN020F021.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb020MEN020F021.FormattingEnabled = True
        Me.cmb020MEN020F021.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb020MEN020F021.LinkControl = "lbl021MEN020F021"
        Me.cmb020MEN020F021.Location = New System.Drawing.Point(256, 219)
        Me.cmb020MEN020F021.MaxLength = 1
        Me.cmb020MEN020F021.Name = "cmb020MEN020F021"
        Me.cmb020MEN020F021.Size = New System.Drawing.Size(56, 23)
        Me.cmb020MEN020F021.TabIndex = 7
        '
        'lbl021MEN020F021
        '
        Me.lbl021MEN020F021.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021MEN020F021.Location = New System.Drawing.Point(315, 220)
        Me.lbl021MEN020F021.Name = "lbl021MEN020F021"
        Me.lbl021MEN020F021.Size = New System.Drawing.Size(164, 20)
        Me.lbl021MEN020F021.TabIndex = 21
        Me.lbl021MEN020F021.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl022MEN130F021
        '
        Me.lbl022MEN130F021.AutoEllipsis = True
        Me.lbl022MEN130F021.Location = New System.Drawing.Point(30, 249)
        Me.lbl022MEN130F021.Name = "lbl022MEN130F021"
        Me.lbl022MEN130F021.Size = New System.Drawing.Size(225, 15)
        Me.lbl022MEN130F021.TabIndex = 22
        Me.lbl022MEN130F021.Text = "更衣"
        '
        'cmb023MEN020F021
        '
        Me.cmb023MEN020F021.ColWidths = New String() {"1", "18"}
        Me.cmb023MEN020F021.DisplayMemberEx = ""
        Me.cmb023MEN020F021.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb023MEN020F021.DropDownWidth = 165
        Me.cmb023MEN020F021.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb023MEN020F021.FormattingEnabled = True
        Me.cmb023MEN020F021.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb023MEN020F021.LinkControl = "lbl024MEN020F021"
        Me.cmb023MEN020F021.Location = New System.Drawing.Point(256, 245)
        Me.cmb023MEN020F021.MaxLength = 1
        Me.cmb023MEN020F021.Name = "cmb023MEN020F021"
        Me.cmb023MEN020F021.Size = New System.Drawing.Size(56, 23)
        Me.cmb023MEN020F021.TabIndex = 8
        '
        'lbl024MEN020F021
        '
        Me.lbl024MEN020F021.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl024MEN020F021.Location = New System.Drawing.Point(315, 246)
        Me.lbl024MEN020F021.Name = "lbl024MEN020F021"
        Me.lbl024MEN020F021.Size = New System.Drawing.Size(164, 20)
        Me.lbl024MEN020F021.TabIndex = 24
        Me.lbl024MEN020F021.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl025MEN130F021
        '
        Me.lbl025MEN130F021.AutoEllipsis = True
        Me.lbl025MEN130F021.Location = New System.Drawing.Point(30, 275)
        Me.lbl025MEN130F021.Name = "lbl025MEN130F021"
        Me.lbl025MEN130F021.Size = New System.Drawing.Size(225, 15)
        Me.lbl025MEN130F021.TabIndex = 25
        Me.lbl025MEN130F021.Text = "排便管理"
        '
        'cmb026MEN020F021
        '
        Me.cmb026MEN020F021.ColWidths = New String() {"1", "18"}
        Me.cmb026MEN020F021.DisplayMemberEx = ""
        Me.cmb026MEN020F021.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb026MEN020F021.DropDownWidth = 165
        Me.cmb026MEN020F021.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb026MEN020F021.FormattingEnabled = True
        Me.cmb026MEN020F021.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb026MEN020F021.LinkControl = "lbl027MEN020F021"
        Me.cmb026MEN020F021.Location = New System.Drawing.Point(256, 271)
        Me.cmb026MEN020F021.MaxLength = 1
        Me.cmb026MEN020F021.Name = "cmb026MEN020F021"
        Me.cmb026MEN020F021.Size = New System.Drawing.Size(56, 23)
        Me.cmb026MEN020F021.TabIndex = 9
        '
        'lbl027MEN020F021
        '
        Me.lbl027MEN020F021.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl027MEN020F021.Location = New System.Drawing.Point(315, 272)
        Me.lbl027MEN020F021.Name = "lbl027MEN020F021"
        Me.lbl027MEN020F021.Size = New System.Drawing.Size(164, 20)
        Me.lbl027MEN020F021.TabIndex = 27
        Me.lbl027MEN020F021.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl028MEN130F021
        '
        Me.lbl028MEN130F021.AutoEllipsis = True
        Me.lbl028MEN130F021.Location = New System.Drawing.Point(30, 301)
        Me.lbl028MEN130F021.Name = "lbl028MEN130F021"
        Me.lbl028MEN130F021.Size = New System.Drawing.Size(225, 15)
        Me.lbl028MEN130F021.TabIndex = 28
        Me.lbl028MEN130F021.Text = "排尿管理"
        '
        'cmb029MEN020F021
        '
        Me.cmb029MEN020F021.ColWidths = New String() {"1", "18"}
        Me.cmb029MEN020F021.DisplayMemberEx = ""
        Me.cmb029MEN020F021.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb029MEN020F021.DropDownWidth = 165
        Me.cmb029MEN020F021.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb029MEN020F021.FormattingEnabled = True
        Me.cmb029MEN020F021.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb029MEN020F021.LinkControl = "lbl030MEN020F021"
        Me.cmb029MEN020F021.Location = New System.Drawing.Point(256, 297)
        Me.cmb029MEN020F021.MaxLength = 1
        Me.cmb029MEN020F021.Name = "cmb029MEN020F021"
        Me.cmb029MEN020F021.Size = New System.Drawing.Size(56, 23)
        Me.cmb029MEN020F021.TabIndex = 10
        '
        'lbl030MEN020F021
        '
        Me.lbl030MEN020F021.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl030MEN020F021.Location = New System.Drawing.Point(315, 298)
        Me.lbl030MEN020F021.Name = "lbl030MEN020F021"
        Me.lbl030MEN020F021.Size = New System.Drawing.Size(164, 20)
        Me.lbl030MEN020F021.TabIndex = 30
        Me.lbl030MEN020F021.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MEN130F021
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(506, 351)
        Me.Controls.Add(Me.lbl030MEN020F021)
        Me.Controls.Add(Me.cmb029MEN020F021)
        Me.Controls.Add(Me.lbl028MEN130F021)
        Me.Controls.Add(Me.lbl027MEN020F021)
        Me.Controls.Add(Me.cmb026MEN020F021)
        Me.Controls.Add(Me.lbl025MEN130F021)
        Me.Controls.Add(Me.lbl024MEN020F021)
        Me.Controls.Add(Me.cmb023MEN020F021)
        Me.Controls.Add(Me.lbl022MEN130F021)
        Me.Controls.Add(Me.lbl021MEN020F021)
        Me.Controls.Add(Me.cmb020MEN020F021)
        Me.Controls.Add(Me.lbl019MEN130F021)
        Me.Controls.Add(Me.lbl018MEN020F021)
        Me.Controls.Add(Me.cmb017MEN020F021)
        Me.Controls.Add(Me.lbl016MEN130F021)
        Me.Controls.Add(Me.lbl015MEN020F021)
        Me.Controls.Add(Me.cmb014MEN020F021)
        Me.Controls.Add(Me.lbl013MEN130F021)
        Me.Controls.Add(Me.lbl012MEN020F021)
        Me.Controls.Add(Me.cmb011MEN020F021)
        Me.Controls.Add(Me.lbl010MEN130F021)
        Me.Controls.Add(Me.lbl009MEN020F021)
        Me.Controls.Add(Me.cmb008MEN020F021)
        Me.Controls.Add(Me.lbl007MEN130F021)
        Me.Controls.Add(Me.lbl006MEN020F021)
        Me.Controls.Add(Me.cmb005MEN020F021)
        Me.Controls.Add(Me.lbl004MEN130F021)
        Me.Controls.Add(Me.lbl003MEN020F021)
        Me.Controls.Add(Me.cmb002MEN020F021)
        Me.Controls.Add(Me.lbl001MEN130F021)
        Me.Name = "MEN130F021"
        Me.Text = "ADL"
        Me.Title = "入院時ＡＤＬスコア"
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
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.lbl001MEN130F021, 0)
        Me.Controls.SetChildIndex(Me.cmb002MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl003MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl004MEN130F021, 0)
        Me.Controls.SetChildIndex(Me.cmb005MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl006MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl007MEN130F021, 0)
        Me.Controls.SetChildIndex(Me.cmb008MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl009MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl010MEN130F021, 0)
        Me.Controls.SetChildIndex(Me.cmb011MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl012MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl013MEN130F021, 0)
        Me.Controls.SetChildIndex(Me.cmb014MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl015MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl016MEN130F021, 0)
        Me.Controls.SetChildIndex(Me.cmb017MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl018MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl019MEN130F021, 0)
        Me.Controls.SetChildIndex(Me.cmb020MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl021MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl022MEN130F021, 0)
        Me.Controls.SetChildIndex(Me.cmb023MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl024MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl025MEN130F021, 0)
        Me.Controls.SetChildIndex(Me.cmb026MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl027MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl028MEN130F021, 0)
        Me.Controls.SetChildIndex(Me.cmb029MEN020F021, 0)
        Me.Controls.SetChildIndex(Me.lbl030MEN020F021, 0)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lbl001MEN130F021 As System.Windows.Forms.Label
    Private WithEvents cmb002MEN020F021 As XCM.BT_MultiComboBox
    Private WithEvents lbl003MEN020F021 As System.Windows.Forms.Label
    Private WithEvents lbl004MEN130F021 As System.Windows.Forms.Label
    Private WithEvents cmb005MEN020F021 As XCM.BT_MultiComboBox
    Private WithEvents lbl006MEN020F021 As System.Windows.Forms.Label
    Private WithEvents lbl007MEN130F021 As System.Windows.Forms.Label
    Private WithEvents cmb008MEN020F021 As XCM.BT_MultiComboBox
    Private WithEvents lbl009MEN020F021 As System.Windows.Forms.Label
    Private WithEvents lbl010MEN130F021 As System.Windows.Forms.Label
    Private WithEvents cmb011MEN020F021 As XCM.BT_MultiComboBox
    Private WithEvents lbl012MEN020F021 As System.Windows.Forms.Label
    Private WithEvents lbl013MEN130F021 As System.Windows.Forms.Label
    Private WithEvents cmb014MEN020F021 As XCM.BT_MultiComboBox
    Private WithEvents lbl015MEN020F021 As System.Windows.Forms.Label
    Private WithEvents lbl016MEN130F021 As System.Windows.Forms.Label
    Private WithEvents cmb017MEN020F021 As XCM.BT_MultiComboBox
    Private WithEvents lbl018MEN020F021 As System.Windows.Forms.Label
    Private WithEvents lbl019MEN130F021 As System.Windows.Forms.Label
    Private WithEvents cmb020MEN020F021 As XCM.BT_MultiComboBox
    Private WithEvents lbl021MEN020F021 As System.Windows.Forms.Label
    Private WithEvents lbl022MEN130F021 As System.Windows.Forms.Label
    Private WithEvents cmb023MEN020F021 As XCM.BT_MultiComboBox
    Private WithEvents lbl024MEN020F021 As System.Windows.Forms.Label
    Private WithEvents lbl025MEN130F021 As System.Windows.Forms.Label
    Private WithEvents cmb026MEN020F021 As XCM.BT_MultiComboBox
    Private WithEvents lbl027MEN020F021 As System.Windows.Forms.Label
    Private WithEvents lbl028MEN130F021 As System.Windows.Forms.Label
    Private WithEvents cmb029MEN020F021 As XCM.BT_MultiComboBox
    Private WithEvents lbl030MEN020F021 As System.Windows.Forms.Label
End Class
