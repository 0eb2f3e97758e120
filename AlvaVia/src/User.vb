Imports System.Data.SqlClient

''' <summary>
''' User record loaded from the Users table. It also holds the one logged-in user for the process,
''' which is set by Login or LoginAD and cleared by Logout. Save writes the record back inside the
''' caller's transaction and logs each changed field.
''' </summary>
Public Class User

    ''' <summary>
    ''' Cached permission IDs, filled on first read of PermissionIds. Set to Nothing by _Load so the
    ''' next read queries again.
    ''' </summary>
    Private _PermissionIds As List(Of Integer)

    ''' <summary>
    ''' Shared across the process, so only one user is logged in at a time. Save reads its username
    ''' as the editor, so Save needs a prior successful login.
    ''' </summary>
    Private Shared _current As User = Nothing


    Public Shared ReadOnly Property current As User
        Get
            Return _current
        End Get
    End Property

    Private _id As Integer
    Public ReadOnly Property id As Integer
        Get
            Return _id
        End Get
    End Property

    Private _enteredDate As Date
    Public ReadOnly Property enteredDate As Date
        Get
            Return _enteredDate
        End Get
    End Property

    Private _enteredBy As String
    Public ReadOnly Property enteredBy As String
        Get
            Return _enteredBy
        End Get
    End Property

    Private _editedDate As Date
    Public ReadOnly Property editedDate As Date
        Get
            Return _editedDate
        End Get
    End Property

    Private _editedBy As String
    Public ReadOnly Property editedBy As String
        Get
            Return _editedBy
        End Get
    End Property

    Public Property firstName As String = ""

    Public Property middleName As String = ""

    Public Property lastName As String = ""

    Public Property address1 As String = ""

    Public Property address2 As String = ""

    Public Property city As String = ""

    Public Property state As String = ""

    Public Property zip As String = ""

    Public Property email As String = ""
    ''' <summary>
    ''' The getter fills an unset list from the database before returning it, so after a get this is
    ''' never Nothing unless the query throws. The setter replaces the list that Save will write.
    ''' </summary>
    Public Property PermissionIds As List(Of Integer)
        Get
            _LoadPermissionIds()
            Return _PermissionIds
        End Get
        Set(value As List(Of Integer))
            _PermissionIds = value
        End Set
    End Property
    Public Property inactive As Boolean = False

    Private _userType As String = ""
    Public Property userType As String
        Get
            Return _userType
        End Get
        Set(value As String)
            _userType = value
        End Set
    End Property

    ''' <summary>
    ''' Cache of permission names. It stays Nothing until the first HasPermission or ListPermissions
    ''' call and is then reused without requerying.
    ''' </summary>
    Private _permissions As HashSet(Of String)

    Private _username As String
    Public Property username As String
        Get
            Return _username
        End Get
        Set(value As String)
            _username = value
        End Set
    End Property

    Private _password As String

    Public Property password As String
        Get
            Return _password
        End Get
        Set(value As String)
            _password = value
        End Set
    End Property

    ''' <summary>
    ''' The stored password is compared in its encrypted form, so the plain password is encrypted
    ''' with the same key before the lookup. Inactive rows, including those with a NULL InActive
    ''' treated as 0, never match. On success it replaces current and writes a Login row to
    ''' LogInOff.
    ''' </summary>
    Public Shared Function Login(username As String, password As String) As Boolean
        Dim sql As String = New XCData("
            SELECT * FROM [Users] WHERE [UserName] = @UserName AND [Password] = @Password AND ISNULL(InActive,0)=0
            ").Value
        Dim logSql As String = New XCData("
            INSERT INTO LogInOff (
                UserID, DateStamp, LogAction)
            VALUES (
                @userId, GETDATE(), 'Login');
            ").Value

        Using con As New SqlConnection(MDI.DBConnectionString)
            con.Open()
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("username", username)
            cmd.Parameters.AddWithValue("password", passwordEncrypt(password, MDI.EncryptionKey))
            Dim dReader As SqlDataReader = cmd.ExecuteReader()
            ' No matching row returns False and leaves the previous current user in place. Leaving
            ' the Using block closes the connection.
            If Not dReader.Read() Then
                Return False
            End If

            _current = New User(dReader)
            ' The reader must be closed before the same command and connection run the insert. A
            ' connection without multiple active result sets cannot run a second command while a
            ' reader is open.
            dReader.Close()
            cmd.CommandText = logSql
            cmd.Parameters.AddWithValue("userId", _current._id)
            cmd.ExecuteNonQuery()

            Return True
        End Using
    End Function
    '===========================================================================================================================================
    'ADDING FOR WIMS
    '===========================================================================================================================================
    Public Shared Function LoginAD(username As String, password As String) As Boolean
        Dim sql As String = New XCData("
            SELECT * FROM [Users] WHERE [UserName] = @UserName AND ISNULL(InActive,0)=0
            ").Value
        Dim logSql As String = New XCData("
            INSERT INTO LogInOff (
                UserID, DateStamp, LogAction)
            VALUES (
                @userId, GETDATE(), 'Login');
            ").Value

        Using con As New SqlConnection(MDI.DBConnectionString)
            con.Open()
            Dim cmd As New SqlCommand(sql, con)
            cmd.Parameters.AddWithValue("username", username)
            cmd.Parameters.AddWithValue("password", passwordEncrypt(password, MDI.EncryptionKey))
            Dim dReader As SqlDataReader = cmd.ExecuteReader()
            If Not dReader.Read() Then
                Return False
            End If

            _current = New User(dReader)
            dReader.Close()
            cmd.CommandText = logSql
            cmd.Parameters.AddWithValue("userId", _current._id)
            cmd.ExecuteNonQuery()

            Return True
        End Using
    End Function
    '===========================================================================================================================================
    Public Shared Sub Logout()
        If _current Is Nothing Then
            Return
        End If

        Dim logSql As String = New XCData("
            INSERT INTO LogInOff (
                UserID, DateStamp, LogAction)
            VALUES (
                @userId, GETDATE(), 'Logout');
            ").Value

        Using con As New SqlConnection(MDI.DBConnectionString)
            con.Open()
            Dim cmd As New SqlCommand(logSql, con)
            cmd.Parameters.AddWithValue("userId", _current._id)
            cmd.ExecuteNonQuery()
        End Using

        _current = Nothing
    End Sub

    ''' <summary>
    ''' An ID of 0 marks a record not yet in the database, and Save inserts it.
    ''' </summary>
    Public Sub New()
        _id = 0
    End Sub

    ''' <summary>
    ''' Loads one row by ID. It throws when no row matches, so callers get either a fully loaded
    ''' user or an exception.
    ''' </summary>
    Public Sub New(ByVal userId As Integer)
        _id = 0

        Using con As New SqlConnection(MDI.DBConnectionString)
            con.Open()
            Dim cmd As New SqlCommand("SELECT *
                FROM Users
                WHERE id=@userId", con)
            cmd.Parameters.AddWithValue("userId", userId)
            Dim dReader = cmd.ExecuteReader()
            If (dReader.Read()) Then
                _Load(dReader)
            Else
                Throw New ArgumentOutOfRangeException("Cannot find user with specified id.")
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Used by Login and LoginAD to build the user from the row already positioned by Read.
    ''' </summary>
    Private Sub New(ByVal dReader As SqlDataReader)
        _id = 0
        _Load(dReader)
    End Sub

    ''' <summary>
    ''' The permission set is taken once when the function is made. Later permission changes are not
    ''' seen by the returned function, while the Admin check is repeated on each call against the
    ''' current userType.
    ''' </summary>
    Public Function GeneratePermissionFunc() As Func(Of String, Boolean)
        'Start by caching results
        Dim cache As HashSet(Of String) = If(userType = "Admin", Nothing, ListPermissions())

        Return Function(permName)
                   If (userType = "Admin") Then
                       Return True
                   Else
                       Return cache.Contains(permName)
                   End If
               End Function
    End Function

    ''' <summary>
    ''' Admin users pass every check unless ignoreAdmin is True. The names are loaded once and then
    ''' served from the cache, so rows changed elsewhere are not seen until _LoadPermissions runs
    ''' again.
    ''' </summary>
    Public Function HasPermission(ByVal permName As String, Optional ByVal ignoreAdmin As Boolean = False) As Boolean
        If Not ignoreAdmin And (userType = "Admin") Then
            Return True
        End If

        _LoadPermissions()

        Return _permissions.Contains(permName)
    End Function

    ''' <summary>
    ''' Returns the cached set itself, so changes a caller makes to it also change what
    ''' HasPermission answers.
    ''' </summary>
    Public Function ListPermissions() As HashSet(Of String)
        _LoadPermissions()
        Return _permissions
    End Function

    ''' <summary>
    ''' Unlike PermissionIds, this queries the database on every call and keeps no cache.
    ''' </summary>
    Public Function ListPermissionIds() As List(Of Integer)
        Dim output As New List(Of Integer)

        Using con As New SqlConnection(MDI.DBConnectionString)
            con.Open()

            Dim cmd As New SqlCommand("SELECT PermissionID FROM UserPermission WHERE UserID=@id", con)
            cmd.Parameters.AddWithValue("id", Me.id)

            Dim dReader = cmd.ExecuteReader()
            While dReader.Read()
                output.Add(dReader(0))
            End While
        End Using

        Return output
    End Function

    ''' <summary>
    ''' Runs all writes on the given connection and transaction. For an existing user, it first
    ''' compares against the stored row to log field changes, then writes the row, replaces the
    ''' permission rows, and logs permission changes.
    ''' </summary>
    Public Sub Save(connection As SqlConnection, transaction As SqlTransaction)
        Dim oldPermList As HashSet(Of String) = Nothing

        If (Me.id > 0) Then
            ' The stored values are read through a separate connection, not through the caller's
            ' transaction.
            Dim oldUser As New User(Me.id)
            With New EditLogger(Me, current.username)
                .LogIfChanged("First Name", oldUser.firstName, Me.firstName)
                .LogIfChanged("Middle Name", oldUser.middleName, Me.middleName)
                .LogIfChanged("Last Name", oldUser.lastName, Me.lastName)
                .LogIfChanged("Address", oldUser.address1, Me.address1)
                .LogIfChanged("City", oldUser.city, Me.city)
                .LogIfChanged("State", oldUser.state, Me.state)
                .LogIfChanged("Zip", oldUser.zip, Me.zip)
                .LogIfChanged("Email", oldUser.email, Me.email)
                .LogIfChanged("Inactive", CStr(oldUser.inactive), CStr(Me.inactive))
                .LogIfChanged("Type", oldUser.userType, Me.userType)
                .LogIfChanged("Username", oldUser.username, Me.username)
                ' The password is logged only as a fact of change, with both values hidden.
                If (oldUser.password <> Me.password) Then
                    .LogChange("Password", "[redacted]", "[redacted]")
                End If
            End With

            ' The old names are kept so they can be compared with the reloaded set after the
            ' permission rows are rewritten.
            oldPermList = oldUser.ListPermissions()
        End If

        Dim command As New SqlCommand With {
                .Connection = connection,
                .Transaction = transaction
            }

        ' A new user gets EnteredBy and EditedBy set to the logged-in username and both dates set
        ' to the server time. An update changes only EditedBy and EditedDate.
        If (Me.id <= 0) Then
            command.CommandText = "INSERT INTO [Users] (FirstName,MiddleName,LastName,Address1,Address2,City,State,Zip,Email,UserType,UserName,Password,EnteredBy,EnteredDate,EditedBy,EditedDate,InActive) VALUES (@FirstName,@MiddleName,@LastName,@Address1,@Address2,@City,@State,@Zip,@Email,@UserType,@UserName,@Password,@EnteredBy,GETDATE(),@EnteredBy,GETDATE(),@InActive);SELECT NEWID = @@IDENTITY"
        Else
            command.CommandText = "UPDATE [Users] SET FirstName=@FirstName,MiddleName=@MiddleName,LastName=@LastName,Address1=@Address1,Address2=@Address2,City=@City,State=@State,Zip=@Zip,Email=@Email,UserType=@UserType,UserName=@UserName,Password=@Password,EditedBy=@EnteredBy,EditedDate=GETDATE(),InActive=@InActive WHERE ID=@userId"
        End If

        With command.Parameters
            ' userId is added for both statements even though only the UPDATE and the later
            ' permission statements use it.
            .AddWithValue("userId", Me.id)
            .AddWithValue("EnteredBy", current.username)
            .AddWithValue("FirstName", Me.firstName)
            .AddWithValue("MiddleName", Me.middleName)
            .AddWithValue("LastName", Me.lastName)
            .AddWithValue("Address1", Me.address1)
            .AddWithValue("Address2", Me.address2)
            .AddWithValue("City", Me.city)
            .AddWithValue("State", Me.state)
            .AddWithValue("Zip", Me.zip)
            .AddWithValue("Email", Me.email)
            .AddWithValue("UserType", Me.userType)
            .AddWithValue("Username", Me.username)
            .AddWithValue("Password", Me.password)
            .AddWithValue("InActive", Me.inactive)
        End With

        If (Me.id = 0) Then
            ' The trailing SELECT in the insert returns the new identity value, for example 57.
            ' That becomes _id, so later saves update row 57 instead of inserting again.
            _id = CInt(command.ExecuteScalar())
            ' The permission rows below belong to the new user, not to ID 0.
            command.Parameters("userId").Value = _id
        Else
            command.ExecuteNonQuery()
        End If

        ' Reading PermissionIds here loads the stored IDs when none were assigned. In that case
        ' the rows are deleted and written back unchanged.
        If (Me.PermissionIds IsNot Nothing) Then
            command.CommandText = "DELETE FROM UserPermission WHERE UserID=@userId"
            command.ExecuteNonQuery()
            command.CommandText = "INSERT INTO UserPermission VALUES (@userId, @permissionId)"
            ' Added once outside the loop so each iteration only swaps the value, with userId
            ' staying the same.
            command.Parameters.Add("permissionId", SqlDbType.BigInt)
            'With delete guaranteed, we can just execute an insert for every permission.
            For Each perm In Me.PermissionIds
                command.Parameters("permissionId").Value = perm
                command.ExecuteNonQuery()
            Next
        End If

        If Not oldPermList Is Nothing Then
            With New EditLogger(Me, current.username)
                ' Reloads through the caller's transaction so the permission rows just written are
                ' visible before they are compared with the old names.
                _LoadPermissions(connection, transaction)
                .LogIfChanged("Permission ", oldPermList, Me.ListPermissions())
            End With
        End If
    End Sub

    ''' <summary>
    ''' Fills every field from the reader's current row. Fields other than Address2 and Inactive are
    ''' assigned directly, so a NULL in them raises a cast error instead of becoming empty.
    ''' </summary>
    Private Sub _Load(dReader As SqlDataReader)
        ' Dropping the cached IDs makes PermissionIds query again for this row's ID.
        _PermissionIds = Nothing
        _id = dReader("ID")
        '===========================================================================================================================================
        'Adding for the password encryption
        '===========================================================================================================================================
        password = dReader("password")
        '===========================================================================================================================================
        firstName = dReader("FirstName")
        middleName = dReader("MiddleName")
        lastName = dReader("LastName")
        address1 = dReader("Address1")
        ' Convert.ToString turns a NULL Address2 into an empty string.
        address2 = Convert.ToString(dReader("Address2"))
        city = dReader("City")
        state = dReader("State")
        zip = dReader("Zip")
        email = dReader("Email")
        ' A NULL Inactive reads as False, matching the ISNULL(InActive,0) test used at login.
        inactive = If(IsDBNull(dReader("Inactive")), False, dReader("Inactive"))
        _userType = dReader("UserType")

        _username = dReader("Username")
        _enteredDate = dReader("EnteredDate")
        _enteredBy = dReader("EnteredBy")
        _editedDate = dReader("EditedDate")
        _editedBy = dReader("EditedBy")

        _userType = dReader("userType")


    End Sub

    ''' <summary>
    ''' Loads only when nothing is cached. It opens its own connection and a transaction that is
    ''' disposed without commit, which is harmless because the query only reads.
    ''' </summary>
    Private Sub _LoadPermissions()
        If Not (_permissions Is Nothing) Then
            Return
        End If

        Using con As New SqlConnection(MDI.DBConnectionString)
            con.Open()
            Using transaction = con.BeginTransaction()
                _LoadPermissions(con, transaction)
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Always builds a new set, replacing any cache. Save uses this overload to read inside its own
    ''' transaction.
    ''' </summary>
    Private Sub _LoadPermissions(connection As SqlConnection, transacton As SqlTransaction)
        _permissions = New HashSet(Of String)
        Dim cmd As New SqlCommand("SELECT perm.[Name] FROM UserPermission AS map
            LEFT JOIN Permission AS perm ON perm.ID = map.PermissionID
            WHERE map.UserID=@userId", connection, transacton)
        ' Uses _id, so for a newly inserted user this runs only after Save has set the new
        ' identity.
        cmd.Parameters.AddWithValue("userId", _id)

        Using dReader = cmd.ExecuteReader()
            While dReader.Read()
                _permissions.Add(dReader(0))
            End While
        End Using

    End Sub

    ''' <summary>
    ''' Returns early once a list exists, including one assigned through the setter, so assigned IDs
    ''' are never overwritten by a load.
    ''' </summary>
    Private Sub _LoadPermissionIds()
        If (Me._PermissionIds IsNot Nothing) Then
            Return
        End If

        Me._PermissionIds = New List(Of Integer)

        Using con As New SqlConnection(MDI.DBConnectionString)
            con.Open()

            Dim cmd As New SqlCommand("SELECT perm.ID
                FROM UserPermission map LEFT JOIN Permission perm ON perm.ID=map.PermissionID
                WHERE map.UserID=@userId", con)
            cmd.Parameters.AddWithValue("userId", Me.id)

            Dim dReader = cmd.ExecuteReader()
            While dReader.Read()
                _PermissionIds.Add(dReader(0))
            End While
        End Using

    End Sub

End Class
