' Keeps two lists of types marked with a false ExtendableAttribute, split into controls and other
' components, and helps create, destroy and inspect components through the component's designer
' host. The module constructor scans this library's own assembly before first use, and
' ExploreAssembly can add more assemblies later. CreateObject uses IDesignerHost.CreateComponent
' inside a designer transaction when the component is sited with a host; otherwise it calls the
' type's parameterless constructor. Failures in CreateObject and RemoveObject go to
' Lib04.Common.Exception.DisposeException instead of being thrown to the caller.
Imports System.Collections.Generic
Imports System.ComponentModel.Design

Namespace ComponentModel.Design.ComponentManager

  <HideModuleName()> _
  Public Module ComponentManager
    ''' <summary>
    ''' Both lists are filled only by ExploreAssembly: Control types go in this one, and other
    ''' IComponent types go in the next.
    ''' </summary>
    Public NotExtendableControlTypes As List(Of System.Type)
    Public NotExtendableComponentTypes As List(Of System.Type)

    ''' <summary>
    ''' Runs once before the module is first used, so both lists exist and already hold this
    ''' assembly's marked types.
    ''' </summary>
    Sub New()
      NotExtendableControlTypes = New List(Of System.Type)
      NotExtendableComponentTypes = New List(Of System.Type)
      ExploreAssembly(GetType(ComponentManager).Assembly)
    End Sub

    ''' <summary>
    ''' Each call appends what it finds and nothing checks for duplicates, so exploring one assembly
    ''' twice lists its types twice. Assembly.GetTypes throws if some types cannot be loaded.
    ''' </summary>
    Public Sub ExploreAssembly(ByVal Assembly As System.Reflection.Assembly)
      Dim TypeA(-1) As System.Type
      Dim Type As System.Type
      Dim AttributeA As Object()
      Dim Attribute As Object

      TypeA = Assembly.GetTypes
      For Each Type In TypeA
        ' Passing True also returns attributes inherited from base types.
        AttributeA = Type.GetCustomAttributes(True)
        For Each Attribute In AttributeA
          If TypeOf Attribute Is ExtendableAttribute Then
            If Not DirectCast(Attribute, ExtendableAttribute).Extendable Then
              ' Control is tested first because every Control is also an IComponent; marked types
              ' that are neither are ignored.
              If GetType(System.Windows.Forms.Control).IsAssignableFrom(Type) Then
                NotExtendableControlTypes.Add(Type)
              ElseIf GetType(System.ComponentModel.IComponent).IsAssignableFrom(Type) Then
                NotExtendableComponentTypes.Add(Type)
              End If
            End If
          End If
        Next
      Next
    End Sub

    ''' <summary>
    ''' Returns Nothing when Type is Nothing or when creation fails; the failure is reported in the
    ''' Catch below.
    ''' </summary>
    Public Function CreateObject(Type As Type, component As System.ComponentModel.IComponent, ByVal Name As String) As Object
      Dim Value As Object

      Value = Nothing
      If Type Is Nothing = False Then
        Try
          If Not component Is Nothing AndAlso Not component.Site Is Nothing AndAlso TypeOf component.Site.GetService( _
            System.Type.GetType("System.ComponentModel.Design.IDesignerHost, System")) Is System.ComponentModel.Design.IDesignerHost Then
            Dim DesignerHost As System.ComponentModel.Design.IDesignerHost
            Dim DesignerTransaction As System.ComponentModel.Design.DesignerTransaction = Nothing

            DesignerHost = DirectCast(component.Site.GetService( _
              System.Type.GetType("System.ComponentModel.Design.IDesignerHost, System")), System.ComponentModel.Design.IDesignerHost)
            ' A transaction is opened only when none is running, so an outer transaction keeps
            ' control of commit and undo.
            If DesignerHost.InTransaction = False Then
              DesignerTransaction = DesignerHost.CreateTransaction()
            End If
            Try
              Value = DesignerHost.CreateComponent(Type, Name)
              If Not DesignerTransaction Is Nothing Then
                DesignerTransaction.Commit()
              End If
            Catch ex As Exception
              ' Only a transaction opened here is cancelled, and the exception is then rethrown to
              ' the outer handler.
              If Not DesignerTransaction Is Nothing Then
                DesignerTransaction.Cancel()
              End If
              Throw ex
            End Try
          Else
            Dim ConstructorInfo As System.Reflection.ConstructorInfo
            ' Without a designer host the type needs a public parameterless constructor; if it has
            ' none, the failure lands in the Catch and Value stays Nothing.
            ConstructorInfo = Type.GetConstructor(New System.Type() {})
            Value = ConstructorInfo.Invoke(New Object() {})
          End If

        Catch ex As Exception
          Const BindingFlagsA As System.Reflection.BindingFlags = System.Reflection.BindingFlags.IgnoreCase Or _
                                                                  System.Reflection.BindingFlags.Static Or _
                                                                  System.Reflection.BindingFlags.Public Or _
                                                                  System.Reflection.BindingFlags.InvokeMethod

          ' The error is wrapped with its message, its inner exception and the MethodInfo of
          ' CreateObject, which the binding flags find, and then handed to DisposeException.
          Lib04.Common.Exception.DisposeException(Nothing, Lib04.Common.Exception.CreateException(ex.Message, ex.InnerException, GetType(ComponentManager).GetMethod("CreateObject", BindingFlagsA)))
        End Try
      End If

      Return Value
    End Function

    ''' <summary>
    ''' Reads the designer root component's "Language" property through TypeDescriptor. Returns
    ''' Nothing when the component is not sited, no host or root component is found, the property is
    ''' missing or is not a CultureInfo, or any exception occurs.
    ''' </summary>
    Public Function GetDesignerCulture(component As System.ComponentModel.IComponent) As System.Globalization.CultureInfo
      If Not component Is Nothing AndAlso Not component.Site Is Nothing Then
        Try
          Dim DesignerHost As System.ComponentModel.Design.IDesignerHost

          DesignerHost = DirectCast(component.Site.GetService(System.Type.GetType("System.ComponentModel.Design.IDesignerHost, System")), System.ComponentModel.Design.IDesignerHost)
          If DesignerHost Is Nothing = False AndAlso DesignerHost.RootComponent Is Nothing = False Then
            Dim PropertyDescriptorCollection As System.ComponentModel.PropertyDescriptorCollection

            PropertyDescriptorCollection = System.ComponentModel.TypeDescriptor.GetProperties(DesignerHost.RootComponent)
            Dim PropertyDescriptor As System.ComponentModel.PropertyDescriptor = PropertyDescriptorCollection("Language")
            ' The property's type is checked before the cast so that a "Language" property of
            ' another type gives Nothing instead of an exception.
            If Not PropertyDescriptor Is Nothing AndAlso GetType(System.Globalization.CultureInfo).IsAssignableFrom(PropertyDescriptor.PropertyType) Then _
              Return DirectCast(PropertyDescriptor.GetValue(DesignerHost.RootComponent), System.Globalization.CultureInfo)
          End If
        Catch ex As Exception
          'Ignore this exception
        End Try
      End If
      Return Nothing
    End Function

    ''' <summary>
    ''' Destroys a sited component through its designer host; a null or unsited component is left
    ''' alone.
    ''' </summary>
    Public Sub RemoveObject(component As System.ComponentModel.IComponent)
      Try
        If Not component Is Nothing AndAlso Not component.Site Is Nothing Then
          Dim DesignerHost As System.ComponentModel.Design.IDesignerHost

          DesignerHost = DirectCast(component.Site.GetService( _
            System.Type.GetType("System.ComponentModel.Design.IDesignerHost, System")), System.ComponentModel.Design.IDesignerHost)
          DesignerHost.DestroyComponent(component)
        End If
      Catch ex As Exception
        Const BindingFlagsA As System.Reflection.BindingFlags = System.Reflection.BindingFlags.IgnoreCase Or _
                                                                System.Reflection.BindingFlags.Static Or _
                                                                System.Reflection.BindingFlags.Public Or _
                                                                System.Reflection.BindingFlags.InvokeMethod

        ' Reported the same way as in CreateObject, naming RemoveObject as the method.
        Lib04.Common.Exception.DisposeException(Nothing, Lib04.Common.Exception.CreateException(ex.Message, ex.InnerException, GetType(ComponentManager).GetMethod("RemoveObject", BindingFlagsA)))
      End Try
    End Sub

  End Module
End Namespace
