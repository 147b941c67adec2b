Namespace XCM

    ''' <summary>
    ''' （説明）EXCEL 出力
    ''' </summary>
    ''' <remarks>EXCEL を起動して新しいブックの 1 枚目のシートに表を書き、利用者に表示する。</remarks>
    Public Class clsExcel
        Implements IDisposable

        ''' <summary>EXCEL の ProgId</summary>
        Private Const CST_EXCEL_PROGID As String = "Excel.Application"

        ''' <summary>
        ''' 表を EXCEL に書いて表示する
        ''' </summary>
        ''' <param name="pTitle">1 行目のタイトル</param>
        ''' <param name="pHeader">2 行目の見出し (セルごと)</param>
        ''' <param name="pCaptions">4 行目の項目名 (列ごと)</param>
        ''' <param name="dt">5 行目からの明細 (日付は yyyy/MM/dd)</param>
        ''' <returns>成功時 True</returns>
        Public Function outDataTable(ByVal pTitle As String, ByVal pHeader() As String, ByVal pCaptions() As String, ByVal dt As DataTable) As Boolean
            Dim app As Object = CreateObject(CST_EXCEL_PROGID)
            Dim ws As Object = app.Workbooks.Add().Worksheets(1)

            ws.Cells(1, 1) = pTitle
            For c As Integer = 0 To pHeader.Length - 1
                ws.Cells(2, c + 1) = pHeader(c)
            Next
            For c As Integer = 0 To pCaptions.Length - 1
                ws.Cells(4, c + 1) = pCaptions(c)
            Next
            For r As Integer = 0 To dt.Rows.Count - 1
                For c As Integer = 0 To dt.Columns.Count - 1
                    Dim v As Object = dt.Rows(r)(c)
                    If TypeOf v Is DateTime Then v = CDate(v).ToString("yyyy/MM/dd")
                    If IsDBNull(v) Then v = Nothing
                    ws.Cells(r + 5, c + 1) = v
                Next
            Next

            '利用者に表示する (保存は利用者が行う)
            app.Visible = True
            Return True
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            GC.SuppressFinalize(Me)
        End Sub

    End Class

End Namespace
