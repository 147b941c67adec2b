Partial Class MEN020F010
    Inherits MEN.MEN000F020

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'tpg215MEN020F010
        '
        Me.tpg215MEN020F010.Controls.Add(Me.lbl253MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl252MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl251MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl250MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl249MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl248MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl247MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl246MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl245MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl244MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl243MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl242MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl241MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl240MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl239MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl238MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl237MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl236MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl235MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl234MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl233MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl232MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl231MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl230MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl229MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl228MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl227MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl226MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl225MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl224MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl223MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl222MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl221MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl220MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl219MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl218MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl217MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl216MEN020F010)
        Me.tpg215MEN020F010.Location = New Point(4, 25)
        Me.tpg215MEN020F010.Name = "tpg215MEN020F010"
        Me.tpg215MEN020F010.Size = New System.Drawing.Size(1043, 309)
        Me.tpg215MEN020F010.TabIndex = 3
        Me.tpg215MEN020F010.Text = " 補足項目(１) "
        '
        'lbl287MEN020F010
        '
        Me.lbl287MEN020F010.AutoEllipsis = True
        Me.lbl287MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl287MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl287MEN020F010.Location = New Point(887, 282)
        Me.lbl287MEN020F010.Name = "lbl287MEN020F010"
        Me.lbl287MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl287MEN020F010.TabIndex = 0
        Me.lbl287MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl286MEN020F010
        '
        Me.lbl286MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl286MEN020F010.Location = New Point(697, 286)
        Me.lbl286MEN020F010.Name = "lbl286MEN020F010"
        Me.lbl286MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl286MEN020F010.TabIndex = 0
        Me.lbl286MEN020F010.Text = "補足項目１内容３６"
        '
        'lbl285MEN020F010
        '
        Me.lbl285MEN020F010.AutoEllipsis = True
        Me.lbl285MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl285MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl285MEN020F010.Location = New Point(887, 257)
        Me.lbl285MEN020F010.Name = "lbl285MEN020F010"
        Me.lbl285MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl285MEN020F010.TabIndex = 0
        Me.lbl285MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl284MEN020F010
        '
        Me.lbl284MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl284MEN020F010.Location = New Point(697, 261)
        Me.lbl284MEN020F010.Name = "lbl284MEN020F010"
        Me.lbl284MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl284MEN020F010.TabIndex = 0
        Me.lbl284MEN020F010.Text = "補足項目１内容３５"
        '
        'lbl283MEN020F010
        '
        Me.lbl283MEN020F010.AutoEllipsis = True
        Me.lbl283MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl283MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl283MEN020F010.Location = New Point(887, 232)
        Me.lbl283MEN020F010.Name = "lbl283MEN020F010"
        Me.lbl283MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl283MEN020F010.TabIndex = 0
        Me.lbl283MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl282MEN020F010
        '
        Me.lbl282MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl282MEN020F010.Location = New Point(697, 236)
        Me.lbl282MEN020F010.Name = "lbl282MEN020F010"
        Me.lbl282MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl282MEN020F010.TabIndex = 0
        Me.lbl282MEN020F010.Text = "補足項目１内容３４"
        '
        'lbl281MEN020F010
        '
        Me.lbl281MEN020F010.AutoEllipsis = True
        Me.lbl281MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl281MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl281MEN020F010.Location = New Point(887, 207)
        Me.lbl281MEN020F010.Name = "lbl281MEN020F010"
        Me.lbl281MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl281MEN020F010.TabIndex = 0
        Me.lbl281MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl280MEN020F010
        '
        Me.lbl280MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl280MEN020F010.Location = New Point(697, 211)
        Me.lbl280MEN020F010.Name = "lbl280MEN020F010"
        Me.lbl280MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl280MEN020F010.TabIndex = 0
        Me.lbl280MEN020F010.Text = "補足項目１内容３３"
        '
        'lbl279MEN020F010
        '
        Me.lbl279MEN020F010.AutoEllipsis = True
        Me.lbl279MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl279MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl279MEN020F010.Location = New Point(887, 182)
        Me.lbl279MEN020F010.Name = "lbl279MEN020F010"
        Me.lbl279MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl279MEN020F010.TabIndex = 0
        Me.lbl279MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl278MEN020F010
        '
        Me.lbl278MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl278MEN020F010.Location = New Point(697, 186)
        Me.lbl278MEN020F010.Name = "lbl278MEN020F010"
        Me.lbl278MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl278MEN020F010.TabIndex = 0
        Me.lbl278MEN020F010.Text = "補足項目１内容３２"
        '
        'lbl277MEN020F010
        '
        Me.lbl277MEN020F010.AutoEllipsis = True
        Me.lbl277MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl277MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl277MEN020F010.Location = New Point(887, 157)
        Me.lbl277MEN020F010.Name = "lbl277MEN020F010"
        Me.lbl277MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl277MEN020F010.TabIndex = 0
        Me.lbl277MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl276MEN020F010
        '
        Me.lbl276MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl276MEN020F010.Location = New Point(697, 161)
        Me.lbl276MEN020F010.Name = "lbl276MEN020F010"
        Me.lbl276MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl276MEN020F010.TabIndex = 0
        Me.lbl276MEN020F010.Text = "補足項目１内容３１"
        '
        'lbl275MEN020F010
        '
        Me.lbl275MEN020F010.AutoEllipsis = True
        Me.lbl275MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl275MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl275MEN020F010.Location = New Point(887, 132)
        Me.lbl275MEN020F010.Name = "lbl275MEN020F010"
        Me.lbl275MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl275MEN020F010.TabIndex = 0
        Me.lbl275MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl274MEN020F010
        '
        Me.lbl274MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl274MEN020F010.Location = New Point(697, 136)
        Me.lbl274MEN020F010.Name = "lbl274MEN020F010"
        Me.lbl274MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl274MEN020F010.TabIndex = 0
        Me.lbl274MEN020F010.Text = "補足項目１内容３０"
        '
        'lbl273MEN020F010
        '
        Me.lbl273MEN020F010.AutoEllipsis = True
        Me.lbl273MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl273MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl273MEN020F010.Location = New Point(887, 107)
        Me.lbl273MEN020F010.Name = "lbl273MEN020F010"
        Me.lbl273MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl273MEN020F010.TabIndex = 0
        Me.lbl273MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl272MEN020F010
        '
        Me.lbl272MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl272MEN020F010.Location = New Point(697, 111)
        Me.lbl272MEN020F010.Name = "lbl272MEN020F010"
        Me.lbl272MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl272MEN020F010.TabIndex = 0
        Me.lbl272MEN020F010.Text = "補足項目１内容２９"
        '
        'lbl271MEN020F010
        '
        Me.lbl271MEN020F010.AutoEllipsis = True
        Me.lbl271MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl271MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl271MEN020F010.Location = New Point(887, 82)
        Me.lbl271MEN020F010.Name = "lbl271MEN020F010"
        Me.lbl271MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl271MEN020F010.TabIndex = 0
        Me.lbl271MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl270MEN020F010
        '
        Me.lbl270MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl270MEN020F010.Location = New Point(697, 86)
        Me.lbl270MEN020F010.Name = "lbl270MEN020F010"
        Me.lbl270MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl270MEN020F010.TabIndex = 0
        Me.lbl270MEN020F010.Text = "補足項目１内容２８"
        '
        'lbl269MEN020F010
        '
        Me.lbl269MEN020F010.AutoEllipsis = True
        Me.lbl269MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl269MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl269MEN020F010.Location = New Point(887, 57)
        Me.lbl269MEN020F010.Name = "lbl269MEN020F010"
        Me.lbl269MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl269MEN020F010.TabIndex = 0
        Me.lbl269MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl268MEN020F010
        '
        Me.lbl268MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl268MEN020F010.Location = New Point(697, 61)
        Me.lbl268MEN020F010.Name = "lbl268MEN020F010"
        Me.lbl268MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl268MEN020F010.TabIndex = 0
        Me.lbl268MEN020F010.Text = "補足項目１内容２７"
        '
        'lbl267MEN020F010
        '
        Me.lbl267MEN020F010.AutoEllipsis = True
        Me.lbl267MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl267MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl267MEN020F010.Location = New Point(887, 32)
        Me.lbl267MEN020F010.Name = "lbl267MEN020F010"
        Me.lbl267MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl267MEN020F010.TabIndex = 0
        Me.lbl267MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl266MEN020F010
        '
        Me.lbl266MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl266MEN020F010.Location = New Point(697, 36)
        Me.lbl266MEN020F010.Name = "lbl266MEN020F010"
        Me.lbl266MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl266MEN020F010.TabIndex = 0
        Me.lbl266MEN020F010.Text = "補足項目１内容２６"
        '
        'lbl265MEN020F010
        '
        Me.lbl265MEN020F010.AutoEllipsis = True
        Me.lbl265MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl265MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl265MEN020F010.Location = New Point(887, 7)
        Me.lbl265MEN020F010.Name = "lbl265MEN020F010"
        Me.lbl265MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl265MEN020F010.TabIndex = 0
        Me.lbl265MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl264MEN020F010
        '
        Me.lbl264MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl264MEN020F010.Location = New Point(697, 11)
        Me.lbl264MEN020F010.Name = "lbl264MEN020F010"
        Me.lbl264MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl264MEN020F010.TabIndex = 0
        Me.lbl264MEN020F010.Text = "補足項目１内容２５"
        '
        'lbl263MEN020F010
        '
        Me.lbl263MEN020F010.AutoEllipsis = True
        Me.lbl263MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl263MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl263MEN020F010.Location = New Point(543, 282)
        Me.lbl263MEN020F010.Name = "lbl263MEN020F010"
        Me.lbl263MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl263MEN020F010.TabIndex = 0
        Me.lbl263MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl262MEN020F010
        '
        Me.lbl262MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl262MEN020F010.Location = New Point(353, 286)
        Me.lbl262MEN020F010.Name = "lbl262MEN020F010"
        Me.lbl262MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl262MEN020F010.TabIndex = 0
        Me.lbl262MEN020F010.Text = "補足項目１内容２４"
        '
        'lbl261MEN020F010
        '
        Me.lbl261MEN020F010.AutoEllipsis = True
        Me.lbl261MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl261MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl261MEN020F010.Location = New Point(543, 257)
        Me.lbl261MEN020F010.Name = "lbl261MEN020F010"
        Me.lbl261MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl261MEN020F010.TabIndex = 0
        Me.lbl261MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl260MEN020F010
        '
        Me.lbl260MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl260MEN020F010.Location = New Point(353, 261)
        Me.lbl260MEN020F010.Name = "lbl260MEN020F010"
        Me.lbl260MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl260MEN020F010.TabIndex = 0
        Me.lbl260MEN020F010.Text = "補足項目１内容２３"
        '
        'lbl259MEN020F010
        '
        Me.lbl259MEN020F010.AutoEllipsis = True
        Me.lbl259MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl259MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl259MEN020F010.Location = New Point(543, 232)
        Me.lbl259MEN020F010.Name = "lbl259MEN020F010"
        Me.lbl259MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl259MEN020F010.TabIndex = 0
        Me.lbl259MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl258MEN020F010
        '
        Me.lbl258MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl258MEN020F010.Location = New Point(353, 236)
        Me.lbl258MEN020F010.Name = "lbl258MEN020F010"
        Me.lbl258MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl258MEN020F010.TabIndex = 0
        Me.lbl258MEN020F010.Text = "補足項目１内容２２"
        '
        'lbl257MEN020F010
        '
        Me.lbl257MEN020F010.AutoEllipsis = True
        Me.lbl257MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl257MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl257MEN020F010.Location = New Point(543, 207)
        Me.lbl257MEN020F010.Name = "lbl257MEN020F010"
        Me.lbl257MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl257MEN020F010.TabIndex = 0
        Me.lbl257MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl256MEN020F010
        '
        Me.lbl256MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl256MEN020F010.Location = New Point(353, 211)
        Me.lbl256MEN020F010.Name = "lbl256MEN020F010"
        Me.lbl256MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl256MEN020F010.TabIndex = 0
        Me.lbl256MEN020F010.Text = "補足項目１内容２１"
        '
        'lbl255MEN020F010
        '
        Me.lbl255MEN020F010.AutoEllipsis = True
        Me.lbl255MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl255MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl255MEN020F010.Location = New Point(543, 182)
        Me.lbl255MEN020F010.Name = "lbl255MEN020F010"
        Me.lbl255MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl255MEN020F010.TabIndex = 0
        Me.lbl255MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl254MEN020F010
        '
        Me.lbl254MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl254MEN020F010.Location = New Point(353, 186)
        Me.lbl254MEN020F010.Name = "lbl254MEN020F010"
        Me.lbl254MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl254MEN020F010.TabIndex = 0
        Me.lbl254MEN020F010.Text = "補足項目１内容２０"
        '
        'lbl253MEN020F010
        '
        Me.lbl253MEN020F010.AutoEllipsis = True
        Me.lbl253MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl253MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl253MEN020F010.Location = New Point(543, 157)
        Me.lbl253MEN020F010.Name = "lbl253MEN020F010"
        Me.lbl253MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl253MEN020F010.TabIndex = 0
        Me.lbl253MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl252MEN020F010
        '
        Me.lbl252MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl252MEN020F010.Location = New Point(353, 161)
        Me.lbl252MEN020F010.Name = "lbl252MEN020F010"
        Me.lbl252MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl252MEN020F010.TabIndex = 0
        Me.lbl252MEN020F010.Text = "補足項目１内容１９"
        '
        'lbl251MEN020F010
        '
        Me.lbl251MEN020F010.AutoEllipsis = True
        Me.lbl251MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl251MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl251MEN020F010.Location = New Point(543, 132)
        Me.lbl251MEN020F010.Name = "lbl251MEN020F010"
        Me.lbl251MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl251MEN020F010.TabIndex = 0
        Me.lbl251MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl250MEN020F010
        '
        Me.lbl250MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl250MEN020F010.Location = New Point(353, 136)
        Me.lbl250MEN020F010.Name = "lbl250MEN020F010"
        Me.lbl250MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl250MEN020F010.TabIndex = 0
        Me.lbl250MEN020F010.Text = "補足項目１内容１８"
        '
        'lbl249MEN020F010
        '
        Me.lbl249MEN020F010.AutoEllipsis = True
        Me.lbl249MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl249MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl249MEN020F010.Location = New Point(543, 107)
        Me.lbl249MEN020F010.Name = "lbl249MEN020F010"
        Me.lbl249MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl249MEN020F010.TabIndex = 0
        Me.lbl249MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl248MEN020F010
        '
        Me.lbl248MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl248MEN020F010.Location = New Point(353, 111)
        Me.lbl248MEN020F010.Name = "lbl248MEN020F010"
        Me.lbl248MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl248MEN020F010.TabIndex = 0
        Me.lbl248MEN020F010.Text = "補足項目１内容１７"
        '
        'lbl247MEN020F010
        '
        Me.lbl247MEN020F010.AutoEllipsis = True
        Me.lbl247MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl247MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl247MEN020F010.Location = New Point(543, 82)
        Me.lbl247MEN020F010.Name = "lbl247MEN020F010"
        Me.lbl247MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl247MEN020F010.TabIndex = 0
        Me.lbl247MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl246MEN020F010
        '
        Me.lbl246MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl246MEN020F010.Location = New Point(353, 86)
        Me.lbl246MEN020F010.Name = "lbl246MEN020F010"
        Me.lbl246MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl246MEN020F010.TabIndex = 0
        Me.lbl246MEN020F010.Text = "補足項目１内容１６"
        '
        'lbl245MEN020F010
        '
        Me.lbl245MEN020F010.AutoEllipsis = True
        Me.lbl245MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl245MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl245MEN020F010.Location = New Point(543, 57)
        Me.lbl245MEN020F010.Name = "lbl245MEN020F010"
        Me.lbl245MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl245MEN020F010.TabIndex = 0
        Me.lbl245MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl244MEN020F010
        '
        Me.lbl244MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl244MEN020F010.Location = New Point(353, 61)
        Me.lbl244MEN020F010.Name = "lbl244MEN020F010"
        Me.lbl244MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl244MEN020F010.TabIndex = 0
        Me.lbl244MEN020F010.Text = "補足項目１内容１５"
        '
        'lbl243MEN020F010
        '
        Me.lbl243MEN020F010.AutoEllipsis = True
        Me.lbl243MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl243MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl243MEN020F010.Location = New Point(543, 32)
        Me.lbl243MEN020F010.Name = "lbl243MEN020F010"
        Me.lbl243MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl243MEN020F010.TabIndex = 0
        Me.lbl243MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl242MEN020F010
        '
        Me.lbl242MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl242MEN020F010.Location = New Point(353, 36)
        Me.lbl242MEN020F010.Name = "lbl242MEN020F010"
        Me.lbl242MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl242MEN020F010.TabIndex = 0
        Me.lbl242MEN020F010.Text = "補足項目１内容１４"
        '
        'lbl241MEN020F010
        '
        Me.lbl241MEN020F010.AutoEllipsis = True
        Me.lbl241MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl241MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl241MEN020F010.Location = New Point(543, 7)
        Me.lbl241MEN020F010.Name = "lbl241MEN020F010"
        Me.lbl241MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl241MEN020F010.TabIndex = 0
        Me.lbl241MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl240MEN020F010
        '
        Me.lbl240MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl240MEN020F010.Location = New Point(353, 11)
        Me.lbl240MEN020F010.Name = "lbl240MEN020F010"
        Me.lbl240MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl240MEN020F010.TabIndex = 0
        Me.lbl240MEN020F010.Text = "補足項目１内容１３"
        '
        'lbl239MEN020F010
        '
        Me.lbl239MEN020F010.AutoEllipsis = True
        Me.lbl239MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl239MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl239MEN020F010.Location = New Point(198, 282)
        Me.lbl239MEN020F010.Name = "lbl239MEN020F010"
        Me.lbl239MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl239MEN020F010.TabIndex = 0
        Me.lbl239MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl238MEN020F010
        '
        Me.lbl238MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl238MEN020F010.Location = New Point(7, 286)
        Me.lbl238MEN020F010.Name = "lbl238MEN020F010"
        Me.lbl238MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl238MEN020F010.TabIndex = 0
        Me.lbl238MEN020F010.Text = "補足項目１内容１２"
        '
        'lbl237MEN020F010
        '
        Me.lbl237MEN020F010.AutoEllipsis = True
        Me.lbl237MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl237MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl237MEN020F010.Location = New Point(198, 257)
        Me.lbl237MEN020F010.Name = "lbl237MEN020F010"
        Me.lbl237MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl237MEN020F010.TabIndex = 0
        Me.lbl237MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl236MEN020F010
        '
        Me.lbl236MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl236MEN020F010.Location = New Point(7, 261)
        Me.lbl236MEN020F010.Name = "lbl236MEN020F010"
        Me.lbl236MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl236MEN020F010.TabIndex = 0
        Me.lbl236MEN020F010.Text = "補足項目１内容１１"
        '
        'lbl235MEN020F010
        '
        Me.lbl235MEN020F010.AutoEllipsis = True
        Me.lbl235MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl235MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl235MEN020F010.Location = New Point(198, 232)
        Me.lbl235MEN020F010.Name = "lbl235MEN020F010"
        Me.lbl235MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl235MEN020F010.TabIndex = 0
        Me.lbl235MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl234MEN020F010
        '
        Me.lbl234MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl234MEN020F010.Location = New Point(7, 236)
        Me.lbl234MEN020F010.Name = "lbl234MEN020F010"
        Me.lbl234MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl234MEN020F010.TabIndex = 0
        Me.lbl234MEN020F010.Text = "補足項目１内容１０"
        '
        'lbl233MEN020F010
        '
        Me.lbl233MEN020F010.AutoEllipsis = True
        Me.lbl233MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl233MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl233MEN020F010.Location = New Point(198, 207)
        Me.lbl233MEN020F010.Name = "lbl233MEN020F010"
        Me.lbl233MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl233MEN020F010.TabIndex = 0
        Me.lbl233MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl232MEN020F010
        '
        Me.lbl232MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl232MEN020F010.Location = New Point(7, 211)
        Me.lbl232MEN020F010.Name = "lbl232MEN020F010"
        Me.lbl232MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl232MEN020F010.TabIndex = 0
        Me.lbl232MEN020F010.Text = "補足項目１内容９"
        '
        'lbl231MEN020F010
        '
        Me.lbl231MEN020F010.AutoEllipsis = True
        Me.lbl231MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl231MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl231MEN020F010.Location = New Point(198, 182)
        Me.lbl231MEN020F010.Name = "lbl231MEN020F010"
        Me.lbl231MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl231MEN020F010.TabIndex = 0
        Me.lbl231MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl230MEN020F010
        '
        Me.lbl230MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl230MEN020F010.Location = New Point(7, 186)
        Me.lbl230MEN020F010.Name = "lbl230MEN020F010"
        Me.lbl230MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl230MEN020F010.TabIndex = 0
        Me.lbl230MEN020F010.Text = "補足項目１内容８"
        '
        'lbl229MEN020F010
        '
        Me.lbl229MEN020F010.AutoEllipsis = True
        Me.lbl229MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl229MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl229MEN020F010.Location = New Point(198, 157)
        Me.lbl229MEN020F010.Name = "lbl229MEN020F010"
        Me.lbl229MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl229MEN020F010.TabIndex = 0
        Me.lbl229MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl228MEN020F010
        '
        Me.lbl228MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl228MEN020F010.Location = New Point(7, 161)
        Me.lbl228MEN020F010.Name = "lbl228MEN020F010"
        Me.lbl228MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl228MEN020F010.TabIndex = 0
        Me.lbl228MEN020F010.Text = "補足項目１内容７"
        '
        'lbl227MEN020F010
        '
        Me.lbl227MEN020F010.AutoEllipsis = True
        Me.lbl227MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl227MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl227MEN020F010.Location = New Point(198, 132)
        Me.lbl227MEN020F010.Name = "lbl227MEN020F010"
        Me.lbl227MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl227MEN020F010.TabIndex = 0
        Me.lbl227MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl226MEN020F010
        '
        Me.lbl226MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl226MEN020F010.Location = New Point(7, 136)
        Me.lbl226MEN020F010.Name = "lbl226MEN020F010"
        Me.lbl226MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl226MEN020F010.TabIndex = 0
        Me.lbl226MEN020F010.Text = "補足項目１内容６"
        '
        'lbl225MEN020F010
        '
        Me.lbl225MEN020F010.AutoEllipsis = True
        Me.lbl225MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl225MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl225MEN020F010.Location = New Point(198, 107)
        Me.lbl225MEN020F010.Name = "lbl225MEN020F010"
        Me.lbl225MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl225MEN020F010.TabIndex = 0
        Me.lbl225MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl224MEN020F010
        '
        Me.lbl224MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl224MEN020F010.Location = New Point(7, 111)
        Me.lbl224MEN020F010.Name = "lbl224MEN020F010"
        Me.lbl224MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl224MEN020F010.TabIndex = 0
        Me.lbl224MEN020F010.Text = "補足項目１内容５"
        '
        'lbl223MEN020F010
        '
        Me.lbl223MEN020F010.AutoEllipsis = True
        Me.lbl223MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl223MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl223MEN020F010.Location = New Point(198, 82)
        Me.lbl223MEN020F010.Name = "lbl223MEN020F010"
        Me.lbl223MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl223MEN020F010.TabIndex = 0
        Me.lbl223MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl222MEN020F010
        '
        Me.lbl222MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl222MEN020F010.Location = New Point(7, 86)
        Me.lbl222MEN020F010.Name = "lbl222MEN020F010"
        Me.lbl222MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl222MEN020F010.TabIndex = 0
        Me.lbl222MEN020F010.Text = "補足項目１内容４"
        '
        'lbl221MEN020F010
        '
        Me.lbl221MEN020F010.AutoEllipsis = True
        Me.lbl221MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl221MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl221MEN020F010.Location = New Point(198, 57)
        Me.lbl221MEN020F010.Name = "lbl221MEN020F010"
        Me.lbl221MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl221MEN020F010.TabIndex = 0
        Me.lbl221MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl220MEN020F010
        '
        Me.lbl220MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl220MEN020F010.Location = New Point(7, 61)
        Me.lbl220MEN020F010.Name = "lbl220MEN020F010"
        Me.lbl220MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl220MEN020F010.TabIndex = 0
        Me.lbl220MEN020F010.Text = "補足項目１内容３"
        '
        'lbl219MEN020F010
        '
        Me.lbl219MEN020F010.AutoEllipsis = True
        Me.lbl219MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl219MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl219MEN020F010.Location = New Point(198, 32)
        Me.lbl219MEN020F010.Name = "lbl219MEN020F010"
        Me.lbl219MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl219MEN020F010.TabIndex = 0
        Me.lbl219MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl218MEN020F010
        '
        Me.lbl218MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl218MEN020F010.Location = New Point(7, 36)
        Me.lbl218MEN020F010.Name = "lbl218MEN020F010"
        Me.lbl218MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl218MEN020F010.TabIndex = 0
        Me.lbl218MEN020F010.Text = "補足項目１内容２"
        '
        'lbl217MEN020F010
        '
        Me.lbl217MEN020F010.AutoEllipsis = True
        Me.lbl217MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl217MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl217MEN020F010.Location = New Point(198, 7)
        Me.lbl217MEN020F010.Name = "lbl217MEN020F010"
        Me.lbl217MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl217MEN020F010.TabIndex = 0
        Me.lbl217MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl216MEN020F010
        '
        Me.lbl216MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl216MEN020F010.Location = New Point(7, 11)
        Me.lbl216MEN020F010.Name = "lbl216MEN020F010"
        Me.lbl216MEN020F010.Size = New System.Drawing.Size(189, 13)
        Me.lbl216MEN020F010.TabIndex = 0
        Me.lbl216MEN020F010.Text = "補足項目１内容１"
        '
        'tpg288MEN020F010
        '
        Me.tpg288MEN020F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg288MEN020F010.Controls.Add(Me.lbl360MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl359MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl358MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl357MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl356MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl355MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl354MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl353MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl352MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl351MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl350MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl349MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl348MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl347MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl346MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl345MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl344MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl343MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl342MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl341MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl340MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl339MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl338MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl337MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl336MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl335MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl334MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl333MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl332MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl331MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl330MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl329MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl328MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl327MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl326MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl325MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl324MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl323MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl322MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl321MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl320MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl319MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl318MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl317MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl316MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl315MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl314MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl313MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl312MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl311MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl310MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl309MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl308MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl307MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl306MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl305MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl304MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl303MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl302MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl301MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl300MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl299MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl298MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl297MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl296MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl295MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl294MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl293MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl292MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl291MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl290MEN020F010)
        Me.tpg288MEN020F010.Controls.Add(Me.lbl289MEN020F010)
        Me.tpg288MEN020F010.Location = New Point(4, 25)
        Me.tpg288MEN020F010.Name = "tpg288MEN020F010"
        Me.tpg288MEN020F010.Size = New System.Drawing.Size(1043, 309)
        Me.tpg288MEN020F010.TabIndex = 4
        Me.tpg288MEN020F010.Text = " 補足項目(２) "
        '
        'lbl360MEN020F010
        '
        Me.lbl360MEN020F010.AutoEllipsis = True
        Me.lbl360MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl360MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl360MEN020F010.Location = New Point(887, 282)
        Me.lbl360MEN020F010.Name = "lbl360MEN020F010"
        Me.lbl360MEN020F010.Size = New System.Drawing.Size(147, 20)
        Me.lbl360MEN020F010.TabIndex = 0
        Me.lbl360MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl359MEN020F010
        '
        Me.lbl359MEN020F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl359MEN020F010.Location = New Point(697, 286)
    End Sub
End Class
