Imports System.Reflection.MethodBase

Namespace XSP

    ''' <summary>
    ''' （説明）患者基本情報
    ''' </summary>
    ''' <remarks>
    ''' 患者の基本情報 (XTI_BASICINFO: 氏名・カナ・性別・生年月日) を表示し、登録モードでは修正を登録する。
    ''' 登録すると呼出元へ eChange を返す。
    ''' </remarks>
    Partial Public Class XSP180F010
        Inherits XCM.frmBase

#Region "メンバー変数"
        ''' <summary>呼出元へ返す戻り値 (閉じるときに渡す)</summary>
        Private _fret As Enum_FormReturn = Enum_FormReturn.eCancel
        ''' <summary>呼出元へ返す値</summary>
        Private _retValue As Object = Nothing
        ''' <summary>
        ''' Only eEntry leaves the fields editable. Load turns every other mode into a read-only
        ''' view.
        ''' </summary>
        Private _exeMode As XSP000F030.Enum_XSP000F030_ExeMode
        ''' <summary>
        ''' Used for the database read in Load when no record is supplied, and as the WHERE key of
        ''' the update. The update does not use the displayed record's PATIENT_NO.
        ''' </summary>
        Private _patientNo As String
        ''' <summary>
        ''' Holds either the record supplied by the caller or the one Load reads. Load fills the
        ''' controls from it.
        ''' </summary>
        Private _basicInfo As XCM.datXTI_BASICINFO_PLUS_OneRec
#End Region

#Region "コンストラクタ"
        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="pExeMode">起動モード</param>
        ''' <param name="pPatientNo">患者番号</param>
        ''' <param name="pBasicInfoRec">表示する基本情報 (Nothing は DB から読む)</param>
        ''' <param name="pNoLoad">True: 画面を開いた後で読み直さない (呼出元の値をそのまま表示)</param>
        Public Sub New(ByVal pExeMode As XSP000F030.Enum_XSP000F030_ExeMode, ByVal pPatientNo As String,
                       ByVal pBasicInfoRec As XCM.datXTI_BASICINFO_PLUS_OneRec, ByVal pNoLoad As Boolean)
            ' この呼び出しは、Windows フォーム デザイナで必要です。
            InitializeComponent()

            ' Only stored here. Load does the database read and fills the controls.
            _exeMode = pExeMode
            _patientNo = pPatientNo
            _basicInfo = pBasicInfoRec
        End Sub
#End Region

#Region "画面ロード"
        Private Sub XSP180F010_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
            If Me.DesignMode Then Exit Sub
            log(XCM.clsSysMst.logLevel.Debug, GetCurrentMethod.Name, "画面ロード Start")
            Try
                ' The database is read only when the caller passed no record.
                If _basicInfo Is Nothing Then
                    Using bas As New XCM.clsXTI_BASICINFO
                        _basicInfo = bas.getPatientPlusOneRec(_patientNo)
                    End Using
                End If
                ' Reached when the read also found nothing. Closing here makes FormClosing report
                ' eCancel to the owner.
                If _basicInfo Is Nothing Then
                    showMsg("E0004")
                    Me.Close()
                    Return
                End If

                '性別の選択肢
                Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                    ' The gender list is bound before SelectedValue is assigned below, so the
                    ' patient's code can be matched against the loaded items.
                    cmb009XSP180F010.DataSource = clsCom.getTable(db, "SELECT GENDER_CD, GENDER_NM FROM XTM_GENDER ORDER BY GENDER_CD")
                End Using
                cmb009XSP180F010.ValueMember = "GENDER_CD"
                cmb009XSP180F010.DisplayMember = "GENDER_NM"

                With _basicInfo
                    lbl004XSP180F010.Text = .PATIENT_NO
                    txt006XSP180F010.Text = .PATIENT_NM
                    txt008XSP180F010.Text = .PATIENT_KNM
                    ' A Nothing gender code is turned into an empty string before it is assigned.
                    cmb009XSP180F010.SelectedValue = If(.GENDER_CD, "")
                    ' A birth date equal to Nothing, the default of the field's type, leaves the
                    ' box empty. Any other date is shown as yyyy/MM/dd, for example 1980/04/01.
                    If .BIRTH_DT <> Nothing Then txt011XSP180F010.Text = .BIRTH_DT.ToString("yyyy/MM/dd")
                End With

                '登録モード以外は表示のみ
                If _exeMode <> XSP000F030.Enum_XSP000F030_ExeMode.eEntry Then
                    Me.Text = "【参照】" & Me.Text
                    ' Hiding the register button also turns off F7, because F7KeyProc checks this
                    ' button's visibility.
                    btn002XSP180F010.Visible = False
                    txt006XSP180F010.ReadOnly = True
                    txt008XSP180F010.ReadOnly = True
                    ' The ComboBox is disabled instead of made read-only, because the WinForms
                    ' ComboBox has no ReadOnly property.
                    cmb009XSP180F010.Enabled = False
                    txt011XSP180F010.ReadOnly = True
                End If
            Catch ex As Exception
                ' After any load failure the form is closed, so a half-filled form is never left
                ' open for editing.
                ErrorProc(ex, True)
                Me.Close()
            End Try
        End Sub
#End Region

#Region "ボタン処理"
        ''' <summary>登録ボタン</summary>
        Private Sub btn002XSP180F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn002XSP180F010.Click
            Try
                ' Only a successful update sets eChange. When validation fails, UpdProc returns
                ' False and the form stays open with _fret unchanged.
                If UpdProc() Then
                    _fret = Enum_FormReturn.eChange
                    Me.Close()
                End If
            Catch ex As Exception
                ErrorProc(ex, True)
            End Try
        End Sub

        ''' <summary>閉じるボタン</summary>
        Private Sub btn003XSP180F010_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btn003XSP180F010.Click
            Me.Close()
        End Sub

        Public Overrides Function F7KeyProc() As Boolean
            ' In read-only mode, returns False without clicking the hidden button.
            If Not btn002XSP180F010.Visible Then Return False
            btn002XSP180F010.PerformClick()
            Return True
        End Function

        Public Overrides Function F12KeyProc() As Boolean
            btn003XSP180F010.PerformClick()
            Return True
        End Function
#End Region

#Region "登録処理"
        ''' <summary>
        ''' 入力を確認して基本情報を更新する
        ''' </summary>
        ''' <returns>更新した場合 True</returns>
        Public Function UpdProc() As Boolean
            ' The name is required. Kana, gender and birth date may be left empty.
            If txt006XSP180F010.Text.Trim().Length = 0 Then
                showMsg("E0001", New String() {"氏名", Nothing})
                txt006XSP180F010.Focus()
                Return False
            End If
            ' The birth date is optional, but if filled it must pass IsDate. For example,
            ' "2001/02/30" is rejected.
            If txt011XSP180F010.Text.Trim().Length > 0 AndAlso Not IsDate(txt011XSP180F010.Text) Then
                showMsg("E0020", New String() {"正しい生年月日を入力", Nothing})
                txt011XSP180F010.Focus()
                Return False
            End If

            ' The number of affected rows is not checked. UpdProc returns True once the statement
            ' runs without an exception.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                db.setSQL("UPDATE XTI_BASICINFO SET PATIENT_NM = @PATIENT_NM, PATIENT_KNM = @PATIENT_KNM, GENDER_CD = @GENDER_CD, BIRTH_DT = @BIRTH_DT" &
                          ", LASTUPDUSER_CD = @LASTUPDUSER_CD, LASTUPD_DT = @LASTUPD_DT WHERE PATIENT_NO = @PATIENT_NO", False)
                ' Every parameter is declared before any value is set.
                db.setParam("@PATIENT_NM", 5)
                db.setParam("@PATIENT_KNM", 5)
                db.setParam("@GENDER_CD", 5)
                db.setParam("@BIRTH_DT", 2)
                db.setParam("@LASTUPDUSER_CD", 5)
                db.setParam("@LASTUPD_DT", 2)
                db.setParam("@PATIENT_NO", 5)
                ' Name and kana are stored trimmed, matching the checks above.
                db.setVal("@PATIENT_NM", txt006XSP180F010.Text.Trim(), True)
                db.setVal("@PATIENT_KNM", txt008XSP180F010.Text.Trim(), True)
                ' The combo's SelectedValue is passed as it is.
                db.setVal("@GENDER_CD", cmb009XSP180F010.SelectedValue, True)
                ' CObj gives both branches of If the type Object, so an empty box passes a real
                ' Nothing. Without it, If would infer Date, and Nothing would become the minimum
                ' date value.
                db.setVal("@BIRTH_DT", If(txt011XSP180F010.Text.Trim().Length = 0, Nothing, CObj(CDate(txt011XSP180F010.Text))), True)
                ' Stamps the update with the login ID and the local time.
                db.setVal("@LASTUPDUSER_CD", XCM.clsSysMst.getLoginId(), False)
                db.setVal("@LASTUPD_DT", DateTime.Now, False)
                ' Uses the patient number given to the constructor.
                db.setVal("@PATIENT_NO", _patientNo, False)
                db.execNonQuery(False)
            End Using
            Return True
        End Function
#End Region

#Region "画面終了"
        ''' <summary>
        ''' 閉じるとき、呼出元の rcvData へ戻り値と (画面ID, 返す値) を渡す
        ''' </summary>
        Private Sub XSP180F010_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
            ' This form never sets _retValue. The owner receives eChange or eCancel paired with
            ' (Me.Name, Nothing).
            Dim frmOwner As XCM.frmBase = TryCast(Me.Owner, XCM.frmBase)
            If frmOwner IsNot Nothing Then frmOwner.backForm(False, _fret, New DictionaryEntry(Me.Name, _retValue))
        End Sub
#End Region

    End Class

End Namespace
