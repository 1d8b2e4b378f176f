' Exposes a row's per-column constraint flags and error texts as property containers keyed by
' property name. Neither class stores values: each reads, writes and resets through the wrapped
' ModelRowBase, so changes show on the row at once. The base container is built from the row's
' ObjectIdentifier and a descriptor collection supplied by the caller.
Imports ObroFen.Common.Generic
Imports ObroFen.Data.ComponentModel
Imports PatConstants

Namespace Data.Collections

  Public Class ColumnConstraintsCollection
    Inherits ExtendablePropertyContainer(Of enumConstraints)

    Private _row As ModelRowBase

    Public Sub New(row As ModelRowBase, pdc As ColumnConstraintsDescriptorCollection)
      MyBase.New(row.ObjectIdentifier, pdc)
      _row = row
    End Sub

    Public Overrides Sub SetValue(propertyName As String, value As enumConstraints)
      _row.SetConstraintsCore(propertyName, value)
    End Sub

    Public Overrides Function GetValue(propertyName As String) As enumConstraints
      Return _row.ColumnConstraints(propertyName)
    End Function

    Public Overrides Sub ResetValue(propertyName As String)
      ' Nothing here becomes the default value of enumConstraints, its zero member.
      _row.SetConstraintsCore(propertyName, Nothing)
    End Sub

  End Class

  Public Class ColumnErrorCollection
    Inherits ExtendablePropertyContainer(Of String)

    Private _row As ModelRowBase

    Public Sub New(row As ModelRowBase, pdc As ColumnErrorDescriptorCollection)
      MyBase.New(row.ObjectIdentifier, pdc)
      _row = row
    End Sub

    Public Overrides Sub SetValue(propertyName As String, value As String)
      _row.ColumnError(propertyName) = value
    End Sub

    Public Overrides Function GetValue(propertyName As String) As String
      Return _row.ColumnError(propertyName)
    End Function

    Public Overrides Sub ResetValue(propertyName As String)
      ' A reset stores Nothing as this column's error text.
      _row.ColumnError(propertyName) = Nothing
    End Sub

  End Class

End Namespace
