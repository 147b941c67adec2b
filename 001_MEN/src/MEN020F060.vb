' Designer-side part of a form derived from MEN000F030, holding the disposal of its component
' container and private fields for record, key, department, timestamp and update-flag state.
Imports XCM
Imports XSP

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN020F060
    Inherits MEN000F030

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form release its resources even if disposing the components
        ' throws.
        Try
            ' Components are disposed only on explicit disposal and when the container exists;
            ' during finalization managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region "変数設定"
    Private MED_COST_NM_CTRL() As String 'コントロール名格納用
    Private MED_COST_CTRL() As String 'コントロール名格納用（数字を除く）
    Private pMedCostDetailsOneRec As datMTI_MED_COST_DETAILS_PLUS_OneRec
    Private pKeyRec As datMTI_MED_COST_DETAILS_KeyRec
    Private pMedCostItm As ArrayList         '給与配分項目用
    ''' <summary>
    ''' Entries stay ordered by their string key, and each key maps to exactly one integer value.
    ''' </summary>
    Private pMedCostValue As SortedList(Of String, Integer) '申請データ値（所得額計算用）
    Private pDeptCd As String
    Private pDeptNm As String
    Private pDataCaptureDt As System.DateTime
    Private pNewRegDt As System.DateTime
    Private pLastUpdUserCd As String
    Private pLastUpdDt As System.DateTime
    Private updFlg As clsMENCOMMON.Enum_UpdFlg

#End Region

End Class
