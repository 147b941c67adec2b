<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MEN050F020
    Inherits MEN.MEN000F010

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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.lbl001MEN050F020 = New System.Windows.Forms.Label()
        Me.lbl002MEN050F020 = New System.Windows.Forms.Label()
        Me.dgv003MEN050F020 = New System.Windows.Forms.DataGridView()
        Me.c01003MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02003MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03003MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04003MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05003MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06003MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07003MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08003MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09003MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10003MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11003MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12003MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13003MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl004MEN050F020 = New System.Windows.Forms.Label()
        Me.dgv005MEN050F020 = New System.Windows.Forms.DataGridView()
        Me.c01005MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02005MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03005MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04005MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05005MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06005MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07005MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08005MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c09005MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c10005MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c11005MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c12005MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c13005MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c14005MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl006MEN050F020 = New System.Windows.Forms.Label()
        Me.dgv007MEN050F020 = New System.Windows.Forms.DataGridView()
        Me.c01007MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c02007MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c03007MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c04007MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c05007MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c06007MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c07007MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.c08007MEN050F020 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.lbl008MEN050F020 = New System.Windows.Forms.Label()
        Me.pnl001MEN000F010.SuspendLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv003MEN050F020, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv005MEN050F020, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv007MEN050F020, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnl001MEN000F010
        '
        Me.pnl001MEN000F010.Size = New System.Drawing.Size(1016, 55)
        '
        'lbl002MEN000F010
        '
        Me.lbl002MEN000F010.Size = New System.Drawing.Size(289, 35)
        Me.lbl002MEN000F010.Text = "手 術 情 報 複 写"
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
        Me.btn006MEN000F010.Location = New System.Drawing.Point(116, 412)
        Me.btn006MEN000F010.Size = New System.Drawing.Size(95, 23)
        Me.btn006MEN000F010.Text = "全情報表示"
        Me.btn006MEN000F010.Visible = True
        '
        'btn007MEN000F010
        '
        Me.btn007MEN000F010.Location = New System.Drawing.Point(907, 412)
        Me.btn007MEN000F010.Size = New System.Drawing.Size(95, 23)
        Me.btn007MEN000F010.Text = "全件追加"
        Me.btn007MEN000F010.Visible = True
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
        Me.btn011MEN000F010.Location = New System.Drawing.Point(805, 412)
        Me.btn011MEN000F010.Size = New System.Drawing.Size(95, 23)
        Me.btn011MEN000F010.Text = "追加(F3)"
        Me.btn011MEN000F010.Visible = True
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
        Me.btn015MEN000F010.Location = New System.Drawing.Point(1607, 7)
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
        Me.btn018MEN000F010.Location = New System.Drawing.Point(922, 7)
        '
        'btn019MEN000F010
        '
        Me.btn019MEN000F010.Location = New System.Drawing.Point(1697, 107)
        '
        'lbl001MEN050F020
        '
        Me.lbl001MEN050F020.Location = New System.Drawing.Point(524, 58)
        Me.lbl001MEN050F020.Name = "lbl001MEN050F020"
        Me.lbl001MEN050F020.Size = New System.Drawing.Size(247, 15)
        Me.lbl001MEN050F020.TabIndex = 0
        Me.lbl001MEN050F020.Text = "複写する情報を選択して下さい。"
        Me.lbl001MEN050F020.Visible = False
        '
        'lbl002MEN050F020
        '
        Me.lbl002MEN050F020.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl002MEN050F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl002MEN050F020.ForeColor = System.Drawing.Color.Green
        Me.lbl002MEN050F020.Location = New System.Drawing.Point(15, 61)
        Me.lbl002MEN050F020.Name = "lbl002MEN050F020"
        Me.lbl002MEN050F020.Size = New System.Drawing.Size(95, 21)
        Me.lbl002MEN050F020.TabIndex = 0
        Me.lbl002MEN050F020.Text = "入退院歴"
        Me.lbl002MEN050F020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgv003MEN050F020
        '
        Me.dgv003MEN050F020.AllowUserToAddRows = False
        Me.dgv003MEN050F020.AllowUserToDeleteRows = False
        Me.dgv003MEN050F020.AllowUserToResizeColumns = False
        Me.dgv003MEN050F020.AllowUserToResizeRows = False
        Me.dgv003MEN050F020.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv003MEN050F020.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01003MEN050F020, Me.c02003MEN050F020, Me.c03003MEN050F020, Me.c04003MEN050F020, Me.c05003MEN050F020, Me.c06003MEN050F020, Me.c07003MEN050F020, Me.c08003MEN050F020, Me.c09003MEN050F020, Me.c10003MEN050F020, Me.c11003MEN050F020, Me.c12003MEN050F020, Me.c13003MEN050F020})
        Me.dgv003MEN050F020.EnableHeadersVisualStyles = False
        Me.dgv003MEN050F020.Location = New System.Drawing.Point(14, 85)
        Me.dgv003MEN050F020.MultiSelect = False
        Me.dgv003MEN050F020.Name = "dgv003MEN050F020"
        Me.dgv003MEN050F020.ReadOnly = True
        Me.dgv003MEN050F020.RowHeadersVisible = False
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv003MEN050F020.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.dgv003MEN050F020.RowTemplate.Height = 21
        Me.dgv003MEN050F020.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv003MEN050F020.Size = New System.Drawing.Size(990, 179)
        Me.dgv003MEN050F020.StandardTab = True
        Me.dgv003MEN050F020.TabIndex = 1
        '
        'c01003MEN050F020
        '
        Me.c01003MEN050F020.DataPropertyName = "HSP_HISTORY_NO"
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c01003MEN050F020.DefaultCellStyle = DataGridViewCellStyle4
        Me.c01003MEN050F020.FillWeight = 50.0!
        Me.c01003MEN050F020.HeaderText = "入番"
        Me.c01003MEN050F020.Name = "c01003MEN050F020"
        Me.c01003MEN050F020.ReadOnly = True
        Me.c01003MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01003MEN050F020.Width = 50
        '
        'c02003MEN050F020
        '
        Me.c02003MEN050F020.DataPropertyName = "BYOREKI_NO"
        Me.c02003MEN050F020.FillWeight = 90.0!
        Me.c02003MEN050F020.HeaderText = "病歴番号"
        Me.c02003MEN050F020.Name = "c02003MEN050F020"
        Me.c02003MEN050F020.ReadOnly = True
        Me.c02003MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02003MEN050F020.Width = 90
        '
        'c03003MEN050F020
        '
        Me.c03003MEN050F020.DataPropertyName = "DEPT_RNM"
        Me.c03003MEN050F020.FillWeight = 70.0!
        Me.c03003MEN050F020.HeaderText = "診療科"
        Me.c03003MEN050F020.Name = "c03003MEN050F020"
        Me.c03003MEN050F020.ReadOnly = True
        Me.c03003MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03003MEN050F020.Width = 70
        '
        'c04003MEN050F020
        '
        Me.c04003MEN050F020.DataPropertyName = "WARD_RNM"
        Me.c04003MEN050F020.FillWeight = 80.0!
        Me.c04003MEN050F020.HeaderText = "病棟"
        Me.c04003MEN050F020.Name = "c04003MEN050F020"
        Me.c04003MEN050F020.ReadOnly = True
        Me.c04003MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04003MEN050F020.Width = 80
        '
        'c05003MEN050F020
        '
        Me.c05003MEN050F020.DataPropertyName = "HSP_DT"
        Me.c05003MEN050F020.FillWeight = 90.0!
        Me.c05003MEN050F020.HeaderText = "入院日"
        Me.c05003MEN050F020.Name = "c05003MEN050F020"
        Me.c05003MEN050F020.ReadOnly = True
        Me.c05003MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05003MEN050F020.Width = 90
        '
        'c06003MEN050F020
        '
        Me.c06003MEN050F020.DataPropertyName = "OUT_HSP_DT"
        Me.c06003MEN050F020.FillWeight = 90.0!
        Me.c06003MEN050F020.HeaderText = "退院日"
        Me.c06003MEN050F020.Name = "c06003MEN050F020"
        Me.c06003MEN050F020.ReadOnly = True
        Me.c06003MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06003MEN050F020.Width = 90
        '
        'c07003MEN050F020
        '
        Me.c07003MEN050F020.DataPropertyName = "HSP_CNL_RNM"
        Me.c07003MEN050F020.FillWeight = 70.0!
        Me.c07003MEN050F020.HeaderText = "入経路"
        Me.c07003MEN050F020.Name = "c07003MEN050F020"
        Me.c07003MEN050F020.ReadOnly = True
        Me.c07003MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07003MEN050F020.Width = 70
        '
        'c08003MEN050F020
        '
        Me.c08003MEN050F020.DataPropertyName = "OUT_HSP_CNL_RNM"
        Me.c08003MEN050F020.FillWeight = 70.0!
        Me.c08003MEN050F020.HeaderText = "退経路"
        Me.c08003MEN050F020.Name = "c08003MEN050F020"
        Me.c08003MEN050F020.ReadOnly = True
        Me.c08003MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08003MEN050F020.Width = 70
        '
        'c09003MEN050F020
        '
        Me.c09003MEN050F020.DataPropertyName = "OUT_HSP_OUTCOME_RNM"
        Me.c09003MEN050F020.FillWeight = 70.0!
        Me.c09003MEN050F020.HeaderText = "退転帰"
        Me.c09003MEN050F020.Name = "c09003MEN050F020"
        Me.c09003MEN050F020.ReadOnly = True
        Me.c09003MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c09003MEN050F020.Width = 70
        '
        'c10003MEN050F020
        '
        Me.c10003MEN050F020.DataPropertyName = "HSP_DAYS"
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "N0"
        DataGridViewCellStyle5.NullValue = "0"
        Me.c10003MEN050F020.DefaultCellStyle = DataGridViewCellStyle5
        Me.c10003MEN050F020.FillWeight = 60.0!
        Me.c10003MEN050F020.HeaderText = "日数"
        Me.c10003MEN050F020.Name = "c10003MEN050F020"
        Me.c10003MEN050F020.ReadOnly = True
        Me.c10003MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c10003MEN050F020.Width = 60
        '
        'c11003MEN050F020
        '
        Me.c11003MEN050F020.DataPropertyName = "DOCTOR_NM"
        Me.c11003MEN050F020.FillWeight = 130.0!
        Me.c11003MEN050F020.HeaderText = "医師"
        Me.c11003MEN050F020.Name = "c11003MEN050F020"
        Me.c11003MEN050F020.ReadOnly = True
        Me.c11003MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c11003MEN050F020.Width = 130
        '
        'c12003MEN050F020
        '
        Me.c12003MEN050F020.DataPropertyName = "CHANGE_DEPT_CHK_NM"
        Me.c12003MEN050F020.FillWeight = 50.0!
        Me.c12003MEN050F020.HeaderText = "転科"
        Me.c12003MEN050F020.Name = "c12003MEN050F020"
        Me.c12003MEN050F020.ReadOnly = True
        Me.c12003MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c12003MEN050F020.Width = 50
        '
        'c13003MEN050F020
        '
        Me.c13003MEN050F020.DataPropertyName = "HOLD_DEPT_CHK_NM"
        Me.c13003MEN050F020.FillWeight = 50.0!
        Me.c13003MEN050F020.HeaderText = "兼科"
        Me.c13003MEN050F020.Name = "c13003MEN050F020"
        Me.c13003MEN050F020.ReadOnly = True
        Me.c13003MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c13003MEN050F020.Width = 50
        '
        'lbl004MEN050F020
        '
        Me.lbl004MEN050F020.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl004MEN050F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl004MEN050F020.ForeColor = System.Drawing.Color.Green
        Me.lbl004MEN050F020.Location = New System.Drawing.Point(15, 270)
        Me.lbl004MEN050F020.Name = "lbl004MEN050F020"
        Me.lbl004MEN050F020.Size = New System.Drawing.Size(95, 21)
        Me.lbl004MEN050F020.TabIndex = 0
        Me.lbl004MEN050F020.Text = "科　歴"
        Me.lbl004MEN050F020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgv005MEN050F020
        '
        Me.dgv005MEN050F020.AllowUserToAddRows = False
        Me.dgv005MEN050F020.AllowUserToDeleteRows = False
        Me.dgv005MEN050F020.AllowUserToResizeColumns = False
        Me.dgv005MEN050F020.AllowUserToResizeRows = False
        Me.dgv005MEN050F020.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv005MEN050F020.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01005MEN050F020, Me.c02005MEN050F020, Me.c03005MEN050F020, Me.c04005MEN050F020, Me.c05005MEN050F020, Me.c06005MEN050F020, Me.c07005MEN050F020, Me.c08005MEN050F020, Me.c09005MEN050F020, Me.c10005MEN050F020, Me.c11005MEN050F020, Me.c12005MEN050F020, Me.c13005MEN050F020, Me.c14005MEN050F020})
        Me.dgv005MEN050F020.EnableHeadersVisualStyles = False
        Me.dgv005MEN050F020.Location = New System.Drawing.Point(14, 294)
        Me.dgv005MEN050F020.MultiSelect = False
        Me.dgv005MEN050F020.Name = "dgv005MEN050F020"
        Me.dgv005MEN050F020.ReadOnly = True
        Me.dgv005MEN050F020.RowHeadersVisible = False
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv005MEN050F020.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.dgv005MEN050F020.RowTemplate.Height = 21
        Me.dgv005MEN050F020.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv005MEN050F020.Size = New System.Drawing.Size(990, 113)
        Me.dgv005MEN050F020.StandardTab = True
        Me.dgv005MEN050F020.TabIndex = 2
        '
        'c01005MEN050F020
        '
        Me.c01005MEN050F020.DataPropertyName = "CH_NO"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.c01005MEN050F020.DefaultCellStyle = DataGridViewCellStyle9
        Me.c01005MEN050F020.FillWeight = 50.0!
        Me.c01005MEN050F020.HeaderText = "科番"
        Me.c01005MEN050F020.Name = "c01005MEN050F020"
        Me.c01005MEN050F020.ReadOnly = True
        Me.c01005MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01005MEN050F020.Width = 50
        '
        'c02005MEN050F020
        '
        Me.c02005MEN050F020.DataPropertyName = "BYOREKI_NO"
        Me.c02005MEN050F020.FillWeight = 90.0!
        Me.c02005MEN050F020.HeaderText = "病歴番号"
        Me.c02005MEN050F020.Name = "c02005MEN050F020"
        Me.c02005MEN050F020.ReadOnly = True
        Me.c02005MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02005MEN050F020.Width = 90
        '
        'c03005MEN050F020
        '
        Me.c03005MEN050F020.DataPropertyName = "DEPT_RNM"
        Me.c03005MEN050F020.FillWeight = 70.0!
        Me.c03005MEN050F020.HeaderText = "診療科"
        Me.c03005MEN050F020.Name = "c03005MEN050F020"
        Me.c03005MEN050F020.ReadOnly = True
        Me.c03005MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03005MEN050F020.Width = 70
        '
        'c04005MEN050F020
        '
        Me.c04005MEN050F020.DataPropertyName = "START_DT"
        Me.c04005MEN050F020.FillWeight = 90.0!
        Me.c04005MEN050F020.HeaderText = "開始日"
        Me.c04005MEN050F020.Name = "c04005MEN050F020"
        Me.c04005MEN050F020.ReadOnly = True
        Me.c04005MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04005MEN050F020.Width = 90
        '
        'c05005MEN050F020
        '
        Me.c05005MEN050F020.DataPropertyName = "END_DT"
        Me.c05005MEN050F020.FillWeight = 90.0!
        Me.c05005MEN050F020.HeaderText = "終了日"
        Me.c05005MEN050F020.Name = "c05005MEN050F020"
        Me.c05005MEN050F020.ReadOnly = True
        Me.c05005MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c05005MEN050F020.Width = 90
        '
        'c06005MEN050F020
        '
        Me.c06005MEN050F020.DataPropertyName = "START_CNL_RNM"
        Me.c06005MEN050F020.FillWeight = 70.0!
        Me.c06005MEN050F020.HeaderText = "始経路"
        Me.c06005MEN050F020.Name = "c06005MEN050F020"
        Me.c06005MEN050F020.ReadOnly = True
        Me.c06005MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06005MEN050F020.Width = 70
        '
        'c07005MEN050F020
        '
        Me.c07005MEN050F020.DataPropertyName = "END_CNL_RNM"
        Me.c07005MEN050F020.FillWeight = 70.0!
        Me.c07005MEN050F020.HeaderText = "終経路"
        Me.c07005MEN050F020.Name = "c07005MEN050F020"
        Me.c07005MEN050F020.ReadOnly = True
        Me.c07005MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07005MEN050F020.Width = 70
        '
        'c08005MEN050F020
        '
        Me.c08005MEN050F020.DataPropertyName = "END_OUTCOME_RNM"
        Me.c08005MEN050F020.FillWeight = 70.0!
        Me.c08005MEN050F020.HeaderText = "終転帰"
        Me.c08005MEN050F020.Name = "c08005MEN050F020"
        Me.c08005MEN050F020.ReadOnly = True
        Me.c08005MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08005MEN050F020.Width = 70
        '
        'c09005MEN050F020
        '
        Me.c09005MEN050F020.DataPropertyName = "HSP_DAYS"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle10.Format = "N0"
        DataGridViewCellStyle10.NullValue = "0"
        Me.c09005MEN050F020.DefaultCellStyle = DataGridViewCellStyle10
        Me.c09005MEN050F020.FillWeight = 60.0!
        Me.c09005MEN050F020.HeaderText = "日数"
        Me.c09005MEN050F020.Name = "c09005MEN050F020"
        Me.c09005MEN050F020.ReadOnly = True
        Me.c09005MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c09005MEN050F020.Width = 60
        '
        'c10005MEN050F020
        '
        Me.c10005MEN050F020.DataPropertyName = "DOCTOR_NM"
        Me.c10005MEN050F020.FillWeight = 130.0!
        Me.c10005MEN050F020.HeaderText = "医師"
        Me.c10005MEN050F020.Name = "c10005MEN050F020"
        Me.c10005MEN050F020.ReadOnly = True
        Me.c10005MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c10005MEN050F020.Width = 130
        '
        'c11005MEN050F020
        '
        Me.c11005MEN050F020.DataPropertyName = "HSP_FLG_DSP"
        Me.c11005MEN050F020.FillWeight = 30.0!
        Me.c11005MEN050F020.HeaderText = "入"
        Me.c11005MEN050F020.Name = "c11005MEN050F020"
        Me.c11005MEN050F020.ReadOnly = True
        Me.c11005MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c11005MEN050F020.Width = 30
        '
        'c12005MEN050F020
        '
        Me.c12005MEN050F020.DataPropertyName = "MAIN_DPM_FLG_DSP"
        Me.c12005MEN050F020.FillWeight = 30.0!
        Me.c12005MEN050F020.HeaderText = "主"
        Me.c12005MEN050F020.Name = "c12005MEN050F020"
        Me.c12005MEN050F020.ReadOnly = True
        Me.c12005MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c12005MEN050F020.Width = 30
        '
        'c13005MEN050F020
        '
        Me.c13005MEN050F020.DataPropertyName = "OUT_HSP_FLG_DSP"
        Me.c13005MEN050F020.FillWeight = 30.0!
        Me.c13005MEN050F020.HeaderText = "退"
        Me.c13005MEN050F020.Name = "c13005MEN050F020"
        Me.c13005MEN050F020.ReadOnly = True
        Me.c13005MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c13005MEN050F020.Width = 30
        '
        'c14005MEN050F020
        '
        Me.c14005MEN050F020.DataPropertyName = "REG_STATUS_RNM"
        Me.c14005MEN050F020.FillWeight = 90.0!
        Me.c14005MEN050F020.HeaderText = "登録状況"
        Me.c14005MEN050F020.Name = "c14005MEN050F020"
        Me.c14005MEN050F020.ReadOnly = True
        Me.c14005MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c14005MEN050F020.Width = 90
        '
        'lbl006MEN050F020
        '
        Me.lbl006MEN050F020.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lbl006MEN050F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl006MEN050F020.ForeColor = System.Drawing.Color.Green
        Me.lbl006MEN050F020.Location = New System.Drawing.Point(15, 414)
        Me.lbl006MEN050F020.Name = "lbl006MEN050F020"
        Me.lbl006MEN050F020.Size = New System.Drawing.Size(95, 21)
        Me.lbl006MEN050F020.TabIndex = 0
        Me.lbl006MEN050F020.Text = "手　術"
        Me.lbl006MEN050F020.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dgv007MEN050F020
        '
        Me.dgv007MEN050F020.AllowUserToAddRows = False
        Me.dgv007MEN050F020.AllowUserToDeleteRows = False
        Me.dgv007MEN050F020.AllowUserToResizeColumns = False
        Me.dgv007MEN050F020.AllowUserToResizeRows = False
        Me.dgv007MEN050F020.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.dgv007MEN050F020.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.c01007MEN050F020, Me.c02007MEN050F020, Me.c03007MEN050F020, Me.c04007MEN050F020, Me.c05007MEN050F020, Me.c06007MEN050F020, Me.c07007MEN050F020, Me.c08007MEN050F020})
        Me.dgv007MEN050F020.EnableHeadersVisualStyles = False
        Me.dgv007MEN050F020.Location = New System.Drawing.Point(14, 438)
        Me.dgv007MEN050F020.MultiSelect = False
        Me.dgv007MEN050F020.Name = "dgv007MEN050F020"
        Me.dgv007MEN050F020.ReadOnly = True
        Me.dgv007MEN050F020.RowHeadersVisible = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.dgv007MEN050F020.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.dgv007MEN050F020.RowTemplate.Height = 21
        Me.dgv007MEN050F020.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv007MEN050F020.Size = New System.Drawing.Size(990, 201)
        Me.dgv007MEN050F020.StandardTab = True
        Me.dgv007MEN050F020.TabIndex = 3
        '
        'c01007MEN050F020
        '
        Me.c01007MEN050F020.DataPropertyName = "SERIAL_NO"
        Me.c01007MEN050F020.HeaderText = "連番"
        Me.c01007MEN050F020.Name = "c01007MEN050F020"
        Me.c01007MEN050F020.ReadOnly = True
        Me.c01007MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c01007MEN050F020.Visible = False
        '
        'c02007MEN050F020
        '
        Me.c02007MEN050F020.DataPropertyName = "DIV_RNM"
        Me.c02007MEN050F020.FillWeight = 80.0!
        Me.c02007MEN050F020.HeaderText = "区分"
        Me.c02007MEN050F020.Name = "c02007MEN050F020"
        Me.c02007MEN050F020.ReadOnly = True
        Me.c02007MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c02007MEN050F020.Width = 80
        '
        'c03007MEN050F020
        '
        Me.c03007MEN050F020.DataPropertyName = "ICD9CM_CD"
        Me.c03007MEN050F020.FillWeight = 80.0!
        Me.c03007MEN050F020.HeaderText = "ICD9CM"
        Me.c03007MEN050F020.Name = "c03007MEN050F020"
        Me.c03007MEN050F020.ReadOnly = True
        Me.c03007MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c03007MEN050F020.Width = 80
        '
        'c04007MEN050F020
        '
        Me.c04007MEN050F020.DataPropertyName = "NM"
        Me.c04007MEN050F020.FillWeight = 550.0!
        Me.c04007MEN050F020.HeaderText = "手術名"
        Me.c04007MEN050F020.Name = "c04007MEN050F020"
        Me.c04007MEN050F020.ReadOnly = True
        Me.c04007MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c04007MEN050F020.Width = 550
        '
        'c05007MEN050F020
        '
        Me.c05007MEN050F020.DataPropertyName = "DT"
        Me.c05007MEN050F020.HeaderText = "実施日"
        Me.c05007MEN050F020.Name = "c05007MEN050F020"
        Me.c05007MEN050F020.ReadOnly = True
        Me.c05007MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'c06007MEN050F020
        '
        Me.c06007MEN050F020.DataPropertyName = "AFTER_OPE_DAYS"
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "N0"
        DataGridViewCellStyle7.NullValue = "0"
        Me.c06007MEN050F020.DefaultCellStyle = DataGridViewCellStyle7
        Me.c06007MEN050F020.FillWeight = 80.0!
        Me.c06007MEN050F020.HeaderText = "後日数"
        Me.c06007MEN050F020.Name = "c06007MEN050F020"
        Me.c06007MEN050F020.ReadOnly = True
        Me.c06007MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c06007MEN050F020.Width = 80
        '
        'c07007MEN050F020
        '
        Me.c07007MEN050F020.DataPropertyName = "ANESTHESIA_RNM"
        Me.c07007MEN050F020.FillWeight = 80.0!
        Me.c07007MEN050F020.HeaderText = "麻酔"
        Me.c07007MEN050F020.Name = "c07007MEN050F020"
        Me.c07007MEN050F020.ReadOnly = True
        Me.c07007MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c07007MEN050F020.Width = 80
        '
        'c08007MEN050F020
        '
        Me.c08007MEN050F020.DataPropertyName = "REMARKS1"
        Me.c08007MEN050F020.HeaderText = "備考１"
        Me.c08007MEN050F020.Name = "c08007MEN050F020"
        Me.c08007MEN050F020.ReadOnly = True
        Me.c08007MEN050F020.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.c08007MEN050F020.Visible = False
        '
        'lbl008MEN050F020
        '
        Me.lbl008MEN050F020.Font = New System.Drawing.Font("ＭＳ ゴシック", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbl008MEN050F020.ForeColor = System.Drawing.Color.Red
        Me.lbl008MEN050F020.Location = New System.Drawing.Point(523, 413)
        Me.lbl008MEN050F020.Name = "lbl008MEN050F020"
        Me.lbl008MEN050F020.Size = New System.Drawing.Size(164, 21)
        Me.lbl008MEN050F020.TabIndex = 0
        Me.lbl008MEN050F020.Text = "追加しました。"
        '
        'MEN050F020
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 15.0!)
        Me.ClientSize = New System.Drawing.Size(1016, 671)
        Me.Controls.Add(Me.lbl008MEN050F020)
        Me.Controls.Add(Me.dgv007MEN050F020)
        Me.Controls.Add(Me.lbl006MEN050F020)
        Me.Controls.Add(Me.dgv005MEN050F020)
        Me.Controls.Add(Me.lbl004MEN050F020)
        Me.Controls.Add(Me.dgv003MEN050F020)
        Me.Controls.Add(Me.lbl002MEN050F020)
        Me.Controls.Add(Me.lbl001MEN050F020)
        Me.Name = "MEN050F020"
        Me.Text = "手術情報複写"
        Me.Title = "手 術 情 報 複 写"
        Me.Controls.SetChildIndex(Me.lbl001MEN050F020, 0)
        Me.Controls.SetChildIndex(Me.btn006MEN000F010, 0)
        Me.Controls.SetChildIndex(Me.lbl002MEN050F020, 0)
        Me.Controls.SetChildIndex(Me.dgv003MEN050F020, 0)
        Me.Controls.SetChildIndex(Me.lbl004MEN050F020, 0)
        Me.Controls.SetChildIndex(Me.dgv005MEN050F020, 0)
        Me.Controls.SetChildIndex(Me.lbl006MEN050F020, 0)
        Me.Controls.SetChildIndex(Me.dgv007MEN050F020, 0)
        Me.Controls.SetChildIndex(Me.lbl008MEN050F020, 0)
        Me.Controls.SetChildIndex(Me.pnl001MEN000F010, 0)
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
        Me.pnl001MEN000F010.ResumeLayout(False)
        Me.pnl001MEN000F010.PerformLayout()
        CType(Me.pct003MEN000F010, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv003MEN050F020, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv005MEN050F020, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv007MEN050F020, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents lbl001MEN050F020 As System.Windows.Forms.Label
    Private WithEvents lbl002MEN050F020 As System.Windows.Forms.Label
    Private WithEvents dgv003MEN050F020 As System.Windows.Forms.DataGridView
    Private WithEvents c01003MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c02003MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c03003MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c04003MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c05003MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c06003MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c07003MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c08003MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c09003MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c10003MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c11003MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c12003MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c13003MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents lbl004MEN050F020 As System.Windows.Forms.Label
    Private WithEvents dgv005MEN050F020 As System.Windows.Forms.DataGridView
    Private WithEvents c01005MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c02005MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c03005MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c04005MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c05005MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c06005MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c07005MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c08005MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c09005MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c10005MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c11005MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c12005MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c13005MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c14005MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents lbl006MEN050F020 As System.Windows.Forms.Label
    Private WithEvents dgv007MEN050F020 As System.Windows.Forms.DataGridView
    Private WithEvents c01007MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c02007MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c03007MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c04007MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c05007MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c06007MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c07007MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents c08007MEN050F020 As System.Windows.Forms.DataGridViewTextBoxColumn
    Private WithEvents lbl008MEN050F020 As System.Windows.Forms.Label
End Class
