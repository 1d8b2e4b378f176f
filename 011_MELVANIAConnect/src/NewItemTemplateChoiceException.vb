' Groups template-choice failures under one abstract exception whose nested subclasses each take
' their message from resources, so callers can catch the base or a specific case.
Imports MELVANIA.Core

Public MustInherit Class NewItemTemplateChoiceException
    Inherits Exception

    Protected Sub New(message As String)
        MyBase.New(message)
    End Sub

    Public Class CancelledException
        Inherits NewItemTemplateChoiceException

        Public Sub New()
            MyBase.New(My.Resources.strNewItemTemplateChoiceCancelledExceptionMessage)
        End Sub
    End Class

    Public Class InvalidChoiceException
        Inherits NewItemTemplateChoiceException

        Public Sub New()
            MyBase.New(My.Resources.strNewItemTemplateChoiceInvalidChoiceExceptionMessage)
        End Sub

        Public Sub New(templateId As String)
            ' Chains to the parameterless constructor for the message, then attaches templateId as
            ' extra data keyed by its parameter name.
            MyClass.New()

            Me.AddOrUpdateData(NameOf(templateId).FirstCharToUpperIfNot, templateId)
        End Sub
    End Class

    Public Class EmptyChoiceDataSourceException
        Inherits NewItemTemplateChoiceException

        Public Sub New()
            MyBase.New(My.Resources.strNewItemTemplateChoiceExceptionEmptyChoiceDataSourceExceptionMessage)
        End Sub
    End Class
End Class
