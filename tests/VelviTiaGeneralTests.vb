Imports Melvevan.Libraries.VelviTia.General

''' <summary>Jobs 20-22: e-mail, the formatting helpers and the About dialog of part 003.</summary>
Public Class VelviTiaGeneralTests
    ' The SMTP sink that .ci/run starts on this machine.
    Friend Const SmtpHost As String = "127.0.0.1"
    ''' <summary>
    ''' Port of the local SMTP sink that receives the test mails.
    ''' </summary>
    Friend Const SmtpPort As Integer = 2525

    <Fact>
    Public Sub SendEmail_DeliversToSinkWithCopyAndAttachment()
        Dim sAttachment As String = Path.Combine(Path.GetTempPath(), "velvitia_attachment.txt")
        File.WriteAllText(sAttachment, "report")
        Dim sResult As String = ""

        Dim bSent As Boolean = SendEmail("Body", sAttachment, "to@example.test", "cc1@example.test,cc2@example.test",
                                         "from@example.test", "Subject", SmtpHost, SmtpPort, "", "", sResult)

        ' sResult is the failure message, so a failed send shows its report.
        Assert.True(bSent, sResult)
        Assert.Equal("Mail sent", sResult)
        ' The attached file is released once the mail is sent.
        Using oFile As New FileStream(sAttachment, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
        End Using
    End Sub

    <Fact>
    Public Sub SendEmail_NoServer_ReturnsFalseWithReport()
        Dim sResult As String = ""

        ' Port 1 has no listener, so the send is expected to fail.
        Dim bSent As Boolean = SendEmail("Body", "", "to@example.test", "", "from@example.test", "Subject",
                                         SmtpHost, 1, "", "", sResult)

        Assert.False(bSent)
        ' Contains is used because the report may carry more text after the host.
        Assert.Contains("An error occured when trying to send the Email to : to@example.test via 127.0.0.1", sResult)
    End Sub

    <Fact>
    Public Sub FormattingHelpers_FollowTheirRules()
        ' 1572864 is 1.5 × 1048576, so "1.50 Mb"; 2147483648 is 2 × 1073741824, so "2.00 Gb";
        ' values under 1024 get no unit.
        Assert.Equal("1.50 Mb", ReduceBytes(1572864L))
        Assert.Equal("2.00 Gb", ReduceBytes(2147483648L))
        Assert.Equal("512.00", ReduceBytes(512L))
        ' Fields are two-digit with a trailing space: 65 s has no hours, while 3601 s keeps the
        ' zero minutes as "00m".
        Assert.Equal("01m 05s ", ReduceTime(TimeSpan.FromSeconds(65)))
        Assert.Equal("01h 00m 01s ", ReduceTime(TimeSpan.FromSeconds(3601)))
        ' Flags are joined by commas without spaces, and no flags give an empty string.
        Assert.Equal("Hidden,ReadOnly", AttributesString(FileAttributes.Hidden Or FileAttributes.ReadOnly))
        Assert.Equal("", AttributesString(CType(0, FileAttributes)))
        ' A backslash is added only when it is missing, and an empty path stays empty.
        Assert.Equal("C:\Temp\", QualifyPath("C:\Temp"))
        Assert.Equal("C:\Temp\", QualifyPath("C:\Temp\"))
        Assert.Equal("", QualifyPath(""))
        Dim sTruncated As String = TruncatePath("C:\Folder\Sub\Another\File.txt", 20)
        ' The result is exactly 20 characters: the head "C:\Fol", four dots, then the tail
        ' "r\File.txt".
        Assert.Equal("C:\Fol....r\File.txt", sTruncated)
        Assert.Equal("short", TruncatePath("short", 20))
    End Sub

    <Fact>
    Public Sub AboutDialog_ShowsVersionAndCloses()
        Using oAbout As New frmAbout
            oAbout.Show()
            ' DoEvents lets the form's load handlers run and fill the labels.
            Application.DoEvents()
            ' Single fails the test unless exactly one control of that name exists at any depth.
            Dim oVersion As Control = oAbout.Controls.Find("lblVersion", True).Single()
            Assert.Contains("Build ", oVersion.Text)
            Assert.Contains(" by ", oVersion.Text)
            DirectCast(oAbout.Controls.Find("btnClose", True).Single(), Button).PerformClick()
            Application.DoEvents()
            ' Closing a form shown with Show disposes it, so the close button must close the form.
            Assert.True(oAbout.IsDisposed)
        End Using
    End Sub
End Class
