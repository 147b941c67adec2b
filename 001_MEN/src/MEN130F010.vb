' Designer half of a dialog form derived from MEN000F030; it frees its designer components when
' disposed and declares private string fields and a form ID constant.
Imports XCM
Imports XMS
Imports XSP
Imports VB = Microsoft.VisualBasic
Imports MRP

''' <summary>
''' 処理概要/機能    :  状態変更ダイアログ
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN130F010
    Inherits MEN000F030

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Managed components are released only on explicit disposal, and components stays
            ' Nothing when the designer has added none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Kept in Finally so the base cleanup still runs if disposing the components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>状態変更ダイアログ表示コード定数</summary>
    Private Const CST_SHOW_XCM020F010_ID As String = "XCM020F010"

#Region "変数定義"

    Private pHspDate As String
    Private pOutHspDate As String
    Private pDeptCode As String
    Private pModelYear As String

    'クラス共通処理用変数

    'DPCコントロール用

#End Region

End Class
