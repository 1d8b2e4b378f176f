Imports MELVANIA.Documents.Saving

Namespace Saving
''' <summary>
''' Holds save options for HTML and MHTML. Each instance takes its initial values from the shared
''' Default properties at the time it is built.
''' </summary>
Public Class HtmlSaveOptions
    Inherits SaveOptions
    Implements IHtmlSaveOptions

#Region "Interface -------------------------------------------------------------------------------"

#Region "auto properties"

    ''' <summary>
    ''' The shared defaults apply to the whole process. Changing one affects only instances that are
    ''' created or reset afterwards.
    ''' </summary>
    Shared _DefaultExportImagesAsBase64 As Boolean
    ''' <summary>
    ''' Gets or sets a value indicating whether to export images as base64 encoded image src attributes in MHTML format.
    ''' </summary>
    ''' <returns>
    ''' <c>true</c> if export images as base64 encoded image src attributes in MHTML format is activated; otherwise,
    ''' <c>false</c>.
    ''' </returns>
    Public Shared Property DefaultExportImagesAsBase64 As Boolean
        Get
            Return _DefaultExportImagesAsBase64
        End Get
        Set(value As Boolean)
            _DefaultExportImagesAsBase64 = value
        End Set
    End Property

    Shared _DefaultImageFolder As String
    ''' <summary>
    ''' Gets or sets the folder for the images to extract during conversion.
    ''' </summary>
    ''' <value>
    ''' Name of the folder.
    ''' </value>
    Public Shared Property DefaultImageFolder As String
        Get
            Return _DefaultImageFolder
        End Get
        Set(value As String)
            _DefaultImageFolder = value
        End Set
    End Property

    Shared _SupportedSaveFormats As SaveFormat()
    ''' <summary>
    '''Gets a list of the supported save formats.
    ''' </summary>        
    Public Shared Property SupportedSaveFormats As SaveFormat()
        Get
            Return _SupportedSaveFormats
        End Get
        Set(ByVal value As SaveFormat())
            _SupportedSaveFormats = value
        End Set
    End Property

#End Region 'auto properties

    ''' <summary>
    ''' Sets the starting defaults: base64 images on, no image folder, and Html and Mhtml as the
    ''' accepted formats.
    ''' </summary>
    Shared Sub New()
        DefaultExportImagesAsBase64 = True
        DefaultImageFolder = String.Empty
        SupportedSaveFormats = {SaveFormat.Html, SaveFormat.Mhtml}
    End Sub

#Region "methods"

    Public Shared Sub SetDefaultValues(saveOptions As IHtmlSaveOptions)

        ' Base defaults are applied first, then the two HTML settings are taken from the shared
        ' defaults.
        Saving.SaveOptions.SetDefaultValues(saveOptions)
        saveOptions.ExportImagesAsBase64 = DefaultExportImagesAsBase64
        saveOptions.ImageFolder = DefaultImageFolder

    End Sub

    Public Shared Sub Copy(source As IHtmlSaveOptions, target As IHtmlSaveOptions)

        ' Copies the HTML fields first, then lets the base class copy its own fields.
        target.ExportImagesAsBase64 = source.ExportImagesAsBase64
        target.ImageFolder = source.ImageFolder

        SaveOptions.Copy(source, target)

    End Sub

    <Obsolete("2022-01-20 xy: Use Verify instead!")>
    Protected Overrides Sub VerifySaveFormat(saveFormat As SaveFormat)

        ' Verification goes through the shared Verify below, so both paths accept the same
        ' formats.
        Verify(saveFormat)

    End Sub

    Friend Shared Sub Verify(saveFormat As SaveFormat)

        ' Checks against the current SupportedSaveFormats. Replacing that array changes which
        ' formats pass.
        SaveOptions.VerifySaveFormat(saveFormat, SupportedSaveFormats)

    End Sub

#End Region 'methods

#End Region

#Region "auto properties"
    Public Sub New()
        ' Without an argument, the format is Html and not Mhtml.
        MyClass.New(SaveFormat.Html)
    End Sub

    Public Sub New(saveFormat As SaveFormat)
        MyBase.New(saveFormat)
        ' Sets the HTML fields directly instead of calling SetDefaultValues. The base fields keep
        ' whatever MyBase.New gave them.
        ExportImagesAsBase64 = DefaultExportImagesAsBase64
        ImageFolder = DefaultImageFolder
    End Sub


    Public Property ExportImagesAsBase64 As Boolean Implements IHtmlSaveOptions.ExportImagesAsBase64

    Public Property ImageFolder As String Implements IHtmlSaveOptions.ImageFolder

#End Region

End Class
End Namespace
