Imports EyeOpen.Imaging
Imports Utilities.FTP

''' <summary>The stand-ins in stubs/ that the jobs rest on.</summary>
Public Class StubsTests
    ' The FTP server that .ci/run starts on this machine.
    Friend Const FtpServer As String = "127.0.0.1:2121"
    Friend Const FtpUser As String = "sweep"
    Friend Const FtpPassword As String = "sweep"

    Friend Shared Function DrawPicture(ByVal sFile As String, ByVal bStripes As Boolean) As String
        Using oBmp As New Bitmap(64, 48), g As Graphics = Graphics.FromImage(oBmp)
            For x As Integer = 0 To 63
                Dim iShade As Integer = If(bStripes, If((x \ 8) Mod 2 = 0, 20, 235), x * 4)
                g.DrawLine(New Pen(Color.FromArgb(iShade, iShade, iShade)), x, 0, x, 47)
            Next
            oBmp.Save(sFile, Imaging.ImageFormat.Png)
        End Using
        Return sFile
    End Function

    <Fact>
    Public Sub ComparableImage_TellsACopyFromADifferentPicture()
        Dim sDir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "cmpimg_" & Guid.NewGuid.ToString("N"))).FullName
        Dim sA As String = DrawPicture(Path.Combine(sDir, "a.png"), False)
        Dim sCopy As String = Path.Combine(sDir, "copy.png")
        File.Copy(sA, sCopy)
        Dim sB As String = DrawPicture(Path.Combine(sDir, "b.png"), True)

        Dim oA As New ComparableImage(New FileInfo(sA))
        Assert.Equal(1.0, oA.CalculateSimilarity(New ComparableImage(New FileInfo(sCopy))), 6)
        Assert.True(oA.CalculateSimilarity(New ComparableImage(New FileInfo(sB))) < 0.95)
    End Sub

    <Fact>
    Public Sub FTPclient_RoundTripAgainstLocalServer()
        Dim oFtp As New FTPclient(FtpServer, FtpUser, FtpPassword)
        Dim sFolder As String = "/rt_" & Guid.NewGuid.ToString("N") & "/"
        Dim sLocal As String = Path.GetTempFileName()
        File.WriteAllText(sLocal, "payload")

        Assert.True(oFtp.FtpCreateDirectory(sFolder))
        oFtp.CurrentDirectory = sFolder
        Assert.Equal(sFolder, oFtp.CurrentDirectory)
        Assert.True(oFtp.Upload(sLocal, "file.txt"))
        Assert.True(oFtp.FtpFileExists(sFolder & "file.txt"))
        Assert.Contains(oFtp.ListDirectoryDetail(sFolder), Function(s) s.EndsWith("file.txt"))
        Assert.True(oFtp.FtpDelete("file.txt"))
        Assert.False(oFtp.FtpFileExists(sFolder & "file.txt"))
        Assert.True(oFtp.FtpDeleteDirectory(sFolder))
        Assert.ThrowsAny(Of Exception)(Function() oFtp.ListDirectoryDetail(sFolder))
    End Sub
End Class
