Partial Class MEN030F010
    Inherits MEN.MEN000F040

    '構成要素の設定
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'c07237MEN030F010
        '
        Me.c07237MEN030F010.HeaderText = "後日数"
        Me.c07237MEN030F010.Name = "c07237MEN030F010"
        Me.c07237MEN030F010.ReadOnly = True
        Me.c07237MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07237MEN030F010.Width = 65
        '
        'c08237MEN030F010
        '
        Me.c08237MEN030F010.DataPropertyName = "SCORE_CD"
        Me.c08237MEN030F010.FillWeight = 112.0!
        Me.c08237MEN030F010.HeaderText = "点数表"
        Me.c08237MEN030F010.Name = "c08237MEN030F010"
        Me.c08237MEN030F010.ReadOnly = True
        Me.c08237MEN030F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08237MEN030F010.Width = 112
        '
        'grp238MEN030F010
        '
        Me.grp238MEN030F010.Controls.Add(Me.lbl252MEN030F010)
        Me.grp238MEN030F010.Controls.Add(Me.lbl251MEN030F010)
        Me.grp238MEN030F010.Controls.Add(Me.lbl250MEN030F010)
        Me.grp238MEN030F010.Controls.Add(Me.lbl249MEN030F010)
        Me.grp238MEN030F010.Controls.Add(Me.lbl248MEN030F010)
        Me.grp238MEN030F010.Controls.Add(Me.lbl247MEN030F010)
        Me.grp238MEN030F010.Controls.Add(Me.lbl246MEN030F010)
        Me.grp238MEN030F010.Controls.Add(Me.cmb245MEN030F010)
        Me.grp238MEN030F010.Controls.Add(Me.btn244MEN030F010)
        Me.grp238MEN030F010.Controls.Add(Me.dte243MEN030F010)
        Me.grp238MEN030F010.Controls.Add(Me.lbl242MEN030F010)
        Me.grp238MEN030F010.Controls.Add(Me.lbl241MEN030F010)
        Me.grp238MEN030F010.Controls.Add(Me.cmb240MEN030F010)
        Me.grp238MEN030F010.Controls.Add(Me.lbl239MEN030F010)
        Me.grp238MEN030F010.Location = New System.Drawing.Point(916, 475)
        Me.grp238MEN030F010.Name = "grp238MEN030F010"
        Me.grp238MEN030F010.Size = New System.Drawing.Size(234, 193)
        Me.grp238MEN030F010.TabIndex = 34
        Me.grp238MEN030F010.TabStop = False
        '
        'lbl252MEN030F010
        '
        Me.lbl252MEN030F010.AutoEllipsis = True
        Me.lbl252MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl252MEN030F010.Location = New System.Drawing.Point(93, 169)
        Me.lbl252MEN030F010.Name = "lbl252MEN030F010"
        Me.lbl252MEN030F010.Size = New System.Drawing.Size(90, 20)
        Me.lbl252MEN030F010.TabIndex = 13
        Me.lbl252MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl251MEN030F010
        '
        Me.lbl251MEN030F010.AutoSize = True
        Me.lbl251MEN030F010.Location = New System.Drawing.Point(4, 171)
        Me.lbl251MEN030F010.Name = "lbl251MEN030F010"
        Me.lbl251MEN030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl251MEN030F010.TabIndex = 12
        Me.lbl251MEN030F010.Text = "新規登録日"
        '
        'lbl250MEN030F010
        '
        Me.lbl250MEN030F010.AutoEllipsis = True
        Me.lbl250MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl250MEN030F010.Location = New System.Drawing.Point(93, 147)
        Me.lbl250MEN030F010.Name = "lbl250MEN030F010"
        Me.lbl250MEN030F010.Size = New System.Drawing.Size(90, 20)
        Me.lbl250MEN030F010.TabIndex = 11
        Me.lbl250MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl249MEN030F010
        '
        Me.lbl249MEN030F010.AutoSize = True
        Me.lbl249MEN030F010.Location = New System.Drawing.Point(4, 149)
        Me.lbl249MEN030F010.Name = "lbl249MEN030F010"
        Me.lbl249MEN030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl249MEN030F010.TabIndex = 10
        Me.lbl249MEN030F010.Text = "ﾃﾞｰﾀ取込日"
        '
        'lbl248MEN030F010
        '
        Me.lbl248MEN030F010.AutoEllipsis = True
        Me.lbl248MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl248MEN030F010.Location = New System.Drawing.Point(93, 125)
        Me.lbl248MEN030F010.Name = "lbl248MEN030F010"
        Me.lbl248MEN030F010.Size = New System.Drawing.Size(90, 20)
        Me.lbl248MEN030F010.TabIndex = 9
        Me.lbl248MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl247MEN030F010
        '
        Me.lbl247MEN030F010.AutoSize = True
        Me.lbl247MEN030F010.Location = New System.Drawing.Point(4, 126)
        Me.lbl247MEN030F010.Name = "lbl247MEN030F010"
        Me.lbl247MEN030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl247MEN030F010.TabIndex = 8
        Me.lbl247MEN030F010.Text = "最終更新日"
        '
        'lbl246MEN030F010
        '
        Me.lbl246MEN030F010.AutoEllipsis = True
        Me.lbl246MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl246MEN030F010.Location = New System.Drawing.Point(93, 103)
        Me.lbl246MEN030F010.Name = "lbl246MEN030F010"
        Me.lbl246MEN030F010.Size = New System.Drawing.Size(136, 20)
        Me.lbl246MEN030F010.TabIndex = 7
        Me.lbl246MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb245MEN030F010
        '
        Me.cmb245MEN030F010.ColWidths = New String() {"8", "30"}
        Me.cmb245MEN030F010.DisplayMember = "STAFF_CD"
        Me.cmb245MEN030F010.DisplayMemberEx = "STAFF_NM"
        Me.cmb245MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb245MEN030F010.DropDownWidth = 312
        Me.cmb245MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb245MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb245MEN030F010.LinkControl = "lbl246MEN030F010"
        Me.cmb245MEN030F010.Location = New System.Drawing.Point(92, 79)
        Me.cmb245MEN030F010.MaxLength = 8
        Me.cmb245MEN030F010.Name = "cmb245MEN030F010"
        Me.cmb245MEN030F010.Size = New System.Drawing.Size(87, 23)
        Me.cmb245MEN030F010.StaffCombo = True
        Me.cmb245MEN030F010.TabIndex = 6
        Me.cmb245MEN030F010.ValueMember = "STAFF_CD"
        '
        'btn244MEN030F010
        '
        Me.btn244MEN030F010.ButtonText = "登録者"
        Me.btn244MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn244MEN030F010.Location = New System.Drawing.Point(4, 79)
        Me.btn244MEN030F010.Name = "btn244MEN030F010"
        Me.btn244MEN030F010.Size = New System.Drawing.Size(85, 23)
        Me.btn244MEN030F010.TabIndex = 5
        Me.btn244MEN030F010.TabStop = False
        '
        'dte243MEN030F010
        '
        Me.dte243MEN030F010.DateValue = New Date(CType(0, Long))
        Me.dte243MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte243MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte243MEN030F010.Location = New System.Drawing.Point(92, 55)
        Me.dte243MEN030F010.Name = "dte243MEN030F010"
        Me.dte243MEN030F010.Size = New System.Drawing.Size(111, 24)
        Me.dte243MEN030F010.TabIndex = 4
        '
        'lbl242MEN030F010
        '
        Me.lbl242MEN030F010.AutoSize = True
        Me.lbl242MEN030F010.Location = New System.Drawing.Point(4, 58)
        Me.lbl242MEN030F010.Name = "lbl242MEN030F010"
        Me.lbl242MEN030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl242MEN030F010.TabIndex = 3
        Me.lbl242MEN030F010.Text = "登録完了日"
        '
        'lbl241MEN030F010
        '
        Me.lbl241MEN030F010.AutoEllipsis = True
        Me.lbl241MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl241MEN030F010.Location = New System.Drawing.Point(93, 34)
        Me.lbl241MEN030F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl241MEN030F010.Name = "lbl241MEN030F010"
        Me.lbl241MEN030F010.Size = New System.Drawing.Size(136, 20)
        Me.lbl241MEN030F010.TabIndex = 2
        Me.lbl241MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb240MEN030F010
        '
        Me.cmb240MEN030F010.ColWidths = New String() {"2", "20"}
        Me.cmb240MEN030F010.DisplayMember = "REG_STATUS_CD"
        Me.cmb240MEN030F010.DisplayMemberEx = "REG_STATUS_NM"
        Me.cmb240MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb240MEN030F010.DropDownWidth = 188
        Me.cmb240MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb240MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb240MEN030F010.LinkControl = "lbl241MEN030F010"
        Me.cmb240MEN030F010.Location = New System.Drawing.Point(92, 10)
        Me.cmb240MEN030F010.MaxLength = 8
        Me.cmb240MEN030F010.Name = "cmb240MEN030F010"
        Me.cmb240MEN030F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb240MEN030F010.TabIndex = 1
        Me.cmb240MEN030F010.ValueMember = "REG_STATUS_CD"
        '
        'lbl239MEN030F010
        '
        Me.lbl239MEN030F010.AutoSize = True
        Me.lbl239MEN030F010.Location = New System.Drawing.Point(11, 14)
        Me.lbl239MEN030F010.Name = "lbl239MEN030F010"
        Me.lbl239MEN030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl239MEN030F010.TabIndex = 0
        Me.lbl239MEN030F010.Text = "登録状況"
        '
        'pnl254MEN030F010
        '
        Me.pnl254MEN030F010.Controls.Add(Me.lbl255MEN030F010)
        Me.pnl254MEN030F010.Location = New System.Drawing.Point(731, 508)
        Me.pnl254MEN030F010.Name = "pnl254MEN030F010"
        Me.pnl254MEN030F010.Size = New System.Drawing.Size(72, 19)
        Me.pnl254MEN030F010.TabIndex = 0
        '
        'lbl255MEN030F010
        '
        Me.lbl255MEN030F010.Location = New System.Drawing.Point(2, 3)
        Me.lbl255MEN030F010.Name = "lbl255MEN030F010"
        Me.lbl255MEN030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl255MEN030F010.TabIndex = 0
        Me.lbl255MEN030F010.Text = "死因"
        '
        'MEN030F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1152, 692)
        Me.Controls.Add(Me.pnl254MEN030F010)
        Me.Controls.Add(Me.grp253MEN030F010)
        Me.Controls.Add(Me.grp071MEN030F010)
        Me.Controls.Add(Me.grp050MEN030F010)
        Me.Controls.Add(Me.btn076MEN030F010)
        Me.Controls.Add(Me.grp077MEN030F010)
        Me.Controls.Add(Me.grp084MEN030F010)
        Me.Controls.Add(Me.grp092MEN030F010)
        Me.Controls.Add(Me.grp099MEN030F010)
        Me.Controls.Add(Me.lbl020MEN030F010)
        Me.Controls.Add(Me.lbl011MEN030F010)
        Me.Controls.Add(Me.msk012MEN030F010)
        Me.Controls.Add(Me.cmb021MEN030F010)
        Me.Controls.Add(Me.lbl022MEN030F010)
        Me.Controls.Add(Me.grp023MEN030F010)
        Me.Controls.Add(Me.grp103MEN030F010)
        Me.Controls.Add(Me.tab123MEN030F010)
        Me.Controls.Add(Me.lbl230MEN030F010)
        Me.Controls.Add(Me.txt231MEN030F010)
        Me.Controls.Add(Me.grp013MEN030F010)
        Me.Controls.Add(Me.dgv236MEN030F010)
        Me.Controls.Add(Me.dgv237MEN030F010)
        Me.Controls.Add(Me.lbl232MEN030F010)
        Me.Controls.Add(Me.lbl233MEN030F010)
        Me.Controls.Add(Me.lbl234MEN030F010)
        Me.Controls.Add(Me.lbl235MEN030F010)
        Me.Controls.Add(Me.grp238MEN030F010)
        Me.Name = "MEN030F010"
        Me.Text = "科歴"
        Me.Title = "科 歴"
        Me.Controls.SetChildIndex(Me.grp238MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl235MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl234MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl233MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl232MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.dgv237MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.dgv236MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.grp013MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.txt231MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl230MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.tab123MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.grp103MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.grp023MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl022MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.cmb021MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.msk012MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.lbl011MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.btn004MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn005MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F020, 0)
        Me.Controls.SetChildIndex(Me.btn012MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl026MEN000F040, 0)
        Me.Controls.SetChildIndex(Me.lbl020MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.grp099MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.grp092MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.grp084MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.grp077MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.btn076MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.grp050MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.grp071MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.grp253MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.pnl254MEN030F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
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
        Me.grp253MEN030F010.ResumeLayout(False)
        Me.grp253MEN030F010.PerformLayout()
        Me.grp013MEN030F010.ResumeLayout(False)
        Me.pnl016MEN030F010.ResumeLayout(False)
        Me.pnl014MEN030F010.ResumeLayout(False)
        Me.grp023MEN030F010.ResumeLayout(False)
        Me.grp023MEN030F010.PerformLayout()
        Me.grp050MEN030F010.ResumeLayout(False)
        Me.grp050MEN030F010.PerformLayout()
        Me.grp071MEN030F010.ResumeLayout(False)
        Me.grp071MEN030F010.PerformLayout()
        Me.grp077MEN030F010.ResumeLayout(False)
        Me.grp077MEN030F010.PerformLayout()
        Me.grp084MEN030F010.ResumeLayout(False)
        Me.grp084MEN030F010.PerformLayout()
        Me.grp092MEN030F010.ResumeLayout(False)
        Me.grp092MEN030F010.PerformLayout()
        Me.grp099MEN030F010.ResumeLayout(False)
        Me.grp103MEN030F010.ResumeLayout(False)
        Me.tab123MEN030F010.ResumeLayout(False)
        Me.tpg124MEN030F010.ResumeLayout(False)
        Me.tpg128MEN030F010.ResumeLayout(False)
        Me.tpg128MEN030F010.PerformLayout()
        Me.grp133MEN030F010.ResumeLayout(False)
        Me.grp133MEN030F010.PerformLayout()
        Me.grp143MEN030F010.ResumeLayout(False)
        Me.grp143MEN030F010.PerformLayout()
        Me.tpg152MEN030F010.ResumeLayout(False)
        Me.grp176MEN030F010.ResumeLayout(False)
        Me.grp176MEN030F010.PerformLayout()
        Me.grp153MEN030F010.ResumeLayout(False)
        Me.grp153MEN030F010.PerformLayout()
        Me.tpg199MEN030F010.ResumeLayout(False)
        Me.tpg199MEN030F010.PerformLayout()
        CType(Me.dgv236MEN030F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv237MEN030F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp238MEN030F010.ResumeLayout(False)
        Me.grp238MEN030F010.PerformLayout()
        Me.pnl254MEN030F010.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
