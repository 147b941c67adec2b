Imports System.Text

Namespace XCM

    ''' <summary>
    ''' （説明）共通関数
    ''' </summary>
    Public Class clsMisc

        ''' <summary>全角を2、半角を1と数える文字コード (シフトJIS)</summary>
        Private Shared ReadOnly _sjis As Encoding = Encoding.GetEncoding(932)

        ''' <summary>
        ''' 文字列のバイト数 (全角2・半角1)
        ''' </summary>
        ''' <param name="pValue">文字列</param>
        ''' <returns>バイト数 (Nothing は 0)</returns>
        Public Shared Function getByteLength(ByVal pValue As String) As Integer
            If String.IsNullOrEmpty(pValue) Then Return 0
            Return _sjis.GetByteCount(pValue)
        End Function

    End Class

End Namespace
