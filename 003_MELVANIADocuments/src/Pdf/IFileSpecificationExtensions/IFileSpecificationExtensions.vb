Imports MELVANIA.Documents.Pdf
Imports MELVANIA.Documents.Pdf.IEmbeddedFileParametersExtensions
Imports System.Runtime.CompilerServices

Namespace Pdf.IFileSpecificationExtensions
    Public Module IFileSpecificationExtensions

        <Extension>
        Public Function UpdateFileParameters(fileSpecification As IFileSpecification, ByVal path As String) As Boolean
            Dim fileParameters = fileSpecification.FileParameters
            ' If there are no file parameters, there is nothing to update, so the method returns
            ' False rather than calling into a null object.
            If fileParameters Is Nothing Then Return False

            ' The outcome comes entirely from the UpdateFileParameters extension imported from
            ' IEmbeddedFileParametersExtensions, which receives the path unchanged.
            Return fileParameters.UpdateFileParameters(path)
        End Function

    End Module
End Namespace
