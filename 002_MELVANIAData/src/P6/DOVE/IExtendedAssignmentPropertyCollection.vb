' Factory and contract for a notifying set of extra assignment properties. It holds an extended
' description, a mining result and a cancellation token source for an update, plus a Reset
' operation.
Imports System.Threading
Imports MELVANIA.Data.Mining

Namespace P6.DOVE
  Public Interface IExtendedAssignmentPropertyCollectionFactory
    Function Create() As IExtendedAssignmentPropertyCollection
  End Interface

  Public Interface IExtendedAssignmentPropertyCollection
    Inherits Global.System.ComponentModel.INotifyPropertyChanged

#Region "Properties"
    Property ExtendedDescription As String
    Property MiningResult As IMiningResult
    Property UpdateCancellationTokenSource As CancellationTokenSource
#End Region

#Region "Methods"
    Sub Reset()
#End Region

  End Interface
End Namespace
