' Handles failed assembly loads by loading an assembly of the same simple name at whatever version
' is available. The result is accepted only if its public key token matches the one requested. The
' shared constructor registers the handler on the current AppDomain, so any access to a shared
' member installs it. Results are cached per simple name, and the shared regex is locked around
' each match.
Imports System.Reflection
Imports System.Text.RegularExpressions

Namespace Common
    Public MustInherit Class VersionInvariantAssemblyResolve
        Private Sub New()
        End Sub
        Shared Sub New()
            AddHandler System.AppDomain.CurrentDomain.AssemblyResolve, AddressOf VersionInvariantAssemblyResolve.OnAssemblyResolve
        End Sub
        
        Private Shared function OnAssemblyResolve(sender As Object, e As ResolveEventArgs) as System.Reflection.Assembly
            Dim m As Match
            SyncLock _regEx
                m = _regEx.Match(e.Name)
            End SyncLock
              
            If m.Success AndAlso String.IsNullOrEmpty(m.Groups("IsResource").Value) Then
                Dim assemblyName As String = m.Groups("AssemblyName").Value
                
                Dim tokenGroup = m.Groups("PublicKeyToken")
                Dim publicKeyToken As String = If(tokenGroup.Success, tokenGroup.Value, String.Empty)
                
                Dim resolvedAssembly as System.Reflection.Assembly = Nothing
            
                SyncLock _resolvedAssemblies
                    If _resolvedAssemblies.TryGetValue(assemblyName, resolvedAssembly) Then
                        Return resolvedAssembly
                    End If
                
                    ' Nothing is recorded before loading, so a nested resolve for the same name
                    ' during Assembly.Load returns Nothing instead of recursing. If the load fails
                    ' or the token differs, the Nothing stays cached and later requests are not
                    ' retried.
                    _resolvedAssemblies(assemblyName) = Nothing
                End SyncLock
                
                Try
                    'Load an assembly with the same assembly name but different version:
                    resolvedAssembly = System.Reflection.Assembly.Load(assemblyName)
                    
                    If resolvedAssembly IsNot Nothing Then
                        SyncLock _regEx
                            m = _regEx.Match(resolvedAssembly.FullName)
                        End SyncLock
                        
                        tokenGroup = m.Groups("PublicKeyToken")
                        
                        'Register the assembly only if it is really what is asked for:
                        If String.Equals(publicKeyToken, If(tokenGroup.Success, tokenGroup.Value, String.Empty)) Then
                            SyncLock _resolvedAssemblies
                                _resolvedAssemblies(assemblyName) = resolvedAssembly
                            End SyncLock
                        Else
                            resolvedAssembly = Nothing
                        End If
                    End If
                Catch
                End Try
                
                Return resolvedAssembly
            End If

            Return Nothing
        End Function
        
        ''' <summary>
        ''' Calling this runs the shared constructor, which registers the handler.
        ''' </summary>
        Public Shared sub InstallAssemblyResolve
            _registered = True
        End Sub

        ''' <summary>
        ''' AssemblyName lazily takes text up to the first comma. The Version, Culture and
        ''' PublicKeyToken parts are each optional, so a bare "Foo," still matches.
        ''' </summary>
        Private Shared _regEx As new Regex("(?<AssemblyName>[^,]*?)(?<IsResource>(\.resources)?),\s*(Version\s*=\s*(?<Version>[\d\.]+),\s*)?(Culture\s*=\s*(?<Culture>[^,]+),\s*)?(PublicKeyToken\s*=\s*(?<PublicKeyToken>\w+))?", RegexOptions.IgnoreCase)
        Private Shared _registered as Boolean
        Private Shared _resolvedAssemblies As New Dictionary(Of String, System.Reflection.Assembly)
    End Class
    
End Namespace
