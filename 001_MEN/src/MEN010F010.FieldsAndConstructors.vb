' Partial definition of the MEN010F010 form, built on MEN000F020, holding its control fields,
' run-state fields, constructors and close handler. The parameterless constructor builds the
' controls. The other two constructors chain to it, record a patient number and then a
' hospitalization history number and ChNo, and mark the form as opened from another screen. On
' closing, the handler gathers the radio buttons, the check box and the setup mode as name/value
' pairs and saves them with SaveLastValue. It then always passes the final cancel state to
' ClosedProc.
Option Explicit On
Option Strict On

Imports XCM.clsConst
Imports XCM.clsSysMst
Imports XCM.clsCtl
Imports XCM.clsCom
Imports XCM.ControlSearch
Imports XCM.clsReg
Imports XCM.clsDb
Imports XSP.clsDB
Imports MRP.clsDB

Partial Public Class MEN010F010
    Inherits MEN000F020

#Region " コントロール定義 "

    ''' <summary>
    ''' WithEvents lets methods of this class attach to these controls' events through Handles
    ''' clauses, and Protected exposes the controls to derived forms.
    ''' </summary>
    Protected WithEvents grp001MEN010F010 As System.Windows.Forms.GroupBox
    Protected WithEvents btn002MEN010F010 As System.Windows.Forms.Button
    Protected WithEvents btn003MEN010F010 As System.Windows.Forms.Button
    Protected WithEvents grp004MEN010F010 As System.Windows.Forms.GroupBox
    Protected WithEvents btn005MEN010F010 As System.Windows.Forms.Button
    Protected WithEvents btn006MEN010F010 As System.Windows.Forms.Button
    Protected WithEvents lbl007MEN010F010 As System.Windows.Forms.Label
    Protected WithEvents grp008MEN010F010 As System.Windows.Forms.GroupBox
    Protected WithEvents rdo009MEN010F010 As System.Windows.Forms.RadioButton
    Protected WithEvents rdo010MEN010F010 As System.Windows.Forms.RadioButton
    Protected WithEvents scp011MEN010F010 As System.Windows.Forms.SplitContainer
    Protected WithEvents lbl012MEN010F010 As System.Windows.Forms.Label
    Protected WithEvents btn013MEN010F010 As System.Windows.Forms.Button
    Protected WithEvents btn014MEN010F010 As System.Windows.Forms.Button
    Protected WithEvents chk015MEN010F010 As System.Windows.Forms.CheckBox
    Protected WithEvents btn016MEN010F010 As System.Windows.Forms.Button
    Protected WithEvents mlr017MEN010F010 As XCM.BT_MultiRow
    Protected WithEvents lbl018MEN010F010 As System.Windows.Forms.Label
    Protected WithEvents btn019MEN010F010 As System.Windows.Forms.Button
    Protected WithEvents btn020MEN010F010 As System.Windows.Forms.Button
    Protected WithEvents btn021MEN010F010 As System.Windows.Forms.Button
    Protected WithEvents btn022MEN010F010 As System.Windows.Forms.Button
    Protected WithEvents btn023MEN010F010 As System.Windows.Forms.Button
    Protected WithEvents btn024MEN010F010 As System.Windows.Forms.Button
    Protected WithEvents mlr025MEN010F010 As XCM.BT_MultiRow
    Protected WithEvents lbl026MEN010F010 As System.Windows.Forms.Label
    Protected WithEvents lbl027MEN010F010 As System.Windows.Forms.Label

#End Region

#Region " 定数宣言 "

#End Region

#Region " 変数定義 "

    ''' <summary>排他処理フラグ</summary>
    Private pbExclusive As Boolean = True
    ''' <summary>実行モード</summary>
    Private eRunMode As Enum_RunMode = Enum_RunMode.eFromMenu
    ''' <summary>
    ''' セットアップ モード
    ''' </summary>
    Private eSetUpMode As Enum_XSP170F010_SetUpMode = Enum_XSP170F010_SetUpMode.eWIP
    ''' <summary>がん集計表示判定フラグ</summary>
    Private flgDispCancer As Boolean = True

#End Region

#Region " コンストラクタ "

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' コンストラクタ（他画面からの起動）
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    Public Sub New(ByVal pPatientNo As String)
        ' Me.New() must be the first statement, so InitializeComponent runs before the run mode
        ' and patient number are set.
        Me.New()
        eRunMode = Enum_RunMode.eFromOther
        PatientNo = pPatientNo
    End Sub

    ''' <summary>
    ''' コンストラクタ（他画面からの起動）
    ''' </summary>
    ''' <param name="pPatientNo">患者番号</param>
    ''' <param name="pHspHistoryNo">入院歴番号</param>
    ''' <param name="pChNo">番号</param>
    Public Sub New(ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, ByVal pChNo As Integer)
        ' Chaining through the single-argument constructor sets the patient number and switches
        ' the run mode to eFromOther before the two numbers are stored.
        Me.New(pPatientNo)
        HspHistoryNo = pHspHistoryNo
        ChNo = pChNo
    End Sub

#End Region

#Region " イベント "

    ''' <summary>
    ''' 画面終了時
    ''' </summary>
    Private Sub MEN010F010_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(logLevel.Info, "MEN010F010_FormClosing", "画面終了時 Start")

        Dim alLastValue As ArrayList = Nothing
        Dim strValue As String = Nothing

        Try
            Try
                Try
                    ' Exit Sub here still runs every Finally block below. After a load error, the
                    ' exclusive-status cleanup can therefore still run, and ClosedProc is still
                    ' called.
                    If LoadError OrElse e.Cancel Then
                        Exit Sub
                    End If

                    alLastValue = New ArrayList

                    ' The radio states are saved only while their group box is visible. Each is
                    ' stored as -1 when checked and 0 otherwise, -1 being the value VB gives
                    ' CInt(True).
                    If grp008MEN010F010.Visible Then
                        With rdo009MEN010F010
                            If .Checked Then
                                strValue = CStr(-1)
                            Else
                                strValue = CStr(0)
                            End If
                            alLastValue.Add(New DictionaryEntry(.Name, strValue.ToString))
                        End With
                        With rdo010MEN010F010
                            If .Checked Then
                                strValue = CStr(-1)
                            Else
                                strValue = CStr(0)
                            End If
                            alLastValue.Add(New DictionaryEntry(.Name, strValue.ToString))
                        End With
                    End If

                    ' The check box follows the same -1/0 scheme but depends on its own
                    ' visibility, not on a group box.
                    With chk015MEN010F010
                        If .Visible Then
                            If .Checked Then
                                strValue = CStr(-1)
                            Else
                                strValue = CStr(0)
                            End If
                            alLastValue.Add(New DictionaryEntry(.Name, strValue.ToString))
                        End If
                    End With

                    ' CStr on the enum gives its underlying number. That number is stored under
                    ' the split container's name on every save, whatever is visible.
                    strValue = CStr(eSetUpMode)
                    alLastValue.Add(New DictionaryEntry(scp011MEN010F010.Name, strValue.ToString))

                    SaveLastValue(alLastValue, Nothing, True)

                    Exit Sub
                Catch ex As Exception
                    ' Marking the close as cancelled before rethrowing keeps the form open. It
                    ' also makes the Finally below skip delStartStatus.
                    e.Cancel = True
                    Throw
                Finally
                    ' Select Case True takes the first true case. delStartStatus therefore runs
                    ' only when pbExclusive is False and the close was not cancelled, and the flag
                    ' is then reset to True.
                    Select Case True
                        Case pbExclusive
                        Case e.Cancel
                        Case Else
                            delStartStatus()
                            pbExclusive = True
                    End Select
                    alLastValue = Nothing
                End Try
            Catch ex As Exception
                ' Errors rethrown from the inner block land here, set Cancel again and are passed
                ' to ErrorProc with True.
                e.Cancel = True
                ErrorProc(ex, True)
            End Try
        Finally
            ' This runs on every path, whether normal, early exit or error, and receives whatever
            ' cancel state the steps above left.
            ClosedProc(e.Cancel)
        End Try
    End Sub

#End Region

End Class
