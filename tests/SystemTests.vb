Imports System.IO
Imports WindowsApplication1

Public Class SystemTests

    Private Shared Function Names(ByVal file As String) As String()
        Return Sql(file, "SELECT CustomerName FROM CUSTOMER").Select(Function(r) CStr(r(0))).ToArray()
    End Function

    ''' <summary>A file of that name in a new folder of its own, beside the database file.</summary>
    Private Shared Function Beside(ByVal file As String, ByVal name As String) As String
        ' The folder is named after the database file without its extension, so cm-x.MDB gets a
        ' cm-x folder of its own in the temp folder.
        Dim folder As String = Path.Combine(Path.GetDirectoryName(file), Path.GetFileNameWithoutExtension(file))
        Directory.CreateDirectory(folder)
        Return Path.Combine(folder, name)
    End Function

    <Fact>
    Public Sub Backup_Automatic_CompactsReplacesCopiesToTheBackupFolderAndReopens()
        Dim file As String = FreshDatabase()
        AddCustomer(file, "Anna", "Smith")
        Dim folder As String = Path.Combine(Application.StartupPath, "Backup")
        ' The Backup folder is removed first, so the copy checked below is one this run wrote.
        If Directory.Exists(folder) Then Directory.Delete(folder, True)
        ' A leftover Info.MDB in the temp folder must not stop the backup, and the test expects it
        ' to be gone afterwards.
        IO.File.WriteAllText(Path.Combine(Path.GetTempPath(), "Info.MDB"), "left by a backup that failed")
        Dim form As frmMain = Started()
        Assert.Equal({"Automatic Backup?", "Backup the Database successfully!"}, Answering("Yes", Sub() Run(form, "C1CmdBackup_Click")))
        ' The automatic copy is named by today's date as ddMMyy with extension .001, so 7 March
        ' 2026 gives 070326.001.
        Dim copy As String = Path.Combine(folder, Date.Today.ToString("ddMMyy") & ".001")
        Assert.Equal({"Anna Smith"}, Names(copy))
        Assert.Equal({"Anna Smith"}, Names(file))
        Assert.False(IO.File.Exists(Path.Combine(Path.GetTempPath(), "Info.MDB")))
        ' Reset reloads the list, showing that the database reopened with its data intact.
        Run(form, "cmdReset_Click")
        Assert.Equal("Anna Smith", Ctl(Of ListView)(form, "ListViewCustomer").Items(0).Text)
        form.Hide()
    End Sub

    <Fact>
    Public Sub Backup_ToAChosenFile_WritesTheCopyThere()
        Dim file As String = FreshDatabase()
        AddCustomer(file, "Anna", "Smith")
        Dim chosen As String = Beside(file, "chosen.001")
        Dim form As frmMain = Started()
        ' Answering No to automatic backup leads to a file dialog, which gets this path; Pick is
        ' cleared in Finally so later dialogs are cancelled.
        Pick = chosen
        Try
            Assert.Equal({"Automatic Backup?", "Backup the Database successfully!"}, Answering("No", Sub() Run(form, "C1CmdBackup_Click")))
        Finally
            Pick = Nothing
        End Try
        Assert.Equal({"Anna Smith"}, Names(chosen))
        Assert.Equal({"Anna Smith"}, Names(file))
        form.Hide()
    End Sub

    <Fact>
    Public Sub Restore_ReplacesTheDatabaseWithTheChosenFileAndEndsTheProgram()
        Dim backup As String = FreshDatabase()
        AddCustomer(backup, "Restored", "Person")
        Dim chosen As String = Beside(backup, "restore.001")
        IO.File.Move(backup, chosen)
        Dim file As String = FreshDatabase()
        AddCustomer(file, "Anna", "Smith")
        Dim form As frmMain = Started()
        ' A copy of the backup in the temp folder is expected to fail to restore, and the form
        ' stays usable, with no message on reset and only Anna Smith listed.
        Dim failing As String = Path.Combine(Path.GetTempPath(), "failing.001")
        IO.File.Copy(chosen, failing, True)
        Pick = failing
        Try
            Assert.Equal("Can't restore Database!", Answering("OK", Sub() Run(form, "C1CmdRestore_Click")).Last())
        Finally
            Pick = Nothing
        End Try
        Assert.Empty(Answering("OK", Sub() Run(form, "cmdReset_Click")))
        Assert.Equal("Anna Smith", Ctl(Of ListView)(form, "ListViewCustomer").Items.Cast(Of ListViewItem).Single().Text)
        form.Hide()
        IO.File.WriteAllText(Path.Combine(Path.GetTempPath(), "Info.MDB"), "left by a restore that failed")
        ' A successful restore ends the program, so it runs in a child Tests.exe; exit code 0 and
        ' one message that starts with the success text are expected.
        Dim result = InChild("OK", "Pick=" & chosen, "C1CmdRestore_Click")
        Assert.Equal(0, result.Item1)
        Assert.StartsWith("Restore Database successfully!", result.Item2.Single())
        ' A new form here reads the database that App.pth names, which now holds the restored
        ' customer.
        form = Started()
        Assert.Equal("Restored Person", Ctl(Of ListView)(form, "ListViewCustomer").Items.Cast(Of ListViewItem).Single().Text)
        form.Hide()
    End Sub

    <Fact>
    Public Sub EraseAllData_AfterYesEmptiesTheTablesAndEndsTheProgram_NoChangesNothing()
        Dim file As String = FreshDatabase()
        Dim id As Long = AddCustomer(file, "Anna", "Smith")
        AddNote(file, id, "Call", 1, Date.Today)
        ' With the customer and the note, this row makes three in all, so the count covers all
        ' three tables that erasing empties.
        Sql(file, "INSERT INTO ACCOUNT (LoginName, LoginPassword) VALUES ('admin', 'secret')")
        Dim form As frmMain = Started()
        Assert.Equal({"Remove all data! Are you sure?"}, Answering("No", Sub() Run(form, "C1CmdErase_Click")))
        form.Hide()
        Dim count As String = "SELECT (SELECT count(*) FROM CUSTOMER) + (SELECT count(*) FROM APPOINTMENT) + (SELECT count(*) FROM ACCOUNT)"
        Assert.Equal(3L, Sql(file, count).Single()(0))
        ' Yes erases and ends the program, so it runs in a child; the count then drops from 3 to
        ' 0.
        Dim result = InChild("Yes", "C1CmdErase_Click")
        Assert.Equal(0, result.Item1)
        Assert.Equal({"Remove all data! Are you sure?", "Remove data completed successfully. Program need to restart"}, result.Item2)
        Assert.Equal(0L, Sql(file, count).Single()(0))
    End Sub

End Class
