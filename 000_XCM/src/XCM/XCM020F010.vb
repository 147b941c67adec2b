Imports System.Reflection.MethodBase

Namespace XCM

    ''' <summary>
    ''' （説明）エラー一覧
    ''' </summary>
    ''' <remarks>
    ''' 親画面の addErrList で溜めた入力エラーを一覧にする。親画面の nextErrForm が表示する。
    ''' 親画面は操作可能のまま (行のダブルクリックで親画面の該当項目へ移動する)。閉じるのは利用者か親画面。
    ''' </remarks>
    Partial Public Class XCM020F010

#Region "データクラス"

        ''' <summary>
        ''' エラー1件
        ''' </summary>
        Public Class datErrRec
            ''' <summary>メッセージコード</summary>
            Public MSG_CD As String
            ''' <summary>エラーのあるコントロール名</summary>
            Public CONTROL_NM As String
            ''' <summary>項目名</summary>
            Public ITEM_NM As String
            ''' <summary>メッセージ本文</summary>
            Public MSG_TEXT As String
        End Class

#End Region

#Region "メンバー変数"
        ''' <summary>表示するエラー</summary>
        Private _errList As List(Of datErrRec)
        ''' <summary>エラーのある画面</summary>
        Private _errForm As Form
#End Region

#Region "画面初期処理"

        ''' <summary>
        ''' 初期化処理を行います。
        ''' </summary>
        Public Sub New()
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()
        End Sub

        ''' <summary>
        ''' 初期化処理を行います。
        ''' </summary>
        ''' <param name="pErrForm">エラーのある画面</param>
        ''' <param name="pErrList">エラー</param>
        Public Sub New(ByVal pErrForm As Form, ByVal pErrList As List(Of datErrRec))
            ' Chaining to the parameterless constructor runs InitializeComponent first, so the
            ' grid exists before Load fills it.
            Me.New()
            _errForm = pErrForm
            _errList = pErrList
        End Sub

        ''' <summary>
        ''' 画面ロード処理を行う。
        ''' </summary>
        Private Sub XCM020F010_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
            log(clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "XCM020F010_Load Start")
            Try
                Dim dt As New DataTable
                dt.Columns.Add("ERR_NO", GetType(Integer))
                dt.Columns.Add("MSG_CD", GetType(String))
                dt.Columns.Add("ITEM_NM", GetType(String))
                dt.Columns.Add("MSG_TEXT", GetType(String))
                ' CONTROL_NM is carried in the table so the double-click handler can read the
                ' control name back from the same row.
                dt.Columns.Add("CONTROL_NM", GetType(String))
                If _errList IsNot Nothing Then
                    For Each rec As datErrRec In _errList
                        ' ERR_NO is the row count before the add plus one, so errors are numbered
                        ' 1, 2, 3 in list order. A list of Nothing leaves the grid empty.
                        dt.Rows.Add(dt.Rows.Count + 1, rec.MSG_CD, rec.ITEM_NM, rec.MSG_TEXT, rec.CONTROL_NM)
                    Next
                End If
                dgv004XCM020F010.DataSource = dt

                ' エラーのある画面の右下に重ねて出す
                If _errForm IsNot Nothing Then
                    Dim wa As Rectangle = Screen.FromControl(_errForm).WorkingArea
                    ' The right edges line up where possible but are clamped to the screen. In a
                    ' working area from 0 to 1920 with Width 300, a parent Right of 1000 gives
                    ' min(700, 1620) = 700, and a Right of 2100 gives min(1800, 1620) = 1620.
                    Dim x As Integer = Math.Max(wa.Left, Math.Min(_errForm.Right - Me.Width, wa.Right - Me.Width))
                    Dim y As Integer = Math.Max(wa.Top, Math.Min(_errForm.Bottom - Me.Height, wa.Bottom - Me.Height))
                    Me.Location = New Point(x, y)
                End If
            Catch ex As Exception
                Me.ErrorProc(ex, True)
            End Try
        End Sub

#End Region

#Region "ボタン処理"

        ''' <summary>閉じるボタン</summary>
        Private Sub btn003XCM020F010_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn003XCM020F010.Click
            Try
                Me.Close()
            Catch ex As Exception
                Me.ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>Ｆ１２キー</summary>
        Public Overrides Function F12KeyProc() As Boolean
            Me.Close()
            Return True
        End Function

        ''' <summary>
        ''' 行のダブルクリック (エラーのある項目へ移動する)
        ''' </summary>
        Private Sub dgv004XCM020F010_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv004XCM020F010.CellDoubleClick
            Try
                ' RowIndex is -1 for the header row. A parent that has already closed is ignored.
                If e.RowIndex < 0 OrElse _errForm Is Nothing OrElse _errForm.IsDisposed Then Exit Sub
                Dim ctlNm As String = Convert.ToString(DirectCast(dgv004XCM020F010.DataSource, DataTable).Rows(e.RowIndex)("CONTROL_NM"))
                If String.IsNullOrEmpty(ctlNm) Then Exit Sub
                ' Find searches nested containers on the parent form. If the name is empty or not
                ' found, nothing happens.
                Dim found() As Control = _errForm.Controls.Find(ctlNm, True)
                If found.Length = 0 Then Exit Sub
                ' タブページ上の項目は、そのタブを選んでから移動する
                Dim p As Control = found(0).Parent
                ' Every ancestor tab page is selected, outer and inner alike, because a control on
                ' a hidden tab page cannot take focus.
                Do While p IsNot Nothing
                    If TypeOf p Is TabPage AndAlso TypeOf p.Parent Is TabControl Then
                        DirectCast(p.Parent, TabControl).SelectedTab = DirectCast(p, TabPage)
                    End If
                    p = p.Parent
                Loop
                ' This list is a separate window, so the parent must be activated before focus can
                ' move to its control.
                _errForm.Activate()
                found(0).Focus()
            Catch ex As Exception
                Me.ErrorProc(ex, True)
            End Try
        End Sub

#End Region

    End Class

End Namespace
