Option Strict Off
Option Explicit On

'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlRootAttribute("DataSetWeb"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class DataSetWeb
    Inherits Global.System.Data.DataSet
    
    Private tableWebPresets As WebPresetsDataTable
    
    Private tableWebPresets2 As WebPresets2DataTable
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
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
            If (Not (ds.Tables("WebPresets")) Is Nothing) Then
                MyBase.Tables.Add(New WebPresetsDataTable(ds.Tables("WebPresets")))
            End If
            If (Not (ds.Tables("WebPresets2")) Is Nothing) Then
                MyBase.Tables.Add(New WebPresets2DataTable(ds.Tables("WebPresets2")))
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
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler Me.Relations.CollectionChanged, schemaChangedHandler
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WebPresets() As WebPresetsDataTable
        Get
            Return Me.tableWebPresets
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0"),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property WebPresets2() As WebPresets2DataTable
        Get
            Return Me.tableWebPresets2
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
        Dim cln As DataSetWeb = CType(MyBase.Clone,DataSetWeb)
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
            If (Not (ds.Tables("WebPresets")) Is Nothing) Then
                MyBase.Tables.Add(New WebPresetsDataTable(ds.Tables("WebPresets")))
            End If
            If (Not (ds.Tables("WebPresets2")) Is Nothing) Then
                MyBase.Tables.Add(New WebPresets2DataTable(ds.Tables("WebPresets2")))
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
        Me.tableWebPresets = CType(MyBase.Tables("WebPresets"),WebPresetsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableWebPresets) Is Nothing) Then
                Me.tableWebPresets.InitVars
            End If
        End If
        Me.tableWebPresets2 = CType(MyBase.Tables("WebPresets2"),WebPresets2DataTable)
        If (initTable = true) Then
            If (Not (Me.tableWebPresets2) Is Nothing) Then
                Me.tableWebPresets2.InitVars
            End If
        End If
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub InitClass()
        Me.DataSetName = "DataSetWeb"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/DataSetWeb.xsd"
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableWebPresets = New WebPresetsDataTable()
        MyBase.Tables.Add(Me.tableWebPresets)
        Me.tableWebPresets2 = New WebPresets2DataTable()
        MyBase.Tables.Add(Me.tableWebPresets2)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeWebPresets() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Function ShouldSerializeWebPresets2() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
    Private Sub SchemaChanged(ByVal sender As Object, ByVal e As Global.System.ComponentModel.CollectionChangeEventArgs)
        If (e.Action = Global.System.ComponentModel.CollectionChangeAction.Remove) Then
            Me.InitVars
        End If
    End Sub
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class WebPresetsDataTable
        Inherits Global.System.Data.TypedTableBase(Of WebPresetsRow)
        
        Private columnCRC32 As Global.System.Data.DataColumn
        
        Private columnDateTime As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnChemistry As Global.System.Data.DataColumn
        
        Private columnBrandName As Global.System.Data.DataColumn
        
        Private columnRatedCapacity As Global.System.Data.DataColumn
        
        Private columnManufacturerLink As Global.System.Data.DataColumn
        
        Private columnDistributorLink As Global.System.Data.DataColumn
        
        Private columnCostPerCell As Global.System.Data.DataColumn
        
        Private columnWhPerCell As Global.System.Data.DataColumn
        
        Private columnCostPerWh As Global.System.Data.DataColumn
        
        Private columnTestedBy As Global.System.Data.DataColumn
        
        Private columnHasGraph As Global.System.Data.DataColumn
        
        Private columnHasPreset As Global.System.Data.DataColumn
        
        Private columnCustomFuel As Global.System.Data.DataColumn
        
        Private columnLCD1 As Global.System.Data.DataColumn
        
        Private columnLCD2 As Global.System.Data.DataColumn
        
        Private columnPresetVer As Global.System.Data.DataColumn
        
        Private columnCharger As Global.System.Data.DataColumn
        
        Private columnCopyCNT As Global.System.Data.DataColumn
        
        Private columnPresetData As Global.System.Data.DataColumn
        
        Private columnRatedDschC As Global.System.Data.DataColumn
        
        Private columnTempTested As Global.System.Data.DataColumn
        
        Private columnChargeCRate As Global.System.Data.DataColumn
        
        Private columnRenrafenMinutes As Global.System.Data.DataColumn
        
        Private columnAvgDschVolts As Global.System.Data.DataColumn
        
        Private columnDschCRate As Global.System.Data.DataColumn
        
        Private columnDschAhOUT As Global.System.Data.DataColumn
        
        Private columnRenrafenVolts As Global.System.Data.DataColumn
        
        Private columnDschVolts As Global.System.Data.DataColumn
        
        Private columnCycleLife80 As Global.System.Data.DataColumn
        
        Private columnCyclesTested As Global.System.Data.DataColumn
        
        Private columnInternalRes As Global.System.Data.DataColumn
        
        Private columnDeleteNow As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "WebPresets"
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
        Public ReadOnly Property CRC32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRC32
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChemistryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChemistry
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BrandNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBrandName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RatedCapacityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatedCapacity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ManufacturerLinkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManufacturerLink
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DistributorLinkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistributorLink
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CostPerCellColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostPerCell
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WhPerCellColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWhPerCell
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CostPerWhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostPerWh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TestedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTestedBy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HasGraphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHasGraph
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HasPresetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHasPreset
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CustomFuelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomFuel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LCD1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLCD1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LCD2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLCD2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PresetVerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPresetVer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChargerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCharger
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CopyCNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCopyCNT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PresetDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPresetData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RatedDschCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatedDschC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TempTestedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTempTested
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChargeCRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChargeCRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RenrafenMinutesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRenrafenMinutes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AvgDschVoltsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvgDschVolts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DschCRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDschCRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DschAhOUTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDschAhOUT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RenrafenVoltsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRenrafenVolts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DschVoltsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDschVolts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CycleLife80Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCycleLife80
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CyclesTestedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCyclesTested
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property InternalResColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInternalRes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DeleteNowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeleteNow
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As WebPresetsRow
            Get
                Return CType(Me.Rows(index),WebPresetsRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overloads Sub AddWebPresetsRow(ByVal row As WebPresetsRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WebPresetsDataTable = CType(MyBase.Clone,WebPresetsDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WebPresetsDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCRC32 = MyBase.Columns("CRC32")
            Me.columnDateTime = MyBase.Columns("DateTime")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnChemistry = MyBase.Columns("Chemistry")
            Me.columnBrandName = MyBase.Columns("BrandName")
            Me.columnRatedCapacity = MyBase.Columns("RatedCapacity")
            Me.columnManufacturerLink = MyBase.Columns("ManufacturerLink")
            Me.columnDistributorLink = MyBase.Columns("DistributorLink")
            Me.columnCostPerCell = MyBase.Columns("CostPerCell")
            Me.columnWhPerCell = MyBase.Columns("WhPerCell")
            Me.columnCostPerWh = MyBase.Columns("CostPerWh")
            Me.columnTestedBy = MyBase.Columns("TestedBy")
            Me.columnHasGraph = MyBase.Columns("HasGraph")
            Me.columnHasPreset = MyBase.Columns("HasPreset")
            Me.columnCustomFuel = MyBase.Columns("CustomFuel")
            Me.columnLCD1 = MyBase.Columns("LCD1")
            Me.columnLCD2 = MyBase.Columns("LCD2")
            Me.columnPresetVer = MyBase.Columns("PresetVer")
            Me.columnCharger = MyBase.Columns("Charger")
            Me.columnCopyCNT = MyBase.Columns("CopyCNT")
            Me.columnPresetData = MyBase.Columns("PresetData")
            Me.columnRatedDschC = MyBase.Columns("RatedDschC")
            Me.columnTempTested = MyBase.Columns("TempTested")
            Me.columnChargeCRate = MyBase.Columns("ChargeCRate")
            Me.columnRenrafenMinutes = MyBase.Columns("RenrafenMinutes")
            Me.columnAvgDschVolts = MyBase.Columns("AvgDschVolts")
            Me.columnDschCRate = MyBase.Columns("DschCRate")
            Me.columnDschAhOUT = MyBase.Columns("DschAhOUT")
            Me.columnRenrafenVolts = MyBase.Columns("RenrafenVolts")
            Me.columnDschVolts = MyBase.Columns("DschVolts")
            Me.columnCycleLife80 = MyBase.Columns("CycleLife80")
            Me.columnCyclesTested = MyBase.Columns("CyclesTested")
            Me.columnInternalRes = MyBase.Columns("InternalRes")
            Me.columnDeleteNow = MyBase.Columns("DeleteNow")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCRC32 = New Global.System.Data.DataColumn("CRC32", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRC32)
            Me.columnDateTime = New Global.System.Data.DataColumn("DateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateTime)
            Me.columnUserName = New Global.System.Data.DataColumn("UserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserName)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnChemistry = New Global.System.Data.DataColumn("Chemistry", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChemistry)
            Me.columnBrandName = New Global.System.Data.DataColumn("BrandName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBrandName)
            Me.columnRatedCapacity = New Global.System.Data.DataColumn("RatedCapacity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatedCapacity)
            Me.columnManufacturerLink = New Global.System.Data.DataColumn("ManufacturerLink", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManufacturerLink)
            Me.columnDistributorLink = New Global.System.Data.DataColumn("DistributorLink", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistributorLink)
            Me.columnCostPerCell = New Global.System.Data.DataColumn("CostPerCell", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostPerCell)
            Me.columnWhPerCell = New Global.System.Data.DataColumn("WhPerCell", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWhPerCell)
            Me.columnCostPerWh = New Global.System.Data.DataColumn("CostPerWh", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostPerWh)
            Me.columnTestedBy = New Global.System.Data.DataColumn("TestedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTestedBy)
            Me.columnHasGraph = New Global.System.Data.DataColumn("HasGraph", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasGraph)
            Me.columnHasPreset = New Global.System.Data.DataColumn("HasPreset", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasPreset)
            Me.columnCustomFuel = New Global.System.Data.DataColumn("CustomFuel", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomFuel)
            Me.columnLCD1 = New Global.System.Data.DataColumn("LCD1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLCD1)
            Me.columnLCD2 = New Global.System.Data.DataColumn("LCD2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLCD2)
            Me.columnPresetVer = New Global.System.Data.DataColumn("PresetVer", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPresetVer)
            Me.columnCharger = New Global.System.Data.DataColumn("Charger", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCharger)
            Me.columnCopyCNT = New Global.System.Data.DataColumn("CopyCNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCopyCNT)
            Me.columnPresetData = New Global.System.Data.DataColumn("PresetData", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPresetData)
            Me.columnRatedDschC = New Global.System.Data.DataColumn("RatedDschC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatedDschC)
            Me.columnTempTested = New Global.System.Data.DataColumn("TempTested", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempTested)
            Me.columnChargeCRate = New Global.System.Data.DataColumn("ChargeCRate", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChargeCRate)
            Me.columnRenrafenMinutes = New Global.System.Data.DataColumn("RenrafenMinutes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenrafenMinutes)
            Me.columnAvgDschVolts = New Global.System.Data.DataColumn("AvgDschVolts", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvgDschVolts)
            Me.columnDschCRate = New Global.System.Data.DataColumn("DschCRate", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDschCRate)
            Me.columnDschAhOUT = New Global.System.Data.DataColumn("DschAhOUT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDschAhOUT)
            Me.columnRenrafenVolts = New Global.System.Data.DataColumn("RenrafenVolts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenrafenVolts)
            Me.columnDschVolts = New Global.System.Data.DataColumn("DschVolts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDschVolts)
            Me.columnCycleLife80 = New Global.System.Data.DataColumn("CycleLife80", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCycleLife80)
            Me.columnCyclesTested = New Global.System.Data.DataColumn("CyclesTested", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCyclesTested)
            Me.columnInternalRes = New Global.System.Data.DataColumn("InternalRes", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInternalRes)
            Me.columnDeleteNow = New Global.System.Data.DataColumn("DeleteNow", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeleteNow)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCRC32}, true))
            Me.columnCRC32.AllowDBNull = false
            Me.columnCRC32.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WebPresetsRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WebPresetsRow)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable()>  _
    Partial Public Class WebPresets2DataTable
        Inherits Global.System.Data.TypedTableBase(Of WebPresets2Row)
        
        Private columnCRC32 As Global.System.Data.DataColumn
        
        Private columnDateTime As Global.System.Data.DataColumn
        
        Private columnUserName As Global.System.Data.DataColumn
        
        Private columnDescription As Global.System.Data.DataColumn
        
        Private columnChemistry As Global.System.Data.DataColumn
        
        Private columnBrandName As Global.System.Data.DataColumn
        
        Private columnRatedCapacity As Global.System.Data.DataColumn
        
        Private columnManufacturerLink As Global.System.Data.DataColumn
        
        Private columnDistributorLink As Global.System.Data.DataColumn
        
        Private columnCostPerCell As Global.System.Data.DataColumn
        
        Private columnWhPerCell As Global.System.Data.DataColumn
        
        Private columnCostPerWh As Global.System.Data.DataColumn
        
        Private columnTestedBy As Global.System.Data.DataColumn
        
        Private columnHasGraph As Global.System.Data.DataColumn
        
        Private columnHasPreset As Global.System.Data.DataColumn
        
        Private columnCustomFuel As Global.System.Data.DataColumn
        
        Private columnLCD1 As Global.System.Data.DataColumn
        
        Private columnLCD2 As Global.System.Data.DataColumn
        
        Private columnPresetVer As Global.System.Data.DataColumn
        
        Private columnCharger As Global.System.Data.DataColumn
        
        Private columnCopyCNT As Global.System.Data.DataColumn
        
        Private columnPresetData As Global.System.Data.DataColumn
        
        Private columnRatedDschC As Global.System.Data.DataColumn
        
        Private columnTempTested As Global.System.Data.DataColumn
        
        Private columnChargeCRate As Global.System.Data.DataColumn
        
        Private columnRenrafenMinutes As Global.System.Data.DataColumn
        
        Private columnAvgDschVolts As Global.System.Data.DataColumn
        
        Private columnDschCRate As Global.System.Data.DataColumn
        
        Private columnDschAhOUT As Global.System.Data.DataColumn
        
        Private columnRenrafenVolts As Global.System.Data.DataColumn
        
        Private columnDschVolts As Global.System.Data.DataColumn
        
        Private columnCycleLife80 As Global.System.Data.DataColumn
        
        Private columnCyclesTested As Global.System.Data.DataColumn
        
        Private columnInternalRes As Global.System.Data.DataColumn
        
        Private columnDeleteNow As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub New()
            MyBase.New
            Me.TableName = "WebPresets2"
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
        Public ReadOnly Property CRC32Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCRC32
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DateTimeColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDateTime
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DescriptionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDescription
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChemistryColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChemistry
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property BrandNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnBrandName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RatedCapacityColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatedCapacity
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ManufacturerLinkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnManufacturerLink
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DistributorLinkColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDistributorLink
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CostPerCellColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostPerCell
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property WhPerCellColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnWhPerCell
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CostPerWhColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCostPerWh
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TestedByColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTestedBy
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HasGraphColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHasGraph
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property HasPresetColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnHasPreset
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CustomFuelColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCustomFuel
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LCD1Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLCD1
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property LCD2Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnLCD2
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PresetVerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPresetVer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChargerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCharger
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CopyCNTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCopyCNT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property PresetDataColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPresetData
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RatedDschCColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRatedDschC
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property TempTestedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnTempTested
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property ChargeCRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnChargeCRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RenrafenMinutesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRenrafenMinutes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property AvgDschVoltsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAvgDschVolts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DschCRateColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDschCRate
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DschAhOUTColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDschAhOUT
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property RenrafenVoltsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRenrafenVolts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DschVoltsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDschVolts
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CycleLife80Column() As Global.System.Data.DataColumn
            Get
                Return Me.columnCycleLife80
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property CyclesTestedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnCyclesTested
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property InternalResColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnInternalRes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public ReadOnly Property DeleteNowColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnDeleteNow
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
        Public Default ReadOnly Property Item(ByVal index As Integer) As WebPresets2Row
            Get
                Return CType(Me.Rows(index),WebPresets2Row)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As WebPresets2DataTable = CType(MyBase.Clone,WebPresets2DataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New WebPresets2DataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub InitVars()
            Me.columnCRC32 = MyBase.Columns("CRC32")
            Me.columnDateTime = MyBase.Columns("DateTime")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnDescription = MyBase.Columns("Description")
            Me.columnChemistry = MyBase.Columns("Chemistry")
            Me.columnBrandName = MyBase.Columns("BrandName")
            Me.columnRatedCapacity = MyBase.Columns("RatedCapacity")
            Me.columnManufacturerLink = MyBase.Columns("ManufacturerLink")
            Me.columnDistributorLink = MyBase.Columns("DistributorLink")
            Me.columnCostPerCell = MyBase.Columns("CostPerCell")
            Me.columnWhPerCell = MyBase.Columns("WhPerCell")
            Me.columnCostPerWh = MyBase.Columns("CostPerWh")
            Me.columnTestedBy = MyBase.Columns("TestedBy")
            Me.columnHasGraph = MyBase.Columns("HasGraph")
            Me.columnHasPreset = MyBase.Columns("HasPreset")
            Me.columnCustomFuel = MyBase.Columns("CustomFuel")
            Me.columnLCD1 = MyBase.Columns("LCD1")
            Me.columnLCD2 = MyBase.Columns("LCD2")
            Me.columnPresetVer = MyBase.Columns("PresetVer")
            Me.columnCharger = MyBase.Columns("Charger")
            Me.columnCopyCNT = MyBase.Columns("CopyCNT")
            Me.columnPresetData = MyBase.Columns("PresetData")
            Me.columnRatedDschC = MyBase.Columns("RatedDschC")
            Me.columnTempTested = MyBase.Columns("TempTested")
            Me.columnChargeCRate = MyBase.Columns("ChargeCRate")
            Me.columnRenrafenMinutes = MyBase.Columns("RenrafenMinutes")
            Me.columnAvgDschVolts = MyBase.Columns("AvgDschVolts")
            Me.columnDschCRate = MyBase.Columns("DschCRate")
            Me.columnDschAhOUT = MyBase.Columns("DschAhOUT")
            Me.columnRenrafenVolts = MyBase.Columns("RenrafenVolts")
            Me.columnDschVolts = MyBase.Columns("DschVolts")
            Me.columnCycleLife80 = MyBase.Columns("CycleLife80")
            Me.columnCyclesTested = MyBase.Columns("CyclesTested")
            Me.columnInternalRes = MyBase.Columns("InternalRes")
            Me.columnDeleteNow = MyBase.Columns("DeleteNow")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Private Sub InitClass()
            Me.columnCRC32 = New Global.System.Data.DataColumn("CRC32", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCRC32)
            Me.columnDateTime = New Global.System.Data.DataColumn("DateTime", GetType(Date), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDateTime)
            Me.columnUserName = New Global.System.Data.DataColumn("UserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserName)
            Me.columnDescription = New Global.System.Data.DataColumn("Description", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDescription)
            Me.columnChemistry = New Global.System.Data.DataColumn("Chemistry", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChemistry)
            Me.columnBrandName = New Global.System.Data.DataColumn("BrandName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBrandName)
            Me.columnRatedCapacity = New Global.System.Data.DataColumn("RatedCapacity", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatedCapacity)
            Me.columnManufacturerLink = New Global.System.Data.DataColumn("ManufacturerLink", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnManufacturerLink)
            Me.columnDistributorLink = New Global.System.Data.DataColumn("DistributorLink", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDistributorLink)
            Me.columnCostPerCell = New Global.System.Data.DataColumn("CostPerCell", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostPerCell)
            Me.columnWhPerCell = New Global.System.Data.DataColumn("WhPerCell", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnWhPerCell)
            Me.columnCostPerWh = New Global.System.Data.DataColumn("CostPerWh", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCostPerWh)
            Me.columnTestedBy = New Global.System.Data.DataColumn("TestedBy", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTestedBy)
            Me.columnHasGraph = New Global.System.Data.DataColumn("HasGraph", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasGraph)
            Me.columnHasPreset = New Global.System.Data.DataColumn("HasPreset", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnHasPreset)
            Me.columnCustomFuel = New Global.System.Data.DataColumn("CustomFuel", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCustomFuel)
            Me.columnLCD1 = New Global.System.Data.DataColumn("LCD1", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLCD1)
            Me.columnLCD2 = New Global.System.Data.DataColumn("LCD2", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnLCD2)
            Me.columnPresetVer = New Global.System.Data.DataColumn("PresetVer", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPresetVer)
            Me.columnCharger = New Global.System.Data.DataColumn("Charger", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCharger)
            Me.columnCopyCNT = New Global.System.Data.DataColumn("CopyCNT", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCopyCNT)
            Me.columnPresetData = New Global.System.Data.DataColumn("PresetData", GetType(Byte()), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPresetData)
            Me.columnRatedDschC = New Global.System.Data.DataColumn("RatedDschC", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRatedDschC)
            Me.columnTempTested = New Global.System.Data.DataColumn("TempTested", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTempTested)
            Me.columnChargeCRate = New Global.System.Data.DataColumn("ChargeCRate", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnChargeCRate)
            Me.columnRenrafenMinutes = New Global.System.Data.DataColumn("RenrafenMinutes", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenrafenMinutes)
            Me.columnAvgDschVolts = New Global.System.Data.DataColumn("AvgDschVolts", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAvgDschVolts)
            Me.columnDschCRate = New Global.System.Data.DataColumn("DschCRate", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDschCRate)
            Me.columnDschAhOUT = New Global.System.Data.DataColumn("DschAhOUT", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDschAhOUT)
            Me.columnRenrafenVolts = New Global.System.Data.DataColumn("RenrafenVolts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRenrafenVolts)
            Me.columnDschVolts = New Global.System.Data.DataColumn("DschVolts", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDschVolts)
            Me.columnCycleLife80 = New Global.System.Data.DataColumn("CycleLife80", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCycleLife80)
            Me.columnCyclesTested = New Global.System.Data.DataColumn("CyclesTested", GetType(Integer), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCyclesTested)
            Me.columnInternalRes = New Global.System.Data.DataColumn("InternalRes", GetType(Single), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnInternalRes)
            Me.columnDeleteNow = New Global.System.Data.DataColumn("DeleteNow", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnDeleteNow)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnCRC32}, true))
            Me.columnCRC32.AllowDBNull = false
            Me.columnCRC32.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New WebPresets2Row(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(WebPresets2Row)
        End Function
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class WebPresetsRow
        Inherits Global.System.Data.DataRow
        
        Private tableWebPresets As WebPresetsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWebPresets = CType(Me.Table,WebPresetsDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRC32() As Long
            Get
                Return CType(Me(Me.tableWebPresets.CRC32Column),Long)
            End Get
            Set
                Me(Me.tableWebPresets.CRC32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.DateTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateTime' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.DateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UserName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.UserNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserName' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.UserNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Chemistry() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.ChemistryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Chemistry' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.ChemistryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BrandName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.BrandNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BrandName' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.BrandNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RatedCapacity() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.RatedCapacityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RatedCapacity' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.RatedCapacityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ManufacturerLink() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.ManufacturerLinkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManufacturerLink' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.ManufacturerLinkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DistributorLink() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.DistributorLinkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DistributorLink' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.DistributorLinkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CostPerCell() As Single
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.CostPerCellColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostPerCell' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.CostPerCellColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WhPerCell() As Single
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.WhPerCellColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WhPerCell' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.WhPerCellColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CostPerWh() As Single
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.CostPerWhColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostPerWh' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.CostPerWhColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TestedBy() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.TestedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TestedBy' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.TestedByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HasGraph() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.HasGraphColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HasGraph' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.HasGraphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HasPreset() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.HasPresetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HasPreset' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.HasPresetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CustomFuel() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.CustomFuelColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomFuel' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.CustomFuelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LCD1() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.LCD1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LCD1' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.LCD1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LCD2() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.LCD2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LCD2' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.LCD2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PresetVer() As Single
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.PresetVerColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PresetVer' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.PresetVerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Charger() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.ChargerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Charger' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.ChargerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CopyCNT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.CopyCNTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CopyCNT' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.CopyCNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PresetData() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.PresetDataColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PresetData' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.PresetDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RatedDschC() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.RatedDschCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RatedDschC' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.RatedDschCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TempTested() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.TempTestedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TempTested' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.TempTestedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChargeCRate() As Single
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.ChargeCRateColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChargeCRate' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.ChargeCRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RenrafenMinutes() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.RenrafenMinutesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RenrafenMinutes' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.RenrafenMinutesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AvgDschVolts() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.AvgDschVoltsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvgDschVolts' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.AvgDschVoltsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DschCRate() As Single
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.DschCRateColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DschCRate' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.DschCRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DschAhOUT() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.DschAhOUTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DschAhOUT' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.DschAhOUTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RenrafenVolts() As Single
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.RenrafenVoltsColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RenrafenVolts' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.RenrafenVoltsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DschVolts() As Single
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.DschVoltsColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DschVolts' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.DschVoltsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CycleLife80() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.CycleLife80Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CycleLife80' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.CycleLife80Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CyclesTested() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.CyclesTestedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CyclesTested' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.CyclesTestedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property InternalRes() As Single
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.InternalResColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InternalRes' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.InternalResColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DeleteNow() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets.DeleteNowColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeleteNow' in table 'WebPresets' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets.DeleteNowColumn) = value
            End Set
        End Property
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class WebPresets2Row
        Inherits Global.System.Data.DataRow
        
        Private tableWebPresets2 As WebPresets2DataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableWebPresets2 = CType(Me.Table,WebPresets2DataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CRC32() As Long
            Get
                Return CType(Me(Me.tableWebPresets2.CRC32Column),Long)
            End Get
            Set
                Me(Me.tableWebPresets2.CRC32Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DateTime() As Date
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.DateTimeColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DateTime' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.DateTimeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property UserName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.UserNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'UserName' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.UserNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Description() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Description' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Chemistry() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.ChemistryColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Chemistry' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.ChemistryColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BrandName() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.BrandNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BrandName' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.BrandNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RatedCapacity() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.RatedCapacityColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RatedCapacity' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.RatedCapacityColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ManufacturerLink() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.ManufacturerLinkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ManufacturerLink' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.ManufacturerLinkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DistributorLink() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.DistributorLinkColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DistributorLink' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.DistributorLinkColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CostPerCell() As Single
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.CostPerCellColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostPerCell' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.CostPerCellColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property WhPerCell() As Single
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.WhPerCellColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'WhPerCell' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.WhPerCellColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CostPerWh() As Single
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.CostPerWhColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CostPerWh' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.CostPerWhColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TestedBy() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.TestedByColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TestedBy' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.TestedByColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HasGraph() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.HasGraphColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HasGraph' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.HasGraphColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property HasPreset() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.HasPresetColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'HasPreset' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.HasPresetColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CustomFuel() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.CustomFuelColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CustomFuel' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.CustomFuelColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LCD1() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.LCD1Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LCD1' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.LCD1Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property LCD2() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.LCD2Column),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'LCD2' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.LCD2Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PresetVer() As Single
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.PresetVerColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PresetVer' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.PresetVerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Charger() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.ChargerColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Charger' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.ChargerColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CopyCNT() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.CopyCNTColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CopyCNT' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.CopyCNTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property PresetData() As Byte()
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.PresetDataColumn),Byte())
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PresetData' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.PresetDataColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RatedDschC() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.RatedDschCColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RatedDschC' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.RatedDschCColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property TempTested() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.TempTestedColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'TempTested' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.TempTestedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property ChargeCRate() As Single
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.ChargeCRateColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ChargeCRate' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.ChargeCRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RenrafenMinutes() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.RenrafenMinutesColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RenrafenMinutes' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.RenrafenMinutesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AvgDschVolts() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.AvgDschVoltsColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvgDschVolts' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.AvgDschVoltsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DschCRate() As Single
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.DschCRateColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DschCRate' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.DschCRateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DschAhOUT() As String
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.DschAhOUTColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DschAhOUT' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.DschAhOUTColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RenrafenVolts() As Single
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.RenrafenVoltsColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RenrafenVolts' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.RenrafenVoltsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DschVolts() As Single
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.DschVoltsColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DschVolts' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.DschVoltsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CycleLife80() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.CycleLife80Column),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CycleLife80' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.CycleLife80Column) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CyclesTested() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.CyclesTestedColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CyclesTested' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.CyclesTestedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property InternalRes() As Single
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.InternalResColumn),Single)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'InternalRes' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.InternalResColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property DeleteNow() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableWebPresets2.DeleteNowColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeleteNow' in table 'WebPresets2' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableWebPresets2.DeleteNowColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
