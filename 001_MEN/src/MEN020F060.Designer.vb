Partial Class MEN020F060
    Inherits MEN000F030

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl001MEN020F060 = New System.Windows.Forms.Label
        Me.lbl002MEN020F060 = New System.Windows.Forms.Label
        Me.lbl003MEN020F060 = New System.Windows.Forms.Label
        Me.lbl004MEN020F060 = New System.Windows.Forms.Label
        Me.lbl005MEN020F060 = New System.Windows.Forms.Label
        Me.lbl006MEN020F060 = New System.Windows.Forms.Label
        Me.lbl007MEN020F060 = New System.Windows.Forms.Label
        Me.lbl008MEN020F060 = New System.Windows.Forms.Label
        Me.num009MEN020F060 = New XCM.BT_Number
        Me.lbl010MEN020F060 = New System.Windows.Forms.Label
        Me.num011MEN020F060 = New XCM.BT_Number
        Me.lbl012MEN020F060 = New System.Windows.Forms.Label
        Me.num013MEN020F060 = New XCM.BT_Number
        Me.lbl014MEN020F060 = New System.Windows.Forms.Label
        Me.num015MEN020F060 = New XCM.BT_Number
        Me.lbl016MEN020F060 = New System.Windows.Forms.Label
        Me.num017MEN020F060 = New XCM.BT_Number
        Me.lbl018MEN020F060 = New System.Windows.Forms.Label
        Me.num019MEN020F060 = New XCM.BT_Number
        Me.lbl020MEN020F060 = New System.Windows.Forms.Label
        Me.num021MEN020F060 = New XCM.BT_Number
        Me.lbl022MEN020F060 = New System.Windows.Forms.Label
        Me.num023MEN020F060 = New XCM.BT_Number
        Me.lbl024MEN020F060 = New System.Windows.Forms.Label
        Me.num025MEN020F060 = New XCM.BT_Number
        Me.lbl026MEN020F060 = New System.Windows.Forms.Label
        Me.num027MEN020F060 = New XCM.BT_Number
        Me.lbl028MEN020F060 = New System.Windows.Forms.Label
        Me.num029MEN020F060 = New XCM.BT_Number
        Me.lbl030MEN020F060 = New System.Windows.Forms.Label
        Me.num031MEN020F060 = New XCM.BT_Number
        Me.lbl032MEN020F060 = New System.Windows.Forms.Label
        Me.num033MEN020F060 = New XCM.BT_Number
        Me.lbl034MEN020F060 = New System.Windows.Forms.Label
        Me.num035MEN020F060 = New XCM.BT_Number
        Me.lbl036MEN020F060 = New System.Windows.Forms.Label
        Me.num037MEN020F060 = New XCM.BT_Number
        Me.lbl038MEN020F060 = New System.Windows.Forms.Label
        Me.num039MEN020F060 = New XCM.BT_Number
        Me.lbl040MEN020F060 = New System.Windows.Forms.Label
        Me.num041MEN020F060 = New XCM.BT_Number
        Me.lbl042MEN020F060 = New System.Windows.Forms.Label
        Me.num043MEN020F060 = New XCM.BT_Number
        Me.lbl044MEN020F060 = New System.Windows.Forms.Label
        Me.num045MEN020F060 = New XCM.BT_Number
        Me.lbl046MEN020F060 = New System.Windows.Forms.Label
        Me.num047MEN020F060 = New XCM.BT_Number
        Me.lbl048MEN020F060 = New System.Windows.Forms.Label
        Me.num049MEN020F060 = New XCM.BT_Number
        Me.lbl050MEN020F060 = New System.Windows.Forms.Label
        Me.num051MEN020F060 = New XCM.BT_Number
        Me.lbl052MEN020F060 = New System.Windows.Forms.Label
        Me.num053MEN020F060 = New XCM.BT_Number
        Me.lbl054MEN020F060 = New System.Windows.Forms.Label
        Me.num055MEN020F060 = New XCM.BT_Number
        Me.lbl056MEN020F060 = New System.Windows.Forms.Label
        Me.num057MEN020F060 = New XCM.BT_Number
        Me.lbl058MEN020F060 = New System.Windows.Forms.Label
        Me.num059MEN020F060 = New XCM.BT_Number
        Me.lbl060MEN020F060 = New System.Windows.Forms.Label
        Me.num061MEN020F060 = New XCM.BT_Number
        Me.lbl062MEN020F060 = New System.Windows.Forms.Label
        Me.num063MEN020F060 = New XCM.BT_Number
        Me.lbl064MEN020F060 = New System.Windows.Forms.Label
        Me.num065MEN020F060 = New XCM.BT_Number
        Me.lbl066MEN020F060 = New System.Windows.Forms.Label
        Me.num067MEN020F060 = New XCM.BT_Number
        Me.lbl068MEN020F060 = New System.Windows.Forms.Label
        Me.num069MEN020F060 = New XCM.BT_Number
        Me.lbl070MEN020F060 = New System.Windows.Forms.Label
        Me.num071MEN020F060 = New XCM.BT_Number
        Me.lbl072MEN020F060 = New System.Windows.Forms.Label
        Me.num073MEN020F060 = New XCM.BT_Number
        Me.lbl074MEN020F060 = New System.Windows.Forms.Label
        Me.num075MEN020F060 = New XCM.BT_Number
        Me.lbl076MEN020F060 = New System.Windows.Forms.Label
        Me.num077MEN020F060 = New XCM.BT_Number
        Me.lbl078MEN020F060 = New System.Windows.Forms.Label
        Me.num079MEN020F060 = New XCM.BT_Number
        Me.lbl080MEN020F060 = New System.Windows.Forms.Label
        Me.num081MEN020F060 = New XCM.BT_Number
        Me.lbl082MEN020F060 = New System.Windows.Forms.Label
        Me.num083MEN020F060 = New XCM.BT_Number
        Me.lbl084MEN020F060 = New System.Windows.Forms.Label
        Me.num085MEN020F060 = New XCM.BT_Number
        Me.lbl086MEN020F060 = New System.Windows.Forms.Label
        Me.num087MEN020F060 = New XCM.BT_Number
        Me.lbl088MEN020F060 = New System.Windows.Forms.Label
        Me.num089MEN020F060 = New XCM.BT_Number
        Me.lbl090MEN020F060 = New System.Windows.Forms.Label
        Me.num091MEN020F060 = New XCM.BT_Number
        Me.lbl092MEN020F060 = New System.Windows.Forms.Label
        Me.num093MEN020F060 = New XCM.BT_Number
        Me.lbl094MEN020F060 = New System.Windows.Forms.Label
        Me.num095MEN020F060 = New XCM.BT_Number
        Me.lbl096MEN020F060 = New System.Windows.Forms.Label
        Me.num097MEN020F060 = New XCM.BT_Number
        Me.lbl098MEN020F060 = New System.Windows.Forms.Label
        Me.cmb099MEN020F060 = New XCM.BT_MultiComboBox
        Me.lbl100MEN020F060 = New System.Windows.Forms.Label
        Me.lbl101MEN020F060 = New System.Windows.Forms.Label
        Me.lbl102MEN020F060 = New System.Windows.Forms.Label
        Me.lbl103MEN020F060 = New System.Windows.Forms.Label
        Me.lbl104MEN020F060 = New System.Windows.Forms.Label
        Me.lbl105MEN020F060 = New System.Windows.Forms.Label
        Me.lbl106MEN020F060 = New System.Windows.Forms.Label
        Me.rct107MEN020F060 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.lin108MEN020F060 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin109MEN020F060 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin110MEN020F060 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.pnl111MEN020F060 = New System.Windows.Forms.Panel
        Me.spc112MEN020F060 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl111MEN020F060.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl001MEN000F030
        '
        Me.lbl001MEN000F030.Location = New System.Drawing.Point(2182, 4)
        Me.lbl001MEN000F030.Visible = False
        '
        'lbl002MEN000F030
        '
        Me.lbl002MEN000F030.Location = New System.Drawing.Point(1219, 4)
        Me.lbl002MEN000F030.Visible = False
        '
        'lbl003MEN000F030
        '
        Me.lbl003MEN000F030.Location = New System.Drawing.Point(1236, 4)
        Me.lbl003MEN000F030.Visible = False
        '
        'lbl004MEN000F030
        '
        Me.lbl004MEN000F030.Location = New System.Drawing.Point(1277, 4)
        Me.lbl004MEN000F030.Visible = False
        '
        'lbl005MEN000F030
        '
        Me.lbl005MEN000F030.Location = New System.Drawing.Point(1384, 4)
        Me.lbl005MEN000F030.Visible = False
        '
        'lbl006MEN000F030
        '
        Me.lbl006MEN000F030.Location = New System.Drawing.Point(1536, 4)
        '
        'lbl007MEN000F030
        '
        Me.lbl007MEN000F030.Location = New System.Drawing.Point(1536, 31)
        Me.lbl007MEN000F030.Visible = False
        '
        'lbl008MEN000F030
        '
        Me.lbl008MEN000F030.Location = New System.Drawing.Point(560, 4)
        '
        'lbl009MEN000F030
        '
        Me.lbl009MEN000F030.Location = New System.Drawing.Point(637, 4)
        '
        'lbl010MEN000F030
        '
        Me.lbl010MEN000F030.Location = New System.Drawing.Point(1884, 4)
        Me.lbl010MEN000F030.Visible = False
        '
        'lbl011MEN000F030
        '
        Me.lbl011MEN000F030.Location = New System.Drawing.Point(560, 29)
        '
        'lbl012MEN000F030
        '
        Me.lbl012MEN000F030.Location = New System.Drawing.Point(637, 29)
        '
        'lbl013MEN000F030
        '
        Me.lbl013MEN000F030.Location = New System.Drawing.Point(1884, 31)
        Me.lbl013MEN000F030.Visible = False
        '
        'lbl014MEN000F030
        '
        Me.lbl014MEN000F030.Location = New System.Drawing.Point(2034, 4)
        Me.lbl014MEN000F030.Visible = False
        '
        'lbl015MEN000F030
        '
        Me.lbl015MEN000F030.Location = New System.Drawing.Point(2034, 31)
        '
        'pnl001MEN000F020
        '
        Me.pnl001MEN000F020.Controls.Add(Me.lbl004MEN020F060)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl003MEN020F060)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl002MEN020F060)
        Me.pnl001MEN000F020.Controls.Add(Me.lbl001MEN020F060)
        Me.pnl001MEN000F020.Size = New System.Drawing.Size(1080, 55)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl015MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl014MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl013MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl012MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl011MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl010MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl009MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl008MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl007MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl006MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl005MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl004MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl003MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl002MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl001MEN000F030, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.pnl008MEN000F020, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl006MEN000F020, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl005MEN000F020, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl004MEN000F020, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl003MEN000F020, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.btn002MEN000F020, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl001MEN020F060, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl002MEN020F060, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl003MEN020F060, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl004MEN020F060, 0)
        Me.pnl001MEN000F020.Controls.SetChildIndex(Me.lbl007MEN000F020, 0)
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(1082, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(337, 35)
        Me.lbl002MEN000F010.Text = "医 療 費 明 細 登 録"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(337, 35)
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(1977, 4)
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(1977, 29)
        '
        'btn006MEN000F010
        '
        Me.btn006MEN000F010.Location = New System.Drawing.Point(1737, 123)
        '
        'btn007MEN000F010
        '
        Me.btn007MEN000F010.Location = New System.Drawing.Point(1827, 123)
        '
        'btn008MEN000F010
        '
        Me.btn008MEN000F010.Location = New System.Drawing.Point(1917, 123)
        '
        'btn009MEN000F010
        '
        Me.btn009MEN000F010.Location = New System.Drawing.Point(2007, 123)
        '
        'btn010MEN000F010
        '
        Me.btn010MEN000F010.Location = New System.Drawing.Point(2097, 123)
        '
        'btn011MEN000F010
        '
        Me.btn011MEN000F010.Location = New System.Drawing.Point(1557, 169)
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Location = New System.Drawing.Point(1647, 169)
        '
        'btn013MEN000F010
        '
        Me.btn013MEN000F010.Location = New System.Drawing.Point(1737, 169)
        '
        'btn014MEN000F010
        '
        Me.btn014MEN000F010.Location = New System.Drawing.Point(1827, 169)
        '
        'btn015MEN000F010
        '
        Me.btn015MEN000F010.Location = New System.Drawing.Point(899, 7)
        Me.btn015MEN000F010.Text = "保存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        '
        'btn016MEN000F010
        '
        Me.btn016MEN000F010.Location = New System.Drawing.Point(1917, 169)
        '
        'btn017MEN000F010
        '
        Me.btn017MEN000F010.Location = New System.Drawing.Point(2007, 169)
        '
        'btn018MEN000F010
        '
        Me.btn018MEN000F010.CausesValidation = True
        Me.btn018MEN000F010.Location = New System.Drawing.Point(989, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(2097, 169)
        '
        'lbl001MEN020F060
        '
        Me.lbl001MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl001MEN020F060.Location = New System.Drawing.Point(760, 4)
        Me.lbl001MEN020F060.Name = "lbl001MEN020F060"
        Me.lbl001MEN020F060.Size = New System.Drawing.Size(88, 20)
        Me.lbl001MEN020F060.TabIndex = 0
        Me.lbl001MEN020F060.Text = "医療費日付"
        Me.lbl001MEN020F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl002MEN020F060
        '
        Me.lbl002MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002MEN020F060.ForeColor = System.Drawing.Color.Navy
        Me.lbl002MEN020F060.Location = New System.Drawing.Point(850, 4)
        Me.lbl002MEN020F060.Name = "lbl002MEN020F060"
        Me.lbl002MEN020F060.Size = New System.Drawing.Size(98, 20)
        Me.lbl002MEN020F060.TabIndex = 0
        Me.lbl002MEN020F060.Text = "2009/07/10"
        Me.lbl002MEN020F060.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl003MEN020F060
        '
        Me.lbl003MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl003MEN020F060.Location = New System.Drawing.Point(972, 4)
        Me.lbl003MEN020F060.Name = "lbl003MEN020F060"
        Me.lbl003MEN020F060.Size = New System.Drawing.Size(40, 20)
        Me.lbl003MEN020F060.TabIndex = 0
        Me.lbl003MEN020F060.Text = "連番"
        Me.lbl003MEN020F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl004MEN020F060
        '
        Me.lbl004MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl004MEN020F060.ForeColor = System.Drawing.Color.Navy
        Me.lbl004MEN020F060.Location = New System.Drawing.Point(1015, 4)
        Me.lbl004MEN020F060.Name = "lbl004MEN020F060"
        Me.lbl004MEN020F060.Size = New System.Drawing.Size(35, 20)
        Me.lbl004MEN020F060.TabIndex = 0
        Me.lbl004MEN020F060.Text = "123"
        Me.lbl004MEN020F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl005MEN020F060
        '
        Me.lbl005MEN020F060.Location = New System.Drawing.Point(298, 122)
        Me.lbl005MEN020F060.Name = "lbl005MEN020F060"
        Me.lbl005MEN020F060.Size = New System.Drawing.Size(55, 15)
        Me.lbl005MEN020F060.TabIndex = 0
        Me.lbl005MEN020F060.Text = "医療費"
        '
        'lbl006MEN020F060
        '
        Me.lbl006MEN020F060.Location = New System.Drawing.Point(652, 122)
        Me.lbl006MEN020F060.Name = "lbl006MEN020F060"
        Me.lbl006MEN020F060.Size = New System.Drawing.Size(55, 15)
        Me.lbl006MEN020F060.TabIndex = 0
        Me.lbl006MEN020F060.Text = "医療費"
        '
        'lbl007MEN020F060
        '
        Me.lbl007MEN020F060.Location = New System.Drawing.Point(1006, 122)
        Me.lbl007MEN020F060.Name = "lbl007MEN020F060"
        Me.lbl007MEN020F060.Size = New System.Drawing.Size(55, 15)
        Me.lbl007MEN020F060.TabIndex = 0
        Me.lbl007MEN020F060.Text = "医療費"
        '
        'lbl008MEN020F060
        '
        Me.lbl008MEN020F060.Location = New System.Drawing.Point(18, 148)
        Me.lbl008MEN020F060.Name = "lbl008MEN020F060"
        Me.lbl008MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl008MEN020F060.TabIndex = 0
        Me.lbl008MEN020F060.Text = "医療費項目０１"
        '
        'num009MEN020F060
        '
        Me.num009MEN020F060.CanInput = False
        Me.num009MEN020F060.CommaFormat = True
        Me.num009MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num009MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num009MEN020F060.Location = New System.Drawing.Point(243, 145)
        Me.num009MEN020F060.Maximum = "999999999"
        Me.num009MEN020F060.MaxLength = 12
        Me.num009MEN020F060.Minimum = "-999999999"
        Me.num009MEN020F060.MinusFormat = True
        Me.num009MEN020F060.Name = "num009MEN020F060"
        Me.num009MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num009MEN020F060.TabIndex = 1
        Me.num009MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl010MEN020F060
        '
        Me.lbl010MEN020F060.Location = New System.Drawing.Point(18, 174)
        Me.lbl010MEN020F060.Name = "lbl010MEN020F060"
        Me.lbl010MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl010MEN020F060.TabIndex = 0
        Me.lbl010MEN020F060.Text = "医療費項目０２"
        '
        'num011MEN020F060
        '
        Me.num011MEN020F060.CanInput = False
        Me.num011MEN020F060.CommaFormat = True
        Me.num011MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num011MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num011MEN020F060.Location = New System.Drawing.Point(243, 171)
        Me.num011MEN020F060.Maximum = "999999999"
        Me.num011MEN020F060.MaxLength = 12
        Me.num011MEN020F060.Minimum = "-999999999"
        Me.num011MEN020F060.MinusFormat = True
        Me.num011MEN020F060.Name = "num011MEN020F060"
        Me.num011MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num011MEN020F060.TabIndex = 2
        Me.num011MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl012MEN020F060
        '
        Me.lbl012MEN020F060.Location = New System.Drawing.Point(18, 200)
        Me.lbl012MEN020F060.Name = "lbl012MEN020F060"
        Me.lbl012MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl012MEN020F060.TabIndex = 0
        Me.lbl012MEN020F060.Text = "医療費項目０３"
        '
        'num013MEN020F060
        '
        Me.num013MEN020F060.CanInput = False
        Me.num013MEN020F060.CommaFormat = True
        Me.num013MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num013MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num013MEN020F060.Location = New System.Drawing.Point(243, 197)
        Me.num013MEN020F060.Maximum = "999999999"
        Me.num013MEN020F060.MaxLength = 12
        Me.num013MEN020F060.Minimum = "-999999999"
        Me.num013MEN020F060.MinusFormat = True
        Me.num013MEN020F060.Name = "num013MEN020F060"
        Me.num013MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num013MEN020F060.TabIndex = 3
        Me.num013MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl014MEN020F060
        '
        Me.lbl014MEN020F060.Location = New System.Drawing.Point(18, 226)
        Me.lbl014MEN020F060.Name = "lbl014MEN020F060"
        Me.lbl014MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl014MEN020F060.TabIndex = 0
        Me.lbl014MEN020F060.Text = "医療費項目０４"
        '
        'num015MEN020F060
        '
        Me.num015MEN020F060.CanInput = False
        Me.num015MEN020F060.CommaFormat = True
        Me.num015MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num015MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num015MEN020F060.Location = New System.Drawing.Point(243, 223)
        Me.num015MEN020F060.Maximum = "999999999"
        Me.num015MEN020F060.MaxLength = 12
        Me.num015MEN020F060.Minimum = "-999999999"
        Me.num015MEN020F060.MinusFormat = True
        Me.num015MEN020F060.Name = "num015MEN020F060"
        Me.num015MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num015MEN020F060.TabIndex = 4
        Me.num015MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl016MEN020F060
        '
        Me.lbl016MEN020F060.Location = New System.Drawing.Point(18, 252)
        Me.lbl016MEN020F060.Name = "lbl016MEN020F060"
        Me.lbl016MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl016MEN020F060.TabIndex = 0
        Me.lbl016MEN020F060.Text = "医療費項目０５"
        '
        'num017MEN020F060
        '
        Me.num017MEN020F060.CanInput = False
        Me.num017MEN020F060.CommaFormat = True
        Me.num017MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num017MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num017MEN020F060.Location = New System.Drawing.Point(243, 249)
        Me.num017MEN020F060.Maximum = "999999999"
        Me.num017MEN020F060.MaxLength = 12
        Me.num017MEN020F060.Minimum = "-999999999"
        Me.num017MEN020F060.MinusFormat = True
        Me.num017MEN020F060.Name = "num017MEN020F060"
        Me.num017MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num017MEN020F060.TabIndex = 5
        Me.num017MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl018MEN020F060
        '
        Me.lbl018MEN020F060.Location = New System.Drawing.Point(18, 278)
        Me.lbl018MEN020F060.Name = "lbl018MEN020F060"
        Me.lbl018MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl018MEN020F060.TabIndex = 0
        Me.lbl018MEN020F060.Text = "医療費項目０６"
        '
        'num019MEN020F060
        '
        Me.num019MEN020F060.CanInput = False
        Me.num019MEN020F060.CommaFormat = True
        Me.num019MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num019MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num019MEN020F060.Location = New System.Drawing.Point(243, 275)
        Me.num019MEN020F060.Maximum = "999999999"
        Me.num019MEN020F060.MaxLength = 12
        Me.num019MEN020F060.Minimum = "-999999999"
        Me.num019MEN020F060.MinusFormat = True
        Me.num019MEN020F060.Name = "num019MEN020F060"
        Me.num019MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num019MEN020F060.TabIndex = 6
        Me.num019MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl020MEN020F060
        '
        Me.lbl020MEN020F060.Location = New System.Drawing.Point(18, 304)
        Me.lbl020MEN020F060.Name = "lbl020MEN020F060"
        Me.lbl020MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl020MEN020F060.TabIndex = 0
        Me.lbl020MEN020F060.Text = "医療費項目０７"
        '
        'num021MEN020F060
        '
        Me.num021MEN020F060.CanInput = False
        Me.num021MEN020F060.CommaFormat = True
        Me.num021MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num021MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num021MEN020F060.Location = New System.Drawing.Point(243, 301)
        Me.num021MEN020F060.Maximum = "999999999"
        Me.num021MEN020F060.MaxLength = 12
        Me.num021MEN020F060.Minimum = "-999999999"
        Me.num021MEN020F060.MinusFormat = True
        Me.num021MEN020F060.Name = "num021MEN020F060"
        Me.num021MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num021MEN020F060.TabIndex = 7
        Me.num021MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl022MEN020F060
        '
        Me.lbl022MEN020F060.Location = New System.Drawing.Point(18, 330)
        Me.lbl022MEN020F060.Name = "lbl022MEN020F060"
        Me.lbl022MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl022MEN020F060.TabIndex = 0
        Me.lbl022MEN020F060.Text = "医療費項目０８"
        '
        'num023MEN020F060
        '
        Me.num023MEN020F060.CanInput = False
        Me.num023MEN020F060.CommaFormat = True
        Me.num023MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num023MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num023MEN020F060.Location = New System.Drawing.Point(243, 327)
        Me.num023MEN020F060.Maximum = "999999999"
        Me.num023MEN020F060.MaxLength = 12
        Me.num023MEN020F060.Minimum = "-999999999"
        Me.num023MEN020F060.MinusFormat = True
        Me.num023MEN020F060.Name = "num023MEN020F060"
        Me.num023MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num023MEN020F060.TabIndex = 8
        Me.num023MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl024MEN020F060
        '
        Me.lbl024MEN020F060.Location = New System.Drawing.Point(18, 356)
        Me.lbl024MEN020F060.Name = "lbl024MEN020F060"
        Me.lbl024MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl024MEN020F060.TabIndex = 0
        Me.lbl024MEN020F060.Text = "医療費項目０９"
        '
        'num025MEN020F060
        '
        Me.num025MEN020F060.CanInput = False
        Me.num025MEN020F060.CommaFormat = True
        Me.num025MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num025MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num025MEN020F060.Location = New System.Drawing.Point(243, 353)
        Me.num025MEN020F060.Maximum = "999999999"
        Me.num025MEN020F060.MaxLength = 12
        Me.num025MEN020F060.Minimum = "-999999999"
        Me.num025MEN020F060.MinusFormat = True
        Me.num025MEN020F060.Name = "num025MEN020F060"
        Me.num025MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num025MEN020F060.TabIndex = 9
        Me.num025MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl026MEN020F060
        '
        Me.lbl026MEN020F060.Location = New System.Drawing.Point(18, 382)
        Me.lbl026MEN020F060.Name = "lbl026MEN020F060"
        Me.lbl026MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl026MEN020F060.TabIndex = 0
        Me.lbl026MEN020F060.Text = "医療費項目１０"
        '
        'num027MEN020F060
        '
        Me.num027MEN020F060.CanInput = False
        Me.num027MEN020F060.CommaFormat = True
        Me.num027MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num027MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num027MEN020F060.Location = New System.Drawing.Point(243, 379)
        Me.num027MEN020F060.Maximum = "999999999"
        Me.num027MEN020F060.MaxLength = 12
        Me.num027MEN020F060.Minimum = "-999999999"
        Me.num027MEN020F060.MinusFormat = True
        Me.num027MEN020F060.Name = "num027MEN020F060"
        Me.num027MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num027MEN020F060.TabIndex = 10
        Me.num027MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl028MEN020F060
        '
        Me.lbl028MEN020F060.Location = New System.Drawing.Point(18, 408)
        Me.lbl028MEN020F060.Name = "lbl028MEN020F060"
        Me.lbl028MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl028MEN020F060.TabIndex = 0
        Me.lbl028MEN020F060.Text = "医療費項目１１"
        '
        'num029MEN020F060
        '
        Me.num029MEN020F060.CanInput = False
        Me.num029MEN020F060.CommaFormat = True
        Me.num029MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num029MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num029MEN020F060.Location = New System.Drawing.Point(243, 405)
        Me.num029MEN020F060.Maximum = "999999999"
        Me.num029MEN020F060.MaxLength = 12
        Me.num029MEN020F060.Minimum = "-999999999"
        Me.num029MEN020F060.MinusFormat = True
        Me.num029MEN020F060.Name = "num029MEN020F060"
        Me.num029MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num029MEN020F060.TabIndex = 11
        Me.num029MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl030MEN020F060
        '
        Me.lbl030MEN020F060.Location = New System.Drawing.Point(18, 434)
        Me.lbl030MEN020F060.Name = "lbl030MEN020F060"
        Me.lbl030MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl030MEN020F060.TabIndex = 0
        Me.lbl030MEN020F060.Text = "医療費項目１２"
        '
        'num031MEN020F060
        '
        Me.num031MEN020F060.CanInput = False
        Me.num031MEN020F060.CommaFormat = True
        Me.num031MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num031MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num031MEN020F060.Location = New System.Drawing.Point(243, 431)
        Me.num031MEN020F060.Maximum = "999999999"
        Me.num031MEN020F060.MaxLength = 12
        Me.num031MEN020F060.Minimum = "-999999999"
        Me.num031MEN020F060.MinusFormat = True
        Me.num031MEN020F060.Name = "num031MEN020F060"
        Me.num031MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num031MEN020F060.TabIndex = 12
        Me.num031MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl032MEN020F060
        '
        Me.lbl032MEN020F060.Location = New System.Drawing.Point(18, 460)
        Me.lbl032MEN020F060.Name = "lbl032MEN020F060"
        Me.lbl032MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl032MEN020F060.TabIndex = 0
        Me.lbl032MEN020F060.Text = "医療費項目１３"
        '
        'num033MEN020F060
        '
        Me.num033MEN020F060.CanInput = False
        Me.num033MEN020F060.CommaFormat = True
        Me.num033MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num033MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num033MEN020F060.Location = New System.Drawing.Point(243, 457)
        Me.num033MEN020F060.Maximum = "999999999"
        Me.num033MEN020F060.MaxLength = 12
        Me.num033MEN020F060.Minimum = "-999999999"
        Me.num033MEN020F060.MinusFormat = True
        Me.num033MEN020F060.Name = "num033MEN020F060"
        Me.num033MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num033MEN020F060.TabIndex = 13
        Me.num033MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl034MEN020F060
        '
        Me.lbl034MEN020F060.Location = New System.Drawing.Point(18, 486)
        Me.lbl034MEN020F060.Name = "lbl034MEN020F060"
        Me.lbl034MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl034MEN020F060.TabIndex = 0
        Me.lbl034MEN020F060.Text = "医療費項目１４"
        '
        'num035MEN020F060
        '
        Me.num035MEN020F060.CanInput = False
        Me.num035MEN020F060.CommaFormat = True
        Me.num035MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num035MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num035MEN020F060.Location = New System.Drawing.Point(243, 483)
        Me.num035MEN020F060.Maximum = "999999999"
        Me.num035MEN020F060.MaxLength = 12
        Me.num035MEN020F060.Minimum = "-999999999"
        Me.num035MEN020F060.MinusFormat = True
        Me.num035MEN020F060.Name = "num035MEN020F060"
        Me.num035MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num035MEN020F060.TabIndex = 14
        Me.num035MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl036MEN020F060
        '
        Me.lbl036MEN020F060.Location = New System.Drawing.Point(18, 512)
        Me.lbl036MEN020F060.Name = "lbl036MEN020F060"
        Me.lbl036MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl036MEN020F060.TabIndex = 0
        Me.lbl036MEN020F060.Text = "医療費項目１５"
        '
        'num037MEN020F060
        '
        Me.num037MEN020F060.CanInput = False
        Me.num037MEN020F060.CommaFormat = True
        Me.num037MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num037MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num037MEN020F060.Location = New System.Drawing.Point(243, 509)
        Me.num037MEN020F060.Maximum = "999999999"
        Me.num037MEN020F060.MaxLength = 12
        Me.num037MEN020F060.Minimum = "-999999999"
        Me.num037MEN020F060.MinusFormat = True
        Me.num037MEN020F060.Name = "num037MEN020F060"
        Me.num037MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num037MEN020F060.TabIndex = 15
        Me.num037MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl038MEN020F060
        '
        Me.lbl038MEN020F060.Location = New System.Drawing.Point(372, 148)
        Me.lbl038MEN020F060.Name = "lbl038MEN020F060"
        Me.lbl038MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl038MEN020F060.TabIndex = 0
        Me.lbl038MEN020F060.Text = "医療費項目１６"
        '
        'num039MEN020F060
        '
        Me.num039MEN020F060.CanInput = False
        Me.num039MEN020F060.CommaFormat = True
        Me.num039MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num039MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num039MEN020F060.Location = New System.Drawing.Point(597, 145)
        Me.num039MEN020F060.Maximum = "999999999"
        Me.num039MEN020F060.MaxLength = 12
        Me.num039MEN020F060.Minimum = "-999999999"
        Me.num039MEN020F060.MinusFormat = True
        Me.num039MEN020F060.Name = "num039MEN020F060"
        Me.num039MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num039MEN020F060.TabIndex = 16
        Me.num039MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl040MEN020F060
        '
        Me.lbl040MEN020F060.Location = New System.Drawing.Point(372, 174)
        Me.lbl040MEN020F060.Name = "lbl040MEN020F060"
        Me.lbl040MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl040MEN020F060.TabIndex = 0
        Me.lbl040MEN020F060.Text = "医療費項目１７"
        '
        'num041MEN020F060
        '
        Me.num041MEN020F060.CanInput = False
        Me.num041MEN020F060.CommaFormat = True
        Me.num041MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num041MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num041MEN020F060.Location = New System.Drawing.Point(597, 171)
        Me.num041MEN020F060.Maximum = "999999999"
        Me.num041MEN020F060.MaxLength = 12
        Me.num041MEN020F060.Minimum = "-999999999"
        Me.num041MEN020F060.MinusFormat = True
        Me.num041MEN020F060.Name = "num041MEN020F060"
        Me.num041MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num041MEN020F060.TabIndex = 17
        Me.num041MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl042MEN020F060
        '
        Me.lbl042MEN020F060.Location = New System.Drawing.Point(372, 200)
        Me.lbl042MEN020F060.Name = "lbl042MEN020F060"
        Me.lbl042MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl042MEN020F060.TabIndex = 0
        Me.lbl042MEN020F060.Text = "医療費項目１８"
        '
        'num043MEN020F060
        '
        Me.num043MEN020F060.CanInput = False
        Me.num043MEN020F060.CommaFormat = True
        Me.num043MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num043MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num043MEN020F060.Location = New System.Drawing.Point(597, 197)
        Me.num043MEN020F060.Maximum = "999999999"
        Me.num043MEN020F060.MaxLength = 12
        Me.num043MEN020F060.Minimum = "-999999999"
        Me.num043MEN020F060.MinusFormat = True
        Me.num043MEN020F060.Name = "num043MEN020F060"
        Me.num043MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num043MEN020F060.TabIndex = 18
        Me.num043MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl044MEN020F060
        '
        Me.lbl044MEN020F060.Location = New System.Drawing.Point(372, 226)
        Me.lbl044MEN020F060.Name = "lbl044MEN020F060"
        Me.lbl044MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl044MEN020F060.TabIndex = 0
        Me.lbl044MEN020F060.Text = "医療費項目１９"
        '
        'num045MEN020F060
        '
        Me.num045MEN020F060.CanInput = False
        Me.num045MEN020F060.CommaFormat = True
        Me.num045MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num045MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num045MEN020F060.Location = New System.Drawing.Point(597, 223)
        Me.num045MEN020F060.Maximum = "999999999"
        Me.num045MEN020F060.MaxLength = 12
        Me.num045MEN020F060.Minimum = "-999999999"
        Me.num045MEN020F060.MinusFormat = True
        Me.num045MEN020F060.Name = "num045MEN020F060"
        Me.num045MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num045MEN020F060.TabIndex = 19
        Me.num045MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl046MEN020F060
        '
        Me.lbl046MEN020F060.Location = New System.Drawing.Point(372, 252)
        Me.lbl046MEN020F060.Name = "lbl046MEN020F060"
        Me.lbl046MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl046MEN020F060.TabIndex = 0
        Me.lbl046MEN020F060.Text = "医療費項目２０"
        '
        'num047MEN020F060
        '
        Me.num047MEN020F060.CanInput = False
        Me.num047MEN020F060.CommaFormat = True
        Me.num047MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num047MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num047MEN020F060.Location = New System.Drawing.Point(597, 249)
        Me.num047MEN020F060.Maximum = "999999999"
        Me.num047MEN020F060.MaxLength = 12
        Me.num047MEN020F060.Minimum = "-999999999"
        Me.num047MEN020F060.MinusFormat = True
        Me.num047MEN020F060.Name = "num047MEN020F060"
        Me.num047MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num047MEN020F060.TabIndex = 20
        Me.num047MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl048MEN020F060
        '
        Me.lbl048MEN020F060.Location = New System.Drawing.Point(372, 278)
        Me.lbl048MEN020F060.Name = "lbl048MEN020F060"
        Me.lbl048MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl048MEN020F060.TabIndex = 0
        Me.lbl048MEN020F060.Text = "医療費項目２１"
        '
        'num049MEN020F060
        '
        Me.num049MEN020F060.CanInput = False
        Me.num049MEN020F060.CommaFormat = True
        Me.num049MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num049MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num049MEN020F060.Location = New System.Drawing.Point(597, 275)
        Me.num049MEN020F060.Maximum = "999999999"
        Me.num049MEN020F060.MaxLength = 12
        Me.num049MEN020F060.Minimum = "-999999999"
        Me.num049MEN020F060.MinusFormat = True
        Me.num049MEN020F060.Name = "num049MEN020F060"
        Me.num049MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num049MEN020F060.TabIndex = 21
        Me.num049MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl050MEN020F060
        '
        Me.lbl050MEN020F060.Location = New System.Drawing.Point(372, 304)
        Me.lbl050MEN020F060.Name = "lbl050MEN020F060"
        Me.lbl050MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl050MEN020F060.TabIndex = 0
        Me.lbl050MEN020F060.Text = "医療費項目２２"
        '
        'num051MEN020F060
        '
        Me.num051MEN020F060.CanInput = False
        Me.num051MEN020F060.CommaFormat = True
        Me.num051MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num051MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num051MEN020F060.Location = New System.Drawing.Point(597, 301)
        Me.num051MEN020F060.Maximum = "999999999"
        Me.num051MEN020F060.MaxLength = 12
        Me.num051MEN020F060.Minimum = "-999999999"
        Me.num051MEN020F060.MinusFormat = True
        Me.num051MEN020F060.Name = "num051MEN020F060"
        Me.num051MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num051MEN020F060.TabIndex = 22
        Me.num051MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl052MEN020F060
        '
        Me.lbl052MEN020F060.Location = New System.Drawing.Point(372, 330)
        Me.lbl052MEN020F060.Name = "lbl052MEN020F060"
        Me.lbl052MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl052MEN020F060.TabIndex = 0
        Me.lbl052MEN020F060.Text = "医療費項目２３"
        '
        'num053MEN020F060
        '
        Me.num053MEN020F060.CanInput = False
        Me.num053MEN020F060.CommaFormat = True
        Me.num053MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num053MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num053MEN020F060.Location = New System.Drawing.Point(597, 327)
        Me.num053MEN020F060.Maximum = "999999999"
        Me.num053MEN020F060.MaxLength = 12
        Me.num053MEN020F060.Minimum = "-999999999"
        Me.num053MEN020F060.MinusFormat = True
        Me.num053MEN020F060.Name = "num053MEN020F060"
        Me.num053MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num053MEN020F060.TabIndex = 23
        Me.num053MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl054MEN020F060
        '
        Me.lbl054MEN020F060.Location = New System.Drawing.Point(372, 356)
        Me.lbl054MEN020F060.Name = "lbl054MEN020F060"
        Me.lbl054MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl054MEN020F060.TabIndex = 0
        Me.lbl054MEN020F060.Text = "医療費項目２４"
        '
        'num055MEN020F060
        '
        Me.num055MEN020F060.CanInput = False
        Me.num055MEN020F060.CommaFormat = True
        Me.num055MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num055MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num055MEN020F060.Location = New System.Drawing.Point(597, 353)
        Me.num055MEN020F060.Maximum = "999999999"
        Me.num055MEN020F060.MaxLength = 12
        Me.num055MEN020F060.Minimum = "-999999999"
        Me.num055MEN020F060.MinusFormat = True
        Me.num055MEN020F060.Name = "num055MEN020F060"
        Me.num055MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num055MEN020F060.TabIndex = 24
        Me.num055MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl056MEN020F060
        '
        Me.lbl056MEN020F060.Location = New System.Drawing.Point(372, 382)
        Me.lbl056MEN020F060.Name = "lbl056MEN020F060"
        Me.lbl056MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl056MEN020F060.TabIndex = 0
        Me.lbl056MEN020F060.Text = "医療費項目２５"
        '
        'num057MEN020F060
        '
        Me.num057MEN020F060.CanInput = False
        Me.num057MEN020F060.CommaFormat = True
        Me.num057MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num057MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num057MEN020F060.Location = New System.Drawing.Point(597, 379)
        Me.num057MEN020F060.Maximum = "999999999"
        Me.num057MEN020F060.MaxLength = 12
        Me.num057MEN020F060.Minimum = "-999999999"
        Me.num057MEN020F060.MinusFormat = True
        Me.num057MEN020F060.Name = "num057MEN020F060"
        Me.num057MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num057MEN020F060.TabIndex = 25
        Me.num057MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl058MEN020F060
        '
        Me.lbl058MEN020F060.Location = New System.Drawing.Point(372, 408)
        Me.lbl058MEN020F060.Name = "lbl058MEN020F060"
        Me.lbl058MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl058MEN020F060.TabIndex = 0
        Me.lbl058MEN020F060.Text = "医療費項目２６"
        '
        'num059MEN020F060
        '
        Me.num059MEN020F060.CanInput = False
        Me.num059MEN020F060.CommaFormat = True
        Me.num059MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num059MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num059MEN020F060.Location = New System.Drawing.Point(597, 405)
        Me.num059MEN020F060.Maximum = "999999999"
        Me.num059MEN020F060.MaxLength = 12
        Me.num059MEN020F060.Minimum = "-999999999"
        Me.num059MEN020F060.MinusFormat = True
        Me.num059MEN020F060.Name = "num059MEN020F060"
        Me.num059MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num059MEN020F060.TabIndex = 26
        Me.num059MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl060MEN020F060
        '
        Me.lbl060MEN020F060.Location = New System.Drawing.Point(372, 434)
        Me.lbl060MEN020F060.Name = "lbl060MEN020F060"
        Me.lbl060MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl060MEN020F060.TabIndex = 0
        Me.lbl060MEN020F060.Text = "医療費項目２７"
        '
        'num061MEN020F060
        '
        Me.num061MEN020F060.CanInput = False
        Me.num061MEN020F060.CommaFormat = True
        Me.num061MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num061MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num061MEN020F060.Location = New System.Drawing.Point(597, 431)
        Me.num061MEN020F060.Maximum = "999999999"
        Me.num061MEN020F060.MaxLength = 12
        Me.num061MEN020F060.Minimum = "-999999999"
        Me.num061MEN020F060.MinusFormat = True
        Me.num061MEN020F060.Name = "num061MEN020F060"
        Me.num061MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num061MEN020F060.TabIndex = 27
        Me.num061MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl062MEN020F060
        '
        Me.lbl062MEN020F060.Location = New System.Drawing.Point(372, 460)
        Me.lbl062MEN020F060.Name = "lbl062MEN020F060"
        Me.lbl062MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl062MEN020F060.TabIndex = 0
        Me.lbl062MEN020F060.Text = "医療費項目２８"
        '
        'num063MEN020F060
        '
        Me.num063MEN020F060.CanInput = False
        Me.num063MEN020F060.CommaFormat = True
        Me.num063MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num063MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num063MEN020F060.Location = New System.Drawing.Point(597, 457)
        Me.num063MEN020F060.Maximum = "999999999"
        Me.num063MEN020F060.MaxLength = 12
        Me.num063MEN020F060.Minimum = "-999999999"
        Me.num063MEN020F060.MinusFormat = True
        Me.num063MEN020F060.Name = "num063MEN020F060"
        Me.num063MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num063MEN020F060.TabIndex = 28
        Me.num063MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl064MEN020F060
        '
        Me.lbl064MEN020F060.Location = New System.Drawing.Point(372, 486)
        Me.lbl064MEN020F060.Name = "lbl064MEN020F060"
        Me.lbl064MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl064MEN020F060.TabIndex = 0
        Me.lbl064MEN020F060.Text = "医療費項目２９"
        '
        'num065MEN020F060
        '
        Me.num065MEN020F060.CanInput = False
        Me.num065MEN020F060.CommaFormat = True
        Me.num065MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num065MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num065MEN020F060.Location = New System.Drawing.Point(597, 483)
        Me.num065MEN020F060.Maximum = "999999999"
        Me.num065MEN020F060.MaxLength = 12
        Me.num065MEN020F060.Minimum = "-999999999"
        Me.num065MEN020F060.MinusFormat = True
        Me.num065MEN020F060.Name = "num065MEN020F060"
        Me.num065MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num065MEN020F060.TabIndex = 29
        Me.num065MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl066MEN020F060
        '
        Me.lbl066MEN020F060.Location = New System.Drawing.Point(372, 512)
        Me.lbl066MEN020F060.Name = "lbl066MEN020F060"
        Me.lbl066MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl066MEN020F060.TabIndex = 0
        Me.lbl066MEN020F060.Text = "医療費項目３０"
        '
        'num067MEN020F060
        '
        Me.num067MEN020F060.CanInput = False
        Me.num067MEN020F060.CommaFormat = True
        Me.num067MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num067MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num067MEN020F060.Location = New System.Drawing.Point(597, 509)
        Me.num067MEN020F060.Maximum = "999999999"
        Me.num067MEN020F060.MaxLength = 12
        Me.num067MEN020F060.Minimum = "-999999999"
        Me.num067MEN020F060.MinusFormat = True
        Me.num067MEN020F060.Name = "num067MEN020F060"
        Me.num067MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num067MEN020F060.TabIndex = 30
        Me.num067MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl068MEN020F060
        '
        Me.lbl068MEN020F060.Location = New System.Drawing.Point(726, 148)
        Me.lbl068MEN020F060.Name = "lbl068MEN020F060"
        Me.lbl068MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl068MEN020F060.TabIndex = 0
        Me.lbl068MEN020F060.Text = "医療費項目３１"
        '
        'num069MEN020F060
        '
        Me.num069MEN020F060.CanInput = False
        Me.num069MEN020F060.CommaFormat = True
        Me.num069MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num069MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num069MEN020F060.Location = New System.Drawing.Point(951, 145)
        Me.num069MEN020F060.Maximum = "999999999"
        Me.num069MEN020F060.MaxLength = 12
        Me.num069MEN020F060.Minimum = "-999999999"
        Me.num069MEN020F060.MinusFormat = True
        Me.num069MEN020F060.Name = "num069MEN020F060"
        Me.num069MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num069MEN020F060.TabIndex = 31
        Me.num069MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl070MEN020F060
        '
        Me.lbl070MEN020F060.Location = New System.Drawing.Point(726, 174)
        Me.lbl070MEN020F060.Name = "lbl070MEN020F060"
        Me.lbl070MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl070MEN020F060.TabIndex = 0
        Me.lbl070MEN020F060.Text = "医療費項目３２"
        '
        'num071MEN020F060
        '
        Me.num071MEN020F060.CanInput = False
        Me.num071MEN020F060.CommaFormat = True
        Me.num071MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num071MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num071MEN020F060.Location = New System.Drawing.Point(951, 171)
        Me.num071MEN020F060.Maximum = "999999999"
        Me.num071MEN020F060.MaxLength = 12
        Me.num071MEN020F060.Minimum = "-999999999"
        Me.num071MEN020F060.MinusFormat = True
        Me.num071MEN020F060.Name = "num071MEN020F060"
        Me.num071MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num071MEN020F060.TabIndex = 32
        Me.num071MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl072MEN020F060
        '
        Me.lbl072MEN020F060.Location = New System.Drawing.Point(726, 200)
        Me.lbl072MEN020F060.Name = "lbl072MEN020F060"
        Me.lbl072MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl072MEN020F060.TabIndex = 0
        Me.lbl072MEN020F060.Text = "医療費項目３３"
        '
        'num073MEN020F060
        '
        Me.num073MEN020F060.CanInput = False
        Me.num073MEN020F060.CommaFormat = True
        Me.num073MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num073MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num073MEN020F060.Location = New System.Drawing.Point(951, 197)
        Me.num073MEN020F060.Maximum = "999999999"
        Me.num073MEN020F060.MaxLength = 12
        Me.num073MEN020F060.Minimum = "-999999999"
        Me.num073MEN020F060.MinusFormat = True
        Me.num073MEN020F060.Name = "num073MEN020F060"
        Me.num073MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num073MEN020F060.TabIndex = 33
        Me.num073MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl074MEN020F060
        '
        Me.lbl074MEN020F060.Location = New System.Drawing.Point(726, 226)
        Me.lbl074MEN020F060.Name = "lbl074MEN020F060"
        Me.lbl074MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl074MEN020F060.TabIndex = 0
        Me.lbl074MEN020F060.Text = "医療費項目３４"
        '
        'num075MEN020F060
        '
        Me.num075MEN020F060.CanInput = False
        Me.num075MEN020F060.CommaFormat = True
        Me.num075MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num075MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num075MEN020F060.Location = New System.Drawing.Point(951, 223)
        Me.num075MEN020F060.Maximum = "999999999"
        Me.num075MEN020F060.MaxLength = 12
        Me.num075MEN020F060.Minimum = "-999999999"
        Me.num075MEN020F060.MinusFormat = True
        Me.num075MEN020F060.Name = "num075MEN020F060"
        Me.num075MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num075MEN020F060.TabIndex = 34
        Me.num075MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl076MEN020F060
        '
        Me.lbl076MEN020F060.Location = New System.Drawing.Point(726, 252)
        Me.lbl076MEN020F060.Name = "lbl076MEN020F060"
        Me.lbl076MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl076MEN020F060.TabIndex = 0
        Me.lbl076MEN020F060.Text = "医療費項目３５"
        '
        'num077MEN020F060
        '
        Me.num077MEN020F060.CanInput = False
        Me.num077MEN020F060.CommaFormat = True
        Me.num077MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num077MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num077MEN020F060.Location = New System.Drawing.Point(951, 249)
        Me.num077MEN020F060.Maximum = "999999999"
        Me.num077MEN020F060.MaxLength = 12
        Me.num077MEN020F060.Minimum = "-999999999"
        Me.num077MEN020F060.MinusFormat = True
        Me.num077MEN020F060.Name = "num077MEN020F060"
        Me.num077MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num077MEN020F060.TabIndex = 35
        Me.num077MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl078MEN020F060
        '
        Me.lbl078MEN020F060.Location = New System.Drawing.Point(726, 278)
        Me.lbl078MEN020F060.Name = "lbl078MEN020F060"
        Me.lbl078MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl078MEN020F060.TabIndex = 0
        Me.lbl078MEN020F060.Text = "医療費項目３６"
        '
        'num079MEN020F060
        '
        Me.num079MEN020F060.CanInput = False
        Me.num079MEN020F060.CommaFormat = True
        Me.num079MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num079MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num079MEN020F060.Location = New System.Drawing.Point(951, 275)
        Me.num079MEN020F060.Maximum = "999999999"
        Me.num079MEN020F060.MaxLength = 12
        Me.num079MEN020F060.Minimum = "-999999999"
        Me.num079MEN020F060.MinusFormat = True
        Me.num079MEN020F060.Name = "num079MEN020F060"
        Me.num079MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num079MEN020F060.TabIndex = 36
        Me.num079MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl080MEN020F060
        '
        Me.lbl080MEN020F060.Location = New System.Drawing.Point(726, 304)
        Me.lbl080MEN020F060.Name = "lbl080MEN020F060"
        Me.lbl080MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl080MEN020F060.TabIndex = 0
        Me.lbl080MEN020F060.Text = "医療費項目３７"
        '
        'num081MEN020F060
        '
        Me.num081MEN020F060.CanInput = False
        Me.num081MEN020F060.CommaFormat = True
        Me.num081MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num081MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num081MEN020F060.Location = New System.Drawing.Point(951, 301)
        Me.num081MEN020F060.Maximum = "999999999"
        Me.num081MEN020F060.MaxLength = 12
        Me.num081MEN020F060.Minimum = "-999999999"
        Me.num081MEN020F060.MinusFormat = True
        Me.num081MEN020F060.Name = "num081MEN020F060"
        Me.num081MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num081MEN020F060.TabIndex = 37
        Me.num081MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl082MEN020F060
        '
        Me.lbl082MEN020F060.Location = New System.Drawing.Point(726, 330)
        Me.lbl082MEN020F060.Name = "lbl082MEN020F060"
        Me.lbl082MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl082MEN020F060.TabIndex = 0
        Me.lbl082MEN020F060.Text = "医療費項目３８"
        '
        'num083MEN020F060
        '
        Me.num083MEN020F060.CanInput = False
        Me.num083MEN020F060.CommaFormat = True
        Me.num083MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num083MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num083MEN020F060.Location = New System.Drawing.Point(951, 327)
        Me.num083MEN020F060.Maximum = "999999999"
        Me.num083MEN020F060.MaxLength = 12
        Me.num083MEN020F060.Minimum = "-999999999"
        Me.num083MEN020F060.MinusFormat = True
        Me.num083MEN020F060.Name = "num083MEN020F060"
        Me.num083MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num083MEN020F060.TabIndex = 38
        Me.num083MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl084MEN020F060
        '
        Me.lbl084MEN020F060.Location = New System.Drawing.Point(726, 356)
        Me.lbl084MEN020F060.Name = "lbl084MEN020F060"
        Me.lbl084MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl084MEN020F060.TabIndex = 0
        Me.lbl084MEN020F060.Text = "医療費項目３９"
        '
        'num085MEN020F060
        '
        Me.num085MEN020F060.CanInput = False
        Me.num085MEN020F060.CommaFormat = True
        Me.num085MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num085MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num085MEN020F060.Location = New System.Drawing.Point(951, 353)
        Me.num085MEN020F060.Maximum = "999999999"
        Me.num085MEN020F060.MaxLength = 12
        Me.num085MEN020F060.Minimum = "-999999999"
        Me.num085MEN020F060.MinusFormat = True
        Me.num085MEN020F060.Name = "num085MEN020F060"
        Me.num085MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num085MEN020F060.TabIndex = 39
        Me.num085MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl086MEN020F060
        '
        Me.lbl086MEN020F060.Location = New System.Drawing.Point(726, 382)
        Me.lbl086MEN020F060.Name = "lbl086MEN020F060"
        Me.lbl086MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl086MEN020F060.TabIndex = 0
        Me.lbl086MEN020F060.Text = "医療費項目４０"
        '
        'num087MEN020F060
        '
        Me.num087MEN020F060.CanInput = False
        Me.num087MEN020F060.CommaFormat = True
        Me.num087MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num087MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num087MEN020F060.Location = New System.Drawing.Point(951, 379)
        Me.num087MEN020F060.Maximum = "999999999"
        Me.num087MEN020F060.MaxLength = 12
        Me.num087MEN020F060.Minimum = "-999999999"
        Me.num087MEN020F060.MinusFormat = True
        Me.num087MEN020F060.Name = "num087MEN020F060"
        Me.num087MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num087MEN020F060.TabIndex = 40
        Me.num087MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl088MEN020F060
        '
        Me.lbl088MEN020F060.Location = New System.Drawing.Point(726, 408)
        Me.lbl088MEN020F060.Name = "lbl088MEN020F060"
        Me.lbl088MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl088MEN020F060.TabIndex = 0
        Me.lbl088MEN020F060.Text = "医療費項目４１"
        '
        'num089MEN020F060
        '
        Me.num089MEN020F060.CanInput = False
        Me.num089MEN020F060.CommaFormat = True
        Me.num089MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num089MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num089MEN020F060.Location = New System.Drawing.Point(951, 405)
        Me.num089MEN020F060.Maximum = "999999999"
        Me.num089MEN020F060.MaxLength = 12
        Me.num089MEN020F060.Minimum = "-999999999"
        Me.num089MEN020F060.MinusFormat = True
        Me.num089MEN020F060.Name = "num089MEN020F060"
        Me.num089MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num089MEN020F060.TabIndex = 41
        Me.num089MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl090MEN020F060
        '
        Me.lbl090MEN020F060.Location = New System.Drawing.Point(726, 434)
        Me.lbl090MEN020F060.Name = "lbl090MEN020F060"
        Me.lbl090MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl090MEN020F060.TabIndex = 0
        Me.lbl090MEN020F060.Text = "医療費項目４２"
        '
        'num091MEN020F060
        '
        Me.num091MEN020F060.CanInput = False
        Me.num091MEN020F060.CommaFormat = True
        Me.num091MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num091MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num091MEN020F060.Location = New System.Drawing.Point(951, 431)
        Me.num091MEN020F060.Maximum = "999999999"
        Me.num091MEN020F060.MaxLength = 12
        Me.num091MEN020F060.Minimum = "-999999999"
        Me.num091MEN020F060.MinusFormat = True
        Me.num091MEN020F060.Name = "num091MEN020F060"
        Me.num091MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num091MEN020F060.TabIndex = 42
        Me.num091MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl092MEN020F060
        '
        Me.lbl092MEN020F060.Location = New System.Drawing.Point(726, 460)
        Me.lbl092MEN020F060.Name = "lbl092MEN020F060"
        Me.lbl092MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl092MEN020F060.TabIndex = 0
        Me.lbl092MEN020F060.Text = "医療費項目４３"
        '
        'num093MEN020F060
        '
        Me.num093MEN020F060.CanInput = False
        Me.num093MEN020F060.CommaFormat = True
        Me.num093MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num093MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num093MEN020F060.Location = New System.Drawing.Point(951, 457)
        Me.num093MEN020F060.Maximum = "999999999"
        Me.num093MEN020F060.MaxLength = 12
        Me.num093MEN020F060.Minimum = "-999999999"
        Me.num093MEN020F060.MinusFormat = True
        Me.num093MEN020F060.Name = "num093MEN020F060"
        Me.num093MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num093MEN020F060.TabIndex = 43
        Me.num093MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl094MEN020F060
        '
        Me.lbl094MEN020F060.Location = New System.Drawing.Point(726, 486)
        Me.lbl094MEN020F060.Name = "lbl094MEN020F060"
        Me.lbl094MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl094MEN020F060.TabIndex = 0
        Me.lbl094MEN020F060.Text = "医療費項目４４"
        '
        'num095MEN020F060
        '
        Me.num095MEN020F060.CanInput = False
        Me.num095MEN020F060.CommaFormat = True
        Me.num095MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num095MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num095MEN020F060.Location = New System.Drawing.Point(951, 483)
        Me.num095MEN020F060.Maximum = "999999999"
        Me.num095MEN020F060.MaxLength = 12
        Me.num095MEN020F060.Minimum = "-999999999"
        Me.num095MEN020F060.MinusFormat = True
        Me.num095MEN020F060.Name = "num095MEN020F060"
        Me.num095MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num095MEN020F060.TabIndex = 44
        Me.num095MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl096MEN020F060
        '
        Me.lbl096MEN020F060.Location = New System.Drawing.Point(726, 512)
        Me.lbl096MEN020F060.Name = "lbl096MEN020F060"
        Me.lbl096MEN020F060.Size = New System.Drawing.Size(224, 15)
        Me.lbl096MEN020F060.TabIndex = 0
        Me.lbl096MEN020F060.Text = "医療費項目４５"
        '
        'num097MEN020F060
        '
        Me.num097MEN020F060.CanInput = False
        Me.num097MEN020F060.CommaFormat = True
        Me.num097MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num097MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num097MEN020F060.Location = New System.Drawing.Point(951, 509)
        Me.num097MEN020F060.Maximum = "999999999"
        Me.num097MEN020F060.MaxLength = 12
        Me.num097MEN020F060.Minimum = "-999999999"
        Me.num097MEN020F060.MinusFormat = True
        Me.num097MEN020F060.Name = "num097MEN020F060"
        Me.num097MEN020F060.Size = New System.Drawing.Size(110, 22)
        Me.num097MEN020F060.TabIndex = 45
        Me.num097MEN020F060.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl098MEN020F060
        '
        Me.lbl098MEN020F060.Location = New System.Drawing.Point(825, 548)
        Me.lbl098MEN020F060.Name = "lbl098MEN020F060"
        Me.lbl098MEN020F060.Size = New System.Drawing.Size(55, 15)
        Me.lbl098MEN020F060.TabIndex = 0
        Me.lbl098MEN020F060.Text = "診療科"
        '
        'cmb099MEN020F060
        '
        Me.cmb099MEN020F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmb099MEN020F060.CanInput = False
        Me.cmb099MEN020F060.ColWidths = New String() {"2", "16"}
        Me.cmb099MEN020F060.ComboTbl = XCM.BT_MultiComboBox.Enum_ComboTbl.診療科
        Me.cmb099MEN020F060.DisplayMember = "DEPT_CD"
        Me.cmb099MEN020F060.DisplayMemberEx = "DEPT_NM"
        Me.cmb099MEN020F060.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb099MEN020F060.DropDownWidth = 157
        Me.cmb099MEN020F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb099MEN020F060.FormattingEnabled = True
        Me.cmb099MEN020F060.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb099MEN020F060.LinkControl = "lbl100MEN020F060"
        Me.cmb099MEN020F060.Location = New System.Drawing.Point(881, 544)
        Me.cmb099MEN020F060.MaxLength = 2
        Me.cmb099MEN020F060.Name = "cmb099MEN020F060"
        Me.cmb099MEN020F060.Size = New System.Drawing.Size(42, 23)
        Me.cmb099MEN020F060.TabIndex = 46
        Me.cmb099MEN020F060.TabStop = False
        Me.cmb099MEN020F060.ValueMember = "DEPT_CD"
        '
        'lbl100MEN020F060
        '
        Me.lbl100MEN020F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl100MEN020F060.Location = New System.Drawing.Point(926, 545)
        Me.lbl100MEN020F060.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl100MEN020F060.Name = "lbl100MEN020F060"
        Me.lbl100MEN020F060.Size = New System.Drawing.Size(135, 21)
        Me.lbl100MEN020F060.TabIndex = 0
        Me.lbl100MEN020F060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl101MEN020F060
        '
        Me.lbl101MEN020F060.Location = New System.Drawing.Point(502, 576)
        Me.lbl101MEN020F060.Name = "lbl101MEN020F060"
        Me.lbl101MEN020F060.Size = New System.Drawing.Size(87, 15)
        Me.lbl101MEN020F060.TabIndex = 0
        Me.lbl101MEN020F060.Text = "最終更新日"
        '
        'lbl102MEN020F060
        '
        Me.lbl102MEN020F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl102MEN020F060.Location = New System.Drawing.Point(591, 573)
        Me.lbl102MEN020F060.Name = "lbl102MEN020F060"
        Me.lbl102MEN020F060.Size = New System.Drawing.Size(87, 21)
        Me.lbl102MEN020F060.TabIndex = 0
        Me.lbl102MEN020F060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl103MEN020F060
        '
        Me.lbl103MEN020F060.Location = New System.Drawing.Point(694, 576)
        Me.lbl103MEN020F060.Name = "lbl103MEN020F060"
        Me.lbl103MEN020F060.Size = New System.Drawing.Size(87, 15)
        Me.lbl103MEN020F060.TabIndex = 0
        Me.lbl103MEN020F060.Text = "ﾃﾞｰﾀ取込日"
        '
        'lbl104MEN020F060
        '
        Me.lbl104MEN020F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl104MEN020F060.Location = New System.Drawing.Point(783, 573)
        Me.lbl104MEN020F060.Name = "lbl104MEN020F060"
        Me.lbl104MEN020F060.Size = New System.Drawing.Size(87, 21)
        Me.lbl104MEN020F060.TabIndex = 0
        Me.lbl104MEN020F060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl105MEN020F060
        '
        Me.lbl105MEN020F060.Location = New System.Drawing.Point(885, 576)
        Me.lbl105MEN020F060.Name = "lbl105MEN020F060"
        Me.lbl105MEN020F060.Size = New System.Drawing.Size(87, 15)
        Me.lbl105MEN020F060.TabIndex = 0
        Me.lbl105MEN020F060.Text = "新規登録日"
        '
        'lbl106MEN020F060
        '
        Me.lbl106MEN020F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl106MEN020F060.Location = New System.Drawing.Point(974, 573)
        Me.lbl106MEN020F060.Name = "lbl106MEN020F060"
        Me.lbl106MEN020F060.Size = New System.Drawing.Size(87, 21)
        Me.lbl106MEN020F060.TabIndex = 0
        Me.lbl106MEN020F060.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rct107MEN020F060
        '
        Me.rct107MEN020F060.Enabled = False
        Me.rct107MEN020F060.Location = New System.Drawing.Point(0, 0)
        Me.rct107MEN020F060.Name = "rct107MEN020F060"
        Me.rct107MEN020F060.Size = New System.Drawing.Size(1062, 417)
        '
        'lin108MEN020F060
        '
        Me.lin108MEN020F060.Enabled = False
        Me.lin108MEN020F060.Name = "lin108MEN020F060"
        Me.lin108MEN020F060.X1 = 353
        Me.lin108MEN020F060.X2 = 353
        Me.lin108MEN020F060.Y1 = 0
        Me.lin108MEN020F060.Y2 = 417
        '
        'lin109MEN020F060
        '
        Me.lin109MEN020F060.Enabled = False
        Me.lin109MEN020F060.Name = "lin109MEN020F060"
        Me.lin109MEN020F060.X1 = 707
        Me.lin109MEN020F060.X2 = 707
        Me.lin109MEN020F060.Y1 = 0
        Me.lin109MEN020F060.Y2 = 417
        '
        'lin110MEN020F060
        '
        Me.lin110MEN020F060.Enabled = False
        Me.lin110MEN020F060.Name = "lin110MEN020F060"
        Me.lin110MEN020F060.X1 = 0
        Me.lin110MEN020F060.X2 = 1062
        Me.lin110MEN020F060.Y1 = 20
        Me.lin110MEN020F060.Y2 = 20
        '
        'pnl111MEN020F060
        '
        Me.pnl111MEN020F060.Controls.Add(Me.spc112MEN020F060)
        Me.pnl111MEN020F060.Location = New System.Drawing.Point(9, 119)
        Me.pnl111MEN020F060.Name = "pnl111MEN020F060"
        Me.pnl111MEN020F060.Size = New System.Drawing.Size(1065, 420)
        Me.pnl111MEN020F060.TabIndex = 0
        '
        'spc112MEN020F060
        '
        Me.spc112MEN020F060.Location = New System.Drawing.Point(0, 0)
        Me.spc112MEN020F060.Margin = New System.Windows.Forms.Padding(0)
        Me.spc112MEN020F060.Name = "spc112MEN020F060"
        Me.spc112MEN020F060.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin110MEN020F060, Me.lin108MEN020F060, Me.lin109MEN020F060, Me.rct107MEN020F060})
        Me.spc112MEN020F060.Size = New System.Drawing.Size(1065, 420)
        Me.spc112MEN020F060.TabIndex = 0
        Me.spc112MEN020F060.TabStop = False
        '
        'MEN020F060
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1082, 627)
        Me.Controls.Add(Me.lbl106MEN020F060)
        Me.Controls.Add(Me.lbl105MEN020F060)
        Me.Controls.Add(Me.lbl104MEN020F060)
        Me.Controls.Add(Me.lbl103MEN020F060)
        Me.Controls.Add(Me.lbl102MEN020F060)
        Me.Controls.Add(Me.lbl101MEN020F060)
        Me.Controls.Add(Me.lbl100MEN020F060)
        Me.Controls.Add(Me.cmb099MEN020F060)
        Me.Controls.Add(Me.lbl098MEN020F060)
        Me.Controls.Add(Me.num097MEN020F060)
        Me.Controls.Add(Me.lbl096MEN020F060)
        Me.Controls.Add(Me.num095MEN020F060)
        Me.Controls.Add(Me.lbl094MEN020F060)
        Me.Controls.Add(Me.num093MEN020F060)
        Me.Controls.Add(Me.lbl092MEN020F060)
        Me.Controls.Add(Me.num091MEN020F060)
        Me.Controls.Add(Me.lbl090MEN020F060)
        Me.Controls.Add(Me.num089MEN020F060)
        Me.Controls.Add(Me.lbl088MEN020F060)
        Me.Controls.Add(Me.num087MEN020F060)
        Me.Controls.Add(Me.lbl086MEN020F060)
        Me.Controls.Add(Me.num085MEN020F060)
        Me.Controls.Add(Me.lbl084MEN020F060)
        Me.Controls.Add(Me.num083MEN020F060)
        Me.Controls.Add(Me.lbl082MEN020F060)
        Me.Controls.Add(Me.num081MEN020F060)
        Me.Controls.Add(Me.lbl080MEN020F060)
        Me.Controls.Add(Me.num079MEN020F060)
        Me.Controls.Add(Me.lbl078MEN020F060)
        Me.Controls.Add(Me.num077MEN020F060)
        Me.Controls.Add(Me.lbl076MEN020F060)
        Me.Controls.Add(Me.num075MEN020F060)
        Me.Controls.Add(Me.lbl074MEN020F060)
        Me.Controls.Add(Me.num073MEN020F060)
        Me.Controls.Add(Me.lbl072MEN020F060)
        Me.Controls.Add(Me.num071MEN020F060)
        Me.Controls.Add(Me.lbl070MEN020F060)
        Me.Controls.Add(Me.num069MEN020F060)
        Me.Controls.Add(Me.lbl068MEN020F060)
        Me.Controls.Add(Me.num067MEN020F060)
        Me.Controls.Add(Me.lbl066MEN020F060)
        Me.Controls.Add(Me.num065MEN020F060)
        Me.Controls.Add(Me.lbl064MEN020F060)
        Me.Controls.Add(Me.num063MEN020F060)
        Me.Controls.Add(Me.lbl062MEN020F060)
        Me.Controls.Add(Me.num061MEN020F060)
        Me.Controls.Add(Me.lbl060MEN020F060)
        Me.Controls.Add(Me.num059MEN020F060)
        Me.Controls.Add(Me.lbl058MEN020F060)
        Me.Controls.Add(Me.num057MEN020F060)
        Me.Controls.Add(Me.lbl056MEN020F060)
        Me.Controls.Add(Me.num055MEN020F060)
        Me.Controls.Add(Me.lbl054MEN020F060)
        Me.Controls.Add(Me.num053MEN020F060)
        Me.Controls.Add(Me.lbl052MEN020F060)
        Me.Controls.Add(Me.num051MEN020F060)
        Me.Controls.Add(Me.lbl050MEN020F060)
        Me.Controls.Add(Me.num049MEN020F060)
        Me.Controls.Add(Me.lbl048MEN020F060)
        Me.Controls.Add(Me.num047MEN020F060)
        Me.Controls.Add(Me.lbl046MEN020F060)
        Me.Controls.Add(Me.num045MEN020F060)
        Me.Controls.Add(Me.lbl044MEN020F060)
        Me.Controls.Add(Me.num043MEN020F060)
        Me.Controls.Add(Me.lbl042MEN020F060)
        Me.Controls.Add(Me.num041MEN020F060)
        Me.Controls.Add(Me.lbl040MEN020F060)
        Me.Controls.Add(Me.num039MEN020F060)
        Me.Controls.Add(Me.lbl038MEN020F060)
        Me.Controls.Add(Me.num037MEN020F060)
        Me.Controls.Add(Me.lbl036MEN020F060)
        Me.Controls.Add(Me.num035MEN020F060)
        Me.Controls.Add(Me.lbl034MEN020F060)
        Me.Controls.Add(Me.num033MEN020F060)
        Me.Controls.Add(Me.lbl032MEN020F060)
        Me.Controls.Add(Me.num031MEN020F060)
        Me.Controls.Add(Me.lbl030MEN020F060)
        Me.Controls.Add(Me.num029MEN020F060)
        Me.Controls.Add(Me.lbl028MEN020F060)
        Me.Controls.Add(Me.num027MEN020F060)
        Me.Controls.Add(Me.lbl026MEN020F060)
        Me.Controls.Add(Me.num025MEN020F060)
        Me.Controls.Add(Me.lbl024MEN020F060)
        Me.Controls.Add(Me.num023MEN020F060)
        Me.Controls.Add(Me.lbl022MEN020F060)
        Me.Controls.Add(Me.num021MEN020F060)
        Me.Controls.Add(Me.lbl020MEN020F060)
        Me.Controls.Add(Me.num019MEN020F060)
        Me.Controls.Add(Me.lbl018MEN020F060)
        Me.Controls.Add(Me.num017MEN020F060)
        Me.Controls.Add(Me.lbl016MEN020F060)
        Me.Controls.Add(Me.num015MEN020F060)
        Me.Controls.Add(Me.lbl014MEN020F060)
        Me.Controls.Add(Me.num013MEN020F060)
        Me.Controls.Add(Me.lbl012MEN020F060)
        Me.Controls.Add(Me.num011MEN020F060)
        Me.Controls.Add(Me.lbl010MEN020F060)
        Me.Controls.Add(Me.num009MEN020F060)
        Me.Controls.Add(Me.lbl008MEN020F060)
        Me.Controls.Add(Me.lbl007MEN020F060)
        Me.Controls.Add(Me.lbl006MEN020F060)
        Me.Controls.Add(Me.lbl005MEN020F060)
        Me.Controls.Add(Me.pnl111MEN020F060)
        Me.Name = "MEN020F060"
        Me.Text = "医療費明細登録"
        Me.Title = "医 療 費 明 細 登 録"
        Me.Controls.SetChildIndex(Me.pnl111MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl005MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl006MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl007MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl008MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num009MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl010MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num011MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl012MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num013MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl014MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num015MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl016MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num017MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl018MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num019MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl020MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num021MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl022MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num023MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl024MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num025MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl026MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num027MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl028MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num029MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl030MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num031MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl032MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num033MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl034MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num035MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl036MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num037MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl038MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num039MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl040MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num041MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl042MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num043MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl044MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num045MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl046MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num047MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl048MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num049MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl050MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num051MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl052MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num053MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl054MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num055MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl056MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num057MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl058MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num059MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl060MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num061MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl062MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num063MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl064MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num065MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl066MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num067MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl068MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num069MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl070MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num071MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl072MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num073MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl074MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num075MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl076MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num077MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl078MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num079MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl080MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num081MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl082MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num083MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl084MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num085MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl086MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num087MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl088MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num089MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl090MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num091MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl092MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num093MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl094MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num095MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl096MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.num097MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl098MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.cmb099MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl100MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl101MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl102MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl103MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl104MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl105MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.lbl106MEN020F060, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F020, 0)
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
        Me.pnl001MEN000F020.ResumeLayout(False)
        Me.pnl008MEN000F020.ResumeLayout(False)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl111MEN020F060.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
