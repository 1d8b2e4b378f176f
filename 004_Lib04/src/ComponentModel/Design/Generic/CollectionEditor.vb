' Collection editor that, after the standard editing dialog closes, raises one extra
' component-changed notification on the owning instance if any change notification arrived during
' editing.
Namespace ComponentModel.Design.Generic
  Public Class CollectionEditor(Of T)
    Inherits System.ComponentModel.Design.CollectionEditor
    Private _componentChanged As Boolean = False
    ''' <summary>
    ''' WithEvents hooks the handler while the service is assigned, and setting the field to Nothing
    ''' after editing unhooks it.
    ''' </summary>
    Private WithEvents _componentChangeService As System.ComponentModel.Design.IComponentChangeService

    Public Sub New(type As Type)
      MyBase.New(type)
    End Sub

    Public Overrides Function EditValue(context As System.ComponentModel.ITypeDescriptorContext, provider As System.IServiceProvider, value As Object) As Object
      Dim Component As Object = context.Instance

      ' Reset on each edit so that changes from an earlier edit do not trigger a notification.
      _componentChanged = False
      _componentChangeService = DirectCast(provider.GetService(GetType(System.ComponentModel.Design.IComponentChangeService)), System.ComponentModel.Design.IComponentChangeService)
      EditValue = MyBase.EditValue(context, provider, value)
      If _componentChanged Then
        ' The notification is raised on context.Instance unwrapped to T.
        Component = Lib04.Common.TypeCast.TypeCast.UnWrap(Component, GetType(T))
        _componentChangeService.OnComponentChanged(Component, Nothing, Nothing, Nothing)
      End If
      _componentChangeService = Nothing
    End Function

    Private Sub _componentChangeService_ComponentChanged(sender As Object, e As System.ComponentModel.Design.ComponentChangedEventArgs) Handles _componentChangeService.ComponentChanged
      _componentChanged = True
    End Sub
  End Class
End Namespace
