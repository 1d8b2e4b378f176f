Imports System.Resources

Namespace My.Resources

    ''' <summary>
    ''' The strings of this assembly (My/Resources.resx). The Aspose licence file
    ''' (Aspose_Total) is not part of the sources: it is read from the resources when present.
    ''' </summary>
    Friend Module Resources
        Private _resourceManager As ResourceManager

        Friend ReadOnly Property ResourceManager As ResourceManager
            Get
                If _resourceManager Is Nothing Then
                    _resourceManager = New ResourceManager("DalteVik.Resources", GetType(Resources).Assembly)
                End If
                Return _resourceManager
            End Get
        End Property

        Friend Property Culture As Globalization.CultureInfo

        ''' <summary>The Aspose licence (an empty licence when the file is not embedded).</summary>
        Friend ReadOnly Property Aspose_Total As Byte()
            Get
                Dim manifest = GetType(Resources).Assembly.GetManifestResourceStream("DalteVik.Aspose.Total.lic")
                If manifest Is Nothing Then Return New Byte() {}
                Using manifest
                    Using ms As New Global.System.IO.MemoryStream
                        manifest.CopyTo(ms)
                        Return ms.ToArray
                    End Using
                End Using
            End Get
        End Property

        Friend ReadOnly Property strAttachmentPrefix As String
            Get
                Return ResourceManager.GetString("strAttachmentPrefix", Culture)
            End Get
        End Property

        Friend ReadOnly Property strManipulationPdfFormRegPatternValidationError As String
            Get
                Return ResourceManager.GetString("strManipulationPdfFormRegPatternValidationError", Culture)
            End Get
        End Property

        Friend ReadOnly Property strPdfFormSubmitDefaultCaption As String
            Get
                Return ResourceManager.GetString("strPdfFormSubmitDefaultCaption", Culture)
            End Get
        End Property

        Friend ReadOnly Property strPdfFormFinalizeDefaultCaption As String
            Get
                Return ResourceManager.GetString("strPdfFormFinalizeDefaultCaption", Culture)
            End Get
        End Property
    End Module

    ''' <summary>Messages of the mail classes (My/MailsMessages.resx).</summary>
    Friend Class MailsMessages
        Private Shared ReadOnly _resourceManager As New ResourceManager("DalteVik.MailsMessages", GetType(MailsMessages).Assembly)

        Friend Shared ReadOnly Property RtfFormatNotSupported As String
            Get
                Return _resourceManager.GetString("RtfFormatNotSupported", Resources.Culture)
            End Get
        End Property
    End Class

    ''' <summary>Messages of the Atlanta template engine (My/WebProcessingMessages.resx).</summary>
    Friend Class WebProcessingMessages
        Private Shared ReadOnly _resourceManager As New ResourceManager("DalteVik.WebProcessingMessages", GetType(WebProcessingMessages).Assembly)

        Friend Shared ReadOnly Property ErrorTextInsertable As String
            Get
                Return _resourceManager.GetString("ErrorTextInsertable", Resources.Culture)
            End Get
        End Property

        Friend Shared ReadOnly Property InstructionUnknown As String
            Get
                Return _resourceManager.GetString("InstructionUnknown", Resources.Culture)
            End Get
        End Property

        Friend Shared ReadOnly Property InvalidWfVID As String
            Get
                Return _resourceManager.GetString("InvalidWfVID", Resources.Culture)
            End Get
        End Property

        Friend Shared ReadOnly Property FileNotExists As String
            Get
                Return _resourceManager.GetString("FileNotExists", Resources.Culture)
            End Get
        End Property
    End Class
End Namespace
