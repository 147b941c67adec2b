Partial Class MEN020F010
    Inherits MEN.MEN000F020

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'lbl063MEN020F010
        '
        Me.lbl063MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl063MEN020F010.TabIndex = 0
        Me.lbl063MEN020F010.Text = "在院日数"
        '
        'grp045MEN020F010
        '
        Me.grp045MEN020F010.Controls.Add(Me.lbl062MEN020F010)
        Me.grp045MEN020F010.Controls.Add(Me.lbl061MEN020F010)
        Me.grp045MEN020F010.Controls.Add(Me.lbl060MEN020F010)
        Me.grp045MEN020F010.Controls.Add(Me.lbl059MEN020F010)
        Me.grp045MEN020F010.Controls.Add(Me.lbl058MEN020F010)
        Me.grp045MEN020F010.Controls.Add(Me.lbl057MEN020F010)
        Me.grp045MEN020F010.Controls.Add(Me.lbl056MEN020F010)
        Me.grp045MEN020F010.Controls.Add(Me.lbl055MEN020F010)
        Me.grp045MEN020F010.Controls.Add(Me.lbl054MEN020F010)
        Me.grp045MEN020F010.Controls.Add(Me.lbl053MEN020F010)
        Me.grp045MEN020F010.Controls.Add(Me.lbl052MEN020F010)
        Me.grp045MEN020F010.Controls.Add(Me.lbl051MEN020F010)
        Me.grp045MEN020F010.Controls.Add(Me.lbl050MEN020F010)
        Me.grp045MEN020F010.Controls.Add(Me.lbl049MEN020F010)
        Me.grp045MEN020F010.Controls.Add(Me.lbl048MEN020F010)
        Me.grp045MEN020F010.Controls.Add(Me.lbl425MEN020F010)
        Me.grp045MEN020F010.Controls.Add(Me.lbl047MEN020F010)
        Me.grp045MEN020F010.Controls.Add(Me.lbl046MEN020F010)
        Me.grp045MEN020F010.Location = New System.Drawing.Point(315, 164)
        Me.grp045MEN020F010.Name = "grp045MEN020F010"
        Me.grp045MEN020F010.Size = New System.Drawing.Size(292, 113)
        Me.grp045MEN020F010.TabIndex = 0
        Me.grp045MEN020F010.TabStop = False
        '
        'lbl062MEN020F010
        '
        Me.lbl062MEN020F010.AutoEllipsis = True
        Me.lbl062MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl062MEN020F010.Location = New System.Drawing.Point(118, 89)
        Me.lbl062MEN020F010.Name = "lbl062MEN020F010"
        Me.lbl062MEN020F010.Size = New System.Drawing.Size(153, 20)
        Me.lbl062MEN020F010.TabIndex = 0
        Me.lbl062MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl061MEN020F010
        '
        Me.lbl061MEN020F010.AutoEllipsis = True
        Me.lbl061MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl061MEN020F010.Location = New System.Drawing.Point(81, 89)
        Me.lbl061MEN020F010.Name = "lbl061MEN020F010"
        Me.lbl061MEN020F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl061MEN020F010.TabIndex = 0
        Me.lbl061MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl060MEN020F010
        '
        Me.lbl060MEN020F010.Location = New System.Drawing.Point(7, 91)
        Me.lbl060MEN020F010.Name = "lbl060MEN020F010"
        Me.lbl060MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl060MEN020F010.TabIndex = 0
        Me.lbl060MEN020F010.Text = " 転  帰"
        '
        'lbl059MEN020F010
        '
        Me.lbl059MEN020F010.AutoEllipsis = True
        Me.lbl059MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl059MEN020F010.Location = New System.Drawing.Point(118, 63)
        Me.lbl059MEN020F010.Name = "lbl059MEN020F010"
        Me.lbl059MEN020F010.Size = New System.Drawing.Size(153, 20)
        Me.lbl059MEN020F010.TabIndex = 0
        Me.lbl059MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl058MEN020F010
        '
        Me.lbl058MEN020F010.AutoEllipsis = True
        Me.lbl058MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl058MEN020F010.Location = New System.Drawing.Point(81, 63)
        Me.lbl058MEN020F010.Name = "lbl058MEN020F010"
        Me.lbl058MEN020F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl058MEN020F010.TabIndex = 0
        Me.lbl058MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl057MEN020F010
        '
        Me.lbl057MEN020F010.Location = New System.Drawing.Point(7, 65)
        Me.lbl057MEN020F010.Name = "lbl057MEN020F010"
        Me.lbl057MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl057MEN020F010.TabIndex = 0
        Me.lbl057MEN020F010.Text = " 経  路"
        '
        'lbl056MEN020F010
        '
        Me.lbl056MEN020F010.Location = New System.Drawing.Point(260, 39)
        Me.lbl056MEN020F010.Name = "lbl056MEN020F010"
        Me.lbl056MEN020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl056MEN020F010.TabIndex = 0
        Me.lbl056MEN020F010.Text = ")"
        '
        'lbl055MEN020F010
        '
        Me.lbl055MEN020F010.AutoEllipsis = True
        Me.lbl055MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl055MEN020F010.Location = New System.Drawing.Point(225, 37)
        Me.lbl055MEN020F010.Name = "lbl055MEN020F010"
        Me.lbl055MEN020F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl055MEN020F010.TabIndex = 0
        Me.lbl055MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl054MEN020F010
        '
        Me.lbl054MEN020F010.Location = New System.Drawing.Point(212, 39)
        Me.lbl054MEN020F010.Name = "lbl054MEN020F010"
        Me.lbl054MEN020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl054MEN020F010.TabIndex = 0
        Me.lbl054MEN020F010.Text = "("
        '
        'lbl053MEN020F010
        '
        Me.lbl053MEN020F010.Location = New System.Drawing.Point(178, 39)
        Me.lbl053MEN020F010.Name = "lbl053MEN020F010"
        Me.lbl053MEN020F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl053MEN020F010.TabIndex = 0
        Me.lbl053MEN020F010.Text = "ヶ月"
        '
        'lbl052MEN020F010
        '
        Me.lbl052MEN020F010.AutoEllipsis = True
        Me.lbl052MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl052MEN020F010.Location = New System.Drawing.Point(142, 37)
        Me.lbl052MEN020F010.Name = "lbl052MEN020F010"
        Me.lbl052MEN020F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl052MEN020F010.TabIndex = 0
        Me.lbl052MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl051MEN020F010
        '
        Me.lbl051MEN020F010.Location = New System.Drawing.Point(117, 39)
        Me.lbl051MEN020F010.Name = "lbl051MEN020F010"
        Me.lbl051MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl051MEN020F010.TabIndex = 0
        Me.lbl051MEN020F010.Text = "歳"
        '
        'lbl050MEN020F010
        '
        Me.lbl050MEN020F010.AutoEllipsis = True
        Me.lbl050MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl050MEN020F010.Location = New System.Drawing.Point(81, 37)
        Me.lbl050MEN020F010.Name = "lbl050MEN020F010"
        Me.lbl050MEN020F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl050MEN020F010.TabIndex = 0
        Me.lbl050MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl049MEN020F010
        '
        Me.lbl049MEN020F010.Location = New System.Drawing.Point(7, 39)
        Me.lbl049MEN020F010.Name = "lbl049MEN020F010"
        Me.lbl049MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl049MEN020F010.TabIndex = 0
        Me.lbl049MEN020F010.Text = " 年  齢"
        '
        'lbl048MEN020F010
        '
        Me.lbl048MEN020F010.AutoEllipsis = True
        Me.lbl048MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl048MEN020F010.Location = New System.Drawing.Point(219, 12)
        Me.lbl048MEN020F010.Name = "lbl048MEN020F010"
        Me.lbl048MEN020F010.Size = New System.Drawing.Size(48, 20)
        Me.lbl048MEN020F010.TabIndex = 0
        Me.lbl048MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl425MEN020F010
        '
        Me.lbl425MEN020F010.Location = New System.Drawing.Point(178, 14)
        Me.lbl425MEN020F010.Name = "lbl425MEN020F010"
        Me.lbl425MEN020F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl425MEN020F010.TabIndex = 0
        Me.lbl425MEN020F010.Text = "時刻"
        '
        'lbl047MEN020F010
        '
        Me.lbl047MEN020F010.AutoEllipsis = True
        Me.lbl047MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl047MEN020F010.Location = New System.Drawing.Point(81, 12)
        Me.lbl047MEN020F010.Name = "lbl047MEN020F010"
        Me.lbl047MEN020F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl047MEN020F010.TabIndex = 0
        Me.lbl047MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl046MEN020F010
        '
        Me.lbl046MEN020F010.Location = New System.Drawing.Point(7, 14)
        Me.lbl046MEN020F010.Name = "lbl046MEN020F010"
        Me.lbl046MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl046MEN020F010.TabIndex = 0
        Me.lbl046MEN020F010.Text = " 退院日"
        '
        'grp020MEN020F010
        '
        Me.grp020MEN020F010.Controls.Add(Me.lbl044MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl043MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl042MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl041MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl040MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl039MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.chk038MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl037MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl036MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl035MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl034MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl033MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl032MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl031MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl030MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl029MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl028MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl027MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl026MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl025MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl024MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl023MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl424MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl022MEN020F010)
        Me.grp020MEN020F010.Controls.Add(Me.lbl021MEN020F010)
        Me.grp020MEN020F010.Location = New System.Drawing.Point(3, 164)
        Me.grp020MEN020F010.Name = "grp020MEN020F010"
        Me.grp020MEN020F010.Size = New System.Drawing.Size(312, 165)
        Me.grp020MEN020F010.TabIndex = 0
        Me.grp020MEN020F010.TabStop = False
        '
        'lbl044MEN020F010
        '
        Me.lbl044MEN020F010.AutoEllipsis = True
        Me.lbl044MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl044MEN020F010.Location = New System.Drawing.Point(130, 141)
        Me.lbl044MEN020F010.Name = "lbl044MEN020F010"
        Me.lbl044MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl044MEN020F010.TabIndex = 0
        Me.lbl044MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl043MEN020F010
        '
        Me.lbl043MEN020F010.AutoEllipsis = True
        Me.lbl043MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl043MEN020F010.Location = New System.Drawing.Point(93, 141)
        Me.lbl043MEN020F010.Name = "lbl043MEN020F010"
        Me.lbl043MEN020F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl043MEN020F010.TabIndex = 0
        Me.lbl043MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl042MEN020F010
        '
        Me.lbl042MEN020F010.Location = New System.Drawing.Point(12, 143)
        Me.lbl042MEN020F010.Name = "lbl042MEN020F010"
        Me.lbl042MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl042MEN020F010.TabIndex = 0
        Me.lbl042MEN020F010.Text = "入院目的"
        '
        'lbl041MEN020F010
        '
        Me.lbl041MEN020F010.AutoEllipsis = True
        Me.lbl041MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl041MEN020F010.Location = New System.Drawing.Point(130, 115)
        Me.lbl041MEN020F010.Name = "lbl041MEN020F010"
        Me.lbl041MEN020F010.Size = New System.Drawing.Size(39, 20)
        Me.lbl041MEN020F010.TabIndex = 0
        Me.lbl041MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl040MEN020F010
        '
        Me.lbl040MEN020F010.AutoEllipsis = True
        Me.lbl040MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl040MEN020F010.Location = New System.Drawing.Point(93, 115)
        Me.lbl040MEN020F010.Name = "lbl040MEN020F010"
        Me.lbl040MEN020F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl040MEN020F010.TabIndex = 0
        Me.lbl040MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl039MEN020F010
        '
        Me.lbl039MEN020F010.Location = New System.Drawing.Point(12, 117)
        Me.lbl039MEN020F010.Name = "lbl039MEN020F010"
        Me.lbl039MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl039MEN020F010.TabIndex = 0
        Me.lbl039MEN020F010.Text = " 救急車"
        '
        'chk038MEN020F010
        '
        Me.chk038MEN020F010.CanInput = False
        Me.chk038MEN020F010.LinkControls = New String(-1) {}
        Me.chk038MEN020F010.Location = New System.Drawing.Point(222, 91)
        Me.chk038MEN020F010.Name = "chk038MEN020F010"
        Me.chk038MEN020F010.Size = New System.Drawing.Size(74, 19)
        Me.chk038MEN020F010.TabIndex = 0
        Me.chk038MEN020F010.TabStop = False
        Me.chk038MEN020F010.Text = "時間外"
        Me.chk038MEN020F010.UseVisualStyleBackColor = True
        '
        'lbl037MEN020F010
        '
        Me.lbl037MEN020F010.AutoEllipsis = True
        Me.lbl037MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl037MEN020F010.Location = New System.Drawing.Point(130, 89)
        Me.lbl037MEN020F010.Name = "lbl037MEN020F010"
        Me.lbl037MEN020F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl037MEN020F010.TabIndex = 0
        Me.lbl037MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl036MEN020F010
        '
        Me.lbl036MEN020F010.AutoEllipsis = True
        Me.lbl036MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl036MEN020F010.Location = New System.Drawing.Point(93, 89)
        Me.lbl036MEN020F010.Name = "lbl036MEN020F010"
        Me.lbl036MEN020F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl036MEN020F010.TabIndex = 0
        Me.lbl036MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl035MEN020F010
        '
        Me.lbl035MEN020F010.Location = New System.Drawing.Point(12, 91)
        Me.lbl035MEN020F010.Name = "lbl035MEN020F010"
        Me.lbl035MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl035MEN020F010.TabIndex = 0
        Me.lbl035MEN020F010.Text = "予定緊急"
        '
        'lbl034MEN020F010
        '
        Me.lbl034MEN020F010.AutoEllipsis = True
        Me.lbl034MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl034MEN020F010.Location = New System.Drawing.Point(130, 63)
        Me.lbl034MEN020F010.Name = "lbl034MEN020F010"
        Me.lbl034MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl034MEN020F010.TabIndex = 0
        Me.lbl034MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl033MEN020F010
        '
        Me.lbl033MEN020F010.AutoEllipsis = True
        Me.lbl033MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl033MEN020F010.Location = New System.Drawing.Point(93, 63)
        Me.lbl033MEN020F010.Name = "lbl033MEN020F010"
        Me.lbl033MEN020F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl033MEN020F010.TabIndex = 0
        Me.lbl033MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl032MEN020F010
        '
        Me.lbl032MEN020F010.Location = New System.Drawing.Point(12, 65)
        Me.lbl032MEN020F010.Name = "lbl032MEN020F010"
        Me.lbl032MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl032MEN020F010.TabIndex = 0
        Me.lbl032MEN020F010.Text = " 経  路"
        '
        'lbl031MEN020F010
        '
        Me.lbl031MEN020F010.Location = New System.Drawing.Point(267, 39)
        Me.lbl031MEN020F010.Name = "lbl031MEN020F010"
        Me.lbl031MEN020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl031MEN020F010.TabIndex = 0
        Me.lbl031MEN020F010.Text = ")"
        '
        'lbl030MEN020F010
        '
        Me.lbl030MEN020F010.AutoEllipsis = True
        Me.lbl030MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl030MEN020F010.Location = New System.Drawing.Point(233, 37)
        Me.lbl030MEN020F010.Name = "lbl030MEN020F010"
        Me.lbl030MEN020F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl030MEN020F010.TabIndex = 0
        Me.lbl030MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl029MEN020F010
        '
        Me.lbl029MEN020F010.Location = New System.Drawing.Point(220, 39)
        Me.lbl029MEN020F010.Name = "lbl029MEN020F010"
        Me.lbl029MEN020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl029MEN020F010.TabIndex = 0
        Me.lbl029MEN020F010.Text = "("
        '
        'lbl028MEN020F010
        '
        Me.lbl028MEN020F010.Location = New System.Drawing.Point(189, 39)
        Me.lbl028MEN020F010.Name = "lbl028MEN020F010"
        Me.lbl028MEN020F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl028MEN020F010.TabIndex = 0
        Me.lbl028MEN020F010.Text = "ヶ月"
        '
        'lbl027MEN020F010
        '
        Me.lbl027MEN020F010.AutoEllipsis = True
        Me.lbl027MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl027MEN020F010.Location = New System.Drawing.Point(153, 37)
        Me.lbl027MEN020F010.Name = "lbl027MEN020F010"
        Me.lbl027MEN020F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl027MEN020F010.TabIndex = 0
        Me.lbl027MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl026MEN020F010
        '
        Me.lbl026MEN020F010.Location = New System.Drawing.Point(128, 39)
        Me.lbl026MEN020F010.Name = "lbl026MEN020F010"
        Me.lbl026MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl026MEN020F010.TabIndex = 0
        Me.lbl026MEN020F010.Text = "歳"
        '
        'lbl025MEN020F010
        '
        Me.lbl025MEN020F010.AutoEllipsis = True
        Me.lbl025MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl025MEN020F010.Location = New System.Drawing.Point(93, 37)
        Me.lbl025MEN020F010.Name = "lbl025MEN020F010"
        Me.lbl025MEN020F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl025MEN020F010.TabIndex = 0
        Me.lbl025MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl024MEN020F010
        '
        Me.lbl024MEN020F010.Location = New System.Drawing.Point(12, 39)
        Me.lbl024MEN020F010.Name = "lbl024MEN020F010"
        Me.lbl024MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl024MEN020F010.TabIndex = 0
        Me.lbl024MEN020F010.Text = " 年  齢"
        '
        'lbl023MEN020F010
        '
        Me.lbl023MEN020F010.AutoEllipsis = True
        Me.lbl023MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl023MEN020F010.Location = New System.Drawing.Point(231, 12)
        Me.lbl023MEN020F010.Name = "lbl023MEN020F010"
        Me.lbl023MEN020F010.Size = New System.Drawing.Size(48, 20)
        Me.lbl023MEN020F010.TabIndex = 0
        Me.lbl023MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl424MEN020F010
        '
        Me.lbl424MEN020F010.Location = New System.Drawing.Point(191, 14)
        Me.lbl424MEN020F010.Name = "lbl424MEN020F010"
        Me.lbl424MEN020F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl424MEN020F010.TabIndex = 0
        Me.lbl424MEN020F010.Text = "時刻"
        '
        'lbl022MEN020F010
        '
        Me.lbl022MEN020F010.AutoEllipsis = True
        Me.lbl022MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl022MEN020F010.Location = New System.Drawing.Point(93, 12)
        Me.lbl022MEN020F010.Name = "lbl022MEN020F010"
        Me.lbl022MEN020F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl022MEN020F010.TabIndex = 0
        Me.lbl022MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl021MEN020F010
        '
        Me.lbl021MEN020F010.Location = New System.Drawing.Point(12, 14)
        Me.lbl021MEN020F010.Name = "lbl021MEN020F010"
        Me.lbl021MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl021MEN020F010.TabIndex = 0
        Me.lbl021MEN020F010.Text = " 入院日"
        '
        'lbl005MEN020F010
        '
        Me.lbl005MEN020F010.AutoEllipsis = True
        Me.lbl005MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl005MEN020F010.Location = New System.Drawing.Point(956, 147)
        Me.lbl005MEN020F010.Name = "lbl005MEN020F010"
        Me.lbl005MEN020F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl005MEN020F010.TabIndex = 0
        Me.lbl005MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl004MEN020F010
        '
        Me.lbl004MEN020F010.Location = New System.Drawing.Point(877, 149)
        Me.lbl004MEN020F010.Name = "lbl004MEN020F010"
        Me.lbl004MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl004MEN020F010.TabIndex = 0
        Me.lbl004MEN020F010.Text = "病歴番号"
        '
        'txt092MEN020F010
        '
        Me.txt092MEN020F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt092MEN020F010.Location = New System.Drawing.Point(880, 120)
        Me.txt092MEN020F010.MaxLength = 20
        Me.txt092MEN020F010.Name = "txt092MEN020F010"
        Me.txt092MEN020F010.Size = New System.Drawing.Size(167, 22)
        Me.txt092MEN020F010.TabIndex = 5
        '
        'lbl091MEN020F010
        '
        Me.lbl091MEN020F010.Location = New System.Drawing.Point(816, 124)
        Me.lbl091MEN020F010.Name = "lbl091MEN020F010"
        Me.lbl091MEN020F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl091MEN020F010.TabIndex = 0
        Me.lbl091MEN020F010.Text = "備  考"
        '
        'txt090MEN020F010
        '
        Me.txt090MEN020F010.ImeMode = System.Windows.Forms.ImeMode.[Off]
        Me.txt090MEN020F010.Location = New System.Drawing.Point(880, 94)
        Me.txt090MEN020F010.MaxLength = 20
        Me.txt090MEN020F010.Name = "txt090MEN020F010"
        Me.txt090MEN020F010.Size = New System.Drawing.Size(167, 22)
        Me.txt090MEN020F010.TabIndex = 4
        '
        'lbl089MEN020F010
        '
        Me.lbl089MEN020F010.Location = New System.Drawing.Point(816, 98)
        Me.lbl089MEN020F010.Name = "lbl089MEN020F010"
        Me.lbl089MEN020F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl089MEN020F010.TabIndex = 0
        Me.lbl089MEN020F010.Text = "ＤＰＣ"
        '
        'chk088MEN020F010
        '
        Me.chk088MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chk088MEN020F010.LinkControls = New String(-1) {}
        Me.chk088MEN020F010.Location = New System.Drawing.Point(7, 4)
        Me.chk088MEN020F010.Name = "chk088MEN020F010"
        Me.chk088MEN020F010.Size = New System.Drawing.Size(111, 19)
        Me.chk088MEN020F010.TabIndex = 0
        Me.chk088MEN020F010.TabStop = False
        Me.chk088MEN020F010.Text = "統計対象外"
        Me.chk088MEN020F010.UseVisualStyleBackColor = True
        '
        'pnl087MEN020F010
        '
        Me.pnl087MEN020F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl087MEN020F010.Controls.Add(Me.chk088MEN020F010)
        Me.pnl087MEN020F010.Location = New System.Drawing.Point(916, 60)
        Me.pnl087MEN020F010.Name = "pnl087MEN020F010"
        Me.pnl087MEN020F010.Size = New System.Drawing.Size(131, 28)
        Me.pnl087MEN020F010.TabIndex = 3
        '
        'lbl011MEN020F010
        '
        Me.lbl011MEN020F010.AutoEllipsis = True
        Me.lbl011MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl011MEN020F010.Location = New System.Drawing.Point(471, 147)
        Me.lbl011MEN020F010.Name = "lbl011MEN020F010"
        Me.lbl011MEN020F010.Size = New System.Drawing.Size(136, 20)
        Me.lbl011MEN020F010.TabIndex = 0
        Me.lbl011MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl010MEN020F010
        '
        Me.lbl010MEN020F010.AutoEllipsis = True
        Me.lbl010MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl010MEN020F010.Location = New System.Drawing.Point(396, 147)
        Me.lbl010MEN020F010.Name = "lbl010MEN020F010"
        Me.lbl010MEN020F010.Size = New System.Drawing.Size(71, 20)
        Me.lbl010MEN020F010.TabIndex = 0
        Me.lbl010MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl009MEN020F010
        '
        Me.lbl009MEN020F010.Location = New System.Drawing.Point(322, 149)
        Me.lbl009MEN020F010.Name = "lbl009MEN020F010"
        Me.lbl009MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl009MEN020F010.TabIndex = 0
        Me.lbl009MEN020F010.Text = " 医  師"
        '
        'grp015MEN020F010
        '
        Me.grp015MEN020F010.Controls.Add(Me.lbl019MEN020F010)
        Me.grp015MEN020F010.Controls.Add(Me.lbl018MEN020F010)
        Me.grp015MEN020F010.Controls.Add(Me.num017MEN020F010)
        Me.grp015MEN020F010.Controls.Add(Me.btn016MEN020F010)
        Me.grp015MEN020F010.Location = New System.Drawing.Point(361, 110)
        Me.grp015MEN020F010.Name = "grp015MEN020F010"
        Me.grp015MEN020F010.Size = New System.Drawing.Size(246, 34)
        Me.grp015MEN020F010.TabIndex = 2
        Me.grp015MEN020F010.TabStop = False
        '
        'lbl019MEN020F010
        '
        Me.lbl019MEN020F010.Location = New System.Drawing.Point(220, 13)
        Me.lbl019MEN020F010.Name = "lbl019MEN020F010"
        Me.lbl019MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl019MEN020F010.TabIndex = 0
        Me.lbl019MEN020F010.Text = "有"
        '
        'lbl018MEN020F010
        '
        Me.lbl018MEN020F010.Location = New System.Drawing.Point(203, 13)
        Me.lbl018MEN020F010.Name = "lbl018MEN020F010"
        Me.lbl018MEN020F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl018MEN020F010.TabIndex = 0
        Me.lbl018MEN020F010.Text = "/"
        '
        'num017MEN020F010
        '
        Me.num017MEN020F010.CommaFormat = True
        Me.num017MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num017MEN020F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num017MEN020F010.Location = New System.Drawing.Point(100, 10)
        Me.num017MEN020F010.Maximum = "999999999"
        Me.num017MEN020F010.MaxLength = 12
        Me.num017MEN020F010.Minimum = "-999999999"
        Me.num017MEN020F010.MinusFormat = True
        Me.num017MEN020F010.Name = "num017MEN020F010"
        Me.num017MEN020F010.Size = New System.Drawing.Size(102, 22)
        Me.num017MEN020F010.TabIndex = 1
        Me.num017MEN020F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn016MEN020F010
        '
        Me.btn016MEN020F010.ButtonText = "医療費合計"
        Me.btn016MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn016MEN020F010.Location = New System.Drawing.Point(2, 9)
        Me.btn016MEN020F010.Name = "btn016MEN020F010"
        Me.btn016MEN020F010.Size = New System.Drawing.Size(95, 23)
        Me.btn016MEN020F010.TabIndex = 0
        Me.btn016MEN020F010.TabStop = False
        '
        'lbl014MEN020F010
        '
        Me.lbl014MEN020F010.AutoEllipsis = True
        Me.lbl014MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl014MEN020F010.Location = New System.Drawing.Point(133, 147)
        Me.lbl014MEN020F010.Name = "lbl014MEN020F010"
        Me.lbl014MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl014MEN020F010.TabIndex = 0
        Me.lbl014MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl013MEN020F010
        '
        Me.lbl013MEN020F010.AutoEllipsis = True
        Me.lbl013MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl013MEN020F010.Location = New System.Drawing.Point(96, 147)
        Me.lbl013MEN020F010.Name = "lbl013MEN020F010"
        Me.lbl013MEN020F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl013MEN020F010.TabIndex = 0
        Me.lbl013MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn012MEN020F010
        '
        Me.btn012MEN020F010.ButtonText = "病  棟"
        Me.btn012MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn012MEN020F010.Location = New System.Drawing.Point(8, 145)
        Me.btn012MEN020F010.Name = "btn012MEN020F010"
        Me.btn012MEN020F010.Size = New System.Drawing.Size(85, 23)
        Me.btn012MEN020F010.TabIndex = 0
        Me.btn012MEN020F010.TabStop = False
        '
        'lbl008MEN020F010
        '
        Me.lbl008MEN020F010.AutoEllipsis = True
        Me.lbl008MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl008MEN020F010.Location = New System.Drawing.Point(133, 121)
        Me.lbl008MEN020F010.Name = "lbl008MEN020F010"
        Me.lbl008MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl008MEN020F010.TabIndex = 0
        Me.lbl008MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl007MEN020F010
        '
        Me.lbl007MEN020F010.AutoEllipsis = True
        Me.lbl007MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl007MEN020F010.Location = New System.Drawing.Point(96, 121)
        Me.lbl007MEN020F010.Name = "lbl007MEN020F010"
        Me.lbl007MEN020F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl007MEN020F010.TabIndex = 0
        Me.lbl007MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl006MEN020F010
        '
        Me.lbl006MEN020F010.Location = New System.Drawing.Point(15, 125)
        Me.lbl006MEN020F010.Name = "lbl006MEN020F010"
        Me.lbl006MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl006MEN020F010.TabIndex = 0
        Me.lbl006MEN020F010.Text = " 診療科"
        '
        'lbl003MEN020F010
        '
        Me.lbl003MEN020F010.AutoEllipsis = True
        Me.lbl003MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl003MEN020F010.Location = New System.Drawing.Point(201, 96)
        Me.lbl003MEN020F010.Name = "lbl003MEN020F010"
        Me.lbl003MEN020F010.Size = New System.Drawing.Size(31, 20)
        Me.lbl003MEN020F010.TabIndex = 0
        Me.lbl003MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl002MEN020F010
        '
        Me.lbl002MEN020F010.Location = New System.Drawing.Point(96, 98)
        Me.lbl002MEN020F010.Name = "lbl002MEN020F010"
        Me.lbl002MEN020F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl002MEN020F010.TabIndex = 0
        Me.lbl002MEN020F010.Text = "入退院歴番号"
        '
        'lbl001MEN020F010
        '
        Me.lbl001MEN020F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl001MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl001MEN020F010.ForeColor = System.Drawing.Color.Green
        Me.lbl001MEN020F010.Location = New System.Drawing.Point(14, 95)
        Me.lbl001MEN020F010.Name = "lbl001MEN020F010"
        Me.lbl001MEN020F010.Size = New System.Drawing.Size(74, 21)
        Me.lbl001MEN020F010.TabIndex = 0
        Me.lbl001MEN020F010.Text = "入退院"
        '
        'MEN020F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1052, 692)
        Me.Controls.Add(Me.lbl001MEN020F010)
        Me.Controls.Add(Me.lbl002MEN020F010)
        Me.Controls.Add(Me.lbl003MEN020F010)
        Me.Controls.Add(Me.lbl006MEN020F010)
        Me.Controls.Add(Me.lbl007MEN020F010)
        Me.Controls.Add(Me.lbl008MEN020F010)
        Me.Controls.Add(Me.btn012MEN020F010)
        Me.Controls.Add(Me.lbl013MEN020F010)
        Me.Controls.Add(Me.lbl014MEN020F010)
        Me.Controls.Add(Me.grp015MEN020F010)
        Me.Controls.Add(Me.lbl009MEN020F010)
        Me.Controls.Add(Me.lbl010MEN020F010)
        Me.Controls.Add(Me.lbl011MEN020F010)
        Me.Controls.Add(Me.pnl087MEN020F010)
        Me.Controls.Add(Me.lbl089MEN020F010)
        Me.Controls.Add(Me.txt090MEN020F010)
        Me.Controls.Add(Me.lbl091MEN020F010)
        Me.Controls.Add(Me.txt092MEN020F010)
        Me.Controls.Add(Me.lbl004MEN020F010)
        Me.Controls.Add(Me.lbl005MEN020F010)
        Me.Controls.Add(Me.grp020MEN020F010)
        Me.Controls.Add(Me.grp045MEN020F010)
        Me.Controls.Add(Me.grp426MEN020F010)
        Me.Controls.Add(Me.grp069MEN020F010)
        Me.Controls.Add(Me.grp076MEN020F010)
        Me.Controls.Add(Me.grp083MEN020F010)
        Me.Controls.Add(Me.grp427MEN020F010)
        Me.Controls.Add(Me.grp428MEN020F010)
        Me.Controls.Add(Me.tab105MEN020F010)
        Me.Name = "MEN020F010"
        Me.Text = "入退院"
        Me.Title = "入 退 院"
        Me.Controls.SetChildIndex(Me.tab105MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.grp428MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.grp427MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.grp083MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.grp076MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.grp069MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.grp426MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.grp045MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.grp020MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl005MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl004MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.txt092MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl091MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.txt090MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl089MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.pnl087MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl011MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl010MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl009MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.grp015MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl014MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl013MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.btn012MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl008MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl007MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl006MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl003MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl002MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.lbl001MEN020F010, 0)
        Me.Controls.SetChildIndex(Me.btn010MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn019MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F020, 0)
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
        Me.tab105MEN020F010.ResumeLayout(False)
        Me.tpg106MEN020F010.ResumeLayout(False)
        CType(Me.dgv126MEN020F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpg127MEN020F010.ResumeLayout(False)
        Me.tpg167MEN020F010.ResumeLayout(False)
        Me.tpg215MEN020F010.ResumeLayout(False)
        Me.tpg288MEN020F010.ResumeLayout(False)
        Me.tpg361MEN020F010.ResumeLayout(False)
        Me.grp428MEN020F010.ResumeLayout(False)
        Me.grp427MEN020F010.ResumeLayout(False)
        Me.grp083MEN020F010.ResumeLayout(False)
        Me.grp076MEN020F010.ResumeLayout(False)
        Me.grp069MEN020F010.ResumeLayout(False)
        Me.grp426MEN020F010.ResumeLayout(False)
        Me.grp045MEN020F010.ResumeLayout(False)
        Me.grp020MEN020F010.ResumeLayout(False)
        Me.pnl087MEN020F010.ResumeLayout(False)
        Me.grp015MEN020F010.ResumeLayout(False)
        Me.grp015MEN020F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
