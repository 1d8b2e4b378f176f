' Event arguments that carry one Windows Forms Binding; the constructor stores it as the base Data
' and Binding casts it back.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace ComponentModel
Public Class BindingChangedEventArgs : Inherits Common.EventArgs
  Public Sub New(ByVal binding As System.Windows.Forms.Binding)
    MyBase.New(binding, False, False)
  End Sub
  Public ReadOnly Property Binding() As System.Windows.Forms.Binding
    Get
      Return CType(Data, System.Windows.Forms.Binding)
    End Get
  End Property
End Class
End Namespace
