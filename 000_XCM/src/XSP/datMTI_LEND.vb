Namespace XSP

    ''' <summary>
    ''' （説明）貸出情報 (MTI_LEND) の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_LEND

#Region "MTI_LEND の列"
        ''' <summary>
        ''' The first three fields match datMTI_LENDITM_KeyRec, with LENDSERIAL_NO after them.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        Public CH_NO As Integer = 0
        Public LENDSERIAL_NO As Integer = 0
        Public BACKCLERK_CD As String = Nothing
        ''' <summary>
        ''' BACK_DT, EXPECTBACK_DT, ISSUE_DT and URGEDBACK_DT are Date.MinValue when unset. An unset
        ''' BACK_DT therefore compares earlier than any set EXPECTBACK_DT, so test for Date.MinValue
        ''' before comparing.
        ''' </summary>
        Public BACK_DT As Date = Nothing
        ''' <summary>
        ''' The borrower and the taker each have their own code, division and name Strings. Nothing
        ''' here requires them to agree.
        ''' </summary>
        Public BORROWER_CD As String = Nothing
        Public BORROWER_DIV As String = Nothing
        Public BORROWER_NM As String = Nothing
        Public EXPECTBACK_DT As Date = Nothing
        Public ISSUE_DT As Date = Nothing
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        Public LCT_CD As String = Nothing
        Public LENDAIM_CD As String = Nothing
        Public LENDCLERK_CD As String = Nothing
        Public LENDITEM_CD As String = Nothing
        Public REMARKS As String = Nothing
        Public SLIP_CD As String = Nothing
        Public TAKER_DIV As String = Nothing
        Public TAKER_NM As String = Nothing
        Public URGEDBACK_DT As Date = Nothing
#End Region

    End Class

End Namespace
