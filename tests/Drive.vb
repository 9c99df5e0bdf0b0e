Imports System.IO
Imports System.Reflection
Imports Mono.Data.Sqlite
Imports WindowsApplication1

''' <summary>
''' Drives frmMain as a user does: a fresh database named in App.pth, the form's controls and
''' handlers by name, and an answer to each message box it shows.
''' </summary>
Public Module Drive
    Private Const Members As BindingFlags = BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.Instance

    ''' <summary>When set, each message is also written to standard output as it is seen.</summary>
    Public Echo As Boolean

    ''' <summary>The file that a file dialog is given; with none, the dialog is cancelled.</summary>
    Public Pick As String

    ''' <summary>
    ''' A new empty database made from src/Database.sql, named in App.pth where frmMain reads it.
    ''' </summary>
    Public Function FreshDatabase() As String
        Dim file As String = Path.Combine(Path.GetTempPath(), "cm-" & Guid.NewGuid().ToString("N") & ".MDB")
        Sql(file, IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Database.sql")))
        IO.File.WriteAllText(Path.Combine(Application.StartupPath, "App.pth"), file)
        Return file
    End Function

    ''' <summary>
    ''' Runs SQL on the database file, with values for @p0, @p1, ..., and gives each row's values.
    ''' </summary>
    Public Function Sql(ByVal file As String, ByVal text As String, ByVal ParamArray values() As Object) As List(Of Object())
        Dim rows As New List(Of Object())
        Using link As New SqliteConnection("Data Source=" & file)
            link.Open()
            Using command As New SqliteCommand(text, link)
                For i As Integer = 0 To values.Length - 1
                    command.Parameters.AddWithValue("@p" & i, values(i))
                Next
                Using reader As SqliteDataReader = command.ExecuteReader()
                    Do
                        While reader.Read()
                            Dim row(reader.FieldCount - 1) As Object
                            reader.GetValues(row)
                            rows.Add(row)
                        End While
                    Loop While reader.NextResult()
                End Using
            End Using
        End Using
        Return rows
    End Function

    ''' <summary>
    ''' Adds a customer named first and last, with a work phone, to the database; gives its ID.
    ''' </summary>
    Public Function AddCustomer(ByVal file As String, ByVal first As String, ByVal last As String) As Long
        Sql(file, "INSERT INTO CUSTOMER (CustomerName, FirstName, LastName, WorkPhone, Mobile, Address1, PostCode, Email, DOB, Gender, Marital) " &
            "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)",
            first & " " & last, first, last, "0161 " & last.Length, "07700", "1 High St", "AB1 2CD", first & "@example.com", 0, 1, 0)
        Return CLng(Sql(file, "SELECT max(CustomerID) FROM CUSTOMER")(0)(0))
    End Function

    ''' <summary>Adds a note of that name, status and day, at 10:30, to the customer of that ID.</summary>
    Public Sub AddNote(ByVal file As String, ByVal id As Long, ByVal name As String, ByVal status As Integer, ByVal day As Date)
        Sql(file, "INSERT INTO APPOINTMENT (CustomerID, AppName, AppStatus, AppDate, AppTime, AppDetails, AppProblem, AppSolution) " &
            "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7)", id, name, status, day.ToOADate(), "10:30:00", name & " details", name & " problem", name & " solution")
    End Sub

    ''' <summary>Whether each of the four save buttons (customer and note, Save and Save &amp; Close) is enabled.</summary>
    Public Function SavingAllowed(ByVal form As frmMain) As Boolean()
        Return {"CmdSave", "cmdSaveClose", "cmdAppSave", "cmdAppSaveClose"}.Select(Function(n) Ctl(Of Button)(form, n).Enabled).ToArray()
    End Function

    ''' <summary>
    ''' frmMain shown, so that its Load runs, with each message box answered by reply.
    ''' </summary>
    Public Function Started(Optional ByVal reply As String = "OK") As frmMain
        Dim form As New frmMain
        Answering(reply, Sub() form.Show())
        Return form
    End Function

    ''' <summary>Double-clicks the customer of that name in the customer list.</summary>
    Public Sub OpenCustomer(ByVal form As frmMain, ByVal name As String)
        Ctl(Of ListView)(form, "ListViewCustomer").FindItemWithText(name).Selected = True
        Run(form, "ListViewCustomer_DoubleClick")
    End Sub

    Public Function Ctl(Of T)(ByVal form As frmMain, ByVal name As String) As T
        Return CType(GetType(frmMain).GetProperty(name, Members).GetValue(form, Nothing), T)
    End Function

    ''' <summary>
    ''' Calls one of frmMain's own methods by name; a handler gets the form as sender and a new
    ''' event argument of the type it takes.
    ''' </summary>
    Public Sub Run(ByVal form As frmMain, ByVal method As String, ByVal ParamArray args() As Object)
        Dim found As MethodInfo = GetType(frmMain).GetMethod(method, Members)
        If args.Length = 0 AndAlso found.GetParameters().Length = 2 Then
            args = {form, Activator.CreateInstance(found.GetParameters()(1).ParameterType)}
        End If
        Try
            found.Invoke(form, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Sub

    ''' <summary>
    ''' Runs Tests.exe as a child process (see Child) on the database that App.pth names; gives its
    ''' exit code, 0 where the job ended the program, and the messages it showed.
    ''' </summary>
    Public Function InChild(ByVal reply As String, ByVal ParamArray steps() As String) As Tuple(Of Integer, String())
        Dim start As New ProcessStartInfo("mono", "Tests.exe " & reply & " " & String.Join(" ", steps)) With {
            .UseShellExecute = False, .RedirectStandardOutput = True, .WorkingDirectory = AppDomain.CurrentDomain.BaseDirectory}
        Using child As Process = Process.Start(start)
            Dim output As String = child.StandardOutput.ReadToEnd()
            child.WaitForExit()
            Return Tuple.Create(child.ExitCode, output.Split({Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries))
        End Using
    End Function

    ''' <summary>
    ''' Runs job, answering each message box it shows with the button named reply (or its only
    ''' button) and each file dialog with Pick, and gives the messages in the order they were shown.
    ''' </summary>
    Public Function Answering(ByVal reply As String, ByVal job As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 30}
        AddHandler timer.Tick,
            Sub()
                For Each open As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If open.GetType().Name = "MessageBoxForm" AndAlso open.Visible AndAlso answered.Add(open) Then
                        Dim text As String = CStr(open.GetType().GetField("msgbox_text", Members).GetValue(open))
                        seen.Add(text)
                        If Echo Then Console.WriteLine(text)
                        Dim buttons As List(Of Button) = open.Controls.OfType(Of Button).ToList()
                        Dim button As Button = If(buttons.FirstOrDefault(Function(b) b.Text = reply), buttons(0))
                        button.PerformClick()
                    ElseIf open.GetType().Name = "DialogForm" AndAlso open.Visible AndAlso answered.Add(open) Then
                        Dim dialog As Object = open.GetType().GetField("owner", Members).GetValue(open)
                        CType(GetType(FileDialog).GetField("fileNameComboBox", Members).GetValue(dialog), ComboBox).Text = Pick
                        Dim button As String = If(Pick Is Nothing, "cancelButton", "openSaveButton")
                        CType(GetType(FileDialog).GetField(button, Members).GetValue(dialog), Button).PerformClick()
                    End If
                Next
            End Sub
        timer.Start()
        Try
            job()
        Finally
            timer.Dispose()
        End Try
        Return seen
    End Function

End Module
