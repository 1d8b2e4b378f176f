Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports ObroFen.IntrinsicTypes
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.Permissions
Imports ObroFen.Common.ManagedData
Imports ObroFen.Data.TableCreation
Imports ObroFen.Data.TableCreation.DataFragments
Imports ObroFen.Data.Keys
Imports ObroFen.Data.Validation.Keys


Namespace BaseTypes.P6.K183
<ObroFen.ComponentModel.Server.ModelDocument("P6.K183")>
Public Class K183Document
    Inherits ModelDocument

    'this is needed to trigger the loading of the model initialization code, since no DB-column is directly accessed.
    Private Shared ReadOnly _void As ObroFen.Common.SystemHelper.Void = ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()
    End Sub

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        ' The new table is given this document, linking it to the instance that created it.
        Return New K183View.K183Table(Me)
    End Function

    ''' <summary>
    ''' This is NotOverridable with an empty body, so this document adds no checks and subclasses
    ''' cannot add any here.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)
    End Sub


    Public Class MissingRefIDHandler
        Public Sub New()
        End Sub
    End Class

End Class
End Namespace
