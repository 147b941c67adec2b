Namespace XSP

    ''' <summary>
    ''' （説明）MTI_OPE_DOCTOR の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_OPE_DOCTOR_OneRec

#Region "MTI_OPE_DOCTOR の列"
        ''' <summary>
        ''' After the three leading fields, OPE_DOCTOR_SERIAL_NO numbers this row and OPE_SERIAL_NO
        ''' has the same name as the field in datMTI_OPE_OneRec. Nothing here checks that they
        ''' match.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        Public CH_NO As Integer = 0
        Public OPE_DOCTOR_SERIAL_NO As Integer = 0
        Public OPE_SERIAL_NO As Integer = 0
        Public DOCTOR_CD As String = Nothing
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        ''' <summary>
        ''' OPE_DOCTOR_DIV is a String that defaults to Nothing.
        ''' </summary>
        Public OPE_DOCTOR_DIV As String = Nothing
#End Region

        ''' <summary>複製を返す</summary>
        Public Function Copy() As datMTI_OPE_DOCTOR_OneRec
            ' MemberwiseClone gives an independent copy, because every field is a String, an
            ' Integer or a Date.
            Return DirectCast(Me.MemberwiseClone(), datMTI_OPE_DOCTOR_OneRec)
        End Function

    End Class

End Namespace
