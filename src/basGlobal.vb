''' <summary>
''' Owns the single ADODB connection cn to the Jet database at DataPath, which Get_Data_Path reads
''' from App.pth, so that call must come before OpenConnection. Other routines empty the tables,
''' compact the file, or replace and restore it by copying through the temporary folder. Compacting
''' and restoring close cn and leave it closed, so OpenConnection must run again afterwards.
''' </summary>
Module basGlobal
  Public cn As ADODB.Connection
  Dim strContents As String
  Dim objReader As System.IO.StreamReader
  Dim JRO As Global.JRO.JetEngine

  Sub OpenConnection()
    Try
      cn = New ADODB.Connection
      If cn.State = ADODB.ObjectStateEnum.adStateClosed Then
        cn.Mode = ADODB.ConnectModeEnum.adModeReadWrite
        ' Opens read/write with an empty user name and password; the last argument, -1, leaves the
        ' connection options unspecified, so the open is synchronous.
        cn.Open("Provider=Microsoft.Jet.OLEDB.4.0;Data Source= " & DataPath & " ;", "", "", -1)
      End If
    Catch ex As Exception
      MsgBox(ex.Message)
    End Try
  End Sub
  Sub CloseConnection()
    ' Only an open connection is closed and cleared; in any other state cn is left as it is.
    If cn.State = ADODB.ObjectStateEnum.adStateOpen Then
      cn.Close()
      cn = Nothing
    End If
  End Sub
  Sub Get_Data_Path()
    ' Only the first line of App.pth is used, trimmed, and with no Try here a missing file throws
    ' to the caller.
    objReader = New System.IO.StreamReader(AppPath & "\App.pth")
    strContents = objReader.ReadLine()
    DataPath = Trim$(strContents)
    objReader.Close()
    objReader = Nothing
  End Sub
  Function Erase_Database() As Boolean
    Try
      ' Tables are emptied in this order, and a failure stops the loop with the earlier tables
      ' already empty.
      For I As Integer = 1 To 3
        Access_Exec = ""
        Select Case I
          Case 1 : Access_Exec = "Delete From ACCOUNT"
          Case 2 : Access_Exec = "Delete From APPOINTMENT"
          Case 3 : Access_Exec = "Delete From CUSTOMER"
        End Select
        cn.Execute(Access_Exec)
      Next
      Erase_Database = True
    Catch ex As Exception
      Erase_Database = False
      MsgBox(ex.Message)
    End Try
  End Function
  Function Compact_Database(ByVal SOUR_path As String, ByVal DEST_path As String) As Boolean
    JRO = New Global.JRO.JetEngineClass

    Try
      ' The source file must not be held open while it is compacted, so cn is closed first and is
      ' not reopened.
      Call CloseConnection()
      Dim source As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & SOUR_path
      Dim destination As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & _
       "Data Source=" & DEST_path & " ;Jet OLEDB:Engine Type=5"

      JRO.CompactDatabase(source, destination)
      Compact_Database = True
    Catch ex As Exception
      Compact_Database = False
      MsgBox(ex.Message)
    End Try

  End Function
  Function Replace_Database(ByVal FileToCopy As String, ByVal Database_File As String, ByVal Manual_Bak_Name As String) As Boolean
    Dim Backup_File, Backup_File_Exc, Todate As String
    Try
      'Ten file theo ngay hien tai
      Todate = Format(Date.Today, "ddMMyy")
      Todate = Replace(Todate, "/", "")

      ' A blank name gives a six-digit day-month-year name with the extension .001 in the Backup
      ' folder, so a second run on the same day overwrites that backup.
      If Len(Trim$(Manual_Bak_Name)) = 0 Then
        Backup_File = Application.StartupPath & "\Backup\" & Todate & ".001"
        Backup_File_Exc = System.IO.Path.GetTempPath() & Todate & ".001"
      Else
        Backup_File = Trim$(Manual_Bak_Name)
        Backup_File_Exc = System.IO.Path.GetTempPath() & System.IO.Path.GetFileName(Manual_Bak_Name)
      End If
      ' Nothing happens when FileToCopy is missing; otherwise it is deleted after being copied to
      ' Database_File and to the backup.
      If System.IO.File.Exists(FileToCopy) Then
        System.IO.File.Copy(FileToCopy, Database_File, True)
        System.IO.File.Copy(FileToCopy, Backup_File_Exc, True)
        System.IO.File.Copy(Backup_File_Exc, Backup_File, True)
        System.IO.File.Delete(Backup_File_Exc)
        System.IO.File.Delete(FileToCopy)
      End If
      ' Also True when FileToCopy does not exist and nothing was copied.
      Replace_Database = True
    Catch ex As Exception
      Replace_Database = False
      MsgBox(ex.Message)
    End Try
  End Function
  Function Restore_Database(ByVal FileToRestore As String) As Boolean
    Dim Filename, ReplaceFileTo, Staged As String
    Try
      CloseConnection()
      'Lay ve ten File
      Filename = System.IO.Path.GetFileName(FileToRestore)
      ReplaceFileTo = System.IO.Path.GetTempPath() & Filename
      Staged = System.IO.Path.GetTempPath() & "Info.MDB"
      ' Move throws if Info.MDB already exists in the temporary folder, as a restore that failed
      ' after it leaves it, so that copy goes first.
      System.IO.File.Delete(Staged)
      System.IO.File.Copy(FileToRestore, ReplaceFileTo, True)
      System.IO.File.Move(ReplaceFileTo, Staged)
      ' The staged copy overwrites the live file at DataPath, which is why the connection was
      ' closed first.
      System.IO.File.Copy(Staged, DataPath, True)
      System.IO.File.Delete(Staged)
      Restore_Database = True
    Catch ex As Exception
      Restore_Database = False
      MsgBox(ex.Message)
    End Try

  End Function

End Module
