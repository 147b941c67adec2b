Partial Class MEN080F010
    Inherits MEN.MEN000F040

    'メモ: 以下のプロシージャは Windows Form デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        'lbl029MEN080F010
        '
        Me.lbl029MEN080F010.Location = New System.Drawing.Point(2, 235)
        Me.lbl029MEN080F010.Name = "lbl029MEN080F010"
        Me.lbl029MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl029MEN080F010.TabIndex = 0
        Me.lbl029MEN080F010.Text = "補足1分類10"
        '
        'chk028MEN080F010
        '
        Me.chk028MEN080F010.AutoEllipsis = True
        Me.chk028MEN080F010.LinkControls = New String(-1) {}
        Me.chk028MEN080F010.Location = New System.Drawing.Point(109, 211)
        Me.chk028MEN080F010.Name = "chk028MEN080F010"
        Me.chk028MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk028MEN080F010.TabIndex = 9
        Me.chk028MEN080F010.Text = "補足1項目09"
        Me.chk028MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl027MEN080F010
        '
        Me.lbl027MEN080F010.AutoEllipsis = True
        Me.lbl027MEN080F010.Location = New System.Drawing.Point(2, 212)
        Me.lbl027MEN080F010.Name = "lbl027MEN080F010"
        Me.lbl027MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl027MEN080F010.TabIndex = 0
        Me.lbl027MEN080F010.Text = "補足1分類09"
        '
        'chk026MEN080F010
        '
        Me.chk026MEN080F010.AutoEllipsis = True
        Me.chk026MEN080F010.LinkControls = New String(-1) {}
        Me.chk026MEN080F010.Location = New System.Drawing.Point(109, 188)
        Me.chk026MEN080F010.Name = "chk026MEN080F010"
        Me.chk026MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk026MEN080F010.TabIndex = 8
        Me.chk026MEN080F010.Text = "補足1項目08"
        Me.chk026MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl025MEN080F010
        '
        Me.lbl025MEN080F010.AutoEllipsis = True
        Me.lbl025MEN080F010.Location = New System.Drawing.Point(2, 189)
        Me.lbl025MEN080F010.Name = "lbl025MEN080F010"
        Me.lbl025MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl025MEN080F010.TabIndex = 0
        Me.lbl025MEN080F010.Text = "補足1分類08"
        '
        'chk024MEN080F010
        '
        Me.chk024MEN080F010.AutoEllipsis = True
        Me.chk024MEN080F010.LinkControls = New String(-1) {}
        Me.chk024MEN080F010.Location = New System.Drawing.Point(109, 165)
        Me.chk024MEN080F010.Name = "chk024MEN080F010"
        Me.chk024MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk024MEN080F010.TabIndex = 7
        Me.chk024MEN080F010.Text = "補足1項目07"
        Me.chk024MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl023MEN080F010
        '
        Me.lbl023MEN080F010.AutoEllipsis = True
        Me.lbl023MEN080F010.Location = New System.Drawing.Point(2, 166)
        Me.lbl023MEN080F010.Name = "lbl023MEN080F010"
        Me.lbl023MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl023MEN080F010.TabIndex = 0
        Me.lbl023MEN080F010.Text = "補足1分類07"
        '
        'chk022MEN080F010
        '
        Me.chk022MEN080F010.AutoEllipsis = True
        Me.chk022MEN080F010.LinkControls = New String(-1) {}
        Me.chk022MEN080F010.Location = New System.Drawing.Point(109, 142)
        Me.chk022MEN080F010.Name = "chk022MEN080F010"
        Me.chk022MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk022MEN080F010.TabIndex = 6
        Me.chk022MEN080F010.Text = "補足1項目06"
        Me.chk022MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl021MEN080F010
        '
        Me.lbl021MEN080F010.AutoEllipsis = True
        Me.lbl021MEN080F010.Location = New System.Drawing.Point(2, 143)
        Me.lbl021MEN080F010.Name = "lbl021MEN080F010"
        Me.lbl021MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl021MEN080F010.TabIndex = 0
        Me.lbl021MEN080F010.Text = "補足1分類06"
        '
        'chk020MEN080F010
        '
        Me.chk020MEN080F010.AutoEllipsis = True
        Me.chk020MEN080F010.LinkControls = New String(-1) {}
        Me.chk020MEN080F010.Location = New System.Drawing.Point(109, 119)
        Me.chk020MEN080F010.Name = "chk020MEN080F010"
        Me.chk020MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk020MEN080F010.TabIndex = 5
        Me.chk020MEN080F010.Text = "補足1項目05"
        Me.chk020MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl019MEN080F010
        '
        Me.lbl019MEN080F010.AutoEllipsis = True
        Me.lbl019MEN080F010.Location = New System.Drawing.Point(2, 120)
        Me.lbl019MEN080F010.Name = "lbl019MEN080F010"
        Me.lbl019MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl019MEN080F010.TabIndex = 0
        Me.lbl019MEN080F010.Text = "補足1分類05"
        '
        'chk018MEN080F010
        '
        Me.chk018MEN080F010.AutoEllipsis = True
        Me.chk018MEN080F010.LinkControls = New String(-1) {}
        Me.chk018MEN080F010.Location = New System.Drawing.Point(109, 96)
        Me.chk018MEN080F010.Name = "chk018MEN080F010"
        Me.chk018MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk018MEN080F010.TabIndex = 4
        Me.chk018MEN080F010.Text = "補足1項目04"
        Me.chk018MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl017MEN080F010
        '
        Me.lbl017MEN080F010.AutoEllipsis = True
        Me.lbl017MEN080F010.Location = New System.Drawing.Point(2, 97)
        Me.lbl017MEN080F010.Name = "lbl017MEN080F010"
        Me.lbl017MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl017MEN080F010.TabIndex = 0
        Me.lbl017MEN080F010.Text = "補足1分類04"
        '
        'chk016MEN080F010
        '
        Me.chk016MEN080F010.AutoEllipsis = True
        Me.chk016MEN080F010.LinkControls = New String(-1) {}
        Me.chk016MEN080F010.Location = New System.Drawing.Point(109, 73)
        Me.chk016MEN080F010.Name = "chk016MEN080F010"
        Me.chk016MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk016MEN080F010.TabIndex = 3
        Me.chk016MEN080F010.Text = "補足1項目03"
        Me.chk016MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl015MEN080F010
        '
        Me.lbl015MEN080F010.AutoEllipsis = True
        Me.lbl015MEN080F010.Location = New System.Drawing.Point(2, 74)
        Me.lbl015MEN080F010.Name = "lbl015MEN080F010"
        Me.lbl015MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl015MEN080F010.TabIndex = 0
        Me.lbl015MEN080F010.Text = "補足1分類03"
        '
        'chk014MEN080F010
        '
        Me.chk014MEN080F010.AutoEllipsis = True
        Me.chk014MEN080F010.LinkControls = New String(-1) {}
        Me.chk014MEN080F010.Location = New System.Drawing.Point(109, 50)
        Me.chk014MEN080F010.Name = "chk014MEN080F010"
        Me.chk014MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk014MEN080F010.TabIndex = 2
        Me.chk014MEN080F010.Text = "補足1項目02"
        Me.chk014MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl013MEN080F010
        '
        Me.lbl013MEN080F010.AutoEllipsis = True
        Me.lbl013MEN080F010.Location = New System.Drawing.Point(2, 51)
        Me.lbl013MEN080F010.Name = "lbl013MEN080F010"
        Me.lbl013MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl013MEN080F010.TabIndex = 0
        Me.lbl013MEN080F010.Text = "補足1分類02"
        '
        'chk012MEN080F010
        '
        Me.chk012MEN080F010.AutoEllipsis = True
        Me.chk012MEN080F010.LinkControls = New String(-1) {}
        Me.chk012MEN080F010.Location = New System.Drawing.Point(109, 27)
        Me.chk012MEN080F010.Name = "chk012MEN080F010"
        Me.chk012MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk012MEN080F010.TabIndex = 1
        Me.chk012MEN080F010.Text = "補足1項目01"
        Me.chk012MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl011MEN080F010
        '
        Me.lbl011MEN080F010.AutoEllipsis = True
        Me.lbl011MEN080F010.Location = New System.Drawing.Point(2, 28)
        Me.lbl011MEN080F010.Name = "lbl011MEN080F010"
        Me.lbl011MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl011MEN080F010.TabIndex = 0
        Me.lbl011MEN080F010.Text = "補足1分類01"
        '
        'lbl010MEN080F010
        '
        Me.lbl010MEN080F010.AutoSize = True
        Me.lbl010MEN080F010.Location = New System.Drawing.Point(1007, 7)
        Me.lbl010MEN080F010.Name = "lbl010MEN080F010"
        Me.lbl010MEN080F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl010MEN080F010.TabIndex = 0
        Me.lbl010MEN080F010.Text = "項目名"
        '
        'lbl009MEN080F010
        '
        Me.lbl009MEN080F010.AutoSize = True
        Me.lbl009MEN080F010.Location = New System.Drawing.Point(884, 7)
        Me.lbl009MEN080F010.Name = "lbl009MEN080F010"
        Me.lbl009MEN080F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl009MEN080F010.TabIndex = 0
        Me.lbl009MEN080F010.Text = "分類名"
        '
        'lbl008MEN080F010
        '
        Me.lbl008MEN080F010.AutoSize = True
        Me.lbl008MEN080F010.Location = New System.Drawing.Point(713, 7)
        Me.lbl008MEN080F010.Name = "lbl008MEN080F010"
        Me.lbl008MEN080F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl008MEN080F010.TabIndex = 0
        Me.lbl008MEN080F010.Text = "項目名"
        '
        'lbl007MEN080F010
        '
        Me.lbl007MEN080F010.AutoSize = True
        Me.lbl007MEN080F010.Location = New System.Drawing.Point(590, 7)
        Me.lbl007MEN080F010.Name = "lbl007MEN080F010"
        Me.lbl007MEN080F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl007MEN080F010.TabIndex = 0
        Me.lbl007MEN080F010.Text = "分類名"
        '
        'lbl006MEN080F010
        '
        Me.lbl006MEN080F010.AutoSize = True
        Me.lbl006MEN080F010.Location = New System.Drawing.Point(419, 7)
        Me.lbl006MEN080F010.Name = "lbl006MEN080F010"
        Me.lbl006MEN080F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl006MEN080F010.TabIndex = 0
        Me.lbl006MEN080F010.Text = "項目名"
        '
        'lbl005MEN080F010
        '
        Me.lbl005MEN080F010.AutoSize = True
        Me.lbl005MEN080F010.Location = New System.Drawing.Point(296, 7)
        Me.lbl005MEN080F010.Name = "lbl005MEN080F010"
        Me.lbl005MEN080F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl005MEN080F010.TabIndex = 0
        Me.lbl005MEN080F010.Text = "分類名"
        '
        'lbl004MEN080F010
        '
        Me.lbl004MEN080F010.AutoSize = True
        Me.lbl004MEN080F010.Location = New System.Drawing.Point(125, 7)
        Me.lbl004MEN080F010.Name = "lbl004MEN080F010"
        Me.lbl004MEN080F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl004MEN080F010.TabIndex = 0
        Me.lbl004MEN080F010.Text = "項目名"
        '
        'lbl003MEN080F010
        '
        Me.lbl003MEN080F010.AutoSize = True
        Me.lbl003MEN080F010.Location = New System.Drawing.Point(2, 7)
        Me.lbl003MEN080F010.Name = "lbl003MEN080F010"
        Me.lbl003MEN080F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl003MEN080F010.TabIndex = 0
        Me.lbl003MEN080F010.Text = "分類名"
        '
        'spc336MEN080F010
        '
        Me.spc336MEN080F010.Location = New System.Drawing.Point(0, 0)
        Me.spc336MEN080F010.Margin = New System.Windows.Forms.Padding(0)
        Me.spc336MEN080F010.Name = "spc336MEN080F010"
        Me.spc336MEN080F010.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin309MEN080F010, Me.lin308MEN080F010, Me.lin307MEN080F010, Me.lin306MEN080F010, Me.lin305MEN080F010, Me.lin304MEN080F010, Me.lin303MEN080F010, Me.lin302MEN080F010, Me.lin301MEN080F010, Me.lin300MEN080F010, Me.lin299MEN080F010, Me.lin298MEN080F010, Me.lin297MEN080F010, Me.lin296MEN080F010, Me.lin295MEN080F010, Me.lin294MEN080F010, Me.lin293MEN080F010, Me.lin292MEN080F010, Me.lin291MEN080F010, Me.lin290MEN080F010, Me.lin289MEN080F010, Me.lin288MEN080F010, Me.lin287MEN080F010, Me.lin286MEN080F010, Me.lin285MEN080F010, Me.rct284MEN080F010})
        Me.spc336MEN080F010.Size = New System.Drawing.Size(1179, 488)
        Me.spc336MEN080F010.TabIndex = 0
        Me.spc336MEN080F010.TabStop = False
        '
        'lin309MEN080F010
        '
        Me.lin309MEN080F010.Enabled = False
        Me.lin309MEN080F010.Name = "lin309MEN080F010"
        Me.lin309MEN080F010.X1 = 1
        Me.lin309MEN080F010.X2 = 1177
        Me.lin309MEN080F010.Y1 = 415
        Me.lin309MEN080F010.Y2 = 415
        '
        'lin308MEN080F010
        '
        Me.lin308MEN080F010.Enabled = False
        Me.lin308MEN080F010.Name = "lin308MEN080F010"
        Me.lin308MEN080F010.X1 = 1
        Me.lin308MEN080F010.X2 = 1177
        Me.lin308MEN080F010.Y1 = 392
        Me.lin308MEN080F010.Y2 = 392
        '
        'lin307MEN080F010
        '
        Me.lin307MEN080F010.Enabled = False
        Me.lin307MEN080F010.Name = "lin307MEN080F010"
        Me.lin307MEN080F010.X1 = 1
        Me.lin307MEN080F010.X2 = 1177
        Me.lin307MEN080F010.Y1 = 369
        Me.lin307MEN080F010.Y2 = 369
        '
        'lin306MEN080F010
        '
        Me.lin306MEN080F010.Enabled = False
        Me.lin306MEN080F010.Name = "lin306MEN080F010"
        Me.lin306MEN080F010.X1 = 1
        Me.lin306MEN080F010.X2 = 1177
        Me.lin306MEN080F010.Y1 = 346
        Me.lin306MEN080F010.Y2 = 346
        '
        'lin305MEN080F010
        '
        Me.lin305MEN080F010.Enabled = False
        Me.lin305MEN080F010.Name = "lin305MEN080F010"
        Me.lin305MEN080F010.X1 = 1
        Me.lin305MEN080F010.X2 = 1177
        Me.lin305MEN080F010.Y1 = 323
        Me.lin305MEN080F010.Y2 = 323
        '
        'lin304MEN080F010
        '
        Me.lin304MEN080F010.Enabled = False
        Me.lin304MEN080F010.Name = "lin304MEN080F010"
        Me.lin304MEN080F010.X1 = 1
        Me.lin304MEN080F010.X2 = 1177
        Me.lin304MEN080F010.Y1 = 300
        Me.lin304MEN080F010.Y2 = 300
        '
        'lin303MEN080F010
        '
        Me.lin303MEN080F010.Enabled = False
        Me.lin303MEN080F010.Name = "lin303MEN080F010"
        Me.lin303MEN080F010.X1 = 1
        Me.lin303MEN080F010.X2 = 1177
        Me.lin303MEN080F010.Y1 = 277
        Me.lin303MEN080F010.Y2 = 277
        '
        'lin302MEN080F010
        '
        Me.lin302MEN080F010.Enabled = False
        Me.lin302MEN080F010.Name = "lin302MEN080F010"
        Me.lin302MEN080F010.X1 = 1
        Me.lin302MEN080F010.X2 = 1177
        Me.lin302MEN080F010.Y1 = 254
        Me.lin302MEN080F010.Y2 = 254
        '
        'lin301MEN080F010
        '
        Me.lin301MEN080F010.Enabled = False
        Me.lin301MEN080F010.Name = "lin301MEN080F010"
        Me.lin301MEN080F010.X1 = 1
        Me.lin301MEN080F010.X2 = 1177
        Me.lin301MEN080F010.Y1 = 231
        Me.lin301MEN080F010.Y2 = 231
        '
        'lin300MEN080F010
        '
        Me.lin300MEN080F010.Enabled = False
        Me.lin300MEN080F010.Name = "lin300MEN080F010"
        Me.lin300MEN080F010.X1 = 1
        Me.lin300MEN080F010.X2 = 1177
        Me.lin300MEN080F010.Y1 = 208
        Me.lin300MEN080F010.Y2 = 208
        '
        'lin299MEN080F010
        '
        Me.lin299MEN080F010.Enabled = False
        Me.lin299MEN080F010.Name = "lin299MEN080F010"
        Me.lin299MEN080F010.X1 = 1
        Me.lin299MEN080F010.X2 = 1177
        Me.lin299MEN080F010.Y1 = 185
        Me.lin299MEN080F010.Y2 = 185
        '
        'lin298MEN080F010
        '
        Me.lin298MEN080F010.Enabled = False
        Me.lin298MEN080F010.Name = "lin298MEN080F010"
        Me.lin298MEN080F010.X1 = 1
        Me.lin298MEN080F010.X2 = 1177
        Me.lin298MEN080F010.Y1 = 162
        Me.lin298MEN080F010.Y2 = 162
        '
        'lin297MEN080F010
        '
        Me.lin297MEN080F010.Enabled = False
        Me.lin297MEN080F010.Name = "lin297MEN080F010"
        Me.lin297MEN080F010.X1 = 1
        Me.lin297MEN080F010.X2 = 1177
        Me.lin297MEN080F010.Y1 = 139
        Me.lin297MEN080F010.Y2 = 139
        '
        'lin296MEN080F010
        '
        Me.lin296MEN080F010.Enabled = False
        Me.lin296MEN080F010.Name = "lin296MEN080F010"
        Me.lin296MEN080F010.X1 = 1
        Me.lin296MEN080F010.X2 = 1177
        Me.lin296MEN080F010.Y1 = 116
        Me.lin296MEN080F010.Y2 = 116
        '
        'lin295MEN080F010
        '
        Me.lin295MEN080F010.Enabled = False
        Me.lin295MEN080F010.Name = "lin295MEN080F010"
        Me.lin295MEN080F010.X1 = 1
        Me.lin295MEN080F010.X2 = 1177
        Me.lin295MEN080F010.Y1 = 93
        Me.lin295MEN080F010.Y2 = 93
        '
        'lin294MEN080F010
        '
        Me.lin294MEN080F010.Enabled = False
        Me.lin294MEN080F010.Name = "lin294MEN080F010"
        Me.lin294MEN080F010.X1 = 1
        Me.lin294MEN080F010.X2 = 1177
        Me.lin294MEN080F010.Y1 = 70
        Me.lin294MEN080F010.Y2 = 70
        '
        'lin293MEN080F010
        '
        Me.lin293MEN080F010.Enabled = False
        Me.lin293MEN080F010.Name = "lin293MEN080F010"
        Me.lin293MEN080F010.X1 = 1
        Me.lin293MEN080F010.X2 = 1177
        Me.lin293MEN080F010.Y1 = 47
        Me.lin293MEN080F010.Y2 = 47
        '
        'lin292MEN080F010
        '
        Me.lin292MEN080F010.Enabled = False
        Me.lin292MEN080F010.Name = "lin292MEN080F010"
        Me.lin292MEN080F010.X1 = 1
        Me.lin292MEN080F010.X2 = 1177
        Me.lin292MEN080F010.Y1 = 24
        Me.lin292MEN080F010.Y2 = 24
        '
        'lin291MEN080F010
        '
        Me.lin291MEN080F010.Enabled = False
        Me.lin291MEN080F010.Name = "lin291MEN080F010"
        Me.lin291MEN080F010.X1 = 987
        Me.lin291MEN080F010.X2 = 987
        Me.lin291MEN080F010.Y1 = 3
        Me.lin291MEN080F010.Y2 = 438
        '
        'lin290MEN080F010
        '
        Me.lin290MEN080F010.Enabled = False
        Me.lin290MEN080F010.Name = "lin290MEN080F010"
        Me.lin290MEN080F010.X1 = 883
        Me.lin290MEN080F010.X2 = 883
        Me.lin290MEN080F010.Y1 = 3
        Me.lin290MEN080F010.Y2 = 438
        '
        'lin289MEN080F010
        '
        Me.lin289MEN080F010.Enabled = False
        Me.lin289MEN080F010.Name = "lin289MEN080F010"
        Me.lin289MEN080F010.X1 = 693
        Me.lin289MEN080F010.X2 = 693
        Me.lin289MEN080F010.Y1 = 3
        Me.lin289MEN080F010.Y2 = 438
        '
        'lin288MEN080F010
        '
        Me.lin288MEN080F010.Enabled = False
        Me.lin288MEN080F010.Name = "lin288MEN080F010"
        Me.lin288MEN080F010.X1 = 589
        Me.lin288MEN080F010.X2 = 589
        Me.lin288MEN080F010.Y1 = 3
        Me.lin288MEN080F010.Y2 = 438
        '
        'lin287MEN080F010
        '
        Me.lin287MEN080F010.Enabled = False
        Me.lin287MEN080F010.Name = "lin287MEN080F010"
        Me.lin287MEN080F010.X1 = 399
        Me.lin287MEN080F010.X2 = 399
        Me.lin287MEN080F010.Y1 = 3
        Me.lin287MEN080F010.Y2 = 438
        '
        'lin286MEN080F010
        '
        Me.lin286MEN080F010.Enabled = False
        Me.lin286MEN080F010.Name = "lin286MEN080F010"
        Me.lin286MEN080F010.X1 = 295
        Me.lin286MEN080F010.X2 = 295
        Me.lin286MEN080F010.Y1 = 3
        Me.lin286MEN080F010.Y2 = 438
        '
        'lin285MEN080F010
        '
        Me.lin285MEN080F010.Enabled = False
        Me.lin285MEN080F010.Name = "lin285MEN080F010"
        Me.lin285MEN080F010.X1 = 105
        Me.lin285MEN080F010.X2 = 105
        Me.lin285MEN080F010.Y1 = 3
        Me.lin285MEN080F010.Y2 = 438
        '
        'rct284MEN080F010
        '
        Me.rct284MEN080F010.Enabled = False
        Me.rct284MEN080F010.Location = New System.Drawing.Point(1, 3)
        Me.rct284MEN080F010.Name = "rct284MEN080F010"
        Me.rct284MEN080F010.Size = New System.Drawing.Size(1176, 435)
        '
        'tpg155MEN080F010
        '
        Me.tpg155MEN080F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg155MEN080F010.Controls.Add(Me.chk281MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl280MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk279MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl278MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk277MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl276MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk275MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl274MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk273MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl272MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk271MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl270MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk269MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl268MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk267MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl266MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk265MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl264MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk263MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl262MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk261MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl260MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk259MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl258MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk257MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl256MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk255MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl254MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk253MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl252MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk251MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl250MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk249MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl248MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk247MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl246MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk245MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl244MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk243MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl242MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk241MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl240MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk239MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl238MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk237MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl236MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk235MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl234MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk233MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl232MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk231MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl230MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk229MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl228MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk227MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl226MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk225MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl224MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk223MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl222MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk221MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl220MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk219MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl218MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk217MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl216MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk215MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl214MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk213MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl212MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk211MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl210MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk209MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl208MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk207MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl206MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk205MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl204MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk203MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl202MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk201MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl200MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk199MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl198MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk197MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl196MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk195MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl194MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk193MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl192MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk191MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl190MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk189MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl188MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk187MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl186MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk185MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl184MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk183MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl182MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk181MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl180MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk179MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl178MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk177MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl176MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk175MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl174MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk173MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl172MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk171MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl170MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk169MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl168MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk167MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl166MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk165MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl164MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.chk163MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl162MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl161MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl160MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl159MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl158MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl157MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.lbl156MEN080F010)
        Me.tpg155MEN080F010.Controls.Add(Me.spc337MEN080F010)
        Me.tpg155MEN080F010.Location = New System.Drawing.Point(4, 24)
        Me.tpg155MEN080F010.Name = "tpg155MEN080F010"
        Me.tpg155MEN080F010.Size = New System.Drawing.Size(1179, 488)
        Me.tpg155MEN080F010.TabIndex = 2
        Me.tpg155MEN080F010.Text = "　　補足1-2　　"
        '
        'chk281MEN080F010
        '
        Me.chk281MEN080F010.AutoEllipsis = True
        Me.chk281MEN080F010.LinkControls = New String(-1) {}
        Me.chk281MEN080F010.Location = New System.Drawing.Point(891, 464)
        Me.chk281MEN080F010.Name = "chk281MEN080F010"
        Me.chk281MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk281MEN080F010.TabIndex = 60
        Me.chk281MEN080F010.Text = "補足1項目132"
        Me.chk281MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl280MEN080F010
        '
        Me.lbl280MEN080F010.AutoEllipsis = True
        Me.lbl280MEN080F010.Location = New System.Drawing.Point(784, 465)
        Me.lbl280MEN080F010.Name = "lbl280MEN080F010"
        Me.lbl280MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl280MEN080F010.TabIndex = 0
        Me.lbl280MEN080F010.Text = "補足1分類132"
        '
        'chk279MEN080F010
        '
        Me.chk279MEN080F010.AutoEllipsis = True
        Me.chk279MEN080F010.LinkControls = New String(-1) {}
        Me.chk279MEN080F010.Location = New System.Drawing.Point(891, 441)
        Me.chk279MEN080F010.Name = "chk279MEN080F010"
        Me.chk279MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk279MEN080F010.TabIndex = 59
        Me.chk279MEN080F010.Text = "補足1項目131"
        Me.chk279MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl278MEN080F010
        '
        Me.lbl278MEN080F010.AutoEllipsis = True
        Me.lbl278MEN080F010.Location = New System.Drawing.Point(784, 442)
        Me.lbl278MEN080F010.Name = "lbl278MEN080F010"
        Me.lbl278MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl278MEN080F010.TabIndex = 0
        Me.lbl278MEN080F010.Text = "補足1分類131"
        '
        'chk277MEN080F010
        '
        Me.chk277MEN080F010.AutoEllipsis = True
        Me.chk277MEN080F010.LinkControls = New String(-1) {}
        Me.chk277MEN080F010.Location = New System.Drawing.Point(891, 418)
        Me.chk277MEN080F010.Name = "chk277MEN080F010"
        Me.chk277MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk277MEN080F010.TabIndex = 58
        Me.chk277MEN080F010.Text = "補足1項目130"
        Me.chk277MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl276MEN080F010
        '
        Me.lbl276MEN080F010.AutoEllipsis = True
        Me.lbl276MEN080F010.Location = New System.Drawing.Point(784, 419)
        Me.lbl276MEN080F010.Name = "lbl276MEN080F010"
        Me.lbl276MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl276MEN080F010.TabIndex = 0
        Me.lbl276MEN080F010.Text = "補足1分類130"
        '
        'chk275MEN080F010
        '
        Me.chk275MEN080F010.AutoEllipsis = True
        Me.chk275MEN080F010.LinkControls = New String(-1) {}
        Me.chk275MEN080F010.Location = New System.Drawing.Point(891, 395)
        Me.chk275MEN080F010.Name = "chk275MEN080F010"
        Me.chk275MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk275MEN080F010.TabIndex = 57
        Me.chk275MEN080F010.Text = "補足1項目129"
        Me.chk275MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl274MEN080F010
        '
        Me.lbl274MEN080F010.AutoEllipsis = True
        Me.lbl274MEN080F010.Location = New System.Drawing.Point(784, 396)
        Me.lbl274MEN080F010.Name = "lbl274MEN080F010"
        Me.lbl274MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl274MEN080F010.TabIndex = 0
        Me.lbl274MEN080F010.Text = "補足1分類129"
        '
        'chk273MEN080F010
        '
        Me.chk273MEN080F010.AutoEllipsis = True
        Me.chk273MEN080F010.LinkControls = New String(-1) {}
        Me.chk273MEN080F010.Location = New System.Drawing.Point(891, 372)
        Me.chk273MEN080F010.Name = "chk273MEN080F010"
        Me.chk273MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk273MEN080F010.TabIndex = 56
        Me.chk273MEN080F010.Text = "補足1項目128"
        Me.chk273MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl272MEN080F010
        '
        Me.lbl272MEN080F010.AutoEllipsis = True
        Me.lbl272MEN080F010.Location = New System.Drawing.Point(784, 373)
        Me.lbl272MEN080F010.Name = "lbl272MEN080F010"
        Me.lbl272MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl272MEN080F010.TabIndex = 0
        Me.lbl272MEN080F010.Text = "補足1分類128"
        '
        'chk271MEN080F010
        '
        Me.chk271MEN080F010.AutoEllipsis = True
        Me.chk271MEN080F010.LinkControls = New String(-1) {}
        Me.chk271MEN080F010.Location = New System.Drawing.Point(891, 349)
        Me.chk271MEN080F010.Name = "chk271MEN080F010"
        Me.chk271MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk271MEN080F010.TabIndex = 55
        Me.chk271MEN080F010.Text = "補足1項目127"
        Me.chk271MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl270MEN080F010
        '
        Me.lbl270MEN080F010.AutoEllipsis = True
        Me.lbl270MEN080F010.Location = New System.Drawing.Point(784, 350)
        Me.lbl270MEN080F010.Name = "lbl270MEN080F010"
        Me.lbl270MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl270MEN080F010.TabIndex = 0
        Me.lbl270MEN080F010.Text = "補足1分類127"
        '
        'chk269MEN080F010
        '
        Me.chk269MEN080F010.AutoEllipsis = True
        Me.chk269MEN080F010.LinkControls = New String(-1) {}
        Me.chk269MEN080F010.Location = New System.Drawing.Point(891, 326)
        Me.chk269MEN080F010.Name = "chk269MEN080F010"
        Me.chk269MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk269MEN080F010.TabIndex = 54
        Me.chk269MEN080F010.Text = "補足1項目126"
        Me.chk269MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl268MEN080F010
        '
        Me.lbl268MEN080F010.AutoEllipsis = True
        Me.lbl268MEN080F010.Location = New System.Drawing.Point(784, 327)
        Me.lbl268MEN080F010.Name = "lbl268MEN080F010"
        Me.lbl268MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl268MEN080F010.TabIndex = 0
        Me.lbl268MEN080F010.Text = "補足1分類126"
        '
        'chk267MEN080F010
        '
        Me.chk267MEN080F010.AutoEllipsis = True
        Me.chk267MEN080F010.LinkControls = New String(-1) {}
        Me.chk267MEN080F010.Location = New System.Drawing.Point(891, 303)
        Me.chk267MEN080F010.Name = "chk267MEN080F010"
        Me.chk267MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk267MEN080F010.TabIndex = 53
        Me.chk267MEN080F010.Text = "補足1項目125"
        Me.chk267MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl266MEN080F010
        '
        Me.lbl266MEN080F010.AutoEllipsis = True
        Me.lbl266MEN080F010.Location = New System.Drawing.Point(784, 304)
        Me.lbl266MEN080F010.Name = "lbl266MEN080F010"
        Me.lbl266MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl266MEN080F010.TabIndex = 0
        Me.lbl266MEN080F010.Text = "補足1分類125"
        '
        'chk265MEN080F010
        '
        Me.chk265MEN080F010.AutoEllipsis = True
        Me.chk265MEN080F010.LinkControls = New String(-1) {}
        Me.chk265MEN080F010.Location = New System.Drawing.Point(891, 280)
        Me.chk265MEN080F010.Name = "chk265MEN080F010"
        Me.chk265MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk265MEN080F010.TabIndex = 52
        Me.chk265MEN080F010.Text = "補足1項目124"
        Me.chk265MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl264MEN080F010
        '
        Me.lbl264MEN080F010.AutoEllipsis = True
        Me.lbl264MEN080F010.Location = New System.Drawing.Point(784, 281)
        Me.lbl264MEN080F010.Name = "lbl264MEN080F010"
        Me.lbl264MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl264MEN080F010.TabIndex = 0
        Me.lbl264MEN080F010.Text = "補足1分類124"
        '
        'chk263MEN080F010
        '
        Me.chk263MEN080F010.AutoEllipsis = True
        Me.chk263MEN080F010.LinkControls = New String(-1) {}
        Me.chk263MEN080F010.Location = New System.Drawing.Point(891, 257)
        Me.chk263MEN080F010.Name = "chk263MEN080F010"
        Me.chk263MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk263MEN080F010.TabIndex = 51
        Me.chk263MEN080F010.Text = "補足1項目123"
        Me.chk263MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl262MEN080F010
        '
        Me.lbl262MEN080F010.AutoEllipsis = True
        Me.lbl262MEN080F010.Location = New System.Drawing.Point(784, 258)
        Me.lbl262MEN080F010.Name = "lbl262MEN080F010"
        Me.lbl262MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl262MEN080F010.TabIndex = 0
        Me.lbl262MEN080F010.Text = "補足1分類123"
        '
        'chk261MEN080F010
        '
        Me.chk261MEN080F010.AutoEllipsis = True
        Me.chk261MEN080F010.LinkControls = New String(-1) {}
        Me.chk261MEN080F010.Location = New System.Drawing.Point(891, 234)
        Me.chk261MEN080F010.Name = "chk261MEN080F010"
        Me.chk261MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk261MEN080F010.TabIndex = 50
        Me.chk261MEN080F010.Text = "補足1項目122"
        Me.chk261MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl260MEN080F010
        '
        Me.lbl260MEN080F010.AutoEllipsis = True
        Me.lbl260MEN080F010.Location = New System.Drawing.Point(784, 235)
        Me.lbl260MEN080F010.Name = "lbl260MEN080F010"
        Me.lbl260MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl260MEN080F010.TabIndex = 0
        Me.lbl260MEN080F010.Text = "補足1分類122"
        '
        'chk259MEN080F010
        '
        Me.chk259MEN080F010.AutoEllipsis = True
        Me.chk259MEN080F010.LinkControls = New String(-1) {}
        Me.chk259MEN080F010.Location = New System.Drawing.Point(891, 211)
        Me.chk259MEN080F010.Name = "chk259MEN080F010"
        Me.chk259MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk259MEN080F010.TabIndex = 49
        Me.chk259MEN080F010.Text = "補足1項目121"
        Me.chk259MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl258MEN080F010
        '
        Me.lbl258MEN080F010.AutoEllipsis = True
        Me.lbl258MEN080F010.Location = New System.Drawing.Point(784, 212)
        Me.lbl258MEN080F010.Name = "lbl258MEN080F010"
        Me.lbl258MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl258MEN080F010.TabIndex = 0
        Me.lbl258MEN080F010.Text = "補足1分類121"
        '
        'chk257MEN080F010
        '
        Me.chk257MEN080F010.AutoEllipsis = True
        Me.chk257MEN080F010.LinkControls = New String(-1) {}
        Me.chk257MEN080F010.Location = New System.Drawing.Point(891, 188)
        Me.chk257MEN080F010.Name = "chk257MEN080F010"
        Me.chk257MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk257MEN080F010.TabIndex = 48
        Me.chk257MEN080F010.Text = "補足1項目120"
        Me.chk257MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl256MEN080F010
        '
        Me.lbl256MEN080F010.AutoEllipsis = True
        Me.lbl256MEN080F010.Location = New System.Drawing.Point(784, 189)
        Me.lbl256MEN080F010.Name = "lbl256MEN080F010"
        Me.lbl256MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl256MEN080F010.TabIndex = 0
        Me.lbl256MEN080F010.Text = "補足1分類120"
        '
        'chk255MEN080F010
        '
        Me.chk255MEN080F010.AutoEllipsis = True
        Me.chk255MEN080F010.LinkControls = New String(-1) {}
        Me.chk255MEN080F010.Location = New System.Drawing.Point(891, 165)
        Me.chk255MEN080F010.Name = "chk255MEN080F010"
        Me.chk255MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk255MEN080F010.TabIndex = 47
        Me.chk255MEN080F010.Text = "補足1項目119"
        Me.chk255MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl254MEN080F010
        '
        Me.lbl254MEN080F010.AutoEllipsis = True
        Me.lbl254MEN080F010.Location = New System.Drawing.Point(784, 166)
        Me.lbl254MEN080F010.Name = "lbl254MEN080F010"
        Me.lbl254MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl254MEN080F010.TabIndex = 0
        Me.lbl254MEN080F010.Text = "補足1分類119"
        '
        'chk253MEN080F010
        '
        Me.chk253MEN080F010.AutoEllipsis = True
        Me.chk253MEN080F010.LinkControls = New String(-1) {}
        Me.chk253MEN080F010.Location = New System.Drawing.Point(891, 142)
        Me.chk253MEN080F010.Name = "chk253MEN080F010"
        Me.chk253MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk253MEN080F010.TabIndex = 46
        Me.chk253MEN080F010.Text = "補足1項目118"
        Me.chk253MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl252MEN080F010
        '
        Me.lbl252MEN080F010.AutoEllipsis = True
        Me.lbl252MEN080F010.Location = New System.Drawing.Point(784, 143)
        Me.lbl252MEN080F010.Name = "lbl252MEN080F010"
        Me.lbl252MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl252MEN080F010.TabIndex = 0
        Me.lbl252MEN080F010.Text = "補足1分類118"
        '
        'chk251MEN080F010
        '
        Me.chk251MEN080F010.AutoEllipsis = True
        Me.chk251MEN080F010.LinkControls = New String(-1) {}
        Me.chk251MEN080F010.Location = New System.Drawing.Point(891, 119)
        Me.chk251MEN080F010.Name = "chk251MEN080F010"
        Me.chk251MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk251MEN080F010.TabIndex = 45
        Me.chk251MEN080F010.Text = "補足1項目117"
        Me.chk251MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl250MEN080F010
        '
        Me.lbl250MEN080F010.AutoEllipsis = True
        Me.lbl250MEN080F010.Location = New System.Drawing.Point(784, 120)
        Me.lbl250MEN080F010.Name = "lbl250MEN080F010"
        Me.lbl250MEN080F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl250MEN080F010.TabIndex = 0
        Me.lbl250MEN080F010.Text = "補足1分類117"
        '
        'chk249MEN080F010
        '
        Me.chk249MEN080F010.AutoEllipsis = True
        Me.chk249MEN080F010.LinkControls = New String(-1) {}
        Me.chk249MEN080F010.Location = New System.Drawing.Point(891, 96)
        Me.chk249MEN080F010.Name = "chk249MEN080F010"
        Me.chk249MEN080F010.Size = New System.Drawing.Size(186, 19)
        Me.chk249MEN080F010.TabIndex = 44
        Me.chk249MEN080F010.Text = "補足1項目116"
        Me.chk249MEN080F010.UseVisualStyleBackColor = True
        '
        'lbl248MEN080F010
        '
        Me.lbl248MEN080F010.AutoEllipsis = True
    End Sub
End Class
