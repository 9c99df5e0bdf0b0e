' Stand-in for the ComponentOne sizer (C1.Win.C1Sizer), which is not on this machine: a component
' that scales a form's controls with the form when it is resized.
Imports System.ComponentModel
Imports System.Drawing

Namespace C1.Win.C1Sizer

    Public Class C1SizerLight
        Inherits Component
        Implements ISupportInitialize

        Private LastSize As Size

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' False does nothing here, so auto-resize cannot be turned off once it is on, unlike
        ''' ComponentOne's sizer.
        ''' </summary>
        Public Sub SetAutoResize(ByVal form As Form, ByVal value As Boolean)
            If value Then AddHandler form.Resize, AddressOf Form_Resize
        End Sub

        Private Sub Form_Resize(ByVal sender As Object, ByVal e As EventArgs)
            Dim form As Form = CType(sender, Form)
            Dim size As Size = form.ClientSize
            If size.Width = 0 OrElse size.Height = 0 Then Return
            If form.IsHandleCreated AndAlso Not LastSize.IsEmpty Then
                Dim factor As New SizeF(CSng(size.Width / LastSize.Width), CSng(size.Height / LastSize.Height))
                For Each child As Control In form.Controls
                    If child.Dock = DockStyle.None Then child.Scale(factor)
                Next
            End If
            LastSize = size
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
