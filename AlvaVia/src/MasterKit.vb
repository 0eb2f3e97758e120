''' <summary>
''' A master kit row of the MasterKit table, with its attached document. ID 0 marks an object that
''' is not yet stored.
''' </summary>
Public Class MasterKit
    ''' <summary>
    ''' The id is the row key, and 0 means the kit is not stored yet. _Save sets it from the value
    ''' its SQL batch returns.
    ''' </summary>
    Public ReadOnly Property id As Integer
    ''' <summary>
    ''' The parameterless constructor fills the four stamps with the current user and the local
    ''' time. _Load replaces them with the stored values.
    ''' </summary>
    Public ReadOnly Property enteredDate As Date
    Public ReadOnly Property enteredBy As String
    Public ReadOnly Property editedDate As Date
    Public ReadOnly Property editedBy As String
    Public Property Name As String = ""
    Public Property Description As String = ""
    Public Property Notes As String = ""
    Public Property KitTypeID As Integer = 0
    Public Property LoadTicketQty As Integer = 1
    Public Property InActive As Boolean = False
    Public Property DocName As String = Nothing
    Public Property DocSize As Integer = 0
    Public Property DocType As String = Nothing
    Public Property DocData As Byte() = Nothing

    ''' <summary>
    ''' Delete returns False for ID 0, or when any ScheduleItem refers to the kit. Otherwise it
    ''' deletes the kit and its assembly links and returns True. For example, a kit used by two
    ''' schedule items gives a count of 2, so nothing is deleted and the result is False.
    ''' </summary>
    Public Shared Function Delete(ID As Integer) As Boolean
        If ID = 0 Then Return False
        ' Both DELETE statements run as a single batch through one command.
        Dim sql As String = "DELETE FROM MasterKit WHERE ID=@ID;DELETE FROM MasterKitAssemblyLink WHERE MasterKitID=@ID;"

        'before we delete it we need to check to see if there are any dependencies
        Dim usageSQL As String = "SELECT ISNULL(COUNT(ID),0) FROM ScheduleItem WHERE MasterKitID=@ID"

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

    ''' <summary>
    ''' NameOK counts the other kits with the same name, leaving out this kit's own ID, so resaving
    ''' an unchanged name passes. For a new kit with ID 0, any existing kit with that name blocks
    ''' the save.
    ''' </summary>
    Public Function NameOK() As Boolean
        NameOK = True

        Dim nameCheckSQL As String = "SELECT ISNULL(COUNT(ID),0) FROM MasterKit WHERE Name=@Name AND ID<>@ID"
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

    Public Sub New()
        Dim userName As String = MDI.CURRENTUSER
        Dim n As Date = Now
        _enteredBy = userName
        _enteredDate = n
        _editedBy = userName
        _editedDate = n
    End Sub

    ''' <summary>
    ''' This constructor throws ArgumentOutOfRangeException when no row has the ID, so LoadById on a
    ''' deleted kit raises an error instead of showing an empty kit.
    ''' </summary>
    Public Sub New(ID As Integer)
        Dim sql As String = <sql>
            SELECT MasterKit.*
            FROM MasterKit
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
                Throw New ArgumentOutOfRangeException("Master Kit", "Cannot find specified Item.")
            End If
        End Using
    End Sub

    Public Sub Create(createdBy As String)
        ' Setting the ID to 0 makes the UPDATE in _Save match no row, so the INSERT branch runs
        ' instead.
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
        ' The stored copy is read before _Save runs, so _LogChangesFrom compares the previous
        ' database values with the new ones. If it were read after the save, the two copies would
        ' match and nothing would be logged.
        Dim old As New MasterKit(_id)
        _Save(modifiedBy)
        _LogChangesFrom(old, modifiedBy)
    End Sub

    Private Sub _Load(dReader As SqlClient.SqlDataReader)
        _id = dReader("ID")
        Name = dReader("Name")
        Description = dReader("Description")
        Notes = dReader("Notes")
        KitTypeID = dReader("KitTypeID")
        ' A kit with no ticket size gets one unit per load ticket, as the load sheets read it.
        LoadTicketQty = If(dReader("LoadTicketQty") Is DBNull.Value, 1, dReader("LoadTicketQty"))
        InActive = dReader("InActive")
        ' Null document columns map to Nothing, or to 0 for the size.
        DocName = If(dReader("DocName") Is DBNull.Value, Nothing, dReader("DocName"))
        DocSize = If(dReader("DocSize") Is DBNull.Value, 0, dReader("DocSize"))
        DocType = If(dReader("DocType") Is DBNull.Value, Nothing, dReader("DocType"))
        DocData = If(dReader("DocData") Is DBNull.Value, Nothing, dReader("DocData"))
        _enteredBy = dReader("EnteredBy")
        _enteredDate = dReader("EnteredDate")
        _editedBy = dReader("EditedBy")
        _editedDate = dReader("EditedDate")
    End Sub

    ''' <summary>
    ''' Each changed field is logged as its own EditLog row. The Integer and Boolean values are
    ''' turned into text for the string overload, so a change to InActive logs "False" and "True".
    ''' The document is compared by file name only, so a replacement PDF with the same name logs
    ''' nothing.
    ''' </summary>
    Private Sub _LogChangesFrom(old As MasterKit, modifiedBy As String)
        Using logger As New EditLogger(Me, modifiedBy)
            With logger
                .LogIfChanged("Name", old.Name, Name)
                .LogIfChanged("Description", old.Description, Description)
                .LogIfChanged("Notes", old.Notes, Notes)
                .LogIfChanged("Kit Type ID", old.KitTypeID, KitTypeID)
                .LogIfChanged("Load Ticket Qty", old.LoadTicketQty, LoadTicketQty)
                .LogIfChanged("InActive", old.InActive, InActive)
                .LogIfChanged("Document", old.DocName, DocName)
            End With
        End Using
    End Sub

    Private Sub _Save(modifiedBy As String)
        ' The batch first tries an UPDATE by ID. If a row was updated, it returns @ID; otherwise
        ' it inserts a new row and returns @@IDENTITY. With ID 0 no row matches, so a new kit is
        ' inserted and its new key comes back.
        Dim sql As String = <sql>
            UPDATE MasterKit SET Name=@Name,Description=@Description,Notes=@Notes,KitTypeID=@KitTypeID,LoadTicketQty=@LoadTicketQty,InActive=@InActive,DocName=@DocName,DocSize=@DocSize,DocType=@DocType,DocData=@DocData,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
            IF @@ROWCOUNT > 0 BEGIN
                SELECT @ID;
            END
            ELSE BEGIN
                INSERT INTO MasterKit (Name,Description,Notes,KitTypeID,LoadTicketQty,InActive,DocName,DocSize,DocType,DocData,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@Name,@Description,@Notes,@KitTypeID,@LoadTicketQty,@InActive,@DocName,@DocSize,@DocType,@DocData,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                SELECT @@IDENTITY;
            END
            </sql>.Value

        Using cn As New SqlClient.SqlConnection(MDI.DBConnectionString)
            cn.Open()
            ' The batch runs inside a transaction that is committed only after ExecuteScalar
            ' succeeds. If an exception is thrown first, the Using block disposes the transaction
            ' without committing it.
            Using tx As SqlClient.SqlTransaction = cn.BeginTransaction()
                Dim command As New SqlClient.SqlCommand(sql, cn, tx)
                With command.Parameters
                    .AddWithValue("@EditedBy", modifiedBy)
                    .AddWithValue("@ID", _id)
                    .AddWithValue("@Name", Name)
                    .AddWithValue("@Description", Description)
                    .AddWithValue("@Notes", Notes)
                    .AddWithValue("@KitTypeID", KitTypeID)
                    .AddWithValue("@LoadTicketQty", LoadTicketQty)
                    .AddWithValue("@InActive", InActive)
                    .AddWithSafeValue("@DocName", DocName)
                    .AddWithSafeValue("@DocSize", DocSize)
                    .AddWithSafeValue("@DocType", DocType)
                    ' Typed, so that a kit without a document stores a binary NULL.
                    .Add(New SqlClient.SqlParameter("@DocData", SqlDbType.VarBinary, -1)).Value = If(DocData Is Nothing, DBNull.Value, DocData)
                End With
                ' The returned value is either the existing ID or the new identity, so after a
                ' create the object holds its new key.
                _id = command.ExecuteScalar
                tx.Commit()
            End Using
        End Using
    End Sub

End Class
