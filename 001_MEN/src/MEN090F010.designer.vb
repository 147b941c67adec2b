Partial Class MEN090F010
    Inherits MEN.MEN000F040

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        '
        'ctl038MEN090F010
        '
        Me.ctl038MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl038MEN090F010.Name = "ctl038MEN090F010"
        Me.ctl038MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl038MEN090F010.TabIndex = 35
        '
        'lbl037MEN090F010
        '
        Me.lbl037MEN090F010.AutoSize = True
        Me.lbl037MEN090F010.Location = New System.Drawing.Point(26, 448)
        Me.lbl037MEN090F010.Name = "lbl037MEN090F010"
        Me.lbl037MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl037MEN090F010.TabIndex = 34
        Me.lbl037MEN090F010.Text = "補足2コンボ05"
        '
        'ctl036MEN090F010
        '
        Me.ctl036MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl036MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl036MEN090F010.Location = New System.Drawing.Point(293, 418)
        Me.ctl036MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl036MEN090F010.Name = "ctl036MEN090F010"
        Me.ctl036MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl036MEN090F010.TabIndex = 33
        '
        'lbl035MEN090F010
        '
        Me.lbl035MEN090F010.AutoSize = True
        Me.lbl035MEN090F010.Location = New System.Drawing.Point(26, 422)
        Me.lbl035MEN090F010.Name = "lbl035MEN090F010"
        Me.lbl035MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl035MEN090F010.TabIndex = 32
        Me.lbl035MEN090F010.Text = "補足2コンボ04"
        '
        'ctl034MEN090F010
        '
        Me.ctl034MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl034MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl034MEN090F010.Location = New System.Drawing.Point(293, 392)
        Me.ctl034MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl034MEN090F010.Name = "ctl034MEN090F010"
        Me.ctl034MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl034MEN090F010.TabIndex = 31
        '
        'lbl033MEN090F010
        '
        Me.lbl033MEN090F010.AutoSize = True
        Me.lbl033MEN090F010.Location = New System.Drawing.Point(26, 396)
        Me.lbl033MEN090F010.Name = "lbl033MEN090F010"
        Me.lbl033MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl033MEN090F010.TabIndex = 30
        Me.lbl033MEN090F010.Text = "補足2コンボ03"
        '
        'ctl032MEN090F010
        '
        Me.ctl032MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl032MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl032MEN090F010.Location = New System.Drawing.Point(293, 366)
        Me.ctl032MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl032MEN090F010.Name = "ctl032MEN090F010"
        Me.ctl032MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl032MEN090F010.TabIndex = 29
        '
        'lbl031MEN090F010
        '
        Me.lbl031MEN090F010.AutoSize = True
        Me.lbl031MEN090F010.Location = New System.Drawing.Point(26, 370)
        Me.lbl031MEN090F010.Name = "lbl031MEN090F010"
        Me.lbl031MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl031MEN090F010.TabIndex = 28
        Me.lbl031MEN090F010.Text = "補足2コンボ02"
        '
        'ctl030MEN090F010
        '
        Me.ctl030MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl030MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl030MEN090F010.Location = New System.Drawing.Point(293, 340)
        Me.ctl030MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl030MEN090F010.Name = "ctl030MEN090F010"
        Me.ctl030MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl030MEN090F010.TabIndex = 27
        '
        'lbl029MEN090F010
        '
        Me.lbl029MEN090F010.AutoSize = True
        Me.lbl029MEN090F010.Location = New System.Drawing.Point(26, 344)
        Me.lbl029MEN090F010.Name = "lbl029MEN090F010"
        Me.lbl029MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl029MEN090F010.TabIndex = 26
        Me.lbl029MEN090F010.Text = "補足2コンボ01"
        '
        'ctl028MEN090F010
        '
        Me.ctl028MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_TEXT
        Me.ctl028MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl028MEN090F010.Location = New System.Drawing.Point(293, 314)
        Me.ctl028MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl028MEN090F010.Name = "ctl028MEN090F010"
        Me.ctl028MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl028MEN090F010.TabIndex = 25
        '
        'lbl027MEN090F010
        '
        Me.lbl027MEN090F010.AutoSize = True
        Me.lbl027MEN090F010.Location = New System.Drawing.Point(26, 318)
        Me.lbl027MEN090F010.Name = "lbl027MEN090F010"
        Me.lbl027MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl027MEN090F010.TabIndex = 24
        Me.lbl027MEN090F010.Text = "補足2日付02"
        '
        'ctl026MEN090F010
        '
        Me.ctl026MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_TEXT
        Me.ctl026MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl026MEN090F010.Location = New System.Drawing.Point(293, 288)
        Me.ctl026MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl026MEN090F010.Name = "ctl026MEN090F010"
        Me.ctl026MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl026MEN090F010.TabIndex = 23
        '
        'lbl025MEN090F010
        '
        Me.lbl025MEN090F010.AutoSize = True
        Me.lbl025MEN090F010.Location = New System.Drawing.Point(26, 292)
        Me.lbl025MEN090F010.Name = "lbl025MEN090F010"
        Me.lbl025MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl025MEN090F010.TabIndex = 22
        Me.lbl025MEN090F010.Text = "補足2日付01"
        '
        'ctl024MEN090F010
        '
        Me.ctl024MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_YEARMONTH_CMB
        Me.ctl024MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl024MEN090F010.Location = New System.Drawing.Point(293, 262)
        Me.ctl024MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl024MEN090F010.Name = "ctl024MEN090F010"
        Me.ctl024MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl024MEN090F010.TabIndex = 21
        '
        'lbl023MEN090F010
        '
        Me.lbl023MEN090F010.AutoSize = True
        Me.lbl023MEN090F010.Location = New System.Drawing.Point(26, 266)
        Me.lbl023MEN090F010.Name = "lbl023MEN090F010"
        Me.lbl023MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl023MEN090F010.TabIndex = 20
        Me.lbl023MEN090F010.Text = "補足2数値05"
        '
        'ctl022MEN090F010
        '
        Me.ctl022MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_YEARMONTH_CMB
        Me.ctl022MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl022MEN090F010.Location = New System.Drawing.Point(293, 236)
        Me.ctl022MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl022MEN090F010.Name = "ctl022MEN090F010"
        Me.ctl022MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl022MEN090F010.TabIndex = 19
        '
        'lbl021MEN090F010
        '
        Me.lbl021MEN090F010.AutoSize = True
        Me.lbl021MEN090F010.Location = New System.Drawing.Point(26, 240)
        Me.lbl021MEN090F010.Name = "lbl021MEN090F010"
        Me.lbl021MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl021MEN090F010.TabIndex = 18
        Me.lbl021MEN090F010.Text = "補足2数値04"
        '
        'ctl020MEN090F010
        '
        Me.ctl020MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_YEARMONTH_CMB
        Me.ctl020MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl020MEN090F010.Location = New System.Drawing.Point(293, 210)
        Me.ctl020MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl020MEN090F010.Name = "ctl020MEN090F010"
        Me.ctl020MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl020MEN090F010.TabIndex = 17
        '
        'lbl019MEN090F010
        '
        Me.lbl019MEN090F010.AutoSize = True
        Me.lbl019MEN090F010.Location = New System.Drawing.Point(26, 214)
        Me.lbl019MEN090F010.Name = "lbl019MEN090F010"
        Me.lbl019MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl019MEN090F010.TabIndex = 16
        Me.lbl019MEN090F010.Text = "補足2数値03"
        '
        'ctl018MEN090F010
        '
        Me.ctl018MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_YEARMONTH_CMB
        Me.ctl018MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl018MEN090F010.Location = New System.Drawing.Point(293, 184)
        Me.ctl018MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl018MEN090F010.Name = "ctl018MEN090F010"
        Me.ctl018MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl018MEN090F010.TabIndex = 15
        '
        'lbl017MEN090F010
        '
        Me.lbl017MEN090F010.AutoSize = True
        Me.lbl017MEN090F010.Location = New System.Drawing.Point(26, 188)
        Me.lbl017MEN090F010.Name = "lbl017MEN090F010"
        Me.lbl017MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl017MEN090F010.TabIndex = 14
        Me.lbl017MEN090F010.Text = "補足2数値02"
        '
        'ctl016MEN090F010
        '
        Me.ctl016MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_YEARMONTH_CMB
        Me.ctl016MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl016MEN090F010.Location = New System.Drawing.Point(293, 158)
        Me.ctl016MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl016MEN090F010.Name = "ctl016MEN090F010"
        Me.ctl016MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl016MEN090F010.TabIndex = 13
        '
        'lbl015MEN090F010
        '
        Me.lbl015MEN090F010.AutoSize = True
        Me.lbl015MEN090F010.Location = New System.Drawing.Point(26, 162)
        Me.lbl015MEN090F010.Name = "lbl015MEN090F010"
        Me.lbl015MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl015MEN090F010.TabIndex = 12
        Me.lbl015MEN090F010.Text = "補足2数値01"
        '
        'ctl014MEN090F010
        '
        Me.ctl014MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_TEXTBOX
        Me.ctl014MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl014MEN090F010.Location = New System.Drawing.Point(293, 132)
        Me.ctl014MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl014MEN090F010.Name = "ctl014MEN090F010"
        Me.ctl014MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl014MEN090F010.TabIndex = 11
        '
        'lbl013MEN090F010
        '
        Me.lbl013MEN090F010.AutoSize = True
        Me.lbl013MEN090F010.Location = New System.Drawing.Point(26, 136)
        Me.lbl013MEN090F010.Name = "lbl013MEN090F010"
        Me.lbl013MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl013MEN090F010.TabIndex = 10
        Me.lbl013MEN090F010.Text = "補足2ﾃｷｽﾄ05"
        '
        'ctl012MEN090F010
        '
        Me.ctl012MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_TEXTBOX
        Me.ctl012MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl012MEN090F010.Location = New System.Drawing.Point(293, 106)
        Me.ctl012MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl012MEN090F010.Name = "ctl012MEN090F010"
        Me.ctl012MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl012MEN090F010.TabIndex = 9
        '
        'lbl011MEN090F010
        '
        Me.lbl011MEN090F010.AutoSize = True
        Me.lbl011MEN090F010.Location = New System.Drawing.Point(26, 110)
        Me.lbl011MEN090F010.Name = "lbl011MEN090F010"
        Me.lbl011MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl011MEN090F010.TabIndex = 8
        Me.lbl011MEN090F010.Text = "補足2ﾃｷｽﾄ04"
        '
        'ctl010MEN090F010
        '
        Me.ctl010MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_TEXTBOX
        Me.ctl010MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl010MEN090F010.Location = New System.Drawing.Point(293, 80)
        Me.ctl010MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl010MEN090F010.Name = "ctl010MEN090F010"
        Me.ctl010MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl010MEN090F010.TabIndex = 7
        '
        'lbl009MEN090F010
        '
        Me.lbl009MEN090F010.AutoSize = True
        Me.lbl009MEN090F010.Location = New System.Drawing.Point(26, 84)
        Me.lbl009MEN090F010.Name = "lbl009MEN090F010"
        Me.lbl009MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl009MEN090F010.TabIndex = 6
        Me.lbl009MEN090F010.Text = "補足2ﾃｷｽﾄ03"
        '
        'ctl008MEN090F010
        '
        Me.ctl008MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_TEXTBOX
        Me.ctl008MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl008MEN090F010.Location = New System.Drawing.Point(293, 54)
        Me.ctl008MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl008MEN090F010.Name = "ctl008MEN090F010"
        Me.ctl008MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl008MEN090F010.TabIndex = 5
        '
        'lbl007MEN090F010
        '
        Me.lbl007MEN090F010.AutoSize = True
        Me.lbl007MEN090F010.Location = New System.Drawing.Point(26, 58)
        Me.lbl007MEN090F010.Name = "lbl007MEN090F010"
        Me.lbl007MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl007MEN090F010.TabIndex = 4
        Me.lbl007MEN090F010.Text = "補足2ﾃｷｽﾄ02"
        '
        'ctl006MEN090F010
        '
        Me.ctl006MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_TEXTBOX
        Me.ctl006MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl006MEN090F010.Location = New System.Drawing.Point(293, 28)
        Me.ctl006MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl006MEN090F010.Name = "ctl006MEN090F010"
        Me.ctl006MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl006MEN090F010.TabIndex = 3
        '
        'lbl005MEN090F010
        '
        Me.lbl005MEN090F010.AutoSize = True
        Me.lbl005MEN090F010.Location = New System.Drawing.Point(26, 32)
        Me.lbl005MEN090F010.Name = "lbl005MEN090F010"
        Me.lbl005MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl005MEN090F010.TabIndex = 2
        Me.lbl005MEN090F010.Text = "補足2ﾃｷｽﾄ01"
        '
        'lbl004MEN090F010
        '
        Me.lbl004MEN090F010.AutoSize = True
        Me.lbl004MEN090F010.Location = New System.Drawing.Point(570, 9)
        Me.lbl004MEN090F010.Name = "lbl004MEN090F010"
        Me.lbl004MEN090F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl004MEN090F010.TabIndex = 1
        Me.lbl004MEN090F010.Text = "項目名"
        '
        'lbl003MEN090F010
        '
        Me.lbl003MEN090F010.AutoSize = True
        Me.lbl003MEN090F010.Location = New System.Drawing.Point(20, 9)
        Me.lbl003MEN090F010.Name = "lbl003MEN090F010"
        Me.lbl003MEN090F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl003MEN090F010.TabIndex = 0
        Me.lbl003MEN090F010.Text = "項目名"
        '
        'spc295MEN090F010
        '
        Me.spc295MEN090F010.Location = New System.Drawing.Point(0, 0)
        Me.spc295MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.spc295MEN090F010.Name = "spc295MEN090F010"
        Me.spc295MEN090F010.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin250MEN090F010, Me.lin249MEN090F010, Me.lin248MEN090F010, Me.lin247MEN090F010, Me.lin246MEN090F010, Me.lin245MEN090F010, Me.lin244MEN090F010, Me.lin243MEN090F010, Me.lin242MEN090F010, Me.lin241MEN090F010, Me.lin240MEN090F010, Me.lin239MEN090F010, Me.lin238MEN090F010, Me.lin237MEN090F010, Me.lin236MEN090F010, Me.lin235MEN090F010, Me.lin234MEN090F010, Me.lin233MEN090F010, Me.lin232MEN090F010, Me.lin231MEN090F010, Me.lin230MEN090F010, Me.rct229MEN090F010})
        Me.spc295MEN090F010.Size = New System.Drawing.Size(1121, 501)
        Me.spc295MEN090F010.TabIndex = 74
        Me.spc295MEN090F010.TabStop = False
        '
        'lin250MEN090F010
        '
        Me.lin250MEN090F010.Enabled = False
        Me.lin250MEN090F010.Name = "lin250MEN090F010"
        Me.lin250MEN090F010.X1 = 8
        Me.lin250MEN090F010.X2 = 1108
        Me.lin250MEN090F010.Y1 = 468
        Me.lin250MEN090F010.Y2 = 468
        '
        'lin249MEN090F010
        '
        Me.lin249MEN090F010.Enabled = False
        Me.lin249MEN090F010.Name = "lin249MEN090F010"
        Me.lin249MEN090F010.X1 = 8
        Me.lin249MEN090F010.X2 = 1108
        Me.lin249MEN090F010.Y1 = 442
        Me.lin249MEN090F010.Y2 = 442
        '
        'lin248MEN090F010
        '
        Me.lin248MEN090F010.Enabled = False
        Me.lin248MEN090F010.Name = "lin248MEN090F010"
        Me.lin248MEN090F010.X1 = 8
        Me.lin248MEN090F010.X2 = 1108
        Me.lin248MEN090F010.Y1 = 416
        Me.lin248MEN090F010.Y2 = 416
        '
        'lin247MEN090F010
        '
        Me.lin247MEN090F010.Enabled = False
        Me.lin247MEN090F010.Name = "lin247MEN090F010"
        Me.lin247MEN090F010.X1 = 8
        Me.lin247MEN090F010.X2 = 1108
        Me.lin247MEN090F010.Y1 = 390
        Me.lin247MEN090F010.Y2 = 390
        '
        'lin246MEN090F010
        '
        Me.lin246MEN090F010.Enabled = False
        Me.lin246MEN090F010.Name = "lin246MEN090F010"
        Me.lin246MEN090F010.X1 = 8
        Me.lin246MEN090F010.X2 = 1108
        Me.lin246MEN090F010.Y1 = 364
        Me.lin246MEN090F010.Y2 = 364
        '
        'lin245MEN090F010
        '
        Me.lin245MEN090F010.Enabled = False
        Me.lin245MEN090F010.Name = "lin245MEN090F010"
        Me.lin245MEN090F010.X1 = 8
        Me.lin245MEN090F010.X2 = 1108
        Me.lin245MEN090F010.Y1 = 338
        Me.lin245MEN090F010.Y2 = 338
        '
        'lin244MEN090F010
        '
        Me.lin244MEN090F010.Enabled = False
        Me.lin244MEN090F010.Name = "lin244MEN090F010"
        Me.lin244MEN090F010.X1 = 8
        Me.lin244MEN090F010.X2 = 1108
        Me.lin244MEN090F010.Y1 = 312
        Me.lin244MEN090F010.Y2 = 312
        '
        'lin243MEN090F010
        '
        Me.lin243MEN090F010.Enabled = False
        Me.lin243MEN090F010.Name = "lin243MEN090F010"
        Me.lin243MEN090F010.X1 = 8
        Me.lin243MEN090F010.X2 = 1108
        Me.lin243MEN090F010.Y1 = 286
        Me.lin243MEN090F010.Y2 = 286
        '
        'lin242MEN090F010
        '
        Me.lin242MEN090F010.Enabled = False
        Me.lin242MEN090F010.Name = "lin242MEN090F010"
        Me.lin242MEN090F010.X1 = 8
        Me.lin242MEN090F010.X2 = 1108
        Me.lin242MEN090F010.Y1 = 260
        Me.lin242MEN090F010.Y2 = 260
        '
        'lin241MEN090F010
        '
        Me.lin241MEN090F010.Enabled = False
        Me.lin241MEN090F010.Name = "lin241MEN090F010"
        Me.lin241MEN090F010.X1 = 8
        Me.lin241MEN090F010.X2 = 1108
        Me.lin241MEN090F010.Y1 = 234
        Me.lin241MEN090F010.Y2 = 234
        '
        'lin240MEN090F010
        '
        Me.lin240MEN090F010.Enabled = False
        Me.lin240MEN090F010.Name = "lin240MEN090F010"
        Me.lin240MEN090F010.X1 = 8
        Me.lin240MEN090F010.X2 = 1108
        Me.lin240MEN090F010.Y1 = 208
        Me.lin240MEN090F010.Y2 = 208
        '
        'lin239MEN090F010
        '
        Me.lin239MEN090F010.Enabled = False
        Me.lin239MEN090F010.Name = "lin239MEN090F010"
        Me.lin239MEN090F010.X1 = 8
        Me.lin239MEN090F010.X2 = 1108
        Me.lin239MEN090F010.Y1 = 182
        Me.lin239MEN090F010.Y2 = 182
        '
        'lin238MEN090F010
        '
        Me.lin238MEN090F010.Enabled = False
        Me.lin238MEN090F010.Name = "lin238MEN090F010"
        Me.lin238MEN090F010.X1 = 8
        Me.lin238MEN090F010.X2 = 1108
        Me.lin238MEN090F010.Y1 = 156
        Me.lin238MEN090F010.Y2 = 156
        '
        'lin237MEN090F010
        '
        Me.lin237MEN090F010.Enabled = False
        Me.lin237MEN090F010.Name = "lin237MEN090F010"
        Me.lin237MEN090F010.X1 = 8
        Me.lin237MEN090F010.X2 = 1108
        Me.lin237MEN090F010.Y1 = 130
        Me.lin237MEN090F010.Y2 = 130
        '
        'lin236MEN090F010
        '
        Me.lin236MEN090F010.Enabled = False
        Me.lin236MEN090F010.Name = "lin236MEN090F010"
        Me.lin236MEN090F010.X1 = 8
        Me.lin236MEN090F010.X2 = 1108
        Me.lin236MEN090F010.Y1 = 104
        Me.lin236MEN090F010.Y2 = 104
        '
        'lin235MEN090F010
        '
        Me.lin235MEN090F010.Enabled = False
        Me.lin235MEN090F010.Name = "lin235MEN090F010"
        Me.lin235MEN090F010.X1 = 8
        Me.lin235MEN090F010.X2 = 1108
        Me.lin235MEN090F010.Y1 = 78
        Me.lin235MEN090F010.Y2 = 78
        '
        'lin234MEN090F010
        '
        Me.lin234MEN090F010.Enabled = False
        Me.lin234MEN090F010.Name = "lin234MEN090F010"
        Me.lin234MEN090F010.X1 = 8
        Me.lin234MEN090F010.X2 = 1108
        Me.lin234MEN090F010.Y1 = 52
        Me.lin234MEN090F010.Y2 = 52
        '
        'lin233MEN090F010
        '
        Me.lin233MEN090F010.Enabled = False
        Me.lin233MEN090F010.Name = "lin233MEN090F010"
        Me.lin233MEN090F010.X1 = 8
        Me.lin233MEN090F010.X2 = 1108
        Me.lin233MEN090F010.Y1 = 26
        Me.lin233MEN090F010.Y2 = 26
        '
        'lin232MEN090F010
        '
        Me.lin232MEN090F010.Enabled = False
        Me.lin232MEN090F010.Name = "lin232MEN090F010"
        Me.lin232MEN090F010.X1 = 833
        Me.lin232MEN090F010.X2 = 833
        Me.lin232MEN090F010.Y1 = 6
        Me.lin232MEN090F010.Y2 = 494
        '
        'lin231MEN090F010
        '
        Me.lin231MEN090F010.Enabled = False
        Me.lin231MEN090F010.Name = "lin231MEN090F010"
        Me.lin231MEN090F010.X1 = 558
        Me.lin231MEN090F010.X2 = 558
        Me.lin231MEN090F010.Y1 = 6
        Me.lin231MEN090F010.Y2 = 494
        '
        'lin230MEN090F010
        '
        Me.lin230MEN090F010.Enabled = False
        Me.lin230MEN090F010.Name = "lin230MEN090F010"
        Me.lin230MEN090F010.X1 = 283
        Me.lin230MEN090F010.X2 = 283
        Me.lin230MEN090F010.Y1 = 6
        Me.lin230MEN090F010.Y2 = 494
        '
        'rct229MEN090F010
        '
        Me.rct229MEN090F010.Enabled = False
        Me.rct229MEN090F010.Location = New System.Drawing.Point(8, 6)
        Me.rct229MEN090F010.Name = "rct229MEN090F010"
        Me.rct229MEN090F010.Size = New System.Drawing.Size(1100, 488)
        '
        'tpg077MEN090F010
        '
        Me.tpg077MEN090F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg077MEN090F010.Controls.Add(Me.ctl151MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl150MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl149MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl148MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl147MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl146MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl145MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl144MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl143MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl142MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl141MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl140MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl139MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl138MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl137MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl136MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl135MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl134MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl133MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl132MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl131MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl130MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl129MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl128MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl127MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl126MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl125MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl124MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl123MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl122MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl121MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl120MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl119MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl118MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl117MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl116MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl115MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl114MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl113MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl112MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl111MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl110MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl109MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl108MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl107MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl106MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl105MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl104MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl103MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl102MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl101MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl100MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl099MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl098MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl097MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl096MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl095MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl094MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl093MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl092MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl091MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl090MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl089MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl088MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl087MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl086MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl085MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl084MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl083MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl082MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.ctl081MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl080MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl079MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.lbl078MEN090F010)
        Me.tpg077MEN090F010.Controls.Add(Me.spc296MEN090F010)
        Me.tpg077MEN090F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg077MEN090F010.Name = "tpg077MEN090F010"
        Me.tpg077MEN090F010.Size = New System.Drawing.Size(1121, 501)
        Me.tpg077MEN090F010.TabIndex = 2
        Me.tpg077MEN090F010.Text = "　　補足2-2　　"
        '
        'ctl151MEN090F010
        '
        Me.ctl151MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl151MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl151MEN090F010.Location = New System.Drawing.Point(843, 470)
        Me.ctl151MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl151MEN090F010.Name = "ctl151MEN090F010"
        Me.ctl151MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl151MEN090F010.TabIndex = 73
        '
        'lbl150MEN090F010
        '
        Me.lbl150MEN090F010.AutoSize = True
        Me.lbl150MEN090F010.Location = New System.Drawing.Point(576, 474)
        Me.lbl150MEN090F010.Name = "lbl150MEN090F010"
        Me.lbl150MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl150MEN090F010.TabIndex = 72
        Me.lbl150MEN090F010.Text = "補足2コンボ24"
        '
        'ctl149MEN090F010
        '
        Me.ctl149MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl149MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl149MEN090F010.Location = New System.Drawing.Point(843, 444)
        Me.ctl149MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl149MEN090F010.Name = "ctl149MEN090F010"
        Me.ctl149MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl149MEN090F010.TabIndex = 71
        '
        'lbl148MEN090F010
        '
        Me.lbl148MEN090F010.AutoSize = True
        Me.lbl148MEN090F010.Location = New System.Drawing.Point(576, 448)
        Me.lbl148MEN090F010.Name = "lbl148MEN090F010"
        Me.lbl148MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl148MEN090F010.TabIndex = 70
        Me.lbl148MEN090F010.Text = "補足2コンボ23"
        '
        'ctl147MEN090F010
        '
        Me.ctl147MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl147MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl147MEN090F010.Location = New System.Drawing.Point(843, 418)
        Me.ctl147MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl147MEN090F010.Name = "ctl147MEN090F010"
        Me.ctl147MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl147MEN090F010.TabIndex = 69
        '
        'lbl146MEN090F010
        '
        Me.lbl146MEN090F010.AutoSize = True
        Me.lbl146MEN090F010.Location = New System.Drawing.Point(576, 422)
        Me.lbl146MEN090F010.Name = "lbl146MEN090F010"
        Me.lbl146MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl146MEN090F010.TabIndex = 68
        Me.lbl146MEN090F010.Text = "補足2コンボ22"
        '
        'ctl145MEN090F010
        '
        Me.ctl145MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl145MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl145MEN090F010.Location = New System.Drawing.Point(843, 392)
        Me.ctl145MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl145MEN090F010.Name = "ctl145MEN090F010"
        Me.ctl145MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl145MEN090F010.TabIndex = 67
        '
        'lbl144MEN090F010
        '
        Me.lbl144MEN090F010.AutoSize = True
        Me.lbl144MEN090F010.Location = New System.Drawing.Point(576, 396)
        Me.lbl144MEN090F010.Name = "lbl144MEN090F010"
        Me.lbl144MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl144MEN090F010.TabIndex = 66
        Me.lbl144MEN090F010.Text = "補足2コンボ21"
        '
        'ctl143MEN090F010
        '
        Me.ctl143MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl143MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl143MEN090F010.Location = New System.Drawing.Point(843, 366)
        Me.ctl143MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl143MEN090F010.Name = "ctl143MEN090F010"
        Me.ctl143MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl143MEN090F010.TabIndex = 65
        '
        'lbl142MEN090F010
        '
        Me.lbl142MEN090F010.AutoSize = True
        Me.lbl142MEN090F010.Location = New System.Drawing.Point(576, 370)
        Me.lbl142MEN090F010.Name = "lbl142MEN090F010"
        Me.lbl142MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl142MEN090F010.TabIndex = 64
        Me.lbl142MEN090F010.Text = "補足2コンボ20"
        '
        'ctl141MEN090F010
        '
        Me.ctl141MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_COMBOBOX
        Me.ctl141MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl141MEN090F010.Location = New System.Drawing.Point(843, 340)
        Me.ctl141MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl141MEN090F010.Name = "ctl141MEN090F010"
        Me.ctl141MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl141MEN090F010.TabIndex = 63
        '
        'lbl140MEN090F010
        '
        Me.lbl140MEN090F010.AutoSize = True
        Me.lbl140MEN090F010.Location = New System.Drawing.Point(576, 344)
        Me.lbl140MEN090F010.Name = "lbl140MEN090F010"
        Me.lbl140MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl140MEN090F010.TabIndex = 62
        Me.lbl140MEN090F010.Text = "補足2コンボ19"
        '
        'ctl139MEN090F010
        '
        Me.ctl139MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_TEXT
        Me.ctl139MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl139MEN090F010.Location = New System.Drawing.Point(843, 314)
        Me.ctl139MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl139MEN090F010.Name = "ctl139MEN090F010"
        Me.ctl139MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl139MEN090F010.TabIndex = 61
        '
        'lbl138MEN090F010
        '
        Me.lbl138MEN090F010.AutoSize = True
        Me.lbl138MEN090F010.Location = New System.Drawing.Point(576, 318)
        Me.lbl138MEN090F010.Name = "lbl138MEN090F010"
        Me.lbl138MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl138MEN090F010.TabIndex = 60
        Me.lbl138MEN090F010.Text = "補足2日付08"
        '
        'ctl137MEN090F010
        '
        Me.ctl137MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_TEXT
        Me.ctl137MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl137MEN090F010.Location = New System.Drawing.Point(843, 288)
        Me.ctl137MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl137MEN090F010.Name = "ctl137MEN090F010"
        Me.ctl137MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl137MEN090F010.TabIndex = 59
        '
        'lbl136MEN090F010
        '
        Me.lbl136MEN090F010.AutoSize = True
        Me.lbl136MEN090F010.Location = New System.Drawing.Point(576, 292)
        Me.lbl136MEN090F010.Name = "lbl136MEN090F010"
        Me.lbl136MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl136MEN090F010.TabIndex = 58
        Me.lbl136MEN090F010.Text = "補足2日付07"
        '
        'ctl135MEN090F010
        '
        Me.ctl135MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_YEARMONTH_CMB
        Me.ctl135MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl135MEN090F010.Location = New System.Drawing.Point(843, 262)
        Me.ctl135MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl135MEN090F010.Name = "ctl135MEN090F010"
        Me.ctl135MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl135MEN090F010.TabIndex = 57
        '
        'lbl134MEN090F010
        '
        Me.lbl134MEN090F010.AutoSize = True
        Me.lbl134MEN090F010.Location = New System.Drawing.Point(576, 266)
        Me.lbl134MEN090F010.Name = "lbl134MEN090F010"
        Me.lbl134MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl134MEN090F010.TabIndex = 56
        Me.lbl134MEN090F010.Text = "補足2数値20"
        '
        'ctl133MEN090F010
        '
        Me.ctl133MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_YEARMONTH_CMB
        Me.ctl133MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl133MEN090F010.Location = New System.Drawing.Point(843, 236)
        Me.ctl133MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl133MEN090F010.Name = "ctl133MEN090F010"
        Me.ctl133MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl133MEN090F010.TabIndex = 55
        '
        'lbl132MEN090F010
        '
        Me.lbl132MEN090F010.AutoSize = True
        Me.lbl132MEN090F010.Location = New System.Drawing.Point(576, 240)
        Me.lbl132MEN090F010.Name = "lbl132MEN090F010"
        Me.lbl132MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl132MEN090F010.TabIndex = 54
        Me.lbl132MEN090F010.Text = "補足2数値19"
        '
        'ctl131MEN090F010
        '
        Me.ctl131MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_YEARMONTH_CMB
        Me.ctl131MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl131MEN090F010.Location = New System.Drawing.Point(843, 210)
        Me.ctl131MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl131MEN090F010.Name = "ctl131MEN090F010"
        Me.ctl131MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl131MEN090F010.TabIndex = 53
        '
        'lbl130MEN090F010
        '
        Me.lbl130MEN090F010.AutoSize = True
        Me.lbl130MEN090F010.Location = New System.Drawing.Point(576, 214)
        Me.lbl130MEN090F010.Name = "lbl130MEN090F010"
        Me.lbl130MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl130MEN090F010.TabIndex = 52
        Me.lbl130MEN090F010.Text = "補足2数値18"
        '
        'ctl129MEN090F010
        '
        Me.ctl129MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_YEARMONTH_CMB
        Me.ctl129MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl129MEN090F010.Location = New System.Drawing.Point(843, 184)
        Me.ctl129MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl129MEN090F010.Name = "ctl129MEN090F010"
        Me.ctl129MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl129MEN090F010.TabIndex = 51
        '
        'lbl128MEN090F010
        '
        Me.lbl128MEN090F010.AutoSize = True
        Me.lbl128MEN090F010.Location = New System.Drawing.Point(576, 188)
        Me.lbl128MEN090F010.Name = "lbl128MEN090F010"
        Me.lbl128MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl128MEN090F010.TabIndex = 50
        Me.lbl128MEN090F010.Text = "補足2数値17"
        '
        'ctl127MEN090F010
        '
        Me.ctl127MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.BT_YEARMONTH_CMB
        Me.ctl127MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl127MEN090F010.Location = New System.Drawing.Point(843, 158)
        Me.ctl127MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl127MEN090F010.Name = "ctl127MEN090F010"
        Me.ctl127MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl127MEN090F010.TabIndex = 49
        '
        'lbl126MEN090F010
        '
        Me.lbl126MEN090F010.AutoSize = True
    End Sub


End Class
