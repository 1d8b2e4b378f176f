' Drop-down editor that builds a dotted property path, such as "Parent.Controls(0).Text", by
' browsing in a TreeView the properties of the object that the edited ReflectedProperty's
' TargetProvider returns. Nodes are created lazily: two levels are scanned when the editor opens,
' and BeforeExpand and SelectNode scan one more level when needed. Each node's Tag is a Hashtable
' holding the property value under "Instance" and, under "Elapsed", whether the node's children
' have been scanned. Single clicks toggle nodes; a double click joins the node texts from the root
' into the path and closes the drop-down.
Imports Lib04.Constants
Imports System.Collections
Imports System.ComponentModel.Design
Imports System.Collections.Generic
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Drawing

Namespace ComponentModel.Design
  Public Class ReflectedPropertyNameEditor
    Inherits System.Drawing.Design.UITypeEditor
    ''' <summary>
    ''' Keys of the Hashtable stored in each TreeNode.Tag.
    ''' </summary>
    Private Const csInstance As String = "Instance"
    Private Const csElapsed As String = "Elapsed"
    Private _edSvc As System.Windows.Forms.Design.IWindowsFormsEditorService = Nothing
    Private _instance As Lib04.Common.ReflectedProperty
    Private _editValue As String

    Public Overrides Function EditValue(context As System.ComponentModel.ITypeDescriptorContext, provider As System.IServiceProvider, value As Object) As Object
      If Not context Is Nothing AndAlso Not context.Instance Is Nothing AndAlso Not provider Is Nothing Then
        _edSvc = DirectCast(provider.GetService(GetType(System.Windows.Forms.Design.IWindowsFormsEditorService)), System.Windows.Forms.Design.IWindowsFormsEditorService)
        _editValue = CStr(value)
        _instance = DirectCast(context.Instance, Lib04.Common.ReflectedProperty)
        If Not _edSvc Is Nothing Then
          Dim TreeView As New TreeView

          TreeView.Size = New Size(150, 200)
          TreeView.FullRowSelect = True
          ' A depth of 2 creates the target's properties and their children, so top-level nodes
          ' can already show expand markers.
          ScanProperties(_instance.TargetProvider.GetTarget, TreeView.Nodes, 2)
          If Not _editValue = "" Then
            ' The current path is split on dots and walked one segment at a time; indexed segments
            ' such as "Item(0)" must match the node text exactly.
            SelectNode(TreeView.Nodes, _editValue.Split("."c), 0)
          End If
          AddHandler TreeView.NodeMouseClick, AddressOf NodeMouseClick
          AddHandler TreeView.NodeMouseDoubleClick, AddressOf NodeMouseDoubleClick
          AddHandler TreeView.BeforeExpand, AddressOf BeforeExpand
          _edSvc.DropDownControl(TreeView)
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

    Private Sub ScanProperties(instance As Object, nodes As TreeNodeCollection, maxLevel As Integer)
      ' The Static counter tracks recursion depth across nested calls. It is decremented in
      ' Finally so that a thrown exception cannot leave it too high for the next scan.
      Static Level As Integer = 0

      Level = Level + 1
      Try
      ' Scanning stops past maxLevel, at Nothing, and at enums, interfaces, primitives and other
      ' value types.
      If Level <= maxLevel AndAlso Not instance Is Nothing AndAlso IsTypeSupported(instance.GetType) Then
        Dim TreeNode As TreeNode
        Dim Hashtable As Hashtable
        Dim Type As Type
        Dim PropertyInfoList As Lib04.Collections.Generic.List(Of PropertyInfo)
        Dim Index As Integer

        Type = instance.GetType
        PropertyInfoList = New Lib04.Collections.Generic.List(Of PropertyInfo)
        PropertyInfoList.AddRange(Type.GetProperties(BindingFlags.Instance Or BindingFlags.Public Or _
                                                     BindingFlags.GetProperty Or BindingFlags.SetProperty))
        ' The backward loop removes adjacent entries with equal names and keeps the first of each
        ' run; it relies on the sort placing equal names together.
        PropertyInfoList.Sort(New Lib04.Collections.PropertyInfoComparer(Type))

        ' Remove doubles
        For Index = PropertyInfoList.Count - 1 To 1 Step -1
          If PropertyInfoList(Index).Name = PropertyInfoList(Index - 1).Name Then
            PropertyInfoList.RemoveAt(Index)
          End If
        Next
        For Each PropertyInfo As PropertyInfo In PropertyInfoList
          If PropertyInfo.GetIndexParameters.Length = 0 Then
            TreeNode = nodes.Add(PropertyInfo.Name)
            Hashtable = New Hashtable(2)
            TreeNode.Tag = Hashtable
            ' An exception from a getter is swallowed; the node stays, with no children.
            Try
              Dim PropertyValue As Object

              PropertyValue = PropertyInfo.GetValue(instance, Nothing)
              Hashtable.Add(csInstance, PropertyInfo.GetValue(instance, Nothing))
              ' Elapsed is True when this pass will also scan the node's children. For example,
              ' when opening with maxLevel 2, first-level nodes get True and are filled, and
              ' second-level nodes get False and are filled later.
              Hashtable.Add(csElapsed, Level < maxLevel)
              ScanProperties(Hashtable(csInstance), TreeNode.Nodes, maxLevel)
            Catch
            End Try
          ElseIf PropertyInfo.GetIndexParameters.Length = 1 AndAlso PropertyInfo.GetIndexParameters.GetValue(0).ParameterType Is GetType(Integer) _
            AndAlso TypeOf instance Is System.Collections.ICollection Then
            Dim MemberInfoA As System.Reflection.MemberInfo() = Type.GetDefaultMembers

            For Each MemberInfo As System.Reflection.MemberInfo In MemberInfoA
              If MemberInfo Is PropertyInfo Then
                For Index = 0 To DirectCast(instance, System.Collections.ICollection).Count - 1
                  TreeNode = nodes.Add(PropertyInfo.Name & "(" & Index & ")")
                  Hashtable = New Hashtable(2)
                  TreeNode.Tag = Hashtable
                  Hashtable.Add(csInstance, PropertyInfo.GetValue(instance, New Object() {Index}))
                  Hashtable.Add(csElapsed, Level < maxLevel)
                  ScanProperties(Hashtable(csInstance), TreeNode.Nodes, maxLevel)
                Next
                Exit For
              End If
            Next
          End If
        Next
      End If
      Finally
        Level = Level - 1
      End Try
    End Sub

    ''' <summary>
    ''' Scans one more level under every listed node that has not been scanned yet. Calling it on a
    ''' node's children before they are shown makes sure their expand markers exist.
    ''' </summary>
    Private Sub ScanProperties(nodes As TreeNodeCollection)
      For Each TreeNode As TreeNode In nodes
        Dim Hashtable As Hashtable = DirectCast(TreeNode.Tag, Hashtable)

        If Not Hashtable.Item(csElapsed) Then
          Hashtable.Item(csElapsed) = True
          ' With maxLevel 1 only direct children are added, and they are marked not scanned, so
          ' each call goes exactly one level deeper.
          ScanProperties(Hashtable(csInstance), TreeNode.Nodes, 1)
        End If
      Next
    End Sub

    Private Sub SelectNode(nodes As TreeNodeCollection, propertyNames() As String, index As Integer)
      ' The last segment selects its node; earlier segments scan and descend. A segment with no
      ' matching node stops the walk with nothing selected.
      If index = propertyNames.Length - 1 Then
        Dim TreeNode As TreeNode = FindNode(nodes, propertyNames(index))

        If Not TreeNode Is Nothing Then
          TreeNode.TreeView.SelectedNode = TreeNode
        End If
      ElseIf index < propertyNames.Length - 1 Then
        Dim TreeNode As TreeNode = FindNode(nodes, propertyNames(index))

        If Not TreeNode Is Nothing Then
          'Ensure enough notes are created
          ScanProperties(TreeNode.Nodes)
          SelectNode(TreeNode.Nodes, propertyNames, index + 1)
        End If
      End If
    End Sub

    Private Function FindNode(nodes As TreeNodeCollection, text As String) As TreeNode
      For Index As Integer = 0 To nodes.Count - 1
        If nodes(Index).Text = text Then
          Return nodes(Index)
        End If
      Next
      Return Nothing
    End Function

    Private Sub BeforeExpand(sender As Object, e As TreeViewCancelEventArgs)
      ScanProperties(e.Node.Nodes)
    End Sub

    ''' <summary>
    ''' A single click toggles the node instead of needing the expand marker.
    ''' </summary>
    Private Sub NodeMouseClick(sender As Object, e As TreeNodeMouseClickEventArgs)
      If e.Node.IsExpanded Then
        e.Node.Collapse()
      ElseIf e.Node.Nodes.Count > 0 Then
        e.Node.Expand()
      End If
    End Sub

    ''' <summary>
    ''' A double click on any node, not only a leaf, sets the path and closes the drop-down.
    ''' </summary>
    Private Sub NodeMouseDoubleClick(sender As Object, e As TreeNodeMouseClickEventArgs)
      If Not _edSvc Is Nothing Then
        Dim StringBuilder As New System.Text.StringBuilder

        BuildEditValue(StringBuilder, e.Node)
        _editValue = StringBuilder.ToString
        _edSvc.CloseDropDown()
      End If
    End Sub

    ''' <summary>
    ''' Recurses to the root first so that segments come out root-first, joined by dots.
    ''' </summary>
    Private Sub BuildEditValue(sb As System.Text.StringBuilder, node As TreeNode)
      If Not node.Parent Is Nothing Then
        BuildEditValue(sb, node.Parent)
        sb.Append(".")
      End If
      sb.Append(node.Text)
    End Sub

    ''' <summary>
    ''' Value types include structs and enums, so their members are never browsed, while strings and
    ''' other reference types are.
    ''' </summary>
    Private Function IsTypeSupported(type As Type) As Boolean
      Return Not type.IsEnum AndAlso Not type.IsInterface _
        AndAlso Not type.IsPrimitive AndAlso Not type.IsValueType
    End Function
  End Class
End Namespace
