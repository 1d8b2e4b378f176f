Imports System
Imports System.Reflection
Imports System.Reflection.Emit
Imports System.Threading

Namespace Core.Reflection.Emit
   ''' <summary>
   ''' Builds one public class with field-backed properties at run time. Each instance defines its
   ''' own dynamic assembly, so every instance adds an assembly to the domain.
   ''' </summary>
   Public Class TypeBuilder
      ''' <summary>
      ''' Construct a TypeBuilder object 
      ''' </summary>
      ''' <param name="name">The name of the dynamic assembly, module and type.</param>
      Public Sub New(name As String)
         Dim currentAppDomain As AppDomain = Thread.GetDomain()
         Dim assemblyName As AssemblyName = New AssemblyName(name)
         ' The same name is used for the assembly, the module and the type. RunAndSave allows the
         ' type to run and the assembly to be saved.
         Dim moduleBuilder = currentAppDomain.DefineDynamicAssembly(
            assemblyName, AssemblyBuilderAccess.RunAndSave).DefineDynamicModule(name)

         Me._typeBuilder = moduleBuilder.DefineType(name, TypeAttributes.Public)
      End Sub

      ''' <summary>
      ''' Creates the class that was defined thus far.
      ''' </summary>
      ''' <returns>A Type object which identifies the new type</returns>
      Public Function CreateType() As Type
         ' After this call the builder accepts no further members, so all properties must be
         ' defined first.
         Return Me._typeBuilder.CreateType()
      End Function

      ''' <summary>
      ''' Define a property that will be visible to the code that will 
      ''' use this dynamically created class.
      ''' </summary>
      ''' <param name="propertyInfo">A PropertyInfo object describing the property
      ''' to be modeled</param>
      Public Sub DefineProperty(propertyInfo As PropertyInfo)
         ' The property must have both a getter and a setter, because their attributes are copied
         ' from pi.GetMethod and pi.SetMethod.
         Dim propertyBuilderResult As PropertyBuilderResult = Me.CreatePropertyBuilder(propertyInfo)
         Dim mb As MethodBuilder = Me.DefineGetMethod(propertyBuilderResult.FieldBuilder, propertyInfo)
         propertyBuilderResult.PropertyBuilder.SetGetMethod(mb)

         mb = Me.DefineSetMethod(propertyBuilderResult.FieldBuilder, propertyInfo)
         propertyBuilderResult.PropertyBuilder.SetSetMethod(mb)
      End Sub

      ''' <summary>
      ''' Define a property that will be visible to the code which will
      ''' use this dynamically generated class.
      ''' </summary>
      ''' <param name="name">The name of the property</param>
      ''' <param name="type">The type of the property</param>
      Public Sub DefineProperty(name As String, type As Type)
         Dim propertyBuilderResult As PropertyBuilderResult = Me.CreatePropertyBuilder(name, type)
         Dim mb As MethodBuilder = Me.DefineGetMethod(propertyBuilderResult.FieldBuilder, name, type)
         propertyBuilderResult.PropertyBuilder.SetGetMethod(mb)

         mb = Me.DefineSetMethod(propertyBuilderResult.FieldBuilder, name, type)
         propertyBuilderResult.PropertyBuilder.SetSetMethod(mb)
      End Sub

      Private Function CreatePropertyBuilder(propertyInfo As PropertyInfo) As PropertyBuilderResult
         Return Me.CreatePropertyBuilder(propertyInfo.Name, propertyInfo.PropertyType, propertyInfo.Attributes)
      End Function

      Private Function CreatePropertyBuilder(name As String, type As Type) As PropertyBuilderResult
         ' Properties defined by name and type get PropertyAttributes.HasDefault.
         Return Me.CreatePropertyBuilder(name, type, PropertyAttributes.HasDefault)
      End Function

      Private Function CreatePropertyBuilder(name As String, type As Type, propertyAttributes As PropertyAttributes) As PropertyBuilderResult
         ' The backing field is the property name with a leading underscore: Name gets _Name.
         Return New PropertyBuilderResult(Me._typeBuilder.DefineField("_" + name, type, FieldAttributes.Private),
                                          Me._typeBuilder.DefineProperty(name, propertyAttributes, type, Nothing))
      End Function

      Private Function DefineGetMethod(fb As FieldBuilder, name As String, returnType As Type) As MethodBuilder
         ' FamANDAssem (2) Or Family (4) gives 6, the Public access value, so the accessor is
         ' public and non-virtual.
         Dim mb = Me._typeBuilder.DefineMethod("get_" + name,
                                      MethodAttributes.FamANDAssem Or MethodAttributes.Family Or
                                      MethodAttributes.HideBySig Or MethodAttributes.SpecialName,
                                      returnType,
                                      Type.EmptyTypes)
         Me.GetMethodILGenerator(fb, mb)
         Return mb
      End Function

      Private Function DefineGetMethod(fb As FieldBuilder, pi As PropertyInfo) As MethodBuilder
         ' Copies the source getter's attributes, including its access level and any Virtual flag.
         Dim mb = Me._typeBuilder.DefineMethod("get_" + pi.Name,
                                      pi.GetMethod.Attributes,
                                      pi.GetMethod.ReturnType,
                                      Type.EmptyTypes)
         Me.GetMethodILGenerator(fb, mb)
         Return mb
      End Function

      Private Sub GetMethodILGenerator(fb As FieldBuilder, mb As MethodBuilder)
         Dim ilg = mb.GetILGenerator()
         ilg.Emit(OpCodes.Ldarg_0) ' Push this
         ilg.Emit(OpCodes.Ldfld, fb) ' Push field value
         ilg.Emit(OpCodes.Ret) ' Pop field value and return
      End Sub

      Private Function DefineSetMethod(fb As FieldBuilder, name As String, returnType As Type) As MethodBuilder
         ' Same public access as the getter. The setter returns nothing and takes one argument of
         ' the property type.
         Dim mb = Me._typeBuilder.DefineMethod("set_" + name,
                               MethodAttributes.FamANDAssem Or MethodAttributes.Family Or
                               MethodAttributes.HideBySig Or MethodAttributes.SpecialName,
                               Nothing, {returnType})
         Me.SetMethodILGenerator(fb, mb)
         Return mb
      End Function

      Private Function DefineSetMethod(fb As FieldBuilder, pi As PropertyInfo) As MethodBuilder
         Dim mb = Me._typeBuilder.DefineMethod("set_" + pi.Name,
                                      pi.SetMethod.Attributes,
                                      Nothing, {pi.PropertyType})
         Me.SetMethodILGenerator(fb, mb)
         Return mb
      End Function

      Private Sub SetMethodILGenerator(fb As FieldBuilder, mb As MethodBuilder)
         Dim ilg = mb.GetILGenerator()
         ilg.Emit(OpCodes.Ldarg_0) ' Push this
         ilg.Emit(OpCodes.Ldarg_1) ' Push value
         ilg.Emit(OpCodes.Stfld, fb) ' Pop value and this and set field
         ilg.Emit(OpCodes.Ret) ' Return
      End Sub


      Protected _typeBuilder As System.Reflection.Emit.TypeBuilder
   End Class
End Namespace
