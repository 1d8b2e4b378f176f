Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Stationeries
Imports MELVANIA.Documents.Converting

Namespace Saving
Public Class PdfConverterSaveOptions
    Inherits PdfSaveOptions
    Implements IPdfConverterSaveOptions
    Implements IStationeryModeProvider

#Region "Interface -------------------------------------------------------------------------------"

#Region "auto properties"

    Public Property Converter As Converter Implements IPdfConverterSaveOptions.Converter

    ' 2022-04-12: Changed back to non-deprecated because property in interface.
    Public Property StationeryMode As StationeryMode Implements IStationeryModeProvider.StationeryMode

#End Region 'auto properties

#Region "methods"

    Public Shared Shadows Sub SetDefaultValues(saveOptions As IPdfConverterSaveOptions)

        PdfSaveOptions.SetDefaultValues(saveOptions)

    End Sub

    ''' <summary>
    ''' The constructor's SetDefaultValues(Me) resolves to this overload, so Converter starts as
    ''' DefaultTelteRiaConverter. The shared overload above does not set Converter.
    ''' </summary>
    Public Shadows Sub SetDefaultValues(saveOptions As PdfConverterSaveOptions)

        PdfSaveOptions.SetDefaultValues(saveOptions)

        saveOptions.Converter = Converter.DefaultTelteRiaConverter

    End Sub

    ''' <summary>
    ''' A converter that is Nothing or Auto is replaced by DefaultTelteRiaConverter. Any other value
    ''' is returned unchanged.
    ''' </summary>
    Protected Overridable Function VerifyConverter(converter As Converter) As Converter

        If converter Is Nothing OrElse converter = Converting.Converter.Auto Then

            Return Converting.Converter.DefaultTelteRiaConverter

        Else

            Return converter

        End If

    End Function

#End Region 'methods

#End Region 'Interface

#Region "IDisposable"

    ''' <summary>
    ''' Gets a value indicating whether the resource has already been disposed.
    ''' </summary>
    ''' <value><c>true</c> if the resource has already been disposed; otherwise, <c>false</c>.</value>
    Private disposedValue As Boolean

    Protected Overrides Sub Dispose(disposing As Boolean)

        If Not Me.disposedValue Then
            ' Stationery is disposed only when these options own it. That is the case through the
            ' parameterless constructor, or when leaveStationeryOpen is False.
            If disposing AndAlso Not Me._leaveStationeryOpen Then

                Stationery?.Dispose()

            End If

            ' References are cleared even when disposing is False.
            Converter = Nothing
            StationeryMode = StationeryMode.None
            Stationery = Nothing
            MyBase.Dispose(disposing)
        End If
        ' Set outside the If, so a second Dispose call does nothing further.
        Me.disposedValue = True
    End Sub

#End Region

#Region "Implementation --------------------------------------------------------------------------"

#Region "private fields"

    Private ReadOnly _leaveStationeryOpen As Boolean

#End Region 'private fields

#Region "constructors"

    Public Sub New()
        ' These options create this Stationery themselves, so it is disposed with them.
        MyClass.New(New MELVANIA.Documents.Stationeries.Stationery(), False)
    End Sub

    Public Sub New(ByVal stationery As Stationeries.IStationery)
        ' A Stationery supplied by the caller stays open after Dispose, unless the two-argument
        ' constructor says otherwise.
        MyClass.New(stationery, True)
    End Sub

    Public Sub New(ByVal stationery As Stationeries.IStationery, ByVal leaveStationeryOpen As Boolean)
        MyBase.New(stationery)
        Me._leaveStationeryOpen = leaveStationeryOpen
        ' MyBase.New has already applied the PDF defaults. This call applies them again and also
        ' sets Converter.
        SetDefaultValues(Me)
    End Sub

#End Region

#End Region 'Implementation

End Class
End Namespace
