' Designer-managed part of a form derived from MEN000F030 that frees its designer components on
' disposal and declares the form's state: a datMTI_MED_COST_OneRec record with a second instance
' beside it, detail and value collections, start and end date strings, registration and update
' stamps, a screen mode and a MEN020F050 form reference.
Option Explicit On
Option Strict On

Imports XCM.ClsComFnc
Imports XCM.ClsComConst
Imports XSP.CdtMED_COST_ITEM_Detail
Imports XSP.CdtMTI_MED_COST_ITEM_Detail
Imports XSP.datMTI_MED_COST_OneRec

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN020F030
    Inherits MEN000F030

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' components may be Nothing, so it is disposed only when set and only on an explicit
            ' dispose.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sits in Finally so base disposal still runs if disposing components throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

#Region " Local Constant "
    ''' <summary>
    ''' Same text as the class name of the frmMEN020F050 field's type.
    ''' </summary>
    Private Const CST_SHOW_MEN020F050_ID As String = "MEN020F050"
#End Region

#Region " Local Variables "

    Private pMedCostOneRec As XSP.datMTI_MED_COST_OneRec
    Private pMedCostOneRecSav As XSP.datMTI_MED_COST_OneRec
    Private pMedCostDetails As SortedList
    Private pMedCostDetailsSav As ArrayList
    Private pDateSt As String
    Private pDateEd As String
    Private pMedCostItm As ArrayList
    Private pMedCostValue As SortedList(Of String, Integer)
    Private pDataCaptureDt As Date
    Private pNewRegDt As Date
    Private pLastUpdUserCd As String
    Private pLastUpdDt As Date
    Private pMedCostScrMode As clsMENCOMMON.Enum_MedCostScrMode
    Private frmMEN020F050 As MEN020F050
#End Region

End Class
