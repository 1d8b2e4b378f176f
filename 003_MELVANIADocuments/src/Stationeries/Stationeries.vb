' The letterhead ("stationery") itself.
Imports MELVANIA.IO

Namespace Stationeries

    Public Interface IStationeryModeProvider

        Property StationeryMode As StationeryMode

    End Interface

    ''' <summary>
    ''' A letterhead: one PDF page for the first page and one for the other pages, stamped in
    ''' the background or the foreground. It owns the files it holds.
    ''' </summary>
    Public Class Stationery
        Implements IStationery

        Public Shared Property DefaultIsBackground As Boolean = True

        Public Sub New()
            Me.New(DefaultIsBackground)
        End Sub

        Public Sub New(isBackground As Boolean)
            Me.IsBackground = isBackground
        End Sub

        Public Property First As IFile Implements IStationery.First

        Public Property Other As IFile Implements IStationery.Other

        Public Property IsBackground As Boolean Implements IStationery.IsBackground

        Private disposedValue As Boolean

        Protected Overridable Sub Dispose(disposing As Boolean)
            If Not Me.disposedValue Then
                If disposing Then
                    ' First and Other may be one object.
                    If Other IsNot First Then Other?.Dispose()
                    First?.Dispose()
                End If
                First = Nothing
                Other = Nothing
            End If
            Me.disposedValue = True
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Dispose(True)
        End Sub

    End Class

    Public Module IStationeryExtensions

        ''' <summary>
        ''' True when the stationery has what the mode stamps: nothing for None, the first page for
        ''' First, both pages for Full.
        ''' </summary>
        <System.Runtime.CompilerServices.Extension>
        Public Function IsValidFor(stationery As IStationery, stationeryMode As StationeryMode) As Boolean
            If stationery Is Nothing Then Return False
            If stationeryMode Is StationeryMode.Full Then Return stationery.First IsNot Nothing AndAlso stationery.Other IsNot Nothing
            If stationeryMode Is StationeryMode.First Then Return stationery.First IsNot Nothing
            Return True
        End Function

        ''' <summary>
        ''' Copies the pages and the background flag of source to target.
        ''' </summary>
        Public Sub AssignTo(source As IStationery, target As IStationery)
            If source Is Nothing OrElse target Is Nothing Then Return
            target.First = source.First
            target.Other = source.Other
            target.IsBackground = source.IsBackground
        End Sub

    End Module

End Namespace
