' Stand-in for the ComponentOne command and docking tab controls (C1.Win.C1Command), which are not
' on this machine: thin subclasses of the standard WinForms tab control, tab page and menu strip,
' and components for the commands and their links.
Imports System.ComponentModel
Imports System.Drawing

Namespace C1.Win.C1Command

    Public Enum VisualStyle
        Custom
        System
        Classic
        Office2007Blue
    End Enum

    Public Enum TabSizeModeEnum
        [Default]
        Fit
    End Enum

    Public Enum TabStyleEnum
        Classic
    End Enum

    Public Class ClickEventArgs
        Inherits EventArgs
    End Class

    Public Delegate Sub ClickEventHandler(ByVal sender As Object, ByVal e As ClickEventArgs)

    Public Class C1Command
        Inherits Component

        Public Property Name As String
        Public Property Text As String
        Public Property DropDown As Boolean

        Public Event Click As ClickEventHandler

        ''' <summary>
        ''' Runs the command: raises its Click.
        ''' </summary>
        Public Sub Invoke()
            RaiseEvent Click(Me, New ClickEventArgs)
        End Sub
    End Class

    Public Class C1CommandMenu
        Inherits C1Command

        Public ReadOnly Property CommandLinks As New List(Of C1CommandLink)
        Public Property HideNonRecentLinks As Boolean
        Public Property VisualStyleBase As VisualStyle
    End Class

    Public Class C1CommandMdiList
        Inherits C1Command
    End Class

    ''' <summary>
    ''' Shows a command in a menu; its own Text, where it has one, is shown over the command's.
    ''' </summary>
    Public Class C1CommandLink
        Inherits Component

        Public Property Command As C1Command
        Public Property SortOrder As Integer
        Public Property Text As String

        Friend Function MenuItem() As ToolStripMenuItem
            Dim item As New ToolStripMenuItem(If(String.IsNullOrEmpty(Text), Command.Text, Text))
            Dim menu As C1CommandMenu = TryCast(Command, C1CommandMenu)
            If menu Is Nothing Then
                AddHandler item.Click, Sub() Command.Invoke()
            Else
                For Each link As C1CommandLink In menu.CommandLinks.OrderBy(Function(l) l.SortOrder)
                    item.DropDownItems.Add(link.MenuItem())
                Next
            End If
            Return item
        End Function
    End Class

    Public Class C1CommandHolder
        Inherits Component
        Implements ISupportInitialize

        Public ReadOnly Property Commands As New List(Of C1Command)
        Public Property Owner As Control

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>
    ''' The menu bar: shows its command links in SortOrder once it is placed on its form.
    ''' </summary>
    Public Class C1MainMenu
        Inherits MenuStrip

        Public Property CommandHolder As C1CommandHolder
        Public ReadOnly Property CommandLinks As New List(Of C1CommandLink)
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBase As VisualStyle

        Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
            MyBase.OnParentChanged(e)
            Items.Clear()
            For Each link As C1CommandLink In CommandLinks.OrderBy(Function(l) l.SortOrder)
                Items.Add(link.MenuItem())
            Next
        End Sub
    End Class

    Public Class C1DockingTab
        Inherits TabControl
        Implements ISupportInitialize

        Public Property AcceptsCtrlTab As Boolean
        Public Property Animate As Boolean
        Public Property AutoHiding As Boolean
        Public Property Indent As Integer
        Public Property SelectedTabBold As Boolean
        Public Property TabAreaBorder As Boolean
        Public Property TabAreaSpacing As Integer
        Public Property TabSizeMode As TabSizeModeEnum
        Public Property TabStyle As TabStyleEnum
        Public Property TabsSpacing As Integer
        Public Property VisualStyle As VisualStyle
        Public Property VisualStyleBase As VisualStyle

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class C1DockingTabPage
        Inherits TabPage

        Public Property TabBackColor As Color
        Public Property TabBackColorSelected As Color

        Private HiddenFrom As TabControl
        Private HiddenIndex As Integer

        ''' <summary>
        ''' False takes the page's tab out of its tab control; True puts it back where it was.
        ''' </summary>
        Public Property TabVisible As Boolean
            Get
                Return HiddenFrom Is Nothing
            End Get
            Set(ByVal value As Boolean)
                Dim tabs As TabControl = TryCast(Parent, TabControl)
                If Not value AndAlso HiddenFrom Is Nothing AndAlso tabs IsNot Nothing Then
                    HiddenIndex = tabs.TabPages.IndexOf(Me)
                    tabs.TabPages.Remove(Me)
                    HiddenFrom = tabs
                ElseIf value AndAlso HiddenFrom IsNot Nothing Then
                    HiddenFrom.TabPages.Insert(Math.Min(HiddenIndex, HiddenFrom.TabPages.Count), Me)
                    HiddenFrom = Nothing
                End If
            End Set
        End Property
    End Class

End Namespace
