<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN030F060
    Inherits MEN.MEN000F010

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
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
        Dim clsItem1 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim clsItem2 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim clsItem3 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim clsItem4 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim clsItem5 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim clsItem6 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim clsItem7 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Me.mlr001MEN030F060 = New XCM.BT_MultiRow()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(590, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(193, 35)
        Me.lbl002MEN000F010.Text = "病 棟 情 報"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(193, 35)
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(1577, 4)
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(1577, 29)
        '
        'btn006MEN000F010
        '
        Me.btn006MEN000F010.Location = New System.Drawing.Point(5337, 61)
        '
        'btn007MEN000F010
        '
        Me.btn007MEN000F010.Location = New System.Drawing.Point(5427, 61)
        '
        'btn008MEN000F010
        '
        Me.btn008MEN000F010.Location = New System.Drawing.Point(5517, 61)
        '
        'btn009MEN000F010
        '
        Me.btn009MEN000F010.Location = New System.Drawing.Point(5607, 61)
        '
        'btn010MEN000F010
        '
        Me.btn010MEN000F010.Location = New System.Drawing.Point(5697, 61)
        '
        'btn011MEN000F010
        '
        Me.btn011MEN000F010.Location = New System.Drawing.Point(5067, 107)
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Location = New System.Drawing.Point(5157, 107)
        '
        'btn013MEN000F010
        '
        Me.btn013MEN000F010.Location = New System.Drawing.Point(5247, 107)
        '
        'btn014MEN000F010
        '
        Me.btn014MEN000F010.Location = New System.Drawing.Point(5337, 107)
        '
        'btn015MEN000F010
        '
        Me.btn015MEN000F010.Location = New System.Drawing.Point(407, 7)
        Me.btn015MEN000F010.Text = "保存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn015MEN000F010.Visible = True
        '
        'btn016MEN000F010
        '
        Me.btn016MEN000F010.Location = New System.Drawing.Point(5517, 107)
        '
        'btn017MEN000F010
        '
        Me.btn017MEN000F010.Location = New System.Drawing.Point(5607, 107)
        '
        'btn018MEN000F010
        '
        Me.btn018MEN000F010.CausesValidation = True
        Me.btn018MEN000F010.Location = New System.Drawing.Point(498, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(5697, 107)
        '
        'mlr001MEN030F060
        '
        Me.mlr001MEN030F060.AllowUpdate = True
        Me.mlr001MEN030F060.AllowUserToAddRows = True
        Me.mlr001MEN030F060.AssemblyName = "MEN"
        Me.mlr001MEN030F060.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.mlr001MEN030F060.DataSource = Nothing
        Me.mlr001MEN030F060.DetailBorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mlr001MEN030F060.DetailControlName = "MEN030C013"
        Me.mlr001MEN030F060.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mlr001MEN030F060.HeaderControlName = "MEN030C012"
        clsItem1.ControlName = "lbl001MEN030C013"
        clsItem1.DataPropertyName = "WARD_SERIAL_NO"
        clsItem1.Visible = False
        clsItem2.ControlName = "chk002MEN030C013"
        clsItem2.DataPropertyName = "MAIN_WARD_FLG"
        clsItem3.ControlName = "cmb003MEN030C013"
        clsItem3.DataPropertyName = "WARD_CD"
        clsItem4.ControlName = "dte005MEN030C013"
        clsItem4.DataPropertyName = "WARD_START_DT"
        clsItem5.ControlName = "dte007MEN030C013"
        clsItem5.DataPropertyName = "WARD_END_DT"
        clsItem6.ControlName = "lbl008MEN030C013"
        clsItem6.DataPropertyName = "WARD_DAYS"
        clsItem6.Format = "#,##0"
        clsItem7.ControlName = "btn009MEN030C013"
        Me.mlr001MEN030F060.Items.Add(clsItem1)
        Me.mlr001MEN030F060.Items.Add(clsItem2)
        Me.mlr001MEN030F060.Items.Add(clsItem3)
        Me.mlr001MEN030F060.Items.Add(clsItem4)
        Me.mlr001MEN030F060.Items.Add(clsItem5)
        Me.mlr001MEN030F060.Items.Add(clsItem6)
        Me.mlr001MEN030F060.Items.Add(clsItem7)
        Me.mlr001MEN030F060.Location = New System.Drawing.Point(10, 62)
        Me.mlr001MEN030F060.Name = "mlr001MEN030F060"
        Me.mlr001MEN030F060.Size = New System.Drawing.Size(573, 273)
        Me.mlr001MEN030F060.SpecialSelectedControl = ""
        Me.mlr001MEN030F060.TabIndex = 1
        '
        'MEN030F060
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(590, 364)
        Me.Controls.Add(Me.mlr001MEN030F060)
        Me.Name = "MEN030F060"
        Me.Text = "病棟情報"
        Me.Title = "病 棟 情 報"
        Me.Controls.SetChildIndex(Me.mlr001MEN030F060, 0)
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
    Private WithEvents mlr001MEN030F060 As XCM.BT_MultiRow
End Class
