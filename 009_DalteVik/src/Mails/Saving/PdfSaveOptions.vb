Option Strict On
Option Explicit On
Option Infer Off

Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Saving
Imports MELVANIA.Documents.Stationeries
Imports MELVANIA.IO

Namespace Mails.Saving
    ''' <summary>
    ''' Keeps PDF settings behind IPdfSaveOptions on top of the shared SaveOptions base, which also
    ''' supplies the page set used when converting to Aspose.Words options.
    ''' </summary>
    Public Class PdfSaveOptions
        Inherits SaveOptions
        Implements MELVANIA.Documents.Saving.IPdfSaveOptions

        Public Sub New()
            MyBase.New(MELVANIA.Documents.Saving.SaveFormat.Pdf)
            ' Runs after the base constructor has fixed the format as Pdf, so the shared default
            ' values are written into this instance; the full name is needed because this class
            ' has the same name.
            MELVANIA.Documents.Saving.PdfSaveOptions.SetDefaultValues(Me)
        End Sub

        Protected Overrides Function ConvertSaveOptions() As Object
            ' Rendered through Aspose.Words; only EmbedFullFonts and the page set are passed on
            ' here.
            Dim saveOptions As New Aspose.Words.Saving.PdfSaveOptions() With {.EmbedFullFonts = Me.EmbedFullFonts}
            ' Page selection is built by the base class, not from any property declared here.
            saveOptions.PageSet = MyBase.CreateWordsPageSet()
            Return saveOptions
        End Function

        Public Property EmbedFullFonts As Boolean Implements MELVANIA.Documents.Saving.IPdfSaveOptions.EmbedFullFonts

        Public Property PdfFormat As PdfFormat Implements MELVANIA.Documents.Saving.IPdfSaveOptions.PdfFormat

        Public Property Optimize As Boolean Implements IPdfSaveOptions.Optimize

        Public Property Flatten As Boolean Implements IPdfSaveOptions.Flatten

        ''' <summary>
        ''' May be Nothing; the obsolete getters below cope with that, while their setters need an
        ''' assigned Stationery.
        ''' </summary>
        Public Property Stationery As IStationery Implements IPdfSaveOptions.Stationery

        ''' <summary>
        ''' These stream wrappers write into the existing Stationery object, so Stationery must be
        ''' assigned before any setter is used.
        ''' </summary>
        <Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")>
        Public Overridable Property StationeryFirst As System.IO.Stream
            Get
                ' Yields Nothing when either Stationery or its First file is missing.
                Return Me.Stationery?.First?.Stream
            End Get
            Set
                ' The stream is wrapped as a PDF file with an empty name.
                Me.Stationery.First = New MELVANIA.IO.File(Value, "application/pdf", String.Empty)
            End Set
        End Property

        ''' <summary>
        ''' Works like StationeryFirst, but for the Other slot of the same Stationery.
        ''' </summary>
        <Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")>
        Public Overridable Property StationeryOther As System.IO.Stream
            Get
                Return Me.Stationery?.Other?.Stream
            End Get
            Set
                ' Throws NullReferenceException when Stationery is Nothing, since no Stationery is
                ' created here.
                Me.Stationery.Other = New MELVANIA.IO.File(Value, "application/pdf", String.Empty)
            End Set
        End Property

        <Obsolete("2022-04-12 jdo: Use Stationery As BS.Documents.IStationery instead!")>
        Public Property IsStationeryInBackground As Boolean
            Get
                ' Reports False when no Stationery has been assigned.
                Return If(Me.Stationery?.IsBackground, False)
            End Get
            Set
                Me.Stationery.IsBackground = Value
            End Set
        End Property
    End Class
End Namespace
