' Handles the main form's menu commands and list events: loading the customer picked in the list
' into the edit controls, switching the login panel between log-off, edit and new-login modes,
' filtering appointments through the completion checkboxes, and backing up, restoring or erasing
' the database. Customer data comes through the shared Customer_Class global, which a handler
' creates, reads through its Customer_RS recordset, closes and sets back to Nothing. Some handlers
' set C1DockingTab1.SelectedIndex themselves, so the tab handler also runs as a side effect of
' them. Backup, restore and erase work on the whole database file and finish either by reopening
' the connection or by ending the process with End.
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
#End Region

    ''' <summary>
    ''' Loads the customer whose ID sits in the sixth column (SubItems(5)) of the selected row, then
    ''' moves to the tab at index 1. With no row selected, SelectedItems(0) throws and the Catch
    ''' shows the message instead.
    ''' </summary>
    Private Sub ListViewCustomer_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListViewCustomer.DoubleClick
        Try
            Reset_Emp_Data()
            Dim Customer_ID As String
            Dim Curr_Marital, Curr_DOB As String

            Customer_ID = ListViewCustomer.SelectedItems(0).SubItems(5).Text
            If Not Customer_ID Is Nothing Then
                Customer_Class = New Customer_c
                With Customer_Class
                    .CustomerID = Customer_ID
                    ' Get_Data_RS leaves an open recordset in Customer_RS; it is read below and
                    ' then closed and released right after the field copy.
                    .Get_Data_RS()
                    With .Customer_RS
                        ' When no row matches, no control is filled, yet the appointment refresh
                        ' and tab switch further down still run.
                        If Not .EOF Then
                            'Customer Information
                            lblCustomerID.Text = .Fields("CustomerID").Value.ToString
                            ComboTitle.Text = .Fields("Title").Value.ToString
                            txtFirstName.Text = .Fields("FirstName").Value.ToString
                            txtSurname.Text = .Fields("LastName").Value.ToString
                            txtMiddleName.Text = .Fields("MiddleName").Value.ToString
                            'Phones and Addresses
                            txtWorkPhone.Text = .Fields("WorkPhone").Value.ToString
                            txtHomePhone.Text = .Fields("HomePhone").Value.ToString
                            txtMobile.Text = .Fields("Mobile").Value.ToString
                            txtAdd1.Text = .Fields("Address1").Value.ToString
                            txtAdd2.Text = .Fields("Address2").Value.ToString
                            txtAdd3.Text = .Fields("Address3").Value.ToString
                            txtAdd4.Text = .Fields("Address4").Value.ToString
                            txtPostCode.Text = .Fields("PostCode").Value.ToString
                            txtEmail.Text = .Fields("Email").Value.ToString
                            txtFax.Text = .Fields("Fax").Value.ToString
                            comboCountry.Text = .Fields("Country").Value.ToString
                            'Product
                            txtProduct.Text = .Fields("Product").Value.ToString
                            txtVersion.Text = .Fields("Version").Value.ToString
                            txtContract.Text = .Fields("Contract").Value.ToString
                            txtContractStatus.Text = .Fields("ContractStatus").Value.ToString
                            'Personal
                            ' An empty date of birth reads as "", shown blank as 0 is.
                            Curr_DOB = .Fields("DOB").Value.ToString
                            Select Case Curr_DOB
                                Case "", 0 : DateTimeDOB.Text = ""
                                ' Other values are taken as OLE Automation day counts, whole days
                                ' plus a fractional time of day, and converted by Date.FromOADate.
                                Case Else : DateTimeDOB.Text = Date.FromOADate(Curr_DOB)
                            End Select
                            txtDetailNote.Text = .Fields("Details").Value.ToString
                            txtSummary.Text = .Fields("Summary").Value.ToString
                            Curr_Marital = .Fields("Marital").Value.ToString
                            ' Marital and Gender hold "0" or "1"; any other value leaves the combo
                            ' text untouched here.
                            Select Case Curr_Marital
                                Case "0" : ComboMarital.Text = "Single"
                                Case "1" : ComboMarital.Text = "Married"
                            End Select
                            Dim Curr_Gender As String = .Fields("Gender").Value.ToString
                            Select Case Curr_Gender
                                Case "0" : ComboGender.Text = "Male"
                                Case "1" : ComboGender.Text = "Female"
                            End Select
                        End If
                    End With
                    .Customer_RS.Close()
                    .Customer_RS = Nothing
                End With
                Customer_Class = Nothing

                'Update Appointment
                Refresh_Customer_Appointment(0)
                lblAppID.Text = "0"
                ' Setting SelectedIndex to 1 raises C1DockingTab1_SelectedIndexChanged as its case
                ' 0; the name fields were just filled, so its add-new prompt appears only if the
                ' loaded record has all three names blank.
                C1DockingTab1.SelectedIndex = 1
                C1DockingTab1.Show()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Logoff locks the tabs only when Get_Login_All returns at least one login row; with none, the
    ''' form stays enabled and the user is asked to create a password.
    ''' </summary>
    Private Sub C1CmdLogoff_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles C1CmdLogoff.Click
        Customer_Class = New Customer_c
        With Customer_Class
            .Get_Login_All()
            If Not .Customer_RS.EOF Then
                Hide_Header_Logo()
                lblNewPassword.Visible = False
                txtNewPassword.Visible = False
                cmdLogin.Text = "Login"
                C1DockingTab1.Enabled = False
            Else
                MsgBox("Please create a password before logoff. No account information found.", MsgBoxStyle.Information)
            End If
            .Customer_RS.Close()
        End With
        Customer_Class = Nothing
    End Sub

    ''' <summary>
    ''' End stops the process at once and form closing events do not run, so the connection is
    ''' closed explicitly beforehand.
    ''' </summary>
    Private Sub C1CmdExit_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles C1CmdExit.Click
        CloseConnection()
        End
    End Sub

    ''' <summary>
    ''' Edit mode shows the new-password fields; the login panel's mode is carried by the cmdLogin
    ''' caption, which the Logoff, Edit and New commands set to Login, Edit Login and Save Login.
    ''' </summary>
    Private Sub C1CmdEdit_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles C1CmdEdit.Click
        Try
            Customer_Class = New Customer_c
            With Customer_Class
                .Get_Login_All()
                If Not .Customer_RS.EOF Then
                    Hide_Header_Logo()
                    lblNewPassword.Visible = True
                    txtNewPassword.Visible = True
                    txtLoginName.Focus()
                    cmdLogin.Text = "Edit Login"
                Else
                    MsgBox("No account information found. Please set up a new account", MsgBoxStyle.Information)
                End If
                .Customer_RS.Close()
            End With
            Customer_Class = Nothing
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The About page stays hidden until asked for; selecting index 3 reaches the tab handler as
    ''' its case 2, which it ignores.
    ''' </summary>
    Private Sub C1CmdAbout_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles C1CmdAbout.Click
        c1pageAbout.TabVisible = True
        C1DockingTab1.SelectedIndex = 3
    End Sub

    ''' <summary>
    ''' Unlike Edit and Logoff, New-login mode does not query Get_Login_All, so it works with no
    ''' existing account.
    ''' </summary>
    Private Sub C1CmdNew_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles C1CmdNew.Click
        Try
            Hide_Header_Logo()

            txtLoginName.Text = ""
            txtPassword.Text = ""
            cmdLogin.Text = "Save Login"
            txtLoginName.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub comboStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboStatus.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Complete and Not Complete act as mutually exclusive filters combined with Hide: Complete
    ''' alone gives code 3, or 2 with Hide checked; both cleared gives 0, or 1 with Hide checked.
    ''' </summary>
    Private Sub chkComplete_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkComplete.CheckedChanged
        Select Case chkComplete.Checked
            Case True
                ' Clearing the other box raises its handler; there chkComplete is already True, so
                ' it falls into its empty Case True and no second refresh happens.
                chkNotComplete.Checked = False
                Select Case chkHide.Checked
                    Case False
                        Refresh_Customer_Appointment(3)
                    Case True
                        Refresh_Customer_Appointment(2)
                End Select
            Case False
                Select Case chkNotComplete.Checked
                    Case False
                        Select Case chkHide.Checked
                            Case False
                                Refresh_Customer_Appointment(0)
                            Case True
                                Refresh_Customer_Appointment(1)
                        End Select
                    ' Reached while the other box is being turned on; that box's handler does the
                    ' refresh.
                    Case True
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Mirror of chkComplete_CheckedChanged, with codes 5 and 4 for Not Complete without and with
    ''' Hide.
    ''' </summary>
    Private Sub chkNotComplete_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNotComplete.CheckedChanged
        Select Case chkNotComplete.Checked
            Case True
                chkComplete.Checked = False
                Select Case chkHide.Checked
                    Case False
                        Refresh_Customer_Appointment(5)
                    Case True
                        Refresh_Customer_Appointment(4)
                End Select
            Case False
                Select Case chkComplete.Checked
                    Case False
                        Select Case chkHide.Checked
                            Case False
                                Refresh_Customer_Appointment(0)
                            Case True
                                Refresh_Customer_Appointment(1)
                        End Select
                    Case True
                End Select
        End Select
    End Sub

    Private Sub C1DockingTab1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles C1DockingTab1.SelectedIndexChanged
        ' Subtracting 1 shifts the cases: case 0 is tab index 1 and case 1 is tab index 2; index 0
        ' and higher tabs do nothing.
        Select Case C1DockingTab1.SelectedIndex - 1
            Case 0
                ' All three name fields blank is taken to mean no customer is loaded, so a new
                ' record is offered; lblCustomerID "0" then marks it as new.
                If Trim(txtFirstName.Text) = "" And Trim(txtSurname.Text) = "" And Trim(txtMiddleName.Text) = "" Then
                    Dim Reply As Integer = MsgBox("Do you want to add new record?", MsgBoxStyle.YesNo)
                    Select Case Reply
                        Case vbYes
                            Reset_Emp_Data()
                            lblCustomerID.Text = "0"
                            txtFirstName.Focus()
                        Case vbNo

                    End Select
                End If
            Case 1
                Dim Customer_ID As String = Trim(lblCustomerID.Text)
                ' "0" is the new-record marker set in case 0, so there are no appointments to list
                ' and the appointment controls are cleared.
                If Customer_ID = "0" Then
                    Reset_Appointment()
                    ListViewApp.Items.Clear()
                Else
                End If
        End Select
    End Sub

    ''' <summary>
    ''' After a successful erase the connection is closed and End stops the program; on failure the
    ''' program keeps running.
    ''' </summary>
    Private Sub C1CmdErase_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles C1CmdErase.Click
        Dim Reply As Integer = MsgBox("Remove all data! Are you sure?", MsgBoxStyle.YesNo, "Last chance ...")
        Select Case Reply
            Case vbYes
                If Erase_Database() Then
                    MsgBox("Remove data completed successfully. Program need to restart", MsgBoxStyle.Information)
                    CloseConnection()
                    End
                Else
                    MsgBox("Process failed! Please contact customer service.")
                End If
            Case vbNo
        End Select
    End Sub

    Private Sub C1CmdBackup_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles C1CmdBackup.Click
        Backup_Data()
    End Sub

    ''' <summary>
    ''' Compacts the live database at DataPath into Info.MDB in the temporary folder, then hands
    ''' that copy to Replace_Database along with the chosen backup file name.
    ''' </summary>
    Private Sub Backup_Data()
        Try
            Dim DatabaseName As String
            DatabaseName = System.IO.Path.GetTempPath() & "Info.MDB"
            ' Creates AppPath\Backup when absent, so the save dialog below can open there.
            CheckFolderExists()

            'Using common dialog for backup location
            Dim FileName As String = ""
            Dim Reply As Integer = MsgBox("Automatic Backup?", MsgBoxStyle.YesNo)
            Select Case Reply
                ' Automatic backup skips the dialog, so FileName reaches Replace_Database as an
                ' empty string; Backup_Click_On_Cancel is set on every branch before it is read.
                Case vbYes
                    Backup_Click_On_Cancel = False
                Case Else
                    With SaveFileDialog1
                        .DefaultExt = ".001"
                        .Filter = "Pelleto Backup Files (*.001) | *.001"
                        .InitialDirectory = AppPath & "\Backup"
                        If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                            FileName = Trim(.FileName)
                            Backup_Click_On_Cancel = False
                        Else
                            Backup_Click_On_Cancel = True
                        End If
                    End With
            End Select

            If Backup_Click_On_Cancel = False Then
                ' An Info.MDB left in the temporary folder by a backup or restore that failed
                ' would make the compact fail, so it goes first.
                System.IO.File.Delete(DatabaseName)
                ' Replace_Database runs only after a successful compact; if it returns False no
                ' message is shown here.
                If Not Compact_Database(DataPath, DatabaseName) Then
                    MsgBox("Backup Database failed! Please contact customer service.", MsgBoxStyle.Critical)
                ElseIf Replace_Database(DatabaseName, DataPath, FileName) Then
                    MsgBox("Backup the Database successfully!", MsgBoxStyle.Information, "Program need to RESTART!")
                End If
            End If
            ' OpenConnection runs on every path that does not throw, including a cancelled dialog.
            OpenConnection()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' On success the program ends at once without reopening the connection; only a failed restore
    ''' reopens it.
    ''' </summary>
    Private Sub C1CmdRestore_Click(ByVal sender As System.Object, ByVal e As C1.Win.C1Command.ClickEventArgs) Handles C1CmdRestore.Click
        With OpenFileDialog1
            .InitialDirectory = AppPath
            .FileName = ""
            .Filter = "Pelleto Bakup Files (*.001) | *.001"
            If .ShowDialog() = Windows.Forms.DialogResult.OK Then
                If Restore_Database(.FileName) Then
                    MsgBox("Restore Database successfully! Pelleto need to restart.", MsgBoxStyle.Information, "PelleTo need to RESTART!")
                    End
                Else
                    MsgBox("Can't restore Database!", MsgBoxStyle.Information, "Houston! We have a problem ...")
                    ' Restore_Database closed the connection first, so it opens again.
                    OpenConnection()
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' DirectoryInfo.Create does nothing for an existing folder, and any error here is shown and
    ''' swallowed, so the backup still goes on.
    ''' </summary>
    Private Sub CheckFolderExists()
        Try
            Dim f As DirectoryInfo
            f = New DirectoryInfo(AppPath & "\Backup")
            If f.Exists Then

            Else
                f.Create()
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
