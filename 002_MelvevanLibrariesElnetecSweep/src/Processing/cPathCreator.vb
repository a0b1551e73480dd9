' Builds folder paths from user-entered templates. ParseTokenPath swaps %Name% tokens for Windows
' special folder paths. CreateCustomPath strips characters that are not allowed in a path and
' fills the #U#, #D#, #T#, #M#, #S# and #P# placeholders. It then formats %...% tokens with the
' run time and joins the result to a base path.
Imports System.Environment

Namespace Processing

    Public Class cPathCreator
        Public Const P_UserName As String = "#U#"
        Public Const P_Date As String = "#D#"
        Public Const P_Time As String = "#T#"
        Public Const P_Machine As String = "#M#"
        Public Const P_ScheduleName As String = "#S#"
        Public Const P_ProjectName As String = "#P#"

        ''' <summary>
        ''' These %...% constants are Format patterns, not fixed names; CreateCustomPath passes
        ''' whatever lies between two % signs to Format.
        ''' </summary>
        Public Const P_Year As String = "%yyyy%"
        Public Const P_Month As String = "%MMM%"
        Public Const P_Day As String = "%ddd%"
        Public Const P_Custom As String = "%dd-MMM-yyyy hh:mm:ss%"

        ''' <summary>
        ''' Each %Name% must be a SpecialFolder member name: "%Personal%\Sweep" becomes the
        ''' documents folder path followed by "\Sweep". A name that Enum.Parse rejects throws, shows
        ''' the token string in a message box and returns the text as replaced so far. sTokenString
        ''' itself is not changed.
        ''' </summary>
        Public Shared Function ParseTokenPath(ByRef sTokenString As String) As String
            Dim iPos As Int32
            Dim iNext As Int32
            Dim iLen As Int32
            Dim sToken As String
            Dim sEnv As String
            Dim sSearch As String = ""

            Try
                sSearch = sTokenString

                iPos = sSearch.IndexOf("%")
                iNext = sSearch.IndexOf("%", iPos + 1)

                Do While (iPos > -1) And (iNext > -1)
                    iLen = (iNext - iPos) + 1
                    If iLen > 0 Then
                        sToken = sSearch.Substring(iPos, iNext - iPos + 1)
                        Select Case sToken
                            Case Else
                                Dim eSpecialFolder As SpecialFolder
                                sEnv = sToken.Replace("%", "")
                                eSpecialFolder = [Enum].Parse(GetType(SpecialFolder), sEnv)
                                sSearch = sSearch.Replace(sToken, GetFolderPath(eSpecialFolder))
                        End Select
                    End If
                    iPos = sSearch.IndexOf("%")
                    iNext = sSearch.IndexOf("%", iPos + 1)
                Loop
                ' Collapses doubled backslashes, then restores a leading pair: "\\server\share"
                ' becomes "\server\share" and then "\\server\share" again.
                sSearch = sSearch.Replace("\\", "\")
                If sSearch.StartsWith("\") Then sSearch = "\" & sSearch
            Catch ex As Exception
                MsgBox("Token was : " & sTokenString)
                g_Debug.HandleError(ex)
            End Try
            Return sSearch
        End Function

        Public Shared Function CreateCustomPath(ByVal sBasePath As String, ByRef sParamString As String, ByVal sProjectName As String, ByVal sScheduleComment As String, ByVal bRemotePath As Boolean) As String

            Dim sTmp As String = ""
            Dim sOutputString As String = ""
            Dim iPos As Integer
            Dim dRun As Date = Now()
            Dim sDate As String
            Dim sTime As String

            Dim iNextPos As Integer
            Dim sToken As String

            ' A single timestamp serves every token, so all parts of the path show the same
            ' moment; #T# at 14:05:09 gives "140509".
            sDate = Format(dRun, "ddMMyyyy")
            sTime = Format(dRun, "HHmmss")
            sTmp = sParamString

            iPos = InStr(sTmp, "\\")
            Do While iPos > 0
                sTmp = Replace(sTmp, "\\", "\")
                iPos = InStr(sTmp, "\\")
            Loop
            ' Colons are stripped before the % tokens are read, so P_Custom reaches Format as
            ' "dd-MMM-yyyy hhmmss".
            sTmp = Replace(sTmp, "/", "")
            sTmp = Replace(sTmp, ":", "")
            sTmp = Replace(sTmp, "*", "")
            sTmp = Replace(sTmp, "?", "")
            sTmp = Replace(sTmp, "<", "")
            sTmp = Replace(sTmp, ">", "")
            sTmp = Replace(sTmp, "|", "")
            sTmp = Replace(sTmp, """", "")

            sTmp = Replace(sTmp, P_UserName, [Environment].UserName)
            sTmp = Replace(sTmp, P_Date, sDate)
            sTmp = Replace(sTmp, P_Time, sTime)
            sTmp = Replace(sTmp, P_Machine, [Environment].MachineName)
            ' With an empty comment or project name, the #S# or #P# text stays in the path.
            If sScheduleComment <> "" Then sTmp = Replace(sTmp, P_ScheduleName, sScheduleComment)
            If sProjectName <> "" Then sTmp = Replace(sTmp, P_ProjectName, sProjectName)

            If sTmp <> "" Then
                iPos = sTmp.IndexOf("%")
                iNextPos = 0
                ' Each pass takes the text between the first % and the next one; a lone % with no
                ' partner ends the loop and stays in the path.
                Do While iPos <> -1 And iNextPos <> -1
                    iNextPos = sTmp.IndexOf("%", iPos + 1)
                    If iNextPos <> -1 And iNextPos > iPos Then
                        sToken = sTmp.Substring(iPos + 1, iNextPos - iPos - 1)
                        Try
                            If sToken <> "" Then
                                sOutputString = Format(dRun, sToken)
                            End If
                        Catch
                            'If it fails, then strip the % and insert
                            'the string as it will be part of the path anyway.

                            sOutputString = sToken
                        End Try
                        sTmp = sTmp.Replace("%" & sToken & "%", sOutputString)
                    End If
                    iPos = sTmp.IndexOf("%")
                Loop
            End If

            If IsNothing(sTmp) = True Then sTmp = ""
            sTmp = VelviTia.General.mGlobals.QualifyPath(sTmp)

            ' If sTmp is rooted, Path.Combine returns it unchanged and the base path is ignored.
            If sBasePath <> "" Then
                sTmp = System.IO.Path.Combine(sBasePath, sTmp)
            End If
            ' Remote paths get forward slashes for FTP.
            If bRemotePath = True Then
                sTmp = sTmp.Replace("\", "/")
            Else
                If IsNothing(sTmp) Then sTmp = ""
            End If

            Return sTmp

        End Function

    End Class


End Namespace
