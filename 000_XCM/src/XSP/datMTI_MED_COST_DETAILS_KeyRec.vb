Namespace XSP

    ''' <summary>
    ''' （説明）MTI_MED_COST_DETAILS のキー (患者番号・医療費日付・連番)
    ''' </summary>
    ''' <remarks>画面は SortedList のキーに使う (比較子なし) ので、キーの順に比べる IComparable を持つ。</remarks>
    Public Class datMTI_MED_COST_DETAILS_KeyRec
        Implements IComparable

#Region "キー"
        ''' <summary>
        ''' The fields are listed in comparison order: PATIENT_NO, then MED_COST_DATE, then
        ''' SERIAL_NO.
        ''' </summary>
        Public PATIENT_NO As String = Nothing
        Public MED_COST_DATE As Date = Nothing
        Public SERIAL_NO As Integer = 0
#End Region

        ''' <summary>複製を返す</summary>
        Public Function Copy() As datMTI_MED_COST_DETAILS_KeyRec
            ' All three fields are a String, a Date and an Integer, so the copy is fully
            ' independent of the original. This matters because changing a key object already
            ' stored in a SortedList would leave that list out of order.
            Return DirectCast(Me.MemberwiseClone(), datMTI_MED_COST_DETAILS_KeyRec)
        End Function

        ''' <summary>患者番号・医療費日付・連番の順に比べる</summary>
        Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
            ' A non-matching type fails the cast. A Nothing argument fails on the next line's
            ' field access.
            Dim other As datMTI_MED_COST_DETAILS_KeyRec = DirectCast(obj, datMTI_MED_COST_DETAILS_KeyRec)
            ' A Nothing PATIENT_NO sorts first, and numeric-looking text sorts by character code,
            ' so "10" comes before "9".
            Dim ret As Integer = String.CompareOrdinal(PATIENT_NO, other.PATIENT_NO)
            ' Date.CompareTo compares ticks, so an unset MED_COST_DATE (Date.MinValue) sorts
            ' before every real date of the same patient.
            If ret = 0 Then ret = MED_COST_DATE.CompareTo(other.MED_COST_DATE)
            If ret = 0 Then ret = SERIAL_NO.CompareTo(other.SERIAL_NO)
            Return ret
        End Function

    End Class

End Namespace
