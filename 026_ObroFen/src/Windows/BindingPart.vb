Imports System.ComponentModel
Imports System.Reflection
Imports System.Windows
Imports ObroFen.Common

Namespace Windows
  ''' <summary>
  ''' Represents a single part of a binding
  ''' </summary>
  Public Class BindingPart
    Public ReadOnly DataItem As Object
    Public ReadOnly DependencyProperty As DependencyProperty
    Public ReadOnly PropertyDescriptor As PropertyDescriptor
    Public ReadOnly PropertyInfo As Reflection.PropertyInfo
    Public ReadOnly PropertyName As String
    ''' <summary>
    ''' Set only by BindingPartList.AddRange. A part never added there keeps the default enum value.
    ''' </summary>
    Private _sourceType As Enums.enumBindingPartSourceType

    ''' <summary>
    ''' Creates a new BindingPart
    ''' </summary>
    Public Sub New(ByVal dataItem As Object, ByVal propertyName As String, ByVal [property] As Object)
      Me.DataItem = dataItem
      Me.PropertyName = propertyName

      ' A DependencyPropertyDescriptor is also a PropertyDescriptor, so in that case both
      ' PropertyDescriptor and DependencyProperty are set.
      If TypeOf [property] Is PropertyDescriptor Then
        Me.PropertyDescriptor = CType([property], PropertyDescriptor)
        If TypeOf [property] Is DependencyPropertyDescriptor Then
          Me.DependencyProperty = CType([property], DependencyPropertyDescriptor).DependencyProperty
        End If
      ElseIf TypeOf [property] Is PropertyInfo Then
        Me.PropertyInfo = CType([property], PropertyInfo)
      ElseIf TypeOf [property] Is DependencyProperty Then
        ' A bare DependencyProperty leaves PropertyDescriptor and PropertyInfo Nothing. Any other
        ' property object leaves all three fields Nothing.
        Me.DependencyProperty = CType([property], DependencyProperty)
      End If
    End Sub

    ''' <summary>
    ''' Retuns the type of source of this binding
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public ReadOnly Property SourceType As Enums.enumBindingPartSourceType
      Get
        Return _sourceType
      End Get
    End Property

    ''' <summary>
    ''' Hidden from IntelliSense.
    ''' </summary>
    <Global.System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)>
    Friend NotInheritable Class BindingPartList
      Inherits List(Of BindingPart)

      ''' <summary>
      ''' Add a range of parts to the list and configure correct sourceTypes
      ''' </summary>
      ''' <param name="parts"></param>
      ''' <remarks></remarks>
      Public Shadows Sub AddRange(ByVal parts As BindingPart())
        ' A Nothing or empty array adds nothing.
        If parts IsNot Nothing AndAlso parts.Length > 0 Then
          '** Setting SourceType of first part
          parts(0)._sourceType = If(Me.Count = 0, Enums.enumBindingPartSourceType.data, Enums.enumBindingPartSourceType.pathWalk)
          For index = 1 To parts.Length - 1
            '** Setting SourceType of following parts
            parts(index)._sourceType = Enums.enumBindingPartSourceType.pathWalk
          Next
          ' The parts are added only after their source types have been set.
          MyBase.AddRange(parts)
        End If
      End Sub

    End Class
  End Class
End Namespace
