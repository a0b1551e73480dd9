Option Strict Off
Option Explicit On

Imports System

Namespace Storage
Partial Public Class ProjectConfig
    Inherits System.Data.DataSet
    
    Public Delegate Sub ProjectsRowChangeEventHandler(ByVal sender As Object, ByVal e As ProjectsRowChangeEvent)
    
    Public Delegate Sub ExcludedFoldersRowChangeEventHandler(ByVal sender As Object, ByVal e As ExcludedFoldersRowChangeEvent)
    
    Public Delegate Sub IncludedFoldersRowChangeEventHandler(ByVal sender As Object, ByVal e As IncludedFoldersRowChangeEvent)
    
    Public Delegate Sub HistoryRowChangeEventHandler(ByVal sender As Object, ByVal e As HistoryRowChangeEvent)
    
    Public Delegate Sub AttributeFiltersRowChangeEventHandler(ByVal sender As Object, ByVal e As AttributeFiltersRowChangeEvent)
    
    Public Delegate Sub SizeFilterRowChangeEventHandler(ByVal sender As Object, ByVal e As SizeFilterRowChangeEvent)
    
    Public Delegate Sub SizeFiltersRowChangeEventHandler(ByVal sender As Object, ByVal e As SizeFiltersRowChangeEvent)
    
    Public Delegate Sub DateFilterRowChangeEventHandler(ByVal sender As Object, ByVal e As DateFilterRowChangeEvent)
    
    Public Delegate Sub SchedulesRowChangeEventHandler(ByVal sender As Object, ByVal e As SchedulesRowChangeEvent)
    
    Public Delegate Sub RegistryKeysRowChangeEventHandler(ByVal sender As Object, ByVal e As RegistryKeysRowChangeEvent)
    
    Partial Public Class RegistryKeysRowChangeEvent
        Inherits System.EventArgs
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Row() As RegistryKeysRow
            Get
                Return Me.eventRow
            End Get
        End Property
        
        <System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public ReadOnly Property Action() As System.Data.DataRowAction
            Get
                Return Me.eventAction
            End Get
        End Property
    End Class
    
End Class

End Namespace
