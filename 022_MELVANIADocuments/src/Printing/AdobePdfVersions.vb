' Maps each supported Acrobat Distiller release to its version enum value, its registry key name
' and a new settings object, so callers can work through the abstract base without branching on
' version. Each subclass supplies the three version-specific members, and the base class combines
' the registry name into the path of the Distiller output-folder value.
Namespace Printing

''' <summary>
''' Adobe implementation
''' </summary>
Public MustInherit Class AdobePdfVersion

    ''' <summary>
    ''' Version of adobe
    ''' </summary>
    Public MustOverride ReadOnly Property Version As AdobeVersion

    ''' <summary>
    ''' Pdf settings
    ''' </summary>
    Friend MustOverride Function GetSettings() As AdobePdfSettings

    ''' <summary>
    ''' Key name implementation by version
    ''' </summary>
    Friend MustOverride ReadOnly Property DistillerRegistryName As String

    ''' <summary>
    ''' Return a Pdf-output path from registry
    ''' </summary>
    ''' <returns>Name of key</returns>
    Friend Function DistillerPDFOutputPath() As String
        ' A version reporting NotSupported has no Distiller key to point at, so the caller gets a
        ' NotSupportedException instead of a path.
        If Version = AdobeVersion.NotSupported Then Throw New NotSupportedException("Unable to find a valid adobe installation.")
        ' For example, AdobePdfVersion10 yields Software\Adobe\Acrobat
        ' Distiller\10.0\AdobePDFOutputFolder.
        Return $"Software\Adobe\Acrobat Distiller\{DistillerRegistryName}\AdobePDFOutputFolder"
    End Function

End Class

Public Class AdobePdfVersion9
    Inherits AdobePdfVersion

    ''' <summary>
    ''' A Friend constructor means instances can only be created inside this assembly.
    ''' </summary>
    Friend Sub New()
    End Sub

    Public Overrides ReadOnly Property Version As AdobeVersion
        Get
            Return AdobeVersion.Version9
        End Get
    End Property

    Friend Overrides ReadOnly Property DistillerRegistryName As String
        Get
            Return "9.0"
        End Get
    End Property

    Friend Overrides Function GetSettings() As AdobePdfSettings
        ' Each call returns a new settings instance, and nothing is cached.
        Return New AdobePdfSettings9
    End Function

End Class

''' <summary>
''' Derives from the version 9 class but overrides all three version-specific members, so only
''' DistillerPDFOutputPath comes through unchanged.
''' </summary>
Public Class AdobePdfVersion10
    Inherits AdobePdfVersion9

    Friend Sub New()
    End Sub

    Public Overrides ReadOnly Property Version As AdobeVersion
        Get
            Return AdobeVersion.Version10
        End Get
    End Property

    Friend Overrides ReadOnly Property DistillerRegistryName As String
        Get
            Return "10.0"
        End Get
    End Property

    Friend Overrides Function GetSettings() As AdobePdfSettings
        Return New AdobePdfSettings10
    End Function

End Class

Public Class AdobePdfVersion2017
    Inherits AdobePdfVersion

    Friend Sub New()
    End Sub

    Public Overrides ReadOnly Property Version As AdobeVersion
        Get
            Return AdobeVersion.Version2017
        End Get
    End Property

    Friend Overrides ReadOnly Property DistillerRegistryName As String
        Get
            Return "2017"
        End Get
    End Property

    Friend Overrides Function GetSettings() As AdobePdfSettings
        Return New AdobePdfSettings2017
    End Function

End Class

End Namespace
