Imports System.Reflection.MethodBase

Namespace XSP

    ''' <summary>
    ''' （説明）バリアンス理由検索
    ''' </summary>
    ''' <remarks>
    ''' バリアンス理由マスタ(MTM_VARIANCE_REASON)をコード (前方一致) と名称 (部分一致) で検索する。
    ''' 呼出元の指定したキーで、選ぶと eOK と理由コードを返す。
    ''' </remarks>
    Partial Public Class XSP220F010
        Inherits XCM.frmBase

#Region "メンバー変数"
        ''' <summary>呼出元へ返す戻り値 (閉じるときに渡す)</summary>
        Private _fret As Enum_FormReturn = Enum_FormReturn.eCancel
        ''' <summary>呼出元へ返す値</summary>
        Private _retValue As Object = Nothing
        ''' <summary>戻り値のキー</summary>
        Private _key As String
#End Region

#Region "コンストラクタ"
        ''' <param name="pKey">戻り値のキー</param>
        ''' <param name="pReasonCd">検索する理由コード</param>
        Public Sub New(ByVal pKey As String, ByVal pReasonCd As String)
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' The key is echoed back in FormClosing so the caller can match the answer to its
            ' request.
            _key = pKey
            ' The given code prefills the code box, so the search in Load lists only codes that
            ' begin with it.
            txt005XSP220F010.Text = pReasonCd
            ' Only the designed columns are shown. The selection returns the first grid column.
            dgv008XSP220F010.AutoGenerateColumns = False
        End Sub
#End Region

#Region "画面処理"
        Private Sub XSP220F010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            If Me.DesignMode Then Exit Sub
            Try
                ' Searching in Load applies the preset code before the list first appears.
                search()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>検索ボタン</summary>
        Private Sub btn007XSP220F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn007XSP220F010.Click
            Try
                search()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>選択ボタン・一覧のダブルクリック</summary>
        Private Sub btn002XSP220F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn002XSP220F010.Click, dgv008XSP220F010.CellDoubleClick
            ' Handles both the button and a grid double-click. With an empty result there is no
            ' current row, so only the message is shown.
            If dgv008XSP220F010.CurrentRow Is Nothing Then
                showMsg("E0014", New String() {"バリアンス理由", Nothing})
                Return
            End If
            ' Returns the first grid column of the current row, converted to a string.
            _retValue = CStr(dgv008XSP220F010.CurrentRow.Cells(0).Value)
            _fret = Enum_FormReturn.eOK
            ' _retValue and _fret are set before Close because FormClosing reads them.
            Me.Close()
        End Sub

        ''' <summary>閉じるボタン</summary>
        Private Sub btn003XSP220F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn003XSP220F010.Click
            Me.Close()
        End Sub

        Public Overrides Function F7KeyProc() As Boolean
            btn002XSP220F010.PerformClick()
            Return True
        End Function

        Public Overrides Function F12KeyProc() As Boolean
            btn003XSP220F010.PerformClick()
            Return True
        End Function

        ''' <summary>コード (前方一致) と名称 (部分一致) でバリアンス理由マスタを検索する</summary>
        Private Sub search()
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "バリアンス理由検索 Start")
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' Code is matched as a prefix ("R1" becomes "R1%") and name as a substring. ISNULL
                ' lets rows without a name match an empty name filter.
                dgv008XSP220F010.DataSource = clsCom.getTable(db, _
                    "SELECT REASON_CD, REASON_NM FROM MTM_VARIANCE_REASON" & _
                    " WHERE REASON_CD LIKE @REASON_CD AND ISNULL(REASON_NM, '') LIKE @REASON_NM" & _
                    " ORDER BY REASON_CD", _
                    "@REASON_CD", txt005XSP220F010.Text.Trim() & "%", "@REASON_NM", "%" & txt006XSP220F010.Text.Trim() & "%")
            End Using
        End Sub
#End Region

#Region "画面終了"
        ''' <summary>
        ''' 閉じるとき、呼出元の rcvData へ戻り値と (キー, 理由コード) を渡す
        ''' </summary>
        Private Sub XSP220F010_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
            Dim frmOwner As XCM.frmBase = TryCast(Me.Owner, XCM.frmBase)
            ' Closing in any other way reports eCancel with Nothing under the caller's key.
            If frmOwner IsNot Nothing Then frmOwner.backForm(False, _fret, New DictionaryEntry(_key, _retValue))
        End Sub
#End Region

    End Class

End Namespace
