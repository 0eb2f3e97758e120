''' <summary>
''' Maps one ComponentType row to an object: the ID constructor loads it, Save writes it, and the
''' shared Delete removes a row by ID. Save calls Create when _id is 0 and Update otherwise, and
''' both end in _Save. _Save runs an update-or-insert batch in a transaction and stores the returned
''' ID in _id. Update loads a copy of the stored row first, so _LogChangesFrom can then compare the
''' old and new Name and Description.
''' </summary>
Public Class ComponentType
    Public ReadOnly Property id As Integer
    Public ReadOnly Property enteredDate As Date
    Public ReadOnly Property enteredBy As String
    Public ReadOnly Property editedDate As Date
    Public ReadOnly Property editedBy As String
    Public Property Name As String = ""
    Public Property Description As String = ""

    ''' <summary>
    ''' Returns False and deletes nothing when ID is 0 or when any Component row has TypeID equal to
    ''' ID. Otherwise it runs the DELETE and returns True, even if no row had that ID.
    ''' </summary>
    Public Shared Function Delete(ID As Integer) As Boolean
        If ID = 0 Then Return False
        Dim sql As String = "DELETE FROM ComponentType WHERE ID=@ID;"

        'before we delete it we need to check to see if there are any dependencies
        Dim usageSQL As String = "SELECT ISNULL(COUNT(ID),0) FROM Component WHERE TypeID=@ID"

        Using cn As New SqlClient.SqlConnection(MDI.DBConnectionString)
            cn.Open()

            Dim usageCommand As New SqlClient.SqlCommand(usageSQL, cn)
            usageCommand.Parameters.AddWithValue("ID", ID)
            Dim recCount As Long = GetValue(usageCommand.ExecuteScalar())

            'if there are NO records associated with this item continue on
            If recCount > 0 Then
                Return False
            End If

            Dim command As New SqlClient.SqlCommand(sql, cn)
            command.Parameters.AddWithValue("ID", ID)
            command.ExecuteNonQuery()
        End Using

        Return True
    End Function

    Public Function NameOK() As Boolean
        NameOK = True

        ' Excluding ID=@ID lets a saved row keep its own name. Row 3 named "Bolt" checking itself
        ' counts 0 and gets True, while a new object (_id 0) named "Bolt" counts 1 and gets False.
        Dim nameCheckSQL As String = "SELECT ISNULL(COUNT(ID),0) FROM ComponentType WHERE Name=@Name AND ID<>@ID"
        Using cn As New SqlClient.SqlConnection(MDI.DBConnectionString)
            cn.Open()
            Dim command As New SqlClient.SqlCommand(nameCheckSQL, cn)
            With command.Parameters
                .AddWithValue("@ID", _id)
                .AddWithValue("@Name", Name)
            End With

            If GetValue(command.ExecuteScalar()) > 0 Then Return False
        End Using


    End Function

    ''' <summary>
    ''' These audit values live only in memory: _Save does not send them and lets the database stamp
    ''' GETDATE() instead.
    ''' </summary>
    Public Sub New()
        Dim userName As String = MDI.CURRENTUSER
        Dim n As Date = Now
        _enteredBy = userName
        _enteredDate = n
        _editedBy = userName
        _editedDate = n
    End Sub

    Public Sub New(ID As Integer)
        Dim sql As String = <sql>
            SELECT ComponentType.*
            FROM ComponentType
            WHERE ID=@ID
            </sql>.Value
        Using cn As New SqlClient.SqlConnection(MDI.DBConnectionString)
            cn.Open()
            Dim command As New SqlClient.SqlCommand(sql, cn)
            command.Parameters.AddWithValue("@ID", ID)
            Dim dReader As SqlClient.SqlDataReader = command.ExecuteReader()
            If dReader.Read() Then
                _Load(dReader)
            Else
                Throw New ArgumentOutOfRangeException("Component Type", "Cannot find specified Item.")
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Setting _id to 0 drives _Save into its insert branch, so even an object loaded from an
    ''' existing row is stored as a new row.
    ''' </summary>
    Public Sub Create(createdBy As String)
        _id = 0
        _Save(createdBy)
    End Sub

    Public Sub Save(modifiedBy As String)
        If _id = 0 Then
            Create(modifiedBy)
        Else
            Update(modifiedBy)
        End If
    End Sub

    Public Sub Update(modifiedBy As String)
        ' This must run before _Save. Read afterwards, old would already hold the new values and
        ' no change would be logged.
        Dim old As New ComponentType(_id)
        _Save(modifiedBy)
        _LogChangesFrom(old, modifiedBy)
    End Sub

    Private Sub _Load(dReader As SqlClient.SqlDataReader)
        _id = dReader("ID")
        Name = dReader("Name")
        Description = dReader("Description")
        _enteredBy = dReader("EnteredBy")
        _enteredDate = dReader("EnteredDate")
        _editedBy = dReader("EditedBy")
        _editedDate = dReader("EditedDate")
    End Sub

    Private Sub _LogChangesFrom(old As ComponentType, modifiedBy As String)
        Using logger As New EditLogger(Me, modifiedBy)
            With logger
                .LogIfChanged("Name", old.Name, Name)
                .LogIfChanged("Description", old.Description, Description)
            End With
        End Using
    End Sub

    Private Sub _Save(modifiedBy As String)
        ' When _id is 0 or the row is gone, the UPDATE matches nothing and @@ROWCOUNT is 0, so the
        ' INSERT runs. Either branch returns exactly one ID.
        Dim sql As String = <sql>
            UPDATE ComponentType SET Name=@Name,Description=@Description,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
            IF @@ROWCOUNT > 0 BEGIN
                SELECT @ID;
            END
            ELSE BEGIN
                INSERT INTO ComponentType (Name,Description,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@Name,@Description,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                SELECT @@IDENTITY;
            END
            </sql>.Value

        Using cn As New SqlClient.SqlConnection(MDI.DBConnectionString)
            cn.Open()
            Using tx As SqlClient.SqlTransaction = cn.BeginTransaction()
                Dim command As New SqlClient.SqlCommand(sql, cn, tx)
                With command.Parameters
                    .AddWithValue("@EditedBy", modifiedBy)
                    .AddWithValue("@ID", _id)
                    .AddWithValue("@Name", Name)
                    .AddWithValue("@Description", Description)
                End With
                ' For example, 0 becomes the new identity value after an insert, and 7 stays 7
                ' after an update. If this throws, the transaction is disposed without Commit and
                ' the write is rolled back.
                _id = command.ExecuteScalar
                tx.Commit()
            End Using
        End Using
    End Sub

End Class
