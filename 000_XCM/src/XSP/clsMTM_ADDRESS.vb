Namespace XSP

    ''' <summary>
    ''' （説明）住所マスタ (MTM_ADDRESS) のデータアクセス
    ''' </summary>
    Public Class clsMTM_ADDRESS
        Implements IDisposable

#Region "取得"
        ''' <summary>郵便番号の住所を取得する</summary>
        ''' <param name="pZipCd">郵便番号 (住所マスタと同じ 999-9999 の形)</param>
        ''' <returns>datMTM_ADDRESS_OneRec のリスト</returns>
        Public Function getMTM_ADDRESS_Zip(ByVal pZipCd As String) As ArrayList
            ' Nothing becomes an empty string and outer spaces are removed, so " 123-4567 " is
            ' searched as "123-4567". No other reformatting is done, so the hyphenated form must
            ' already match the master.
            Dim zip As String = If(pZipCd, String.Empty).Trim()
            ' Opens its own connection. The Using block closes it even though the Return sits
            ' inside the block.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Return clsCom.getList(db, GetType(datMTM_ADDRESS_OneRec), _
                    "SELECT * FROM MTM_ADDRESS WHERE ZIP_CD = @ZIP_CD ORDER BY AREA_CD", "@ZIP_CD", zip)
            End Using
        End Function
#End Region

#Region "破棄"
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
