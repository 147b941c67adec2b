Imports System.Security.Cryptography
Imports System.Text

Namespace XSP

    ''' <summary>
    ''' （説明）製品ライセンス (XTM_PRODUCT) の確認
    ''' </summary>
    ''' <remarks>
    ''' ライセンスキーは製品コードへの署名 (RSA、SHA256)。ここには検証用の公開鍵だけを持つ。
    ''' </remarks>
    Public Class clsXTM_PRODUCT
        Implements IDisposable

#Region "定数"
        ''' <summary>ＤＰＣ機能の製品コード</summary>
        Private Const CST_PRODUCT_DPC As String = "DPC"
        ''' <summary>ライセンス検証用の公開鍵 (モジュラス)</summary>
        Private Const CST_KEY_MODULUS As String = "xA3WFU0ZF+etS5UeBQSyYYPu2fuRAM43Jr+cA7IIFjIwp0XR7nWogC4SG+h/k2z3LCI+94wpAeF5fA9ZmiGcJa0EBWdPIpSIT/hkzNm+M8zvmbVl/jUHVNsiQ1DJ+Aw8QUUg1wt0bTOJplcq0eRxNBkfX4IyiMCf6+5VLCEXLf/BEJGvZm8C9rPQEn/R9DP3acxXWaegKiFW23EfBjwdSZSfEtbn5mfuge6h8j4yaafxuwBlBBeDIdFyQUIYb5Sqeky8F0LKHNSUbdR2vDo1w81/hG8VmoK1T9NP5xPHWNkOl6uALr10VPLzduur1U73yhZT3560ln86lN2LLoZ04w=="
        ''' <summary>ライセンス検証用の公開鍵 (指数)</summary>
        Private Const CST_KEY_EXPONENT As String = "AQAB"
#End Region

#Region "確認"
        ''' <summary>
        ''' ＤＰＣ機能のライセンスがあるか
        ''' </summary>
        ''' <returns>True: 有効期限内で、ライセンスキーの署名が正しい</returns>
        Public Function chkDPCLicense() As Boolean
            ' The table is filled inside the Using block. The connection is then closed before the
            ' rows are checked below.
            Dim dt As DataTable
            Using db As New XCM.clsDB(XCM.clsSysMst.ctlConfigData, False)
                dt = clsCom.getTable(db, "SELECT LICENSE_KEY, EXPIRY_DT FROM XTM_PRODUCT WHERE PRODUCT_CD = @PRODUCT_CD", _
                                     "@PRODUCT_CD", CST_PRODUCT_DPC)
            End Using
            ' Several rows may exist for the product, and one passing row is enough.
            For Each dr As DataRow In dt.Rows
                ' A row without a key can never pass, so it is skipped.
                If IsDBNull(dr("LICENSE_KEY")) Then Continue For
                ' A NULL expiry date counts as no limit. Only a date strictly before today is
                ' skipped, so a row expiring today still passes.
                If Not IsDBNull(dr("EXPIRY_DT")) AndAlso CDate(dr("EXPIRY_DT")) < Today Then Continue For
                ' Returns on the first row whose key verifies; later rows are not read.
                If chkSignature(CST_PRODUCT_DPC, dr("LICENSE_KEY").ToString()) Then Return True
            Next
            ' Reached when there are no rows or every row was skipped or failed verification.
            Return False
        End Function

        ''' <summary>
        ''' ライセンスキーが製品コードへの正しい署名か
        ''' </summary>
        Private Function chkSignature(ByVal pProductCd As String, ByVal pKey As String) As Boolean
            Dim sig() As Byte
            Try
                ' The key must be Base64 text encoding the signature bytes.
                sig = Convert.FromBase64String(pKey)
            Catch ex As FormatException
                ' A malformed key is treated as an invalid signature instead of raising an error.
                Return False
            End Try
            Using rsa As New RSACryptoServiceProvider()
                ' Builds the verifying public key from the stored modulus and exponent constants.
                ' No private key is present.
                rsa.ImportParameters(New RSAParameters With {.Modulus = Convert.FromBase64String(CST_KEY_MODULUS), _
                                                             .Exponent = Convert.FromBase64String(CST_KEY_EXPONENT)})
                ' Hashes the UTF-8 bytes of the product code with SHA256 and checks the PKCS#1
                ' v1.5 signature against that hash. A mismatch or wrong-length signature gives
                ' False.
                Return rsa.VerifyData(Encoding.UTF8.GetBytes(pProductCd), CryptoConfig.MapNameToOID("SHA256"), sig)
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
