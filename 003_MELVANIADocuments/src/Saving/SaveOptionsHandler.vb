' Bundles the factory and the verifier that other code reaches through ISaveOptionsHandler. Both
' are settable properties.
Imports MELVANIA.Documents.Saving

Namespace Saving
Public Class SaveOptionsHandler
    Implements ISaveOptionsHandler

#Region "Interface -------------------------------------------------------------------------------"

#Region "auto properties"

    Public Property SaveOptionsFactory As ISaveOptionsFactory _
            Implements ISaveOptionsHandler.SaveOptionsFactory

    Public Property SaveOptionsVerifier As ISaveOptionsVerifier _
            Implements ISaveOptionsHandler.SaveOptionsVerifier

#End Region

#End Region 'Interface

#Region "Implementation --------------------------------------------------------------------------"

#Region "constructors"

    ''' <summary>
    ''' Leaves both properties Nothing until they are assigned.
    ''' </summary>
    Public Sub New()
    End Sub

    ''' <summary>
    ''' Stores both references as given, without checking them for Nothing.
    ''' </summary>
    Public Sub New(saveOptionsFactory As ISaveOptionsFactory, saveOptionsVerifier As ISaveOptionsVerifier)

        Me.SaveOptionsFactory = saveOptionsFactory
        Me.SaveOptionsVerifier = saveOptionsVerifier

    End Sub

#End Region

#End Region 'Implementation

End Class
End Namespace
