''' <summary>
''' Holds one customer's fields and one login's fields as public variables, and moves them between
''' those variables and the CUSTOMER and ACCOUNT tables through the connection cn. Callers fill the
''' fields first, then call a method. The Get, Search and Check methods open Customer_RS and leave
''' it open for the caller to read. Set_Data_RS, Update_Login_RS and Set_Login_RS open it only to
''' test whether a row exists, build an UPDATE or INSERT string in Access_Exec, execute it and then
''' close the recordset. Every text value goes into the SQL through SqlText, and numbers are
''' concatenated unquoted.
''' </summary>
Public Class Customer_c
    Public CustomerID As Long
    Public CustomerName As String
    Public FirstName As String
    Public LastName As String
    Public MiddleName As String
    Public Title As String
    Public Mobile As String
    Public WorkPhone As String
    Public HomePhone As String
    Public Add1 As String
    Public Add2 As String
    Public Add3 As String
    Public Add4 As String
    Public Country As String
    Public PostCode As String
    Public Email As String
    Public Fax As String
    Public Summary As String
    ''' <summary>
    ''' DOB is concatenated into the SQL as a bare number, so it must hold a numeric date value; 0
    ''' is written when it was never set.
    ''' </summary>
    Public DOB As Double = 0
    Public Note As String
    Public Details As String
    ''' <summary>
    ''' Gender and Marital are written unquoted as integers; Gender defaults to 1 and Marital to 0
    ''' when the caller sets nothing.
    ''' </summary>
    Public Gender As Long = 1
    Public Marital As Long = 0
    Public LoginName As String
    ''' <summary>
    ''' LoginPassword is the password matched in Check_Login_RS and Set_Login_RS, while
    ''' LoginNewPassword is read only by Set_Login_RS when it replaces the password of a matched
    ''' account.
    ''' </summary>
    Public LoginPassword As String
    Public LoginNewPassword As String
    Public ReadWrite As Integer
    ''' <summary>
    ''' Filled only by Set_Login_RS from the ID column of the matched ACCOUNT row, so its UPDATE
    ''' targets that one row.
    ''' </summary>
    Private LoginID As Integer
    Public Contract As String
    Public ContractStatus As String
    Public Product As String
    Public Version As String

    ''' <summary>
    ''' Shared by every method; each call replaces it with a new recordset, so a recordset a caller
    ''' is still reading is dropped when another method of the same object runs.
    ''' </summary>
    Public Customer_RS As ADODB.Recordset

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a quoted SQL literal, for example
    ''' O'Brien becomes O''Brien and the literal reads 'O''Brien'.
    ''' </summary>
    Private Shared Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    ''' <summary>
    ''' Writes the customer keyed by CustomerID: the SELECT only decides between UPDATE and INSERT,
    ''' and its rows are not read.
    ''' </summary>
    Function Set_Data_RS() As Long
        Try
            Customer_RS = New ADODB.Recordset
            Customer_RS.Open("SELECT * FROM CUSTOMER WHERE (CUSTOMERID = " & CustomerID & " )", cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockUnspecified)
            If Not Customer_RS.EOF() Then
                ' Rewrites every column from the fields, so any field left empty clears that
                ' column in the existing row.
                Access_Exec = "UPDATE CUSTOMER SET " & _
                                " FIRSTNAME = '" & SqlText(FirstName) & "', " & _
                                " LASTNAME = '" & SqlText(LastName) & "', " & _
                                " MIDDLENAME = '" & SqlText(MiddleName) & "', " & _
                                " CUSTOMERNAME = '" & SqlText(CustomerName) & "', " & _
                                " TITLE = '" & SqlText(Title) & "', " & _
                                " DOB = " & DOB & ", " & _
                                " GENDER =  " & Gender & ", " & _
                                " MARITAL = " & Marital & ", " & _
                                " ADDRESS1 = '" & SqlText(Add1) & "', " & _
                                " ADDRESS2 = '" & SqlText(Add2) & "', " & _
                                " ADDRESS3 = '" & SqlText(Add3) & "', " & _
                                " ADDRESS4 = '" & SqlText(Add4) & "', " & _
                                " POSTCODE = '" & SqlText(PostCode) & "', " & _
                                " COUNTRY = '" & SqlText(Country) & "', " & _
                                " WORKPHONE = '" & SqlText(WorkPhone) & "', " & _
                                " MOBILE = '" & SqlText(Mobile) & "', " & _
                                " HOMEPHONE = '" & SqlText(HomePhone) & "', " & _
                                " FAX = '" & SqlText(Fax) & "', " & _
                                " EMAIL = '" & SqlText(Email) & "', " & _
                                " DETAILS = '" & SqlText(Details) & "', " & _
                                " SUMMARY = '" & SqlText(Summary) & "', " & _
                                " NOTES = '" & SqlText(Note) & "', " & _
                                " PRODUCT = '" & SqlText(Product) & "', " & _
                                " VERSION = '" & SqlText(Version) & "', " & _
                                " CONTRACT = '" & SqlText(Contract) & "', " & _
                                " CONTRACTSTATUS = '" & SqlText(ContractStatus) & "' " & _
                                " WHERE CUSTOMERID = " & CustomerID & "  "
            Else
                ' CUSTOMERID is not listed, so the inserted row's key is not taken from this
                ' object and the CustomerID field is not updated to it; the column list and the
                ' VALUES list must stay in the same order.
                Access_Exec = "INSERT INTO CUSTOMER (CUSTOMERNAME, " & _
                                "FIRSTNAME, " & _
                                " LASTNAME, " & _
                                " MIDDLENAME, " & _
                                " TITLE, " & _
                                " DOB, " & _
                                " GENDER, " & _
                                " MARITAL, " & _
                                " ADDRESS1, " & _
                                " ADDRESS2, " & _
                                " ADDRESS3, " & _
                                " ADDRESS4, " & _
                                " POSTCODE, " & _
                                " COUNTRY, " & _
                                " WORKPHONE, " & _
                                " MOBILE, " & _
                                " HOMEPHONE, " & _
                                " FAX, " & _
                                " EMAIL, " & _
                                " DETAILS, " & _
                                " SUMMARY, " & _
                                " PRODUCT, " & _
                                " VERSION, " & _
                                " CONTRACT, " & _
                                " CONTRACTSTATUS, " & _
                                " NOTES) " & _
                                " VALUES ( '" & SqlText(CustomerName) & "', " & _
                                " '" & SqlText(FirstName) & "' , " & _
                                "  '" & SqlText(LastName) & "' , " & _
                                "  '" & SqlText(MiddleName) & "' , " & _
                                "  '" & SqlText(Title) & "' , " & _
                                "  " & DOB & " , " & _
                                "  " & Gender & " , " & _
                                "  " & Marital & ", " & _
                                "  '" & SqlText(Add1) & "' , " & _
                                "  '" & SqlText(Add2) & "' , " & _
                                "  '" & SqlText(Add3) & "' , " & _
                                "  '" & SqlText(Add4) & "' , " & _
                                "  '" & SqlText(PostCode) & "' , " & _
                                "  '" & SqlText(Country) & "' , " & _
                                "  '" & SqlText(WorkPhone) & "' , " & _
                                "  '" & SqlText(Mobile) & "' , " & _
                                "  '" & SqlText(HomePhone) & "' , " & _
                                "  '" & SqlText(Fax) & "' , " & _
                                "  '" & SqlText(Email) & "' , " & _
                                "  '" & SqlText(Details) & "' , " & _
                                "  '" & SqlText(Summary) & "' , " & _
                                "  '" & SqlText(Product) & "' , " & _
                                "  '" & SqlText(Version) & "' , " & _
                                "  '" & SqlText(Contract) & "' , " & _
                                "  '" & SqlText(ContractStatus) & "' , " & _
                                " '" & SqlText(Note) & "' ) "
            End If
            ' Customer_RS is closed only after a successful Execute; if Execute throws, the catch
            ' shows the message and the recordset stays open.
            cn.Execute(Access_Exec)
            Customer_RS.Close()

            Customer_RS = Nothing
        Catch E As Exception
            MsgBox(E.Message)
        End Try
    End Function


    ''' <summary>
    ''' Loads every customer into Customer_RS and leaves it open for the caller.
    ''' </summary>
    Function Get_Data_All() As Long
        Customer_RS = New ADODB.Recordset
        Customer_RS.Open("SELECT * FROM CUSTOMER", cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockUnspecified)
    End Function
    Function Get_Data_RS() As Long
        Customer_RS = New ADODB.Recordset
        ' Leaves Customer_RS open; it is at EOF when no customer has this CustomerID.
        Customer_RS.Open("SELECT * FROM CUSTOMER WHERE CustomerID = " & CustomerID, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockUnspecified)
    End Function
    Function Search_Data_RS() As Long
        Customer_RS = New ADODB.Recordset
        ' Matches CustomerName anywhere in the column, so an empty CustomerName gives LIKE '%%'
        ' and returns every row whose name is not null.
        Customer_RS.Open("SELECT * FROM CUSTOMER WHERE CustomerName Like '%" & SqlText(CustomerName) & "%'", cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockUnspecified)
    End Function

    ''' <summary>
    ''' Runs the DELETE with no error handling, so a failure reaches the caller; deleting an ID that
    ''' does not exist affects no rows.
    ''' </summary>
    Public Function Remove_Customer() As Long
        Access_Exec = "DELETE FROM CUSTOMER WHERE CustomerID = " & CustomerID
        cn.Execute(Access_Exec)
    End Function

    ''' <summary>
    ''' Changes only an existing account: Exists becomes 1 after the UPDATE, or 0 when LoginName is
    ''' not found, in which case nothing is written.
    ''' </summary>
    Function Update_Login_RS(ByRef Exists As Integer) As Long
        Try
            Customer_RS = New ADODB.Recordset
            Customer_RS.Open("SELECT * FROM ACCOUNT WHERE (LoginName = '" & SqlText(LoginName) & "' )", cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockUnspecified)
            If Not Customer_RS.EOF() Then
                Access_Exec = "UPDATE ACCOUNT SET " & _
                                " LoginPassword = '" & SqlText(LoginPassword) & "', " & _
                                " ReadWrite = " & ReadWrite & " " & _
                                " WHERE LoginName = '" & SqlText(LoginName) & "'  "
                cn.Execute(Access_Exec)
                ' Exists is set after Execute, so if the UPDATE throws, the caller's variable
                ' keeps its earlier value.
                Exists = 1
            Else
                Exists = 0
            End If
            Customer_RS.Close()

            Customer_RS = Nothing
        Catch E As Exception
            MsgBox(E.Message)
        End Try
    End Function

    ''' <summary>
    ''' Matches on both LoginName and the current LoginPassword; on a match it writes
    ''' LoginNewPassword and ReadWrite, otherwise it inserts a new account using LoginPassword.
    ''' </summary>
    Function Set_Login_RS() As Long
        Try
            Customer_RS = New ADODB.Recordset
            Customer_RS.Open("SELECT * FROM ACCOUNT WHERE (LoginName = '" & SqlText(LoginName) & "' ) And (LoginPassword = '" & SqlText(LoginPassword) & "' )", cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockUnspecified)
            If Not Customer_RS.EOF() Then
                LoginID = Customer_RS.Fields("ID").Value
                Access_Exec = "UPDATE ACCOUNT SET " & _
                                " LoginPassword = '" & SqlText(LoginNewPassword) & "', " & _
                                " ReadWrite = " & ReadWrite & " " & _
                                " WHERE [ID] = " & LoginID & " "
            Else
                ' This branch also runs when the name exists but the password does not match, so
                ' it then inserts another row with the same LoginName unless the database refuses
                ' it and the error is shown.
                Access_Exec = "INSERT INTO ACCOUNT " & _
                                " (LoginName, " & _
                                " LoginPassword, " & _
                                " ReadWrite) " & _
                                " VALUES ('" & SqlText(LoginName) & "' ,  " & _
                                " '" & SqlText(LoginPassword) & "' ,  " & _
                                " " & ReadWrite & " ) "
            End If
            cn.Execute(Access_Exec)
            Customer_RS.Close()

            Customer_RS = Nothing
        Catch E As Exception
            MsgBox(E.Message)
        End Try
    End Function

    Function Get_Login_All() As Long
        Customer_RS = New ADODB.Recordset
        Customer_RS.Open("SELECT * FROM ACCOUNT", cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockUnspecified)
    End Function

    ''' <summary>
    ''' Sets Exists to 1 when the name and password pair matches an ACCOUNT row and 0 otherwise;
    ''' Customer_RS is left open on the matched row for the caller to read.
    ''' </summary>
    Function Check_Login_RS(ByRef Exists As Integer) As Long
        Customer_RS = New ADODB.Recordset
        Customer_RS.Open("SELECT * FROM ACCOUNT WHERE (LoginName = '" & SqlText(LoginName) & "' ) And (LoginPassword = '" & SqlText(LoginPassword) & "' )", cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockUnspecified)
        If Not Customer_RS.EOF() Then
            Exists = 1
        Else
            Exists = 0
        End If
    End Function

End Class
