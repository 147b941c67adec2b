<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN010F070
    Inherits MEN.MEN000F020

    'Form は Dispose をオーバーライドしてコンポーネントリストをクリーンアップします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgv001MEN010F070 = New System.Windows.Forms.DataGridView()
        Me.c01001MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02001MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03001MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04001MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05001MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06001MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07001MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08001MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09001MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10001MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11001MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12001MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13001MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgv002MEN010F070 = New System.Windows.Forms.DataGridView()
        Me.c01002MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02002MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03002MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04002MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05002MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06002MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07002MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08002MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09002MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10002MEN010F070 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.pnl001MEN000F020.SuspendLayout()
        Me.pnl008MEN000F020.SuspendLayout()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv001MEN010F070, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv002MEN010F070, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(1175, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(337, 35)
        Me.lbl002MEN000F010.Text = "管 理 状 況 す べ て"
        '
        'pct003MEN000F010
        '
        Me.pct003MEN000F010.Size = New System.Drawing.Size(337, 35)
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
        Me.btn006MEN000F010.Location = New System.Drawing.Point(3295, 102)
        '
        'btn007MEN000F010
        '
        Me.btn007MEN000F010.Location = New System.Drawing.Point(3374, 102)
        '
        'btn008MEN000F010
        '
        Me.btn008MEN000F010.Location = New System.Drawing.Point(3452, 102)
        '
        'btn009MEN000F010
        '
        Me.btn009MEN000F010.Location = New System.Drawing.Point(3531, 102)
        '
        'btn010MEN000F010
        '
        Me.btn010MEN000F010.Location = New System.Drawing.Point(3610, 102)
        '
        'btn011MEN000F010
        '
        Me.btn011MEN000F010.Location = New System.Drawing.Point(3059, 142)
        '
        'btn012MEN000F010
        '
        Me.btn012MEN000F010.Location = New System.Drawing.Point(3137, 142)
        '
        'btn013MEN000F010
        '
        Me.btn013MEN000F010.Location = New System.Drawing.Point(3216, 142)
        '
        'btn014MEN000F010
        '
        Me.btn014MEN000F010.Location = New System.Drawing.Point(3295, 142)
        '
        'btn015MEN000F010
        '
        Me.btn015MEN000F010.Location = New System.Drawing.Point(3374, 142)
        '
        'btn016MEN000F010
        '
        Me.btn016MEN000F010.Location = New System.Drawing.Point(3452, 142)
        '
        'btn017MEN000F010
        '
        Me.btn017MEN000F010.Location = New System.Drawing.Point(3531, 142)
        '
        'btn018MEN000F010
        '
        Me.btn018MEN000F010.Location = New System.Drawing.Point(1083, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(3610, 142)
        '
        'dgv001MEN010F070
        '
        Me.dgv001MEN010F070.AllowUserToAddRows = False
        Me.dgv001MEN010F070.AllowUserToDeleteRows = False
        Me.dgv001MEN010F070.AllowUserToResizeColumns = False
        Me.dgv001MEN010F070.AllowUserToResizeRows = False
        Me.dgv001MEN010F070.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv001MEN010F070.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01001MEN010F070, Me.c02001MEN010F070, Me.c03001MEN010F070, Me.c04001MEN010F070, Me.c05001MEN010F070, Me.c06001MEN010F070, Me.c07001MEN010F070, Me.c08001MEN010F070, Me.c09001MEN010F070, Me.c10001MEN010F070, Me.c11001MEN010F070, Me.c12001MEN010F070, Me.c13001MEN010F070})
        Me.dgv001MEN010F070.EnableHeadersVisualStyles = False
        Me.dgv001MEN010F070.Location = New System.Drawing.Point(2, 108)
        Me.dgv001MEN010F070.MultiSelect = False
        Me.dgv001MEN010F070.Name = "dgv001MEN010F070"
        Me.dgv001MEN010F070.ReadOnly = True
        Me.dgv001MEN010F070.RowHeadersVisible = False
        Me.dgv001MEN010F070.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv001MEN010F070.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv001MEN010F070.RowTemplate.Height = 21
        Me.dgv001MEN010F070.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv001MEN010F070.Size = New System.Drawing.Size(1171, 311)
        Me.dgv001MEN010F070.StandardTab = True
        Me.dgv001MEN010F070.TabIndex = 2
        '
        'c01001MEN010F070
        '
        Me.c01001MEN010F070.DataPropertyName = "HISTORY_NO"
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c01001MEN010F070.DefaultCellStyle = DataGridViewCellStyle2
        Me.c01001MEN010F070.FillWeight = 80.0!
        Me.c01001MEN010F070.HeaderText = "歴番号"
        Me.c01001MEN010F070.Name = "c01001MEN010F070"
        Me.c01001MEN010F070.ReadOnly = True
        Me.c01001MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c01001MEN010F070.ToolTipText = "歴番号"
        Me.c01001MEN010F070.Width = 80
        '
        'c02001MEN010F070
        '
        Me.c02001MEN010F070.DataPropertyName = "BYOREKI_NO"
        Me.c02001MEN010F070.FillWeight = 95.0!
        Me.c02001MEN010F070.HeaderText = "病歴番号"
        Me.c02001MEN010F070.Name = "c02001MEN010F070"
        Me.c02001MEN010F070.ReadOnly = True
        Me.c02001MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c02001MEN010F070.ToolTipText = "病歴番号"
        Me.c02001MEN010F070.Width = 95
        '
        'c03001MEN010F070
        '
        Me.c03001MEN010F070.DataPropertyName = "START_DT"
        Me.c03001MEN010F070.FillWeight = 110.0!
        Me.c03001MEN010F070.HeaderText = "入院(開始)日"
        Me.c03001MEN010F070.Name = "c03001MEN010F070"
        Me.c03001MEN010F070.ReadOnly = True
        Me.c03001MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c03001MEN010F070.ToolTipText = "入院(開始)日"
        Me.c03001MEN010F070.Width = 110
        '
        'c04001MEN010F070
        '
        Me.c04001MEN010F070.DataPropertyName = "END_DT"
        Me.c04001MEN010F070.FillWeight = 110.0!
        Me.c04001MEN010F070.HeaderText = "退院(終了)日"
        Me.c04001MEN010F070.Name = "c04001MEN010F070"
        Me.c04001MEN010F070.ReadOnly = True
        Me.c04001MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c04001MEN010F070.ToolTipText = "退院(終了)日"
        Me.c04001MEN010F070.Width = 110
        '
        'c05001MEN010F070
        '
        Me.c05001MEN010F070.DataPropertyName = "DEPT_RNM"
        Me.c05001MEN010F070.FillWeight = 65.0!
        Me.c05001MEN010F070.HeaderText = "診療科"
        Me.c05001MEN010F070.Name = "c05001MEN010F070"
        Me.c05001MEN010F070.ReadOnly = True
        Me.c05001MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c05001MEN010F070.ToolTipText = "診療科"
        Me.c05001MEN010F070.Width = 65
        '
        'c06001MEN010F070
        '
        Me.c06001MEN010F070.DataPropertyName = "DOCTOR_NM"
        Me.c06001MEN010F070.FillWeight = 120.0!
        Me.c06001MEN010F070.HeaderText = "医師名"
        Me.c06001MEN010F070.Name = "c06001MEN010F070"
        Me.c06001MEN010F070.ReadOnly = True
        Me.c06001MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c06001MEN010F070.ToolTipText = "医師名"
        Me.c06001MEN010F070.Width = 120
        '
        'c07001MEN010F070
        '
        Me.c07001MEN010F070.DataPropertyName = "LENDITEM_RNM"
        Me.c07001MEN010F070.FillWeight = 65.0!
        Me.c07001MEN010F070.HeaderText = "対象物"
        Me.c07001MEN010F070.Name = "c07001MEN010F070"
        Me.c07001MEN010F070.ReadOnly = True
        Me.c07001MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c07001MEN010F070.ToolTipText = "対象物"
        Me.c07001MEN010F070.Width = 65
        '
        'c08001MEN010F070
        '
        Me.c08001MEN010F070.DataPropertyName = "RECEIPT_DT"
        Me.c08001MEN010F070.FillWeight = 95.0!
        Me.c08001MEN010F070.HeaderText = "受領日"
        Me.c08001MEN010F070.Name = "c08001MEN010F070"
        Me.c08001MEN010F070.ReadOnly = True
        Me.c08001MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c08001MEN010F070.ToolTipText = "受領日"
        Me.c08001MEN010F070.Width = 95
        '
        'c09001MEN010F070
        '
        Me.c09001MEN010F070.DataPropertyName = "MNGSTATUS1_RNM"
        Me.c09001MEN010F070.FillWeight = 65.0!
        Me.c09001MEN010F070.HeaderText = "管理"
        Me.c09001MEN010F070.Name = "c09001MEN010F070"
        Me.c09001MEN010F070.ReadOnly = True
        Me.c09001MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c09001MEN010F070.ToolTipText = "管理状況"
        Me.c09001MEN010F070.Width = 65
        '
        'c10001MEN010F070
        '
        Me.c10001MEN010F070.DataPropertyName = "KEEPLCT_RNM"
        Me.c10001MEN010F070.FillWeight = 65.0!
        Me.c10001MEN010F070.HeaderText = "保管場"
        Me.c10001MEN010F070.Name = "c10001MEN010F070"
        Me.c10001MEN010F070.ReadOnly = True
        Me.c10001MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c10001MEN010F070.ToolTipText = "保管場所"
        Me.c10001MEN010F070.Width = 65
        '
        'c11001MEN010F070
        '
        Me.c11001MEN010F070.DataPropertyName = "ARG_STATUS_RNM"
        Me.c11001MEN010F070.FillWeight = 65.0!
        Me.c11001MEN010F070.HeaderText = "整理"
        Me.c11001MEN010F070.Name = "c11001MEN010F070"
        Me.c11001MEN010F070.ReadOnly = True
        Me.c11001MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c11001MEN010F070.ToolTipText = "整理状況"
        Me.c11001MEN010F070.Width = 65
        '
        'c12001MEN010F070
        '
        Me.c12001MEN010F070.DataPropertyName = "SUMMARY_MAKER_NM"
        Me.c12001MEN010F070.FillWeight = 120.0!
        Me.c12001MEN010F070.HeaderText = "サマリ作成者"
        Me.c12001MEN010F070.Name = "c12001MEN010F070"
        Me.c12001MEN010F070.ReadOnly = True
        Me.c12001MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c12001MEN010F070.ToolTipText = "サマリ作成者"
        Me.c12001MEN010F070.Width = 120
        '
        'c13001MEN010F070
        '
        Me.c13001MEN010F070.DataPropertyName = "SUMMARY_APPROVAL_DT"
        Me.c13001MEN010F070.FillWeight = 95.0!
        Me.c13001MEN010F070.HeaderText = "承認日"
        Me.c13001MEN010F070.Name = "c13001MEN010F070"
        Me.c13001MEN010F070.ReadOnly = True
        Me.c13001MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.Programmatic
        Me.c13001MEN010F070.ToolTipText = "サマリ承認日"
        Me.c13001MEN010F070.Width = 95
        '
        'dgv002MEN010F070
        '
        Me.dgv002MEN010F070.AllowUserToAddRows = False
        Me.dgv002MEN010F070.AllowUserToDeleteRows = False
        Me.dgv002MEN010F070.AllowUserToResizeColumns = False
        Me.dgv002MEN010F070.AllowUserToResizeRows = False
        Me.dgv002MEN010F070.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv002MEN010F070.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01002MEN010F070, Me.c02002MEN010F070, Me.c03002MEN010F070, Me.c04002MEN010F070, Me.c05002MEN010F070, Me.c06002MEN010F070, Me.c07002MEN010F070, Me.c08002MEN010F070, Me.c09002MEN010F070, Me.c10002MEN010F070})
        Me.dgv002MEN010F070.EnableHeadersVisualStyles = False
        Me.dgv002MEN010F070.Location = New System.Drawing.Point(2, 421)
        Me.dgv002MEN010F070.MultiSelect = False
        Me.dgv002MEN010F070.Name = "dgv002MEN010F070"
        Me.dgv002MEN010F070.ReadOnly = True
        Me.dgv002MEN010F070.RowHeadersVisible = False
        Me.dgv002MEN010F070.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv002MEN010F070.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgv002MEN010F070.RowTemplate.Height = 21
        Me.dgv002MEN010F070.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv002MEN010F070.Size = New System.Drawing.Size(1171, 135)
        Me.dgv002MEN010F070.StandardTab = True
        Me.dgv002MEN010F070.TabIndex = 3
        '
        'c01002MEN010F070
        '
        Me.c01002MEN010F070.DataPropertyName = "HISTORY_NO"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c01002MEN010F070.DefaultCellStyle = DataGridViewCellStyle4
        Me.c01002MEN010F070.FillWeight = 80.0!
        Me.c01002MEN010F070.HeaderText = "歴番号"
        Me.c01002MEN010F070.Name = "c01002MEN010F070"
        Me.c01002MEN010F070.ReadOnly = True
        Me.c01002MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01002MEN010F070.ToolTipText = "歴番号"
        Me.c01002MEN010F070.Width = 80
        '
        'c02002MEN010F070
        '
        Me.c02002MEN010F070.DataPropertyName = "BYOREKI_NO"
        Me.c02002MEN010F070.FillWeight = 95.0!
        Me.c02002MEN010F070.HeaderText = "病歴番号"
        Me.c02002MEN010F070.Name = "c02002MEN010F070"
        Me.c02002MEN010F070.ReadOnly = True
        Me.c02002MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02002MEN010F070.ToolTipText = "病歴番号"
        Me.c02002MEN010F070.Width = 95
        '
        'c03002MEN010F070
        '
        Me.c03002MEN010F070.DataPropertyName = "LENDITEM_RNM"
        Me.c03002MEN010F070.FillWeight = 65.0!
        Me.c03002MEN010F070.HeaderText = "貸出物"
        Me.c03002MEN010F070.Name = "c03002MEN010F070"
        Me.c03002MEN010F070.ReadOnly = True
        Me.c03002MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03002MEN010F070.ToolTipText = "貸出物"
        Me.c03002MEN010F070.Width = 65
        '
        'c04002MEN010F070
        '
        Me.c04002MEN010F070.DataPropertyName = "LENDAIM_RNM"
        Me.c04002MEN010F070.FillWeight = 65.0!
        Me.c04002MEN010F070.HeaderText = "貸目的"
        Me.c04002MEN010F070.Name = "c04002MEN010F070"
        Me.c04002MEN010F070.ReadOnly = True
        Me.c04002MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04002MEN010F070.ToolTipText = "貸出目的"
        Me.c04002MEN010F070.Width = 65
        '
        'c05002MEN010F070
        '
        Me.c05002MEN010F070.DataPropertyName = "LCT_RNM"
        Me.c05002MEN010F070.FillWeight = 65.0!
        Me.c05002MEN010F070.HeaderText = "貸場所"
        Me.c05002MEN010F070.Name = "c05002MEN010F070"
        Me.c05002MEN010F070.ReadOnly = True
        Me.c05002MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05002MEN010F070.ToolTipText = "所在場所"
        Me.c05002MEN010F070.Width = 65
        '
        'c06002MEN010F070
        '
        Me.c06002MEN010F070.DataPropertyName = "ISSUE_DT"
        Me.c06002MEN010F070.FillWeight = 95.0!
        Me.c06002MEN010F070.HeaderText = "貸出日"
        Me.c06002MEN010F070.Name = "c06002MEN010F070"
        Me.c06002MEN010F070.ReadOnly = True
        Me.c06002MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06002MEN010F070.ToolTipText = "貸出日"
        Me.c06002MEN010F070.Width = 95
        '
        'c07002MEN010F070
        '
        Me.c07002MEN010F070.DataPropertyName = "EXPECTBACK_DT"
        Me.c07002MEN010F070.FillWeight = 95.0!
        Me.c07002MEN010F070.HeaderText = "返却予定日"
        Me.c07002MEN010F070.Name = "c07002MEN010F070"
        Me.c07002MEN010F070.ReadOnly = True
        Me.c07002MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07002MEN010F070.ToolTipText = "返却予定日"
        Me.c07002MEN010F070.Width = 95
        '
        'c08002MEN010F070
        '
        Me.c08002MEN010F070.DataPropertyName = "URGEDBACK_DT"
        Me.c08002MEN010F070.FillWeight = 95.0!
        Me.c08002MEN010F070.HeaderText = "返却督促日"
        Me.c08002MEN010F070.Name = "c08002MEN010F070"
        Me.c08002MEN010F070.ReadOnly = True
        Me.c08002MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08002MEN010F070.ToolTipText = "返却督促日"
        Me.c08002MEN010F070.Width = 95
        '
        'c09002MEN010F070
        '
        Me.c09002MEN010F070.DataPropertyName = "BORROWER_DIV_RNM"
        Me.c09002MEN010F070.FillWeight = 65.0!
        Me.c09002MEN010F070.HeaderText = "借部門"
        Me.c09002MEN010F070.Name = "c09002MEN010F070"
        Me.c09002MEN010F070.ReadOnly = True
        Me.c09002MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c09002MEN010F070.ToolTipText = "借用者部門"
        Me.c09002MEN010F070.Width = 65
        '
        'c10002MEN010F070
        '
        Me.c10002MEN010F070.DataPropertyName = "BORROWER_NM"
        Me.c10002MEN010F070.FillWeight = 120.0!
        Me.c10002MEN010F070.HeaderText = "借用者"
        Me.c10002MEN010F070.Name = "c10002MEN010F070"
        Me.c10002MEN010F070.ReadOnly = True
        Me.c10002MEN010F070.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c10002MEN010F070.ToolTipText = "借用者"
        Me.c10002MEN010F070.Width = 120
        '
        'MEN010F070
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1175, 582)
        Me.Controls.Add(Me.dgv002MEN010F070)
        Me.Controls.Add(Me.dgv001MEN010F070)
        Me.Name = "MEN010F070"
        Me.Text = "管理状況すべて"
        Me.Title = "管 理 状 況 す べ て"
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
        Me.Controls.SetChildIndex(Me.dgv001MEN010F070, 0)
        Me.Controls.SetChildIndex(Me.dgv002MEN010F070, 0)
        Me.pnl001MEN000F020.ResumeLayout(False)
        Me.pnl008MEN000F020.ResumeLayout(False)
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv001MEN010F070, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv002MEN010F070, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents dgv001MEN010F070 As System.Windows.Forms.DataGridView
    Private WithEvents c01001MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c02001MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c03001MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c04001MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c05001MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c06001MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c07001MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c08001MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c09001MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c10001MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c11001MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c12001MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c13001MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents dgv002MEN010F070 As System.Windows.Forms.DataGridView
    Private WithEvents c01002MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c02002MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c03002MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c04002MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c05002MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c06002MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c07002MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c08002MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c09002MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c10002MEN010F070 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
