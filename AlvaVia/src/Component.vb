' Keeps one Component table row in memory: its name, type, raw material, quantity, dimensions,
' router program code and instructions. A new record starts from the parameterless constructor and
' a stored one is loaded by ID. Save sends ID 0 to Create and anything else to Update, and both
' use _Save's update-or-insert batch. Update reads the stored copy before writing so that each
' changed field can be logged through EditLogger. The shared Delete refuses while any assembly
' still uses the component.
Imports System.Data.SqlClient
Public Class Component

#Region "Public properties"
    ''' <summary>
    ''' Each of these fields is read in _Load, written in _Save and compared in _LogChangesFrom, so
    ''' adding or renaming a column means changing all three methods.
    ''' </summary>
    Property Name As String = ""
    Property Description As String = ""
    ''' <summary>
    ''' TypeID and RawMaterialID hold plain integer IDs. Nothing in this class checks them against
    ''' other tables, and 0 is what a new record saves when they are not set.
    ''' </summary>
    Property TypeID As Integer = 0
    Property RawMaterialID As Integer = 0
    ''' <summary>
    ''' Qty and the three dimensions are Double values, passed unrounded as SQL parameters and
    ''' compared as read in the change log.
    ''' </summary>
    Property Qty As Double = 0
    Property Length As Double = 0
    Property Width As Double = 0
    Property Thickness As Double = 0
    Property RouterProgramCode As String = ""
    Property Instructions As String = ""
    Property InActive As Boolean = False

    ''' <summary>
    ''' An ID of 0 means the record is not yet stored. After any _Save it holds the database ID.
    ''' </summary>
    Private _id As Integer = 0
    ''' <summary>
    ''' The audit fields come only from a constructor or _Load. The table's EditedDate and EditedBy
    ''' set by _Save are not copied back here.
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
    ''' Returns False for ID 0 or while the component is in use, and True after deleting the
    ''' component row and its operation links.
    ''' </summary>
    Public Shared Function Delete(ByVal ID As Integer) As Boolean
        Dim strSql As String
        If ID <> 0 Then
            strSql = "DELETE FROM Component WHERE ID=@ID;DELETE FROM ComponentOperationLink WHERE ComponentID=@ID;"
        Else
            Return False
        End If
        Dim value As Long
        ' Counts AssemblyComponentLink rows that use this component. For example, a component
        ' placed in 3 assemblies gives 3, so the function returns False and nothing is deleted.
        Dim strSQLMasterKit As String = "SELECT ISNULL(COUNT(ID),0) FROM AssemblyComponentLink WHERE ComponentID=@ID"
        Using cn As New SqlConnection(MDI.DBConnectionString)

            cn.Open()
            Dim idptCheckForLinks As New SqlCommand(strSQLMasterKit, cn)
            idptCheckForLinks.Parameters.AddWithValue("ID", ID)
            value = MainMod.GetValue(idptCheckForLinks.ExecuteScalar)
            If value > 0 Then
                Return False
            End If

            ' The component row and its ComponentOperationLink rows are removed by one batch, with
            ' no transaction around it.
            Dim cmdDeleteClearSNAddQty As New SqlCommand(strSql, cn)
            cmdDeleteClearSNAddQty.Parameters.AddWithValue("ID", ID)
            cmdDeleteClearSNAddQty.ExecuteNonQuery()
            Return True
        End Using

    End Function

    Public Function NameOK() As Boolean
        Dim bOK As Boolean = True
        Dim strSql As String = "SELECT ISNULL(COUNT(ID),0) FROM Component WHERE Name=@Name AND ID<>@ID"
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
    ''' Constructor with no input uses the current user name
    ''' as EditedBy / EnteredBy.
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub New()
        ' Both audit pairs get the same user and timestamp, so an unsaved component shows itself
        ' as entered and edited at once.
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
            SELECT Component.*
            FROM Component
            WHERE ID=@ID
            ]]>.Value
        Using cn As New SqlConnection(MDI.DBConnectionString)
            cn.Open()
            Dim cmd As New SqlCommand(strSql, cn)
            cmd.Parameters.AddWithValue("@ID", ID)
            Dim dReader As SqlDataReader = cmd.ExecuteReader()
            ' When no row has this ID, the constructor throws ArgumentOutOfRangeException instead
            ' of returning an empty object. Update relies on this to fail before it saves.
            If dReader.Read() Then
                _Load(dReader)
            Else
                Throw New ArgumentOutOfRangeException("Component", "Cannot find specified Item.")
            End If
        End Using
    End Sub
    Public Sub Create(ByVal createdBy As String)
        ' With _id set to 0, _Save's UPDATE normally matches no row and the INSERT branch runs, so
        ' Create on a loaded object stores a duplicate under a new ID.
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
        ' The old values are taken from the database, not from this object, so edits already made
        ' in memory show up as differences. The read has to come before _Save, or old would hold
        ' the new values.
        Dim old As New Component(_id)
        _Save(modifiedBy)
        _LogChangesFrom(old, modifiedBy)
    End Sub
#End Region

#Region "Private Methods"
    Private Sub _Load(ByVal dReader As SqlDataReader)
        ' Every column must be non-null. DBNull cannot be converted to the String, Integer,
        ' Double, Boolean or DateTime fields, and the load throws.
        _id = dReader("ID")
        Name = dReader("Name")
        Description = dReader("Description")
        TypeID = dReader("TypeID")
        RawMaterialID = dReader("RawMaterialID")
        Qty = dReader("Qty")
        Length = dReader("Length")
        Width = dReader("Width")
        Thickness = dReader("Thickness")
        RouterProgramCode = dReader("RouterProgramCode")
        Instructions = dReader("Instructions")
        InActive = dReader("InActive")
        _enteredBy = dReader("EnteredBy")
        _enteredDate = dReader("EnteredDate")
        _editedBy = dReader("EditedBy")
        _editedDate = dReader("EditedDate")
    End Sub
    Private Sub _LogChangesFrom(ByVal old As Component, ByVal modifiedBy As String)
        ' The labels given here are the field names stored with each logged change. The logger is
        ' disposed at the end of the Using block.
        Using logger As New EditLogger(Me, modifiedBy)
            With logger
                .LogIfChanged("Name", old.Name, Name)
                .LogIfChanged("Description", old.Description, Description)
                .LogIfChanged("Type ID", old.TypeID, TypeID)
                .LogIfChanged("Raw Material ID", old.RawMaterialID, RawMaterialID)
                .LogIfChanged("Qty", old.Qty, Qty)
                .LogIfChanged("Length", old.Length, Length)
                .LogIfChanged("Width", old.Width, Width)
                .LogIfChanged("Thickness", old.Thickness, Thickness)
                .LogIfChanged("Router Program Code", old.RouterProgramCode, RouterProgramCode)
                .LogIfChanged("Instructions", old.Instructions, Instructions)
                .LogIfChanged("InActive", old.InActive, InActive)
            End With
        End Using
    End Sub
    Private Sub _Save(ByVal modifiedBy As String)
        ' The batch first tries an UPDATE on @ID. If a row changed, it returns @ID. If not, it
        ' inserts all the fields, using modifiedBy and GETDATE() for both the entered and edited
        ' columns, and returns @@IDENTITY.
        Dim strSql As String = <![CDATA[
            UPDATE Component SET Name=@Name,Description=@Description,TypeID=@TypeID,RawMaterialID=@RawMaterialID,Qty=@Qty,Length=@Length,Width=@Width,Thickness=@Thickness,RouterProgramCode=@RouterProgramCode,Instructions=@Instructions,InActive=@InActive,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
            IF @@ROWCOUNT > 0 BEGIN
                SELECT @ID;
            END
            ELSE BEGIN
                INSERT INTO Component (Name,Description,TypeID,RawMaterialID,Qty,Length,Width,Thickness,RouterProgramCode,Instructions,InActive,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@Name,@Description,@TypeID,@RawMaterialID,@Qty,@Length,@Width,@Thickness,@RouterProgramCode,@Instructions,@InActive,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                SELECT @@IDENTITY;
            END
            ]]>.Value

        Using cn As New SqlConnection(MDI.DBConnectionString)
            cn.Open()
            ' The batch runs inside a transaction, and an exception before Commit leaves its
            ' changes uncommitted when the Using block disposes it.
            Using xTrans As SqlTransaction = cn.BeginTransaction
                Dim cmd As New SqlCommand(strSql, cn, xTrans)
                With cmd.Parameters
                    .AddWithValue("@EditedBy", modifiedBy)
                    .AddWithValue("@ID", _id)
                    .AddWithValue("@Name", Name)
                    .AddWithValue("@Description", Description)
                    .AddWithValue("@TypeID", TypeID)
                    .AddWithValue("@RawMaterialID", RawMaterialID)
                    .AddWithValue("@Qty", Qty)
                    .AddWithValue("@Length", Length)
                    .AddWithValue("@Width", Width)
                    .AddWithValue("@Thickness", Thickness)
                    .AddWithValue("@RouterProgramCode", RouterProgramCode)
                    .AddWithValue("@Instructions", Instructions)
                    .AddWithValue("@InActive", InActive)
                End With
                ' The scalar from either branch is the row ID. Storing it here is what moves a new
                ' component from Create to Update on its next Save.
                _id = cmd.ExecuteScalar()
                xTrans.Commit()
            End Using
        End Using
    End Sub
#End Region

End Class
