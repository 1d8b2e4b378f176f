' Keeps the event holders of a ReflectedProperty and subscribes the owner to each event when a
' holder is added or inserted. It unsubscribes the owner when a holder is removed or the list is
' cleared. The handler is chosen from the event's delegate signature: only (sender,
' EventArgs-derived) delegates are accepted. INotifyPropertyChanged.PropertyChanged binds to one
' private method of the owner, and every other accepted event binds to another. A holder whose
' event doesn't fit is silently left out of the list.
Imports System.Reflection
Imports Lib04.ComponentModel
Imports System.ComponentModel

Namespace Common

#Region " class ReflectedProperty "

   Partial Public Class ReflectedProperty
      Implements Lib04.Interfaces.IPropertyTypeProvider

      Private Class EventInfoList
         Inherits Lib04.Collections.Generic.List(Of EventInfoHolder)

         ''' <summary>
         ''' Target object of every delegate created for the holders.
         ''' </summary>
         Private ReadOnly _owner As ReflectedProperty

         Public Sub New(ByVal owner As ReflectedProperty)
            _owner = owner
         End Sub

         Protected Overrides Sub AddCore(ByVal item As EventInfoHolder)
            Dim method = GetMethod(item)
            ' The item is stored only after its handler is attached; when GetMethod returns
            ' Nothing, nothing is subscribed or added.
            If method IsNot Nothing Then item.AddHandler(System.Delegate.CreateDelegate(item.EventInfo.EventHandlerType, _owner, method)) : MyBase.AddCore(item)
         End Sub

         Public Overrides Sub Clear()
            ' Handlers are detached before the base clear so no holder leaves the list still
            ' subscribed.
            For Each holder In Me
               holder.RemoveHandler()
            Next
            MyBase.Clear()
         End Sub

         Protected Overrides Sub InsertCore(ByVal index As Integer, ByVal item As EventInfoHolder)
            Dim method = GetMethod(item)
            If method IsNot Nothing Then item.AddHandler(System.Delegate.CreateDelegate(item.EventInfo.EventHandlerType, _owner, method)) : MyBase.InsertCore(index, item)
         End Sub

         Protected Overrides Sub RemoveAtCore(ByVal index As Integer)
            ' The holder is read before removal, because afterwards the index no longer refers to
            ' it.
            Me.Item(index).RemoveHandler()
            MyBase.RemoveAtCore(index)
         End Sub

         Private Function GetMethod(ByVal item As EventInfoHolder) As MethodInfo
            ' Static locals keep these reflection lookups between calls; IgnoreCase matches the
            ' method names in any casing.
            Static sINotifyPropertyChanged As MethodInfo = GetType(ReflectedProperty).GetMethod("INotifyPropertyChanged", BindingFlags.Instance Or
               BindingFlags.NonPublic Or BindingFlags.InvokeMethod Or BindingFlags.IgnoreCase)
            Static iNotifyPropertyChanged_PropertyChanged As EventInfo = GetType(INotifyPropertyChanged).GetEvent("PropertyChanged")
            Static reflectedPropertyChanged As MethodInfo = GetType(ReflectedProperty).GetMethod("_reflectedPropertyChanged", BindingFlags.Instance Or
               BindingFlags.NonPublic Or BindingFlags.InvokeMethod Or BindingFlags.IgnoreCase)
            Dim paraMethod = item.EventInfo.EventHandlerType.GetMethod("Invoke")
            Dim parameters As ParameterInfo() = Nothing
            If paraMethod IsNot Nothing Then parameters = paraMethod.GetParameters()
            ' For example, EventHandler(sender As Object, e As EventArgs) passes, while a
            ' one-parameter delegate such as Action(Of Integer) returns Nothing.
            If parameters IsNot Nothing AndAlso parameters.Length = 2 AndAlso GetType(System.EventArgs).IsAssignableFrom(parameters(1).ParameterType) Then
               ' This is a reference comparison against the EventInfo taken from the interface
               ' itself.
               Return If(item.EventInfo Is iNotifyPropertyChanged_PropertyChanged, sINotifyPropertyChanged, reflectedPropertyChanged)
            Else
               Return Nothing
            End If
         End Function
      End Class
   End Class

#End Region

End Namespace
