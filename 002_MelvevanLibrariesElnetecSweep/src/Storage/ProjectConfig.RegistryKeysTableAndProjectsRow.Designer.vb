Namespace Storage
Partial Public Class ProjectConfig
    Inherits Global.System.Data.DataSet

    Partial Public Class RegistryKeysDataTable
        Inherits Global.System.Data.DataTable
        Implements Global.System.Collections.IEnumerable

        Public Event RegistryKeysRowDeleting As RegistryKeysRowChangeEventHandler

        Public Event RegistryKeysRowDeleted As RegistryKeysRowChangeEventHandler

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Sub AddRegistryKeysRow(ByVal row As RegistryKeysRow)
            Me.Rows.Add(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overloads Function AddRegistryKeysRow(ByVal parentProjectsRowByFK_Projects_RegistryKeys As ProjectsRow, ByVal RootKey As String, ByVal Key As String, ByVal BackupGroup As String, ByVal ProjectName As String) As RegistryKeysRow
            Dim rowRegistryKeysRow As RegistryKeysRow = CType(Me.NewRow, RegistryKeysRow)
            ' The array order must match the column order set up in InitClass: Projects_Id,
            ' RootKey, Key, BackupGroup, ProjectName. A slot left as Nothing takes that column's
            ' default when it is assigned through ItemArray, so a Nothing BackupGroup is stored as
            ' "".
            Dim columnValuesArray() As Object = New Object() {Nothing, RootKey, Key, BackupGroup, ProjectName}
            If (Not (parentProjectsRowByFK_Projects_RegistryKeys) Is Nothing) Then
                ' With no parent row, Projects_Id keeps its default and the row is not linked to
                ' any project. With a parent, the link value is copied from the parent's first
                ' column.
                columnValuesArray(0) = parentProjectsRowByFK_Projects_RegistryKeys(0)
            End If
            rowRegistryKeysRow.ItemArray = columnValuesArray
            ' This call enforces the primary key. It throws if another row already has the same
            ' ProjectName, BackupGroup and Key, or if Key or ProjectName is missing.
            Me.Rows.Add(rowRegistryKeysRow)
            Return rowRegistryKeysRow
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function FindByProjectNameBackupGroupKey(ByVal ProjectName As String, ByVal BackupGroup As String, ByVal Key As String) As RegistryKeysRow
            ' The values must be given in the key's column order: ProjectName, BackupGroup, Key.
            ' Passing them in another order searches the wrong columns. The method returns Nothing
            ' when no row matches.
            Return CType(Me.Rows.Find(New Object() {ProjectName, BackupGroup, Key}), RegistryKeysRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overridable Function GetEnumerator() As Global.System.Collections.IEnumerator Implements Global.System.Collections.IEnumerable.GetEnumerator
            ' The Rows collection still holds rows marked Deleted until AcceptChanges runs, so
            ' callers that enumerate it may see them.
            Return Me.Rows.GetEnumerator
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Overrides Function Clone() As Global.System.Data.DataTable
            ' MyBase.Clone creates the new table through CreateInstance. The clone's column fields
            ' are then re-pointed to its own columns so that they do not refer to this table's
            ' columns.
            Dim cln As RegistryKeysDataTable = CType(MyBase.Clone, RegistryKeysDataTable)
            cln.InitVars()
            Return cln
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function CreateInstance() As Global.System.Data.DataTable
            ' This must return this table type, or the cast in Clone fails.
            Return New RegistryKeysDataTable()
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub InitVars()
            ' These names must match the names used in InitClass. A mismatch leaves the field as
            ' Nothing, and the typed accessors then fail.
            Me.columnProjects_Id = MyBase.Columns("Projects_Id")
            Me.columnRootKey = MyBase.Columns("RootKey")
            Me.columnKey = MyBase.Columns("Key")
            Me.columnBackupGroup = MyBase.Columns("BackupGroup")
            Me.columnProjectName = MyBase.Columns("ProjectName")
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Private Sub InitClass()
            ' Projects_Id is written to XML as an attribute rather than as a child element.
            ' Setting its Namespace to "" keeps that attribute unqualified.
            Me.columnProjects_Id = New Global.System.Data.DataColumn("Projects_Id", GetType(Integer), Nothing, Global.System.Data.MappingType.Attribute)
            MyBase.Columns.Add(Me.columnProjects_Id)
            Me.columnRootKey = New Global.System.Data.DataColumn("RootKey", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnRootKey)
            Me.columnKey = New Global.System.Data.DataColumn("Key", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnKey)
            Me.columnBackupGroup = New Global.System.Data.DataColumn("BackupGroup", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnBackupGroup)
            Me.columnProjectName = New Global.System.Data.DataColumn("ProjectName", GetType(String), Nothing, Global.System.Data.MappingType.Element)
            MyBase.Columns.Add(Me.columnProjectName)
            ' The True argument makes ProjectName, BackupGroup and Key the table's primary key.
            ' Rows.Find in FindByProjectNameBackupGroupKey depends on this key. Keys are compared
            ' as a set, so two rows may share a registry Key if their BackupGroup or ProjectName
            ' differs.
            Me.Constraints.Add(New Global.System.Data.UniqueConstraint("Constraint1", New Global.System.Data.DataColumn() {Me.columnProjectName, Me.columnBackupGroup, Me.columnKey}, True))
            Me.columnProjects_Id.Namespace = ""
            Me.columnKey.AllowDBNull = False
            ' The caption changes only the displayed name. The column is still found by the name
            ' "Key".
            Me.columnKey.Caption = "Path"
            Me.columnBackupGroup.AllowDBNull = False
            ' An empty string stands for "no group". The column cannot hold DBNull, and it is part
            ' of the primary key.
            Me.columnBackupGroup.DefaultValue = ""
            Me.columnProjectName.AllowDBNull = False
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function NewRegistryKeysRow() As RegistryKeysRow
            Return CType(Me.NewRow, RegistryKeysRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function NewRowFromBuilder(ByVal builder As Global.System.Data.DataRowBuilder) As Global.System.Data.DataRow
            ' Every row built for this table becomes a RegistryKeysRow, which is what the CType
            ' calls in NewRegistryKeysRow and AddRegistryKeysRow rely on.
            Return New RegistryKeysRow(builder)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Function GetRowType() As Global.System.Type
            Return GetType(RegistryKeysRow)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanged(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            ' The base handler runs first, so untyped RowChanged handlers are called before the
            ' typed event.
            MyBase.OnRowChanged(e)
            RaiseEvent RegistryKeysRowChanged(Me, New RegistryKeysRowChangeEvent(CType(e.Row, RegistryKeysRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowChanging(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowChanging(e)
            RaiseEvent RegistryKeysRowChanging(Me, New RegistryKeysRowChangeEvent(CType(e.Row, RegistryKeysRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleted(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleted(e)
            RaiseEvent RegistryKeysRowDeleted(Me, New RegistryKeysRowChangeEvent(CType(e.Row, RegistryKeysRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Protected Overrides Sub OnRowDeleting(ByVal e As Global.System.Data.DataRowChangeEventArgs)
            MyBase.OnRowDeleting(e)
            RaiseEvent RegistryKeysRowDeleting(Me, New RegistryKeysRowChangeEvent(CType(e.Row, RegistryKeysRow), e.Action))
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub RemoveRegistryKeysRow(ByVal row As RegistryKeysRow)
            ' Remove drops the row at once instead of marking it Deleted. RejectChanges cannot
            ' bring it back, and it does not appear as a deletion in a diffgram.
            Me.Rows.Remove(row)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Shared Function GetTypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet) As Global.System.Xml.Schema.XmlSchemaComplexType
            Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
            Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
            Dim ds As ProjectConfig = New ProjectConfig()
            Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any1.Namespace = "http://www.w3.org/2001/XMLSchema"
            ' MinOccurs 0 with MaxOccurs Decimal.MaxValue lets any number of XML Schema elements
            ' appear, including none.
            any1.MinOccurs = New Decimal(0)
            any1.MaxOccurs = Decimal.MaxValue
            any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any1)
            Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
            any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
            ' Exactly one diffgram element is required after the schema elements.
            any2.MinOccurs = New Decimal(1)
            any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
            sequence.Items.Add(any2)
            Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute1.Name = "namespace"
            ' The fixed values tie the schema type to this dataset's namespace and to this table
            ' type name.
            attribute1.FixedValue = ds.Namespace
            type.Attributes.Add(attribute1)
            Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
            attribute2.Name = "tableTypeName"
            attribute2.FixedValue = "RegistryKeysDataTable"
            type.Attributes.Add(attribute2)
            type.Particle = sequence
            Dim dsSchema As Global.System.Xml.Schema.XmlSchema = ds.GetSchemaSerializable
            ' The dataset schema is added to the set only when the set has no schema for its
            ' target namespace that compares equal here. Returning early skips the xs.Add call
            ' below, so the same schema is not registered twice.
            If xs.Contains(dsSchema.TargetNamespace) Then
                Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
                Try
                    Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                    dsSchema.Write(s1)
                    Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                    Do While schemas.MoveNext
                        schema = CType(schemas.Current, Global.System.Xml.Schema.XmlSchema)
                        s2.SetLength(0)
                        schema.Write(s2)
                        ' Schemas of different length cannot match, so the byte walk is skipped
                        ' for them. s2 is cleared before each write so that it holds only the
                        ' current schema.
                        If (s1.Length = s2.Length) Then
                            s1.Position = 0
                            s2.Position = 0

                            Do While ((s1.Position <> s1.Length) _
                                        AndAlso (s1.ReadByte = s2.ReadByte))


                            Loop
                            If (s1.Position = s1.Length) Then
                                Return type
                            End If
                        End If

                    Loop
                Finally
                    ' This runs on the early Return as well, so both streams are closed on every
                    ' path.
                    If (Not (s1) Is Nothing) Then
                        s1.Close()
                    End If
                    If (Not (s2) Is Nothing) Then
                        s2.Close()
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
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Public Class ProjectsRow
        Inherits Global.System.Data.DataRow

        ''' <summary>
        ''' The typed table is cached when the row is built, so that every accessor reads its column
        ''' objects without casting Me.Table each time.
        ''' </summary>
        Private tableProjects As ProjectsDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tableProjects = CType(Me.Table, ProjectsDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Projects_Id() As Integer
            Get
                ' There is no DBNull handling here. A null value fails the cast with
                ' InvalidCastException rather than StrongTypingException.
                Return CType(Me(Me.tableProjects.Projects_IdColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableProjects.Projects_IdColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property ProjectName() As String
            Get
                Return CType(Me(Me.tableProjects.ProjectNameColumn), String)
            End Get
            Set(ByVal value As String)
                Me(Me.tableProjects.ProjectNameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Comments() As String
            Get
                Try
                    ' Reading a DBNull value fails the cast, and the error is rethrown as
                    ' StrongTypingException. Callers should test IsCommentsNull first. The same
                    ' pattern applies to PrimaryEmail, SecondaryEmail, SendEmails, SMTPServer,
                    ' FromAddress, MailPort and Include.
                    Return CType(Me(Me.tableProjects.CommentsColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Comments' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableProjects.CommentsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property PrimaryEmail() As String
            Get
                Try
                    Return CType(Me(Me.tableProjects.PrimaryEmailColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'PrimaryEmail' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableProjects.PrimaryEmailColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SecondaryEmail() As String
            Get
                Try
                    Return CType(Me(Me.tableProjects.SecondaryEmailColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SecondaryEmail' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableProjects.SecondaryEmailColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SendEmails() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableProjects.SendEmailsColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SendEmails' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableProjects.SendEmailsColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property SMTPServer() As String
            Get
                Try
                    Return CType(Me(Me.tableProjects.SMTPServerColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SMTPServer' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableProjects.SMTPServerColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FromAddress() As String
            Get
                Try
                    Return CType(Me(Me.tableProjects.FromAddressColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'FromAddress' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tableProjects.FromAddressColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property MailPort() As Integer
            Get
                Try
                    Return CType(Me(Me.tableProjects.MailPortColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'MailPort' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tableProjects.MailPortColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property UserName() As String
            Get
                ' UserName, Password, CustomMask, RunBefore and RunAfter return String.Empty for
                ' DBNull instead of throwing. Once read, an unset value looks the same as a stored
                ' empty string, so IsUserNameNull (or the matching check) is the only way to tell
                ' them apart.
                If Me.IsUserNameNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableProjects.UserNameColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableProjects.UserNameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Password() As String
            Get
                If Me.IsPasswordNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableProjects.PasswordColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableProjects.PasswordColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property FileTypeMask() As String
            Get
                If Me.IsFileTypeMaskNull Then
                    ' Unlike the other masks, this one returns Nothing for DBNull, not
                    ' String.Empty. Callers must handle a null result.
                    Return Nothing
                Else
                    Return CType(Me(Me.tableProjects.FileTypeMaskColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableProjects.FileTypeMaskColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property CustomMask() As String
            Get
                If Me.IsCustomMaskNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableProjects.CustomMaskColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableProjects.CustomMaskColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property RunBefore() As String
            Get
                If Me.IsRunBeforeNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableProjects.RunBeforeColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableProjects.RunBeforeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property RunAfter() As String
            Get
                If Me.IsRunAfterNull Then
                    Return String.Empty
                Else
                    Return CType(Me(Me.tableProjects.RunAfterColumn), String)
                End If
            End Get
            Set(ByVal value As String)
                Me(Me.tableProjects.RunAfterColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Property Include() As Boolean
            Get
                Try
                    Return CType(Me(Me.tableProjects.IncludeColumn), Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Include' in table 'Projects' is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Boolean)
                Me(Me.tableProjects.IncludeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCommentsNull() As Boolean
            Return Me.IsNull(Me.tableProjects.CommentsColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCommentsNull()
            ' Storing DBNull is what makes IsCommentsNull return True. After this, the Comments
            ' getter throws until a value is set again.
            Me(Me.tableProjects.CommentsColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPrimaryEmailNull() As Boolean
            Return Me.IsNull(Me.tableProjects.PrimaryEmailColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPrimaryEmailNull()
            Me(Me.tableProjects.PrimaryEmailColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSecondaryEmailNull() As Boolean
            Return Me.IsNull(Me.tableProjects.SecondaryEmailColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSecondaryEmailNull()
            Me(Me.tableProjects.SecondaryEmailColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSendEmailsNull() As Boolean
            Return Me.IsNull(Me.tableProjects.SendEmailsColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSendEmailsNull()
            Me(Me.tableProjects.SendEmailsColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsSMTPServerNull() As Boolean
            Return Me.IsNull(Me.tableProjects.SMTPServerColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetSMTPServerNull()
            Me(Me.tableProjects.SMTPServerColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFromAddressNull() As Boolean
            Return Me.IsNull(Me.tableProjects.FromAddressColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFromAddressNull()
            Me(Me.tableProjects.FromAddressColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsMailPortNull() As Boolean
            Return Me.IsNull(Me.tableProjects.MailPortColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetMailPortNull()
            Me(Me.tableProjects.MailPortColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsUserNameNull() As Boolean
            Return Me.IsNull(Me.tableProjects.UserNameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetUserNameNull()
            ' After this, the UserName getter returns String.Empty, not an error.
            Me(Me.tableProjects.UserNameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsPasswordNull() As Boolean
            Return Me.IsNull(Me.tableProjects.PasswordColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetPasswordNull()
            Me(Me.tableProjects.PasswordColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsFileTypeMaskNull() As Boolean
            Return Me.IsNull(Me.tableProjects.FileTypeMaskColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetFileTypeMaskNull()
            ' After this, the FileTypeMask getter returns Nothing.
            Me(Me.tableProjects.FileTypeMaskColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsCustomMaskNull() As Boolean
            Return Me.IsNull(Me.tableProjects.CustomMaskColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetCustomMaskNull()
            Me(Me.tableProjects.CustomMaskColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRunBeforeNull() As Boolean
            Return Me.IsNull(Me.tableProjects.RunBeforeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRunBeforeNull()
            Me(Me.tableProjects.RunBeforeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsRunAfterNull() As Boolean
            Return Me.IsNull(Me.tableProjects.RunAfterColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetRunAfterNull()
            Me(Me.tableProjects.RunAfterColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function IsIncludeNull() As Boolean
            Return Me.IsNull(Me.tableProjects.IncludeColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Sub SetIncludeNull()
            Me(Me.tableProjects.IncludeColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function GetSchedulesRows() As SchedulesRow()
            ' If the dataset has no relation with this exact name, the method returns an empty
            ' array rather than Nothing. Callers can then loop over the result without a null
            ' check. The name must match the relation name used when the dataset is built.
            If (Me.Table.ChildRelations("Projects_Schedules") Is Nothing) Then
                Return New SchedulesRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Projects_Schedules")), SchedulesRow())
            End If
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function GetAttributeFiltersRows() As AttributeFiltersRow()
            If (Me.Table.ChildRelations("Projects_AttributeFilters") Is Nothing) Then
                Return New AttributeFiltersRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Projects_AttributeFilters")), AttributeFiltersRow())
            End If
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function GetSizeFiltersRows() As SizeFiltersRow()
            If (Me.Table.ChildRelations("Projects_SizeFilters") Is Nothing) Then
                Return New SizeFiltersRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Projects_SizeFilters")), SizeFiltersRow())
            End If
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function GetIncludedFoldersRows() As IncludedFoldersRow()
            If (Me.Table.ChildRelations("Projects_IncludedFolders") Is Nothing) Then
                Return New IncludedFoldersRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Projects_IncludedFolders")), IncludedFoldersRow())
            End If
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function GetExcludedFoldersRows() As ExcludedFoldersRow()
            If (Me.Table.ChildRelations("Projects_ExcludedFolders") Is Nothing) Then
                Return New ExcludedFoldersRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Projects_ExcludedFolders")), ExcludedFoldersRow())
            End If
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function GetHistoryRows() As HistoryRow()
            If (Me.Table.ChildRelations("Projects_History") Is Nothing) Then
                Return New HistoryRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Projects_History")), HistoryRow())
            End If
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function GetDateFilterRows() As DateFilterRow()
            If (Me.Table.ChildRelations("Projects_DateFilter") Is Nothing) Then
                Return New DateFilterRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Projects_DateFilter")), DateFilterRow())
            End If
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function GetSizeFilterRows() As SizeFilterRow()
            If (Me.Table.ChildRelations("Projects_SizeFilter") Is Nothing) Then
                Return New SizeFilterRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("Projects_SizeFilter")), SizeFilterRow())
            End If
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Public Function GetRegistryKeysRows() As RegistryKeysRow()
            ' This relation uses the "FK_" prefix, unlike the "Projects_" names of the other child
            ' relations. Renaming it without updating this string makes the method always return
            ' an empty array.
            If (Me.Table.ChildRelations("FK_Projects_RegistryKeys") Is Nothing) Then
                Return New RegistryKeysRow(-1) {}
            Else
                Return CType(MyBase.GetChildRows(Me.Table.ChildRelations("FK_Projects_RegistryKeys")), RegistryKeysRow())
            End If
        End Function
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "2.0.0.0")> _
    Partial Public Class SchedulesRow
        Inherits Global.System.Data.DataRow

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            ' The cast assumes the row belongs to a SchedulesDataTable, which holds whenever the
            ' row is created through that table's row builder.
            Me.tableSchedules = CType(Me.Table, SchedulesDataTable)
        End Sub
    End Class
End Class
End Namespace
