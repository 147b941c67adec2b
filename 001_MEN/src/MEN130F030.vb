' Partial form class that adds its own cleanup and a set of private saved values to the inherited
' MEN000F030 form. Dispose releases the designer container before passing control to the base
' class. The fields keep per-form state for the class's other parts: dates, codes, a display mode
' and a child form reference.
Imports XCM.BT_ClassCommon
Imports XCM.BT_ClassConst
Imports XCM.BT_FormCommon
Imports XCM.BT_Data
Imports XCM.BT_Vb
Imports XCM.BT_System
Imports XCM.BT_Window
Imports XCM.BT_Def
Imports XSP.SPC_ClassCommon
Imports XSP.SPC_Def

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN130F030
    Inherits MEN.MEN000F030

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' The container is disposed only on an explicit dispose call, and only when designer
            ' components were actually created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so that the base form's cleanup still runs even if disposing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region "Dim"

    '画面遷移時データ引渡し用
    Private Const CST_SHOW_XCM020F010_ID As String = "XCM020F010"
    '入院年月日の控え
    Private pHspDate As String
    '退院年月日の控え
    Private pOutHspDate As String
    'SA005_診療科の控え
    Private pDeptCode As String
    'SA072_診療年
    Private pModelYear As String
    '子供番号の控え
    Private pChildNum As String
    '病棟転入/出の控え
    Private pWardStDate As String
    ''' <summary>
    ''' Ward transfer-out date, paired with pWardStDate under the shared comment above.
    ''' </summary>
    Private pWardEdDate As String
    'Form全体の表示モード
    Private styleMode As clsMENCOMMON.Enum_StyleMode
    'Form内データの更新区分
    'Form内データの保存状態

    'DPC分析結果内に外来化学療法算定数があるかどうかの判定用

    'ベッドコントロール用子フォーム
    Private frmMEN130F021 As MEN130F021
#End Region

End Class
