Namespace XSP

    ''' <summary>
    ''' （説明）コンボボックスの選択肢 (マスタ) の取得
    ''' </summary>
    Public Class clsComboCom
        Implements IDisposable

#Region "列挙型"
        ''' <summary>選択肢の種類</summary>
        Public Enum Enum_ComboType
            ''' <summary>がん登録状態 (MTM_CNR_REG_STATUS)</summary>
            eCnrRegStatus
        End Enum
#End Region

#Region "取得"
        ''' <summary>
        ''' 選択肢をマスタの表示順に取得する
        ''' </summary>
        ''' <param name="db">DB</param>
        ''' <param name="pType">選択肢の種類</param>
        ''' <returns>先頭列がコード、次が名称の DataTable</returns>
        Public Function getCombo(ByVal db As XCM.clsDB, ByVal pType As Enum_ComboType) As DataTable
            Select Case pType
                Case Enum_ComboType.eCnrRegStatus
                    Return clsCom.getTable(db, _
                        "SELECT REG_STATUS_CD, REG_STATUS_RNM, FIXED_CD FROM MTM_CNR_REG_STATUS ORDER BY REG_STATUS_CD")
                Case Else
                    Throw New ArgumentOutOfRangeException("pType")
            End Select
        End Function
#End Region

#Region "破棄"
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
