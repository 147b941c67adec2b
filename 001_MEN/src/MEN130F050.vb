#Region "Imports句"

Imports MEN.clsMENCOMMON.DomainGo

#End Region

''' <summary>
''' 生活療養費（標準負担額（食費））_のフォーム
''' </summary>
''' <remarks>生活療養費を表示する共通フォーム</remarks>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN130F050
    Inherits MEN000F030

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region "定数"
    ''' <summary>
    ''' J-MID選択フォーム（XCM020F010）へ遷移するためのキー情報
    ''' </summary>
    Private Const CST_SHOW_XCM020F010_ID As String = "XCM020F010"

    ''' <summary>
    ''' 生活療養費（介護保険給付の給付の額）を表示するフォーム
    ''' </summary>
    Private Const CST_SHOW_MEN130F051_ID As String = "MEN130F051"
#End Region

#Region "変数"
    ''' <summary>
    ''' 入院年月日
    ''' </summary>
    Private pHspDate As String

    ''' <summary>
    ''' 退院年月日
    ''' </summary>
    Private pOutHspDate As String

    ''' <summary>
    ''' 診療科コード
    ''' </summary>
    Private pDeptCode As String

    ''' <summary>
    ''' 入院年度
    ''' </summary>
    Private pModelYear As String

    ''' <summary>
    ''' 子番号
    ''' </summary>
    Private pChildNum As String

    ''' <summary>
    ''' 病棟異動開始年月日
    ''' </summary>
    Private pWardStDate As String

    ''' <summary>
    ''' 病棟異動終了年月日
    ''' </summary>
    Private pWardEdDate As String

    ''' <summary>
    ''' 管理フォームに渡された処理モード（新規、編集、参照）を保持
    ''' </summary>
    ''' <remarks>ボタンの活性、非活性の制御を行う</remarks>
    Private styleMode As clsMENCOMMON.Enum_StyleMode

    ''' <summary>
    ''' 更新フラグ
    ''' </summary>
    Private updFlg As clsMENCOMMON.Enum_UpdFlg

    ''' <summary>
    ''' 保存フラグ
    ''' </summary>
    Private saveFlg As Boolean

    ''' <summary>
    ''' 産科,周産期の場合セットするDPCを保持する
    ''' </summary>
    Private dpcInfo() As String

    ''' <summary>
    ''' 生活療養費
    ''' </summary>
    Private frmMEN130F021 As MEN130F021

    ''' <summary>
    ''' 生活療養費（介護保険給付の給付の額）
    ''' </summary>
    Private frmMEN130F051 As MEN130F051

    ''' <summary>
    ''' 病棟一覧を保持
    ''' </summary>
    Private cmbR1 As String()()

    ''' <summary>
    ''' 病室一覧を保持
    ''' </summary>
    Private cmbR2 As String()()

    ''' <summary>
    ''' 食種一覧を保持
    ''' </summary>
    Private cmbR3 As String()()

    ''' <summary>
    ''' Unlike the String()() lists above, an ArrayList hands back Object, so each item must be cast
    ''' to its real type when read. It is Nothing until assigned, so reading it before then fails.
    ''' </summary>
    Private aryCbRec As ArrayList

    ''' <summary>
    ''' 転入先区分
    ''' </summary>
    Private strHospitalReadmission As String

    ''' <summary>
    ''' 転入先区分のIndex
    ''' </summary>
    Private intHospitalReadmissionIndex As Integer

    ''' <summary>
    ''' 転出先区分
    ''' </summary>
    Private strHospitalWardChange As String

    ''' <summary>
    ''' 転出先区分のIndex
    ''' </summary>
    Private intHospitalWardChangeIndex As Integer

#End Region

End Class
