' Holds, for a form class derived from MEN000F030, the screen ID of the facility daily report
' screen and private state for the form: period dates, department code, birth date, receipt
' number, ward transfer dates, display style mode and the admission-date change popup.
Imports MRP
Imports MRP.MRPEBC
Imports MRP.MRPUTL
Imports XCM
Imports XCM.XCMEBC
Imports XCM.XCMG
Imports XMS
Imports XMS.XMSG
Imports XSP

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN130F020
    Inherits MEN000F030

    ''' <summary>
    ''' Follows the form designer's pattern of a container for the components the form owns.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#Region "定数定義"

    '■画面操作を強制的に除外とするボタン(ナビゲーションボタンでない)

    '施設日報登録(XCM020F010)ID
    Private Const CST_SHOW_XCM020F010_ID As String = "XCM020F010"

#End Region

#Region "メンバー変数定義"

    '実施開始日
    Private pHspDate As String
    '実施終了日
    Private pOutHspDate As String
    '診療科コード
    Private pDeptCode As String
    '生年月日
    Private pModelYear As String
    '保険レセプト番号
    Private pChildNum As String
    '病棟への転出日
    Private pWardStDate As String
    '病棟からの転入日
    Private pWardEdDate As String

    Private styleMode As clsMENCOMMON.Enum_StyleMode

    '上段部の情報

    ''' <summary>
    ''' 入院年月日変更POP画面
    ''' </summary>
    ''' <remarks></remarks>
    Private frmMEN130F021 As MEN130F021

#End Region

End Class
