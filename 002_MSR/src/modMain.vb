''' <summary>
''' （説明）MSR の起動
''' </summary>
''' <remarks>
''' 起動引数：[/user:利用者ID] 画面ID 検索番号
'''  ・MSR100F010 検索番号 … 検索結果一覧 (補足項目１)
'''  ・MSR110F010 検索番号 … 検索結果一覧 (補足項目２)
''' 検索プログラムが保存した、サインインしている利用者のその検索番号の検索結果 (MTT_SEARCH_RESULT) を一覧にする。
''' 利用者は /user: の指定、無ければ設定ファイル(ctlConfigData)の LoginUserId。
''' 画面IDはそのクラス名と同じ。
''' </remarks>
Module modMain

    <STAThread()> _
    Public Sub Main(ByVal args As String())
        clsSysMst.runStartForm("MSR", "検索結果一覧", "MSR [/user:利用者ID] MSR100F010|MSR110F010 検索番号", args, AddressOf getStartForm)
    End Sub

    ''' <summary>
    ''' 起動引数から利用者を設定し、起動する画面を作成する
    ''' </summary>
    ''' <param name="args">起動引数</param>
    ''' <returns>起動画面（引数が正しくない場合はNothing）</returns>
    Public Function getStartForm(ByVal args As String()) As Form
        '利用者の指定（サインイン）
        Dim lstArg As List(Of String) = clsSysMst.setLoginArgs(args)

        Dim intSearchNo As Integer
        If lstArg.Count <> 2 OrElse Not Integer.TryParse(lstArg(1), intSearchNo) Then Return Nothing

        Dim frm As MSR000F020
        Select Case lstArg(0).ToUpperInvariant()
            Case GetType(MSR100F010).Name
                frm = New MSR100F010()
            Case GetType(MSR110F010).Name
                frm = New MSR110F010()
            Case Else
                Return Nothing
        End Select
        frm.SearchNo = intSearchNo
        Return frm
    End Function

End Module
