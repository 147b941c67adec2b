Partial Class MEN080F010
    Inherits MEN.MEN000F040

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
		' 
		' lbl248MEN080F010
		' 
		Me.lbl248MEN080F010.Location = New System.Drawing.Point(784, 97)
		Me.lbl248MEN080F010.Name = "lbl248MEN080F010"
		Me.lbl248MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl248MEN080F010.TabIndex = 0
		Me.lbl248MEN080F010.Text = "補足1分類116"
		' 
		' chk247MEN080F010
		' 
		Me.chk247MEN080F010.AutoEllipsis = True
		Me.chk247MEN080F010.LinkControls = New String(-1) {}
		Me.chk247MEN080F010.Location = New System.Drawing.Point(891, 73)
		Me.chk247MEN080F010.Name = "chk247MEN080F010"
		Me.chk247MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk247MEN080F010.TabIndex = 43
		Me.chk247MEN080F010.Text = "補足1項目115"
		Me.chk247MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl246MEN080F010
		' 
		Me.lbl246MEN080F010.AutoEllipsis = True
		Me.lbl246MEN080F010.Location = New System.Drawing.Point(784, 74)
		Me.lbl246MEN080F010.Name = "lbl246MEN080F010"
		Me.lbl246MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl246MEN080F010.TabIndex = 0
		Me.lbl246MEN080F010.Text = "補足1分類115"
		' 
		' chk245MEN080F010
		' 
		Me.chk245MEN080F010.AutoEllipsis = True
		Me.chk245MEN080F010.LinkControls = New String(-1) {}
		Me.chk245MEN080F010.Location = New System.Drawing.Point(891, 50)
		Me.chk245MEN080F010.Name = "chk245MEN080F010"
		Me.chk245MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk245MEN080F010.TabIndex = 42
		Me.chk245MEN080F010.Text = "補足1項目114"
		Me.chk245MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl244MEN080F010
		' 
		Me.lbl244MEN080F010.AutoEllipsis = True
		Me.lbl244MEN080F010.Location = New System.Drawing.Point(784, 51)
		Me.lbl244MEN080F010.Name = "lbl244MEN080F010"
		Me.lbl244MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl244MEN080F010.TabIndex = 0
		Me.lbl244MEN080F010.Text = "補足1分類114"
		' 
		' chk243MEN080F010
		' 
		Me.chk243MEN080F010.AutoEllipsis = True
		Me.chk243MEN080F010.LinkControls = New String(-1) {}
		Me.chk243MEN080F010.Location = New System.Drawing.Point(891, 27)
		Me.chk243MEN080F010.Name = "chk243MEN080F010"
		Me.chk243MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk243MEN080F010.TabIndex = 41
		Me.chk243MEN080F010.Text = "補足1項目113"
		Me.chk243MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl242MEN080F010
		' 
		Me.lbl242MEN080F010.AutoEllipsis = True
		Me.lbl242MEN080F010.Location = New System.Drawing.Point(784, 28)
		Me.lbl242MEN080F010.Name = "lbl242MEN080F010"
		Me.lbl242MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl242MEN080F010.TabIndex = 0
		Me.lbl242MEN080F010.Text = "補足1分類113"
		' 
		' chk241MEN080F010
		' 
		Me.chk241MEN080F010.AutoEllipsis = True
		Me.chk241MEN080F010.LinkControls = New String(-1) {}
		Me.chk241MEN080F010.Location = New System.Drawing.Point(500, 464)
		Me.chk241MEN080F010.Name = "chk241MEN080F010"
		Me.chk241MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk241MEN080F010.TabIndex = 40
		Me.chk241MEN080F010.Text = "補足1項目112"
		Me.chk241MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl240MEN080F010
		' 
		Me.lbl240MEN080F010.AutoEllipsis = True
		Me.lbl240MEN080F010.Location = New System.Drawing.Point(393, 465)
		Me.lbl240MEN080F010.Name = "lbl240MEN080F010"
		Me.lbl240MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl240MEN080F010.TabIndex = 0
		Me.lbl240MEN080F010.Text = "補足1分類112"
		' 
		' chk239MEN080F010
		' 
		Me.chk239MEN080F010.AutoEllipsis = True
		Me.chk239MEN080F010.LinkControls = New String(-1) {}
		Me.chk239MEN080F010.Location = New System.Drawing.Point(500, 441)
		Me.chk239MEN080F010.Name = "chk239MEN080F010"
		Me.chk239MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk239MEN080F010.TabIndex = 39
		Me.chk239MEN080F010.Text = "補足1項目111"
		Me.chk239MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl238MEN080F010
		' 
		Me.lbl238MEN080F010.AutoEllipsis = True
		Me.lbl238MEN080F010.Location = New System.Drawing.Point(393, 442)
		Me.lbl238MEN080F010.Name = "lbl238MEN080F010"
		Me.lbl238MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl238MEN080F010.TabIndex = 0
		Me.lbl238MEN080F010.Text = "補足1分類111"
		' 
		' chk237MEN080F010
		' 
		Me.chk237MEN080F010.AutoEllipsis = True
		Me.chk237MEN080F010.LinkControls = New String(-1) {}
		Me.chk237MEN080F010.Location = New System.Drawing.Point(500, 418)
		Me.chk237MEN080F010.Name = "chk237MEN080F010"
		Me.chk237MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk237MEN080F010.TabIndex = 38
		Me.chk237MEN080F010.Text = "補足1項目110"
		Me.chk237MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl236MEN080F010
		' 
		Me.lbl236MEN080F010.AutoEllipsis = True
		Me.lbl236MEN080F010.Location = New System.Drawing.Point(393, 419)
		Me.lbl236MEN080F010.Name = "lbl236MEN080F010"
		Me.lbl236MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl236MEN080F010.TabIndex = 0
		Me.lbl236MEN080F010.Text = "補足1分類110"
		' 
		' chk235MEN080F010
		' 
		Me.chk235MEN080F010.AutoEllipsis = True
		Me.chk235MEN080F010.LinkControls = New String(-1) {}
		Me.chk235MEN080F010.Location = New System.Drawing.Point(500, 395)
		Me.chk235MEN080F010.Name = "chk235MEN080F010"
		Me.chk235MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk235MEN080F010.TabIndex = 37
		Me.chk235MEN080F010.Text = "補足1項目109"
		Me.chk235MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl234MEN080F010
		' 
		Me.lbl234MEN080F010.AutoEllipsis = True
		Me.lbl234MEN080F010.Location = New System.Drawing.Point(393, 396)
		Me.lbl234MEN080F010.Name = "lbl234MEN080F010"
		Me.lbl234MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl234MEN080F010.TabIndex = 0
		Me.lbl234MEN080F010.Text = "補足1分類109"
		' 
		' chk233MEN080F010
		' 
		Me.chk233MEN080F010.AutoEllipsis = True
		Me.chk233MEN080F010.LinkControls = New String(-1) {}
		Me.chk233MEN080F010.Location = New System.Drawing.Point(500, 372)
		Me.chk233MEN080F010.Name = "chk233MEN080F010"
		Me.chk233MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk233MEN080F010.TabIndex = 36
		Me.chk233MEN080F010.Text = "補足1項目108"
		Me.chk233MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl232MEN080F010
		' 
		Me.lbl232MEN080F010.AutoEllipsis = True
		Me.lbl232MEN080F010.Location = New System.Drawing.Point(393, 373)
		Me.lbl232MEN080F010.Name = "lbl232MEN080F010"
		Me.lbl232MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl232MEN080F010.TabIndex = 0
		Me.lbl232MEN080F010.Text = "補足1分類108"
		' 
		' chk231MEN080F010
		' 
		Me.chk231MEN080F010.AutoEllipsis = True
		Me.chk231MEN080F010.LinkControls = New String(-1) {}
		Me.chk231MEN080F010.Location = New System.Drawing.Point(500, 349)
		Me.chk231MEN080F010.Name = "chk231MEN080F010"
		Me.chk231MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk231MEN080F010.TabIndex = 35
		Me.chk231MEN080F010.Text = "補足1項目107"
		Me.chk231MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl230MEN080F010
		' 
		Me.lbl230MEN080F010.AutoEllipsis = True
		Me.lbl230MEN080F010.Location = New System.Drawing.Point(393, 350)
		Me.lbl230MEN080F010.Name = "lbl230MEN080F010"
		Me.lbl230MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl230MEN080F010.TabIndex = 0
		Me.lbl230MEN080F010.Text = "補足1分類107"
		' 
		' chk229MEN080F010
		' 
		Me.chk229MEN080F010.AutoEllipsis = True
		Me.chk229MEN080F010.LinkControls = New String(-1) {}
		Me.chk229MEN080F010.Location = New System.Drawing.Point(500, 326)
		Me.chk229MEN080F010.Name = "chk229MEN080F010"
		Me.chk229MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk229MEN080F010.TabIndex = 34
		Me.chk229MEN080F010.Text = "補足1項目106"
		Me.chk229MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl228MEN080F010
		' 
		Me.lbl228MEN080F010.AutoEllipsis = True
		Me.lbl228MEN080F010.Location = New System.Drawing.Point(393, 327)
		Me.lbl228MEN080F010.Name = "lbl228MEN080F010"
		Me.lbl228MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl228MEN080F010.TabIndex = 0
		Me.lbl228MEN080F010.Text = "補足1分類106"
		' 
		' chk227MEN080F010
		' 
		Me.chk227MEN080F010.AutoEllipsis = True
		Me.chk227MEN080F010.LinkControls = New String(-1) {}
		Me.chk227MEN080F010.Location = New System.Drawing.Point(500, 303)
		Me.chk227MEN080F010.Name = "chk227MEN080F010"
		Me.chk227MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk227MEN080F010.TabIndex = 33
		Me.chk227MEN080F010.Text = "補足1項目105"
		Me.chk227MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl226MEN080F010
		' 
		Me.lbl226MEN080F010.AutoEllipsis = True
		Me.lbl226MEN080F010.Location = New System.Drawing.Point(393, 304)
		Me.lbl226MEN080F010.Name = "lbl226MEN080F010"
		Me.lbl226MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl226MEN080F010.TabIndex = 0
		Me.lbl226MEN080F010.Text = "補足1分類105"
		' 
		' chk225MEN080F010
		' 
		Me.chk225MEN080F010.AutoEllipsis = True
		Me.chk225MEN080F010.LinkControls = New String(-1) {}
		Me.chk225MEN080F010.Location = New System.Drawing.Point(500, 280)
		Me.chk225MEN080F010.Name = "chk225MEN080F010"
		Me.chk225MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk225MEN080F010.TabIndex = 32
		Me.chk225MEN080F010.Text = "補足1項目104"
		Me.chk225MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl224MEN080F010
		' 
		Me.lbl224MEN080F010.AutoEllipsis = True
		Me.lbl224MEN080F010.Location = New System.Drawing.Point(393, 281)
		Me.lbl224MEN080F010.Name = "lbl224MEN080F010"
		Me.lbl224MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl224MEN080F010.TabIndex = 0
		Me.lbl224MEN080F010.Text = "補足1分類104"
		' 
		' chk223MEN080F010
		' 
		Me.chk223MEN080F010.AutoEllipsis = True
		Me.chk223MEN080F010.LinkControls = New String(-1) {}
		Me.chk223MEN080F010.Location = New System.Drawing.Point(500, 257)
		Me.chk223MEN080F010.Name = "chk223MEN080F010"
		Me.chk223MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk223MEN080F010.TabIndex = 31
		Me.chk223MEN080F010.Text = "補足1項目103"
		Me.chk223MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl222MEN080F010
		' 
		Me.lbl222MEN080F010.AutoEllipsis = True
		Me.lbl222MEN080F010.Location = New System.Drawing.Point(393, 258)
		Me.lbl222MEN080F010.Name = "lbl222MEN080F010"
		Me.lbl222MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl222MEN080F010.TabIndex = 0
		Me.lbl222MEN080F010.Text = "補足1分類103"
		' 
		' chk221MEN080F010
		' 
		Me.chk221MEN080F010.AutoEllipsis = True
		Me.chk221MEN080F010.LinkControls = New String(-1) {}
		Me.chk221MEN080F010.Location = New System.Drawing.Point(500, 234)
		Me.chk221MEN080F010.Name = "chk221MEN080F010"
		Me.chk221MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk221MEN080F010.TabIndex = 30
		Me.chk221MEN080F010.Text = "補足1項目102"
		Me.chk221MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl220MEN080F010
		' 
		Me.lbl220MEN080F010.AutoEllipsis = True
		Me.lbl220MEN080F010.Location = New System.Drawing.Point(393, 235)
		Me.lbl220MEN080F010.Name = "lbl220MEN080F010"
		Me.lbl220MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl220MEN080F010.TabIndex = 0
		Me.lbl220MEN080F010.Text = "補足1分類102"
		' 
		' chk219MEN080F010
		' 
		Me.chk219MEN080F010.AutoEllipsis = True
		Me.chk219MEN080F010.LinkControls = New String(-1) {}
		Me.chk219MEN080F010.Location = New System.Drawing.Point(500, 211)
		Me.chk219MEN080F010.Name = "chk219MEN080F010"
		Me.chk219MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk219MEN080F010.TabIndex = 29
		Me.chk219MEN080F010.Text = "補足1項目101"
		Me.chk219MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl218MEN080F010
		' 
		Me.lbl218MEN080F010.AutoEllipsis = True
		Me.lbl218MEN080F010.Location = New System.Drawing.Point(393, 212)
		Me.lbl218MEN080F010.Name = "lbl218MEN080F010"
		Me.lbl218MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl218MEN080F010.TabIndex = 0
		Me.lbl218MEN080F010.Text = "補足1分類101"
		' 
		' chk217MEN080F010
		' 
		Me.chk217MEN080F010.AutoEllipsis = True
		Me.chk217MEN080F010.LinkControls = New String(-1) {}
		Me.chk217MEN080F010.Location = New System.Drawing.Point(500, 188)
		Me.chk217MEN080F010.Name = "chk217MEN080F010"
		Me.chk217MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk217MEN080F010.TabIndex = 28
		Me.chk217MEN080F010.Text = "補足1項目100"
		Me.chk217MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl216MEN080F010
		' 
		Me.lbl216MEN080F010.AutoEllipsis = True
		Me.lbl216MEN080F010.Location = New System.Drawing.Point(393, 189)
		Me.lbl216MEN080F010.Name = "lbl216MEN080F010"
		Me.lbl216MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl216MEN080F010.TabIndex = 0
		Me.lbl216MEN080F010.Text = "補足1分類100"
		' 
		' chk215MEN080F010
		' 
		Me.chk215MEN080F010.AutoEllipsis = True
		Me.chk215MEN080F010.LinkControls = New String(-1) {}
		Me.chk215MEN080F010.Location = New System.Drawing.Point(500, 165)
		Me.chk215MEN080F010.Name = "chk215MEN080F010"
		Me.chk215MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk215MEN080F010.TabIndex = 27
		Me.chk215MEN080F010.Text = "補足1項目99"
		Me.chk215MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl214MEN080F010
		' 
		Me.lbl214MEN080F010.AutoEllipsis = True
		Me.lbl214MEN080F010.Location = New System.Drawing.Point(393, 166)
		Me.lbl214MEN080F010.Name = "lbl214MEN080F010"
		Me.lbl214MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl214MEN080F010.TabIndex = 0
		Me.lbl214MEN080F010.Text = "補足1分類99"
		' 
		' chk213MEN080F010
		' 
		Me.chk213MEN080F010.AutoEllipsis = True
		Me.chk213MEN080F010.LinkControls = New String(-1) {}
		Me.chk213MEN080F010.Location = New System.Drawing.Point(500, 142)
		Me.chk213MEN080F010.Name = "chk213MEN080F010"
		Me.chk213MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk213MEN080F010.TabIndex = 26
		Me.chk213MEN080F010.Text = "補足1項目98"
		Me.chk213MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl212MEN080F010
		' 
		Me.lbl212MEN080F010.AutoEllipsis = True
		Me.lbl212MEN080F010.Location = New System.Drawing.Point(393, 143)
		Me.lbl212MEN080F010.Name = "lbl212MEN080F010"
		Me.lbl212MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl212MEN080F010.TabIndex = 0
		Me.lbl212MEN080F010.Text = "補足1分類98"
		' 
		' chk211MEN080F010
		' 
		Me.chk211MEN080F010.AutoEllipsis = True
		Me.chk211MEN080F010.LinkControls = New String(-1) {}
		Me.chk211MEN080F010.Location = New System.Drawing.Point(500, 119)
		Me.chk211MEN080F010.Name = "chk211MEN080F010"
		Me.chk211MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk211MEN080F010.TabIndex = 25
		Me.chk211MEN080F010.Text = "補足1項目97"
		Me.chk211MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl210MEN080F010
		' 
		Me.lbl210MEN080F010.AutoEllipsis = True
		Me.lbl210MEN080F010.Location = New System.Drawing.Point(393, 120)
		Me.lbl210MEN080F010.Name = "lbl210MEN080F010"
		Me.lbl210MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl210MEN080F010.TabIndex = 0
		Me.lbl210MEN080F010.Text = "補足1分類97"
		' 
		' chk209MEN080F010
		' 
		Me.chk209MEN080F010.AutoEllipsis = True
		Me.chk209MEN080F010.LinkControls = New String(-1) {}
		Me.chk209MEN080F010.Location = New System.Drawing.Point(500, 96)
		Me.chk209MEN080F010.Name = "chk209MEN080F010"
		Me.chk209MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk209MEN080F010.TabIndex = 24
		Me.chk209MEN080F010.Text = "補足1項目96"
		Me.chk209MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl208MEN080F010
		' 
		Me.lbl208MEN080F010.AutoEllipsis = True
		Me.lbl208MEN080F010.Location = New System.Drawing.Point(393, 97)
		Me.lbl208MEN080F010.Name = "lbl208MEN080F010"
		Me.lbl208MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl208MEN080F010.TabIndex = 0
		Me.lbl208MEN080F010.Text = "補足1分類96"
		' 
		' chk207MEN080F010
		' 
		Me.chk207MEN080F010.AutoEllipsis = True
		Me.chk207MEN080F010.LinkControls = New String(-1) {}
		Me.chk207MEN080F010.Location = New System.Drawing.Point(500, 73)
		Me.chk207MEN080F010.Name = "chk207MEN080F010"
		Me.chk207MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk207MEN080F010.TabIndex = 23
		Me.chk207MEN080F010.Text = "補足1項目95"
		Me.chk207MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl206MEN080F010
		' 
		Me.lbl206MEN080F010.AutoEllipsis = True
		Me.lbl206MEN080F010.Location = New System.Drawing.Point(393, 74)
		Me.lbl206MEN080F010.Name = "lbl206MEN080F010"
		Me.lbl206MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl206MEN080F010.TabIndex = 0
		Me.lbl206MEN080F010.Text = "補足1分類95"
		' 
		' chk205MEN080F010
		' 
		Me.chk205MEN080F010.AutoEllipsis = True
		Me.chk205MEN080F010.LinkControls = New String(-1) {}
		Me.chk205MEN080F010.Location = New System.Drawing.Point(500, 50)
		Me.chk205MEN080F010.Name = "chk205MEN080F010"
		Me.chk205MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk205MEN080F010.TabIndex = 22
		Me.chk205MEN080F010.Text = "補足1項目94"
		Me.chk205MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl204MEN080F010
		' 
		Me.lbl204MEN080F010.AutoEllipsis = True
		Me.lbl204MEN080F010.Location = New System.Drawing.Point(393, 51)
		Me.lbl204MEN080F010.Name = "lbl204MEN080F010"
		Me.lbl204MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl204MEN080F010.TabIndex = 0
		Me.lbl204MEN080F010.Text = "補足1分類94"
		' 
		' chk203MEN080F010
		' 
		Me.chk203MEN080F010.AutoEllipsis = True
		Me.chk203MEN080F010.LinkControls = New String(-1) {}
		Me.chk203MEN080F010.Location = New System.Drawing.Point(500, 27)
		Me.chk203MEN080F010.Name = "chk203MEN080F010"
		Me.chk203MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk203MEN080F010.TabIndex = 21
		Me.chk203MEN080F010.Text = "補足1項目93"
		Me.chk203MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl202MEN080F010
		' 
		Me.lbl202MEN080F010.AutoEllipsis = True
		Me.lbl202MEN080F010.Location = New System.Drawing.Point(393, 28)
		Me.lbl202MEN080F010.Name = "lbl202MEN080F010"
		Me.lbl202MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl202MEN080F010.TabIndex = 0
		Me.lbl202MEN080F010.Text = "補足1分類93"
		' 
		' chk201MEN080F010
		' 
		Me.chk201MEN080F010.AutoEllipsis = True
		Me.chk201MEN080F010.LinkControls = New String(-1) {}
		Me.chk201MEN080F010.Location = New System.Drawing.Point(109, 464)
		Me.chk201MEN080F010.Name = "chk201MEN080F010"
		Me.chk201MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk201MEN080F010.TabIndex = 20
		Me.chk201MEN080F010.Text = "補足1項目92"
		Me.chk201MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl200MEN080F010
		' 
		Me.lbl200MEN080F010.AutoEllipsis = True
		Me.lbl200MEN080F010.Location = New System.Drawing.Point(2, 465)
		Me.lbl200MEN080F010.Name = "lbl200MEN080F010"
		Me.lbl200MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl200MEN080F010.TabIndex = 0
		Me.lbl200MEN080F010.Text = "補足1分類92"
		' 
		' chk199MEN080F010
		' 
		Me.chk199MEN080F010.AutoEllipsis = True
		Me.chk199MEN080F010.LinkControls = New String(-1) {}
		Me.chk199MEN080F010.Location = New System.Drawing.Point(109, 441)
		Me.chk199MEN080F010.Name = "chk199MEN080F010"
		Me.chk199MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk199MEN080F010.TabIndex = 19
		Me.chk199MEN080F010.Text = "補足1項目91"
		Me.chk199MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl198MEN080F010
		' 
		Me.lbl198MEN080F010.AutoEllipsis = True
		Me.lbl198MEN080F010.Location = New System.Drawing.Point(2, 442)
		Me.lbl198MEN080F010.Name = "lbl198MEN080F010"
		Me.lbl198MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl198MEN080F010.TabIndex = 0
		Me.lbl198MEN080F010.Text = "補足1分類91"
		' 
		' chk197MEN080F010
		' 
		Me.chk197MEN080F010.AutoEllipsis = True
		Me.chk197MEN080F010.LinkControls = New String(-1) {}
		Me.chk197MEN080F010.Location = New System.Drawing.Point(109, 418)
		Me.chk197MEN080F010.Name = "chk197MEN080F010"
		Me.chk197MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk197MEN080F010.TabIndex = 18
		Me.chk197MEN080F010.Text = "補足1項目90"
		Me.chk197MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl196MEN080F010
		' 
		Me.lbl196MEN080F010.AutoEllipsis = True
		Me.lbl196MEN080F010.Location = New System.Drawing.Point(2, 419)
		Me.lbl196MEN080F010.Name = "lbl196MEN080F010"
		Me.lbl196MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl196MEN080F010.TabIndex = 0
		Me.lbl196MEN080F010.Text = "補足1分類90"
		' 
		' chk195MEN080F010
		' 
		Me.chk195MEN080F010.AutoEllipsis = True
		Me.chk195MEN080F010.LinkControls = New String(-1) {}
		Me.chk195MEN080F010.Location = New System.Drawing.Point(109, 395)
		Me.chk195MEN080F010.Name = "chk195MEN080F010"
		Me.chk195MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk195MEN080F010.TabIndex = 17
		Me.chk195MEN080F010.Text = "補足1項目89"
		Me.chk195MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl194MEN080F010
		' 
		Me.lbl194MEN080F010.AutoEllipsis = True
		Me.lbl194MEN080F010.Location = New System.Drawing.Point(2, 396)
		Me.lbl194MEN080F010.Name = "lbl194MEN080F010"
		Me.lbl194MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl194MEN080F010.TabIndex = 0
		Me.lbl194MEN080F010.Text = "補足1分類89"
		' 
		' chk193MEN080F010
		' 
		Me.chk193MEN080F010.AutoEllipsis = True
		Me.chk193MEN080F010.LinkControls = New String(-1) {}
		Me.chk193MEN080F010.Location = New System.Drawing.Point(109, 372)
		Me.chk193MEN080F010.Name = "chk193MEN080F010"
		Me.chk193MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk193MEN080F010.TabIndex = 16
		Me.chk193MEN080F010.Text = "補足1項目88"
		Me.chk193MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl192MEN080F010
		' 
		Me.lbl192MEN080F010.AutoEllipsis = True
		Me.lbl192MEN080F010.Location = New System.Drawing.Point(2, 373)
		Me.lbl192MEN080F010.Name = "lbl192MEN080F010"
		Me.lbl192MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl192MEN080F010.TabIndex = 0
		Me.lbl192MEN080F010.Text = "補足1分類88"
		' 
		' chk191MEN080F010
		' 
		Me.chk191MEN080F010.AutoEllipsis = True
		Me.chk191MEN080F010.LinkControls = New String(-1) {}
		Me.chk191MEN080F010.Location = New System.Drawing.Point(109, 349)
		Me.chk191MEN080F010.Name = "chk191MEN080F010"
		Me.chk191MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk191MEN080F010.TabIndex = 15
		Me.chk191MEN080F010.Text = "補足1項目87"
		Me.chk191MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl190MEN080F010
		' 
		Me.lbl190MEN080F010.AutoEllipsis = True
		Me.lbl190MEN080F010.Location = New System.Drawing.Point(2, 350)
		Me.lbl190MEN080F010.Name = "lbl190MEN080F010"
		Me.lbl190MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl190MEN080F010.TabIndex = 0
		Me.lbl190MEN080F010.Text = "補足1分類87"
		' 
		' chk189MEN080F010
		' 
		Me.chk189MEN080F010.AutoEllipsis = True
		Me.chk189MEN080F010.LinkControls = New String(-1) {}
		Me.chk189MEN080F010.Location = New System.Drawing.Point(109, 326)
		Me.chk189MEN080F010.Name = "chk189MEN080F010"
		Me.chk189MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk189MEN080F010.TabIndex = 14
		Me.chk189MEN080F010.Text = "補足1項目86"
		Me.chk189MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl188MEN080F010
		' 
		Me.lbl188MEN080F010.AutoEllipsis = True
		Me.lbl188MEN080F010.Location = New System.Drawing.Point(2, 327)
		Me.lbl188MEN080F010.Name = "lbl188MEN080F010"
		Me.lbl188MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl188MEN080F010.TabIndex = 0
		Me.lbl188MEN080F010.Text = "補足1分類86"
		' 
		' chk187MEN080F010
		' 
		Me.chk187MEN080F010.AutoEllipsis = True
		Me.chk187MEN080F010.LinkControls = New String(-1) {}
		Me.chk187MEN080F010.Location = New System.Drawing.Point(109, 303)
		Me.chk187MEN080F010.Name = "chk187MEN080F010"
		Me.chk187MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk187MEN080F010.TabIndex = 13
		Me.chk187MEN080F010.Text = "補足1項目85"
		Me.chk187MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl186MEN080F010
		' 
		Me.lbl186MEN080F010.AutoEllipsis = True
		Me.lbl186MEN080F010.Location = New System.Drawing.Point(2, 304)
		Me.lbl186MEN080F010.Name = "lbl186MEN080F010"
		Me.lbl186MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl186MEN080F010.TabIndex = 0
		Me.lbl186MEN080F010.Text = "補足1分類85"
		' 
		' chk185MEN080F010
		' 
		Me.chk185MEN080F010.AutoEllipsis = True
		Me.chk185MEN080F010.LinkControls = New String(-1) {}
		Me.chk185MEN080F010.Location = New System.Drawing.Point(109, 280)
		Me.chk185MEN080F010.Name = "chk185MEN080F010"
		Me.chk185MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk185MEN080F010.TabIndex = 12
		Me.chk185MEN080F010.Text = "補足1項目84"
		Me.chk185MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl184MEN080F010
		' 
		Me.lbl184MEN080F010.AutoEllipsis = True
		Me.lbl184MEN080F010.Location = New System.Drawing.Point(2, 281)
		Me.lbl184MEN080F010.Name = "lbl184MEN080F010"
		Me.lbl184MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl184MEN080F010.TabIndex = 0
		Me.lbl184MEN080F010.Text = "補足1分類84"
		' 
		' chk183MEN080F010
		' 
		Me.chk183MEN080F010.AutoEllipsis = True
		Me.chk183MEN080F010.LinkControls = New String(-1) {}
		Me.chk183MEN080F010.Location = New System.Drawing.Point(109, 257)
		Me.chk183MEN080F010.Name = "chk183MEN080F010"
		Me.chk183MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk183MEN080F010.TabIndex = 11
		Me.chk183MEN080F010.Text = "補足1項目83"
		Me.chk183MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl182MEN080F010
		' 
		Me.lbl182MEN080F010.AutoEllipsis = True
		Me.lbl182MEN080F010.Location = New System.Drawing.Point(2, 258)
		Me.lbl182MEN080F010.Name = "lbl182MEN080F010"
		Me.lbl182MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl182MEN080F010.TabIndex = 0
		Me.lbl182MEN080F010.Text = "補足1分類83"
		' 
		' chk181MEN080F010
		' 
		Me.chk181MEN080F010.AutoEllipsis = True
		Me.chk181MEN080F010.LinkControls = New String(-1) {}
		Me.chk181MEN080F010.Location = New System.Drawing.Point(109, 234)
		Me.chk181MEN080F010.Name = "chk181MEN080F010"
		Me.chk181MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk181MEN080F010.TabIndex = 10
		Me.chk181MEN080F010.Text = "補足1項目82"
		Me.chk181MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl180MEN080F010
		' 
		Me.lbl180MEN080F010.AutoEllipsis = True
		Me.lbl180MEN080F010.Location = New System.Drawing.Point(2, 235)
		Me.lbl180MEN080F010.Name = "lbl180MEN080F010"
		Me.lbl180MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl180MEN080F010.TabIndex = 0
		Me.lbl180MEN080F010.Text = "補足1分類82"
		' 
		' chk179MEN080F010
		' 
		Me.chk179MEN080F010.AutoEllipsis = True
		Me.chk179MEN080F010.LinkControls = New String(-1) {}
		Me.chk179MEN080F010.Location = New System.Drawing.Point(109, 211)
		Me.chk179MEN080F010.Name = "chk179MEN080F010"
		Me.chk179MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk179MEN080F010.TabIndex = 9
		Me.chk179MEN080F010.Text = "補足1項目81"
		Me.chk179MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl178MEN080F010
		' 
		Me.lbl178MEN080F010.AutoEllipsis = True
		Me.lbl178MEN080F010.Location = New System.Drawing.Point(2, 212)
		Me.lbl178MEN080F010.Name = "lbl178MEN080F010"
		Me.lbl178MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl178MEN080F010.TabIndex = 0
		Me.lbl178MEN080F010.Text = "補足1分類81"
		' 
		' chk177MEN080F010
		' 
		Me.chk177MEN080F010.AutoEllipsis = True
		Me.chk177MEN080F010.LinkControls = New String(-1) {}
		Me.chk177MEN080F010.Location = New System.Drawing.Point(109, 188)
		Me.chk177MEN080F010.Name = "chk177MEN080F010"
		Me.chk177MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk177MEN080F010.TabIndex = 8
		Me.chk177MEN080F010.Text = "補足1項目80"
		Me.chk177MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl176MEN080F010
		' 
		Me.lbl176MEN080F010.AutoEllipsis = True
		Me.lbl176MEN080F010.Location = New System.Drawing.Point(2, 189)
		Me.lbl176MEN080F010.Name = "lbl176MEN080F010"
		Me.lbl176MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl176MEN080F010.TabIndex = 0
		Me.lbl176MEN080F010.Text = "補足1分類80"
		' 
		' chk175MEN080F010
		' 
		Me.chk175MEN080F010.AutoEllipsis = True
		Me.chk175MEN080F010.LinkControls = New String(-1) {}
		Me.chk175MEN080F010.Location = New System.Drawing.Point(109, 165)
		Me.chk175MEN080F010.Name = "chk175MEN080F010"
		Me.chk175MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk175MEN080F010.TabIndex = 7
		Me.chk175MEN080F010.Text = "補足1項目79"
		Me.chk175MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl174MEN080F010
		' 
		Me.lbl174MEN080F010.AutoEllipsis = True
		Me.lbl174MEN080F010.Location = New System.Drawing.Point(2, 166)
		Me.lbl174MEN080F010.Name = "lbl174MEN080F010"
		Me.lbl174MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl174MEN080F010.TabIndex = 0
		Me.lbl174MEN080F010.Text = "補足1分類79"
		' 
		' chk173MEN080F010
		' 
		Me.chk173MEN080F010.AutoEllipsis = True
		Me.chk173MEN080F010.LinkControls = New String(-1) {}
		Me.chk173MEN080F010.Location = New System.Drawing.Point(109, 142)
		Me.chk173MEN080F010.Name = "chk173MEN080F010"
		Me.chk173MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk173MEN080F010.TabIndex = 6
		Me.chk173MEN080F010.Text = "補足1項目78"
		Me.chk173MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl172MEN080F010
		' 
		Me.lbl172MEN080F010.AutoEllipsis = True
		Me.lbl172MEN080F010.Location = New System.Drawing.Point(2, 143)
		Me.lbl172MEN080F010.Name = "lbl172MEN080F010"
		Me.lbl172MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl172MEN080F010.TabIndex = 0
		Me.lbl172MEN080F010.Text = "補足1分類78"
		' 
		' chk171MEN080F010
		' 
		Me.chk171MEN080F010.AutoEllipsis = True
		Me.chk171MEN080F010.LinkControls = New String(-1) {}
		Me.chk171MEN080F010.Location = New System.Drawing.Point(109, 119)
		Me.chk171MEN080F010.Name = "chk171MEN080F010"
		Me.chk171MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk171MEN080F010.TabIndex = 5
		Me.chk171MEN080F010.Text = "補足1項目77"
		Me.chk171MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl170MEN080F010
		' 
		Me.lbl170MEN080F010.AutoEllipsis = True
		Me.lbl170MEN080F010.Location = New System.Drawing.Point(2, 120)
		Me.lbl170MEN080F010.Name = "lbl170MEN080F010"
		Me.lbl170MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl170MEN080F010.TabIndex = 0
		Me.lbl170MEN080F010.Text = "補足1分類77"
		' 
		' chk169MEN080F010
		' 
		Me.chk169MEN080F010.AutoEllipsis = True
		Me.chk169MEN080F010.LinkControls = New String(-1) {}
		Me.chk169MEN080F010.Location = New System.Drawing.Point(109, 96)
		Me.chk169MEN080F010.Name = "chk169MEN080F010"
		Me.chk169MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk169MEN080F010.TabIndex = 4
		Me.chk169MEN080F010.Text = "補足1項目76"
		Me.chk169MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl168MEN080F010
		' 
		Me.lbl168MEN080F010.AutoEllipsis = True
		Me.lbl168MEN080F010.Location = New System.Drawing.Point(2, 97)
		Me.lbl168MEN080F010.Name = "lbl168MEN080F010"
		Me.lbl168MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl168MEN080F010.TabIndex = 0
		Me.lbl168MEN080F010.Text = "補足1分類76"
		' 
		' chk167MEN080F010
		' 
		Me.chk167MEN080F010.AutoEllipsis = True
		Me.chk167MEN080F010.LinkControls = New String(-1) {}
		Me.chk167MEN080F010.Location = New System.Drawing.Point(109, 73)
		Me.chk167MEN080F010.Name = "chk167MEN080F010"
		Me.chk167MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk167MEN080F010.TabIndex = 3
		Me.chk167MEN080F010.Text = "補足1項目75"
		Me.chk167MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl166MEN080F010
		' 
		Me.lbl166MEN080F010.AutoEllipsis = True
		Me.lbl166MEN080F010.Location = New System.Drawing.Point(2, 74)
		Me.lbl166MEN080F010.Name = "lbl166MEN080F010"
		Me.lbl166MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl166MEN080F010.TabIndex = 0
		Me.lbl166MEN080F010.Text = "補足1分類75"
		' 
		' chk165MEN080F010
		' 
		Me.chk165MEN080F010.AutoEllipsis = True
		Me.chk165MEN080F010.LinkControls = New String(-1) {}
		Me.chk165MEN080F010.Location = New System.Drawing.Point(109, 50)
		Me.chk165MEN080F010.Name = "chk165MEN080F010"
		Me.chk165MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk165MEN080F010.TabIndex = 2
		Me.chk165MEN080F010.Text = "補足1項目74"
		Me.chk165MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl164MEN080F010
		' 
		Me.lbl164MEN080F010.AutoEllipsis = True
		Me.lbl164MEN080F010.Location = New System.Drawing.Point(2, 51)
		Me.lbl164MEN080F010.Name = "lbl164MEN080F010"
		Me.lbl164MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl164MEN080F010.TabIndex = 0
		Me.lbl164MEN080F010.Text = "補足1分類74"
		' 
		' chk163MEN080F010
		' 
		Me.chk163MEN080F010.AutoEllipsis = True
		Me.chk163MEN080F010.LinkControls = New String(-1) {}
		Me.chk163MEN080F010.Location = New System.Drawing.Point(109, 27)
		Me.chk163MEN080F010.Name = "chk163MEN080F010"
		Me.chk163MEN080F010.Size = New System.Drawing.Size(186, 19)
		Me.chk163MEN080F010.TabIndex = 1
		Me.chk163MEN080F010.Text = "補足1項目73"
		Me.chk163MEN080F010.UseVisualStyleBackColor = True
		' 
		' lbl162MEN080F010
		' 
		Me.lbl162MEN080F010.AutoEllipsis = True
		Me.lbl162MEN080F010.Location = New System.Drawing.Point(2, 28)
		Me.lbl162MEN080F010.Name = "lbl162MEN080F010"
		Me.lbl162MEN080F010.Size = New System.Drawing.Size(103, 15)
		Me.lbl162MEN080F010.TabIndex = 0
		Me.lbl162MEN080F010.Text = "補足1分類73"
		' 
		' lbl161MEN080F010
		' 
		Me.lbl161MEN080F010.AutoSize = True
		Me.lbl161MEN080F010.Location = New System.Drawing.Point(907, 7)
		Me.lbl161MEN080F010.Name = "lbl161MEN080F010"
		Me.lbl161MEN080F010.Size = New System.Drawing.Size(55, 15)
		Me.lbl161MEN080F010.TabIndex = 0
		Me.lbl161MEN080F010.Text = "項目名"
		' 
		' lbl160MEN080F010
		' 
		Me.lbl160MEN080F010.AutoSize = True
		Me.lbl160MEN080F010.Location = New System.Drawing.Point(784, 7)
		Me.lbl160MEN080F010.Name = "lbl160MEN080F010"
		Me.lbl160MEN080F010.Size = New System.Drawing.Size(55, 15)
		Me.lbl160MEN080F010.TabIndex = 0
		Me.lbl160MEN080F010.Text = "分類名"
		' 
		' lbl159MEN080F010
		' 
		Me.lbl159MEN080F010.AutoSize = True
		Me.lbl159MEN080F010.Location = New System.Drawing.Point(516, 7)
		Me.lbl159MEN080F010.Name = "lbl159MEN080F010"
		Me.lbl159MEN080F010.Size = New System.Drawing.Size(55, 15)
		Me.lbl159MEN080F010.TabIndex = 0
		Me.lbl159MEN080F010.Text = "項目名"
		' 
		' lbl158MEN080F010
		' 
		Me.lbl158MEN080F010.AutoSize = True
		Me.lbl158MEN080F010.Location = New System.Drawing.Point(393, 7)
		Me.lbl158MEN080F010.Name = "lbl158MEN080F010"
		Me.lbl158MEN080F010.Size = New System.Drawing.Size(55, 15)
		Me.lbl158MEN080F010.TabIndex = 0
		Me.lbl158MEN080F010.Text = "分類名"
		' 
		' lbl157MEN080F010
		' 
		Me.lbl157MEN080F010.AutoSize = True
		Me.lbl157MEN080F010.Location = New System.Drawing.Point(125, 7)
		Me.lbl157MEN080F010.Name = "lbl157MEN080F010"
    End Sub

End Class
