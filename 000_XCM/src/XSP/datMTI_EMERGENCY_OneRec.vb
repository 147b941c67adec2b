Namespace XSP

    ''' <summary>
    ''' （説明）MTI_EMERGENCY の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_EMERGENCY_OneRec

#Region "MTI_EMERGENCY の列"
        ''' <summary>
        ''' The first three fields match datMTI_LENDITM_KeyRec, with EMERGENCY_SERIAL_NO after them.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        Public CH_NO As Integer = 0
        Public EMERGENCY_SERIAL_NO As Integer = 0
        ''' <summary>
        ''' The age at entering is split into three Integer fields: this one, ENTERING_MONTH_AGE and
        ''' ENTERING_DAY_AGE. Each defaults to 0, and nothing here derives them from ENTERING_DT.
        ''' </summary>
        Public ENTERING_AGE As Integer = 0
        Public ENTERING_DAY_AGE As Integer = 0
        Public ENTERING_DT As Date = Nothing
        Public ENTERING_MONTH_AGE As Integer = 0
        ''' <summary>
        ''' The time is a separate String from the Date in ENTERING_DT. Building a full moment means
        ''' parsing this text and adding it to the date. The same applies to LEAVING_TIME and
        ''' LEAVING_DT.
        ''' </summary>
        Public ENTERING_TIME As String = Nothing
        Public IN_METHOD_CD As String = Nothing
        ''' <summary>
        ''' IN_ROOM_DAYS is stored on its own. Nothing in this class keeps it consistent with
        ''' ENTERING_DT and LEAVING_DT.
        ''' </summary>
        Public IN_ROOM_DAYS As Integer = 0
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        Public LEAVING_AGE As Integer = 0
        Public LEAVING_DAY_AGE As Integer = 0
        Public LEAVING_DT As Date = Nothing
        Public LEAVING_MONTH_AGE As Integer = 0
        Public LEAVING_TIME As String = Nothing
        Public MED_REQUIRED_TIME As String = Nothing
        Public OUT_METHOD_CD As String = Nothing
        Public SEVERE_CD As String = Nothing
#End Region

    End Class

End Namespace
