' Holds the designer-declared half of the main form: the constructor, disposal of the component
' container, and the control fields. The fields' types include C1 input buttons and text boxes,
' docking tab pages, a calendar, a C1 command menu system, standard WinForms labels, group boxes,
' check boxes and a combo box, and save/open file dialogs. The constructor's only step is
' InitializeComponent. Dispose releases the shared components container before the base form. One
' non-control field, a Boolean flag starting at True, is form-level state that any other part of
' this partial class can read or change.
Imports System.Drawing.Drawing2D
Imports Microsoft.VisualBasic


Imports C1.Win.C1Command

Imports System.Management
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class frmMain

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Form construction does nothing beyond InitializeComponent, so any setup that must follow it
    ''' belongs after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the component container throws,
        ' so the form's window resources are still released.
        Try
            ' The container is disposed only on an explicit Dispose (disposing = True), not when
            ' finalizing. A Nothing container is skipped, which avoids a null reference if no
            ' components were ever added.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base call receives the same disposing flag, so the Form releases its own managed
            ' parts only on the explicit path.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents fields attach any Handles-clause event handlers to whatever object the field
    ''' currently holds. Assigning a new control to one of these fields moves those handlers to it
    ''' and detaches them from the old instance.
    ''' </summary>
    Friend WithEvents cmdAppRemove As C1.Win.C1Input.C1Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents txtAppTime As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtAppDetails As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtAppDate As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtAppName As C1.Win.C1Input.C1TextBox
    Friend WithEvents cmdAppSaveClose As C1.Win.C1Input.C1Button
    Friend WithEvents cmdAppSave As C1.Win.C1Input.C1Button
    ''' <summary>
    ''' A C1DockingTabPage is one tab inside a C1 docking tab control; the group boxes, text boxes,
    ''' labels and buttons that follow are declared at the same level, and this file does not set
    ''' their parent controls.
    ''' </summary>
    Friend WithEvents c1pageAbout As C1.Win.C1Command.C1DockingTabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSerialNo As System.Windows.Forms.TextBox
    Friend WithEvents txtLicense As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmdLicUpdate As C1.Win.C1Input.C1Button
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents lblDBLoc As System.Windows.Forms.Label
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents CmdAboutOK As C1.Win.C1Input.C1Button
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblLoginName As System.Windows.Forms.Label
    Friend WithEvents txtPassword As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtLoginName As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    ''' <summary>
    ''' The calendar control is declared here alongside the text boxes and buttons around it;
    ''' nothing in this file sets its date or reads a selection.
    ''' </summary>
    Friend WithEvents C1Calendar1 As C1.Win.C1Schedule.C1Calendar
    Friend WithEvents cmdLoginCancel As C1.Win.C1Input.C1Button
    Friend WithEvents cmdLogin As C1.Win.C1Input.C1Button
    Friend WithEvents txtNewPassword As C1.Win.C1Input.C1TextBox
    Friend WithEvents lblNewPassword As System.Windows.Forms.Label
    ''' <summary>
    ''' In the C1Command model, C1Command objects are the actions, C1CommandMenu objects are menus,
    ''' and each C1CommandLink places one command or menu inside another menu. The holder is the
    ''' component that owns the commands.
    ''' </summary>
    Friend WithEvents C1CommandHolder1 As C1.Win.C1Command.C1CommandHolder
    Friend WithEvents C1CmdFile As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink2 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CmdLogoff As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink4 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CmdExit As C1.Win.C1Command.C1Command
    Friend WithEvents C1CmdMenuSystem As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CmdCreate As C1.Win.C1Command.C1CommandMdiList
    Friend WithEvents C1CmdUtility As C1.Win.C1Command.C1Command
    Friend WithEvents C1CmdEdit As C1.Win.C1Command.C1Command
    Friend WithEvents C1CmdMenuSecurity As C1.Win.C1Command.C1CommandMenu
    ''' <summary>
    ''' C1MainMenu is the form's menu bar; it is filled with C1CommandLink entries, so changing the
    ''' menu layout means changing the links rather than the commands.
    ''' </summary>
    Friend WithEvents C1MainMenu1 As C1.Win.C1Command.C1MainMenu
    Friend WithEvents C1CommandLink1 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandMenu1 As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink6 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CmdAbout As C1.Win.C1Command.C1Command
    Friend WithEvents C1Cmdtest As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink7 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents lblheader As System.Windows.Forms.PictureBox
    Friend WithEvents C1CmdMenuAbout As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink9 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CmdBackup As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink10 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CmdRestore As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink11 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CmdErase As C1.Win.C1Command.C1Command
    Friend WithEvents C1CommandLink8 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink5 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink3 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CmdMenuPIMAbout As C1.Win.C1Command.C1CommandMenu
    Friend WithEvents C1CommandLink13 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CommandLink12 As C1.Win.C1Command.C1CommandLink
    Friend WithEvents C1CmdNew As C1.Win.C1Command.C1Command
    ''' <summary>
    ''' ColumnHeader fields describe list-view columns; none of the three column headers is attached
    ''' to a list control within this file.
    ''' </summary>
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' The status combo box and the paired complete/not-complete check boxes are independent
    ''' controls; nothing here makes the two check boxes exclusive of each other.
    ''' </summary>
    Friend WithEvents comboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents chkNotComplete As System.Windows.Forms.CheckBox
    Friend WithEvents chkComplete As System.Windows.Forms.CheckBox
    Friend WithEvents txtSolutions As C1.Win.C1Input.C1TextBox
    Friend WithEvents txtProblem As C1.Win.C1Input.C1TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtVersion As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtProduct As System.Windows.Forms.TextBox
    Friend WithEvents txtContractStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtContract As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader15 As System.Windows.Forms.ColumnHeader
    ''' <summary>
    ''' Both file dialogs are single form-level instances, so settings such as a chosen file name
    ''' stay on the dialog between uses.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label

    ''' <summary>
    ''' A class-level Dim is Private, so only code in this partial class can see the flag; it starts
    ''' as True on every new form instance.
    ''' </summary>
    Dim Backup_Click_On_Cancel As Boolean = True

End Class
