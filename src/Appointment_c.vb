''' <summary>
''' Stores one appointment and saves, loads or deletes it in the APPOINTMENT table over the shared
''' connection cn, which must already be open. SetData checks for a row with the same AppID and
''' CustomerID pair to choose between UPDATE and INSERT. GetData leaves a customer's rows open in
''' Appointment_RS. The remove methods delete by pair or by customer.
''' </summary>
Public Class Appointment_c
  Public AppName As String
  Public AppDate As Double
  Public AppTime As String
  Public AppDetails As String
  Public CustomerID As Integer
  Public AppID As Integer
  Public AppStatus As Integer
  Public AppProblem As String
  Public AppSolution As String

  ''' <summary>
  ''' SetData uses this only briefly and closes it, while after GetData it stays open for the caller
  ''' to read and close.
  ''' </summary>
  Public Appointment_RS As ADODB.Recordset

  Function SetData() As Long
    Try
      Appointment_RS = New ADODB.Recordset
      Appointment_RS.Open("SELECT * FROM APPOINTMENT WHERE (AppID = " & Me.AppID & " ) And (CustomerID = " & Me.CustomerID & " )", cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockUnspecified)

      ' A row matching both keys means update, e.g. AppID 5 with CustomerID 12 found gives WHERE
      ' (AppID = 5) And (CustomerID = 12); no row means insert.
      If Appointment_RS.EOF = False Then
        Access_Exec = "UPDATE APPOINTMENT SET " & _
        " AppName = '" & QuoteSql(Me.AppName) & "', " & _
        " AppStatus = " & Me.AppStatus & ", " & _
        " AppDate = " & Me.AppDate & ", " & _
        " AppTime = '" & QuoteSql(Me.AppTime) & "', " & _
        " AppDetails = '" & QuoteSql(Me.AppDetails) & "', " & _
        " AppProblem = '" & QuoteSql(Me.AppProblem) & "', " & _
        " AppSolution = '" & QuoteSql(Me.AppSolution) & "' " & _
        " WHERE (AppID = " & Me.AppID & ") And (CustomerID = " & Me.CustomerID & ")  "
      Else
        ' AppID is not in the column list, so the new row's AppID comes from the database rather
        ' than from Me.AppID.
        Access_Exec = "INSERT INTO APPOINTMENT (CustomerID, AppName, " & _
       " AppStatus, " & _
       " AppDate, " & _
       " AppTime, " & _
       " AppDetails, " & _
       " AppProblem, " & _
       " AppSolution) " & _
       " VALUES ( " & _
       Me.CustomerID & ", " & _
       " '" & QuoteSql(Me.AppName) & "' , " & _
       " " & Me.AppStatus & " , " & _
       " " & Me.AppDate & " , " & _
       "  '" & QuoteSql(Me.AppTime) & "', " & _
       "  '" & QuoteSql(Me.AppDetails) & "', " & _
       "  '" & QuoteSql(Me.AppProblem) & "', " & _
       " '" & QuoteSql(Me.AppSolution) & "' ) "
      End If

      cn.Execute(Access_Exec)
      Appointment_RS.Close()
      Appointment_RS = Nothing
    Catch ex As Exception
      ' Errors are only shown, not rethrown, so the caller carries on as if the save had worked.
      MsgBox(ex.Message)
    End Try
  End Function
  Function GetData() As Long
    Appointment_RS = New ADODB.Recordset
    Appointment_RS.Open("SELECT * FROM APPOINTMENT WHERE CustomerID = " & Me.CustomerID, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockUnspecified)
  End Function
  Function RemoveData() As Long
    Access_Exec = "DELETE FROM APPOINTMENT WHERE (CustomerID = " & Me.CustomerID & ") And (AppID = " & Me.AppID & ")"
    cn.Execute(Access_Exec)
  End Function
  Function RemoveCustomerAppointment() As Long
    Access_Exec = "DELETE FROM APPOINTMENT WHERE (CustomerID = " & Me.CustomerID & ")"
    cn.Execute(Access_Exec)
  End Function

  ''' <summary>
  ''' Doubles each single quote so the text fits inside a '...' literal: O'Neil becomes O''Neil.
  ''' </summary>
  Private Function QuoteSql(ByVal Value As String) As String
    Return Replace(Value, "'", "''")
  End Function

End Class
