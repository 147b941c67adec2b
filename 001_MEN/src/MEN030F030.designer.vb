Partial Class MEN030F030
    Inherits MEN.MEN000F030

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl001MEN030F030 = New System.Windows.Forms.Label()
        Me.lbl002MEN030F030 = New System.Windows.Forms.Label()
        Me.lbl003MEN030F030 = New System.Windows.Forms.Label()
        Me.lbl004MEN030F030 = New System.Windows.Forms.Label()
        Me.chk005MEN030F030 = New XCM.BT_CheckBox()
        Me.chk006MEN030F030 = New XCM.BT_CheckBox()
        Me.chk007MEN030F030 = New XCM.BT_CheckBox()
        Me.chk008MEN030F030 = New XCM.BT_CheckBox()
        Me.chk009MEN030F030 = New XCM.BT_CheckBox()
        Me.chk010MEN030F030 = New XCM.BT_CheckBox()
        Me.chk011MEN030F030 = New XCM.BT_CheckBox()
        Me.chk012MEN030F030 = New XCM.BT_CheckBox()
        Me.chk013MEN030F030 = New XCM.BT_CheckBox()
        Me.chk014MEN030F030 = New XCM.BT_CheckBox()
        Me.chk015MEN030F030 = New XCM.BT_CheckBox()
        Me.chk016MEN030F030 = New XCM.BT_CheckBox()
        Me.chk017MEN030F030 = New XCM.BT_CheckBox()
        Me.chk018MEN030F030 = New XCM.BT_CheckBox()
        Me.chk019MEN030F030 = New XCM.BT_CheckBox()
        Me.chk020MEN030F030 = New XCM.BT_CheckBox()
        Me.chk021MEN030F030 = New XCM.BT_CheckBox()
        Me.chk022MEN030F030 = New XCM.BT_CheckBox()
        Me.chk023MEN030F030 = New XCM.BT_CheckBox()
        Me.chk024MEN030F030 = New XCM.BT_CheckBox()
        Me.chk025MEN030F030 = New XCM.BT_CheckBox()
        Me.chk026MEN030F030 = New XCM.BT_CheckBox()
        Me.chk027MEN030F030 = New XCM.BT_CheckBox()
        Me.chk028MEN030F030 = New XCM.BT_CheckBox()
        Me.chk029MEN030F030 = New XCM.BT_CheckBox()
        Me.chk030MEN030F030 = New XCM.BT_CheckBox()
        Me.chk031MEN030F030 = New XCM.BT_CheckBox()
        Me.chk032MEN030F030 = New XCM.BT_CheckBox()
        Me.chk033MEN030F030 = New XCM.BT_CheckBox()
        Me.chk034MEN030F030 = New XCM.BT_CheckBox()
        Me.chk035MEN030F030 = New XCM.BT_CheckBox()
        Me.chk036MEN030F030 = New XCM.BT_CheckBox()
        Me.chk037MEN030F030 = New XCM.BT_CheckBox()
        Me.chk038MEN030F030 = New XCM.BT_CheckBox()
        Me.chk039MEN030F030 = New XCM.BT_CheckBox()
        Me.chk040MEN030F030 = New XCM.BT_CheckBox()
        Me.chk041MEN030F030 = New XCM.BT_CheckBox()
        Me.chk042MEN030F030 = New XCM.BT_CheckBox()
        Me.chk043MEN030F030 = New XCM.BT_CheckBox()
        Me.chk044MEN030F030 = New XCM.BT_CheckBox()
        Me.chk045MEN030F030 = New XCM.BT_CheckBox()
        Me.chk046MEN030F030 = New XCM.BT_CheckBox()
        Me.chk047MEN030F030 = New XCM.BT_CheckBox()
        Me.chk048MEN030F030 = New XCM.BT_CheckBox()
        Me.chk049MEN030F030 = New XCM.BT_CheckBox()
        Me.chk050MEN030F030 = New XCM.BT_CheckBox()
        Me.chk051MEN030F030 = New XCM.BT_CheckBox()
        Me.chk052MEN030F030 = New XCM.BT_CheckBox()
        Me.chk053MEN030F030 = New XCM.BT_CheckBox()
        Me.chk054MEN030F030 = New XCM.BT_CheckBox()
        Me.chk055MEN030F030 = New XCM.BT_CheckBox()
        Me.chk056MEN030F030 = New XCM.BT_CheckBox()
        Me.lbl057MEN030F030 = New System.Windows.Forms.Label()
        Me.lbl058MEN030F030 = New System.Windows.Forms.Label()
        Me.rct059MEN030F030 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.lin060MEN030F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin061MEN030F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin062MEN030F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin063MEN030F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin064MEN030F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin065MEN030F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin066MEN030F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin067MEN030F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin068MEN030F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin069MEN030F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin070MEN030F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin071MEN030F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin072MEN030F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin073MEN030F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin074MEN030F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin075MEN030F030 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.pnl076MEN030F030 = New System.Windows.Forms.Panel()
        Me.spc077MEN030F030 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnl076MEN030F030.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(1154, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(241, 35)
        Me.lbl002MEN000F010.Text = "対 診 科 情 報"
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
        Me.btn015MEN000F010.Text = "保存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn015MEN000F010.Visible = True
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
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(2097, 169)
        '
        'lbl001MEN030F030
        '
        Me.lbl001MEN030F030.Location = New System.Drawing.Point(143, 128)
        Me.lbl001MEN030F030.Name = "lbl001MEN030F030"
        Me.lbl001MEN030F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl001MEN030F030.TabIndex = 0
        Me.lbl001MEN030F030.Text = "対　診　科"
        '
        'lbl002MEN030F030
        '
        Me.lbl002MEN030F030.Location = New System.Drawing.Point(343, 128)
        Me.lbl002MEN030F030.Name = "lbl002MEN030F030"
        Me.lbl002MEN030F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl002MEN030F030.TabIndex = 0
        Me.lbl002MEN030F030.Text = "対　診　科"
        '
        'lbl003MEN030F030
        '
        Me.lbl003MEN030F030.Location = New System.Drawing.Point(543, 128)
        Me.lbl003MEN030F030.Name = "lbl003MEN030F030"
        Me.lbl003MEN030F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl003MEN030F030.TabIndex = 0
        Me.lbl003MEN030F030.Text = "対　診　科"
        '
        'lbl004MEN030F030
        '
        Me.lbl004MEN030F030.Location = New System.Drawing.Point(743, 128)
        Me.lbl004MEN030F030.Name = "lbl004MEN030F030"
        Me.lbl004MEN030F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl004MEN030F030.TabIndex = 0
        Me.lbl004MEN030F030.Text = "対　診　科"
        '
        'chk005MEN030F030
        '
        Me.chk005MEN030F030.LinkControls = New String(-1) {}
        Me.chk005MEN030F030.Location = New System.Drawing.Point(95, 154)
        Me.chk005MEN030F030.Name = "chk005MEN030F030"
        Me.chk005MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk005MEN030F030.TabIndex = 1
        Me.chk005MEN030F030.Text = "対診科名０１"
        '
        'chk006MEN030F030
        '
        Me.chk006MEN030F030.LinkControls = New String(-1) {}
        Me.chk006MEN030F030.Location = New System.Drawing.Point(95, 184)
        Me.chk006MEN030F030.Name = "chk006MEN030F030"
        Me.chk006MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk006MEN030F030.TabIndex = 2
        Me.chk006MEN030F030.Text = "対診科名０２"
        '
        'chk007MEN030F030
        '
        Me.chk007MEN030F030.LinkControls = New String(-1) {}
        Me.chk007MEN030F030.Location = New System.Drawing.Point(95, 214)
        Me.chk007MEN030F030.Name = "chk007MEN030F030"
        Me.chk007MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk007MEN030F030.TabIndex = 3
        Me.chk007MEN030F030.Text = "対診科名０３"
        '
        'chk008MEN030F030
        '
        Me.chk008MEN030F030.LinkControls = New String(-1) {}
        Me.chk008MEN030F030.Location = New System.Drawing.Point(95, 244)
        Me.chk008MEN030F030.Name = "chk008MEN030F030"
        Me.chk008MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk008MEN030F030.TabIndex = 4
        Me.chk008MEN030F030.Text = "対診科名０４"
        '
        'chk009MEN030F030
        '
        Me.chk009MEN030F030.LinkControls = New String(-1) {}
        Me.chk009MEN030F030.Location = New System.Drawing.Point(95, 274)
        Me.chk009MEN030F030.Name = "chk009MEN030F030"
        Me.chk009MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk009MEN030F030.TabIndex = 5
        Me.chk009MEN030F030.Text = "対診科名０５"
        '
        'chk010MEN030F030
        '
        Me.chk010MEN030F030.LinkControls = New String(-1) {}
        Me.chk010MEN030F030.Location = New System.Drawing.Point(95, 304)
        Me.chk010MEN030F030.Name = "chk010MEN030F030"
        Me.chk010MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk010MEN030F030.TabIndex = 6
        Me.chk010MEN030F030.Text = "対診科名０６"
        '
        'chk011MEN030F030
        '
        Me.chk011MEN030F030.LinkControls = New String(-1) {}
        Me.chk011MEN030F030.Location = New System.Drawing.Point(95, 334)
        Me.chk011MEN030F030.Name = "chk011MEN030F030"
        Me.chk011MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk011MEN030F030.TabIndex = 7
        Me.chk011MEN030F030.Text = "対診科名０７"
        '
        'chk012MEN030F030
        '
        Me.chk012MEN030F030.LinkControls = New String(-1) {}
        Me.chk012MEN030F030.Location = New System.Drawing.Point(95, 364)
        Me.chk012MEN030F030.Name = "chk012MEN030F030"
        Me.chk012MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk012MEN030F030.TabIndex = 8
        Me.chk012MEN030F030.Text = "対診科名０８"
        '
        'chk013MEN030F030
        '
        Me.chk013MEN030F030.LinkControls = New String(-1) {}
        Me.chk013MEN030F030.Location = New System.Drawing.Point(95, 394)
        Me.chk013MEN030F030.Name = "chk013MEN030F030"
        Me.chk013MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk013MEN030F030.TabIndex = 9
        Me.chk013MEN030F030.Text = "対診科名０９"
        '
        'chk014MEN030F030
        '
        Me.chk014MEN030F030.LinkControls = New String(-1) {}
        Me.chk014MEN030F030.Location = New System.Drawing.Point(95, 424)
        Me.chk014MEN030F030.Name = "chk014MEN030F030"
        Me.chk014MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk014MEN030F030.TabIndex = 10
        Me.chk014MEN030F030.Text = "対診科名１０"
        '
        'chk015MEN030F030
        '
        Me.chk015MEN030F030.LinkControls = New String(-1) {}
        Me.chk015MEN030F030.Location = New System.Drawing.Point(95, 454)
        Me.chk015MEN030F030.Name = "chk015MEN030F030"
        Me.chk015MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk015MEN030F030.TabIndex = 11
        Me.chk015MEN030F030.Text = "対診科名１１"
        '
        'chk016MEN030F030
        '
        Me.chk016MEN030F030.LinkControls = New String(-1) {}
        Me.chk016MEN030F030.Location = New System.Drawing.Point(95, 484)
        Me.chk016MEN030F030.Name = "chk016MEN030F030"
        Me.chk016MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk016MEN030F030.TabIndex = 12
        Me.chk016MEN030F030.Text = "対診科名１２"
        '
        'chk017MEN030F030
        '
        Me.chk017MEN030F030.LinkControls = New String(-1) {}
        Me.chk017MEN030F030.Location = New System.Drawing.Point(95, 514)
        Me.chk017MEN030F030.Name = "chk017MEN030F030"
        Me.chk017MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk017MEN030F030.TabIndex = 13
        Me.chk017MEN030F030.Text = "対診科名１３"
        '
        'chk018MEN030F030
        '
        Me.chk018MEN030F030.LinkControls = New String(-1) {}
        Me.chk018MEN030F030.Location = New System.Drawing.Point(295, 154)
        Me.chk018MEN030F030.Name = "chk018MEN030F030"
        Me.chk018MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk018MEN030F030.TabIndex = 14
        Me.chk018MEN030F030.Text = "対診科名１４"
        '
        'chk019MEN030F030
        '
        Me.chk019MEN030F030.LinkControls = New String(-1) {}
        Me.chk019MEN030F030.Location = New System.Drawing.Point(295, 184)
        Me.chk019MEN030F030.Name = "chk019MEN030F030"
        Me.chk019MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk019MEN030F030.TabIndex = 15
        Me.chk019MEN030F030.Text = "対診科名１５"
        '
        'chk020MEN030F030
        '
        Me.chk020MEN030F030.LinkControls = New String(-1) {}
        Me.chk020MEN030F030.Location = New System.Drawing.Point(295, 214)
        Me.chk020MEN030F030.Name = "chk020MEN030F030"
        Me.chk020MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk020MEN030F030.TabIndex = 16
        Me.chk020MEN030F030.Text = "対診科名１６"
        '
        'chk021MEN030F030
        '
        Me.chk021MEN030F030.LinkControls = New String(-1) {}
        Me.chk021MEN030F030.Location = New System.Drawing.Point(295, 244)
        Me.chk021MEN030F030.Name = "chk021MEN030F030"
        Me.chk021MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk021MEN030F030.TabIndex = 17
        Me.chk021MEN030F030.Text = "対診科名１７"
        '
        'chk022MEN030F030
        '
        Me.chk022MEN030F030.LinkControls = New String(-1) {}
        Me.chk022MEN030F030.Location = New System.Drawing.Point(295, 274)
        Me.chk022MEN030F030.Name = "chk022MEN030F030"
        Me.chk022MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk022MEN030F030.TabIndex = 18
        Me.chk022MEN030F030.Text = "対診科名１８"
        '
        'chk023MEN030F030
        '
        Me.chk023MEN030F030.LinkControls = New String(-1) {}
        Me.chk023MEN030F030.Location = New System.Drawing.Point(295, 304)
        Me.chk023MEN030F030.Name = "chk023MEN030F030"
        Me.chk023MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk023MEN030F030.TabIndex = 19
        Me.chk023MEN030F030.Text = "対診科名１９"
        '
        'chk024MEN030F030
        '
        Me.chk024MEN030F030.LinkControls = New String(-1) {}
        Me.chk024MEN030F030.Location = New System.Drawing.Point(295, 334)
        Me.chk024MEN030F030.Name = "chk024MEN030F030"
        Me.chk024MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk024MEN030F030.TabIndex = 20
        Me.chk024MEN030F030.Text = "対診科名２０"
        '
        'chk025MEN030F030
        '
        Me.chk025MEN030F030.LinkControls = New String(-1) {}
        Me.chk025MEN030F030.Location = New System.Drawing.Point(295, 364)
        Me.chk025MEN030F030.Name = "chk025MEN030F030"
        Me.chk025MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk025MEN030F030.TabIndex = 21
        Me.chk025MEN030F030.Text = "対診科名２１"
        '
        'chk026MEN030F030
        '
        Me.chk026MEN030F030.LinkControls = New String(-1) {}
        Me.chk026MEN030F030.Location = New System.Drawing.Point(295, 394)
        Me.chk026MEN030F030.Name = "chk026MEN030F030"
        Me.chk026MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk026MEN030F030.TabIndex = 22
        Me.chk026MEN030F030.Text = "対診科名２２"
        '
        'chk027MEN030F030
        '
        Me.chk027MEN030F030.LinkControls = New String(-1) {}
        Me.chk027MEN030F030.Location = New System.Drawing.Point(295, 424)
        Me.chk027MEN030F030.Name = "chk027MEN030F030"
        Me.chk027MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk027MEN030F030.TabIndex = 23
        Me.chk027MEN030F030.Text = "対診科名２３"
        '
        'chk028MEN030F030
        '
        Me.chk028MEN030F030.LinkControls = New String(-1) {}
        Me.chk028MEN030F030.Location = New System.Drawing.Point(295, 454)
        Me.chk028MEN030F030.Name = "chk028MEN030F030"
        Me.chk028MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk028MEN030F030.TabIndex = 24
        Me.chk028MEN030F030.Text = "対診科名２４"
        '
        'chk029MEN030F030
        '
        Me.chk029MEN030F030.LinkControls = New String(-1) {}
        Me.chk029MEN030F030.Location = New System.Drawing.Point(295, 484)
        Me.chk029MEN030F030.Name = "chk029MEN030F030"
        Me.chk029MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk029MEN030F030.TabIndex = 25
        Me.chk029MEN030F030.Text = "対診科名２５"
        '
        'chk030MEN030F030
        '
        Me.chk030MEN030F030.LinkControls = New String(-1) {}
        Me.chk030MEN030F030.Location = New System.Drawing.Point(295, 514)
        Me.chk030MEN030F030.Name = "chk030MEN030F030"
        Me.chk030MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk030MEN030F030.TabIndex = 26
        Me.chk030MEN030F030.Text = "対診科名２６"
        '
        'chk031MEN030F030
        '
        Me.chk031MEN030F030.LinkControls = New String(-1) {}
        Me.chk031MEN030F030.Location = New System.Drawing.Point(495, 154)
        Me.chk031MEN030F030.Name = "chk031MEN030F030"
        Me.chk031MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk031MEN030F030.TabIndex = 27
        Me.chk031MEN030F030.Text = "対診科名２７"
        '
        'chk032MEN030F030
        '
        Me.chk032MEN030F030.LinkControls = New String(-1) {}
        Me.chk032MEN030F030.Location = New System.Drawing.Point(495, 184)
        Me.chk032MEN030F030.Name = "chk032MEN030F030"
        Me.chk032MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk032MEN030F030.TabIndex = 28
        Me.chk032MEN030F030.Text = "対診科名２８"
        '
        'chk033MEN030F030
        '
        Me.chk033MEN030F030.LinkControls = New String(-1) {}
        Me.chk033MEN030F030.Location = New System.Drawing.Point(495, 214)
        Me.chk033MEN030F030.Name = "chk033MEN030F030"
        Me.chk033MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk033MEN030F030.TabIndex = 29
        Me.chk033MEN030F030.Text = "対診科名２９"
        '
        'chk034MEN030F030
        '
        Me.chk034MEN030F030.LinkControls = New String(-1) {}
        Me.chk034MEN030F030.Location = New System.Drawing.Point(495, 244)
        Me.chk034MEN030F030.Name = "chk034MEN030F030"
        Me.chk034MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk034MEN030F030.TabIndex = 30
        Me.chk034MEN030F030.Text = "対診科名３０"
        '
        'chk035MEN030F030
        '
        Me.chk035MEN030F030.LinkControls = New String(-1) {}
        Me.chk035MEN030F030.Location = New System.Drawing.Point(495, 274)
        Me.chk035MEN030F030.Name = "chk035MEN030F030"
        Me.chk035MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk035MEN030F030.TabIndex = 31
        Me.chk035MEN030F030.Text = "対診科名３１"
        '
        'chk036MEN030F030
        '
        Me.chk036MEN030F030.LinkControls = New String(-1) {}
        Me.chk036MEN030F030.Location = New System.Drawing.Point(495, 304)
        Me.chk036MEN030F030.Name = "chk036MEN030F030"
        Me.chk036MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk036MEN030F030.TabIndex = 32
        Me.chk036MEN030F030.Text = "対診科名３２"
        '
        'chk037MEN030F030
        '
        Me.chk037MEN030F030.LinkControls = New String(-1) {}
        Me.chk037MEN030F030.Location = New System.Drawing.Point(495, 334)
        Me.chk037MEN030F030.Name = "chk037MEN030F030"
        Me.chk037MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk037MEN030F030.TabIndex = 33
        Me.chk037MEN030F030.Text = "対診科名３３"
        '
        'chk038MEN030F030
        '
        Me.chk038MEN030F030.LinkControls = New String(-1) {}
        Me.chk038MEN030F030.Location = New System.Drawing.Point(495, 364)
        Me.chk038MEN030F030.Name = "chk038MEN030F030"
        Me.chk038MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk038MEN030F030.TabIndex = 34
        Me.chk038MEN030F030.Text = "対診科名３４"
        '
        'chk039MEN030F030
        '
        Me.chk039MEN030F030.LinkControls = New String(-1) {}
        Me.chk039MEN030F030.Location = New System.Drawing.Point(495, 394)
        Me.chk039MEN030F030.Name = "chk039MEN030F030"
        Me.chk039MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk039MEN030F030.TabIndex = 35
        Me.chk039MEN030F030.Text = "対診科名３５"
        '
        'chk040MEN030F030
        '
        Me.chk040MEN030F030.LinkControls = New String(-1) {}
        Me.chk040MEN030F030.Location = New System.Drawing.Point(495, 424)
        Me.chk040MEN030F030.Name = "chk040MEN030F030"
        Me.chk040MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk040MEN030F030.TabIndex = 36
        Me.chk040MEN030F030.Text = "対診科名３６"
        '
        'chk041MEN030F030
        '
        Me.chk041MEN030F030.LinkControls = New String(-1) {}
        Me.chk041MEN030F030.Location = New System.Drawing.Point(495, 454)
        Me.chk041MEN030F030.Name = "chk041MEN030F030"
        Me.chk041MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk041MEN030F030.TabIndex = 37
        Me.chk041MEN030F030.Text = "対診科名３７"
        '
        'chk042MEN030F030
        '
        Me.chk042MEN030F030.LinkControls = New String(-1) {}
        Me.chk042MEN030F030.Location = New System.Drawing.Point(495, 484)
        Me.chk042MEN030F030.Name = "chk042MEN030F030"
        Me.chk042MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk042MEN030F030.TabIndex = 38
        Me.chk042MEN030F030.Text = "対診科名３８"
        '
        'chk043MEN030F030
        '
        Me.chk043MEN030F030.LinkControls = New String(-1) {}
        Me.chk043MEN030F030.Location = New System.Drawing.Point(495, 514)
        Me.chk043MEN030F030.Name = "chk043MEN030F030"
        Me.chk043MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk043MEN030F030.TabIndex = 39
        Me.chk043MEN030F030.Text = "対診科名３９"
        '
        'chk044MEN030F030
        '
        Me.chk044MEN030F030.LinkControls = New String(-1) {}
        Me.chk044MEN030F030.Location = New System.Drawing.Point(695, 154)
        Me.chk044MEN030F030.Name = "chk044MEN030F030"
        Me.chk044MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk044MEN030F030.TabIndex = 40
        Me.chk044MEN030F030.Text = "対診科名４０"
        '
        'chk045MEN030F030
        '
        Me.chk045MEN030F030.LinkControls = New String(-1) {}
        Me.chk045MEN030F030.Location = New System.Drawing.Point(695, 184)
        Me.chk045MEN030F030.Name = "chk045MEN030F030"
        Me.chk045MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk045MEN030F030.TabIndex = 41
        Me.chk045MEN030F030.Text = "対診科名４１"
        '
        'chk046MEN030F030
        '
        Me.chk046MEN030F030.LinkControls = New String(-1) {}
        Me.chk046MEN030F030.Location = New System.Drawing.Point(695, 214)
        Me.chk046MEN030F030.Name = "chk046MEN030F030"
        Me.chk046MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk046MEN030F030.TabIndex = 42
        Me.chk046MEN030F030.Text = "対診科名４２"
        '
        'chk047MEN030F030
        '
        Me.chk047MEN030F030.LinkControls = New String(-1) {}
        Me.chk047MEN030F030.Location = New System.Drawing.Point(695, 244)
        Me.chk047MEN030F030.Name = "chk047MEN030F030"
        Me.chk047MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk047MEN030F030.TabIndex = 43
        Me.chk047MEN030F030.Text = "対診科名４３"
        '
        'chk048MEN030F030
        '
        Me.chk048MEN030F030.LinkControls = New String(-1) {}
        Me.chk048MEN030F030.Location = New System.Drawing.Point(695, 274)
        Me.chk048MEN030F030.Name = "chk048MEN030F030"
        Me.chk048MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk048MEN030F030.TabIndex = 44
        Me.chk048MEN030F030.Text = "対診科名４４"
        '
        'chk049MEN030F030
        '
        Me.chk049MEN030F030.LinkControls = New String(-1) {}
        Me.chk049MEN030F030.Location = New System.Drawing.Point(695, 304)
        Me.chk049MEN030F030.Name = "chk049MEN030F030"
        Me.chk049MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk049MEN030F030.TabIndex = 45
        Me.chk049MEN030F030.Text = "対診科名４５"
        '
        'chk050MEN030F030
        '
        Me.chk050MEN030F030.LinkControls = New String(-1) {}
        Me.chk050MEN030F030.Location = New System.Drawing.Point(695, 334)
        Me.chk050MEN030F030.Name = "chk050MEN030F030"
        Me.chk050MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk050MEN030F030.TabIndex = 46
        Me.chk050MEN030F030.Text = "対診科名４６"
        '
        'chk051MEN030F030
        '
        Me.chk051MEN030F030.LinkControls = New String(-1) {}
        Me.chk051MEN030F030.Location = New System.Drawing.Point(695, 364)
        Me.chk051MEN030F030.Name = "chk051MEN030F030"
        Me.chk051MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk051MEN030F030.TabIndex = 47
        Me.chk051MEN030F030.Text = "対診科名４７"
        '
        'chk052MEN030F030
        '
        Me.chk052MEN030F030.LinkControls = New String(-1) {}
        Me.chk052MEN030F030.Location = New System.Drawing.Point(695, 394)
        Me.chk052MEN030F030.Name = "chk052MEN030F030"
        Me.chk052MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk052MEN030F030.TabIndex = 48
        Me.chk052MEN030F030.Text = "対診科名４８"
        '
        'chk053MEN030F030
        '
        Me.chk053MEN030F030.LinkControls = New String(-1) {}
        Me.chk053MEN030F030.Location = New System.Drawing.Point(695, 424)
        Me.chk053MEN030F030.Name = "chk053MEN030F030"
        Me.chk053MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk053MEN030F030.TabIndex = 49
        Me.chk053MEN030F030.Text = "対診科名４９"
        '
        'chk054MEN030F030
        '
        Me.chk054MEN030F030.LinkControls = New String(-1) {}
        Me.chk054MEN030F030.Location = New System.Drawing.Point(695, 454)
        Me.chk054MEN030F030.Name = "chk054MEN030F030"
        Me.chk054MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk054MEN030F030.TabIndex = 50
        Me.chk054MEN030F030.Text = "対診科名５０"
        '
        'chk055MEN030F030
        '
        Me.chk055MEN030F030.LinkControls = New String(-1) {}
        Me.chk055MEN030F030.Location = New System.Drawing.Point(695, 484)
        Me.chk055MEN030F030.Name = "chk055MEN030F030"
        Me.chk055MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk055MEN030F030.TabIndex = 51
        Me.chk055MEN030F030.Text = "対診科名５１"
        '
        'chk056MEN030F030
        '
        Me.chk056MEN030F030.LinkControls = New String(-1) {}
        Me.chk056MEN030F030.Location = New System.Drawing.Point(695, 514)
        Me.chk056MEN030F030.Name = "chk056MEN030F030"
        Me.chk056MEN030F030.Size = New System.Drawing.Size(186, 19)
        Me.chk056MEN030F030.TabIndex = 52
        Me.chk056MEN030F030.Text = "対診科名５２"
        '
        'lbl057MEN030F030
        '
        Me.lbl057MEN030F030.Location = New System.Drawing.Point(964, 515)
        Me.lbl057MEN030F030.Name = "lbl057MEN030F030"
        Me.lbl057MEN030F030.Size = New System.Drawing.Size(87, 15)
        Me.lbl057MEN030F030.TabIndex = 0
        Me.lbl057MEN030F030.Text = "最終更新日"
        '
        'lbl058MEN030F030
        '
        Me.lbl058MEN030F030.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl058MEN030F030.Location = New System.Drawing.Point(1053, 512)
        Me.lbl058MEN030F030.Name = "lbl058MEN030F030"
        Me.lbl058MEN030F030.Size = New System.Drawing.Size(90, 20)
        Me.lbl058MEN030F030.TabIndex = 0
        Me.lbl058MEN030F030.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rct059MEN030F030
        '
        Me.rct059MEN030F030.Enabled = False
        Me.rct059MEN030F030.Location = New System.Drawing.Point(0, 0)
        Me.rct059MEN030F030.Name = "rct059MEN030F030"
        Me.rct059MEN030F030.Size = New System.Drawing.Size(800, 420)
        '
        'lin060MEN030F030
        '
        Me.lin060MEN030F030.Enabled = False
        Me.lin060MEN030F030.Name = "lin060MEN030F030"
        Me.lin060MEN030F030.X1 = 200
        Me.lin060MEN030F030.X2 = 200
        Me.lin060MEN030F030.Y1 = 0
        Me.lin060MEN030F030.Y2 = 420
        '
        'lin061MEN030F030
        '
        Me.lin061MEN030F030.Enabled = False
        Me.lin061MEN030F030.Name = "lin061MEN030F030"
        Me.lin061MEN030F030.X1 = 400
        Me.lin061MEN030F030.X2 = 400
        Me.lin061MEN030F030.Y1 = 0
        Me.lin061MEN030F030.Y2 = 420
        '
        'lin062MEN030F030
        '
        Me.lin062MEN030F030.Enabled = False
        Me.lin062MEN030F030.Name = "lin062MEN030F030"
        Me.lin062MEN030F030.X1 = 600
        Me.lin062MEN030F030.X2 = 600
        Me.lin062MEN030F030.Y1 = 0
        Me.lin062MEN030F030.Y2 = 420
        '
        'lin063MEN030F030
        '
        Me.lin063MEN030F030.Enabled = False
        Me.lin063MEN030F030.Name = "lin063MEN030F030"
        Me.lin063MEN030F030.X1 = 0
        Me.lin063MEN030F030.X2 = 800
        Me.lin063MEN030F030.Y1 = 30
        Me.lin063MEN030F030.Y2 = 30
        '
        'lin064MEN030F030
        '
        Me.lin064MEN030F030.Enabled = False
        Me.lin064MEN030F030.Name = "lin064MEN030F030"
        Me.lin064MEN030F030.X1 = 0
        Me.lin064MEN030F030.X2 = 800
        Me.lin064MEN030F030.Y1 = 60
        Me.lin064MEN030F030.Y2 = 60
        '
        'lin065MEN030F030
        '
        Me.lin065MEN030F030.Enabled = False
        Me.lin065MEN030F030.Name = "lin065MEN030F030"
        Me.lin065MEN030F030.X1 = 0
        Me.lin065MEN030F030.X2 = 800
        Me.lin065MEN030F030.Y1 = 90
        Me.lin065MEN030F030.Y2 = 90
        '
        'lin066MEN030F030
        '
        Me.lin066MEN030F030.Enabled = False
        Me.lin066MEN030F030.Name = "lin066MEN030F030"
        Me.lin066MEN030F030.X1 = 0
        Me.lin066MEN030F030.X2 = 800
        Me.lin066MEN030F030.Y1 = 120
        Me.lin066MEN030F030.Y2 = 120
        '
        'lin067MEN030F030
        '
        Me.lin067MEN030F030.Enabled = False
        Me.lin067MEN030F030.Name = "lin067MEN030F030"
        Me.lin067MEN030F030.X1 = 0
        Me.lin067MEN030F030.X2 = 800
        Me.lin067MEN030F030.Y1 = 150
        Me.lin067MEN030F030.Y2 = 150
        '
        'lin068MEN030F030
        '
        Me.lin068MEN030F030.Enabled = False
        Me.lin068MEN030F030.Name = "lin068MEN030F030"
        Me.lin068MEN030F030.X1 = 0
        Me.lin068MEN030F030.X2 = 800
        Me.lin068MEN030F030.Y1 = 180
        Me.lin068MEN030F030.Y2 = 180
        '
        'lin069MEN030F030
        '
        Me.lin069MEN030F030.Enabled = False
        Me.lin069MEN030F030.Name = "lin069MEN030F030"
        Me.lin069MEN030F030.X1 = 0
        Me.lin069MEN030F030.X2 = 800
        Me.lin069MEN030F030.Y1 = 210
        Me.lin069MEN030F030.Y2 = 210
        '
        'lin070MEN030F030
        '
        Me.lin070MEN030F030.Enabled = False
        Me.lin070MEN030F030.Name = "lin070MEN030F030"
        Me.lin070MEN030F030.X1 = 0
        Me.lin070MEN030F030.X2 = 800
        Me.lin070MEN030F030.Y1 = 240
        Me.lin070MEN030F030.Y2 = 240
        '
        'lin071MEN030F030
        '
        Me.lin071MEN030F030.Enabled = False
        Me.lin071MEN030F030.Name = "lin071MEN030F030"
        Me.lin071MEN030F030.X1 = 0
        Me.lin071MEN030F030.X2 = 800
        Me.lin071MEN030F030.Y1 = 270
        Me.lin071MEN030F030.Y2 = 270
        '
        'lin072MEN030F030
        '
        Me.lin072MEN030F030.Enabled = False
        Me.lin072MEN030F030.Name = "lin072MEN030F030"
        Me.lin072MEN030F030.X1 = 0
        Me.lin072MEN030F030.X2 = 800
        Me.lin072MEN030F030.Y1 = 300
        Me.lin072MEN030F030.Y2 = 300
        '
        'lin073MEN030F030
        '
        Me.lin073MEN030F030.Enabled = False
        Me.lin073MEN030F030.Name = "lin073MEN030F030"
        Me.lin073MEN030F030.X1 = 0
        Me.lin073MEN030F030.X2 = 800
        Me.lin073MEN030F030.Y1 = 330
        Me.lin073MEN030F030.Y2 = 330
        '
        'lin074MEN030F030
        '
        Me.lin074MEN030F030.Enabled = False
        Me.lin074MEN030F030.Name = "lin074MEN030F030"
        Me.lin074MEN030F030.X1 = 0
        Me.lin074MEN030F030.X2 = 800
        Me.lin074MEN030F030.Y1 = 360
        Me.lin074MEN030F030.Y2 = 360
        '
        'lin075MEN030F030
        '
        Me.lin075MEN030F030.Enabled = False
        Me.lin075MEN030F030.Name = "lin075MEN030F030"
        Me.lin075MEN030F030.X1 = 0
        Me.lin075MEN030F030.X2 = 800
        Me.lin075MEN030F030.Y1 = 390
        Me.lin075MEN030F030.Y2 = 390
        '
        'pnl076MEN030F030
        '
        Me.pnl076MEN030F030.Controls.Add(Me.spc077MEN030F030)
        Me.pnl076MEN030F030.Location = New System.Drawing.Point(86, 118)
        Me.pnl076MEN030F030.Name = "pnl076MEN030F030"
        Me.pnl076MEN030F030.Size = New System.Drawing.Size(803, 423)
        Me.pnl076MEN030F030.TabIndex = 0
        '
        'spc077MEN030F030
        '
        Me.spc077MEN030F030.Location = New System.Drawing.Point(0, 0)
        Me.spc077MEN030F030.Margin = New System.Windows.Forms.Padding(0)
        Me.spc077MEN030F030.Name = "spc077MEN030F030"
        Me.spc077MEN030F030.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin075MEN030F030, Me.lin074MEN030F030, Me.lin073MEN030F030, Me.lin072MEN030F030, Me.lin071MEN030F030, Me.lin070MEN030F030, Me.lin069MEN030F030, Me.lin068MEN030F030, Me.lin067MEN030F030, Me.lin066MEN030F030, Me.lin065MEN030F030, Me.lin064MEN030F030, Me.lin063MEN030F030, Me.lin062MEN030F030, Me.lin061MEN030F030, Me.lin060MEN030F030, Me.rct059MEN030F030})
        Me.spc077MEN030F030.Size = New System.Drawing.Size(803, 423)
        Me.spc077MEN030F030.TabIndex = 0
        Me.spc077MEN030F030.TabStop = False
        '
        'MEN030F030
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1154, 574)
        Me.Controls.Add(Me.lbl058MEN030F030)
        Me.Controls.Add(Me.lbl057MEN030F030)
        Me.Controls.Add(Me.chk056MEN030F030)
        Me.Controls.Add(Me.chk055MEN030F030)
        Me.Controls.Add(Me.chk054MEN030F030)
        Me.Controls.Add(Me.chk053MEN030F030)
        Me.Controls.Add(Me.chk052MEN030F030)
        Me.Controls.Add(Me.chk051MEN030F030)
        Me.Controls.Add(Me.chk050MEN030F030)
        Me.Controls.Add(Me.chk049MEN030F030)
        Me.Controls.Add(Me.chk048MEN030F030)
        Me.Controls.Add(Me.chk047MEN030F030)
        Me.Controls.Add(Me.chk046MEN030F030)
        Me.Controls.Add(Me.chk045MEN030F030)
        Me.Controls.Add(Me.chk044MEN030F030)
        Me.Controls.Add(Me.chk043MEN030F030)
        Me.Controls.Add(Me.chk042MEN030F030)
        Me.Controls.Add(Me.chk041MEN030F030)
        Me.Controls.Add(Me.chk040MEN030F030)
        Me.Controls.Add(Me.chk039MEN030F030)
        Me.Controls.Add(Me.chk038MEN030F030)
        Me.Controls.Add(Me.chk037MEN030F030)
        Me.Controls.Add(Me.chk036MEN030F030)
        Me.Controls.Add(Me.chk035MEN030F030)
        Me.Controls.Add(Me.chk034MEN030F030)
        Me.Controls.Add(Me.chk033MEN030F030)
        Me.Controls.Add(Me.chk032MEN030F030)
        Me.Controls.Add(Me.chk031MEN030F030)
        Me.Controls.Add(Me.chk030MEN030F030)
        Me.Controls.Add(Me.chk029MEN030F030)
        Me.Controls.Add(Me.chk028MEN030F030)
        Me.Controls.Add(Me.chk027MEN030F030)
        Me.Controls.Add(Me.chk026MEN030F030)
        Me.Controls.Add(Me.chk025MEN030F030)
        Me.Controls.Add(Me.chk024MEN030F030)
        Me.Controls.Add(Me.chk023MEN030F030)
        Me.Controls.Add(Me.chk022MEN030F030)
        Me.Controls.Add(Me.chk021MEN030F030)
        Me.Controls.Add(Me.chk020MEN030F030)
        Me.Controls.Add(Me.chk019MEN030F030)
        Me.Controls.Add(Me.chk018MEN030F030)
        Me.Controls.Add(Me.chk017MEN030F030)
        Me.Controls.Add(Me.chk016MEN030F030)
        Me.Controls.Add(Me.chk015MEN030F030)
        Me.Controls.Add(Me.chk014MEN030F030)
        Me.Controls.Add(Me.chk013MEN030F030)
        Me.Controls.Add(Me.chk012MEN030F030)
        Me.Controls.Add(Me.chk011MEN030F030)
        Me.Controls.Add(Me.chk010MEN030F030)
        Me.Controls.Add(Me.chk009MEN030F030)
        Me.Controls.Add(Me.chk008MEN030F030)
        Me.Controls.Add(Me.chk007MEN030F030)
        Me.Controls.Add(Me.chk006MEN030F030)
        Me.Controls.Add(Me.chk005MEN030F030)
        Me.Controls.Add(Me.lbl004MEN030F030)
        Me.Controls.Add(Me.lbl003MEN030F030)
        Me.Controls.Add(Me.lbl002MEN030F030)
        Me.Controls.Add(Me.lbl001MEN030F030)
        Me.Controls.Add(Me.pnl076MEN030F030)
        Me.Name = "MEN030F030"
        Me.Text = "対診科情報"
        Me.Title = "対 診 科 情 報"
        Me.Controls.SetChildIndex(Me.pnl076MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.lbl001MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.lbl002MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.lbl003MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.lbl004MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk005MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk006MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk007MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk008MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk009MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk010MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk011MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk012MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk013MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk014MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk015MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk016MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk017MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk018MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk019MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk020MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk021MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk022MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk023MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk024MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk025MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk026MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk027MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk028MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk029MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk030MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk031MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk032MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk033MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk034MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk035MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk036MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk037MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk038MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk039MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk040MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk041MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk042MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk043MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk044MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk045MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk046MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk047MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk048MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk049MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk050MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk051MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk052MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk053MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk054MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk055MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.chk056MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.lbl057MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.lbl058MEN030F030, 0)
        Me.Controls.SetChildIndex(Me.btn010MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn019MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F020, 0)
        Me.Controls.SetChildIndex(Me.btn006MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn007MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn008MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn009MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn011MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn012MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn013MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn014MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn016MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn017MEN000F010, 0)
        Me.pnl001MEN000F020.ResumeLayout(False)
        Me.pnl008MEN000F020.ResumeLayout(False)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnl076MEN030F030.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
