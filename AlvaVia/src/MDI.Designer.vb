<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MDI
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDI))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.optCompanySetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.optWorkstationSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.SwitchUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SchedulingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.optScheduleNavigator = New System.Windows.Forms.ToolStripMenuItem()
        Me.optScheduleEntryEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.optPartNavigator = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdministrativeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.optAssemblyEntryEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.optComponentEntryEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.optComponentTypeEntryEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.optAdmin_CostRollUp = New System.Windows.Forms.ToolStripMenuItem()
        Me.optDateBlockEntryEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.optLocationEntryEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.optMasterKitEntryEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.optMasterKitTypeEntryEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.optOperationEntryEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.optRawMaterialEntryEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.optAdmin_ScheduleDayEntryEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.optAdmin_ScheduleLineEntryEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.optUOMEntryEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.optUserEntryEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.optVendorEntryEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AdministrativeToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.optReportBOM = New System.Windows.Forms.ToolStripMenuItem()
        Me.optReportComponentListing = New System.Windows.Forms.ToolStripMenuItem()
        Me.optReportMasterKitListing = New System.Windows.Forms.ToolStripMenuItem()
        Me.optReportOperationListing = New System.Windows.Forms.ToolStripMenuItem()
        Me.optReportRawMaterialListing = New System.Windows.Forms.ToolStripMenuItem()
        Me.optReportVendorListing = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.UpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DevToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ADTestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.tmrCheckDate = New System.Windows.Forms.Timer(Me.components)
        Me.optReportComponentListingWithOperations = New System.Windows.Forms.ToolStripMenuItem()
        Me.optReportEmployeePunchDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.SchedulingToolStripMenuItem, Me.AdministrativeToolStripMenuItem, Me.ReportsToolStripMenuItem, Me.HelpMenu, Me.DevToolStripMenuItem})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(891, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.optCompanySetup, Me.optWorkstationSetup, Me.SwitchUserToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "File"
        '
        'optCompanySetup
        '
        Me.optCompanySetup.Name = "optCompanySetup"
        Me.optCompanySetup.Size = New System.Drawing.Size(171, 22)
        Me.optCompanySetup.Text = "Company Setup"
        '
        'optWorkstationSetup
        '
        Me.optWorkstationSetup.Name = "optWorkstationSetup"
        Me.optWorkstationSetup.Size = New System.Drawing.Size(171, 22)
        Me.optWorkstationSetup.Text = "Workstation Setup"
        '
        'SwitchUserToolStripMenuItem
        '
        Me.SwitchUserToolStripMenuItem.Name = "SwitchUserToolStripMenuItem"
        Me.SwitchUserToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.SwitchUserToolStripMenuItem.Text = "Switch User"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(171, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'SchedulingToolStripMenuItem
        '
        Me.SchedulingToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.optScheduleNavigator, Me.optScheduleEntryEdit, Me.optPartNavigator})
        Me.SchedulingToolStripMenuItem.Name = "SchedulingToolStripMenuItem"
        Me.SchedulingToolStripMenuItem.Size = New System.Drawing.Size(78, 20)
        Me.SchedulingToolStripMenuItem.Text = "Scheduling"
        '
        'optScheduleNavigator
        '
        Me.optScheduleNavigator.Name = "optScheduleNavigator"
        Me.optScheduleNavigator.Size = New System.Drawing.Size(177, 22)
        Me.optScheduleNavigator.Text = "Schedule Navigator"
        '
        'optScheduleEntryEdit
        '
        Me.optScheduleEntryEdit.Name = "optScheduleEntryEdit"
        Me.optScheduleEntryEdit.Size = New System.Drawing.Size(177, 22)
        Me.optScheduleEntryEdit.Text = "Schedule Entry/Edit"
        '
        'optPartNavigator
        '
        Me.optPartNavigator.Name = "optPartNavigator"
        Me.optPartNavigator.Size = New System.Drawing.Size(177, 22)
        Me.optPartNavigator.Text = "Part Navigator"
        '
        'AdministrativeToolStripMenuItem
        '
        Me.AdministrativeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.optAssemblyEntryEdit, Me.optComponentEntryEdit, Me.optComponentTypeEntryEdit, Me.optAdmin_CostRollUp, Me.optDateBlockEntryEdit, Me.optLocationEntryEdit, Me.optMasterKitEntryEdit, Me.optMasterKitTypeEntryEdit, Me.optOperationEntryEdit, Me.optRawMaterialEntryEdit, Me.optAdmin_ScheduleDayEntryEdit, Me.optAdmin_ScheduleLineEntryEdit, Me.optUOMEntryEdit, Me.optUserEntryEdit, Me.optVendorEntryEdit})
        Me.AdministrativeToolStripMenuItem.Name = "AdministrativeToolStripMenuItem"
        Me.AdministrativeToolStripMenuItem.Size = New System.Drawing.Size(96, 20)
        Me.AdministrativeToolStripMenuItem.Text = "Administrative"
        '
        'optAssemblyEntryEdit
        '
        Me.optAssemblyEntryEdit.Name = "optAssemblyEntryEdit"
        Me.optAssemblyEntryEdit.Size = New System.Drawing.Size(220, 22)
        Me.optAssemblyEntryEdit.Text = "Assembly Entry/Edit"
        '
        'optComponentEntryEdit
        '
        Me.optComponentEntryEdit.Name = "optComponentEntryEdit"
        Me.optComponentEntryEdit.Size = New System.Drawing.Size(220, 22)
        Me.optComponentEntryEdit.Text = "Component Entry/Edit"
        '
        'optComponentTypeEntryEdit
        '
        Me.optComponentTypeEntryEdit.Name = "optComponentTypeEntryEdit"
        Me.optComponentTypeEntryEdit.Size = New System.Drawing.Size(220, 22)
        Me.optComponentTypeEntryEdit.Text = "Component Type Entry/Edit"
        '
        'optAdmin_CostRollUp
        '
        Me.optAdmin_CostRollUp.Name = "optAdmin_CostRollUp"
        Me.optAdmin_CostRollUp.Size = New System.Drawing.Size(220, 22)
        Me.optAdmin_CostRollUp.Text = "Cost Roll Up"
        '
        'optDateBlockEntryEdit
        '
        Me.optDateBlockEntryEdit.Name = "optDateBlockEntryEdit"
        Me.optDateBlockEntryEdit.Size = New System.Drawing.Size(220, 22)
        Me.optDateBlockEntryEdit.Text = "Date Block Entry/Edit"
        '
        'optLocationEntryEdit
        '
        Me.optLocationEntryEdit.Name = "optLocationEntryEdit"
        Me.optLocationEntryEdit.Size = New System.Drawing.Size(220, 22)
        Me.optLocationEntryEdit.Text = "Location Entry/Edit"
        '
        'optMasterKitEntryEdit
        '
        Me.optMasterKitEntryEdit.Name = "optMasterKitEntryEdit"
        Me.optMasterKitEntryEdit.Size = New System.Drawing.Size(220, 22)
        Me.optMasterKitEntryEdit.Text = "Master Kit Entry/Edit"
        '
        'optMasterKitTypeEntryEdit
        '
        Me.optMasterKitTypeEntryEdit.Name = "optMasterKitTypeEntryEdit"
        Me.optMasterKitTypeEntryEdit.Size = New System.Drawing.Size(220, 22)
        Me.optMasterKitTypeEntryEdit.Text = "Master Kit Type Entry/Edit"
        '
        'optOperationEntryEdit
        '
        Me.optOperationEntryEdit.Name = "optOperationEntryEdit"
        Me.optOperationEntryEdit.Size = New System.Drawing.Size(220, 22)
        Me.optOperationEntryEdit.Text = "Operation Entry/Edit"
        '
        'optRawMaterialEntryEdit
        '
        Me.optRawMaterialEntryEdit.Name = "optRawMaterialEntryEdit"
        Me.optRawMaterialEntryEdit.Size = New System.Drawing.Size(220, 22)
        Me.optRawMaterialEntryEdit.Text = "Raw Material Entry/Edit"
        '
        'optAdmin_ScheduleDayEntryEdit
        '
        Me.optAdmin_ScheduleDayEntryEdit.Name = "optAdmin_ScheduleDayEntryEdit"
        Me.optAdmin_ScheduleDayEntryEdit.Size = New System.Drawing.Size(220, 22)
        Me.optAdmin_ScheduleDayEntryEdit.Text = "Schedule Day Entry/Edit"
        '
        'optAdmin_ScheduleLineEntryEdit
        '
        Me.optAdmin_ScheduleLineEntryEdit.Name = "optAdmin_ScheduleLineEntryEdit"
        Me.optAdmin_ScheduleLineEntryEdit.Size = New System.Drawing.Size(220, 22)
        Me.optAdmin_ScheduleLineEntryEdit.Text = "Schedule Line Entry/Edit"
        '
        'optUOMEntryEdit
        '
        Me.optUOMEntryEdit.Name = "optUOMEntryEdit"
        Me.optUOMEntryEdit.Size = New System.Drawing.Size(220, 22)
        Me.optUOMEntryEdit.Text = "UOM Entry/Edit"
        '
        'optUserEntryEdit
        '
        Me.optUserEntryEdit.Name = "optUserEntryEdit"
        Me.optUserEntryEdit.Size = New System.Drawing.Size(220, 22)
        Me.optUserEntryEdit.Text = "User Entry/Edit"
        '
        'optVendorEntryEdit
        '
        Me.optVendorEntryEdit.Name = "optVendorEntryEdit"
        Me.optVendorEntryEdit.Size = New System.Drawing.Size(220, 22)
        Me.optVendorEntryEdit.Text = "Vendor Entry/Edit"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AdministrativeToolStripMenuItem1, Me.optReportEmployeePunchDetail})
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(59, 20)
        Me.ReportsToolStripMenuItem.Text = "Reports"
        '
        'AdministrativeToolStripMenuItem1
        '
        Me.AdministrativeToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.optReportBOM, Me.optReportComponentListing, Me.optReportComponentListingWithOperations, Me.optReportMasterKitListing, Me.optReportOperationListing, Me.optReportRawMaterialListing, Me.optReportVendorListing})
        Me.AdministrativeToolStripMenuItem1.Name = "AdministrativeToolStripMenuItem1"
        Me.AdministrativeToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.AdministrativeToolStripMenuItem1.Text = "Administrative"
        '
        'optReportBOM
        '
        Me.optReportBOM.Name = "optReportBOM"
        Me.optReportBOM.Size = New System.Drawing.Size(265, 22)
        Me.optReportBOM.Text = "BOM Cost Report"
        '
        'optReportComponentListing
        '
        Me.optReportComponentListing.Name = "optReportComponentListing"
        Me.optReportComponentListing.Size = New System.Drawing.Size(265, 22)
        Me.optReportComponentListing.Text = "Component Listing"
        '
        'optReportMasterKitListing
        '
        Me.optReportMasterKitListing.Name = "optReportMasterKitListing"
        Me.optReportMasterKitListing.Size = New System.Drawing.Size(265, 22)
        Me.optReportMasterKitListing.Text = "Master Kit Listing"
        '
        'optReportOperationListing
        '
        Me.optReportOperationListing.Name = "optReportOperationListing"
        Me.optReportOperationListing.Size = New System.Drawing.Size(265, 22)
        Me.optReportOperationListing.Text = "Operation Listing"
        '
        'optReportRawMaterialListing
        '
        Me.optReportRawMaterialListing.Name = "optReportRawMaterialListing"
        Me.optReportRawMaterialListing.Size = New System.Drawing.Size(265, 22)
        Me.optReportRawMaterialListing.Text = "Raw Material Listing"
        '
        'optReportVendorListing
        '
        Me.optReportVendorListing.Name = "optReportVendorListing"
        Me.optReportVendorListing.Size = New System.Drawing.Size(265, 22)
        Me.optReportVendorListing.Text = "Vendor Listing"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AboutToolStripMenuItem, Me.UpdateToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenu.Text = "Help"
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.AboutToolStripMenuItem.Text = "About"
        '
        'UpdateToolStripMenuItem
        '
        Me.UpdateToolStripMenuItem.Name = "UpdateToolStripMenuItem"
        Me.UpdateToolStripMenuItem.Size = New System.Drawing.Size(112, 22)
        Me.UpdateToolStripMenuItem.Text = "Update"
        '
        'DevToolStripMenuItem
        '
        Me.DevToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ADTestToolStripMenuItem})
        Me.DevToolStripMenuItem.Name = "DevToolStripMenuItem"
        Me.DevToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.DevToolStripMenuItem.Text = "Dev"
        Me.DevToolStripMenuItem.Visible = False
        '
        'ADTestToolStripMenuItem
        '
        Me.ADTestToolStripMenuItem.Name = "ADTestToolStripMenuItem"
        Me.ADTestToolStripMenuItem.Size = New System.Drawing.Size(113, 22)
        Me.ADTestToolStripMenuItem.Text = "AD Test"
        Me.ADTestToolStripMenuItem.Visible = False
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 567)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(891, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(39, 17)
        Me.ToolStripStatusLabel.Text = "Status"
        '
        'optReportComponentListingWithOperations
        '
        Me.optReportComponentListingWithOperations.Name = "optReportComponentListingWithOperations"
        Me.optReportComponentListingWithOperations.Size = New System.Drawing.Size(265, 22)
        Me.optReportComponentListingWithOperations.Text = "Component Listing With Operations"
        '
        'optReportEmployeePunchDetail
        '
        Me.optReportEmployeePunchDetail.Name = "optReportEmployeePunchDetail"
        Me.optReportEmployeePunchDetail.Size = New System.Drawing.Size(152, 22)
        Me.optReportEmployeePunchDetail.Text = "Employee Punch Detail"
        '
        'MDI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(891, 589)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDI"
        Me.Text = "AlvaVia"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents HelpMenu As ToolStripMenuItem
    Friend WithEvents ToolTip As ToolTip
    Friend WithEvents ToolStripStatusLabel As ToolStripStatusLabel
    Friend WithEvents StatusStrip As StatusStrip
    Friend WithEvents ExitToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents FileMenu As ToolStripMenuItem
    Friend WithEvents MenuStrip As MenuStrip
    Friend WithEvents optCompanySetup As ToolStripMenuItem
    Friend WithEvents AboutToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UpdateToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents AdministrativeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ReportsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents tmrCheckDate As Timer
    Friend WithEvents optWorkstationSetup As ToolStripMenuItem
    Friend WithEvents SwitchUserToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents optAssemblyEntryEdit As ToolStripMenuItem
    Friend WithEvents optComponentEntryEdit As ToolStripMenuItem
    Friend WithEvents optMasterKitEntryEdit As ToolStripMenuItem
    Friend WithEvents optOperationEntryEdit As ToolStripMenuItem
    Friend WithEvents optRawMaterialEntryEdit As ToolStripMenuItem
    Friend WithEvents optVendorEntryEdit As ToolStripMenuItem
    Friend WithEvents DevToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ADTestToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents optUserEntryEdit As ToolStripMenuItem
    Friend WithEvents AdministrativeToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents optReportOperationListing As ToolStripMenuItem
    Friend WithEvents optReportComponentListing As ToolStripMenuItem
    Friend WithEvents optReportMasterKitListing As ToolStripMenuItem
    Friend WithEvents optReportRawMaterialListing As ToolStripMenuItem
    Friend WithEvents optReportVendorListing As ToolStripMenuItem
    Friend WithEvents optReportBOM As ToolStripMenuItem
    Friend WithEvents optUOMEntryEdit As ToolStripMenuItem
    Friend WithEvents SchedulingToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents optScheduleNavigator As ToolStripMenuItem
    Friend WithEvents optScheduleEntryEdit As ToolStripMenuItem
    Friend WithEvents optLocationEntryEdit As ToolStripMenuItem
    Friend WithEvents optDateBlockEntryEdit As ToolStripMenuItem
    Friend WithEvents optComponentTypeEntryEdit As ToolStripMenuItem
    Friend WithEvents optMasterKitTypeEntryEdit As ToolStripMenuItem
    Friend WithEvents optPartNavigator As ToolStripMenuItem
    Friend WithEvents optAdmin_CostRollUp As ToolStripMenuItem
    Friend WithEvents optAdmin_ScheduleDayEntryEdit As ToolStripMenuItem
    Friend WithEvents optAdmin_ScheduleLineEntryEdit As ToolStripMenuItem
    Friend WithEvents optReportComponentListingWithOperations As ToolStripMenuItem
    Friend WithEvents optReportEmployeePunchDetail As ToolStripMenuItem
End Class
