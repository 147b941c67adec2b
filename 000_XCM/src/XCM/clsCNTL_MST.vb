Namespace XCM

    ''' <summary>
    ''' （説明）管理マスタの共通定義
    ''' </summary>
    Public Class clsCNTL_MST

        ''' <summary>チェック列の値 (フラグ列は VB の True と同じ -1)</summary>
        Public Enum enum_chk
            flgON = -1
        End Enum

    End Class

End Namespace
