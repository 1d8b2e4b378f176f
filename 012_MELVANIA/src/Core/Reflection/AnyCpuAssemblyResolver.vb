Imports System.Reflection

Namespace Core.Reflection
   ''' <summary>
   ''' Represents any cpu (x86 / x64) assembly resolver.
   ''' </summary>
   Public Class AnyCpuAssemblyResolver
      Inherits AssemblyResolver

      ''' <summary>
      ''' Initializes a new instance of the <see cref="AnyCpuAssemblyResolver" /> class.  
      ''' </summary>
      Public Sub New()
         Me.New(AppDomain.CurrentDomain)
      End Sub

      ''' <summary>
      ''' Initializes a new instance of the <see cref="AnyCpuAssemblyResolver" /> class.  
      ''' </summary>
      ''' <param name="appDomain">The <see cref="AppDomain"/> to use.</param>
      Public Sub New(appDomain As AppDomain)
         MyBase.New(appDomain)
      End Sub

      Protected Overrides Function ResolveAssembly(appDomain As AppDomain, searchedAssemblyName As AssemblyName, requestingAssembly As Assembly) As Assembly
         Return ResolveAssemblyName(searchedAssemblyName)
      End Function

      Friend Shared Function ResolveAssemblyName(assemblyName As AssemblyName) As Assembly
         ' Only the simple name is used; the version, culture and key of the request are ignored.
         ' In a 64-bit process, Foo is tried as ApplicationBase\x64\Foo.dll, then as
         ' ApplicationBase\Foo.dll.
         Dim fileName As String = assemblyName.Name & ".dll"
         Dim directory As String = AppDomain.CurrentDomain.SetupInformation.ApplicationBase

         Return If(LoadFile(Global.System.IO.Path.Combine(directory, If(Environment.Is64BitProcess, "x64", "x86"), fileName)),
            LoadFile(Global.System.IO.Path.Combine(directory, fileName)))
      End Function

      Private Shared Function LoadFile(path As String) As Assembly
         ' A missing file yields Nothing, so the caller's If falls through to the next path.
         If Not Global.System.IO.File.Exists(path) Then Return Nothing
         Return Assembly.LoadFile(path)
      End Function
   End Class
End Namespace
