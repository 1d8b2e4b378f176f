' Extends IModelDocumentProvider with two info requests and a DataSet holding their result.
Option Explicit On
Option Strict On

Public Interface IUserPswd
    Inherits IModelDocumentProvider

#Region "Implementation"

    Sub DoServerInfo()
    Sub DoUserInfo()

    ReadOnly Property InfoResult() As System.Data.DataSet

#End Region 'Implementation

End Interface
