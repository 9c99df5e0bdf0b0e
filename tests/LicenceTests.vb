Imports WindowsApplication1

''' <summary>
''' The licence check stays in force: these tests make no valid key.
''' </summary>
Public Class LicenceTests

    ''' <summary>
    ''' Ten customers keep saving open; the eleventh, added while no form is shown, makes the next
    ''' frmMain show the demo message during Load and disable all four save buttons.
    ''' </summary>
    <Fact>
    Public Sub Demo_WithMoreThan10Customers_DisablesTheSaveButtons()
        Dim file As String = FreshDatabase()
        For i As Integer = 1 To 10
            AddCustomer(file, "Customer", "Number" & i)
        Next
        Dim form As frmMain = Started()
        Assert.Equal({True, True, True, True}, SavingAllowed(form))
        Assert.Equal("Customer Management System - Demo Version", form.Text)
        form.Hide()
        AddCustomer(file, "Customer", "Number11")
        ' A new form is made so that Load runs again against the database that now holds eleven
        ' customers.
        form = New frmMain
        Assert.Equal({"Demo Version found! Please contact customer services."}, Answering("OK", Sub() form.Show()))
        Assert.Equal({False, False, False, False}, SavingAllowed(form))
        form.Hide()
    End Sub

    <Fact>
    Public Sub StoredKeyThatDoesNotMatch_DisablesTheSaveButtons()
        Dim file As String = FreshDatabase()
        Dim form As frmMain = Started()
        ' The serial the form shows is stored with a key string not made for it, so the next Load
        ' finds a licence row whose key does not match.
        Dim serial As String = Ctl(Of TextBox)(form, "txtSerialNo").Text
        form.Hide()
        Sql(file, "INSERT INTO LICENSE (LicenseSerial, LicenseKey, LicenseDate) VALUES (@p0, @p1, @p2)", serial, "bm90IGEga2V5", "01/01/2026")
        form = New frmMain
        Assert.Equal({"Wrong License Key! Please contact customer services."}, Answering("OK", Sub() form.Show()))
        Assert.Equal({False, False, False, False}, SavingAllowed(form))
        form.Hide()
    End Sub

    <Fact>
    Public Sub Update_WithNoKeyOrAKeyNotForThisSerial_IsRefused()
        Dim file As String = FreshDatabase()
        Dim form As frmMain = Started()
        ' The test expects an empty key and then a key string not made for this serial to be
        ' refused, with no row written to LICENSE.
        Ctl(Of TextBox)(form, "txtLicense").Text = ""
        Assert.Equal({"License key missing! Please try again."}, Answering("OK", Sub() Run(form, "cmdLicUpdate_Click")))
        Ctl(Of TextBox)(form, "txtLicense").Text = "bm90IGEga2V5"
        Assert.Equal({"Wrong License Key! Please contact customer services."}, Answering("OK", Sub() Run(form, "cmdLicUpdate_Click")))
        Assert.Empty(Sql(file, "SELECT * FROM LICENSE"))
        form.Hide()
    End Sub

End Class
