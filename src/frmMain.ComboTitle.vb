' Adds a combo box field to the form, exposed to derived forms; WithEvents allows Handles clauses
' for its events.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Protected WithEvents ComboTitle As System.Windows.Forms.ComboBox
End Class
