' Defines a model document registered under the attribute's key whose main row container is a new
' table built around this document, and whose validation is sealed with an empty body.
Option Strict Off

Imports System.Data.SqlClient

Imports pdl = DataModelLibrary
Imports dpc = PO7DataClassLibrary.DataProcedure.Core
Imports PatientSAN
Imports PatientSAN.Constants
Imports PO7DataClassLibrary.Helper
Imports PO7DataClassLibrary.DataProcedure.Core.SqlDbHelper.SqlDbRecordHelper
Imports PO7DataClassLibrary.BaseTypes
Imports PO7DataClassLibrary.BaseTypes.Helper
Imports PO7DataClassLibrary.DataProcedure.Core.SqlDbHelper
Imports ObroFen.Data.Specialized
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Builder
Imports pdm = ObroFen

Namespace BaseTypes.P6.K049AKTE

    <pdm.ComponentModel.Server.ModelDocumentAttribute("P6.K049AKTE")>
    Public Class K049AKTEDocument
        Inherits ObroFen.Data.Specialized.ModelDocument

        Protected Overrides Function CreateMainRowContainer() As pdm.Data.ModelRowContainer
            ' Each call builds a fresh table and passes this document instance into it.
            Return New K049AKTEView.K049AKTETable(Me)
        End Function

        Public Class MissingRefIDHandler
        End Class

        ''' <summary>
        ''' NotOverridable keeps subclasses from replacing this body, which adds nothing to vc and
        ''' does not call the base Validate.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ObroFen.Data.Validation.ValidationContext)

        End Sub
    End Class
End Namespace
