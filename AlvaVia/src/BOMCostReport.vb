' Lets the user pick an active location and an active master kit, then previews a BOM report for
' that pair. On load, two combo boxes are filled with ListItem entries (ID plus name, sorted by
' name) from the Location and MasterKit tables. Both loads use the shared connection MDI.DBConn,
' opening it and then closing it in a Finally block. Printing needs both selections and hands
' their IDs to a ReportProcessQueue, which is then shown as an MDI child.
Imports System.Data.SqlClient

Public Class BOMCostReport
    ''' <summary>
    ''' Load Locations
    ''' </summary>
    Private Sub LoadLocations()
        Dim cm As New SqlCommand
        Try
            ' Clearing first means a repeat call does not add the same entries twice.
            cmbLocation.Items.Clear()
            cm.Connection = MDI.DBConn

            OpenDBConnection()

            cm.CommandText = "SELECT ID,Name FROM Location WHERE InActive=0 ORDER BY Name"
            Dim dr As SqlDataReader = cm.ExecuteReader
            Do While dr.Read = True
                cmbLocation.Items.Add(New ListItem(dr("ID"), dr("Name")))
            Loop
            dr.Close()
        Catch ex As Exception
            ' Any query failure is shown to the user and leaves the list partly filled or empty.
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub


    ''' <summary>
    ''' Load MasterKits
    ''' </summary>
    Private Sub LoadMasterKits()
        Dim cm As New SqlCommand
        Try
            cmbMasterKit.Items.Clear()
            cm.Connection = MDI.DBConn

            OpenDBConnection()

            cm.CommandText = "SELECT ID,Name FROM MasterKit WHERE InActive=0 ORDER BY Name"
            Dim dr As SqlDataReader = cm.ExecuteReader
            Do While dr.Read = True
                cmbMasterKit.Items.Add(New ListItem(dr("ID"), dr("Name")))
            Loop
            dr.Close()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        Finally
            CloseDBConnection()
        End Try
    End Sub


    Private Sub BOMCostReport_Load(sender As Object, e As EventArgs) Handles Me.Load
        LoadLocations()
        ' Each loader opens and closes the connection by itself, so the order between them does
        ' not matter.
        LoadMasterKits()
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Dispose()
    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click

        ' A SelectedIndex of -1 means nothing is chosen, so both combo boxes must have a
        ' selection.
        If cmbLocation.SelectedIndex >= 0 And cmbMasterKit.SelectedIndex >= 0 Then
            Dim ReportProcessQueue As New ReportProcessQueue
            ReportProcessQueue.SetReport_Name("BOMReport")
            ReportProcessQueue.SetReport_Setup(MDI.AlvaViaReportingSetup)
            ReportProcessQueue.SetReport_Preview(True)
            ReportProcessQueue.SetReport_ReturnObjectType(SV_ReportObjectType.Document)
            ' The master kit ID is passed as the report ID, and the location ID is passed on its
            ' own.
            ReportProcessQueue.SetReport_ID(CType(cmbMasterKit.SelectedItem, ListItem).ID.ToString)
            ReportProcessQueue.SetReport_LocationID(CType(cmbLocation.SelectedItem, ListItem).ID.ToString)
            ' The report is processed before the form is attached to the MDI parent and shown.
            ReportProcessQueue.ProcessReport()
            ReportProcessQueue.MdiParent = MDI
            ReportProcessQueue.Show()
        Else
            MessageBox.Show("You must select a Location and Master Kit.", "Cannot Print", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub
End Class
