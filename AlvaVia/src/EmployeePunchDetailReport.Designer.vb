<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EmployeePunchDetailReport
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EmployeePunchDetailReport))
        Me.chkDepartment = New System.Windows.Forms.CheckBox()
        Me.chkSupervisor = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dtEnd = New System.Windows.Forms.DateTimePicker()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmbDepartment = New System.Windows.Forms.ComboBox()
        Me.dtStart = New System.Windows.Forms.DateTimePicker()
        Me.cmbSupervisor = New System.Windows.Forms.ComboBox()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.chkEmployee = New System.Windows.Forms.CheckBox()
        Me.cmbEmployee = New System.Windows.Forms.ComboBox()
        Me.SuspendLayout()
        '
        'chkDepartment
        '
        Me.chkDepartment.AutoSize = True
        Me.chkDepartment.Location = New System.Drawing.Point(10, 92)
        Me.chkDepartment.Name = "chkDepartment"
        Me.chkDepartment.Size = New System.Drawing.Size(84, 17)
        Me.chkDepartment.TabIndex = 424
        Me.chkDepartment.Text = "Department:"
        Me.chkDepartment.UseVisualStyleBackColor = True
        '
        'chkSupervisor
        '
        Me.chkSupervisor.AutoSize = True
        Me.chkSupervisor.Location = New System.Drawing.Point(10, 54)
        Me.chkSupervisor.Name = "chkSupervisor"
        Me.chkSupervisor.Size = New System.Drawing.Size(79, 17)
        Me.chkSupervisor.TabIndex = 423
        Me.chkSupervisor.Text = "Supervisor:"
        Me.chkSupervisor.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(162, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 13)
        Me.Label1.TabIndex = 422
        Me.Label1.Text = "to"
        '
        'dtEnd
        '
        Me.dtEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtEnd.Location = New System.Drawing.Point(184, 12)
        Me.dtEnd.Name = "dtEnd"
        Me.dtEnd.Size = New System.Drawing.Size(107, 20)
        Me.dtEnd.TabIndex = 421
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(87, 179)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(103, 29)
        Me.btnPrint.TabIndex = 418
        Me.btnPrint.Text = "Print"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(10, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(33, 13)
        Me.Label14.TabIndex = 420
        Me.Label14.Text = "Date:"
        '
        'cmbDepartment
        '
        Me.cmbDepartment.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbDepartment.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbDepartment.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDepartment.FormattingEnabled = True
        Me.cmbDepartment.Location = New System.Drawing.Point(100, 90)
        Me.cmbDepartment.Name = "cmbDepartment"
        Me.cmbDepartment.Size = New System.Drawing.Size(204, 21)
        Me.cmbDepartment.TabIndex = 415
        '
        'dtStart
        '
        Me.dtStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtStart.Location = New System.Drawing.Point(49, 12)
        Me.dtStart.Name = "dtStart"
        Me.dtStart.Size = New System.Drawing.Size(107, 20)
        Me.dtStart.TabIndex = 417
        '
        'cmbSupervisor
        '
        Me.cmbSupervisor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbSupervisor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbSupervisor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSupervisor.FormattingEnabled = True
        Me.cmbSupervisor.Location = New System.Drawing.Point(100, 52)
        Me.cmbSupervisor.Name = "cmbSupervisor"
        Me.cmbSupervisor.Size = New System.Drawing.Size(204, 21)
        Me.cmbSupervisor.TabIndex = 414
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(196, 179)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(103, 29)
        Me.btnExit.TabIndex = 419
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'chkEmployee
        '
        Me.chkEmployee.AutoSize = True
        Me.chkEmployee.Location = New System.Drawing.Point(10, 131)
        Me.chkEmployee.Name = "chkEmployee"
        Me.chkEmployee.Size = New System.Drawing.Size(75, 17)
        Me.chkEmployee.TabIndex = 426
        Me.chkEmployee.Text = "Employee:"
        Me.chkEmployee.UseVisualStyleBackColor = True
        '
        'cmbEmployee
        '
        Me.cmbEmployee.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.cmbEmployee.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.cmbEmployee.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbEmployee.FormattingEnabled = True
        Me.cmbEmployee.Location = New System.Drawing.Point(100, 129)
        Me.cmbEmployee.Name = "cmbEmployee"
        Me.cmbEmployee.Size = New System.Drawing.Size(204, 21)
        Me.cmbEmployee.TabIndex = 425
        '
        'EmployeePunchDetailReport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(311, 220)
        Me.Controls.Add(Me.chkEmployee)
        Me.Controls.Add(Me.cmbEmployee)
        Me.Controls.Add(Me.chkDepartment)
        Me.Controls.Add(Me.chkSupervisor)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtEnd)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.cmbDepartment)
        Me.Controls.Add(Me.dtStart)
        Me.Controls.Add(Me.cmbSupervisor)
        Me.Controls.Add(Me.btnExit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "EmployeePunchDetailReport"
        Me.Text = "Employee Punch Detail Report"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents chkDepartment As CheckBox
    Friend WithEvents chkSupervisor As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents dtEnd As DateTimePicker
    Friend WithEvents btnPrint As Button
    Friend WithEvents Label14 As Label
    Friend WithEvents cmbDepartment As ComboBox
    Friend WithEvents dtStart As DateTimePicker
    Friend WithEvents cmbSupervisor As ComboBox
    Friend WithEvents btnExit As Button
    Friend WithEvents chkEmployee As CheckBox
    Friend WithEvents cmbEmployee As ComboBox
End Class
