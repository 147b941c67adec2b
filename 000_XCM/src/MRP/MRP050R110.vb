Namespace MRP

    ''' <summary>
    ''' （説明）帳票「科歴」: 科歴 1 件 (MTW_CH_LIST)
    ''' </summary>
    Public Class MRP050R110
        Inherits clsMRPCOMMON

        Public Sub New(ByVal pForm As Form, ByVal pPrint As Boolean, ByVal pTitle As String, ByVal pPrivacy As Boolean,
                       ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, Optional ByVal pChNo As Integer = 0)
            MyBase.New(pForm, pPrint, pTitle, pPrivacy, pPatientNo, pHspHistoryNo, pChNo)
        End Sub

        Protected Overrides ReadOnly Property DefaultTitle As String
            Get
                Return "科歴"
            End Get
        End Property

        Protected Overrides ReadOnly Property WorkTables As String()
            Get
                ' exeReport clears this table for the current host and then checks its row count
                ' before printing.
                Return New String() {"MTW_CH_LIST"}
            End Get
        End Property

        Protected Overrides Sub setWork(ByVal db As XCM.clsDB)
            ' Uses the constructor's numbers. For example, history 2 and department history 1
            ' insert only that row. A 0 in either key widens that key to all rows.
            insChWork(db, _hspHistoryNo, _chNo)
        End Sub

    End Class

End Namespace
