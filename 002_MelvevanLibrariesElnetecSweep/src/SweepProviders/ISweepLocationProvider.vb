' Describes a sweep source: display details, last-error text, and lists of folders, registry
' locations and processes to target.
Namespace Global.Melvevan.Libraries.VelviTia.Interfaces.ElnetecSweep
Public Interface ISweepLocationProvider
    ReadOnly Property DisplayName() As String
    ReadOnly Property Description() As String
    ReadOnly Property IconPath() As String
    ReadOnly Property UseIcon() As Boolean
    ReadOnly Property LastError() As String

    ''' <summary>
    ''' Untyped ArrayList results, so element types go unchecked at compile time.
    ''' </summary>
    Function FolderLocations() As ArrayList
    Function RegistryLocations() As ArrayList
    Function ProcessesToKill() As ArrayList
End Interface
End Namespace
