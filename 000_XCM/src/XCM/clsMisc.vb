Imports System.Text

Namespace XCM

    ''' <summary>
    ''' （説明）共通関数
    ''' </summary>
    Public Class clsMisc

        ''' <summary>全角を2、半角を1と数える文字コード (シフトJIS)</summary>
        Private Shared ReadOnly _sjis As Encoding = getSjis()

        Private Shared Function getSjis() As Encoding
            Try
                Return Encoding.GetEncoding(932)
            Catch ex As Exception
                Return Nothing
            End Try
        End Function

        ''' <summary>
        ''' 文字列のバイト数 (全角2・半角1)
        ''' </summary>
        ''' <param name="pValue">文字列</param>
        ''' <returns>バイト数 (Nothing は 0)</returns>
        Public Shared Function getByteLength(ByVal pValue As String) As Integer
            If String.IsNullOrEmpty(pValue) Then Return 0
            If _sjis IsNot Nothing Then Return _sjis.GetByteCount(pValue)
            ' シフトJIS が無い環境では、ASCII と半角カナを1、それ以外を2と数える
            Dim n As Integer = 0
            For Each c As Char In pValue
                If AscW(c) < &H80 OrElse (AscW(c) >= &HFF61 AndAlso AscW(c) <= &HFF9F) Then
                    n += 1
                Else
                    n += 2
                End If
            Next
            Return n
        End Function

    End Class

End Namespace
