' Gives a property grid a drop-down for picking an enum type from a shared list of public enums.
' That list is filled from the assembly holding this editor and the assembly holding CheckState.
' EditValue fills a ListBox with a no-selection entry and every listed type, then hands the box to
' the editor service. A click runs ValueChanged, which stores the chosen type, or Nothing for the
' no-selection entry, in _editValue and closes the drop-down. EditValue then returns that field.
' GetEditStyle asks for the drop-down style only under the same context and instance checks that
' EditValue makes.
Imports System.ComponentModel
Imports System.Drawing.Design
Imports System.Reflection
Imports System.Windows.Forms.Design

Namespace ComponentModel.Design

    Public Class EnumTypeEditor
        Inherits UITypeEditor

        ''' <summary>
        ''' Shared by every editor instance; the static constructor fills it, and later
        ''' ExploreAssembly calls can append to it.
        ''' </summary>
        Private Shared _supportedEnumTypes As New List(Of Type)
        Private _edSvc As IWindowsFormsEditorService = Nothing
        Private _editValue As Type

        Shared Sub New()
            ExploreAssembly(GetType(EnumTypeEditor).Assembly)
            ExploreAssembly(GetType(CheckState).Assembly)
        End Sub

        Public Shared Sub ExploreAssembly(assembly As Assembly)
            Dim types = assembly.GetTypes()
            For Each type As System.Type In types
                If type.IsEnum AndAlso IsTypePublic(type) Then
                    ' Meeting an enum already in the list ends the scan of this assembly, so a
                    ' repeat call for an assembly already explored adds nothing.
                    If _supportedEnumTypes.Contains(type) Then Exit For
                    _supportedEnumTypes.Add(type)
                End If
            Next
        End Sub

        ''' <summary>
        ''' A nested type counts only if it and each enclosing type are public; a public enum nested
        ''' in a Friend class yields False through the recursive call on DeclaringType.
        ''' </summary>
        Private Shared Function IsTypePublic(type As System.Type) As Boolean
            If type.IsNested Then
                Return type.IsNestedPublic AndAlso IsTypePublic(type.DeclaringType)
            Else
                Return type.IsPublic
            End If
        End Function

        Public Overrides Function EditValue(context As ITypeDescriptorContext, provider As System.IServiceProvider, value As Object) As Object
            If Not context Is Nothing AndAlso Not context.Instance Is Nothing AndAlso Not provider Is Nothing Then
                _edSvc = CType(provider.GetService(GetType(IWindowsFormsEditorService)), IWindowsFormsEditorService)
                ' The incoming value must be Nothing or a Type for this cast to succeed.
                _editValue = CType(value, System.Type)

                If Not _edSvc Is Nothing Then
                    Dim box As New ListBox()
                    ' The no-selection entry is a String, so it is preselected when the current
                    ' value is Nothing, and ValueChanged turns it back into Nothing.
                    Dim index As Integer = box.Items.Add(My.Resources._Common.NoSelection)
                    If _editValue Is Nothing Then box.SelectedIndex = index
                    For i As Integer = 0 To _supportedEnumTypes.Count - 1
                        index = box.Items.Add(_supportedEnumTypes(i))
                        If _editValue Is _supportedEnumTypes(i) Then box.SelectedIndex = index
                    Next
                    box.Sorted = True
                    AddHandler box.Click, AddressOf ValueChanged
                    ' Blocks until ValueChanged calls CloseDropDown or the user dismisses the
                    ' list; a dismissal without a click leaves _editValue at the incoming value.
                    _edSvc.DropDownControl(box)
                    ' The handler is detached and the box disposed only after the drop-down
                    ' returns, because ValueChanged reads the box while it is open.
                    RemoveHandler box.Click, AddressOf ValueChanged
                    box.Dispose()
                End If
            End If
            Return _editValue
        End Function

        Public Overrides Function GetEditStyle(context As ITypeDescriptorContext) As UITypeEditorEditStyle
            If Not context Is Nothing AndAlso Not context.Instance Is Nothing Then
                Return UITypeEditorEditStyle.DropDown
            Else
                Return MyBase.GetEditStyle(context)
            End If
        End Function

        Private Sub ValueChanged(sender As System.Object, e As System.EventArgs)
            If Not _edSvc Is Nothing Then
                Dim box As ListBox = CType(sender, ListBox)
                ' A click with no item selected keeps the current value.
                Dim val As Object = If(box.SelectedIndex >= 0, box.Items(box.SelectedIndex), _editValue)
                ' Only Type items are stored; any other item, such as the no-selection text,
                ' clears the value to Nothing.
                If TypeOf val Is System.Type Then
                    _editValue = CType(val, System.Type)
                Else
                    _editValue = Nothing
                End If
                _edSvc.CloseDropDown()
            End If
        End Sub

    End Class

End Namespace
