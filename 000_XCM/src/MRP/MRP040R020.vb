Namespace MRP

    ''' <summary>
    ''' （説明）帳票「入退院情報一覧表」: 患者の入退院情報の一覧 (MTW_HSP_LIST)
    ''' </summary>
    Public Class MRP040R020
        Inherits clsMRPCOMMON

        Public Sub New(ByVal pForm As Form, ByVal pPrint As Boolean, ByVal pTitle As String, ByVal pPrivacy As Boolean,
                       ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, Optional ByVal pChNo As Integer = 0)
            MyBase.New(pForm, pPrint, pTitle, pPrivacy, pPatientNo, pHspHistoryNo, pChNo)
        End Sub

        Protected Overrides ReadOnly Property DefaultTitle As String
            Get
                Return "入退院情報一覧表"
            End Get
        End Property

        Protected Overrides ReadOnly Property WorkTables As String()
            Get
                ' exeReport deletes this table's rows for the current host first. It then counts
                ' the table's rows to decide whether to print.
                Return New String() {"MTW_HSP_LIST"}
            End Get
        End Property

        Protected Overrides Sub setWork(ByVal db As XCM.clsDB)
            ' Passing 0 takes the "@HSP_HISTORY_NO = 0" branch of sqlHspFrom. Every admission of
            ' the patient is inserted, whatever history number the constructor received.
            insHspWork(db, 0)
        End Sub

    End Class

End Namespace
