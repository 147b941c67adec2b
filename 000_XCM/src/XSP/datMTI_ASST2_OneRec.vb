Namespace XSP

    ''' <summary>
    ''' （説明）MTI_ASST2 の１レコード
    ''' </summary>
    ''' <remarks>列と同名の Public フィールド。NULL は既定値 (文字列 Nothing、数値 0、日付 Date.MinValue) のまま</remarks>
    Public Class datMTI_ASST2_OneRec

#Region "MTI_ASST2 の列"
        ''' <summary>
        ''' After the three leading fields, the columns are declared in ordinal name order, compared
        ''' character by character. This gives COMBO1, COMBO10 … COMBO19, COMBO2, COMBO20, because
        ''' '1' sorts before '2' before the next digit is looked at. The suffixes are not
        ''' zero-padded, so this is not numeric order; place a new field by the same rule.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        Public CH_NO As Integer = 0
        ''' <summary>
        ''' There are 36 COMBO fields, COMBO1 through COMBO36, each held as text.
        ''' </summary>
        Public COMBO1 As String = Nothing
        Public COMBO10 As String = Nothing
        Public COMBO11 As String = Nothing
        Public COMBO12 As String = Nothing
        Public COMBO13 As String = Nothing
        Public COMBO14 As String = Nothing
        Public COMBO15 As String = Nothing
        Public COMBO16 As String = Nothing
        Public COMBO17 As String = Nothing
        Public COMBO18 As String = Nothing
        Public COMBO19 As String = Nothing
        Public COMBO2 As String = Nothing
        Public COMBO20 As String = Nothing
        Public COMBO21 As String = Nothing
        Public COMBO22 As String = Nothing
        Public COMBO23 As String = Nothing
        Public COMBO24 As String = Nothing
        Public COMBO25 As String = Nothing
        Public COMBO26 As String = Nothing
        Public COMBO27 As String = Nothing
        Public COMBO28 As String = Nothing
        Public COMBO29 As String = Nothing
        Public COMBO3 As String = Nothing
        Public COMBO30 As String = Nothing
        Public COMBO31 As String = Nothing
        Public COMBO32 As String = Nothing
        Public COMBO33 As String = Nothing
        Public COMBO34 As String = Nothing
        Public COMBO35 As String = Nothing
        Public COMBO36 As String = Nothing
        Public COMBO4 As String = Nothing
        Public COMBO5 As String = Nothing
        Public COMBO6 As String = Nothing
        Public COMBO7 As String = Nothing
        Public COMBO8 As String = Nothing
        Public COMBO9 As String = Nothing
        ''' <summary>
        ''' DATE1 through DATE12 are Date? rather than Date, so a NULL column leaves them with no
        ''' value (HasValue False) instead of Date.MinValue. Read them through HasValue or
        ''' GetValueOrDefault, because .Value on an empty one throws InvalidOperationException.
        ''' </summary>
        Public DATE1 As Date? = Nothing
        Public DATE10 As Date? = Nothing
        Public DATE11 As Date? = Nothing
        Public DATE12 As Date? = Nothing
        Public DATE2 As Date? = Nothing
        Public DATE3 As Date? = Nothing
        Public DATE4 As Date? = Nothing
        Public DATE5 As Date? = Nothing
        Public DATE6 As Date? = Nothing
        Public DATE7 As Date? = Nothing
        Public DATE8 As Date? = Nothing
        Public DATE9 As Date? = Nothing
        ''' <summary>
        ''' LASTUPDUSER_CD and LASTUPD_DT fall between the DATE and NUMBER fields only because of
        ''' name order: 'L' comes between 'D' and 'N'.
        ''' </summary>
        Public LASTUPDUSER_CD As String = Nothing
        ''' <summary>
        ''' Unlike the DATE fields above it, LASTUPD_DT is a non-nullable Date, so an unset value
        ''' reads as Date.MinValue.
        ''' </summary>
        Public LASTUPD_DT As Date = Nothing
        ''' <summary>
        ''' NUMBER1 through NUMBER30 are declared as String, so their contents are kept as text
        ''' exactly as given. Nothing in this class parses them; a caller that needs a number must
        ''' convert the text itself and handle Nothing or non-numeric values.
        ''' </summary>
        Public NUMBER1 As String = Nothing
        Public NUMBER10 As String = Nothing
        Public NUMBER11 As String = Nothing
        Public NUMBER12 As String = Nothing
        Public NUMBER13 As String = Nothing
        Public NUMBER14 As String = Nothing
        Public NUMBER15 As String = Nothing
        Public NUMBER16 As String = Nothing
        Public NUMBER17 As String = Nothing
        Public NUMBER18 As String = Nothing
        Public NUMBER19 As String = Nothing
        Public NUMBER2 As String = Nothing
        Public NUMBER20 As String = Nothing
        Public NUMBER21 As String = Nothing
        Public NUMBER22 As String = Nothing
        Public NUMBER23 As String = Nothing
        Public NUMBER24 As String = Nothing
        Public NUMBER25 As String = Nothing
        Public NUMBER26 As String = Nothing
        Public NUMBER27 As String = Nothing
        Public NUMBER28 As String = Nothing
        Public NUMBER29 As String = Nothing
        Public NUMBER3 As String = Nothing
        Public NUMBER30 As String = Nothing
        Public NUMBER4 As String = Nothing
        Public NUMBER5 As String = Nothing
        Public NUMBER6 As String = Nothing
        Public NUMBER7 As String = Nothing
        Public NUMBER8 As String = Nothing
        Public NUMBER9 As String = Nothing
        ''' <summary>
        ''' TEXT1 through TEXT30 complete the set of 36 COMBO, 12 DATE, 30 NUMBER and 30 TEXT
        ''' fields.
        ''' </summary>
        Public TEXT1 As String = Nothing
        Public TEXT10 As String = Nothing
        Public TEXT11 As String = Nothing
        Public TEXT12 As String = Nothing
        Public TEXT13 As String = Nothing
        Public TEXT14 As String = Nothing
        Public TEXT15 As String = Nothing
        Public TEXT16 As String = Nothing
        Public TEXT17 As String = Nothing
        Public TEXT18 As String = Nothing
        Public TEXT19 As String = Nothing
        Public TEXT2 As String = Nothing
        Public TEXT20 As String = Nothing
        Public TEXT21 As String = Nothing
        Public TEXT22 As String = Nothing
        Public TEXT23 As String = Nothing
        Public TEXT24 As String = Nothing
        Public TEXT25 As String = Nothing
        Public TEXT26 As String = Nothing
        Public TEXT27 As String = Nothing
        Public TEXT28 As String = Nothing
        Public TEXT29 As String = Nothing
        Public TEXT3 As String = Nothing
        Public TEXT30 As String = Nothing
        Public TEXT4 As String = Nothing
        Public TEXT5 As String = Nothing
        Public TEXT6 As String = Nothing
        Public TEXT7 As String = Nothing
        Public TEXT8 As String = Nothing
        Public TEXT9 As String = Nothing
#End Region

        ''' <summary>複製を返す</summary>
        Public Function Copy() As datMTI_ASST2_OneRec
            ' This is a shallow MemberwiseClone copy. Since the fields are Strings, Date? values
            ' and other value types, changing a field on the copy does not affect the original.
            Return DirectCast(Me.MemberwiseClone(), datMTI_ASST2_OneRec)
        End Function

    End Class

End Namespace
