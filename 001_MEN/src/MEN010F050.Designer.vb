<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN010F050
    Inherits MEN.MEN000F010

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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(437, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MEN000F010.Text = "が ん 登 録 連 携"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(289, 35)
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
        Me.btn006MEN000F010.Location = New System.Drawing.Point(62, 81)
        Me.btn006MEN000F010.Size = New System.Drawing.Size(97, 40)
        Me.btn006MEN000F010.Text = "連携と起動"
        Me.btn006MEN000F010.Visible = True
        '
        'btn007MEN000F010
        '
        Me.btn007MEN000F010.Location = New System.Drawing.Point(266, 81)
        Me.btn007MEN000F010.Text = "連携"
        Me.btn007MEN000F010.Visible = True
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
        Me.btn015MEN000F010.Location = New System.Drawing.Point(1607, 7)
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
        Me.btn018MEN000F010.Location = New System.Drawing.Point(345, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(1697, 107)
        '
        'MEN010F050
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(437, 175)
        Me.Name = "MEN010F050"
        CType(Me, System.Windows.Forms.Form).Text = "がん登録連携"
        Me.Title = "が ん 登 録 連 携"
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
