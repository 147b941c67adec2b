Partial Class MEN090F010
    Inherits MEN.MEN000F040

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'lbl126MEN090F010
        '
        Me.lbl126MEN090F010.Location = New System.Drawing.Point(576, 162)
        Me.lbl126MEN090F010.Name = "lbl126MEN090F010"
        Me.lbl126MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl126MEN090F010.TabIndex = 48
        Me.lbl126MEN090F010.Text = "補足2数値16"
        '
        'ctl125MEN090F010
        '
        Me.ctl125MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.NumberBox
        Me.ctl125MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl125MEN090F010.Location = New System.Drawing.Point(843, 132)
        Me.ctl125MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl125MEN090F010.Name = "ctl125MEN090F010"
        Me.ctl125MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl125MEN090F010.TabIndex = 47
        '
        'lbl124MEN090F010
        '
        Me.lbl124MEN090F010.AutoSize = True
        Me.lbl124MEN090F010.Location = New System.Drawing.Point(576, 136)
        Me.lbl124MEN090F010.Name = "lbl124MEN090F010"
        Me.lbl124MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl124MEN090F010.TabIndex = 46
        Me.lbl124MEN090F010.Text = "補足2ﾃｷｽﾄ20"
        '
        'ctl123MEN090F010
        '
        Me.ctl123MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.NumberBox
        Me.ctl123MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl123MEN090F010.Location = New System.Drawing.Point(843, 106)
        Me.ctl123MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl123MEN090F010.Name = "ctl123MEN090F010"
        Me.ctl123MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl123MEN090F010.TabIndex = 45
        '
        'lbl122MEN090F010
        '
        Me.lbl122MEN090F010.AutoSize = True
        Me.lbl122MEN090F010.Location = New System.Drawing.Point(576, 110)
        Me.lbl122MEN090F010.Name = "lbl122MEN090F010"
        Me.lbl122MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl122MEN090F010.TabIndex = 44
        Me.lbl122MEN090F010.Text = "補足2ﾃｷｽﾄ19"
        '
        'ctl121MEN090F010
        '
        Me.ctl121MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.NumberBox
        Me.ctl121MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl121MEN090F010.Location = New System.Drawing.Point(843, 80)
        Me.ctl121MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl121MEN090F010.Name = "ctl121MEN090F010"
        Me.ctl121MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl121MEN090F010.TabIndex = 43
        '
        'lbl120MEN090F010
        '
        Me.lbl120MEN090F010.AutoSize = True
        Me.lbl120MEN090F010.Location = New System.Drawing.Point(576, 84)
        Me.lbl120MEN090F010.Name = "lbl120MEN090F010"
        Me.lbl120MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl120MEN090F010.TabIndex = 42
        Me.lbl120MEN090F010.Text = "補足2ﾃｷｽﾄ18"
        '
        'ctl119MEN090F010
        '
        Me.ctl119MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.NumberBox
        Me.ctl119MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl119MEN090F010.Location = New System.Drawing.Point(843, 54)
        Me.ctl119MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl119MEN090F010.Name = "ctl119MEN090F010"
        Me.ctl119MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl119MEN090F010.TabIndex = 41
        '
        'lbl118MEN090F010
        '
        Me.lbl118MEN090F010.AutoSize = True
        Me.lbl118MEN090F010.Location = New System.Drawing.Point(576, 58)
        Me.lbl118MEN090F010.Name = "lbl118MEN090F010"
        Me.lbl118MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl118MEN090F010.TabIndex = 40
        Me.lbl118MEN090F010.Text = "補足2ﾃｷｽﾄ17"
        '
        'ctl117MEN090F010
        '
        Me.ctl117MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.NumberBox
        Me.ctl117MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl117MEN090F010.Location = New System.Drawing.Point(843, 28)
        Me.ctl117MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl117MEN090F010.Name = "ctl117MEN090F010"
        Me.ctl117MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl117MEN090F010.TabIndex = 39
        '
        'lbl116MEN090F010
        '
        Me.lbl116MEN090F010.AutoSize = True
        Me.lbl116MEN090F010.Location = New System.Drawing.Point(576, 32)
        Me.lbl116MEN090F010.Name = "lbl116MEN090F010"
        Me.lbl116MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl116MEN090F010.TabIndex = 38
        Me.lbl116MEN090F010.Text = "補足2ﾃｷｽﾄ16"
        '
        'ctl115MEN090F010
        '
        Me.ctl115MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.DateBox
        Me.ctl115MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl115MEN090F010.Location = New System.Drawing.Point(293, 470)
        Me.ctl115MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl115MEN090F010.Name = "ctl115MEN090F010"
        Me.ctl115MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl115MEN090F010.TabIndex = 37
        '
        'lbl114MEN090F010
        '
        Me.lbl114MEN090F010.AutoSize = True
        Me.lbl114MEN090F010.Location = New System.Drawing.Point(26, 474)
        Me.lbl114MEN090F010.Name = "lbl114MEN090F010"
        Me.lbl114MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl114MEN090F010.TabIndex = 36
        Me.lbl114MEN090F010.Text = "補足2コンボ18"
        '
        'ctl113MEN090F010
        '
        Me.ctl113MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.DateBox
        Me.ctl113MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl113MEN090F010.Location = New System.Drawing.Point(293, 444)
        Me.ctl113MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl113MEN090F010.Name = "ctl113MEN090F010"
        Me.ctl113MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl113MEN090F010.TabIndex = 35
        '
        'lbl112MEN090F010
        '
        Me.lbl112MEN090F010.AutoSize = True
        Me.lbl112MEN090F010.Location = New System.Drawing.Point(26, 448)
        Me.lbl112MEN090F010.Name = "lbl112MEN090F010"
        Me.lbl112MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl112MEN090F010.TabIndex = 34
        Me.lbl112MEN090F010.Text = "補足2コンボ17"
        '
        'ctl111MEN090F010
        '
        Me.ctl111MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.DateBox
        Me.ctl111MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl111MEN090F010.Location = New System.Drawing.Point(293, 418)
        Me.ctl111MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl111MEN090F010.Name = "ctl111MEN090F010"
        Me.ctl111MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl111MEN090F010.TabIndex = 33
        '
        'lbl110MEN090F010
        '
        Me.lbl110MEN090F010.AutoSize = True
        Me.lbl110MEN090F010.Location = New System.Drawing.Point(26, 422)
        Me.lbl110MEN090F010.Name = "lbl110MEN090F010"
        Me.lbl110MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl110MEN090F010.TabIndex = 32
        Me.lbl110MEN090F010.Text = "補足2コンボ16"
        '
        'ctl109MEN090F010
        '
        Me.ctl109MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.DateBox
        Me.ctl109MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl109MEN090F010.Location = New System.Drawing.Point(293, 392)
        Me.ctl109MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl109MEN090F010.Name = "ctl109MEN090F010"
        Me.ctl109MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl109MEN090F010.TabIndex = 31
        '
        'lbl108MEN090F010
        '
        Me.lbl108MEN090F010.AutoSize = True
        Me.lbl108MEN090F010.Location = New System.Drawing.Point(26, 396)
        Me.lbl108MEN090F010.Name = "lbl108MEN090F010"
        Me.lbl108MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl108MEN090F010.TabIndex = 30
        Me.lbl108MEN090F010.Text = "補足2コンボ15"
        '
        'ctl107MEN090F010
        '
        Me.ctl107MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.DateBox
        Me.ctl107MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl107MEN090F010.Location = New System.Drawing.Point(293, 366)
        Me.ctl107MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl107MEN090F010.Name = "ctl107MEN090F010"
        Me.ctl107MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl107MEN090F010.TabIndex = 29
        '
        'lbl106MEN090F010
        '
        Me.lbl106MEN090F010.AutoSize = True
        Me.lbl106MEN090F010.Location = New System.Drawing.Point(26, 370)
        Me.lbl106MEN090F010.Name = "lbl106MEN090F010"
        Me.lbl106MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl106MEN090F010.TabIndex = 28
        Me.lbl106MEN090F010.Text = "補足2コンボ14"
        '
        'ctl105MEN090F010
        '
        Me.ctl105MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.DateBox
        Me.ctl105MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl105MEN090F010.Location = New System.Drawing.Point(293, 340)
        Me.ctl105MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl105MEN090F010.Name = "ctl105MEN090F010"
        Me.ctl105MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl105MEN090F010.TabIndex = 27
        '
        'lbl104MEN090F010
        '
        Me.lbl104MEN090F010.AutoSize = True
        Me.lbl104MEN090F010.Location = New System.Drawing.Point(26, 344)
        Me.lbl104MEN090F010.Name = "lbl104MEN090F010"
        Me.lbl104MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl104MEN090F010.TabIndex = 26
        Me.lbl104MEN090F010.Text = "補足2コンボ13"
        '
        'ctl103MEN090F010
        '
        Me.ctl103MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.TextBox
        Me.ctl103MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl103MEN090F010.Location = New System.Drawing.Point(293, 314)
        Me.ctl103MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl103MEN090F010.Name = "ctl103MEN090F010"
        Me.ctl103MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl103MEN090F010.TabIndex = 25
        '
        'lbl102MEN090F010
        '
        Me.lbl102MEN090F010.AutoSize = True
        Me.lbl102MEN090F010.Location = New System.Drawing.Point(26, 318)
        Me.lbl102MEN090F010.Name = "lbl102MEN090F010"
        Me.lbl102MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl102MEN090F010.TabIndex = 24
        Me.lbl102MEN090F010.Text = "補足2日付06"
        '
        'ctl101MEN090F010
        '
        Me.ctl101MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.TextBox
        Me.ctl101MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl101MEN090F010.Location = New System.Drawing.Point(293, 288)
        Me.ctl101MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl101MEN090F010.Name = "ctl101MEN090F010"
        Me.ctl101MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl101MEN090F010.TabIndex = 23
        '
        'lbl100MEN090F010
        '
        Me.lbl100MEN090F010.AutoSize = True
        Me.lbl100MEN090F010.Location = New System.Drawing.Point(26, 292)
        Me.lbl100MEN090F010.Name = "lbl100MEN090F010"
        Me.lbl100MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl100MEN090F010.TabIndex = 22
        Me.lbl100MEN090F010.Text = "補足2日付05"
        '
        'ctl099MEN090F010
        '
        Me.ctl099MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.CommonCode
        Me.ctl099MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl099MEN090F010.Location = New System.Drawing.Point(293, 262)
        Me.ctl099MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl099MEN090F010.Name = "ctl099MEN090F010"
        Me.ctl099MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl099MEN090F010.TabIndex = 21
        '
        'lbl098MEN090F010
        '
        Me.lbl098MEN090F010.AutoSize = True
        Me.lbl098MEN090F010.Location = New System.Drawing.Point(26, 266)
        Me.lbl098MEN090F010.Name = "lbl098MEN090F010"
        Me.lbl098MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl098MEN090F010.TabIndex = 20
        Me.lbl098MEN090F010.Text = "補足2数値15"
        '
        'ctl097MEN090F010
        '
        Me.ctl097MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.CommonCode
        Me.ctl097MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl097MEN090F010.Location = New System.Drawing.Point(293, 236)
        Me.ctl097MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl097MEN090F010.Name = "ctl097MEN090F010"
        Me.ctl097MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl097MEN090F010.TabIndex = 19
        '
        'lbl096MEN090F010
        '
        Me.lbl096MEN090F010.AutoSize = True
        Me.lbl096MEN090F010.Location = New System.Drawing.Point(26, 240)
        Me.lbl096MEN090F010.Name = "lbl096MEN090F010"
        Me.lbl096MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl096MEN090F010.TabIndex = 18
        Me.lbl096MEN090F010.Text = "補足2数値14"
        '
        'ctl095MEN090F010
        '
        Me.ctl095MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.CommonCode
        Me.ctl095MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl095MEN090F010.Location = New System.Drawing.Point(293, 210)
        Me.ctl095MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl095MEN090F010.Name = "ctl095MEN090F010"
        Me.ctl095MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl095MEN090F010.TabIndex = 17
        '
        'lbl094MEN090F010
        '
        Me.lbl094MEN090F010.AutoSize = True
        Me.lbl094MEN090F010.Location = New System.Drawing.Point(26, 214)
        Me.lbl094MEN090F010.Name = "lbl094MEN090F010"
        Me.lbl094MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl094MEN090F010.TabIndex = 16
        Me.lbl094MEN090F010.Text = "補足2数値13"
        '
        'ctl093MEN090F010
        '
        Me.ctl093MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.CommonCode
        Me.ctl093MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl093MEN090F010.Location = New System.Drawing.Point(293, 184)
        Me.ctl093MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl093MEN090F010.Name = "ctl093MEN090F010"
        Me.ctl093MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl093MEN090F010.TabIndex = 15
        '
        'lbl092MEN090F010
        '
        Me.lbl092MEN090F010.AutoSize = True
        Me.lbl092MEN090F010.Location = New System.Drawing.Point(26, 188)
        Me.lbl092MEN090F010.Name = "lbl092MEN090F010"
        Me.lbl092MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl092MEN090F010.TabIndex = 14
        Me.lbl092MEN090F010.Text = "補足2数値12"
        '
        'ctl091MEN090F010
        '
        Me.ctl091MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.CommonCode
        Me.ctl091MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl091MEN090F010.Location = New System.Drawing.Point(293, 158)
        Me.ctl091MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl091MEN090F010.Name = "ctl091MEN090F010"
        Me.ctl091MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl091MEN090F010.TabIndex = 13
        '
        'lbl090MEN090F010
        '
        Me.lbl090MEN090F010.AutoSize = True
        Me.lbl090MEN090F010.Location = New System.Drawing.Point(26, 162)
        Me.lbl090MEN090F010.Name = "lbl090MEN090F010"
        Me.lbl090MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl090MEN090F010.TabIndex = 12
        Me.lbl090MEN090F010.Text = "補足2数値11"
        '
        'ctl089MEN090F010
        '
        Me.ctl089MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.NumberBox
        Me.ctl089MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl089MEN090F010.Location = New System.Drawing.Point(293, 132)
        Me.ctl089MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl089MEN090F010.Name = "ctl089MEN090F010"
        Me.ctl089MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl089MEN090F010.TabIndex = 11
        '
        'lbl088MEN090F010
        '
        Me.lbl088MEN090F010.AutoSize = True
        Me.lbl088MEN090F010.Location = New System.Drawing.Point(26, 136)
        Me.lbl088MEN090F010.Name = "lbl088MEN090F010"
        Me.lbl088MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl088MEN090F010.TabIndex = 10
        Me.lbl088MEN090F010.Text = "補足2ﾃｷｽﾄ15"
        '
        'ctl087MEN090F010
        '
        Me.ctl087MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.NumberBox
        Me.ctl087MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl087MEN090F010.Location = New System.Drawing.Point(293, 106)
        Me.ctl087MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl087MEN090F010.Name = "ctl087MEN090F010"
        Me.ctl087MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl087MEN090F010.TabIndex = 9
        '
        'lbl086MEN090F010
        '
        Me.lbl086MEN090F010.AutoSize = True
        Me.lbl086MEN090F010.Location = New System.Drawing.Point(26, 110)
        Me.lbl086MEN090F010.Name = "lbl086MEN090F010"
        Me.lbl086MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl086MEN090F010.TabIndex = 8
        Me.lbl086MEN090F010.Text = "補足2ﾃｷｽﾄ14"
        '
        'ctl085MEN090F010
        '
        Me.ctl085MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.NumberBox
        Me.ctl085MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl085MEN090F010.Location = New System.Drawing.Point(293, 80)
        Me.ctl085MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl085MEN090F010.Name = "ctl085MEN090F010"
        Me.ctl085MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl085MEN090F010.TabIndex = 7
        '
        'lbl084MEN090F010
        '
        Me.lbl084MEN090F010.AutoSize = True
        Me.lbl084MEN090F010.Location = New System.Drawing.Point(26, 84)
        Me.lbl084MEN090F010.Name = "lbl084MEN090F010"
        Me.lbl084MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl084MEN090F010.TabIndex = 6
        Me.lbl084MEN090F010.Text = "補足2ﾃｷｽﾄ13"
        '
        'ctl083MEN090F010
        '
        Me.ctl083MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.NumberBox
        Me.ctl083MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl083MEN090F010.Location = New System.Drawing.Point(293, 54)
        Me.ctl083MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl083MEN090F010.Name = "ctl083MEN090F010"
        Me.ctl083MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl083MEN090F010.TabIndex = 5
        '
        'lbl082MEN090F010
        '
        Me.lbl082MEN090F010.AutoSize = True
        Me.lbl082MEN090F010.Location = New System.Drawing.Point(26, 58)
        Me.lbl082MEN090F010.Name = "lbl082MEN090F010"
        Me.lbl082MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl082MEN090F010.TabIndex = 4
        Me.lbl082MEN090F010.Text = "補足2ﾃｷｽﾄ12"
        '
        'ctl081MEN090F010
        '
        Me.ctl081MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.NumberBox
        Me.ctl081MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl081MEN090F010.Location = New System.Drawing.Point(293, 28)
        Me.ctl081MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl081MEN090F010.Name = "ctl081MEN090F010"
        Me.ctl081MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl081MEN090F010.TabIndex = 3
        '
        'lbl080MEN090F010
        '
        Me.lbl080MEN090F010.AutoSize = True
        Me.lbl080MEN090F010.Location = New System.Drawing.Point(26, 32)
        Me.lbl080MEN090F010.Name = "lbl080MEN090F010"
        Me.lbl080MEN090F010.Size = New System.Drawing.Size(95, 15)
        Me.lbl080MEN090F010.TabIndex = 2
        Me.lbl080MEN090F010.Text = "補足2ﾃｷｽﾄ11"
        '
        'lbl079MEN090F010
        '
        Me.lbl079MEN090F010.AutoSize = True
        Me.lbl079MEN090F010.Location = New System.Drawing.Point(570, 9)
        Me.lbl079MEN090F010.Name = "lbl079MEN090F010"
        Me.lbl079MEN090F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl079MEN090F010.TabIndex = 1
        Me.lbl079MEN090F010.Text = "項目名"
        '
        'lbl078MEN090F010
        '
        Me.lbl078MEN090F010.AutoSize = True
        Me.lbl078MEN090F010.Location = New System.Drawing.Point(20, 9)
        Me.lbl078MEN090F010.Name = "lbl078MEN090F010"
        Me.lbl078MEN090F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl078MEN090F010.TabIndex = 0
        Me.lbl078MEN090F010.Text = "項目名"
        '
        'spc296MEN090F010
        '
        Me.spc296MEN090F010.Location = New System.Drawing.Point(0, 0)
        Me.spc296MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.spc296MEN090F010.Name = "spc296MEN090F010"
        Me.spc296MEN090F010.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin272MEN090F010, Me.lin271MEN090F010, Me.lin270MEN090F010, Me.lin269MEN090F010, Me.lin268MEN090F010, Me.lin267MEN090F010, Me.lin266MEN090F010, Me.lin265MEN090F010, Me.lin264MEN090F010, Me.lin263MEN090F010, Me.lin262MEN090F010, Me.lin261MEN090F010, Me.lin260MEN090F010, Me.lin259MEN090F010, Me.lin258MEN090F010, Me.lin257MEN090F010, Me.lin256MEN090F010, Me.lin255MEN090F010, Me.lin254MEN090F010, Me.lin253MEN090F010, Me.lin252MEN090F010, Me.rct251MEN090F010})
        Me.spc296MEN090F010.Size = New System.Drawing.Size(1121, 500)
        Me.spc296MEN090F010.TabIndex = 74
        Me.spc296MEN090F010.TabStop = False
        '
        'lin272MEN090F010
        '
        Me.lin272MEN090F010.Enabled = False
        Me.lin272MEN090F010.Name = "lin272MEN090F010"
        Me.lin272MEN090F010.X1 = 8
        Me.lin272MEN090F010.X2 = 1108
        Me.lin272MEN090F010.Y1 = 468
        Me.lin272MEN090F010.Y2 = 468
        '
        'lin271MEN090F010
        '
        Me.lin271MEN090F010.Enabled = False
        Me.lin271MEN090F010.Name = "lin271MEN090F010"
        Me.lin271MEN090F010.X1 = 8
        Me.lin271MEN090F010.X2 = 1108
        Me.lin271MEN090F010.Y1 = 442
        Me.lin271MEN090F010.Y2 = 442
        '
        'lin270MEN090F010
        '
        Me.lin270MEN090F010.Enabled = False
        Me.lin270MEN090F010.Name = "lin270MEN090F010"
        Me.lin270MEN090F010.X1 = 8
        Me.lin270MEN090F010.X2 = 1108
        Me.lin270MEN090F010.Y1 = 416
        Me.lin270MEN090F010.Y2 = 416
        '
        'lin269MEN090F010
        '
        Me.lin269MEN090F010.Enabled = False
        Me.lin269MEN090F010.Name = "lin269MEN090F010"
        Me.lin269MEN090F010.X1 = 8
        Me.lin269MEN090F010.X2 = 1108
        Me.lin269MEN090F010.Y1 = 390
        Me.lin269MEN090F010.Y2 = 390
        '
        'lin268MEN090F010
        '
        Me.lin268MEN090F010.Enabled = False
        Me.lin268MEN090F010.Name = "lin268MEN090F010"
        Me.lin268MEN090F010.X1 = 8
        Me.lin268MEN090F010.X2 = 1108
        Me.lin268MEN090F010.Y1 = 364
        Me.lin268MEN090F010.Y2 = 364
        '
        'lin267MEN090F010
        '
        Me.lin267MEN090F010.Enabled = False
        Me.lin267MEN090F010.Name = "lin267MEN090F010"
        Me.lin267MEN090F010.X1 = 8
        Me.lin267MEN090F010.X2 = 1108
        Me.lin267MEN090F010.Y1 = 338
        Me.lin267MEN090F010.Y2 = 338
        '
        'lin266MEN090F010
        '
        Me.lin266MEN090F010.Enabled = False
        Me.lin266MEN090F010.Name = "lin266MEN090F010"
        Me.lin266MEN090F010.X1 = 8
        Me.lin266MEN090F010.X2 = 1108
        Me.lin266MEN090F010.Y1 = 312
        Me.lin266MEN090F010.Y2 = 312
        '
        'lin265MEN090F010
        '
        Me.lin265MEN090F010.Enabled = False
        Me.lin265MEN090F010.Name = "lin265MEN090F010"
        Me.lin265MEN090F010.X1 = 8
        Me.lin265MEN090F010.X2 = 1108
        Me.lin265MEN090F010.Y1 = 286
        Me.lin265MEN090F010.Y2 = 286
        '
        'lin264MEN090F010
        '
        Me.lin264MEN090F010.Enabled = False
        Me.lin264MEN090F010.Name = "lin264MEN090F010"
        Me.lin264MEN090F010.X1 = 8
        Me.lin264MEN090F010.X2 = 1108
        Me.lin264MEN090F010.Y1 = 260
        Me.lin264MEN090F010.Y2 = 260
        '
        'lin263MEN090F010
        '
        Me.lin263MEN090F010.Enabled = False
        Me.lin263MEN090F010.Name = "lin263MEN090F010"
        Me.lin263MEN090F010.X1 = 8
        Me.lin263MEN090F010.X2 = 1108
        Me.lin263MEN090F010.Y1 = 234
        Me.lin263MEN090F010.Y2 = 234
        '
        'lin262MEN090F010
        '
        Me.lin262MEN090F010.Enabled = False
        Me.lin262MEN090F010.Name = "lin262MEN090F010"
        Me.lin262MEN090F010.X1 = 8
        Me.lin262MEN090F010.X2 = 1108
        Me.lin262MEN090F010.Y1 = 208
        Me.lin262MEN090F010.Y2 = 208
        '
        'lin261MEN090F010
        '
        Me.lin261MEN090F010.Enabled = False
        Me.lin261MEN090F010.Name = "lin261MEN090F010"
        Me.lin261MEN090F010.X1 = 8
        Me.lin261MEN090F010.X2 = 1108
        Me.lin261MEN090F010.Y1 = 182
        Me.lin261MEN090F010.Y2 = 182
        '
        'lin260MEN090F010
        '
        Me.lin260MEN090F010.Enabled = False
        Me.lin260MEN090F010.Name = "lin260MEN090F010"
        Me.lin260MEN090F010.X1 = 8
        Me.lin260MEN090F010.X2 = 1108
        Me.lin260MEN090F010.Y1 = 156
        Me.lin260MEN090F010.Y2 = 156
        '
        'lin259MEN090F010
        '
        Me.lin259MEN090F010.Enabled = False
        Me.lin259MEN090F010.Name = "lin259MEN090F010"
        Me.lin259MEN090F010.X1 = 8
        Me.lin259MEN090F010.X2 = 1108
        Me.lin259MEN090F010.Y1 = 130
        Me.lin259MEN090F010.Y2 = 130
        '
        'lin258MEN090F010
        '
        Me.lin258MEN090F010.Enabled = False
        Me.lin258MEN090F010.Name = "lin258MEN090F010"
        Me.lin258MEN090F010.X1 = 8
        Me.lin258MEN090F010.X2 = 1108
        Me.lin258MEN090F010.Y1 = 104
        Me.lin258MEN090F010.Y2 = 104
        '
        'lin257MEN090F010
        '
        Me.lin257MEN090F010.Enabled = False
        Me.lin257MEN090F010.Name = "lin257MEN090F010"
        Me.lin257MEN090F010.X1 = 8
        Me.lin257MEN090F010.X2 = 1108
        Me.lin257MEN090F010.Y1 = 78
        Me.lin257MEN090F010.Y2 = 78
        '
        'lin256MEN090F010
        '
        Me.lin256MEN090F010.Enabled = False
        Me.lin256MEN090F010.Name = "lin256MEN090F010"
        Me.lin256MEN090F010.X1 = 8
        Me.lin256MEN090F010.X2 = 1108
        Me.lin256MEN090F010.Y1 = 52
        Me.lin256MEN090F010.Y2 = 52
        '
        'lin255MEN090F010
        '
        Me.lin255MEN090F010.Enabled = False
        Me.lin255MEN090F010.Name = "lin255MEN090F010"
        Me.lin255MEN090F010.X1 = 8
        Me.lin255MEN090F010.X2 = 1108
        Me.lin255MEN090F010.Y1 = 26
        Me.lin255MEN090F010.Y2 = 26
        '
        'lin254MEN090F010
        '
        Me.lin254MEN090F010.Enabled = False
        Me.lin254MEN090F010.Name = "lin254MEN090F010"
        Me.lin254MEN090F010.X1 = 833
        Me.lin254MEN090F010.X2 = 833
        Me.lin254MEN090F010.Y1 = 6
        Me.lin254MEN090F010.Y2 = 494
        '
        'lin253MEN090F010
        '
        Me.lin253MEN090F010.Enabled = False
        Me.lin253MEN090F010.Name = "lin253MEN090F010"
        Me.lin253MEN090F010.X1 = 558
        Me.lin253MEN090F010.X2 = 558
        Me.lin253MEN090F010.Y1 = 6
        Me.lin253MEN090F010.Y2 = 494
        '
        'lin252MEN090F010
        '
        Me.lin252MEN090F010.Enabled = False
        Me.lin252MEN090F010.Name = "lin252MEN090F010"
        Me.lin252MEN090F010.X1 = 283
        Me.lin252MEN090F010.X2 = 283
        Me.lin252MEN090F010.Y1 = 6
        Me.lin252MEN090F010.Y2 = 494
        '
        'rct251MEN090F010
        '
        Me.rct251MEN090F010.Enabled = False
        Me.rct251MEN090F010.Location = New System.Drawing.Point(8, 6)
        Me.rct251MEN090F010.Name = "rct251MEN090F010"
        Me.rct251MEN090F010.Size = New System.Drawing.Size(1100, 488)
        '
        'tpg152MEN090F010
        '
        Me.tpg152MEN090F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg152MEN090F010.Controls.Add(Me.ctl226MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl225MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl224MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl223MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl222MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl221MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl220MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl219MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl218MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl217MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl216MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl215MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl214MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl213MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl212MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl211MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl210MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl209MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl208MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl207MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl206MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl205MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl204MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl203MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl202MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl201MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl200MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl199MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl198MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl197MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl196MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl195MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl194MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl193MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl192MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl191MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl190MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl189MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl188MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl187MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl186MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl185MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl184MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl183MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl182MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl181MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl180MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl179MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl178MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl177MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl176MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl175MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl174MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl173MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl172MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl171MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl170MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl169MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl168MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl167MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl166MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl165MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl164MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl163MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl162MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl161MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl160MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl159MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl158MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl157MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.ctl156MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl155MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl154MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.lbl153MEN090F010)
        Me.tpg152MEN090F010.Controls.Add(Me.spc297MEN090F010)
        Me.tpg152MEN090F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg152MEN090F010.Name = "tpg152MEN090F010"
        Me.tpg152MEN090F010.Size = New System.Drawing.Size(1121, 501)
        Me.tpg152MEN090F010.TabIndex = 3
        Me.tpg152MEN090F010.Text = "　　補足2-3　　"
        '
        'ctl226MEN090F010
        '
        Me.ctl226MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.DateBox
        Me.ctl226MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl226MEN090F010.Location = New System.Drawing.Point(843, 470)
        Me.ctl226MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl226MEN090F010.Name = "ctl226MEN090F010"
        Me.ctl226MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl226MEN090F010.TabIndex = 73
        '
        'lbl225MEN090F010
        '
        Me.lbl225MEN090F010.AutoSize = True
        Me.lbl225MEN090F010.Location = New System.Drawing.Point(576, 474)
        Me.lbl225MEN090F010.Name = "lbl225MEN090F010"
        Me.lbl225MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl225MEN090F010.TabIndex = 72
        Me.lbl225MEN090F010.Text = "補足2コンボ36"
        '
        'ctl224MEN090F010
        '
        Me.ctl224MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.DateBox
        Me.ctl224MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl224MEN090F010.Location = New System.Drawing.Point(843, 444)
        Me.ctl224MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl224MEN090F010.Name = "ctl224MEN090F010"
        Me.ctl224MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl224MEN090F010.TabIndex = 71
        '
        'lbl223MEN090F010
        '
        Me.lbl223MEN090F010.AutoSize = True
        Me.lbl223MEN090F010.Location = New System.Drawing.Point(576, 448)
        Me.lbl223MEN090F010.Name = "lbl223MEN090F010"
        Me.lbl223MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl223MEN090F010.TabIndex = 70
        Me.lbl223MEN090F010.Text = "補足2コンボ35"
        '
        'ctl222MEN090F010
        '
        Me.ctl222MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.DateBox
        Me.ctl222MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl222MEN090F010.Location = New System.Drawing.Point(843, 418)
        Me.ctl222MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl222MEN090F010.Name = "ctl222MEN090F010"
        Me.ctl222MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl222MEN090F010.TabIndex = 69
        '
        'lbl221MEN090F010
        '
        Me.lbl221MEN090F010.AutoSize = True
        Me.lbl221MEN090F010.Location = New System.Drawing.Point(576, 422)
        Me.lbl221MEN090F010.Name = "lbl221MEN090F010"
        Me.lbl221MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl221MEN090F010.TabIndex = 68
        Me.lbl221MEN090F010.Text = "補足2コンボ34"
        '
        'ctl220MEN090F010
        '
        Me.ctl220MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.DateBox
        Me.ctl220MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl220MEN090F010.Location = New System.Drawing.Point(843, 392)
        Me.ctl220MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl220MEN090F010.Name = "ctl220MEN090F010"
        Me.ctl220MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl220MEN090F010.TabIndex = 67
        '
        'lbl219MEN090F010
        '
        Me.lbl219MEN090F010.AutoSize = True
        Me.lbl219MEN090F010.Location = New System.Drawing.Point(576, 396)
        Me.lbl219MEN090F010.Name = "lbl219MEN090F010"
        Me.lbl219MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl219MEN090F010.TabIndex = 66
        Me.lbl219MEN090F010.Text = "補足2コンボ33"
        '
        'ctl218MEN090F010
        '
        Me.ctl218MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.DateBox
        Me.ctl218MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl218MEN090F010.Location = New System.Drawing.Point(843, 366)
        Me.ctl218MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl218MEN090F010.Name = "ctl218MEN090F010"
        Me.ctl218MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl218MEN090F010.TabIndex = 65
        '
        'lbl217MEN090F010
        '
        Me.lbl217MEN090F010.AutoSize = True
        Me.lbl217MEN090F010.Location = New System.Drawing.Point(576, 370)
        Me.lbl217MEN090F010.Name = "lbl217MEN090F010"
        Me.lbl217MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl217MEN090F010.TabIndex = 64
        Me.lbl217MEN090F010.Text = "補足2コンボ32"
        '
        'ctl216MEN090F010
        '
        Me.ctl216MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.DateBox
        Me.ctl216MEN090F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ctl216MEN090F010.Location = New System.Drawing.Point(843, 340)
        Me.ctl216MEN090F010.Margin = New System.Windows.Forms.Padding(0)
        Me.ctl216MEN090F010.Name = "ctl216MEN090F010"
        Me.ctl216MEN090F010.Size = New System.Drawing.Size(252, 23)
        Me.ctl216MEN090F010.TabIndex = 63
        '
        'lbl215MEN090F010
        '
        Me.lbl215MEN090F010.AutoSize = True
        Me.lbl215MEN090F010.Location = New System.Drawing.Point(576, 344)
        Me.lbl215MEN090F010.Name = "lbl215MEN090F010"
        Me.lbl215MEN090F010.Size = New System.Drawing.Size(111, 15)
        Me.lbl215MEN090F010.TabIndex = 62
        Me.lbl215MEN090F010.Text = "補足2コンボ31"
        '
        'ctl214MEN090F010
        '
        Me.ctl214MEN090F010.ControlType = XCM.BT_MultiInput.Enum_ControlType.TextBox
    End Sub
End Class
