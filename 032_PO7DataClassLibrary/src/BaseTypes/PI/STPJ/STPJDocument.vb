' Defines the document type tied to the key PI.STPJ, whose main row container is an STPJTable
' created for the document. The shared field runs
' ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions once, when the type is
' initialized, before any instance is built. The constructor then marks each document with the
' CompositeListTable extended property.
#Region "Imports"
Imports ObroFen
Imports ObroFen.Data
Imports ObroFen.ComponentModel.Server
Imports ObroFen.ComponentModel
Imports ObroFen.Provider
Imports ObroFen.Interfaces
Imports ObroFen.Data.Generic
Imports ObroFen.Collections.Generic
Imports ObroFen.Collections.Specialized
Imports ObroFen.Data.Specialized
Imports ObroFen.Data.Validation
Imports PatConstants
Imports PatConstants.PatFunctions.StringFunctions
Imports PO7DataClassLibrary.Utils
Imports System.ComponentModel
Imports PO7DataClassLibrary.Data.DataProvider
Imports PO7DataClassLibrary.CustomLogic.DocumentAccess
Imports PO7DataClassLibrary.CustomLogic.Common
Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.Emulation
Imports PO7DataClassLibrary.ServerLib
Imports PO7DataClassLibrary.Extensions
Imports PatConstants.VisualDesigner
Imports PO7DataClassLibrary.ValidationSupport
Imports PO7DataClassLibrary.BaseTypes.PI
Imports PatConstants.PatFunctions
Imports Lib04
Imports PatConstants.XMLElementsAttributes
Imports PatConstants.PatFunctions.IO
Imports PO7DataClassLibrary.BaseTypes.PI.RQEL
Imports System.Drawing
Imports PO7DataClassLibrary.Utils.DocFiles
Imports PO7DataClassLibrary.ModelUtils
Imports PO7DataClassLibrary.VisualisationObjects
Imports PO7DataClassLibrary.CustomLogic.InboundDocument
Imports PO7DataClassLibrary.BaseTypes.EC
Imports PO7DataClassLibrary.BaseTypes.PI.STPJ.STPJView.STPJTable
Imports PO7DataClassLibrary.CompositeBaseTypes
Imports PO7DataClassLibrary.BaseTypes.OC
Imports PO7DataClassLibrary.VisualisationObjects.PDFLib
Imports PO7DataClassLibrary.BaseTypes.EW

#End Region '' Imports

#Region "###section Code start"


Namespace BaseTypes.PI.STPJ

  ''' <summary>
  ''' The two string parts join to PI.STPJ, the key passed to ModelDocumentAttribute for this type.
  ''' </summary>
  <ObroFen.ComponentModel.Server.ModelDocumentAttribute("PI." & "STPJ")>
  Public Class STPJDocument
    Inherits ObroFen.Data.Specialized.ModelDocument

    ''' <summary>
    ''' The shared initializer runs LoadDefinitions once per type initialization; Shadows hides any
    ''' base member with the same name.
    ''' </summary>
    Private Shared Shadows ReadOnly _void As ObroFen.Common.SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions
#Region "Constructors"

        Sub New()
            MyBase.New()
            ' Set after MyBase.New has run, so it replaces any value the base constructor may have
            ' stored under this key.
            ExtendedProperties("CompositeListTable") = True
        End Sub

#End Region '' Constructors
#Region "General helper function"

        ''' <summary>
        ''' The main row container is a new STPJTable that receives this document as its owner.
        ''' </summary>
        Protected Overrides Function CreateMainRowContainer() As ObroFen.Data.ModelRowContainer
            Return New STPJView.STPJTable(Me)
        End Function

        ''' <summary>
        ''' NotOverridable ends the override chain, so derived documents cannot replace this
        ''' Validate; its empty body adds no checks for the context passed in.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(ByVal vc As ObroFen.Data.Validation.ValidationContext)
        End Sub

#End Region '' General helper function
#Region "MissingRefIDHandler"
        Public Class MissingRefIDHandler
        End Class

#End Region '' MissingRefIDHandler

#Region "Workflow"

#End Region '' Workflow
#Region "Validation"

#End Region '' Validation
#Region "Reports"


#End Region '' Reports
    End Class

End Namespace

#End Region '' ###section Code end
