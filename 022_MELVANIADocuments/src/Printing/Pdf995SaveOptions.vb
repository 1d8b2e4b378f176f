' Save options carrying a stationery built from a mode: First and higher get an empty PDF for the
' first page, and modes above First also get one for the other pages.
Namespace Printing
    Friend Class Pdf995SaveOptions
        Inherits Saving.SaveOptions
        Implements Stationeries.IStationeryProvider
        Public Property Stationery As Stationeries.IStationery Implements Stationeries.IStationeryProvider.Stationery
        
        Friend Sub New(stationeryMode As Stationeries.StationeryMode) 
            Me.Stationery = New Stationeries.Stationery
            ' make sure at least an empty files are present
            If stationeryMode >= Stationeries.StationeryMode.First Then
                ' Stream.Null gives a file with no content, so the stationery entry exists without
                ' data.
                Me.Stationery.First = New IO.File(System.IO.Stream.Null, "application/pdf")
                If stationeryMode > Stationeries.StationeryMode.First Then
                    Me.Stationery.Other = New IO.File(System.IO.Stream.Null, "application/pdf")
                End If
            End If
         End Sub
        
    End Class
End Namespace
