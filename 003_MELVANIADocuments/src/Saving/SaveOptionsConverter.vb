' Turns any save options into options produced by an ISaveOptionsFactory. PDF and HTML options
' keep their settings through a copy, and all other options are rebuilt from their SaveFormat
' alone. Conversion tries the PDF, HTML and generic paths in that order through TryConvert, and
' the first one that returns an object wins. The overridable hooks let subclasses change any path.
Imports MELVANIA.Documents.Saving
Imports System
Imports System.Text

Namespace Saving
Public Class SaveOptionsConverter
    Implements ISaveOptionsConverter

#Region "Interface -------------------------------------------------------------------------------"

#Region "auto properties"

    Private _SaveOptionsFactory As ISaveOptionsFactory

    Public ReadOnly Property SaveOptionsFactory As ISaveOptionsFactory
        Get
            Return Me._SaveOptionsFactory
        End Get
    End Property

#End Region 'auto properties

    Private Function ISaveOptionsConverter_Convert(saveOptions As ISaveOptions) As ISaveOptions _
            Implements ISaveOptionsConverter.Convert

        Dim resultSaveOptions As ISaveOptions = Nothing

        ' PDF is tried first, so an object implementing both IPdfSaveOptions and IHtmlSaveOptions
        ' takes the PDF path. A path whose hook returns Nothing falls through to the next one,
        ' ending with the generic Convert.
        If Not TryConvert(Of IPdfSaveOptions)(saveOptions, AddressOf ConvertToPdfSaveOptions, resultSaveOptions) AndAlso
           Not TryConvert(Of IHtmlSaveOptions)(saveOptions, AddressOf ConvertToHtmlSaveOptions, resultSaveOptions) AndAlso
           Not TryConvert(Of ISaveOptions)(saveOptions, AddressOf Convert, resultSaveOptions) Then

            ' Reached only when a derived Convert hook returns Nothing.
            Throw New SaveFormatNotSupportedException(saveOptions)

        End If

        Return resultSaveOptions

    End Function

    ''' <summary>
    ''' Returns False, leaving resultSaveOptions untouched, when the input is not a TSaveOptions or
    ''' the factory returns Nothing. Only a non-Nothing result is written back.
    ''' </summary>
    Protected Function TryConvert(Of TSaveOptions As {Class, ISaveOptions})(saveOptions As ISaveOptions,
                                  factory As Func(Of TSaveOptions, TSaveOptions),
                                  ByRef resultSaveOptions As TSaveOptions) As Boolean

        Dim originalSaveOptions As TSaveOptions = TryCast(saveOptions, TSaveOptions)
        If originalSaveOptions IsNot Nothing Then
            Dim convertedSaveOptions As TSaveOptions = factory(originalSaveOptions)

            If convertedSaveOptions IsNot Nothing Then
                resultSaveOptions = convertedSaveOptions
                Return True
            End If
        End If
        Return False

    End Function

    Protected Overridable Function ConvertToPdfSaveOptions(saveOptions As IPdfSaveOptions) As IPdfSaveOptions

        ' DirectCast raises an InvalidCastException if the factory returns anything other than
        ' IPdfSaveOptions for this MIME type.
        Dim resultSaveOptions As IPdfSaveOptions = _
                DirectCast(SaveOptionsFactory.Create("application/pdf"), IPdfSaveOptions)

        ' The new object receives every PDF and base setting, including the stationery contents,
        ' from the input.
        Saving.PdfSaveOptions.Copy(saveOptions, resultSaveOptions)

        Return resultSaveOptions

    End Function

    Protected Overridable Function ConvertToHtmlSaveOptions(saveOptions As IHtmlSaveOptions) As IHtmlSaveOptions

        Dim resultSaveOptions As IHtmlSaveOptions = _
                DirectCast(SaveOptionsFactory.Create("text/html"), IHtmlSaveOptions)

        ' Copies the image settings and the base settings into the factory's HTML options.
        Saving.HtmlSaveOptions.Copy(saveOptions, resultSaveOptions)

        Return resultSaveOptions

    End Function

    ''' <summary>
    ''' Hook for other options types: generic options become the factory's options for their
    ''' format; the factory throws for a format it does not support.
    ''' </summary>
    Protected Overridable Function Convert(saveOptions As ISaveOptions) As ISaveOptions

        ' No settings are carried over. For example, Docx options become a fresh factory object
        ' for the Word MIME type, and a format with no mapping asks the factory for
        ' "application/octet-stream".
        Return SaveOptionsFactory.Create(SaveFormatConverter.ConvertToMimeType(saveOptions.SaveFormat))

    End Function

#End Region 'Interface

#Region "Implementation --------------------------------------------------------------------------"

#Region "constructors"

    ''' <summary>
    ''' The factory is stored as given and is used on every conversion.
    ''' </summary>
    Public Sub New(saveOptionsFactory As ISaveOptionsFactory)

        Me._SaveOptionsFactory = saveOptionsFactory

    End Sub

#End Region

#End Region 'Implementation

End Class
End Namespace
