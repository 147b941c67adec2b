Imports System.Reflection.MethodBase

Namespace XSP

    ''' <summary>
    ''' （説明）医療機関検索
    ''' </summary>
    ''' <remarks>
    ''' 医療機関マスタ(MTM_MED_AGENCY)をコード (前方一致) と名称 (部分一致) で検索する。
    ''' 呼出元のコンボボックス名を戻り値のキーにし、選ぶと eOK と医療機関コードを返す。
    ''' </remarks>
    Partial Public Class XSP100F010
        Inherits XCM.frmBase

#Region "メンバー変数"
        ''' <summary>呼出元へ返す戻り値 (閉じるときに渡す)</summary>
        Private _fret As Enum_FormReturn = Enum_FormReturn.eCancel
        ''' <summary>呼出元へ返す値</summary>
        Private _retValue As Object = Nothing
        ''' <summary>呼出元のコンボボックス名 (戻り値のキー)</summary>
        Private _ctlName As String
#End Region

#Region "コンストラクタ"
        ''' <param name="pCtlName">呼出元のコンボボックス名</param>
        ''' <param name="pMedAgencyCd">検索する医療機関コード</param>
        ''' <param name="pMedAgencyNm">検索する医療機関名</param>
        Public Sub New(ByVal pCtlName As String, ByVal pMedAgencyCd As String, ByVal pMedAgencyNm As String)
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' The control name is kept only as the key of the returned entry.
            _ctlName = pCtlName
            ' The given code and name become the first search conditions, so the list filled on
            ' load is already narrowed.
            txt005XSP100F010.Text = pMedAgencyCd
            txt006XSP100F010.Text = pMedAgencyNm
            ' Only the columns defined on the grid are shown. Cell 0 must stay the code column,
            ' because the select handler reads it.
            dgv008XSP100F010.AutoGenerateColumns = False
        End Sub
#End Region

#Region "画面処理"
        Private Sub XSP100F010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            If Me.DesignMode Then Exit Sub
            Try
                ' The search runs at once with the values the constructor put in the boxes. An
                ' error is shown and the dialog stays open.
                search()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>検索ボタン</summary>
        Private Sub btn007XSP100F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn007XSP100F010.Click
            Try
                search()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>選択ボタン・一覧のダブルクリック</summary>
        Private Sub btn002XSP100F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn002XSP100F010.Click, dgv008XSP100F010.CellDoubleClick
            ' With no current row, message E0014 is shown and the dialog stays open.
            If dgv008XSP100F010.CurrentRow Is Nothing Then
                showMsg("E0014", New String() {"医療機関", Nothing})
                Return
            End If
            ' Only the code is returned; the name is not passed back.
            _retValue = CStr(dgv008XSP100F010.CurrentRow.Cells(0).Value)
            _fret = Enum_FormReturn.eOK
            Me.Close()
        End Sub

        ''' <summary>閉じるボタン</summary>
        Private Sub btn003XSP100F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn003XSP100F010.Click
            ' Closing without choosing leaves _fret at eCancel and _retValue at Nothing.
            Me.Close()
        End Sub

        Public Overrides Function F7KeyProc() As Boolean
            ' F7 goes through the select button, including its no-row check.
            btn002XSP100F010.PerformClick()
            Return True
        End Function

        Public Overrides Function F12KeyProc() As Boolean
            btn003XSP100F010.PerformClick()
            Return True
        End Function

        ''' <summary>コード (前方一致) と名称 (部分一致) で医療機関マスタを検索する</summary>
        Private Sub search()
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "医療機関検索 Start")
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' ISNULL turns a missing name into an empty string, so an agency with no name
                ' still matches when the name box is empty (the pattern %%). For example, the code
                ' text 13 matches 13, 130 and 1399.
                dgv008XSP100F010.DataSource = clsCom.getTable(db, _
                    "SELECT MED_AGENCY_CD, MED_AGENCY_NM FROM MTM_MED_AGENCY" & _
                    " WHERE MED_AGENCY_CD LIKE @MED_AGENCY_CD AND ISNULL(MED_AGENCY_NM, '') LIKE @MED_AGENCY_NM" & _
                    " ORDER BY MED_AGENCY_CD", _
                    "@MED_AGENCY_CD", txt005XSP100F010.Text.Trim() & "%", "@MED_AGENCY_NM", "%" & txt006XSP100F010.Text.Trim() & "%")
            End Using
        End Sub
#End Region

#Region "画面終了"
        ''' <summary>
        ''' 閉じるとき、呼出元の rcvData へ戻り値と (呼出元のコンボボックス名, 医療機関コード) を渡す
        ''' </summary>
        Private Sub XSP100F010_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
            Dim frmOwner As XCM.frmBase = TryCast(Me.Owner, XCM.frmBase)
            ' The entry is keyed by the combo box name received in the constructor.
            If frmOwner IsNot Nothing Then frmOwner.backForm(False, _fret, New DictionaryEntry(_ctlName, _retValue))
        End Sub
#End Region

    End Class

End Namespace
