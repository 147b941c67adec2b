Partial Class MEN030F010
    Inherits MEN.MEN000F040

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'cmb172MEN030F010
        '
        Me.cmb172MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb172MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb172MEN030F010.LinkControl = "lbl173MEN030F010"
        Me.cmb172MEN030F010.Location = New System.Drawing.Point(343, 66)
        Me.cmb172MEN030F010.MaxLength = 1
        Me.cmb172MEN030F010.Name = "cmb172MEN030F010"
        Me.cmb172MEN030F010.Size = New System.Drawing.Size(37, 23)
        Me.cmb172MEN030F010.TabIndex = 18
        Me.cmb172MEN030F010.ValueMember = "INFECTION_FLG_CD"
        '
        'lbl171MEN030F010
        '
        Me.lbl171MEN030F010.Location = New System.Drawing.Point(253, 70)
        Me.lbl171MEN030F010.Name = "lbl171MEN030F010"
        Me.lbl171MEN030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl171MEN030F010.TabIndex = 17
        Me.lbl171MEN030F010.Text = "感染症名６"
        Me.lbl171MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl170MEN030F010
        '
        Me.lbl170MEN030F010.AutoEllipsis = True
        Me.lbl170MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl170MEN030F010.Location = New System.Drawing.Point(383, 39)
        Me.lbl170MEN030F010.Name = "lbl170MEN030F010"
        Me.lbl170MEN030F010.Size = New System.Drawing.Size(39, 23)
        Me.lbl170MEN030F010.TabIndex = 16
        Me.lbl170MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb169MEN030F010
        '
        Me.cmb169MEN030F010.ColWidths = New String() {"1", "2"}
        Me.cmb169MEN030F010.DisplayMember = "INFECTION_FLG_CD"
        Me.cmb169MEN030F010.DisplayMemberEx = "INFECTION_FLG_NM"
        Me.cmb169MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb169MEN030F010.DropDownWidth = 41
        Me.cmb169MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb169MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb169MEN030F010.LinkControl = "lbl170MEN030F010"
        Me.cmb169MEN030F010.Location = New System.Drawing.Point(343, 39)
        Me.cmb169MEN030F010.MaxLength = 1
        Me.cmb169MEN030F010.Name = "cmb169MEN030F010"
        Me.cmb169MEN030F010.Size = New System.Drawing.Size(37, 23)
        Me.cmb169MEN030F010.TabIndex = 15
        Me.cmb169MEN030F010.ValueMember = "INFECTION_FLG_CD"
        '
        'lbl168MEN030F010
        '
        Me.lbl168MEN030F010.Location = New System.Drawing.Point(253, 43)
        Me.lbl168MEN030F010.Name = "lbl168MEN030F010"
        Me.lbl168MEN030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl168MEN030F010.TabIndex = 14
        Me.lbl168MEN030F010.Text = "感染症名５"
        Me.lbl168MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl167MEN030F010
        '
        Me.lbl167MEN030F010.AutoEllipsis = True
        Me.lbl167MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl167MEN030F010.Location = New System.Drawing.Point(383, 12)
        Me.lbl167MEN030F010.Name = "lbl167MEN030F010"
        Me.lbl167MEN030F010.Size = New System.Drawing.Size(39, 23)
        Me.lbl167MEN030F010.TabIndex = 13
        Me.lbl167MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb166MEN030F010
        '
        Me.cmb166MEN030F010.ColWidths = New String() {"1", "2"}
        Me.cmb166MEN030F010.DisplayMember = "INFECTION_FLG_CD"
        Me.cmb166MEN030F010.DisplayMemberEx = "INFECTION_FLG_NM"
        Me.cmb166MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb166MEN030F010.DropDownWidth = 41
        Me.cmb166MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb166MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb166MEN030F010.LinkControl = "lbl167MEN030F010"
        Me.cmb166MEN030F010.Location = New System.Drawing.Point(343, 12)
        Me.cmb166MEN030F010.MaxLength = 1
        Me.cmb166MEN030F010.Name = "cmb166MEN030F010"
        Me.cmb166MEN030F010.Size = New System.Drawing.Size(37, 23)
        Me.cmb166MEN030F010.TabIndex = 12
        Me.cmb166MEN030F010.ValueMember = "INFECTION_FLG_CD"
        '
        'lbl165MEN030F010
        '
        Me.lbl165MEN030F010.Location = New System.Drawing.Point(253, 16)
        Me.lbl165MEN030F010.Name = "lbl165MEN030F010"
        Me.lbl165MEN030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl165MEN030F010.TabIndex = 11
        Me.lbl165MEN030F010.Text = "感染症名４"
        Me.lbl165MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl164MEN030F010
        '
        Me.lbl164MEN030F010.AutoEllipsis = True
        Me.lbl164MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl164MEN030F010.Location = New System.Drawing.Point(200, 66)
        Me.lbl164MEN030F010.Name = "lbl164MEN030F010"
        Me.lbl164MEN030F010.Size = New System.Drawing.Size(39, 23)
        Me.lbl164MEN030F010.TabIndex = 10
        Me.lbl164MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb163MEN030F010
        '
        Me.cmb163MEN030F010.ColWidths = New String() {"1", "2"}
        Me.cmb163MEN030F010.DisplayMember = "INFECTION_FLG_CD"
        Me.cmb163MEN030F010.DisplayMemberEx = "INFECTION_FLG_NM"
        Me.cmb163MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb163MEN030F010.DropDownWidth = 41
        Me.cmb163MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb163MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb163MEN030F010.LinkControl = "lbl164MEN030F010"
        Me.cmb163MEN030F010.Location = New System.Drawing.Point(160, 66)
        Me.cmb163MEN030F010.MaxLength = 1
        Me.cmb163MEN030F010.Name = "cmb163MEN030F010"
        Me.cmb163MEN030F010.Size = New System.Drawing.Size(37, 23)
        Me.cmb163MEN030F010.TabIndex = 9
        Me.cmb163MEN030F010.ValueMember = "INFECTION_FLG_CD"
        '
        'lbl162MEN030F010
        '
        Me.lbl162MEN030F010.Location = New System.Drawing.Point(70, 70)
        Me.lbl162MEN030F010.Name = "lbl162MEN030F010"
        Me.lbl162MEN030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl162MEN030F010.TabIndex = 8
        Me.lbl162MEN030F010.Text = "感染症名３"
        Me.lbl162MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl161MEN030F010
        '
        Me.lbl161MEN030F010.AutoEllipsis = True
        Me.lbl161MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl161MEN030F010.Location = New System.Drawing.Point(200, 39)
        Me.lbl161MEN030F010.Name = "lbl161MEN030F010"
        Me.lbl161MEN030F010.Size = New System.Drawing.Size(39, 23)
        Me.lbl161MEN030F010.TabIndex = 7
        Me.lbl161MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb160MEN030F010
        '
        Me.cmb160MEN030F010.ColWidths = New String() {"1", "2"}
        Me.cmb160MEN030F010.DisplayMember = "INFECTION_FLG_CD"
        Me.cmb160MEN030F010.DisplayMemberEx = "INFECTION_FLG_NM"
        Me.cmb160MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb160MEN030F010.DropDownWidth = 41
        Me.cmb160MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb160MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb160MEN030F010.LinkControl = "lbl161MEN030F010"
        Me.cmb160MEN030F010.Location = New System.Drawing.Point(160, 39)
        Me.cmb160MEN030F010.MaxLength = 1
        Me.cmb160MEN030F010.Name = "cmb160MEN030F010"
        Me.cmb160MEN030F010.Size = New System.Drawing.Size(37, 23)
        Me.cmb160MEN030F010.TabIndex = 6
        Me.cmb160MEN030F010.ValueMember = "INFECTION_FLG_CD"
        '
        'lbl159MEN030F010
        '
        Me.lbl159MEN030F010.Location = New System.Drawing.Point(70, 43)
        Me.lbl159MEN030F010.Name = "lbl159MEN030F010"
        Me.lbl159MEN030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl159MEN030F010.TabIndex = 5
        Me.lbl159MEN030F010.Text = "感染症名２"
        Me.lbl159MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl158MEN030F010
        '
        Me.lbl158MEN030F010.AutoEllipsis = True
        Me.lbl158MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl158MEN030F010.Location = New System.Drawing.Point(200, 12)
        Me.lbl158MEN030F010.Name = "lbl158MEN030F010"
        Me.lbl158MEN030F010.Size = New System.Drawing.Size(39, 23)
        Me.lbl158MEN030F010.TabIndex = 4
        Me.lbl158MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb157MEN030F010
        '
        Me.cmb157MEN030F010.ColWidths = New String() {"1", "2"}
        Me.cmb157MEN030F010.DisplayMember = "INFECTION_FLG_CD"
        Me.cmb157MEN030F010.DisplayMemberEx = "INFECTION_FLG_NM"
        Me.cmb157MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb157MEN030F010.DropDownWidth = 41
        Me.cmb157MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb157MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb157MEN030F010.LinkControl = "lbl158MEN030F010"
        Me.cmb157MEN030F010.Location = New System.Drawing.Point(160, 12)
        Me.cmb157MEN030F010.MaxLength = 1
        Me.cmb157MEN030F010.Name = "cmb157MEN030F010"
        Me.cmb157MEN030F010.Size = New System.Drawing.Size(37, 23)
        Me.cmb157MEN030F010.TabIndex = 3
        Me.cmb157MEN030F010.ValueMember = "INFECTION_FLG_CD"
        '
        'lbl156MEN030F010
        '
        Me.lbl156MEN030F010.Location = New System.Drawing.Point(70, 16)
        Me.lbl156MEN030F010.Name = "lbl156MEN030F010"
        Me.lbl156MEN030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl156MEN030F010.TabIndex = 2
        Me.lbl156MEN030F010.Text = "感染症名１"
        Me.lbl156MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn155MEN030F010
        '
        Me.btn155MEN030F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn155MEN030F010.Location = New System.Drawing.Point(5, 34)
        Me.btn155MEN030F010.Name = "btn155MEN030F010"
        Me.btn155MEN030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn155MEN030F010.TabIndex = 1
        Me.btn155MEN030F010.TabStop = False
        Me.btn155MEN030F010.UseVisualStyleBackColor = True
        '
        'lbl154MEN030F010
        '
        Me.lbl154MEN030F010.AutoSize = True
        Me.lbl154MEN030F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl154MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl154MEN030F010.ForeColor = System.Drawing.Color.Green
        Me.lbl154MEN030F010.Location = New System.Drawing.Point(7, 14)
        Me.lbl154MEN030F010.Name = "lbl154MEN030F010"
        Me.lbl154MEN030F010.Size = New System.Drawing.Size(61, 18)
        Me.lbl154MEN030F010.TabIndex = 0
        Me.lbl154MEN030F010.Text = "感染症"
        '
        'tpg199MEN030F010
        '
        Me.tpg199MEN030F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg199MEN030F010.Controls.Add(Me.txt229MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.lbl228MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.txt227MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.lbl226MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.lbl225MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.cmb224MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.lbl223MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.lbl222MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.cmb221MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.lbl220MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.txt219MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.lbl218MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.lbl217MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.cmb216MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.lbl215MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.lbl214MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.cmb213MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.lbl212MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.lbl211MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.cmb210MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.lbl209MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.btn208MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.lbl207MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.cmb206MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.lbl205MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.btn204MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.lbl203MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.cmb202MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.lbl201MEN030F010)
        Me.tpg199MEN030F010.Controls.Add(Me.btn200MEN030F010)
        Me.tpg199MEN030F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg199MEN030F010.Name = "tpg199MEN030F010"
        Me.tpg199MEN030F010.Size = New System.Drawing.Size(1137, 116)
        Me.tpg199MEN030F010.TabIndex = 3
        Me.tpg199MEN030F010.Text = "　 その他 　"
        '
        'txt229MEN030F010
        '
        Me.txt229MEN030F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt229MEN030F010.Location = New System.Drawing.Point(81, 87)
        Me.txt229MEN030F010.MaxLength = 20
        Me.txt229MEN030F010.Name = "txt229MEN030F010"
        Me.txt229MEN030F010.Size = New System.Drawing.Size(232, 22)
        Me.txt229MEN030F010.TabIndex = 29
        '
        'lbl228MEN030F010
        '
        Me.lbl228MEN030F010.AutoSize = True
        Me.lbl228MEN030F010.Location = New System.Drawing.Point(38, 91)
        Me.lbl228MEN030F010.Name = "lbl228MEN030F010"
        Me.lbl228MEN030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl228MEN030F010.TabIndex = 28
        Me.lbl228MEN030F010.Text = "備考"
        '
        'txt227MEN030F010
        '
        Me.txt227MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt227MEN030F010.Location = New System.Drawing.Point(81, 61)
        Me.txt227MEN030F010.MaxLength = 20
        Me.txt227MEN030F010.Name = "txt227MEN030F010"
        Me.txt227MEN030F010.Size = New System.Drawing.Size(232, 22)
        Me.txt227MEN030F010.TabIndex = 27
        '
        'lbl226MEN030F010
        '
        Me.lbl226MEN030F010.AutoSize = True
        Me.lbl226MEN030F010.Location = New System.Drawing.Point(22, 64)
        Me.lbl226MEN030F010.Name = "lbl226MEN030F010"
        Me.lbl226MEN030F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl226MEN030F010.TabIndex = 26
        Me.lbl226MEN030F010.Text = "ＤＰＣ"
        '
        'lbl225MEN030F010
        '
        Me.lbl225MEN030F010.AutoEllipsis = True
        Me.lbl225MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl225MEN030F010.Location = New System.Drawing.Point(871, 60)
        Me.lbl225MEN030F010.Name = "lbl225MEN030F010"
        Me.lbl225MEN030F010.Size = New System.Drawing.Size(247, 23)
        Me.lbl225MEN030F010.TabIndex = 25
        Me.lbl225MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb224MEN030F010
        '
        Me.cmb224MEN030F010.ColWidths = New String() {"2", "30"}
        Me.cmb224MEN030F010.DisplayMember = "LIVE_TOGETHER_STATE_CD"
        Me.cmb224MEN030F010.DisplayMemberEx = "LIVE_TOGETHER_STATE_NM"
        Me.cmb224MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb224MEN030F010.DropDownWidth = 265
        Me.cmb224MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb224MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb224MEN030F010.LinkControl = "lbl225MEN030F010"
        Me.cmb224MEN030F010.Location = New System.Drawing.Point(824, 60)
        Me.cmb224MEN030F010.MaxLength = 2
        Me.cmb224MEN030F010.Name = "cmb224MEN030F010"
        Me.cmb224MEN030F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb224MEN030F010.TabIndex = 24
        Me.cmb224MEN030F010.ValueMember = "LIVE_TOGETHER_STATE_CD"
        '
        'lbl223MEN030F010
        '
        Me.lbl223MEN030F010.AutoSize = True
        Me.lbl223MEN030F010.Location = New System.Drawing.Point(749, 65)
        Me.lbl223MEN030F010.Name = "lbl223MEN030F010"
        Me.lbl223MEN030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl223MEN030F010.TabIndex = 23
        Me.lbl223MEN030F010.Text = "同居状況"
        '
        'lbl222MEN030F010
        '
        Me.lbl222MEN030F010.AutoEllipsis = True
        Me.lbl222MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl222MEN030F010.Location = New System.Drawing.Point(871, 33)
        Me.lbl222MEN030F010.Name = "lbl222MEN030F010"
        Me.lbl222MEN030F010.Size = New System.Drawing.Size(102, 23)
        Me.lbl222MEN030F010.TabIndex = 22
        Me.lbl222MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb221MEN030F010
        '
        Me.cmb221MEN030F010.ColWidths = New String() {"2", "10"}
        Me.cmb221MEN030F010.DisplayMember = "RELATION_CD"
        Me.cmb221MEN030F010.DisplayMemberEx = "RELATION_NM"
        Me.cmb221MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb221MEN030F010.DropDownWidth = 111
        Me.cmb221MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb221MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb221MEN030F010.LinkControl = "lbl222MEN030F010"
        Me.cmb221MEN030F010.Location = New System.Drawing.Point(824, 33)
        Me.cmb221MEN030F010.MaxLength = 2
        Me.cmb221MEN030F010.Name = "cmb221MEN030F010"
        Me.cmb221MEN030F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb221MEN030F010.TabIndex = 21
        Me.cmb221MEN030F010.ValueMember = "RELATION_CD"
        '
        'lbl220MEN030F010
        '
        Me.lbl220MEN030F010.AutoSize = True
        Me.lbl220MEN030F010.Location = New System.Drawing.Point(749, 37)
        Me.lbl220MEN030F010.Name = "lbl220MEN030F010"
        Me.lbl220MEN030F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl220MEN030F010.TabIndex = 20
        Me.lbl220MEN030F010.Text = "　続柄"
        '
        'txt219MEN030F010
        '
        Me.txt219MEN030F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt219MEN030F010.Location = New System.Drawing.Point(824, 7)
        Me.txt219MEN030F010.MaxLength = 20
        Me.txt219MEN030F010.Name = "txt219MEN030F010"
        Me.txt219MEN030F010.Size = New System.Drawing.Size(167, 22)
        Me.txt219MEN030F010.TabIndex = 19
        '
        'lbl218MEN030F010
        '
        Me.lbl218MEN030F010.AutoSize = True
        Me.lbl218MEN030F010.Location = New System.Drawing.Point(749, 10)
        Me.lbl218MEN030F010.Name = "lbl218MEN030F010"
        Me.lbl218MEN030F010.Size = New System.Drawing.Size(63, 15)
        Me.lbl218MEN030F010.TabIndex = 18
        Me.lbl218MEN030F010.Text = " 世帯主"
        '
        'lbl217MEN030F010
        '
        Me.lbl217MEN030F010.AutoEllipsis = True
        Me.lbl217MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl217MEN030F010.Location = New System.Drawing.Point(495, 60)
        Me.lbl217MEN030F010.Name = "lbl217MEN030F010"
        Me.lbl217MEN030F010.Size = New System.Drawing.Size(247, 23)
        Me.lbl217MEN030F010.TabIndex = 17
        Me.lbl217MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb216MEN030F010
        '
        Me.cmb216MEN030F010.ColWidths = New String() {"6", "30"}
        Me.cmb216MEN030F010.DisplayMember = "INSURANCE_CD"
        Me.cmb216MEN030F010.DisplayMemberEx = "INSURANCE_NM"
        Me.cmb216MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb216MEN030F010.DropDownWidth = 296
        Me.cmb216MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb216MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb216MEN030F010.LinkControl = "lbl217MEN030F010"
        Me.cmb216MEN030F010.Location = New System.Drawing.Point(417, 60)
        Me.cmb216MEN030F010.MaxLength = 6
        Me.cmb216MEN030F010.Name = "cmb216MEN030F010"
        Me.cmb216MEN030F010.Size = New System.Drawing.Size(75, 23)
        Me.cmb216MEN030F010.TabIndex = 16
        Me.cmb216MEN030F010.ValueMember = "INSURANCE_CD"
        '
        'lbl215MEN030F010
        '
        Me.lbl215MEN030F010.AutoSize = True
        Me.lbl215MEN030F010.Location = New System.Drawing.Point(358, 64)
        Me.lbl215MEN030F010.Name = "lbl215MEN030F010"
        Me.lbl215MEN030F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl215MEN030F010.TabIndex = 15
        Me.lbl215MEN030F010.Text = "保険３"
        '
        'lbl214MEN030F010
        '
        Me.lbl214MEN030F010.AutoEllipsis = True
        Me.lbl214MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl214MEN030F010.Location = New System.Drawing.Point(495, 33)
        Me.lbl214MEN030F010.Name = "lbl214MEN030F010"
        Me.lbl214MEN030F010.Size = New System.Drawing.Size(247, 23)
        Me.lbl214MEN030F010.TabIndex = 14
        Me.lbl214MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb213MEN030F010
        '
        Me.cmb213MEN030F010.ColWidths = New String() {"6", "30"}
        Me.cmb213MEN030F010.DisplayMember = "INSURANCE_CD"
        Me.cmb213MEN030F010.DisplayMemberEx = "INSURANCE_NM"
        Me.cmb213MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb213MEN030F010.DropDownWidth = 296
        Me.cmb213MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb213MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb213MEN030F010.LinkControl = "lbl214MEN030F010"
        Me.cmb213MEN030F010.Location = New System.Drawing.Point(417, 33)
        Me.cmb213MEN030F010.MaxLength = 6
        Me.cmb213MEN030F010.Name = "cmb213MEN030F010"
        Me.cmb213MEN030F010.Size = New System.Drawing.Size(75, 23)
        Me.cmb213MEN030F010.TabIndex = 13
        Me.cmb213MEN030F010.ValueMember = "INSURANCE_CD"
        '
        'lbl212MEN030F010
        '
        Me.lbl212MEN030F010.AutoSize = True
        Me.lbl212MEN030F010.Location = New System.Drawing.Point(358, 37)
        Me.lbl212MEN030F010.Name = "lbl212MEN030F010"
        Me.lbl212MEN030F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl212MEN030F010.TabIndex = 12
        Me.lbl212MEN030F010.Text = "保険２"
        '
        'lbl211MEN030F010
        '
        Me.lbl211MEN030F010.AutoEllipsis = True
        Me.lbl211MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl211MEN030F010.Location = New System.Drawing.Point(495, 6)
        Me.lbl211MEN030F010.Name = "lbl211MEN030F010"
        Me.lbl211MEN030F010.Size = New System.Drawing.Size(247, 23)
        Me.lbl211MEN030F010.TabIndex = 11
        Me.lbl211MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb210MEN030F010
        '
        Me.cmb210MEN030F010.ColWidths = New String() {"6", "30"}
        Me.cmb210MEN030F010.DisplayMember = "INSURANCE_CD"
        Me.cmb210MEN030F010.DisplayMemberEx = "INSURANCE_NM"
        Me.cmb210MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb210MEN030F010.DropDownWidth = 296
        Me.cmb210MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb210MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb210MEN030F010.LinkControl = "lbl211MEN030F010"
        Me.cmb210MEN030F010.Location = New System.Drawing.Point(417, 6)
        Me.cmb210MEN030F010.MaxLength = 6
        Me.cmb210MEN030F010.Name = "cmb210MEN030F010"
        Me.cmb210MEN030F010.Size = New System.Drawing.Size(75, 23)
        Me.cmb210MEN030F010.TabIndex = 10
        Me.cmb210MEN030F010.ValueMember = "INSURANCE_CD"
        '
        'lbl209MEN030F010
        '
        Me.lbl209MEN030F010.AutoSize = True
        Me.lbl209MEN030F010.Location = New System.Drawing.Point(358, 10)
        Me.lbl209MEN030F010.Name = "lbl209MEN030F010"
        Me.lbl209MEN030F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl209MEN030F010.TabIndex = 9
        Me.lbl209MEN030F010.Text = "保険１"
        '
        'btn208MEN030F010
        '
        Me.btn208MEN030F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn208MEN030F010.Location = New System.Drawing.Point(328, 6)
        Me.btn208MEN030F010.Name = "btn208MEN030F010"
        Me.btn208MEN030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn208MEN030F010.TabIndex = 8
        Me.btn208MEN030F010.TabStop = False
        Me.btn208MEN030F010.UseVisualStyleBackColor = True
        '
        'lbl207MEN030F010
        '
        Me.lbl207MEN030F010.AutoEllipsis = True
        Me.lbl207MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl207MEN030F010.Location = New System.Drawing.Point(144, 33)
        Me.lbl207MEN030F010.Name = "lbl207MEN030F010"
        Me.lbl207MEN030F010.Size = New System.Drawing.Size(167, 23)
        Me.lbl207MEN030F010.TabIndex = 7
        Me.lbl207MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb206MEN030F010
        '
        Me.cmb206MEN030F010.ColWidths = New String() {"4", "20"}
        Me.cmb206MEN030F010.DisplayMember = "JOB_CD"
        Me.cmb206MEN030F010.DisplayMemberEx = "JOB_NM"
        Me.cmb206MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb206MEN030F010.DropDownWidth = 204
        Me.cmb206MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb206MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb206MEN030F010.LinkControl = "lbl207MEN030F010"
        Me.cmb206MEN030F010.Location = New System.Drawing.Point(81, 33)
        Me.cmb206MEN030F010.MaxLength = 4
        Me.cmb206MEN030F010.Name = "cmb206MEN030F010"
        Me.cmb206MEN030F010.Size = New System.Drawing.Size(60, 23)
        Me.cmb206MEN030F010.TabIndex = 6
        Me.cmb206MEN030F010.ValueMember = "JOB_CD"
        '
        'lbl205MEN030F010
        '
        Me.lbl205MEN030F010.AutoSize = True
        Me.lbl205MEN030F010.Location = New System.Drawing.Point(38, 37)
        Me.lbl205MEN030F010.Name = "lbl205MEN030F010"
        Me.lbl205MEN030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl205MEN030F010.TabIndex = 5
        Me.lbl205MEN030F010.Text = "既職"
        '
        'btn204MEN030F010
        '
        Me.btn204MEN030F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn204MEN030F010.Location = New System.Drawing.Point(8, 32)
        Me.btn204MEN030F010.Name = "btn204MEN030F010"
        Me.btn204MEN030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn204MEN030F010.TabIndex = 4
        Me.btn204MEN030F010.TabStop = False
        Me.btn204MEN030F010.UseVisualStyleBackColor = True
        '
        'lbl203MEN030F010
        '
        Me.lbl203MEN030F010.AutoEllipsis = True
        Me.lbl203MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl203MEN030F010.Location = New System.Drawing.Point(144, 6)
        Me.lbl203MEN030F010.Name = "lbl203MEN030F010"
        Me.lbl203MEN030F010.Size = New System.Drawing.Size(167, 23)
        Me.lbl203MEN030F010.TabIndex = 3
        Me.lbl203MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb202MEN030F010
        '
        Me.cmb202MEN030F010.ColWidths = New String() {"4", "20"}
        Me.cmb202MEN030F010.DisplayMember = "JOB_CD"
        Me.cmb202MEN030F010.DisplayMemberEx = "JOB_NM"
        Me.cmb202MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb202MEN030F010.DropDownWidth = 204
        Me.cmb202MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb202MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb202MEN030F010.LinkControl = "lbl203MEN030F010"
        Me.cmb202MEN030F010.Location = New System.Drawing.Point(81, 6)
        Me.cmb202MEN030F010.MaxLength = 4
        Me.cmb202MEN030F010.Name = "cmb202MEN030F010"
        Me.cmb202MEN030F010.Size = New System.Drawing.Size(60, 23)
        Me.cmb202MEN030F010.TabIndex = 2
        Me.cmb202MEN030F010.ValueMember = "JOB_CD"
        '
        'lbl201MEN030F010
        '
        Me.lbl201MEN030F010.AutoSize = True
        Me.lbl201MEN030F010.Location = New System.Drawing.Point(38, 10)
        Me.lbl201MEN030F010.Name = "lbl201MEN030F010"
        Me.lbl201MEN030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl201MEN030F010.TabIndex = 1
        Me.lbl201MEN030F010.Text = "現職"
        '
        'btn200MEN030F010
        '
        Me.btn200MEN030F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn200MEN030F010.Location = New System.Drawing.Point(8, 6)
        Me.btn200MEN030F010.Name = "btn200MEN030F010"
        Me.btn200MEN030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn200MEN030F010.TabIndex = 0
        Me.btn200MEN030F010.TabStop = False
        Me.btn200MEN030F010.UseVisualStyleBackColor = True
        '
        'lbl230MEN030F010
        '
        Me.lbl230MEN030F010.AutoSize = True
        Me.lbl230MEN030F010.Location = New System.Drawing.Point(1, 473)
        Me.lbl230MEN030F010.Name = "lbl230MEN030F010"
        Me.lbl230MEN030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl230MEN030F010.TabIndex = 26
        Me.lbl230MEN030F010.Text = "コメント"
        '
        'txt231MEN030F010
        '
        Me.txt231MEN030F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt231MEN030F010.Location = New System.Drawing.Point(72, 460)
        Me.txt231MEN030F010.MaxLength = 200
        Me.txt231MEN030F010.Multiline = True
        Me.txt231MEN030F010.Name = "txt231MEN030F010"
        Me.txt231MEN030F010.Size = New System.Drawing.Size(841, 42)
        Me.txt231MEN030F010.TabIndex = 27
        '
        'lbl232MEN030F010
        '
        Me.lbl232MEN030F010.AutoSize = True
        Me.lbl232MEN030F010.Location = New System.Drawing.Point(920, 463)
        Me.lbl232MEN030F010.Name = "lbl232MEN030F010"
        Me.lbl232MEN030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl232MEN030F010.TabIndex = 28
        Me.lbl232MEN030F010.Text = "がん登録数"
        '
        'lbl233MEN030F010
        '
        Me.lbl233MEN030F010.AutoEllipsis = True
        Me.lbl233MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl233MEN030F010.Location = New System.Drawing.Point(1009, 461)
        Me.lbl233MEN030F010.Name = "lbl233MEN030F010"
        Me.lbl233MEN030F010.Size = New System.Drawing.Size(25, 20)
        Me.lbl233MEN030F010.TabIndex = 29
        Me.lbl233MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl234MEN030F010
        '
        Me.lbl234MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl234MEN030F010.Location = New System.Drawing.Point(1034, 461)
        Me.lbl234MEN030F010.Name = "lbl234MEN030F010"
        Me.lbl234MEN030F010.Size = New System.Drawing.Size(25, 20)
        Me.lbl234MEN030F010.TabIndex = 30
        Me.lbl234MEN030F010.Text = "－"
        Me.lbl234MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl235MEN030F010
        '
        Me.lbl235MEN030F010.AutoEllipsis = True
        Me.lbl235MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl235MEN030F010.Location = New System.Drawing.Point(1059, 461)
        Me.lbl235MEN030F010.Name = "lbl235MEN030F010"
        Me.lbl235MEN030F010.Size = New System.Drawing.Size(25, 20)
        Me.lbl235MEN030F010.TabIndex = 31
        Me.lbl235MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'dgv236MEN030F010
        '
        Me.dgv236MEN030F010.AllowUserToAddRows = False
        Me.dgv236MEN030F010.AllowUserToDeleteRows = False
        Me.dgv236MEN030F010.AllowUserToResizeColumns = False
        Me.dgv236MEN030F010.AllowUserToResizeRows = False
        Me.dgv236MEN030F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv236MEN030F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01236MEN030F010, Me.c02236MEN030F010, Me.c03236MEN030F010, Me.c04236MEN030F010, Me.c05236MEN030F010, Me.c06236MEN030F010, Me.c07236MEN030F010, Me.c08236MEN030F010, Me.c09236MEN030F010, Me.c10236MEN030F010, Me.c11236MEN030F010, Me.c12236MEN030F010, Me.c13236MEN030F010, Me.c14236MEN030F010, Me.c15236MEN030F010, Me.c16236MEN030F010, Me.c17236MEN030F010})
        Me.dgv236MEN030F010.EnableHeadersVisualStyles = False
        Me.dgv236MEN030F010.Location = New System.Drawing.Point(3, 505)
        Me.dgv236MEN030F010.MultiSelect = False
        Me.dgv236MEN030F010.Name = "dgv236MEN030F010"
        Me.dgv236MEN030F010.ReadOnly = True
        Me.dgv236MEN030F010.RowHeadersVisible = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv236MEN030F010.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgv236MEN030F010.RowTemplate.Height = 21
        Me.dgv236MEN030F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv236MEN030F010.Size = New System.Drawing.Size(910, 91)
        Me.dgv236MEN030F010.StandardTab = True
        Me.dgv236MEN030F010.TabIndex = 32
        '
        'c01236MEN030F010
        '
        Me.c01236MEN030F010.DataPropertyName = "DISEASE_SERIAL_NO"
        Me.c01236MEN030F010.HeaderText = "連番"
        Me.c01236MEN030F010.Name = CST_DISEASE_SERIAL_NO
        Me.c01236MEN030F010.ReadOnly = True
        Me.c01236MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01236MEN030F010.Visible = False
        '
        'c02236MEN030F010
        '
        Me.c02236MEN030F010.DataPropertyName = "DISEASE_DIV_RNM"
        Me.c02236MEN030F010.FillWeight = 60.0!
        Me.c02236MEN030F010.HeaderText = "区分"
        Me.c02236MEN030F010.Name = "c02236MEN030F010"
        Me.c02236MEN030F010.ReadOnly = True
        Me.c02236MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02236MEN030F010.Width = 60
        '
        'c03236MEN030F010
        '
        Me.c03236MEN030F010.DataPropertyName = "ICD10_CD"
        Me.c03236MEN030F010.FillWeight = 60.0!
        Me.c03236MEN030F010.HeaderText = "ICD10"
        Me.c03236MEN030F010.Name = "c03236MEN030F010"
        Me.c03236MEN030F010.ReadOnly = True
        Me.c03236MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03236MEN030F010.Width = 60
        '
        'c04236MEN030F010
        '
        Me.c04236MEN030F010.DataPropertyName = "DISEASE"
        Me.c04236MEN030F010.FillWeight = 270.0!
        Me.c04236MEN030F010.HeaderText = "病名"
        Me.c04236MEN030F010.Name = "c04236MEN030F010"
        Me.c04236MEN030F010.ReadOnly = True
        Me.c04236MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04236MEN030F010.Width = 270
        '
        'c05236MEN030F010
        '
        Me.c05236MEN030F010.DataPropertyName = "DIAGNOSIS_DT"
        Me.c05236MEN030F010.FillWeight = 90.0!
        Me.c05236MEN030F010.HeaderText = "診断日"
        Me.c05236MEN030F010.Name = "c05236MEN030F010"
        Me.c05236MEN030F010.ReadOnly = True
        Me.c05236MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05236MEN030F010.Width = 90
        '
        'c06236MEN030F010
        '
        Me.c06236MEN030F010.DataPropertyName = "DISEASE_OUTCOME_RNM"
        Me.c06236MEN030F010.FillWeight = 60.0!
        Me.c06236MEN030F010.HeaderText = "転帰"
        Me.c06236MEN030F010.Name = "c06236MEN030F010"
        Me.c06236MEN030F010.ReadOnly = True
        Me.c06236MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06236MEN030F010.Width = 60
        '
        'c07236MEN030F010
        '
        Me.c07236MEN030F010.DataPropertyName = "PLURAL_GRP_CD"
        Me.c07236MEN030F010.FillWeight = 60.0!
        Me.c07236MEN030F010.HeaderText = "複分"
        Me.c07236MEN030F010.Name = "c07236MEN030F010"
        Me.c07236MEN030F010.ReadOnly = True
        Me.c07236MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07236MEN030F010.Width = 60
        '
        'c08236MEN030F010
        '
        Me.c08236MEN030F010.DataPropertyName = "HSP_CHANCE_DISEASE_FLG_DSP"
        Me.c08236MEN030F010.FillWeight = 25.0!
        Me.c08236MEN030F010.HeaderText = "契"
        Me.c08236MEN030F010.Name = "c08236MEN030F010"
        Me.c08236MEN030F010.ReadOnly = True
        Me.c08236MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08236MEN030F010.Width = 25
        '
        'c09236MEN030F010
        '
        Me.c09236MEN030F010.DataPropertyName = "DISEASE_MED_RES_FLG1_DSP"
        Me.c09236MEN030F010.FillWeight = 25.0!
        Me.c09236MEN030F010.HeaderText = "１"
        Me.c09236MEN030F010.Name = "c09236MEN030F010"
        Me.c09236MEN030F010.ReadOnly = True
        Me.c09236MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c09236MEN030F010.Width = 25
        '
        'c10236MEN030F010
        '
        Me.c10236MEN030F010.DataPropertyName = "DISEASE_MED_RES_FLG2_DSP"
        Me.c10236MEN030F010.FillWeight = 25.0!
        Me.c10236MEN030F010.HeaderText = "２"
        Me.c10236MEN030F010.Name = "c10236MEN030F010"
        Me.c10236MEN030F010.ReadOnly = True
        Me.c10236MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c10236MEN030F010.Width = 25
        '
        'c11236MEN030F010
        '
        Me.c11236MEN030F010.DataPropertyName = "HSP_DISEASE_FLG_DSP"
        Me.c11236MEN030F010.FillWeight = 25.0!
        Me.c11236MEN030F010.HeaderText = "併"
        Me.c11236MEN030F010.Name = "c11236MEN030F010"
        Me.c11236MEN030F010.ReadOnly = True
        Me.c11236MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c11236MEN030F010.Width = 25
        '
        'c12236MEN030F010
        '
        Me.c12236MEN030F010.DataPropertyName = "AFTER_HSP_DISEASE_FLG_DSP"
        Me.c12236MEN030F010.FillWeight = 25.0!
        Me.c12236MEN030F010.HeaderText = "後"
        Me.c12236MEN030F010.Name = "c12236MEN030F010"
        Me.c12236MEN030F010.ReadOnly = True
        Me.c12236MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c12236MEN030F010.Width = 25
        '
        'c13236MEN030F010
        '
        Me.c13236MEN030F010.DataPropertyName = "DEATH_DISEASE_FLG_DSP"
        Me.c13236MEN030F010.FillWeight = 25.0!
        Me.c13236MEN030F010.HeaderText = ""
        Me.c13236MEN030F010.Name = "c13236MEN030F010"
        Me.c13236MEN030F010.ReadOnly = True
        Me.c13236MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c13236MEN030F010.Width = 25
        '
        'c14236MEN030F010
        '
        Me.c14236MEN030F010.DataPropertyName = "DEATH_CAUSE_FLG_DSP"
        Me.c14236MEN030F010.FillWeight = 25.0!
        Me.c14236MEN030F010.HeaderText = ""
        Me.c14236MEN030F010.Name = "c14236MEN030F010"
        Me.c14236MEN030F010.ReadOnly = True
        Me.c14236MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c14236MEN030F010.Width = 25
        '
        'c15236MEN030F010
        '
        Me.c15236MEN030F010.DataPropertyName = "DIRECT_DEATH_DISEASE_FLG_DSP"
        Me.c15236MEN030F010.FillWeight = 25.0!
        Me.c15236MEN030F010.HeaderText = ""
        Me.c15236MEN030F010.Name = "c15236MEN030F010"
        Me.c15236MEN030F010.ReadOnly = True
        Me.c15236MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c15236MEN030F010.Width = 25
        '
        'c16236MEN030F010
        '
        Me.c16236MEN030F010.DataPropertyName = "CAUSE_GRP_CD"
        Me.c16236MEN030F010.FillWeight = 45.0!
        Me.c16236MEN030F010.HeaderText = "外因"
        Me.c16236MEN030F010.Name = "c16236MEN030F010"
        Me.c16236MEN030F010.ReadOnly = True
        Me.c16236MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c16236MEN030F010.Width = 45
        '
        'c17236MEN030F010
        '
        Me.c17236MEN030F010.DataPropertyName = "CNR_REG_STATUS_RNM"
        Me.c17236MEN030F010.FillWeight = 45.0!
        Me.c17236MEN030F010.HeaderText = "がん"
        Me.c17236MEN030F010.Name = "c17236MEN030F010"
        Me.c17236MEN030F010.ReadOnly = True
        Me.c17236MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c17236MEN030F010.Width = 45
        '
        'dgv237MEN030F010
        '
        Me.dgv237MEN030F010.AllowUserToAddRows = False
        Me.dgv237MEN030F010.AllowUserToDeleteRows = False
        Me.dgv237MEN030F010.AllowUserToResizeColumns = False
        Me.dgv237MEN030F010.AllowUserToResizeRows = False
        Me.dgv237MEN030F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv237MEN030F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01237MEN030F010, Me.c02237MEN030F010, Me.c03237MEN030F010, Me.c04237MEN030F010, Me.c05237MEN030F010, Me.c06237MEN030F010, Me.c07237MEN030F010, Me.c08237MEN030F010})
        Me.dgv237MEN030F010.EnableHeadersVisualStyles = False
        Me.dgv237MEN030F010.Location = New System.Drawing.Point(3, 598)
        Me.dgv237MEN030F010.MultiSelect = False
        Me.dgv237MEN030F010.Name = "dgv237MEN030F010"
        Me.dgv237MEN030F010.ReadOnly = True
        Me.dgv237MEN030F010.RowHeadersVisible = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv237MEN030F010.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.dgv237MEN030F010.RowTemplate.Height = 21
        Me.dgv237MEN030F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv237MEN030F010.Size = New System.Drawing.Size(910, 69)
        Me.dgv237MEN030F010.StandardTab = True
        Me.dgv237MEN030F010.TabIndex = 33
        '
        'c01237MEN030F010
        '
        Me.c01237MEN030F010.DataPropertyName = "OPE_SERIAL_NO"
        Me.c01237MEN030F010.HeaderText = "連番"
        Me.c01237MEN030F010.Name = CST_OPE_SERIAL_NO
        Me.c01237MEN030F010.ReadOnly = True
        Me.c01237MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01237MEN030F010.Visible = False
        '
        'c02237MEN030F010
        '
        Me.c02237MEN030F010.DataPropertyName = "OPE_DIV_RNM"
        Me.c02237MEN030F010.FillWeight = 60.0!
        Me.c02237MEN030F010.HeaderText = "区分"
        Me.c02237MEN030F010.Name = "c02237MEN030F010"
        Me.c02237MEN030F010.ReadOnly = True
        Me.c02237MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02237MEN030F010.Width = 60
        '
        'c03237MEN030F010
        '
        Me.c03237MEN030F010.DataPropertyName = "ICD9CM_CD"
        Me.c03237MEN030F010.FillWeight = 60.0!
        Me.c03237MEN030F010.HeaderText = "ICD9CM"
        Me.c03237MEN030F010.Name = "c03237MEN030F010"
        Me.c03237MEN030F010.ReadOnly = True
        Me.c03237MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03237MEN030F010.Width = 60
        '
        'c04237MEN030F010
        '
        Me.c04237MEN030F010.DataPropertyName = "OPE_NM"
        Me.c04237MEN030F010.FillWeight = 438.0!
        Me.c04237MEN030F010.HeaderText = "手術名"
        Me.c04237MEN030F010.Name = "c04237MEN030F010"
        Me.c04237MEN030F010.ReadOnly = True
        Me.c04237MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04237MEN030F010.Width = 438
        '
        'c05237MEN030F010
        '
        Me.c05237MEN030F010.DataPropertyName = "OPE_DT"
        Me.c05237MEN030F010.FillWeight = 90.0!
        Me.c05237MEN030F010.HeaderText = "実施日"
        Me.c05237MEN030F010.Name = "c05237MEN030F010"
        Me.c05237MEN030F010.ReadOnly = True
        Me.c05237MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05237MEN030F010.Width = 90
        '
        'c06237MEN030F010
        '
        Me.c06237MEN030F010.DataPropertyName = "PRE_OPE_DAYS"
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c06237MEN030F010.DefaultCellStyle = DataGridViewCellStyle1
        Me.c06237MEN030F010.FillWeight = 65.0!
        Me.c06237MEN030F010.HeaderText = "前日数"
        Me.c06237MEN030F010.Name = "c06237MEN030F010"
        Me.c06237MEN030F010.ReadOnly = True
        Me.c06237MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06237MEN030F010.Width = 65
        '
        'c07237MEN030F010
        '
        Me.c07237MEN030F010.DataPropertyName = "AFTER_OPE_DAYS"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c07237MEN030F010.DefaultCellStyle = DataGridViewCellStyle2
        Me.c07237MEN030F010.FillWeight = 65.0!
    End Sub
End Class
