Partial Class MEN030F010
    Inherits MEN.MEN000F040

    '''<summary>
    '''InitializeComponent メソッド
    '''</summary>
    '''<remarks>
    '''このメソッドの内容をコード エディタで変更しないでください。代わりに、
    '''デザイナを使用して、InitializeComponent メソッドの内容を変更してください。
    '''</remarks>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grp253MEN030F010 = New System.Windows.Forms.GroupBox()
        Me.txt010MEN030F010 = New XCM.BT_TextBox()
        Me.lbl009MEN030F010 = New System.Windows.Forms.Label()
        Me.txt008MEN030F010 = New XCM.BT_TextBox()
        Me.lbl007MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl006MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb005MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl004MEN030F010 = New System.Windows.Forms.Label()
        Me.msk003MEN030F010 = New XCM.BT_Mask()
        Me.btn002MEN030F010 = New XCM.BT_Button()
        Me.btn001MEN030F010 = New System.Windows.Forms.Button()
        Me.lbl011MEN030F010 = New System.Windows.Forms.Label()
        Me.msk012MEN030F010 = New XCM.BT_Mask()
        Me.grp013MEN030F010 = New System.Windows.Forms.GroupBox()
        Me.pnl016MEN030F010 = New System.Windows.Forms.Panel()
        Me.chk019MEN030F010 = New XCM.BT_CheckBox()
        Me.chk018MEN030F010 = New XCM.BT_CheckBox()
        Me.chk017MEN030F010 = New XCM.BT_CheckBox()
        Me.pnl014MEN030F010 = New System.Windows.Forms.Panel()
        Me.chk015MEN030F010 = New XCM.BT_CheckBox()
        Me.lbl020MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb021MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl022MEN030F010 = New System.Windows.Forms.Label()
        Me.grp023MEN030F010 = New System.Windows.Forms.GroupBox()
        Me.lbl049MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb048MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl047MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl046MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb045MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl044MEN030F010 = New System.Windows.Forms.Label()
        Me.chk043MEN030F010 = New XCM.BT_CheckBox()
        Me.lbl042MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb041MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl040MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl039MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl038MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb037MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl036MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl035MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl034MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl033MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl032MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl031MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl030MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl029MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl028MEN030F010 = New System.Windows.Forms.Label()
        Me.msk027MEN030F010 = New XCM.BT_Mask()
        Me.lbl026MEN030F010 = New System.Windows.Forms.Label()
        Me.dte025MEN030F010 = New XCM.BT_Date()
        Me.lbl024MEN030F010 = New System.Windows.Forms.Label()
        Me.grp050MEN030F010 = New System.Windows.Forms.GroupBox()
        Me.btn070MEN030F010 = New System.Windows.Forms.Button()
        Me.lbl069MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb068MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl067MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl066MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl065MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb064MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl063MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl062MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl061MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl060MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl059MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl058MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl057MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl056MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl055MEN030F010 = New System.Windows.Forms.Label()
        Me.msk054MEN030F010 = New XCM.BT_Mask()
        Me.lbl053MEN030F010 = New System.Windows.Forms.Label()
        Me.dte052MEN030F010 = New XCM.BT_Date()
        Me.lbl051MEN030F010 = New System.Windows.Forms.Label()
        Me.grp071MEN030F010 = New System.Windows.Forms.GroupBox()
        Me.lbl075MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl074MEN030F010 = New System.Windows.Forms.Label()
        Me.num073MEN030F010 = New XCM.BT_Number()
        Me.btn072MEN030F010 = New XCM.BT_Button()
        Me.btn076MEN030F010 = New System.Windows.Forms.Button()
        Me.grp077MEN030F010 = New System.Windows.Forms.GroupBox()
        Me.lbl083MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb082MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl081MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl080MEN030F010 = New System.Windows.Forms.Label()
        Me.num079MEN030F010 = New XCM.BT_Number()
        Me.btn078MEN030F010 = New XCM.BT_Button()
        Me.grp084MEN030F010 = New System.Windows.Forms.GroupBox()
        Me.lbl091MEN030F010 = New System.Windows.Forms.Label()
        Me.num090MEN030F010 = New XCM.BT_Number()
        Me.lbl089MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl088MEN030F010 = New System.Windows.Forms.Label()
        Me.num087MEN030F010 = New XCM.BT_Number()
        Me.lbl086MEN030F010 = New System.Windows.Forms.Label()
        Me.btn085MEN030F010 = New System.Windows.Forms.Button()
        Me.grp092MEN030F010 = New System.Windows.Forms.GroupBox()
        Me.dte098MEN030F010 = New XCM.BT_Date()
        Me.btn097MEN030F010 = New XCM.BT_Button()
        Me.lbl096MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb095MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl094MEN030F010 = New System.Windows.Forms.Label()
        Me.chk093MEN030F010 = New XCM.BT_CheckBox()
        Me.grp099MEN030F010 = New System.Windows.Forms.GroupBox()
        Me.dte102MEN030F010 = New XCM.BT_Date()
        Me.btn101MEN030F010 = New XCM.BT_Button()
        Me.chk100MEN030F010 = New XCM.BT_CheckBox()
        Me.grp103MEN030F010 = New System.Windows.Forms.GroupBox()
        Me.dte122MEN030F010 = New XCM.BT_Date()
        Me.lbl121MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl120MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl119MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl118MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb117MEN030F010 = New XCM.BT_MultiComboBox()
        Me.btn116MEN030F010 = New XCM.BT_Button()
        Me.lbl115MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb114MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl113MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl112MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb111MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl110MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl109MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb108MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl107MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl106MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb105MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl104MEN030F010 = New System.Windows.Forms.Label()
        Me.tab123MEN030F010 = New System.Windows.Forms.TabControl()
        Me.tpg124MEN030F010 = New System.Windows.Forms.TabPage()
        Me.mlr125MEN030F010 = New XCM.BT_MultiRow()
        Me.btn127MEN030F010 = New System.Windows.Forms.Button()
        Me.mlr126MEN030F010 = New XCM.BT_MultiRow()
        Me.tpg128MEN030F010 = New System.Windows.Forms.TabPage()
        Me.lbl129MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb130MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl131MEN030F010 = New System.Windows.Forms.Label()
        Me.grp133MEN030F010 = New System.Windows.Forms.GroupBox()
        Me.txt141MEN030F010 = New XCM.BT_TextBox()
        Me.lbl140MEN030F010 = New System.Windows.Forms.Label()
        Me.txt139MEN030F010 = New XCM.BT_TextBox()
        Me.lbl138MEN030F010 = New System.Windows.Forms.Label()
        Me.btn137MEN030F010 = New System.Windows.Forms.Button()
        Me.txt136MEN030F010 = New XCM.BT_TextBox()
        Me.cmb135MEN030F010 = New XCM.BT_MultiComboBox()
        Me.btn134MEN030F010 = New XCM.BT_Button()
        Me.btn132MEN030F010 = New System.Windows.Forms.Button()
        Me.grp143MEN030F010 = New System.Windows.Forms.GroupBox()
        Me.txt151MEN030F010 = New XCM.BT_TextBox()
        Me.lbl150MEN030F010 = New System.Windows.Forms.Label()
        Me.txt149MEN030F010 = New XCM.BT_TextBox()
        Me.lbl148MEN030F010 = New System.Windows.Forms.Label()
        Me.btn147MEN030F010 = New System.Windows.Forms.Button()
        Me.txt146MEN030F010 = New XCM.BT_TextBox()
        Me.cmb145MEN030F010 = New XCM.BT_MultiComboBox()
        Me.btn144MEN030F010 = New XCM.BT_Button()
        Me.btn142MEN030F010 = New System.Windows.Forms.Button()
        Me.tpg152MEN030F010 = New System.Windows.Forms.TabPage()
        Me.grp176MEN030F010 = New System.Windows.Forms.GroupBox()
        Me.txt198MEN030F010 = New XCM.BT_TextBox()
        Me.lbl197MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl196MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb195MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl194MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl193MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb192MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl191MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl190MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb189MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl188MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl187MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb186MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl185MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl184MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb183MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl182MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl181MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb180MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl179MEN030F010 = New System.Windows.Forms.Label()
        Me.btn178MEN030F010 = New System.Windows.Forms.Button()
        Me.lbl177MEN030F010 = New System.Windows.Forms.Label()
        Me.grp153MEN030F010 = New System.Windows.Forms.GroupBox()
        Me.txt175MEN030F010 = New XCM.BT_TextBox()
        Me.lbl174MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl173MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb172MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl171MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl170MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb169MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl168MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl167MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb166MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl165MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl164MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb163MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl162MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl161MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb160MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl159MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl158MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb157MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl156MEN030F010 = New System.Windows.Forms.Label()
        Me.btn155MEN030F010 = New System.Windows.Forms.Button()
        Me.lbl154MEN030F010 = New System.Windows.Forms.Label()
        Me.tpg199MEN030F010 = New System.Windows.Forms.TabPage()
        Me.txt229MEN030F010 = New XCM.BT_TextBox()
        Me.lbl228MEN030F010 = New System.Windows.Forms.Label()
        Me.txt227MEN030F010 = New XCM.BT_TextBox()
        Me.lbl226MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl225MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb224MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl223MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl222MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb221MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl220MEN030F010 = New System.Windows.Forms.Label()
        Me.txt219MEN030F010 = New XCM.BT_TextBox()
        Me.lbl218MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl217MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb216MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl215MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl214MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb213MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl212MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl211MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb210MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl209MEN030F010 = New System.Windows.Forms.Label()
        Me.btn208MEN030F010 = New System.Windows.Forms.Button()
        Me.lbl207MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb206MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl205MEN030F010 = New System.Windows.Forms.Label()
        Me.btn204MEN030F010 = New System.Windows.Forms.Button()
        Me.lbl203MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb202MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl201MEN030F010 = New System.Windows.Forms.Label()
        Me.btn200MEN030F010 = New System.Windows.Forms.Button()
        Me.lbl230MEN030F010 = New System.Windows.Forms.Label()
        Me.txt231MEN030F010 = New XCM.BT_TextBox()
        Me.lbl232MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl233MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl234MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl235MEN030F010 = New System.Windows.Forms.Label()
        Me.dgv236MEN030F010 = New System.Windows.Forms.DataGridView()
        Me.c01236MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02236MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03236MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04236MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05236MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06236MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07236MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08236MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09236MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10236MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11236MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12236MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13236MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c14236MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c15236MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c16236MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c17236MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv237MEN030F010 = New System.Windows.Forms.DataGridView()
        Me.c01237MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02237MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03237MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04237MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05237MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06237MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07237MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08237MEN030F010 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.grp238MEN030F010 = New System.Windows.Forms.GroupBox()
        Me.lbl252MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl251MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl250MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl249MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl248MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl247MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl246MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb245MEN030F010 = New XCM.BT_MultiComboBox()
        Me.btn244MEN030F010 = New XCM.BT_Button()
        Me.dte243MEN030F010 = New XCM.BT_Date()
        Me.lbl242MEN030F010 = New System.Windows.Forms.Label()
        Me.lbl241MEN030F010 = New System.Windows.Forms.Label()
        Me.cmb240MEN030F010 = New XCM.BT_MultiComboBox()
        Me.lbl239MEN030F010 = New System.Windows.Forms.Label()
        Me.pnl254MEN030F010 = New System.Windows.Forms.Panel()
        Me.lbl255MEN030F010 = New System.Windows.Forms.Label()
        Me.pnl001MEN000F040.SuspendLayout()
        Me.pnl018MEN000F040.SuspendLayout()
        Me.pnl019MEN000F040.SuspendLayout()
        Me.pnl020MEN000F040.SuspendLayout()
        Me.pnl026MEN000F040.SuspendLayout()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp253MEN030F010.SuspendLayout()
        Me.grp013MEN030F010.SuspendLayout()
        Me.pnl016MEN030F010.SuspendLayout()
        Me.pnl014MEN030F010.SuspendLayout()
        Me.grp023MEN030F010.SuspendLayout()
        Me.grp050MEN030F010.SuspendLayout()
        Me.grp071MEN030F010.SuspendLayout()
        Me.grp077MEN030F010.SuspendLayout()
        Me.grp084MEN030F010.SuspendLayout()
        Me.grp092MEN030F010.SuspendLayout()
        Me.grp099MEN030F010.SuspendLayout()
        Me.grp103MEN030F010.SuspendLayout()
        Me.tab123MEN030F010.SuspendLayout()
        Me.tpg124MEN030F010.SuspendLayout()
        Me.tpg128MEN030F010.SuspendLayout()
        Me.grp133MEN030F010.SuspendLayout()
        Me.grp143MEN030F010.SuspendLayout()
        Me.tpg152MEN030F010.SuspendLayout()
        Me.grp176MEN030F010.SuspendLayout()
        Me.grp153MEN030F010.SuspendLayout()
        Me.tpg199MEN030F010.SuspendLayout()
        CType(Me.dgv236MEN030F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv237MEN030F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grp238MEN030F010.SuspendLayout()
        Me.pnl254MEN030F010.SuspendLayout()
        Me.SuspendLayout()
        '
        'btn010MEN000F040
        '
        Me.btn010MEN000F040.Text = "病名<8>(SF1)"
        '
        'btn011MEN000F040
        '
        Me.btn011MEN000F040.Text = "手術<1>(SF2)"
        '
        'btn012MEN000F040
        '
        Me.btn012MEN000F040.Text = "処置<0>(SF3)"
        '
        'btn013MEN000F040
        '
        Me.btn013MEN000F040.Text = "検査<0>(SF4)"
        '
        'btn014MEN000F040
        '
        Me.btn014MEN000F040.Text = "補１/無(SF5)"
        '
        'btn015MEN000F040
        '
        Me.btn015MEN000F040.Text = "補２/無(SF6)"
        '
        'btn016MEN000F040
        '
        Me.btn016MEN000F040.Text = "分娩/無(SF7)"
        '
        'btn017MEN000F040
        '
        Me.btn017MEN000F040.Text = "救命<0>(SF8)"
        '
        'pnl018MEN000F040
        '
        Me.pnl018MEN000F040.Visible = False
        '
        'pnl019MEN000F040
        '
        Me.pnl019MEN000F040.Visible = False
        '
        'pnl020MEN000F040
        '
        Me.pnl020MEN000F040.Visible = False
        '
        'cmb022MEN000F040
        '
        Me.cmb022MEN000F040.Size = New System.Drawing.Size(120, 23)
        '
        'cmb024MEN000F040
        '
        Me.cmb024MEN000F040.Size = New System.Drawing.Size(120, 23)
        '
        'btn025MEN000F040
        '
        Me.btn025MEN000F040.Location = New System.Drawing.Point(364, 6)
        '
        'pnl026MEN000F040
        '
        Me.pnl026MEN000F040.Location = New System.Drawing.Point(2021, 118)
        Me.pnl026MEN000F040.Visible = False
        '
        'lbl004MEN000F030
        '
        Me.lbl004MEN000F030.Visible = False
        '
        'lbl005MEN000F030
        '
        Me.lbl005MEN000F030.Visible = False
        '
        'lbl006MEN000F030
        '
        Me.lbl006MEN000F030.Visible = False
        '
        'lbl007MEN000F030
        '
        Me.lbl007MEN000F030.Visible = False
        '
        'lbl008MEN000F030
        '
        Me.lbl008MEN000F030.Visible = False
        '
        'lbl009MEN000F030
        '
        Me.lbl009MEN000F030.Visible = False
        '
        'lbl010MEN000F030
        '
        Me.lbl010MEN000F030.Visible = False
        '
        'lbl011MEN000F030
        '
        Me.lbl011MEN000F030.Visible = False
        '
        'lbl012MEN000F030
        '
        Me.lbl012MEN000F030.Visible = False
        '
        'lbl013MEN000F030
        '
        Me.lbl013MEN000F030.Visible = False
        '
        'lbl014MEN000F030
        '
        Me.lbl014MEN000F030.Visible = False
        '
        'lbl015MEN000F030
        '
        Me.lbl015MEN000F030.Visible = False
        '
        'pnl001MEN000F020
        '
        Me.pnl001MEN000F020.Size = New System.Drawing.Size(349, 75)
        '
        'lbl003MEN000F020
        '
        Me.lbl003MEN000F020.Location = New System.Drawing.Point(8, 28)
        Me.lbl003MEN000F020.Size = New System.Drawing.Size(201, 16)
        Me.lbl003MEN000F020.Visible = True
        '
        'lbl004MEN000F020
        '
        Me.lbl004MEN000F020.Location = New System.Drawing.Point(8, 44)
        Me.lbl004MEN000F020.Text = "ああああ　あああ"
        '
        'lbl005MEN000F020
        '
        Me.lbl005MEN000F020.Location = New System.Drawing.Point(267, 24)
        '
        'lbl006MEN000F020
        '
        Me.lbl006MEN000F020.Location = New System.Drawing.Point(198, 46)
        '
        'lbl007MEN000F020
        '
        Me.lbl007MEN000F020.Location = New System.Drawing.Point(318, 45)
        '
        'pnl008MEN000F020
        '
        Me.pnl008MEN000F020.Location = New System.Drawing.Point(1384, 31)
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(1152, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Text = "科 歴"
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(2073, 174)
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(2105, 174)
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Location = New System.Drawing.Point(1982, 174)
        '
        'btn018MEN000F010
        '
        Me.btn018MEN000F010.Text = "歴選択" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(F12)"
        '
        'grp253MEN030F010
        '
        Me.grp253MEN030F010.Controls.Add(Me.txt010MEN030F010)
        Me.grp253MEN030F010.Controls.Add(Me.lbl009MEN030F010)
        Me.grp253MEN030F010.Controls.Add(Me.txt008MEN030F010)
        Me.grp253MEN030F010.Controls.Add(Me.lbl007MEN030F010)
        Me.grp253MEN030F010.Controls.Add(Me.lbl006MEN030F010)
        Me.grp253MEN030F010.Controls.Add(Me.cmb005MEN030F010)
        Me.grp253MEN030F010.Controls.Add(Me.lbl004MEN030F010)
        Me.grp253MEN030F010.Controls.Add(Me.msk003MEN030F010)
        Me.grp253MEN030F010.Controls.Add(Me.btn002MEN030F010)
        Me.grp253MEN030F010.Controls.Add(Me.btn001MEN030F010)
        Me.grp253MEN030F010.Location = New System.Drawing.Point(351, 50)
        Me.grp253MEN030F010.Name = "grp253MEN030F010"
        Me.grp253MEN030F010.Size = New System.Drawing.Size(508, 82)
        Me.grp253MEN030F010.TabIndex = 0
        Me.grp253MEN030F010.TabStop = False
        '
        'txt010MEN030F010
        '
        Me.txt010MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt010MEN030F010.Location = New System.Drawing.Point(192, 10)
        Me.txt010MEN030F010.MaxLength = 15
        Me.txt010MEN030F010.Name = "txt010MEN030F010"
        Me.txt010MEN030F010.Size = New System.Drawing.Size(126, 22)
        Me.txt010MEN030F010.TabIndex = 9
        '
        'lbl009MEN030F010
        '
        Me.lbl009MEN030F010.AutoSize = True
        Me.lbl009MEN030F010.Location = New System.Drawing.Point(159, 13)
        Me.lbl009MEN030F010.Name = "lbl009MEN030F010"
        Me.lbl009MEN030F010.Size = New System.Drawing.Size(31, 15)
        Me.lbl009MEN030F010.TabIndex = 8
        Me.lbl009MEN030F010.Text = "TEL"
        '
        'txt008MEN030F010
        '
        Me.txt008MEN030F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt008MEN030F010.Location = New System.Drawing.Point(70, 57)
        Me.txt008MEN030F010.MaxLength = 80
        Me.txt008MEN030F010.Name = "txt008MEN030F010"
        Me.txt008MEN030F010.Size = New System.Drawing.Size(432, 22)
        Me.txt008MEN030F010.TabIndex = 7
        '
        'lbl007MEN030F010
        '
        Me.lbl007MEN030F010.Location = New System.Drawing.Point(6, 60)
        Me.lbl007MEN030F010.Name = "lbl007MEN030F010"
        Me.lbl007MEN030F010.Size = New System.Drawing.Size(59, 15)
        Me.lbl007MEN030F010.TabIndex = 6
        Me.lbl007MEN030F010.Text = "住　所"
        '
        'lbl006MEN030F010
        '
        Me.lbl006MEN030F010.AutoEllipsis = True
        Me.lbl006MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl006MEN030F010.Location = New System.Drawing.Point(194, 34)
        Me.lbl006MEN030F010.Name = "lbl006MEN030F010"
        Me.lbl006MEN030F010.Size = New System.Drawing.Size(215, 20)
        Me.lbl006MEN030F010.TabIndex = 5
        Me.lbl006MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb005MEN030F010
        '
        Me.cmb005MEN030F010.ColWidths = New String() {"11", "30"}
        Me.cmb005MEN030F010.DisplayMember = "AREA_CD"
        Me.cmb005MEN030F010.DisplayMemberEx = "AREA_NM"
        Me.cmb005MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb005MEN030F010.DropDownWidth = 335
        Me.cmb005MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb005MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb005MEN030F010.LinkControl = "lbl006MEN030F010"
        Me.cmb005MEN030F010.Location = New System.Drawing.Point(70, 33)
        Me.cmb005MEN030F010.MaxLength = 11
        Me.cmb005MEN030F010.Name = "cmb005MEN030F010"
        Me.cmb005MEN030F010.Size = New System.Drawing.Size(121, 23)
        Me.cmb005MEN030F010.TabIndex = 4
        Me.cmb005MEN030F010.ValueMember = "AREA_CD"
        '
        'lbl004MEN030F010
        '
        Me.lbl004MEN030F010.Location = New System.Drawing.Point(6, 37)
        Me.lbl004MEN030F010.Name = "lbl004MEN030F010"
        Me.lbl004MEN030F010.Size = New System.Drawing.Size(59, 15)
        Me.lbl004MEN030F010.TabIndex = 3
        Me.lbl004MEN030F010.Text = "診療圏"
        '
        'msk003MEN030F010
        '
        Me.msk003MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk003MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk003MEN030F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk003MEN030F010.Location = New System.Drawing.Point(70, 10)
        Me.msk003MEN030F010.Mask = "000-0000"
        Me.msk003MEN030F010.MaskMode = XCM.BT_Mask.Enm_MaskMode.Phone
        Me.msk003MEN030F010.Name = "msk003MEN030F010"
        Me.msk003MEN030F010.ResetOnSpace = False
        Me.msk003MEN030F010.Size = New System.Drawing.Size(75, 22)
        Me.msk003MEN030F010.TabIndex = 2
        '
        'btn002MEN030F010
        '
        Me.btn002MEN030F010.ButtonText = "〒"
        Me.btn002MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn002MEN030F010.Location = New System.Drawing.Point(39, 9)
        Me.btn002MEN030F010.Name = "btn002MEN030F010"
        Me.btn002MEN030F010.Padding = New System.Windows.Forms.Padding(2, 0, 0, 0)
        Me.btn002MEN030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn002MEN030F010.TabIndex = 1
        Me.btn002MEN030F010.TabStop = False
        '
        'btn001MEN030F010
        '
        Me.btn001MEN030F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn001MEN030F010.Location = New System.Drawing.Point(14, 9)
        Me.btn001MEN030F010.Name = "btn001MEN030F010"
        Me.btn001MEN030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn001MEN030F010.TabIndex = 0
        Me.btn001MEN030F010.TabStop = False
        Me.btn001MEN030F010.UseVisualStyleBackColor = True
        '
        'lbl011MEN030F010
        '
        Me.lbl011MEN030F010.Location = New System.Drawing.Point(948, 133)
        Me.lbl011MEN030F010.Name = "lbl011MEN030F010"
        Me.lbl011MEN030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl011MEN030F010.TabIndex = 10
        Me.lbl011MEN030F010.Text = "病歴番号"
        '
        'msk012MEN030F010
        '
        Me.msk012MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.msk012MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.msk012MEN030F010.InsertKeyMode = System.Windows.Forms.InsertKeyMode.Overwrite
        Me.msk012MEN030F010.Location = New System.Drawing.Point(1025, 130)
        Me.msk012MEN030F010.Mask = "CCCCCCCCCC"
        Me.msk012MEN030F010.MaskMode = XCM.BT_Mask.Enm_MaskMode.CHR10
        Me.msk012MEN030F010.Name = "msk012MEN030F010"
        Me.msk012MEN030F010.Size = New System.Drawing.Size(87, 22)
        Me.msk012MEN030F010.TabIndex = 11
        '
        'grp013MEN030F010
        '
        Me.grp013MEN030F010.Controls.Add(Me.pnl016MEN030F010)
        Me.grp013MEN030F010.Controls.Add(Me.pnl014MEN030F010)
        Me.grp013MEN030F010.Location = New System.Drawing.Point(942, 49)
        Me.grp013MEN030F010.Name = "grp013MEN030F010"
        Me.grp013MEN030F010.Size = New System.Drawing.Size(204, 73)
        Me.grp013MEN030F010.TabIndex = 12
        Me.grp013MEN030F010.TabStop = False
        '
        'pnl016MEN030F010
        '
        Me.pnl016MEN030F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl016MEN030F010.Controls.Add(Me.chk019MEN030F010)
        Me.pnl016MEN030F010.Controls.Add(Me.chk018MEN030F010)
        Me.pnl016MEN030F010.Controls.Add(Me.chk017MEN030F010)
        Me.pnl016MEN030F010.Location = New System.Drawing.Point(4, 41)
        Me.pnl016MEN030F010.Name = "pnl016MEN030F010"
        Me.pnl016MEN030F010.Size = New System.Drawing.Size(197, 28)
        Me.pnl016MEN030F010.TabIndex = 1
        '
        'chk019MEN030F010
        '
        Me.chk019MEN030F010.LinkControls = New String(-1) {}
        Me.chk019MEN030F010.Location = New System.Drawing.Point(135, 4)
        Me.chk019MEN030F010.Name = "chk019MEN030F010"
        Me.chk019MEN030F010.Size = New System.Drawing.Size(60, 19)
        Me.chk019MEN030F010.TabIndex = 2
        Me.chk019MEN030F010.TabStop = False
        Me.chk019MEN030F010.Text = "退院"
        Me.chk019MEN030F010.UseVisualStyleBackColor = True
        '
        'chk018MEN030F010
        '
        Me.chk018MEN030F010.LinkControls = New String(-1) {}
        Me.chk018MEN030F010.Location = New System.Drawing.Point(70, 4)
        Me.chk018MEN030F010.Name = "chk018MEN030F010"
        Me.chk018MEN030F010.Size = New System.Drawing.Size(60, 19)
        Me.chk018MEN030F010.TabIndex = 1
        Me.chk018MEN030F010.TabStop = False
        Me.chk018MEN030F010.Text = "主科"
        Me.chk018MEN030F010.UseVisualStyleBackColor = True
        '
        'chk017MEN030F010
        '
        Me.chk017MEN030F010.CanInput = False
        Me.chk017MEN030F010.LinkControls = New String(-1) {}
        Me.chk017MEN030F010.Location = New System.Drawing.Point(7, 4)
        Me.chk017MEN030F010.Name = "chk017MEN030F010"
        Me.chk017MEN030F010.Size = New System.Drawing.Size(60, 19)
        Me.chk017MEN030F010.TabIndex = 0
        Me.chk017MEN030F010.TabStop = False
        Me.chk017MEN030F010.Text = CST_HOSPITAL
        Me.chk017MEN030F010.UseVisualStyleBackColor = True
        '
        'pnl014MEN030F010
        '
        Me.pnl014MEN030F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnl014MEN030F010.Controls.Add(Me.chk015MEN030F010)
        Me.pnl014MEN030F010.Location = New System.Drawing.Point(79, 11)
        Me.pnl014MEN030F010.Name = "pnl014MEN030F010"
        Me.pnl014MEN030F010.Size = New System.Drawing.Size(122, 28)
        Me.pnl014MEN030F010.TabIndex = 0
        '
        'chk015MEN030F010
        '
        Me.chk015MEN030F010.LinkControls = New String(-1) {}
        Me.chk015MEN030F010.Location = New System.Drawing.Point(7, 3)
        Me.chk015MEN030F010.Name = "chk015MEN030F010"
        Me.chk015MEN030F010.Size = New System.Drawing.Size(111, 19)
        Me.chk015MEN030F010.TabIndex = 0
        Me.chk015MEN030F010.TabStop = False
        Me.chk015MEN030F010.Text = "統計対象外"
        Me.chk015MEN030F010.UseVisualStyleBackColor = True
        '
        'lbl020MEN030F010
        '
        Me.lbl020MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl020MEN030F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl020MEN030F010.Location = New System.Drawing.Point(13, 136)
        Me.lbl020MEN030F010.Name = "lbl020MEN030F010"
        Me.lbl020MEN030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl020MEN030F010.TabIndex = 13
        Me.lbl020MEN030F010.Text = "診療科"
        Me.lbl020MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmb021MEN030F010
        '
        Me.cmb021MEN030F010.ColWidths = New String() {"2", "16"}
        Me.cmb021MEN030F010.ComboTbl = XCM.BT_MultiComboBox.Enum_ComboTbl.DeptTable
        Me.cmb021MEN030F010.DisplayMember = "DEPT_CD"
        Me.cmb021MEN030F010.DisplayMemberEx = "DEPT_NM"
        Me.cmb021MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb021MEN030F010.DropDownWidth = 157
        Me.cmb021MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb021MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb021MEN030F010.LinkControl = "lbl022MEN030F010"
        Me.cmb021MEN030F010.Location = New System.Drawing.Point(86, 133)
        Me.cmb021MEN030F010.MaxLength = 2
        Me.cmb021MEN030F010.Name = "cmb021MEN030F010"
        Me.cmb021MEN030F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb021MEN030F010.TabIndex = 14
        Me.cmb021MEN030F010.ValueMember = "DEPT_CD"
        '
        'lbl022MEN030F010
        '
        Me.lbl022MEN030F010.AutoEllipsis = True
        Me.lbl022MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl022MEN030F010.Location = New System.Drawing.Point(133, 134)
        Me.lbl022MEN030F010.Name = "lbl022MEN030F010"
        Me.lbl022MEN030F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl022MEN030F010.TabIndex = 15
        Me.lbl022MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grp023MEN030F010
        '
        Me.grp023MEN030F010.Controls.Add(Me.lbl049MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.cmb048MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.lbl047MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.lbl046MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.cmb045MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.lbl044MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.chk043MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.lbl042MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.cmb041MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.lbl040MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.lbl039MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.lbl038MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.cmb037MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.lbl036MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.lbl035MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.lbl034MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.lbl033MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.lbl032MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.lbl031MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.lbl030MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.lbl029MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.lbl028MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.msk027MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.lbl026MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.dte025MEN030F010)
        Me.grp023MEN030F010.Controls.Add(Me.lbl024MEN030F010)
        Me.grp023MEN030F010.Location = New System.Drawing.Point(6, 149)
        Me.grp023MEN030F010.Name = "grp023MEN030F010"
        Me.grp023MEN030F010.Size = New System.Drawing.Size(345, 164)
        Me.grp023MEN030F010.TabIndex = 16
        Me.grp023MEN030F010.TabStop = False
        '
        'lbl049MEN030F010
        '
        Me.lbl049MEN030F010.AutoEllipsis = True
        Me.lbl049MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl049MEN030F010.Location = New System.Drawing.Point(127, 134)
        Me.lbl049MEN030F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl049MEN030F010.Name = "lbl049MEN030F010"
        Me.lbl049MEN030F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl049MEN030F010.TabIndex = 25
        Me.lbl049MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb048MEN030F010
        '
        Me.cmb048MEN030F010.ColWidths = New String() {"2", "20"}
        Me.cmb048MEN030F010.DisplayMember = "HSP_AIM_CD"
        Me.cmb048MEN030F010.DisplayMemberEx = "HSP_AIM_NM"
        Me.cmb048MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb048MEN030F010.DropDownWidth = 188
        Me.cmb048MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb048MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb048MEN030F010.LinkControl = "lbl049MEN030F010"
        Me.cmb048MEN030F010.Location = New System.Drawing.Point(80, 133)
        Me.cmb048MEN030F010.MaxLength = 2
        Me.cmb048MEN030F010.Name = "cmb048MEN030F010"
        Me.cmb048MEN030F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb048MEN030F010.TabIndex = 24
        Me.cmb048MEN030F010.ValueMember = "HSP_AIM_CD"
        '
        'lbl047MEN030F010
        '
        Me.lbl047MEN030F010.Location = New System.Drawing.Point(7, 137)
        Me.lbl047MEN030F010.Name = "lbl047MEN030F010"
        Me.lbl047MEN030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl047MEN030F010.TabIndex = 23
        Me.lbl047MEN030F010.Text = "入院目的"
        '
        'lbl046MEN030F010
        '
        Me.lbl046MEN030F010.AutoEllipsis = True
        Me.lbl046MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl046MEN030F010.Location = New System.Drawing.Point(127, 109)
        Me.lbl046MEN030F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl046MEN030F010.Name = "lbl046MEN030F010"
        Me.lbl046MEN030F010.Size = New System.Drawing.Size(39, 20)
        Me.lbl046MEN030F010.TabIndex = 22
        Me.lbl046MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb045MEN030F010
        '
        Me.cmb045MEN030F010.ColWidths = New String() {"1", "4"}
        Me.cmb045MEN030F010.DisplayMember = "CHK_CD"
        Me.cmb045MEN030F010.DisplayMemberEx = "CHK_NM"
        Me.cmb045MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb045MEN030F010.DropDownWidth = 57
        Me.cmb045MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb045MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb045MEN030F010.LinkControl = "lbl046MEN030F010"
        Me.cmb045MEN030F010.Location = New System.Drawing.Point(80, 108)
        Me.cmb045MEN030F010.MaxLength = 1
        Me.cmb045MEN030F010.Name = "cmb045MEN030F010"
        Me.cmb045MEN030F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb045MEN030F010.TabIndex = 21
        Me.cmb045MEN030F010.ValueMember = "CHK_CD"
        '
        'lbl044MEN030F010
        '
        Me.lbl044MEN030F010.Location = New System.Drawing.Point(7, 112)
        Me.lbl044MEN030F010.Name = "lbl044MEN030F010"
        Me.lbl044MEN030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl044MEN030F010.TabIndex = 20
        Me.lbl044MEN030F010.Text = "救急車"
        Me.lbl044MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chk043MEN030F010
        '
        Me.chk043MEN030F010.Checked = True
        Me.chk043MEN030F010.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chk043MEN030F010.LinkControls = New String(-1) {}
        Me.chk043MEN030F010.Location = New System.Drawing.Point(235, 86)
        Me.chk043MEN030F010.Name = "chk043MEN030F010"
        Me.chk043MEN030F010.Size = New System.Drawing.Size(74, 19)
        Me.chk043MEN030F010.TabIndex = 19
        Me.chk043MEN030F010.Text = "時間外"
        Me.chk043MEN030F010.UseVisualStyleBackColor = True
        '
        'lbl042MEN030F010
        '
        Me.lbl042MEN030F010.AutoEllipsis = True
        Me.lbl042MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl042MEN030F010.Location = New System.Drawing.Point(127, 84)
        Me.lbl042MEN030F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl042MEN030F010.Name = "lbl042MEN030F010"
        Me.lbl042MEN030F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl042MEN030F010.TabIndex = 18
        Me.lbl042MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb041MEN030F010
        '
        Me.cmb041MEN030F010.ColWidths = New String() {"2", "10"}
        Me.cmb041MEN030F010.DisplayMember = "PLAN_EMERGENCY_CD"
        Me.cmb041MEN030F010.DisplayMemberEx = "PLAN_EMERGENCY_NM"
        Me.cmb041MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb041MEN030F010.DropDownWidth = 111
        Me.cmb041MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb041MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb041MEN030F010.LinkControl = "lbl042MEN030F010"
        Me.cmb041MEN030F010.Location = New System.Drawing.Point(80, 83)
        Me.cmb041MEN030F010.MaxLength = 2
        Me.cmb041MEN030F010.Name = "cmb041MEN030F010"
        Me.cmb041MEN030F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb041MEN030F010.TabIndex = 17
        Me.cmb041MEN030F010.ValueMember = "PLAN_EMERGENCY_CD"
        '
        'lbl040MEN030F010
        '
        Me.lbl040MEN030F010.Location = New System.Drawing.Point(7, 87)
        Me.lbl040MEN030F010.Name = "lbl040MEN030F010"
        Me.lbl040MEN030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl040MEN030F010.TabIndex = 16
        Me.lbl040MEN030F010.Text = "予定緊急"
        '
        'lbl039MEN030F010
        '
        Me.lbl039MEN030F010.AutoEllipsis = True
        Me.lbl039MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl039MEN030F010.Location = New System.Drawing.Point(281, 59)
        Me.lbl039MEN030F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl039MEN030F010.Name = "lbl039MEN030F010"
        Me.lbl039MEN030F010.Size = New System.Drawing.Size(55, 20)
        Me.lbl039MEN030F010.TabIndex = 15
        Me.lbl039MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl038MEN030F010
        '
        Me.lbl038MEN030F010.AutoEllipsis = True
        Me.lbl038MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl038MEN030F010.Location = New System.Drawing.Point(127, 59)
        Me.lbl038MEN030F010.Margin = New System.Windows.Forms.Padding(0)
        Me.lbl038MEN030F010.Name = "lbl038MEN030F010"
        Me.lbl038MEN030F010.Size = New System.Drawing.Size(151, 20)
        Me.lbl038MEN030F010.TabIndex = 14
        Me.lbl038MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb037MEN030F010
        '
        Me.cmb037MEN030F010.ColWidths = New String() {"2", "20"}
        Me.cmb037MEN030F010.ComboTbl = XCM.BT_MultiComboBox.Enum_ComboTbl.HSP_CNL
        Me.cmb037MEN030F010.DisplayMember = "HSP_CNL_CD"
        Me.cmb037MEN030F010.DisplayMemberEx = "HSP_CNL_NM"
        Me.cmb037MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb037MEN030F010.DropDownWidth = 188
        Me.cmb037MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb037MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb037MEN030F010.LinkControl = "lbl038MEN030F010"
        Me.cmb037MEN030F010.Location = New System.Drawing.Point(80, 58)
        Me.cmb037MEN030F010.MaxLength = 2
        Me.cmb037MEN030F010.Name = "cmb037MEN030F010"
        Me.cmb037MEN030F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb037MEN030F010.TabIndex = 13
        Me.cmb037MEN030F010.ValueMember = "HSP_CNL_CD"
        '
        'lbl036MEN030F010
        '
        Me.lbl036MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl036MEN030F010.ForeColor = System.Drawing.Color.Blue
        Me.lbl036MEN030F010.Location = New System.Drawing.Point(7, 62)
        Me.lbl036MEN030F010.Name = "lbl036MEN030F010"
        Me.lbl036MEN030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl036MEN030F010.TabIndex = 12
        Me.lbl036MEN030F010.Text = "経  路"
        Me.lbl036MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl035MEN030F010
        '
        Me.lbl035MEN030F010.AutoSize = True
        Me.lbl035MEN030F010.Location = New System.Drawing.Point(277, 38)
        Me.lbl035MEN030F010.Name = "lbl035MEN030F010"
        Me.lbl035MEN030F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl035MEN030F010.TabIndex = 11
        Me.lbl035MEN030F010.Text = ")"
        '
        'lbl034MEN030F010
        '
        Me.lbl034MEN030F010.AutoEllipsis = True
        Me.lbl034MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl034MEN030F010.Location = New System.Drawing.Point(240, 35)
        Me.lbl034MEN030F010.Name = "lbl034MEN030F010"
        Me.lbl034MEN030F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl034MEN030F010.TabIndex = 10
        Me.lbl034MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl033MEN030F010
        '
        Me.lbl033MEN030F010.AutoSize = True
        Me.lbl033MEN030F010.Location = New System.Drawing.Point(222, 38)
        Me.lbl033MEN030F010.Name = "lbl033MEN030F010"
        Me.lbl033MEN030F010.Size = New System.Drawing.Size(15, 15)
        Me.lbl033MEN030F010.TabIndex = 9
        Me.lbl033MEN030F010.Text = "("
        '
        'lbl032MEN030F010
        '
        Me.lbl032MEN030F010.AutoSize = True
        Me.lbl032MEN030F010.Location = New System.Drawing.Point(180, 38)
        Me.lbl032MEN030F010.Name = "lbl032MEN030F010"
        Me.lbl032MEN030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl032MEN030F010.TabIndex = 8
        Me.lbl032MEN030F010.Text = "ヶ月"
        '
        'lbl031MEN030F010
        '
        Me.lbl031MEN030F010.AutoEllipsis = True
        Me.lbl031MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl031MEN030F010.Location = New System.Drawing.Point(143, 35)
        Me.lbl031MEN030F010.Name = "lbl031MEN030F010"
        Me.lbl031MEN030F010.Size = New System.Drawing.Size(34, 20)
        Me.lbl031MEN030F010.TabIndex = 7
        Me.lbl031MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl030MEN030F010
        '
        Me.lbl030MEN030F010.AutoSize = True
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub
End Class
