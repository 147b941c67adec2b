Namespace XSP

    ''' <summary>
    ''' （説明）MTI_CB_SB の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_CB_SB_OneRec

#Region "MTI_CB_SB の列"
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        Public CH_NO As Integer = 0
        Public CB_SERIAL_NO As Integer = 0
        Public AUTOPSY_CHK As String = Nothing
        Public AUTOPSY_NO As String = Nothing
        Public INDUCED_ABORTION_CHK As String = Nothing
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        Public MOTHER_CMPC_CHK As String = Nothing
        Public REMARKS As String = Nothing
        ''' <summary>
        ''' SB_DT is a Date and SB_TIME a String, and the time is not folded into SB_DT. An unset
        ''' SB_DT reads as Date.MinValue even when SB_TIME holds text.
        ''' </summary>
        Public SB_DT As Date = Nothing
        Public SB_LCT As String = Nothing
        Public SB_NO As String = Nothing
        Public SB_TIME As String = Nothing
        Public WEEK_COUNT As Integer = 0
#End Region

        ''' <summary>複製を返す</summary>
        Public Function Copy() As datMTI_CB_SB_OneRec
            ' This is a shallow MemberwiseClone copy. All fields are Strings or value types, so
            ' the copy can be edited without changing the original.
            Return DirectCast(Me.MemberwiseClone(), datMTI_CB_SB_OneRec)
        End Function

    End Class

End Namespace
