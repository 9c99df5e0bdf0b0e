' Stand-in for the ComponentOne schedule controls (C1.Win.C1Schedule), which are not on this
' machine: the calendar is a thin subclass of the standard WinForms month calendar.
Imports System.Windows.Forms

Namespace C1.Win.C1Schedule

    Public Class CalendarInfo
        Public Property DateFormatString As String
        Public Property StartDayTime As TimeSpan
        Public Property EndDayTime As TimeSpan
        Public Property FirstDate As Date
        Public Property LastDate As Date
        Public Property TimeScale As TimeSpan
        Public Property WeekStart As DayOfWeek
        Public ReadOnly Property WorkDays As New List(Of DayOfWeek)
    End Class

    Public Class Theme
        Public Property XmlDefinition As String
    End Class

    Public Class C1Calendar
        Inherits MonthCalendar

        Public ReadOnly Property CalendarInfo As New CalendarInfo
        Public ReadOnly Property Theme As New Theme
        Public Property BorderStyle As BorderStyle
        Public Property VisualStyle As UI.VisualStyle

        ''' <summary>
        ''' Mono's month calendar draws no days at some font sizes (seen at 8.25 to 10 points); at 11
        ''' points it draws them, in about the calendar's designed size.
        ''' </summary>
        Public Sub New()
            Font = New Drawing.Font(Drawing.FontFamily.GenericSansSerif, 11.0!)
        End Sub

        ''' <summary>
        ''' Raised when a date is picked.
        ''' </summary>
        Public Shadows Event Click As EventHandler

        ''' <summary>
        ''' Every day from the start of the selection to its end.
        ''' </summary>
        Public ReadOnly Property SelectedDates As Date()
            Get
                Dim dates As New List(Of Date)
                Dim day As Date = SelectionStart.Date
                Do While day <= SelectionEnd.Date
                    dates.Add(day)
                    day = day.AddDays(1)
                Loop
                Return dates.ToArray()
            End Get
        End Property

        Protected Overrides Sub OnDateSelected(ByVal drevent As DateRangeEventArgs)
            MyBase.OnDateSelected(drevent)
            RaiseEvent Click(Me, EventArgs.Empty)
        End Sub
    End Class

    Public Class C1Schedule
        Inherits MonthCalendar
    End Class

End Namespace

Namespace C1.Win.C1Schedule.UI

    Public Enum VisualStyle
        Custom
        System
        Office2007Blue
    End Enum

End Namespace
