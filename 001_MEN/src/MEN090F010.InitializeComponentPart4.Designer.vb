Partial Class MEN090F010
    Inherits MEN000F040

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'ctl214MEN090F010
        '
        Me.ctl214MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl214MEN090F010.Location = New System.Drawing.Point(843, 314)
        Me.ctl214MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl214MEN090F010.Name = "ctl214MEN090F010"
        Me.ctl214MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl214MEN090F010.TabIndex = 61
        '
        'lbl213MEN090F010
        '
        Me.lbl213MEN090F010.AutoSize = True
        Me.lbl213MEN090F010.Location = New System.Drawing.Point(576, 318)
        Me.lbl213MEN090F010.Name = "lbl213MEN090F010"
        Me.lbl213MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl213MEN090F010.TabIndex = 60
        Me.lbl213MEN090F010.Text = "補足2日付12"
        '
        'ctl212MEN090F010
        '
        Me.ctl212MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiDate
        Me.ctl212MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl212MEN090F010.Location = New System.Drawing.Point(843, 288)
        Me.ctl212MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl212MEN090F010.Name = "ctl212MEN090F010"
        Me.ctl212MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl212MEN090F010.TabIndex = 59
        '
        'lbl211MEN090F010
        '
        Me.lbl211MEN090F010.AutoSize = True
        Me.lbl211MEN090F010.Location = New System.Drawing.Point(576, 292)
        Me.lbl211MEN090F010.Name = "lbl211MEN090F010"
        Me.lbl211MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl211MEN090F010.TabIndex = 58
        Me.lbl211MEN090F010.Text = "補足2日付11"
        '
        'ctl210MEN090F010
        '
        Me.ctl210MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiNumber
        Me.ctl210MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl210MEN090F010.Location = New System.Drawing.Point(843, 262)
        Me.ctl210MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl210MEN090F010.Name = "ctl210MEN090F010"
        Me.ctl210MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl210MEN090F010.TabIndex = 57
        '
        'lbl209MEN090F010
        '
        Me.lbl209MEN090F010.AutoSize = True
        Me.lbl209MEN090F010.Location = New System.Drawing.Point(576, 266)
        Me.lbl209MEN090F010.Name = "lbl209MEN090F010"
        Me.lbl209MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl209MEN090F010.TabIndex = 56
        Me.lbl209MEN090F010.Text = "補足2数値30"
        '
        'ctl208MEN090F010
        '
        Me.ctl208MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiNumber
        Me.ctl208MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl208MEN090F010.Location = New System.Drawing.Point(843, 236)
        Me.ctl208MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl208MEN090F010.Name = "ctl208MEN090F010"
        Me.ctl208MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl208MEN090F010.TabIndex = 55
        '
        'lbl207MEN090F010
        '
        Me.lbl207MEN090F010.AutoSize = True
        Me.lbl207MEN090F010.Location = New System.Drawing.Point(576, 240)
        Me.lbl207MEN090F010.Name = "lbl207MEN090F010"
        Me.lbl207MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl207MEN090F010.TabIndex = 54
        Me.lbl207MEN090F010.Text = "補足2数値29"
        '
        'ctl206MEN090F010
        '
        Me.ctl206MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiNumber
        Me.ctl206MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl206MEN090F010.Location = New System.Drawing.Point(843, 210)
        Me.ctl206MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl206MEN090F010.Name = "ctl206MEN090F010"
        Me.ctl206MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl206MEN090F010.TabIndex = 53
        '
        'lbl205MEN090F010
        '
        Me.lbl205MEN090F010.AutoSize = True
        Me.lbl205MEN090F010.Location = New System.Drawing.Point(576, 214)
        Me.lbl205MEN090F010.Name = "lbl205MEN090F010"
        Me.lbl205MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl205MEN090F010.TabIndex = 52
        Me.lbl205MEN090F010.Text = "補足2数値28"
        '
        'ctl204MEN090F010
        '
        Me.ctl204MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiNumber
        Me.ctl204MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl204MEN090F010.Location = New System.Drawing.Point(843, 184)
        Me.ctl204MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl204MEN090F010.Name = "ctl204MEN090F010"
        Me.ctl204MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl204MEN090F010.TabIndex = 51
        '
        'lbl203MEN090F010
        '
        Me.lbl203MEN090F010.AutoSize = True
        Me.lbl203MEN090F010.Location = New System.Drawing.Point(576, 188)
        Me.lbl203MEN090F010.Name = "lbl203MEN090F010"
        Me.lbl203MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl203MEN090F010.TabIndex = 50
        Me.lbl203MEN090F010.Text = "補足2数値27"
        '
        'ctl202MEN090F010
        '
        Me.ctl202MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiNumber
        Me.ctl202MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl202MEN090F010.Location = New System.Drawing.Point(843, 158)
        Me.ctl202MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl202MEN090F010.Name = "ctl202MEN090F010"
        Me.ctl202MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl202MEN090F010.TabIndex = 49
        '
        'lbl201MEN090F010
        '
        Me.lbl201MEN090F010.AutoSize = True
        Me.lbl201MEN090F010.Location = New System.Drawing.Point(576, 162)
        Me.lbl201MEN090F010.Name = "lbl201MEN090F010"
        Me.lbl201MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl201MEN090F010.TabIndex = 48
        Me.lbl201MEN090F010.Text = "補足2数値26"
        '
        'ctl200MEN090F010
        '
        Me.ctl200MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiText
        Me.ctl200MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl200MEN090F010.Location = New System.Drawing.Point(843, 132)
        Me.ctl200MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl200MEN090F010.Name = "ctl200MEN090F010"
        Me.ctl200MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl200MEN090F010.TabIndex = 47
        '
        'lbl199MEN090F010
        '
        Me.lbl199MEN090F010.AutoSize = True
        Me.lbl199MEN090F010.Location = New System.Drawing.Point(576, 136)
        Me.lbl199MEN090F010.Name = "lbl199MEN090F010"
        Me.lbl199MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl199MEN090F010.TabIndex = 46
        Me.lbl199MEN090F010.Text = "補足2ﾃｷｽﾄ30"
        '
        'ctl198MEN090F010
        '
        Me.ctl198MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiText
        Me.ctl198MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl198MEN090F010.Location = New System.Drawing.Point(843, 106)
        Me.ctl198MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl198MEN090F010.Name = "ctl198MEN090F010"
        Me.ctl198MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl198MEN090F010.TabIndex = 45
        '
        'lbl197MEN090F010
        '
        Me.lbl197MEN090F010.AutoSize = True
        Me.lbl197MEN090F010.Location = New System.Drawing.Point(576, 110)
        Me.lbl197MEN090F010.Name = "lbl197MEN090F010"
        Me.lbl197MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl197MEN090F010.TabIndex = 44
        Me.lbl197MEN090F010.Text = "補足2ﾃｷｽﾄ29"
        '
        'ctl196MEN090F010
        '
        Me.ctl196MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiText
        Me.ctl196MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl196MEN090F010.Location = New System.Drawing.Point(843, 80)
        Me.ctl196MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl196MEN090F010.Name = "ctl196MEN090F010"
        Me.ctl196MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl196MEN090F010.TabIndex = 43
        '
        'lbl195MEN090F010
        '
        Me.lbl195MEN090F010.AutoSize = True
        Me.lbl195MEN090F010.Location = New System.Drawing.Point(576, 84)
        Me.lbl195MEN090F010.Name = "lbl195MEN090F010"
        Me.lbl195MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl195MEN090F010.TabIndex = 42
        Me.lbl195MEN090F010.Text = "補足2ﾃｷｽﾄ28"
        '
        'ctl194MEN090F010
        '
        Me.ctl194MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiText
        Me.ctl194MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl194MEN090F010.Location = New System.Drawing.Point(843, 54)
        Me.ctl194MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl194MEN090F010.Name = "ctl194MEN090F010"
        Me.ctl194MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl194MEN090F010.TabIndex = 41
        '
        'lbl193MEN090F010
        '
        Me.lbl193MEN090F010.AutoSize = True
        Me.lbl193MEN090F010.Location = New System.Drawing.Point(576, 58)
        Me.lbl193MEN090F010.Name = "lbl193MEN090F010"
        Me.lbl193MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl193MEN090F010.TabIndex = 40
        Me.lbl193MEN090F010.Text = "補足2ﾃｷｽﾄ27"
        '
        'ctl192MEN090F010
        '
        Me.ctl192MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiText
        Me.ctl192MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl192MEN090F010.Location = New System.Drawing.Point(843, 28)
        Me.ctl192MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl192MEN090F010.Name = "ctl192MEN090F010"
        Me.ctl192MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl192MEN090F010.TabIndex = 39
        '
        'lbl191MEN090F010
        '
        Me.lbl191MEN090F010.AutoSize = True
        Me.lbl191MEN090F010.Location = New System.Drawing.Point(576, 32)
        Me.lbl191MEN090F010.Name = "lbl191MEN090F010"
        Me.lbl191MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl191MEN090F010.TabIndex = 38
        Me.lbl191MEN090F010.Text = "補足2ﾃｷｽﾄ26"
        '
        'ctl190MEN090F010
        '
        Me.ctl190MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiCombo
        Me.ctl190MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl190MEN090F010.Location = New System.Drawing.Point(293, 470)
        Me.ctl190MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl190MEN090F010.Name = "ctl190MEN090F010"
        Me.ctl190MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl190MEN090F010.TabIndex = 37
        '
        'lbl189MEN090F010
        '
        Me.lbl189MEN090F010.AutoSize = True
        Me.lbl189MEN090F010.Location = New System.Drawing.Point(26, 474)
        Me.lbl189MEN090F010.Name = "lbl189MEN090F010"
        Me.lbl189MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl189MEN090F010.TabIndex = 36
        Me.lbl189MEN090F010.Text = "補足2コンボ30"
        '
        'ctl188MEN090F010
        '
        Me.ctl188MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiCombo
        Me.ctl188MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl188MEN090F010.Location = New System.Drawing.Point(293, 444)
        Me.ctl188MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl188MEN090F010.Name = "ctl188MEN090F010"
        Me.ctl188MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl188MEN090F010.TabIndex = 35
        '
        'lbl187MEN090F010
        '
        Me.lbl187MEN090F010.AutoSize = True
        Me.lbl187MEN090F010.Location = New System.Drawing.Point(26, 448)
        Me.lbl187MEN090F010.Name = "lbl187MEN090F010"
        Me.lbl187MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl187MEN090F010.TabIndex = 34
        Me.lbl187MEN090F010.Text = "補足2コンボ29"
        '
        'ctl186MEN090F010
        '
        Me.ctl186MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiCombo
        Me.ctl186MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl186MEN090F010.Location = New System.Drawing.Point(293, 418)
        Me.ctl186MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl186MEN090F010.Name = "ctl186MEN090F010"
        Me.ctl186MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl186MEN090F010.TabIndex = 33
        '
        'lbl185MEN090F010
        '
        Me.lbl185MEN090F010.AutoSize = True
        Me.lbl185MEN090F010.Location = New System.Drawing.Point(26, 422)
        Me.lbl185MEN090F010.Name = "lbl185MEN090F010"
        Me.lbl185MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl185MEN090F010.TabIndex = 32
        Me.lbl185MEN090F010.Text = "補足2コンボ28"
        '
        'ctl184MEN090F010
        '
        Me.ctl184MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiCombo
        Me.ctl184MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl184MEN090F010.Location = New System.Drawing.Point(293, 392)
        Me.ctl184MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl184MEN090F010.Name = "ctl184MEN090F010"
        Me.ctl184MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl184MEN090F010.TabIndex = 31
        '
        'lbl183MEN090F010
        '
        Me.lbl183MEN090F010.AutoSize = True
        Me.lbl183MEN090F010.Location = New System.Drawing.Point(26, 396)
        Me.lbl183MEN090F010.Name = "lbl183MEN090F010"
        Me.lbl183MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl183MEN090F010.TabIndex = 30
        Me.lbl183MEN090F010.Text = "補足2コンボ27"
        '
        'ctl182MEN090F010
        '
        Me.ctl182MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiCombo
        Me.ctl182MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl182MEN090F010.Location = New System.Drawing.Point(293, 366)
        Me.ctl182MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl182MEN090F010.Name = "ctl182MEN090F010"
        Me.ctl182MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl182MEN090F010.TabIndex = 29
        '
        'lbl181MEN090F010
        '
        Me.lbl181MEN090F010.AutoSize = True
        Me.lbl181MEN090F010.Location = New System.Drawing.Point(26, 370)
        Me.lbl181MEN090F010.Name = "lbl181MEN090F010"
        Me.lbl181MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl181MEN090F010.TabIndex = 28
        Me.lbl181MEN090F010.Text = "補足2コンボ26"
        '
        'ctl180MEN090F010
        '
        Me.ctl180MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiCombo
        Me.ctl180MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl180MEN090F010.Location = New System.Drawing.Point(293, 340)
        Me.ctl180MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl180MEN090F010.Name = "ctl180MEN090F010"
        Me.ctl180MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl180MEN090F010.TabIndex = 27
        '
        'lbl179MEN090F010
        '
        Me.lbl179MEN090F010.AutoSize = True
        Me.lbl179MEN090F010.Location = New System.Drawing.Point(26, 344)
        Me.lbl179MEN090F010.Name = "lbl179MEN090F010"
        Me.lbl179MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl179MEN090F010.TabIndex = 26
        Me.lbl179MEN090F010.Text = "補足2コンボ25"
        '
        'ctl178MEN090F010
        '
        Me.ctl178MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiDate
        Me.ctl178MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl178MEN090F010.Location = New System.Drawing.Point(293, 314)
        Me.ctl178MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl178MEN090F010.Name = "ctl178MEN090F010"
        Me.ctl178MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl178MEN090F010.TabIndex = 25
        '
        'lbl177MEN090F010
        '
        Me.lbl177MEN090F010.AutoSize = True
        Me.lbl177MEN090F010.Location = New System.Drawing.Point(26, 318)
        Me.lbl177MEN090F010.Name = "lbl177MEN090F010"
        Me.lbl177MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl177MEN090F010.TabIndex = 24
        Me.lbl177MEN090F010.Text = "補足2日付10"
        '
        'ctl176MEN090F010
        '
        Me.ctl176MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiDate
        Me.ctl176MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl176MEN090F010.Location = New System.Drawing.Point(293, 288)
        Me.ctl176MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl176MEN090F010.Name = "ctl176MEN090F010"
        Me.ctl176MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl176MEN090F010.TabIndex = 23
        '
        'lbl175MEN090F010
        '
        Me.lbl175MEN090F010.AutoSize = True
        Me.lbl175MEN090F010.Location = New System.Drawing.Point(26, 292)
        Me.lbl175MEN090F010.Name = "lbl175MEN090F010"
        Me.lbl175MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl175MEN090F010.TabIndex = 22
        Me.lbl175MEN090F010.Text = "補足2日付09"
        '
        'ctl174MEN090F010
        '
        Me.ctl174MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiNumber
        Me.ctl174MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl174MEN090F010.Location = New System.Drawing.Point(293, 262)
        Me.ctl174MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl174MEN090F010.Name = "ctl174MEN090F010"
        Me.ctl174MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl174MEN090F010.TabIndex = 21
        '
        'lbl173MEN090F010
        '
        Me.lbl173MEN090F010.AutoSize = True
        Me.lbl173MEN090F010.Location = New System.Drawing.Point(26, 266)
        Me.lbl173MEN090F010.Name = "lbl173MEN090F010"
        Me.lbl173MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl173MEN090F010.TabIndex = 20
        Me.lbl173MEN090F010.Text = "補足2数値25"
        '
        'ctl172MEN090F010
        '
        Me.ctl172MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiNumber
        Me.ctl172MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl172MEN090F010.Location = New System.Drawing.Point(293, 236)
        Me.ctl172MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl172MEN090F010.Name = "ctl172MEN090F010"
        Me.ctl172MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl172MEN090F010.TabIndex = 19
        '
        'lbl171MEN090F010
        '
        Me.lbl171MEN090F010.AutoSize = True
        Me.lbl171MEN090F010.Location = New System.Drawing.Point(26, 240)
        Me.lbl171MEN090F010.Name = "lbl171MEN090F010"
        Me.lbl171MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl171MEN090F010.TabIndex = 18
        Me.lbl171MEN090F010.Text = "補足2数値24"
        '
        'ctl170MEN090F010
        '
        Me.ctl170MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiNumber
        Me.ctl170MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl170MEN090F010.Location = New System.Drawing.Point(293, 210)
        Me.ctl170MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl170MEN090F010.Name = "ctl170MEN090F010"
        Me.ctl170MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl170MEN090F010.TabIndex = 17
        '
        'lbl169MEN090F010
        '
        Me.lbl169MEN090F010.AutoSize = True
        Me.lbl169MEN090F010.Location = New System.Drawing.Point(26, 214)
        Me.lbl169MEN090F010.Name = "lbl169MEN090F010"
        Me.lbl169MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl169MEN090F010.TabIndex = 16
        Me.lbl169MEN090F010.Text = "補足2数値23"
        '
        'ctl168MEN090F010
        '
        Me.ctl168MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiNumber
        Me.ctl168MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl168MEN090F010.Location = New System.Drawing.Point(293, 184)
        Me.ctl168MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl168MEN090F010.Name = "ctl168MEN090F010"
        Me.ctl168MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl168MEN090F010.TabIndex = 15
        '
        'lbl167MEN090F010
        '
        Me.lbl167MEN090F010.AutoSize = True
        Me.lbl167MEN090F010.Location = New System.Drawing.Point(26, 188)
        Me.lbl167MEN090F010.Name = "lbl167MEN090F010"
        Me.lbl167MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl167MEN090F010.TabIndex = 14
        Me.lbl167MEN090F010.Text = "補足2数値22"
        '
        'ctl166MEN090F010
        '
        Me.ctl166MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiNumber
        Me.ctl166MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl166MEN090F010.Location = New System.Drawing.Point(293, 158)
        Me.ctl166MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl166MEN090F010.Name = "ctl166MEN090F010"
        Me.ctl166MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl166MEN090F010.TabIndex = 13
        '
        'lbl165MEN090F010
        '
        Me.lbl165MEN090F010.AutoSize = True
        Me.lbl165MEN090F010.Location = New System.Drawing.Point(26, 162)
        Me.lbl165MEN090F010.Name = "lbl165MEN090F010"
        Me.lbl165MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl165MEN090F010.TabIndex = 12
        Me.lbl165MEN090F010.Text = "補足2数値21"
        '
        'ctl164MEN090F010
        '
        Me.ctl164MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiText
        Me.ctl164MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl164MEN090F010.Location = New System.Drawing.Point(293, 132)
        Me.ctl164MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl164MEN090F010.Name = "ctl164MEN090F010"
        Me.ctl164MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl164MEN090F010.TabIndex = 11
        '
        'lbl163MEN090F010
        '
        Me.lbl163MEN090F010.AutoSize = True
        Me.lbl163MEN090F010.Location = New System.Drawing.Point(26, 136)
        Me.lbl163MEN090F010.Name = "lbl163MEN090F010"
        Me.lbl163MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl163MEN090F010.TabIndex = 10
        Me.lbl163MEN090F010.Text = "補足2ﾃｷｽﾄ25"
        '
        'ctl162MEN090F010
        '
        Me.ctl162MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiText
        Me.ctl162MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl162MEN090F010.Location = New System.Drawing.Point(293, 106)
        Me.ctl162MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl162MEN090F010.Name = "ctl162MEN090F010"
        Me.ctl162MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl162MEN090F010.TabIndex = 9
        '
        'lbl161MEN090F010
        '
        Me.lbl161MEN090F010.AutoSize = True
        Me.lbl161MEN090F010.Location = New System.Drawing.Point(26, 110)
        Me.lbl161MEN090F010.Name = "lbl161MEN090F010"
        Me.lbl161MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl161MEN090F010.TabIndex = 8
        Me.lbl161MEN090F010.Text = "補足2ﾃｷｽﾄ24"
        '
        'ctl160MEN090F010
        '
        Me.ctl160MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiText
        Me.ctl160MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl160MEN090F010.Location = New System.Drawing.Point(293, 80)
        Me.ctl160MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl160MEN090F010.Name = "ctl160MEN090F010"
        Me.ctl160MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl160MEN090F010.TabIndex = 7
        '
        'lbl159MEN090F010
        '
        Me.lbl159MEN090F010.AutoSize = True
        Me.lbl159MEN090F010.Location = New System.Drawing.Point(26, 84)
        Me.lbl159MEN090F010.Name = "lbl159MEN090F010"
        Me.lbl159MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl159MEN090F010.TabIndex = 6
        Me.lbl159MEN090F010.Text = "補足2ﾃｷｽﾄ23"
        '
        'ctl158MEN090F010
        '
        Me.ctl158MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiText
        Me.ctl158MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl158MEN090F010.Location = New System.Drawing.Point(293, 54)
        Me.ctl158MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl158MEN090F010.Name = "ctl158MEN090F010"
        Me.ctl158MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl158MEN090F010.TabIndex = 5
        '
        'lbl157MEN090F010
        '
        Me.lbl157MEN090F010.AutoSize = True
        Me.lbl157MEN090F010.Location = New System.Drawing.Point(26, 58)
        Me.lbl157MEN090F010.Name = "lbl157MEN090F010"
        Me.lbl157MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl157MEN090F010.TabIndex = 4
        Me.lbl157MEN090F010.Text = "補足2ﾃｷｽﾄ22"
        '
        'ctl156MEN090F010
        '
        Me.ctl156MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.btmiText
        Me.ctl156MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl156MEN090F010.Location = New System.Drawing.Point(293, 28)
        Me.ctl156MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl156MEN090F010.Name = "ctl156MEN090F010"
        Me.ctl156MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl156MEN090F010.TabIndex = 3
        '
        'lbl155MEN090F010
        '
        Me.lbl155MEN090F010.AutoSize = True
        Me.lbl155MEN090F010.Location = New System.Drawing.Point(26, 32)
        Me.lbl155MEN090F010.Name = "lbl155MEN090F010"
        Me.lbl155MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl155MEN090F010.TabIndex = 2
        Me.lbl155MEN090F010.Text = "補足2ﾃｷｽﾄ21"
        '
        'lbl154MEN090F010
        '
        Me.lbl154MEN090F010.AutoSize = True
        Me.lbl154MEN090F010.Location = New System.Drawing.Point(570, 9)
        Me.lbl154MEN090F010.Name = "lbl154MEN090F010"
        Me.lbl154MEN090F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl154MEN090F010.TabIndex = 1
        Me.lbl154MEN090F010.Text = "項目名"
        '
        'lbl153MEN090F010
        '
        Me.lbl153MEN090F010.AutoSize = True
        Me.lbl153MEN090F010.Location = New System.Drawing.Point(20, 9)
        Me.lbl153MEN090F010.Name = "lbl153MEN090F010"
        Me.lbl153MEN090F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl153MEN090F010.TabIndex = 0
        Me.lbl153MEN090F010.Text = "項目名"
        '
        'spc297MEN090F010
        '
        Me.spc297MEN090F010.Location = New System.Drawing.Point(0, 0)
        Me.spc297MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.spc297MEN090F010.Name = "spc297MEN090F010"
        Me.spc297MEN090F010.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin294MEN090F010, Me.lin293MEN090F010, Me.lin292MEN090F010, Me.lin291MEN090F010, Me.lin290MEN090F010, Me.lin289MEN090F010, Me.lin288MEN090F010, Me.lin287MEN090F010, Me.lin286MEN090F010, Me.lin285MEN090F010, Me.lin284MEN090F010, Me.lin283MEN090F010, Me.lin282MEN090F010, Me.lin281MEN090F010, Me.lin280MEN090F010, Me.lin279MEN090F010, Me.lin278MEN090F010, Me.lin277MEN090F010, Me.lin276MEN090F010, Me.lin275MEN090F010, Me.lin274MEN090F010, Me.rct273MEN090F010})
        Me.spc297MEN090F010.Size = New System.Drawing.Size(1121, 500)
        Me.spc297MEN090F010.TabIndex = 74
        Me.spc297MEN090F010.TabStop = False
        '
        'lin294MEN090F010
        '
        Me.lin294MEN090F010.Enabled = False
        Me.lin294MEN090F010.Name = "lin294MEN090F010"
        Me.lin294MEN090F010.X1 = 8
        Me.lin294MEN090F010.X2 = 1108
        Me.lin294MEN090F010.Y1 = 468
        Me.lin294MEN090F010.Y2 = 468
        '
        'lin293MEN090F010
        '
        Me.lin293MEN090F010.Enabled = False
        Me.lin293MEN090F010.Name = "lin293MEN090F010"
        Me.lin293MEN090F010.X1 = 8
        Me.lin293MEN090F010.X2 = 1108
        Me.lin293MEN090F010.Y1 = 442
        Me.lin293MEN090F010.Y2 = 442
        '
        'lin292MEN090F010
        '
        Me.lin292MEN090F010.Enabled = False
        Me.lin292MEN090F010.Name = "lin292MEN090F010"
        Me.lin292MEN090F010.X1 = 8
        Me.lin292MEN090F010.X2 = 1108
        Me.lin292MEN090F010.Y1 = 416
        Me.lin292MEN090F010.Y2 = 416
        '
        'lin291MEN090F010
        '
        Me.lin291MEN090F010.Enabled = False
        Me.lin291MEN090F010.Name = "lin291MEN090F010"
        Me.lin291MEN090F010.X1 = 8
        Me.lin291MEN090F010.X2 = 1108
        Me.lin291MEN090F010.Y1 = 390
        Me.lin291MEN090F010.Y2 = 390
        '
        'lin290MEN090F010
        '
        Me.lin290MEN090F010.Enabled = False
        Me.lin290MEN090F010.Name = "lin290MEN090F010"
        Me.lin290MEN090F010.X1 = 8
        Me.lin290MEN090F010.X2 = 1108
        Me.lin290MEN090F010.Y1 = 364
        Me.lin290MEN090F010.Y2 = 364
        '
        'lin289MEN090F010
        '
        Me.lin289MEN090F010.Enabled = False
        Me.lin289MEN090F010.Name = "lin289MEN090F010"
        Me.lin289MEN090F010.X1 = 8
        Me.lin289MEN090F010.X2 = 1108
        Me.lin289MEN090F010.Y1 = 338
        Me.lin289MEN090F010.Y2 = 338
        '
        'lin288MEN090F010
        '
        Me.lin288MEN090F010.Enabled = False
        Me.lin288MEN090F010.Name = "lin288MEN090F010"
        Me.lin288MEN090F010.X1 = 8
        Me.lin288MEN090F010.X2 = 1108
        Me.lin288MEN090F010.Y1 = 312
        Me.lin288MEN090F010.Y2 = 312
        '
        'lin287MEN090F010
        '
        Me.lin287MEN090F010.Enabled = False
        Me.lin287MEN090F010.Name = "lin287MEN090F010"
        Me.lin287MEN090F010.X1 = 8
        Me.lin287MEN090F010.X2 = 1108
        Me.lin287MEN090F010.Y1 = 286
        Me.lin287MEN090F010.Y2 = 286
        '
        'lin286MEN090F010
        '
        Me.lin286MEN090F010.Enabled = False
        Me.lin286MEN090F010.Name = "lin286MEN090F010"
        Me.lin286MEN090F010.X1 = 8
        Me.lin286MEN090F010.X2 = 1108
        Me.lin286MEN090F010.Y1 = 260
        Me.lin286MEN090F010.Y2 = 260
        '
        'lin285MEN090F010
        '
        Me.lin285MEN090F010.Enabled = False
        Me.lin285MEN090F010.Name = "lin285MEN090F010"
        Me.lin285MEN090F010.X1 = 8
        Me.lin285MEN090F010.X2 = 1108
        Me.lin285MEN090F010.Y1 = 234
        Me.lin285MEN090F010.Y2 = 234
        '
        'lin284MEN090F010
        '
        Me.lin284MEN090F010.Enabled = False
        Me.lin284MEN090F010.Name = "lin284MEN090F010"
        Me.lin284MEN090F010.X1 = 8
        Me.lin284MEN090F010.X2 = 1108
        Me.lin284MEN090F010.Y1 = 208
        Me.lin284MEN090F010.Y2 = 208
        '
        'lin283MEN090F010
        '
        Me.lin283MEN090F010.Enabled = False
        Me.lin283MEN090F010.Name = "lin283MEN090F010"
        Me.lin283MEN090F010.X1 = 8
        Me.lin283MEN090F010.X2 = 1108
        Me.lin283MEN090F010.Y1 = 182
        Me.lin283MEN090F010.Y2 = 182
        '
        'lin282MEN090F010
        '
        Me.lin282MEN090F010.Enabled = False
        Me.lin282MEN090F010.Name = "lin282MEN090F010"
        Me.lin282MEN090F010.X1 = 8
        Me.lin282MEN090F010.X2 = 1108
        Me.lin282MEN090F010.Y1 = 156
        Me.lin282MEN090F010.Y2 = 156
        '
        'lin281MEN090F010
        '
        Me.lin281MEN090F010.Enabled = False
        Me.lin281MEN090F010.Name = "lin281MEN090F010"
        Me.lin281MEN090F010.X1 = 8
        Me.lin281MEN090F010.X2 = 1108
        Me.lin281MEN090F010.Y1 = 130
        Me.lin281MEN090F010.Y2 = 130
        '
        'lin280MEN090F010
        '
        Me.lin280MEN090F010.Enabled = False
        Me.lin280MEN090F010.Name = "lin280MEN090F010"
        Me.lin280MEN090F010.X1 = 8
        Me.lin280MEN090F010.X2 = 1108
        Me.lin280MEN090F010.Y1 = 104
        Me.lin280MEN090F010.Y2 = 104
        '
        'lin279MEN090F010
        '
        Me.lin279MEN090F010.Enabled = False
        Me.lin279MEN090F010.Name = "lin279MEN090F010"
        Me.lin279MEN090F010.X1 = 8
        Me.lin279MEN090F010.X2 = 1108
        Me.lin279MEN090F010.Y1 = 78
        Me.lin279MEN090F010.Y2 = 78
        '
        'lin278MEN090F010
        '
        Me.lin278MEN090F010.Enabled = False
        Me.lin278MEN090F010.Name = "lin278MEN090F010"
        Me.lin278MEN090F010.X1 = 8
        Me.lin278MEN090F010.X2 = 1108
        Me.lin278MEN090F010.Y1 = 52
        Me.lin278MEN090F010.Y2 = 52
        '
        'lin277MEN090F010
        '
        Me.lin277MEN090F010.Enabled = False
        Me.lin277MEN090F010.Name = "lin277MEN090F010"
        Me.lin277MEN090F010.X1 = 8
        Me.lin277MEN090F010.X2 = 1108
        Me.lin277MEN090F010.Y1 = 26
        Me.lin277MEN090F010.Y2 = 26
        '
        'lin276MEN090F010
        '
        Me.lin276MEN090F010.Enabled = False
        Me.lin276MEN090F010.Name = "lin276MEN090F010"
        Me.lin276MEN090F010.X1 = 833
        Me.lin276MEN090F010.X2 = 833
        Me.lin276MEN090F010.Y1 = 6
        Me.lin276MEN090F010.Y2 = 494
        '
        'lin275MEN090F010
        '
        Me.lin275MEN090F010.Enabled = False
        Me.lin275MEN090F010.Name = "lin275MEN090F010"
        Me.lin275MEN090F010.X1 = 558
        Me.lin275MEN090F010.X2 = 558
        Me.lin275MEN090F010.Y1 = 6
        Me.lin275MEN090F010.Y2 = 494
        '
        'lin274MEN090F010
        '
        Me.lin274MEN090F010.Enabled = False
        Me.lin274MEN090F010.Name = "lin274MEN090F010"
        Me.lin274MEN090F010.X1 = 283
        Me.lin274MEN090F010.X2 = 283
        Me.lin274MEN090F010.Y1 = 6
        Me.lin274MEN090F010.Y2 = 494
        '
        'rct273MEN090F010
        '
        Me.rct273MEN090F010.Enabled = False
        Me.rct273MEN090F010.Location = New System.Drawing.Point(8, 6)
        Me.rct273MEN090F010.Name = "rct273MEN090F010"
        Me.rct273MEN090F010.Size = New System.Drawing.Size(1100, 488)
        '
        'lbl227MEN090F010
        '
        Me.lbl227MEN090F010.Location = New System.Drawing.Point(940, 648)
        Me.lbl227MEN090F010.Name = "lbl227MEN090F010"
        Me.lbl227MEN090F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl227MEN090F010.TabIndex = 3
        Me.lbl227MEN090F010.Text = "最終更新日"
        '
        'lbl228MEN090F010
        '
        Me.lbl228MEN090F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl228MEN090F010.Location = New System.Drawing.Point(1030, 645)
        Me.lbl228MEN090F010.Name = "lbl228MEN090F010"
        Me.lbl228MEN090F010.Size = New System.Drawing.Size(87, 21)
        Me.lbl228MEN090F010.TabIndex = 4
        Me.lbl228MEN090F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MEN090F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1168, 692)
        Me.Controls.Add(Me.lbl228MEN090F010)
        Me.Controls.Add(Me.lbl227MEN090F010)
        Me.Controls.Add(Me.tab001MEN090F010)
        Me.Name = "MEN090F010"
        Me.Text = "補足項目２情報"
        Me.Title = "補足２"
        Me.Controls.SetChildIndex(Me.tab001MEN090F010, 0)
        Me.Controls.SetChildIndex(Me.lbl227MEN090F010, 0)
        Me.Controls.SetChildIndex(Me.lbl228MEN090F010, 0)
        Me.Controls.SetChildIndex(Me.btn004MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn005MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F020, 0)
        Me.Controls.SetChildIndex(Me.btn012MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn025MEN000F040, 0)
        Me.Controls.SetChildIndex(Me.pnl026MEN000F040, 0)
        Me.pnl001MEN000F040.ResumeLayout(False)
        Me.pnl018MEN000F040.ResumeLayout(False)
        Me.pnl019MEN000F040.ResumeLayout(False)
        Me.pnl020MEN000F040.ResumeLayout(False)
        Me.pnl026MEN000F040.ResumeLayout(False)
        Me.pnl001MEN000F020.ResumeLayout(False)
        Me.pnl008MEN000F020.ResumeLayout(False)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab001MEN090F010.ResumeLayout(False)
        Me.tpg002MEN090F010.ResumeLayout(False)
        Me.tpg002MEN090F010.PerformLayout()
        Me.tpg077MEN090F010.ResumeLayout(False)
        Me.tpg077MEN090F010.PerformLayout()
        Me.tpg152MEN090F010.ResumeLayout(False)
        Me.tpg152MEN090F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
