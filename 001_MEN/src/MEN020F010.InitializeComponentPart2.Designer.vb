Partial Class MEN020F010
    Inherits MEN.MEN000F020

    '''<summary>
    '''InitializeComponent の必要なメソッドです。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        'CMB108:コンボボックス
        Me.cmb108MEN020F010.DisplayMember = "CNT_CD"
        Me.cmb108MEN020F010.DisplayMemberEx = "CNT_NM"
        Me.cmb108MEN020F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb108MEN020F010.DropDownWidth = 211
        Me.cmb108MEN020F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb108MEN020F010.LinkControl = "lbl109MEN020F010"
        Me.cmb108MEN020F010.Location = New System.Drawing.Point(253, 6)
        Me.cmb108MEN020F010.Name = "cmb108MEN020F010"
        Me.cmb108MEN020F010.Size = New System.Drawing.Size(68, 23)
        Me.cmb108MEN020F010.TabIndex = 1
        Me.cmb108MEN020F010.ValueMember = "CNT_CD"
        '
        'LBL107:ラベル
        '
        Me.lbl107MEN020F010.Location = New System.Drawing.Point(5, 10)
        Me.lbl107MEN020F010.Name = "lbl107MEN020F010"
        Me.lbl107MEN020F010.Size = New System.Drawing.Size(247, 15)
        Me.lbl107MEN020F010.TabIndex = 0
        Me.lbl107MEN020F010.Text = "一般病棟以外 へ の移動"
        Me.lbl107MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'タブ：病名
        '
        Me.tpg127MEN020F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg127MEN020F010.Controls.Add(Me.lbl166MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl165MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl164MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl163MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl162MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl161MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl160MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl159MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl158MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl157MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl156MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl155MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl154MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl153MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl152MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl151MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl150MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl149MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl148MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl147MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl146MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl145MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl144MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl143MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl142MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl141MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl140MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl139MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl138MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl137MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl136MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl135MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl134MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl133MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl132MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl131MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl130MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl129MEN020F010)
        Me.tpg127MEN020F010.Controls.Add(Me.lbl128MEN020F010)
        Me.tpg127MEN020F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg127MEN020F010.Name = "tpg127MEN020F010"
        Me.tpg127MEN020F010.Size = New System.Drawing.Size(1043, 309)
        Me.tpg127MEN020F010.TabIndex = 1
        Me.tpg127MEN020F010.Text = "      病名　　　"
        '
        'LBL166:ラベル
        '
        Me.lbl166MEN020F010.AutoEllipsis = True
        Me.lbl166MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl166MEN020F010.Location = New System.Drawing.Point(245, 282)
        Me.lbl166MEN020F010.Name = "lbl166MEN020F010"
        Me.lbl166MEN020F010.Size = New System.Drawing.Size(789, 20)
        Me.lbl166MEN020F010.TabIndex = 0
        Me.lbl166MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL165:ラベル
        '
        Me.lbl165MEN020F010.AutoEllipsis = True
        Me.lbl165MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl165MEN020F010.Location = New System.Drawing.Point(184, 282)
        Me.lbl165MEN020F010.Name = "lbl165MEN020F010"
        Me.lbl165MEN020F010.Size = New System.Drawing.Size(57, 20)
        Me.lbl165MEN020F010.TabIndex = 0
        Me.lbl165MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL164:ラベル
        '
        Me.lbl164MEN020F010.Location = New System.Drawing.Point(155, 285)
        Me.lbl164MEN020F010.Name = "lbl164MEN020F010"
        Me.lbl164MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl164MEN020F010.TabIndex = 0
        Me.lbl164MEN020F010.Text = "４"
        '
        'LBL163:ラベル
        '
        Me.lbl163MEN020F010.AutoEllipsis = True
        Me.lbl163MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl163MEN020F010.Location = New System.Drawing.Point(245, 257)
        Me.lbl163MEN020F010.Name = "lbl163MEN020F010"
        Me.lbl163MEN020F010.Size = New System.Drawing.Size(789, 20)
        Me.lbl163MEN020F010.TabIndex = 0
        Me.lbl163MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL162:ラベル
        '
        Me.lbl162MEN020F010.AutoEllipsis = True
        Me.lbl162MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl162MEN020F010.Location = New System.Drawing.Point(184, 257)
        Me.lbl162MEN020F010.Name = "lbl162MEN020F010"
        Me.lbl162MEN020F010.Size = New System.Drawing.Size(57, 20)
        Me.lbl162MEN020F010.TabIndex = 0
        Me.lbl162MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL161:ラベル
        '
        Me.lbl161MEN020F010.Location = New System.Drawing.Point(155, 260)
        Me.lbl161MEN020F010.Name = "lbl161MEN020F010"
        Me.lbl161MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl161MEN020F010.TabIndex = 0
        Me.lbl161MEN020F010.Text = "３"
        '
        'LBL160:ラベル
        '
        Me.lbl160MEN020F010.AutoEllipsis = True
        Me.lbl160MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl160MEN020F010.Location = New System.Drawing.Point(245, 232)
        Me.lbl160MEN020F010.Name = "lbl160MEN020F010"
        Me.lbl160MEN020F010.Size = New System.Drawing.Size(789, 20)
        Me.lbl160MEN020F010.TabIndex = 0
        Me.lbl160MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL159:ラベル
        '
        Me.lbl159MEN020F010.AutoEllipsis = True
        Me.lbl159MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl159MEN020F010.Location = New System.Drawing.Point(184, 232)
        Me.lbl159MEN020F010.Name = "lbl159MEN020F010"
        Me.lbl159MEN020F010.Size = New System.Drawing.Size(57, 20)
        Me.lbl159MEN020F010.TabIndex = 0
        Me.lbl159MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL158:ラベル
        '
        Me.lbl158MEN020F010.Location = New System.Drawing.Point(155, 235)
        Me.lbl158MEN020F010.Name = "lbl158MEN020F010"
        Me.lbl158MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl158MEN020F010.TabIndex = 0
        Me.lbl158MEN020F010.Text = "２"
        '
        'LBL157:ラベル
        '
        Me.lbl157MEN020F010.AutoEllipsis = True
        Me.lbl157MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl157MEN020F010.Location = New System.Drawing.Point(245, 207)
        Me.lbl157MEN020F010.Name = "lbl157MEN020F010"
        Me.lbl157MEN020F010.Size = New System.Drawing.Size(789, 20)
        Me.lbl157MEN020F010.TabIndex = 0
        Me.lbl157MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL156:ラベル
        '
        Me.lbl156MEN020F010.AutoEllipsis = True
        Me.lbl156MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl156MEN020F010.Location = New System.Drawing.Point(184, 207)
        Me.lbl156MEN020F010.Name = "lbl156MEN020F010"
        Me.lbl156MEN020F010.Size = New System.Drawing.Size(57, 20)
        Me.lbl156MEN020F010.TabIndex = 0
        Me.lbl156MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL155:ラベル
        '
        Me.lbl155MEN020F010.Location = New System.Drawing.Point(155, 210)
        Me.lbl155MEN020F010.Name = "lbl155MEN020F010"
        Me.lbl155MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl155MEN020F010.TabIndex = 0
        Me.lbl155MEN020F010.Text = "１"
        '
        'LBL154:ラベル
        '
        Me.lbl154MEN020F010.Location = New System.Drawing.Point(9, 210)
        Me.lbl154MEN020F010.Name = "lbl154MEN020F010"
        Me.lbl154MEN020F010.Size = New System.Drawing.Size(135, 15)
        Me.lbl154MEN020F010.TabIndex = 0
        Me.lbl154MEN020F010.Text = "入院後発症疾患名"
        '
        'LBL153:ラベル
        '
        Me.lbl153MEN020F010.AutoEllipsis = True
        Me.lbl153MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl153MEN020F010.Location = New System.Drawing.Point(245, 182)
        Me.lbl153MEN020F010.Name = "lbl153MEN020F010"
        Me.lbl153MEN020F010.Size = New System.Drawing.Size(789, 20)
        Me.lbl153MEN020F010.TabIndex = 0
        Me.lbl153MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL152:ラベル
        '
        Me.lbl152MEN020F010.AutoEllipsis = True
        Me.lbl152MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl152MEN020F010.Location = New System.Drawing.Point(184, 182)
        Me.lbl152MEN020F010.Name = "lbl152MEN020F010"
        Me.lbl152MEN020F010.Size = New System.Drawing.Size(57, 20)
        Me.lbl152MEN020F010.TabIndex = 0
        Me.lbl152MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL151:ラベル
        '
        Me.lbl151MEN020F010.Location = New System.Drawing.Point(155, 185)
        Me.lbl151MEN020F010.Name = "lbl151MEN020F010"
        Me.lbl151MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl151MEN020F010.TabIndex = 0
        Me.lbl151MEN020F010.Text = "４"
        '
        'LBL150:ラベル
        '
        Me.lbl150MEN020F010.AutoEllipsis = True
        Me.lbl150MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl150MEN020F010.Location = New System.Drawing.Point(245, 157)
        Me.lbl150MEN020F010.Name = "lbl150MEN020F010"
        Me.lbl150MEN020F010.Size = New System.Drawing.Size(789, 20)
        Me.lbl150MEN020F010.TabIndex = 0
        Me.lbl150MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL149:ラベル
        '
        Me.lbl149MEN020F010.AutoEllipsis = True
        Me.lbl149MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl149MEN020F010.Location = New System.Drawing.Point(184, 157)
        Me.lbl149MEN020F010.Name = "lbl149MEN020F010"
        Me.lbl149MEN020F010.Size = New System.Drawing.Size(57, 20)
        Me.lbl149MEN020F010.TabIndex = 0
        Me.lbl149MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL148:ラベル
        '
        Me.lbl148MEN020F010.Location = New System.Drawing.Point(155, 160)
        Me.lbl148MEN020F010.Name = "lbl148MEN020F010"
        Me.lbl148MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl148MEN020F010.TabIndex = 0
        Me.lbl148MEN020F010.Text = "３"
        '
        'LBL147:ラベル
        '
        Me.lbl147MEN020F010.AutoEllipsis = True
        Me.lbl147MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl147MEN020F010.Location = New System.Drawing.Point(245, 132)
        Me.lbl147MEN020F010.Name = "lbl147MEN020F010"
        Me.lbl147MEN020F010.Size = New System.Drawing.Size(789, 20)
        Me.lbl147MEN020F010.TabIndex = 0
        Me.lbl147MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL146:ラベル
        '
        Me.lbl146MEN020F010.AutoEllipsis = True
        Me.lbl146MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl146MEN020F010.Location = New System.Drawing.Point(184, 132)
        Me.lbl146MEN020F010.Name = "lbl146MEN020F010"
        Me.lbl146MEN020F010.Size = New System.Drawing.Size(57, 20)
        Me.lbl146MEN020F010.TabIndex = 0
        Me.lbl146MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL145:ラベル
        '
        Me.lbl145MEN020F010.Location = New System.Drawing.Point(155, 135)
        Me.lbl145MEN020F010.Name = "lbl145MEN020F010"
        Me.lbl145MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl145MEN020F010.TabIndex = 0
        Me.lbl145MEN020F010.Text = "２"
        '
        'LBL144:ラベル
        '
        Me.lbl144MEN020F010.AutoEllipsis = True
        Me.lbl144MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl144MEN020F010.Location = New System.Drawing.Point(245, 107)
        Me.lbl144MEN020F010.Name = "lbl144MEN020F010"
        Me.lbl144MEN020F010.Size = New System.Drawing.Size(789, 20)
        Me.lbl144MEN020F010.TabIndex = 0
        Me.lbl144MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL143:ラベル
        '
        Me.lbl143MEN020F010.AutoEllipsis = True
        Me.lbl143MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl143MEN020F010.Location = New System.Drawing.Point(184, 107)
        Me.lbl143MEN020F010.Name = "lbl143MEN020F010"
        Me.lbl143MEN020F010.Size = New System.Drawing.Size(57, 20)
        Me.lbl143MEN020F010.TabIndex = 0
        Me.lbl143MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL142:ラベル
        '
        Me.lbl142MEN020F010.Location = New System.Drawing.Point(155, 110)
        Me.lbl142MEN020F010.Name = "lbl142MEN020F010"
        Me.lbl142MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl142MEN020F010.TabIndex = 0
        Me.lbl142MEN020F010.Text = "１"
        '
        'LBL141:ラベル
        '
        Me.lbl141MEN020F010.Location = New System.Drawing.Point(9, 110)
        Me.lbl141MEN020F010.Name = "lbl141MEN020F010"
        Me.lbl141MEN020F010.Size = New System.Drawing.Size(119, 15)
        Me.lbl141MEN020F010.TabIndex = 0
        Me.lbl141MEN020F010.Text = "入院時併存症名"
        '
        'LBL140:ラベル
        '
        Me.lbl140MEN020F010.AutoEllipsis = True
        Me.lbl140MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl140MEN020F010.Location = New System.Drawing.Point(245, 82)
        Me.lbl140MEN020F010.Name = "lbl140MEN020F010"
        Me.lbl140MEN020F010.Size = New System.Drawing.Size(789, 20)
        Me.lbl140MEN020F010.TabIndex = 0
        Me.lbl140MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL139:ラベル
        '
        Me.lbl139MEN020F010.AutoEllipsis = True
        Me.lbl139MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl139MEN020F010.Location = New System.Drawing.Point(184, 82)
        Me.lbl139MEN020F010.Name = "lbl139MEN020F010"
        Me.lbl139MEN020F010.Size = New System.Drawing.Size(57, 20)
        Me.lbl139MEN020F010.TabIndex = 0
        Me.lbl139MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL138:ラベル
        '
        Me.lbl138MEN020F010.Location = New System.Drawing.Point(139, 85)
        Me.lbl138MEN020F010.Name = "lbl138MEN020F010"
        Me.lbl138MEN020F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl138MEN020F010.TabIndex = 0
        Me.lbl138MEN020F010.Text = "２位"
        '
        'LBL137:ラベル
        '
        Me.lbl137MEN020F010.AutoEllipsis = True
        Me.lbl137MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl137MEN020F010.Location = New System.Drawing.Point(245, 57)
        Me.lbl137MEN020F010.Name = "lbl137MEN020F010"
        Me.lbl137MEN020F010.Size = New System.Drawing.Size(789, 20)
        Me.lbl137MEN020F010.TabIndex = 0
        Me.lbl137MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL136:ラベル
        '
        Me.lbl136MEN020F010.AutoEllipsis = True
        Me.lbl136MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl136MEN020F010.Location = New System.Drawing.Point(184, 57)
        Me.lbl136MEN020F010.Name = "lbl136MEN020F010"
        Me.lbl136MEN020F010.Size = New System.Drawing.Size(57, 20)
        Me.lbl136MEN020F010.TabIndex = 0
        Me.lbl136MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL135:ラベル
        '
        Me.lbl135MEN020F010.Location = New System.Drawing.Point(139, 60)
        Me.lbl135MEN020F010.Name = "lbl135MEN020F010"
        Me.lbl135MEN020F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl135MEN020F010.TabIndex = 0
        Me.lbl135MEN020F010.Text = "１位"
        '
        'LBL134:ラベル
        '
        Me.lbl134MEN020F010.Location = New System.Drawing.Point(9, 60)
        Me.lbl134MEN020F010.Name = "lbl134MEN020F010"
        Me.lbl134MEN020F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl134MEN020F010.TabIndex = 0
        Me.lbl134MEN020F010.Text = "医療資源投入"
        '
        'LBL133:ラベル
        '
        Me.lbl133MEN020F010.AutoEllipsis = True
        Me.lbl133MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl133MEN020F010.Location = New System.Drawing.Point(245, 32)
        Me.lbl133MEN020F010.Name = "lbl133MEN020F010"
        Me.lbl133MEN020F010.Size = New System.Drawing.Size(789, 20)
        Me.lbl133MEN020F010.TabIndex = 0
        Me.lbl133MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL132:ラベル
        '
        Me.lbl132MEN020F010.AutoEllipsis = True
        Me.lbl132MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl132MEN020F010.Location = New System.Drawing.Point(184, 32)
        Me.lbl132MEN020F010.Name = "lbl132MEN020F010"
        Me.lbl132MEN020F010.Size = New System.Drawing.Size(57, 20)
        Me.lbl132MEN020F010.TabIndex = 0
        Me.lbl132MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL131:ラベル
        '
        Me.lbl131MEN020F010.Location = New System.Drawing.Point(9, 35)
        Me.lbl131MEN020F010.Name = "lbl131MEN020F010"
        Me.lbl131MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl131MEN020F010.TabIndex = 0
        Me.lbl131MEN020F010.Text = "入院契機"
        '
        'LBL130:ラベル
        '
        Me.lbl130MEN020F010.AutoEllipsis = True
        Me.lbl130MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl130MEN020F010.Location = New System.Drawing.Point(245, 7)
        Me.lbl130MEN020F010.Name = "lbl130MEN020F010"
        Me.lbl130MEN020F010.Size = New System.Drawing.Size(789, 20)
        Me.lbl130MEN020F010.TabIndex = 0
        Me.lbl130MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL129:ラベル
        '
        Me.lbl129MEN020F010.AutoEllipsis = True
        Me.lbl129MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl129MEN020F010.Location = New System.Drawing.Point(184, 7)
        Me.lbl129MEN020F010.Name = "lbl129MEN020F010"
        Me.lbl129MEN020F010.Size = New System.Drawing.Size(57, 20)
        Me.lbl129MEN020F010.TabIndex = 0
        Me.lbl129MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL128:ラベル
        '
        Me.lbl128MEN020F010.Location = New System.Drawing.Point(9, 10)
        Me.lbl128MEN020F010.Name = "lbl128MEN020F010"
        Me.lbl128MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl128MEN020F010.TabIndex = 0
        Me.lbl128MEN020F010.Text = "主傷病名"
        '
        'タブ：手術
        '
        Me.tpg167MEN020F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg167MEN020F010.Controls.Add(Me.lbl214MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl213MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl212MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl211MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl210MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl209MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl208MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl207MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl206MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl205MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl204MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl203MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl202MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl201MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl200MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl199MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl198MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl197MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl196MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl195MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl194MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl193MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl192MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl191MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl190MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl189MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl188MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl187MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl186MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl185MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl184MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl183MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl182MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl181MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl180MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl179MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl178MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl177MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl176MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl175MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl174MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl173MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl172MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl171MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl170MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl169MEN020F010)
        Me.tpg167MEN020F010.Controls.Add(Me.lbl168MEN020F010)
        Me.tpg167MEN020F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg167MEN020F010.Name = "tpg167MEN020F010"
        Me.tpg167MEN020F010.Size = New System.Drawing.Size(1043, 309)
        Me.tpg167MEN020F010.TabIndex = 2
        Me.tpg167MEN020F010.Text = "      手術　　　"
        '
        'LBL214:ラベル
        '
        Me.lbl214MEN020F010.AutoEllipsis = True
        Me.lbl214MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl214MEN020F010.Location = New System.Drawing.Point(867, 275)
        Me.lbl214MEN020F010.Name = "lbl214MEN020F010"
        Me.lbl214MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl214MEN020F010.TabIndex = 0
        Me.lbl214MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL213:ラベル
        '
        Me.lbl213MEN020F010.AutoEllipsis = True
        Me.lbl213MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl213MEN020F010.Location = New System.Drawing.Point(695, 275)
        Me.lbl213MEN020F010.Name = "lbl213MEN020F010"
        Me.lbl213MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl213MEN020F010.TabIndex = 0
        Me.lbl213MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL212:ラベル
        '
        Me.lbl212MEN020F010.AutoEllipsis = True
        Me.lbl212MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl212MEN020F010.Location = New System.Drawing.Point(595, 275)
        Me.lbl212MEN020F010.Name = "lbl212MEN020F010"
        Me.lbl212MEN020F010.Size = New System.Drawing.Size(96, 20)
        Me.lbl212MEN020F010.TabIndex = 0
        Me.lbl212MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL211:ラベル
        '
        Me.lbl211MEN020F010.AutoEllipsis = True
        Me.lbl211MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl211MEN020F010.Location = New System.Drawing.Point(474, 275)
        Me.lbl211MEN020F010.Name = "lbl211MEN020F010"
        Me.lbl211MEN020F010.Size = New System.Drawing.Size(116, 20)
        Me.lbl211MEN020F010.TabIndex = 0
        Me.lbl211MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL210:ラベル
        '
        Me.lbl210MEN020F010.AutoEllipsis = True
        Me.lbl210MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl210MEN020F010.Location = New System.Drawing.Point(381, 275)
        Me.lbl210MEN020F010.Name = "lbl210MEN020F010"
        Me.lbl210MEN020F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl210MEN020F010.TabIndex = 0
        Me.lbl210MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL209:ラベル
        '
        Me.lbl209MEN020F010.AutoEllipsis = True
        Me.lbl209MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl209MEN020F010.Location = New System.Drawing.Point(98, 248)
        Me.lbl209MEN020F010.Name = "lbl209MEN020F010"
        Me.lbl209MEN020F010.Size = New System.Drawing.Size(936, 20)
        Me.lbl209MEN020F010.TabIndex = 0
        Me.lbl209MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL208:ラベル
        '
        Me.lbl208MEN020F010.AutoEllipsis = True
        Me.lbl208MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl208MEN020F010.Location = New System.Drawing.Point(38, 248)
        Me.lbl208MEN020F010.Name = "lbl208MEN020F010"
        Me.lbl208MEN020F010.Size = New System.Drawing.Size(55, 20)
        Me.lbl208MEN020F010.TabIndex = 0
        Me.lbl208MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL207:ラベル
        '
        Me.lbl207MEN020F010.Location = New System.Drawing.Point(9, 252)
        Me.lbl207MEN020F010.Name = "lbl207MEN020F010"
        Me.lbl207MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl207MEN020F010.TabIndex = 0
        Me.lbl207MEN020F010.Text = "５"
        '
        'LBL206:ラベル
        '
        Me.lbl206MEN020F010.AutoEllipsis = True
        Me.lbl206MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl206MEN020F010.Location = New System.Drawing.Point(867, 221)
        Me.lbl206MEN020F010.Name = "lbl206MEN020F010"
        Me.lbl206MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl206MEN020F010.TabIndex = 0
        Me.lbl206MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL205:ラベル
        '
        Me.lbl205MEN020F010.AutoEllipsis = True
        Me.lbl205MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl205MEN020F010.Location = New System.Drawing.Point(695, 221)
        Me.lbl205MEN020F010.Name = "lbl205MEN020F010"
        Me.lbl205MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl205MEN020F010.TabIndex = 0
        Me.lbl205MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL204:ラベル
        '
        Me.lbl204MEN020F010.AutoEllipsis = True
        Me.lbl204MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl204MEN020F010.Location = New System.Drawing.Point(595, 221)
        Me.lbl204MEN020F010.Name = "lbl204MEN020F010"
        Me.lbl204MEN020F010.Size = New System.Drawing.Size(96, 20)
        Me.lbl204MEN020F010.TabIndex = 0
        Me.lbl204MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL203:ラベル
        '
        Me.lbl203MEN020F010.AutoEllipsis = True
        Me.lbl203MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl203MEN020F010.Location = New System.Drawing.Point(474, 221)
        Me.lbl203MEN020F010.Name = "lbl203MEN020F010"
        Me.lbl203MEN020F010.Size = New System.Drawing.Size(116, 20)
        Me.lbl203MEN020F010.TabIndex = 0
        Me.lbl203MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL202:ラベル
        '
        Me.lbl202MEN020F010.AutoEllipsis = True
        Me.lbl202MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl202MEN020F010.Location = New System.Drawing.Point(381, 221)
        Me.lbl202MEN020F010.Name = "lbl202MEN020F010"
        Me.lbl202MEN020F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl202MEN020F010.TabIndex = 0
        Me.lbl202MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL201:ラベル
        '
        Me.lbl201MEN020F010.AutoEllipsis = True
        Me.lbl201MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl201MEN020F010.Location = New System.Drawing.Point(98, 194)
        Me.lbl201MEN020F010.Name = "lbl201MEN020F010"
        Me.lbl201MEN020F010.Size = New System.Drawing.Size(936, 20)
        Me.lbl201MEN020F010.TabIndex = 0
        Me.lbl201MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL200:ラベル
        '
        Me.lbl200MEN020F010.AutoEllipsis = True
        Me.lbl200MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl200MEN020F010.Location = New System.Drawing.Point(38, 194)
        Me.lbl200MEN020F010.Name = "lbl200MEN020F010"
        Me.lbl200MEN020F010.Size = New System.Drawing.Size(55, 20)
        Me.lbl200MEN020F010.TabIndex = 0
        Me.lbl200MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL199:ラベル
        '
        Me.lbl199MEN020F010.Location = New System.Drawing.Point(9, 198)
        Me.lbl199MEN020F010.Name = "lbl199MEN020F010"
        Me.lbl199MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl199MEN020F010.TabIndex = 0
        Me.lbl199MEN020F010.Text = "４"
        '
        'LBL198:ラベル
        '
        Me.lbl198MEN020F010.AutoEllipsis = True
        Me.lbl198MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl198MEN020F010.Location = New System.Drawing.Point(867, 167)
        Me.lbl198MEN020F010.Name = "lbl198MEN020F010"
        Me.lbl198MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl198MEN020F010.TabIndex = 0
        Me.lbl198MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL197:ラベル
        '
        Me.lbl197MEN020F010.AutoEllipsis = True
        Me.lbl197MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl197MEN020F010.Location = New System.Drawing.Point(695, 167)
        Me.lbl197MEN020F010.Name = "lbl197MEN020F010"
        Me.lbl197MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl197MEN020F010.TabIndex = 0
        Me.lbl197MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL196:ラベル
        '
        Me.lbl196MEN020F010.AutoEllipsis = True
        Me.lbl196MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl196MEN020F010.Location = New System.Drawing.Point(595, 167)
        Me.lbl196MEN020F010.Name = "lbl196MEN020F010"
        Me.lbl196MEN020F010.Size = New System.Drawing.Size(96, 20)
        Me.lbl196MEN020F010.TabIndex = 0
        Me.lbl196MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL195:ラベル
        '
        Me.lbl195MEN020F010.AutoEllipsis = True
        Me.lbl195MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl195MEN020F010.Location = New System.Drawing.Point(474, 167)
        Me.lbl195MEN020F010.Name = "lbl195MEN020F010"
        Me.lbl195MEN020F010.Size = New System.Drawing.Size(116, 20)
        Me.lbl195MEN020F010.TabIndex = 0
        Me.lbl195MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL194:ラベル
        '
        Me.lbl194MEN020F010.AutoEllipsis = True
        Me.lbl194MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl194MEN020F010.Location = New System.Drawing.Point(381, 167)
        Me.lbl194MEN020F010.Name = "lbl194MEN020F010"
        Me.lbl194MEN020F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl194MEN020F010.TabIndex = 0
        Me.lbl194MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL193:ラベル
        '
        Me.lbl193MEN020F010.AutoEllipsis = True
        Me.lbl193MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl193MEN020F010.Location = New System.Drawing.Point(98, 140)
        Me.lbl193MEN020F010.Name = "lbl193MEN020F010"
        Me.lbl193MEN020F010.Size = New System.Drawing.Size(936, 20)
        Me.lbl193MEN020F010.TabIndex = 0
        Me.lbl193MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL192:ラベル
        '
        Me.lbl192MEN020F010.AutoEllipsis = True
        Me.lbl192MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl192MEN020F010.Location = New System.Drawing.Point(38, 140)
        Me.lbl192MEN020F010.Name = "lbl192MEN020F010"
        Me.lbl192MEN020F010.Size = New System.Drawing.Size(55, 20)
        Me.lbl192MEN020F010.TabIndex = 0
        Me.lbl192MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL191:ラベル
        '
        Me.lbl191MEN020F010.Location = New System.Drawing.Point(9, 144)
        Me.lbl191MEN020F010.Name = "lbl191MEN020F010"
        Me.lbl191MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl191MEN020F010.TabIndex = 0
        Me.lbl191MEN020F010.Text = "３"
        '
        'LBL190:ラベル
        '
        Me.lbl190MEN020F010.AutoEllipsis = True
        Me.lbl190MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl190MEN020F010.Location = New System.Drawing.Point(867, 113)
        Me.lbl190MEN020F010.Name = "lbl190MEN020F010"
        Me.lbl190MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl190MEN020F010.TabIndex = 0
        Me.lbl190MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL189:ラベル
        '
        Me.lbl189MEN020F010.AutoEllipsis = True
        Me.lbl189MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl189MEN020F010.Location = New System.Drawing.Point(695, 113)
        Me.lbl189MEN020F010.Name = "lbl189MEN020F010"
        Me.lbl189MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl189MEN020F010.TabIndex = 0
        Me.lbl189MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL188:ラベル
        '
        Me.lbl188MEN020F010.AutoEllipsis = True
        Me.lbl188MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl188MEN020F010.Location = New System.Drawing.Point(595, 113)
        Me.lbl188MEN020F010.Name = "lbl188MEN020F010"
        Me.lbl188MEN020F010.Size = New System.Drawing.Size(96, 20)
        Me.lbl188MEN020F010.TabIndex = 0
        Me.lbl188MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL187:ラベル
        '
        Me.lbl187MEN020F010.AutoEllipsis = True
        Me.lbl187MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl187MEN020F010.Location = New System.Drawing.Point(474, 113)
        Me.lbl187MEN020F010.Name = "lbl187MEN020F010"
        Me.lbl187MEN020F010.Size = New System.Drawing.Size(116, 20)
        Me.lbl187MEN020F010.TabIndex = 0
        Me.lbl187MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL186:ラベル
        '
        Me.lbl186MEN020F010.AutoEllipsis = True
        Me.lbl186MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl186MEN020F010.Location = New System.Drawing.Point(381, 113)
        Me.lbl186MEN020F010.Name = "lbl186MEN020F010"
        Me.lbl186MEN020F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl186MEN020F010.TabIndex = 0
        Me.lbl186MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL185:ラベル
        '
        Me.lbl185MEN020F010.AutoEllipsis = True
        Me.lbl185MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl185MEN020F010.Location = New System.Drawing.Point(98, 86)
        Me.lbl185MEN020F010.Name = "lbl185MEN020F010"
        Me.lbl185MEN020F010.Size = New System.Drawing.Size(936, 20)
        Me.lbl185MEN020F010.TabIndex = 0
        Me.lbl185MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL184:ラベル
        '
        Me.lbl184MEN020F010.AutoEllipsis = True
        Me.lbl184MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl184MEN020F010.Location = New System.Drawing.Point(38, 86)
        Me.lbl184MEN020F010.Name = "lbl184MEN020F010"
        Me.lbl184MEN020F010.Size = New System.Drawing.Size(55, 20)
        Me.lbl184MEN020F010.TabIndex = 0
        Me.lbl184MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL183:ラベル
        '
        Me.lbl183MEN020F010.Location = New System.Drawing.Point(9, 90)
        Me.lbl183MEN020F010.Name = "lbl183MEN020F010"
        Me.lbl183MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl183MEN020F010.TabIndex = 0
        Me.lbl183MEN020F010.Text = "２"
        '
        'LBL182:ラベル
        '
        Me.lbl182MEN020F010.AutoEllipsis = True
        Me.lbl182MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl182MEN020F010.Location = New System.Drawing.Point(867, 59)
        Me.lbl182MEN020F010.Name = "lbl182MEN020F010"
        Me.lbl182MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl182MEN020F010.TabIndex = 0
        Me.lbl182MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL181:ラベル
        '
        Me.lbl181MEN020F010.AutoEllipsis = True
        Me.lbl181MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl181MEN020F010.Location = New System.Drawing.Point(695, 59)
        Me.lbl181MEN020F010.Name = "lbl181MEN020F010"
        Me.lbl181MEN020F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl181MEN020F010.TabIndex = 0
        Me.lbl181MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL180:ラベル
        '
        Me.lbl180MEN020F010.AutoEllipsis = True
        Me.lbl180MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl180MEN020F010.Location = New System.Drawing.Point(595, 59)
        Me.lbl180MEN020F010.Name = "lbl180MEN020F010"
        Me.lbl180MEN020F010.Size = New System.Drawing.Size(96, 20)
        Me.lbl180MEN020F010.TabIndex = 0
        Me.lbl180MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL179:ラベル
        '
        Me.lbl179MEN020F010.AutoEllipsis = True
        Me.lbl179MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl179MEN020F010.Location = New System.Drawing.Point(474, 59)
        Me.lbl179MEN020F010.Name = "lbl179MEN020F010"
        Me.lbl179MEN020F010.Size = New System.Drawing.Size(116, 20)
        Me.lbl179MEN020F010.TabIndex = 0
        Me.lbl179MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL178:ラベル
        '
        Me.lbl178MEN020F010.AutoEllipsis = True
        Me.lbl178MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl178MEN020F010.Location = New System.Drawing.Point(381, 59)
        Me.lbl178MEN020F010.Name = "lbl178MEN020F010"
        Me.lbl178MEN020F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl178MEN020F010.TabIndex = 0
        Me.lbl178MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL177:ラベル
        '
        Me.lbl177MEN020F010.AutoEllipsis = True
        Me.lbl177MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl177MEN020F010.Location = New System.Drawing.Point(98, 32)
        Me.lbl177MEN020F010.Name = "lbl177MEN020F010"
        Me.lbl177MEN020F010.Size = New System.Drawing.Size(936, 20)
        Me.lbl177MEN020F010.TabIndex = 0
        Me.lbl177MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL176:ラベル
        '
        Me.lbl176MEN020F010.AutoEllipsis = True
        Me.lbl176MEN020F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl176MEN020F010.Location = New System.Drawing.Point(38, 32)
        Me.lbl176MEN020F010.Name = "lbl176MEN020F010"
        Me.lbl176MEN020F010.Size = New System.Drawing.Size(55, 20)
        Me.lbl176MEN020F010.TabIndex = 0
        Me.lbl176MEN020F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LBL175:ラベル
        '
        Me.lbl175MEN020F010.Location = New System.Drawing.Point(9, 36)
        Me.lbl175MEN020F010.Name = "lbl175MEN020F010"
        Me.lbl175MEN020F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl175MEN020F010.TabIndex = 0
        Me.lbl175MEN020F010.Text = "１"
        '
        'LBL174:ラベル
        '
        Me.lbl174MEN020F010.Location = New System.Drawing.Point(867, 10)
        Me.lbl174MEN020F010.Name = "lbl174MEN020F010"
        Me.lbl174MEN020F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl174MEN020F010.TabIndex = 0
        Me.lbl174MEN020F010.Text = "麻酔"
        '
        'LBL173:ラベル
        '
        Me.lbl173MEN020F010.Location = New System.Drawing.Point(695, 10)
        Me.lbl173MEN020F010.Name = "lbl173MEN020F010"
        Me.lbl173MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl173MEN020F010.TabIndex = 0
        Me.lbl173MEN020F010.Text = "手術側数"
        '
        'LBL172:ラベル
        '
        Me.lbl172MEN020F010.Location = New System.Drawing.Point(595, 10)
        Me.lbl172MEN020F010.Name = "lbl172MEN020F010"
        Me.lbl172MEN020F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl172MEN020F010.TabIndex = 0
        Me.lbl172MEN020F010.Text = "手術回数"
        '
        'LBL171:ラベル
        '
        Me.lbl171MEN020F010.Location = New System.Drawing.Point(474, 10)
        Me.lbl171MEN020F010.Name = "lbl171MEN020F010"
        Me.lbl171MEN020F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl171MEN020F010.TabIndex = 0
        Me.lbl171MEN020F010.Text = "点数表コード"
        '
        'LBL170:ラベル
        '
        Me.lbl170MEN020F010.Location = New System.Drawing.Point(381, 10)
        Me.lbl170MEN020F010.Name = "lbl170MEN020F010"
        Me.lbl170MEN020F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl170MEN020F010.TabIndex = 0
        Me.lbl170MEN020F010.Text = "実施日"
        '
        'LBL169:ラベル
        '
        Me.lbl169MEN020F010.Location = New System.Drawing.Point(98, 10)
        Me.lbl169MEN020F010.Name = "lbl169MEN020F010"
        Me.lbl169MEN020F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl169MEN020F010.TabIndex = 0
        Me.lbl169MEN020F010.Text = "手術名"
        '
        'LBL168:ラベル
        '
        Me.lbl168MEN020F010.Location = New System.Drawing.Point(38, 10)
        Me.lbl168MEN020F010.Name = "lbl168MEN020F010"
        Me.lbl168MEN020F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl168MEN020F010.TabIndex = 0
        Me.lbl168MEN020F010.Text = "ICD9CM"
        '
        'タブ：DPC
        '
        Me.tpg215MEN020F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg215MEN020F010.Controls.Add(Me.lbl287MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl286MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl285MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl284MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl283MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl282MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl281MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl280MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl279MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl278MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl277MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl276MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl275MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl274MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl273MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl272MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl271MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl270MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl269MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl268MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl267MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl266MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl265MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl264MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl263MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl262MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl261MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl260MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl259MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl258MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl257MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl256MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl255MEN020F010)
        Me.tpg215MEN020F010.Controls.Add(Me.lbl254MEN020F010)
    End Sub

End Class
