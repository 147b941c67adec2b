<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN050C010
    Inherits System.Windows.Forms.UserControl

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
        Me.lbl001MEN050C010 = New System.Windows.Forms.Label
        Me.lbl002MEN050C010 = New System.Windows.Forms.Label
        Me.chk003MEN050C010 = New XCM.BT_CheckBox
        Me.SuspendLayout()
        '
        'lbl001MEN050C010
        '
        Me.lbl001MEN050C010.Location = New System.Drawing.Point(4, 3)
        Me.lbl001MEN050C010.Name = "lbl001MEN050C010"
        Me.lbl001MEN050C010.Size = New System.Drawing.Size(103, 15)
        Me.lbl001MEN050C010.TabIndex = 0
        Me.lbl001MEN050C010.Text = "手術医師区分"
        '
        'lbl002MEN050C010
        '
        Me.lbl002MEN050C010.Location = New System.Drawing.Point(153, 3)
        Me.lbl002MEN050C010.Name = "lbl002MEN050C010"
        Me.lbl002MEN050C010.Size = New System.Drawing.Size(39, 15)
        Me.lbl002MEN050C010.TabIndex = 0
        Me.lbl002MEN050C010.Text = "医師"
        '
        'chk003MEN050C010
        '
        Me.chk003MEN050C010.LinkControls = New String(-1) {}
        Me.chk003MEN050C010.Location = New System.Drawing.Point(261, 2)
        Me.chk003MEN050C010.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.chk003MEN050C010.Name = "chk003MEN050C010"
        Me.chk003MEN050C010.Size = New System.Drawing.Size(139, 19)
        Me.chk003MEN050C010.TabIndex = 1
        Me.chk003MEN050C010.Text = "登録医から選択"
        Me.chk003MEN050C010.UseVisualStyleBackColor = True
        '
        'MEN050C010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.chk003MEN050C010)
        Me.Controls.Add(Me.lbl002MEN050C010)
        Me.Controls.Add(Me.lbl001MEN050C010)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.Name = "MEN050C010"
        Me.Size = New System.Drawing.Size(400, 22)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lbl001MEN050C010 As System.Windows.Forms.Label
    Friend WithEvents lbl002MEN050C010 As System.Windows.Forms.Label
    Friend WithEvents chk003MEN050C010 As XCM.BT_CheckBox

End Class
