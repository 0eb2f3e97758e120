<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RawMaterialEntryEdit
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmbItem = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtGrade = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtLength = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtWidth = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtThickness = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cmbUOM = New System.Windows.Forms.ComboBox()
        Me.chkInActive = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtEntered = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtEdited = New System.Windows.Forms.TextBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtStandardCost = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtYeild = New System.Windows.Forms.TextBox()
        Me.txtCostID = New System.Windows.Forms.TextBox()
        Me.btnCostDelete = New System.Windows.Forms.Button()
        Me.btnCostNew = New System.Windows.Forms.Button()
        Me.btnCostSave = New System.Windows.Forms.Button()
        Me.dgCost = New System.Windows.Forms.DataGridView()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cmbLocationVendor = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmbVendor = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtVendorPrice = New System.Windows.Forms.TextBox()
        Me.chkVendorPreferred = New System.Windows.Forms.CheckBox()
        Me.txtVendorLinkID = New System.Windows.Forms.TextBox()
        Me.btnDeleteVendor = New System.Windows.Forms.Button()
        Me.btnVendorNew = New System.Windows.Forms.Button()
        Me.btnSaveVendor = New System.Windows.Forms.Button()
        Me.dgVendor = New System.Windows.Forms.DataGridView()
        Me.Validator = New AlvaVia.Validator()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        CType(Me.dgCost, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage2.SuspendLayout()
        CType(Me.dgVendor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Validator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(11, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Select Item:"
        '
        'cmbItem
        '
        Me.cmbItem.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbItem.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbItem.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbItem.FormattingEnabled = True
        Me.cmbItem.Location = New System.Drawing.Point(97, 12)
        Me.cmbItem.Name = "cmbItem"
        Me.cmbItem.Size = New System.Drawing.Size(352, 21)
        Me.cmbItem.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(14, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(20, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "ID:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtID
        '
        Me.txtID.Enabled = False
        Me.txtID.Location = New System.Drawing.Point(97, 44)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(352, 20)
        Me.txtID.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 73)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Name:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(97, 70)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(352, 20)
        Me.txtName.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(72, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Description:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDescription
        '
        Me.txtDescription.Location = New System.Drawing.Point(97, 96)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(352, 20)
        Me.txtDescription.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 125)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(36, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Grade:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtGrade
        '
        Me.txtGrade.Location = New System.Drawing.Point(97, 122)
        Me.txtGrade.Name = "txtGrade"
        Me.txtGrade.Size = New System.Drawing.Size(352, 20)
        Me.txtGrade.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 151)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(42, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Length:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLength
        '
        Me.txtLength.Location = New System.Drawing.Point(97, 148)
        Me.txtLength.Name = "txtLength"
        Me.txtLength.Size = New System.Drawing.Size(100, 20)
        Me.txtLength.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 177)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Width:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtWidth
        '
        Me.txtWidth.Location = New System.Drawing.Point(97, 174)
        Me.txtWidth.Name = "txtWidth"
        Me.txtWidth.Size = New System.Drawing.Size(100, 20)
        Me.txtWidth.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 203)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Thickness:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtThickness
        '
        Me.txtThickness.Location = New System.Drawing.Point(97, 200)
        Me.txtThickness.Name = "txtThickness"
        Me.txtThickness.Size = New System.Drawing.Size(100, 20)
        Me.txtThickness.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 229)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 13)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "UOM:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbUOM
        '
        Me.cmbUOM.FormattingEnabled = True
        Me.cmbUOM.Location = New System.Drawing.Point(97, 226)
        Me.cmbUOM.Name = "cmbUOM"
        Me.cmbUOM.Size = New System.Drawing.Size(352, 21)
        Me.cmbUOM.TabIndex = 17
        '
        'chkInActive
        '
        Me.chkInActive.AutoSize = True
        Me.chkInActive.Location = New System.Drawing.Point(97, 253)
        Me.chkInActive.Name = "chkInActive"
        Me.chkInActive.Size = New System.Drawing.Size(68, 17)
        Me.chkInActive.TabIndex = 18
        Me.chkInActive.Text = "InActive"
        Me.chkInActive.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(14, 293)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(48, 13)
        Me.Label10.TabIndex = 19
        Me.Label10.Text = "Entered:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEntered
        '
        Me.txtEntered.Enabled = False
        Me.txtEntered.Location = New System.Drawing.Point(97, 290)
        Me.txtEntered.Name = "txtEntered"
        Me.txtEntered.Size = New System.Drawing.Size(352, 20)
        Me.txtEntered.TabIndex = 20
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(14, 319)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(72, 13)
        Me.Label11.TabIndex = 21
        Me.Label11.Text = "Last Edited:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEdited
        '
        Me.txtEdited.Enabled = False
        Me.txtEdited.Location = New System.Drawing.Point(97, 316)
        Me.txtEdited.Name = "txtEdited"
        Me.txtEdited.Size = New System.Drawing.Size(352, 20)
        Me.txtEdited.TabIndex = 22
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(19, 342)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(103, 29)
        Me.btnDelete.TabIndex = 23
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(128, 342)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(103, 29)
        Me.btnNew.TabIndex = 24
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(237, 342)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(103, 29)
        Me.btnSave.TabIndex = 25
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(346, 342)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(103, 29)
        Me.btnExit.TabIndex = 26
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(460, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(780, 382)
        Me.TabControl1.TabIndex = 27
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.cmbLocation)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.txtStandardCost)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.txtYeild)
        Me.TabPage1.Controls.Add(Me.txtCostID)
        Me.TabPage1.Controls.Add(Me.btnCostDelete)
        Me.TabPage1.Controls.Add(Me.btnCostNew)
        Me.TabPage1.Controls.Add(Me.btnCostSave)
        Me.TabPage1.Controls.Add(Me.dgCost)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(772, 356)
        Me.TabPage1.TabIndex = 28
        Me.TabPage1.Text = "Costing"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(11, 19)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 13)
        Me.Label12.TabIndex = 29
        Me.Label12.Text = "Location:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbLocation
        '
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.FormattingEnabled = True
        Me.cmbLocation.Location = New System.Drawing.Point(68, 16)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(300, 21)
        Me.cmbLocation.TabIndex = 30
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(10, 46)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 13)
        Me.Label13.TabIndex = 31
        Me.Label13.Text = "Standard Cost:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtStandardCost
        '
        Me.txtStandardCost.Location = New System.Drawing.Point(90, 43)
        Me.txtStandardCost.Name = "txtStandardCost"
        Me.txtStandardCost.Size = New System.Drawing.Size(80, 20)
        Me.txtStandardCost.TabIndex = 32
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(190, 46)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(36, 13)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "Yield:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtYeild
        '
        Me.txtYeild.Location = New System.Drawing.Point(270, 43)
        Me.txtYeild.Name = "txtYeild"
        Me.txtYeild.Size = New System.Drawing.Size(80, 20)
        Me.txtYeild.TabIndex = 34
        '
        'txtCostID
        '
        Me.txtCostID.Enabled = False
        Me.txtCostID.Location = New System.Drawing.Point(370, 43)
        Me.txtCostID.Name = "txtCostID"
        Me.txtCostID.Size = New System.Drawing.Size(45, 20)
        Me.txtCostID.TabIndex = 35
        Me.txtCostID.Visible = False
        '
        'btnCostDelete
        '
        Me.btnCostDelete.Location = New System.Drawing.Point(519, 11)
        Me.btnCostDelete.Name = "btnCostDelete"
        Me.btnCostDelete.Size = New System.Drawing.Size(77, 29)
        Me.btnCostDelete.TabIndex = 36
        Me.btnCostDelete.Text = "Delete"
        Me.btnCostDelete.UseVisualStyleBackColor = True
        '
        'btnCostNew
        '
        Me.btnCostNew.Location = New System.Drawing.Point(602, 11)
        Me.btnCostNew.Name = "btnCostNew"
        Me.btnCostNew.Size = New System.Drawing.Size(77, 29)
        Me.btnCostNew.TabIndex = 37
        Me.btnCostNew.Text = "New"
        Me.btnCostNew.UseVisualStyleBackColor = True
        '
        'btnCostSave
        '
        Me.btnCostSave.Location = New System.Drawing.Point(685, 11)
        Me.btnCostSave.Name = "btnCostSave"
        Me.btnCostSave.Size = New System.Drawing.Size(77, 29)
        Me.btnCostSave.TabIndex = 38
        Me.btnCostSave.Text = "Save"
        Me.btnCostSave.UseVisualStyleBackColor = True
        '
        'dgCost
        '
        Me.dgCost.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgCost.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgCost.Location = New System.Drawing.Point(6, 75)
        Me.dgCost.Name = "dgCost"
        Me.dgCost.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgCost.Size = New System.Drawing.Size(760, 275)
        Me.dgCost.TabIndex = 39
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label15)
        Me.TabPage2.Controls.Add(Me.cmbLocationVendor)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.cmbVendor)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.txtVendorPrice)
        Me.TabPage2.Controls.Add(Me.chkVendorPreferred)
        Me.TabPage2.Controls.Add(Me.txtVendorLinkID)
        Me.TabPage2.Controls.Add(Me.btnDeleteVendor)
        Me.TabPage2.Controls.Add(Me.btnVendorNew)
        Me.TabPage2.Controls.Add(Me.btnSaveVendor)
        Me.TabPage2.Controls.Add(Me.dgVendor)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(772, 356)
        Me.TabPage2.TabIndex = 40
        Me.TabPage2.Text = "Vendor Pricing"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(13, 20)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(54, 13)
        Me.Label15.TabIndex = 41
        Me.Label15.Text = "Location:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbLocationVendor
        '
        Me.cmbLocationVendor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocationVendor.FormattingEnabled = True
        Me.cmbLocationVendor.Location = New System.Drawing.Point(70, 17)
        Me.cmbLocationVendor.Name = "cmbLocationVendor"
        Me.cmbLocationVendor.Size = New System.Drawing.Size(300, 21)
        Me.cmbLocationVendor.TabIndex = 42
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(380, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(42, 13)
        Me.Label16.TabIndex = 43
        Me.Label16.Text = "Vendor:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbVendor
        '
        Me.cmbVendor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbVendor.FormattingEnabled = True
        Me.cmbVendor.Location = New System.Drawing.Point(430, 17)
        Me.cmbVendor.Name = "cmbVendor"
        Me.cmbVendor.Size = New System.Drawing.Size(250, 21)
        Me.cmbVendor.TabIndex = 44
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(30, 47)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(36, 13)
        Me.Label17.TabIndex = 45
        Me.Label17.Text = "Price:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtVendorPrice
        '
        Me.txtVendorPrice.Location = New System.Drawing.Point(70, 44)
        Me.txtVendorPrice.Name = "txtVendorPrice"
        Me.txtVendorPrice.Size = New System.Drawing.Size(82, 20)
        Me.txtVendorPrice.TabIndex = 46
        '
        'chkVendorPreferred
        '
        Me.chkVendorPreferred.AutoSize = True
        Me.chkVendorPreferred.Location = New System.Drawing.Point(170, 46)
        Me.chkVendorPreferred.Name = "chkVendorPreferred"
        Me.chkVendorPreferred.Size = New System.Drawing.Size(74, 17)
        Me.chkVendorPreferred.TabIndex = 47
        Me.chkVendorPreferred.Text = "Preferred"
        Me.chkVendorPreferred.UseVisualStyleBackColor = True
        '
        'txtVendorLinkID
        '
        Me.txtVendorLinkID.Enabled = False
        Me.txtVendorLinkID.Location = New System.Drawing.Point(260, 45)
        Me.txtVendorLinkID.Name = "txtVendorLinkID"
        Me.txtVendorLinkID.Size = New System.Drawing.Size(45, 20)
        Me.txtVendorLinkID.TabIndex = 48
        Me.txtVendorLinkID.Visible = False
        '
        'btnDeleteVendor
        '
        Me.btnDeleteVendor.Location = New System.Drawing.Point(519, 40)
        Me.btnDeleteVendor.Name = "btnDeleteVendor"
        Me.btnDeleteVendor.Size = New System.Drawing.Size(77, 29)
        Me.btnDeleteVendor.TabIndex = 49
        Me.btnDeleteVendor.Text = "Delete"
        Me.btnDeleteVendor.UseVisualStyleBackColor = True
        '
        'btnVendorNew
        '
        Me.btnVendorNew.Location = New System.Drawing.Point(602, 40)
        Me.btnVendorNew.Name = "btnVendorNew"
        Me.btnVendorNew.Size = New System.Drawing.Size(77, 29)
        Me.btnVendorNew.TabIndex = 50
        Me.btnVendorNew.Text = "New"
        Me.btnVendorNew.UseVisualStyleBackColor = True
        '
        'btnSaveVendor
        '
        Me.btnSaveVendor.Location = New System.Drawing.Point(685, 40)
        Me.btnSaveVendor.Name = "btnSaveVendor"
        Me.btnSaveVendor.Size = New System.Drawing.Size(77, 29)
        Me.btnSaveVendor.TabIndex = 51
        Me.btnSaveVendor.Text = "Save"
        Me.btnSaveVendor.UseVisualStyleBackColor = True
        '
        'dgVendor
        '
        Me.dgVendor.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgVendor.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgVendor.Location = New System.Drawing.Point(6, 75)
        Me.dgVendor.Name = "dgVendor"
        Me.dgVendor.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgVendor.Size = New System.Drawing.Size(760, 275)
        Me.dgVendor.TabIndex = 52
        '
        'Validator
        '
        Me.Validator.ContainerControl = Me
        Me.Validator.Enabled = True
        '
        'RawMaterialEntryEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1250, 397)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbItem)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtGrade)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtLength)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtWidth)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtThickness)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmbUOM)
        Me.Controls.Add(Me.chkInActive)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtEntered)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtEdited)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "RawMaterialEntryEdit"
        Me.Text = "Raw Material Entry/Edit"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        CType(Me.dgCost, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.dgVendor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Validator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents cmbItem As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents txtID As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents txtName As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtDescription As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents txtGrade As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtLength As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtWidth As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtThickness As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents cmbUOM As ComboBox
    Friend WithEvents chkInActive As CheckBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtEntered As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents txtEdited As TextBox
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnNew As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents btnExit As Button
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents Label12 As Label
    Friend WithEvents cmbLocation As ComboBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtStandardCost As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents txtYeild As TextBox
    Friend WithEvents txtCostID As TextBox
    Friend WithEvents btnCostDelete As Button
    Friend WithEvents btnCostNew As Button
    Friend WithEvents btnCostSave As Button
    Friend WithEvents dgCost As DataGridView
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents Label15 As Label
    Friend WithEvents cmbLocationVendor As ComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents cmbVendor As ComboBox
    Friend WithEvents Label17 As Label
    Friend WithEvents txtVendorPrice As TextBox
    Friend WithEvents chkVendorPreferred As CheckBox
    Friend WithEvents txtVendorLinkID As TextBox
    Friend WithEvents btnDeleteVendor As Button
    Friend WithEvents btnVendorNew As Button
    Friend WithEvents btnSaveVendor As Button
    Friend WithEvents dgVendor As DataGridView
    Friend WithEvents Validator As Validator
End Class
