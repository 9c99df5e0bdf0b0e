Imports WindowsApplication1

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests

    <Fact>
    Public Sub Start_LoadsAnEmptyDatabaseWithAboutHiddenAndSavingAllowed()
        FreshDatabase()
        Dim form As frmMain = Started()
        Assert.Empty(Ctl(Of ListView)(form, "ListViewCustomer").Items)
        Dim tabs As TabControl = Ctl(Of TabControl)(form, "C1DockingTab1")
        ' The About page is expected to be taken out of the tabs, not just hidden, and the serial
        ' to be eight upper-case hex digits.
        Assert.DoesNotContain(Ctl(Of TabPage)(form, "c1pageAbout"), tabs.TabPages.Cast(Of TabPage))
        Assert.Equal(0, tabs.SelectedIndex)
        Assert.Matches("^[0-9A-F]{8}$", Ctl(Of TextBox)(form, "txtSerialNo").Text)
        Assert.Equal({True, True, True, True}, SavingAllowed(form))
        form.Hide()
    End Sub

End Class
