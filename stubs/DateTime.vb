' Replaces ixnoviaUniversal.DateTime (German month names) and dekodiUniversal.DateTime (calendar week, date
' literal for a DataView RowFilter), the maker's date helpers: a working replacement. The two names carry
' different members, so each has its own class. Inside these namespaces "DateTime" is the helper, so the
' code below writes Date for System.DateTime.
Imports System.Globalization

Namespace ixnoviaUniversal

  Public Class DateTime

    ''' <summary>The twelve German month names, index 0 = Januar.</summary>
    Public Shared Function MonthList() As String()
      Return New String() {"Januar", "Februar", "März", "April", "Mai", "Juni",
                           "Juli", "August", "September", "Oktober", "November", "Dezember"}
    End Function

    ''' <summary>The German name of Month (1 to 12), the same text as its MonthList entry.</summary>
    Public Shared Function GetMonthName(ByVal Month As Integer) As String
      Return MonthList()(Month - 1)
    End Function

  End Class

End Namespace

Namespace dekodiUniversal

  Public Class DateTime

    ''' <summary>The calendar week of Value after ISO 8601 (weeks start on Monday; week 1 holds the first Thursday).</summary>
    Public Shared Function CalendarWeek(ByVal Value As Date) As Integer
      ' The week belongs to the year of its Thursday.
      Dim DaysFromMonday As Integer = (CInt(Value.DayOfWeek) + 6) Mod 7
      Dim Thursday As Date = Value.Date.AddDays(3 - DaysFromMonday)
      Return (Thursday.DayOfYear - 1) \ 7 + 1
    End Function

    ''' <summary>A date literal for a DataView RowFilter, e.g. #03/31/2024#; WithTime adds the time of day.</summary>
    Public Shared Function SqlDate(ByVal Value As Date, ByVal WithTime As Boolean) As String
      Dim Pattern As String = If(WithTime, "MM/dd/yyyy HH:mm:ss", "MM/dd/yyyy")
      Return "#" & Value.ToString(Pattern, CultureInfo.InvariantCulture) & "#"
    End Function

  End Class

End Namespace
