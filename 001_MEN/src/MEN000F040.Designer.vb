<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN000F040
    Inherits MEN.MEN000F030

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
		Me.pnl001MEN000F040 = New System.Windows.Forms.Panel
		Me.lbl009MEN000F040 = New System.Windows.Forms.Label
		Me.lbl008MEN000F040 = New System.Windows.Forms.Label
		Me.lbl007MEN000F040 = New System.Windows.Forms.Label
		Me.lbl006MEN000F040 = New System.Windows.Forms.Label
		Me.lbl005MEN000F040 = New System.Windows.Forms.Label
		Me.lbl004MEN000F040 = New System.Windows.Forms.Label
		Me.lbl003MEN000F040 = New System.Windows.Forms.Label
		Me.lbl002MEN000F040 = New System.Windows.Forms.Label
		Me.btn010MEN000F040 = New System.Windows.Forms.Button
		Me.btn011MEN000F040 = New System.Windows.Forms.Button
		Me.btn012MEN000F040 = New System.Windows.Forms.Button
		Me.btn013MEN000F040 = New System.Windows.Forms.Button
		Me.btn014MEN000F040 = New System.Windows.Forms.Button
		Me.btn015MEN000F040 = New System.Windows.Forms.Button
		Me.btn016MEN000F040 = New System.Windows.Forms.Button
		Me.btn017MEN000F040 = New System.Windows.Forms.Button
		Me.pnl018MEN000F040 = New System.Windows.Forms.Panel
		Me.pnl019MEN000F040 = New System.Windows.Forms.Panel
		Me.cmb024MEN000F040 = New System.Windows.Forms.ComboBox
		Me.lbl023MEN000F040 = New System.Windows.Forms.Label
		Me.cmb022MEN000F040 = New System.Windows.Forms.ComboBox
		Me.lbl021MEN000F040 = New System.Windows.Forms.Label
		Me.pnl020MEN000F040 = New System.Windows.Forms.Panel
		Me.btn025MEN000F040 = New System.Windows.Forms.CheckBox
		Me.pnl026MEN000F040 = New System.Windows.Forms.Panel
		Me.pnl001MEN000F020.SuspendLayout()
		Me.pnl008MEN000F020.SuspendLayout()
		Me.pnl001MEN000F010.SuspendLayout()
		CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.pnl001MEN000F040.SuspendLayout()
		Me.pnl018MEN000F040.SuspendLayout()
		Me.pnl019MEN000F040.SuspendLayout()
		Me.pnl020MEN000F040.SuspendLayout()
		Me.pnl026MEN000F040.SuspendLayout()
		Me.SuspendLayout()
		'
		'pnl001MEN000F010
		'
		Me.pnl001MEN000F010.Controls.Add(Me.pnl001MEN000F040)
		Me.pnl001MEN000F010.Controls.Add(Me.btn010MEN000F040)
		Me.pnl001MEN000F010.Controls.Add(Me.btn011MEN000F040)
		Me.pnl001MEN000F010.Controls.Add(Me.btn012MEN000F040)
		Me.pnl001MEN000F010.Controls.Add(Me.btn013MEN000F040)
		Me.pnl001MEN000F010.Controls.Add(Me.btn014MEN000F040)
		Me.pnl001MEN000F010.Controls.Add(Me.btn015MEN000F040)
		Me.pnl001MEN000F010.Controls.Add(Me.btn016MEN000F040)
		Me.pnl001MEN000F010.Controls.Add(Me.btn017MEN000F040)
		Me.pnl001MEN000F010.Controls.Add(Me.btn019MEN000F010)
		Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn019MEN000F010, 0)
		Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn018MEN000F010, 0)
		Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn017MEN000F040, 0)
		Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn016MEN000F040, 0)
		Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn015MEN000F040, 0)
		Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn014MEN000F040, 0)
		Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn013MEN000F040, 0)
		Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn012MEN000F040, 0)
		Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn011MEN000F040, 0)
		Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn010MEN000F040, 0)
		Me.pnl001MEN000F010.Controls.SetChildIndex(Me.pnl001MEN000F040, 0)
		Me.pnl001MEN000F010.Controls.SetChildIndex(Me.pct003MEN000F010, 0)
		Me.pnl001MEN000F010.Controls.SetChildIndex(Me.lbl002MEN000F010, 0)
		'
		'btn004MEN000F010
		'
		Me.btn004MEN000F010.Location = New System.Drawing.Point(1050, 169)
		Me.btn004MEN000F010.Margin = New System.Windows.Forms.Padding(3)
		Me.btn004MEN000F010.Visible = True
		'
		'btn005MEN000F010
		'
		Me.btn005MEN000F010.Location = New System.Drawing.Point(1082, 169)
		Me.btn005MEN000F010.Visible = True
		'
		'btn006MEN000F010
		'
		Me.btn006MEN000F010.Location = New System.Drawing.Point(5, 3)
		Me.btn006MEN000F010.Size = New System.Drawing.Size(45, 40)
		Me.btn006MEN000F010.Text = "↑" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&B)"
		Me.btn006MEN000F010.Visible = True
		'
		'btn007MEN000F010
		'
		Me.btn007MEN000F010.Location = New System.Drawing.Point(50, 3)
		Me.btn007MEN000F010.Size = New System.Drawing.Size(45, 40)
		Me.btn007MEN000F010.Text = "↓" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&N)"
		Me.btn007MEN000F010.Visible = True
		'
		'btn008MEN000F010
		'
		Me.btn008MEN000F010.Location = New System.Drawing.Point(301, 3)
		Me.btn008MEN000F010.Text = "マスタ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "より"
		Me.btn008MEN000F010.Visible = True
		'
		'btn009MEN000F010
		'
		Me.btn009MEN000F010.Location = New System.Drawing.Point(386, 3)
		Me.btn009MEN000F010.Text = "過去" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "より"
		Me.btn009MEN000F010.Visible = True
		'
		'btn010MEN000F010
		'
		Me.btn010MEN000F010.Location = New System.Drawing.Point(260, 3)
		Me.btn010MEN000F010.Text = "ﾏｽﾀ登録" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&I)"
		Me.btn010MEN000F010.Visible = True
		'
		'btn011MEN000F010
		'
		Me.btn011MEN000F010.Location = New System.Drawing.Point(131, 3)
		Me.btn011MEN000F010.Visible = True
		'
		'btn012MEN000F010
		'
		Me.btn012MEN000F010.Location = New System.Drawing.Point(959, 169)
		'
		'btn013MEN000F010
		'
		Me.btn013MEN000F010.Location = New System.Drawing.Point(175, 3)
		Me.btn013MEN000F010.Visible = True
		'
		'btn014MEN000F010
		'
		Me.btn014MEN000F010.Location = New System.Drawing.Point(216, 3)
		Me.btn014MEN000F010.Visible = True
		'
		'btn015MEN000F010
		'
		Me.btn015MEN000F010.Location = New System.Drawing.Point(5, 3)
		Me.btn015MEN000F010.Margin = New System.Windows.Forms.Padding(3)
		Me.btn015MEN000F010.Text = "保存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
		Me.btn015MEN000F010.Visible = True
		'
		'btn016MEN000F010
		'
		Me.btn016MEN000F010.Location = New System.Drawing.Point(90, 3)
		Me.btn016MEN000F010.Visible = True
		'
		'btn017MEN000F010
		'
		Me.btn017MEN000F010.Location = New System.Drawing.Point(340, 2)
		Me.btn017MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
		Me.btn017MEN000F010.Visible = True
		'
		'btn018MEN000F010
		'
		Me.btn018MEN000F010.CausesValidation = True
		Me.btn018MEN000F010.Location = New System.Drawing.Point(975, 7)
		Me.btn018MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
		Me.btn018MEN000F010.Text = "科歴" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
		'
		'btn019MEN000F010
		'
		Me.btn019MEN000F010.Location = New System.Drawing.Point(1063, 7)
		Me.btn019MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
		Me.btn019MEN000F010.Visible = True
		'
		'pnl001MEN000F040
		'
		Me.pnl001MEN000F040.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.pnl001MEN000F040.Controls.Add(Me.btn017MEN000F010)
		Me.pnl001MEN000F040.Controls.Add(Me.lbl009MEN000F040)
		Me.pnl001MEN000F040.Controls.Add(Me.lbl008MEN000F040)
		Me.pnl001MEN000F040.Controls.Add(Me.lbl007MEN000F040)
		Me.pnl001MEN000F040.Controls.Add(Me.lbl006MEN000F040)
		Me.pnl001MEN000F040.Controls.Add(Me.lbl005MEN000F040)
		Me.pnl001MEN000F040.Controls.Add(Me.lbl004MEN000F040)
		Me.pnl001MEN000F040.Controls.Add(Me.lbl003MEN000F040)
		Me.pnl001MEN000F040.Controls.Add(Me.lbl002MEN000F040)
		Me.pnl001MEN000F040.Location = New System.Drawing.Point(116, 3)
		Me.pnl001MEN000F040.Name = "pnl001MEN000F040"
		Me.pnl001MEN000F040.Size = New System.Drawing.Size(432, 50)
		Me.pnl001MEN000F040.TabIndex = 0
		Me.pnl001MEN000F040.Controls.SetChildIndex(Me.lbl002MEN000F040, 0)
		Me.pnl001MEN000F040.Controls.SetChildIndex(Me.lbl003MEN000F040, 0)
		Me.pnl001MEN000F040.Controls.SetChildIndex(Me.lbl004MEN000F040, 0)
		Me.pnl001MEN000F040.Controls.SetChildIndex(Me.lbl005MEN000F040, 0)
		Me.pnl001MEN000F040.Controls.SetChildIndex(Me.lbl006MEN000F040, 0)
		Me.pnl001MEN000F040.Controls.SetChildIndex(Me.lbl007MEN000F040, 0)
		Me.pnl001MEN000F040.Controls.SetChildIndex(Me.lbl008MEN000F040, 0)
		Me.pnl001MEN000F040.Controls.SetChildIndex(Me.lbl009MEN000F040, 0)
		Me.pnl001MEN000F040.Controls.SetChildIndex(Me.btn017MEN000F010, 0)
		'
		'lbl009MEN000F040
		'
		Me.lbl009MEN000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lbl009MEN000F040.ForeColor = System.Drawing.Color.White
		Me.lbl009MEN000F040.Location = New System.Drawing.Point(224, 26)
		Me.lbl009MEN000F040.Name = "lbl009MEN000F040"
		Me.lbl009MEN000F040.Size = New System.Drawing.Size(87, 13)
		Me.lbl009MEN000F040.TabIndex = 0
		Me.lbl009MEN000F040.Text = "2009/11/10"
		'
		'lbl008MEN000F040
		'
		Me.lbl008MEN000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lbl008MEN000F040.ForeColor = System.Drawing.Color.White
		Me.lbl008MEN000F040.Location = New System.Drawing.Point(173, 26)
		Me.lbl008MEN000F040.Name = "lbl008MEN000F040"
		Me.lbl008MEN000F040.Size = New System.Drawing.Size(49, 13)
		Me.lbl008MEN000F040.TabIndex = 0
		Me.lbl008MEN000F040.Text = "受領日"
		'
		'lbl007MEN000F040
		'
		Me.lbl007MEN000F040.AutoEllipsis = True
		Me.lbl007MEN000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lbl007MEN000F040.ForeColor = System.Drawing.Color.White
		Me.lbl007MEN000F040.Location = New System.Drawing.Point(224, 6)
		Me.lbl007MEN000F040.Name = "lbl007MEN000F040"
		Me.lbl007MEN000F040.Size = New System.Drawing.Size(113, 15)
		Me.lbl007MEN000F040.TabIndex = 0
		Me.lbl007MEN000F040.Text = "保管中"
		'
		'lbl006MEN000F040
		'
		Me.lbl006MEN000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lbl006MEN000F040.ForeColor = System.Drawing.Color.White
		Me.lbl006MEN000F040.Location = New System.Drawing.Point(173, 5)
		Me.lbl006MEN000F040.Name = "lbl006MEN000F040"
		Me.lbl006MEN000F040.Size = New System.Drawing.Size(49, 13)
		Me.lbl006MEN000F040.TabIndex = 0
		Me.lbl006MEN000F040.Text = "サマリ"
		'
		'lbl005MEN000F040
		'
		Me.lbl005MEN000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lbl005MEN000F040.ForeColor = System.Drawing.Color.White
		Me.lbl005MEN000F040.Location = New System.Drawing.Point(55, 26)
		Me.lbl005MEN000F040.Name = "lbl005MEN000F040"
		Me.lbl005MEN000F040.Size = New System.Drawing.Size(87, 13)
		Me.lbl005MEN000F040.TabIndex = 0
		Me.lbl005MEN000F040.Text = "2009/11/10"
		'
		'lbl004MEN000F040
		'
		Me.lbl004MEN000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lbl004MEN000F040.ForeColor = System.Drawing.Color.White
		Me.lbl004MEN000F040.Location = New System.Drawing.Point(3, 26)
		Me.lbl004MEN000F040.Name = "lbl004MEN000F040"
		Me.lbl004MEN000F040.Size = New System.Drawing.Size(49, 13)
		Me.lbl004MEN000F040.TabIndex = 0
		Me.lbl004MEN000F040.Text = "受領日"
		'
		'lbl003MEN000F040
		'
		Me.lbl003MEN000F040.AutoEllipsis = True
		Me.lbl003MEN000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lbl003MEN000F040.ForeColor = System.Drawing.Color.White
		Me.lbl003MEN000F040.Location = New System.Drawing.Point(55, 5)
		Me.lbl003MEN000F040.Name = "lbl003MEN000F040"
		Me.lbl003MEN000F040.Size = New System.Drawing.Size(113, 15)
		Me.lbl003MEN000F040.TabIndex = 0
		Me.lbl003MEN000F040.Text = "保管あああああ"
		'
		'lbl002MEN000F040
		'
		Me.lbl002MEN000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lbl002MEN000F040.ForeColor = System.Drawing.Color.White
		Me.lbl002MEN000F040.Location = New System.Drawing.Point(3, 5)
		Me.lbl002MEN000F040.Name = "lbl002MEN000F040"
		Me.lbl002MEN000F040.Size = New System.Drawing.Size(49, 13)
		Me.lbl002MEN000F040.TabIndex = 0
		Me.lbl002MEN000F040.Text = "診療録"
		'
		'btn010MEN000F040
		'
		Me.btn010MEN000F040.BackColor = System.Drawing.SystemColors.Control
		Me.btn010MEN000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btn010MEN000F040.Location = New System.Drawing.Point(550, 4)
		Me.btn010MEN000F040.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
		Me.btn010MEN000F040.Name = "btn010MEN000F040"
		Me.btn010MEN000F040.Size = New System.Drawing.Size(106, 23)
		Me.btn010MEN000F040.TabIndex = 0
		Me.btn010MEN000F040.TabStop = False
		Me.btn010MEN000F040.Text = "病名(SF1)"
		Me.btn010MEN000F040.UseVisualStyleBackColor = True
		'
		'btn011MEN000F040
		'
		Me.btn011MEN000F040.BackColor = System.Drawing.SystemColors.Control
		Me.btn011MEN000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btn011MEN000F040.Location = New System.Drawing.Point(550, 27)
		Me.btn011MEN000F040.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
		Me.btn011MEN000F040.Name = "btn011MEN000F040"
		Me.btn011MEN000F040.Size = New System.Drawing.Size(106, 23)
		Me.btn011MEN000F040.TabIndex = 0
		Me.btn011MEN000F040.TabStop = False
		Me.btn011MEN000F040.Text = "手術(SF2)"
		Me.btn011MEN000F040.UseVisualStyleBackColor = True
		'
		'btn012MEN000F040
		'
		Me.btn012MEN000F040.BackColor = System.Drawing.SystemColors.Control
		Me.btn012MEN000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btn012MEN000F040.Location = New System.Drawing.Point(656, 4)
		Me.btn012MEN000F040.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
		Me.btn012MEN000F040.Name = "btn012MEN000F040"
		Me.btn012MEN000F040.Size = New System.Drawing.Size(106, 23)
		Me.btn012MEN000F040.TabIndex = 0
		Me.btn012MEN000F040.TabStop = False
		Me.btn012MEN000F040.Text = "処置(SF3)"
		Me.btn012MEN000F040.UseVisualStyleBackColor = True
		'
		'btn013MEN000F040
		'
		Me.btn013MEN000F040.BackColor = System.Drawing.SystemColors.Control
		Me.btn013MEN000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btn013MEN000F040.Location = New System.Drawing.Point(656, 27)
		Me.btn013MEN000F040.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
		Me.btn013MEN000F040.Name = "btn013MEN000F040"
		Me.btn013MEN000F040.Size = New System.Drawing.Size(106, 23)
		Me.btn013MEN000F040.TabIndex = 0
		Me.btn013MEN000F040.TabStop = False
		Me.btn013MEN000F040.Text = "検査(SF4)"
		Me.btn013MEN000F040.UseVisualStyleBackColor = True
		'
		'btn014MEN000F040
		'
		Me.btn014MEN000F040.BackColor = System.Drawing.SystemColors.Control
		Me.btn014MEN000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btn014MEN000F040.Location = New System.Drawing.Point(762, 4)
		Me.btn014MEN000F040.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
		Me.btn014MEN000F040.Name = "btn014MEN000F040"
		Me.btn014MEN000F040.Size = New System.Drawing.Size(106, 23)
		Me.btn014MEN000F040.TabIndex = 0
		Me.btn014MEN000F040.TabStop = False
		Me.btn014MEN000F040.Text = "補１(SF5)"
		Me.btn014MEN000F040.UseVisualStyleBackColor = True
		'
		'btn015MEN000F040
		'
		Me.btn015MEN000F040.BackColor = System.Drawing.SystemColors.Control
		Me.btn015MEN000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btn015MEN000F040.Location = New System.Drawing.Point(762, 27)
		Me.btn015MEN000F040.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
		Me.btn015MEN000F040.Name = "btn015MEN000F040"
		Me.btn015MEN000F040.Size = New System.Drawing.Size(106, 23)
		Me.btn015MEN000F040.TabIndex = 0
		Me.btn015MEN000F040.TabStop = False
		Me.btn015MEN000F040.Text = "補２(SF6)"
		Me.btn015MEN000F040.UseVisualStyleBackColor = True
		'
		'btn016MEN000F040
		'
		Me.btn016MEN000F040.BackColor = System.Drawing.SystemColors.Control
		Me.btn016MEN000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btn016MEN000F040.Location = New System.Drawing.Point(868, 4)
		Me.btn016MEN000F040.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
		Me.btn016MEN000F040.Name = "btn016MEN000F040"
		Me.btn016MEN000F040.Size = New System.Drawing.Size(106, 23)
		Me.btn016MEN000F040.TabIndex = 0
		Me.btn016MEN000F040.TabStop = False
		Me.btn016MEN000F040.Text = "分娩(SF7)"
		Me.btn016MEN000F040.UseVisualStyleBackColor = True
		'
		'btn017MEN000F040
		'
		Me.btn017MEN000F040.BackColor = System.Drawing.SystemColors.Control
		Me.btn017MEN000F040.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btn017MEN000F040.Location = New System.Drawing.Point(868, 27)
		Me.btn017MEN000F040.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
		Me.btn017MEN000F040.Name = "btn017MEN000F040"
		Me.btn017MEN000F040.Size = New System.Drawing.Size(106, 23)
		Me.btn017MEN000F040.TabIndex = 0
		Me.btn017MEN000F040.TabStop = False
		Me.btn017MEN000F040.Text = "救命(SF8)"
		Me.btn017MEN000F040.UseVisualStyleBackColor = True
		'
		'pnl018MEN000F040
		'
		Me.pnl018MEN000F040.Controls.Add(Me.btn009MEN000F010)
		Me.pnl018MEN000F040.Controls.Add(Me.btn008MEN000F010)
		Me.pnl018MEN000F040.Controls.Add(Me.btn014MEN000F010)
		Me.pnl018MEN000F040.Controls.Add(Me.btn011MEN000F010)
		Me.pnl018MEN000F040.Controls.Add(Me.btn007MEN000F010)
		Me.pnl018MEN000F040.Controls.Add(Me.btn006MEN000F010)
		Me.pnl018MEN000F040.Location = New System.Drawing.Point(0, 0)
		Me.pnl018MEN000F040.Name = "pnl018MEN000F040"
		Me.pnl018MEN000F040.Size = New System.Drawing.Size(477, 46)
		Me.pnl018MEN000F040.TabIndex = 0
		'
		'pnl019MEN000F040
		'
		Me.pnl019MEN000F040.Controls.Add(Me.cmb024MEN000F040)
		Me.pnl019MEN000F040.Controls.Add(Me.lbl023MEN000F040)
		Me.pnl019MEN000F040.Controls.Add(Me.cmb022MEN000F040)
		Me.pnl019MEN000F040.Controls.Add(Me.lbl021MEN000F040)
		Me.pnl019MEN000F040.Location = New System.Drawing.Point(506, 0)
		Me.pnl019MEN000F040.Name = "pnl019MEN000F040"
		Me.pnl019MEN000F040.Size = New System.Drawing.Size(256, 46)
		Me.pnl019MEN000F040.TabIndex = 0
		'
		'cmb024MEN000F040
		'
		Me.cmb024MEN000F040.BackColor = System.Drawing.Color.White
		Me.cmb024MEN000F040.DisplayMember = "OVERWRITE_NM"
		Me.cmb024MEN000F040.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb024MEN000F040.Location = New System.Drawing.Point(130, 21)
		Me.cmb024MEN000F040.Name = "cmb024MEN000F040"
		Me.cmb024MEN000F040.Size = New System.Drawing.Size(120, 23)
		Me.cmb024MEN000F040.TabIndex = 0
		Me.cmb024MEN000F040.TabStop = False
		Me.cmb024MEN000F040.ValueMember = "OVERWRITE_CD"
		'
		'lbl023MEN000F040
		'
		Me.lbl023MEN000F040.Location = New System.Drawing.Point(127, 3)
		Me.lbl023MEN000F040.Name = "lbl023MEN000F040"
		Me.lbl023MEN000F040.Size = New System.Drawing.Size(119, 15)
		Me.lbl023MEN000F040.TabIndex = 0
		Me.lbl023MEN000F040.Text = "点数表コードを"
		'
		'cmb022MEN000F040
		'
		Me.cmb022MEN000F040.BackColor = System.Drawing.Color.White
		Me.cmb022MEN000F040.DisplayMember = "OVERWRITE_NM"
		Me.cmb022MEN000F040.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cmb022MEN000F040.Location = New System.Drawing.Point(5, 21)
		Me.cmb022MEN000F040.Name = "cmb022MEN000F040"
		Me.cmb022MEN000F040.Size = New System.Drawing.Size(120, 23)
		Me.cmb022MEN000F040.TabIndex = 0
		Me.cmb022MEN000F040.TabStop = False
		Me.cmb022MEN000F040.ValueMember = "OVERWRITE_CD"
		'
		'lbl021MEN000F040
		'
		Me.lbl021MEN000F040.Location = New System.Drawing.Point(2, 3)
		Me.lbl021MEN000F040.Name = "lbl021MEN000F040"
		Me.lbl021MEN000F040.Size = New System.Drawing.Size(87, 15)
		Me.lbl021MEN000F040.TabIndex = 0
		Me.lbl021MEN000F040.Text = "日本語名を"
		'
		'pnl020MEN000F040
		'
		Me.pnl020MEN000F040.Controls.Add(Me.btn010MEN000F010)
		Me.pnl020MEN000F040.Controls.Add(Me.btn013MEN000F010)
		Me.pnl020MEN000F040.Controls.Add(Me.btn016MEN000F010)
		Me.pnl020MEN000F040.Controls.Add(Me.btn015MEN000F010)
		Me.pnl020MEN000F040.Location = New System.Drawing.Point(784, 0)
		Me.pnl020MEN000F040.Name = "pnl020MEN000F040"
		Me.pnl020MEN000F040.Size = New System.Drawing.Size(350, 46)
		Me.pnl020MEN000F040.TabIndex = 0
		'
		'btn025MEN000F040
		'
		Me.btn025MEN000F040.Appearance = System.Windows.Forms.Appearance.Button
		Me.btn025MEN000F040.BackColor = System.Drawing.SystemColors.Control
		Me.btn025MEN000F040.Location = New System.Drawing.Point(1113, 169)
		Me.btn025MEN000F040.Name = "btn025MEN000F040"
		Me.btn025MEN000F040.Size = New System.Drawing.Size(35, 23)
		Me.btn025MEN000F040.TabIndex = 0
		Me.btn025MEN000F040.TabStop = False
		Me.btn025MEN000F040.Text = ">>"
		Me.btn025MEN000F040.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.btn025MEN000F040.UseVisualStyleBackColor = True
		'
		'pnl026MEN000F040
		'
		Me.pnl026MEN000F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.pnl026MEN000F040.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.pnl026MEN000F040.Controls.Add(Me.pnl020MEN000F040)
		Me.pnl026MEN000F040.Controls.Add(Me.pnl019MEN000F040)
		Me.pnl026MEN000F040.Controls.Add(Me.pnl018MEN000F040)
		Me.pnl026MEN000F040.Location = New System.Drawing.Point(3, 113)
		Me.pnl026MEN000F040.Name = "pnl026MEN000F040"
		Me.pnl026MEN000F040.Size = New System.Drawing.Size(1150, 50)
		Me.pnl026MEN000F040.TabIndex = 0
		'
		'MEN000F040
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
		Me.ClientSize = New System.Drawing.Size(1153, 692)
		Me.Controls.Add(Me.pnl026MEN000F040)
		Me.Controls.Add(Me.btn025MEN000F040)
		Me.Controls.Add(Me.btn005MEN000F010)
		Me.Controls.Add(Me.btn004MEN000F010)
		Me.Name = "MEN000F040"
		Me.Controls.SetChildIndex(Me.btn004MEN000F010, 0)
		Me.Controls.SetChildIndex(Me.btn005MEN000F010, 0)
		Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
		Me.Controls.SetChildIndex(Me.pnl001MEN000F020, 0)
		Me.Controls.SetChildIndex(Me.btn012MEN000F010, 0)
		Me.Controls.SetChildIndex(Me.btn025MEN000F040, 0)
		Me.Controls.SetChildIndex(Me.pnl026MEN000F040, 0)
		Me.pnl001MEN000F020.ResumeLayout(False)
		Me.pnl008MEN000F020.ResumeLayout(False)
		Me.pnl001MEN000F010.ResumeLayout(False)
		Me.pnl001MEN000F010.PerformLayout()
		CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
		Me.pnl001MEN000F040.ResumeLayout(False)
		Me.pnl018MEN000F040.ResumeLayout(False)
		Me.pnl019MEN000F040.ResumeLayout(False)
		Me.pnl020MEN000F040.ResumeLayout(False)
		Me.pnl026MEN000F040.ResumeLayout(False)
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Public WithEvents pnl001MEN000F040 As System.Windows.Forms.Panel
    Public WithEvents lbl002MEN000F040 As System.Windows.Forms.Label
    Public WithEvents lbl003MEN000F040 As System.Windows.Forms.Label
    Public WithEvents lbl004MEN000F040 As System.Windows.Forms.Label
    Public WithEvents lbl005MEN000F040 As System.Windows.Forms.Label
    Public WithEvents lbl006MEN000F040 As System.Windows.Forms.Label
    Public WithEvents lbl007MEN000F040 As System.Windows.Forms.Label
    Public WithEvents lbl008MEN000F040 As System.Windows.Forms.Label
    Public WithEvents lbl009MEN000F040 As System.Windows.Forms.Label
    Public WithEvents btn010MEN000F040 As System.Windows.Forms.Button
    Public WithEvents btn011MEN000F040 As System.Windows.Forms.Button
    Public WithEvents btn012MEN000F040 As System.Windows.Forms.Button
    Public WithEvents btn013MEN000F040 As System.Windows.Forms.Button
    Public WithEvents btn014MEN000F040 As System.Windows.Forms.Button
    Public WithEvents btn015MEN000F040 As System.Windows.Forms.Button
    Public WithEvents btn016MEN000F040 As System.Windows.Forms.Button
    Public WithEvents btn017MEN000F040 As System.Windows.Forms.Button
    Public WithEvents pnl018MEN000F040 As System.Windows.Forms.Panel
    Public WithEvents pnl019MEN000F040 As System.Windows.Forms.Panel
    Public WithEvents pnl020MEN000F040 As System.Windows.Forms.Panel
    Public WithEvents lbl021MEN000F040 As System.Windows.Forms.Label
    Public WithEvents cmb022MEN000F040 As System.Windows.Forms.ComboBox
    Public WithEvents lbl023MEN000F040 As System.Windows.Forms.Label
    Public WithEvents cmb024MEN000F040 As System.Windows.Forms.ComboBox
    Public WithEvents btn025MEN000F040 As System.Windows.Forms.CheckBox
    Public WithEvents pnl026MEN000F040 As System.Windows.Forms.Panel
End Class
