Imports System.Reflection.MethodBase

Namespace XSP

    ''' <summary>
    ''' （説明）クリニカルパス検索
    ''' </summary>
    ''' <remarks>
    ''' パスマスタ(MTM_PATH)をコード (前方一致) と名称 (部分一致) で検索する。呼出元の指定したキーで返す。
    ''' 検索文字を受け取る起動は１件選択で、eOK とパスコードを返す。
    ''' キーだけの起動 (マスタより) は複数選択で、eOK と選んだ datMtmPath の ArrayList (一覧の順) を返す。
    ''' </remarks>
    Partial Public Class XSP200F010
        Inherits XCM.frmBase

#Region "メンバー変数"
        ''' <summary>呼出元へ返す戻り値 (閉じるときに渡す)</summary>
        Private _fret As Enum_FormReturn = Enum_FormReturn.eCancel
        ''' <summary>呼出元へ返す値</summary>
        Private _retValue As Object = Nothing
        ''' <summary>戻り値のキー</summary>
        Private _key As String
        ''' <summary>True: 複数選択</summary>
        Private _multi As Boolean
#End Region

#Region "コンストラクタ"
        ''' <summary>パスを複数選択する</summary>
        ''' <param name="pKey">戻り値のキー</param>
        Public Sub New(ByVal pKey As String)
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' Multi-select start-up. The code box is not preset, so the first search filters only
            ' on whatever the boxes already hold.
            _key = pKey
            _multi = True
            dgv008XSP200F010.AutoGenerateColumns = False
            dgv008XSP200F010.MultiSelect = True
        End Sub

        ''' <summary>パスを１件選択する</summary>
        ''' <param name="pKey">戻り値のキー</param>
        ''' <param name="pPathCd">検索するパスコード</param>
        Public Sub New(ByVal pKey As String, ByVal pPathCd As String)
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' Single-select start-up. _multi stays False, and the given code prefills the code
            ' box, so the search in Load lists codes that begin with it.
            _key = pKey
            txt005XSP200F010.Text = pPathCd
            dgv008XSP200F010.AutoGenerateColumns = False
        End Sub
#End Region

#Region "画面処理"
        Private Sub XSP200F010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            If Me.DesignMode Then Exit Sub
            Try
                ' Searching in Load is what applies a preset code filter before the list first
                ' appears.
                search()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>検索ボタン</summary>
        Private Sub btn007XSP200F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn007XSP200F010.Click
            Try
                search()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>選択ボタン・一覧のダブルクリック</summary>
        Private Sub btn002XSP200F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn002XSP200F010.Click, dgv008XSP200F010.CellDoubleClick
            Try
                ' An empty result has no current row. The message is shown and the form stays
                ' open.
                If dgv008XSP200F010.CurrentRow Is Nothing Then
                    showMsg("E0014", New String() {"パス", Nothing})
                    Return
                End If
                If _multi Then
                    Dim ret As New ArrayList
                    ' Selected rows are sorted by Index so the list follows grid order. Selecting
                    ' row 4 and then row 1 returns row 1 first.
                    For Each r As DataGridViewRow In dgv008XSP200F010.SelectedRows.Cast(Of DataGridViewRow).OrderBy(Function(x) x.Index)
                        ret.Add(clsCom.getRecFromDataRow(GetType(datMtmPath), CType(r.DataBoundItem, DataRowView).Row))
                    Next
                    _retValue = ret
                Else
                    ' In single mode, returns the value of the current row's first grid column as
                    ' a string.
                    _retValue = CStr(dgv008XSP200F010.CurrentRow.Cells(0).Value)
                End If
                _fret = Enum_FormReturn.eOK
                Me.Close()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>閉じるボタン</summary>
        Private Sub btn003XSP200F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn003XSP200F010.Click
            Me.Close()
        End Sub

        Public Overrides Function F7KeyProc() As Boolean
            btn002XSP200F010.PerformClick()
            Return True
        End Function

        Public Overrides Function F12KeyProc() As Boolean
            btn003XSP200F010.PerformClick()
            Return True
        End Function

        ''' <summary>コード (前方一致) と名称 (部分一致) でパスマスタを検索する</summary>
        Private Sub search()
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "パス検索 Start")
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' The code box gives a prefix pattern ("P1" becomes "P1%") and the name box a
                ' contains pattern. ISNULL lets rows with a NULL name match an empty name filter,
                ' "%%".
                dgv008XSP200F010.DataSource = clsCom.getTable(db, _
                    "SELECT PATH_CD, PATH_NM, REMARKS FROM MTM_PATH" & _
                    " WHERE PATH_CD LIKE @PATH_CD AND ISNULL(PATH_NM, '') LIKE @PATH_NM ORDER BY PATH_CD", _
                    "@PATH_CD", txt005XSP200F010.Text.Trim() & "%", "@PATH_NM", "%" & txt006XSP200F010.Text.Trim() & "%")
            End Using
        End Sub
#End Region

#Region "画面終了"
        ''' <summary>
        ''' 閉じるとき、呼出元の rcvData へ戻り値と (キー, 返す値) を渡す
        ''' </summary>
        Private Sub XSP200F010_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
            Dim frmOwner As XCM.frmBase = TryCast(Me.Owner, XCM.frmBase)
            ' Reports eCancel with Nothing unless a selection set eOK before Close.
            If frmOwner IsNot Nothing Then frmOwner.backForm(False, _fret, New DictionaryEntry(_key, _retValue))
        End Sub
#End Region

    End Class

End Namespace
