Namespace XSP

    ''' <summary>
    ''' （説明）患者基本情報系画面の共通定義
    ''' </summary>
    Public NotInheritable Class XSP000F030

        ''' <summary>起動モード</summary>
        Public Enum Enum_XSP000F030_ExeMode
            ''' <summary>登録 (修正できる)</summary>
            eEntry = 1
            ''' <summary>登録モード以外の呼出元 (表示のみ)</summary>
            eModify = 2
        End Enum

        Private Sub New()
        End Sub

    End Class

End Namespace
