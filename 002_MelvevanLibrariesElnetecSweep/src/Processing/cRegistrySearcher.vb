' Walks a registry key, and optionally all its subkeys, raising SetCurrentKey and RegistryKeyFound
' for each key visited, the starting key included. ScanKey resolves the hive from the path's first
' segment and stores it with the group in fields. SearchForSubKeys then recurses depth first,
' tagging each found key with that group. Keys counts every key reported and is never reset, so it
' keeps growing across scans on one instance. Setting Abort stops the walk before the next key.
Imports Microsoft.Win32
Imports Melvevan.Libraries.VelviTia.ErrorHandling

Namespace Processing

    Public Class cRegistrySearcher
        Public Event SetCurrentKey(ByVal sKeyName As String, ByVal sName As String)
        Public Event StatusFeedback(ByVal sMessage As String)
        Public Event RegistryKeyFound(ByVal sKeyName As String, ByVal sGroup As String)
        Private m_bAbort As Boolean
        Private m_iKeys As Integer
        Private m_oRegRoot As Microsoft.Win32.RegistryKey
        Private m_sGroup As String

        ''' <summary>
        ''' sKey must start with a full hive name, as in "HKEY_LOCAL_MACHINE\SOFTWARE". An
        ''' unrecognised hive leaves m_oRegRoot Nothing, and the walk ends in the error handler.
        ''' With bRecurse False only sKey itself is reported, not its subkeys.
        ''' </summary>
        Public Sub ScanKey(ByVal sKey As String, ByVal sGroup As String, ByVal bRecurse As Boolean)
            Dim sTmpRootName As String = sKey
            Dim lSlashPos As Integer

            Try
                m_sGroup = sGroup
                lSlashPos = sKey.IndexOf("\")
                If lSlashPos <> -1 Then
                    sTmpRootName = Left(sKey, lSlashPos)
                End If
                m_oRegRoot = GetRegistryKey(sTmpRootName)
                SearchForSubKeys(sKey, bRecurse)
            Catch ex As Exception
                g_Debug.HandleError(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Matching ignores case, but only full hive names are recognised; anything else, such as
        ''' "HKLM", returns Nothing.
        ''' </summary>
        Public Shared Function GetRegistryKey(ByVal sRootName As String) As Microsoft.Win32.RegistryKey

            Dim oRet As Microsoft.Win32.RegistryKey = Nothing
            Dim sTest As String = sRootName.ToUpper
            If sTest = "HKEY_CLASSES_ROOT" Then
                oRet = Microsoft.Win32.Registry.ClassesRoot
            ElseIf sTest = "HKEY_LOCAL_MACHINE" Then
                oRet = Microsoft.Win32.Registry.LocalMachine
            ElseIf sTest = "HKEY_CURRENT_CONFIG" Then
                oRet = Microsoft.Win32.Registry.CurrentConfig
            ElseIf sTest = "HKEY_CURRENT_USER" Then
                oRet = Microsoft.Win32.Registry.CurrentUser
            ElseIf sTest = "HKEY_USERS" Then
                oRet = Microsoft.Win32.Registry.Users
            End If

            Return oRet
        End Function

        Private Sub SearchForSubKeys(ByVal sKey As String, ByVal bRecurse As Boolean)
            Dim sTmpKey As String
            Dim sSubKeyName As String
            Dim aNames() As String
            Dim lCount As Integer
            Dim oKey As RegistryKey = Nothing
            Try

                If Abort = True Then Exit Sub

                RaiseEvent SetCurrentKey(sKey, "")
                RaiseEvent RegistryKeyFound(sKey, m_sGroup)
                m_iKeys += 1
                ' Makes the path relative to the hive, ignoring case:
                ' "HKEY_LOCAL_MACHINE\SOFTWARE\X" becomes "SOFTWARE\X". A bare hive name has no
                ' trailing backslash to strip, so it stays equal to the root name.
                sTmpKey = Replace(sKey, m_oRegRoot.Name & "\", "", , , CompareMethod.Text)
                ' if The Recursive search was reset back to the incoming key then we need this to stop at the next level
                If String.Compare(sTmpKey, m_oRegRoot.Name, True) = 0 Then
                    oKey = m_oRegRoot
                Else
                    Try
                        ' OpenSubKey opens the key read-only. A key it cannot open is still
                        ' reported but not descended into, because oKey stays Nothing.
                        oKey = m_oRegRoot.OpenSubKey(sTmpKey)
                    Catch
                    End Try
                End If
                Try
                    ' Without bRecurse only the key itself is reported.
                    If Not IsNothing(oKey) AndAlso bRecurse AndAlso oKey.SubKeyCount > 0 Then

                        aNames = oKey.GetSubKeyNames
                        For lCount = 0 To aNames.Length - 1
                            sSubKeyName = aNames(lCount)
                            If Abort = True Then Exit For
                            ' Children get the full path, not the relative one, so the hive prefix
                            ' is stripped the same way at every depth.
                            SearchForSubKeys(sKey & "\" & sSubKeyName, bRecurse)
                        Next
                    End If
                Catch ex As Exception
                    ' A failure reading one key's subkeys is only a warning; the parent carries on
                    ' with its next sibling.
                    GenericDebug.WarningFeedback(ex.Message)
                Finally
                    ' A subkey opened here is closed; the hive root stays open.
                    If Not IsNothing(oKey) AndAlso Not oKey Is m_oRegRoot Then oKey.Close()
                End Try
            Catch ex As Exception
                g_Debug.HandleError(ex)
            End Try

        End Sub

        Public ReadOnly Property Keys() As Integer
            Get
                Return m_iKeys
            End Get
        End Property

        Public Property Abort() As Boolean
            Get
                Return m_bAbort
            End Get
            Set(ByVal Value As Boolean)
                m_bAbort = Value
            End Set
        End Property

    End Class

End Namespace
