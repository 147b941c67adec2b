<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN030C011
    Inherits XCM.BT_MultiRowDetail

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl001MEN030C011 = New System.Windows.Forms.Label
        Me.chk002MEN030C011 = New XCM.BT_CheckBox
        Me.cmb003MEN030C011 = New XCM.BT_MultiComboBox
        Me.lbl004MEN030C011 = New System.Windows.Forms.Label
        Me.cmb005MEN030C011 = New XCM.BT_MultiComboBox
        Me.lbl006MEN030C011 = New System.Windows.Forms.Label
        Me.btn007MEN030C011 = New System.Windows.Forms.Button
        Me.btn008MEN030C011 = New System.Windows.Forms.Button
        Me.dte009MEN030C011 = New XCM.BT_Date
        Me.lbl010MEN030C011 = New System.Windows.Forms.Label
        Me.dte011MEN030C011 = New XCM.BT_Date
        Me.SuspendLayout()
        '
        'lbl001MEN030C011
        '
        Me.lbl001MEN030C011.AutoSize = True
        Me.lbl001MEN030C011.Location = New System.Drawing.Point(0, 6)
        Me.lbl001MEN030C011.Name = CST_DOCTOR_DETAIL_DOCTOR_SERIAL_NO
        Me.lbl001MEN030C011.Size = New System.Drawing.Size(0, 15)
        Me.lbl001MEN030C011.TabIndex = 0
        Me.lbl001MEN030C011.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk002MEN030C011
        '
        Me.chk002MEN030C011.LinkControls = New String(-1) {}
        Me.chk002MEN030C011.Location = New System.Drawing.Point(5, 6)
        Me.chk002MEN030C011.Name = CST_DOCTOR_DETAIL_MAIN_DOCTOR_FLG
        Me.chk002MEN030C011.Size = New System.Drawing.Size(15, 14)
        Me.chk002MEN030C011.TabIndex = 0
        Me.chk002MEN030C011.TabStop = False
        Me.chk002MEN030C011.UseVisualStyleBackColor = True
        '
        'cmb003MEN030C011
        '
        Me.cmb003MEN030C011.ColWidths = New String() {"2", "10"}
        Me.cmb003MEN030C011.DisplayMember = "DOCTOR_DIV_CD"
        Me.cmb003MEN030C011.DisplayMemberEx = "DOCTOR_DIV_NM"
        Me.cmb003MEN030C011.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb003MEN030C011.DropDownWidth = 111
        Me.cmb003MEN030C011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb003MEN030C011.FormattingEnabled = True
        Me.cmb003MEN030C011.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb003MEN030C011.LinkControl = CST_DOCTOR_DETAIL_DOCTOR_DIV_NM
        Me.cmb003MEN030C011.Location = New System.Drawing.Point(24, 1)
        Me.cmb003MEN030C011.MaxLength = 2
        Me.cmb003MEN030C011.Name = CST_DOCTOR_DETAIL_DOCTOR_DIV
        Me.cmb003MEN030C011.Size = New System.Drawing.Size(42, 23)
        Me.cmb003MEN030C011.TabIndex = 1
        Me.cmb003MEN030C011.ValueMember = "DOCTOR_DIV_CD"
        '
        'lbl004MEN030C011
        '
        Me.lbl004MEN030C011.AutoEllipsis = True
        Me.lbl004MEN030C011.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004MEN030C011.Location = New System.Drawing.Point(70, 2)
        Me.lbl004MEN030C011.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl004MEN030C011.Name = CST_DOCTOR_DETAIL_DOCTOR_DIV_NM
        Me.lbl004MEN030C011.Size = New System.Drawing.Size(87, 20)
        Me.lbl004MEN030C011.TabIndex = 0
        Me.lbl004MEN030C011.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb005MEN030C011
        '
        Me.cmb005MEN030C011.ColWidths = New String() {"8", "30"}
        Me.cmb005MEN030C011.DisplayMember = "STAFF_CD"
        Me.cmb005MEN030C011.DisplayMemberEx = "STAFF_NM"
        Me.cmb005MEN030C011.DoctorFlg = True
        Me.cmb005MEN030C011.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb005MEN030C011.DropDownWidth = 312
        Me.cmb005MEN030C011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb005MEN030C011.FormattingEnabled = True
        Me.cmb005MEN030C011.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb005MEN030C011.LinkControl = CST_DOCTOR_DETAIL_DOCTOR_NM
        Me.cmb005MEN030C011.Location = New System.Drawing.Point(162, 1)
        Me.cmb005MEN030C011.MaxLength = 8
        Me.cmb005MEN030C011.Name = CST_DOCTOR_DETAIL_DOCTOR_CD
        Me.cmb005MEN030C011.Size = New System.Drawing.Size(87, 23)
        Me.cmb005MEN030C011.StaffCombo = True
        Me.cmb005MEN030C011.TabIndex = 2
        Me.cmb005MEN030C011.ValueMember = "STAFF_CD"
        '
        'lbl006MEN030C011
        '
        Me.lbl006MEN030C011.AutoEllipsis = True
        Me.lbl006MEN030C011.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl006MEN030C011.Location = New System.Drawing.Point(251, 2)
        Me.lbl006MEN030C011.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl006MEN030C011.Name = CST_DOCTOR_DETAIL_DOCTOR_NM
        Me.lbl006MEN030C011.Size = New System.Drawing.Size(141, 21)
        Me.lbl006MEN030C011.TabIndex = 0
        Me.lbl006MEN030C011.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn007MEN030C011
        '
        Me.btn007MEN030C011.BackColor = System.Drawing.SystemColors.Control
        Me.btn007MEN030C011.Location = New System.Drawing.Point(395, 1)
        Me.btn007MEN030C011.Name = CST_DOCTOR_DETAIL_BUTTON_SEARCH
        Me.btn007MEN030C011.Size = New System.Drawing.Size(24, 24)
        Me.btn007MEN030C011.TabIndex = 0
        Me.btn007MEN030C011.TabStop = False
        Me.btn007MEN030C011.UseVisualStyleBackColor = True
        '
        'btn008MEN030C011
        '
        Me.btn008MEN030C011.BackColor = System.Drawing.SystemColors.Control
        Me.btn008MEN030C011.Location = New System.Drawing.Point(420, 1)
        Me.btn008MEN030C011.Name = CST_DOCTOR_DETAIL_BUTTON_DELETE
        Me.btn008MEN030C011.Size = New System.Drawing.Size(24, 24)
        Me.btn008MEN030C011.TabIndex = 0
        Me.btn008MEN030C011.TabStop = False
        Me.btn008MEN030C011.UseVisualStyleBackColor = True
        '
        'dte009MEN030C011
        '
        Me.dte009MEN030C011.DateValue = New Date(CType(0, Long))
        Me.dte009MEN030C011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte009MEN030C011.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte009MEN030C011.Location = New System.Drawing.Point(447, 1)
        Me.dte009MEN030C011.Name = CST_DOCTOR_DETAIL_ATTEND_START_DT
        Me.dte009MEN030C011.Size = New System.Drawing.Size(111, 24)
        Me.dte009MEN030C011.TabIndex = 3
        '
        'lbl010MEN030C011
        '
        Me.lbl010MEN030C011.AutoSize = True
        Me.lbl010MEN030C011.Location = New System.Drawing.Point(560, 5)
        Me.lbl010MEN030C011.Name = CST_DOCTOR_DETAIL_ATTEND_BETWEEN
        Me.lbl010MEN030C011.Size = New System.Drawing.Size(23, 15)
        Me.lbl010MEN030C011.TabIndex = 0
        Me.lbl010MEN030C011.Text = "～"
        '
        'dte011MEN030C011
        '
        Me.dte011MEN030C011.DateValue = New Date(CType(0, Long))
        Me.dte011MEN030C011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte011MEN030C011.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte011MEN030C011.Location = New System.Drawing.Point(585, 1)
        Me.dte011MEN030C011.Name = CST_DOCTOR_DETAIL_ATTEND_END_DT
        Me.dte011MEN030C011.Size = New System.Drawing.Size(111, 24)
        Me.dte011MEN030C011.TabIndex = 4
        '
        'MEN030C011
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.dte011MEN030C011)
        Me.Controls.Add(Me.lbl010MEN030C011)
        Me.Controls.Add(Me.dte009MEN030C011)
        Me.Controls.Add(Me.btn008MEN030C011)
        Me.Controls.Add(Me.btn007MEN030C011)
        Me.Controls.Add(Me.lbl006MEN030C011)
        Me.Controls.Add(Me.cmb005MEN030C011)
        Me.Controls.Add(Me.lbl004MEN030C011)
        Me.Controls.Add(Me.cmb003MEN030C011)
        Me.Controls.Add(Me.chk002MEN030C011)
        Me.Controls.Add(Me.lbl001MEN030C011)
        Me.Name = "MEN030C011"
        Me.Size = New System.Drawing.Size(700, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl001MEN030C011 As System.Windows.Forms.Label
    Friend WithEvents chk002MEN030C011 As XCM.BT_CheckBox
    Friend WithEvents cmb003MEN030C011 As XCM.BT_MultiComboBox
    Friend WithEvents lbl004MEN030C011 As System.Windows.Forms.Label
    Friend WithEvents cmb005MEN030C011 As XCM.BT_MultiComboBox
    Friend WithEvents lbl006MEN030C011 As System.Windows.Forms.Label
    Friend WithEvents btn007MEN030C011 As System.Windows.Forms.Button
    Friend WithEvents btn008MEN030C011 As System.Windows.Forms.Button
    Friend WithEvents dte009MEN030C011 As XCM.BT_Date
    Friend WithEvents lbl010MEN030C011 As System.Windows.Forms.Label
    Friend WithEvents dte011MEN030C011 As XCM.BT_Date

End Class
