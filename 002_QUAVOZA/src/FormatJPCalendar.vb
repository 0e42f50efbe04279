Imports System.Globalization

Module modFormatJPCalendar
    ''' <summary>
    ''' DateTimePicker CustomFormat that shows the Japanese era and era year of the date, e.g.
    ''' "'令和6年'M月d日". The era part is literal text, so it must be rebuilt when the value changes.
    ''' </summary>
    Public Function FormatJPCalendar(ByVal dtmDate As Date) As String
        Dim myCulture As New CultureInfo("ja-JP")
        myCulture.DateTimeFormat.Calendar = New JapaneseCalendar
        Return "'" & dtmDate.ToString("ggy年", myCulture) & "'M月d日"
    End Function
End Module
