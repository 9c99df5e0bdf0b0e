Imports WindowsApplication1

Public Class CustomerTests

    ''' <summary>
    ''' Gives the first-column text of each row in list order, which is the customer's full name.
    ''' </summary>
    Private Shared Function Rows(ByVal form As frmMain) As List(Of String)
        Return Ctl(Of ListView)(form, "ListViewCustomer").Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToList()
    End Function

    <Fact>
    Public Sub ListAndReset_ShowEveryCustomerInSevenColumnsAndClearTheSearch()
        Dim file As String = FreshDatabase()
        Dim id As Long = AddCustomer(file, "Anna", "Smith")
        Dim form As frmMain = Started()
        Dim row As ListViewItem = Ctl(Of ListView)(form, "ListViewCustomer").Items(0)
        ' The seven columns, left to right, are the full name, two phone numbers, the first
        ' address line, the post code, the ID and the email, taken from the values AddCustomer
        ' stored.
        Assert.Equal({"Anna Smith", "0161 5", "07700", "1 High St", "AB1 2CD", CStr(id), "Anna@example.com"},
                     row.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray())
        ' Bob is added after the form has loaded, so seeing him after Reset shows that Reset reads
        ' the database again and clears the search box.
        AddCustomer(file, "Bob", "Jones")
        Ctl(Of TextBox)(form, "txtSearch").Text = "Anna"
        Run(form, "cmdReset_Click")
        Assert.Equal("", Ctl(Of TextBox)(form, "txtSearch").Text)
        Assert.Equal({"Anna Smith", "Bob Jones"}, Rows(form))
        form.Hide()
    End Sub

    <Fact>
    Public Sub Search_ByButtonOrEnter_ListsNamesContainingTheText()
        Dim file As String = FreshDatabase()
        AddCustomer(file, "Anna", "Smith")
        AddCustomer(file, "Bob", "Jones")
        Dim form As frmMain = Started()
        ' Lower-case "smi" finds Smith, so the match ignores case and may fall anywhere in the
        ' name.
        Ctl(Of TextBox)(form, "txtSearch").Text = "smi"
        Run(form, "cmdSearch_Click")
        Assert.Equal({"Anna Smith"}, Rows(form))
        Ctl(Of TextBox)(form, "txtSearch").Text = "jon"
        ' Enter in the search box runs the same search; the event carries the Enter character,
        ' ChrW(13).
        Run(form, "txtSearch_KeyPress", form, New KeyPressEventArgs(ChrW(Keys.Enter)))
        Assert.Equal({"Bob Jones"}, Rows(form))
        Ctl(Of TextBox)(form, "txtSearch").Text = ""
        Run(form, "cmdSearch_Click")
        ' An empty search leaves the list as it was, still only Bob, rather than listing every
        ' customer.
        Assert.Equal({"Bob Jones"}, Rows(form))
        form.Hide()
    End Sub

    <Fact>
    Public Sub Open_FillsTheDetailsAndLoadsTheNotes()
        Dim file As String = FreshDatabase()
        Dim id As Long = AddCustomer(file, "Anna", "Smith")
        ' DOB is stored as an OLE Automation date number. Gender 0 and Marital 1 show below as
        ' Male and Married.
        Sql(file, "UPDATE CUSTOMER SET DOB = @p0, Gender = 0, Marital = 1, Title = 'Dr' WHERE CustomerID = @p1", New Date(1980, 5, 17).ToOADate(), id)
        AddNote(file, id, "Call back", 1, Date.Today)
        Dim form As frmMain = Started()
        OpenCustomer(form, "Anna Smith")
        Assert.Equal(CStr(id), Ctl(Of Label)(form, "lblCustomerID").Text)
        Assert.Equal("Dr", Ctl(Of ComboBox)(form, "ComboTitle").Text)
        Assert.Equal("Smith", Ctl(Of TextBox)(form, "txtSurname").Text)
        Assert.Equal(New Date(1980, 5, 17), Ctl(Of DateTimePicker)(form, "DateTimeDOB").Value.Date)
        Assert.Equal("Male", Ctl(Of ComboBox)(form, "ComboGender").Text)
        Assert.Equal("Married", Ctl(Of ComboBox)(form, "ComboMarital").Text)
        Assert.Equal("Call back", Ctl(Of ListView)(form, "ListViewApp").Items(0).Text)
        ' Opening a customer also switches to the details tab, at index 1.
        Assert.Equal(1, Ctl(Of TabControl)(form, "C1DockingTab1").SelectedIndex)

        ' Bob gets a NULL DOB. Reset is needed so that the list, loaded before he was added, shows
        ' him. Opening him must raise no message box, his marital status shows Single and his note
        ' list is empty.
        Sql(file, "UPDATE CUSTOMER SET DOB = NULL WHERE CustomerID = @p0", AddCustomer(file, "Bob", "Jones"))
        Run(form, "cmdReset_Click")
        Assert.Empty(Answering("OK", Sub() OpenCustomer(form, "Bob Jones")))
        Assert.Equal("Single", Ctl(Of ComboBox)(form, "ComboMarital").Text)
        Assert.Empty(Ctl(Of ListView)(form, "ListViewApp").Items)
        form.Hide()
    End Sub

    <Fact>
    Public Sub New_ClearsThePageAndMarksTheCustomerUnsaved()
        Dim file As String = FreshDatabase()
        AddCustomer(file, "Anna", "Smith")
        Dim form As frmMain = Started()
        OpenCustomer(form, "Anna Smith")
        Run(form, "CmdNew_Click")
        ' An ID of "0" marks a customer not yet saved, and New also blanks the text fields.
        Assert.Equal("0", Ctl(Of Label)(form, "lblCustomerID").Text)
        Assert.Equal("", Ctl(Of TextBox)(form, "txtFirstName").Text)
        Assert.Equal("", Ctl(Of TextBox)(form, "txtWorkPhone").Text)
        form.Hide()
    End Sub

    <Fact>
    Public Sub EnteringTheDetailsPageWithNoNames_AsksToAddANewRecord()
        FreshDatabase()
        Dim form As frmMain = Started()
        Ctl(Of Label)(form, "lblCustomerID").Text = ""
        ' The question comes from selecting the details tab while the ID label is blank; Yes
        ' starts a new record and sets the ID to "0".
        Dim asked As List(Of String) = Answering("Yes", Sub() Ctl(Of TabControl)(form, "C1DockingTab1").SelectedIndex = 1)
        Assert.Equal({"Do you want to add new record?"}, asked)
        Assert.Equal("0", Ctl(Of Label)(form, "lblCustomerID").Text)
        form.Hide()
    End Sub

    <Fact>
    Public Sub Save_InsertsANewCustomerThenUpdatesIt_EveryFieldRoundTrips()
        Dim file As String = FreshDatabase()
        Dim form As frmMain = Started()
        ' Answering Yes starts a new record, so the first save below inserts a row.
        Answering("Yes", Sub() Ctl(Of TabControl)(form, "C1DockingTab1").SelectedIndex = 1)
        ' The apostrophe in O'Brien must survive the save unchanged.
        Dim fields As New Dictionary(Of String, String) From {
            {"ComboTitle", "Mrs"}, {"txtFirstName", "Siobhan"}, {"txtSurname", "O'Brien"}, {"txtMiddleName", "Ann"},
            {"txtWorkPhone", "0161 1"}, {"txtHomePhone", "0161 2"}, {"txtMobile", "07700 3"}, {"txtFax", "0161 4"},
            {"txtEmail", "s@example.com"}, {"txtAdd1", "1 Quay St"}, {"txtAdd2", "Town"}, {"txtAdd3", "County"},
            {"txtAdd4", "Region"}, {"txtPostCode", "M1 1AA"}, {"comboCountry", "Ireland"}, {"txtDetailNote", "Details"},
            {"txtSummary", "Summary"}, {"txtProduct", "Product"}, {"txtVersion", "2.1"}, {"txtContract", "C-1"},
            {"txtContractStatus", "Open"}, {"ComboGender", "Female"}, {"ComboMarital", "Married"}}
        For Each field In fields
            Ctl(Of Control)(form, field.Key).Text = field.Value
        Next
        Ctl(Of DateTimePicker)(form, "DateTimeDOB").Value = New Date(1975, 3, 9)
        Run(form, "CmdSave_Click")

        Dim saved As Object() = Sql(file, "SELECT Title, FirstName, LastName, MiddleName, WorkPhone, HomePhone, Mobile, Fax, Email, " &
            "Address1, Address2, Address3, Address4, PostCode, Country, Details, Summary, Product, Version, Contract, " &
            "ContractStatus, CustomerName, DOB, Gender, Marital, CustomerID FROM CUSTOMER").Single()
        ' The first 21 entries are the text fields, in the same order as the first 21 selected
        ' columns; gender and marital are checked separately below.
        Assert.Equal(fields.Values.Take(21).ToArray(), saved.Take(21).Select(Function(v) CStr(v)).ToArray())
        ' CustomerName is built as the first name, a space and the surname.
        Assert.Equal("Siobhan O'Brien", saved(21))
        Assert.Equal(New Date(1975, 3, 9).ToOADate(), CDbl(saved(22)))
        ' Female and Married are both stored as 1. Together with Male stored as 0, this pins down
        ' the gender mapping.
        Assert.Equal({1L, 1L}, {CLng(saved(23)), CLng(saved(24))})
        Assert.Equal({"Siobhan O'Brien"}, Rows(form))

        OpenCustomer(form, "Siobhan O'Brien")
        Ctl(Of TextBox)(form, "txtMobile").Text = "07700 9"
        Ctl(Of ComboBox)(form, "ComboGender").Text = "Male"
        Run(form, "cmdSaveClose_Click")
        ' Single shows that the second save updated the row rather than inserting another, and
        ' Male is stored as "0".
        Assert.Equal({"07700 9", "0"}, Sql(file, "SELECT Mobile, Gender FROM CUSTOMER").Single().Select(Function(v) CStr(v)).ToArray())
        ' Save and close also goes back to the list tab, at index 0.
        Assert.Equal(0, Ctl(Of TabControl)(form, "C1DockingTab1").SelectedIndex)
        form.Hide()
    End Sub

    <Fact>
    Public Sub Remove_AfterYesDeletesTheCustomerAndItsNotes_NoKeepsBoth()
        Dim file As String = FreshDatabase()
        Dim id As Long = AddCustomer(file, "Anna", "Smith")
        AddNote(file, id, "Call back", 1, Date.Today)
        Dim form As frmMain = Started()
        OpenCustomer(form, "Anna Smith")
        Answering("No", Sub() Run(form, "cmdRemove_Click"))
        ' Answering No leaves the customer in place; SQLite's count comes back as a Long, hence
        ' 1L.
        Assert.Equal(1L, Sql(file, "SELECT count(*) FROM CUSTOMER")(0)(0))
        Dim asked As List(Of String) = Answering("Yes", Sub() Run(form, "cmdRemove_Click"))
        ' The question names the surname first, then the first name.
        Assert.StartsWith("Remove customer - Smith, Anna.", asked.Single())
        ' One query adds both tables' counts, so 0 shows that the customer and its note are both
        ' gone.
        Assert.Equal(0L, Sql(file, "SELECT (SELECT count(*) FROM CUSTOMER) + (SELECT count(*) FROM APPOINTMENT)")(0)(0))
        Assert.Empty(Rows(form))
        Run(form, "CmdNew_Click")
        ' After New no saved customer is open, so Remove only says there is nothing to remove.
        Assert.Equal({"Nothing to remove"}, Answering("OK", Sub() Run(form, "cmdRemove_Click")))
        form.Hide()
    End Sub

End Class
