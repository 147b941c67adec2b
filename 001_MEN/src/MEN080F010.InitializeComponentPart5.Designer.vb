Partial Class MEN080F010
    Inherits MEN.MEN000F040

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'lbl157MEN080F010
        '
        Me.lbl157MEN080F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl157MEN080F010.TabIndex = 0
        Me.lbl157MEN080F010.Text = "項目名"
        '
        'lbl156MEN080F010
        '
        Me.lbl156MEN080F010.AutoSize = True
        Me.lbl156MEN080F010.Location = New System.Drawing.Point(2, 7)
        Me.lbl156MEN080F010.Name = "lbl156MEN080F010"
        Me.lbl156MEN080F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl156MEN080F010.TabIndex = 0
        Me.lbl156MEN080F010.Text = "分類名"
        '
        'spc337MEN080F010
        '
        Me.spc337MEN080F010.Location = New System.Drawing.Point(0, 0)
        Me.spc337MEN080F010.Margin = New System.Windows.Forms.Padding(0)
        Me.spc337MEN080F010.Name = "spc337MEN080F010"
        Me.spc337MEN080F010.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin335MEN080F010, Me.lin334MEN080F010, Me.lin333MEN080F010, Me.lin332MEN080F010, Me.lin331MEN080F010, Me.lin330MEN080F010, Me.lin329MEN080F010, Me.lin328MEN080F010, Me.lin327MEN080F010, Me.lin326MEN080F010, Me.lin325MEN080F010, Me.lin324MEN080F010, Me.lin323MEN080F010, Me.lin322MEN080F010, Me.lin321MEN080F010, Me.lin320MEN080F010, Me.lin319MEN080F010, Me.lin318MEN080F010, Me.lin317MEN080F010, Me.lin316MEN080F010, Me.lin315MEN080F010, Me.lin314MEN080F010, Me.lin313MEN080F010, Me.lin312MEN080F010, Me.lin311MEN080F010, Me.rct310MEN080F010})
        Me.spc337MEN080F010.Size = New System.Drawing.Size(1179, 488)
        Me.spc337MEN080F010.TabIndex = 0
        Me.spc337MEN080F010.TabStop = False
        '
        'lin335MEN080F010
        '
        Me.lin335MEN080F010.Enabled = False
        Me.lin335MEN080F010.Name = "lin335MEN080F010"
        Me.lin335MEN080F010.X1 = 1
        Me.lin335MEN080F010.X2 = 1177
        Me.lin335MEN080F010.Y1 = 461
        Me.lin335MEN080F010.Y2 = 461
        '
        'lin334MEN080F010
        '
        Me.lin334MEN080F010.Enabled = False
        Me.lin334MEN080F010.Name = "lin334MEN080F010"
        Me.lin334MEN080F010.X1 = 1
        Me.lin334MEN080F010.X2 = 1177
        Me.lin334MEN080F010.Y1 = 438
        Me.lin334MEN080F010.Y2 = 438
        '
        'lin333MEN080F010
        '
        Me.lin333MEN080F010.Enabled = False
        Me.lin333MEN080F010.Name = "lin333MEN080F010"
        Me.lin333MEN080F010.X1 = 1
        Me.lin333MEN080F010.X2 = 1177
        Me.lin333MEN080F010.Y1 = 415
        Me.lin333MEN080F010.Y2 = 415
        '
        'lin332MEN080F010
        '
        Me.lin332MEN080F010.Enabled = False
        Me.lin332MEN080F010.Name = "lin332MEN080F010"
        Me.lin332MEN080F010.X1 = 1
        Me.lin332MEN080F010.X2 = 1177
        Me.lin332MEN080F010.Y1 = 392
        Me.lin332MEN080F010.Y2 = 392
        '
        'lin331MEN080F010
        '
        Me.lin331MEN080F010.Enabled = False
        Me.lin331MEN080F010.Name = "lin331MEN080F010"
        Me.lin331MEN080F010.X1 = 1
        Me.lin331MEN080F010.X2 = 1177
        Me.lin331MEN080F010.Y1 = 369
        Me.lin331MEN080F010.Y2 = 369
        '
        'lin330MEN080F010
        '
        Me.lin330MEN080F010.Enabled = False
        Me.lin330MEN080F010.Name = "lin330MEN080F010"
        Me.lin330MEN080F010.X1 = 1
        Me.lin330MEN080F010.X2 = 1177
        Me.lin330MEN080F010.Y1 = 346
        Me.lin330MEN080F010.Y2 = 346
        '
        'lin329MEN080F010
        '
        Me.lin329MEN080F010.Enabled = False
        Me.lin329MEN080F010.Name = "lin329MEN080F010"
        Me.lin329MEN080F010.X1 = 1
        Me.lin329MEN080F010.X2 = 1177
        Me.lin329MEN080F010.Y1 = 323
        Me.lin329MEN080F010.Y2 = 323
        '
        'lin328MEN080F010
        '
        Me.lin328MEN080F010.Enabled = False
        Me.lin328MEN080F010.Name = "lin328MEN080F010"
        Me.lin328MEN080F010.X1 = 1
        Me.lin328MEN080F010.X2 = 1177
        Me.lin328MEN080F010.Y1 = 300
        Me.lin328MEN080F010.Y2 = 300
        '
        'lin327MEN080F010
        '
        Me.lin327MEN080F010.Enabled = False
        Me.lin327MEN080F010.Name = "lin327MEN080F010"
        Me.lin327MEN080F010.X1 = 1
        Me.lin327MEN080F010.X2 = 1177
        Me.lin327MEN080F010.Y1 = 277
        Me.lin327MEN080F010.Y2 = 277
        '
        'lin326MEN080F010
        '
        Me.lin326MEN080F010.Enabled = False
        Me.lin326MEN080F010.Name = "lin326MEN080F010"
        Me.lin326MEN080F010.X1 = 1
        Me.lin326MEN080F010.X2 = 1177
        Me.lin326MEN080F010.Y1 = 254
        Me.lin326MEN080F010.Y2 = 254
        '
        'lin325MEN080F010
        '
        Me.lin325MEN080F010.Enabled = False
        Me.lin325MEN080F010.Name = "lin325MEN080F010"
        Me.lin325MEN080F010.X1 = 1
        Me.lin325MEN080F010.X2 = 1177
        Me.lin325MEN080F010.Y1 = 231
        Me.lin325MEN080F010.Y2 = 231
        '
        'lin324MEN080F010
        '
        Me.lin324MEN080F010.Enabled = False
        Me.lin324MEN080F010.Name = "lin324MEN080F010"
        Me.lin324MEN080F010.X1 = 1
        Me.lin324MEN080F010.X2 = 1177
        Me.lin324MEN080F010.Y1 = 208
        Me.lin324MEN080F010.Y2 = 208
        '
        'lin323MEN080F010
        '
        Me.lin323MEN080F010.Enabled = False
        Me.lin323MEN080F010.Name = "lin323MEN080F010"
        Me.lin323MEN080F010.X1 = 1
        Me.lin323MEN080F010.X2 = 1177
        Me.lin323MEN080F010.Y1 = 185
        Me.lin323MEN080F010.Y2 = 185
        '
        'lin322MEN080F010
        '
        Me.lin322MEN080F010.Enabled = False
        Me.lin322MEN080F010.Name = "lin322MEN080F010"
        Me.lin322MEN080F010.X1 = 1
        Me.lin322MEN080F010.X2 = 1177
        Me.lin322MEN080F010.Y1 = 162
        Me.lin322MEN080F010.Y2 = 162
        '
        'lin321MEN080F010
        '
        Me.lin321MEN080F010.Enabled = False
        Me.lin321MEN080F010.Name = "lin321MEN080F010"
        Me.lin321MEN080F010.X1 = 1
        Me.lin321MEN080F010.X2 = 1177
        Me.lin321MEN080F010.Y1 = 139
        Me.lin321MEN080F010.Y2 = 139
        '
        'lin320MEN080F010
        '
        Me.lin320MEN080F010.Enabled = False
        Me.lin320MEN080F010.Name = "lin320MEN080F010"
        Me.lin320MEN080F010.X1 = 1
        Me.lin320MEN080F010.X2 = 1177
        Me.lin320MEN080F010.Y1 = 116
        Me.lin320MEN080F010.Y2 = 116
        '
        'lin319MEN080F010
        '
        Me.lin319MEN080F010.Enabled = False
        Me.lin319MEN080F010.Name = "lin319MEN080F010"
        Me.lin319MEN080F010.X1 = 1
        Me.lin319MEN080F010.X2 = 1177
        Me.lin319MEN080F010.Y1 = 93
        Me.lin319MEN080F010.Y2 = 93
        '
        'lin318MEN080F010
        '
        Me.lin318MEN080F010.Enabled = False
        Me.lin318MEN080F010.Name = "lin318MEN080F010"
        Me.lin318MEN080F010.X1 = 1
        Me.lin318MEN080F010.X2 = 1177
        Me.lin318MEN080F010.Y1 = 70
        Me.lin318MEN080F010.Y2 = 70
        '
        'lin317MEN080F010
        '
        Me.lin317MEN080F010.Enabled = False
        Me.lin317MEN080F010.Name = "lin317MEN080F010"
        Me.lin317MEN080F010.X1 = 1
        Me.lin317MEN080F010.X2 = 1177
        Me.lin317MEN080F010.Y1 = 47
        Me.lin317MEN080F010.Y2 = 47
        '
        'lin316MEN080F010
        '
        Me.lin316MEN080F010.Enabled = False
        Me.lin316MEN080F010.Name = "lin316MEN080F010"
        Me.lin316MEN080F010.X1 = 1
        Me.lin316MEN080F010.X2 = 1177
        Me.lin316MEN080F010.Y1 = 24
        Me.lin316MEN080F010.Y2 = 24
        '
        'lin315MEN080F010
        '
        Me.lin315MEN080F010.Enabled = False
        Me.lin315MEN080F010.Name = "lin315MEN080F010"
        Me.lin315MEN080F010.X1 = 887
        Me.lin315MEN080F010.X2 = 887
        Me.lin315MEN080F010.Y1 = 3
        Me.lin315MEN080F010.Y2 = 484
        '
        'lin314MEN080F010
        '
        Me.lin314MEN080F010.Enabled = False
        Me.lin314MEN080F010.Name = "lin314MEN080F010"
        Me.lin314MEN080F010.X1 = 783
        Me.lin314MEN080F010.X2 = 783
        Me.lin314MEN080F010.Y1 = 3
        Me.lin314MEN080F010.Y2 = 484
        '
        'lin313MEN080F010
        '
        Me.lin313MEN080F010.Enabled = False
        Me.lin313MEN080F010.Name = "lin313MEN080F010"
        Me.lin313MEN080F010.X1 = 496
        Me.lin313MEN080F010.X2 = 496
        Me.lin313MEN080F010.Y1 = 3
        Me.lin313MEN080F010.Y2 = 484
        '
        'lin312MEN080F010
        '
        Me.lin312MEN080F010.Enabled = False
        Me.lin312MEN080F010.Name = "lin312MEN080F010"
        Me.lin312MEN080F010.X1 = 392
        Me.lin312MEN080F010.X2 = 392
        Me.lin312MEN080F010.Y1 = 3
        Me.lin312MEN080F010.Y2 = 484
        '
        'lin311MEN080F010
        '
        Me.lin311MEN080F010.Enabled = False
        Me.lin311MEN080F010.Name = "lin311MEN080F010"
        Me.lin311MEN080F010.X1 = 105
        Me.lin311MEN080F010.X2 = 105
        Me.lin311MEN080F010.Y1 = 3
        Me.lin311MEN080F010.Y2 = 484
        '
        'rct310MEN080F010
        '
        Me.rct310MEN080F010.Enabled = False
        Me.rct310MEN080F010.Location = New System.Drawing.Point(1, 3)
        Me.rct310MEN080F010.Name = "rct310MEN080F010"
        Me.rct310MEN080F010.Size = New System.Drawing.Size(1176, 481)
        '
        'lbl282MEN080F010
        '
        Me.lbl282MEN080F010.Location = New System.Drawing.Point(1003, 636)
        Me.lbl282MEN080F010.Name = "lbl282MEN080F010"
        Me.lbl282MEN080F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl282MEN080F010.TabIndex = 0
        Me.lbl282MEN080F010.Text = "最終更新日"
        '
        'lbl283MEN080F010
        '
        Me.lbl283MEN080F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl283MEN080F010.Location = New System.Drawing.Point(1093, 633)
        Me.lbl283MEN080F010.Name = "lbl283MEN080F010"
        Me.lbl283MEN080F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl283MEN080F010.TabIndex = 0
        Me.lbl283MEN080F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MEN080F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1190, 682)
        Me.Controls.Add(Me.lbl283MEN080F010)
        Me.Controls.Add(Me.lbl282MEN080F010)
        Me.Controls.Add(Me.tab001MEN080F010)
        Me.Name = "MEN080F010"
        Me.Text = "補足項目１情報"
        Me.Title = "補足１"
        Me.Controls.SetChildIndex(Me.tab001MEN080F010, 0)
        Me.Controls.SetChildIndex(Me.lbl282MEN080F010, 0)
        Me.Controls.SetChildIndex(Me.lbl283MEN080F010, 0)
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
        Me.tab001MEN080F010.ResumeLayout(False)
        Me.tpg002MEN080F010.ResumeLayout(False)
        Me.tpg002MEN080F010.PerformLayout()
        Me.tpg155MEN080F010.ResumeLayout(False)
        Me.tpg155MEN080F010.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
