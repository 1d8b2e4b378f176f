' Looks up a storage by document string and a resource provider by storage id.
Option Explicit On
Option Strict On

Public Interface IStorage

#Region "Implementation"

    Function FindStorage(lanDocument As String) As IStorage

    Function GetResourceProvider(storageId As String) As Object

#End Region 'Implementation

End Interface
