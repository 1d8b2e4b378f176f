Namespace Pdf
    ''' <summary>
    ''' Settable mirror of the Aspose optimization options. A plain New instance has every flag
    ''' False and ImageQuality and MaxResoultion at 0, and Convert passes those values on unchanged.
    ''' </summary>
    Public Class OptimizationOptions
        Implements MELVANIA.Core.IConverter(Of Aspose.Pdf.Optimization.OptimizationOptions)

        ''' <summary>
        ''' Builds a new Aspose object on each call, so later changes here do not affect objects
        ''' already returned.
        ''' </summary>
        Friend Function Convert() As Aspose.Pdf.Optimization.OptimizationOptions
            Dim options As Aspose.Pdf.Optimization.OptimizationOptions = New Aspose.Pdf.Optimization.OptimizationOptions() With {
                .LinkDuplcateStreams = Me.LinkDuplcateStreams,
                .AllowReusePageContent = Me.AllowReusePageContent,
                .RemoveUnusedStreams = Me.RemoveUnusedStreams,
                .RemoveUnusedObjects = Me.RemoveUnusedObjects,
                .MaxResoultion = Me.MaxResoultion,
                .UnembedFonts = Me.UnembedFonts,
                .RemovePrivateInfo = Me.RemovePrivateInfo
            }
            ' The image settings live on the nested ImageCompressionOptions object, not on the
            ' top-level options.
            With options.ImageCompressionOptions
                .CompressImages = Me.CompressImages
                .ResizeImages = Me.ResizeImages
                .ImageQuality = Me.ImageQuality
            End With
            Return options
        End Function

        ''' <summary>
        ''' This private explicit implementation lets IConverter callers convert while Convert
        ''' itself stays Friend.
        ''' </summary>
        Private Function ConvertInterface() As Aspose.Pdf.Optimization.OptimizationOptions Implements MELVANIA.Core.IConverter(Of Aspose.Pdf.Optimization.OptimizationOptions).Convert
            Return Me.Convert()
        End Function

        ''' <summary>
        ''' Copies the library's own All() preset field by field, so the result follows whatever
        ''' that preset sets.
        ''' </summary>
        Public Shared Function All() As OptimizationOptions
            Dim options As Aspose.Pdf.Optimization.OptimizationOptions = Aspose.Pdf.Optimization.OptimizationOptions.All()

            ' A new property must be added both here and in Convert, or it keeps its default value
            ' on one side of the round trip.
            Return New OptimizationOptions() With {
                .LinkDuplcateStreams = options.LinkDuplcateStreams,
                .AllowReusePageContent = options.AllowReusePageContent,
                .RemoveUnusedStreams = options.RemoveUnusedStreams,
                .RemoveUnusedObjects = options.RemoveUnusedObjects,
                .CompressImages = options.ImageCompressionOptions.CompressImages,
                .ResizeImages = options.ImageCompressionOptions.ResizeImages,
                .ImageQuality = options.ImageCompressionOptions.ImageQuality,
                .MaxResoultion = options.MaxResoultion,
                .UnembedFonts = options.UnembedFonts,
                .RemovePrivateInfo = options.RemovePrivateInfo
            }
        End Function


        Private _LinkDuplcateStreams As Boolean
        Public Property LinkDuplcateStreams() As Boolean
            Get
                Return _LinkDuplcateStreams
            End Get
            Set(ByVal value As Boolean)
                _LinkDuplcateStreams = value
            End Set
        End Property
        Private _AllowReusePageContent As Boolean
        Public Property AllowReusePageContent() As Boolean
            Get
                Return _AllowReusePageContent
            End Get
            Set(ByVal value As Boolean)
                _AllowReusePageContent = value
            End Set
        End Property
        Private _RemoveUnusedStreams As Boolean
        Public Property RemoveUnusedStreams() As Boolean
            Get
                Return _RemoveUnusedStreams
            End Get
            Set(ByVal value As Boolean)
                _RemoveUnusedStreams = value
            End Set
        End Property
        Private _RemoveUnusedObjects As Boolean
        Public Property RemoveUnusedObjects() As Boolean
            Get
                Return _RemoveUnusedObjects
            End Get
            Set(ByVal value As Boolean)
                _RemoveUnusedObjects = value
            End Set
        End Property
        Private _CompressImages As Boolean
        Public Property CompressImages() As Boolean
            Get
                Return _CompressImages
            End Get
            Set(ByVal value As Boolean)
                _CompressImages = value
            End Set
        End Property
        Private _ResizeImages As Boolean
        Public Property ResizeImages() As Boolean
            Get
                Return _ResizeImages
            End Get
            Set(ByVal value As Boolean)
                _ResizeImages = value
            End Set
        End Property
        Private _ImageQuality As Integer
        Public Property ImageQuality() As Integer
            Get
                Return _ImageQuality
            End Get
            Set(ByVal value As Integer)
                _ImageQuality = value
            End Set
        End Property
        Private _MaxResoultion As Integer
        Public Property MaxResoultion() As Integer
            Get
                Return _MaxResoultion
            End Get
            Set(ByVal value As Integer)
                _MaxResoultion = value
            End Set
        End Property
        Private _UnembedFonts As Boolean
        Public Property UnembedFonts() As Boolean
            Get
                Return _UnembedFonts
            End Get
            Set(ByVal value As Boolean)
                _UnembedFonts = value
            End Set
        End Property
        Private _RemovePrivateInfo As Boolean
        Public Property RemovePrivateInfo() As Boolean
            Get
                Return _RemovePrivateInfo
            End Get
            Set(ByVal value As Boolean)
                _RemovePrivateInfo = value
            End Set
        End Property
    End Class
End Namespace
