' Holds a registry key path together with the group name it belongs to.
Namespace Processing

    Public Class cRegistryInfoItem
        Public Key As String
        Public Group As String

        Public Sub New(ByVal sKey As String, ByVal sGroup As String)
            Key = sKey
            Group = sGroup
        End Sub
    End Class

End Namespace
