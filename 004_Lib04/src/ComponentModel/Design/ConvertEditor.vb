' Drop-down editor that lets the user choose an IConvert implementation for a property, or none.
' EditValue fills a ListBox with a no-selection entry and each registered ConvertClassAttribute
' whose assigned type's assembly is the edited instance's assembly or one it references, then
' shows the list through the editor service. A click runs ValueChanged, which replaces _editValue
' with a new instance of the chosen type, or Nothing, and closes the drop-down. EditValue then
' returns that field.
Imports Lib04.Common.CommonFunctions

Namespace ComponentModel.Design
  Public Class ConvertEditor
    Inherits System.Drawing.Design.UITypeEditor
    ''' <summary>
    ''' Both fields link EditValue to the Click handler, which only sees the ListBox.
    ''' </summary>
    Private _edSvc As System.Windows.Forms.Design.IWindowsFormsEditorService = Nothing
    Private _editValue As Lib04.Interfaces.IConvert

    Public Overrides Function EditValue(context As System.ComponentModel.ITypeDescriptorContext, provider As System.IServiceProvider, value As Object) As Object
      If Not context Is Nothing AndAlso Not context.Instance Is Nothing AndAlso Not provider Is Nothing Then
        _edSvc = DirectCast(provider.GetService(GetType(System.Windows.Forms.Design.IWindowsFormsEditorService)), System.Windows.Forms.Design.IWindowsFormsEditorService)
        _editValue = DirectCast(value, Lib04.Interfaces.IConvert)
        If Not _edSvc Is Nothing Then
          Dim ListBox As New System.Windows.Forms.ListBox
          Dim Index As Integer
          Dim ConvertClassAttribute As Lib04.Convert.ConvertClassAttribute

          Index = ListBox.Items.Add(My.Resources._Common.NoSelection)
          ' A null current value preselects the no-selection entry.
          If _editValue Is Nothing Then
            ListBox.SelectedIndex = Index
          End If
          ' The registered convert types are read through ConvertBase(Of String, Date).
          For Index = 0 To Lib04.Convert.ConvertBase(Of String, Date).ConvertTypes.Count - 1
            ConvertClassAttribute = Lib04.Convert.ConvertBase(Of String, Date).ConvertTypes(Index)
            If IsAssemblyReferencedOrEqual(context.Instance.GetType.Assembly, ConvertClassAttribute.AssignedType.Assembly) Then
              Dim I As Integer = ListBox.Items.Add(ConvertClassAttribute)

              ' Preselects an entry only when the current value's exact runtime type equals the
              ' assigned type; a subclass does not match.
              If Not _editValue Is Nothing AndAlso DirectCast(_editValue, Object).GetType Is Lib04.Convert.ConvertBase(Of String, Date).ConvertTypes(Index).AssignedType Then
                ListBox.SelectedIndex = I
              End If
            End If
          Next
          ListBox.Sorted = True
          AddHandler ListBox.Click, AddressOf ValueChanged
          ' DropDownControl blocks until the drop-down closes, so the handler is removed and the
          ' ListBox disposed only after the user is done.
          _edSvc.DropDownControl(ListBox)
          RemoveHandler ListBox.Click, AddressOf ValueChanged
          ListBox.Dispose()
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

    ''' <summary>
    ''' Choosing a type creates a fresh instance through its parameterless constructor, so settings
    ''' of the previous value are not carried over. Choosing the no-selection string clears the
    ''' value.
    ''' </summary>
    Private Sub ValueChanged(sender As Object, e As EventArgs)
      If Not _edSvc Is Nothing Then
        Dim ListBox As System.Windows.Forms.ListBox = DirectCast(sender, System.Windows.Forms.ListBox)
        ' A click that hits no item leaves SelectedIndex at -1; the value stays unchanged and the
        ' drop-down stays open.
        If ListBox.SelectedIndex < 0 Then Return
        Dim Item As Object = ListBox.Items(ListBox.SelectedIndex)

        If TypeOf Item Is Lib04.Convert.ConvertClassAttribute Then
          Dim ConvertClassAttribute As Lib04.Convert.ConvertClassAttribute = DirectCast(Item, Lib04.Convert.ConvertClassAttribute)
          Dim ConstructorInfo As System.Reflection.ConstructorInfo = ConvertClassAttribute.AssignedType.GetConstructor(New Type() {})

          _editValue = DirectCast(ConstructorInfo.Invoke(New Object() {}), Lib04.Interfaces.IConvert)
        Else
          _editValue = Nothing
        End If
        _edSvc.CloseDropDown()
      End If
    End Sub
  End Class
End Namespace
