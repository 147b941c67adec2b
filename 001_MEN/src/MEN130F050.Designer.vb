Partial Class MEN130F050
    Inherits MEN.MEN000F030

    '''<summary>
    '''デザイナー サポートに必要なメソッドです。
    '''コード エディタで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.tab001MEN130F040 = New System.Windows.Forms.TabControl()
        Me.tpg003MEN130F040 = New System.Windows.Forms.TabPage()
        Me.cmb151MEN130F050 = New XCM.BT_MultiComboBox()
        Me.cmb142MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl149MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb148MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl147MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl146MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb145MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl144MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl152MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl150MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl143MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl141MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl004MEN140F050 = New System.Windows.Forms.Label()
        Me.sct178MEN130F050 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lin173MEN130F050 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin172MEN130F050 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin169MEN130F050 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin168MEN130F050 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin167MEN130F050 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.rct176MEN130F050 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.tpg004MEN130F040 = New System.Windows.Forms.TabPage()
        Me.lbl159MEN130F050 = New System.Windows.Forms.Label()
        Me.dte160MEN130F010 = New XCM.BT_Date()
        Me.lbl157MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl156MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb155MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl154MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl153MEN130F050 = New System.Windows.Forms.Label()
        Me.dte158MEN130F010 = New XCM.BT_Date()
        Me.sct179MEN130F050 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lin175MEN130F050 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin174MEN130F050 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin171MEN130F050 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin170MEN130F050 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.rct177MEN130F050 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.tpg002MEN130F040 = New System.Windows.Forms.TabPage()
        Me.txt040MEN130F050 = New XCM.BT_TextBox()
        Me.lbl080MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl078MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb079MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl074MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl069MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb073MEN130F050 = New XCM.BT_MultiComboBox()
        Me.cmb070MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl072MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl071MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl077MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl075MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb076MEN130F050 = New XCM.BT_MultiComboBox()
        Me.txt068MEN130F050 = New XCM.BT_TextBox()
        Me.lbl065MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl067MEN130F050 = New System.Windows.Forms.Label()
        Me.txt066MEN130F050 = New XCM.BT_TextBox()
        Me.lbl064MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl062MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb063MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl057MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb058MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl059MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb061MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl048MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl060MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb049MEN130F050 = New XCM.BT_MultiComboBox()
        Me.cmb056MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl050MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl055MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl051MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb054MEN130F050 = New XCM.BT_MultiComboBox()
        Me.cmb052MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl053MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl043MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl041MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb042MEN130F050 = New XCM.BT_MultiComboBox()
        Me.txt047MEN130F050 = New XCM.BT_TextBox()
        Me.btn044MEN130F050 = New System.Windows.Forms.Button()
        Me.btn046MEN130F050 = New System.Windows.Forms.Button()
        Me.txt045MEN130F050 = New XCM.BT_TextBox()
        Me.lbl039MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl038MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb037MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl036MEN130F050 = New System.Windows.Forms.Label()
        Me.num035MEN130F050 = New XCM.BT_Number()
        Me.lbl031MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl034MEN130F050 = New System.Windows.Forms.Label()
        Me.num032MEN130F050 = New XCM.BT_Number()
        Me.lbl033MEN130F050 = New System.Windows.Forms.Label()
        Me.num030MEN130F050 = New XCM.BT_Number()
        Me.lbl029MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl028MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb027MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl026MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl025MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb024MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl022MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb021MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl010MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl023MEN130F050 = New System.Windows.Forms.Label()
        Me.num011MEN130F050 = New XCM.BT_Number()
        Me.lbl012MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl020MEN130F050 = New System.Windows.Forms.Label()
        Me.btn013MEN130F050 = New System.Windows.Forms.Button()
        Me.num019MEN130F050 = New XCM.BT_Number()
        Me.lbl014MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl018MEN130F050 = New System.Windows.Forms.Label()
        Me.num015MEN130F050 = New XCM.BT_Number()
        Me.btn017MEN130F050 = New System.Windows.Forms.Button()
        Me.lbl016MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl009MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb008MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl007MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl006MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb005MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl004MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl003MEN130F050 = New System.Windows.Forms.Label()
        Me.spc162MEN130F040 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lin144MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin143MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin142MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin141MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.rct140MEN130F040 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.tpg016MEN130F040 = New System.Windows.Forms.TabPage()
        Me.txt125MEN130F050 = New XCM.BT_TextBox()
        Me.txt123MEN130F050 = New XCM.BT_TextBox()
        Me.num112MEN110F050 = New XCM.BT_Number()
        Me.cmb100MEN130F050 = New XCM.BT_MultiComboBox()
        Me.cmb087MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl085MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl083MEN130F050 = New System.Windows.Forms.Label()
        Me.btn108MEN130F050 = New System.Windows.Forms.Button()
        Me.txt098MEN130F050 = New XCM.BT_TextBox()
        Me.lbl097MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb082MEN130F050 = New XCM.BT_MultiComboBox()
        Me.txt085MEN130F050 = New XCM.BT_TextBox()
        Me.lbl107MEN130F050 = New System.Windows.Forms.Label()
        Me.num106MEN130F050 = New XCM.BT_Number()
        Me.lbl105MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl102MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl104MEN130F050 = New System.Windows.Forms.Label()
        Me.num112MEN130F050 = New XCM.BT_Number()
        Me.lbl111MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl121MEN130F050 = New System.Windows.Forms.Label()
        Me.num120MEN130F050 = New XCM.BT_Number()
        Me.lbl119MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl118MEN130F050 = New System.Windows.Forms.Label()
        Me.num117MEN130F050 = New XCM.BT_Number()
        Me.lbl116MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl115MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb114MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl113MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl122MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl124MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl109MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl084MEN130F050 = New System.Windows.Forms.Label()
        Me.txt096MEN130F050 = New XCM.BT_TextBox()
        Me.lbl095MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl094MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb093MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl092MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl091MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb090MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl089MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl088MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl086MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl101MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl099MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb103MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl018MEN130F040 = New System.Windows.Forms.Label()
        Me.lbl017MEN130F040 = New System.Windows.Forms.Label()
        Me.spc163MEN130F040 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lin152MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin151MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin150MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin149MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.rct148MEN130F040 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.tpg126MEN130F050 = New System.Windows.Forms.TabPage()
        Me.txt133MEN130F050 = New XCM.BT_TextBox()
        Me.lbl1132MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl131MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb130MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl129MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl128MEN130F050 = New System.Windows.Forms.Label()
        Me.cmb127MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl132MEN130F050 = New System.Windows.Forms.Label()
        Me.lbl127MEN130F050 = New System.Windows.Forms.Label()
        Me.spc164MEN130F040 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lin158MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin157MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.rct156MEN130F040 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.tpg130MEN130F040 = New System.Windows.Forms.TabPage()
        Me.txt139MEN130F050 = New XCM.BT_TextBox()
        Me.lbl138MEN130F040 = New System.Windows.Forms.Label()
        Me.lbl137MEN130F040 = New System.Windows.Forms.Label()
        Me.cmb136MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl135MEN130F040 = New System.Windows.Forms.Label()
        Me.lbl134MEN130F040 = New System.Windows.Forms.Label()
        Me.cmb133MEN130F050 = New XCM.BT_MultiComboBox()
        Me.lbl132MEN130F040 = New System.Windows.Forms.Label()
        Me.lbl131MEN130F040 = New System.Windows.Forms.Label()
        Me.spc165MEN130F040 = New Microsoft.VisualBasic.PowerPacks.ShapeContainer()
        Me.lin161MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.lin160MEN130F040 = New Microsoft.VisualBasic.PowerPacks.LineShape()
        Me.rct159MEN130F040 = New Microsoft.VisualBasic.PowerPacks.RectangleShape()
        Me.cmb005MEN130F040 = New XCM.BT_MultiComboBox()
        Me.btn166MEN130F050 = New System.Windows.Forms.Button()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab001MEN130F040.SuspendLayout()
        Me.tpg003MEN130F040.SuspendLayout()
        Me.tpg004MEN130F040.SuspendLayout()
        Me.tpg002MEN130F040.SuspendLayout()
        Me.tpg016MEN130F040.SuspendLayout()
        Me.tpg126MEN130F050.SuspendLayout()
        Me.tpg130MEN130F040.SuspendLayout()
        Me.SuspendLayout()
        '
        'lbl014MEN000F030
        '
        Me.lbl014MEN000F030.Size = New System.Drawing.Size(184, 20)
        '
        'lbl015MEN000F030
        '
        Me.lbl015MEN000F030.Size = New System.Drawing.Size(184, 20)
        '
        'pnl001MEN000F020
        '
        Me.pnl001MEN000F020.Size = New System.Drawing.Size(1188, 55)
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Controls.Add(Me.btn166MEN130F050)
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(1190, 55)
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
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(321, 35)
        Me.lbl002MEN000F010.Text = "D P C 2 0 1 4 登 録"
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
        'tab001MEN130F040
        '
        Me.tab001MEN130F040.Controls.Add(Me.tpg003MEN130F040)
        Me.tab001MEN130F040.Controls.Add(Me.tpg004MEN130F040)
        Me.tab001MEN130F040.Controls.Add(Me.tpg002MEN130F040)
        Me.tab001MEN130F040.Controls.Add(Me.tpg016MEN130F040)
        Me.tab001MEN130F040.Controls.Add(Me.tpg126MEN130F050)
        Me.tab001MEN130F040.Controls.Add(Me.tpg130MEN130F040)
        Me.tab001MEN130F040.Location = New System.Drawing.Point(2, 114)
        Me.tab001MEN130F040.Name = "tab001MEN130F040"
        Me.tab001MEN130F040.SelectedIndex = 0
        Me.tab001MEN130F040.Size = New System.Drawing.Size(1188, 552)
        Me.tab001MEN130F040.TabIndex = 0
        '
        'tpg003MEN130F040
        '
        Me.tpg003MEN130F040.BackColor = System.Drawing.SystemColors.Control
        Me.tpg003MEN130F040.Controls.Add(Me.cmb151MEN130F050)
        Me.tpg003MEN130F040.Controls.Add(Me.cmb142MEN130F050)
        Me.tpg003MEN130F040.Controls.Add(Me.lbl149MEN130F050)
        Me.tpg003MEN130F040.Controls.Add(Me.cmb148MEN130F050)
        Me.tpg003MEN130F040.Controls.Add(Me.lbl147MEN130F050)
        Me.tpg003MEN130F040.Controls.Add(Me.lbl146MEN130F050)
        Me.tpg003MEN130F040.Controls.Add(Me.cmb145MEN130F050)
        Me.tpg003MEN130F040.Controls.Add(Me.lbl144MEN130F050)
        Me.tpg003MEN130F040.Controls.Add(Me.lbl152MEN130F050)
        Me.tpg003MEN130F040.Controls.Add(Me.lbl150MEN130F050)
        Me.tpg003MEN130F040.Controls.Add(Me.lbl143MEN130F050)
        Me.tpg003MEN130F040.Controls.Add(Me.lbl141MEN130F050)
        Me.tpg003MEN130F040.Controls.Add(Me.lbl004MEN140F050)
        Me.tpg003MEN130F040.Controls.Add(Me.sct178MEN130F050)
        Me.tpg003MEN130F040.Location = New System.Drawing.Point(4, 25)
        Me.tpg003MEN130F040.Name = "tpg003MEN130F040"
        Me.tpg003MEN130F040.Size = New System.Drawing.Size(1180, 523)
        Me.tpg003MEN130F040.TabIndex = 2
        Me.tpg003MEN130F040.Text = "　　  DPC子　 　"
        '
        'cmb151MEN130F050
        '
        Me.cmb151MEN130F050.ColWidths = New String() {"2", "20"}
        Me.cmb151MEN130F050.DisplayMember = "OUT_HSP_OUTCOME_CD"
        Me.cmb151MEN130F050.DisplayMemberEx = "OUT_HSP_OUTCOME_NM"
        Me.cmb151MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb151MEN130F050.DropDownWidth = 149
        Me.cmb151MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb151MEN130F050.LinkControl = "lbl152MEN130F050"
        Me.cmb151MEN130F050.Location = New System.Drawing.Point(367, 106)
        Me.cmb151MEN130F050.MaxLength = 2
        Me.cmb151MEN130F050.Name = "cmb151MEN130F050"
        Me.cmb151MEN130F050.Size = New System.Drawing.Size(53, 23)
        Me.cmb151MEN130F050.TabIndex = 4
        Me.cmb151MEN130F050.ValueMember = "OUT_HSP_OUTCOME_CD"
        '
        'cmb142MEN130F050
        '
        Me.cmb142MEN130F050.ColWidths = New String() {"2", "20"}
        Me.cmb142MEN130F050.DisplayMember = "HSP_AIM_CD"
        Me.cmb142MEN130F050.DisplayMemberEx = "HSP_AIM_NM"
        Me.cmb142MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb142MEN130F050.DropDownWidth = 149
        Me.cmb142MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb142MEN130F050.LinkControl = "lbl143MEN130F050"
        Me.cmb142MEN130F050.Location = New System.Drawing.Point(367, 30)
        Me.cmb142MEN130F050.MaxLength = 2
        Me.cmb142MEN130F050.Name = "cmb142MEN130F050"
        Me.cmb142MEN130F050.Size = New System.Drawing.Size(53, 23)
        Me.cmb142MEN130F050.TabIndex = 1
        Me.cmb142MEN130F050.ValueMember = "HSP_AIM_CD"
        '
        'lbl149MEN130F050
        '
        Me.lbl149MEN130F050.AutoEllipsis = True
        Me.lbl149MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl149MEN130F050.Location = New System.Drawing.Point(422, 81)
        Me.lbl149MEN130F050.Name = "lbl149MEN130F050"
        Me.lbl149MEN130F050.Size = New System.Drawing.Size(161, 20)
        Me.lbl149MEN130F050.TabIndex = 0
        Me.lbl149MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb148MEN130F050
        '
        Me.cmb148MEN130F050.ColWidths = New String() {"1", "16"}
        Me.cmb148MEN130F050.DisplayMemberEx = Nothing
        Me.cmb148MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb148MEN130F050.DropDownWidth = 149
        Me.cmb148MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb148MEN130F050.LinkControl = "lbl149MEN130F050"
        Me.cmb148MEN130F050.Location = New System.Drawing.Point(367, 80)
        Me.cmb148MEN130F050.MaxLength = 1
        Me.cmb148MEN130F050.Name = "cmb148MEN130F050"
        Me.cmb148MEN130F050.Size = New System.Drawing.Size(53, 23)
        Me.cmb148MEN130F050.TabIndex = 3
        '
        'lbl147MEN130F050
        '
        Me.lbl147MEN130F050.Location = New System.Drawing.Point(7, 83)
        Me.lbl147MEN130F050.Name = "lbl147MEN130F050"
        Me.lbl147MEN130F050.Size = New System.Drawing.Size(347, 16)
        Me.lbl147MEN130F050.TabIndex = 0
        Me.lbl147MEN130F050.Text = "転科の有無"
        '
        'lbl146MEN130F050
        '
        Me.lbl146MEN130F050.AutoEllipsis = True
        Me.lbl146MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl146MEN130F050.Location = New System.Drawing.Point(422, 56)
        Me.lbl146MEN130F050.Name = "lbl146MEN130F050"
        Me.lbl146MEN130F050.Size = New System.Drawing.Size(161, 20)
        Me.lbl146MEN130F050.TabIndex = 0
        Me.lbl146MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb145MEN130F050
        '
        Me.cmb145MEN130F050.ColWidths = New String() {"1", "16"}
        Me.cmb145MEN130F050.DisplayMemberEx = Nothing
        Me.cmb145MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb145MEN130F050.DropDownWidth = 149
        Me.cmb145MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb145MEN130F050.LinkControl = "lbl146MEN130F050"
        Me.cmb145MEN130F050.Location = New System.Drawing.Point(367, 55)
        Me.cmb145MEN130F050.MaxLength = 1
        Me.cmb145MEN130F050.Name = "cmb145MEN130F050"
        Me.cmb145MEN130F050.Size = New System.Drawing.Size(53, 23)
        Me.cmb145MEN130F050.TabIndex = 2
        '
        'lbl144MEN130F050
        '
        Me.lbl144MEN130F050.Location = New System.Drawing.Point(7, 56)
        Me.lbl144MEN130F050.Name = "lbl144MEN130F050"
        Me.lbl144MEN130F050.Size = New System.Drawing.Size(300, 20)
        Me.lbl144MEN130F050.TabIndex = 0
        Me.lbl144MEN130F050.Text = "治験実施の有無"
        '
        'lbl152MEN130F050
        '
        Me.lbl152MEN130F050.AutoEllipsis = True
        Me.lbl152MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl152MEN130F050.Location = New System.Drawing.Point(422, 107)
        Me.lbl152MEN130F050.Name = "lbl152MEN130F050"
        Me.lbl152MEN130F050.Size = New System.Drawing.Size(161, 20)
        Me.lbl152MEN130F050.TabIndex = 0
        Me.lbl152MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl150MEN130F050
        '
        Me.lbl150MEN130F050.Location = New System.Drawing.Point(7, 109)
        Me.lbl150MEN130F050.Name = "lbl150MEN130F050"
        Me.lbl150MEN130F050.Size = New System.Drawing.Size(350, 16)
        Me.lbl150MEN130F050.TabIndex = 0
        Me.lbl150MEN130F050.Text = "退院時転帰"
        '
        'lbl143MEN130F050
        '
        Me.lbl143MEN130F050.AutoEllipsis = True
        Me.lbl143MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl143MEN130F050.Location = New System.Drawing.Point(422, 31)
        Me.lbl143MEN130F050.Name = "lbl143MEN130F050"
        Me.lbl143MEN130F050.Size = New System.Drawing.Size(161, 20)
        Me.lbl143MEN130F050.TabIndex = 0
        Me.lbl143MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl141MEN130F050
        '
        Me.lbl141MEN130F050.Location = New System.Drawing.Point(7, 34)
        Me.lbl141MEN130F050.Name = "lbl141MEN130F050"
        Me.lbl141MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl141MEN130F050.TabIndex = 0
        Me.lbl141MEN130F050.Text = "入院中の主な診療目的"
        '
        'lbl004MEN140F050
        '
        Me.lbl004MEN140F050.Location = New System.Drawing.Point(8, 7)
        Me.lbl004MEN140F050.Name = "lbl004MEN140F050"
        Me.lbl004MEN140F050.Size = New System.Drawing.Size(350, 16)
        Me.lbl004MEN140F050.TabIndex = 0
        Me.lbl004MEN140F050.Text = "項目名"
        '
        'sct178MEN130F050
        '
        Me.sct178MEN130F050.Location = New System.Drawing.Point(0, 0)
        Me.sct178MEN130F050.Margin = New System.Windows.Forms.Padding(0)
        Me.sct178MEN130F050.Name = "sct178MEN130F050"
        Me.sct178MEN130F050.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin173MEN130F050, Me.lin172MEN130F050, Me.lin169MEN130F050, Me.lin168MEN130F050, Me.lin167MEN130F050, Me.rct176MEN130F050})
        Me.sct178MEN130F050.Size = New System.Drawing.Size(1180, 523)
        Me.sct178MEN130F050.TabIndex = 13
        Me.sct178MEN130F050.TabStop = False
        '
        'lin173MEN130F050
        '
        Me.lin173MEN130F050.Enabled = False
        Me.lin173MEN130F050.Name = "lin173MEN130F050"
        Me.lin173MEN130F050.X1 = 1
        Me.lin173MEN130F050.X2 = 1175
        Me.lin173MEN130F050.Y1 = 350
        Me.lin173MEN130F050.Y2 = 350
        '
        'lin172MEN130F050
        '
        Me.lin172MEN130F050.Enabled = False
        Me.lin172MEN130F050.Name = "lin172MEN130F050"
        Me.lin172MEN130F050.X1 = 1
        Me.lin172MEN130F050.X2 = 1175
        Me.lin172MEN130F050.Y1 = 160
        Me.lin172MEN130F050.Y2 = 160
        '
        'lin169MEN130F050
        '
        Me.lin169MEN130F050.Enabled = False
        Me.lin169MEN130F050.Name = "lin169MEN130F050"
        Me.lin169MEN130F050.X1 = 590
        Me.lin169MEN130F050.X2 = 590
        Me.lin169MEN130F050.Y1 = 2
        Me.lin169MEN130F050.Y2 = 520
        '
        'lin168MEN130F050
        '
        Me.lin168MEN130F050.Enabled = False
        Me.lin168MEN130F050.Name = "lin168MEN130F050"
        Me.lin168MEN130F050.X1 = 361
        Me.lin168MEN130F050.X2 = 361
        Me.lin168MEN130F050.Y1 = 2
        Me.lin168MEN130F050.Y2 = 520
        '
        'lin167MEN130F050
        '
        Me.lin167MEN130F050.Enabled = False
        Me.lin167MEN130F050.Name = "lin167MEN130F050"
        Me.lin167MEN130F050.X1 = 1
        Me.lin167MEN130F050.X2 = 1175
        Me.lin167MEN130F050.Y1 = 25
        Me.lin167MEN130F050.Y2 = 25
        '
        'rct176MEN130F050
        '
        Me.rct176MEN130F050.Enabled = False
        Me.rct176MEN130F050.Location = New System.Drawing.Point(1, 2)
        Me.rct176MEN130F050.Name = "rct176MEN130F050"
        Me.rct176MEN130F050.Size = New System.Drawing.Size(1174, 518)
        '
        'tpg004MEN130F040
        '
        Me.tpg004MEN130F040.BackColor = System.Drawing.SystemColors.Control
        Me.tpg004MEN130F040.Controls.Add(Me.lbl159MEN130F050)
        Me.tpg004MEN130F040.Controls.Add(Me.dte160MEN130F010)
        Me.tpg004MEN130F040.Controls.Add(Me.lbl157MEN130F050)
        Me.tpg004MEN130F040.Controls.Add(Me.lbl156MEN130F050)
        Me.tpg004MEN130F040.Controls.Add(Me.cmb155MEN130F050)
        Me.tpg004MEN130F040.Controls.Add(Me.lbl154MEN130F050)
        Me.tpg004MEN130F040.Controls.Add(Me.lbl153MEN130F050)
        Me.tpg004MEN130F040.Controls.Add(Me.dte158MEN130F010)
        Me.tpg004MEN130F040.Controls.Add(Me.sct179MEN130F050)
        Me.tpg004MEN130F040.Location = New System.Drawing.Point(4, 25)
        Me.tpg004MEN130F040.Name = "tpg004MEN130F040"
        Me.tpg004MEN130F040.Size = New System.Drawing.Size(1180, 523)
        Me.tpg004MEN130F040.TabIndex = 3
        Me.tpg004MEN130F040.Text = "　　  DPC連続　 　"
        '
        'lbl159MEN130F050
        '
        Me.lbl159MEN130F050.Location = New System.Drawing.Point(8, 88)
        Me.lbl159MEN130F050.Name = "lbl159MEN130F050"
        Me.lbl159MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl159MEN130F050.TabIndex = 0
        Me.lbl159MEN130F050.Text = "終了日"
        '
        'dte160MEN130F010
        '
        Me.dte160MEN130F010.DateValue = New Date(CType(0, Long))
        Me.dte160MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte160MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.dte160MEN130F010.Location = New System.Drawing.Point(366, 84)
        Me.dte160MEN130F010.Name = "dte160MEN130F010"
        Me.dte160MEN130F010.Size = New System.Drawing.Size(111, 23)
        Me.dte160MEN130F010.TabIndex = 7
        '
        'lbl157MEN130F050
        '
        Me.lbl157MEN130F050.Location = New System.Drawing.Point(8, 62)
        Me.lbl157MEN130F050.Name = "lbl157MEN130F050"
        Me.lbl157MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl157MEN130F050.TabIndex = 0
        Me.lbl157MEN130F050.Text = "開始日"
        '
        'lbl156MEN130F050
        '
        Me.lbl156MEN130F050.AutoEllipsis = True
        Me.lbl156MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl156MEN130F050.Location = New System.Drawing.Point(422, 33)
        Me.lbl156MEN130F050.Name = "lbl156MEN130F050"
        Me.lbl156MEN130F050.Size = New System.Drawing.Size(169, 20)
        Me.lbl156MEN130F050.TabIndex = 0
        Me.lbl156MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb155MEN130F050
        '
        Me.cmb155MEN130F050.ColWidths = New String() {"2", "20"}
        Me.cmb155MEN130F050.DisplayMember = "DEPT_CD"
        Me.cmb155MEN130F050.DisplayMemberEx = "DEPT_NM"
        Me.cmb155MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb155MEN130F050.DropDownWidth = 149
        Me.cmb155MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb155MEN130F050.LinkControl = "lbl156MEN130F050"
        Me.cmb155MEN130F050.Location = New System.Drawing.Point(366, 32)
        Me.cmb155MEN130F050.MaxLength = 5
        Me.cmb155MEN130F050.Name = "cmb155MEN130F050"
        Me.cmb155MEN130F050.Size = New System.Drawing.Size(53, 23)
        Me.cmb155MEN130F050.TabIndex = 5
        Me.cmb155MEN130F050.ValueMember = "DEPT_CD"
        '
        'lbl154MEN130F050
        '
        Me.lbl154MEN130F050.Location = New System.Drawing.Point(8, 36)
        Me.lbl154MEN130F050.Name = "lbl154MEN130F050"
        Me.lbl154MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl154MEN130F050.TabIndex = 0
        Me.lbl154MEN130F050.Text = "診療科"
        '
        'lbl153MEN130F050
        '
        Me.lbl153MEN130F050.Location = New System.Drawing.Point(8, 7)
        Me.lbl153MEN130F050.Name = "lbl153MEN130F050"
        Me.lbl153MEN130F050.Size = New System.Drawing.Size(350, 16)
        Me.lbl153MEN130F050.TabIndex = 0
        Me.lbl153MEN130F050.Text = "項目名"
        '
        'dte158MEN130F010
        '
        Me.dte158MEN130F010.DateValue = New Date(CType(0, Long))
        Me.dte158MEN130F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte158MEN130F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.dte158MEN130F010.Location = New System.Drawing.Point(366, 58)
        Me.dte158MEN130F010.Name = "dte158MEN130F010"
        Me.dte158MEN130F010.Size = New System.Drawing.Size(111, 23)
        Me.dte158MEN130F010.TabIndex = 6
        '
        'sct179MEN130F050
        '
        Me.sct179MEN130F050.Location = New System.Drawing.Point(0, 0)
        Me.sct179MEN130F050.Margin = New System.Windows.Forms.Padding(0)
        Me.sct179MEN130F050.Name = "sct179MEN130F050"
        Me.sct179MEN130F050.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin175MEN130F050, Me.lin174MEN130F050, Me.lin171MEN130F050, Me.lin170MEN130F050, Me.rct177MEN130F050})
        Me.sct179MEN130F050.Size = New System.Drawing.Size(1180, 523)
        Me.sct179MEN130F050.TabIndex = 15
        Me.sct179MEN130F050.TabStop = False
        '
        'lin175MEN130F050
        '
        Me.lin175MEN130F050.Enabled = False
        Me.lin175MEN130F050.Name = "lin175MEN130F050"
        Me.lin175MEN130F050.X1 = 1
        Me.lin175MEN130F050.X2 = 1175
        Me.lin175MEN130F050.Y1 = 350
        Me.lin175MEN130F050.Y2 = 350
        '
        'lin174MEN130F050
        '
        Me.lin174MEN130F050.Enabled = False
        Me.lin174MEN130F050.Name = "lin174MEN130F050"
        Me.lin174MEN130F050.X1 = 1
        Me.lin174MEN130F050.X2 = 1175
        Me.lin174MEN130F050.Y1 = 160
        Me.lin174MEN130F050.Y2 = 160
        '
        'lin171MEN130F050
        '
        Me.lin171MEN130F050.Enabled = False
        Me.lin171MEN130F050.Name = "lin171MEN130F050"
        Me.lin171MEN130F050.X1 = 362
        Me.lin171MEN130F050.X2 = 362
        Me.lin171MEN130F050.Y1 = 2
        Me.lin171MEN130F050.Y2 = 520
        '
        'lin170MEN130F050
        '
        Me.lin170MEN130F050.Enabled = False
        Me.lin170MEN130F050.Name = "lin170MEN130F050"
        Me.lin170MEN130F050.X1 = 1
        Me.lin170MEN130F050.X2 = 1175
        Me.lin170MEN130F050.Y1 = 25
        Me.lin170MEN130F050.Y2 = 25
        '
        'rct177MEN130F050
        '
        Me.rct177MEN130F050.Enabled = False
        Me.rct177MEN130F050.Location = New System.Drawing.Point(1, 2)
        Me.rct177MEN130F050.Name = "rct177MEN130F050"
        Me.rct177MEN130F050.Size = New System.Drawing.Size(1174, 518)
        '
        'tpg002MEN130F040
        '
        Me.tpg002MEN130F040.BackColor = System.Drawing.SystemColors.Control
        Me.tpg002MEN130F040.Controls.Add(Me.txt040MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl080MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl078MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb079MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl074MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl069MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb073MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb070MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl072MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl071MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl077MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl075MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb076MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.txt068MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl065MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl067MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.txt066MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl064MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl062MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb063MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl057MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb058MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl059MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb061MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl048MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl060MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb049MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb056MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl050MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl055MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl051MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb054MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb052MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl053MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl043MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl041MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb042MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.txt047MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.btn044MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.btn046MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.txt045MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl039MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl038MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb037MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl036MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.num035MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl031MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl034MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.num032MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl033MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.num030MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl029MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl028MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb027MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl026MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl025MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb024MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl022MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb021MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl010MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl023MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.num011MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl012MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl020MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.btn013MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.num019MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl014MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl018MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.num015MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.btn017MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl016MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl009MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb008MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl007MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl006MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.cmb005MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl004MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.lbl003MEN130F050)
        Me.tpg002MEN130F040.Controls.Add(Me.spc162MEN130F040)
        Me.tpg002MEN130F040.Location = New System.Drawing.Point(4, 25)
        Me.tpg002MEN130F040.Name = "tpg002MEN130F040"
        Me.tpg002MEN130F040.Size = New System.Drawing.Size(1180, 523)
        Me.tpg002MEN130F040.TabIndex = 0
        Me.tpg002MEN130F040.Text = "　　  DPC1　 　"
        '
        'txt040MEN130F050
        '
        Me.txt040MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt040MEN130F050.Location = New System.Drawing.Point(325, 323)
        Me.txt040MEN130F050.MaxByteLength = 10
        Me.txt040MEN130F050.MaxLength = 5
        Me.txt040MEN130F050.Name = "txt040MEN130F050"
        Me.txt040MEN130F050.Size = New System.Drawing.Size(77, 22)
        Me.txt040MEN130F050.TabIndex = 20
        Me.txt040MEN130F050.TextType = XCM.BT_TextBox.Enum_TextType.Text
        '
        'lbl080MEN130F050
        '
        Me.lbl080MEN130F050.AutoEllipsis = True
        Me.lbl080MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl080MEN130F050.Location = New System.Drawing.Point(1010, 324)
        Me.lbl080MEN130F050.Name = "lbl080MEN130F050"
        Me.lbl080MEN130F050.Size = New System.Drawing.Size(160, 20)
        Me.lbl080MEN130F050.TabIndex = 0
        Me.lbl080MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl078MEN130F050
        '
        Me.lbl078MEN130F050.Location = New System.Drawing.Point(594, 327)
        Me.lbl078MEN130F050.Name = "lbl078MEN130F050"
        Me.lbl078MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl078MEN130F050.TabIndex = 0
        Me.lbl078MEN130F050.Text = "テモゾロミド（初発の初回治療に限る）の有無"
        '
        'cmb079MEN130F050
        '
        Me.cmb079MEN130F050.ColWidths = New String() {"1", "6"}
        Me.cmb079MEN130F050.DisplayMemberEx = ""
        Me.cmb079MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb079MEN130F050.DropDownWidth = 72
        Me.cmb079MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb079MEN130F050.LinkControl = "lbl080MEN130F050"
        Me.cmb079MEN130F050.Location = New System.Drawing.Point(954, 323)
        Me.cmb079MEN130F050.MaxLength = 1
        Me.cmb079MEN130F050.Name = "cmb079MEN130F050"
        Me.cmb079MEN130F050.Size = New System.Drawing.Size(53, 23)
        Me.cmb079MEN130F050.TabIndex = 36
        '
        'lbl074MEN130F050
        '
        Me.lbl074MEN130F050.AutoEllipsis = True
        Me.lbl074MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl074MEN130F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl074MEN130F050.Location = New System.Drawing.Point(1010, 275)
        Me.lbl074MEN130F050.Name = "lbl074MEN130F050"
        Me.lbl074MEN130F050.Size = New System.Drawing.Size(160, 20)
        Me.lbl074MEN130F050.TabIndex = 0
        Me.lbl074MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl069MEN130F050
        '
        Me.lbl069MEN130F050.Location = New System.Drawing.Point(594, 254)
        Me.lbl069MEN130F050.Name = "lbl069MEN130F050"
        Me.lbl069MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl069MEN130F050.TabIndex = 0
        Me.lbl069MEN130F050.Text = "発症前 Rankin Scale"
        '
        'cmb073MEN130F050
        '
        Me.cmb073MEN130F050.ColWidths = New String() {"1", "20"}
        Me.cmb073MEN130F050.DisplayMemberEx = ""
        Me.cmb073MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb073MEN130F050.DropDownWidth = 180
        Me.cmb073MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb073MEN130F050.LinkControl = "lbl074MEN130F050"
        Me.cmb073MEN130F050.Location = New System.Drawing.Point(954, 274)
        Me.cmb073MEN130F050.MaxLength = 1
        Me.cmb073MEN130F050.Name = "cmb073MEN130F050"
        Me.cmb073MEN130F050.Size = New System.Drawing.Size(53, 23)
        Me.cmb073MEN130F050.TabIndex = 34
        '
        'cmb070MEN130F050
        '
        Me.cmb070MEN130F050.ColWidths = New String() {"1", "20"}
        Me.cmb070MEN130F050.DisplayMemberEx = ""
        Me.cmb070MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb070MEN130F050.DropDownWidth = 180
        Me.cmb070MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb070MEN130F050.LinkControl = "lbl071MEN130F050"
        Me.cmb070MEN130F050.Location = New System.Drawing.Point(954, 250)
        Me.cmb070MEN130F050.MaxLength = 1
        Me.cmb070MEN130F050.Name = "cmb070MEN130F050"
        Me.cmb070MEN130F050.Size = New System.Drawing.Size(53, 23)
        Me.cmb070MEN130F050.TabIndex = 33
        '
        'lbl072MEN130F050
        '
        Me.lbl072MEN130F050.Location = New System.Drawing.Point(594, 278)
        Me.lbl072MEN130F050.Name = "lbl072MEN130F050"
        Me.lbl072MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl072MEN130F050.TabIndex = 0
        Me.lbl072MEN130F050.Text = "脳卒中の発症時期"
        '
        'lbl071MEN130F050
        '
        Me.lbl071MEN130F050.AutoEllipsis = True
        Me.lbl071MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl071MEN130F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl071MEN130F050.Location = New System.Drawing.Point(1010, 251)
        Me.lbl071MEN130F050.Name = "lbl071MEN130F050"
        Me.lbl071MEN130F050.Size = New System.Drawing.Size(160, 20)
        Me.lbl071MEN130F050.TabIndex = 0
        Me.lbl071MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl077MEN130F050
        '
        Me.lbl077MEN130F050.AutoEllipsis = True
        Me.lbl077MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl077MEN130F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl077MEN130F050.Location = New System.Drawing.Point(1010, 299)
        Me.lbl077MEN130F050.Name = "lbl077MEN130F050"
        Me.lbl077MEN130F050.Size = New System.Drawing.Size(160, 20)
        Me.lbl077MEN130F050.TabIndex = 0
        Me.lbl077MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl075MEN130F050
        '
        Me.lbl075MEN130F050.Location = New System.Drawing.Point(594, 302)
        Me.lbl075MEN130F050.Name = "lbl075MEN130F050"
        Me.lbl075MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl075MEN130F050.TabIndex = 0
        Me.lbl075MEN130F050.Text = "退院時 modified Rankin Scale"
        '
        'cmb076MEN130F050
        '
        Me.cmb076MEN130F050.ColWidths = New String() {"1", "20"}
        Me.cmb076MEN130F050.DisplayMemberEx = ""
        Me.cmb076MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb076MEN130F050.DropDownWidth = 180
        Me.cmb076MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb076MEN130F050.LinkControl = "lbl077MEN130F050"
        Me.cmb076MEN130F050.Location = New System.Drawing.Point(954, 298)
        Me.cmb076MEN130F050.MaxLength = 1
        Me.cmb076MEN130F050.Name = "cmb076MEN130F050"
        Me.cmb076MEN130F050.Size = New System.Drawing.Size(53, 23)
        Me.cmb076MEN130F050.TabIndex = 35
        '
        'txt068MEN130F050
        '
        Me.txt068MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt068MEN130F050.Location = New System.Drawing.Point(954, 226)
        Me.txt068MEN130F050.MaxByteLength = 6
        Me.txt068MEN130F050.MaxLength = 6
        Me.txt068MEN130F050.Name = "txt068MEN130F050"
        Me.txt068MEN130F050.Size = New System.Drawing.Size(77, 22)
        Me.txt068MEN130F050.TabIndex = 32
        Me.txt068MEN130F050.TextType = XCM.BT_TextBox.Enum_TextType.Text
        '
        'lbl065MEN130F050
        '
        Me.lbl065MEN130F050.ForeColor = System.Drawing.Color.Blue
        Me.lbl065MEN130F050.Location = New System.Drawing.Point(594, 206)
        Me.lbl065MEN130F050.Name = "lbl065MEN130F050"
        Me.lbl065MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl065MEN130F050.TabIndex = 0
        Me.lbl065MEN130F050.Text = "入院時意識障害ある場合のＪＣＳ"
        '
        'lbl067MEN130F050
        '
        Me.lbl067MEN130F050.Location = New System.Drawing.Point(594, 230)
        Me.lbl067MEN130F050.Name = "lbl067MEN130F050"
        Me.lbl067MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl067MEN130F050.TabIndex = 0
        Me.lbl067MEN130F050.Text = "退院時意識障害ある場合のＪＣＳ"
        '
        'txt066MEN130F050
        '
        Me.txt066MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt066MEN130F050.Location = New System.Drawing.Point(954, 202)
        Me.txt066MEN130F050.MaxByteLength = 6
        Me.txt066MEN130F050.MaxLength = 6
        Me.txt066MEN130F050.Name = "txt066MEN130F050"
        Me.txt066MEN130F050.Size = New System.Drawing.Size(77, 22)
        Me.txt066MEN130F050.TabIndex = 31
        Me.txt066MEN130F050.TextType = XCM.BT_TextBox.Enum_TextType.Text
        '
        'lbl064MEN130F050
        '
        Me.lbl064MEN130F050.AutoEllipsis = True
        Me.lbl064MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl064MEN130F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl064MEN130F050.Location = New System.Drawing.Point(1010, 178)
        Me.lbl064MEN130F050.Name = "lbl064MEN130F050"
        Me.lbl064MEN130F050.Size = New System.Drawing.Size(160, 20)
        Me.lbl064MEN130F050.TabIndex = 0
        Me.lbl064MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl062MEN130F050
        '
        Me.lbl062MEN130F050.ForeColor = System.Drawing.Color.Blue
        Me.lbl062MEN130F050.Location = New System.Drawing.Point(594, 181)
        Me.lbl062MEN130F050.Name = "lbl062MEN130F050"
        Me.lbl062MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl062MEN130F050.TabIndex = 0
        Me.lbl062MEN130F050.Text = "化学療法の有無"
        '
        'cmb063MEN130F050
        '
        Me.cmb063MEN130F050.ColWidths = New String() {"1", "22"}
        Me.cmb063MEN130F050.DisplayMemberEx = ""
        Me.cmb063MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb063MEN130F050.DropDownWidth = 196
        Me.cmb063MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb063MEN130F050.LinkControl = "lbl064MEN130F050"
        Me.cmb063MEN130F050.Location = New System.Drawing.Point(954, 177)
        Me.cmb063MEN130F050.MaxLength = 1
        Me.cmb063MEN130F050.Name = "cmb063MEN130F050"
        Me.cmb063MEN130F050.Size = New System.Drawing.Size(53, 23)
        Me.cmb063MEN130F050.TabIndex = 30
        '
        'lbl057MEN130F050
        '
        Me.lbl057MEN130F050.Location = New System.Drawing.Point(594, 132)
        Me.lbl057MEN130F050.Name = "lbl057MEN130F050"
        Me.lbl057MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl057MEN130F050.TabIndex = 0
        Me.lbl057MEN130F050.Text = "ＵＩＣＣ病期分類（版）"
        '
        'cmb058MEN130F050
        '
        Me.cmb058MEN130F050.ColWidths = New String() {"1", "6"}
        Me.cmb058MEN130F050.DisplayMemberEx = ""
        Me.cmb058MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb058MEN130F050.DropDownWidth = 72
        Me.cmb058MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb058MEN130F050.LinkControl = "lbl059MEN130F050"
        Me.cmb058MEN130F050.Location = New System.Drawing.Point(954, 128)
        Me.cmb058MEN130F050.MaxLength = 1
        Me.cmb058MEN130F050.Name = "cmb058MEN130F050"
        Me.cmb058MEN130F050.Size = New System.Drawing.Size(71, 23)
        Me.cmb058MEN130F050.TabIndex = 28
        '
        'lbl059MEN130F050
        '
        Me.lbl059MEN130F050.AutoEllipsis = True
        Me.lbl059MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl059MEN130F050.Location = New System.Drawing.Point(1027, 129)
        Me.lbl059MEN130F050.Name = "lbl059MEN130F050"
        Me.lbl059MEN130F050.Size = New System.Drawing.Size(143, 20)
        Me.lbl059MEN130F050.TabIndex = 0
        Me.lbl059MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb061MEN130F050
        '
        Me.cmb061MEN130F050.ColWidths = New String() {"3"}
        Me.cmb061MEN130F050.DisplayMemberEx = ""
        Me.cmb061MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb061MEN130F050.DropDownWidth = 66
        Me.cmb061MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb061MEN130F050.LinkControl = ""
        Me.cmb061MEN130F050.Location = New System.Drawing.Point(954, 152)
        Me.cmb061MEN130F050.MaxLength = 3
        Me.cmb061MEN130F050.Name = "cmb061MEN130F050"
        Me.cmb061MEN130F050.Size = New System.Drawing.Size(71, 23)
        Me.cmb061MEN130F050.TabIndex = 29
        '
        'lbl048MEN130F050
        '
        Me.lbl048MEN130F050.Location = New System.Drawing.Point(594, 32)
        Me.lbl048MEN130F050.Name = "lbl048MEN130F050"
        Me.lbl048MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl048MEN130F050.TabIndex = 0
        Me.lbl048MEN130F050.Text = "がんの初発、再発"
        '
        'lbl060MEN130F050
        '
        Me.lbl060MEN130F050.Location = New System.Drawing.Point(594, 156)
        Me.lbl060MEN130F050.Name = "lbl060MEN130F050"
        Me.lbl060MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl060MEN130F050.TabIndex = 0
        Me.lbl060MEN130F050.Text = "癌取り扱い規約に基づくがんのＳｔａｇｅ分類"
        '
        'cmb049MEN130F050
        '
        Me.cmb049MEN130F050.ColWidths = New String() {"1", "6"}
        Me.cmb049MEN130F050.DisplayMemberEx = ""
        Me.cmb049MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb049MEN130F050.DropDownWidth = 72
        Me.cmb049MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb049MEN130F050.LinkControl = "lbl050MEN130F050"
        Me.cmb049MEN130F050.Location = New System.Drawing.Point(954, 28)
        Me.cmb049MEN130F050.MaxLength = 1
        Me.cmb049MEN130F050.Name = "cmb049MEN130F050"
        Me.cmb049MEN130F050.Size = New System.Drawing.Size(53, 23)
        Me.cmb049MEN130F050.TabIndex = 24
        '
        'cmb056MEN130F050
        '
        Me.cmb056MEN130F050.ColWidths = New String() {"12"}
        Me.cmb056MEN130F050.DisplayMemberEx = ""
        Me.cmb056MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb056MEN130F050.DropDownWidth = 120
        Me.cmb056MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb056MEN130F050.LinkControl = ""
        Me.cmb056MEN130F050.Location = New System.Drawing.Point(954, 102)
        Me.cmb056MEN130F050.MaxLength = 12
        Me.cmb056MEN130F050.Name = "cmb056MEN130F050"
        Me.cmb056MEN130F050.Size = New System.Drawing.Size(120, 23)
        Me.cmb056MEN130F050.TabIndex = 27
        '
        'lbl050MEN130F050
        '
        Me.lbl050MEN130F050.AutoEllipsis = True
        Me.lbl050MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl050MEN130F050.Location = New System.Drawing.Point(1010, 29)
        Me.lbl050MEN130F050.Name = "lbl050MEN130F050"
        Me.lbl050MEN130F050.Size = New System.Drawing.Size(160, 20)
        Me.lbl050MEN130F050.TabIndex = 0
        Me.lbl050MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl055MEN130F050
        '
        Me.lbl055MEN130F050.Location = New System.Drawing.Point(594, 105)
        Me.lbl055MEN130F050.Name = "lbl055MEN130F050"
        Me.lbl055MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl055MEN130F050.TabIndex = 0
        Me.lbl055MEN130F050.Text = "ＵＩＣＣ病期分類（Ｍ）"
        '
        'lbl051MEN130F050
        '
        Me.lbl051MEN130F050.Location = New System.Drawing.Point(594, 56)
        Me.lbl051MEN130F050.Name = "lbl051MEN130F050"
        Me.lbl051MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl051MEN130F050.TabIndex = 0
        Me.lbl051MEN130F050.Text = "ＵＩＣＣ病期分類（Ｔ）"
        '
        'cmb054MEN130F050
        '
        Me.cmb054MEN130F050.ColWidths = New String() {"12"}
        Me.cmb054MEN130F050.DisplayMemberEx = ""
        Me.cmb054MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb054MEN130F050.DropDownWidth = 120
        Me.cmb054MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb054MEN130F050.LinkControl = ""
        Me.cmb054MEN130F050.Location = New System.Drawing.Point(954, 78)
        Me.cmb054MEN130F050.MaxLength = 12
        Me.cmb054MEN130F050.Name = "cmb054MEN130F050"
        Me.cmb054MEN130F050.Size = New System.Drawing.Size(120, 23)
        Me.cmb054MEN130F050.TabIndex = 26
        '
        'cmb052MEN130F050
        '
        Me.cmb052MEN130F050.ColWidths = New String() {"12"}
        Me.cmb052MEN130F050.DisplayMemberEx = ""
        Me.cmb052MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb052MEN130F050.DropDownWidth = 120
        Me.cmb052MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb052MEN130F050.LinkControl = ""
        Me.cmb052MEN130F050.Location = New System.Drawing.Point(954, 53)
        Me.cmb052MEN130F050.MaxLength = 12
        Me.cmb052MEN130F050.Name = "cmb052MEN130F050"
        Me.cmb052MEN130F050.Size = New System.Drawing.Size(120, 23)
        Me.cmb052MEN130F050.TabIndex = 25
        '
        'lbl053MEN130F050
        '
        Me.lbl053MEN130F050.Location = New System.Drawing.Point(594, 81)
        Me.lbl053MEN130F050.Name = "lbl053MEN130F050"
        Me.lbl053MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl053MEN130F050.TabIndex = 0
        Me.lbl053MEN130F050.Text = "ＵＩＣＣ病期分類（Ｎ）"
        '
        'lbl043MEN130F050
        '
        Me.lbl043MEN130F050.AutoEllipsis = True
        Me.lbl043MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl043MEN130F050.Location = New System.Drawing.Point(360, 348)
        Me.lbl043MEN130F050.Name = "lbl043MEN130F050"
        Me.lbl043MEN130F050.Size = New System.Drawing.Size(225, 20)
        Me.lbl043MEN130F050.TabIndex = 0
        Me.lbl043MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl041MEN130F050
        '
        Me.lbl041MEN130F050.Location = New System.Drawing.Point(8, 350)
        Me.lbl041MEN130F050.Name = "lbl041MEN130F050"
        Me.lbl041MEN130F050.Size = New System.Drawing.Size(305, 15)
        Me.lbl041MEN130F050.TabIndex = 0
        Me.lbl041MEN130F050.Text = "持参薬の使用の有無"
        '
        'cmb042MEN130F050
        '
        Me.cmb042MEN130F050.ColWidths = New String() {"2", "20"}
        Me.cmb042MEN130F050.DisplayMember = "HSP_AIM_CD"
        Me.cmb042MEN130F050.DisplayMemberEx = "HSP_AIM_NM"
        Me.cmb042MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb042MEN130F050.DropDownWidth = 188
        Me.cmb042MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb042MEN130F050.LinkControl = "lbl043MEN130F050"
        Me.cmb042MEN130F050.Location = New System.Drawing.Point(325, 347)
        Me.cmb042MEN130F050.MaxLength = 2
        Me.cmb042MEN130F050.Name = "cmb042MEN130F050"
        Me.cmb042MEN130F050.Size = New System.Drawing.Size(33, 23)
        Me.cmb042MEN130F050.TabIndex = 21
        Me.cmb042MEN130F050.ValueMember = "HSP_AIM_CD"
        '
        'txt047MEN130F050
        '
        Me.txt047MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt047MEN130F050.Location = New System.Drawing.Point(325, 398)
        Me.txt047MEN130F050.MaxByteLength = 10
        Me.txt047MEN130F050.MaxLength = 10
        Me.txt047MEN130F050.Name = "txt047MEN130F050"
        Me.txt047MEN130F050.Size = New System.Drawing.Size(175, 22)
        Me.txt047MEN130F050.TabIndex = 23
        Me.txt047MEN130F050.TextType = XCM.BT_TextBox.Enum_TextType.Text
        '
        'btn044MEN130F050
        '
        Me.btn044MEN130F050.ForeColor = System.Drawing.SystemColors.ControlText
        Me.btn044MEN130F050.Location = New System.Drawing.Point(8, 371)
        Me.btn044MEN130F050.Name = "btn044MEN130F050"
        Me.btn044MEN130F050.Size = New System.Drawing.Size(305, 23)
        Me.btn044MEN130F050.TabIndex = 15
        Me.btn044MEN130F050.TabStop = False
        Me.btn044MEN130F050.Text = "入院時のＡＤＬスコア"
        Me.btn044MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn044MEN130F050.UseVisualStyleBackColor = True
        '
        'btn046MEN130F050
        '
        Me.btn046MEN130F050.Location = New System.Drawing.Point(8, 397)
        Me.btn046MEN130F050.Name = "btn046MEN130F050"
        Me.btn046MEN130F050.Size = New System.Drawing.Size(305, 23)
        Me.btn046MEN130F050.TabIndex = 17
        Me.btn046MEN130F050.TabStop = False
        Me.btn046MEN130F050.Text = "退院時のＡＤＬスコア"
        Me.btn046MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btn046MEN130F050.UseVisualStyleBackColor = True
        '
        'txt045MEN130F050
        '
        Me.txt045MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt045MEN130F050.Location = New System.Drawing.Point(325, 372)
        Me.txt045MEN130F050.MaxByteLength = 10
        Me.txt045MEN130F050.MaxLength = 10
        Me.txt045MEN130F050.Name = "txt045MEN130F050"
        Me.txt045MEN130F050.Size = New System.Drawing.Size(175, 22)
        Me.txt045MEN130F050.TabIndex = 22
        Me.txt045MEN130F050.TextType = XCM.BT_TextBox.Enum_TextType.Text
        '
        'lbl039MEN130F050
        '
        Me.lbl039MEN130F050.Location = New System.Drawing.Point(7, 327)
        Me.lbl039MEN130F050.Name = "lbl039MEN130F050"
        Me.lbl039MEN130F050.Size = New System.Drawing.Size(305, 15)
        Me.lbl039MEN130F050.TabIndex = 0
        Me.lbl039MEN130F050.Text = "病名付加コード"
        '
        'lbl038MEN130F050
        '
        Me.lbl038MEN130F050.AutoEllipsis = True
        Me.lbl038MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl038MEN130F050.Location = New System.Drawing.Point(381, 299)
        Me.lbl038MEN130F050.Name = "lbl038MEN130F050"
        Me.lbl038MEN130F050.Size = New System.Drawing.Size(204, 20)
        Me.lbl038MEN130F050.TabIndex = 0
        Me.lbl038MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb037MEN130F050
        '
        Me.cmb037MEN130F050.ColWidths = New String() {"1", "4"}
        Me.cmb037MEN130F050.DisplayMemberEx = ""
        Me.cmb037MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb037MEN130F050.DropDownWidth = 66
        Me.cmb037MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb037MEN130F050.LinkControl = "lbl038MEN130F050"
        Me.cmb037MEN130F050.Location = New System.Drawing.Point(325, 298)
        Me.cmb037MEN130F050.MaxLength = 1
        Me.cmb037MEN130F050.Name = "cmb037MEN130F050"
        Me.cmb037MEN130F050.Size = New System.Drawing.Size(53, 23)
        Me.cmb037MEN130F050.TabIndex = 19
        '
        'lbl036MEN130F050
        '
        Me.lbl036MEN130F050.Location = New System.Drawing.Point(8, 302)
        Me.lbl036MEN130F050.Name = "lbl036MEN130F050"
        Me.lbl036MEN130F050.Size = New System.Drawing.Size(305, 15)
        Me.lbl036MEN130F050.TabIndex = 0
        Me.lbl036MEN130F050.Text = "認知症高齢者の日常生活自立度判定基準"
        '
        'num035MEN130F050
        '
        Me.num035MEN130F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num035MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.num035MEN130F050.Location = New System.Drawing.Point(325, 274)
        Me.num035MEN130F050.Maximum = "99"
        Me.num035MEN130F050.MaxLength = 2
        Me.num035MEN130F050.Minimum = "0"
        Me.num035MEN130F050.Name = "num035MEN130F050"
        Me.num035MEN130F050.Size = New System.Drawing.Size(77, 22)
        Me.num035MEN130F050.TabIndex = 18
        Me.num035MEN130F050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl031MEN130F050
        '
        Me.lbl031MEN130F050.Location = New System.Drawing.Point(8, 254)
        Me.lbl031MEN130F050.Name = "lbl031MEN130F050"
        Me.lbl031MEN130F050.Size = New System.Drawing.Size(305, 15)
        Me.lbl031MEN130F050.TabIndex = 0
        Me.lbl031MEN130F050.Text = "出生時体重"
        '
        'lbl034MEN130F050
        '
        Me.lbl034MEN130F050.Location = New System.Drawing.Point(8, 278)
        Me.lbl034MEN130F050.Name = "lbl034MEN130F050"
        Me.lbl034MEN130F050.Size = New System.Drawing.Size(305, 15)
        Me.lbl034MEN130F050.TabIndex = 0
        Me.lbl034MEN130F050.Text = "出生時妊娠週数"
        '
        'num032MEN130F050
        '
        Me.num032MEN130F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num032MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.num032MEN130F050.Location = New System.Drawing.Point(325, 250)
        Me.num032MEN130F050.Maximum = "9999"
        Me.num032MEN130F050.MaxLength = 4
        Me.num032MEN130F050.Minimum = "0"
        Me.num032MEN130F050.Name = "num032MEN130F050"
        Me.num032MEN130F050.Size = New System.Drawing.Size(77, 22)
        Me.num032MEN130F050.TabIndex = 17
        Me.num032MEN130F050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl033MEN130F050
        '
        Me.lbl033MEN130F050.Location = New System.Drawing.Point(408, 254)
        Me.lbl033MEN130F050.Name = "lbl033MEN130F050"
        Me.lbl033MEN130F050.Size = New System.Drawing.Size(17, 15)
        Me.lbl033MEN130F050.TabIndex = 0
        Me.lbl033MEN130F050.Text = "g"
        '
        'num030MEN130F050
        '
        Me.num030MEN130F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num030MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.num030MEN130F050.Location = New System.Drawing.Point(325, 226)
        Me.num030MEN130F050.Maximum = "99"
        Me.num030MEN130F050.MaxLength = 2
        Me.num030MEN130F050.Minimum = "0"
        Me.num030MEN130F050.Name = "num030MEN130F050"
        Me.num030MEN130F050.Size = New System.Drawing.Size(77, 22)
        Me.num030MEN130F050.TabIndex = 16
        Me.num030MEN130F050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl029MEN130F050
        '
        Me.lbl029MEN130F050.Location = New System.Drawing.Point(8, 230)
        Me.lbl029MEN130F050.Name = "lbl029MEN130F050"
        Me.lbl029MEN130F050.Size = New System.Drawing.Size(305, 15)
        Me.lbl029MEN130F050.TabIndex = 0
        Me.lbl029MEN130F050.Text = "入院時の妊娠週数"
        '
        'lbl028MEN130F050
        '
        Me.lbl028MEN130F050.AutoEllipsis = True
        Me.lbl028MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl028MEN130F050.Location = New System.Drawing.Point(381, 203)
        Me.lbl028MEN130F050.Name = "lbl028MEN130F050"
        Me.lbl028MEN130F050.Size = New System.Drawing.Size(204, 20)
        Me.lbl028MEN130F050.TabIndex = 0
        Me.lbl028MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb027MEN130F050
        '
        Me.cmb027MEN130F050.ColWidths = New String() {"2", "20"}
        Me.cmb027MEN130F050.DisplayMember = "OUT_HSP_OUTCOME_CD"
        Me.cmb027MEN130F050.DisplayMemberEx = ""
        Me.cmb027MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb027MEN130F050.DropDownWidth = 188
        Me.cmb027MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb027MEN130F050.LinkControl = "lbl028MEN130F050"
        Me.cmb027MEN130F050.Location = New System.Drawing.Point(325, 202)
        Me.cmb027MEN130F050.MaxLength = 2
        Me.cmb027MEN130F050.Name = "cmb027MEN130F050"
        Me.cmb027MEN130F050.Size = New System.Drawing.Size(53, 23)
        Me.cmb027MEN130F050.TabIndex = 15
        Me.cmb027MEN130F050.ValueMember = "OUT_HSP_OUTCOME_CD"
        '
        'lbl026MEN130F050
        '
        Me.lbl026MEN130F050.ForeColor = System.Drawing.Color.Blue
        Me.lbl026MEN130F050.Location = New System.Drawing.Point(8, 206)
        Me.lbl026MEN130F050.Name = "lbl026MEN130F050"
        Me.lbl026MEN130F050.Size = New System.Drawing.Size(305, 15)
        Me.lbl026MEN130F050.TabIndex = 0
        Me.lbl026MEN130F050.Text = "現在の妊娠の有無"
        '
        'lbl025MEN130F050
        '
        Me.lbl025MEN130F050.AutoEllipsis = True
        Me.lbl025MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl025MEN130F050.Location = New System.Drawing.Point(381, 178)
        Me.lbl025MEN130F050.Name = "lbl025MEN130F050"
        Me.lbl025MEN130F050.Size = New System.Drawing.Size(204, 20)
        Me.lbl025MEN130F050.TabIndex = 0
        Me.lbl025MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb024MEN130F050
        '
        Me.cmb024MEN130F050.ColWidths = New String() {"2", "20"}
        Me.cmb024MEN130F050.DisplayMember = "OUT_HSP_OUTCOME_CD"
        Me.cmb024MEN130F050.DisplayMemberEx = "OUT_HSP_OUTCOME_NM"
        Me.cmb024MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb024MEN130F050.DropDownWidth = 188
        Me.cmb024MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb024MEN130F050.LinkControl = "lbl025MEN130F050"
        Me.cmb024MEN130F050.Location = New System.Drawing.Point(325, 177)
        Me.cmb024MEN130F050.MaxLength = 2
        Me.cmb024MEN130F050.Name = "cmb024MEN130F050"
        Me.cmb024MEN130F050.Size = New System.Drawing.Size(53, 23)
        Me.cmb024MEN130F050.TabIndex = 14
        Me.cmb024MEN130F050.ValueMember = "OUT_HSP_OUTCOME_CD"
        '
        'lbl022MEN130F050
        '
        Me.lbl022MEN130F050.AutoEllipsis = True
        Me.lbl022MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl022MEN130F050.Location = New System.Drawing.Point(381, 153)
        Me.lbl022MEN130F050.Name = "lbl022MEN130F050"
        Me.lbl022MEN130F050.Size = New System.Drawing.Size(204, 20)
        Me.lbl022MEN130F050.TabIndex = 0
        Me.lbl022MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb021MEN130F050
        '
        Me.cmb021MEN130F050.ColWidths = New String() {"1", "4"}
        Me.cmb021MEN130F050.DisplayMemberEx = ""
        Me.cmb021MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb021MEN130F050.DropDownWidth = 66
        Me.cmb021MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb021MEN130F050.LinkControl = "lbl022MEN130F050"
        Me.cmb021MEN130F050.Location = New System.Drawing.Point(325, 152)
        Me.cmb021MEN130F050.MaxLength = 1
        Me.cmb021MEN130F050.Name = "cmb021MEN130F050"
        Me.cmb021MEN130F050.Size = New System.Drawing.Size(53, 23)
        Me.cmb021MEN130F050.TabIndex = 13
        '
        'lbl010MEN130F050
        '
        Me.lbl010MEN130F050.ForeColor = System.Drawing.Color.Blue
        Me.lbl010MEN130F050.Location = New System.Drawing.Point(8, 82)
        Me.lbl010MEN130F050.Name = "lbl010MEN130F050"
        Me.lbl010MEN130F050.Size = New System.Drawing.Size(305, 15)
        Me.lbl010MEN130F050.TabIndex = 0
        Me.lbl010MEN130F050.Text = "身長"
        '
        'lbl023MEN130F050
        '
        Me.lbl023MEN130F050.ForeColor = System.Drawing.Color.Blue
        Me.lbl023MEN130F050.Location = New System.Drawing.Point(8, 181)
        Me.lbl023MEN130F050.Name = "lbl023MEN130F050"
        Me.lbl023MEN130F050.Size = New System.Drawing.Size(305, 15)
        Me.lbl023MEN130F050.TabIndex = 0
        Me.lbl023MEN130F050.Text = "退院時の褥瘡の有無"
        '
        'num011MEN130F050
        '
        Me.num011MEN130F050.CommaFormat = True
        Me.num011MEN130F050.DecimalPlaces = 1
        Me.num011MEN130F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num011MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.num011MEN130F050.Location = New System.Drawing.Point(325, 79)
        Me.num011MEN130F050.Maximum = "999.9"
        Me.num011MEN130F050.MaxLength = 5
        Me.num011MEN130F050.Minimum = "0"
        Me.num011MEN130F050.Name = "num011MEN130F050"
        Me.num011MEN130F050.Size = New System.Drawing.Size(66, 22)
        Me.num011MEN130F050.TabIndex = 10
        Me.num011MEN130F050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl012MEN130F050
        '
        Me.lbl012MEN130F050.Location = New System.Drawing.Point(392, 82)
        Me.lbl012MEN130F050.Name = "lbl012MEN130F050"
        Me.lbl012MEN130F050.Size = New System.Drawing.Size(33, 15)
        Me.lbl012MEN130F050.TabIndex = 0
        Me.lbl012MEN130F050.Text = "cm"
        '
        'lbl020MEN130F050
        '
        Me.lbl020MEN130F050.ForeColor = System.Drawing.Color.Blue
        Me.lbl020MEN130F050.Location = New System.Drawing.Point(8, 156)
        Me.lbl020MEN130F050.Name = "lbl020MEN130F050"
        Me.lbl020MEN130F050.Size = New System.Drawing.Size(305, 15)
        Me.lbl020MEN130F050.TabIndex = 0
        Me.lbl020MEN130F050.Text = "入院時の褥瘡の有無"
        '
        'btn013MEN130F050
        '
        Me.btn013MEN130F050.Location = New System.Drawing.Point(424, 78)
        Me.btn013MEN130F050.Name = "btn013MEN130F050"
        Me.btn013MEN130F050.Size = New System.Drawing.Size(24, 24)
        Me.btn013MEN130F050.TabIndex = 13
        Me.btn013MEN130F050.TabStop = False
        Me.btn013MEN130F050.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "身長複写"
        Me.btn013MEN130F050.UseVisualStyleBackColor = True
        '
        'num019MEN130F050
        '
        Me.num019MEN130F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num019MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.num019MEN130F050.Location = New System.Drawing.Point(325, 128)
        Me.num019MEN130F050.Maximum = "9999"
        Me.num019MEN130F050.MaxLength = 4
        Me.num019MEN130F050.Minimum = "0"
        Me.num019MEN130F050.Name = "num019MEN130F050"
        Me.num019MEN130F050.Size = New System.Drawing.Size(77, 22)
        Me.num019MEN130F050.TabIndex = 12
        Me.num019MEN130F050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl014MEN130F050
        '
        Me.lbl014MEN130F050.ForeColor = System.Drawing.Color.Blue
        Me.lbl014MEN130F050.Location = New System.Drawing.Point(8, 106)
        Me.lbl014MEN130F050.Name = "lbl014MEN130F050"
        Me.lbl014MEN130F050.Size = New System.Drawing.Size(305, 15)
        Me.lbl014MEN130F050.TabIndex = 0
        Me.lbl014MEN130F050.Text = "体重"
        '
        'lbl018MEN130F050
        '
        Me.lbl018MEN130F050.ForeColor = System.Drawing.Color.Blue
        Me.lbl018MEN130F050.Location = New System.Drawing.Point(8, 132)
        Me.lbl018MEN130F050.Name = "lbl018MEN130F050"
        Me.lbl018MEN130F050.Size = New System.Drawing.Size(305, 15)
        Me.lbl018MEN130F050.TabIndex = 0
        Me.lbl018MEN130F050.Text = "喫煙指数（1日の喫煙本数×喫煙年数）"
        '
        'num015MEN130F050
        '
        Me.num015MEN130F050.CommaFormat = True
        Me.num015MEN130F050.DecimalPlaces = 1
        Me.num015MEN130F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num015MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.num015MEN130F050.Location = New System.Drawing.Point(325, 103)
        Me.num015MEN130F050.Maximum = "999.9"
        Me.num015MEN130F050.MaxLength = 5
        Me.num015MEN130F050.Minimum = "0"
        Me.num015MEN130F050.Name = "num015MEN130F050"
        Me.num015MEN130F050.Size = New System.Drawing.Size(66, 22)
        Me.num015MEN130F050.TabIndex = 11
        Me.num015MEN130F050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btn017MEN130F050
        '
        Me.btn017MEN130F050.Location = New System.Drawing.Point(424, 102)
        Me.btn017MEN130F050.Name = "btn017MEN130F050"
        Me.btn017MEN130F050.Size = New System.Drawing.Size(24, 24)
        Me.btn017MEN130F050.TabIndex = 17
        Me.btn017MEN130F050.TabStop = False
        Me.btn017MEN130F050.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "体重複写"
        Me.btn017MEN130F050.UseVisualStyleBackColor = True
        '
        'lbl016MEN130F050
        '
        Me.lbl016MEN130F050.Location = New System.Drawing.Point(392, 106)
        Me.lbl016MEN130F050.Name = "lbl016MEN130F050"
        Me.lbl016MEN130F050.Size = New System.Drawing.Size(33, 15)
        Me.lbl016MEN130F050.TabIndex = 0
        Me.lbl016MEN130F050.Text = "kg"
        '
        'lbl009MEN130F050
        '
        Me.lbl009MEN130F050.AutoEllipsis = True
        Me.lbl009MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl009MEN130F050.Location = New System.Drawing.Point(381, 54)
        Me.lbl009MEN130F050.Name = "lbl009MEN130F050"
        Me.lbl009MEN130F050.Size = New System.Drawing.Size(204, 20)
        Me.lbl009MEN130F050.TabIndex = 0
        Me.lbl009MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb008MEN130F050
        '
        Me.cmb008MEN130F050.ColWidths = New String() {"1", "4"}
        Me.cmb008MEN130F050.DisplayMemberEx = ""
        Me.cmb008MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb008MEN130F050.DropDownWidth = 66
        Me.cmb008MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb008MEN130F050.LinkControl = "lbl009MEN130F050"
        Me.cmb008MEN130F050.Location = New System.Drawing.Point(325, 53)
        Me.cmb008MEN130F050.MaxLength = 1
        Me.cmb008MEN130F050.Name = "cmb008MEN130F050"
        Me.cmb008MEN130F050.Size = New System.Drawing.Size(53, 23)
        Me.cmb008MEN130F050.TabIndex = 9
        '
        'lbl007MEN130F050
        '
        Me.lbl007MEN130F050.Location = New System.Drawing.Point(8, 56)
        Me.lbl007MEN130F050.Name = "lbl007MEN130F050"
        Me.lbl007MEN130F050.Size = New System.Drawing.Size(305, 15)
        Me.lbl007MEN130F050.TabIndex = 0
        Me.lbl007MEN130F050.Text = "退院前の在宅医療の有無"
        '
        'lbl006MEN130F050
        '
        Me.lbl006MEN130F050.AutoEllipsis = True
        Me.lbl006MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl006MEN130F050.Location = New System.Drawing.Point(381, 29)
        Me.lbl006MEN130F050.Name = "lbl006MEN130F050"
        Me.lbl006MEN130F050.Size = New System.Drawing.Size(204, 20)
        Me.lbl006MEN130F050.TabIndex = 0
        Me.lbl006MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb005MEN130F050
        '
        Me.cmb005MEN130F050.ColWidths = New String() {"2", "20"}
        Me.cmb005MEN130F050.DisplayMember = "HSP_AIM_CD"
        Me.cmb005MEN130F050.DisplayMemberEx = "HSP_AIM_NM"
        Me.cmb005MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb005MEN130F050.DropDownWidth = 188
        Me.cmb005MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb005MEN130F050.LinkControl = "lbl006MEN130F050"
        Me.cmb005MEN130F050.Location = New System.Drawing.Point(325, 28)
        Me.cmb005MEN130F050.MaxLength = 2
        Me.cmb005MEN130F050.Name = "cmb005MEN130F050"
        Me.cmb005MEN130F050.Size = New System.Drawing.Size(53, 23)
        Me.cmb005MEN130F050.TabIndex = 8
        Me.cmb005MEN130F050.ValueMember = "HSP_AIM_CD"
        '
        'lbl004MEN130F050
        '
        Me.lbl004MEN130F050.Location = New System.Drawing.Point(8, 31)
        Me.lbl004MEN130F050.Name = "lbl004MEN130F050"
        Me.lbl004MEN130F050.Size = New System.Drawing.Size(305, 15)
        Me.lbl004MEN130F050.TabIndex = 0
        Me.lbl004MEN130F050.Text = "入院前の在宅医療の有無"
        '
        'lbl003MEN130F050
        '
        Me.lbl003MEN130F050.Location = New System.Drawing.Point(8, 7)
        Me.lbl003MEN130F050.Name = "lbl003MEN130F050"
        Me.lbl003MEN130F050.Size = New System.Drawing.Size(305, 15)
        Me.lbl003MEN130F050.TabIndex = 0
        Me.lbl003MEN130F050.Text = "項目名"
        '
        'spc162MEN130F040
        '
        Me.spc162MEN130F040.Location = New System.Drawing.Point(0, 0)
        Me.spc162MEN130F040.Margin = New System.Windows.Forms.Padding(0)
        Me.spc162MEN130F040.Name = "spc162MEN130F040"
        Me.spc162MEN130F040.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin144MEN130F040, Me.lin143MEN130F040, Me.lin142MEN130F040, Me.lin141MEN130F040, Me.rct140MEN130F040})
        Me.spc162MEN130F040.Size = New System.Drawing.Size(1180, 523)
        Me.spc162MEN130F040.TabIndex = 0
        Me.spc162MEN130F040.TabStop = False
        '
        'lin144MEN130F040
        '
        Me.lin144MEN130F040.Enabled = False
        Me.lin144MEN130F040.Name = "lin144MEN130F040"
        Me.lin144MEN130F040.X1 = 0
        Me.lin144MEN130F040.X2 = 1174
        Me.lin144MEN130F040.Y1 = 25
        Me.lin144MEN130F040.Y2 = 25
        '
        'lin143MEN130F040
        '
        Me.lin143MEN130F040.Enabled = False
        Me.lin143MEN130F040.Name = "lin143MEN130F040"
        Me.lin143MEN130F040.X1 = 949
        Me.lin143MEN130F040.X2 = 949
        Me.lin143MEN130F040.Y1 = 4
        Me.lin143MEN130F040.Y2 = 520
        '
        'lin142MEN130F040
        '
        Me.lin142MEN130F040.Enabled = False
        Me.lin142MEN130F040.Name = "lin142MEN130F040"
        Me.lin142MEN130F040.X1 = 589
        Me.lin142MEN130F040.X2 = 589
        Me.lin142MEN130F040.Y1 = 4
        Me.lin142MEN130F040.Y2 = 520
        '
        'lin141MEN130F040
        '
        Me.lin141MEN130F040.Enabled = False
        Me.lin141MEN130F040.Name = "lin141MEN130F040"
        Me.lin141MEN130F040.X1 = 318
        Me.lin141MEN130F040.X2 = 318
        Me.lin141MEN130F040.Y1 = 4
        Me.lin141MEN130F040.Y2 = 520
        '
        'rct140MEN130F040
        '
        Me.rct140MEN130F040.Enabled = False
        Me.rct140MEN130F040.Location = New System.Drawing.Point(0, 4)
        Me.rct140MEN130F040.Name = "rct140MEN130F040"
        Me.rct140MEN130F040.Size = New System.Drawing.Size(1174, 518)
        '
        'tpg016MEN130F040
        '
        Me.tpg016MEN130F040.BackColor = System.Drawing.SystemColors.Control
        Me.tpg016MEN130F040.Controls.Add(Me.txt125MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.txt123MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.num112MEN110F050)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb100MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb087MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl085MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl083MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.btn108MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.txt098MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl097MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb082MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.txt085MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl107MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.num106MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl105MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl102MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl104MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.num112MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl111MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl121MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.num120MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl119MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl118MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.num117MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl116MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl115MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb114MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl113MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl122MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl124MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl109MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl084MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.txt096MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl095MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl094MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb093MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl092MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl091MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb090MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl089MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl088MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl086MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl101MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl099MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.cmb103MEN130F050)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl018MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.lbl017MEN130F040)
        Me.tpg016MEN130F040.Controls.Add(Me.spc163MEN130F040)
        Me.tpg016MEN130F040.Location = New System.Drawing.Point(4, 25)
        Me.tpg016MEN130F040.Name = "tpg016MEN130F040"
        Me.tpg016MEN130F040.Size = New System.Drawing.Size(1180, 523)
        Me.tpg016MEN130F040.TabIndex = 1
        Me.tpg016MEN130F040.Text = "　　  DPC2　 　"
        '
        'txt125MEN130F050
        '
        Me.txt125MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt125MEN130F050.Location = New System.Drawing.Point(361, 428)
        Me.txt125MEN130F050.MaxByteLength = 510
        Me.txt125MEN130F050.MaxLength = 255
        Me.txt125MEN130F050.Name = "txt125MEN130F050"
        Me.txt125MEN130F050.Size = New System.Drawing.Size(218, 22)
        Me.txt125MEN130F050.TabIndex = 53
        Me.txt125MEN130F050.TextType = XCM.BT_TextBox.Enum_TextType.Text
        '
        'txt123MEN130F050
        '
        Me.txt123MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt123MEN130F050.Location = New System.Drawing.Point(361, 403)
        Me.txt123MEN130F050.MaxByteLength = 510
        Me.txt123MEN130F050.MaxLength = 255
        Me.txt123MEN130F050.Name = "txt123MEN130F050"
        Me.txt123MEN130F050.Size = New System.Drawing.Size(218, 22)
        Me.txt123MEN130F050.TabIndex = 52
        Me.txt123MEN130F050.TextType = XCM.BT_TextBox.Enum_TextType.Text
        '
        'num112MEN110F050
        '
        Me.num112MEN110F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num112MEN110F050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num112MEN110F050.Location = New System.Drawing.Point(361, 277)
        Me.num112MEN110F050.Maximum = "999"
        Me.num112MEN110F050.MaxLength = 3
        Me.num112MEN110F050.Minimum = "0"
        Me.num112MEN110F050.Name = "num112MEN110F050"
        Me.num112MEN110F050.Size = New System.Drawing.Size(72, 22)
        Me.num112MEN110F050.TabIndex = 47
        Me.num112MEN110F050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmb100MEN130F050
        '
        Me.cmb100MEN130F050.ColWidths = New String() {"1", "2"}
        Me.cmb100MEN130F050.DisplayMemberEx = ""
        Me.cmb100MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb100MEN130F050.DropDownWidth = 66
        Me.cmb100MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb100MEN130F050.LinkControl = "lbl101MEN130F050"
        Me.cmb100MEN130F050.Location = New System.Drawing.Point(361, 202)
        Me.cmb100MEN130F050.MaxLength = 3
        Me.cmb100MEN130F050.Name = "cmb100MEN130F050"
        Me.cmb100MEN130F050.Size = New System.Drawing.Size(72, 23)
        Me.cmb100MEN130F050.TabIndex = 44
        '
        'cmb087MEN130F050
        '
        Me.cmb087MEN130F050.ColWidths = New String() {"1", "12"}
        Me.cmb087MEN130F050.DisplayMemberEx = ""
        Me.cmb087MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb087MEN130F050.DropDownWidth = 119
        Me.cmb087MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb087MEN130F050.LinkControl = "lbl088MEN130F050"
        Me.cmb087MEN130F050.Location = New System.Drawing.Point(361, 78)
        Me.cmb087MEN130F050.MaxLength = 1
        Me.cmb087MEN130F050.Name = "cmb087MEN130F050"
        Me.cmb087MEN130F050.Size = New System.Drawing.Size(40, 23)
        Me.cmb087MEN130F050.TabIndex = 39
        '
        'lbl085MEN130F050
        '
        Me.lbl085MEN130F050.AutoEllipsis = True
        Me.lbl085MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl085MEN130F050.Location = New System.Drawing.Point(403, 30)
        Me.lbl085MEN130F050.Name = "lbl085MEN130F050"
        Me.lbl085MEN130F050.Size = New System.Drawing.Size(183, 21)
        Me.lbl085MEN130F050.TabIndex = 0
        Me.lbl085MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl083MEN130F050
        '
        Me.lbl083MEN130F050.Location = New System.Drawing.Point(8, 32)
        Me.lbl083MEN130F050.Name = "lbl083MEN130F050"
        Me.lbl083MEN130F050.Size = New System.Drawing.Size(339, 18)
        Me.lbl083MEN130F050.TabIndex = 0
        Me.lbl083MEN130F050.Text = "Ｈｕｇｈ－Ｊｏｎｅｓ分類"
        '
        'btn108MEN130F050
        '
        Me.btn108MEN130F050.Location = New System.Drawing.Point(460, 252)
        Me.btn108MEN130F050.Name = "btn108MEN130F050"
        Me.btn108MEN130F050.Size = New System.Drawing.Size(24, 24)
        Me.btn108MEN130F050.TabIndex = 43
        Me.btn108MEN130F050.TabStop = False
        Me.btn108MEN130F050.UseVisualStyleBackColor = True
        '
        'txt098MEN130F050
        '
        Me.txt098MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt098MEN130F050.Location = New System.Drawing.Point(361, 178)
        Me.txt098MEN130F050.MaxByteLength = 2
        Me.txt098MEN130F050.MaxLength = 2
        Me.txt098MEN130F050.Name = "txt098MEN130F050"
        Me.txt098MEN130F050.Size = New System.Drawing.Size(53, 22)
        Me.txt098MEN130F050.TabIndex = 43
        Me.txt098MEN130F050.TextType = XCM.BT_TextBox.Enum_TextType.Text
        '
        'lbl097MEN130F050
        '
        Me.lbl097MEN130F050.Location = New System.Drawing.Point(8, 182)
        Me.lbl097MEN130F050.Name = "lbl097MEN130F050"
        Me.lbl097MEN130F050.Size = New System.Drawing.Size(343, 15)
        Me.lbl097MEN130F050.TabIndex = 0
        Me.lbl097MEN130F050.Text = "急性膵炎の重症度分類"
        '
        'cmb082MEN130F050
        '
        Me.cmb082MEN130F050.ColWidths = New String() {"1", "6"}
        Me.cmb082MEN130F050.DisplayMemberEx = ""
        Me.cmb082MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb082MEN130F050.DropDownWidth = 72
        Me.cmb082MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb082MEN130F050.LinkControl = "lbl085MEN130F050"
        Me.cmb082MEN130F050.Location = New System.Drawing.Point(361, 29)
        Me.cmb082MEN130F050.MaxLength = 1
        Me.cmb082MEN130F050.Name = "cmb082MEN130F050"
        Me.cmb082MEN130F050.Size = New System.Drawing.Size(40, 23)
        Me.cmb082MEN130F050.TabIndex = 37
        '
        'txt085MEN130F050
        '
        Me.txt085MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt085MEN130F050.Location = New System.Drawing.Point(361, 54)
        Me.txt085MEN130F050.MaxByteLength = 7
        Me.txt085MEN130F050.MaxLength = 7
        Me.txt085MEN130F050.Name = "txt085MEN130F050"
        Me.txt085MEN130F050.Size = New System.Drawing.Size(72, 22)
        Me.txt085MEN130F050.TabIndex = 38
        Me.txt085MEN130F050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txt085MEN130F050.TextType = XCM.BT_TextBox.Enum_TextType.Text
        '
        'lbl107MEN130F050
        '
        Me.lbl107MEN130F050.Location = New System.Drawing.Point(436, 256)
        Me.lbl107MEN130F050.Name = "lbl107MEN130F050"
        Me.lbl107MEN130F050.Size = New System.Drawing.Size(23, 15)
        Me.lbl107MEN130F050.TabIndex = 0
        Me.lbl107MEN130F050.Text = "ml"
        '
        'num106MEN130F050
        '
        Me.num106MEN130F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num106MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.num106MEN130F050.Location = New System.Drawing.Point(361, 252)
        Me.num106MEN130F050.Maximum = "99999"
        Me.num106MEN130F050.MaxLength = 5
        Me.num106MEN130F050.Minimum = "0"
        Me.num106MEN130F050.Name = "num106MEN130F050"
        Me.num106MEN130F050.Size = New System.Drawing.Size(72, 22)
        Me.num106MEN130F050.TabIndex = 46
        Me.num106MEN130F050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl105MEN130F050
        '
        Me.lbl105MEN130F050.Location = New System.Drawing.Point(8, 256)
        Me.lbl105MEN130F050.Name = "lbl105MEN130F050"
        Me.lbl105MEN130F050.Size = New System.Drawing.Size(343, 15)
        Me.lbl105MEN130F050.TabIndex = 0
        Me.lbl105MEN130F050.Text = "分娩時出血量"
        '
        'lbl102MEN130F050
        '
        Me.lbl102MEN130F050.Location = New System.Drawing.Point(8, 231)
        Me.lbl102MEN130F050.Name = "lbl102MEN130F050"
        Me.lbl102MEN130F050.Size = New System.Drawing.Size(343, 15)
        Me.lbl102MEN130F050.TabIndex = 0
        Me.lbl102MEN130F050.Text = "入院周辺の分娩の有無"
        '
        'lbl104MEN130F050
        '
        Me.lbl104MEN130F050.AutoEllipsis = True
        Me.lbl104MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl104MEN130F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl104MEN130F050.Location = New System.Drawing.Point(396, 228)
        Me.lbl104MEN130F050.Name = "lbl104MEN130F050"
        Me.lbl104MEN130F050.Size = New System.Drawing.Size(190, 20)
        Me.lbl104MEN130F050.TabIndex = 0
        Me.lbl104MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'num112MEN130F050
        '
        Me.num112MEN130F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num112MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.num112MEN130F050.Location = New System.Drawing.Point(361, 302)
        Me.num112MEN130F050.Maximum = "999"
        Me.num112MEN130F050.MaxLength = 3
        Me.num112MEN130F050.Minimum = "0"
        Me.num112MEN130F050.Name = "num112MEN130F050"
        Me.num112MEN130F050.Size = New System.Drawing.Size(72, 22)
        Me.num112MEN130F050.TabIndex = 48
        Me.num112MEN130F050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl111MEN130F050
        '
        Me.lbl111MEN130F050.Location = New System.Drawing.Point(8, 306)
        Me.lbl111MEN130F050.Name = "lbl111MEN130F050"
        Me.lbl111MEN130F050.Size = New System.Drawing.Size(343, 15)
        Me.lbl111MEN130F050.TabIndex = 0
        Me.lbl111MEN130F050.Text = "入院時ＧＡＦ尺度"
        '
        'lbl121MEN130F050
        '
        Me.lbl121MEN130F050.Location = New System.Drawing.Point(434, 382)
        Me.lbl121MEN130F050.Name = "lbl121MEN130F050"
        Me.lbl121MEN130F050.Size = New System.Drawing.Size(23, 15)
        Me.lbl121MEN130F050.TabIndex = 0
        Me.lbl121MEN130F050.Text = "日"
        '
        'num120MEN130F050
        '
        Me.num120MEN130F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num120MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.num120MEN130F050.Location = New System.Drawing.Point(361, 378)
        Me.num120MEN130F050.Maximum = "9999"
        Me.num120MEN130F050.MaxLength = 4
        Me.num120MEN130F050.Minimum = "0"
        Me.num120MEN130F050.Name = "num120MEN130F050"
        Me.num120MEN130F050.Size = New System.Drawing.Size(72, 22)
        Me.num120MEN130F050.TabIndex = 51
        Me.num120MEN130F050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl119MEN130F050
        '
        Me.lbl119MEN130F050.Location = New System.Drawing.Point(8, 382)
        Me.lbl119MEN130F050.Name = "lbl119MEN130F050"
        Me.lbl119MEN130F050.Size = New System.Drawing.Size(343, 15)
        Me.lbl119MEN130F050.TabIndex = 0
        Me.lbl119MEN130F050.Text = "精神保健福祉法に基づく身体拘束日数"
        '
        'lbl118MEN130F050
        '
        Me.lbl118MEN130F050.Location = New System.Drawing.Point(434, 357)
        Me.lbl118MEN130F050.Name = "lbl118MEN130F050"
        Me.lbl118MEN130F050.Size = New System.Drawing.Size(23, 15)
        Me.lbl118MEN130F050.TabIndex = 0
        Me.lbl118MEN130F050.Text = "日"
        '
        'num117MEN130F050
        '
        Me.num117MEN130F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num117MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.num117MEN130F050.Location = New System.Drawing.Point(361, 353)
        Me.num117MEN130F050.Maximum = "9999"
        Me.num117MEN130F050.MaxLength = 4
        Me.num117MEN130F050.Minimum = "0"
        Me.num117MEN130F050.Name = "num117MEN130F050"
        Me.num117MEN130F050.Size = New System.Drawing.Size(72, 22)
        Me.num117MEN130F050.TabIndex = 50
        Me.num117MEN130F050.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl116MEN130F050
        '
        Me.lbl116MEN130F050.Location = New System.Drawing.Point(8, 357)
        Me.lbl116MEN130F050.Name = "lbl116MEN130F050"
        Me.lbl116MEN130F050.Size = New System.Drawing.Size(343, 15)
        Me.lbl116MEN130F050.TabIndex = 0
        Me.lbl116MEN130F050.Text = "精神保健福祉法に基づく隔離日数"
        '
        'lbl115MEN130F050
        '
        Me.lbl115MEN130F050.AutoEllipsis = True
        Me.lbl115MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl115MEN130F050.Location = New System.Drawing.Point(403, 328)
        Me.lbl115MEN130F050.Name = "lbl115MEN130F050"
        Me.lbl115MEN130F050.Size = New System.Drawing.Size(183, 20)
        Me.lbl115MEN130F050.TabIndex = 0
        Me.lbl115MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb114MEN130F050
        '
        Me.cmb114MEN130F050.ColWidths = New String() {"1", "12"}
        Me.cmb114MEN130F050.DisplayMemberEx = ""
        Me.cmb114MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb114MEN130F050.DropDownWidth = 119
        Me.cmb114MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb114MEN130F050.LinkControl = "lbl115MEN130F050"
        Me.cmb114MEN130F050.Location = New System.Drawing.Point(361, 327)
        Me.cmb114MEN130F050.MaxLength = 1
        Me.cmb114MEN130F050.Name = "cmb114MEN130F050"
        Me.cmb114MEN130F050.Size = New System.Drawing.Size(40, 23)
        Me.cmb114MEN130F050.TabIndex = 49
        '
        'lbl113MEN130F050
        '
        Me.lbl113MEN130F050.Location = New System.Drawing.Point(8, 331)
        Me.lbl113MEN130F050.Name = "lbl113MEN130F050"
        Me.lbl113MEN130F050.Size = New System.Drawing.Size(343, 15)
        Me.lbl113MEN130F050.TabIndex = 0
        Me.lbl113MEN130F050.Text = "精神保健福祉法における入院形態"
        '
        'lbl122MEN130F050
        '
        Me.lbl122MEN130F050.Location = New System.Drawing.Point(8, 408)
        Me.lbl122MEN130F050.Name = "lbl122MEN130F050"
        Me.lbl122MEN130F050.Size = New System.Drawing.Size(343, 15)
        Me.lbl122MEN130F050.TabIndex = 0
        Me.lbl122MEN130F050.Text = "その他の重傷度分類・分類番号または記号"
        '
        'lbl124MEN130F050
        '
        Me.lbl124MEN130F050.Location = New System.Drawing.Point(8, 432)
        Me.lbl124MEN130F050.Name = "lbl124MEN130F050"
        Me.lbl124MEN130F050.Size = New System.Drawing.Size(343, 15)
        Me.lbl124MEN130F050.TabIndex = 0
        Me.lbl124MEN130F050.Text = "その他の重傷度分類・名称"
        '
        'lbl109MEN130F050
        '
        Me.lbl109MEN130F050.Location = New System.Drawing.Point(8, 281)
        Me.lbl109MEN130F050.Name = "lbl109MEN130F050"
        Me.lbl109MEN130F050.Size = New System.Drawing.Size(343, 15)
        Me.lbl109MEN130F050.TabIndex = 0
        Me.lbl109MEN130F050.Text = "Ｂｕｒｎ Ｉｎｄｅｘ"
        '
        'lbl084MEN130F050
        '
        Me.lbl084MEN130F050.Location = New System.Drawing.Point(8, 55)
        Me.lbl084MEN130F050.Name = "lbl084MEN130F050"
        Me.lbl084MEN130F050.Size = New System.Drawing.Size(342, 20)
        Me.lbl084MEN130F050.TabIndex = 0
        Me.lbl084MEN130F050.Text = "肺炎の重症度分類"
        '
        'txt096MEN130F050
        '
        Me.txt096MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt096MEN130F050.Location = New System.Drawing.Point(361, 154)
        Me.txt096MEN130F050.MaxByteLength = 5
        Me.txt096MEN130F050.MaxLength = 5
        Me.txt096MEN130F050.Name = "txt096MEN130F050"
        Me.txt096MEN130F050.Size = New System.Drawing.Size(72, 22)
        Me.txt096MEN130F050.TabIndex = 42
        Me.txt096MEN130F050.TextType = XCM.BT_TextBox.Enum_TextType.Text
        '
        'lbl095MEN130F050
        '
        Me.lbl095MEN130F050.Location = New System.Drawing.Point(8, 158)
        Me.lbl095MEN130F050.Name = "lbl095MEN130F050"
        Me.lbl095MEN130F050.Size = New System.Drawing.Size(343, 15)
        Me.lbl095MEN130F050.TabIndex = 0
        Me.lbl095MEN130F050.Text = "肝硬変のＣｈｉｌｄ－Ｐｕｇｈ分類"
        '
        'lbl094MEN130F050
        '
        Me.lbl094MEN130F050.AutoEllipsis = True
        Me.lbl094MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl094MEN130F050.Location = New System.Drawing.Point(403, 130)
        Me.lbl094MEN130F050.Name = "lbl094MEN130F050"
        Me.lbl094MEN130F050.Size = New System.Drawing.Size(183, 20)
        Me.lbl094MEN130F050.TabIndex = 0
        Me.lbl094MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb093MEN130F050
        '
        Me.cmb093MEN130F050.ColWidths = New String() {"1", "12"}
        Me.cmb093MEN130F050.DisplayMemberEx = ""
        Me.cmb093MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb093MEN130F050.DropDownWidth = 119
        Me.cmb093MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb093MEN130F050.LinkControl = "lbl094MEN130F050"
        Me.cmb093MEN130F050.Location = New System.Drawing.Point(361, 129)
        Me.cmb093MEN130F050.MaxLength = 1
        Me.cmb093MEN130F050.Name = "cmb093MEN130F050"
        Me.cmb093MEN130F050.Size = New System.Drawing.Size(40, 23)
        Me.cmb093MEN130F050.TabIndex = 41
        '
        'lbl092MEN130F050
        '
        Me.lbl092MEN130F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl092MEN130F050.Location = New System.Drawing.Point(8, 128)
        Me.lbl092MEN130F050.Name = "lbl092MEN130F050"
        Me.lbl092MEN130F050.Size = New System.Drawing.Size(342, 24)
        Me.lbl092MEN130F050.TabIndex = 0
        Me.lbl092MEN130F050.Text = "急性心筋梗塞における入院時の重症度：Ｋｉｌｌｉｐ分類入院時における重症度"
        '
        'lbl091MEN130F050
        '
        Me.lbl091MEN130F050.AutoEllipsis = True
        Me.lbl091MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl091MEN130F050.Location = New System.Drawing.Point(403, 104)
        Me.lbl091MEN130F050.Name = "lbl091MEN130F050"
        Me.lbl091MEN130F050.Size = New System.Drawing.Size(183, 20)
        Me.lbl091MEN130F050.TabIndex = 0
        Me.lbl091MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb090MEN130F050
        '
        Me.cmb090MEN130F050.ColWidths = New String() {"1", "12"}
        Me.cmb090MEN130F050.DisplayMemberEx = ""
        Me.cmb090MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb090MEN130F050.DropDownWidth = 119
        Me.cmb090MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb090MEN130F050.LinkControl = "lbl091MEN130F050"
        Me.cmb090MEN130F050.Location = New System.Drawing.Point(361, 103)
        Me.cmb090MEN130F050.MaxLength = 1
        Me.cmb090MEN130F050.Name = "cmb090MEN130F050"
        Me.cmb090MEN130F050.Size = New System.Drawing.Size(40, 23)
        Me.cmb090MEN130F050.TabIndex = 40
        '
        'lbl089MEN130F050
        '
        Me.lbl089MEN130F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl089MEN130F050.Location = New System.Drawing.Point(8, 102)
        Me.lbl089MEN130F050.Name = "lbl089MEN130F050"
        Me.lbl089MEN130F050.Size = New System.Drawing.Size(342, 24)
        Me.lbl089MEN130F050.TabIndex = 0
        Me.lbl089MEN130F050.Text = "狭心症、慢性虚血性心疾患における入院時の重症度：ＣＣＳ分類入院時における重症度"
        '
        'lbl088MEN130F050
        '
        Me.lbl088MEN130F050.AutoEllipsis = True
        Me.lbl088MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl088MEN130F050.Location = New System.Drawing.Point(403, 79)
        Me.lbl088MEN130F050.Name = "lbl088MEN130F050"
        Me.lbl088MEN130F050.Size = New System.Drawing.Size(183, 20)
        Me.lbl088MEN130F050.TabIndex = 0
        Me.lbl088MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl086MEN130F050
        '
        Me.lbl086MEN130F050.Location = New System.Drawing.Point(8, 82)
        Me.lbl086MEN130F050.Name = "lbl086MEN130F050"
        Me.lbl086MEN130F050.Size = New System.Drawing.Size(339, 15)
        Me.lbl086MEN130F050.TabIndex = 0
        Me.lbl086MEN130F050.Text = "心不全のＮＹＨＡ心機能分類"
        '
        'lbl101MEN130F050
        '
        Me.lbl101MEN130F050.AutoEllipsis = True
        Me.lbl101MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl101MEN130F050.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl101MEN130F050.Location = New System.Drawing.Point(435, 203)
        Me.lbl101MEN130F050.Name = "lbl101MEN130F050"
        Me.lbl101MEN130F050.Size = New System.Drawing.Size(151, 20)
        Me.lbl101MEN130F050.TabIndex = 0
        Me.lbl101MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl099MEN130F050
        '
        Me.lbl099MEN130F050.Location = New System.Drawing.Point(8, 206)
        Me.lbl099MEN130F050.Name = "lbl099MEN130F050"
        Me.lbl099MEN130F050.Size = New System.Drawing.Size(343, 15)
        Me.lbl099MEN130F050.TabIndex = 0
        Me.lbl099MEN130F050.Text = "抗リウマチ分子標的薬の初回導入治療の有無"
        '
        'cmb103MEN130F050
        '
        Me.cmb103MEN130F050.ColWidths = New String() {"1", "2"}
        Me.cmb103MEN130F050.DisplayMemberEx = ""
        Me.cmb103MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb103MEN130F050.DropDownWidth = 66
        Me.cmb103MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb103MEN130F050.LinkControl = "lbl104MEN130F050"
        Me.cmb103MEN130F050.Location = New System.Drawing.Point(361, 227)
        Me.cmb103MEN130F050.MaxLength = 1
        Me.cmb103MEN130F050.Name = "cmb103MEN130F050"
        Me.cmb103MEN130F050.Size = New System.Drawing.Size(33, 23)
        Me.cmb103MEN130F050.TabIndex = 45
        '
        'lbl018MEN130F040
        '
        Me.lbl018MEN130F040.Location = New System.Drawing.Point(595, 7)
        Me.lbl018MEN130F040.Name = "lbl018MEN130F040"
        Me.lbl018MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl018MEN130F040.TabIndex = 0
        Me.lbl018MEN130F040.Text = "項目名"
        '
        'lbl017MEN130F040
        '
        Me.lbl017MEN130F040.Location = New System.Drawing.Point(8, 7)
        Me.lbl017MEN130F040.Name = "lbl017MEN130F040"
        Me.lbl017MEN130F040.Size = New System.Drawing.Size(347, 15)
        Me.lbl017MEN130F040.TabIndex = 0
        Me.lbl017MEN130F040.Text = "項目名"
        '
        'spc163MEN130F040
        '
        Me.spc163MEN130F040.Location = New System.Drawing.Point(0, 0)
        Me.spc163MEN130F040.Margin = New System.Windows.Forms.Padding(0)
        Me.spc163MEN130F040.Name = "spc163MEN130F040"
        Me.spc163MEN130F040.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin152MEN130F040, Me.lin151MEN130F040, Me.lin150MEN130F040, Me.lin149MEN130F040, Me.rct148MEN130F040})
        Me.spc163MEN130F040.Size = New System.Drawing.Size(1180, 523)
        Me.spc163MEN130F040.TabIndex = 0
        Me.spc163MEN130F040.TabStop = False
        '
        'lin152MEN130F040
        '
        Me.lin152MEN130F040.Enabled = False
        Me.lin152MEN130F040.Name = "lin152MEN130F040"
        Me.lin152MEN130F040.X1 = 0
        Me.lin152MEN130F040.X2 = 1174
        Me.lin152MEN130F040.Y1 = 25
        Me.lin152MEN130F040.Y2 = 25
        '
        'lin151MEN130F040
        '
        Me.lin151MEN130F040.Enabled = False
        Me.lin151MEN130F040.Name = "lin151MEN130F040"
        Me.lin151MEN130F040.X1 = 949
        Me.lin151MEN130F040.X2 = 949
        Me.lin151MEN130F040.Y1 = 3
        Me.lin151MEN130F040.Y2 = 521
        '
        'lin150MEN130F040
        '
        Me.lin150MEN130F040.Enabled = False
        Me.lin150MEN130F040.Name = "lin150MEN130F040"
        Me.lin150MEN130F040.X1 = 589
        Me.lin150MEN130F040.X2 = 589
        Me.lin150MEN130F040.Y1 = 3
        Me.lin150MEN130F040.Y2 = 521
        '
        'lin149MEN130F040
        '
        Me.lin149MEN130F040.Enabled = False
        Me.lin149MEN130F040.Name = "lin149MEN130F040"
        Me.lin149MEN130F040.X1 = 357
        Me.lin149MEN130F040.X2 = 357
        Me.lin149MEN130F040.Y1 = 3
        Me.lin149MEN130F040.Y2 = 521
        '
        'rct148MEN130F040
        '
        Me.rct148MEN130F040.Enabled = False
        Me.rct148MEN130F040.Location = New System.Drawing.Point(0, 2)
        Me.rct148MEN130F040.Name = "rct148MEN130F040"
        Me.rct148MEN130F040.Size = New System.Drawing.Size(1174, 518)
        '
        'tpg126MEN130F050
        '
        Me.tpg126MEN130F050.BackColor = System.Drawing.SystemColors.Control
        Me.tpg126MEN130F050.Controls.Add(Me.txt133MEN130F050)
        Me.tpg126MEN130F050.Controls.Add(Me.lbl1132MEN130F050)
        Me.tpg126MEN130F050.Controls.Add(Me.lbl131MEN130F050)
        Me.tpg126MEN130F050.Controls.Add(Me.cmb130MEN130F050)
        Me.tpg126MEN130F050.Controls.Add(Me.lbl129MEN130F050)
        Me.tpg126MEN130F050.Controls.Add(Me.lbl128MEN130F050)
        Me.tpg126MEN130F050.Controls.Add(Me.cmb127MEN130F050)
        Me.tpg126MEN130F050.Controls.Add(Me.lbl132MEN130F050)
        Me.tpg126MEN130F050.Controls.Add(Me.lbl127MEN130F050)
        Me.tpg126MEN130F050.Controls.Add(Me.spc164MEN130F040)
        Me.tpg126MEN130F050.Location = New System.Drawing.Point(4, 25)
        Me.tpg126MEN130F050.Name = "tpg126MEN130F050"
        Me.tpg126MEN130F050.Size = New System.Drawing.Size(1180, 523)
        Me.tpg126MEN130F050.TabIndex = 0
        Me.tpg126MEN130F050.Text = "　 再入院調査 　"
        '
        'txt133MEN130F050
        '
        Me.txt133MEN130F050.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt133MEN130F050.Location = New System.Drawing.Point(368, 76)
        Me.txt133MEN130F050.MaxByteLength = 200
        Me.txt133MEN130F050.MaxLength = 100
        Me.txt133MEN130F050.Multiline = True
        Me.txt133MEN130F050.Name = "txt133MEN130F050"
        Me.txt133MEN130F050.Size = New System.Drawing.Size(806, 66)
        Me.txt133MEN130F050.TabIndex = 56
        Me.txt133MEN130F050.TextType = XCM.BT_TextBox.Enum_TextType.Text
        '
        'lbl1132MEN130F050
        '
        Me.lbl1132MEN130F050.Location = New System.Drawing.Point(8, 79)
        Me.lbl1132MEN130F050.Name = "lbl1132MEN130F050"
        Me.lbl1132MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl1132MEN130F050.TabIndex = 0
        Me.lbl1132MEN130F050.Text = "自由記載欄"
        '
        'lbl131MEN130F050
        '
        Me.lbl131MEN130F050.AutoEllipsis = True
        Me.lbl131MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl131MEN130F050.Location = New System.Drawing.Point(421, 53)
        Me.lbl131MEN130F050.Name = "lbl131MEN130F050"
        Me.lbl131MEN130F050.Size = New System.Drawing.Size(615, 20)
        Me.lbl131MEN130F050.TabIndex = 0
        Me.lbl131MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb130MEN130F050
        '
        Me.cmb130MEN130F050.ColWidths = New String() {"1", "80"}
        Me.cmb130MEN130F050.DisplayMemberEx = ""
        Me.cmb130MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb130MEN130F050.DropDownWidth = 644
        Me.cmb130MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb130MEN130F050.LinkControl = "lbl131MEN130F050"
        Me.cmb130MEN130F050.Location = New System.Drawing.Point(368, 52)
        Me.cmb130MEN130F050.MaxLength = 1
        Me.cmb130MEN130F050.Name = "cmb130MEN130F050"
        Me.cmb130MEN130F050.Size = New System.Drawing.Size(50, 23)
        Me.cmb130MEN130F050.TabIndex = 55
        '
        'lbl129MEN130F050
        '
        Me.lbl129MEN130F050.Location = New System.Drawing.Point(8, 55)
        Me.lbl129MEN130F050.Name = "lbl129MEN130F050"
        Me.lbl129MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl129MEN130F050.TabIndex = 0
        Me.lbl129MEN130F050.Text = "理由の種別"
        '
        'lbl128MEN130F050
        '
        Me.lbl128MEN130F050.AutoEllipsis = True
        Me.lbl128MEN130F050.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl128MEN130F050.Location = New System.Drawing.Point(421, 29)
        Me.lbl128MEN130F050.Name = "lbl128MEN130F050"
        Me.lbl128MEN130F050.Size = New System.Drawing.Size(161, 20)
        Me.lbl128MEN130F050.TabIndex = 0
        Me.lbl128MEN130F050.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb127MEN130F050
        '
        Me.cmb127MEN130F050.ColWidths = New String() {"1", "16"}
        Me.cmb127MEN130F050.DisplayMemberEx = ""
        Me.cmb127MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb127MEN130F050.DropDownWidth = 149
        Me.cmb127MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb127MEN130F050.LinkControl = "lbl128MEN130F050"
        Me.cmb127MEN130F050.Location = New System.Drawing.Point(368, 28)
        Me.cmb127MEN130F050.MaxLength = 1
        Me.cmb127MEN130F050.Name = "cmb127MEN130F050"
        Me.cmb127MEN130F050.Size = New System.Drawing.Size(50, 23)
        Me.cmb127MEN130F050.TabIndex = 54
        '
        'lbl132MEN130F050
        '
        Me.lbl132MEN130F050.Location = New System.Drawing.Point(8, 31)
        Me.lbl132MEN130F050.Name = "lbl132MEN130F050"
        Me.lbl132MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl132MEN130F050.TabIndex = 0
        Me.lbl132MEN130F050.Text = "再入院種別"
        '
        'lbl127MEN130F050
        '
        Me.lbl127MEN130F050.Location = New System.Drawing.Point(8, 7)
        Me.lbl127MEN130F050.Name = "lbl127MEN130F050"
        Me.lbl127MEN130F050.Size = New System.Drawing.Size(350, 15)
        Me.lbl127MEN130F050.TabIndex = 0
        Me.lbl127MEN130F050.Text = "項目名"
        '
        'spc164MEN130F040
        '
        Me.spc164MEN130F040.Location = New System.Drawing.Point(0, 0)
        Me.spc164MEN130F040.Margin = New System.Windows.Forms.Padding(0)
        Me.spc164MEN130F040.Name = "spc164MEN130F040"
        Me.spc164MEN130F040.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin158MEN130F040, Me.lin157MEN130F040, Me.rct156MEN130F040})
        Me.spc164MEN130F040.Size = New System.Drawing.Size(1180, 523)
        Me.spc164MEN130F040.TabIndex = 0
        Me.spc164MEN130F040.TabStop = False
        '
        'lin158MEN130F040
        '
        Me.lin158MEN130F040.Enabled = False
        Me.lin158MEN130F040.Name = "lin158MEN130F040"
        Me.lin158MEN130F040.X1 = 2
        Me.lin158MEN130F040.X2 = 1176
        Me.lin158MEN130F040.Y1 = 25
        Me.lin158MEN130F040.Y2 = 25
        '
        'lin157MEN130F040
        '
        Me.lin157MEN130F040.Enabled = False
        Me.lin157MEN130F040.Name = "lin157MEN130F040"
        Me.lin157MEN130F040.X1 = 362
        Me.lin157MEN130F040.X2 = 362
        Me.lin157MEN130F040.Y1 = 4
        Me.lin157MEN130F040.Y2 = 520
        '
        'rct156MEN130F040
        '
        Me.rct156MEN130F040.Enabled = False
        Me.rct156MEN130F040.Location = New System.Drawing.Point(2, 3)
        Me.rct156MEN130F040.Name = "rct156MEN130F040"
        Me.rct156MEN130F040.Size = New System.Drawing.Size(1174, 518)
        '
        'tpg130MEN130F040
        '
        Me.tpg130MEN130F040.BackColor = System.Drawing.SystemColors.Control
        Me.tpg130MEN130F040.Controls.Add(Me.txt139MEN130F050)
        Me.tpg130MEN130F040.Controls.Add(Me.lbl138MEN130F040)
        Me.tpg130MEN130F040.Controls.Add(Me.lbl137MEN130F040)
        Me.tpg130MEN130F040.Controls.Add(Me.cmb136MEN130F050)
        Me.tpg130MEN130F040.Controls.Add(Me.lbl135MEN130F040)
        Me.tpg130MEN130F040.Controls.Add(Me.lbl134MEN130F040)
        Me.tpg130MEN130F040.Controls.Add(Me.cmb133MEN130F050)
        Me.tpg130MEN130F040.Controls.Add(Me.lbl132MEN130F040)
        Me.tpg130MEN130F040.Controls.Add(Me.lbl131MEN130F040)
        Me.tpg130MEN130F040.Controls.Add(Me.spc165MEN130F040)
        Me.tpg130MEN130F040.Location = New System.Drawing.Point(4, 25)
        Me.tpg130MEN130F040.Name = "tpg130MEN130F040"
        Me.tpg130MEN130F040.Size = New System.Drawing.Size(1180, 523)
        Me.tpg130MEN130F040.TabIndex = 0
        Me.tpg130MEN130F040.Text = "　 再転棟調査 　"
        '
        'txt139MEN130F050
        '
        Me.txt139MEN130F050.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt139MEN130F050.Location = New System.Drawing.Point(368, 76)
        Me.txt139MEN130F050.MaxByteLength = 200
        Me.txt139MEN130F050.MaxLength = 100
        Me.txt139MEN130F050.Multiline = True
        Me.txt139MEN130F050.Name = "txt139MEN130F050"
        Me.txt139MEN130F050.Size = New System.Drawing.Size(806, 66)
        Me.txt139MEN130F050.TabIndex = 59
        Me.txt139MEN130F050.TextType = XCM.BT_TextBox.Enum_TextType.Text
        '
        'lbl138MEN130F040
        '
        Me.lbl138MEN130F040.Location = New System.Drawing.Point(8, 79)
        Me.lbl138MEN130F040.Name = "lbl138MEN130F040"
        Me.lbl138MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl138MEN130F040.TabIndex = 0
        Me.lbl138MEN130F040.Text = "自由記載欄"
        '
        'lbl137MEN130F040
        '
        Me.lbl137MEN130F040.AutoEllipsis = True
        Me.lbl137MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl137MEN130F040.Location = New System.Drawing.Point(421, 53)
        Me.lbl137MEN130F040.Name = "lbl137MEN130F040"
        Me.lbl137MEN130F040.Size = New System.Drawing.Size(615, 20)
        Me.lbl137MEN130F040.TabIndex = 0
        Me.lbl137MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb136MEN130F050
        '
        Me.cmb136MEN130F050.ColWidths = New String() {"1", "80"}
        Me.cmb136MEN130F050.DisplayMemberEx = ""
        Me.cmb136MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb136MEN130F050.DropDownWidth = 644
        Me.cmb136MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb136MEN130F050.LinkControl = "lbl137MEN130F040"
        Me.cmb136MEN130F050.Location = New System.Drawing.Point(368, 52)
        Me.cmb136MEN130F050.MaxLength = 1
        Me.cmb136MEN130F050.Name = "cmb136MEN130F050"
        Me.cmb136MEN130F050.Size = New System.Drawing.Size(50, 23)
        Me.cmb136MEN130F050.TabIndex = 58
        '
        'lbl135MEN130F040
        '
        Me.lbl135MEN130F040.Location = New System.Drawing.Point(8, 55)
        Me.lbl135MEN130F040.Name = "lbl135MEN130F040"
        Me.lbl135MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl135MEN130F040.TabIndex = 0
        Me.lbl135MEN130F040.Text = "理由の種別"
        '
        'lbl134MEN130F040
        '
        Me.lbl134MEN130F040.AutoEllipsis = True
        Me.lbl134MEN130F040.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl134MEN130F040.Location = New System.Drawing.Point(421, 29)
        Me.lbl134MEN130F040.Name = "lbl134MEN130F040"
        Me.lbl134MEN130F040.Size = New System.Drawing.Size(161, 20)
        Me.lbl134MEN130F040.TabIndex = 0
        Me.lbl134MEN130F040.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb133MEN130F050
        '
        Me.cmb133MEN130F050.ColWidths = New String() {"1", "16"}
        Me.cmb133MEN130F050.DisplayMemberEx = Nothing
        Me.cmb133MEN130F050.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb133MEN130F050.DropDownWidth = 149
        Me.cmb133MEN130F050.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb133MEN130F050.LinkControl = "lbl134MEN130F040"
        Me.cmb133MEN130F050.Location = New System.Drawing.Point(368, 28)
        Me.cmb133MEN130F050.MaxLength = 1
        Me.cmb133MEN130F050.Name = "cmb133MEN130F050"
        Me.cmb133MEN130F050.Size = New System.Drawing.Size(50, 23)
        Me.cmb133MEN130F050.TabIndex = 57
        '
        'lbl132MEN130F040
        '
        Me.lbl132MEN130F040.Location = New System.Drawing.Point(8, 31)
        Me.lbl132MEN130F040.Name = "lbl132MEN130F040"
        Me.lbl132MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl132MEN130F040.TabIndex = 0
        Me.lbl132MEN130F040.Text = "再転棟種別"
        '
        'lbl131MEN130F040
        '
        Me.lbl131MEN130F040.Location = New System.Drawing.Point(8, 7)
        Me.lbl131MEN130F040.Name = "lbl131MEN130F040"
        Me.lbl131MEN130F040.Size = New System.Drawing.Size(350, 15)
        Me.lbl131MEN130F040.TabIndex = 0
        Me.lbl131MEN130F040.Text = "項目名"
        '
        'spc165MEN130F040
        '
        Me.spc165MEN130F040.Location = New System.Drawing.Point(0, 0)
        Me.spc165MEN130F040.Margin = New System.Windows.Forms.Padding(0)
        Me.spc165MEN130F040.Name = "spc165MEN130F040"
        Me.spc165MEN130F040.Shapes.AddRange(New Microsoft.VisualBasic.PowerPacks.Shape() {Me.lin161MEN130F040, Me.lin160MEN130F040, Me.rct159MEN130F040})
        Me.spc165MEN130F040.Size = New System.Drawing.Size(1180, 523)
        Me.spc165MEN130F040.TabIndex = 0
        Me.spc165MEN130F040.TabStop = False
        '
        'lin161MEN130F040
        '
        Me.lin161MEN130F040.Enabled = False
        Me.lin161MEN130F040.Name = "lin161MEN130F040"
        Me.lin161MEN130F040.X1 = 2
        Me.lin161MEN130F040.X2 = 1176
        Me.lin161MEN130F040.Y1 = 25
        Me.lin161MEN130F040.Y2 = 25
        '
        'lin160MEN130F040
        '
        Me.lin160MEN130F040.Enabled = False
        Me.lin160MEN130F040.Name = "lin160MEN130F040"
        Me.lin160MEN130F040.X1 = 362
        Me.lin160MEN130F040.X2 = 362
        Me.lin160MEN130F040.Y1 = 3
        Me.lin160MEN130F040.Y2 = 521
        '
        'rct159MEN130F040
        '
        Me.rct159MEN130F040.Enabled = False
        Me.rct159MEN130F040.Location = New System.Drawing.Point(2, 3)
        Me.rct159MEN130F040.Name = "rct159MEN130F040"
        Me.rct159MEN130F040.Size = New System.Drawing.Size(1174, 518)
        '
        'cmb005MEN130F040
        '
        Me.cmb005MEN130F040.ColWidths = New String() {"2", "20"}
        Me.cmb005MEN130F040.DisplayMember = "HSP_AIM_CD"
        Me.cmb005MEN130F040.DisplayMemberEx = "HSP_AIM_NM"
        Me.cmb005MEN130F040.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb005MEN130F040.DropDownWidth = 188
        Me.cmb005MEN130F040.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb005MEN130F040.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb005MEN130F040.LinkControl = "lbl006MEN130F040"
        Me.cmb005MEN130F040.Location = New System.Drawing.Point(368, 28)
        Me.cmb005MEN130F040.MaxLength = 2
        Me.cmb005MEN130F040.Name = "cmb005MEN130F040"
        Me.cmb005MEN130F040.Size = New System.Drawing.Size(50, 20)
        Me.cmb005MEN130F040.TabIndex = 1
        Me.cmb005MEN130F040.ValueMember = "HSP_AIM_CD"
        '
        'btn166MEN130F050
        '
        Me.btn166MEN130F050.BackColor = System.Drawing.SystemColors.Control
        Me.btn166MEN130F050.Location = New System.Drawing.Point(917, 7)
        Me.btn166MEN130F050.Name = "btn166MEN130F050"
        Me.btn166MEN130F050.Size = New System.Drawing.Size(85, 40)
        Me.btn166MEN130F050.TabIndex = 39
        Me.btn166MEN130F050.TabStop = False
        Me.btn166MEN130F050.Text = "　病名・手術"
        Me.btn166MEN130F050.UseVisualStyleBackColor = True
        '
        'MEN130F050
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1190, 692)
        Me.Controls.Add(Me.tab001MEN130F040)
        Me.Name = "MEN130F050"
        Me.Text = "DPC2014登録"
        Me.Title = "D P C 2 0 1 4 登 録"
        Me.Controls.SetChildIndex(Me.tab001MEN130F040, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F020, 0)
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
        Me.pnl001MEN000F020.ResumeLayout(False)
        Me.pnl008MEN000F020.ResumeLayout(False)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tab001MEN130F040.ResumeLayout(False)
        Me.tpg003MEN130F040.ResumeLayout(False)
        Me.tpg004MEN130F040.ResumeLayout(False)
        Me.tpg002MEN130F040.ResumeLayout(False)
        Me.tpg002MEN130F040.PerformLayout()
        Me.tpg016MEN130F040.ResumeLayout(False)
        Me.tpg016MEN130F040.PerformLayout()
        Me.tpg126MEN130F050.ResumeLayout(False)
        Me.tpg126MEN130F050.PerformLayout()
        Me.tpg130MEN130F040.ResumeLayout(False)
        Me.tpg130MEN130F040.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
