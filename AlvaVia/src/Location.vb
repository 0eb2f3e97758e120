' Represents one Location row and handles loading, saving, deleting and name checks through SQL
' Server, with each call opening its own connection from MDI.DBConnectionString. An object comes
' from the parameterless constructor for a new record or the ID constructor, which loads a stored
' row through _Load. Save sends new objects to Create and stored ones to Update, and both go
' through _Save's single update-or-insert batch. Update re-reads the stored row before saving so
' that _LogChangesFrom can record which fields differ.
Imports System.Data.SqlClient
Imports System.Xml.Serialization
Imports AlvaVia.MainMod

Public Class Location

    ''' <summary>
    ''' Zero marks a record not yet stored; _Save replaces it with the ID the database returns,
    ''' which turns later Save calls into updates.
    ''' </summary>
    Private _id As Integer = 0

    Public ReadOnly Property id As Integer
        Get
            Return _id
        End Get
    End Property

    ''' <summary>
    ''' created date for this record
    ''' </summary>
    Public ReadOnly Property enteredDate As Date

    ''' <summary>
    ''' user who created the first version of this record
    ''' </summary>
    Public ReadOnly Property enteredBy As String

    ''' <summary>
    ''' date that this record was last modified
    ''' </summary>
    Public ReadOnly Property editedDate As Date

    ''' <summary>
    ''' user who last modified this record
    ''' </summary>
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
    Public Property RawMaterialOHPercent As Double = 0

    ''' <summary>
    ''' delete specified location from the db.
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer) As Boolean

        ' ID 0 never names a stored row, so the call returns False without opening a connection.
        If ID = 0 Then
            Return False
        End If

        Dim sql As String = "DELETE FROM Location WHERE ID=@ID;"

        ' Deletion is refused while any Schedule row still points at this location, so the caller
        ' gets False rather than a database error or orphaned schedules.
        Dim schdCountSql As String = "SELECT ISNULL(COUNT(ID),0) FROM Schedule WHERE LocationID=@ID"

        Using cn As New SqlConnection(MDI.DBConnectionString)
            cn.Open()

            Dim schdCountCmd As New SqlCommand(schdCountSql, cn)
            schdCountCmd.Parameters.AddWithValue("ID", ID)
            Dim count As Long = GetValue(schdCountCmd.ExecuteScalar())

            ' Both queries share one open connection, but nothing wraps them in a transaction.
            If (count > 0) Then
                Return False
            Else
                Dim cmd As SqlCommand = New SqlCommand(sql, cn)
                cmd.Parameters.AddWithValue("ID", ID)
                cmd.ExecuteNonQuery()
                Return True
            End If
        End Using
    End Function

    Public Function NameOK() As Boolean
        Dim result As Boolean = True

        ' Excluding the object's own ID lets a stored record keep its current name; for a new
        ' record (_id 0) the name is compared against every row whose ID is not 0.
        Dim sql As String = "SELECT ISNULL(COUNT(ID),0) FROM Location WHERE Name=@Name AND ID<>@ID"

        Using cn As New SqlConnection(MDI.DBConnectionString)
            cn.Open()

            Dim cmd As New SqlCommand(sql, cn)

            With cmd.Parameters
                .AddWithValue("@ID", _id)
                .AddWithValue("@Name", Name)
            End With
            ' A count of 1 or more means another location already uses this name, so the method
            ' returns False.
            If GetValue(cmd.ExecuteScalar()) > 0 Then
                result = False
            End If
        End Using

        Return result
    End Function

#Region " Constructors - Public "

    ''' <summary>
    ''' All four audit fields start as the current user and local time; these in-memory values are
    ''' not refreshed after a save, even though the database sets its own GETDATE() timestamps.
    ''' </summary>
    Public Sub New()
        Dim createdBy As String = MDI.CURRENTUSER
        Dim createdDate As Date = Now()

        _enteredBy = createdBy
        _enteredDate = createdDate
        _editedBy = createdBy
        _editedDate = createdDate
    End Sub

    Public Sub New(ByVal ID As Integer)
        Dim sql As String = <![CDATA[
            SELECT Location.*
            FROM Location
            WHERE ID=@ID
            ]]>.Value

        Using cn As SqlConnection = New SqlConnection(MDI.DBConnectionString)
            cn.Open()

            Dim cmd As SqlCommand = New SqlCommand(sql, cn)
            cmd.Parameters.AddWithValue("@ID", ID)

            Dim dr As SqlDataReader = cmd.ExecuteReader()
            If dr.Read() Then
                _Load(dr)
            Else
                ' A missing ID raises an exception rather than returning an empty object, so
                ' callers must catch it or pass IDs they know exist.
                Throw New ArgumentOutOfRangeException("Location", "Cannot find specified Item.")
            End If
        End Using
    End Sub

#End Region

#Region " Save "

    Public Sub Create(ByVal createdBy As String)
        ' Resetting _id means @ID is 0 in _Save, so the UPDATE there changes nothing unless a row
        ' with ID 0 exists, and the INSERT branch runs.
        _id = 0
        _Save(createdBy)
    End Sub

    Public Sub Save(ByVal modifiedBy As String)
        If _id = 0 Then
            Create(modifiedBy)
        Else
            Update(modifiedBy)
        End If
    End Sub

    Public Sub Update(ByVal modifiedBy As String)
        ' The stored row is read before _Save so that old holds the pre-edit values; reversing the
        ' order would compare the new values with themselves and log nothing. If the row is gone,
        ' this line throws and nothing is saved.
        Dim old As Location = New Location(_id)
        _Save(modifiedBy)
        _LogChangesFrom(old, modifiedBy)
    End Sub

#End Region

#Region " Load "

    ''' <summary>
    ''' Each column is assigned straight to a typed member through implicit conversion, and the
    ''' audit fields are set through their backing fields because the properties are read-only.
    ''' </summary>
    Private Sub _Load(ByVal dReader As SqlDataReader)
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
        RawMaterialOHPercent = dReader("RawMaterialOHPercent")
    End Sub
#End Region

#Region " Private Methods "
    ''' <summary>
    ''' Each pair is compared old-to-new under a readable label, and the Using block disposes the
    ''' logger once all fields are checked.
    ''' </summary>
    Private Sub _LogChangesFrom(ByVal old As Location, ByVal modifiedBy As String)
        Using log As EditLogger = New EditLogger(Me, modifiedBy)
            With log
                .LogIfChanged("Name", old.Name, Name)
                .LogIfChanged("Address 1", old.Address1, Address1)
                .LogIfChanged("Address 2", old.Address2, Address2)
                .LogIfChanged("City", old.City, City)
                .LogIfChanged("State", old.State, State)
                .LogIfChanged("Zip", old.Zip, Zip)
                .LogIfChanged("Phone", old.Phone, Phone)
                .LogIfChanged("Email", old.Email, Email)
                ' Boolean and Double values are compared as text, so InActive going from False to
                ' True logs "False" and "True".
                .LogIfChanged("InActive", CStr(old.InActive), CStr(InActive))
                .LogIfChanged("Raw Material OH %", CStr(old.RawMaterialOHPercent), CStr(RawMaterialOHPercent))

            End With
        End Using
    End Sub

    Private Sub _Save(ByVal modifiedBy As String)
        Dim sql As String = <![CDATA[
            UPDATE Location SET Name=@Name,Address1=@Address1,Address2=@Address2,City=@City,State=@State,Zip=@Zip,Phone=@Phone,Email=@Email,RawMaterialOHPercent=@RawMaterialOHPercent,InActive=@InActive,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
            IF @@ROWCOUNT > 0 BEGIN
                SELECT @ID;
            END
            ELSE BEGIN
                INSERT INTO Location (Name,Address1,Address2,City,State,Zip,Phone,Email,RawMaterialOHPercent,InActive,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@Name,@Address1,@Address2,@City,@State,@Zip,@Phone,@Email,@RawMaterialOHPercent,@InActive,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                SELECT @@IDENTITY;
            END
            ]]>.Value


        Using cn As SqlConnection = New SqlConnection(MDI.DBConnectionString)
            cn.Open()
            Using trn As SqlTransaction = cn.BeginTransaction()
                Dim cmd As SqlCommand = New SqlCommand(sql, cn, trn)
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
                    .AddWithValue("@RawMaterialOHPercent", RawMaterialOHPercent)
                    .AddWithValue("@InActive", InActive)
                End With
                ' Storing the returned ID here is what makes a newly created object update its own
                ' row on the next Save.
                _id = cmd.ExecuteScalar()
                ' If ExecuteScalar throws, Commit is skipped and disposing the uncommitted
                ' transaction rolls back the batch.
                trn.Commit()
            End Using
        End Using
    End Sub

#End Region

End Class
