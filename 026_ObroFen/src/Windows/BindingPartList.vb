' Resolves a WPF binding's property path into BindingPart entries, one per segment. It walks from
' the binding expression's DataItem and records at each step the object reached, the segment text
' and the property or indexer found there. Lists come only from GetBindingParts, because both
' constructors are Private. Once a segment cannot be resolved, the walk carries Nothing forward,
' so later parts have no object and no property.
Imports System.ComponentModel
Imports System.Reflection
Imports System.Windows

Namespace Windows
  Public Class BindingPartList
    Implements IList(Of BindingPart)

    Dim _list As New BindingPart.BindingPartList

    Private Sub New()
    End Sub

    Private Sub New(parts As BindingPart())
      _list.AddRange(parts)
    End Sub

    ''' <summary>
    ''' Returns an empty list when dp on target has no binding expression. Level 1 resolves only
    ''' this binding and 2 adds the one behind it; 0 or less is passed on unchanged, so bindings are
    ''' followed until none is found.
    ''' </summary>
    Public Shared Function GetBindingParts(target As DependencyObject, dp As DependencyProperty, Optional level As Integer = 1) As BindingPartList
      Dim bindingExpression As System.Windows.Data.BindingExpression = System.Windows.Data.BindingOperations.GetBindingExpression(target, dp)
      If bindingExpression IsNot Nothing Then
        Dim theName As String = If(bindingExpression.ParentBinding.Path Is Nothing, "", bindingExpression.ParentBinding.Path.Path)
        ' The first character stays out of the Replace so a leading bracket yields no empty
        ' segment: Items[2].Name splits into Items, [2] and Name, and [0].Name into [0] and Name.
        ' An empty or "." path gives one empty segment, and the If keeps Substring(0, 1) off an
        ' empty string.
        Dim parts As String() = If(theName = "." OrElse theName = "", "", theName.Substring(0, 1) & theName.Substring(1).Replace("[", ".[")).Split("."c)
        Dim theParts(parts.Length - 1) As BindingPart
        Dim currentObject As Object = bindingExpression.DataItem
        For index As Integer = 0 To parts.Length - 1
          If currentObject Is Nothing Then
            theParts(index) = New BindingPart(Nothing, parts(index), Nothing)
          ElseIf parts(index).StartsWith("[") AndAlso parts(index).EndsWith("]") Then
            'Computed Index Property
            Dim hackedIndexValue = parts(index).Substring(1, parts(index).Length - 2)
            Dim hackedIndexType As Integer = Integer.MaxValue
            ' Candidates are public instance properties with exactly one index parameter, ordered
            ' by fit to the bracket text. Numeric types rank 0 if the text is numeric, Boolean 1
            ' if it parses, String 2, and others last but still kept. For [2] over Item(Integer)
            ' and Item(String) the Integer indexer wins; for [Name] the String one does.
            Dim pis = currentObject.GetType.GetProperties(BindingFlags.Instance Or BindingFlags.Public).Select(Function(pi) New With {.pi = pi, .params = pi.GetIndexParameters}) _
                                                                         .Where(Function(e) e.params IsNot Nothing AndAlso e.params.Length = 1) _
                                                                         .Select(Function(e) e.pi) _
                                                                         .OrderBy(Function(accept)
                                                                                    Select Case accept.GetIndexParameters(0).ParameterType
                                                                                      Case GetType(Integer), GetType(Long), GetType(Short), GetType(UInteger), GetType(ULong), GetType(UShort), GetType(Double), GetType(Short), GetType(Decimal)
                                                                                        If IsNumeric(hackedIndexValue) Then Return 0 Else Return Integer.MaxValue
                                                                                      Case GetType(Boolean)
                                                                                        Dim result As Boolean
                                                                                        If Boolean.TryParse(hackedIndexValue, result) Then Return 1 Else Return Integer.MaxValue
                                                                                      Case GetType(String)
                                                                                        Return 2
                                                                                      Case Else
                                                                                        Return Integer.MaxValue
                                                                                    End Select

                                                                                  End Function) _
                                                                         .ToArray

            If pis.Length > 0 Then
              theParts(index) = New BindingPart(currentObject, parts(index), pis(0))
              Dim indexArgument As Object = Nothing
              Try
                indexArgument = Convert.ChangeType(hackedIndexValue, pis(0).GetIndexParameters()(0).ParameterType)
              Catch ex As Exception
                ' The text cannot be converted to the indexer's type, so the walk ends here.
              End Try
              ' An exception thrown by the indexer's getter itself, such as for an index the
              ' object does not hold, is not caught here.
              currentObject = If(indexArgument Is Nothing, Nothing, pis(0).GetValue(currentObject, {indexArgument}))
            Else
              theParts(index) = New BindingPart(currentObject, parts(index), Nothing)
              currentObject = Nothing
            End If
          ElseIf parts(index).StartsWith("(") AndAlso parts(index).EndsWith(")") Then
            'Walk the path
            Try
              ' A segment such as (0) indexes the binding's PathParameters; text that is not a
              ' number, or an index outside PathParameters, is caught below and ends the walk.
              Dim pathIndex As Integer = parts(index).Substring(1, parts(index).Length - 2)
              theParts(index) = New BindingPart(currentObject, parts(index), bindingExpression.ParentBinding.Path.PathParameters(pathIndex))
              ' The value is read only when the part exposes a DependencyProperty and the current
              ' object is a DependencyObject; otherwise the walk stops.
              currentObject = If(theParts(index).DependencyProperty Is Nothing OrElse Not (TypeOf currentObject Is DependencyObject), Nothing, CType(currentObject, DependencyObject).GetValue(theParts(index).DependencyProperty))
            Catch ex As Exception
              theParts(index) = New BindingPart(currentObject, parts(index), Nothing)
              currentObject = Nothing
            End Try
          Else
            ' Find is called with ignoreCase True, so a segment name matches a property that
            ' differs only in case.
            Dim pi As System.ComponentModel.PropertyDescriptor = System.ComponentModel.TypeDescriptor.GetProperties(currentObject).Find(parts(index), True)
            If pi Is Nothing Then
              theParts(index) = New BindingPart(currentObject, parts(index), Nothing)
              currentObject = Nothing
            Else
              Try
                ' A property backed by a dependency property is recorded as its
                ' DependencyPropertyDescriptor. Any other property, or any case where FromProperty
                ' throws, is recorded as the plain PropertyDescriptor, and the value is read
                ' through pi either way.
                Dim dpd As DependencyPropertyDescriptor = DependencyPropertyDescriptor.FromProperty(pi)
                theParts(index) = New BindingPart(currentObject, parts(index), If(dpd Is Nothing, pi, dpd))
              Catch ex As Exception
                theParts(index) = New BindingPart(currentObject, parts(index), pi)
              End Try

              currentObject = pi.GetValue(currentObject)
            End If
          End If
        Next

        ' The binding behind the first part's dependency property is resolved first and this
        ' binding's parts are appended, so the list runs from the outermost source to target;
        ' theParts is never empty since Split returns at least one segment.
        If level <> 1 AndAlso TypeOf theParts(0).DataItem Is DependencyObject AndAlso theParts(0).DependencyProperty IsNot Nothing Then
          Dim theBaseParts = GetBindingParts(theParts(0).DataItem, theParts(0).DependencyProperty, If(level > 1, level - 1, level))
          theBaseParts._list.AddRange(theParts)
          Return theBaseParts
        End If

        Return New BindingPartList(theParts)
      End If
      Return New BindingPartList
    End Function

#Region "Implementation of IList(Of BindingPart)"

    ''' <summary>
    ''' Add, Clear, Insert, RemoveAt and the Item setter do nothing and Remove returns False,
    ''' matching IsReadOnly True, so the contents stay as GetBindingParts built them.
    ''' </summary>
    Public Sub Add(item As BindingPart) Implements ICollection(Of BindingPart).Add

    End Sub

    Public Sub Clear() Implements ICollection(Of BindingPart).Clear

    End Sub

    Public Function Contains(item As BindingPart) As Boolean Implements ICollection(Of BindingPart).Contains
      Return _list.Contains(item)
    End Function

    Public Sub CopyTo(array() As BindingPart, arrayIndex As Integer) Implements ICollection(Of BindingPart).CopyTo
      _list.CopyTo(array, arrayIndex)
    End Sub

    Public ReadOnly Property Count() As Integer Implements ICollection(Of BindingPart).Count
      Get
        Return _list.Count
      End Get
    End Property

    Public ReadOnly Property IsReadOnly() As Boolean Implements ICollection(Of BindingPart).IsReadOnly
      Get
        Return True
      End Get
    End Property

    Public Function Remove(item As BindingPart) As Boolean Implements ICollection(Of BindingPart).Remove
      Return False
    End Function

    Public Function GetEnumerator() As IEnumerator(Of BindingPart) Implements IEnumerable(Of BindingPart).GetEnumerator
      Return _list.GetEnumerator
    End Function

    Public Function IndexOf(item As BindingPart) As Integer Implements IList(Of BindingPart).IndexOf
      Return _list.IndexOf(item)
    End Function

    Public Sub Insert(index As Integer, item As BindingPart) Implements IList(Of BindingPart).Insert

    End Sub

    Public Property Item(index As Integer) As BindingPart Implements IList(Of BindingPart).Item
      Get
        Return _list.Item(index)
      End Get
      Set(value As BindingPart)

      End Set
    End Property

    Public Sub RemoveAt(index As Integer) Implements IList(Of BindingPart).RemoveAt

    End Sub

    Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
      Return _list.GetEnumerator
    End Function

#End Region

  End Class

End Namespace
