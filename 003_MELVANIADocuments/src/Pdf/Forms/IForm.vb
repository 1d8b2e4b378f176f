Imports System.IO.Stream
Imports System.Security

Namespace Pdf.Forms

    ''' <summary>
    ''' Inherits IDisposable, so whoever creates a form must dispose it.
    ''' </summary>
    Public Interface IForm
        Inherits IDisposable, IDocument

        ReadOnly Property Fields As ICollection(Of IField)

    End Interface

End Namespace
