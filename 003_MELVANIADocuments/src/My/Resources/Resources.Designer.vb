Option Strict On
Option Explicit On

Namespace My.Resources

    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "17.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.Microsoft.VisualBasic.HideModuleNameAttribute()>  _
    Public Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Private resourceCulture As Global.System.Globalization.CultureInfo

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("MELVANIA.Documents.Resources", GetType(Resources).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Public Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Converter.
        '''</summary>
        Public ReadOnly Property Converter() As String
            Get
                Return ResourceManager.GetString("Converter", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Embed fonts.
        '''</summary>
        Public ReadOnly Property EmbedFonts() As String
            Get
                Return ResourceManager.GetString("EmbedFonts", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Flatten.
        '''</summary>
        Public ReadOnly Property Flatten() As String
            Get
                Return ResourceManager.GetString("Flatten", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Stationery settings....
        '''</summary>
        Public ReadOnly Property OpenStationerySettings() As String
            Get
                Return ResourceManager.GetString("OpenStationerySettings", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Optimize.
        '''</summary>
        Public ReadOnly Property Optimize() As String
            Get
                Return ResourceManager.GetString("Optimize", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to PDF-Format.
        '''</summary>
        Public ReadOnly Property PdfFormat() As String
            Get
                Return ResourceManager.GetString("PdfFormat", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Set as default converter.
        '''</summary>
        Public ReadOnly Property SetAsDefaultConverter() As String
            Get
                Return ResourceManager.GetString("SetAsDefaultConverter", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Stationery.
        '''</summary>
        Public ReadOnly Property Stationery() As String
            Get
                Return ResourceManager.GetString("Stationery", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Stationery for the first page.
        '''</summary>
        Public ReadOnly Property StationeryFirst() As String
            Get
                Return ResourceManager.GetString("StationeryFirst", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Choose a Stationery for the first page/jacket/cover.
        '''</summary>
        Public ReadOnly Property StationeryForTheFirstPage() As String
            Get
                Return ResourceManager.GetString("StationeryForTheFirstPage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Choose a Stationery for the remaining pages of your document (discretionary).
        '''</summary>
        Public ReadOnly Property StationeryForTheOtherPages() As String
            Get
                Return ResourceManager.GetString("StationeryForTheOtherPages", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Full.
        '''</summary>
        Public ReadOnly Property StationeryFull() As String
            Get
                Return ResourceManager.GetString("StationeryFull", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to In background.
        '''</summary>
        Public ReadOnly Property StationeryInBackground() As String
            Get
                Return ResourceManager.GetString("StationeryInBackground", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Stationery mode.
        '''</summary>
        Public ReadOnly Property StationeryMode() As String
            Get
                Return ResourceManager.GetString("StationeryMode", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to No Stationery.
        '''</summary>
        Public ReadOnly Property StationeryNone() As String
            Get
                Return ResourceManager.GetString("StationeryNone", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Failed to create file &apos;{0}&apos;..
        '''</summary>
        Public ReadOnly Property strFileExceptionMessageFormat() As String
            Get
                Return ResourceManager.GetString("strFileExceptionMessageFormat", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to The file format &apos;{0}&apos; is not supported for loading..
        '''</summary>
        Public ReadOnly Property strFileLoadNotSupportedExceptionMessageFormat() As String
            Get
                Return ResourceManager.GetString("strFileLoadNotSupportedExceptionMessageFormat", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to The file format &apos;{0}&apos; is not supported. .
        '''</summary>
        Public ReadOnly Property strFileNotSupportedExceptionMessageFormat() As String
            Get
                Return ResourceManager.GetString("strFileNotSupportedExceptionMessageFormat", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to {0} Expected: {1}.
        '''</summary>
        Public ReadOnly Property strSaveFormatNotSupportedExceptionExpectedFormatsMessage() As String
            Get
                Return ResourceManager.GetString("strSaveFormatNotSupportedExceptionExpectedFormatsMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to File format &apos;{0}&apos; not supported for saving..
        '''</summary>
        Public ReadOnly Property strSaveFormatNotSupportedExceptionMessage() As String
            Get
                Return ResourceManager.GetString("strSaveFormatNotSupportedExceptionMessage", resourceCulture)
            End Get
        End Property

        '''<summary>
        '''  Looks up a localized string similar to Unsupported mime type &apos;{0}&apos; for file format &apos;{1}&apos;..
        '''</summary>
        Public ReadOnly Property strSaveFormatNotSupportedExceptionMimeTypeMessage() As String
            Get
                Return ResourceManager.GetString("strSaveFormatNotSupportedExceptionMimeTypeMessage", resourceCulture)
            End Get
        End Property
    End Module
End Namespace
