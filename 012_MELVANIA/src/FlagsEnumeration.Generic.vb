' Adds bit-flag logic to class enumerations. Items are tested by bitwise AND of their Ids.
' GetFlags lists every declared item of T whose bits are set in this item. CreateCombinedItem
' builds an unnamed instance for an arbitrary Id mix and marks it as combined.
Imports Microsoft.VisualBasic

''' <summary>
''' Creates a public enumation-class as immutable alternative to c# enumerations, including safty methods to clean up strings to typesafty
''' </summary>
Public Class FlagsEnumeration(Of TId As {IConvertible, IComparable(Of TId), IEquatable(Of TId)})
  Inherits Enumeration(Of TId)

#Region " Properties "

  Private _IsCombined As Boolean
  Protected ReadOnly Property IsCombined As Boolean
    Get
      Return _IsCombined
    End Get
  End Property

#End Region

  Protected Sub New(id As TId, name As String)
    MyBase.New(id, name)
  End Sub

#Region " Equals "

#End Region

#Region " HasFlag "

  Public Shared Function CreateCombinedItem(Of T As FlagsEnumeration(Of TId))(combinedId As TId) As T
    ' Builds T from its (Id, Name) constructor with the fixed name "CombinedItem".
    Dim combinedItem = Core.Activator.CreateInstance(Of T, TId, String)(combinedId, "CombinedItem")
    combinedItem._IsCombined = True
    Return combinedItem
  End Function

  ''' <summary>
  ''' True when every bit of item's Id is set in this Id. For example, 5 And 4 = 4 gives True, and 5
  ''' And 2 = 0 gives False. An item with Id 0 always matches. Only Integer, Long, UInteger and
  ''' ULong Ids are supported; other types throw NotSupportedException.
  ''' </summary>
  Public Function HasFlag(item As FlagsEnumeration(Of TId)) As Boolean
    Dim idType = GetType(TId)

    If idType Is GetType(Integer) Then
      Dim itemId = Convert.ToInt32(item.Id)
      Return (Convert.ToInt32(Me.Id) And itemId) = itemId
    ElseIf idType Is GetType(Long) Then
      Dim itemId = Convert.ToInt64(item.Id)
      Return (Convert.ToInt64(Me.Id) And itemId) = itemId
    ElseIf idType Is GetType(UInteger) Then
      Dim itemId = Convert.ToUInt32(item.Id)
      Return (Convert.ToUInt32(Me.Id) And itemId) = itemId
    ElseIf idType Is GetType(ULong) Then
      Dim itemId = Convert.ToUInt64(item.Id)
      Return (Convert.ToUInt64(Me.Id) And itemId) = itemId
    Else
      Throw New NotSupportedException()
    End If
  End Function

  Public Function GetFlags(Of T As FlagsEnumeration(Of TId))() As IEnumerable(Of T)
    Dim result = New List(Of T)
    ' Candidates come from the public static fields of T, so combined items are listed only if
    ' they are declared there.
    For Each item In Enumeration.GetAll(Of T)()
      If Me.HasFlag(item) Then result.Add(item)
    Next item
    Return result
  End Function

#End Region

#Region " IConvertible "

#End Region

End Class
