Imports MELVANIA.Core

Namespace Printing.Collection

''' <summary>
''' Data of document
''' </summary>
Public Class Document

#Region "Construct memmers"

    ''' <summary>
    ''' Create document
    ''' </summary>
    ''' <param name="documentSource">Zdrojovy subor</param>
    ''' <param name="documentDestination">Cielovy adresar</param>
    Friend Sub New(ByVal documentSource As String, ByVal documentDestination As String)
        ' Paths are stored as given. Append later checks them and replaces them with their local
        ' Uri form.
        _Source = documentSource
        _Destination = documentDestination
    End Sub

    ''' <summary>
    ''' Popis
    ''' </summary>
    Public ReadOnly Property Description As String

    ''' <summary>
    ''' Zdrojovy subor / uri / unc adress
    ''' </summary>
    Public ReadOnly Property Source As String

    ''' <summary>
    ''' Cielovy subor / uri / unc adress
    ''' </summary>
    Public ReadOnly Property Destination As String

    ''' <summary>
    ''' Set source
    ''' </summary>
    Friend Sub SetSource(ByVal value As String)
        _Source = value
    End Sub

    Friend Sub SetDestination(ByVal value As String)
        _Destination = value
    End Sub

#End Region

#Region "Status"

    ''' <summary>
    ''' Convert attributes
    ''' </summary>
    Public ReadOnly Property Status As Convert.Status.Attribute = Convert.Status.Attribute.None

    ''' <summary>
    ''' Messages
    ''' </summary>
    Public ReadOnly Property Message As String

    Friend Function Modify(ByVal newStatus As Convert.Status.Attribute, ParamArray args() As String) As Convert.Status.Attribute
        ' Replaces any earlier status and message, so the last call wins.
        _Status = newStatus
        _Message = Convert.StatusMessageProvider.GetMessage(newStatus, args)
        Return newStatus
    End Function

    Friend Function Modify(ByVal ex As Exception) As Convert.Status.Attribute
        ' Any exception counts as Failed. The resource text is used when there is no exception or
        ' no detailed message.
        _Status = Convert.Status.Attribute.Failed
        _Message = If(ex?.GetDetailedMessages, My.Resources.Resources.Failed)
        Return _Status
    End Function

    Friend Function Modify(ByVal ex As PrintingException) As Convert.Status.Attribute
        ' The status comes from the exception instead of being fixed to Failed.
        _Status = ex.Status
        _Message = ex.GetMessages
        Return ex.Status
    End Function

#End Region

End Class

End Namespace
