' Holds the settings for saving as PDF, along with process-wide defaults that every new instance
' and every SetDefaultValues call copies in. A new instance always gets a Stationery object,
' either the caller's or a fresh one. The shared SetDefaultValues applies the defaults, and Copy
' moves settings and stationery contents between two option objects. Verify accepts only the Pdf
' format. The legacy stream properties read and write through Stationery rather than keeping state
' of their own.
Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Stationeries
Imports System
Imports System.IO

Namespace Saving
Public Class PdfSaveOptions
    Inherits SaveOptions
    Implements IPdfSaveOptions

#Region "Interface -------------------------------------------------------------------------------"

#Region "auto properties"

    ''' <summary>
    ''' Shared across the process and read only by SetDefaultValues, so changing DefaultPdfFormat
    ''' affects options initialised afterwards, not existing instances.
    ''' </summary>
    Shared _DefaultPdfFormat As PdfFormat
    ''' <summary>
    ''' Gets or sets the default PDF format.
    ''' </summary>
    ''' <value>
    ''' The PDF format.
    ''' </value>
    Public Shared Property DefaultPdfFormat As PdfFormat
        Get
            Return _DefaultPdfFormat
        End Get
        Set(value As PdfFormat)
            _DefaultPdfFormat = value
        End Set
    End Property

    Shared _DefaultEmbedFullFonts As Boolean
    ''' <summary>
    ''' Gets or sets a value indicating whether to embed full fonts.
    ''' </summary>
    ''' <value>
    ''' <c>true</c> to embed full fonts; otherwise, <c>false</c>.
    ''' </value>
    Public Shared Property DefaultEmbedFullFonts As Boolean
        Get
            Return _DefaultEmbedFullFonts
        End Get
        Set(value As Boolean)
            _DefaultEmbedFullFonts = value
        End Set
    End Property

    ''' <summary>
    ''' Each constructor assigns a non-Nothing value, and the legacy setters below rely on that,
    ''' because they dereference Stationery without a null check.
    ''' </summary>
    Public Property Stationery As IStationery Implements IPdfSaveOptions.Stationery

    <Obsolete("2022-04-12 xy: Use Stationery As MELVANIA.Documents.IStationery instead!")>
    Public Overridable Property StationeryFirst As Stream
        Get
            ' The null-conditional chain yields Nothing when either Stationery or its First file
            ' is missing.
            Return Me.Stationery?.First?.Stream
        End Get
        Set(value As Stream)
            ' Wraps the stream as a PDF-typed file with an empty name, so the getter later returns
            ' this same Stream through First.
            Me.Stationery.First = New MELVANIA.IO.File(value, "application/pdf", String.Empty)
        End Set
    End Property

    <Obsolete("2022-04-12 xy: Use Stationery As MELVANIA.Documents.IStationery instead!")>
    Public Overridable Property StationeryOther As Stream
        Get
            Return Me.Stationery?.Other?.Stream
        End Get
        Set(value As Stream)
            Me.Stationery.Other = New MELVANIA.IO.File(value, "application/pdf", String.Empty)
        End Set
    End Property

    <Obsolete("2022-04-12 xy: Use Stationery As MELVANIA.Documents.IStationery instead!")>
    Public Property IsStationeryInBackground As Boolean
        Get
            ' If with a nullable Boolean turns a missing Stationery into False instead of Nothing.
            Return If(Me.Stationery?.IsBackground, False)
        End Get
        Set(value As Boolean)
            Me.Stationery.IsBackground = value
        End Set
    End Property

    Public Property EmbedFullFonts As Boolean Implements IPdfSaveOptions.EmbedFullFonts

    Public Property PdfFormat As Pdf.PdfFormat Implements IPdfSaveOptions.PdfFormat

    Public Property Optimize As Boolean Implements IPdfSaveOptions.Optimize

    Public Property Flatten As Boolean Implements IPdfSaveOptions.Flatten


#End Region 'auto properties

    ''' <summary>
    ''' The shared constructor runs once before the class is first used, so the defaults are in
    ''' place before any instance constructor reads them.
    ''' </summary>
    Shared Sub New()
        DefaultPdfFormat = PdfFormat.Default
        DefaultEmbedFullFonts = False
    End Sub

#Region "methods"

    Public Sub New()
        ' Without an argument, the options own a fresh empty Stationery.
        MyClass.New(New Stationeries.Stationery())
    End Sub

    Public Sub New(stationery As IStationery)
        MyBase.New(SaveFormat.Pdf)
        ' The stationery is stored before SetDefaultValues(Me) runs, so the Is Nothing check there
        ' finds it and keeps it. SetDefaultValues does not touch Optimize or Flatten.
        Me.Stationery = ArgumentValidation.ThrowIfNull(stationery, NameOf(stationery))
        SetDefaultValues(Me)
    End Sub

    Public Shared Sub SetDefaultValues(saveOptions As IPdfSaveOptions)

        Saving.SaveOptions.SetDefaultValues(saveOptions)
        saveOptions.PdfFormat = DefaultPdfFormat
        saveOptions.EmbedFullFonts = DefaultEmbedFullFonts
        ' Only a missing stationery is replaced, so one that is already attached survives a reset
        ' to defaults.
        If saveOptions.Stationery Is Nothing Then
            saveOptions.Stationery = New MELVANIA.Documents.Stationeries.Stationery()
        End If

    End Sub

    ''' <summary>
    ''' Copies the four PDF settings, then the base settings, then the stationery contents. If the
    ''' source has no stationery, the target's stationery is left as it was.
    ''' </summary>
    Public Shared Sub Copy(source As IPdfSaveOptions, target As IPdfSaveOptions)

        target.EmbedFullFonts = source.EmbedFullFonts
        target.PdfFormat = source.PdfFormat
        target.Optimize = source.Optimize
        target.Flatten = source.Flatten
        SaveOptions.Copy(source, target)
        If source.Stationery IsNot Nothing Then
            If target.Stationery Is Nothing Then
                target.Stationery = New MELVANIA.Documents.Stationeries.Stationery()
            End If
            ' AssignTo copies into the target's own stationery object rather than sharing the
            ' source's instance, which is why a target without one gets a new Stationery first.
            MELVANIA.Documents.Stationeries.IStationeryExtensions.AssignTo(source.Stationery, target.Stationery)

        End If

    End Sub

    ''' <summary>
    ''' Only SaveFormat.Pdf is accepted. Every other format goes to the shared check with a
    ''' one-element list.
    ''' </summary>
    Public Shared Sub Verify(saveFormat As SaveFormat)

        SaveOptions.VerifySaveFormat(saveFormat, {SaveFormat.Pdf})

    End Sub

#End Region 'methods

#End Region 'Interface

#Region "IDisposable"

    ''' <summary>
    ''' Gets a value indicating whether the resource has already been disposed.
    ''' </summary>
    ''' <value><c>true</c> if the resource has already been disposed; otherwise, <c>false</c>.</value>
    Private disposedValue As Boolean

    ''' <summary>
    ''' The flag makes repeated Dispose calls reach the base only once. This override disposes no
    ''' stationery itself.
    ''' </summary>
    Protected Overrides Sub Dispose(disposing As Boolean)

        If Not Me.disposedValue Then
            MyBase.Dispose(disposing)
        End If
        Me.disposedValue = True
    End Sub

#End Region

End Class
End Namespace
