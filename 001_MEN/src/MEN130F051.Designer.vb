Partial Class MEN130F051
    Inherits MEN.MEN000F010

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tab111MEN130F051 = New System.Windows.Forms.TabControl()
        Me.tpg112MEN130F051 = New System.Windows.Forms.TabPage()
        Me.btn054MEN130F051 = New System.Windows.Forms.Button()
        Me.btn050MEN130F051 = New System.Windows.Forms.Button()
        Me.btn046MEN130F051 = New System.Windows.Forms.Button()
        Me.btn041MEN130F051 = New System.Windows.Forms.Button()
        Me.btn036MEN130F051 = New System.Windows.Forms.Button()
        Me.btn032MEN130F051 = New System.Windows.Forms.Button()
        Me.btn028MEN130F051 = New System.Windows.Forms.Button()
        Me.btn023MEN130F051 = New System.Windows.Forms.Button()
        Me.btn018MEN130F051 = New System.Windows.Forms.Button()
        Me.btn013MEN130F051 = New System.Windows.Forms.Button()
        Me.btn008MEN130F051 = New System.Windows.Forms.Button()
        Me.btn004MEN130F051 = New System.Windows.Forms.Button()
        Me.lbl040MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl027MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl053MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl049MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl045MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl035MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl031MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl022MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl017MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl012MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl007MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl003MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl039MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl026MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl051MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl047MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl043MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl038MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl042MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl037MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl033MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl029MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl025MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl020MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl015MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl010MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl014MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl024MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl019MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl009MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl005MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl001MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl052MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl048MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl044MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl034MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl030MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl021MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl016MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl011MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl006MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl002MEN130F051 = New System.Windows.Forms.Label()
        Me.tpg113MEN130F051 = New System.Windows.Forms.TabPage()
        Me.lbl105MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl115MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl114MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl113MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl112MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl111MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl110MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl109MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl108MEN130F051 = New System.Windows.Forms.Label()
        Me.btn107MEN130F051 = New System.Windows.Forms.Button()
        Me.lbl106MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl104MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl103MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl102MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl101MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl100MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl099MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl098MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl097MEN130F051 = New System.Windows.Forms.Label()
        Me.btn096MEN130F051 = New System.Windows.Forms.Button()
        Me.lbl095MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl093MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl092MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl091MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl090MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl089MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl088MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl087MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl086MEN130F051 = New System.Windows.Forms.Label()
        Me.btn085MEN130F051 = New System.Windows.Forms.Button()
        Me.lbl084MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl082MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl081MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl080MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl079MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl078MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl077MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl076MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl075MEN130F051 = New System.Windows.Forms.Label()
        Me.btn074MEN130F051 = New System.Windows.Forms.Button()
        Me.lbl073MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl071MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl070MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl069MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl068MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl059MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl067MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl066MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl065MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl064MEN130F051 = New System.Windows.Forms.Label()
        Me.btn063MEN130F051 = New System.Windows.Forms.Button()
        Me.lbl062MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl060MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl058MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl057MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl056MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl055MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl094MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl083MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl072MEN130F051 = New System.Windows.Forms.Label()
        Me.lbl061MEN130F051 = New System.Windows.Forms.Label()
        Me.btn166MEN130F050 = New System.Windows.Forms.Button()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab111MEN130F051.SuspendLayout()
        Me.tpg112MEN130F051.SuspendLayout()
        Me.tpg113MEN130F051.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Controls.Add(Me.btn166MEN130F050)
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(937, 55)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn018MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn015MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn005MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn004MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.pct003MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.lbl002MEN000F010, 0)
        Me.pnl001MEN000F010.Controls.SetChildIndex(Me.btn166MEN130F050, 0)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(225, 35)
        Me.lbl002MEN000F010.Text = HSP_TITLE
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(225, 35)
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
        Me.btn015MEN000F010.Location = New System.Drawing.Point(751, 7)
        Me.btn015MEN000F010.Text = "自動収集"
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
        Me.btn018MEN000F010.Location = New System.Drawing.Point(842, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(1697, 107)
        '
        'tab111MEN130F051
        '
        Me.tab111MEN130F051.Controls.Add(Me.tpg112MEN130F051)
        Me.tab111MEN130F051.Controls.Add(Me.tpg113MEN130F051)
        Me.tab111MEN130F051.Location = New System.Drawing.Point(11, 76)
        Me.tab111MEN130F051.Name = "tab111MEN130F051"
        Me.tab111MEN130F051.SelectedIndex = 0
        Me.tab111MEN130F051.Size = New System.Drawing.Size(920, 339)
        Me.tab111MEN130F051.TabIndex = 0
        '
        'tpg112MEN130F051
        '
        Me.tpg112MEN130F051.BackColor = System.Drawing.SystemColors.Control
        Me.tpg112MEN130F051.Controls.Add(Me.btn054MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.btn050MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.btn046MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.btn041MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.btn036MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.btn032MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.btn028MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.btn023MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.btn018MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.btn013MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.btn008MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.btn004MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl040MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl027MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl053MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl049MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl045MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl035MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl031MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl022MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl017MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl012MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl007MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl003MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl039MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl026MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl051MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl047MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl043MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl038MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl042MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl037MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl033MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl029MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl025MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl020MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl015MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl010MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl014MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl024MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl019MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl009MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl005MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl001MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl052MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl048MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl044MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl034MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl030MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl021MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl016MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl011MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl006MEN130F051)
        Me.tpg112MEN130F051.Controls.Add(Me.lbl002MEN130F051)
        Me.tpg112MEN130F051.Location = New System.Drawing.Point(4, 25)
        Me.tpg112MEN130F051.Name = "tpg112MEN130F051"
        Me.tpg112MEN130F051.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg112MEN130F051.Size = New System.Drawing.Size(912, 310)
        Me.tpg112MEN130F051.TabIndex = 0
        Me.tpg112MEN130F051.Text = "　　  病名　 　"
        '
        'btn054MEN130F051
        '
        Me.btn054MEN130F051.Location = New System.Drawing.Point(867, 274)
        Me.btn054MEN130F051.Name = "btn054MEN130F051"
        Me.btn054MEN130F051.Size = New System.Drawing.Size(23, 23)
        Me.btn054MEN130F051.TabIndex = 0
        Me.btn054MEN130F051.UseVisualStyleBackColor = True
        '
        'btn050MEN130F051
        '
        Me.btn050MEN130F051.Location = New System.Drawing.Point(867, 250)
        Me.btn050MEN130F051.Name = "btn050MEN130F051"
        Me.btn050MEN130F051.Size = New System.Drawing.Size(23, 23)
        Me.btn050MEN130F051.TabIndex = 0
        Me.btn050MEN130F051.UseVisualStyleBackColor = True
        '
        'btn046MEN130F051
        '
        Me.btn046MEN130F051.Location = New System.Drawing.Point(867, 226)
        Me.btn046MEN130F051.Name = "btn046MEN130F051"
        Me.btn046MEN130F051.Size = New System.Drawing.Size(23, 23)
        Me.btn046MEN130F051.TabIndex = 0
        Me.btn046MEN130F051.UseVisualStyleBackColor = True
        '
        'btn041MEN130F051
        '
        Me.btn041MEN130F051.Location = New System.Drawing.Point(867, 202)
        Me.btn041MEN130F051.Name = "btn041MEN130F051"
        Me.btn041MEN130F051.Size = New System.Drawing.Size(23, 23)
        Me.btn041MEN130F051.TabIndex = 0
        Me.btn041MEN130F051.UseVisualStyleBackColor = True
        '
        'btn036MEN130F051
        '
        Me.btn036MEN130F051.Location = New System.Drawing.Point(867, 178)
        Me.btn036MEN130F051.Name = "btn036MEN130F051"
        Me.btn036MEN130F051.Size = New System.Drawing.Size(23, 23)
        Me.btn036MEN130F051.TabIndex = 0
        Me.btn036MEN130F051.UseVisualStyleBackColor = True
        '
        'btn032MEN130F051
        '
        Me.btn032MEN130F051.Location = New System.Drawing.Point(867, 154)
        Me.btn032MEN130F051.Name = "btn032MEN130F051"
        Me.btn032MEN130F051.Size = New System.Drawing.Size(23, 23)
        Me.btn032MEN130F051.TabIndex = 0
        Me.btn032MEN130F051.UseVisualStyleBackColor = True
        '
        'btn028MEN130F051
        '
        Me.btn028MEN130F051.Location = New System.Drawing.Point(867, 130)
        Me.btn028MEN130F051.Name = "btn028MEN130F051"
        Me.btn028MEN130F051.Size = New System.Drawing.Size(23, 23)
        Me.btn028MEN130F051.TabIndex = 0
        Me.btn028MEN130F051.UseVisualStyleBackColor = True
        '
        'btn023MEN130F051
        '
        Me.btn023MEN130F051.Location = New System.Drawing.Point(867, 106)
        Me.btn023MEN130F051.Name = "btn023MEN130F051"
        Me.btn023MEN130F051.Size = New System.Drawing.Size(23, 23)
        Me.btn023MEN130F051.TabIndex = 0
        Me.btn023MEN130F051.UseVisualStyleBackColor = True
        '
        'btn018MEN130F051
        '
        Me.btn018MEN130F051.Location = New System.Drawing.Point(867, 82)
        Me.btn018MEN130F051.Name = "btn018MEN130F051"
        Me.btn018MEN130F051.Size = New System.Drawing.Size(23, 23)
        Me.btn018MEN130F051.TabIndex = 0
        Me.btn018MEN130F051.UseVisualStyleBackColor = True
        '
        'btn013MEN130F051
        '
        Me.btn013MEN130F051.Location = New System.Drawing.Point(867, 58)
        Me.btn013MEN130F051.Name = "btn013MEN130F051"
        Me.btn013MEN130F051.Size = New System.Drawing.Size(23, 23)
        Me.btn013MEN130F051.TabIndex = 0
        Me.btn013MEN130F051.UseVisualStyleBackColor = True
        '
        'btn008MEN130F051
        '
        Me.btn008MEN130F051.Location = New System.Drawing.Point(867, 34)
        Me.btn008MEN130F051.Name = "btn008MEN130F051"
        Me.btn008MEN130F051.Size = New System.Drawing.Size(23, 23)
        Me.btn008MEN130F051.TabIndex = 0
        Me.btn008MEN130F051.UseVisualStyleBackColor = True
        '
        'btn004MEN130F051
        '
        Me.btn004MEN130F051.BackColor = System.Drawing.SystemColors.Control
        Me.btn004MEN130F051.Location = New System.Drawing.Point(867, 10)
        Me.btn004MEN130F051.Name = "btn004MEN130F051"
        Me.btn004MEN130F051.Size = New System.Drawing.Size(23, 23)
        Me.btn004MEN130F051.TabIndex = 0
        Me.btn004MEN130F051.UseVisualStyleBackColor = False
        '
        'lbl040MEN130F051
        '
        Me.lbl040MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl040MEN130F051.Location = New System.Drawing.Point(282, 203)
        Me.lbl040MEN130F051.Name = "lbl040MEN130F051"
        Me.lbl040MEN130F051.Size = New System.Drawing.Size(579, 20)
        Me.lbl040MEN130F051.TabIndex = 0
        Me.lbl040MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl027MEN130F051
        '
        Me.lbl027MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl027MEN130F051.Location = New System.Drawing.Point(282, 131)
        Me.lbl027MEN130F051.Name = "lbl027MEN130F051"
        Me.lbl027MEN130F051.Size = New System.Drawing.Size(579, 20)
        Me.lbl027MEN130F051.TabIndex = 0
        Me.lbl027MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl053MEN130F051
        '
        Me.lbl053MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl053MEN130F051.Location = New System.Drawing.Point(282, 275)
        Me.lbl053MEN130F051.Name = "lbl053MEN130F051"
        Me.lbl053MEN130F051.Size = New System.Drawing.Size(579, 20)
        Me.lbl053MEN130F051.TabIndex = 0
        Me.lbl053MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl049MEN130F051
        '
        Me.lbl049MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl049MEN130F051.Location = New System.Drawing.Point(282, 251)
        Me.lbl049MEN130F051.Name = "lbl049MEN130F051"
        Me.lbl049MEN130F051.Size = New System.Drawing.Size(579, 20)
        Me.lbl049MEN130F051.TabIndex = 0
        Me.lbl049MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl045MEN130F051
        '
        Me.lbl045MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl045MEN130F051.Location = New System.Drawing.Point(282, 227)
        Me.lbl045MEN130F051.Name = "lbl045MEN130F051"
        Me.lbl045MEN130F051.Size = New System.Drawing.Size(579, 20)
        Me.lbl045MEN130F051.TabIndex = 0
        Me.lbl045MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl035MEN130F051
        '
        Me.lbl035MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl035MEN130F051.Location = New System.Drawing.Point(282, 179)
        Me.lbl035MEN130F051.Name = "lbl035MEN130F051"
        Me.lbl035MEN130F051.Size = New System.Drawing.Size(579, 20)
        Me.lbl035MEN130F051.TabIndex = 0
        Me.lbl035MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl031MEN130F051
        '
        Me.lbl031MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl031MEN130F051.Location = New System.Drawing.Point(282, 155)
        Me.lbl031MEN130F051.Name = "lbl031MEN130F051"
        Me.lbl031MEN130F051.Size = New System.Drawing.Size(579, 20)
        Me.lbl031MEN130F051.TabIndex = 0
        Me.lbl031MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl022MEN130F051
        '
        Me.lbl022MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl022MEN130F051.Location = New System.Drawing.Point(282, 107)
        Me.lbl022MEN130F051.Name = "lbl022MEN130F051"
        Me.lbl022MEN130F051.Size = New System.Drawing.Size(579, 20)
        Me.lbl022MEN130F051.TabIndex = 0
        Me.lbl022MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl017MEN130F051
        '
        Me.lbl017MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl017MEN130F051.Location = New System.Drawing.Point(282, 83)
        Me.lbl017MEN130F051.Name = "lbl017MEN130F051"
        Me.lbl017MEN130F051.Size = New System.Drawing.Size(579, 20)
        Me.lbl017MEN130F051.TabIndex = 0
        Me.lbl017MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl012MEN130F051
        '
        Me.lbl012MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl012MEN130F051.Location = New System.Drawing.Point(282, 59)
        Me.lbl012MEN130F051.Name = "lbl012MEN130F051"
        Me.lbl012MEN130F051.Size = New System.Drawing.Size(579, 20)
        Me.lbl012MEN130F051.TabIndex = 0
        Me.lbl012MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl007MEN130F051
        '
        Me.lbl007MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl007MEN130F051.Location = New System.Drawing.Point(282, 35)
        Me.lbl007MEN130F051.Name = "lbl007MEN130F051"
        Me.lbl007MEN130F051.Size = New System.Drawing.Size(579, 20)
        Me.lbl007MEN130F051.TabIndex = 0
        Me.lbl007MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl003MEN130F051
        '
        Me.lbl003MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl003MEN130F051.Location = New System.Drawing.Point(282, 11)
        Me.lbl003MEN130F051.Name = "lbl003MEN130F051"
        Me.lbl003MEN130F051.Size = New System.Drawing.Size(579, 20)
        Me.lbl003MEN130F051.TabIndex = 0
        Me.lbl003MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl039MEN130F051
        '
        Me.lbl039MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl039MEN130F051.Location = New System.Drawing.Point(192, 203)
        Me.lbl039MEN130F051.Name = "lbl039MEN130F051"
        Me.lbl039MEN130F051.Size = New System.Drawing.Size(84, 20)
        Me.lbl039MEN130F051.TabIndex = 0
        Me.lbl039MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl026MEN130F051
        '
        Me.lbl026MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl026MEN130F051.Location = New System.Drawing.Point(192, 131)
        Me.lbl026MEN130F051.Name = "lbl026MEN130F051"
        Me.lbl026MEN130F051.Size = New System.Drawing.Size(84, 20)
        Me.lbl026MEN130F051.TabIndex = 0
        Me.lbl026MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl051MEN130F051
        '
        Me.lbl051MEN130F051.AutoEllipsis = True
        Me.lbl051MEN130F051.Location = New System.Drawing.Point(144, 275)
        Me.lbl051MEN130F051.Name = "lbl051MEN130F051"
        Me.lbl051MEN130F051.Size = New System.Drawing.Size(42, 20)
        Me.lbl051MEN130F051.TabIndex = 0
        Me.lbl051MEN130F051.Text = "４"
        Me.lbl051MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl047MEN130F051
        '
        Me.lbl047MEN130F051.AutoEllipsis = True
        Me.lbl047MEN130F051.Location = New System.Drawing.Point(144, 251)
        Me.lbl047MEN130F051.Name = "lbl047MEN130F051"
        Me.lbl047MEN130F051.Size = New System.Drawing.Size(42, 20)
        Me.lbl047MEN130F051.TabIndex = 0
        Me.lbl047MEN130F051.Text = "３"
        Me.lbl047MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl043MEN130F051
        '
        Me.lbl043MEN130F051.AutoEllipsis = True
        Me.lbl043MEN130F051.Location = New System.Drawing.Point(144, 227)
        Me.lbl043MEN130F051.Name = "lbl043MEN130F051"
        Me.lbl043MEN130F051.Size = New System.Drawing.Size(42, 20)
        Me.lbl043MEN130F051.TabIndex = 0
        Me.lbl043MEN130F051.Text = "２"
        Me.lbl043MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl038MEN130F051
        '
        Me.lbl038MEN130F051.AutoEllipsis = True
        Me.lbl038MEN130F051.Location = New System.Drawing.Point(144, 203)
        Me.lbl038MEN130F051.Name = "lbl038MEN130F051"
        Me.lbl038MEN130F051.Size = New System.Drawing.Size(42, 20)
        Me.lbl038MEN130F051.TabIndex = 0
        Me.lbl038MEN130F051.Text = "１"
        Me.lbl038MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl042MEN130F051
        '
        Me.lbl042MEN130F051.AutoEllipsis = True
        Me.lbl042MEN130F051.Location = New System.Drawing.Point(51, 228)
        Me.lbl042MEN130F051.Name = "lbl042MEN130F051"
        Me.lbl042MEN130F051.Size = New System.Drawing.Size(87, 18)
        Me.lbl042MEN130F051.TabIndex = 0
        Me.lbl042MEN130F051.Text = "発症疾患名"
        '
        'lbl037MEN130F051
        '
        Me.lbl037MEN130F051.AutoEllipsis = True
        Me.lbl037MEN130F051.Location = New System.Drawing.Point(33, 203)
        Me.lbl037MEN130F051.Name = "lbl037MEN130F051"
        Me.lbl037MEN130F051.Size = New System.Drawing.Size(86, 20)
        Me.lbl037MEN130F051.TabIndex = 0
        Me.lbl037MEN130F051.Text = "入院後"
        '
        'lbl033MEN130F051
        '
        Me.lbl033MEN130F051.AutoEllipsis = True
        Me.lbl033MEN130F051.Location = New System.Drawing.Point(144, 179)
        Me.lbl033MEN130F051.Name = "lbl033MEN130F051"
        Me.lbl033MEN130F051.Size = New System.Drawing.Size(42, 20)
        Me.lbl033MEN130F051.TabIndex = 0
        Me.lbl033MEN130F051.Text = "４"
        Me.lbl033MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl029MEN130F051
        '
        Me.lbl029MEN130F051.AutoEllipsis = True
        Me.lbl029MEN130F051.Location = New System.Drawing.Point(144, 155)
        Me.lbl029MEN130F051.Name = "lbl029MEN130F051"
        Me.lbl029MEN130F051.Size = New System.Drawing.Size(42, 20)
        Me.lbl029MEN130F051.TabIndex = 0
        Me.lbl029MEN130F051.Text = "３"
        Me.lbl029MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl025MEN130F051
        '
        Me.lbl025MEN130F051.AutoEllipsis = True
        Me.lbl025MEN130F051.Location = New System.Drawing.Point(144, 131)
        Me.lbl025MEN130F051.Name = "lbl025MEN130F051"
        Me.lbl025MEN130F051.Size = New System.Drawing.Size(42, 20)
        Me.lbl025MEN130F051.TabIndex = 0
        Me.lbl025MEN130F051.Text = "２"
        Me.lbl025MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl020MEN130F051
        '
        Me.lbl020MEN130F051.AutoEllipsis = True
        Me.lbl020MEN130F051.Location = New System.Drawing.Point(144, 107)
        Me.lbl020MEN130F051.Name = "lbl020MEN130F051"
        Me.lbl020MEN130F051.Size = New System.Drawing.Size(42, 20)
        Me.lbl020MEN130F051.TabIndex = 0
        Me.lbl020MEN130F051.Text = "１"
        Me.lbl020MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl015MEN130F051
        '
        Me.lbl015MEN130F051.AutoEllipsis = True
        Me.lbl015MEN130F051.Location = New System.Drawing.Point(144, 83)
        Me.lbl015MEN130F051.Name = "lbl015MEN130F051"
        Me.lbl015MEN130F051.Size = New System.Drawing.Size(42, 20)
        Me.lbl015MEN130F051.TabIndex = 0
        Me.lbl015MEN130F051.Text = "２位"
        '
        'lbl010MEN130F051
        '
        Me.lbl010MEN130F051.AutoEllipsis = True
        Me.lbl010MEN130F051.Location = New System.Drawing.Point(144, 59)
        Me.lbl010MEN130F051.Name = "lbl010MEN130F051"
        Me.lbl010MEN130F051.Size = New System.Drawing.Size(42, 20)
        Me.lbl010MEN130F051.TabIndex = 0
        Me.lbl010MEN130F051.Text = "１位"
        '
        'lbl014MEN130F051
        '
        Me.lbl014MEN130F051.AutoEllipsis = True
        Me.lbl014MEN130F051.Location = New System.Drawing.Point(86, 83)
        Me.lbl014MEN130F051.Name = "lbl014MEN130F051"
        Me.lbl014MEN130F051.Size = New System.Drawing.Size(42, 20)
        Me.lbl014MEN130F051.TabIndex = 0
        Me.lbl014MEN130F051.Text = "投入"
        '
        'lbl024MEN130F051
        '
        Me.lbl024MEN130F051.AutoEllipsis = True
        Me.lbl024MEN130F051.Location = New System.Drawing.Point(51, 132)
        Me.lbl024MEN130F051.Name = "lbl024MEN130F051"
        Me.lbl024MEN130F051.Size = New System.Drawing.Size(77, 18)
        Me.lbl024MEN130F051.TabIndex = 0
        Me.lbl024MEN130F051.Text = "併存病名"
        '
        'lbl019MEN130F051
        '
        Me.lbl019MEN130F051.AutoEllipsis = True
        Me.lbl019MEN130F051.Location = New System.Drawing.Point(33, 107)
        Me.lbl019MEN130F051.Name = "lbl019MEN130F051"
        Me.lbl019MEN130F051.Size = New System.Drawing.Size(86, 20)
        Me.lbl019MEN130F051.TabIndex = 0
        Me.lbl019MEN130F051.Text = "入院時"
        '
        'lbl009MEN130F051
        '
        Me.lbl009MEN130F051.AutoEllipsis = True
        Me.lbl009MEN130F051.Location = New System.Drawing.Point(33, 61)
        Me.lbl009MEN130F051.Name = "lbl009MEN130F051"
        Me.lbl009MEN130F051.Size = New System.Drawing.Size(125, 17)
        Me.lbl009MEN130F051.TabIndex = 0
        Me.lbl009MEN130F051.Text = "医療資源"
        '
        'lbl005MEN130F051
        '
        Me.lbl005MEN130F051.AutoEllipsis = True
        Me.lbl005MEN130F051.Location = New System.Drawing.Point(33, 37)
        Me.lbl005MEN130F051.Name = "lbl005MEN130F051"
        Me.lbl005MEN130F051.Size = New System.Drawing.Size(125, 17)
        Me.lbl005MEN130F051.TabIndex = 0
        Me.lbl005MEN130F051.Text = "入院契機"
        '
        'lbl001MEN130F051
        '
        Me.lbl001MEN130F051.AutoEllipsis = True
        Me.lbl001MEN130F051.Location = New System.Drawing.Point(33, 13)
        Me.lbl001MEN130F051.Name = "lbl001MEN130F051"
        Me.lbl001MEN130F051.Size = New System.Drawing.Size(125, 17)
        Me.lbl001MEN130F051.TabIndex = 0
        Me.lbl001MEN130F051.Text = "主傷病名"
        '
        'lbl052MEN130F051
        '
        Me.lbl052MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl052MEN130F051.Location = New System.Drawing.Point(192, 275)
        Me.lbl052MEN130F051.Name = "lbl052MEN130F051"
        Me.lbl052MEN130F051.Size = New System.Drawing.Size(84, 20)
        Me.lbl052MEN130F051.TabIndex = 0
        Me.lbl052MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl048MEN130F051
        '
        Me.lbl048MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl048MEN130F051.Location = New System.Drawing.Point(192, 251)
        Me.lbl048MEN130F051.Name = "lbl048MEN130F051"
        Me.lbl048MEN130F051.Size = New System.Drawing.Size(84, 20)
        Me.lbl048MEN130F051.TabIndex = 0
        Me.lbl048MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl044MEN130F051
        '
        Me.lbl044MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl044MEN130F051.Location = New System.Drawing.Point(192, 227)
        Me.lbl044MEN130F051.Name = "lbl044MEN130F051"
        Me.lbl044MEN130F051.Size = New System.Drawing.Size(84, 20)
        Me.lbl044MEN130F051.TabIndex = 0
        Me.lbl044MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl034MEN130F051
        '
        Me.lbl034MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl034MEN130F051.Location = New System.Drawing.Point(192, 179)
        Me.lbl034MEN130F051.Name = "lbl034MEN130F051"
        Me.lbl034MEN130F051.Size = New System.Drawing.Size(84, 20)
        Me.lbl034MEN130F051.TabIndex = 0
        Me.lbl034MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl030MEN130F051
        '
        Me.lbl030MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl030MEN130F051.Location = New System.Drawing.Point(192, 155)
        Me.lbl030MEN130F051.Name = "lbl030MEN130F051"
        Me.lbl030MEN130F051.Size = New System.Drawing.Size(84, 20)
        Me.lbl030MEN130F051.TabIndex = 0
        Me.lbl030MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl021MEN130F051
        '
        Me.lbl021MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021MEN130F051.Location = New System.Drawing.Point(192, 107)
        Me.lbl021MEN130F051.Name = "lbl021MEN130F051"
        Me.lbl021MEN130F051.Size = New System.Drawing.Size(84, 20)
        Me.lbl021MEN130F051.TabIndex = 0
        Me.lbl021MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl016MEN130F051
        '
        Me.lbl016MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl016MEN130F051.Location = New System.Drawing.Point(192, 83)
        Me.lbl016MEN130F051.Name = "lbl016MEN130F051"
        Me.lbl016MEN130F051.Size = New System.Drawing.Size(84, 20)
        Me.lbl016MEN130F051.TabIndex = 0
        Me.lbl016MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl011MEN130F051
        '
        Me.lbl011MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl011MEN130F051.Location = New System.Drawing.Point(192, 59)
        Me.lbl011MEN130F051.Name = "lbl011MEN130F051"
        Me.lbl011MEN130F051.Size = New System.Drawing.Size(84, 20)
        Me.lbl011MEN130F051.TabIndex = 0
        Me.lbl011MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl006MEN130F051
        '
        Me.lbl006MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl006MEN130F051.Location = New System.Drawing.Point(192, 35)
        Me.lbl006MEN130F051.Name = "lbl006MEN130F051"
        Me.lbl006MEN130F051.Size = New System.Drawing.Size(84, 20)
        Me.lbl006MEN130F051.TabIndex = 0
        Me.lbl006MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl002MEN130F051
        '
        Me.lbl002MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl002MEN130F051.Location = New System.Drawing.Point(192, 11)
        Me.lbl002MEN130F051.Name = "lbl002MEN130F051"
        Me.lbl002MEN130F051.Size = New System.Drawing.Size(84, 20)
        Me.lbl002MEN130F051.TabIndex = 0
        Me.lbl002MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tpg113MEN130F051
        '
        Me.tpg113MEN130F051.BackColor = System.Drawing.SystemColors.Control
        Me.tpg113MEN130F051.Controls.Add(Me.lbl105MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl115MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl114MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl113MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl112MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl111MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl110MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl109MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl108MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.btn107MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl106MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl104MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl103MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl102MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl101MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl100MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl099MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl098MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl097MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.btn096MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl095MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl093MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl092MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl091MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl090MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl089MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl088MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl087MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl086MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.btn085MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl084MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl082MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl081MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl080MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl079MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl078MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl077MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl076MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl075MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.btn074MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl073MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl071MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl070MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl069MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl068MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl059MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl067MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl066MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl065MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl064MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.btn063MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl062MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl060MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl058MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl057MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl056MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl055MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl094MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl083MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl072MEN130F051)
        Me.tpg113MEN130F051.Controls.Add(Me.lbl061MEN130F051)
        Me.tpg113MEN130F051.Location = New System.Drawing.Point(4, 25)
        Me.tpg113MEN130F051.Name = "tpg113MEN130F051"
        Me.tpg113MEN130F051.Padding = New System.Windows.Forms.Padding(3)
        Me.tpg113MEN130F051.Size = New System.Drawing.Size(912, 310)
        Me.tpg113MEN130F051.TabIndex = 0
        Me.tpg113MEN130F051.Text = "　　  手術　 　"
        '
        'lbl105MEN130F051
        '
        Me.lbl105MEN130F051.AutoEllipsis = True
        Me.lbl105MEN130F051.Location = New System.Drawing.Point(16, 238)
        Me.lbl105MEN130F051.Name = "lbl105MEN130F051"
        Me.lbl105MEN130F051.Size = New System.Drawing.Size(42, 20)
        Me.lbl105MEN130F051.TabIndex = 0
        Me.lbl105MEN130F051.Text = "５"
        Me.lbl105MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl115MEN130F051
        '
        Me.lbl115MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl115MEN130F051.Location = New System.Drawing.Point(762, 260)
        Me.lbl115MEN130F051.Name = "lbl115MEN130F051"
        Me.lbl115MEN130F051.Size = New System.Drawing.Size(101, 20)
        Me.lbl115MEN130F051.TabIndex = 0
        Me.lbl115MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl114MEN130F051
        '
        Me.lbl114MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl114MEN130F051.Location = New System.Drawing.Point(710, 260)
        Me.lbl114MEN130F051.Name = "lbl114MEN130F051"
        Me.lbl114MEN130F051.Size = New System.Drawing.Size(50, 20)
        Me.lbl114MEN130F051.TabIndex = 0
        Me.lbl114MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl113MEN130F051
        '
        Me.lbl113MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl113MEN130F051.Location = New System.Drawing.Point(604, 260)
        Me.lbl113MEN130F051.Name = "lbl113MEN130F051"
        Me.lbl113MEN130F051.Size = New System.Drawing.Size(101, 20)
        Me.lbl113MEN130F051.TabIndex = 0
        Me.lbl113MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl112MEN130F051
        '
        Me.lbl112MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl112MEN130F051.Location = New System.Drawing.Point(551, 260)
        Me.lbl112MEN130F051.Name = "lbl112MEN130F051"
        Me.lbl112MEN130F051.Size = New System.Drawing.Size(50, 20)
        Me.lbl112MEN130F051.TabIndex = 0
        Me.lbl112MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl111MEN130F051
        '
        Me.lbl111MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl111MEN130F051.Location = New System.Drawing.Point(443, 260)
        Me.lbl111MEN130F051.Name = "lbl111MEN130F051"
        Me.lbl111MEN130F051.Size = New System.Drawing.Size(101, 20)
        Me.lbl111MEN130F051.TabIndex = 0
        Me.lbl111MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl110MEN130F051
        '
        Me.lbl110MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl110MEN130F051.Location = New System.Drawing.Point(390, 260)
        Me.lbl110MEN130F051.Name = "lbl110MEN130F051"
        Me.lbl110MEN130F051.Size = New System.Drawing.Size(50, 20)
        Me.lbl110MEN130F051.TabIndex = 0
        Me.lbl110MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl109MEN130F051
        '
        Me.lbl109MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl109MEN130F051.Location = New System.Drawing.Point(260, 260)
        Me.lbl109MEN130F051.Name = "lbl109MEN130F051"
        Me.lbl109MEN130F051.Size = New System.Drawing.Size(124, 20)
        Me.lbl109MEN130F051.TabIndex = 0
        Me.lbl109MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl108MEN130F051
        '
        Me.lbl108MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl108MEN130F051.Location = New System.Drawing.Point(161, 260)
        Me.lbl108MEN130F051.Name = "lbl108MEN130F051"
        Me.lbl108MEN130F051.Size = New System.Drawing.Size(93, 20)
        Me.lbl108MEN130F051.TabIndex = 0
        Me.lbl108MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn107MEN130F051
        '
        Me.btn107MEN130F051.Location = New System.Drawing.Point(869, 235)
        Me.btn107MEN130F051.Name = "btn107MEN130F051"
        Me.btn107MEN130F051.Size = New System.Drawing.Size(23, 23)
        Me.btn107MEN130F051.TabIndex = 0
        Me.btn107MEN130F051.UseVisualStyleBackColor = True
        '
        'lbl106MEN130F051
        '
        Me.lbl106MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl106MEN130F051.Location = New System.Drawing.Point(64, 238)
        Me.lbl106MEN130F051.Name = "lbl106MEN130F051"
        Me.lbl106MEN130F051.Size = New System.Drawing.Size(799, 20)
        Me.lbl106MEN130F051.TabIndex = 0
        Me.lbl106MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl104MEN130F051
        '
        Me.lbl104MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl104MEN130F051.Location = New System.Drawing.Point(762, 212)
        Me.lbl104MEN130F051.Name = "lbl104MEN130F051"
        Me.lbl104MEN130F051.Size = New System.Drawing.Size(101, 20)
        Me.lbl104MEN130F051.TabIndex = 0
        Me.lbl104MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl103MEN130F051
        '
        Me.lbl103MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl103MEN130F051.Location = New System.Drawing.Point(710, 212)
        Me.lbl103MEN130F051.Name = "lbl103MEN130F051"
        Me.lbl103MEN130F051.Size = New System.Drawing.Size(50, 20)
        Me.lbl103MEN130F051.TabIndex = 0
        Me.lbl103MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl102MEN130F051
        '
        Me.lbl102MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl102MEN130F051.Location = New System.Drawing.Point(604, 212)
        Me.lbl102MEN130F051.Name = "lbl102MEN130F051"
        Me.lbl102MEN130F051.Size = New System.Drawing.Size(101, 20)
        Me.lbl102MEN130F051.TabIndex = 0
        Me.lbl102MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl101MEN130F051
        '
        Me.lbl101MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl101MEN130F051.Location = New System.Drawing.Point(551, 212)
        Me.lbl101MEN130F051.Name = "lbl101MEN130F051"
        Me.lbl101MEN130F051.Size = New System.Drawing.Size(50, 20)
        Me.lbl101MEN130F051.TabIndex = 0
        Me.lbl101MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl100MEN130F051
        '
        Me.lbl100MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl100MEN130F051.Location = New System.Drawing.Point(443, 212)
        Me.lbl100MEN130F051.Name = "lbl100MEN130F051"
        Me.lbl100MEN130F051.Size = New System.Drawing.Size(101, 20)
        Me.lbl100MEN130F051.TabIndex = 0
        Me.lbl100MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl099MEN130F051
        '
        Me.lbl099MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl099MEN130F051.Location = New System.Drawing.Point(390, 212)
        Me.lbl099MEN130F051.Name = "lbl099MEN130F051"
        Me.lbl099MEN130F051.Size = New System.Drawing.Size(50, 20)
        Me.lbl099MEN130F051.TabIndex = 0
        Me.lbl099MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl098MEN130F051
        '
        Me.lbl098MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl098MEN130F051.Location = New System.Drawing.Point(260, 212)
        Me.lbl098MEN130F051.Name = "lbl098MEN130F051"
        Me.lbl098MEN130F051.Size = New System.Drawing.Size(124, 20)
        Me.lbl098MEN130F051.TabIndex = 0
        Me.lbl098MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl097MEN130F051
        '
        Me.lbl097MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl097MEN130F051.Location = New System.Drawing.Point(161, 212)
        Me.lbl097MEN130F051.Name = "lbl097MEN130F051"
        Me.lbl097MEN130F051.Size = New System.Drawing.Size(93, 20)
        Me.lbl097MEN130F051.TabIndex = 0
        Me.lbl097MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn096MEN130F051
        '
        Me.btn096MEN130F051.Location = New System.Drawing.Point(869, 187)
        Me.btn096MEN130F051.Name = "btn096MEN130F051"
        Me.btn096MEN130F051.Size = New System.Drawing.Size(23, 23)
        Me.btn096MEN130F051.TabIndex = 0
        Me.btn096MEN130F051.UseVisualStyleBackColor = True
        '
        'lbl095MEN130F051
        '
        Me.lbl095MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl095MEN130F051.Location = New System.Drawing.Point(64, 190)
        Me.lbl095MEN130F051.Name = "lbl095MEN130F051"
        Me.lbl095MEN130F051.Size = New System.Drawing.Size(799, 20)
        Me.lbl095MEN130F051.TabIndex = 0
        Me.lbl095MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl093MEN130F051
        '
        Me.lbl093MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl093MEN130F051.Location = New System.Drawing.Point(762, 165)
        Me.lbl093MEN130F051.Name = "lbl093MEN130F051"
        Me.lbl093MEN130F051.Size = New System.Drawing.Size(101, 20)
        Me.lbl093MEN130F051.TabIndex = 0
        Me.lbl093MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl092MEN130F051
        '
        Me.lbl092MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl092MEN130F051.Location = New System.Drawing.Point(710, 165)
        Me.lbl092MEN130F051.Name = "lbl092MEN130F051"
        Me.lbl092MEN130F051.Size = New System.Drawing.Size(50, 20)
        Me.lbl092MEN130F051.TabIndex = 0
        Me.lbl092MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl091MEN130F051
        '
        Me.lbl091MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl091MEN130F051.Location = New System.Drawing.Point(604, 165)
        Me.lbl091MEN130F051.Name = "lbl091MEN130F051"
        Me.lbl091MEN130F051.Size = New System.Drawing.Size(101, 20)
        Me.lbl091MEN130F051.TabIndex = 0
        Me.lbl091MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl090MEN130F051
        '
        Me.lbl090MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl090MEN130F051.Location = New System.Drawing.Point(551, 165)
        Me.lbl090MEN130F051.Name = "lbl090MEN130F051"
        Me.lbl090MEN130F051.Size = New System.Drawing.Size(50, 20)
        Me.lbl090MEN130F051.TabIndex = 0
        Me.lbl090MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl089MEN130F051
        '
        Me.lbl089MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl089MEN130F051.Location = New System.Drawing.Point(443, 165)
        Me.lbl089MEN130F051.Name = "lbl089MEN130F051"
        Me.lbl089MEN130F051.Size = New System.Drawing.Size(101, 20)
        Me.lbl089MEN130F051.TabIndex = 0
        Me.lbl089MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl088MEN130F051
        '
        Me.lbl088MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl088MEN130F051.Location = New System.Drawing.Point(390, 165)
        Me.lbl088MEN130F051.Name = "lbl088MEN130F051"
        Me.lbl088MEN130F051.Size = New System.Drawing.Size(50, 20)
        Me.lbl088MEN130F051.TabIndex = 0
        Me.lbl088MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl087MEN130F051
        '
        Me.lbl087MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl087MEN130F051.Location = New System.Drawing.Point(260, 165)
        Me.lbl087MEN130F051.Name = "lbl087MEN130F051"
        Me.lbl087MEN130F051.Size = New System.Drawing.Size(124, 20)
        Me.lbl087MEN130F051.TabIndex = 0
        Me.lbl087MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl086MEN130F051
        '
        Me.lbl086MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl086MEN130F051.Location = New System.Drawing.Point(161, 165)
        Me.lbl086MEN130F051.Name = "lbl086MEN130F051"
        Me.lbl086MEN130F051.Size = New System.Drawing.Size(93, 20)
        Me.lbl086MEN130F051.TabIndex = 0
        Me.lbl086MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn085MEN130F051
        '
        Me.btn085MEN130F051.Location = New System.Drawing.Point(869, 140)
        Me.btn085MEN130F051.Name = "btn085MEN130F051"
        Me.btn085MEN130F051.Size = New System.Drawing.Size(23, 23)
        Me.btn085MEN130F051.TabIndex = 0
        Me.btn085MEN130F051.UseVisualStyleBackColor = True
        '
        'lbl084MEN130F051
        '
        Me.lbl084MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl084MEN130F051.Location = New System.Drawing.Point(64, 143)
        Me.lbl084MEN130F051.Name = "lbl084MEN130F051"
        Me.lbl084MEN130F051.Size = New System.Drawing.Size(799, 20)
        Me.lbl084MEN130F051.TabIndex = 0
        Me.lbl084MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl082MEN130F051
        '
        Me.lbl082MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl082MEN130F051.Location = New System.Drawing.Point(762, 118)
        Me.lbl082MEN130F051.Name = "lbl082MEN130F051"
        Me.lbl082MEN130F051.Size = New System.Drawing.Size(101, 20)
        Me.lbl082MEN130F051.TabIndex = 0
        Me.lbl082MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl081MEN130F051
        '
        Me.lbl081MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl081MEN130F051.Location = New System.Drawing.Point(710, 118)
        Me.lbl081MEN130F051.Name = "lbl081MEN130F051"
        Me.lbl081MEN130F051.Size = New System.Drawing.Size(50, 20)
        Me.lbl081MEN130F051.TabIndex = 0
        Me.lbl081MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl080MEN130F051
        '
        Me.lbl080MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl080MEN130F051.Location = New System.Drawing.Point(604, 118)
        Me.lbl080MEN130F051.Name = "lbl080MEN130F051"
        Me.lbl080MEN130F051.Size = New System.Drawing.Size(101, 20)
        Me.lbl080MEN130F051.TabIndex = 0
        Me.lbl080MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl079MEN130F051
        '
        Me.lbl079MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl079MEN130F051.Location = New System.Drawing.Point(551, 118)
        Me.lbl079MEN130F051.Name = "lbl079MEN130F051"
        Me.lbl079MEN130F051.Size = New System.Drawing.Size(50, 20)
        Me.lbl079MEN130F051.TabIndex = 0
        Me.lbl079MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl078MEN130F051
        '
        Me.lbl078MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl078MEN130F051.Location = New System.Drawing.Point(443, 118)
        Me.lbl078MEN130F051.Name = "lbl078MEN130F051"
        Me.lbl078MEN130F051.Size = New System.Drawing.Size(101, 20)
        Me.lbl078MEN130F051.TabIndex = 0
        Me.lbl078MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl077MEN130F051
        '
        Me.lbl077MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl077MEN130F051.Location = New System.Drawing.Point(390, 118)
        Me.lbl077MEN130F051.Name = "lbl077MEN130F051"
        Me.lbl077MEN130F051.Size = New System.Drawing.Size(50, 20)
        Me.lbl077MEN130F051.TabIndex = 0
        Me.lbl077MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl076MEN130F051
        '
        Me.lbl076MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl076MEN130F051.Location = New System.Drawing.Point(260, 118)
        Me.lbl076MEN130F051.Name = "lbl076MEN130F051"
        Me.lbl076MEN130F051.Size = New System.Drawing.Size(124, 20)
        Me.lbl076MEN130F051.TabIndex = 0
        Me.lbl076MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl075MEN130F051
        '
        Me.lbl075MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl075MEN130F051.Location = New System.Drawing.Point(161, 118)
        Me.lbl075MEN130F051.Name = "lbl075MEN130F051"
        Me.lbl075MEN130F051.Size = New System.Drawing.Size(93, 20)
        Me.lbl075MEN130F051.TabIndex = 0
        Me.lbl075MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn074MEN130F051
        '
        Me.btn074MEN130F051.Location = New System.Drawing.Point(869, 93)
        Me.btn074MEN130F051.Name = "btn074MEN130F051"
        Me.btn074MEN130F051.Size = New System.Drawing.Size(23, 23)
        Me.btn074MEN130F051.TabIndex = 0
        Me.btn074MEN130F051.UseVisualStyleBackColor = True
        '
        'lbl073MEN130F051
        '
        Me.lbl073MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl073MEN130F051.Location = New System.Drawing.Point(64, 96)
        Me.lbl073MEN130F051.Name = "lbl073MEN130F051"
        Me.lbl073MEN130F051.Size = New System.Drawing.Size(799, 20)
        Me.lbl073MEN130F051.TabIndex = 0
        Me.lbl073MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl071MEN130F051
        '
        Me.lbl071MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl071MEN130F051.Location = New System.Drawing.Point(762, 71)
        Me.lbl071MEN130F051.Name = "lbl071MEN130F051"
        Me.lbl071MEN130F051.Size = New System.Drawing.Size(101, 20)
        Me.lbl071MEN130F051.TabIndex = 0
        Me.lbl071MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl070MEN130F051
        '
        Me.lbl070MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl070MEN130F051.Location = New System.Drawing.Point(710, 71)
        Me.lbl070MEN130F051.Name = "lbl070MEN130F051"
        Me.lbl070MEN130F051.Size = New System.Drawing.Size(50, 20)
        Me.lbl070MEN130F051.TabIndex = 0
        Me.lbl070MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl069MEN130F051
        '
        Me.lbl069MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl069MEN130F051.Location = New System.Drawing.Point(604, 71)
        Me.lbl069MEN130F051.Name = "lbl069MEN130F051"
        Me.lbl069MEN130F051.Size = New System.Drawing.Size(101, 20)
        Me.lbl069MEN130F051.TabIndex = 0
        Me.lbl069MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl068MEN130F051
        '
        Me.lbl068MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl068MEN130F051.Location = New System.Drawing.Point(551, 71)
        Me.lbl068MEN130F051.Name = "lbl068MEN130F051"
        Me.lbl068MEN130F051.Size = New System.Drawing.Size(50, 20)
        Me.lbl068MEN130F051.TabIndex = 0
        Me.lbl068MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl059MEN130F051
        '
        Me.lbl059MEN130F051.AutoEllipsis = True
        Me.lbl059MEN130F051.Location = New System.Drawing.Point(552, 23)
        Me.lbl059MEN130F051.Name = "lbl059MEN130F051"
        Me.lbl059MEN130F051.Size = New System.Drawing.Size(155, 17)
        Me.lbl059MEN130F051.TabIndex = 0
        Me.lbl059MEN130F051.Text = "手術側数"
        Me.lbl059MEN130F051.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl067MEN130F051
        '
        Me.lbl067MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl067MEN130F051.Location = New System.Drawing.Point(443, 71)
        Me.lbl067MEN130F051.Name = "lbl067MEN130F051"
        Me.lbl067MEN130F051.Size = New System.Drawing.Size(101, 20)
        Me.lbl067MEN130F051.TabIndex = 0
        Me.lbl067MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl066MEN130F051
        '
        Me.lbl066MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl066MEN130F051.Location = New System.Drawing.Point(390, 71)
        Me.lbl066MEN130F051.Name = "lbl066MEN130F051"
        Me.lbl066MEN130F051.Size = New System.Drawing.Size(50, 20)
        Me.lbl066MEN130F051.TabIndex = 0
        Me.lbl066MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl065MEN130F051
        '
        Me.lbl065MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl065MEN130F051.Location = New System.Drawing.Point(260, 71)
        Me.lbl065MEN130F051.Name = "lbl065MEN130F051"
        Me.lbl065MEN130F051.Size = New System.Drawing.Size(124, 20)
        Me.lbl065MEN130F051.TabIndex = 0
        Me.lbl065MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl064MEN130F051
        '
        Me.lbl064MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl064MEN130F051.Location = New System.Drawing.Point(161, 71)
        Me.lbl064MEN130F051.Name = "lbl064MEN130F051"
        Me.lbl064MEN130F051.Size = New System.Drawing.Size(93, 20)
        Me.lbl064MEN130F051.TabIndex = 0
        Me.lbl064MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn063MEN130F051
        '
        Me.btn063MEN130F051.Location = New System.Drawing.Point(869, 46)
        Me.btn063MEN130F051.Name = "btn063MEN130F051"
        Me.btn063MEN130F051.Size = New System.Drawing.Size(23, 23)
        Me.btn063MEN130F051.TabIndex = 0
        Me.btn063MEN130F051.UseVisualStyleBackColor = True
        '
        'lbl062MEN130F051
        '
        Me.lbl062MEN130F051.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl062MEN130F051.Location = New System.Drawing.Point(64, 49)
        Me.lbl062MEN130F051.Name = "lbl062MEN130F051"
        Me.lbl062MEN130F051.Size = New System.Drawing.Size(799, 20)
        Me.lbl062MEN130F051.TabIndex = 0
        Me.lbl062MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl060MEN130F051
        '
        Me.lbl060MEN130F051.AutoEllipsis = True
        Me.lbl060MEN130F051.Location = New System.Drawing.Point(714, 23)
        Me.lbl060MEN130F051.Name = "lbl060MEN130F051"
        Me.lbl060MEN130F051.Size = New System.Drawing.Size(149, 17)
        Me.lbl060MEN130F051.TabIndex = 0
        Me.lbl060MEN130F051.Text = "麻酔"
        Me.lbl060MEN130F051.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl058MEN130F051
        '
        Me.lbl058MEN130F051.AutoEllipsis = True
        Me.lbl058MEN130F051.Location = New System.Drawing.Point(387, 23)
        Me.lbl058MEN130F051.Name = "lbl058MEN130F051"
        Me.lbl058MEN130F051.Size = New System.Drawing.Size(158, 17)
        Me.lbl058MEN130F051.TabIndex = 0
        Me.lbl058MEN130F051.Text = "手術回数"
        Me.lbl058MEN130F051.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl057MEN130F051
        '
        Me.lbl057MEN130F051.AutoEllipsis = True
        Me.lbl057MEN130F051.Location = New System.Drawing.Point(259, 23)
        Me.lbl057MEN130F051.Name = "lbl057MEN130F051"
        Me.lbl057MEN130F051.Size = New System.Drawing.Size(124, 17)
        Me.lbl057MEN130F051.TabIndex = 0
        Me.lbl057MEN130F051.Text = "点数表コード"
        Me.lbl057MEN130F051.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl056MEN130F051
        '
        Me.lbl056MEN130F051.AutoEllipsis = True
        Me.lbl056MEN130F051.Location = New System.Drawing.Point(159, 23)
        Me.lbl056MEN130F051.Name = "lbl056MEN130F051"
        Me.lbl056MEN130F051.Size = New System.Drawing.Size(94, 17)
        Me.lbl056MEN130F051.TabIndex = 0
        Me.lbl056MEN130F051.Text = "実施日"
        Me.lbl056MEN130F051.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'lbl055MEN130F051
        '
        Me.lbl055MEN130F051.AutoEllipsis = True
        Me.lbl055MEN130F051.Location = New System.Drawing.Point(64, 23)
        Me.lbl055MEN130F051.Name = "lbl055MEN130F051"
        Me.lbl055MEN130F051.Size = New System.Drawing.Size(67, 17)
        Me.lbl055MEN130F051.TabIndex = 0
        Me.lbl055MEN130F051.Text = "手術名"
        '
        'lbl094MEN130F051
        '
        Me.lbl094MEN130F051.AutoEllipsis = True
        Me.lbl094MEN130F051.Location = New System.Drawing.Point(16, 190)
        Me.lbl094MEN130F051.Name = "lbl094MEN130F051"
        Me.lbl094MEN130F051.Size = New System.Drawing.Size(42, 20)
        Me.lbl094MEN130F051.TabIndex = 0
        Me.lbl094MEN130F051.Text = "４"
        Me.lbl094MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl083MEN130F051
        '
        Me.lbl083MEN130F051.AutoEllipsis = True
        Me.lbl083MEN130F051.Location = New System.Drawing.Point(16, 143)
        Me.lbl083MEN130F051.Name = "lbl083MEN130F051"
        Me.lbl083MEN130F051.Size = New System.Drawing.Size(42, 20)
        Me.lbl083MEN130F051.TabIndex = 0
        Me.lbl083MEN130F051.Text = "３"
        Me.lbl083MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl072MEN130F051
        '
        Me.lbl072MEN130F051.AutoEllipsis = True
        Me.lbl072MEN130F051.Location = New System.Drawing.Point(16, 96)
        Me.lbl072MEN130F051.Name = "lbl072MEN130F051"
        Me.lbl072MEN130F051.Size = New System.Drawing.Size(42, 20)
        Me.lbl072MEN130F051.TabIndex = 0
        Me.lbl072MEN130F051.Text = "２"
        Me.lbl072MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl061MEN130F051
        '
        Me.lbl061MEN130F051.AutoEllipsis = True
        Me.lbl061MEN130F051.Location = New System.Drawing.Point(16, 49)
        Me.lbl061MEN130F051.Name = "lbl061MEN130F051"
        Me.lbl061MEN130F051.Size = New System.Drawing.Size(42, 20)
        Me.lbl061MEN130F051.TabIndex = 0
        Me.lbl061MEN130F051.Text = "１"
        Me.lbl061MEN130F051.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn166MEN130F050
        '
        Me.btn166MEN130F050.BackColor = System.Drawing.SystemColors.Control
        Me.btn166MEN130F050.Location = New System.Drawing.Point(740, 7)
        Me.btn166MEN130F050.Name = "btn166MEN130F050"
        Me.btn166MEN130F050.Size = New System.Drawing.Size(85, 40)
        Me.btn166MEN130F050.TabIndex = 0
        Me.btn166MEN130F050.TabStop = False
        Me.btn166MEN130F050.Text = "自動収集"
        Me.btn166MEN130F050.UseVisualStyleBackColor = True
        '
        'MEN130F051
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(937, 451)
        Me.Controls.Add(Me.tab111MEN130F051)
        Me.Name = "MEN130F051"
        CType(Me, System.Windows.Forms.Form).Text = HSP_TITLE
        Me.Title = HSP_TITLE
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
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.tab111MEN130F051, 0)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab111MEN130F051.ResumeLayout(False)
        Me.tpg112MEN130F051.ResumeLayout(False)
        Me.tpg113MEN130F051.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
