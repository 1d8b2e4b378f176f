' Caches opened file streams keyed by path, with keys compared case-insensitively, on top of a
' concurrent dictionary. The single-key AddOrUpdate and GetOrAdd load streams through AddFactory
' and UpdateFactory, and both of those end in the overridable ReadFile. An update disposes the
' replaced stream before reading the file again. Clear passes the cached streams to
' Collection.Dispose before emptying the map, and Dispose reaches Clear only on its first call.
Imports System.Collections.Concurrent
Imports System.IO

Imports MELVANIA.Core.Collections

''' <summary>
''' Provides a thread-safe cache for files as <see cref="Stream" /> objects.
''' </summary>
Public Class FileCache
    Inherits ConcurrentDictionary(Of String, Global.System.IO.Stream)
    Implements IDisposable

    Public Sub New()
        MyBase.New(System.StringComparer.OrdinalIgnoreCase)
    End Sub

    ''' <inheritdoc />
    Public Overloads Function AddOrUpdate(key As String) As Global.System.IO.Stream
        ' ConcurrentDictionary may run these factories more than once when callers race, so
        ' ReadFile can run several times for one key.
        Return AddOrUpdate(key, AddressOf AddFactory, AddressOf UpdateFactory)
    End Function

    ''' <inheritdoc />
    Public Overridable Overloads Function AddOrUpdate(key As String, value As Global.System.IO.Stream) As Global.System.IO.Stream
        ' The given stream is stored only when the key is new. For an existing key it is not used:
        ' UpdateFactory disposes the old entry and reads the file again.
        Return AddOrUpdate(key, value, AddressOf UpdateFactory)
    End Function

    Protected Overridable Function ReadFile(key As String) As Global.System.IO.Stream
        Return File.ReadFile(key)
    End Function

    Protected Overridable Function AddFactory(key As String) As Global.System.IO.Stream
        Return ReadFile(key)
    End Function

    Protected Overridable Function UpdateFactory(key As String,
                                                 value As Global.System.IO.Stream) As Global.System.IO.Stream
        If value IsNot Nothing Then
            value.Dispose()
        End If

        Return ReadFile(key)
    End Function

    ''' <inheritdoc />
    Public Overloads Function GetOrAdd(key As String) As Global.System.IO.Stream
        Dim existing As Global.System.IO.Stream = Nothing
        If TryGetValue(key, existing) Then
            Return existing
        End If

        ' The file is read outside the dictionary, so two callers may both read it. The stream
        ' that loses the race is disposed, and both callers get the stored one.
        Dim created As Global.System.IO.Stream = AddFactory(key)
        Dim stored As Global.System.IO.Stream = GetOrAdd(key, created)
        If stored IsNot created AndAlso created IsNot Nothing Then
            created.Dispose()
        End If

        Return stored
    End Function

    ''' <inheritdoc />
    Public Overloads Function TryGetValue(key As String) As Global.System.IO.Stream
        Dim result As Global.System.IO.Stream = Nothing
        ' Returns Nothing when the key is absent.
        TryGetValue(key, result)
        Return result
    End Function

    ''' <inheritdoc />
    Public Overridable Overloads Sub Clear()
        ' The values are handed to Collection.Dispose before the entries are removed, while the
        ' streams are still reachable.
        Collection.Dispose(Values)
        MyBase.Clear()
    End Sub

#Region "IDisposable Support"

    Private disposedValue As Boolean ' To detect redundant calls

    ' IDisposable
    Protected Overridable Sub Dispose(disposing As Boolean)
        ' disposedValue ensures that repeated Dispose calls run Clear only once.
        If Not Me.disposedValue Then
            If disposing Then
                Me.Clear()
            End If
        End If
        Me.disposedValue = True
    End Sub

    ''' <summary>
    ''' This code added by Visual Basic to correctly implement the disposable pattern.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Do not change this code.  Put cleanup code in Dispose(disposing As Boolean) above.
        Dispose(True)
    End Sub

#End Region

End Class
