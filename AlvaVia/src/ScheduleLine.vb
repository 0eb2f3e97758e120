' Maps one row of the ScheduleLine table to an object with audit fields, a name and a description.
' The ID constructor loads a row, and Save then chooses between Create and Update by whether the
' ID is still 0. Update reads the stored copy first, writes through the shared _Save batch, then
' logs each field that differs from that copy. Delete refuses to remove a line that any Schedule
' row still points to, and NameOK checks that no other row already uses the name.
Imports System.Data.SqlClient

Public Class ScheduleLine
    ReadOnly Property id As Integer
    ReadOnly Property enteredDate As DateTime
    ReadOnly Property enteredBy As String
    ReadOnly Property editedDate As Date
    ReadOnly Property editedBy As String
    Public Property Name As String = ""
    Public Property Description As String = ""

    ''' <summary>
    ''' Returns False for ID 0 or when the count query finds Schedule rows referencing this line.
    ''' Otherwise it runs the delete and returns True, without checking how many rows were removed.
    ''' </summary>
    Public Shared Function Delete(ID As Integer) As Boolean
        If ID = 0 Then Return False
        Dim sSQL As String = "DELETE FROM ScheduleLine WHERE ID=@ID;"
        Dim checkSQL As String = "SELECT ISNULL(COUNT(ID),0) FROM Schedule WHERE ScheduleLineID=@ID"
        Using DBConn As New SqlConnection(MDI.DBConnectionString)
            DBConn.Open()
            Dim checkCmd As New SqlCommand(checkSQL, DBConn)
            checkCmd.Parameters.AddWithValue("ID", ID)
            Dim i As Long = MainMod.GetValue(checkCmd.ExecuteScalar())
            If i > 0 Then
                Return False
            End If
            Dim SQLCmd As New SqlCommand(sSQL, DBConn)
            SQLCmd.Parameters.AddWithValue("ID", ID)
            SQLCmd.ExecuteNonQuery()

            Return True
        End Using

    End Function


    Public Function NameOK() As Boolean
        Dim isOK = True

        ' ID<>@ID leaves this object's own row out of the count. An unsaved object (ID 0) is
        ' compared against every row, so keeping a saved line's current name still returns True.
        Dim sSQL As String = "SELECT ISNULL(COUNT(ID),0) FROM ScheduleLine WHERE Name=@Name AND ID<>@ID"
        Using DBConn As New SqlConnection(MDI.DBConnectionString)
            DBConn.Open()
            Dim CMD As New SqlCommand(sSQL, DBConn)
            With CMD.Parameters
                .AddWithValue("@ID", _id)
                .AddWithValue("@Name", Name)
            End With
            If MainMod.GetValue(CMD.ExecuteScalar()) > 0 Then
                isOK = False
            End If

        End Using
        Return isOK
    End Function


    ''' <summary>
    ''' Leaves the ID at 0 so Save inserts it. The audit values are stamped locally; _Save writes
    ''' GETDATE() to the database but does not read those dates back into these fields.
    ''' </summary>
    Public Sub New() ' Create a new ScheduleLine
        Dim currentUser As String = MDI.CURRENTUSER
        Dim currentTime As DateTime = Now()
        _enteredBy = currentUser
        _enteredDate = currentTime
        _editedBy = currentUser
        _editedDate = currentTime
    End Sub

    ''' <summary>
    ''' Throws ArgumentOutOfRangeException when no row matches, so a constructed instance always
    ''' holds loaded data.
    ''' </summary>
    Public Sub New(ID As Integer)
        _id = 0
        Dim sSQL = <![CDATA[
            SELECT ScheduleLine.*
            FROM ScheduleLine
            WHERE ID=@ID
            ]]>.Value

        Using cn As New SqlConnection(MDI.DBConnectionString) : cn.Open()
            Dim cmd As New SqlCommand(sSQL, cn)
            cmd.Parameters.AddWithValue("@ID", ID)
            Dim dr = cmd.ExecuteReader()
            If dr.Read Then
                _Load(dr)
            Else
                Throw New ArgumentOutOfRangeException("Schedule Line", "Cannot find specified Item.")
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Resetting the ID to 0 makes the UPDATE in _Save match nothing when no row has ID 0, so the
    ''' batch inserts. Called on a loaded object, it stores a copy under a new ID.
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

    ''' <summary>
    ''' The stored copy must be read before _Save runs; read afterwards, it would hold the new
    ''' values and log nothing. If the row has vanished, the constructor throws before anything is
    ''' written.
    ''' </summary>
    Public Sub Update(modifiedBy As String)
        Dim old As New ScheduleLine(_id)
        _Save(modifiedBy)
        _LogChangesFrom(old, modifiedBy)
    End Sub

    Private Sub _Load(dReader As SqlDataReader)
        _id = dReader("ID")
        Name = dReader("Name")
        Description = dReader("Description")
        _enteredBy = dReader("EnteredBy")
        _enteredDate = dReader("EnteredDate")
        _editedBy = dReader("EditedBy")
        _editedDate = dReader("EditedDate")

    End Sub

    ''' <summary>
    ''' Each LogIfChanged call gets the field name with the stored and current values, and the
    ''' logger is disposed when the Using block ends.
    ''' </summary>
    Private Sub _LogChangesFrom(old As ScheduleLine, modifiedBy As String)
        Using Log As New EditLogger(Me, modifiedBy)
            With Log
                .LogIfChanged("Name", old.Name, Name)
                .LogIfChanged("Description", old.Description, Description)
            End With
        End Using
    End Sub

    Private Sub _Save(modifiedBy As String)
        Dim SaveSQL = <![CDATA[
            UPDATE ScheduleLine SET Name=@Name,Description=@Description,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
            IF @@ROWCOUNT > 0 BEGIN
                SELECT @ID;
            END
            ELSE BEGIN
                INSERT INTO ScheduleLine (Name,Description,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@Name,@Description,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                SELECT @@IDENTITY;
            END
            ]]>.Value

        Using DBConn As New SqlClient.SqlConnection(MDI.DBConnectionString)
            DBConn.Open()
            Using Trans As SqlClient.SqlTransaction = DBConn.BeginTransaction
                Dim SaveCMD As New SqlClient.SqlCommand(SaveSQL, DBConn, Trans)
                With SaveCMD.Parameters
                    .AddWithValue("@EditedBy", modifiedBy)
                    .AddWithValue("@ID", _id)

                    .AddWithValue("@Name", Name)
                    .AddWithValue("@Description", Description)

                End With
                ' The scalar is converted to Integer, so an existing ID of 7 stays 7 and a new row
                ' gives this object its generated ID.
                _id = SaveCMD.ExecuteScalar
                ' If anything throws before this line, disposing the uncommitted transaction rolls
                ' the batch back.
                Trans.Commit()
            End Using
        End Using


    End Sub
End Class
