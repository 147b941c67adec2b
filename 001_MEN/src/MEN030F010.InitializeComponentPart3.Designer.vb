Partial Class MEN030F010
    Inherits MEN.MEN000F040

    '''<summary>
    'InitializeComponentPart3 メソッド
    '''<summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim Mlr03WItems1 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim Mlr03WItems2 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim Mlr03WItems3 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim Mlr03WItems4 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim Mlr03WItems5 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim Mlr03WItems6 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim Mlr03WItems7 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim Mlr03WItems8 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim Mlr03WItems9 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim Mlr04WItems1 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim Mlr04WItems2 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim Mlr04WItems3 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim Mlr04WItems4 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim Mlr04WItems5 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim Mlr04WItems6 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        Dim Mlr04WItems7 As XCM.BT_MultiRow.clsItem = New XCM.BT_MultiRow.clsItem()
        '
        'cmb111MEN030F010
        '
        Me.cmb111MEN030F010.TabIndex = 7
        Me.cmb111MEN030F010.ValueMember = "CHK_CD"
        '
        'lbl110MEN030F010
        '
        Me.lbl110MEN030F010.Location = New System.Drawing.Point(8, 64)
        Me.lbl110MEN030F010.Name = "lbl110MEN030F010"
        Me.lbl110MEN030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl110MEN030F010.TabIndex = 6
        Me.lbl110MEN030F010.Text = "治  験"
        Me.lbl110MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl109MEN030F010
        '
        Me.lbl109MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl109MEN030F010.Location = New System.Drawing.Point(125, 36)
        Me.lbl109MEN030F010.Name = "lbl109MEN030F010"
        Me.lbl109MEN030F010.Size = New System.Drawing.Size(39, 20)
        Me.lbl109MEN030F010.TabIndex = 5
        Me.lbl109MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb108MEN030F010
        '
        Me.cmb108MEN030F010.ColWidths = New String() {"1", "4"}
        Me.cmb108MEN030F010.DisplayMember = "CHK_CD"
        Me.cmb108MEN030F010.DisplayMemberEx = "CHK_NM"
        Me.cmb108MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb108MEN030F010.DropDownWidth = 57
        Me.cmb108MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb108MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb108MEN030F010.LinkControl = "lbl109MEN030F010"
        Me.cmb108MEN030F010.Location = New System.Drawing.Point(85, 35)
        Me.cmb108MEN030F010.MaxLength = 1
        Me.cmb108MEN030F010.Name = "cmb108MEN030F010"
        Me.cmb108MEN030F010.Size = New System.Drawing.Size(37, 23)
        Me.cmb108MEN030F010.TabIndex = 4
        Me.cmb108MEN030F010.ValueMember = "CHK_CD"
        '
        'lbl107MEN030F010
        '
        Me.lbl107MEN030F010.Location = New System.Drawing.Point(8, 39)
        Me.lbl107MEN030F010.Name = "lbl107MEN030F010"
        Me.lbl107MEN030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl107MEN030F010.TabIndex = 3
        Me.lbl107MEN030F010.Text = "手  術"
        Me.lbl107MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lbl106MEN030F010
        '
        Me.lbl106MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl106MEN030F010.Location = New System.Drawing.Point(125, 11)
        Me.lbl106MEN030F010.Name = "lbl106MEN030F010"
        Me.lbl106MEN030F010.Size = New System.Drawing.Size(39, 20)
        Me.lbl106MEN030F010.TabIndex = 2
        Me.lbl106MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb105MEN030F010
        '
        Me.cmb105MEN030F010.ColWidths = New String() {"1", "4"}
        Me.cmb105MEN030F010.DisplayMember = "CHK_CD"
        Me.cmb105MEN030F010.DisplayMemberEx = "CHK_NM"
        Me.cmb105MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb105MEN030F010.DropDownWidth = 57
        Me.cmb105MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb105MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb105MEN030F010.LinkControl = "lbl106MEN030F010"
        Me.cmb105MEN030F010.Location = New System.Drawing.Point(85, 10)
        Me.cmb105MEN030F010.MaxLength = 1
        Me.cmb105MEN030F010.Name = "cmb105MEN030F010"
        Me.cmb105MEN030F010.Size = New System.Drawing.Size(37, 23)
        Me.cmb105MEN030F010.TabIndex = 1
        Me.cmb105MEN030F010.ValueMember = "CHK_CD"
        '
        'lbl104MEN030F010
        '
        Me.lbl104MEN030F010.Location = New System.Drawing.Point(8, 14)
        Me.lbl104MEN030F010.Name = "lbl104MEN030F010"
        Me.lbl104MEN030F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl104MEN030F010.TabIndex = 0
        Me.lbl104MEN030F010.Text = "輸  血"
        Me.lbl104MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'tab123MEN030F010
        '
        Me.tab123MEN030F010.Controls.Add(Me.tpg124MEN030F010)
        Me.tab123MEN030F010.Controls.Add(Me.tpg128MEN030F010)
        Me.tab123MEN030F010.Controls.Add(Me.tpg152MEN030F010)
        Me.tab123MEN030F010.Controls.Add(Me.tpg199MEN030F010)
        Me.tab123MEN030F010.Location = New System.Drawing.Point(6, 313)
        Me.tab123MEN030F010.Name = "tab123MEN030F010"
        Me.tab123MEN030F010.SelectedIndex = 0
        Me.tab123MEN030F010.Size = New System.Drawing.Size(1145, 145)
        Me.tab123MEN030F010.TabIndex = 25
        '
        'tpg124MEN030F010
        '
        Me.tpg124MEN030F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg124MEN030F010.Controls.Add(Me.btn025MEN000F040)
        Me.tpg124MEN030F010.Controls.Add(Me.mlr125MEN030F010)
        Me.tpg124MEN030F010.Controls.Add(Me.btn127MEN030F010)
        Me.tpg124MEN030F010.Controls.Add(Me.mlr126MEN030F010)
        Me.tpg124MEN030F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg124MEN030F010.Name = "tpg124MEN030F010"
        Me.tpg124MEN030F010.Size = New System.Drawing.Size(1137, 116)
        Me.tpg124MEN030F010.TabIndex = 0
        Me.tpg124MEN030F010.Text = "　医師/病棟　"
        Me.tpg124MEN030F010.Controls.SetChildIndex(Me.mlr126MEN030F010, 0)
        Me.tpg124MEN030F010.Controls.SetChildIndex(Me.btn127MEN030F010, 0)
        Me.tpg124MEN030F010.Controls.SetChildIndex(Me.mlr125MEN030F010, 0)
        Me.tpg124MEN030F010.Controls.SetChildIndex(Me.btn025MEN000F040, 0)
        '
        'mlr125MEN030F010
        '
        Me.mlr125MEN030F010.AllowUpdate = True
        Me.mlr125MEN030F010.AllowUserToAddRows = True
        Me.mlr125MEN030F010.AssemblyName = "MEN"
        Me.mlr125MEN030F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.mlr125MEN030F010.DataSource = Nothing
        Me.mlr125MEN030F010.DetailBorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mlr125MEN030F010.DetailControlName = "MEN030C011"
        Me.mlr125MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mlr125MEN030F010.HeaderControlName = "MEN030C010"
        Mlr03WItems1.ControlName = "lbl001MEN030C011"
        Mlr03WItems1.DataPropertyName = "DOCTOR_SERIAL_NO"
        Mlr03WItems1.Visible = False
        Mlr03WItems2.ControlName = "chk002MEN030C011"
        Mlr03WItems2.DataPropertyName = "MAIN_DOCTOR_FLG"
        Mlr03WItems3.ControlName = "cmb003MEN030C011"
        Mlr03WItems3.DataPropertyName = "DOCTOR_DIV"
        Mlr03WItems4.ControlName = "cmb005MEN030C011"
        Mlr03WItems4.DataPropertyName = "DOCTOR_CD"
        Mlr03WItems5.ControlName = "btn007MEN030C011"
        Mlr03WItems6.ControlName = "btn008MEN030C011"
        Mlr03WItems7.ControlName = "dte009MEN030C011"
        Mlr03WItems7.DataPropertyName = "ATTEND_START_DT"
        Mlr03WItems8.ControlName = "lbl010MEN030C011"
        Mlr03WItems9.ControlName = "dte011MEN030C011"
        Mlr03WItems9.DataPropertyName = "ATTEND_END_DT"
        Me.mlr125MEN030F010.Items.Add(Mlr03WItems1)
        Me.mlr125MEN030F010.Items.Add(Mlr03WItems2)
        Me.mlr125MEN030F010.Items.Add(Mlr03WItems3)
        Me.mlr125MEN030F010.Items.Add(Mlr03WItems4)
        Me.mlr125MEN030F010.Items.Add(Mlr03WItems5)
        Me.mlr125MEN030F010.Items.Add(Mlr03WItems6)
        Me.mlr125MEN030F010.Items.Add(Mlr03WItems7)
        Me.mlr125MEN030F010.Items.Add(Mlr03WItems8)
        Me.mlr125MEN030F010.Items.Add(Mlr03WItems9)
        Me.mlr125MEN030F010.Location = New System.Drawing.Point(3, 3)
        Me.mlr125MEN030F010.Name = "mlr125MEN030F010"
        Me.mlr125MEN030F010.Size = New System.Drawing.Size(CST_DOCTOR_MULTIROW_WIDTH_NODATE, 111)
        Me.mlr125MEN030F010.TabIndex = 0
        '
        'btn127MEN030F010
        '
        Me.btn127MEN030F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn127MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn127MEN030F010.Location = New System.Drawing.Point(593, 6)
        Me.btn127MEN030F010.Name = "btn127MEN030F010"
        Me.btn127MEN030F010.Size = New System.Drawing.Size(85, 23)
        Me.btn127MEN030F010.TabIndex = 2
        Me.btn127MEN030F010.TabStop = False
        Me.btn127MEN030F010.Text = "救命救急へ"
        Me.btn127MEN030F010.UseVisualStyleBackColor = True
        '
        'mlr126MEN030F010
        '
        Me.mlr126MEN030F010.AllowUpdate = True
        Me.mlr126MEN030F010.AllowUserToAddRows = True
        Me.mlr126MEN030F010.AssemblyName = "MEN"
        Me.mlr126MEN030F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.mlr126MEN030F010.DataSource = Nothing
        Me.mlr126MEN030F010.DetailBorderStyle = System.Windows.Forms.BorderStyle.None
        Me.mlr126MEN030F010.DetailControlName = "MEN030C013"
        Me.mlr126MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.mlr126MEN030F010.HeaderControlName = "MEN030C012"
        Mlr04WItems1.ControlName = "lbl001MEN030C013"
        Mlr04WItems1.DataPropertyName = "WARD_SERIAL_NO"
        Mlr04WItems1.Visible = False
        Mlr04WItems2.ControlName = "chk002MEN030C013"
        Mlr04WItems2.DataPropertyName = "MAIN_WARD_FLG"
        Mlr04WItems3.ControlName = "cmb003MEN030C013"
        Mlr04WItems3.DataPropertyName = "WARD_CD"
        Mlr04WItems4.ControlName = "dte005MEN030C013"
        Mlr04WItems4.DataPropertyName = "WARD_START_DT"
        Mlr04WItems5.ControlName = "dte007MEN030C013"
        Mlr04WItems5.DataPropertyName = "WARD_END_DT"
        Mlr04WItems6.ControlName = "lbl008MEN030C013"
        Mlr04WItems6.DataPropertyName = "WARD_DAYS"
        Mlr04WItems6.Format = "#,##0"
        Mlr04WItems7.ControlName = "btn009MEN030C013"
        Me.mlr126MEN030F010.Items.Add(Mlr04WItems1)
        Me.mlr126MEN030F010.Items.Add(Mlr04WItems2)
        Me.mlr126MEN030F010.Items.Add(Mlr04WItems3)
        Me.mlr126MEN030F010.Items.Add(Mlr04WItems4)
        Me.mlr126MEN030F010.Items.Add(Mlr04WItems5)
        Me.mlr126MEN030F010.Items.Add(Mlr04WItems6)
        Me.mlr126MEN030F010.Items.Add(Mlr04WItems7)
        Me.mlr126MEN030F010.Location = New System.Drawing.Point(473, 3)
        Me.mlr126MEN030F010.Name = "mlr126MEN030F010"
        Me.mlr126MEN030F010.Size = New System.Drawing.Size(573, 111)
        Me.mlr126MEN030F010.TabIndex = 1
        '
        'tpg128MEN030F010
        '
        Me.tpg128MEN030F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg128MEN030F010.Controls.Add(Me.lbl129MEN030F010)
        Me.tpg128MEN030F010.Controls.Add(Me.cmb130MEN030F010)
        Me.tpg128MEN030F010.Controls.Add(Me.lbl131MEN030F010)
        Me.tpg128MEN030F010.Controls.Add(Me.grp133MEN030F010)
        Me.tpg128MEN030F010.Controls.Add(Me.grp143MEN030F010)
        Me.tpg128MEN030F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg128MEN030F010.Name = "tpg128MEN030F010"
        Me.tpg128MEN030F010.Size = New System.Drawing.Size(1137, 116)
        Me.tpg128MEN030F010.TabIndex = 1
        Me.tpg128MEN030F010.Text = "　 紹介　 "
        '
        'lbl129MEN030F010
        '
        Me.lbl129MEN030F010.AutoSize = True
        Me.lbl129MEN030F010.Location = New System.Drawing.Point(7, 9)
        Me.lbl129MEN030F010.Name = "lbl129MEN030F010"
        Me.lbl129MEN030F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl129MEN030F010.TabIndex = 0
        Me.lbl129MEN030F010.Text = "紹介状"
        '
        'cmb130MEN030F010
        '
        Me.cmb130MEN030F010.ColWidths = New String() {"1", "4"}
        Me.cmb130MEN030F010.DisplayMember = "CHK_CD"
        Me.cmb130MEN030F010.DisplayMemberEx = "CHK_NM"
        Me.cmb130MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb130MEN030F010.DropDownWidth = 57
        Me.cmb130MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb130MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb130MEN030F010.LinkControl = "lbl131MEN030F010"
        Me.cmb130MEN030F010.Location = New System.Drawing.Point(68, 6)
        Me.cmb130MEN030F010.MaxLength = 1
        Me.cmb130MEN030F010.Name = "cmb130MEN030F010"
        Me.cmb130MEN030F010.Size = New System.Drawing.Size(37, 23)
        Me.cmb130MEN030F010.TabIndex = 1
        Me.cmb130MEN030F010.ValueMember = "CHK_CD"
        '
        'lbl131MEN030F010
        '
        Me.lbl131MEN030F010.AutoEllipsis = True
        Me.lbl131MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl131MEN030F010.Location = New System.Drawing.Point(108, 6)
        Me.lbl131MEN030F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl131MEN030F010.Name = "lbl131MEN030F010"
        Me.lbl131MEN030F010.Size = New System.Drawing.Size(39, 23)
        Me.lbl131MEN030F010.TabIndex = 2
        Me.lbl131MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'grp133MEN030F010
        '
        Me.grp133MEN030F010.Controls.Add(Me.txt141MEN030F010)
        Me.grp133MEN030F010.Controls.Add(Me.lbl140MEN030F010)
        Me.grp133MEN030F010.Controls.Add(Me.txt139MEN030F010)
        Me.grp133MEN030F010.Controls.Add(Me.lbl138MEN030F010)
        Me.grp133MEN030F010.Controls.Add(Me.btn137MEN030F010)
        Me.grp133MEN030F010.Controls.Add(Me.txt136MEN030F010)
        Me.grp133MEN030F010.Controls.Add(Me.cmb135MEN030F010)
        Me.grp133MEN030F010.Controls.Add(Me.btn134MEN030F010)
        Me.grp133MEN030F010.Controls.Add(Me.btn132MEN030F010)
        Me.grp133MEN030F010.Location = New System.Drawing.Point(152, -4)
        Me.grp133MEN030F010.Name = "grp133MEN030F010"
        Me.grp133MEN030F010.Size = New System.Drawing.Size(801, 62)
        Me.grp133MEN030F010.TabIndex = 4
        Me.grp133MEN030F010.TabStop = False
        '
        'txt141MEN030F010
        '
        Me.txt141MEN030F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt141MEN030F010.Location = New System.Drawing.Point(628, 11)
        Me.txt141MEN030F010.MaxLength = 20
        Me.txt141MEN030F010.Name = "txt141MEN030F010"
        Me.txt141MEN030F010.Size = New System.Drawing.Size(167, 22)
        Me.txt141MEN030F010.TabIndex = 7
        '
        'lbl140MEN030F010
        '
        Me.lbl140MEN030F010.AutoSize = True
        Me.lbl140MEN030F010.Location = New System.Drawing.Point(588, 14)
        Me.lbl140MEN030F010.Name = "lbl140MEN030F010"
        Me.lbl140MEN030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl140MEN030F010.TabIndex = 6
        Me.lbl140MEN030F010.Text = "備考"
        '
        'txt139MEN030F010
        '
        Me.txt139MEN030F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt139MEN030F010.Location = New System.Drawing.Point(409, 11)
        Me.txt139MEN030F010.MaxLength = 20
        Me.txt139MEN030F010.Name = "txt139MEN030F010"
        Me.txt139MEN030F010.Size = New System.Drawing.Size(167, 22)
        Me.txt139MEN030F010.TabIndex = 5
        '
        'lbl138MEN030F010
        '
        Me.lbl138MEN030F010.AutoSize = True
        Me.lbl138MEN030F010.Location = New System.Drawing.Point(354, 14)
        Me.lbl138MEN030F010.Name = "lbl138MEN030F010"
        Me.lbl138MEN030F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl138MEN030F010.TabIndex = 4
        Me.lbl138MEN030F010.Text = "医師名"
        '
        'btn137MEN030F010
        '
        Me.btn137MEN030F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn137MEN030F010.Location = New System.Drawing.Point(249, 10)
        Me.btn137MEN030F010.Name = "btn137MEN030F010"
        Me.btn137MEN030F010.Size = New System.Drawing.Size(95, 23)
        Me.btn137MEN030F010.TabIndex = 8
        Me.btn137MEN030F010.TabStop = False
        Me.btn137MEN030F010.Text = "マスタ登録"
        Me.btn137MEN030F010.UseVisualStyleBackColor = True
        '
        'txt136MEN030F010
        '
        Me.txt136MEN030F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt136MEN030F010.Location = New System.Drawing.Point(141, 36)
        Me.txt136MEN030F010.MaxLength = 40
        Me.txt136MEN030F010.Name = "txt136MEN030F010"
        Me.txt136MEN030F010.Size = New System.Drawing.Size(654, 22)
        Me.txt136MEN030F010.TabIndex = 2
        '
        'cmb135MEN030F010
        '
        Me.cmb135MEN030F010.ColWidths = New String() {"9", "80"}
        Me.cmb135MEN030F010.DisplayMember = "MED_AGENCY_CD"
        Me.cmb135MEN030F010.DisplayMemberEx = "MED_AGENCY_NM"
        Me.cmb135MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb135MEN030F010.DropDownWidth = 706
        Me.cmb135MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb135MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb135MEN030F010.LinkControl = "txt136MEN030F010"
        Me.cmb135MEN030F010.LinkControlClearFlg = False
        Me.cmb135MEN030F010.Location = New System.Drawing.Point(141, 10)
        Me.cmb135MEN030F010.MaxLength = 9
        Me.cmb135MEN030F010.Name = "cmb135MEN030F010"
        Me.cmb135MEN030F010.Size = New System.Drawing.Size(102, 23)
        Me.cmb135MEN030F010.TabIndex = 1
        Me.cmb135MEN030F010.ValueMember = "MED_AGENCY_CD"
        '
        'btn134MEN030F010
        '
        Me.btn134MEN030F010.ButtonText = "紹介元医療機関"
        Me.btn134MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn134MEN030F010.Location = New System.Drawing.Point(5, 10)
        Me.btn134MEN030F010.Name = "btn134MEN030F010"
        Me.btn134MEN030F010.Size = New System.Drawing.Size(130, 23)
        Me.btn134MEN030F010.TabIndex = 0
        Me.btn134MEN030F010.TabStop = False
        '
        'btn132MEN030F010
        '
        Me.btn132MEN030F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn132MEN030F010.Location = New System.Drawing.Point(5, 35)
        Me.btn132MEN030F010.Name = "btn132MEN030F010"
        Me.btn132MEN030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn132MEN030F010.TabIndex = 0
        Me.btn132MEN030F010.TabStop = False
        Me.btn132MEN030F010.UseVisualStyleBackColor = True
        '
        'grp143MEN030F010
        '
        Me.grp143MEN030F010.Controls.Add(Me.txt151MEN030F010)
        Me.grp143MEN030F010.Controls.Add(Me.lbl150MEN030F010)
        Me.grp143MEN030F010.Controls.Add(Me.txt149MEN030F010)
        Me.grp143MEN030F010.Controls.Add(Me.lbl148MEN030F010)
        Me.grp143MEN030F010.Controls.Add(Me.btn147MEN030F010)
        Me.grp143MEN030F010.Controls.Add(Me.txt146MEN030F010)
        Me.grp143MEN030F010.Controls.Add(Me.cmb145MEN030F010)
        Me.grp143MEN030F010.Controls.Add(Me.btn144MEN030F010)
        Me.grp143MEN030F010.Controls.Add(Me.btn142MEN030F010)
        Me.grp143MEN030F010.Location = New System.Drawing.Point(152, 52)
        Me.grp143MEN030F010.Name = "grp143MEN030F010"
        Me.grp143MEN030F010.Size = New System.Drawing.Size(801, 62)
        Me.grp143MEN030F010.TabIndex = 6
        Me.grp143MEN030F010.TabStop = False
        '
        'txt151MEN030F010
        '
        Me.txt151MEN030F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt151MEN030F010.Location = New System.Drawing.Point(628, 11)
        Me.txt151MEN030F010.MaxLength = 20
        Me.txt151MEN030F010.Name = "txt151MEN030F010"
        Me.txt151MEN030F010.Size = New System.Drawing.Size(167, 22)
        Me.txt151MEN030F010.TabIndex = 7
        '
        'lbl150MEN030F010
        '
        Me.lbl150MEN030F010.AutoSize = True
        Me.lbl150MEN030F010.Location = New System.Drawing.Point(588, 14)
        Me.lbl150MEN030F010.Name = "lbl150MEN030F010"
        Me.lbl150MEN030F010.Size = New System.Drawing.Size(39, 15)
        Me.lbl150MEN030F010.TabIndex = 6
        Me.lbl150MEN030F010.Text = "備考"
        '
        'txt149MEN030F010
        '
        Me.txt149MEN030F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt149MEN030F010.Location = New System.Drawing.Point(409, 11)
        Me.txt149MEN030F010.MaxLength = 20
        Me.txt149MEN030F010.Name = "txt149MEN030F010"
        Me.txt149MEN030F010.Size = New System.Drawing.Size(167, 22)
        Me.txt149MEN030F010.TabIndex = 5
        '
        'lbl148MEN030F010
        '
        Me.lbl148MEN030F010.AutoSize = True
        Me.lbl148MEN030F010.Location = New System.Drawing.Point(354, 14)
        Me.lbl148MEN030F010.Name = "lbl148MEN030F010"
        Me.lbl148MEN030F010.Size = New System.Drawing.Size(55, 15)
        Me.lbl148MEN030F010.TabIndex = 4
        Me.lbl148MEN030F010.Text = "医師名"
        '
        'btn147MEN030F010
        '
        Me.btn147MEN030F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn147MEN030F010.Location = New System.Drawing.Point(249, 10)
        Me.btn147MEN030F010.Name = "btn147MEN030F010"
        Me.btn147MEN030F010.Size = New System.Drawing.Size(95, 23)
        Me.btn147MEN030F010.TabIndex = 3
        Me.btn147MEN030F010.TabStop = False
        Me.btn147MEN030F010.Text = "マスタ登録"
        Me.btn147MEN030F010.UseVisualStyleBackColor = True
        '
        'txt146MEN030F010
        '
        Me.txt146MEN030F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt146MEN030F010.Location = New System.Drawing.Point(141, 36)
        Me.txt146MEN030F010.MaxLength = 40
        Me.txt146MEN030F010.Name = "txt146MEN030F010"
        Me.txt146MEN030F010.Size = New System.Drawing.Size(654, 22)
        Me.txt146MEN030F010.TabIndex = 2
        '
        'cmb145MEN030F010
        '
        Me.cmb145MEN030F010.ColWidths = New String() {"9", "80"}
        Me.cmb145MEN030F010.DisplayMember = "MED_AGENCY_CD"
        Me.cmb145MEN030F010.DisplayMemberEx = "MED_AGENCY_NM"
        Me.cmb145MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb145MEN030F010.DropDownWidth = 706
        Me.cmb145MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb145MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb145MEN030F010.LinkControl = "txt146MEN030F010"
        Me.cmb145MEN030F010.LinkControlClearFlg = False
        Me.cmb145MEN030F010.Location = New System.Drawing.Point(141, 10)
        Me.cmb145MEN030F010.MaxLength = 9
        Me.cmb145MEN030F010.Name = "cmb145MEN030F010"
        Me.cmb145MEN030F010.Size = New System.Drawing.Size(102, 23)
        Me.cmb145MEN030F010.TabIndex = 1
        Me.cmb145MEN030F010.ValueMember = "MED_AGENCY_CD"
        '
        'btn144MEN030F010
        '
        Me.btn144MEN030F010.ButtonText = "紹介先医療機関"
        Me.btn144MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn144MEN030F010.Location = New System.Drawing.Point(5, 10)
        Me.btn144MEN030F010.Name = "btn144MEN030F010"
        Me.btn144MEN030F010.Size = New System.Drawing.Size(130, 23)
        Me.btn144MEN030F010.TabIndex = 0
        Me.btn144MEN030F010.TabStop = False
        '
        'btn142MEN030F010
        '
        Me.btn142MEN030F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn142MEN030F010.Location = New System.Drawing.Point(5, 35)
        Me.btn142MEN030F010.Name = "btn142MEN030F010"
        Me.btn142MEN030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn142MEN030F010.TabIndex = 5
        Me.btn142MEN030F010.TabStop = False
        Me.btn142MEN030F010.UseVisualStyleBackColor = True
        '
        'tpg152MEN030F010
        '
        Me.tpg152MEN030F010.BackColor = System.Drawing.SystemColors.Control
        Me.tpg152MEN030F010.Controls.Add(Me.grp176MEN030F010)
        Me.tpg152MEN030F010.Controls.Add(Me.grp153MEN030F010)
        Me.tpg152MEN030F010.Location = New System.Drawing.Point(4, 25)
        Me.tpg152MEN030F010.Name = "tpg152MEN030F010"
        Me.tpg152MEN030F010.Size = New System.Drawing.Size(1137, 116)
        Me.tpg152MEN030F010.TabIndex = 2
        Me.tpg152MEN030F010.Text = "感染症/アレルギー"
        '
        'grp176MEN030F010
        '
        Me.grp176MEN030F010.Controls.Add(Me.txt198MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.lbl197MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.lbl196MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.cmb195MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.lbl194MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.lbl193MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.cmb192MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.lbl191MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.lbl190MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.cmb189MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.lbl188MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.lbl187MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.cmb186MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.lbl185MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.lbl184MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.cmb183MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.lbl182MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.lbl181MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.cmb180MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.lbl179MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.btn178MEN030F010)
        Me.grp176MEN030F010.Controls.Add(Me.lbl177MEN030F010)
        Me.grp176MEN030F010.Location = New System.Drawing.Point(495, -3)
        Me.grp176MEN030F010.Name = "grp176MEN030F010"
        Me.grp176MEN030F010.Size = New System.Drawing.Size(602, 118)
        Me.grp176MEN030F010.TabIndex = 1
        Me.grp176MEN030F010.TabStop = False
        '
        'txt198MEN030F010
        '
        Me.txt198MEN030F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt198MEN030F010.Location = New System.Drawing.Point(132, 93)
        Me.txt198MEN030F010.MaxLength = 20
        Me.txt198MEN030F010.Name = "txt198MEN030F010"
        Me.txt198MEN030F010.Size = New System.Drawing.Size(326, 22)
        Me.txt198MEN030F010.TabIndex = 21
        '
        'lbl197MEN030F010
        '
        Me.lbl197MEN030F010.AutoSize = True
        Me.lbl197MEN030F010.Location = New System.Drawing.Point(105, 97)
        Me.lbl197MEN030F010.Name = "lbl197MEN030F010"
        Me.lbl197MEN030F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl197MEN030F010.TabIndex = 20
        Me.lbl197MEN030F010.Text = "他"
        '
        'lbl196MEN030F010
        '
        Me.lbl196MEN030F010.AutoEllipsis = True
        Me.lbl196MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl196MEN030F010.Location = New System.Drawing.Point(426, 66)
        Me.lbl196MEN030F010.Name = "lbl196MEN030F010"
        Me.lbl196MEN030F010.Size = New System.Drawing.Size(167, 23)
        Me.lbl196MEN030F010.TabIndex = 19
        Me.lbl196MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb195MEN030F010
        '
        Me.cmb195MEN030F010.ColWidths = New String() {"2", "30"}
        Me.cmb195MEN030F010.DisplayMember = "ALLERGY_CD"
        Me.cmb195MEN030F010.DisplayMemberEx = "ALLERGY_NM"
        Me.cmb195MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb195MEN030F010.DropDownWidth = 265
        Me.cmb195MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb195MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb195MEN030F010.LinkControl = "lbl196MEN030F010"
        Me.cmb195MEN030F010.Location = New System.Drawing.Point(379, 66)
        Me.cmb195MEN030F010.MaxLength = 2
        Me.cmb195MEN030F010.Name = "cmb195MEN030F010"
        Me.cmb195MEN030F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb195MEN030F010.TabIndex = 18
        Me.cmb195MEN030F010.ValueMember = "ALLERGY_CD"
        '
        'lbl194MEN030F010
        '
        Me.lbl194MEN030F010.AutoSize = True
        Me.lbl194MEN030F010.Location = New System.Drawing.Point(352, 70)
        Me.lbl194MEN030F010.Name = "lbl194MEN030F010"
        Me.lbl194MEN030F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl194MEN030F010.TabIndex = 17
        Me.lbl194MEN030F010.Text = "６"
        '
        'lbl193MEN030F010
        '
        Me.lbl193MEN030F010.AutoEllipsis = True
        Me.lbl193MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl193MEN030F010.Location = New System.Drawing.Point(426, 39)
        Me.lbl193MEN030F010.Name = "lbl193MEN030F010"
        Me.lbl193MEN030F010.Size = New System.Drawing.Size(167, 23)
        Me.lbl193MEN030F010.TabIndex = 16
        Me.lbl193MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb192MEN030F010
        '
        Me.cmb192MEN030F010.ColWidths = New String() {"2", "30"}
        Me.cmb192MEN030F010.DisplayMember = "ALLERGY_CD"
        Me.cmb192MEN030F010.DisplayMemberEx = "ALLERGY_NM"
        Me.cmb192MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb192MEN030F010.DropDownWidth = 265
        Me.cmb192MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb192MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb192MEN030F010.LinkControl = "lbl193MEN030F010"
        Me.cmb192MEN030F010.Location = New System.Drawing.Point(379, 39)
        Me.cmb192MEN030F010.MaxLength = 2
        Me.cmb192MEN030F010.Name = "cmb192MEN030F010"
        Me.cmb192MEN030F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb192MEN030F010.TabIndex = 15
        Me.cmb192MEN030F010.ValueMember = "ALLERGY_CD"
        '
        'lbl191MEN030F010
        '
        Me.lbl191MEN030F010.AutoSize = True
        Me.lbl191MEN030F010.Location = New System.Drawing.Point(352, 43)
        Me.lbl191MEN030F010.Name = "lbl191MEN030F010"
        Me.lbl191MEN030F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl191MEN030F010.TabIndex = 14
        Me.lbl191MEN030F010.Text = "５"
        '
        'lbl190MEN030F010
        '
        Me.lbl190MEN030F010.AutoEllipsis = True
        Me.lbl190MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl190MEN030F010.Location = New System.Drawing.Point(426, 12)
        Me.lbl190MEN030F010.Name = "lbl190MEN030F010"
        Me.lbl190MEN030F010.Size = New System.Drawing.Size(167, 23)
        Me.lbl190MEN030F010.TabIndex = 13
        Me.lbl190MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb189MEN030F010
        '
        Me.cmb189MEN030F010.ColWidths = New String() {"2", "30"}
        Me.cmb189MEN030F010.DisplayMember = "ALLERGY_CD"
        Me.cmb189MEN030F010.DisplayMemberEx = "ALLERGY_NM"
        Me.cmb189MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb189MEN030F010.DropDownWidth = 265
        Me.cmb189MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb189MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb189MEN030F010.LinkControl = "lbl190MEN030F010"
        Me.cmb189MEN030F010.Location = New System.Drawing.Point(379, 12)
        Me.cmb189MEN030F010.MaxLength = 2
        Me.cmb189MEN030F010.Name = "cmb189MEN030F010"
        Me.cmb189MEN030F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb189MEN030F010.TabIndex = 12
        Me.cmb189MEN030F010.ValueMember = "ALLERGY_CD"
        '
        'lbl188MEN030F010
        '
        Me.lbl188MEN030F010.AutoSize = True
        Me.lbl188MEN030F010.Location = New System.Drawing.Point(352, 15)
        Me.lbl188MEN030F010.Name = "lbl188MEN030F010"
        Me.lbl188MEN030F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl188MEN030F010.TabIndex = 11
        Me.lbl188MEN030F010.Text = "４"
        '
        'lbl187MEN030F010
        '
        Me.lbl187MEN030F010.AutoEllipsis = True
        Me.lbl187MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl187MEN030F010.Location = New System.Drawing.Point(179, 66)
        Me.lbl187MEN030F010.Name = "lbl187MEN030F010"
        Me.lbl187MEN030F010.Size = New System.Drawing.Size(167, 23)
        Me.lbl187MEN030F010.TabIndex = 10
        Me.lbl187MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb186MEN030F010
        '
        Me.cmb186MEN030F010.ColWidths = New String() {"2", "30"}
        Me.cmb186MEN030F010.DisplayMember = "ALLERGY_CD"
        Me.cmb186MEN030F010.DisplayMemberEx = "ALLERGY_NM"
        Me.cmb186MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb186MEN030F010.DropDownWidth = 265
        Me.cmb186MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb186MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb186MEN030F010.LinkControl = "lbl187MEN030F010"
        Me.cmb186MEN030F010.Location = New System.Drawing.Point(132, 66)
        Me.cmb186MEN030F010.MaxLength = 2
        Me.cmb186MEN030F010.Name = "cmb186MEN030F010"
        Me.cmb186MEN030F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb186MEN030F010.TabIndex = 9
        Me.cmb186MEN030F010.ValueMember = "ALLERGY_CD"
        '
        'lbl185MEN030F010
        '
        Me.lbl185MEN030F010.AutoSize = True
        Me.lbl185MEN030F010.Location = New System.Drawing.Point(105, 70)
        Me.lbl185MEN030F010.Name = "lbl185MEN030F010"
        Me.lbl185MEN030F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl185MEN030F010.TabIndex = 8
        Me.lbl185MEN030F010.Text = "３"
        '
        'lbl184MEN030F010
        '
        Me.lbl184MEN030F010.AutoEllipsis = True
        Me.lbl184MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl184MEN030F010.Location = New System.Drawing.Point(179, 39)
        Me.lbl184MEN030F010.Name = "lbl184MEN030F010"
        Me.lbl184MEN030F010.Size = New System.Drawing.Size(167, 23)
        Me.lbl184MEN030F010.TabIndex = 7
        Me.lbl184MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb183MEN030F010
        '
        Me.cmb183MEN030F010.ColWidths = New String() {"2", "30"}
        Me.cmb183MEN030F010.DisplayMember = "ALLERGY_CD"
        Me.cmb183MEN030F010.DisplayMemberEx = "ALLERGY_NM"
        Me.cmb183MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb183MEN030F010.DropDownWidth = 265
        Me.cmb183MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb183MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb183MEN030F010.LinkControl = "lbl184MEN030F010"
        Me.cmb183MEN030F010.Location = New System.Drawing.Point(132, 39)
        Me.cmb183MEN030F010.MaxLength = 2
        Me.cmb183MEN030F010.Name = "cmb183MEN030F010"
        Me.cmb183MEN030F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb183MEN030F010.TabIndex = 6
        Me.cmb183MEN030F010.ValueMember = "ALLERGY_CD"
        '
        'lbl182MEN030F010
        '
        Me.lbl182MEN030F010.AutoSize = True
        Me.lbl182MEN030F010.Location = New System.Drawing.Point(105, 43)
        Me.lbl182MEN030F010.Name = "lbl182MEN030F010"
        Me.lbl182MEN030F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl182MEN030F010.TabIndex = 5
        Me.lbl182MEN030F010.Text = "２"
        '
        'lbl181MEN030F010
        '
        Me.lbl181MEN030F010.AutoEllipsis = True
        Me.lbl181MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl181MEN030F010.Location = New System.Drawing.Point(179, 12)
        Me.lbl181MEN030F010.Name = "lbl181MEN030F010"
        Me.lbl181MEN030F010.Size = New System.Drawing.Size(167, 23)
        Me.lbl181MEN030F010.TabIndex = 4
        Me.lbl181MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb180MEN030F010
        '
        Me.cmb180MEN030F010.ColWidths = New String() {"2", "30"}
        Me.cmb180MEN030F010.DisplayMember = "ALLERGY_CD"
        Me.cmb180MEN030F010.DisplayMemberEx = "ALLERGY_NM"
        Me.cmb180MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb180MEN030F010.DropDownWidth = 265
        Me.cmb180MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb180MEN030F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb180MEN030F010.LinkControl = "lbl181MEN030F010"
        Me.cmb180MEN030F010.Location = New System.Drawing.Point(132, 12)
        Me.cmb180MEN030F010.MaxLength = 2
        Me.cmb180MEN030F010.Name = "cmb180MEN030F010"
        Me.cmb180MEN030F010.Size = New System.Drawing.Size(44, 23)
        Me.cmb180MEN030F010.TabIndex = 3
        Me.cmb180MEN030F010.ValueMember = "ALLERGY_CD"
        '
        'lbl179MEN030F010
        '
        Me.lbl179MEN030F010.AutoSize = True
        Me.lbl179MEN030F010.Location = New System.Drawing.Point(105, 16)
        Me.lbl179MEN030F010.Name = "lbl179MEN030F010"
        Me.lbl179MEN030F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl179MEN030F010.TabIndex = 2
        Me.lbl179MEN030F010.Text = "１"
        '
        'btn178MEN030F010
        '
        Me.btn178MEN030F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn178MEN030F010.Location = New System.Drawing.Point(5, 35)
        Me.btn178MEN030F010.Name = "btn178MEN030F010"
        Me.btn178MEN030F010.Size = New System.Drawing.Size(24, 24)
        Me.btn178MEN030F010.TabIndex = 1
        Me.btn178MEN030F010.TabStop = False
        Me.btn178MEN030F010.UseVisualStyleBackColor = True
        '
        'lbl177MEN030F010
        '
        Me.lbl177MEN030F010.AutoSize = True
        Me.lbl177MEN030F010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl177MEN030F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl177MEN030F010.ForeColor = System.Drawing.Color.Green
        Me.lbl177MEN030F010.Location = New System.Drawing.Point(7, 14)
        Me.lbl177MEN030F010.Name = "lbl177MEN030F010"
        Me.lbl177MEN030F010.Size = New System.Drawing.Size(95, 18)
        Me.lbl177MEN030F010.TabIndex = 0
        Me.lbl177MEN030F010.Text = "アレルギー"
        '
        'grp153MEN030F010
        '
        Me.grp153MEN030F010.Controls.Add(Me.txt175MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.lbl174MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.lbl173MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.cmb172MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.lbl171MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.lbl170MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.cmb169MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.lbl168MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.lbl167MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.cmb166MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.lbl165MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.lbl164MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.cmb163MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.lbl162MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.lbl161MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.cmb160MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.lbl159MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.lbl158MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.cmb157MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.lbl156MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.btn155MEN030F010)
        Me.grp153MEN030F010.Controls.Add(Me.lbl154MEN030F010)
        Me.grp153MEN030F010.Location = New System.Drawing.Point(3, -3)
        Me.grp153MEN030F010.Name = "grp153MEN030F010"
        Me.grp153MEN030F010.Size = New System.Drawing.Size(493, 118)
        Me.grp153MEN030F010.TabIndex = 0
        Me.grp153MEN030F010.TabStop = False
        '
        'txt175MEN030F010
        '
        Me.txt175MEN030F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt175MEN030F010.Location = New System.Drawing.Point(160, 93)
        Me.txt175MEN030F010.MaxLength = 20
        Me.txt175MEN030F010.Name = "txt175MEN030F010"
        Me.txt175MEN030F010.Size = New System.Drawing.Size(326, 22)
        Me.txt175MEN030F010.TabIndex = 21
        '
        'lbl174MEN030F010
        '
        Me.lbl174MEN030F010.Location = New System.Drawing.Point(70, 97)
        Me.lbl174MEN030F010.Name = "lbl174MEN030F010"
        Me.lbl174MEN030F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl174MEN030F010.TabIndex = 20
        Me.lbl174MEN030F010.Text = "その他"
        Me.lbl174MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lbl173MEN030F010
        '
        Me.lbl173MEN030F010.AutoEllipsis = True
        Me.lbl173MEN030F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl173MEN030F010.Location = New System.Drawing.Point(383, 66)
        Me.lbl173MEN030F010.Name = "lbl173MEN030F010"
        Me.lbl173MEN030F010.Size = New System.Drawing.Size(39, 23)
        Me.lbl173MEN030F010.TabIndex = 19
        Me.lbl173MEN030F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmb172MEN030F010
        '
        Me.cmb172MEN030F010.ColWidths = New String() {"1", "2"}
        Me.cmb172MEN030F010.DisplayMember = "INFECTION_FLG_CD"
        Me.cmb172MEN030F010.DisplayMemberEx = "INFECTION_FLG_NM"
        Me.cmb172MEN030F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb172MEN030F010.DropDownWidth = 41
    End Sub
End Class
