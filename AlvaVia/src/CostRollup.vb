Imports System.Data.SqlClient

''' <summary>
''' Works out the per-location cost columns from what the screens enter (raw material and
''' operation standard costs, yields, Location.RawMaterialOHPercent, operation minutes and link
''' quantities) in the units GalvaRia's schedule reports multiply them by:
''' raw material and operation OH = standard cost x the location's OH percent, total = standard + OH;
''' a component's material = Component.Qty of raw material allowing for its yield, times the raw
''' material costs; its labor = the minutes of each operation / 60 times the operation costs;
''' an assembly's costs = the sum over its components of link quantity x component cost.
''' </summary>
Public Class CostRollup

    ''' <summary>
    ''' Raw material needed for one component. A yield of 0 counts as 1, as in the schedule material
    ''' report. The new waste factor divides by the yield, the old one adds the waste (1 - yield).
    ''' </summary>
    Private Function MaterialQtySQL() As String
        Dim yieldSQL As String = "(CASE WHEN ISNULL(RawMaterialCost.Yeild,0)=0 THEN 1 ELSE RawMaterialCost.Yeild END)"
        If MDI.AlvaViaReportingSetup.UseNewWasteFactorCalculation Then
            Return "Component.Qty/" & yieldSQL
        Else
            Return "Component.Qty*(2-" & yieldSQL & ")"
        End If
    End Function

    Private Sub RollUp()
        ' Rows for each component and assembly at each active location, so that every one gets
        ' costs to show.
        Using Conn As New SqlConnection(MDI.DBConnectionString)
            Conn.Open()
            Dim cmd As New SqlCommand("INSERT INTO ComponentCost (ComponentID,LocationID,EnteredDate,EnteredBy,EditedDate,EditedBy)
                    SELECT Component.ID,Location.ID,GETDATE(),@EditedBy,GETDATE(),@EditedBy FROM Component,Location
                    WHERE Location.InActive=0 AND NOT EXISTS (SELECT ID FROM ComponentCost WHERE ComponentCost.ComponentID=Component.ID AND ComponentCost.LocationID=Location.ID);
                INSERT INTO AssemblyCost (AssemblyID,LocationID,EnteredDate,EnteredBy,EditedDate,EditedBy)
                    SELECT Assembly.ID,Location.ID,GETDATE(),@EditedBy,GETDATE(),@EditedBy FROM Assembly,Location
                    WHERE Location.InActive=0 AND NOT EXISTS (SELECT ID FROM AssemblyCost WHERE AssemblyCost.AssemblyID=Assembly.ID AND AssemblyCost.LocationID=Location.ID);", Conn)
            cmd.Parameters.AddWithValue("@EditedBy", MDI.CURRENTUSER)
            cmd.ExecuteNonQuery()
        End Using

        ' Each step reads only what the steps before it wrote.
        ExecuteQuery("UPDATE RawMaterialCost SET OHCost=ISNULL(StandardCost,0)*ISNULL((SELECT Location.RawMaterialOHPercent FROM Location WHERE Location.ID=RawMaterialCost.LocationID),0)/100;
            UPDATE RawMaterialCost SET TotalCost=ISNULL(StandardCost,0)+OHCost;
            UPDATE OperationCost SET OHCost=ISNULL(StandardCost,0)*ISNULL((SELECT Location.RawMaterialOHPercent FROM Location WHERE Location.ID=OperationCost.LocationID),0)/100;
            UPDATE OperationCost SET TotalCost=ISNULL(StandardCost,0)+OHCost;")

        Dim materialSQL As String = "(SELECT SUM(" & MaterialQtySQL() & "*ISNULL(RawMaterialCost.{0},0)) FROM Component INNER JOIN RawMaterialCost ON Component.RawMaterialID=RawMaterialCost.RawMaterialID WHERE Component.ID=ComponentCost.ComponentID AND RawMaterialCost.LocationID=ComponentCost.LocationID)"
        Dim laborSQL As String = "(SELECT SUM(ComponentOperationLink.Qty/60*ISNULL(OperationCost.{0},0)) FROM ComponentOperationLink INNER JOIN OperationCost ON ComponentOperationLink.OperationID=OperationCost.OperationID WHERE ComponentOperationLink.ComponentID=ComponentCost.ComponentID AND OperationCost.LocationID=ComponentCost.LocationID)"
        ExecuteQuery("UPDATE ComponentCost SET MaterialCost=ISNULL(" & String.Format(materialSQL, "StandardCost") & ",0)," &
                     "MaterialOHCost=ISNULL(" & String.Format(materialSQL, "OHCost") & ",0)," &
                     "LaborCost=ISNULL(" & String.Format(laborSQL, "StandardCost") & ",0)," &
                     "LaborOHCost=ISNULL(" & String.Format(laborSQL, "OHCost") & ",0);
            UPDATE ComponentCost SET TotalCost=MaterialCost+MaterialOHCost+LaborCost+LaborOHCost;")

        Dim assemblySQL As String = "ISNULL((SELECT SUM(AssemblyComponentLink.Qty*ComponentCost.{0}) FROM AssemblyComponentLink INNER JOIN ComponentCost ON AssemblyComponentLink.ComponentID=ComponentCost.ComponentID WHERE AssemblyComponentLink.AssemblyID=AssemblyCost.AssemblyID AND ComponentCost.LocationID=AssemblyCost.LocationID),0)"
        ExecuteQuery("UPDATE AssemblyCost SET MaterialCost=" & String.Format(assemblySQL, "MaterialCost") & "," &
                     "MaterialOHCost=" & String.Format(assemblySQL, "MaterialOHCost") & "," &
                     "LaborCost=" & String.Format(assemblySQL, "LaborCost") & "," &
                     "LaborOHCost=" & String.Format(assemblySQL, "LaborOHCost") & ";
            UPDATE AssemblyCost SET TotalCost=MaterialCost+MaterialOHCost+LaborCost+LaborOHCost;")
    End Sub

    Private Sub RefreshGridViewCost()
        Dim cmd As New SqlCommand
        Dim Conn As New SqlConnection(MDI.DBConnectionString)
        Try
            Cursor.Current = Cursors.WaitCursor
            cmd.Connection = Conn
            Conn.Open()

            dgCost.Rows.Clear()
            dgCost.ColumnCount = 7
            dgCost.AllowUserToDeleteRows = False
            dgCost.AllowUserToOrderColumns = False
            dgCost.AllowUserToAddRows = False
            dgCost.ReadOnly = True

            dgCost.Columns(0).HeaderText = "Assembly"
            dgCost.Columns(1).HeaderText = "Location"
            dgCost.Columns(2).HeaderText = "Material Cost"
            dgCost.Columns(3).HeaderText = "Material OH"
            dgCost.Columns(4).HeaderText = "Labor Cost"
            dgCost.Columns(5).HeaderText = "Labor OH"
            dgCost.Columns(6).HeaderText = "Total Cost"
            For i = 2 To 6
                dgCost.Columns(i).DefaultCellStyle.Format = "N4"
                dgCost.Columns(i).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Next

            dgCost.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            cmd.CommandText = "SELECT Assembly.Name AS AssemblyName,Location.Name AS LocationName,ISNULL(AssemblyCost.MaterialCost,0) AS MaterialCost,ISNULL(AssemblyCost.MaterialOHCost,0) AS MaterialOHCost,ISNULL(AssemblyCost.LaborCost,0) AS LaborCost,ISNULL(AssemblyCost.LaborOHCost,0) AS LaborOHCost,ISNULL(AssemblyCost.TotalCost,0) AS TotalCost
                    FROM AssemblyCost LEFT JOIN Assembly ON AssemblyCost.AssemblyID=Assembly.ID LEFT JOIN Location ON AssemblyCost.LocationID=Location.ID
                    ORDER BY Assembly.Name,Location.Name"
            Dim dr As SqlDataReader = cmd.ExecuteReader
            While dr.Read = True
                dgCost.Rows.Add(dr("AssemblyName"), dr("LocationName"), dr("MaterialCost"), dr("MaterialOHCost"), dr("LaborCost"), dr("LaborOHCost"), dr("TotalCost"))
            End While
            dgCost.AutoResizeColumns()
            dr.Close()
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            Conn.Close()
        End Try
    End Sub

    Private Sub CostRollup_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Left = 0
        Me.Top = 0
        ExtendedMethods.DoubleBuffered(dgCost, True)
        RefreshGridViewCost()
    End Sub

    Private Sub btnRollUp_Click(sender As Object, e As EventArgs) Handles btnRollUp.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            RollUp()
            RefreshGridViewCost()
        Catch ex As Exception
            Me.HandleException("Error rolling up costs.", ex)
        Finally
            Cursor.Current = Cursors.Default
        End Try
    End Sub

    Private Sub btnExport_Click(sender As Object, e As EventArgs) Handles btnExport.Click
        ExportGridToCSV(dgCost)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub
End Class
