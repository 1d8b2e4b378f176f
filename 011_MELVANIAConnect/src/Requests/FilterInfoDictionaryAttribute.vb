' Adds a key name and a primary flag to the filter attribute. The two- and three-argument forms
' leave IsPrimary False. The two-argument form also reuses the filter name as the description, and
' the three-argument form passes on to the four-argument one.
Namespace Requests

  <AttributeUsage(AttributeTargets.Method Or AttributeTargets.Property)>
  Public Class FilterInfoDictionaryAttribute
    Inherits FilterInfoBaseAttribute

    Private _KeyName As String
    Private _IsPrimary As Boolean

    Public Sub New(ByVal filterName As String, ByVal keyName As String)
      MyBase.New(filterName)
      ' The key name is not validated, unlike the filter name checked in the base constructor.
      _KeyName = keyName
    End Sub

    Public Sub New(ByVal filterName As String, ByVal filterDescription As String, ByVal keyName As String)
      Me.New(filterName, filterDescription, keyName, False)
    End Sub

    Public Sub New(ByVal filterName As String, ByVal filterDescription As String, ByVal keyName As String, ByVal isPrimary As Boolean)
      MyBase.New(filterName, filterDescription)
      _KeyName = keyName
      _IsPrimary = isPrimary
    End Sub

    Public ReadOnly Property KeyName As String
      Get
        Return _KeyName
      End Get
    End Property

    Public ReadOnly Property IsPrimary As Boolean
      Get
        Return _IsPrimary
      End Get
    End Property

  End Class

End Namespace
