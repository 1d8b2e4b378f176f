' Runs a subclass-defined step for every pairing of a set of items with a list of property names,
' relative to one reference item. The constructor snapshots the items and leaves out any that
' equal the reference item. Synchronize then walks every item against every name under one lock
' and calls the abstract Synchronize(item, propertyName) for each pair. Names come from the
' constructor or from an override of SynchronizationPropertyNames.
Imports MELVANIA.Core.Collections

Public MustInherit Class ExplicitPropertySynchronizer(Of T)
#Region "Fields"
  ''' <summary>
  ''' Per-instance lock held for the whole item-by-name loop; it is protected, so subclasses can
  ''' take the same lock around their own work.
  ''' </summary>
  Protected SynchronizeSyncLock As Object
  Private _SynchronizationItem As T
  Private _Items As IEnumerable(Of T)

  Private _SynchronizationPropertyNames As IEnumerable(Of String)
#End Region

#Region "Ctor"
  Public Sub New(ByVal items As IEnumerable(Of T), ByVal synchronizationItem As T)
    If synchronizationItem Is Nothing Then Throw New ArgumentNullException(NameOf(synchronizationItem))

    ' ToArray builds a new array now, so later changes to the source sequence are not seen; a
    ' Nothing source leaves Items as Nothing.
    _Items = items?.Where(Function(x) Not x.Equals(synchronizationItem)).ToArray
    _SynchronizationItem = synchronizationItem
    SynchronizeSyncLock = New Object
  End Sub

  ''' <summary>
  ''' Same as the first constructor but also fixes the property names; without them, Synchronize()
  ''' has no names unless SynchronizationPropertyNames is overridden.
  ''' </summary>
  Public Sub New(ByVal items As IEnumerable(Of T), ByVal synchronizationItem As T, ByVal synchronizationPropertyNames As IEnumerable(Of String))
    If synchronizationItem Is Nothing Then Throw New ArgumentNullException(NameOf(synchronizationItem))

    _Items = items?.Where(Function(x) Not x.Equals(synchronizationItem)).ToArray
    _SynchronizationItem = synchronizationItem
    _SynchronizationPropertyNames = synchronizationPropertyNames
    SynchronizeSyncLock = New Object
  End Sub
#End Region

#Region "Properties"
  Protected ReadOnly Property SynchronizationItem As T
    Get
      Return _SynchronizationItem
    End Get
  End Property

  Protected ReadOnly Property Items As IEnumerable(Of T)
    Get
      Return _Items
    End Get
  End Property

  Protected Overridable ReadOnly Property SynchronizationPropertyNames As IEnumerable(Of String)
    Get
      Return _SynchronizationPropertyNames
    End Get
  End Property
#End Region

#Region "Methods"
  Public Overridable Sub Synchronize()
    Me.Synchronize(SynchronizationPropertyNames)
  End Sub

  Protected Sub Synchronize(ByVal propertyNames As IEnumerable(Of String))
    If Not (Me.Items.IsNullOrEmpty) AndAlso Not (propertyNames.IsNullOrEmpty) Then
      ' The lock spans both loops, so two concurrent Synchronize calls on one instance never
      ' interleave their per-pair steps.
      SyncLock SynchronizeSyncLock
        For Each item In Me.Items
          For Each propertyName In propertyNames
            Me.Synchronize(item, propertyName)
          Next
        Next
      End SyncLock
    End If
  End Sub

  Protected MustOverride Sub Synchronize(ByVal item As T, ByVal propertyName As String)
#End Region
End Class
