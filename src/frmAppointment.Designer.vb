<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAppointment
#Region " Windows Form Designer generated code "

  Friend WithEvents DtpAppForm As System.Windows.Forms.DateTimePicker
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Public WithEvents TxtNewApp As System.Windows.Forms.TextBox
  Public WithEvents TxtAppDetails As System.Windows.Forms.TextBox
  Public WithEvents TxtStatus As System.Windows.Forms.TextBox
  Public WithEvents dtpDueDate As System.Windows.Forms.DateTimePicker
  Public WithEvents txtSolution As System.Windows.Forms.TextBox
  Public WithEvents txtProblem As System.Windows.Forms.TextBox
  Public WithEvents cbTime As System.Windows.Forms.TextBox
#End Region
  Public WithEvents C1Schedule1 As C1.Win.C1Schedule.C1Schedule
End Class
