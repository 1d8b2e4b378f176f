Imports System.Resources

Namespace My.Resources

    ''' <summary>
    ''' The strings of this assembly (My/Resources.resx), read through its ResourceManager.
    ''' </summary>
    Friend Module Resources
        Private _resourceManager As ResourceManager

        Friend ReadOnly Property ResourceManager As ResourceManager
            Get
                If _resourceManager Is Nothing Then
                    _resourceManager = New ResourceManager("MELVANIA.Documents.Ext.Resources", GetType(Resources).Assembly)
                End If
                Return _resourceManager
            End Get
        End Property

        Friend Property Culture As Globalization.CultureInfo

        Friend ReadOnly Property AbortedProcess As String
            Get
                Return ResourceManager.GetString("AbortedProcess", Culture)
            End Get
        End Property

        Friend ReadOnly Property ConvertTakesVeryLong As String
            Get
                Return ResourceManager.GetString("ConvertTakesVeryLong", Culture)
            End Get
        End Property

        Friend ReadOnly Property Failed As String
            Get
                Return ResourceManager.GetString("Failed", Culture)
            End Get
        End Property

        Friend ReadOnly Property ModiNotInstalled As String
            Get
                Return ResourceManager.GetString("ModiNotInstalled", Culture)
            End Get
        End Property

        Friend ReadOnly Property OmniPageNotInstalled As String
            Get
                Return ResourceManager.GetString("OmniPageNotInstalled", Culture)
            End Get
        End Property

        Friend ReadOnly Property OcrIncludeable As String
            Get
                Return ResourceManager.GetString("OcrIncludeable", Culture)
            End Get
        End Property

        Friend ReadOnly Property OcrNotIncludeable As String
            Get
                Return ResourceManager.GetString("OcrNotIncludeable", Culture)
            End Get
        End Property

        Friend ReadOnly Property OmniPageSettingFileLoadDesc As String
            Get
                Return ResourceManager.GetString("OmniPageSettingFileLoadDesc", Culture)
            End Get
        End Property

        Friend ReadOnly Property UniversalPdfPrinterExeKilled As String
            Get
                Return ResourceManager.GetString("UniversalPdfPrinterExeKilled", Culture)
            End Get
        End Property

        Friend ReadOnly Property strDocumentsPrintingPrintingExceptionMessage As String
            Get
                Return ResourceManager.GetString("strDocumentsPrintingPrintingExceptionMessage", Culture)
            End Get
        End Property

        Friend ReadOnly Property strFilePrinterDocumentConverterNotSupportedMessage As String
            Get
                Return ResourceManager.GetString("strFilePrinterDocumentConverterNotSupportedMessage", Culture)
            End Get
        End Property

        Friend ReadOnly Property strFilePrinterDocumentFactoryConverterMayNotBeAuto As String
            Get
                Return ResourceManager.GetString("strFilePrinterDocumentFactoryConverterMayNotBeAuto", Culture)
            End Get
        End Property

    End Module

End Namespace
