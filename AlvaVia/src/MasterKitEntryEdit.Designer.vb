<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MasterKitEntryEdit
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
        Me.cmbKitType = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtLoadTicketQty = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtDocName = New System.Windows.Forms.TextBox()
        Me.btnAttachDoc = New System.Windows.Forms.Button()
        Me.btnViewDoc = New System.Windows.Forms.Button()
        Me.chkInActive = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtEntered = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtEdited = New System.Windows.Forms.TextBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbAssembly = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtAssemblyQty = New System.Windows.Forms.TextBox()
        Me.txtAssemblyLinkID = New System.Windows.Forms.TextBox()
        Me.btnDeleteAssembly = New System.Windows.Forms.Button()
        Me.btnNewAssembly = New System.Windows.Forms.Button()
        Me.btnSaveAssembly = New System.Windows.Forms.Button()
        Me.dgAssembly = New System.Windows.Forms.DataGridView()
        Me.Validator = New AlvaVia.Validator()
        Me.GroupBox1.SuspendLayout()
        CType(Me.dgAssembly, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.Label5.Size = New System.Drawing.Size(54, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Kit Type:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbKitType
        '
        Me.cmbKitType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbKitType.FormattingEnabled = True
        Me.cmbKitType.Location = New System.Drawing.Point(97, 122)
        Me.cmbKitType.Name = "cmbKitType"
        Me.cmbKitType.Size = New System.Drawing.Size(352, 21)
        Me.cmbKitType.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 152)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(96, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Load Ticket Qty:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtLoadTicketQty
        '
        Me.txtLoadTicketQty.Location = New System.Drawing.Point(97, 149)
        Me.txtLoadTicketQty.Name = "txtLoadTicketQty"
        Me.txtLoadTicketQty.Size = New System.Drawing.Size(100, 20)
        Me.txtLoadTicketQty.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 178)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(36, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Notes:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(97, 175)
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(352, 100)
        Me.txtNotes.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 284)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 13)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Document:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDocName
        '
        Me.txtDocName.Enabled = False
        Me.txtDocName.Location = New System.Drawing.Point(97, 281)
        Me.txtDocName.Name = "txtDocName"
        Me.txtDocName.Size = New System.Drawing.Size(200, 20)
        Me.txtDocName.TabIndex = 15
        '
        'btnAttachDoc
        '
        Me.btnAttachDoc.Location = New System.Drawing.Point(303, 279)
        Me.btnAttachDoc.Name = "btnAttachDoc"
        Me.btnAttachDoc.Size = New System.Drawing.Size(70, 24)
        Me.btnAttachDoc.TabIndex = 16
        Me.btnAttachDoc.Text = "Attach..."
        Me.btnAttachDoc.UseVisualStyleBackColor = True
        '
        'btnViewDoc
        '
        Me.btnViewDoc.Location = New System.Drawing.Point(379, 279)
        Me.btnViewDoc.Name = "btnViewDoc"
        Me.btnViewDoc.Size = New System.Drawing.Size(70, 24)
        Me.btnViewDoc.TabIndex = 17
        Me.btnViewDoc.Text = "View"
        Me.btnViewDoc.UseVisualStyleBackColor = True
        '
        'chkInActive
        '
        Me.chkInActive.AutoSize = True
        Me.chkInActive.Location = New System.Drawing.Point(97, 309)
        Me.chkInActive.Name = "chkInActive"
        Me.chkInActive.Size = New System.Drawing.Size(68, 17)
        Me.chkInActive.TabIndex = 18
        Me.chkInActive.Text = "InActive"
        Me.chkInActive.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 349)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 13)
        Me.Label9.TabIndex = 19
        Me.Label9.Text = "Entered:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEntered
        '
        Me.txtEntered.Enabled = False
        Me.txtEntered.Location = New System.Drawing.Point(97, 346)
        Me.txtEntered.Name = "txtEntered"
        Me.txtEntered.Size = New System.Drawing.Size(352, 20)
        Me.txtEntered.TabIndex = 20
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(14, 375)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "Last Edited:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEdited
        '
        Me.txtEdited.Enabled = False
        Me.txtEdited.Location = New System.Drawing.Point(97, 372)
        Me.txtEdited.Name = "txtEdited"
        Me.txtEdited.Size = New System.Drawing.Size(352, 20)
        Me.txtEdited.TabIndex = 22
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(19, 398)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(103, 29)
        Me.btnDelete.TabIndex = 23
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(128, 398)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(103, 29)
        Me.btnNew.TabIndex = 24
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(237, 398)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(103, 29)
        Me.btnSave.TabIndex = 25
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(346, 398)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(103, 29)
        Me.btnExit.TabIndex = 26
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.cmbAssembly)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtAssemblyQty)
        Me.GroupBox1.Controls.Add(Me.txtAssemblyLinkID)
        Me.GroupBox1.Controls.Add(Me.btnDeleteAssembly)
        Me.GroupBox1.Controls.Add(Me.btnNewAssembly)
        Me.GroupBox1.Controls.Add(Me.btnSaveAssembly)
        Me.GroupBox1.Controls.Add(Me.dgAssembly)
        Me.GroupBox1.Location = New System.Drawing.Point(460, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(780, 438)
        Me.GroupBox1.TabIndex = 27
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Assemblies"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 13)
        Me.Label11.TabIndex = 28
        Me.Label11.Text = "Assembly:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmbAssembly
        '
        Me.cmbAssembly.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbAssembly.FormattingEnabled = True
        Me.cmbAssembly.Location = New System.Drawing.Point(83, 19)
        Me.cmbAssembly.Name = "cmbAssembly"
        Me.cmbAssembly.Size = New System.Drawing.Size(301, 21)
        Me.cmbAssembly.TabIndex = 29
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(390, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 13)
        Me.Label12.TabIndex = 30
        Me.Label12.Text = "Qty:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAssemblyQty
        '
        Me.txtAssemblyQty.Location = New System.Drawing.Point(450, 19)
        Me.txtAssemblyQty.Name = "txtAssemblyQty"
        Me.txtAssemblyQty.Size = New System.Drawing.Size(60, 20)
        Me.txtAssemblyQty.TabIndex = 31
        '
        'txtAssemblyLinkID
        '
        Me.txtAssemblyLinkID.Enabled = False
        Me.txtAssemblyLinkID.Location = New System.Drawing.Point(450, 45)
        Me.txtAssemblyLinkID.Name = "txtAssemblyLinkID"
        Me.txtAssemblyLinkID.Size = New System.Drawing.Size(45, 20)
        Me.txtAssemblyLinkID.TabIndex = 32
        Me.txtAssemblyLinkID.Visible = False
        '
        'btnDeleteAssembly
        '
        Me.btnDeleteAssembly.Location = New System.Drawing.Point(527, 14)
        Me.btnDeleteAssembly.Name = "btnDeleteAssembly"
        Me.btnDeleteAssembly.Size = New System.Drawing.Size(77, 29)
        Me.btnDeleteAssembly.TabIndex = 33
        Me.btnDeleteAssembly.Text = "Delete"
        Me.btnDeleteAssembly.UseVisualStyleBackColor = True
        '
        'btnNewAssembly
        '
        Me.btnNewAssembly.Location = New System.Drawing.Point(610, 14)
        Me.btnNewAssembly.Name = "btnNewAssembly"
        Me.btnNewAssembly.Size = New System.Drawing.Size(77, 29)
        Me.btnNewAssembly.TabIndex = 34
        Me.btnNewAssembly.Text = "New"
        Me.btnNewAssembly.UseVisualStyleBackColor = True
        '
        'btnSaveAssembly
        '
        Me.btnSaveAssembly.Location = New System.Drawing.Point(693, 14)
        Me.btnSaveAssembly.Name = "btnSaveAssembly"
        Me.btnSaveAssembly.Size = New System.Drawing.Size(77, 29)
        Me.btnSaveAssembly.TabIndex = 35
        Me.btnSaveAssembly.Text = "Save"
        Me.btnSaveAssembly.UseVisualStyleBackColor = True
        '
        'dgAssembly
        '
        Me.dgAssembly.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgAssembly.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgAssembly.Location = New System.Drawing.Point(7, 52)
        Me.dgAssembly.Name = "dgAssembly"
        Me.dgAssembly.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgAssembly.Size = New System.Drawing.Size(766, 380)
        Me.dgAssembly.TabIndex = 36
        '
        'Validator
        '
        Me.Validator.ContainerControl = Me
        Me.Validator.Enabled = True
        '
        'MasterKitEntryEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1250, 453)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbItem)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbKitType)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtLoadTicketQty)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtDocName)
        Me.Controls.Add(Me.btnAttachDoc)
        Me.Controls.Add(Me.btnViewDoc)
        Me.Controls.Add(Me.chkInActive)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtEntered)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtEdited)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "MasterKitEntryEdit"
        Me.Text = "Master Kit Entry/Edit"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.dgAssembly, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents cmbKitType As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents txtLoadTicketQty As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents txtNotes As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents txtDocName As TextBox
    Friend WithEvents btnAttachDoc As Button
    Friend WithEvents btnViewDoc As Button
    Friend WithEvents chkInActive As CheckBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtEntered As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtEdited As TextBox
    Friend WithEvents btnDelete As Button
    Friend WithEvents btnNew As Button
    Friend WithEvents btnSave As Button
    Friend WithEvents btnExit As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents Label11 As Label
    Friend WithEvents cmbAssembly As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents txtAssemblyQty As TextBox
    Friend WithEvents txtAssemblyLinkID As TextBox
    Friend WithEvents btnDeleteAssembly As Button
    Friend WithEvents btnNewAssembly As Button
    Friend WithEvents btnSaveAssembly As Button
    Friend WithEvents dgAssembly As DataGridView
    Friend WithEvents Validator As Validator
End Class
