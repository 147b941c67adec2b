<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN070F010
#Region "Windows フォーム デザイナで生成されたコード "

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgv001MEN070F010 = New System.Windows.Forms.DataGridView
        Me.c01001MEN070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c02001MEN070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c03001MEN070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c04001MEN070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c05001MEN070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c06001MEN070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.c07001MEN070F010 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lbl002MEN070F010 = New System.Windows.Forms.Label
        Me.cmb003MEN070F010 = New XCM.BT_MultiComboBox
        Me.lbl004MEN070F010 = New System.Windows.Forms.Label
        Me.btn005MEN070F010 = New XCM.BT_Button
        Me.cmb006MEN070F010 = New XCM.BT_MultiComboBox
        Me.txt007MEN070F010 = New XCM.BT_TextBox
        Me.btn008MEN070F010 = New System.Windows.Forms.Button
        Me.lbl009MEN070F010 = New System.Windows.Forms.Label
        Me.txt010MEN070F010 = New XCM.BT_TextBox
        Me.lbl011MEN070F010 = New System.Windows.Forms.Label
        Me.dte012MEN070F010 = New XCM.BT_Date
        Me.lbl013MEN070F010 = New System.Windows.Forms.Label
        Me.cmb014MEN070F010 = New XCM.BT_MultiComboBox
        Me.lbl015MEN070F010 = New System.Windows.Forms.Label
        Me.lbl016MEN070F010 = New System.Windows.Forms.Label
        Me.txt017MEN070F010 = New XCM.BT_TextBox
        Me.lbl018MEN070F010 = New System.Windows.Forms.Label
        Me.num019MEN070F010 = New XCM.BT_Number
        Me.lbl020MEN070F010 = New System.Windows.Forms.Label
        Me.lbl021MEN070F010 = New System.Windows.Forms.Label
        Me.lbl022MEN070F010 = New System.Windows.Forms.Label
        Me.lbl023MEN070F010 = New System.Windows.Forms.Label
        Me.lbl024MEN070F010 = New System.Windows.Forms.Label
        Me.lbl025MEN070F010 = New System.Windows.Forms.Label
        Me.lbl026MEN070F010 = New System.Windows.Forms.Label
        Me.lbl027MEN070F010 = New System.Windows.Forms.Label
        Me.lbl028MEN070F010 = New System.Windows.Forms.Label
        Me.lbl029MEN070F010 = New System.Windows.Forms.Label
        Me.lbl030MEN070F010 = New System.Windows.Forms.Label
        Me.lbl031MEN070F010 = New System.Windows.Forms.Label
        Me.lbl032MEN070F010 = New System.Windows.Forms.Label
        Me.lbl033MEN070F010 = New System.Windows.Forms.Label
        Me.lbl034MEN070F010 = New System.Windows.Forms.Label
        Me.lbl035MEN070F010 = New System.Windows.Forms.Label
        Me.lbl036MEN070F010 = New System.Windows.Forms.Label
        Me.pnl001MEN000F040.SuspendLayout()
        Me.pnl018MEN000F040.SuspendLayout()
        Me.pnl019MEN000F040.SuspendLayout()
        Me.pnl020MEN000F040.SuspendLayout()
        Me.pnl026MEN000F040.SuspendLayout()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv001MEN070F010, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btn013MEN000F040
        '
        Me.btn013MEN000F040.ForeColor = System.Drawing.Color.Red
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
        Me.btn025MEN000F040.Location = New System.Drawing.Point(1118, 502)
        '
        'pnl026MEN000F040
        '
        Me.pnl026MEN000F040.Location = New System.Drawing.Point(3, 449)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Text = "検 査"
        '
        'btn004MEN000F010
        '
        Me.btn004MEN000F010.Location = New System.Drawing.Point(1128, 113)
        '
        'btn005MEN000F010
        '
        Me.btn005MEN000F010.Location = New System.Drawing.Point(1129, 422)
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Location = New System.Drawing.Point(1982, 174)
        '
        'dgv001MEN070F010
        '
        Me.dgv001MEN070F010.AllowUserToAddRows = False
        Me.dgv001MEN070F010.AllowUserToDeleteRows = False
        Me.dgv001MEN070F010.AllowUserToResizeColumns = False
        Me.dgv001MEN070F010.AllowUserToResizeRows = False
        Me.dgv001MEN070F010.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001MEN070F010.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001MEN070F010, Me.c02001MEN070F010, Me.c03001MEN070F010, Me.c04001MEN070F010, Me.c05001MEN070F010, Me.c06001MEN070F010, Me.c07001MEN070F010})
        Me.dgv001MEN070F010.EnableHeadersVisualStyles = False
        Me.dgv001MEN070F010.Location = New System.Drawing.Point(2, 113)
        Me.dgv001MEN070F010.MultiSelect = False
        Me.dgv001MEN070F010.Name = "dgv001MEN070F010"
        Me.dgv001MEN070F010.ReadOnly = True
        Me.dgv001MEN070F010.RowHeadersVisible = False
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv001MEN070F010.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.dgv001MEN070F010.RowTemplate.Height = 21
        Me.dgv001MEN070F010.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001MEN070F010.Size = New System.Drawing.Size(1126, 333)
        Me.dgv001MEN070F010.StandardTab = True
        Me.dgv001MEN070F010.TabIndex = 0
        Me.dgv001MEN070F010.TabStop = False
        '
        'c01001MEN070F010
        '
        Me.c01001MEN070F010.DataPropertyName = "TEST_SERIAL_NO"
        Me.c01001MEN070F010.HeaderText = "連番"
        Me.c01001MEN070F010.Name = "c01001MEN070F010"
        Me.c01001MEN070F010.ReadOnly = True
        Me.c01001MEN070F010.Visible = False
        '
        'c02001MEN070F010
        '
        Me.c02001MEN070F010.DataPropertyName = "TEST_DIV_RNM"
        Me.c02001MEN070F010.FillWeight = 65.0!
        Me.c02001MEN070F010.HeaderText = "区分"
        Me.c02001MEN070F010.Name = "c02001MEN070F010"
        Me.c02001MEN070F010.ReadOnly = True
        Me.c02001MEN070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02001MEN070F010.Width = 65
        '
        'c03001MEN070F010
        '
        Me.c03001MEN070F010.DataPropertyName = "ICD9CM_CD"
        Me.c03001MEN070F010.FillWeight = 75.0!
        Me.c03001MEN070F010.HeaderText = "ICD9CM"
        Me.c03001MEN070F010.Name = "c03001MEN070F010"
        Me.c03001MEN070F010.ReadOnly = True
        Me.c03001MEN070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03001MEN070F010.Width = 75
        '
        'c04001MEN070F010
        '
        Me.c04001MEN070F010.DataPropertyName = "TEST_NM"
        Me.c04001MEN070F010.FillWeight = 674.0!
        Me.c04001MEN070F010.HeaderText = "検査名"
        Me.c04001MEN070F010.Name = "c04001MEN070F010"
        Me.c04001MEN070F010.ReadOnly = True
        Me.c04001MEN070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04001MEN070F010.Width = 674
        '
        'c05001MEN070F010
        '
        Me.c05001MEN070F010.DataPropertyName = "TEST_DT"
        Me.c05001MEN070F010.FillWeight = 90.0!
        Me.c05001MEN070F010.HeaderText = "実施日"
        Me.c05001MEN070F010.Name = "c05001MEN070F010"
        Me.c05001MEN070F010.ReadOnly = True
        Me.c05001MEN070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05001MEN070F010.Width = 90
        '
        'c06001MEN070F010
        '
        Me.c06001MEN070F010.DataPropertyName = "REMARKS1"
        Me.c06001MEN070F010.FillWeight = 90.0!
        Me.c06001MEN070F010.HeaderText = "備考１"
        Me.c06001MEN070F010.Name = "c06001MEN070F010"
        Me.c06001MEN070F010.ReadOnly = True
        Me.c06001MEN070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06001MEN070F010.Width = 90
        '
        'c07001MEN070F010
        '
        Me.c07001MEN070F010.DataPropertyName = "SCORE_CD"
        Me.c07001MEN070F010.FillWeight = 112.0!
        Me.c07001MEN070F010.HeaderText = "点数表"
        Me.c07001MEN070F010.Name = "c07001MEN070F010"
        Me.c07001MEN070F010.ReadOnly = True
        Me.c07001MEN070F010.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07001MEN070F010.Width = 112
        '
        'lbl002MEN070F010
        '
        Me.lbl002MEN070F010.Location = New System.Drawing.Point(14, 507)
        Me.lbl002MEN070F010.Name = "lbl002MEN070F010"
        Me.lbl002MEN070F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl002MEN070F010.TabIndex = 1
        Me.lbl002MEN070F010.Text = "  検査区分"
        '
        'cmb003MEN070F010
        '
        Me.cmb003MEN070F010.ColWidths = New String() {"2", "20"}
        Me.cmb003MEN070F010.DisplayMember = "TEST_DIV_CD"
        Me.cmb003MEN070F010.DisplayMemberEx = "TEST_DIV_NM"
        Me.cmb003MEN070F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb003MEN070F010.DropDownWidth = 188
        Me.cmb003MEN070F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb003MEN070F010.FormattingEnabled = True
        Me.cmb003MEN070F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb003MEN070F010.LinkControl = "lbl004MEN070F010"
        Me.cmb003MEN070F010.Location = New System.Drawing.Point(126, 503)
        Me.cmb003MEN070F010.MaxLength = 2
        Me.cmb003MEN070F010.Name = "cmb003MEN070F010"
        Me.cmb003MEN070F010.Size = New System.Drawing.Size(42, 23)
        Me.cmb003MEN070F010.TabIndex = 2
        Me.cmb003MEN070F010.ValueMember = "TEST_DIV_CD"
        '
        'lbl004MEN070F010
        '
        Me.lbl004MEN070F010.AutoEllipsis = True
        Me.lbl004MEN070F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl004MEN070F010.Location = New System.Drawing.Point(170, 504)
        Me.lbl004MEN070F010.Name = "lbl004MEN070F010"
        Me.lbl004MEN070F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl004MEN070F010.TabIndex = 3
        Me.lbl004MEN070F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btn005MEN070F010
        '
        Me.btn005MEN070F010.ButtonText = "ＩＣＤ９ＣＭ"
        Me.btn005MEN070F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btn005MEN070F010.Location = New System.Drawing.Point(8, 527)
        Me.btn005MEN070F010.Name = "btn005MEN070F010"
        Me.btn005MEN070F010.Size = New System.Drawing.Size(115, 23)
        Me.btn005MEN070F010.TabIndex = 4
        Me.btn005MEN070F010.TabStop = False
        '
        'cmb006MEN070F010
        '
        Me.cmb006MEN070F010.ColWidths = New String() {"5", "80"}
        Me.cmb006MEN070F010.DisplayMember = "ICD9CM1_CD"
        Me.cmb006MEN070F010.DisplayMemberEx = Nothing
        Me.cmb006MEN070F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb006MEN070F010.DropDownWidth = 675
        Me.cmb006MEN070F010.FindChk = False
        Me.cmb006MEN070F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb006MEN070F010.FormattingEnabled = True
        Me.cmb006MEN070F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb006MEN070F010.KeyDownDropDown = True
        Me.cmb006MEN070F010.Location = New System.Drawing.Point(126, 527)
        Me.cmb006MEN070F010.MaxLength = 5
        Me.cmb006MEN070F010.Name = "cmb006MEN070F010"
        Me.cmb006MEN070F010.Size = New System.Drawing.Size(63, 23)
        Me.cmb006MEN070F010.TabIndex = 5
        Me.cmb006MEN070F010.ValueMember = "ICD9CM1_CD"
        '
        'txt007MEN070F010
        '
        Me.txt007MEN070F010.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.txt007MEN070F010.Location = New System.Drawing.Point(240, 531)
        Me.txt007MEN070F010.MaxLength = 80
        Me.txt007MEN070F010.Multiline = True
        Me.txt007MEN070F010.Name = "txt007MEN070F010"
        Me.txt007MEN070F010.Size = New System.Drawing.Size(858, 37)
        Me.txt007MEN070F010.TabIndex = 6
        '
        'btn008MEN070F010
        '
        Me.btn008MEN070F010.BackColor = System.Drawing.SystemColors.Control
        Me.btn008MEN070F010.Location = New System.Drawing.Point(1098, 529)
        Me.btn008MEN070F010.Name = "btn008MEN070F010"
        Me.btn008MEN070F010.Size = New System.Drawing.Size(55, 40)
        Me.btn008MEN070F010.TabIndex = 7
        Me.btn008MEN070F010.TabStop = False
        Me.btn008MEN070F010.Text = "名称検索"
        Me.btn008MEN070F010.UseVisualStyleBackColor = True
        '
        'lbl009MEN070F010
        '
        Me.lbl009MEN070F010.Location = New System.Drawing.Point(14, 555)
        Me.lbl009MEN070F010.Name = "lbl009MEN070F010"
        Me.lbl009MEN070F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl009MEN070F010.TabIndex = 8
        Me.lbl009MEN070F010.Text = "点数表コード"
        '
        'txt010MEN070F010
        '
        Me.txt010MEN070F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt010MEN070F010.Location = New System.Drawing.Point(126, 551)
        Me.txt010MEN070F010.MaxLength = 13
        Me.txt010MEN070F010.Name = "txt010MEN070F010"
        Me.txt010MEN070F010.Size = New System.Drawing.Size(112, 22)
        Me.txt010MEN070F010.TabIndex = 9
        Me.txt010MEN070F010.TextType = XCM.BT_TextBox.Enum_TextType.BC
        '
        'lbl011MEN070F010
        '
        Me.lbl011MEN070F010.Location = New System.Drawing.Point(14, 577)
        Me.lbl011MEN070F010.Name = "lbl011MEN070F010"
        Me.lbl011MEN070F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl011MEN070F010.TabIndex = 10
        Me.lbl011MEN070F010.Text = "   実施日"
        '
        'dte012MEN070F010
        '
        Me.dte012MEN070F010.DateValue = New Date(CType(0, Long))
        Me.dte012MEN070F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dte012MEN070F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.dte012MEN070F010.Location = New System.Drawing.Point(126, 573)
        Me.dte012MEN070F010.Name = "dte012MEN070F010"
        Me.dte012MEN070F010.Size = New System.Drawing.Size(111, 24)
        Me.dte012MEN070F010.TabIndex = 11
        '
        'lbl013MEN070F010
        '
        Me.lbl013MEN070F010.Location = New System.Drawing.Point(14, 601)
        Me.lbl013MEN070F010.Name = "lbl013MEN070F010"
        Me.lbl013MEN070F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl013MEN070F010.TabIndex = 12
        Me.lbl013MEN070F010.Text = "  補助区分"
        '
        'cmb014MEN070F010
        '
        Me.cmb014MEN070F010.ColWidths = New String() {"2", "20"}
        Me.cmb014MEN070F010.DisplayMember = "TEST_ASST_DIV_CD"
        Me.cmb014MEN070F010.DisplayMemberEx = "TEST_ASST_DIV_NM"
        Me.cmb014MEN070F010.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.cmb014MEN070F010.DropDownWidth = 188
        Me.cmb014MEN070F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmb014MEN070F010.FormattingEnabled = True
        Me.cmb014MEN070F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.cmb014MEN070F010.LinkControl = "lbl015MEN070F010"
        Me.cmb014MEN070F010.Location = New System.Drawing.Point(126, 597)
        Me.cmb014MEN070F010.MaxLength = 2
        Me.cmb014MEN070F010.Name = "cmb014MEN070F010"
        Me.cmb014MEN070F010.Size = New System.Drawing.Size(42, 23)
        Me.cmb014MEN070F010.TabIndex = 13
        Me.cmb014MEN070F010.ValueMember = "TEST_ASST_DIV_CD"
        '
        'lbl015MEN070F010
        '
        Me.lbl015MEN070F010.AutoEllipsis = True
        Me.lbl015MEN070F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl015MEN070F010.Location = New System.Drawing.Point(170, 598)
        Me.lbl015MEN070F010.Name = "lbl015MEN070F010"
        Me.lbl015MEN070F010.Size = New System.Drawing.Size(167, 20)
        Me.lbl015MEN070F010.TabIndex = 14
        Me.lbl015MEN070F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl016MEN070F010
        '
        Me.lbl016MEN070F010.Location = New System.Drawing.Point(14, 625)
        Me.lbl016MEN070F010.Name = "lbl016MEN070F010"
        Me.lbl016MEN070F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl016MEN070F010.TabIndex = 15
        Me.lbl016MEN070F010.Text = "   備考１"
        '
        'txt017MEN070F010
        '
        Me.txt017MEN070F010.ImeMode = System.Windows.Forms.ImeMode.Off
        Me.txt017MEN070F010.Location = New System.Drawing.Point(126, 621)
        Me.txt017MEN070F010.MaxLength = 10
        Me.txt017MEN070F010.Name = "txt017MEN070F010"
        Me.txt017MEN070F010.Size = New System.Drawing.Size(92, 22)
        Me.txt017MEN070F010.TabIndex = 16
        '
        'lbl018MEN070F010
        '
        Me.lbl018MEN070F010.Location = New System.Drawing.Point(14, 648)
        Me.lbl018MEN070F010.Name = "lbl018MEN070F010"
        Me.lbl018MEN070F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl018MEN070F010.TabIndex = 17
        Me.lbl018MEN070F010.Text = "   備考２"
        '
        'num019MEN070F010
        '
        Me.num019MEN070F010.DecimalPlaces = -1
        Me.num019MEN070F010.Font = New System.Drawing.Font("ＭＳ ゴシック", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.num019MEN070F010.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.num019MEN070F010.Location = New System.Drawing.Point(126, 644)
        Me.num019MEN070F010.Maximum = "9999999999"
        Me.num019MEN070F010.MaxLength = 10
        Me.num019MEN070F010.Minimum = "0"
        Me.num019MEN070F010.Name = "num019MEN070F010"
        Me.num019MEN070F010.Size = New System.Drawing.Size(92, 22)
        Me.num019MEN070F010.TabIndex = 18
        Me.num019MEN070F010.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lbl020MEN070F010
        '
        Me.lbl020MEN070F010.Location = New System.Drawing.Point(432, 600)
        Me.lbl020MEN070F010.Name = "lbl020MEN070F010"
        Me.lbl020MEN070F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl020MEN070F010.TabIndex = 19
        Me.lbl020MEN070F010.Text = "大"
        '
        'lbl021MEN070F010
        '
        Me.lbl021MEN070F010.AutoEllipsis = True
        Me.lbl021MEN070F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl021MEN070F010.Location = New System.Drawing.Point(457, 597)
        Me.lbl021MEN070F010.Name = "lbl021MEN070F010"
        Me.lbl021MEN070F010.Size = New System.Drawing.Size(32, 20)
        Me.lbl021MEN070F010.TabIndex = 20
        Me.lbl021MEN070F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl022MEN070F010
        '
        Me.lbl022MEN070F010.Location = New System.Drawing.Point(508, 600)
        Me.lbl022MEN070F010.Name = "lbl022MEN070F010"
        Me.lbl022MEN070F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl022MEN070F010.TabIndex = 21
        Me.lbl022MEN070F010.Text = "中"
        '
        'lbl023MEN070F010
        '
        Me.lbl023MEN070F010.AutoEllipsis = True
        Me.lbl023MEN070F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl023MEN070F010.Location = New System.Drawing.Point(534, 597)
        Me.lbl023MEN070F010.Name = "lbl023MEN070F010"
        Me.lbl023MEN070F010.Size = New System.Drawing.Size(32, 20)
        Me.lbl023MEN070F010.TabIndex = 22
        Me.lbl023MEN070F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl024MEN070F010
        '
        Me.lbl024MEN070F010.Location = New System.Drawing.Point(577, 600)
        Me.lbl024MEN070F010.Name = "lbl024MEN070F010"
        Me.lbl024MEN070F010.Size = New System.Drawing.Size(23, 15)
        Me.lbl024MEN070F010.TabIndex = 23
        Me.lbl024MEN070F010.Text = "３"
        '
        'lbl025MEN070F010
        '
        Me.lbl025MEN070F010.AutoEllipsis = True
        Me.lbl025MEN070F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl025MEN070F010.Location = New System.Drawing.Point(603, 597)
        Me.lbl025MEN070F010.Name = "lbl025MEN070F010"
        Me.lbl025MEN070F010.Size = New System.Drawing.Size(32, 20)
        Me.lbl025MEN070F010.TabIndex = 24
        Me.lbl025MEN070F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl026MEN070F010
        '
        Me.lbl026MEN070F010.Location = New System.Drawing.Point(432, 623)
        Me.lbl026MEN070F010.Name = "lbl026MEN070F010"
        Me.lbl026MEN070F010.Size = New System.Drawing.Size(103, 15)
        Me.lbl026MEN070F010.TabIndex = 25
        Me.lbl026MEN070F010.Text = "院内検査ｺｰﾄﾞ"
        '
        'lbl027MEN070F010
        '
        Me.lbl027MEN070F010.AutoEllipsis = True
        Me.lbl027MEN070F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl027MEN070F010.Location = New System.Drawing.Point(540, 620)
        Me.lbl027MEN070F010.Name = "lbl027MEN070F010"
        Me.lbl027MEN070F010.Size = New System.Drawing.Size(95, 20)
        Me.lbl027MEN070F010.TabIndex = 26
        Me.lbl027MEN070F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl028MEN070F010
        '
        Me.lbl028MEN070F010.Location = New System.Drawing.Point(432, 646)
        Me.lbl028MEN070F010.Name = "lbl028MEN070F010"
        Me.lbl028MEN070F010.Size = New System.Drawing.Size(71, 15)
        Me.lbl028MEN070F010.TabIndex = 27
        Me.lbl028MEN070F010.Text = "管理番号"
        '
        'lbl029MEN070F010
        '
        Me.lbl029MEN070F010.AutoEllipsis = True
        Me.lbl029MEN070F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl029MEN070F010.Location = New System.Drawing.Point(540, 643)
        Me.lbl029MEN070F010.Margin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.lbl029MEN070F010.Name = "lbl029MEN070F010"
        Me.lbl029MEN070F010.Size = New System.Drawing.Size(20, 20)
        Me.lbl029MEN070F010.TabIndex = 28
        Me.lbl029MEN070F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl030MEN070F010
        '
        Me.lbl030MEN070F010.AutoEllipsis = True
        Me.lbl030MEN070F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl030MEN070F010.Location = New System.Drawing.Point(564, 643)
        Me.lbl030MEN070F010.Margin = New System.Windows.Forms.Padding(0, 0, 3, 0)
        Me.lbl030MEN070F010.Name = "lbl030MEN070F010"
        Me.lbl030MEN070F010.Size = New System.Drawing.Size(71, 20)
        Me.lbl030MEN070F010.TabIndex = 29
        Me.lbl030MEN070F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl031MEN070F010
        '
        Me.lbl031MEN070F010.Location = New System.Drawing.Point(962, 600)
        Me.lbl031MEN070F010.Name = "lbl031MEN070F010"
        Me.lbl031MEN070F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl031MEN070F010.TabIndex = 30
        Me.lbl031MEN070F010.Text = "最終更新日"
        '
        'lbl032MEN070F010
        '
        Me.lbl032MEN070F010.AutoEllipsis = True
        Me.lbl032MEN070F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl032MEN070F010.Location = New System.Drawing.Point(1052, 597)
        Me.lbl032MEN070F010.Name = "lbl032MEN070F010"
        Me.lbl032MEN070F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl032MEN070F010.TabIndex = 31
        Me.lbl032MEN070F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl033MEN070F010
        '
        Me.lbl033MEN070F010.Location = New System.Drawing.Point(962, 623)
        Me.lbl033MEN070F010.Name = "lbl033MEN070F010"
        Me.lbl033MEN070F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl033MEN070F010.TabIndex = 32
        Me.lbl033MEN070F010.Text = "ﾃﾞｰﾀ取込日"
        '
        'lbl034MEN070F010
        '
        Me.lbl034MEN070F010.AutoEllipsis = True
        Me.lbl034MEN070F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl034MEN070F010.Location = New System.Drawing.Point(1052, 620)
        Me.lbl034MEN070F010.Name = "lbl034MEN070F010"
        Me.lbl034MEN070F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl034MEN070F010.TabIndex = 33
        Me.lbl034MEN070F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lbl035MEN070F010
        '
        Me.lbl035MEN070F010.Location = New System.Drawing.Point(962, 646)
        Me.lbl035MEN070F010.Name = "lbl035MEN070F010"
        Me.lbl035MEN070F010.Size = New System.Drawing.Size(87, 15)
        Me.lbl035MEN070F010.TabIndex = 34
        Me.lbl035MEN070F010.Text = "新規登録日"
        '
        'lbl036MEN070F010
        '
        Me.lbl036MEN070F010.AutoEllipsis = True
        Me.lbl036MEN070F010.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lbl036MEN070F010.Location = New System.Drawing.Point(1052, 643)
        Me.lbl036MEN070F010.Name = "lbl036MEN070F010"
        Me.lbl036MEN070F010.Size = New System.Drawing.Size(87, 20)
        Me.lbl036MEN070F010.TabIndex = 35
        Me.lbl036MEN070F010.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'MEN070F010
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1153, 692)
        Me.Controls.Add(Me.lbl036MEN070F010)
        Me.Controls.Add(Me.lbl035MEN070F010)
        Me.Controls.Add(Me.lbl034MEN070F010)
        Me.Controls.Add(Me.lbl033MEN070F010)
        Me.Controls.Add(Me.lbl032MEN070F010)
        Me.Controls.Add(Me.lbl031MEN070F010)
        Me.Controls.Add(Me.lbl030MEN070F010)
        Me.Controls.Add(Me.lbl029MEN070F010)
        Me.Controls.Add(Me.lbl028MEN070F010)
        Me.Controls.Add(Me.lbl027MEN070F010)
        Me.Controls.Add(Me.lbl026MEN070F010)
        Me.Controls.Add(Me.lbl025MEN070F010)
        Me.Controls.Add(Me.lbl024MEN070F010)
        Me.Controls.Add(Me.lbl023MEN070F010)
        Me.Controls.Add(Me.lbl022MEN070F010)
        Me.Controls.Add(Me.lbl021MEN070F010)
        Me.Controls.Add(Me.lbl020MEN070F010)
        Me.Controls.Add(Me.num019MEN070F010)
        Me.Controls.Add(Me.lbl018MEN070F010)
        Me.Controls.Add(Me.txt017MEN070F010)
        Me.Controls.Add(Me.lbl016MEN070F010)
        Me.Controls.Add(Me.lbl015MEN070F010)
        Me.Controls.Add(Me.cmb014MEN070F010)
        Me.Controls.Add(Me.lbl013MEN070F010)
        Me.Controls.Add(Me.dte012MEN070F010)
        Me.Controls.Add(Me.lbl011MEN070F010)
        Me.Controls.Add(Me.txt010MEN070F010)
        Me.Controls.Add(Me.lbl009MEN070F010)
        Me.Controls.Add(Me.btn008MEN070F010)
        Me.Controls.Add(Me.txt007MEN070F010)
        Me.Controls.Add(Me.cmb006MEN070F010)
        Me.Controls.Add(Me.btn005MEN070F010)
        Me.Controls.Add(Me.lbl004MEN070F010)
        Me.Controls.Add(Me.cmb003MEN070F010)
        Me.Controls.Add(Me.lbl002MEN070F010)
        Me.Controls.Add(Me.dgv001MEN070F010)
        Me.Name = "MEN070F010"
        Me.Text = "検査情報"
        Me.Title = "検 査"
        Me.Controls.SetChildIndex(Me.dgv001MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl002MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.cmb003MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl004MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.btn005MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.cmb006MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.txt007MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.btn008MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl009MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.txt010MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl011MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.dte012MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl013MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.cmb014MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl015MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl016MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.txt017MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl018MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.num019MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl020MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl021MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl022MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl023MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl024MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl025MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl026MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl027MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl028MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl029MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl030MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl031MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl032MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl033MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl034MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl035MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.lbl036MEN070F010, 0)
        Me.Controls.SetChildIndex(Me.btn004MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn005MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F020, 0)
        Me.Controls.SetChildIndex(Me.btn012MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.btn025MEN000F040, 0)
        Me.Controls.SetChildIndex(Me.pnl026MEN000F040, 0)
        Me.pnl001MEN000F040.ResumeLayout(False)
        Me.pnl018MEN000F040.ResumeLayout(False)
        Me.pnl019MEN000F040.ResumeLayout(False)
        Me.pnl020MEN000F040.ResumeLayout(False)
        Me.pnl026MEN000F040.ResumeLayout(False)
        Me.pnl001MEN000F020.ResumeLayout(False)
        Me.pnl008MEN000F020.ResumeLayout(False)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv001MEN070F010, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents dgv001MEN070F010 As System.Windows.Forms.DataGridView
    Private WithEvents c01001MEN070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c02001MEN070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c03001MEN070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c04001MEN070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c05001MEN070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c06001MEN070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c07001MEN070F010 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents lbl002MEN070F010 As System.Windows.Forms.Label
    Private WithEvents cmb003MEN070F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl004MEN070F010 As System.Windows.Forms.Label
    Private WithEvents btn005MEN070F010 As XCM.BT_Button
    Private WithEvents cmb006MEN070F010 As XCM.BT_MultiComboBox
    Private WithEvents txt007MEN070F010 As XCM.BT_TextBox
    Private WithEvents btn008MEN070F010 As System.Windows.Forms.Button
    Private WithEvents lbl009MEN070F010 As System.Windows.Forms.Label
    Private WithEvents txt010MEN070F010 As XCM.BT_TextBox
    Private WithEvents lbl011MEN070F010 As System.Windows.Forms.Label
    Private WithEvents dte012MEN070F010 As XCM.BT_Date
    Private WithEvents lbl013MEN070F010 As System.Windows.Forms.Label
    Private WithEvents cmb014MEN070F010 As XCM.BT_MultiComboBox
    Private WithEvents lbl015MEN070F010 As System.Windows.Forms.Label
    Private WithEvents lbl016MEN070F010 As System.Windows.Forms.Label
    Private WithEvents txt017MEN070F010 As XCM.BT_TextBox
    Private WithEvents lbl018MEN070F010 As System.Windows.Forms.Label
    Private WithEvents num019MEN070F010 As XCM.BT_Number
    Private WithEvents lbl020MEN070F010 As System.Windows.Forms.Label
    Private WithEvents lbl021MEN070F010 As System.Windows.Forms.Label
    Private WithEvents lbl022MEN070F010 As System.Windows.Forms.Label
    Private WithEvents lbl023MEN070F010 As System.Windows.Forms.Label
    Private WithEvents lbl024MEN070F010 As System.Windows.Forms.Label
    Private WithEvents lbl025MEN070F010 As System.Windows.Forms.Label
    Private WithEvents lbl026MEN070F010 As System.Windows.Forms.Label
    Private WithEvents lbl027MEN070F010 As System.Windows.Forms.Label
    Private WithEvents lbl028MEN070F010 As System.Windows.Forms.Label
    Private WithEvents lbl029MEN070F010 As System.Windows.Forms.Label
    Private WithEvents lbl030MEN070F010 As System.Windows.Forms.Label
    Private WithEvents lbl031MEN070F010 As System.Windows.Forms.Label
    Private WithEvents lbl032MEN070F010 As System.Windows.Forms.Label
    Private WithEvents lbl033MEN070F010 As System.Windows.Forms.Label
    Private WithEvents lbl034MEN070F010 As System.Windows.Forms.Label
    Private WithEvents lbl035MEN070F010 As System.Windows.Forms.Label
    Private WithEvents lbl036MEN070F010 As System.Windows.Forms.Label
#End Region
End Class
