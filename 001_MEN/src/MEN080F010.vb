' Designer-generated partial form class deriving from MEN000F040; declares a constant, a sorted
' list and two records of one type.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MEN080F010
    Inherits MEN000F040

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Const CST_MAX_ASST_ITM As Integer = 132

    ''' <summary>
    ''' Non-generic SortedList: keys must compare with each other, and adding a duplicate key
    ''' throws.
    ''' </summary>
    Dim slAsst1Itm As SortedList

    Dim _asst1 As XSP.datMTI_ASST1_OneRec
    Dim _asst1bk As XSP.datMTI_ASST1_OneRec

End Class
