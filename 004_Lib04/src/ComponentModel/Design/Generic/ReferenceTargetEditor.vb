' Drop-down editor that lets the user choose a value of type T from the targets the edited
' instance supplies through IReferenceTargetProvider(Of T). EditValue lists GetTargetList in a
' ListBox, preselects the entry equal to the current value, and returns _editValue once the
' drop-down closes. ValueChanged stores the clicked entry and closes the drop-down.
Imports System.Collections
Imports System.ComponentModel.Design

Namespace ComponentModel.Design.Generic
  Public Class ReferenceTargetEditor(Of T)
    Inherits System.Drawing.Design.UITypeEditor
    Private _edSvc As System.Windows.Forms.Design.IWindowsFormsEditorService = Nothing
    Private _selSvc As ISelectionService = Nothing
    Private _editValue As T

    Public Overrides Function EditValue(context As System.ComponentModel.ITypeDescriptorContext, provider As System.IServiceProvider, value As Object) As Object
      ' The incoming value is the result unless a click replaces it, including every case where
      ' the drop-down is not shown.
      _editValue = CType(value, T)
      If Not context Is Nothing AndAlso TypeOf context.Instance Is Lib04.Interfaces.IReferenceTargetProvider(Of T) AndAlso Not provider Is Nothing Then
        Dim ReferenceTargetProvider As Lib04.Interfaces.IReferenceTargetProvider(Of T) = DirectCast(context.Instance, Lib04.Interfaces.IReferenceTargetProvider(Of T))

        _edSvc = DirectCast(provider.GetService(GetType(System.Windows.Forms.Design.IWindowsFormsEditorService)), System.Windows.Forms.Design.IWindowsFormsEditorService)
        _selSvc = DirectCast(provider.GetService(GetType(System.ComponentModel.Design.ISelectionService)), System.ComponentModel.Design.ISelectionService)
        ' The list is shown only when the editor service and a selection service with a primary
        ' selection are both available; otherwise the value comes back unchanged.
        If Not _edSvc Is Nothing AndAlso Not _selSvc Is Nothing AndAlso Not _selSvc.PrimarySelection Is Nothing Then
          Dim ListBox As New System.Windows.Forms.ListBox
          Dim TargetList As System.Collections.Generic.List(Of T)
          Dim Index As Integer

          TargetList = ReferenceTargetProvider.GetTargetList
          For Each Target As T In TargetList
            Index = ListBox.Items.Add(Target)
            ' Equality uses CommonFunctions.Equals rather than reference identity; if several
            ' targets match, the last one stays selected.
            If Lib04.Common.CommonFunctions.CommonFunctions.Equals(_editValue, Target) Then
              ListBox.SelectedIndex = Index
            End If
          Next
          AddHandler ListBox.Click, AddressOf ValueChanged
          ' Blocks until ValueChanged closes the drop-down or the user dismisses it.
          _edSvc.DropDownControl(ListBox)
        End If
      End If
      Return _editValue
    End Function

    Public Overrides Function GetEditStyle(ByVal context As System.ComponentModel.ITypeDescriptorContext) As System.Drawing.Design.UITypeEditorEditStyle
      If Not context Is Nothing AndAlso Not context.Instance Is Nothing Then
        Return System.Drawing.Design.UITypeEditorEditStyle.DropDown
      Else
        Return MyBase.GetEditStyle(context)
      End If
    End Function

    Private Sub ValueChanged(sender As Object, e As EventArgs)
      If Not _edSvc Is Nothing Then
        Dim ListBox As System.Windows.Forms.ListBox = DirectCast(sender, System.Windows.Forms.ListBox)

        ' A click on empty space keeps the previous value but still closes the drop-down.
        If ListBox.SelectedIndex >= 0 Then
          _editValue = CType(ListBox.Items(ListBox.SelectedIndex), T)
        End If
        _edSvc.CloseDropDown()
      End If
    End Sub
  End Class
End Namespace
