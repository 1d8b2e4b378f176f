' Checks strings against MaxLength limits declared on a type's properties and shortens values that
' are too long. The type constructor reflects over the properties once and stores each
' MaxLengthAttribute by property name. TryVerifyValue looks the name up; when the value is too
' long, it truncates it, logs the original and the shortened text at Info level and returns True.
' A True result therefore means the value was shortened, not that it passed.
Imports MELVANIA.Core
Imports MELVANIA.Diagnostics.Logging
Imports System.ComponentModel.DataAnnotations

Namespace Verification
  Public Class LengthVerifier
#Region "Fields"
    Private _ItemsSource As IDictionary(Of String, MaxLengthAttribute)
#End Region

#Region "Ctor"
    Public Sub New()
      _ItemsSource = New Dictionary(Of String, MaxLengthAttribute)
    End Sub

    Public Sub New(ByVal type As Type)
      Me.New()

      ' GetProperties without binding flags returns the public instance and static properties.
      Dim propertyInfoEnumerable = type.GetProperties()

      For Each propertyInfo In propertyInfoEnumerable
        Dim maxLengthAttribute As MaxLengthAttribute = Nothing
        If Core.Attribute.TryGetAttribute(propertyInfo, maxLengthAttribute) Then
          ItemsSource.Add(propertyInfo.Name, maxLengthAttribute)
        End If
      Next
    End Sub
#End Region

#Region "Properties"
    Public ReadOnly Property ItemsSource As IDictionary(Of String, MaxLengthAttribute)
      Get
        Return _ItemsSource
      End Get
    End Property

    <Obsolete("2022-08-18 jdo: Use ItemsSource instead!")>
    Public ReadOnly Property MaxLengthDictionary As IReadOnlyDictionary(Of String, MaxLengthAttribute)
      Get
        Return ItemsSource
      End Get
    End Property
#End Region

#Region "Methods"
    Public Function TryVerifyValue(ByVal value As String, ByVal propertyName As String, ByRef verifiedValue As String) As Boolean
      Dim maxLengthAttribute As MaxLengthAttribute = Nothing

      ' Names without a MaxLength attribute, empty or Nothing values, a negative Length (the
      ' attribute's no-limit setting) and values within the limit all return False and leave
      ' verifiedValue untouched.
      If Not (ItemsSource.TryGetValue(propertyName, maxLengthAttribute)) Then
        Return False
      Else
        Dim length = maxLengthAttribute.Length

        If String.IsNullOrEmpty(value) OrElse length < 0 OrElse value.Length <= length Then
          Return False
        Else
          ' Example: with MaxLength(4000) and a 4500-character value, the first 4000 characters
          ' are kept and True is returned.
          Dim shortenedValue = value.Substring(0, length)
          Dim message = maxLengthAttribute.FormatErrorMessage(propertyName)
          Dim extendedMessage = $"The {propertyName} is shortened to '{shortenedValue}'{Environment.NewLine}The original {propertyName} value: '{value}'{Environment.NewLine}The original {propertyName} value length: {value.Length}"
          ' The ?. operator skips logging when Confirm returns Nothing.
          Logger.GetOrCreateLogger.Confirm(LogLevel.Info)?.Log(message, extendedMessage)
          verifiedValue = shortenedValue
          Return True
        End If
      End If
    End Function
#End Region
  End Class
End Namespace
