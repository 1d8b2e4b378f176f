Imports System.Runtime.CompilerServices

Namespace Communication.IO
Partial Public Class ResourceProvider

  Partial Public Class ExecutableTypeSelector

    ''' <summary>
    ''' True when a WPF application runs; False also where WPF (PresentationFramework) is absent,
    ''' as under Mono, so that the type initialisers that ask do not fail.
    ''' </summary>
    Public Shared Function IsWpfApplication() As Boolean
      Try
        Return CurrentWpfApplication() IsNot Nothing
      Catch ex As System.IO.FileNotFoundException
        Return False
      Catch ex As TypeLoadException
        Return False
      End Try
    End Function

    ''' <summary>Kept apart so that only this method needs PresentationFramework when compiled.</summary>
    <MethodImpl(MethodImplOptions.NoInlining)>
    Private Shared Function CurrentWpfApplication() As Object
      Return System.Windows.Application.Current
    End Function

  End Class

End Class
End Namespace
