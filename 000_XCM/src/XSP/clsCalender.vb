Imports System.Globalization

Namespace XSP

    ''' <summary>
    ''' （説明）暦 (和暦) の関数
    ''' </summary>
    Public Class clsCalender
        Implements IDisposable

        ''' <summary>元号の頭文字 (JapaneseCalendar の元号番号順)</summary>
        Private Shared ReadOnly GENGO_HALF() As String = {"", "M", "T", "S", "H", "R"}

        ''' <summary>
        ''' 日付の元号を半角の頭文字 (M/T/S/H/R) で返す
        ''' </summary>
        ''' <param name="pDate">日付</param>
        ''' <returns>元号の頭文字 (和暦の範囲外は空文字)</returns>
        Public Function getGengoHalf(ByVal pDate As Date) As String
            ' Example: a date in 1990 falls in era 4 of JapaneseCalendar, so the result is "H".
            Dim cal As New JapaneseCalendar
            ' GetEra throws for dates before the calendar's first supported date, so those dates
            ' return empty instead.
            If pDate < cal.MinSupportedDateTime Then Return String.Empty
            Dim era As Integer = cal.GetEra(pDate)
            ' An era number beyond the table returns empty instead of indexing out of range.
            If era < 1 OrElse era >= GENGO_HALF.Length Then Return String.Empty
            Return GENGO_HALF(era)
        End Function

#Region "破棄"
        ''' <summary>
        ''' There is nothing to release; Dispose only lets callers wrap the class in Using.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
#End Region

    End Class

End Namespace
