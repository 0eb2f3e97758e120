' Maps one row of the UOM table to an object with audit fields, a name and a description. The ID
' constructor loads a row, and Save sends an object with ID 0 to Create and any other ID to
' Update. Update reads the stored copy before the shared _Save upsert so EditLogger can record
' field differences. Unlike a check-first delete, Delete here removes the row with no reference
' check.
Imports System.Data.SqlClient

Public Class UOM
    ReadOnly Property id As Integer
    ReadOnly Property enteredDate As DateTime
    ReadOnly Property enteredBy As String
    ReadOnly Property editedDate As Date
    ReadOnly Property editedBy As String
    Public Property Name As String = ""
    Public Property Description As String = ""

    ''' <summary>
    ''' Only ID 0 returns False. Any other ID runs the delete and returns True, whether or not a row
    ''' matched.
    ''' </summary>
    Public Shared Function Delete(ID As Integer) As Boolean
        If ID = 0 Then Return False
        Dim sSQL As String = "DELETE FROM UOM WHERE ID=@ID;"
        Using DBConn As New SqlConnection(MDI.DBConnectionString)
            DBConn.Open()
            Dim SQLCmd As New SqlCommand(sSQL, DBConn)
            SQLCmd.Parameters.AddWithValue("ID", ID)
            SQLCmd.ExecuteNonQuery()

            Return True
        End Using

    End Function


    Public Function NameOK() As Boolean
        Dim isOK = True

        ' Excluding this object's own ID means an unsaved UOM is checked against all rows, and a
        ' saved one is not counted as a duplicate of itself.
        Dim sSQL As String = "SELECT ISNULL(COUNT(ID),0) FROM UOM WHERE Name=@Name AND ID<>@ID"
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
    ''' The ID stays 0, so Save inserts. These local audit stamps are not replaced by the database's
    ''' GETDATE() values after saving.
    ''' </summary>
    Public Sub New() ' Create a new UOM
        Dim currentUser As String = MDI.CURRENTUSER
        Dim currentTime As DateTime = Now()
        _enteredBy = currentUser
        _enteredDate = currentTime
        _editedBy = currentUser
        _editedDate = currentTime
    End Sub

    ''' <summary>
    ''' Throws ArgumentOutOfRangeException when the ID matches no row.
    ''' </summary>
    Public Sub New(ID As Integer)
        _id = 0
        Dim sSQL = <![CDATA[
            SELECT UOM.*
            FROM UOM
            WHERE ID=@ID
            ]]>.Value

        Using cn As New SqlConnection(MDI.DBConnectionString) : cn.Open()
            Dim cmd As New SqlCommand(sSQL, cn)
            cmd.Parameters.AddWithValue("@ID", ID)
            Dim dr = cmd.ExecuteReader()
            If dr.Read Then
                _Load(dr)
            Else
                Throw New ArgumentOutOfRangeException("UOM", "Cannot find specified Item.")
            End If
        End Using

    End Sub

    ''' <summary>
    ''' With the ID forced to 0, the UPDATE finds no row (unless one has ID 0), so _Save inserts and
    ''' assigns the new ID.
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
    ''' Loading the old copy before saving is what lets the log compare stored and new values. A
    ''' missing row throws here, before anything is written.
    ''' </summary>
    Public Sub Update(modifiedBy As String)
        Dim old As New UOM(_id)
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
    ''' Logs only the Name and Description fields, each with its stored and current value.
    ''' </summary>
    Private Sub _LogChangesFrom(old As UOM, modifiedBy As String)
        Using Log As New EditLogger(Me, modifiedBy)
            With Log
                .LogIfChanged("Name", old.Name, Name)
                .LogIfChanged("Description", old.Description, Description)
            End With
        End Using
    End Sub

    Private Sub _Save(modifiedBy As String)
        Dim SaveSQL = <![CDATA[
            UPDATE UOM SET Name=@Name,Description=@Description,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
            IF @@ROWCOUNT > 0 BEGIN
                SELECT @ID;
            END
            ELSE BEGIN
                INSERT INTO UOM (Name,Description,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@Name,@Description,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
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
                ' The scalar becomes the ID, for example the same 12 after an update or the
                ' generated value after an insert.
                _id = SaveCMD.ExecuteScalar
                ' An exception before the commit leaves the transaction uncommitted, and disposing
                ' it rolls the batch back.
                Trans.Commit()
            End Using
        End Using


    End Sub
End Class
