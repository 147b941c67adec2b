Namespace MRP

    ''' <summary>
    ''' （説明）帳票「入退院歴」: 入退院 1 件とその科歴 (MTW_HSP_LIST, MTW_CH_LIST)
    ''' </summary>
    Public Class MRP040R110
        Inherits clsMRPCOMMON

        Public Sub New(ByVal pForm As Form, ByVal pPrint As Boolean, ByVal pTitle As String, ByVal pPrivacy As Boolean,
                       ByVal pPatientNo As String, ByVal pHspHistoryNo As Integer, Optional ByVal pChNo As Integer = 0)
            MyBase.New(pForm, pPrint, pTitle, pPrivacy, pPatientNo, pHspHistoryNo, pChNo)
        End Sub

        Protected Overrides ReadOnly Property DefaultTitle As String
            Get
                Return "入退院歴"
            End Get
        End Property

        Protected Overrides ReadOnly Property WorkTables As String()
            Get
                ' MTW_HSP_LIST comes first, so exeReport's empty check counts admission rows only.
                ' An admission without department histories still prints. Both tables are cleared
                ' before setWork runs.
                Return New String() {"MTW_HSP_LIST", "MTW_CH_LIST"}
            End Get
        End Property

        Protected Overrides Sub setWork(ByVal db As XCM.clsDB)
            ' The constructor's history number limits the listing to that admission. A value of 0
            ' matches every admission.
            insHspWork(db, _hspHistoryNo)
            ' Chno 0 takes every department history of the admission and ignores the constructor's
            ' _chNo.
            insChWork(db, _hspHistoryNo, 0)
        End Sub

    End Class

End Namespace
