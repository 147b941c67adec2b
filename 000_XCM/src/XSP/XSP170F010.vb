Imports System.Reflection.MethodBase

Namespace XSP

    ''' <summary>
    ''' （説明）患者番号入力
    ''' </summary>
    ''' <remarks>
    ''' 患者番号を入力させ、基本情報(XTI_BASICINFO)に存在する患者だけを受け付ける。
    ''' 受け付けた場合は呼出元の rcvData に ArrayList {基本情報レコード, 入退院歴番号, 科歴番号, 一覧の表示モード} を返す。
    ''' 入退院歴番号・科歴番号が両方入力された場合、呼出元はそのまま科歴登録画面を開く。
    ''' </remarks>
    Partial Public Class XSP170F010
        Inherits XCM.frmBase

#Region "列挙子定義"
        ''' <summary>起動モード</summary>
        Public Enum Enum_ExeMode
            ''' <summary>登録モードの呼出元から起動(入退院歴番号・科歴番号も入力可)</summary>
            eEntryEntry = 1
            ''' <summary>登録モード以外の呼出元から起動(患者番号のみ)</summary>
            eUpdateEntry = 2
        End Enum
#End Region

#Region "メンバー変数"
        ''' <summary>呼出元へ返す戻り値 (閉じるときに渡す)</summary>
        Private _fret As Enum_FormReturn = Enum_FormReturn.eCancel
        ''' <summary>呼出元へ返す値</summary>
        Private _retValue As Object = Nothing
        ''' <summary>
        ''' Decides in Load whether the two history-number inputs are shown, and in getNumber
        ''' whether their text is read. Until the constructor sets it, the value is eEntryEntry.
        ''' </summary>
        Private _exeMode As Enum_ExeMode = Enum_ExeMode.eEntryEntry
        Private _patientNo As String = Nothing
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="pExeMode">起動モード</param>
        ''' <param name="pPatientNo">初期表示する患者番号(無い場合は Nothing)</param>
        Public Sub New(ByVal pExeMode As Enum_ExeMode, ByVal pPatientNo As String)
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' Both arguments are only stored here. Load applies them to the controls.
            _exeMode = pExeMode
            _patientNo = pPatientNo
        End Sub
#End Region

#Region "画面ロード"
        Private Sub XSP170F010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            If Me.DesignMode Then Exit Sub
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "画面ロード Start")
            Try
                ' When the caller passes Nothing, the patient number box starts empty.
                txt004XSP170F010.Text = _patientNo
                '登録モード以外は患者番号のみ入力
                Dim bKey As Boolean = (_exeMode = Enum_ExeMode.eEntryEntry)
                ' These two labels and two number inputs are hidden together, so only the patient
                ' number remains outside eEntryEntry. For hidden inputs, getNumber returns 0
                ' whatever text they hold.
                lbl005XSP170F010.Visible = bKey
                num006XSP170F010.Visible = bKey
                lbl007XSP170F010.Visible = bKey
                num008XSP170F010.Visible = bKey
            Catch ex As Exception
                ' A failure while filling the form goes to ErrorProc instead of escaping the Load
                ' event.
                ErrorProc(ex, True)
            End Try
        End Sub

        Private Sub XSP170F010_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
            ' Focus is set in Shown, not Load, because a control can take focus only once the form
            ' is visible. Selecting the preset number lets the user type straight over it.
            txt004XSP170F010.Focus()
            txt004XSP170F010.SelectAll()
        End Sub
#End Region

#Region "ボタン処理"
        ''' <summary>実行ボタン</summary>
        Private Sub btn012XSP170F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn012XSP170F010.Click
            Try
                ' Exceptions from ExecProc, such as a failed database read, go to ErrorProc.
                ' ExecProc reaches Close only at its end, so after an exception the form stays
                ' open.
                Call ExecProc()
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>閉じるボタン</summary>
        Private Sub btn013XSP170F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn013XSP170F010.Click
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "閉じるボタン Start")
            ' Closing here leaves _fret as eCancel and _retValue as Nothing. FormClosing still
            ' passes both to the owner.
            Me.Close()
        End Sub
#End Region

#Region "キー押下処理"
        Public Overrides Function F7KeyProc() As Boolean
            ' F7 goes through PerformClick, so it follows the same path as the execute button,
            ' including that handler's error handling.
            btn012XSP170F010.PerformClick()
            Return True
        End Function

        Public Overrides Function F12KeyProc() As Boolean
            btn013XSP170F010.PerformClick()
            Return True
        End Function

        ''' <summary>患者番号の入力欄で Enter が押されたら実行する</summary>
        Public Overrides Function EnterProc() As Boolean
            ' Enter acts like F7 only while the patient number box is active. From any other
            ' control, the base class handles Enter.
            If Me.ActiveControl Is txt004XSP170F010 Then Return F7KeyProc()
            Return MyBase.EnterProc()
        End Function
#End Region

#Region "実行処理"
        ''' <summary>
        ''' 入力された患者番号を確認し、存在すれば呼出元へ返して閉じる
        ''' </summary>
        ''' <returns>受け付けた場合 True</returns>
        Public Function ExecProc() As Boolean
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "実行処理 Start")

            ' Trimming makes a blank-only entry fail the required check. It also keeps surrounding
            ' spaces out of the lookup.
            Dim strPatientNo As String = txt004XSP170F010.Text.Trim()
            Dim recBasic As XCM.datXTI_BASICINFO_PLUS_OneRec

            '患者番号の必須チェック
            If strPatientNo.Length = 0 Then
                ' Returns False with the form still open. _fret and _retValue are left unchanged.
                showMsg("E0001", New String() {"患者番号", Nothing})
                txt004XSP170F010.Focus()
                Return False
            End If

            '基本情報の存在チェック
            Using bas As New XCM.clsXTI_BASICINFO
                ' The lookup object is disposed straight after the one read. A Nothing result
                ' means no patient has this number.
                recBasic = bas.getPatientPlusOneRec(strPatientNo)
            End Using
            ' The text is selected so the user can retype the number at once.
            If recBasic Is Nothing Then
                showMsg("E0004")
                txt004XSP170F010.Focus()
                txt004XSP170F010.SelectAll()
                Return False
            End If

            '呼出元へ返す値: 基本情報, 入退院歴番号, 科歴番号, 一覧の表示モード
            Dim al As New ArrayList
            ' Example: in eEntryEntry, with 3 and 5 entered and the radio button unchecked, the
            ' list becomes {record, 3, 5, eHspCh}. In eUpdateEntry the two numbers are always 0.
            al.Add(recBasic)
            al.Add(getNumber(num006XSP170F010))
            al.Add(getNumber(num008XSP170F010))
            ' Only a checked rdo011 gives eChOnly. Every other state gives eHspCh.
            If rdo011XSP170F010.Checked Then
                al.Add(XCM.clsConst.Enum_XSP170F010_SetUpMode.eChOnly)
            Else
                al.Add(XCM.clsConst.Enum_XSP170F010_SetUpMode.eHspCh)
            End If

            ' Both fields must be set before Close, because FormClosing, raised during Close,
            ' reads them to answer the owner.
            _retValue = al
            _fret = Enum_FormReturn.eOK
            Me.Close()
            Return True
        End Function

        ''' <summary>番号入力欄の値 (未入力・非表示は 0)</summary>
        Private Function getNumber(ByVal num As XCM.BT_Number) As Integer
            ' TryParse leaves iVal at 0 when it fails. So "12" gives 12, while "", "1a" and values
            ' beyond Integer's range give 0.
            Dim iVal As Integer = 0
            If _exeMode = Enum_ExeMode.eEntryEntry Then Integer.TryParse(num.Text, iVal)
            Return iVal
        End Function
#End Region

#Region "画面終了"
        ''' <summary>
        ''' 閉じるとき、呼出元の rcvData へ戻り値と (画面ID, 返す値) を渡す
        ''' </summary>
        Private Sub XSP170F010_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
            ' Only an owner derived from frmBase is notified. Pairing Me.Name with the value lets
            ' the owner tell which screen answered.
            Dim frmOwner As XCM.frmBase = TryCast(Me.Owner, XCM.frmBase)
            ' Runs on every way of closing: the close button, F12, a successful execute or the
            ' window's own close box. A cancel is therefore reported too.
            If frmOwner IsNot Nothing Then frmOwner.backForm(False, _fret, New DictionaryEntry(Me.Name, _retValue))
        End Sub
#End Region

    End Class

End Namespace
