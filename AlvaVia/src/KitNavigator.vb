Imports System.Data.SqlClient

''' <summary>
''' Browses master kits, the assemblies of the kit selected and the components of the assembly
''' selected. A double click opens the row in its entry screen.
''' </summary>
Public Class KitNavigator
    ''' <summary>
    ''' The grid Export writes: the one last clicked.
    ''' </summary>
    Private _ExportGrid As DataGridView

    ''' <summary>
    ''' Fills a read-only grid from the query, one column per field, with the first field (the
    ''' ID the double click opens) hidden.
    ''' </summary>
    Private Sub FillGrid(grid As DataGridView, cmd As SqlCommand)
        ' FillGrid opens a new connection of its own from MDI.DBConnectionString rather than the
        ' shared MDI.DBConn, and the Finally block closes it even when the query or reading fails.
        Dim Conn As New SqlConnection(MDI.DBConnectionString)
        Try
            Cursor.Current = Cursors.WaitCursor
            cmd.Connection = Conn
            Conn.Open()

            ' The rows are cleared before the query runs, so a query that fails leaves the grid
            ' empty rather than showing the previous parent's rows.
            grid.Rows.Clear()
            grid.AllowUserToDeleteRows = False
            grid.AllowUserToOrderColumns = False
            grid.AllowUserToAddRows = False
            grid.ReadOnly = True
            grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            grid.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            Dim dr As SqlDataReader = cmd.ExecuteReader
            ' Setting ColumnCount from the reader rebuilds the columns to fit whatever query is
            ' passed in, which lets all three grids share this routine; the headers come from the
            ' SQL aliases, such as [Master Kit].
            grid.ColumnCount = dr.FieldCount
            For i = 0 To dr.FieldCount - 1
                grid.Columns(i).HeaderText = dr.GetName(i)
            Next
            ' Column 0 is the ID that each query selects first. It stays in the row so the click
            ' handlers can read it from Cells(0), but the user does not see it.
            grid.Columns(0).Visible = False
            While dr.Read = True
                ' The array has one slot per field. GetValues fills the slots in field order, and
                ' Rows.Add places them in the matching columns.
                Dim values(dr.FieldCount - 1) As Object
                dr.GetValues(values)
                grid.Rows.Add(values)
            End While
            grid.AutoResizeColumns()
            dr.Close()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            Conn.Close()
        End Try
    End Sub

    Private Sub RefreshGridViewMasterKit()
        ' With '%' on both sides, the search text can match anywhere in the name, and an empty
        ' search box matches every kit. For example, the text "bolt" matches a kit named "Anchor
        ' Bolt Kit".
        Dim cmd As New SqlCommand("SELECT MasterKit.ID,MasterKit.Name AS [Master Kit],MasterKit.Description,KitType.Name AS [Kit Type],MasterKit.LoadTicketQty AS [Load Ticket Qty],MasterKit.InActive AS [Inactive]
                FROM MasterKit LEFT JOIN KitType ON MasterKit.KitTypeID=KitType.ID
                WHERE MasterKit.Name LIKE '%' + @Search + '%'
                ORDER BY MasterKit.Name")
        cmd.Parameters.AddWithValue("@Search", txtSearch.Text)
        FillGrid(dgMasterKit, cmd)
        ' The assembly and component grids are emptied because they belonged to the kit that was
        ' selected before.
        dgAssembly.Rows.Clear()
        dgComponent.Rows.Clear()
    End Sub

    Private Sub RefreshGridViewAssembly(ByVal MasterKitID As Long)
        Dim cmd As New SqlCommand("SELECT Assembly.ID,Assembly.Name AS Assembly,Assembly.Description,MasterKitAssemblyLink.Qty AS Quantity,Assembly.MakeByDefault AS [Make By Default]
                FROM MasterKitAssemblyLink LEFT JOIN Assembly ON MasterKitAssemblyLink.AssemblyID=Assembly.ID
                WHERE MasterKitAssemblyLink.MasterKitID=@MasterKitID
                ORDER BY Assembly.Name")
        cmd.Parameters.Add(New SqlParameter("@MasterKitID", SqlDbType.BigInt)).Value = MasterKitID
        FillGrid(dgAssembly, cmd)
        ' The component grid is emptied because it showed the components of the previously
        ' selected assembly.
        dgComponent.Rows.Clear()
    End Sub

    Private Sub RefreshGridViewComponent(ByVal AssemblyID As Long)
        ' ISNULL turns a missing raw material into empty text. The LEFT JOINs keep link rows even
        ' when their component or raw material row is missing.
        Dim cmd As New SqlCommand("SELECT Component.ID,Component.Name AS Component,Component.Description,AssemblyComponentLink.Qty AS Quantity,ISNULL(RawMaterial.Name,'') AS [Raw Material],Component.Qty AS [Raw Material Qty]
                FROM AssemblyComponentLink LEFT JOIN Component ON AssemblyComponentLink.ComponentID=Component.ID LEFT JOIN RawMaterial ON Component.RawMaterialID=RawMaterial.ID
                WHERE AssemblyComponentLink.AssemblyID=@AssemblyID
                ORDER BY Component.Name")
        cmd.Parameters.Add(New SqlParameter("@AssemblyID", SqlDbType.BigInt)).Value = AssemblyID
        FillGrid(dgComponent, cmd)
    End Sub

    Private Sub KitNavigator_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Left = 0
        Me.Top = 0
        ExtendedMethods.DoubleBuffered(dgMasterKit, True)
        ExtendedMethods.DoubleBuffered(dgAssembly, True)
        ExtendedMethods.DoubleBuffered(dgComponent, True)
        ' Export writes the master kit grid until the user clicks one of the other grids.
        _ExportGrid = dgMasterKit
        RefreshGridViewMasterKit()
    End Sub

    Private Sub btnSearch_Click(sender As Object, e As EventArgs) Handles btnSearch.Click
        RefreshGridViewMasterKit()
    End Sub

    Private Sub dgMasterKit_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgMasterKit.CellClick
        _ExportGrid = dgMasterKit
        ' A RowIndex of -1 means the header row was clicked. In that case only the export grid
        ' changes, and no assemblies are loaded.
        If e.RowIndex >= 0 Then RefreshGridViewAssembly(dgMasterKit.Rows(e.RowIndex).Cells(0).Value)
    End Sub

    Private Sub dgAssembly_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgAssembly.CellClick
        _ExportGrid = dgAssembly
        If e.RowIndex >= 0 Then RefreshGridViewComponent(dgAssembly.Rows(e.RowIndex).Cells(0).Value)
    End Sub

    Private Sub dgComponent_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgComponent.CellClick
        _ExportGrid = dgComponent
    End Sub

    Private Sub dgMasterKit_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgMasterKit.CellDoubleClick
        If e.RowIndex < 0 Then Return
        ' Each entry screen is a default form instance. Setting its parent, showing it, restoring
        ' it and bringing it to the front makes it visible even when it is already open and
        ' minimized, and then LoadById fills it with the clicked row.
        MasterKitEntryEdit.MdiParent = MDI
        MasterKitEntryEdit.Show()
        MasterKitEntryEdit.WindowState = FormWindowState.Normal
        MasterKitEntryEdit.BringToFront()
        MasterKitEntryEdit.LoadById(dgMasterKit.Rows(e.RowIndex).Cells(0).Value)
    End Sub

    Private Sub dgAssembly_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgAssembly.CellDoubleClick
        If e.RowIndex < 0 Then Return
        AssemblyEntryEdit.MdiParent = MDI
        AssemblyEntryEdit.Show()
        AssemblyEntryEdit.WindowState = FormWindowState.Normal
        AssemblyEntryEdit.BringToFront()
        AssemblyEntryEdit.LoadById(dgAssembly.Rows(e.RowIndex).Cells(0).Value)
    End Sub

    Private Sub dgComponent_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgComponent.CellDoubleClick
        If e.RowIndex < 0 Then Return
        ComponentEntryEdit.MdiParent = MDI
        ComponentEntryEdit.Show()
        ComponentEntryEdit.WindowState = FormWindowState.Normal
        ComponentEntryEdit.BringToFront()
        ComponentEntryEdit.LoadById(dgComponent.Rows(e.RowIndex).Cells(0).Value)
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        ExportGridToCSV(_ExportGrid)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub
End Class
