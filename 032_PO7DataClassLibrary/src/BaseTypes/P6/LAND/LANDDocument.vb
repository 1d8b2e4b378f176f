#Region "Usings"
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.Data
Imports ObroFen.Data.Validation
#End Region

Namespace BaseTypes.P6.LAND
<ObroFen.ComponentModel.Server.ModelDocument("P6.LAND")>
Public Class LANDDocument
    Inherits ObroFen.Data.Specialized.ModelDocument

    ''' <summary>
    ''' Shared initializer runs the definition load once per type initialization; the returned value
    ''' is never read.
    ''' </summary>
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()
    End Sub

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        Return New LANDView.LANDTable(Me)
    End Function

    ''' <summary>
    ''' Empty and NotOverridable, so neither this document nor any subclass runs validation here.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
    End Sub

    '''' <summary>
    '''' Bearbeitung einer fehlenden MapBlatt Num  (P6 vormals PT6)
    '''' </summary>
    '''' <remarks></remarks>
    Public Class MissingRefIDHandler
        'check ColumnInfoCollectionDefinition.LoadDefinitions() wegen automatischem erzeugen der verknüpfungen füs columnInfos mit RefID

        Public Sub New()
        End Sub
    End Class

End Class
End Namespace
