' Lets callers ask a factory for options by SaveFormat by converting the format to its MIME type
' first.
Namespace Saving.SaveOptionsFactoryExtensions
    Public Module ISaveOptionsFactoryExtensions

        Public Function Create(saveOptionsFactory As ISaveOptionsFactory, saveFormat As SaveFormat) As ISaveOptions

            ' An unmapped format becomes "application/octet-stream", and Mhtml becomes
            ' "text/html".
            Return saveOptionsFactory.Create(SaveFormatConverter.ConvertToMimeType(saveFormat))

        End Function


    End Module
End Namespace
