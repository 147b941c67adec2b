Namespace XSP

    ''' <summary>
    ''' （説明）補助項目のタブ名マスタ (MTM_ASST_TAB) のデータアクセス
    ''' </summary>
    Public Class clsMTM_ASST_TAB
        Implements IDisposable

#Region "取得"
        ''' <summary>タブの表示名を取得する</summary>
        ''' <param name="pTabCd">タブコード (11, 12: 補助項目１、21～23: 補助項目２)</param>
        ''' <returns>表示名 (無ければ Nothing)</returns>
        Public Function getAsstTabtmInfo(ByVal pTabCd As String) As String
            ' Opens and closes its own connection for this one lookup.
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                Dim dt As DataTable = clsCom.getTable(db, "SELECT TAB_NM FROM MTM_ASST_TAB WHERE TAB_CD = @TAB_CD", "@TAB_CD", pTabCd)
                ' Returns Nothing in two cases: no row exists for the tab code, or the row exists
                ' with a NULL TAB_NM. Either way, callers never see an empty placeholder.
                If dt.Rows.Count = 0 OrElse IsDBNull(dt.Rows(0)("TAB_NM")) Then Return Nothing
                Return dt.Rows(0)("TAB_NM").ToString()
            End Using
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
