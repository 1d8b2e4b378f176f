' Extension overloads that turn files or streams into one IStationery and pass it to the handler.
' Single-source overloads use the same source for first and other pages, in the background. Stream
' overloads wrap each stream as a PDF file only for the length of the call.
Namespace Stationeries.IStationeryHandlerExtensions
Public Module IStationeryHandlerExtensions

    <System.Runtime.CompilerServices.Extension>
    Public Function ApplyStationery(stationeryHandler As IStationeryHandler, stationery As IO.IFile) As Boolean
        Return ApplyStationery(stationeryHandler, stationery, stationery, True)
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function ApplyStationery(stationeryHandler As IStationeryHandler, stationery As IStationery) As Boolean
        ' Nothing yields False without calling the handler; any non-Nothing stationery is applied
        ' with StationeryMode.Full.
        If stationery Is Nothing Then
            Return False
        End If

        Return stationeryHandler.ApplyStationery(stationery, StationeryMode.Full)
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function ApplyStationery(stationeryHandler As IStationeryHandler, stationery As System.IO.Stream) As Boolean
        Return ApplyStationery(stationeryHandler, stationery, stationery, True)
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function ApplyStationery(stationeryHandler As IStationeryHandler, stationeryFirst As System.IO.Stream, stationeryOther As System.IO.Stream, isBackground As Boolean) As Boolean
        ' The wrappers are disposed when the handler returns, so the handler must finish reading
        ' them within this call.
        Using fileFirst As New MELVANIA.IO.File(stationeryFirst, "application/pdf")
            Using fileOther As New MELVANIA.IO.File(stationeryOther, "application/pdf")
                Return ApplyStationery(stationeryHandler, fileFirst, fileOther, isBackground)
            End Using
        End Using
    End Function

    <System.Runtime.CompilerServices.Extension>
    Public Function ApplyStationery(stationeryHandler As IStationeryHandler, stationeryFirst As IO.IFile, stationeryOther As IO.IFile, isBackground As Boolean) As Boolean
        ' The background flag is fixed at construction, while First and Other are assigned
        ' afterwards and may differ or be the same file.
        Dim stationery As IStationery = New Stationery(isBackground)

        stationery.First = stationeryFirst
        stationery.Other = stationeryOther

        Return ApplyStationery(stationeryHandler, stationery)
    End Function

End Module
End Namespace
