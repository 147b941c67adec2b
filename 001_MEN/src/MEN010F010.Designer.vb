Partial Class MEN010F010
    Inherits MEN.MEN000F020

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Mlr017MEN010F010_Lbl002MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl003MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl004MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl005MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl006MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl007MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl008MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl009MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl010MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl011MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl012MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl013MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl014MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl015MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl016MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl017MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl018MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl019MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl020MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl021MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl022MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl023MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl024MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl025MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl026MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr017MEN010F010_Lbl027MEN010C011 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl002MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl003MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl004MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl005MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl006MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl007MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl008MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl009MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl010MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl011MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl012MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl013MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl014MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl015MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl016MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl017MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl018MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl019MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl020MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl021MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl022MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl023MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl024MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl025MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl026MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl027MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl028MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl029MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl030MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl031MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl032MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl033MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl034MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl035MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl036MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Dim Mlr025MEN010F010_Lbl037MEN010C013 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem
        Me.grp001MEN010F010 = New System.Windows.Forms.GroupBox
        Me.btn003MEN010F010 = New System.Windows.Forms.Button
        Me.btn002MEN010F010 = New System.Windows.Forms.Button
        Me.lbl026MEN010F010 = New System.Windows.Forms.Label
        Me.grp004MEN010F010 = New System.Windows.Forms.GroupBox
        Me.btn006MEN010F010 = New System.Windows.Forms.Button
        Me.btn005MEN010F010 = New System.Windows.Forms.Button
        Me.lbl027MEN010F010 = New System.Windows.Forms.Label
        Me.lbl007MEN010F010 = New System.Windows.Forms.Label
        Me.grp008MEN010F010 = New System.Windows.Forms.GroupBox
        Me.rdo010MEN010F010 = New System.Windows.Forms.RadioButton
        Me.rdo009MEN010F010 = New System.Windows.Forms.RadioButton
        Me.scp011MEN010F010 = New System.Windows.Forms.SplitContainer
        Me.lbl012MEN010F010 = New System.Windows.Forms.Label
        Me.btn013MEN010F010 = New System.Windows.Forms.Button
        Me.btn014MEN010F010 = New System.Windows.Forms.Button
        Me.chk015MEN010F010 = New System.Windows.Forms.CheckBox
        Me.btn016MEN010F010 = New System.Windows.Forms.Button
        Me.mlr017MEN010F010 = New XCM.BT_MultiRow
        Me.lbl018MEN010F010 = New System.Windows.Forms.Label
        Me.btn019MEN010F010 = New System.Windows.Forms.Button
        Me.btn020MEN010F010 = New System.Windows.Forms.Button
        Me.btn021MEN010F010 = New System.Windows.Forms.Button
        Me.btn022MEN010F010 = New System.Windows.Forms.Button
        Me.btn023MEN010F010 = New System.Windows.Forms.Button
        Me.btn024MEN010F010 = New System.Windows.Forms.Button
        Me.mlr025MEN010F010 = New XCM.BT_MultiRow
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp001MEN010F010.SuspendLayout()
        Me.grp004MEN010F010.SuspendLayout()
        Me.grp008MEN010F010.SuspendLayout()
        CType(Me.scp011MEN010F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.scp011MEN010F010.Panel1.SuspendLayout()
        Me.scp011MEN010F010.Panel2.SuspendLayout()
        Me.scp011MEN010F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001MEN000F020
        '
        Me.pnl001MEN000F020.Controls.Add(Me.btn007MEN000F010)
        Me.pnl001MEN000F020.Size = New System.Drawing.Size(1188, 50)
        '
        'btn002MEN000F020
        '
        Me.btn002MEN000F020.CanInput = True
        '
        'pnl008MEN000F020
        '
        Me.pnl008MEN000F020.Visible = True
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Controls.Add(Me.btn019MEN000F010)
        Me.pnl001MEN000F010.Controls.Add(Me.btn006MEN000F010)
        Me.pnl001MEN000F010.Controls.Add(Me.grp008MEN010F010)
        Me.pnl001MEN000F010.Controls.Add(Me.lbl007MEN010F010)
        Me.pnl001MEN000F010.Controls.Add(Me.lbl027MEN010F010)
        Me.pnl001MEN000F010.Controls.Add(Me.grp004MEN010F010)
        Me.pnl001MEN000F010.Controls.Add(Me.lbl026MEN010F010)
        Me.pnl001MEN000F010.Controls.Add(Me.grp001MEN010F010)
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(1190, 55)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.grp001MEN010F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.lbl026MEN010F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.grp004MEN010F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.lbl027MEN010F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.lbl007MEN010F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.grp008MEN010F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn006MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn018MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn019MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn015MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn005MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn004MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.pct003MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.lbl002MEN000F010, 0)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MEN000F010.Text = "入 退 院 歴 選 択"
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
        Me.btn006MEN000F010.Location = New System.Drawing.Point(1007, 7)
        Me.btn006MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn006MEN000F010.Text = "チェック" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&L)"
        Me.btn006MEN000F010.Visible = True
        '
        'btn007MEN000F010
        '
        Me.btn007MEN000F010.Location = New System.Drawing.Point(1094, 3)
        Me.btn007MEN000F010.Text = "管理状況" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "すべて"
        Me.btn007MEN000F010.Visible = True
        '
        'btn008MEN000F010
        '
        Me.btn008MEN000F010.Location = New System.Drawing.Point(111, 3)
        Me.btn008MEN000F010.Size = New System.Drawing.Size(85, 23)
        Me.btn008MEN000F010.Text = "追加"
        Me.btn008MEN000F010.Visible = True
        '
        'btn009MEN000F010
        '
        Me.btn009MEN000F010.Location = New System.Drawing.Point(202, 3)
        Me.btn009MEN000F010.Size = New System.Drawing.Size(85, 23)
        Me.btn009MEN000F010.Text = "修正"
        Me.btn009MEN000F010.Visible = True
        '
        'btn010MEN000F010
        '
        Me.btn010MEN000F010.Location = New System.Drawing.Point(293, 3)
        Me.btn010MEN000F010.Size = New System.Drawing.Size(85, 23)
        Me.btn010MEN000F010.Text = "削除"
        Me.btn010MEN000F010.Visible = True
        '
        'btn011MEN000F010
        '
        Me.btn011MEN000F010.Location = New System.Drawing.Point(111, 3)
        Me.btn011MEN000F010.Size = New System.Drawing.Size(85, 23)
        Me.btn011MEN000F010.Text = "追加(F3)"
        Me.btn011MEN000F010.Visible = True
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Location = New System.Drawing.Point(202, 3)
        Me.btn012MEN000F010.Size = New System.Drawing.Size(85, 23)
        Me.btn012MEN000F010.Text = "修正(F4)"
        Me.btn012MEN000F010.Visible = True
        '
        'btn013MEN000F010
        '
        Me.btn013MEN000F010.Location = New System.Drawing.Point(293, 3)
        Me.btn013MEN000F010.Size = New System.Drawing.Size(85, 23)
        Me.btn013MEN000F010.Text = "削除(F5)"
        Me.btn013MEN000F010.Visible = True
        '
        'btn014MEN000F010
        '
        Me.btn014MEN000F010.Location = New System.Drawing.Point(608, 3)
        Me.btn014MEN000F010.Size = New System.Drawing.Size(85, 23)
        Me.btn014MEN000F010.Text = "複写(F6)"
        Me.btn014MEN000F010.Visible = True
        '
        'btn015MEN000F010
        '
        Me.btn015MEN000F010.Location = New System.Drawing.Point(1607, 7)
        '
        'btn016MEN000F010
        '
        Me.btn016MEN000F010.Location = New System.Drawing.Point(1517, 164)
        '
        'btn017MEN000F010
        '
        Me.btn017MEN000F010.Location = New System.Drawing.Point(972, 3)
        Me.btn017MEN000F010.Size = New System.Drawing.Size(115, 23)
        Me.btn017MEN000F010.Text = "管理状況(F9)"
        Me.btn017MEN000F010.Visible = True
        '
        'btn018MEN000F010
        '
        Me.btn018MEN000F010.Location = New System.Drawing.Point(1098, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(1098, 7)
        Me.btn019MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 7, 3)
        Me.btn019MEN000F010.Visible = True
        '
        'grp001MEN010F010
        '
        Me.grp001MEN010F010.Controls.Add(Me.btn003MEN010F010)
        Me.grp001MEN010F010.Controls.Add(Me.btn002MEN010F010)
        Me.grp001MEN010F010.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grp001MEN010F010.ForeColor = System.Drawing.Color.White
        Me.grp001MEN010F010.Location = New System.Drawing.Point(345, 3)
        Me.grp001MEN010F010.Name = "grp001MEN010F010"
        Me.grp001MEN010F010.Size = New System.Drawing.Size(105, 49)
        Me.grp001MEN010F010.TabIndex = 0
        Me.grp001MEN010F010.TabStop = False
        '
        'btn003MEN010F010
        '
        Me.btn003MEN010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn003MEN010F010.Location = New System.Drawing.Point(55, 19)
        Me.btn003MEN010F010.Name = "btn003MEN010F010"
        Me.btn003MEN010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn003MEN010F010.TabIndex = 0
        Me.btn003MEN010F010.TabStop = False
        Me.btn003MEN010F010.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "入退院一覧印刷"
        Me.btn003MEN010F010.UseVisualStyleBackColor = True
        '
        'btn002MEN010F010
        '
        Me.btn002MEN010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn002MEN010F010.Location = New System.Drawing.Point(25, 19)
        Me.btn002MEN010F010.Name = "btn002MEN010F010"
        Me.btn002MEN010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn002MEN010F010.TabIndex = 0
        Me.btn002MEN010F010.TabStop = False
        Me.btn002MEN010F010.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "入退院一覧プレビュー"
        Me.btn002MEN010F010.UseVisualStyleBackColor = True
        '
        'lbl026MEN010F010
        '
        Me.lbl026MEN010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl026MEN010F010.ForeColor = System.Drawing.Color.White
        Me.lbl026MEN010F010.Location = New System.Drawing.Point(351, 3)
        Me.lbl026MEN010F010.Name = "lbl026MEN010F010"
        Me.lbl026MEN010F010.Size = New System.Drawing.Size(92, 15)
        Me.lbl026MEN010F010.TabIndex = 0
        Me.lbl026MEN010F010.Text = "入退院一覧"
        '
        'grp004MEN010F010
        '
        Me.grp004MEN010F010.Controls.Add(Me.btn006MEN010F010)
        Me.grp004MEN010F010.Controls.Add(Me.btn005MEN010F010)
        Me.grp004MEN010F010.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grp004MEN010F010.ForeColor = System.Drawing.Color.White
        Me.grp004MEN010F010.Location = New System.Drawing.Point(457, 3)
        Me.grp004MEN010F010.Name = "grp004MEN010F010"
        Me.grp004MEN010F010.Size = New System.Drawing.Size(105, 49)
        Me.grp004MEN010F010.TabIndex = 0
        Me.grp004MEN010F010.TabStop = False
        '
        'btn006MEN010F010
        '
        Me.btn006MEN010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn006MEN010F010.Location = New System.Drawing.Point(55, 19)
        Me.btn006MEN010F010.Name = "btn006MEN010F010"
        Me.btn006MEN010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn006MEN010F010.TabIndex = 0
        Me.btn006MEN010F010.TabStop = False
        Me.btn006MEN010F010.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "科歴一覧印刷"
        Me.btn006MEN010F010.UseVisualStyleBackColor = True
        '
        'btn005MEN010F010
        '
        Me.btn005MEN010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn005MEN010F010.Location = New System.Drawing.Point(25, 19)
        Me.btn005MEN010F010.Name = "btn005MEN010F010"
        Me.btn005MEN010F010.Size = New System.Drawing.Size(24, 24)
        Me.btn005MEN010F010.TabIndex = 0
        Me.btn005MEN010F010.TabStop = False
        Me.btn005MEN010F010.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "科歴一覧プレビュー"
        Me.btn005MEN010F010.UseVisualStyleBackColor = True
        '
        'lbl027MEN010F010
        '
        Me.lbl027MEN010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl027MEN010F010.ForeColor = System.Drawing.Color.White
        Me.lbl027MEN010F010.Location = New System.Drawing.Point(471, 3)
        Me.lbl027MEN010F010.Name = "lbl027MEN010F010"
        Me.lbl027MEN010F010.Size = New System.Drawing.Size(75, 15)
        Me.lbl027MEN010F010.TabIndex = 0
        Me.lbl027MEN010F010.Text = "科歴一覧"
        '
        'lbl007MEN010F010
        '
        Me.lbl007MEN010F010.AutoSize = True
        Me.lbl007MEN010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl007MEN010F010.ForeColor = System.Drawing.Color.White
        Me.lbl007MEN010F010.Location = New System.Drawing.Point(568, 21)
        Me.lbl007MEN010F010.Name = "lbl007MEN010F010"
        Me.lbl007MEN010F010.Size = New System.Drawing.Size(75, 15)
        Me.lbl007MEN010F010.TabIndex = 0
        Me.lbl007MEN010F010.Text = "個人情報"
        '
        'grp008MEN010F010
        '
        Me.grp008MEN010F010.Controls.Add(Me.rdo010MEN010F010)
        Me.grp008MEN010F010.Controls.Add(Me.rdo009MEN010F010)
        Me.grp008MEN010F010.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.grp008MEN010F010.Location = New System.Drawing.Point(649, -5)
        Me.grp008MEN010F010.Name = "grp008MEN010F010"
        Me.grp008MEN010F010.Size = New System.Drawing.Size(77, 57)
        Me.grp008MEN010F010.TabIndex = 0
        Me.grp008MEN010F010.TabStop = False
        '
        'rdo010MEN010F010
        '
        Me.rdo010MEN010F010.AutoSize = True
        Me.rdo010MEN010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo010MEN010F010.ForeColor = System.Drawing.Color.White
        Me.rdo010MEN010F010.Location = New System.Drawing.Point(7, 32)
        Me.rdo010MEN010F010.Name = "rdo010MEN010F010"
        Me.rdo010MEN010F010.Size = New System.Drawing.Size(59, 19)
        Me.rdo010MEN010F010.TabIndex = 0
        Me.rdo010MEN010F010.Text = "無し"
        Me.rdo010MEN010F010.UseVisualStyleBackColor = True
        '
        'rdo009MEN010F010
        '
        Me.rdo009MEN010F010.AutoSize = True
        Me.rdo009MEN010F010.Checked = True
        Me.rdo009MEN010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.rdo009MEN010F010.ForeColor = System.Drawing.Color.White
        Me.rdo009MEN010F010.Location = New System.Drawing.Point(7, 11)
        Me.rdo009MEN010F010.Name = "rdo009MEN010F010"
        Me.rdo009MEN010F010.Size = New System.Drawing.Size(59, 19)
        Me.rdo009MEN010F010.TabIndex = 0
        Me.rdo009MEN010F010.TabStop = True
        Me.rdo009MEN010F010.Text = "有り"
        Me.rdo009MEN010F010.UseVisualStyleBackColor = True
        '
        'scp011MEN010F010
        '
        Me.scp011MEN010F010.BackColor = System.Drawing.SystemColors.Control
        Me.scp011MEN010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.scp011MEN010F010.IsSplitterFixed = True
        Me.scp011MEN010F010.Location = New System.Drawing.Point(4, 111)
        Me.scp011MEN010F010.Name = "scp011MEN010F010"
        Me.scp011MEN010F010.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'scp011MEN010F010.Panel1
        '
        Me.scp011MEN010F010.Panel1.Controls.Add(Me.lbl012MEN010F010)
        Me.scp011MEN010F010.Panel1.Controls.Add(Me.btn008MEN000F010)
        Me.scp011MEN010F010.Panel1.Controls.Add(Me.btn009MEN000F010)
        Me.scp011MEN010F010.Panel1.Controls.Add(Me.btn010MEN000F010)
        Me.scp011MEN010F010.Panel1.Controls.Add(Me.btn013MEN010F010)
        Me.scp011MEN010F010.Panel1.Controls.Add(Me.btn014MEN010F010)
        Me.scp011MEN010F010.Panel1.Controls.Add(Me.chk015MEN010F010)
        Me.scp011MEN010F010.Panel1.Controls.Add(Me.btn016MEN010F010)
        Me.scp011MEN010F010.Panel1.Controls.Add(Me.mlr017MEN010F010)
        Me.scp011MEN010F010.Panel1MinSize = 34
        '
        'scp011MEN010F010.Panel2
        '
        Me.scp011MEN010F010.Panel2.Controls.Add(Me.lbl018MEN010F010)
        Me.scp011MEN010F010.Panel2.Controls.Add(Me.btn011MEN000F010)
        Me.scp011MEN010F010.Panel2.Controls.Add(Me.btn012MEN000F010)
        Me.scp011MEN010F010.Panel2.Controls.Add(Me.btn013MEN000F010)
        Me.scp011MEN010F010.Panel2.Controls.Add(Me.btn019MEN010F010)
        Me.scp011MEN010F010.Panel2.Controls.Add(Me.btn020MEN010F010)
        Me.scp011MEN010F010.Panel2.Controls.Add(Me.btn014MEN000F010)
        Me.scp011MEN010F010.Panel2.Controls.Add(Me.btn021MEN010F010)
        Me.scp011MEN010F010.Panel2.Controls.Add(Me.btn022MEN010F010)
        Me.scp011MEN010F010.Panel2.Controls.Add(Me.btn023MEN010F010)
        Me.scp011MEN010F010.Panel2.Controls.Add(Me.btn017MEN000F010)
        Me.scp011MEN010F010.Panel2.Controls.Add(Me.btn024MEN010F010)
        Me.scp011MEN010F010.Panel2.Controls.Add(Me.mlr025MEN010F010)
        Me.scp011MEN010F010.Panel2MinSize = 212
        Me.scp011MEN010F010.Size = New System.Drawing.Size(1184, 556)
        Me.scp011MEN010F010.SplitterDistance = 342
        Me.scp011MEN010F010.SplitterWidth = 2
        Me.scp011MEN010F010.TabIndex = 0
        Me.scp011MEN010F010.TabStop = False
        '
        'lbl012MEN010F010
        '
        Me.lbl012MEN010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl012MEN010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl012MEN010F010.ForeColor = System.Drawing.Color.Green
        Me.lbl012MEN010F010.Location = New System.Drawing.Point(10, 4)
        Me.lbl012MEN010F010.Name = "lbl012MEN010F010"
        Me.lbl012MEN010F010.Size = New System.Drawing.Size(95, 21)
        Me.lbl012MEN010F010.TabIndex = 0
        Me.lbl012MEN010F010.Text = "入退院歴"
        '
        'btn013MEN010F010
        '
        Me.btn013MEN010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn013MEN010F010.Location = New System.Drawing.Point(384, 3)
        Me.btn013MEN010F010.Name = "btn013MEN010F010"
        Me.btn013MEN010F010.Size = New System.Drawing.Size(55, 23)
        Me.btn013MEN010F010.TabIndex = 0
        Me.btn013MEN010F010.TabStop = False
        Me.btn013MEN010F010.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "入退院歴プレビュー"
        Me.btn013MEN010F010.UseVisualStyleBackColor = True
        '
        'btn014MEN010F010
        '
        Me.btn014MEN010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn014MEN010F010.Location = New System.Drawing.Point(790, 3)
        Me.btn014MEN010F010.Name = "btn014MEN010F010"
        Me.btn014MEN010F010.Size = New System.Drawing.Size(85, 23)
        Me.btn014MEN010F010.TabIndex = 0
        Me.btn014MEN010F010.TabStop = False
        Me.btn014MEN010F010.Text = "ﾊﾞｰｺｰﾄﾞ"
        Me.btn014MEN010F010.UseVisualStyleBackColor = True
        '
        'chk015MEN010F010
        '
        Me.chk015MEN010F010.Location = New System.Drawing.Point(881, 6)
        Me.chk015MEN010F010.Name = "chk015MEN010F010"
        Me.chk015MEN010F010.Size = New System.Drawing.Size(170, 19)
        Me.chk015MEN010F010.TabIndex = 0
        Me.chk015MEN010F010.TabStop = False
        Me.chk015MEN010F010.Text = "貸出情報を表示する"
        Me.chk015MEN010F010.UseVisualStyleBackColor = True
        '
        'btn016MEN010F010
        '
        Me.btn016MEN010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn016MEN010F010.Location = New System.Drawing.Point(1092, 3)
        Me.btn016MEN010F010.Name = "btn016MEN010F010"
        Me.btn016MEN010F010.Size = New System.Drawing.Size(85, 23)
        Me.btn016MEN010F010.TabIndex = 0
        Me.btn016MEN010F010.TabStop = False
        Me.btn016MEN010F010.Text = "入番変更"
        Me.btn016MEN010F010.UseVisualStyleBackColor = True
        '
        'mlr017MEN010F010
        '
        Me.mlr017MEN010F010.AccessibleName = "MEN"
        Me.mlr017MEN010F010.AssemblyName = "MEN"
        Me.mlr017MEN010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.mlr017MEN010F010.DataSource = Nothing
        Me.mlr017MEN010F010.DetailBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mlr017MEN010F010.DetailBorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mlr017MEN010F010.DetailControlName = "MEN010C011"
        Me.mlr017MEN010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mlr017MEN010F010.HeaderControlName = "MEN010C010"
        Mlr017MEN010F010_Lbl002MEN010C011.ControlName = "lbl002MEN010C011"
        Mlr017MEN010F010_Lbl002MEN010C011.DataPropertyName = "HSP_HISTORY_NO"
        Mlr017MEN010F010_Lbl003MEN010C011.ControlName = "lbl003MEN010C011"
        Mlr017MEN010F010_Lbl003MEN010C011.DataPropertyName = "BYOREKI_NO"
        Mlr017MEN010F010_Lbl004MEN010C011.ControlName = "lbl004MEN010C011"
        Mlr017MEN010F010_Lbl004MEN010C011.DataPropertyName = "DEPT_RNM"
        Mlr017MEN010F010_Lbl005MEN010C011.ControlName = "lbl005MEN010C011"
        Mlr017MEN010F010_Lbl005MEN010C011.DataPropertyName = "WARD_RNM"
        Mlr017MEN010F010_Lbl006MEN010C011.ControlName = "lbl006MEN010C011"
        Mlr017MEN010F010_Lbl006MEN010C011.DataPropertyName = "HSP_DT"
        Mlr017MEN010F010_Lbl007MEN010C011.ControlName = "lbl007MEN010C011"
        Mlr017MEN010F010_Lbl007MEN010C011.DataPropertyName = "HSP_CNL_RNM"
        Mlr017MEN010F010_Lbl008MEN010C011.ControlName = "lbl008MEN010C011"
        Mlr017MEN010F010_Lbl008MEN010C011.DataPropertyName = "OUT_HSP_DT"
        Mlr017MEN010F010_Lbl009MEN010C011.ControlName = "lbl009MEN010C011"
        Mlr017MEN010F010_Lbl009MEN010C011.DataPropertyName = "OUT_HSP_CNL_RNM"
        Mlr017MEN010F010_Lbl010MEN010C011.ControlName = "lbl010MEN010C011"
        Mlr017MEN010F010_Lbl010MEN010C011.DataPropertyName = "HSP_DAYS"
        Mlr017MEN010F010_Lbl010MEN010C011.Format = "#,##0"
        Mlr017MEN010F010_Lbl011MEN010C011.ControlName = "lbl011MEN010C011"
        Mlr017MEN010F010_Lbl011MEN010C011.DataPropertyName = "OUT_HSP_OUTCOME_RNM"
        Mlr017MEN010F010_Lbl012MEN010C011.ControlName = "lbl012MEN010C011"
        Mlr017MEN010F010_Lbl012MEN010C011.DataPropertyName = "DOCTOR_NM"
        Mlr017MEN010F010_Lbl013MEN010C011.ControlName = "lbl013MEN010C011"
        Mlr017MEN010F010_Lbl013MEN010C011.DataPropertyName = "TOTAL_MED_COST"
        Mlr017MEN010F010_Lbl013MEN010C011.Format = "#,##0"
        Mlr017MEN010F010_Lbl014MEN010C011.ControlName = "lbl014MEN010C011"
        Mlr017MEN010F010_Lbl014MEN010C011.DataPropertyName = "CHANGE_DEPT_CHK_NM"
        Mlr017MEN010F010_Lbl015MEN010C011.ControlName = "lbl015MEN010C011"
        Mlr017MEN010F010_Lbl015MEN010C011.DataPropertyName = "HOLD_DEPT_CHK_NM"
        Mlr017MEN010F010_Lbl016MEN010C011.ControlName = "lbl016MEN010C011"
        Mlr017MEN010F010_Lbl016MEN010C011.DataPropertyName = "PLAN_EMERGENCY_NM"
        Mlr017MEN010F010_Lbl017MEN010C011.ControlName = "lbl017MEN010C011"
        Mlr017MEN010F010_Lbl017MEN010C011.DataPropertyName = "TAKE_AMBULANCE_CHK_NM"
        Mlr017MEN010F010_Lbl018MEN010C011.ControlName = "lbl018MEN010C011"
        Mlr017MEN010F010_Lbl018MEN010C011.DataPropertyName = "RECORD_MNGSTATUS1_RNM"
        Mlr017MEN010F010_Lbl018MEN010C011.ForeColorB = "RECORD_COLOR_CD_B"
        Mlr017MEN010F010_Lbl018MEN010C011.ForeColorG = "RECORD_COLOR_CD_G"
        Mlr017MEN010F010_Lbl018MEN010C011.ForeColorR = "RECORD_COLOR_CD_R"
        Mlr017MEN010F010_Lbl019MEN010C011.ControlName = "lbl019MEN010C011"
        Mlr017MEN010F010_Lbl019MEN010C011.DataPropertyName = "KEEPLCT_RNM"
        Mlr017MEN010F010_Lbl020MEN010C011.ControlName = "lbl020MEN010C011"
        Mlr017MEN010F010_Lbl020MEN010C011.DataPropertyName = "RECORD_RECEIPT_DT"
        Mlr017MEN010F010_Lbl021MEN010C011.ControlName = "lbl021MEN010C011"
        Mlr017MEN010F010_Lbl021MEN010C011.DataPropertyName = "LENDAIM_RNM"
        Mlr017MEN010F010_Lbl022MEN010C011.ControlName = "lbl022MEN010C011"
        Mlr017MEN010F010_Lbl022MEN010C011.DataPropertyName = "LCT_RNM"
        Mlr017MEN010F010_Lbl023MEN010C011.ControlName = "lbl023MEN010C011"
        Mlr017MEN010F010_Lbl023MEN010C011.DataPropertyName = "ISSUE_DT"
        Mlr017MEN010F010_Lbl024MEN010C011.ControlName = "lbl024MEN010C011"
        Mlr017MEN010F010_Lbl024MEN010C011.DataPropertyName = "SUMMARY_MNGSTATUS1_RNM"
        Mlr017MEN010F010_Lbl024MEN010C011.ForeColorB = "SUMMARY_COLOR_CD_B"
        Mlr017MEN010F010_Lbl024MEN010C011.ForeColorG = "SUMMARY_COLOR_CD_G"
        Mlr017MEN010F010_Lbl024MEN010C011.ForeColorR = "SUMMARY_COLOR_CD_R"
        Mlr017MEN010F010_Lbl025MEN010C011.ControlName = "lbl025MEN010C011"
        Mlr017MEN010F010_Lbl025MEN010C011.DataPropertyName = "SUMMARY_RECEIPT_DT"
        Mlr017MEN010F010_Lbl026MEN010C011.ControlName = "lbl026MEN010C011"
        Mlr017MEN010F010_Lbl026MEN010C011.DataPropertyName = "OTHER1_MNGSTATUS1_RNM"
        Mlr017MEN010F010_Lbl026MEN010C011.ForeColorB = "OTHER1_COLOR_CD_B"
        Mlr017MEN010F010_Lbl026MEN010C011.ForeColorG = "OTHER1_COLOR_CD_G"
        Mlr017MEN010F010_Lbl026MEN010C011.ForeColorR = "OTHER1_COLOR_CD_R"
        Mlr017MEN010F010_Lbl027MEN010C011.ControlName = "lbl027MEN010C011"
        Mlr017MEN010F010_Lbl027MEN010C011.DataPropertyName = "OTHER1_RECEIPT_DT"
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl002MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl003MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl004MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl005MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl006MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl007MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl008MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl009MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl010MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl011MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl012MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl013MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl014MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl015MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl016MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl017MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl018MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl019MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl020MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl021MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl022MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl023MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl024MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl025MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl026MEN010C011)
        Me.mlr017MEN010F010.Items.Add(Mlr017MEN010F010_Lbl027MEN010C011)
        Me.mlr017MEN010F010.Location = New System.Drawing.Point(10, 31)
        Me.mlr017MEN010F010.Name = "mlr017MEN010F010"
        Me.mlr017MEN010F010.SelectionDetailBackColor = System.Drawing.Color.Cyan
        Me.mlr017MEN010F010.Size = New System.Drawing.Size(1157, 306)
        Me.mlr017MEN010F010.SpecialSelectedControl = "pnl001MEN010C011"
        Me.mlr017MEN010F010.TabIndex = 0
        Me.mlr017MEN010F010.TabStop = False
        '
        'lbl018MEN010F010
        '
        Me.lbl018MEN010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl018MEN010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl018MEN010F010.ForeColor = System.Drawing.Color.Green
        Me.lbl018MEN010F010.Location = New System.Drawing.Point(10, 4)
        Me.lbl018MEN010F010.Name = "lbl018MEN010F010"
        Me.lbl018MEN010F010.Size = New System.Drawing.Size(95, 21)
        Me.lbl018MEN010F010.TabIndex = 0
        Me.lbl018MEN010F010.Text = "科　　歴"
        '
        'btn019MEN010F010
        '
        Me.btn019MEN010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn019MEN010F010.Location = New System.Drawing.Point(384, 3)
        Me.btn019MEN010F010.Name = "btn019MEN010F010"
        Me.btn019MEN010F010.Size = New System.Drawing.Size(55, 23)
        Me.btn019MEN010F010.TabIndex = 0
        Me.btn019MEN010F010.TabStop = False
        Me.btn019MEN010F010.Text = Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "科歴プレビュー"
        Me.btn019MEN010F010.UseVisualStyleBackColor = True
        '
        'btn020MEN010F010
        '
        Me.btn020MEN010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn020MEN010F010.Location = New System.Drawing.Point(445, 3)
        Me.btn020MEN010F010.Name = "btn020MEN010F010"
        Me.btn020MEN010F010.Size = New System.Drawing.Size(55, 23)
        Me.btn020MEN010F010.TabIndex = 0
        Me.btn020MEN010F010.TabStop = False
        Me.btn020MEN010F010.Text = "EXCEL"
        Me.btn020MEN010F010.UseVisualStyleBackColor = True
        '
        'btn021MEN010F010
        '
        Me.btn021MEN010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn021MEN010F010.Location = New System.Drawing.Point(699, 3)
        Me.btn021MEN010F010.Name = "btn021MEN010F010"
        Me.btn021MEN010F010.Size = New System.Drawing.Size(85, 23)
        Me.btn021MEN010F010.TabIndex = 0
        Me.btn021MEN010F010.TabStop = False
        Me.btn021MEN010F010.Text = "がん登録"
        Me.btn021MEN010F010.UseVisualStyleBackColor = True
        '
        'btn022MEN010F010
        '
        Me.btn022MEN010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn022MEN010F010.Location = New System.Drawing.Point(790, 3)
        Me.btn022MEN010F010.Name = "btn022MEN010F010"
        Me.btn022MEN010F010.Size = New System.Drawing.Size(85, 23)
        Me.btn022MEN010F010.TabIndex = 0
        Me.btn022MEN010F010.TabStop = False
        Me.btn022MEN010F010.Text = "ﾊﾞｰｺｰﾄﾞ"
        Me.btn022MEN010F010.UseVisualStyleBackColor = True
        '
        'btn023MEN010F010
        '
        Me.btn023MEN010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn023MEN010F010.Location = New System.Drawing.Point(881, 3)
        Me.btn023MEN010F010.Name = "btn023MEN010F010"
        Me.btn023MEN010F010.Size = New System.Drawing.Size(85, 23)
        Me.btn023MEN010F010.TabIndex = 0
        Me.btn023MEN010F010.TabStop = False
        Me.btn023MEN010F010.Text = "監査"
        Me.btn023MEN010F010.UseVisualStyleBackColor = True
        '
        'btn024MEN010F010
        '
        Me.btn024MEN010F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn024MEN010F010.Location = New System.Drawing.Point(1092, 3)
        Me.btn024MEN010F010.Name = "btn024MEN010F010"
        Me.btn024MEN010F010.Size = New System.Drawing.Size(85, 23)
        Me.btn024MEN010F010.TabIndex = 0
        Me.btn024MEN010F010.TabStop = False
        Me.btn024MEN010F010.Text = "科番変更"
        Me.btn024MEN010F010.UseVisualStyleBackColor = True
        '
        'mlr025MEN010F010
        '
        Me.mlr025MEN010F010.AlternateDetailBackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(226, Byte), Integer), CType(CType(221, Byte), Integer))
        Me.mlr025MEN010F010.AssemblyName = "MEN"
        Me.mlr025MEN010F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.mlr025MEN010F010.DataSource = Nothing
        Me.mlr025MEN010F010.DetailBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.mlr025MEN010F010.DetailBorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mlr025MEN010F010.DetailControlName = "MEN010C013"
        Me.mlr025MEN010F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mlr025MEN010F010.HeaderControlName = "MEN010C012"
        Mlr025MEN010F010_Lbl002MEN010C013.ControlName = "lbl002MEN010C013"
        Mlr025MEN010F010_Lbl002MEN010C013.DataPropertyName = "HSP_HISTORY_NO"
        Mlr025MEN010F010_Lbl003MEN010C013.ControlName = "lbl003MEN010C013"
        Mlr025MEN010F010_Lbl004MEN010C013.ControlName = "lbl004MEN010C013"
        Mlr025MEN010F010_Lbl004MEN010C013.DataPropertyName = "CH_NO"
        Mlr025MEN010F010_Lbl005MEN010C013.ControlName = "lbl005MEN010C013"
        Mlr025MEN010F010_Lbl005MEN010C013.DataPropertyName = "BYOREKI_NO"
        Mlr025MEN010F010_Lbl006MEN010C013.ControlName = "lbl006MEN010C013"
        Mlr025MEN010F010_Lbl006MEN010C013.DataPropertyName = "DEPT_RNM"
        Mlr025MEN010F010_Lbl007MEN010C013.ControlName = "lbl007MEN010C013"
        Mlr025MEN010F010_Lbl007MEN010C013.DataPropertyName = "WARD_RNM"
        Mlr025MEN010F010_Lbl008MEN010C013.ControlName = "lbl008MEN010C013"
        Mlr025MEN010F010_Lbl008MEN010C013.DataPropertyName = "START_DT"
        Mlr025MEN010F010_Lbl009MEN010C013.ControlName = "lbl009MEN010C013"
        Mlr025MEN010F010_Lbl009MEN010C013.DataPropertyName = "START_CNL_RNM"
        Mlr025MEN010F010_Lbl010MEN010C013.ControlName = "lbl010MEN010C013"
        Mlr025MEN010F010_Lbl010MEN010C013.DataPropertyName = "END_DT"
        Mlr025MEN010F010_Lbl011MEN010C013.ControlName = "lbl011MEN010C013"
        Mlr025MEN010F010_Lbl011MEN010C013.DataPropertyName = "END_CNL_RNM"
        Mlr025MEN010F010_Lbl012MEN010C013.ControlName = "lbl012MEN010C013"
        Mlr025MEN010F010_Lbl012MEN010C013.DataPropertyName = "HSP_DAYS"
        Mlr025MEN010F010_Lbl012MEN010C013.Format = "#,##0"
        Mlr025MEN010F010_Lbl013MEN010C013.ControlName = "lbl013MEN010C013"
        Mlr025MEN010F010_Lbl013MEN010C013.DataPropertyName = "END_OUTCOME_RNM"
        Mlr025MEN010F010_Lbl014MEN010C013.ControlName = "lbl014MEN010C013"
        Mlr025MEN010F010_Lbl014MEN010C013.DataPropertyName = "DOCTOR_NM"
        Mlr025MEN010F010_Lbl015MEN010C013.ControlName = "lbl015MEN010C013"
        Mlr025MEN010F010_Lbl015MEN010C013.DataPropertyName = "TOTAL_MED_COST"
        Mlr025MEN010F010_Lbl015MEN010C013.Format = "#,##0"
        Mlr025MEN010F010_Lbl016MEN010C013.ControlName = "lbl016MEN010C013"
        Mlr025MEN010F010_Lbl016MEN010C013.DataPropertyName = "HSP_FLG_DSP"
        Mlr025MEN010F010_Lbl017MEN010C013.ControlName = "lbl017MEN010C013"
        Mlr025MEN010F010_Lbl017MEN010C013.DataPropertyName = "MAIN_DPM_FLG_DSP"
        Mlr025MEN010F010_Lbl018MEN010C013.ControlName = "lbl018MEN010C013"
        Mlr025MEN010F010_Lbl018MEN010C013.DataPropertyName = "OUT_HSP_FLG_DSP"
        Mlr025MEN010F010_Lbl019MEN010C013.ControlName = "lbl019MEN010C013"
        Mlr025MEN010F010_Lbl019MEN010C013.DataPropertyName = "DISEASE_COUNT"
        Mlr025MEN010F010_Lbl020MEN010C013.ControlName = "lbl020MEN010C013"
        Mlr025MEN010F010_Lbl021MEN010C013.ControlName = "lbl021MEN010C013"
        Mlr025MEN010F010_Lbl021MEN010C013.DataPropertyName = "CNR_REG_COUNT"
        Mlr025MEN010F010_Lbl022MEN010C013.ControlName = "lbl022MEN010C013"
        Mlr025MEN010F010_Lbl023MEN010C013.ControlName = "lbl023MEN010C013"
        Mlr025MEN010F010_Lbl023MEN010C013.DataPropertyName = "CNR_REG_EXPECTED_COUNT"
        Mlr025MEN010F010_Lbl024MEN010C013.ControlName = "lbl024MEN010C013"
        Mlr025MEN010F010_Lbl025MEN010C013.ControlName = "lbl025MEN010C013"
        Mlr025MEN010F010_Lbl025MEN010C013.DataPropertyName = "OPE_COUNT"
        Mlr025MEN010F010_Lbl026MEN010C013.ControlName = "lbl026MEN010C013"
        Mlr025MEN010F010_Lbl026MEN010C013.DataPropertyName = "REG_STATUS_RNM"
        Mlr025MEN010F010_Lbl026MEN010C013.FontStyleColumnName = "REG_STATUS_FONTSTYLE"
        Mlr025MEN010F010_Lbl026MEN010C013.ForeColorB = "REG_STATUS_COLOR_B"
        Mlr025MEN010F010_Lbl026MEN010C013.ForeColorG = "REG_STATUS_COLOR_G"
        Mlr025MEN010F010_Lbl026MEN010C013.ForeColorR = "REG_STATUS_COLOR_R"
        Mlr025MEN010F010_Lbl027MEN010C013.ControlName = "lbl027MEN010C013"
        Mlr025MEN010F010_Lbl027MEN010C013.DataPropertyName = "REG_FINISHED_DT"
        Mlr025MEN010F010_Lbl028MEN010C013.ControlName = "lbl028MEN010C013"
        Mlr025MEN010F010_Lbl028MEN010C013.DataPropertyName = "RECORD_MNGSTATUS1_RNM"
        Mlr025MEN010F010_Lbl028MEN010C013.ForeColorB = "RECORD_COLOR_CD_B"
        Mlr025MEN010F010_Lbl028MEN010C013.ForeColorG = "RECORD_COLOR_CD_G"
        Mlr025MEN010F010_Lbl028MEN010C013.ForeColorR = "RECORD_COLOR_CD_R"
        Mlr025MEN010F010_Lbl029MEN010C013.ControlName = "lbl029MEN010C013"
        Mlr025MEN010F010_Lbl029MEN010C013.DataPropertyName = "KEEPLCT_RNM"
        Mlr025MEN010F010_Lbl030MEN010C013.ControlName = "lbl030MEN010C013"
        Mlr025MEN010F010_Lbl030MEN010C013.DataPropertyName = "RECORD_RECEIPT_DT"
        Mlr025MEN010F010_Lbl031MEN010C013.ControlName = "lbl031MEN010C013"
        Mlr025MEN010F010_Lbl031MEN010C013.DataPropertyName = "LENDAIM_RNM"
        Mlr025MEN010F010_Lbl032MEN010C013.ControlName = "lbl032MEN010C013"
        Mlr025MEN010F010_Lbl032MEN010C013.DataPropertyName = "LCT_RNM"
        Mlr025MEN010F010_Lbl033MEN010C013.ControlName = "lbl033MEN010C013"
        Mlr025MEN010F010_Lbl033MEN010C013.DataPropertyName = "ISSUE_DT"
        Mlr025MEN010F010_Lbl034MEN010C013.ControlName = "lbl034MEN010C013"
        Mlr025MEN010F010_Lbl034MEN010C013.DataPropertyName = "SUMMARY_MNGSTATUS1_RNM"
        Mlr025MEN010F010_Lbl034MEN010C013.ForeColorB = "SUMMARY_COLOR_CD_B"
        Mlr025MEN010F010_Lbl034MEN010C013.ForeColorG = "SUMMARY_COLOR_CD_G"
        Mlr025MEN010F010_Lbl034MEN010C013.ForeColorR = "SUMMARY_COLOR_CD_R"
        Mlr025MEN010F010_Lbl035MEN010C013.ControlName = "lbl035MEN010C013"
        Mlr025MEN010F010_Lbl035MEN010C013.DataPropertyName = "SUMMARY_RECEIPT_DT"
        Mlr025MEN010F010_Lbl036MEN010C013.ControlName = "lbl036MEN010C013"
        Mlr025MEN010F010_Lbl036MEN010C013.DataPropertyName = "OTHER1_MNGSTATUS1_RNM"
        Mlr025MEN010F010_Lbl036MEN010C013.ForeColorB = "OTHER1_COLOR_CD_B"
        Mlr025MEN010F010_Lbl036MEN010C013.ForeColorG = "OTHER1_COLOR_CD_G"
        Mlr025MEN010F010_Lbl036MEN010C013.ForeColorR = "OTHER1_COLOR_CD_R"
        Mlr025MEN010F010_Lbl037MEN010C013.ControlName = "lbl037MEN010C013"
        Mlr025MEN010F010_Lbl037MEN010C013.DataPropertyName = "OTHER1_RECEIPT_DT"
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl002MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl003MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl004MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl005MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl006MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl007MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl008MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl009MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl010MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl011MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl012MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl013MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl014MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl015MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl016MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl017MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl018MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl019MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl020MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl021MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl022MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl023MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl024MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl025MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl026MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl027MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl028MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl029MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl030MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl031MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl032MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl033MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl034MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl035MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl036MEN010C013)
        Me.mlr025MEN010F010.Items.Add(Mlr025MEN010F010_Lbl037MEN010C013)
        Me.mlr025MEN010F010.Location = New System.Drawing.Point(10, 31)
        Me.mlr025MEN010F010.Name = "mlr025MEN010F010"
        Me.mlr025MEN010F010.SelectionDetailBackColor = System.Drawing.Color.Cyan
        Me.mlr025MEN010F010.Size = New System.Drawing.Size(1157, CST_CH_MULTIROW_HEIGHT_3ROWS)
        Me.mlr025MEN010F010.SpecialSelectedControl = "pnl001MEN010C013"
        Me.mlr025MEN010F010.TabIndex = 0
        Me.mlr025MEN010F010.TabStop = False
        '
        'MEN010F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1190, 692)
        Me.Controls.Add(Me.scp011MEN010F010)
        Me.Name = "MEN010F010"
        Me.Text = "入退院歴選択"
        Me.Title = "入 退 院 歴 選 択"
        Me.Controls.SetChildIndex(Me.scp011MEN010F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F020, 0)
        Me.Controls.SetChildIndex(Me.btn016MEN000F010, 0)
        Me.pnl001MEN000F020.ResumeLayout(False)
        Me.pnl008MEN000F020.ResumeLayout(False)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grp001MEN010F010.ResumeLayout(False)
        Me.grp004MEN010F010.ResumeLayout(False)
        Me.grp008MEN010F010.ResumeLayout(False)
        Me.grp008MEN010F010.PerformLayout()
        Me.scp011MEN010F010.Panel1.ResumeLayout(False)
        Me.scp011MEN010F010.Panel2.ResumeLayout(False)
        CType(Me.scp011MEN010F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.scp011MEN010F010.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
