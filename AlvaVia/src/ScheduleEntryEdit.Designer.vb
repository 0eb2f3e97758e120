<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScheduleEntryEdit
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
        Me.Validator = New AlvaVia.Validator()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.cmbItem = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.dtSchedDate = New System.Windows.Forms.DateTimePicker()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmbScheduleLine = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmbDateBlock = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtStatus = New System.Windows.Forms.TextBox()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtEntered = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtEdited = New System.Windows.Forms.TextBox()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.btnNew = New System.Windows.Forms.Button()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.dgScheduleItem = New System.Windows.Forms.DataGridView()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.cmbMasterKit = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cmbScheduleDay = New System.Windows.Forms.ComboBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtQuantity = New System.Windows.Forms.TextBox()
        Me.txtScheduleItemID = New System.Windows.Forms.TextBox()
        Me.btnNewScheduleItem = New System.Windows.Forms.Button()
        Me.btnSaveScheduleItem = New System.Windows.Forms.Button()
        Me.btnDeleteScheduleItem = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.dgAssembly = New System.Windows.Forms.DataGridView()
        Me.colAssemblyLinkID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAssembly = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colAssemblyQty = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colMake = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        CType(Me.Validator, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgScheduleItem, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgAssembly, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Validator
        '
        Me.Validator.ContainerControl = Me
        Me.Validator.Enabled = True
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(11, 15)
        Me.Label60.Name = "Label60"
        Me.Label60.TabIndex = 0
        Me.Label60.Text = "Select Item:"
        '
        'cmbItem
        '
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
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "ID:"
        '
        'txtID
        '
        Me.txtID.Enabled = False
        Me.txtID.Location = New System.Drawing.Point(97, 44)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(352, 20)
        Me.txtID.TabIndex = 2
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(14, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Date:"
        '
        'dtSchedDate
        '
        Me.dtSchedDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtSchedDate.Location = New System.Drawing.Point(97, 70)
        Me.dtSchedDate.Name = "dtSchedDate"
        Me.dtSchedDate.Size = New System.Drawing.Size(200, 20)
        Me.dtSchedDate.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(14, 99)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Location:"
        '
        'cmbLocation
        '
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.FormattingEnabled = True
        Me.cmbLocation.Location = New System.Drawing.Point(97, 96)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(352, 21)
        Me.cmbLocation.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 125)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Schedule Line:"
        '
        'cmbScheduleLine
        '
        Me.cmbScheduleLine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbScheduleLine.FormattingEnabled = True
        Me.cmbScheduleLine.Location = New System.Drawing.Point(97, 122)
        Me.cmbScheduleLine.Name = "cmbScheduleLine"
        Me.cmbScheduleLine.Size = New System.Drawing.Size(352, 21)
        Me.cmbScheduleLine.TabIndex = 5
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(14, 151)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Date Block:"
        '
        'cmbDateBlock
        '
        Me.cmbDateBlock.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDateBlock.FormattingEnabled = True
        Me.cmbDateBlock.Location = New System.Drawing.Point(97, 148)
        Me.cmbDateBlock.Name = "cmbDateBlock"
        Me.cmbDateBlock.Size = New System.Drawing.Size(352, 21)
        Me.cmbDateBlock.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(14, 177)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Status:"
        '
        'txtStatus
        '
        Me.txtStatus.Location = New System.Drawing.Point(97, 174)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(352, 20)
        Me.txtStatus.TabIndex = 7
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(14, 203)
        Me.Label61.Name = "Label61"
        Me.Label61.TabIndex = 0
        Me.Label61.Text = "Name:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(97, 200)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(352, 20)
        Me.txtName.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(14, 229)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Notes:"
        '
        'txtNotes
        '
        Me.txtNotes.Multiline = True
        Me.txtNotes.Location = New System.Drawing.Point(97, 226)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.Size = New System.Drawing.Size(352, 46)
        Me.txtNotes.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(14, 281)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Entered:"
        '
        'txtEntered
        '
        Me.txtEntered.Enabled = False
        Me.txtEntered.Location = New System.Drawing.Point(97, 278)
        Me.txtEntered.Name = "txtEntered"
        Me.txtEntered.Size = New System.Drawing.Size(352, 20)
        Me.txtEntered.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(14, 307)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Last Edited:"
        '
        'txtEdited
        '
        Me.txtEdited.Enabled = False
        Me.txtEdited.Location = New System.Drawing.Point(97, 304)
        Me.txtEdited.Name = "txtEdited"
        Me.txtEdited.Size = New System.Drawing.Size(352, 20)
        Me.txtEdited.TabIndex = 11
        '
        'btnDelete
        '
        Me.btnDelete.Location = New System.Drawing.Point(19, 336)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(103, 29)
        Me.btnDelete.TabIndex = 12
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.UseVisualStyleBackColor = True
        '
        'btnNew
        '
        Me.btnNew.Location = New System.Drawing.Point(128, 336)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(103, 29)
        Me.btnNew.TabIndex = 13
        Me.btnNew.Text = "New"
        Me.btnNew.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(237, 336)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(103, 29)
        Me.btnSave.TabIndex = 14
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(346, 336)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(103, 29)
        Me.btnExit.TabIndex = 15
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.dgScheduleItem)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.cmbMasterKit)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.cmbScheduleDay)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtQuantity)
        Me.GroupBox1.Controls.Add(Me.txtScheduleItemID)
        Me.GroupBox1.Controls.Add(Me.btnNewScheduleItem)
        Me.GroupBox1.Controls.Add(Me.btnSaveScheduleItem)
        Me.GroupBox1.Controls.Add(Me.btnDeleteScheduleItem)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.dgAssembly)
        Me.GroupBox1.Location = New System.Drawing.Point(465, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(525, 425)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Schedule Items"
        '
        'dgScheduleItem
        '
        Me.dgScheduleItem.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgScheduleItem.Location = New System.Drawing.Point(6, 19)
        Me.dgScheduleItem.Name = "dgScheduleItem"
        Me.dgScheduleItem.Size = New System.Drawing.Size(513, 170)
        Me.dgScheduleItem.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 198)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Master Kit:"
        '
        'cmbMasterKit
        '
        Me.cmbMasterKit.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbMasterKit.FormattingEnabled = True
        Me.cmbMasterKit.Location = New System.Drawing.Point(90, 195)
        Me.cmbMasterKit.Name = "cmbMasterKit"
        Me.cmbMasterKit.Size = New System.Drawing.Size(250, 21)
        Me.cmbMasterKit.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 225)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Schedule Day:"
        '
        'cmbScheduleDay
        '
        Me.cmbScheduleDay.FormattingEnabled = True
        Me.cmbScheduleDay.Location = New System.Drawing.Point(90, 222)
        Me.cmbScheduleDay.Name = "cmbScheduleDay"
        Me.cmbScheduleDay.Size = New System.Drawing.Size(250, 21)
        Me.cmbScheduleDay.TabIndex = 2
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(6, 252)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Quantity:"
        '
        'txtQuantity
        '
        Me.txtQuantity.Location = New System.Drawing.Point(90, 249)
        Me.txtQuantity.Name = "txtQuantity"
        Me.txtQuantity.Size = New System.Drawing.Size(100, 20)
        Me.txtQuantity.TabIndex = 3
        '
        'txtScheduleItemID
        '
        Me.txtScheduleItemID.Enabled = False
        Me.txtScheduleItemID.Location = New System.Drawing.Point(196, 249)
        Me.txtScheduleItemID.Name = "txtScheduleItemID"
        Me.txtScheduleItemID.Size = New System.Drawing.Size(144, 20)
        Me.txtScheduleItemID.TabIndex = 4
        '
        'btnNewScheduleItem
        '
        Me.btnNewScheduleItem.Location = New System.Drawing.Point(416, 193)
        Me.btnNewScheduleItem.Name = "btnNewScheduleItem"
        Me.btnNewScheduleItem.Size = New System.Drawing.Size(103, 29)
        Me.btnNewScheduleItem.TabIndex = 5
        Me.btnNewScheduleItem.Text = "New Item"
        Me.btnNewScheduleItem.UseVisualStyleBackColor = True
        '
        'btnSaveScheduleItem
        '
        Me.btnSaveScheduleItem.Location = New System.Drawing.Point(416, 226)
        Me.btnSaveScheduleItem.Name = "btnSaveScheduleItem"
        Me.btnSaveScheduleItem.Size = New System.Drawing.Size(103, 29)
        Me.btnSaveScheduleItem.TabIndex = 6
        Me.btnSaveScheduleItem.Text = "Save Item"
        Me.btnSaveScheduleItem.UseVisualStyleBackColor = True
        '
        'btnDeleteScheduleItem
        '
        Me.btnDeleteScheduleItem.Location = New System.Drawing.Point(416, 259)
        Me.btnDeleteScheduleItem.Name = "btnDeleteScheduleItem"
        Me.btnDeleteScheduleItem.Size = New System.Drawing.Size(103, 29)
        Me.btnDeleteScheduleItem.TabIndex = 7
        Me.btnDeleteScheduleItem.Text = "Delete Item"
        Me.btnDeleteScheduleItem.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(6, 290)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Assemblies (Make or Buy):"
        '
        'dgAssembly
        '
        Me.dgAssembly.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colAssemblyLinkID, Me.colAssembly, Me.colAssemblyQty, Me.colMake})
        Me.dgAssembly.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgAssembly.Location = New System.Drawing.Point(6, 306)
        Me.dgAssembly.Name = "dgAssembly"
        Me.dgAssembly.Size = New System.Drawing.Size(513, 113)
        Me.dgAssembly.TabIndex = 8
        Me.dgAssembly.RowHeadersVisible = False
        '
        'colAssemblyLinkID
        '
        Me.colAssemblyLinkID.HeaderText = "ID"
        Me.colAssemblyLinkID.Name = "colAssemblyLinkID"
        Me.colAssemblyLinkID.ReadOnly = True
        Me.colAssemblyLinkID.Visible = False
        '
        'colAssembly
        '
        Me.colAssembly.HeaderText = "Assembly"
        Me.colAssembly.Name = "colAssembly"
        Me.colAssembly.ReadOnly = True
        '
        'colAssemblyQty
        '
        Me.colAssemblyQty.HeaderText = "Quantity"
        Me.colAssemblyQty.Name = "colAssemblyQty"
        Me.colAssemblyQty.ReadOnly = True
        '
        'colMake
        '
        Me.colMake.HeaderText = "Make"
        Me.colMake.Name = "colMake"
        '
        'ScheduleEntryEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1000, 440)
        Me.Controls.Add(Me.Label60)
        Me.Controls.Add(Me.cmbItem)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dtSchedDate)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.cmbLocation)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmbScheduleLine)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmbDateBlock)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtStatus)
        Me.Controls.Add(Me.Label61)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtEntered)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtEdited)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.btnNew)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ScheduleEntryEdit"
        Me.Text = "Schedule Entry/Edit"
        CType(Me.Validator, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgScheduleItem, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgAssembly, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Validator As Validator
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents cmbItem As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtSchedDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmbScheduleLine As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cmbDateBlock As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtEntered As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtEdited As System.Windows.Forms.TextBox
    Friend WithEvents btnDelete As System.Windows.Forms.Button
    Friend WithEvents btnNew As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents dgScheduleItem As System.Windows.Forms.DataGridView
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmbMasterKit As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cmbScheduleDay As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtQuantity As System.Windows.Forms.TextBox
    Friend WithEvents txtScheduleItemID As System.Windows.Forms.TextBox
    Friend WithEvents btnNewScheduleItem As System.Windows.Forms.Button
    Friend WithEvents btnSaveScheduleItem As System.Windows.Forms.Button
    Friend WithEvents btnDeleteScheduleItem As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents dgAssembly As System.Windows.Forms.DataGridView
    Friend WithEvents colAssemblyLinkID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAssembly As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colAssemblyQty As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colMake As System.Windows.Forms.DataGridViewCheckBoxColumn
End Class
