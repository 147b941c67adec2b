Namespace XSP

    ''' <summary>
    ''' （説明）感染症マスタ (MTM_INFECTION) のデータアクセス
    ''' </summary>
    Public Class clsMTM_INFECTION
        Implements IDisposable

#Region "取得"
        ''' <summary>感染症をコード順に取得する</summary>
        ''' <returns>datMTM_INFECTION のリスト</returns>
        Public Function getInfectionInfo(ByVal db As XCM.clsDB) As ArrayList
            ' The caller's connection is used, so this read can share that connection's
            ' transaction.
            Return clsCom.getList(db, GetType(datMTM_INFECTION), "SELECT * FROM MTM_INFECTION ORDER BY INFECTION_CD")
        End Function
#End Region

#Region "破棄"
        ''' <summary>
        ''' Holds no resources.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
