Imports Lib02

Namespace Requests

  Public Class MiningRequest
    Inherits Request

    ''' <summary>
    ''' This is shared and settable, so assigning it changes the default for every request in the
    ''' process.
    ''' </summary>
    Public Shared Property DefaultListDefinition As IListDefinition = New ListDefinition("SRCH", 0)
    ''' <summary>
    ''' Prefix 'F' umgeht vorm Search-Service eine interne Tokensuche
    ''' </summary>
    <FilterInfoAttribute("NONE.MININGSERVICE", "F")>
    Public Property Text As String

  End Class
End Namespace
