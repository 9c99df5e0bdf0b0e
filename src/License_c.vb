Imports ADODB
Imports System.Management

''' <summary>
''' This class reads and writes rows of the LICENSE table, keyed by LicenseSerial.
''' </summary>
Public Class License_c
#Region "Class attributes"
    Public LicenseID As Integer
    Public License_Serial As String
    Public License_Key As String
    Public License_Date As String
    Public License_RS As ADODB.Recordset
#End Region

#Region "Method"
    ''' <summary>
    ''' This is an upsert by serial. An existing row gets its key and date updated, otherwise a new
    ''' row is inserted. Any error is shown in a message box.
    ''' </summary>
    Public Function Set_Data_RS() As Long
        Try
            License_RS = New ADODB.Recordset
            With License_RS
                ' Every value is passed through Sql_Text so an embedded quote stays inside the SQL
                ' literal.
                .Open("SELECT * FROM LICENSE WHERE (LicenseSerial = '" & Sql_Text(License_Serial) & "' )", cn, CursorTypeEnum.adOpenKeyset)
                If Not .EOF Then
                    Access_Exec = "UPDATE LICENSE " & _
                                    "SET  LicenseKey = '" & Sql_Text(License_Key) & "', " & _
                                        " LicenseDate = '" & Sql_Text(License_Date) & "' " & _
                                    " WHERE LicenseSerial = '" & Sql_Text(License_Serial) & "'  "
                Else
                    Access_Exec = "INSERT INTO LICENSE " & _
                    " (LicenseSerial, " & _
                    " LicenseDate, " & _
                    " LicenseKey) " & _
                    " VALUES ('" & _
                    Sql_Text(License_Serial) & "' , " & _
                    " '" & Sql_Text(License_Date) & "' ,  " & _
                    " '" & Sql_Text(License_Key) & "' ) "
                End If
                cn.Execute(Access_Exec)
                .Close()
                License_RS = Nothing
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Function

    ''' <summary>
    ''' The result goes to the shared CPU_ID rather than the return value. With several processors
    ''' the last one listed wins, and with none it stays "0".
    ''' </summary>
    Public Function Get_CPU_ID() As Long
        Dim moc As System.Management.ManagementObject
        Dim mos As System.Management.ManagementObjectSearcher
        Dim ol As System.Management.ManagementObjectCollection
        mos = New ManagementObjectSearcher("Select * From Win32_Processor")
        ol = mos.Get()
        CPU_ID = "0"
        For Each moc In ol
            CPU_ID = Trim(moc("ProcessorID"))
        Next
        mos.Dispose()
        mos = Nothing
    End Function

    ''' <summary>
    ''' The recordset is left open for the caller to read and close.
    ''' </summary>
    Public Function Get_License() As Long
        License_RS = New Recordset
        With License_RS
            .Open("SELECT * FROM LICENSE WHERE (LicenseSerial = '" & Sql_Text(License_Serial) & "' )", cn, CursorTypeEnum.adOpenKeyset)

        End With
    End Function

    Private Function Sql_Text(ByVal Value As String) As String
        ' Doubling quotes keeps them literal: a'b becomes a''b.
        Return Replace(Value, "'", "''")
    End Function
#End Region

#Region "Encode and Decode Function"
    ''' <summary>
    ''' Each decoded byte becomes one character, so only characters with codes 0 to 255 round-trip.
    ''' On input that is not Base64 the conversion fails before any byte is read, so no characters
    ''' are returned.
    ''' </summary>
    Public Function DecodeLicenseKey(ByVal strIn As String) As String

        ' ***** Declare your variables here *****
        Dim strTemp As String = ""
        Dim bytTemp As Byte

        ' ***** Here we set up an error handler *****
        Try
            ' ***** The FromBase64String decodes the input string into
            ' ***** an array of bytes.
            For Each bytTemp In Convert.FromBase64String(strIn)
                ' ***** This reads each member of the array into the byte
                ' ***** variable and then converts it into a character.
                strTemp = strTemp & Chr(bytTemp)
            Next
            ' ***** This assigns the concatenated string to the
            ' ***** return value of the function
            DecodeLicenseKey = strTemp
        Catch ex As Exception
            MsgBox(Err().Number)
            DecodeLicenseKey = strTemp
        End Try
    End Function

    ''' <summary>
    ''' Each character must fit in one byte, since Convert.ToByte fails above code 255. For example,
    ''' "AB" gives the bytes 65 and 66, which encode to "QUI=".
    ''' </summary>
    Public Function EncodeLicenseKey(ByVal strIn) As String

        ' ***** Declare your variables here *****
        Dim bytTemp(0) As Byte
        Dim bytCount As Integer
        Dim i As Integer = 0

        ' ***** Here we set up an error handler *****
        Try
            bytCount = strIn.Length - 1
            For i = 0 To bytCount
                ReDim Preserve bytTemp(i)
                ' ***** We read each character int he input string and set 
                ' ***** The byte array to match.
                bytTemp(i) = Convert.ToByte(strIn(i))
            Next
            ' ***** This returns the encoded string.
            EncodeLicenseKey = Convert.ToBase64String(bytTemp)
        Catch ex As Exception
            ' ***** If it fails for any reason, have them try again.
            MsgBox(Err().Number)
            ' The array was already grown for the failing character, so the result ends with a
            ' zero byte in its place.
            EncodeLicenseKey = Convert.ToBase64String(bytTemp)
        End Try
    End Function

#End Region
End Class
