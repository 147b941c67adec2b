' Releases the form's designer component container when the form is disposed, and declares string
' constants shaped as column = 'value' conditions with @ tokens, plus a one-letter form code
' prefix.
Imports XCM
Imports XSP
Imports XMS
Imports XSP.XSP000C060   '事務サーバ呼び出しクラスの参照

''' -----------------------------------------------------------------------------
''' PANDA 検診事務   MEN040F010 内視鏡検診登録 
''' 内視鏡検診　メンテナンス画面
''' -----------------------------------------------------------------------------
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN040F010
    Inherits MEN000F040

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on explicit disposal; when disposing is False, as
            ' during finalization, managed objects are left untouched.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Placed in Finally so the base form is always disposed, even if releasing the
            ' components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region " 定数 "

    ''' <summary>
    ''' The @ token sits inside single quotes, so any value put in its place compares as text.
    ''' </summary>
    Private Const CONST_CAUSE4GRP_SELECT As String = "CAUSE_4GRP_PTN = '@CAUSE_4GRP_PTN'"
    Private Const CONST_DISEASE_DIV_SELECT As String = "DISEASE_DIV_CD = '@DISEASE_DIV'"      '傷病分類区分

    '前年データ取り込み

    Private Const CONST_FORM_CD_PREFIX As String = "M"

#End Region

#Region " 変数 "
    '自動採番用

    'カリエス対応 追加ここから
    'カリエス対応 追加ここまで
#End Region

End Class
