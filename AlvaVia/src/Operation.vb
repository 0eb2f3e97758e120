' Maps one row of the Operation table to an object and moves it to and from SQL Server through
' parameterized commands, each on its own connection. The id property decides the path. When it is
' 0, Save calls Create, which inserts and writes no log. When it is nonzero, Save calls Update,
' which reads the stored row, saves, then passes old and new values to EditLogger. _Save handles
' both cases in one batch and stores the returned ID in _id.
Imports System.Data.SqlClient
Imports System.Xml.Linq

Public Class Operation
    Public ReadOnly Property id As Integer
    Public ReadOnly Property enteredDate As Date
    Public ReadOnly Property enteredBy As String
    Public ReadOnly Property editedDate As Date
    Public ReadOnly Property editedBy As String

    Public Property Name As String = ""
    Public Property Description As String = ""
    Public Property InActive As Boolean = False


    ''' <summary>
    ''' Returns False without touching the database when ID is 0, since VB treats any nonzero
    ''' Integer as True. Also returns False when any ComponentOperationLink row still references the
    ''' operation. Only with a count of 0 does it run the delete batch and return True.
    ''' </summary>
    Public Shared Function Delete(ID As Integer) As Boolean
        Dim result As Boolean

        If ID Then
            Dim sqlDelete As String = "DELETE FROM Operation WHERE ID=@ID;DELETE FROM ComponentOperationLink WHERE OperationID=@ID;"
            Dim sqlTrackingCount As String = "SELECT ISNULL(COUNT(ID),0) FROM ComponentOperationLink WHERE OperationID=@ID"

            Using cn As New SqlConnection(MDI.DBConnectionString)
                cn.Open()
                Dim cmd As New SqlCommand(sqlTrackingCount, cn)
                cmd.Parameters.AddWithValue("ID", ID)
                Dim InvoiceCount As Long = GetValue(cmd.ExecuteScalar)
                If InvoiceCount > 0 Then
                    result = False
                Else
                    cmd = New SqlCommand(sqlDelete, cn)
                    cmd.Parameters.AddWithValue("ID", ID)
                    cmd.ExecuteNonQuery()
                    result = True
                End If
            End Using
        End If

        Return result
    End Function

    Public Function NameOK() As Boolean
        Dim result As Boolean = True
        Dim SQL As String

        SQL = "SELECT ISNULL(COUNT(ID),0) FROM Operation WHERE Name=@Name AND ID<>@ID"

        Using cn As New SqlConnection(MDI.DBConnectionString)
            cn.Open()
            Dim cmd As New SqlCommand(SQL, cn)

            With cmd.Parameters
                .AddWithValue("@ID", _id)
                .AddWithValue("@Name", Name)
            End With

            Dim count As Double = GetValue(cmd.ExecuteScalar)
            If count > 0 Then
                result = False
            End If

        End Using

        Return result
    End Function

    Public Sub New()
        Dim CurrentUser As String = MDI.CURRENTUSER
        Dim TimeStamp As Date = Now
        _enteredBy = CurrentUser
        _enteredDate = TimeStamp
        _editedBy = CurrentUser
        _editedDate = TimeStamp
    End Sub

    ''' <summary>
    ''' Throws ArgumentOutOfRangeException when no row has the ID; the reader closes with the
    ''' connection.
    ''' </summary>
    Public Sub New(ID As Integer)
        Dim sqlLoad As String = New XCData("
            SELECT Operation.*
            FROM Operation
            WHERE ID=@ID
            ").Value

        Using cn As New SqlConnection(MDI.DBConnectionString)
            cn.Open()
            Dim cmd As New SqlCommand(sqlLoad, cn)
            cmd.Parameters.AddWithValue("@ID", ID)
            Dim dr As SqlDataReader = cmd.ExecuteReader
            If dr.Read Then
                Call _Load(dr)
            Else
                Throw New ArgumentOutOfRangeException("Operation", "Cannot find specified Item.")
            End If
        End Using
    End Sub

    ''' <summary>
    ''' With _id at 0, _Save's UPDATE matches no row unless one has ID 0, so it falls through to the
    ''' INSERT.
    ''' </summary>
    Public Sub Create(createdBy As String)
        _id = 0
        _Save(createdBy)
    End Sub

    Public Sub Save(modifiedBy As String)
        If _id = 0 Then
            Create(modifiedBy)
        Else
            Call Update(modifiedBy)
        End If

    End Sub

    ''' <summary>
    ''' The stored copy is read before _Save so the logged old values come from the database, not
    ''' from this save; a missing row throws before anything is written.
    ''' </summary>
    Public Sub Update(modifiedBy As String)
        Dim old As New Operation(_id)

        Call _Save(modifiedBy)

        Call _LogChangesFrom(old, modifiedBy)
    End Sub

    Private Sub _Load(dReader As SqlDataReader)
        _id = dReader.Item("ID")
        Name = dReader.Item("Name")
        Description = dReader.Item("Description")
        InActive = dReader.Item("InActive")
        _enteredBy = dReader.Item("EnteredBy")
        _enteredDate = dReader.Item("EnteredDate")
        _editedBy = dReader.Item("EditedBy")
        _editedDate = dReader.Item("EditedDate")
    End Sub

    Private Sub _LogChangesFrom(old As Operation, modifiedBy As String)

        Using log As New EditLogger(Me, modifiedBy)
            With log
                .LogIfChanged("Name", old.Name, Name)
                .LogIfChanged("Description", old.Description, Description)
                .LogIfChanged("InActive", CStr(old.InActive), CStr(InActive))

            End With
        End Using
    End Sub

    Private Sub _Save(modifiedBy As String)
        Dim sqlSave As String = New XCData("
            UPDATE Operation SET Name=@Name,Description=@Description,InActive=@InActive,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
            IF @@ROWCOUNT > 0 BEGIN
                SELECT @ID;
            END
            ELSE BEGIN
                INSERT INTO Operation (Name,Description,InActive,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@Name,@Description,@InActive,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                SELECT @@IDENTITY;
            END
            ").Value

        Using cn As New SqlConnection(MDI.DBConnectionString)
            cn.Open()
            Using tran = cn.BeginTransaction
                Dim cmd As New SqlCommand(sqlSave, cn, tran)
                With cmd.Parameters
                    .AddWithValue("@EditedBy", modifiedBy)
                    .AddWithValue("@ID", _id)
                    .AddWithValue("@Name", Name)
                    .AddWithValue("@Description", Description)
                    .AddWithValue("@InActive", InActive)
                End With
                _id = cmd.ExecuteScalar
                tran.Commit()
            End Using
        End Using

    End Sub

End Class
