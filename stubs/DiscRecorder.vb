' Stand-in for a CD/DVD writer, a device that is not here: the "disc" is a folder, and burning
' copies the staged folder into it under the volume label.
Namespace DiscBurning
    Public Class DiscRecorder
        Private ReadOnly m_sDiscFolder As String

        Public Sub New(ByVal sDiscFolder As String)
            m_sDiscFolder = sDiscFolder
        End Sub

        Public ReadOnly Property LastError As String = ""

        Public Function Burn(ByVal sStagedFolder As String, ByVal sVolumeLabel As String) As Boolean
            Try
                Dim sVolume As String = IO.Path.Combine(m_sDiscFolder, sVolumeLabel)
                For Each sFile As String In IO.Directory.GetFiles(sStagedFolder, "*", IO.SearchOption.AllDirectories)
                    Dim sRelative As String = sFile.Substring(sStagedFolder.TrimEnd(IO.Path.DirectorySeparatorChar).Length + 1)
                    Dim sTarget As String = IO.Path.Combine(sVolume, sRelative)
                    IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(sTarget))
                    IO.File.Copy(sFile, sTarget, True)
                Next
                Return True
            Catch ex As Exception
                _LastError = ex.Message
                Return False
            End Try
        End Function
    End Class
End Namespace
