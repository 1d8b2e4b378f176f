' Drop-down editor for a System.Type property whose choices come from the edited instance's
' ProvidedTypes through IPropertyTypeProvider. EditValue lists those types in sorted order,
' preselects the current type, and returns _editValue after the drop-down closes. ValueChanged
' replaces that value with the clicked type.
Namespace ComponentModel.Design
  Public Class PropertyTypeEditor
    Inherits System.Drawing.Design.UITypeEditor
    Private _edSvc As System.Windows.Forms.Design.IWindowsFormsEditorService = Nothing
    Private _editValue As System.Type
    Private _instance As Lib04.Interfaces.IPropertyTypeProvider

    Public Overrides Function EditValue(context As System.ComponentModel.ITypeDescriptorContext, provider As System.IServiceProvider, value As Object) As Object
      If Not context Is Nothing AndAlso Not context.Instance Is Nothing AndAlso Not provider Is Nothing Then
        _edSvc = DirectCast(provider.GetService(GetType(System.Windows.Forms.Design.IWindowsFormsEditorService)), System.Windows.Forms.Design.IWindowsFormsEditorService)
        ' DirectCast throws if the edited instance does not implement IPropertyTypeProvider.
        _instance = DirectCast(context.Instance, Lib04.Interfaces.IPropertyTypeProvider)
        _editValue = DirectCast(value, System.Type)
        If Not _edSvc Is Nothing Then
          Dim ListBox As New System.Windows.Forms.ListBox
          Dim ProvidedTypeA(-1) As System.Type
          Dim Index As Integer

          ProvidedTypeA = _instance.ProvidedTypes
          ' Sorted is set before any item is added, so Add returns each item's sorted position,
          ' and that is the index used for the preselection.
          ListBox.Sorted = True

          For Index = 0 To ProvidedTypeA.Length - 1
            Dim I As Integer = ListBox.Items.Add(ProvidedTypeA(Index))

            ' A reference comparison is enough because the runtime keeps one Type object for each
            ' loaded type.
            If ProvidedTypeA(Index) Is _editValue Then
              ListBox.SelectedIndex = I
            End If
          Next
          AddHandler ListBox.Click, AddressOf ValueChanged
          _edSvc.DropDownControl(ListBox)
        End If
      End If
      Return _editValue
    End Function

    Public Overrides Function GetEditStyle(context As System.ComponentModel.ITypeDescriptorContext) As System.Drawing.Design.UITypeEditorEditStyle
      If Not context Is Nothing AndAlso Not context.Instance Is Nothing Then
        Return System.Drawing.Design.UITypeEditorEditStyle.DropDown
      Else
        Return MyBase.GetEditStyle(context)
      End If
    End Function

    Private Sub ValueChanged(sender As Object, e As EventArgs)
      If Not _edSvc Is Nothing Then
        Dim ListBox As System.Windows.Forms.ListBox = DirectCast(sender, System.Windows.Forms.ListBox)

        ' A click on empty space keeps the old type; the drop-down closes either way.
        If ListBox.SelectedIndex >= 0 Then
          _editValue = DirectCast(ListBox.Items(ListBox.SelectedIndex), System.Type)
        End If
        _edSvc.CloseDropDown()
      End If
    End Sub
  End Class

End Namespace
