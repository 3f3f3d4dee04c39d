Imports System.Text.RegularExpressions
''' <summary>
''' Clase que contiene codigo no dependiente del servidor destinado a facilitar tareas de procesamiento de distintos componentes del Store Manager
''' </summary>
Public Class Utils

    ''' <summary>
    ''' The time of day is kept. For example, day 15 steps back 14 days to day 1.
    ''' </summary>
    Public Shared Function GetFirstDayOfMonth(ByVal dtDate As Date) As Date

        ' set return value to the first of the month
        Dim dtFrom As Date
        dtFrom = dtDate

        ' remove all of the days in the month
        ' except the first day and set the 
        ' variable to hold
        dtFrom = dtFrom.AddDays(-(dtFrom.Day - 1))

        ' return the first day of the month
        Return dtFrom

    End Function

    Public Shared Function GetLastDayOfMonth(ByVal dtDate As Date) As Date

        ' set variable to last day of month
        Dim dtTo As Date

        ' Get the first of the next month
        dtTo = New Date(dtDate.Year, dtDate.Month, 1)
        ' AddMonths rolls December into January of the next year.
        dtTo = dtTo.AddMonths(1)

        ' subtract one day to get the last of the
        ' desired month
        dtTo = dtTo.AddDays(-(dtTo.Day))

        ' return the last day of the month
        Return dtTo

    End Function

    Public Shared Function CheckEmail(ByVal value As String) As Boolean
        ' An empty value counts as valid, so the format is checked only when an address is given.
        If value = "" Then Return True

        Dim rx As New Regex("^[A-Za-z0-9\._\-+]+@[A-Za-z0-9_\-+]+(\.[A-Za-z0-9_\-+]+)+")
        Return rx.IsMatch(value)
    End Function

End Class
