Imports System.Data.SqlClient

Public Class MasterKitEntryEdit
    ''' <summary>
    ''' _MasterKit is the kit being edited. Document attachments are also written straight into it.
    ''' </summary>
    Private _MasterKit As New MasterKit
    Private _monitor As New SaveMonitor(Me, Nothing)

    ''' <summary>
    ''' LoadItems fills the kit picker through the shared MDI.DBConn. It lists every kit, inactive
    ''' ones included.
    ''' </summary>
    Private Sub LoadItems()
        Dim cmd As New SqlCommand
        Try
            cmbItem.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM MasterKit ORDER BY Name"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read()
                cmbItem.Items.Add(New ListItem(dr("ID"), dr("Name")))
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    Private Sub btnExit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNew.Click
        ClearForm()
        _MasterKit = New MasterKit
        ' Setting the index to -1 raises SelectedIndexChanged, which clears the form again and
        ' then exits.
        cmbItem.SelectedIndex = -1
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' The assembly entry fields and the assembly grid are cleared too, because they belong to the
    ''' kit that was loaded.
    ''' </summary>
    Private Sub ClearForm()
        txtID.Text = ""
        txtName.Text = ""
        txtDescription.Text = ""
        cmbKitType.SelectedIndex = -1
        txtLoadTicketQty.Text = ""
        txtNotes.Text = ""
        chkInActive.Checked = False
        txtEntered.Text = ""
        txtEdited.Text = ""
        txtDocName.Text = ""
        ClearAssembly()
        dgAssembly.Rows.Clear()
    End Sub

    Private Function _Validate() As Boolean
        Validator.Clear()
        If txtName.Text.Length = 0 Then Validator.SetError(txtName, "required")
        btnSave.Enabled = Not Validator.HasErrors
        Return Not Validator.HasErrors
    End Function

    ''' <summary>
    ''' KitTypeID is overwritten only when a type is selected, so an empty combo keeps the kit's
    ''' previous type. The document fields are not read from the form; _AttachDocument sets them on
    ''' the object directly.
    ''' </summary>
    Private Sub _GetUserEdits()
        If _MasterKit Is Nothing Then _MasterKit = New MasterKit
        With _MasterKit
            .Name = txtName.Text
            .Description = txtDescription.Text
            If cmbKitType.SelectedIndex >= 0 Then .KitTypeID = CType(cmbKitType.SelectedItem, ListItem).ID
            .LoadTicketQty = GetValue(txtLoadTicketQty.Text)
            .Notes = txtNotes.Text
            .InActive = chkInActive.Checked
        End With
    End Sub

    ''' <summary>
    ''' Replacing the object drops any attachment that has not been saved yet.
    ''' </summary>
    Public Sub LoadById(ByVal ID As Integer)
        _MasterKit = New MasterKit(ID)
        _FillData()
    End Sub

    Private Sub _FillData()
        With _MasterKit
            txtID.Text = .id
            txtName.Text = .Name
            txtDescription.Text = .Description
            ' The selection is reset first, so the combo shows only what LoadItemInCombo selects
            ' for this kit.
            cmbKitType.SelectedIndex = -1
            LoadItemInCombo(cmbKitType, .KitTypeID, False)
            txtLoadTicketQty.Text = .LoadTicketQty
            txtNotes.Text = .Notes
            chkInActive.Checked = .InActive
            txtEntered.Text = .enteredBy & " - " & .enteredDate
            txtEdited.Text = .editedBy & " - " & .editedDate
        End With
        ' A kit with no document has a DocName of Nothing, which shows as an empty box.
        txtDocName.Text = _MasterKit.DocName
        ' The grid is refreshed after txtID is filled, because RefreshGridViewAssembly reads the
        ' kit ID from that box.
        RefreshGridViewAssembly()
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
        If Not _Validate() Then Exit Sub
        Try
            _GetUserEdits()
            If _MasterKit.NameOK Then
                _MasterKit.Save(MDI.CURRENTUSER)
                _monitor.SignalSave(btnSave)
                LoadItems()
                ' Reloading after the save puts a new kit's ID into txtID, and the assembly
                ' section needs that ID before links can be added.
                LoadById(_MasterKit.id)
            Else
                MessageBox.Show("This name is already in use.", "Cannot Save", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            End If
        Catch ex As Exception
            Me.HandleException("Error saving Master Kit.", ex)
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        Using f As New YesNoPrompt()
            f.ShowDialog("Confirm Deletion", "Are you sure you want to delete this Item?", Nothing)
            If Not f.choice Then Exit Sub
        End Using

        If txtID.Text <> "" Then
            ' Delete returns False when schedule items use the kit, and in that case the form
            ' keeps the kit.
            If Not MasterKit.Delete(CInt(txtID.Text)) Then
                MessageBox.Show("This Item cannot be deleted because it is used by one or more Schedules.", "Cannot Delete", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Else
                ClearForm()
                _MasterKit = New MasterKit
                LoadItems()
            End If
        End If
    End Sub

    Private Sub FormEntryEdit_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Me.Left = 0
        Me.Top = 0
        ' The three lists are loaded before any kit is shown, because _FillData and the grid click
        ' select entries in cmbKitType and cmbAssembly.
        LoadItems()
        LoadKitTypes()
        LoadAssemblies()
        UpdatePerPermissions(User.current.GeneratePermissionFunc)
    End Sub

    Public Sub UpdatePerPermissions(ByVal permFunc As Func(Of String, Boolean))
        btnDelete.Enabled = permFunc("Master Kit Delete")
        ' Deleting a kit and removing one of its assembly links both depend on the same
        ' permission.
        btnDeleteAssembly.Enabled = permFunc("Master Kit Delete")
    End Sub

    Private Sub cmbItem_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cmbItem.SelectedIndexChanged
        ClearForm()
        If cmbItem.SelectedIndex < 0 Then Exit Sub
        If CType(cmbItem.SelectedItem, ListItem).ID.ToString <> "" Then
            LoadById(CInt(CType(cmbItem.SelectedItem, ListItem).ID.ToString))
        End If
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles txtName.TextChanged
        Validator.SetError(txtName, If(txtName.Text.Length <> 0, Nothing, "required"))
        btnSave.Enabled = Not Validator.HasErrors
    End Sub

    Private Sub LoadKitTypes()
        Dim cmd As New SqlCommand
        Try
            cmbKitType.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM KitType ORDER BY Name"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read()
                cmbKitType.Items.Add(New ListItem(dr("ID"), dr("Name")))
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    ''' <summary>
    ''' Only active assemblies are offered for new links. The grid query has no such filter, so
    ''' existing links to inactive assemblies still appear in the grid.
    ''' </summary>
    Private Sub LoadAssemblies()
        Dim cmd As New SqlCommand
        Try
            cmbAssembly.Items.Clear()
            cmd.Connection = MDI.DBConn
            OpenDBConnection()
            cmd.CommandText = "SELECT ID,Name FROM Assembly WHERE InActive=0 ORDER BY Name"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read()
                cmbAssembly.Items.Add(New ListItem(dr("ID"), dr("Name")))
            End While
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub

    Private Sub btnAttachDoc_Click(sender As Object, e As EventArgs) Handles btnAttachDoc.Click
        Using dlg As New OpenFileDialog
            ' The filter limits the dialog to PDF files, which is what btnViewDoc passes to
            ' PdfViewer.
            dlg.Filter = "PDF Files (*.pdf)|*.pdf"
            If dlg.ShowDialog(Me) <> DialogResult.OK Then Exit Sub
            _AttachDocument(dlg.FileName)
        End Using
    End Sub

    ' The document goes into the kit being edited and is stored with it on Save.
    Private Sub _AttachDocument(fileName As String)
        With _MasterKit
            ' The whole file is read into memory. DocSize is its length in bytes, so a
            ' 250,000-byte file gives 250000, and DocType keeps the dot, as in ".pdf".
            .DocData = IO.File.ReadAllBytes(fileName)
            .DocName = IO.Path.GetFileName(fileName)
            .DocSize = .DocData.Length
            .DocType = IO.Path.GetExtension(fileName)
            txtDocName.Text = .DocName
        End With
    End Sub

    Private Sub btnViewDoc_Click(sender As Object, e As EventArgs) Handles btnViewDoc.Click
        ' Viewing reads from _MasterKit, so a document that is attached but not yet saved can be
        ' viewed too.
        If _MasterKit.DocData Is Nothing Then Exit Sub
        PdfViewer.MdiParent = Me.MdiParent
        PdfViewer.Show()
        PdfViewer.LoadDocument(_MasterKit.DocName, _MasterKit.DocData)
    End Sub

    Private Sub ClearAssembly()
        cmbAssembly.SelectedIndex = -1
        txtAssemblyQty.Text = ""
        txtAssemblyLinkID.Text = ""
    End Sub

    ''' <summary>
    ''' RefreshGridViewAssembly builds six columns in a fixed order: the hidden link ID, the hidden
    ''' assembly ID, name, quantity, entered and edited. dgAssembly_CellClick reads cells 0, 1 and 3
    ''' by position, so that order must stay.
    ''' </summary>
    Private Sub RefreshGridViewAssembly()
        Dim sql As String
        Dim cmd As New SqlCommand
        Dim Conn As SqlConnection
        Conn = New SqlConnection(MDI.DBConnectionString)
        Try
            Cursor.Current = Cursors.WaitCursor
            cmd.Connection = Conn
            Conn.Open()

            dgAssembly.Rows.Clear()
            dgAssembly.ColumnCount = 6
            dgAssembly.AllowUserToDeleteRows = False
            dgAssembly.AllowUserToOrderColumns = False
            dgAssembly.AllowUserToAddRows = False

            dgAssembly.Columns(0).HeaderText = "ID"
            dgAssembly.Columns(0).SortMode = DataGridViewColumnSortMode.Automatic
            dgAssembly.Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgAssembly.Columns(0).Visible = False

            dgAssembly.Columns(1).HeaderText = "Assembly ID"
            dgAssembly.Columns(1).SortMode = DataGridViewColumnSortMode.Automatic
            dgAssembly.Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgAssembly.Columns(1).Visible = False

            dgAssembly.Columns(2).HeaderText = "Assembly"
            dgAssembly.Columns(2).SortMode = DataGridViewColumnSortMode.Automatic
            dgAssembly.Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            dgAssembly.Columns(2).ReadOnly = True

            dgAssembly.Columns(3).HeaderText = "Quantity"
            dgAssembly.Columns(3).SortMode = DataGridViewColumnSortMode.Automatic
            dgAssembly.Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgAssembly.Columns(3).ReadOnly = True
            ' The N3 format shows three decimals, so a quantity of 2.5 appears as "2.500".
            dgAssembly.Columns(3).DefaultCellStyle.Format = "N3"

            dgAssembly.Columns(4).HeaderText = "Entered"
            dgAssembly.Columns(4).SortMode = DataGridViewColumnSortMode.Automatic
            dgAssembly.Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgAssembly.Columns(4).ReadOnly = True

            dgAssembly.Columns(5).HeaderText = "Edited"
            dgAssembly.Columns(5).SortMode = DataGridViewColumnSortMode.Automatic
            dgAssembly.Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgAssembly.Columns(5).ReadOnly = True

            dgAssembly.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            dgAssembly.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells
            dgAssembly.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            ' The LEFT JOIN keeps link rows whose assembly no longer exists; such rows show an
            ' empty name.
            sql = "SELECT MasterKitAssemblyLink.ID,Assembly.ID AS ChildID,Assembly.Name AS ChildName,MasterKitAssemblyLink.Qty,MasterKitAssemblyLink.EnteredBy,MasterKitAssemblyLink.EnteredDate,MasterKitAssemblyLink.EditedBy,MasterKitAssemblyLink.EditedDate FROM MasterKitAssemblyLink LEFT JOIN Assembly ON MasterKitAssemblyLink.AssemblyID=Assembly.ID WHERE MasterKitAssemblyLink.MasterKitID=@MasterKitID ORDER BY Assembly.Name"

            cmd.CommandText = sql
            ' The kit ID is taken from the text of txtID, so the box must hold a saved kit's ID.
            cmd.Parameters.Add(New SqlParameter("@MasterKitID", SqlDbType.BigInt)).Value = txtID.Text
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                ' Rows.Add returns the index of the new row, and the cells of that row are then
                ' filled one by one.
                Dim i As Long = dgAssembly.Rows.Add()
                dgAssembly.Rows.Item(i).Cells(0).Value = dr.Item("ID")
                dgAssembly.Rows.Item(i).Cells(1).Value = dr.Item("ChildID")
                dgAssembly.Rows.Item(i).Cells(2).Value = dr.Item("ChildName")
                dgAssembly.Rows.Item(i).Cells(3).Value = dr.Item("Qty")
                dgAssembly.Rows.Item(i).Cells(4).Value = dr.Item("EnteredBy") & " - " & dr.Item("EnteredDate")
                dgAssembly.Rows.Item(i).Cells(5).Value = dr.Item("EditedBy") & " - " & dr.Item("EditedDate")
            End While
            dgAssembly.AutoResizeColumns()
            dr.Close()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            Conn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Clicking a row loads that link into the entry fields so it can be edited and saved again.
    ''' Clicking the header clears the fields instead.
    ''' </summary>
    Private Sub dgAssembly_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgAssembly.CellClick
        If e.RowIndex >= 0 Then
            Dim selectedRow As DataGridViewRow = dgAssembly.Rows(e.RowIndex)
            txtAssemblyLinkID.Text = selectedRow.Cells(0).Value
            cmbAssembly.SelectedIndex = -1
            LoadItemInCombo(cmbAssembly, selectedRow.Cells(1).Value, True)
            ' The quantity is shown with three decimals, in the same way as the grid column.
            txtAssemblyQty.Text = Format(selectedRow.Cells(3).Value, "0.000")
        Else
            ClearAssembly()
        End If
    End Sub

    Private Sub btnSaveAssembly_Click(sender As Object, e As EventArgs) Handles btnSaveAssembly.Click
        Try
            ' A link is saved only when an assembly, a quantity and a saved kit ID are all
            ' present. If any of them is missing, the click does nothing.
            If cmbAssembly.Text <> "" And txtAssemblyQty.Text <> "" And txtID.Text <> "" Then
                Using Conn As New SqlConnection(MDI.DBConnectionString)
                    Conn.Open()
                    Dim cmd As New SqlCommand("", Conn)
                    Dim sql As String

                    ' Leaving out the link's own ID lets an existing link be saved with the same
                    ' assembly. Any other link that already pairs this kit with this assembly
                    ' blocks the save.
                    sql = "SELECT ISNULL(COUNT(ID),0) FROM MasterKitAssemblyLink WHERE MasterKitID=@MasterKitID AND AssemblyID=@AssemblyID AND ID<>@ID"
                    cmd.Parameters.AddWithValue("AssemblyID", CType(cmbAssembly.SelectedItem, ListItem).ID.ToString)
                    cmd.Parameters.AddWithValue("MasterKitID", txtID.Text)
                    cmd.Parameters.AddWithValue("ID", GetValue(txtAssemblyLinkID.Text))

                    cmd.CommandText = sql
                    Dim ii As Double = GetValue(cmd.ExecuteScalar)
                    If ii > 0 Then
                        MsgBox("This Assembly already exists for this Master Kit.", MsgBoxStyle.OkOnly, "Already Exists")
                    Else
                        ' The same upsert pattern as MasterKit._Save is used here. It reuses the
                        ' AssemblyID, MasterKitID and ID parameters added for the duplicate check,
                        ' plus Qty and EditedBy. A new link matches no row, so the INSERT runs.
                        sql = "UPDATE MasterKitAssemblyLink SET AssemblyID=@AssemblyID,Qty=@Qty,EditedDate=GETDATE(),EditedBy=@EditedBy WHERE ID=@ID;
                            IF @@ROWCOUNT > 0 BEGIN
                                SELECT @ID;
                            END
                            ELSE BEGIN
                                INSERT INTO MasterKitAssemblyLink (MasterKitID,AssemblyID,Qty,EnteredDate,EnteredBy,EditedDate,EditedBy) VALUES(@MasterKitID,@AssemblyID,@Qty,GETDATE(),@EditedBy,GETDATE(),@EditedBy);
                                SELECT @@IDENTITY;
                            END"
                        cmd.Parameters.AddWithValue("Qty", GetValue(txtAssemblyQty.Text))
                        cmd.Parameters.AddWithValue("EditedBy", MDI.CURRENTUSER)

                        cmd.CommandText = sql
                        cmd.ExecuteNonQuery()
                    End If
                End Using
                ' This runs after a duplicate message as well, so the entry fields are cleared and
                ' the grid reloaded either way.
                ClearAssembly()
                RefreshGridViewAssembly()
            End If
        Catch ex As Exception
            Me.HandleException("Error saving Master Kit Assembly.", ex)
        End Try
    End Sub

    Private Sub btnDeleteAssembly_Click(sender As Object, e As EventArgs) Handles btnDeleteAssembly.Click
        Try
            ' Only the selected link row is removed, with no confirmation prompt. When no link is
            ' selected, the click just clears the fields and refreshes the grid.
            If txtAssemblyLinkID.Text <> "" Then
                Using Conn As New SqlConnection(MDI.DBConnectionString)
                    Conn.Open()
                    Dim cmd As New SqlCommand("DELETE FROM MasterKitAssemblyLink WHERE ID=@ID", Conn)
                    cmd.Parameters.AddWithValue("ID", GetValue(txtAssemblyLinkID.Text))
                    cmd.ExecuteNonQuery()
                End Using
            End If
            ClearAssembly()
            RefreshGridViewAssembly()
        Catch ex As Exception
            Me.HandleException("Error deleting Master Kit Assembly.", ex)
        End Try
    End Sub

    Private Sub btnNewAssembly_Click(sender As Object, e As EventArgs) Handles btnNewAssembly.Click
        ClearAssembly()
    End Sub

End Class
