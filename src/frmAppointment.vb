Partial Class frmAppointment
#Region " Windows Form Designer generated code "

#End Region

End Class
