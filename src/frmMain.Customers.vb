' Runs the customer screen of the main form. Saving copies the entry fields into a new Customer_c
' object. The customer list is filled from a Customer_c recordset, either in full or filtered by a
' search string. Removing a customer also removes that customer's appointments. Form load opens
' the connection, fills the list, then runs the login check and the license check in that order,
' so the license check can count the listed customers. The shared Customer_Class, License_Class
' and Appointment_Class variables are each created just before use and set back to Nothing
' afterwards, and one login button picks its action from its caption.
Imports ADODB
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Customer Form Code "
    ''' <summary>
    ''' Blanks the entry fields of the customer form, including the contract fields; lblCustomerID
    ''' is not touched, so the record id shown stays as it was.
    ''' </summary>
    Private Sub Reset_Emp_Data()
        Me.ComboTitle.Text = ""
        Me.txtFirstName.Text = ""
        Me.txtSurname.Text = ""
        Me.txtMiddleName.Text = ""
        Me.txtWorkPhone.Text = ""
        Me.txtHomePhone.Text = ""
        Me.txtFax.Text = ""
        Me.txtMobile.Text = ""
        Me.txtEmail.Text = ""
        Me.txtAdd1.Text = ""
        Me.txtAdd2.Text = ""
        Me.txtAdd3.Text = ""
        Me.txtAdd4.Text = ""
        Me.txtPostCode.Text = ""
        Me.ComboGender.Text = ""
        Me.ComboMarital.Text = ""
        Me.DateTimeDOB.Text = ""
        Me.comboCountry.Text = ""
        Me.txtDetailNote.Text = ""
        Me.txtSummary.Text = ""
        Me.txtContract.Text = ""
        Me.txtVersion.Text = ""
        Me.txtProduct.Text = ""
        Me.txtContractStatus.Text = ""
    End Sub
    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdSave.Click
        ' An id of "0" or blank counts as a new record, and the view then returns to the first
        ' tab. For a blank id Save_Customer_Data only shows the Add New prompt, yet the tab still
        ' switches; saving an existing id leaves the selected tab unchanged.
        If Trim(Me.lblCustomerID.Text) = "0" Or Trim(Me.lblCustomerID.Text) = "" Then
            Call Save_Customer_Data()
            Me.C1DockingTab1.SelectedIndex = 0
        Else
            Call Save_Customer_Data()
        End If
    End Sub
    ''' <summary>
    ''' Builds a Customer_c from the trimmed form fields, passes it to Set_Data_RS, then reloads the
    ''' list so the saved row appears. Any exception, such as a date text that cannot be converted,
    ''' happens before Set_Data_RS is reached and is only shown in a message box.
    ''' </summary>
    Private Sub Save_Customer_Data()
        Dim dtmDate As Date
        Dim intDOBLen As Integer
        Dim strMarital As String
        Dim strGender As String

        Try
            With Me
                ' An empty label means Add New was not used, so no object is built and nothing is
                ' written.
                If Len(Trim(.lblCustomerID.Text)) = 0 Then
                    MsgBox("Please select Add New button before adding a new record.", MsgBoxStyle.Information)
                Else
                    '------- Save Customer & Contract Details --------------
                    Customer_Class = New Customer_c
                    With Customer_Class
                        .CustomerID = Me.lblCustomerID.Text
                        .Title = Trim(Me.ComboTitle.Text)
                        ' The full name is first and last name joined by one space, e.g. "A" and
                        ' "B" give "A B"; an empty surname leaves a trailing space, as in "A ".
                        .CustomerName = Trim(Me.txtFirstName.Text) & " " & Trim(Me.txtSurname.Text)
                        .FirstName = Trim(Me.txtFirstName.Text)
                        .LastName = Trim(Me.txtSurname.Text)
                        .MiddleName = Trim(Me.txtMiddleName.Text)
                        .Add1 = Trim(Me.txtAdd1.Text)
                        .Add2 = Trim(Me.txtAdd2.Text)
                        .Add3 = Trim(Me.txtAdd3.Text)
                        .Add4 = Trim(Me.txtAdd4.Text)
                        .PostCode = Trim(Me.txtPostCode.Text)
                        .Country = Trim(Me.comboCountry.Text)
                        .Mobile = Trim(Me.txtMobile.Text)
                        .Fax = Trim(Me.txtFax.Text)
                        .WorkPhone = Trim(Me.txtWorkPhone.Text)
                        .HomePhone = Trim(Me.txtHomePhone.Text)
                        .Email = Trim(Me.txtEmail.Text)
                        .Details = Trim(Me.txtDetailNote.Text)
                        .Summary = Trim(Me.txtSummary.Text)
                        .Product = Trim(Me.txtProduct.Text)
                        .Version = Trim(Me.txtVersion.Text)
                        .Contract = Trim(Me.txtContract.Text)
                        .ContractStatus = Trim(Me.txtContractStatus.Text)

                        'Date value is a double variable which will be saved.
                        intDOBLen = Len(Me.DateTimeDOB.Text)
                        ' Empty picker text stores 0.0 instead of a date. Any other text is
                        ' converted to a Date and stored as its OLE Automation double: the whole
                        ' part counts days from that format's base date and the fraction is the
                        ' time of day, so midday adds 0.5.
                        If intDOBLen = 0 Then
                            .DOB = 0.0#
                        Else
                            ' Implicit String-to-Date conversion uses the current culture; text it
                            ' cannot parse throws InvalidCastException, which the Catch below
                            ' reports.
                            dtmDate = Me.DateTimeDOB.Text
                            .DOB = dtmDate.ToOADate 'save as double value
                        End If

                        'Update marital status
                        strMarital = UCase(Trim(Me.ComboMarital.Text))
                        ' Matching ignores case and surrounding spaces, so " single " gives 0 and
                        ' "Married" gives 1; any other text leaves Marital at the default of the
                        ' freshly created object.
                        If strMarital = "SINGLE" Then
                            .Marital = 0
                        ElseIf strMarital = "MARRIED" Then
                            .Marital = 1
                        End If
                        'Update gender
                        strGender = UCase(Trim(Me.ComboGender.Text))
                        ' Same rule as marital status: "male" gives 0, "female" gives 1, and
                        ' anything else leaves Gender unset.
                        If strGender = "MALE" Then
                            .Gender = 0
                        ElseIf strGender = "FEMALE" Then
                            .Gender = 1
                        End If
                        'Final saving to the table
                        .Set_Data_RS()
                    End With
                    ' The shared variable is cleared before Refresh_List_View, which creates its
                    ' own Customer_c in the same variable.
                    Customer_Class = Nothing
                    '-----------------------------------------------------------
                    Refresh_List_View()
                End If
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Clears ListViewCustomer and refills it with one item per record from Get_Data_All. Each item
    ''' has seven columns in this order: name, work phone, mobile, first address line, post code,
    ''' customer id, email. Check_License reads the item count this leaves behind.
    ''' </summary>
    Private Sub Refresh_List_View()
        Dim itmList As ListViewItem
        ' Dim (6) gives indexes 0 to 6, seven slots. New ListViewItem takes the array's values at
        ' that moment, so overwriting the same array for the next row leaves earlier items
        ' unchanged.
        Dim Customer_Data(6) As String

        Try
            ListViewCustomer.Items.Clear()

            Customer_Class = New Customer_c
            With Customer_Class
                .Get_Data_All()
                With .Customer_RS
                    If Not .EOF Then
                        Do While Not .EOF
                            ' A null field yields DBNull, whose ToString is an empty string, so
                            ' missing values show as blank cells rather than failing.
                            Customer_Data(0) = .Fields("CustomerName").Value.ToString
                            Customer_Data(1) = .Fields("WorkPhone").Value.ToString
                            Customer_Data(2) = .Fields("Mobile").Value.ToString
                            Customer_Data(3) = .Fields("Address1").Value.ToString
                            Customer_Data(4) = .Fields("PostCode").Value.ToString
                            Customer_Data(5) = .Fields("CustomerID").Value.ToString
                            Customer_Data(6) = .Fields("Email").Value.ToString

                            itmList = New ListViewItem(Customer_Data)
                            ListViewCustomer.Items.Add(itmList)
                            ' Advancing is what lets the loop reach EOF; without it the same row
                            ' would be added forever.
                            .MoveNext()
                        Loop
                    End If
                End With
                ' The recordset is closed and released here, so each refresh opens a fresh one
                ' through Get_Data_All.
                .Customer_RS.Close()
                .Customer_RS = Nothing
            End With
            Customer_Class = Nothing

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike CmdSave, this always returns to the first tab, whatever the customer id.
    ''' </summary>
    Private Sub cmdSaveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveClose.Click
        Call Save_Customer_Data()
        Me.C1DockingTab1.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' After a Yes/No prompt, deletes the shown customer, then deletes that customer's appointments
    ''' using the same id, reloads the list and returns to the first tab. A blank label does
    ''' nothing, an id of zero or less shows "Nothing to remove", and non-numeric label text throws
    ''' at the conversion and is reported by the Catch.
    ''' </summary>
    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        Dim lngCustomerID As Long
        Dim strPrompt As String
        Dim intReply As Integer

        Try
            If Len(Trim(Me.lblCustomerID.Text)) > 0 Then
                ' Implicit conversion of the label text, e.g. "42" becomes 42.
                lngCustomerID = Me.lblCustomerID.Text
                If lngCustomerID > 0 Then
                    strPrompt = "Remove customer - " & Trim(Me.txtSurname.Text) & ", " & Trim(Me.txtFirstName.Text) & ". That will remove all notes under this customer. Are you sure?"
                    intReply = MsgBox(strPrompt, MsgBoxStyle.YesNo)
                    ' Only Yes has a case; No matches nothing and leaves the data and the form
                    ' unchanged.
                    Select Case intReply
                        Case vbYes
                            'Remove the customer
                            Customer_Class = New Customer_c
                            With Customer_Class
                                ' The customer is removed first. If Remove_Customer throws, the
                                ' appointment removal and the list refresh below do not run.
                                .CustomerID = lngCustomerID
                                .Remove_Customer()
                            End With
                            Customer_Class = Nothing

                            'Remove all appointments of the customer
                            Appointment_Class = New Appointment_c
                            With Appointment_Class
                                ' CInt narrows the Long. An id above Integer.MaxValue throws
                                ' OverflowException here, after the customer itself has already
                                ' been removed.
                                .CustomerID = CInt(lngCustomerID)
                                .RemoveCustomerAppointment()
                            End With
                            Appointment_Class = Nothing

                            Call Refresh_List_View()
                            Me.C1DockingTab1.SelectedIndex = 0
                    End Select

                Else
                    MsgBox("Nothing to remove", MsgBoxStyle.Information)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        ' The search text is trimmed first, so a box holding only spaces becomes empty and
        ' Search_All_Customer does nothing.
        Call Search_All_Customer(Trim(txtSearch.Text))
    End Sub
    Private Sub txtSearch_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSearch.KeyPress
        'Enter key pressed to start searching
        If e.KeyChar = Microsoft.VisualBasic.ChrW(Keys.Enter) Then
            ' Keys.Enter is character 13, so pressing Enter in the box runs the same search as the
            ' button.
            Call Search_All_Customer(Trim(txtSearch.Text))
        End If
    End Sub
    ''' <summary>
    ''' Passes Search_str to Search_Data_RS through the CustomerName property and lists what comes
    ''' back. An empty string returns early without clearing the list.
    ''' </summary>
    Private Sub Search_All_Customer(ByVal Search_str As String)
        'Search by name only
        Dim itmList As ListViewItem
        ' Six slots (0 to 5), one fewer than Refresh_List_View uses, so search result rows have no
        ' email column.
        Dim Customer_Data(5) As String

        Try
            ' With empty input the current list stays as it is; cmdReset_Click is what brings back
            ' the full list.
            If Len(Search_str) > 0 Then
                'Clear list up first
                ListViewCustomer.Items.Clear()

                Customer_Class = New Customer_c
                With Customer_Class
                    .CustomerName = Search_str
                    'start search
                    .Search_Data_RS()
                    With .Customer_RS
                        If Not .EOF Then
                            Do While Not .EOF
                                Customer_Data(0) = .Fields("CustomerName").Value.ToString
                                Customer_Data(1) = .Fields("WorkPhone").Value.ToString
                                Customer_Data(2) = .Fields("Mobile").Value.ToString
                                Customer_Data(3) = .Fields("Address1").Value.ToString
                                Customer_Data(4) = .Fields("PostCode").Value.ToString
                                Customer_Data(5) = .Fields("CustomerID").Value.ToString
                                itmList = New ListViewItem(Customer_Data)
                                ListViewCustomer.Items.Add(itmList)
                                .MoveNext()
                            Loop
                        End If
                    End With
                    .Customer_RS.Close()
                    .Customer_RS = Nothing
                End With
                Customer_Class = Nothing
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        ' Clears the search box and reloads every customer, undoing a filtered search.
        txtSearch.Text = ""
        Call Refresh_List_View()
    End Sub

#End Region

    Private Sub frmMain_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The connection is closed before End, because End stops the process at once and no later
        ' cleanup runs.
        CloseConnection()
        End
    End Sub

    ''' <summary>
    ''' Startup order matters: AppPath is set before Get_Data_Path, and OpenConnection runs before
    ''' anything reads the database. Refresh_List_View runs before Check_License, whose demo limit
    ''' counts the listed items. Any failure shows its message and End stops the program.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            AppPath = Application.StartupPath

            Call Get_Data_Path()
            Call OpenConnection()

            Refresh_List_View()
            'Run Home page first
            Me.C1DockingTab1.SelectedIndex = 0
            ' The About page is hidden at startup; CmdAboutOK_Click hides it again after use.
            Me.c1pageAbout.TabVisible = False

            Call CheckLoginInfo() 'Check Login Info
            Call Check_License() 'Check license file

            lblVersion.Text = Application.ProductVersion
            ' Shows the DataPath value, which is read after Get_Data_Path has run.
            lblDBLoc.Text = DataPath

        Catch ex As Exception
            MsgBox(ex.Message)
            End
        End Try
    End Sub

    ''' <summary>
    ''' Reads this PC's CPU id, looks up a license row for it, and compares the stored key with
    ''' EncodeLicenseKey applied to the serial and date joined by a comma. A match shows the
    ''' registered captions, and a mismatch disables the four save buttons. With no license row the
    ''' program runs as a demo, and the same buttons are disabled only once the list holds more than
    ''' 10 customers: 11 rows disables saving and 10 rows does not.
    ''' </summary>
    Private Sub Check_License()
        Dim intCount As Integer = 0
        Dim strLicenseKey As String
        Dim strDecodeLicenseKey As String
        Dim strSerial As String

        strLicenseKey = ""
        strDecodeLicenseKey = ""
        strSerial = ""

        License_Class = New License_c

        'Get current PC's CPU info
        With License_Class
            .Get_CPU_ID() 'Call CPU ID class to get data
            ' CPU_ID is read right after Get_CPU_ID and shown in txtSerialNo. cmdLicUpdate_Click
            ' later compares that box against the serial part of an entered key.
            Me.txtSerialNo.Text = CPU_ID
            .License_Serial = CPU_ID
            .Get_License() 'Get license data
            If Not .License_RS.EOF Then
                ' Serial and date are joined with a comma, the same layout cmdLicUpdate_Click
                ' splits a decoded key into.
                strSerial = .License_RS.Fields("LicenseSerial").Value & "," & .License_RS.Fields("LicenseDate").Value
                strLicenseKey = .License_RS.Fields("LicenseKey").Value 'License key saved in DB
                strDecodeLicenseKey = .EncodeLicenseKey(strSerial)
                ' Only an exact string match counts as registered; on a mismatch the window
                ' caption is left unchanged.
                If strLicenseKey = strDecodeLicenseKey Then
                    Me.Text = "Customer Management System"
                    GroupBox4.Text = "Product Information [ Registered ]"
                Else
                    MsgBox("Wrong License Key! Please contact customer services.", MsgBoxStyle.Information)
                    Me.cmdAppSave.Enabled = False
                    Me.cmdAppSaveClose.Enabled = False
                    Me.CmdSave.Enabled = False
                    Me.cmdSaveClose.Enabled = False
                    GroupBox4.Text = "Product Information [ Demo Version ]"
                End If
            Else
                Me.Text = "Customer Management System - Demo Version"
                ' The count comes from the list Refresh_List_View filled at load, so it reflects
                ' every stored customer.
                intCount = Me.ListViewCustomer.Items.Count
                If intCount > 10 Then
                    MsgBox("Demo Version found! Please contact customer services.", MsgBoxStyle.Information)
                    Me.cmdAppSave.Enabled = False
                    Me.cmdAppSaveClose.Enabled = False
                    Me.CmdSave.Enabled = False
                    Me.cmdSaveClose.Enabled = False
                    GroupBox4.Text = "Product Information [ Demo Version ]"
                End If
            End If
        End With
        License_Class = Nothing
    End Sub
    ''' <summary>
    ''' When Get_Login_All returns any record, the tabs are disabled and the login fields are shown
    ''' with the button captioned "Login", so nothing else is usable until cmdLogin_Click succeeds.
    ''' With no record the login controls are hidden and the tabs are left as they are.
    ''' </summary>
    Private Sub CheckLoginInfo()
        Customer_Class = New Customer_c
        With Customer_Class
            .Get_Login_All()
            If Not .Customer_RS.EOF Then
                'Display all login features and hide the header logo
                Me.lblheader.Visible = False
                Me.C1DockingTab1.Enabled = False
                'Label
                Me.lblLoginName.Visible = True
                Me.lblPassword.Visible = True
                'Textboxes
                Me.txtLoginName.Visible = True
                Me.txtPassword.Visible = True
                'Button
                Me.cmdLogin.Visible = True
                Me.cmdLoginCancel.Visible = True
                ' cmdLogin_Click chooses its branch from this caption.
                Me.cmdLogin.Text = "Login"

                Me.txtLoginName.Focus() 'put cursor onto Login Name textbox
            Else
                'Hide all login features and show the header logo
                Me.lblheader.Visible = True
                'Label
                Me.lblLoginName.Visible = False
                Me.lblPassword.Visible = False
                'Textboxes
                Me.txtLoginName.Visible = False
                Me.txtPassword.Visible = False
                'Button
                Me.cmdLogin.Visible = False
                Me.cmdLoginCancel.Visible = False

            End If
        End With
        Customer_Class = Nothing
    End Sub

    ''' <summary>
    ''' Decodes the entered key and splits it at commas. The first part must equal the serial in
    ''' txtSerialNo and the second part is stored as the license date. The save buttons are enabled
    ''' for this session only; Check_License verifies the stored key again at the next start.
    ''' </summary>
    Private Sub cmdLicUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLicUpdate.Click
        Dim varDecodeLkey As Object
        Dim strSerial As String
        Dim strLKey As String

        strLKey = Trim(Me.txtLicense.Text)
        ' This compares strings against "0". Empty text, "0" itself, and text starting with a
        ' character that sorts below "0", such as "-" or ".", all go to the missing-key message.
        If strLKey > CStr(0) Then
            strSerial = Trim(Me.txtSerialNo.Text)
            License_Class = New License_c
            With License_Class
                ' Index 0 must be the serial and index 1 the date, matching the layout
                ' Check_License builds before encoding.
                varDecodeLkey = Split(.DecodeLicenseKey(Trim(Me.txtLicense.Text)), ",")
                If strSerial = varDecodeLkey(0) Then
                    .License_Serial = strSerial
                    .License_Key = Trim(Me.txtLicense.Text)
                    .License_Date = Trim(varDecodeLkey(1))
                    .Set_Data_RS()

                    Me.cmdAppSave.Enabled = True
                    Me.cmdAppSaveClose.Enabled = True
                    Me.CmdSave.Enabled = True
                    Me.cmdSaveClose.Enabled = True

                    ' The registered caption only appears after a restart, when Check_License runs
                    ' again.
                    MsgBox("License file updated successfully. Please restart the program to take affect.", MsgBoxStyle.Information)
                Else
                    MsgBox("Wrong License Key! Please contact customer services.", MsgBoxStyle.Information)
                End If
            End With
            License_Class = Nothing
        Else
            MsgBox("License key missing! Please try again.")
        End If
    End Sub

    Private Sub CmdAboutOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdAboutOK.Click
        Me.C1DockingTab1.SelectedIndex = 0
        ' Returns to the first tab and hides the About page.
        Me.c1pageAbout.Visible = False
    End Sub

    ''' <summary>
    ''' One button serves three actions chosen by its caption. "Save Login" creates an account
    ''' unless Check_Login_RS reports a match. "Login" enables the tabs on a match. "Edit Login"
    ''' replaces the password after checking the old one. Creating or changing an account closes the
    ''' connection and ends the program, so it restarts under the new account.
    ''' </summary>
    Private Sub cmdLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLogin.Click
        ' intLogin is read back after Check_Login_RS. 1 is taken as a match, and any other value,
        ' including this starting 0, as no match.
        Dim intLogin As Integer = 0
        Try
            Customer_Class = New Customer_c
            Select Case Trim(Me.cmdLogin.Text)
                Case "Save Login"
                    With Customer_Class
                        .LoginName = Trim(Me.txtLoginName.Text)
                        .LoginPassword = Trim(Me.txtPassword.Text)
                        .Check_Login_RS(intLogin)
                        Select Case intLogin
                            Case 1
                                MsgBox("Account Information already exists. Please try again.")
                                Me.txtLoginName.Text = ""
                                Me.txtPassword.Text = ""
                                Me.txtLoginName.Focus()
                            Case Else
                                .Set_Login_RS()
                                MsgBox("Account created successfully! Program need to restart.")
                                CloseConnection()
                                End
                        End Select
                    End With
                Case "Login"
                    With Customer_Class
                        .LoginName = Trim(Me.txtLoginName.Text)
                        .LoginPassword = Trim(Me.txtPassword.Text)
                        .Check_Login_RS(intLogin)
                        Select Case intLogin
                            Case 1
                                Me.C1DockingTab1.Enabled = True
                                Me.C1DockingTab1.SelectedIndex = 0
                                Me.txtLoginName.Text = ""
                                Me.txtPassword.Text = ""
                                Call Show_Header_logo()
                            Case Else
                                MsgBox("Login failed! Please try again.")
                                Me.txtLoginName.Text = ""
                                Me.txtPassword.Text = ""
                                Me.txtLoginName.Focus()
                        End Select
                    End With
                Case "Edit Login"
                    ' A second new Customer_c replaces the one created at the top of this handler.
                    Customer_Class = New Customer_c
                    With Customer_Class
                        .Get_Login_All()
                        If Not .Customer_RS.EOF Then
                            'Dont proceed if same password
                            If Trim(txtNewPassword.Text) <> Trim(txtPassword.Text) Then
                                With Customer_Class
                                    'Check if correct old password entered
                                    .LoginName = Trim(Me.txtLoginName.Text)
                                    .LoginPassword = Trim(Me.txtPassword.Text)
                                    .Check_Login_RS(intLogin)
                                    Select Case intLogin
                                        Case 1 'True
                                            'Replace the old password with the new one
                                            .LoginPassword = Trim(Me.txtPassword.Text)
                                            .LoginNewPassword = Trim(Me.txtNewPassword.Text)
                                            .Set_Login_RS()

                                            MsgBox("Account updated successfully. Program need to restart.")
                                            CloseConnection()
                                            End
                                        Case Else '0 or False
                                            Me.txtNewPassword.Text = ""
                                            Me.txtPassword.Text = ""
                                            MsgBox("Account information not found.Please try again.")
                                    End Select
                                End With
                            Else
                                MsgBox("Same password! Please try again.")
                                Me.txtNewPassword.Text = ""
                                Me.txtPassword.Text = ""
                            End If
                        Else
                            MsgBox("No Account has been setup. Please create a new account first.")
                        End If
                    End With
                    Customer_Class = Nothing
            End Select
            Customer_Class = Nothing

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdLoginCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLoginCancel.Click
        ' Clears the typed credentials and hides the login controls; the tabs keep whatever
        ' enabled state CheckLoginInfo left.
        Me.txtLoginName.Text = ""
        Me.txtPassword.Text = ""

        Call Show_Header_logo()
    End Sub
    ''' <summary>
    ''' Shows the login fields and hides the header, but leaves the new-password label and box as
    ''' they are.
    ''' </summary>
    Private Sub Hide_Header_Logo()
        'Hide header logo and display all login features
        Me.lblheader.Visible = False
        Me.lblLoginName.Visible = True
        Me.lblPassword.Visible = True
        Me.txtLoginName.Visible = True
        Me.txtPassword.Visible = True
        Me.cmdLogin.Visible = True
        Me.cmdLoginCancel.Visible = True
    End Sub
    ''' <summary>
    ''' Also hides the new-password controls, which the no-account branch of CheckLoginInfo does not
    ''' touch.
    ''' </summary>
    Private Sub Show_Header_logo()
        'Show header logo and hide all login features

        Me.lblheader.Visible = True
        Me.lblLoginName.Visible = False
        Me.lblPassword.Visible = False
        Me.lblNewPassword.Visible = False
        Me.txtLoginName.Visible = False
        Me.txtPassword.Visible = False
        Me.txtNewPassword.Visible = False
        Me.cmdLogin.Visible = False
        Me.cmdLoginCancel.Visible = False
    End Sub
End Class
