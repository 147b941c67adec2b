Imports System.Reflection.MethodBase

Namespace XSP

    ''' <summary>
    ''' （説明）住所検索
    ''' </summary>
    ''' <remarks>
    ''' 住所マスタ(MTM_ADDRESS)を郵便番号 (先頭３桁) と住所で検索する。呼出元の郵便番号のコントロール名を受け取り、
    ''' その郵便番号で検索を始め、戻り値のキーにする。選ぶと eOK と ArrayList
    ''' (0: 住所欄を上書きするか 1/0、1: datMTM_ADDRESS_OneRec) を返す。
    ''' </remarks>
    Partial Public Class XSP090F010
        Inherits XCM.frmBase

#Region "メンバー変数"
        ''' <summary>呼出元へ返す戻り値 (閉じるときに渡す)</summary>
        Private _fret As Enum_FormReturn = Enum_FormReturn.eCancel
        ''' <summary>呼出元へ返す値</summary>
        Private _retValue As Object = Nothing
        ''' <summary>呼出元の郵便番号のコントロール名 (戻り値のキー)</summary>
        Private _ctlName As String
#End Region

#Region "コンストラクタ"
        ''' <param name="pCtlName">呼出元の郵便番号のコントロール名</param>
        Public Sub New(ByVal pCtlName As String)
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' The name is used to look up the caller's zip control on load and is also the key of
            ' the entry sent back on close.
            _ctlName = pCtlName
            ' Only the columns defined on the grid are shown. The rest of each result row can
            ' still be reached through DataBoundItem.
            dgv008XSP090F010.AutoGenerateColumns = False
        End Sub
#End Region

#Region "画面処理"
        Private Sub XSP090F010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            If Me.DesignMode Then Exit Sub
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "画面ロード Start")
            Try
                '呼出元に入っている郵便番号で検索する
                If Me.Owner IsNot Nothing Then
                    ' Find searches the owner's whole control tree. If several controls match, the
                    ' first one's text is used, with hyphens removed, so 123-4567 becomes 1234567.
                    Dim found() As Control = Me.Owner.Controls.Find(_ctlName, True)
                    If found.Length > 0 Then txt005XSP090F010.Text = found(0).Text.Replace("-", "").Trim()
                End If
                ' The search runs even when there is no owner or no matching control, using
                ' whatever the boxes hold.
                search()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>検索ボタン</summary>
        Private Sub btn007XSP090F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn007XSP090F010.Click
            Try
                search()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>選択ボタン・一覧のダブルクリック</summary>
        Private Sub btn002XSP090F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn002XSP090F010.Click, dgv008XSP090F010.CellDoubleClick
            Try
                ' If nothing is chosen, message E0014 is shown and the dialog stays open.
                If dgv008XSP090F010.CurrentRow Is Nothing Then
                    showMsg("E0014", New String() {"住所", Nothing})
                    Return
                End If
                ' The whole bound row is passed to getRecFromDataRow, not just the visible
                ' columns. That row includes AREA_NM from the area join.
                Dim rec As datMTM_ADDRESS_OneRec = CType(clsCom.getRecFromDataRow(GetType(datMTM_ADDRESS_OneRec), _
                    CType(dgv008XSP090F010.CurrentRow.DataBoundItem, DataRowView).Row), datMTM_ADDRESS_OneRec)
                ' The checkbox is read at the moment of selection, not when the dialog opened.
                _retValue = New ArrayList From {If(chk009XSP090F010.Checked, 1, 0), rec}
                _fret = Enum_FormReturn.eOK
                Me.Close()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>閉じるボタン</summary>
        Private Sub btn003XSP090F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn003XSP090F010.Click
            ' Closing without choosing leaves _fret at eCancel and _retValue at Nothing.
            Me.Close()
        End Sub

        Public Overrides Function F7KeyProc() As Boolean
            ' F7 goes through the select button, so the no-selection message also applies to the
            ' key.
            btn002XSP090F010.PerformClick()
            Return True
        End Function

        Public Overrides Function F12KeyProc() As Boolean
            btn003XSP090F010.PerformClick()
            Return True
        End Function

        ''' <summary>郵便番号 (前方一致) と住所 (都道府県・市区町村・町域のどれかに部分一致) で住所マスタを検索する</summary>
        Private Sub search()
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "住所検索 Start")
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' The zip text is a prefix, so 100 matches every code starting with 100, and an
                ' empty box matches every code. The address text may match anywhere in the
                ' prefecture, municipality or district. A row whose three name columns are all
                ' null never matches, even with an empty address box.
                dgv008XSP090F010.DataSource = clsCom.getTable(db, _
                    "SELECT A.ZIP_CD, A.AREA_CD, B.AREA_NM, A.PREFECTURE_NM, A.MUNICIPALITY_NM, A.DISTRICT_NM" & _
                    " FROM MTM_ADDRESS AS A LEFT JOIN MTM_AREA AS B ON A.AREA_CD = B.AREA_CD" & _
                    " WHERE A.ZIP_CD LIKE @ZIP_CD" & _
                    " AND (A.PREFECTURE_NM LIKE @ADDRESS_NM OR A.MUNICIPALITY_NM LIKE @ADDRESS_NM OR A.DISTRICT_NM LIKE @ADDRESS_NM)" & _
                    " ORDER BY A.ZIP_CD, A.AREA_CD", _
                    "@ZIP_CD", txt005XSP090F010.Text.Trim() & "%", "@ADDRESS_NM", "%" & txt006XSP090F010.Text.Trim() & "%")
            End Using
        End Sub
#End Region

#Region "画面終了"
        ''' <summary>
        ''' 閉じるとき、呼出元の rcvData へ戻り値と (呼出元のコントロール名, 返す値) を渡す
        ''' </summary>
        Private Sub XSP090F010_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
            Dim frmOwner As XCM.frmBase = TryCast(Me.Owner, XCM.frmBase)
            ' The entry is keyed by the control name received in the constructor, not by this
            ' form's name.
            If frmOwner IsNot Nothing Then frmOwner.backForm(False, _fret, New DictionaryEntry(_ctlName, _retValue))
        End Sub
#End Region

    End Class

End Namespace
