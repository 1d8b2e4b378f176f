Option Explicit On
Option Strict On

Imports System.Collections

Public Interface IcmdOpenCommand

#Region "Command helper methods"

#Region "Execute image commands"
    
#End Region 'Execute image commands

#End Region 'Command helper methods

#Region "Implementation"

    ''' <summary>
    ''' The command receives all input through one Hashtable and returns Object. Caller and
    ''' implementation must agree on keys and result type.
    ''' </summary>
    Function ExecuteImpl(ByVal htParams As Hashtable) As Object

#End Region 'Implementation

End Interface
