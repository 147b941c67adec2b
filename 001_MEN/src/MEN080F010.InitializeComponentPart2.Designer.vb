Partial Class MEN080F010
    Inherits MEN.MEN000F040

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.chk124MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl123MEN080F010
        '
        Me.lbl123MEN080F010.AutoEllipsis = True
        Me.lbl123MEN080F010.Location = New System.Drawing.Point(884, 74)
        Me.lbl123MEN080F010.Name = "lbl123MEN080F010"
        Me.lbl123MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl123MEN080F010.TabIndex = 0
        Me.lbl123MEN080F010.Text = "補足1分類57"
        '
        'chk122MEN080F010
        '
        Me.chk122MEN080F010.AutoEllipsis = True
        Me.chk122MEN080F010.LinkControls = New String(-1) {}
        Me.chk122MEN080F010.Location = New System.Drawing.Point(991, 50)
        Me.chk122MEN080F010.Name = "chk122MEN080F010"
        Me.chk122MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk122MEN080F010.TabIndex = 56
        Me.chk122MEN080F010.Text = "補足1項目56"
        Me.chk122MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl121MEN080F010
        '
        Me.lbl121MEN080F010.AutoEllipsis = True
        Me.lbl121MEN080F010.Location = New System.Drawing.Point(884, 51)
        Me.lbl121MEN080F010.Name = "lbl121MEN080F010"
        Me.lbl121MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl121MEN080F010.TabIndex = 0
        Me.lbl121MEN080F010.Text = "補足1分類56"
        '
        'chk120MEN080F010
        '
        Me.chk120MEN080F010.AutoEllipsis = True
        Me.chk120MEN080F010.LinkControls = New String(-1) {}
        Me.chk120MEN080F010.Location = New System.Drawing.Point(991, 27)
        Me.chk120MEN080F010.Name = "chk120MEN080F010"
        Me.chk120MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk120MEN080F010.TabIndex = 55
        Me.chk120MEN080F010.Text = "補足1項目55"
        Me.chk120MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl119MEN080F010
        '
        Me.lbl119MEN080F010.AutoEllipsis = True
        Me.lbl119MEN080F010.Location = New System.Drawing.Point(884, 28)
        Me.lbl119MEN080F010.Name = "lbl119MEN080F010"
        Me.lbl119MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl119MEN080F010.TabIndex = 0
        Me.lbl119MEN080F010.Text = "補足1分類55"
        '
        'chk118MEN080F010
        '
        Me.chk118MEN080F010.AutoEllipsis = True
        Me.chk118MEN080F010.LinkControls = New String(-1) {}
        Me.chk118MEN080F010.Location = New System.Drawing.Point(697, 418)
        Me.chk118MEN080F010.Name = "chk118MEN080F010"
        Me.chk118MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk118MEN080F010.TabIndex = 54
        Me.chk118MEN080F010.Text = "補足1項目54"
        Me.chk118MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl117MEN080F010
        '
        Me.lbl117MEN080F010.AutoEllipsis = True
        Me.lbl117MEN080F010.Location = New System.Drawing.Point(590, 419)
        Me.lbl117MEN080F010.Name = "lbl117MEN080F010"
        Me.lbl117MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl117MEN080F010.TabIndex = 0
        Me.lbl117MEN080F010.Text = "補足1分類54"
        '
        'chk116MEN080F010
        '
        Me.chk116MEN080F010.AutoEllipsis = True
        Me.chk116MEN080F010.LinkControls = New String(-1) {}
        Me.chk116MEN080F010.Location = New System.Drawing.Point(697, 395)
        Me.chk116MEN080F010.Name = "chk116MEN080F010"
        Me.chk116MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk116MEN080F010.TabIndex = 53
        Me.chk116MEN080F010.Text = "補足1項目53"
        Me.chk116MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl115MEN080F010
        '
        Me.lbl115MEN080F010.AutoEllipsis = True
        Me.lbl115MEN080F010.Location = New System.Drawing.Point(590, 396)
        Me.lbl115MEN080F010.Name = "lbl115MEN080F010"
        Me.lbl115MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl115MEN080F010.TabIndex = 0
        Me.lbl115MEN080F010.Text = "補足1分類53"
        '
        'chk114MEN080F010
        '
        Me.chk114MEN080F010.AutoEllipsis = True
        Me.chk114MEN080F010.LinkControls = New String(-1) {}
        Me.chk114MEN080F010.Location = New System.Drawing.Point(697, 372)
        Me.chk114MEN080F010.Name = "chk114MEN080F010"
        Me.chk114MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk114MEN080F010.TabIndex = 52
        Me.chk114MEN080F010.Text = "補足1項目52"
        Me.chk114MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl113MEN080F010
        '
        Me.lbl113MEN080F010.AutoEllipsis = True
        Me.lbl113MEN080F010.Location = New System.Drawing.Point(590, 373)
        Me.lbl113MEN080F010.Name = "lbl113MEN080F010"
        Me.lbl113MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl113MEN080F010.TabIndex = 0
        Me.lbl113MEN080F010.Text = "補足1分類52"
        '
        'chk112MEN080F010
        '
        Me.chk112MEN080F010.AutoEllipsis = True
        Me.chk112MEN080F010.LinkControls = New String(-1) {}
        Me.chk112MEN080F010.Location = New System.Drawing.Point(697, 349)
        Me.chk112MEN080F010.Name = "chk112MEN080F010"
        Me.chk112MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk112MEN080F010.TabIndex = 51
        Me.chk112MEN080F010.Text = "補足1項目51"
        Me.chk112MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl111MEN080F010
        '
        Me.lbl111MEN080F010.AutoEllipsis = True
        Me.lbl111MEN080F010.Location = New System.Drawing.Point(590, 350)
        Me.lbl111MEN080F010.Name = "lbl111MEN080F010"
        Me.lbl111MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl111MEN080F010.TabIndex = 0
        Me.lbl111MEN080F010.Text = "補足1分類51"
        '
        'chk110MEN080F010
        '
        Me.chk110MEN080F010.AutoEllipsis = True
        Me.chk110MEN080F010.LinkControls = New String(-1) {}
        Me.chk110MEN080F010.Location = New System.Drawing.Point(697, 326)
        Me.chk110MEN080F010.Name = "chk110MEN080F010"
        Me.chk110MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk110MEN080F010.TabIndex = 50
        Me.chk110MEN080F010.Text = "補足1項目50"
        Me.chk110MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl109MEN080F010
        '
        Me.lbl109MEN080F010.AutoEllipsis = True
        Me.lbl109MEN080F010.Location = New System.Drawing.Point(590, 327)
        Me.lbl109MEN080F010.Name = "lbl109MEN080F010"
        Me.lbl109MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl109MEN080F010.TabIndex = 0
        Me.lbl109MEN080F010.Text = "補足1分類50"
        '
        'chk108MEN080F010
        '
        Me.chk108MEN080F010.AutoEllipsis = True
        Me.chk108MEN080F010.LinkControls = New String(-1) {}
        Me.chk108MEN080F010.Location = New System.Drawing.Point(697, 303)
        Me.chk108MEN080F010.Name = "chk108MEN080F010"
        Me.chk108MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk108MEN080F010.TabIndex = 49
        Me.chk108MEN080F010.Text = "補足1項目49"
        Me.chk108MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl107MEN080F010
        '
        Me.lbl107MEN080F010.AutoEllipsis = True
        Me.lbl107MEN080F010.Location = New System.Drawing.Point(590, 304)
        Me.lbl107MEN080F010.Name = "lbl107MEN080F010"
        Me.lbl107MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl107MEN080F010.TabIndex = 0
        Me.lbl107MEN080F010.Text = "補足1分類49"
        '
        'chk106MEN080F010
        '
        Me.chk106MEN080F010.AutoEllipsis = True
        Me.chk106MEN080F010.LinkControls = New String(-1) {}
        Me.chk106MEN080F010.Location = New System.Drawing.Point(697, 280)
        Me.chk106MEN080F010.Name = "chk106MEN080F010"
        Me.chk106MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk106MEN080F010.TabIndex = 48
        Me.chk106MEN080F010.Text = "補足1項目48"
        Me.chk106MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl105MEN080F010
        '
        Me.lbl105MEN080F010.AutoEllipsis = True
        Me.lbl105MEN080F010.Location = New System.Drawing.Point(590, 281)
        Me.lbl105MEN080F010.Name = "lbl105MEN080F010"
        Me.lbl105MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl105MEN080F010.TabIndex = 0
        Me.lbl105MEN080F010.Text = "補足1分類48"
        '
        'chk104MEN080F010
        '
        Me.chk104MEN080F010.AutoEllipsis = True
        Me.chk104MEN080F010.LinkControls = New String(-1) {}
        Me.chk104MEN080F010.Location = New System.Drawing.Point(697, 257)
        Me.chk104MEN080F010.Name = "chk104MEN080F010"
        Me.chk104MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk104MEN080F010.TabIndex = 47
        Me.chk104MEN080F010.Text = "補足1項目47"
        Me.chk104MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl103MEN080F010
        '
        Me.lbl103MEN080F010.AutoEllipsis = True
        Me.lbl103MEN080F010.Location = New System.Drawing.Point(590, 258)
        Me.lbl103MEN080F010.Name = "lbl103MEN080F010"
        Me.lbl103MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl103MEN080F010.TabIndex = 0
        Me.lbl103MEN080F010.Text = "補足1分類47"
        '
        'chk102MEN080F010
        '
        Me.chk102MEN080F010.AutoEllipsis = True
        Me.chk102MEN080F010.LinkControls = New String(-1) {}
        Me.chk102MEN080F010.Location = New System.Drawing.Point(697, 234)
        Me.chk102MEN080F010.Name = "chk102MEN080F010"
        Me.chk102MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk102MEN080F010.TabIndex = 46
        Me.chk102MEN080F010.Text = "補足1項目46"
        Me.chk102MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl101MEN080F010
        '
        Me.lbl101MEN080F010.AutoEllipsis = True
        Me.lbl101MEN080F010.Location = New System.Drawing.Point(590, 235)
        Me.lbl101MEN080F010.Name = "lbl101MEN080F010"
        Me.lbl101MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl101MEN080F010.TabIndex = 0
        Me.lbl101MEN080F010.Text = "補足1分類46"
        '
        'chk100MEN080F010
        '
        Me.chk100MEN080F010.AutoEllipsis = True
        Me.chk100MEN080F010.LinkControls = New String(-1) {}
        Me.chk100MEN080F010.Location = New System.Drawing.Point(697, 211)
        Me.chk100MEN080F010.Name = "chk100MEN080F010"
        Me.chk100MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk100MEN080F010.TabIndex = 45
        Me.chk100MEN080F010.Text = "補足1項目45"
        Me.chk100MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl099MEN080F010
        '
        Me.lbl099MEN080F010.AutoEllipsis = True
        Me.lbl099MEN080F010.Location = New System.Drawing.Point(590, 212)
        Me.lbl099MEN080F010.Name = "lbl099MEN080F010"
        Me.lbl099MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl099MEN080F010.TabIndex = 0
        Me.lbl099MEN080F010.Text = "補足1分類45"
        '
        'chk098MEN080F010
        '
        Me.chk098MEN080F010.AutoEllipsis = True
        Me.chk098MEN080F010.LinkControls = New String(-1) {}
        Me.chk098MEN080F010.Location = New System.Drawing.Point(697, 188)
        Me.chk098MEN080F010.Name = "chk098MEN080F010"
        Me.chk098MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk098MEN080F010.TabIndex = 44
        Me.chk098MEN080F010.Text = "補足1項目44"
        Me.chk098MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl097MEN080F010
        '
        Me.lbl097MEN080F010.AutoEllipsis = True
        Me.lbl097MEN080F010.Location = New System.Drawing.Point(590, 189)
        Me.lbl097MEN080F010.Name = "lbl097MEN080F010"
        Me.lbl097MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl097MEN080F010.TabIndex = 0
        Me.lbl097MEN080F010.Text = "補足1分類44"
        '
        'chk096MEN080F010
        '
        Me.chk096MEN080F010.AutoEllipsis = True
        Me.chk096MEN080F010.LinkControls = New String(-1) {}
        Me.chk096MEN080F010.Location = New System.Drawing.Point(697, 165)
        Me.chk096MEN080F010.Name = "chk096MEN080F010"
        Me.chk096MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk096MEN080F010.TabIndex = 43
        Me.chk096MEN080F010.Text = "補足1項目43"
        Me.chk096MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl095MEN080F010
        '
        Me.lbl095MEN080F010.AutoEllipsis = True
        Me.lbl095MEN080F010.Location = New System.Drawing.Point(590, 166)
        Me.lbl095MEN080F010.Name = "lbl095MEN080F010"
        Me.lbl095MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl095MEN080F010.TabIndex = 0
        Me.lbl095MEN080F010.Text = "補足1分類43"
        '
        'chk094MEN080F010
        '
        Me.chk094MEN080F010.AutoEllipsis = True
        Me.chk094MEN080F010.LinkControls = New String(-1) {}
        Me.chk094MEN080F010.Location = New System.Drawing.Point(697, 142)
        Me.chk094MEN080F010.Name = "chk094MEN080F010"
        Me.chk094MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk094MEN080F010.TabIndex = 42
        Me.chk094MEN080F010.Text = "補足1項目42"
        Me.chk094MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl093MEN080F010
        '
        Me.lbl093MEN080F010.AutoEllipsis = True
        Me.lbl093MEN080F010.Location = New System.Drawing.Point(590, 143)
        Me.lbl093MEN080F010.Name = "lbl093MEN080F010"
        Me.lbl093MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl093MEN080F010.TabIndex = 0
        Me.lbl093MEN080F010.Text = "補足1分類42"
        '
        'chk092MEN080F010
        '
        Me.chk092MEN080F010.AutoEllipsis = True
        Me.chk092MEN080F010.LinkControls = New String(-1) {}
        Me.chk092MEN080F010.Location = New System.Drawing.Point(697, 119)
        Me.chk092MEN080F010.Name = "chk092MEN080F010"
        Me.chk092MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk092MEN080F010.TabIndex = 41
        Me.chk092MEN080F010.Text = "補足1項目41"
        Me.chk092MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl091MEN080F010
        '
        Me.lbl091MEN080F010.AutoEllipsis = True
        Me.lbl091MEN080F010.Location = New System.Drawing.Point(590, 120)
        Me.lbl091MEN080F010.Name = "lbl091MEN080F010"
        Me.lbl091MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl091MEN080F010.TabIndex = 0
        Me.lbl091MEN080F010.Text = "補足1分類41"
        '
        'chk090MEN080F010
        '
        Me.chk090MEN080F010.AutoEllipsis = True
        Me.chk090MEN080F010.LinkControls = New String(-1) {}
        Me.chk090MEN080F010.Location = New System.Drawing.Point(697, 96)
        Me.chk090MEN080F010.Name = "chk090MEN080F010"
        Me.chk090MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk090MEN080F010.TabIndex = 40
        Me.chk090MEN080F010.Text = "補足1項目40"
        Me.chk090MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl089MEN080F010
        '
        Me.lbl089MEN080F010.AutoEllipsis = True
        Me.lbl089MEN080F010.Location = New System.Drawing.Point(590, 97)
        Me.lbl089MEN080F010.Name = "lbl089MEN080F010"
        Me.lbl089MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl089MEN080F010.TabIndex = 0
        Me.lbl089MEN080F010.Text = "補足1分類40"
        '
        'chk088MEN080F010
        '
        Me.chk088MEN080F010.AutoEllipsis = True
        Me.chk088MEN080F010.LinkControls = New String(-1) {}
        Me.chk088MEN080F010.Location = New System.Drawing.Point(697, 73)
        Me.chk088MEN080F010.Name = "chk088MEN080F010"
        Me.chk088MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk088MEN080F010.TabIndex = 39
        Me.chk088MEN080F010.Text = "補足1項目39"
        Me.chk088MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl087MEN080F010
        '
        Me.lbl087MEN080F010.AutoEllipsis = True
        Me.lbl087MEN080F010.Location = New System.Drawing.Point(590, 74)
        Me.lbl087MEN080F010.Name = "lbl087MEN080F010"
        Me.lbl087MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl087MEN080F010.TabIndex = 0
        Me.lbl087MEN080F010.Text = "補足1分類39"
        '
        'chk086MEN080F010
        '
        Me.chk086MEN080F010.AutoEllipsis = True
        Me.chk086MEN080F010.LinkControls = New String(-1) {}
        Me.chk086MEN080F010.Location = New System.Drawing.Point(697, 50)
        Me.chk086MEN080F010.Name = "chk086MEN080F010"
        Me.chk086MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk086MEN080F010.TabIndex = 38
        Me.chk086MEN080F010.Text = "補足1項目38"
        Me.chk086MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl085MEN080F010
        '
        Me.lbl085MEN080F010.AutoEllipsis = True
        Me.lbl085MEN080F010.Location = New System.Drawing.Point(590, 51)
        Me.lbl085MEN080F010.Name = "lbl085MEN080F010"
        Me.lbl085MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl085MEN080F010.TabIndex = 0
        Me.lbl085MEN080F010.Text = "補足1分類38"
        '
        'chk084MEN080F010
        '
        Me.chk084MEN080F010.AutoEllipsis = True
        Me.chk084MEN080F010.LinkControls = New String(-1) {}
        Me.chk084MEN080F010.Location = New System.Drawing.Point(697, 27)
        Me.chk084MEN080F010.Name = "chk084MEN080F010"
        Me.chk084MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk084MEN080F010.TabIndex = 37
        Me.chk084MEN080F010.Text = "補足1項目37"
        Me.chk084MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl083MEN080F010
        '
        Me.lbl083MEN080F010.AutoEllipsis = True
        Me.lbl083MEN080F010.Location = New System.Drawing.Point(590, 28)
        Me.lbl083MEN080F010.Name = "lbl083MEN080F010"
        Me.lbl083MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl083MEN080F010.TabIndex = 0
        Me.lbl083MEN080F010.Text = "補足1分類37"
        '
        'chk082MEN080F010
        '
        Me.chk082MEN080F010.AutoEllipsis = True
        Me.chk082MEN080F010.LinkControls = New String(-1) {}
        Me.chk082MEN080F010.Location = New System.Drawing.Point(403, 418)
        Me.chk082MEN080F010.Name = "chk082MEN080F010"
        Me.chk082MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk082MEN080F010.TabIndex = 36
        Me.chk082MEN080F010.Text = "補足1項目36"
        Me.chk082MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl081MEN080F010
        '
        Me.lbl081MEN080F010.AutoEllipsis = True
        Me.lbl081MEN080F010.Location = New System.Drawing.Point(296, 419)
        Me.lbl081MEN080F010.Name = "lbl081MEN080F010"
        Me.lbl081MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl081MEN080F010.TabIndex = 0
        Me.lbl081MEN080F010.Text = "補足1分類36"
        '
        'chk080MEN080F010
        '
        Me.chk080MEN080F010.AutoEllipsis = True
        Me.chk080MEN080F010.LinkControls = New String(-1) {}
        Me.chk080MEN080F010.Location = New System.Drawing.Point(403, 395)
        Me.chk080MEN080F010.Name = "chk080MEN080F010"
        Me.chk080MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk080MEN080F010.TabIndex = 35
        Me.chk080MEN080F010.Text = "補足1項目35"
        Me.chk080MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl079MEN080F010
        '
        Me.lbl079MEN080F010.AutoEllipsis = True
        Me.lbl079MEN080F010.Location = New System.Drawing.Point(296, 396)
        Me.lbl079MEN080F010.Name = "lbl079MEN080F010"
        Me.lbl079MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl079MEN080F010.TabIndex = 0
        Me.lbl079MEN080F010.Text = "補足1分類35"
        '
        'chk078MEN080F010
        '
        Me.chk078MEN080F010.AutoEllipsis = True
        Me.chk078MEN080F010.LinkControls = New String(-1) {}
        Me.chk078MEN080F010.Location = New System.Drawing.Point(403, 372)
        Me.chk078MEN080F010.Name = "chk078MEN080F010"
        Me.chk078MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk078MEN080F010.TabIndex = 34
        Me.chk078MEN080F010.Text = "補足1項目34"
        Me.chk078MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl077MEN080F010
        '
        Me.lbl077MEN080F010.AutoEllipsis = True
        Me.lbl077MEN080F010.Location = New System.Drawing.Point(296, 373)
        Me.lbl077MEN080F010.Name = "lbl077MEN080F010"
        Me.lbl077MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl077MEN080F010.TabIndex = 0
        Me.lbl077MEN080F010.Text = "補足1分類34"
        '
        'chk076MEN080F010
        '
        Me.chk076MEN080F010.AutoEllipsis = True
        Me.chk076MEN080F010.LinkControls = New String(-1) {}
        Me.chk076MEN080F010.Location = New System.Drawing.Point(403, 349)
        Me.chk076MEN080F010.Name = "chk076MEN080F010"
        Me.chk076MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk076MEN080F010.TabIndex = 33
        Me.chk076MEN080F010.Text = "補足1項目33"
        Me.chk076MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl075MEN080F010
        '
        Me.lbl075MEN080F010.AutoEllipsis = True
        Me.lbl075MEN080F010.Location = New System.Drawing.Point(296, 350)
        Me.lbl075MEN080F010.Name = "lbl075MEN080F010"
        Me.lbl075MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl075MEN080F010.TabIndex = 0
        Me.lbl075MEN080F010.Text = "補足1分類33"
        '
        'chk074MEN080F010
        '
        Me.chk074MEN080F010.AutoEllipsis = True
        Me.chk074MEN080F010.LinkControls = New String(-1) {}
        Me.chk074MEN080F010.Location = New System.Drawing.Point(403, 326)
        Me.chk074MEN080F010.Name = "chk074MEN080F010"
        Me.chk074MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk074MEN080F010.TabIndex = 32
        Me.chk074MEN080F010.Text = "補足1項目32"
        Me.chk074MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl073MEN080F010
        '
        Me.lbl073MEN080F010.AutoEllipsis = True
        Me.lbl073MEN080F010.Location = New System.Drawing.Point(296, 327)
        Me.lbl073MEN080F010.Name = "lbl073MEN080F010"
        Me.lbl073MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl073MEN080F010.TabIndex = 0
        Me.lbl073MEN080F010.Text = "補足1分類32"
        '
        'chk072MEN080F010
        '
        Me.chk072MEN080F010.AutoEllipsis = True
        Me.chk072MEN080F010.LinkControls = New String(-1) {}
        Me.chk072MEN080F010.Location = New System.Drawing.Point(403, 303)
        Me.chk072MEN080F010.Name = "chk072MEN080F010"
        Me.chk072MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk072MEN080F010.TabIndex = 31
        Me.chk072MEN080F010.Text = "補足1項目31"
        Me.chk072MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl071MEN080F010
        '
        Me.lbl071MEN080F010.AutoEllipsis = True
        Me.lbl071MEN080F010.Location = New System.Drawing.Point(296, 304)
        Me.lbl071MEN080F010.Name = "lbl071MEN080F010"
        Me.lbl071MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl071MEN080F010.TabIndex = 0
        Me.lbl071MEN080F010.Text = "補足1分類31"
        '
        'chk070MEN080F010
        '
        Me.chk070MEN080F010.AutoEllipsis = True
        Me.chk070MEN080F010.LinkControls = New String(-1) {}
        Me.chk070MEN080F010.Location = New System.Drawing.Point(403, 280)
        Me.chk070MEN080F010.Name = "chk070MEN080F010"
        Me.chk070MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk070MEN080F010.TabIndex = 30
        Me.chk070MEN080F010.Text = "補足1項目30"
        Me.chk070MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl069MEN080F010
        '
        Me.lbl069MEN080F010.AutoEllipsis = True
        Me.lbl069MEN080F010.Location = New System.Drawing.Point(296, 281)
        Me.lbl069MEN080F010.Name = "lbl069MEN080F010"
        Me.lbl069MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl069MEN080F010.TabIndex = 0
        Me.lbl069MEN080F010.Text = "補足1分類30"
        '
        'chk068MEN080F010
        '
        Me.chk068MEN080F010.AutoEllipsis = True
        Me.chk068MEN080F010.LinkControls = New String(-1) {}
        Me.chk068MEN080F010.Location = New System.Drawing.Point(403, 257)
        Me.chk068MEN080F010.Name = "chk068MEN080F010"
        Me.chk068MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk068MEN080F010.TabIndex = 29
        Me.chk068MEN080F010.Text = "補足1項目29"
        Me.chk068MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl067MEN080F010
        '
        Me.lbl067MEN080F010.AutoEllipsis = True
        Me.lbl067MEN080F010.Location = New System.Drawing.Point(296, 258)
        Me.lbl067MEN080F010.Name = "lbl067MEN080F010"
        Me.lbl067MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl067MEN080F010.TabIndex = 0
        Me.lbl067MEN080F010.Text = "補足1分類29"
        '
        'chk066MEN080F010
        '
        Me.chk066MEN080F010.AutoEllipsis = True
        Me.chk066MEN080F010.LinkControls = New String(-1) {}
        Me.chk066MEN080F010.Location = New System.Drawing.Point(403, 234)
        Me.chk066MEN080F010.Name = "chk066MEN080F010"
        Me.chk066MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk066MEN080F010.TabIndex = 28
        Me.chk066MEN080F010.Text = "補足1項目28"
        Me.chk066MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl065MEN080F010
        '
        Me.lbl065MEN080F010.AutoEllipsis = True
        Me.lbl065MEN080F010.Location = New System.Drawing.Point(296, 235)
        Me.lbl065MEN080F010.Name = "lbl065MEN080F010"
        Me.lbl065MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl065MEN080F010.TabIndex = 0
        Me.lbl065MEN080F010.Text = "補足1分類28"
        '
        'chk064MEN080F010
        '
        Me.chk064MEN080F010.AutoEllipsis = True
        Me.chk064MEN080F010.LinkControls = New String(-1) {}
        Me.chk064MEN080F010.Location = New System.Drawing.Point(403, 211)
        Me.chk064MEN080F010.Name = "chk064MEN080F010"
        Me.chk064MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk064MEN080F010.TabIndex = 27
        Me.chk064MEN080F010.Text = "補足1項目27"
        Me.chk064MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl063MEN080F010
        '
        Me.lbl063MEN080F010.AutoEllipsis = True
        Me.lbl063MEN080F010.Location = New System.Drawing.Point(296, 212)
        Me.lbl063MEN080F010.Name = "lbl063MEN080F010"
        Me.lbl063MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl063MEN080F010.TabIndex = 0
        Me.lbl063MEN080F010.Text = "補足1分類27"
        '
        'chk062MEN080F010
        '
        Me.chk062MEN080F010.AutoEllipsis = True
        Me.chk062MEN080F010.LinkControls = New String(-1) {}
        Me.chk062MEN080F010.Location = New System.Drawing.Point(403, 188)
        Me.chk062MEN080F010.Name = "chk062MEN080F010"
        Me.chk062MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk062MEN080F010.TabIndex = 26
        Me.chk062MEN080F010.Text = "補足1項目26"
        Me.chk062MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl061MEN080F010
        '
        Me.lbl061MEN080F010.AutoEllipsis = True
        Me.lbl061MEN080F010.Location = New System.Drawing.Point(296, 189)
        Me.lbl061MEN080F010.Name = "lbl061MEN080F010"
        Me.lbl061MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl061MEN080F010.TabIndex = 0
        Me.lbl061MEN080F010.Text = "補足1分類26"
        '
        'chk060MEN080F010
        '
        Me.chk060MEN080F010.AutoEllipsis = True
        Me.chk060MEN080F010.LinkControls = New String(-1) {}
        Me.chk060MEN080F010.Location = New System.Drawing.Point(403, 165)
        Me.chk060MEN080F010.Name = "chk060MEN080F010"
        Me.chk060MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk060MEN080F010.TabIndex = 25
        Me.chk060MEN080F010.Text = "補足1項目25"
        Me.chk060MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl059MEN080F010
        '
        Me.lbl059MEN080F010.AutoEllipsis = True
        Me.lbl059MEN080F010.Location = New System.Drawing.Point(296, 166)
        Me.lbl059MEN080F010.Name = "lbl059MEN080F010"
        Me.lbl059MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl059MEN080F010.TabIndex = 0
        Me.lbl059MEN080F010.Text = "補足1分類25"
        '
        'chk058MEN080F010
        '
        Me.chk058MEN080F010.AutoEllipsis = True
        Me.chk058MEN080F010.LinkControls = New String(-1) {}
        Me.chk058MEN080F010.Location = New System.Drawing.Point(403, 142)
        Me.chk058MEN080F010.Name = "chk058MEN080F010"
        Me.chk058MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk058MEN080F010.TabIndex = 24
        Me.chk058MEN080F010.Text = "補足1項目24"
        Me.chk058MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl057MEN080F010
        '
        Me.lbl057MEN080F010.AutoEllipsis = True
        Me.lbl057MEN080F010.Location = New System.Drawing.Point(296, 143)
        Me.lbl057MEN080F010.Name = "lbl057MEN080F010"
        Me.lbl057MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl057MEN080F010.TabIndex = 0
        Me.lbl057MEN080F010.Text = "補足1分類24"
        '
        'chk056MEN080F010
        '
        Me.chk056MEN080F010.AutoEllipsis = True
        Me.chk056MEN080F010.LinkControls = New String(-1) {}
        Me.chk056MEN080F010.Location = New System.Drawing.Point(403, 119)
        Me.chk056MEN080F010.Name = "chk056MEN080F010"
        Me.chk056MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk056MEN080F010.TabIndex = 23
        Me.chk056MEN080F010.Text = "補足1項目23"
        Me.chk056MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl055MEN080F010
        '
        Me.lbl055MEN080F010.AutoEllipsis = True
        Me.lbl055MEN080F010.Location = New System.Drawing.Point(296, 120)
        Me.lbl055MEN080F010.Name = "lbl055MEN080F010"
        Me.lbl055MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl055MEN080F010.TabIndex = 0
        Me.lbl055MEN080F010.Text = "補足1分類23"
        '
        'chk054MEN080F010
        '
        Me.chk054MEN080F010.AutoEllipsis = True
        Me.chk054MEN080F010.LinkControls = New String(-1) {}
        Me.chk054MEN080F010.Location = New System.Drawing.Point(403, 96)
        Me.chk054MEN080F010.Name = "chk054MEN080F010"
        Me.chk054MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk054MEN080F010.TabIndex = 22
        Me.chk054MEN080F010.Text = "補足1項目22"
        Me.chk054MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl053MEN080F010
        '
        Me.lbl053MEN080F010.AutoEllipsis = True
        Me.lbl053MEN080F010.Location = New System.Drawing.Point(296, 97)
        Me.lbl053MEN080F010.Name = "lbl053MEN080F010"
        Me.lbl053MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl053MEN080F010.TabIndex = 0
        Me.lbl053MEN080F010.Text = "補足1分類22"
        '
        'chk052MEN080F010
        '
        Me.chk052MEN080F010.AutoEllipsis = True
        Me.chk052MEN080F010.LinkControls = New String(-1) {}
        Me.chk052MEN080F010.Location = New System.Drawing.Point(403, 73)
        Me.chk052MEN080F010.Name = "chk052MEN080F010"
        Me.chk052MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk052MEN080F010.TabIndex = 21
        Me.chk052MEN080F010.Text = "補足1項目21"
        Me.chk052MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl051MEN080F010
        '
        Me.lbl051MEN080F010.AutoEllipsis = True
        Me.lbl051MEN080F010.Location = New System.Drawing.Point(296, 74)
        Me.lbl051MEN080F010.Name = "lbl051MEN080F010"
        Me.lbl051MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl051MEN080F010.TabIndex = 0
        Me.lbl051MEN080F010.Text = "補足1分類21"
        '
        'chk050MEN080F010
        '
        Me.chk050MEN080F010.AutoEllipsis = True
        Me.chk050MEN080F010.LinkControls = New String(-1) {}
        Me.chk050MEN080F010.Location = New System.Drawing.Point(403, 50)
        Me.chk050MEN080F010.Name = "chk050MEN080F010"
        Me.chk050MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk050MEN080F010.TabIndex = 20
        Me.chk050MEN080F010.Text = "補足1項目20"
        Me.chk050MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl049MEN080F010
        '
        Me.lbl049MEN080F010.AutoEllipsis = True
        Me.lbl049MEN080F010.Location = New System.Drawing.Point(296, 51)
        Me.lbl049MEN080F010.Name = "lbl049MEN080F010"
        Me.lbl049MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl049MEN080F010.TabIndex = 0
        Me.lbl049MEN080F010.Text = "補足1分類20"
        '
        'chk048MEN080F010
        '
        Me.chk048MEN080F010.AutoEllipsis = True
        Me.chk048MEN080F010.LinkControls = New String(-1) {}
        Me.chk048MEN080F010.Location = New System.Drawing.Point(403, 27)
        Me.chk048MEN080F010.Name = "chk048MEN080F010"
        Me.chk048MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk048MEN080F010.TabIndex = 19
        Me.chk048MEN080F010.Text = "補足1項目19"
        Me.chk048MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl047MEN080F010
        '
        Me.lbl047MEN080F010.AutoEllipsis = True
        Me.lbl047MEN080F010.Location = New System.Drawing.Point(296, 28)
        Me.lbl047MEN080F010.Name = "lbl047MEN080F010"
        Me.lbl047MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl047MEN080F010.TabIndex = 0
        Me.lbl047MEN080F010.Text = "補足1分類19"
        '
        'chk046MEN080F010
        '
        Me.chk046MEN080F010.AutoEllipsis = True
        Me.chk046MEN080F010.LinkControls = New String(-1) {}
        Me.chk046MEN080F010.Location = New System.Drawing.Point(109, 418)
        Me.chk046MEN080F010.Name = "chk046MEN080F010"
        Me.chk046MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk046MEN080F010.TabIndex = 18
        Me.chk046MEN080F010.Text = "補足1項目18"
        Me.chk046MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl045MEN080F010
        '
        Me.lbl045MEN080F010.AutoEllipsis = True
        Me.lbl045MEN080F010.Location = New System.Drawing.Point(2, 419)
        Me.lbl045MEN080F010.Name = "lbl045MEN080F010"
        Me.lbl045MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl045MEN080F010.TabIndex = 0
        Me.lbl045MEN080F010.Text = "補足1分類18"
        '
        'chk044MEN080F010
        '
        Me.chk044MEN080F010.AutoEllipsis = True
        Me.chk044MEN080F010.LinkControls = New String(-1) {}
        Me.chk044MEN080F010.Location = New System.Drawing.Point(109, 395)
        Me.chk044MEN080F010.Name = "chk044MEN080F010"
        Me.chk044MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk044MEN080F010.TabIndex = 17
        Me.chk044MEN080F010.Text = "補足1項目17"
        Me.chk044MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl043MEN080F010
        '
        Me.lbl043MEN080F010.AutoEllipsis = True
        Me.lbl043MEN080F010.Location = New System.Drawing.Point(2, 396)
        Me.lbl043MEN080F010.Name = "lbl043MEN080F010"
        Me.lbl043MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl043MEN080F010.TabIndex = 0
        Me.lbl043MEN080F010.Text = "補足1分類17"
        '
        'chk042MEN080F010
        '
        Me.chk042MEN080F010.AutoEllipsis = True
        Me.chk042MEN080F010.LinkControls = New String(-1) {}
        Me.chk042MEN080F010.Location = New System.Drawing.Point(109, 372)
        Me.chk042MEN080F010.Name = "chk042MEN080F010"
        Me.chk042MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk042MEN080F010.TabIndex = 16
        Me.chk042MEN080F010.Text = "補足1項目16"
        Me.chk042MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl041MEN080F010
        '
        Me.lbl041MEN080F010.AutoEllipsis = True
        Me.lbl041MEN080F010.Location = New System.Drawing.Point(2, 373)
        Me.lbl041MEN080F010.Name = "lbl041MEN080F010"
        Me.lbl041MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl041MEN080F010.TabIndex = 0
        Me.lbl041MEN080F010.Text = "補足1分類16"
        '
        'chk040MEN080F010
        '
        Me.chk040MEN080F010.AutoEllipsis = True
        Me.chk040MEN080F010.LinkControls = New String(-1) {}
        Me.chk040MEN080F010.Location = New System.Drawing.Point(109, 349)
        Me.chk040MEN080F010.Name = "chk040MEN080F010"
        Me.chk040MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk040MEN080F010.TabIndex = 15
        Me.chk040MEN080F010.Text = "補足1項目15"
        Me.chk040MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl039MEN080F010
        '
        Me.lbl039MEN080F010.AutoEllipsis = True
        Me.lbl039MEN080F010.Location = New System.Drawing.Point(2, 350)
        Me.lbl039MEN080F010.Name = "lbl039MEN080F010"
        Me.lbl039MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl039MEN080F010.TabIndex = 0
        Me.lbl039MEN080F010.Text = "補足1分類15"
        '
        'chk038MEN080F010
        '
        Me.chk038MEN080F010.AutoEllipsis = True
        Me.chk038MEN080F010.LinkControls = New String(-1) {}
        Me.chk038MEN080F010.Location = New System.Drawing.Point(109, 326)
        Me.chk038MEN080F010.Name = "chk038MEN080F010"
        Me.chk038MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk038MEN080F010.TabIndex = 14
        Me.chk038MEN080F010.Text = "補足1項目14"
        Me.chk038MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl037MEN080F010
        '
        Me.lbl037MEN080F010.AutoEllipsis = True
        Me.lbl037MEN080F010.Location = New System.Drawing.Point(2, 327)
        Me.lbl037MEN080F010.Name = "lbl037MEN080F010"
        Me.lbl037MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl037MEN080F010.TabIndex = 0
        Me.lbl037MEN080F010.Text = "補足1分類14"
        '
        'chk036MEN080F010
        '
        Me.chk036MEN080F010.AutoEllipsis = True
        Me.chk036MEN080F010.LinkControls = New String(-1) {}
        Me.chk036MEN080F010.Location = New System.Drawing.Point(109, 303)
        Me.chk036MEN080F010.Name = "chk036MEN080F010"
        Me.chk036MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk036MEN080F010.TabIndex = 13
        Me.chk036MEN080F010.Text = "補足1項目13"
        Me.chk036MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl035MEN080F010
        '
        Me.lbl035MEN080F010.AutoEllipsis = True
        Me.lbl035MEN080F010.Location = New System.Drawing.Point(2, 304)
        Me.lbl035MEN080F010.Name = "lbl035MEN080F010"
        Me.lbl035MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl035MEN080F010.TabIndex = 0
        Me.lbl035MEN080F010.Text = "補足1分類13"
        '
        'chk034MEN080F010
        '
        Me.chk034MEN080F010.AutoEllipsis = True
        Me.chk034MEN080F010.LinkControls = New String(-1) {}
        Me.chk034MEN080F010.Location = New System.Drawing.Point(109, 280)
        Me.chk034MEN080F010.Name = "chk034MEN080F010"
        Me.chk034MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk034MEN080F010.TabIndex = 12
        Me.chk034MEN080F010.Text = "補足1項目12"
        Me.chk034MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl033MEN080F010
        '
        Me.lbl033MEN080F010.AutoEllipsis = True
        Me.lbl033MEN080F010.Location = New System.Drawing.Point(2, 281)
        Me.lbl033MEN080F010.Name = "lbl033MEN080F010"
        Me.lbl033MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl033MEN080F010.TabIndex = 0
        Me.lbl033MEN080F010.Text = "補足1分類12"
        '
        'chk032MEN080F010
        '
        Me.chk032MEN080F010.AutoEllipsis = True
        Me.chk032MEN080F010.LinkControls = New String(-1) {}
        Me.chk032MEN080F010.Location = New System.Drawing.Point(109, 257)
        Me.chk032MEN080F010.Name = "chk032MEN080F010"
        Me.chk032MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk032MEN080F010.TabIndex = 11
        Me.chk032MEN080F010.Text = "補足1項目11"
        Me.chk032MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl031MEN080F010
        '
        Me.lbl031MEN080F010.AutoEllipsis = True
        Me.lbl031MEN080F010.Location = New System.Drawing.Point(2, 258)
        Me.lbl031MEN080F010.Name = "lbl031MEN080F010"
        Me.lbl031MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl031MEN080F010.TabIndex = 0
        Me.lbl031MEN080F010.Text = "補足1分類11"
        '
        'chk030MEN080F010
        '
        Me.chk030MEN080F010.AutoEllipsis = True
        Me.chk030MEN080F010.LinkControls = New String(-1) {}
        Me.chk030MEN080F010.Location = New System.Drawing.Point(109, 234)
        Me.chk030MEN080F010.Name = "chk030MEN080F010"
        Me.chk030MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk030MEN080F010.TabIndex = 10
        Me.chk030MEN080F010.Text = "補足1項目10"
        Me.chk030MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl029MEN080F010
        '
        Me.lbl029MEN080F010.AutoEllipsis = True
    End Sub

End Class
