Namespace XSP

    ''' <summary>
    ''' （説明）一覧 (DataGridView) の見出しクリックによる並べ替え
    ''' </summary>
    ''' <remarks>
    ''' 列 (DataPropertyName) ごとに並べ替えの条件 (列名と並べ方の DictionaryEntry のリスト) を登録しておき、
    ''' 見出しがクリックされたら、その列の条件で一覧のデータ (DataTable / DataView) を並べる。
    ''' 同じ列を続けてクリックすると昇順・降順が入れ替わる。
    ''' </remarks>
    Public Class clsGridSort
        Implements IDisposable

        ''' <summary>並べ方</summary>
        Public Enum Enum_SortType
            ''' <summary>列の値のまま</summary>
            asNomal
            ''' <summary>列の値のまま (連番など)</summary>
            eAUTO
            ''' <summary>数値 (数値の列の値のまま)</summary>
            eNumeric
        End Enum

        ''' <summary>列 (DataPropertyName) → 並べ替えの条件</summary>
        Private ReadOnly pCriteria As New Dictionary(Of String, ArrayList)(StringComparer.OrdinalIgnoreCase)

#Region "登録"
        ''' <summary>
        ''' 列の並べ替えの条件を登録する
        ''' </summary>
        ''' <param name="pColumnName">見出しの列の DataPropertyName</param>
        ''' <param name="pSortList">DictionaryEntry(並べる列名, Enum_SortType) のリスト (先頭から優先)</param>
        Public Sub Add(ByVal pColumnName As String, ByVal pSortList As ArrayList)
            ' Registering the same column again, in any letter case, replaces its earlier list,
            ' because pCriteria compares keys without regard to case.
            pCriteria(pColumnName) = pSortList
        End Sub
#End Region

#Region "並べ替え"
        ''' <summary>
        ''' クリックされた列の条件で一覧を並べ替え、見出しに向きを表示する (条件の無い列は何もしない)
        ''' </summary>
        ''' <param name="pGrid">一覧</param>
        ''' <param name="pColumnName">クリックされた列の DataPropertyName</param>
        ''' <param name="pColumnIndex">クリックされた列の位置</param>
        Public Sub SortRow(ByVal pGrid As DataGridView, ByVal pColumnName As String, ByVal pColumnIndex As Integer)
            Dim sortList As ArrayList = Nothing
            ' A click on a header with no name or no registered criteria leaves the view's order
            ' and every header's glyph as they are.
            If String.IsNullOrEmpty(pColumnName) OrElse Not pCriteria.TryGetValue(pColumnName, sortList) Then Exit Sub

            Dim view As DataView = TryCast(pGrid.DataSource, DataView)
            ' A bound DataTable is sorted through its DefaultView, so the order stays on that
            ' table's default view after this call.
            If view Is Nothing AndAlso TypeOf pGrid.DataSource Is DataTable Then view = DirectCast(pGrid.DataSource, DataTable).DefaultView
            ' Any other kind of DataSource, or none at all, ends here without sorting.
            If view Is Nothing Then Exit Sub

            ' 同じ列が昇順なら降順に、それ以外は昇順に
            Dim header As DataGridViewColumnHeaderCell = pGrid.Columns(pColumnIndex).HeaderCell
            ' Only a header already showing Ascending turns to descending; None or Descending
            ' gives ascending, so the first click on a column always sorts ascending.
            Dim descending As Boolean = (header.SortGlyphDirection = SortOrder.Ascending)
            Dim dir As String = If(descending, " DESC", " ASC")

            Dim keys As New List(Of String)
            For Each de As DictionaryEntry In sortList
                Dim colNm As String = CStr(de.Key)
                ' Entries naming a column that the bound table lacks are skipped rather than
                ' handed to DataView.Sort.
                If Not view.Table.Columns.Contains(colNm) Then Continue For
                ' Every key gets the same direction and repeats are dropped; for example, entries
                ' A, B, A clicked while Ascending give "[A] DESC, [B] DESC".
                If Not keys.Contains("[" & colNm & "]" & dir) Then keys.Add("[" & colNm & "]" & dir)
            Next
            view.Sort = String.Join(", ", keys.ToArray())

            For Each col As DataGridViewColumn In pGrid.Columns
                ' Glyphs are cleared on all sortable columns so that only the clicked header shows
                ' a direction.
                If col.SortMode <> DataGridViewColumnSortMode.NotSortable Then col.HeaderCell.SortGlyphDirection = SortOrder.None
            Next
            ' This must come after the clearing loop, which would otherwise reset the clicked
            ' header's glyph to None as well.
            header.SortGlyphDirection = If(descending, SortOrder.Descending, SortOrder.Ascending)
        End Sub

#End Region

#Region "破棄"
        ''' <summary>
        ''' Nothing is released; the registered criteria are not cleared.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
