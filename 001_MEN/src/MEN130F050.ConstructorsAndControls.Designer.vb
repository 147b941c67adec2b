Partial Class MEN130F050
    Inherits MEN000F030

    Private WithEvents lbl072MEN130F050 As System.Windows.Forms.Label
    Private WithEvents lbl071MEN130F050 As System.Windows.Forms.Label
    Private WithEvents lbl077MEN130F050 As System.Windows.Forms.Label
    Private WithEvents lbl075MEN130F050 As System.Windows.Forms.Label
    Private WithEvents cmb076MEN130F050 As XCM.BT_MultiComboBox
    Private WithEvents txt068MEN130F050 As XCM.BT_TextBox
    Private WithEvents lbl065MEN130F050 As System.Windows.Forms.Label
    Private WithEvents lbl067MEN130F050 As System.Windows.Forms.Label
    Private WithEvents txt066MEN130F050 As XCM.BT_TextBox
    Private WithEvents lbl080MEN130F050 As System.Windows.Forms.Label
    Private WithEvents lbl078MEN130F050 As System.Windows.Forms.Label
    Private WithEvents cmb079MEN130F050 As XCM.BT_MultiComboBox
    Private WithEvents rct148MEN130F040 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents lbl007MEN130F050 As System.Windows.Forms.Label
    Private WithEvents txt098MEN130F050 As XCM.BT_TextBox
    Private WithEvents lbl097MEN130F050 As System.Windows.Forms.Label
    Friend WithEvents btn108MEN130F050 As System.Windows.Forms.Button
    Private WithEvents cmb005MEN130F040 As XCM.BT_MultiComboBox
    Private WithEvents txt040MEN130F050 As XCM.BT_TextBox
    Private WithEvents tpg003MEN130F040 As System.Windows.Forms.TabPage
    Private WithEvents lbl152MEN130F050 As System.Windows.Forms.Label
    Private WithEvents lbl150MEN130F050 As System.Windows.Forms.Label
    Private WithEvents lbl143MEN130F050 As System.Windows.Forms.Label
    Private WithEvents lbl141MEN130F050 As System.Windows.Forms.Label
    Private WithEvents lbl004MEN140F050 As System.Windows.Forms.Label
    Friend WithEvents sct178MEN130F050 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents lin167MEN130F050 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents rct176MEN130F050 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents lbl146MEN130F050 As System.Windows.Forms.Label
    Private WithEvents cmb145MEN130F050 As XCM.BT_MultiComboBox
    Private WithEvents lbl144MEN130F050 As System.Windows.Forms.Label
    Private WithEvents lin168MEN130F050 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lbl149MEN130F050 As System.Windows.Forms.Label
    Private WithEvents cmb148MEN130F050 As XCM.BT_MultiComboBox
    Private WithEvents lbl147MEN130F050 As System.Windows.Forms.Label
    Private WithEvents lin169MEN130F050 As Microsoft.VisualBasic.PowerPacks.LineShape
    Friend WithEvents tpg004MEN130F040 As System.Windows.Forms.TabPage
    Private WithEvents dte158MEN130F010 As XCM.BT_Date
    Private WithEvents lbl156MEN130F050 As System.Windows.Forms.Label
    Private WithEvents cmb155MEN130F050 As XCM.BT_MultiComboBox
    Private WithEvents lbl154MEN130F050 As System.Windows.Forms.Label
    Private WithEvents lbl153MEN130F050 As System.Windows.Forms.Label
    Friend WithEvents sct179MEN130F050 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents lin171MEN130F050 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin170MEN130F050 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents rct177MEN130F050 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents lbl157MEN130F050 As System.Windows.Forms.Label
    Private WithEvents lbl159MEN130F050 As System.Windows.Forms.Label
    Private WithEvents dte160MEN130F010 As XCM.BT_Date
    Private WithEvents lbl083MEN130F050 As System.Windows.Forms.Label
    Private WithEvents num112MEN110F050 As XCM.BT_Number
    Private WithEvents cmb100MEN130F050 As XCM.BT_MultiComboBox
    Private WithEvents cmb087MEN130F050 As XCM.BT_MultiComboBox
    Private WithEvents txt123MEN130F050 As XCM.BT_TextBox
    Private WithEvents txt125MEN130F050 As XCM.BT_TextBox
    Private WithEvents cmb142MEN130F050 As XCM.BT_MultiComboBox
    Private WithEvents cmb151MEN130F050 As XCM.BT_MultiComboBox
    Private WithEvents lin173MEN130F050 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin172MEN130F050 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin175MEN130F050 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin174MEN130F050 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents btn166MEN130F050 As System.Windows.Forms.Button

    Public Sub New(ByVal execMode As MEN000F010.Enum_ExeMode, ByVal inPatientNo As String, ByVal historyNo As Integer, ByVal hspDate As String, ByVal outHspDate As String, ByVal deptCode As String, ByVal modelYear As String)
        updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
        saveFlg = False
        dpcInfo = New String(99) {}
        frmMEN130F021 = Nothing
        frmMEN130F051 = Nothing
        aryCbRec = Nothing
        strHospitalReadmission = Nothing
        intHospitalReadmissionIndex = 0
        strHospitalWardChange = Nothing
        intHospitalWardChangeIndex = 0
        InitializeComponent()
        ExeMode = execMode
        PatientNo = inPatientNo
        HspHistoryNo = historyNo
        pHspDate = hspDate
        pOutHspDate = outHspDate
        pDeptCode = deptCode
        pModelYear = Mid(modelYear, 1, 4)
        If modelYear.Length > 4 Then
            pChildNum = Mid(modelYear, 5, 3)
            If pChildNum = "00A" Then
                DirectCast(Me, Form).Text = "DPC2014登録Ａ"
                Title = "D P C 2 0 1 4 登 録 Ａ"
            ElseIf pChildNum = "00B" Then
                DirectCast(Me, Form).Text = "DPC2014登録Ｂ"
                Title = "D P C 2 0 1 4 登 録 Ｂ"
            Else
                Title = "D P C 2 0 1 4 登 録"
            End If
        Else
            pChildNum = "000"
            Title = "D P C 2 0 1 4 登 録"
        End If
        styleMode = clsMENCOMMON.Enum_StyleMode.eParent
        ClosingSkip = True
    End Sub

    Public Sub New(ByVal execMode As MEN000F010.Enum_ExeMode, ByVal inPatientNo As String, ByVal historyNo As Integer, ByVal hspDate As String, ByVal outHspDate As String, ByVal deptCode As String, ByVal modelYear As String, ByVal childNum As Integer, ByVal wardStDate As String, ByVal wardEdDate As String)
        updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
        saveFlg = False
        dpcInfo = New String(99) {}
        frmMEN130F021 = Nothing
        frmMEN130F051 = Nothing
        aryCbRec = Nothing
        strHospitalReadmission = Nothing
        intHospitalReadmissionIndex = 0
        strHospitalWardChange = Nothing
        intHospitalWardChangeIndex = 0
        InitializeComponent()
        ExeMode = execMode
        PatientNo = inPatientNo
        HspHistoryNo = historyNo
        pHspDate = hspDate
        pOutHspDate = outHspDate
        pDeptCode = deptCode
        pModelYear = modelYear
        pChildNum = Format(childNum, "000")
        pWardStDate = wardStDate
        pWardEdDate = wardEdDate
        DirectCast(Me, Form).Text = "DPC2014子登録"
        Title = "D P C 2 0 1 4 子 登 録"
        styleMode = clsMENCOMMON.Enum_StyleMode.eChild
        ClosingSkip = True
    End Sub

    Private Sub btn166MEN130F050_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btn166MEN130F050.Click
        log(XCM.clsSysMst.logLevel.Info, "btn166MEN130F050_Click", "病名・手術ボタン押下時 START")
        Try
            frmMEN130F051 = Nothing
            frmMEN130F051 = New MEN130F051(ExeMode, PatientNo, HspHistoryNo, pHspDate, pOutHspDate, HspRec.DEPT_CD, pModelYear, pChildNum)
            nextForm(frmMEN130F051)
        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub

    Private Sub MEN130F050_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        log(XCM.clsSysMst.logLevel.Info, "MEN130F050_FormClosing", "画面終了時 Start")
        Try
            If LoadError OrElse e.Cancel Then
                Exit Sub
            End If
            ClosingProc()
        Catch ex As Exception
            e.Cancel = True
            ErrorProc(ex, True)
        Finally
            ClosedProc(e.Cancel)
        End Try
    End Sub
End Class
