Imports WindowsApplication1

Public Class AccountTests

    ''' <summary>
    ''' The pages count as locked only when the tab control is disabled and the login box shows. A
    ''' form whose login was cancelled has a hidden login and disabled tabs, so it is not locked.
    ''' </summary>
    Private Shared Function Locked(ByVal form As frmMain) As Boolean
        Return Not Ctl(Of TabControl)(form, "C1DockingTab1").Enabled AndAlso Ctl(Of Control)(form, "txtLoginName").Visible
    End Function

    Private Shared Sub AddAccount(ByVal file As String)
        Sql(file, "INSERT INTO ACCOUNT (LoginName, LoginPassword, ReadWrite) VALUES (@p0, @p1, 0)", "admin", "secret")
    End Sub

    ''' <summary>
    ''' Only fills the two boxes; the caller then runs cmdLogin_Click to act on them.
    ''' </summary>
    Private Shared Sub Enter(ByVal form As frmMain, ByVal name As String, ByVal password As String)
        Ctl(Of Control)(form, "txtLoginName").Text = name
        Ctl(Of Control)(form, "txtPassword").Text = password
    End Sub

    <Fact>
    Public Sub MenuBar_ShowsEachMenuAndAClickRunsItsCommand()
        FreshDatabase()
        Dim form As frmMain = Started()
        Dim menu As MenuStrip = Ctl(Of MenuStrip)(form, "C1MainMenu1")
        ' Maps each top menu's text to the texts of its drop-down items, in the order the bar
        ' shows them.
        Dim bar = menu.Items.Cast(Of ToolStripMenuItem).ToDictionary(Function(i) i.Text, Function(i) i.DropDownItems.Cast(Of ToolStripItem).Select(Function(d) d.Text).ToArray())
        Assert.Equal({"File", "System", "Security", "About"}, bar.Keys.ToArray())
        Assert.Equal({"Log off System", "Exit"}, bar("File"))
        Assert.Equal({"Backup System", "Restore System", "Erase All Data"}, bar("System"))
        Assert.Equal({"Create Account", "Edit Account"}, bar("Security"))
        ' A fresh database has no account, so File's first item, Log off, only warns, and the
        ' warning is answered with OK.
        Assert.Equal({"Please create a password before logoff. No account information found."},
                     Answering("OK", Sub() CType(menu.Items(0), ToolStripMenuItem).DropDownItems(0).PerformClick()))
        ' About's only item selects the fourth tab, at index 3.
        CType(menu.Items(3), ToolStripMenuItem).DropDownItems(0).PerformClick()
        Assert.Equal(3, Ctl(Of TabControl)(form, "C1DockingTab1").SelectedIndex)
        ' Security's first item, Create Account, turns the login button into Save Login.
        CType(menu.Items(2), ToolStripMenuItem).DropDownItems(0).PerformClick()
        Assert.Equal("Save Login", Ctl(Of Control)(form, "cmdLogin").Text)
        ' Hide is used, not Close, because closing the window ends the program, as the Exit test
        ' shows.
        form.Hide()
    End Sub

    <Fact>
    Public Sub CreateAccount_StoresTheLoginAndEndsTheProgram()
        Dim file As String = FreshDatabase()
        ' This runs in a child Tests.exe because a successful create ends the program. Child exits
        ' with 3 when every step returns, so an exit code of 0 shows that the job ended it.
        Dim result = InChild("OK", "C1CmdNew_Click", "txtLoginName=admin", "txtPassword=secret", "cmdLogin_Click")
        Assert.Equal(0, result.Item1)
        Assert.Equal({"Account created successfully! Program need to restart."}, result.Item2)
        ' Single also checks that exactly one ACCOUNT row was stored.
        Assert.Equal({"admin", "secret"}, Sql(file, "SELECT LoginName, LoginPassword FROM ACCOUNT").Single())
    End Sub

    <Fact>
    Public Sub CreateAccount_ThatExists_IsRefused()
        Dim file As String = FreshDatabase()
        AddAccount(file)
        Dim form As frmMain = Started()
        Run(form, "C1CmdNew_Click")
        Enter(form, "admin", "secret")
        Assert.Equal({"Account Information already exists. Please try again."}, Answering("OK", Sub() Run(form, "cmdLogin_Click")))
        ' The refusal must not have added a second row.
        Assert.Single(Sql(file, "SELECT * FROM ACCOUNT"))
        form.Hide()
    End Sub

    <Fact>
    Public Sub Login_LocksThePagesUntilTheRightLogin_CancelHidesTheLogin()
        Dim file As String = FreshDatabase()
        AddAccount(file)
        Dim form As frmMain = Started()
        Assert.True(Locked(form))
        Enter(form, "admin", "wrong")
        ' A wrong password gives a message and leaves the pages locked; only the matching pair
        ' unlocks them and hides the login.
        Assert.Equal({"Login failed! Please try again."}, Answering("OK", Sub() Run(form, "cmdLogin_Click")))
        Assert.True(Locked(form))
        Enter(form, "admin", "secret")
        Run(form, "cmdLogin_Click")
        Assert.True(Ctl(Of TabControl)(form, "C1DockingTab1").Enabled)
        Assert.False(Ctl(Of Control)(form, "txtLoginName").Visible)

        ' A second form on the same file starts locked again. Its Cancel hides the login but
        ' leaves the tabs disabled.
        Dim other As frmMain = Started()
        Run(other, "cmdLoginCancel_Click")
        Assert.False(Ctl(Of Control)(other, "txtLoginName").Visible)
        Assert.False(Ctl(Of TabControl)(other, "C1DockingTab1").Enabled)
        form.Hide()
        other.Hide()
    End Sub

    <Fact>
    Public Sub EditAccount_ChangesThePasswordAndEndsTheProgram()
        Dim file As String = FreshDatabase()
        AddAccount(file)
        ' The old password has to match before the new one replaces it, and success ends the
        ' program, hence the child process.
        Dim result = InChild("OK", "C1CmdEdit_Click", "txtLoginName=admin", "txtPassword=secret", "txtNewPassword=better", "cmdLogin_Click")
        Assert.Equal(0, result.Item1)
        Assert.Equal({"Account updated successfully. Program need to restart."}, result.Item2)
        Assert.Equal({"admin", "better"}, Sql(file, "SELECT LoginName, LoginPassword FROM ACCOUNT").Single())
    End Sub

    <Fact>
    Public Sub EditAccount_RefusesTheSamePasswordAWrongOldOneAndNoAccount()
        Dim file As String = FreshDatabase()
        Dim form As frmMain = Started()
        ' With no account, Edit refuses at once and never shows the edit login.
        Assert.Equal({"No account information found. Please set up a new account"}, Answering("OK", Sub() Run(form, "C1CmdEdit_Click")))
        form.Hide()
        AddAccount(file)
        form = Started()
        Run(form, "C1CmdEdit_Click")
        Assert.Equal("Edit Login", Ctl(Of Control)(form, "cmdLogin").Text)
        Enter(form, "admin", "secret")
        Ctl(Of Control)(form, "txtNewPassword").Text = "secret"
        ' A new password equal to the old one is refused, even though the old one is right.
        Assert.Equal({"Same password! Please try again."}, Answering("OK", Sub() Run(form, "cmdLogin_Click")))
        Enter(form, "admin", "wrong")
        Ctl(Of Control)(form, "txtNewPassword").Text = "better"
        ' A wrong old password is refused next, and the check below shows that neither attempt
        ' changed the stored password.
        Assert.Equal({"Account information not found.Please try again."}, Answering("OK", Sub() Run(form, "cmdLogin_Click")))
        Assert.Equal("secret", Sql(file, "SELECT LoginPassword FROM ACCOUNT").Single()(0))
        form.Hide()
    End Sub

    <Fact>
    Public Sub LogOff_LocksThePagesAndShowsTheLogin_RefusedWithNoAccount()
        Dim file As String = FreshDatabase()
        Dim form As frmMain = Started()
        ' Log off with no account only warns and leaves the tabs enabled. Once an account is
        ' added, the same running form locks on log off, so the account is looked up at that
        ' moment.
        Assert.Equal({"Please create a password before logoff. No account information found."}, Answering("OK", Sub() Run(form, "C1CmdLogoff_Click")))
        Assert.True(Ctl(Of TabControl)(form, "C1DockingTab1").Enabled)
        AddAccount(file)
        Run(form, "C1CmdLogoff_Click")
        Assert.True(Locked(form))
        Assert.Equal("Login", Ctl(Of Control)(form, "cmdLogin").Text)
        form.Hide()
    End Sub

    <Fact>
    Public Sub Exit_FromTheMenuOrByClosingTheWindow_EndsTheProgram()
        FreshDatabase()
        ' Both the Exit command and closing the window make the child exit with 0.
        Assert.Equal(0, InChild("OK", "C1CmdExit_Click").Item1)
        Assert.Equal(0, InChild("OK", "Close").Item1)
    End Sub

    <Fact>
    Public Sub About_ShowsVersionDatabaseAndSerial_OKGoesBackToTheList()
        Dim file As String = FreshDatabase()
        Dim form As frmMain = Started()
        Run(form, "C1CmdAbout_Click")
        Dim tabs As TabControl = Ctl(Of TabControl)(form, "C1DockingTab1")
        Assert.Same(Ctl(Of TabPage)(form, "c1pageAbout"), tabs.SelectedTab)
        Assert.Equal(3, tabs.SelectedIndex)
        ' The location shown is exactly the path that FreshDatabase returned.
        Assert.Equal(file, Ctl(Of Label)(form, "lblDBLoc").Text)
        ' The version must be dotted numbers, such as 1.0.0.0.
        Assert.Matches("^\d+(\.\d+)+$", Ctl(Of Label)(form, "lblVersion").Text)
        Assert.NotEqual("", Ctl(Of TextBox)(form, "txtSerialNo").Text)
        ' OK on the About page goes back to the list tab, at index 0.
        Run(form, "CmdAboutOK_Click")
        Assert.Equal(0, tabs.SelectedIndex)
        form.Hide()
    End Sub

End Class
