Partial Class MEN020F010
    Inherits MEN.MEN000F020

    '''<summary>
    '''デザイナー サポートに必要なメソッドです。
    '''このメソッドの内容をコード エディタで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'lbl407MEN020F010
        '
        Me.lbl407MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl406MEN020F010
        '
        Me.lbl406MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl406MEN020F010.Location = New System.Drawing.Point(353, 261)
        Me.lbl406MEN020F010.Name = "lbl406MEN020F010"
        Me.lbl406MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl406MEN020F010.TabIndex = 0
        Me.lbl406MEN020F010.Text = "補足項目１内容９５"
        '
        'lbl405MEN020F010
        '
        Me.lbl405MEN020F010.AutoEllipsis = True
        Me.lbl405MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl405MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl405MEN020F010.Location = New System.Drawing.Point(543, 232)
        Me.lbl405MEN020F010.Name = "lbl405MEN020F010"
        Me.lbl405MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl405MEN020F010.TabIndex = 0
        Me.lbl405MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl404MEN020F010
        '
        Me.lbl404MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl404MEN020F010.Location = New System.Drawing.Point(353, 236)
        Me.lbl404MEN020F010.Name = "lbl404MEN020F010"
        Me.lbl404MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl404MEN020F010.TabIndex = 0
        Me.lbl404MEN020F010.Text = "補足項目１内容９４"
        '
        'lbl403MEN020F010
        '
        Me.lbl403MEN020F010.AutoEllipsis = True
        Me.lbl403MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl403MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl403MEN020F010.Location = New System.Drawing.Point(543, 207)
        Me.lbl403MEN020F010.Name = "lbl403MEN020F010"
        Me.lbl403MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl403MEN020F010.TabIndex = 0
        Me.lbl403MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl402MEN020F010
        '
        Me.lbl402MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl402MEN020F010.Location = New System.Drawing.Point(353, 211)
        Me.lbl402MEN020F010.Name = "lbl402MEN020F010"
        Me.lbl402MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl402MEN020F010.TabIndex = 0
        Me.lbl402MEN020F010.Text = "補足項目１内容９３"
        '
        'lbl401MEN020F010
        '
        Me.lbl401MEN020F010.AutoEllipsis = True
        Me.lbl401MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl401MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl401MEN020F010.Location = New System.Drawing.Point(543, 182)
        Me.lbl401MEN020F010.Name = "lbl401MEN020F010"
        Me.lbl401MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl401MEN020F010.TabIndex = 0
        Me.lbl401MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl400MEN020F010
        '
        Me.lbl400MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl400MEN020F010.Location = New System.Drawing.Point(353, 186)
        Me.lbl400MEN020F010.Name = "lbl400MEN020F010"
        Me.lbl400MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl400MEN020F010.TabIndex = 0
        Me.lbl400MEN020F010.Text = "補足項目１内容９２"
        '
        'lbl399MEN020F010
        '
        Me.lbl399MEN020F010.AutoEllipsis = True
        Me.lbl399MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl399MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl399MEN020F010.Location = New System.Drawing.Point(543, 157)
        Me.lbl399MEN020F010.Name = "lbl399MEN020F010"
        Me.lbl399MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl399MEN020F010.TabIndex = 0
        Me.lbl399MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl398MEN020F010
        '
        Me.lbl398MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl398MEN020F010.Location = New System.Drawing.Point(353, 161)
        Me.lbl398MEN020F010.Name = "lbl398MEN020F010"
        Me.lbl398MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl398MEN020F010.TabIndex = 0
        Me.lbl398MEN020F010.Text = "補足項目１内容９１"
        '
        'lbl397MEN020F010
        '
        Me.lbl397MEN020F010.AutoEllipsis = True
        Me.lbl397MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl397MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl397MEN020F010.Location = New System.Drawing.Point(543, 132)
        Me.lbl397MEN020F010.Name = "lbl397MEN020F010"
        Me.lbl397MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl397MEN020F010.TabIndex = 0
        Me.lbl397MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl396MEN020F010
        '
        Me.lbl396MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl396MEN020F010.Location = New System.Drawing.Point(353, 136)
        Me.lbl396MEN020F010.Name = "lbl396MEN020F010"
        Me.lbl396MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl396MEN020F010.TabIndex = 0
        Me.lbl396MEN020F010.Text = "補足項目１内容９０"
        '
        'lbl395MEN020F010
        '
        Me.lbl395MEN020F010.AutoEllipsis = True
        Me.lbl395MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl395MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl395MEN020F010.Location = New System.Drawing.Point(543, 107)
        Me.lbl395MEN020F010.Name = "lbl395MEN020F010"
        Me.lbl395MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl395MEN020F010.TabIndex = 0
        Me.lbl395MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl394MEN020F010
        '
        Me.lbl394MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl394MEN020F010.Location = New System.Drawing.Point(353, 111)
        Me.lbl394MEN020F010.Name = "lbl394MEN020F010"
        Me.lbl394MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl394MEN020F010.TabIndex = 0
        Me.lbl394MEN020F010.Text = "補足項目１内容８９"
        '
        'lbl393MEN020F010
        '
        Me.lbl393MEN020F010.AutoEllipsis = True
        Me.lbl393MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl393MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl393MEN020F010.Location = New System.Drawing.Point(543, 82)
        Me.lbl393MEN020F010.Name = "lbl393MEN020F010"
        Me.lbl393MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl393MEN020F010.TabIndex = 0
        Me.lbl393MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl392MEN020F010
        '
        Me.lbl392MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl392MEN020F010.Location = New System.Drawing.Point(353, 86)
        Me.lbl392MEN020F010.Name = "lbl392MEN020F010"
        Me.lbl392MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl392MEN020F010.TabIndex = 0
        Me.lbl392MEN020F010.Text = "補足項目１内容８８"
        '
        'lbl391MEN020F010
        '
        Me.lbl391MEN020F010.AutoEllipsis = True
        Me.lbl391MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl391MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl391MEN020F010.Location = New System.Drawing.Point(543, 57)
        Me.lbl391MEN020F010.Name = "lbl391MEN020F010"
        Me.lbl391MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl391MEN020F010.TabIndex = 0
        Me.lbl391MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl390MEN020F010
        '
        Me.lbl390MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl390MEN020F010.Location = New System.Drawing.Point(353, 61)
        Me.lbl390MEN020F010.Name = "lbl390MEN020F010"
        Me.lbl390MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl390MEN020F010.TabIndex = 0
        Me.lbl390MEN020F010.Text = "補足項目１内容８７"
        '
        'lbl389MEN020F010
        '
        Me.lbl389MEN020F010.AutoEllipsis = True
        Me.lbl389MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl389MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl389MEN020F010.Location = New System.Drawing.Point(543, 32)
        Me.lbl389MEN020F010.Name = "lbl389MEN020F010"
        Me.lbl389MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl389MEN020F010.TabIndex = 0
        Me.lbl389MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl388MEN020F010
        '
        Me.lbl388MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl388MEN020F010.Location = New System.Drawing.Point(353, 36)
        Me.lbl388MEN020F010.Name = "lbl388MEN020F010"
        Me.lbl388MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl388MEN020F010.TabIndex = 0
        Me.lbl388MEN020F010.Text = "補足項目１内容８６"
        '
        'lbl387MEN020F010
        '
        Me.lbl387MEN020F010.AutoEllipsis = True
        Me.lbl387MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl387MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl387MEN020F010.Location = New System.Drawing.Point(543, 7)
        Me.lbl387MEN020F010.Name = "lbl387MEN020F010"
        Me.lbl387MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl387MEN020F010.TabIndex = 0
        Me.lbl387MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl386MEN020F010
        '
        Me.lbl386MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl386MEN020F010.Location = New System.Drawing.Point(353, 11)
        Me.lbl386MEN020F010.Name = "lbl386MEN020F010"
        Me.lbl386MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl386MEN020F010.TabIndex = 0
        Me.lbl386MEN020F010.Text = "補足項目１内容８５"
        '
        'lbl385MEN020F010
        '
        Me.lbl385MEN020F010.AutoEllipsis = True
        Me.lbl385MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl385MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl385MEN020F010.Location = New System.Drawing.Point(198, 282)
        Me.lbl385MEN020F010.Name = "lbl385MEN020F010"
        Me.lbl385MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl385MEN020F010.TabIndex = 0
        Me.lbl385MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl384MEN020F010
        '
        Me.lbl384MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl384MEN020F010.Location = New System.Drawing.Point(7, 286)
        Me.lbl384MEN020F010.Name = "lbl384MEN020F010"
        Me.lbl384MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl384MEN020F010.TabIndex = 0
        Me.lbl384MEN020F010.Text = "補足項目１内容８４"
        '
        'lbl383MEN020F010
        '
        Me.lbl383MEN020F010.AutoEllipsis = True
        Me.lbl383MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl383MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl383MEN020F010.Location = New System.Drawing.Point(198, 257)
        Me.lbl383MEN020F010.Name = "lbl383MEN020F010"
        Me.lbl383MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl383MEN020F010.TabIndex = 0
        Me.lbl383MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl382MEN020F010
        '
        Me.lbl382MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl382MEN020F010.Location = New System.Drawing.Point(7, 261)
        Me.lbl382MEN020F010.Name = "lbl382MEN020F010"
        Me.lbl382MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl382MEN020F010.TabIndex = 0
        Me.lbl382MEN020F010.Text = "補足項目１内容８３"
        '
        'lbl381MEN020F010
        '
        Me.lbl381MEN020F010.AutoEllipsis = True
        Me.lbl381MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl381MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl381MEN020F010.Location = New System.Drawing.Point(198, 232)
        Me.lbl381MEN020F010.Name = "lbl381MEN020F010"
        Me.lbl381MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl381MEN020F010.TabIndex = 0
        Me.lbl381MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl380MEN020F010
        '
        Me.lbl380MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl380MEN020F010.Location = New System.Drawing.Point(7, 236)
        Me.lbl380MEN020F010.Name = "lbl380MEN020F010"
        Me.lbl380MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl380MEN020F010.TabIndex = 0
        Me.lbl380MEN020F010.Text = "補足項目１内容８２"
        '
        'lbl379MEN020F010
        '
        Me.lbl379MEN020F010.AutoEllipsis = True
        Me.lbl379MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl379MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl379MEN020F010.Location = New System.Drawing.Point(198, 207)
        Me.lbl379MEN020F010.Name = "lbl379MEN020F010"
        Me.lbl379MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl379MEN020F010.TabIndex = 0
        Me.lbl379MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl378MEN020F010
        '
        Me.lbl378MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl378MEN020F010.Location = New System.Drawing.Point(7, 211)
        Me.lbl378MEN020F010.Name = "lbl378MEN020F010"
        Me.lbl378MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl378MEN020F010.TabIndex = 0
        Me.lbl378MEN020F010.Text = "補足項目１内容８１"
        '
        'lbl377MEN020F010
        '
        Me.lbl377MEN020F010.AutoEllipsis = True
        Me.lbl377MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl377MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl377MEN020F010.Location = New System.Drawing.Point(198, 182)
        Me.lbl377MEN020F010.Name = "lbl377MEN020F010"
        Me.lbl377MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl377MEN020F010.TabIndex = 0
        Me.lbl377MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl376MEN020F010
        '
        Me.lbl376MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl376MEN020F010.Location = New System.Drawing.Point(7, 186)
        Me.lbl376MEN020F010.Name = "lbl376MEN020F010"
        Me.lbl376MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl376MEN020F010.TabIndex = 0
        Me.lbl376MEN020F010.Text = "補足項目１内容８０"
        '
        'lbl375MEN020F010
        '
        Me.lbl375MEN020F010.AutoEllipsis = True
        Me.lbl375MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl375MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl375MEN020F010.Location = New System.Drawing.Point(198, 157)
        Me.lbl375MEN020F010.Name = "lbl375MEN020F010"
        Me.lbl375MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl375MEN020F010.TabIndex = 0
        Me.lbl375MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl374MEN020F010
        '
        Me.lbl374MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl374MEN020F010.Location = New System.Drawing.Point(7, 161)
        Me.lbl374MEN020F010.Name = "lbl374MEN020F010"
        Me.lbl374MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl374MEN020F010.TabIndex = 0
        Me.lbl374MEN020F010.Text = "補足項目１内容７９"
        '
        'lbl373MEN020F010
        '
        Me.lbl373MEN020F010.AutoEllipsis = True
        Me.lbl373MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl373MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl373MEN020F010.Location = New System.Drawing.Point(198, 132)
        Me.lbl373MEN020F010.Name = "lbl373MEN020F010"
        Me.lbl373MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl373MEN020F010.TabIndex = 0
        Me.lbl373MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl372MEN020F010
        '
        Me.lbl372MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl372MEN020F010.Location = New System.Drawing.Point(7, 136)
        Me.lbl372MEN020F010.Name = "lbl372MEN020F010"
        Me.lbl372MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl372MEN020F010.TabIndex = 0
        Me.lbl372MEN020F010.Text = "補足項目１内容７８"
        '
        'lbl371MEN020F010
        '
        Me.lbl371MEN020F010.AutoEllipsis = True
        Me.lbl371MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl371MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl371MEN020F010.Location = New System.Drawing.Point(198, 107)
        Me.lbl371MEN020F010.Name = "lbl371MEN020F010"
        Me.lbl371MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl371MEN020F010.TabIndex = 0
        Me.lbl371MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl370MEN020F010
        '
        Me.lbl370MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl370MEN020F010.Location = New System.Drawing.Point(7, 111)
        Me.lbl370MEN020F010.Name = "lbl370MEN020F010"
        Me.lbl370MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl370MEN020F010.TabIndex = 0
        Me.lbl370MEN020F010.Text = "補足項目１内容７７"
        '
        'lbl369MEN020F010
        '
        Me.lbl369MEN020F010.AutoEllipsis = True
        Me.lbl369MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl369MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl369MEN020F010.Location = New System.Drawing.Point(198, 82)
        Me.lbl369MEN020F010.Name = "lbl369MEN020F010"
        Me.lbl369MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl369MEN020F010.TabIndex = 0
        Me.lbl369MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl368MEN020F010
        '
        Me.lbl368MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl368MEN020F010.Location = New System.Drawing.Point(7, 86)
        Me.lbl368MEN020F010.Name = "lbl368MEN020F010"
        Me.lbl368MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl368MEN020F010.TabIndex = 0
        Me.lbl368MEN020F010.Text = "補足項目１内容７６"
        '
        'lbl367MEN020F010
        '
        Me.lbl367MEN020F010.AutoEllipsis = True
        Me.lbl367MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl367MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl367MEN020F010.Location = New System.Drawing.Point(198, 57)
        Me.lbl367MEN020F010.Name = "lbl367MEN020F010"
        Me.lbl367MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl367MEN020F010.TabIndex = 0
        Me.lbl367MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl366MEN020F010
        '
        Me.lbl366MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl366MEN020F010.Location = New System.Drawing.Point(7, 61)
        Me.lbl366MEN020F010.Name = "lbl366MEN020F010"
        Me.lbl366MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl366MEN020F010.TabIndex = 0
        Me.lbl366MEN020F010.Text = "補足項目１内容７５"
        '
        'lbl365MEN020F010
        '
        Me.lbl365MEN020F010.AutoEllipsis = True
        Me.lbl365MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl365MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl365MEN020F010.Location = New System.Drawing.Point(198, 32)
        Me.lbl365MEN020F010.Name = "lbl365MEN020F010"
        Me.lbl365MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl365MEN020F010.TabIndex = 0
        Me.lbl365MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl364MEN020F010
        '
        Me.lbl364MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl364MEN020F010.Location = New System.Drawing.Point(7, 36)
        Me.lbl364MEN020F010.Name = "lbl364MEN020F010"
        Me.lbl364MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl364MEN020F010.TabIndex = 0
        Me.lbl364MEN020F010.Text = "補足項目１内容７４"
        '
        'lbl363MEN020F010
        '
        Me.lbl363MEN020F010.AutoEllipsis = True
        Me.lbl363MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl363MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl363MEN020F010.Location = New System.Drawing.Point(198, 7)
        Me.lbl363MEN020F010.Name = "lbl363MEN020F010"
        Me.lbl363MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl363MEN020F010.TabIndex = 0
        Me.lbl363MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl362MEN020F010
        '
        Me.lbl362MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl362MEN020F010.Location = New System.Drawing.Point(7, 11)
        Me.lbl362MEN020F010.Name = "lbl362MEN020F010"
        Me.lbl362MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl362MEN020F010.TabIndex = 0
        Me.lbl362MEN020F010.Text = "補足項目１内容７３１２３４"
        '
        'grp428MEN020F010
        '
        Me.grp428MEN020F010.Controls.Add(Me.lbl422MEN020F010)
        Me.grp428MEN020F010.Controls.Add(Me.lbl423MEN020F010)
        Me.grp428MEN020F010.Controls.Add(Me.lbl421MEN020F010)
        Me.grp428MEN020F010.Controls.Add(Me.lbl420MEN020F010)
        Me.grp428MEN020F010.Controls.Add(Me.lbl419MEN020F010)
        Me.grp428MEN020F010.Controls.Add(Me.lbl418MEN020F010)
        Me.grp428MEN020F010.Location = New System.Drawing.Point(864, 269)
        Me.grp428MEN020F010.Name = "grp428MEN020F010"
        Me.grp428MEN020F010.Size = New System.Drawing.Size(185, 85)
        Me.grp428MEN020F010.TabIndex = 0
        Me.grp428MEN020F010.TabStop = False
        '
        'lbl422MEN020F010
        '
        Me.lbl422MEN020F010.Location = New System.Drawing.Point(5, 63)
        Me.lbl422MEN020F010.Name = "lbl422MEN020F010"
        Me.lbl422MEN020F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl422MEN020F010.TabIndex = 0
        Me.lbl422MEN020F010.Text = "新規登録日"
        '
        'lbl423MEN020F010
        '
        Me.lbl423MEN020F010.AutoEllipsis = True
        Me.lbl423MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl423MEN020F010.Location = New System.Drawing.Point(92, 61)
        Me.lbl423MEN020F010.Name = "lbl423MEN020F010"
        Me.lbl423MEN020F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl423MEN020F010.TabIndex = 0
        Me.lbl423MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl421MEN020F010
        '
        Me.lbl421MEN020F010.AutoEllipsis = True
        Me.lbl421MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl421MEN020F010.Location = New System.Drawing.Point(92, 35)
        Me.lbl421MEN020F010.Name = "lbl421MEN020F010"
        Me.lbl421MEN020F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl421MEN020F010.TabIndex = 0
        Me.lbl421MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl420MEN020F010
        '
        Me.lbl420MEN020F010.Location = New System.Drawing.Point(5, 38)
        Me.lbl420MEN020F010.Name = "lbl420MEN020F010"
        Me.lbl420MEN020F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl420MEN020F010.TabIndex = 0
        Me.lbl420MEN020F010.Text = "ﾃﾞｰﾀ取込日"
        '
        'lbl419MEN020F010
        '
        Me.lbl419MEN020F010.AutoEllipsis = True
        Me.lbl419MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl419MEN020F010.Location = New System.Drawing.Point(92, 10)
        Me.lbl419MEN020F010.Name = "lbl419MEN020F010"
        Me.lbl419MEN020F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl419MEN020F010.TabIndex = 0
        Me.lbl419MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl418MEN020F010
        '
        Me.lbl418MEN020F010.Location = New System.Drawing.Point(5, 12)
        Me.lbl418MEN020F010.Name = "lbl418MEN020F010"
        Me.lbl418MEN020F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl418MEN020F010.TabIndex = 0
        Me.lbl418MEN020F010.Text = "最終更新日"
        '
        'grp427MEN020F010
        '
        Me.grp427MEN020F010.Controls.Add(Me.lbl104MEN020F010)
        Me.grp427MEN020F010.Controls.Add(Me.lbl103MEN020F010)
        Me.grp427MEN020F010.Controls.Add(Me.lbl102MEN020F010)
        Me.grp427MEN020F010.Controls.Add(Me.lbl101MEN020F010)
        Me.grp427MEN020F010.Controls.Add(Me.lbl100MEN020F010)
        Me.grp427MEN020F010.Controls.Add(Me.lbl099MEN020F010)
        Me.grp427MEN020F010.Controls.Add(Me.lbl098MEN020F010)
        Me.grp427MEN020F010.Controls.Add(Me.lbl097MEN020F010)
        Me.grp427MEN020F010.Controls.Add(Me.lbl096MEN020F010)
        Me.grp427MEN020F010.Controls.Add(Me.lbl095MEN020F010)
        Me.grp427MEN020F010.Controls.Add(Me.cmb094MEN020F010)
        Me.grp427MEN020F010.Controls.Add(Me.lbl429MEN020F010)
        Me.grp427MEN020F010.Controls.Add(Me.lbl093MEN020F010)
        Me.grp427MEN020F010.Location = New System.Drawing.Point(864, 164)
        Me.grp427MEN020F010.Name = "grp427MEN020F010"
        Me.grp427MEN020F010.Size = New System.Drawing.Size(185, 113)
        Me.grp427MEN020F010.TabIndex = 6
        Me.grp427MEN020F010.TabStop = False
        '
        'lbl104MEN020F010
        '
        Me.lbl104MEN020F010.AutoEllipsis = True
        Me.lbl104MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl104MEN020F010.Location = New System.Drawing.Point(127, 89)
        Me.lbl104MEN020F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl104MEN020F010.Name = "lbl104MEN020F010"
        Me.lbl104MEN020F010.Size = New System.Drawing.Size(39, 20)
        Me.lbl104MEN020F010.TabIndex = 0
        Me.lbl104MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl103MEN020F010
        '
        Me.lbl103MEN020F010.AutoEllipsis = True
        Me.lbl103MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl103MEN020F010.Location = New System.Drawing.Point(92, 89)
        Me.lbl103MEN020F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl103MEN020F010.Name = "lbl103MEN020F010"
        Me.lbl103MEN020F010.Size = New System.Drawing.Size(32, 20)
        Me.lbl103MEN020F010.TabIndex = 0
        Me.lbl103MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl102MEN020F010
        '
        Me.lbl102MEN020F010.Location = New System.Drawing.Point(5, 91)
        Me.lbl102MEN020F010.Name = "lbl102MEN020F010"
        Me.lbl102MEN020F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl102MEN020F010.TabIndex = 0
        Me.lbl102MEN020F010.Text = " 院内感染"
        '
        'lbl101MEN020F010
        '
        Me.lbl101MEN020F010.AutoEllipsis = True
        Me.lbl101MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl101MEN020F010.Location = New System.Drawing.Point(127, 63)
        Me.lbl101MEN020F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl101MEN020F010.Name = "lbl101MEN020F010"
        Me.lbl101MEN020F010.Size = New System.Drawing.Size(39, 20)
        Me.lbl101MEN020F010.TabIndex = 0
        Me.lbl101MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl100MEN020F010
        '
        Me.lbl100MEN020F010.AutoEllipsis = True
        Me.lbl100MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl100MEN020F010.Location = New System.Drawing.Point(92, 63)
        Me.lbl100MEN020F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl100MEN020F010.Name = "lbl100MEN020F010"
        Me.lbl100MEN020F010.Size = New System.Drawing.Size(32, 20)
        Me.lbl100MEN020F010.TabIndex = 0
        Me.lbl100MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl099MEN020F010
        '
        Me.lbl099MEN020F010.Location = New System.Drawing.Point(5, 65)
        Me.lbl099MEN020F010.Name = "lbl099MEN020F010"
        Me.lbl099MEN020F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl099MEN020F010.TabIndex = 0
        Me.lbl099MEN020F010.Text = "　治　験"
        '
        'lbl098MEN020F010
        '
        Me.lbl098MEN020F010.AutoEllipsis = True
        Me.lbl098MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl098MEN020F010.Location = New System.Drawing.Point(127, 37)
        Me.lbl098MEN020F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl098MEN020F010.Name = "lbl098MEN020F010"
        Me.lbl098MEN020F010.Size = New System.Drawing.Size(39, 20)
        Me.lbl098MEN020F010.TabIndex = 0
        Me.lbl098MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl097MEN020F010
        '
        Me.lbl097MEN020F010.AutoEllipsis = True
        Me.lbl097MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl097MEN020F010.Location = New System.Drawing.Point(92, 37)
        Me.lbl097MEN020F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl097MEN020F010.Name = "lbl097MEN020F010"
        Me.lbl097MEN020F010.Size = New System.Drawing.Size(32, 20)
        Me.lbl097MEN020F010.TabIndex = 0
        Me.lbl097MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl096MEN020F010
        '
        Me.lbl096MEN020F010.Location = New System.Drawing.Point(5, 39)
        Me.lbl096MEN020F010.Name = "lbl096MEN020F010"
        Me.lbl096MEN020F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl096MEN020F010.TabIndex = 0
        Me.lbl096MEN020F010.Text = "　兼　科"
        '
        'lbl095MEN020F010
        '
        Me.lbl095MEN020F010.AutoEllipsis = True
        Me.lbl095MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl095MEN020F010.Location = New System.Drawing.Point(127, 12)
        Me.lbl095MEN020F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl095MEN020F010.Name = "lbl095MEN020F010"
        Me.lbl095MEN020F010.Size = New System.Drawing.Size(39, 20)
        Me.lbl095MEN020F010.TabIndex = 0
        Me.lbl095MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb094MEN020F010
        '
        Me.cmb094MEN020F010.ColWidths = New String() {"1", "2"}
        Me.cmb094MEN020F010.DisplayMember = "CHK_CD"
        Me.cmb094MEN020F010.DisplayMemberEx = "CHK_NM"
        Me.cmb094MEN020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb094MEN020F010.DropDownWidth = 41
        Me.cmb094MEN020F010.LinkControl = "lbl095MEN020F010"
        Me.cmb094MEN020F010.Location = New System.Drawing.Point(92, 11)
        Me.cmb094MEN020F010.Name = "cmb094MEN020F010"
        Me.cmb094MEN020F010.Size = New System.Drawing.Size(32, 23)
        Me.cmb094MEN020F010.TabIndex = 1
        Me.cmb094MEN020F010.ValueMember = "CHK_CD"
        '
        'lbl429MEN020F010
        '
        Me.lbl429MEN020F010.AutoEllipsis = True
        Me.lbl429MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl429MEN020F010.Location = New System.Drawing.Point(92, 12)
        Me.lbl429MEN020F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl429MEN020F010.Name = "lbl429MEN020F010"
        Me.lbl429MEN020F010.Size = New System.Drawing.Size(32, 20)
        Me.lbl429MEN020F010.TabIndex = 0
        Me.lbl429MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl093MEN020F010
        '
        Me.lbl093MEN020F010.Location = New System.Drawing.Point(5, 14)
        Me.lbl093MEN020F010.Name = "lbl093MEN020F010"
        Me.lbl093MEN020F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl093MEN020F010.TabIndex = 0
        Me.lbl093MEN020F010.Text = "　転　科"
        '
        'grp083MEN020F010
        '
        Me.grp083MEN020F010.Controls.Add(Me.lbl086MEN020F010)
        Me.grp083MEN020F010.Controls.Add(Me.lbl085MEN020F010)
        Me.grp083MEN020F010.Controls.Add(Me.chk084MEN020F010)
        Me.grp083MEN020F010.Location = New System.Drawing.Point(315, 295)
        Me.grp083MEN020F010.Name = "grp083MEN020F010"
        Me.grp083MEN020F010.Size = New System.Drawing.Size(549, 34)
        Me.grp083MEN020F010.TabIndex = 0
        Me.grp083MEN020F010.TabStop = False
        '
        'lbl086MEN020F010
        '
        Me.lbl086MEN020F010.AutoEllipsis = True
        Me.lbl086MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl086MEN020F010.Location = New System.Drawing.Point(451, 11)
        Me.lbl086MEN020F010.Name = "lbl086MEN020F010"
        Me.lbl086MEN020F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl086MEN020F010.TabIndex = 0
        Me.lbl086MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl085MEN020F010
        '
        Me.lbl085MEN020F010.Location = New System.Drawing.Point(267, 13)
        Me.lbl085MEN020F010.Name = "lbl085MEN020F010"
        Me.lbl085MEN020F010.Size = New System.Drawing.Size(183, 15)
        Me.lbl085MEN020F010.TabIndex = 0
        Me.lbl085MEN020F010.Text = "同一疾病自院前回退院日"
        '
        'chk084MEN020F010
        '
        Me.chk084MEN020F010.CanInput = False
        Me.chk084MEN020F010.Checked = True
        Me.chk084MEN020F010.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk084MEN020F010.LinkControls = New String(-1) {}
        Me.chk084MEN020F010.Location = New System.Drawing.Point(10, 12)
        Me.chk084MEN020F010.Name = "chk084MEN020F010"
        Me.chk084MEN020F010.Size = New System.Drawing.Size(170, 19)
        Me.chk084MEN020F010.TabIndex = 0
        Me.chk084MEN020F010.TabStop = False
        Me.chk084MEN020F010.Text = "同一疾病自院再入院"
        Me.chk084MEN020F010.UseVisualStyleBackColor = True
        '
        'grp076MEN020F010
        '
        Me.grp076MEN020F010.Controls.Add(Me.lbl082MEN020F010)
        Me.grp076MEN020F010.Controls.Add(Me.lbl081MEN020F010)
        Me.grp076MEN020F010.Controls.Add(Me.lbl080MEN020F010)
        Me.grp076MEN020F010.Controls.Add(Me.lbl079MEN020F010)
        Me.grp076MEN020F010.Controls.Add(Me.lbl078MEN020F010)
        Me.grp076MEN020F010.Controls.Add(Me.chk077MEN020F010)
        Me.grp076MEN020F010.Location = New System.Drawing.Point(315, 269)
        Me.grp076MEN020F010.Name = "grp076MEN020F010"
        Me.grp076MEN020F010.Size = New System.Drawing.Size(549, 34)
        Me.grp076MEN020F010.TabIndex = 0
        Me.grp076MEN020F010.TabStop = False
        '
        'lbl082MEN020F010
        '
        Me.lbl082MEN020F010.AutoEllipsis = True
        Me.lbl082MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl082MEN020F010.Location = New System.Drawing.Point(451, 11)
        Me.lbl082MEN020F010.Name = "lbl082MEN020F010"
        Me.lbl082MEN020F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl082MEN020F010.TabIndex = 0
        Me.lbl082MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl081MEN020F010
        '
        Me.lbl081MEN020F010.Location = New System.Drawing.Point(363, 13)
        Me.lbl081MEN020F010.Name = "lbl081MEN020F010"
        Me.lbl081MEN020F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl081MEN020F010.TabIndex = 0
        Me.lbl081MEN020F010.Text = "前回退院日"
        '
        'lbl080MEN020F010
        '
        Me.lbl080MEN020F010.AutoEllipsis = True
        Me.lbl080MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl080MEN020F010.Location = New System.Drawing.Point(249, 10)
        Me.lbl080MEN020F010.Name = "lbl080MEN020F010"
        Me.lbl080MEN020F010.Size = New System.Drawing.Size(80, 20)
        Me.lbl080MEN020F010.TabIndex = 0
        Me.lbl080MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl079MEN020F010
        '
        Me.lbl079MEN020F010.AutoEllipsis = True
        Me.lbl079MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl079MEN020F010.Location = New System.Drawing.Point(212, 10)
        Me.lbl079MEN020F010.Name = "lbl079MEN020F010"
        Me.lbl079MEN020F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl079MEN020F010.TabIndex = 0
        Me.lbl079MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl078MEN020F010
        '
        Me.lbl078MEN020F010.Location = New System.Drawing.Point(108, 13)
        Me.lbl078MEN020F010.Name = "lbl078MEN020F010"
        Me.lbl078MEN020F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl078MEN020F010.TabIndex = 0
        Me.lbl078MEN020F010.Text = "前回自他区分"
        '
        'chk077MEN020F010
        '
        Me.chk077MEN020F010.CanInput = False
        Me.chk077MEN020F010.Checked = True
        Me.chk077MEN020F010.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk077MEN020F010.LinkControls = New String(-1) {}
        Me.chk077MEN020F010.Location = New System.Drawing.Point(10, 12)
        Me.chk077MEN020F010.Name = "chk077MEN020F010"
        Me.chk077MEN020F010.Size = New System.Drawing.Size(74, 19)
        Me.chk077MEN020F010.TabIndex = 0
        Me.chk077MEN020F010.TabStop = False
        Me.chk077MEN020F010.Text = "再入院"
        Me.chk077MEN020F010.UseVisualStyleBackColor = True
        '
        'grp069MEN020F010
        '
        Me.grp069MEN020F010.Controls.Add(Me.lbl075MEN020F010)
        Me.grp069MEN020F010.Controls.Add(Me.lbl074MEN020F010)
        Me.grp069MEN020F010.Controls.Add(Me.lbl073MEN020F010)
        Me.grp069MEN020F010.Controls.Add(Me.lbl072MEN020F010)
        Me.grp069MEN020F010.Controls.Add(Me.lbl071MEN020F010)
        Me.grp069MEN020F010.Controls.Add(Me.lbl070MEN020F010)
        Me.grp069MEN020F010.Location = New System.Drawing.Point(606, 216)
        Me.grp069MEN020F010.Name = "grp069MEN020F010"
        Me.grp069MEN020F010.Size = New System.Drawing.Size(258, 61)
        Me.grp069MEN020F010.TabIndex = 0
        Me.grp069MEN020F010.TabStop = False
        '
        'lbl075MEN020F010
        '
        Me.lbl075MEN020F010.Location = New System.Drawing.Point(141, 38)
        Me.lbl075MEN020F010.Name = "lbl075MEN020F010"
        Me.lbl075MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl075MEN020F010.TabIndex = 0
        Me.lbl075MEN020F010.Text = "kg"
        '
        'lbl074MEN020F010
        '
        Me.lbl074MEN020F010.AutoEllipsis = True
        Me.lbl074MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl074MEN020F010.Location = New System.Drawing.Point(84, 36)
        Me.lbl074MEN020F010.Name = "lbl074MEN020F010"
        Me.lbl074MEN020F010.Size = New System.Drawing.Size(55, 20)
        Me.lbl074MEN020F010.TabIndex = 0
        Me.lbl074MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl073MEN020F010
        '
        Me.lbl073MEN020F010.Location = New System.Drawing.Point(7, 38)
        Me.lbl073MEN020F010.Name = "lbl073MEN020F010"
        Me.lbl073MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl073MEN020F010.TabIndex = 0
        Me.lbl073MEN020F010.Text = " 体  重"
        '
        'lbl072MEN020F010
        '
        Me.lbl072MEN020F010.Location = New System.Drawing.Point(141, 13)
        Me.lbl072MEN020F010.Name = "lbl072MEN020F010"
        Me.lbl072MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl072MEN020F010.TabIndex = 0
        Me.lbl072MEN020F010.Text = "cm"
        '
        'lbl071MEN020F010
        '
        Me.lbl071MEN020F010.AutoEllipsis = True
        Me.lbl071MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl071MEN020F010.Location = New System.Drawing.Point(84, 11)
        Me.lbl071MEN020F010.Name = "lbl071MEN020F010"
        Me.lbl071MEN020F010.Size = New System.Drawing.Size(55, 20)
        Me.lbl071MEN020F010.TabIndex = 0
        Me.lbl071MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl070MEN020F010
        '
        Me.lbl070MEN020F010.Location = New System.Drawing.Point(7, 13)
        Me.lbl070MEN020F010.Name = "lbl070MEN020F010"
        Me.lbl070MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl070MEN020F010.TabIndex = 0
        Me.lbl070MEN020F010.Text = " 身  長"
        '
        'grp426MEN020F010
        '
        Me.grp426MEN020F010.Controls.Add(Me.lbl068MEN020F010)
        Me.grp426MEN020F010.Controls.Add(Me.lbl067MEN020F010)
        Me.grp426MEN020F010.Controls.Add(Me.lbl066MEN020F010)
        Me.grp426MEN020F010.Controls.Add(Me.lbl065MEN020F010)
        Me.grp426MEN020F010.Controls.Add(Me.lbl064MEN020F010)
        Me.grp426MEN020F010.Controls.Add(Me.lbl063MEN020F010)
        Me.grp426MEN020F010.Location = New System.Drawing.Point(606, 164)
        Me.grp426MEN020F010.Name = "grp426MEN020F010"
        Me.grp426MEN020F010.Size = New System.Drawing.Size(258, 60)
        Me.grp426MEN020F010.TabIndex = 0
        Me.grp426MEN020F010.TabStop = False
        '
        'lbl068MEN020F010
        '
        Me.lbl068MEN020F010.AutoEllipsis = True
        Me.lbl068MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl068MEN020F010.Location = New System.Drawing.Point(121, 36)
        Me.lbl068MEN020F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl068MEN020F010.Name = "lbl068MEN020F010"
        Me.lbl068MEN020F010.Size = New System.Drawing.Size(126, 20)
        Me.lbl068MEN020F010.TabIndex = 0
        Me.lbl068MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl067MEN020F010
        '
        Me.lbl067MEN020F010.AutoEllipsis = True
        Me.lbl067MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl067MEN020F010.Location = New System.Drawing.Point(84, 36)
        Me.lbl067MEN020F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl067MEN020F010.Name = "lbl067MEN020F010"
        Me.lbl067MEN020F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl067MEN020F010.TabIndex = 0
        Me.lbl067MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl066MEN020F010
        '
        Me.lbl066MEN020F010.Location = New System.Drawing.Point(7, 38)
        Me.lbl066MEN020F010.Name = "lbl066MEN020F010"
        Me.lbl066MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl066MEN020F010.TabIndex = 0
        Me.lbl066MEN020F010.Text = "入院形態"
        '
        'lbl065MEN020F010
        '
        Me.lbl065MEN020F010.Location = New System.Drawing.Point(141, 13)
        Me.lbl065MEN020F010.Name = "lbl065MEN020F010"
        Me.lbl065MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl065MEN020F010.TabIndex = 0
        Me.lbl065MEN020F010.Text = "日"
        '
        'lbl064MEN020F010
        '
        Me.lbl064MEN020F010.AutoEllipsis = True
        Me.lbl064MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl064MEN020F010.Location = New System.Drawing.Point(84, 11)
        Me.lbl064MEN020F010.Name = "lbl064MEN020F010"
        Me.lbl064MEN020F010.Size = New System.Drawing.Size(55, 20)
        Me.lbl064MEN020F010.TabIndex = 0
        Me.lbl064MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl063MEN020F010
        '
        Me.lbl063MEN020F010.Location = New System.Drawing.Point(7, 13)
        Me.lbl063MEN020F010.Name = "lbl063MEN020F010"

    End Sub

End Class
