Imports System.Windows.Forms
Imports System.ComponentModel

''' <summary>
'''　MEN030F050 : 医師モーダル の Designer です。
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN030F050
    Inherits MEN.MEN000F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <DebuggerNonUserCode()> _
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
    <DebuggerStepThrough()> _
    Private Sub InitializeComponent()

        Dim mlr001MEN030F050_Item1 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim mlr001MEN030F050_Item2 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim mlr001MEN030F050_Item3 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim mlr001MEN030F050_Item4 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim mlr001MEN030F050_Item5 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim mlr001MEN030F050_Item6 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim mlr001MEN030F050_Item7 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim mlr001MEN030F050_Item8 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim mlr001MEN030F050_Item9 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Me.mlr001MEN030F050 = New XCM.BT_MultiRow
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(761, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(193, 35)
        Me.lbl002MEN000F010.Text = "医 師 情 報"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(193, 35)
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(733, 62)
        Me.btn004MEN000F010.Margin = New System.Windows.Forms.Padding(3)
        Me.btn004MEN000F010.Visible = True
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(733, 311)
        Me.btn005MEN000F010.Visible = True
        '
        'btn006MEN000F010
        '
        Me.btn006MEN000F010.Location = New System.Drawing.Point(1337, 61)
        '
        'btn007MEN000F010
        '
        Me.btn007MEN000F010.Location = New System.Drawing.Point(1427, 61)
        '
        'btn008MEN000F010
        '
        Me.btn008MEN000F010.Location = New System.Drawing.Point(1517, 61)
        '
        'btn009MEN000F010
        '
        Me.btn009MEN000F010.Location = New System.Drawing.Point(1607, 61)
        '
        'btn010MEN000F010
        '
        Me.btn010MEN000F010.Location = New System.Drawing.Point(1697, 61)
        '
        'btn011MEN000F010
        '
        Me.btn011MEN000F010.Location = New System.Drawing.Point(1157, 107)
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Location = New System.Drawing.Point(1247, 107)
        '
        'btn013MEN000F010
        '
        Me.btn013MEN000F010.Location = New System.Drawing.Point(1337, 107)
        '
        'btn014MEN000F010
        '
        Me.btn014MEN000F010.Location = New System.Drawing.Point(1427, 107)
        '
        'btn015MEN000F010
        '
        Me.btn015MEN000F010.Location = New System.Drawing.Point(579, 7)
        Me.btn015MEN000F010.Text = "保存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn015MEN000F010.Visible = True
        '
        'btn016MEN000F010
        '
        Me.btn016MEN000F010.Location = New System.Drawing.Point(1517, 107)
        '
        'btn017MEN000F010
        '
        Me.btn017MEN000F010.Location = New System.Drawing.Point(1607, 107)
        '
        'btn018MEN000F010
        '
        Me.btn018MEN000F010.CausesValidation = True
        Me.btn018MEN000F010.Location = New System.Drawing.Point(669, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(1697, 107)
        '
        'mlr001MEN030F050
        '
        Me.mlr001MEN030F050.AllowUpdate = True
        Me.mlr001MEN030F050.AllowUserToAddRows = True
        Me.mlr001MEN030F050.AssemblyName = "MEN"
        Me.mlr001MEN030F050.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.mlr001MEN030F050.DataSource = Nothing
        Me.mlr001MEN030F050.DetailBorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mlr001MEN030F050.DetailControlName = "MEN030C011"
        Me.mlr001MEN030F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mlr001MEN030F050.HeaderControlName = "MEN030C010"
        mlr001MEN030F050_Item1.ControlName = "lbl001MEN030C011"
        mlr001MEN030F050_Item1.DataPropertyName = "DOCTOR_SERIAL_NO"
        mlr001MEN030F050_Item1.Visible = False
        mlr001MEN030F050_Item2.ControlName = "chk002MEN030C011"
        mlr001MEN030F050_Item2.DataPropertyName = "MAIN_DOCTOR_FLG"
        mlr001MEN030F050_Item3.ControlName = "cmb003MEN030C011"
        mlr001MEN030F050_Item3.DataPropertyName = "DOCTOR_DIV"
        mlr001MEN030F050_Item4.ControlName = "cmb005MEN030C011"
        mlr001MEN030F050_Item4.DataPropertyName = "DOCTOR_CD"
        mlr001MEN030F050_Item5.ControlName = "btn007MEN030C011"
        mlr001MEN030F050_Item6.ControlName = "btn008MEN030C011"
        mlr001MEN030F050_Item7.ControlName = "dte009MEN030C011"
        mlr001MEN030F050_Item7.DataPropertyName = "ATTEND_START_DT"
        mlr001MEN030F050_Item8.ControlName = "lbl010MEN030C011"
        mlr001MEN030F050_Item9.ControlName = "dte011MEN030C011"
        mlr001MEN030F050_Item9.DataPropertyName = "ATTEND_END_DT"
        Me.mlr001MEN030F050.Items.Add(mlr001MEN030F050_Item1)
        Me.mlr001MEN030F050.Items.Add(mlr001MEN030F050_Item2)
        Me.mlr001MEN030F050.Items.Add(mlr001MEN030F050_Item3)
        Me.mlr001MEN030F050.Items.Add(mlr001MEN030F050_Item4)
        Me.mlr001MEN030F050.Items.Add(mlr001MEN030F050_Item5)
        Me.mlr001MEN030F050.Items.Add(mlr001MEN030F050_Item6)
        Me.mlr001MEN030F050.Items.Add(mlr001MEN030F050_Item7)
        Me.mlr001MEN030F050.Items.Add(mlr001MEN030F050_Item8)
        Me.mlr001MEN030F050.Items.Add(mlr001MEN030F050_Item9)
        Me.mlr001MEN030F050.Location = New System.Drawing.Point(10, 62)
        Me.mlr001MEN030F050.Name = "mlr001MEN030F050"
        Me.mlr001MEN030F050.Size = New System.Drawing.Size(722, 273)
        Me.mlr001MEN030F050.TabIndex = 0
        '
        'MEN030F050
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(761, 364)
        Me.Controls.Add(Me.mlr001MEN030F050)
        Me.Controls.Add(Me.btn005MEN000F010)
        Me.Controls.Add(Me.btn004MEN000F010)
        Me.Name = "MEN030F050"
        Me.Text = "医師情報"
        Me.Title = "医 師 情 報"
        Me.Controls.SetChildIndex(Me.btn004MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn005MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.mlr001MEN030F050, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn006MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn007MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn008MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn009MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn010MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn011MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn012MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn013MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn014MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn016MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn017MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn019MEN000F010, 0)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private WithEvents mlr001MEN030F050 As XCM.BT_MultiRow

End Class
