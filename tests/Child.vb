Imports WindowsApplication1

''' <summary>
''' Tests.exe as a child process, for the jobs that end the program: Tests.exe reply step...
''' starts frmMain on the database that App.pth names, then takes each step in turn: name=text
''' sets that control's text, Pick=file gives that file to the file dialogs, Close closes the window, and any other step runs that handler. Each
''' message box is answered with reply and its message written out. A job that ends the program
''' exits with 0; if every step returns, the exit code is 3.
''' </summary>
Public Module Child
    Public Sub Main(ByVal args() As String)
        Echo = True
        Dim form As frmMain = Started(args(0))
        Answering(args(0),
            Sub()
                For Each stepName As String In args.Skip(1)
                    Dim pair() As String = stepName.Split(New Char() {"="c}, 2)
                    If pair(0) = "Pick" Then
                        Pick = pair(1)
                    ElseIf pair.Length = 2 Then
                        Ctl(Of Control)(form, pair(0)).Text = pair(1)
                    ElseIf stepName = "Close" Then
                        form.Close()
                    Else
                        Run(form, stepName)
                    End If
                Next
            End Sub)
        Environment.Exit(3)
    End Sub
End Module
