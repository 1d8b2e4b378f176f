Imports System
Imports System.Reflection

Namespace Core.Reflection
   ''' <summary>
   ''' Provides the constructor information of types.
   ''' </summary>
   Public NotInheritable Class ConstructorInfo
      '''<summary>
      ''' Represents the specified or compatible binding flags for a public constructor.
      ''' </summary>
      ''' <remarks>It must represent the same content as <see cref="Type.DefaultBinding"/> field except the
      ''' <see cref="BindingFlags.Public"/> flag.</remarks>  
      Private Shared ReadOnly PublicConstructorBindingFlags As BindingFlags = BindingFlags.Instance Or BindingFlags.Public

      '''<summary>
      ''' Represents specified or compatible binding flags for a non public constructor.
      ''' </summary>
      ''' <remarks>It must represent the same content as <see cref="Type.DefaultBinding"/> field except the
      ''' <see cref="BindingFlags.NonPublic"/> flag.</remarks>  
      Private Shared ReadOnly PrivateConstructorBindingFlags As BindingFlags = BindingFlags.Instance Or BindingFlags.NonPublic

      ''' <summary>
      ''' Offers only shared members; instances cannot be created.
      ''' </summary>
      Private Sub New()
      End Sub

      Private Shared Function GetConstructorInfo(Of T)(bindingFlags As BindingFlags, types As Type()) As System.Reflection.ConstructorInfo
         ' Binder and modifiers are Nothing, so default binding applies. Returns Nothing when no
         ' constructor has exactly these parameter types.
         Return GetType(T).GetConstructor(bindingFlags, Nothing, types, Nothing)
      End Function

      Public Shared Function GetConstructorInfo(Of T)(bindingFlags As BindingFlags) As System.Reflection.ConstructorInfo
         ' An empty type array selects the parameterless constructor.
         Return GetConstructorInfo(Of T)(bindingFlags, New Type() {})
      End Function

      Public Shared Function GetConstructorInfo(Of T, TArg)(bindingFlags As BindingFlags) As System.Reflection.ConstructorInfo
         Return GetConstructorInfo(Of T)(bindingFlags, New Type() {GetType(TArg)})
      End Function

      Public Shared Function GetConstructorInfo(Of T, TArg1, TArg2)(bindingFlags As BindingFlags) As System.Reflection.ConstructorInfo
         Return GetConstructorInfo(Of T)(bindingFlags, New Type() {GetType(TArg1), GetType(TArg2)})
      End Function

      Public Shared Function GetPublicConstructorInfo(Of T)() As System.Reflection.ConstructorInfo
         ' The flags include Instance but not Static, so a shared constructor is never returned.
         Return GetConstructorInfo(Of T)(PublicConstructorBindingFlags)
      End Function

      Public Shared Function GetPublicConstructorInfo(Of T, TArg)() As System.Reflection.ConstructorInfo
         Return GetConstructorInfo(Of T, TArg)(PublicConstructorBindingFlags)
      End Function

      Public Shared Function GetPublicConstructorInfo(Of T, TArg1, TArg2)() As System.Reflection.ConstructorInfo
         Return GetConstructorInfo(Of T, TArg1, TArg2)(PublicConstructorBindingFlags)
      End Function

      Public Shared Function GetPrivateConstructorInfo(Of T)() As System.Reflection.ConstructorInfo
         ' NonPublic covers Private, Protected and Friend constructors, never Public ones.
         Return GetConstructorInfo(Of T)(PrivateConstructorBindingFlags)
      End Function

      Public Shared Function GetPrivateConstructorInfo(Of T, TArg)() As System.Reflection.ConstructorInfo
         Return GetConstructorInfo(Of T, TArg)(PrivateConstructorBindingFlags)
      End Function

      Public Shared Function GetPrivateConstructorInfo(Of T, TArg1, TArg2)() As System.Reflection.ConstructorInfo
         Return GetConstructorInfo(Of T, TArg1, TArg2)(PrivateConstructorBindingFlags)
      End Function
   End Class
End Namespace
