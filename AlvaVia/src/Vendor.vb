''' <summary>
''' Holds one row of the Vendor table in memory and moves it to and from SQL Server through
''' MDI.DBConnectionString. An id of 0 marks an object not yet stored: the ID constructor fills the
''' fields through _Load, and Save picks Create or Update by that id. Both paths end in _Save, a
''' single batch that updates the row or inserts it and writes the resulting ID back to id. Update
''' reads the stored row first so that, after saving, it can hand old and new values to
''' _LogChangesFrom. NameOK and the shared Delete each open their own connection and stand apart
''' from this flow.
''' </summary>
Public Class Vendor
    Public ReadOnly Property id As Integer
    Public ReadOnly Property enteredDate As Date
    Public ReadOnly Property enteredBy As String
    Public ReadOnly Property editedDate As Date
    Public ReadOnly Property editedBy As String
    Public Property Name As String = ""
    Public Property Address1 As String = ""
    Public Property Address2 As String = ""
    Public Property City As String = ""
    Public Property State As String = ""
    Public Property Zip As String = ""
    Public Property Phone As String = ""
    Public Property Email As String = ""
    Public Property InActive As Boolean = False

    ''' <summary>
    ''' Returns True once the DELETE has run for a nonzero ID, whether or not a row matched; an ID
    ''' of 0 gives False without touching the database.
    ''' </summary>
    Shared Function Delete(ID As Integer) As Boolean
        Dim result As Boolean = False
        If ID <> 0 Then
            Const sql As String = "DELETE FROM Vendor WHERE ID=@ID;"
            Using conn As New SqlClient.SqlConnection(MDI.DBConnectionString)
                conn.Open()
                Dim cmd As New SqlClient.SqlCommand(sql, conn)
                cmd.Parameters.AddWithValue("ID", ID)
                cmd.ExecuteNonQuery()
                result = True
            End Using
        End If
        Return result
    End Function

    ''' <summary>
    ''' Create a new, unsaved Vendor
    ''' </summary>
    Public Sub New()
        ' One user and one timestamp fill both the entered and edited fields, so a new object
        ' shows identical audit values until it is saved and reloaded.
        _id = 0 'indicates New Vendor
        Dim createdBy As String = MDI.CURRENTUSER
        Dim createdTime As DateTime = Now()
        _enteredBy = createdBy
        _enteredDate = createdTime
        _editedBy = createdBy
        _editedDate = createdTime
    End Sub

    ''' <summary>
    ''' Load a Vendor by its ID.
    ''' </summary>
    Public Sub New(ID As Integer)
        ' _id stays 0 until _Load succeeds; when no row matches, the constructor throws
        ' ArgumentOutOfRangeException rather than leaving an empty vendor.
        _id = 0 'indicates New Vendor if load fails
        Dim sql As String = <![CDATA[
            SELECT Vendor.*
            FROM Vendor
            WHERE ID=@ID
            ]]>.Value
        Using conn As New SqlClient.SqlConnection(MDI.DBConnectionString)
            conn.Open()
            Dim cmd As New SqlClient.SqlCommand(sql, conn)
            cmd.Parameters.AddWithValue("@ID", ID)
            Dim reader As SqlClient.SqlDataReader = cmd.ExecuteReader()
            If reader.Read Then
                _Load(reader)
            Else
                Throw New ArgumentOutOfRangeException("Vendor", "Cannot find specified Item.")
            End If
        End Using
    End Sub

    Public Function NameOK() As Boolean
        Dim flag As Boolean = True
        ' Counts rows with the same Name but a different ID, so the record's own row never counts
        ' against it; with rows 5 and 9 sharing a name, the object with ID 5 gets a count of 1 and
        ' a result of False.
        Const sql As String = "SELECT ISNULL(COUNT(ID),0) FROM Vendor WHERE Name=@Name AND ID<>@ID"
        Using conn As New SqlClient.SqlConnection(MDI.DBConnectionString)
            conn.Open()
            Dim cmd As New SqlClient.SqlCommand(sql, conn)
            With cmd.Parameters
                .AddWithValue("@ID", _id)
                .AddWithValue("@Name", Name)
            End With
            Dim cnt As Double = GetValue(CStr(cmd.ExecuteScalar()))
            If cnt > 0 Then
                flag = False
            End If
        End Using
        Return flag
    End Function
    ''' <summary>
    ''' Create a new record in the database from this object
    ''' </summary>
    ''' <param name="createdBy">string - person creating this record</param>
    Public Sub Create(createdBy As String)
        ' With _id at 0, the UPDATE in _Save matches no row, so the batch takes the INSERT branch.
        _id = 0 'indicates New Vendor (should be anyway)
        _Save(createdBy)
    End Sub

    ''' <summary>
    ''' Save this object to the database
    ''' </summary>
    ''' <param name="modifiedBy">string - person creating this update</param>
    Public Sub Save(modifiedBy As String)
        ' Any nonzero id goes to Update, which reloads the stored row first and so throws if that
        ' row no longer exists.
        If _id = 0 Then
            Create(modifiedBy)
        Else
            Update(modifiedBy)
        End If
    End Sub
    Private Sub _Load(dReader As SqlClient.SqlDataReader)
        ' Columns are assigned with implicit conversions, so each name read here must exist in the
        ' SELECT Vendor.* result.
        _id = dReader("ID")
        Name = dReader("Name")
        Address1 = dReader("Address1")
        Address2 = dReader("Address2")
        City = dReader("City")
        State = dReader("State")
        Zip = dReader("Zip")
        Phone = dReader("Phone")
        Email = dReader("Email")
        InActive = dReader("InActive")

        _enteredBy = dReader("EnteredBy")
        _enteredDate = dReader("EnteredDate")
        _editedBy = dReader("EditedBy")
        _editedDate = dReader("EditedDate")
    End Sub

    Private Sub _LogChangesFrom(old As Vendor, modifiedBy As String)
        Using EL = New EditLogger(Me, modifiedBy)
            With EL
                .LogIfChanged("Name", old.Name, Me.Name)
                .LogIfChanged("Address 1", old.Address1, Me.Address1)
                .LogIfChanged("Address 2", old.Address2, Me.Address2)
                .LogIfChanged("City", old.City, Me.City)
                .LogIfChanged("State", old.State, Me.State)
                .LogIfChanged("Zip", old.Zip, Me.Zip)
                .LogIfChanged("Phone", old.Phone, Me.Phone)
                .LogIfChanged("Email", old.Email, Me.Email)
                ' CStr turns InActive into "True" or "False" so it is logged as a string like the
                ' other fields.
                .LogIfChanged("InActive", CStr(old.InActive), CStr(Me.InActive))

            End With
        End Using
    End Sub

    Private Sub _Save(modifiedBy As String)
        ' Both branches of the batch end in a SELECT, so ExecuteScalar returns the row's ID: the
        ' existing @ID when the UPDATE touched a row, otherwise @@IDENTITY from the insert. The
        ' entered and edited dates come from the server's GETDATE(), not from this object's
        ' properties.
        Dim sql As String = <![CDATA[
            UPDATE Vendor SET Name=@Name,Address1=@Address1,Address2=@Address2,City=@City,State=@State,Zip=@Zip,Phone=@Phone,Email=@Email,InActive=@InActive,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
            IF @@ROWCOUNT > 0 BEGIN
                SELECT @ID;
            END
            ELSE BEGIN
                INSERT INTO Vendor (Name,Address1,Address2,City,State,Zip,Phone,Email,InActive,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@Name,@Address1,@Address2,@City,@State,@Zip,@Phone,@Email,@InActive,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                SELECT @@IDENTITY;
            END
            ]]>.Value
        Using conn As New SqlClient.SqlConnection(MDI.DBConnectionString)
            conn.Open()
            Using tr As SqlClient.SqlTransaction = conn.BeginTransaction()
                Dim cmd As New SqlClient.SqlCommand(sql, conn, tr)
                With cmd.Parameters
                    .AddWithValue("@EditedBy", modifiedBy)
                    .AddWithValue("@ID", _id)
                    .AddWithValue("@Name", Name)
                    .AddWithValue("@Address1", Address1)
                    .AddWithValue("@Address2", Address2)
                    .AddWithValue("@City", City)
                    .AddWithValue("@State", State)
                    .AddWithValue("@Zip", Zip)
                    .AddWithValue("@Phone", Phone)
                    .AddWithValue("@Email", Email)
                    .AddWithValue("@InActive", InActive)
                End With
                ' _id is replaced before Commit; if ExecuteScalar throws, Commit is skipped and
                ' disposing the uncommitted transaction rolls the batch back.
                _id = CInt(cmd.ExecuteScalar)
                tr.Commit()
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Save this object to the database
    ''' </summary>
    ''' <param name="modifiedBy">string = person making this update</param>
    Public Sub Update(modifiedBy As String)
        ' The stored row has to be read before _Save overwrites it, or the change log would
        ' compare the new values with themselves.
        Dim old As New Vendor(_id)
        _Save(modifiedBy)
        _LogChangesFrom(old, modifiedBy)
    End Sub
End Class
