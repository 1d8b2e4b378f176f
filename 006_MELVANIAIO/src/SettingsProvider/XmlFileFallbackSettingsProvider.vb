Imports System
Imports System.IO
Imports System.Xml.Serialization
Imports MELVANIA.Core

Namespace SettingsProvider

  Public MustInherit Class XmlFileFallbackSettingsProvider(Of TSettings As {Class, New})
    Inherits XmlFileSettingsProvider(Of TSettings)

#Region "Properties"

    ''' <summary>
    ''' Gets the path to the fallback settings file.
    ''' </summary>
    <XmlIgnore()> _
    Public MustOverride ReadOnly Property FallbackFilePath As String

#End Region

#Region "Methods"

    ''' <summary>
    ''' Determines whether the sources is available and settings can be loaded from it.
    ''' </summary>
    Public Overrides Function CanLoad() As Boolean
      ' Loadable when either the primary or the fallback file exists.
      Return MyBase.CanLoad() OrElse System.IO.File.Exists(FallbackFilePath)
    End Function

    ''' <summary>
    ''' Loads the fallback settings when the primary source is not accessible.
    ''' </summary>
    Protected Overrides Function LoadFromStorage() As TSettings
      ' The primary file wins whenever it exists, even if it cannot be read. The fallback file is
      ' used only when the primary is missing. Nothing comes back when neither exists.
      If System.IO.File.Exists(Path) Then
        Return MyBase.LoadFromStorage()
      ElseIf System.IO.File.Exists(FallbackFilePath) Then
        Return Me.LoadFromStorage(Of TSettings)(FallbackFilePath)
      End If

      Return Nothing
    End Function

#End Region

  End Class

End Namespace
