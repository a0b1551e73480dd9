Option Strict Off
Option Explicit On

Namespace Storage
'''<summary>
'''Represents a strongly typed in-memory cache of data.
'''</summary>
<Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
 Global.System.Serializable(),  _
 Global.System.ComponentModel.DesignerCategoryAttribute("code"),  _
 Global.System.ComponentModel.ToolboxItem(true),  _
 Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedDataSetSchema"),  _
 Global.System.Xml.Serialization.XmlRootAttribute("ProjectConfig"),  _
 Global.System.ComponentModel.Design.HelpKeywordAttribute("vs.data.DataSet")>  _
Partial Public Class ProjectConfig
    Inherits Global.System.Data.DataSet
    
    Private tableProjects As ProjectsDataTable
    
    Private tableSchedules As SchedulesDataTable
    
    Private tableAttributeFilters As AttributeFiltersDataTable
    
    Private tableSizeFilters As SizeFiltersDataTable
    
    Private tableIncludedFolders As IncludedFoldersDataTable
    
    Private tableExcludedFolders As ExcludedFoldersDataTable
    
    Private tableHistory As HistoryDataTable
    
    Private tableDateFilter As DateFilterDataTable
    
    Private tableSizeFilter As SizeFilterDataTable
    
    Private tableRegistryKeys As RegistryKeysDataTable
    
    Private relationProjects_Schedules As Global.System.Data.DataRelation
    
    Private relationProjects_AttributeFilters As Global.System.Data.DataRelation
    
    Private relationProjects_SizeFilters As Global.System.Data.DataRelation
    
    Private relationProjects_IncludedFolders As Global.System.Data.DataRelation
    
    Private relationProjects_ExcludedFolders As Global.System.Data.DataRelation
    
    Private relationProjects_History As Global.System.Data.DataRelation
    
    Private relationProjects_DateFilter As Global.System.Data.DataRelation
    
    Private relationProjects_SizeFilter As Global.System.Data.DataRelation
    
    Private relationFK_Projects_RegistryKeys As Global.System.Data.DataRelation
    
    Private _schemaSerializationMode As Global.System.Data.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Sub New()
        MyBase.New
        Me.BeginInit
        Me.InitClass
        Dim schemaChangedHandler As Global.System.ComponentModel.CollectionChangeEventHandler = AddressOf Me.SchemaChanged
        AddHandler MyBase.Tables.CollectionChanged, schemaChangedHandler
        AddHandler MyBase.Relations.CollectionChanged, schemaChangedHandler
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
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
            If (Not (ds.Tables("Projects")) Is Nothing) Then
                MyBase.Tables.Add(New ProjectsDataTable(ds.Tables("Projects")))
            End If
            If (Not (ds.Tables("Schedules")) Is Nothing) Then
                MyBase.Tables.Add(New SchedulesDataTable(ds.Tables("Schedules")))
            End If
            If (Not (ds.Tables("AttributeFilters")) Is Nothing) Then
                MyBase.Tables.Add(New AttributeFiltersDataTable(ds.Tables("AttributeFilters")))
            End If
            If (Not (ds.Tables("SizeFilters")) Is Nothing) Then
                MyBase.Tables.Add(New SizeFiltersDataTable(ds.Tables("SizeFilters")))
            End If
            If (Not (ds.Tables("IncludedFolders")) Is Nothing) Then
                MyBase.Tables.Add(New IncludedFoldersDataTable(ds.Tables("IncludedFolders")))
            End If
            If (Not (ds.Tables("ExcludedFolders")) Is Nothing) Then
                MyBase.Tables.Add(New ExcludedFoldersDataTable(ds.Tables("ExcludedFolders")))
            End If
            If (Not (ds.Tables("History")) Is Nothing) Then
                MyBase.Tables.Add(New HistoryDataTable(ds.Tables("History")))
            End If
            If (Not (ds.Tables("DateFilter")) Is Nothing) Then
                MyBase.Tables.Add(New DateFilterDataTable(ds.Tables("DateFilter")))
            End If
            If (Not (ds.Tables("SizeFilter")) Is Nothing) Then
                MyBase.Tables.Add(New SizeFilterDataTable(ds.Tables("SizeFilter")))
            End If
            If (Not (ds.Tables("RegistryKeys")) Is Nothing) Then
                MyBase.Tables.Add(New RegistryKeysDataTable(ds.Tables("RegistryKeys")))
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
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Projects() As ProjectsDataTable
        Get
            Return Me.tableProjects
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property Schedules() As SchedulesDataTable
        Get
            Return Me.tableSchedules
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property AttributeFilters() As AttributeFiltersDataTable
        Get
            Return Me.tableAttributeFilters
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SizeFilters() As SizeFiltersDataTable
        Get
            Return Me.tableSizeFilters
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property IncludedFolders() As IncludedFoldersDataTable
        Get
            Return Me.tableIncludedFolders
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property ExcludedFolders() As ExcludedFoldersDataTable
        Get
            Return Me.tableExcludedFolders
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property History() As HistoryDataTable
        Get
            Return Me.tableHistory
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property DateFilter() As DateFilterDataTable
        Get
            Return Me.tableDateFilter
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property SizeFilter() As SizeFilterDataTable
        Get
            Return Me.tableSizeFilter
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Content)>  _
    Public ReadOnly Property RegistryKeys() As RegistryKeysDataTable
        Get
            Return Me.tableRegistryKeys
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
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
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Tables() As Global.System.Data.DataTableCollection
        Get
            Return MyBase.Tables
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.ComponentModel.DesignerSerializationVisibilityAttribute(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public Shadows ReadOnly Property Relations() As Global.System.Data.DataRelationCollection
        Get
            Return MyBase.Relations
        End Get
    End Property
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub InitializeDerivedDataSet()
        Me.BeginInit
        Me.InitClass
        Me.EndInit
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Public Overrides Function Clone() As Global.System.Data.DataSet
        Dim cln As ProjectConfig = CType(MyBase.Clone,ProjectConfig)
        cln.InitVars
        cln.SchemaSerializationMode = Me.SchemaSerializationMode
        Return cln
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeTables() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function ShouldSerializeRelations() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Sub ReadXmlSerializable(ByVal reader As Global.System.Xml.XmlReader)
        If (Me.DetermineSchemaSerializationMode(reader) = Global.System.Data.SchemaSerializationMode.IncludeSchema) Then
            Me.Reset
            Dim ds As Global.System.Data.DataSet = New Global.System.Data.DataSet()
            ds.ReadXml(reader)
            If (Not (ds.Tables("Projects")) Is Nothing) Then
                MyBase.Tables.Add(New ProjectsDataTable(ds.Tables("Projects")))
            End If
            If (Not (ds.Tables("Schedules")) Is Nothing) Then
                MyBase.Tables.Add(New SchedulesDataTable(ds.Tables("Schedules")))
            End If
            If (Not (ds.Tables("AttributeFilters")) Is Nothing) Then
                MyBase.Tables.Add(New AttributeFiltersDataTable(ds.Tables("AttributeFilters")))
            End If
            If (Not (ds.Tables("SizeFilters")) Is Nothing) Then
                MyBase.Tables.Add(New SizeFiltersDataTable(ds.Tables("SizeFilters")))
            End If
            If (Not (ds.Tables("IncludedFolders")) Is Nothing) Then
                MyBase.Tables.Add(New IncludedFoldersDataTable(ds.Tables("IncludedFolders")))
            End If
            If (Not (ds.Tables("ExcludedFolders")) Is Nothing) Then
                MyBase.Tables.Add(New ExcludedFoldersDataTable(ds.Tables("ExcludedFolders")))
            End If
            If (Not (ds.Tables("History")) Is Nothing) Then
                MyBase.Tables.Add(New HistoryDataTable(ds.Tables("History")))
            End If
            If (Not (ds.Tables("DateFilter")) Is Nothing) Then
                MyBase.Tables.Add(New DateFilterDataTable(ds.Tables("DateFilter")))
            End If
            If (Not (ds.Tables("SizeFilter")) Is Nothing) Then
                MyBase.Tables.Add(New SizeFilterDataTable(ds.Tables("SizeFilter")))
            End If
            If (Not (ds.Tables("RegistryKeys")) Is Nothing) Then
                MyBase.Tables.Add(New RegistryKeysDataTable(ds.Tables("RegistryKeys")))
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
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Protected Overrides Function GetSchemaSerializable() As Global.System.Xml.Schema.XmlSchema
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        Me.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        stream.Position = 0
        Return Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars()
        Me.InitVars(true)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Overloads Sub InitVars(ByVal initTable As Boolean)
        Me.tableProjects = CType(MyBase.Tables("Projects"),ProjectsDataTable)
        If (initTable = true) Then
            If (Not (Me.tableProjects) Is Nothing) Then
                Me.tableProjects.InitVars
            End If
        End If
        Me.tableSchedules = CType(MyBase.Tables("Schedules"),SchedulesDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSchedules) Is Nothing) Then
                Me.tableSchedules.InitVars
            End If
        End If
        Me.tableAttributeFilters = CType(MyBase.Tables("AttributeFilters"),AttributeFiltersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableAttributeFilters) Is Nothing) Then
                Me.tableAttributeFilters.InitVars
            End If
        End If
        Me.tableSizeFilters = CType(MyBase.Tables("SizeFilters"),SizeFiltersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSizeFilters) Is Nothing) Then
                Me.tableSizeFilters.InitVars
            End If
        End If
        Me.tableIncludedFolders = CType(MyBase.Tables("IncludedFolders"),IncludedFoldersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableIncludedFolders) Is Nothing) Then
                Me.tableIncludedFolders.InitVars
            End If
        End If
        Me.tableExcludedFolders = CType(MyBase.Tables("ExcludedFolders"),ExcludedFoldersDataTable)
        If (initTable = true) Then
            If (Not (Me.tableExcludedFolders) Is Nothing) Then
                Me.tableExcludedFolders.InitVars
            End If
        End If
        Me.tableHistory = CType(MyBase.Tables("History"),HistoryDataTable)
        If (initTable = true) Then
            If (Not (Me.tableHistory) Is Nothing) Then
                Me.tableHistory.InitVars
            End If
        End If
        Me.tableDateFilter = CType(MyBase.Tables("DateFilter"),DateFilterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableDateFilter) Is Nothing) Then
                Me.tableDateFilter.InitVars
            End If
        End If
        Me.tableSizeFilter = CType(MyBase.Tables("SizeFilter"),SizeFilterDataTable)
        If (initTable = true) Then
            If (Not (Me.tableSizeFilter) Is Nothing) Then
                Me.tableSizeFilter.InitVars
            End If
        End If
        Me.tableRegistryKeys = CType(MyBase.Tables("RegistryKeys"),RegistryKeysDataTable)
        If (initTable = true) Then
            If (Not (Me.tableRegistryKeys) Is Nothing) Then
                Me.tableRegistryKeys.InitVars
            End If
        End If
        Me.relationProjects_Schedules = Me.Relations("Projects_Schedules")
        Me.relationProjects_AttributeFilters = Me.Relations("Projects_AttributeFilters")
        Me.relationProjects_SizeFilters = Me.Relations("Projects_SizeFilters")
        Me.relationProjects_IncludedFolders = Me.Relations("Projects_IncludedFolders")
        Me.relationProjects_ExcludedFolders = Me.Relations("Projects_ExcludedFolders")
        Me.relationProjects_History = Me.Relations("Projects_History")
        Me.relationProjects_DateFilter = Me.Relations("Projects_DateFilter")
        Me.relationProjects_SizeFilter = Me.Relations("Projects_SizeFilter")
        Me.relationFK_Projects_RegistryKeys = Me.Relations("FK_Projects_RegistryKeys")
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Sub InitClass()
        Me.DataSetName = "ProjectConfig"
        Me.Prefix = ""
        Me.Namespace = "http://tempuri.org/ProjectConfig.xsd"
        Me.Locale = New Global.System.Globalization.CultureInfo("en-US")
        Me.EnforceConstraints = true
        Me.SchemaSerializationMode = Global.System.Data.SchemaSerializationMode.IncludeSchema
        Me.tableProjects = New ProjectsDataTable()
        MyBase.Tables.Add(Me.tableProjects)
        Me.tableSchedules = New SchedulesDataTable()
        MyBase.Tables.Add(Me.tableSchedules)
        Me.tableAttributeFilters = New AttributeFiltersDataTable()
        MyBase.Tables.Add(Me.tableAttributeFilters)
        Me.tableSizeFilters = New SizeFiltersDataTable()
        MyBase.Tables.Add(Me.tableSizeFilters)
        Me.tableIncludedFolders = New IncludedFoldersDataTable()
        MyBase.Tables.Add(Me.tableIncludedFolders)
        Me.tableExcludedFolders = New ExcludedFoldersDataTable()
        MyBase.Tables.Add(Me.tableExcludedFolders)
        Me.tableHistory = New HistoryDataTable()
        MyBase.Tables.Add(Me.tableHistory)
        Me.tableDateFilter = New DateFilterDataTable()
        MyBase.Tables.Add(Me.tableDateFilter)
        Me.tableSizeFilter = New SizeFilterDataTable()
        MyBase.Tables.Add(Me.tableSizeFilter)
        Me.tableRegistryKeys = New RegistryKeysDataTable()
        MyBase.Tables.Add(Me.tableRegistryKeys)
        Dim fkc As Global.System.Data.ForeignKeyConstraint
        fkc = New Global.System.Data.ForeignKeyConstraint("Projects_Schedules", New Global.System.Data.DataColumn() {Me.tableProjects.Projects_IdColumn}, New Global.System.Data.DataColumn() {Me.tableSchedules.Projects_IdColumn})
        Me.tableSchedules.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Projects_AttributeFilters", New Global.System.Data.DataColumn() {Me.tableProjects.Projects_IdColumn}, New Global.System.Data.DataColumn() {Me.tableAttributeFilters.Projects_IdColumn})
        Me.tableAttributeFilters.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Projects_SizeFilters", New Global.System.Data.DataColumn() {Me.tableProjects.Projects_IdColumn}, New Global.System.Data.DataColumn() {Me.tableSizeFilters.Projects_IdColumn})
        Me.tableSizeFilters.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Projects_IncludedFolders", New Global.System.Data.DataColumn() {Me.tableProjects.Projects_IdColumn}, New Global.System.Data.DataColumn() {Me.tableIncludedFolders.Projects_IdColumn})
        Me.tableIncludedFolders.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Projects_ExcludedFolders", New Global.System.Data.DataColumn() {Me.tableProjects.Projects_IdColumn}, New Global.System.Data.DataColumn() {Me.tableExcludedFolders.Projects_IdColumn})
        Me.tableExcludedFolders.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Projects_History", New Global.System.Data.DataColumn() {Me.tableProjects.Projects_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHistory.Projects_IdColumn})
        Me.tableHistory.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Projects_DateFilter", New Global.System.Data.DataColumn() {Me.tableProjects.Projects_IdColumn}, New Global.System.Data.DataColumn() {Me.tableDateFilter.Projects_IdColumn})
        Me.tableDateFilter.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("Projects_SizeFilter", New Global.System.Data.DataColumn() {Me.tableProjects.Projects_IdColumn}, New Global.System.Data.DataColumn() {Me.tableSizeFilter.Projects_IdColumn})
        Me.tableSizeFilter.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        fkc = New Global.System.Data.ForeignKeyConstraint("FK_Projects_RegistryKeys", New Global.System.Data.DataColumn() {Me.tableProjects.Projects_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRegistryKeys.Projects_IdColumn})
        Me.tableRegistryKeys.Constraints.Add(fkc)
        fkc.AcceptRejectRule = Global.System.Data.AcceptRejectRule.None
        fkc.DeleteRule = Global.System.Data.Rule.Cascade
        fkc.UpdateRule = Global.System.Data.Rule.Cascade
        Me.relationProjects_Schedules = New Global.System.Data.DataRelation("Projects_Schedules", New Global.System.Data.DataColumn() {Me.tableProjects.Projects_IdColumn}, New Global.System.Data.DataColumn() {Me.tableSchedules.Projects_IdColumn}, false)
        Me.relationProjects_Schedules.Nested = true
        Me.Relations.Add(Me.relationProjects_Schedules)
        Me.relationProjects_AttributeFilters = New Global.System.Data.DataRelation("Projects_AttributeFilters", New Global.System.Data.DataColumn() {Me.tableProjects.Projects_IdColumn}, New Global.System.Data.DataColumn() {Me.tableAttributeFilters.Projects_IdColumn}, false)
        Me.relationProjects_AttributeFilters.Nested = true
        Me.Relations.Add(Me.relationProjects_AttributeFilters)
        Me.relationProjects_SizeFilters = New Global.System.Data.DataRelation("Projects_SizeFilters", New Global.System.Data.DataColumn() {Me.tableProjects.Projects_IdColumn}, New Global.System.Data.DataColumn() {Me.tableSizeFilters.Projects_IdColumn}, false)
        Me.relationProjects_SizeFilters.Nested = true
        Me.Relations.Add(Me.relationProjects_SizeFilters)
        Me.relationProjects_IncludedFolders = New Global.System.Data.DataRelation("Projects_IncludedFolders", New Global.System.Data.DataColumn() {Me.tableProjects.Projects_IdColumn}, New Global.System.Data.DataColumn() {Me.tableIncludedFolders.Projects_IdColumn}, false)
        Me.relationProjects_IncludedFolders.Nested = true
        Me.Relations.Add(Me.relationProjects_IncludedFolders)
        Me.relationProjects_ExcludedFolders = New Global.System.Data.DataRelation("Projects_ExcludedFolders", New Global.System.Data.DataColumn() {Me.tableProjects.Projects_IdColumn}, New Global.System.Data.DataColumn() {Me.tableExcludedFolders.Projects_IdColumn}, false)
        Me.relationProjects_ExcludedFolders.Nested = true
        Me.Relations.Add(Me.relationProjects_ExcludedFolders)
        Me.relationProjects_History = New Global.System.Data.DataRelation("Projects_History", New Global.System.Data.DataColumn() {Me.tableProjects.Projects_IdColumn}, New Global.System.Data.DataColumn() {Me.tableHistory.Projects_IdColumn}, false)
        Me.relationProjects_History.Nested = true
        Me.Relations.Add(Me.relationProjects_History)
        Me.relationProjects_DateFilter = New Global.System.Data.DataRelation("Projects_DateFilter", New Global.System.Data.DataColumn() {Me.tableProjects.Projects_IdColumn}, New Global.System.Data.DataColumn() {Me.tableDateFilter.Projects_IdColumn}, false)
        Me.relationProjects_DateFilter.Nested = true
        Me.Relations.Add(Me.relationProjects_DateFilter)
        Me.relationProjects_SizeFilter = New Global.System.Data.DataRelation("Projects_SizeFilter", New Global.System.Data.DataColumn() {Me.tableProjects.Projects_IdColumn}, New Global.System.Data.DataColumn() {Me.tableSizeFilter.Projects_IdColumn}, false)
        Me.relationProjects_SizeFilter.Nested = true
        Me.Relations.Add(Me.relationProjects_SizeFilter)
        Me.relationFK_Projects_RegistryKeys = New Global.System.Data.DataRelation("FK_Projects_RegistryKeys", New Global.System.Data.DataColumn() {Me.tableProjects.Projects_IdColumn}, New Global.System.Data.DataColumn() {Me.tableRegistryKeys.Projects_IdColumn}, false)
        Me.Relations.Add(Me.relationFK_Projects_RegistryKeys)
    End Sub
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeProjects() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSchedules() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeAttributeFilters() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeSizeFilters() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeIncludedFolders() As Boolean
        Return false
    End Function
    
    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Private Function ShouldSerializeExcludedFolders() As Boolean
        Return false
    End Function
    
End Class
End Namespace
