' Defines sweep location providers, each describing one place on this machine to sweep: the
' folders to include, a path used for its icon, processes to stop, registry locations, a
' description and a display name. SweepBaseProvider implements ISweepLocationProvider with empty
' defaults and shared helpers, and every subclass overrides FolderLocations, Description and
' DisplayName. The Desktop, Favorites, My Documents, My Music and My Pictures providers each
' return one special folder. The FireFox, OpenVPN GUI, Outlook Express and Outlook providers read
' the registry to find their folders or executables. Option Strict Off lets the Object values
' returned by the registry be assigned directly to String variables.
Option Strict Off
Option Explicit On
Imports System.Collections.Generic
Imports VelviTia.Interfaces.ElnetecSweep

Namespace SweepProviders


    Public Class DesktopProvider
        Inherits SweepBaseProvider

        ''' <summary>
        ''' Returns a one-item list holding the current user's Desktop folder. IconPath returns that
        ''' same folder, so UseIcon is true whenever the path is non-empty.
        ''' </summary>
        Public Overrides Function FolderLocations() As System.Collections.ArrayList
            Dim oArrList As New ArrayList
            oArrList.Add(System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop))
            Return oArrList
        End Function

        Public Overrides ReadOnly Property IconPath() As String
            Get
                Return System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            End Get
        End Property

        Public Overrides ReadOnly Property Description() As String
            Get
                Return "All icons and links on the your Desktop."
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return "Desktop"
            End Get
        End Property
    End Class


    Public Class FavoritesProvider
        Inherits SweepBaseProvider

        ''' <summary>
        ''' Follows the Desktop pattern: one special-folder path, which IconPath also returns.
        ''' </summary>
        Public Overrides Function FolderLocations() As System.Collections.ArrayList
            Dim oArrList As New ArrayList
            oArrList.Add(System.Environment.GetFolderPath(Environment.SpecialFolder.Favorites))
            Return oArrList
        End Function

        Public Overrides ReadOnly Property IconPath() As String
            Get
                Return System.Environment.GetFolderPath(Environment.SpecialFolder.Favorites)
            End Get
        End Property

        Public Overrides ReadOnly Property Description() As String
            Get
                Return "Stores Internet Explorer Favorites."
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return "Internet Explorer Favorites"
            End Get
        End Property
    End Class

    Public Class FireFoxProvider
        Inherits SweepBaseProvider

        Public Overrides Function FolderLocations() As System.Collections.ArrayList
            Dim oArrList As New ArrayList
            Dim sTemp As String = "{0}\Mozilla\Firefox\Profiles"
            ' The {0} slot takes the roaming ApplicationData folder, so only the Profiles root is
            ' listed and each profile folder sits beneath it.
            sTemp = String.Format(sTemp, System.Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData))
            oArrList.Add(sTemp)
            Return oArrList
        End Function

        Public Overrides ReadOnly Property IconPath() As String
            Get
                Dim sTemp As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Mozilla\Mozilla Firefox\{0}\Main"
                ' The CurrentVersion value fills the {0} slot, so the executable path is read from
                ' that version's Main subkey.
                Dim sVersion As String = Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Mozilla\Mozilla Firefox", "CurrentVersion", "")

                sTemp = String.Format(sTemp, sVersion)
                ' The Program Files default applies only when the key exists but lacks a PathTOEXE
                ' value. Registry.GetValue returns Nothing, not the default, when the key itself
                ' is missing.
                Dim sPath As String = Win32.Registry.GetValue(sTemp, "PathTOEXE", IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles), "Mozilla Firefox\firefox.exe"))
                Return sPath
            End Get
        End Property

        Public Overrides ReadOnly Property Description() As String
            Get
                Return "Mozilla Firefox Application Data Folder."
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return "FireFox"
            End Get
        End Property
    End Class

    Public Class MyDocumentsProvider
        Inherits SweepBaseProvider

        Public Overrides Function FolderLocations() As System.Collections.ArrayList
            Dim oArrList As New ArrayList
            oArrList.Add(System.Environment.GetFolderPath(Environment.SpecialFolder.Personal))
            Return oArrList
        End Function

        Public Overrides ReadOnly Property IconPath() As String
            Get
                Return System.Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            End Get
        End Property

        Public Overrides ReadOnly Property Description() As String
            Get
                Return "The default location Windows uses to store the current users documents."
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return "My Documents"
            End Get
        End Property
    End Class

    Public Class MyMusicProvider
        Inherits SweepBaseProvider

        Public Overrides Function FolderLocations() As System.Collections.ArrayList
            Dim oArrList As New ArrayList
            oArrList.Add(System.Environment.GetFolderPath(Environment.SpecialFolder.MyMusic))
            Return oArrList
        End Function

        Public Overrides ReadOnly Property IconPath() As String
            Get
                Return System.Environment.GetFolderPath(Environment.SpecialFolder.MyMusic)
            End Get
        End Property

        Public Overrides ReadOnly Property Description() As String
            Get
                Return "All items in your Music Folder. This is also part of My Documents."
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return "My Music"
            End Get
        End Property
    End Class

    Public Class MyPicturesProvider
        Inherits SweepBaseProvider

        Public Overrides Function FolderLocations() As System.Collections.ArrayList
            Dim oArrList As New ArrayList
            oArrList.Add(System.Environment.GetFolderPath(Environment.SpecialFolder.MyPictures))
            Return oArrList
        End Function

        Public Overrides ReadOnly Property IconPath() As String
            Get
                Return System.Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
            End Get
        End Property

        Public Overrides ReadOnly Property Description() As String
            Get
                Return "All items in your Pictures Folder. This is also part of My Documents."
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return "My Pictures"
            End Get
        End Property
    End Class

    Public Class OpenVPNGUIProvider
        Inherits SweepBaseProvider

        ''' <summary>
        ''' Reads config_dir from both the OpenVPN-GUI and the OpenVPN keys. The list can therefore
        ''' hold zero, one or two entries, and it holds the same folder twice if both keys name it.
        ''' </summary>
        Public Overrides Function FolderLocations() As System.Collections.ArrayList
            Dim oArrList As New ArrayList
            Dim sTemp As String = ""

            Dim sPath As String = "HKEY_LOCAL_MACHINE\SOFTWARE\OpenVPN-GUI"
            sTemp = Win32.Registry.GetValue(sPath, "config_dir", "")
            ' In VB string comparison Nothing equals "", so a missing key (GetValue returns
            ' Nothing) is skipped just like an empty value.
            If sTemp <> "" Then
                oArrList.Add(sTemp)
            End If

            sPath = "HKEY_LOCAL_MACHINE\SOFTWARE\OpenVPN"
            sTemp = Win32.Registry.GetValue(sPath, "config_dir", "")
            If sTemp <> "" Then
                oArrList.Add(sTemp)
            End If


            Return oArrList
        End Function

        Public Overrides ReadOnly Property IconPath() As String
            Get
                Dim sTemp As String = "HKEY_LOCAL_MACHINE\SOFTWARE\OpenVPN-GUI"
                Dim sPath As String = ""

                sPath = Win32.Registry.GetValue(sTemp, "exe_path", "")
                If sPath <> "" Then
                    ' Swaps the file name so the icon points at the GUI executable; for example
                    ' ...\bin\openvpn.exe becomes ...\bin\openvpn-gui.exe. Replace is
                    ' case-sensitive, so a differently cased name is left unchanged.
                    sPath = sPath.Replace("openvpn.exe", "openvpn-gui.exe")
                End If
                Return sPath
            End Get
        End Property

        Public Overrides ReadOnly Property Description() As String
            Get
                Return "OpenVPN GUI, VPN Configurations."
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return "OpenVPN GUI"
            End Get
        End Property
    End Class

    Public Class OutlookExpressProvider
        Inherits SweepBaseProvider

        Public Overrides Function FolderLocations() As System.Collections.ArrayList
            Dim oArrList As New ArrayList
            ' Builds one store folder per subkey under HKCU\Identities. An identity whose lookup
            ' fails adds an empty string rather than being dropped.
            For Each sIdent As String In Me.GetIdentities
                oArrList.Add(GetStorePath(sIdent))
            Next
            Return oArrList
        End Function

        Public Overrides Function ProcessesToKill() As System.Collections.ArrayList
            Dim oArrList As New ArrayList
            ' The executable that supplies the icon is also the process listed for stopping, so
            ' both depend on the same InstallRoot lookup.
            oArrList.Add(IconPath)
            Return oArrList
        End Function

        ''' <summary>
        ''' Resolves one identity's store folder. It uses the Store Root registry value if that is
        ''' set, and otherwise the default per-identity path; in both cases %UserProfile% is
        ''' expanded.
        ''' </summary>
        Private Function GetStorePath(ByVal sIdent As String) As String
            Dim sPath As String = ""
            Dim sReg As String = "HKEY_CURRENT_USER\Identities\{0}\Software\Microsoft\Outlook Express\5.0"
            Dim oVal As Object = ""
            Dim sTemp As String = "%UserProfile%\Local Settings\Application Data\Identities\{0}\Microsoft\Outlook Express\"

            Try
                ' Throwing here sends control to the Catch block while sPath is still "", so an
                ' empty identity returns "".
                If sIdent = "" Then
                    Throw New Exception("Outlook Express Identity was empty")
                End If

                oVal = Win32.Registry.GetValue(String.Format(sReg, sIdent), "Store Root", "")
                ' GetValue returns Nothing when the identity's key is missing. Resetting the value
                ' to "" lets the default-path branch below run.
                If IsNothing(oVal) Then
                    oVal = ""
                End If

                sPath = oVal

                If sPath = "" Then
                    sPath = String.Format(sTemp, sIdent)
                End If

                ' The profile folder is derived from the Desktop path by removing "\Desktop"; for
                ' example C:\Users\me\Desktop gives C:\Users\me. Replace removes every occurrence
                ' of that text, not only the last one.
                Dim sRoot As String = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
                sRoot = sRoot.Replace("\Desktop", "")
                ' Only this literal token is expanded; any other environment variables inside
                ' Store Root stay as written.
                sPath = sPath.Replace("%UserProfile%", sRoot)

            Catch ex As Exception
                ' Any failure is passed to g_Debug.HandleError, and whatever sPath held at that
                ' point is returned.
                g_Debug.HandleError(ex)
            End Try

            Return sPath
        End Function

        Public Overrides ReadOnly Property IconPath() As String
            Get
                Dim sTemp As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Outlook Express"
                Dim sPath As String = Win32.Registry.GetValue(sTemp, "InstallRoot", IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ProgramFiles), "Outlook Express"))

                ' msimn.exe is appended to whichever install folder the lookup produced.
                sPath = IO.Path.Combine(sPath, "msimn.exe")

                Return sPath
            End Get
        End Property

        Public Overrides ReadOnly Property Description() As String
            Get
                Return "Storage Location of all the Outlook Express Identities for this user."
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return "Outlook Express"
            End Get
        End Property
    End Class

    Public Class OutlookProvider
        Inherits SweepBaseProvider

        Public Overrides Function FolderLocations() As System.Collections.ArrayList
            Dim oArrList As New ArrayList
            ' The default local Outlook data folder goes first in the list, and only if that
            ' folder exists.
            Dim sTemp As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData), "Microsoft\Outlook")

            If IO.Directory.Exists(sTemp) Then
                oArrList.Add(sTemp)
            End If

            ' Walks Office versions from 12.0 down to 9.0; Format(12, "#.0") gives "12.0" and
            ' Format(9, "#.0") gives "9.0", matching the registry key names. Contains compares
            ' strings exactly, so a folder shared by several versions appears once, but paths that
            ' differ only in letter case are both kept.
            For iVer As Integer = 12 To 9 Step -1
                For Each sPath As String In GetCatalogPaths(Format(iVer, "#.0"))
                    If Not oArrList.Contains(sPath) Then
                        If IO.Directory.Exists(sPath) Then
                            oArrList.Add(sPath)
                        End If
                    End If
                Next
            Next
            Return oArrList
        End Function

        Public Overrides Function ProcessesToKill() As System.Collections.ArrayList
            Dim oArrList As New ArrayList
            oArrList.Add(IconPath)
            Return oArrList
        End Function

        Public Overrides ReadOnly Property IconPath() As String
            Get
                Dim sTemp As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Office\{0}\Outlook\InstallRoot"
                Dim sReg As String
                Dim sPath As String = ""

                ' The newest version whose Path value leads to an existing outlook.exe wins. If
                ' none does, the value left from the 9.0 pass is returned: empty when that key has
                ' no Path, otherwise the combined path even though the file is absent.
                For iVer As Integer = 12 To 9 Step -1
                    sReg = String.Format(sTemp, Format(iVer, "#.0"))
                    sPath = Win32.Registry.GetValue(sReg, "Path", "")
                    If sPath <> "" Then
                        sPath = IO.Path.Combine(sPath, "outlook.exe")
                        If IO.File.Exists(sPath) Then
                            Exit For
                        End If
                    End If
                Next

                Return sPath
            End Get
        End Property

        Public Overrides ReadOnly Property Description() As String
            Get
                Return "All active data files currently being used by Microsoft Outlook. Includes both *.ost and *.pst Files."
            End Get
        End Property

        Public Overrides ReadOnly Property DisplayName() As String
            Get
                Return "Outlook 2000, XP, 2003 and 2007"
            End Get
        End Property


        ''' <summary>
        ''' Lists the folders holding data files registered for one Office version. Each value name
        ''' under the HKCU Catalog key is treated as a file path, and the folder of every file that
        ''' still exists is kept. Duplicates are not removed here; FolderLocations filters them out.
        ''' Errors are recorded in m_sLastError, and whatever was collected up to that point is
        ''' returned.
        ''' </summary>
        Protected Function GetCatalogPaths(ByVal sVersion As String) As ArrayList
            Dim sPath As String = ""
            Dim sRegPath As String = "SOFTWARE\Microsoft\Office\{0}\Outlook\Catalog"
            Dim oRegKey As Win32.RegistryKey = Nothing
            Dim oArrList As New ArrayList

            Try
                oRegKey = Win32.Registry.CurrentUser.OpenSubKey(String.Format(sRegPath, sVersion))
                If Not IsNothing(oRegKey) Then
                    For Each sName As String In oRegKey.GetValueNames
                        sPath = IO.Path.GetDirectoryName(sName)
                        If IO.File.Exists(sName) Then
                            oArrList.Add(sPath)
                        End If
                    Next
                End If

            Catch ex As Exception
                m_sLastError = ex.Message
            Finally
                If Not IsNothing(oRegKey) Then
                    ' Closing the key in Finally releases it on both the normal path and the
                    ' exception path.
                    oRegKey.Close()
                End If
            End Try

            Return oArrList
        End Function

    End Class


    ''' <summary>
    ''' Base class for every provider. Subclasses must supply FolderLocations, Description and
    ''' DisplayName. IconPath, RegistryLocations and ProcessesToKill have empty defaults that
    ''' subclasses may override.
    ''' </summary>
    Public MustInherit Class SweepBaseProvider
        Implements VelviTia.Interfaces.ElnetecSweep.ISweepLocationProvider

        Public Enum eProviderType
            Backup
            Clean
        End Enum

        ''' <summary>
        ''' Holds the message of the latest exception caught by GetIdentities or GetCatalogPaths. It
        ''' is only ever assigned, never cleared, so a later successful call leaves an earlier
        ''' message in place.
        ''' </summary>
        Protected m_sLastError As String

        Public MustOverride Function FolderLocations() As System.Collections.ArrayList Implements VelviTia.Interfaces.ElnetecSweep.ISweepLocationProvider.FolderLocations
        Public Overridable ReadOnly Property IconPath() As String Implements VelviTia.Interfaces.ElnetecSweep.ISweepLocationProvider.IconPath
            Get
                Return ""
            End Get
        End Property

        Public Overridable Function RegistryLocations() As System.Collections.ArrayList Implements VelviTia.Interfaces.ElnetecSweep.ISweepLocationProvider.RegistryLocations
            Return New ArrayList
        End Function

        Public Overridable Function ProcessesToKill() As System.Collections.ArrayList Implements VelviTia.Interfaces.ElnetecSweep.ISweepLocationProvider.ProcessesToKill
            Return New ArrayList
        End Function

        Public ReadOnly Property UseIcon() As Boolean Implements VelviTia.Interfaces.ElnetecSweep.ISweepLocationProvider.UseIcon
            Get
                ' Computed from IconPath on every read, so overriding IconPath is enough to turn
                ' the icon on. Providers that keep the base default, or whose lookup yields
                ' Nothing, get False.
                Return Me.IconPath <> ""
            End Get
        End Property

        ''' <summary>
        ''' Returns the subkey names under HKCU\Identities, which OutlookExpressProvider treats as
        ''' identity IDs. If that key is absent or unreadable, the exception is caught, its message
        ''' goes to m_sLastError, and an empty list is returned.
        ''' </summary>
        Public ReadOnly Property GetIdentities() As System.Collections.ArrayList
            Get
                Dim oArrList As New ArrayList
                Dim oRegKey As Win32.RegistryKey = Nothing

                Try
                    oRegKey = Win32.Registry.CurrentUser.OpenSubKey("Identities")
                    oArrList.AddRange(oRegKey.GetSubKeyNames)
                Catch ex As Exception
                    Me.m_sLastError = ex.Message
                Finally
                    If Not IsNothing(oRegKey) Then
                        oRegKey.Close()
                    End If
                End Try

                Return oArrList
            End Get
        End Property

        Public ReadOnly Property LastError() As String Implements VelviTia.Interfaces.ElnetecSweep.ISweepLocationProvider.LastError
            Get
                Return m_sLastError
            End Get
        End Property

        Public MustOverride ReadOnly Property Description() As String Implements VelviTia.Interfaces.ElnetecSweep.ISweepLocationProvider.Description

        Public MustOverride ReadOnly Property DisplayName() As String Implements VelviTia.Interfaces.ElnetecSweep.ISweepLocationProvider.DisplayName
    End Class

End Namespace
