Imports XCM

''' <summary>
''' （説明）MEN の起動
''' </summary>
''' <remarks>
''' 起動引数：[/user:利用者ID] [画面ID [患者番号]]
'''  ・引数なし              … MEN010F010 をメニューから起動（患者番号入力 XSP170F010 から）
'''  ・MEN010F010 患者番号   … MEN010F010 を他システムから起動（患者終了でプログラム終了）
'''  ・MEN140F010 [患者番号] … 参照専用の入退院歴選択 MEN140F010
''' 利用者は /user: の指定、無ければ設定ファイル(ctlConfigData)の LoginUserId。
''' 画面IDはそのクラス名と同じ。
''' </remarks>
Module modMain

    ''' <summary>既定の起動画面</summary>
    Private Const CST_DEFAULT_FORM_ID As String = "MEN010F010"

    <STAThread()> _
    Public Sub Main(ByVal args As String())
        clsSysMst.runStartForm("MEN", "診療情報管理", "MEN [/user:利用者ID] [MEN010F010|MEN140F010 [患者番号]]", args, AddressOf getStartForm)
    End Sub

    ''' <summary>
    ''' 起動引数から利用者を設定し、起動する画面を作成する
    ''' </summary>
    ''' <param name="args">起動引数</param>
    ''' <returns>起動画面（引数が正しくない場合はNothing）</returns>
    Public Function getStartForm(ByVal args As String()) As Form
        '利用者の指定（サインイン）
        Dim lstArg As List(Of String) = clsSysMst.setLoginArgs(args)

        Dim strFormId As String = CST_DEFAULT_FORM_ID
        Dim strPatientNo As String = Nothing
        If lstArg.Count > 2 Then Return Nothing
        If lstArg.Count > 0 Then strFormId = lstArg(0)
        If lstArg.Count > 1 Then strPatientNo = lstArg(1)

        Select Case strFormId.ToUpperInvariant()
            Case GetType(MEN010F010).Name
                'メニューから（患者番号なし）／他システムから（患者番号あり）
                If strPatientNo Is Nothing Then Return New MEN010F010()
                Return New MEN010F010(strPatientNo)
            Case GetType(MEN140F010).Name
                '参照専用
                If strPatientNo Is Nothing Then Return New MEN140F010()
                Return New MEN140F010(strPatientNo)
            Case Else
                Return Nothing
        End Select
    End Function

End Module
