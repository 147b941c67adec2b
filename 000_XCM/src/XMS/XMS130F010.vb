Imports System.Reflection.MethodBase

Namespace XMS

    ''' <summary>
    ''' （説明）医療機関マスタ登録
    ''' </summary>
    ''' <remarks>
    ''' 医療機関マスタ(MTM_MED_AGENCY)にコードと名称を登録する (同じコードがあれば確認して名称を置き換える)。
    ''' 呼出元のコードと名称を初期値にし、一覧の行を選ぶとその行を表示する。登録すると呼出元へ eOK を返して閉じる。
    ''' </remarks>
    Partial Public Class XMS130F010
        Inherits XCM.frmBase

#Region "メンバー変数"
        ''' <summary>呼出元へ返す戻り値 (閉じるときに渡す)</summary>
        Private _fret As Enum_FormReturn = Enum_FormReturn.eCancel
#End Region

#Region "コンストラクタ"
        ''' <param name="pMedAgencyCd">登録する医療機関コード (初期値)</param>
        ''' <param name="pMedAgencyNm">登録する医療機関名 (初期値)</param>
        Public Sub New(ByVal pMedAgencyCd As String, ByVal pMedAgencyNm As String)
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' The caller's code and name prefill the inputs, so pressing register right away
            ' stores them again after trimming.
            txt005XMS130F010.Text = pMedAgencyCd
            txt006XMS130F010.Text = pMedAgencyNm
            ' The grid uses only its designer-defined columns and does not add one per column of
            ' the bound table.
            dgv008XMS130F010.AutoGenerateColumns = False
        End Sub
#End Region

#Region "画面処理"
        Private Sub XMS130F010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            ' Skips the database query while the form is hosted by the designer.
            If Me.DesignMode Then Exit Sub
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "画面ロード Start")
            Try
                Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                    ' The returned table stays bound to the grid after the connection is disposed
                    ' at the end of the Using block.
                    dgv008XMS130F010.DataSource = XSP.clsCom.getTable(db, "SELECT MED_AGENCY_CD, MED_AGENCY_NM FROM MTM_MED_AGENCY ORDER BY MED_AGENCY_CD")
                End Using
                ' The list opens with no row selected, and the inputs keep the caller's values
                ' until a row is clicked.
                dgv008XMS130F010.ClearSelection()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>一覧の行を選ぶと、その医療機関を入力欄に表示する</summary>
        Private Sub dgv008XMS130F010_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv008XMS130F010.CellClick
            ' A header click gives a RowIndex of -1 and is ignored.
            If e.RowIndex < 0 Then Return
            With dgv008XMS130F010.Rows(e.RowIndex)
                ' Cells are read by position, so the grid's column order must stay code then name.
                ' Convert.ToString turns a DBNull cell into an empty string.
                txt005XMS130F010.Text = Convert.ToString(.Cells(0).Value)
                txt006XMS130F010.Text = Convert.ToString(.Cells(1).Value)
            End With
        End Sub

        ''' <summary>登録ボタン</summary>
        Private Sub btn002XMS130F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn002XMS130F010.Click
            Try
                ' _fret becomes eOK only after a successful registration. If validation fails or
                ' the overwrite is declined, the form stays open and _fret keeps eCancel.
                If UpdProc() Then
                    _fret = Enum_FormReturn.eOK
                    Me.Close()
                End If
            Catch ex As Exception
                ' Exceptions rethrown by UpdProc after its rollback end up here.
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>閉じるボタン</summary>
        Private Sub btn003XMS130F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn003XMS130F010.Click
            ' Closing by this button, by F12 or by the window's close box always passes through
            ' FormClosing, which reports _fret.
            Me.Close()
        End Sub

        Public Overrides Function F7KeyProc() As Boolean
            ' F7 goes through PerformClick, so it runs the same handler and error handling as the
            ' button.
            btn002XMS130F010.PerformClick()
            Return True
        End Function

        Public Overrides Function F12KeyProc() As Boolean
            btn003XMS130F010.PerformClick()
            Return True
        End Function
#End Region

#Region "登録処理"
        ''' <summary>
        ''' 入力を確認して医療機関を登録する (同じコードの行は確認して置き換える)
        ''' </summary>
        ''' <returns>登録した場合 True</returns>
        Public Function UpdProc() As Boolean
            ' Trimming makes an input of only spaces count as empty, and the trimmed values are
            ' what get stored.
            Dim cd As String = txt005XMS130F010.Text.Trim()
            Dim nm As String = txt006XMS130F010.Text.Trim()
            ' The code is checked before the name, so only one message shows at a time and focus
            ' goes to the first missing field.
            If cd.Length = 0 Then
                showMsg("E0001", New String() {"医療機関コード", Nothing})
                txt005XMS130F010.Focus()
                Return False
            End If
            If nm.Length = 0 Then
                showMsg("E0001", New String() {"医療機関名", Nothing})
                txt006XMS130F010.Focus()
                Return False
            End If

            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' The existence check runs before the transaction. For example, if code A01
                ' already exists, Q0016 is shown with No as the default. Any answer but Yes
                ' returns False without writing.
                If XSP.clsCom.getTable(db, "SELECT MED_AGENCY_CD FROM MTM_MED_AGENCY WHERE MED_AGENCY_CD = @MED_AGENCY_CD", _
                                       "@MED_AGENCY_CD", cd).Rows.Count > 0 Then
                    If confMsg("Q0016", MessageBoxButtons.YesNo, MessageBoxDefaultButton.Button2) <> MsgBoxResult.Yes Then Return False
                End If
                Try
                    ' The delete and insert run between ctlTran(0) and ctlTran(1). On failure,
                    ' ctlTran(2) is called only while statTran reports true, and then the
                    ' exception is rethrown.
                    db.ctlTran(0, False)
                    ' For a new code the delete removes nothing and the insert adds the row. For
                    ' an existing code the row is replaced using only these two columns.
                    XSP.clsCom.execSQL(db, "DELETE FROM MTM_MED_AGENCY WHERE MED_AGENCY_CD = @MED_AGENCY_CD", "@MED_AGENCY_CD", cd)
                    XSP.clsCom.execSQL(db, "INSERT INTO MTM_MED_AGENCY (MED_AGENCY_CD, MED_AGENCY_NM) VALUES (@MED_AGENCY_CD, @MED_AGENCY_NM)", _
                                       "@MED_AGENCY_CD", cd, "@MED_AGENCY_NM", nm)
                    db.ctlTran(1, False)
                Catch ex As Exception
                    If db.statTran() Then db.ctlTran(2, False)
                    Throw
                End Try
            End Using
            ' Reached only when both statements ran without an exception.
            Return True
        End Function
#End Region

#Region "画面終了"
        ''' <summary>
        ''' 閉じるとき、呼出元の rcvData へ戻り値と画面IDを渡す
        ''' </summary>
        Private Sub XMS130F010_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
            ' If there is no owner, or the owner is not a frmBase, nothing is reported back.
            Dim frmOwner As XCM.frmBase = TryCast(Me.Owner, XCM.frmBase)
            ' The owner receives _fret, which stays eCancel unless registration succeeded, keyed
            ' by this form's Name.
            If frmOwner IsNot Nothing Then frmOwner.backForm(False, _fret, New DictionaryEntry(Me.Name, Nothing))
        End Sub
#End Region

    End Class

End Namespace
