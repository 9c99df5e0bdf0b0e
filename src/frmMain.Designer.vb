Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.C1SizerLight1 = New C1.Win.C1Sizer.C1SizerLight(Me.components)
        Me.C1DockingTab1 = New C1.Win.C1Command.C1DockingTab
        Me.C1DockingTabPage2 = New C1.Win.C1Command.C1DockingTabPage
        Me.cmdReset = New C1.Win.C1Input.C1Button
        Me.txtSearch = New C1.Win.C1Input.C1TextBox
        Me.cmdSearch = New C1.Win.C1Input.C1Button
        Me.ListViewCustomer = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.Label1 = New System.Windows.Forms.Label
        Me.C1DockingTabPage3 = New C1.Win.C1Command.C1DockingTabPage
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtContractStatus = New System.Windows.Forms.TextBox
        Me.txtContract = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtVersion = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtProduct = New System.Windows.Forms.TextBox
        Me.ComboTitle = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtSummary = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtDetailNote = New System.Windows.Forms.TextBox
        Me.lblCustomerID = New System.Windows.Forms.Label
        Me.txtPostCode = New System.Windows.Forms.TextBox
        Me.CmdNew = New C1.Win.C1Input.C1Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.cmdRemove = New C1.Win.C1Input.C1Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.cmdSaveClose = New C1.Win.C1Input.C1Button
        Me.comboCountry = New System.Windows.Forms.ComboBox
        Me.CmdSave = New C1.Win.C1Input.C1Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.ComboGender = New System.Windows.Forms.ComboBox
        Me.txtAdd2 = New System.Windows.Forms.TextBox
        Me.ComboMarital = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtAdd3 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtAdd4 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.txtAdd1 = New System.Windows.Forms.TextBox
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.txtHomePhone = New System.Windows.Forms.TextBox
        Me.txtWorkPhone = New System.Windows.Forms.TextBox
        Me.txtMiddleName = New System.Windows.Forms.TextBox
        Me.txtSurname = New System.Windows.Forms.TextBox
        Me.txtFirstName = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.DateTimeDOB = New System.Windows.Forms.DateTimePicker
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.C1DockingTabPage4 = New C1.Win.C1Command.C1DockingTabPage
        Me.Label40 = New System.Windows.Forms.Label
        Me.chkNotComplete = New System.Windows.Forms.CheckBox
        Me.chkComplete = New System.Windows.Forms.CheckBox
        Me.chkHide = New System.Windows.Forms.CheckBox
        Me.lblAppID = New System.Windows.Forms.Label
        Me.cmdAppNew = New C1.Win.C1Input.C1Button
        Me.ListViewApp = New System.Windows.Forms.ListView
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader15 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.cmdAppRemove = New C1.Win.C1Input.C1Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtSolutions = New C1.Win.C1Input.C1TextBox
        Me.txtProblem = New C1.Win.C1Input.C1TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.comboStatus = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.C1Calendar1 = New C1.Win.C1Schedule.C1Calendar
        Me.txtAppTime = New C1.Win.C1Input.C1TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtAppDetails = New C1.Win.C1Input.C1TextBox
        Me.txtAppDate = New C1.Win.C1Input.C1TextBox
        Me.txtAppName = New C1.Win.C1Input.C1TextBox
        Me.cmdAppSaveClose = New C1.Win.C1Input.C1Button
        Me.cmdAppSave = New C1.Win.C1Input.C1Button
        Me.c1pageAbout = New C1.Win.C1Command.C1DockingTabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.txtSerialNo = New System.Windows.Forms.TextBox
        Me.txtLicense = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.cmdLicUpdate = New C1.Win.C1Input.C1Button
        Me.Label30 = New System.Windows.Forms.Label
        Me.lblDBLoc = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.CmdAboutOK = New C1.Win.C1Input.C1Button
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblheader = New System.Windows.Forms.PictureBox
        Me.txtNewPassword = New C1.Win.C1Input.C1TextBox
        Me.lblNewPassword = New System.Windows.Forms.Label
        Me.cmdLoginCancel = New C1.Win.C1Input.C1Button
        Me.cmdLogin = New C1.Win.C1Input.C1Button
        Me.lblPassword = New System.Windows.Forms.Label
        Me.lblLoginName = New System.Windows.Forms.Label
        Me.txtPassword = New C1.Win.C1Input.C1TextBox
        Me.txtLoginName = New C1.Win.C1Input.C1TextBox
        Me.C1CommandHolder1 = New C1.Win.C1Command.C1CommandHolder
        Me.C1CmdFile = New C1.Win.C1Command.C1CommandMenu
        Me.C1CommandLink2 = New C1.Win.C1Command.C1CommandLink
        Me.C1CmdLogoff = New C1.Win.C1Command.C1Command
        Me.C1CommandLink4 = New C1.Win.C1Command.C1CommandLink
        Me.C1CmdExit = New C1.Win.C1Command.C1Command
        Me.C1CmdMenuSystem = New C1.Win.C1Command.C1CommandMenu
        Me.C1CommandLink9 = New C1.Win.C1Command.C1CommandLink
        Me.C1CmdBackup = New C1.Win.C1Command.C1Command
        Me.C1CommandLink10 = New C1.Win.C1Command.C1CommandLink
        Me.C1CmdRestore = New C1.Win.C1Command.C1Command
        Me.C1CommandLink11 = New C1.Win.C1Command.C1CommandLink
        Me.C1CmdErase = New C1.Win.C1Command.C1Command
        Me.C1CmdUtility = New C1.Win.C1Command.C1Command
        Me.C1CmdCreate = New C1.Win.C1Command.C1CommandMdiList
        Me.C1CmdEdit = New C1.Win.C1Command.C1Command
        Me.C1CmdMenuSecurity = New C1.Win.C1Command.C1CommandMenu
        Me.C1CommandLink12 = New C1.Win.C1Command.C1CommandLink
        Me.C1CmdNew = New C1.Win.C1Command.C1Command
        Me.C1CommandLink8 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandMenu1 = New C1.Win.C1Command.C1CommandMenu
        Me.C1CommandLink6 = New C1.Win.C1Command.C1CommandLink
        Me.C1CmdAbout = New C1.Win.C1Command.C1Command
        Me.C1Cmdtest = New C1.Win.C1Command.C1Command
        Me.C1CmdMenuAbout = New C1.Win.C1Command.C1Command
        Me.C1CmdMenuPIMAbout = New C1.Win.C1Command.C1CommandMenu
        Me.C1CommandLink13 = New C1.Win.C1Command.C1CommandLink
        Me.C1MainMenu1 = New C1.Win.C1Command.C1MainMenu
        Me.C1CommandLink1 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink7 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink5 = New C1.Win.C1Command.C1CommandLink
        Me.C1CommandLink3 = New C1.Win.C1Command.C1CommandLink
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Label41 = New System.Windows.Forms.Label
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTab1.SuspendLayout()
        Me.C1DockingTabPage2.SuspendLayout()
        CType(Me.txtSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.C1DockingTabPage3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.C1DockingTabPage4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.txtSolutions, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtProblem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAppTime, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAppDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAppDate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAppName, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.c1pageAbout.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.lblheader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNewPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLoginName, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1CommandHolder1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'C1DockingTab1
        '
        Me.C1DockingTab1.AcceptsCtrlTab = False
        Me.C1DockingTab1.Animate = False
        Me.C1DockingTab1.AutoHiding = True
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage2)
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage3)
        Me.C1DockingTab1.Controls.Add(Me.C1DockingTabPage4)
        Me.C1DockingTab1.Controls.Add(Me.c1pageAbout)
        Me.C1DockingTab1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1DockingTab1.Indent = 6
        Me.C1DockingTab1.ItemSize = New System.Drawing.Size(100, 25)
        Me.C1DockingTab1.Location = New System.Drawing.Point(12, 126)
        Me.C1DockingTab1.Name = "C1DockingTab1"
        Me.C1DockingTab1.Padding = New System.Drawing.Point(2, 3)
        Me.C1DockingTab1.SelectedIndex = 3
        Me.C1DockingTab1.SelectedTabBold = True
        Me.C1DockingTab1.Size = New System.Drawing.Size(1004, 571)
        Me.C1DockingTab1.TabAreaBorder = True
        Me.C1DockingTab1.TabAreaSpacing = 5
        Me.C1DockingTab1.TabIndex = 7
        Me.C1DockingTab1.TabSizeMode = CType(1, C1.Win.C1Command.TabSizeModeEnum)
        Me.C1DockingTab1.TabsSpacing = 10
        Me.C1DockingTab1.TabStyle = CType(6, C1.Win.C1Command.TabStyleEnum)
        Me.C1DockingTab1.VisualStyle = CType(2, C1.Win.C1Command.VisualStyle)
        Me.C1DockingTab1.VisualStyleBase = CType(2, C1.Win.C1Command.VisualStyle)
        '
        'C1DockingTabPage2
        '
        Me.C1DockingTabPage2.BackColor = System.Drawing.Color.White
        Me.C1DockingTabPage2.Controls.Add(Me.cmdReset)
        Me.C1DockingTabPage2.Controls.Add(Me.txtSearch)
        Me.C1DockingTabPage2.Controls.Add(Me.cmdSearch)
        Me.C1DockingTabPage2.Controls.Add(Me.ListViewCustomer)
        Me.C1DockingTabPage2.Controls.Add(Me.Label1)
        Me.C1DockingTabPage2.Location = New System.Drawing.Point(1, 31)
        Me.C1DockingTabPage2.Name = "C1DockingTabPage2"
        Me.C1DockingTabPage2.Size = New System.Drawing.Size(1002, 539)
        Me.C1DockingTabPage2.TabBackColor = System.Drawing.SystemColors.Control
        Me.C1DockingTabPage2.TabBackColorSelected = System.Drawing.Color.NavajoWhite
        Me.C1DockingTabPage2.TabIndex = 0
        Me.C1DockingTabPage2.Text = "Customer List"
        '
        'cmdReset
        '
        Me.cmdReset.Location = New System.Drawing.Point(816, 30)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(103, 21)
        Me.cmdReset.TabIndex = 13
        Me.cmdReset.Text = "Reset All"
        Me.cmdReset.UseVisualStyleBackColor = True
        Me.cmdReset.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'txtSearch
        '
        Me.txtSearch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSearch.Location = New System.Drawing.Point(133, 30)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(527, 20)
        Me.txtSearch.TabIndex = 12
        Me.txtSearch.Tag = Nothing
        Me.txtSearch.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtSearch.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'cmdSearch
        '
        Me.cmdSearch.Location = New System.Drawing.Point(695, 30)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(103, 21)
        Me.cmdSearch.TabIndex = 11
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        Me.cmdSearch.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'ListViewCustomer
        '
        Me.ListViewCustomer.BackColor = System.Drawing.SystemColors.Window
        Me.ListViewCustomer.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7})
        Me.ListViewCustomer.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListViewCustomer.FullRowSelect = True
        Me.ListViewCustomer.GridLines = True
        Me.ListViewCustomer.Location = New System.Drawing.Point(34, 78)
        Me.ListViewCustomer.Name = "ListViewCustomer"
        Me.ListViewCustomer.Size = New System.Drawing.Size(940, 419)
        Me.ListViewCustomer.TabIndex = 10
        Me.ListViewCustomer.UseCompatibleStateImageBehavior = False
        Me.ListViewCustomer.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Customer Name"
        Me.ColumnHeader1.Width = 200
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Telephone"
        Me.ColumnHeader2.Width = 150
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Mobile"
        Me.ColumnHeader3.Width = 150
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Address"
        Me.ColumnHeader4.Width = 250
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Post Code"
        Me.ColumnHeader5.Width = 100
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "CustomerID"
        Me.ColumnHeader6.Width = 0
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Email"
        Me.ColumnHeader7.Width = 150
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(46, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Look For :"
        '
        'C1DockingTabPage3
        '
        Me.C1DockingTabPage3.BackColor = System.Drawing.Color.White
        Me.C1DockingTabPage3.Controls.Add(Me.Label39)
        Me.C1DockingTabPage3.Controls.Add(Me.txtContractStatus)
        Me.C1DockingTabPage3.Controls.Add(Me.txtContract)
        Me.C1DockingTabPage3.Controls.Add(Me.Label38)
        Me.C1DockingTabPage3.Controls.Add(Me.Label37)
        Me.C1DockingTabPage3.Controls.Add(Me.txtVersion)
        Me.C1DockingTabPage3.Controls.Add(Me.Label36)
        Me.C1DockingTabPage3.Controls.Add(Me.Label35)
        Me.C1DockingTabPage3.Controls.Add(Me.txtProduct)
        Me.C1DockingTabPage3.Controls.Add(Me.ComboTitle)
        Me.C1DockingTabPage3.Controls.Add(Me.GroupBox2)
        Me.C1DockingTabPage3.Controls.Add(Me.GroupBox1)
        Me.C1DockingTabPage3.Controls.Add(Me.lblCustomerID)
        Me.C1DockingTabPage3.Controls.Add(Me.txtPostCode)
        Me.C1DockingTabPage3.Controls.Add(Me.CmdNew)
        Me.C1DockingTabPage3.Controls.Add(Me.Label10)
        Me.C1DockingTabPage3.Controls.Add(Me.cmdRemove)
        Me.C1DockingTabPage3.Controls.Add(Me.Label12)
        Me.C1DockingTabPage3.Controls.Add(Me.cmdSaveClose)
        Me.C1DockingTabPage3.Controls.Add(Me.comboCountry)
        Me.C1DockingTabPage3.Controls.Add(Me.CmdSave)
        Me.C1DockingTabPage3.Controls.Add(Me.Label19)
        Me.C1DockingTabPage3.Controls.Add(Me.ComboGender)
        Me.C1DockingTabPage3.Controls.Add(Me.txtAdd2)
        Me.C1DockingTabPage3.Controls.Add(Me.ComboMarital)
        Me.C1DockingTabPage3.Controls.Add(Me.Label18)
        Me.C1DockingTabPage3.Controls.Add(Me.Label17)
        Me.C1DockingTabPage3.Controls.Add(Me.txtAdd3)
        Me.C1DockingTabPage3.Controls.Add(Me.Label16)
        Me.C1DockingTabPage3.Controls.Add(Me.txtAdd4)
        Me.C1DockingTabPage3.Controls.Add(Me.Label7)
        Me.C1DockingTabPage3.Controls.Add(Me.txtFax)
        Me.C1DockingTabPage3.Controls.Add(Me.txtAdd1)
        Me.C1DockingTabPage3.Controls.Add(Me.txtEmail)
        Me.C1DockingTabPage3.Controls.Add(Me.txtMobile)
        Me.C1DockingTabPage3.Controls.Add(Me.txtHomePhone)
        Me.C1DockingTabPage3.Controls.Add(Me.txtWorkPhone)
        Me.C1DockingTabPage3.Controls.Add(Me.txtMiddleName)
        Me.C1DockingTabPage3.Controls.Add(Me.txtSurname)
        Me.C1DockingTabPage3.Controls.Add(Me.txtFirstName)
        Me.C1DockingTabPage3.Controls.Add(Me.Label15)
        Me.C1DockingTabPage3.Controls.Add(Me.Label14)
        Me.C1DockingTabPage3.Controls.Add(Me.Label13)
        Me.C1DockingTabPage3.Controls.Add(Me.DateTimeDOB)
        Me.C1DockingTabPage3.Controls.Add(Me.Label11)
        Me.C1DockingTabPage3.Controls.Add(Me.Label9)
        Me.C1DockingTabPage3.Controls.Add(Me.Label8)
        Me.C1DockingTabPage3.Controls.Add(Me.Label6)
        Me.C1DockingTabPage3.Controls.Add(Me.Label5)
        Me.C1DockingTabPage3.Controls.Add(Me.Label4)
        Me.C1DockingTabPage3.Controls.Add(Me.Label3)
        Me.C1DockingTabPage3.Controls.Add(Me.Label2)
        Me.C1DockingTabPage3.ForeColor = System.Drawing.Color.Black
        Me.C1DockingTabPage3.Location = New System.Drawing.Point(1, 31)
        Me.C1DockingTabPage3.Name = "C1DockingTabPage3"
        Me.C1DockingTabPage3.Size = New System.Drawing.Size(1002, 539)
        Me.C1DockingTabPage3.TabIndex = 1
        Me.C1DockingTabPage3.Text = "Details Info"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Gray
        Me.Label39.Location = New System.Drawing.Point(54, 521)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(278, 13)
        Me.Label39.TabIndex = 14
        Me.Label39.Text = "* Click Add New button for adding customer information."
        '
        'txtContractStatus
        '
        Me.txtContractStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContractStatus.Location = New System.Drawing.Point(729, 221)
        Me.txtContractStatus.Name = "txtContractStatus"
        Me.txtContractStatus.Size = New System.Drawing.Size(181, 21)
        Me.txtContractStatus.TabIndex = 14
        '
        'txtContract
        '
        Me.txtContract.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContract.Location = New System.Drawing.Point(423, 221)
        Me.txtContract.Name = "txtContract"
        Me.txtContract.Size = New System.Drawing.Size(181, 21)
        Me.txtContract.TabIndex = 8
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Maroon
        Me.Label38.Location = New System.Drawing.Point(624, 224)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(96, 13)
        Me.Label38.TabIndex = 54
        Me.Label38.Text = "Contract Status"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Maroon
        Me.Label37.Location = New System.Drawing.Point(361, 224)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(56, 13)
        Me.Label37.TabIndex = 53
        Me.Label37.Text = "Contract"
        '
        'txtVersion
        '
        Me.txtVersion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVersion.Location = New System.Drawing.Point(729, 190)
        Me.txtVersion.Name = "txtVersion"
        Me.txtVersion.Size = New System.Drawing.Size(181, 21)
        Me.txtVersion.TabIndex = 13
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Maroon
        Me.Label36.Location = New System.Drawing.Point(645, 193)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(49, 13)
        Me.Label36.TabIndex = 51
        Me.Label36.Text = "Version"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Maroon
        Me.Label35.Location = New System.Drawing.Point(645, 160)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(51, 13)
        Me.Label35.TabIndex = 50
        Me.Label35.Text = "Product"
        '
        'txtProduct
        '
        Me.txtProduct.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProduct.Location = New System.Drawing.Point(729, 156)
        Me.txtProduct.Name = "txtProduct"
        Me.txtProduct.Size = New System.Drawing.Size(181, 21)
        Me.txtProduct.TabIndex = 12
        '
        'ComboTitle
        '
        Me.ComboTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboTitle.FormattingEnabled = True
        Me.ComboTitle.Items.AddRange(New Object() {"Mr.", "Miss.", "Mrs.", "Dr."})
        Me.ComboTitle.Location = New System.Drawing.Point(166, 32)
        Me.ComboTitle.Name = "ComboTitle"
        Me.ComboTitle.Size = New System.Drawing.Size(121, 21)
        Me.ComboTitle.TabIndex = 23
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtSummary)
        Me.GroupBox2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(51, 436)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(909, 82)
        Me.GroupBox2.TabIndex = 25
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Summary"
        '
        'txtSummary
        '
        Me.txtSummary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSummary.Location = New System.Drawing.Point(6, 20)
        Me.txtSummary.Multiline = True
        Me.txtSummary.Name = "txtSummary"
        Me.txtSummary.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSummary.Size = New System.Drawing.Size(897, 52)
        Me.txtSummary.TabIndex = 22
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtDetailNote)
        Me.GroupBox1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(51, 348)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(909, 82)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Details Note"
        '
        'txtDetailNote
        '
        Me.txtDetailNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDetailNote.Location = New System.Drawing.Point(6, 20)
        Me.txtDetailNote.Multiline = True
        Me.txtDetailNote.Name = "txtDetailNote"
        Me.txtDetailNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDetailNote.Size = New System.Drawing.Size(897, 53)
        Me.txtDetailNote.TabIndex = 21
        '
        'lblCustomerID
        '
        Me.lblCustomerID.AutoSize = True
        Me.lblCustomerID.Location = New System.Drawing.Point(1070, 621)
        Me.lblCustomerID.Name = "lblCustomerID"
        Me.lblCustomerID.Size = New System.Drawing.Size(0, 14)
        Me.lblCustomerID.TabIndex = 48
        Me.lblCustomerID.Visible = False
        '
        'txtPostCode
        '
        Me.txtPostCode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPostCode.Location = New System.Drawing.Point(670, 292)
        Me.txtPostCode.Name = "txtPostCode"
        Me.txtPostCode.Size = New System.Drawing.Size(155, 21)
        Me.txtPostCode.TabIndex = 19
        '
        'CmdNew
        '
        Me.CmdNew.Location = New System.Drawing.Point(400, 16)
        Me.CmdNew.Name = "CmdNew"
        Me.CmdNew.Size = New System.Drawing.Size(117, 23)
        Me.CmdNew.TabIndex = 24
        Me.CmdNew.Text = "Add New"
        Me.CmdNew.UseVisualStyleBackColor = True
        Me.CmdNew.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(549, 294)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 13)
        Me.Label10.TabIndex = 20
        Me.Label10.Text = "Zip/Post Code"
        '
        'cmdRemove
        '
        Me.cmdRemove.Location = New System.Drawing.Point(837, 16)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(117, 23)
        Me.cmdRemove.TabIndex = 27
        Me.cmdRemove.Text = "Remove"
        Me.cmdRemove.UseVisualStyleBackColor = True
        Me.cmdRemove.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(549, 322)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "Country"
        '
        'cmdSaveClose
        '
        Me.cmdSaveClose.Location = New System.Drawing.Point(692, 16)
        Me.cmdSaveClose.Name = "cmdSaveClose"
        Me.cmdSaveClose.Size = New System.Drawing.Size(117, 23)
        Me.cmdSaveClose.TabIndex = 26
        Me.cmdSaveClose.Text = "Save And Close"
        Me.cmdSaveClose.UseVisualStyleBackColor = True
        Me.cmdSaveClose.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'comboCountry
        '
        Me.comboCountry.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboCountry.FormattingEnabled = True
        Me.comboCountry.Items.AddRange(New Object() {"United Kingdom", "United States", "Other"})
        Me.comboCountry.Location = New System.Drawing.Point(670, 319)
        Me.comboCountry.Name = "comboCountry"
        Me.comboCountry.Size = New System.Drawing.Size(155, 21)
        Me.comboCountry.TabIndex = 20
        '
        'CmdSave
        '
        Me.CmdSave.Location = New System.Drawing.Point(548, 16)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(117, 23)
        Me.CmdSave.TabIndex = 25
        Me.CmdSave.Text = "Save"
        Me.CmdSave.UseVisualStyleBackColor = True
        Me.CmdSave.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(549, 266)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(33, 13)
        Me.Label19.TabIndex = 43
        Me.Label19.Text = "Town"
        '
        'ComboGender
        '
        Me.ComboGender.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboGender.FormattingEnabled = True
        Me.ComboGender.Items.AddRange(New Object() {"Male", "Female"})
        Me.ComboGender.Location = New System.Drawing.Point(692, 88)
        Me.ComboGender.Name = "ComboGender"
        Me.ComboGender.Size = New System.Drawing.Size(218, 21)
        Me.ComboGender.TabIndex = 10
        '
        'txtAdd2
        '
        Me.txtAdd2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdd2.Location = New System.Drawing.Point(166, 294)
        Me.txtAdd2.Name = "txtAdd2"
        Me.txtAdd2.Size = New System.Drawing.Size(309, 21)
        Me.txtAdd2.TabIndex = 16
        '
        'ComboMarital
        '
        Me.ComboMarital.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboMarital.FormattingEnabled = True
        Me.ComboMarital.Items.AddRange(New Object() {"Single", "Married"})
        Me.ComboMarital.Location = New System.Drawing.Point(692, 57)
        Me.ComboMarital.Name = "ComboMarital"
        Me.ComboMarital.Size = New System.Drawing.Size(218, 21)
        Me.ComboMarital.TabIndex = 9
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(47, 298)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(46, 13)
        Me.Label18.TabIndex = 42
        Me.Label18.Text = "Street 2"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DimGray
        Me.Label17.Location = New System.Drawing.Point(48, 246)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(808, 13)
        Me.Label17.TabIndex = 41
        Me.Label17.Text = resources.GetString("Label17.Text")
        '
        'txtAdd3
        '
        Me.txtAdd3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdd3.Location = New System.Drawing.Point(166, 321)
        Me.txtAdd3.Name = "txtAdd3"
        Me.txtAdd3.Size = New System.Drawing.Size(309, 21)
        Me.txtAdd3.TabIndex = 17
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(571, 59)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(73, 13)
        Me.Label16.TabIndex = 38
        Me.Label16.Text = "Marital Status"
        '
        'txtAdd4
        '
        Me.txtAdd4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdd4.Location = New System.Drawing.Point(670, 264)
        Me.txtAdd4.Name = "txtAdd4"
        Me.txtAdd4.Size = New System.Drawing.Size(218, 21)
        Me.txtAdd4.TabIndex = 18
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(48, 266)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 13)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "Street 1"
        '
        'txtFax
        '
        Me.txtFax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFax.Location = New System.Drawing.Point(423, 158)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(181, 21)
        Me.txtFax.TabIndex = 6
        '
        'txtAdd1
        '
        Me.txtAdd1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdd1.Location = New System.Drawing.Point(166, 266)
        Me.txtAdd1.Name = "txtAdd1"
        Me.txtAdd1.Size = New System.Drawing.Size(309, 21)
        Me.txtAdd1.TabIndex = 15
        '
        'txtEmail
        '
        Me.txtEmail.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(423, 190)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(181, 21)
        Me.txtEmail.TabIndex = 7
        '
        'txtMobile
        '
        Me.txtMobile.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobile.Location = New System.Drawing.Point(166, 221)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(181, 21)
        Me.txtMobile.TabIndex = 5
        '
        'txtHomePhone
        '
        Me.txtHomePhone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHomePhone.Location = New System.Drawing.Point(166, 188)
        Me.txtHomePhone.Name = "txtHomePhone"
        Me.txtHomePhone.Size = New System.Drawing.Size(181, 21)
        Me.txtHomePhone.TabIndex = 4
        '
        'txtWorkPhone
        '
        Me.txtWorkPhone.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWorkPhone.Location = New System.Drawing.Point(166, 156)
        Me.txtWorkPhone.Name = "txtWorkPhone"
        Me.txtWorkPhone.Size = New System.Drawing.Size(181, 21)
        Me.txtWorkPhone.TabIndex = 3
        '
        'txtMiddleName
        '
        Me.txtMiddleName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMiddleName.Location = New System.Drawing.Point(166, 91)
        Me.txtMiddleName.Name = "txtMiddleName"
        Me.txtMiddleName.Size = New System.Drawing.Size(309, 21)
        Me.txtMiddleName.TabIndex = 1
        '
        'txtSurname
        '
        Me.txtSurname.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurname.Location = New System.Drawing.Point(166, 123)
        Me.txtSurname.Name = "txtSurname"
        Me.txtSurname.Size = New System.Drawing.Size(309, 21)
        Me.txtSurname.TabIndex = 2
        '
        'txtFirstName
        '
        Me.txtFirstName.AcceptsReturn = True
        Me.txtFirstName.AcceptsTab = True
        Me.txtFirstName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirstName.Location = New System.Drawing.Point(166, 59)
        Me.txtFirstName.Name = "txtFirstName"
        Me.txtFirstName.Size = New System.Drawing.Size(309, 21)
        Me.txtFirstName.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(571, 88)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(42, 13)
        Me.Label15.TabIndex = 35
        Me.Label15.Text = "Gender"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(375, 159)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(25, 13)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "Fax"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(375, 191)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(31, 13)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Email"
        '
        'DateTimeDOB
        '
        Me.DateTimeDOB.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimeDOB.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimeDOB.Location = New System.Drawing.Point(692, 123)
        Me.DateTimeDOB.Name = "DateTimeDOB"
        Me.DateTimeDOB.Size = New System.Drawing.Size(218, 21)
        Me.DateTimeDOB.TabIndex = 11
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(571, 125)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = "Date Of Birth"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(48, 223)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(37, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Mobile"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(48, 190)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 13)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "Home Telephone"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(48, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(85, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Work Telephone"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(47, 93)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(67, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Middle Name"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(48, 125)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Surname"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Blue
        Me.Label3.Location = New System.Drawing.Point(48, 65)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 13)
        Me.Label3.TabIndex = 13
        Me.Label3.Text = "First Name"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(48, 35)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(27, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Title"
        '
        'C1DockingTabPage4
        '
        Me.C1DockingTabPage4.BackColor = System.Drawing.Color.White
        Me.C1DockingTabPage4.Controls.Add(Me.Label40)
        Me.C1DockingTabPage4.Controls.Add(Me.chkNotComplete)
        Me.C1DockingTabPage4.Controls.Add(Me.chkComplete)
        Me.C1DockingTabPage4.Controls.Add(Me.chkHide)
        Me.C1DockingTabPage4.Controls.Add(Me.lblAppID)
        Me.C1DockingTabPage4.Controls.Add(Me.cmdAppNew)
        Me.C1DockingTabPage4.Controls.Add(Me.ListViewApp)
        Me.C1DockingTabPage4.Controls.Add(Me.cmdAppRemove)
        Me.C1DockingTabPage4.Controls.Add(Me.GroupBox3)
        Me.C1DockingTabPage4.Controls.Add(Me.cmdAppSaveClose)
        Me.C1DockingTabPage4.Controls.Add(Me.cmdAppSave)
        Me.C1DockingTabPage4.Location = New System.Drawing.Point(1, 31)
        Me.C1DockingTabPage4.Name = "C1DockingTabPage4"
        Me.C1DockingTabPage4.Size = New System.Drawing.Size(1002, 539)
        Me.C1DockingTabPage4.TabIndex = 3
        Me.C1DockingTabPage4.Text = "Customer Notes"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Gray
        Me.Label40.Location = New System.Drawing.Point(42, 519)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(253, 13)
        Me.Label40.TabIndex = 16
        Me.Label40.Text = "* Click Add New button for adding customer's note."
        '
        'chkNotComplete
        '
        Me.chkNotComplete.AutoSize = True
        Me.chkNotComplete.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNotComplete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkNotComplete.Location = New System.Drawing.Point(440, 348)
        Me.chkNotComplete.Name = "chkNotComplete"
        Me.chkNotComplete.Size = New System.Drawing.Size(142, 17)
        Me.chkNotComplete.TabIndex = 10
        Me.chkNotComplete.Text = "Show Not Completed"
        Me.chkNotComplete.UseVisualStyleBackColor = True
        '
        'chkComplete
        '
        Me.chkComplete.AutoSize = True
        Me.chkComplete.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkComplete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkComplete.Location = New System.Drawing.Point(222, 348)
        Me.chkComplete.Name = "chkComplete"
        Me.chkComplete.Size = New System.Drawing.Size(120, 17)
        Me.chkComplete.TabIndex = 9
        Me.chkComplete.Text = "Show Completed"
        Me.chkComplete.UseVisualStyleBackColor = True
        '
        'chkHide
        '
        Me.chkHide.AutoSize = True
        Me.chkHide.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHide.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.chkHide.Location = New System.Drawing.Point(45, 348)
        Me.chkHide.Name = "chkHide"
        Me.chkHide.Size = New System.Drawing.Size(107, 17)
        Me.chkHide.TabIndex = 8
        Me.chkHide.Text = "Hide Old Notes"
        Me.chkHide.UseVisualStyleBackColor = True
        '
        'lblAppID
        '
        Me.lblAppID.AutoSize = True
        Me.lblAppID.Location = New System.Drawing.Point(1128, 622)
        Me.lblAppID.Name = "lblAppID"
        Me.lblAppID.Size = New System.Drawing.Size(14, 14)
        Me.lblAppID.TabIndex = 3
        Me.lblAppID.Text = "0"
        Me.lblAppID.Visible = False
        '
        'cmdAppNew
        '
        Me.cmdAppNew.Location = New System.Drawing.Point(418, 13)
        Me.cmdAppNew.Name = "cmdAppNew"
        Me.cmdAppNew.Size = New System.Drawing.Size(118, 23)
        Me.cmdAppNew.TabIndex = 12
        Me.cmdAppNew.Text = "Add New"
        Me.cmdAppNew.UseVisualStyleBackColor = True
        Me.cmdAppNew.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'ListViewApp
        '
        Me.ListViewApp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ListViewApp.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15})
        Me.ListViewApp.FullRowSelect = True
        Me.ListViewApp.GridLines = True
        Me.ListViewApp.Location = New System.Drawing.Point(45, 371)
        Me.ListViewApp.Name = "ListViewApp"
        Me.ListViewApp.Size = New System.Drawing.Size(924, 145)
        Me.ListViewApp.TabIndex = 11
        Me.ListViewApp.UseCompatibleStateImageBehavior = False
        Me.ListViewApp.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Title"
        Me.ColumnHeader8.Width = 150
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Date"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader9.Width = 100
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.DisplayIndex = 3
        Me.ColumnHeader10.Text = "Note"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader10.Width = 0
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.DisplayIndex = 4
        Me.ColumnHeader11.Text = "AppID"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader11.Width = 0
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.DisplayIndex = 2
        Me.ColumnHeader12.Text = "Time"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ColumnHeader12.Width = 100
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Status"
        Me.ColumnHeader13.Width = 100
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Problem"
        Me.ColumnHeader14.Width = 250
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "Solution"
        Me.ColumnHeader15.Width = 250
        '
        'cmdAppRemove
        '
        Me.cmdAppRemove.Location = New System.Drawing.Point(849, 13)
        Me.cmdAppRemove.Name = "cmdAppRemove"
        Me.cmdAppRemove.Size = New System.Drawing.Size(118, 23)
        Me.cmdAppRemove.TabIndex = 15
        Me.cmdAppRemove.Text = "Remove"
        Me.cmdAppRemove.UseVisualStyleBackColor = True
        Me.cmdAppRemove.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.Label33)
        Me.GroupBox3.Controls.Add(Me.txtSolutions)
        Me.GroupBox3.Controls.Add(Me.txtProblem)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.comboStatus)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.C1Calendar1)
        Me.GroupBox3.Controls.Add(Me.txtAppTime)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.txtAppDetails)
        Me.GroupBox3.Controls.Add(Me.txtAppDate)
        Me.GroupBox3.Controls.Add(Me.txtAppName)
        Me.GroupBox3.Location = New System.Drawing.Point(45, 52)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(922, 290)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Create Notes"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Maroon
        Me.Label34.Location = New System.Drawing.Point(636, 84)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(45, 13)
        Me.Label34.TabIndex = 16
        Me.Label34.Text = "Solution"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(326, 84)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(45, 13)
        Me.Label33.TabIndex = 15
        Me.Label33.Text = "Problem"
        '
        'txtSolutions
        '
        Me.txtSolutions.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSolutions.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSolutions.Location = New System.Drawing.Point(636, 103)
        Me.txtSolutions.Multiline = True
        Me.txtSolutions.Name = "txtSolutions"
        Me.txtSolutions.Size = New System.Drawing.Size(267, 81)
        Me.txtSolutions.TabIndex = 6
        Me.txtSolutions.Tag = Nothing
        Me.txtSolutions.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtSolutions.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'txtProblem
        '
        Me.txtProblem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProblem.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProblem.Location = New System.Drawing.Point(329, 103)
        Me.txtProblem.Multiline = True
        Me.txtProblem.Name = "txtProblem"
        Me.txtProblem.Size = New System.Drawing.Size(267, 81)
        Me.txtProblem.TabIndex = 5
        Me.txtProblem.Tag = Nothing
        Me.txtProblem.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtProblem.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(722, 58)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(29, 13)
        Me.Label32.TabIndex = 12
        Me.Label32.Text = "Time"
        '
        'comboStatus
        '
        Me.comboStatus.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comboStatus.Items.AddRange(New Object() {"In Progress", "On Hold", "Waiting for Details", "Completed"})
        Me.comboStatus.Location = New System.Drawing.Point(394, 55)
        Me.comboStatus.Name = "comboStatus"
        Me.comboStatus.Size = New System.Drawing.Size(121, 21)
        Me.comboStatus.TabIndex = 2
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(326, 55)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(38, 13)
        Me.Label31.TabIndex = 10
        Me.Label31.Text = "Status"
        '
        'C1Calendar1
        '
        Me.C1Calendar1.BoldedDates = New Date(-1) {}
        Me.C1Calendar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.C1Calendar1.CalendarInfo.DateFormatString = "dd/MM/yyyy"
        Me.C1Calendar1.CalendarInfo.EndDayTime = System.TimeSpan.Parse("19:00:00")
        Me.C1Calendar1.CalendarInfo.FirstDate = New Date(2007, 3, 2, 0, 0, 0, 0)
        Me.C1Calendar1.CalendarInfo.LastDate = New Date(2009, 3, 1, 0, 0, 0, 0)
        Me.C1Calendar1.CalendarInfo.StartDayTime = System.TimeSpan.Parse("07:00:00")
        Me.C1Calendar1.CalendarInfo.TimeScale = System.TimeSpan.Parse("00:30:00")
        Me.C1Calendar1.CalendarInfo.WeekStart = System.DayOfWeek.Monday
        Me.C1Calendar1.CalendarInfo.WorkDays.AddRange(New System.DayOfWeek() {System.DayOfWeek.Monday, System.DayOfWeek.Tuesday, System.DayOfWeek.Wednesday, System.DayOfWeek.Thursday, System.DayOfWeek.Friday})
        Me.C1Calendar1.Cursor = System.Windows.Forms.Cursors.Default
        Me.C1Calendar1.Location = New System.Drawing.Point(45, 28)
        Me.C1Calendar1.Name = "C1Calendar1"
        Me.C1Calendar1.Size = New System.Drawing.Size(218, 200)
        Me.C1Calendar1.TabIndex = 9
        Me.C1Calendar1.Theme.XmlDefinition = resources.GetString("resource.XmlDefinition")
        Me.C1Calendar1.VisualStyle = CType(0, C1.Win.C1Schedule.UI.VisualStyle)
        '
        'txtAppTime
        '
        Me.txtAppTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAppTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAppTime.Location = New System.Drawing.Point(763, 55)
        Me.txtAppTime.Name = "txtAppTime"
        Me.txtAppTime.Size = New System.Drawing.Size(140, 19)
        Me.txtAppTime.TabIndex = 4
        Me.txtAppTime.Tag = Nothing
        Me.txtAppTime.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtAppTime.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(326, 191)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(30, 13)
        Me.Label22.TabIndex = 3
        Me.Label22.Text = "Note"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(326, 23)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(27, 13)
        Me.Label20.TabIndex = 4
        Me.Label20.Text = "Title"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(540, 57)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(30, 13)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Date"
        '
        'txtAppDetails
        '
        Me.txtAppDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAppDetails.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAppDetails.Location = New System.Drawing.Point(329, 207)
        Me.txtAppDetails.Multiline = True
        Me.txtAppDetails.Name = "txtAppDetails"
        Me.txtAppDetails.Size = New System.Drawing.Size(574, 77)
        Me.txtAppDetails.TabIndex = 7
        Me.txtAppDetails.Tag = Nothing
        Me.txtAppDetails.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtAppDetails.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'txtAppDate
        '
        Me.txtAppDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAppDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAppDate.Location = New System.Drawing.Point(576, 55)
        Me.txtAppDate.Name = "txtAppDate"
        Me.txtAppDate.Size = New System.Drawing.Size(140, 19)
        Me.txtAppDate.TabIndex = 3
        Me.txtAppDate.Tag = Nothing
        Me.txtAppDate.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtAppDate.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'txtAppName
        '
        Me.txtAppName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAppName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAppName.Location = New System.Drawing.Point(394, 21)
        Me.txtAppName.Name = "txtAppName"
        Me.txtAppName.Size = New System.Drawing.Size(509, 19)
        Me.txtAppName.TabIndex = 1
        Me.txtAppName.Tag = Nothing
        Me.txtAppName.Value = ""
        Me.txtAppName.VisualStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        Me.txtAppName.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'cmdAppSaveClose
        '
        Me.cmdAppSaveClose.Location = New System.Drawing.Point(708, 13)
        Me.cmdAppSaveClose.Name = "cmdAppSaveClose"
        Me.cmdAppSaveClose.Size = New System.Drawing.Size(118, 23)
        Me.cmdAppSaveClose.TabIndex = 14
        Me.cmdAppSaveClose.Text = "Save and Close"
        Me.cmdAppSaveClose.UseVisualStyleBackColor = True
        Me.cmdAppSaveClose.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'cmdAppSave
        '
        Me.cmdAppSave.Location = New System.Drawing.Point(565, 13)
        Me.cmdAppSave.Name = "cmdAppSave"
        Me.cmdAppSave.Size = New System.Drawing.Size(118, 23)
        Me.cmdAppSave.TabIndex = 13
        Me.cmdAppSave.Text = "Save"
        Me.cmdAppSave.UseVisualStyleBackColor = True
        Me.cmdAppSave.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'c1pageAbout
        '
        Me.c1pageAbout.BackColor = System.Drawing.Color.White
        Me.c1pageAbout.Controls.Add(Me.Label41)
        Me.c1pageAbout.Controls.Add(Me.GroupBox4)
        Me.c1pageAbout.Location = New System.Drawing.Point(1, 31)
        Me.c1pageAbout.Name = "c1pageAbout"
        Me.c1pageAbout.Size = New System.Drawing.Size(1002, 539)
        Me.c1pageAbout.TabIndex = 4
        Me.c1pageAbout.Text = "About"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.lblDBLoc)
        Me.GroupBox4.Controls.Add(Me.lblVersion)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.CmdAboutOK)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Location = New System.Drawing.Point(91, 53)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(885, 450)
        Me.GroupBox4.TabIndex = 23
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Product Information"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtSerialNo)
        Me.GroupBox5.Controls.Add(Me.txtLicense)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.cmdLicUpdate)
        Me.GroupBox5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.ForeColor = System.Drawing.Color.Maroon
        Me.GroupBox5.Location = New System.Drawing.Point(77, 225)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(398, 146)
        Me.GroupBox5.TabIndex = 26
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "License."
        '
        'txtSerialNo
        '
        Me.txtSerialNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSerialNo.Location = New System.Drawing.Point(142, 32)
        Me.txtSerialNo.Name = "txtSerialNo"
        Me.txtSerialNo.ReadOnly = True
        Me.txtSerialNo.Size = New System.Drawing.Size(236, 21)
        Me.txtSerialNo.TabIndex = 19
        '
        'txtLicense
        '
        Me.txtLicense.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLicense.Location = New System.Drawing.Point(142, 73)
        Me.txtLicense.Name = "txtLicense"
        Me.txtLicense.Size = New System.Drawing.Size(236, 21)
        Me.txtLicense.TabIndex = 18
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(30, 75)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(70, 13)
        Me.Label23.TabIndex = 16
        Me.Label23.Text = "License Key :"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(30, 32)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(94, 13)
        Me.Label24.TabIndex = 17
        Me.Label24.Text = "License Serial No :"
        '
        'cmdLicUpdate
        '
        Me.cmdLicUpdate.Location = New System.Drawing.Point(279, 117)
        Me.cmdLicUpdate.Name = "cmdLicUpdate"
        Me.cmdLicUpdate.Size = New System.Drawing.Size(99, 23)
        Me.cmdLicUpdate.TabIndex = 10
        Me.cmdLicUpdate.Text = "Update Code"
        Me.cmdLicUpdate.UseVisualStyleBackColor = True
        Me.cmdLicUpdate.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Maroon
        Me.Label30.Location = New System.Drawing.Point(208, 61)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(157, 13)
        Me.Label30.TabIndex = 25
        Me.Label30.Text = "Customer Information Manager"
        '
        'lblDBLoc
        '
        Me.lblDBLoc.AutoSize = True
        Me.lblDBLoc.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDBLoc.ForeColor = System.Drawing.Color.Maroon
        Me.lblDBLoc.Location = New System.Drawing.Point(211, 154)
        Me.lblDBLoc.Name = "lblDBLoc"
        Me.lblDBLoc.Size = New System.Drawing.Size(44, 13)
        Me.lblDBLoc.TabIndex = 24
        Me.lblDBLoc.Text = "Label31"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVersion.ForeColor = System.Drawing.Color.Maroon
        Me.lblVersion.Location = New System.Drawing.Point(208, 108)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(44, 13)
        Me.lblVersion.TabIndex = 23
        Me.lblVersion.Text = "Label30"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(74, 61)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(81, 13)
        Me.Label27.TabIndex = 20
        Me.Label27.Text = "Product Name :"
        '
        'CmdAboutOK
        '
        Me.CmdAboutOK.Location = New System.Drawing.Point(770, 413)
        Me.CmdAboutOK.Name = "CmdAboutOK"
        Me.CmdAboutOK.Size = New System.Drawing.Size(99, 23)
        Me.CmdAboutOK.TabIndex = 0
        Me.CmdAboutOK.Text = "OK"
        Me.CmdAboutOK.UseVisualStyleBackColor = True
        Me.CmdAboutOK.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Blue
        Me.Label29.Location = New System.Drawing.Point(644, 61)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(157, 13)
        Me.Label29.TabIndex = 22
        Me.Label29.Text = "support@mail.example "
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(593, 61)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(38, 13)
        Me.Label28.TabIndex = 21
        Me.Label28.Text = "Email :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(74, 108)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(89, 13)
        Me.Label26.TabIndex = 19
        Me.Label26.Text = "Product Version :"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(74, 154)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(103, 13)
        Me.Label25.TabIndex = 18
        Me.Label25.Text = "Database Location :"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblheader)
        Me.Panel1.Controls.Add(Me.txtNewPassword)
        Me.Panel1.Controls.Add(Me.lblNewPassword)
        Me.Panel1.Controls.Add(Me.cmdLoginCancel)
        Me.Panel1.Controls.Add(Me.cmdLogin)
        Me.Panel1.Controls.Add(Me.lblPassword)
        Me.Panel1.Controls.Add(Me.lblLoginName)
        Me.Panel1.Controls.Add(Me.txtPassword)
        Me.Panel1.Controls.Add(Me.txtLoginName)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 27)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1028, 72)
        Me.Panel1.TabIndex = 9
        '
        'lblheader
        '
        Me.lblheader.BackColor = System.Drawing.Color.Transparent
        Me.lblheader.Image = CType(resources.GetObject("lblheader.Image"), System.Drawing.Image)
        Me.lblheader.Location = New System.Drawing.Point(601, 21)
        Me.lblheader.Name = "lblheader"
        Me.lblheader.Size = New System.Drawing.Size(381, 35)
        Me.lblheader.TabIndex = 9
        Me.lblheader.TabStop = False
        '
        'txtNewPassword
        '
        Me.txtNewPassword.BackColor = System.Drawing.Color.White
        Me.txtNewPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNewPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewPassword.Location = New System.Drawing.Point(365, 40)
        Me.txtNewPassword.Name = "txtNewPassword"
        Me.txtNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPassword.Size = New System.Drawing.Size(230, 20)
        Me.txtNewPassword.TabIndex = 2
        Me.txtNewPassword.Tag = Nothing
        Me.txtNewPassword.Visible = False
        Me.txtNewPassword.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'lblNewPassword
        '
        Me.lblNewPassword.AutoSize = True
        Me.lblNewPassword.BackColor = System.Drawing.Color.Transparent
        Me.lblNewPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewPassword.Location = New System.Drawing.Point(233, 40)
        Me.lblNewPassword.Name = "lblNewPassword"
        Me.lblNewPassword.Size = New System.Drawing.Size(104, 16)
        Me.lblNewPassword.TabIndex = 7
        Me.lblNewPassword.Text = "New Password :"
        Me.lblNewPassword.Visible = False
        '
        'cmdLoginCancel
        '
        Me.cmdLoginCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLoginCancel.Location = New System.Drawing.Point(869, 37)
        Me.cmdLoginCancel.Name = "cmdLoginCancel"
        Me.cmdLoginCancel.Size = New System.Drawing.Size(103, 21)
        Me.cmdLoginCancel.TabIndex = 5
        Me.cmdLoginCancel.Text = "Cancel"
        Me.cmdLoginCancel.UseVisualStyleBackColor = True
        Me.cmdLoginCancel.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'cmdLogin
        '
        Me.cmdLogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLogin.Location = New System.Drawing.Point(730, 37)
        Me.cmdLogin.Name = "cmdLogin"
        Me.cmdLogin.Size = New System.Drawing.Size(103, 21)
        Me.cmdLogin.TabIndex = 4
        Me.cmdLogin.Text = "Login"
        Me.cmdLogin.UseVisualStyleBackColor = True
        Me.cmdLogin.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.BackColor = System.Drawing.Color.Transparent
        Me.lblPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.Location = New System.Drawing.Point(612, 12)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(108, 16)
        Me.lblPassword.TabIndex = 3
        Me.lblPassword.Text = "Enter Password :"
        '
        'lblLoginName
        '
        Me.lblLoginName.AutoSize = True
        Me.lblLoginName.BackColor = System.Drawing.Color.Transparent
        Me.lblLoginName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoginName.Location = New System.Drawing.Point(233, 12)
        Me.lblLoginName.Name = "lblLoginName"
        Me.lblLoginName.Size = New System.Drawing.Size(121, 16)
        Me.lblLoginName.TabIndex = 2
        Me.lblLoginName.Text = "Enter Login Name :"
        '
        'txtPassword
        '
        Me.txtPassword.BackColor = System.Drawing.Color.White
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(731, 10)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(241, 20)
        Me.txtPassword.TabIndex = 1
        Me.txtPassword.Tag = Nothing
        Me.txtPassword.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'txtLoginName
        '
        Me.txtLoginName.AcceptsTab = True
        Me.txtLoginName.BackColor = System.Drawing.Color.White
        Me.txtLoginName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLoginName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoginName.Location = New System.Drawing.Point(365, 10)
        Me.txtLoginName.Name = "txtLoginName"
        Me.txtLoginName.Size = New System.Drawing.Size(230, 20)
        Me.txtLoginName.TabIndex = 0
        Me.txtLoginName.Tag = Nothing
        Me.txtLoginName.VisualStyleBaseStyle = C1.Win.C1Input.VisualStyle.Office2007Blue
        '
        'C1CommandHolder1
        '
        Me.C1CommandHolder1.Commands.Add(Me.C1CmdFile)
        Me.C1CommandHolder1.Commands.Add(Me.C1CmdLogoff)
        Me.C1CommandHolder1.Commands.Add(Me.C1CmdExit)
        Me.C1CommandHolder1.Commands.Add(Me.C1CmdMenuSystem)
        Me.C1CommandHolder1.Commands.Add(Me.C1CmdUtility)
        Me.C1CommandHolder1.Commands.Add(Me.C1CmdCreate)
        Me.C1CommandHolder1.Commands.Add(Me.C1CmdEdit)
        Me.C1CommandHolder1.Commands.Add(Me.C1CmdMenuSecurity)
        Me.C1CommandHolder1.Commands.Add(Me.C1CommandMenu1)
        Me.C1CommandHolder1.Commands.Add(Me.C1CmdAbout)
        Me.C1CommandHolder1.Commands.Add(Me.C1Cmdtest)
        Me.C1CommandHolder1.Commands.Add(Me.C1CmdMenuAbout)
        Me.C1CommandHolder1.Commands.Add(Me.C1CmdBackup)
        Me.C1CommandHolder1.Commands.Add(Me.C1CmdRestore)
        Me.C1CommandHolder1.Commands.Add(Me.C1CmdErase)
        Me.C1CommandHolder1.Commands.Add(Me.C1CmdMenuPIMAbout)
        Me.C1CommandHolder1.Commands.Add(Me.C1CmdNew)
        Me.C1CommandHolder1.Owner = Me
        '
        'C1CmdFile
        '
        Me.C1CmdFile.CommandLinks.AddRange(New C1.Win.C1Command.C1CommandLink() {Me.C1CommandLink2, Me.C1CommandLink4})
        Me.C1CmdFile.HideNonRecentLinks = False
        Me.C1CmdFile.Name = "C1CmdFile"
        Me.C1CmdFile.Text = "File"
        Me.C1CmdFile.VisualStyleBase = CType(8, C1.Win.C1Command.VisualStyle)
        '
        'C1CommandLink2
        '
        Me.C1CommandLink2.Command = Me.C1CmdLogoff
        '
        'C1CmdLogoff
        '
        Me.C1CmdLogoff.Name = "C1CmdLogoff"
        Me.C1CmdLogoff.Text = "Log off System"
        '
        'C1CommandLink4
        '
        Me.C1CommandLink4.Command = Me.C1CmdExit
        Me.C1CommandLink4.SortOrder = 1
        '
        'C1CmdExit
        '
        Me.C1CmdExit.Name = "C1CmdExit"
        Me.C1CmdExit.Text = "Exit"
        '
        'C1CmdMenuSystem
        '
        Me.C1CmdMenuSystem.CommandLinks.AddRange(New C1.Win.C1Command.C1CommandLink() {Me.C1CommandLink9, Me.C1CommandLink10, Me.C1CommandLink11})
        Me.C1CmdMenuSystem.DropDown = True
        Me.C1CmdMenuSystem.HideNonRecentLinks = False
        Me.C1CmdMenuSystem.Name = "C1CmdMenuSystem"
        Me.C1CmdMenuSystem.Text = "System"
        Me.C1CmdMenuSystem.VisualStyleBase = CType(8, C1.Win.C1Command.VisualStyle)
        '
        'C1CommandLink9
        '
        Me.C1CommandLink9.Command = Me.C1CmdBackup
        Me.C1CommandLink9.Text = "Backup System"
        '
        'C1CmdBackup
        '
        Me.C1CmdBackup.Name = "C1CmdBackup"
        Me.C1CmdBackup.Text = "Backup Database"
        '
        'C1CommandLink10
        '
        Me.C1CommandLink10.Command = Me.C1CmdRestore
        Me.C1CommandLink10.SortOrder = 1
        Me.C1CommandLink10.Text = "Restore System"
        '
        'C1CmdRestore
        '
        Me.C1CmdRestore.Name = "C1CmdRestore"
        Me.C1CmdRestore.Text = "Restore Database"
        '
        'C1CommandLink11
        '
        Me.C1CommandLink11.Command = Me.C1CmdErase
        Me.C1CommandLink11.SortOrder = 2
        '
        'C1CmdErase
        '
        Me.C1CmdErase.Name = "C1CmdErase"
        Me.C1CmdErase.Text = "Erase All Data"
        '
        'C1CmdUtility
        '
        Me.C1CmdUtility.DropDown = True
        Me.C1CmdUtility.Name = "C1CmdUtility"
        Me.C1CmdUtility.Text = "Database Utility"
        '
        'C1CmdCreate
        '
        Me.C1CmdCreate.Name = "C1CmdCreate"
        '
        'C1CmdEdit
        '
        Me.C1CmdEdit.Name = "C1CmdEdit"
        Me.C1CmdEdit.Text = "Edit Account"
        '
        'C1CmdMenuSecurity
        '
        Me.C1CmdMenuSecurity.CommandLinks.AddRange(New C1.Win.C1Command.C1CommandLink() {Me.C1CommandLink12, Me.C1CommandLink8})
        Me.C1CmdMenuSecurity.HideNonRecentLinks = False
        Me.C1CmdMenuSecurity.Name = "C1CmdMenuSecurity"
        Me.C1CmdMenuSecurity.Text = "Security"
        Me.C1CmdMenuSecurity.VisualStyleBase = CType(8, C1.Win.C1Command.VisualStyle)
        '
        'C1CommandLink12
        '
        Me.C1CommandLink12.Command = Me.C1CmdNew
        '
        'C1CmdNew
        '
        Me.C1CmdNew.Name = "C1CmdNew"
        Me.C1CmdNew.Text = "Create Account"
        '
        'C1CommandLink8
        '
        Me.C1CommandLink8.Command = Me.C1CmdEdit
        Me.C1CommandLink8.SortOrder = 1
        '
        'C1CommandMenu1
        '
        Me.C1CommandMenu1.CommandLinks.AddRange(New C1.Win.C1Command.C1CommandLink() {Me.C1CommandLink6})
        Me.C1CommandMenu1.HideNonRecentLinks = False
        Me.C1CommandMenu1.Name = "C1CommandMenu1"
        Me.C1CommandMenu1.Text = "New Command"
        Me.C1CommandMenu1.VisualStyleBase = CType(8, C1.Win.C1Command.VisualStyle)
        '
        'C1CommandLink6
        '
        Me.C1CommandLink6.Command = Me.C1CmdAbout
        '
        'C1CmdAbout
        '
        Me.C1CmdAbout.Name = "C1CmdAbout"
        Me.C1CmdAbout.Text = "About PIM"
        '
        'C1Cmdtest
        '
        Me.C1Cmdtest.Name = "C1Cmdtest"
        Me.C1Cmdtest.Text = "New Command"
        '
        'C1CmdMenuAbout
        '
        Me.C1CmdMenuAbout.Name = "C1CmdMenuAbout"
        Me.C1CmdMenuAbout.Text = "About"
        '
        'C1CmdMenuPIMAbout
        '
        Me.C1CmdMenuPIMAbout.CommandLinks.AddRange(New C1.Win.C1Command.C1CommandLink() {Me.C1CommandLink13})
        Me.C1CmdMenuPIMAbout.HideNonRecentLinks = False
        Me.C1CmdMenuPIMAbout.Name = "C1CmdMenuPIMAbout"
        Me.C1CmdMenuPIMAbout.Text = "About"
        Me.C1CmdMenuPIMAbout.VisualStyleBase = CType(8, C1.Win.C1Command.VisualStyle)
        '
        'C1CommandLink13
        '
        Me.C1CommandLink13.Command = Me.C1CmdAbout
        '
        'C1MainMenu1
        '
        Me.C1MainMenu1.AccessibleName = "Menu Bar"
        Me.C1MainMenu1.CommandHolder = Me.C1CommandHolder1
        Me.C1MainMenu1.CommandLinks.AddRange(New C1.Win.C1Command.C1CommandLink() {Me.C1CommandLink1, Me.C1CommandLink7, Me.C1CommandLink5, Me.C1CommandLink3})
        Me.C1MainMenu1.Dock = System.Windows.Forms.DockStyle.Top
        Me.C1MainMenu1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1MainMenu1.Location = New System.Drawing.Point(0, 0)
        Me.C1MainMenu1.Name = "C1MainMenu1"
        Me.C1MainMenu1.Size = New System.Drawing.Size(1028, 27)
        Me.C1MainMenu1.VisualStyle = CType(3, C1.Win.C1Command.VisualStyle)
        Me.C1MainMenu1.VisualStyleBase = CType(3, C1.Win.C1Command.VisualStyle)
        '
        'C1CommandLink1
        '
        Me.C1CommandLink1.Command = Me.C1CmdFile
        '
        'C1CommandLink7
        '
        Me.C1CommandLink7.Command = Me.C1CmdMenuSystem
        Me.C1CommandLink7.SortOrder = 1
        '
        'C1CommandLink5
        '
        Me.C1CommandLink5.Command = Me.C1CmdMenuSecurity
        Me.C1CommandLink5.SortOrder = 2
        '
        'C1CommandLink3
        '
        Me.C1CommandLink3.Command = Me.C1CmdMenuPIMAbout
        Me.C1CommandLink3.SortOrder = 3
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Gray
        Me.Label41.Location = New System.Drawing.Point(92, 515)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(361, 13)
        Me.Label41.TabIndex = 27
        Me.Label41.Text = "Report Module also available. Please email to customer service for details."
        '
        'C1SizerLight1
        '
        Me.C1SizerLight1.SetAutoResize(Me, True)
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1028, 718)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.C1DockingTab1)
        Me.Controls.Add(Me.C1MainMenu1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Customer Management System"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.C1SizerLight1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1DockingTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTab1.ResumeLayout(False)
        Me.C1DockingTabPage2.ResumeLayout(False)
        Me.C1DockingTabPage2.PerformLayout()
        CType(Me.txtSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.C1DockingTabPage3.ResumeLayout(False)
        Me.C1DockingTabPage3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.C1DockingTabPage4.ResumeLayout(False)
        Me.C1DockingTabPage4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.txtSolutions, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtProblem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAppTime, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAppDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAppDate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAppName, System.ComponentModel.ISupportInitialize).EndInit()
        Me.c1pageAbout.ResumeLayout(False)
        Me.c1pageAbout.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.lblheader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNewPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPassword, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLoginName, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1CommandHolder1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
