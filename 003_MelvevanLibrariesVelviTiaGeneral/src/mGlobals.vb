' Shared helper functions with no shared state, so each can be called on its own. SendEmail sends
' one SMTP message with optional attachments, CC and login, and reports the outcome through a
' ByRef text. The remaining functions turn values into short display text: byte counts with a
' unit, time spans as h/m/s, and file attribute flags as a comma list. The path helpers add a
' trailing backslash or cut a long path to a fixed length with a "...." in the middle.
Imports System.IO  'for file attributes
Imports System.Net.Mail

Public Module mGlobals
    ''' <summary>
    ''' Returns True only after Send completes. On any exception the result keeps its default False
    ''' and sResult holds a readable report instead. The busy cursor is put back in Finally either
    ''' way.
    ''' </summary>
    Public Function SendEmail(ByVal strMessage As String, ByVal sAttachments As String, ByVal strToAddress As String, ByVal strCCAddress As String, ByVal strFromAddress As String, ByVal strSubject As String, ByVal sSMTPServer As String, ByVal iPort As Integer, ByVal sUserName As String, ByVal sPassword As String, ByRef sResult As String) As Boolean

        Dim smtpC As New SmtpClient
        Dim Msg As MailMessage = Nothing

        Try
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.AppStarting

            Msg = New MailMessage(strFromAddress, strToAddress)

            With Msg
                If sAttachments <> "" Then
                    ' Each comma-separated piece is used as a file path exactly as given, with no
                    ' trimming. For example, "a.txt,b.txt" gives two attachments.
                    For Each part As String In sAttachments.Split(",".ToCharArray)
                        .Attachments.Add(New Attachment(part))
                    Next
                End If

                If strCCAddress <> "" Then
                    .CC.Add(strCCAddress)
                End If

                .Body = strMessage
                .Subject = strSubject
            End With

            With smtpC
                .Port = iPort

                ' Credentials are set only when a user name is given; with an empty name the
                ' client keeps its default credential setting.
                If sUserName <> "" Then
                    .UseDefaultCredentials = False
                    .Credentials = New System.Net.NetworkCredential(sUserName, sPassword)
                End If

                .Host = sSMTPServer
                ' Send is synchronous, so port, credentials and host must all be set before this
                ' call.
                .Send(Msg)
            End With

            SendEmail = True
            sResult = "Mail sent"

        Catch ex As Exception
            'create the Error message and return
            sResult = "--------------------------------------------------------------"
            sResult &= "An error occured when trying to send the Email to : " & strToAddress & " via " & sSMTPServer & ControlChars.CrLf & ControlChars.CrLf
            sResult &= "The following is known about the error : " & ControlChars.CrLf & ControlChars.CrLf & ex.Message & ControlChars.CrLf & ControlChars.CrLf & "See the Log Files for more details."

            sResult &= "-Inner Exceptions---------------------------------------------"
            ' Walks the inner-exception chain by reassigning ex, appending each message with no
            ' separator until the innermost exception is reached.
            Do While Not ex.InnerException Is Nothing
                sResult &= ex.InnerException.Message
                ex = ex.InnerException
            Loop

            sResult &= "--------------------------------------------------------------"
        Finally
            ' The attachments are disposed first, which closes their files (Mono's message does
            ' not dispose them itself).
            If Not IsNothing(Msg) Then
                Msg.Attachments.Dispose()
                Msg.Dispose()
            End If
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.Default
        End Try
    End Function
    ''' <summary>
    ''' Picks the largest binary unit the value reaches and shows two decimals. For example, 1536
    ''' gives "1.50 Kb", 3221225472 gives "3.00 Gb", and anything under 1024, negatives included,
    ''' gets no unit (512 gives "512.00").
    ''' </summary>
    Public Function ReduceBytes(ByRef bytes As Long) As String
        If bytes >= 1073741824 Then
            Return Format(bytes / 1073741824, "0.00 Gb")
        ElseIf (bytes < 1073741824) And (bytes >= 1048576) Then
            Return Format(bytes / 1048576, "0.00 Mb")
        ElseIf (bytes < 1048576) And (bytes >= 1024) Then
            Return Format(bytes / 1024, "0.00 Kb")
        Else
            Return Format(bytes, "0.00")
        End If
    End Function
    ''' <summary>
    ''' Only non-zero leading units are shown, milliseconds are ignored and the text ends with a
    ''' space, e.g. 65 seconds gives "01m 05s "; whole days count in the hours, so 24 hours gives
    ''' "24h 00m 00s ".
    ''' </summary>
    Public Function ReduceTime(ByRef ts As TimeSpan) As String
        Dim rtn As String = ""

        If ts.TotalHours >= 1 Then
            ' Int truncates fractional hours and "00" pads without capping. So 90 minutes gives
            ' "01h 30m 00s " and 100 hours gives "100h 00m 00s ".
            rtn &= Format(Int(ts.TotalHours), "00") & "h "
            rtn &= Format(ts.Minutes, "00") & "m "
            rtn &= Format(ts.Seconds, "00") & "s "
        ElseIf ts.Minutes > 0 Then
            rtn &= Format(ts.Minutes, "00") & "m "
            rtn &= Format(ts.Seconds, "00") & "s "
        Else
            rtn &= Format(ts.Seconds, "00") & "s "
        End If
        Return rtn

    End Function
    ''' <summary>
    ''' Tests each flag separately and appends its enum name in this fixed order, whatever the input
    ''' order. For example, ReadOnly Or Hidden gives "Hidden,ReadOnly", and a value of zero gives
    ''' "".
    ''' </summary>
    Public Function AttributesString(ByVal eAttr As System.IO.FileAttributes) As String
        Dim sRtn As String = ""

        If (eAttr And FileAttributes.Archive) = FileAttributes.Archive Then sRtn &= FileAttributes.Archive.ToString & ","
        If (eAttr And FileAttributes.Compressed) = FileAttributes.Compressed Then sRtn &= FileAttributes.Compressed.ToString & ","
        If (eAttr And FileAttributes.Device) = FileAttributes.Device Then sRtn &= FileAttributes.Device.ToString & ","
        If (eAttr And FileAttributes.Directory) = FileAttributes.Directory Then sRtn &= FileAttributes.Directory.ToString & ","
        If (eAttr And FileAttributes.Encrypted) = FileAttributes.Encrypted Then sRtn &= FileAttributes.Encrypted.ToString & ","
        If (eAttr And FileAttributes.Hidden) = FileAttributes.Hidden Then sRtn &= FileAttributes.Hidden.ToString & ","
        If (eAttr And FileAttributes.Normal) = FileAttributes.Normal Then sRtn &= FileAttributes.Normal.ToString & ","
        If (eAttr And FileAttributes.NotContentIndexed) = FileAttributes.NotContentIndexed Then sRtn &= FileAttributes.NotContentIndexed.ToString & ","
        If (eAttr And FileAttributes.Offline) = FileAttributes.Offline Then sRtn &= FileAttributes.Offline.ToString & ","
        If (eAttr And FileAttributes.ReadOnly) = FileAttributes.ReadOnly Then sRtn &= FileAttributes.ReadOnly.ToString & ","
        If (eAttr And FileAttributes.ReparsePoint) = FileAttributes.ReparsePoint Then sRtn &= FileAttributes.ReparsePoint.ToString & ","
        If (eAttr And FileAttributes.SparseFile) = FileAttributes.SparseFile Then sRtn &= FileAttributes.SparseFile.ToString & ","
        If (eAttr And FileAttributes.System) = FileAttributes.System Then sRtn &= FileAttributes.System.ToString & ","
        If (eAttr And FileAttributes.Temporary) = FileAttributes.Temporary Then sRtn &= FileAttributes.Temporary.ToString & ","
        ' Drops the final comma. The empty check matters because Remove at index -1 would throw.
        If sRtn <> "" Then sRtn = sRtn.Remove(sRtn.Length - 1, 1)
        Return (sRtn)
    End Function
    ''' <summary>
    ''' Only a backslash counts as a separator. An empty path stays empty rather than becoming "\",
    ''' so "C:\data" gives "C:\data\" and "C:\data\" is returned unchanged.
    ''' </summary>
    Public Function QualifyPath(ByRef sPath As String) As String
        QualifyPath = sPath

        If QualifyPath <> "" Then
            If Not QualifyPath.EndsWith("\") Then QualifyPath &= "\"

        End If
    End Function
    Public Function TruncatePath(ByRef sPath As String, ByRef iMaxSize As Integer) As String
        Dim iSplit As Integer, sLeft As String, sRight As String


        If Len(sPath) > iMaxSize Then
            ' CInt rounds halves to even, and the pieces add back to iMaxSize. With 20, iSplit is
            ' 10, giving 6 left chars, "....", and 10 right chars, 20 in all. With 21, iSplit is
            ' 10 and the right part is 11.
            iSplit = CInt(iMaxSize / 2)

            ' Left rejects a negative length, so an iMaxSize below 7 makes this throw once the
            ' path is longer than it.
            sLeft = Left(sPath, iSplit - 4)
            sRight = Right(sPath, iMaxSize - iSplit)

            TruncatePath = sLeft & "...." & sRight
        Else
            TruncatePath = sPath
        End If
    End Function
End Module
