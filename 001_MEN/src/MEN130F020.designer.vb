Partial Class MEN130F020
    Inherits MEN.MEN000F030

    'メソッドは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tab001MEN130F020 = New System.Windows.Forms.TabControl
        Me.tpg002MEN130F020 = New System.Windows.Forms.TabPage
        Me.lbl015MEN130F020 = New System.Windows.Forms.Label
        Me.cmb014MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl013MEN130F020 = New System.Windows.Forms.Label
        Me.lbl012MEN130F020 = New System.Windows.Forms.Label
        Me.cmb011MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl010MEN130F020 = New System.Windows.Forms.Label
        Me.lbl009MEN130F020 = New System.Windows.Forms.Label
        Me.cmb008MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl007MEN130F020 = New System.Windows.Forms.Label
        Me.lbl006MEN130F020 = New System.Windows.Forms.Label
        Me.cmb005MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl004MEN130F020 = New System.Windows.Forms.Label
        Me.lbl003MEN130F020 = New System.Windows.Forms.Label
        Me.spc181MEN130F020 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.lin164MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin163MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin162MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin161MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin160MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin159MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin158MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.rct157MEN130F020 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.tpg016MEN130F020 = New System.Windows.Forms.TabPage
        Me.btn120MEN130F020 = New System.Windows.Forms.Button
        Me.num119MEN130F020 = New XCM.BT_Number
        Me.lbl118MEN130F020 = New System.Windows.Forms.Label
        Me.lbl117MEN130F020 = New System.Windows.Forms.Label
        Me.num116MEN130F020 = New XCM.BT_Number
        Me.lbl115MEN130F020 = New System.Windows.Forms.Label
        Me.lbl114MEN130F020 = New System.Windows.Forms.Label
        Me.num113MEN130F020 = New XCM.BT_Number
        Me.lbl112MEN130F020 = New System.Windows.Forms.Label
        Me.lbl111MEN130F020 = New System.Windows.Forms.Label
        Me.cmb110MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl109MEN130F020 = New System.Windows.Forms.Label
        Me.num108MEN130F020 = New XCM.BT_Number
        Me.lbl107MEN130F020 = New System.Windows.Forms.Label
        Me.lbl106MEN130F020 = New System.Windows.Forms.Label
        Me.cmb105MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl104MEN130F020 = New System.Windows.Forms.Label
        Me.lbl103MEN130F020 = New System.Windows.Forms.Label
        Me.cmb102MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl101MEN130F020 = New System.Windows.Forms.Label
        Me.lbl100MEN130F020 = New System.Windows.Forms.Label
        Me.cmb099MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl098MEN130F020 = New System.Windows.Forms.Label
        Me.lbl097MEN130F020 = New System.Windows.Forms.Label
        Me.cmb096MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl095MEN130F020 = New System.Windows.Forms.Label
        Me.lbl094MEN130F020 = New System.Windows.Forms.Label
        Me.cmb093MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl092MEN130F020 = New System.Windows.Forms.Label
        Me.lbl091MEN130F020 = New System.Windows.Forms.Label
        Me.num090MEN130F020 = New XCM.BT_Number
        Me.lbl089MEN130F020 = New System.Windows.Forms.Label
        Me.lbl088MEN130F020 = New System.Windows.Forms.Label
        Me.num087MEN130F020 = New XCM.BT_Number
        Me.lbl086MEN130F020 = New System.Windows.Forms.Label
        Me.txt085MEN130F020 = New XCM.BT_TextBox
        Me.lbl084MEN130F020 = New System.Windows.Forms.Label
        Me.txt083MEN130F020 = New XCM.BT_TextBox
        Me.lbl082MEN130F020 = New System.Windows.Forms.Label
        Me.num081MEN130F020 = New XCM.BT_Number
        Me.lbl080MEN130F020 = New System.Windows.Forms.Label
        Me.cmb079MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl078MEN130F020 = New System.Windows.Forms.Label
        Me.cmb077MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl076MEN130F020 = New System.Windows.Forms.Label
        Me.lbl075MEN130F020 = New System.Windows.Forms.Label
        Me.cmb074MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl073MEN130F020 = New System.Windows.Forms.Label
        Me.lbl071MEN130F020 = New System.Windows.Forms.Label
        Me.txt070MEN130F020 = New XCM.BT_TextBox
        Me.lbl069MEN130F020 = New System.Windows.Forms.Label
        Me.lbl068MEN130F020 = New System.Windows.Forms.Label
        Me.cmb067MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl066MEN130F020 = New System.Windows.Forms.Label
        Me.lbl065MEN130F020 = New System.Windows.Forms.Label
        Me.cmb064MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl063MEN130F020 = New System.Windows.Forms.Label
        Me.lbl062MEN130F020 = New System.Windows.Forms.Label
        Me.cmb061MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl060MEN130F020 = New System.Windows.Forms.Label
        Me.lbl059MEN130F020 = New System.Windows.Forms.Label
        Me.cmb058MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl057MEN130F020 = New System.Windows.Forms.Label
        Me.lbl056MEN130F020 = New System.Windows.Forms.Label
        Me.cmb055MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl054MEN130F020 = New System.Windows.Forms.Label
        Me.lbl053MEN130F020 = New System.Windows.Forms.Label
        Me.cmb052MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl051MEN130F020 = New System.Windows.Forms.Label
        Me.cmb050MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl049MEN130F020 = New System.Windows.Forms.Label
        Me.cmb048MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl047MEN130F020 = New System.Windows.Forms.Label
        Me.cmb046MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl045MEN130F020 = New System.Windows.Forms.Label
        Me.cmb044MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl043MEN130F020 = New System.Windows.Forms.Label
        Me.lbl042MEN130F020 = New System.Windows.Forms.Label
        Me.cmb041MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl040MEN130F020 = New System.Windows.Forms.Label
        Me.lbl039MEN130F020 = New System.Windows.Forms.Label
        Me.cmb038MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl037MEN130F020 = New System.Windows.Forms.Label
        Me.txt036MEN130F020 = New XCM.BT_TextBox
        Me.btn035MEN130F020 = New System.Windows.Forms.Button
        Me.txt034MEN130F020 = New XCM.BT_TextBox
        Me.btn033MEN130F020 = New System.Windows.Forms.Button
        Me.txt032MEN130F020 = New XCM.BT_TextBox
        Me.lbl031MEN130F020 = New System.Windows.Forms.Label
        Me.txt030MEN130F020 = New XCM.BT_TextBox
        Me.lbl029MEN130F020 = New System.Windows.Forms.Label
        Me.num028MEN130F020 = New XCM.BT_Number
        Me.lbl027MEN130F020 = New System.Windows.Forms.Label
        Me.num026MEN130F020 = New XCM.BT_Number
        Me.lbl025MEN130F020 = New System.Windows.Forms.Label
        Me.lbl024MEN130F020 = New System.Windows.Forms.Label
        Me.num023MEN130F020 = New XCM.BT_Number
        Me.lbl022MEN130F020 = New System.Windows.Forms.Label
        Me.lbl021MEN130F020 = New System.Windows.Forms.Label
        Me.cmb020MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl019MEN130F020 = New System.Windows.Forms.Label
        Me.lbl018MEN130F020 = New System.Windows.Forms.Label
        Me.lbl017MEN130F020 = New System.Windows.Forms.Label
        Me.spc182MEN130F020 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.lin172MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin171MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin170MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin169MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin168MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin167MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin166MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.rct165MEN130F020 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.tpg121MEN130F020 = New System.Windows.Forms.TabPage
        Me.btn156MEN130F020 = New System.Windows.Forms.Button
        Me.lbl155MEN130F020 = New System.Windows.Forms.Label
        Me.cmb154MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl153MEN130F020 = New System.Windows.Forms.Label
        Me.lbl152MEN130F020 = New System.Windows.Forms.Label
        Me.cmb151MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl150MEN130F020 = New System.Windows.Forms.Label
        Me.cmb149MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl148MEN130F020 = New System.Windows.Forms.Label
        Me.cmb147MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl146MEN130F020 = New System.Windows.Forms.Label
        Me.cmb145MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl144MEN130F020 = New System.Windows.Forms.Label
        Me.cmb143MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl142MEN130F020 = New System.Windows.Forms.Label
        Me.cmb141MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl140MEN130F020 = New System.Windows.Forms.Label
        Me.cmb139MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl138MEN130F020 = New System.Windows.Forms.Label
        Me.lbl137MEN130F020 = New System.Windows.Forms.Label
        Me.num136MEN130F020 = New XCM.BT_Number
        Me.lbl135MEN130F020 = New System.Windows.Forms.Label
        Me.lbl134MEN130F020 = New System.Windows.Forms.Label
        Me.num133MEN130F020 = New XCM.BT_Number
        Me.lbl132MEN130F020 = New System.Windows.Forms.Label
        Me.txt131MEN130F020 = New XCM.BT_TextBox
        Me.lbl130MEN130F020 = New System.Windows.Forms.Label
        Me.lbl129MEN130F020 = New System.Windows.Forms.Label
        Me.cmb128MEN130F020 = New XCM.BT_MultiComboBox
        Me.lbl127MEN130F020 = New System.Windows.Forms.Label
        Me.txt126MEN130F020 = New XCM.BT_TextBox
        Me.lbl125MEN130F020 = New System.Windows.Forms.Label
        Me.num124MEN130F020 = New XCM.BT_Number
        Me.lbl123MEN130F020 = New System.Windows.Forms.Label
        Me.lbl122MEN130F020 = New System.Windows.Forms.Label
        Me.spc183MEN130F020 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer
        Me.lin180MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin179MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin178MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin177MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin176MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin175MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.lin174MEN130F020 = New Microsoft.VisualBasic.PowerPacks.LineShape
        Me.rct173MEN130F020 = New Microsoft.VisualBasic.PowerPacks.RectangleShape
        Me.txt072MEN130F020 = New XCM.BT_TextBox
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab001MEN130F020.SuspendLayout()
        Me.tpg002MEN130F020.SuspendLayout()
        Me.tpg016MEN130F020.SuspendLayout()
        Me.tpg121MEN130F020.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001MEN000F020
        '
        Me.pnl001MEN000F020.Size = New System.Drawing.Size(1188, 55)
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(1190, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(321, 35)
        Me.lbl002MEN000F010.Text = "D P C 2 0 0 8 登 録"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(321, 35)
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(1977, 4)
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(1977, 29)
        '
        'btn006MEN000F010
        '
        Me.btn006MEN000F010.Location = New System.Drawing.Point(1737, 123)
        '
        'btn007MEN000F010
        '
        Me.btn007MEN000F010.Location = New System.Drawing.Point(1827, 123)
        '
        'btn008MEN000F010
        '
        Me.btn008MEN000F010.Location = New System.Drawing.Point(1917, 123)
        '
        'btn009MEN000F010
        '
        Me.btn009MEN000F010.Location = New System.Drawing.Point(2007, 123)
        '
        'btn010MEN000F010
        '
        Me.btn010MEN000F010.Location = New System.Drawing.Point(2097, 123)
        '
        'btn011MEN000F010
        '
        Me.btn011MEN000F010.Location = New System.Drawing.Point(1557, 169)
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Location = New System.Drawing.Point(1647, 169)
        '
        'btn013MEN000F010
        '
        Me.btn013MEN000F010.Location = New System.Drawing.Point(1737, 169)
        '
        'btn014MEN000F010
        '
        Me.btn014MEN000F010.Location = New System.Drawing.Point(1827, 169)
        '
        'btn015MEN000F010
        '
        Me.btn015MEN000F010.Location = New System.Drawing.Point(1008, 7)
        Me.btn015MEN000F010.Text = "保存" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F7)"
        Me.btn015MEN000F010.Visible = True
        '
        'btn016MEN000F010
        '
        Me.btn016MEN000F010.Location = New System.Drawing.Point(1917, 169)
        '
        'btn017MEN000F010
        '
        Me.btn017MEN000F010.Location = New System.Drawing.Point(2007, 169)
        '
        'btn018MEN000F010
        '
        Me.btn018MEN000F010.CausesValidation = True
        Me.btn018MEN000F010.Location = New System.Drawing.Point(1098, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(2097, 169)
        '
        'tab001MEN130F020
        '
        Me.tab001MEN130F020.Controls.Add(Me.tpg002MEN130F020)
        Me.tab001MEN130F020.Controls.Add(Me.tpg016MEN130F020)
        Me.tab001MEN130F020.Controls.Add(Me.tpg121MEN130F020)
        Me.tab001MEN130F020.Location = New System.Drawing.Point(2, 115)
        Me.tab001MEN130F020.Name = "tab001MEN130F020"
        Me.tab001MEN130F020.SelectedIndex = 0
        Me.tab001MEN130F020.Size = New System.Drawing.Size(1188, 552)
        Me.tab001MEN130F020.TabIndex = 0
        '
        'tpg002MEN130F020
        '
        Me.tpg002MEN130F020.BackColor = System.Drawing.SystemColors.Control
        Me.tpg002MEN130F020.Controls.Add(Me.lbl015MEN130F020)
        Me.tpg002MEN130F020.Controls.Add(Me.cmb014MEN130F020)
        Me.tpg002MEN130F020.Controls.Add(Me.lbl013MEN130F020)
        Me.tpg002MEN130F020.Controls.Add(Me.lbl012MEN130F020)
        Me.tpg002MEN130F020.Controls.Add(Me.cmb011MEN130F020)
        Me.tpg002MEN130F020.Controls.Add(Me.lbl010MEN130F020)
        Me.tpg002MEN130F020.Controls.Add(Me.lbl009MEN130F020)
        Me.tpg002MEN130F020.Controls.Add(Me.cmb008MEN130F020)
        Me.tpg002MEN130F020.Controls.Add(Me.lbl007MEN130F020)
        Me.tpg002MEN130F020.Controls.Add(Me.lbl006MEN130F020)
        Me.tpg002MEN130F020.Controls.Add(Me.cmb005MEN130F020)
        Me.tpg002MEN130F020.Controls.Add(Me.lbl004MEN130F020)
        Me.tpg002MEN130F020.Controls.Add(Me.lbl003MEN130F020)
        Me.tpg002MEN130F020.Controls.Add(Me.spc181MEN130F020)
        Me.tpg002MEN130F020.Location = New System.Drawing.Point(4, 25)
        Me.tpg002MEN130F020.Name = "tpg002MEN130F020"
        Me.tpg002MEN130F020.Size = New System.Drawing.Size(1180, 523)
        Me.tpg002MEN130F020.TabIndex = 0
        Me.tpg002MEN130F020.Text = "　　  DPC　 　　"
        '
        'lbl015MEN130F020
        '
        Me.lbl015MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl015MEN130F020.Location = New System.Drawing.Point(437, 101)
        Me.lbl015MEN130F020.Name = "lbl015MEN130F020"
        Me.lbl015MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl015MEN130F020.TabIndex = 0
        Me.lbl015MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb014MEN130F020
        '
        Me.cmb014MEN130F020.ColWidths = New String() {"2", "20"}
        Me.cmb014MEN130F020.DisplayMember = "OUT_HSP_OUTCOME_CD"
        Me.cmb014MEN130F020.DisplayMemberEx = "OUT_HSP_OUTCOME_NM"
        Me.cmb014MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb014MEN130F020.DropDownWidth = 188
        Me.cmb014MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb014MEN130F020.LinkControl = "lbl015MEN130F020"
        Me.cmb014MEN130F020.Location = New System.Drawing.Point(368, 100)
        Me.cmb014MEN130F020.MaxLength = 2
        Me.cmb014MEN130F020.Name = "cmb014MEN130F020"
        Me.cmb014MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb014MEN130F020.TabIndex = 4
        Me.cmb014MEN130F020.ValueMember = "OUT_HSP_OUTCOME_CD"
        '
        'lbl013MEN130F020
        '
        Me.lbl013MEN130F020.Location = New System.Drawing.Point(8, 103)
        Me.lbl013MEN130F020.Name = "lbl013MEN130F020"
        Me.lbl013MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl013MEN130F020.TabIndex = 0
        Me.lbl013MEN130F020.Text = "退院時転帰"
        '
        'lbl012MEN130F020
        '
        Me.lbl012MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl012MEN130F020.Location = New System.Drawing.Point(437, 77)
        Me.lbl012MEN130F020.Name = "lbl012MEN130F020"
        Me.lbl012MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl012MEN130F020.TabIndex = 0
        Me.lbl012MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb011MEN130F020
        '
        Me.cmb011MEN130F020.ColWidths = New String() {"1", "4"}
        Me.cmb011MEN130F020.DisplayMemberEx = ""
        Me.cmb011MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb011MEN130F020.DropDownWidth = 66
        Me.cmb011MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb011MEN130F020.LinkControl = "lbl012MEN130F020"
        Me.cmb011MEN130F020.Location = New System.Drawing.Point(368, 76)
        Me.cmb011MEN130F020.MaxLength = 1
        Me.cmb011MEN130F020.Name = "cmb011MEN130F020"
        Me.cmb011MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb011MEN130F020.TabIndex = 3
        '
        'lbl010MEN130F020
        '
        Me.lbl010MEN130F020.Location = New System.Drawing.Point(8, 79)
        Me.lbl010MEN130F020.Name = "lbl010MEN130F020"
        Me.lbl010MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl010MEN130F020.TabIndex = 0
        Me.lbl010MEN130F020.Text = "転科の有無"
        '
        'lbl009MEN130F020
        '
        Me.lbl009MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl009MEN130F020.Location = New System.Drawing.Point(437, 53)
        Me.lbl009MEN130F020.Name = "lbl009MEN130F020"
        Me.lbl009MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl009MEN130F020.TabIndex = 0
        Me.lbl009MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb008MEN130F020
        '
        Me.cmb008MEN130F020.ColWidths = New String() {"1", "4"}
        Me.cmb008MEN130F020.DisplayMemberEx = ""
        Me.cmb008MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb008MEN130F020.DropDownWidth = 66
        Me.cmb008MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb008MEN130F020.LinkControl = "lbl009MEN130F020"
        Me.cmb008MEN130F020.Location = New System.Drawing.Point(368, 52)
        Me.cmb008MEN130F020.MaxLength = 1
        Me.cmb008MEN130F020.Name = "cmb008MEN130F020"
        Me.cmb008MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb008MEN130F020.TabIndex = 2
        '
        'lbl007MEN130F020
        '
        Me.lbl007MEN130F020.Location = New System.Drawing.Point(8, 55)
        Me.lbl007MEN130F020.Name = "lbl007MEN130F020"
        Me.lbl007MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl007MEN130F020.TabIndex = 0
        Me.lbl007MEN130F020.Text = "治験実施の有無"
        '
        'lbl006MEN130F020
        '
        Me.lbl006MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl006MEN130F020.Location = New System.Drawing.Point(421, 29)
        Me.lbl006MEN130F020.Name = "lbl006MEN130F020"
        Me.lbl006MEN130F020.Size = New System.Drawing.Size(161, 20)
        Me.lbl006MEN130F020.TabIndex = 0
        Me.lbl006MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb005MEN130F020
        '
        Me.cmb005MEN130F020.ColWidths = New String() {"2", "20"}
        Me.cmb005MEN130F020.DisplayMember = "HSP_AIM_CD"
        Me.cmb005MEN130F020.DisplayMemberEx = "HSP_AIM_NM"
        Me.cmb005MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb005MEN130F020.DropDownWidth = 188
        Me.cmb005MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb005MEN130F020.LinkControl = "lbl006MEN130F020"
        Me.cmb005MEN130F020.Location = New System.Drawing.Point(368, 28)
        Me.cmb005MEN130F020.MaxLength = 2
        Me.cmb005MEN130F020.Name = "cmb005MEN130F020"
        Me.cmb005MEN130F020.Size = New System.Drawing.Size(50, 23)
        Me.cmb005MEN130F020.TabIndex = 1
        Me.cmb005MEN130F020.ValueMember = "HSP_AIM_CD"
        '
        'lbl004MEN130F020
        '
        Me.lbl004MEN130F020.Location = New System.Drawing.Point(8, 31)
        Me.lbl004MEN130F020.Name = "lbl004MEN130F020"
        Me.lbl004MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl004MEN130F020.TabIndex = 0
        Me.lbl004MEN130F020.Text = "入院中の主な診療目的"
        '
        'lbl003MEN130F020
        '
        Me.lbl003MEN130F020.Location = New System.Drawing.Point(8, 7)
        Me.lbl003MEN130F020.Name = "lbl003MEN130F020"
        Me.lbl003MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl003MEN130F020.TabIndex = 0
        Me.lbl003MEN130F020.Text = "項目名"
        '
        'spc181MEN130F020
        '
        Me.spc181MEN130F020.Location = New System.Drawing.Point(0, 0)
        Me.spc181MEN130F020.Margin = New System.Windows.Forms.Padding(0)
        Me.spc181MEN130F020.Name = "spc181MEN130F020"
        Me.spc181MEN130F020.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin164MEN130F020, Me.lin163MEN130F020, Me.lin162MEN130F020, Me.lin161MEN130F020, Me.lin160MEN130F020, Me.lin159MEN130F020, Me.lin158MEN130F020, Me.rct157MEN130F020})
        Me.spc181MEN130F020.Size = New System.Drawing.Size(1180, 523)
        Me.spc181MEN130F020.TabIndex = 0
        Me.spc181MEN130F020.TabStop = False
        '
        'lin164MEN130F020
        '
        Me.lin164MEN130F020.Enabled = False
        Me.lin164MEN130F020.Name = "lin164MEN130F020"
        Me.lin164MEN130F020.X1 = 2
        Me.lin164MEN130F020.X2 = 1176
        Me.lin164MEN130F020.Y1 = 397
        Me.lin164MEN130F020.Y2 = 397
        '
        'lin163MEN130F020
        '
        Me.lin163MEN130F020.Enabled = False
        Me.lin163MEN130F020.Name = "lin163MEN130F020"
        Me.lin163MEN130F020.X1 = 2
        Me.lin163MEN130F020.X2 = 1176
        Me.lin163MEN130F020.Y1 = 273
        Me.lin163MEN130F020.Y2 = 273
        '
        'lin162MEN130F020
        '
        Me.lin162MEN130F020.Enabled = False
        Me.lin162MEN130F020.Name = "lin162MEN130F020"
        Me.lin162MEN130F020.X1 = 2
        Me.lin162MEN130F020.X2 = 1176
        Me.lin162MEN130F020.Y1 = 149
        Me.lin162MEN130F020.Y2 = 149
        '
        'lin161MEN130F020
        '
        Me.lin161MEN130F020.Enabled = False
        Me.lin161MEN130F020.Name = "lin161MEN130F020"
        Me.lin161MEN130F020.X1 = 2
        Me.lin161MEN130F020.X2 = 1176
        Me.lin161MEN130F020.Y1 = 25
        Me.lin161MEN130F020.Y2 = 25
        '
        'lin160MEN130F020
        '
        Me.lin160MEN130F020.Enabled = False
        Me.lin160MEN130F020.Name = "lin160MEN130F020"
        Me.lin160MEN130F020.X1 = 949
        Me.lin160MEN130F020.X2 = 949
        Me.lin160MEN130F020.Y1 = 3
        Me.lin160MEN130F020.Y2 = 521
        '
        'lin159MEN130F020
        '
        Me.lin159MEN130F020.Enabled = False
        Me.lin159MEN130F020.Name = "lin159MEN130F020"
        Me.lin159MEN130F020.X1 = 589
        Me.lin159MEN130F020.X2 = 589
        Me.lin159MEN130F020.Y1 = 3
        Me.lin159MEN130F020.Y2 = 521
        '
        'lin158MEN130F020
        '
        Me.lin158MEN130F020.Enabled = False
        Me.lin158MEN130F020.Name = "lin158MEN130F020"
        Me.lin158MEN130F020.X1 = 362
        Me.lin158MEN130F020.X2 = 362
        Me.lin158MEN130F020.Y1 = 3
        Me.lin158MEN130F020.Y2 = 521
        '
        'rct157MEN130F020
        '
        Me.rct157MEN130F020.Enabled = False
        Me.rct157MEN130F020.Location = New System.Drawing.Point(2, 3)
        Me.rct157MEN130F020.Name = "rct157MEN130F020"
        Me.rct157MEN130F020.Size = New System.Drawing.Size(1174, 518)
        '
        'tpg016MEN130F020
        '
        Me.tpg016MEN130F020.BackColor = System.Drawing.SystemColors.Control
        Me.tpg016MEN130F020.Controls.Add(Me.txt072MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.btn120MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.num119MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl118MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl117MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.num116MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl115MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl114MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.num113MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl112MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl111MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb110MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl109MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.num108MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl107MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl106MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb105MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl104MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl103MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb102MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl101MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl100MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb099MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl098MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl097MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb096MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl095MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl094MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb093MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl092MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl091MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.num090MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl089MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl088MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.num087MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl086MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.txt085MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl084MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.txt083MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl082MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.num081MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl080MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb079MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl078MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb077MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl076MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl075MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb074MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl073MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl071MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.txt070MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl069MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl068MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb067MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl066MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl065MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb064MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl063MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl062MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb061MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl060MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl059MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb058MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl057MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl056MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb055MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl054MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl053MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb052MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl051MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb050MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl049MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb048MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl047MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb046MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl045MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb044MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl043MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl042MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb041MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl040MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl039MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb038MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl037MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.txt036MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.btn035MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.txt034MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.btn033MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.txt032MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl031MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.txt030MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl029MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.num028MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl027MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.num026MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl025MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl024MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.num023MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl022MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl021MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.cmb020MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl019MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl018MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.lbl017MEN130F020)
        Me.tpg016MEN130F020.Controls.Add(Me.spc182MEN130F020)
        Me.tpg016MEN130F020.Location = New System.Drawing.Point(4, 25)
        Me.tpg016MEN130F020.Name = "tpg016MEN130F020"
        Me.tpg016MEN130F020.Size = New System.Drawing.Size(1180, 523)
        Me.tpg016MEN130F020.TabIndex = 1
        Me.tpg016MEN130F020.Text = "　　　DPC1　　　"
        '
        'btn120MEN130F020
        '
        Me.btn120MEN130F020.Location = New System.Drawing.Point(1088, 477)
        Me.btn120MEN130F020.Name = "btn120MEN130F020"
        Me.btn120MEN130F020.Size = New System.Drawing.Size(85, 40)
        Me.btn120MEN130F020.TabIndex = 0
        Me.btn120MEN130F020.TabStop = False
        Me.btn120MEN130F020.Text = "次へ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F10)"
        Me.btn120MEN130F020.UseVisualStyleBackColor = True
        '
        'num119MEN130F020
        '
        Me.num119MEN130F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num119MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num119MEN130F020.Location = New System.Drawing.Point(955, 496)
        Me.num119MEN130F020.Maximum = "999"
        Me.num119MEN130F020.MaxLength = 3
        Me.num119MEN130F020.Minimum = "0"
        Me.num119MEN130F020.Name = "num119MEN130F020"
        Me.num119MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.num119MEN130F020.TabIndex = 40
        Me.num119MEN130F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl118MEN130F020
        '
        Me.lbl118MEN130F020.Location = New System.Drawing.Point(595, 499)
        Me.lbl118MEN130F020.Name = "lbl118MEN130F020"
        Me.lbl118MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl118MEN130F020.TabIndex = 0
        Me.lbl118MEN130F020.Text = "DPC40"
        '
        'lbl117MEN130F020
        '
        Me.lbl117MEN130F020.Location = New System.Drawing.Point(1033, 475)
        Me.lbl117MEN130F020.Name = "lbl117MEN130F020"
        Me.lbl117MEN130F020.Size = New System.Drawing.Size(23, 15)
        Me.lbl117MEN130F020.TabIndex = 0
        Me.lbl117MEN130F020.Text = "日"
        '
        'num116MEN130F020
        '
        Me.num116MEN130F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num116MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num116MEN130F020.Location = New System.Drawing.Point(955, 472)
        Me.num116MEN130F020.Maximum = "9999"
        Me.num116MEN130F020.MaxLength = 4
        Me.num116MEN130F020.Minimum = "0"
        Me.num116MEN130F020.Name = "num116MEN130F020"
        Me.num116MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.num116MEN130F020.TabIndex = 39
        Me.num116MEN130F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl115MEN130F020
        '
        Me.lbl115MEN130F020.Location = New System.Drawing.Point(595, 475)
        Me.lbl115MEN130F020.Name = "lbl115MEN130F020"
        Me.lbl115MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl115MEN130F020.TabIndex = 0
        Me.lbl115MEN130F020.Text = "DPC39"
        '
        'lbl114MEN130F020
        '
        Me.lbl114MEN130F020.Location = New System.Drawing.Point(1033, 451)
        Me.lbl114MEN130F020.Name = "lbl114MEN130F020"
        Me.lbl114MEN130F020.Size = New System.Drawing.Size(23, 15)
        Me.lbl114MEN130F020.TabIndex = 0
        Me.lbl114MEN130F020.Text = "日"
        '
        'num113MEN130F020
        '
        Me.num113MEN130F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num113MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num113MEN130F020.Location = New System.Drawing.Point(955, 448)
        Me.num113MEN130F020.Maximum = "9999"
        Me.num113MEN130F020.MaxLength = 4
        Me.num113MEN130F020.Minimum = "0"
        Me.num113MEN130F020.Name = "num113MEN130F020"
        Me.num113MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.num113MEN130F020.TabIndex = 38
        Me.num113MEN130F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl112MEN130F020
        '
        Me.lbl112MEN130F020.Location = New System.Drawing.Point(595, 451)
        Me.lbl112MEN130F020.Name = "lbl112MEN130F020"
        Me.lbl112MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl112MEN130F020.TabIndex = 0
        Me.lbl112MEN130F020.Text = "DPC38"
        '
        'lbl111MEN130F020
        '
        Me.lbl111MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl111MEN130F020.Location = New System.Drawing.Point(1024, 425)
        Me.lbl111MEN130F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl111MEN130F020.Name = "lbl111MEN130F020"
        Me.lbl111MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl111MEN130F020.TabIndex = 0
        Me.lbl111MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb110MEN130F020
        '
        Me.cmb110MEN130F020.ColWidths = New String() {"1", "12"}
        Me.cmb110MEN130F020.DisplayMemberEx = ""
        Me.cmb110MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb110MEN130F020.DropDownWidth = 119
        Me.cmb110MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb110MEN130F020.LinkControl = "lbl111MEN130F020"
        Me.cmb110MEN130F020.Location = New System.Drawing.Point(955, 424)
        Me.cmb110MEN130F020.MaxLength = 1
        Me.cmb110MEN130F020.Name = "cmb110MEN130F020"
        Me.cmb110MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb110MEN130F020.TabIndex = 37
        '
        'lbl109MEN130F020
        '
        Me.lbl109MEN130F020.Location = New System.Drawing.Point(595, 427)
        Me.lbl109MEN130F020.Name = "lbl109MEN130F020"
        Me.lbl109MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl109MEN130F020.TabIndex = 0
        Me.lbl109MEN130F020.Text = "DPC37"
        '
        'num108MEN130F020
        '
        Me.num108MEN130F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num108MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num108MEN130F020.Location = New System.Drawing.Point(955, 400)
        Me.num108MEN130F020.Maximum = "99"
        Me.num108MEN130F020.MaxLength = 2
        Me.num108MEN130F020.Minimum = "0"
        Me.num108MEN130F020.Name = "num108MEN130F020"
        Me.num108MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.num108MEN130F020.TabIndex = 36
        Me.num108MEN130F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl107MEN130F020
        '
        Me.lbl107MEN130F020.Location = New System.Drawing.Point(595, 403)
        Me.lbl107MEN130F020.Name = "lbl107MEN130F020"
        Me.lbl107MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl107MEN130F020.TabIndex = 0
        Me.lbl107MEN130F020.Text = "DPC36"
        '
        'lbl106MEN130F020
        '
        Me.lbl106MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl106MEN130F020.Location = New System.Drawing.Point(1024, 373)
        Me.lbl106MEN130F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl106MEN130F020.Name = "lbl106MEN130F020"
        Me.lbl106MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl106MEN130F020.TabIndex = 0
        Me.lbl106MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb105MEN130F020
        '
        Me.cmb105MEN130F020.ColWidths = New String() {"1", "6"}
        Me.cmb105MEN130F020.DisplayMemberEx = ""
        Me.cmb105MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb105MEN130F020.DropDownWidth = 72
        Me.cmb105MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb105MEN130F020.LinkControl = "lbl106MEN130F020"
        Me.cmb105MEN130F020.Location = New System.Drawing.Point(955, 372)
        Me.cmb105MEN130F020.MaxLength = 1
        Me.cmb105MEN130F020.Name = "cmb105MEN130F020"
        Me.cmb105MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb105MEN130F020.TabIndex = 35
        '
        'lbl104MEN130F020
        '
        Me.lbl104MEN130F020.Location = New System.Drawing.Point(595, 375)
        Me.lbl104MEN130F020.Name = "lbl104MEN130F020"
        Me.lbl104MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl104MEN130F020.TabIndex = 0
        Me.lbl104MEN130F020.Text = "DPC35"
        '
        'lbl103MEN130F020
        '
        Me.lbl103MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl103MEN130F020.Location = New System.Drawing.Point(1024, 349)
        Me.lbl103MEN130F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl103MEN130F020.Name = "lbl103MEN130F020"
        Me.lbl103MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl103MEN130F020.TabIndex = 0
        Me.lbl103MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb102MEN130F020
        '
        Me.cmb102MEN130F020.ColWidths = New String() {"1", "6"}
        Me.cmb102MEN130F020.DisplayMemberEx = ""
        Me.cmb102MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb102MEN130F020.DropDownWidth = 72
        Me.cmb102MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb102MEN130F020.LinkControl = "lbl103MEN130F020"
        Me.cmb102MEN130F020.Location = New System.Drawing.Point(955, 348)
        Me.cmb102MEN130F020.MaxLength = 1
        Me.cmb102MEN130F020.Name = "cmb102MEN130F020"
        Me.cmb102MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb102MEN130F020.TabIndex = 34
        '
        'lbl101MEN130F020
        '
        Me.lbl101MEN130F020.Location = New System.Drawing.Point(595, 351)
        Me.lbl101MEN130F020.Name = "lbl101MEN130F020"
        Me.lbl101MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl101MEN130F020.TabIndex = 0
        Me.lbl101MEN130F020.Text = "DPC34"
        '
        'lbl100MEN130F020
        '
        Me.lbl100MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl100MEN130F020.Location = New System.Drawing.Point(1024, 325)
        Me.lbl100MEN130F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl100MEN130F020.Name = "lbl100MEN130F020"
        Me.lbl100MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl100MEN130F020.TabIndex = 0
        Me.lbl100MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb099MEN130F020
        '
        Me.cmb099MEN130F020.ColWidths = New String() {"1", "6"}
        Me.cmb099MEN130F020.DisplayMemberEx = ""
        Me.cmb099MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb099MEN130F020.DropDownWidth = 72
        Me.cmb099MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb099MEN130F020.LinkControl = "lbl100MEN130F020"
        Me.cmb099MEN130F020.Location = New System.Drawing.Point(955, 324)
        Me.cmb099MEN130F020.MaxLength = 1
        Me.cmb099MEN130F020.Name = "cmb099MEN130F020"
        Me.cmb099MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb099MEN130F020.TabIndex = 33
        '
        'lbl098MEN130F020
        '
        Me.lbl098MEN130F020.Location = New System.Drawing.Point(595, 327)
        Me.lbl098MEN130F020.Name = "lbl098MEN130F020"
        Me.lbl098MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl098MEN130F020.TabIndex = 0
        Me.lbl098MEN130F020.Text = "DPC33"
        '
        'lbl097MEN130F020
        '
        Me.lbl097MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl097MEN130F020.Location = New System.Drawing.Point(1024, 301)
        Me.lbl097MEN130F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl097MEN130F020.Name = "lbl097MEN130F020"
        Me.lbl097MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl097MEN130F020.TabIndex = 0
        Me.lbl097MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb096MEN130F020
        '
        Me.cmb096MEN130F020.ColWidths = New String() {"1", "6"}
        Me.cmb096MEN130F020.DisplayMemberEx = ""
        Me.cmb096MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb096MEN130F020.DropDownWidth = 72
        Me.cmb096MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb096MEN130F020.LinkControl = "lbl097MEN130F020"
        Me.cmb096MEN130F020.Location = New System.Drawing.Point(955, 300)
        Me.cmb096MEN130F020.MaxLength = 1
        Me.cmb096MEN130F020.Name = "cmb096MEN130F020"
        Me.cmb096MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb096MEN130F020.TabIndex = 32
        '
        'lbl095MEN130F020
        '
        Me.lbl095MEN130F020.Location = New System.Drawing.Point(595, 303)
        Me.lbl095MEN130F020.Name = "lbl095MEN130F020"
        Me.lbl095MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl095MEN130F020.TabIndex = 0
        Me.lbl095MEN130F020.Text = "DPC32"
        '
        'lbl094MEN130F020
        '
        Me.lbl094MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl094MEN130F020.Location = New System.Drawing.Point(1024, 277)
        Me.lbl094MEN130F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl094MEN130F020.Name = "lbl094MEN130F020"
        Me.lbl094MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl094MEN130F020.TabIndex = 0
        Me.lbl094MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb093MEN130F020
        '
        Me.cmb093MEN130F020.ColWidths = New String() {"1", "6"}
        Me.cmb093MEN130F020.DisplayMemberEx = ""
        Me.cmb093MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb093MEN130F020.DropDownWidth = 72
        Me.cmb093MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb093MEN130F020.LinkControl = "lbl094MEN130F020"
        Me.cmb093MEN130F020.Location = New System.Drawing.Point(955, 276)
        Me.cmb093MEN130F020.MaxLength = 1
        Me.cmb093MEN130F020.Name = "cmb093MEN130F020"
        Me.cmb093MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb093MEN130F020.TabIndex = 31
        '
        'lbl092MEN130F020
        '
        Me.lbl092MEN130F020.Location = New System.Drawing.Point(595, 279)
        Me.lbl092MEN130F020.Name = "lbl092MEN130F020"
        Me.lbl092MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl092MEN130F020.TabIndex = 0
        Me.lbl092MEN130F020.Text = "DPC31"
        '
        'lbl091MEN130F020
        '
        Me.lbl091MEN130F020.Location = New System.Drawing.Point(1033, 251)
        Me.lbl091MEN130F020.Name = "lbl091MEN130F020"
        Me.lbl091MEN130F020.Size = New System.Drawing.Size(39, 15)
        Me.lbl091MEN130F020.TabIndex = 0
        Me.lbl091MEN130F020.Text = "時間"
        '
        'num090MEN130F020
        '
        Me.num090MEN130F020.CommaFormat = True
        Me.num090MEN130F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num090MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num090MEN130F020.Location = New System.Drawing.Point(955, 248)
        Me.num090MEN130F020.Maximum = "999999"
        Me.num090MEN130F020.MaxLength = 6
        Me.num090MEN130F020.Minimum = "0"
        Me.num090MEN130F020.Name = "num090MEN130F020"
        Me.num090MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.num090MEN130F020.TabIndex = 30
        Me.num090MEN130F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl089MEN130F020
        '
        Me.lbl089MEN130F020.Location = New System.Drawing.Point(595, 251)
        Me.lbl089MEN130F020.Name = "lbl089MEN130F020"
        Me.lbl089MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl089MEN130F020.TabIndex = 0
        Me.lbl089MEN130F020.Text = "DPC30"
        '
        'lbl088MEN130F020
        '
        Me.lbl088MEN130F020.Location = New System.Drawing.Point(1033, 227)
        Me.lbl088MEN130F020.Name = "lbl088MEN130F020"
        Me.lbl088MEN130F020.Size = New System.Drawing.Size(39, 15)
        Me.lbl088MEN130F020.TabIndex = 0
        Me.lbl088MEN130F020.Text = "時間"
        '
        'num087MEN130F020
        '
        Me.num087MEN130F020.CommaFormat = True
        Me.num087MEN130F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num087MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num087MEN130F020.Location = New System.Drawing.Point(955, 224)
        Me.num087MEN130F020.Maximum = "999999"
        Me.num087MEN130F020.MaxLength = 6
        Me.num087MEN130F020.Minimum = "0"
        Me.num087MEN130F020.Name = "num087MEN130F020"
        Me.num087MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.num087MEN130F020.TabIndex = 29
        Me.num087MEN130F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl086MEN130F020
        '
        Me.lbl086MEN130F020.Location = New System.Drawing.Point(595, 227)
        Me.lbl086MEN130F020.Name = "lbl086MEN130F020"
        Me.lbl086MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl086MEN130F020.TabIndex = 0
        Me.lbl086MEN130F020.Text = "DPC29"
        '
        'txt085MEN130F020
        '
        Me.txt085MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt085MEN130F020.Location = New System.Drawing.Point(955, 200)
        Me.txt085MEN130F020.MaxByteLength = 50
        Me.txt085MEN130F020.MaxLength = 50
        Me.txt085MEN130F020.Name = "txt085MEN130F020"
        Me.txt085MEN130F020.Size = New System.Drawing.Size(175, 22)
        Me.txt085MEN130F020.TabIndex = 28
        '
        'lbl084MEN130F020
        '
        Me.lbl084MEN130F020.Location = New System.Drawing.Point(595, 203)
        Me.lbl084MEN130F020.Name = "lbl084MEN130F020"
        Me.lbl084MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl084MEN130F020.TabIndex = 0
        Me.lbl084MEN130F020.Text = "DPC28"
        '
        'txt083MEN130F020
        '
        Me.txt083MEN130F020.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt083MEN130F020.Location = New System.Drawing.Point(955, 176)
        Me.txt083MEN130F020.MaxByteLength = 50
        Me.txt083MEN130F020.MaxLength = 50
        Me.txt083MEN130F020.Name = "txt083MEN130F020"
        Me.txt083MEN130F020.Size = New System.Drawing.Size(175, 22)
        Me.txt083MEN130F020.TabIndex = 27
        '
        'lbl082MEN130F020
        '
        Me.lbl082MEN130F020.Location = New System.Drawing.Point(595, 179)
        Me.lbl082MEN130F020.Name = "lbl082MEN130F020"
        Me.lbl082MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl082MEN130F020.TabIndex = 0
        Me.lbl082MEN130F020.Text = "DPC27"
        '
        'num081MEN130F020
        '
        Me.num081MEN130F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num081MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num081MEN130F020.Location = New System.Drawing.Point(955, 152)
        Me.num081MEN130F020.Maximum = "999"
        Me.num081MEN130F020.MaxLength = 3
        Me.num081MEN130F020.Minimum = "0"
        Me.num081MEN130F020.Name = "num081MEN130F020"
        Me.num081MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.num081MEN130F020.TabIndex = 26
        Me.num081MEN130F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl080MEN130F020
        '
        Me.lbl080MEN130F020.Location = New System.Drawing.Point(595, 155)
        Me.lbl080MEN130F020.Name = "lbl080MEN130F020"
        Me.lbl080MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl080MEN130F020.TabIndex = 0
        Me.lbl080MEN130F020.Text = "DPC26"
        '
        'cmb079MEN130F020
        '
        Me.cmb079MEN130F020.ColWidths = New String() {"4"}
        Me.cmb079MEN130F020.DisplayMemberEx = ""
        Me.cmb079MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb079MEN130F020.DropDownWidth = 100
        Me.cmb079MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb079MEN130F020.LinkControl = ""
        Me.cmb079MEN130F020.Location = New System.Drawing.Point(955, 124)
        Me.cmb079MEN130F020.MaxLength = 4
        Me.cmb079MEN130F020.Name = "cmb079MEN130F020"
        Me.cmb079MEN130F020.Size = New System.Drawing.Size(100, 23)
        Me.cmb079MEN130F020.TabIndex = 25
        '
        'lbl078MEN130F020
        '
        Me.lbl078MEN130F020.Location = New System.Drawing.Point(595, 127)
        Me.lbl078MEN130F020.Name = "lbl078MEN130F020"
        Me.lbl078MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl078MEN130F020.TabIndex = 0
        Me.lbl078MEN130F020.Text = "DPC25"
        '
        'cmb077MEN130F020
        '
        Me.cmb077MEN130F020.ColWidths = New String() {"4"}
        Me.cmb077MEN130F020.DisplayMemberEx = ""
        Me.cmb077MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb077MEN130F020.DropDownWidth = 100
        Me.cmb077MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb077MEN130F020.LinkControl = ""
        Me.cmb077MEN130F020.Location = New System.Drawing.Point(955, 100)
        Me.cmb077MEN130F020.MaxLength = 4
        Me.cmb077MEN130F020.Name = "cmb077MEN130F020"
        Me.cmb077MEN130F020.Size = New System.Drawing.Size(100, 23)
        Me.cmb077MEN130F020.TabIndex = 24
        '
        'lbl076MEN130F020
        '
        Me.lbl076MEN130F020.Location = New System.Drawing.Point(595, 103)
        Me.lbl076MEN130F020.Name = "lbl076MEN130F020"
        Me.lbl076MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl076MEN130F020.TabIndex = 0
        Me.lbl076MEN130F020.Text = "DPC24"
        '
        'lbl075MEN130F020
        '
        Me.lbl075MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl075MEN130F020.Location = New System.Drawing.Point(1024, 77)
        Me.lbl075MEN130F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl075MEN130F020.Name = "lbl075MEN130F020"
        Me.lbl075MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl075MEN130F020.TabIndex = 0
        Me.lbl075MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb074MEN130F020
        '
        Me.cmb074MEN130F020.ColWidths = New String() {"2", "6"}
        Me.cmb074MEN130F020.DisplayMemberEx = ""
        Me.cmb074MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb074MEN130F020.DropDownWidth = 80
        Me.cmb074MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb074MEN130F020.LinkControl = "lbl075MEN130F020"
        Me.cmb074MEN130F020.Location = New System.Drawing.Point(955, 76)
        Me.cmb074MEN130F020.MaxLength = 2
        Me.cmb074MEN130F020.Name = "cmb074MEN130F020"
        Me.cmb074MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb074MEN130F020.TabIndex = 23
        '
        'lbl073MEN130F020
        '
        Me.lbl073MEN130F020.Location = New System.Drawing.Point(595, 79)
        Me.lbl073MEN130F020.Name = "lbl073MEN130F020"
        Me.lbl073MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl073MEN130F020.TabIndex = 0
        Me.lbl073MEN130F020.Text = "DPC23"
        '
        'lbl071MEN130F020
        '
        Me.lbl071MEN130F020.Location = New System.Drawing.Point(595, 55)
        Me.lbl071MEN130F020.Name = "lbl071MEN130F020"
        Me.lbl071MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl071MEN130F020.TabIndex = 0
        Me.lbl071MEN130F020.Text = "DPC22"
        '
        'txt070MEN130F020
        '
        Me.txt070MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt070MEN130F020.Location = New System.Drawing.Point(955, 28)
        Me.txt070MEN130F020.MaxByteLength = 5
        Me.txt070MEN130F020.MaxLength = 5
        Me.txt070MEN130F020.Name = "txt070MEN130F020"
        Me.txt070MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.txt070MEN130F020.TabIndex = 21
        '
        'lbl069MEN130F020
        '
        Me.lbl069MEN130F020.Location = New System.Drawing.Point(595, 31)
        Me.lbl069MEN130F020.Name = "lbl069MEN130F020"
        Me.lbl069MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl069MEN130F020.TabIndex = 0
        Me.lbl069MEN130F020.Text = "DPC21"
        '
        'lbl068MEN130F020
        '
        Me.lbl068MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl068MEN130F020.Location = New System.Drawing.Point(437, 497)
        Me.lbl068MEN130F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl068MEN130F020.Name = "lbl068MEN130F020"
        Me.lbl068MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl068MEN130F020.TabIndex = 0
        Me.lbl068MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb067MEN130F020
        '
        Me.cmb067MEN130F020.ColWidths = New String() {"1", "12"}
        Me.cmb067MEN130F020.DisplayMemberEx = ""
        Me.cmb067MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb067MEN130F020.DropDownWidth = 119
        Me.cmb067MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb067MEN130F020.LinkControl = "lbl068MEN130F020"
        Me.cmb067MEN130F020.Location = New System.Drawing.Point(368, 496)
        Me.cmb067MEN130F020.MaxLength = 1
        Me.cmb067MEN130F020.Name = "cmb067MEN130F020"
        Me.cmb067MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb067MEN130F020.TabIndex = 20
        '
        'lbl066MEN130F020
        '
        Me.lbl066MEN130F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl066MEN130F020.Location = New System.Drawing.Point(8, 499)
        Me.lbl066MEN130F020.Name = "lbl066MEN130F020"
        Me.lbl066MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl066MEN130F020.TabIndex = 0
        Me.lbl066MEN130F020.Text = "DPC20"
        '
        'lbl065MEN130F020
        '
        Me.lbl065MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl065MEN130F020.Location = New System.Drawing.Point(437, 473)
        Me.lbl065MEN130F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl065MEN130F020.Name = "lbl065MEN130F020"
        Me.lbl065MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl065MEN130F020.TabIndex = 0
        Me.lbl065MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb064MEN130F020
        '
        Me.cmb064MEN130F020.ColWidths = New String() {"1", "12"}
        Me.cmb064MEN130F020.DisplayMemberEx = ""
        Me.cmb064MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb064MEN130F020.DropDownWidth = 119
        Me.cmb064MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb064MEN130F020.LinkControl = "lbl065MEN130F020"
        Me.cmb064MEN130F020.Location = New System.Drawing.Point(368, 472)
        Me.cmb064MEN130F020.MaxLength = 1
        Me.cmb064MEN130F020.Name = "cmb064MEN130F020"
        Me.cmb064MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb064MEN130F020.TabIndex = 19
        '
        'lbl063MEN130F020
        '
        Me.lbl063MEN130F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl063MEN130F020.Location = New System.Drawing.Point(8, 475)
        Me.lbl063MEN130F020.Name = "lbl063MEN130F020"
        Me.lbl063MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl063MEN130F020.TabIndex = 0
        Me.lbl063MEN130F020.Text = "DPC19"
        '
        'lbl062MEN130F020
        '
        Me.lbl062MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl062MEN130F020.Location = New System.Drawing.Point(437, 449)
        Me.lbl062MEN130F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl062MEN130F020.Name = "lbl062MEN130F020"
        Me.lbl062MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl062MEN130F020.TabIndex = 0
        Me.lbl062MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb061MEN130F020
        '
        Me.cmb061MEN130F020.ColWidths = New String() {"1", "6"}
        Me.cmb061MEN130F020.DisplayMemberEx = ""
        Me.cmb061MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb061MEN130F020.DropDownWidth = 72
        Me.cmb061MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb061MEN130F020.LinkControl = "lbl062MEN130F020"
        Me.cmb061MEN130F020.Location = New System.Drawing.Point(368, 448)
        Me.cmb061MEN130F020.MaxLength = 1
        Me.cmb061MEN130F020.Name = "cmb061MEN130F020"
        Me.cmb061MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb061MEN130F020.TabIndex = 18
        '
        'lbl060MEN130F020
        '
        Me.lbl060MEN130F020.Location = New System.Drawing.Point(8, 451)
        Me.lbl060MEN130F020.Name = "lbl060MEN130F020"
        Me.lbl060MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl060MEN130F020.TabIndex = 0
        Me.lbl060MEN130F020.Text = "DPC18"
        '
        'lbl059MEN130F020
        '
        Me.lbl059MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl059MEN130F020.Location = New System.Drawing.Point(437, 425)
        Me.lbl059MEN130F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl059MEN130F020.Name = "lbl059MEN130F020"
        Me.lbl059MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl059MEN130F020.TabIndex = 0
        Me.lbl059MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb058MEN130F020
        '
        Me.cmb058MEN130F020.ColWidths = New String() {"1", "6"}
        Me.cmb058MEN130F020.DisplayMemberEx = ""
        Me.cmb058MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb058MEN130F020.DropDownWidth = 72
        Me.cmb058MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb058MEN130F020.LinkControl = "lbl059MEN130F020"
        Me.cmb058MEN130F020.Location = New System.Drawing.Point(368, 424)
        Me.cmb058MEN130F020.MaxLength = 1
        Me.cmb058MEN130F020.Name = "cmb058MEN130F020"
        Me.cmb058MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb058MEN130F020.TabIndex = 17
        '
        'lbl057MEN130F020
        '
        Me.lbl057MEN130F020.Location = New System.Drawing.Point(8, 427)
        Me.lbl057MEN130F020.Name = "lbl057MEN130F020"
        Me.lbl057MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl057MEN130F020.TabIndex = 0
        Me.lbl057MEN130F020.Text = "DPC17"
        '
        'lbl056MEN130F020
        '
        Me.lbl056MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl056MEN130F020.Location = New System.Drawing.Point(437, 401)
        Me.lbl056MEN130F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl056MEN130F020.Name = "lbl056MEN130F020"
        Me.lbl056MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl056MEN130F020.TabIndex = 0
        Me.lbl056MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb055MEN130F020
        '
        Me.cmb055MEN130F020.ColWidths = New String() {"1", "12"}
        Me.cmb055MEN130F020.DisplayMemberEx = ""
        Me.cmb055MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb055MEN130F020.DropDownWidth = 119
        Me.cmb055MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb055MEN130F020.LinkControl = "lbl056MEN130F020"
        Me.cmb055MEN130F020.Location = New System.Drawing.Point(368, 400)
        Me.cmb055MEN130F020.MaxLength = 1
        Me.cmb055MEN130F020.Name = "cmb055MEN130F020"
        Me.cmb055MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb055MEN130F020.TabIndex = 16
        '
        'lbl054MEN130F020
        '
        Me.lbl054MEN130F020.Location = New System.Drawing.Point(8, 403)
        Me.lbl054MEN130F020.Name = "lbl054MEN130F020"
        Me.lbl054MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl054MEN130F020.TabIndex = 0
        Me.lbl054MEN130F020.Text = "DPC16"
        '
        'lbl053MEN130F020
        '
        Me.lbl053MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl053MEN130F020.Location = New System.Drawing.Point(437, 373)
        Me.lbl053MEN130F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl053MEN130F020.Name = "lbl053MEN130F020"
        Me.lbl053MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl053MEN130F020.TabIndex = 0
        Me.lbl053MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb052MEN130F020
        '
        Me.cmb052MEN130F020.ColWidths = New String() {"1", "6"}
        Me.cmb052MEN130F020.DisplayMemberEx = ""
        Me.cmb052MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb052MEN130F020.DropDownWidth = 72
        Me.cmb052MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb052MEN130F020.LinkControl = "lbl053MEN130F020"
        Me.cmb052MEN130F020.Location = New System.Drawing.Point(368, 372)
        Me.cmb052MEN130F020.MaxLength = 1
        Me.cmb052MEN130F020.Name = "cmb052MEN130F020"
        Me.cmb052MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb052MEN130F020.TabIndex = 15
        '
        'lbl051MEN130F020
        '
        Me.lbl051MEN130F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl051MEN130F020.Location = New System.Drawing.Point(8, 375)
        Me.lbl051MEN130F020.Name = "lbl051MEN130F020"
        Me.lbl051MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl051MEN130F020.TabIndex = 0
        Me.lbl051MEN130F020.Text = "DPC15"
        '
        'cmb050MEN130F020
        '
        Me.cmb050MEN130F020.ColWidths = New String() {"3"}
        Me.cmb050MEN130F020.DisplayMemberEx = ""
        Me.cmb050MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb050MEN130F020.DropDownWidth = 66
        Me.cmb050MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb050MEN130F020.LinkControl = ""
        Me.cmb050MEN130F020.Location = New System.Drawing.Point(368, 348)
        Me.cmb050MEN130F020.MaxLength = 3
        Me.cmb050MEN130F020.Name = "cmb050MEN130F020"
        Me.cmb050MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb050MEN130F020.TabIndex = 14
        '
        'lbl049MEN130F020
        '
        Me.lbl049MEN130F020.Location = New System.Drawing.Point(8, 351)
        Me.lbl049MEN130F020.Name = "lbl049MEN130F020"
        Me.lbl049MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl049MEN130F020.TabIndex = 0
        Me.lbl049MEN130F020.Text = "DPC14"
        '
        'cmb048MEN130F020
        '
        Me.cmb048MEN130F020.ColWidths = New String() {"12"}
        Me.cmb048MEN130F020.DisplayMemberEx = ""
        Me.cmb048MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb048MEN130F020.DropDownWidth = 120
        Me.cmb048MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb048MEN130F020.LinkControl = ""
        Me.cmb048MEN130F020.Location = New System.Drawing.Point(368, 324)
        Me.cmb048MEN130F020.MaxLength = 12
        Me.cmb048MEN130F020.Name = "cmb048MEN130F020"
        Me.cmb048MEN130F020.Size = New System.Drawing.Size(120, 23)
        Me.cmb048MEN130F020.TabIndex = 13
        '
        'lbl047MEN130F020
        '
        Me.lbl047MEN130F020.Location = New System.Drawing.Point(8, 327)
        Me.lbl047MEN130F020.Name = "lbl047MEN130F020"
        Me.lbl047MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl047MEN130F020.TabIndex = 0
        Me.lbl047MEN130F020.Text = "DPC13"
        '
        'cmb046MEN130F020
        '
        Me.cmb046MEN130F020.ColWidths = New String() {"12"}
        Me.cmb046MEN130F020.DisplayMemberEx = ""
        Me.cmb046MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb046MEN130F020.DropDownWidth = 120
        Me.cmb046MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb046MEN130F020.LinkControl = ""
        Me.cmb046MEN130F020.Location = New System.Drawing.Point(368, 300)
        Me.cmb046MEN130F020.MaxLength = 12
        Me.cmb046MEN130F020.Name = "cmb046MEN130F020"
        Me.cmb046MEN130F020.Size = New System.Drawing.Size(120, 23)
        Me.cmb046MEN130F020.TabIndex = 12
        '
        'lbl045MEN130F020
        '
        Me.lbl045MEN130F020.Location = New System.Drawing.Point(8, 303)
        Me.lbl045MEN130F020.Name = "lbl045MEN130F020"
        Me.lbl045MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl045MEN130F020.TabIndex = 0
        Me.lbl045MEN130F020.Text = "DPC12"
        '
        'cmb044MEN130F020
        '
        Me.cmb044MEN130F020.ColWidths = New String() {"12"}
        Me.cmb044MEN130F020.DisplayMemberEx = ""
        Me.cmb044MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb044MEN130F020.DropDownWidth = 120
        Me.cmb044MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb044MEN130F020.LinkControl = ""
        Me.cmb044MEN130F020.Location = New System.Drawing.Point(368, 276)
        Me.cmb044MEN130F020.MaxLength = 12
        Me.cmb044MEN130F020.Name = "cmb044MEN130F020"
        Me.cmb044MEN130F020.Size = New System.Drawing.Size(120, 23)
        Me.cmb044MEN130F020.TabIndex = 11
        '
        'lbl043MEN130F020
        '
        Me.lbl043MEN130F020.Location = New System.Drawing.Point(8, 279)
        Me.lbl043MEN130F020.Name = "lbl043MEN130F020"
        Me.lbl043MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl043MEN130F020.TabIndex = 0
        Me.lbl043MEN130F020.Text = "DPC11"
        '
        'lbl042MEN130F020
        '
        Me.lbl042MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl042MEN130F020.Location = New System.Drawing.Point(437, 249)
        Me.lbl042MEN130F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl042MEN130F020.Name = "lbl042MEN130F020"
        Me.lbl042MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl042MEN130F020.TabIndex = 0
        Me.lbl042MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb041MEN130F020
        '
        Me.cmb041MEN130F020.ColWidths = New String() {"1", "6"}
        Me.cmb041MEN130F020.DisplayMemberEx = ""
        Me.cmb041MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb041MEN130F020.DropDownWidth = 72
        Me.cmb041MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb041MEN130F020.LinkControl = "lbl042MEN130F020"
        Me.cmb041MEN130F020.Location = New System.Drawing.Point(368, 248)
        Me.cmb041MEN130F020.MaxLength = 1
        Me.cmb041MEN130F020.Name = "cmb041MEN130F020"
        Me.cmb041MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb041MEN130F020.TabIndex = 10
        '
        'lbl040MEN130F020
        '
        Me.lbl040MEN130F020.Location = New System.Drawing.Point(8, 251)
        Me.lbl040MEN130F020.Name = "lbl040MEN130F020"
        Me.lbl040MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl040MEN130F020.TabIndex = 0
        Me.lbl040MEN130F020.Text = "DPC10"
        '
        'lbl039MEN130F020
        '
        Me.lbl039MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl039MEN130F020.Location = New System.Drawing.Point(437, 225)
        Me.lbl039MEN130F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl039MEN130F020.Name = "lbl039MEN130F020"
        Me.lbl039MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl039MEN130F020.TabIndex = 0
        Me.lbl039MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb038MEN130F020
        '
        Me.cmb038MEN130F020.ColWidths = New String() {"1", "6"}
        Me.cmb038MEN130F020.DisplayMemberEx = ""
        Me.cmb038MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb038MEN130F020.DropDownWidth = 72
        Me.cmb038MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb038MEN130F020.LinkControl = "lbl039MEN130F020"
        Me.cmb038MEN130F020.Location = New System.Drawing.Point(368, 224)
        Me.cmb038MEN130F020.MaxLength = 1
        Me.cmb038MEN130F020.Name = "cmb038MEN130F020"
        Me.cmb038MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb038MEN130F020.TabIndex = 9
        '
        'lbl037MEN130F020
        '
        Me.lbl037MEN130F020.Location = New System.Drawing.Point(8, 227)
        Me.lbl037MEN130F020.Name = "lbl037MEN130F020"
        Me.lbl037MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl037MEN130F020.TabIndex = 0
        Me.lbl037MEN130F020.Text = "DPC9"
        '
        'txt036MEN130F020
        '
        Me.txt036MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt036MEN130F020.Location = New System.Drawing.Point(368, 200)
        Me.txt036MEN130F020.MaxByteLength = 10
        Me.txt036MEN130F020.MaxLength = 10
        Me.txt036MEN130F020.Name = "txt036MEN130F020"
        Me.txt036MEN130F020.Size = New System.Drawing.Size(175, 22)
        Me.txt036MEN130F020.TabIndex = 8
        '
        'btn035MEN130F020
        '
        Me.btn035MEN130F020.Location = New System.Drawing.Point(4, 199)
        Me.btn035MEN130F020.Name = "btn035MEN130F020"
        Me.btn035MEN130F020.Size = New System.Drawing.Size(351, 23)
        Me.btn035MEN130F020.TabIndex = 0
        Me.btn035MEN130F020.TabStop = False
        Me.btn035MEN130F020.Text = "DPC8"
        Me.btn035MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn035MEN130F020.UseVisualStyleBackColor = True
        '
        'txt034MEN130F020
        '
        Me.txt034MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt034MEN130F020.Location = New System.Drawing.Point(368, 176)
        Me.txt034MEN130F020.MaxByteLength = 10
        Me.txt034MEN130F020.MaxLength = 10
        Me.txt034MEN130F020.Name = "txt034MEN130F020"
        Me.txt034MEN130F020.Size = New System.Drawing.Size(175, 22)
        Me.txt034MEN130F020.TabIndex = 7
        '
        'btn033MEN130F020
        '
        Me.btn033MEN130F020.Location = New System.Drawing.Point(4, 175)
        Me.btn033MEN130F020.Name = "btn033MEN130F020"
        Me.btn033MEN130F020.Size = New System.Drawing.Size(351, 23)
        Me.btn033MEN130F020.TabIndex = 0
        Me.btn033MEN130F020.TabStop = False
        Me.btn033MEN130F020.Text = "DPC7"
        Me.btn033MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn033MEN130F020.UseVisualStyleBackColor = True
        '
        'txt032MEN130F020
        '
        Me.txt032MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt032MEN130F020.Location = New System.Drawing.Point(368, 152)
        Me.txt032MEN130F020.MaxByteLength = 6
        Me.txt032MEN130F020.MaxLength = 6
        Me.txt032MEN130F020.Name = "txt032MEN130F020"
        Me.txt032MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.txt032MEN130F020.TabIndex = 6
        '
        'lbl031MEN130F020
        '
        Me.lbl031MEN130F020.Location = New System.Drawing.Point(8, 155)
        Me.lbl031MEN130F020.Name = "lbl031MEN130F020"
        Me.lbl031MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl031MEN130F020.TabIndex = 0
        Me.lbl031MEN130F020.Text = "DPC6"
        '
        'txt030MEN130F020
        '
        Me.txt030MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt030MEN130F020.Location = New System.Drawing.Point(368, 124)
        Me.txt030MEN130F020.MaxByteLength = 6
        Me.txt030MEN130F020.MaxLength = 6
        Me.txt030MEN130F020.Name = "txt030MEN130F020"
        Me.txt030MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.txt030MEN130F020.TabIndex = 5
        '
        'lbl029MEN130F020
        '
        Me.lbl029MEN130F020.Location = New System.Drawing.Point(8, 127)
        Me.lbl029MEN130F020.Name = "lbl029MEN130F020"
        Me.lbl029MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl029MEN130F020.TabIndex = 0
        Me.lbl029MEN130F020.Text = "DPC5"
        '
        'num028MEN130F020
        '
        Me.num028MEN130F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num028MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num028MEN130F020.Location = New System.Drawing.Point(368, 100)
        Me.num028MEN130F020.Maximum = "99999"
        Me.num028MEN130F020.MaxLength = 5
        Me.num028MEN130F020.Minimum = "0"
        Me.num028MEN130F020.Name = "num028MEN130F020"
        Me.num028MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.num028MEN130F020.TabIndex = 4
        Me.num028MEN130F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl027MEN130F020
        '
        Me.lbl027MEN130F020.Location = New System.Drawing.Point(8, 103)
        Me.lbl027MEN130F020.Name = "lbl027MEN130F020"
        Me.lbl027MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl027MEN130F020.TabIndex = 0
        Me.lbl027MEN130F020.Text = "DPC4"
        '
        'num026MEN130F020
        '
        Me.num026MEN130F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num026MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num026MEN130F020.Location = New System.Drawing.Point(368, 76)
        Me.num026MEN130F020.Maximum = "99"
        Me.num026MEN130F020.MaxLength = 2
        Me.num026MEN130F020.Minimum = "0"
        Me.num026MEN130F020.Name = "num026MEN130F020"
        Me.num026MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.num026MEN130F020.TabIndex = 3
        Me.num026MEN130F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl025MEN130F020
        '
        Me.lbl025MEN130F020.Location = New System.Drawing.Point(8, 79)
        Me.lbl025MEN130F020.Name = "lbl025MEN130F020"
        Me.lbl025MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl025MEN130F020.TabIndex = 0
        Me.lbl025MEN130F020.Text = "DPC3"
        '
        'lbl024MEN130F020
        '
        Me.lbl024MEN130F020.Location = New System.Drawing.Point(446, 55)
        Me.lbl024MEN130F020.Name = "lbl024MEN130F020"
        Me.lbl024MEN130F020.Size = New System.Drawing.Size(15, 15)
        Me.lbl024MEN130F020.TabIndex = 0
        Me.lbl024MEN130F020.Text = "g"
        '
        'num023MEN130F020
        '
        Me.num023MEN130F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num023MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num023MEN130F020.Location = New System.Drawing.Point(368, 52)
        Me.num023MEN130F020.Maximum = "9999"
        Me.num023MEN130F020.MaxLength = 4
        Me.num023MEN130F020.Minimum = "0"
        Me.num023MEN130F020.Name = "num023MEN130F020"
        Me.num023MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.num023MEN130F020.TabIndex = 2
        Me.num023MEN130F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl022MEN130F020
        '
        Me.lbl022MEN130F020.Location = New System.Drawing.Point(8, 55)
        Me.lbl022MEN130F020.Name = "lbl022MEN130F020"
        Me.lbl022MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl022MEN130F020.TabIndex = 0
        Me.lbl022MEN130F020.Text = "DPC2"
        '
        'lbl021MEN130F020
        '
        Me.lbl021MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021MEN130F020.Location = New System.Drawing.Point(437, 29)
        Me.lbl021MEN130F020.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl021MEN130F020.Name = "lbl021MEN130F020"
        Me.lbl021MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl021MEN130F020.TabIndex = 0
        Me.lbl021MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb020MEN130F020
        '
        Me.cmb020MEN130F020.ColWidths = New String() {"1", "6"}
        Me.cmb020MEN130F020.DisplayMemberEx = ""
        Me.cmb020MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb020MEN130F020.DropDownWidth = 72
        Me.cmb020MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb020MEN130F020.LinkControl = "lbl021MEN130F020"
        Me.cmb020MEN130F020.Location = New System.Drawing.Point(368, 28)
        Me.cmb020MEN130F020.MaxLength = 1
        Me.cmb020MEN130F020.Name = "cmb020MEN130F020"
        Me.cmb020MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb020MEN130F020.TabIndex = 1
        '
        'lbl019MEN130F020
        '
        Me.lbl019MEN130F020.Location = New System.Drawing.Point(8, 31)
        Me.lbl019MEN130F020.Name = "lbl019MEN130F020"
        Me.lbl019MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl019MEN130F020.TabIndex = 0
        Me.lbl019MEN130F020.Text = "DPC1"
        '
        'lbl018MEN130F020
        '
        Me.lbl018MEN130F020.AutoSize = True
        Me.lbl018MEN130F020.Location = New System.Drawing.Point(595, 7)
        Me.lbl018MEN130F020.Name = "lbl018MEN130F020"
        Me.lbl018MEN130F020.Size = New System.Drawing.Size(55, 15)
        Me.lbl018MEN130F020.TabIndex = 0
        Me.lbl018MEN130F020.Text = "項目名"
        '
        'lbl017MEN130F020
        '
        Me.lbl017MEN130F020.Location = New System.Drawing.Point(8, 7)
        Me.lbl017MEN130F020.Name = "lbl017MEN130F020"
        Me.lbl017MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl017MEN130F020.TabIndex = 0
        Me.lbl017MEN130F020.Text = "項目名"
        '
        'spc182MEN130F020
        '
        Me.spc182MEN130F020.Location = New System.Drawing.Point(0, 0)
        Me.spc182MEN130F020.Margin = New System.Windows.Forms.Padding(0)
        Me.spc182MEN130F020.Name = "spc182MEN130F020"
        Me.spc182MEN130F020.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin172MEN130F020, Me.lin171MEN130F020, Me.lin170MEN130F020, Me.lin169MEN130F020, Me.lin168MEN130F020, Me.lin167MEN130F020, Me.lin166MEN130F020, Me.rct165MEN130F020})
        Me.spc182MEN130F020.Size = New System.Drawing.Size(1180, 523)
        Me.spc182MEN130F020.TabIndex = 0
        Me.spc182MEN130F020.TabStop = False
        '
        'lin172MEN130F020
        '
        Me.lin172MEN130F020.Enabled = False
        Me.lin172MEN130F020.Name = "lin172MEN130F020"
        Me.lin172MEN130F020.X1 = 2
        Me.lin172MEN130F020.X2 = 1176
        Me.lin172MEN130F020.Y1 = 397
        Me.lin172MEN130F020.Y2 = 397
        '
        'lin171MEN130F020
        '
        Me.lin171MEN130F020.Enabled = False
        Me.lin171MEN130F020.Name = "lin171MEN130F020"
        Me.lin171MEN130F020.X1 = 2
        Me.lin171MEN130F020.X2 = 1176
        Me.lin171MEN130F020.Y1 = 273
        Me.lin171MEN130F020.Y2 = 273
        '
        'lin170MEN130F020
        '
        Me.lin170MEN130F020.Enabled = False
        Me.lin170MEN130F020.Name = "lin170MEN130F020"
        Me.lin170MEN130F020.X1 = 2
        Me.lin170MEN130F020.X2 = 1176
        Me.lin170MEN130F020.Y1 = 149
        Me.lin170MEN130F020.Y2 = 149
        '
        'lin169MEN130F020
        '
        Me.lin169MEN130F020.Enabled = False
        Me.lin169MEN130F020.Name = "lin169MEN130F020"
        Me.lin169MEN130F020.X1 = 2
        Me.lin169MEN130F020.X2 = 1176
        Me.lin169MEN130F020.Y1 = 25
        Me.lin169MEN130F020.Y2 = 25
        '
        'lin168MEN130F020
        '
        Me.lin168MEN130F020.Enabled = False
        Me.lin168MEN130F020.Name = "lin168MEN130F020"
        Me.lin168MEN130F020.X1 = 949
        Me.lin168MEN130F020.X2 = 949
        Me.lin168MEN130F020.Y1 = 3
        Me.lin168MEN130F020.Y2 = 521
        '
        'lin167MEN130F020
        '
        Me.lin167MEN130F020.Enabled = False
        Me.lin167MEN130F020.Name = "lin167MEN130F020"
        Me.lin167MEN130F020.X1 = 589
        Me.lin167MEN130F020.X2 = 589
        Me.lin167MEN130F020.Y1 = 3
        Me.lin167MEN130F020.Y2 = 521
        '
        'lin166MEN130F020
        '
        Me.lin166MEN130F020.Enabled = False
        Me.lin166MEN130F020.Name = "lin166MEN130F020"
        Me.lin166MEN130F020.X1 = 362
        Me.lin166MEN130F020.X2 = 362
        Me.lin166MEN130F020.Y1 = 3
        Me.lin166MEN130F020.Y2 = 521
        '
        'rct165MEN130F020
        '
        Me.rct165MEN130F020.Enabled = False
        Me.rct165MEN130F020.Location = New System.Drawing.Point(2, 3)
        Me.rct165MEN130F020.Name = "rct165MEN130F020"
        Me.rct165MEN130F020.Size = New System.Drawing.Size(1174, 518)
        '
        'tpg121MEN130F020
        '
        Me.tpg121MEN130F020.BackColor = System.Drawing.SystemColors.Control
        Me.tpg121MEN130F020.Controls.Add(Me.btn156MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl155MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.cmb154MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl153MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl152MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.cmb151MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl150MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.cmb149MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl148MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.cmb147MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl146MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.cmb145MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl144MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.cmb143MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl142MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.cmb141MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl140MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.cmb139MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl138MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl137MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.num136MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl135MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl134MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.num133MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl132MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.txt131MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl130MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl129MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.cmb128MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl127MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.txt126MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl125MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.num124MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl123MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.lbl122MEN130F020)
        Me.tpg121MEN130F020.Controls.Add(Me.spc183MEN130F020)
        Me.tpg121MEN130F020.Location = New System.Drawing.Point(4, 25)
        Me.tpg121MEN130F020.Name = "tpg121MEN130F020"
        Me.tpg121MEN130F020.Size = New System.Drawing.Size(1180, 523)
        Me.tpg121MEN130F020.TabIndex = 2
        Me.tpg121MEN130F020.Text = "　　　DPC2　　　"
        '
        'btn156MEN130F020
        '
        Me.btn156MEN130F020.Location = New System.Drawing.Point(501, 400)
        Me.btn156MEN130F020.Name = "btn156MEN130F020"
        Me.btn156MEN130F020.Size = New System.Drawing.Size(85, 40)
        Me.btn156MEN130F020.TabIndex = 0
        Me.btn156MEN130F020.TabStop = False
        Me.btn156MEN130F020.Text = "前へ" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F10)"
        Me.btn156MEN130F020.UseVisualStyleBackColor = True
        '
        'lbl155MEN130F020
        '
        Me.lbl155MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl155MEN130F020.Location = New System.Drawing.Point(421, 349)
        Me.lbl155MEN130F020.Name = "lbl155MEN130F020"
        Me.lbl155MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl155MEN130F020.TabIndex = 0
        Me.lbl155MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb154MEN130F020
        '
        Me.cmb154MEN130F020.ColWidths = New String() {"1", "6"}
        Me.cmb154MEN130F020.DisplayMemberEx = ""
        Me.cmb154MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb154MEN130F020.DropDownWidth = 72
        Me.cmb154MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb154MEN130F020.LinkControl = "lbl155MEN130F020"
        Me.cmb154MEN130F020.Location = New System.Drawing.Point(368, 348)
        Me.cmb154MEN130F020.MaxLength = 1
        Me.cmb154MEN130F020.Name = "cmb154MEN130F020"
        Me.cmb154MEN130F020.Size = New System.Drawing.Size(50, 23)
        Me.cmb154MEN130F020.TabIndex = 14
        '
        'lbl153MEN130F020
        '
        Me.lbl153MEN130F020.Location = New System.Drawing.Point(8, 351)
        Me.lbl153MEN130F020.Name = "lbl153MEN130F020"
        Me.lbl153MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl153MEN130F020.TabIndex = 0
        Me.lbl153MEN130F020.Text = "DPC54"
        '
        'lbl152MEN130F020
        '
        Me.lbl152MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl152MEN130F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl152MEN130F020.Location = New System.Drawing.Point(421, 325)
        Me.lbl152MEN130F020.Name = "lbl152MEN130F020"
        Me.lbl152MEN130F020.Size = New System.Drawing.Size(165, 20)
        Me.lbl152MEN130F020.TabIndex = 0
        Me.lbl152MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb151MEN130F020
        '
        Me.cmb151MEN130F020.ColWidths = New String() {"1", "22"}
        Me.cmb151MEN130F020.DisplayMemberEx = ""
        Me.cmb151MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb151MEN130F020.DropDownWidth = 196
        Me.cmb151MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb151MEN130F020.LinkControl = "lbl152MEN130F020"
        Me.cmb151MEN130F020.Location = New System.Drawing.Point(368, 324)
        Me.cmb151MEN130F020.MaxLength = 1
        Me.cmb151MEN130F020.Name = "cmb151MEN130F020"
        Me.cmb151MEN130F020.Size = New System.Drawing.Size(50, 23)
        Me.cmb151MEN130F020.TabIndex = 13
        '
        'lbl150MEN130F020
        '
        Me.lbl150MEN130F020.Location = New System.Drawing.Point(8, 327)
        Me.lbl150MEN130F020.Name = "lbl150MEN130F020"
        Me.lbl150MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl150MEN130F020.TabIndex = 0
        Me.lbl150MEN130F020.Text = "DPC53"
        '
        'cmb149MEN130F020
        '
        Me.cmb149MEN130F020.ColWidths = New String() {"1"}
        Me.cmb149MEN130F020.DisplayMemberEx = ""
        Me.cmb149MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb149MEN130F020.DropDownWidth = 50
        Me.cmb149MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb149MEN130F020.LinkControl = ""
        Me.cmb149MEN130F020.Location = New System.Drawing.Point(368, 300)
        Me.cmb149MEN130F020.MaxLength = 1
        Me.cmb149MEN130F020.Name = "cmb149MEN130F020"
        Me.cmb149MEN130F020.Size = New System.Drawing.Size(50, 23)
        Me.cmb149MEN130F020.TabIndex = 12
        '
        'lbl148MEN130F020
        '
        Me.lbl148MEN130F020.Location = New System.Drawing.Point(8, 303)
        Me.lbl148MEN130F020.Name = "lbl148MEN130F020"
        Me.lbl148MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl148MEN130F020.TabIndex = 0
        Me.lbl148MEN130F020.Text = "DPC52"
        '
        'cmb147MEN130F020
        '
        Me.cmb147MEN130F020.ColWidths = New String() {"1"}
        Me.cmb147MEN130F020.DisplayMemberEx = ""
        Me.cmb147MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb147MEN130F020.DropDownWidth = 50
        Me.cmb147MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb147MEN130F020.LinkControl = ""
        Me.cmb147MEN130F020.Location = New System.Drawing.Point(368, 276)
        Me.cmb147MEN130F020.MaxLength = 1
        Me.cmb147MEN130F020.Name = "cmb147MEN130F020"
        Me.cmb147MEN130F020.Size = New System.Drawing.Size(50, 23)
        Me.cmb147MEN130F020.TabIndex = 11
        '
        'lbl146MEN130F020
        '
        Me.lbl146MEN130F020.Location = New System.Drawing.Point(8, 279)
        Me.lbl146MEN130F020.Name = "lbl146MEN130F020"
        Me.lbl146MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl146MEN130F020.TabIndex = 0
        Me.lbl146MEN130F020.Text = "DPC51"
        '
        'cmb145MEN130F020
        '
        Me.cmb145MEN130F020.ColWidths = New String() {"1"}
        Me.cmb145MEN130F020.DisplayMemberEx = ""
        Me.cmb145MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb145MEN130F020.DropDownWidth = 50
        Me.cmb145MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb145MEN130F020.LinkControl = ""
        Me.cmb145MEN130F020.Location = New System.Drawing.Point(368, 248)
        Me.cmb145MEN130F020.MaxLength = 1
        Me.cmb145MEN130F020.Name = "cmb145MEN130F020"
        Me.cmb145MEN130F020.Size = New System.Drawing.Size(50, 23)
        Me.cmb145MEN130F020.TabIndex = 10
        '
        'lbl144MEN130F020
        '
        Me.lbl144MEN130F020.Location = New System.Drawing.Point(8, 251)
        Me.lbl144MEN130F020.Name = "lbl144MEN130F020"
        Me.lbl144MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl144MEN130F020.TabIndex = 0
        Me.lbl144MEN130F020.Text = "DPC50"
        '
        'cmb143MEN130F020
        '
        Me.cmb143MEN130F020.ColWidths = New String() {"1"}
        Me.cmb143MEN130F020.DisplayMemberEx = ""
        Me.cmb143MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb143MEN130F020.DropDownWidth = 50
        Me.cmb143MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb143MEN130F020.LinkControl = ""
        Me.cmb143MEN130F020.Location = New System.Drawing.Point(368, 224)
        Me.cmb143MEN130F020.MaxLength = 1
        Me.cmb143MEN130F020.Name = "cmb143MEN130F020"
        Me.cmb143MEN130F020.Size = New System.Drawing.Size(50, 23)
        Me.cmb143MEN130F020.TabIndex = 9
        '
        'lbl142MEN130F020
        '
        Me.lbl142MEN130F020.Location = New System.Drawing.Point(8, 227)
        Me.lbl142MEN130F020.Name = "lbl142MEN130F020"
        Me.lbl142MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl142MEN130F020.TabIndex = 0
        Me.lbl142MEN130F020.Text = "DPC49"
        '
        'cmb141MEN130F020
        '
        Me.cmb141MEN130F020.ColWidths = New String() {"1"}
        Me.cmb141MEN130F020.DisplayMemberEx = ""
        Me.cmb141MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb141MEN130F020.DropDownWidth = 50
        Me.cmb141MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb141MEN130F020.LinkControl = ""
        Me.cmb141MEN130F020.Location = New System.Drawing.Point(368, 200)
        Me.cmb141MEN130F020.MaxLength = 1
        Me.cmb141MEN130F020.Name = "cmb141MEN130F020"
        Me.cmb141MEN130F020.Size = New System.Drawing.Size(50, 23)
        Me.cmb141MEN130F020.TabIndex = 8
        '
        'lbl140MEN130F020
        '
        Me.lbl140MEN130F020.Location = New System.Drawing.Point(8, 203)
        Me.lbl140MEN130F020.Name = "lbl140MEN130F020"
        Me.lbl140MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl140MEN130F020.TabIndex = 0
        Me.lbl140MEN130F020.Text = "DPC48"
        '
        'cmb139MEN130F020
        '
        Me.cmb139MEN130F020.ColWidths = New String() {"1"}
        Me.cmb139MEN130F020.DisplayMemberEx = ""
        Me.cmb139MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb139MEN130F020.DropDownWidth = 50
        Me.cmb139MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb139MEN130F020.LinkControl = ""
        Me.cmb139MEN130F020.Location = New System.Drawing.Point(368, 176)
        Me.cmb139MEN130F020.MaxLength = 1
        Me.cmb139MEN130F020.Name = "cmb139MEN130F020"
        Me.cmb139MEN130F020.Size = New System.Drawing.Size(50, 23)
        Me.cmb139MEN130F020.TabIndex = 7
        '
        'lbl138MEN130F020
        '
        Me.lbl138MEN130F020.Location = New System.Drawing.Point(8, 179)
        Me.lbl138MEN130F020.Name = "lbl138MEN130F020"
        Me.lbl138MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl138MEN130F020.TabIndex = 0
        Me.lbl138MEN130F020.Text = "DPC47"
        '
        'lbl137MEN130F020
        '
        Me.lbl137MEN130F020.Location = New System.Drawing.Point(446, 155)
        Me.lbl137MEN130F020.Name = "lbl137MEN130F020"
        Me.lbl137MEN130F020.Size = New System.Drawing.Size(55, 15)
        Me.lbl137MEN130F020.TabIndex = 0
        Me.lbl137MEN130F020.Text = "回／分"
        '
        'num136MEN130F020
        '
        Me.num136MEN130F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num136MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num136MEN130F020.Location = New System.Drawing.Point(368, 152)
        Me.num136MEN130F020.Maximum = "999"
        Me.num136MEN130F020.MaxLength = 3
        Me.num136MEN130F020.Minimum = "0"
        Me.num136MEN130F020.Name = "num136MEN130F020"
        Me.num136MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.num136MEN130F020.TabIndex = 6
        Me.num136MEN130F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl135MEN130F020
        '
        Me.lbl135MEN130F020.Location = New System.Drawing.Point(8, 155)
        Me.lbl135MEN130F020.Name = "lbl135MEN130F020"
        Me.lbl135MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl135MEN130F020.TabIndex = 0
        Me.lbl135MEN130F020.Text = "DPC46"
        '
        'lbl134MEN130F020
        '
        Me.lbl134MEN130F020.Location = New System.Drawing.Point(446, 127)
        Me.lbl134MEN130F020.Name = "lbl134MEN130F020"
        Me.lbl134MEN130F020.Size = New System.Drawing.Size(39, 15)
        Me.lbl134MEN130F020.TabIndex = 0
        Me.lbl134MEN130F020.Text = "mmHg"
        '
        'num133MEN130F020
        '
        Me.num133MEN130F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num133MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num133MEN130F020.Location = New System.Drawing.Point(368, 124)
        Me.num133MEN130F020.Maximum = "999"
        Me.num133MEN130F020.MaxLength = 3
        Me.num133MEN130F020.Minimum = "0"
        Me.num133MEN130F020.Name = "num133MEN130F020"
        Me.num133MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.num133MEN130F020.TabIndex = 5
        Me.num133MEN130F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl132MEN130F020
        '
        Me.lbl132MEN130F020.Location = New System.Drawing.Point(8, 127)
        Me.lbl132MEN130F020.Name = "lbl132MEN130F020"
        Me.lbl132MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl132MEN130F020.TabIndex = 0
        Me.lbl132MEN130F020.Text = "DPC45"
        '
        'txt131MEN130F020
        '
        Me.txt131MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt131MEN130F020.Location = New System.Drawing.Point(368, 100)
        Me.txt131MEN130F020.MaxByteLength = 3
        Me.txt131MEN130F020.MaxLength = 3
        Me.txt131MEN130F020.Name = "txt131MEN130F020"
        Me.txt131MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.txt131MEN130F020.TabIndex = 4
        '
        'lbl130MEN130F020
        '
        Me.lbl130MEN130F020.Location = New System.Drawing.Point(8, 103)
        Me.lbl130MEN130F020.Name = "lbl130MEN130F020"
        Me.lbl130MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl130MEN130F020.TabIndex = 0
        Me.lbl130MEN130F020.Text = "DPC44"
        '
        'lbl129MEN130F020
        '
        Me.lbl129MEN130F020.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl129MEN130F020.Location = New System.Drawing.Point(437, 77)
        Me.lbl129MEN130F020.Name = "lbl129MEN130F020"
        Me.lbl129MEN130F020.Size = New System.Drawing.Size(106, 20)
        Me.lbl129MEN130F020.TabIndex = 0
        Me.lbl129MEN130F020.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb128MEN130F020
        '
        Me.cmb128MEN130F020.ColWidths = New String() {"1", "8"}
        Me.cmb128MEN130F020.DisplayMemberEx = ""
        Me.cmb128MEN130F020.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb128MEN130F020.DropDownWidth = 88
        Me.cmb128MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.cmb128MEN130F020.LinkControl = "lbl129MEN130F020"
        Me.cmb128MEN130F020.Location = New System.Drawing.Point(368, 76)
        Me.cmb128MEN130F020.MaxLength = 1
        Me.cmb128MEN130F020.Name = "cmb128MEN130F020"
        Me.cmb128MEN130F020.Size = New System.Drawing.Size(66, 23)
        Me.cmb128MEN130F020.TabIndex = 3
        '
        'lbl127MEN130F020
        '
        Me.lbl127MEN130F020.Location = New System.Drawing.Point(8, 79)
        Me.lbl127MEN130F020.Name = "lbl127MEN130F020"
        Me.lbl127MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl127MEN130F020.TabIndex = 0
        Me.lbl127MEN130F020.Text = "DPC43"
        '
        'txt126MEN130F020
        '
        Me.txt126MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt126MEN130F020.Location = New System.Drawing.Point(368, 52)
        Me.txt126MEN130F020.MaxByteLength = 5
        Me.txt126MEN130F020.MaxLength = 5
        Me.txt126MEN130F020.Name = "txt126MEN130F020"
        Me.txt126MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.txt126MEN130F020.TabIndex = 2
        '
        'lbl125MEN130F020
        '
        Me.lbl125MEN130F020.Location = New System.Drawing.Point(8, 55)
        Me.lbl125MEN130F020.Name = "lbl125MEN130F020"
        Me.lbl125MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl125MEN130F020.TabIndex = 0
        Me.lbl125MEN130F020.Text = "DPC42"
        '
        'num124MEN130F020
        '
        Me.num124MEN130F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num124MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num124MEN130F020.Location = New System.Drawing.Point(368, 28)
        Me.num124MEN130F020.Maximum = "999"
        Me.num124MEN130F020.MaxLength = 3
        Me.num124MEN130F020.Minimum = "0"
        Me.num124MEN130F020.Name = "num124MEN130F020"
        Me.num124MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.num124MEN130F020.TabIndex = 1
        Me.num124MEN130F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl123MEN130F020
        '
        Me.lbl123MEN130F020.Location = New System.Drawing.Point(8, 31)
        Me.lbl123MEN130F020.Name = "lbl123MEN130F020"
        Me.lbl123MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl123MEN130F020.TabIndex = 0
        Me.lbl123MEN130F020.Text = "DPC41"
        '
        'lbl122MEN130F020
        '
        Me.lbl122MEN130F020.Location = New System.Drawing.Point(8, 7)
        Me.lbl122MEN130F020.Name = "lbl122MEN130F020"
        Me.lbl122MEN130F020.Size = New System.Drawing.Size(350, 15)
        Me.lbl122MEN130F020.TabIndex = 0
        Me.lbl122MEN130F020.Text = "項目名"
        '
        'spc183MEN130F020
        '
        Me.spc183MEN130F020.Location = New System.Drawing.Point(0, 0)
        Me.spc183MEN130F020.Margin = New System.Windows.Forms.Padding(0)
        Me.spc183MEN130F020.Name = "spc183MEN130F020"
        Me.spc183MEN130F020.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin180MEN130F020, Me.lin179MEN130F020, Me.lin178MEN130F020, Me.lin177MEN130F020, Me.lin176MEN130F020, Me.lin175MEN130F020, Me.lin174MEN130F020, Me.rct173MEN130F020})
        Me.spc183MEN130F020.Size = New System.Drawing.Size(1180, 523)
        Me.spc183MEN130F020.TabIndex = 0
        Me.spc183MEN130F020.TabStop = False
        '
        'lin180MEN130F020
        '
        Me.lin180MEN130F020.Enabled = False
        Me.lin180MEN130F020.Name = "lin180MEN130F020"
        Me.lin180MEN130F020.X1 = 2
        Me.lin180MEN130F020.X2 = 1176
        Me.lin180MEN130F020.Y1 = 397
        Me.lin180MEN130F020.Y2 = 397
        '
        'lin179MEN130F020
        '
        Me.lin179MEN130F020.Enabled = False
        Me.lin179MEN130F020.Name = "lin179MEN130F020"
        Me.lin179MEN130F020.X1 = 2
        Me.lin179MEN130F020.X2 = 1176
        Me.lin179MEN130F020.Y1 = 273
        Me.lin179MEN130F020.Y2 = 273
        '
        'lin178MEN130F020
        '
        Me.lin178MEN130F020.Enabled = False
        Me.lin178MEN130F020.Name = "lin178MEN130F020"
        Me.lin178MEN130F020.X1 = 2
        Me.lin178MEN130F020.X2 = 1176
        Me.lin178MEN130F020.Y1 = 149
        Me.lin178MEN130F020.Y2 = 149
        '
        'lin177MEN130F020
        '
        Me.lin177MEN130F020.Enabled = False
        Me.lin177MEN130F020.Name = "lin177MEN130F020"
        Me.lin177MEN130F020.X1 = 2
        Me.lin177MEN130F020.X2 = 1176
        Me.lin177MEN130F020.Y1 = 25
        Me.lin177MEN130F020.Y2 = 25
        '
        'lin176MEN130F020
        '
        Me.lin176MEN130F020.Enabled = False
        Me.lin176MEN130F020.Name = "lin176MEN130F020"
        Me.lin176MEN130F020.X1 = 949
        Me.lin176MEN130F020.X2 = 949
        Me.lin176MEN130F020.Y1 = 3
        Me.lin176MEN130F020.Y2 = 521
        '
        'lin175MEN130F020
        '
        Me.lin175MEN130F020.Enabled = False
        Me.lin175MEN130F020.Name = "lin175MEN130F020"
        Me.lin175MEN130F020.X1 = 589
        Me.lin175MEN130F020.X2 = 589
        Me.lin175MEN130F020.Y1 = 3
        Me.lin175MEN130F020.Y2 = 521
        '
        'lin174MEN130F020
        '
        Me.lin174MEN130F020.Enabled = False
        Me.lin174MEN130F020.Name = "lin174MEN130F020"
        Me.lin174MEN130F020.X1 = 362
        Me.lin174MEN130F020.X2 = 362
        Me.lin174MEN130F020.Y1 = 3
        Me.lin174MEN130F020.Y2 = 521
        '
        'rct173MEN130F020
        '
        Me.rct173MEN130F020.Enabled = False
        Me.rct173MEN130F020.Location = New System.Drawing.Point(2, 3)
        Me.rct173MEN130F020.Name = "rct173MEN130F020"
        Me.rct173MEN130F020.Size = New System.Drawing.Size(1174, 518)
        '
        'txt072MEN130F020
        '
        Me.txt072MEN130F020.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt072MEN130F020.Location = New System.Drawing.Point(955, 52)
        Me.txt072MEN130F020.MaxByteLength = 2
        Me.txt072MEN130F020.MaxLength = 2
        Me.txt072MEN130F020.Name = "txt072MEN130F020"
        Me.txt072MEN130F020.Size = New System.Drawing.Size(77, 22)
        Me.txt072MEN130F020.TabIndex = 22
        Me.txt072MEN130F020.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'MEN130F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1190, 692)
        Me.Controls.Add(Me.tab001MEN130F020)
        Me.Name = "MEN130F020"
        Me.Text = "DPC2008登録"
        Me.Title = "D P C 2 0 0 8 登 録"
        Me.Controls.SetChildIndex(Me.tab001MEN130F020, 0)
        Me.Controls.SetChildIndex(Me.btn011MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn007MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F020, 0)
        Me.Controls.SetChildIndex(Me.btn006MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn008MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn009MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn010MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn012MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn013MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn014MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn016MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn017MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn019MEN000F010, 0)
        Me.pnl001MEN000F020.ResumeLayout(False)
        Me.pnl008MEN000F020.ResumeLayout(False)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab001MEN130F020.ResumeLayout(False)
        Me.tpg002MEN130F020.ResumeLayout(False)
        Me.tpg016MEN130F020.ResumeLayout(False)
        Me.tpg016MEN130F020.PerformLayout()
        Me.tpg121MEN130F020.ResumeLayout(False)
        Me.tpg121MEN130F020.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
