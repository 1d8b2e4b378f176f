Imports System.Collections.ObjectModel
Imports System.Collections.Generic
Imports MELVANIA.Collections
Imports System.Linq

Namespace Mining

    <System.Data.Linq.Mapping.Table(Name:="LISTING")>
    Public Class MiningResultCollection
        Inherits ReadOnlyCollection(Of IMiningResult)

#Region " Empty "

        ''' <summary>
        ''' A shared empty instance; since the collection is read-only, it can be reused everywhere.
        ''' </summary>
        Public Shared ReadOnly Empty As MiningResultCollection

        Shared Sub New()
            Empty = New MiningResultCollection(Enumerable.Empty(Of IMiningResult))
        End Sub

#End Region

#Region " Constructors "

        ''' <summary>
        ''' Initializes a new instance of the <see cref="MELVANIA.Data.Mining.MiningResultCollection" /> class.
        ''' </summary>
        ''' <param name="list">A <see cref="T:System.Collections.Generic.IEnumerable`1" /> to wrap.</param>
        ''' <exception cref="T:System.ArgumentNullException">list is null.</exception>
        Public Sub New(list As IEnumerable(Of IMiningResult))
            ' ToList takes a snapshot, so later changes to the source sequence do not show in the
            ' collection; a Nothing list throws.
            MyBase.New(list.ToList)
        End Sub

#End Region

    End Class

End Namespace
