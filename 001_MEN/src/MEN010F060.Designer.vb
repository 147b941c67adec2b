Partial Class MEN010F060
    Inherits MEN.MEN000F020

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lbl001MEN010F060 = New System.Windows.Forms.Label()
        Me.lbl002MEN010F060 = New System.Windows.Forms.Label()
        Me.btn003MEN010F060 = New System.Windows.Forms.Button()
        Me.btn004MEN010F060 = New System.Windows.Forms.Button()
        Me.lbl005MEN010F060 = New System.Windows.Forms.Label()
        Me.lbl006MEN010F060 = New System.Windows.Forms.Label()
        Me.lbl007MEN010F060 = New System.Windows.Forms.Label()
        Me.lbl008MEN010F060 = New System.Windows.Forms.Label()
        Me.lbl009MEN010F060 = New System.Windows.Forms.Label()
        Me.lbl010MEN010F060 = New System.Windows.Forms.Label()
        Me.lbl011MEN010F060 = New System.Windows.Forms.Label()
        Me.lbl012MEN010F060 = New System.Windows.Forms.Label()
        Me.lbl013MEN010F060 = New System.Windows.Forms.Label()
        Me.lbl014MEN010F060 = New System.Windows.Forms.Label()
        Me.lbl015MEN010F060 = New System.Windows.Forms.Label()
        Me.lbl016MEN010F060 = New System.Windows.Forms.Label()
        Me.tab017MEN010F060 = New System.Windows.Forms.TabControl()
        Me.tpg018MEN010F060 = New System.Windows.Forms.TabPage()
        Me.btn043MEN010F060 = New System.Windows.Forms.Button()
        Me.lbl042MEN010F060 = New System.Windows.Forms.Label()
        Me.chk041MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl040MEN010F060 = New System.Windows.Forms.Label()
        Me.chk039MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl038MEN010F060 = New System.Windows.Forms.Label()
        Me.chk037MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl036MEN010F060 = New System.Windows.Forms.Label()
        Me.chk035MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.chk034MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl033MEN010F060 = New System.Windows.Forms.Label()
        Me.chk032MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl031MEN010F060 = New System.Windows.Forms.Label()
        Me.chk030MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl029MEN010F060 = New System.Windows.Forms.Label()
        Me.chk028MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.chk027MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.btn026MEN010F060 = New System.Windows.Forms.Button()
        Me.lbl025MEN010F060 = New System.Windows.Forms.Label()
        Me.chk024MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl023MEN010F060 = New System.Windows.Forms.Label()
        Me.chk022MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl021MEN010F060 = New System.Windows.Forms.Label()
        Me.chk020MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.chk019MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.tpg044MEN010F060 = New System.Windows.Forms.TabPage()
        Me.btn057MEN010F060 = New System.Windows.Forms.Button()
        Me.lbl056MEN010F060 = New System.Windows.Forms.Label()
        Me.chk055MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl054MEN010F060 = New System.Windows.Forms.Label()
        Me.chk053MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl052MEN010F060 = New System.Windows.Forms.Label()
        Me.chk051MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.btn050MEN010F060 = New System.Windows.Forms.Button()
        Me.lbl049MEN010F060 = New System.Windows.Forms.Label()
        Me.chk048MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl047MEN010F060 = New System.Windows.Forms.Label()
        Me.chk046MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.chk045MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.tpg058MEN010F060 = New System.Windows.Forms.TabPage()
        Me.lbl201MEN010F060 = New System.Windows.Forms.Label()
        Me.chk200MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.btn092MEN010F060 = New System.Windows.Forms.Button()
        Me.lbl091MEN010F060 = New System.Windows.Forms.Label()
        Me.chk090MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.btn089MEN010F060 = New System.Windows.Forms.Button()
        Me.lbl088MEN010F060 = New System.Windows.Forms.Label()
        Me.chk087MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.btn086MEN010F060 = New System.Windows.Forms.Button()
        Me.lbl085MEN010F060 = New System.Windows.Forms.Label()
        Me.chk084MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl083MEN010F060 = New System.Windows.Forms.Label()
        Me.chk082MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl081MEN010F060 = New System.Windows.Forms.Label()
        Me.chk080MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl079MEN010F060 = New System.Windows.Forms.Label()
        Me.chk078MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl077MEN010F060 = New System.Windows.Forms.Label()
        Me.chk076MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl075MEN010F060 = New System.Windows.Forms.Label()
        Me.chk074MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl073MEN010F060 = New System.Windows.Forms.Label()
        Me.chk072MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl071MEN010F060 = New System.Windows.Forms.Label()
        Me.chk070MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl069MEN010F060 = New System.Windows.Forms.Label()
        Me.chk068MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl067MEN010F060 = New System.Windows.Forms.Label()
        Me.chk066MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl065MEN010F060 = New System.Windows.Forms.Label()
        Me.chk064MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl063MEN010F060 = New System.Windows.Forms.Label()
        Me.chk062MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl061MEN010F060 = New System.Windows.Forms.Label()
        Me.chk060MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.chk059MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.tpg093MEN010F060 = New System.Windows.Forms.TabPage()
        Me.btn109MEN010F060 = New System.Windows.Forms.Button()
        Me.lbl108MEN010F060 = New System.Windows.Forms.Label()
        Me.chk107MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl106MEN010F060 = New System.Windows.Forms.Label()
        Me.chk105MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl104MEN010F060 = New System.Windows.Forms.Label()
        Me.chk103MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl102MEN010F060 = New System.Windows.Forms.Label()
        Me.chk101MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl100MEN010F060 = New System.Windows.Forms.Label()
        Me.chk099MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl098MEN010F060 = New System.Windows.Forms.Label()
        Me.chk097MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl096MEN010F060 = New System.Windows.Forms.Label()
        Me.chk095MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.chk094MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.tpg110MEN010F060 = New System.Windows.Forms.TabPage()
        Me.lbl205MEN010F060 = New System.Windows.Forms.Label()
        Me.chk204MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl203MEN010F060 = New System.Windows.Forms.Label()
        Me.chk202MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.btn123MEN010F060 = New System.Windows.Forms.Button()
        Me.lbl122MEN010F060 = New System.Windows.Forms.Label()
        Me.chk121MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.btn120MEN010F060 = New System.Windows.Forms.Button()
        Me.lbl119MEN010F060 = New System.Windows.Forms.Label()
        Me.chk118MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl117MEN010F060 = New System.Windows.Forms.Label()
        Me.chk116MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl115MEN010F060 = New System.Windows.Forms.Label()
        Me.chk114MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl113MEN010F060 = New System.Windows.Forms.Label()
        Me.chk112MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.chk111MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.tpg124MEN010F060 = New System.Windows.Forms.TabPage()
        Me.btn134MEN010F060 = New System.Windows.Forms.Button()
        Me.lbl133MEN010F060 = New System.Windows.Forms.Label()
        Me.chk132MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl131MEN010F060 = New System.Windows.Forms.Label()
        Me.chk130MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl129MEN010F060 = New System.Windows.Forms.Label()
        Me.chk128MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl127MEN010F060 = New System.Windows.Forms.Label()
        Me.chk126MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.chk125MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.tpg135MEN010F060 = New System.Windows.Forms.TabPage()
        Me.btn145MEN010F060 = New System.Windows.Forms.Button()
        Me.lbl144MEN010F060 = New System.Windows.Forms.Label()
        Me.chk143MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl142MEN010F060 = New System.Windows.Forms.Label()
        Me.chk141MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl140MEN010F060 = New System.Windows.Forms.Label()
        Me.chk139MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl138MEN010F060 = New System.Windows.Forms.Label()
        Me.chk137MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.chk136MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.tpg146MEN010F060 = New System.Windows.Forms.TabPage()
        Me.btn156MEN010F060 = New System.Windows.Forms.Button()
        Me.lbl155MEN010F060 = New System.Windows.Forms.Label()
        Me.chk154MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl153MEN010F060 = New System.Windows.Forms.Label()
        Me.chk152MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl151MEN010F060 = New System.Windows.Forms.Label()
        Me.chk150MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl149MEN010F060 = New System.Windows.Forms.Label()
        Me.chk148MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.chk147MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.tpg157MEN010F060 = New System.Windows.Forms.TabPage()
        Me.lbl175MEN010F060 = New System.Windows.Forms.Label()
        Me.chk174MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl173MEN010F060 = New System.Windows.Forms.Label()
        Me.chk172MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl171MEN010F060 = New System.Windows.Forms.Label()
        Me.chk170MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.chk169MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.btn168MEN010F060 = New System.Windows.Forms.Button()
        Me.lbl167MEN010F060 = New System.Windows.Forms.Label()
        Me.chk166MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.btn165MEN010F060 = New System.Windows.Forms.Button()
        Me.lbl164MEN010F060 = New System.Windows.Forms.Label()
        Me.chk163MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl162MEN010F060 = New System.Windows.Forms.Label()
        Me.chk161MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl160MEN010F060 = New System.Windows.Forms.Label()
        Me.chk159MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.chk158MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.tpg176MEN010F060 = New System.Windows.Forms.TabPage()
        Me.lbl181MEN010F060 = New System.Windows.Forms.Label()
        Me.chk180MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl179MEN010F060 = New System.Windows.Forms.Label()
        Me.chk178MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.chk177MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.tpg182MEN010F060 = New System.Windows.Forms.TabPage()
        Me.btn189MEN010F060 = New System.Windows.Forms.Button()
        Me.lbl188MEN010F060 = New System.Windows.Forms.Label()
        Me.chk187MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.btn186MEN010F060 = New System.Windows.Forms.Button()
        Me.lbl185MEN010F060 = New System.Windows.Forms.Label()
        Me.chk184MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.chk183MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.tpg190MEN010F060 = New System.Windows.Forms.TabPage()
        Me.lbl199MEN010F060 = New System.Windows.Forms.Label()
        Me.chk198MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl197MEN010F060 = New System.Windows.Forms.Label()
        Me.chk196MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl195MEN010F060 = New System.Windows.Forms.Label()
        Me.chk194MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.lbl193MEN010F060 = New System.Windows.Forms.Label()
        Me.chk192MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.chk191MEN010F060 = New System.Windows.Forms.CheckBox()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tab017MEN010F060.SuspendLayout()
        Me.tpg018MEN010F060.SuspendLayout()
        Me.tpg044MEN010F060.SuspendLayout()
        Me.tpg058MEN010F060.SuspendLayout()
        Me.tpg093MEN010F060.SuspendLayout()
        Me.tpg110MEN010F060.SuspendLayout()
        Me.tpg124MEN010F060.SuspendLayout()
        Me.tpg135MEN010F060.SuspendLayout()
        Me.tpg146MEN010F060.SuspendLayout()
        Me.tpg157MEN010F060.SuspendLayout()
        Me.tpg176MEN010F060.SuspendLayout()
        Me.tpg182MEN010F060.SuspendLayout()
        Me.tpg190MEN010F060.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnl001MEN000F020
        '
        Me.pnl001MEN000F020.Size = New System.Drawing.Size(1207, 35)
        '
        'btn002MEN000F020
        '
        Me.btn002MEN000F020.Location = New System.Drawing.Point(3, 2)
        '
        'lbl003MEN000F020
        '
        Me.lbl003MEN000F020.Location = New System.Drawing.Point(805, 5)
        Me.lbl003MEN000F020.Visible = False
        '
        'lbl004MEN000F020
        '
        Me.lbl004MEN000F020.Location = New System.Drawing.Point(133, 5)
        '
        'lbl005MEN000F020
        '
        Me.lbl005MEN000F020.Location = New System.Drawing.Point(329, 5)
        '
        'lbl006MEN000F020
        '
        Me.lbl006MEN000F020.Location = New System.Drawing.Point(388, 5)
        '
        'lbl007MEN000F020
        '
        Me.lbl007MEN000F020.Location = New System.Drawing.Point(508, 4)
        '
        'pnl008MEN000F020
        '
        Me.pnl008MEN000F020.Location = New System.Drawing.Point(584, 2)
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Controls.Add(Me.btn007MEN000F010)
        Me.pnl001MEN000F010.Controls.Add(Me.btn006MEN000F010)
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(1210, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MEN000F010.Text = "チ ェ ッ ク 処 理"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(289, 35)
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(2577, 4)
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(2577, 29)
        '
        'btn006MEN000F010
        '
        Me.btn006MEN000F010.Location = New System.Drawing.Point(755, 7)
        Me.btn006MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn006MEN000F010.Text = "全選択" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&R)"
        Me.btn006MEN000F010.Visible = True
        '
        'btn007MEN000F010
        '
        Me.btn007MEN000F010.Location = New System.Drawing.Point(846, 7)
        Me.btn007MEN000F010.Margin = New System.Windows.Forms.Padding(3, 7, 3, 3)
        Me.btn007MEN000F010.Text = "全解除" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "(&T)"
        Me.btn007MEN000F010.Visible = True
        '
        'btn008MEN000F010
        '
        Me.btn008MEN000F010.Location = New System.Drawing.Point(2517, 118)
        '
        'btn009MEN000F010
        '
        Me.btn009MEN000F010.Location = New System.Drawing.Point(2607, 118)
        '
        'btn010MEN000F010
        '
        Me.btn010MEN000F010.Location = New System.Drawing.Point(2697, 118)
        '
        'btn011MEN000F010
        '
        Me.btn011MEN000F010.Location = New System.Drawing.Point(2157, 164)
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Location = New System.Drawing.Point(2247, 164)
        '
        'btn013MEN000F010
        '
        Me.btn013MEN000F010.Location = New System.Drawing.Point(2337, 164)
        '
        'btn014MEN000F010
        '
        Me.btn014MEN000F010.Location = New System.Drawing.Point(2427, 164)
        '
        'btn015MEN000F010
        '
        Me.btn015MEN000F010.Location = New System.Drawing.Point(1027, 7)
        Me.btn015MEN000F010.Visible = True
        '
        'btn016MEN000F010
        '
        Me.btn016MEN000F010.Location = New System.Drawing.Point(2517, 164)
        '
        'btn017MEN000F010
        '
        Me.btn017MEN000F010.Location = New System.Drawing.Point(2607, 164)
        '
        'btn018MEN000F010
        '
        Me.btn018MEN000F010.Location = New System.Drawing.Point(1118, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(2697, 164)
        '
        'lbl001MEN010F060
        '
        Me.lbl001MEN010F060.Location = New System.Drawing.Point(31, 101)
        Me.lbl001MEN010F060.Name = "lbl001MEN010F060"
        Me.lbl001MEN010F060.Size = New System.Drawing.Size(71, 15)
        Me.lbl001MEN010F060.TabIndex = 1
        Me.lbl001MEN010F060.Text = "エラー数"
        '
        'lbl002MEN010F060
        '
        Me.lbl002MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl002MEN010F060.Location = New System.Drawing.Point(108, 98)
        Me.lbl002MEN010F060.Name = "lbl002MEN010F060"
        Me.lbl002MEN010F060.Size = New System.Drawing.Size(95, 21)
        Me.lbl002MEN010F060.TabIndex = 2
        Me.lbl002MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btn003MEN010F060
        '
        Me.btn003MEN010F060.BackColor = System.Drawing.SystemColors.Control
        Me.btn003MEN010F060.Location = New System.Drawing.Point(209, 96)
        Me.btn003MEN010F060.Name = "btn003MEN010F060"
        Me.btn003MEN010F060.Size = New System.Drawing.Size(24, 24)
        Me.btn003MEN010F060.TabIndex = 3
        Me.btn003MEN010F060.TabStop = False
        Me.btn003MEN010F060.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "プレビュー"
        Me.btn003MEN010F060.UseVisualStyleBackColor = True
        '
        'btn004MEN010F060
        '
        Me.btn004MEN010F060.BackColor = System.Drawing.SystemColors.Control
        Me.btn004MEN010F060.Location = New System.Drawing.Point(233, 96)
        Me.btn004MEN010F060.Name = "btn004MEN010F060"
        Me.btn004MEN010F060.Size = New System.Drawing.Size(24, 24)
        Me.btn004MEN010F060.TabIndex = 4
        Me.btn004MEN010F060.TabStop = False
        Me.btn004MEN010F060.Text = "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "印刷(&P)"
        Me.btn004MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl005MEN010F060
        '
        Me.lbl005MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl005MEN010F060.Location = New System.Drawing.Point(8, 125)
        Me.lbl005MEN010F060.Name = "lbl005MEN010F060"
        Me.lbl005MEN010F060.Size = New System.Drawing.Size(95, 21)
        Me.lbl005MEN010F060.TabIndex = 5
        Me.lbl005MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl006MEN010F060
        '
        Me.lbl006MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl006MEN010F060.Location = New System.Drawing.Point(108, 125)
        Me.lbl006MEN010F060.Name = "lbl006MEN010F060"
        Me.lbl006MEN010F060.Size = New System.Drawing.Size(95, 21)
        Me.lbl006MEN010F060.TabIndex = 6
        Me.lbl006MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl007MEN010F060
        '
        Me.lbl007MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl007MEN010F060.Location = New System.Drawing.Point(208, 125)
        Me.lbl007MEN010F060.Name = "lbl007MEN010F060"
        Me.lbl007MEN010F060.Size = New System.Drawing.Size(95, 21)
        Me.lbl007MEN010F060.TabIndex = 7
        Me.lbl007MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl008MEN010F060
        '
        Me.lbl008MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl008MEN010F060.Location = New System.Drawing.Point(308, 125)
        Me.lbl008MEN010F060.Name = "lbl008MEN010F060"
        Me.lbl008MEN010F060.Size = New System.Drawing.Size(95, 21)
        Me.lbl008MEN010F060.TabIndex = 8
        Me.lbl008MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl009MEN010F060
        '
        Me.lbl009MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl009MEN010F060.Location = New System.Drawing.Point(408, 125)
        Me.lbl009MEN010F060.Name = "lbl009MEN010F060"
        Me.lbl009MEN010F060.Size = New System.Drawing.Size(95, 21)
        Me.lbl009MEN010F060.TabIndex = 9
        Me.lbl009MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl010MEN010F060
        '
        Me.lbl010MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl010MEN010F060.Location = New System.Drawing.Point(508, 125)
        Me.lbl010MEN010F060.Name = "lbl010MEN010F060"
        Me.lbl010MEN010F060.Size = New System.Drawing.Size(95, 21)
        Me.lbl010MEN010F060.TabIndex = 10
        Me.lbl010MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl011MEN010F060
        '
        Me.lbl011MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl011MEN010F060.Location = New System.Drawing.Point(608, 125)
        Me.lbl011MEN010F060.Name = "lbl011MEN010F060"
        Me.lbl011MEN010F060.Size = New System.Drawing.Size(95, 21)
        Me.lbl011MEN010F060.TabIndex = 11
        Me.lbl011MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl012MEN010F060
        '
        Me.lbl012MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl012MEN010F060.Location = New System.Drawing.Point(708, 125)
        Me.lbl012MEN010F060.Name = "lbl012MEN010F060"
        Me.lbl012MEN010F060.Size = New System.Drawing.Size(95, 21)
        Me.lbl012MEN010F060.TabIndex = 12
        Me.lbl012MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl013MEN010F060
        '
        Me.lbl013MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl013MEN010F060.Location = New System.Drawing.Point(808, 125)
        Me.lbl013MEN010F060.Name = "lbl013MEN010F060"
        Me.lbl013MEN010F060.Size = New System.Drawing.Size(95, 21)
        Me.lbl013MEN010F060.TabIndex = 13
        Me.lbl013MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl014MEN010F060
        '
        Me.lbl014MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl014MEN010F060.Location = New System.Drawing.Point(908, 125)
        Me.lbl014MEN010F060.Name = "lbl014MEN010F060"
        Me.lbl014MEN010F060.Size = New System.Drawing.Size(95, 21)
        Me.lbl014MEN010F060.TabIndex = 14
        Me.lbl014MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl015MEN010F060
        '
        Me.lbl015MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl015MEN010F060.Location = New System.Drawing.Point(1008, 125)
        Me.lbl015MEN010F060.Name = "lbl015MEN010F060"
        Me.lbl015MEN010F060.Size = New System.Drawing.Size(95, 21)
        Me.lbl015MEN010F060.TabIndex = 15
        Me.lbl015MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl016MEN010F060
        '
        Me.lbl016MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl016MEN010F060.Location = New System.Drawing.Point(1108, 125)
        Me.lbl016MEN010F060.Name = "lbl016MEN010F060"
        Me.lbl016MEN010F060.Size = New System.Drawing.Size(95, 21)
        Me.lbl016MEN010F060.TabIndex = 16
        Me.lbl016MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tab017MEN010F060
        '
        Me.tab017MEN010F060.Controls.Add(Me.tpg018MEN010F060)
        Me.tab017MEN010F060.Controls.Add(Me.tpg044MEN010F060)
        Me.tab017MEN010F060.Controls.Add(Me.tpg058MEN010F060)
        Me.tab017MEN010F060.Controls.Add(Me.tpg093MEN010F060)
        Me.tab017MEN010F060.Controls.Add(Me.tpg110MEN010F060)
        Me.tab017MEN010F060.Controls.Add(Me.tpg124MEN010F060)
        Me.tab017MEN010F060.Controls.Add(Me.tpg135MEN010F060)
        Me.tab017MEN010F060.Controls.Add(Me.tpg146MEN010F060)
        Me.tab017MEN010F060.Controls.Add(Me.tpg157MEN010F060)
        Me.tab017MEN010F060.Controls.Add(Me.tpg176MEN010F060)
        Me.tab017MEN010F060.Controls.Add(Me.tpg182MEN010F060)
        Me.tab017MEN010F060.Controls.Add(Me.tpg190MEN010F060)
        Me.tab017MEN010F060.Location = New System.Drawing.Point(5, 149)
        Me.tab017MEN010F060.Name = "tab017MEN010F060"
        Me.tab017MEN010F060.SelectedIndex = 0
        Me.tab017MEN010F060.Size = New System.Drawing.Size(1203, 484)
        Me.tab017MEN010F060.TabIndex = 17
        '
        'tpg018MEN010F060
        '
        Me.tpg018MEN010F060.BackColor = System.Drawing.SystemColors.Control
        Me.tpg018MEN010F060.Controls.Add(Me.btn043MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.lbl042MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.chk041MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.lbl040MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.chk039MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.lbl038MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.chk037MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.lbl036MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.chk035MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.chk034MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.lbl033MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.chk032MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.lbl031MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.chk030MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.lbl029MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.chk028MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.chk027MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.btn026MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.lbl025MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.chk024MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.lbl023MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.chk022MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.lbl021MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.chk020MEN010F060)
        Me.tpg018MEN010F060.Controls.Add(Me.chk019MEN010F060)
        Me.tpg018MEN010F060.Location = New System.Drawing.Point(4, 24)
        Me.tpg018MEN010F060.Name = CONTROL_TPG018MEN010F060
        Me.tpg018MEN010F060.Size = New System.Drawing.Size(1195, 456)
        Me.tpg018MEN010F060.TabIndex = 3
        Me.tpg018MEN010F060.Text = " 基本･死亡 "
        '
        'btn043MEN010F060
        '
        Me.btn043MEN010F060.Location = New System.Drawing.Point(776, 367)
        Me.btn043MEN010F060.Name = "btn043MEN010F060"
        Me.btn043MEN010F060.Size = New System.Drawing.Size(85, 23)
        Me.btn043MEN010F060.TabIndex = 24
        Me.btn043MEN010F060.TabStop = False
        Me.btn043MEN010F060.Text = "自動修正"
        Me.btn043MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl042MEN010F060
        '
        Me.lbl042MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl042MEN010F060.Location = New System.Drawing.Point(678, 368)
        Me.lbl042MEN010F060.Name = "lbl042MEN010F060"
        Me.lbl042MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl042MEN010F060.TabIndex = 23
        Me.lbl042MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk041MEN010F060
        '
        Me.chk041MEN010F060.Location = New System.Drawing.Point(60, 370)
        Me.chk041MEN010F060.Name = CONTROL_CHK041MEN010F060
        Me.chk041MEN010F060.Size = New System.Drawing.Size(218, 19)
        Me.chk041MEN010F060.TabIndex = 22
        Me.chk041MEN010F060.Text = "死亡時年齢の値のチェック"
        Me.chk041MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl040MEN010F060
        '
        Me.lbl040MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl040MEN010F060.Location = New System.Drawing.Point(678, 343)
        Me.lbl040MEN010F060.Name = "lbl040MEN010F060"
        Me.lbl040MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl040MEN010F060.TabIndex = 21
        Me.lbl040MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk039MEN010F060
        '
        Me.chk039MEN010F060.Location = New System.Drawing.Point(60, 345)
        Me.chk039MEN010F060.Name = CONTROL_CHK039MEN010F060
        Me.chk039MEN010F060.Size = New System.Drawing.Size(122, 19)
        Me.chk039MEN010F060.TabIndex = 20
        Me.chk039MEN010F060.Text = "日付チェック"
        Me.chk039MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl038MEN010F060
        '
        Me.lbl038MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl038MEN010F060.Location = New System.Drawing.Point(678, 318)
        Me.lbl038MEN010F060.Name = "lbl038MEN010F060"
        Me.lbl038MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl038MEN010F060.TabIndex = 19
        Me.lbl038MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk037MEN010F060
        '
        Me.chk037MEN010F060.Location = New System.Drawing.Point(60, 320)
        Me.chk037MEN010F060.Name = CONTROL_CHK037MEN010F060
        Me.chk037MEN010F060.Size = New System.Drawing.Size(362, 19)
        Me.chk037MEN010F060.TabIndex = 18
        Me.chk037MEN010F060.Text = "マスタに存在しないコードが使われているもの"
        Me.chk037MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl036MEN010F060
        '
        Me.lbl036MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl036MEN010F060.Location = New System.Drawing.Point(678, 293)
        Me.lbl036MEN010F060.Name = "lbl036MEN010F060"
        Me.lbl036MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl036MEN010F060.TabIndex = 17
        Me.lbl036MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk035MEN010F060
        '
        Me.chk035MEN010F060.Location = New System.Drawing.Point(60, 295)
        Me.chk035MEN010F060.Name = CONTROL_CHK035MEN010F060
        Me.chk035MEN010F060.Size = New System.Drawing.Size(202, 19)
        Me.chk035MEN010F060.TabIndex = 16
        Me.chk035MEN010F060.Text = "必須チェック（死亡日）"
        Me.chk035MEN010F060.UseVisualStyleBackColor = True
        '
        'chk034MEN010F060
        '
        Me.chk034MEN010F060.Location = New System.Drawing.Point(24, 270)
        Me.chk034MEN010F060.Name = CONTROL_CHK034MEN010F060
        Me.chk034MEN010F060.Size = New System.Drawing.Size(154, 19)
        Me.chk034MEN010F060.TabIndex = 15
        Me.chk034MEN010F060.Text = "死亡情報（院内）"
        Me.chk034MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl033MEN010F060
        '
        Me.lbl033MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl033MEN010F060.Location = New System.Drawing.Point(678, 218)
        Me.lbl033MEN010F060.Name = "lbl033MEN010F060"
        Me.lbl033MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl033MEN010F060.TabIndex = 14
        Me.lbl033MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk032MEN010F060
        '
        Me.chk032MEN010F060.Location = New System.Drawing.Point(60, 220)
        Me.chk032MEN010F060.Name = CONTROL_CHK032MEN010F060
        Me.chk032MEN010F060.Size = New System.Drawing.Size(362, 19)
        Me.chk032MEN010F060.TabIndex = 13
        Me.chk032MEN010F060.Text = "死亡日と入退院歴の退院日との整合性チェック"
        Me.chk032MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl031MEN010F060
        '
        Me.lbl031MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl031MEN010F060.Location = New System.Drawing.Point(678, 193)
        Me.lbl031MEN010F060.Name = "lbl031MEN010F060"
        Me.lbl031MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl031MEN010F060.TabIndex = 12
        Me.lbl031MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk030MEN010F060
        '
        Me.chk030MEN010F060.Location = New System.Drawing.Point(60, 195)
        Me.chk030MEN010F060.Name = CONTROL_CHK030MEN010F060
        Me.chk030MEN010F060.Size = New System.Drawing.Size(282, 19)
        Me.chk030MEN010F060.TabIndex = 11
        Me.chk030MEN010F060.Text = "死亡日と生年月日の整合性チェック"
        Me.chk030MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl029MEN010F060
        '
        Me.lbl029MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl029MEN010F060.Location = New System.Drawing.Point(678, 168)
        Me.lbl029MEN010F060.Name = "lbl029MEN010F060"
        Me.lbl029MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl029MEN010F060.TabIndex = 10
        Me.lbl029MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk028MEN010F060
        '
        Me.chk028MEN010F060.Location = New System.Drawing.Point(60, 170)
        Me.chk028MEN010F060.Name = CONTROL_CHK028MEN010F060
        Me.chk028MEN010F060.Size = New System.Drawing.Size(202, 19)
        Me.chk028MEN010F060.TabIndex = 9
        Me.chk028MEN010F060.Text = "必須チェック（死亡日）"
        Me.chk028MEN010F060.UseVisualStyleBackColor = True
        '
        'chk027MEN010F060
        '
        Me.chk027MEN010F060.Location = New System.Drawing.Point(24, 145)
        Me.chk027MEN010F060.Name = CONTROL_CHK027MEN010F060
        Me.chk027MEN010F060.Size = New System.Drawing.Size(154, 19)
        Me.chk027MEN010F060.TabIndex = 8
        Me.chk027MEN010F060.Text = "死亡情報（院外）"
        Me.chk027MEN010F060.UseVisualStyleBackColor = True
        '
        'btn026MEN010F060
        '
        Me.btn026MEN010F060.Location = New System.Drawing.Point(776, 92)
        Me.btn026MEN010F060.Name = "btn026MEN010F060"
        Me.btn026MEN010F060.Size = New System.Drawing.Size(85, 23)
        Me.btn026MEN010F060.TabIndex = 7
        Me.btn026MEN010F060.TabStop = False
        Me.btn026MEN010F060.Text = "自動修正"
        Me.btn026MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl025MEN010F060
        '
        Me.lbl025MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl025MEN010F060.Location = New System.Drawing.Point(678, 93)
        Me.lbl025MEN010F060.Name = "lbl025MEN010F060"
        Me.lbl025MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl025MEN010F060.TabIndex = 6
        Me.lbl025MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk024MEN010F060
        '
        Me.chk024MEN010F060.Location = New System.Drawing.Point(60, 95)
        Me.chk024MEN010F060.Name = CONTROL_CHK024MEN010F060
        Me.chk024MEN010F060.Size = New System.Drawing.Size(378, 19)
        Me.chk024MEN010F060.TabIndex = 5
        Me.chk024MEN010F060.Text = "入退院情報より自動取得している項目のチェック"
        Me.chk024MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl023MEN010F060
        '
        Me.lbl023MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl023MEN010F060.Location = New System.Drawing.Point(678, 68)
        Me.lbl023MEN010F060.Name = "lbl023MEN010F060"
        Me.lbl023MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl023MEN010F060.TabIndex = 4
        Me.lbl023MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk022MEN010F060
        '
        Me.chk022MEN010F060.Location = New System.Drawing.Point(60, 70)
        Me.chk022MEN010F060.Name = CONTROL_CHK022MEN010F060
        Me.chk022MEN010F060.Size = New System.Drawing.Size(362, 19)
        Me.chk022MEN010F060.TabIndex = 3
        Me.chk022MEN010F060.Text = "マスタに存在しないコードが使われているもの"
        Me.chk022MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl021MEN010F060
        '
        Me.lbl021MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021MEN010F060.Location = New System.Drawing.Point(678, 43)
        Me.lbl021MEN010F060.Name = "lbl021MEN010F060"
        Me.lbl021MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl021MEN010F060.TabIndex = 2
        Me.lbl021MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk020MEN010F060
        '
        Me.chk020MEN010F060.Location = New System.Drawing.Point(60, 45)
        Me.chk020MEN010F060.Name = CONTROL_CHK020MEN010F060
        Me.chk020MEN010F060.Size = New System.Drawing.Size(394, 19)
        Me.chk020MEN010F060.TabIndex = 1
        Me.chk020MEN010F060.Text = "必須チェック（氏名・氏名カナ・性別・生年月日）"
        Me.chk020MEN010F060.UseVisualStyleBackColor = True
        '
        'chk019MEN010F060
        '
        Me.chk019MEN010F060.Location = New System.Drawing.Point(24, 20)
        Me.chk019MEN010F060.Name = CONTROL_CHK019MEN010F060
        Me.chk019MEN010F060.Size = New System.Drawing.Size(90, 19)
        Me.chk019MEN010F060.TabIndex = 0
        Me.chk019MEN010F060.Text = "基本情報"
        Me.chk019MEN010F060.UseVisualStyleBackColor = True
        '
        'tpg044MEN010F060
        '
        Me.tpg044MEN010F060.BackColor = System.Drawing.SystemColors.Control
        Me.tpg044MEN010F060.Controls.Add(Me.btn057MEN010F060)
        Me.tpg044MEN010F060.Controls.Add(Me.lbl056MEN010F060)
        Me.tpg044MEN010F060.Controls.Add(Me.chk055MEN010F060)
        Me.tpg044MEN010F060.Controls.Add(Me.lbl054MEN010F060)
        Me.tpg044MEN010F060.Controls.Add(Me.chk053MEN010F060)
        Me.tpg044MEN010F060.Controls.Add(Me.lbl052MEN010F060)
        Me.tpg044MEN010F060.Controls.Add(Me.chk051MEN010F060)
        Me.tpg044MEN010F060.Controls.Add(Me.btn050MEN010F060)
        Me.tpg044MEN010F060.Controls.Add(Me.lbl049MEN010F060)
        Me.tpg044MEN010F060.Controls.Add(Me.chk048MEN010F060)
        Me.tpg044MEN010F060.Controls.Add(Me.lbl047MEN010F060)
        Me.tpg044MEN010F060.Controls.Add(Me.chk046MEN010F060)
        Me.tpg044MEN010F060.Controls.Add(Me.chk045MEN010F060)
        Me.tpg044MEN010F060.Location = New System.Drawing.Point(4, 24)
        Me.tpg044MEN010F060.Name = "tpg044MEN010F060"
        Me.tpg044MEN010F060.Size = New System.Drawing.Size(1195, 456)
        Me.tpg044MEN010F060.TabIndex = 4
        Me.tpg044MEN010F060.Text = "　入退院 　"
        '
        'btn057MEN010F060
        '
        Me.btn057MEN010F060.Location = New System.Drawing.Point(775, 142)
        Me.btn057MEN010F060.Name = "btn057MEN010F060"
        Me.btn057MEN010F060.Size = New System.Drawing.Size(85, 23)
        Me.btn057MEN010F060.TabIndex = 12
        Me.btn057MEN010F060.TabStop = False
        Me.btn057MEN010F060.Text = "自動修正"
        Me.btn057MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl056MEN010F060
        '
        Me.lbl056MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl056MEN010F060.Location = New System.Drawing.Point(678, 143)
        Me.lbl056MEN010F060.Name = "lbl056MEN010F060"
        Me.lbl056MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl056MEN010F060.TabIndex = 11
        Me.lbl056MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk055MEN010F060
        '
        Me.chk055MEN010F060.Location = New System.Drawing.Point(60, 145)
        Me.chk055MEN010F060.Name = CONTROL_CHK055MEN010F060
        Me.chk055MEN010F060.Size = New System.Drawing.Size(202, 19)
        Me.chk055MEN010F060.TabIndex = 10
        Me.chk055MEN010F060.Text = "在院日数の値をチェック"
        Me.chk055MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl054MEN010F060
        '
        Me.lbl054MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl054MEN010F060.Location = New System.Drawing.Point(678, 118)
        Me.lbl054MEN010F060.Name = "lbl054MEN010F060"
        Me.lbl054MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl054MEN010F060.TabIndex = 9
        Me.lbl054MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk053MEN010F060
        '
        Me.chk053MEN010F060.Location = New System.Drawing.Point(60, 120)
        Me.chk053MEN010F060.Name = CONTROL_CHK053MEN010F060
        Me.chk053MEN010F060.Size = New System.Drawing.Size(298, 19)
        Me.chk053MEN010F060.TabIndex = 8
        Me.chk053MEN010F060.Text = "退院転帰が死亡のものが複数存在する"
        Me.chk053MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl052MEN010F060
        '
        Me.lbl052MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl052MEN010F060.Location = New System.Drawing.Point(678, 93)
        Me.lbl052MEN010F060.Name = "lbl052MEN010F060"
        Me.lbl052MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl052MEN010F060.TabIndex = 7
        Me.lbl052MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk051MEN010F060
        '
        Me.chk051MEN010F060.Location = New System.Drawing.Point(60, 95)
        Me.chk051MEN010F060.Name = CONTROL_CHK051MEN010F060
        Me.chk051MEN010F060.Size = New System.Drawing.Size(362, 19)
        Me.chk051MEN010F060.TabIndex = 6
        Me.chk051MEN010F060.Text = "入院歴同士の入院日、退院日の整合性チェック"
        Me.chk051MEN010F060.UseVisualStyleBackColor = True
        '
        'btn050MEN010F060
        '
        Me.btn050MEN010F060.Location = New System.Drawing.Point(776, 67)
        Me.btn050MEN010F060.Name = "btn050MEN010F060"
        Me.btn050MEN010F060.Size = New System.Drawing.Size(85, 23)
        Me.btn050MEN010F060.TabIndex = 5
        Me.btn050MEN010F060.TabStop = False
        Me.btn050MEN010F060.Text = "自動修正"
        Me.btn050MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl049MEN010F060
        '
        Me.lbl049MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl049MEN010F060.Location = New System.Drawing.Point(678, 68)
        Me.lbl049MEN010F060.Name = "lbl049MEN010F060"
        Me.lbl049MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl049MEN010F060.TabIndex = 4
        Me.lbl049MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk048MEN010F060
        '
        Me.chk048MEN010F060.Location = New System.Drawing.Point(60, 70)
        Me.chk048MEN010F060.Name = CONTROL_CHK048MEN010F060
        Me.chk048MEN010F060.Size = New System.Drawing.Size(362, 19)
        Me.chk048MEN010F060.TabIndex = 3
        Me.chk048MEN010F060.Text = "科歴情報より自動取得している項目のチェック"
        Me.chk048MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl047MEN010F060
        '
        Me.lbl047MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl047MEN010F060.Location = New System.Drawing.Point(678, 43)
        Me.lbl047MEN010F060.Name = "lbl047MEN010F060"
        Me.lbl047MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl047MEN010F060.TabIndex = 2
        Me.lbl047MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk046MEN010F060
        '
        Me.chk046MEN010F060.Location = New System.Drawing.Point(60, 45)
        Me.chk046MEN010F060.Name = CONTROL_CHK046MEN010F060
        Me.chk046MEN010F060.Size = New System.Drawing.Size(490, 19)
        Me.chk046MEN010F060.TabIndex = 1
        Me.chk046MEN010F060.Text = "入院、主科、退院フラグが１入院歴内で複数チェックされている"
        Me.chk046MEN010F060.UseVisualStyleBackColor = True
        '
        'chk045MEN010F060
        '
        Me.chk045MEN010F060.Location = New System.Drawing.Point(24, 20)
        Me.chk045MEN010F060.Name = CONTROL_CHK045MEN010F060
        Me.chk045MEN010F060.Size = New System.Drawing.Size(106, 19)
        Me.chk045MEN010F060.TabIndex = 0
        Me.chk045MEN010F060.Text = "入退院情報"
        Me.chk045MEN010F060.UseVisualStyleBackColor = True
        '
        'tpg058MEN010F060
        '
        Me.tpg058MEN010F060.BackColor = System.Drawing.SystemColors.Control
        Me.tpg058MEN010F060.Controls.Add(Me.lbl201MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.chk200MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.btn092MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.lbl091MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.chk090MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.btn089MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.lbl088MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.chk087MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.btn086MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.lbl085MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.chk084MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.lbl083MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.chk082MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.lbl081MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.chk080MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.lbl079MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.chk078MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.lbl077MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.chk076MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.lbl075MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.chk074MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.lbl073MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.chk072MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.lbl071MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.chk070MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.lbl069MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.chk068MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.lbl067MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.chk066MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.lbl065MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.chk064MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.lbl063MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.chk062MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.lbl061MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.chk060MEN010F060)
        Me.tpg058MEN010F060.Controls.Add(Me.chk059MEN010F060)
        Me.tpg058MEN010F060.Location = New System.Drawing.Point(4, 24)
        Me.tpg058MEN010F060.Name = "tpg058MEN010F060"
        Me.tpg058MEN010F060.Size = New System.Drawing.Size(1195, 456)
        Me.tpg058MEN010F060.TabIndex = 5
        Me.tpg058MEN010F060.Text = "　 科歴　　"
        '
        'lbl201MEN010F060
        '
        Me.lbl201MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl201MEN010F060.Location = New System.Drawing.Point(678, 418)
        Me.lbl201MEN010F060.Name = "lbl201MEN010F060"
        Me.lbl201MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl201MEN010F060.TabIndex = 35
        Me.lbl201MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk200MEN010F060
        '
        Me.chk200MEN010F060.Location = New System.Drawing.Point(60, 420)
        Me.chk200MEN010F060.Name = CONTROL_CHK200MEN010F060
        Me.chk200MEN010F060.Size = New System.Drawing.Size(250, 19)
        Me.chk200MEN010F060.TabIndex = 34
        Me.chk200MEN010F060.Text = "医師区分＋医師が重複している"
        Me.chk200MEN010F060.UseVisualStyleBackColor = True
        '
        'btn092MEN010F060
        '
        Me.btn092MEN010F060.Location = New System.Drawing.Point(776, 392)
        Me.btn092MEN010F060.Name = "btn092MEN010F060"
        Me.btn092MEN010F060.Size = New System.Drawing.Size(85, 23)
        Me.btn092MEN010F060.TabIndex = 33
        Me.btn092MEN010F060.TabStop = False
        Me.btn092MEN010F060.Text = "自動修正"
        Me.btn092MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl091MEN010F060
        '
        Me.lbl091MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl091MEN010F060.Location = New System.Drawing.Point(678, 393)
        Me.lbl091MEN010F060.Name = "lbl091MEN010F060"
        Me.lbl091MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl091MEN010F060.TabIndex = 32
        Me.lbl091MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk090MEN010F060
        '
        Me.chk090MEN010F060.Location = New System.Drawing.Point(60, 395)
        Me.chk090MEN010F060.Name = CONTROL_CHK090MEN010F060
        Me.chk090MEN010F060.Size = New System.Drawing.Size(218, 19)
        Me.chk090MEN010F060.TabIndex = 31
        Me.chk090MEN010F060.Text = "病名数～分娩数のチェック"
        Me.chk090MEN010F060.UseVisualStyleBackColor = True
        '
        'btn089MEN010F060
        '
        Me.btn089MEN010F060.Location = New System.Drawing.Point(776, 367)
        Me.btn089MEN010F060.Name = "btn089MEN010F060"
        Me.btn089MEN010F060.Size = New System.Drawing.Size(85, 23)
        Me.btn089MEN010F060.TabIndex = 30
        Me.btn089MEN010F060.TabStop = False
        Me.btn089MEN010F060.Text = "自動修正"
        Me.btn089MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl088MEN010F060
        '
        Me.lbl088MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl088MEN010F060.Location = New System.Drawing.Point(678, 368)
        Me.lbl088MEN010F060.Name = "lbl088MEN010F060"
        Me.lbl088MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl088MEN010F060.TabIndex = 29
        Me.lbl088MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk087MEN010F060
        '
        Me.chk087MEN010F060.Location = New System.Drawing.Point(60, 370)
        Me.chk087MEN010F060.Name = CONTROL_CHK087MEN010F060
        Me.chk087MEN010F060.Size = New System.Drawing.Size(202, 19)
        Me.chk087MEN010F060.TabIndex = 28
        Me.chk087MEN010F060.Text = "在院日数の値をチェック"
        Me.chk087MEN010F060.UseVisualStyleBackColor = True
        '
        'btn086MEN010F060
        '
        Me.btn086MEN010F060.Location = New System.Drawing.Point(776, 342)
        Me.btn086MEN010F060.Name = "btn086MEN010F060"
        Me.btn086MEN010F060.Size = New System.Drawing.Size(85, 23)
        Me.btn086MEN010F060.TabIndex = 27
        Me.btn086MEN010F060.TabStop = False
        Me.btn086MEN010F060.Text = "自動修正"
        Me.btn086MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl085MEN010F060
        '
        Me.lbl085MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl085MEN010F060.Location = New System.Drawing.Point(678, 343)
        Me.lbl085MEN010F060.Name = "lbl085MEN010F060"
        Me.lbl085MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl085MEN010F060.TabIndex = 26
        Me.lbl085MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk084MEN010F060
        '
        Me.chk084MEN010F060.Location = New System.Drawing.Point(60, 345)
        Me.chk084MEN010F060.Name = CONTROL_CHK084MEN010F060
        Me.chk084MEN010F060.Size = New System.Drawing.Size(314, 19)
        Me.chk084MEN010F060.TabIndex = 25
        Me.chk084MEN010F060.Text = "開始時年齢、終了時年齢の値をチェック"
        Me.chk084MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl083MEN010F060
        '
        Me.lbl083MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl083MEN010F060.Location = New System.Drawing.Point(678, 318)
        Me.lbl083MEN010F060.Name = "lbl083MEN010F060"
        Me.lbl083MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl083MEN010F060.TabIndex = 24
        Me.lbl083MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk082MEN010F060
        '
        Me.chk082MEN010F060.Location = New System.Drawing.Point(60, 320)
        Me.chk082MEN010F060.Name = CONTROL_CHK082MEN010F060
        Me.chk082MEN010F060.Size = New System.Drawing.Size(346, 19)
        Me.chk082MEN010F060.TabIndex = 23
        Me.chk082MEN010F060.Text = "科歴内の病棟開始日、終了日の前後チェック"
        Me.chk082MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl081MEN010F060
        '
        Me.lbl081MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl081MEN010F060.Location = New System.Drawing.Point(678, 293)
        Me.lbl081MEN010F060.Name = "lbl081MEN010F060"
        Me.lbl081MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl081MEN010F060.TabIndex = 22
        Me.lbl081MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk080MEN010F060
        '
        Me.chk080MEN010F060.Location = New System.Drawing.Point(60, 295)
        Me.chk080MEN010F060.Name = CONTROL_CHK080MEN010F060
        Me.chk080MEN010F060.Size = New System.Drawing.Size(362, 19)
        Me.chk080MEN010F060.TabIndex = 21
        Me.chk080MEN010F060.Text = "転科の時、転科元、転科先の情報が存在しない"
        Me.chk080MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl079MEN010F060
        '
        Me.lbl079MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl079MEN010F060.Location = New System.Drawing.Point(678, 268)
        Me.lbl079MEN010F060.Name = "lbl079MEN010F060"
        Me.lbl079MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl079MEN010F060.TabIndex = 20
        Me.lbl079MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk078MEN010F060
        '
        Me.chk078MEN010F060.Location = New System.Drawing.Point(60, 270)
        Me.chk078MEN010F060.Name = CONTROL_CHK078MEN010F060
        Me.chk078MEN010F060.Size = New System.Drawing.Size(458, 19)
        Me.chk078MEN010F060.TabIndex = 19
        Me.chk078MEN010F060.Text = "終了経路が「死亡」の場合、死亡情報（院内）が存在しない"
        Me.chk078MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl077MEN010F060
        '
        Me.lbl077MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl077MEN010F060.Location = New System.Drawing.Point(678, 243)
        Me.lbl077MEN010F060.Name = "lbl077MEN010F060"
        Me.lbl077MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl077MEN010F060.TabIndex = 18
        Me.lbl077MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk076MEN010F060
        '
        Me.chk076MEN010F060.Location = New System.Drawing.Point(60, 245)
        Me.chk076MEN010F060.Name = CONTROL_CHK076MEN010F060
        Me.chk076MEN010F060.Size = New System.Drawing.Size(266, 19)
        Me.chk076MEN010F060.TabIndex = 17
        Me.chk076MEN010F060.Text = "同じアレルギーが入力されている"
        Me.chk076MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl075MEN010F060
        '
        Me.lbl075MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl075MEN010F060.Location = New System.Drawing.Point(678, 218)
        Me.lbl075MEN010F060.Name = "lbl075MEN010F060"
        Me.lbl075MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl075MEN010F060.TabIndex = 16
        Me.lbl075MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk074MEN010F060
        '
        Me.chk074MEN010F060.Location = New System.Drawing.Point(60, 220)
        Me.chk074MEN010F060.Name = CONTROL_CHK074MEN010F060
        Me.chk074MEN010F060.Size = New System.Drawing.Size(554, 19)
        Me.chk074MEN010F060.TabIndex = 15
        Me.chk074MEN010F060.Text = "終了経路が「紹介」以外のとき紹介先、紹介先医療機関が入力されている"
        Me.chk074MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl073MEN010F060
        '
        Me.lbl073MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl073MEN010F060.Location = New System.Drawing.Point(678, 193)
        Me.lbl073MEN010F060.Name = "lbl073MEN010F060"
        Me.lbl073MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl073MEN010F060.TabIndex = 14
        Me.lbl073MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk072MEN010F060
        '
        Me.chk072MEN010F060.Location = New System.Drawing.Point(60, 195)
        Me.chk072MEN010F060.Name = CONTROL_CHK072MEN010F060
        Me.chk072MEN010F060.Size = New System.Drawing.Size(554, 19)
        Me.chk072MEN010F060.TabIndex = 13
        Me.chk072MEN010F060.Text = "開始経路が「紹介」以外のとき紹介元、紹介元医療機関が入力されている"
        Me.chk072MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl071MEN010F060
        '
        Me.lbl071MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl071MEN010F060.Location = New System.Drawing.Point(678, 168)
        Me.lbl071MEN010F060.Name = "lbl071MEN010F060"
        Me.lbl071MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl071MEN010F060.TabIndex = 12
        Me.lbl071MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk070MEN010F060
        '
        Me.chk070MEN010F060.Location = New System.Drawing.Point(60, 170)
        Me.chk070MEN010F060.Name = CONTROL_CHK070MEN010F060
        Me.chk070MEN010F060.Size = New System.Drawing.Size(554, 19)
        Me.chk070MEN010F060.TabIndex = 11
        Me.chk070MEN010F060.Text = "１入院歴内で開始経路が「転科」でも「兼科」でもない歴が複数存在する"
        Me.chk070MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl069MEN010F060
        '
        Me.lbl069MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl069MEN010F060.Location = New System.Drawing.Point(678, 143)
        Me.lbl069MEN010F060.Name = "lbl069MEN010F060"
        Me.lbl069MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl069MEN010F060.TabIndex = 10
        Me.lbl069MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk068MEN010F060
        '
        Me.chk068MEN010F060.Location = New System.Drawing.Point(60, 145)
        Me.chk068MEN010F060.Name = CONTROL_CHK068MEN010F060
        Me.chk068MEN010F060.Size = New System.Drawing.Size(394, 19)
        Me.chk068MEN010F060.TabIndex = 9
        Me.chk068MEN010F060.Text = "科歴番号１の開始経路が「転科」、「兼科」である"
        Me.chk068MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl067MEN010F060
        '
        Me.lbl067MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl067MEN010F060.Location = New System.Drawing.Point(678, 118)
        Me.lbl067MEN010F060.Name = "lbl067MEN010F060"
        Me.lbl067MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl067MEN010F060.TabIndex = 8
        Me.lbl067MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk066MEN010F060
        '
        Me.chk066MEN010F060.Location = New System.Drawing.Point(60, 120)
        Me.chk066MEN010F060.Name = CONTROL_CHK066MEN010F060
        Me.chk066MEN010F060.Size = New System.Drawing.Size(442, 19)
        Me.chk066MEN010F060.TabIndex = 7
        Me.chk066MEN010F060.Text = "入退院歴内で科歴同士の開始日、終了日の整合性チェック"
        Me.chk066MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl065MEN010F060
        '
        Me.lbl065MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl065MEN010F060.Location = New System.Drawing.Point(678, 93)
        Me.lbl065MEN010F060.Name = "lbl065MEN010F060"
        Me.lbl065MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl065MEN010F060.TabIndex = 6
        Me.lbl065MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk064MEN010F060
        '
        Me.chk064MEN010F060.Location = New System.Drawing.Point(60, 95)
        Me.chk064MEN010F060.Name = CONTROL_CHK064MEN010F060
        Me.chk064MEN010F060.Size = New System.Drawing.Size(122, 19)
        Me.chk064MEN010F060.TabIndex = 5
        Me.chk064MEN010F060.Text = "日付チェック"
        Me.chk064MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl063MEN010F060
        '
        Me.lbl063MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl063MEN010F060.Location = New System.Drawing.Point(678, 68)
        Me.lbl063MEN010F060.Name = "lbl063MEN010F060"
        Me.lbl063MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl063MEN010F060.TabIndex = 4
        Me.lbl063MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk062MEN010F060
        '
        Me.chk062MEN010F060.Location = New System.Drawing.Point(60, 70)
        Me.chk062MEN010F060.Name = CONTROL_CHK062MEN010F060
        Me.chk062MEN010F060.Size = New System.Drawing.Size(362, 19)
        Me.chk062MEN010F060.TabIndex = 3
        Me.chk062MEN010F060.Text = "マスタに存在しないコードが使われているもの"
        Me.chk062MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl061MEN010F060
        '
        Me.lbl061MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl061MEN010F060.Location = New System.Drawing.Point(678, 43)
        Me.lbl061MEN010F060.Name = "lbl061MEN010F060"
        Me.lbl061MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl061MEN010F060.TabIndex = 2
        Me.lbl061MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk060MEN010F060
        '
        Me.chk060MEN010F060.Location = New System.Drawing.Point(60, 45)
        Me.chk060MEN010F060.Name = CONTROL_CHK060MEN010F060
        Me.chk060MEN010F060.Size = New System.Drawing.Size(506, 19)
        Me.chk060MEN010F060.TabIndex = 1
        Me.chk060MEN010F060.Text = "必須チェック（診療科・開始日・開始経路〔終了日・終了経路〕）"
        Me.chk060MEN010F060.UseVisualStyleBackColor = True
        '
        'chk059MEN010F060
        '
        Me.chk059MEN010F060.Location = New System.Drawing.Point(24, 20)
        Me.chk059MEN010F060.Name = CONTROL_CHK059MEN010F060
        Me.chk059MEN010F060.Size = New System.Drawing.Size(90, 19)
        Me.chk059MEN010F060.TabIndex = 0
        Me.chk059MEN010F060.Text = "科歴情報"
        Me.chk059MEN010F060.UseVisualStyleBackColor = True
        '
        'tpg093MEN010F060
        '
        Me.tpg093MEN010F060.BackColor = System.Drawing.SystemColors.Control
        Me.tpg093MEN010F060.Controls.Add(Me.btn109MEN010F060)
        Me.tpg093MEN010F060.Controls.Add(Me.lbl108MEN010F060)
        Me.tpg093MEN010F060.Controls.Add(Me.chk107MEN010F060)
        Me.tpg093MEN010F060.Controls.Add(Me.lbl106MEN010F060)
        Me.tpg093MEN010F060.Controls.Add(Me.chk105MEN010F060)
        Me.tpg093MEN010F060.Controls.Add(Me.lbl104MEN010F060)
        Me.tpg093MEN010F060.Controls.Add(Me.chk103MEN010F060)
        Me.tpg093MEN010F060.Controls.Add(Me.lbl102MEN010F060)
        Me.tpg093MEN010F060.Controls.Add(Me.chk101MEN010F060)
        Me.tpg093MEN010F060.Controls.Add(Me.lbl100MEN010F060)
        Me.tpg093MEN010F060.Controls.Add(Me.chk099MEN010F060)
        Me.tpg093MEN010F060.Controls.Add(Me.lbl098MEN010F060)
        Me.tpg093MEN010F060.Controls.Add(Me.chk097MEN010F060)
        Me.tpg093MEN010F060.Controls.Add(Me.lbl096MEN010F060)
        Me.tpg093MEN010F060.Controls.Add(Me.chk095MEN010F060)
        Me.tpg093MEN010F060.Controls.Add(Me.chk094MEN010F060)
        Me.tpg093MEN010F060.Location = New System.Drawing.Point(4, 24)
        Me.tpg093MEN010F060.Name = "tpg093MEN010F060"
        Me.tpg093MEN010F060.Size = New System.Drawing.Size(1195, 456)
        Me.tpg093MEN010F060.TabIndex = 6
        Me.tpg093MEN010F060.Text = "　 病名　　"
        '
        'btn109MEN010F060
        '
        Me.btn109MEN010F060.Location = New System.Drawing.Point(776, 192)
        Me.btn109MEN010F060.Name = "btn109MEN010F060"
        Me.btn109MEN010F060.Size = New System.Drawing.Size(85, 23)
        Me.btn109MEN010F060.TabIndex = 15
        Me.btn109MEN010F060.TabStop = False
        Me.btn109MEN010F060.Text = "自動修正"
        Me.btn109MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl108MEN010F060
        '
        Me.lbl108MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl108MEN010F060.Location = New System.Drawing.Point(678, 193)
        Me.lbl108MEN010F060.Name = "lbl108MEN010F060"
        Me.lbl108MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl108MEN010F060.TabIndex = 14
        Me.lbl108MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk107MEN010F060
        '
        Me.chk107MEN010F060.Location = New System.Drawing.Point(60, 195)
        Me.chk107MEN010F060.Name = CONTROL_CHK107MEN010F060
        Me.chk107MEN010F060.Size = New System.Drawing.Size(578, 19)
        Me.chk107MEN010F060.TabIndex = 13
        Me.chk107MEN010F060.Text = "ICD10に関する分類コードがセットされていない（大中小３００ａｂｃ死因）"
        Me.chk107MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl106MEN010F060
        '
        Me.lbl106MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl106MEN010F060.Location = New System.Drawing.Point(678, 168)
        Me.lbl106MEN010F060.Name = "lbl106MEN010F060"
        Me.lbl106MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl106MEN010F060.TabIndex = 12
        Me.lbl106MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk105MEN010F060
        '
        Me.chk105MEN010F060.Location = New System.Drawing.Point(60, 170)
        Me.chk105MEN010F060.Name = CONTROL_CHK105MEN010F060
        Me.chk105MEN010F060.Size = New System.Drawing.Size(570, 19)
        Me.chk105MEN010F060.TabIndex = 11
        Me.chk105MEN010F060.Text = "入院契機、医療投入資源１位、２位が１入院歴内で複数チェックされている"
        Me.chk105MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl104MEN010F060
        '
        Me.lbl104MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl104MEN010F060.Location = New System.Drawing.Point(678, 143)
        Me.lbl104MEN010F060.Name = "lbl104MEN010F060"
        Me.lbl104MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl104MEN010F060.TabIndex = 10
        Me.lbl104MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk103MEN010F060
        '
        Me.chk103MEN010F060.Location = New System.Drawing.Point(60, 145)
        Me.chk103MEN010F060.Name = CONTROL_CHK103MEN010F060
        Me.chk103MEN010F060.Size = New System.Drawing.Size(362, 19)
        Me.chk103MEN010F060.TabIndex = 9
        Me.chk103MEN010F060.Text = "死亡していないのに死因がチェックされている"
        Me.chk103MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl102MEN010F060
        '
        Me.lbl102MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl102MEN010F060.Location = New System.Drawing.Point(678, 118)
        Me.lbl102MEN010F060.Name = "lbl102MEN010F060"
        Me.lbl102MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl102MEN010F060.TabIndex = 8
        Me.lbl102MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk101MEN010F060
        '
        Me.chk101MEN010F060.Location = New System.Drawing.Point(60, 120)
        Me.chk101MEN010F060.Name = CONTROL_CHK101MEN010F060
        Me.chk101MEN010F060.Size = New System.Drawing.Size(250, 19)
        Me.chk101MEN010F060.TabIndex = 7
        Me.chk101MEN010F060.Text = "科歴内に主病名が複数存在する"
        Me.chk101MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl100MEN010F060
        '
        Me.lbl100MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl100MEN010F060.Location = New System.Drawing.Point(678, 93)
        Me.lbl100MEN010F060.Name = "lbl100MEN010F060"
        Me.lbl100MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl100MEN010F060.TabIndex = 6
        Me.lbl100MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk099MEN010F060
        '
        Me.chk099MEN010F060.Location = New System.Drawing.Point(60, 95)
        Me.chk099MEN010F060.Name = CONTROL_CHK099MEN010F060
        Me.chk099MEN010F060.Size = New System.Drawing.Size(122, 19)
        Me.chk099MEN010F060.TabIndex = 5
        Me.chk099MEN010F060.Text = "日付チェック"
        Me.chk099MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl098MEN010F060
        '
        Me.lbl098MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl098MEN010F060.Location = New System.Drawing.Point(678, 68)
        Me.lbl098MEN010F060.Name = "lbl098MEN010F060"
        Me.lbl098MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl098MEN010F060.TabIndex = 4
        Me.lbl098MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk097MEN010F060
        '
        Me.chk097MEN010F060.Location = New System.Drawing.Point(60, 70)
        Me.chk097MEN010F060.Name = CONTROL_CHK097MEN010F060
        Me.chk097MEN010F060.Size = New System.Drawing.Size(362, 19)
        Me.chk097MEN010F060.TabIndex = 3
        Me.chk097MEN010F060.Text = "マスタに存在しないコードが使われているもの"
        Me.chk097MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl096MEN010F060
        '
        Me.lbl096MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl096MEN010F060.Location = New System.Drawing.Point(678, 43)
        Me.lbl096MEN010F060.Name = "lbl096MEN010F060"
        Me.lbl096MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl096MEN010F060.TabIndex = 2
        Me.lbl096MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk095MEN010F060
        '
        Me.chk095MEN010F060.Location = New System.Drawing.Point(60, 45)
        Me.chk095MEN010F060.Name = CONTROL_CHK095MEN010F060
        Me.chk095MEN010F060.Size = New System.Drawing.Size(362, 19)
        Me.chk095MEN010F060.TabIndex = 1
        Me.chk095MEN010F060.Text = "必須チェック（病名区分・ＩＣＤ１０・病名）"
        Me.chk095MEN010F060.UseVisualStyleBackColor = True
        '
        'chk094MEN010F060
        '
        Me.chk094MEN010F060.Location = New System.Drawing.Point(24, 20)
        Me.chk094MEN010F060.Name = CONTROL_CHK094MEN010F060
        Me.chk094MEN010F060.Size = New System.Drawing.Size(90, 19)
        Me.chk094MEN010F060.TabIndex = 0
        Me.chk094MEN010F060.Text = "病名情報"
        Me.chk094MEN010F060.UseVisualStyleBackColor = True
        '
        'tpg110MEN010F060
        '
        Me.tpg110MEN010F060.BackColor = System.Drawing.SystemColors.Control
        Me.tpg110MEN010F060.Controls.Add(Me.lbl205MEN010F060)
        Me.tpg110MEN010F060.Controls.Add(Me.chk204MEN010F060)
        Me.tpg110MEN010F060.Controls.Add(Me.lbl203MEN010F060)
        Me.tpg110MEN010F060.Controls.Add(Me.chk202MEN010F060)
        Me.tpg110MEN010F060.Controls.Add(Me.btn123MEN010F060)
        Me.tpg110MEN010F060.Controls.Add(Me.lbl122MEN010F060)
        Me.tpg110MEN010F060.Controls.Add(Me.chk121MEN010F060)
        Me.tpg110MEN010F060.Controls.Add(Me.btn120MEN010F060)
        Me.tpg110MEN010F060.Controls.Add(Me.lbl119MEN010F060)
        Me.tpg110MEN010F060.Controls.Add(Me.chk118MEN010F060)
        Me.tpg110MEN010F060.Controls.Add(Me.lbl117MEN010F060)
        Me.tpg110MEN010F060.Controls.Add(Me.chk116MEN010F060)
        Me.tpg110MEN010F060.Controls.Add(Me.lbl115MEN010F060)
        Me.tpg110MEN010F060.Controls.Add(Me.chk114MEN010F060)
        Me.tpg110MEN010F060.Controls.Add(Me.lbl113MEN010F060)
        Me.tpg110MEN010F060.Controls.Add(Me.chk112MEN010F060)
        Me.tpg110MEN010F060.Controls.Add(Me.chk111MEN010F060)
        Me.tpg110MEN010F060.Location = New System.Drawing.Point(4, 24)
        Me.tpg110MEN010F060.Name = "tpg110MEN010F060"
        Me.tpg110MEN010F060.Size = New System.Drawing.Size(1195, 456)
        Me.tpg110MEN010F060.TabIndex = 7
        Me.tpg110MEN010F060.Text = "　 手術　　"
        '
        'lbl205MEN010F060
        '
        Me.lbl205MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl205MEN010F060.Location = New System.Drawing.Point(678, 193)
        Me.lbl205MEN010F060.Name = "lbl205MEN010F060"
        Me.lbl205MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl205MEN010F060.TabIndex = 16
        Me.lbl205MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk204MEN010F060
        '
        Me.chk204MEN010F060.Location = New System.Drawing.Point(60, 195)
        Me.chk204MEN010F060.Name = CONTROL_CHK204MEN010F060
        Me.chk204MEN010F060.Size = New System.Drawing.Size(410, 19)
        Me.chk204MEN010F060.TabIndex = 15
        Me.chk204MEN010F060.Text = "手術医師情報の中に、医師区分＋医師が重複している"
        Me.chk204MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl203MEN010F060
        '
        Me.lbl203MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl203MEN010F060.Location = New System.Drawing.Point(678, 168)
        Me.lbl203MEN010F060.Name = "lbl203MEN010F060"
        Me.lbl203MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl203MEN010F060.TabIndex = 14
        Me.lbl203MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk202MEN010F060
        '
        Me.chk202MEN010F060.Location = New System.Drawing.Point(60, 170)
        Me.chk202MEN010F060.Name = CONTROL_CHK202MEN010F060
        Me.chk202MEN010F060.Size = New System.Drawing.Size(314, 19)
        Me.chk202MEN010F060.TabIndex = 13
        Me.chk202MEN010F060.Text = "麻酔区分１と麻酔区分２が重複している"
        Me.chk202MEN010F060.UseVisualStyleBackColor = True
        '
        'btn123MEN010F060
        '
        Me.btn123MEN010F060.Location = New System.Drawing.Point(776, 142)
        Me.btn123MEN010F060.Name = "btn123MEN010F060"
        Me.btn123MEN010F060.Size = New System.Drawing.Size(85, 23)
        Me.btn123MEN010F060.TabIndex = 12
        Me.btn123MEN010F060.TabStop = False
        Me.btn123MEN010F060.Text = "自動修正"
        Me.btn123MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl122MEN010F060
        '
        Me.lbl122MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl122MEN010F060.Location = New System.Drawing.Point(678, 143)
        Me.lbl122MEN010F060.Name = "lbl122MEN010F060"
        Me.lbl122MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl122MEN010F060.TabIndex = 11
        Me.lbl122MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk121MEN010F060
        '
        Me.chk121MEN010F060.Location = New System.Drawing.Point(60, 145)
        Me.chk121MEN010F060.Name = CONTROL_CHK121MEN010F060
        Me.chk121MEN010F060.Size = New System.Drawing.Size(442, 19)
        Me.chk121MEN010F060.TabIndex = 10
        Me.chk121MEN010F060.Text = "手術に関する分類コードがセットされていない（大中３）"
        Me.chk121MEN010F060.UseVisualStyleBackColor = True
        '
        'btn120MEN010F060
        '
        Me.btn120MEN010F060.Location = New System.Drawing.Point(776, 117)
        Me.btn120MEN010F060.Name = "btn120MEN010F060"
        Me.btn120MEN010F060.Size = New System.Drawing.Size(85, 23)
        Me.btn120MEN010F060.TabIndex = 9
        Me.btn120MEN010F060.TabStop = False
        Me.btn120MEN010F060.Text = "自動修正"
        Me.btn120MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl119MEN010F060
        '
        Me.lbl119MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl119MEN010F060.Location = New System.Drawing.Point(678, 118)
        Me.lbl119MEN010F060.Name = "lbl119MEN010F060"
        Me.lbl119MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl119MEN010F060.TabIndex = 8
        Me.lbl119MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk118MEN010F060
        '
        Me.chk118MEN010F060.Location = New System.Drawing.Point(60, 120)
        Me.chk118MEN010F060.Name = CONTROL_CHK118MEN010F060
        Me.chk118MEN010F060.Size = New System.Drawing.Size(266, 19)
        Me.chk118MEN010F060.TabIndex = 7
        Me.chk118MEN010F060.Text = "手術時年齢、術前日数、術後日数"
        Me.chk118MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl117MEN010F060
        '
        Me.lbl117MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl117MEN010F060.Location = New System.Drawing.Point(678, 93)
        Me.lbl117MEN010F060.Name = "lbl117MEN010F060"
        Me.lbl117MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl117MEN010F060.TabIndex = 6
        Me.lbl117MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk116MEN010F060
        '
        Me.chk116MEN010F060.Location = New System.Drawing.Point(60, 95)
        Me.chk116MEN010F060.Name = CONTROL_CHK116MEN010F060
        Me.chk116MEN010F060.Size = New System.Drawing.Size(122, 19)
        Me.chk116MEN010F060.TabIndex = 5
        Me.chk116MEN010F060.Text = "日付チェック"
        Me.chk116MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl115MEN010F060
        '
        Me.lbl115MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl115MEN010F060.Location = New System.Drawing.Point(678, 68)
        Me.lbl115MEN010F060.Name = "lbl115MEN010F060"
        Me.lbl115MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl115MEN010F060.TabIndex = 4
        Me.lbl115MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk114MEN010F060
        '
        Me.chk114MEN010F060.Location = New System.Drawing.Point(60, 70)
        Me.chk114MEN010F060.Name = CONTROL_CHK114MEN010F060
        Me.chk114MEN010F060.Size = New System.Drawing.Size(362, 19)
        Me.chk114MEN010F060.TabIndex = 3
        Me.chk114MEN010F060.Text = "マスタに存在しないコードが使われているもの"
        Me.chk114MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl113MEN010F060
        '
        Me.lbl113MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl113MEN010F060.Location = New System.Drawing.Point(678, 43)
        Me.lbl113MEN010F060.Name = "lbl113MEN010F060"
        Me.lbl113MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl113MEN010F060.TabIndex = 2
        Me.lbl113MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk112MEN010F060
        '
        Me.chk112MEN010F060.Location = New System.Drawing.Point(60, 45)
        Me.chk112MEN010F060.Name = CONTROL_CHK112MEN010F060
        Me.chk112MEN010F060.Size = New System.Drawing.Size(490, 19)
        Me.chk112MEN010F060.TabIndex = 1
        Me.chk112MEN010F060.Text = "必須チェック（手術区分・ICD9CM・実施日〔開始日〕・手術名）"
        Me.chk112MEN010F060.UseVisualStyleBackColor = True
        '
        'chk111MEN010F060
        '
        Me.chk111MEN010F060.Location = New System.Drawing.Point(24, 20)
        Me.chk111MEN010F060.Name = CONTROL_CHK111MEN010F060
        Me.chk111MEN010F060.Size = New System.Drawing.Size(90, 19)
        Me.chk111MEN010F060.TabIndex = 0
        Me.chk111MEN010F060.Text = "手術情報"
        Me.chk111MEN010F060.UseVisualStyleBackColor = True
        '
        'tpg124MEN010F060
        '
        Me.tpg124MEN010F060.BackColor = System.Drawing.SystemColors.Control
        Me.tpg124MEN010F060.Controls.Add(Me.btn134MEN010F060)
        Me.tpg124MEN010F060.Controls.Add(Me.lbl133MEN010F060)
        Me.tpg124MEN010F060.Controls.Add(Me.chk132MEN010F060)
        Me.tpg124MEN010F060.Controls.Add(Me.lbl131MEN010F060)
        Me.tpg124MEN010F060.Controls.Add(Me.chk130MEN010F060)
        Me.tpg124MEN010F060.Controls.Add(Me.lbl129MEN010F060)
        Me.tpg124MEN010F060.Controls.Add(Me.chk128MEN010F060)
        Me.tpg124MEN010F060.Controls.Add(Me.lbl127MEN010F060)
        Me.tpg124MEN010F060.Controls.Add(Me.chk126MEN010F060)
        Me.tpg124MEN010F060.Controls.Add(Me.chk125MEN010F060)
        Me.tpg124MEN010F060.Location = New System.Drawing.Point(4, 24)
        Me.tpg124MEN010F060.Name = "tpg124MEN010F060"
        Me.tpg124MEN010F060.Size = New System.Drawing.Size(1195, 456)
        Me.tpg124MEN010F060.TabIndex = 8
        Me.tpg124MEN010F060.Text = " 治療処置　"
        '
        'btn134MEN010F060
        '
        Me.btn134MEN010F060.Location = New System.Drawing.Point(776, 117)
        Me.btn134MEN010F060.Name = "btn134MEN010F060"
        Me.btn134MEN010F060.Size = New System.Drawing.Size(85, 23)
        Me.btn134MEN010F060.TabIndex = 9
        Me.btn134MEN010F060.TabStop = False
        Me.btn134MEN010F060.Text = "自動修正"
        Me.btn134MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl133MEN010F060
        '
        Me.lbl133MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl133MEN010F060.Location = New System.Drawing.Point(678, 118)
        Me.lbl133MEN010F060.Name = "lbl133MEN010F060"
        Me.lbl133MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl133MEN010F060.TabIndex = 8
        Me.lbl133MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk132MEN010F060
        '
        Me.chk132MEN010F060.Location = New System.Drawing.Point(60, 120)
        Me.chk132MEN010F060.Name = CONTROL_CHK132MEN010F060
        Me.chk132MEN010F060.Size = New System.Drawing.Size(474, 19)
        Me.chk132MEN010F060.TabIndex = 7
        Me.chk132MEN010F060.Text = "治療処置に関する分類コードがセットされていない（大中３）"
        Me.chk132MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl131MEN010F060
        '
        Me.lbl131MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl131MEN010F060.Location = New System.Drawing.Point(678, 93)
        Me.lbl131MEN010F060.Name = "lbl131MEN010F060"
        Me.lbl131MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl131MEN010F060.TabIndex = 6
        Me.lbl131MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk130MEN010F060
        '
        Me.chk130MEN010F060.Location = New System.Drawing.Point(60, 95)
        Me.chk130MEN010F060.Name = CONTROL_CHK130MEN010F060
        Me.chk130MEN010F060.Size = New System.Drawing.Size(122, 19)
        Me.chk130MEN010F060.TabIndex = 5
        Me.chk130MEN010F060.Text = "日付チェック"
        Me.chk130MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl129MEN010F060
        '
        Me.lbl129MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl129MEN010F060.Location = New System.Drawing.Point(678, 68)
        Me.lbl129MEN010F060.Name = "lbl129MEN010F060"
        Me.lbl129MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl129MEN010F060.TabIndex = 4
        Me.lbl129MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk128MEN010F060
        '
        Me.chk128MEN010F060.Location = New System.Drawing.Point(60, 70)
        Me.chk128MEN010F060.Name = CONTROL_CHK128MEN010F060
        Me.chk128MEN010F060.Size = New System.Drawing.Size(362, 19)
        Me.chk128MEN010F060.TabIndex = 3
        Me.chk128MEN010F060.Text = "マスタに存在しないコードが使われているもの"
        Me.chk128MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl127MEN010F060
        '
        Me.lbl127MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl127MEN010F060.Location = New System.Drawing.Point(678, 43)
        Me.lbl127MEN010F060.Name = "lbl127MEN010F060"
        Me.lbl127MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl127MEN010F060.TabIndex = 2
        Me.lbl127MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk126MEN010F060
        '
        Me.chk126MEN010F060.Location = New System.Drawing.Point(60, 45)
        Me.chk126MEN010F060.Name = CONTROL_CHK126MEN010F060
        Me.chk126MEN010F060.Size = New System.Drawing.Size(474, 19)
        Me.chk126MEN010F060.TabIndex = 1
        Me.chk126MEN010F060.Text = "必須チェック（治療処置区分・ICD9CM・治療処置名・実施日）"
        Me.chk126MEN010F060.UseVisualStyleBackColor = True
        '
        'chk125MEN010F060
        '
        Me.chk125MEN010F060.Location = New System.Drawing.Point(24, 20)
        Me.chk125MEN010F060.Name = CONTROL_CHK125MEN010F060
        Me.chk125MEN010F060.Size = New System.Drawing.Size(122, 19)
        Me.chk125MEN010F060.TabIndex = 0
        Me.chk125MEN010F060.Text = "治療処置情報"
        Me.chk125MEN010F060.UseVisualStyleBackColor = True
        '
        'tpg135MEN010F060
        '
        Me.tpg135MEN010F060.BackColor = System.Drawing.SystemColors.Control
        Me.tpg135MEN010F060.Controls.Add(Me.btn145MEN010F060)
        Me.tpg135MEN010F060.Controls.Add(Me.lbl144MEN010F060)
        Me.tpg135MEN010F060.Controls.Add(Me.chk143MEN010F060)
        Me.tpg135MEN010F060.Controls.Add(Me.lbl142MEN010F060)
        Me.tpg135MEN010F060.Controls.Add(Me.chk141MEN010F060)
        Me.tpg135MEN010F060.Controls.Add(Me.lbl140MEN010F060)
        Me.tpg135MEN010F060.Controls.Add(Me.chk139MEN010F060)
        Me.tpg135MEN010F060.Controls.Add(Me.lbl138MEN010F060)
        Me.tpg135MEN010F060.Controls.Add(Me.chk137MEN010F060)
        Me.tpg135MEN010F060.Controls.Add(Me.chk136MEN010F060)
        Me.tpg135MEN010F060.Location = New System.Drawing.Point(4, 24)
        Me.tpg135MEN010F060.Name = "tpg135MEN010F060"
        Me.tpg135MEN010F060.Size = New System.Drawing.Size(1195, 456)
        Me.tpg135MEN010F060.TabIndex = 9
        Me.tpg135MEN010F060.Text = "　 検査　　"
        '
        'btn145MEN010F060
        '
        Me.btn145MEN010F060.Location = New System.Drawing.Point(776, 117)
        Me.btn145MEN010F060.Name = "btn145MEN010F060"
        Me.btn145MEN010F060.Size = New System.Drawing.Size(85, 23)
        Me.btn145MEN010F060.TabIndex = 9
        Me.btn145MEN010F060.TabStop = False
        Me.btn145MEN010F060.Text = "自動修正"
        Me.btn145MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl144MEN010F060
        '
        Me.lbl144MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl144MEN010F060.Location = New System.Drawing.Point(678, 118)
        Me.lbl144MEN010F060.Name = "lbl144MEN010F060"
        Me.lbl144MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl144MEN010F060.TabIndex = 8
        Me.lbl144MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk143MEN010F060
        '
        Me.chk143MEN010F060.Location = New System.Drawing.Point(60, 120)
        Me.chk143MEN010F060.Name = CONTROL_CHK143MEN010F060
        Me.chk143MEN010F060.Size = New System.Drawing.Size(442, 19)
        Me.chk143MEN010F060.TabIndex = 7
        Me.chk143MEN010F060.Text = "検査に関する分類コードがセットされていない（大中３）"
        Me.chk143MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl142MEN010F060
        '
        Me.lbl142MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl142MEN010F060.Location = New System.Drawing.Point(678, 93)
        Me.lbl142MEN010F060.Name = "lbl142MEN010F060"
        Me.lbl142MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl142MEN010F060.TabIndex = 6
        Me.lbl142MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk141MEN010F060
        '
        Me.chk141MEN010F060.Location = New System.Drawing.Point(60, 95)
        Me.chk141MEN010F060.Name = CONTROL_CHK141MEN010F060
        Me.chk141MEN010F060.Size = New System.Drawing.Size(122, 19)
        Me.chk141MEN010F060.TabIndex = 5
        Me.chk141MEN010F060.Text = "日付チェック"
        Me.chk141MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl140MEN010F060
        '
        Me.lbl140MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl140MEN010F060.Location = New System.Drawing.Point(678, 68)
        Me.lbl140MEN010F060.Name = "lbl140MEN010F060"
        Me.lbl140MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl140MEN010F060.TabIndex = 4
        Me.lbl140MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk139MEN010F060
        '
        Me.chk139MEN010F060.Location = New System.Drawing.Point(60, 70)
        Me.chk139MEN010F060.Name = CONTROL_CHK139MEN010F060
        Me.chk139MEN010F060.Size = New System.Drawing.Size(362, 19)
        Me.chk139MEN010F060.TabIndex = 3
        Me.chk139MEN010F060.Text = "マスタに存在しないコードが使われているもの"
        Me.chk139MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl138MEN010F060
        '
        Me.lbl138MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl138MEN010F060.Location = New System.Drawing.Point(678, 43)
        Me.lbl138MEN010F060.Name = "lbl138MEN010F060"
        Me.lbl138MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl138MEN010F060.TabIndex = 2
        Me.lbl138MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk137MEN010F060
        '
        Me.chk137MEN010F060.Location = New System.Drawing.Point(60, 45)
        Me.chk137MEN010F060.Name = CONTROL_CHK137MEN010F060
        Me.chk137MEN010F060.Size = New System.Drawing.Size(442, 19)
        Me.chk137MEN010F060.TabIndex = 1
        Me.chk137MEN010F060.Text = "必須チェック（検査区分・ICD9CM・治療処置名・実施日）"
        Me.chk137MEN010F060.UseVisualStyleBackColor = True
        '
        'chk136MEN010F060
        '
        Me.chk136MEN010F060.Location = New System.Drawing.Point(24, 20)
        Me.chk136MEN010F060.Name = CONTROL_CHK136MEN010F060
        Me.chk136MEN010F060.Size = New System.Drawing.Size(90, 19)
        Me.chk136MEN010F060.TabIndex = 0
        Me.chk136MEN010F060.Text = "検査情報"
        Me.chk136MEN010F060.UseVisualStyleBackColor = True
        '
        'tpg146MEN010F060
        '
        Me.tpg146MEN010F060.BackColor = System.Drawing.SystemColors.Control
        Me.tpg146MEN010F060.Controls.Add(Me.btn156MEN010F060)
        Me.tpg146MEN010F060.Controls.Add(Me.lbl155MEN010F060)
        Me.tpg146MEN010F060.Controls.Add(Me.chk154MEN010F060)
        Me.tpg146MEN010F060.Controls.Add(Me.lbl153MEN010F060)
        Me.tpg146MEN010F060.Controls.Add(Me.chk152MEN010F060)
        Me.tpg146MEN010F060.Controls.Add(Me.lbl151MEN010F060)
        Me.tpg146MEN010F060.Controls.Add(Me.chk150MEN010F060)
        Me.tpg146MEN010F060.Controls.Add(Me.lbl149MEN010F060)
        Me.tpg146MEN010F060.Controls.Add(Me.chk148MEN010F060)
        Me.tpg146MEN010F060.Controls.Add(Me.chk147MEN010F060)
        Me.tpg146MEN010F060.Location = New System.Drawing.Point(4, 24)
        Me.tpg146MEN010F060.Name = "tpg146MEN010F060"
        Me.tpg146MEN010F060.Size = New System.Drawing.Size(1195, 456)
        Me.tpg146MEN010F060.TabIndex = 10
        Me.tpg146MEN010F060.Text = " 救命救急　"
        '
        'btn156MEN010F060
        '
        Me.btn156MEN010F060.Location = New System.Drawing.Point(776, 117)
        Me.btn156MEN010F060.Name = "btn156MEN010F060"
        Me.btn156MEN010F060.Size = New System.Drawing.Size(85, 23)
        Me.btn156MEN010F060.TabIndex = 9
        Me.btn156MEN010F060.TabStop = False
        Me.btn156MEN010F060.Text = "自動修正"
        Me.btn156MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl155MEN010F060
        '
        Me.lbl155MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl155MEN010F060.Location = New System.Drawing.Point(678, 118)
        Me.lbl155MEN010F060.Name = "lbl155MEN010F060"
        Me.lbl155MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl155MEN010F060.TabIndex = 8
        Me.lbl155MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk154MEN010F060
        '
        Me.chk154MEN010F060.Location = New System.Drawing.Point(60, 120)
        Me.chk154MEN010F060.Name = CONTROL_CHK154MEN010F060
        Me.chk154MEN010F060.Size = New System.Drawing.Size(394, 19)
        Me.chk154MEN010F060.TabIndex = 7
        Me.chk154MEN010F060.Text = "入室時年齢、退室時年齢、在室日数、救命所要時間"
        Me.chk154MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl153MEN010F060
        '
        Me.lbl153MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl153MEN010F060.Location = New System.Drawing.Point(678, 93)
        Me.lbl153MEN010F060.Name = "lbl153MEN010F060"
        Me.lbl153MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl153MEN010F060.TabIndex = 6
        Me.lbl153MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk152MEN010F060
        '
        Me.chk152MEN010F060.Location = New System.Drawing.Point(60, 95)
        Me.chk152MEN010F060.Name = CONTROL_CHK152MEN010F060
        Me.chk152MEN010F060.Size = New System.Drawing.Size(122, 19)
        Me.chk152MEN010F060.TabIndex = 5
        Me.chk152MEN010F060.Text = "日付チェック"
        Me.chk152MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl151MEN010F060
        '
        Me.lbl151MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl151MEN010F060.Location = New System.Drawing.Point(678, 68)
        Me.lbl151MEN010F060.Name = "lbl151MEN010F060"
        Me.lbl151MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl151MEN010F060.TabIndex = 4
        Me.lbl151MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk150MEN010F060
        '
        Me.chk150MEN010F060.Location = New System.Drawing.Point(60, 70)
        Me.chk150MEN010F060.Name = CONTROL_CHK150MEN010F060
        Me.chk150MEN010F060.Size = New System.Drawing.Size(362, 19)
        Me.chk150MEN010F060.TabIndex = 3
        Me.chk150MEN010F060.Text = "マスタに存在しないコードが使われているもの"
        Me.chk150MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl149MEN010F060
        '
        Me.lbl149MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl149MEN010F060.Location = New System.Drawing.Point(678, 43)
        Me.lbl149MEN010F060.Name = "lbl149MEN010F060"
        Me.lbl149MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl149MEN010F060.TabIndex = 2
        Me.lbl149MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk148MEN010F060
        '
        Me.chk148MEN010F060.Location = New System.Drawing.Point(60, 45)
        Me.chk148MEN010F060.Name = CONTROL_CHK148MEN010F060
        Me.chk148MEN010F060.Size = New System.Drawing.Size(202, 19)
        Me.chk148MEN010F060.TabIndex = 1
        Me.chk148MEN010F060.Text = "必須チェック（入室日）"
        Me.chk148MEN010F060.UseVisualStyleBackColor = True
        '
        'chk147MEN010F060
        '
        Me.chk147MEN010F060.Location = New System.Drawing.Point(24, 20)
        Me.chk147MEN010F060.Name = CONTROL_CHK147MEN010F060
        Me.chk147MEN010F060.Size = New System.Drawing.Size(122, 19)
        Me.chk147MEN010F060.TabIndex = 0
        Me.chk147MEN010F060.Text = "救命救急情報"
        Me.chk147MEN010F060.UseVisualStyleBackColor = True
        '
        'tpg157MEN010F060
        '
        Me.tpg157MEN010F060.BackColor = System.Drawing.SystemColors.Control
        Me.tpg157MEN010F060.Controls.Add(Me.lbl175MEN010F060)
        Me.tpg157MEN010F060.Controls.Add(Me.chk174MEN010F060)
        Me.tpg157MEN010F060.Controls.Add(Me.lbl173MEN010F060)
        Me.tpg157MEN010F060.Controls.Add(Me.chk172MEN010F060)
        Me.tpg157MEN010F060.Controls.Add(Me.lbl171MEN010F060)
        Me.tpg157MEN010F060.Controls.Add(Me.chk170MEN010F060)
        Me.tpg157MEN010F060.Controls.Add(Me.chk169MEN010F060)
        Me.tpg157MEN010F060.Controls.Add(Me.btn168MEN010F060)
        Me.tpg157MEN010F060.Controls.Add(Me.lbl167MEN010F060)
        Me.tpg157MEN010F060.Controls.Add(Me.chk166MEN010F060)
        Me.tpg157MEN010F060.Controls.Add(Me.btn165MEN010F060)
        Me.tpg157MEN010F060.Controls.Add(Me.lbl164MEN010F060)
        Me.tpg157MEN010F060.Controls.Add(Me.chk163MEN010F060)
        Me.tpg157MEN010F060.Controls.Add(Me.lbl162MEN010F060)
        Me.tpg157MEN010F060.Controls.Add(Me.chk161MEN010F060)
        Me.tpg157MEN010F060.Controls.Add(Me.lbl160MEN010F060)
        Me.tpg157MEN010F060.Controls.Add(Me.chk159MEN010F060)
        Me.tpg157MEN010F060.Controls.Add(Me.chk158MEN010F060)
        Me.tpg157MEN010F060.Location = New System.Drawing.Point(4, 24)
        Me.tpg157MEN010F060.Name = "tpg157MEN010F060"
        Me.tpg157MEN010F060.Size = New System.Drawing.Size(1195, 456)
        Me.tpg157MEN010F060.TabIndex = 11
        Me.tpg157MEN010F060.Text = "分娩･分娩児"
        '
        'lbl175MEN010F060
        '
        Me.lbl175MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl175MEN010F060.Location = New System.Drawing.Point(678, 243)
        Me.lbl175MEN010F060.Name = "lbl175MEN010F060"
        Me.lbl175MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl175MEN010F060.TabIndex = 17
        Me.lbl175MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk174MEN010F060
        '
        Me.chk174MEN010F060.Location = New System.Drawing.Point(60, 245)
        Me.chk174MEN010F060.Name = CONTROL_CHK174MEN010F060
        Me.chk174MEN010F060.Size = New System.Drawing.Size(346, 19)
        Me.chk174MEN010F060.TabIndex = 16
        Me.chk174MEN010F060.Text = "死産にチェックされているが死産情報がない"
        Me.chk174MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl173MEN010F060
        '
        Me.lbl173MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl173MEN010F060.Location = New System.Drawing.Point(678, 218)
        Me.lbl173MEN010F060.Name = "lbl173MEN010F060"
        Me.lbl173MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl173MEN010F060.TabIndex = 15
        Me.lbl173MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk172MEN010F060
        '
        Me.chk172MEN010F060.Location = New System.Drawing.Point(60, 220)
        Me.chk172MEN010F060.Name = CONTROL_CHK172MEN010F060
        Me.chk172MEN010F060.Size = New System.Drawing.Size(122, 19)
        Me.chk172MEN010F060.TabIndex = 14
        Me.chk172MEN010F060.Text = "日付チェック"
        Me.chk172MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl171MEN010F060
        '
        Me.lbl171MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl171MEN010F060.Location = New System.Drawing.Point(678, 193)
        Me.lbl171MEN010F060.Name = "lbl171MEN010F060"
        Me.lbl171MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl171MEN010F060.TabIndex = 13
        Me.lbl171MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk170MEN010F060
        '
        Me.chk170MEN010F060.Location = New System.Drawing.Point(60, 195)
        Me.chk170MEN010F060.Name = CONTROL_CHK170MEN010F060
        Me.chk170MEN010F060.Size = New System.Drawing.Size(186, 19)
        Me.chk170MEN010F060.TabIndex = 12
        Me.chk170MEN010F060.Text = "必須チェック（性別）"
        Me.chk170MEN010F060.UseVisualStyleBackColor = True
        '
        'chk169MEN010F060
        '
        Me.chk169MEN010F060.Location = New System.Drawing.Point(24, 170)
        Me.chk169MEN010F060.Name = CONTROL_CHK169MEN010F060
        Me.chk169MEN010F060.Size = New System.Drawing.Size(106, 19)
        Me.chk169MEN010F060.TabIndex = 11
        Me.chk169MEN010F060.Text = "分娩児情報"
        Me.chk169MEN010F060.UseVisualStyleBackColor = True
        '
        'btn168MEN010F060
        '
        Me.btn168MEN010F060.Location = New System.Drawing.Point(776, 117)
        Me.btn168MEN010F060.Name = "btn168MEN010F060"
        Me.btn168MEN010F060.Size = New System.Drawing.Size(85, 23)
        Me.btn168MEN010F060.TabIndex = 10
        Me.btn168MEN010F060.TabStop = False
        Me.btn168MEN010F060.Text = "自動修正"
        Me.btn168MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl167MEN010F060
        '
        Me.lbl167MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl167MEN010F060.Location = New System.Drawing.Point(678, 118)
        Me.lbl167MEN010F060.Name = "lbl167MEN010F060"
        Me.lbl167MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl167MEN010F060.TabIndex = 9
        Me.lbl167MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk166MEN010F060
        '
        Me.chk166MEN010F060.Location = New System.Drawing.Point(60, 120)
        Me.chk166MEN010F060.Name = CONTROL_CHK166MEN010F060
        Me.chk166MEN010F060.Size = New System.Drawing.Size(474, 19)
        Me.chk166MEN010F060.TabIndex = 8
        Me.chk166MEN010F060.Text = "男性なのに分娩情報、分娩児情報、分娩児死産情報が存在する"
        Me.chk166MEN010F060.UseVisualStyleBackColor = True
        '
        'btn165MEN010F060
        '
        Me.btn165MEN010F060.Location = New System.Drawing.Point(776, 92)
        Me.btn165MEN010F060.Name = "btn165MEN010F060"
        Me.btn165MEN010F060.Size = New System.Drawing.Size(85, 23)
        Me.btn165MEN010F060.TabIndex = 7
        Me.btn165MEN010F060.TabStop = False
        Me.btn165MEN010F060.Text = "自動修正"
        Me.btn165MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl164MEN010F060
        '
        Me.lbl164MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl164MEN010F060.Location = New System.Drawing.Point(678, 93)
        Me.lbl164MEN010F060.Name = "lbl164MEN010F060"
        Me.lbl164MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl164MEN010F060.TabIndex = 6
        Me.lbl164MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk163MEN010F060
        '
        Me.chk163MEN010F060.Location = New System.Drawing.Point(60, 95)
        Me.chk163MEN010F060.Name = CONTROL_CHK163MEN010F060
        Me.chk163MEN010F060.Size = New System.Drawing.Size(154, 19)
        Me.chk163MEN010F060.TabIndex = 5
        Me.chk163MEN010F060.Text = "分娩児年齢、児数"
        Me.chk163MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl162MEN010F060
        '
        Me.lbl162MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl162MEN010F060.Location = New System.Drawing.Point(678, 68)
        Me.lbl162MEN010F060.Name = "lbl162MEN010F060"
        Me.lbl162MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl162MEN010F060.TabIndex = 4
        Me.lbl162MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk161MEN010F060
        '
        Me.chk161MEN010F060.Location = New System.Drawing.Point(60, 70)
        Me.chk161MEN010F060.Name = CONTROL_CHK161MEN010F060
        Me.chk161MEN010F060.Size = New System.Drawing.Size(122, 19)
        Me.chk161MEN010F060.TabIndex = 3
        Me.chk161MEN010F060.Text = "日付チェック"
        Me.chk161MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl160MEN010F060
        '
        Me.lbl160MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl160MEN010F060.Location = New System.Drawing.Point(678, 43)
        Me.lbl160MEN010F060.Name = "lbl160MEN010F060"
        Me.lbl160MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl160MEN010F060.TabIndex = 2
        Me.lbl160MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk159MEN010F060
        '
        Me.chk159MEN010F060.Location = New System.Drawing.Point(60, 45)
        Me.chk159MEN010F060.Name = CONTROL_CHK159MEN010F060
        Me.chk159MEN010F060.Size = New System.Drawing.Size(410, 19)
        Me.chk159MEN010F060.TabIndex = 1
        Me.chk159MEN010F060.Text = "必須チェック（流産にチェックがない場合、分娩日）"
        Me.chk159MEN010F060.UseVisualStyleBackColor = True
        '
        'chk158MEN010F060
        '
        Me.chk158MEN010F060.Location = New System.Drawing.Point(24, 20)
        Me.chk158MEN010F060.Name = CONTROL_CHK158MEN010F060
        Me.chk158MEN010F060.Size = New System.Drawing.Size(90, 19)
        Me.chk158MEN010F060.TabIndex = 0
        Me.chk158MEN010F060.Text = "分娩情報"
        Me.chk158MEN010F060.UseVisualStyleBackColor = True
        '
        'tpg176MEN010F060
        '
        Me.tpg176MEN010F060.BackColor = System.Drawing.SystemColors.Control
        Me.tpg176MEN010F060.Controls.Add(Me.lbl181MEN010F060)
        Me.tpg176MEN010F060.Controls.Add(Me.chk180MEN010F060)
        Me.tpg176MEN010F060.Controls.Add(Me.lbl179MEN010F060)
        Me.tpg176MEN010F060.Controls.Add(Me.chk178MEN010F060)
        Me.tpg176MEN010F060.Controls.Add(Me.chk177MEN010F060)
        Me.tpg176MEN010F060.Location = New System.Drawing.Point(4, 24)
        Me.tpg176MEN010F060.Name = "tpg176MEN010F060"
        Me.tpg176MEN010F060.Size = New System.Drawing.Size(1195, 456)
        Me.tpg176MEN010F060.TabIndex = 12
        Me.tpg176MEN010F060.Text = "　貸出物 　"
        '
        'lbl181MEN010F060
        '
        Me.lbl181MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl181MEN010F060.Location = New System.Drawing.Point(678, 68)
        Me.lbl181MEN010F060.Name = "lbl181MEN010F060"
        Me.lbl181MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl181MEN010F060.TabIndex = 4
        Me.lbl181MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk180MEN010F060
        '
        Me.chk180MEN010F060.Location = New System.Drawing.Point(60, 70)
        Me.chk180MEN010F060.Name = CONTROL_CHK180MEN010F060
        Me.chk180MEN010F060.Size = New System.Drawing.Size(282, 19)
        Me.chk180MEN010F060.TabIndex = 3
        Me.chk180MEN010F060.Text = "受領時に受領日が入力されていない"
        Me.chk180MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl179MEN010F060
        '
        Me.lbl179MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl179MEN010F060.Location = New System.Drawing.Point(678, 43)
        Me.lbl179MEN010F060.Name = "lbl179MEN010F060"
        Me.lbl179MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl179MEN010F060.TabIndex = 2
        Me.lbl179MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk178MEN010F060
        '
        Me.chk178MEN010F060.Location = New System.Drawing.Point(60, 45)
        Me.chk178MEN010F060.Name = CONTROL_CHK178MEN010F060
        Me.chk178MEN010F060.Size = New System.Drawing.Size(362, 19)
        Me.chk178MEN010F060.TabIndex = 1
        Me.chk178MEN010F060.Text = "マスタに存在しないコードが使われているもの"
        Me.chk178MEN010F060.UseVisualStyleBackColor = True
        '
        'chk177MEN010F060
        '
        Me.chk177MEN010F060.Location = New System.Drawing.Point(24, 20)
        Me.chk177MEN010F060.Name = CONTROL_CHK177MEN010F060
        Me.chk177MEN010F060.Size = New System.Drawing.Size(106, 19)
        Me.chk177MEN010F060.TabIndex = 0
        Me.chk177MEN010F060.Text = "貸出物情報"
        Me.chk177MEN010F060.UseVisualStyleBackColor = True
        '
        'tpg182MEN010F060
        '
        Me.tpg182MEN010F060.BackColor = System.Drawing.SystemColors.Control
        Me.tpg182MEN010F060.Controls.Add(Me.btn189MEN010F060)
        Me.tpg182MEN010F060.Controls.Add(Me.lbl188MEN010F060)
        Me.tpg182MEN010F060.Controls.Add(Me.chk187MEN010F060)
        Me.tpg182MEN010F060.Controls.Add(Me.btn186MEN010F060)
        Me.tpg182MEN010F060.Controls.Add(Me.lbl185MEN010F060)
        Me.tpg182MEN010F060.Controls.Add(Me.chk184MEN010F060)
        Me.tpg182MEN010F060.Controls.Add(Me.chk183MEN010F060)
        Me.tpg182MEN010F060.Location = New System.Drawing.Point(4, 24)
        Me.tpg182MEN010F060.Name = "tpg182MEN010F060"
        Me.tpg182MEN010F060.Size = New System.Drawing.Size(1195, 456)
        Me.tpg182MEN010F060.TabIndex = 13
        Me.tpg182MEN010F060.Text = "　医療費 　"
        '
        'btn189MEN010F060
        '
        Me.btn189MEN010F060.Location = New System.Drawing.Point(776, 67)
        Me.btn189MEN010F060.Name = "btn189MEN010F060"
        Me.btn189MEN010F060.Size = New System.Drawing.Size(85, 23)
        Me.btn189MEN010F060.TabIndex = 6
        Me.btn189MEN010F060.TabStop = False
        Me.btn189MEN010F060.Text = "自動修正"
        Me.btn189MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl188MEN010F060
        '
        Me.lbl188MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl188MEN010F060.Location = New System.Drawing.Point(678, 68)
        Me.lbl188MEN010F060.Name = "lbl188MEN010F060"
        Me.lbl188MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl188MEN010F060.TabIndex = 5
        Me.lbl188MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk187MEN010F060
        '
        Me.chk187MEN010F060.Location = New System.Drawing.Point(60, 70)
        Me.chk187MEN010F060.Name = CONTROL_CHK187MEN010F060
        Me.chk187MEN010F060.Size = New System.Drawing.Size(250, 19)
        Me.chk187MEN010F060.TabIndex = 4
        Me.chk187MEN010F060.Text = "科歴の医療費合計と一致しない"
        Me.chk187MEN010F060.UseVisualStyleBackColor = True
        '
        'btn186MEN010F060
        '
        Me.btn186MEN010F060.Location = New System.Drawing.Point(776, 42)
        Me.btn186MEN010F060.Name = "btn186MEN010F060"
        Me.btn186MEN010F060.Size = New System.Drawing.Size(85, 23)
        Me.btn186MEN010F060.TabIndex = 3
        Me.btn186MEN010F060.TabStop = False
        Me.btn186MEN010F060.Text = "自動修正"
        Me.btn186MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl185MEN010F060
        '
        Me.lbl185MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl185MEN010F060.Location = New System.Drawing.Point(678, 43)
        Me.lbl185MEN010F060.Name = "lbl185MEN010F060"
        Me.lbl185MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl185MEN010F060.TabIndex = 2
        Me.lbl185MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk184MEN010F060
        '
        Me.chk184MEN010F060.Location = New System.Drawing.Point(60, 45)
        Me.chk184MEN010F060.Name = CONTROL_CHK184MEN010F060
        Me.chk184MEN010F060.Size = New System.Drawing.Size(282, 19)
        Me.chk184MEN010F060.TabIndex = 1
        Me.chk184MEN010F060.Text = CONST_DISP_MESSAGE_CHK184_KAREIKI
        Me.chk184MEN010F060.UseVisualStyleBackColor = True
        '
        'chk183MEN010F060
        '
        Me.chk183MEN010F060.Location = New System.Drawing.Point(24, 20)
        Me.chk183MEN010F060.Name = CONTROL_CHK183MEN010F060
        Me.chk183MEN010F060.Size = New System.Drawing.Size(218, 19)
        Me.chk183MEN010F060.TabIndex = 0
        Me.chk183MEN010F060.Text = CONST_DISP_MESSAGE_CHK183_KAREKI
        Me.chk183MEN010F060.UseVisualStyleBackColor = True
        '
        'tpg190MEN010F060
        '
        Me.tpg190MEN010F060.BackColor = System.Drawing.SystemColors.Control
        Me.tpg190MEN010F060.Controls.Add(Me.lbl199MEN010F060)
        Me.tpg190MEN010F060.Controls.Add(Me.chk198MEN010F060)
        Me.tpg190MEN010F060.Controls.Add(Me.lbl197MEN010F060)
        Me.tpg190MEN010F060.Controls.Add(Me.chk196MEN010F060)
        Me.tpg190MEN010F060.Controls.Add(Me.lbl195MEN010F060)
        Me.tpg190MEN010F060.Controls.Add(Me.chk194MEN010F060)
        Me.tpg190MEN010F060.Controls.Add(Me.lbl193MEN010F060)
        Me.tpg190MEN010F060.Controls.Add(Me.chk192MEN010F060)
        Me.tpg190MEN010F060.Controls.Add(Me.chk191MEN010F060)
        Me.tpg190MEN010F060.Location = New System.Drawing.Point(4, 24)
        Me.tpg190MEN010F060.Name = "tpg190MEN010F060"
        Me.tpg190MEN010F060.Size = New System.Drawing.Size(1195, 456)
        Me.tpg190MEN010F060.TabIndex = 14
        Me.tpg190MEN010F060.Text = " ｸﾘﾆｶﾙﾊﾟｽ　"
        '
        'lbl199MEN010F060
        '
        Me.lbl199MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl199MEN010F060.Location = New System.Drawing.Point(678, 118)
        Me.lbl199MEN010F060.Name = "lbl199MEN010F060"
        Me.lbl199MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl199MEN010F060.TabIndex = 8
        Me.lbl199MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk198MEN010F060
        '
        Me.chk198MEN010F060.Location = New System.Drawing.Point(60, 120)
        Me.chk198MEN010F060.Name = CONTROL_CHK198MEN010F060
        Me.chk198MEN010F060.Size = New System.Drawing.Size(298, 19)
        Me.chk198MEN010F060.TabIndex = 7
        Me.chk198MEN010F060.Text = "理由１～理由４の内容が重複している"
        Me.chk198MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl197MEN010F060
        '
        Me.lbl197MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl197MEN010F060.Location = New System.Drawing.Point(678, 93)
        Me.lbl197MEN010F060.Name = "lbl197MEN010F060"
        Me.lbl197MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl197MEN010F060.TabIndex = 6
        Me.lbl197MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk196MEN010F060
        '
        Me.chk196MEN010F060.Location = New System.Drawing.Point(60, 95)
        Me.chk196MEN010F060.Name = CONTROL_CHK196MEN010F060
        Me.chk196MEN010F060.Size = New System.Drawing.Size(122, 19)
        Me.chk196MEN010F060.TabIndex = 5
        Me.chk196MEN010F060.Text = "日付チェック"
        Me.chk196MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl195MEN010F060
        '
        Me.lbl195MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl195MEN010F060.Location = New System.Drawing.Point(678, 68)
        Me.lbl195MEN010F060.Name = "lbl195MEN010F060"
        Me.lbl195MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl195MEN010F060.TabIndex = 4
        Me.lbl195MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk194MEN010F060
        '
        Me.chk194MEN010F060.Location = New System.Drawing.Point(60, 70)
        Me.chk194MEN010F060.Name = CONTROL_CHK194MEN010F060
        Me.chk194MEN010F060.Size = New System.Drawing.Size(362, 19)
        Me.chk194MEN010F060.TabIndex = 3
        Me.chk194MEN010F060.Text = "マスタに存在しないコードが使われているもの"
        Me.chk194MEN010F060.UseVisualStyleBackColor = True
        '
        'lbl193MEN010F060
        '
        Me.lbl193MEN010F060.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl193MEN010F060.Location = New System.Drawing.Point(678, 43)
        Me.lbl193MEN010F060.Name = "lbl193MEN010F060"
        Me.lbl193MEN010F060.Size = New System.Drawing.Size(92, 21)
        Me.lbl193MEN010F060.TabIndex = 2
        Me.lbl193MEN010F060.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chk192MEN010F060
        '
        Me.chk192MEN010F060.Location = New System.Drawing.Point(60, 45)
        Me.chk192MEN010F060.Name = CONTROL_CHK192MEN010F060
        Me.chk192MEN010F060.Size = New System.Drawing.Size(234, 19)
        Me.chk192MEN010F060.TabIndex = 1
        Me.chk192MEN010F060.Text = "必須チェック（パスコード）"
        Me.chk192MEN010F060.UseVisualStyleBackColor = True
        '
        'chk191MEN010F060
        '
        Me.chk191MEN010F060.Location = New System.Drawing.Point(24, 20)
        Me.chk191MEN010F060.Name = CONTROL_CHK191MEN010F060
        Me.chk191MEN010F060.Size = New System.Drawing.Size(90, 19)
        Me.chk191MEN010F060.TabIndex = 0
        Me.chk191MEN010F060.Text = "パス情報"
        Me.chk191MEN010F060.UseVisualStyleBackColor = True
        '
        'MEN010F060
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1210, 684)
        Me.Controls.Add(Me.tab017MEN010F060)
        Me.Controls.Add(Me.lbl016MEN010F060)
        Me.Controls.Add(Me.lbl015MEN010F060)
        Me.Controls.Add(Me.lbl014MEN010F060)
        Me.Controls.Add(Me.lbl013MEN010F060)
        Me.Controls.Add(Me.lbl012MEN010F060)
        Me.Controls.Add(Me.lbl011MEN010F060)
        Me.Controls.Add(Me.lbl010MEN010F060)
        Me.Controls.Add(Me.lbl009MEN010F060)
        Me.Controls.Add(Me.lbl008MEN010F060)
        Me.Controls.Add(Me.lbl007MEN010F060)
        Me.Controls.Add(Me.lbl006MEN010F060)
        Me.Controls.Add(Me.lbl005MEN010F060)
        Me.Controls.Add(Me.btn004MEN010F060)
        Me.Controls.Add(Me.btn003MEN010F060)
        Me.Controls.Add(Me.lbl002MEN010F060)
        Me.Controls.Add(Me.lbl001MEN010F060)
        Me.Name = "MEN010F060"
        Me.Text = "チェック処理"
        Me.Title = "チ ェ ッ ク 処 理"
        Me.Controls.SetChildIndex(Me.lbl001MEN010F060, 0)
        Me.Controls.SetChildIndex(Me.lbl002MEN010F060, 0)
        Me.Controls.SetChildIndex(Me.btn003MEN010F060, 0)
        Me.Controls.SetChildIndex(Me.btn004MEN010F060, 0)
        Me.Controls.SetChildIndex(Me.lbl005MEN010F060, 0)
        Me.Controls.SetChildIndex(Me.lbl006MEN010F060, 0)
        Me.Controls.SetChildIndex(Me.lbl007MEN010F060, 0)
        Me.Controls.SetChildIndex(Me.lbl008MEN010F060, 0)
        Me.Controls.SetChildIndex(Me.lbl009MEN010F060, 0)
        Me.Controls.SetChildIndex(Me.lbl010MEN010F060, 0)
        Me.Controls.SetChildIndex(Me.lbl011MEN010F060, 0)
        Me.Controls.SetChildIndex(Me.lbl012MEN010F060, 0)
        Me.Controls.SetChildIndex(Me.lbl013MEN010F060, 0)
        Me.Controls.SetChildIndex(Me.lbl014MEN010F060, 0)
        Me.Controls.SetChildIndex(Me.lbl015MEN010F060, 0)
        Me.Controls.SetChildIndex(Me.lbl016MEN010F060, 0)
        Me.Controls.SetChildIndex(Me.tab017MEN010F060, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F020, 0)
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
        Me.tab017MEN010F060.ResumeLayout(False)
        Me.tpg018MEN010F060.ResumeLayout(False)
        Me.tpg044MEN010F060.ResumeLayout(False)
        Me.tpg058MEN010F060.ResumeLayout(False)
        Me.tpg093MEN010F060.ResumeLayout(False)
        Me.tpg110MEN010F060.ResumeLayout(False)
        Me.tpg124MEN010F060.ResumeLayout(False)
        Me.tpg135MEN010F060.ResumeLayout(False)
        Me.tpg146MEN010F060.ResumeLayout(False)
        Me.tpg157MEN010F060.ResumeLayout(False)
        Me.tpg176MEN010F060.ResumeLayout(False)
        Me.tpg182MEN010F060.ResumeLayout(False)
        Me.tpg190MEN010F060.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
