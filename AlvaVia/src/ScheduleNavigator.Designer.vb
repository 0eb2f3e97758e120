<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScheduleNavigator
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
        Me.cmbLocation = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.dtStart = New System.Windows.Forms.DateTimePicker()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtEnd = New System.Windows.Forms.DateTimePicker()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmbScheduleLine = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cmbSchedule = New System.Windows.Forms.ComboBox()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.dgSchedule = New System.Windows.Forms.DataGridView()
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.btnLoadSheets = New System.Windows.Forms.Button()
        Me.btnExit = New System.Windows.Forms.Button()
        Me.btnScheduleReport = New System.Windows.Forms.Button()
        Me.btnBuyReport = New System.Windows.Forms.Button()
        Me.btnComponentReport = New System.Windows.Forms.Button()
        Me.btnMaterialReport = New System.Windows.Forms.Button()
        Me.btnLaborReport = New System.Windows.Forms.Button()
        Me.btnProductionLaborReport = New System.Windows.Forms.Button()
        CType(Me.dgSchedule, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Location:"
        '
        'cmbLocation
        '
        Me.cmbLocation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbLocation.FormattingEnabled = True
        Me.cmbLocation.Location = New System.Drawing.Point(100, 12)
        Me.cmbLocation.Name = "cmbLocation"
        Me.cmbLocation.Size = New System.Drawing.Size(250, 21)
        Me.cmbLocation.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 42)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Start Date:"
        '
        'dtStart
        '
        Me.dtStart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtStart.Location = New System.Drawing.Point(100, 39)
        Me.dtStart.Name = "dtStart"
        Me.dtStart.Size = New System.Drawing.Size(120, 20)
        Me.dtStart.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(230, 42)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "End Date:"
        '
        'dtEnd
        '
        Me.dtEnd.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtEnd.Location = New System.Drawing.Point(290, 39)
        Me.dtEnd.Name = "dtEnd"
        Me.dtEnd.Size = New System.Drawing.Size(120, 20)
        Me.dtEnd.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(430, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Schedule Line:"
        '
        'cmbScheduleLine
        '
        Me.cmbScheduleLine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbScheduleLine.FormattingEnabled = True
        Me.cmbScheduleLine.Location = New System.Drawing.Point(520, 12)
        Me.cmbScheduleLine.Name = "cmbScheduleLine"
        Me.cmbScheduleLine.Size = New System.Drawing.Size(250, 21)
        Me.cmbScheduleLine.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(430, 42)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Schedule:"
        '
        'cmbSchedule
        '
        Me.cmbSchedule.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSchedule.FormattingEnabled = True
        Me.cmbSchedule.Location = New System.Drawing.Point(520, 39)
        Me.cmbSchedule.Name = "cmbSchedule"
        Me.cmbSchedule.Size = New System.Drawing.Size(250, 21)
        Me.cmbSchedule.TabIndex = 4
        '
        'btnSearch
        '
        Me.btnSearch.Location = New System.Drawing.Point(790, 12)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(103, 29)
        Me.btnSearch.TabIndex = 5
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = True
        '
        'dgSchedule
        '
        Me.dgSchedule.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgSchedule.Location = New System.Drawing.Point(12, 70)
        Me.dgSchedule.Name = "dgSchedule"
        Me.dgSchedule.Size = New System.Drawing.Size(990, 380)
        Me.dgSchedule.TabIndex = 6
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(12, 460)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(103, 29)
        Me.btnOpen.TabIndex = 7
        Me.btnOpen.Text = "Open"
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'btnExport
        '
        Me.btnExport.Location = New System.Drawing.Point(121, 460)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(103, 29)
        Me.btnExport.TabIndex = 8
        Me.btnExport.Text = "Export"
        Me.btnExport.UseVisualStyleBackColor = True
        '
        'btnLoadSheets
        '
        Me.btnLoadSheets.Location = New System.Drawing.Point(230, 460)
        Me.btnLoadSheets.Name = "btnLoadSheets"
        Me.btnLoadSheets.Size = New System.Drawing.Size(103, 29)
        Me.btnLoadSheets.TabIndex = 9
        Me.btnLoadSheets.Text = "Load Sheets"
        Me.btnLoadSheets.UseVisualStyleBackColor = True
        '
        'btnExit
        '
        Me.btnExit.Location = New System.Drawing.Point(899, 460)
        Me.btnExit.Name = "btnExit"
        Me.btnExit.Size = New System.Drawing.Size(103, 29)
        Me.btnExit.TabIndex = 10
        Me.btnExit.Text = "Exit"
        Me.btnExit.UseVisualStyleBackColor = True
        '
        'btnScheduleReport
        '
        Me.btnScheduleReport.Location = New System.Drawing.Point(12, 495)
        Me.btnScheduleReport.Name = "btnScheduleReport"
        Me.btnScheduleReport.Size = New System.Drawing.Size(103, 29)
        Me.btnScheduleReport.TabIndex = 11
        Me.btnScheduleReport.Text = "Schedule"
        Me.btnScheduleReport.UseVisualStyleBackColor = True
        '
        'btnBuyReport
        '
        Me.btnBuyReport.Location = New System.Drawing.Point(121, 495)
        Me.btnBuyReport.Name = "btnBuyReport"
        Me.btnBuyReport.Size = New System.Drawing.Size(103, 29)
        Me.btnBuyReport.TabIndex = 12
        Me.btnBuyReport.Text = "Buy"
        Me.btnBuyReport.UseVisualStyleBackColor = True
        '
        'btnComponentReport
        '
        Me.btnComponentReport.Location = New System.Drawing.Point(230, 495)
        Me.btnComponentReport.Name = "btnComponentReport"
        Me.btnComponentReport.Size = New System.Drawing.Size(103, 29)
        Me.btnComponentReport.TabIndex = 13
        Me.btnComponentReport.Text = "Component Make"
        Me.btnComponentReport.UseVisualStyleBackColor = True
        '
        'btnMaterialReport
        '
        Me.btnMaterialReport.Location = New System.Drawing.Point(339, 495)
        Me.btnMaterialReport.Name = "btnMaterialReport"
        Me.btnMaterialReport.Size = New System.Drawing.Size(103, 29)
        Me.btnMaterialReport.TabIndex = 14
        Me.btnMaterialReport.Text = "Material"
        Me.btnMaterialReport.UseVisualStyleBackColor = True
        '
        'btnLaborReport
        '
        Me.btnLaborReport.Location = New System.Drawing.Point(448, 495)
        Me.btnLaborReport.Name = "btnLaborReport"
        Me.btnLaborReport.Size = New System.Drawing.Size(103, 29)
        Me.btnLaborReport.TabIndex = 15
        Me.btnLaborReport.Text = "Labor"
        Me.btnLaborReport.UseVisualStyleBackColor = True
        '
        'btnProductionLaborReport
        '
        Me.btnProductionLaborReport.Location = New System.Drawing.Point(557, 495)
        Me.btnProductionLaborReport.Name = "btnProductionLaborReport"
        Me.btnProductionLaborReport.Size = New System.Drawing.Size(103, 29)
        Me.btnProductionLaborReport.TabIndex = 16
        Me.btnProductionLaborReport.Text = "Production Labor"
        Me.btnProductionLaborReport.UseVisualStyleBackColor = True
        '
        'ScheduleNavigator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1014, 536)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbLocation)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtStart)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtEnd)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cmbScheduleLine)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmbSchedule)
        Me.Controls.Add(Me.btnSearch)
        Me.Controls.Add(Me.dgSchedule)
        Me.Controls.Add(Me.btnOpen)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.btnLoadSheets)
        Me.Controls.Add(Me.btnExit)
        Me.Controls.Add(Me.btnScheduleReport)
        Me.Controls.Add(Me.btnBuyReport)
        Me.Controls.Add(Me.btnComponentReport)
        Me.Controls.Add(Me.btnMaterialReport)
        Me.Controls.Add(Me.btnLaborReport)
        Me.Controls.Add(Me.btnProductionLaborReport)
        Me.Name = "ScheduleNavigator"
        Me.Text = "Schedule Navigator"
        CType(Me.dgSchedule, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmbLocation As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtStart As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtEnd As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmbScheduleLine As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmbSchedule As System.Windows.Forms.ComboBox
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents dgSchedule As System.Windows.Forms.DataGridView
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents btnLoadSheets As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents btnScheduleReport As System.Windows.Forms.Button
    Friend WithEvents btnBuyReport As System.Windows.Forms.Button
    Friend WithEvents btnComponentReport As System.Windows.Forms.Button
    Friend WithEvents btnMaterialReport As System.Windows.Forms.Button
    Friend WithEvents btnLaborReport As System.Windows.Forms.Button
    Friend WithEvents btnProductionLaborReport As System.Windows.Forms.Button
End Class
