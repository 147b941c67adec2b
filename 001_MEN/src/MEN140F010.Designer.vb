<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN140F010
    Inherits MEN010F010

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grp001MEN010F010.SuspendLayout()
        Me.grp004MEN010F010.SuspendLayout()
        Me.grp008MEN010F010.SuspendLayout()
        CType(Me.scp011MEN010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.scp011MEN010F010.Panel1.SuspendLayout()
        Me.scp011MEN010F010.Panel2.SuspendLayout()
        Me.scp011MEN010F010.SuspendLayout()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn014MEN010F010
        '
        Me.btn014MEN010F010.Visible = False
        '
        'btn016MEN010F010
        '
        Me.btn016MEN010F010.Visible = False
        '
        'btn021MEN010F010
        '
        Me.btn021MEN010F010.Visible = False
        '
        'btn022MEN010F010
        '
        Me.btn022MEN010F010.Visible = False
        '
        'btn024MEN010F010
        '
        Me.btn024MEN010F010.Visible = False
        '
        'btn006MEN000F010
        '
        Me.btn006MEN000F010.Visible = False
        '
        'btn008MEN000F010
        '
        Me.btn008MEN000F010.Visible = False
        '
        'btn009MEN000F010
        '
        Me.btn009MEN000F010.Text = "参照"
        '
        'btn010MEN000F010
        '
        Me.btn010MEN000F010.Visible = False
        '
        'btn011MEN000F010
        '
        Me.btn011MEN000F010.Visible = False
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Text = "参照(F4)"
        '
        'btn013MEN000F010
        '
        Me.btn013MEN000F010.Visible = False
        '
        'btn014MEN000F010
        '
        Me.btn014MEN000F010.Visible = False
        '
        'MEN140F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1190, 692)
        Me.Name = "MEN140F010"
        Me.grp001MEN010F010.ResumeLayout(False)
        Me.grp004MEN010F010.ResumeLayout(False)
        Me.grp008MEN010F010.ResumeLayout(False)
        Me.grp008MEN010F010.PerformLayout()
        Me.scp011MEN010F010.Panel1.ResumeLayout(False)
        Me.scp011MEN010F010.Panel2.ResumeLayout(False)
        CType(Me.scp011MEN010F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scp011MEN010F010.ResumeLayout(False)
        Me.pnl001MEN000F020.ResumeLayout(False)
        Me.pnl008MEN000F020.ResumeLayout(False)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
