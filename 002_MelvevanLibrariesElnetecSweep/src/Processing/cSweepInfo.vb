' Holds the record of one sweep run and turns it into XML. Nested classes group the results:
' per-phase start and end times, actual and estimated file, size and registry-key totals, outcome
' counters, and backup options. A provider writes into one cSweepInfo while it processes files. It
' bumps counters in Results and appends lines through AddProcessingInfo. The object is then
' written out by ToXMLString or Save. Only public read/write properties reach the XML, so the
' read-only counters and durations are left out.
Imports System.Xml.Serialization
Imports System.IO
Imports Melvevan.Libraries.VelviTia
Imports Melvevan.Libraries.VelviTia.General.mGlobals

Namespace Processing

    ''' <summary>
    ''' Deriving from MarshalByRefObject lets another application domain work on this instance
    ''' through a proxy instead of a copy, so counters updated remotely land on this object.
    ''' </summary>
    Public Class cSweepInfo
        Inherits System.MarshalByRefObject

        ''' <summary>
        ''' XmlSerializer ignores Friend fields, so these reach the XML only through the Options and
        ''' Results properties. Both are created with the instance, so Results.Actual and similar
        ''' chains are usable at once unless a setter replaces them with Nothing.
        ''' </summary>
        Friend m_oOptions As New cOptions
        Friend m_oResults As New cResults


        Private m_sMachine As String
        Private m_sUser As String
        Private m_sScheduleName As String
        Private m_dtSweepDate As Date
        Private m_sSweepName As String
        ''' <summary>
        ''' Stays Nothing until the first AddProcessingInfo call, so ProcessingInfo returns Nothing
        ''' for a sweep that logged no lines.
        ''' </summary>
        Private m_asProcessingInfo() As String

#Region " Properties "
        Public Property SweepName() As String
            Get
                Return Me.m_sSweepName
            End Get
            Set(ByVal Value As String)
                Me.m_sSweepName = Value
            End Set
        End Property

        Public Property SweepDate() As Date
            Get
                Return Me.m_dtSweepDate
            End Get
            Set(ByVal Value As Date)
                Me.m_dtSweepDate = Value
            End Set
        End Property

        Public Property ScheduleName() As String
            Get
                Return Me.m_sScheduleName
            End Get
            Set(ByVal Value As String)
                Me.m_sScheduleName = Value
            End Set
        End Property

        Public Property User() As String
            Get
                Return Me.m_sUser
            End Get
            Set(ByVal Value As String)
                Me.m_sUser = Value
            End Set
        End Property

        Public Property Machine() As String
            Get
                Return Me.m_sMachine
            End Get
            Set(ByVal Value As String)
                Me.m_sMachine = Value
            End Set
        End Property

        Public Property Results() As cResults
            Get
                Return Me.m_oResults
            End Get
            Set(ByVal Value As cResults)
                Me.m_oResults = Value
            End Set
        End Property

        Public Property Options() As cOptions
            Get
                Return Me.m_oOptions
            End Get
            Set(ByVal Value As cOptions)
                Me.m_oOptions = Value
            End Set
        End Property

        Public Property ProcessingInfo() As String()
            Get
                Return Me.m_asProcessingInfo
            End Get
            Set(ByVal Value() As String)

            End Set
        End Property

        ''' <summary>
        ''' Grows the array by exactly one slot per call, copying it each time. With 2 lines stored,
        ''' ReDim Preserve (2) gives length 3 and the text goes into index 2.
        ''' </summary>
        Public Sub AddProcessingInfo(ByVal sInfo As String)

            If IsNothing(Me.m_asProcessingInfo) Then
                ReDim Me.m_asProcessingInfo(0)
            Else
                ReDim Preserve Me.m_asProcessingInfo(Me.m_asProcessingInfo.Length)
            End If

            ' Each stored line carries its own trailing line break, so the lines can be
            ' concatenated directly.
            Me.m_asProcessingInfo(Me.m_asProcessingInfo.Length - 1) = sInfo & vbNewLine

        End Sub

        ''' <summary>
        ''' Overwrites any existing file at sFileName, using StreamWriter's default UTF-8 encoding.
        ''' </summary>
        Public Sub Save(ByVal sFileName As String)

            Dim sWriter As New System.IO.StreamWriter(sFileName)
            sWriter.Write(Me.ToXMLString)
            sWriter.Close()

        End Sub

        ''' <summary>
        ''' Serializes the whole object graph to a string, then strips the two standard namespace
        ''' declarations and the XML declaration. The result is a bare element tree starting at the
        ''' root tag.
        ''' </summary>
        Public Function ToXMLString() As String

            Dim sResults As String
            Dim sWriter As New IO.StringWriter(New System.Text.StringBuilder)

            Try
                ' Only public read/write properties and public fields are written. Duration,
                ' TotalDuration and the Processed* counters are read-only and do not appear.
                Dim oXMLSer As New XmlSerializer(GetType(cSweepInfo))
                ' Exceptions from serialization reach the caller through the Catch below.
                oXMLSer.Serialize(sWriter, Me)

                sResults = sWriter.ToString

                ' Removing these attributes leaves their separating spaces inside the root start
                ' tag, which is still well-formed XML.
                sResults = sResults.Replace("xmlns:xsd=""http://www.w3.org/2001/XMLSchema""", "")
                sResults = sResults.Replace("xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance""", "")
                ' StringWriter always reports utf-16, so the declaration would say that. Removing
                ' it means the text Save writes carries no encoding claim that disagrees with
                ' UTF-8. Trim drops the line break left in its place.
                sResults = sResults.Replace("<?xml version=""1.0"" encoding=""utf-16""?>", "").Trim

            Catch e As Exception
                Throw e
            End Try

            Return sResults

        End Function
#End Region '**  Properties

        ''' <summary>
        ''' Holds one set of totals. Results uses one instance for what was actually processed and
        ''' one for the estimate.
        ''' </summary>
        Public Class cStats
            Private m_lSize As Long
            Private m_iFiles As Integer
            Private m_iRegistryKeys As Integer

            Public Property Files() As Integer
                Get
                    Return Me.m_iFiles
                End Get
                Set(ByVal Value As Integer)
                    Me.m_iFiles = Value
                End Set
            End Property

            Public Property RegistryKeys() As Integer
                Get
                    Return Me.m_iRegistryKeys
                End Get
                Set(ByVal Value As Integer)
                    Me.m_iRegistryKeys = Value
                End Set
            End Property

            Public Property Size() As Long
                Get
                    Return Me.m_lSize
                End Get
                Set(ByVal Value As Long)
                    Me.m_lSize = Value
                End Set
            End Property

            ''' <summary>
            ''' Recomputed from Size on every read through ReduceBytes. Having a setter puts it into
            ''' the XML, and any value assigned back is discarded.
            ''' </summary>
            Public Property SizeFormatted() As String
                Get
                    Return ReduceBytes(Me.m_lSize)
                End Get
                Set(ByVal Value As String)

                End Set
            End Property

            ''' <summary>
            ''' Builds a single line from the fields. For example, 3 files and 0 keys give "Files :
            ''' 3   Size : " plus the ReduceBytes text of Size, then "   Registry Keys : 0".
            ''' </summary>
            Public Function GetSummary() As String

                Return "Files : " & Me.m_iFiles & _
                    "   Size : " & Me.SizeFormatted & _
                    "   Registry Keys : " & Me.m_iRegistryKeys

            End Function
        End Class

        ''' <summary>
        ''' Start and end times of one phase. The span is always derived from them and never stored.
        ''' </summary>
        Public Class cTimes
            Private m_dtEndTime As Date
            Private m_dtStartTime As Date

            Public Property StartTime() As Date
                Get
                    Return Me.m_dtStartTime
                End Get
                Set(ByVal Value As Date)
                    Me.m_dtStartTime = Value
                End Set
            End Property

            Public Property EndTime() As Date
                Get
                    Return Me.m_dtEndTime
                End Get
                Set(ByVal Value As Date)
                    Me.m_dtEndTime = Value
                End Set
            End Property

            ''' <summary>
            ''' Start 10:00:00 and end 10:02:30 give 2 minutes 30 seconds. Both unset give zero. An
            ''' end earlier than the start, including an unset end with a set start, gives a
            ''' negative span.
            ''' </summary>
            Public ReadOnly Property Duration() As TimeSpan
                Get
                    Return Me.m_dtEndTime.Subtract(Me.m_dtStartTime)
                End Get
            End Property

            ''' <summary>
            ''' Same subtraction as Duration, passed through ReduceTime. The setter exists so the
            ''' text is serialized, and an assigned value is discarded.
            ''' </summary>
            Public Property DurationString() As String
                Get
                    Dim oTimeSpan As TimeSpan = Me.m_dtEndTime.Subtract(Me.m_dtStartTime)
                    Return ReduceTime(oTimeSpan)
                End Get
                Set(ByVal Value As String)

                End Set
            End Property

        End Class
        ''' <summary>
        ''' Counters and timings for one sweep, filled in while a provider runs.
        ''' </summary>
        Public Class cResults

            Private m_dtRegistrySweepStartTime As Date
            Private m_iWarnings As Integer
            Private m_iErrors As Integer
            Private m_iFatals As Integer
            Private m_iErrored As Integer
            Private m_iSkipped As Integer
            Private m_iProcessedFiles As Integer
            Private m_iProcessedKeys As Integer
            ''' <summary>
            ''' Each phase gets its own cTimes at construction, so an unused phase contributes a
            ''' zero Duration to TotalDuration.
            ''' </summary>
            Private m_oScanTimes As New cTimes
            Private m_oDeleteTimes As New cTimes
            Private m_oSweepTimes As New cTimes
            Private m_lProcessedSize As Long
            ''' <summary>
            ''' Actual grows only for files reported as processed, adding one file and its size each
            ''' time. Estimate is not touched by the provider shown.
            ''' </summary>
            Private m_oActual As New cStats
            Private m_oEstimate As New cStats

            Public Property RegistrySweepStartTime() As Date
                Get
                    Return Me.m_dtRegistrySweepStartTime
                End Get
                Set(ByVal Value As Date)
                    Me.m_dtRegistrySweepStartTime = Value
                End Set
            End Property

            Public Property Actual() As cStats
                Get
                    Return m_oActual
                End Get
                Set(ByVal Value As cStats)
                    m_oActual = Value
                End Set
            End Property

            Public Property Estimate() As cStats
                Get
                    Return m_oEstimate
                End Get
                Set(ByVal Value As cStats)
                    m_oEstimate = Value
                End Set
            End Property

            ''' <summary>
            ''' Resets only the three progress counters. Skipped, Errored, Fatals, Errors, Warnings
            ''' and the Actual and Estimate totals keep their values.
            ''' </summary>
            Public Sub ClearProcessed()
                Me.m_iProcessedFiles = 0
                Me.m_lProcessedSize = 0
                Me.m_iProcessedKeys = 0
            End Sub

            ''' <summary>
            ''' The two-argument overload advances file count and bytes together. The one-argument
            ''' overload advances the key count only.
            ''' </summary>
            Public Sub IncrementProcessed(ByVal iFiles As Integer, ByVal lSize As Long)
                Me.m_iProcessedFiles += iFiles
                Me.m_lProcessedSize += lSize
            End Sub

            Public Sub IncrementProcessed(ByVal iKeys As Integer)
                Me.m_iProcessedKeys += iKeys
            End Sub

            ''' <summary>
            ''' Read-only, so these counters are not written by ToXMLString and exist only while the
            ''' object is alive.
            ''' </summary>
            Public ReadOnly Property ProcessedFiles() As Integer
                Get
                    Return Me.m_iProcessedFiles
                End Get
            End Property

            Public ReadOnly Property ProcessedKeys() As Integer
                Get
                    Return Me.m_iProcessedKeys
                End Get
            End Property

            Public ReadOnly Property ProcessedSize() As Long
                Get
                    Return Me.m_lProcessedSize
                End Get
            End Property

            ''' <summary>
            ''' The provider raises Skipped and Errored once per affected file, and Fatals once per
            ''' run that ends in an exception.
            ''' </summary>
            Public Property Skipped() As Integer
                Get
                    Return Me.m_iSkipped
                End Get
                Set(ByVal Value As Integer)
                    Me.m_iSkipped = Value
                End Set
            End Property

            Public Property Errored() As Integer
                Get
                    Return Me.m_iErrored
                End Get
                Set(ByVal Value As Integer)
                    Me.m_iErrored = Value
                End Set
            End Property

            Public Property Fatals() As Integer
                Get
                    Return Me.m_iFatals
                End Get
                Set(ByVal Value As Integer)
                    Me.m_iFatals = Value
                End Set
            End Property

            Public Property Errors() As Integer
                Get
                    Return Me.m_iErrors
                End Get
                Set(ByVal Value As Integer)
                    Me.m_iErrors = Value
                End Set
            End Property

            Public Property Warnings() As Integer
                Get
                    Return Me.m_iWarnings
                End Get
                Set(ByVal Value As Integer)
                    Me.m_iWarnings = Value
                End Set
            End Property

            Public Property ScanTimes() As cTimes
                Get
                    Return Me.m_oScanTimes
                End Get
                Set(ByVal Value As cTimes)
                    Me.m_oScanTimes = Value
                End Set
            End Property

            Public Property DeleteTimes() As cTimes
                Get
                    Return Me.m_oDeleteTimes
                End Get
                Set(ByVal Value As cTimes)
                    Me.m_oDeleteTimes = Value
                End Set
            End Property

            Public Property SweepTimes() As cTimes
                Get
                    Return Me.m_oSweepTimes
                End Get
                Set(ByVal Value As cTimes)
                    Me.m_oSweepTimes = Value
                End Set
            End Property

            ''' <summary>
            ''' Sums the three phase spans and does not include RegistrySweepStartTime. Scan 30 s,
            ''' delete 10 s and sweep 1 min give 1 min 40 s. A negative phase span reduces the
            ''' total.
            ''' </summary>
            Public ReadOnly Property TotalDuration() As TimeSpan
                Get
                    Dim oTS As New System.TimeSpan

                    oTS = oTS.Add(Me.m_oScanTimes.Duration)
                    oTS = oTS.Add(Me.m_oDeleteTimes.Duration)
                    oTS = oTS.Add(Me.m_oSweepTimes.Duration)

                    Return oTS
                End Get
            End Property

            ''' <summary>
            ''' Text form of TotalDuration via ReduceTime. Values assigned through the setter are
            ''' ignored.
            ''' </summary>
            Public Property TotalDurationString() As String
                Get
                    Dim oT As TimeSpan = Me.TotalDuration
                    Return ReduceTime(oT)
                End Get
                Set(ByVal Value As String)

                End Set
            End Property

        End Class
        ''' <summary>
        ''' Options carried with a sweep. The backup settings object is created eagerly, so
        ''' BackupSettings is not Nothing by default.
        ''' </summary>
        Public Class cOptions
            Private m_oBackupSettings As New cBackupSettings

            Public Property BackupSettings() As cBackupSettings
                Get
                    Return Me.m_oBackupSettings
                End Get
                Set(ByVal Value As cBackupSettings)
                    Me.m_oBackupSettings = Value
                End Set
            End Property

            ''' <summary>
            ''' The Serializable attribute matters for formatter-based serialization. XmlSerializer
            ''' handles the class through its public properties either way.
            ''' </summary>
            <Serializable()> Public Class cBackupSettings
                Private m_sAppended As String
                Private m_sLocation As String
                Private m_bArchive As Boolean
                Private m_bClearDestination As Boolean

                Public Property ClearDestination() As Boolean
                    Get
                        Return Me.m_bClearDestination
                    End Get
                    Set(ByVal Value As Boolean)
                        Me.m_bClearDestination = Value
                    End Set
                End Property

                Public Property Archive() As Boolean
                    Get
                        Return Me.m_bArchive
                    End Get
                    Set(ByVal Value As Boolean)
                        Me.m_bArchive = Value
                    End Set
                End Property


                Public Property Location() As String
                    Get
                        Return Me.m_sLocation
                    End Get
                    Set(ByVal Value As String)
                        Me.m_sLocation = Value
                    End Set
                End Property

                Public Property Appended() As String
                    Get
                        Return Me.m_sAppended
                    End Get
                    Set(ByVal Value As String)
                        Me.m_sAppended = Value
                    End Set
                End Property

            End Class

        End Class
    End Class

End Namespace
