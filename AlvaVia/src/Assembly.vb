' Keeps one Assembly table row in memory and writes it back. Constructors either start a new
' unsaved record or load one by ID. Save sends a record with ID 0 to Create and any other to
' Update, and both go through _Save's single update-or-insert batch. Update reads the stored copy
' before saving so that _LogChangesFrom can compare the old and new values afterwards. The shared
' Delete refuses while master kits still link to the assembly.
Imports System.Data.SqlClient
Public Class Assembly

#Region "Public properties"
    ''' <summary>
    ''' These editable fields match Assembly columns of the same names through _Load, _Save and
    ''' _LogChangesFrom, so a new field must be added in all three.
    ''' </summary>
    Property Name As String = ""
    Property Description As String = ""
    Property Notes As String = ""
    Property MakeByDefault As Boolean = False
    Property InActive As Boolean = False

    ''' <summary>
    ''' An ID of 0 marks a record that is not yet stored; _Save replaces it with the ID the database
    ''' returns.
    ''' </summary>
    Private _id As Integer = 0
    ''' <summary>
    ''' The audit fields are set only by the constructors and _Load. _Save writes server time and
    ''' modifiedBy to the table but does not refresh these values in memory.
    ''' </summary>
    Private _enteredDate As DateTime
    Private _enteredBy As String
    Private _editedDate As DateTime
    Private _editedBy As String

    ReadOnly Property id As Integer
        Get
            Return _id
        End Get
    End Property
    ReadOnly Property enteredDate As DateTime
        Get
            Return _enteredDate
        End Get
    End Property
    ReadOnly Property enteredBy As String
        Get
            Return _enteredBy
        End Get
    End Property
    ReadOnly Property editedDate As DateTime
        Get
            Return _editedDate
        End Get
    End Property
    ReadOnly Property editedBy As String
        Get
            Return _editedBy
        End Get
    End Property
#End Region


#Region "Public Methods"

    ''' <summary>
    ''' Returns False for ID 0 or when the assembly is still linked, and True after deleting the
    ''' assembly row and its component links.
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer) As Boolean
        Dim strSql As String
        If ID <> 0 Then
            strSql = "DELETE FROM Assembly WHERE ID=@ID;DELETE FROM AssemblyComponentLink WHERE AssemblyID=@ID;"
        Else
            Return False
        End If
        Dim value As Long
        ' Counts MasterKitAssemblyLink rows for this assembly. For example, 2 linked kits gives a
        ' count of 2 and the function returns without deleting anything.
        Dim strSQLMasterKit As String = "SELECT ISNULL(COUNT(ID),0) FROM MasterKitAssemblyLink WHERE AssemblyID=@ID"
        Using cn As New SqlConnection(MDI.DBConnectionString)

            cn.Open()
            Dim idptCheckForLinks As New SqlCommand(strSQLMasterKit, cn)
            idptCheckForLinks.Parameters.AddWithValue("ID", ID)
            value = MainMod.GetValue(idptCheckForLinks.ExecuteScalar)
            If value > 0 Then
                Return False
            End If

            ' Both DELETE statements run as one batch on this connection, with no transaction.
            Dim cmdDeleteClearSNAddQty As New SqlCommand(strSql, cn)
            cmdDeleteClearSNAddQty.Parameters.AddWithValue("ID", ID)
            cmdDeleteClearSNAddQty.ExecuteNonQuery()
            Return True
        End Using

    End Function

    ''' <summary>
    ''' Constructor with no input uses the current user name
    ''' as EditedBy / EnteredBy.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' Stamps the entered and edited fields with the same instant so they match on a record
        ' that has not been saved.
        Dim uname As String = MDI.CURRENTUSER
        Dim t As DateTime = Now
        _enteredBy = uname
        _enteredDate = t
        _editedBy = uname
        _editedDate = t
    End Sub
    ''' <summary>
    ''' Initializes class based on ID
    ''' </summary>
    ''' <param name="ID"></param>
    ''' <remarks></remarks>
    Public Sub New(ID As Integer)
        Dim strSql As String = <![CDATA[
            SELECT Assembly.*
            FROM Assembly
            WHERE ID=@ID
            ]]>.Value
        Using cn As New SqlConnection(MDI.DBConnectionString)
            cn.Open()
            Dim cmd As New SqlCommand(strSql, cn)
            cmd.Parameters.AddWithValue("@ID", ID)
            Dim dReader As SqlDataReader = cmd.ExecuteReader()
            ' Only the first row is read, because ID identifies a single row. When no row is found
            ' the constructor throws, so no half-built object is returned.
            If dReader.Read() Then
                _Load(dReader)
            Else
                Throw New ArgumentOutOfRangeException("Assembly", "Cannot find specified Item.")
            End If
        End Using
    End Sub
    Public Function NameOK() As Boolean
        Dim bOK As Boolean = True
        Dim strSql As String = "SELECT ISNULL(COUNT(ID),0) FROM Assembly WHERE Name=@Name AND ID<>@ID"
        Using cn As New SqlConnection(MDI.DBConnectionString)
            cn.Open()
            Dim cmd As New SqlCommand(strSql, cn)
            With cmd.Parameters
                .AddWithValue("@ID", _id)
                .AddWithValue("@Name", Name)
            End With
            If MainMod.GetValue(cmd.ExecuteScalar) > 0 Then bOK = False
        End Using
        Return bOK
    End Function
    ''' <summary>
    ''' Resetting _id to 0 sends _Save down its INSERT branch, so calling Create on a loaded object
    ''' stores a new copy instead of changing the original.
    ''' </summary>
    Public Sub Create(ByVal createdBy As String)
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
        ' The stored copy must be read before _Save runs. Read afterwards, it would already hold
        ' the new values and nothing would be logged. If the ID is not in the table, this throws
        ' before anything is written.
        Dim old As New Assembly(_id)
        _Save(modifiedBy)
        _LogChangesFrom(old, modifiedBy)
    End Sub
#End Region

#Region "Private Methods"
    Private Sub _Load(ByVal dReader As SqlDataReader)
        ' Every column must be non-null, because DBNull does not convert to these String, Boolean
        ' and DateTime fields.
        _id = dReader("ID")
        Name = dReader("Name")
        Description = dReader("Description")
        Notes = dReader("Notes")
        MakeByDefault = dReader("MakeByDefault")
        InActive = dReader("InActive")
        _enteredBy = dReader("EnteredBy")
        _enteredDate = dReader("EnteredDate")
        _editedBy = dReader("EditedBy")
        _editedDate = dReader("EditedDate")
    End Sub
    Private Sub _LogChangesFrom(ByVal old As Assembly, ByVal modifiedBy As String)
        ' Each field is passed with a display label and its old and new values. The logger is
        ' disposed when the Using block ends.
        Using logger As New EditLogger(Me, modifiedBy)
            With logger
                .LogIfChanged("Name", old.Name, Name)
                .LogIfChanged("Description", old.Description, Description)
                .LogIfChanged("Notes", old.Notes, Notes)
                .LogIfChanged("Make By Default", old.MakeByDefault, MakeByDefault)
                .LogIfChanged("InActive", old.InActive, InActive)
            End With
        End Using
    End Sub
    Private Sub _Save(ByVal modifiedBy As String)
        ' The UPDATE runs first. When @@ROWCOUNT shows a row was changed, the batch returns the
        ' existing @ID. Otherwise it inserts a row, stamping modifiedBy as both EnteredBy and
        ' EditedBy, and returns @@IDENTITY. For example, _id 0 usually matches no row, so a new
        ' row is inserted and its new ID comes back.
        Dim strSQLAssemblySave As String = <![CDATA[
            UPDATE Assembly SET Name=@Name,Description=@Description,Notes=@Notes,MakeByDefault=@MakeByDefault,InActive=@InActive,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
            IF @@ROWCOUNT > 0 BEGIN
                SELECT @ID;
            END
            ELSE BEGIN
                INSERT INTO Assembly (Name,Description,Notes,MakeByDefault,InActive,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@Name,@Description,@Notes,@MakeByDefault,@InActive,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                SELECT @@IDENTITY;
            END
            ]]>.Value

        Using cn As New SqlConnection(MDI.DBConnectionString)
            cn.Open()
            ' If anything throws before Commit, the transaction is disposed without being
            ' committed, so its changes are not kept.
            Using xTrans As SqlTransaction = cn.BeginTransaction
                Dim cmd As New SqlCommand(strSQLAssemblySave, cn, xTrans)
                With cmd.Parameters
                    .AddWithValue("@EditedBy", modifiedBy)
                    .AddWithValue("@ID", _id)
                    .AddWithValue("@Name", Name)
                    .AddWithValue("@Description", Description)
                    .AddWithValue("@Notes", Notes)
                    .AddWithValue("@MakeByDefault", MakeByDefault)
                    .AddWithValue("@InActive", InActive)
                End With
                ' Whichever branch ran, the scalar is the row's ID, so after this line _id is
                ' nonzero and later calls to Save go to Update.
                _id = cmd.ExecuteScalar()
                xTrans.Commit()
            End Using
        End Using
    End Sub
#End Region

End Class
