Namespace XSP

    ''' <summary>
    ''' （説明）MTI_LENDITM のキー (患者番号・入退院歴番号・科歴番号)
    ''' </summary>
    ''' <remarks>画面は SortedList のキーに使う (比較子なし) ので、キーの順に比べる IComparable を持つ。</remarks>
    Public Class datMTI_LENDITM_KeyRec
        Implements IComparable

#Region "キー"
        Public PATIENT_NO As String = Nothing
        Public HSP_HISTORY_NO As Integer = 0
        Public CH_NO As Integer = 0
#End Region

        ''' <summary>患者番号・入退院歴番号・科歴番号の順に比べる</summary>
        Public Function CompareTo(ByVal obj As Object) As Integer Implements IComparable.CompareTo
            ' DirectCast throws InvalidCastException when obj is any other type. If obj is
            ' Nothing, the cast passes but the next line's other.PATIENT_NO throws
            ' NullReferenceException, so each key in a list must be a non-null
            ' datMTI_LENDITM_KeyRec.
            Dim other As datMTI_LENDITM_KeyRec = DirectCast(obj, datMTI_LENDITM_KeyRec)
            ' CompareOrdinal compares character codes, not numbers, and it puts a Nothing
            ' PATIENT_NO before any string. For example, "10" sorts before "9", because '1' comes
            ' before '9'.
            Dim ret As Integer = String.CompareOrdinal(PATIENT_NO, other.PATIENT_NO)
            ' HSP_HISTORY_NO and then CH_NO break ties only when the earlier parts are equal. Two
            ' keys that match on all three fields compare as 0, which SortedList treats as a
            ' duplicate key.
            If ret = 0 Then ret = HSP_HISTORY_NO.CompareTo(other.HSP_HISTORY_NO)
            If ret = 0 Then ret = CH_NO.CompareTo(other.CH_NO)
            Return ret
        End Function

    End Class

End Namespace
