' Defines a string column whose default value is a newly generated GUID and whose values are held
' in a GuidStorage.
Imports ObroFen.Data.Generic
Imports ObroFen.Data.Storage
Imports ObroFen.Data.Collections
Imports ObroFen.Data.Indices

Namespace Data
Public Class GuidColumn
  Inherits ModelColumn(Of String)

#Region " Constructors and related "
  Public Sub New(ByVal name As String, ByVal ParamArray filters() As ModelColumnFilter)
    MyBase.New(name, Nothing, filters)
  End Sub
  Public Sub New(ByVal name As String, ByVal displayName As String, ByVal ParamArray filters() As ModelColumnFilter)
    MyBase.New(name, displayName, Nothing, filters)
  End Sub
#End Region

#Region " Copy "
  Public Overrides Function Copy() As ModelColumn
    ' The copy carries the name, display name, filters, key and read-only flags, and extended
    ' properties.
    Dim result As New GuidColumn(Me.Name, Me.DisplayName, Me.Filters.Values) With {.IsPKey = Me.IsPKey, .IsReadOnly = Me.IsReadOnly}
    Me.ExtendedProperties.CopyTo(result.ExtendedProperties)
    Return result
  End Function
#End Region

#Region "DefaultValue"
  ' returns new guid
  Public Overrides ReadOnly Property DefaultValue() As String
    Get
      ' Each read returns a new value; format N gives 32 hexadecimal digits without hyphens.
      Return Guid.NewGuid.ToString("N")
    End Get
  End Property
#End Region

  Protected Overrides Sub InitStorage()
    Me._columnStorage = New StorageManager.GuidStorage(0)
  End Sub

  Protected Friend Overrides Sub UpdateStorage()
    'guid not change to something else
  End Sub

End Class
End Namespace
