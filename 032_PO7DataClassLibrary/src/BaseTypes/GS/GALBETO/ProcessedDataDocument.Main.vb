' Defines a model document tagged "GS.GALBETO" whose main rows live in a GALBETOTable bound to the
' document instance. The shared field's initializer loads the column definitions before any
' document exists. Validation is sealed at this level, so subclasses cannot add checks through
' this override.
Option Strict Off
Option Explicit On
Imports System
Imports ObroFen
Imports PatConstants
Imports ObroFen.Data
Imports ObroFen.Data.Specialized
Imports ObroFen.Common
Imports ObroFen.Data.Validation
Imports StringHlp
Imports Lib04.IO
Imports ObroFen.ComponentModel.Server
Imports System.Xml.Schema
Imports Lib04.Collections
Imports System.Windows
Imports Lib04
Imports ObroFen.ComponentModel
Imports System.ComponentModel
Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.BaseTypes.PD
Imports PO7DataClassLibrary.Bridges
Imports PR = PatConstants.ProcessingDefaults

Namespace BaseTypes.GS.GALBETO
<ObroFen.ComponentModel.Server.ModelDocument("GS.GALBETO")>
Public Class GALBETODocument
    Inherits ModelDocument

    ''' <summary>
    ''' Shared initializer, so LoadDefinitions runs once per AppDomain, before the first
    ''' GALBETODocument is created.
    ''' </summary>
    Private Shared ReadOnly _void As Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()

    Public Sub New()
    End Sub

    Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
        ' Passing Me gives the table its owning document, so each document gets its own table.
        Return New GALBETOView.GALBETOTable(Me)
    End Function


#Region "Checks"

    ''' <summary>
    ''' Sealed with an empty body, so no checks run here for this document type.
    ''' </summary>
    Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)

    End Sub
#End Region

    Public Class MissingRefIDHandler


    End Class

End Class
End Namespace
