Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("dsBOM"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class dsBOM
    Inherits Global.System.Data.DataSet
    
    Private tableBOMDataTable As BOMDataTableDataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
        MyBase.New(info, context, false)
        If (Me.IsBinarySerialized(info, context) = true) Then
            Me.InitVars(false)
            Dim schemaChangedHandler1 As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
            AddHandler Me.Tables.CollectionChanged, schemaChangedHandler1
            AddHandler Me.Relations.CollectionChanged, schemaChangedHandler1
            Return
        End If
        Dim strSchema As String = CType(info.GetValue("XmlSchema", GetType(String)),String)
        If (Me.DetermineSchemaSerializationMode(info, context) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
            If (Not (ds.Tables("BOMDataTable")) Is Nothing) Then
                Me.Tables.Add(New BOMDataTableDataTable(ds.Tables("BOMDataTable")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXmlSchema(New Global.System.Xml.XmlTextReader(New Global.System.IO.StringReader(strSchema)))
        End If
        Me.GetSerializationData(info, context)
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler Me.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property BOMDataTable() As BOMDataTableDataTable
        Get
            Return Me.tableBOMDataTable
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.BrowsableAttribute(true),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Visible)>  _
    Public Overrides Property SchemaSerializationMode() As Global.System.Data.SchemaSerializationMode
        Get
            Return Me._schemaSerializationMode
        End Get
        Set
            Me._schemaSerializationMode = value
        End Set
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As dsBOM = CType(MyBase.Clone,dsBOM)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("BOMDataTable")) Is Nothing) Then
                Me.Tables.Add(New BOMDataTableDataTable(ds.Tables("BOMDataTable")))
            End If
            Me.DataSetName = ds.DataSetName
            Me.Prefix = ds.Prefix
            Me.Namespace = ds.Namespace
            Me.Locale = ds.Locale
            Me.CaseSensitive = ds.CaseSensitive
            Me.EnforceConstraints = ds.EnforceConstraints
            Me.Merge(ds, false, Global.System.Data.MissingSchemaAction.Add)
            Me.InitVars
        Else
            Me.ReadXml(reader)
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableBOMDataTable = CType(MyBase.Tables("BOMDataTable"),BOMDataTableDataTable)
        If (initTable = true) Then
            If (Not (Me.tableBOMDataTable) Is Nothing) Then
                Me.tableBOMDataTable.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "dsBOM"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/dsBOM.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableBOMDataTable = New BOMDataTableDataTable()
        MyBase.Tables.Add(Me.tableBOMDataTable)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeBOMDataTable() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Shared Function GetTypedDataSetSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim ds As dsBOM = New dsBOM()
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any.Namespace = ds.Namespace
        sequence.Items.Add(any)
        type.Particle = sequence
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try 
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    s2.SetLength(0)
                    schema.Write(s2)
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                            
                            
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                    
                Loop
            Finally
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        xs.Add(dsSchema)
        Return type
    End Function
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Delegate Sub BOMDataTableRowChangeEventHandler(ByVal sender As Object, ByVal e As BOMDataTableRowChangeEvent)
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class BOMDataTableDataTable
        Inherits Global.System.Data.TypedTableBase(Of BOMDataTableRow)
        
        Private columnMasterKitID As Global.System.Data.DataColumn
        
        Private columnMasterKitName As Global.System.Data.DataColumn
        
        Private columnMasterKitDescription As Global.System.Data.DataColumn
        
        Private columnMasterKitNotes As Global.System.Data.DataColumn
        
        Private columnAssemblyQty As Global.System.Data.DataColumn
        
        Private columnAssemblyID As Global.System.Data.DataColumn
        
        Private columnAssemblyName As Global.System.Data.DataColumn
        
        Private columnAssemblyDescription As Global.System.Data.DataColumn
        
        Private columnAssemblyNotes As Global.System.Data.DataColumn
        
        Private columnComponentQty As Global.System.Data.DataColumn
        
        Private columnComponentID As Global.System.Data.DataColumn
        
        Private columnComponentName As Global.System.Data.DataColumn
        
        Private columnComponentDescription As Global.System.Data.DataColumn
        
        Private columnComponentLength As Global.System.Data.DataColumn
        
        Private columnComponentWidth As Global.System.Data.DataColumn
        
        Private columnComponentThickness As Global.System.Data.DataColumn
        
        Private columnComponentRouterProgramCode As Global.System.Data.DataColumn
        
        Private columnComponentInstructions As Global.System.Data.DataColumn
        
        Private columnRawMaterialQty As Global.System.Data.DataColumn
        
        Private columnRawMaterialID As Global.System.Data.DataColumn
        
        Private columnRawMaterialName As Global.System.Data.DataColumn
        
        Private columnRawMaterialDescription As Global.System.Data.DataColumn
        
        Private columnRawMaterialGrade As Global.System.Data.DataColumn
        
        Private columnRawMaterialLength As Global.System.Data.DataColumn
        
        Private columnRawMaterialWidth As Global.System.Data.DataColumn
        
        Private columnRawMtaerialThickness As Global.System.Data.DataColumn
        
        Private columnRawMaterialUOM As Global.System.Data.DataColumn
        
        Private columnRawMaterialYeild As Global.System.Data.DataColumn
        
        Private columnRawMaterialStandardCost As Global.System.Data.DataColumn
        
        Private columnOperationQty As Global.System.Data.DataColumn
        
        Private columnOperationID As Global.System.Data.DataColumn
        
        Private columnOperationName As Global.System.Data.DataColumn
        
        Private columnOperationDescription As Global.System.Data.DataColumn
        
        Private columnOperationStandardCost As Global.System.Data.DataColumn
        
        Private columnMasterKitLaborCost As Global.System.Data.DataColumn
        
        Private columnMasterKitLaborOHCost As Global.System.Data.DataColumn
        
        Private columnMasterKitMaterialCost As Global.System.Data.DataColumn
        
        Private columnMasterKitMaterialOHCost As Global.System.Data.DataColumn
        
        Private columnMasterKitTotalCost As Global.System.Data.DataColumn
        
        Private columnAssemblyLaborCost As Global.System.Data.DataColumn
        
        Private columnAssemblyLaborOHCost As Global.System.Data.DataColumn
        
        Private columnAssemblyMaterialCost As Global.System.Data.DataColumn
        
        Private columnAssemblyMaterialOHCost As Global.System.Data.DataColumn
        
        Private columnAssemblyTotalCost As Global.System.Data.DataColumn
        
        Private columnComponentLaborCost As Global.System.Data.DataColumn
        
        Private columnComponentLaborOHCost As Global.System.Data.DataColumn
        
        Private columnComponentMaterialCost As Global.System.Data.DataColumn
        
        Private columnComponentMaterialOHCost As Global.System.Data.DataColumn
        
        Private columnComponentTotalCost As Global.System.Data.DataColumn
        
        Private columnRawMaterialOHCost As Global.System.Data.DataColumn
        
        Private columnRawMaterialTotalCost As Global.System.Data.DataColumn
        
        Private columnOperationOHCost As Global.System.Data.DataColumn
        
        Private columnOperationTotalCost As Global.System.Data.DataColumn
        
        Private columnAssemblyBuyCost As Global.System.Data.DataColumn
        
        Private columnMasterKitBuyCost As Global.System.Data.DataColumn
        
        Private columnAssemblyMakeByDefault As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "BOMDataTable"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal table As Global.System.Data.DataTable)
            MyBase.New
            Me.TableName = table.TableName
            If (table.CaseSensitive <> table.DataSet.CaseSensitive) Then
                Me.CaseSensitive = table.CaseSensitive
            End If
            If (table.Locale.ToString <> table.DataSet.Locale.ToString) Then
                Me.Locale = table.Locale
            End If
            If (table.Namespace <> table.DataSet.Namespace) Then
                Me.Namespace = table.Namespace
            End If
            Me.Prefix = table.Prefix
            Me.MinimumCapacity = table.MinimumCapacity
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MasterKitIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMasterKitID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MasterKitNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMasterKitName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MasterKitDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMasterKitDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MasterKitNotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMasterKitNotes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AssemblyQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AssemblyIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AssemblyNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AssemblyDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AssemblyNotesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyNotes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComponentQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComponentQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComponentIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComponentID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComponentNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComponentName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComponentDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComponentDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComponentLengthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComponentLength
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComponentWidthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComponentWidth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComponentThicknessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComponentThickness
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComponentRouterProgramCodeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComponentRouterProgramCode
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComponentInstructionsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComponentInstructions
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RawMaterialQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRawMaterialQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RawMaterialIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRawMaterialID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RawMaterialNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRawMaterialName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RawMaterialDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRawMaterialDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RawMaterialGradeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRawMaterialGrade
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RawMaterialLengthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRawMaterialLength
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RawMaterialWidthColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRawMaterialWidth
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RawMtaerialThicknessColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRawMtaerialThickness
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RawMaterialUOMColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRawMaterialUOM
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RawMaterialYeildColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRawMaterialYeild
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RawMaterialStandardCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRawMaterialStandardCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OperationQtyColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperationQty
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OperationIDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperationID
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OperationNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperationName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OperationDescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperationDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OperationStandardCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperationStandardCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MasterKitLaborCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMasterKitLaborCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MasterKitLaborOHCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMasterKitLaborOHCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MasterKitMaterialCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMasterKitMaterialCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MasterKitMaterialOHCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMasterKitMaterialOHCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MasterKitTotalCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMasterKitTotalCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AssemblyLaborCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyLaborCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AssemblyLaborOHCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyLaborOHCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AssemblyMaterialCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyMaterialCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AssemblyMaterialOHCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyMaterialOHCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AssemblyTotalCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyTotalCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComponentLaborCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComponentLaborCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComponentLaborOHCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComponentLaborOHCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComponentMaterialCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComponentMaterialCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComponentMaterialOHCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComponentMaterialOHCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ComponentTotalCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnComponentTotalCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RawMaterialOHCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRawMaterialOHCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RawMaterialTotalCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRawMaterialTotalCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OperationOHCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperationOHCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property OperationTotalCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnOperationTotalCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AssemblyBuyCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyBuyCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property MasterKitBuyCostColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnMasterKitBuyCost
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AssemblyMakeByDefaultColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAssemblyMakeByDefault
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
         Global.System.ComponentModel.Browsable(false)>  _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Default ReadOnly Property Item(ByVal index As Integer) As BOMDataTableRow
            Get
                Return CType(Me.Rows(index),BOMDataTableRow)
            End Get
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BOMDataTableRowChanging As BOMDataTableRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BOMDataTableRowChanged As BOMDataTableRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BOMDataTableRowDeleting As BOMDataTableRowChangeEventHandler
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Event BOMDataTableRowDeleted As BOMDataTableRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddBOMDataTableRow(ByVal row As BOMDataTableRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Function AddBOMDataTableRow( _
                    ByVal MasterKitName As String,  _
                    ByVal MasterKitDescription As String,  _
                    ByVal MasterKitNotes As String,  _
                    ByVal AssemblyQty As Double,  _
                    ByVal AssemblyName As String,  _
                    ByVal AssemblyDescription As String,  _
                    ByVal AssemblyNotes As String,  _
                    ByVal ComponentQty As Double,  _
                    ByVal ComponentName As String,  _
                    ByVal ComponentDescription As String,  _
                    ByVal ComponentLength As Double,  _
                    ByVal ComponentWidth As Double,  _
                    ByVal ComponentThickness As Double,  _
                    ByVal ComponentRouterProgramCode As String,  _
                    ByVal ComponentInstructions As String,  _
                    ByVal RawMaterialQty As Double,  _
                    ByVal RawMaterialName As String,  _
                    ByVal RawMaterialDescription As String,  _
                    ByVal RawMaterialGrade As String,  _
                    ByVal RawMaterialLength As Double,  _
                    ByVal RawMaterialWidth As Double,  _
                    ByVal RawMtaerialThickness As Double,  _
                    ByVal RawMaterialUOM As String,  _
                    ByVal RawMaterialYeild As Double,  _
                    ByVal RawMaterialStandardCost As Double,  _
                    ByVal OperationQty As Double,  _
                    ByVal OperationName As String,  _
                    ByVal OperationDescription As String,  _
                    ByVal OperationStandardCost As Double,  _
                    ByVal MasterKitLaborCost As Double,  _
                    ByVal MasterKitLaborOHCost As Double,  _
                    ByVal MasterKitMaterialCost As Double,  _
                    ByVal MasterKitMaterialOHCost As Double,  _
                    ByVal MasterKitTotalCost As Double,  _
                    ByVal AssemblyLaborCost As Double,  _
                    ByVal AssemblyLaborOHCost As Double,  _
                    ByVal AssemblyMaterialCost As Double,  _
                    ByVal AssemblyMaterialOHCost As Double,  _
                    ByVal AssemblyTotalCost As Double,  _
                    ByVal ComponentLaborCost As Double,  _
                    ByVal ComponentLaborOHCost As Double,  _
                    ByVal ComponentMaterialCost As Double,  _
                    ByVal ComponentMaterialOHCost As Double,  _
                    ByVal ComponentTotalCost As Double,  _
                    ByVal RawMaterialOHCost As Double,  _
                    ByVal RawMaterialTotalCost As Double,  _
                    ByVal OperationOHCost As Double,  _
                    ByVal OperationTotalCost As Double,  _
                    ByVal AssemblyBuyCost As Double,  _
                    ByVal MasterKitBuyCost As Double,  _
                    ByVal AssemblyMakeByDefault As Boolean) As BOMDataTableRow
            Dim rowBOMDataTableRow As BOMDataTableRow = CType(Me.NewRow,BOMDataTableRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, MasterKitName, MasterKitDescription, MasterKitNotes, AssemblyQty, Nothing, AssemblyName, AssemblyDescription, AssemblyNotes, ComponentQty, Nothing, ComponentName, ComponentDescription, ComponentLength, ComponentWidth, ComponentThickness, ComponentRouterProgramCode, ComponentInstructions, RawMaterialQty, Nothing, RawMaterialName, RawMaterialDescription, RawMaterialGrade, RawMaterialLength, RawMaterialWidth, RawMtaerialThickness, RawMaterialUOM, RawMaterialYeild, RawMaterialStandardCost, OperationQty, Nothing, OperationName, OperationDescription, OperationStandardCost, MasterKitLaborCost, MasterKitLaborOHCost, MasterKitMaterialCost, MasterKitMaterialOHCost, MasterKitTotalCost, AssemblyLaborCost, AssemblyLaborOHCost, AssemblyMaterialCost, AssemblyMaterialOHCost, AssemblyTotalCost, ComponentLaborCost, ComponentLaborOHCost, ComponentMaterialCost, ComponentMaterialOHCost, ComponentTotalCost, RawMaterialOHCost, RawMaterialTotalCost, OperationOHCost, OperationTotalCost, AssemblyBuyCost, MasterKitBuyCost, AssemblyMakeByDefault}
            rowBOMDataTableRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowBOMDataTableRow)
            Return rowBOMDataTableRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As BOMDataTableDataTable = CType(MyBase.Clone,BOMDataTableDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New BOMDataTableDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnMasterKitID = MyBase.Columns("MasterKitID")
            Me.columnMasterKitName = MyBase.Columns("MasterKitName")
            Me.columnMasterKitDescription = MyBase.Columns("MasterKitDescription")
            Me.columnMasterKitNotes = MyBase.Columns("MasterKitNotes")
            Me.columnAssemblyQty = MyBase.Columns("AssemblyQty")
            Me.columnAssemblyID = MyBase.Columns("AssemblyID")
            Me.columnAssemblyName = MyBase.Columns("AssemblyName")
            Me.columnAssemblyDescription = MyBase.Columns("AssemblyDescription")
            Me.columnAssemblyNotes = MyBase.Columns("AssemblyNotes")
            Me.columnComponentQty = MyBase.Columns("ComponentQty")
            Me.columnComponentID = MyBase.Columns("ComponentID")
            Me.columnComponentName = MyBase.Columns("ComponentName")
            Me.columnComponentDescription = MyBase.Columns("ComponentDescription")
            Me.columnComponentLength = MyBase.Columns("ComponentLength")
            Me.columnComponentWidth = MyBase.Columns("ComponentWidth")
            Me.columnComponentThickness = MyBase.Columns("ComponentThickness")
            Me.columnComponentRouterProgramCode = MyBase.Columns("ComponentRouterProgramCode")
            Me.columnComponentInstructions = MyBase.Columns("ComponentInstructions")
            Me.columnRawMaterialQty = MyBase.Columns("RawMaterialQty")
            Me.columnRawMaterialID = MyBase.Columns("RawMaterialID")
            Me.columnRawMaterialName = MyBase.Columns("RawMaterialName")
            Me.columnRawMaterialDescription = MyBase.Columns("RawMaterialDescription")
            Me.columnRawMaterialGrade = MyBase.Columns("RawMaterialGrade")
            Me.columnRawMaterialLength = MyBase.Columns("RawMaterialLength")
            Me.columnRawMaterialWidth = MyBase.Columns("RawMaterialWidth")
            Me.columnRawMtaerialThickness = MyBase.Columns("RawMtaerialThickness")
            Me.columnRawMaterialUOM = MyBase.Columns("RawMaterialUOM")
            Me.columnRawMaterialYeild = MyBase.Columns("RawMaterialYeild")
            Me.columnRawMaterialStandardCost = MyBase.Columns("RawMaterialStandardCost")
            Me.columnOperationQty = MyBase.Columns("OperationQty")
            Me.columnOperationID = MyBase.Columns("OperationID")
            Me.columnOperationName = MyBase.Columns("OperationName")
            Me.columnOperationDescription = MyBase.Columns("OperationDescription")
            Me.columnOperationStandardCost = MyBase.Columns("OperationStandardCost")
            Me.columnMasterKitLaborCost = MyBase.Columns("MasterKitLaborCost")
            Me.columnMasterKitLaborOHCost = MyBase.Columns("MasterKitLaborOHCost")
            Me.columnMasterKitMaterialCost = MyBase.Columns("MasterKitMaterialCost")
            Me.columnMasterKitMaterialOHCost = MyBase.Columns("MasterKitMaterialOHCost")
            Me.columnMasterKitTotalCost = MyBase.Columns("MasterKitTotalCost")
            Me.columnAssemblyLaborCost = MyBase.Columns("AssemblyLaborCost")
            Me.columnAssemblyLaborOHCost = MyBase.Columns("AssemblyLaborOHCost")
            Me.columnAssemblyMaterialCost = MyBase.Columns("AssemblyMaterialCost")
            Me.columnAssemblyMaterialOHCost = MyBase.Columns("AssemblyMaterialOHCost")
            Me.columnAssemblyTotalCost = MyBase.Columns("AssemblyTotalCost")
            Me.columnComponentLaborCost = MyBase.Columns("ComponentLaborCost")
            Me.columnComponentLaborOHCost = MyBase.Columns("ComponentLaborOHCost")
            Me.columnComponentMaterialCost = MyBase.Columns("ComponentMaterialCost")
            Me.columnComponentMaterialOHCost = MyBase.Columns("ComponentMaterialOHCost")
            Me.columnComponentTotalCost = MyBase.Columns("ComponentTotalCost")
            Me.columnRawMaterialOHCost = MyBase.Columns("RawMaterialOHCost")
            Me.columnRawMaterialTotalCost = MyBase.Columns("RawMaterialTotalCost")
            Me.columnOperationOHCost = MyBase.Columns("OperationOHCost")
            Me.columnOperationTotalCost = MyBase.Columns("OperationTotalCost")
            Me.columnAssemblyBuyCost = MyBase.Columns("AssemblyBuyCost")
            Me.columnMasterKitBuyCost = MyBase.Columns("MasterKitBuyCost")
            Me.columnAssemblyMakeByDefault = MyBase.Columns("AssemblyMakeByDefault")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnMasterKitID = New Global.System.Data.DataColumn("MasterKitID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMasterKitID)
            Me.columnMasterKitName = New Global.System.Data.DataColumn("MasterKitName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMasterKitName)
            Me.columnMasterKitDescription = New Global.System.Data.DataColumn("MasterKitDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMasterKitDescription)
            Me.columnMasterKitNotes = New Global.System.Data.DataColumn("MasterKitNotes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMasterKitNotes)
            Me.columnAssemblyQty = New Global.System.Data.DataColumn("AssemblyQty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyQty)
            Me.columnAssemblyID = New Global.System.Data.DataColumn("AssemblyID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyID)
            Me.columnAssemblyName = New Global.System.Data.DataColumn("AssemblyName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyName)
            Me.columnAssemblyDescription = New Global.System.Data.DataColumn("AssemblyDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyDescription)
            Me.columnAssemblyNotes = New Global.System.Data.DataColumn("AssemblyNotes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyNotes)
            Me.columnComponentQty = New Global.System.Data.DataColumn("ComponentQty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComponentQty)
            Me.columnComponentID = New Global.System.Data.DataColumn("ComponentID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComponentID)
            Me.columnComponentName = New Global.System.Data.DataColumn("ComponentName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComponentName)
            Me.columnComponentDescription = New Global.System.Data.DataColumn("ComponentDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComponentDescription)
            Me.columnComponentLength = New Global.System.Data.DataColumn("ComponentLength", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComponentLength)
            Me.columnComponentWidth = New Global.System.Data.DataColumn("ComponentWidth", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComponentWidth)
            Me.columnComponentThickness = New Global.System.Data.DataColumn("ComponentThickness", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComponentThickness)
            Me.columnComponentRouterProgramCode = New Global.System.Data.DataColumn("ComponentRouterProgramCode", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComponentRouterProgramCode)
            Me.columnComponentInstructions = New Global.System.Data.DataColumn("ComponentInstructions", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComponentInstructions)
            Me.columnRawMaterialQty = New Global.System.Data.DataColumn("RawMaterialQty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRawMaterialQty)
            Me.columnRawMaterialID = New Global.System.Data.DataColumn("RawMaterialID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRawMaterialID)
            Me.columnRawMaterialName = New Global.System.Data.DataColumn("RawMaterialName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRawMaterialName)
            Me.columnRawMaterialDescription = New Global.System.Data.DataColumn("RawMaterialDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRawMaterialDescription)
            Me.columnRawMaterialGrade = New Global.System.Data.DataColumn("RawMaterialGrade", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRawMaterialGrade)
            Me.columnRawMaterialLength = New Global.System.Data.DataColumn("RawMaterialLength", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRawMaterialLength)
            Me.columnRawMaterialWidth = New Global.System.Data.DataColumn("RawMaterialWidth", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRawMaterialWidth)
            Me.columnRawMtaerialThickness = New Global.System.Data.DataColumn("RawMtaerialThickness", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRawMtaerialThickness)
            Me.columnRawMaterialUOM = New Global.System.Data.DataColumn("RawMaterialUOM", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRawMaterialUOM)
            Me.columnRawMaterialYeild = New Global.System.Data.DataColumn("RawMaterialYeild", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRawMaterialYeild)
            Me.columnRawMaterialStandardCost = New Global.System.Data.DataColumn("RawMaterialStandardCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRawMaterialStandardCost)
            Me.columnOperationQty = New Global.System.Data.DataColumn("OperationQty", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperationQty)
            Me.columnOperationID = New Global.System.Data.DataColumn("OperationID", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperationID)
            Me.columnOperationName = New Global.System.Data.DataColumn("OperationName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperationName)
            Me.columnOperationDescription = New Global.System.Data.DataColumn("OperationDescription", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperationDescription)
            Me.columnOperationStandardCost = New Global.System.Data.DataColumn("OperationStandardCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperationStandardCost)
            Me.columnMasterKitLaborCost = New Global.System.Data.DataColumn("MasterKitLaborCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMasterKitLaborCost)
            Me.columnMasterKitLaborOHCost = New Global.System.Data.DataColumn("MasterKitLaborOHCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMasterKitLaborOHCost)
            Me.columnMasterKitMaterialCost = New Global.System.Data.DataColumn("MasterKitMaterialCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMasterKitMaterialCost)
            Me.columnMasterKitMaterialOHCost = New Global.System.Data.DataColumn("MasterKitMaterialOHCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMasterKitMaterialOHCost)
            Me.columnMasterKitTotalCost = New Global.System.Data.DataColumn("MasterKitTotalCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMasterKitTotalCost)
            Me.columnAssemblyLaborCost = New Global.System.Data.DataColumn("AssemblyLaborCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyLaborCost)
            Me.columnAssemblyLaborOHCost = New Global.System.Data.DataColumn("AssemblyLaborOHCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyLaborOHCost)
            Me.columnAssemblyMaterialCost = New Global.System.Data.DataColumn("AssemblyMaterialCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyMaterialCost)
            Me.columnAssemblyMaterialOHCost = New Global.System.Data.DataColumn("AssemblyMaterialOHCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyMaterialOHCost)
            Me.columnAssemblyTotalCost = New Global.System.Data.DataColumn("AssemblyTotalCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyTotalCost)
            Me.columnComponentLaborCost = New Global.System.Data.DataColumn("ComponentLaborCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComponentLaborCost)
            Me.columnComponentLaborOHCost = New Global.System.Data.DataColumn("ComponentLaborOHCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComponentLaborOHCost)
            Me.columnComponentMaterialCost = New Global.System.Data.DataColumn("ComponentMaterialCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComponentMaterialCost)
            Me.columnComponentMaterialOHCost = New Global.System.Data.DataColumn("ComponentMaterialOHCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComponentMaterialOHCost)
            Me.columnComponentTotalCost = New Global.System.Data.DataColumn("ComponentTotalCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnComponentTotalCost)
            Me.columnRawMaterialOHCost = New Global.System.Data.DataColumn("RawMaterialOHCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRawMaterialOHCost)
            Me.columnRawMaterialTotalCost = New Global.System.Data.DataColumn("RawMaterialTotalCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRawMaterialTotalCost)
            Me.columnOperationOHCost = New Global.System.Data.DataColumn("OperationOHCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperationOHCost)
            Me.columnOperationTotalCost = New Global.System.Data.DataColumn("OperationTotalCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnOperationTotalCost)
            Me.columnAssemblyBuyCost = New Global.System.Data.DataColumn("AssemblyBuyCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyBuyCost)
            Me.columnMasterKitBuyCost = New Global.System.Data.DataColumn("MasterKitBuyCost", GetType(Double), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnMasterKitBuyCost)
            Me.columnAssemblyMakeByDefault = New Global.System.Data.DataColumn("AssemblyMakeByDefault", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAssemblyMakeByDefault)
            Me.columnMasterKitID.AutoIncrement = true
            Me.columnMasterKitID.AutoIncrementSeed = -1
            Me.columnMasterKitID.AutoIncrementStep = -1
            Me.columnMasterKitID.AllowDBNull = false
            Me.columnMasterKitID.ReadOnly = true
            Me.columnMasterKitName.MaxLength = 50
            Me.columnMasterKitDescription.MaxLength = 50
            Me.columnMasterKitNotes.MaxLength = 1000
            Me.columnAssemblyID.AutoIncrement = true
            Me.columnAssemblyID.AutoIncrementSeed = -1
            Me.columnAssemblyID.AutoIncrementStep = -1
            Me.columnAssemblyID.ReadOnly = true
            Me.columnAssemblyName.MaxLength = 50
            Me.columnAssemblyDescription.MaxLength = 50
            Me.columnAssemblyNotes.MaxLength = 1000
            Me.columnComponentID.AutoIncrement = true
            Me.columnComponentID.AutoIncrementSeed = -1
            Me.columnComponentID.AutoIncrementStep = -1
            Me.columnComponentID.ReadOnly = true
            Me.columnComponentName.MaxLength = 50
            Me.columnComponentDescription.MaxLength = 50
            Me.columnComponentRouterProgramCode.MaxLength = 250
            Me.columnComponentInstructions.MaxLength = 250
            Me.columnRawMaterialID.AutoIncrement = true
            Me.columnRawMaterialID.AutoIncrementSeed = -1
            Me.columnRawMaterialID.AutoIncrementStep = -1
            Me.columnRawMaterialID.ReadOnly = true
            Me.columnRawMaterialName.MaxLength = 50
            Me.columnRawMaterialDescription.MaxLength = 50
            Me.columnRawMaterialGrade.MaxLength = 50
            Me.columnRawMaterialUOM.MaxLength = 50
            Me.columnOperationID.AutoIncrement = true
            Me.columnOperationID.AutoIncrementSeed = -1
            Me.columnOperationID.AutoIncrementStep = -1
            Me.columnOperationID.ReadOnly = true
            Me.columnOperationName.MaxLength = 50
            Me.columnOperationDescription.MaxLength = 50
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function NewBOMDataTableRow() As BOMDataTableRow
            Return CType(Me.NewRow,BOMDataTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New BOMDataTableRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(BOMDataTableRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.BOMDataTableRowChangedEvent) Is Nothing) Then
                RaiseEvent BOMDataTableRowChanged(Me, New BOMDataTableRowChangeEvent(CType(e.Row,BOMDataTableRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.BOMDataTableRowChangingEvent) Is Nothing) Then
                RaiseEvent BOMDataTableRowChanging(Me, New BOMDataTableRowChangeEvent(CType(e.Row,BOMDataTableRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.BOMDataTableRowDeletedEvent) Is Nothing) Then
                RaiseEvent BOMDataTableRowDeleted(Me, New BOMDataTableRowChangeEvent(CType(e.Row,BOMDataTableRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.BOMDataTableRowDeletingEvent) Is Nothing) Then
                RaiseEvent BOMDataTableRowDeleting(Me, New BOMDataTableRowChangeEvent(CType(e.Row,BOMDataTableRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub RemoveBOMDataTableRow(ByVal row As BOMDataTableRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As dsBOM = New dsBOM()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "BOMDataTableDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try 
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0
                            
                            Do While ((s1.Position <> s1.Length)  _
                                        AndAlso (s1.ReadByte = s2.ReadByte))
                                
                                
                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If
                        
                    Loop
                Finally
                    If (Not (s1) Is Nothing) Then
                        s1.Close
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close
                    End If
                End Try
            End If
            xs.Add(dsSchema)
            Return type
        End Function
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class BOMDataTableRow
        Inherits Global.System.Data.DataRow
        
        Private tableBOMDataTable As BOMDataTableDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableBOMDataTable = CType(Me.Table,BOMDataTableDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MasterKitID() As Long
            Get
                Return CType(Me(Me.tableBOMDataTable.MasterKitIDColumn),Long)
            End Get
            Set
                Me(Me.tableBOMDataTable.MasterKitIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MasterKitName() As String
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.MasterKitNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MasterKitName' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.MasterKitNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MasterKitDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.MasterKitDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MasterKitDescription' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.MasterKitDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MasterKitNotes() As String
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.MasterKitNotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MasterKitNotes' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.MasterKitNotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AssemblyQty() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.AssemblyQtyColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyQty' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.AssemblyQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AssemblyID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.AssemblyIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyID' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.AssemblyIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AssemblyName() As String
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.AssemblyNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyName' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.AssemblyNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AssemblyDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.AssemblyDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyDescription' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.AssemblyDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AssemblyNotes() As String
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.AssemblyNotesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyNotes' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.AssemblyNotesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComponentQty() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.ComponentQtyColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ComponentQty' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.ComponentQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComponentID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.ComponentIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ComponentID' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.ComponentIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComponentName() As String
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.ComponentNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ComponentName' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.ComponentNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComponentDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.ComponentDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ComponentDescription' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.ComponentDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComponentLength() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.ComponentLengthColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ComponentLength' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.ComponentLengthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComponentWidth() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.ComponentWidthColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ComponentWidth' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.ComponentWidthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComponentThickness() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.ComponentThicknessColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ComponentThickness' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.ComponentThicknessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComponentRouterProgramCode() As String
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.ComponentRouterProgramCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ComponentRouterProgramCode' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.ComponentRouterProgramCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComponentInstructions() As String
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.ComponentInstructionsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ComponentInstructions' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.ComponentInstructionsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RawMaterialQty() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.RawMaterialQtyColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RawMaterialQty' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.RawMaterialQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RawMaterialID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.RawMaterialIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RawMaterialID' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.RawMaterialIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RawMaterialName() As String
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.RawMaterialNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RawMaterialName' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.RawMaterialNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RawMaterialDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.RawMaterialDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RawMaterialDescription' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.RawMaterialDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RawMaterialGrade() As String
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.RawMaterialGradeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RawMaterialGrade' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.RawMaterialGradeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RawMaterialLength() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.RawMaterialLengthColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RawMaterialLength' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.RawMaterialLengthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RawMaterialWidth() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.RawMaterialWidthColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RawMaterialWidth' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.RawMaterialWidthColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RawMtaerialThickness() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.RawMtaerialThicknessColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RawMtaerialThickness' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.RawMtaerialThicknessColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RawMaterialUOM() As String
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.RawMaterialUOMColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RawMaterialUOM' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.RawMaterialUOMColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RawMaterialYeild() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.RawMaterialYeildColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RawMaterialYeild' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.RawMaterialYeildColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RawMaterialStandardCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.RawMaterialStandardCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RawMaterialStandardCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.RawMaterialStandardCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OperationQty() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.OperationQtyColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperationQty' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.OperationQtyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OperationID() As Long
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.OperationIDColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperationID' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.OperationIDColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OperationName() As String
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.OperationNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperationName' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.OperationNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OperationDescription() As String
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.OperationDescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperationDescription' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.OperationDescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OperationStandardCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.OperationStandardCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperationStandardCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.OperationStandardCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MasterKitLaborCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.MasterKitLaborCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MasterKitLaborCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.MasterKitLaborCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MasterKitLaborOHCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.MasterKitLaborOHCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MasterKitLaborOHCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.MasterKitLaborOHCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MasterKitMaterialCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.MasterKitMaterialCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MasterKitMaterialCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.MasterKitMaterialCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MasterKitMaterialOHCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.MasterKitMaterialOHCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MasterKitMaterialOHCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.MasterKitMaterialOHCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MasterKitTotalCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.MasterKitTotalCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MasterKitTotalCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.MasterKitTotalCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AssemblyLaborCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.AssemblyLaborCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyLaborCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.AssemblyLaborCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AssemblyLaborOHCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.AssemblyLaborOHCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyLaborOHCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.AssemblyLaborOHCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AssemblyMaterialCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.AssemblyMaterialCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyMaterialCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.AssemblyMaterialCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AssemblyMaterialOHCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.AssemblyMaterialOHCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyMaterialOHCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.AssemblyMaterialOHCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AssemblyTotalCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.AssemblyTotalCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyTotalCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.AssemblyTotalCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComponentLaborCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.ComponentLaborCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ComponentLaborCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.ComponentLaborCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComponentLaborOHCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.ComponentLaborOHCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ComponentLaborOHCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.ComponentLaborOHCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComponentMaterialCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.ComponentMaterialCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ComponentMaterialCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.ComponentMaterialCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComponentMaterialOHCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.ComponentMaterialOHCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ComponentMaterialOHCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.ComponentMaterialOHCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ComponentTotalCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.ComponentTotalCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ComponentTotalCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.ComponentTotalCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RawMaterialOHCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.RawMaterialOHCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RawMaterialOHCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.RawMaterialOHCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RawMaterialTotalCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.RawMaterialTotalCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RawMaterialTotalCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.RawMaterialTotalCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OperationOHCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.OperationOHCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperationOHCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.OperationOHCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property OperationTotalCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.OperationTotalCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'OperationTotalCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.OperationTotalCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AssemblyBuyCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.AssemblyBuyCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyBuyCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.AssemblyBuyCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property MasterKitBuyCost() As Double
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.MasterKitBuyCostColumn),Double)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MasterKitBuyCost' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.MasterKitBuyCostColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AssemblyMakeByDefault() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableBOMDataTable.AssemblyMakeByDefaultColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AssemblyMakeByDefault' in table 'BOMDataTable' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableBOMDataTable.AssemblyMakeByDefaultColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMasterKitNameNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.MasterKitNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMasterKitNameNull()
            Me(Me.tableBOMDataTable.MasterKitNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMasterKitDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.MasterKitDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMasterKitDescriptionNull()
            Me(Me.tableBOMDataTable.MasterKitDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMasterKitNotesNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.MasterKitNotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMasterKitNotesNull()
            Me(Me.tableBOMDataTable.MasterKitNotesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAssemblyQtyNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.AssemblyQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAssemblyQtyNull()
            Me(Me.tableBOMDataTable.AssemblyQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAssemblyIDNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.AssemblyIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAssemblyIDNull()
            Me(Me.tableBOMDataTable.AssemblyIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAssemblyNameNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.AssemblyNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAssemblyNameNull()
            Me(Me.tableBOMDataTable.AssemblyNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAssemblyDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.AssemblyDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAssemblyDescriptionNull()
            Me(Me.tableBOMDataTable.AssemblyDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAssemblyNotesNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.AssemblyNotesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAssemblyNotesNull()
            Me(Me.tableBOMDataTable.AssemblyNotesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsComponentQtyNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.ComponentQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetComponentQtyNull()
            Me(Me.tableBOMDataTable.ComponentQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsComponentIDNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.ComponentIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetComponentIDNull()
            Me(Me.tableBOMDataTable.ComponentIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsComponentNameNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.ComponentNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetComponentNameNull()
            Me(Me.tableBOMDataTable.ComponentNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsComponentDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.ComponentDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetComponentDescriptionNull()
            Me(Me.tableBOMDataTable.ComponentDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsComponentLengthNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.ComponentLengthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetComponentLengthNull()
            Me(Me.tableBOMDataTable.ComponentLengthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsComponentWidthNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.ComponentWidthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetComponentWidthNull()
            Me(Me.tableBOMDataTable.ComponentWidthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsComponentThicknessNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.ComponentThicknessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetComponentThicknessNull()
            Me(Me.tableBOMDataTable.ComponentThicknessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsComponentRouterProgramCodeNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.ComponentRouterProgramCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetComponentRouterProgramCodeNull()
            Me(Me.tableBOMDataTable.ComponentRouterProgramCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsComponentInstructionsNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.ComponentInstructionsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetComponentInstructionsNull()
            Me(Me.tableBOMDataTable.ComponentInstructionsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRawMaterialQtyNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.RawMaterialQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRawMaterialQtyNull()
            Me(Me.tableBOMDataTable.RawMaterialQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRawMaterialIDNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.RawMaterialIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRawMaterialIDNull()
            Me(Me.tableBOMDataTable.RawMaterialIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRawMaterialNameNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.RawMaterialNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRawMaterialNameNull()
            Me(Me.tableBOMDataTable.RawMaterialNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRawMaterialDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.RawMaterialDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRawMaterialDescriptionNull()
            Me(Me.tableBOMDataTable.RawMaterialDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRawMaterialGradeNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.RawMaterialGradeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRawMaterialGradeNull()
            Me(Me.tableBOMDataTable.RawMaterialGradeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRawMaterialLengthNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.RawMaterialLengthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRawMaterialLengthNull()
            Me(Me.tableBOMDataTable.RawMaterialLengthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRawMaterialWidthNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.RawMaterialWidthColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRawMaterialWidthNull()
            Me(Me.tableBOMDataTable.RawMaterialWidthColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRawMtaerialThicknessNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.RawMtaerialThicknessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRawMtaerialThicknessNull()
            Me(Me.tableBOMDataTable.RawMtaerialThicknessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRawMaterialUOMNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.RawMaterialUOMColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRawMaterialUOMNull()
            Me(Me.tableBOMDataTable.RawMaterialUOMColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRawMaterialYeildNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.RawMaterialYeildColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRawMaterialYeildNull()
            Me(Me.tableBOMDataTable.RawMaterialYeildColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRawMaterialStandardCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.RawMaterialStandardCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRawMaterialStandardCostNull()
            Me(Me.tableBOMDataTable.RawMaterialStandardCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOperationQtyNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.OperationQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOperationQtyNull()
            Me(Me.tableBOMDataTable.OperationQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOperationIDNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.OperationIDColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOperationIDNull()
            Me(Me.tableBOMDataTable.OperationIDColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOperationNameNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.OperationNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOperationNameNull()
            Me(Me.tableBOMDataTable.OperationNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOperationDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.OperationDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOperationDescriptionNull()
            Me(Me.tableBOMDataTable.OperationDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOperationStandardCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.OperationStandardCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOperationStandardCostNull()
            Me(Me.tableBOMDataTable.OperationStandardCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMasterKitLaborCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.MasterKitLaborCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMasterKitLaborCostNull()
            Me(Me.tableBOMDataTable.MasterKitLaborCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMasterKitLaborOHCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.MasterKitLaborOHCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMasterKitLaborOHCostNull()
            Me(Me.tableBOMDataTable.MasterKitLaborOHCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMasterKitMaterialCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.MasterKitMaterialCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMasterKitMaterialCostNull()
            Me(Me.tableBOMDataTable.MasterKitMaterialCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMasterKitMaterialOHCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.MasterKitMaterialOHCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMasterKitMaterialOHCostNull()
            Me(Me.tableBOMDataTable.MasterKitMaterialOHCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMasterKitTotalCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.MasterKitTotalCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMasterKitTotalCostNull()
            Me(Me.tableBOMDataTable.MasterKitTotalCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAssemblyLaborCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.AssemblyLaborCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAssemblyLaborCostNull()
            Me(Me.tableBOMDataTable.AssemblyLaborCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAssemblyLaborOHCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.AssemblyLaborOHCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAssemblyLaborOHCostNull()
            Me(Me.tableBOMDataTable.AssemblyLaborOHCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAssemblyMaterialCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.AssemblyMaterialCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAssemblyMaterialCostNull()
            Me(Me.tableBOMDataTable.AssemblyMaterialCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAssemblyMaterialOHCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.AssemblyMaterialOHCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAssemblyMaterialOHCostNull()
            Me(Me.tableBOMDataTable.AssemblyMaterialOHCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAssemblyTotalCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.AssemblyTotalCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAssemblyTotalCostNull()
            Me(Me.tableBOMDataTable.AssemblyTotalCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsComponentLaborCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.ComponentLaborCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetComponentLaborCostNull()
            Me(Me.tableBOMDataTable.ComponentLaborCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsComponentLaborOHCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.ComponentLaborOHCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetComponentLaborOHCostNull()
            Me(Me.tableBOMDataTable.ComponentLaborOHCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsComponentMaterialCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.ComponentMaterialCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetComponentMaterialCostNull()
            Me(Me.tableBOMDataTable.ComponentMaterialCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsComponentMaterialOHCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.ComponentMaterialOHCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetComponentMaterialOHCostNull()
            Me(Me.tableBOMDataTable.ComponentMaterialOHCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsComponentTotalCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.ComponentTotalCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetComponentTotalCostNull()
            Me(Me.tableBOMDataTable.ComponentTotalCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRawMaterialOHCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.RawMaterialOHCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRawMaterialOHCostNull()
            Me(Me.tableBOMDataTable.RawMaterialOHCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsRawMaterialTotalCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.RawMaterialTotalCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetRawMaterialTotalCostNull()
            Me(Me.tableBOMDataTable.RawMaterialTotalCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOperationOHCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.OperationOHCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOperationOHCostNull()
            Me(Me.tableBOMDataTable.OperationOHCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsOperationTotalCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.OperationTotalCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetOperationTotalCostNull()
            Me(Me.tableBOMDataTable.OperationTotalCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAssemblyBuyCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.AssemblyBuyCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAssemblyBuyCostNull()
            Me(Me.tableBOMDataTable.AssemblyBuyCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsMasterKitBuyCostNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.MasterKitBuyCostColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetMasterKitBuyCostNull()
            Me(Me.tableBOMDataTable.MasterKitBuyCostColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAssemblyMakeByDefaultNull() As Boolean
            Return Me.IsNull(Me.tableBOMDataTable.AssemblyMakeByDefaultColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAssemblyMakeByDefaultNull()
            Me(Me.tableBOMDataTable.AssemblyMakeByDefaultColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Row event argument class
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Class BOMDataTableRowChangeEvent
        Inherits Global.System.EventArgs
        
        Private eventRow As BOMDataTableRow
        
        Private eventAction As Global.System.Data.DataRowAction
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New(ByVal row As BOMDataTableRow, ByVal action As Global.System.Data.DataRowAction)
            MyBase.New
            Me.eventRow = row
            Me.eventAction = action
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Row() As BOMDataTableRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property Action() As Global.System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
End Class
