' Holds the two optional callbacks a property setter runs around a change: one that receives the
' incoming value before it is stored, and one with no arguments that runs afterwards. Either may
' stay Nothing.
Namespace Mvvm

  Public Class SetPropertyOptions(Of TValue)
    Implements ISetPropertyOptions(Of TValue)

    Public Sub New()
    End Sub

    Public Sub New(afterPropertyChangedCallback As Action)
      Me.AfterPropertyChangedCallback = afterPropertyChangedCallback
    End Sub

    Public Sub New(beforePropertyChangedCallback As Action(Of TValue), afterPropertyChangedCallback As Action)
      ' Chains to the single-callback constructor so the after callback is stored first.
      Me.New(afterPropertyChangedCallback)
      Me.BeforePropertyChangedCallback = beforePropertyChangedCallback
    End Sub


#Region "ISetPropertyOptions<TValue>"

    Public Property BeforePropertyChangedCallback As Action(Of TValue) Implements ISetPropertyOptions(Of TValue).BeforePropertyChangedCallback

    Public Property AfterPropertyChangedCallback As Action Implements ISetPropertyOptions(Of TValue).AfterPropertyChangedCallback

#End Region

  End Class

End Namespace
