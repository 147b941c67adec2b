Imports System.Globalization

Namespace XCM

    ''' <summary>
    ''' （説明）明細行テンプレートを縦に並べてデータを表示・入力する一覧
    ''' </summary>
    ''' <remarks>
    ''' 見出しに HeaderControlName、各行に DetailControlName (BT_MultiRowDetail の派生) を
    ''' AssemblyName のアセンブリから作る。DataSource (DataTable) の DefaultView の行ごとに 1 行を作り、
    ''' Items (clsItem) の ControlName のコントロールに DataPropertyName の列を表示する。
    ''' AllowUpdate の間は入力をデータ行に書き戻し、AllowUserToAddRows の間は末尾の空行への入力で行を追加する。
    ''' イベントの Index は DataSource.Rows の添字、DetailIndex は表示上の行位置 (Rows の添字)。
    ''' </remarks>
    Public Class BT_MultiRow
        Inherits Panel

#Region "内部クラス"
        ''' <summary>
        ''' 明細行のコントロールとデータ列の対応
        ''' </summary>
        Public Class clsItem
            ''' <summary>明細行のコントロール名</summary>
            Public Property ControlName As String = ""
            ''' <summary>表示・入力する列名</summary>
            Public Property DataPropertyName As String = ""
            ''' <summary>表示形式 (数値・日付)</summary>
            Public Property Format As String = ""
            ''' <summary>文字色の赤・緑・青を持つ列名</summary>
            Public Property ForeColorR As String = ""
            ''' <summary>
            ''' ForeColorR, ForeColorG and ForeColorB are read together in setDetailStyle. Only
            ''' ForeColorR decides whether the data color is used, and it is applied only when all
            ''' three column values are numeric.
            ''' </summary>
            Public Property ForeColorG As String = ""
            Public Property ForeColorB As String = ""
            ''' <summary>文字スタイル (FontStyle の値) を持つ列名</summary>
            Public Property FontStyleColumnName As String = ""
            ''' <summary>表示</summary>
            Public Property Visible As Boolean = True
            ''' <summary>コンボの一覧 (各行のコンボに設定する)</summary>
            Public Property DataSource As Object
        End Class

        ''' <summary>
        ''' 一覧のイベント引数
        ''' </summary>
        Public Class MultiRowEventArgs
            Inherits EventArgs

            ''' <summary>データ行の位置 (DataSource.Rows の添字、ないときは -1)</summary>
            Public ReadOnly Property Index As Integer
            ''' <summary>表示上の行位置 (Rows の添字、見出しは -1)</summary>
            Public ReadOnly Property DetailIndex As Integer
            ''' <summary>イベントの元になったコントロール</summary>
            Public ReadOnly Property CurrentControl As Control

            Public Sub New(ByVal pIndex As Integer, ByVal pDetailIndex As Integer, ByVal pCurrentControl As Control)
                Index = pIndex
                DetailIndex = pDetailIndex
                CurrentControl = pCurrentControl
            End Sub
        End Class

        ''' <summary>
        ''' 一覧のキーイベント引数
        ''' </summary>
        Public Class MultiRowKeyEventArgs
            Inherits KeyEventArgs

            ''' <summary>データ行の位置 (DataSource.Rows の添字、ないときは -1)</summary>
            Public ReadOnly Property Index As Integer
            ''' <summary>表示上の行位置 (Rows の添字)</summary>
            Public ReadOnly Property DetailIndex As Integer

            ''' <summary>
            ''' MyBase.New sets KeyData, so handlers can read the key and set Handled or
            ''' SuppressKeyPress. detail_KeyDown and OnKeyDown copy those back to the original key
            ''' event.
            ''' </summary>
            Public Sub New(ByVal pKeyData As Keys, ByVal pIndex As Integer, ByVal pDetailIndex As Integer)
                MyBase.New(pKeyData)
                Index = pIndex
                DetailIndex = pDetailIndex
            End Sub
        End Class
#End Region

#Region "イベント"
        ''' <summary>DataSource を設定した</summary>
        Public Event DataSourceChanged(ByVal sender As Object, ByVal e As EventArgs)
        ''' <summary>行の表示 (DataSource の設定・Requery) が終わった</summary>
        Public Event DataBindingComplete(ByVal sender As Object, ByVal e As EventArgs)
        ''' <summary>選択行が変わった</summary>
        Public Event SelectedIndexChanged(ByVal sender As Object, ByVal e As MultiRowEventArgs)
        ''' <summary>行をダブルクリックした</summary>
        Public Event Row_DoubleClick(ByVal sender As Object, ByVal e As MultiRowEventArgs)
        ''' <summary>行でキーを押した</summary>
        Public Event Row_KeyDown(ByVal sender As Object, ByVal e As MultiRowKeyEventArgs)
        ''' <summary>空行への入力でデータ行を追加した (sender は明細行)</summary>
        Public Event Row_Added(ByVal sender As Object, ByVal e As MultiRowEventArgs)
        ''' <summary>行からフォーカスが離れた (sender は明細行)</summary>
        Public Event Row_Validated(ByVal sender As Object, ByVal e As MultiRowEventArgs)
        ''' <summary>明細行を作った (sender は明細行)</summary>
        Public Event DetailInit(ByVal sender As Object, ByVal e As MultiRowEventArgs)
        ''' <summary>行・見出しのコントロールのクリック (sender はコントロール)</summary>
        Public Event Control_Click(ByVal sender As Object, ByVal e As MultiRowEventArgs)
        ''' <summary>行・見出しのチェックの変更 (sender はコントロール)</summary>
        Public Event Control_CheckedChanged(ByVal sender As Object, ByVal e As MultiRowEventArgs)
        ''' <summary>行のコンボの選択の変更 (sender はコントロール)</summary>
        Public Event Control_SelectedIndexChanged(ByVal sender As Object, ByVal e As MultiRowEventArgs)
        ''' <summary>行の入力文字の変更 (sender はコントロール)</summary>
        Public Event Control_TextChanged(ByVal sender As Object, ByVal e As MultiRowEventArgs)
#End Region

#Region "変数"
        ''' <summary>
        ''' The header template is placed here. Its height stays 0 until ensureHeader sizes it to
        ''' the template.
        ''' </summary>
        Private ReadOnly pnlHeader As Panel
        ''' <summary>
        ''' Detail rows are placed at computed positions by bindAll, not by docking, and this panel
        ''' scrolls them.
        ''' </summary>
        Private ReadOnly pnlBody As Panel
        ''' <summary>
        ''' This is created at most once, on demand, by ensureHeader. It stays Nothing while
        ''' HeaderControlName is empty or in design mode.
        ''' </summary>
        Private ctlHeader As Control
        ''' <summary>
        ''' Position i holds the row whose ViewIndex is i. The extra input row, when present, is
        ''' last and has Index -1. Rows are reused across binds and disposed only when surplus.
        ''' </summary>
        Private ReadOnly lstDetail As New List(Of BT_MultiRowDetail)
        ''' <summary>
        ''' This list is indexed by view position and grown with False by
        ''' AlternateDetailBackColorFlag. Setting DataSource clears it; Requery does not.
        ''' </summary>
        Private ReadOnly lstAlternate As New List(Of Boolean)
        Private _dataSource As Object
        ''' <summary>
        ''' This is a position in lstDetail, not a data row index. -1 means nothing is selected.
        ''' </summary>
        Private _selectedView As Integer = -1
        Private _canInput As Boolean = True
        Private _allowUserToAddRows As Boolean = False
        ''' <summary>行の表示中 (入力の書き戻しとイベントを止める)</summary>
        Private _binding As Boolean = False
        ''' <summary>テンプレートの背景色、文字色・フォント (コントロール名ごと)</summary>
        Private ReadOnly dicOrgForeColor As New Dictionary(Of String, Color)
        ''' <summary>
        ''' These are filled once from the first row ever created, keyed by control name.
        ''' setDetailStyle uses them to return a reused row to the template look after a data-driven
        ''' color or style change.
        ''' </summary>
        Private ReadOnly dicOrgFont As New Dictionary(Of String, Font)
        ''' <summary>
        ''' Color.Empty marks that the template colors have not been captured yet. createDetail
        ''' checks it.
        ''' </summary>
        Private _orgDetailBackColor As Color = Color.Empty
        ''' <summary>DetailVisible/DetailForeColor/DetailFontStyle の設定 (後から作る行にも使う)</summary>
        Private ReadOnly dicDetailVisible As New Dictionary(Of String, Boolean)
        Private ReadOnly dicDetailForeColor As New Dictionary(Of String, Color)
        Private ReadOnly dicDetailFontStyle As New Dictionary(Of String, FontStyle)
#End Region

#Region "コンストラクタ"
        Public Sub New()
            '一覧そのものがフォーカスを受けて行のキー操作を受ける
            SetStyle(ControlStyles.Selectable, True)
            ' The Fill panel is added before the Top panel. The header therefore takes its strip
            ' first and the body fills the remaining space.
            pnlBody = New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}
            pnlHeader = New Panel With {.Dock = DockStyle.Top, .Height = 0}
            Controls.Add(pnlBody)
            Controls.Add(pnlHeader)
            ' Scrolling the body moves the header sideways through syncHeaderScroll.
            AddHandler pnlBody.Scroll, AddressOf pnlBody_Scroll
            ' A click on empty body space gives focus to the list itself, so the arrow keys reach
            ' OnKeyDown.
            AddHandler pnlBody.MouseDown, AddressOf body_MouseDown
        End Sub
#End Region

#Region "プロパティ"
        ''' <summary>テンプレートを探すアセンブリ名</summary>
        Public Property AssemblyName As String = ""
        ''' <summary>見出しのテンプレート (UserControl の派生クラス名)</summary>
        Public Property HeaderControlName As String = ""
        ''' <summary>明細行のテンプレート (BT_MultiRowDetail の派生クラス名)</summary>
        Public Property DetailControlName As String = ""
        ''' <summary>明細行のコントロールとデータ列の対応</summary>
        Public ReadOnly Property Items As New List(Of clsItem)
        ''' <summary>入力をデータ行に書き戻す</summary>
        Public Property AllowUpdate As Boolean = False
        ''' <summary>明細行の背景色</summary>
        Public Property DetailBackColor As Color = Color.Empty
        ''' <summary>AlternateDetailBackColorFlag を立てた行の背景色</summary>
        Public Property AlternateDetailBackColor As Color = Color.Empty
        ''' <summary>選択行の背景色</summary>
        Public Property SelectionDetailBackColor As Color = Color.Empty
        ''' <summary>選択行の背景色を付けるコントロール名 (空は明細行そのもの)</summary>
        Public Property SpecialSelectedControl As String = ""
        ''' <summary>明細行の枠線</summary>
        Public Property DetailBorderStyle As BorderStyle = BorderStyle.None

        ''' <summary>末尾に入力用の空行を置く</summary>
        ''' <remarks>表示の後で止めたときは空行を残し、止めている間は空行への入力で行を追加しない (画面は止めている間に各行の選択肢を入れ替える)</remarks>
        Public Property AllowUserToAddRows As Boolean
            Get
                Return _allowUserToAddRows
            End Get
            Set(ByVal value As Boolean)
                ' Returning early on an unchanged value avoids rebuilding every row.
                If _allowUserToAddRows = value Then Return
                _allowUserToAddRows = value
                ' Turning the flag on rebuilds only when no extra row exists yet. Turning it off
                ' never rebuilds, so an existing empty row stays until the next bindAll, and
                ' writeBack ignores input to it meanwhile.
                If value AndAlso currentView IsNot Nothing AndAlso lstDetail.Count <= currentView.Count Then bindAll()
            End Set
        End Property

        ''' <summary>入力可否 (明細行のすべての入力、空行)</summary>
        Public Property CanInput As Boolean
            Get
                Return _canInput
            End Get
            Set(ByVal value As Boolean)
                If _canInput = value Then Return
                _canInput = value
                ' setDetailCanInput reads _canInput, so the field must be assigned before this
                ' loop.
                For Each d As BT_MultiRowDetail In lstDetail
                    setDetailCanInput(d)
                Next
                ' The rows are rebuilt because the input row exists only while _canInput is true.
                ' With 5 data rows and AllowUserToAddRows on, false drops the sixth row and true
                ' brings it back.
                If lstDetail.Count > 0 Then bindAll()
            End Set
        End Property

        ''' <summary>表示するデータ (DataTable、Nothing で空)</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(ByVal value As Object)
                '空のまま (デザイナの初期化) は何もしない
                If value Is Nothing AndAlso _dataSource Is Nothing Then Return
                ' The selection and alternate flags are reset because positions in a new source
                ' are unrelated to the old ones. bindAll then finds no row to keep selected.
                _dataSource = value
                _selectedView = -1
                lstAlternate.Clear()
                bindAll()
                ' Both events are raised for a Nothing value as well, after bindAll has removed
                ' all rows.
                RaiseEvent DataSourceChanged(Me, EventArgs.Empty)
                RaiseEvent DataBindingComplete(Me, EventArgs.Empty)
            End Set
        End Property

        ''' <summary>表示している行数 (入力用の空行を含む)</summary>
        Public ReadOnly Property RowCount As Integer
            Get
                Return lstDetail.Count
            End Get
        End Property

        ''' <summary>明細行 (表示上の順)</summary>
        Public ReadOnly Property DetailControls As IList(Of BT_MultiRowDetail)
            Get
                Return lstDetail.AsReadOnly
            End Get
        End Property

        ''' <summary>明細行 (表示上の行位置)</summary>
        Public ReadOnly Property Rows(ByVal pDetailIndex As Integer) As BT_MultiRowDetail
            Get
                ' Positions outside 0 to RowCount - 1 throw ArgumentOutOfRangeException from the
                ' list indexer.
                Return lstDetail(pDetailIndex)
            End Get
        End Property

        ''' <summary>選択行のデータ行の位置 (未選択は -1)。設定すると選択し、変われば SelectedIndexChanged</summary>
        Public Property SelectedIndex As Integer
            Get
                ' The view position is turned into a data position. The input row gives -1 because
                ' its Index is -1.
                If _selectedView < 0 OrElse _selectedView >= lstDetail.Count Then Return -1
                Return lstDetail(_selectedView).Index
            End Get
            Set(ByVal value As Integer)
                ' A negative or unmatched index leaves the selection as it is and raises nothing.
                SelectRow(value)
            End Set
        End Property

        ''' <summary>明細行のコントロールとデータ列の対応 (コントロール名で)</summary>
        Public ReadOnly Property DetailProperty(ByVal pControlName As String) As clsItem
            Get
                ' The first item with the name is returned, or Nothing. Later items with the same
                ' ControlName are never found here.
                Return Items.Find(Function(it) it.ControlName = pControlName)
            End Get
        End Property

        ''' <summary>見出しのコントロール (名前で)</summary>
        Public ReadOnly Property HeaderControls(ByVal pName As String) As Control
            Get
                ' The header is created on demand, so callers can set up header controls before
                ' any DataSource is set.
                ensureHeader()
                If ctlHeader Is Nothing Then Return Nothing
                ' All descendants of the header are searched, and the first control with the name
                ' wins.
                Dim found As Control() = ctlHeader.Controls.Find(pName, True)
                If found.Length = 0 Then Return Nothing
                Return found(0)
            End Get
        End Property

        ''' <summary>見出しのラベル (名前で)</summary>
        Public ReadOnly Property HeaderLabel(ByVal pName As String) As Label
            Get
                Return TryCast(HeaderControls(pName), Label)
            End Get
        End Property

        ''' <summary>見出しのコントロールの文字</summary>
        Public WriteOnly Property HeaderText(ByVal pName As String) As String
            Set(ByVal value As String)
                ' The name must exist in the header, because the result of HeaderControls is used
                ' without a Nothing check.
                HeaderControls(pName).Text = value
            End Set
        End Property

        ''' <summary>見出しのコントロールの表示</summary>
        Public WriteOnly Property HeaderVisible(ByVal pName As String) As Boolean
            Set(ByVal value As Boolean)
                HeaderControls(pName).Visible = value
            End Set
        End Property

        ''' <summary>見出しのコントロールの表示 (複数)</summary>
        Public WriteOnly Property HeaderVisible(ByVal pNames As String()) As Boolean
            Set(ByVal value As Boolean)
                For Each nm As String In pNames
                    HeaderControls(nm).Visible = value
                Next
            End Set
        End Property

        ''' <summary>見出しのコントロールの文字色 (複数)</summary>
        Public WriteOnly Property HeaderForeColor(ByVal pNames As String()) As Color
            Set(ByVal value As Color)
                For Each nm As String In pNames
                    HeaderControls(nm).ForeColor = value
                Next
            End Set
        End Property

        ''' <summary>全明細行のコントロールの表示 (後から作る行にも)</summary>
        Public WriteOnly Property DetailVisible(ByVal pName As String) As Boolean
            Set(ByVal value As Boolean)
                DetailVisible(New String() {pName}) = value
            End Set
        End Property

        ''' <summary>全明細行のコントロールの表示 (複数、後から作る行にも)</summary>
        Public WriteOnly Property DetailVisible(ByVal pNames As String()) As Boolean
            Set(ByVal value As Boolean)
                For Each nm As String In pNames
                    ' The setting is remembered so that createDetail applies it to rows built
                    ' later, such as the input row or rows for a larger source.
                    dicDetailVisible(nm) = value
                    For Each d As BT_MultiRowDetail In lstDetail
                        Dim ctl As Control = d.Control(nm)
                        If ctl IsNot Nothing Then ctl.Visible = value
                    Next
                Next
            End Set
        End Property

        ''' <summary>全明細行のコントロールの文字色 (複数、データの色の指定がない行)</summary>
        Public WriteOnly Property DetailForeColor(ByVal pNames As String()) As Color
            Set(ByVal value As Color)
                For Each nm As String In pNames
                    ' The color is only stored here. Existing rows pick it up through bindAll and
                    ' setDetailStyle, where a color from the data still takes priority.
                    dicDetailForeColor(nm) = value
                Next
                If lstDetail.Count > 0 Then bindAll()
            End Set
        End Property

        ''' <summary>全明細行のコントロールの文字スタイル (複数、データの指定がない行)</summary>
        Public WriteOnly Property DetailFontStyle(ByVal pNames As String()) As FontStyle
            Set(ByVal value As FontStyle)
                For Each nm As String In pNames
                    dicDetailFontStyle(nm) = value
                Next
                If lstDetail.Count > 0 Then bindAll()
            End Set
        End Property

        ''' <summary>行に AlternateDetailBackColor を付ける (表示上の行位置)</summary>
        Public WriteOnly Property AlternateDetailBackColorFlag(ByVal pDetailIndex As Integer) As Boolean
            Set(ByVal value As Boolean)
                ' The list grows so that a flag can be set for a position with no row yet; it
                ' applies when that row is built or rebound. For example, setting position 3 on an
                ' empty list adds four False entries, then sets entry 3.
                Do While lstAlternate.Count <= pDetailIndex
                    lstAlternate.Add(False)
                Loop
                lstAlternate(pDetailIndex) = value
                ' Only an existing row is repainted; later rows get the color in bindAll.
                If pDetailIndex < lstDetail.Count Then setRowBackColor(lstDetail(pDetailIndex))
            End Set
        End Property
#End Region

#Region "公開メソッド"
        ''' <summary>
        ''' データ行を選択して表示する。選択が変われば SelectedIndexChanged
        ''' </summary>
        ''' <param name="pIndex">データ行の位置 (DataSource.Rows の添字)</param>
        Public Sub SelectRow(ByVal pIndex As Integer)
            ' The pIndex >= 0 check keeps -1 from matching the empty input row.
            Dim d As BT_MultiRowDetail = lstDetail.Find(Function(x) x.Index = pIndex AndAlso pIndex >= 0)
            If d Is Nothing Then Return
            ' Selection goes through the view position, so background colors and
            ' SelectedIndexChanged are handled in one place.
            selectView(d.ViewIndex)
        End Sub

        ''' <summary>
        ''' DataSource の今の内容で行を表示し直す (選択行は保つ)
        ''' </summary>
        Public Sub Requery()
            ' Unlike setting DataSource, this keeps the selected data row and the alternate flags.
            bindAll()
            RaiseEvent DataBindingComplete(Me, EventArgs.Empty)
        End Sub
#End Region

#Region "テンプレート"
        ''' <summary>
        ''' テンプレートのコントロールを作る (AssemblyName のアセンブリの AssemblyName.クラス名)
        ''' </summary>
        Private Function createTemplate(ByVal pName As String) As Control
            ' The full type name is AssemblyName, a dot and the class name. Passing True makes a
            ' missing type throw instead of returning Nothing.
            Dim tp As Type = Reflection.Assembly.Load(AssemblyName).GetType(AssemblyName & "." & pName, True)
            ' The template class needs a parameterless constructor, and DirectCast fails unless
            ' the instance is a Control.
            Return DirectCast(Activator.CreateInstance(tp), Control)
        End Function

        ''' <summary>見出しを作る</summary>
        Private Sub ensureHeader()
            ' Returning in design mode keeps the designer from loading the template assembly.
            If ctlHeader IsNot Nothing OrElse String.IsNullOrEmpty(HeaderControlName) OrElse DesignMode Then Return
            ctlHeader = createTemplate(HeaderControlName)
            ctlHeader.Location = New Point(0, 0)
            ' The header panel takes the template's height. The template is then moved sideways by
            ' syncHeaderScroll to follow the body.
            pnlHeader.Height = ctlHeader.Height
            pnlHeader.Controls.Add(ctlHeader)
            ' With pDetail False, header controls raise the Control_ events but do not select rows
            ' or handle keys. writeBack also skips them, since getDetail finds no row.
            hookControls(ctlHeader, False)
        End Sub

        ''' <summary>明細行を 1 行作る</summary>
        Private Function createDetail() As BT_MultiRowDetail
            ' The class named by DetailControlName must derive from BT_MultiRowDetail, or
            ' DirectCast throws.
            Dim d As BT_MultiRowDetail = DirectCast(createTemplate(DetailControlName), BT_MultiRowDetail)
            d.OrgSize = d.Size
            d.BorderStyle = DetailBorderStyle
            For Each it As clsItem In Items
                ' Items with Visible False hide their control in each new row. dicDetailVisible,
                ' applied next, can override that.
                If Not it.Visible Then
                    Dim ctl As Control = d.Control(it.ControlName)
                    If ctl IsNot Nothing Then ctl.Visible = False
                End If
            Next
            For Each kv As KeyValuePair(Of String, Boolean) In dicDetailVisible
                Dim ctl As Control = d.Control(kv.Key)
                If ctl IsNot Nothing Then ctl.Visible = kv.Value
            Next
            'コンボごとに選択位置を持たせる
            For Each ctl As Control In getAllControls(d)
                ' Without a separate BindingContext, combos bound to the same list would share one
                ' currency manager. Choosing in one row would then move the selection in every
                ' row.
                If TypeOf ctl Is ComboBox Then ctl.BindingContext = New BindingContext
            Next
            ' New rows keep their template's input state, so only disabling needs to be applied.
            If Not _canInput Then setDetailCanInput(d)
            hookControls(d, True)
            AddHandler d.Validated, AddressOf detail_Validated
            pnlBody.Controls.Add(d)
            '最初の行でテンプレートの色・フォントを控える (一覧に置いて引き継ぐ値が決まってから)
            If _orgDetailBackColor.IsEmpty Then
                _orgDetailBackColor = d.BackColor
                For Each ctl As Control In getAllControls(d)
                    ' The entries are keyed by Name only. Same-named controls in nested containers
                    ' overwrite each other, and the last one found wins.
                    dicOrgForeColor(ctl.Name) = ctl.ForeColor
                    dicOrgFont(ctl.Name) = ctl.Font
                Next
            End If
            lstDetail.Add(d)
            ' bindAll reassigns ViewIndex anyway; it is set here so DetailInit already gets the
            ' right position.
            d.ViewIndex = lstDetail.Count - 1
            ' Index is -1 because bindAll assigns the data position only after creation.
            ' DetailInit handlers therefore cannot read the row's data yet.
            RaiseEvent DetailInit(d, New MultiRowEventArgs(-1, d.ViewIndex, d))
            Return d
        End Function

        ''' <summary>子孫のコントロール</summary>
        Private Shared Function getAllControls(ByVal pParent As Control) As List(Of Control)
            Dim ret As New List(Of Control)
            For Each ctl As Control In pParent.Controls
                ret.Add(ctl)
                ' The walk is depth-first, so each control comes before its own children.
                ret.AddRange(getAllControls(ctl))
            Next
            Return ret
        End Function

        ''' <summary>行・見出しのコントロールのイベントを受ける</summary>
        Private Sub hookControls(ByVal pRoot As Control, ByVal pDetail As Boolean)
            Dim all As List(Of Control) = getAllControls(pRoot)
            ' For detail rows, the row itself is included, so a mouse down or double click on its
            ' background also selects it.
            If pDetail Then all.Add(pRoot)
            For Each ctl As Control In all
                If pDetail Then
                    AddHandler ctl.MouseDown, AddressOf detail_MouseDown
                    AddHandler ctl.DoubleClick, AddressOf detail_DoubleClick
                    AddHandler ctl.Enter, AddressOf detail_Enter
                    AddHandler ctl.KeyDown, AddressOf detail_KeyDown
                End If
                ' The root gets only the row-level handlers; Click and value-change events are for
                ' the controls inside it.
                If ctl Is pRoot Then Continue For
                AddHandler ctl.Click, AddressOf ctl_Click
                ' The first matching case wins. Check boxes report check changes, combos report
                ' selection, text and validation, and any TextBoxBase reports text and validation.
                ' Other controls get only Click.
                Select Case True
                    Case TypeOf ctl Is CheckBox
                        AddHandler DirectCast(ctl, CheckBox).CheckedChanged, AddressOf ctl_CheckedChanged
                    Case TypeOf ctl Is ComboBox
                        AddHandler DirectCast(ctl, ComboBox).SelectedIndexChanged, AddressOf ctl_SelectedIndexChanged
                        AddHandler ctl.TextChanged, AddressOf ctl_TextChanged
                        AddHandler ctl.Validated, AddressOf ctl_Validated
                    Case TypeOf ctl Is TextBoxBase
                        AddHandler ctl.TextChanged, AddressOf ctl_TextChanged
                        AddHandler ctl.Validated, AddressOf ctl_Validated
                End Select
            Next
        End Sub
#End Region

#Region "表示"
        ''' <summary>DataSource の行 (DefaultView)</summary>
        Private ReadOnly Property currentView As DataView
            Get
                ' Only a DataTable is shown. Any other object behaves like Nothing: no rows and no
                ' input row, since the input row needs a view.
                Dim tbl As DataTable = TryCast(_dataSource, DataTable)
                If tbl Is Nothing Then Return Nothing
                ' The DefaultView's sort and filter decide the display order, while each row's
                ' Index stays its position in Table.Rows.
                Return tbl.DefaultView
            End Get
        End Property

        ''' <summary>
        ''' 行を DataSource に合わせて作り直し、値を表示する (選択中のデータ行は選択を保つ)
        ''' </summary>
        Private Sub bindAll()
            ensureHeader()
            Dim dv As DataView = currentView
            Dim selRow As DataRow = Nothing
            ' The selected DataRow object is remembered, not its position. The selection then
            ' follows the row when sorting or filtering moves it.
            If _selectedView >= 0 AndAlso _selectedView < lstDetail.Count AndAlso lstDetail(_selectedView).Index >= 0 Then
                Dim tbl As DataTable = dv?.Table
                ' The bounds check skips an Index that no longer fits the table.
                If tbl IsNot Nothing AndAlso lstDetail(_selectedView).Index < tbl.Rows.Count Then selRow = tbl.Rows(lstDetail(_selectedView).Index)
            End If
            Dim cnt As Integer = If(dv Is Nothing, 0, dv.Count)
            ' The input row needs a view, AllowUserToAddRows and CanInput. For example, 3 view
            ' rows with both flags on give a total of 4, and position 3 is the empty row.
            Dim total As Integer = cnt + If(dv IsNot Nothing AndAlso _allowUserToAddRows AndAlso _canInput, 1, 0)

            ' _binding blocks writeBack and the Control_ events while values are set in code. The
            ' Finally block clears it even if a bind throws.
            _binding = True
            pnlBody.SuspendLayout()
            Try
                ' The selection is found again below by row identity. It stays -1 if the row left
                ' the view, and no SelectedIndexChanged is raised for that.
                _selectedView = -1
                ' Surplus rows are removed from the end and disposed. The remaining rows are
                ' reused and rebound rather than recreated.
                Do While lstDetail.Count > total
                    Dim d As BT_MultiRowDetail = lstDetail(lstDetail.Count - 1)
                    lstDetail.RemoveAt(lstDetail.Count - 1)
                    pnlBody.Controls.Remove(d)
                    d.Dispose()
                Loop
                Do While lstDetail.Count < total
                    createDetail()
                Loop
                ' AutoScrollPosition is negative while scrolled, so adding it keeps the rows
                ' aligned with the current scroll. For example, 40 pixels down gives scroll.Y -40:
                ' row 0 goes to -40 and row 1 to -40 plus row 0's height.
                Dim scroll As Point = pnlBody.AutoScrollPosition
                Dim y As Integer = 0
                For i As Integer = 0 To total - 1
                    Dim d As BT_MultiRowDetail = lstDetail(i)
                    d.ViewIndex = i
                    d.Location = New Point(scroll.X, scroll.Y + y)
                    ' Rows stack by their own heights, so templates of different heights still
                    ' line up.
                    y += d.Height
                    If i < cnt Then
                        Dim row As DataRow = dv(i).Row
                        ' Index is the row's position in Table.Rows. It differs from i when the
                        ' view is sorted or filtered.
                        d.Index = dv.Table.Rows.IndexOf(row)
                        bindDetail(d, row)
                        If row Is selRow Then _selectedView = i
                    Else
                        d.Index = -1
                        ' Nothing makes getColumnValue return DBNull for every column, so the
                        ' input row shows empty values.
                        bindDetail(d, Nothing)
                    End If
                    ' Coloring in the same pass works because _selectedView is only ever set to
                    ' the current i, just before that row is colored.
                    setRowBackColor(d)
                Next
            Finally
                pnlBody.ResumeLayout()
                _binding = False
            End Try
        End Sub

        ''' <summary>
        ''' 1 行にデータ行の値を表示する (Nothing は空にする)
        ''' </summary>
        Private Sub bindDetail(ByVal d As BT_MultiRowDetail, ByVal pRow As DataRow)
            For Each it As clsItem In Items
                Dim ctl As Control = d.Control(it.ControlName)
                If ctl Is Nothing Then Continue For
                ' The list is assigned only when it differs, since resetting a combo's DataSource
                ' reloads its items and selection.
                If it.DataSource IsNot Nothing AndAlso TypeOf ctl Is ComboBox AndAlso DirectCast(ctl, ComboBox).DataSource IsNot it.DataSource Then
                    DirectCast(ctl, ComboBox).DataSource = it.DataSource
                End If
                ' An item without DataPropertyName can still give a combo its list and set colors,
                ' but it displays no value.
                If String.IsNullOrEmpty(it.DataPropertyName) Then Continue For
                setControlValue(ctl, getColumnValue(pRow, it.DataPropertyName), it.Format)
            Next
            setDetailStyle(d, pRow)
        End Sub

        ''' <summary>
        ''' 文字色・文字スタイル (データの列の指定 → DetailForeColor/DetailFontStyle → テンプレート)
        ''' </summary>
        ''' <remarks>どちらの指定もないコントロールには触れない。</remarks>
        Private Sub setDetailStyle(ByVal d As BT_MultiRowDetail, ByVal pRow As DataRow)
            ' The names come from the color settings, the style settings and Items. Distinct
            ' removes overlaps.
            Dim names As New List(Of String)(dicDetailForeColor.Keys)
            names.AddRange(dicDetailFontStyle.Keys)
            For Each it As clsItem In Items
                names.Add(it.ControlName)
            Next
            For Each nm As String In names.Distinct
                Dim ctl As Control = d.Control(nm)
                If ctl Is Nothing Then Continue For
                Dim it As clsItem = DetailProperty(nm)

                '文字色
                Dim fc As Color
                Dim r As Object = Nothing, g As Object = Nothing, b As Object = Nothing
                ' ForeColorR alone gates the lookup. An empty G or B name gives DBNull, which
                ' fails IsNumeric below.
                If it IsNot Nothing AndAlso Not String.IsNullOrEmpty(it.ForeColorR) Then
                    r = getColumnValue(pRow, it.ForeColorR) : g = getColumnValue(pRow, it.ForeColorG) : b = getColumnValue(pRow, it.ForeColorB)
                End If
                ' For example, R 255, G 0 and B 0 give red. Values outside 0 to 255 make
                ' Color.FromArgb throw ArgumentException.
                If IsNumeric(r) AndAlso IsNumeric(g) AndAlso IsNumeric(b) Then
                    ctl.ForeColor = Color.FromArgb(CInt(r), CInt(g), CInt(b))
                ElseIf dicDetailForeColor.TryGetValue(nm, fc) Then
                    ctl.ForeColor = fc
                ElseIf r IsNot Nothing AndAlso dicOrgForeColor.TryGetValue(nm, fc) Then
                    ctl.ForeColor = fc
                End If

                '文字スタイル
                Dim orgFont As Font = Nothing
                ' The template font is the base, so styles never stack. For example, template
                ' Regular with data 1 gives Bold, and a later bind with 0 rebuilds Regular from
                ' the template.
                If Not dicOrgFont.TryGetValue(nm, orgFont) Then orgFont = ctl.Font
                Dim fs As Object = Nothing
                Dim style As FontStyle
                If it IsNot Nothing AndAlso Not String.IsNullOrEmpty(it.FontStyleColumnName) Then fs = getColumnValue(pRow, it.FontStyleColumnName)
                If IsNumeric(fs) Then
                    ' The number is cast to FontStyle flags; for example, 3 is Bold plus Italic.
                    setFontStyle(ctl, orgFont, CType(CInt(fs), FontStyle))
                ElseIf dicDetailFontStyle.TryGetValue(nm, style) Then
                    setFontStyle(ctl, orgFont, style)
                ElseIf fs IsNot Nothing Then
                    ' A style column is set but holds no number, so the template style is
                    ' restored.
                    setFontStyle(ctl, orgFont, orgFont.Style)
                End If
            Next
        End Sub

        Private Shared Sub setFontStyle(ByVal ctl As Control, ByVal pFont As Font, ByVal pStyle As FontStyle)
            ' A new Font is made only when the style or family differs, so rebinding unchanged
            ' rows creates no fonts.
            If ctl.Font.Style <> pStyle OrElse Not ctl.Font.FontFamily.Equals(pFont.FontFamily) Then ctl.Font = New Font(pFont, pStyle)
        End Sub

        Private Shared Function getColumnValue(ByVal pRow As DataRow, ByVal pColumn As String) As Object
            ' DBNull, not Nothing, is returned for the input row and for an empty or unknown
            ' column, so every caller treats these cases as empty.
            If pRow Is Nothing OrElse String.IsNullOrEmpty(pColumn) OrElse Not pRow.Table.Columns.Contains(pColumn) Then Return DBNull.Value
            Return pRow(pColumn)
        End Function

        ''' <summary>
        ''' コントロールに値を表示する
        ''' </summary>
        Private Shared Sub setControlValue(ByVal ctl As Control, ByVal pValue As Object, ByVal pFormat As String)
            Dim isNull As Boolean = pValue Is Nothing OrElse IsDBNull(pValue)
            Select Case True
                Case TypeOf ctl Is CheckBox
                    DirectCast(ctl, CheckBox).Checked = Not isNull AndAlso toFlag(pValue)
                Case TypeOf ctl Is BT_MultiComboBox
                    ' The combo gets the text form of the value, and setComboValue matches it
                    ' against ValueMember.
                    setComboValue(DirectCast(ctl, BT_MultiComboBox), If(isNull, "", pValue.ToString))
                Case TypeOf ctl Is BT_Date
                    Dim dt As Date
                    If isNull Then
                        ' Date.MinValue stands for an empty date, and getControlValue turns it
                        ' back into DBNull.
                        dt = Date.MinValue
                    ElseIf TypeOf pValue Is Date Then
                        dt = DirectCast(pValue, Date)
                    ElseIf Not BT_Date.parseDate(pValue.ToString, dt) Then
                        dt = Date.MinValue
                    End If
                    DirectCast(ctl, BT_Date).DateValue = dt
                Case Else
                    Dim txt As String
                    If isNull Then
                        txt = ""
                    ElseIf Not String.IsNullOrEmpty(pFormat) AndAlso TypeOf pValue Is IFormattable Then
                        ' The format uses the current culture. For example, 1234 with "#,0" shows
                        ' "1,234" where the group separator is a comma.
                        txt = DirectCast(pValue, IFormattable).ToString(pFormat, CultureInfo.CurrentCulture)
                    ElseIf TypeOf pValue Is Date Then
                        ' Unformatted dates use BT_Date.CST_DATE_FORMAT with the invariant
                        ' culture, whatever the user's culture is.
                        txt = DirectCast(pValue, Date).ToString(BT_Date.CST_DATE_FORMAT, CultureInfo.InvariantCulture)
                    Else
                        txt = pValue.ToString
                    End If
                    ' The text is assigned only on a change, which avoids a TextChanged event when
                    ' the text is the same.
                    If ctl.Text <> txt Then ctl.Text = txt
            End Select
        End Sub

        ''' <summary>コンボの値 (ValueMember の値、なければ入力文字) を選ぶ</summary>
        Private Shared Sub setComboValue(ByVal cmb As BT_MultiComboBox, ByVal pValue As String)
            Dim idx As Integer = -1
            ' Matching needs a non-empty value and a ValueMember. Only DataRowView items are
            ' compared, as strings, and the first match wins.
            If pValue.Length > 0 AndAlso Not String.IsNullOrEmpty(cmb.ValueMember) Then
                For i As Integer = 0 To cmb.Items.Count - 1
                    Dim drv As DataRowView = TryCast(cmb.Items(i), DataRowView)
                    If drv IsNot Nothing AndAlso drv.Row.Table.Columns.Contains(cmb.ValueMember) AndAlso drv(cmb.ValueMember).ToString = pValue Then
                        idx = i
                        Exit For
                    End If
                Next
            End If
            If idx >= 0 Then
                cmb.SelectedIndex = idx
            Else
                ' Without a match, the value becomes the combo's text, as for a code missing from
                ' the list. An empty value clears the text.
                cmb.Text = pValue
            End If
        End Sub

        Private Shared Function toFlag(ByVal pValue As Object) As Boolean
            If TypeOf pValue Is Boolean Then Return DirectCast(pValue, Boolean)
            Dim n As Integer
            ' A non-Boolean value is true only when it parses as a nonzero Integer: "1" and "-1"
            ' are true, while "0" and "yes" are false.
            Return Integer.TryParse(pValue.ToString, n) AndAlso n <> 0
        End Function

        ''' <summary>行の入力可否 (明細行テンプレートの入力: 日付・チェック・コンボ)</summary>
        Private Sub setDetailCanInput(ByVal d As BT_MultiRowDetail)
            ' Only BT_Date, BT_CheckBox and BT_MultiComboBox controls are switched; text boxes in
            ' the row are not.
            For Each ctl As Control In getAllControls(d)
                Select Case True
                    Case TypeOf ctl Is BT_Date : DirectCast(ctl, BT_Date).CanInput = _canInput
                    Case TypeOf ctl Is BT_CheckBox : DirectCast(ctl, BT_CheckBox).CanInput = _canInput
                    Case TypeOf ctl Is BT_MultiComboBox : DirectCast(ctl, BT_MultiComboBox).CanInput = _canInput
                End Select
            Next
        End Sub

        ''' <summary>
        ''' 行の背景色 (交互 → 明細 → テンプレート)。選択行は SpecialSelectedControl (なければ行) を選択色にする
        ''' </summary>
        Private Sub setRowBackColor(ByVal d As BT_MultiRowDetail)
            Dim target As Control = Nothing
            ' target stays Nothing when the name is not found, and the whole row then gets the
            ' selection color.
            If Not String.IsNullOrEmpty(SpecialSelectedControl) Then target = d.Control(SpecialSelectedControl)
            Dim bc As Color
            Select Case True
                ' The order is: the alternate color when the row's flag is set, then
                ' DetailBackColor, then the template color from the first row.
                Case d.ViewIndex < lstAlternate.Count AndAlso lstAlternate(d.ViewIndex) AndAlso Not AlternateDetailBackColor.IsEmpty
                    bc = AlternateDetailBackColor
                Case Not DetailBackColor.IsEmpty
                    bc = DetailBackColor
                Case Else
                    bc = _orgDetailBackColor
            End Select
            ' The selection color is used only when SelectionDetailBackColor is set; otherwise the
            ' selected row looks like the others.
            Dim selected As Boolean = d.ViewIndex = _selectedView AndAlso Not SelectionDetailBackColor.IsEmpty
            setBackColor(d, If(selected AndAlso target Is Nothing, SelectionDetailBackColor, bc))
            ' With a target, the row keeps its normal color and only the target shows the
            ' selection.
            If target IsNot Nothing Then setBackColor(target, If(selected, SelectionDetailBackColor, bc))
        End Sub

        Private Shared Sub setBackColor(ByVal ctl As Control, ByVal pColor As Color)
            ' Empty colors are skipped, so nothing changes before a color is known.
            If Not pColor.IsEmpty AndAlso ctl.BackColor <> pColor Then ctl.BackColor = pColor
        End Sub

        ''' <summary>
        ''' 表示上の行を選択する。変われば SelectedIndexChanged
        ''' </summary>
        Private Sub selectView(ByVal pView As Integer)
            If pView < 0 OrElse pView >= lstDetail.Count Then Return
            ' Selecting the current row again raises nothing.
            If pView = _selectedView Then Return
            Dim old As Integer = _selectedView
            _selectedView = pView
            ' The old row is repainted first, so only one row carries the selection color.
            If old >= 0 AndAlso old < lstDetail.Count Then setRowBackColor(lstDetail(old))
            Dim d As BT_MultiRowDetail = lstDetail(pView)
            setRowBackColor(d)
            ' Scrolling a row into view can change the horizontal position too, so the header is
            ' realigned.
            pnlBody.ScrollControlIntoView(d)
            syncHeaderScroll()
            RaiseEvent SelectedIndexChanged(Me, New MultiRowEventArgs(d.Index, d.ViewIndex, d))
        End Sub

        ''' <summary>見出しを横スクロールに合わせる</summary>
        Private Sub syncHeaderScroll()
            ' AutoScrollPosition.X is zero or negative, so the header moves left by as much as the
            ' body has scrolled.
            If ctlHeader IsNot Nothing Then ctlHeader.Left = pnlBody.AutoScrollPosition.X
        End Sub

        Private Sub pnlBody_Scroll(ByVal sender As Object, ByVal e As ScrollEventArgs)
            syncHeaderScroll()
        End Sub

        Protected Overrides Sub OnCreateControl()
            ' The header is created when the control's handle is made, so it shows before any
            ' DataSource is set.
            ensureHeader()
            MyBase.OnCreateControl()
        End Sub
#End Region

#Region "入力の書き戻し"
        ''' <summary>
        ''' コントロールの入力をデータ行に書き戻す。空行なら行を追加して Row_Added
        ''' </summary>
        Private Sub writeBack(ByVal d As BT_MultiRowDetail, ByVal ctl As Control)
            ' With AllowUpdate off, rows only display data and nothing is written.
            If Not AllowUpdate Then Return
            ' The lookup uses the control's Name, so the template control's name must equal the
            ' item's ControlName.
            Dim it As clsItem = DetailProperty(ctl.Name)
            Dim dv As DataView = currentView
            If it Is Nothing OrElse String.IsNullOrEmpty(it.DataPropertyName) OrElse dv Is Nothing Then Return
            Dim tbl As DataTable = dv.Table
            If Not tbl.Columns.Contains(it.DataPropertyName) Then Return
            Dim col As DataColumn = tbl.Columns(it.DataPropertyName)
            Dim val As Object = getControlValue(ctl, col)

            If d.Index < 0 Then
                '空行への入力: 空のままなら追加しない
                If Not _allowUserToAddRows OrElse IsDBNull(val) OrElse (TypeOf ctl Is CheckBox AndAlso Not DirectCast(ctl, CheckBox).Checked) Then Return
                ' The new row gets only the edited column; its other columns keep their defaults.
                Dim dr As DataRow = tbl.NewRow()
                dr(col) = val
                tbl.Rows.Add(dr)
                ' Index is set before the event, so Row_Added handlers see the new data position.
                d.Index = tbl.Rows.IndexOf(dr)
                RaiseEvent Row_Added(d, New MultiRowEventArgs(d.Index, d.ViewIndex, ctl))
                ' The rows are rebuilt so the new row appears in view order and a fresh input row
                ' is appended when the flags allow it.
                bindAll()
                RaiseEvent DataBindingComplete(Me, EventArgs.Empty)
            Else
                Dim dr As DataRow = tbl.Rows(d.Index)
                If dr.RowState = DataRowState.Deleted Then Return
                ' Only a changed value is assigned, so repeated events do not write the same value
                ' again.
                If Not Object.Equals(dr(col), val) Then dr(col) = val
            End If
        End Sub

        ''' <summary>コントロールの値を列の型で</summary>
        Private Shared Function getControlValue(ByVal ctl As Control, ByVal col As DataColumn) As Object
            Dim val As Object
            Select Case True
                Case TypeOf ctl Is CheckBox
                    Dim chk As Boolean = DirectCast(ctl, CheckBox).Checked
                    ' A Boolean column gets the check state directly. Other columns get 1 or 0
                    ' converted below; a String column, for example, gets "1".
                    If col.DataType Is GetType(Boolean) Then Return chk
                    val = If(chk, 1, 0)
                Case TypeOf ctl Is BT_MultiComboBox
                    Dim cmb As BT_MultiComboBox = DirectCast(ctl, BT_MultiComboBox)
                    ' With a selected item and a ValueMember, the value is SelectedValue;
                    ' otherwise it is the typed text.
                    If cmb.SelectedIndex >= 0 AndAlso Not String.IsNullOrEmpty(cmb.ValueMember) Then
                        val = cmb.SelectedValue
                    Else
                        val = cmb.Text
                    End If
                Case TypeOf ctl Is BT_Date
                    Dim dt As Date = DirectCast(ctl, BT_Date).DateValue
                    If dt = Date.MinValue Then Return DBNull.Value
                    val = dt
                Case Else
                    val = ctl.Text
            End Select
            ' Empty text becomes DBNull, so clearing a field stores DBNull rather than an empty
            ' string.
            If val Is Nothing OrElse IsDBNull(val) OrElse val.ToString.Length = 0 Then Return DBNull.Value
            Try
                ' The conversion uses the invariant culture: "12.5" into Decimal gives 12.5, while
                ' "1,234" into Int32 fails and is stored as DBNull.
                Return Convert.ChangeType(val, col.DataType, CultureInfo.InvariantCulture)
            Catch ex As Exception When TypeOf ex Is FormatException OrElse TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
                Return DBNull.Value
            End Try
        End Function
#End Region

#Region "コントロールのイベント"
        ''' <summary>コントロールを含む明細行 (見出しは Nothing)</summary>
        Private Shared Function getDetail(ByVal ctl As Control) As BT_MultiRowDetail
            ' The walk goes up through the parents and gives Nothing when no ancestor is a
            ' BT_MultiRowDetail.
            Do While ctl IsNot Nothing AndAlso Not TypeOf ctl Is BT_MultiRowDetail
                ctl = ctl.Parent
            Loop
            Return DirectCast(ctl, BT_MultiRowDetail)
        End Function

        Private Function getArgs(ByVal ctl As Control) As MultiRowEventArgs
            Dim d As BT_MultiRowDetail = getDetail(ctl)
            ' Controls outside any row get -1 for both Index and DetailIndex.
            If d Is Nothing Then Return New MultiRowEventArgs(-1, -1, ctl)
            Return New MultiRowEventArgs(d.Index, d.ViewIndex, ctl)
        End Function

        Private Sub ctl_Click(ByVal sender As Object, ByVal e As EventArgs)
            ' Events are suppressed while binding, so values set in code raise no Control_ events.
            If _binding Then Return
            RaiseEvent Control_Click(sender, getArgs(DirectCast(sender, Control)))
        End Sub

        Private Sub ctl_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs)
            If _binding Then Return
            Dim d As BT_MultiRowDetail = getDetail(DirectCast(sender, Control))
            ' The value is written before the event is raised, so handlers see the updated data
            ' row.
            If d IsNot Nothing Then writeBack(d, DirectCast(sender, Control))
            RaiseEvent Control_CheckedChanged(sender, getArgs(DirectCast(sender, Control)))
        End Sub

        Private Sub ctl_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs)
            If _binding Then Return
            Dim d As BT_MultiRowDetail = getDetail(DirectCast(sender, Control))
            If d IsNot Nothing Then writeBack(d, DirectCast(sender, Control))
            RaiseEvent Control_SelectedIndexChanged(sender, getArgs(DirectCast(sender, Control)))
        End Sub

        ''' <summary>入力中でない (プログラムからの) 変更はすぐ書き戻す</summary>
        Private Sub ctl_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
            If _binding Then Return
            Dim ctl As Control = DirectCast(sender, Control)
            Dim d As BT_MultiRowDetail = getDetail(ctl)
            ' A focused control waits for Validated before writing. Unfocused changes, made by
            ' code, write at once, but only for rows with data, so they cannot add a row through
            ' the input row.
            If d IsNot Nothing AndAlso Not ctl.Focused AndAlso d.Index >= 0 Then writeBack(d, ctl)
            RaiseEvent Control_TextChanged(sender, getArgs(ctl))
        End Sub

        ''' <summary>入力を終えたら書き戻す</summary>
        Private Sub ctl_Validated(ByVal sender As Object, ByVal e As EventArgs)
            If _binding Then Return
            Dim d As BT_MultiRowDetail = getDetail(DirectCast(sender, Control))
            ' Typed input is written when the user leaves the control, and for the input row this
            ' is where a new data row gets added.
            If d IsNot Nothing Then writeBack(d, DirectCast(sender, Control))
        End Sub

        Private Sub detail_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            Dim ctl As Control = DirectCast(sender, Control)
            Dim d As BT_MultiRowDetail = getDetail(ctl)
            If d Is Nothing Then Return
            '入力できないコントロールのクリックは一覧がキーを受ける
            If Not ctl.CanSelect OrElse TypeOf ctl Is Label Then Focus()
            ' A mouse down selects the row before Enter fires, so detail_Enter then finds the same
            ' row and does nothing.
            selectView(d.ViewIndex)
        End Sub

        Private Sub detail_Enter(ByVal sender As Object, ByVal e As EventArgs)
            Dim d As BT_MultiRowDetail = getDetail(DirectCast(sender, Control))
            ' During binding, focus moves caused by rebuilding rows do not change the selection.
            If d IsNot Nothing AndAlso Not _binding Then selectView(d.ViewIndex)
        End Sub

        Private Sub detail_DoubleClick(ByVal sender As Object, ByVal e As EventArgs)
            Dim d As BT_MultiRowDetail = getDetail(DirectCast(sender, Control))
            If d Is Nothing Then Return
            ' The sender here is the list itself, unlike Row_Added and Row_Validated, which pass
            ' the row.
            RaiseEvent Row_DoubleClick(Me, New MultiRowEventArgs(d.Index, d.ViewIndex, DirectCast(sender, Control)))
        End Sub

        Private Sub detail_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs)
            Dim d As BT_MultiRowDetail = getDetail(DirectCast(sender, Control))
            If d Is Nothing Then Return
            Dim args As New MultiRowKeyEventArgs(e.KeyData, d.Index, d.ViewIndex)
            RaiseEvent Row_KeyDown(Me, args)
            ' The handler's choices are copied back, so a Row_KeyDown handler can cancel the key
            ' in the row's control.
            e.Handled = args.Handled
            e.SuppressKeyPress = args.SuppressKeyPress
        End Sub

        Private Sub detail_Validated(ByVal sender As Object, ByVal e As EventArgs)
            Dim d As BT_MultiRowDetail = DirectCast(sender, BT_MultiRowDetail)
            ' This is raised when focus leaves the whole row, with the row as sender.
            RaiseEvent Row_Validated(d, New MultiRowEventArgs(d.Index, d.ViewIndex, d))
        End Sub

        Private Sub body_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            Focus()
        End Sub
#End Region

#Region "キー操作"
        Protected Overrides Function IsInputKey(ByVal keyData As Keys) As Boolean
            ' Masking with KeyCode ignores modifiers, so Up, Down and Space with Shift or Ctrl
            ' also reach OnKeyDown instead of moving focus.
            Select Case keyData And Keys.KeyCode
                Case Keys.Up, Keys.Down, Keys.Space
                    Return True
            End Select
            Return MyBase.IsInputKey(keyData)
        End Function

        ''' <summary>一覧にフォーカスがあるときの Enter は画面の項目移動より先に行の操作 (Row_KeyDown) にする</summary>
        Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
            ' This applies only when the list itself has focus, not a control in a row. Enter
            ' becomes a KeyDown and is consumed, so the form does not move focus first.
            If Focused AndAlso keyData = Keys.Enter Then
                OnKeyDown(New KeyEventArgs(keyData))
                Return True
            End If
            Return MyBase.ProcessCmdKey(msg, keyData)
        End Function

        ''' <summary>一覧にフォーカスがあるとき: Row_KeyDown の後、↑↓で選択行を移す</summary>
        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            ' With no selection, d is Nothing, and the event gets Index -1 and DetailIndex -1.
            Dim d As BT_MultiRowDetail = If(_selectedView >= 0 AndAlso _selectedView < lstDetail.Count, lstDetail(_selectedView), Nothing)
            Dim args As New MultiRowKeyEventArgs(e.KeyData, If(d Is Nothing, -1, d.Index), _selectedView)
            RaiseEvent Row_KeyDown(Me, args)
            If Not args.Handled Then
                Select Case e.KeyData
                    Case Keys.Up
                        ' From the first row or from no selection (-1), Up selects row 0.
                        selectView(Math.Max(0, _selectedView - 1))
                        args.Handled = True
                    Case Keys.Down
                        ' From no selection, Down selects row 0. From the last row, selectView
                        ' rejects the position and nothing changes.
                        selectView(_selectedView + 1)
                        args.Handled = True
                End Select
            End If
            e.Handled = args.Handled
            e.SuppressKeyPress = args.SuppressKeyPress
            MyBase.OnKeyDown(e)
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            Dim p As Point = pnlBody.AutoScrollPosition
            ' AutoScrollPosition is read as negative but set as positive, hence the negation. Half
            ' the wheel delta is scrolled: one notch of 120 moves 60 pixels, and the result is
            ' clamped at 0.
            pnlBody.AutoScrollPosition = New Point(-p.X, Math.Max(0, -p.Y - e.Delta \ 2))
            MyBase.OnMouseWheel(e)
        End Sub
#End Region

    End Class

End Namespace
