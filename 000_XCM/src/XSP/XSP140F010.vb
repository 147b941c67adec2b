Imports System.Reflection.MethodBase

Namespace XSP

    ''' <summary>
    ''' （説明）手術・処置・検査名称検索
    ''' </summary>
    ''' <remarks>
    ''' 手術名マスタ(MTM_OPE_NM、手術・治療処置・検査で共用)を ICD9CM コード (前方一致) と名称・カナ (部分一致) で検索する。
    ''' 呼出元の指定したキーで、eOK と ArrayList (0: 名称の上書き方法、1: 点数コードの上書き方法、2 以降: 選んだ
    ''' datMTM_OPE_NM_OneRec) を返す。選ばずに閉じると eCancel と上書き方法の２つだけを返す。
    ''' 上書き方法を受け取らない起動 (マスタより) は複数選択で、上書き方法は表示しない。
    ''' 患者の性別は受け取るが、手術名マスタに性別の列が無いので検索の条件にはしない。
    ''' </remarks>
    Partial Public Class XSP140F010
        Inherits XCM.frmBase

#Region "メンバー変数"
        ''' <summary>呼出元へ返す戻り値 (閉じるときに渡す)</summary>
        Private _fret As Enum_FormReturn = Enum_FormReturn.eCancel
        ''' <summary>呼出元へ返す値 (ArrayList)</summary>
        Private _retValue As ArrayList = Nothing
        ''' <summary>戻り値のキー (呼出元のコントロール名)</summary>
        Private _key As String
        ''' <summary>True: 複数選択 (マスタより)</summary>
        Private _multi As Boolean
        ''' <summary>上書き方法の初期値 (名称、点数コード)</summary>
        Private _overWrite1 As XCM.clsConst.Enum_OverWrite = XCM.clsConst.Enum_OverWrite.eOverWrite
        ''' <summary>
        ''' The constructor for multiple selection leaves both methods at eOverWrite, and they still
        ''' head the returned list even though that panel is hidden.
        ''' </summary>
        Private _overWrite2 As XCM.clsConst.Enum_OverWrite = XCM.clsConst.Enum_OverWrite.eOverWrite
        ''' <summary>呼出元の ICD9CM コード (一覧でこの行を選んでおく)</summary>
        Private _icd9cmCd As String = Nothing
#End Region

#Region "コンストラクタ"
        ''' <summary>マスタから複数選択する</summary>
        ''' <param name="pKey">戻り値のキー</param>
        ''' <param name="pGenderCd">患者の性別</param>
        Public Sub New(ByVal pKey As String, ByVal pGenderCd As String)
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            _key = pKey
            ' _multi decides whether the select handler takes every selected row or only the
            ' current row.
            _multi = True
            dgv008XSP140F010.AutoGenerateColumns = False
            dgv008XSP140F010.MultiSelect = True
            ' Hiding this panel is how multiple selection hides the overwrite choices.
            pnl009XSP140F010.Visible = False
        End Sub

        ''' <summary>１件選択する (ICD9CM コードか、名称を指定すれば名称で検索する)</summary>
        ''' <param name="pKey">戻り値のキー</param>
        ''' <param name="pOverWrite1">名称の上書き方法</param>
        ''' <param name="pOverWrite2">点数コードの上書き方法</param>
        ''' <param name="pGenderCd">患者の性別</param>
        ''' <param name="pIcd9cmCd">呼出元の ICD9CM コード</param>
        ''' <param name="pName">呼出元の名称 (名称検索のとき)</param>
        Public Sub New(ByVal pKey As String, ByVal pOverWrite1 As XCM.clsConst.Enum_OverWrite, ByVal pOverWrite2 As XCM.clsConst.Enum_OverWrite, _
                       ByVal pGenderCd As String, ByVal pIcd9cmCd As String, Optional ByVal pName As String = Nothing)
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            _key = pKey
            _overWrite1 = pOverWrite1
            _overWrite2 = pOverWrite2
            _icd9cmCd = pIcd9cmCd
            ' With no name given, the search runs by the caller's code; with a name given, the
            ' code box stays empty, so its prefix pattern becomes "%" and matches every code.
            If pName Is Nothing Then
                txt005XSP140F010.Text = pIcd9cmCd
            Else
                txt006XSP140F010.Text = pName
            End If
            ' Only the designer columns are shown; the SELECT * in search would otherwise add
            ' every column.
            dgv008XSP140F010.AutoGenerateColumns = False
        End Sub
#End Region

#Region "画面処理"
        Private Sub XSP140F010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            If Me.DesignMode Then Exit Sub
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "画面ロード Start")
            Try
                ' Each combo gets its list from its own call to getOverWrite.
                cmb013XSP140F010.DataSource = XCM.clsConst.getOverWrite()
                cmb015XSP140F010.DataSource = XCM.clsConst.getOverWrite()
                ' The value is set after the list is bound, so there is something to match, and it
                ' is set as an Integer, the same form getOverWrite reads back with CInt.
                cmb013XSP140F010.SelectedValue = CInt(_overWrite1)
                cmb015XSP140F010.SelectedValue = CInt(_overWrite2)
                ' The combos are filled before search, and search then moves the current cell to
                ' the caller's code.
                search()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>検索ボタン</summary>
        Private Sub btn007XSP140F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn007XSP140F010.Click
            Try
                search()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>選択ボタン・一覧のダブルクリック (複数選択では選んだ行を一覧の順に返す)</summary>
        Private Sub btn002XSP140F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn002XSP140F010.Click, dgv008XSP140F010.CellDoubleClick
            Try
                Dim rows As New List(Of DataGridViewRow)
                If _multi Then
                    ' SelectedRows follows the order in which rows were clicked, so sorting by
                    ' Index returns them in list order; picking rows 5 and then 2 returns 2, 5.
                    rows.AddRange(dgv008XSP140F010.SelectedRows.Cast(Of DataGridViewRow).OrderBy(Function(r) r.Index))
                ElseIf dgv008XSP140F010.CurrentRow IsNot Nothing Then
                    ' This handler also serves CellDoubleClick without checking the row index, so
                    ' a header double-click falls through to whatever row is current.
                    rows.Add(dgv008XSP140F010.CurrentRow)
                End If
                ' With nothing selected, message E0014 is shown and the form stays open.
                If rows.Count = 0 Then
                    showMsg("E0014", New String() {"名称", Nothing})
                    Return
                End If
                ' The list starts with the two overwrite values as Integers, so the records begin
                ' at index 2.
                Dim ret As ArrayList = getOverWrite()
                For Each r As DataGridViewRow In rows
                    ret.Add(clsCom.getRecFromDataRow(GetType(datMTM_OPE_NM_OneRec), CType(r.DataBoundItem, DataRowView).Row))
                Next
                _retValue = ret
                ' Setting eOK here is what makes FormClosing report a selection instead of a
                ' cancel.
                _fret = Enum_FormReturn.eOK
                Me.Close()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>閉じるボタン</summary>
        Private Sub btn003XSP140F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn003XSP140F010.Click
            Me.Close()
        End Sub

        Public Overrides Function F7KeyProc() As Boolean
            btn002XSP140F010.PerformClick()
            Return True
        End Function

        Public Overrides Function F12KeyProc() As Boolean
            btn003XSP140F010.PerformClick()
            Return True
        End Function

        ''' <summary>上書き方法 (名称、点数コード) を先頭に入れた戻り値のリスト</summary>
        Private Function getOverWrite() As ArrayList
            ' In single-selection mode this reads the user's current combo choices, not the values
            ' the constructor received.
            Return New ArrayList From {CInt(cmb013XSP140F010.SelectedValue), CInt(cmb015XSP140F010.SelectedValue)}
        End Function

        ''' <summary>ICD9CM コード (前方一致) と名称・カナ (部分一致) で、非表示でない名称を検索する</summary>
        Private Sub search()
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "名称検索 Start")
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' Only rows with NONDSP_FLG of NULL or 0 are listed, and ISNULL turns NULL codes
                ' and names into '' so that "%" still matches them; the code and name conditions
                ' are joined with AND, and with both boxes empty every shown row is listed.
                dgv008XSP140F010.DataSource = clsCom.getTable(db, _
                    "SELECT * FROM MTM_OPE_NM WHERE (NONDSP_FLG IS NULL OR NONDSP_FLG = 0)" & _
                    " AND ISNULL(ICD9CM1_CD, '') LIKE @ICD9CM1_CD" & _
                    " AND (ISNULL(OPE_KANJI, '') LIKE @OPE_NM OR ISNULL(OPE_KNM, '') LIKE @OPE_NM)" & _
                    " ORDER BY ICD9CM1_CD, MNG_DIV, MNG_NO", _
                    "@ICD9CM1_CD", txt005XSP140F010.Text.Trim() & "%", "@OPE_NM", "%" & txt006XSP140F010.Text.Trim() & "%")
            End Using
            '呼出元のコードの行を選んでおく
            For Each r As DataGridViewRow In dgv008XSP140F010.Rows
                ' Only the first cell is compared, and only the first match is taken; an empty
                ' caller code leaves the current cell wherever the grid put it.
                If Not String.IsNullOrEmpty(_icd9cmCd) AndAlso Convert.ToString(r.Cells(0).Value) = _icd9cmCd Then
                    ' Moving CurrentCell makes that row the one that select or F7 returns in
                    ' single mode.
                    dgv008XSP140F010.CurrentCell = r.Cells(0)
                    Exit For
                End If
            Next
        End Sub
#End Region

#Region "画面終了"
        ''' <summary>
        ''' 閉じるとき、呼出元の rcvData へ戻り値と (キー, 返す値) を渡す (選ばずに閉じたときは上書き方法だけ)
        ''' </summary>
        Private Sub XSP140F010_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
            Dim frmOwner As XCM.frmBase = TryCast(Me.Owner, XCM.frmBase)
            ' On cancel the caller still gets an ArrayList that holds the two overwrite values, so
            ' index 0 and index 1 are always there.
            If _retValue Is Nothing Then _retValue = getOverWrite()
            If frmOwner IsNot Nothing Then frmOwner.backForm(False, _fret, New DictionaryEntry(_key, _retValue))
        End Sub
#End Region

    End Class

End Namespace
