' Designer-side part of the MEN010F010 form, derived from MEN000F020, that frees designer
' components when the form is disposed. It also declares the state the form works with: two row
' heights for a multi-row grid, the menu IDs of the screens it can open, two report titles, three
' DataTables, one field per child form and two status strings.
Imports XCM.clsComFnc
Imports XCM.clsCG
Imports XCM.clsXCMLoginUser
Imports XCM.clsConst
Imports XCM
Imports XCM.clsXSPReportEntity
Imports XCM.clsReportTheme
Imports XCM.clsReportTheme.clsXSPMeisai

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN010F010
    Inherits MEN000F020

    '*****************************************************************************
    ' 機能：メイン
    '
    ' 備考：
    '*****************************************************************************

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose (disposing True) and only when the
        ' designer created a container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is always disposed, and last, so MEN000F020 cleanup runs after this form's
        ' own.
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region "メンバー変数"

    '*****************************************************************************
    '     定数定義
    '*****************************************************************************
    'マルチロースクロールバー幅分を考慮した行サイズ
    Private Const CST_CH_MULTIROW_HEIGHT_3ROWS As Integer = 174
    ''' <summary>
    ''' 482 − 174 = 308 for seven extra rows, which is 44 per row.
    ''' </summary>
    Private Const CST_CH_MULTIROW_HEIGHT_10ROWS As Integer = 482

    Private Const CST_DISP_HISTORY_NO_CH As String = "歴番号"

    '呼出メニューID
    Private Const CST_SHOW_MEN010F020_ID As String = "MEN010F020"
    ''' <summary>
    ''' Each ID except XCM020F010 names the class of one of the frm fields below.
    ''' </summary>
    Private Const CST_SHOW_MEN010F030_ID As String = "MEN010F030"
    Private Const CST_SHOW_MEN010F040_ID As String = "MEN010F040"
    Private Const CST_SHOW_MEN010F050_ID As String = "MEN010F050"
    Private Const CST_SHOW_MEN010F060_ID As String = "MEN010F060"
    Private Const CST_SHOW_MEN010F070_ID As String = "MEN010F070"
    Private Const CST_SHOW_MEN020F010_ID As String = "MEN020F010"
    Private Const CST_SHOW_MEN030F010_ID As String = "MEN030F010"
    Private Const CST_SHOW_XSP160F010_ID As String = "XSP160F010"
    Private Const CST_SHOW_XSP170F010_ID As String = "XSP170F010"
    Private Const CST_SHOW_XSP180F010_ID As String = "XSP180F010"
    Private Const CST_SHOW_XCM020F010_ID As String = "XCM020F010"

    ''' <summary>
    ''' Titles for the admission/discharge list report and the department-history list report.
    ''' </summary>
    Const CST_HSP_REPORT_TITLE As String = "入退院情報一覧表"
    Const CST_CH_REPORT_TITLE As String = "科歴情報一覧表"

    '**************************************************************************
    '     列挙子定義
    '**************************************************************************

    Private dtHspPatient As DataTable
    ''' <summary>
    ''' All three tables start as Nothing until assigned.
    ''' </summary>
    Private dtChPatient As DataTable
    Private dtChHsp As DataTable

    ''' <summary>
    ''' One field per child form type, each Nothing until an instance is assigned.
    ''' </summary>
    Private frmMEN010F020 As MEN010F020
    Private frmMEN010F030 As MEN010F030
    Private frmMEN010F040 As MEN010F040
    Private frmMEN010F050 As MEN010F050
    Private frmMEN010F060 As MEN010F060
    Private frmMEN010F070 As MEN010F070
    Private frmMEN020F010 As MEN020F010
    Private frmMEN030F010 As MEN030F010

    Private frmXSP160F010 As XSP.XSP160F010
    Private frmXSP170F010 As XSP.XSP170F010
    Private frmXSP180F010 As XSP.XSP180F010

    ''' <summary>
    ''' Both status strings start as Nothing until assigned.
    ''' </summary>
    Private strCnrRegStatusPlan As String
    Private strCnrRegStatusFinish As String

#End Region

End Class
