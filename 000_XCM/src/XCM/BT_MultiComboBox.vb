Namespace XCM

    ''' <summary>
    ''' （説明）複数列コンボボックス (DataTable から選ぶコードと名称)
    ''' </summary>
    ''' <remarks>
    ''' 入力欄には DisplayMember (コード) を表示し、ドロップダウンには ColWidths の文字数で
    ''' DisplayMember と DisplayMemberEx (名称) を並べる。選んだ行の名称は LinkControl に表示する。
    ''' 入力したコードは一致する行を選び、FindChk の間は一致しない入力を消す。
    ''' </remarks>
    Public Class BT_MultiComboBox
        Inherits ComboBox

#Region "列挙体"
        ''' <summary>コンボの元テーブル (デザイナ用)</summary>
        Public Enum Enum_ComboTbl
            None = 0
            DeptTable
            診療科
            WARD
            HSP_CNL
            OUT_HSP_CNL_Mst
            eMtrPath
        End Enum
#End Region

#Region "変数"
        Private _canInput As Boolean = True
        Private _colWidths As String() = New String() {}
#End Region

#Region "コンストラクタ"
        Public Sub New()
            DrawMode = DrawMode.OwnerDrawFixed
        End Sub
#End Region

#Region "プロパティ"
        ''' <summary>ドロップダウンの列幅 (文字数、DisplayMember・DisplayMemberEx の順)</summary>
        Public Property ColWidths As String()
            Get
                Return _colWidths
            End Get
            Set(ByVal value As String())
                _colWidths = If(value, New String() {})
            End Set
        End Property

        ''' <summary>名称の列 (ドロップダウンの 2 列目、LinkControl に表示)</summary>
        Public Property DisplayMemberEx As String = ""

        ''' <summary>名称を表示するコントロール名</summary>
        Public Property LinkControl As String = ""

        ''' <summary>選択がないとき LinkControl を空にする</summary>
        Public Property LinkControlClearFlg As Boolean = True

        ''' <summary>入力したコードが一覧にない場合は消す (False は自由入力)</summary>
        Public Property FindChk As Boolean = True

        ''' <summary>↓キーでドロップダウンを開く</summary>
        Public Property KeyDownDropDown As Boolean = False

        ''' <summary>コンボの元テーブル (デザイナ用)</summary>
        Public Property ComboTbl As Enum_ComboTbl = Enum_ComboTbl.None

        ''' <summary>職員コンボ (F1 で職員検索)</summary>
        Public Property StaffCombo As Boolean = False

        ''' <summary>職員検索で医師に絞る</summary>
        Public Property DoctorFlg As Boolean = False

        ''' <summary>職員検索の所属名</summary>
        Public Property StaffDeptNm As String = ""

        ''' <summary>初期表示した値</summary>
        Public Property FirstValue As String = ""

        ''' <summary>入力可否 (False で入力・選択できない)</summary>
        Public Property CanInput As Boolean
            Get
                Return _canInput
            End Get
            Set(ByVal value As Boolean)
                _canInput = value
                Enabled = value
            End Set
        End Property

        ''' <summary>選択行 (未選択は Nothing)</summary>
        Public ReadOnly Property SelectedRowValue As DataRow
            Get
                If SelectedIndex < 0 Then Return Nothing
                Dim drv As DataRowView = TryCast(SelectedItem, DataRowView)
                If drv Is Nothing Then Return Nothing
                Return drv.Row
            End Get
        End Property

        ''' <summary>選択行の位置 (-1 で未選択。データ連結中も一度で外れるようにする)</summary>
        Public Overrides Property SelectedIndex As Integer
            Get
                Return MyBase.SelectedIndex
            End Get
            Set(ByVal value As Integer)
                MyBase.SelectedIndex = value
                If value = -1 AndAlso MyBase.SelectedIndex <> -1 Then MyBase.SelectedIndex = -1
            End Set
        End Property

        ''' <summary>入力欄の文字。設定するとコードが一致する行を選ぶ</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                If value Is Nothing Then value = ""
                Dim idx As Integer = If(value.Length = 0, -1, FindStringExact(value))
                If idx >= 0 Then
                    SelectedIndex = idx
                Else
                    SelectedIndex = -1
                    MyBase.Text = value
                    setLinkControlText()
                End If
            End Set
        End Property
#End Region

#Region "関数"
        ''' <summary>
        ''' ドロップダウンの幅を列幅 (ColWidths) に合わせる
        ''' </summary>
        Public Sub setDropDownWidth()
            Dim w As Integer = 0
            For i As Integer = 0 To ColWidths.Length - 1
                w += getColPixel(i)
            Next
            If w > 0 Then DropDownWidth = Math.Max(Width, w + SystemInformation.VerticalScrollBarWidth + 4)
        End Sub

        ''' <summary>列幅 (ピクセル)</summary>
        Private Function getColPixel(ByVal pCol As Integer) As Integer
            Dim chars As Integer
            If pCol >= ColWidths.Length OrElse Not Integer.TryParse(ColWidths(pCol), chars) Then Return 0
            '半角 1 文字の幅
            Return chars * TextRenderer.MeasureText("0", Font).Width * 3 \ 4 + 6
        End Function

        ''' <summary>行の列の値</summary>
        Private Function getItemValue(ByVal pItem As Object, ByVal pMember As String) As String
            If String.IsNullOrEmpty(pMember) Then Return GetItemText(pItem)
            Dim drv As DataRowView = TryCast(pItem, DataRowView)
            If drv Is Nothing OrElse Not drv.Row.Table.Columns.Contains(pMember) Then Return ""
            Return drv(pMember).ToString
        End Function

        ''' <summary>
        ''' LinkControl に選択行の名称を表示する (近い親から名前で探す)
        ''' </summary>
        Private Sub setLinkControlText()
            If String.IsNullOrEmpty(LinkControl) Then Return
            Dim lnk As Control = Nothing
            Dim p As Control = Parent
            Do While p IsNot Nothing AndAlso lnk Is Nothing
                Dim found As Control() = p.Controls.Find(LinkControl, True)
                If found.Length > 0 Then lnk = found(0)
                p = p.Parent
            Loop
            If lnk Is Nothing Then Return
            If SelectedIndex >= 0 Then
                lnk.Text = getItemValue(SelectedItem, DisplayMemberEx)
            ElseIf LinkControlClearFlg Then
                lnk.Text = ""
            End If
        End Sub
#End Region

#Region "イベント"
        Protected Overrides Sub OnSelectedIndexChanged(ByVal e As EventArgs)
            setLinkControlText()
            MyBase.OnSelectedIndexChanged(e)
        End Sub

        ''' <summary>選択肢を入れ替えたときは何も選ばない (画面が値を入れるまで空、空は未入力)</summary>
        Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
            MyBase.OnDataSourceChanged(e)
            SelectedIndex = -1
            setLinkControlText()
        End Sub

        ''' <summary>入力したコードで行を選ぶ (選択中の行のコードと同じなら選び直さない: 同じコードの行が複数ある)。一致しない入力は FindChk の間は消す</summary>
        Protected Overrides Sub OnValidating(ByVal e As System.ComponentModel.CancelEventArgs)
            Dim txt As String = MyBase.Text
            Dim idx As Integer = If(txt.Length = 0, -1, FindStringExact(txt))
            If idx >= 0 Then
                If SelectedIndex < 0 OrElse GetItemText(SelectedItem) <> txt Then SelectedIndex = idx
            ElseIf SelectedIndex >= 0 OrElse txt.Length > 0 Then
                SelectedIndex = -1
                If FindChk Then MyBase.Text = "" Else MyBase.Text = txt
                setLinkControlText()
            End If
            MyBase.OnValidating(e)
        End Sub

        Protected Overrides Sub OnKeyDown(ByVal e As KeyEventArgs)
            If KeyDownDropDown AndAlso e.KeyCode = Keys.Down AndAlso Not DroppedDown Then
                DroppedDown = True
                e.Handled = True
            End If
            MyBase.OnKeyDown(e)
        End Sub

        ''' <summary>ドロップダウンの各行を列幅で描く</summary>
        Protected Overrides Sub OnDrawItem(ByVal e As DrawItemEventArgs)
            e.DrawBackground()
            If e.Index >= 0 AndAlso e.Index < Items.Count Then
                Dim item As Object = Items(e.Index)
                Dim cols As New List(Of String)
                cols.Add(getItemValue(item, DisplayMember))
                If Not String.IsNullOrEmpty(DisplayMemberEx) Then cols.Add(getItemValue(item, DisplayMemberEx))
                Dim x As Integer = e.Bounds.Left
                For i As Integer = 0 To cols.Count - 1
                    Dim w As Integer = getColPixel(i)
                    If i = cols.Count - 1 Then
                        w = e.Bounds.Right - x
                    ElseIf w = 0 Then
                        w = TextRenderer.MeasureText(cols(i), e.Font).Width + 8
                    End If
                    TextRenderer.DrawText(e.Graphics, cols(i), e.Font, New Rectangle(x, e.Bounds.Top, w, e.Bounds.Height), _
                                          e.ForeColor, TextFormatFlags.Left Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPrefix)
                    x += w
                Next
            End If
            e.DrawFocusRectangle()
            MyBase.OnDrawItem(e)
        End Sub
#End Region

    End Class

End Namespace
