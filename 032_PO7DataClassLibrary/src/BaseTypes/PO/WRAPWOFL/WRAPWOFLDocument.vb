' Model document registered as "PO.WRAPWOFL" that builds a WRAPWOFLTable as its main row container
' and adds no validation of its own. Column definitions are loaded once, by the shared field
' initializer.
Imports PO7DataClassLibrary.BaseTypes.PO.WRAPWOFL
Imports PO7DataClassLibrary.ValidationSupport
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Common.SystemHelper
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.RowContainer
Imports ObroFen.Data.Validation
Imports ObroFen.PatUtility.MiscellaneousSupport
Imports ObroFen.PatUtility.MsgHandling
Imports ObroFen.PatUtility.VBEquivalents
Imports System.Data.Common
Imports ObroFen.Data

Namespace BaseTypes.PO.WRAPWOFL

<ModelDocument("PO.WRAPWOFL")>
Public Class WRAPWOFLDocument
    Inherits ModelDocument

    ''' <summary>
    ''' Held only so that LoadDefinitions runs during type initialization, before any instance
    ''' exists.
    ''' </summary>
    Shared ReadOnly _void As Void = ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()
        MyBase.New()
    End Sub

    Protected Overrides Function CreateMainRowContainer() As _
            ModelRowContainer
        Return New WRAPWOFLView.WRAPWOFLTable(Me)
    End Function


    ''' <summary>
    ''' Sealed and empty, so subclasses cannot add document checks here.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ValidationContext)
    End Sub

    Public Class MissingRefIDHandler
    End Class


End Class

End Namespace
