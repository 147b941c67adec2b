<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN050C011
    Inherits XCM.BT_MultiRowDetail

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl001MEN050C011 = New System.Windows.Forms.Label
        Me.cmb002MEN050C011 = New XCM.BT_MultiComboBox
        Me.lbl003MEN050C011 = New System.Windows.Forms.Label
        Me.cmb004MEN050C011 = New XCM.BT_MultiComboBox
        Me.lbl005MEN050C011 = New System.Windows.Forms.Label
        Me.btn006MEN050C011 = New System.Windows.Forms.Button
        Me.btn007MEN050C011 = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lbl001MEN050C011
        '
        Me.lbl001MEN050C011.AutoSize = True
        Me.lbl001MEN050C011.Location = New System.Drawing.Point(266, 10)
        Me.lbl001MEN050C011.Name = "lbl001MEN050C011"
        Me.lbl001MEN050C011.Size = New System.Drawing.Size(0, 15)
        Me.lbl001MEN050C011.TabIndex = 0
        Me.lbl001MEN050C011.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb002MEN050C011
        '
        Me.cmb002MEN050C011.ColWidths = New String() {"2", "20"}
        Me.cmb002MEN050C011.DisplayMember = "OPE_DOCTOR_DIV_CD"
        Me.cmb002MEN050C011.DisplayMemberEx = "OPE_DOCTOR_DIV_NM"
        Me.cmb002MEN050C011.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb002MEN050C011.DropDownWidth = 188
        Me.cmb002MEN050C011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb002MEN050C011.FormattingEnabled = True
        Me.cmb002MEN050C011.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb002MEN050C011.LinkControl = "lbl003MEN050C011"
        Me.cmb002MEN050C011.Location = New System.Drawing.Point(12, 1)
        Me.cmb002MEN050C011.MaxLength = 2
        Me.cmb002MEN050C011.Name = "cmb002MEN050C011"
        Me.cmb002MEN050C011.Size = New System.Drawing.Size(42, 23)
        Me.cmb002MEN050C011.TabIndex = 1
        Me.cmb002MEN050C011.ValueMember = "OPE_DOCTOR_DIV_CD"
        '
        'lbl003MEN050C011
        '
        Me.lbl003MEN050C011.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl003MEN050C011.Location = New System.Drawing.Point(57, 2)
        Me.lbl003MEN050C011.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl003MEN050C011.Name = "lbl003MEN050C011"
        Me.lbl003MEN050C011.Size = New System.Drawing.Size(87, 20)
        Me.lbl003MEN050C011.TabIndex = 0
        Me.lbl003MEN050C011.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb004MEN050C011
        '
        Me.cmb004MEN050C011.ColWidths = New String() {"8", "30"}
        Me.cmb004MEN050C011.DisplayMember = "STAFF_CD"
        Me.cmb004MEN050C011.DisplayMemberEx = "STAFF_NM"
        Me.cmb004MEN050C011.DoctorFlg = True
        Me.cmb004MEN050C011.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb004MEN050C011.DropDownWidth = 312
        Me.cmb004MEN050C011.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb004MEN050C011.FormattingEnabled = True
        Me.cmb004MEN050C011.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb004MEN050C011.LinkControl = "lbl005MEN050C011"
        Me.cmb004MEN050C011.Location = New System.Drawing.Point(155, 1)
        Me.cmb004MEN050C011.MaxLength = 8
        Me.cmb004MEN050C011.Name = "cmb004MEN050C011"
        Me.cmb004MEN050C011.Size = New System.Drawing.Size(87, 23)
        Me.cmb004MEN050C011.StaffCombo = True
        Me.cmb004MEN050C011.TabIndex = 2
        Me.cmb004MEN050C011.ValueMember = "STAFF_CD"
        '
        'lbl005MEN050C011
        '
        Me.lbl005MEN050C011.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl005MEN050C011.Location = New System.Drawing.Point(244, 2)
        Me.lbl005MEN050C011.Name = "lbl005MEN050C011"
        Me.lbl005MEN050C011.Size = New System.Drawing.Size(141, 21)
        Me.lbl005MEN050C011.TabIndex = 0
        Me.lbl005MEN050C011.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn006MEN050C011
        '
        Me.btn006MEN050C011.BackColor = System.Drawing.SystemColors.Control
        Me.btn006MEN050C011.Location = New System.Drawing.Point(388, 0)
        Me.btn006MEN050C011.Name = "btn006MEN050C011"
        Me.btn006MEN050C011.Size = New System.Drawing.Size(24, 24)
        Me.btn006MEN050C011.TabIndex = 0
        Me.btn006MEN050C011.TabStop = False
        Me.btn006MEN050C011.UseVisualStyleBackColor = True
        '
        'btn007MEN050C011
        '
        Me.btn007MEN050C011.BackColor = System.Drawing.SystemColors.Control
        Me.btn007MEN050C011.Location = New System.Drawing.Point(412, 0)
        Me.btn007MEN050C011.Name = "btn007MEN050C011"
        Me.btn007MEN050C011.Size = New System.Drawing.Size(24, 24)
        Me.btn007MEN050C011.TabIndex = 0
        Me.btn007MEN050C011.TabStop = False
        Me.btn007MEN050C011.UseVisualStyleBackColor = True
        '
        'MEN050C011
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.btn007MEN050C011)
        Me.Controls.Add(Me.btn006MEN050C011)
        Me.Controls.Add(Me.lbl005MEN050C011)
        Me.Controls.Add(Me.cmb004MEN050C011)
        Me.Controls.Add(Me.lbl003MEN050C011)
        Me.Controls.Add(Me.cmb002MEN050C011)
        Me.Controls.Add(Me.lbl001MEN050C011)
        Me.Name = "MEN050C011"
        Me.Size = New System.Drawing.Size(438, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl001MEN050C011 As System.Windows.Forms.Label
    Friend WithEvents cmb002MEN050C011 As XCM.BT_MultiComboBox
    Friend WithEvents lbl003MEN050C011 As System.Windows.Forms.Label
    Friend WithEvents cmb004MEN050C011 As XCM.BT_MultiComboBox
    Friend WithEvents lbl005MEN050C011 As System.Windows.Forms.Label
    Friend WithEvents btn006MEN050C011 As System.Windows.Forms.Button
    Friend WithEvents btn007MEN050C011 As System.Windows.Forms.Button

End Class
