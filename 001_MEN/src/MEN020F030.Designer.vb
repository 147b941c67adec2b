Partial Class MEN020F030
    Inherits MEN.MEN000F030

    '''<summary>
    '''デザイナー サポートに必要なメソッドです。
    '''このメソッドの内容を
    '''コード エディターで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btn001MEN020F030 = New System.Windows.Forms.Button
        Me.lbl002MEN020F030 = New System.Windows.Forms.Label
        Me.lbl003MEN020F030 = New System.Windows.Forms.Label
        Me.lbl004MEN020F030 = New System.Windows.Forms.Label
        Me.lbl005MEN020F030 = New System.Windows.Forms.Label
        Me.lbl006MEN020F030 = New System.Windows.Forms.Label
        Me.lbl007MEN020F030 = New System.Windows.Forms.Label
        Me.chk008MEN020F030 = New XCM.BT_CheckBox
        Me.lbl009MEN020F030 = New System.Windows.Forms.Label
        Me.num010MEN020F030 = New XCM.BT_Number
        Me.chk011MEN020F030 = New XCM.BT_CheckBox
        Me.lbl012MEN020F030 = New System.Windows.Forms.Label
        Me.num013MEN020F030 = New XCM.BT_Number
        Me.chk014MEN020F030 = New XCM.BT_CheckBox
        Me.lbl015MEN020F030 = New System.Windows.Forms.Label
        Me.num016MEN020F030 = New XCM.BT_Number
        Me.chk017MEN020F030 = New XCM.BT_CheckBox
        Me.lbl018MEN020F030 = New System.Windows.Forms.Label
        Me.num019MEN020F030 = New XCM.BT_Number
        Me.chk020MEN020F030 = New XCM.BT_CheckBox
        Me.lbl021MEN020F030 = New System.Windows.Forms.Label
        Me.num022MEN020F030 = New XCM.BT_Number
        Me.chk023MEN020F030 = New XCM.BT_CheckBox
        Me.lbl024MEN020F030 = New System.Windows.Forms.Label
        Me.num025MEN020F030 = New XCM.BT_Number
        Me.chk026MEN020F030 = New XCM.BT_CheckBox
        Me.lbl027MEN020F030 = New System.Windows.Forms.Label
        Me.num028MEN020F030 = New XCM.BT_Number
        Me.chk029MEN020F030 = New XCM.BT_CheckBox
        Me.lbl030MEN020F030 = New System.Windows.Forms.Label
        Me.num031MEN020F030 = New XCM.BT_Number
        Me.chk032MEN020F030 = New XCM.BT_CheckBox
        Me.lbl033MEN020F030 = New System.Windows.Forms.Label
        Me.num034MEN020F030 = New XCM.BT_Number
        Me.chk035MEN020F030 = New XCM.BT_CheckBox
        Me.lbl036MEN020F030 = New System.Windows.Forms.Label
        Me.num037MEN020F030 = New XCM.BT_Number
        Me.chk038MEN020F030 = New XCM.BT_CheckBox
        Me.lbl039MEN020F030 = New System.Windows.Forms.Label
        Me.num040MEN020F030 = New XCM.BT_Number
        Me.chk041MEN020F030 = New XCM.BT_CheckBox
        Me.lbl042MEN020F030 = New System.Windows.Forms.Label
        Me.num043MEN020F030 = New XCM.BT_Number
        Me.chk044MEN020F030 = New XCM.BT_CheckBox
        Me.lbl045MEN020F030 = New System.Windows.Forms.Label
        Me.num046MEN020F030 = New XCM.BT_Number
        Me.chk047MEN020F030 = New XCM.BT_CheckBox
        Me.lbl048MEN020F030 = New System.Windows.Forms.Label
        Me.num049MEN020F030 = New XCM.BT_Number
        Me.chk050MEN020F030 = New XCM.BT_CheckBox
        Me.lbl051MEN020F030 = New System.Windows.Forms.Label
        Me.num052MEN020F030 = New XCM.BT_Number
        Me.chk053MEN020F030 = New XCM.BT_CheckBox
        Me.lbl054MEN020F030 = New System.Windows.Forms.Label
        Me.num055MEN020F030 = New XCM.BT_Number
        Me.chk056MEN020F030 = New XCM.BT_CheckBox
        Me.lbl057MEN020F030 = New System.Windows.Forms.Label
        Me.num058MEN020F030 = New XCM.BT_Number
        Me.chk059MEN020F030 = New XCM.BT_CheckBox
        Me.lbl060MEN020F030 = New System.Windows.Forms.Label
        Me.num061MEN020F030 = New XCM.BT_Number
        Me.chk062MEN020F030 = New XCM.BT_CheckBox
        Me.lbl063MEN020F030 = New System.Windows.Forms.Label
        Me.num064MEN020F030 = New XCM.BT_Number
        Me.chk065MEN020F030 = New XCM.BT_CheckBox
        Me.lbl066MEN020F030 = New System.Windows.Forms.Label
        Me.num067MEN020F030 = New XCM.BT_Number
        Me.chk068MEN020F030 = New XCM.BT_CheckBox
        Me.lbl069MEN020F030 = New System.Windows.Forms.Label
        Me.num070MEN020F030 = New XCM.BT_Number
        Me.chk071MEN020F030 = New XCM.BT_CheckBox
        Me.lbl072MEN020F030 = New System.Windows.Forms.Label
        Me.num073MEN020F030 = New XCM.BT_Number
        Me.chk074MEN020F030 = New XCM.BT_CheckBox
        Me.lbl075MEN020F030 = New System.Windows.Forms.Label
        Me.num076MEN020F030 = New XCM.BT_Number
        Me.chk077MEN020F030 = New XCM.BT_CheckBox
        Me.lbl078MEN020F030 = New System.Windows.Forms.Label
        Me.num079MEN020F030 = New XCM.BT_Number
        Me.chk080MEN020F030 = New XCM.BT_CheckBox
        Me.lbl081MEN020F030 = New System.Windows.Forms.Label
        Me.num082MEN020F030 = New XCM.BT_Number
        Me.chk083MEN020F030 = New XCM.BT_CheckBox
        Me.lbl084MEN020F030 = New System.Windows.Forms.Label
        Me.num085MEN020F030 = New XCM.BT_Number
        Me.chk086MEN020F030 = New XCM.BT_CheckBox
        Me.lbl087MEN020F030 = New System.Windows.Forms.Label
        Me.num088MEN020F030 = New XCM.BT_Number
        Me.chk089MEN020F030 = New XCM.BT_CheckBox
        Me.lbl090MEN020F030 = New System.Windows.Forms.Label
        Me.num091MEN020F030 = New XCM.BT_Number
        Me.chk092MEN020F030 = New XCM.BT_CheckBox
        Me.lbl093MEN020F030 = New System.Windows.Forms.Label
        Me.num094MEN020F030 = New XCM.BT_Number
        Me.chk095MEN020F030 = New XCM.BT_CheckBox
        Me.lbl096MEN020F030 = New System.Windows.Forms.Label
        Me.num097MEN020F030 = New XCM.BT_Number
        Me.chk098MEN020F030 = New XCM.BT_CheckBox
        Me.lbl099MEN020F030 = New System.Windows.Forms.Label
        Me.num100MEN020F030 = New XCM.BT_Number
        Me.chk101MEN020F030 = New XCM.BT_CheckBox
        Me.lbl102MEN020F030 = New System.Windows.Forms.Label
        Me.num103MEN020F030 = New XCM.BT_Number
        Me.chk104MEN020F030 = New XCM.BT_CheckBox
        Me.lbl105MEN020F030 = New System.Windows.Forms.Label
        Me.num106MEN020F030 = New XCM.BT_Number
        Me.chk107MEN020F030 = New XCM.BT_CheckBox
        Me.lbl108MEN020F030 = New System.Windows.Forms.Label
        Me.num109MEN020F030 = New XCM.BT_Number
        Me.chk110MEN020F030 = New XCM.BT_CheckBox
        Me.lbl111MEN020F030 = New System.Windows.Forms.Label
        Me.num112MEN020F030 = New XCM.BT_Number
        Me.chk113MEN020F030 = New XCM.BT_CheckBox
        Me.lbl114MEN020F030 = New System.Windows.Forms.Label
        Me.num115MEN020F030 = New XCM.BT_Number
        Me.chk116MEN020F030 = New XCM.BT_CheckBox
        Me.lbl117MEN020F030 = New System.Windows.Forms.Label
        Me.num118MEN020F030 = New XCM.BT_Number
        Me.chk119MEN020F030 = New XCM.BT_CheckBox
        Me.lbl120MEN020F030 = New System.Windows.Forms.Label
        Me.num121MEN020F030 = New XCM.BT_Number
        Me.chk122MEN020F030 = New XCM.BT_CheckBox
        Me.lbl123MEN020F030 = New System.Windows.Forms.Label
        Me.num124MEN020F030 = New XCM.BT_Number
        Me.chk125MEN020F030 = New XCM.BT_CheckBox
        Me.lbl126MEN020F030 = New System.Windows.Forms.Label
        Me.num127MEN020F030 = New XCM.BT_Number
        Me.chk128MEN020F030 = New XCM.BT_CheckBox
        Me.lbl129MEN020F030 = New System.Windows.Forms.Label
        Me.num130MEN020F030 = New XCM.BT_Number
        Me.chk131MEN020F030 = New XCM.BT_CheckBox
        Me.lbl132MEN020F030 = New System.Windows.Forms.Label
        Me.num133MEN020F030 = New XCM.BT_Number
        Me.chk134MEN020F030 = New XCM.BT_CheckBox
        Me.lbl135MEN020F030 = New System.Windows.Forms.Label
        Me.num136MEN020F030 = New XCM.BT_Number
        Me.chk137MEN020F030 = New XCM.BT_CheckBox
        Me.lbl138MEN020F030 = New System.Windows.Forms.Label
        Me.num139MEN020F030 = New XCM.BT_Number
        Me.chk140MEN020F030 = New XCM.BT_CheckBox
        Me.lbl141MEN020F030 = New System.Windows.Forms.Label
        Me.num142MEN020F030 = New XCM.BT_Number
        Me.lbl143MEN020F030 = New System.Windows.Forms.Label
        Me.lbl144MEN020F030 = New System.Windows.Forms.Label
        Me.lbl145MEN020F030 = New System.Windows.Forms.Label
        Me.lbl146MEN020F030 = New System.Windows.Forms.Label
        Me.lbl147MEN020F030 = New System.Windows.Forms.Label
        Me.lbl148MEN020F030 = New System.Windows.Forms.Label
        Me.rct149MEN020F030 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.lin150MEN020F030 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin151MEN020F030 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin152MEN020F030 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.pnl153MEN020F030 = New System.Windows.Forms.Panel
        Me.spc154MEN020F030 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl153MEN020F030.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Controls.Add(Me.btn001MEN020F030)
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(1151, 55)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn015MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn018MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn001MEN020F030, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn005MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn004MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.pct003MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.lbl002MEN000F010, 0)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(241, 35)
        Me.lbl002MEN000F010.Text = "医 療 費 情 報"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(241, 35)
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
        Me.btn015MEN000F010.Location = New System.Drawing.Point(969, 7)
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
        Me.btn018MEN000F010.Location = New System.Drawing.Point(1059, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(2097, 169)
        '
        'btn001MEN020F030
        '
        Me.btn001MEN020F030.BackColor = System.Drawing.SystemColors.Control
        Me.btn001MEN020F030.Location = New System.Drawing.Point(853, 7)
        Me.btn001MEN020F030.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn001MEN020F030.Name = "btn001MEN020F030"
        Me.btn001MEN020F030.Size = New System.Drawing.Size(85, 40)
        Me.btn001MEN020F030.TabIndex = 0
        Me.btn001MEN020F030.TabStop = False
        Me.btn001MEN020F030.Text = "明細登録" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F10)"
        Me.btn001MEN020F030.UseVisualStyleBackColor = True
        Me.btn001MEN020F030.Visible = False
        '
        'lbl002MEN020F030
        '
        Me.lbl002MEN020F030.AutoSize = True
        Me.lbl002MEN020F030.Location = New System.Drawing.Point(18, 122)
        Me.lbl002MEN020F030.Name = "lbl002MEN020F030"
        Me.lbl002MEN020F030.Size = New System.Drawing.Size(23, 15)
        Me.lbl002MEN020F030.TabIndex = 0
        Me.lbl002MEN020F030.Text = "計"
        '
        'lbl003MEN020F030
        '
        Me.lbl003MEN020F030.AutoSize = True
        Me.lbl003MEN020F030.Location = New System.Drawing.Point(318, 122)
        Me.lbl003MEN020F030.Name = "lbl003MEN020F030"
        Me.lbl003MEN020F030.Size = New System.Drawing.Size(55, 15)
        Me.lbl003MEN020F030.TabIndex = 0
        Me.lbl003MEN020F030.Text = "医療費"
        '
        'lbl004MEN020F030
        '
        Me.lbl004MEN020F030.AutoSize = True
        Me.lbl004MEN020F030.Location = New System.Drawing.Point(395, 122)
        Me.lbl004MEN020F030.Name = "lbl004MEN020F030"
        Me.lbl004MEN020F030.Size = New System.Drawing.Size(23, 15)
        Me.lbl004MEN020F030.TabIndex = 0
        Me.lbl004MEN020F030.Text = "計"
        '
        'lbl005MEN020F030
        '
        Me.lbl005MEN020F030.AutoSize = True
        Me.lbl005MEN020F030.Location = New System.Drawing.Point(695, 122)
        Me.lbl005MEN020F030.Name = "lbl005MEN020F030"
        Me.lbl005MEN020F030.Size = New System.Drawing.Size(55, 15)
        Me.lbl005MEN020F030.TabIndex = 0
        Me.lbl005MEN020F030.Text = "医療費"
        '
        'lbl006MEN020F030
        '
        Me.lbl006MEN020F030.AutoSize = True
        Me.lbl006MEN020F030.Location = New System.Drawing.Point(772, 122)
        Me.lbl006MEN020F030.Name = "lbl006MEN020F030"
        Me.lbl006MEN020F030.Size = New System.Drawing.Size(23, 15)
        Me.lbl006MEN020F030.TabIndex = 0
        Me.lbl006MEN020F030.Text = "計"
        '
        'lbl007MEN020F030
        '
        Me.lbl007MEN020F030.AutoSize = True
        Me.lbl007MEN020F030.Location = New System.Drawing.Point(1072, 122)
        Me.lbl007MEN020F030.Name = "lbl007MEN020F030"
        Me.lbl007MEN020F030.Size = New System.Drawing.Size(55, 15)
        Me.lbl007MEN020F030.TabIndex = 0
        Me.lbl007MEN020F030.Text = "医療費"
        '
        'chk008MEN020F030
        '
        Me.chk008MEN020F030.CanInput = False
        Me.chk008MEN020F030.LinkControls = New String(-1) {}
        Me.chk008MEN020F030.Location = New System.Drawing.Point(22, 149)
        Me.chk008MEN020F030.Name = "chk008MEN020F030"
        Me.chk008MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk008MEN020F030.TabIndex = 0
        Me.chk008MEN020F030.TabStop = False
        Me.chk008MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl009MEN020F030
        '
        Me.lbl009MEN020F030.Location = New System.Drawing.Point(38, 148)
        Me.lbl009MEN020F030.Name = "lbl009MEN020F030"
        Me.lbl009MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl009MEN020F030.TabIndex = 0
        Me.lbl009MEN020F030.Text = "医療費項目０１"
        '
        'num010MEN020F030
        '
        Me.num010MEN020F030.CanInput = False
        Me.num010MEN020F030.CommaFormat = True
        Me.num010MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num010MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num010MEN020F030.Location = New System.Drawing.Point(263, 145)
        Me.num010MEN020F030.Maximum = "999999999"
        Me.num010MEN020F030.MaxLength = 12
        Me.num010MEN020F030.Minimum = "-999999999"
        Me.num010MEN020F030.MinusFormat = True
        Me.num010MEN020F030.Name = "num010MEN020F030"
        Me.num010MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num010MEN020F030.TabIndex = 1
        Me.num010MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk011MEN020F030
        '
        Me.chk011MEN020F030.CanInput = False
        Me.chk011MEN020F030.LinkControls = New String(-1) {}
        Me.chk011MEN020F030.Location = New System.Drawing.Point(22, 175)
        Me.chk011MEN020F030.Name = "chk011MEN020F030"
        Me.chk011MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk011MEN020F030.TabIndex = 0
        Me.chk011MEN020F030.TabStop = False
        Me.chk011MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl012MEN020F030
        '
        Me.lbl012MEN020F030.Location = New System.Drawing.Point(38, 174)
        Me.lbl012MEN020F030.Name = "lbl012MEN020F030"
        Me.lbl012MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl012MEN020F030.TabIndex = 0
        Me.lbl012MEN020F030.Text = "医療費項目０２"
        '
        'num013MEN020F030
        '
        Me.num013MEN020F030.CanInput = False
        Me.num013MEN020F030.CommaFormat = True
        Me.num013MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num013MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num013MEN020F030.Location = New System.Drawing.Point(263, 171)
        Me.num013MEN020F030.Maximum = "999999999"
        Me.num013MEN020F030.MaxLength = 12
        Me.num013MEN020F030.Minimum = "-999999999"
        Me.num013MEN020F030.MinusFormat = True
        Me.num013MEN020F030.Name = "num013MEN020F030"
        Me.num013MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num013MEN020F030.TabIndex = 2
        Me.num013MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk014MEN020F030
        '
        Me.chk014MEN020F030.CanInput = False
        Me.chk014MEN020F030.LinkControls = New String(-1) {}
        Me.chk014MEN020F030.Location = New System.Drawing.Point(22, 201)
        Me.chk014MEN020F030.Name = "chk014MEN020F030"
        Me.chk014MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk014MEN020F030.TabIndex = 0
        Me.chk014MEN020F030.TabStop = False
        Me.chk014MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl015MEN020F030
        '
        Me.lbl015MEN020F030.Location = New System.Drawing.Point(38, 200)
        Me.lbl015MEN020F030.Name = "lbl015MEN020F030"
        Me.lbl015MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl015MEN020F030.TabIndex = 0
        Me.lbl015MEN020F030.Text = "医療費項目０３"
        '
        'num016MEN020F030
        '
        Me.num016MEN020F030.CanInput = False
        Me.num016MEN020F030.CommaFormat = True
        Me.num016MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num016MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num016MEN020F030.Location = New System.Drawing.Point(263, 197)
        Me.num016MEN020F030.Maximum = "999999999"
        Me.num016MEN020F030.MaxLength = 12
        Me.num016MEN020F030.Minimum = "-999999999"
        Me.num016MEN020F030.MinusFormat = True
        Me.num016MEN020F030.Name = "num016MEN020F030"
        Me.num016MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num016MEN020F030.TabIndex = 3
        Me.num016MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk017MEN020F030
        '
        Me.chk017MEN020F030.CanInput = False
        Me.chk017MEN020F030.LinkControls = New String(-1) {}
        Me.chk017MEN020F030.Location = New System.Drawing.Point(22, 227)
        Me.chk017MEN020F030.Name = "chk017MEN020F030"
        Me.chk017MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk017MEN020F030.TabIndex = 0
        Me.chk017MEN020F030.TabStop = False
        Me.chk017MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl018MEN020F030
        '
        Me.lbl018MEN020F030.Location = New System.Drawing.Point(38, 226)
        Me.lbl018MEN020F030.Name = "lbl018MEN020F030"
        Me.lbl018MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl018MEN020F030.TabIndex = 0
        Me.lbl018MEN020F030.Text = "医療費項目０４"
        '
        'num019MEN020F030
        '
        Me.num019MEN020F030.CanInput = False
        Me.num019MEN020F030.CommaFormat = True
        Me.num019MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num019MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num019MEN020F030.Location = New System.Drawing.Point(263, 223)
        Me.num019MEN020F030.Maximum = "999999999"
        Me.num019MEN020F030.MaxLength = 12
        Me.num019MEN020F030.Minimum = "-999999999"
        Me.num019MEN020F030.MinusFormat = True
        Me.num019MEN020F030.Name = "num019MEN020F030"
        Me.num019MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num019MEN020F030.TabIndex = 4
        Me.num019MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk020MEN020F030
        '
        Me.chk020MEN020F030.CanInput = False
        Me.chk020MEN020F030.LinkControls = New String(-1) {}
        Me.chk020MEN020F030.Location = New System.Drawing.Point(22, 253)
        Me.chk020MEN020F030.Name = "chk020MEN020F030"
        Me.chk020MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk020MEN020F030.TabIndex = 0
        Me.chk020MEN020F030.TabStop = False
        Me.chk020MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl021MEN020F030
        '
        Me.lbl021MEN020F030.Location = New System.Drawing.Point(38, 252)
        Me.lbl021MEN020F030.Name = "lbl021MEN020F030"
        Me.lbl021MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl021MEN020F030.TabIndex = 0
        Me.lbl021MEN020F030.Text = "医療費項目０５"
        '
        'num022MEN020F030
        '
        Me.num022MEN020F030.CanInput = False
        Me.num022MEN020F030.CommaFormat = True
        Me.num022MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num022MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num022MEN020F030.Location = New System.Drawing.Point(263, 249)
        Me.num022MEN020F030.Maximum = "999999999"
        Me.num022MEN020F030.MaxLength = 12
        Me.num022MEN020F030.Minimum = "-999999999"
        Me.num022MEN020F030.MinusFormat = True
        Me.num022MEN020F030.Name = "num022MEN020F030"
        Me.num022MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num022MEN020F030.TabIndex = 5
        Me.num022MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk023MEN020F030
        '
        Me.chk023MEN020F030.CanInput = False
        Me.chk023MEN020F030.LinkControls = New String(-1) {}
        Me.chk023MEN020F030.Location = New System.Drawing.Point(22, 279)
        Me.chk023MEN020F030.Name = "chk023MEN020F030"
        Me.chk023MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk023MEN020F030.TabIndex = 0
        Me.chk023MEN020F030.TabStop = False
        Me.chk023MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl024MEN020F030
        '
        Me.lbl024MEN020F030.Location = New System.Drawing.Point(38, 278)
        Me.lbl024MEN020F030.Name = "lbl024MEN020F030"
        Me.lbl024MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl024MEN020F030.TabIndex = 0
        Me.lbl024MEN020F030.Text = "医療費項目０６"
        '
        'num025MEN020F030
        '
        Me.num025MEN020F030.CanInput = False
        Me.num025MEN020F030.CommaFormat = True
        Me.num025MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num025MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num025MEN020F030.Location = New System.Drawing.Point(263, 275)
        Me.num025MEN020F030.Maximum = "999999999"
        Me.num025MEN020F030.MaxLength = 12
        Me.num025MEN020F030.Minimum = "-999999999"
        Me.num025MEN020F030.MinusFormat = True
        Me.num025MEN020F030.Name = "num025MEN020F030"
        Me.num025MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num025MEN020F030.TabIndex = 6
        Me.num025MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk026MEN020F030
        '
        Me.chk026MEN020F030.CanInput = False
        Me.chk026MEN020F030.LinkControls = New String(-1) {}
        Me.chk026MEN020F030.Location = New System.Drawing.Point(22, 305)
        Me.chk026MEN020F030.Name = "chk026MEN020F030"
        Me.chk026MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk026MEN020F030.TabIndex = 0
        Me.chk026MEN020F030.TabStop = False
        Me.chk026MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl027MEN020F030
        '
        Me.lbl027MEN020F030.Location = New System.Drawing.Point(38, 304)
        Me.lbl027MEN020F030.Name = "lbl027MEN020F030"
        Me.lbl027MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl027MEN020F030.TabIndex = 0
        Me.lbl027MEN020F030.Text = "医療費項目０７"
        '
        'num028MEN020F030
        '
        Me.num028MEN020F030.CanInput = False
        Me.num028MEN020F030.CommaFormat = True
        Me.num028MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num028MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num028MEN020F030.Location = New System.Drawing.Point(263, 301)
        Me.num028MEN020F030.Maximum = "999999999"
        Me.num028MEN020F030.MaxLength = 12
        Me.num028MEN020F030.Minimum = "-999999999"
        Me.num028MEN020F030.MinusFormat = True
        Me.num028MEN020F030.Name = "num028MEN020F030"
        Me.num028MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num028MEN020F030.TabIndex = 7
        Me.num028MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk029MEN020F030
        '
        Me.chk029MEN020F030.CanInput = False
        Me.chk029MEN020F030.LinkControls = New String(-1) {}
        Me.chk029MEN020F030.Location = New System.Drawing.Point(22, 331)
        Me.chk029MEN020F030.Name = "chk029MEN020F030"
        Me.chk029MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk029MEN020F030.TabIndex = 0
        Me.chk029MEN020F030.TabStop = False
        Me.chk029MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl030MEN020F030
        '
        Me.lbl030MEN020F030.Location = New System.Drawing.Point(38, 330)
        Me.lbl030MEN020F030.Name = "lbl030MEN020F030"
        Me.lbl030MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl030MEN020F030.TabIndex = 0
        Me.lbl030MEN020F030.Text = "医療費項目０８"
        '
        'num031MEN020F030
        '
        Me.num031MEN020F030.CanInput = False
        Me.num031MEN020F030.CommaFormat = True
        Me.num031MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num031MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num031MEN020F030.Location = New System.Drawing.Point(263, 327)
        Me.num031MEN020F030.Maximum = "999999999"
        Me.num031MEN020F030.MaxLength = 12
        Me.num031MEN020F030.Minimum = "-999999999"
        Me.num031MEN020F030.MinusFormat = True
        Me.num031MEN020F030.Name = "num031MEN020F030"
        Me.num031MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num031MEN020F030.TabIndex = 8
        Me.num031MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk032MEN020F030
        '
        Me.chk032MEN020F030.CanInput = False
        Me.chk032MEN020F030.LinkControls = New String(-1) {}
        Me.chk032MEN020F030.Location = New System.Drawing.Point(22, 357)
        Me.chk032MEN020F030.Name = "chk032MEN020F030"
        Me.chk032MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk032MEN020F030.TabIndex = 0
        Me.chk032MEN020F030.TabStop = False
        Me.chk032MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl033MEN020F030
        '
        Me.lbl033MEN020F030.Location = New System.Drawing.Point(38, 356)
        Me.lbl033MEN020F030.Name = "lbl033MEN020F030"
        Me.lbl033MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl033MEN020F030.TabIndex = 0
        Me.lbl033MEN020F030.Text = "医療費項目０９"
        '
        'num034MEN020F030
        '
        Me.num034MEN020F030.CanInput = False
        Me.num034MEN020F030.CommaFormat = True
        Me.num034MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num034MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num034MEN020F030.Location = New System.Drawing.Point(263, 353)
        Me.num034MEN020F030.Maximum = "999999999"
        Me.num034MEN020F030.MaxLength = 12
        Me.num034MEN020F030.Minimum = "-999999999"
        Me.num034MEN020F030.MinusFormat = True
        Me.num034MEN020F030.Name = "num034MEN020F030"
        Me.num034MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num034MEN020F030.TabIndex = 9
        Me.num034MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk035MEN020F030
        '
        Me.chk035MEN020F030.CanInput = False
        Me.chk035MEN020F030.LinkControls = New String(-1) {}
        Me.chk035MEN020F030.Location = New System.Drawing.Point(22, 383)
        Me.chk035MEN020F030.Name = "chk035MEN020F030"
        Me.chk035MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk035MEN020F030.TabIndex = 0
        Me.chk035MEN020F030.TabStop = False
        Me.chk035MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl036MEN020F030
        '
        Me.lbl036MEN020F030.Location = New System.Drawing.Point(38, 382)
        Me.lbl036MEN020F030.Name = "lbl036MEN020F030"
        Me.lbl036MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl036MEN020F030.TabIndex = 0
        Me.lbl036MEN020F030.Text = "医療費項目１０"
        '
        'num037MEN020F030
        '
        Me.num037MEN020F030.CanInput = False
        Me.num037MEN020F030.CommaFormat = True
        Me.num037MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num037MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num037MEN020F030.Location = New System.Drawing.Point(263, 379)
        Me.num037MEN020F030.Maximum = "999999999"
        Me.num037MEN020F030.MaxLength = 12
        Me.num037MEN020F030.Minimum = "-999999999"
        Me.num037MEN020F030.MinusFormat = True
        Me.num037MEN020F030.Name = "num037MEN020F030"
        Me.num037MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num037MEN020F030.TabIndex = 10
        Me.num037MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk038MEN020F030
        '
        Me.chk038MEN020F030.CanInput = False
        Me.chk038MEN020F030.LinkControls = New String(-1) {}
        Me.chk038MEN020F030.Location = New System.Drawing.Point(22, 409)
        Me.chk038MEN020F030.Name = "chk038MEN020F030"
        Me.chk038MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk038MEN020F030.TabIndex = 0
        Me.chk038MEN020F030.TabStop = False
        Me.chk038MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl039MEN020F030
        '
        Me.lbl039MEN020F030.Location = New System.Drawing.Point(38, 408)
        Me.lbl039MEN020F030.Name = "lbl039MEN020F030"
        Me.lbl039MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl039MEN020F030.TabIndex = 0
        Me.lbl039MEN020F030.Text = "医療費項目１１"
        '
        'num040MEN020F030
        '
        Me.num040MEN020F030.CanInput = False
        Me.num040MEN020F030.CommaFormat = True
        Me.num040MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num040MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num040MEN020F030.Location = New System.Drawing.Point(263, 405)
        Me.num040MEN020F030.Maximum = "999999999"
        Me.num040MEN020F030.MaxLength = 12
        Me.num040MEN020F030.Minimum = "-999999999"
        Me.num040MEN020F030.MinusFormat = True
        Me.num040MEN020F030.Name = "num040MEN020F030"
        Me.num040MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num040MEN020F030.TabIndex = 11
        Me.num040MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk041MEN020F030
        '
        Me.chk041MEN020F030.CanInput = False
        Me.chk041MEN020F030.LinkControls = New String(-1) {}
        Me.chk041MEN020F030.Location = New System.Drawing.Point(22, 435)
        Me.chk041MEN020F030.Name = "chk041MEN020F030"
        Me.chk041MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk041MEN020F030.TabIndex = 0
        Me.chk041MEN020F030.TabStop = False
        Me.chk041MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl042MEN020F030
        '
        Me.lbl042MEN020F030.Location = New System.Drawing.Point(38, 434)
        Me.lbl042MEN020F030.Name = "lbl042MEN020F030"
        Me.lbl042MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl042MEN020F030.TabIndex = 0
        Me.lbl042MEN020F030.Text = "医療費項目１２"
        '
        'num043MEN020F030
        '
        Me.num043MEN020F030.CanInput = False
        Me.num043MEN020F030.CommaFormat = True
        Me.num043MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num043MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num043MEN020F030.Location = New System.Drawing.Point(263, 431)
        Me.num043MEN020F030.Maximum = "999999999"
        Me.num043MEN020F030.MaxLength = 12
        Me.num043MEN020F030.Minimum = "-999999999"
        Me.num043MEN020F030.MinusFormat = True
        Me.num043MEN020F030.Name = "num043MEN020F030"
        Me.num043MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num043MEN020F030.TabIndex = 12
        Me.num043MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk044MEN020F030
        '
        Me.chk044MEN020F030.CanInput = False
        Me.chk044MEN020F030.LinkControls = New String(-1) {}
        Me.chk044MEN020F030.Location = New System.Drawing.Point(22, 461)
        Me.chk044MEN020F030.Name = "chk044MEN020F030"
        Me.chk044MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk044MEN020F030.TabIndex = 0
        Me.chk044MEN020F030.TabStop = False
        Me.chk044MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl045MEN020F030
        '
        Me.lbl045MEN020F030.Location = New System.Drawing.Point(38, 460)
        Me.lbl045MEN020F030.Name = "lbl045MEN020F030"
        Me.lbl045MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl045MEN020F030.TabIndex = 0
        Me.lbl045MEN020F030.Text = "医療費項目１３"
        '
        'num046MEN020F030
        '
        Me.num046MEN020F030.CanInput = False
        Me.num046MEN020F030.CommaFormat = True
        Me.num046MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num046MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num046MEN020F030.Location = New System.Drawing.Point(263, 457)
        Me.num046MEN020F030.Maximum = "999999999"
        Me.num046MEN020F030.MaxLength = 12
        Me.num046MEN020F030.Minimum = "-999999999"
        Me.num046MEN020F030.MinusFormat = True
        Me.num046MEN020F030.Name = "num046MEN020F030"
        Me.num046MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num046MEN020F030.TabIndex = 13
        Me.num046MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk047MEN020F030
        '
        Me.chk047MEN020F030.CanInput = False
        Me.chk047MEN020F030.LinkControls = New String(-1) {}
        Me.chk047MEN020F030.Location = New System.Drawing.Point(22, 487)
        Me.chk047MEN020F030.Name = "chk047MEN020F030"
        Me.chk047MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk047MEN020F030.TabIndex = 0
        Me.chk047MEN020F030.TabStop = False
        Me.chk047MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl048MEN020F030
        '
        Me.lbl048MEN020F030.Location = New System.Drawing.Point(38, 486)
        Me.lbl048MEN020F030.Name = "lbl048MEN020F030"
        Me.lbl048MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl048MEN020F030.TabIndex = 0
        Me.lbl048MEN020F030.Text = "医療費項目１４"
        '
        'num049MEN020F030
        '
        Me.num049MEN020F030.CanInput = False
        Me.num049MEN020F030.CommaFormat = True
        Me.num049MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num049MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num049MEN020F030.Location = New System.Drawing.Point(263, 483)
        Me.num049MEN020F030.Maximum = "999999999"
        Me.num049MEN020F030.MaxLength = 12
        Me.num049MEN020F030.Minimum = "-999999999"
        Me.num049MEN020F030.MinusFormat = True
        Me.num049MEN020F030.Name = "num049MEN020F030"
        Me.num049MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num049MEN020F030.TabIndex = 14
        Me.num049MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk050MEN020F030
        '
        Me.chk050MEN020F030.CanInput = False
        Me.chk050MEN020F030.LinkControls = New String(-1) {}
        Me.chk050MEN020F030.Location = New System.Drawing.Point(22, 513)
        Me.chk050MEN020F030.Name = "chk050MEN020F030"
        Me.chk050MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk050MEN020F030.TabIndex = 0
        Me.chk050MEN020F030.TabStop = False
        Me.chk050MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl051MEN020F030
        '
        Me.lbl051MEN020F030.Location = New System.Drawing.Point(38, 512)
        Me.lbl051MEN020F030.Name = "lbl051MEN020F030"
        Me.lbl051MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl051MEN020F030.TabIndex = 0
        Me.lbl051MEN020F030.Text = "医療費項目１５"
        '
        'num052MEN020F030
        '
        Me.num052MEN020F030.CanInput = False
        Me.num052MEN020F030.CommaFormat = True
        Me.num052MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num052MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num052MEN020F030.Location = New System.Drawing.Point(263, 509)
        Me.num052MEN020F030.Maximum = "999999999"
        Me.num052MEN020F030.MaxLength = 12
        Me.num052MEN020F030.Minimum = "-999999999"
        Me.num052MEN020F030.MinusFormat = True
        Me.num052MEN020F030.Name = "num052MEN020F030"
        Me.num052MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num052MEN020F030.TabIndex = 15
        Me.num052MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk053MEN020F030
        '
        Me.chk053MEN020F030.CanInput = False
        Me.chk053MEN020F030.LinkControls = New String(-1) {}
        Me.chk053MEN020F030.Location = New System.Drawing.Point(399, 149)
        Me.chk053MEN020F030.Name = "chk053MEN020F030"
        Me.chk053MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk053MEN020F030.TabIndex = 0
        Me.chk053MEN020F030.TabStop = False
        Me.chk053MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl054MEN020F030
        '
        Me.lbl054MEN020F030.Location = New System.Drawing.Point(415, 148)
        Me.lbl054MEN020F030.Name = "lbl054MEN020F030"
        Me.lbl054MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl054MEN020F030.TabIndex = 0
        Me.lbl054MEN020F030.Text = "医療費項目１６"
        '
        'num055MEN020F030
        '
        Me.num055MEN020F030.CanInput = False
        Me.num055MEN020F030.CommaFormat = True
        Me.num055MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num055MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num055MEN020F030.Location = New System.Drawing.Point(640, 145)
        Me.num055MEN020F030.Maximum = "999999999"
        Me.num055MEN020F030.MaxLength = 12
        Me.num055MEN020F030.Minimum = "-999999999"
        Me.num055MEN020F030.MinusFormat = True
        Me.num055MEN020F030.Name = "num055MEN020F030"
        Me.num055MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num055MEN020F030.TabIndex = 16
        Me.num055MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk056MEN020F030
        '
        Me.chk056MEN020F030.CanInput = False
        Me.chk056MEN020F030.LinkControls = New String(-1) {}
        Me.chk056MEN020F030.Location = New System.Drawing.Point(399, 175)
        Me.chk056MEN020F030.Name = "chk056MEN020F030"
        Me.chk056MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk056MEN020F030.TabIndex = 0
        Me.chk056MEN020F030.TabStop = False
        Me.chk056MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl057MEN020F030
        '
        Me.lbl057MEN020F030.Location = New System.Drawing.Point(415, 174)
        Me.lbl057MEN020F030.Name = "lbl057MEN020F030"
        Me.lbl057MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl057MEN020F030.TabIndex = 0
        Me.lbl057MEN020F030.Text = "医療費項目１７"
        '
        'num058MEN020F030
        '
        Me.num058MEN020F030.CanInput = False
        Me.num058MEN020F030.CommaFormat = True
        Me.num058MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num058MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num058MEN020F030.Location = New System.Drawing.Point(640, 171)
        Me.num058MEN020F030.Maximum = "999999999"
        Me.num058MEN020F030.MaxLength = 12
        Me.num058MEN020F030.Minimum = "-999999999"
        Me.num058MEN020F030.MinusFormat = True
        Me.num058MEN020F030.Name = "num058MEN020F030"
        Me.num058MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num058MEN020F030.TabIndex = 17
        Me.num058MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk059MEN020F030
        '
        Me.chk059MEN020F030.CanInput = False
        Me.chk059MEN020F030.LinkControls = New String(-1) {}
        Me.chk059MEN020F030.Location = New System.Drawing.Point(399, 201)
        Me.chk059MEN020F030.Name = "chk059MEN020F030"
        Me.chk059MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk059MEN020F030.TabIndex = 0
        Me.chk059MEN020F030.TabStop = False
        Me.chk059MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl060MEN020F030
        '
        Me.lbl060MEN020F030.Location = New System.Drawing.Point(415, 200)
        Me.lbl060MEN020F030.Name = "lbl060MEN020F030"
        Me.lbl060MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl060MEN020F030.TabIndex = 0
        Me.lbl060MEN020F030.Text = "医療費項目１８"
        '
        'num061MEN020F030
        '
        Me.num061MEN020F030.CanInput = False
        Me.num061MEN020F030.CommaFormat = True
        Me.num061MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num061MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num061MEN020F030.Location = New System.Drawing.Point(640, 197)
        Me.num061MEN020F030.Maximum = "999999999"
        Me.num061MEN020F030.MaxLength = 12
        Me.num061MEN020F030.Minimum = "-999999999"
        Me.num061MEN020F030.MinusFormat = True
        Me.num061MEN020F030.Name = "num061MEN020F030"
        Me.num061MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num061MEN020F030.TabIndex = 18
        Me.num061MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk062MEN020F030
        '
        Me.chk062MEN020F030.CanInput = False
        Me.chk062MEN020F030.LinkControls = New String(-1) {}
        Me.chk062MEN020F030.Location = New System.Drawing.Point(399, 227)
        Me.chk062MEN020F030.Name = "chk062MEN020F030"
        Me.chk062MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk062MEN020F030.TabIndex = 0
        Me.chk062MEN020F030.TabStop = False
        Me.chk062MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl063MEN020F030
        '
        Me.lbl063MEN020F030.Location = New System.Drawing.Point(415, 226)
        Me.lbl063MEN020F030.Name = "lbl063MEN020F030"
        Me.lbl063MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl063MEN020F030.TabIndex = 0
        Me.lbl063MEN020F030.Text = "医療費項目１９"
        '
        'num064MEN020F030
        '
        Me.num064MEN020F030.CanInput = False
        Me.num064MEN020F030.CommaFormat = True
        Me.num064MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num064MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num064MEN020F030.Location = New System.Drawing.Point(640, 223)
        Me.num064MEN020F030.Maximum = "999999999"
        Me.num064MEN020F030.MaxLength = 12
        Me.num064MEN020F030.Minimum = "-999999999"
        Me.num064MEN020F030.MinusFormat = True
        Me.num064MEN020F030.Name = "num064MEN020F030"
        Me.num064MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num064MEN020F030.TabIndex = 19
        Me.num064MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk065MEN020F030
        '
        Me.chk065MEN020F030.CanInput = False
        Me.chk065MEN020F030.LinkControls = New String(-1) {}
        Me.chk065MEN020F030.Location = New System.Drawing.Point(399, 253)
        Me.chk065MEN020F030.Name = "chk065MEN020F030"
        Me.chk065MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk065MEN020F030.TabIndex = 0
        Me.chk065MEN020F030.TabStop = False
        Me.chk065MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl066MEN020F030
        '
        Me.lbl066MEN020F030.Location = New System.Drawing.Point(415, 252)
        Me.lbl066MEN020F030.Name = "lbl066MEN020F030"
        Me.lbl066MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl066MEN020F030.TabIndex = 0
        Me.lbl066MEN020F030.Text = "医療費項目２０"
        '
        'num067MEN020F030
        '
        Me.num067MEN020F030.CanInput = False
        Me.num067MEN020F030.CommaFormat = True
        Me.num067MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num067MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num067MEN020F030.Location = New System.Drawing.Point(640, 249)
        Me.num067MEN020F030.Maximum = "999999999"
        Me.num067MEN020F030.MaxLength = 12
        Me.num067MEN020F030.Minimum = "-999999999"
        Me.num067MEN020F030.MinusFormat = True
        Me.num067MEN020F030.Name = "num067MEN020F030"
        Me.num067MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num067MEN020F030.TabIndex = 20
        Me.num067MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk068MEN020F030
        '
        Me.chk068MEN020F030.CanInput = False
        Me.chk068MEN020F030.LinkControls = New String(-1) {}
        Me.chk068MEN020F030.Location = New System.Drawing.Point(399, 279)
        Me.chk068MEN020F030.Name = "chk068MEN020F030"
        Me.chk068MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk068MEN020F030.TabIndex = 0
        Me.chk068MEN020F030.TabStop = False
        Me.chk068MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl069MEN020F030
        '
        Me.lbl069MEN020F030.Location = New System.Drawing.Point(415, 278)
        Me.lbl069MEN020F030.Name = "lbl069MEN020F030"
        Me.lbl069MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl069MEN020F030.TabIndex = 0
        Me.lbl069MEN020F030.Text = "医療費項目２１"
        '
        'num070MEN020F030
        '
        Me.num070MEN020F030.CanInput = False
        Me.num070MEN020F030.CommaFormat = True
        Me.num070MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num070MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num070MEN020F030.Location = New System.Drawing.Point(640, 275)
        Me.num070MEN020F030.Maximum = "999999999"
        Me.num070MEN020F030.MaxLength = 12
        Me.num070MEN020F030.Minimum = "-999999999"
        Me.num070MEN020F030.MinusFormat = True
        Me.num070MEN020F030.Name = "num070MEN020F030"
        Me.num070MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num070MEN020F030.TabIndex = 21
        Me.num070MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk071MEN020F030
        '
        Me.chk071MEN020F030.CanInput = False
        Me.chk071MEN020F030.LinkControls = New String(-1) {}
        Me.chk071MEN020F030.Location = New System.Drawing.Point(399, 305)
        Me.chk071MEN020F030.Name = "chk071MEN020F030"
        Me.chk071MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk071MEN020F030.TabIndex = 0
        Me.chk071MEN020F030.TabStop = False
        Me.chk071MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl072MEN020F030
        '
        Me.lbl072MEN020F030.Location = New System.Drawing.Point(415, 304)
        Me.lbl072MEN020F030.Name = "lbl072MEN020F030"
        Me.lbl072MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl072MEN020F030.TabIndex = 0
        Me.lbl072MEN020F030.Text = "医療費項目２２"
        '
        'num073MEN020F030
        '
        Me.num073MEN020F030.CanInput = False
        Me.num073MEN020F030.CommaFormat = True
        Me.num073MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num073MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num073MEN020F030.Location = New System.Drawing.Point(640, 301)
        Me.num073MEN020F030.Maximum = "999999999"
        Me.num073MEN020F030.MaxLength = 12
        Me.num073MEN020F030.Minimum = "-999999999"
        Me.num073MEN020F030.MinusFormat = True
        Me.num073MEN020F030.Name = "num073MEN020F030"
        Me.num073MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num073MEN020F030.TabIndex = 22
        Me.num073MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk074MEN020F030
        '
        Me.chk074MEN020F030.CanInput = False
        Me.chk074MEN020F030.LinkControls = New String(-1) {}
        Me.chk074MEN020F030.Location = New System.Drawing.Point(399, 331)
        Me.chk074MEN020F030.Name = "chk074MEN020F030"
        Me.chk074MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk074MEN020F030.TabIndex = 0
        Me.chk074MEN020F030.TabStop = False
        Me.chk074MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl075MEN020F030
        '
        Me.lbl075MEN020F030.Location = New System.Drawing.Point(415, 330)
        Me.lbl075MEN020F030.Name = "lbl075MEN020F030"
        Me.lbl075MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl075MEN020F030.TabIndex = 0
        Me.lbl075MEN020F030.Text = "医療費項目２３"
        '
        'num076MEN020F030
        '
        Me.num076MEN020F030.CanInput = False
        Me.num076MEN020F030.CommaFormat = True
        Me.num076MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num076MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num076MEN020F030.Location = New System.Drawing.Point(640, 327)
        Me.num076MEN020F030.Maximum = "999999999"
        Me.num076MEN020F030.MaxLength = 12
        Me.num076MEN020F030.Minimum = "-999999999"
        Me.num076MEN020F030.MinusFormat = True
        Me.num076MEN020F030.Name = "num076MEN020F030"
        Me.num076MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num076MEN020F030.TabIndex = 23
        Me.num076MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk077MEN020F030
        '
        Me.chk077MEN020F030.CanInput = False
        Me.chk077MEN020F030.LinkControls = New String(-1) {}
        Me.chk077MEN020F030.Location = New System.Drawing.Point(399, 357)
        Me.chk077MEN020F030.Name = "chk077MEN020F030"
        Me.chk077MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk077MEN020F030.TabIndex = 0
        Me.chk077MEN020F030.TabStop = False
        Me.chk077MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl078MEN020F030
        '
        Me.lbl078MEN020F030.Location = New System.Drawing.Point(415, 356)
        Me.lbl078MEN020F030.Name = "lbl078MEN020F030"
        Me.lbl078MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl078MEN020F030.TabIndex = 0
        Me.lbl078MEN020F030.Text = "医療費項目２４"
        '
        'num079MEN020F030
        '
        Me.num079MEN020F030.CanInput = False
        Me.num079MEN020F030.CommaFormat = True
        Me.num079MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num079MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num079MEN020F030.Location = New System.Drawing.Point(640, 353)
        Me.num079MEN020F030.Maximum = "999999999"
        Me.num079MEN020F030.MaxLength = 12
        Me.num079MEN020F030.Minimum = "-999999999"
        Me.num079MEN020F030.MinusFormat = True
        Me.num079MEN020F030.Name = "num079MEN020F030"
        Me.num079MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num079MEN020F030.TabIndex = 24
        Me.num079MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk080MEN020F030
        '
        Me.chk080MEN020F030.CanInput = False
        Me.chk080MEN020F030.LinkControls = New String(-1) {}
        Me.chk080MEN020F030.Location = New System.Drawing.Point(399, 383)
        Me.chk080MEN020F030.Name = "chk080MEN020F030"
        Me.chk080MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk080MEN020F030.TabIndex = 0
        Me.chk080MEN020F030.TabStop = False
        Me.chk080MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl081MEN020F030
        '
        Me.lbl081MEN020F030.Location = New System.Drawing.Point(415, 382)
        Me.lbl081MEN020F030.Name = "lbl081MEN020F030"
        Me.lbl081MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl081MEN020F030.TabIndex = 0
        Me.lbl081MEN020F030.Text = "医療費項目２５"
        '
        'num082MEN020F030
        '
        Me.num082MEN020F030.CanInput = False
        Me.num082MEN020F030.CommaFormat = True
        Me.num082MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num082MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num082MEN020F030.Location = New System.Drawing.Point(640, 379)
        Me.num082MEN020F030.Maximum = "999999999"
        Me.num082MEN020F030.MaxLength = 12
        Me.num082MEN020F030.Minimum = "-999999999"
        Me.num082MEN020F030.MinusFormat = True
        Me.num082MEN020F030.Name = "num082MEN020F030"
        Me.num082MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num082MEN020F030.TabIndex = 25
        Me.num082MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk083MEN020F030
        '
        Me.chk083MEN020F030.CanInput = False
        Me.chk083MEN020F030.LinkControls = New String(-1) {}
        Me.chk083MEN020F030.Location = New System.Drawing.Point(399, 409)
        Me.chk083MEN020F030.Name = "chk083MEN020F030"
        Me.chk083MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk083MEN020F030.TabIndex = 0
        Me.chk083MEN020F030.TabStop = False
        Me.chk083MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl084MEN020F030
        '
        Me.lbl084MEN020F030.Location = New System.Drawing.Point(415, 408)
        Me.lbl084MEN020F030.Name = "lbl084MEN020F030"
        Me.lbl084MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl084MEN020F030.TabIndex = 0
        Me.lbl084MEN020F030.Text = "医療費項目２６"
        '
        'num085MEN020F030
        '
        Me.num085MEN020F030.CanInput = False
        Me.num085MEN020F030.CommaFormat = True
        Me.num085MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num085MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num085MEN020F030.Location = New System.Drawing.Point(640, 405)
        Me.num085MEN020F030.Maximum = "999999999"
        Me.num085MEN020F030.MaxLength = 12
        Me.num085MEN020F030.Minimum = "-999999999"
        Me.num085MEN020F030.MinusFormat = True
        Me.num085MEN020F030.Name = "num085MEN020F030"
        Me.num085MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num085MEN020F030.TabIndex = 26
        Me.num085MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk086MEN020F030
        '
        Me.chk086MEN020F030.CanInput = False
        Me.chk086MEN020F030.LinkControls = New String(-1) {}
        Me.chk086MEN020F030.Location = New System.Drawing.Point(399, 435)
        Me.chk086MEN020F030.Name = "chk086MEN020F030"
        Me.chk086MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk086MEN020F030.TabIndex = 0
        Me.chk086MEN020F030.TabStop = False
        Me.chk086MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl087MEN020F030
        '
        Me.lbl087MEN020F030.Location = New System.Drawing.Point(415, 434)
        Me.lbl087MEN020F030.Name = "lbl087MEN020F030"
        Me.lbl087MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl087MEN020F030.TabIndex = 0
        Me.lbl087MEN020F030.Text = "医療費項目２７"
        '
        'num088MEN020F030
        '
        Me.num088MEN020F030.CanInput = False
        Me.num088MEN020F030.CommaFormat = True
        Me.num088MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num088MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num088MEN020F030.Location = New System.Drawing.Point(640, 431)
        Me.num088MEN020F030.Maximum = "999999999"
        Me.num088MEN020F030.MaxLength = 12
        Me.num088MEN020F030.Minimum = "-999999999"
        Me.num088MEN020F030.MinusFormat = True
        Me.num088MEN020F030.Name = "num088MEN020F030"
        Me.num088MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num088MEN020F030.TabIndex = 27
        Me.num088MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk089MEN020F030
        '
        Me.chk089MEN020F030.CanInput = False
        Me.chk089MEN020F030.LinkControls = New String(-1) {}
        Me.chk089MEN020F030.Location = New System.Drawing.Point(399, 461)
        Me.chk089MEN020F030.Name = "chk089MEN020F030"
        Me.chk089MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk089MEN020F030.TabIndex = 0
        Me.chk089MEN020F030.TabStop = False
        Me.chk089MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl090MEN020F030
        '
        Me.lbl090MEN020F030.Location = New System.Drawing.Point(415, 460)
        Me.lbl090MEN020F030.Name = "lbl090MEN020F030"
        Me.lbl090MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl090MEN020F030.TabIndex = 0
        Me.lbl090MEN020F030.Text = "医療費項目２８"
        '
        'num091MEN020F030
        '
        Me.num091MEN020F030.CanInput = False
        Me.num091MEN020F030.CommaFormat = True
        Me.num091MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num091MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num091MEN020F030.Location = New System.Drawing.Point(640, 457)
        Me.num091MEN020F030.Maximum = "999999999"
        Me.num091MEN020F030.MaxLength = 12
        Me.num091MEN020F030.Minimum = "-999999999"
        Me.num091MEN020F030.MinusFormat = True
        Me.num091MEN020F030.Name = "num091MEN020F030"
        Me.num091MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num091MEN020F030.TabIndex = 28
        Me.num091MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk092MEN020F030
        '
        Me.chk092MEN020F030.CanInput = False
        Me.chk092MEN020F030.LinkControls = New String(-1) {}
        Me.chk092MEN020F030.Location = New System.Drawing.Point(399, 487)
        Me.chk092MEN020F030.Name = "chk092MEN020F030"
        Me.chk092MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk092MEN020F030.TabIndex = 0
        Me.chk092MEN020F030.TabStop = False
        Me.chk092MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl093MEN020F030
        '
        Me.lbl093MEN020F030.Location = New System.Drawing.Point(415, 486)
        Me.lbl093MEN020F030.Name = "lbl093MEN020F030"
        Me.lbl093MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl093MEN020F030.TabIndex = 0
        Me.lbl093MEN020F030.Text = "医療費項目２９"
        '
        'num094MEN020F030
        '
        Me.num094MEN020F030.CanInput = False
        Me.num094MEN020F030.CommaFormat = True
        Me.num094MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num094MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num094MEN020F030.Location = New System.Drawing.Point(640, 483)
        Me.num094MEN020F030.Maximum = "999999999"
        Me.num094MEN020F030.MaxLength = 12
        Me.num094MEN020F030.Minimum = "-999999999"
        Me.num094MEN020F030.MinusFormat = True
        Me.num094MEN020F030.Name = "num094MEN020F030"
        Me.num094MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num094MEN020F030.TabIndex = 29
        Me.num094MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk095MEN020F030
        '
        Me.chk095MEN020F030.CanInput = False
        Me.chk095MEN020F030.LinkControls = New String(-1) {}
        Me.chk095MEN020F030.Location = New System.Drawing.Point(399, 513)
        Me.chk095MEN020F030.Name = "chk095MEN020F030"
        Me.chk095MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk095MEN020F030.TabIndex = 0
        Me.chk095MEN020F030.TabStop = False
        Me.chk095MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl096MEN020F030
        '
        Me.lbl096MEN020F030.Location = New System.Drawing.Point(415, 512)
        Me.lbl096MEN020F030.Name = "lbl096MEN020F030"
        Me.lbl096MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl096MEN020F030.TabIndex = 0
        Me.lbl096MEN020F030.Text = "医療費項目３０"
        '
        'num097MEN020F030
        '
        Me.num097MEN020F030.CanInput = False
        Me.num097MEN020F030.CommaFormat = True
        Me.num097MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num097MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num097MEN020F030.Location = New System.Drawing.Point(640, 509)
        Me.num097MEN020F030.Maximum = "999999999"
        Me.num097MEN020F030.MaxLength = 12
        Me.num097MEN020F030.Minimum = "-999999999"
        Me.num097MEN020F030.MinusFormat = True
        Me.num097MEN020F030.Name = "num097MEN020F030"
        Me.num097MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num097MEN020F030.TabIndex = 30
        Me.num097MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk098MEN020F030
        '
        Me.chk098MEN020F030.CanInput = False
        Me.chk098MEN020F030.LinkControls = New String(-1) {}
        Me.chk098MEN020F030.Location = New System.Drawing.Point(776, 149)
        Me.chk098MEN020F030.Name = "chk098MEN020F030"
        Me.chk098MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk098MEN020F030.TabIndex = 0
        Me.chk098MEN020F030.TabStop = False
        Me.chk098MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl099MEN020F030
        '
        Me.lbl099MEN020F030.Location = New System.Drawing.Point(792, 148)
        Me.lbl099MEN020F030.Name = "lbl099MEN020F030"
        Me.lbl099MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl099MEN020F030.TabIndex = 0
        Me.lbl099MEN020F030.Text = "医療費項目３１"
        '
        'num100MEN020F030
        '
        Me.num100MEN020F030.CanInput = False
        Me.num100MEN020F030.CommaFormat = True
        Me.num100MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num100MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num100MEN020F030.Location = New System.Drawing.Point(1017, 145)
        Me.num100MEN020F030.Maximum = "999999999"
        Me.num100MEN020F030.MaxLength = 12
        Me.num100MEN020F030.Minimum = "-999999999"
        Me.num100MEN020F030.MinusFormat = True
        Me.num100MEN020F030.Name = "num100MEN020F030"
        Me.num100MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num100MEN020F030.TabIndex = 31
        Me.num100MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk101MEN020F030
        '
        Me.chk101MEN020F030.CanInput = False
        Me.chk101MEN020F030.LinkControls = New String(-1) {}
        Me.chk101MEN020F030.Location = New System.Drawing.Point(776, 175)
        Me.chk101MEN020F030.Name = "chk101MEN020F030"
        Me.chk101MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk101MEN020F030.TabIndex = 0
        Me.chk101MEN020F030.TabStop = False
        Me.chk101MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl102MEN020F030
        '
        Me.lbl102MEN020F030.Location = New System.Drawing.Point(792, 174)
        Me.lbl102MEN020F030.Name = "lbl102MEN020F030"
        Me.lbl102MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl102MEN020F030.TabIndex = 0
        Me.lbl102MEN020F030.Text = "医療費項目３２"
        '
        'num103MEN020F030
        '
        Me.num103MEN020F030.CanInput = False
        Me.num103MEN020F030.CommaFormat = True
        Me.num103MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num103MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num103MEN020F030.Location = New System.Drawing.Point(1017, 171)
        Me.num103MEN020F030.Maximum = "999999999"
        Me.num103MEN020F030.MaxLength = 12
        Me.num103MEN020F030.Minimum = "-999999999"
        Me.num103MEN020F030.MinusFormat = True
        Me.num103MEN020F030.Name = "num103MEN020F030"
        Me.num103MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num103MEN020F030.TabIndex = 32
        Me.num103MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk104MEN020F030
        '
        Me.chk104MEN020F030.CanInput = False
        Me.chk104MEN020F030.LinkControls = New String(-1) {}
        Me.chk104MEN020F030.Location = New System.Drawing.Point(776, 201)
        Me.chk104MEN020F030.Name = "chk104MEN020F030"
        Me.chk104MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk104MEN020F030.TabIndex = 0
        Me.chk104MEN020F030.TabStop = False
        Me.chk104MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl105MEN020F030
        '
        Me.lbl105MEN020F030.Location = New System.Drawing.Point(792, 200)
        Me.lbl105MEN020F030.Name = "lbl105MEN020F030"
        Me.lbl105MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl105MEN020F030.TabIndex = 0
        Me.lbl105MEN020F030.Text = "医療費項目３３"
        '
        'num106MEN020F030
        '
        Me.num106MEN020F030.CanInput = False
        Me.num106MEN020F030.CommaFormat = True
        Me.num106MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num106MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num106MEN020F030.Location = New System.Drawing.Point(1017, 197)
        Me.num106MEN020F030.Maximum = "999999999"
        Me.num106MEN020F030.MaxLength = 12
        Me.num106MEN020F030.Minimum = "-999999999"
        Me.num106MEN020F030.MinusFormat = True
        Me.num106MEN020F030.Name = "num106MEN020F030"
        Me.num106MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num106MEN020F030.TabIndex = 33
        Me.num106MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk107MEN020F030
        '
        Me.chk107MEN020F030.CanInput = False
        Me.chk107MEN020F030.LinkControls = New String(-1) {}
        Me.chk107MEN020F030.Location = New System.Drawing.Point(776, 227)
        Me.chk107MEN020F030.Name = "chk107MEN020F030"
        Me.chk107MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk107MEN020F030.TabIndex = 0
        Me.chk107MEN020F030.TabStop = False
        Me.chk107MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl108MEN020F030
        '
        Me.lbl108MEN020F030.Location = New System.Drawing.Point(792, 226)
        Me.lbl108MEN020F030.Name = "lbl108MEN020F030"
        Me.lbl108MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl108MEN020F030.TabIndex = 0
        Me.lbl108MEN020F030.Text = "医療費項目３４"
        '
        'num109MEN020F030
        '
        Me.num109MEN020F030.CanInput = False
        Me.num109MEN020F030.CommaFormat = True
        Me.num109MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num109MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num109MEN020F030.Location = New System.Drawing.Point(1017, 223)
        Me.num109MEN020F030.Maximum = "999999999"
        Me.num109MEN020F030.MaxLength = 12
        Me.num109MEN020F030.Minimum = "-999999999"
        Me.num109MEN020F030.MinusFormat = True
        Me.num109MEN020F030.Name = "num109MEN020F030"
        Me.num109MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num109MEN020F030.TabIndex = 34
        Me.num109MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk110MEN020F030
        '
        Me.chk110MEN020F030.CanInput = False
        Me.chk110MEN020F030.LinkControls = New String(-1) {}
        Me.chk110MEN020F030.Location = New System.Drawing.Point(776, 253)
        Me.chk110MEN020F030.Name = "chk110MEN020F030"
        Me.chk110MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk110MEN020F030.TabIndex = 0
        Me.chk110MEN020F030.TabStop = False
        Me.chk110MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl111MEN020F030
        '
        Me.lbl111MEN020F030.Location = New System.Drawing.Point(792, 252)
        Me.lbl111MEN020F030.Name = "lbl111MEN020F030"
        Me.lbl111MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl111MEN020F030.TabIndex = 0
        Me.lbl111MEN020F030.Text = "医療費項目３５"
        '
        'num112MEN020F030
        '
        Me.num112MEN020F030.CanInput = False
        Me.num112MEN020F030.CommaFormat = True
        Me.num112MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num112MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num112MEN020F030.Location = New System.Drawing.Point(1017, 249)
        Me.num112MEN020F030.Maximum = "999999999"
        Me.num112MEN020F030.MaxLength = 12
        Me.num112MEN020F030.Minimum = "-999999999"
        Me.num112MEN020F030.MinusFormat = True
        Me.num112MEN020F030.Name = "num112MEN020F030"
        Me.num112MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num112MEN020F030.TabIndex = 35
        Me.num112MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk113MEN020F030
        '
        Me.chk113MEN020F030.CanInput = False
        Me.chk113MEN020F030.LinkControls = New String(-1) {}
        Me.chk113MEN020F030.Location = New System.Drawing.Point(776, 279)
        Me.chk113MEN020F030.Name = "chk113MEN020F030"
        Me.chk113MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk113MEN020F030.TabIndex = 0
        Me.chk113MEN020F030.TabStop = False
        Me.chk113MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl114MEN020F030
        '
        Me.lbl114MEN020F030.Location = New System.Drawing.Point(792, 278)
        Me.lbl114MEN020F030.Name = "lbl114MEN020F030"
        Me.lbl114MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl114MEN020F030.TabIndex = 0
        Me.lbl114MEN020F030.Text = "医療費項目３６"
        '
        'num115MEN020F030
        '
        Me.num115MEN020F030.CanInput = False
        Me.num115MEN020F030.CommaFormat = True
        Me.num115MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num115MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num115MEN020F030.Location = New System.Drawing.Point(1017, 275)
        Me.num115MEN020F030.Maximum = "999999999"
        Me.num115MEN020F030.MaxLength = 12
        Me.num115MEN020F030.Minimum = "-999999999"
        Me.num115MEN020F030.MinusFormat = True
        Me.num115MEN020F030.Name = "num115MEN020F030"
        Me.num115MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num115MEN020F030.TabIndex = 36
        Me.num115MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk116MEN020F030
        '
        Me.chk116MEN020F030.CanInput = False
        Me.chk116MEN020F030.LinkControls = New String(-1) {}
        Me.chk116MEN020F030.Location = New System.Drawing.Point(776, 305)
        Me.chk116MEN020F030.Name = "chk116MEN020F030"
        Me.chk116MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk116MEN020F030.TabIndex = 0
        Me.chk116MEN020F030.TabStop = False
        Me.chk116MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl117MEN020F030
        '
        Me.lbl117MEN020F030.Location = New System.Drawing.Point(792, 304)
        Me.lbl117MEN020F030.Name = "lbl117MEN020F030"
        Me.lbl117MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl117MEN020F030.TabIndex = 0
        Me.lbl117MEN020F030.Text = "医療費項目３７"
        '
        'num118MEN020F030
        '
        Me.num118MEN020F030.CanInput = False
        Me.num118MEN020F030.CommaFormat = True
        Me.num118MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num118MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num118MEN020F030.Location = New System.Drawing.Point(1017, 301)
        Me.num118MEN020F030.Maximum = "999999999"
        Me.num118MEN020F030.MaxLength = 12
        Me.num118MEN020F030.Minimum = "-999999999"
        Me.num118MEN020F030.MinusFormat = True
        Me.num118MEN020F030.Name = "num118MEN020F030"
        Me.num118MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num118MEN020F030.TabIndex = 37
        Me.num118MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk119MEN020F030
        '
        Me.chk119MEN020F030.CanInput = False
        Me.chk119MEN020F030.LinkControls = New String(-1) {}
        Me.chk119MEN020F030.Location = New System.Drawing.Point(776, 331)
        Me.chk119MEN020F030.Name = "chk119MEN020F030"
        Me.chk119MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk119MEN020F030.TabIndex = 0
        Me.chk119MEN020F030.TabStop = False
        Me.chk119MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl120MEN020F030
        '
        Me.lbl120MEN020F030.Location = New System.Drawing.Point(792, 330)
        Me.lbl120MEN020F030.Name = "lbl120MEN020F030"
        Me.lbl120MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl120MEN020F030.TabIndex = 0
        Me.lbl120MEN020F030.Text = "医療費項目３８"
        '
        'num121MEN020F030
        '
        Me.num121MEN020F030.CanInput = False
        Me.num121MEN020F030.CommaFormat = True
        Me.num121MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num121MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num121MEN020F030.Location = New System.Drawing.Point(1017, 327)
        Me.num121MEN020F030.Maximum = "999999999"
        Me.num121MEN020F030.MaxLength = 12
        Me.num121MEN020F030.Minimum = "-999999999"
        Me.num121MEN020F030.MinusFormat = True
        Me.num121MEN020F030.Name = "num121MEN020F030"
        Me.num121MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num121MEN020F030.TabIndex = 38
        Me.num121MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk122MEN020F030
        '
        Me.chk122MEN020F030.CanInput = False
        Me.chk122MEN020F030.LinkControls = New String(-1) {}
        Me.chk122MEN020F030.Location = New System.Drawing.Point(776, 357)
        Me.chk122MEN020F030.Name = "chk122MEN020F030"
        Me.chk122MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk122MEN020F030.TabIndex = 0
        Me.chk122MEN020F030.TabStop = False
        Me.chk122MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl123MEN020F030
        '
        Me.lbl123MEN020F030.Location = New System.Drawing.Point(792, 356)
        Me.lbl123MEN020F030.Name = "lbl123MEN020F030"
        Me.lbl123MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl123MEN020F030.TabIndex = 0
        Me.lbl123MEN020F030.Text = "医療費項目３９"
        '
        'num124MEN020F030
        '
        Me.num124MEN020F030.CanInput = False
        Me.num124MEN020F030.CommaFormat = True
        Me.num124MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num124MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num124MEN020F030.Location = New System.Drawing.Point(1017, 353)
        Me.num124MEN020F030.Maximum = "999999999"
        Me.num124MEN020F030.MaxLength = 12
        Me.num124MEN020F030.Minimum = "-999999999"
        Me.num124MEN020F030.MinusFormat = True
        Me.num124MEN020F030.Name = "num124MEN020F030"
        Me.num124MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num124MEN020F030.TabIndex = 39
        Me.num124MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk125MEN020F030
        '
        Me.chk125MEN020F030.CanInput = False
        Me.chk125MEN020F030.LinkControls = New String(-1) {}
        Me.chk125MEN020F030.Location = New System.Drawing.Point(776, 383)
        Me.chk125MEN020F030.Name = "chk125MEN020F030"
        Me.chk125MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk125MEN020F030.TabIndex = 0
        Me.chk125MEN020F030.TabStop = False
        Me.chk125MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl126MEN020F030
        '
        Me.lbl126MEN020F030.Location = New System.Drawing.Point(792, 382)
        Me.lbl126MEN020F030.Name = "lbl126MEN020F030"
        Me.lbl126MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl126MEN020F030.TabIndex = 0
        Me.lbl126MEN020F030.Text = "医療費項目４０"
        '
        'num127MEN020F030
        '
        Me.num127MEN020F030.CanInput = False
        Me.num127MEN020F030.CommaFormat = True
        Me.num127MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num127MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num127MEN020F030.Location = New System.Drawing.Point(1017, 379)
        Me.num127MEN020F030.Maximum = "999999999"
        Me.num127MEN020F030.MaxLength = 12
        Me.num127MEN020F030.Minimum = "-999999999"
        Me.num127MEN020F030.MinusFormat = True
        Me.num127MEN020F030.Name = "num127MEN020F030"
        Me.num127MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num127MEN020F030.TabIndex = 40
        Me.num127MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk128MEN020F030
        '
        Me.chk128MEN020F030.CanInput = False
        Me.chk128MEN020F030.LinkControls = New String(-1) {}
        Me.chk128MEN020F030.Location = New System.Drawing.Point(776, 409)
        Me.chk128MEN020F030.Name = "chk128MEN020F030"
        Me.chk128MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk128MEN020F030.TabIndex = 0
        Me.chk128MEN020F030.TabStop = False
        Me.chk128MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl129MEN020F030
        '
        Me.lbl129MEN020F030.Location = New System.Drawing.Point(792, 408)
        Me.lbl129MEN020F030.Name = "lbl129MEN020F030"
        Me.lbl129MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl129MEN020F030.TabIndex = 0
        Me.lbl129MEN020F030.Text = "医療費項目４１"
        '
        'num130MEN020F030
        '
        Me.num130MEN020F030.CanInput = False
        Me.num130MEN020F030.CommaFormat = True
        Me.num130MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num130MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num130MEN020F030.Location = New System.Drawing.Point(1017, 405)
        Me.num130MEN020F030.Maximum = "999999999"
        Me.num130MEN020F030.MaxLength = 12
        Me.num130MEN020F030.Minimum = "-999999999"
        Me.num130MEN020F030.MinusFormat = True
        Me.num130MEN020F030.Name = "num130MEN020F030"
        Me.num130MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num130MEN020F030.TabIndex = 41
        Me.num130MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk131MEN020F030
        '
        Me.chk131MEN020F030.CanInput = False
        Me.chk131MEN020F030.LinkControls = New String(-1) {}
        Me.chk131MEN020F030.Location = New System.Drawing.Point(776, 435)
        Me.chk131MEN020F030.Name = "chk131MEN020F030"
        Me.chk131MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk131MEN020F030.TabIndex = 0
        Me.chk131MEN020F030.TabStop = False
        Me.chk131MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl132MEN020F030
        '
        Me.lbl132MEN020F030.Location = New System.Drawing.Point(792, 434)
        Me.lbl132MEN020F030.Name = "lbl132MEN020F030"
        Me.lbl132MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl132MEN020F030.TabIndex = 0
        Me.lbl132MEN020F030.Text = "医療費項目４２"
        '
        'num133MEN020F030
        '
        Me.num133MEN020F030.CanInput = False
        Me.num133MEN020F030.CommaFormat = True
        Me.num133MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num133MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num133MEN020F030.Location = New System.Drawing.Point(1017, 431)
        Me.num133MEN020F030.Maximum = "999999999"
        Me.num133MEN020F030.MaxLength = 12
        Me.num133MEN020F030.Minimum = "-999999999"
        Me.num133MEN020F030.MinusFormat = True
        Me.num133MEN020F030.Name = "num133MEN020F030"
        Me.num133MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num133MEN020F030.TabIndex = 42
        Me.num133MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk134MEN020F030
        '
        Me.chk134MEN020F030.CanInput = False
        Me.chk134MEN020F030.LinkControls = New String(-1) {}
        Me.chk134MEN020F030.Location = New System.Drawing.Point(776, 461)
        Me.chk134MEN020F030.Name = "chk134MEN020F030"
        Me.chk134MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk134MEN020F030.TabIndex = 0
        Me.chk134MEN020F030.TabStop = False
        Me.chk134MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl135MEN020F030
        '
        Me.lbl135MEN020F030.Location = New System.Drawing.Point(792, 460)
        Me.lbl135MEN020F030.Name = "lbl135MEN020F030"
        Me.lbl135MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl135MEN020F030.TabIndex = 0
        Me.lbl135MEN020F030.Text = "医療費項目４３"
        '
        'num136MEN020F030
        '
        Me.num136MEN020F030.CanInput = False
        Me.num136MEN020F030.CommaFormat = True
        Me.num136MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num136MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num136MEN020F030.Location = New System.Drawing.Point(1017, 457)
        Me.num136MEN020F030.Maximum = "999999999"
        Me.num136MEN020F030.MaxLength = 12
        Me.num136MEN020F030.Minimum = "-999999999"
        Me.num136MEN020F030.MinusFormat = True
        Me.num136MEN020F030.Name = "num136MEN020F030"
        Me.num136MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num136MEN020F030.TabIndex = 43
        Me.num136MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk137MEN020F030
        '
        Me.chk137MEN020F030.CanInput = False
        Me.chk137MEN020F030.LinkControls = New String(-1) {}
        Me.chk137MEN020F030.Location = New System.Drawing.Point(776, 487)
        Me.chk137MEN020F030.Name = "chk137MEN020F030"
        Me.chk137MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk137MEN020F030.TabIndex = 0
        Me.chk137MEN020F030.TabStop = False
        Me.chk137MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl138MEN020F030
        '
        Me.lbl138MEN020F030.Location = New System.Drawing.Point(792, 486)
        Me.lbl138MEN020F030.Name = "lbl138MEN020F030"
        Me.lbl138MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl138MEN020F030.TabIndex = 0
        Me.lbl138MEN020F030.Text = "医療費項目４４"
        '
        'num139MEN020F030
        '
        Me.num139MEN020F030.CanInput = False
        Me.num139MEN020F030.CommaFormat = True
        Me.num139MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num139MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num139MEN020F030.Location = New System.Drawing.Point(1017, 483)
        Me.num139MEN020F030.Maximum = "999999999"
        Me.num139MEN020F030.MaxLength = 12
        Me.num139MEN020F030.Minimum = "-999999999"
        Me.num139MEN020F030.MinusFormat = True
        Me.num139MEN020F030.Name = "num139MEN020F030"
        Me.num139MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num139MEN020F030.TabIndex = 44
        Me.num139MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'chk140MEN020F030
        '
        Me.chk140MEN020F030.CanInput = False
        Me.chk140MEN020F030.LinkControls = New String(-1) {}
        Me.chk140MEN020F030.Location = New System.Drawing.Point(776, 513)
        Me.chk140MEN020F030.Name = "chk140MEN020F030"
        Me.chk140MEN020F030.Size = New System.Drawing.Size(15, 14)
        Me.chk140MEN020F030.TabIndex = 0
        Me.chk140MEN020F030.TabStop = False
        Me.chk140MEN020F030.UseVisualStyleBackColor = True
        '
        'lbl141MEN020F030
        '
        Me.lbl141MEN020F030.Location = New System.Drawing.Point(792, 512)
        Me.lbl141MEN020F030.Name = "lbl141MEN020F030"
        Me.lbl141MEN020F030.Size = New System.Drawing.Size(224, 15)
        Me.lbl141MEN020F030.TabIndex = 0
        Me.lbl141MEN020F030.Text = "医療費項目４５"
        '
        'num142MEN020F030
        '
        Me.num142MEN020F030.CanInput = False
        Me.num142MEN020F030.CommaFormat = True
        Me.num142MEN020F030.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num142MEN020F030.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num142MEN020F030.Location = New System.Drawing.Point(1017, 509)
        Me.num142MEN020F030.Maximum = "999999999"
        Me.num142MEN020F030.MaxLength = 12
        Me.num142MEN020F030.Minimum = "-999999999"
        Me.num142MEN020F030.MinusFormat = True
        Me.num142MEN020F030.Name = "num142MEN020F030"
        Me.num142MEN020F030.Size = New System.Drawing.Size(110, 22)
        Me.num142MEN020F030.TabIndex = 45
        Me.num142MEN020F030.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl143MEN020F030
        '
        Me.lbl143MEN020F030.Location = New System.Drawing.Point(530, 549)
        Me.lbl143MEN020F030.Name = "lbl143MEN020F030"
        Me.lbl143MEN020F030.Size = New System.Drawing.Size(91, 15)
        Me.lbl143MEN020F030.TabIndex = 0
        Me.lbl143MEN020F030.Text = "最終更新日"
        '
        'lbl144MEN020F030
        '
        Me.lbl144MEN020F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl144MEN020F030.Location = New System.Drawing.Point(623, 546)
        Me.lbl144MEN020F030.Name = "lbl144MEN020F030"
        Me.lbl144MEN020F030.Size = New System.Drawing.Size(87, 21)
        Me.lbl144MEN020F030.TabIndex = 0
        Me.lbl144MEN020F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl145MEN020F030
        '
        Me.lbl145MEN020F030.Location = New System.Drawing.Point(737, 549)
        Me.lbl145MEN020F030.Name = "lbl145MEN020F030"
        Me.lbl145MEN020F030.Size = New System.Drawing.Size(91, 15)
        Me.lbl145MEN020F030.TabIndex = 0
        Me.lbl145MEN020F030.Text = "ﾃﾞｰﾀ取込日"
        '
        'lbl146MEN020F030
        '
        Me.lbl146MEN020F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl146MEN020F030.Location = New System.Drawing.Point(830, 546)
        Me.lbl146MEN020F030.Name = "lbl146MEN020F030"
        Me.lbl146MEN020F030.Size = New System.Drawing.Size(87, 21)
        Me.lbl146MEN020F030.TabIndex = 0
        Me.lbl146MEN020F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl147MEN020F030
        '
        Me.lbl147MEN020F030.Location = New System.Drawing.Point(945, 549)
        Me.lbl147MEN020F030.Name = "lbl147MEN020F030"
        Me.lbl147MEN020F030.Size = New System.Drawing.Size(91, 15)
        Me.lbl147MEN020F030.TabIndex = 0
        Me.lbl147MEN020F030.Text = "新規登録日"
        '
        'lbl148MEN020F030
        '
        Me.lbl148MEN020F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl148MEN020F030.Location = New System.Drawing.Point(1038, 546)
        Me.lbl148MEN020F030.Name = "lbl148MEN020F030"
        Me.lbl148MEN020F030.Size = New System.Drawing.Size(87, 21)
        Me.lbl148MEN020F030.TabIndex = 0
        Me.lbl148MEN020F030.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rct149MEN020F030
        '
        Me.rct149MEN020F030.Enabled = False
        Me.rct149MEN020F030.Location = New System.Drawing.Point(0, 0)
        Me.rct149MEN020F030.Name = "rct149MEN020F030"
        Me.rct149MEN020F030.Size = New System.Drawing.Size(1131, 417)
        '
        'lin150MEN020F030
        '
        Me.lin150MEN020F030.Enabled = False
        Me.lin150MEN020F030.Name = "lin150MEN020F030"
        Me.lin150MEN020F030.X1 = 377
        Me.lin150MEN020F030.X2 = 377
        Me.lin150MEN020F030.Y1 = 0
        Me.lin150MEN020F030.Y2 = 417
        '
        'lin151MEN020F030
        '
        Me.lin151MEN020F030.Enabled = False
        Me.lin151MEN020F030.Name = "lin151MEN020F030"
        Me.lin151MEN020F030.X1 = 754
        Me.lin151MEN020F030.X2 = 754
        Me.lin151MEN020F030.Y1 = 0
        Me.lin151MEN020F030.Y2 = 417
        '
        'lin152MEN020F030
        '
        Me.lin152MEN020F030.Enabled = False
        Me.lin152MEN020F030.Name = "lin152MEN020F030"
        Me.lin152MEN020F030.X1 = 0
        Me.lin152MEN020F030.X2 = 1131
        Me.lin152MEN020F030.Y1 = 20
        Me.lin152MEN020F030.Y2 = 20
        '
        'pnl153MEN020F030
        '
        Me.pnl153MEN020F030.Controls.Add(Me.spc154MEN020F030)
        Me.pnl153MEN020F030.Location = New System.Drawing.Point(9, 119)
        Me.pnl153MEN020F030.Name = "pnl153MEN020F030"
        Me.pnl153MEN020F030.Size = New System.Drawing.Size(1133, 420)
        Me.pnl153MEN020F030.TabIndex = 0
        '
        'spc154MEN020F030
        '
        Me.spc154MEN020F030.Location = New System.Drawing.Point(0, 0)
        Me.spc154MEN020F030.Margin = New System.Windows.Forms.Padding(0)
        Me.spc154MEN020F030.Name = "spc154MEN020F030"
        Me.spc154MEN020F030.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin152MEN020F030, Me.lin151MEN020F030, Me.lin150MEN020F030, Me.rct149MEN020F030})
        Me.spc154MEN020F030.Size = New System.Drawing.Size(1133, 420)
        Me.spc154MEN020F030.TabIndex = 0
        Me.spc154MEN020F030.TabStop = False
        '
        'MEN020F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1151, 598)
        Me.Controls.Add(Me.num142MEN020F030)
        Me.Controls.Add(Me.lbl141MEN020F030)
        Me.Controls.Add(Me.chk140MEN020F030)
        Me.Controls.Add(Me.num139MEN020F030)
        Me.Controls.Add(Me.lbl138MEN020F030)
        Me.Controls.Add(Me.chk137MEN020F030)
        Me.Controls.Add(Me.num136MEN020F030)
        Me.Controls.Add(Me.lbl135MEN020F030)
        Me.Controls.Add(Me.chk134MEN020F030)
        Me.Controls.Add(Me.num133MEN020F030)
        Me.Controls.Add(Me.lbl147MEN020F030)
        Me.Controls.Add(Me.lbl132MEN020F030)
        Me.Controls.Add(Me.chk131MEN020F030)
        Me.Controls.Add(Me.num130MEN020F030)
        Me.Controls.Add(Me.lbl148MEN020F030)
        Me.Controls.Add(Me.lbl129MEN020F030)
        Me.Controls.Add(Me.lbl146MEN020F030)
        Me.Controls.Add(Me.lbl145MEN020F030)
        Me.Controls.Add(Me.lbl144MEN020F030)
        Me.Controls.Add(Me.lbl143MEN020F030)
        Me.Controls.Add(Me.chk128MEN020F030)
        Me.Controls.Add(Me.num127MEN020F030)
        Me.Controls.Add(Me.lbl126MEN020F030)
        Me.Controls.Add(Me.chk125MEN020F030)
        Me.Controls.Add(Me.num124MEN020F030)
        Me.Controls.Add(Me.lbl123MEN020F030)
        Me.Controls.Add(Me.chk122MEN020F030)
        Me.Controls.Add(Me.num121MEN020F030)
        Me.Controls.Add(Me.lbl120MEN020F030)
        Me.Controls.Add(Me.chk119MEN020F030)
        Me.Controls.Add(Me.num118MEN020F030)
        Me.Controls.Add(Me.lbl117MEN020F030)
        Me.Controls.Add(Me.chk116MEN020F030)
        Me.Controls.Add(Me.num115MEN020F030)
        Me.Controls.Add(Me.lbl114MEN020F030)
        Me.Controls.Add(Me.chk113MEN020F030)
        Me.Controls.Add(Me.num112MEN020F030)
        Me.Controls.Add(Me.lbl111MEN020F030)
        Me.Controls.Add(Me.chk110MEN020F030)
        Me.Controls.Add(Me.num109MEN020F030)
        Me.Controls.Add(Me.lbl108MEN020F030)
        Me.Controls.Add(Me.chk107MEN020F030)
        Me.Controls.Add(Me.num106MEN020F030)
        Me.Controls.Add(Me.lbl105MEN020F030)
        Me.Controls.Add(Me.chk104MEN020F030)
        Me.Controls.Add(Me.num103MEN020F030)
        Me.Controls.Add(Me.lbl102MEN020F030)
        Me.Controls.Add(Me.chk101MEN020F030)
        Me.Controls.Add(Me.num100MEN020F030)
        Me.Controls.Add(Me.lbl099MEN020F030)
        Me.Controls.Add(Me.chk098MEN020F030)
        Me.Controls.Add(Me.num097MEN020F030)
        Me.Controls.Add(Me.lbl096MEN020F030)
        Me.Controls.Add(Me.chk095MEN020F030)
        Me.Controls.Add(Me.num094MEN020F030)
        Me.Controls.Add(Me.lbl093MEN020F030)
        Me.Controls.Add(Me.chk092MEN020F030)
        Me.Controls.Add(Me.num091MEN020F030)
        Me.Controls.Add(Me.lbl090MEN020F030)
        Me.Controls.Add(Me.chk089MEN020F030)
        Me.Controls.Add(Me.num088MEN020F030)
        Me.Controls.Add(Me.lbl087MEN020F030)
        Me.Controls.Add(Me.chk086MEN020F030)
        Me.Controls.Add(Me.num085MEN020F030)
        Me.Controls.Add(Me.lbl084MEN020F030)
        Me.Controls.Add(Me.chk083MEN020F030)
        Me.Controls.Add(Me.num082MEN020F030)
        Me.Controls.Add(Me.lbl081MEN020F030)
        Me.Controls.Add(Me.chk080MEN020F030)
        Me.Controls.Add(Me.num079MEN020F030)
        Me.Controls.Add(Me.lbl078MEN020F030)
        Me.Controls.Add(Me.chk077MEN020F030)
        Me.Controls.Add(Me.num076MEN020F030)
        Me.Controls.Add(Me.lbl075MEN020F030)
        Me.Controls.Add(Me.chk074MEN020F030)
        Me.Controls.Add(Me.num073MEN020F030)
        Me.Controls.Add(Me.lbl072MEN020F030)
        Me.Controls.Add(Me.chk071MEN020F030)
        Me.Controls.Add(Me.num070MEN020F030)
        Me.Controls.Add(Me.lbl069MEN020F030)
        Me.Controls.Add(Me.chk068MEN020F030)
        Me.Controls.Add(Me.num067MEN020F030)
        Me.Controls.Add(Me.lbl066MEN020F030)
        Me.Controls.Add(Me.chk065MEN020F030)
        Me.Controls.Add(Me.num064MEN020F030)
        Me.Controls.Add(Me.lbl063MEN020F030)
        Me.Controls.Add(Me.chk062MEN020F030)
        Me.Controls.Add(Me.num061MEN020F030)
        Me.Controls.Add(Me.lbl060MEN020F030)
        Me.Controls.Add(Me.chk059MEN020F030)
        Me.Controls.Add(Me.num058MEN020F030)
        Me.Controls.Add(Me.lbl057MEN020F030)
        Me.Controls.Add(Me.chk056MEN020F030)
        Me.Controls.Add(Me.num055MEN020F030)
        Me.Controls.Add(Me.lbl054MEN020F030)
        Me.Controls.Add(Me.chk053MEN020F030)
        Me.Controls.Add(Me.num052MEN020F030)
        Me.Controls.Add(Me.lbl051MEN020F030)
        Me.Controls.Add(Me.chk050MEN020F030)
        Me.Controls.Add(Me.num049MEN020F030)
        Me.Controls.Add(Me.lbl048MEN020F030)
        Me.Controls.Add(Me.chk047MEN020F030)
        Me.Controls.Add(Me.num046MEN020F030)
        Me.Controls.Add(Me.lbl045MEN020F030)
        Me.Controls.Add(Me.chk044MEN020F030)
        Me.Controls.Add(Me.num043MEN020F030)
        Me.Controls.Add(Me.lbl042MEN020F030)
        Me.Controls.Add(Me.chk041MEN020F030)
        Me.Controls.Add(Me.num040MEN020F030)
        Me.Controls.Add(Me.lbl039MEN020F030)
        Me.Controls.Add(Me.chk038MEN020F030)
        Me.Controls.Add(Me.num037MEN020F030)
        Me.Controls.Add(Me.lbl036MEN020F030)
        Me.Controls.Add(Me.chk035MEN020F030)
        Me.Controls.Add(Me.num034MEN020F030)
        Me.Controls.Add(Me.lbl033MEN020F030)
        Me.Controls.Add(Me.chk032MEN020F030)
        Me.Controls.Add(Me.num031MEN020F030)
        Me.Controls.Add(Me.lbl030MEN020F030)
        Me.Controls.Add(Me.chk029MEN020F030)
        Me.Controls.Add(Me.num028MEN020F030)
        Me.Controls.Add(Me.lbl027MEN020F030)
        Me.Controls.Add(Me.chk026MEN020F030)
        Me.Controls.Add(Me.num025MEN020F030)
        Me.Controls.Add(Me.lbl024MEN020F030)
        Me.Controls.Add(Me.chk023MEN020F030)
        Me.Controls.Add(Me.num022MEN020F030)
        Me.Controls.Add(Me.lbl021MEN020F030)
        Me.Controls.Add(Me.chk020MEN020F030)
        Me.Controls.Add(Me.num019MEN020F030)
        Me.Controls.Add(Me.lbl018MEN020F030)
        Me.Controls.Add(Me.chk017MEN020F030)
        Me.Controls.Add(Me.num016MEN020F030)
        Me.Controls.Add(Me.lbl015MEN020F030)
        Me.Controls.Add(Me.chk014MEN020F030)
        Me.Controls.Add(Me.num013MEN020F030)
        Me.Controls.Add(Me.lbl012MEN020F030)
        Me.Controls.Add(Me.chk011MEN020F030)
        Me.Controls.Add(Me.num010MEN020F030)
        Me.Controls.Add(Me.lbl009MEN020F030)
        Me.Controls.Add(Me.chk008MEN020F030)
        Me.Controls.Add(Me.lbl007MEN020F030)
        Me.Controls.Add(Me.lbl006MEN020F030)
        Me.Controls.Add(Me.lbl005MEN020F030)
        Me.Controls.Add(Me.lbl004MEN020F030)
        Me.Controls.Add(Me.lbl003MEN020F030)
        Me.Controls.Add(Me.lbl002MEN020F030)
        Me.Controls.Add(Me.pnl153MEN020F030)
        Me.Name = "MEN020F030"
        Me.Text = "医療費情報"
        Me.Title = "医 療 費 情 報"
        Me.Controls.SetChildIndex(Me.pnl153MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl002MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl003MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl004MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl005MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl006MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl007MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk008MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl009MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num010MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk011MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl012MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num013MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk014MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl015MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num016MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk017MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl018MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num019MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk020MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl021MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num022MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk023MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl024MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num025MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk026MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl027MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num028MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk029MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl030MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num031MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk032MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl033MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num034MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk035MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl036MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num037MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk038MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl039MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num040MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk041MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl042MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num043MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk044MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl045MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num046MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk047MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl048MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num049MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk050MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl051MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num052MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk053MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl054MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num055MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk056MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl057MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num058MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk059MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl060MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num061MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk062MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl063MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num064MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk065MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl066MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num067MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk068MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl069MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num070MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk071MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl072MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num073MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk074MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl075MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num076MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk077MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl078MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num079MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk080MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl081MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num082MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk083MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl084MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num085MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk086MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl087MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num088MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk089MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl090MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num091MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk092MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl093MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num094MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk095MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl096MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num097MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk098MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl099MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num100MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk101MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl102MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num103MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk104MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl105MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num106MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk107MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl108MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num109MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk110MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl111MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num112MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk113MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl114MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num115MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk116MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl117MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num118MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk119MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl120MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num121MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk122MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl123MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num124MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk125MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl126MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num127MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk128MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl143MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl144MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl145MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl146MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl129MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl148MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num130MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk131MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl132MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl147MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num133MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk134MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl135MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num136MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk137MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl138MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num139MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.chk140MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.lbl141MEN020F030, 0)
        Me.Controls.SetChildIndex(Me.num142MEN020F030, 0)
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
        Me.pnl153MEN020F030.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
