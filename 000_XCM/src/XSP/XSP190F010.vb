Imports System.Reflection.MethodBase

Namespace XSP

    ''' <summary>
    ''' （説明）修飾語マスタ
    ''' </summary>
    ''' <remarks>
    ''' 修飾語マスタ(MTM_DISEASE_MDFR)を修飾語(部分一致)で検索し、選ばれた修飾語 (複数可) を一覧の順に呼出元へ返す。
    ''' 呼出元の rcvData には (呼出時のキー, ArrayList {datMTM_DISEASE_MDFR_OneRecAdd …}) を eOK で返す。選ばずに閉じたときは eCancel。
    ''' 選ばれた修飾語は、利用者の最近使った修飾語 (前回値 XSP190F010 の MDFR1～8_BTN と接続位置 MDFR1～8_CONPOSIDIV) の先頭に入れる。
    ''' 呼出元は修飾語ボタン１～８にこれを表示する。
    ''' </remarks>
    Partial Public Class XSP190F010
        Inherits XCM.frmBase

#Region "定数"
        ''' <summary>接続位置区分: 前 (病名の前に付ける)</summary>
        Private Const CST_POSITION_BEFORE As String = "0"
        ''' <summary>最近使った修飾語の前回値の項目名 (ボタン１～８の修飾語)</summary>
        Private Shared ReadOnly CST_MDFR_BTN() As String = {XCM.clsConst.CST_MDFR1_BTN, XCM.clsConst.CST_MDFR2_BTN, XCM.clsConst.CST_MDFR3_BTN, XCM.clsConst.CST_MDFR4_BTN, _
                                                            XCM.clsConst.CST_MDFR5_BTN, XCM.clsConst.CST_MDFR6_BTN, XCM.clsConst.CST_MDFR7_BTN, XCM.clsConst.CST_MDFR8_BTN}
        ''' <summary>最近使った修飾語の前回値の項目名 (ボタン１～８の接続位置区分)</summary>
        Private Shared ReadOnly CST_MDFR_CONPOSIDIV() As String = {XCM.clsConst.CST_MDFR1_CONPOSIDIV, XCM.clsConst.CST_MDFR2_CONPOSIDIV, XCM.clsConst.CST_MDFR3_CONPOSIDIV, XCM.clsConst.CST_MDFR4_CONPOSIDIV, _
                                                                   XCM.clsConst.CST_MDFR5_CONPOSIDIV, XCM.clsConst.CST_MDFR6_CONPOSIDIV, XCM.clsConst.CST_MDFR7_CONPOSIDIV, XCM.clsConst.CST_MDFR8_CONPOSIDIV}
#End Region

#Region "メンバー変数"
        ''' <summary>呼出元へ返す戻り値 (閉じるときに渡す)</summary>
        Private _fret As Enum_FormReturn = Enum_FormReturn.eCancel
        ''' <summary>呼出元へ返す値</summary>
        Private _retValue As Object = Nothing
        ''' <summary>呼出元の rcvData へ返すキー</summary>
        Private _key As String
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="pKey">呼出元の rcvData へ返すキー</param>
        Public Sub New(ByVal pKey As String)
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()
            ' Columns are not generated automatically, so the grid shows only its designed
            ' columns, even though the bound table also holds CONNECT_POSITION_DIV and the added
            ' POSITION_NM. MultiSelect lets several modifiers be returned in one pass.
            dgv008XSP190F010.AutoGenerateColumns = False
            dgv008XSP190F010.MultiSelect = True

            ' FormClosing sends this key back so the caller can match the answer to its request.
            _key = pKey
        End Sub
#End Region

#Region "画面ロード"
        Private Sub XSP190F010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            If Me.DesignMode Then Exit Sub
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "画面ロード Start")
            Try
                ' Fills the list at load using whatever is in the search box.
                Call SearchProc()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        Private Sub XSP190F010_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
            txt006XSP190F010.Focus()
        End Sub
#End Region

#Region "ボタン処理"
        ''' <summary>検索ボタン</summary>
        Private Sub btn007XSP190F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn007XSP190F010.Click
            Try
                Call SearchProc()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>選択ボタン</summary>
        Private Sub btn003XSP190F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn003XSP190F010.Click
            Try
                Call SelectProc()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>一覧のダブルクリック</summary>
        Private Sub dgv008XSP190F010_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv008XSP190F010.CellDoubleClick
            ' A header cell gives RowIndex -1. It is ignored so that double-clicking a header
            ' selects nothing.
            If e.RowIndex < 0 Then Exit Sub
            ' A double-click takes the same path as the select button, and SelectProc returns
            ' every selected row.
            btn003XSP190F010.PerformClick()
        End Sub

        ''' <summary>閉じるボタン</summary>
        Private Sub btn004XSP190F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn004XSP190F010.Click
            Me.Close()
        End Sub
#End Region

#Region "キー押下処理"
        Public Overrides Function F7KeyProc() As Boolean
            btn003XSP190F010.PerformClick()
            Return True
        End Function

        Public Overrides Function F12KeyProc() As Boolean
            btn004XSP190F010.PerformClick()
            Return True
        End Function

        ''' <summary>一覧では選択、検索文字では検索する</summary>
        Public Overrides Function EnterProc() As Boolean
            Dim ctrl As Control = getActiveControl()
            ' Enter in the list selects, the same as F7.
            If ctrl Is dgv008XSP190F010 Then Return F7KeyProc()
            If ctrl Is txt006XSP190F010 Then
                ' Focus moves to the list only when the search found rows, so a second Enter then
                ' selects. With no rows, focus stays in the search box.
                Call SearchProc()
                If dgv008XSP190F010.Rows.Count > 0 Then dgv008XSP190F010.Focus()
                Return True
            End If
            Return MyBase.EnterProc()
        End Function
#End Region

#Region "検索処理"
        ''' <summary>
        ''' 検索文字に合う修飾語を一覧に表示する (前に付くもの、後に付くものの順)
        ''' </summary>
        Public Sub SearchProc()
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "修飾語検索 Start")

            Dim strText As String = txt006XSP190F010.Text.Trim()
            Dim sql As String = "SELECT CONNECT_POSITION_DIV, MDFR_NM FROM MTM_DISEASE_MDFR"
            ' The filter is added only when text was entered. The keyword is always passed as a
            ' parameter but is used only then. For example, "abc" becomes "%abc%".
            If strText.Length > 0 Then sql &= " WHERE MDFR_NM LIKE @KEYWORD"
            ' This sort order is the grid order, and SelectProc returns rows in grid order.
            sql &= " ORDER BY CONNECT_POSITION_DIV, MDFR_NM"

            Dim dt As DataTable
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                dt = clsCom.getTable(db, sql, "@KEYWORD", "%" & strText & "%")
            End Using
            '接続位置の表示
            dt.Columns.Add("POSITION_NM", GetType(String))
            ' The display column is added after the fill. Convert.ToString turns DBNull into "",
            ' so any division other than CST_POSITION_BEFORE, including an empty one, shows as 後.
            For Each dr As DataRow In dt.Rows
                dr("POSITION_NM") = If(Convert.ToString(dr("CONNECT_POSITION_DIV")) = CST_POSITION_BEFORE, "前", "後")
            Next
            ' Binding a new table replaces the previous rows and their selection.
            dgv008XSP190F010.DataSource = dt
        End Sub
#End Region

#Region "選択処理"
        ''' <summary>
        ''' 選ばれた修飾語を一覧の順に呼出元へ返し、最近使った修飾語に入れて閉じる
        ''' </summary>
        ''' <returns>選ばれた行があった場合 True</returns>
        Public Function SelectProc() As Boolean
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "修飾語選択 Start")

            Dim al As New ArrayList
            ' The loop walks Rows instead of SelectedRows, so results follow the grid order, not
            ' the order of clicking. Selecting row 5 and then row 2 returns row 2 first.
            For Each row As DataGridViewRow In dgv008XSP190F010.Rows
                If row.Selected Then al.Add(clsCom.getRecFromDataRow(GetType(datMTM_DISEASE_MDFR_OneRecAdd), DirectCast(row.DataBoundItem, DataRowView).Row))
            Next
            ' With no rows selected, the form stays open and the recent list is not touched.
            If al.Count = 0 Then Return False

            ' Saved before Close, so the recent list is already updated when the owner receives
            ' the result.
            Call saveLastMdfr(al)

            _retValue = al
            _fret = Enum_FormReturn.eOK
            Me.Close()
            Return True
        End Function

        ''' <summary>
        ''' 選ばれた修飾語を最近使った修飾語の先頭に入れる (同じ修飾語は前へ移し、８つまで残す)
        ''' </summary>
        Private Sub saveLastMdfr(ByVal pList As ArrayList)
            Dim items As New ArrayList
            For i As Integer = 0 To CST_MDFR_BTN.Length - 1
                items.Add(New DictionaryEntry(CST_MDFR_BTN(i), Nothing))
                items.Add(New DictionaryEntry(CST_MDFR_CONPOSIDIV(i), Nothing))
            Next
            ' Asks for 16 keys, eight names and eight divisions, stored under this screen's ID. ht
            ' maps each key to its stored value.
            Dim ht As Hashtable = getLoadLastValue(items, XCM.clsConst.CST_XSP190F010_ID)

            '今回の修飾語、前回までの修飾語の順 (名前, 接続位置区分)
            Dim names As New List(Of String)
            Dim divs As New List(Of String)
            For Each rec As datMTM_DISEASE_MDFR_OneRecAdd In pList
                ' A name repeated within this selection is kept once, at its first position. names
                ' and divs are always added together, so each index pairs a name with its
                ' division.
                If names.Contains(rec.MDFR_NM) Then Continue For
                names.Add(rec.MDFR_NM)
                divs.Add(rec.CONNECT_POSITION_DIV)
            Next
            For i As Integer = 0 To CST_MDFR_BTN.Length - 1
                ' Convert.ToString turns a missing or Nothing slot into "", which is skipped.
                ' Example: the stored list A, B, C with B and D selected becomes B, D, A, C.
                Dim nm As String = Convert.ToString(ht(CST_MDFR_BTN(i)))
                If nm.Length = 0 OrElse names.Contains(nm) Then Continue For
                names.Add(nm)
                divs.Add(Convert.ToString(ht(CST_MDFR_CONPOSIDIV(i))))
            Next

            Dim values As New ArrayList
            For i As Integer = 0 To CST_MDFR_BTN.Length - 1
                ' Keeps only the first eight names and writes empty strings into unused slots.
                ' With ten names, the last two are dropped.
                values.Add(New DictionaryEntry(CST_MDFR_BTN(i), If(i < names.Count, names(i), String.Empty)))
                values.Add(New DictionaryEntry(CST_MDFR_CONPOSIDIV(i), If(i < divs.Count, divs(i), String.Empty)))
            Next
            ' All 16 keys are written each time, so a slot left over from a longer earlier list is
            ' cleared.
            SaveLastValue(values, XCM.clsConst.CST_XSP190F010_ID, True)
        End Sub
#End Region

#Region "画面終了"
        ''' <summary>
        ''' 閉じるとき、呼出元の rcvData へ戻り値と (呼出時のキー, 返す値) を渡す
        ''' </summary>
        Private Sub XSP190F010_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
            ' The reply uses the caller's key, not Me.Name.
            Dim frmOwner As XCM.frmBase = TryCast(Me.Owner, XCM.frmBase)
            If frmOwner IsNot Nothing Then frmOwner.backForm(False, _fret, New DictionaryEntry(_key, _retValue))
        End Sub
#End Region

    End Class

End Namespace
