Imports System.Reflection
Imports WindowsApplication1

''' <summary>
''' Each test makes its own database with FreshDatabase and works frmMain's notes page through its
''' controls and handlers by name.
''' </summary>
Public Class NoteTests

    ''' <summary>frmMain with the customer Anna Smith open on its notes page.</summary>
    Private Shared Function Opened(ByVal file As String, ByRef id As Long) As frmMain
        ' The customer is added before Started so that the list loaded in Load already holds Anna
        ' Smith; index 2 is the notes page these tests work on.
        id = AddCustomer(file, "Anna", "Smith")
        Dim form As frmMain = Started()
        OpenCustomer(form, "Anna Smith")
        Ctl(Of TabControl)(form, "C1DockingTab1").SelectedIndex = 2
        Return form
    End Function

    ''' <summary>
    ''' Gives the note names in list order, and tests compare whole arrays, so order matters.
    ''' </summary>
    Private Shared Function Listed(ByVal form As frmMain) As String()
        Return Ctl(Of ListView)(form, "ListViewApp").Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    ''' <summary>
    ''' Selecting the item does not fill the fields by itself; the click handler reads the selected
    ''' item and fills them.
    ''' </summary>
    Private Shared Sub SelectNote(ByVal form As frmMain, ByVal index As Integer)
        Ctl(Of ListView)(form, "ListViewApp").Items(index).Selected = True
        Run(form, "ListViewApp_Click")
    End Sub

    <Fact>
    Public Sub SelectANote_FillsEveryFieldAndItsID()
        Dim file As String = FreshDatabase()
        Dim id As Long
        ' A note for another customer is written first; after the refresh, index 0 is Anna's note,
        ' so the list holds only the open customer's notes.
        AddNote(file, AddCustomer(file, "Bob", "Jones"), "Other", 1, Date.Today)
        Dim form As frmMain = Opened(file, id)
        AddNote(file, id, "Call", 3, New Date(2026, 1, 2))
        ' The notes were written straight to the database with AddNote, so the list is reloaded
        ' for the open customer before selecting.
        Run(form, "Refresh_Customer_Appointment", 0)
        SelectNote(form, 0)
        ' Status 3 shows as Waiting for Details, and the day shows as dd/MM/yyyy, so 2 January
        ' 2026 reads 02/01/2026; the time is the 10:30:00 that AddNote writes.
        Assert.Equal({"Call", "02/01/2026", "10:30:00", "Call details", "Waiting for Details", "Call problem", "Call solution"},
                     {"txtAppName", "txtAppDate", "txtAppTime", "txtAppDetails", "comboStatus", "txtProblem", "txtSolutions"}.Select(Function(n) Ctl(Of Control)(form, n).Text).ToArray())
        Assert.Equal(Sql(file, "SELECT AppID FROM APPOINTMENT WHERE AppName = 'Call'")(0)(0).ToString(), Ctl(Of Label)(form, "lblAppID").Text)
        form.Hide()
    End Sub

    <Fact>
    Public Sub NewNote_ClearsTheFieldsWithStatusInProgressAndID0()
        Dim file As String = FreshDatabase()
        Dim id As Long
        Dim form As frmMain = Opened(file, id)
        ' Status 4 is used so that the reset to In Progress shows up as a change.
        AddNote(file, id, "Call", 4, Date.Today)
        Run(form, "Refresh_Customer_Appointment", 0)
        SelectNote(form, 0)
        Run(form, "cmdAppNew_Click")
        Assert.All({"txtAppName", "txtAppDate", "txtAppTime", "txtAppDetails", "txtProblem", "txtSolutions"}, Sub(n) Assert.Equal("", Ctl(Of Control)(form, n).Text))
        Assert.Equal("In Progress", Ctl(Of ComboBox)(form, "comboStatus").Text)
        ' ID 0 marks a note not yet saved, so the first save below inserts a row rather than
        ' updating one.
        Assert.Equal("0", Ctl(Of Label)(form, "lblAppID").Text)
        form.Hide()
    End Sub

    <Fact>
    Public Sub SaveNote_StoresItForTheOpenCustomer_ThenUpdatesItWhenSelectedAgain()
        Dim file As String = FreshDatabase()
        Dim id As Long
        Dim form As frmMain = Opened(file, id)
        Run(form, "cmdAppNew_Click")
        Ctl(Of Control)(form, "txtAppName").Text = "Call"
        ' 31/31/2026 fails conversion; the user sees the conversion error text, no row is written,
        ' and the typed name stays for correction.
        Ctl(Of Control)(form, "txtAppDate").Text = "31/31/2026"
        Assert.Equal({"Conversion from string ""31/31/2026"" to type 'Date' is not valid."}, Answering("OK", Sub() Run(form, "cmdAppSave_Click")))
        Assert.Empty(Sql(file, "SELECT * FROM APPOINTMENT"))
        Assert.Equal("Call", Ctl(Of Control)(form, "txtAppName").Text)
        Ctl(Of Control)(form, "txtAppDate").Text = "02/01/2026"
        Ctl(Of Control)(form, "txtAppTime").Text = "09:15:00"
        Ctl(Of Control)(form, "txtAppDetails").Text = "It's broken"
        Ctl(Of Control)(form, "comboStatus").Text = "On Hold"
        Ctl(Of Control)(form, "txtProblem").Text = "Printer"
        Ctl(Of Control)(form, "txtSolutions").Text = "Restart"
        Run(form, "cmdAppSave_Click")
        ' Values are read back as text: On Hold is stored as 2 and the date as its OLE Automation
        ' number, so 02/01/2026 is read day-first as 2 January.
        Assert.Equal({CStr(id), "Call", "2", CStr(New Date(2026, 1, 2).ToOADate()), "09:15:00", "It's broken", "Printer", "Restart"},
                     Sql(file, "SELECT CustomerID, AppName, AppStatus, AppDate, AppTime, AppDetails, AppProblem, AppSolution FROM APPOINTMENT").Single().Select(Function(v) CStr(v)).ToArray())
        Assert.Equal({"Call"}, Listed(form))

        ' Selecting the saved note again gives it its ID, so Save & Close updates that row (Single
        ' still holds) to status 4, Completed, and returns to tab 0.
        SelectNote(form, 0)
        Ctl(Of Control)(form, "comboStatus").Text = "Completed"
        Run(form, "cmdAppSaveClose_Click")
        Assert.Equal(4L, Sql(file, "SELECT AppStatus FROM APPOINTMENT").Single()(0))
        Assert.Equal(0, Ctl(Of TabControl)(form, "C1DockingTab1").SelectedIndex)
        form.Hide()
    End Sub

    <Fact>
    Public Sub SaveNote_WithCustomerID0_IsRefusedByBothButtons()
        Dim file As String = FreshDatabase()
        Dim form As frmMain = Started()
        ' CmdNew_Click leaves no customer open, and both note save buttons must refuse with the
        ' same message and write nothing.
        Run(form, "CmdNew_Click")
        Ctl(Of Control)(form, "txtAppName").Text = "Call"
        For Each save As String In {"cmdAppSave_Click", "cmdAppSaveClose_Click"}
            Assert.Equal({"Pelase create a customer account first."}, Answering("OK", Sub() Run(form, save)))
        Next
        Assert.Empty(Sql(file, "SELECT * FROM APPOINTMENT"))
        form.Hide()
    End Sub

    <Fact>
    Public Sub PickADate_WritesTheDayAsDdMMyyyyAndTheTime_AMonthFirstCultureSavesTheSameDayAndAnAfternoonTime()
        Dim file As String = FreshDatabase()
        Dim id As Long
        Dim form As frmMain = Opened(file, id)
        Dim calendar As MonthCalendar = Ctl(Of MonthCalendar)(form, "C1Calendar1")
        calendar.SetDate(New Date(2026, 3, 7))
        ' OnDateSelected is protected, so reflection calls it to raise the event that a user's
        ' pick raises.
        Dim pick As Action = Sub() GetType(MonthCalendar).GetMethod("OnDateSelected", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(calendar, {New DateRangeEventArgs(calendar.SelectionStart, calendar.SelectionEnd)})
        pick()
        ' 7 March 2026 is written day first as 07/03/2026, and the time in 24-hour form.
        Assert.Equal("07/03/2026", Ctl(Of Control)(form, "txtAppDate").Text)
        Assert.Matches("^([01][0-9]|2[0-3]):[0-5][0-9]:[0-5][0-9]$", Ctl(Of Control)(form, "txtAppTime").Text)

        ' en-US, in a time zone where it is now 14:00 to 14:59.
        Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
        Dim zone As String = Environment.GetEnvironmentVariable("TZ")
        ' Etc/GMT signs run opposite to UTC offsets: at 11:xx UTC the offset is 3, giving
        ' Etc/GMT-3, which is UTC+3, so local time is 14:xx; at 16:xx UTC it is Etc/GMT+2.
        Dim offset As Integer = 14 - Date.UtcNow.Hour
        Environment.SetEnvironmentVariable("TZ", "Etc/GMT" & If(offset < 0, "+", "-") & Math.Abs(offset))
        ' TimeZoneInfo caches the local zone, so the cache is cleared for the new TZ to take
        ' effect, and again after it is restored.
        TimeZoneInfo.ClearCachedData()
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        ' Under en-US, saving must still store 7 March and not 3 July.
        Try
            pick()
            Ctl(Of Control)(form, "txtAppName").Text = "Call"
            Run(form, "cmdAppSave_Click")
        Finally
            ' Culture and zone are restored even if the save throws, since later tests run in the
            ' same process.
            Threading.Thread.CurrentThread.CurrentCulture = culture
            Environment.SetEnvironmentVariable("TZ", zone)
            TimeZoneInfo.ClearCachedData()
        End Try
        Dim saved As Object() = Sql(file, "SELECT AppDate, AppTime FROM APPOINTMENT").Single()
        Assert.Equal(New Date(2026, 3, 7).ToOADate(), CDbl(saved(0)))
        ' 15 is also accepted because the clock may pass the hour between setting the zone and
        ' saving.
        Assert.Matches("^1[45]:[0-5][0-9]:[0-5][0-9]$", CStr(saved(1)))
        form.Hide()
    End Sub

    <Fact>
    Public Sub RemoveNote_RemovesTheSelectedOne_WithNoneSaysNothingToRemove()
        Dim file As String = FreshDatabase()
        Dim id As Long
        Dim form As frmMain = Opened(file, id)
        AddNote(file, id, "Call", 1, Date.Today)
        AddNote(file, id, "Visit", 1, Date.Today)
        Run(form, "Refresh_Customer_Appointment", 0)
        SelectNote(form, 0)
        ' Removing index 0 leaves Visit in both the list and the table.
        Assert.Equal({"Contact Note removed successfully."}, Answering("OK", Sub() Run(form, "cmdAppRemove_Click")))
        Assert.Equal({"Visit"}, Listed(form))
        Assert.Equal({"Visit"}, Sql(file, "SELECT AppName FROM APPOINTMENT").Select(Function(r) CStr(r(0))).ToArray())
        ' A second remove expects the nothing-to-remove message, so no note is left selected after
        ' a removal, and the one row stays.
        Assert.Equal({"Nothing to remove. Please try again"}, Answering("OK", Sub() Run(form, "cmdAppRemove_Click")))
        Assert.Single(Sql(file, "SELECT * FROM APPOINTMENT"))
        form.Hide()
    End Sub

    <Fact>
    Public Sub Filters_HideCompletedAndNotCompleted_AloneAndWithHide()
        Dim file As String = FreshDatabase()
        Dim id As Long
        Dim form As frmMain = Opened(file, id)
        ' The notes span past, today and future with status 4 (done) or not, so each filter
        ' combination yields a different list.
        AddNote(file, id, "PastDone", 4, Date.Today.AddDays(-3))
        AddNote(file, id, "PastOpen", 1, Date.Today.AddDays(-3))
        AddNote(file, id, "TodayDone", 4, Date.Today)
        AddNote(file, id, "FutureOpen", 2, Date.Today.AddDays(5))
        Dim hide As CheckBox = Ctl(Of CheckBox)(form, "chkHide")
        Dim complete As CheckBox = Ctl(Of CheckBox)(form, "chkComplete")
        Dim notComplete As CheckBox = Ctl(Of CheckBox)(form, "chkNotComplete")
        Run(form, "Refresh_Customer_Appointment", 0)
        Assert.Equal({"PastDone", "PastOpen", "TodayDone", "FutureOpen"}, Listed(form))
        ' Checking a box reloads the list at once, with no call to Refresh_Customer_Appointment.
        complete.Checked = True
        Assert.Equal({"PastDone", "TodayDone"}, Listed(form))
        ' chkComplete and chkNotComplete exclude each other; checking one clears the other.
        notComplete.Checked = True
        Assert.False(complete.Checked)
        Assert.Equal({"PastOpen", "FutureOpen"}, Listed(form))
        ' chkHide drops notes dated before today, and here checking it also clears chkNotComplete.
        hide.Checked = True
        Assert.False(notComplete.Checked)
        Assert.Equal({"TodayDone", "FutureOpen"}, Listed(form))
        complete.Checked = True
        Assert.Equal({"TodayDone"}, Listed(form))
        notComplete.Checked = True
        Assert.Equal({"FutureOpen"}, Listed(form))
        notComplete.Checked = False
        Assert.Equal({"TodayDone", "FutureOpen"}, Listed(form))
        hide.Checked = False
        Assert.Equal({"PastDone", "PastOpen", "TodayDone", "FutureOpen"}, Listed(form))
        ' These notes are added without a refresh, so the list below shows that checking a filter
        ' reads the database again; the status 0 note is not counted as completed.
        AddNote(file, id, "LaterDone", 4, Date.Today)
        AddNote(file, id, "NoStatus", 0, Date.Today)
        complete.Checked = True
        Assert.Equal({"PastDone", "TodayDone", "LaterDone"}, Listed(form))
        form.Hide()
    End Sub

End Class
