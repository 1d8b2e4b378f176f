' Declares a model document tagged "PS.QUVI" whose main rows live in a QUVITable bound to this
' document, with validation left empty.
Imports ObroFen

Imports ObroFen.Abstract
Imports ObroFen.ComponentModel
Imports ObroFen.ComponentModel.Server
Imports ObroFen.Data
Imports ObroFen.Data.Primitives
Imports ObroFen.Data.Specialized
Imports ObroFen.Common
Imports ObroFen.Data.Validation
Imports ObroFen.Windows

Imports PatConstants.NumberTables

Imports PO7DataClassLibrary.Ext

Namespace BaseTypes.PS.QUVI
    <ObroFen.ComponentModel.Server.ModelDocument("PS.QUVI")>
    Public Class QUVIDocument : Inherits ModelDocument
        ''' <summary>
        ''' The shared initializer calls LoadDefinitions once, when the type is first initialized,
        ''' before any instance exists.
        ''' </summary>
        Private Shared ReadOnly _void As SystemHelper.Void = ValidationSupport.ColumnInfoCollectionDefinition.LoadDefinitions()
        Protected Overrides Function CreateMainRowContainer() As ModelRowContainer
            Return New QUVIView.QUVITable(Me)
        End Function
        ''' <summary>
        ''' NotOverridable with an empty body, so derived documents cannot add checks here.
        ''' </summary>
        Protected NotOverridable Overrides Sub Validate(vc As ValidationContext)

        End Sub

        Public Class MissingRefIDHandler

        End Class
    End Class
End Namespace
