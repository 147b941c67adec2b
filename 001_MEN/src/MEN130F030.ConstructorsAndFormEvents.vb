' Code-behind for a form derived from MEN000F030. It records patient and hospital-stay values
' passed to one of two constructors, one for parent style and one for child style. Load colours
' the labels, fills the header and combo boxes, clears dpcInfo, refills it through getDPCInfo and
' sets updFlg from the returned count. Shown selects the first tab, shows ward dates in child
' style, and in entry mode fills empty height and weight boxes from HspRec. FormClosing runs
' ClosingProc unless the close is skipped, and ClosedProc runs in its Finally block whether the
' close is skipped, succeeds or fails.
#Region " Imports "
Imports XSP
Imports XMS
Imports XCM
Imports BCP
#End Region


Partial Public Class MEN130F030
    Inherits MEN000F030

    ''' <summary>
    ''' These controls are declared WithEvents so that Handles clauses in this class can attach to
    ''' their events.
    ''' </summary>
    Private WithEvents txt077MEN130F030 As XCM.BT_TextBox
    Private WithEvents lbl078MEN130F030 As System.Windows.Forms.Label
    Private WithEvents txt079MEN130F030 As XCM.BT_TextBox
    Private WithEvents lbl080MEN130F030 As System.Windows.Forms.Label
    Private WithEvents lbl082MEN130F030 As System.Windows.Forms.Label
    Private WithEvents num083MEN130F030 As XCM.BT_Number
    Private WithEvents lbl084MEN130F030 As System.Windows.Forms.Label
    Private WithEvents txt085MEN130F030 As XCM.BT_TextBox
    Private WithEvents lbl086MEN130F030 As System.Windows.Forms.Label
    Private WithEvents txt087MEN130F030 As XCM.BT_TextBox
    Private WithEvents lbl088MEN130F030 As System.Windows.Forms.Label
    Private WithEvents num089MEN130F030 As XCM.BT_Number
    Private WithEvents lbl090MEN130F030 As System.Windows.Forms.Label
    Private WithEvents cmb091MEN130F030 As XCM.BT_MultiComboBox
    Private WithEvents lbl092MEN130F030 As System.Windows.Forms.Label
    Private WithEvents lbl093MEN130F030 As System.Windows.Forms.Label
    Private WithEvents num094MEN130F030 As XCM.BT_Number
    Private WithEvents lbl095MEN130F030 As System.Windows.Forms.Label
    Private WithEvents lbl096MEN130F030 As System.Windows.Forms.Label
    Private WithEvents num097MEN130F030 As XCM.BT_Number
    Private WithEvents lbl098MEN130F030 As System.Windows.Forms.Label
    Private WithEvents lbl099MEN130F030 As System.Windows.Forms.Label
    Private WithEvents num100MEN130F030 As XCM.BT_Number
    Private WithEvents lbl101MEN130F030 As System.Windows.Forms.Label
    Private WithEvents txt102MEN130F030 As XCM.BT_TextBox
    Private WithEvents lbl103MEN130F030 As System.Windows.Forms.Label
    Private WithEvents cmb104MEN130F030 As XCM.BT_MultiComboBox
    Private WithEvents lbl105MEN130F030 As System.Windows.Forms.Label
    Private WithEvents lbl106MEN130F030 As System.Windows.Forms.Label
    Private WithEvents cmb107MEN130F030 As XCM.BT_MultiComboBox
    Private WithEvents lbl108MEN130F030 As System.Windows.Forms.Label
    Private WithEvents rct109MEN130F030 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents lin110MEN130F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin111MEN130F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin112MEN130F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin113MEN130F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin114MEN130F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin115MEN130F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin116MEN130F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents rct117MEN130F030 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Private WithEvents lin118MEN130F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin119MEN130F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin120MEN130F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin121MEN130F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin122MEN130F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin123MEN130F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents lin124MEN130F030 As Microsoft.VisualBasic.PowerPacks.LineShape
    Private WithEvents spc125MEN130F030 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents spc126MEN130F030 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Private WithEvents txt081MEN130F030 As XCM.BT_TextBox

#Region " Var. "
    ''' <summary>
    ''' Control names passed as the exclusion argument to clsMENCOMMON.setAllItemVisible during
    ''' Load. They are plain name strings, not control references.
    ''' </summary>
    Private RULED_OUT_CTRL() As String = {"lbl003MEN130F030", "lbl017MEN130F030", "lbl018MEN130F030"}
    ''' <summary>
    ''' Load overwrites this value: eInit when getDPCInfo returns a positive count, otherwise
    ''' eEmpty.
    ''' </summary>
    Private updFlg As clsMENCOMMON.Enum_UpdFlg = clsMENCOMMON.Enum_UpdFlg.eInit
    Private saveFlg As Boolean = False
    ''' <summary>
    ''' Holds 100 elements, indexed 0 to 99. Load resets each element to String.Empty before
    ''' getDPCInfo runs.
    ''' </summary>
    Private dpcInfo(99) As String
#End Region

#Region " Constructor "
    ''' <summary>
    ''' Parent-style constructor. It sets no ward start or end dates, and Shown does not read them
    ''' in parent style.
    ''' </summary>
    Public Sub New(ByVal execMode As Enum_ExeMode, _
                   ByVal patientNo As String, ByVal historyNo As Integer, _
                   ByVal hspDate As String, ByVal outHspDate As String, _
                   ByVal deptCode As String, ByVal modelYear As String)

        InitializeComponent()

        Me.ExeMode = execMode
        Me.PatientNo = patientNo
        Me.HspHistoryNo = historyNo
        Me.pHspDate = hspDate
        Me.pOutHspDate = outHspDate
        Me.pDeptCode = deptCode
        Me.pModelYear = modelYear
        ' Fixed at "000", the same three-digit width that the child constructor produces with
        ' Format.
        Me.pChildNum = "000"
        Me.styleMode = clsMENCOMMON.Enum_StyleMode.eParent
        Me.ClosingSkip = True
    End Sub
    ''' <summary>
    ''' Child-style constructor. It also takes a child number and ward start and end dates.
    ''' </summary>
    Public Sub New(ByVal execMode As Enum_ExeMode, _
                   ByVal patientNo As String, ByVal historyNo As Integer, _
                   ByVal hspDate As String, ByVal outHspDate As String, _
                   ByVal deptCode As String, ByVal modelYear As String, _
                   ByVal childNum As Integer, ByVal wardStDate As String, ByVal wardEdDate As String)

        InitializeComponent()

        Me.ExeMode = execMode
        Me.PatientNo = patientNo
        Me.HspHistoryNo = historyNo
        Me.pHspDate = hspDate
        Me.pOutHspDate = outHspDate
        Me.pDeptCode = deptCode
        Me.pModelYear = modelYear
        ' Zero-pads to at least three digits: 5 becomes "005" and 42 becomes "042". A value above
        ' 999 keeps all its digits, so 1234 becomes "1234".
        Me.pChildNum = Format(childNum, "000")
        ' Both ward dates are read in Shown, formatted through getDateFormat and written into the
        ' header labels.
        Me.pWardStDate = wardStDate
        Me.pWardEdDate = wardEdDate
        Me.styleMode = clsMENCOMMON.Enum_StyleMode.eChild
        Me.ClosingSkip = True
    End Sub
#End Region

#Region " Form イベント群 "
    ''' <summary>
    ''' 画面終了時イベント
    ''' </summary>
    '''<param name="sender">呼び出し元オブジェクト。ここにオブジェクトの参照渡し</param>
    '''<param name="e">Eventオブジェクト引数</param>
    Private Sub MEN130F030_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        log(clsSysMst.logLevel.Info, "MEN130F030_FormClosing", "画面終了時イベント Start")

        Try
            ' 画面の終了をスキップする場合
            If LoadError OrElse e.Cancel Then
                Exit Sub
            End If

            ClosingProc()
        Catch ex As Exception
            ' An exception keeps the form open by setting Cancel before the error is reported.
            e.Cancel = True
            ErrorProc(ex, True)
        Finally
            ' Runs on every path after the log call, including the early Exit Sub, and receives
            ' the final Cancel value.
            ClosedProc(e.Cancel)
        End Try
    End Sub

    ''' <summary>
    ''' 画面ロード時イベント
    ''' </summary>
    '''<param name="sender">呼び出し元オブジェクト。ここにオブジェクトの参照渡し</param>
    '''<param name="e">Eventオブジェクト引数</param>
    Private Sub MEN130F030_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim irtn As Integer     ' 処理結果

        '画面デザイン
        If Me.DesignMode OrElse LoadError Then
            Exit Sub
        End If

        log(clsSysMst.logLevel.Info, "MEN130F030_Load", "画面ロード時イベント Start")

        Try
            'ボタン設定
            setButtonBMP(btn030MEN130F030, clsBmp.Enum_BmpType.eIns)        '4.21.0 訂正、改削対応
            setButtonBMP(btn034MEN130F030, clsBmp.Enum_BmpType.eIns)        '4.21.0 訂正、改削対応

            'ラベルの項目必須色を設定(4.15.0)
            lbl019MEN130F030.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl027MEN130F030.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl031MEN130F030.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl035MEN130F030.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl037MEN130F030.ForeColor = clsConst.CST_REQUIRED_COLOR
            btn041MEN130F030.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl103MEN130F030.ForeColor = clsConst.CST_REQUIRED_COLOR
            lbl106MEN130F030.ForeColor = clsConst.CST_REQUIRED_COLOR

            'ラベルの項目任意色を設定(4.15.0)
            lbl004MEN130F030.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
            lbl007MEN130F030.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
            lbl010MEN130F030.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
            lbl013MEN130F030.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR
            lbl088MEN130F030.ForeColor = clsConst.CST_OPTIONAL_REQUIRED_COLOR

            '非表示項目のデータ削除
            clsMENCOMMON.setAllItemVisible(tpg016MEN130F030, False, RULED_OUT_CTRL)

            'ヘッダーコントロールへの項目設定
            irtn = setItemInfo()
            If irtn <= 0 Then
                showMsg("E0004")
                Call EndProc4Load()
                Exit Sub
            End If

            ' Reference mode hides the action buttons and turns off input across the whole tab
            ' control.
            If ExeMode = Enum_ExeMode.eReference Then
                btn015MEN000F010.Visible = False

                btn030MEN130F030.Visible = False
                btn034MEN130F030.Visible = False

                clsMENCOMMON.setAllItemCanInput(tab001MEN130F030, False)
            End If
            If styleMode = clsMENCOMMON.Enum_StyleMode.eParent Then
                '親画面の時はタブページは一つ
                tab001MEN130F030.TabPages.RemoveAt(0)
            End If

            F10TabControl = tab001MEN130F030        'このタブコントロールより、F10メニュー表示

            'コンボボックス初期化
            Call setComboBoxInit()

            '値を初期化する。
            '値設定時にテキストチェックイベントが動作するため
            For i As Integer = 0 To dpcInfo.GetUpperBound(0)
                dpcInfo(i) = String.Empty
            Next

            Dim dpcCount As Integer = getDPCInfo()

            ' Runs after getDPCInfo, so element 0 is forced to "0" whatever value was loaded for
            ' it. The two related input controls are also disabled.
            If IsWoman = False Then
                dpcInfo(0) = "0"
                cmb020MEN130F030.Enabled = False
                num089MEN130F030.Enabled = False
            End If
            If IsDeath Then
                txt040MEN130F030.Enabled = False
            End If

            ' Example: a count of 3 gives eInit, while a count of 0 or less gives eEmpty.
            If dpcCount > 0 Then
                updFlg = clsMENCOMMON.Enum_UpdFlg.eInit
            Else
                updFlg = clsMENCOMMON.Enum_UpdFlg.eEmpty
            End If
        Catch ex As Exception
            ' Any failure during setup is reported and then passed to EndProc4Load, the same call
            ' used for a failed setItemInfo.
            ErrorProc(ex, True)
            Call EndProc4Load()
        End Try
    End Sub

    ''' <summary>
    ''' 画面オープン後イベント
    ''' </summary>
    '''<param name="sender">呼び出し元オブジェクト。ここにオブジェクトの参照渡し</param>
    '''<param name="e">Eventオブジェクト引数</param>
    Private Sub MEN130F030_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        '画面デザイン
        If Me.DesignMode OrElse LoadError Then
            Exit Sub
        End If

        log(clsSysMst.logLevel.Info, "MEN130F030_Shown", "画面オープン時イベント Start")

        ' This instance is used only to format the ward dates and is released in Finally.
        Dim blg As New clsMENCOMMON

        Try
            ' Both styles select the first tab. Only child style relabels the header date labels
            ' to show the ward start and end dates.
            Select Case Me.styleMode
                Case clsMENCOMMON.Enum_StyleMode.eParent
                    tab001MEN130F030.SelectedIndex = 0
                Case clsMENCOMMON.Enum_StyleMode.eChild
                    tab001MEN130F030.SelectedIndex = 0
                    lbl008MEN000F030.Text = "病棟開始日"
                    lbl009MEN000F030.Text = blg.getDateFormat(Me.pWardStDate)
                    lbl011MEN000F030.Text = "病棟終了日"
                    lbl012MEN000F030.Text = blg.getDateFormat(Me.pWardEdDate)
            End Select
            repaint()

            ' Applies only in entry mode. Each box is filled only when it is still empty after
            ' Load, so values already present are kept.
            If ExeMode = Enum_ExeMode.eEntry Then
                '新規入力である場合
                '身長、体重は基本情報をセットする。
                If String.IsNullOrEmpty(num028MEN130F030.Text) Then
                    num028MEN130F030.Text = HspRec.STATURE
                End If

                If String.IsNullOrEmpty(num032MEN130F030.Text) Then
                    num032MEN130F030.Text = HspRec.WEIGHT
                End If
            End If
        Catch ex As Exception
            ErrorProc(ex, True)
            ' On error, the failure is reported and then passed to EndProc4Shown.
            Call EndProc4Shown()
        Finally
            blg = Nothing
        End Try
    End Sub
#End Region

#Region " ボタンイベント群 "

    ''' <summary>
    ''' 身長複写
    ''' </summary>
    Private Sub btn030MEN130F030_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn030MEN130F030.Click

        ' Copies the stature value from HspRec into the height box.
        log(clsSysMst.logLevel.Info, "btn030MEN130F030_Click", "身長複写クリックイベント Start")

        Try
            ' Unlike Shown, a Yes answer overwrites the height box even when it already holds a
            ' value. A No answer leaves it unchanged.
            If confMsg("Q0005", "直近の入退院歴から身長を取得", Nothing) = MsgBoxResult.Yes Then
                num028MEN130F030.Text = HspRec.STATURE
            End If
            ' Focus moves to the height box whatever the answer.
            num028MEN130F030.Focus()

        Catch ex As Exception
            ErrorProc(ex, True)
        End Try
    End Sub
#End Region

End Class
