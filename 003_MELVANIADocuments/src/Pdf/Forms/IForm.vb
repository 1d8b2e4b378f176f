' Disposable form document that exposes its fields, gets and sets text and check box values by
' field name, and offers Clear both for one named field and without a name.
Imports System.IO.Stream
Imports System.Security

Namespace Pdf.Forms

    Public Interface IForm
        Inherits IDisposable, IDocument

        ReadOnly Property Fields As ICollection(Of IField)

        Function GetFieldValue(fieldName As String) As String

        Function GetCheckBoxValue(fieldName As String) As Boolean

        Sub SetFieldValue(fieldName As String, fieldValue As String)

        Sub SetCheckBoxValue(fieldName As String, checked As Boolean)

        Sub Clear(fieldName As String)

        Sub Clear()

    End Interface

End Namespace
