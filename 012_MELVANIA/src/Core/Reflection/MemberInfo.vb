' Reads static field and property values of a type through reflection and converts them to the
' requested result type. It returns the given default when the member is absent, holds Nothing, or
' reading or converting fails. The NonPublic variants pass the shared non-public static flags.
Option Strict On
Option Explicit On

Imports MELVANIA.Diagnostics.Logging
Imports System.Reflection

Imports System

Namespace Core.Reflection
Public Class MemberInfo
   ''' <summary>
   ''' Public and not read-only, so any caller can change these flags, which changes both NonPublic
   ''' helpers.
   ''' </summary>
   Public Shared NonPublicStatic As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Static

   Public Shared Function GetFieldValue(Of T, RT)(ByVal name As String, ByVal bindingFlags As BindingFlags, ByVal defaultValue As RT) As RT
      Try
         Dim fi As FieldInfo = GetType(T).GetField(name, bindingFlags)
         If fi Is Nothing Then
            Return defaultValue
         End If

         ' GetValue with Nothing as target works only for static fields; an instance field matched
         ' by the flags throws, and the Catch returns the default.
         Dim fieldValue As Object = fi.GetValue(Nothing)
         If fieldValue Is Nothing Then
            Return defaultValue
         Else
            ' CTypeDynamic converts by the value's run-time type; a failed conversion throws and
            ' ends in the default.
            Return CTypeDynamic(Of RT)(fieldValue)
         End If
      Catch ex As Exception
         Logger.Log(ex, LogLevel.Warning, Nothing)
      End Try
      Return defaultValue
   End Function

   Public Shared Function GetNonPublicStaticFieldValue(Of T, RT)(ByVal name As String, ByVal defaultValue As RT) As RT
      Return GetFieldValue(Of T, RT)(name, NonPublicStatic, defaultValue)
   End Function

   Public Shared Function GetPropertyValue(Of T, RT)(ByVal name As String, ByVal bindingFlags As BindingFlags, ByVal defaultValue As RT) As RT
      Try
         Dim pi As PropertyInfo = GetType(T).GetProperty(name, bindingFlags)
         If pi Is Nothing Then
            Return defaultValue
         End If

         Dim propertyValue As Object = pi.GetValue(Nothing)
         If propertyValue Is Nothing Then
            Return defaultValue
         Else
            Return CTypeDynamic(Of RT)(propertyValue)
         End If
      Catch ex As Exception
         Logger.Log(ex, LogLevel.Warning, Nothing)
      End Try
      Return defaultValue
   End Function

   Public Shared Function GetNonPublicStaticPropertyValue(Of T, RT)(ByVal name As String, ByVal defaultValue As RT) As RT
      Return GetPropertyValue(Of T, RT)(name, NonPublicStatic, defaultValue)
   End Function
End Class
End Namespace
