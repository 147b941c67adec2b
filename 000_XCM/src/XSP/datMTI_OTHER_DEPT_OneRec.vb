Namespace XSP

    ''' <summary>
    ''' （説明）MTI_OTHER_DEPT の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_OTHER_DEPT_OneRec

#Region "MTI_OTHER_DEPT の列"
        ''' <summary>
        ''' The first three fields match datMTI_LENDITM_KeyRec. No key helper is defined in this
        ''' class.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        Public CH_NO As Integer = 0
        Public LASTUPDUSER_CD As String = Nothing
        Public LASTUPD_DT As Date = Nothing
        ''' <summary>
        ''' OTHER_DEPT01 to OTHER_DEPT52 are 52 separate String fields, not an array. Reaching one
        ''' by number means a Select Case or reflection on a name padded to two digits. For example,
        ''' "OTHER_DEPT" &amp; 7.ToString("00") gives "OTHER_DEPT07".
        ''' </summary>
        Public OTHER_DEPT01 As String = Nothing
        Public OTHER_DEPT02 As String = Nothing
        Public OTHER_DEPT03 As String = Nothing
        Public OTHER_DEPT04 As String = Nothing
        Public OTHER_DEPT05 As String = Nothing
        Public OTHER_DEPT06 As String = Nothing
        Public OTHER_DEPT07 As String = Nothing
        Public OTHER_DEPT08 As String = Nothing
        Public OTHER_DEPT09 As String = Nothing
        Public OTHER_DEPT10 As String = Nothing
        Public OTHER_DEPT11 As String = Nothing
        Public OTHER_DEPT12 As String = Nothing
        Public OTHER_DEPT13 As String = Nothing
        Public OTHER_DEPT14 As String = Nothing
        Public OTHER_DEPT15 As String = Nothing
        Public OTHER_DEPT16 As String = Nothing
        Public OTHER_DEPT17 As String = Nothing
        Public OTHER_DEPT18 As String = Nothing
        Public OTHER_DEPT19 As String = Nothing
        Public OTHER_DEPT20 As String = Nothing
        Public OTHER_DEPT21 As String = Nothing
        Public OTHER_DEPT22 As String = Nothing
        Public OTHER_DEPT23 As String = Nothing
        Public OTHER_DEPT24 As String = Nothing
        Public OTHER_DEPT25 As String = Nothing
        ''' <summary>
        ''' Every numbered field starts as Nothing, so an empty slot and a slot read as NULL look
        ''' the same.
        ''' </summary>
        Public OTHER_DEPT26 As String = Nothing
        Public OTHER_DEPT27 As String = Nothing
        Public OTHER_DEPT28 As String = Nothing
        Public OTHER_DEPT29 As String = Nothing
        Public OTHER_DEPT30 As String = Nothing
        Public OTHER_DEPT31 As String = Nothing
        Public OTHER_DEPT32 As String = Nothing
        Public OTHER_DEPT33 As String = Nothing
        Public OTHER_DEPT34 As String = Nothing
        Public OTHER_DEPT35 As String = Nothing
        Public OTHER_DEPT36 As String = Nothing
        Public OTHER_DEPT37 As String = Nothing
        Public OTHER_DEPT38 As String = Nothing
        Public OTHER_DEPT39 As String = Nothing
        Public OTHER_DEPT40 As String = Nothing
        Public OTHER_DEPT41 As String = Nothing
        Public OTHER_DEPT42 As String = Nothing
        Public OTHER_DEPT43 As String = Nothing
        Public OTHER_DEPT44 As String = Nothing
        Public OTHER_DEPT45 As String = Nothing
        Public OTHER_DEPT46 As String = Nothing
        Public OTHER_DEPT47 As String = Nothing
        Public OTHER_DEPT48 As String = Nothing
        Public OTHER_DEPT49 As String = Nothing
        Public OTHER_DEPT50 As String = Nothing
        Public OTHER_DEPT51 As String = Nothing
        ''' <summary>
        ''' OTHER_DEPT52 is the last field. A number above 52 in a name-building loop matches no
        ''' field.
        ''' </summary>
        Public OTHER_DEPT52 As String = Nothing
#End Region

        ''' <summary>複製を返す</summary>
        Public Function Copy() As datMTI_OTHER_DEPT_OneRec
            ' All fields are Strings, Integers or a Date, so the MemberwiseClone copy can be
            ' edited without touching the original.
            Return DirectCast(Me.MemberwiseClone(), datMTI_OTHER_DEPT_OneRec)
        End Function

    End Class

End Namespace
