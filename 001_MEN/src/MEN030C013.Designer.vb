<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN030C013
    Inherits XCM.BT_MultiRowDetail

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.lbl001MEN030C013 = New System.Windows.Forms.Label()
        Me.chk002MEN030C013 = New XCM.BT_CheckBox()
        Me.cmb003MEN030C013 = New XCM.BT_MultiComboBox()
        Me.lbl004MEN030C013 = New System.Windows.Forms.Label()
        Me.dte005MEN030C013 = New XCM.BT_Date()
        Me.lbl006MEN030C013 = New System.Windows.Forms.Label()
        Me.dte007MEN030C013 = New XCM.BT_Date()
        Me.lbl008MEN030C013 = New System.Windows.Forms.Label()
        Me.btn009MEN030C013 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lbl001MEN030C013
        '
        Me.lbl001MEN030C013.AutoSize = True
        Me.lbl001MEN030C013.Location = New System.Drawing.Point(0, 6)
        Me.lbl001MEN030C013.Name = "lbl001MEN030C013"
        Me.lbl001MEN030C013.Size = New System.Drawing.Size(0, 15)
        Me.lbl001MEN030C013.TabIndex = 8
        Me.lbl001MEN030C013.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chk002MEN030C013
        '
        Me.chk002MEN030C013.LinkControls = New String(-1) {}
        Me.chk002MEN030C013.Location = New System.Drawing.Point(5, 6)
        Me.chk002MEN030C013.Name = "chk002MEN030C013"
        Me.chk002MEN030C013.Size = New System.Drawing.Size(15, 14)
        Me.chk002MEN030C013.TabIndex = 0
        Me.chk002MEN030C013.TabStop = False
        Me.chk002MEN030C013.UseVisualStyleBackColor = True
        '
        'cmb003MEN030C013
        '
        Me.cmb003MEN030C013.ColWidths = New String() {"3", "16"}
        Me.cmb003MEN030C013.ComboTbl = XCM.BT_MultiComboBox.Enum_ComboTbl.WARD
        Me.cmb003MEN030C013.DisplayMember = "WARD_CD"
        Me.cmb003MEN030C013.DisplayMemberEx = "WARD_NM"
        Me.cmb003MEN030C013.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb003MEN030C013.DropDownWidth = 165
        Me.cmb003MEN030C013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb003MEN030C013.FormattingEnabled = True
        Me.cmb003MEN030C013.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb003MEN030C013.LinkControl = "lbl004MEN030C013"
        Me.cmb003MEN030C013.Location = New System.Drawing.Point(24, 1)
        Me.cmb003MEN030C013.MaxLength = 3
        Me.cmb003MEN030C013.Name = "cmb003MEN030C013"
        Me.cmb003MEN030C013.Size = New System.Drawing.Size(49, 23)
        Me.cmb003MEN030C013.TabIndex = 1
        Me.cmb003MEN030C013.ValueMember = "WARD_CD"
        '
        'lbl004MEN030C013
        '
        Me.lbl004MEN030C013.AutoEllipsis = True
        Me.lbl004MEN030C013.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004MEN030C013.Location = New System.Drawing.Point(75, 2)
        Me.lbl004MEN030C013.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl004MEN030C013.Name = "lbl004MEN030C013"
        Me.lbl004MEN030C013.Size = New System.Drawing.Size(135, 21)
        Me.lbl004MEN030C013.TabIndex = 0
        Me.lbl004MEN030C013.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dte005MEN030C013
        '
        Me.dte005MEN030C013.DateValue = New Date(CType(0, Long))
        Me.dte005MEN030C013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte005MEN030C013.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte005MEN030C013.Location = New System.Drawing.Point(217, 1)
        Me.dte005MEN030C013.Name = "dte005MEN030C013"
        Me.dte005MEN030C013.Size = New System.Drawing.Size(111, 24)
        Me.dte005MEN030C013.TabIndex = 2
        '
        'lbl006MEN030C013
        '
        Me.lbl006MEN030C013.AutoSize = True
        Me.lbl006MEN030C013.Location = New System.Drawing.Point(330, 4)
        Me.lbl006MEN030C013.Name = "lbl006MEN030C013"
        Me.lbl006MEN030C013.Size = New System.Drawing.Size(23, 15)
        Me.lbl006MEN030C013.TabIndex = 0
        Me.lbl006MEN030C013.Text = "～"
        '
        'dte007MEN030C013
        '
        Me.dte007MEN030C013.DateValue = New Date(CType(0, Long))
        Me.dte007MEN030C013.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte007MEN030C013.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte007MEN030C013.Location = New System.Drawing.Point(354, 1)
        Me.dte007MEN030C013.Name = "dte007MEN030C013"
        Me.dte007MEN030C013.Size = New System.Drawing.Size(111, 24)
        Me.dte007MEN030C013.TabIndex = 3
        '
        'lbl008MEN030C013
        '
        Me.lbl008MEN030C013.AutoEllipsis = True
        Me.lbl008MEN030C013.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl008MEN030C013.Location = New System.Drawing.Point(467, 2)
        Me.lbl008MEN030C013.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl008MEN030C013.Name = "lbl008MEN030C013"
        Me.lbl008MEN030C013.Size = New System.Drawing.Size(55, 21)
        Me.lbl008MEN030C013.TabIndex = 0
        Me.lbl008MEN030C013.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn009MEN030C013
        '
        Me.btn009MEN030C013.BackColor = System.Drawing.SystemColors.Control
        Me.btn009MEN030C013.Location = New System.Drawing.Point(524, 1)
        Me.btn009MEN030C013.Name = "btn009MEN030C013"
        Me.btn009MEN030C013.Size = New System.Drawing.Size(24, 24)
        Me.btn009MEN030C013.TabIndex = 0
        Me.btn009MEN030C013.TabStop = False
        Me.btn009MEN030C013.UseVisualStyleBackColor = True
        '
        'MEN030C013
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.Controls.Add(Me.btn009MEN030C013)
        Me.Controls.Add(Me.lbl008MEN030C013)
        Me.Controls.Add(Me.dte007MEN030C013)
        Me.Controls.Add(Me.lbl006MEN030C013)
        Me.Controls.Add(Me.dte005MEN030C013)
        Me.Controls.Add(Me.lbl004MEN030C013)
        Me.Controls.Add(Me.cmb003MEN030C013)
        Me.Controls.Add(Me.chk002MEN030C013)
        Me.Controls.Add(Me.lbl001MEN030C013)
        Me.Name = "MEN030C013"
        Me.Size = New System.Drawing.Size(551, 27)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lbl001MEN030C013 As System.Windows.Forms.Label
    Friend WithEvents chk002MEN030C013 As XCM.BT_CheckBox
    Friend WithEvents cmb003MEN030C013 As XCM.BT_MultiComboBox
    Friend WithEvents lbl004MEN030C013 As System.Windows.Forms.Label
    Friend WithEvents dte005MEN030C013 As XCM.BT_Date
    Friend WithEvents lbl006MEN030C013 As System.Windows.Forms.Label
    Friend WithEvents dte007MEN030C013 As XCM.BT_Date
    Friend WithEvents lbl008MEN030C013 As System.Windows.Forms.Label
    Friend WithEvents btn009MEN030C013 As System.Windows.Forms.Button

End Class
