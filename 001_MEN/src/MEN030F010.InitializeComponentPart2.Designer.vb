Partial Class MEN030F010
    Inherits MEN.MEN000F040

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        '
        'lbl030MEN030F010
        '
        Me.lbl030MEN030F010.Location = New System.Drawing.Point(117, 38)
        Me.lbl030MEN030F010.Name = "lbl030MEN030F010"
        Me.lbl030MEN030F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl030MEN030F010.TabIndex = 6
        Me.lbl030MEN030F010.Text = "歳"
        '
        'lbl029MEN030F010
        '
        Me.lbl029MEN030F010.AutoEllipsis = True
        Me.lbl029MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl029MEN030F010.Location = New System.Drawing.Point(80, 35)
        Me.lbl029MEN030F010.Name = "lbl029MEN030F010"
        Me.lbl029MEN030F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl029MEN030F010.TabIndex = 5
        Me.lbl029MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl028MEN030F010
        '
        Me.lbl028MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl028MEN030F010.Location = New System.Drawing.Point(7, 38)
        Me.lbl028MEN030F010.Name = "lbl028MEN030F010"
        Me.lbl028MEN030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl028MEN030F010.TabIndex = 4
        Me.lbl028MEN030F010.Text = "年  齢"
        Me.lbl028MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'msk027MEN030F010
        '
        Me.msk027MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk027MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk027MEN030F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk027MEN030F010.Location = New System.Drawing.Point(239, 10)
        Me.msk027MEN030F010.Mask = "99:99"
        Me.msk027MEN030F010.MaskMode = XCM.BT_Mask.Enm_MaskMode.Time
        Me.msk027MEN030F010.Name = "msk027MEN030F010"
        Me.msk027MEN030F010.ResetOnSpace = False
        Me.msk027MEN030F010.Size = New System.Drawing.Size(48, 22)
        Me.msk027MEN030F010.TabIndex = 3
        Me.msk027MEN030F010.ValidatingType = GetType(Date)
        '
        'lbl026MEN030F010
        '
        Me.lbl026MEN030F010.AutoSize = True
        Me.lbl026MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl026MEN030F010.Location = New System.Drawing.Point(201, 14)
        Me.lbl026MEN030F010.Name = "lbl026MEN030F010"
        Me.lbl026MEN030F010.Size = New System.Drawing.Size(41, 15)
        Me.lbl026MEN030F010.TabIndex = 2
        Me.lbl026MEN030F010.Text = "時刻"
        '
        'dte025MEN030F010
        '
        Me.dte025MEN030F010.DateValue = New Date(CType(0, Long))
        Me.dte025MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte025MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte025MEN030F010.Location = New System.Drawing.Point(80, 9)
        Me.dte025MEN030F010.Name = "dte025MEN030F010"
        Me.dte025MEN030F010.Size = New System.Drawing.Size(111, 24)
        Me.dte025MEN030F010.TabIndex = 1
        '
        'lbl024MEN030F010
        '
        Me.lbl024MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl024MEN030F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl024MEN030F010.Location = New System.Drawing.Point(7, 14)
        Me.lbl024MEN030F010.Name = "lbl024MEN030F010"
        Me.lbl024MEN030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl024MEN030F010.TabIndex = 0
        Me.lbl024MEN030F010.Text = "開始日"
        Me.lbl024MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grp050MEN030F010
        '
        Me.grp050MEN030F010.Controls.Add(Me.btn070MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.lbl069MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.cmb068MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.lbl067MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.lbl066MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.lbl065MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.cmb064MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.lbl063MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.lbl062MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.lbl061MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.lbl060MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.lbl059MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.lbl058MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.lbl057MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.lbl056MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.lbl055MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.msk054MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.lbl053MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.dte052MEN030F010)
        Me.grp050MEN030F010.Controls.Add(Me.lbl051MEN030F010)
        Me.grp050MEN030F010.Location = New System.Drawing.Point(351, 149)
        Me.grp050MEN030F010.Name = "grp050MEN030F010"
        Me.grp050MEN030F010.Size = New System.Drawing.Size(335, 108)
        Me.grp050MEN030F010.TabIndex = 17
        Me.grp050MEN030F010.TabStop = False
        '
        'btn070MEN030F010
        '
        Me.btn070MEN030F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn070MEN030F010.Location = New System.Drawing.Point(256, 81)
        Me.btn070MEN030F010.Name = "btn070MEN030F010"
        Me.btn070MEN030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn070MEN030F010.TabIndex = 19
        Me.btn070MEN030F010.TabStop = False
        Me.btn070MEN030F010.UseVisualStyleBackColor = True
        '
        'lbl069MEN030F010
        '
        Me.lbl069MEN030F010.AutoEllipsis = True
        Me.lbl069MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl069MEN030F010.Location = New System.Drawing.Point(117, 83)
        Me.lbl069MEN030F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl069MEN030F010.Name = "lbl069MEN030F010"
        Me.lbl069MEN030F010.Size = New System.Drawing.Size(130, 20)
        Me.lbl069MEN030F010.TabIndex = 18
        Me.lbl069MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb068MEN030F010
        '
        Me.cmb068MEN030F010.ColWidths = New String() {"2", "20"}
        Me.cmb068MEN030F010.DisplayMember = "OUT_HSP_OUTCOME_CD"
        Me.cmb068MEN030F010.DisplayMemberEx = "OUT_HSP_OUTCOME_NM"
        Me.cmb068MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb068MEN030F010.DropDownWidth = 188
        Me.cmb068MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb068MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb068MEN030F010.LinkControl = "lbl069MEN030F010"
        Me.cmb068MEN030F010.Location = New System.Drawing.Point(70, 82)
        Me.cmb068MEN030F010.MaxLength = 2
        Me.cmb068MEN030F010.Name = "cmb068MEN030F010"
        Me.cmb068MEN030F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb068MEN030F010.TabIndex = 17
        Me.cmb068MEN030F010.ValueMember = "OUT_HSP_OUTCOME_CD"
        '
        'lbl067MEN030F010
        '
        Me.lbl067MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl067MEN030F010.Location = New System.Drawing.Point(6, 86)
        Me.lbl067MEN030F010.Name = "lbl067MEN030F010"
        Me.lbl067MEN030F010.Size = New System.Drawing.Size(59, 15)
        Me.lbl067MEN030F010.TabIndex = 16
        Me.lbl067MEN030F010.Text = "転  帰"
        '
        'lbl066MEN030F010
        '
        Me.lbl066MEN030F010.AutoEllipsis = True
        Me.lbl066MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl066MEN030F010.Location = New System.Drawing.Point(272, 59)
        Me.lbl066MEN030F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl066MEN030F010.Name = "lbl066MEN030F010"
        Me.lbl066MEN030F010.Size = New System.Drawing.Size(55, 20)
        Me.lbl066MEN030F010.TabIndex = 15
        Me.lbl066MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl065MEN030F010
        '
        Me.lbl065MEN030F010.AutoEllipsis = True
        Me.lbl065MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl065MEN030F010.Location = New System.Drawing.Point(117, 59)
        Me.lbl065MEN030F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl065MEN030F010.Name = "lbl065MEN030F010"
        Me.lbl065MEN030F010.Size = New System.Drawing.Size(151, 20)
        Me.lbl065MEN030F010.TabIndex = 14
        Me.lbl065MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb064MEN030F010
        '
        Me.cmb064MEN030F010.ColWidths = New String() {"2", "20"}
        Me.cmb064MEN030F010.ComboTbl = XCM.BT_MultiComboBox.Enum_ComboTbl.OUT_HSP_CNL_Mst
        Me.cmb064MEN030F010.DisplayMember = "OUT_HSP_CNL_CD"
        Me.cmb064MEN030F010.DisplayMemberEx = "OUT_HSP_CNL_NM"
        Me.cmb064MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb064MEN030F010.DropDownWidth = 188
        Me.cmb064MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb064MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb064MEN030F010.LinkControl = "lbl065MEN030F010"
        Me.cmb064MEN030F010.Location = New System.Drawing.Point(70, 58)
        Me.cmb064MEN030F010.MaxLength = 2
        Me.cmb064MEN030F010.Name = "cmb064MEN030F010"
        Me.cmb064MEN030F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb064MEN030F010.TabIndex = 13
        Me.cmb064MEN030F010.ValueMember = "OUT_HSP_CNL_CD"
        '
        'lbl063MEN030F010
        '
        Me.lbl063MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl063MEN030F010.ForeColor = System.Drawing.Color.Red
        Me.lbl063MEN030F010.Location = New System.Drawing.Point(6, 62)
        Me.lbl063MEN030F010.Name = "lbl063MEN030F010"
        Me.lbl063MEN030F010.Size = New System.Drawing.Size(59, 15)
        Me.lbl063MEN030F010.TabIndex = 12
        Me.lbl063MEN030F010.Text = "経  路"
        '
        'lbl062MEN030F010
        '
        Me.lbl062MEN030F010.AutoSize = True
        Me.lbl062MEN030F010.Location = New System.Drawing.Point(264, 38)
        Me.lbl062MEN030F010.Name = "lbl062MEN030F010"
        Me.lbl062MEN030F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl062MEN030F010.TabIndex = 11
        Me.lbl062MEN030F010.Text = ")"
        '
        'lbl061MEN030F010
        '
        Me.lbl061MEN030F010.AutoEllipsis = True
        Me.lbl061MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl061MEN030F010.Location = New System.Drawing.Point(227, 35)
        Me.lbl061MEN030F010.Name = "lbl061MEN030F010"
        Me.lbl061MEN030F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl061MEN030F010.TabIndex = 10
        Me.lbl061MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl060MEN030F010
        '
        Me.lbl060MEN030F010.AutoSize = True
        Me.lbl060MEN030F010.Location = New System.Drawing.Point(209, 38)
        Me.lbl060MEN030F010.Name = "lbl060MEN030F010"
        Me.lbl060MEN030F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl060MEN030F010.TabIndex = 9
        Me.lbl060MEN030F010.Text = "("
        '
        'lbl059MEN030F010
        '
        Me.lbl059MEN030F010.AutoSize = True
        Me.lbl059MEN030F010.Location = New System.Drawing.Point(167, 38)
        Me.lbl059MEN030F010.Name = "lbl059MEN030F010"
        Me.lbl059MEN030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl059MEN030F010.TabIndex = 8
        Me.lbl059MEN030F010.Text = "ヶ月"
        '
        'lbl058MEN030F010
        '
        Me.lbl058MEN030F010.AutoEllipsis = True
        Me.lbl058MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl058MEN030F010.Location = New System.Drawing.Point(130, 35)
        Me.lbl058MEN030F010.Name = "lbl058MEN030F010"
        Me.lbl058MEN030F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl058MEN030F010.TabIndex = 7
        Me.lbl058MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl057MEN030F010
        '
        Me.lbl057MEN030F010.AutoSize = True
        Me.lbl057MEN030F010.Location = New System.Drawing.Point(104, 38)
        Me.lbl057MEN030F010.Name = "lbl057MEN030F010"
        Me.lbl057MEN030F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl057MEN030F010.TabIndex = 6
        Me.lbl057MEN030F010.Text = "歳"
        '
        'lbl056MEN030F010
        '
        Me.lbl056MEN030F010.AutoEllipsis = True
        Me.lbl056MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl056MEN030F010.Location = New System.Drawing.Point(70, 35)
        Me.lbl056MEN030F010.Name = "lbl056MEN030F010"
        Me.lbl056MEN030F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl056MEN030F010.TabIndex = 5
        Me.lbl056MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl055MEN030F010
        '
        Me.lbl055MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl055MEN030F010.Location = New System.Drawing.Point(6, 38)
        Me.lbl055MEN030F010.Name = "lbl055MEN030F010"
        Me.lbl055MEN030F010.Size = New System.Drawing.Size(59, 15)
        Me.lbl055MEN030F010.TabIndex = 4
        Me.lbl055MEN030F010.Text = "年  齢"
        '
        'msk054MEN030F010
        '
        Me.msk054MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk054MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk054MEN030F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk054MEN030F010.Location = New System.Drawing.Point(226, 10)
        Me.msk054MEN030F010.Mask = "99:99"
        Me.msk054MEN030F010.MaskMode = XCM.BT_Mask.Enm_MaskMode.Time
        Me.msk054MEN030F010.Name = "msk054MEN030F010"
        Me.msk054MEN030F010.ResetOnSpace = False
        Me.msk054MEN030F010.Size = New System.Drawing.Size(48, 22)
        Me.msk054MEN030F010.TabIndex = 3
        Me.msk054MEN030F010.ValidatingType = GetType(Date)
        '
        'lbl053MEN030F010
        '
        Me.lbl053MEN030F010.AutoSize = True
        Me.lbl053MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl053MEN030F010.Location = New System.Drawing.Point(188, 14)
        Me.lbl053MEN030F010.Name = "lbl053MEN030F010"
        Me.lbl053MEN030F010.Size = New System.Drawing.Size(41, 15)
        Me.lbl053MEN030F010.TabIndex = 2
        Me.lbl053MEN030F010.Text = "時刻"
        '
        'dte052MEN030F010
        '
        Me.dte052MEN030F010.DateValue = New Date(CType(0, Long))
        Me.dte052MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte052MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte052MEN030F010.Location = New System.Drawing.Point(70, 9)
        Me.dte052MEN030F010.Name = "dte052MEN030F010"
        Me.dte052MEN030F010.Size = New System.Drawing.Size(111, 24)
        Me.dte052MEN030F010.TabIndex = 1
        '
        'lbl051MEN030F010
        '
        Me.lbl051MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl051MEN030F010.ForeColor = System.Drawing.Color.Red
        Me.lbl051MEN030F010.Location = New System.Drawing.Point(6, 14)
        Me.lbl051MEN030F010.Name = "lbl051MEN030F010"
        Me.lbl051MEN030F010.Size = New System.Drawing.Size(59, 15)
        Me.lbl051MEN030F010.TabIndex = 0
        Me.lbl051MEN030F010.Text = "終了日"
        '
        'grp071MEN030F010
        '
        Me.grp071MEN030F010.Controls.Add(Me.lbl075MEN030F010)
        Me.grp071MEN030F010.Controls.Add(Me.lbl074MEN030F010)
        Me.grp071MEN030F010.Controls.Add(Me.num073MEN030F010)
        Me.grp071MEN030F010.Controls.Add(Me.btn072MEN030F010)
        Me.grp071MEN030F010.Location = New System.Drawing.Point(422, 124)
        Me.grp071MEN030F010.Name = "grp071MEN030F010"
        Me.grp071MEN030F010.Size = New System.Drawing.Size(264, 33)
        Me.grp071MEN030F010.TabIndex = 18
        Me.grp071MEN030F010.TabStop = False
        '
        'lbl075MEN030F010
        '
        Me.lbl075MEN030F010.AutoSize = True
        Me.lbl075MEN030F010.Location = New System.Drawing.Point(214, 13)
        Me.lbl075MEN030F010.Name = "lbl075MEN030F010"
        Me.lbl075MEN030F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl075MEN030F010.TabIndex = 3
        Me.lbl075MEN030F010.Text = "有"
        '
        'lbl074MEN030F010
        '
        Me.lbl074MEN030F010.AutoSize = True
        Me.lbl074MEN030F010.Location = New System.Drawing.Point(203, 13)
        Me.lbl074MEN030F010.Name = "lbl074MEN030F010"
        Me.lbl074MEN030F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl074MEN030F010.TabIndex = 2
        Me.lbl074MEN030F010.Text = "/"
        '
        'num073MEN030F010
        '
        Me.num073MEN030F010.CommaFormat = True
        Me.num073MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num073MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num073MEN030F010.Location = New System.Drawing.Point(104, 9)
        Me.num073MEN030F010.Maximum = "999999999"
        Me.num073MEN030F010.MaxLength = 12
        Me.num073MEN030F010.Minimum = "-999999999"
        Me.num073MEN030F010.MinusFormat = True
        Me.num073MEN030F010.Name = "num073MEN030F010"
        Me.num073MEN030F010.Size = New System.Drawing.Size(97, 22)
        Me.num073MEN030F010.TabIndex = 1
        Me.num073MEN030F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn072MEN030F010
        '
        Me.btn072MEN030F010.ButtonText = "医療費合計"
        Me.btn072MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn072MEN030F010.Location = New System.Drawing.Point(7, 9)
        Me.btn072MEN030F010.Name = "btn072MEN030F010"
        Me.btn072MEN030F010.Size = New System.Drawing.Size(95, 23)
        Me.btn072MEN030F010.TabIndex = 0
        Me.btn072MEN030F010.TabStop = False
        '
        'btn076MEN030F010
        '
        Me.btn076MEN030F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn076MEN030F010.Location = New System.Drawing.Point(693, 133)
        Me.btn076MEN030F010.Name = "btn076MEN030F010"
        Me.btn076MEN030F010.Size = New System.Drawing.Size(113, 23)
        Me.btn076MEN030F010.TabIndex = 19
        Me.btn076MEN030F010.TabStop = False
        Me.btn076MEN030F010.Text = "ｸﾘﾆｶﾙﾊﾟｽ<0>"
        Me.btn076MEN030F010.UseVisualStyleBackColor = True
        '
        'grp077MEN030F010
        '
        Me.grp077MEN030F010.Controls.Add(Me.lbl083MEN030F010)
        Me.grp077MEN030F010.Controls.Add(Me.cmb082MEN030F010)
        Me.grp077MEN030F010.Controls.Add(Me.lbl081MEN030F010)
        Me.grp077MEN030F010.Controls.Add(Me.lbl080MEN030F010)
        Me.grp077MEN030F010.Controls.Add(Me.num079MEN030F010)
        Me.grp077MEN030F010.Controls.Add(Me.btn078MEN030F010)
        Me.grp077MEN030F010.Location = New System.Drawing.Point(686, 149)
        Me.grp077MEN030F010.Name = "grp077MEN030F010"
        Me.grp077MEN030F010.Size = New System.Drawing.Size(254, 59)
        Me.grp077MEN030F010.TabIndex = 20
        Me.grp077MEN030F010.TabStop = False
        '
        'lbl083MEN030F010
        '
        Me.lbl083MEN030F010.AutoEllipsis = True
        Me.lbl083MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl083MEN030F010.Location = New System.Drawing.Point(144, 34)
        Me.lbl083MEN030F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl083MEN030F010.Name = "lbl083MEN030F010"
        Me.lbl083MEN030F010.Size = New System.Drawing.Size(103, 20)
        Me.lbl083MEN030F010.TabIndex = 5
        Me.lbl083MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb082MEN030F010
        '
        Me.cmb082MEN030F010.ColWidths = New String() {"2", "20"}
        Me.cmb082MEN030F010.DisplayMember = "HSP_FORM_CD"
        Me.cmb082MEN030F010.DisplayMemberEx = "HSP_FORM_NM"
        Me.cmb082MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb082MEN030F010.DropDownWidth = 188
        Me.cmb082MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb082MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb082MEN030F010.LinkControl = "lbl083MEN030F010"
        Me.cmb082MEN030F010.Location = New System.Drawing.Point(97, 33)
        Me.cmb082MEN030F010.MaxLength = 2
        Me.cmb082MEN030F010.Name = "cmb082MEN030F010"
        Me.cmb082MEN030F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb082MEN030F010.TabIndex = 4
        Me.cmb082MEN030F010.ValueMember = "HSP_FORM_CD"
        '
        'lbl081MEN030F010
        '
        Me.lbl081MEN030F010.AutoSize = True
        Me.lbl081MEN030F010.Location = New System.Drawing.Point(12, 37)
        Me.lbl081MEN030F010.Name = "lbl081MEN030F010"
        Me.lbl081MEN030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl081MEN030F010.TabIndex = 3
        Me.lbl081MEN030F010.Text = "入院形態"
        '
        'lbl080MEN030F010
        '
        Me.lbl080MEN030F010.AutoSize = True
        Me.lbl080MEN030F010.Location = New System.Drawing.Point(163, 14)
        Me.lbl080MEN030F010.Name = "lbl080MEN030F010"
        Me.lbl080MEN030F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl080MEN030F010.TabIndex = 2
        Me.lbl080MEN030F010.Text = "日"
        '
        'num079MEN030F010
        '
        Me.num079MEN030F010.CommaFormat = True
        Me.num079MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num079MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num079MEN030F010.Location = New System.Drawing.Point(97, 10)
        Me.num079MEN030F010.Maximum = "99999"
        Me.num079MEN030F010.MaxLength = 5
        Me.num079MEN030F010.Minimum = "0"
        Me.num079MEN030F010.Name = "num079MEN030F010"
        Me.num079MEN030F010.Size = New System.Drawing.Size(64, 22)
        Me.num079MEN030F010.TabIndex = 1
        Me.num079MEN030F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn078MEN030F010
        '
        Me.btn078MEN030F010.ButtonText = "在院日数"
        Me.btn078MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn078MEN030F010.Location = New System.Drawing.Point(7, 10)
        Me.btn078MEN030F010.Name = "btn078MEN030F010"
        Me.btn078MEN030F010.Size = New System.Drawing.Size(85, 23)
        Me.btn078MEN030F010.TabIndex = 0
        Me.btn078MEN030F010.TabStop = False
        '
        'grp084MEN030F010
        '
        Me.grp084MEN030F010.Controls.Add(Me.lbl091MEN030F010)
        Me.grp084MEN030F010.Controls.Add(Me.num090MEN030F010)
        Me.grp084MEN030F010.Controls.Add(Me.lbl089MEN030F010)
        Me.grp084MEN030F010.Controls.Add(Me.lbl088MEN030F010)
        Me.grp084MEN030F010.Controls.Add(Me.num087MEN030F010)
        Me.grp084MEN030F010.Controls.Add(Me.lbl086MEN030F010)
        Me.grp084MEN030F010.Controls.Add(Me.btn085MEN030F010)
        Me.grp084MEN030F010.Location = New System.Drawing.Point(686, 200)
        Me.grp084MEN030F010.Name = "grp084MEN030F010"
        Me.grp084MEN030F010.Size = New System.Drawing.Size(254, 57)
        Me.grp084MEN030F010.TabIndex = 21
        Me.grp084MEN030F010.TabStop = False
        '
        'lbl091MEN030F010
        '
        Me.lbl091MEN030F010.AutoSize = True
        Me.lbl091MEN030F010.Location = New System.Drawing.Point(163, 36)
        Me.lbl091MEN030F010.Name = "lbl091MEN030F010"
        Me.lbl091MEN030F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl091MEN030F010.TabIndex = 6
        Me.lbl091MEN030F010.Text = "kg"
        '
        'num090MEN030F010
        '
        Me.num090MEN030F010.DecimalPlaces = 1
        Me.num090MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num090MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num090MEN030F010.Location = New System.Drawing.Point(97, 32)
        Me.num090MEN030F010.Maximum = "999.9"
        Me.num090MEN030F010.MaxLength = 5
        Me.num090MEN030F010.Minimum = "0"
        Me.num090MEN030F010.Name = "num090MEN030F010"
        Me.num090MEN030F010.Size = New System.Drawing.Size(64, 22)
        Me.num090MEN030F010.TabIndex = 5
        Me.num090MEN030F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl089MEN030F010
        '
        Me.lbl089MEN030F010.AutoSize = True
        Me.lbl089MEN030F010.Location = New System.Drawing.Point(44, 36)
        Me.lbl089MEN030F010.Name = "lbl089MEN030F010"
        Me.lbl089MEN030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl089MEN030F010.TabIndex = 4
        Me.lbl089MEN030F010.Text = "体重"
        '
        'lbl088MEN030F010
        '
        Me.lbl088MEN030F010.AutoSize = True
        Me.lbl088MEN030F010.Location = New System.Drawing.Point(163, 13)
        Me.lbl088MEN030F010.Name = "lbl088MEN030F010"
        Me.lbl088MEN030F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl088MEN030F010.TabIndex = 3
        Me.lbl088MEN030F010.Text = "cm"
        '
        'num087MEN030F010
        '
        Me.num087MEN030F010.DecimalPlaces = 1
        Me.num087MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num087MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num087MEN030F010.Location = New System.Drawing.Point(97, 9)
        Me.num087MEN030F010.Maximum = "999.9"
        Me.num087MEN030F010.MaxLength = 5
        Me.num087MEN030F010.Minimum = "0"
        Me.num087MEN030F010.Name = "num087MEN030F010"
        Me.num087MEN030F010.Size = New System.Drawing.Size(64, 22)
        Me.num087MEN030F010.TabIndex = 2
        Me.num087MEN030F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl086MEN030F010
        '
        Me.lbl086MEN030F010.AutoSize = True
        Me.lbl086MEN030F010.Location = New System.Drawing.Point(44, 13)
        Me.lbl086MEN030F010.Name = "lbl086MEN030F010"
        Me.lbl086MEN030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl086MEN030F010.TabIndex = 1
        Me.lbl086MEN030F010.Text = "身長"
        '
        'btn085MEN030F010
        '
        Me.btn085MEN030F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn085MEN030F010.Location = New System.Drawing.Point(7, 10)
        Me.btn085MEN030F010.Name = "btn085MEN030F010"
        Me.btn085MEN030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn085MEN030F010.TabIndex = 0
        Me.btn085MEN030F010.TabStop = False
        Me.btn085MEN030F010.UseVisualStyleBackColor = True
        '
        'grp092MEN030F010
        '
        Me.grp092MEN030F010.Controls.Add(Me.dte098MEN030F010)
        Me.grp092MEN030F010.Controls.Add(Me.btn097MEN030F010)
        Me.grp092MEN030F010.Controls.Add(Me.lbl096MEN030F010)
        Me.grp092MEN030F010.Controls.Add(Me.cmb095MEN030F010)
        Me.grp092MEN030F010.Controls.Add(Me.lbl094MEN030F010)
        Me.grp092MEN030F010.Controls.Add(Me.chk093MEN030F010)
        Me.grp092MEN030F010.Location = New System.Drawing.Point(351, 249)
        Me.grp092MEN030F010.Name = "grp092MEN030F010"
        Me.grp092MEN030F010.Size = New System.Drawing.Size(589, 36)
        Me.grp092MEN030F010.TabIndex = 22
        Me.grp092MEN030F010.TabStop = False
        '
        'dte098MEN030F010
        '
        Me.dte098MEN030F010.DateValue = New Date(CType(0, Long))
        Me.dte098MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte098MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte098MEN030F010.Location = New System.Drawing.Point(432, 10)
        Me.dte098MEN030F010.Name = "dte098MEN030F010"
        Me.dte098MEN030F010.Size = New System.Drawing.Size(111, 24)
        Me.dte098MEN030F010.TabIndex = 5
        '
        'btn097MEN030F010
        '
        Me.btn097MEN030F010.ButtonText = "前回退院日"
        Me.btn097MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn097MEN030F010.Location = New System.Drawing.Point(331, 10)
        Me.btn097MEN030F010.Name = "btn097MEN030F010"
        Me.btn097MEN030F010.Size = New System.Drawing.Size(95, 23)
        Me.btn097MEN030F010.TabIndex = 4
        Me.btn097MEN030F010.TabStop = False
        '
        'lbl096MEN030F010
        '
        Me.lbl096MEN030F010.AutoEllipsis = True
        Me.lbl096MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl096MEN030F010.Location = New System.Drawing.Point(243, 11)
        Me.lbl096MEN030F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl096MEN030F010.Name = "lbl096MEN030F010"
        Me.lbl096MEN030F010.Size = New System.Drawing.Size(80, 20)
        Me.lbl096MEN030F010.TabIndex = 3
        Me.lbl096MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb095MEN030F010
        '
        Me.cmb095MEN030F010.ColWidths = New String() {"2", "4"}
        Me.cmb095MEN030F010.DisplayMember = "SELF_OTHER_HSP_DIV_CD"
        Me.cmb095MEN030F010.DisplayMemberEx = "SELF_OTHER_HSP_DIV"
        Me.cmb095MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb095MEN030F010.DropDownWidth = 64
        Me.cmb095MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb095MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb095MEN030F010.LinkControl = "lbl096MEN030F010"
        Me.cmb095MEN030F010.Location = New System.Drawing.Point(196, 10)
        Me.cmb095MEN030F010.MaxLength = 2
        Me.cmb095MEN030F010.Name = "cmb095MEN030F010"
        Me.cmb095MEN030F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb095MEN030F010.TabIndex = 2
        Me.cmb095MEN030F010.ValueMember = "SELF_OTHER_HSP_DIV_CD"
        '
        'lbl094MEN030F010
        '
        Me.lbl094MEN030F010.AutoSize = True
        Me.lbl094MEN030F010.Location = New System.Drawing.Point(91, 13)
        Me.lbl094MEN030F010.Name = "lbl094MEN030F010"
        Me.lbl094MEN030F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl094MEN030F010.TabIndex = 1
        Me.lbl094MEN030F010.Text = "前回自他区分"
        '
        'chk093MEN030F010
        '
        Me.chk093MEN030F010.Checked = True
        Me.chk093MEN030F010.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk093MEN030F010.LinkControls = New String() {"cmb095MEN030F010", "btn097MEN030F010", "dte098MEN030F010", "lbl094MEN030F010", "lbl096MEN030F010"}
        Me.chk093MEN030F010.Location = New System.Drawing.Point(9, 12)
        Me.chk093MEN030F010.Name = "chk093MEN030F010"
        Me.chk093MEN030F010.Size = New System.Drawing.Size(74, 19)
        Me.chk093MEN030F010.TabIndex = 0
        Me.chk093MEN030F010.Text = "再入院"
        Me.chk093MEN030F010.UseVisualStyleBackColor = True
        '
        'grp099MEN030F010
        '
        Me.grp099MEN030F010.Controls.Add(Me.dte102MEN030F010)
        Me.grp099MEN030F010.Controls.Add(Me.btn101MEN030F010)
        Me.grp099MEN030F010.Controls.Add(Me.chk100MEN030F010)
        Me.grp099MEN030F010.Location = New System.Drawing.Point(351, 277)
        Me.grp099MEN030F010.Name = "grp099MEN030F010"
        Me.grp099MEN030F010.Size = New System.Drawing.Size(589, 36)
        Me.grp099MEN030F010.TabIndex = 23
        Me.grp099MEN030F010.TabStop = False
        '
        'dte102MEN030F010
        '
        Me.dte102MEN030F010.DateValue = New Date(CType(0, Long))
        Me.dte102MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte102MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte102MEN030F010.Location = New System.Drawing.Point(432, 10)
        Me.dte102MEN030F010.Name = "dte102MEN030F010"
        Me.dte102MEN030F010.Size = New System.Drawing.Size(111, 24)
        Me.dte102MEN030F010.TabIndex = 2
        '
        'btn101MEN030F010
        '
        Me.btn101MEN030F010.ButtonText = "同一疾患自院前回退院日"
        Me.btn101MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn101MEN030F010.Location = New System.Drawing.Point(231, 10)
        Me.btn101MEN030F010.Name = "btn101MEN030F010"
        Me.btn101MEN030F010.Size = New System.Drawing.Size(195, 23)
        Me.btn101MEN030F010.TabIndex = 1
        Me.btn101MEN030F010.TabStop = False
        '
        'chk100MEN030F010
        '
        Me.chk100MEN030F010.Checked = True
        Me.chk100MEN030F010.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk100MEN030F010.LinkControls = New String() {"dte102MEN030F010", "btn101MEN030F010"}
        Me.chk100MEN030F010.Location = New System.Drawing.Point(9, 13)
        Me.chk100MEN030F010.Name = "chk100MEN030F010"
        Me.chk100MEN030F010.Size = New System.Drawing.Size(170, 19)
        Me.chk100MEN030F010.TabIndex = 0
        Me.chk100MEN030F010.Text = "同一疾病自院再入院"
        Me.chk100MEN030F010.UseVisualStyleBackColor = True
        '
        'grp103MEN030F010
        '
        Me.grp103MEN030F010.Controls.Add(Me.dte122MEN030F010)
        Me.grp103MEN030F010.Controls.Add(Me.lbl121MEN030F010)
        Me.grp103MEN030F010.Controls.Add(Me.lbl120MEN030F010)
        Me.grp103MEN030F010.Controls.Add(Me.lbl119MEN030F010)
        Me.grp103MEN030F010.Controls.Add(Me.lbl118MEN030F010)
        Me.grp103MEN030F010.Controls.Add(Me.cmb117MEN030F010)
        Me.grp103MEN030F010.Controls.Add(Me.btn116MEN030F010)
        Me.grp103MEN030F010.Controls.Add(Me.lbl115MEN030F010)
        Me.grp103MEN030F010.Controls.Add(Me.cmb114MEN030F010)
        Me.grp103MEN030F010.Controls.Add(Me.lbl113MEN030F010)
        Me.grp103MEN030F010.Controls.Add(Me.lbl112MEN030F010)
        Me.grp103MEN030F010.Controls.Add(Me.cmb111MEN030F010)
        Me.grp103MEN030F010.Controls.Add(Me.lbl110MEN030F010)
        Me.grp103MEN030F010.Controls.Add(Me.lbl109MEN030F010)
        Me.grp103MEN030F010.Controls.Add(Me.cmb108MEN030F010)
        Me.grp103MEN030F010.Controls.Add(Me.lbl107MEN030F010)
        Me.grp103MEN030F010.Controls.Add(Me.lbl106MEN030F010)
        Me.grp103MEN030F010.Controls.Add(Me.cmb105MEN030F010)
        Me.grp103MEN030F010.Controls.Add(Me.lbl104MEN030F010)
        Me.grp103MEN030F010.Location = New System.Drawing.Point(940, 149)
        Me.grp103MEN030F010.Name = "grp103MEN030F010"
        Me.grp103MEN030F010.Size = New System.Drawing.Size(205, 164)
        Me.grp103MEN030F010.TabIndex = 24
        Me.grp103MEN030F010.TabStop = False
        '
        'dte122MEN030F010
        '
        Me.dte122MEN030F010.DateValue = New Date(CType(0, Long))
        Me.dte122MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte122MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte122MEN030F010.Location = New System.Drawing.Point(85, 134)
        Me.dte122MEN030F010.Name = "dte122MEN030F010"
        Me.dte122MEN030F010.Size = New System.Drawing.Size(111, 24)
        Me.dte122MEN030F010.TabIndex = 18
        '
        'lbl121MEN030F010
        '
        Me.lbl121MEN030F010.Location = New System.Drawing.Point(8, 138)
        Me.lbl121MEN030F010.Name = "lbl121MEN030F010"
        Me.lbl121MEN030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl121MEN030F010.TabIndex = 17
        Me.lbl121MEN030F010.Text = "初診日"
        Me.lbl121MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl120MEN030F010
        '
        Me.lbl120MEN030F010.Location = New System.Drawing.Point(179, 114)
        Me.lbl120MEN030F010.Name = "lbl120MEN030F010"
        Me.lbl120MEN030F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl120MEN030F010.TabIndex = 16
        Me.lbl120MEN030F010.Text = "有"
        '
        'lbl119MEN030F010
        '
        Me.lbl119MEN030F010.Location = New System.Drawing.Point(168, 114)
        Me.lbl119MEN030F010.Name = "lbl119MEN030F010"
        Me.lbl119MEN030F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl119MEN030F010.TabIndex = 15
        Me.lbl119MEN030F010.Text = "/"
        '
        'lbl118MEN030F010
        '
        Me.lbl118MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl118MEN030F010.Location = New System.Drawing.Point(125, 111)
        Me.lbl118MEN030F010.Name = "lbl118MEN030F010"
        Me.lbl118MEN030F010.Size = New System.Drawing.Size(39, 20)
        Me.lbl118MEN030F010.TabIndex = 14
        Me.lbl118MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb117MEN030F010
        '
        Me.cmb117MEN030F010.ColWidths = New String() {"1", "4"}
        Me.cmb117MEN030F010.DisplayMember = "CHK_CD"
        Me.cmb117MEN030F010.DisplayMemberEx = "CHK_NM"
        Me.cmb117MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb117MEN030F010.DropDownWidth = 57
        Me.cmb117MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb117MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb117MEN030F010.LinkControl = "lbl118MEN030F010"
        Me.cmb117MEN030F010.Location = New System.Drawing.Point(85, 110)
        Me.cmb117MEN030F010.MaxLength = 1
        Me.cmb117MEN030F010.Name = "cmb117MEN030F010"
        Me.cmb117MEN030F010.Size = New System.Drawing.Size(37, 23)
        Me.cmb117MEN030F010.TabIndex = 13
        Me.cmb117MEN030F010.ValueMember = "CHK_CD"
        '
        'btn116MEN030F010
        '
        Me.btn116MEN030F010.ButtonText = "対診"
        Me.btn116MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn116MEN030F010.Location = New System.Drawing.Point(6, 110)
        Me.btn116MEN030F010.Name = "btn116MEN030F010"
        Me.btn116MEN030F010.Size = New System.Drawing.Size(75, 23)
        Me.btn116MEN030F010.TabIndex = 12
        Me.btn116MEN030F010.TabStop = False
        '
        'lbl115MEN030F010
        '
        Me.lbl115MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl115MEN030F010.Location = New System.Drawing.Point(125, 86)
        Me.lbl115MEN030F010.Name = "lbl115MEN030F010"
        Me.lbl115MEN030F010.Size = New System.Drawing.Size(39, 20)
        Me.lbl115MEN030F010.TabIndex = 11
        Me.lbl115MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb114MEN030F010
        '
        Me.cmb114MEN030F010.ColWidths = New String() {"1", "4"}
        Me.cmb114MEN030F010.DisplayMember = "CHK_CD"
        Me.cmb114MEN030F010.DisplayMemberEx = "CHK_NM"
        Me.cmb114MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb114MEN030F010.DropDownWidth = 57
        Me.cmb114MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb114MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb114MEN030F010.LinkControl = "lbl115MEN030F010"
        Me.cmb114MEN030F010.Location = New System.Drawing.Point(85, 85)
        Me.cmb114MEN030F010.MaxLength = 1
        Me.cmb114MEN030F010.Name = "cmb114MEN030F010"
        Me.cmb114MEN030F010.Size = New System.Drawing.Size(37, 23)
        Me.cmb114MEN030F010.TabIndex = 10
        Me.cmb114MEN030F010.ValueMember = "CHK_CD"
        '
        'lbl113MEN030F010
        '
        Me.lbl113MEN030F010.Location = New System.Drawing.Point(8, 89)
        Me.lbl113MEN030F010.Name = "lbl113MEN030F010"
        Me.lbl113MEN030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl113MEN030F010.TabIndex = 9
        Me.lbl113MEN030F010.Text = "院内感染"
        '
        'lbl112MEN030F010
        '
        Me.lbl112MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl112MEN030F010.Location = New System.Drawing.Point(125, 61)
        Me.lbl112MEN030F010.Name = "lbl112MEN030F010"
        Me.lbl112MEN030F010.Size = New System.Drawing.Size(39, 20)
        Me.lbl112MEN030F010.TabIndex = 8
        Me.lbl112MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb111MEN030F010
        '
        Me.cmb111MEN030F010.ColWidths = New String() {"1", "4"}
        Me.cmb111MEN030F010.DisplayMember = "CHK_CD"
        Me.cmb111MEN030F010.DisplayMemberEx = "CHK_NM"
        Me.cmb111MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb111MEN030F010.DropDownWidth = 57
        Me.cmb111MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb111MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb111MEN030F010.LinkControl = "lbl112MEN030F010"
        Me.cmb111MEN030F010.Location = New System.Drawing.Point(85, 60)
        Me.cmb111MEN030F010.MaxLength = 1
        Me.cmb111MEN030F010.Name = "cmb111MEN030F010"
        Me.cmb111MEN030F010.Size = New System.Drawing.Size(37, 23)
    End Sub

End Class
