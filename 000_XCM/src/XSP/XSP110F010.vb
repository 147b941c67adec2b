Imports System.Reflection.MethodBase

Namespace XSP

    ''' <summary>
    ''' （説明）病名マスタ検索
    ''' </summary>
    ''' <remarks>
    ''' 病名マスタ(MTM_DISEASE)を ICD10コード(前方一致)と病名・病名カナ(部分一致)で検索し、選ばれた病名を呼出元へ返す。
    ''' 非表示フラグの病名は一覧に出さない。患者の性別は受け取るが、病名マスタに性別の列が無いので検索の条件にはしない。
    ''' 呼出元の rcvData には (呼出時のキー, ArrayList {上書き方法, 病名 datMTM_DISEASE_OneRec …}) を eOK で返す。
    ''' 複数選択 (キーと性別だけで開いたとき) は上書き方法を聞かず (要素 0 は Nothing)、選ばれた行を一覧の順にすべて返す。
    ''' 選ばずに閉じたときは eCancel。
    ''' </remarks>
    Partial Public Class XSP110F010
        Inherits XCM.frmBase

#Region "メンバー変数"
        ''' <summary>呼出元へ返す戻り値 (閉じるときに渡す)</summary>
        Private _fret As Enum_FormReturn = Enum_FormReturn.eCancel
        ''' <summary>呼出元へ返す値</summary>
        Private _retValue As Object = Nothing
        ''' <summary>呼出元の rcvData へ返すキー</summary>
        Private _key As String
        ''' <summary>True: 複数選択</summary>
        Private _multiSelect As Boolean
        ''' <summary>上書き方法の初期値</summary>
        Private _overWrite As XCM.clsConst.Enum_OverWrite = XCM.clsConst.Enum_OverWrite.eOverWrite
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ (複数選択)
        ''' </summary>
        ''' <param name="pKey">呼出元の rcvData へ返すキー</param>
        ''' <param name="pGenderCd">患者の性別コード</param>
        Public Sub New(ByVal pKey As String, ByVal pGenderCd As String)
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()
            ' Only the columns defined on the grid are shown. SelectProc still reads the whole
            ' bound row.
            dgv012XSP110F010.AutoGenerateColumns = False

            _key = pKey
            ' Only this constructor turns on multiple selection. Both search boxes start empty, so
            ' the first search lists every disease not flagged as hidden, and _overWrite keeps its
            ' default.
            _multiSelect = True
        End Sub

        ''' <summary>
        ''' コンストラクタ (１件選択)
        ''' </summary>
        ''' <param name="pKey">呼出元の rcvData へ返すキー</param>
        ''' <param name="pOverWrite">上書き方法の初期値</param>
        ''' <param name="pGenderCd">患者の性別コード</param>
        ''' <param name="pIcd10Cd">ICD10コードの検索条件</param>
        ''' <param name="pDiseaseNm">病名の検索条件</param>
        Public Sub New(ByVal pKey As String, ByVal pOverWrite As XCM.clsConst.Enum_OverWrite, ByVal pGenderCd As String, _
                       ByVal pIcd10Cd As String, Optional ByVal pDiseaseNm As String = Nothing)
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()
            dgv012XSP110F010.AutoGenerateColumns = False

            _key = pKey
            ' The caller's overwrite method becomes the combo's initial value when the form loads.
            _overWrite = pOverWrite
            txt006XSP110F010.Text = pIcd10Cd
            ' pDiseaseNm may be Nothing; the box then reads as empty text, so SearchProc adds no
            ' name condition.
            txt008XSP110F010.Text = pDiseaseNm
        End Sub
#End Region

#Region "画面ロード"
        Private Sub XSP110F010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            If Me.DesignMode Then Exit Sub
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "画面ロード Start")
            Try
                '上書き方法 (複数選択では聞かない)
                cmb010XSP110F010.DataSource = XCM.clsConst.getOverWrite()
                cmb010XSP110F010.ValueMember = "OVERWRITE_CD"
                cmb010XSP110F010.DisplayMember = "OVERWRITE_NM"
                ' This must come after ValueMember, so the integer form of _overWrite is matched
                ' against OVERWRITE_CD.
                cmb010XSP110F010.SelectedValue = CInt(_overWrite)
                lbl009XSP110F010.Visible = Not _multiSelect
                cmb010XSP110F010.Visible = Not _multiSelect
                ' With MultiSelect off, at most one row can be selected, so single mode returns
                ' one record.
                dgv012XSP110F010.MultiSelect = _multiSelect

                Call SearchProc()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        Private Sub XSP110F010_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
            ' Focus is set only once the form is shown, so the cursor starts in the ICD10 box.
            txt006XSP110F010.Focus()
        End Sub
#End Region

#Region "ボタン処理"
        ''' <summary>検索ボタン</summary>
        Private Sub btn011XSP110F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn011XSP110F010.Click
            Try
                Call SearchProc()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>選択ボタン・一覧のダブルクリック</summary>
        Private Sub btn003XSP110F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn003XSP110F010.Click
            Try
                Call SelectProc()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        Private Sub dgv012XSP110F010_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgv012XSP110F010.CellDoubleClick
            ' A double click on the header row (row index -1) does not select anything.
            If e.RowIndex < 0 Then Exit Sub
            ' Going through the button reuses its error handling around SelectProc.
            btn003XSP110F010.PerformClick()
        End Sub

        ''' <summary>閉じるボタン</summary>
        Private Sub btn004XSP110F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn004XSP110F010.Click
            Me.Close()
        End Sub
#End Region

#Region "キー押下処理"
        Public Overrides Function F7KeyProc() As Boolean
            btn003XSP110F010.PerformClick()
            Return True
        End Function

        Public Overrides Function F12KeyProc() As Boolean
            btn004XSP110F010.PerformClick()
            Return True
        End Function

        ''' <summary>一覧では選択、検索条件では検索する</summary>
        Public Overrides Function EnterProc() As Boolean
            Dim ctrl As Control = getActiveControl()
            ' Enter in the list acts like F7 and returns its result.
            If ctrl Is dgv012XSP110F010 Then Return F7KeyProc()
            If ctrl Is txt006XSP110F010 OrElse ctrl Is txt008XSP110F010 Then
                Call SearchProc()
                ' Focus moves to the list only when there are hits, so a second Enter then selects
                ' the current row. With no hits, focus stays in the box.
                If dgv012XSP110F010.Rows.Count > 0 Then dgv012XSP110F010.Focus()
                Return True
            End If
            ' Any other control keeps the base class's Enter handling.
            Return MyBase.EnterProc()
        End Function
#End Region

#Region "検索処理"
        ''' <summary>
        ''' 検索条件に合う病名を一覧に表示する
        ''' </summary>
        Public Sub SearchProc()
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "病名検索 Start")

            Dim strIcd10 As String = txt006XSP110F010.Text.Trim()
            Dim strName As String = txt008XSP110F010.Text.Trim()
            ' Conditions are added only for boxes that are not empty. With both boxes empty, every
            ' disease not flagged as hidden is listed.
            Dim sql As String = "SELECT * FROM MTM_DISEASE WHERE (NONDSP_FLG IS NULL OR NONDSP_FLG = 0)"
            ' The ICD10 text is a prefix match, so J45 matches both J45 and J459.
            If strIcd10.Length > 0 Then sql &= " AND ICD10_CD LIKE @ICD10_CD"
            If strName.Length > 0 Then sql &= " AND (DISEASE_NM LIKE @KEYWORD OR DISEASE_KNM LIKE @KEYWORD)"
            sql &= " ORDER BY ICD10_CD, MNG_DIV, MNG_NO"

            Dim dt As DataTable
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                ' Both parameters are always passed, even when their condition was left out of the
                ' SQL.
                dt = clsCom.getTable(db, sql, "@ICD10_CD", strIcd10 & "%", "@KEYWORD", "%" & strName & "%")
            End Using

            dgv012XSP110F010.DataSource = dt
        End Sub

#End Region

#Region "選択処理"
        ''' <summary>
        ''' 選ばれた病名を呼出元へ返して閉じる
        ''' </summary>
        ''' <returns>選ばれた行があった場合 True</returns>
        Public Function SelectProc() As Boolean
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "病名選択 Start")

            '複数選択では選ばれた行を一覧の順に、１件選択では今の行を返す
            Dim rows As New List(Of DataGridViewRow)
            ' Rows are walked in index order and each selected one is picked up, rather than
            ' taking the selection in the order it was made.
            If _multiSelect Then
                For Each row As DataGridViewRow In dgv012XSP110F010.Rows
                    If row.Selected Then rows.Add(row)
                Next
            End If
            ' In single mode, or when no row is selected, the current row is used.
            If rows.Count = 0 AndAlso dgv012XSP110F010.CurrentRow IsNot Nothing Then rows.Add(dgv012XSP110F010.CurrentRow)
            ' An empty list returns False, which leaves the dialog open.
            If rows.Count = 0 Then Return False

            '呼出元へ返す値: 上書き方法, 病名レコード …
            Dim al As New ArrayList
            If _multiSelect Then
                al.Add(Nothing)
            Else
                al.Add(CInt(cmb010XSP110F010.SelectedValue))
            End If
            For Each row As DataGridViewRow In rows
                ' Each chosen row adds one record after element 0, so three chosen rows give a
                ' list of four.
                al.Add(clsCom.getRecFromDataRow(GetType(datMTM_DISEASE_OneRec), DirectCast(row.DataBoundItem, DataRowView).Row))
            Next

            _retValue = al
            _fret = Enum_FormReturn.eOK
            ' Close raises FormClosing, which hands _fret and _retValue to the owner.
            Me.Close()
            Return True
        End Function
#End Region

#Region "画面終了"
        ''' <summary>
        ''' 閉じるとき、呼出元の rcvData へ戻り値と (呼出時のキー, 返す値) を渡す
        ''' </summary>
        Private Sub XSP110F010_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
            Dim frmOwner As XCM.frmBase = TryCast(Me.Owner, XCM.frmBase)
            ' The entry is keyed by the key passed to the constructor.
            If frmOwner IsNot Nothing Then frmOwner.backForm(False, _fret, New DictionaryEntry(_key, _retValue))
        End Sub
#End Region

    End Class

End Namespace
