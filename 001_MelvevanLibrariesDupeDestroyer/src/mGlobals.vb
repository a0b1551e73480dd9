Option Explicit On
Option Strict On

Imports Melvevan.Libraries.VelviTia.ErrorHandling

''' <summary>
''' Stores genertic Globals
''' </summary>
''' <remarks>For some reason, binding to these in Binary form causes problems new instanses dont copy the propertys
''' Copied to Classic form</remarks>
Friend Module mGlobals
#Region " Public INterface"
    ''' <summary>
    ''' One instance shared across this assembly; the Friend module keeps it hidden from other
    ''' assemblies.
    ''' </summary>
    Public g_Debug As New GenericDebug      ' Debug
#End Region

End Module
