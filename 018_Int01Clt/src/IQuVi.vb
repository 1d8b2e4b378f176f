' Combines IModelDocumentProvider and IFieldInfoDocument and adds RunActivity, which takes an
' activity id and a ModelRowBase.
Option Explicit On
Option Strict On

Imports ObroFen

Imports PatConstants

Public Interface IQuVi
    Inherits IModelDocumentProvider, IFieldInfoDocument

#Region "Implementation"

    Sub RunActivity(activityId As String, row As ObroFen.Data.ModelRowBase)

#End Region 'Implementation

End Interface
