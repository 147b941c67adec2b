Imports System.Reflection.MethodBase

Namespace XSP

    ''' <summary>
    ''' （説明）ICD-O 形態マスタ検索
    ''' </summary>
    ''' <remarks>
    ''' ICD-O の形態マスタ(MTM_DISEASE_FORM)をコード(前方一致)または形態名・英語名(部分一致)で検索し、選ばれた形態を呼出元へ返す。
    ''' 呼出元の rcvData には (呼出時のキー, ArrayList {datMTM_DISEASE_FORM_OneRecAdd}) を eOK で返す。
    ''' 選ばずに閉じたときは eCancel。
    ''' </remarks>
    Partial Public Class XSP120F010
        Inherits XCM.frmBase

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
        ''' <param name="pText">検索文字 (形態コード)</param>
        Public Sub New(ByVal pKey As String, ByVal pText As String)
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()
            ' With automatic columns off, the grid shows only its designer columns, even though
            ' SearchProc binds a table built from SELECT * with every column of MTM_DISEASE_FORM.
            dgv008XSP120F010.AutoGenerateColumns = False

            ' FormClosing hands this key back as the key of the DictionaryEntry, so the caller can
            ' tell which of its fields asked for the lookup.
            _key = pKey
            ' The text is set before Load runs, so the first SearchProc call already filters by
            ' the caller's code.
            txt006XSP120F010.Text = pText
        End Sub
#End Region

#Region "画面ロード"
        ''' <summary>
        ''' Load runs one search straight away, so the list opens with matches for the caller's
        ''' text, or with the whole table when that text is blank.
        ''' </summary>
        Private Sub XSP120F010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            ' In the designer there is no database, so nothing after this line may run there.
            If Me.DesignMode Then Exit Sub
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "画面ロード Start")
            Try
                Call SearchProc()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        Private Sub XSP120F010_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
            ' Focus is set in Shown rather than Load, because a WinForms control cannot take focus
            ' before its form is visible.
            txt006XSP120F010.Focus()
        End Sub
#End Region

#Region "ボタン処理"
        ''' <summary>検索ボタン</summary>
        Private Sub btn007XSP120F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn007XSP120F010.Click
            Try
                Call SearchProc()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>選択ボタン</summary>
        Private Sub btn003XSP120F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn003XSP120F010.Click
            Try
                Call SelectProc()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>一覧のダブルクリック</summary>
        Private Sub dgv008XSP120F010_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv008XSP120F010.CellDoubleClick
            ' A row index below zero means the column header was double-clicked, so no record is
            ' picked.
            If e.RowIndex < 0 Then Exit Sub
            ' Going through PerformClick reuses the select button's handler, so errors pass
            ' through its Try/ErrorProc like a real click.
            btn003XSP120F010.PerformClick()
        End Sub

        ''' <summary>閉じるボタン</summary>
        Private Sub btn004XSP120F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn004XSP120F010.Click
            ' Closing here leaves _fret at eCancel and _retValue at Nothing, and FormClosing sends
            ' exactly those back.
            Me.Close()
        End Sub
#End Region

#Region "キー押下処理"
        Public Overrides Function F7KeyProc() As Boolean
            ' F7 acts the same as the select button.
            btn003XSP120F010.PerformClick()
            Return True
        End Function

        Public Overrides Function F12KeyProc() As Boolean
            ' F12 acts the same as the close button.
            btn004XSP120F010.PerformClick()
            Return True
        End Function

        ''' <summary>一覧では選択、検索文字では検索する</summary>
        Public Overrides Function EnterProc() As Boolean
            Dim ctrl As Control = getActiveControl()
            ' When Enter is pressed in the list, it picks the current row, the same as F7.
            If ctrl Is dgv008XSP120F010 Then Return F7KeyProc()
            If ctrl Is txt006XSP120F010 Then
                Call SearchProc()
                ' Focus moves to the list only when there are hits, so a second Enter then selects
                ' the current row; with no hits the cursor stays in the text box for a new try.
                If dgv008XSP120F010.Rows.Count > 0 Then dgv008XSP120F010.Focus()
                Return True
            End If
            ' Enter in any other control falls back to the base form's handling.
            Return MyBase.EnterProc()
        End Function
#End Region

#Region "検索処理"
        ''' <summary>
        ''' 検索文字に合う形態を一覧に表示する
        ''' </summary>
        Public Sub SearchProc()
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "形態検索 Start")

            ' Because the text is trimmed, input of only spaces counts as empty, and the query
            ' gets no WHERE clause.
            Dim strText As String = txt006XSP120F010.Text.Trim()
            Dim sql As String = "SELECT * FROM MTM_DISEASE_FORM"
            ' Codes (FORM_CD, FORM6_CD) match by prefix, and the Japanese and English names match
            ' anywhere; for text "81", @CD is "81%" and @KEYWORD is "%81%".
            If strText.Length > 0 Then sql &= " WHERE FORM_CD LIKE @CD OR FORM6_CD LIKE @CD OR FORM_NM LIKE @KEYWORD OR FORM_ENGLISHNM LIKE @KEYWORD"
            ' Rows come back in code order, and MNG_DIV and MNG_NO break ties between rows that
            ' share a FORM_CD.
            sql &= " ORDER BY FORM_CD, MNG_DIV, MNG_NO"

            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' Both parameters are passed every time, even when no WHERE clause was added and
                ' the SQL does not use them.
                dgv008XSP120F010.DataSource = clsCom.getTable(db, sql, "@CD", strText & "%", "@KEYWORD", "%" & strText & "%")
            End Using
        End Sub
#End Region

#Region "選択処理"
        ''' <summary>
        ''' 選ばれた形態を呼出元へ返して閉じる
        ''' </summary>
        ''' <returns>選ばれた行があった場合 True</returns>
        Public Function SelectProc() As Boolean
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "形態選択 Start")
            ' With an empty list there is no current row, so the form stays open and _fret is
            ' still eCancel.
            If dgv008XSP120F010.CurrentRow Is Nothing Then Return False

            '呼出元へ返す値: 形態レコード
            Dim al As New ArrayList
            ' The DirectCast relies on the grid being bound to the table that SearchProc set,
            ' whose rows come through as DataRowView.
            al.Add(clsCom.getRecFromDataRow(GetType(datMTM_DISEASE_FORM_OneRecAdd), DirectCast(dgv008XSP120F010.CurrentRow.DataBoundItem, DataRowView).Row))

            ' The result and eOK must be set before Close, because FormClosing reads them when it
            ' reports back to the owner.
            _retValue = al
            _fret = Enum_FormReturn.eOK
            Me.Close()
            Return True
        End Function
#End Region

#Region "画面終了"
        ''' <summary>
        ''' 閉じるとき、呼出元の rcvData へ戻り値と (呼出時のキー, 返す値) を渡す
        ''' </summary>
        Private Sub XSP120F010_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
            ' If there is no owner, or the owner is not a frmBase, nothing is sent back.
            Dim frmOwner As XCM.frmBase = TryCast(Me.Owner, XCM.frmBase)
            If frmOwner IsNot Nothing Then frmOwner.backForm(False, _fret, New DictionaryEntry(_key, _retValue))
        End Sub
#End Region

    End Class

End Namespace
