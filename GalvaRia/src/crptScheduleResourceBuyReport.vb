''' <summary>
''' Report of the assemblies to buy for a schedule, bound to dsScheduleResources.BuyMaterialDataTable. Sections 0 to 4, Section3 the details.
''' </summary>
Public Class crptScheduleResourceBuyReport
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            ' Holds the embedded report's file name. The empty setter ignores writes, so it stays
            ' constant.
            Return "crptScheduleResourceBuyReport.rpt"
        End Get
        Set
            ' Do nothing
        End Set
    End Property
    
    Public Overrides Property NewGenerator() As Boolean
        Get
            ' Constant True; any value assigned is dropped.
            Return true
        End Get
        Set
            ' Do nothing
        End Set
    End Property
    
    Public Overrides Property FullResourceName() As String
        Get
            ' This qualified name is how the embedded report definition is found in the assembly.
            ' It must be changed along with any rename of the .rpt file or the root namespace.
            Return "GalvaRia.crptScheduleResourceBuyReport.rpt"
        End Get
        Set
            ' Do nothing
        End Set
    End Property
    
    <System.ComponentModel.BrowsableAttribute(false), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Kept out of the property grid and out of designer serialization. Index 0 is the
            ' first section in the definition.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    
    <System.ComponentModel.BrowsableAttribute(false), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Goes back to ReportDefinition on each call instead of holding the section.
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    
    <System.ComponentModel.BrowsableAttribute(false), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Each name is one past its zero-based index, so Section3 reads position 2.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    
    <System.ComponentModel.BrowsableAttribute(false), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' This works only when the loaded report has four or more sections.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    
    <System.ComponentModel.BrowsableAttribute(false), _
     System.ComponentModel.DesignerSerializationVisibilityAttribute(System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Position 4 is the last one read, so the report has to keep at least five sections
            ' for all accessors to resolve.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class
