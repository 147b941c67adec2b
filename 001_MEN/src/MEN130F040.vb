' Designer-side part of a form derived from MEN000F030: it releases the form's component container
' on disposal and declares the constant and private state its other parts share. That state covers
' date, department, model-year and child-number strings, a screen style mode, a MEN130F021 form
' reference, a list held for start-up combo box changes, and two key strings.
Option Explicit On

Imports XCM.clsComFnc
Imports XCM.clsCtrlHighlight
Imports XCM.clsKeyControl

Imports MEN.frmMEN000F030
Imports MEN.clsMENCOMMON
Imports MEN.clsMENCOMMON.Enum_SaveMode
Imports MEN.clsMENCOMMON.Enum_ScreenNum
Imports MEN.clsMENCOMMON.Enum_DataNum
Imports MEN.clsMENDLPORMB

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN130F040
    Inherits MEN.MEN000F030

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' Components are released only on an explicit Dispose (disposing True), not from
            ' finalization, and only when the container exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The same flag is forwarded so the base class disposes in the matching mode.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region "定数定義"


    ''' <summary>モニタ表示用画面項目</summary>
    Private Const CST_SHOW_XCM020F010_ID As String = "XCM020F010"

#End Region


#Region "変数定義"

    ''' <summary>recHspDate</summary>
    Private pHspDate As String

    ''' <summary>recOutHspDate</summary>
    Private pOutHspDate As String

    ''' <summary>recDeptCode</summary>
    Private pDeptCode As String

    ''' <summary>recModelType</summary>
    Private pModelYear As String

    ''' <summary>recChildNum</summary>
    Private pChildNum As String

    ''' <summary>入院年月日</summary>
    Private pWardStDate As String

    ''' <summary>退院年月日</summary>
    Private pWardEdDate As String

    ''' <summary>
    ''' 画面モード
    ''' </summary>
    ''' <remarks>
    ''' XMLから取得するデータ項目の制御
    ''' </remarks>
    Private styleMode As MEN.clsMENCOMMON.Enum_StyleMode

    'V7.0 手術フォーム2 Start
    ''' <summary>手術フォーム2</summary>
    Dim frmMEN130F021 As MEN130F021
    'V7.0 手術フォーム2 End

    ''' <summary>立ち上げ時のコンボボックス変更のため保持用</summary>
    Private aryCbRec As ArrayList

    ''' <summary>取込不可の場合のキー１の値</summary>
    Private strHospitalReadmission As String

    ''' <summary>取込不可の場合のキー１の値</summary>
    Private strHospitalWardChange As String

#End Region

End Class
