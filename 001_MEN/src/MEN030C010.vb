' Holds the control names of the doctor header button and the two attend-date header labels for
' this partial class.
Imports XCM
Imports XSP
Imports MRP
Imports System.Windows.Forms
Imports System.Data.SqlClient
Imports MRP.MRP010

Partial Public Class MEN030C010

    Friend Const CST_DOCTOR_HEADER_BUTTON As String = "btn004MEN030C010"
 
    Friend Shared CST_DOCTOR_HEADER_ATTEND_DATE As String() = New String() {"lbl005MEN030C010",
                                                                            "lbl006MEN030C010"}

End Class
