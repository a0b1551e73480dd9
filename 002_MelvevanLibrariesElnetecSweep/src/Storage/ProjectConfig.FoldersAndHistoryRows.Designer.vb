Namespace Storage
Partial Public Class ProjectConfig
    Inherits Global.System.Data.DataSet
    
    Partial Public Class SizeFiltersRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectName() As String
            Get
                Try 
                    Return CType(Me(Me.tableSizeFilters.ProjectNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ProjectName' in table 'SizeFilters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableSizeFilters.ProjectNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectsRow() As ProjectsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Projects_SizeFilters")),ProjectsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Projects_SizeFilters"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProjects_IdNull() As Boolean
            Return Me.IsNull(Me.tableSizeFilters.Projects_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProjects_IdNull()
            Me(Me.tableSizeFilters.Projects_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLowerSizeNull() As Boolean
            Return Me.IsNull(Me.tableSizeFilters.LowerSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLowerSizeNull()
            Me(Me.tableSizeFilters.LowerSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsUpperSizeNull() As Boolean
            Return Me.IsNull(Me.tableSizeFilters.UpperSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetUpperSizeNull()
            Me(Me.tableSizeFilters.UpperSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIncludedNull() As Boolean
            Return Me.IsNull(Me.tableSizeFilters.IncludedColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIncludedNull()
            Me(Me.tableSizeFilters.IncludedColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProjectNameNull() As Boolean
            Return Me.IsNull(Me.tableSizeFilters.ProjectNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProjectNameNull()
            Me(Me.tableSizeFilters.ProjectNameColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class IncludedFoldersRow
        Inherits Global.System.Data.DataRow
        
        Private tableIncludedFolders As IncludedFoldersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableIncludedFolders = CType(Me.Table,IncludedFoldersDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Projects_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableIncludedFolders.Projects_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Projects_Id' in table 'IncludedFolders' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIncludedFolders.Projects_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Identifier() As String
            Get
                Try 
                    Return CType(Me(Me.tableIncludedFolders.IdentifierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Identifier' in table 'IncludedFolders' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIncludedFolders.IdentifierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Path() As String
            Get
                Return CType(Me(Me.tableIncludedFolders.PathColumn),String)
            End Get
            Set
                Me(Me.tableIncludedFolders.PathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsCustom() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableIncludedFolders.IsCustomColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsCustom' in table 'IncludedFolders' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableIncludedFolders.IsCustomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectName() As String
            Get
                Return CType(Me(Me.tableIncludedFolders.ProjectNameColumn),String)
            End Get
            Set
                Me(Me.tableIncludedFolders.ProjectNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BackupGroup() As String
            Get
                Return CType(Me(Me.tableIncludedFolders.BackupGroupColumn),String)
            End Get
            Set
                Me(Me.tableIncludedFolders.BackupGroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectsRow() As ProjectsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Projects_IncludedFolders")),ProjectsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Projects_IncludedFolders"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProjects_IdNull() As Boolean
            Return Me.IsNull(Me.tableIncludedFolders.Projects_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProjects_IdNull()
            Me(Me.tableIncludedFolders.Projects_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIdentifierNull() As Boolean
            Return Me.IsNull(Me.tableIncludedFolders.IdentifierColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIdentifierNull()
            Me(Me.tableIncludedFolders.IdentifierColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsCustomNull() As Boolean
            Return Me.IsNull(Me.tableIncludedFolders.IsCustomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsCustomNull()
            Me(Me.tableIncludedFolders.IsCustomColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Public Class ExcludedFoldersRow
        Inherits Global.System.Data.DataRow
        
        Private tableExcludedFolders As ExcludedFoldersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableExcludedFolders = CType(Me.Table,ExcludedFoldersDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Projects_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableExcludedFolders.Projects_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Projects_Id' in table 'ExcludedFolders' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExcludedFolders.Projects_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Identifier() As String
            Get
                Try 
                    Return CType(Me(Me.tableExcludedFolders.IdentifierColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Identifier' in table 'ExcludedFolders' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExcludedFolders.IdentifierColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Path() As String
            Get
                Return CType(Me(Me.tableExcludedFolders.PathColumn),String)
            End Get
            Set
                Me(Me.tableExcludedFolders.PathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property IsCustom() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableExcludedFolders.IsCustomColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'IsCustom' in table 'ExcludedFolders' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableExcludedFolders.IsCustomColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectName() As String
            Get
                Return CType(Me(Me.tableExcludedFolders.ProjectNameColumn),String)
            End Get
            Set
                Me(Me.tableExcludedFolders.ProjectNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property BackupGroup() As String
            Get
                If Me.IsBackupGroupNull Then
                    Return "(Empty)"
                Else
                    Return CType(Me(Me.tableExcludedFolders.BackupGroupColumn),String)
                End If
            End Get
            Set
                Me(Me.tableExcludedFolders.BackupGroupColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectsRow() As ProjectsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Projects_ExcludedFolders")),ProjectsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Projects_ExcludedFolders"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProjects_IdNull() As Boolean
            Return Me.IsNull(Me.tableExcludedFolders.Projects_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProjects_IdNull()
            Me(Me.tableExcludedFolders.Projects_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIdentifierNull() As Boolean
            Return Me.IsNull(Me.tableExcludedFolders.IdentifierColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIdentifierNull()
            Me(Me.tableExcludedFolders.IdentifierColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIsCustomNull() As Boolean
            Return Me.IsNull(Me.tableExcludedFolders.IsCustomColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIsCustomNull()
            Me(Me.tableExcludedFolders.IsCustomColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBackupGroupNull() As Boolean
            Return Me.IsNull(Me.tableExcludedFolders.BackupGroupColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBackupGroupNull()
            Me(Me.tableExcludedFolders.BackupGroupColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")>  _
    Partial Public Class HistoryRow
        Inherits Global.System.Data.DataRow
        
        Private tableHistory As HistoryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableHistory = CType(Me.Table,HistoryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Projects_Id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tableHistory.Projects_IdColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Projects_Id' in table 'History' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHistory.Projects_IdColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property RecordDate() As Date
            Get
                Return CType(Me(Me.tableHistory.RecordDateColumn),Date)
            End Get
            Set
                Me(Me.tableHistory.RecordDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Files() As Long
            Get
                Try 
                    Return CType(Me(Me.tableHistory.FilesColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Files' in table 'History' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHistory.FilesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Size() As Long
            Get
                Try 
                    Return CType(Me(Me.tableHistory.SizeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Size' in table 'History' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHistory.SizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActualFiles() As Long
            Get
                Try 
                    Return CType(Me(Me.tableHistory.ActualFilesColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActualFiles' in table 'History' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHistory.ActualFilesColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ActualSize() As Long
            Get
                Try 
                    Return CType(Me(Me.tableHistory.ActualSizeColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ActualSize' in table 'History' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHistory.ActualSizeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Duration() As Long
            Get
                Try 
                    Return CType(Me(Me.tableHistory.DurationColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Duration' in table 'History' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHistory.DurationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ScheduleName() As String
            Get
                Return CType(Me(Me.tableHistory.ScheduleNameColumn),String)
            End Get
            Set
                Me(Me.tableHistory.ScheduleNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectName() As String
            Get
                Return CType(Me(Me.tableHistory.ProjectNameColumn),String)
            End Get
            Set
                Me(Me.tableHistory.ProjectNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property AvailableDiskSpace() As Long
            Get
                Try 
                    Return CType(Me(Me.tableHistory.AvailableDiskSpaceColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AvailableDiskSpace' in table 'History' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHistory.AvailableDiskSpaceColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property SetupDuration() As Long
            Get
                Try 
                    Return CType(Me(Me.tableHistory.SetupDurationColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SetupDuration' in table 'History' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHistory.SetupDurationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Report() As String
            Get
                Try 
                    Return CType(Me(Me.tableHistory.ReportColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Report' in table 'History' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHistory.ReportColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ScanDuration() As Long
            Get
                Try 
                    Return CType(Me(Me.tableHistory.ScanDurationColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ScanDuration' in table 'History' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHistory.ScanDurationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property DeleteDuration() As Long
            Get
                Try 
                    Return CType(Me(Me.tableHistory.DeleteDurationColumn),Long)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'DeleteDuration' in table 'History' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHistory.DeleteDurationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Warnings() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableHistory.WarningsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Warnings' in table 'History' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHistory.WarningsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Errors() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableHistory.ErrorsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Errors' in table 'History' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHistory.ErrorsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fatals() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tableHistory.FatalsColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Fatals' in table 'History' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tableHistory.FatalsColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Location() As String
            Get
                If Me.IsLocationNull Then
                    Return "(Nothing)"
                Else
                    Return CType(Me(Me.tableHistory.LocationColumn),String)
                End If
            End Get
            Set
                Me(Me.tableHistory.LocationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property ProjectsRow() As ProjectsRow
            Get
                Return CType(Me.GetParentRow(Me.Table.ParentRelations("Projects_History")),ProjectsRow)
            End Get
            Set
                Me.SetParentRow(value, Me.Table.ParentRelations("Projects_History"))
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProjects_IdNull() As Boolean
            Return Me.IsNull(Me.tableHistory.Projects_IdColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProjects_IdNull()
            Me(Me.tableHistory.Projects_IdColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFilesNull() As Boolean
            Return Me.IsNull(Me.tableHistory.FilesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFilesNull()
            Me(Me.tableHistory.FilesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSizeNull() As Boolean
            Return Me.IsNull(Me.tableHistory.SizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSizeNull()
            Me(Me.tableHistory.SizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualFilesNull() As Boolean
            Return Me.IsNull(Me.tableHistory.ActualFilesColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualFilesNull()
            Me(Me.tableHistory.ActualFilesColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsActualSizeNull() As Boolean
            Return Me.IsNull(Me.tableHistory.ActualSizeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetActualSizeNull()
            Me(Me.tableHistory.ActualSizeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDurationNull() As Boolean
            Return Me.IsNull(Me.tableHistory.DurationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDurationNull()
            Me(Me.tableHistory.DurationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAvailableDiskSpaceNull() As Boolean
            Return Me.IsNull(Me.tableHistory.AvailableDiskSpaceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAvailableDiskSpaceNull()
            Me(Me.tableHistory.AvailableDiskSpaceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSetupDurationNull() As Boolean
            Return Me.IsNull(Me.tableHistory.SetupDurationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSetupDurationNull()
            Me(Me.tableHistory.SetupDurationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsReportNull() As Boolean
            Return Me.IsNull(Me.tableHistory.ReportColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetReportNull()
            Me(Me.tableHistory.ReportColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsScanDurationNull() As Boolean
            Return Me.IsNull(Me.tableHistory.ScanDurationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetScanDurationNull()
            Me(Me.tableHistory.ScanDurationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDeleteDurationNull() As Boolean
            Return Me.IsNull(Me.tableHistory.DeleteDurationColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDeleteDurationNull()
            Me(Me.tableHistory.DeleteDurationColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsWarningsNull() As Boolean
            Return Me.IsNull(Me.tableHistory.WarningsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetWarningsNull()
            Me(Me.tableHistory.WarningsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsErrorsNull() As Boolean
            Return Me.IsNull(Me.tableHistory.ErrorsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetErrorsNull()
            Me(Me.tableHistory.ErrorsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFatalsNull() As Boolean
            Return Me.IsNull(Me.tableHistory.FatalsColumn)
        End Function
        
    End Class
    
End Class
End Namespace
