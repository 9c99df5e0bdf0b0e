' Handles the contact-note panel of the main form: entering, saving, listing, selecting and
' removing notes for the customer whose ID is in lblCustomerID. Each save, removal and reload
' creates a fresh Appointment_c in basDesc.Appointment_Class, and the save and reload set it back
' to Nothing when done. Refresh_Customer_Appointment fills ListViewApp from that class's recordset
' using a numbered filter, and it also blanks the input fields. Clicking a row copies its columns
' back into the fields and puts its ID in lblAppID, which the remove handler reads. A value of "0"
' in lblCustomerID means no customer yet, and "0" in lblAppID means no note is picked.
Imports Microsoft.VisualBasic
Imports System

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form



#Region "--- Section CONTACT Note"
    Private Sub cmdAppNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAppNew.Click
        Reset_Appointment()
    End Sub

    ''' <summary>
    ''' Clears every note field for a new entry. The status starts at In Progress, which
    ''' Save_Appointment_Data maps to 1, and lblAppID returns to 0 so no earlier row stays picked.
    ''' </summary>
    Private Sub Reset_Appointment()
        txtAppName.Text = ""
        txtAppDate.Text = ""
        txtAppTime.Text = ""
        txtAppDetails.Text = ""
        txtProblem.Text = ""
        txtSolutions.Text = ""
        Me.comboStatus.Text = "In Progress"
        ' The number 0 becomes the text "0" by implicit conversion, the same value the other
        ' handlers write.
        Me.lblAppID.Text = 0

    End Sub


    ''' <summary>
    ''' Refuses to save until a customer exists. lblCustomerID reads "0" after CmdNew_Click, and the
    ''' Trim lets a padded " 0 " still match.
    ''' </summary>
    Private Sub cmdAppSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAppSave.Click
        Dim Customer_ID As String
        Customer_ID = Trim(lblCustomerID.Text)
        If Customer_ID = "0" Then
            MsgBox("Pelase create a customer account first.", MsgBoxStyle.Information)
            Exit Sub
        End If
        Try
            ' Any exception from the save lands in the Catch and is shown, and the reload is then
            ' skipped. This includes a date the culture cannot parse or a non-numeric ID label.
            Save_Appointment_Data()
            ' Reloads with option 0, which shows every note whatever chkHide says. The reload also
            ' blanks the input fields, so a note that fails to save keeps them.
            Refresh_Customer_Appointment(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the form fields into a new Appointment_c and calls SetData. Nothing here catches, so
    ''' failures reach the calling handler.
    ''' </summary>
    Private Sub Save_Appointment_Data()
        ' A new instance on every save, so no value from an earlier save or load carries over.
        basDesc.Appointment_Class = New WindowsApplication1.Appointment_c
        With basDesc.Appointment_Class
            .CustomerID = CLng(Me.lblCustomerID.Text)
            .AppID = CLng(Me.lblAppID.Text)
            .AppName = Trim(Me.txtAppName.Text)
            ' Compared in upper case after trimming, so "completed" or " On Hold " still map. The
            ' four labels must match the ones Refresh_Customer_Appointment writes back. Any other
            ' text leaves AppStatus unassigned by this Select.
            Select Case UCase(Trim(Me.comboStatus.Text))
                Case "IN PROGRESS"
                    .AppStatus = 1
                Case "ON HOLD"
                    .AppStatus = 2
                Case "WAITING FOR DETAILS"
                    .AppStatus = 3
                Case "COMPLETED"
                    .AppStatus = 4
            End Select

            Dim AppDateLength As Integer
            AppDateLength = Len(Trim(Me.txtAppDate.Text))
            ' A blank date is stored as Nothing rather than parsed, because CDate on an empty
            ' string throws. The list later shows a stored 0 date as blank.
            If AppDateLength = 0 Then
                .AppDate = Nothing
            Else
                Dim tempdate As Date
                ' The text is parsed with the current culture's date order, in which the calendar
                ' writes it.
                tempdate = CDate(Me.txtAppDate.Text)
                ' Stored as an OLE Automation date, a Double counting days, with any time of day
                ' as the fraction. A calendar-picked date has no time, so it is a whole number,
                ' and the next day is exactly 1.0 larger.
                .AppDate = tempdate.ToOADate
            End If
            .AppTime = Trim(Me.txtAppTime.Text)
            .AppDetails = Trim(Me.txtAppDetails.Text)
            .AppProblem = Trim(Me.txtProblem.Text)
            .AppSolution = Trim(Me.txtSolutions.Text)
            .SetData()
            ' Reset to 0 after the save, so the fields no longer point at the note just written.
            ' Until a row is clicked again, a remove reports nothing to remove.
            Me.lblAppID.Text = "0"
        End With
        'when finish ,release the class can 
        basDesc.Appointment_Class = Nothing
    End Sub

    ''' <summary>
    ''' Reloads ListViewApp for the current customer, and Which_Option picks the filter. 0 shows all
    ''' notes and 1 shows notes dated today or later. 2 shows Completed notes dated today or later,
    ''' and 3 shows all Completed notes. 4 shows notes not Completed dated today or later, and 5
    ''' shows all notes not Completed. It first blanks every input field, so callers use it as the
    ''' reset after a save or removal.
    ''' </summary>
    Private Sub Refresh_Customer_Appointment(ByVal Which_Option As Integer)
        Try
            Dim ContactNoteRecordset As ADODB.Recordset
            Dim Today_Date As Double
            ' Date.Today has no time part, so this is a whole number. A note dated today compares
            ' equal and passes the >= tests below, while one from yesterday is 1.0 smaller and
            ' fails.
            Today_Date = Date.Today.ToOADate

            Dim ListItem As ListViewItem
            ' Holds one row's columns in ListView order: 0 name, 1 date, 2 details, 3 ID, 4 time,
            ' 5 status label, 6 problem, 7 solution. ListViewApp_Click reads the subitems back by
            ' these same indexes. The array is reused for every row, but slots 0 and 5 are filled
            ' before the Select and each branch fills the rest before building its item.
            Dim Appointment_Data(7) As String
            Dim status As String
            'get rid of the last appointment data
            If Trim(Me.txtAppDate.Text) <> "" Then
                Me.txtAppDate.Value = ""
            End If
            If Trim(Me.txtAppDetails.Text) <> "" Then
                Me.txtAppDetails.Value = ""
            End If
            If Trim(Me.txtAppName.Text) <> "" Then
                Me.txtAppName.Value = ""
            End If
            If Trim(Me.txtAppTime.Text) <> "" Then
                Me.txtAppTime.Value = ""
            End If
            If Trim(Me.txtProblem.Text) <> "" Then
                Me.txtProblem.Value = ""
            End If


            If Trim(Me.txtSolutions.Text) <> "" Then
                Me.txtSolutions.Value = ""
            End If
            Me.comboStatus.Text = ""

            ' Emptied before reading, so rows never mix with an earlier load or another customer's
            ' notes.
            Me.ListViewApp.Items.Clear()
            basDesc.Appointment_Class = New WindowsApplication1.Appointment_c
            With basDesc.Appointment_Class
                .CustomerID = CLng(Me.lblCustomerID.Text)
                ' GetData fills Appointment_RS for the CustomerID set just above. The loop then
                ' walks that recordset forward with MoveNext until EOF.
                .GetData()
                'look for all data from this CustomerID
                ContactNoteRecordset = .Appointment_RS
                If ContactNoteRecordset.EOF = False Then
                    'loop through all data to get one value
                    Dim tempDate As Double
                    Do While (ContactNoteRecordset.EOF = False)
                        'go to the database name "AppName" and return it
                        Appointment_Data(0) = ContactNoteRecordset.Fields("AppName").Value.ToString
                        ' A blank date reads back as 0, so branches that can show undated notes
                        ' test for 0 to avoid printing the epoch date.
                        tempDate = CDbl(ContactNoteRecordset.Fields("AppDate").Value)

                        status = Trim(ContactNoteRecordset.Fields("AppStatus").Value.ToString)
                        ' Turns the stored code back into the label comboStatus uses. An empty or
                        ' unknown code gives an empty label, which counts as not Completed in
                        ' options 4 and 5.
                        Select Case status
                            Case ""
                                Appointment_Data(5) = ""
                            Case "1"
                                Appointment_Data(5) = "In Progress"
                            Case "2"
                                Appointment_Data(5) = "On Hold"
                            Case "3"
                                Appointment_Data(5) = "Waiting for Details"
                            Case "4"
                                Appointment_Data(5) = "Completed"
                            Case Else
                                Appointment_Data(5) = ""
                        End Select

                        Select Case Which_Option
                            Case 0
                                'show all data without consider per option
                                If tempDate = 0 Then
                                    Appointment_Data(1) = ""
                                Else
                                    Appointment_Data(1) = Date.FromOADate(tempDate)
                                End If
                                Appointment_Data(2) = ContactNoteRecordset.Fields("AppDetails").Value.ToString
                                Appointment_Data(3) = ContactNoteRecordset.Fields("AppID").Value.ToString
                                Appointment_Data(4) = ContactNoteRecordset.Fields("AppTime").Value.ToString
                                Appointment_Data(6) = ContactNoteRecordset.Fields("AppProblem").Value.ToString
                                Appointment_Data(7) = ContactNoteRecordset.Fields("AppSolution").Value.ToString
                                ListItem = New ListViewItem(Appointment_Data)
                                Me.ListViewApp.Items.Add(ListItem)

                            ' Keeps only notes dated today or later. A blank date reads as 0,
                            ' which is below Today_Date, so undated notes never appear here and no
                            ' blank-date case is needed.
                            Case 1
                                'Overdue Option

                                If (tempDate >= Today_Date) Then
                                    Appointment_Data(1) = Date.FromOADate(tempDate)
                                    Appointment_Data(2) = ContactNoteRecordset.Fields("AppDetails").Value.ToString
                                    Appointment_Data(3) = ContactNoteRecordset.Fields("AppID").Value.ToString
                                    Appointment_Data(4) = ContactNoteRecordset.Fields("AppTime").Value.ToString
                                    Appointment_Data(6) = ContactNoteRecordset.Fields("AppProblem").Value.ToString
                                    Appointment_Data(7) = ContactNoteRecordset.Fields("AppSolution").Value.ToString
                                    ListItem = New ListViewItem(Appointment_Data)
                                    Me.ListViewApp.Items.Add(ListItem)
                                End If
                            ' Both tests must hold, so a note with code 4 but dated before today
                            ' is skipped.
                            Case 2
                                If (Appointment_Data(5) = "Completed" And tempDate >= Today_Date) Then
                                    Appointment_Data(1) = Date.FromOADate(tempDate)
                                    Appointment_Data(2) = ContactNoteRecordset.Fields("AppDetails").Value.ToString
                                    Appointment_Data(3) = ContactNoteRecordset.Fields("AppID").Value.ToString
                                    Appointment_Data(4) = ContactNoteRecordset.Fields("AppTime").Value.ToString
                                    Appointment_Data(6) = ContactNoteRecordset.Fields("AppProblem").Value.ToString
                                    Appointment_Data(7) = ContactNoteRecordset.Fields("AppSolution").Value.ToString
                                    ListItem = New ListViewItem(Appointment_Data)
                                    Me.ListViewApp.Items.Add(ListItem)
                                End If
                            Case 3
                                'Completed Only

                                If (Appointment_Data(5) = "Completed") Then
                                    ' Unlike options 1, 2 and 4 there is no date test here, so
                                    ' undated notes can appear and need the blank check.
                                    Appointment_Data(1) = If(tempDate = 0, "", CStr(Date.FromOADate(tempDate)))
                                    Appointment_Data(2) = ContactNoteRecordset.Fields("AppDetails").Value.ToString
                                    Appointment_Data(3) = ContactNoteRecordset.Fields("AppID").Value.ToString
                                    Appointment_Data(4) = ContactNoteRecordset.Fields("AppTime").Value.ToString
                                    Appointment_Data(6) = ContactNoteRecordset.Fields("AppProblem").Value.ToString
                                    Appointment_Data(7) = ContactNoteRecordset.Fields("AppSolution").Value.ToString
                                    ListItem = New ListViewItem(Appointment_Data)
                                    Me.ListViewApp.Items.Add(ListItem)
                                End If

                            ' Accepts any label other than Completed, including an empty one, as
                            ' long as the date is today or later.
                            Case 4
                                'Not Complete
                                If (Appointment_Data(5) <> "Completed" And tempDate >= Today_Date) Then
                                    Appointment_Data(1) = Date.FromOADate(tempDate)
                                    Appointment_Data(2) = ContactNoteRecordset.Fields("AppDetails").Value.ToString
                                    Appointment_Data(3) = ContactNoteRecordset.Fields("AppID").Value.ToString
                                    Appointment_Data(4) = ContactNoteRecordset.Fields("AppTime").Value.ToString
                                    Appointment_Data(6) = ContactNoteRecordset.Fields("AppProblem").Value.ToString
                                    Appointment_Data(7) = ContactNoteRecordset.Fields("AppSolution").Value.ToString
                                    ListItem = New ListViewItem(Appointment_Data)
                                    Me.ListViewApp.Items.Add(ListItem)
                                End If
                            ' Option 4 without the date test, so undated notes are included and
                            ' shown with a blank date.
                            Case 5
                                If (Appointment_Data(5) <> "Completed") Then
                                    Appointment_Data(1) = If(tempDate = 0, "", CStr(Date.FromOADate(tempDate)))
                                    Appointment_Data(2) = ContactNoteRecordset.Fields("AppDetails").Value.ToString
                                    Appointment_Data(3) = ContactNoteRecordset.Fields("AppID").Value.ToString
                                    Appointment_Data(4) = ContactNoteRecordset.Fields("AppTime").Value.ToString
                                    Appointment_Data(6) = ContactNoteRecordset.Fields("AppProblem").Value.ToString
                                    Appointment_Data(7) = ContactNoteRecordset.Fields("AppSolution").Value.ToString
                                    ListItem = New ListViewItem(Appointment_Data)
                                    Me.ListViewApp.Items.Add(ListItem)
                                End If
                        End Select
                        ' Runs for every row, matched or not; without it the loop would never
                        ' reach EOF.
                        ContactNoteRecordset.MoveNext()
                    Loop
                End If
                ' The local was only another reference to Appointment_RS, so the close goes
                ' through the class's property, which is then cleared.
                ContactNoteRecordset = Nothing
                .Appointment_RS.Close()
                .Appointment_RS = Nothing
            End With
            'when finish ,release the class can 
            basDesc.Appointment_Class = Nothing
        Catch ex As Exception
            ' Error number 5 is passed over without a message, and any other failure is shown.
            ' Either way, the remaining steps of the Try are skipped.
            If Err.Number <> 5 Then
                MsgBox(ex.Message)
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Does the same check and save as cmdAppSave_Click, then moves the docking tab to its first
    ''' page. The tab moves only when the save did not throw.
    ''' </summary>
    Private Sub cmdAppSaveClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAppSaveClose.Click

        Dim Customer_ID As String
        Customer_ID = Trim(lblCustomerID.Text)
        If Customer_ID = "0" Then
            MsgBox("Pelase create a customer account first.", MsgBoxStyle.Information)
            Exit Sub
        End If

        Try
            Save_Appointment_Data()
            Refresh_Customer_Appointment(0)
            C1DockingTab1.SelectedIndex = 0
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the note whose ID sits in lblAppID, which ListViewApp_Click sets from the clicked
    ''' row.
    ''' </summary>
    Private Sub cmdAppRemove_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAppRemove.Click
        Try

            Dim App_ID As Integer

            ' The CLng result is narrowed into an Integer. A label that is not a number throws and
            ' lands in the Catch.
            App_ID = CLng(Me.lblAppID.Text)
            If App_ID > 0 Then
                'update the data to the record
                basDesc.Appointment_Class = New WindowsApplication1.Appointment_c
                With basDesc.Appointment_Class
                    .CustomerID = CLng(Me.lblCustomerID.Text)
                    .AppID = App_ID
                    .RemoveData()
                    MsgBox("Contact Note removed successfully.")
                    ' Setting lblAppID to 0 below means a second click reports nothing to remove
                    ' instead of sending the same ID again.
                    txtAppDate.Text = ""
                    txtAppDetails.Text = ""
                    txtAppName.Text = ""
                    txtAppTime.Text = ""
                    txtProblem.Text = ""
                    txtSolutions.Text = ""
                    lblAppID.Text = "0"
                End With
            Else
                MsgBox("Nothing to remove. Please try again")

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


        ' This runs even when removal failed or had nothing to remove, so the list is always
        ' reloaded.
        Select Case chkHide.Checked
            Case False
                Refresh_Customer_Appointment(0)
            Case True
                Refresh_Customer_Appointment(1)

        End Select


    End Sub

    ''' <summary>
    ''' When unticked it shows every note, and when ticked it shows only notes dated today or later.
    ''' chkComplete and chkNotComplete are unticked afterwards, so neither is left ticked once this
    ''' handler ends.
    ''' </summary>
    Private Sub chkHide_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkHide.CheckedChanged
        Select Case chkHide.Checked
            Case False
                Refresh_Customer_Appointment(0)
            Case True
                Refresh_Customer_Appointment(1)

        End Select
        Me.chkComplete.Checked = False
        Me.chkNotComplete.Checked = False

    End Sub

    ''' <summary>
    ''' Copies the first selected row back into the input fields. Index 3 is the AppID and 5 is the
    ''' status label that Save_Appointment_Data maps back to a code.
    ''' </summary>
    Private Sub ListViewApp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListViewApp.Click
        Dim item As ListViewItem = Me.ListViewApp.SelectedItems.Item(0)

        Me.txtAppName.Text = item.SubItems.Item(0).Text
        Me.txtAppDate.Text = item.SubItems.Item(1).Text
        Me.txtAppTime.Text = item.SubItems.Item(4).Text
        Me.txtAppDetails.Text = item.SubItems.Item(2).Text
        ' Putting the row's ID here lets cmdAppRemove_Click remove this note, and it is sent as
        ' AppID on the next save.
        Me.lblAppID.Text = item.SubItems.Item(3).Text
        Me.comboStatus.Text = item.SubItems.Item(5).Text
        Me.txtProblem.Text = item.SubItems.Item(6).Text
        Me.txtSolutions.Text = item.SubItems.Item(7).Text

        item = Nothing
    End Sub

    Private Sub C1Calendar1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles C1Calendar1.Click
        ' With On Error Resume Next a failing statement is skipped and the next one runs. If no
        ' date is selected the date line fails, but the time is still filled in.
        On Error Resume Next
        Dim selectedDates() As Date = Me.C1Calendar1.SelectedDates
        ' Written as the culture's short date (dd/MM/yyyy in a day-first culture), the order in
        ' which Save_Appointment_Data parses it back.
        Me.txtAppDate.Text = Format(selectedDates(0).Date, "Short Date")
        ' The time now, on the 24-hour clock.
        Me.txtAppTime.Text = Format(Date.Now, "HH:mm:ss")

    End Sub

#End Region

    ''' <summary>
    ''' Starts a new customer. After Reset_Emp_Data, lblCustomerID is set to "0", and both save
    ''' handlers then refuse contact notes while it holds that value.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CmdNew.Click
        Reset_Emp_Data()
        Me.lblCustomerID.Text = "0"
        txtFirstName.Focus()
    End Sub


End Class
