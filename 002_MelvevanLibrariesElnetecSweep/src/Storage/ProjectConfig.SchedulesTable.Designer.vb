Option Strict Off
Option Explicit On

Namespace Storage
Partial Public Class ProjectConfig
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SchedulesDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Public Event SchedulesRowChanging As SchedulesRowChangeEventHandler
        
        Public Event SchedulesRowChanged As SchedulesRowChangeEventHandler
        
        Public Event SchedulesRowDeleting As SchedulesRowChangeEventHandler
        
        Public Event SchedulesRowDeleted As SchedulesRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property UseOnlineColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseOnline
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property UseCDDVDColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseCDDVD
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property RemoteServerColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnRemoteServer
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property UserNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUserName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property PasswordColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnPassword
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property FTPRootColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnFTPRoot
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property UseIndividualCompressionColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseIndividualCompression
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property UseFullPathsColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnUseFullPaths
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Default Public ReadOnly Property Item(ByVal index As Integer) As SchedulesRow
            Get
                Return CType(Me.Rows(index),SchedulesRow)
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddSchedulesRow(ByVal row As SchedulesRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddSchedulesRow( _
                    ByVal parentProjectsRowByProjects_Schedules As ProjectsRow,  _
                    ByVal ScheduledTaskLink As String,  _
                    ByVal Backuppath As String,  _
                    ByVal BackupAppend As String,  _
                    ByVal UseCompression As Boolean,  _
                    ByVal ReminderTaskLink As String,  _
                    ByVal ProjectName As String,  _
                    ByVal TaskComment As String,  _
                    ByVal CompressionLevel As Short,  _
                    ByVal UsePassword As Boolean,  _
                    ByVal ArchivePassword As String,  _
                    ByVal UseFileSystem As Boolean,  _
                    ByVal UseFTP As Boolean,  _
                    ByVal UseOnline As Boolean,  _
                    ByVal UseCDDVD As Boolean,  _
                    ByVal RemoteServer As String,  _
                    ByVal UserName As String,  _
                    ByVal Password As String,  _
                    ByVal FTPRoot As String,  _
                    ByVal UseIndividualCompression As Boolean,  _
                    ByVal UseFullPaths As Boolean) As SchedulesRow
            Dim rowSchedulesRow As SchedulesRow = CType(Me.NewRow,SchedulesRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, ScheduledTaskLink, Backuppath, BackupAppend, UseCompression, ReminderTaskLink, ProjectName, TaskComment, CompressionLevel, UsePassword, ArchivePassword, UseFileSystem, UseFTP, UseOnline, UseCDDVD, RemoteServer, UserName, Password, FTPRoot, UseIndividualCompression, UseFullPaths}
            If (Not (parentProjectsRowByProjects_Schedules) Is Nothing) Then
                columnValuesArray(0) = parentProjectsRowByProjects_Schedules(0)
            End If
            rowSchedulesRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowSchedulesRow)
            Return rowSchedulesRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByScheduledTaskLink(ByVal ScheduledTaskLink As String) As SchedulesRow
            Return CType(Me.Rows.Find(New Object() {ScheduledTaskLink}),SchedulesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As SchedulesDataTable = CType(MyBase.Clone,SchedulesDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New SchedulesDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnProjects_Id = MyBase.Columns("Projects_Id")
            Me.columnScheduledTaskLink = MyBase.Columns("ScheduledTaskLink")
            Me.columnBackuppath = MyBase.Columns("BackupPath")
            Me.columnBackupAppend = MyBase.Columns("BackupAppend")
            Me.columnUseCompression = MyBase.Columns("UseCompression")
            Me.columnReminderTaskLink = MyBase.Columns("ReminderTaskLink")
            Me.columnProjectName = MyBase.Columns("ProjectName")
            Me.columnTaskComment = MyBase.Columns("TaskComment")
            Me.columnCompressionLevel = MyBase.Columns("CompressionLevel")
            Me.columnUsePassword = MyBase.Columns("UsePassword")
            Me.columnArchivePassword = MyBase.Columns("ArchivePassword")
            Me.columnUseFileSystem = MyBase.Columns("UseFileSystem")
            Me.columnUseFTP = MyBase.Columns("UseFTP")
            Me.columnUseOnline = MyBase.Columns("UseOnline")
            Me.columnUseCDDVD = MyBase.Columns("UseCDDVD")
            Me.columnRemoteServer = MyBase.Columns("RemoteServer")
            Me.columnUserName = MyBase.Columns("UserName")
            Me.columnPassword = MyBase.Columns("Password")
            Me.columnFTPRoot = MyBase.Columns("FTPRoot")
            Me.columnUseIndividualCompression = MyBase.Columns("UseIndividualCompression")
            Me.columnUseFullPaths = MyBase.Columns("UseFullPaths")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnProjects_Id = New Global.System.Data.DataColumn("Projects_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnProjects_Id)
            Me.columnScheduledTaskLink = New Global.System.Data.DataColumn("ScheduledTaskLink", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnScheduledTaskLink)
            Me.columnBackuppath = New Global.System.Data.DataColumn("BackupPath", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            Me.columnBackuppath.ExtendedProperties.Add("Generator_ColumnPropNameInRow", "Backuppath")
            Me.columnBackuppath.ExtendedProperties.Add("Generator_ColumnPropNameInTable", "BackuppathColumn")
            Me.columnBackuppath.ExtendedProperties.Add("Generator_ColumnVarNameInTable", "columnBackuppath")
            Me.columnBackuppath.ExtendedProperties.Add("Generator_UserColumnName", "BackupPath")
            MyBase.Columns.Add(Me.columnBackuppath)
            Me.columnBackupAppend = New Global.System.Data.DataColumn("BackupAppend", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackupAppend)
            Me.columnUseCompression = New Global.System.Data.DataColumn("UseCompression", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseCompression)
            Me.columnReminderTaskLink = New Global.System.Data.DataColumn("ReminderTaskLink", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnReminderTaskLink)
            Me.columnProjectName = New Global.System.Data.DataColumn("ProjectName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProjectName)
            Me.columnTaskComment = New Global.System.Data.DataColumn("TaskComment", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnTaskComment)
            Me.columnCompressionLevel = New Global.System.Data.DataColumn("CompressionLevel", GetType(Short), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnCompressionLevel)
            Me.columnUsePassword = New Global.System.Data.DataColumn("UsePassword", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUsePassword)
            Me.columnArchivePassword = New Global.System.Data.DataColumn("ArchivePassword", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnArchivePassword)
            Me.columnUseFileSystem = New Global.System.Data.DataColumn("UseFileSystem", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseFileSystem)
            Me.columnUseFTP = New Global.System.Data.DataColumn("UseFTP", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseFTP)
            Me.columnUseOnline = New Global.System.Data.DataColumn("UseOnline", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseOnline)
            Me.columnUseCDDVD = New Global.System.Data.DataColumn("UseCDDVD", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseCDDVD)
            Me.columnRemoteServer = New Global.System.Data.DataColumn("RemoteServer", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRemoteServer)
            Me.columnUserName = New Global.System.Data.DataColumn("UserName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUserName)
            Me.columnPassword = New Global.System.Data.DataColumn("Password", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnPassword)
            Me.columnFTPRoot = New Global.System.Data.DataColumn("FTPRoot", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnFTPRoot)
            Me.columnUseIndividualCompression = New Global.System.Data.DataColumn("UseIndividualCompression", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseIndividualCompression)
            Me.columnUseFullPaths = New Global.System.Data.DataColumn("UseFullPaths", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnUseFullPaths)
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("ProjectConfigKey1", New Global.System.Data.DataColumn() {Me.columnScheduledTaskLink}, true))
            Me.columnProjects_Id.Namespace = "http://tempuri.org/ProjectConfig.xsd"
            Me.columnScheduledTaskLink.AllowDBNull = false
            Me.columnScheduledTaskLink.Unique = true
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewSchedulesRow() As SchedulesRow
            Return CType(Me.NewRow,SchedulesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New SchedulesRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(SchedulesRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.SchedulesRowChangedEvent) Is Nothing) Then
                RaiseEvent SchedulesRowChanged(Me, New SchedulesRowChangeEvent(CType(e.Row,SchedulesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            If (Not (Me.SchedulesRowChangingEvent) Is Nothing) Then
                RaiseEvent SchedulesRowChanging(Me, New SchedulesRowChangeEvent(CType(e.Row,SchedulesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            If (Not (Me.SchedulesRowDeletedEvent) Is Nothing) Then
                RaiseEvent SchedulesRowDeleted(Me, New SchedulesRowChangeEvent(CType(e.Row,SchedulesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            If (Not (Me.SchedulesRowDeletingEvent) Is Nothing) Then
                RaiseEvent SchedulesRowDeleting(Me, New SchedulesRowChangeEvent(CType(e.Row,SchedulesRow), e.Action))
            End If
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveSchedulesRow(ByVal row As SchedulesRow)
            Me.Rows.Remove(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ProjectConfig = New ProjectConfig()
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
            attribute2.FixedValue = "SchedulesDataTable"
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
    '''Represents the strongly named DataTable class.
    '''</summary>
    <Global.System.Serializable(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0"),  _
     Global.System.Xml.Serialization.XmlSchemaProviderAttribute("GetTypedTableSchema")>  _
    Partial Public Class AttributeFiltersDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable
        
        Private columnProjects_Id As Global.System.Data.DataColumn
        
        Private columnAttributes As Global.System.Data.DataColumn
        
        Private columnIncluded As Global.System.Data.DataColumn
        
        Private columnProjectName As Global.System.Data.DataColumn
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub New()
            MyBase.New
            Me.TableName = "AttributeFilters"
            Me.BeginInit
            Me.InitClass
            Me.EndInit
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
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
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Sub New(ByVal info As Global.System.Runtime.Serialization.SerializationInfo, ByVal context As Global.System.Runtime.Serialization.StreamingContext)
            MyBase.New(info, context)
            Me.InitVars
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property Projects_IdColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProjects_Id
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property AttributesColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnAttributes
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property IncludedColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnIncluded
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public ReadOnly Property ProjectNameColumn() As Global.System.Data.DataColumn
            Get
                Return Me.columnProjectName
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.ComponentModel.Browsable(false)> _
        Public ReadOnly Property Count() As Integer
            Get
                Return Me.Rows.Count
            End Get
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Default Public ReadOnly Property Item(ByVal index As Integer) As AttributeFiltersRow
            Get
                Return CType(Me.Rows(index),AttributeFiltersRow)
            End Get
        End Property
        
        Public Event AttributeFiltersRowChanging As AttributeFiltersRowChangeEventHandler
        
        Public Event AttributeFiltersRowChanged As AttributeFiltersRowChangeEventHandler
        
        Public Event AttributeFiltersRowDeleting As AttributeFiltersRowChangeEventHandler
        
        Public Event AttributeFiltersRowDeleted As AttributeFiltersRowChangeEventHandler
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddAttributeFiltersRow(ByVal row As AttributeFiltersRow)
            Me.Rows.Add(row)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddAttributeFiltersRow(ByVal parentProjectsRowByProjects_AttributeFilters As ProjectsRow, ByVal Attributes As Long, ByVal Included As Boolean, ByVal ProjectName As String) As AttributeFiltersRow
            Dim rowAttributeFiltersRow As AttributeFiltersRow = CType(Me.NewRow,AttributeFiltersRow)
            Dim columnValuesArray() As Object = New Object() {Nothing, Attributes, Included, ProjectName}
            If (Not (parentProjectsRowByProjects_AttributeFilters) Is Nothing) Then
                columnValuesArray(0) = parentProjectsRowByProjects_AttributeFilters(0)
            End If
            rowAttributeFiltersRow.ItemArray = columnValuesArray
            Me.Rows.Add(rowAttributeFiltersRow)
            Return rowAttributeFiltersRow
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            Return Me.Rows.GetEnumerator
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            Dim cln As AttributeFiltersDataTable = CType(MyBase.Clone,AttributeFiltersDataTable)
            cln.InitVars
            Return cln
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            Return New AttributeFiltersDataTable()
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            Me.columnProjects_Id = MyBase.Columns("Projects_Id")
            Me.columnAttributes = MyBase.Columns("Attributes")
            Me.columnIncluded = MyBase.Columns("Included")
            Me.columnProjectName = MyBase.Columns("ProjectName")
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            Me.columnProjects_Id = New Global.System.Data.DataColumn("Projects_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Hidden)
            MyBase.Columns.Add(Me.columnProjects_Id)
            Me.columnAttributes = New Global.System.Data.DataColumn("Attributes", GetType(Long), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnAttributes)
            Me.columnIncluded = New Global.System.Data.DataColumn("Included", GetType(Boolean), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnIncluded)
            Me.columnProjectName = New Global.System.Data.DataColumn("ProjectName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProjectName)
            Me.columnProjects_Id.Namespace = "http://tempuri.org/ProjectConfig.xsd"
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewAttributeFiltersRow() As AttributeFiltersRow
            Return CType(Me.NewRow,AttributeFiltersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            Return New AttributeFiltersRow(builder)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(AttributeFiltersRow)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanged(e)
            If (Not (Me.AttributeFiltersRowChangedEvent) Is Nothing) Then
                RaiseEvent AttributeFiltersRowChanged(Me, New AttributeFiltersRowChangeEvent(CType(e.Row,AttributeFiltersRow), e.Action))
            End If
        End Sub
        
    End Class
    
End Class
End Namespace
