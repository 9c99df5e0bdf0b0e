' Stand-in for ADODB (ActiveX Data Objects over the Jet engine), a COM server that is not on this
' machine. It hands the SQL, as the program writes it, to SQLite through Mono.Data.Sqlite; the file
' is the Data Source of the connection string.
Imports Mono.Data.Sqlite

Namespace ADODB

    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum

    Public Enum ConnectModeEnum
        adModeUnknown = 0
        adModeRead = 1
        adModeWrite = 2
        adModeReadWrite = 3
    End Enum

    Public Enum CursorTypeEnum
        adOpenUnspecified = -1
        adOpenForwardOnly = 0
        adOpenKeyset = 1
        adOpenDynamic = 2
        adOpenStatic = 3
    End Enum

    Public Enum LockTypeEnum
        adLockUnspecified = -1
        adLockReadOnly = 1
        adLockPessimistic = 2
        adLockOptimistic = 3
        adLockBatchOptimistic = 4
    End Enum

    Public Class Connection
        ''' <summary>
        ''' Open never reads Mode, so this stub sets no read or write limits on the file, unlike
        ''' ADO, where Mode sets the connection's permissions.
        ''' </summary>
        Public Mode As ConnectModeEnum
        Friend Sqlite As SqliteConnection

        Public ReadOnly Property State() As ObjectStateEnum
            Get
                If Sqlite Is Nothing Then Return ObjectStateEnum.adStateClosed
                Return ObjectStateEnum.adStateOpen
            End Get
        End Property

        ''' <summary>
        ''' UserID, Password and Options are ignored here, whereas ADO passes the user and password
        ''' on to the provider.
        ''' </summary>
        Public Sub Open(ByVal ConnectionString As String, Optional ByVal UserID As String = "", Optional ByVal Password As String = "", Optional ByVal Options As Integer = -1)
            Dim file As String = DataSource(ConnectionString)
            If Not System.IO.File.Exists(file) Then
                Throw New System.IO.FileNotFoundException("Could not find file '" & file & "'.")
            End If
            Dim link As New SqliteConnection("Data Source=" & file)
            link.Open()
            Sqlite = link
        End Sub

        ''' <summary>
        ''' ADO's Execute returns a Recordset, but this one returns nothing, so only statements that
        ''' need no result fit it.
        ''' </summary>
        Public Sub Execute(ByVal CommandText As String)
            Using command As New SqliteCommand(CommandText, Sqlite)
                command.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Close()
            Sqlite.Close()
            Sqlite.Dispose()
            Sqlite = Nothing
        End Sub

        ''' <summary>
        ''' The value of "Data Source=" in a Jet connection string, trimmed.
        ''' </summary>
        Public Shared Function DataSource(ByVal ConnectionString As String) As String
            For Each part As String In ConnectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair.Length = 2 AndAlso String.Equals(pair(0).Trim(), "Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Return pair(1).Trim()
                End If
            Next
            Throw New ArgumentException("The connection string names no Data Source.")
        End Function
    End Class

    Public Class Field
        Public ReadOnly Name As String
        Private ReadOnly Rows As Recordset
        Private ReadOnly Index As Integer

        Friend Sub New(ByVal Rows As Recordset, ByVal Name As String, ByVal Index As Integer)
            Me.Rows = Rows
            Me.Name = Name
            Me.Index = Index
        End Sub

        ''' <summary>
        ''' This Value is read-only here, whereas in ADO a field's Value can also be set.
        ''' </summary>
        Public ReadOnly Property Value() As Object
            Get
                Return Rows.CurrentRow(Index)
            End Get
        End Property
    End Class

    Public Class Fields
        Private ReadOnly Rows As Recordset

        Friend Sub New(ByVal Rows As Recordset)
            Me.Rows = Rows
        End Sub

        ''' <summary>
        ''' Names match without regard to case, as in ADO.
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal Name As String) As Field
            Get
                Dim i As Integer = Rows.Names.FindIndex(Function(n) String.Equals(n, Name, StringComparison.OrdinalIgnoreCase))
                If i < 0 Then Throw New IndexOutOfRangeException("Item cannot be found in the collection corresponding to the requested name or ordinal.")
                Return New Field(Rows, Rows.Names(i), i)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Reads every row of the query when it opens, then walks them with MoveNext.
    ''' </summary>
    Public Class Recordset
        Friend Names As New List(Of String)
        Private ReadOnly Rows As New List(Of Object())
        Private Position As Integer

        ''' <summary>
        ''' CursorType and LockType are ignored, and every recordset is a read-only copy of all rows
        ''' taken at Open, unlike ADO, which honours both.
        ''' </summary>
        Public Sub Open(ByVal Source As String, ByVal ActiveConnection As Connection, Optional ByVal CursorType As CursorTypeEnum = CursorTypeEnum.adOpenUnspecified, Optional ByVal LockType As LockTypeEnum = LockTypeEnum.adLockUnspecified)
            Using command As New SqliteCommand(Source, ActiveConnection.Sqlite)
                Using reader As SqliteDataReader = command.ExecuteReader()
                    For i As Integer = 0 To reader.FieldCount - 1
                        Names.Add(reader.GetName(i))
                    Next
                    While reader.Read()
                        Dim values(reader.FieldCount - 1) As Object
                        reader.GetValues(values)
                        Rows.Add(values)
                    End While
                End Using
            End Using
            Position = 0
        End Sub

        Public ReadOnly Property EOF() As Boolean
            Get
                Return Position >= Rows.Count
            End Get
        End Property

        Public ReadOnly Property Fields() As Fields
            Get
                Return New Fields(Me)
            End Get
        End Property

        Friend ReadOnly Property CurrentRow() As Object()
            Get
                If EOF Then Throw New InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.")
                Return Rows(Position)
            End Get
        End Property

        Public Sub MoveNext()
            Position += 1
        End Sub

        Public Sub Close()
            Rows.Clear()
        End Sub
    End Class

End Namespace
