' Turns the results held in a cSweepInfo into a plain-text summary, an HTML report file and an
' optional notification email. SaveReport picks a free file name and calls CreateReport, which
' serializes the sweep info to XML and runs it through the SweepReport.xsl stylesheet in the
' application folder. SendNotificationEmail uses GetReportText as the mail body and attaches a
' report file name given by the caller, such as the one SaveReport returned. Whether mail is sent
' depends on both the constructor flag and the project's own settings.
Namespace Reporting
    Public Class cReportManager
        ''' <summary>
        ''' Source of every value in the text, the subject and the XML. No method here checks it for
        ''' Nothing, so it must be set.
        ''' </summary>
        Private m_oSweepInfo As Processing.cSweepInfo
        ''' <summary>
        ''' When False, no email is sent whatever the project settings say.
        ''' </summary>
        Private m_bSendEmail As Boolean

        Public Sub New(ByVal oSweepInfo As Processing.cSweepInfo, ByVal bSendEmail As Boolean)
            m_oSweepInfo = oSweepInfo
            m_bSendEmail = bSendEmail
        End Sub

        Public Function SendNotificationEmail(ByVal oProject As Storage.ProjectConfig.ProjectsRow, _
                        ByVal sReportFileName As String, ByRef sResult As String) As Boolean
            ' Starts True, so a disabled or unaddressed notification still returns True with the
            ' reason in sResult; only the SendEmail call can make it False.
            Dim bResult As Boolean = True
            Dim sPrimaryEmail As String = ""
            Dim sSecondaryEmail As String = ""
            ' The placeholders take the sweep name, the schedule name and the current time; sweep
            ' Docs on schedule Nightly gives "ElnetecSweep has completed Docs - Nightly on "
            ' followed by Now.ToString.
            Dim sSubject As String = "ElnetecSweep has completed {0} - {1} on {2}"
            Dim sBody As String = ""

            ' All three conditions must hold: the constructor flag, a non-empty SMTP server and
            ' the project's SendEmails flag.
            If (m_bSendEmail) AndAlso Not oProject.SMTPServer = "" AndAlso oProject.SendEmails Then

                With oProject
                    ' Null address columns are read as empty strings. Only the primary address
                    ' decides whether mail is sent; an empty secondary is passed on as it is.
                    If Not oProject.IsPrimaryEmailNull Then
                        sPrimaryEmail = oProject.PrimaryEmail
                    End If
                    If Not oProject.IsSecondaryEmailNull Then
                        sSecondaryEmail = oProject.SecondaryEmail
                    End If

                    If Not sPrimaryEmail = "" Then
                        sSubject = String.Format(sSubject, m_oSweepInfo.SweepName, m_oSweepInfo.ScheduleName, Now.ToString)

                        sBody = GetReportText()

                        bResult = Melvevan.Libraries.VelviTia.General.mGlobals.SendEmail(sBody, _
                                    sReportFileName, sPrimaryEmail, sSecondaryEmail, _
                                    oProject.FromAddress, sSubject, _
                                    oProject.SMTPServer, oProject.MailPort, _
                                    oProject.UserName, oProject.Password, sResult)
                    Else
                        sResult = "Sending of Emails was enabled, but no Primary Email Address was defined."
                    End If
                End With
            Else
                sResult = "Email notifications are not enabled, for this Project."
            End If

            Return bResult

        End Function

        ''' <summary>
        ''' Builds the plain-text body with CRLF breaks: estimated and actual summaries, then skip
        ''' and error counts, then a blank line before the warning, error and fatal counts.
        ''' </summary>
        Public Function GetReportText() As String
            Dim sBody As String = "The Sweep process has completed." & ControlChars.CrLf
            sBody &= ControlChars.CrLf & "Found   : " & m_oSweepInfo.Results.Estimate.GetSummary & ControlChars.CrLf
            sBody &= "Processed : " & m_oSweepInfo.Results.Actual.GetSummary & ControlChars.CrLf
            sBody &= "Skipped : " & CStr(m_oSweepInfo.Results.Skipped) & _
                        "  Errored : " & CStr(m_oSweepInfo.Results.Errored) & ControlChars.CrLf
            sBody &= ControlChars.CrLf & "Warnings : " & CStr(m_oSweepInfo.Results.Warnings) & _
                        "   Errors : " & CStr(m_oSweepInfo.Results.Errors) & _
                        "   Fatals : " & CStr(m_oSweepInfo.Results.Fatals)
            '
            Return sBody
        End Function

        ''' <summary>
        ''' Saves a Sweep Report as an HTML Page
        ''' </summary>
        ''' <param name="sPath">Path to save the report to</param>
        ''' <returns><b>TRUE</b> if successfull, <b>FALSE</b> otherwise.</returns>
        Public Function SaveReport(ByVal sPath As String, ByRef sSavedReportFilename As String) As Boolean
            ' Stays False if anything throws, in which case sSavedReportFilename may not have been
            ' assigned.
            Dim bResult As Boolean
            Dim iIncrement As Long
            Dim sFile As String
            '
            Try
                'First check incoming parameters
                If sPath = "" Or Not IO.Directory.Exists(sPath) Then
                    'Open emergency report path
                    sPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
                    ' Fallback folder is ApplicationData\CompanyName\ElnetecSweep\Orphaned Reports,
                    ' used when sPath is empty or does not exist. CreateDirectory does nothing if
                    ' the folder is already there.
                    sPath = IO.Path.Combine(sPath, My.Application.Info.CompanyName)
                    sPath = IO.Path.Combine(sPath, "ElnetecSweep\Orphaned Reports")
                    IO.Directory.CreateDirectory(sPath)
                End If
                sFile = IO.Path.Combine(sPath, "ElnetecSweep_" & m_oSweepInfo.SweepName)
                ' This removes a file with the bare name and no extension; the .html names are
                ' tested separately below and are never deleted.
                If IO.File.Exists(sFile) Then
                    IO.File.Delete(sFile)
                End If
                '
                ' An earlier report keeps its file: the next free name _1, _2 ... is taken.
                iIncrement = 1
                ' For sweep Docs with ElnetecSweep_Docs.html and ElnetecSweep_Docs_1.html present,
                ' the loop moves to _1, then _2, stops at ElnetecSweep_Docs_2 and leaves
                ' iIncrement at 3.
                While IO.File.Exists(sFile & ".html")
                    sFile = IO.Path.Combine(sPath, "ElnetecSweep_" & m_oSweepInfo.SweepName & "_" & CStr(iIncrement))
                    iIncrement += 1
                End While
                'This is the report filename
                sSavedReportFilename = sFile & ".html"
                '
                bResult = CreateReport(sSavedReportFilename)
            Catch ex As Exception
                ' Errors go only to the debug handler; the caller sees them as a False result.
                mGlobals.g_Debug.DebugMessage(ex)
            End Try
            '
            Return bResult
        End Function
        '
        Public Function CreateReport(ByVal sHTMLFilename As String) As Boolean
            ' Serializes the sweep info as it stands at the moment of the call.
            Return CreateReport(sHTMLFilename, m_oSweepInfo.ToXMLString())
        End Function

        ''' <summary>
        ''' Transforms sXML with SweepReport.xsl from the application directory and writes the HTML
        ''' as UTF-16 (Encoding.Unicode), overwriting any existing file. Returns True only when the
        ''' transform completes; any exception is reported through ErrorFeedback and gives False.
        ''' </summary>
        Public Shared Function CreateReport(ByVal sHTMLFilename As String, ByVal sXML As String) As Boolean
            Dim bResult As Boolean
            Dim swHTML As System.IO.StreamWriter = Nothing
            Dim srXSL As System.IO.StreamReader = Nothing
            Dim xrSource As System.Xml.XmlTextReader = Nothing
            Dim xrTransform As System.Xml.XmlTextReader
            Dim oXSLT As New System.Xml.Xsl.XslCompiledTransform
            Dim sXSLFile As String = My.Application.Info.DirectoryPath & "\SweepReport.xsl"
            '
            Try
                swHTML = New System.IO.StreamWriter(sHTMLFilename, False, System.Text.Encoding.Unicode)
                xrSource = New Xml.XmlTextReader(New IO.StringReader(sXML))
                ' With no resolver, the source reader does not fetch external entities or DTDs
                ' that the XML refers to.
                xrSource.XmlResolver = Nothing
                srXSL = New System.IO.StreamReader(sXSLFile)
                xrTransform = New Xml.XmlTextReader(srXSL)
                oXSLT.Load(xrTransform)
                oXSLT.Transform(xrSource, Nothing, swHTML)
                bResult = True
            Catch ex As Exception
                Melvevan.Libraries.VelviTia.ErrorHandling.GenericDebug.ErrorFeedback(ex.ToString)
            Finally
                ' Closes whatever was opened before a failure; the writer has to be closed for the
                ' buffered HTML to reach the file.
                If Not IsNothing(swHTML) Then swHTML.Close()
                If Not IsNothing(xrSource) Then xrSource.Close()
                If Not IsNothing(srXSL) Then srXSL.Close()
            End Try
            '
            Return bResult
        End Function

    End Class
End Namespace
