Imports System.ComponentModel
Imports Lib04.Common.Delegates.Delegates
Imports Lib04.Interfaces

Namespace Collections.Generic

Partial Public Class List(Of T)

   ''' <summary>
   ''' The storage behind the list.
   ''' </summary>
   Protected _list As System.Collections.Generic.List(Of T)

   Partial Public Class ListProxy(Of TListInstance)

      ''' <summary>
      ''' Creates the list the proxy wraps; it receives the proxy under construction.
      ''' </summary>
      Public Delegate Function CreateListInstanceMethod(ByVal proxy As ListProxy(Of TListInstance)) As List(Of T)

   End Class

End Class

''' <summary>
''' List change data carrying the item and the Handled / level logic of Common.EventArgs.
''' </summary>
Public Class ListChangedEventArgs(Of T)
   Inherits System.ComponentModel.ListChangedEventArgs
   Implements IEventArgs

   Private _item As T
   Private _supportHandled As Boolean
   Private _supportRecurrences As Boolean
   Private _currentLevel As Integer
   Private _nextLevel As Integer
   Private _handled As Boolean

   Public Sub New(ByVal listChangedType As ListChangedType, ByVal supportHandled As Boolean, ByVal supportRecurrences As Boolean)
      MyBase.New(listChangedType, -1)
      _supportHandled = supportHandled
      _supportRecurrences = supportRecurrences
   End Sub

   Public Sub New(ByVal listChangedType As ListChangedType, ByVal index As Integer, ByVal item As T, ByVal supportHandled As Boolean, ByVal supportRecurrences As Boolean)
      MyBase.New(listChangedType, index)
      _item = item
      _supportHandled = supportHandled
      _supportRecurrences = supportRecurrences
   End Sub

   Public Sub New(ByVal listChangedType As ListChangedType, ByVal newIndex As Integer, ByVal oldIndex As Integer, ByVal item As T, ByVal supportHandled As Boolean, ByVal supportRecurrences As Boolean)
      MyBase.New(listChangedType, newIndex, oldIndex)
      _item = item
      _supportHandled = supportHandled
      _supportRecurrences = supportRecurrences
   End Sub

   Public ReadOnly Property Item As T
      Get
         Return _item
      End Get
   End Property

   Public ReadOnly Property SupportHandled As Boolean Implements IEventArgs.SupportHandled
      Get
         Return _supportHandled
      End Get
   End Property
   Protected Friend Sub SetSupportHandled(ByVal value As Boolean)
      _supportHandled = value
   End Sub

   Public ReadOnly Property SupportRecurrences As Boolean Implements IEventArgs.SupportRecurrences
      Get
         Return _supportRecurrences
      End Get
   End Property

   Public ReadOnly Property CurrentLevel As Integer Implements IEventArgs.CurrentLevel
      Get
         Return _currentLevel
      End Get
   End Property

   Public Property Handled As Boolean Implements IEventArgs.Handled
      Get
         Return _handled
      End Get
      Set(ByVal value As Boolean)
         _handled = _supportHandled AndAlso (_handled Or value)
      End Set
   End Property

   Public WriteOnly Property NextLevel As Integer Implements IEventArgs.NextLevel
      Set(ByVal value As Integer)
         If value > _currentLevel AndAlso value < _nextLevel Then _nextLevel = value
      End Set
   End Property

   Protected Friend Sub [RaiseEvent](ByVal ParamArray methods() As OnRaiseMethod)
      _currentLevel = 0
      _handled = False
      Do
         _nextLevel = Integer.MaxValue
         For Each method As OnRaiseMethod In methods
            method(Me)
         Next
         _currentLevel = _nextLevel
      Loop While _supportRecurrences AndAlso Not _handled AndAlso _nextLevel <> Integer.MaxValue
   End Sub

End Class

End Namespace
