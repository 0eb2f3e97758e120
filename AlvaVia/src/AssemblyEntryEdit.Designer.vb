<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AssemblyEntryEdit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AssemblyEntryEdit))
        Me.cmbComponent = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnNewComponent = New System.Windows.Forms.Button()
        Me.txtComponentLinkID = New System.Windows.Forms.TextBox()
        Me.dgComponent = New System.Windows.Forms.DataGridView()
        Me.btnDeleteComponent = New System.Windows.Forms.Button()
        Me.btnSaveComponent = New System.Windows.Forms.Button()
        Me.txtComponentQty = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.chkInActive = New System.Windows.Forms.CheckBox()
        Me.txtEdited = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtEntered = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.cmbItem = New System.Windows.Forms.ComboBox()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Validator = New AlvaVia.Validator()
        Me.chkMakeByDefault = New System.Windows.Forms.CheckBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.txtCostID = New System.Windows.Forms.TextBox()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.btnCostNew = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.btnCostDelete = New System.Windows.Forms.Button()
        Me.btnCostSave = New System.Windows.Forms.Button()
        Me.txtStandardCost = New System.Windows.Forms.TextBox()
        Me.dgCost = New System.Windows.Forms.DataGridView()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.cmbLocationVendor = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.btnVendorNew = New System.Windows.Forms.Button()
        Me.txtVendorLinkID = New System.Windows.Forms.TextBox()
        Me.dgVendor = New System.Windows.Forms.DataGridView()
        Me.btnDeleteVendor = New System.Windows.Forms.Button()
        Me.btnSaveVendor = New System.Windows.Forms.Button()
        Me.chkVendorPreferred = New System.Windows.Forms.CheckBox()
        Me.txtVendorPrice = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbVendor = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgComponent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Validator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgCost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgVendor, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmbComponent
        '
        Me.cmbComponent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbComponent.FormattingEnabled = True
        Me.cmbComponent.Location = New System.Drawing.Point(83, 45)
        Me.cmbComponent.Name = "cmbComponent"
        Me.cmbComponent.Size = New System.Drawing.Size(301, 21)
        Me.cmbComponent.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(17, 47)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 13)
        Me.Label12.TabIndex = 309
        Me.Label12.Text = "Component:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.btnSearch)
        Me.GroupBox1.Controls.Add(Me.txtSearch)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.btnNewComponent)
        Me.GroupBox1.Controls.Add(Me.txtComponentLinkID)
        Me.GroupBox1.Controls.Add(Me.dgComponent)
        Me.GroupBox1.Controls.Add(Me.btnDeleteComponent)
        Me.GroupBox1.Controls.Add(Me.btnSaveComponent)
        Me.GroupBox1.Controls.Add(Me.txtComponentQty)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.cmbComponent)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Location = New System.Drawing.Point(446, 37)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(767, 359)
        Me.GroupBox1.TabIndex = 12
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Components"
        '
        'btnNewComponent
        '
        Me.btnNewComponent.Location = New System.Drawing.Point(597, 39)
        Me.btnNewComponent.Name = "btnNewComponent"
        Me.btnNewComponent.Size = New System.Drawing.Size(77, 29)
        Me.btnNewComponent.TabIndex = 3
        Me.btnNewComponent.Text = "New"
        Me.btnNewComponent.UseVisualStyleBackColor = True
        '
        'txtComponentLinkID
        '
        Me.txtComponentLinkID.Enabled = False
        Me.txtComponentLinkID.Location = New System.Drawing.Point(448, 53)
        Me.txtComponentLinkID.Name = "txtComponentLinkID"
        Me.txtComponentLinkID.Size = New System.Drawing.Size(45, 20)
        Me.txtComponentLinkID.TabIndex = 317
        Me.txtComponentLinkID.Visible = False
        '
        'dgComponent
        '
        Me.dgComponent.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgComponent.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgComponent.Location = New System.Drawing.Point(7, 78)
        Me.dgComponent.Name = "dgComponent"
        Me.dgComponent.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgComponent.Size = New System.Drawing.Size(750, 275)
        Me.dgComponent.TabIndex = 5
        '
        'btnDeleteComponent
        '
        Me.btnDeleteComponent.Location = New System.Drawing.Point(514, 39)
        Me.btnDeleteComponent.Name = "btnDeleteComponent"
        Me.btnDeleteComponent.Size = New System.Drawing.Size(77, 29)
        Me.btnDeleteComponent.TabIndex = 2
        Me.btnDeleteComponent.Text = "Delete"
        Me.btnDeleteComponent.UseVisualStyleBackColor = True
        '
        'btnSaveComponent
        '
        Me.btnSaveComponent.Location = New System.Drawing.Point(680, 39)
        Me.btnSaveComponent.Name = "btnSaveComponent"
        Me.btnSaveComponent.Size = New System.Drawing.Size(77, 29)
        Me.btnSaveComponent.TabIndex = 4
        Me.btnSaveComponent.Text = "Save"
        Me.btnSaveComponent.UseVisualStyleBackColor = True
        '
        'txtComponentQty
        '
        Me.txtComponentQty.Location = New System.Drawing.Point(422, 43)
        Me.txtComponentQty.Name = "txtComponentQty"
        Me.txtComponentQty.Size = New System.Drawing.Size(82, 20)
        Me.txtComponentQty.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(390, 47)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(26, 13)
        Me.Label13.TabIndex = 312
        Me.Label13.Text = "Qty:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(88, 122)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(352, 164)
        Me.txtNotes.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(20, 125)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(38, 13)
        Me.Label9.TabIndex = 370
        Me.Label9.Text = "Notes:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkInActive
        '
        Me.chkInActive.AutoSize = True
        Me.chkInActive.Location = New System.Drawing.Point(360, 292)
        Me.chkInActive.Name = "chkInActive"
        Me.chkInActive.Size = New System.Drawing.Size(65, 17)
        Me.chkInActive.TabIndex = 5
        Me.chkInActive.Text = "InActive"
        Me.chkInActive.UseVisualStyleBackColor = True
        '
        'txtEdited
        '
        Me.txtEdited.Enabled = False
        Me.txtEdited.Location = New System.Drawing.Point(88, 341)
        Me.txtEdited.Name = "txtEdited"
        Me.txtEdited.Size = New System.Drawing.Size(352, 20)
        Me.txtEdited.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(5, 344)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(63, 13)
        Me.Label4.TabIndex = 365
        Me.Label4.Text = "Last Edited:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEntered
        '
        Me.txtEntered.Enabled = False
        Me.txtEntered.Location = New System.Drawing.Point(88, 315)
        Me.txtEntered.Name = "txtEntered"
        Me.txtEntered.Size = New System.Drawing.Size(352, 20)
        Me.txtEntered.TabIndex = 6
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(5, 318)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(47, 13)
        Me.Label3.TabIndex = 364
        Me.Label3.Text = "Entered:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(19, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 13)
        Me.Label2.TabIndex = 363
        Me.Label2.Text = "ID:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(88, 70)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(352, 20)
        Me.txtName.TabIndex = 2
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(88, 96)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(352, 20)
        Me.txtDescription.TabIndex = 3
        '
        'cmbItem
        '
        Me.cmbItem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbItem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbItem.FormattingEnabled = True
        Me.cmbItem.Location = New System.Drawing.Point(88, 12)
        Me.cmbItem.Name = "cmbItem"
        Me.cmbItem.Size = New System.Drawing.Size(352, 21)
        Me.cmbItem.TabIndex = 0
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(337, 367)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(103, 29)
        Me.btnExit.TabIndex = 11
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(228, 367)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(103, 29)
        Me.btnSave.TabIndex = 10
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(10, 367)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(103, 29)
        Me.btnDelete.TabIndex = 8
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(119, 367)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(103, 29)
        Me.btnNew.TabIndex = 9
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(19, 73)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(38, 13)
        Me.Label61.TabIndex = 362
        Me.Label61.Text = "Name:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(19, 99)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 13)
        Me.Label1.TabIndex = 361
        Me.Label1.Text = "Description:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(20, 15)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(63, 13)
        Me.Label60.TabIndex = 360
        Me.Label60.Text = "Select Item:"
        '
        'txtID
        '
        Me.txtID.Enabled = False
        Me.txtID.Location = New System.Drawing.Point(88, 44)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(352, 20)
        Me.txtID.TabIndex = 1
        '
        'Validator
        '
        Me.Validator.ContainerControl = Me
        Me.Validator.Enabled = True
        '
        'chkMakeByDefault
        '
        Me.chkMakeByDefault.AutoSize = True
        Me.chkMakeByDefault.Location = New System.Drawing.Point(92, 292)
        Me.chkMakeByDefault.Name = "chkMakeByDefault"
        Me.chkMakeByDefault.Size = New System.Drawing.Size(104, 17)
        Me.chkMakeByDefault.TabIndex = 371
        Me.chkMakeByDefault.Text = "Make by Default"
        Me.chkMakeByDefault.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.TabControl1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 402)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(1201, 316)
        Me.GroupBox2.TabIndex = 372
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Buy Option - Costing && Pricing"
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(6, 19)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(1186, 291)
        Me.TabControl1.TabIndex = 373
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.txtCostID)
        Me.TabPage1.Controls.Add(Me.cmbLocation)
        Me.TabPage1.Controls.Add(Me.btnCostNew)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.btnCostDelete)
        Me.TabPage1.Controls.Add(Me.btnCostSave)
        Me.TabPage1.Controls.Add(Me.txtStandardCost)
        Me.TabPage1.Controls.Add(Me.dgCost)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1178, 265)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Buy Cost"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'txtCostID
        '
        Me.txtCostID.Enabled = False
        Me.txtCostID.Location = New System.Drawing.Point(223, 46)
        Me.txtCostID.Name = "txtCostID"
        Me.txtCostID.Size = New System.Drawing.Size(45, 20)
        Me.txtCostID.TabIndex = 352
        Me.txtCostID.Visible = False
        '
        'cmbLocation
        '
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.FormattingEnabled = True
        Me.cmbLocation.Location = New System.Drawing.Point(68, 16)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(352, 21)
        Me.cmbLocation.TabIndex = 346
        '
        'btnCostNew
        '
        Me.btnCostNew.Location = New System.Drawing.Point(587, 11)
        Me.btnCostNew.Name = "btnCostNew"
        Me.btnCostNew.Size = New System.Drawing.Size(77, 29)
        Me.btnCostNew.TabIndex = 351
        Me.btnCostNew.Text = "New"
        Me.btnCostNew.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 46)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 13)
        Me.Label11.TabIndex = 307
        Me.Label11.Text = "Buy Cost:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnCostDelete
        '
        Me.btnCostDelete.Location = New System.Drawing.Point(504, 11)
        Me.btnCostDelete.Name = "btnCostDelete"
        Me.btnCostDelete.Size = New System.Drawing.Size(77, 29)
        Me.btnCostDelete.TabIndex = 350
        Me.btnCostDelete.Text = "Delete"
        Me.btnCostDelete.UseVisualStyleBackColor = True
        Me.btnCostDelete.Visible = False
        '
        'btnCostSave
        '
        Me.btnCostSave.Location = New System.Drawing.Point(670, 11)
        Me.btnCostSave.Name = "btnCostSave"
        Me.btnCostSave.Size = New System.Drawing.Size(77, 29)
        Me.btnCostSave.TabIndex = 349
        Me.btnCostSave.Text = "Save"
        Me.btnCostSave.UseVisualStyleBackColor = True
        '
        'txtStandardCost
        '
        Me.txtStandardCost.Location = New System.Drawing.Point(68, 43)
        Me.txtStandardCost.Name = "txtStandardCost"
        Me.txtStandardCost.Size = New System.Drawing.Size(100, 20)
        Me.txtStandardCost.TabIndex = 10
        '
        'dgCost
        '
        Me.dgCost.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgCost.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCost.Location = New System.Drawing.Point(6, 81)
        Me.dgCost.Name = "dgCost"
        Me.dgCost.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgCost.Size = New System.Drawing.Size(1166, 178)
        Me.dgCost.TabIndex = 348
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(11, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(51, 13)
        Me.Label14.TabIndex = 347
        Me.Label14.Text = "Location:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cmbLocationVendor)
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.btnVendorNew)
        Me.TabPage2.Controls.Add(Me.txtVendorLinkID)
        Me.TabPage2.Controls.Add(Me.dgVendor)
        Me.TabPage2.Controls.Add(Me.btnDeleteVendor)
        Me.TabPage2.Controls.Add(Me.btnSaveVendor)
        Me.TabPage2.Controls.Add(Me.chkVendorPreferred)
        Me.TabPage2.Controls.Add(Me.txtVendorPrice)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.cmbVendor)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1178, 265)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Vendor Pricing"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cmbLocationVendor
        '
        Me.cmbLocationVendor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocationVendor.FormattingEnabled = True
        Me.cmbLocationVendor.Location = New System.Drawing.Point(70, 17)
        Me.cmbLocationVendor.Name = "cmbLocationVendor"
        Me.cmbLocationVendor.Size = New System.Drawing.Size(352, 21)
        Me.cmbLocationVendor.TabIndex = 360
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 17)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(51, 13)
        Me.Label15.TabIndex = 361
        Me.Label15.Text = "Location:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnVendorNew
        '
        Me.btnVendorNew.Location = New System.Drawing.Point(911, 9)
        Me.btnVendorNew.Name = "btnVendorNew"
        Me.btnVendorNew.Size = New System.Drawing.Size(77, 29)
        Me.btnVendorNew.TabIndex = 359
        Me.btnVendorNew.Text = "New"
        Me.btnVendorNew.UseVisualStyleBackColor = True
        '
        'txtVendorLinkID
        '
        Me.txtVendorLinkID.Enabled = False
        Me.txtVendorLinkID.Location = New System.Drawing.Point(442, 45)
        Me.txtVendorLinkID.Name = "txtVendorLinkID"
        Me.txtVendorLinkID.Size = New System.Drawing.Size(45, 20)
        Me.txtVendorLinkID.TabIndex = 358
        Me.txtVendorLinkID.Visible = False
        '
        'dgVendor
        '
        Me.dgVendor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgVendor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgVendor.Location = New System.Drawing.Point(10, 70)
        Me.dgVendor.Name = "dgVendor"
        Me.dgVendor.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgVendor.Size = New System.Drawing.Size(1162, 189)
        Me.dgVendor.TabIndex = 355
        '
        'btnDeleteVendor
        '
        Me.btnDeleteVendor.Location = New System.Drawing.Point(828, 9)
        Me.btnDeleteVendor.Name = "btnDeleteVendor"
        Me.btnDeleteVendor.Size = New System.Drawing.Size(77, 29)
        Me.btnDeleteVendor.TabIndex = 354
        Me.btnDeleteVendor.Text = "Delete"
        Me.btnDeleteVendor.UseVisualStyleBackColor = True
        '
        'btnSaveVendor
        '
        Me.btnSaveVendor.Location = New System.Drawing.Point(994, 9)
        Me.btnSaveVendor.Name = "btnSaveVendor"
        Me.btnSaveVendor.Size = New System.Drawing.Size(77, 29)
        Me.btnSaveVendor.TabIndex = 353
        Me.btnSaveVendor.Text = "Save"
        Me.btnSaveVendor.UseVisualStyleBackColor = True
        '
        'chkVendorPreferred
        '
        Me.chkVendorPreferred.AutoSize = True
        Me.chkVendorPreferred.Location = New System.Drawing.Point(170, 46)
        Me.chkVendorPreferred.Name = "chkVendorPreferred"
        Me.chkVendorPreferred.Size = New System.Drawing.Size(69, 17)
        Me.chkVendorPreferred.TabIndex = 352
        Me.chkVendorPreferred.Text = "Preferred"
        Me.chkVendorPreferred.UseVisualStyleBackColor = True
        '
        'txtVendorPrice
        '
        Me.txtVendorPrice.Location = New System.Drawing.Point(70, 44)
        Me.txtVendorPrice.Name = "txtVendorPrice"
        Me.txtVendorPrice.Size = New System.Drawing.Size(82, 20)
        Me.txtVendorPrice.TabIndex = 351
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(30, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 357
        Me.Label5.Text = "Price:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbVendor
        '
        Me.cmbVendor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVendor.FormattingEnabled = True
        Me.cmbVendor.Location = New System.Drawing.Point(493, 17)
        Me.cmbVendor.Name = "cmbVendor"
        Me.cmbVendor.Size = New System.Drawing.Size(297, 21)
        Me.cmbVendor.TabIndex = 350
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(443, 20)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 356
        Me.Label6.Text = "Vendor:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(262, 19)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(92, 20)
        Me.btnSearch.TabIndex = 320
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(83, 19)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(173, 20)
        Me.txtSearch.TabIndex = 318
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(33, 23)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 13)
        Me.Label16.TabIndex = 319
        Me.Label16.Text = "Search:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'AssemblyEntryEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1221, 728)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.chkMakeByDefault)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.chkInActive)
        Me.Controls.Add(Me.txtEdited)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtEntered)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.cmbItem)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.txtID)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "AssemblyEntryEdit"
        Me.Text = "Assembly Entry/Edit"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgComponent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Validator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.dgCost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.dgVendor, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Validator As AlvaVia.Validator
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnNewComponent As System.Windows.Forms.Button
    Friend WithEvents txtComponentLinkID As System.Windows.Forms.TextBox
    Friend WithEvents dgComponent As System.Windows.Forms.DataGridView
    Friend WithEvents btnDeleteComponent As System.Windows.Forms.Button
    Friend WithEvents btnSaveComponent As System.Windows.Forms.Button
    Friend WithEvents txtComponentQty As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cmbComponent As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents chkInActive As System.Windows.Forms.CheckBox
    Friend WithEvents txtEdited As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtEntered As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents cmbItem As System.Windows.Forms.ComboBox
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents chkMakeByDefault As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents txtCostID As System.Windows.Forms.TextBox
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents btnCostNew As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnCostDelete As System.Windows.Forms.Button
    Friend WithEvents btnCostSave As System.Windows.Forms.Button
    Friend WithEvents txtStandardCost As System.Windows.Forms.TextBox
    Friend WithEvents dgCost As System.Windows.Forms.DataGridView
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents cmbLocationVendor As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnVendorNew As System.Windows.Forms.Button
    Friend WithEvents txtVendorLinkID As System.Windows.Forms.TextBox
    Friend WithEvents dgVendor As System.Windows.Forms.DataGridView
    Friend WithEvents btnDeleteVendor As System.Windows.Forms.Button
    Friend WithEvents btnSaveVendor As System.Windows.Forms.Button
    Friend WithEvents chkVendorPreferred As System.Windows.Forms.CheckBox
    Friend WithEvents txtVendorPrice As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbVendor As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
End Class
